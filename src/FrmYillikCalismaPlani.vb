' Holds the form-level state of a partial DevExpress XtraForm class: four DataTables, integer
' identifiers, byte-array values and Boolean flags.
Imports ObredexCommon.Obredex.Editors
Imports PelviVia.Library
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex
Imports DevExpress.XtraRichEdit.Model
Imports ObredexForms.Editors
Imports DevExpress.Diagram.Core

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmYillikCalismaPlani
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' All four DataTables share one declaration and stay Nothing until assigned.
    ''' </summary>
    Private Gruplar, Saatler, Tatiller, Plan As DataTable

    Private GrupId, PlanYili, DuzenlenenGrupId, AtamaId As Integer
    Private GrupSurum, AtamaSurum As Byte()
    Private Yukleniyor, Hazir As Boolean
    ''' <summary>
    ''' These flags start False, like the flags declared above them.
    ''' </summary>
    Private PlanDegisti, GrupDegisti, AtamaDegisti As Boolean

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class

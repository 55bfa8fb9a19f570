' Declares a DevExpress XtraForm's fields: an integer Id and a byte array, five Boolean flags, two
' DataTables with two DataRow fields, and three editors (a text box, a combo box and a numeric
' spin editor), each paired with a label.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Editors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmTanimCalismaSaatleri
    Inherits DevExpress.XtraEditors.XtraForm

    Private Id As Integer
    Private SatirSurumu As Byte()

    Private Yukleniyor As Boolean
    Private VeriHazir As Boolean
    Private Degisti As Boolean
    Private DilimTaslak As Boolean
    Private MolaTaslak As Boolean
    Private SeciliDilim As DataRow
    Private SeciliMola As DataRow
    Private DtDilim As DataTable
    Private DtMola As DataTable

    ''' <summary>
    ''' Designer container for the form's non-visual components.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods handle these controls' events with Handles clauses.
    ''' </summary>
    Friend WithEvents txtVardiyaGrup As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbltxtVardiyaGrup As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGunTuru As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lbltxtGunTuru As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtYuvarlama As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lbltxtYuvarlama As DevExpress.XtraEditors.LabelControl
End Class

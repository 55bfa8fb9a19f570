' Declares the per-instance state of a DevExpress XtraForm partial class: two read-only strings,
' an integer, a byte array and four Boolean flags.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Yetki
Imports PelviVia.Library

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMisafirGirisCikis
    Inherits XtraForm


#Region "Tanımlar"

    ''' <summary>
    ''' ReadOnly, so it can only be assigned here or in a constructor of this class.
    ''' </summary>
    Private ReadOnly Veritabani As String
    Private ReadOnly KullaniciVeritabani As String
    Private KayitliGirisSekli As MisafirGirisSekli
    Private MisafirId As Integer
    ''' <summary>
    ''' Starts as Nothing until assigned.
    ''' </summary>
    Private SatirSurumu() As Byte
    ''' <summary>
    ''' Like the three flags below, starts False.
    ''' </summary>
    Private VeriHazir As Boolean
    Private Yukleniyor As Boolean
    Private IslemSuruyor As Boolean
    Private Bekle As Boolean

#End Region

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class

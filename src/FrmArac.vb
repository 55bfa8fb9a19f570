Imports DevExpress.XtraEditors
Imports ObredexCommon.Obredex
Imports System.Drawing.Imaging
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmArac
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtOzkod2 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtOzkod3 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents BtnIlk As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnOnceki As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnSonraki As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnSon As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarAracIslemler As DevExpress.XtraBars.Bar
    Friend WithEvents BarNotIslemler As DevExpress.XtraBars.Bar
    Friend WithEvents NotBarDock As DevExpress.XtraBars.StandaloneBarDockControl
    Friend WithEvents lstGorevliler As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents lstGorevYerleri As DevExpress.XtraEditors.ListBoxControl
    ''' <summary>
    ''' This memo repository item is shared by every grid column that uses it. Changing its
    ''' properties affects all of them at once.
    ''' </summary>
    Friend WithEvents repoSeferCokluMetin As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents lblGorevYeriSilNotu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblGorevliSilNotu As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' A Boolean field starts as False when the form is created.
    ''' </summary>
    Private YetkiUygulaniyor As Boolean
    ''' <summary>
    ''' The three photo flags are separate Booleans, all False when the form is created. Nothing in
    ''' their declarations stops more than one of them from being True at once.
    ''' </summary>
    Private FotografDegisti As Boolean
    Private FotografEklendi As Boolean
    Private FotografSilindi As Boolean
    ''' <summary>
    ''' ReadOnly holds the Image reference fixed for the form's lifetime. The image it points to is
    ''' not prevented from changing.
    ''' </summary>
    Private ReadOnly BosResim As Image = My.Resources.Resources.ResimYok
    ''' <summary>
    ''' Con is a ObredexCommon Convert helper, not the database connection. The connection is Baglan.
    ''' Like the other Dim fields here, it is Private at class level.
    ''' </summary>
    Dim Con As New ObredexCommon.Obredex.Convert
    ''' <summary>
    ''' One connection is shared by all methods of the form, made on the session's connection
    ''' string. Without MARS in the connection string, SqlConnection allows only one open
    ''' DataReader at a time. Opening a second reader before the first is closed throws.
    ''' </summary>
    Dim Baglan As New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)
    ''' <summary>
    ''' One command object is shared by every method of the form. SqlCommand keeps its CommandText
    ''' and Parameters between uses, so code that reuses komut has to reset both. Otherwise
    ''' parameters from an earlier statement stay in the collection, and adding a name that is
    ''' already there makes the statement fail.
    ''' </summary>
    Dim komut As New SqlCommand
End Class

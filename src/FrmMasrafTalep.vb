' Partial form class holding the state of one request record: its id, a row-version byte array, a
' status that starts as Bekliyor, document settings and several busy flags. The constructors store
' the request id, pass grpBilgi to DegisiklikTakibi and then call GridleriHazirla. Shared helpers
' build bracket-quoted database names and check the current user code before use.
Imports DevExpress.XtraGrid.Columns
Imports system.data
Imports system.data.sqlclient
Imports DevExpress.XtraEditors.Controls
Imports ObredexCommon

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMasrafTalep
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' This is a new connection built from the shared command's connection string, so it is a
    ''' separate object from the connection the shared command uses.
    ''' </summary>
    Private ReadOnly Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
    Private ReadOnly Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)
    Private ReadOnly Yetki As New Obredex.Yetki.Controls(Islemler.KulInfo.KULYETKIKOD, Islemler.Command)
    Private DtTurler As DataTable
    Private DokumanTalepId As Integer = -1
    Private DokumanSaltOkunur As Boolean
    Private DokumanYolu As String = ""
    Private DokumanYetkiKodu As Integer = -1
    Private TalepId As Integer
    Private YukluTalepId As Integer
    Private TalepOlusturan As String = ""
    Private SatirSurumu As Byte()
    Private Durum As MasrafTalepDurum = MasrafTalepDurum.Bekliyor
    Private Yukleniyor As Boolean
    Private VeriHazir As Boolean
    Private IslemSuruyor As Boolean
    Private Bekle As Boolean
    Private OdemeBekle As Boolean
    Private KararBekle As Boolean
    Public Property KayitDegisti As Boolean

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents viewHareketler As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grpIslem As DevExpress.XtraEditors.GroupControl
    Friend WithEvents IslemDuzen As TableLayoutPanel
    Friend WithEvents lblRet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRetSebebi As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblOdenen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOdenenTutar As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblOdemeAcik As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OdemeDuzen As TableLayoutPanel
    Friend WithEvents txtOdemeTarihi As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblOdemeYapan As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOdemeAciklama As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents colOdemeTarihi As GridColumn
    Friend WithEvents colOdemeTutari As GridColumn
    Friend WithEvents colOdemeYapan As GridColumn
    Friend WithEvents colOdemeAciklama As GridColumn
    Friend WithEvents colOdemeKayitTarihi As GridColumn
    Friend WithEvents colHareketTarihi As GridColumn
    Friend WithEvents colHareketIslem As GridColumn
    Friend WithEvents colHareketKullanici As GridColumn
    Friend WithEvents colHareketOdemeTutari As GridColumn
    Friend WithEvents colHareketAciklama As GridColumn

    Public Sub New()
        ' Delegates with id 0, so a form opened this way gets TalepId 0.
        Me.New(0)
    End Sub

    ''' <summary>
    ''' InitializeComponent must run first, because grpBilgi and the grids only exist once it has
    ''' run.
    ''' </summary>
    Public Sub New(ByVal id As Integer)
        InitializeComponent()
        TalepId = id
        DegisiklikTakibi(grpBilgi)
        GridleriHazirla()
    End Sub

    ''' <summary>
    ''' Quotes the name for SQL Server by doubling any closing bracket, so ik]db becomes [ik]]db].
    ''' An empty or whitespace-only name throws ArgumentException instead of returning.
    ''' </summary>
    Private Shared Function IkDb() As String
        If String.IsNullOrWhiteSpace(Islemler.IKName) Then Throw New ArgumentException("İnsan kaynakları veritabanı seçilmemiş.")
        Return "[" & Islemler.IKName.Replace("]", "]]") & "]"
    End Function

    ''' <summary>
    ''' Uses the same quoting and whitespace check as IkDb, applied to the user database name.
    ''' </summary>
    Private Shared Function MasterDb() As String
        If String.IsNullOrWhiteSpace(Islemler.MasterName) Then Throw New ArgumentException("Kullanıcı veritabanı seçilmemiş.")
        Return "[" & Islemler.MasterName.Replace("]", "]]") & "]"
    End Function

    ''' <summary>
    ''' A null KulKod is treated as empty and the value is then trimmed, so "  ali  " returns "ali".
    ''' An empty result or one longer than 50 characters throws.
    ''' </summary>
    Private Shared Function Kullanici() As String
        Dim kullanici_ As String = If(Islemler.KulKod, "").Trim()
        If kullanici_ = "" OrElse kullanici_.Length > 50 Then Throw New ArgumentException("Geçerli kullanıcı oturumu bulunamadı.")
        Return kullanici_
    End Function

End Class

Imports System.IO
Imports ObredexCommon
Imports DevExpress.XtraBars

''' <summary>
''' Designer of a personnel document template (TIK_TANOZLUK.DOSKOD). The template is a rich text
''' document kept per document code in the layout folder: Dizayn\&lt;code&gt;.rtf.
''' </summary>
Public Class FrmSnapDesign
    Private ReadOnly DosyaKod As String
    Private ReadOnly Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)

    Public Sub New(dosyaKod As String)
        InitializeComponent()
        ' Null becomes empty and spaces are trimmed, so the empty check in FormYukle catches both
        ' a missing and a blank code.
        Me.DosyaKod = If(dosyaKod, "").Trim
        Text = "Doküman Tasarımı - " & DosyaKod
    End Sub

    Private Function DizaynYolu() As String
        ' Checked on every call, so both loading and saving report a missing layout folder through
        ' Msg.Hata.
        If String.IsNullOrWhiteSpace(Islemler.LayoutPath) Then Throw New ArgumentException("Tasarım klasörü (LayoutPath) tanımlı değil.")
        Dim Ad = DosyaKod
        ' Characters not allowed in a file name become underscores; for example code "A/B" gives
        ' Dizayn\A_B.rtf on Windows.
        For Each c In Path.GetInvalidFileNameChars()
            Ad = Ad.Replace(c, "_"c)
        Next
        Return Path.Combine(Islemler.LayoutPath, "Dizayn", Ad & ".rtf")
    End Function

    Private Sub FormYukle(sender As Object, e As EventArgs) Handles Me.Load
        If DosyaKod = "" Then
            Msg.Mesaj("Lütfen önce doküman tanımını seçiniz.", True)
            Close()
            Return
        End If
        Try
            Dim Yol = DizaynYolu()
            ' A code with no saved template yet opens an empty editor instead of an error.
            If File.Exists(Yol) Then Belge.LoadFile(Yol, RichTextBoxStreamType.RichText)
            ' Reset after loading so the loaded text does not count as an unsaved change when
            ' closing.
            Belge.Modified = False
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub Kaydet(sender As Object, e As ItemClickEventArgs) Handles btnKaydet.ItemClick
        Try
            Dim Yol = DizaynYolu()
            ' Creates the Dizayn folder on the first save and does nothing if it already exists.
            Directory.CreateDirectory(Path.GetDirectoryName(Yol))
            Belge.SaveFile(Yol, RichTextBoxStreamType.RichText)
            Belge.Modified = False
            Msg.Mesaj(Msg.Saved, False)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub Kapat(sender As Object, e As ItemClickEventArgs) Handles btnKapat.ItemClick
        Close()
    End Sub

    Private Sub Kapanirken(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Kapat and the early Close in FormYukle both pass through here; with changes pending,
        ' only OK lets the form close.
        If Belge.Modified AndAlso Msg.Sor(Msg.AskCloseSave, True) <> DialogResult.OK Then e.Cancel = True
    End Sub

End Class

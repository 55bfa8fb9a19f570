' Lists, adds, deletes and opens document files stored as binary rows for one personnel record and
' one document category. The constructor filters the parent form's document table through a
' DataView by category code and binds it to the grid. Adding and deleting write straight to the
' database and then call the parent form's OzlukListele. A single connection field is reopened for
' each database action and closed in Finally. Saving or double-clicking writes the focused row's
' bytes to disk and opens the file with the shell.
Imports System.Data.SqlClient
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraEditors.ButtonsPanelControl
Imports ObredexCommon
Imports ObredexCommon.IkYetki
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Editors
Imports ObredexForms
Imports PelviVia.Library

Public Class FrmDokuman
    ''' <summary>
    ''' Holds the parent form's DtOzlukPer table itself, since DataTable is a reference type, so
    ''' this form sees whatever the parent later loads into it.
    ''' </summary>
    Dim Dt As DataTable
    Dim Dw As New DataView
    Dim PerId As Integer
    Dim DosKod As Integer
    ''' <summary>
    ''' Number of days added to the current time to give the validity date on insert. For example,
    ''' 30 gives a date 30 days after the add time, and 0 gives the add time itself.
    ''' </summary>
    Dim Gecerlilik As Integer
    Dim Bekle As Boolean = False
    Dim FrmPer As FrmInsanKaynaklari
    ''' <summary>
    ''' One connection, built from the shared command's connection string, is reused by every
    ''' action. Each action closes it if it is open before opening it again.
    ''' </summary>
    Dim Baglan As New SqlClient.SqlConnection(Command.Connection.ConnectionString)
    Private Msg As New Obredex.Editors.Messages(ApplicationName)
    Private Yetki As New Obredex.Yetki.Controls(KulInfo.KULYETKIKOD, Command)
    Public Sub New(ByVal OzlukAdi As String, ByVal _PerId As Integer, ByVal _DosyaKodu As Integer, ByVal _Gecerlilik As Integer, ByVal Form As FrmInsanKaynaklari)
        InitializeComponent()
        LabelControl8.Text = OzlukAdi
        FrmPer = Form
        Dt = Form.DtOzlukPer
        PerId = _PerId
        DosKod = _DosyaKodu
        Gecerlilik = _Gecerlilik
        Dw = New DataView(Dt)
        ' With DosKod 5 the filter becomes DOKDOSKOD='5', so the grid shows only this category's
        ' rows from the shared table.
        Dw.RowFilter = "DOKDOSKOD='" & DosKod & "'"
        GridControl1.DataSource = Dw
        ' The grid is read-only, so rows change only through the add and remove buttons.
        GridView2.OptionsBehavior.Editable = False

    End Sub

    Public Sub Ekle()
        Try
            ' A PerId of zero or less means the personnel record has not been saved yet, and
            ' documents cannot reference it.
            If Not PerId > 0 Then
                Msg.Mesaj("Lütfen Önce Personel Kaydını Kaydediniz ...", True)
                Exit Sub
            End If

            If Not Yetki.Personel(Obredex.Yetki.Personel.Ozluk_Ekle, True) Then Exit Sub
            Using dg As New OpenFileDialog
                dg.Multiselect = True
                If dg.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub

                ' The confirmation comes after the files are picked, so cancelling either dialog
                ' changes nothing.
                If Msg.Sor(Msg.AskSave, False) <> DialogResult.OK Then Exit Sub
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim Cmd As New SqlCommand
                Cmd.Connection = Baglan

                ' Every selected file is inserted in one transaction. If reading any file or any
                ' insert fails, all of them are rolled back and the error is rethrown to the outer
                ' Catch.
                Using Trans = Baglan.BeginTransaction
                    Cmd.Transaction = Trans
                    Try
                        For Each Dosya In dg.FileNames
                            ' The same command object is reused for each file, so the previous
                            ' file's parameters must be cleared first.
                            Cmd.Parameters.Clear()
                            Cmd.CommandText = "INSERT INTO " & IKName & "..TIK_DOKUMAN" & vbCrLf &
                        "(DOKID,DOKPERID,DOKDOSKOD,DOKDOSYA,DOKEKLEMETAR,DOKEKLEYEN,DOKGECTAR,DOKACIKLAMA)" & vbCrLf &
                        "VALUES(@pDOKID,@pDOKPERID,@pDOKDOSKOD,@pDOKDOSYA,@pDOKEKLEMETAR,@pDOKEKLEYEN,@pDOKGECTAR,@pDOKACIKLAMA)"
                            Cmd.Parameters.AddWithValue("@pDOKID", Guid.NewGuid.ToString.ToUpper)
                            Cmd.Parameters.AddWithValue("@pDOKPERID", PerId)
                            Cmd.Parameters.AddWithValue("@pDOKDOSKOD", DosKod)
                            ' The whole file is read into memory and stored in one binary column.
                            Cmd.Parameters.AddWithValue("@pDOKDOSYA", System.IO.File.ReadAllBytes(Dosya))
                            ' Dates are stored as text in the pattern yyyyMMdd HH:mm rather than
                            ' as date values.
                            Cmd.Parameters.AddWithValue("@pDOKEKLEMETAR", DateAndTime.Now.ToString("yyyyMMdd HH:mm"))
                            Cmd.Parameters.AddWithValue("@pDOKEKLEYEN", KulKod)
                            Cmd.Parameters.AddWithValue("@pDOKGECTAR", DateAndTime.Now.AddDays(Gecerlilik).ToString("yyyyMMdd HH:mm"))
                            ' The description keeps the file name with its extension. Saving and
                            ' opening later rely on it to choose the extension.
                            Cmd.Parameters.AddWithValue("@pDOKACIKLAMA", System.IO.Path.GetFileName(Dosya))
                            Cmd.ExecuteNonQuery()
                        Next
                        Trans.Commit()
                    Catch
                        Trans.Rollback()
                        Throw
                    End Try
                End Using
            End Using
            ' This is reached only after a commit, because a rollback rethrows and skips the
            ' reload.
            FrmPer.OzlukListele()
            Msg.Mesaj(Msg.Saved, False)
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub

    Private Sub Sil()
        Try
            If Not Yetki.Personel(Obredex.Yetki.Personel.Ozluk_Sil, True) Then Exit Sub
            Dim Row As DataRow
            ' Row is Nothing when no grid row has focus.
            Row = GridView2.GetDataRow(GridView2.FocusedRowHandle)
            If Row Is Nothing Then
                Msg.Mesaj("Lütfen Listeden Bir Kayıt Seçiniz ...", True)
                Exit Sub
            End If
            If Msg.Sor(Msg.AskDelete, False) <> DialogResult.OK Then Exit Sub

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Cmd As New SqlClient.SqlCommand
            Cmd.Connection = Baglan
            Cmd.Parameters.Clear()
            ' Matching on person and category as well as DOKID limits deletion to a row belonging
            ' to this form's person and category.
            Cmd.CommandText = "DELETE FROM " & IKName & "..TIK_DOKUMAN WHERE DOKID=@pDOKID AND DOKPERID=@pDOKPERID AND DOKDOSKOD=@pDOKDOSKOD"
            Cmd.Parameters.AddWithValue("@pDOKID", Row("DOKID"))
            Cmd.Parameters.AddWithValue("@pDOKPERID", PerId)
            Cmd.Parameters.AddWithValue("@pDOKDOSKOD", DosKod)
            ' When no row is affected, the message is shown and the list is not reloaded.
            If Cmd.ExecuteNonQuery = 0 Then
                Msg.Mesaj("Kayıt Bulunamadı ...", True)
                Exit Sub
            End If
            FrmPer.OzlukListele()
            Msg.Mesaj(Msg.Deleted, False)
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub

    Private Sub WindowsUIButtonPanel1_ButtonClick(ByVal sender As Object, ByVal e As ButtonEventArgs) Handles WindowsUIButtonPanel1.ButtonClick
        Try
            ' Buttons are dispatched by caption text, so renaming a caption stops its action.
            Select Case CType(e.Button, IBaseButton).Properties.Caption
                Case "Ekle"
                    Ekle()
                Case "Kaldır"
                    Sil()
                Case "Farklı Kaydet"
                    Dim MyFile() As Byte
                    MyFile = GridView2.GetFocusedRowCellValue("DOKDOSYA")
                    Dim __Dosya As String = GridView2.GetFocusedRowCellValue("DOKACIKLAMA").ToString
                    ' The extension is taken after the last dot. For "rapor.v2.pdf" the parts are
                    ' rapor, v2 and pdf, which gives ".pdf".
                    Dim _uzn = __Dosya.ToString.Split(".")
                    Dim uzn = "." & _uzn(_uzn.Length - 1)
                    Dim _sfd = New SaveFileDialog
                    ' Replace removes every occurrence of the extension, so "a.pdf.pdf" becomes
                    ' the suggested name "a".
                    _sfd.FileName = __Dosya.ToString.Replace(uzn, "")
                    _sfd.Filter = "(*" & uzn & ")|" & uzn
                    If _sfd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        System.IO.File.WriteAllBytes(_sfd.FileName, MyFile)
                        ' The saved copy is opened at once with the program associated with its
                        ' extension.
                        System.Diagnostics.Process.Start(_sfd.FileName)
                    End If

                Case "Kapat"
                    Me.Close()
            End Select
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Closes the given connection if it is open, reopens it only when Ac is True, and returns the
    ''' same object.
    ''' </summary>
    Function AcKapa(ByVal Bgln As SqlClient.SqlConnection, ByVal Ac As Boolean) As SqlClient.SqlConnection
        Try
            If Bgln.State = ConnectionState.Open Then Bgln.Close()
            If Ac Then Bgln.Open()
            Return Bgln
        Catch ex As Exception
            Throw
        End Try
    End Function

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl1.DoubleClick
        Try
            If GridView2.RowCount > 0 Then
                Dim MyFile() As Byte
                MyFile = GridView2.GetFocusedRowCellValue("DOKDOSYA")
                Dim Aciklama As String = GridView2.GetFocusedRowCellValue("DOKACIKLAMA").ToString
                ' GetTempFileName creates an empty temporary file and returns its path. Appending
                ' the description yields a new path ending in the original extension, so the shell
                ' can pick the right program.
                Dim DosAd = My.Computer.FileSystem.GetTempFileName & Aciklama
                My.Computer.FileSystem.WriteAllBytes(DosAd, MyFile, False)
                System.Diagnostics.Process.Start(DosAd)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmDokuman_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The view is disposed when the form closes. The shared table stays with the parent
            ' form.
            Dw.Dispose()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub GroupControl2_CustomButtonClick(ByVal sender As Object, ByVal e As BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            ' A tag of 0 marks the export button, which opens the export dialog for the grid's
            ' contents.
            If e.Button.Properties.Tag = 0 Then
                Using frm As New FrmExport(GridView2, Me.Text)
                    frm.ShowDialog()
                End Using
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub FrmDokuman_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Grid layout saving and restoring is hooked up per user under the form name. Any
            ' failure here is ignored, so the form still opens.
            Dim S As New SaveRestore(LayoutPath, KulKod)
            S.EventObject(GridView2, Me.Name)
        Catch

        End Try
    End Sub
End Class

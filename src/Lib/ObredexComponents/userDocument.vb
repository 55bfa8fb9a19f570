Imports System.IO
Imports DevExpress.XtraBars

Namespace Global.ObredexComponents

    ''' <summary>
    ''' The files of one folder: list, add (also by dropping files on the list when AllowDrop is
    ''' on), delete and open. Getir loads a folder; GizleIslemler hides add and delete.
    ''' </summary>
    Public Class userDocument
        ''' <summary>
        ''' Stays "" until Getir succeeds. Adding does nothing while it is empty, and listing shows
        ''' an empty grid because Directory.Exists("") is False.
        ''' </summary>
        Private Klasor As String = ""
        Private ReadOnly Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)

        Public Sub New()
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' Lists the files of the folder. With olustur the folder is created when missing;
        ''' otherwise a missing folder lists nothing.
        ''' </summary>
        Public Sub Getir(klasor As String, olustur As Boolean)
            ' A blank path throws before Klasor is changed, so the previously loaded folder stays
            ' in place.
            If String.IsNullOrWhiteSpace(klasor) Then Throw New ArgumentException("Doküman klasörü tanımlı değil.")
            Me.Klasor = klasor
            ' Without olustur a missing folder is left missing, and Listele then shows an empty
            ' grid. Adding files later still creates it.
            If olustur AndAlso Not Directory.Exists(klasor) Then Directory.CreateDirectory(klasor)
            Listele()
        End Sub

        ''' <summary>
        ''' Sets only Visibility. No code in this class shows the two items again.
        ''' </summary>
        Public Sub GizleIslemler()
            btnUpload.Visibility = BarItemVisibility.Never
            BarButtonItem8.Visibility = BarItemVisibility.Never
        End Sub

        ''' <summary>
        ''' Rebuilds the whole table from disk on each call. It takes top-level files only, ordered
        ''' by path with case ignored, which here is the file name order. Sizes are in KB with one
        ''' decimal: 1536 bytes gives 1.5, and 100 bytes gives 0.1 (0.0977 rounded).
        ''' </summary>
        Private Sub Listele()
            Dim Dt As New DataTable
            Dt.Columns.Add("DOSYA", GetType(String))
            Dt.Columns.Add("BOYUT", GetType(Decimal))
            Dt.Columns.Add("TARIH", GetType(Date))
            If Directory.Exists(Klasor) Then
                For Each Yol In Directory.GetFiles(Klasor).OrderBy(Function(y) y, StringComparer.OrdinalIgnoreCase)
                    Dim Bilgi As New FileInfo(Yol)
                    Dt.Rows.Add(Bilgi.Name, Math.Round(Bilgi.Length / 1024D, 1), Bilgi.LastWriteTime)
                Next
            End If
            GridControl1.DataSource = Dt
        End Sub

        ''' <summary>
        ''' Returns Nothing when no data row is focused. The path is built from the current folder,
        ''' and the file may have been removed since the last listing.
        ''' </summary>
        Private Function SeciliDosya() As String
            Dim Satir = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            If Satir Is Nothing Then Return Nothing
            Return Path.Combine(Klasor, Satir("DOSYA").ToString)
        End Function

        ''' <summary>
        ''' Copies the files into the folder; an existing file is replaced only when the user agrees.
        ''' </summary>
        Private Sub DosyalariEkle(dosyalar As IEnumerable(Of String))
            If Klasor = "" Then Exit Sub
            Directory.CreateDirectory(Klasor)
            For Each Kaynak In dosyalar
                If Not File.Exists(Kaynak) Then Continue For
                Dim Hedef = Path.Combine(Klasor, Path.GetFileName(Kaynak))
                If String.Equals(Path.GetFullPath(Kaynak), Path.GetFullPath(Hedef), StringComparison.OrdinalIgnoreCase) Then Continue For
                If File.Exists(Hedef) AndAlso Msg.Sor(Path.GetFileName(Hedef) & " zaten var. Üzerine yazılsın mı?", True) <> DialogResult.OK Then Continue For
                File.Copy(Kaynak, Hedef, True)
            Next
            Listele()
        End Sub

        ''' <summary>
        ''' Several files can be picked at once. Cancelling the dialog changes nothing.
        ''' </summary>
        Private Sub Ekle(sender As Object, e As ItemClickEventArgs) Handles btnUpload.ItemClick
            Try
                Using Sec As New OpenFileDialog With {.Multiselect = True, .Title = "Eklenecek dosyaları seçiniz"}
                    If Sec.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
                    DosyalariEkle(Sec.FileNames)
                End Using
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Asks for confirmation before deleting and refreshes the list afterwards. With no focused
        ''' row, only a message is shown.
        ''' </summary>
        Private Sub Sil(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem8.ItemClick
            Try
                Dim Dosya = SeciliDosya()
                If Dosya Is Nothing Then Msg.Mesaj("Lütfen silinecek dosyayı seçiniz.", True) : Exit Sub
                If Msg.Sor(Msg.AskDelete, True) <> DialogResult.OK Then Exit Sub
                File.Delete(Dosya)
                Listele()
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        ''' <summary>
        ''' The button and a double-click on the grid both open the focused file with the program
        ''' Windows associates with it. A row whose file no longer exists is ignored silently.
        ''' </summary>
        Private Sub Ac(sender As Object, e As EventArgs) Handles BarButtonItem4.ItemClick, GridControl1.DoubleClick
            Try
                Dim Dosya = SeciliDosya()
                If Dosya Is Nothing OrElse Not File.Exists(Dosya) Then Exit Sub
                Process.Start(New ProcessStartInfo(Dosya) With {.UseShellExecute = True})
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        Private Sub Yenile(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem5.ItemClick
            Try
                Listele()
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Shows the copy cursor only for dragged files, and only while the upload button is
        ''' enabled.
        ''' </summary>
        Private Sub Surukle(sender As Object, e As DragEventArgs) Handles GridControl1.DragEnter
            e.Effect = If(e.Data.GetDataPresent(DataFormats.FileDrop) AndAlso btnUpload.Enabled, DragDropEffects.Copy, DragDropEffects.None)
        End Sub

        ''' <summary>
        ''' Checks the same two conditions again, because the drop itself does not depend on the
        ''' cursor shown on DragEnter.
        ''' </summary>
        Private Sub Birak(sender As Object, e As DragEventArgs) Handles GridControl1.DragDrop
            Try
                If Not btnUpload.Enabled OrElse Not e.Data.GetDataPresent(DataFormats.FileDrop) Then Exit Sub
                DosyalariEkle(CType(e.Data.GetData(DataFormats.FileDrop), String()))
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

    End Class

End Namespace

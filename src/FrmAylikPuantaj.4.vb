' Saves the monthly timesheet results held in Sonuc after checking the save permission, committing
' pending grid edits and asking the user to confirm. A copy of the dataset goes to
' AylikPuantajIslemleri.Kaydet on a worker thread. On success, the grid is rebound to the returned
' dataset and PuantajKaydiDegisti is raised once for each row. Hesaplaniyor and Iptal are shared
' with ButonlariGuncelle, and the Finally block resets them before honouring a pending close
' request.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports ObredexCommon
Imports System.Windows.Forms

Partial Public Class FrmAylikPuantaj
    Inherits DevExpress.XtraEditors.XtraForm

    Public Delegate Sub PuantajKaydiDegistiEventHandler(perId As Integer)
    Private Async Sub AylikKaydet(sender As Object, e As ItemClickEventArgs) Handles btnKaydet.ItemClick
        If Hesaplaniyor OrElse Sonuc Is Nothing OrElse Not AylikPuantajIslemleri.KaydetmeYetkisi(True, Nothing) Then Exit Sub
        ' The open cell editor and the current row are committed into the bound table before the
        ' copy is taken, so an edit still in progress is saved too; failed validation stops the
        ' save.
        If Not viewAylik.PostEditor() OrElse Not viewAylik.UpdateCurrentRow() Then Exit Sub
        If Msg.Sor(Sonuc.Tables("Aylik").Rows.Count.ToString() &
                   " personelin aylık puantajı, kesinti, bordro maaş, ek saat ve açıklama bilgileri kaydedilsin mi?", True) <> DialogResult.OK Then Exit Sub

        ' The worker thread gets a copy, so the grid can keep reading Sonuc during the save; on
        ' cancel or error the copy is disposed and Sonuc stays as it was.
        Dim aktarilacak = Sonuc.Copy()
        Hesaplaniyor = True
        Iptal = New Threading.CancellationTokenSource()
        Dim token = Iptal.Token
        ButonlariGuncelle()
        lblDurum.Text = "Aylık puantaj ve tutarlar kaydediliyor..."
        Try
            ' Progress captured on the UI thread posts each message back to it, and the check
            ' drops messages that arrive after the form is disposed or the save has ended.
            Dim ilerleme = New Progress(Of String)(Sub(metin) If Not Me.IsDisposed AndAlso Hesaplaniyor Then lblDurum.Text = metin)
            Dim kaydedilen = Await Threading.Tasks.Task.Run(Function() AylikPuantajIslemleri.Kaydet(aktarilacak, token, ilerleme), token)

            ' The grid is unbound before the old dataset is disposed, so it never points at a
            ' disposed object, and DataMember is set before DataSource is restored.
            gridPuantaj.DataSource = Nothing : Sonuc.Dispose() : Sonuc = kaydedilen
            gridPuantaj.DataMember = "Aylik"
            gridPuantaj.DataSource = Sonuc
            KesintiDegisti = False
            For Each row As DataRow In Sonuc.Tables("Aylik").Rows
                RaiseEvent PuantajKaydiDegisti(CInt(row("PERID")))
            Next
            lblDurum.Text = "Aylık puantaj, ek saat ve tutarı, açıklama, ücrete esas saat, Bordro Maaş ve Fark kaydedildi. Kesinti, İcra ve BES personelin Kesinti Bilgileri ekranında görülebilir."
        Catch ex2 As OperationCanceledException
            aktarilacak.Dispose()
            lblDurum.Text = "Kayıt iptal edildi; değişiklikler kaydedilmedi."
        Catch ex As Exception : aktarilacak.Dispose() : Msg.Hata(ex)
        Finally
            Hesaplaniyor = False : Iptal.Dispose() : Iptal = Nothing : ButonlariGuncelle()
            ' A close requested while saving is carried out only after the save has settled and
            ' the buttons are refreshed.
            If KapanisIstendi Then Me.Close()
        End Try
    End Sub

End Class

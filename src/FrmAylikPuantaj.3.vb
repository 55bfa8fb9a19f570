' Runs the monthly calculation off the UI thread for the chosen year, month, optional person and
' department, then binds the returned DataSet's "Aylik" table to the grid. The Hesaplaniyor flag
' and the Iptal token source bracket each run, and ButonlariGuncelle is called at both ends so the
' buttons follow that state. A close requested during a run waits until the run ends; then the
' result is disposed and Close is called again from Finally.
Partial Public Class FrmAylikPuantaj
    Inherits DevExpress.XtraEditors.XtraForm

    Private Async Sub Hesapla(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnHesapla.ItemClick
        ' Blocks a second run while one is still awaiting.
        If Me.Hesaplaniyor Then Exit Sub
        If Not AylikPuantajIslemleri.HesaplamaYetkisi(True, Nothing) Then Exit Sub

        Dim gYil = Convert.ToInt32(txtYil.Value)
        Dim gAy = txtAy.SelectedIndex + 1
        Dim gPerid As Integer
        Dim gDepartman = -1

        Int32.TryParse(Convert.ToString(txtPersonel.EditValue), gPerid)
        If txtDepartman.EditValue IsNot Nothing AndAlso Not IsDBNull(txtDepartman.EditValue) Then
            ' The department stays -1 only when the editor is empty; a value that fails to parse
            ' becomes 0, because TryParse zeroes its output.
            Int32.TryParse(txtDepartman.EditValue.ToString, gDepartman)
        End If

        If Me.KesintiDegisti Then
            If Me.Msg.Sor("Kaydedilmemiş tutar girişleri silinip yeniden hesaplanacak. Devam edilsin mi?", True) <> DialogResult.OK Then Exit Sub
        End If

        Me.SonucuTemizle()
        Me.Hesaplaniyor = True
        Me.Iptal = New System.Threading.CancellationTokenSource()
        Dim iptalToken = Me.Iptal.Token
        Dim ds As DataSet = Nothing
        Me.ButonlariGuncelle()
        lblDurum.Text = "Personeller hesaplanıyor..."
        ' Progress posts each message to the UI context captured here, and the guard drops
        ' messages once the form is disposed or the run has ended.
        Dim progress As New Progress(Of String)(Sub(metin) If Not Me.IsDisposed AndAlso Me.Hesaplaniyor Then lblDurum.Text = metin)

        Try
            ' The same token cancels the queued task and is passed to the worker, so cancellation
            ' arrives as the OperationCanceledException caught below.
            ds = Await Task.Run(Function() AylikPuantajIslemleri.Hesapla(gYil, gAy, gPerid, gDepartman, iptalToken, progress), iptalToken)
            If Me.KapanisIstendi Then
                ds.Dispose()
            Else
                Me.Sonuc = ds
                gridPuantaj.DataMember = "Aylik"
                gridPuantaj.DataSource = Me.Sonuc
                gridPuantaj.ForceInitialize()
                lblDonem.Text = New Date(gYil, gAy, 1).ToString("MMMM yyyy") & " — Aylık Puantaj Özeti"
                Me.OzetGuncelle()
            End If
        Catch ex As OperationCanceledException
            lblDurum.Text = "Hesaplama iptal edildi."
        Catch ex As Exception
            lblDurum.Text = "Hesaplama tamamlanamadı."
            Me.Msg.Hata(ex)
        Finally
            Me.Hesaplaniyor = False
            Me.Iptal.Dispose()
            Me.Iptal = Nothing
            Me.ButonlariGuncelle()
            If Me.KapanisIstendi Then Me.Close()
        End Try
    End Sub

End Class

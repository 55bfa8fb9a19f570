Imports System.IO
Imports DevExpress.XtraEditors
Imports ObredexCommon

Partial Public Class FrmSofor

    ''' <summary>Şoför formunu kapatır (toolbar butonu)</summary>
    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmSofor_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Without unsaved changes the form closes without asking. Otherwise only OK on the
            ' prompt closes it.
            If bekle AndAlso Msg.Sor(Msg.AskCloseSave, True) <> DialogResult.OK Then e.Cancel = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Every editor change marks the card as changed, as the EditValueChanged tracking of
    ''' DegisiklikleriIzle does. YeniSofor and EskiSofor clear the flag after filling the card.
    ''' </summary>
    Private Sub txtehlcsinif_TextChanged(sender As Object, e As EventArgs) Handles txtehlcsinif.TextChanged, _
        txtehlno.TextChanged, txtehlverildigiyer.TextChanged, txtEhlVerilisTar.TextChanged, txtisegiristar.TextChanged, txtAyrilisTar.TextChanged, _
        txtRaporTar.TextChanged, txtPsikoGecerlilik.TextChanged, chkpsikoteknik.CheckedChanged, txtsrc.TextChanged, txtsrc2.TextChanged, _
        txtsrcno.TextChanged, txtsrcno2.TextChanged, txtsrcsertifikano.TextChanged, txtnetmaas.TextChanged
        bekle = True
    End Sub

    Private Sub btnYeni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        If Not Yetkili(Obredex.Yetki.Arac.SoforTanimlamaEkleme, True) Then Exit Sub
        Try
            ' With unsaved changes YeniSofor runs only if the user answers OK.
            If bekle AndAlso Msg.Sor(Msg.AskCloseSave, True) <> DialogResult.OK Then Exit Sub
            YeniSofor()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnListe_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnListe.ItemClick
        If Not Yetkili(Obredex.Yetki.Arac.SoforTanimlamaRapor, True) Then Return
        Try
            Using frm As New FrmSoforListesi(True)
                ' A cancelled dialog or an empty selection leaves the current card as it is.
                If frm.ShowDialog(Me) <> DialogResult.OK OrElse frm.Result.Count = 0 Then Return
                ' Unsaved changes are confirmed only after a driver has been chosen.
                If bekle AndAlso Msg.Sor(Msg.AskNew, True) <> DialogResult.OK Then Return
                EskiSofor(frm.Result.Item(0).Id)
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick, btnKaydetYeni.ItemClick
        ' A card with an id other than empty or "0" is already saved and needs the edit
        ' permission. A new card needs the add permission.
        If Not Yetkili(If(txtid.Text.Trim <> "" AndAlso txtid.Text.Trim <> "0", Obredex.Yetki.Arac.SoforTanimlamaDuzeltme, Obredex.Yetki.Arac.SoforTanimlamaEkleme), True) Then Return
        Try
            If txtad.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Şoför Adı Soyadını Giriniz ...", True)
                txtad.Focus()
                Return
            End If
            ' Nothing is written unless the user confirms with OK.
            If Msg.Sor(Msg.AskSave, False) <> DialogResult.OK Then Return
            Dim yeniid As Integer = SoforKartiniKaydet()
            ' Save-and-new, or a user who may not open cards, gets a blank card. Otherwise the
            ' saved driver is reloaded by the id returned from the save.
            If e.Item Is btnKaydetYeni OrElse Not Yetkili(Obredex.Yetki.Arac.DuzeltmeYetki, False) Then
                YeniSofor()
            Else
                EskiSofor(yeniid)
            End If

            Msg.Mesaj(Msg.Saved, False)
        Catch ex2 As ArgumentException
            Msg.Mesaj(ex2.Message, True)
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Saves the driver card and returns its PERID. An empty id or "0" inserts a new row; any
    ''' other non-negative id updates that row. The row and the photos are written in one
    ''' transaction, so a failure at any step leaves nothing saved.
    ''' </summary>
    Private Function SoforKartiniKaydet() As Integer
        Dim soforID As Integer
        If txtid.Text.Trim() <> "" Then
            ' Non-numeric or negative ids stop the save. Empty text leaves soforID at 0, which
            ' means insert.
            If Int32.TryParse(txtid.Text, soforID) = False OrElse soforID < 0 Then
                Throw New ArgumentException("Geçersiz Kayıt Numarası ...")
            End If
        End If
        Dim simdi As Date = Date.Now
        ' Each key is both the column name and, with "@p" in front, its parameter name. Blank
        ' dates are written as 1 January 1900, which EskiSofor shows as empty.
        Dim parametreler As New Dictionary(Of String, Object) From {
            {"PERADISOYADI", txtad.Text.Trim()},
            {"PERTCNO", txttcno.Text.Trim()},
            {"PERDOGUMYERI", txtdogumyeri.Text.Trim()},
            {"PERDOGUMTAR", FrmArac.TarihDegeri(txtdogumtar)},
            {"PERBABAADI", txtbabaadi.Text.Trim()},
            {"PERANNEADI", txtanaadi.Text.Trim()},
            {"PERCINSIYET", Convert.ToString(txtCinsiyet.EditValue).Trim()},
            {"PERMEDENIHAL", txtmedenihali.Text.Trim()},
            {"PERADRES1", txtadres1.Text.Trim()},
            {"PERADRES2", txtadres2.Text.Trim()},
            {"PERTEL1", txttelno1.Text.Trim()},
            {"PERTEL2", txttelno2.Text.Trim()},
            {"PERADRESIL", txtAdresIl.Text.Trim()},
            {"PERADRESILCE", txtAdresIlce.Text.Trim()},
            {"PEREHLSINIFI", txtehlcsinif.Text.Trim()},
            {"PEREHLNO", txtehlno.Text.Trim()},
            {"PERVERILDIGIYER", txtehlverildigiyer.Text.Trim()},
            {"PERVERILISTAR", FrmArac.TarihDegeri(txtEhlVerilisTar)},
            {"PERKANGRUBU", txtkangrubu.Text.Trim()},
            {"PERSRC", txtsrc.Text.Trim()},
            {"PERSRC2", txtsrc2.Text.Trim()},
            {"PERSRCNO", txtsrcno.Text.Trim()},
            {"PERSRCNO2", txtsrcno2.Text.Trim()},
            {"PERPSIKOTEKNIK", chkpsikoteknik.Checked},
            {"PERPSIKOGECERLILIKTAR", FrmArac.TarihDegeri(txtPsikoGecerlilik)},
            {"PERISEGIRISTAR", FrmArac.TarihDegeri(txtisegiristar)},
            {"PERAYRILISTAR", FrmArac.TarihDegeri(txtAyrilisTar)},
            {"PERRAPORTAR", FrmArac.TarihDegeri(txtRaporTar)},
            {"PERSERTIFIKANO", txtsrcsertifikano.Text.Trim()},
            {"PERNETMAAS", MaasVeritabaniDegeri(txtnetmaas)},
            {"PERSONKULKOD", Islemler.KulKod},
            {"PERSONTAR", simdi}
        }

        ' A fresh open is needed for BeginTransaction. The Finally below closes the connection
        ' again on every path.
        If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Baglan.Open()
        Try
            Using transaction = Baglan.BeginTransaction()
                Using komut = New SqlClient.SqlCommand()
                    komut.Connection = Baglan
                    komut.Transaction = transaction
                    Try
                        Dim insertMode = soforID = 0
                        If insertMode Then
                            ' The first user and time are written once, on insert; SCOPE_IDENTITY
                            ' in the same batch returns the new PERID for the photos below.
                            komut.CommandText = "INSERT INTO " & Islemler.IKName & "..TARC_SOFOR(" & String.Join(",", parametreler.Keys) & ",PERILKKULKOD,PERILKTAR)" & vbNewLine &
                                "VALUES(" & String.Join(",", parametreler.Keys.Select(Function(alan) "@p" & alan)) & ",@pPERILKKULKOD,@pPERILKTAR); SELECT CAST(SCOPE_IDENTITY() AS int)"
                            komut.Parameters.AddWithValue("@pPERILKKULKOD", Islemler.KulKod)
                            komut.Parameters.AddWithValue("@pPERILKTAR", simdi)
                        Else
                            komut.CommandText = "UPDATE " & Islemler.IKName & "..TARC_SOFOR SET" & vbNewLine &
                                String.Join(",", parametreler.Keys.Select(Function(alan) alan & "=@p" & alan)) & vbNewLine &
                                "WHERE PERID=@pID"
                            komut.Parameters.AddWithValue("@pID", soforID)
                        End If
                        For Each parametre In parametreler
                            komut.Parameters.AddWithValue("@p" & parametre.Key, parametre.Value)
                        Next
                        If insertMode Then
                            soforID = CInt(komut.ExecuteScalar())
                        ElseIf komut.ExecuteNonQuery() <> 1 Then
                            Throw New InvalidOperationException("Personel Kaydı Bulunamadı ...")
                        End If

                        'FOTOGRAFLARI KAYDETTİRİYORUM
                        FotograflariKaydet(komut, soforID)

                        ' The flag is cleared only after commit, so a failed save keeps it set for
                        ' the next attempt.
                        transaction.Commit()
                        FotografDegisti = False
                        Return soforID
                    Catch
                        ' Rollback throws if the transaction has already ended, and that would
                        ' hide the original error.
                        If transaction.Connection IsNot Nothing AndAlso transaction.Connection.State = ConnectionState.Open Then
                            transaction.Rollback()
                        End If
                        Throw
                    End Try
                End Using
            End Using
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Function

    ''' <summary>
    ''' Replaces the stored photos of the driver with the ones in the slider, under the module and
    ''' subject EskiSofor reads them with. Nothing is written unless the photos changed.
    ''' </summary>
    Private Sub FotograflariKaydet(komut As SqlClient.SqlCommand, id As Integer)
        If Not FotografDegisti Then Exit Sub
        komut.Parameters.Clear()
        komut.CommandText = "DELETE FROM " & Islemler.SirketName & "..RESIMLER WHERE RESIMREFNO=@pID AND RESIMMODUL=@pMODUL AND RESIMKONU=@pKONU AND RESIMTIP=1"
        komut.Parameters.AddWithValue("@pID", id)
        komut.Parameters.AddWithValue("@pMODUL", CInt(Obredex.Enums.Moduller.Sofor))
        komut.Parameters.AddWithValue("@pKONU", CInt(Obredex.Enums.AracKonu.Resimler))
        komut.ExecuteNonQuery()

        ' The placeholder is skipped, so item numbers start at 1 with no gaps.
        Dim sira As Integer = 0
        For Each resim As Image In txtlogo.Images
            If resim IsNot BosResim Then
                sira += 1
                komut.Parameters.Clear()
                komut.CommandText = "INSERT INTO " & Islemler.SirketName & "..RESIMLER(RESIMMODUL,RESIMKONU,RESIMTIP,RESIMREFNO,RESIMITEMNO,RESIMDETAY,RESIMACIKLAMA,RESIMKOD)" & vbCrLf & "VALUES(@pMODUL,@pKONU,1,@pID,@pSIRA,@pRESIM,N'',@pID)"
                komut.Parameters.AddWithValue("@pMODUL", CInt(Obredex.Enums.Moduller.Sofor))
                komut.Parameters.AddWithValue("@pKONU", CInt(Obredex.Enums.AracKonu.Resimler))
                komut.Parameters.AddWithValue("@pID", id)
                komut.Parameters.AddWithValue("@pSIRA", sira)
                Using ms As New MemoryStream()
                    ' Every image is stored as PNG, whatever format it was loaded in.
                    resim.Save(ms, System.Drawing.Imaging.ImageFormat.Png)
                    komut.Parameters.AddWithValue("@pRESIM", ms.ToArray())
                End Using
                komut.ExecuteNonQuery()
            End If
        Next
    End Sub

    Private Sub btnSil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSil.ItemClick
        If Not Yetkili(Obredex.Yetki.Arac.SoforTanimlamaSilme, True) Then Exit Sub
        Try
            Dim SoforId As Integer
            If Integer.TryParse(txtid.Text, SoforId) = False OrElse SoforId <= 0 Then Exit Sub
            If Msg.Sor(Msg.AskDelete) <> DialogResult.OK Then Exit Sub
            If Baglan.State <> ConnectionState.Closed Then Baglan.Close()
            Baglan.Open()
            ' The photos and the driver row go in one transaction: a driver row that is already
            ' gone rolls the photo delete back.
            Using Transaction = Baglan.BeginTransaction()
                Using Komut As New SqlClient.SqlCommand With {.Connection = Baglan, .Transaction = Transaction}
                    Komut.Parameters.AddWithValue("@Id", SoforId)
                    Komut.Parameters.AddWithValue("@Modul", CInt(Obredex.Enums.Moduller.Sofor))
                    Komut.Parameters.AddWithValue("@Konu", CInt(Obredex.Enums.AracKonu.Resimler))
                    Komut.CommandText = "DELETE FROM " & Islemler.SirketName & "..RESIMLER WHERE RESIMREFNO=@Id AND RESIMMODUL=@Modul AND RESIMKONU=@Konu AND RESIMTIP=1"
                    Komut.ExecuteNonQuery()
                    Komut.CommandText = "DELETE FROM " & Islemler.IKName & "..TARC_SOFOR WHERE PERID=@Id"
                    If Komut.ExecuteNonQuery() <> 1 Then
                        Throw New InvalidOperationException("Personel Kaydı Bulunamadı ...")
                    End If
                End Using
                Transaction.Commit()
            End Using
            Baglan.Close()
            YeniSofor()
            Msg.Mesaj(Msg.Deleted)
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            Baglan.Close()
        End Try
    End Sub

    Private Sub btnYazdir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYazdir.ItemClick
        If Not Yetkili(Obredex.Yetki.Arac.SoforTanimlamaYazdirma, True) Then Exit Sub
        Try
            Using frm As New ObredexForms.FrmListDizaynTip(Obredex.Enums.Design.Moduller.Sofor_Task, txtid.Text.Trim, "", "")
                frm.ShowDialog(Me)
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKayitBilgisi_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKayitBilgisi.ItemClick
        If Not Yetkili(Obredex.Yetki.Arac.SoforTanimlamaKayitBilgisi, True) Then Exit Sub
        Try
            Using kayitac As New FrmAracKayitBil(CInt(txtid.Text.Trim), True)
                kayitac.ShowDialog(Me)
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnFotoEkle_Click(sender As Object, e As EventArgs) Handles btnFotoEkle.Click
        If Not Yetkili(If(txtid.Text.Trim <> "" AndAlso txtid.Text.Trim <> "0", Obredex.Yetki.Arac.SoforTanimlamaDuzeltme, Obredex.Yetki.Arac.SoforTanimlamaEkleme), True) Then Exit Sub
        Try
            Using dlg As New OpenFileDialog With {.Multiselect = True}
                dlg.Filter = "Resimler|*.jpg;*.jpeg;*.png;*.bmp;*.gif"
                If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
                ' A lone placeholder is replaced by the first real photo.
                If txtlogo.Images.Count = 1 AndAlso txtlogo.Images(0) Is BosResim Then ResimleriTemizle()
                For Each yol In dlg.FileNames
                    Using img As Image = Image.FromFile(yol)
                        txtlogo.Images.Add(New Bitmap(img))
                    End Using
                Next
                FotografDegisti = True
                bekle = True
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            YetkileriUygula()
        End Try
    End Sub

    Private Sub btnFotoSil_Click(sender As Object, e As EventArgs) Handles btnFotoSil.Click
        If Not Yetkili(If(txtid.Text.Trim <> "" AndAlso txtid.Text.Trim <> "0", Obredex.Yetki.Arac.SoforTanimlamaDuzeltme, Obredex.Yetki.Arac.SoforTanimlamaEkleme), True) Then Exit Sub
        Try
            Dim idx As Integer = txtlogo.CurrentImageIndex
            If idx < 0 OrElse idx >= txtlogo.Images.Count Then Exit Sub
            If txtlogo.Images(idx) Is BosResim Then Exit Sub
            If Msg.Sor("Fotoğrafı silmek istediğinize emin misiniz?", False) <> DialogResult.OK Then Exit Sub
            Dim silinen As Image = txtlogo.Images(idx)
            txtlogo.Images.RemoveAt(idx)
            silinen.Dispose()
            FotografDegisti = True
            bekle = True
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            YetkileriUygula()
        End Try
    End Sub

    Private Sub txtlogo_DoubleClick(sender As Object, e As EventArgs) Handles txtlogo.DoubleClick
        If Not Yetkili(Obredex.Yetki.Arac.TRFrmAracSoforResimler, True) Then Exit Sub
        Try
            ' The viewer copies the photos, so closing it leaves the card's images alone.
            Using frm As New FrmAracResim(txtlogo, True)
                frm.ShowDialog(Me)
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class

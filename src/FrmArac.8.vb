Imports DevExpress.Pdf
Imports DevExpress.XtraCharts
Imports DevExpress.Diagram.Core
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.CodeParser
Imports DevExpress.XtraRichEdit
Imports DevExpress.Snap.API.Layout
Imports DevExpress.CodeParser.Diagnostics
Imports ObredexCommon
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Data
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Partial Public Class FrmArac
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub BarButtonItem10_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnIlk.ItemClick, BtnSon.ItemClick, BtnOnceki.ItemClick, BtnSonraki.ItemClick
        If Not Yetkili(Yetki.Arac.Okuma, True) Then Exit Sub
        Dim bilgioku As SqlClient.SqlDataReader
        Try
            If txtid.Text.Trim <> "" Then
                If txtbekle.Text.Trim = "1" Then
                    If Msg.Sor("Ekrandaki Bilgi Kayıt Edilmemiş." & vbCrLf & "Yinede Devam Etmek İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then

                    Else
                        Exit Sub
                    End If
                End If
                If Baglan.State = 1 Then Baglan.Close()
                Baglan.Open()
                Dim cmd As New SqlClient.SqlCommand
                cmd.Connection = Baglan
                Dim id As Integer
                If e.Item.Name = BtnSonraki.Name Then
                    cmd.Parameters.Clear()
                    cmd.CommandText = "select TOP 1 ARACID from " & IKName & "..TARC_BILGILERI WHERE ARACID>@pFleet1 ORDER BY ARACID ASC"
                    cmd.Parameters.AddWithValue("@pFleet1", txtid.Text.Trim)
                ElseIf e.Item.Name = BtnSon.Name Then
                    cmd.Parameters.Clear()
                    ' Last: among IDs above the current one, descending order returns the highest,
                    ' which is 12 in the example. When the current record already has the highest
                    ' ID, no row comes back and the not-found message is shown.
                    cmd.CommandText = "select TOP 1 ARACID from " & IKName & "..TARC_BILGILERI WHERE ARACID>@pFleet1 ORDER BY ARACID desc"
                    cmd.Parameters.AddWithValue("@pFleet1", txtid.Text.Trim)
                ElseIf e.Item.Name = BtnOnceki.Name Then
                    cmd.Parameters.Clear()
                    cmd.CommandText = "select TOP 1 ARACID from " & IKName & "..TARC_BILGILERI WHERE ARACID<@pFleet1 ORDER BY ARACID desc"
                    cmd.Parameters.AddWithValue("@pFleet1", txtid.Text.Trim)
                ElseIf e.Item.Name = BtnIlk.Name Then
                    cmd.Parameters.Clear()
                    ' First: among IDs below the current one, ascending order returns the lowest,
                    ' which is 3 in the example. When the current record already has the lowest
                    ' ID, nothing is found.
                    cmd.CommandText = "select TOP 1 ARACID from " & IKName & "..TARC_BILGILERI WHERE ARACID<@pFleet1 ORDER BY ARACID asc"
                    cmd.Parameters.AddWithValue("@pFleet1", txtid.Text.Trim)
                End If
                bilgioku = cmd.ExecuteReader
                id = 0

                ' The reader and the shared connection are closed before EskiArac is called, so
                ' the connection is free when the chosen vehicle is loaded.
                If bilgioku.Read Then
                    id = bilgioku("ARACID")
                    bilgioku.Close()
                    If Baglan.State = 1 Then Baglan.Close()
                    EskiArac(id)
                Else
                    bilgioku.Close()
                    If Baglan.State = 1 Then Baglan.Close()
                    Msg.Mesaj("Kayıt Bulunamadı ...", True)
                End If
            End If
        Catch ex As Exception
            If Baglan.State = 1 Then Baglan.Close()
            Msg.Hata(ex)
        Finally
            ' Finally closes the connection on every path, including the early Exit Sub after the
            ' user declines the confirmation.
            Baglan.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Adding photos needs both the add-photo and list-photo rights. It also needs edit rights for
    ''' a saved vehicle (txtid neither blank nor "0") or new-record rights otherwise.
    ''' </summary>
    Private Sub btnFotoEkle_Click(sender As Object, e As EventArgs) Handles btnFotoEkle.Click
        If Not (Yetkili(Yetki.Arac.FotografEkle, True) AndAlso Yetkili(Yetki.Arac.FotografListe, True)) Then Exit Sub
        If Not Yetkili(If(txtid.Text.Trim <> "" AndAlso txtid.Text.Trim <> "0", Yetki.Arac.Duzeltme, Yetki.Arac.YeniKayit), True) Then Exit Sub
        Try
            Using dlg As New OpenFileDialog With {.Multiselect = True}
                dlg.Filter = "Resimler|*.jpg;*.jpeg;*.png;*.bmp;*.gif"
                If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
                ' When the slider shows only the Bosresim placeholder, it is cleared first so the
                ' placeholder does not stay beside real photos.
                If txtresim.Images.Count = 1 AndAlso txtresim.Images(0) Is Bosresim Then ResimleriTemizle()
                For Each yol In dlg.FileNames
                    ' Each file is copied into a new Bitmap and the loaded image is disposed, so
                    ' the slider keeps its own copy and the source file is released when the Using
                    ' block ends.
                    Using img As Image = Image.FromFile(yol)
                        txtresim.Images.Add(New Bitmap(img))
                        ' The flags record that photos were added and changed. Setting txtbekle to
                        ' "1" afterwards marks the record as unsaved, so the navigation buttons
                        ' ask for confirmation.
                        FotografEklendi = True
                        FotografDegisti = True
                    End Using
                Next
                FotografDegisti = True
                txtbekle.Text = "1"
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            ' YetkileriUygula runs on every exit, including a cancelled file dialog, so control
            ' states are reapplied after any change.
            YetkileriUygula()
        End Try
    End Sub


    ''' <summary>
    ''' Deletion uses the same rights pattern as adding, with delete-photo rights in place of list
    ''' rights.
    ''' </summary>
    Private Sub btnFotoSil_Click(sender As Object, e As EventArgs) Handles btnFotoSil.Click
        If Not (Yetkili(Yetki.Arac.FotografEkle, True) AndAlso Yetkili(Yetki.Arac.FotografSil, True)) Then Exit Sub
        If Not Yetkili(If(txtid.Text.Trim <> "" AndAlso txtid.Text.Trim <> "0", Yetki.Arac.Duzeltme, Yetki.Arac.YeniKayit), True) Then Exit Sub
        Try
            Dim idx As Integer = txtresim.CurrentImageIndex
            ' An out-of-range index (for example -1 when nothing is shown) or the placeholder
            ' image ends the handler before the user is asked anything.
            If idx < 0 OrElse idx >= txtresim.Images.Count Then Exit Sub
            If txtresim.Images(idx) Is Bosresim Then Exit Sub
            If Msg.Sor("Fotoğrafı silmek istediğinize emin misiniz?", False) <> DialogResult.OK Then Exit Sub
            Dim silinen As Image = txtresim.Images(idx)
            ' The image is removed from the collection before it is disposed, so the slider never
            ' holds a disposed image.
            txtresim.Images.RemoveAt(idx)
            FotografSilindi = True
            FotografDegisti = True
            silinen.Dispose()
            FotografDegisti = True
            txtbekle.Text = "1"
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            YetkileriUygula()
        End Try
    End Sub


    ''' <summary>
    ''' The delete button stays enabled only while at least one image is present. YetkileriUygula
    ''' runs afterwards, so its settings are applied on top of this one.
    ''' </summary>
    Private Sub txtresim_ImageChanged(sender As Object, e As DevExpress.XtraEditors.Controls.ImageChangedEventArgs) Handles txtresim.ImageChanged
        Try
            If txtresim.Images.Count = 0 Then
                btnFotoSil.Enabled = False
            Else
                btnFotoSil.Enabled = True
            End If
        Catch ex As Exception

        Finally
            YetkileriUygula()
        End Try
    End Sub

    ''' <summary>
    ''' FrmAracResim receives the form's own txtresim control, so the dialog works on the same image
    ''' collection the form shows.
    ''' </summary>
    Private Sub txtresim_DoubleClick(sender As Object, e As EventArgs) Handles txtresim.DoubleClick
        If Not Yetkili(Yetki.Arac.TRFrmAracResimler, True) Then Exit Sub
        Try
            Using frm As New FrmAracResim(txtresim)
                frm.ShowDialog(Me)
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each group's export button opens FrmExport on that group's grid and passes the group
    ''' caption, under its own export right. GroupControl10 uses GridView2, 11 uses GridView1, 12
    ''' uses GridView3, 13 uses GridView5 and 14 uses GridView7.
    ''' </summary>
    Private Sub GroupControl10_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl10.CustomButtonClick
        If Not Yetkili(Yetki.Arac.ExportAdmin, True) Then Exit Sub
        Try

            Using frm As New ObredexForms.FrmExport(GridView2, GroupControl10.Text)
                frm.ShowDialog()
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub GroupControl11_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl11.CustomButtonClick
        If Not Yetkili(Yetki.Arac.ExportPolice, True) Then Exit Sub
        Try

            Using frm As New ObredexForms.FrmExport(GridView1, GroupControl11.Text)
                frm.ShowDialog()
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub GroupControl12_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl12.CustomButtonClick
        If Not Yetkili(Yetki.Arac.ExportMTV, True) Then Exit Sub
        Try

            Using frm As New ObredexForms.FrmExport(GridView3, GroupControl12.Text)
                frm.ShowDialog()
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub GroupControl13_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl13.CustomButtonClick
        If Not Yetkili(Yetki.Arac.ExportFoto, True) Then Exit Sub
        Try

            Using frm As New ObredexForms.FrmExport(GridView5, GroupControl13.Text)
                frm.ShowDialog()
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GroupControl14_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl14.CustomButtonClick
        If Not Yetkili(Yetki.Arac.ExportEkip, True) Then Exit Sub
        Try

            Using frm As New ObredexForms.FrmExport(GridView7, GroupControl14.Text)
                frm.ShowDialog()
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


#Region "Sigorta / Kaza"
    ''' <summary>
    ''' The right checked depends on whether txtsigortaid holds a saved ID. Blank or non-numeric IDs
    ''' parse to 0 through TryParse, and that 0 is what PoliceKaydet receives for a new policy.
    ''' </summary>
    Private Sub btnSigortaKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSigortaKaydet.ItemClick
        If Not Yetkili(If(txtsigortaid.Text.Trim <> "" AndAlso txtsigortaid.Text.Trim <> "0", Yetki.Arac.SigortaDuzeltme, Yetki.Arac.SigortaYeniKayit), True) Then Exit Sub
        Try
            Dim policeId As Integer
            Integer.TryParse(txtsigortaid.Text, policeId)
            Dim aracId As Integer
            Integer.TryParse(txtid.Text, aracId)
            Dim tutar As Decimal = OndalikDeger(txtsigortatutar)
            If Msg.Sor(Msg.AskSave, False) <> DialogResult.OK Then Exit Sub
            ' The policy type is SelectedIndex + 1, so the first list entry is stored as 1 and the
            ' second as 2.
            FrmAracPolice.PoliceKaydet(Baglan, policeId, aracId, txtsigortatip.SelectedIndex + 1, TarihDegeri(txtsigortabaslangic), TarihDegeri(txtsigortabitis), txtsigortapoliceno.Text, txtsigortafirma.Text, txtsigortaaciklama.Text, tutar)
            ' Listeyi guncelle
            Using cmdgrid As New SqlClient.SqlCommand("SELECT * FROM " & IKName & "..TARC_SIGORTA WHERE ARACID=@AracId ORDER BY BITTAR", Baglan)
                ' The grid is reloaded from TARC_SIGORTA for this vehicle, ordered by end date.
                ' Without list rights an empty table is bound, so no rows are shown.
                cmdgrid.Parameters.AddWithValue("@AracId", aracId)
                Dim tablo As New DataTable
                Using da As New SqlClient.SqlDataAdapter(cmdgrid)
                    If Yetkili(Yetki.Arac.SigortaListele, False) Then da.Fill(tablo)
                End Using
                GridControl2.DataSource = tablo
            End Using
            ' Clearing the editors afterwards empties txtsigortaid, so the next save starts a new
            ' policy instead of overwriting the one just saved.
            YeniSigorta()
            Msg.Mesaj(Msg.Saved, False)
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            YetkileriUygula()
        End Try
    End Sub

    ''' <summary>
    ''' A Nothing sender marks a call from code, which skips the rights check. The user still has to
    ''' confirm before the editors are cleared.
    ''' </summary>
    Private Sub btnSigortaYeni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSigortaYeni.ItemClick
        If Not sender Is Nothing Then
            If Not Yetkili(Yetki.Arac.SigortaYeniKayit, True) Then Exit Sub
        End If
        Try
            If Msg.Sor(Msg.AskNew, False) = DialogResult.OK Then

            Else
                Exit Sub
            End If
            YeniSigorta()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the policy editors. The empty txtsigortaid is what later makes a save count as a new
    ''' record.
    ''' </summary>
    Sub YeniSigorta()
        Try
            txtsigortaaciklama.Text = ""
            txtsigortabaslangic.Text = ""
            txtsigortabitis.Text = ""
            txtsigortafirma.Text = ""
            txtsigortaid.Text = ""
            txtsigortapoliceno.Text = ""
            txtsigortatip.SelectedIndex = 0
            txtsigortatutar.EditValue = 0D
            txtsigortatip.Focus()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the MTV editors. The year defaults to the current year, and the type and payment
    ''' selections are set to none (-1).
    ''' </summary>
    Sub YeniMtv()
        Try
            txtmtvid.Text = ""
            txtmtvodemetip.SelectedIndex = -1
            txtmtvtipi.EditValue = -1
            txtmtvtutar.EditValue = 0D
            txtmtvyil.SelectedItem = Now.Year
            txtmtvaciklama.Text = ""
            chkmtvodendi.Checked = False
            txtmtvodemetip.Focus()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the selected policy only when txtsigortaid holds a non-zero ID. A blank or "0" ID
    ''' leaves silently.
    ''' </summary>
    Private Sub btnSigortaSil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSigortaSil.ItemClick
        If Not Yetkili(Yetki.Arac.SigortaSil, True) Then Exit Sub
        Try
            If txtsigortaid.Text.Trim = "" Or txtsigortaid.Text.Trim = "0" Then
                Exit Sub
            Else
                If Msg.Sor(Msg.AskDelete, False) = DialogResult.OK Then

                Else
                    Exit Sub
                End If
                If Baglan.State = 1 Then Baglan.Close()
                Baglan.Open()
                komut.Connection = Baglan
                komut.Parameters.Clear()
                ' The delete must match both the policy ID and the current vehicle. A row of
                ' another vehicle, or one already removed, affects 0 rows and raises the error
                ' below.
                komut.CommandText = "delete from " & IKName & "..TARC_SIGORTA where ID=@pFleet1 AND ARACID=@KayitArac"
                ' CInt throws if txtid is blank or not numeric. The Catch then reports the error
                ' and nothing is deleted.
                komut.Parameters.AddWithValue("@KayitArac", CInt(txtid.Text))
                komut.Parameters.AddWithValue("@pFleet1", txtsigortaid.Text.Trim)
                If komut.ExecuteNonQuery <> 1 Then
                    Throw New InvalidOperationException("Poliçe kaydı bulunamadı; listeyi yenileyiniz.")
                End If
                ' The shared komut is reused for the reload, so the delete's parameters are
                ' cleared before @pFleet1 is added again with the vehicle ID.
                komut.Parameters.Clear()
                komut.CommandText = "select * from " & IKName & "..TARC_SIGORTA" & vbCrLf & "WHERE ARACID=@pFleet1 order by BITTAR"
                komut.Parameters.AddWithValue("@pFleet1", txtid.Text.Trim)
                Dim oku As New SqlClient.SqlDataAdapter(komut)
                Dim tablooku As New DataTable
                If Yetkili(Yetki.Arac.SigortaListele, False) Then oku.Fill(tablooku)
                GridControl2.DataSource = tablooku
                If Baglan.State = 1 Then Baglan.Close()
                ' Clears the editors the same way YeniSigorta does, but without moving focus.
                txtsigortaaciklama.Text = ""
                txtsigortabaslangic.Text = ""
                txtsigortabitis.Text = ""
                txtsigortafirma.Text = ""
                txtsigortaid.Text = ""
                txtsigortapoliceno.Text = ""
                txtsigortatip.SelectedIndex = 0
                txtsigortatutar.EditValue = 0D
                Msg.Mesaj(Msg.Deleted, False)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            Baglan.Close()
        End Try
    End Sub
#End Region


#Region "Taşıtların MTV Vergi Gider Kayıtları"
    ''' <summary>
    ''' This uses the same from-code bypass as btnSigortaYeni, but no confirmation is asked before
    ''' YeniMtv clears the editors.
    ''' </summary>
    Private Sub BarButtonItem39_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem39.ItemClick
        If Not sender Is Nothing Then
            If Not Yetkili(Yetki.Arac.MTVYeniKayit, True) Then Exit Sub
        End If
        Try
            YeniMtv()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub BarButtonItem38_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem38.ItemClick
        ' Edit or new-record MTV rights are chosen by whether txtmtvid holds a saved, non-zero ID.
        If Not Yetkili(If(txtmtvid.Text.Trim <> "" AndAlso txtmtvid.Text.Trim <> "0", Yetki.Arac.MTVDuzeltme, Yetki.Arac.MTVYeniKayit), True) Then Exit Sub
        Try
            Dim mtvId As Integer
            ' Each numeric field goes through TryParse, so an empty ID, year or type arrives at
            ' MtvKaydet as 0.
            Integer.TryParse(txtmtvid.Text, mtvId)
            Dim aracId As Integer
            Integer.TryParse(txtid.Text, aracId)
            Dim donem As Integer
            Integer.TryParse(txtmtvyil.Text, donem)
            Dim tipi As Integer
            ' After YeniMtv, EditValue is -1, and it may also be Nothing. Convert.ToString turns
            ' Nothing into an empty string, so TryParse yields 0 instead of throwing.
            Integer.TryParse(Convert.ToString(txtmtvtipi.EditValue), tipi)
            Dim tutar As Decimal = OndalikDeger(txtmtvtutar)
            If Msg.Sor(Msg.AskSave, False) <> DialogResult.OK Then Exit Sub
            FrmAracPolice.MtvKaydet(Baglan, mtvId, aracId, donem, tipi, txtmtvaciklama.Text, chkmtvodendi.Checked, txtmtvodemetip.Text, tutar)
            Using cmdgrid As New SqlClient.SqlCommand("SELECT * FROM " & IKName & "..TARC_MTV WHERE ARACID=@AracId ORDER BY DONEM DESC,TIPI", Baglan)
                ' The reload lists the newest period first (DONEM descending) and then sorts by
                ' TIPI. It is filled only with MTV list rights.
                cmdgrid.Parameters.AddWithValue("@AracId", aracId)
                Dim tablo As New DataTable
                Using da As New SqlClient.SqlDataAdapter(cmdgrid)
                    If Yetkili(Yetki.Arac.MTVListele, False) Then da.Fill(tablo)
                End Using
                GridControl1.DataSource = tablo
            End Using
            YeniMtv()
            Msg.Mesaj(Msg.Saved, False)
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            YetkileriUygula()
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the policy delete. The row must match both MTVID and the vehicle, and any result
    ''' other than exactly one deleted row raises an error.
    ''' </summary>
    Private Sub BarButtonItem40_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem40.ItemClick
        If Not Yetkili(Yetki.Arac.MTVSil, True) Then Exit Sub
        Try
            If txtmtvid.Text.Trim = "" Or txtmtvid.Text.Trim = "0" Then
                Exit Sub
            Else
                If Msg.Sor(Msg.AskDelete, False) = DialogResult.OK Then

                Else
                    Exit Sub
                End If
                If Baglan.State = 1 Then Baglan.Close()
                Baglan.Open()
                komut.Connection = Baglan
                komut.Parameters.Clear()
                komut.CommandText = "delete from " & IKName & "..TARC_MTV WHERE MTVID=@pFleet1 AND ARACID=@KayitArac"
                komut.Parameters.AddWithValue("@KayitArac", CInt(txtid.Text))
                komut.Parameters.AddWithValue("@pFleet1", txtmtvid.Text.Trim)
                If komut.ExecuteNonQuery <> 1 Then
                    Throw New InvalidOperationException("MTV kaydı bulunamadı; listeyi yenileyiniz.")
                End If
                komut.Parameters.Clear()
                komut.CommandText = "SELECT * FROM " & IKName & "..TARC_MTV WHERE ARACID=@pFleet1 ORDER BY DONEM DESC,TIPI ASC"
                komut.Parameters.AddWithValue("@pFleet1", txtid.Text.Trim)
                Dim tablo As New DataTable
                Dim da As New SqlClient.SqlDataAdapter(komut)
                If Yetkili(Yetki.Arac.MTVListele, False) Then da.Fill(tablo)
                GridControl1.DataSource = tablo
                If Baglan.State = 1 Then Baglan.Close()
                ' YeniMtv empties txtmtvid, so the removed ID cannot be saved again.
                YeniMtv()

                Msg.Mesaj(Msg.Deleted, False)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            Baglan.Close()
        End Try
    End Sub


#End Region

    ''' <summary>
    ''' Opens the layout-selection form for the Arac_Task module and passes the trimmed vehicle ID
    ''' as text, even when it is blank.
    ''' </summary>
    Private Sub BarButtonItem41_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYazdir.ItemClick
        If Not Yetkili(Yetki.Arac.Yazdir, True) Then Exit Sub
        Try
            Dim frm As New ObredexForms.FrmListDizaynTip(Enums.Design.Moduller.Arac_Task, txtid.Text.Trim, "", "")
            frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the fixed-asset list in selection mode and copies the Kod of the first selected item.
    ''' A cancelled dialog or an empty selection leaves the text unchanged.
    ''' </summary>
    Private Sub txtdemirbasno_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtdemirbasno.ButtonClick
        Try
            Dim frm As New ObredexDemirbasForms.FrmListDemirbas(True)
            If frm.ShowDialog() = DialogResult.OK AndAlso frm.Result.Count > 0 Then txtdemirbasno.Text = frm.Result(0).Kod
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Switches to the MTV tab and starts a blank entry with the cursor in the year field.
    ''' </summary>
    Private Sub btnmtv_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            XtraTabControl_arac.SelectedTabPage = sayfa_mtv
            YeniMtv()
            txtmtvyil.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ' --- Görev Yönetimi ---
    Public Sub YeniSefer()
        ' Prepares a blank trip for the current vehicle. A non-numeric txtid gives aracId 0, which
        ' leaves the plate empty.
        Dim aracId As Integer
        Integer.TryParse(txtid.Text, aracId)

        txtseferid.Text = ""
        txt_plaka.EditValue = If(aracId > 0, CType(aracId, Object), Nothing)
        ' The plate editor stays disabled, so the trip is always tied to the vehicle loaded on the
        ' form.
        txt_plaka.Enabled = False

        ' Departure defaults to the current time passed through DakikayaIndir, and the return time
        ' is cleared.
        txtCikisTar.EditValue = FrmAracSefer.DakikayaIndir(Date.Now)
        txtDonusTar.EditValue = Nothing

        txtCikisKm.Text = ""
        txtDonusKm.Text = ""
        txtToplamKm.Text = ""
        txtToplamSure.Text = ""

        txtGorevYeri.Text = ""
        txtGorevlendiren.EditValue = Nothing
        txtGorevli.EditValue = Nothing
        lstGorevliler.Items.Clear()
        lstGorevYerleri.Items.Clear()
        txtAciklama.Text = ""

        ' The return fields are re-enabled for the new trip.
        txtDonusTar.Enabled = True
        txtDonusKm.Enabled = True

        ' Departure km is prefilled from SonGirisKilometresi for this vehicle, with 0 and Nothing
        ' for the other arguments. When it returns no value, the field stays empty.
        Dim soncuKm = FrmAracSefer.SonGirisKilometresi(Baglan, aracId, 0, Nothing, Nothing)
        txtCikisKm.EditValue = If(soncuKm.HasValue, CType(soncuKm.Value, Object), Nothing)
    End Sub
    ''' <summary>
    ''' Handles both the save button and BarButtonItem41. Only BarButtonItem41 also resets the form
    ''' to a new trip after saving.
    ''' </summary>
    Private Sub btnSeferKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSeferKaydet.ItemClick, BarButtonItem41.ItemClick
        Try
            Dim aracId As Integer
            Integer.TryParse(txtid.Text, aracId)
            Dim seferId As Integer
            Integer.TryParse(txtseferid.Text, seferId)
            ' A worker or place still sitting in its editor is added to its list first, so a value
            ' typed but not yet added is saved too.
            If txtGorevli.EditValue IsNot Nothing Then
                FrmAracSefer.GorevliEkle(txtGorevli, lstGorevliler)
            End If
            If txtGorevYeri.Text.Trim <> "" Then
                FrmAracSefer.GorevYeriEkle(txtGorevYeri, lstGorevYerleri)
            End If
            ' SeferiOku gathers the editors and both lists into one object before the save
            ' confirmation is shown.
            Dim bilgi = FrmAracSefer.SeferiOku(seferId, aracId, txtCikisTar, txtDonusTar, txtCikisKm, txtDonusKm, lstGorevYerleri, txtGorevlendiren.EditValue, lstGorevliler, txtAciklama.Text)
            If Msg.Sor(Msg.AskSave, False) <> DialogResult.OK Then Exit Sub
            ' The returned ID is written back to txtseferid. A following save then parses it as
            ' seferId and passes it to SeferiOku instead of 0.
            txtseferid.Text = FrmAracSefer.SeferiKaydet(Baglan, bilgi).ToString()
            ' Both the trip grid and the places grid are reloaded after every save.
            SeferGetir()
            SeferGorevYeriGetir()
            If e.Item Is BarButtonItem41 Then YeniSefer()
            Msg.Mesaj(Msg.Saved, False)
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            YetkileriUygula()
        End Try
    End Sub
    Private Sub SeferGetir()
        ' Without list rights the grid is emptied rather than left holding earlier rows.
        If Not Yetkili(Yetki.Arac.SeferListele, False) Then
            GrdCntrlSfrBilgileri.DataSource = Nothing
            Exit Sub
        End If
        Dim aracId As Integer
        ' Only a positive numeric vehicle ID is queried. A blank or 0 ID clears the grid.
        If Integer.TryParse(txtid.Text, aracId) AndAlso aracId > 0 Then
            GrdCntrlSfrBilgileri.DataSource = FrmAracSefer.SeferListesi(Baglan, aracId)
        Else
            GrdCntrlSfrBilgileri.DataSource = Nothing
        End If
    End Sub


End Class

' Loads lookup lists for the vehicle form's sefer editor, fills that editor from the grid, keeps
' total km and duration current while dates and km change, deletes sefer records and opens the
' özkod pickers. Each loader reuses the shared connection Baglan: it closes any open state,
' reopens, fills a DataTable and closes again in Finally. The shared helpers AracKaydiniDogrula,
' TarihDegeri and OndalikDeger are meant for save code. AracKaydiniDogrula runs on the caller's
' connection and transaction. FotograflariKaydet replaces every stored image of one record with
' the images currently in a slider.
Imports System.IO
Imports DevExpress.Diagram.Core.Layout.Native
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports ObredexCommon
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Enums
Imports ObredexForms

Partial Public Class FrmArac
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub btnSeferYeni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSeferYeni.ItemClick
        ' A Nothing sender means the call came from code rather than the toolbar, so the
        ' permission check is skipped.
        If sender IsNot Nothing Then If Not Yetkili(ObredexCommon.Obredex.Yetki.Arac.ARACSEFERKAYIT_YENI, True) Then Exit Sub
        Try
            ' The editor is reset only when the user confirms with OK; any other answer keeps the
            ' unsaved input.
            If Msg.Sor("Ekrandaki Bilgi Kaydedilmemiş" & vbNewLine & "Yinede Yeni Kayıt Açmak İstediğinizden Emin Misiniz ?", True) = DialogResult.OK Then
                YeniSefer()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub PersonelleriGetir()
        Try
            Try
                ' Baglan is shared across the form, so an open connection left by another call is
                ' closed first; calling Open on an already open connection would throw.
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()

                Dim komut As New SqlClient.SqlCommand
                komut.Connection = Baglan
                Using komut
                    ' ISNULL stops a null first or last name from nulling the whole concatenation,
                    ' and LTRIM/RTRIM drop the separating space when one part is empty.
                    komut.CommandText = "SELECT P.PERID,LTRIM(RTRIM(ISNULL(P.PERADI,'')+' '+ISNULL(P.PERSOYAD,''))) AS PERADI FROM " & Islemler.IKName & "..TIK_PERSONEL P WITH(NOLOCK) ORDER BY P.PERADI,P.PERSOYAD,P.PERID"
                    Dim dt As New DataTable

                    Using da As New SqlClient.SqlDataAdapter(komut)
                        da.Fill(dt)
                    End Using

                    ' Both lookups are bound to the same DataTable instance.
                    For Each lookup In {txtGorevlendiren, txtGorevli}
                        lookup.Properties.DataSource = dt
                        lookup.Properties.ValueMember = "PERID"
                        lookup.Properties.DisplayMember = "PERADI"
                        ' Columns are cleared first so that repeated loads do not add a second
                        ' "Adı Soyadı" column.
                        lookup.Properties.Columns.Clear()
                        lookup.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PERADI", "Adı Soyadı"))
                    Next
                End Using
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        Finally
            Baglan.Close()
        End Try
    End Sub

    Public Sub PlakaGetir()
        Try
            Try
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim cmd As New SqlClient.SqlCommand
                cmd.Connection = Baglan
                cmd.CommandText = "SELECT ARACID,PLAKA FROM " & IKName & "..TARC_BILGILERI WITH(NOLOCK) ORDER BY PLAKA"
                Dim da = New SqlClient.SqlDataAdapter(cmd)
                Dim dt As New DataTable
                da.Fill(dt)
                ' The connection is closed before binding. The Finally block closes it again,
                ' which has no effect on a closed SqlConnection.
                If Baglan.State = ConnectionState.Open Then
                    Baglan.Close()
                End If
                txt_plaka.Properties.DataSource = dt
                txt_plaka.Properties.ValueMember = "ARACID"
                txt_plaka.Properties.DisplayMember = "PLAKA"
                ' The duty-place list is reloaded with every plate load and opens and closes
                ' Baglan on its own.
                SeferGorevYeriGetir()
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        Finally
            Baglan.Close()
        End Try
    End Sub


    Public Sub SeferGorevYeriGetir()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim komut As New SqlClient.SqlCommand
            komut.Connection = Baglan
            komut.CommandText = "SELECT DISTINCT GOREVYERI AS SFRGOREVYERI FROM " & IKName & "..TARC_SEFERGOREVYERI ORDER BY GOREVYERI"
            Dim da = New SqlClient.SqlDataAdapter(komut)
            Dim dt As New DataTable
            da.Fill(dt)
            Baglan.Close()

            ' The combo items are cleared before refilling so that a reload does not duplicate
            ' entries. DISTINCT already removes repeated places.
            txtGorevYeri.Properties.Items.Clear()
            For i As Integer = 0 To dt.Rows.Count - 1
                txtGorevYeri.Properties.Items.Add(dt(i)(0).ToString())
            Next

        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            Baglan.Close()
        End Try
    End Sub

    Private Sub GrdCntrlSfrBilgileri_DoubleClick_1(sender As Object, e As EventArgs) Handles GrdCntrlSfrBilgileri.DoubleClick
        If Not Yetkili(ObredexCommon.Obredex.Yetki.Arac.ARACSEFERLER_DUZENLE, True) Then Exit Sub
        Try
            Dim SelectedRow As DataRow
            ' GetDataRow returns Nothing when no data row has focus, for example on an empty grid.
            ' The check below then exits without changing the editor.
            SelectedRow = Me.GridView8.GetDataRow(Me.GridView8.FocusedRowHandle)

            If SelectedRow Is Nothing Then Exit Sub
            txtseferid.Text = SelectedRow.Item("SFRID").ToString
            Dim aracId As Integer = CInt(SelectedRow.Item("ARACID"))
            txt_plaka.EditValue = aracId
            ' The plate stays locked while an existing record is being edited.
            txt_plaka.Enabled = False

            ' Dates are passed through FrmAracSefer.DakikayaIndir, the same step the km and
            ' duration recalculation uses, so loaded values and recomputed totals agree.
            txtCikisTar.EditValue = FrmAracSefer.DakikayaIndir(CDate(SelectedRow.Item("SFRCIKISTAR")))
            txtCikisKm.EditValue = SelectedRow.Item("SFRCIKISKM")

            txtDonusTar.EditValue = If(IsDBNull(SelectedRow.Item("SFRDONUSTAR")), Nothing, CObj(FrmAracSefer.DakikayaIndir(CDate(SelectedRow.Item("SFRDONUSTAR")))))
            ' The return km is shown only when a return date exists. A record with a km value but
            ' no return date loads with an empty return km.
            txtDonusKm.EditValue = If(txtDonusTar.EditValue Is Nothing OrElse IsDBNull(SelectedRow.Item("SFRDONUSKM")), Nothing, CObj(CDec(SelectedRow.Item("SFRDONUSKM"))))

            txtGorevYeri.Text = ""
            ' The free-text place box is emptied because the stored assignments are loaded into
            ' the two list controls instead.
            FrmAracSefer.SecimleriYukle(SelectedRow, lstGorevliler, lstGorevYerleri)
            txtGorevlendiren.EditValue = SelectedRow.Item("SFRGOREVLENDIREN")
            txtGorevli.EditValue = Nothing
            txtAciklama.Text = SelectedRow.Item("SFRACIKLAMA").ToString

            btn_Sil.Enabled = True
            ' The totals are recalculated explicitly so they are refreshed even when the loaded
            ' values leave an editor's value unchanged and no change event fires.
            txtDonusKm_TextChanged(Nothing, EventArgs.Empty)

        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            ' Permissions are reapplied last, after this method has enabled controls, whether or
            ' not loading succeeded.
            YetkileriUygula()
        End Try
    End Sub

    Private Sub txtseferid_TextChanged(sender As Object, e As EventArgs) Handles txtseferid.TextChanged
        Try
            Dim seferId As Integer
            ' Empty text, non-numeric text or an id of 0 or less counts as an unsaved record,
            ' which disables delete and print.
            Dim seferVarMi As Boolean = Integer.TryParse(txtseferid.Text, seferId) AndAlso seferId > 0
            btn_Sil.Enabled = seferVarMi
            btnSeferYazdir.Enabled = seferVarMi
            txt_plaka.Enabled = False
            txtAciklama.Enabled = True
            txtGorevYeri.Enabled = True
            txtGorevlendiren.Enabled = True
            txtGorevli.Enabled = True
            txtCikisTar.Enabled = True
            txtCikisKm.Enabled = True
            txtDonusTar.Enabled = True
            txtDonusKm.Enabled = True
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btn_Sil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btn_Sil.ItemClick
        If Not Yetkili(ObredexCommon.Obredex.Yetki.Arac.ARACSEFERKAYIT_SIL, True) Then Exit Sub
        Try
            Dim seferId, aracId As Integer
            ' The sefer id and the vehicle id in txtid must both parse, otherwise nothing happens
            ' and no message is shown.
            If Not Integer.TryParse(txtseferid.Text, seferId) OrElse Not Integer.TryParse(txtid.Text, aracId) Then Exit Sub
            If Msg.Sor(Msg.AskDelete, False) <> DialogResult.OK Then Exit Sub
            ' After the delete, the grid is reloaded and the editor reset, in that order, so the
            ' removed row is no longer shown as the current record.
            FrmAracSefer.SeferiSil(Baglan, seferId, aracId)
            SeferGetir()
            YeniSefer()
            Msg.Mesaj(Msg.Deleted, False)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtDonusKm_TextChanged(sender As Object, e As EventArgs) Handles txtDonusKm.EditValueChanged, txtCikisKm.EditValueChanged, txtDonusTar.EditValueChanged, txtCikisTar.EditValueChanged
        Dim cikisKm, donusKm As Decimal
        ' Total km is filled only when both km values read correctly and the return km is not less
        ' than the exit km. For example, 1200 and 1350 give 150, while 1350 and 1200 leave the
        ' total empty.
        txtToplamKm.EditValue = If(FrmAracSefer.KmOku(txtCikisKm, cikisKm) AndAlso FrmAracSefer.KmOku(txtDonusKm, donusKm) AndAlso donusKm >= cikisKm, CObj(donusKm - cikisKm), Nothing)
        txtToplamSure.Text = ""
        ' The duration stays blank unless both date editors hold a value and show text.
        If txtCikisTar.EditValue Is Nothing OrElse txtDonusTar.EditValue Is Nothing OrElse txtCikisTar.Text = "" OrElse txtDonusTar.Text = "" Then Exit Sub
        Dim cikis As DateTime = FrmAracSefer.DakikayaIndir(txtCikisTar.DateTime)
        Dim donus As DateTime = FrmAracSefer.DakikayaIndir(txtDonusTar.DateTime)
        ' When the return date is before the exit date, the duration is left blank instead of
        ' showing a negative span.
        If donus >= cikis Then txtToplamSure.Text = FrmAracSefer.ToplamSure(cikis, donus)
    End Sub

    Private Sub txtOzkod1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtOzkod3.ButtonClick, txtOzkod2.ButtonClick, txtOzkod1.ButtonClick
        ' Button 0 opens the definition form and needs the özkod permission. Button 1, the picker,
        ' has no permission check.
        If (e.Button.Index = 0) Then
            If Not Yetkili(Obredex.Yetki.Arac.OZKOD_ARACSEFER_ISLE, True) Then Exit Sub
        End If

        Try
            ' The editor's Tag is converted to the integer code type that is passed to both forms.
            Dim Type = CInt(TryCast(sender, ButtonEdit).Tag)

            If (e.Button.Index = 1) Then
                Dim frmOzkodList = New FrmListOzkod(Type, Moduller.Arac)
                If frmOzkodList.ShowDialog() = DialogResult.OK Then
                    ' Only the first selected result is written into the editor that raised the
                    ' event.
                    TryCast(sender, ButtonEdit).Text = frmOzkodList.Result(0).OzKod
                End If
            End If

            If (e.Button.Index = 0) Then
                'ÖZKOD EKLE BUTON
                Try
                    ' Errors from the definition form are ignored here, so they do not reach
                    ' Msg.Hata.
                    Dim frm = New FrmTanimOzKod(Moduller.Arac, Type)
                    frm.ShowDialog()
                Catch ex As Exception
                    'DO NOTHING
                End Try
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The query runs on the caller's connection and transaction, which must already be open.
    ''' UPDLOCK with HOLDLOCK keeps the vehicle row locked until that transaction ends.
    ''' </summary>
    Friend Shared Sub AracKaydiniDogrula(komut As SqlClient.SqlCommand, aracId As Integer)
        ' An id of 0 or less means the vehicle card has not been saved yet.
        If aracId <= 0 Then
            Throw New ArgumentException("Önce Araç Kartını Kaydediniz ...")
        End If
        Dim komut2 As New SqlClient.SqlCommand
        komut2.Connection = komut.Connection
        komut2.Transaction = komut.Transaction

        Using komut2
            komut2.CommandText = "SELECT PLAKA FROM " & IKName & "..TARC_BILGILERI WITH(UPDLOCK,HOLDLOCK) WHERE ARACID=@AracId"
            komut2.Parameters.AddWithValue("@AracId", aracId)

            Dim plakaRes As Object = komut2.ExecuteScalar()
            ' A missing row, a null plate and a blank plate are all reported as a missing vehicle
            ' record.
            If (plakaRes Is Nothing OrElse IsDBNull(plakaRes) OrElse Convert.ToString(plakaRes).Trim = "") Then
                Throw New InvalidOperationException("Araç Kaydı Bulunamadı. Listeyi Yenileyiniz ...")
            End If
        End Using
    End Sub

    Friend Shared Function TarihDegeri(editor As DateEdit) As DateTime
        Dim result As DateTime
        ' An empty editor returns 1900-01-01 instead of a null value. Otherwise only the date part
        ' is returned and the time is dropped.
        If editor.EditValue Is Nothing OrElse IsDBNull(editor.EditValue) OrElse editor.Text.Trim = "" Then
            result = CDate(#01/01/1900#)
        Else
            result = editor.DateTime.Date
        End If
        Return result
    End Function

    Friend Shared Function OndalikDeger(editor As BaseEdit) As Decimal
        Dim result As Decimal
        ' An empty editor yields 0. Text is parsed with the current culture, and non-numeric or
        ' negative input throws ArgumentException with a user-facing message.
        If editor.EditValue Is Nothing OrElse IsDBNull(editor.EditValue) OrElse editor.Text.Trim = "" Then
            result = 0D
        Else
            Dim decValue As Decimal
            If Not Decimal.TryParse(editor.Text, decValue) Then
                Throw New ArgumentException("Lütfen Geçerli Sayısal Değer Giriniz ...")
            ElseIf decValue < 0D Then
                Throw New ArgumentException("Sayısal Değer Eksi Olamaz ...")
            End If

            result = decValue
        End If
        Return result
    End Function

    Private Sub FotograflariKaydet(komut As SqlClient.SqlCommand, id As Integer, konu As AracKonu, images As DevExpress.XtraEditors.Controls.ImageSlider)
        ' Nothing is written unless the photos were changed. The edit permission is always
        ' checked, and the add and delete permissions are checked only for the kinds of change
        ' made.
        If Not FotografDegisti Then Exit Sub
        YetkiDogrula(ObredexCommon.Obredex.Yetki.Arac.ARACSEFER_FOTOGRAF_DUZENLE)
        If FotografEklendi Then YetkiDogrula(ObredexCommon.Obredex.Yetki.Arac.ARACSEFER_FOTOGRAF_EKLE)
        If FotografSilindi Then YetkiDogrula(ObredexCommon.Obredex.Yetki.Arac.ARACSEFER_FOTOGRAF_SIL)

        ' The caller's command is reused, so its earlier parameters are cleared. All type-1 images
        ' for this id, module and konu are deleted first and then inserted again in slider order.
        komut.Parameters.Clear()
        komut.CommandText = "DELETE FROM " & SirketName & "..RESIMLER WHERE RESIMREFNO=@pID AND RESIMMODUL=@pMODUL AND RESIMKONU=@pKONU AND RESIMTIP=1"
        komut.Parameters.AddWithValue("@pID", id)
        komut.Parameters.AddWithValue("@pMODUL", CInt(Obredex.Enums.Moduller.Arac))
        komut.Parameters.AddWithValue("@pKONU", CInt(konu))
        komut.ExecuteNonQuery()

        Dim sira As Integer = 0
        For Each resim As Image In images.Images
            ' The BosResim placeholder is recognized by reference and skipped. The item number
            ' counts only real images, so a slider of image, placeholder, image stores item
            ' numbers 1 and 2.
            If resim IsNot BosResim Then
                sira += 1
                komut.Parameters.Clear()
                ' RESIMKOD is given the same id as RESIMREFNO, and the description is stored as an
                ' empty Unicode string.
                komut.CommandText = "INSERT INTO " & SirketName & "..RESIMLER(RESIMMODUL,RESIMKONU,RESIMTIP,RESIMREFNO,RESIMITEMNO,RESIMDETAY,RESIMACIKLAMA,RESIMKOD)" & vbCrLf & "VALUES(@pMODUL,@pKONU,1,@pID,@pSIRA,@pRESIM,N'',@pID)"
                komut.Parameters.AddWithValue("@pMODUL", CInt(Obredex.Enums.Moduller.Arac))
                komut.Parameters.AddWithValue("@pKONU", CInt(konu))
                komut.Parameters.AddWithValue("@pID", id)
                komut.Parameters.AddWithValue("@pSIRA", sira)
                Using ms As New MemoryStream()
                    ' Each image is stored as PNG bytes, whatever its original format.
                    resim.Save(ms, System.Drawing.Imaging.ImageFormat.Png)
                    komut.Parameters.AddWithValue("@pRESIM", ms.ToArray())
                End Using
                komut.ExecuteNonQuery()
            End If
        Next
    End Sub

End Class

' Loads one vehicle record from TARC_BILGILERI into the form, then fills the related grids
' (TARC_SIGORTA, TARC_MTV, TARC_CEZA, TARC_TUV, TARC_BAKFIS/TARC_BAKHAR) and the photo list, each
' only when the user holds the matching permission. It also validates and saves the main card,
' shows or hides the related tabs depending on whether an id is loaded, and loads an insurance row
' into its editor on double-click. All database work shares the form-level Baglan connection and
' komut command. Each method therefore clears komut's parameters and sets its text before use, and
' closes any open reader before the next query. txtbekle acts as an unsaved-changes flag: "1" is
' set by any field edit, and "0" is set after a load. The closing and selection handlers read it.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports ObredexComponents
Imports DevExpress.XtraEditors.Filtering.Templates
Imports ObredexCommon
Imports ObredexCommon.Islemler

Partial Public Class FrmArac
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fills every field from the TARC_BILGILERI row whose ARACID equals id, then loads the
    ''' permitted related sections and photos. If no row matches, the fields keep their current
    ''' values, but the photo flags are still reset and YetkileriUygula still runs. Requires the
    ''' AracAcKartlari permission before doing anything.
    ''' </summary>
    Sub EskiArac(id As Integer)
        If Not Yetkili(Obredex.Yetki.Arac.AracAcKartlari, True) Then Return
        Try
            ' SqlConnection.Open throws on a connection that is already open, so any open state
            ' left by another handler is closed first.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            komut.Connection = Baglan
            komut.Parameters.Clear()
            ' Only the database prefix IKName is concatenated into the SQL; the id goes through a
            ' parameter. TOP 1 means at most one row is read.
            komut.CommandText = "SELECT top 1 * FROM " & IKName & "..TARC_BILGILERI WITH(NOLOCK) WHERE ARACID=@pFleet1"
            komut.Parameters.AddWithValue("@pFleet1", id)
            Dim sr As SqlDataReader = komut.ExecuteReader

            If sr.Read Then
                txtaraccinsi.SelectedItem = sr("ARACCINSI").ToString.Trim
                txtdurum.Text = sr("DURUMU").ToString.Trim
                txtplaka.Text = sr("PLAKA").ToString.Trim
                txtmarka.Text = sr("MARKA").ToString.Trim
                txttip.Text = sr("MODEL").ToString.Trim
                ' A stored year of 0 is shown as an empty box, so that the model-year check in
                ' btnKaydet_ItemClick forces the user to enter it before saving. For example, 0
                ' gives "" and 2015 gives "2015".
                txtmodel.Text = If(sr("YIL").ToString.Trim = "0", "", sr("YIL").ToString.Trim)
                txtyakitturu.SelectedItem = sr("YAKITTURU").ToString.Trim
                txthgsno.Text = sr("HGSNO").ToString.Trim
                txtdemirbasno.Text = sr("DEMIRBASHESNO").ToString.Trim
                txtid.Text = sr("ARACID").ToString.Trim
                txtnot.Text = sr("ARACNOT").ToString.Trim
                txtvites.SelectedItem = sr("VITES").ToString.Trim
                txtOzkod1.Text = sr("OZKOD1").ToString.Trim
                txtOzkod2.Text = sr("OZKOD2").ToString.Trim
                txtOzkod3.Text = sr("OZKOD3").ToString.Trim

                txtsatadres.Text = sr("SATCARADRES").ToString.Trim
                txtsatalinmatar.Text = TarihYaz(sr("SATALINMATAR"))
                txtsatbaslangickm.Text = sr("SATKM").ToString.Trim
                txtsatcarunvan.Text = sr("SATCARUNVAN").ToString.Trim
                txtsatcepno.Text = sr("SATCARCEPNO").ToString.Trim
                ' Money values go through SayisalDeger and are formatted "n2": two decimals with
                ' group separators in the current culture's format.
                txtsatekmasraf.Text = SayisalDeger(sr("SATMASRAF")).ToString("n2")
                txtsatevrakno.Text = sr("SATEVRAKNO").ToString.Trim
                txtsatfax.Text = sr("SATCARFAX").ToString.Trim
                txtsatfiyat.Text = SayisalDeger(sr("SATFIYAT")).ToString("n2")
                txtsatgarantibaslangic.Text = TarihYaz(sr("SATGARANTIBAS"))
                txtsatgarantibitis.Text = TarihYaz(sr("SATGARANTIBIT"))
                txtsatkmbaslangictar.Text = TarihYaz(sr("SATKMTAR"))
                txtsatnot.Text = sr("SATNOT").ToString.Trim
                txtsattelefon.Text = sr("SATCARTEL").ToString.Trim
                txtsatyetkili.Text = sr("SATCARYETKILI").ToString.Trim

                txtruharactipi.SelectedItem = sr("RUHARACTIPI").ToString.Trim
                txtruhazamiyuk.Text = SayisalDeger(sr("RUHAZAMIAGIRLIK")).ToString
                txtruhdaire.Text = sr("RUHDAIRE").ToString.Trim
                txtruhilkmuayenetar.Text = TarihYaz(sr("RUHILKMUAYENETAR"))
                txtruhkullanimamaci.Text = sr("RUHKULLANIMARACI").ToString.Trim
                txtruhkullanimturu.Text = sr("RUHKULLANIMTURU").ToString.Trim
                txtruhmotorno.Text = sr("RUHMOTORNO").ToString.Trim
                txtruhnetagirlik.Text = SayisalDeger(sr("RUHNETAGIRLIK")).ToString
                txtruhromorkagirlik.Text = SayisalDeger(sr("RUHROMORKAGIRLIK")).ToString
                ' Cleared here, but assigned again from SASINO further down, so the SASINO value
                ' is what remains.
                txtruhsasino.Text = ""
                txtruhserino.Text = sr("RUHSERINO").ToString.Trim
                txtruhtescilno.Text = sr("RUHTESCILNO").ToString.Trim
                txtruhtesciltar.Text = TarihYaz(sr("RUHTESCILTAR"))
                txtruhtrafikcikis.Text = TarihYaz(sr("RUHTRAFIGECIKISTAR"))
                txtruhuretim.SelectedItem = sr("RUHURETIM").ToString.Trim
                txtruhveridigitar.Text = TarihYaz(sr("RUHVERILDIGITAR"))
                txtruhverildigiyer.Text = sr("RUHVERILDIGIYER").ToString.Trim
                txtruhsasino.Text = sr("SASINO").ToString.Trim

                ' By default a connection allows only one open reader, so the reader must be
                ' closed before komut is executed again by the adapters below.
                sr.Close()

                ' For each related section, Yetkili is called with False. When access is not
                ' granted, the grid is set to Nothing, so rows from a previously loaded vehicle do
                ' not stay visible.
                If Yetkili(Obredex.Yetki.Arac.Sigorta, False) Then
                    Try
                        komut.Parameters.Clear()
                        komut.CommandText = "select * from " & IKName & "..TARC_SIGORTA WHERE ARACID=@pFleet1 order by BITTAR"
                        komut.Parameters.AddWithValue("@pFleet1", id)
                        Dim da As New SqlDataAdapter(komut)
                        Dim dt As New DataTable
                        da.Fill(dt)
                        GridControl2.DataSource = dt
                    Catch ex As Exception
                        GridControl2.DataSource = Nothing
                        Msg.Hata(ex)
                    End Try
                    txtsigortaaciklama.Text = ""
                    txtsigortabaslangic.Text = ""
                    txtsigortabitis.Text = ""
                    txtsigortafirma.Text = ""
                    txtsigortaid.Text = ""
                    txtsigortapoliceno.Text = ""
                    ' The insurance editor is reset to empty values so that the next entry starts
                    ' as a new record.
                    txtsigortatip.SelectedIndex = 0
                    txtsigortatutar.EditValue = 0D
                Else
                    GridControl2.DataSource = Nothing
                End If

                If Yetkili(Obredex.Yetki.Arac.MTV, False) Then
                    komut.Parameters.Clear()
                    komut.CommandText = "SELECT * FROM " & IKName & "..TARC_MTV WHERE ARACID=@pFleet1 ORDER BY DONEM DESC,TIPI ASC"
                    ' These queries take the id from txtid.Text, which was just filled from
                    ' ARACID, so they match the same vehicle. The value is passed as a string
                    ' rather than as the integer id.
                    komut.Parameters.AddWithValue("@pFleet1", txtid.Text.Trim)
                    Dim _dt As New DataTable
                    Dim _da As New SqlDataAdapter(komut)
                    _da.Fill(_dt)
                    GridControl1.DataSource = _dt
                    YeniMtv()
                Else
                    GridControl1.DataSource = Nothing
                End If

                If Yetkili(Obredex.Yetki.Arac.Ceza, False) Then
                    komut.Parameters.Clear()
                    komut.CommandText = "SELECT * FROM " & IKName & "..TARC_CEZA WHERE ARAC_ID=@pFleet1 ORDER BY CEZA_TAR DESC"
                    komut.Parameters.AddWithValue("@pFleet1", txtid.Text.Trim)
                    Dim _dt As New DataTable
                    Dim _da As New SqlDataAdapter(komut)
                    _da.Fill(_dt)
                    GridControl3.DataSource = _dt
                    txtcezamaddeleri.EditValue = -1
                    txtcezano.Text = ""
                    txtcezaodemeno.Text = ""
                    txtcezaodemetar.Text = ""
                    txtcezaodemeturu.SelectedIndex = -1
                    ' The zero amounts are written with a comma as the decimal separator.
                    txtcezaodenentutar.Text = "0,00"
                    txtcezasurucu.Text = ""
                    txtcezatar.Text = ""
                    txtcezatebligtar.Text = ""
                    txtcezatutar.Text = "0,00"
                    txtcezaaciklama.Text = ""
                    txtcezaid.Text = ""
                    txtcezamaddeaciklama.Text = ""
                    chkcezaodendi.Checked = False
                Else
                    GridControl3.DataSource = Nothing
                End If

                If Yetkili(Obredex.Yetki.Arac.Tuv, False) Then
                    komut.Parameters.Clear()
                    komut.CommandText = "SELECT * FROM " & IKName & "..TARC_TUV WHERE TUVARACID=@pFleet1 ORDER BY TUVTAR DESC"
                    komut.Parameters.AddWithValue("@pFleet1", txtid.Text.Trim)
                    Dim _dt As New DataTable
                    Dim _da As New SqlDataAdapter(komut)
                    _da.Fill(_dt)
                    GridControl5.DataSource = _dt
                    txttuvid.Text = ""
                    txttuvkusur.Text = ""
                    txttuvbitistar.Text = ""
                    txttuvsonuc.Text = ""
                    txttuvtar.Text = ""
                    txttuvtutar.EditValue = 0D
                Else
                    GridControl5.DataSource = Nothing
                End If

                ' The maintenance editor fields are cleared before the grids are loaded.
                If Yetkili(Obredex.Yetki.Arac.Bakim, False) Then

                    txtbakimaciklama.Text = ""
                    txtbakimcarkod.Text = ""
                    txtbakimcarunvan.Text = ""
                    txtbakimid.Text = ""
                    txtbakimkm.Text = "0"
                    txtbakimevrakno.Text = ""
                    txtbakimtar.Text = ""

                    Try
                        ' WHERE 1=0 returns no rows but does return TARC_BAKHAR's column schema.
                        ' GridControl6 thus gets an empty table with the right columns for
                        ' entering detail lines.
                        komut.CommandText = "select * from " & IKName & "..TARC_BAKHAR WHERE 1=0"
                        Dim _da As New SqlDataAdapter(komut)
                        Dim _dt As New DataTable
                        _da.Fill(_dt)
                        GridControl6.DataSource = _dt
                        GridView6.FocusedRowHandle = 0

                        komut.Parameters.Clear()
                        ' Lists each TARC_BAKFIS row of this vehicle with a correlated SUM of its
                        ' TARC_BAKHAR amounts as TOPLAM. For example, a row whose detail lines are
                        ' 100 and 250 shows 350. A row with no detail lines gets a NULL TOPLAM.
                        komut.CommandText = "select DISTINCT BAKFISID,BAKFISTAR,BAKFISCARKOD,BAKFISCARUNVAN,BAKFISKM,BAKFISACIKLAMA,
(SELECT SUM(BAKHARTUTAR) FROM " & IKName & "..TARC_BAKHAR AA WHERE AA.BAKHARFISID=FF.BAKFISID) AS TOPLAM from " & IKName & "..TARC_BAKFIS FF WITH(NOLOCK) WHERE FF.BAKFISARACID=@pFleet1"
                        komut.Parameters.AddWithValue("@pFleet1", txtid.Text.Trim)
                        Dim _da1 As New SqlDataAdapter(komut)
                        Dim _dt1 As New DataTable
                        _da1.Fill(_dt1)
                        GridControl7.DataSource = _dt1
                    Catch ex As Exception
                        GridControl7.DataSource = Nothing
                        Msg.Hata(ex)
                    End Try
                    Try
                        ' GROUP BY gives each distinct BAKHARMASRAF value once, sorted, across all
                        ' vehicles, for the secbakimmastip choices. Errors here are swallowed, so
                        ' the list may stay empty or keep its earlier items.
                        komut.CommandText = "select BAKHARMASRAF from " & IKName & "..TARC_BAKHAR 
GROUP BY BAKHARMASRAF ORDER BY BAKHARMASRAF"
                        Dim _da As New SqlDataAdapter(komut)
                        Dim _dt As New DataTable
                        _da.Fill(_dt)
                        secbakimmastip.Items.Clear()
                        For i = 0 To _dt.Rows.Count - 1
                            secbakimmastip.Items.Add(_dt.Rows(i)(0).ToString.Trim)
                        Next
                    Catch ex As Exception

                    End Try
                Else
                    GridControl7.DataSource = Nothing
                End If

                YeniSefer()
                ResimleriTemizle()
                komut.Parameters.Clear()
                ' Photos are read from the SirketName database. They are keyed by reference id,
                ' module and subject (passed as enum integers) with RESIMTIP=1, in RESIMITEMNO
                ' order.
                komut.CommandText = "select RESIMDETAY from " & SirketName & "..RESIMLER WHERE RESIMREFNO=@pFleet1 AND RESIMMODUL=@pFleet2 AND RESIMKONU = @pFleet3 AND RESIMTIP=1 ORDER BY RESIMITEMNO ASC"
                komut.Parameters.AddWithValue("@pFleet1", id)
                komut.Parameters.AddWithValue("@pFleet2", CInt(Obredex.Enums.Moduller.Arac))
                komut.Parameters.AddWithValue("@pFleet3", CInt(Obredex.Enums.AracKonu.Arac))
                Dim dtsi As New DataTable
                Dim dasi As New SqlDataAdapter(komut)
                ' Without photo permission the table is never filled, stays at zero rows, and the
                ' photo list is cleared.
                If Yetkili(Obredex.Yetki.Arac.Fotograf, False) Then dasi.Fill(dtsi)
                If dtsi.Rows.Count = 0 Then
                    ResimleriTemizle()
                Else
                    For i = 0 To dtsi.Rows.Count - 1
                        ' Each RESIMDETAY byte array is decoded into an image. Copying it into a
                        ' new Bitmap keeps the image usable after the stream and the decoded image
                        ' are disposed.
                        Dim bytes() As Byte = dtsi.Rows(i)(0)
                        Using ms As New IO.MemoryStream(bytes)
                            Using _img As Image = Image.FromStream(ms)
                                txtresim.Images.Add(New Bitmap(_img))
                            End Using
                        End Using
                    Next
                End If
                ' Filling the fields above fires TextChanged, which sets txtbekle to "1".
                ' Resetting it marks the freshly loaded record as unchanged.
                txtbekle.Text = "0"

                ' The connection is closed before SeferGetir and the reset helpers run.
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                SeferGetir()
                YeniSigorta()
                YeniMtv()
                btnCezaYeni_ItemClick(Nothing, Nothing)
                yenimuayene()
                yenibakim()
                YeniSefer()
                ' Reset again after the helpers above, because they can change watched fields and
                ' set the flag back to "1".
                txtbekle.Text = "0"

            End If

        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            ' Runs on success and on error, so the shared connection is never left open by this
            ' method.
            Baglan.Close()
        End Try
        ' The photo change flags are cleared after every load attempt, whether or not a row was
        ' found.
        FotografDegisti = False
        FotografEklendi = False
        FotografSilindi = False
        ' Permissions are applied last, so enabled and visible states are set after all values are
        ' in place.
        YetkileriUygula()
    End Sub

    ''' <summary>
    ''' Handles both save buttons. The required permission depends on txtid: a nonzero id requires
    ''' AracKartiKaydetAc, and an empty or "0" id requires AracKartiKaydet. Validation stops at the
    ''' first failing field, shows a message and focuses that field.
    ''' </summary>
    Private Sub btnKaydet_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnKaydet.ItemClick, btnKaydetYeni.ItemClick
        If Not Yetkili(If(txtid.Text.Trim <> "" AndAlso txtid.Text.Trim <> "0", Obredex.Yetki.Arac.AracKartiKaydetAc, Obredex.Yetki.Arac.AracKartiKaydet), True) Then Return
        Try
            If txtaraccinsi.SelectedIndex = -1 Then
                Msg.Mesaj("Lütfen Araç Cinsini Belirtiniz ...", True)
                txtaraccinsi.Focus()
                Return
            End If
            If txtdurum.SelectedIndex = -1 Then
                Msg.Mesaj("Lütfen Araç Durumunu Belirtiniz ...", True)
                txtdurum.Focus()
                Return
            End If
            If txtplaka.Text = "" Then
                Msg.Mesaj("Lütfen Araç Plakasını Giriniz ...", True)
                txtplaka.Focus()
                Return
            End If
            ' An untrimmed "   " passes the empty check above but fails here, because its trimmed
            ' length is 0. A plate must have at least 4 characters after trimming.
            If txtplaka.Text.Trim.Length <= 3 Then
                Msg.Mesaj("Geçersiz Araç Plakası ...", True)
                txtplaka.Focus()
                Return
            End If
            If txtmarka.Text.Trim = "" Then
            End If
            If txttip.Text.Trim = "" Then
            End If
            If txtmodel.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Model Yılını Giriniz ...", True)
                txtmodel.Focus()
                Return
            End If
            Dim yil As Integer
            ' The year must parse as an integer from 1900 to next year. If the current year is Y,
            ' then Y+1 is accepted and Y+2 is rejected.
            If Not (Integer.TryParse(txtmodel.Text.Trim, yil) AndAlso yil >= 1900 AndAlso yil <= (Year(Now) + 1)) Then
                Msg.Mesaj("Geçersiz Araç Model Yılı ...", True)
                txtmodel.Focus()
                Return
            End If
            If txtyakitturu.SelectedIndex = -1 Then
                Msg.Mesaj("Lütfen Yakıt Türü Seçimi Yapınız ...", True)
                txtyakitturu.Focus()
                Return
            End If
            ' Checked only when both dates are filled in. A start after the end is rejected; equal
            ' dates pass, because Compare returns 0.
            If txtsatgarantibaslangic.Text.Trim <> "" AndAlso txtsatgarantibitis.Text.Trim <> "" AndAlso Date.Compare(TarihDegeri(txtsatgarantibaslangic), TarihDegeri(txtsatgarantibitis)) > 0 Then
                Msg.Mesaj("Garanti Bitiş Tarihi Başlangıç Tarihinden Küçük Olamaz ...", True)
                txtsatgarantibaslangic.Focus()
                Return
            End If
            If Msg.Sor(Msg.AskSave, False) <> DialogResult.OK Then Return
            ' After saving, the form is cleared with YeniArac when "save and new" was pressed or
            ' the user may not open cards. Otherwise the saved record is reloaded with EskiArac,
            ' which also resets txtbekle.
            Dim yeniid As Integer = AracKartiniKaydet()
            If e.Item Is btnKaydetYeni OrElse Not Yetkili(Obredex.Yetki.Arac.AracAcKartlari, False) Then
                YeniArac()
            Else
                EskiArac(yeniid)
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
    ''' The related tabs are shown only when txtid holds an id other than empty or "0". Their data
    ''' is keyed on a saved vehicle id.
    ''' </summary>
    Private Sub txtid_EditValueChanged(sender As Object, e As EventArgs) Handles txtid.EditValueChanged
        Try
            If txtid.Text.Trim = "" Or txtid.Text.Trim = "0" Then
                sayfa_sigorta.PageVisible = False
                sayfa_mtv.PageVisible = False
                sayfa_ceza.PageVisible = False
                sayfa_tuv.PageVisible = False
                sayfa_bakim.PageVisible = False
                sayfa_sefer.PageVisible = False
            Else
                sayfa_sigorta.PageVisible = True
                sayfa_mtv.PageVisible = True
                sayfa_ceza.PageVisible = True
                sayfa_tuv.PageVisible = True
                sayfa_bakim.PageVisible = True
                sayfa_sefer.PageVisible = True
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Any edit in the listed fields marks the form as having unsaved changes. Each edit also
    ''' recolors txtdurum by its selected status: "Satıldı" and "Hurda" share the Danger color. An
    ''' unmatched status keeps its previous background, while the text color is always set to white.
    ''' </summary>
    Private Sub txtaraccinsi_TextChanged(sender As Object, e As EventArgs) Handles txtaraccinsi.TextChanged, _
        txtplaka.TextChanged, txttip.TextChanged, txtmodel.TextChanged, txtyakitturu.TextChanged, txthgsno.TextChanged, txtdemirbasno.TextChanged, txtdurum.TextChanged, txtsatalinmatar.TextChanged, txtsatgarantibaslangic.TextChanged, txtsatevrakno.TextChanged, txtsatfax.TextChanged, txtsatcepno.TextChanged, txtsatyetkili.TextChanged, txtsatcarunvan.TextChanged, txtsatgarantibitis.TextChanged, txtsatkmbaslangictar.TextChanged, txtsatekmasraf.TextChanged, txtsatbaslangickm.TextChanged, txtsatfiyat.TextChanged, txtruhtesciltar.TextChanged, txtruhtrafikcikis.TextChanged, txtruhilkmuayenetar.TextChanged, txtruhveridigitar.TextChanged, txtruhromorkagirlik.TextChanged, txtruhazamiyuk.TextChanged, txtruhnetagirlik.TextChanged, txtruhsasino.TextChanged, txtruhdaire.TextChanged, txtruhserino.TextChanged, txtruhverildigiyer.TextChanged, txtruhmotorno.TextChanged, txtruhtescilno.TextChanged, txtruhkullanimamaci.TextChanged, txtruhkullanimturu.TextChanged, txtruhuretim.TextChanged, txtruharactipi.TextChanged, txtnot.TextChanged, txtvites.TextChanged, txtmarka.TextChanged, txtOzkod1.TextChanged, txtsatnot.TextChanged, txtsatadres.TextChanged, txtsattelefon.TextChanged, txtOzkod2.TextChanged, txtOzkod3.TextChanged
        Try
            txtbekle.Text = "1"
            Select Case txtdurum.SelectedItem
                Case "Aktif"
                    txtdurum.Properties.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Information
                Case "Satıldı"
                    txtdurum.Properties.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Danger
                Case "Serviste"
                    txtdurum.Properties.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Warning
                Case "Hurda"
                    txtdurum.Properties.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Danger
            End Select
            txtdurum.Properties.Appearance.ForeColor = Color.White
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub FrmArac_FormClosing(sender As Object, e As Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' With no pending edits the form closes without asking. Otherwise only an OK answer
            ' lets it close, and any other answer cancels. Exceptions are swallowed here.
            If txtbekle.Text.Trim = "" Or txtbekle.Text.Trim = "0" Then
                e.Cancel = False
            Else
                If Msg.Sor(Msg.AskCloseSave, True) = Windows.Forms.DialogResult.OK Then
                    e.Cancel = False
                Else
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the vehicle list in selection mode and loads only the first selected result. If there
    ''' are unsaved edits, the user must confirm before they are replaced.
    ''' </summary>
    Private Sub BarButtonItem7_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem19.ItemClick
        If Not Yetkili(Obredex.Yetki.Arac.AracListesi, True) Then Return
        Try
            Using frm As New FrmAracListesi(True)
                If frm.ShowDialog(Me) <> DialogResult.OK OrElse frm.Result.Count = 0 Then Return
                If txtbekle.Text = "1" AndAlso Msg.Sor(Msg.AskNew, True) <> DialogResult.OK Then Return
                EskiArac(frm.Result.Item(0).Id)
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the focused TARC_SIGORTA row by its ID into the insurance editor. Requires the
    ''' SigortaDuzenle permission and a focused data row.
    ''' </summary>
    Private Sub GridControl2_DoubleClick(sender As Object, e As EventArgs) Handles GridControl2.DoubleClick
        If Not Yetkili(Obredex.Yetki.Arac.SigortaDuzenle, True) Then Return
        Try
            If GridView2.GetDataRow(GridView2.FocusedRowHandle) Is Nothing Then Return
            ' The cell value is turned into a string and then converted implicitly to Integer.
            Dim id As Integer = GridView2.GetFocusedRowCellValue("ID").ToString.Trim
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            komut.Connection = Baglan
            komut.Parameters.Clear()
            komut.CommandText = "SELECT * FROM " & IKName & "..TARC_SIGORTA WHERE ID=@pFleet1"
            komut.Parameters.AddWithValue("@pFleet1", id)
            Dim sr As SqlDataReader = komut.ExecuteReader

            If sr.Read Then
                txtsigortabaslangic.Text = TarihYaz(sr("BASTAR"))
                txtsigortabitis.Text = TarihYaz(sr("BITTAR"))
                txtsigortafirma.Text = sr("FIRMA").ToString.Trim
                txtsigortaid.Text = sr("ID").ToString.Trim
                ' TIP is stored one-based and the combo is zero-based, so TIP 1 selects index 0.
                txtsigortatip.SelectedIndex = CInt(sr("TIP")) - 1
                txtsigortapoliceno.Text = sr("POLICENO").ToString.Trim
                txtsigortaaciklama.Text = sr("ACIKLAMA").ToString.Trim
                txtsigortatutar.EditValue = SayisalDeger(sr("TUTAR"))
                sr.Close()
                ' The reader and connection are closed in both branches. The Finally block still
                ' runs YetkileriUygula and closes again, even after the not-found Return.
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Else
                sr.Close()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Mesaj("Kayıt Bulunamadı ...", True)
                Return
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            YetkileriUygula()
            Baglan.Close()
        End Try
    End Sub

End Class

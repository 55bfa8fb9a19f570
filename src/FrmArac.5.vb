' Backs the vehicle form's tax, fine and note handlers: a grid double-click loads a tax record
' into its editors, another loads a fine of the current vehicle, and ribbon buttons add, save,
' delete or reset fines and edit, import or export the note text. Every database handler shares
' the form-level connection Baglan and command komut. Each one closes Baglan if it is open, opens
' it, clears komut's parameters and closes the connection again in Finally. txtid carries the
' current vehicle id and scopes every fine query. txtcezaid carries the fine id, where empty or
' "0" means the next save inserts and any other value means it updates.
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Trh
Imports ObredexCommon.Obredex
Imports ObredexCommon
Imports ObredexCommon.Islemler
Imports System.IO
Imports System.Text

Partial Public Class FrmArac
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Re-reads the focused row from TARC_MTV by its MTVID, so the editors show the stored values
    ''' rather than what the grid holds, and reapplies permissions in Finally whether the load
    ''' worked or not.
    ''' </summary>
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        If Not Yetkili(Yetki.Arac.MotorluTasitKaydiGor, True) Then Exit Sub
        Try
            If GridView1.GetDataRow(GridView1.FocusedRowHandle) Is Nothing Then
                Exit Sub
            End If
            ' Baglan is shared, and SqlConnection.Open throws on a connection that is already
            ' open, so any connection left open by an earlier handler is closed first.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            komut.Connection = Baglan
            ' komut is reused by every handler, so parameters left from the previous query must be
            ' removed before new ones are added.
            komut.Parameters.Clear()
            ' Only the key is a parameter; IKName is concatenated in as the database name, and
            ' ".." takes that database's default schema.
            komut.CommandText = "select * from " & IKName & "..TARC_MTV where MTVID=@pFleet1"
            komut.Parameters.AddWithValue("@pFleet1", GridView1.GetFocusedRowCellValue("MTVID").ToString.Trim)
            Dim dr As SqlDataReader = komut.ExecuteReader
            If dr.Read = True Then
                txtmtvid.Text = dr("MTVID").ToString
                ' A NULL ODEMETURU also turns into "" through ToString, so both blank and NULL
                ' clear the selection.
                If dr("ODEMETURU").ToString.Trim = "" Then
                    txtmtvodemetip.SelectedIndex = -1
                Else
                    txtmtvodemetip.SelectedItem = dr("ODEMETURU").ToString.ToString
                End If
                ' A NULL TIPI, TUTAR or DONEM clears its field, and a NULL ODENDI leaves the box
                ' unchecked. Any other conversion failure is reported by the Catch.
                txtmtvtipi.EditValue = If(IsDBNull(dr("TIPI")), Nothing, CObj(CInt(dr("TIPI").ToString)))
                txtmtvtutar.EditValue = If(IsDBNull(dr("TUTAR")), Nothing, CObj(CDec(dr("TUTAR").ToString)))
                txtmtvyil.SelectedItem = If(IsDBNull(dr("DONEM")), Nothing, CObj(CInt(dr("DONEM").ToString)))
                txtmtvaciklama.Text = dr("ACIKLAMA").ToString
                chkmtvodendi.Checked = Not IsDBNull(dr("ODENDI")) AndAlso CBool(dr("ODENDI").ToString)
                ' The reader is closed on both branches before anything else uses the shared
                ' connection.
                dr.Close()
            Else
                dr.Close()
                Msg.Mesaj("Kayıt Bulunamadı ...", True)
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Mesaj(ex.Message, True)
        Finally
            YetkileriUygula()
            ' Close is called again here; closing an already closed SqlConnection is allowed, so
            ' this runs safely after the earlier Close.
            Baglan.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Starts a fresh vehicle card; when txtbekle holds "1" the user must answer OK to discard, and
    ''' any other answer leaves the current card untouched. Errors from YeniArac are swallowed by
    ''' the empty Catch.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        If Not Yetkili(Yetki.Arac.YeniAracKaydiEkle, True) Then Exit Sub
        Try
            If txtbekle.Text.Trim = "1" Then
                If Msg.Sor(Msg.AskCloseSave, True) = Windows.Forms.DialogResult.OK Then
                Else
                    Exit Sub
                End If
            End If
            YeniArac()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Mirrors the chosen fine article's display text into the description box and into both
    ''' editors' tooltips.
    ''' </summary>
    Private Sub txtcezamaddeleri_EditValueChanged(sender As Object, e As EventArgs) Handles txtcezamaddeleri.EditValueChanged
        Try
            txtcezamaddeaciklama.Text = txtcezamaddeleri.Text.ToString.Trim
            txtcezamaddeleri.ToolTip = txtcezamaddeleri.Text.ToString.Trim
            txtcezamaddeaciklama.ToolTip = txtcezamaddeleri.Text.ToString.Trim
        Catch ex As Exception
        End Try
    End Sub

    ' Yeni ceza: yalnızca ekran hazırlar; veritabanına YAZMAZ.
    Private Sub btnCezaYeni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCezaYeni.ItemClick
        ' A call with sender Nothing skips the permission check and only resets the editors;
        ' clearing txtcezaid makes the next save take the insert path.
        If sender IsNot Nothing AndAlso Not Yetkili(Yetki.Arac.CezaEkle, True) Then Exit Sub
        Try
            txtcezamaddeleri.EditValue = -1
            txtcezano.Text = ""
            txtcezaodemeno.Text = ""
            txtcezaodemetar.Text = ""
            txtcezaodemeturu.SelectedIndex = -1
            txtcezaodenentutar.Text = "0,00"
            txtcezasurucu.Text = ""
            txtcezatar.Text = ""
            txtcezatebligtar.Text = ""
            txtcezatutar.Text = "0,00"
            txtcezaaciklama.Text = ""
            txtcezaid.Text = ""
            txtcezamaddeaciklama.Text = ""
            chkcezaodendi.Checked = False
        Catch ex As Exception
            Msg.Mesaj(ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the fine shown in the editors; an empty or "0" txtcezaid does nothing and shows no
    ''' message.
    ''' </summary>
    Private Sub btnCezaSil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCezaSil.ItemClick
        If Not Yetkili(Yetki.Arac.CezaSil, True) Then Exit Sub
        Try
            If txtcezaid.Text.Trim = "" Or txtcezaid.Text.Trim = "0" Then
            Else
                If Msg.Sor(Msg.AskDelete, True) = Windows.Forms.DialogResult.OK Then
                Else
                    Exit Sub
                End If
                If Baglan.State = ConnectionState.Open Then
                    Baglan.Close()
                End If
                Baglan.Open()
                komut.Connection = Baglan
                komut.Parameters.Clear()
                ' The ARAC_ID filter keeps a fine id from deleting a row of another vehicle;
                ' parameters are bound by name, so adding them in a different order than the SQL
                ' is fine.
                komut.CommandText = "delete from " & IKName & "..TARC_CEZA WHERE CEZA_ID=@pFleet1 AND ARAC_ID=@KayitArac"
                komut.Parameters.AddWithValue("@KayitArac", CInt(txtid.Text))
                komut.Parameters.AddWithValue("@pFleet1", txtcezaid.Text.Trim)
                Dim silinen As Integer = komut.ExecuteNonQuery
                ' Zero rows means the fine is gone or belongs to another vehicle; the error goes
                ' to Msg.Hata before any success message, and the vehicle is reloaded by EskiArac
                ' only after a real delete.
                If silinen <> 1 Then Throw New InvalidOperationException("Ceza kaydı bulunamadı; listeyi yenileyiniz.")
                Msg.Mesaj(Msg.Deleted, False)
                EskiArac(CInt(txtid.Text.Trim))
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            Baglan.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Validates the editors, then inserts or updates one fine inside a transaction, reloads the
    ''' fine grid and resets the editors for a new entry. The permission checked is edit when
    ''' txtcezaid holds a non-zero value, otherwise add.
    ''' </summary>
    Private Sub btnCezaKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCezaKaydet.ItemClick
        Dim id As Integer
        If Not Yetkili(If(txtcezaid.Text.Trim <> "" AndAlso txtcezaid.Text.Trim <> "0",
                          Yetki.Arac.CezaDuzenle, Yetki.Arac.CezaEkle), True) Then Exit Sub
        Dim BasTran As SqlTransaction = Nothing

        Try
            ' A vehicle must be saved first: txtid "" or "0" stops here with an error.
            If Not Integer.TryParse(txtid.Text, id) OrElse id <= 0 Then
                Throw New ArgumentException("Önce araç kartını kaydediniz.")
            End If
            If txtcezatar.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Ceza Tarihi Belirtiniz ...", True)
                txtcezatar.Focus() : Exit Sub
            End If
            If txtcezano.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Tutanak No Belirtiniz ...", True)
                txtcezano.Focus() : Exit Sub
            End If
            Dim CezaId As Integer
            ' AndAlso skips the parse when txtcezaid is empty, so CezaId stays 0 and the save
            ' inserts; "0" also parses to 0 and inserts, while "-3" or "abc" throws.
            If txtcezaid.Text.Trim <> "" AndAlso (Not Integer.TryParse(txtcezaid.Text, CezaId) OrElse CezaId < 0) Then
                Throw New ArgumentException("Geçersiz Ceza Kayıt Numarası ...")
            End If
            Dim cezaTutar = OndalikDeger(txtcezatutar)
            ' An unpaid fine always stores a paid amount of 0, whatever the paid-amount box holds.
            Dim odenenTutar = If(chkcezaodendi.Checked, OndalikDeger(txtcezaodenentutar), 0D)
            ' Length limits are checked on the trimmed values, which are exactly what gets
            ' written.
            If txtcezano.Text.Trim.Length > 80 OrElse txtcezasurucu.Text.Trim.Length > 80 OrElse
                    Convert.ToString(txtcezamaddeleri.EditValue).Trim.Length > 40 Then
                Throw New ArgumentException("Ceza No / Sürücü En Fazla 80, Ceza Maddesi En Fazla 40 Karakter Olabilir ...")
            End If
            If cezaTutar <= 0D Then
                Throw New ArgumentException("Ceza tutarı sıfırdan büyük olmalıdır.")
            End If
            If odenenTutar < 0D Then
                Throw New ArgumentException("Ödenen tutar eksi olamaz.")
            End If
            ' A paid fine needs a payment date, a payment type and a paid amount above zero; for
            ' example, ticked with 0 paid is rejected.
            If chkcezaodendi.Checked AndAlso (txtcezaodemetar.Text = "" OrElse odenenTutar <= 0D OrElse
                    txtcezaodemeturu.SelectedIndex < 0) Then
                Throw New ArgumentException("Ödeme tarihi, türü ve tutarını giriniz.")
            End If
            ' Any answer other than OK cancels before a connection is opened.
            If Msg.Sor(Msg.AskSave, False) = Windows.Forms.DialogResult.OK Then
            Else
                Exit Sub
            End If
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Baglan.Open()
            ' A command on a connection with a pending local transaction must have that
            ' transaction assigned, or SqlClient refuses to run it.
            BasTran = Baglan.BeginTransaction
            komut.Connection = Baglan
            komut.Transaction = BasTran
            ' The vehicle check runs on the same transaction-bound command, before the insert or
            ' update.
            AracKaydiniDogrula(komut, id)
            If CezaId = 0 Then
                komut.Parameters.Clear()
                ' SCOPE_IDENTITY in the same batch returns the identity created by this insert, so
                ' ExecuteScalar yields the new CEZA_ID. A blank notification date is stored as
                ' NULL; an unpaid fine stores a NULL payment date and empty payment number and
                ' type.
                komut.CommandText = "INSERT INTO " & IKName & "..TARC_CEZA(ARAC_ID,
CEZA_TAR,
CEZA_NO,
CEZA_TEBLIGTAR,
CEZA_TUTAR,
CEZA_SURUCU,
CEZA_ACIKLAMA,
CEZA_MADDESI,
CEZA_ODENDI,
CEZA_ODEMETAR,
CEZA_ODEMENO,
CEZA_ODEMETURU,
CEZA_ODEMETUTAR)
VALUES(@pFleet1,@pFleet2,
@pFleet3,@pFleet4,
@pFleet5,@pFleet6,@pFleet7,@pFleet8,
@pFleet9,@pFleet10,
@pFleet11,@pFleet12,@pFleet13); SELECT CAST(SCOPE_IDENTITY() AS int)"
                komut.Parameters.AddWithValue("@pFleet1", txtid.Text.Trim)
                komut.Parameters.AddWithValue("@pFleet2", TarihDegeri(txtcezatar))
                komut.Parameters.AddWithValue("@pFleet3", txtcezano.Text.Trim)
                komut.Parameters.AddWithValue("@pFleet4", If(txtcezatebligtar.Text.Trim = "", DBNull.Value, TarihDegeri(txtcezatebligtar)))
                komut.Parameters.AddWithValue("@pFleet5", cezaTutar)
                komut.Parameters.AddWithValue("@pFleet6", txtcezasurucu.Text.Trim)
                komut.Parameters.AddWithValue("@pFleet7", txtcezaaciklama.Text.Trim)
                komut.Parameters.AddWithValue("@pFleet8", Convert.ToString(txtcezamaddeleri.EditValue).Trim)
                komut.Parameters.AddWithValue("@pFleet9", chkcezaodendi.Checked)
                komut.Parameters.AddWithValue("@pFleet10", If(chkcezaodendi.Checked, TarihDegeri(txtcezaodemetar), DBNull.Value))
                komut.Parameters.AddWithValue("@pFleet11", If(chkcezaodendi.Checked, txtcezaodemeno.Text.Trim, ""))
                komut.Parameters.AddWithValue("@pFleet12", If(chkcezaodendi.Checked, txtcezaodemeturu.Text.Trim, ""))
                komut.Parameters.AddWithValue("@pFleet13", odenenTutar)
                CezaId = CInt(komut.ExecuteScalar)
            Else
                komut.Parameters.Clear()
                ' The update is limited to this vehicle's fine, and anything other than exactly
                ' one affected row throws before Commit.
                komut.CommandText = "update " & IKName & "..TARC_CEZA SET
CEZA_TAR=@pFleet1,
CEZA_NO=@pFleet2,
CEZA_TEBLIGTAR=@pFleet3,
CEZA_TUTAR=@pFleet4,
CEZA_SURUCU=@pFleet5,
CEZA_ACIKLAMA=@pFleet6,
CEZA_MADDESI=@pFleet7,
CEZA_ODENDI=@pFleet8,
CEZA_ODEMETAR=@pFleet9,
CEZA_ODEMENO=@pFleet10,
CEZA_ODEMETURU=@pFleet11,
CEZA_ODEMETUTAR=@pFleet12 where CEZA_ID=@pFleet13 AND ARAC_ID=@KayitArac"
                komut.Parameters.AddWithValue("@KayitArac", CInt(txtid.Text))
                komut.Parameters.AddWithValue("@pFleet1", TarihDegeri(txtcezatar))
                komut.Parameters.AddWithValue("@pFleet2", txtcezano.Text.Trim)
                komut.Parameters.AddWithValue("@pFleet3", If(txtcezatebligtar.Text.Trim = "", DBNull.Value, TarihDegeri(txtcezatebligtar)))
                komut.Parameters.AddWithValue("@pFleet4", cezaTutar)
                komut.Parameters.AddWithValue("@pFleet5", txtcezasurucu.Text.Trim)
                komut.Parameters.AddWithValue("@pFleet6", txtcezaaciklama.Text.Trim)
                komut.Parameters.AddWithValue("@pFleet7", Convert.ToString(txtcezamaddeleri.EditValue).Trim)
                komut.Parameters.AddWithValue("@pFleet8", chkcezaodendi.Checked)
                komut.Parameters.AddWithValue("@pFleet9", If(chkcezaodendi.Checked, TarihDegeri(txtcezaodemetar), DBNull.Value))
                komut.Parameters.AddWithValue("@pFleet10", If(chkcezaodendi.Checked, txtcezaodemeno.Text.Trim, ""))
                komut.Parameters.AddWithValue("@pFleet11", If(chkcezaodendi.Checked, txtcezaodemeturu.Text.Trim, ""))
                komut.Parameters.AddWithValue("@pFleet12", odenenTutar)
                komut.Parameters.AddWithValue("@pFleet13", CezaId)
                Dim guncellenen As Integer = komut.ExecuteNonQuery
                If guncellenen <> 1 Then
                    Throw New InvalidOperationException("Ceza Kaydı Bulunamadı. Listeyi Yenileyiniz ...")
                End If
            End If
            ' The transaction is finished after Commit, so it is detached from komut before the
            ' reload query runs.
            BasTran.Commit()
            komut.Transaction = Nothing
            txtcezaid.Text = CezaId.ToString
            komut.Parameters.Clear()
            ' The grid is filled only with the view permission; otherwise an empty table is bound
            ' and the grid shows no fines.
            komut.CommandText = "SELECT * FROM " & IKName & "..TARC_CEZA WHERE ARAC_ID=@pFleet1"
            komut.Parameters.AddWithValue("@pFleet1", txtid.Text.Trim)
            Dim da As New SqlDataAdapter(komut)
            Dim tablo As New DataTable
            If Yetkili(Yetki.Arac.CezaGor, False) Then da.Fill(tablo)
            GridControl3.DataSource = tablo
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            ' Yeni ceza giriş moduna dön.
            txtcezamaddeleri.EditValue = -1
            txtcezano.Text = ""
            txtcezaodemeno.Text = ""
            txtcezaodemetar.Text = ""
            txtcezaodemeturu.SelectedIndex = -1
            txtcezaodenentutar.Text = "0,00"
            txtcezasurucu.Text = ""
            txtcezatar.Text = ""
            txtcezatebligtar.Text = ""
            txtcezatutar.Text = "0,00"
            txtcezaaciklama.Text = ""
            txtcezaid.Text = ""
            txtcezamaddeaciklama.Text = ""
            chkcezaodendi.Checked = False
            Msg.Mesaj(Msg.Saved, False)
        Catch ex As Exception
            Msg.Mesaj(ex.Message, True)
        Finally
            ' When Commit was never reached, disposing the transaction rolls back the vehicle
            ' check and the write together.
            komut.Transaction = Nothing
            If BasTran IsNot Nothing Then BasTran.Dispose()
            YetkileriUygula()
            Baglan.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Ticking paid enables the payment panel and, when the paid amount is blank or "0,00",
    ''' proposes 75% of the fine. CDec("0,75") is 0.75 where comma is the decimal separator, so a
    ''' fine of 200 gives 150,00. Unticking only disables the panel; the save then ignores the
    ''' payment fields.
    ''' </summary>
    Private Sub chkcezaodendi_CheckedChanged(sender As Object, e As EventArgs) Handles chkcezaodendi.CheckedChanged
        Try
            If chkcezaodendi.Checked Then
                cezapanel.Enabled = True
                If txtcezaodenentutar.Text.Trim = "" Or txtcezaodenentutar.Text.Trim = "0,00" Then
                    txtcezaodenentutar.Text = ((If(txtcezatutar.Text.Trim = "", 0D, CDec(txtcezatutar.Text.Trim))) * CDec("0,75")).ToString("n2")
                End If
            Else
                cezapanel.Enabled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Loads the focused fine into the editors, limited to the current vehicle; a row without data
    ''' or a negative handle exits before any query.
    ''' </summary>
    Private Sub GridControl3_DoubleClick(sender As Object, e As EventArgs) Handles GridControl3.DoubleClick
        If Not Yetkili(Yetki.Arac.CezaGor, True) Then Exit Sub
        Try
            If GridView3.GetDataRow(GridView3.FocusedRowHandle) Is Nothing Then
                Exit Sub
            End If
            If GridView3.FocusedRowHandle < 0 Then
                Exit Sub
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            komut.Connection = Baglan
            komut.Parameters.Clear()
            ' This parameter is added before CommandText is set, which works because the
            ' parameters are bound by name.
            komut.Parameters.AddWithValue("@KayitArac", CInt(txtid.Text))
            komut.CommandText = "select TOP 1 * FROM " & IKName & "..TARC_CEZA WHERE CEZA_ID=@pFleet1 AND ARAC_ID=@KayitArac"
            komut.Parameters.AddWithValue("@pFleet1", GridView3.GetFocusedRowCellValue("CEZA_ID").ToString.Trim)
            Dim dr As SqlDataReader = komut.ExecuteReader
            If dr.Read = True Then
                txtcezamaddeleri.EditValue = dr("CEZA_MADDESI").ToString.Trim
                txtcezano.Text = dr("CEZA_NO").ToString.Trim
                txtcezaodemeno.Text = dr("CEZA_ODEMENO").ToString.Trim
                txtcezaodemetar.Text = TarihYaz(dr("CEZA_ODEMETAR"))
                txtcezaodemeturu.SelectedItem = dr("CEZA_ODEMETURU").ToString.Trim
                txtcezaodenentutar.Text = SayisalDeger(dr("CEZA_ODEMETUTAR")).ToString("n2")
                txtcezasurucu.Text = dr("CEZA_SURUCU").ToString.Trim
                txtcezatar.Text = TarihYaz(dr("CEZA_TAR"))
                txtcezatebligtar.Text = TarihYaz(dr("CEZA_TEBLIGTAR"))
                txtcezatutar.Text = SayisalDeger(dr("CEZA_TUTAR")).ToString("n2")
                txtcezaaciklama.Text = dr("CEZA_ACIKLAMA").ToString.Trim
                txtcezaid.Text = dr("CEZA_ID").ToString.Trim
                txtcezamaddeaciklama.Text = ""
                ' Setting Checked after the amounts are filled fires chkcezaodendi_CheckedChanged,
                ' so a stored paid fine with a paid amount of 0 gets the 75% proposal in the
                ' editor.
                chkcezaodendi.Checked = Not IsDBNull(dr("CEZA_ODENDI")) AndAlso CBool(dr("CEZA_ODENDI"))
                dr.Close()
            Else
                dr.Close()
                Msg.Mesaj("Kayıt Bulunamadı ...", True)
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            ' The connection is also closed here before the error message is shown.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Mesaj(ex.Message, True)
        Finally
            YetkileriUygula()
            Baglan.Close()
        End Try
    End Sub


#Region "Notlar"
    ''' <summary>
    ''' Select-all and copy need no permission; cut, paste, file load and clear need edit permission
    ''' for a saved vehicle or add permission for a new one, and export needs the formatting
    ''' permission.
    ''' </summary>
    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            txtnot.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        Try
            txtnot.Copy()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BarButtonItem22_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem22.ItemClick
        If Not Yetkili(If(txtid.Text.Trim <> "" AndAlso txtid.Text.Trim <> "0", Yetki.Arac.BilgiDuzenle, Yetki.Arac.YeniAracKaydiEkle), True) Then Exit Sub
        Try
            txtnot.Cut()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BarButtonItem23_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem23.ItemClick
        If Not Yetkili(If(txtid.Text.Trim <> "" AndAlso txtid.Text.Trim <> "0", Yetki.Arac.BilgiDuzenle, Yetki.Arac.YeniAracKaydiEkle), True) Then Exit Sub
        Try
            txtnot.Paste()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        If Not Yetkili(If(txtid.Text.Trim <> "" AndAlso txtid.Text.Trim <> "0", Yetki.Arac.BilgiDuzenle, Yetki.Arac.YeniAracKaydiEkle), True) Then Exit Sub
        Try
            Dim dosyayac As OpenFileDialog = New OpenFileDialog
            dosyayac.Filter = "Metin Dosyaları (*.txt)|*.txt"
            dosyayac.DefaultExt = "txt"
            If dosyayac.ShowDialog = DialogResult.OK Then
                ' The whole note is replaced by the file's text, read with the system default
                ' encoding that the export also uses.
                Using oku As StreamReader = New StreamReader(dosyayac.FileName, System.Text.Encoding.Default)
                    txtnot.Text = oku.ReadToEnd
                End Using
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem3_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        If Not Yetkili(Yetki.Arac.BilgiBicimlendir, True) Then Exit Sub
        Try
            ' An empty or whitespace-only note exports nothing.
            If txtnot.Text.Trim = "" Then Exit Sub
            Dim cikart As SaveFileDialog = New SaveFileDialog
            cikart.Filter = "Metin Dosyaları (*.txt)|*.txt"
            cikart.DefaultExt = "txt"
            If cikart.ShowDialog = DialogResult.OK Then
                ' Passing False replaces an existing file instead of appending to it.
                My.Computer.FileSystem.WriteAllText(cikart.FileName, txtnot.Text.Trim, False, System.Text.Encoding.Default)
                ' Opens the written file with the program associated with its extension.
                Process.Start(cikart.FileName)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BarButtonItem24_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem24.ItemClick
        If Not Yetkili(If(txtid.Text.Trim <> "" AndAlso txtid.Text.Trim <> "0", Yetki.Arac.BilgiDuzenle, Yetki.Arac.YeniAracKaydiEkle), True) Then Exit Sub
        Try
            ' Clears only the editor; nothing is written to the database here.
            txtnot.Text = ""
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class

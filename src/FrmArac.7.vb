' Handles the maintenance records on the vehicle form. Each record is a header row in TARC_BAKFIS
' with expense lines in TARC_BAKHAR. Double-clicking a history row in GridControl7 loads one
' record into the text boxes and lines into GridView6. Save rewrites that record, or inserts a new
' one, inside one transaction. Delete removes it, and new clears the editor. Every handler shares
' the form-level connection Baglan, opening it fresh and closing it on each exit path, so only one
' reader or adapter is active at a time.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports PelviVia.LibraryClass
Imports Obredex = ObredexCommon.Obredex
Imports System.Linq
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports ObredexCommon
Imports ObredexForms
Imports DevExpress.Utils
Imports ObredexComponents
Imports DevExpress.Skins
Imports PelviVia.Library

Partial Public Class FrmArac
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Saves the maintenance record being edited. It validates the input, checks the supplier code
    ''' against CARKART and asks for confirmation. It then writes the header and all non-blank lines
    ''' in one transaction, and finally resets the editor and reloads the history grid.
    ''' </summary>
    Private Sub btnBakimKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBakimKaydet.ItemClick
        ' A txtbakimid other than blank or "0" means an existing record is loaded, so the edit
        ' permission is required; otherwise the new-record permission is.
        If Not Yetkili(If(txtbakimid.Text.Trim <> "" AndAlso txtbakimid.Text.Trim <> "0", Obredex.Yetki.Arac.Bakım_Duzenle, Obredex.Yetki.Arac.Bakım_Yeni), True) Then Return
        Try
            Dim aracId As Integer
            ' Lines need a saved vehicle, so txtid must parse to a positive integer; the exception
            ' goes to the outer catch and is shown by Msg.Hata.
            If Not Integer.TryParse(txtid.Text, aracId) OrElse aracId <= 0 Then Throw New ArgumentException("Önce araç kartını kaydediniz.")
            ' PostEditor pushes a half-typed cell value into the row; UpdateCurrentRow then
            ' validates that row, and a False result stops the save.
            GridView6.PostEditor()
            If Not GridView6.UpdateCurrentRow() Then Exit Sub
            Dim _BAKFISKM As Decimal = OndalikDeger(txtbakimkm)
            If txtbakimtar.Text.Trim = "" Then Msg.Mesaj("Lütfen Bakım Tarihi Giriniz ...", True) : txtbakimtar.Focus() : Exit Sub
            Dim say As Integer = 0
            ' Counts lines that carry anything. For example, a row with only a description counts,
            ' but a row with empty text and an amount of 0 or blank does not. A non-numeric amount
            ' makes CDec throw, and a negative one aborts.
            For a = 0 To GridView6.DataRowCount - 1
                Dim _BAKHARMASRAF As String = GridView6.GetRowCellValue(a, "BAKHARMASRAF").ToString.Trim
                Dim _BAKHARACIKLAMA As String = GridView6.GetRowCellValue(a, "BAKHARACIKLAMA").ToString.Trim
                Dim _BAKHARTUTAR As Decimal = If(GridView6.GetRowCellValue(a, "BAKHARTUTAR").ToString.Trim = "", 0, CDec(GridView6.GetRowCellValue(a, "BAKHARTUTAR").ToString.Trim))
                If _BAKHARTUTAR < 0 Then Throw New ArgumentException("Bakım tutarı eksi olamaz.")
                If _BAKHARMASRAF <> "" Or _BAKHARACIKLAMA <> "" Or _BAKHARTUTAR > 0 Then
                    say += 1
                End If
            Next
            ' With no meaningful line there is nothing to save, so the method stops before any
            ' database work.
            If say = 0 Then Msg.Mesaj("Lütfen Bakım Detaylarını Giriniz ...", True) : GridView6.Focus() : Exit Sub
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Komut As New SqlCommand
            Komut.Connection = Baglan
            If txtbakimcarkod.Text.Trim <> "" Then
                Komut.Parameters.Clear()
                ' The supplier code is optional, but if given it must exist in CARKART of the
                ' Islemler.SirketName database; otherwise the method stops before the confirmation
                ' prompt.
                Komut.CommandText = "select TOP 1 CARKOD from " & Islemler.SirketName & "..CARKART WITH(NOLOCK)
WHERE CARKOD=@pFleet1"
                Komut.Parameters.AddWithValue("@pFleet1", txtbakimcarkod.Text.Trim)
                Dim Kayit As SqlDataReader = Komut.ExecuteReader
                If Kayit.Read = True Then
                    Kayit.Close()
                Else
                    Kayit.Close()
                    Msg.Mesaj("Seçmiş Olduğunuz Firma Tabloda Kayıtlı Değil ...", True)
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Exit Sub
                End If
            End If
            ' Anything other than OK on the save prompt closes the connection and leaves without
            ' writing.
            If Msg.Sor(Msg.AskSave, False) = Windows.Forms.DialogResult.OK Then
            Else
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Exit Sub
            End If
            Dim id As Integer = 0
            ' Zero selects the insert branch. A non-numeric id makes the implicit
            ' String-to-Integer conversion throw, which the outer catch shows.
            If txtbakimid.Text.Trim = "" Or txtbakimid.Text.Trim = "0" Then
                id = 0
            Else
                id = txtbakimid.Text.Trim
            End If
            ' Everything from here until Commit runs on this transaction. Any exception lands in
            ' the inner catch, which rolls back so no partial header or line set is left behind.
            Dim tran As SqlTransaction = Baglan.BeginTransaction
            Komut.Transaction = tran
            Try
                ' Runs on the same command and transaction with the parsed vehicle id, so an
                ' exception here also rolls back before anything is written.
                AracKaydiniDogrula(Komut, aracId)
                If id > 0 Then
                    ' Editing replaces the lines wholesale: the old lines are deleted and the
                    ' current grid rows are inserted again below. The join restricts the delete to
                    ' a header that belongs to this vehicle.
                    Komut.Parameters.Clear()
                    Komut.CommandText = "DELETE H FROM " & Islemler.IKName & "..TARC_BAKHAR H INNER JOIN " & Islemler.IKName & "..TARC_BAKFIS F ON F.BAKFISID=H.BAKHARFISID WHERE F.BAKFISID=@pFleet1 AND F.BAKFISARACID=@AracId"
                    Komut.Parameters.AddWithValue("@AracId", CInt(txtid.Text))
                    Komut.Parameters.AddWithValue("@pFleet1", id.ToString.Trim)
                    Komut.ExecuteNonQuery()
                    Komut.Parameters.Clear()
                    Komut.CommandText = "update " & Islemler.IKName & "..TARC_BAKFIS SET 
BAKFISARACID=@pFleet1, BAKFISTAR=@pFleet2,
BAKFISCARKOD=@pFleet3, BAKFISCARUNVAN=@pFleet4,
BAKFISKM=@pFleet5, BAKFISACIKLAMA=@pFleet6,BAKFISEVRAKNO=@pFleet7
WHERE BAKFISID=@pFleet8 AND BAKFISARACID=@KayitArac"
                    Komut.Parameters.AddWithValue("@KayitArac", CInt(txtid.Text))
                    Komut.Parameters.AddWithValue("@pFleet1", txtid.Text.Trim)
                    Komut.Parameters.AddWithValue("@pFleet2", TarihDegeri(txtbakimtar))
                    Komut.Parameters.AddWithValue("@pFleet3", txtbakimcarkod.Text.Trim)
                    Komut.Parameters.AddWithValue("@pFleet4", txtbakimcarunvan.Text.Trim)
                    Komut.Parameters.AddWithValue("@pFleet5", OndalikDeger(txtbakimkm))
                    Komut.Parameters.AddWithValue("@pFleet6", txtbakimaciklama.Text.Trim)
                    Komut.Parameters.AddWithValue("@pFleet7", txtbakimevrakno.Text.Trim)
                    Komut.Parameters.AddWithValue("@pFleet8", id)
                    ' The WHERE also matches the vehicle, so a record id from another vehicle
                    ' updates zero rows. Anything other than exactly one row throws and rolls back
                    ' the line delete above.
                    If Komut.ExecuteNonQuery() <> 1 Then
                        Throw New InvalidOperationException("Bakım kaydı bulunamadı.")
                    End If
                Else
                    Komut.Parameters.Clear()
                    ' SCOPE_IDENTITY in the same batch returns the identity of this insert.
                    ' ExecuteScalar yields it as a Decimal, which is narrowed into id for the line
                    ' inserts.
                    Komut.CommandText = "INSERT INTO " & Islemler.IKName & "..TARC_BAKFIS(BAKFISARACID, BAKFISTAR, BAKFISCARKOD, 
BAKFISCARUNVAN, BAKFISKM, BAKFISACIKLAMA,BAKFISEVRAKNO) VALUES(@pFleet1,@pFleet2,@pFleet3,
@pFleet4,@pFleet5,@pFleet6,@pFleet7)
SELECT SCOPE_IDENTITY()"
                    Komut.Parameters.AddWithValue("@pFleet1", txtid.Text.Trim)
                    Komut.Parameters.AddWithValue("@pFleet2", TarihDegeri(txtbakimtar))
                    Komut.Parameters.AddWithValue("@pFleet3", txtbakimcarkod.Text.Trim)
                    Komut.Parameters.AddWithValue("@pFleet4", txtbakimcarunvan.Text.Trim)
                    Komut.Parameters.AddWithValue("@pFleet5", OndalikDeger(txtbakimkm))
                    Komut.Parameters.AddWithValue("@pFleet6", txtbakimaciklama.Text.Trim)
                    Komut.Parameters.AddWithValue("@pFleet7", txtbakimevrakno.Text.Trim)
                    id = Komut.ExecuteScalar()
                End If
                ' Applies the same blank-row filter as the validation loop, so the rows inserted
                ' are the ones counted there, all linked to id.
                For a = 0 To GridView6.DataRowCount - 1
                    Dim _BAKHARMASRAF As String = GridView6.GetRowCellValue(a, "BAKHARMASRAF").ToString.Trim
                    Dim _BAKHARACIKLAMA As String = GridView6.GetRowCellValue(a, "BAKHARACIKLAMA").ToString.Trim
                    Dim _BAKHARTUTAR As Decimal = If(GridView6.GetRowCellValue(a, "BAKHARTUTAR").ToString.Trim = "", 0, CDec(GridView6.GetRowCellValue(a, "BAKHARTUTAR").ToString.Trim))
                    If _BAKHARTUTAR < 0 Then Throw New ArgumentException("Bakım tutarı eksi olamaz.")
                    If _BAKHARMASRAF <> "" Or _BAKHARACIKLAMA <> "" Or _BAKHARTUTAR > 0 Then
                        Komut.Parameters.Clear()
                        Komut.CommandText = "INSERT INTO " & Islemler.IKName & "..TARC_BAKHAR(BAKHARFISID, BAKHARMASRAF, BAKHARACIKLAMA, BAKHARTUTAR)
VALUES(@pFleet1,@pFleet2,@pFleet3,@pFleet4)"
                        Komut.Parameters.AddWithValue("@pFleet1", id)
                        Komut.Parameters.AddWithValue("@pFleet2", _BAKHARMASRAF)
                        Komut.Parameters.AddWithValue("@pFleet3", _BAKHARACIKLAMA)
                        Komut.Parameters.AddWithValue("@pFleet4", _BAKHARTUTAR)
                        Komut.ExecuteNonQuery()
                    End If
                Next
                tran.Commit()
                ' The transaction is committed, so it is detached before the command is reused for
                ' the read-only refresh queries.
                Komut.Transaction = Nothing
                Try
                    ' Rebuilds the distinct expense-type list in secbakimmastip. It fills only
                    ' with the display permission, otherwise the list ends up empty; errors here
                    ' are swallowed so a committed save still reports success.
                    Komut.CommandText = "select BAKHARMASRAF from " & Islemler.IKName & "..TARC_BAKHAR GROUP BY BAKHARMASRAF ORDER BY BAKHARMASRAF"
                    Dim Adaptor3 As New SqlDataAdapter(Komut)
                    Dim Tablo3 As New DataTable
                    If Yetkili(Obredex.Yetki.Arac.Bakım_Goster, False) Then Adaptor3.Fill(Tablo3)
                    secbakimmastip.Items.Clear()
                    For i = 0 To Tablo3.Rows.Count - 1
                        secbakimmastip.Items.Add(Tablo3.Rows(i)(0).ToString.Trim)
                    Next
                Catch ex As Exception
                End Try
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                txtbakimid.Text = id.ToString.Trim
                Msg.Mesaj(Msg.Saved, False)
                txtbakimaciklama.Text = ""
                txtbakimcarkod.Text = ""
                txtbakimcarunvan.Text = ""
                txtbakimid.Text = ""
                txtbakimkm.Text = "0"
                txtbakimevrakno.Text = ""
                txtbakimtar.Text = ""
                ' WHERE 1=0 returns the TARC_BAKHAR columns with no rows, so the line grid is
                ' emptied but keeps its column layout for the next entry.
                Komut.CommandText = "SELECT * FROM " & Islemler.IKName & "..TARC_BAKHAR WHERE 1=0"
                GridDoldur(Komut, GridControl6)
                GridView6.FocusedRowHandle = 0
                Try
                    Komut.Parameters.Clear()
                    ' Reloads this vehicle's history. TOPLAM is the correlated sum of each
                    ' record's line amounts and comes back NULL for a record with no lines.
                    Komut.CommandText = "select DISTINCT BAKFISID,BAKFISTAR,BAKFISCARKOD,BAKFISCARUNVAN,BAKFISKM,BAKFISACIKLAMA,
(SELECT SUM(BAKHARTUTAR) FROM " & Islemler.IKName & "..TARC_BAKHAR AA WHERE AA.BAKHARFISID=FF.BAKFISID) AS TOPLAM from " & Islemler.IKName & "..TARC_BAKFIS FF WITH(NOLOCK) WHERE FF.BAKFISARACID=@pFleet1"
                    Komut.Parameters.AddWithValue("@pFleet1", txtid.Text.Trim)
                    GridDoldur(Komut, GridControl7)
                Catch ex As Exception
                End Try
            Catch ex As Exception
                ' A failing rollback is ignored so that Msg.Hata reports the error that caused it.
                Try
                    tran.Rollback()
                Catch
                End Try
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Hata(ex)
            End Try
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        Finally
            ' Runs on every path, including early Exit Sub; closing an already closed
            ' SqlConnection has no effect.
            YetkileriUygula()
            Baglan.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the history row the user double-clicked into the editor. The header comes from
    ''' TARC_BAKFIS and the lines from TARC_BAKHAR, ordered by BAKHARID so they appear in insertion
    ''' order.
    ''' </summary>
    Private Sub GridControl7_DoubleClick(sender As Object, e As EventArgs) Handles GridControl7.DoubleClick
        If Not Yetkili(Obredex.Yetki.Arac.Bakım_Goster, True) Then Exit Sub
        Try
            ' GetDataRow returns Nothing when no data row is focused, for example an empty grid or
            ' a group row, so nothing is loaded.
            If GridView7.GetDataRow(GridView7.FocusedRowHandle) Is Nothing Then Exit Sub
            Dim id As Integer
            ' The cell text is converted implicitly to Integer; a non-numeric value throws into
            ' the catch, which clears the editor.
            id = GridView7.GetFocusedRowCellValue("BAKFISID").ToString
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Komut As New SqlCommand
            Komut.Connection = Baglan
            Komut.Parameters.Clear()
            Komut.CommandText = "select top 1 * from " & Islemler.IKName & "..TARC_BAKFIS WITH(NOLOCK) WHERE BAKFISID=@pFleet1"
            Komut.Parameters.AddWithValue("@pFleet1", id)
            Dim Kayit As SqlDataReader = Komut.ExecuteReader
            If Kayit.Read = True Then
                txtbakimaciklama.Text = Kayit.Item("BAKFISACIKLAMA").ToString.Trim
                txtbakimcarkod.Text = Kayit.Item("BAKFISCARKOD").ToString.Trim
                txtbakimcarunvan.Text = Kayit.Item("BAKFISCARUNVAN").ToString.Trim
                txtbakimid.Text = Kayit.Item("BAKFISID").ToString.Trim
                txtbakimkm.Text = Kayit.Item("BAKFISKM").ToString.Trim
                txtbakimevrakno.Text = Kayit.Item("BAKFISEVRAKNO").ToString.Trim
                ' Converts the stored date to dd.MM.yyyy text for the date box, the same text
                ' TarihDegeri reads back on save.
                txtbakimtar.Text = CDate(Kayit.Item("BAKFISTAR").ToString.Trim).ToString("dd.MM.yyyy")
                Kayit.Close()
                Komut.Parameters.Clear()
                Komut.CommandText = "select * from " & Islemler.IKName & "..TARC_BAKHAR with(nolock) where BAKHARFISID=@pFleet1 order by BAKHARID asc"
                Komut.Parameters.AddWithValue("@pFleet1", id)
                Dim Adaptor As New SqlDataAdapter(Komut)
                Dim Tablo As New DataTable
                Adaptor.Fill(Tablo)
                ' The adapter has filled a detached DataTable, so the connection can close before
                ' the table is bound to GridControl6.
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                GridControl6.DataSource = Tablo
                GridView6.FocusedRowHandle = 0
            Else
                Kayit.Close()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Mesaj("Kayıt Bulunamadı ...", True)
                Exit Sub
            End If
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            ' On failure the editor is reset so no half-loaded record remains that a later save
            ' could write back.
            yenibakim()
            Msg.Hata(ex)
        Finally
            YetkileriUygula()
            Baglan.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Clears the header fields, with the km reset to "0", and binds an empty but column-complete
    ''' line table. If the schema query fails, it binds a DataTable without columns and shows the
    ''' error.
    ''' </summary>
    Sub yenibakim()
        Try
            txtbakimaciklama.Text = ""
            txtbakimcarkod.Text = ""
            txtbakimcarunvan.Text = ""
            txtbakimid.Text = ""
            txtbakimkm.Text = "0"
            txtbakimevrakno.Text = ""
            txtbakimtar.Text = ""
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Komut As New SqlCommand
            Komut.Connection = Baglan
            Komut.CommandText = "select * from " & Islemler.IKName & "..TARC_BAKHAR with(nolock) where 1=0"
            Dim Adaptor As New SqlDataAdapter(Komut)
            Dim Tablo As New DataTable
            Adaptor.Fill(Tablo)
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            GridControl6.DataSource = Tablo
            GridView6.FocusedRowHandle = 0
        Catch ex As Exception
            GridControl6.DataSource = New DataTable
            Msg.Hata(ex)
        Finally
            Baglan.Close()
        End Try
    End Sub

    ''' <summary>
    ''' A Nothing sender skips the permission check, so code can call this handler directly to reset
    ''' the editor.
    ''' </summary>
    Private Sub btnBakimYeni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBakimYeni.ItemClick
        If sender IsNot Nothing AndAlso Not Yetkili(Obredex.Yetki.Arac.Bakım_Yeni, True) Then Exit Sub
        Try
            ' Confirmation is asked only when a record id is loaded; otherwise the editor is
            ' simply cleared.
            If txtbakimid.Text <> "" Then
                If Msg.Sor(Msg.AskNew, False) = Windows.Forms.DialogResult.OK Then yenibakim()
            Else
                yenibakim()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the supplier box searches CARKART by a substring of code followed directly by name.
    ''' Typing "AB*12" becomes the pattern "%AB%12%". Only exactly one match fills the code and
    ''' name; zero or several matches leave the text unchanged.
    ''' </summary>
    Private Sub txtbakimcarkod_KeyDown(sender As Object, e As KeyEventArgs) Handles txtbakimcarkod.KeyDown
        Try
            ' Emptying the code also empties the name, so a stale name never remains beside a
            ' blank code.
            If txtbakimcarkod.Text = "" Then txtbakimcarunvan.Text = ""
            If e.KeyCode = Keys.Enter And txtbakimcarkod.Text.Trim <> "" Then
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim Komut As New SqlCommand
                Komut.Connection = Baglan
                Komut.Parameters.Clear()
                Komut.CommandText = "SELECT count(*) as say FROM CARKART WITH(NOLOCK) WHERE CARKOD + '' + CARUNVAN LIKE '%' + @pFleet1 + '%'"
                Komut.Parameters.AddWithValue("@pFleet1", Replace(txtbakimcarkod.Text.Trim, "*", "%"))
                Dim Kayit As Integer = 0
                Kayit = Komut.ExecuteScalar
                If Kayit > 1 Or Kayit = 0 Then
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Else
                    Komut.Parameters.Clear()
                    Komut.CommandText = "SELECT top 1 CARKOD,CARUNVAN FROM CARKART WITH(NOLOCK) WHERE CARKOD + '' + CARUNVAN LIKE '%' + @pFleet1 + '%'"
                    Komut.Parameters.AddWithValue("@pFleet1", Replace(txtbakimcarkod.Text.Trim, "*", "%"))
                    Dim Kayit2 As SqlDataReader = Komut.ExecuteReader
                    If Kayit2.Read = True Then
                        txtbakimcarkod.Text = Kayit2.Item("CARKOD").ToString.Trim
                        txtbakimcarunvan.Text = Kayit2.Item("CARUNVAN").ToString.Trim
                        Kayit2.Close()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Else
                        Kayit2.Close()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    End If
                End If
            End If
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        Finally
            Baglan.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The button runs the same lookup as Enter by passing a synthetic Enter key event.
    ''' </summary>
    Private Sub txtbakimcarkod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtbakimcarkod.ButtonClick
        Try
            txtbakimcarkod_KeyDown(txtbakimcarkod, New KeyEventArgs(Keys.Enter))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the personnel list as a modal dialog and copies the Aciklama of the first returned
    ''' entry into txtcezasurucu; cancel or an empty result leaves the box unchanged.
    ''' </summary>
    Private Sub txtcezasurucu_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtcezasurucu.ButtonClick
        Try
            Using rapor As New FrmPersonelList(True)
                If rapor.ShowDialog(Me) = DialogResult.OK AndAlso rapor.Result.Count > 0 Then
                    txtcezasurucu.Text = rapor.Result(0).Aciklama
                End If
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the loaded maintenance record. With no id, or "0", it does nothing and shows no
    ''' message.
    ''' </summary>
    Private Sub btnBakimSil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBakimSil.ItemClick
        If Not Yetkili(Obredex.Yetki.Arac.Bakım_Sil, True) Then Exit Sub
        Try
            If txtbakimid.Text.Trim = "" Or txtbakimid.Text.Trim = "0" Then
            Else
                If Msg.Sor(Msg.AskDelete, True) = Windows.Forms.DialogResult.OK Then
                Else
                    Exit Sub
                End If
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim Komut As New SqlCommand
                Komut.Connection = Baglan
                Komut.Parameters.Clear()
                ' Runs as one batch under XACT_ABORT, so an error in either statement rolls back
                ' both. Lines go first, then the header, and both deletes match the vehicle id as
                ' well as the record id.
                Komut.CommandText = "SET XACT_ABORT ON; BEGIN TRANSACTION;
DELETE H FROM " & Islemler.IKName & "..TARC_BAKHAR H INNER JOIN " & Islemler.IKName & "..TARC_BAKFIS F ON F.BAKFISID=H.BAKHARFISID WHERE F.BAKFISID=@pFleet1 AND F.BAKFISARACID=@AracId;
DELETE FROM " & Islemler.IKName & "..TARC_BAKFIS WHERE BAKFISID=@pFleet2 AND BAKFISARACID=@AracId; COMMIT TRANSACTION"
                Komut.Parameters.AddWithValue("@AracId", CInt(txtid.Text))
                Komut.Parameters.AddWithValue("@pFleet1", txtbakimid.Text.Trim)
                Komut.Parameters.AddWithValue("@pFleet2", txtbakimid.Text.Trim)
                Komut.ExecuteNonQuery()
                Try
                    txtbakimid.Text = ""
                    txtbakimkm.Text = "0"
                    txtbakimtar.Text = ""
                    txtbakimevrakno.Text = ""
                    txtbakimcarunvan.Text = ""
                    txtbakimcarkod.Text = ""
                    txtbakimaciklama.Text = ""
                    ' After deleting, the editor is reset and both grids are requeried. Without
                    ' the display permission they are bound to DataTables with no columns, and
                    ' refresh errors are ignored because the delete has already committed.
                    Komut.CommandText = "select * from " & Islemler.IKName & "..TARC_BAKHAR WHERE 1=0"
                    Dim Adaptor2 As New SqlDataAdapter(Komut)
                    Dim Tablo2 As New DataTable
                    If Yetkili(Obredex.Yetki.Arac.Bakım_Goster, False) Then Adaptor2.Fill(Tablo2)
                    GridControl6.DataSource = Tablo2
                    GridView6.FocusedRowHandle = 0
                    Komut.Parameters.Clear()
                    Komut.CommandText = "select DISTINCT BAKFISID,BAKFISTAR,BAKFISCARKOD,BAKFISCARUNVAN,BAKFISKM,BAKFISACIKLAMA,
(SELECT SUM(BAKHARTUTAR) FROM " & Islemler.IKName & "..TARC_BAKHAR AA WHERE AA.BAKHARFISID=FF.BAKFISID) AS TOPLAM from " & Islemler.IKName & "..TARC_BAKFIS FF WITH(NOLOCK) WHERE FF.BAKFISARACID=@pFleet1"
                    Komut.Parameters.AddWithValue("@pFleet1", txtid.Text.Trim)
                    Dim Adaptor3 As New SqlDataAdapter(Komut)
                    Dim Tablo3 As New DataTable
                    If Yetkili(Obredex.Yetki.Arac.Bakım_Goster, False) Then Adaptor3.Fill(Tablo3)
                    GridControl7.DataSource = Tablo3
                Catch ex As Exception
                End Try
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Mesaj(Msg.Deleted, False)
            End If
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Msg.Hata(ex)
        Finally
            Baglan.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Clicks on all four buttons end here with no action.
    ''' </summary>
    Private Sub BarLargeButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarLargeButtonItem1.ItemClick, BarLargeButtonItem2.ItemClick, BarLargeButtonItem3.ItemClick, BarLargeButtonItem4.ItemClick
    End Sub

End Class

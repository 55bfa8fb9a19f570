' Holds the vehicle form's handlers for default insurance dates, vehicle deletion, the tax-payment
' and driver fields, toolbar state and the inspection records listed in GridControl5. txtid holds
' the loaded vehicle's id and txttuvid the loaded inspection's id; a blank inspection id means the
' next save inserts, and any other value means it updates. Database work goes through the
' form-level Baglan connection, which each handler reopens and closes itself. Inspections move in
' a cycle: a grid double-click loads a row into the editors, save or delete writes to TARC_TUV,
' then the grid is reloaded for the same vehicle.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports ObredexCommon.Obredex.Editors
Imports System.Data.SqlClient
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.SqlIslemleri
Imports System.Drawing.Text
Imports DevExpress.XtraGrid.Views.Base
Imports System.ComponentModel
Imports ObredexDemirbasForms
Imports ObredexComponents
Imports ObredexCommon.Obredex

Partial Public Class FrmArac
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fills the insurance end date with the start date plus one year, but only while the end box
    ''' is blank, so a date the user already typed is never overwritten. A start on February 29
    ''' gives February 28 of the next year, because AddYears clamps to the month's last day.
    ''' </summary>
    Private Sub txtsigortabaslangic_EditValueChanged(sender As Object, e As EventArgs) Handles txtsigortabaslangic.EditValueChanged
        If txtsigortabaslangic.EditValue IsNot Nothing Then
            If txtsigortabaslangic.Text <> "" Then
                If txtsigortabitis.Text = "" Then
                    txtsigortabitis.EditValue = txtsigortabaslangic.DateTime.Date.AddYears(1)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The checks run in order: the vehicle row, then trips, then five history tables, then the
    ''' deletes. All of it runs in one serializable transaction. Any exception before Commit leaves
    ''' the Using block without committing, so the transaction is rolled back, including the picture
    ''' deletion.
    ''' </summary>
    Private Sub BarButtonItem18_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSil.ItemClick
        If Not Yetkili(ObredexCommon.Obredex.Yetki.Arac.Silme, True) Then Exit Sub
        Try
            Dim AracId As Integer
            If Integer.TryParse(txtid.Text, AracId) = False OrElse AracId <= 0 Then Exit Sub
            If Msg.Sor(Msg.AskDelete) = Windows.Forms.DialogResult.OK = False Then Exit Sub
            ' An open connection is closed first so that Open cannot fail on an already-open
            ' connection.
            If Baglan.State <> ConnectionState.Closed Then Baglan.Close()
            Baglan.Open()
            Using Transaction = Baglan.BeginTransaction(IsolationLevel.Serializable)
                Using Command As New SqlCommand With {.Connection = Baglan, .Transaction = Transaction}
                    Command.Parameters.AddWithValue("@Id", AracId)
                    ' UPDLOCK with HOLDLOCK keeps the vehicle row and the scanned ranges locked
                    ' until commit, so no trip or history row can be added between these checks
                    ' and the delete.
                    Command.CommandText = "SELECT PLAKA FROM " & ObredexCommon.Islemler.IKName & "..TARC_BILGILERI WITH(UPDLOCK,HOLDLOCK) WHERE ARACID=@Id"
                    ' A missing row gives Nothing, which Convert.ToString turns into an empty
                    ' string, so a vehicle already deleted elsewhere ends up in the not-found
                    ' error.
                    Dim ArazPlaka As String = Convert.ToString(Command.ExecuteScalar()).Trim
                    If ArazPlaka = "" Then
                        Throw New InvalidOperationException("Araç kaydı bulunamadı.")
                    End If
                    Command.Parameters.AddWithValue("@Plaka", ArazPlaka)
                    ' Trips point to the vehicle by plate, not by id. Both sides are forced to the
                    ' database default collation so that the comparison cannot fail on a collation
                    ' conflict between columns.
                    Command.CommandText = "SELECT COUNT(*) FROM " & ObredexCommon.Islemler.IKName & "..TARC_SEFER WITH(UPDLOCK,HOLDLOCK) WHERE ARACPLAKA COLLATE DATABASE_DEFAULT=@Plaka COLLATE DATABASE_DEFAULT"
                    If CInt(Command.ExecuteScalar()) > 0 Then
                        Throw New InvalidOperationException("Sefer geçmişi bulunan araç silinemez. Araç durumunu güncelleyebilirsiniz.")
                    End If
                    Dim ReferansSayisi As Integer = 0

                    ' Each entry is "table|id column", split on the pipe to build one COUNT query.
                    ' The counts are added up: for example, 2 insurance rows plus 1 fine gives 3,
                    ' and the delete is refused.
                    For Each Referans In {"TARC_SIGORTA|ARACID", "TARC_MTV|ARACID", "TARC_CEZA|ARAC_ID", "TARC_TUV|TUVARACID", "TARC_BAKFIS|BAKFISARACID"}
                        Dim Parcalar = Referans.Split("|"c)
                        Command.CommandText = "SELECT COUNT(*) FROM " & ObredexCommon.Islemler.IKName & ".." & Parcalar(0) & " WITH(UPDLOCK,HOLDLOCK) WHERE " & Parcalar(1) & "=@Id"
                        ReferansSayisi += CInt(Command.ExecuteScalar())
                    Next

                    If ReferansSayisi > 0 Then
                        Throw New InvalidOperationException("İşlem geçmişi bulunan araç silinemez. Araç durumunu güncelleyebilirsiniz.")
                    End If
                    ' Only type-1 pictures for this vehicle's module and topic are removed. The
                    ' command keeps all earlier parameters, so @Id is still bound here, and @Modul
                    ' and @Konu are added before the statement runs.
                    Command.CommandText = "DELETE FROM " & ObredexCommon.Islemler.SirketName & "..RESIMLER WHERE RESIMREFNO=@Id AND RESIMMODUL=@Modul AND RESIMKONU=@Konu AND RESIMTIP=1"
                    Command.Parameters.AddWithValue("@Modul", CInt(Enums.Moduller.Arac))
                    Command.Parameters.AddWithValue("@Konu", CInt(Enums.AracKonu.Arac))
                    Command.ExecuteNonQuery()
                    Command.CommandText = "DELETE FROM " & ObredexCommon.Islemler.IKName & "..TARC_BILGILERI WHERE ARACID=@Id"
                    ' Any affected count other than 1 throws, which rolls back the picture delete
                    ' as well.
                    If Command.ExecuteNonQuery() <> 1 Then
                        Throw New InvalidOperationException("Araç kaydı bulunamadı.")
                    End If
                End Using
                ' Runs after the command is disposed but still inside the transaction's Using
                ' block.
                Transaction.Commit()
            End Using
            Baglan.Close()
            ' Runs only after a successful commit, so a failed delete leaves the form's contents
            ' in place.
            YeniArac()
            Msg.Mesaj(Msg.Deleted)
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            Baglan.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The payment-type editor and its label are usable only while the paid box is checked.
    ''' </summary>
    Private Sub chkmtvodendi_CheckedChanged(sender As Object, e As EventArgs) Handles chkmtvodendi.CheckedChanged
        Try
            If chkmtvodendi.Checked = True Then
                LabelControl45.Enabled = True
                txtmtvodemetip.Enabled = True
            Else
                LabelControl45.Enabled = False
                txtmtvodemetip.Enabled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the HR form modally in new-person mode. After it closes, the driver text is filled
    ''' only if that form ends with a positive file number. The name is first and last name trimmed
    ''' and joined by one space, so " A " and "B" become "A B".
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            Using Islem As New FrmInsanKaynaklari
                Islem.YeniPersonel()
                Islem.ShowDialog(Me)
                Dim PersonelId As Integer
                If Integer.TryParse(Islem.txtDosyaNumarasi.Text, PersonelId) AndAlso PersonelId > 0 Then
                    txtcezasurucu.Text = (Islem.txtAdi.Text.Trim & " " & Islem.txtSoyadi.Text.Trim).Trim
                End If
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' The fault-record, delete and print buttons follow whether a vehicle id is loaded, so those
    ''' handlers see a non-blank txtid.
    ''' </summary>
    Private Sub txtid_TextChanged(sender As Object, e As EventArgs) Handles txtid.TextChanged
        Try
            If txtid.Text.Trim <> "" Then
                BarButtonItem20.Enabled = True
                btnSil.Enabled = True
                btnYazdir.Enabled = True
            Else
                BarButtonItem20.Enabled = False
                btnSil.Enabled = False
                btnYazdir.Enabled = False
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem20_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem20.ItemClick
        If Not Yetkili(ObredexCommon.Obredex.Yetki.Arac.ArizaKaydi, True) Then Exit Sub
        Try
            ' CInt fails on non-numeric text; the error is then shown through Msg.Hata.
            Dim kayitac As New FrmAracKayitBil(CInt(txtid.Text.Trim), False)
            kayitac.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The permission needed depends on the mode: a blank or "0" inspection id needs add
    ''' permission, because the save then inserts, and any other id needs update permission.
    ''' </summary>
    Private Sub btnMuayeneKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMuayeneKaydet.ItemClick
        Dim MuayeneYetki As ObredexCommon.Obredex.Yetki.Arac
        If txttuvid.Text.Trim = "" OrElse txttuvid.Text.Trim = "0" Then
            MuayeneYetki = ObredexCommon.Obredex.Yetki.Arac.MuayeneEkle
        Else
            MuayeneYetki = ObredexCommon.Obredex.Yetki.Arac.MuayeneGuncelle
        End If
        If Not Yetkili(MuayeneYetki, True) Then Exit Sub
        Dim t As SqlTransaction = Nothing
        Try
            Dim AracId As Integer
            If Integer.TryParse(txtid.Text, AracId) = False OrElse AracId <= 0 Then
                Throw New ArgumentException("Önce araç kartını kaydediniz.")
            End If
            ' Validation stops at the first failure and focuses that editor. The dates must both
            ' be set with end not before start, so an end one day before the start is rejected,
            ' and the amount must be above zero.
            If txttuvtar.Text.Trim = "" OrElse txttuvtar.EditValue Is Nothing Then
                Msg.Mesaj("Lütfen Muayene Tarihi Giriniz ...", True)
                txttuvtar.Focus()
                Exit Sub
            ElseIf txttuvbitistar.Text.Trim = "" Or txttuvbitistar.EditValue Is Nothing Then
                Msg.Mesaj("Lütfen Muayene Bitiş Tarihini Giriniz ...", True)
                txttuvbitistar.Focus()
                Exit Sub
            ElseIf TarihDegeri(txttuvbitistar) < TarihDegeri(txttuvtar) Then
                Msg.Mesaj("Belirtilen Muayene Bitiş Tarihi Başlangıç Tarihinden Küçük Olmamaz...", True)
                txttuvbitistar.Focus()
                Exit Sub
            ElseIf OndalikDeger(txttuvtutar) <= 0D Then
                Msg.Mesaj("Lütfen Tutar Bilgisi Giriniz ...", True)
                txttuvtutar.Focus()
                Exit Sub
            End If
            If Msg.Sor(Msg.AskSave) = Windows.Forms.DialogResult.OK = False Then Exit Sub
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim KomutLocal As New SqlCommand
            t = Baglan.BeginTransaction()
            KomutLocal.Connection = Baglan
            KomutLocal.Transaction = t
            ' Runs inside the transaction before any write. An exception there skips the insert or
            ' update, and the Finally block disposes the uncommitted transaction.
            AracKaydiniDogrula(KomutLocal, AracId)
            Dim RefId As Integer = 0
            If txttuvid.Text.Trim = "" Then
                RefId = 0
            Else
                RefId = CInt(txttuvid.Text.Trim)
            End If
            If RefId = 0 Then
                KomutLocal.Parameters.Clear()
                ' The trailing scope_identity() returns the new TUVID from this same scope, and
                ' ExecuteScalar reads it for RefId.
                KomutLocal.CommandText = "INSERT INTO " & ObredexCommon.Islemler.IKName & "..TARC_TUV(TUVARACID,TUVTAR,TUVBITTAR,TUVTUTAR,TUVKUSUR,TUVSONUC)
VALUES(@pFleet1,@pFleet2,@pFleet3,@pFleet4,
@pFleet5,@pFleet6)
select scope_identity()"
                ' The vehicle id is sent as trimmed text; SQL Server converts it to the column
                ' type.
                KomutLocal.Parameters.AddWithValue("@pFleet1", txtid.Text.Trim)
                KomutLocal.Parameters.AddWithValue("@pFleet2", TarihDegeri(txttuvtar))
                KomutLocal.Parameters.AddWithValue("@pFleet3", TarihDegeri(txttuvbitistar))
                KomutLocal.Parameters.AddWithValue("@pFleet4", OndalikDeger(txttuvtutar))
                KomutLocal.Parameters.AddWithValue("@pFleet5", txttuvkusur.Text.Trim)
                KomutLocal.Parameters.AddWithValue("@pFleet6", txttuvsonuc.Text.Trim)
                RefId = CInt(KomutLocal.ExecuteScalar())
            Else
                KomutLocal.Parameters.Clear()
                ' The WHERE clause matches both the inspection id and the vehicle id, so a loaded
                ' id that belongs to another vehicle updates nothing and triggers the error below.
                KomutLocal.CommandText = "UPDATE " & ObredexCommon.Islemler.IKName & "..TARC_TUV
SET TUVARACID=@pFleet1,
TUVTAR=@pFleet2,TUVBITTAR=@pFleet3,
TUVTUTAR=@pFleet4,TUVKUSUR=@pFleet5,TUVSONUC=@pFleet6
WHERE TUVID=@pFleet7 AND TUVARACID=@pFleet1"
                KomutLocal.Parameters.AddWithValue("@pFleet1", txtid.Text.Trim)
                KomutLocal.Parameters.AddWithValue("@pFleet2", TarihDegeri(txttuvtar))
                KomutLocal.Parameters.AddWithValue("@pFleet3", TarihDegeri(txttuvbitistar))
                KomutLocal.Parameters.AddWithValue("@pFleet4", OndalikDeger(txttuvtutar))
                KomutLocal.Parameters.AddWithValue("@pFleet5", txttuvkusur.Text.Trim)
                KomutLocal.Parameters.AddWithValue("@pFleet6", txttuvsonuc.Text.Trim)
                KomutLocal.Parameters.AddWithValue("@pFleet7", RefId)
                If KomutLocal.ExecuteNonQuery() <> 1 Then
                    Throw New InvalidOperationException("Muayene Kaydı Bulunamadı. Listeyi Yenileyiniz ...")
                End If
            End If
            ' Commits before the grid reload. The command is then detached from the finished
            ' transaction so the SELECT runs on the plain connection.
            t.Commit()
            KomutLocal.Transaction = Nothing
            ' The stored id is written back, so pressing save again updates this record instead of
            ' inserting a duplicate.
            txttuvid.Text = RefId.ToString.Trim
            ' Reload errors are swallowed so that the saved message still appears. Without view
            ' permission the grid is bound to an empty table.
            Try
                KomutLocal.Parameters.Clear()
                KomutLocal.CommandText = "SELECT * FROM " & ObredexCommon.Islemler.IKName & "..TARC_TUV WHERE TUVARACID=@pFleet1 ORDER BY TUVTAR DESC"
                KomutLocal.Parameters.AddWithValue("@pFleet1", txtid.Text.Trim)
                Dim da As New SqlDataAdapter(KomutLocal)
                Dim dt As New DataTable
                If Yetkili(ObredexCommon.Obredex.Yetki.Arac.MuayeneGoruntule, False) Then
                    da.Fill(dt)
                End If
                GridControl5.DataSource = dt
            Catch ex As Exception
            End Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Mesaj(Msg.Saved)
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        Finally
            ' Disposing a transaction that was never committed rolls it back. Closing an already
            ' closed connection does nothing, so the repeated Close calls are harmless.
            If t IsNot Nothing Then t.Dispose()
            YetkileriUygula()
            Baglan.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Clears every inspection editor. The blank id switches the next save to insert mode, and the
    ''' amount goes back to zero.
    ''' </summary>
    Sub yenimuayene()
        Try
            txttuvid.Text = ""
            txttuvbitistar.Text = ""
            txttuvkusur.Text = ""
            txttuvsonuc.Text = ""
            txttuvtar.Text = ""
            txttuvtutar.EditValue = 0D
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnMuayeneYeni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMuayeneYeni.ItemClick
        ' A Nothing sender skips the permission prompt, which lets code call this handler
        ' directly. The user is asked to confirm only when an inspection is loaded.
        If sender IsNot Nothing AndAlso Not Yetkili(ObredexCommon.Obredex.Yetki.Arac.MuayeneEkle, True) Then Exit Sub
        Try
            If txttuvid.Text <> "" Then
                If Msg.Sor(Msg.AskNew) = Windows.Forms.DialogResult.OK = False Then Exit Sub
            End If
            yenimuayene()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnMuayeneSil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMuayeneSil.ItemClick
        If Not Yetkili(ObredexCommon.Obredex.Yetki.Arac.MuayeneSil, True) Then Exit Sub
        Try
            If txttuvid.Text.Trim = "" Then
                Msg.Mesaj("Silinecek Kayıt Bulunamadı ...", True)
                Exit Sub
            ElseIf Msg.Sor(Msg.AskDelete, True) = System.Windows.Forms.DialogResult.OK = False Then
                Exit Sub
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            ' Uses the shared form-level command, so stale parameters from earlier use are cleared
            ' first.
            komut.Parameters.Clear()
            ' A single statement with no transaction. Both ids must match, and any count other
            ' than 1 throws, for example when another user already deleted the row.
            komut.CommandText = "delete from " & ObredexCommon.Islemler.IKName & "..TARC_TUV WHERE TUVID=@pFleet1 AND TUVARACID=@KayitArac"
            komut.Connection = Baglan
            komut.Parameters.AddWithValue("@KayitArac", CInt(txtid.Text))
            komut.Parameters.AddWithValue("@pFleet1", txttuvid.Text.Trim)
            If komut.ExecuteNonQuery() <> 1 Then
                Throw New InvalidOperationException("Muayene kaydı bulunamadı; listeyi yenileyiniz.")
            End If
            ' Resets the editors in the same way as yenimuayene, so a later save inserts.
            txttuvbitistar.Text = ""
            txttuvid.Text = ""
            txttuvkusur.Text = ""
            txttuvsonuc.Text = ""
            txttuvtar.Text = ""
            txttuvtutar.EditValue = 0D
            ' The reload runs as on save: failures are ignored and the table stays empty without
            ' view permission.
            Try
                komut.Parameters.Clear()
                komut.CommandText = "select * from " & ObredexCommon.Islemler.IKName & "..TARC_TUV WHERE TUVARACID=@pFleet1 ORDER BY TUVTAR DESC"
                komut.Parameters.AddWithValue("@pFleet1", txtid.Text.Trim)
                Dim da As New SqlDataAdapter(komut)
                Dim dt As New DataTable
                If Yetkili(ObredexCommon.Obredex.Yetki.Arac.MuayeneGoruntule, False) Then da.Fill(dt)
                GridControl5.DataSource = dt
            Catch ex As Exception
            End Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Mesaj(Msg.Deleted)
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        Finally
            Baglan.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Numbers the data rows from 1 in the row indicator, so row handle 0 shows "1". Negative
    ''' handles, such as group rows, keep their default indicator. Drawing errors are swallowed so
    ''' that painting goes on.
    ''' </summary>
    Public Sub İndicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView1.CustomDrawRowIndicator, GridView2.CustomDrawRowIndicator, GridView3.CustomDrawRowIndicator, GridView4.CustomDrawRowIndicator, GridView5.CustomDrawRowIndicator, GridView7.CustomDrawRowIndicator
        Try
            Dim grd As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
                e.Info.DisplayText = (e.RowHandle + 1).ToString
                e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Loads the focused inspection into the editors. The method returns when no data row is
    ''' focused, such as on an empty grid or a group row.
    ''' </summary>
    Private Sub GridControl5_DoubleClick(sender As Object, e As EventArgs) Handles GridControl5.DoubleClick
        If Not Yetkili(ObredexCommon.Obredex.Yetki.Arac.MuayeneGoruntule, True) Then Exit Sub
        Try
            If GridView5.GetDataRow(GridView5.FocusedRowHandle) Is Nothing Then Exit Sub
            If GridView5.FocusedRowHandle >= 0 Then
                ' Dates are written as dd.MM.yyyy text. A null date or amount makes CDate or CDec
                ' throw, and the error is then reported.
                txttuvbitistar.Text = CDate(GridView5.GetFocusedRowCellValue("TUVBITTAR")).ToString("dd.MM.yyyy")
                txttuvtar.Text = CDate(GridView5.GetFocusedRowCellValue("TUVTAR")).ToString("dd.MM.yyyy")
                txttuvkusur.Text = GridView5.GetFocusedRowCellValue("TUVKUSUR").ToString.Trim
                txttuvsonuc.Text = GridView5.GetFocusedRowCellValue("TUVSONUC").ToString.Trim
                txttuvtutar.EditValue = CDec(GridView5.GetFocusedRowCellValue("TUVTUTAR"))
                ' The id is set last. With it filled, a later save becomes an update of this row.
                txttuvid.Text = GridView5.GetFocusedRowCellValue("TUVID").ToString.Trim
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            ' Also runs after the early Exit Sub inside the Try, so permissions are reapplied
            ' whenever the load is attempted.
            YetkileriUygula()
        End Try
    End Sub

End Class

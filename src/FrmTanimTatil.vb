' Maintains the holiday definitions in TIK_TATILTANIM, in the database named by Islemler.IKName,
' through a grid of all rows and a set of editors for one record. Opening a row copies it,
' including its TATSURUM version bytes, into the editors and the form fields. Kaydet builds a
' TatilBilgisi and passes it through Dogrula and KaydiKaydet, and SilTik calls KaydiSil. Both
' writes run in a serializable transaction that compares the stored version with the one loaded,
' so a concurrent edit ends in DBConcurrencyException. Yukleniyor, Hazir and Degisti decide
' whether editor events count as unsaved user changes that Vazgec must confirm before discarding.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Views

Public Class FrmTanimTatil
    Inherits XtraForm

    ''' <summary>
    ''' A single connection is shared by every query; each write method opens and closes it itself,
    ''' and Kapandi disposes it when the form closes.
    ''' </summary>
    Private ReadOnly Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
    Private ReadOnly Msg As New Messages(Islemler.ApplicationName)
    Private ReadOnly Yetki As New ObredexCommon.Obredex.Yetki.Controls(Islemler.KulInfo.KULYETKIKOD, Islemler.Command)
    ''' <summary>
    ''' Id is 0 while the editors hold a new record; otherwise it is the TATID of the record that
    ''' was opened.
    ''' </summary>
    Private Id As Integer
    ''' <summary>
    ''' Surum holds the TATSURUM bytes read when the record was opened, and SurumuDogrula compares
    ''' them on save or delete.
    ''' </summary>
    Private Surum() As Byte
    ''' <summary>
    ''' Yukleniyor is true while code fills the editors, so BilgiDegisti ignores the change events
    ''' this raises.
    ''' </summary>
    Private Yukleniyor As Boolean
    ''' <summary>
    ''' Hazir becomes true only when Yukle finishes without error, and every handler does nothing
    ''' until then.
    ''' </summary>
    Private Hazir As Boolean
    Private Degisti As Boolean
    ''' <summary>
    ''' KayitDegisti is set after any successful save or delete and is never reset here, so the
    ''' form's caller can tell that the data changed.
    ''' </summary>
    Public Property KayitDegisti As Boolean

    ''' <summary>
    ''' These numbers are stored in TATHESAPTURU and also serve as item indexes of txtTur in both
    ''' directions, so txtTur's item order must match them.
    ''' </summary>
    Public Enum TatilHesapTuru As Integer
        YalnizHak = 0
        HakVeCalisma = 1
        YalnizCalisma = 2
        CalistiysaHakVeCalisma = 3
    End Enum

    ''' <summary>
    ''' TatilBilgisi carries one record from the editors through Dogrula into KaydiKaydet.
    ''' </summary>
    Friend Class TatilBilgisi
        Public Id As Integer
        Public HakDakika As Integer
        Public Ad As String
        Public KisaAd As String
        Public Alan As FrmTanimCalismaSaatleri.PuantajBordroAlani
        Public Tur As TatilHesapTuru
        Public Gun As Boolean
        Public Aktif As Boolean
        Public Surum() As Byte
    End Class

    Public Sub New()
        InitializeComponent()
        Dim view As New Grid(viewTatil)
        view.ListeAyar(40, True)
        ' Records are edited only through the side editors, and the grid shows only its designed
        ' columns.
        viewTatil.OptionsBehavior.Editable = False
        viewTatil.OptionsBehavior.AutoPopulateColumns = False
    End Sub

    ''' <summary>
    ''' Db bracket-quotes the database name and doubles any "]" in it, so the name cannot close the
    ''' bracket early: a]b becomes [a]]b]. It throws when no name is set, so no query runs against
    ''' an unnamed database.
    ''' </summary>
    Private Shared Function Db() As String
        If String.IsNullOrWhiteSpace(Islemler.IKName) Then Throw New ArgumentException("IK veritabanı seçilmemiş.")
        Return "[" & Islemler.IKName.Replace("]", "]]") & "]"
    End Function

    ''' <summary>
    ''' Dogrula trims the names in place, and the concatenation turns Nothing into an empty string.
    ''' The limits match the parameter sizes, 100 and 20, and HakDakika must stay within one day, so
    ''' 1440 passes and 1441 fails. IsDefined rejects numbers cast into either enum that have no
    ''' member.
    ''' </summary>
    Friend Shared Sub Dogrula(b As TatilBilgisi)
        If b Is Nothing OrElse b.Id < 0 Then Throw New ArgumentException("Tatil tanımı geçersiz.")
        b.Ad = (b.Ad & "").Trim()
        b.KisaAd = (b.KisaAd & "").Trim()
        If b.Ad = "" OrElse b.Ad.Length > 100 OrElse b.KisaAd.Length > 20 Then Throw New ArgumentException("Tatil adı zorunludur (100 karakter). Kısa ad en fazla 20 karakter olabilir.")
        If b.HakDakika < 0 OrElse b.HakDakika > 1440 Then Throw New ArgumentException("Hak edilen süre 00:00 ile 24:00 arasında olmalıdır.")
        If Not [Enum].IsDefined(GetType(FrmTanimCalismaSaatleri.PuantajBordroAlani), b.Alan) OrElse Not [Enum].IsDefined(GetType(TatilHesapTuru), b.Tur) Then Throw New ArgumentException("Bordro alanını ve hesaplama türünü seçiniz.")
    End Sub

    ''' <summary>
    ''' KaydiKaydet returns the record's id, which is new for an insert and unchanged for an update.
    ''' The permission check and validation come before the connection is opened.
    ''' </summary>
    Friend Function KaydiKaydet(b As TatilBilgisi) As Integer
        If Not Yetki.Personel(ObredexCommon.Obredex.Yetki.Personel.Tanimlamalar, False) Then Throw New UnauthorizedAccessException("Tanım yetkiniz bulunmuyor.")
        Dogrula(b)
        Baglan.Open()
        Try
            ' Serializable isolation together with UPDLOCK,HOLDLOCK keeps the version check and
            ' the name-uniqueness count true until commit, so two users cannot both save the same
            ' name.
            Using tran = Baglan.BeginTransaction(IsolationLevel.Serializable)
                Using cmd As New SqlCommand With {.Connection = Baglan, .Transaction = tran}
                    If b.Id > 0 Then SurumuDogrula(cmd, b.Id, b.Surum)
                    ' SurumuDogrula leaves its @id parameter in the collection, so it is cleared
                    ' before @id is added again.
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@id", SqlDbType.Int).Value = b.Id
                    cmd.Parameters.Add("@ad", SqlDbType.NVarChar, 100).Value = b.Ad
                    ' The row being saved is excluded from the count, and both sides use the
                    ' database default collation so the comparison does not depend on the column's
                    ' own collation.
                    cmd.CommandText = "SELECT COUNT(*) FROM " & Db() & "..TIK_TATILTANIM WITH(UPDLOCK,HOLDLOCK) WHERE TATID<>@id AND TATADI COLLATE DATABASE_DEFAULT=@ad COLLATE DATABASE_DEFAULT"
                    If CInt(cmd.ExecuteScalar()) > 0 Then Throw New ArgumentException("Bu tatil adı zaten kullanılıyor.")
                    cmd.Parameters.Add("@kisa", SqlDbType.NVarChar, 20).Value = b.KisaAd
                    cmd.Parameters.Add("@hak", SqlDbType.Int).Value = b.HakDakika
                    cmd.Parameters.Add("@alan", SqlDbType.TinyInt).Value = CInt(b.Alan)
                    cmd.Parameters.Add("@tur", SqlDbType.TinyInt).Value = CInt(b.Tur)
                    cmd.Parameters.Add("@gun", SqlDbType.Bit).Value = b.Gun
                    cmd.Parameters.Add("@aktif", SqlDbType.Bit).Value = b.Aktif
                    ' The insert returns SCOPE_IDENTITY as int through ExecuteScalar, while the
                    ' update must affect exactly one row.
                    cmd.CommandText = If(b.Id = 0, "INSERT INTO " & Db() & "..TIK_TATILTANIM(TATADI,TATKISAAD,TATHAKDAKIKA,TATALAN,TATGUN,TATHESAPTURU,TATAKTIF) VALUES(@ad,@kisa,@hak,@alan,@gun,@tur,@aktif); SELECT CONVERT(int,SCOPE_IDENTITY());", "UPDATE " & Db() & "..TIK_TATILTANIM SET TATADI=@ad,TATKISAAD=@kisa,TATHAKDAKIKA=@hak,TATALAN=@alan,TATGUN=@gun,TATHESAPTURU=@tur,TATAKTIF=@aktif WHERE TATID=@id")
                    Dim yeniId = b.Id
                    If yeniId = 0 Then
                        yeniId = CInt(cmd.ExecuteScalar())
                    ElseIf cmd.ExecuteNonQuery() <> 1 Then
                        Throw New DBConcurrencyException("Tatil güncellenemedi.")
                    End If
                    ' If anything throws before this Commit, disposing the transaction rolls it
                    ' back.
                    tran.Commit()
                    Return yeniId
                End Using
            End Using
        Finally
            ' The connection is closed even after a failure, so the next Open on the shared
            ' connection succeeds.
            Baglan.Close()
        End Try
    End Function

    Private Shared Sub SurumuDogrula(cmd As SqlCommand, tatilId As Integer, tatilSurum() As Byte)
        cmd.Parameters.Clear()
        cmd.Parameters.Add("@id", SqlDbType.Int).Value = tatilId
        cmd.CommandText = "SELECT TATSURUM FROM " & Db() & "..TIK_TATILTANIM WITH(UPDLOCK,HOLDLOCK) WHERE TATID=@id"
        Dim o = TryCast(cmd.ExecuteScalar(), Byte())
        If o Is Nothing OrElse tatilSurum Is Nothing OrElse Not o.SequenceEqual(tatilSurum) Then Throw New DBConcurrencyException("Tatil başka kullanıcı tarafından değiştirilmiş veya silinmiş. Listeden yeniden açınız.")
    End Sub

    ''' <summary>
    ''' KaydiSil refuses to delete a holiday that a yearly plan or a saved timesheet still uses; the
    ''' message suggests making it passive instead. Those counts run in the same transaction after
    ''' the version check.
    ''' </summary>
    Friend Sub KaydiSil(tatilId As Integer, tatilSurum() As Byte)
        If Not Yetki.Personel(ObredexCommon.Obredex.Yetki.Personel.Tanimlamalar, False) Then Throw New UnauthorizedAccessException("Tanım yetkiniz bulunmuyor.")
        If tatilId <= 0 Then Throw New ArgumentException("Listeden bir tatil seçiniz.")
        Baglan.Open()
        Try
            Using tran = Baglan.BeginTransaction(IsolationLevel.Serializable)
                Using cmd As New SqlCommand With {.Connection = Baglan, .Transaction = tran}
                    SurumuDogrula(cmd, tatilId, tatilSurum)
                    ' This query and the ones after it reuse the @id parameter left by
                    ' SurumuDogrula.
                    cmd.CommandText = "SELECT COUNT(*) FROM " & Db() & "..TIK_YILLIKCALISMAPLAN WITH(UPDLOCK,HOLDLOCK) WHERE PLNTATID=@id"
                    If CInt(cmd.ExecuteScalar()) > 0 Then Throw New InvalidOperationException("Yıllık planda kullanılan tatil silinemez. Pasif yapabilir veya önce plan bağlantısını kaldırabilirsiniz.")
                    cmd.CommandText = "SELECT COUNT(*) FROM " & Db() & "..TIK_PERPUANTAJ WITH(HOLDLOCK) WHERE PUITATID=@id"
                    If CInt(cmd.ExecuteScalar()) > 0 Then Throw New InvalidOperationException("Kaydedilmiş puantajda kullanılan tatil silinemez; pasif yapabilirsiniz.")
                    cmd.CommandText = "DELETE FROM " & Db() & "..TIK_TATILTANIM WHERE TATID=@id"
                    ' Deleting any number of rows other than one aborts the delete, and the
                    ' transaction is rolled back.
                    If cmd.ExecuteNonQuery() <> 1 Then Throw New DBConcurrencyException("Tatil silinemedi.")
                End Using
                tran.Commit()
            End Using
        Finally
            Baglan.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Fill opens and closes the shared connection itself when it is closed, and export is allowed
    ''' only when rows exist.
    ''' </summary>
    Private Sub Listele()
        Using cmd As New SqlCommand("SELECT * FROM " & Db() & "..TIK_TATILTANIM ORDER BY TATADI,TATID", Baglan)
            Dim dt As New DataTable
            Using a As New SqlDataAdapter(cmd)
                a.Fill(dt)
            End Using
            grdTatil.DataSource = dt
        End Using
        btnDisaVer.Enabled = viewTatil.DataRowCount > 0
    End Sub

    ''' <summary>
    ''' Yeni resets the editors to a new record; txtTur index 1 selects HakVeCalisma. Delete stays
    ''' disabled because there is no stored row yet.
    ''' </summary>
    Private Sub Yeni()
        Yukleniyor = True
        Try
            Id = 0
            Surum = Nothing
            txtAd.Text = ""
            txtKisaAd.Text = ""
            txtHak.Text = "00:00"
            txtAlan.EditValue = 7
            txtTur.SelectedIndex = 1
            chkGun.Checked = False
            chkAktif.Checked = True
            Degisti = False
            btnSil.Enabled = False
        Finally
            Yukleniyor = False
        End Try
    End Sub

    ''' <summary>
    ''' Vazgec returns True when nothing is unsaved or when the user agrees to drop the changes.
    ''' </summary>
    Private Function Vazgec() As Boolean
        Return Not Degisti OrElse Msg.Sor("Kaydedilmemiş tatil değişikliklerinden vazgeçilsin mi?", True) = DialogResult.OK
    End Function

    Private Sub Yukle(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Closing is posted with BeginInvoke so it runs after Load returns.
        If Not Yetki.Personel(ObredexCommon.Obredex.Yetki.Personel.Tanimlamalar, True) Then BeginInvoke(New MethodInvoker(AddressOf Close)) : Exit Sub
        Try
            Yukleniyor = True
            Dim dt As New DataTable
            dt.Columns.Add("ID", GetType(Integer))
            dt.Columns.Add("ADI", GetType(String))
            ' The field lookup lists every PuantajBordroAlani value by number together with its
            ' BordroAdi text.
            For Each a As FrmTanimCalismaSaatleri.PuantajBordroAlani In [Enum].GetValues(GetType(FrmTanimCalismaSaatleri.PuantajBordroAlani))
                dt.Rows.Add(CInt(a), FrmTanimCalismaSaatleri.BordroAdi(a))
            Next
            txtAlan.Properties.DataSource = dt
            Dim ayar As New SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            ayar.EventObject(viewTatil, [GetType]().Name)
            Listele()
            Yeni()
            Hazir = True
        Catch x As Exception
            ' After a failure, editing and saving are disabled, and Hazir stays False, so the
            ' handlers do nothing.
            grpBilgi.Enabled = False : btnKaydet.Enabled = False : btnYeni.Enabled = False : btnSil.Enabled = False
            Msg.Hata(x)
        Finally
            Yukleniyor = False
        End Try
    End Sub

    Private Sub Kaydet(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick
        If Not Hazir OrElse Not Yetki.Personel(ObredexCommon.Obredex.Yetki.Personel.Tanimlamalar, True) Then Exit Sub
        Try
            If txtAlan.EditValue Is Nothing OrElse txtTur.SelectedIndex < 0 Then Throw New ArgumentException("Bordro alanını ve hesaplama türünü seçiniz.")
            ' The enum fields are cast from editor values; Dogrula then rejects any value that is
            ' not defined.
            Dim b As New TatilBilgisi With {.Id = Id, .Surum = Surum, .Ad = txtAd.Text, .KisaAd = txtKisaAd.Text, .HakDakika = FrmTanimCalismaSaatleri.SureDakika(txtHak.Text, False).Value,
                                            .Alan = CType(CInt(txtAlan.EditValue), FrmTanimCalismaSaatleri.PuantajBordroAlani), .Tur = CType(txtTur.SelectedIndex, TatilHesapTuru), .Gun = chkGun.Checked, .Aktif = chkAktif.Checked}
            Dim tatilId = KaydiKaydet(b)
            KayitDegisti = True
            ' Degisti is cleared before KaydiAc so that reopening the saved row does not ask to
            ' discard changes.
            Degisti = False
            Listele()
            viewTatil.FocusedRowHandle = viewTatil.LocateByValue("TATID", tatilId)
            ' Reopening the saved row loads its new TATSURUM, without which the next save or
            ' delete would fail the version check.
            KaydiAc()
            Msg.Mesaj(Msg.Saved, False)
        Catch x As Exception
            Msg.Hata(x)
        End Try
    End Sub

    Private Sub KaydiAc()
        ' KaydiAc does nothing unless a data row is focused and any unsaved changes may be
        ' dropped.
        If Not Hazir OrElse Not viewTatil.IsDataRow(viewTatil.FocusedRowHandle) OrElse Not Vazgec() Then Exit Sub
        Yukleniyor = True
        Try
            Dim r = viewTatil.GetFocusedDataRow()
            Id = CInt(r("TATID"))
            Surum = CType(r("TATSURUM"), Byte())
            txtAd.Text = r("TATADI").ToString()
            txtKisaAd.Text = r("TATKISAAD").ToString()
            txtHak.Text = FrmTanimCalismaSaatleri.SaatMetni(CInt(r("TATHAKDAKIKA")))
            txtAlan.EditValue = CInt(r("TATALAN"))
            txtTur.SelectedIndex = CInt(r("TATHESAPTURU"))
            chkGun.Checked = CBool(r("TATGUN"))
            chkAktif.Checked = CBool(r("TATAKTIF"))
            Degisti = False
            btnSil.Enabled = True
        Finally
            Yukleniyor = False
        End Try
    End Sub

    Private Sub CiftTik(sender As Object, e As EventArgs) Handles grdTatil.DoubleClick
        Dim h = viewTatil.CalcHitInfo(grdTatil.PointToClient(MousePosition))
        ' Only a double-click on a row opens a record; clicks on headers or empty space are
        ' ignored.
        If h.InRow OrElse h.InRowCell Then KaydiAc()
    End Sub

    Private Sub Tus(sender As Object, e As KeyEventArgs) Handles grdTatil.KeyDown
        ' The Enter key is marked handled so the grid does not act on it as well.
        If e.KeyCode = Keys.Enter Then e.Handled = True : e.SuppressKeyPress = True : KaydiAc()
    End Sub

    Private Sub YeniTik(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        If Hazir AndAlso Vazgec() Then Yeni()
    End Sub

    Private Sub SilTik(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSil.ItemClick
        ' Id 0 means no stored record is open, so there is nothing to delete.
        If Not Hazir OrElse Id <= 0 OrElse Not Yetki.Personel(ObredexCommon.Obredex.Yetki.Personel.Tanimlamalar, True) Then Exit Sub
        Try
            If Msg.Sor("Seçili tatil tanımı silinsin mi?", True) <> DialogResult.OK Then Exit Sub
            KaydiSil(Id, Surum)
            KayitDegisti = True
            Yeni()
            Listele()
        Catch x As Exception
            Msg.Hata(x)
        End Try
    End Sub

    Private Sub BilgiDegisti(sender As Object, e As EventArgs) Handles txtAd.EditValueChanged, txtKisaAd.EditValueChanged, txtHak.EditValueChanged, txtAlan.EditValueChanged,
        txtTur.SelectedIndexChanged, chkGun.EditValueChanged, chkAktif.EditValueChanged
        ' Only edits made after loading finishes, and not made by code, count as unsaved.
        If Hazir AndAlso Not Yukleniyor Then Degisti = True
    End Sub

    Private Sub HucreMetni(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles viewTatil.CustomColumnDisplayText
        ' Empty cells keep the grid's default text.
        If e.Value Is Nothing OrElse IsDBNull(e.Value) Then
            Exit Sub
        End If

        Select Case e.Column.FieldName
            Case "TATHAKDAKIKA"
                e.DisplayText = FrmTanimCalismaSaatleri.SaatMetni(CInt(e.Value))

            Case "TATALAN"
                e.DisplayText = FrmTanimCalismaSaatleri.BordroAdi(CType(CInt(e.Value), FrmTanimCalismaSaatleri.PuantajBordroAlani))

            Case "TATHESAPTURU"
                ' The stored hesap türü number is shown as the txtTur item at that index, using
                ' the same mapping as the editor.
                e.DisplayText = txtTur.Properties.Items(CInt(e.Value)).ToString()
        End Select
    End Sub

    Private Sub Disari(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick
        If Not Hazir OrElse Not Yetki.Personel(ObredexCommon.Obredex.Yetki.Personel.Tanimlamalar, True) Then Exit Sub
        ' The export dialog works on the grid view as it is currently shown and uses the form's
        ' caption as its title.
        Using f As New ObredexForms.FrmExport(viewTatil, Text)
            f.ShowDialog(Me)
        End Using
    End Sub

    Private Sub Kapat(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Close()
    End Sub

    Private Sub Kapanirken(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing is cancelled when the user keeps unsaved changes.
        If Not Vazgec() Then e.Cancel = True
    End Sub

    Private Sub Kapandi(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Baglan.Dispose()
    End Sub
End Class

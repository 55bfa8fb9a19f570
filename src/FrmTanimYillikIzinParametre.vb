' Maintains rows of a parameter table in the HR database, each mapping a seniority year range
' within a group to a number of leave days. The grid lists the rows of the group chosen in the
' combo, and opening a row copies its values and its version bytes (YIPSURUM) into the editors.
' Save and delete run in a serializable transaction that first re-reads that version under update
' locks and rejects any mismatch, and saving an active row also rejects year ranges that overlap
' another active row of the same group. The flags Yukleniyor, Degisti and VeriHazir coordinate the
' event handlers: programmatic loads do not count as edits, unsaved edits trigger a discard
' prompt, and editing stays disabled until the list has loaded.
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Views
Imports ObredexCommon.Obredex.Yetki
Imports ObredexForms

Public Class FrmTanimYillikIzinParametre
    Inherits XtraForm

    ''' <summary>
    ''' The values are stored in YIPGRUP and also match the combo positions, since SeciliGrup is
    ''' taken directly from txtGrup.SelectedIndex, so the combo items must stay in this order.
    ''' </summary>
    Public Enum YillikIzinGrubu
        Normal = 0
        Ozel = 1
    End Enum

    ''' <summary>
    ''' Carries the editor values into ParametreyiKaydet; Id 0 means a new row, and Surum is the
    ''' version read with the list, used for the optimistic concurrency check.
    ''' </summary>
    Friend Class IzinParametresi
        Public Id As Integer
        Public Grup As Integer
        Public BasYil As Integer
        Public BitYil As Integer
        Public Gun As Integer
        Public Aktif As Boolean
        Public Surum() As Byte
    End Class

    ''' <summary>
    ''' One connection is shared by every database method; each closes it if it is not closed, opens
    ''' it, and closes it again in Finally. Kapandi disposes it.
    ''' </summary>
    Private ReadOnly Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Private ReadOnly Msg As New Messages(ApplicationName)
    Private ReadOnly Yetki As New ObredexCommon.Obredex.Yetki.Controls(KulInfo.KULYETKIKOD, Command)
    ''' <summary>
    ''' Id 0 means no row is open, so the editors describe a new record; SatirSurumu holds the
    ''' version of the open row.
    ''' </summary>
    Private Id As Integer
    Private SeciliGrup As Integer
    Private SatirSurumu() As Byte
    ''' <summary>
    ''' Set while code fills the editors, so BilgiDegisti and GrupDegisti ignore the events this
    ''' raises.
    ''' </summary>
    Private Yukleniyor As Boolean
    Private Degisti As Boolean
    ''' <summary>
    ''' Stays False until the list loads successfully; it gates every button and handler.
    ''' </summary>
    Private VeriHazir As Boolean

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Dim g As New Grid(viewParametreler)
        g.ListeAyar(40, True)
        ' The grid is read-only, and only designer-defined columns are shown, which is how
        ' YIPSURUM stays hidden while still being available in the row.
        viewParametreler.OptionsBehavior.Editable = False
        viewParametreler.OptionsBehavior.AutoPopulateColumns = False
        viewParametreler.OptionsView.ShowAutoFilterRow = True
        viewParametreler.OptionsView.ShowGroupPanel = False
    End Sub

    ''' <summary>
    ''' Brackets the database name and doubles any closing bracket, so "a]b" becomes "[a]]b]" and
    ''' can be placed into SQL as one identifier. It throws when no name is set, which makes every
    ''' query fail before it runs.
    ''' </summary>
    Private Shared Function IkDb() As String
        If String.IsNullOrWhiteSpace(IKName) Then Throw New ArgumentException("İnsan kaynakları veritabanı seçilmemiş.")
        Return "[" & IKName.Replace("]", "]]") & "]"
    End Function

    ''' <summary>
    ''' Rules: Id ≥ 0, group defined in the enum, BasYil ≥ 1, BitYil ≥ BasYil, and both BitYil and
    ''' Gun no greater than 32767. For example, BasYil 5 with BitYil 3 is rejected, and Gun 0 is
    ''' rejected.
    ''' </summary>
    Friend Shared Sub ParametreyiDogrula(p As IzinParametresi)
        If p Is Nothing OrElse p.Id < 0 OrElse Not [Enum].IsDefined(GetType(YillikIzinGrubu), p.Grup) Then
            Throw New ArgumentException("Parametre grubu geçersiz.")
        End If

        If p.BasYil < 1 OrElse p.BitYil < p.BasYil OrElse p.BitYil > Short.MaxValue Then
            Throw New ArgumentException("Kıdem aralığı 1 yıl ile başlamalı; bitiş yılı başlangıç yılından küçük olmamalıdır.")
        End If

        If p.Gun < 1 OrElse p.Gun > Short.MaxValue Then
            Throw New ArgumentException("Hak edilen gün sayısını sıfırdan büyük giriniz.")
        End If
    End Sub

    Private Shared Sub SurumuDogrula(komut As SqlCommand, hedefId As Integer, grup As Integer, surum() As Byte)
        komut.Parameters.Clear()
        komut.Parameters.Add("@pID", SqlDbType.Int).Value = hedefId
        komut.Parameters.Add("@pGRUP", SqlDbType.TinyInt).Value = grup
        komut.CommandText = "SELECT YIPSURUM FROM " & IkDb() & "..TIK_YILLIKIZINPARAM WITH(UPDLOCK,HOLDLOCK) WHERE YIPID=@pID AND YIPGRUP=@pGRUP"
        Dim mevcutSurum = TryCast(komut.ExecuteScalar(), Byte())

        If mevcutSurum Is Nothing OrElse surum Is Nothing OrElse surum.Length = 0 OrElse Not mevcutSurum.SequenceEqual(surum) Then
            Throw New DBConcurrencyException("Parametre başka kullanıcı tarafından değiştirilmiş veya silinmiş. Listeden yeniden açınız.")
        End If
    End Sub

    Friend Function ParametreyiKaydet(p As IzinParametresi) As Integer
        If Not Yetki.Personel(Personel.IKTANIMLAMA, False) Then Throw New UnauthorizedAccessException("Tanım kaydetme yetkiniz bulunmuyor.")
        ParametreyiDogrula(p)
        ' The trimmed user code must be 1–50 characters to fit the NVarChar(50) parameter stored
        ' as creator and updater.
        Dim kullaniciKod = (KulKod & "").Trim()
        If kullaniciKod = "" OrElse kullaniciKod.Length > 50 Then Throw New ArgumentException("Geçerli kullanıcı oturumu bulunamadı.")

        If Baglan.State <> ConnectionState.Closed Then Baglan.Close()
        Baglan.Open()

        Try
            ' Serializable isolation together with the lock hints keeps the overlap count and the
            ' write atomic, so two concurrent saves cannot both pass the overlap check.
            Using tr = Baglan.BeginTransaction(IsolationLevel.Serializable)
                Using komut As New SqlCommand With {.Connection = Baglan, .Transaction = tr}
                    ' Only existing rows are version-checked; a new row (Id 0) has no version yet.
                    If p.Id > 0 Then SurumuDogrula(komut, p.Id, p.Grup, p.Surum)
                    ' Clears the parameters left by SurumuDogrula before the full set is added.
                    komut.Parameters.Clear()
                    komut.Parameters.Add("@pID", SqlDbType.Int).Value = p.Id
                    komut.Parameters.Add("@pGRUP", SqlDbType.TinyInt).Value = p.Grup
                    komut.Parameters.Add("@pBAS", SqlDbType.Int).Value = p.BasYil
                    komut.Parameters.Add("@pBIT", SqlDbType.Int).Value = p.BitYil

                    ' Only active rows are checked, so inactive rows may overlap. Ranges overlap
                    ' when the existing start ≤ the new end and the existing end ≥ the new start.
                    ' Existing 1–5 against new 5–10 conflicts (1≤10, 5≥5), while new 6–10 passes
                    ' (5≥6 is false). YIPID<>@pID excludes the row being edited; for a new row
                    ' @pID is 0.
                    If p.Aktif Then
                        komut.CommandText = "SELECT COUNT(*) FROM " & IkDb() & "..TIK_YILLIKIZINPARAM WITH(UPDLOCK,HOLDLOCK) WHERE YIPGRUP=@pGRUP AND YIPAKTIF=1 AND YIPID<>@pID AND YIPBASYIL<=@pBIT AND YIPBITYIL>=@pBAS"
                        If CInt(komut.ExecuteScalar()) > 0 Then
                            Throw New ArgumentException("Bu grupta aynı kıdem yıllarını kapsayan aktif bir parametre bulunuyor. Yıl aralıkları çakışamaz.")
                        End If
                    End If

                    komut.Parameters.Add("@pGUN", SqlDbType.Int).Value = p.Gun
                    komut.Parameters.Add("@pAKTIF", SqlDbType.Bit).Value = p.Aktif
                    komut.Parameters.Add("@pKUL", SqlDbType.NVarChar, 50).Value = kullaniciKod

                    ' The insert returns the new identity through SCOPE_IDENTITY. The update
                    ' matches on both id and group, so a row's group never changes.
                    If p.Id = 0 Then
                        komut.CommandText = "INSERT INTO " & IkDb() & "..TIK_YILLIKIZINPARAM(YIPGRUP,YIPBASYIL,YIPBITYIL,YIPGUN,YIPAKTIF,YIPOLUSTURAN,YIPGUNCELLEYEN) VALUES(@pGRUP,@pBAS,@pBIT,@pGUN,@pAKTIF,@pKUL,@pKUL); SELECT CONVERT(int,SCOPE_IDENTITY());"
                        ParametreyiKaydet = CInt(komut.ExecuteScalar())
                    Else
                        komut.CommandText = "UPDATE " & IkDb() & "..TIK_YILLIKIZINPARAM SET YIPBASYIL=@pBAS,YIPBITYIL=@pBIT,YIPGUN=@pGUN,YIPAKTIF=@pAKTIF,YIPGUNCELLEYEN=@pKUL,YIPGUNCELTAR=GETDATE() WHERE YIPID=@pID AND YIPGRUP=@pGRUP"
                        ' If any row count other than one is reached, the exception leaves the
                        ' transaction uncommitted, and disposing it rolls the write back.
                        If komut.ExecuteNonQuery() <> 1 Then Throw New DBConcurrencyException("Parametre güncellenemedi.")
                        ParametreyiKaydet = p.Id
                    End If

                    ' Commit is reached only when every check and write succeeded; any exception
                    ' skips it.
                    tr.Commit()
                End Using
            End Using
        Finally
            Baglan.Close()
        End Try
    End Function

    Friend Sub ParametreyiSil(hedefId As Integer, grup As Integer, surum() As Byte)
        If Not Yetki.Personel(Personel.IKTANIMLAMA, False) Then Throw New UnauthorizedAccessException("Tanım silme yetkiniz bulunmuyor.")
        If hedefId <= 0 OrElse Not [Enum].IsDefined(GetType(YillikIzinGrubu), grup) Then Throw New ArgumentException("Listeden bir parametre seçiniz.")

        If Baglan.State <> ConnectionState.Closed Then Baglan.Close()
        Baglan.Open()

        Try
            Using tr = Baglan.BeginTransaction(IsolationLevel.Serializable)
                Using komut As New SqlCommand With {.Connection = Baglan, .Transaction = tr}
                    SurumuDogrula(komut, hedefId, grup, surum)
                    ' Reuses the @pID and @pGRUP parameters that SurumuDogrula added, inside the
                    ' same locking transaction.
                    komut.CommandText = "DELETE FROM " & IkDb() & "..TIK_YILLIKIZINPARAM WHERE YIPID=@pID AND YIPGRUP=@pGRUP"
                    If komut.ExecuteNonQuery() <> 1 Then Throw New DBConcurrencyException("Parametre silinemedi.")
                End Using
                tr.Commit()
            End Using
        Finally
            Baglan.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every row of the group in one statement, with no transaction and no version check;
    ''' an empty group is not an error.
    ''' </summary>
    Friend Sub GrubuTemizle(grup As Integer)
        If Not Yetki.Personel(Personel.IKTANIMLAMA, False) Then Throw New UnauthorizedAccessException("Tanım silme yetkiniz bulunmuyor.")
        If Not [Enum].IsDefined(GetType(YillikIzinGrubu), grup) Then Throw New ArgumentException("Parametre grubu geçersiz.")

        Using komut As New SqlCommand("DELETE FROM " & IkDb() & "..TIK_YILLIKIZINPARAM WHERE YIPGRUP=@pGRUP", Baglan)
            komut.Parameters.Add("@pGRUP", SqlDbType.TinyInt).Value = grup
            If Baglan.State <> ConnectionState.Closed Then Baglan.Close()
            Baglan.Open()
            Try
                komut.ExecuteNonQuery()
            Finally
                Baglan.Close()
            End Try
        End Using
    End Sub

    Private Sub Listele()
        If Not Yetki.Personel(Personel.IKTANIMLAMA, False) Then Throw New UnauthorizedAccessException("Tanım yetkiniz bulunmuyor.")

        ' Fills a new DataTable on each call and replaces the grid source, which also drops the
        ' focused row. YIPSURUM is loaded so that ParametreAc can pick up each row's version.
        Using komut As New SqlCommand("SELECT YIPID,YIPBASYIL,YIPBITYIL,YIPGUN,YIPAKTIF,YIPSURUM FROM " & IkDb() & "..TIK_YILLIKIZINPARAM WHERE YIPGRUP=@pGRUP ORDER BY YIPBASYIL,YIPBITYIL,YIPID", Baglan)
            komut.Parameters.Add("@pGRUP", SqlDbType.TinyInt).Value = SeciliGrup
            Dim tablo As New DataTable
            Using da As New SqlDataAdapter(komut)
                da.Fill(tablo)
            End Using
            grdParametreler.DataSource = tablo
        End Using
    End Sub

    ''' <summary>
    ''' Resets the editors to a new record under Yukleniyor, so the assignments do not mark the form
    ''' as changed. Gun starts at 0, so saving without entering days fails validation.
    ''' </summary>
    Private Sub Yeni()
        Yukleniyor = True
        Try
            Id = 0
            SatirSurumu = Nothing
            txtBasYil.Value = 1D
            txtBitYil.Value = 1D
            txtGun.Value = 0D
            chkAktif.Checked = True
            Degisti = False
        Finally
            Yukleniyor = False
            ButonlariGuncelle()
        End Try
    End Sub

    Private Sub ButonlariGuncelle()
        ' Delete needs an open row; clearing and exporting need at least one listed row.
        Dim izin = VeriHazir AndAlso Yetki.Personel(Personel.IKTANIMLAMA, False)
        grpBilgiler.Enabled = izin
        txtGrup.Enabled = izin
        btnKaydet.Enabled = izin
        btnYeni.Enabled = izin
        btnSil.Enabled = izin AndAlso Id > 0
        btnGrubuTemizle.Enabled = izin AndAlso viewParametreler.DataRowCount > 0
        btnDisaVer.Enabled = btnGrubuTemizle.Enabled
    End Sub

    Private Function VazgecilebilirMi() As Boolean
        ' Returns True when nothing is unsaved or the user confirms discarding.
        Return Not Degisti OrElse Msg.Sor("Kaydedilmemiş parametre değişikliklerinden vazgeçilsin mi?", True) = DialogResult.OK
    End Function

    Private Sub FormYukle(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Without permission, Close is deferred with BeginInvoke until Load has finished.
        If Not Yetki.Personel(Personel.IKTANIMLAMA, True) Then
            ButonlariGuncelle()
            BeginInvoke(New MethodInvoker(AddressOf Close))
            Exit Sub
        End If

        Try
            Yukleniyor = True
            ' Set under Yukleniyor so that GrupDegisti ignores this programmatic change.
            txtGrup.SelectedIndex = 0
            SeciliGrup = 0
            Dim kayit As New SaveRestore(LayoutPath, KulKod)
            kayit.EventObject(viewParametreler, Name)
            ' VeriHazir is set only after Listele succeeds, so a failed load leaves every editing
            ' button disabled.
            Listele()
            VeriHazir = True
            Yeni()
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            Yukleniyor = False
            ButonlariGuncelle()
        End Try
    End Sub

    Private Sub GrupDegisti(sender As Object, e As EventArgs) Handles txtGrup.SelectedIndexChanged
        If Yukleniyor OrElse Not VeriHazir Then Exit Sub
        ' When the user keeps the edits, the previous index is restored under Yukleniyor so this
        ' handler does not run again.
        If Not VazgecilebilirMi() Then
            Yukleniyor = True
            txtGrup.SelectedIndex = SeciliGrup
            Yukleniyor = False
            Exit Sub
        End If

        Try
            SeciliGrup = txtGrup.SelectedIndex
            Listele()
            Yeni()
        Catch ex As Exception
            ' A failed list load disables editing until a later group change succeeds.
            VeriHazir = False
            ButonlariGuncelle()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub Kaydet(sender As Object, e As ItemClickEventArgs) Handles btnKaydet.ItemClick
        If Not VeriHazir OrElse Not Yetki.Personel(Personel.IKTANIMLAMA, True) Then Exit Sub
        Try
            Dim kayitId = ParametreyiKaydet(New IzinParametresi With {
                .Id = Id,
                .Grup = SeciliGrup,
                .BasYil = CInt(txtBasYil.Value),
                .BitYil = CInt(txtBitYil.Value),
                .Gun = CInt(txtGun.Value),
                .Aktif = chkAktif.Checked,
                .Surum = SatirSurumu
            })
            ' Degisti is cleared before ParametreAc so that its discard prompt does not appear.
            Degisti = False
            Listele()
            ' Focuses the saved row by id, then reopens it so the editors get the new version. If
            ' the id is not found, the handle is not a data row and ParametreAc exits.
            viewParametreler.FocusedRowHandle = viewParametreler.LocateByValue("YIPID", kayitId)
            ParametreAc()
            Msg.Mesaj(Msg.Saved, False)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub YeniTiklandi(sender As Object, e As ItemClickEventArgs) Handles btnYeni.ItemClick
        If VeriHazir AndAlso Yetki.Personel(Personel.IKTANIMLAMA, True) AndAlso VazgecilebilirMi() Then Yeni()
    End Sub

    Private Sub SilTiklandi(sender As Object, e As ItemClickEventArgs) Handles btnSil.ItemClick
        If Not VeriHazir OrElse Id <= 0 OrElse Not Yetki.Personel(Personel.IKTANIMLAMA, True) Then Exit Sub

        Try
            If Msg.Sor("Seçili yıllık izin parametresi silinsin mi?", True) <> DialogResult.OK Then Exit Sub
            ' Passes the version of the opened row, so deletion fails if another user has changed
            ' the row since it was opened.
            ParametreyiSil(Id, SeciliGrup, SatirSurumu)
            Yeni()
            Listele()
            ButonlariGuncelle()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GrubuTemizleTiklandi(sender As Object, e As ItemClickEventArgs) Handles btnGrubuTemizle.ItemClick
        If Not VeriHazir OrElse Not Yetki.Personel(Personel.IKTANIMLAMA, True) Then Exit Sub

        Try
            If Msg.Sor(txtGrup.Text & " grubundaki bütün parametreler silinsin mi?", True) <> DialogResult.OK Then Exit Sub
            GrubuTemizle(SeciliGrup)
            Yeni()
            Listele()
            ButonlariGuncelle()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub ParametreAc()
        ' Exits without loading when there is no permission, no focused data row, or the user
        ' keeps unsaved edits.
        If Not VeriHazir OrElse Not Yetki.Personel(Personel.IKTANIMLAMA, True) OrElse Not viewParametreler.IsDataRow(viewParametreler.FocusedRowHandle) OrElse Not VazgecilebilirMi() Then Exit Sub
        Yukleniyor = True
        Try
            Dim satir = viewParametreler.GetFocusedDataRow()
            Id = CInt(satir("YIPID"))
            ' The stored version is what later saves and deletes compare against.
            SatirSurumu = CType(satir("YIPSURUM"), Byte())
            txtBasYil.Value = CInt(satir("YIPBASYIL"))
            txtBitYil.Value = CInt(satir("YIPBITYIL"))
            txtGun.Value = CInt(satir("YIPGUN"))
            chkAktif.Checked = CBool(satir("YIPAKTIF"))
            Degisti = False
        Finally
            Yukleniyor = False
            ButonlariGuncelle()
        End Try
    End Sub

    Private Sub ListeCiftTiklandi(sender As Object, e As EventArgs) Handles grdParametreler.DoubleClick
        ' Converts the screen cursor position to grid coordinates so that only clicks on a row
        ' open it.
        Dim bilgi = viewParametreler.CalcHitInfo(grdParametreler.PointToClient(MousePosition))
        If bilgi.InRow OrElse bilgi.InRowCell Then ParametreAc()
    End Sub

    Private Sub ListeTusu(sender As Object, e As KeyEventArgs) Handles grdParametreler.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            ' Marks the key as handled so the grid does not also act on Enter.
            e.SuppressKeyPress = True
            ParametreAc()
        End If
    End Sub

    Private Sub BilgiDegisti(sender As Object, e As EventArgs) Handles txtBasYil.EditValueChanged, txtBitYil.EditValueChanged, txtGun.EditValueChanged, chkAktif.EditValueChanged
        ' Only user edits made after loading count as changes.
        If VeriHazir AndAlso Not Yukleniyor Then Degisti = True
    End Sub

    Private Sub DisaVer(sender As Object, e As ItemClickEventArgs) Handles btnDisaVer.ItemClick
        If Not Yetki.Personel(Personel.IKTANIMLAMA, True) Then Exit Sub
        Try
            Using k As New FrmExport(viewParametreler, Text)
                k.ShowDialog(Me)
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub Kapat(sender As Object, e As ItemClickEventArgs) Handles btnKapat.ItemClick
        Close()
    End Sub

    Private Sub Kapanirken(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Cancelling keeps the form open with its unsaved edits.
        If Not VazgecilebilirMi() Then e.Cancel = True
    End Sub

    Private Sub Kapandi(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the shared connection once the form has closed.
        Baglan.Dispose()
    End Sub

End Class

' Windows form for entering, editing, approving, rejecting, deleting and printing leave requests
' kept in TIK_PERIZIN, with each request's history held as action rows in TIK_PERIZINAKT. A
' request's status and version come from its newest action row (highest AKTID), so every save,
' approval or rejection inserts a new action row rather than updating a status column. Load fills
' the lookups, then Yeni or TalepYukle fills the editors, and ButonlariGuncelle recomputes
' read-only and enabled states from the shared flags after each step. Every write runs in a
' transaction that first locks the request through TalebiKilitle and compares its newest action id
' with SonHareketId. A mismatch raises DBConcurrencyException, which the UI reports before
' reloading the request.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Windows
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Yetki
Imports ObredexForms
Imports PelviVia.Library
Imports DevExpress.Utils

Public Class FrmIzinTalep


    ''' <summary>
    ''' One connection shared by every database method in the form. Each method closes it if open,
    ''' reopens it and closes it again in Finally, so two operations must never overlap on it.
    ''' FrmIzinTalep_FormClosed disposes it.
    ''' </summary>
    Private Baglan As New System.Data.SqlClient.SqlConnection(Command.Connection.ConnectionString)
    Dim Msg As New Messages(ObredexCommon.Islemler.ApplicationName)

    ''' <summary>
    ''' Set to True after any successful save, decision or delete and never reset inside this form,
    ''' so code outside can see that stored data changed while the form was open.
    ''' </summary>
    Public Property KayitDegisti As Boolean
    Private ReadOnly Repo As New PelviVia.Library.Repository
    Private ReadOnly Yetki As New ObredexCommon.Obredex.Yetki.Controls(KulInfo.KULYETKIKOD, Command)
    ''' <summary>
    ''' Copy of the personnel lookup's id/name rows used as txtAmir's source. AmirSeciminiYukle may
    ''' add one extra row with id -1 holding a stored supervisor name that matches no listed person.
    ''' </summary>
    Private DtAmirler As DataTable
    ''' <summary>
    ''' Bracket-quoted database name built in the constructor and spliced into three-part table
    ''' names such as Veritabani &amp; "..TIK_PERIZIN".
    ''' </summary>
    Private ReadOnly Veritabani As String
    ''' <summary>
    ''' Bracket-quoted name of the database holding TKULDETAY, used only for the user-name joins in
    ''' TalepGetir.
    ''' </summary>
    Private ReadOnly KullaniciVeritabani As String
    ''' <summary>
    ''' Leave types with columns id, name, TIPI and RAPOR, filled once in Load. It drives the
    ''' paid/unpaid default and the health-report mode.
    ''' </summary>
    Private ReadOnly DtIzinTurleri As New DataTable
    ''' <summary>
    ''' 0 means a new, unsaved request; a positive value is the PERIZINID of the loaded request.
    ''' </summary>
    Private TalepId As Integer
    ''' <summary>
    ''' Status taken from the newest action row. Every check elsewhere compares it with 0, and any
    ''' other value blocks edits, duration recalculation and saving.
    ''' </summary>
    Private TalepDurumu As FrmInsanKaynaklari.IzinTalepDurum = FrmInsanKaynaklari.IzinTalepDurum.Bekliyor
    ''' <summary>
    ''' AKTID of the newest action row when the request was loaded. It is the concurrency token that
    ''' TalebiKilitle compares before any write.
    ''' </summary>
    Private SonHareketId As Long
    ''' <summary>
    ''' True while code itself fills editors, so the change handlers ignore programmatic changes.
    ''' Methods save and restore the previous value instead of clearing it, which keeps an outer
    ''' True intact when they run nested inside Load.
    ''' </summary>
    Private Yukleniyor As Boolean
    ''' <summary>
    ''' True only after the lookups loaded without error. Cleared again when a load or reload fails,
    ''' which disables every button except List and Close.
    ''' </summary>
    Private VeriHazir As Boolean
    ''' <summary>
    ''' True while a save, decision or delete runs. It disables the buttons, stops SureHesapla and
    ''' cancels closing the form.
    ''' </summary>
    Private IslemSuruyor As Boolean
    ''' <summary>
    ''' Marks user edits made since the last Yeni or TalepYukle. Saving an existing request needs
    ''' it; approve, reject and print are refused while it is set; New, List and Close ask for
    ''' confirmation first.
    ''' </summary>
    Private Bekle As Boolean
    ''' <summary>
    ''' Shared event carrying the personnel id, raised after a decision or a delete. Because it is
    ''' Shared, a handler receives it from every open instance of this form.
    ''' </summary>
    Public Shared Event IzinKarariDegisti(personelId As Integer)

    ''' <summary>
    ''' _TalepId of 0 opens an empty new request; a positive id is loaded by FrmIzinTalep_Load.
    ''' </summary>
    Public Sub New(Optional ByVal _TalepId As Integer = 0)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        TalepId = _TalepId
        ' Stops before anything else, since every query in the form is built from IKName.
        If String.IsNullOrWhiteSpace(IKName) Then Throw New ArgumentException("İnsan kaynakları veritabanı seçilmemiş.")
        ' Wraps the name in brackets and doubles any closing bracket, so a name such as a]b
        ' becomes [a]]b] and stays one identifier inside the concatenated SQL.
        Veritabani = "[" & IKName.Replace("]", "]]") & "]"
        KullaniciVeritabani = "[" & MasterName.Replace("]", "]]") & "]"

        ' Wired after InitializeComponent so every designer control already exists.
        DegisiklikTakibi(Me)
    End Sub

    ''' <summary>
    ''' Walks the control tree recursively and attaches BilgiDegisti to EditValueChanged on every
    ''' DevExpress editor, including editors nested in containers. txtRetSebebi is left out, so
    ''' typing a rejection reason does not set Bekle, which would otherwise disable approve and
    ''' reject.
    ''' </summary>
    Private Sub DegisiklikTakibi(ByVal parent As Control)
        For Each ctl As Control In parent.Controls
            Dim editor = TryCast(ctl, BaseEdit)
            If editor IsNot Nothing AndAlso editor IsNot txtRetSebebi Then AddHandler editor.EditValueChanged, AddressOf BilgiDegisti
            DegisiklikTakibi(ctl)
        Next
    End Sub

    Private Sub BilgiDegisti(sender As Object, e As EventArgs)
        ' Only user edits on a ready, pending request count as unsaved changes.
        If Yukleniyor OrElse Not VeriHazir OrElse TalepDurumu <> 0 Then Exit Sub
        Bekle = True
        ButonlariGuncelle()
    End Sub

    Private Sub FrmIzinTalep_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Without view permission the form closes before any query runs. Passing True lets the
        ' permission check show its own warning.
        If Not IzinGoruntulemeYetkisi(True) Then Me.Close() : Exit Sub

        Try


            Yukleniyor = True
            ' Runs first so that a missing action table gives a readable message instead of
            ' failing inside a later query.
            SemayiKontrolEt()
            Repo.LookPersonel(Baglan, IKName, txtPersonel)
            ' Must follow LookPersonel, because AmirListesiniHazirla copies rows from
            ' txtPersonel's DataSource and throws when that is not a DataTable.
            AmirListesiniHazirla()
            Repo.LookDepartman(Baglan, IKName, txtDepartman)

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim Komut As New SqlCommand
            Komut.Connection = Baglan
            ' RAPOR turns NULL into 0 so that IzinTuruOzelligi can cast it. The rows are sorted by
            ' description for the dropdown.
            Komut.CommandText = "SELECT IZINTANID id," &
                "IZINTANACIKLAMA name," &
                "IZINTANTURU TIPI," &
                "ISNULL(IZINTANRAPOR,0) AS RAPOR" &
                " FROM " & Veritabani & "..TIK_IZINTAN" &
                " ORDER BY IZINTANACIKLAMA"
            Dim Da As New SqlDataAdapter(Komut)
            Da.Fill(DtIzinTurleri)

            txtIzinTuru.Properties.DataSource = DtIzinTurleri
            txtIzinTuru.Properties.ValueMember = "id"
            txtIzinTuru.Properties.DisplayMember = "name"

            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            ' Set before Yeni or TalepYukle so that their ButonlariGuncelle call already sees a
            ' ready form. The Catch clears it again if either one throws, for example when the
            ' request is missing or not visible to this user.
            VeriHazir = True
            If TalepId = 0 Then Yeni() Else TalepYukle()

        Catch ex As Exception

            VeriHazir = False
            Msg.Hata(ex)

        Finally

            ' Yeni and TalepYukle restore Yukleniyor rather than clearing it, so it stays True
            ' until this point.
            Yukleniyor = False
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            ButonlariGuncelle()

        End Try

    End Sub

    ''' <summary>
    ''' Resets the form to a blank new request. The default dates run from today to tomorrow, which
    ''' SureHesapla turns into 1 day and 0 hours.
    ''' </summary>
    Private Sub Yeni()
        Dim eskiYukleniyor = Yukleniyor
        Yukleniyor = True
        Try
            TalepId = 0
            SonHareketId = 0
            ' Status is reset before SureHesapla runs, because SureHesapla does nothing for a
            ' non-zero status.
            TalepDurumu = FrmInsanKaynaklari.IzinTalepDurum.Bekliyor

            txtPersonel.EditValue = Nothing
            txtIzinTuru.EditValue = Nothing
            txtIzinTipi.SelectedIndex = 0
            txtBaslangic.EditValue = DateTime.Today
            txtDonus.EditValue = DateTime.Today.AddDays(1)
            ' SureHesapla exits while IslemSuruyor is set, and btnSil calls Yeni while its delete
            ' is still flagged as running. The flag is cleared briefly so the default duration is
            ' still computed, then restored.
            Dim eskiIslemSuruyor = IslemSuruyor
            IslemSuruyor = False
            SureHesapla()
            IslemSuruyor = eskiIslemSuruyor

            txtDepartman.EditValue = Nothing
            txtGorev.Text = ""
            AmirSeciminiYukle("")
            txtTelefon1.Text = ""
            txtTelefon2.Text = ""
            txtAdres.Text = ""
            txtSebep.Text = ""
            txtAciklama.Text = ""
            txtRetSebebi.Text = ""

            lblTalepNo.Text = "Talep No: Yeni Talep"
            ' Shows the trimmed KulAdi, or KulKod when that name is blank.
            lblOlusturan.Text = "Oluşturan: " & If(String.IsNullOrWhiteSpace(KulAdi), KulKod, KulAdi.Trim)
            lblKarar.Text = "Karar: Henüz değerlendirilmedi"

            Bekle = False
        Finally
            Yukleniyor = eskiYukleniyor
            ButonlariGuncelle()
        End Try
    End Sub

    ''' <summary>
    ''' The row is fetched before any field changes, so if TalepGetir throws (row missing or outside
    ''' the access filter) the form keeps its previous values. Callers handle the exception.
    ''' </summary>
    Private Sub TalepYukle()
        Dim Rw As DataRow = TalepGetir(TalepId)
        Dim eskiYukleniyor = Yukleniyor
        Yukleniyor = True

        Try
            ' Both values come from the newest action row through TalepGetir. SONAKTID becomes the
            ' concurrency token for the next save, decision or delete.
            TalepDurumu = CType(Rw("DURUMKOD"), FrmInsanKaynaklari.IzinTalepDurum)
            SonHareketId = CType(Rw("SONAKTID"), Int64)

            txtPersonel.EditValue = CType(Rw("PERIZINPERID"), Integer)
            txtIzinTuru.EditValue = CType(Rw("PERIZINTUR"), Integer)
            ' True in PERIZINTURTIPI selects index 1; BilgileriOku writes the index back as
            ' IzinTipi.
            txtIzinTipi.SelectedIndex = If(CType(Rw("PERIZINTURTIPI"), Boolean), 1, 0)
            txtBaslangic.EditValue = CType(Rw("PERIZINBASTAR"), DateTime)
            txtDonus.EditValue = CType(Rw("PERIZINBITTAR"), DateTime)
            txtSureGun.EditValue = CType(Rw("PERIZINTOPSUREGUN"), Decimal)
            txtSureSaat.EditValue = CType(Rw("PERIZINTOPSURESAAT"), Decimal)

            Dim DepartmanId As Integer
            ' Parsing through a string turns DBNull or blank into 0, and 0 is shown as no
            ' department.
            Integer.TryParse(Convert.ToString(Rw("PERIZINPERDEP")), DepartmanId)
            txtDepartman.EditValue = If(DepartmanId > 0, DepartmanId, CType(Nothing, Object))
            txtGorev.Text = Rw("PERIZINPERGOREV").ToString
            ' The supervisor is stored as name text, not an id, so it is matched back to a list
            ' entry by name.
            AmirSeciminiYukle(Rw("PERIZINAMIR").ToString)
            txtTelefon1.Text = Rw("PERIZINTEL1").ToString
            txtTelefon2.Text = Rw("PERIZINTEL2").ToString
            txtAdres.Text = Rw("PERIZINADRES").ToString
            txtSebep.Text = Rw("PERIZINSEBEP").ToString
            txtAciklama.Text = Rw("PERIZINACIKLAMA").ToString
            ' Comes from AKTRETSEBEP of the newest action row, so it is filled only when that
            ' action stored a reason.
            txtRetSebebi.Text = Rw("RETSEBEP").ToString

            lblTalepNo.Text = "Talep No: " & TalepId.ToString
            lblOlusturan.Text = "Oluşturan: " & Rw("OLUSTURAN").ToString & "  |  " & CType(Rw("OLUSTURMATAR"), DateTime).ToString("dd.MM.yyyy HH:mm")
            ' KARARTAR is non-null only when the newest action is an approval or rejection (see
            ' TalepGetir), so DBNull shows the pending text.
            lblKarar.Text = If(IsDBNull(Rw("KARARTAR")), "Karar: Bekliyor", "İşlem Yapan: " & Rw("KARARVEREN").ToString & "  |  " & If(IsDBNull(Rw("KARARTAR")), "", CType(Rw("KARARTAR"), DateTime).ToString("dd.MM.yyyy HH:mm")))
            Bekle = False
        Finally
            Yukleniyor = eskiYukleniyor
            ButonlariGuncelle()
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes every editor's read-only state, every button and the status label from VeriHazir,
    ''' IslemSuruyor, TalepDurumu, Bekle, TalepId and the permissions. Permission checks pass False
    ''' so no messages appear here.
    ''' </summary>
    Private Sub ButonlariGuncelle()

        ' Bekliyor means ready, idle and pending. Duzenleme additionally needs the New permission
        ' for an unsaved request or the Edit permission for a saved one.
        Dim Bekliyor = VeriHazir AndAlso Not IslemSuruyor AndAlso TalepDurumu = FrmInsanKaynaklari.IzinTalepDurum.Bekliyor
        Dim Duzenleme = Bekliyor AndAlso Yetki.Personel(If(TalepId = 0, Personel.IzinTalebiYeni, Personel.IzinTalebiDuzenle), False)

        For Each Contt As BaseEdit In {txtPersonel, txtIzinTuru, txtBaslangic, txtDonus, txtSureGun, txtSureSaat, txtDepartman, txtGorev, txtAmir, txtTelefon1, txtTelefon2, txtAdres, txtSebep, txtAciklama}
            Contt.Properties.ReadOnly = Not Duzenleme
        Next

        SaglikRaporuGorunumunuGuncelle()
        ' In health-report mode the durations come only from the dates, so their editors stay
        ' locked even when the form is editable.
        txtSureGun.Properties.ReadOnly = Not Duzenleme OrElse SaglikRaporuSecili()
        txtSureSaat.Properties.ReadOnly = txtSureGun.Properties.ReadOnly

        ' A new request can be saved as soon as it is editable; a saved one only after an edit has
        ' set Bekle.
        btnKaydet.Enabled = Duzenleme AndAlso (TalepId = 0 OrElse Bekle)
        btnYeni.Enabled = VeriHazir AndAlso Not IslemSuruyor AndAlso Yetki.Personel(Personel.IzinTalebiYeni, False)
        ' Delete does not require a pending status, which matches TalepSil locking with
        ' bekleyenOlmali False.
        btnSil.Enabled = VeriHazir AndAlso Not IslemSuruyor AndAlso TalepId > 0 AndAlso IzinGoruntulemeYetkisi(False) AndAlso Yetki.Personel(Personel.IzinTalebiSil, False)
        btnListe.Enabled = Not IslemSuruyor AndAlso IzinGoruntulemeYetkisi(False)
        btnYazdir.Enabled = VeriHazir AndAlso Not IslemSuruyor AndAlso TalepId > 0 AndAlso Not Bekle AndAlso Yetki.Personel(Personel.IzinTalebiYazdir, False)
        btnKapat.Enabled = Not IslemSuruyor

        ' Approve and reject need a saved, pending request with no unsaved edits, so the decision
        ' applies to what is stored. Both buttons share one enabled state.
        btnOnayla.Enabled = Bekliyor AndAlso TalepId > 0 AndAlso Not Bekle AndAlso Yetki.Personel(Personel.IzinTalebiYonet, False)
        btnReddet.Enabled = btnOnayla.Enabled
        ' The rejection reason is editable only on a saved, pending request for a user with the
        ' manage permission. Bekle is ignored here because edits to it are not tracked.
        txtRetSebebi.Properties.ReadOnly = Not (Bekliyor AndAlso TalepId > 0) OrElse Not Yetki.Personel(Personel.IzinTalebiYonet, False)

        ' DurumMetni throws for any status outside the three known values, and the label colour is
        ' then picked per status.
        lblDurum.Text = DurumMetni(TalepDurumu)
        Select Case TalepDurumu
            Case FrmInsanKaynaklari.IzinTalepDurum.Bekliyor
                lblDurum.Appearance.BackColor = Color.FromArgb(255, 244, 185)
            Case FrmInsanKaynaklari.IzinTalepDurum.Onaylandi
                lblDurum.Appearance.BackColor = Color.FromArgb(211, 242, 217)
            Case FrmInsanKaynaklari.IzinTalepDurum.Reddedildi
                lblDurum.Appearance.BackColor = Color.FromArgb(255, 216, 216)
        End Select
    End Sub

    ''' <summary>
    ''' Reload used after concurrency errors and list selection. A failure marks the form not ready,
    ''' which leaves only List and Close usable.
    ''' </summary>
    Private Sub TalepYenidenYukle()
        Try
            TalepYukle()
        Catch ex As Exception
            VeriHazir = False
            Msg.Hata(ex)
        Finally
            ButonlariGuncelle()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the selected id, or 0 when nothing is selected or the value is not numeric, because
    ''' Convert.ToString(Nothing) gives "" and TryParse rejects it. TalepDogrula treats 0 as not
    ''' selected.
    ''' </summary>
    Private Shared Function Secim(Edit As LookUpEdit) As Integer
        Dim Sonuc As Integer
        Integer.TryParse(Convert.ToString(Edit.EditValue), Sonuc)
        Return Sonuc
    End Function

    ''' <summary>
    ''' Copies the editors into an IzinTalepBilgisi. Free text in txtAmir with no matching row is
    ''' rejected; the -1 placeholder row counts as a match, so an old unmatched name can be saved
    ''' again unchanged.
    ''' </summary>
    Private Function BilgileriOku() As IzinTalepBilgisi
        If txtAmir.Text.Trim <> "" AndAlso txtAmir.GetSelectedDataRow Is Nothing Then Throw New ArgumentException("Lütfen Birim Amirini Personel Listesinden Seçiniz ...")
        Return New IzinTalepBilgisi With {
            .TalepId = TalepId,
            .PersonelId = Secim(txtPersonel),
            .IzinTuruId = Secim(txtIzinTuru),
            .IzinTipi = txtIzinTipi.SelectedIndex,
            .Baslangic = CType(txtBaslangic.EditValue, DateTime),
            .Donus = CType(txtDonus.EditValue, DateTime),
            .SureGun = txtSureGun.Value,
            .SureSaat = txtSureSaat.Value,
            .DepartmanId = Secim(txtDepartman),
            .Gorev = txtGorev.Text.Trim,
            .Amir = txtAmir.Text.Trim,
            .Telefon1 = txtTelefon1.Text.Trim,
            .Telefon2 = txtTelefon2.Text.Trim,
            .Adres = txtAdres.Text.Trim,
            .Sebep = txtSebep.Text.Trim,
            .Aciklama = txtAciklama.Text.Trim,
            .SonHareketId = SonHareketId
        }
    End Function

    Private Sub btnKaydet_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnKaydet.ItemClick
        ' Checks permission with a warning, then the same state conditions ButonlariGuncelle uses,
        ' so the click does nothing unless the form is ready, idle and pending.
        If Not Yetki.Personel(If(TalepId = 0, Personel.IzinTalebiYeni, Personel.IzinTalebiDuzenle), True) Then Exit Sub
        If Not VeriHazir OrElse IslemSuruyor OrElse TalepDurumu <> 0 Then Exit Sub
        Try
            ' Both dates must be present before BilgileriOku casts them to DateTime.
            If txtBaslangic.EditValue Is Nothing OrElse txtDonus.EditValue Is Nothing Then Msg.Mesaj("Lütfen Başlangıç ve Dönüş Tarihi Giriniz ...", True) : Exit Sub
            Dim Talep = BilgileriOku()
            Dim DogrulamaMesaji = TalepDogrula(Talep)
            If DogrulamaMesaji <> "" Then Msg.Mesaj(DogrulamaMesaji, True) : Exit Sub
            ' Validation runs before the confirmation question, so the user is asked only about a
            ' request that passes TalepDogrula.
            If (Msg.Sor(Msg.AskSave, False) = DialogResult.OK) Then
                ' Flags are set and the UI refreshed before the database call, so every control is
                ' locked while the save runs.
                IslemSuruyor = True
                UseWaitCursor = True
                ButonlariGuncelle()
                ' TalepId takes the returned id, so TalepYukle reads the newly saved row and its
                ' fresh SONAKTID.
                TalepId = TalepKaydet(Talep, KulKod)
                KayitDegisti = True
                TalepYukle()
                Msg.Mesaj("İzin Talebi Kaydedildi. Onay Bekliyor ...", False)
            End If
        Catch ex As DBConcurrencyException
            Msg.Mesaj(ex.Message, True)
            If TalepId > 0 Then TalepYenidenYukle()
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            IslemSuruyor = False
            UseWaitCursor = False
            ButonlariGuncelle()
        End Try

    End Sub

    ''' <summary>
    ''' Shared by approve (onay True) and reject (onay False). It repeats the button guards and
    ''' refuses to act while unsaved edits exist.
    ''' </summary>
    Private Sub KararVer(onay As Boolean)
        If Not Yetki.Personel(Personel.IzinTalebiYonet, True) Then Exit Sub
        If Not VeriHazir OrElse IslemSuruyor OrElse TalepId = 0 OrElse TalepDurumu <> 0 Then Exit Sub
        If Bekle Then Msg.Mesaj("Lütfen Değişiklikleri Önce Kaydediniz ...", True) : Exit Sub

        ' Checked again inside TalepKararKaydet, which also trims the text and limits it to 1000
        ' characters.
        If Not onay AndAlso String.IsNullOrWhiteSpace(txtRetSebebi.Text) Then
            Msg.Mesaj("Ret Sebebi Girilmesi Zorunludur ...", True)
            txtRetSebebi.Focus()
            Exit Sub
        End If

        Dim Soru = If(onay, "İzin Talebini Onaylamak İstediğinize Emin Misiniz ?", "İzin Talebini Reddetmek İstediğinize Emin Misiniz ?")
        If Msg.Sor(Soru, False) <> DialogResult.OK Then Exit Sub
        Try
            IslemSuruyor = True
            UseWaitCursor = True
            ButonlariGuncelle()
            ' SonHareketId is passed so that TalebiKilitle rejects the decision if anything
            ' changed since this request was loaded.
            TalepKararKaydet(TalepId, SonHareketId, onay, txtRetSebebi.Text, KulKod)
            KayitDegisti = True
            TalepYukle()
            ' Raised after the reload, with the personnel id read from the editor that TalepYukle
            ' just filled.
            RaiseEvent IzinKarariDegisti(CInt(txtPersonel.EditValue))
            Msg.Mesaj(If(onay, "İzin Talebi Onaylandı ...", "Talep Reddedildi ..."), False)
        Catch ex As DBConcurrencyException
            Msg.Mesaj(ex.Message, True)
            TalepYenidenYukle()
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            IslemSuruyor = False
            UseWaitCursor = False
            ButonlariGuncelle()
        End Try
    End Sub

    Private Sub btnOnayla_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnOnayla.ItemClick
        KararVer(True)
    End Sub

    Private Sub btnReddet_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnReddet.ItemClick
        KararVer(False)
    End Sub

    Private Sub btnYeni_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYeni.ItemClick
        If Not Yetki.Personel(Personel.IzinTalebiYeni, True) Then Exit Sub
        ' Discarding unsaved edits needs confirmation; otherwise Yeni runs directly.
        If Bekle AndAlso Msg.Sor(Msg.AskNew, True) <> DialogResult.OK Then Exit Sub
        Yeni()
    End Sub

    Private Sub btnSil_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSil.ItemClick
        If Not IzinGoruntulemeYetkisi(True) Then Exit Sub
        If Not Yetki.Personel(Personel.IzinTalebiSil, True) Then Exit Sub
        ' Any status can be deleted, but only a saved request (TalepId above 0).
        If Not VeriHazir OrElse IslemSuruyor OrElse TalepId <= 0 Then Exit Sub

        Dim Soru = "İzin talebi #" & TalepId.ToString & " ve talebin hareket kayıtları kalıcı olarak silinecek. Devam edilsin mi?"
        ' An approved request gets an extra line in the confirmation text, since deleting it
        ' removes an approved leave.
        If TalepDurumu = FrmInsanKaynaklari.IzinTalepDurum.Onaylandi Then Soru &= vbCrLf & "Onaylı izin kaldırılacak. İlgili dönemin puantajını yeniden hesaplamanız gerekir."
        If Msg.Sor(Soru, True) <> DialogResult.OK Then Exit Sub

        Try
            IslemSuruyor = True
            UseWaitCursor = True
            ButonlariGuncelle()
            ' The personnel id comes from the locked row in TalepSil, so the event still carries
            ' it after Yeni has cleared the editors.
            Dim PersonelId = TalepSil(TalepId, SonHareketId, KulKod)
            KayitDegisti = True
            Yeni()
            RaiseEvent IzinKarariDegisti(PersonelId)
            Msg.Mesaj("İzin Talebi Silindi ...", False)
        Catch ex As DBConcurrencyException
            Msg.Mesaj(ex.Message, True)
            TalepYenidenYukle()
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            IslemSuruyor = False
            UseWaitCursor = False
            ButonlariGuncelle()
        End Try
    End Sub

    Private Sub btnListe_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnListe.ItemClick
        If Not IzinGoruntulemeYetkisi(True) Then Exit Sub
        If IslemSuruyor Then Exit Sub
        Try
            Using Liste As New FrmListIzinTalep(True)
                ' Nothing happens when the list is cancelled or returns no selection.
                If Liste.ShowDialog(Me) <> DialogResult.OK OrElse Liste.Result.Count = 0 Then Exit Sub
                If Bekle AndAlso Msg.Sor(Msg.AskNew, True) <> DialogResult.OK Then Exit Sub
                ' Only the first selected result is opened.
                TalepId = Liste.Result(0).IzinId
                TalepYenidenYukle()
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnKapat.ItemClick
        Me.Close()
    End Sub

    Private Sub btnYazdir_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYazdir.ItemClick
        If Not IzinGoruntulemeYetkisi(True) Then Exit Sub
        If Not Yetki.Personel(Personel.IzinTalebiYazdir, True) Then Exit Sub
        If Not VeriHazir OrElse IslemSuruyor Then Exit Sub
        ' Printing needs a saved request with no pending edits, so the printout matches the stored
        ' data.
        If TalepId <= 0 OrElse Bekle Then Msg.Mesaj("Lütfen İzin Talebini Önce Kaydediniz ...", True) : Exit Sub
        Try
            ' The row is fetched fresh only to get the personnel id. Because the read passes the
            ' access filter, it throws for a request the user cannot see.
            Dim Rw = TalepGetir(TalepId)
            Using ListeDiz As New FrmListDizaynTip(ObredexCommon.Obredex.Enums.Design.Moduller.IzinTippi, CType(Rw("PERIZINPERID"), Integer).ToString, TalepId.ToString, "")
                ListeDiz.ShowDialog(Me)
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds DtAmirler as a two-column id/name copy of the personnel lookup, so that adding a
    ''' placeholder row later never touches the personnel editor's data.
    ''' </summary>
    Private Sub AmirListesiniHazirla()

        Dim PersonelListesi = TryCast(txtPersonel.Properties.DataSource, DataTable)
        If PersonelListesi Is Nothing Then Throw New InvalidOperationException("Personel Listesi Yüklenemedi ...")

        DtAmirler = New DataTable
        DtAmirler.Columns.Add("id", GetType(Integer))
        DtAmirler.Columns.Add("name", GetType(String))
        For Each satir As DataRow In PersonelListesi.Rows
            DtAmirler.Rows.Add(satir("id"), satir("name"))
        Next

        txtAmir.Properties.DataSource = DtAmirler
        txtAmir.Properties.ValueMember = "id"
        txtAmir.Properties.DisplayMember = "name"
        ' Columns are replaced so the popup shows only the name column.
        txtAmir.Properties.Columns.Clear()
        txtAmir.Properties.Columns.Add(New LookUpColumnInfo("name", "Adı Soyadı"))

    End Sub

    ''' <summary>
    ''' Selects the supervisor whose trimmed name matches adSoyad. For example, a stored name found
    ''' in the list selects that person's id, while a name found nowhere gets a row with id -1 so it
    ''' can still be shown and saved. Blank or Nothing leaves the editor empty.
    ''' </summary>
    Private Sub AmirSeciminiYukle(adSoyad As String)

        txtAmir.EditValue = Nothing
        If DtAmirler Is Nothing Then Exit Sub

        ' Removes any placeholder left from a previous request, so at most one -1 row ever exists.
        For Each Satir In DtAmirler.Select("id=-1")
            DtAmirler.Rows.Remove(Satir)
        Next

        adSoyad = If(adSoyad, "").Trim
        If adSoyad = "" Then Exit Sub
        For Each Satir As DataRow In DtAmirler.Rows
            ' Compares case-insensitively using the current culture; with duplicate names the
            ' first match wins.
            If String.Equals(Satir("name").ToString.Trim, adSoyad, StringComparison.CurrentCultureIgnoreCase) Then
                txtAmir.EditValue = Satir("id")
                Exit Sub
            End If
        Next

        Dim YeniSatir = DtAmirler.NewRow
        YeniSatir("id") = -1
        YeniSatir("name") = adSoyad
        DtAmirler.Rows.Add(YeniSatir)
        txtAmir.EditValue = -1

    End Sub

    Private Sub txtAmir_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtAmir.ButtonClick
        ' Reacts only to the clear button, and only while the editor is editable.
        If e.Button.Kind <> ButtonPredefines.Clear OrElse txtAmir.Properties.ReadOnly Then Exit Sub
        txtAmir.ClosePopup()
        txtAmir.EditValue = Nothing
    End Sub

    Private Sub txtIzinTuru_EditValueChanged(sender As Object, e As EventArgs) Handles txtIzinTuru.EditValueChanged
        If Yukleniyor Then Exit Sub

        ' When no single leave type matches (for example id 0 after clearing), the paid/unpaid
        ' index is left unchanged.
        Dim IzinTuruId = Secim(txtIzinTuru)
        Dim Satirlar = DtIzinTurleri.Select("id=" & IzinTuruId.ToString)
        If Satirlar.Length = 1 Then
            ' A TIPI text of "Ücretsiz" selects index 1 and any other text selects 0.
            txtIzinTipi.SelectedIndex = If(Satirlar(0)("TIPI").ToString.Trim = "Ücretsiz", 1, 0)
        End If

        ' Report mode locks the duration editors, so they are recomputed from the dates at once.
        If SaglikRaporuSecili() Then SureHesapla()
        ButonlariGuncelle()
    End Sub

    Private Function SaglikRaporuSecili() As Boolean
        Return IzinTuruOzelligi("RAPOR")
    End Function

    ''' <summary>
    ''' Reads a Boolean column of the selected leave type. It returns False when the column is
    ''' missing, when there is no single matching row or when the value is DBNull.
    ''' </summary>
    Private Function IzinTuruOzelligi(alan As String) As Boolean
        If Not DtIzinTurleri.Columns.Contains(alan) Then Return False
        Dim Satirlar = DtIzinTurleri.Select("id=" & Secim(txtIzinTuru).ToString)
        Return Satirlar.Length = 1 AndAlso Not IsDBNull(Satirlar(0)(alan)) AndAlso CType(Satirlar(0)(alan), Boolean)
    End Function

    ''' <summary>
    ''' Switches captions, the hint label and the tooltips between normal leave and health-report
    ''' mode. In report mode the return date is the day after the last report day. A 3-day report
    ''' therefore runs from day 1 00:00 to day 4 00:00, which SureHesapla turns into 72 hours, or 3
    ''' days.
    ''' </summary>
    Private Sub SaglikRaporuGorunumunuGuncelle()
        Dim RaporModu = SaglikRaporuSecili()
        grpBilgi.Text = If(RaporModu, "Sağlık Raporu Bilgileri", "İzin Bilgileri")
        lblBaslangic.Text = If(RaporModu, "Rapor Başlangıcı", "İzin Başlangıcı")
        lblSaglikRaporuBilgi.Text = "Son raporlu günün ertesi gününü işe dönüş olarak giriniz. Dönüş günü rapora dahil edilmez." & vbCrLf &
            "Sağlık raporu onaylandıktan sonra puantajdaki Rapor Süresi ve Rapor Günü alanlarına işlenir."
        lblSaglikRaporuBilgi.Visible = RaporModu
        txtBaslangic.ToolTip = If(RaporModu, "Raporun ilk gününü giriniz. Tam gün raporlarda saat 00:00 olmalıdır.", "")
        txtDonus.ToolTip = If(RaporModu, "Son raporlu günün ertesi gününü giriniz. Örnek: 23–25 Kasım raporu için işe dönüş 26 Kasım 00:00.", "")
    End Sub

    Private Sub IzinTarihleri_EditValueChanged(sender As Object, e As EventArgs) Handles txtBaslangic.EditValueChanged, txtDonus.EditValueChanged
        ' Same guards as BilgiDegisti, plus IslemSuruyor, so dates filled during loads or running
        ' operations never trigger a recalculation.
        If Yukleniyor OrElse Not VeriHazir OrElse IslemSuruyor OrElse TalepDurumu <> 0 Then Exit Sub
        SureHesapla()
    End Sub

    ''' <summary>
    ''' Splits return minus start into whole days plus remaining hours. A start at day 1 10:00 and a
    ''' return at day 3 14:30 gives 52.5 hours, which becomes 2 days and 4.5 hours. A missing date
    ''' or a return before the start gives 0 and 0.
    ''' </summary>
    Private Sub SureHesapla()
        If TalepDurumu <> 0 OrElse IslemSuruyor Then Exit Sub
        Dim GercekGun As Decimal = 0
        Dim GercekSaat As Decimal = 0
        If txtBaslangic.EditValue IsNot Nothing AndAlso Not IsDBNull(txtBaslangic.EditValue) AndAlso
            txtDonus.EditValue IsNot Nothing AndAlso Not IsDBNull(txtDonus.EditValue) Then
            Dim Fark = txtDonus.DateTime - txtBaslangic.DateTime
            If Fark >= TimeSpan.Zero Then
                ' Tick arithmetic in Decimal keeps fractions of an hour exact before rounding to
                ' two places.
                Dim ToplamSaat = CDec(Fark.Ticks) / CDec(TimeSpan.TicksPerHour)
                GercekGun = Decimal.Truncate(ToplamSaat / 24)
                GercekSaat = Decimal.Round(ToplamSaat - GercekGun * 24, 2, MidpointRounding.AwayFromZero)
                ' Rounding can give exactly 24: 47.999 hours truncates to 1 day, and the 23.999
                ' remaining hours round to 24.00, so this step turns the result into 2 days and 0
                ' hours.
                If GercekSaat = 24 Then
                    GercekGun += 1
                    GercekSaat = 0
                End If
            End If
        End If

        ' Yukleniyor is raised while writing so that BilgiDegisti ignores these changes; the date
        ' edit that triggered the recalculation has already set Bekle.
        Dim eskiYukleniyor = Yukleniyor
        Yukleniyor = True
        Try
            txtSureGun.EditValue = GercekGun
            txtSureSaat.EditValue = GercekSaat
        Finally
            Yukleniyor = eskiYukleniyor
        End Try
    End Sub

    ''' <summary>
    ''' Copies department, Gorev, Telefon1 and Adres from a TIK_PERSONEL row into the form. A
    ''' department of 0, blank or DBNull is shown as empty.
    ''' </summary>
    Private Sub PersonelBilgileriniDoldur(Rw As DataRow)
        Dim DepartmanId As Integer
        Integer.TryParse(Convert.ToString(Rw("PERDEPARTMAN")), DepartmanId)
        txtDepartman.EditValue = If(DepartmanId > 0, DepartmanId, CType(Nothing, Object))
        txtGorev.Text = Rw("PERGOREV2").ToString
        txtTelefon1.Text = Rw("PERTELNO").ToString
        txtAdres.Text = Rw("PERADRES").ToString
    End Sub

    Private Sub txtPersonel_EditValueChanged(sender As Object, e As EventArgs) Handles txtPersonel.EditValueChanged
        ' Runs only for user changes on a ready, idle, pending request.
        If Yukleniyor OrElse Not VeriHazir OrElse IslemSuruyor OrElse TalepDurumu <> 0 Then Exit Sub

        Dim eskiYukleniyor = Yukleniyor
        Try
            ' Clearing and filling the dependent fields under Yukleniyor keeps those programmatic
            ' changes from reaching BilgiDegisti.
            Yukleniyor = True
            txtDepartman.EditValue = Nothing
            txtGorev.Text = ""
            txtTelefon1.Text = ""
            txtAdres.Text = ""

            Dim PersonelId = Secim(txtPersonel)
            ' An emptied selection leaves the dependent fields blank; Finally still restores the
            ' flag and closes the connection.
            If PersonelId = 0 Then Exit Sub

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Komut As New SqlCommand
            Komut.Connection = Baglan
            Komut.CommandText = "SELECT PERDEPARTMAN,PERGOREV2,PERTELNO,PERADRES FROM " & Veritabani & "..TIK_PERSONEL WHERE PERID=@pPERID"
            Komut.Parameters.AddWithValue("@pPERID", PersonelId)
            Dim Tablo As New DataTable
            Dim Da As New SqlDataAdapter(Komut)
            Da.Fill(Tablo)
            ' Exactly one personnel row must come back; otherwise the error is shown through
            ' Msg.Hata.
            If Tablo.Rows.Count = 1 Then PersonelBilgileriniDoldur(Tablo.Rows(0)) Else Throw New InvalidOperationException("Personel Kaydı Bulunamadı ...")
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            Yukleniyor = eskiYukleniyor
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub

    Private Sub FrmIzinTalep_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is always refused while an operation runs, and needs confirmation while unsaved
        ' edits exist.
        If IslemSuruyor Then
            e.Cancel = True
        ElseIf Bekle AndAlso Msg.Sor("Kaydedilmemiş Değişiklikler Var. Kapatmak İstediğinize Emin Misiniz ?", True) <> DialogResult.OK Then
            e.Cancel = True
        End If
    End Sub

    Private Sub FrmIzinTalep_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Baglan.Dispose()
    End Sub

    ''' <summary>
    ''' Snapshot of the form's values passed from BilgileriOku to TalepDogrula and TalepKaydet.
    ''' String properties start as "" instead of Nothing.
    ''' </summary>
    Private Class IzinTalepBilgisi
        Public Property TalepId As Integer
        Public Property PersonelId As Integer
        Public Property IzinTuruId As Integer
        Public Property IzinTipi As Integer
        Public Property Baslangic As DateTime
        Public Property Donus As DateTime
        Public Property SureGun As Decimal
        Public Property SureSaat As Decimal
        Public Property DepartmanId As Integer
        Public Property Gorev As String = ""
        Public Property Amir As String = ""
        Public Property Telefon1 As String = ""
        Public Property Telefon2 As String = ""
        Public Property Adres As String = ""
        Public Property Sebep As String = ""
        Public Property Aciklama As String = ""
        Public Property SonHareketId As Long
    End Class

    ''' <summary>
    ''' Returns the first failing rule's message, or "" when the request is valid. TalepKaydet runs
    ''' it again and turns a message into an ArgumentException.
    ''' </summary>
    Private Shared Function TalepDogrula(talep As IzinTalepBilgisi) As String

        If talep Is Nothing Then Return "Talep bilgisi bulunamadı."
        If talep.PersonelId <= 0 Then Return "Lütfen Personel Seçiniz ..."
        If talep.IzinTuruId <= 0 Then Return "Lütfen İzin Türü Seçiniz ..."
        If talep.IzinTipi <> 0 AndAlso talep.IzinTipi <> 1 Then Return "Geçersiz İzin Tipi ..."
        ' Both dates must fit the range of SQL Server datetime, which is what SqlDateTime
        ' represents.
        If talep.Baslangic < SqlDateTime.MinValue.Value OrElse
           talep.Donus < SqlDateTime.MinValue.Value OrElse
           talep.Baslangic > SqlDateTime.MaxValue.Value OrElse
           talep.Donus > SqlDateTime.MaxValue.Value Then Return "Lütfen Geçerli Başlangıç ve Dönüş Tarihi Giriniz ..."
        If talep.Donus < talep.Baslangic Then Return "İşe Dönüş Tarihi İzin Başlangıcından Önce Olamaz ..."
        If talep.SureGun < Decimal.Zero OrElse talep.SureSaat < Decimal.Zero Then Return "İzin Süresi Eksi Olamaz ..."
        ' At least one of the two durations must be non-zero.
        If talep.SureGun = Decimal.Zero AndAlso talep.SureSaat = Decimal.Zero Then Return "Lütfen Gün veya Saat Olarak İzin Süresi Giriniz ..."
        ' Rejects more than two decimals: 1.255 rounds to 1.26, which differs from 1.255, so it
        ' fails, while 1.25 passes.
        If Decimal.Round(talep.SureGun, 2) <> talep.SureGun OrElse Decimal.Round(talep.SureSaat, 2) <> talep.SureSaat Then Return "İzin Süresinde En Fazla İki Ondalık Hane Kullanınız ..."
        If talep.SureGun > 9999999999999999D OrElse talep.SureSaat > 9999999999999999D Then Return "İzin Süresi Çok Büyük ..."
        If String.IsNullOrWhiteSpace(talep.Sebep) Then Return "Lütfen İzin Sebebi Giriniz ..."
        If talep.DepartmanId < 0 Then Return "Geçersiz Departman ..."
        ' Limits of 40 characters for Gorev, Amir and both phones and 200 for Adres, Sebep and
        ' Aciklama. A Nothing value counts as length 0.
        If If(talep.Gorev, "").Length > 40 OrElse If(talep.Amir, "").Length > 40 OrElse If(talep.Telefon1, "").Length > 40 OrElse If(talep.Telefon2, "").Length > 40 OrElse If(talep.Adres, "").Length > 200 OrElse If(talep.Sebep, "").Length > 200 OrElse If(talep.Aciklama, "").Length > 200 Then Return "Girilen Bilgiler İzin Verilen Uzunluğu Aşıyor ..."
        If talep.TalepId < 0 Then Return "Geçersiz Talep Numarası ..."
        ' A saved request needs the concurrency token, since TalebiKilitle compares it with the
        ' newest action id.
        If talep.TalepId > 0 AndAlso talep.SonHareketId <= 0 Then Return "Talep Bilgilerini Yeniden Yükleyiniz ..."
        Return ""

    End Function

    ''' <summary>
    ''' Maps the three known statuses to label text and throws for any other value.
    ''' </summary>
    Private Shared Function DurumMetni(durum As FrmInsanKaynaklari.IzinTalepDurum) As String
        Select Case durum
            Case FrmInsanKaynaklari.IzinTalepDurum.Bekliyor : Return "Bekliyor"
            Case FrmInsanKaynaklari.IzinTalepDurum.Onaylandi : Return "Onaylandı"
            Case FrmInsanKaynaklari.IzinTalepDurum.Reddedildi : Return "Reddedildi"
            Case Else : Throw New ArgumentOutOfRangeException(NameOf(durum))
        End Select
    End Function

    ''' <summary>
    ''' Probes TIK_PERIZINAKT with TOP 0, which returns no rows but still fails if the table or a
    ''' listed column is missing.
    ''' </summary>
    Private Sub SemayiKontrolEt()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Using Komut As New SqlCommand
                Komut.Connection = Baglan
                Komut.CommandText = "SELECT TOP 0 AKTID,AKTPERIZINID,AKTDURUM,AKTISLEM,AKTKULKOD,AKTTAR,AKTRETSEBEP" &
                    " FROM " & Veritabani & "..TIK_PERIZINAKT"
                Using Okuyucu = Komut.ExecuteReader
                End Using
            End Using
        Catch ex As SqlException When ex.Number = 208
            Throw New InvalidOperationException("İzin Hareket Tablosunun Kurulumu Tamamlanmamış. TIK_PERIZINAKT Betiğini Çalıştırınız ...", ex)
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub

    Private Shared Sub KullaniciKontrol(kullanici As String)
        If String.IsNullOrWhiteSpace(kullanici) OrElse kullanici.Length > 50 Then
            Throw New ArgumentException("Geçerli Kullanıcı Oturumu Bulunamadı ...")
        End If
        If Not String.Equals(kullanici.Trim(), If(KulKod, "").Trim(), StringComparison.OrdinalIgnoreCase) Then
            Throw New UnauthorizedAccessException("İşlem kullanıcısı oturumla eşleşmiyor.")
        End If
    End Sub

    ''' <summary>
    ''' Shared so it can be called without a form instance. It builds a new permission checker each
    ''' call, and uyari controls whether a refusal shows a message.
    ''' </summary>
    Friend Shared Function IzinGoruntulemeYetkisi(Optional uyari As Boolean = False) As Boolean
        Dim Denetim As New ObredexCommon.Obredex.Yetki.Controls(KulInfo.KULYETKIKOD, Command)
        Return Denetim.Personel(Personel.IzinTalepleriGoruntule, uyari)
    End Function

    Friend Shared Function IzinErisimKosulu() As String
        Return " AND (@pTUMIZINLER=1 OR (O.AKTISLEM=@pOLUSTURMA AND LTRIM(RTRIM(O.AKTKULKOD)) COLLATE DATABASE_DEFAULT=@pOTURUMKUL COLLATE DATABASE_DEFAULT))"
    End Function

    Friend Shared Sub IzinErisimParametreleriniEkle(komut As SqlCommand)
        KullaniciKontrol(KulKod)
        Dim Denetim As New ObredexCommon.Obredex.Yetki.Controls(KulInfo.KULYETKIKOD, Command)
        If Not Denetim.Personel(Personel.IzinTalepleriGoruntule, False) Then
            Throw New UnauthorizedAccessException("İzin görüntüleme yetkiniz bulunmuyor.")
        End If
        komut.Parameters.Add("@pTUMIZINLER", SqlDbType.Bit).Value = Denetim.Personel(Personel.IzinTalepleriTumunuGoruntule, False)
        komut.Parameters.Add("@pOTURUMKUL", SqlDbType.NVarChar, 50).Value = KulKod.Trim()
        komut.Parameters.Add("@pOLUSTURMA", SqlDbType.Int).Value = 0
    End Sub

    ''' <summary>
    ''' Throws unless the user has both view permission and the named operation permission, so a
    ''' database operation never proceeds on a failed check.
    ''' </summary>
    Private Shared Sub IzinIslemYetkisiniDogrula(islem As Personel)
        Dim Denetim As New ObredexCommon.Obredex.Yetki.Controls(KulInfo.KULYETKIKOD, Command)
        If Not Denetim.Personel(Personel.IzinTalepleriGoruntule, False) OrElse Not Denetim.Personel(islem, False) Then
            Throw New UnauthorizedAccessException("Bu izin işlemi için yetkiniz bulunmuyor.")
        End If
    End Sub

    ''' <summary>
    ''' Counts the personnel and leave-type rows inside the caller's transaction. HOLDLOCK keeps
    ''' those rows locked until commit or rollback, so neither can be deleted between this check and
    ''' the write.
    ''' </summary>
    Private Sub KaynakKontrol(komut As SqlCommand, personelId As Integer, izinTuruId As Integer)

        komut.Parameters.Clear()
        komut.CommandText = "SELECT COUNT(*) FROM " & Veritabani & "..TIK_PERSONEL WITH(HOLDLOCK) WHERE PERID=@pPERID"
        komut.Parameters.AddWithValue("@pPERID", personelId)
        If CInt(komut.ExecuteScalar) <> 1 Then Throw New InvalidOperationException("Personel Kaydı Bulunamadı ...")

        komut.Parameters.Clear()
        komut.CommandText = "SELECT COUNT(*) FROM " & Veritabani & "..TIK_IZINTAN WITH(HOLDLOCK) WHERE IZINTANID=@pIZINTANID"
        komut.Parameters.AddWithValue("@pIZINTANID", izinTuruId)
        If CInt(komut.ExecuteScalar) <> 1 Then Throw New InvalidOperationException("İzin Türü Bulunamadı ...")

    End Sub

    ''' <summary>
    ''' Reads the request with UPDLOCK and HOLDLOCK inside the caller's transaction, so concurrent
    ''' writers queue on the same row. It throws DBConcurrencyException when the request is no
    ''' longer pending (if bekleyenOlmali) or when its newest action id differs from sonHareketId.
    ''' For example, a request loaded with SONAKTID 57 that someone has since approved has a newest
    ''' id of 58 and is refused. Returns the locked row.
    ''' </summary>
    Private Function TalebiKilitle(komut As SqlCommand, izinId As Integer, sonHareketId As Long, Optional bekleyenOlmali As Boolean = True) As DataRow

        komut.Parameters.Clear()
        ' CROSS APPLY drops a request with no action rows, so such a request counts as not found.
        ' The access filter also applies, so inaccessible requests are not found either.
        komut.CommandText = "SELECT P.*,S.AKTID AS SONAKTID,S.AKTDURUM AS DURUMKOD FROM " & Veritabani & "..TIK_PERIZIN P WITH(UPDLOCK,HOLDLOCK)" & vbCrLf &
            "CROSS APPLY (SELECT TOP (1) A.AKTID,A.AKTDURUM FROM " & Veritabani & "..TIK_PERIZINAKT A WHERE A.AKTPERIZINID=P.PERIZINID ORDER BY A.AKTID DESC) S" & vbCrLf &
            "OUTER APPLY (SELECT TOP (1) A.AKTISLEM,A.AKTKULKOD FROM " & Veritabani & "..TIK_PERIZINAKT A WHERE A.AKTPERIZINID=P.PERIZINID ORDER BY A.AKTID) O" & vbCrLf &
            "WHERE P.PERIZINID=@pID" & IzinErisimKosulu()
        komut.Parameters.AddWithValue("@pID", izinId)
        ' Parameters for the access filter are added after @pID; adding them before would be lost
        ' to the Parameters.Clear at the start.
        IzinErisimParametreleriniEkle(komut)

        Dim Tablo As New DataTable
        Using Da As New SqlDataAdapter(komut)
            Da.Fill(Tablo)
        End Using
        If Tablo.Rows.Count <> 1 Then Throw New InvalidOperationException("İzin veya Hareket Kaydı Bulunamadı ...")

        Dim Rw = Tablo.Rows(0)
        If bekleyenOlmali AndAlso CInt(Rw("DURUMKOD")) <> 0 Then Throw New DBConcurrencyException("Onaylanan veya Reddedilen İzin Değiştirilemez. Lütfen Kaydı Yeniden Açınız ...")
        If CType(Rw("SONAKTID"), Long) <> sonHareketId Then Throw New DBConcurrencyException("İzin Başka Bir Kullanıcı Tarafından Değiştirilmiş. Lütfen Kaydı Yeniden Açınız ...")
        Return Rw

    End Function

    ''' <summary>
    ''' Appends one action row holding the operation, the resulting status, the user and the reason.
    ''' Status changes happen only through these inserts, and the newest row defines the request's
    ''' current state. The insert must affect exactly one row.
    ''' </summary>
    Private Sub HareketEkle(komut As SqlCommand, izinId As Integer, islem As FrmInsanKaynaklari.IzinHareketTuru, durum As FrmInsanKaynaklari.IzinTalepDurum, retSebebi As String, kullanici As String)

        komut.Parameters.Clear()
        komut.CommandText = "INSERT INTO " & Veritabani & "..TIK_PERIZINAKT" & vbCrLf &
            "(AKTPERIZINID,AKTISLEM,AKTDURUM,AKTKULKOD,AKTRETSEBEP)" & vbCrLf &
            "VALUES(@pID,@pISLEM,@pDURUM,@pKULKOD,@pRET)"
        komut.Parameters.AddWithValue("@pID", izinId)
        komut.Parameters.AddWithValue("@pISLEM", CInt(islem))
        komut.Parameters.AddWithValue("@pDURUM", CInt(durum))
        komut.Parameters.AddWithValue("@pKULKOD", kullanici.Trim())
        komut.Parameters.AddWithValue("@pRET", retSebebi)
        If komut.ExecuteNonQuery <> 1 Then Throw New InvalidOperationException("İzin Hareketi Kaydedilemedi ...")

    End Sub

    ''' <summary>
    ''' Re-checks permission, validation and the session user itself before touching the database.
    ''' In one transaction it locks an existing request, verifies the personnel and leave type,
    ''' inserts or updates the TIK_PERIZIN row and appends a creation or change action with pending
    ''' status. Returns the request id.
    ''' </summary>
    Private Function TalepKaydet(talep As IzinTalepBilgisi, kullanici As String) As Integer

        If talep Is Nothing Then Throw New ArgumentException("Talep bilgisi bulunamadı.")
        IzinIslemYetkisiniDogrula(If(talep.TalepId = 0, Personel.IzinTalebiYeni, Personel.IzinTalebiDuzenle))
        Dim Dogrulama = TalepDogrula(talep)
        If Dogrulama <> "" Then Throw New ArgumentException(Dogrulama)
        KullaniciKontrol(kullanici)

        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Using Anahtar As SqlTransaction = Baglan.BeginTransaction
                Using Komut As New SqlCommand
                    Komut.Connection = Baglan
                    Komut.Transaction = Anahtar
                    Try
                        ' Only existing requests are locked and version-checked; a new one has no
                        ' row yet.
                        If talep.TalepId > 0 Then TalebiKilitle(Komut, talep.TalepId, talep.SonHareketId, True)
                        KaynakKontrol(Komut, talep.PersonelId, talep.IzinTuruId)

                        Komut.Parameters.Clear()
                        If talep.TalepId = 0 Then
                            ' PERIZINTAR is set by the server with GETDATE(). SCOPE_IDENTITY
                            ' returns the id generated by this insert, cast to int for
                            ' ExecuteScalar.
                            Komut.CommandText = "INSERT INTO " & Veritabani & "..TIK_PERIZIN" & vbCrLf &
                                "(PERIZINPERID,PERIZINTAR,PERIZINTUR,PERIZINTURTIPI,PERIZINBASTAR,PERIZINBITTAR,PERIZINTOPSUREGUN,PERIZINTOPSURESAAT," & vbCrLf &
                                "PERIZINTEL1,PERIZINTEL2,PERIZINPERGOREV,PERIZINPERDEP,PERIZINAMIR,PERIZINADRES,PERIZINSEBEP,PERIZINACIKLAMA)" & vbCrLf &
                                "VALUES(@pPERID,GETDATE(),@pTURID,@pTIP,@pBAS,@pBIT,@pGUN,@pSAAT,@pTEL1,@pTEL2,@pGOREV,@pDEP,@pAMIR,@pADRES,@pSEBEP,@pACIKLAMA);" & vbCrLf &
                                "SELECT CAST(SCOPE_IDENTITY() AS int)"
                        Else
                            Komut.CommandText = "UPDATE " & Veritabani & "..TIK_PERIZIN SET" & vbCrLf &
                                "PERIZINPERID=@pPERID,PERIZINTUR=@pTURID,PERIZINTURTIPI=@pTIP,PERIZINBASTAR=@pBAS,PERIZINBITTAR=@pBIT," & vbCrLf &
                                "PERIZINTOPSUREGUN=@pGUN,PERIZINTOPSURESAAT=@pSAAT,PERIZINTEL1=@pTEL1,PERIZINTEL2=@pTEL2,PERIZINPERGOREV=@pGOREV," & vbCrLf &
                                "PERIZINPERDEP=@pDEP,PERIZINAMIR=@pAMIR,PERIZINADRES=@pADRES,PERIZINSEBEP=@pSEBEP,PERIZINACIKLAMA=@pACIKLAMA" & vbCrLf &
                                "WHERE PERIZINID=@pID"
                            Komut.Parameters.AddWithValue("@pID", talep.TalepId)
                        End If
                        Komut.Parameters.AddWithValue("@pPERID", talep.PersonelId)
                        Komut.Parameters.AddWithValue("@pTURID", talep.IzinTuruId)
                        Komut.Parameters.AddWithValue("@pTIP", talep.IzinTipi)
                        Komut.Parameters.AddWithValue("@pBAS", talep.Baslangic)
                        Komut.Parameters.AddWithValue("@pBIT", talep.Donus)
                        Komut.Parameters.AddWithValue("@pGUN", talep.SureGun)
                        Komut.Parameters.AddWithValue("@pSAAT", talep.SureSaat)
                        Komut.Parameters.AddWithValue("@pDEP", talep.DepartmanId)
                        Komut.Parameters.AddWithValue("@pGOREV", If(talep.Gorev, "").Trim())
                        Komut.Parameters.AddWithValue("@pAMIR", If(talep.Amir, "").Trim())
                        Komut.Parameters.AddWithValue("@pTEL1", If(talep.Telefon1, "").Trim())
                        Komut.Parameters.AddWithValue("@pTEL2", If(talep.Telefon2, "").Trim())
                        Komut.Parameters.AddWithValue("@pADRES", If(talep.Adres, "").Trim())
                        Komut.Parameters.AddWithValue("@pSEBEP", talep.Sebep.Trim())
                        Komut.Parameters.AddWithValue("@pACIKLAMA", If(talep.Aciklama, "").Trim())
                        Dim KayitId = talep.TalepId
                        If KayitId = 0 Then
                            KayitId = CInt(Komut.ExecuteScalar)
                        ElseIf Komut.ExecuteNonQuery <> 1 Then
                            Throw New DBConcurrencyException("İzin Kaydı Bulunamadı. Lütfen Yeniden Açınız ...")
                        End If

                        ' The appended action always sets the status back to pending, and its new
                        ' AKTID becomes the request's version.
                        HareketEkle(Komut, KayitId, If(talep.TalepId = 0, FrmInsanKaynaklari.IzinHareketTuru.Olusturma, FrmInsanKaynaklari.IzinHareketTuru.Degistirme),
                        FrmInsanKaynaklari.IzinTalepDurum.Bekliyor, "", kullanici)
                        Anahtar.Commit()
                        Return KayitId
                    Catch
                        ' After a failure the server may already have rolled back, in which case
                        ' the transaction's Connection is Nothing. Rollback is attempted only
                        ' while it is still attached and open, and the original exception is
                        ' rethrown.
                        If Anahtar.Connection IsNot Nothing AndAlso Anahtar.Connection.State = ConnectionState.Open Then Anahtar.Rollback()
                        Throw
                    End Try
                End Using
            End Using
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try

    End Function

    ''' <summary>
    ''' Records an approval or rejection as a new action row after locking the pending request and
    ''' checking its version. The stored request fields are not changed. Returns izinId.
    ''' </summary>
    Private Function TalepKararKaydet(izinId As Integer, sonHareketId As Long, onay As Boolean, retSebebi As String, kullanici As String) As Integer
        IzinIslemYetkisiniDogrula(Personel.IzinTalebiYonet)
        KullaniciKontrol(kullanici)

        If izinId <= 0 OrElse sonHareketId <= 0 Then Throw New ArgumentException("Lütfen Kayıtlı Bir Talep Açınız ...")
        retSebebi = If(retSebebi, "").Trim()
        If Not onay AndAlso retSebebi = "" Then Throw New ArgumentException("Ret Sebebi Girilmesi Zorunludur ...")
        If retSebebi.Length > 1000 Then Throw New ArgumentException("Ret Sebebi En Fazla 1000 Karakter Olabilir ...")

        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Using Anahtar As SqlTransaction = Baglan.BeginTransaction
                Using Komut As New SqlCommand
                    Komut.Connection = Baglan
                    Komut.Transaction = Anahtar
                    Try
                        Dim Rw = TalebiKilitle(Komut, izinId, sonHareketId, True)
                        ' Only approval re-checks that the personnel and leave type still exist; a
                        ' rejection is recorded even if they are gone.
                        If onay Then KaynakKontrol(Komut, CInt(Rw("PERIZINPERID")), CInt(Rw("PERIZINTUR")))
                        HareketEkle(Komut, izinId, If(onay, FrmInsanKaynaklari.IzinHareketTuru.Onay, FrmInsanKaynaklari.IzinHareketTuru.Red),
                            If(onay, FrmInsanKaynaklari.IzinTalepDurum.Onaylandi, FrmInsanKaynaklari.IzinTalepDurum.Reddedildi),
                            If(onay, "", retSebebi), kullanici)
                        Anahtar.Commit()
                        Return izinId
                    Catch
                        If Anahtar.Connection IsNot Nothing AndAlso Anahtar.Connection.State = ConnectionState.Open Then Anahtar.Rollback()
                        Throw
                    End Try
                End Using
            End Using
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try

    End Function

    ''' <summary>
    ''' Deletes a request and all its action rows in one transaction, after the version check, at
    ''' any status. Returns the request's personnel id for the IzinKarariDegisti event.
    ''' </summary>
    Private Function TalepSil(izinId As Integer, sonHareketId As Long, kullanici As String) As Integer

        IzinIslemYetkisiniDogrula(Personel.IzinTalebiSil)
        KullaniciKontrol(kullanici)
        If izinId <= 0 OrElse sonHareketId <= 0 Then Throw New ArgumentException("Lütfen Kayıtlı Bir Talep Açınız ...")

        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Using Anahtar As SqlTransaction = Baglan.BeginTransaction
                Using Komut As New SqlCommand
                    Komut.Connection = Baglan
                    Komut.Transaction = Anahtar
                    Try
                        Dim Rw = TalebiKilitle(Komut, izinId, sonHareketId, False)
                        Dim PersonelId = CInt(Rw("PERIZINPERID"))

                        Komut.Parameters.Clear()
                        Komut.Parameters.AddWithValue("@pID", izinId)
                        ' Action rows go first, so no action row is left pointing at a deleted
                        ' request. At least one must exist, which TalebiKilitle's CROSS APPLY
                        ' already implies.
                        Komut.CommandText = "DELETE FROM " & Veritabani & "..TIK_PERIZINAKT WHERE AKTPERIZINID=@pID"
                        If Komut.ExecuteNonQuery < 1 Then Throw New DBConcurrencyException("İzin Hareket Kaydı Bulunamadı. Lütfen Kaydı Yeniden Açınız ...")

                        Komut.CommandText = "DELETE FROM " & Veritabani & "..TIK_PERIZIN WHERE PERIZINID=@pID"
                        ' Reuses the @pID parameter added above for the second delete.
                        If Komut.ExecuteNonQuery <> 1 Then Throw New DBConcurrencyException("İzin Kaydı Silinemedi. Lütfen Kaydı Yeniden Açınız ...")
                        Anahtar.Commit()
                        Return PersonelId
                    Catch
                        If Anahtar.Connection IsNot Nothing AndAlso Anahtar.Connection.State = ConnectionState.Open Then Anahtar.Rollback()
                        Throw
                    End Try
                End Using
            End Using
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try

    End Function

    ''' <summary>
    ''' Reads one request with display fields: S is the newest action (status, reason, decision), O
    ''' the earliest (creator) and G the newest change action. A user name from TKULDETAY is used
    ''' when non-blank, otherwise the raw user code. When the earliest action is of type Devir, the
    ''' creator shows fixed text and the creation time falls back to PERIZINTAR. The access filter
    ''' applies, and anything other than one row throws.
    ''' </summary>
    Private Function TalepGetir(izinId As Integer) As DataRow
        Dim Tablo = Oku("SELECT P.*," & vbCrLf &
            "S.AKTID AS SONAKTID,S.AKTDURUM AS DURUMKOD,S.AKTRETSEBEP AS RETSEBEP," & vbCrLf &
            "CASE WHEN O.AKTISLEM=@pDEVIR THEN N'Bilinmiyor (eski kayıt)' ELSE COALESCE(NULLIF(LTRIM(RTRIM(UO.KULADI)) COLLATE DATABASE_DEFAULT,N''),O.AKTKULKOD COLLATE DATABASE_DEFAULT) END AS OLUSTURAN," & vbCrLf &
            "CASE WHEN O.AKTISLEM=@pDEVIR THEN ISNULL(P.PERIZINTAR,O.AKTTAR) ELSE O.AKTTAR END AS OLUSTURMATAR," & vbCrLf &
            "COALESCE(NULLIF(LTRIM(RTRIM(UG.KULADI)) COLLATE DATABASE_DEFAULT,N''),G.AKTKULKOD COLLATE DATABASE_DEFAULT) AS GUNCELLEYEN,G.AKTTAR AS GUNCELTAR," & vbCrLf &
            "CASE WHEN S.AKTDURUM IN (@pONAYLANDI,@pREDDEDILDI) THEN COALESCE(NULLIF(LTRIM(RTRIM(UK.KULADI)) COLLATE DATABASE_DEFAULT,N''),S.AKTKULKOD COLLATE DATABASE_DEFAULT) END AS KARARVEREN," & vbCrLf &
            "CASE WHEN S.AKTDURUM IN (@pONAYLANDI,@pREDDEDILDI) THEN S.AKTTAR END AS KARARTAR," & vbCrLf &
            "ISNULL(K.PERADI+' '+K.PERSOYAD,N'Silinmiş Personel #'+CAST(P.PERIZINPERID AS nvarchar(20))) AS PERSONEL," & vbCrLf &
            "ISNULL(I.IZINTANACIKLAMA,N'Silinmiş İzin Türü') AS IZINTURU," & vbCrLf &
            "CASE S.AKTDURUM WHEN @pBEKLIYOR THEN N'Bekliyor' WHEN @pONAYLANDI THEN N'Onaylandı' WHEN @pREDDEDILDI THEN N'Reddedildi' END AS DURUM," & vbCrLf &
            "CASE P.PERIZINTURTIPI WHEN 0 THEN N'Ücretli' ELSE N'Ücretsiz' END AS IZINTIPI" & vbCrLf &
            "FROM " & Veritabani & "..TIK_PERIZIN P" & vbCrLf &
            "CROSS APPLY (SELECT TOP (1) A.* FROM " & Veritabani & "..TIK_PERIZINAKT A WHERE A.AKTPERIZINID=P.PERIZINID ORDER BY A.AKTID DESC) S" & vbCrLf &
            "OUTER APPLY (SELECT TOP (1) A.* FROM " & Veritabani & "..TIK_PERIZINAKT A WHERE A.AKTPERIZINID=P.PERIZINID ORDER BY A.AKTID) O" & vbCrLf &
            "OUTER APPLY (SELECT TOP (1) A.* FROM " & Veritabani & "..TIK_PERIZINAKT A WHERE A.AKTPERIZINID=P.PERIZINID AND A.AKTISLEM=@pGUNCELLEME ORDER BY A.AKTID DESC) G" & vbCrLf &
            "LEFT JOIN " & Veritabani & "..TIK_PERSONEL K ON K.PERID=P.PERIZINPERID" & vbCrLf &
            "LEFT JOIN " & Veritabani & "..TIK_IZINTAN I ON I.IZINTANID=P.PERIZINTUR" & vbCrLf &
            "LEFT JOIN " & KullaniciVeritabani & "..TKULDETAY UO ON UO.KULKOD COLLATE DATABASE_DEFAULT = O.AKTKULKOD COLLATE DATABASE_DEFAULT" & vbCrLf &
            "LEFT JOIN " & KullaniciVeritabani & "..TKULDETAY UG ON UG.KULKOD COLLATE DATABASE_DEFAULT = G.AKTKULKOD COLLATE DATABASE_DEFAULT" & vbCrLf &
            "LEFT JOIN " & KullaniciVeritabani & "..TKULDETAY UK ON UK.KULKOD COLLATE DATABASE_DEFAULT = S.AKTKULKOD COLLATE DATABASE_DEFAULT" & vbCrLf &
            "WHERE P.PERIZINID=@pID" & IzinErisimKosulu(), "@pID", izinId)
        If Tablo.Rows.Count <> 1 Then Throw New InvalidOperationException("İzin veya Hareket Kaydı Bulunamadı ...")
        Return Tablo.Rows(0)
    End Function

    ''' <summary>
    ''' Runs a query with one caller parameter plus the fixed status and action-type parameters and
    ''' the access parameters used by TalepGetir's SQL. The result is returned as a DataTable and
    ''' the connection is closed in Finally.
    ''' </summary>
    Private Function Oku(sql As String, parametre As String, deger As Object) As DataTable
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Using Komut As New SqlCommand
                Komut.Connection = Baglan
                Komut.CommandText = sql
                Komut.Parameters.AddWithValue(parametre, deger)
                Komut.Parameters.AddWithValue("@pBEKLIYOR", CInt(FrmInsanKaynaklari.IzinTalepDurum.Bekliyor))
                Komut.Parameters.AddWithValue("@pONAYLANDI", CInt(FrmInsanKaynaklari.IzinTalepDurum.Onaylandi))
                Komut.Parameters.AddWithValue("@pREDDEDILDI", CInt(FrmInsanKaynaklari.IzinTalepDurum.Reddedildi))
                Komut.Parameters.AddWithValue("@pDEVIR", CInt(FrmInsanKaynaklari.IzinHareketTuru.Devir))
                Komut.Parameters.AddWithValue("@pGUNCELLEME", CInt(FrmInsanKaynaklari.IzinHareketTuru.Degistirme))
                IzinErisimParametreleriniEkle(Komut)
                Dim Du As New DataTable
                Using Da As New SqlDataAdapter(Komut)
                    Da.Fill(Du)
                End Using
                Return Du
            End Using
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Function

End Class

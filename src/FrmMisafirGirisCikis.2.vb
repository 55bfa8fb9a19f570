' Drives a visitor entry and exit form: staff record a visitor as pedestrian or with a vehicle,
' save the entry, later stamp an exit time, and browse past visits in a filtered grid. Permission
' checks through Yetkili gate every button and decide which editors are read-only, and
' ButonlariGuncelle recomputes all of that after each state change. The flags Yukleniyor,
' VeriHazir, IslemSuruyor and Bekle are shared by every handler. While the form fills editors
' itself, Yukleniyor silences change tracking, and IslemSuruyor blocks re-entry while a save or
' exit is running. Bekle marks unsaved edits, which must be saved or discarded before another
' record is loaded, a new one is started or the form is closed.
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Text
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports ObredexCommon
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Yetki
Imports ObredexForms

Partial Public Class FrmMisafirGirisCikis
    Inherits XtraForm

    ''' <summary>
    ''' Wraps the shared permission check. With uyari left True the user sees a warning on refusal,
    ''' while passing False gives a silent test used for enabling controls.
    ''' </summary>
    Private Function Yetkili(izin As Arac, Optional uyari As Boolean = True) As Boolean
        Return FrmArac.YetkiKontrol(izin, uyari, Yetki)
    End Function

    ''' <summary>
    ''' Permission checker built from the current user's permission code. Each Yetkili call reads
    ''' from it.
    ''' </summary>
    Private ReadOnly Yetki As ObredexCommon.Obredex.Yetki.Controls = New ObredexCommon.Obredex.Yetki.Controls(Islemler.KulInfo.KULYETKIKOD, Islemler.Command)
    ''' <summary>
    ''' The form has its own connection built from the shared connection string, so it is opened and
    ''' closed here without touching the shared command's connection. It is disposed in FormClosed.
    ''' </summary>
    Private ReadOnly Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
    Private ReadOnly Msg As Editors.Messages = New Editors.Messages(Islemler.ApplicationName)
    Private ReadOnly Repo As New Library.Repository
    ''' <summary>
    ''' Starts as Iceride, so a blank form is treated as a visitor still inside until a loaded
    ''' record says otherwise.
    ''' </summary>
    Private Durum As MisafirDurum = MisafirDurum.Iceride

    Public Sub New()
        InitializeComponent()

        ' The HR database name is required because lookups and the department query embed it
        ' directly in SQL text.
        If String.IsNullOrWhiteSpace(Islemler.IKName) Then Throw New ArgumentException("İnsan kaynakları veritabanı seçilmemiş.")
        ' Bracket-quotes the name and doubles any closing bracket, so a name such as a]b becomes
        ' [a]]b] and cannot end the identifier early when concatenated into a query.
        Veritabani = "[" + Islemler.IKName.Replace("]", "]]") + "]"
        KullaniciVeritabani = "[" + Islemler.MasterName.Replace("]", "]]") + "]"

        ' Hooks change tracking onto every editor in the left panel once, before any data is
        ' loaded.
        DegisiklikTakibi(SolPanel)
    End Sub

    Private Sub FrmMisafirGirisCikis_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Without permission the close is posted through BeginInvoke, so it runs after Load
        ' returns instead of closing the form in the middle of its own Load.
        If Not Yetkili(Arac.Misafir) Then BeginInvoke(New MethodInvoker(AddressOf Close)) : Return
        IlkYukleme()
    End Sub

    Private Sub IlkYukleme()
        ' The previous flag is saved and restored, not simply set to False, so nested calls such
        ' as Yeni inside this method do not end suppression early.
        Dim oncekiYukleme As Boolean = Yukleniyor
        Yukleniyor = True

        Try
            SemayiKontrolEt()
            Repo.LookPersonel(Baglan, Islemler.IKName, txtZiyaretPersonel)
            Repo.LookDepartman(Baglan, Islemler.IKName, txtDepartman)
            txtFiltreBaslangic.EditValue = DateTime.Today
            txtFiltreBitis.EditValue = DateTime.Today
            ' VeriHazir is set before Yeni so that Yeni's ButonlariGuncelle already enables
            ' editing. On any failure it is reset, which leaves the form read-only and makes
            ' btnYenile retry this whole method.
            VeriHazir = True
            Yeni()
            Dim restore As New Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            restore.EventObject(GridView1, Name)
            ' The filter dates are set while Yukleniyor is True, so FiltreDegisti skips them and
            ' this is the only listing during startup.
            Listele()
        Catch ex As Exception
            VeriHazir = False
            Msg.Hata(ex)
        Finally
            Yukleniyor = oncekiYukleme
            ' Closes the shared connection in whatever state the lookups left it.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            ButonlariGuncelle()
        End Try
    End Sub

    ''' <summary>
    ''' Walks the control tree recursively, so editors nested in group boxes inside the panel also
    ''' report changes.
    ''' </summary>
    Private Sub DegisiklikTakibi(parent As Control)
        For Each ctrl As Control In parent.Controls
            Dim edit = TryCast(ctrl, BaseEdit)
            If edit IsNot Nothing Then AddHandler edit.EditValueChanged, AddressOf BilgiDegisti
            DegisiklikTakibi(ctrl)
        Next
    End Sub

    Private Sub BilgiDegisti(sender As Object, e As EventArgs)
        If Yukleniyor OrElse Not VeriHazir OrElse IslemSuruyor Then Return
        ' A change to the exit date alone does not mark the record dirty while the visitor is
        ' inside, because that field feeds the exit button, which is disabled when Bekle is set.
        ' Once the visitor has left, the exit date is ordinary saved data and editing it marks the
        ' record dirty.
        If sender IsNot txtCikisTarihi OrElse Durum = MisafirDurum.CikisYapti Then Bekle = True
        ButonlariGuncelle()
    End Sub

    ''' <summary>
    ''' Resets the form to a blank new record. MisafirId 0 and SatirSurumu Nothing are what later
    ''' code reads as "new".
    ''' </summary>
    Private Sub Yeni()
        Dim oncekiYukleme As Boolean = Yukleniyor
        Yukleniyor = True

        Try
            MisafirId = 0
            SatirSurumu = Nothing
            Durum = MisafirDurum.Iceride
            ' Index 0 is used only if the user may record pedestrian visitors. Otherwise the form
            ' starts in index 1, the vehicle mode in ButonlariGuncelle's mapping.
            txtGirisSekli.SelectedIndex = If(Yetkili(Arac.Misafir_Personel, False), 0, 1)
            txtGirisTarihi.EditValue = DateTime.Now
            txtCikisTarihi.EditValue = Nothing
            txtAdSoyad.Text = ""
            txtKimlikNo.Text = ""
            txtTelefon.Text = ""
            txtFirma.Text = ""
            txtZiyaretPersonel.EditValue = Nothing
            txtDepartman.EditValue = Nothing
            txtSebep.Text = ""
            txtKartNo.Text = ""
            txtAciklama.Text = ""
            AracBilgileriniTemizle()
            ' Cleared last, because the field resets above ran with change tracking suppressed and
            ' the blank form counts as clean.
            Bekle = False
        Finally
            Yukleniyor = oncekiYukleme
            ButonlariGuncelle()
        End Try

        txtAdSoyad.Focus()
    End Sub

    Private Sub AracBilgileriniTemizle()
        txtPlaka.Text = ""
        txtAracTuru.EditValue = ""
        txtMarkaModel.Text = ""
        txtRenk.Text = ""
        txtDorsePlaka.Text = ""
    End Sub

    ''' <summary>
    ''' Central enable and read-only logic. It is called after every state change and reads only the
    ''' flags, MisafirId, Durum and the permissions.
    ''' </summary>
    Private Sub ButonlariGuncelle()
        Dim formGirisSekli As MisafirGirisSekli = If(txtGirisSekli.SelectedIndex = 1, MisafirGirisSekli.Aracli, MisafirGirisSekli.Yaya)
        ' Tests save permission for the mode now selected. The MisafirId = 0 argument tells
        ' MisafirKayitYetkisi whether this is a new record or an edit.
        Dim girisKaydetYetkili As Boolean = Yetkili(MisafirKayitYetkisi(formGirisSekli, MisafirId = 0), False)
        ' An existing record also needs edit permission for the mode it was saved with. Switching
        ' a saved pedestrian visit to vehicle mode therefore requires both permissions.
        If MisafirId > 0 Then girisKaydetYetkili = girisKaydetYetkili AndAlso Yetkili(MisafirKayitYetkisi(KayitliGirisSekli, False), False)
        Dim duzenlenebilir As Boolean = VeriHazir AndAlso Not IslemSuruyor AndAlso girisKaydetYetkili

        For Each editor As BaseEdit In New BaseEdit() {txtGirisSekli, txtGirisTarihi, txtAdSoyad, txtKimlikNo, txtTelefon, txtFirma, txtZiyaretPersonel, txtDepartman, txtSebep, txtKartNo, txtAciklama}
            editor.Properties.ReadOnly = Not duzenlenebilir
        Next

        Dim aracli = txtGirisSekli.SelectedIndex = 1
        grpArac.Enabled = aracli AndAlso VeriHazir
        For Each editor As BaseEdit In New BaseEdit() {txtPlaka, txtAracTuru, txtMarkaModel, txtRenk, txtDorsePlaka}
            ' Vehicle editors are writable only in vehicle mode and only when the entry fields
            ' are.
            editor.Properties.ReadOnly = Not duzenlenebilir OrElse Not aracli
        Next

        ' New records can always be saved when editable. Existing ones can be saved only after a
        ' tracked change.
        btnKaydet.Enabled = duzenlenebilir AndAlso (MisafirId = 0 OrElse Bekle)
        btnYeni.Enabled = VeriHazir AndAlso Not IslemSuruyor AndAlso (Yetkili(Arac.Misafir_Personel, False) OrElse Yetkili(Arac.Misafir_Kart, False))
        ' Exit requires a saved visitor still inside, no pending edits, and the exit permission
        ' that matches the saved entry mode.
        btnCikis.Enabled = VeriHazir AndAlso Not IslemSuruyor AndAlso Durum = MisafirDurum.Iceride AndAlso MisafirId > 0 AndAlso Not Bekle AndAlso Yetkili(If(KayitliGirisSekli = MisafirGirisSekli.Aracli, Arac.Misafir_Arac_Cikis, Arac.Misafir_Cikis), False)
        Dim cikisYetkili = Yetkili(If(KayitliGirisSekli = MisafirGirisSekli.Aracli, Arac.Misafir_Arac_Cikis, Arac.Misafir_Cikis), False)
        ' The exit time can be typed only on a saved record when the user holds that exit
        ' permission. After checkout it also needs edit permission, because changing it then means
        ' re-saving the record.
        txtCikisTarihi.Properties.ReadOnly = Not (VeriHazir AndAlso Not IslemSuruyor AndAlso MisafirId > 0 AndAlso cikisYetkili <> False) OrElse (Durum <> MisafirDurum.Iceride AndAlso Not girisKaydetYetkili)
        ' The mode selector stays locked unless the user may save both modes, so a user limited to
        ' one mode cannot switch.
        txtGirisSekli.Properties.ReadOnly = Not duzenlenebilir OrElse (Not Yetkili(MisafirKayitYetkisi(MisafirGirisSekli.Yaya, MisafirId = 0), False) OrElse Not Yetkili(MisafirKayitYetkisi(MisafirGirisSekli.Aracli, MisafirId = 0), False))
        btnYenile.Enabled = Not IslemSuruyor
        btnDisaVer.Enabled = VeriHazir AndAlso Not IslemSuruyor AndAlso GridView1.DataRowCount > 0 AndAlso Yetkili(Arac.Misafir_Rapor, False)
        btnKapat.Enabled = Not IslemSuruyor
        GridControl1.Enabled = Not IslemSuruyor
        grpFiltre.Enabled = Not IslemSuruyor AndAlso Yetkili(Arac.Misafir_Filtre, False)
        txtFiltreBaslangic.Enabled = chkTarih.Checked
        txtFiltreBitis.Enabled = chkTarih.Checked

        lblKayitNo.Text = If(MisafirId = 0, "Kayıt No: Yeni Kayıt", "Kayıt No: " + MisafirId.ToString())
        lblDurum.Text = If(MisafirId = 0, "Yeni Kayıt", If(Durum = MisafirDurum.Iceride, "İçeride", "Çıkış Yapıldı")) + " • " + If(aracli, "Araçlı", "Yaya") + If(txtAdSoyad.Text.Trim() = "", "", " • " + txtAdSoyad.Text.Trim())
        ' These colours match the grid rows in GridView1_RowStyle: green for inside, grey for
        ' exited.
        lblDurum.Appearance.BackColor = If(Durum = MisafirDurum.CikisYapti, Color.FromArgb(235, 238, 241), Color.FromArgb(218, 242, 224))
    End Sub

    Private Sub txtGirisSekli_EditValueChanged(sender As Object, e As EventArgs) Handles txtGirisSekli.EditValueChanged
        If Yukleniyor OrElse Not VeriHazir OrElse IslemSuruyor Then Return
        ' Switching to index 0 wipes the vehicle fields under Yukleniyor, so the cleared fields do
        ' not each fire BilgiDegisti.
        If txtGirisSekli.SelectedIndex = 0 Then
            Dim oncekiYukleme As Boolean = Yukleniyor
            Yukleniyor = True
            Try
                AracBilgileriniTemizle()
            Finally
                Yukleniyor = oncekiYukleme
            End Try
        End If

        ButonlariGuncelle()
    End Sub

    ''' <summary>
    ''' Reads a lookup's key as an integer. Nothing, DBNull or non-numeric values fail TryParse and
    ''' give 0, which Dogrula treats as "not selected".
    ''' </summary>
    Private Shared Function Secim(editor As LookUpEdit) As Integer
        Dim deger As Integer
        Integer.TryParse(Convert.ToString(editor.EditValue), deger)
        Return deger
    End Function

    Private Sub txtZiyaretPersonel_EditValueChanged(sender As Object, e As EventArgs) Handles txtZiyaretPersonel.EditValueChanged
        If Yukleniyor OrElse Not VeriHazir OrElse IslemSuruyor Then Return
        Dim oncekiYukleme As Boolean = Yukleniyor
        Yukleniyor = True

        Try
            ' The department is cleared first, so picking no person or a person without a
            ' department leaves it empty rather than stale.
            txtDepartman.EditValue = Nothing
            ' Returning here still runs Finally, which restores Yukleniyor.
            If Secim(txtZiyaretPersonel) = 0 Then Return
            ' The shared connection may already be open, so it is closed before reopening.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Using komut As New SqlCommand()
                komut.Connection = Baglan
                komut.CommandText = "SELECT PERDEPARTMAN FROM " + Veritabani + "..TIK_PERSONEL WHERE PERID=@pID"
                komut.Parameters.AddWithValue("@pID", Secim(txtZiyaretPersonel))
                Dim departmanId As Integer
                ' A missing row returns Nothing and a NULL column returns DBNull. Both convert to
                ' an empty string, fail TryParse and leave departmentId at 0, so no department is
                ' set.
                Integer.TryParse(Convert.ToString(komut.ExecuteScalar()), departmanId)
                txtDepartman.EditValue = If(departmanId > 0, CObj(departmanId), Nothing)
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            Yukleniyor = oncekiYukleme
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Builds the record to save from the editors. Text is trimmed and plates are normalised.
    ''' </summary>
    Private Function BilgileriOku() As MisafirBilgisi
        Dim aracli = txtGirisSekli.SelectedIndex = 1
        Return New MisafirBilgisi With {
            .Id = MisafirId,
            .GirisSekli = CType(txtGirisSekli.SelectedIndex, MisafirGirisSekli),
            .GirisTarihi = txtGirisTarihi.DateTime,
            .AdSoyad = txtAdSoyad.Text.Trim(),
            .KimlikNo = txtKimlikNo.Text.Trim(),
            .CikisTarihi = If(Durum = MisafirDurum.CikisYapti, CikisTarihiOku(), Nothing),
            .Telefon = txtTelefon.Text.Trim(),
            .Firma = txtFirma.Text.Trim(),
            .PersonelId = Secim(txtZiyaretPersonel),
            .DepartmanId = Secim(txtDepartman),
            .Sebep = txtSebep.Text.Trim(),
            .KartNo = txtKartNo.Text.Trim(),
            .Aciklama = txtAciklama.Text.Trim(),
            .Plaka = If(aracli, PlakaDuzenle(txtPlaka.Text), ""),
            .AracTuru = If(aracli, txtAracTuru.Text.Trim(), ""),
            .MarkaModel = If(aracli, txtMarkaModel.Text.Trim(), ""),
            .Renk = If(aracli, txtRenk.Text.Trim(), ""),
            .DorsePlaka = If(aracli, PlakaDuzenle(txtDorsePlaka.Text), ""),
            .SatirSurumu = SatirSurumu
        }
    End Function

    Private Sub btnKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick
        ' The permission check comes first and warns, so a refused user sees why even if the form
        ' is busy.
        If Not Yetkili(MisafirKayitYetkisi(CType(txtGirisSekli.SelectedIndex, MisafirGirisSekli), MisafirId = 0)) Then Return
        If Not VeriHazir OrElse IslemSuruyor Then Return

        Try
            If txtGirisTarihi.EditValue Is Nothing OrElse IsDBNull(txtGirisTarihi.EditValue) Then
                Msg.Mesaj("Lütfen Giriş Tarihi Giriniz ...", True)
                Return
            End If

            Dim bilgi = BilgileriOku()
            ' A checked-out record must keep an exit time. Clearing it would return BilgileriOku's
            ' exit time as Nothing and silently lose it.
            If Durum = MisafirDurum.CikisYapti AndAlso bilgi.CikisTarihi Is Nothing Then
                Msg.Mesaj("Çıkış Yapılan Kaydın Çıkış Tarihi Silinemez ...", True)
                txtCikisTarihi.Focus()
                Return
            End If

            Dim hata = Dogrula(bilgi)
            If hata <> "" Then
                Msg.Mesaj(hata, True)
                Return
            End If
            If Msg.Sor(Msg.AskSave, False) <> DialogResult.OK Then Return

            ' The busy flag is set before the database call so ButonlariGuncelle locks the form
            ' and FormClosing refuses to close.
            IslemSuruyor = True
            UseWaitCursor = True
            ButonlariGuncelle()
            ' KayitKaydet returns the record's id, so after inserting a new record MisafirId holds
            ' the new id.
            MisafirId = KayitKaydet(bilgi, Islemler.KulKod)
            ' Users who may open records from the grid keep the saved record on screen. Others get
            ' a blank form, since they could not reopen it.
            If Yetkili(Arac.Misafir_Arac_Takibi, False) Then KaydiYukle(MisafirId) Else Yeni()
            Listele()
            Msg.Mesaj("Misafir Giriş Kaydı Kaydedildi ...", False)
        Catch ex As DBConcurrencyException
            Msg.Mesaj(ex.Message, True)
            KaydiYenidenYukle()
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            IslemSuruyor = False
            UseWaitCursor = False
            ButonlariGuncelle()
        End Try
    End Sub

    Private Sub btnCikis_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCikis.ItemClick
        If Not Yetkili(If(KayitliGirisSekli = MisafirGirisSekli.Aracli, Arac.Misafir_Arac_Cikis, Arac.Misafir_Cikis)) Then Return
        If Not VeriHazir OrElse IslemSuruyor OrElse MisafirId = 0 OrElse Durum <> MisafirDurum.Iceride Then Return
        ' Pending edits must be saved first, because the exit call only sends the id, row version
        ' and time, and unsaved changes would be lost.
        If Bekle Then Msg.Mesaj("Lütfen Değişiklikleri Önce Kaydediniz ...", True) : Return

        Dim cikisTarihi = CikisTarihiOku()
        If Not cikisTarihi.HasValue Then Msg.Mesaj("Lütfen Çıkış Tarihi ve Saatini Giriniz ...", True) : txtCikisTarihi.Focus() : Return
        ' The exit time is checked against the entry time on screen. Example: entry 09:00 and exit
        ' 08:30 the same day gives the "before entry" error.
        Dim tarihHatasi = CikisTarihiHatasi(txtGirisTarihi.DateTime, cikisTarihi.Value)
        If tarihHatasi <> "" Then Msg.Mesaj(tarihHatasi, True) : txtCikisTarihi.Focus() : Return
        If Msg.Sor(txtAdSoyad.Text.Trim() + " İçin Çıkış Kaydı Oluşturulsun mu ?", False) <> DialogResult.OK Then Return

        Try
            IslemSuruyor = True
            UseWaitCursor = True
            ButonlariGuncelle()
            ' SatirSurumu is passed so that a record changed elsewhere since it was loaded raises
            ' DBConcurrencyException.
            CikisKaydet(MisafirId, SatirSurumu, cikisTarihi.Value, Islemler.KulKod)
            KaydiYukle(MisafirId)
            Listele()
            Msg.Mesaj("Misafir Çıkış Kaydı Oluşturuldu ...", False)
        Catch ex As DBConcurrencyException
            Msg.Mesaj(ex.Message, True)
            KaydiYenidenYukle()
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            IslemSuruyor = False
            UseWaitCursor = False
            ButonlariGuncelle()
        End Try
    End Sub

    Private Sub btnYeni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        ' Either the pedestrian or the card permission allows a new record. The first test is
        ' silent, so at most one warning appears.
        If Not Yetkili(Arac.Misafir_Personel, False) AndAlso Not Yetkili(Arac.Misafir_Kart) Then Return
        If Not VeriHazir OrElse IslemSuruyor Then Return
        If Bekle AndAlso Msg.Sor(Msg.AskNew, True) <> DialogResult.OK Then Return
        Yeni()
    End Sub

    Private Sub btnYenile_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYenile.ItemClick
        If IslemSuruyor Then Return
        ' If the initial load failed, refresh retries the whole startup instead of just relisting.
        If Not VeriHazir Then IlkYukleme() : Return
        Listele()
        ' An open record is reloaded only when it has no pending edits, so refresh never
        ' overwrites what the user is typing.
        If MisafirId > 0 AndAlso Not Bekle Then KaydiYenidenYukle()
    End Sub

    Private Sub btnDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick
        If Not Yetkili(Arac.Misafir_Rapor) Then Return
        Try
            Using exportForm As New FrmExport(GridView1, Text)
                exportForm.ShowDialog(Me)
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Close()
    End Sub

    ''' <summary>
    ''' Any filter change relists immediately. Changes made while loading or during an operation are
    ''' ignored.
    ''' </summary>
    Private Sub FiltreDegisti(sender As Object, e As EventArgs) Handles txtFiltreDurum.EditValueChanged, txtFiltreBaslangic.EditValueChanged, txtFiltreBitis.EditValueChanged, chkTarih.CheckedChanged
        If Yukleniyor OrElse Not VeriHazir OrElse IslemSuruyor Then Return
        Listele()
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Dim hitInfo As GridHitInfo = GridView1.CalcHitInfo(GridControl1.PointToClient(MousePosition))
        ' Only clicks on a row open it. Headers, the empty area and scroll bars are ignored.
        If hitInfo.InRow OrElse hitInfo.InRowCell Then SeciliKaydiAc()
    End Sub

    Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        If e.KeyCode <> Keys.Enter Then Return
        ' Enter is consumed so the grid does not also act on it.
        e.Handled = True
        e.SuppressKeyPress = True
        SeciliKaydiAc()
    End Sub

    Private Sub SeciliKaydiAc()
        ' Opening a record from the grid uses the same permission that btnKaydet uses to decide
        ' whether a saved record stays on screen.
        If Not Yetkili(Arac.Misafir_Arac_Takibi) Then Return
        If IslemSuruyor Then Return
        Dim satir As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If satir Is Nothing Then Return
        ' Unsaved edits are discarded only after confirmation.
        If Bekle AndAlso Msg.Sor(Msg.AskNew, True) <> DialogResult.OK Then Return

        Try
            ' MISID in the listed row is the record id KaydiYukle expects.
            KaydiYukle(CInt(satir("MISID")))
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridView1_RowStyle(sender As Object, e As RowStyleEventArgs) Handles GridView1.RowStyle
        If e.RowHandle < 0 Then Return
        Dim satir As DataRow = GridView1.GetDataRow(e.RowHandle)
        If satir Is Nothing Then Return

        ' HighPriority makes these colours override the view's other row appearances. MISDURUM 0
        ' is shown green, like an inside visitor in the status label.
        e.HighPriority = True
        e.Appearance.ForeColor = Color.Black
        e.Appearance.BackColor = If(CInt(satir("MISDURUM")) = 0, Color.FromArgb(218, 242, 224), Color.FromArgb(235, 238, 241))
    End Sub

    Private Sub FrmMisafirGirisCikis_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is refused outright while a save or exit is running, so the connection is not
        ' disposed mid-call.
        If IslemSuruyor Then e.Cancel = True : Return
        If Bekle AndAlso Msg.Sor("Kaydedilmemiş Değişiklikler Var. Kapatmak İstediğinize Emin Misiniz ?", True) <> DialogResult.OK Then e.Cancel = True
    End Sub

    Private Sub FrmMisafirGirisCikis_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Baglan.Dispose()
    End Sub

    ''' <summary>
    ''' Removes every whitespace character and upper-cases invariantly, so "34 ab 123" becomes
    ''' "34AB123". Nothing gives an empty string.
    ''' </summary>
    Private Shared Function PlakaDuzenle(deger As String) As String
        Dim sonuc As New StringBuilder()
        For Each karakter In If(deger, "")
            If Char.IsWhiteSpace(karakter) Then Continue For
            sonuc.Append(Char.ToUpperInvariant(karakter))
        Next
        Return sonuc.ToString()
    End Function

    Private Function CikisTarihiOku() As DateTime?
        ' The Text check treats an editor that still holds a value but shows blank text as empty.
        If txtCikisTarihi.EditValue Is Nothing OrElse IsDBNull(txtCikisTarihi.EditValue) OrElse txtCikisTarihi.Text.Trim() = "" Then Return Nothing
        Return txtCikisTarihi.DateTime
    End Function

    Private Shared Function CikisTarihiHatasi(giris As DateTime, cikis As DateTime) As String
        ' Rejects times below SQL Server's datetime minimum and times more than one minute ahead
        ' of the clock. At 10:00, 10:00:45 passes and 10:02 fails.
        If cikis < SqlTypes.SqlDateTime.MinValue.Value OrElse cikis > DateTime.Now.AddMinutes(1) Then Return "Lütfen Geçerli Çıkış Tarihi Giriniz. İleri Tarihe Çıkış Yapılamaz ..."
        If cikis < giris Then Return "Çıkış Tarihi Giriş Tarihinden Önce Olamaz ..."
        Return ""
    End Function

    ''' <summary>
    ''' Returns the first failing rule's message, or an empty string when the record is valid, so
    ''' callers test only for "".
    ''' </summary>
    Private Shared Function Dogrula(bilgi As MisafirBilgisi) As String
        If bilgi Is Nothing Then Return "Misafir Bilgisi Bulunamadı ..."
        ' Catches a selector index that has no matching MisafirGirisSekli member, such as no
        ' selection.
        If Not [Enum].IsDefined(GetType(MisafirGirisSekli), bilgi.GirisSekli) Then Return "Lütfen Giriş Şekli Seçiniz ..."
        If String.IsNullOrWhiteSpace(bilgi.AdSoyad) Then Return "Lütfen Misafir Adı Soyadı Giriniz ..."
        If String.IsNullOrWhiteSpace(bilgi.Sebep) Then Return "Lütfen Ziyaret Nedeni Giriniz ..."
        If bilgi.PersonelId < 0 OrElse bilgi.DepartmanId < 0 Then Return "Geçersiz Personel veya Departman ..."
        ' At least one of person or department is required. Negative ids are rejected separately
        ' above.
        If bilgi.PersonelId = 0 AndAlso bilgi.DepartmanId = 0 Then Return "Lütfen Ziyaret Edilen Personel veya Departman Seçiniz ..."
        If bilgi.GirisTarihi < SqlTypes.SqlDateTime.MinValue.Value OrElse bilgi.GirisTarihi > DateTime.Now.AddMinutes(1) Then Return "Lütfen Geçerli Giriş Tarihi Giriniz. İleri Tarihe Giriş Yapılamaz ..."
        If bilgi.CikisTarihi IsNot Nothing Then
            Dim tarihHatasi = CikisTarihiHatasi(bilgi.GirisTarihi, bilgi.CikisTarihi.Value)
            If tarihHatasi <> "" Then Return tarihHatasi
        End If
        If bilgi.GirisSekli = MisafirGirisSekli.Aracli AndAlso String.IsNullOrWhiteSpace(PlakaDuzenle(bilgi.Plaka)) Then Return "Araçlı Girişte Plaka Girilmesi Zorunludur ..."
        If bilgi.GirisSekli = MisafirGirisSekli.Yaya AndAlso (bilgi.Plaka <> "" OrElse bilgi.AracTuru <> "" OrElse bilgi.MarkaModel <> "" OrElse bilgi.Renk <> "" OrElse bilgi.DorsePlaka <> "") Then Return "Yaya Girişinde Araç Bilgisi Kullanılamaz ..."

        ' Each field is paired by position with the limit below, so both arrays must keep the same
        ' order and length. Plates are measured after normalisation. Example: a 151-character name
        ' exceeds 150 and fails.
        Dim alanlar = New String() {bilgi.AdSoyad, bilgi.KimlikNo, bilgi.Telefon, bilgi.Firma, bilgi.Sebep, bilgi.KartNo, bilgi.Aciklama, PlakaDuzenle(bilgi.Plaka), bilgi.AracTuru, bilgi.MarkaModel, bilgi.Renk, PlakaDuzenle(bilgi.DorsePlaka)}
        Dim limitler = New Integer() {150, 50, 40, 150, 200, 30, 500, 20, 40, 100, 30, 20}
        For index = 0 To alanlar.Length - 1
            If If(alanlar(index), "").Length > limitler(index) Then Return "Girilen Bilgiler İzin Verilen Uzunluğu Aşıyor ..."
        Next

        If bilgi.Id < 0 Then Return "Geçersiz Misafir Numarası ..."
        ' An existing record must carry an 8-byte row version read when it was loaded. Without it
        ' the save cannot be checked for conflicts, so the user is asked to reopen it.
        If bilgi.Id > 0 AndAlso (bilgi.SatirSurumu Is Nothing OrElse bilgi.SatirSurumu.Length <> 8) Then Return "Lütfen Kaydı Yeniden Açınız ..."
        Return ""
    End Function

    Private Shared Sub KullaniciKontrol(kullanici As String)
        ' Rejects a blank user code or one longer than 50 characters by throwing
        ' ArgumentException.
        If String.IsNullOrWhiteSpace(kullanici) OrElse kullanici.Length > 50 Then Throw New ArgumentException("Geçerli Kullanıcı Oturumu Bulunamadı ...")
    End Sub

End Class

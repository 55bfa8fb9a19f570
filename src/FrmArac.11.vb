' Sets the vehicle form's controls to enabled, disabled, hidden or read-only according to the
' current user's YetkiArac permissions. A single method first handles the main record, then each
' sub-record tab in turn (sigorta, mtv, ceza, tuv, bakim, sefer). For each one it picks the add or
' update permission depending on whether that tab's id box is blank or "0". Most sub-record save
' and add buttons also require the main record to exist already. A flag shared with the rest of
' the class blocks re-entry while the method runs.
Imports YetkiArac = ObredexCommon.Obredex.Yetki.Arac

Partial Public Class FrmArac
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub YetkileriUygula()
        ' YetkiUygulaniyor is set before any control changes and cleared in Finally. If setting a
        ' control's state raises an event that calls back here, the nested call returns at once.
        ' The flag is also cleared on the early return below.
        If YetkiUygulaniyor Then Return
        YetkiUygulaniyor = True
        Try
            ' Before these members exist there is nothing to apply. Returning here still runs
            ' Finally.
            If SaltOkunurAlanlar Is Nothing OrElse txtid Is Nothing Then Return
            ' A blank or zero id marks an unsaved record. For example, " 0 " trims to "0" and
            ' counts as new, so Ekle is checked instead of Guncelle.
            Dim yeniKayit As Boolean = txtid.Text.Trim() = "" OrElse txtid.Text.Trim() = "0"
            Dim kayitYetkili As Boolean = Yetkili(If(yeniKayit, YetkiArac.Ekle, YetkiArac.Guncelle), False)
            AlanlariYetkilendir(sayfa_info, kayitYetkili, SaltOkunurAlanlar)
            btnKaydet.Enabled = kayitYetkili
            btnKaydetYeni.Enabled = kayitYetkili
            BarButtonItem1.Enabled = Yetkili(YetkiArac.Ekle, False)
            BarButtonItem19.Enabled = Yetkili(YetkiArac.Listele, False)
            ' Copy, delete and print apply only to a saved record, so all three depend on
            ' yeniKayit.
            BarButtonItem20.Enabled = Not yeniKayit AndAlso Yetkili(YetkiArac.Kopyala, False)
            btnSil.Enabled = Not yeniKayit AndAlso Yetkili(YetkiArac.Sil, False)
            btnYazdir.Enabled = Not yeniKayit AndAlso Yetkili(YetkiArac.Yazdir, False)
            ' This line must run before the two photo buttons below, because both read
            ' txtresim.Visible.
            txtresim.Visible = Yetkili(YetkiArac.FotoGoruntule, False)
            btnFotoEkle.Enabled = kayitYetkili AndAlso txtresim.Visible AndAlso Yetkili(YetkiArac.FotoEkle, False)
            ' Delete needs either more than one image, or exactly one image that is not the
            ' BosResim instance. One image that is BosResim leaves the button disabled.
            btnFotoSil.Enabled = kayitYetkili AndAlso txtresim.Visible AndAlso (txtresim.Images.Count > 1 OrElse (txtresim.Images.Count = 1 AndAlso txtresim.Images(0) IsNot BosResim)) AndAlso Yetkili(YetkiArac.FotoSil, False)

            Dim sigortaYetkili, mtvYetkili, cezaYetkili, muayeneYetkili, bakimYetkili, yeniSefer, seferYetkili As Boolean
            ' All four navigation buttons share the single Gezinme permission.
            For Each gezinmeButonu As DevExpress.XtraBars.BarButtonItem In New DevExpress.XtraBars.BarButtonItem() {BtnIlk, BtnOnceki, BtnSonraki, BtnSon}
                gezinmeButonu.Enabled = Yetkili(YetkiArac.Gezinme, False)
            Next

            ' The tab is shown if the user holds any one of the view, list or add permissions.
            sayfa_sigorta.PageVisible = Yetkili(YetkiArac.SigortaGoruntule, False) OrElse Yetkili(YetkiArac.SigortaListele, False) OrElse Yetkili(YetkiArac.SigortaEkle, False)
            ' The choice between add and update comes from the tab's own id, independent of
            ' whether the main record is new.
            sigortaYetkili = Yetkili(If(txtsigortaid.Text.Trim() = "" OrElse txtsigortaid.Text.Trim() = "0", YetkiArac.SigortaEkle, YetkiArac.SigortaGuncelle), False)
            AlanlariYetkilendir(sayfa_sigorta, sigortaYetkili, SaltOkunurAlanlar)
            btnSigortaKaydet.Enabled = Not yeniKayit AndAlso sigortaYetkili
            btnSigortaYeni.Enabled = Not yeniKayit AndAlso Yetkili(YetkiArac.SigortaEkle, False)
            ' Deleting needs both a saved vehicle and a sub-record whose id is neither blank nor
            ' "0".
            btnSigortaSil.Enabled = Not yeniKayit AndAlso txtsigortaid.Text.Trim() <> "" AndAlso txtsigortaid.Text.Trim() <> "0" AndAlso Yetkili(YetkiArac.SigortaSil, False)

            sayfa_mtv.PageVisible = Yetkili(YetkiArac.MtvGoruntule, False) OrElse Yetkili(YetkiArac.MtvListele, False) OrElse Yetkili(YetkiArac.MtvEkle, False)
            mtvYetkili = Yetkili(If(txtmtvid.Text.Trim() = "" OrElse txtmtvid.Text.Trim() = "0", YetkiArac.MtvEkle, YetkiArac.MtvGuncelle), False)
            AlanlariYetkilendir(sayfa_mtv, mtvYetkili, SaltOkunurAlanlar)
            BarButtonItem38.Enabled = Not yeniKayit AndAlso mtvYetkili
            BarButtonItem39.Enabled = Not yeniKayit AndAlso Yetkili(YetkiArac.MtvEkle, False)
            BarButtonItem40.Enabled = Not yeniKayit AndAlso txtmtvid.Text.Trim() <> "" AndAlso txtmtvid.Text.Trim() <> "0" AndAlso Yetkili(YetkiArac.MtvSil, False)

            sayfa_ceza.PageVisible = Yetkili(YetkiArac.CezaGoruntule, False) OrElse Yetkili(YetkiArac.CezaListele, False) OrElse Yetkili(YetkiArac.CezaEkle, False)
            cezaYetkili = Yetkili(If(txtcezaid.Text.Trim() = "" OrElse txtcezaid.Text.Trim() = "0", YetkiArac.CezaEkle, YetkiArac.CezaGuncelle), False)
            AlanlariYetkilendir(sayfa_ceza, cezaYetkili, SaltOkunurAlanlar)
            btnCezaKaydet.Enabled = Not yeniKayit AndAlso cezaYetkili
            btnCezaYeni.Enabled = Not yeniKayit AndAlso Yetkili(YetkiArac.CezaEkle, False)
            btnCezaSil.Enabled = Not yeniKayit AndAlso txtcezaid.Text.Trim() <> "" AndAlso txtcezaid.Text.Trim() <> "0" AndAlso Yetkili(YetkiArac.CezaSil, False)

            sayfa_tuv.PageVisible = Yetkili(YetkiArac.MuayeneGoruntule, False) OrElse Yetkili(YetkiArac.MuayeneListele, False) OrElse Yetkili(YetkiArac.MuayeneEkle, False)
            muayeneYetkili = Yetkili(If(txttuvid.Text.Trim() = "" OrElse txttuvid.Text.Trim() = "0", YetkiArac.MuayeneEkle, YetkiArac.MuayeneGuncelle), False)
            AlanlariYetkilendir(sayfa_tuv, muayeneYetkili, SaltOkunurAlanlar)
            btnMuayeneKaydet.Enabled = Not yeniKayit AndAlso muayeneYetkili
            btnMuayeneYeni.Enabled = Not yeniKayit AndAlso Yetkili(YetkiArac.MuayeneEkle, False)
            btnMuayeneSil.Enabled = Not yeniKayit AndAlso txttuvid.Text.Trim() <> "" AndAlso txttuvid.Text.Trim() <> "0" AndAlso Yetkili(YetkiArac.MuayeneSil, False)

            sayfa_bakim.PageVisible = Yetkili(YetkiArac.BakimGoruntule, False) OrElse Yetkili(YetkiArac.BakimListele, False) OrElse Yetkili(YetkiArac.BakimEkle, False)
            bakimYetkili = Yetkili(If(txtbakimid.Text.Trim() = "" OrElse txtbakimid.Text.Trim() = "0", YetkiArac.BakimEkle, YetkiArac.BakimGuncelle), False)
            AlanlariYetkilendir(sayfa_bakim, bakimYetkili, SaltOkunurAlanlar)
            btnBakimKaydet.Enabled = Not yeniKayit AndAlso bakimYetkili
            btnBakimYeni.Enabled = Not yeniKayit AndAlso Yetkili(YetkiArac.BakimEkle, False)
            btnBakimSil.Enabled = Not yeniKayit AndAlso txtbakimid.Text.Trim() <> "" AndAlso txtbakimid.Text.Trim() <> "0" AndAlso Yetkili(YetkiArac.BakimSil, False)
            ' The grid's editability copies the maintenance save button, so these lines must
            ' follow the assignment to btnBakimKaydet.
            GridView6.OptionsBehavior.Editable = btnBakimKaydet.Enabled
            GridView6.OptionsBehavior.ReadOnly = Not btnBakimKaydet.Enabled

            ' These print buttons check only their permission and do not depend on yeniKayit.
            btnCezaYazdir.Enabled = Yetkili(YetkiArac.CezaYazdir, False)
            btnMuayeneYazdir.Enabled = Yetkili(YetkiArac.MuayeneYazdir, False)
            btnBakimYazdir.Enabled = Yetkili(YetkiArac.BakimYazdir, False)

            sayfa_sefer.PageVisible = Yetkili(YetkiArac.SeferGoruntule, False) OrElse Yetkili(YetkiArac.SeferListele, False) OrElse Yetkili(YetkiArac.SeferEkle, False)
            ' yeniSefer follows the same blank-or-"0" rule as yeniKayit, applied to the trip id.
            yeniSefer = txtseferid.Text.Trim() = "" OrElse txtseferid.Text.Trim() = "0"
            seferYetkili = Yetkili(If(yeniSefer, YetkiArac.SeferEkle, YetkiArac.SeferGuncelle), False)
            AlanlariYetkilendir(sayfa_sefer, seferYetkili, SaltOkunurAlanlar)
            ' The return fields stay editable only with SeferDonusGuncelle. Even then, a new trip
            ' without add permission keeps them read-only.
            txtDonusTar.Properties.ReadOnly = Not Yetkili(YetkiArac.SeferDonusGuncelle, False) OrElse (yeniSefer AndAlso Not seferYetkili)
            txtDonusKm.Properties.ReadOnly = txtDonusTar.Properties.ReadOnly
            lstGorevliler.Enabled = seferYetkili
            lstGorevYerleri.Enabled = seferYetkili
            ' An existing trip can still be saved with only SeferDonusGuncelle, so the return
            ' fields above can be stored without update permission.
            btnSeferKaydet.Enabled = Not yeniKayit AndAlso (seferYetkili OrElse (Not yeniSefer AndAlso Yetkili(YetkiArac.SeferDonusGuncelle, False)))
            ' BarButtonItem41 mirrors the trip save button, so it must be set after that button.
            BarButtonItem41.Enabled = btnSeferKaydet.Enabled
            btnSeferYeni.Enabled = Not yeniKayit AndAlso Yetkili(YetkiArac.SeferEkle, False)
            ' Delete and print here check yeniSefer but not yeniKayit, unlike the other tabs.
            btn_Sil.Enabled = Not yeniSefer AndAlso Yetkili(YetkiArac.SeferSil, False)
            btnSeferYazdir.Enabled = Not yeniSefer AndAlso Yetkili(YetkiArac.SeferYazdir, False)

            ' The document tab is hidden on every call, whatever the permissions.
            sayfa_Dokuman.PageVisible = False
        Finally
            YetkiUygulaniyor = False
        End Try
    End Sub

    ''' <summary>
    ''' The explicit values 1 and 2 keep each member's integer fixed even if the members are
    ''' reordered.
    ''' </summary>
    Public Enum AracKayitIslem As Integer
        Olusturma = 1
        Guncelleme = 2
    End Enum

End Class

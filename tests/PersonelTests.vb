Imports DevExpress.XtraBars
Imports PelviVia.Definition

''' <summary>Personnel card, personnel list, workplaces, document types, wages, garnishments, defaults and the record lists.</summary>
Public Class PersonelTests

    Private Shared Function PersonelEkle(ad As String, Optional cikis As Date? = Nothing) As Integer
        Return CInt(Deger("INSERT INTO IK..TIK_PERSONEL(PERADI,PERSOYAD,PERPKNO,PERISTENCIKTAR,PERNETMAAS) VALUES(@p0,'TEST',@p1,@p2,1000); SELECT CAST(SCOPE_IDENTITY() AS int)",
                          ad, Benzersiz(), If(cikis, New Date(1900, 1, 1))))
    End Function

    ''' <summary>
    ''' Saving the card needs a name before anything else. A saved card gets the new PERID as its
    ''' file number and shows the wage tab. Deleting the card also removes its work-group link row.
    ''' </summary>
    <Fact>
    Public Sub Kart_YeniKaydetGrupSil()
        ' Hazirla runs the program start-up only once for the whole test run, so calling it at the
        ' top of each test costs nothing after the first.
        Oturum.Hazirla()
        Dim ad = "KART" & Benzersiz()
        ' The work group is inserted straight into the table. The card can then pick it by its
        ' identity without the group form being opened.
        Dim grup = CInt(Deger("INSERT INTO IK..TIK_CALISMAGRUP(CGRANA,CGRALT,CGRAKTIF,CGRMESAIODE) VALUES(@p0,'ALT',1,0); SELECT CAST(SCOPE_IDENTITY() AS int)", ad))
        Dim pk = Benzersiz()
        Using kart As New FrmInsanKaynaklari
            kart.Show()
            ' No answers are queued here, so the save with an empty card shows only the validation
            ' message that Mesajlar then reports.
            Diyalog.Cevapla()
            Tikla(kart, kart.btnKaydet)
            Assert.Contains("Lütfen Personel Adını Giriniz", Mesajlar())
            kart.txtAdi.Text = ad : kart.txtSoyadi.Text = "BIR" : kart.txtPkNo.Text = pk
            kart.txtCalismaGrubu.EditValue = grup
            ' Two OK answers are queued before the click, because the save raises its dialogs
            ' while the click is still running.
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            Tikla(kart, kart.btnKaydet)
            ' The name carries a Benzersiz suffix, so this lookup can match only the row this test
            ' has just saved.
            Dim id = CInt(Deger("SELECT PERID FROM IK..TIK_PERSONEL WHERE PERADI=@p0", ad))
            Assert.Equal(grup, CInt(Deger("SELECT PCGCGRID FROM IK..TIK_PERCALISMAGRUP WHERE PCGPERID=@p0", id)))
            Assert.Equal(id.ToString, kart.txtDosyaNumarasi.Text)
            Assert.True(kart.TabUcret.PageVisible)
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            Tikla(kart, kart.btnSil)
            ' Both tables are checked because the person row and the work-group link row are
            ' separate, and the delete must remove both.
            Assert.Equal(0, Sorgu("SELECT PERID FROM IK..TIK_PERSONEL WHERE PERID=@p0", id).Rows.Count)
            Assert.Equal(0, Sorgu("SELECT PCGID FROM IK..TIK_PERCALISMAGRUP WHERE PCGPERID=@p0", id).Rows.Count)
            kart.Close()
        End Using
    End Sub

    ''' <summary>
    ''' The card is loaded from an existing person and checks the derived info labels. It then works
    ''' the wage, garnishment and entry/exit sub-forms in turn, each driven from inside a dialog
    ''' callback.
    ''' </summary>
    <Fact>
    Public Sub Kart_UcretIcraGirisCikisBilgi()
        Oturum.Hazirla()
        Dim id = PersonelEkle("ALT" & Benzersiz())
        ' The dates are chosen for exact label values. Hire date today −3y −10d gives "3 Yıl 0 Ay
        ' 10 Gün". Birth date today −30y +5d is a birthday five days away, so the age is still 29.
        Sorgu("UPDATE IK..TIK_PERSONEL SET PERILKISEGIRTAR=@p0,PERDOGTAR=@p1 WHERE PERID=@p2", Date.Today.AddYears(-3).AddDays(-10), Date.Today.AddYears(-30).AddDays(5), id)
        Using kart As New FrmInsanKaynaklari
            kart.Show()
            kart.EskiPersonel(id)
            Assert.Equal("29", kart.UserPerInfo1.lblYas.Text)
            Assert.Equal("5 Gün", kart.UserPerInfo1.lblDogumKalanSure.Text)
            Assert.Equal("3 Yıl 0 Ay 10 Gün", kart.UserPerInfo1.lblCalismaSure.Text)
            ' With just over three years of service, the card is expected to show an eight-week
            ' notice period.
            Assert.Equal("8 Hafta", kart.UserPerInfo1.lblIhbarSure.Text)
            ' wage history: a negative wage is refused, then two entries; the newest is the person's wage
            Diyalog.Cevapla(Sub(f)
                                Dim u = DirectCast(f, FrmTanimUcret)
                                u.txtMaasTuru.SelectedItem = "Aylık"
                                u.txtTarih.EditValue = Date.Today.AddMonths(-2) : u.txtUcret.EditValue = -5D
                                u.SimpleButton1.PerformClick()
                                u.txtUcret.EditValue = 2000D : u.txtDigerUcret.EditValue = 100D
                                u.SimpleButton1.PerformClick()
                                ' The second entry is dated a month later than the first. Being
                                ' the newest, its 3000 must become PERNETMAAS instead of the 2000
                                ' from the earlier entry.
                                u.txtTarih.EditValue = Date.Today.AddMonths(-1) : u.txtUcret.EditValue = 3000D
                                u.SimpleButton1.PerformClick()
                                u.Close()
                            End Sub)
            ' Five OK answers are queued for the messages raised during the three saves in the
            ' wage callback, the refused one included.
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK, DialogResult.OK, DialogResult.OK, DialogResult.OK)
            kart.TabControl.SelectedTabPage = kart.TabUcret
            kart.btnUcretTanim.PerformClick()
            Assert.Contains("Ücret Eksi Olamaz", Mesajlar())
            ' Only two rows remain because the −5 entry never reached the table.
            Assert.Equal(2, Sorgu("SELECT UCRID FROM IK..TIK_PERUCRET WHERE UCRPERID=@p0", id).Rows.Count)
            Assert.Equal(3000D, CDec(Deger("SELECT PERNETMAAS FROM IK..TIK_PERSONEL WHERE PERID=@p0", id)))
            ' The card shows the new wage in "N2" form under the current culture, so the expected
            ' text is built the same way, not hard-coded.
            Assert.Equal(3000D.ToString("N2"), kart.txtNetMaas.Text)
            ' garnishment and its payments
            kart.txtIcraDaire.Text = "ANKARA 1" : kart.txtIcraDosyaNo.Text = "2024/1" : kart.txtIcraTutar.Text = "5000"
            ' Two OK answers cover the messages raised by adding the garnishment.
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            kart.TabControl.SelectedTabPage = kart.TabIcra
            kart.btnIcraEkle.PerformClick()
            Dim icra = Deger("SELECT ICRAID FROM IK..TIK_ICRA WHERE ICRAPERID=@p0", id).ToString
            ' The first garnishment row is focused because the payments form works on the focused
            ' garnishment.
            kart.viewIcra.FocusedRowHandle = 0
            Diyalog.Cevapla(Sub(f)
                                Dim o = DirectCast(f, FrmIcraOdemeler)
                                Tikla(o, o.BarButtonItem2)
                                ' Clearing the amount before saving is what produces the "Lütfen
                                ' Tutar Giriniz" message checked after the click.
                                o.txtTutar.EditValue = Nothing
                                Tikla(o, o.BarButtonItem1)
                                o.txtTutar.EditValue = 750D : o.txtEvrNo.Text = "E1"
                                Tikla(o, o.BarButtonItem1)
                                o.GridView1.FocusedRowHandle = 0
                                ' The payment id box is emptied first, so only the grid
                                ' double-click can refill it with the focused payment.
                                o.txtOdemeId.Text = "" : CiftTikla(o.GridControl1)
                                Tikla(o, o.BarButtonItem3)
                            End Sub)
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK, DialogResult.OK)
            kart.btnIcraOdemeler.PerformClick()
            Assert.Contains("Lütfen Tutar Giriniz", Mesajlar())
            ' The evrak number "E1" makes sure the row found is the 750 payment saved in the
            ' callback, not one from the refused attempt.
            Assert.Equal(750D, CDec(Deger("SELECT ODETUTAR FROM IK..TIK_ICRAODEME WHERE ODEPERID=@p0 AND ODEICRAID=@p1 AND ODEEVRNO='E1'", id, icra)))
            ' entry/exit record through FrmPersonelGirisCikis
            Diyalog.Cevapla(Sub(f)
                                Dim g = DirectCast(f, FrmPersonelGirisCikis)
                                g.txtGirisTarihi.EditValue = Date.Today.AddDays(-1) : g.txtGirisSaati.EditValue = Date.Today.AddHours(8)
                                g.txtCikisTarihi.EditValue = Date.Today.AddDays(-1) : g.txtCikisSaati.EditValue = Date.Today.AddHours(17)
                                g.btnKaydet.PerformClick()
                            End Sub)
            Diyalog.Cevapla(DialogResult.OK)
            kart.TabControl.SelectedTabPage = kart.TabGirisCikis
            kart.btnGirisCikisYeni.PerformClick()
            ' Exactly one entry/exit row appears because the person was created fresh for this
            ' test.
            Assert.Equal(1, kart.viewGirisCikis.RowCount)
            ' Entry/exit rows are keyed by PKNO, so the card's PkNo field finds them. The 17:00
            ' exit time comes back as "17:00:00".
            Assert.Equal("17:00:00", Deger("SELECT CSAAT FROM IK..TIK_GIRISCIKIS WHERE PKNO=@p0", kart.txtPkNo.Text).ToString)
            kart.Close()
        End Using
    End Sub

    ''' <summary>A permission profile with every grant of the full one but the given Personel rights.</summary>
    Private Shared Function Profil(ParamArray eksik As Integer()) As String
        ' With the "P" prefix the code is seven characters and cannot clash with an existing
        ' profile or with 'TAM'.
        Dim kod = "P" & Benzersiz()
        ' Every right of the 'TAM' profile is copied under the new code in one INSERT … SELECT.
        ' Only the rights passed in are then deleted from it.
        Sorgu("INSERT INTO MASTER..TKULYETKI(YETKIKOD,MODUL,YETKI) SELECT @p0,MODUL,YETKI FROM MASTER..TKULYETKI WHERE YETKIKOD='TAM'", kod)
        For Each y In eksik
            ' Only rows of the 'Personel' module are deleted. Rights of every other module stay as
            ' they are in 'TAM'.
            Sorgu("DELETE FROM MASTER..TKULYETKI WHERE YETKIKOD=@p0 AND MODUL='Personel' AND YETKI=@p1", kod, y)
        Next
        Return kod
    End Function

    ''' <summary>
    ''' The list filters people by whether they have left. It refreshes, opens a card, guards export
    ''' and wage columns by rights, and works as a single-person picker.
    ''' </summary>
    <Fact>
    Public Sub PersonelList_DurumAcSecAktarUcretYetkisi()
        Oturum.Hazirla()
        Dim calisan = PersonelEkle("LST" & Benzersiz())
        ' Giving this person an exit date three days ago makes them a leaver. The default helper
        ' value, 1900-01-01, counts as still working.
        Dim ayrilan = PersonelEkle("LST" & Benzersiz(), Date.Today.AddDays(-3))
        Using l As New FrmPersonelList
            l.Show() : Application.DoEvents()
            Dim v = l.UserPersonelList1.GridView1
            ' Satir gives −1 when no row holds the value. The default filter therefore shows the
            ' current employee and hides the leaver.
            Assert.True(Satir(v, "PERID", calisan) >= 0) : Assert.Equal(-1, Satir(v, "PERID", ayrilan))
            l.txtPersonelDurumu.EditValue = "Ayrılan"
            Assert.Equal(-1, Satir(v, "PERID", calisan)) : Assert.True(Satir(v, "PERID", ayrilan) >= 0)
            l.txtPersonelDurumu.EditValue = "Tümü"
            ' This person is added after the list has loaded, so it can only appear once btnYenile
            ' reloads the list.
            Dim yeni = PersonelEkle("LST" & Benzersiz())
            Tikla(l, l.btnYenile)
            Assert.True(Satir(v, "PERID", calisan) >= 0 AndAlso Satir(v, "PERID", ayrilan) >= 0 AndAlso Satir(v, "PERID", yeni) >= 0)
            v.FocusedRowHandle = Satir(v, "PERID", calisan)
            Tikla(l, l.btnDuzenle)
            ' btnDuzenle opens the card as a separate open form. It is found through
            ' Application.OpenForms, and Single also proves that only one card opened.
            Dim kart = Application.OpenForms.OfType(Of FrmInsanKaynaklari).Single()
            Assert.Equal(calisan.ToString, kart.txtDosyaNumarasi.Text)
            kart.Close()
            ' export with the wage columns needs the export right
            Dim eski = ObredexCommon.Islemler.KulInfo.KULYETKIKOD
            Try
                ObredexCommon.Islemler.KulInfo.KULYETKIKOD = Profil(CInt(ObredexCommon.Obredex.Yetki.Personel.Disa_VeriAktar))
                Diyalog.Cevapla()
                Tikla(l, l.btnDisaVer)
                ' Without the export right, the refusal message names the missing right,
                ' Disa_VeriAktar.
                Assert.Contains("Disa_VeriAktar", Mesajlar())
            Finally
                ObredexCommon.Islemler.KulInfo.KULYETKIKOD = eski
            End Try
            ' Back on the original profile, the same button opens the export form. The callback
            ' only checks its type and closes it.
            Diyalog.Cevapla(Sub(f)
                                Assert.IsType(Of ObredexForms.FrmExport)(f)
                                f.Close()
                            End Sub)
            Tikla(l, l.btnDisaVer)
            Tikla(l, l.btnKapat)
        End Using
        ' without the wage right the wage columns are gone from list and export
        Dim eski2 = ObredexCommon.Islemler.KulInfo.KULYETKIKOD
        Try
            ' This profile lacks only the wage-viewing right.
            ObredexCommon.Islemler.KulInfo.KULYETKIKOD = Profil(CInt(ObredexCommon.Obredex.Yetki.Personel.PersonelMaasGoruntule))
            Using l As New FrmPersonelList
                l.Show() : Application.DoEvents()
                ' The list's data table has no wage column at all, so the wage is left out of the
                ' data itself and not only hidden in the grid.
                Assert.False(DirectCast(l.UserPersonelList1.GrdCntrlKayitliPersonel.DataSource, DataTable).Columns.Contains("PERNETMAAS"))
                Assert.False(l.UserPersonelList1.colPERNETMAAS.Visible)
            End Using
        Finally
            ObredexCommon.Islemler.KulInfo.KULYETKIKOD = eski2
        End Try
        ' picker: FrmArac's fine driver
        Using l As New FrmPersonelList(True)
            Diyalog.Cevapla(Sub(f)
                                Dim p = DirectCast(f, FrmPersonelList)
                                p.UserPersonelList1.GridView1.FocusedRowHandle = Satir(p.UserPersonelList1.GridView1, "PERID", calisan)
                                ' In picker mode btnDuzenle confirms the focused person instead of
                                ' opening a card.
                                Tikla(p, p.btnDuzenle)
                            End Sub)
            Assert.Equal(DialogResult.OK, l.ShowDialog())
            Assert.Equal(calisan, l.Result.Single().Id)
        End Using
    End Sub

    ''' <summary>
    ''' A workplace is checked for date-range validation and the province/district lists. It covers
    ''' save-and-new versus save, loading one by double-click, refusing to delete one with staff,
    ''' the web login form, a real delete, a save without a province, and export.
    ''' </summary>
    <Fact>
    Public Sub Sicil_KaydetAcSilIlIlceWeb()
        Oturum.Hazirla()
        Dim ad = "SCL" & Benzersiz()
        Dim firma = CInt(Deger("INSERT INTO IK..TIK_TANSIRKET(SIRAD) VALUES(@p0); SELECT CAST(SCOPE_IDENTITY() AS int)", ad))
        Using s As New FrmSicil
            s.Show() : Application.DoEvents()
            s.txtSicilDurum.SelectedItem = "Aktif"
            s.txtFirma.EditValue = firma : s.txtUnvan.Text = ad : s.txtIsAdi.Text = "IS"
            ' The end date is a day before the start date, so the save must be refused.
            s.txtBasTar.EditValue = Date.Today : s.txtBitTar.EditValue = Date.Today.AddDays(-1)
            Diyalog.Cevapla()
            Tikla(s, s.btnKaydet)
            Assert.Contains("Başlangıç Tarihi Bitiş Tarihinden Büyük Olamaz", Mesajlar())
            s.txtBitTar.EditValue = Nothing
            s.txtIl.SelectedItem = "ANKARA"
            ' Picking a province fills the district list. ÇANKAYA must be among ANKARA's districts
            ' before it can be selected.
            Assert.Contains("ÇANKAYA", s.txtIlce.Properties.Items.Cast(Of Object).Select(Function(x) x.ToString))
            s.txtIlce.SelectedItem = "ÇANKAYA"
            s.txtKulKod.Text = "KUL1" : s.txtIsYeriSifre.Text = "IS1" : s.txtSistemSifre.Text = "SIS1" : s.txtBaglantiKod.Text = "BAG1"
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            Tikla(s, s.btnKaydetYeni)
            Dim dolu = CInt(Deger("SELECT SICILID FROM IK..TIK_SICIL WHERE SICILUNVAN=@p0", ad))
            Assert.Equal("ÇANKAYA", Deger("SELECT SICILILCE FROM IK..TIK_SICIL WHERE SICILID=@p0", dolu))
            ' Kaydet-and-new saves and then clears the form, so the id box is empty afterwards.
            Assert.Equal("", s.txtId.Text)
            s.txtSicilDurum.SelectedItem = "Aktif" : s.txtFirma.EditValue = firma : s.txtUnvan.Text = ad & "B" : s.txtIsAdi.Text = "IS" : s.txtBasTar.EditValue = Date.Today
            s.txtIl.SelectedItem = "BURSA" : s.txtIlce.SelectedItem = "NİLÜFER"
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            Tikla(s, s.btnKaydet)
            ' A plain Kaydet keeps the saved record loaded, so its new id can be read from the
            ' box.
            Dim bos = CInt(s.txtId.Text)
            Dim per = PersonelEkle("SCP" & Benzersiz())
            Sorgu("UPDATE IK..TIK_PERSONEL SET PERCALISTIGISUBE=@p0 WHERE PERID=@p1", dolu, per)
            s.RadioGroup1.SelectedIndex = 1
            s.GridView1.FocusedRowHandle = Satir(s.GridView1, "SICILID", dolu)
            CiftTikla(s.GridControl1)
            Assert.Equal(dolu.ToString, s.txtId.Text)
            ' Opening the workplace also lists its staff, and the linked person must be among
            ' them.
            Assert.True(Satir(s.UserPersonelList1.GridView1, "PERID", per) >= 0)
            Diyalog.Cevapla(DialogResult.OK)
            Tikla(s, s.btnSil)
            ' Deletion is refused while staff remain, and the form keeps the same workplace
            ' loaded.
            Assert.Contains("Kayıtlı Personel Bulunmaktadır", Mesajlar())
            Assert.Equal(dolu.ToString, s.txtId.Text)
            ' the SGK login page gets the workplace's credentials
            Diyalog.Cevapla(Sub(f)
                                Dim w = DirectCast(f, FrmWebBrovser)
                                f.Close()
                            End Sub)
            Tikla(s, s.BarButtonItem1)
            s.GridView1.FocusedRowHandle = Satir(s.GridView1, "SICILID", bos)
            CiftTikla(s.GridControl1)
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            ' The second workplace has no staff, so its delete goes through and the first one
            ' stays.
            Tikla(s, s.btnSil)
            Assert.Equal(0, Sorgu("SELECT SICILID FROM IK..TIK_SICIL WHERE SICILID=@p0", bos).Rows.Count)
            Assert.Equal(1, Sorgu("SELECT SICILID FROM IK..TIK_SICIL WHERE SICILID=@p0", dolu).Rows.Count)
            ' a workplace saved without a province is stored and listed
            s.txtSicilDurum.SelectedItem = "Aktif" : s.txtFirma.EditValue = firma : s.txtUnvan.Text = ad & "C" : s.txtIsAdi.Text = "IS" : s.txtBasTar.EditValue = Date.Today
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            Tikla(s, s.btnKaydet)
            ' A workplace saved without a province still gets an id and appears in the grid.
            Assert.True(Satir(s.GridView1, "SICILID", CInt(s.txtId.Text)) >= 0)
            Diyalog.Cevapla(Sub(f)
                                Assert.IsType(Of ObredexForms.FrmExport)(f)
                                f.Close()
                            End Sub)
            ' The first header button of GroupControl5 opens the export form for the grid.
            s.GroupControl5.PerformCustomButtonClick(s.GroupControl5.CustomHeaderButtons(0))
            Tikla(s, s.btnKapat)
        End Using
    End Sub

    ''' <summary>
    ''' The test covers a document type's validation, update by save-and-new, reopening, the design
    ''' and export buttons, the unsaved-change guard and deletion. It then goes on to a person's
    ''' documents of that type on the card.
    ''' </summary>
    <Fact>
    Public Sub OzlukTanim_KaydetYeniAcTasarimSilDokuman()
        Oturum.Hazirla()
        Dim ad = "OZL" & Benzersiz()
        Dim kod As Integer
        Using o As New FrmOzlukTanimlar
            o.Show() : Application.DoEvents()
            Diyalog.Cevapla()
            Tikla(o, o.BrBttnKaydet)
            Assert.Contains("Lütfen Dosya Açıklaması Girin", Mesajlar())
            o.txtDosyaAciklama.Text = ad : o.txtDosyaGecGun.EditValue = 30
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            Tikla(o, o.BrBttnKaydet)
            kod = CInt(Deger("SELECT DOSKOD FROM IK..TIK_TANOZLUK WHERE DOSACIKLAMA=@p0", ad))
            Assert.Equal(kod.ToString, o.txtDosyaKod.Text)
            ' The design button is shown only once the type has a saved code.
            Assert.True(o.btnDesign.Visible)
            o.txtDosyaAciklama.Text = ad & "X"
            Diyalog.Cevapla(DialogResult.OK)
            ' The loaded type is updated in place, not inserted again: the same DOSKOD now holds
            ' the "X" description.
            Tikla(o, o.BrBttnKaydetVeYeni)
            Assert.Equal(ad & "X", Deger("SELECT DOSACIKLAMA FROM IK..TIK_TANOZLUK WHERE DOSKOD=@p0", kod))
            Assert.Equal("", o.txtDosyaKod.Text)
            o.GridView1.FocusedRowHandle = Satir(o.GridView1, "DOSKOD", kod)
            CiftTikla(o.GrdCntrlTanimlar)
            Assert.Equal(ad & "X", o.txtDosyaAciklama.Text)
            ' The empty answer comes first, then the callback that expects the design form.
            ' Exactly one dialog being shown confirms the design button opened only that form.
            Diyalog.Cevapla()
            Diyalog.Cevapla(Sub(f)
                                Assert.IsType(Of FrmSnapDesign)(f)
                                f.Close()
                            End Sub)
            o.btnDesign.PerformClick()
            Assert.Single(Diyalog.Gosterilenler)
            Diyalog.Cevapla(Sub(f)
                                Assert.IsType(Of ObredexForms.FrmExport)(f)
                                f.Close()
                            End Sub)
            o.GroupControl1.PerformCustomButtonClick(o.GroupControl1.CustomHeaderButtons(0))
            o.txtDosyaAciklama.Text = "DEGISTI"
            ' With no OK answer, the unsaved-change question on close keeps the form open, so it
            ' stays visible.
            Diyalog.Cevapla()
            o.Close()
            Assert.True(o.Visible)
            Diyalog.Cevapla(DialogResult.OK)
            Tikla(o, o.BrBttnYeni)
            o.txtDosyaAciklama.Text = ad & "SIL"
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            Tikla(o, o.BrBttnKaydet)
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            Tikla(o, o.BrBttnSil)
            Assert.Equal(0, Sorgu("SELECT DOSKOD FROM IK..TIK_TANOZLUK WHERE DOSACIKLAMA=@p0", ad & "SIL").Rows.Count)
            Tikla(o, o.btnKapat)
        End Using
        ' the person's files of this type (FrmDokuman from the card)
        Dim dosya = IO.Path.Combine(IO.Path.GetTempPath(), "ozluk_" & Benzersiz() & ".txt")
        IO.File.WriteAllText(dosya, "belge")
        Dim id = PersonelEkle("DOK" & Benzersiz())
        Using kart As New FrmInsanKaynaklari
            kart.Show()
            kart.EskiPersonel(id)
            kart.TabControl.SelectedTabPage = kart.TabDokuman
            kart.viewOzluk.FocusedRowHandle = Satir(kart.viewOzluk, "DOSKOD", kod)
            ' These locals carry values out of the callback. They are asserted only after
            ' CiftTikla returns, once the dialog has finished.
            Dim satirlar = -1, gecerlilik As Date
            Diyalog.Cevapla(Sub(f)
                                Dim d = DirectCast(f, FrmDokuman)
                                d.Ekle()
                                satirlar = d.GridView2.RowCount
                                ' The validity date is read while the document still exists, since
                                ' Kaldır deletes it before the callback ends.
                                gecerlilik = CDate(Deger("SELECT DOKGECTAR FROM IK..TIK_DOKUMAN WHERE DOKPERID=@p0", id)).Date
                                ' The panel's buttons are found by their captions among its child
                                ' controls and clicked in order: save-as, remove, close.
                                Kontroller(d.WindowsUIButtonPanel1).OfType(Of Button)().First(Function(b) b.Text = "Farklı Kaydet").PerformClick()
                                Kontroller(d.WindowsUIButtonPanel1).OfType(Of Button)().First(Function(b) b.Text = "Kaldır").PerformClick()
                                Kontroller(d.WindowsUIButtonPanel1).OfType(Of Button)().First(Function(b) b.Text = "Kapat").PerformClick()
                            End Sub)
            ' The queued answers follow the order in which dialogs appear inside the callback: the
            ' file to add, two OKs, the save-as target, then three OKs for the removal.
            Diyalog.Cevapla(Sub(f) DosyaSec(f, dosya))
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            Diyalog.Cevapla(Sub(f) DosyaSec(f, dosya & ".kopya"))
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK, DialogResult.OK)
            CiftTikla(kart.grdOzluk)
            Assert.Equal(1, satirlar)
            Assert.Equal(Date.Today.AddDays(30), gecerlilik)
            ' The copy written by Farklı Kaydet must hold the same text as the source file.
            Assert.Equal("belge", IO.File.ReadAllText(dosya & ".kopya"))
            Assert.Equal(0, Sorgu("SELECT DOKID FROM IK..TIK_DOKUMAN WHERE DOKPERID=@p0", id).Rows.Count)
            kart.Close()
        End Using
    End Sub

    ''' <summary>
    ''' The default values are saved, survive a reopen and prefill a new personnel card. Both forms
    ''' also refuse to close over unsaved changes until OK is given.
    ''' </summary>
    <Fact>
    Public Sub OnDeger_KaydetYeniKartaGecerKapat()
        Oturum.Hazirla()
        Dim ad = "OND" & Benzersiz()
        Dim firma = CInt(Deger("INSERT INTO IK..TIK_TANSIRKET(SIRAD) VALUES(@p0); SELECT CAST(SCOPE_IDENTITY() AS int)", ad))
        ' Each reference row gets the unique name so the form's lookups can find this test's rows.
        Dim sicil = CInt(Deger("INSERT INTO IK..TIK_SICIL(SIRID,SICILDURUM,SICILUNVAN,SICILISAD) VALUES(@p0,'Aktif',@p1,'IS'); SELECT CAST(SCOPE_IDENTITY() AS int)", firma, ad))
        Dim dep = CInt(Deger("INSERT INTO IK..TIK_TANDEPARTMAN(TANDEPKOD,TANDEPACIK,TANDEPTUR) VALUES(@p0,@p0,0); SELECT CAST(SCOPE_IDENTITY() AS int)", ad))
        Dim mes = CInt(Deger("INSERT INTO IK..TIK_TANMESLEK(TANMESKOD,TANMESACIKLAMA) VALUES(@p0,@p0); SELECT CAST(SCOPE_IDENTITY() AS int)", ad))
        Using d As New FrmTanimOnDeger
            d.Show() : Application.DoEvents()
            d.txtFirma.EditValue = firma : d.txtIsYeri.EditValue = sicil : d.txtDepartman.EditValue = dep : d.txtGorev.EditValue = mes
            d.txtSigortaTuru.SelectedIndex = 0 : d.txtIstihdam.SelectedIndex = 0
            d.txtBankAd.Text = ad
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            d.SimpleButton1.PerformClick()
            ' The defaults table is read with no WHERE clause, so it is treated as holding a
            ' single row.
            Assert.Equal(ad, Deger("SELECT ONDEGERBANKAD FROM IK..TIK_TANONDEGER"))
            Assert.Equal(firma, CInt(Deger("SELECT ONDEGERFIRMA FROM IK..TIK_TANONDEGER")))
            d.txtBankAd.Text = "DEGISTI"
            Diyalog.Cevapla()
            d.btnKapat.PerformClick()
            Assert.True(d.Visible)
        End Using
        Using d As New FrmTanimOnDeger
            d.Show() : Application.DoEvents()
            ' A fresh form loads the saved defaults back, including the workplace lookup value.
            Assert.Equal(ad, d.txtBankAd.Text)
            Assert.Equal(sicil, CInt(d.txtIsYeri.EditValue))
            d.btnKapat.PerformClick()
        End Using
        Using kart As New FrmInsanKaynaklari
            ' The new card fills firm, workplace and department from the defaults in its
            ' constructor, before Show is called.
            Assert.Equal(firma, CInt(kart.txtFirma.EditValue))
            Assert.Equal(sicil, CInt(kart.txtIsYeri.EditValue))
            Assert.Equal(dep, CInt(kart.txtDepartman.EditValue))
            kart.Show()
            kart.txtAdi.Text = "KAYDEDILMEDI"
            Diyalog.Cevapla()
            Tikla(kart, kart.btnKapat)
            ' The first close has no answer, so the unsaved name keeps the card open. Only the
            ' second close, answered OK, hides it.
            Assert.True(kart.Visible)
            Diyalog.Cevapla(DialogResult.OK)
            Tikla(kart, kart.btnKapat)
            Assert.False(kart.Visible)
        End Using
    End Sub

    ''' <summary>
    ''' Training, accident, report and assignment rows are inserted directly. Each list must find
    ''' its row and hand it back through Result when used as a picker.
    ''' </summary>
    <Fact>
    Public Sub Listeler_EgitimKazaTutanakZimmet()
        Oturum.Hazirla()
        Dim per = PersonelEkle("LSTR" & Benzersiz())
        Dim egitim = CInt(Deger("INSERT INTO IK..TIK_PEREGITIM(PERID,PEREGTNO,PEREGTTUR,PEREGTAD) VALUES(@p0,'E-1','IS GUVENLIGI','YANGIN'); SELECT CAST(SCOPE_IDENTITY() AS int)", per))
        Dim kaza = CInt(Deger("INSERT INTO IK..TIK_ISKAZASI(KAZAPERID,KAZATAR,KAZAYAPANTAR,KAZAYAPANTC,KAZAYAPANISYERI,KAZAYAPANGOREVI,KAZAYAPANSAAT,KAZAADRES,KAZAACIKLAMA,KAZAYARAYERI) VALUES(@p0,@p1,@p1,'1',0,'G','10:00','A','ACIK','EL'); SELECT CAST(SCOPE_IDENTITY() AS int)", per, Date.Today))
        Dim tutanak = CInt(Deger("INSERT INTO IK..TIK_TUTANAK(TUTPERID,TUTTAR,TUTSAAT,TUTTIP,TUTSAHIT1,TUTSAHIT2,TUTKARARTIP,TUTACIKLAMA1,TUTACIKLAMA2) VALUES(@p0,@p1,'09:00',0,0,0,'K','1','2'); SELECT CAST(SCOPE_IDENTITY() AS int)", per, Date.Today))
        ' DEMZIMDEMID is 0, so this assignment row points to no item row.
        Dim zimmet = CInt(Deger("INSERT INTO IK..TIK_TDEMZIMMET(DEMZIMDEMID,DEMZIMPERID,DEMZIMTAR,DEMZIMACIKLAMA) VALUES(0,@p0,@p1,'LAPTOP'); SELECT CAST(SCOPE_IDENTITY() AS int)", per, Date.Today))
        Using l As New FrmListEgitim
            l.Show() : Application.DoEvents()
            Assert.True(Satir(l.GridView1, "PEREGTID", egitim) >= 0)
            Diyalog.Cevapla()
            Diyalog.Cevapla(Sub(f)
                                Assert.IsType(Of ObredexForms.FrmExport)(f)
                                f.Close()
                            End Sub)
            l.GroupControl2.PerformCustomButtonClick(l.GroupControl2.CustomHeaderButtons(0))
            ' Only the export form was shown during the header-button click.
            Assert.Single(Diyalog.Gosterilenler)
        End Using
        ' In picker mode a double-click on the focused row confirms it, and ShowDialog returns OK.
        Using l As New FrmListEgitim(True)
            Diyalog.Cevapla(Sub(f)
                                Dim p = DirectCast(f, FrmListEgitim)
                                p.GridView1.FocusedRowHandle = Satir(p.GridView1, "PEREGTID", egitim)
                                CiftTikla(p.GridControl1)
                            End Sub)
            Assert.Equal(DialogResult.OK, l.ShowDialog())
            Assert.Equal("YANGIN", l.Result.Single().EgitimAd)
        End Using
        Using l As New FrmListKaza(True)
            Diyalog.Cevapla(Sub(f)
                                Dim p = DirectCast(f, FrmListKaza)
                                p.GridView1.FocusedRowHandle = Satir(p.GridView1, "KAZAID", kaza)
                                CiftTikla(p.GridControl1)
                            End Sub)
            Assert.Equal(DialogResult.OK, l.ShowDialog())
            Assert.Equal("EL", l.Result.Single().KazaYaraYeri)
        End Using
        Using l As New FrmListTutanak(True)
            Diyalog.Cevapla(Sub(f)
                                Dim p = DirectCast(f, FrmListTutanak)
                                p.GridView1.FocusedRowHandle = Satir(p.GridView1, "TUTID", tutanak)
                                CiftTikla(p.GridControl1)
                            End Sub)
            Assert.Equal(DialogResult.OK, l.ShowDialog())
            ' The report picker's result carries the person the report belongs to.
            Assert.Equal(per, l.Result.Single().PerId)
        End Using
        Using l As New FrmListZimmet(True)
            Diyalog.Cevapla(Sub(f)
                                Dim p = DirectCast(f, FrmListZimmet)
                                p.GridView1.FocusedRowHandle = Satir(p.GridView1, "DEMZIMID", zimmet)
                                CiftTikla(p.GridControl1)
                            End Sub)
            Assert.Equal(DialogResult.OK, l.ShowDialog())
            Assert.Equal("LAPTOP", l.Result.Single().ZimAcik)
        End Using
    End Sub

End Class

Imports System.Reflection
Imports System.Threading
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports PelviVia.Definition

''' <summary>Working time, holidays, the yearly plan, entry/exit records and the monthly timesheet.</summary>
Public Class MesaiPuantajTests
    ''' <summary>The last finished month: only such a month can be saved.</summary>
    Private Shared ReadOnly Ay As Date = New Date(Date.Today.Year, Date.Today.Month, 1).AddMonths(-1)

    Private Shared Sub Tikla(item As BarItem, Optional bekle As Boolean = True)
        item.PerformClick()
        If bekle Then Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Polls the condition, pumping messages and sleeping 20 ms between checks, for at most 90
    ''' seconds. The final assert evaluates the condition once more, so a timeout fails with "zaman
    ''' aşımı" instead of letting the test continue.
    ''' </summary>
    Private Shared Sub Bekle(kosul As Func(Of Boolean))
        Dim son = Date.Now.AddSeconds(90)
        Do Until kosul() OrElse Date.Now > son
            Application.DoEvents() : Thread.Sleep(20)
        Loop
        Assert.True(kosul(), "zaman aşımı")
    End Sub

    ''' <summary>
    ''' Queues OK as the answer for the confirmation that the next save, delete or close asks.
    ''' Queuing answers also starts the list of shown dialogs that Yalniz checks.
    ''' </summary>
    Private Shared Sub Evet()
        Diyalog.Cevapla(DialogResult.OK)
    End Sub

    ''' <summary>
    ''' Cancel is used to refuse closing a form with unsaved input, so the tests can then assert
    ''' that the form is still visible.
    ''' </summary>
    Private Shared Sub Hayir()
        Diyalog.Cevapla(DialogResult.Cancel)
    End Sub

    ''' <summary>Every dialog shown since the last answers were queued held one of these texts (no error).</summary>
    Private Shared Sub Yalniz(ParamArray parcalar As String())
        ' All over an empty list is True, so this also passes when no dialog appeared at all; on
        ' failure Mesajlar supplies the assert text.
        Assert.True(Diyalog.Gosterilenler.All(Function(x) parcalar.Any(Function(p) x.Contains(p))), Mesajlar())
    End Sub

    Private Shared Function Personel(pk As String, ad As String, dep As Integer) As Integer
        Return CInt(Deger("INSERT INTO IK..TIK_PERSONEL(PERPKNO,PERADI,PERSOYAD,PERDEPARTMAN,PERNETMAAS,PERISEGIRTAR) VALUES(@p0,@p1,'Mesai',@p2,100,'20200101'); SELECT CAST(SCOPE_IDENTITY() AS int)", pk, ad, dep))
    End Function

    ''' <summary>A shift entered on the shift screen: 08:00–17:00, one normal slice, a deducted break 12:00–13:00.</summary>
    Private Shared Function SaatTanimla(kod As String) As Integer
        ' Only the exit time and the slice bounds are typed. The break is added with just its
        ' name, so its hours come from what the form already holds.
        Using f = Goster(New FrmTanimCalismaSaatleri)
            f.txtKod.Text = kod : f.txtAd.Text = kod & " gündüz"
            f.txtCikis.EditValue = Date.Today.AddHours(17)
            f.txtDilimBas.EditValue = Date.Today.AddHours(8) : f.txtDilimBit.EditValue = Date.Today.AddHours(17)
            Tikla(f.btnDilimEkle)
            f.txtMolaAd.Text = "Öğle" : Tikla(f.btnMolaEkle)
            ' The answer is queued before the click because the save asks for confirmation;
            ' without it the save would not go through.
            Evet() : Tikla(f.btnKaydet)
            Yalniz("kaydedildi")
            f.Close()
        End Using
        Return CInt(Deger("SELECT CSTID FROM IK..TIK_CALISMASAAT WHERE CSTKOD=@p0", kod))
    End Function

    Private Shared Function TatilTanimla(ad As String, hak As String, alan As Integer) As Integer
        Using f = Goster(New FrmTanimTatil)
            f.txtAd.Text = ad : f.txtHak.Text = hak : f.txtAlan.EditValue = alan
            Evet() : Tikla(f.btnKaydet)
            f.Close()
        End Using
        Return CInt(Deger("SELECT TATID FROM IK..TIK_TATILTANIM WHERE TATADI=@p0", ad))
    End Function

    ''' <summary>
    ''' Opens the person's entry/exit dialog for a new record when satir is Nothing, or for that
    ''' stored row otherwise. Each hh:mm is put on today's date because the time editors hold a
    ''' Date. The exit date is the entry day unless cikisGun is given, and a Nothing exit leaves an
    ''' open entry. The form comes back still open, so the caller can check Visible or DialogResult
    ''' and then dispose it.
    ''' </summary>
    Private Shared Function GirisCikis(perId As Integer, pk As String, satir As DataRow, gun As Date, giris As String, cikis As String, Optional cikisGun As Date? = Nothing) As FrmPersonelGirisCikis
        Dim f = Goster(New FrmPersonelGirisCikis(perId, pk, "Test Kişi", satir))
        f.txtGirisTarihi.EditValue = gun : f.txtGirisSaati.EditValue = Date.Today.Add(TimeSpan.Parse(giris))
        ' The CObj is needed: without it If would type the result as Date, and Nothing would
        ' become Date.MinValue instead of an empty editor.
        f.txtCikisTarihi.EditValue = If(cikis Is Nothing, Nothing, CObj(If(cikisGun, gun)))
        f.txtCikisSaati.EditValue = If(cikis Is Nothing, Nothing, CObj(Date.Today.Add(TimeSpan.Parse(cikis))))
        Evet() : f.btnKaydet.PerformClick() : Application.DoEvents()
        Return f
    End Function

    ''' <summary>A value typed into a cell of the monthly grid, as the grid checks it on leaving the cell; returns the error text.</summary>
    Private Shared Function Yaz(f As FrmAylikPuantaj, satir As Integer, alan As String, metin As String) As String
        ' Focuses the cell, then raises the grid's non-public validating event through reflection
        ' with the typed text. This is the check the grid runs when the user leaves the cell, so
        ' the column's own rules decide. The result is "" when valid, otherwise the error text.
        f.viewAylik.FocusedRowHandle = satir : f.viewAylik.FocusedColumn = f.viewAylik.Columns(alan)
        Dim e As New DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs(metin)
        f.viewAylik.GetType.GetMethod("RaiseValidatingEditor", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f.viewAylik, {e})
        Return If(e.Valid, "", e.ErrorText)
    End Function

    ''' <summary>
    ''' The grid is bound to a DataSet; its "Aylik" table has one row per person, keyed so that
    ''' Rows.Find takes the person id.
    ''' </summary>
    Private Shared Function AylikTablo(f As FrmAylikPuantaj) As DataTable
        Return CType(f.gridPuantaj.DataSource, DataSet).Tables("Aylik")
    End Function

    Private Shared Sub Hesapla(f As FrmAylikPuantaj, ParamArray cevaplar As DialogResult())
        Diyalog.Cevapla(cevaplar)
        Tikla(f.btnHesapla)
        Bekle(Function() Not f.btnIptal.Enabled)
    End Sub

    ''' <summary>
    ''' Saving also runs in the background, so it is awaited the same way as the calculation.
    ''' </summary>
    Private Shared Sub Kaydet(f As FrmAylikPuantaj)
        Evet() : Tikla(f.btnKaydet)
        Bekle(Function() Not f.btnIptal.Enabled)
    End Sub

    ''' <summary>
    ''' Two people, a shift with a slice and a break, holidays, a group plan, punches on several days
    ''' and an approved leave; the month is computed, edited, saved, computed and saved again.
    ''' </summary>
    <Fact>
    Public Sub Senaryo_AyHesaplanirDuzenlenirKaydedilir()
        Oturum.Hazirla()
        Const Dep = 9101
        Dim a = Personel("MSA1", "Ayşe", Dep), b = Personel("MSB1", "Bora", Dep)
        Dim saat = SaatTanimla("MS-GUN")
        Dim haftaTatili = TatilTanimla("MS Hafta Tatili", "07:30", 7), arife = TatilTanimla("MS Arife", "04:00", 8)
        ' Last day of the month: day 1 plus one month minus one day, so a 30-day month gives day
        ' 30.
        Dim bit = Ay.AddMonths(1).AddDays(-1)

        Using f = Goster(New FrmYillikCalismaPlani)
            f.tablar.SelectedTabPage = f.tabGruplar
            f.txtGrupAna.Text = "MS Ana" : f.txtGrupAlt.Text = "MS Alt"
            Evet() : Tikla(f.btnGrupKaydet)
            Dim grup = CInt(Deger("SELECT CGRID FROM IK..TIK_CALISMAGRUP WHERE CGRANA='MS Ana'"))
            ' The new group is looked up in the table and must also be the one the form has
            ' selected.
            Assert.Equal(grup, CInt(f.txtAlt.EditValue))
            f.txtYil.Value = Ay.Year
            f.tablar.SelectedTabPage = f.tabCalisma
            f.txtBas.EditValue = Ay : f.txtBit.EditValue = bit
            For Each g In {f.txtCalPzt, f.txtCalSal, f.txtCalCar, f.txtCalPer, f.txtCalCum} : g.EditValue = saat : Next
            Tikla(f.btnCalismaAktar)
            f.txtTatCmt.EditValue = haftaTatili : f.txtTatPaz.EditValue = haftaTatili
            Tikla(f.btnTatilAktar)
            ' A partial-day holiday from 13:00 to the end of the month's last weekday.
            Dim arifeGunu = Enumerable.Range(0, 7).Select(Function(i) bit.AddDays(-i)).First(Function(d) d.DayOfWeek >= DayOfWeek.Monday AndAlso d.DayOfWeek <= DayOfWeek.Friday)
            f.txtBas.EditValue = arifeGunu : f.txtBit.EditValue = arifeGunu
            f.txtOzelTatil.EditValue = arife : f.txtTatilBas.EditValue = Date.Today.AddHours(13) : f.txtTatilBit.EditValue = Date.Today
            Tikla(f.btnOzelTatil)
            ' One day edited by hand: the first Saturday becomes a working day too.
            Dim cumartesi = Enumerable.Range(0, 7).Select(Function(i) Ay.AddDays(i)).First(Function(d) d.DayOfWeek = DayOfWeek.Saturday)
            f.viewCalisma.SetRowCellValue(f.viewCalisma.LocateByValue("PLNTARIH", cumartesi), "PLNCSTID", saat)
            Evet() : Tikla(f.btnKaydet)
            Yalniz("kaydedil")
            Dim plan = Sorgu("SELECT PLNTARIH,PLNCSTID,PLNTATID,PLNTATBAS FROM IK..TIK_YILLIKCALISMAPLAN WHERE PLNCGRID=@p0 AND PLNTARIH BETWEEN @p1 AND @p2", grup, Ay, bit)
            ' One plan row per day: a 31-day month gives 31 rows.
            Assert.Equal(bit.Day, plan.Rows.Count)
            Dim cmt = plan.Select("PLNTARIH='" & cumartesi.ToString("yyyy-MM-dd") & "'")(0)
            Assert.Equal(saat, CInt(cmt("PLNCSTID"))) : Assert.Equal(haftaTatili, CInt(cmt("PLNTATID")))
            Assert.Equal(New TimeSpan(13, 0, 0), CType(plan.Select("PLNTARIH='" & arifeGunu.ToString("yyyy-MM-dd") & "'")(0)("PLNTATBAS"), TimeSpan))
            ' The holiday plan tab shows each day's holiday by its name.
            f.tablar.SelectedTabPage = f.tabTatil : Application.DoEvents()
            ' The holiday grid renders as a DataGridView inside grdTatil. FormattedValue gives the
            ' shown text, so the cell must show the holiday's name rather than its id.
            Dim tatilHucreleri = Kontroller(f.grdTatil).OfType(Of DataGridView).First.Rows.Cast(Of DataGridViewRow).Select(Function(r) Convert.ToString(r.Cells("viewTatilCol2").FormattedValue))
            Assert.Contains("MS Hafta Tatili", tatilHucreleri)
            ' Both people join the group.
            f.tablar.SelectedTabPage = f.tabPersonel
            For Each p In {a, b}
                f.txtPersonel.EditValue = p
                Evet() : Tikla(f.btnAtamaKaydet)
            Next
            Assert.Equal(2, f.viewPersoneller.RowCount)
            f.Close()
        End Using

        ' Punches entered on the person's entry/exit dialog, on the first three weekdays.
        Dim isGunleri = Enumerable.Range(0, bit.Day).Select(Function(i) Ay.AddDays(i)).Where(Function(d) d.DayOfWeek >= DayOfWeek.Monday AndAlso d.DayOfWeek <= DayOfWeek.Friday).ToList
        For Each g In isGunleri.Take(3)
            ' The empty Using block disposes the dialog as soon as the save has run.
            Using GirisCikis(a, "MSA1", Nothing, g, "07:55", "17:05") : End Using
        Next
        Using GirisCikis(b, "MSB1", Nothing, isGunleri(0), "08:00", "12:00") : End Using
        Assert.Equal(3, CInt(Deger("SELECT COUNT(*) FROM IK..TIK_GIRISCIKIS WHERE PKNO='MSA1' AND CSAAT='17:05:00'")))
        ' One approved annual leave of a full working day.
        Dim izinTur = CInt(Deger("INSERT INTO IK..TIK_IZINTAN(IZINTANACIKLAMA,IZINTANYILLIK,IZINTANRAPOR) VALUES('MS Yıllık',1,0); SELECT CAST(SCOPE_IDENTITY() AS int)"))
        Dim izin = CInt(Deger("INSERT INTO IK..TIK_PERIZIN(PERIZINPERID,PERIZINTUR,PERIZINTURTIPI,PERIZINBASTAR,PERIZINBITTAR) VALUES(@p0,@p1,0,@p2,@p3); SELECT CAST(SCOPE_IDENTITY() AS int)", a, izinTur, isGunleri(3).AddHours(8), isGunleri(3).AddHours(17)))
        Deger("INSERT INTO IK..TIK_PERIZINAKT(AKTPERIZINID,AKTISLEM,AKTDURUM,AKTKULKOD) VALUES(@p0,0,1,'YONETICI'); SELECT 1", izin)

        Using f = Goster(New FrmAylikPuantaj)
            f.txtYil.Value = Ay.Year : f.txtAy.SelectedIndex = Ay.Month - 1 : f.txtDepartman.EditValue = Dep
            Hesapla(f)
            Dim t = AylikTablo(f)
            Assert.Equal(2, t.Rows.Count)
            Dim ra = t.Rows.Find(a)
            Assert.True(CBool(ra("HAZIR")) AndAlso CBool(ra("UCRETHAZIR")), "hazır: " & ra("DURUM").ToString)
            ' Punches of 07:55–17:05 still count 480 minutes a day: the 08:00–17:00 slice less the
            ' 12:00–13:00 break. Three days give 1440.
            Assert.Equal(3 * 480L, CLng(ra("FIILINORMALDK")))
            Assert.Equal(480L, CLng(ra("YILLIKIZINDK")))
            Assert.Equal(1, CInt(ra("IZINLIGUN")))
            ' 1440 for Ayşe plus 240 for Bora is 1680 minutes, shown as 28:00.
            Assert.Equal("28:00", f.viewAylik.Columns("FIILINORMALSURE").SummaryItem.SummaryValue.ToString) ' footer total of both people

            ' Manual amounts typed into the grid: each wrong amount is refused with its own message.
            Dim h = f.viewAylik.LocateByValue("PERID", a)
            ' Each triple holds a column, the typed text and a fragment of the expected error; the
            ' 1001-character note is one over the limit.
            For Each yanlis In {({"KESINTI", "-5", "Kesinti tutarını"}), ({"BORDROMAAS", "-1", "Bordro maaş tutarını"}), ({"EKSAAT", "1000000", "Ek saati"}), ({"ACIKLAMA", New String("x"c, 1001), "Açıklama en fazla 1000"})}
                Assert.Contains(yanlis(2), Yaz(f, h, yanlis(0), yanlis(1)))
            Next
            ' SetRowCellValue does not go through the editor check, so these in-range amounts are
            ' set directly.
            f.viewAylik.SetRowCellValue(h, "KESINTI", 100D)
            f.viewAylik.SetRowCellValue(h, "EKSAAT", 2D)
            f.viewAylik.SetRowCellValue(h, "ACIKLAMA", "MS not")
            ' The net amount is total earnings less the 100 deduction.
            Assert.Equal(CDec(ra("TOPLAMHAKEDIS")) - 100D, CDec(ra("NETODENECEK")))
            ' Two extra hours give 200, that is 100 per hour for this person.
            Assert.Equal(200D, CDec(ra("EKSAATTUTAR")))

            Kaydet(f) : Yalniz("kaydedil")
            Dim kayit = Sorgu("SELECT AYPKESINTI,AYPEKSAAT,AYPACIKLAMA,AYPGUNCELTAR FROM IK..TIK_PERPUANTAJAYLIK WHERE AYPPERID=@p0 AND AYPDONEM=@p1", a, Ay)
            Assert.Equal(100D, CDec(kayit.Rows(0)("AYPKESINTI"))) : Assert.Equal("MS not", kayit.Rows(0)("AYPACIKLAMA"))
            ' A daily row is stored for every day of the month, not only the worked days.
            Assert.Equal(bit.Day, CInt(Deger("SELECT COUNT(*) FROM IK..TIK_PERPUANTAJ WHERE PUIPERID=@p0 AND PUITARIH BETWEEN @p1 AND @p2", a, Ay, bit)))
            Assert.Equal(480, CInt(Deger("SELECT PUIYILLIKIZIN FROM IK..TIK_PERPUANTAJ WHERE PUIPERID=@p0 AND PUITARIH=@p1", a, isGunleri(3))))
            ' Saved twice without a new calculation, then computed again and saved: the signatures hold.
            Kaydet(f) : Yalniz("kaydedil")
            Hesapla(f)
            ra = AylikTablo(f).Rows.Find(a)
            Assert.True(CBool(ra("KAYDEDILDI")), "KAYDEDILDI") : Assert.Equal(100D, CDec(ra("KESINTI")))
            Kaydet(f) : Yalniz("kaydedil")
            ' After the repeated save the update time is filled.
            Assert.False(IsDBNull(Deger("SELECT AYPGUNCELTAR FROM IK..TIK_PERPUANTAJAYLIK WHERE AYPPERID=@p0 AND AYPDONEM=@p1", a, Ay)), "AYPGUNCELTAR")

            ' A punch added after the calculation stops the save.
            Deger("INSERT INTO IK..TIK_GIRISCIKIS(PKNO,GTARIH,GSAAT,CTARIH,CSAAT) VALUES('MSB1',@p0,'08:00:00',@p0,'12:00:00'); SELECT 1", isGunleri(1))
            Kaydet(f)
            Gosterildi("hareket, izin, vardiya, ücret veya puantaj kaydı değişmiş")

            ' Export, then close with unsaved entries: kept on No, closed on Yes.
            Assert.Equal("FrmExport", Acilan(Sub() Tikla(f.btnDisaVer))?.GetType.Name)
            ' An amount typed after the last save makes the close ask first; Cancel keeps the form
            ' open.
            f.viewAylik.SetRowCellValue(h, "BES", 5D)
            Hayir() : f.Close() : Application.DoEvents()
            Assert.True(f.Visible) : Gosterildi("Kaydedilmemiş tutar girişleri var")
            Evet() : f.Close() : Application.DoEvents()
            Assert.False(f.Visible, "kapanmadı " & Mesajlar())
        End Using

        ' Definitions in use cannot be deleted.
        Using f = Goster(New FrmTanimTatil)
            ' The partial-day holiday is still referenced by the saved plan, so its delete is
            ' refused.
            CiftTikla(f.viewTatil, f.viewTatil.LocateByValue("TATID", arife))
            Evet() : Tikla(f.btnSil)
            Gosterildi("Yıllık planda kullanılan tatil silinemez")
        End Using
    End Sub

    <Fact>
    Public Sub CalismaSaati_DilimMolaSilmeVeHatalar()
        Oturum.Hazirla()
        Dim id = SaatTanimla("MS-T1")
        Using f = Goster(New FrmTanimCalismaSaatleri)
            ' The double-click loads the stored definition into the editors, as the code check
            ' shows.
            CiftTikla(f.viewTanimlar, f.viewTanimlar.LocateByValue("CSTID", id))
            Assert.Equal("MS-T1", f.txtKod.Text)
            ' Slice updated, a second break added, opened and removed again.
            f.tabDetaylar.SelectedTabPage = f.tabDilimler : Application.DoEvents()
            CiftTikla(f.viewDilimler, 0)
            f.txtMaxSure.Text = "08:00" : Tikla(f.btnDilimGuncelle)
            f.tabDetaylar.SelectedTabPage = f.tabMolalar : Application.DoEvents()
            ' 15.25 hours is 15:15, a 15-minute break after the existing one.
            f.txtMolaAd.Text = "Çay" : f.txtMolaBas.EditValue = Date.Today.AddHours(15) : f.txtMolaBit.EditValue = Date.Today.AddHours(15.25) : Tikla(f.btnMolaEkle)
            ' Row 1 is the new break, since the lunch break is row 0.
            CiftTikla(f.viewMolalar, 1)
            Assert.Equal("Çay", f.txtMolaAd.Text)
            Evet() : Tikla(f.btnMolaSil)
            Evet() : Tikla(f.btnKaydet)
            Yalniz("kaydedildi")
            Assert.Equal(480, CInt(Deger("SELECT CSDMAXDAKIKA FROM IK..TIK_CALISMASAATDILIM WHERE CSDCSTID=@p0", id)))
            ' After the removal, the lunch break is the only one left.
            Assert.Equal("Öğle", Deger("SELECT MAX(CSMADI) FROM IK..TIK_CALISMASAATMOLA WHERE CSMCSTID=@p0", id))
            ' Changed meanwhile by someone else: the version check refuses the save.
            Deger("UPDATE IK..TIK_CALISMASAAT SET CSTADI=CSTADI WHERE CSTID=@p0; SELECT 1", id)
            ' Calling Cevapla with no answers only starts a fresh list of shown dialogs, so
            ' Gosterildi sees just this save's messages.
            f.txtAd.Text = "MS-T1 yeni" : Diyalog.Cevapla() : Tikla(f.btnKaydet)
            Gosterildi("Tanım başka kullanıcı tarafından değiştirilmiş")
            ' A new definition: each check of the save in turn.
            Evet() : Tikla(f.btnYeni)
            f.txtKod.Text = "MS-T1" : f.txtAd.Text = "İkinci"
            ' Each call saves and expects one message. Each following line fixes the previous
            ' cause, so the order follows the save's checks: an unsaved break draft, at least one
            ' slice, a unique code, the rounding step, overlapping slices.
            Dim kaydet = Sub(mesaj As String)
                             Diyalog.Cevapla() : Tikla(f.btnKaydet) : Gosterildi(mesaj)
                         End Sub
            f.txtMolaAd.Text = "Taslak" : kaydet("önce Ekle / Güncelle")
            Evet() : Tikla(f.btnMolaYeni) : kaydet("Aktif tanıma en az bir çalışma dilimi")
            Tikla(f.btnDilimEkle) : kaydet("Bu tanım kodu zaten kullanılıyor")
            f.txtKod.Text = "MS-T2" : f.txtYuvarlama.Value = 7 : kaydet("Yuvarlama 0, 5, 10, 15, 30 veya 60")
            ' The 17:00–09:00 slice is added beside the existing one, and the save reports the
            ' overlap.
            f.txtYuvarlama.Value = 30 : f.txtDilimBas.EditValue = Date.Today.AddHours(17) : f.txtDilimBit.EditValue = Date.Today.AddHours(9)
            Tikla(f.btnDilimEkle) : kaydet("Çalışma dilimi saatleri birbiriyle çakışıyor")
            ' A definition used in a plan is not deleted; an unused one is.
            Deger("INSERT INTO IK..TIK_YILLIKCALISMAPLAN(PLNCGRID,PLNTARIH,PLNCSTID) VALUES(-7,@p0,@p1); SELECT 1", Ay, id)
            Evet() : Tikla(f.btnYeni)
            CiftTikla(f.viewTanimlar, f.viewTanimlar.LocateByValue("CSTID", id))
            Evet() : Tikla(f.btnSil)
            Gosterildi("Yıllık planda kullanılan çalışma saati silinemez")
            Deger("DELETE FROM IK..TIK_YILLIKCALISMAPLAN WHERE PLNCGRID=-7; SELECT 1")
            Evet() : Tikla(f.btnSil)
            Assert.Equal(0, CInt(Deger("SELECT COUNT(*) FROM IK..TIK_CALISMASAAT WHERE CSTID=@p0", id)))
            Assert.Equal("FrmExport", Acilan(Sub() Tikla(f.btnDisaVer))?.GetType.Name)
            f.txtAd.Text = "değişti" : Hayir() : Tikla(f.btnKapat)
            Assert.True(f.Visible) : Gosterildi("Kaydedilmemiş tanım")
            Evet() : Tikla(f.btnKapat)
            Assert.False(f.Visible, "kapanmadı " & Mesajlar())
        End Using
    End Sub

    <Fact>
    Public Sub Tatil_KaydetAcSilVeHatalar()
        Oturum.Hazirla()
        Dim id = TatilTanimla("MS Bayram", "07:30", 8)
        Using f = Goster(New FrmTanimTatil)
            CiftTikla(f.viewTatil, f.viewTatil.LocateByValue("TATID", id))
            Assert.Equal("07:30", f.txtHak.Text)
            Assert.Equal("FrmExport", Acilan(Sub() Tikla(f.btnDisaVer))?.GetType.Name)
            ' "04:00" is stored as 240 minutes.
            f.txtHak.Text = "04:00" : Evet() : Tikla(f.btnKaydet)
            Assert.Equal(240, CInt(Deger("SELECT TATHAKDAKIKA FROM IK..TIK_TATILTANIM WHERE TATID=@p0", id)))
            ' 25:00 is outside the 00:00–24:00 range, so the save is refused.
            f.txtHak.Text = "25:00" : Diyalog.Cevapla() : Tikla(f.btnKaydet)
            Gosterildi("Hak edilen süre 00:00 ile 24:00 arasında")
            f.txtHak.Text = "04:00"
            Evet() : Tikla(f.btnYeni)
            ' After New, the same name as the stored holiday is refused.
            f.txtAd.Text = "MS Bayram" : Diyalog.Cevapla() : Tikla(f.btnKaydet)
            Gosterildi("Bu tatil adı zaten kullanılıyor")
            Evet() : Tikla(f.btnYeni)
            CiftTikla(f.viewTatil, f.viewTatil.LocateByValue("TATID", id))
            Evet() : Tikla(f.btnSil)
            Assert.Equal(0, CInt(Deger("SELECT COUNT(*) FROM IK..TIK_TATILTANIM WHERE TATID=@p0", id)))
            f.txtAd.Text = "MS Bayram 2" : Evet() : Tikla(f.btnKaydet)
            ' A no-op update of the new holiday makes the open copy out of date, so the next save
            ' is refused.
            Deger("UPDATE IK..TIK_TATILTANIM SET TATADI=TATADI WHERE TATADI='MS Bayram 2'; SELECT 1")
            f.txtHak.Text = "01:00" : Diyalog.Cevapla() : Tikla(f.btnKaydet)
            Gosterildi("Tatil başka kullanıcı tarafından değiştirilmiş")
            Hayir() : Tikla(f.btnKapat)
            Assert.True(f.Visible)
            Evet() : Tikla(f.btnKapat)
            Assert.False(f.Visible, "kapanmadı " & Mesajlar())
        End Using
    End Sub

    <Fact>
    Public Sub YillikPlan_GrupAtamaSurumVeHatalar()
        Oturum.Hazirla()
        Dim p = Personel("MSC1", "Cem", 9102)
        Dim saat = SaatTanimla("MS-P1")
        Using f = Goster(New FrmYillikCalismaPlani)
            f.tablar.SelectedTabPage = f.tabGruplar
            ' P1 is saved twice, so the third save hits the duplicate check.
            For Each altAd In {"P1", "P2", "P1"}
                f.txtGrupAna.Text = "MS Plan" : f.txtGrupAlt.Text = altAd
                Evet() : Tikla(f.btnGrupKaydet)
            Next
            Gosterildi("Bu ana/alt grup zaten tanımlı")
            Dim grup = CInt(Deger("SELECT CGRID FROM IK..TIK_CALISMAGRUP WHERE CGRANA='MS Plan' AND CGRALT='P1'"))
            Evet() : Tikla(f.btnGrupYeni)
            f.txtAlt.EditValue = grup : f.txtYil.Value = Ay.Year
            Assert.Equal(grup, CInt(f.txtAlt.EditValue))
            f.tablar.SelectedTabPage = f.tabCalisma
            ' A start one year before the chosen year lies outside it, so the transfer is refused.
            f.txtBas.EditValue = Ay.AddYears(-1) : Diyalog.Cevapla() : Tikla(f.btnCalismaAktar)
            Gosterildi("Seçili yıl içinde geçerli bir başlangıç")
            ' With no day given a shift, a one-week range has nothing to transfer.
            f.txtBas.EditValue = Ay : f.txtBit.EditValue = Ay.AddDays(6) : Diyalog.Cevapla() : Tikla(f.btnCalismaAktar)
            Gosterildi("En az bir gün için tanım seçiniz")
            ' The special holiday button needs a holiday definition chosen.
            Diyalog.Cevapla() : Tikla(f.btnOzelTatil)
            Gosterildi("Tatil tanımı seçiniz")
            f.txtCalPzt.EditValue = saat : f.txtCalSal.EditValue = saat : Tikla(f.btnCalismaAktar)
            Evet() : Tikla(f.btnKaydet)
            Assert.Equal(2, CInt(Deger("SELECT COUNT(*) FROM IK..TIK_YILLIKCALISMAPLAN WHERE PLNCGRID=@p0", grup)))
            ' Someone else changed a day of this year: the save is refused.
            Deger("UPDATE IK..TIK_YILLIKCALISMAPLAN SET PLNTATID=NULL WHERE PLNCGRID=@p0; SELECT 1", grup)
            f.txtCalCar.EditValue = saat : Tikla(f.btnCalismaAktar)
            Diyalog.Cevapla() : Tikla(f.btnKaydet)
            Gosterildi("başka kullanıcı tarafından değiştirildi")
            Evet() : Tikla(f.btnYenile)
            ' Assign the person, open the assignment and remove it.
            f.tablar.SelectedTabPage = f.tabPersonel : Application.DoEvents()
            f.txtPersonel.EditValue = p : Evet() : Tikla(f.btnAtamaKaydet)
            Assert.Equal(grup, CInt(Deger("SELECT PCGCGRID FROM IK..TIK_PERCALISMAGRUP WHERE PCGPERID=@p0", p)))
            ' Row 0 is the only assignment, just made.
            CiftTikla(f.viewPersoneller, 0)
            Evet() : Tikla(f.btnAtamaSil)
            Assert.Equal(0, CInt(Deger("SELECT COUNT(*) FROM IK..TIK_PERCALISMAGRUP WHERE PCGPERID=@p0", p)))
            ' A group with a plan is not deleted; an unused one is.
            f.tablar.SelectedTabPage = f.tabGruplar : Application.DoEvents()
            ' P1 has plan rows and is refused; P2 has none and is deleted.
            CiftTikla(f.viewGruplar, f.viewGruplar.LocateByValue("CGRID", grup))
            Evet() : Tikla(f.btnGrupSil)
            Gosterildi("kullanılan grup silinemez")
            CiftTikla(f.viewGruplar, f.viewGruplar.LocateByValue("CGRALT", "P2"))
            Evet() : Tikla(f.btnGrupSil)
            Assert.Equal(0, CInt(Deger("SELECT COUNT(*) FROM IK..TIK_CALISMAGRUP WHERE CGRANA='MS Plan' AND CGRALT='P2'")))
            Assert.Equal("FrmTanimCalismaSaatleri", Acilan(Sub() Tikla(f.btnSaatTanim))?.GetType.Name)
            f.tablar.SelectedTabPage = f.tabCalisma
            Assert.Equal("FrmExport", Acilan(Sub() Tikla(f.btnDisaVer))?.GetType.Name)
            f.txtCalPer.EditValue = saat : Tikla(f.btnCalismaAktar)
            Hayir() : Tikla(f.btnKapat)
            Assert.True(f.Visible) : Gosterildi("Kaydedilmemiş plan")
            Evet() : Tikla(f.btnKapat)
            Assert.False(f.Visible, "kapanmadı " & Mesajlar())
        End Using
    End Sub

    <Fact>
    Public Sub GirisCikis_KaydetDuzenleVeHatalar()
        Oturum.Hazirla()
        ' The test day is the month's tenth day.
        Dim p = Personel("MSD1", "Deniz", 9103), gun = Ay.AddDays(9)
        Using GirisCikis(p, "MSD1", Nothing, gun, "08:00", "12:00") : End Using
        Yalniz("kaydedilsin")
        Dim satir = Sorgu("SELECT GIRCIKID,PKNO,GTARIH,GSAAT,CTARIH,CSAAT,GUNCELLEMETARIHI,SOURCEKEY FROM IK..TIK_GIRISCIKIS WHERE PKNO='MSD1'").Rows(0)
        ' Records entered by hand get a source key starting with "MANUEL|".
        Assert.StartsWith("MANUEL|", satir("SOURCEKEY").ToString)
        ' Passing the stored row edits it; a successful save sets DialogResult to OK, and the exit
        ' becomes 13:00.
        Using f = GirisCikis(p, "MSD1", satir, gun, "08:00", "13:00")
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
        Assert.Equal("13:00:00", Deger("SELECT CSAAT FROM IK..TIK_GIRISCIKIS WHERE PKNO='MSD1'"))
        ' An open entry at 22:00 three days later, used by the last case below.
        Using GirisCikis(p, "MSD1", Nothing, gun.AddDays(3), "22:00", Nothing) : End Using
        For Each hata In {({"08:00", "12:00", "-50000", "Tarih 1902–2099"}),
                          ({"12:00", "08:00", "0", "Çıkış, girişten sonra olmalıdır"}), ({"08:00", "14:00", "0", "seçilen güne ait kaydı var"}),
                          ({"22:00", "09:00", "-1", "çakışıyor"}), ({"23:00", Nothing, "5", "başka bir açık girişi var"})}
            Using f = GirisCikis(p, "MSD1", Nothing, gun.AddDays(CInt(hata(2))), hata(0), hata(1), gun)
                ' A refused save leaves the dialog visible.
                Assert.True(f.Visible) : Gosterildi(hata(3))
            End Using
        Next
        Using f = GirisCikis(p, "MSD1", Nothing, gun.AddDays(7), "08:00", Nothing)
            ' An exit date without an exit time is refused.
            f.txtCikisTarihi.EditValue = gun.AddDays(7) : Diyalog.Cevapla() : f.btnKaydet.PerformClick()
            Gosterildi("Çıkış tarihi ve saati birlikte")
        End Using
        ' A stored time that is not a time stops the overlap check.
        Deger("INSERT INTO IK..TIK_GIRISCIKIS(PKNO,GTARIH,GSAAT) VALUES('MSD1',@p0,'8.00x'); SELECT 1", gun.AddDays(12))
        Using f = GirisCikis(p, "MSD1", Nothing, gun.AddDays(1), "08:00", "09:00")
            Gosterildi("Geçerli bir saat giriniz")
        End Using
    End Sub

    <Fact>
    Public Sub ListGirisCikis_TarihAraligiListelerDisaVerir()
        Oturum.Hazirla()
        ' The two rows fall on day 2 and day 21; the range below covers day 1 to day 11, so only
        ' one is listed.
        Deger("INSERT INTO IK..TIK_GIRISCIKIS(PKNO,GTARIH,GSAAT,CTARIH,CSAAT) VALUES('MSL1',@p0,'08:00:00',@p0,'16:00:00'),('MSL1',@p1,'08:00:00',@p1,'16:00:00'); SELECT 1", Ay.AddDays(1), Ay.AddDays(20))
        Using f = Goster(New FrmListGirisCikis)
            f.txtBasTarih.EditValue = Ay : f.txtBitTarih.EditValue = Ay.AddDays(10)
            Tikla(f.btnYenile)
            Dim t = CType(f.GridControlGirisCikis.DataSource, DataTable)
            Assert.Equal(1, t.Select("PKNO='MSL1'").Length)
            Assert.Equal("FrmExport", Acilan(Sub() Tikla(f.btnDisaVer))?.GetType.Name)
        End Using
    End Sub

    <Fact>
    Public Sub AylikPuantaj_DurdurGelecekAyVeKaydedilemeyenAy()
        Oturum.Hazirla()
        Const Dep = 9104
        Dim p = Personel("MSE1", "Ece", Dep)
        Using f = Goster(New FrmAylikPuantaj)
            f.txtDepartman.EditValue = Dep
            ' Next month has not started, so the calculation is refused.
            Dim gelecek = Date.Today.AddMonths(1)
            f.txtYil.Value = gelecek.Year : f.txtAy.SelectedIndex = gelecek.Month - 1
            Hesapla(f)
            Gosterildi("Gelecekteki bir ay için puantaj hesaplanamaz")
            f.txtYil.Value = Ay.Year : f.txtAy.SelectedIndex = Ay.Month - 1
            Diyalog.Cevapla()
            ' Neither click waits, so the cancel lands while the calculation runs and the status
            ' reads as cancelled.
            Tikla(f.btnHesapla, False) : Tikla(f.btnIptal, False)
            Bekle(Function() Not f.btnIptal.Enabled)
            Assert.Equal("Hesaplama iptal edildi.", f.lblDurum.Text)
            Hesapla(f)
            ' The person belongs to no work group, so the row carries that reason and the save is
            ' refused.
            Dim r = AylikTablo(f).Rows.Find(p)
            Assert.Equal("Hesaplanamadı: Personelin çalışma grubu tanımlı değil.", r("DURUM"))
            Kaydet(f)
            Gosterildi("puantajda eksik gün veya kontrol var")
            ' The current month is not finished; it can be computed, but the save is refused.
            f.txtYil.Value = Date.Today.Year : f.txtAy.SelectedIndex = Date.Today.Month - 1
            Hesapla(f)
            Kaydet(f)
            Gosterildi("ay tamamlandıktan sonra kaydedilebilir")
        End Using
    End Sub
End Class

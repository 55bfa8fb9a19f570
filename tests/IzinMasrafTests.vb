Imports System.Reflection
Imports DevExpress.XtraBars
Imports PelviVia.Definition

''' <summary>Leave types, annual leave by seniority, leave requests and their lists, expense requests and their list.</summary>
Public Class IzinMasrafTests

    ''' <summary>
    ''' Runs the insert and SCOPE_IDENTITY in one batch, so the result is the identity created by
    ''' that insert and not one created by a trigger's insert in another scope.
    ''' </summary>
    Private Shared Function Kimlik(metin As String, ParamArray p As Object()) As Integer
        Return CInt(Deger(metin & "; SELECT CAST(SCOPE_IDENTITY() AS int)", p))
    End Function

    ''' <summary>
    ''' Creates a department named "DEP" plus the given name, hands its id back through departman,
    ''' then creates a person whose first name is that same name. The expense test's department-text
    ''' check relies on this naming. The leave-request test's job, phone and address checks rely on
    ''' these fixed values.
    ''' </summary>
    Private Shared Function PersonelEkle(ad As String, ByRef departman As Integer) As Integer
        departman = Kimlik("INSERT INTO IK..TIK_TANDEPARTMAN(TANDEPACIK) VALUES(@p0)", "DEP" & ad)
        Return Kimlik("INSERT INTO IK..TIK_PERSONEL(PERADI,PERSOYAD,PERPKNO,PERDEPARTMAN,PERGOREV2,PERTELNO,PERADRES) VALUES(@p0,'TEST',@p1,@p2,'Usta','5551234','Merkez Sk. 1')",
                      ad, Benzersiz(), departman)
    End Function

    ''' <summary>
    ''' IZINTANONAY is fixed at 1, while yillik and rapor set the annual and health-report flags
    ''' separately. That lets a type be report-only or annual, as the leave-request test makes one
    ''' of each.
    ''' </summary>
    Private Shared Function IzinTuru(ad As String, yillik As Boolean, turu As String, rapor As Boolean) As Integer
        Return Kimlik("INSERT INTO IK..TIK_IZINTAN(IZINTANACIKLAMA,IZINTANYILLIK,IZINTANTURU,IZINTANONAY,IZINTANRAPOR) VALUES(@p0,@p1,@p2,1,@p3)", ad & Benzersiz(), yillik, turu, rapor)
    End Function

    ''' <summary>Clicks an item that opens a request form modally; returns the request number it showed, then closes it.</summary>
    Private Shared Function AcilanTalep(frm As Control, item As BarItem) As String
        ' Stays Nothing if the click opens no modal form; the queued action then waits for a later
        ' dialog.
        Dim no As String = Nothing
        ' The action runs on the UI thread, inside the modal loop, once Diyalog finds the form.
        ' Closing the form there lets the click return, and by then no holds the label text.
        Diyalog.Cevapla(Sub(f)
                            no = Kontroller(f).First(Function(c) c.Name = "lblTalepNo").Text
                            f.Close()
                        End Sub)
        Tikla(frm, item)
        Return no
    End Function

    ''' <summary>The back colour the list's RowStyle handler gives the row of a request.</summary>
    Private Shared Function Renk(frm As Form, view As DevExpress.XtraGrid.Views.Grid.GridView, isleyici As String, alan As String, id As Integer) As Color
        ' Builds the arguments the grid would pass for the row whose field equals id, using a
        ' fresh appearance. It then calls the form's private handler by name through reflection
        ' and reads back the colour it set. A handler that sets none leaves the default BackColor.
        Dim e As New DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs(view.LocateByValue(alan, id), New DevExpress.Utils.AppearanceObject)
        frm.GetType.GetMethod(isleyici, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {view, e})
        Return e.Appearance.BackColor
    End Function

    ''' <summary>
    ''' The person's highest request id is the one just saved, since each test inserts its own
    ''' person.
    ''' </summary>
    Private Shared Function SonIzin(per As Integer) As Integer
        Return CInt(Deger("SELECT MAX(PERIZINID) FROM IK..TIK_PERIZIN WHERE PERIZINPERID=@p0", per))
    End Function

    <Fact>
    Public Sub TanimIzin_KaydetAcSilDisaVer()
        Oturum.Hazirla()
        Dim ad = "IZN" & Benzersiz()
        Using frm = Goster(CType(FrmAnaPencere.EkranOlustur("FrmTanimIzin"), FrmTanimIzin))
            frm.txtAciklama.Text = ad : frm.chkYillikIzin.Checked = True : frm.chkRapor.Checked = True
            ' With both flags checked the save is refused with one message, which the single
            ' queued OK answers.
            Tikla(frm, frm.BarButtonItem1, DialogResult.OK)
            Assert.Contains("İzin hem yıllık izin hem sağlık raporu olamaz.", Mesajlar())
            ' With the conflict removed, the empty name is the next check the save reports.
            frm.chkYillikIzin.Checked = False : frm.txtAciklama.Text = ""
            Tikla(frm, frm.BarButtonItem1, DialogResult.OK)
            Assert.Contains("Lütfen İzin Adını Giriniz", Mesajlar())
            frm.txtAciklama.Text = ad : frm.txtTuru.EditValue = "Ücretsiz"
            ' Two OKs are queued for the dialogs of a successful save; any dialog beyond the queue
            ' gets Cancel.
            Tikla(frm, frm.BarButtonItem1, DialogResult.OK, DialogResult.OK)
            Dim r = Sorgu("SELECT * FROM IK..TIK_IZINTAN WHERE IZINTANACIKLAMA=@p0", ad).Rows(0)
            ' The stored row keeps the report flag set and the annual flag cleared, along with the
            ' chosen type text.
            Assert.Equal("Ücretsiz", r("IZINTANTURU").ToString) : Assert.True(CBool(r("IZINTANRAPOR"))) : Assert.False(CBool(r("IZINTANYILLIK")))
            ' new, then open the saved row from the list and change it
            Tikla(frm, frm.BarButtonItem2)
            ' BarButtonItem2 started a new record, which cleared the name box.
            Assert.Equal("", frm.txtAciklama.Text)
            ' Focuses the saved row by its id, then raises the grid's own DoubleClick through
            ' reflection, which loads that row into the editors.
            frm.GridView1.FocusedRowHandle = frm.GridView1.LocateByValue("IZINTANID", r("IZINTANID"))
            Olay(frm.GridControl1, "DoubleClick", EventArgs.Empty)
            Assert.Equal(ad, frm.txtAciklama.Text) : Assert.True(frm.chkRapor.Checked)
            frm.txtAciklama.Text = ad & "X"
            Tikla(frm, frm.BarButtonItem1, DialogResult.OK, DialogResult.OK)
            ' The renamed text lands on the same id, so the second save updated the loaded row
            ' instead of inserting a new one.
            Assert.Equal(ad & "X", Deger("SELECT IZINTANACIKLAMA FROM IK..TIK_IZINTAN WHERE IZINTANID=@p0", r("IZINTANID")))
            ' Cevapla() with no answers only clears the recorded texts. The header button's dialog
            ' therefore gets Cancel and is the only one counted.
            Diyalog.Cevapla()
            frm.GroupControl2.PerformCustomButtonClick(frm.GroupControl2.CustomHeaderButtons(0))
            Assert.Single(Diyalog.Gosterilenler)
            ' Deleting the loaded row takes two OK answers; afterwards its id is gone from the
            ' table.
            Tikla(frm, frm.BarButtonItem3, DialogResult.OK, DialogResult.OK)
            Assert.Equal(0, Sorgu("SELECT 1 FROM IK..TIK_IZINTAN WHERE IZINTANID=@p0", r("IZINTANID")).Rows.Count)
            ' BarButtonItem4 closes the screen, so it is no longer visible.
            Tikla(frm, frm.BarButtonItem4)
            Assert.False(frm.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub YillikIzinParametre_KaydetCakismaSurumSilTemizle()
        Oturum.Hazirla()
        Using frm = Goster(CType(FrmAnaPencere.EkranOlustur("FrmTanimYillikIzinParametre"), FrmTanimYillikIzinParametre))
            ' Removes earlier group-1 bands so the overlap check below starts from an empty group.
            ' The test takes list index 1 to mean group 1.
            Sorgu("DELETE FROM IK..TIK_YILLIKIZINPARAM WHERE YIPGRUP=1")
            frm.txtGrup.SelectedIndex = 1
            ' A zero day count is refused before anything is saved.
            frm.txtBasYil.Value = 1 : frm.txtBitYil.Value = 5 : frm.txtGun.Value = 0
            Tikla(frm, frm.btnKaydet, DialogResult.OK)
            Assert.Contains("Hak edilen gün sayısını sıfırdan büyük giriniz.", Mesajlar())
            frm.txtGun.Value = 14
            Tikla(frm, frm.btnKaydet, DialogResult.OK)
            ' This saved band's id is reused later for the concurrency and delete steps.
            Dim ilk = CInt(Deger("SELECT YIPID FROM IK..TIK_YILLIKIZINPARAM WHERE YIPGRUP=1 AND YIPBASYIL=1"))
            Tikla(frm, frm.btnYeni)
            ' Years 5 to 10 share year 5 with the 1 to 5 band, so this save is refused as
            ' overlapping. Starting at 6, it is accepted and the list shows two bands.
            frm.txtBasYil.Value = 5 : frm.txtBitYil.Value = 10 : frm.txtGun.Value = 20
            Tikla(frm, frm.btnKaydet, DialogResult.OK)
            Assert.Contains("Yıl aralıkları çakışamaz.", Mesajlar())
            frm.txtBasYil.Value = 6
            Tikla(frm, frm.btnKaydet, DialogResult.OK)
            Assert.Equal(2, frm.viewParametreler.DataRowCount)
            ' open the first band with Enter, have it changed elsewhere, then save: refused
            frm.viewParametreler.FocusedRowHandle = frm.viewParametreler.LocateByValue("YIPID", ilk)
            ' Enter on the grid, raised through reflection, loads the focused band into the
            ' editors; its day count of 14 shows which band was loaded.
            Olay(frm.grdParametreler, "KeyDown", New KeyEventArgs(Keys.Enter))
            Assert.Equal(14D, frm.txtGun.Value)
            ' Changes the band behind the form's back while the form still holds the old values.
            ' Saving 16 is then refused and the table keeps 15.
            Sorgu("UPDATE IK..TIK_YILLIKIZINPARAM SET YIPGUN=15 WHERE YIPID=@p0", ilk)
            frm.txtGun.Value = 16
            Tikla(frm, frm.btnKaydet, DialogResult.OK)
            Assert.Contains("Parametre başka kullanıcı tarafından değiştirilmiş", Mesajlar())
            Assert.Equal(15, CInt(Deger("SELECT YIPGUN FROM IK..TIK_YILLIKIZINPARAM WHERE YIPID=@p0", ilk)))
            ' the group 0 list does not hold group 1's bands
            Diyalog.Cevapla(DialogResult.OK)
            frm.txtGrup.SelectedIndex = 0
            ' DoEvents runs the selection handlers, so the list is reloaded for group 0 before the
            ' id is looked up.
            Application.DoEvents()
            Assert.True(frm.viewParametreler.LocateByValue("YIPID", ilk) < 0)
            frm.txtGrup.SelectedIndex = 1
            Application.DoEvents()
            ' After switching back, the band must be reloaded before it can be deleted; one band
            ' remains afterwards.
            frm.viewParametreler.FocusedRowHandle = frm.viewParametreler.LocateByValue("YIPID", ilk)
            Olay(frm.grdParametreler, "KeyDown", New KeyEventArgs(Keys.Enter))
            Tikla(frm, frm.btnSil, DialogResult.OK)
            Assert.Equal(1, frm.viewParametreler.DataRowCount)
            ' Export opens exactly one modal dialog, which gets Cancel.
            Diyalog.Cevapla() : Tikla(frm, frm.btnDisaVer)
            Assert.Single(Diyalog.Gosterilenler)
            ' Clearing the group, confirmed with OK, removes every group-1 band from the table.
            Tikla(frm, frm.btnGrubuTemizle, DialogResult.OK)
            Assert.Equal(0, CInt(Deger("SELECT COUNT(*) FROM IK..TIK_YILLIKIZINPARAM WHERE YIPGRUP=1")))
            Tikla(frm, frm.btnKapat)
            Assert.False(frm.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub IzinTalep_KaydetOnaylaReddetSilYazdir()
        Oturum.Hazirla()
        Dim dep As Integer
        Dim per = PersonelEkle("IZT" & Benzersiz(), dep)
        Dim rapor = IzinTuru("RAP", False, "Ücretsiz", True)
        Dim yillik = IzinTuru("YIL", True, "Ücretli", False)
        Using frm = Goster(New FrmIzinTalep(0))
            ' Choosing the person fills department, job, phone and address from the row
            ' PersonelEkle inserted.
            frm.txtPersonel.EditValue = per
            Assert.Equal(dep, CInt(frm.txtDepartman.EditValue))
            Assert.Equal("Usta|5551234|Merkez Sk. 1", frm.txtGorev.Text & "|" & frm.txtTelefon1.Text & "|" & frm.txtAdres.Text)
            ' A report-only type sets the type index to 1, retitles the info group and makes the
            ' day count read-only, so durations come from the dates alone.
            frm.txtIzinTuru.EditValue = rapor
            Assert.Equal(1, frm.txtIzinTipi.SelectedIndex)
            Assert.Equal("Sağlık Raporu Bilgileri", frm.grpBilgi.Text)
            Assert.True(frm.txtSureGun.Properties.ReadOnly)
            ' Two dates three days apart, both at midnight, give 3 days and 0 hours.
            frm.txtBaslangic.EditValue = New Date(2025, 11, 23) : frm.txtDonus.EditValue = New Date(2025, 11, 26)
            Assert.Equal(3D, frm.txtSureGun.Value) : Assert.Equal(0D, frm.txtSureSaat.Value)
            ' Without a reason the save is refused with a message.
            Tikla(frm, frm.btnKaydet, DialogResult.OK)
            Assert.Contains("Lütfen İzin Sebebi Giriniz", Mesajlar())
            frm.txtSebep.Text = "Grip"
            Tikla(frm, frm.btnKaydet, DialogResult.OK, DialogResult.OK)
            ' ilk is the first request. Saving it again after the note change adds an action row,
            ' and approving it adds a third.
            Dim ilk = SonIzin(per)
            frm.txtAciklama.Text = "Ek bilgi"
            Tikla(frm, frm.btnKaydet, DialogResult.OK, DialogResult.OK)
            Tikla(frm, frm.btnOnayla, DialogResult.OK, DialogResult.OK)
            ' There is one action row for each save, change and approval, in id order. The last
            ' pair, 2/1, is what the list test's helper writes for an approved request.
            Assert.Equal("0/0,1/0,2/1", String.Join(",", Sorgu("SELECT AKTISLEM,AKTDURUM FROM IK..TIK_PERIZINAKT WHERE AKTPERIZINID=@p0 ORDER BY AKTID", ilk).Rows.Cast(Of DataRow).Select(Function(x) x(0).ToString & "/" & x(1).ToString)))
            ' Once approved, the request can no longer be saved.
            Assert.Equal("Onaylandı", frm.lblDurum.Text) : Assert.False(frm.btnKaydet.Enabled)
            ' Printing opens exactly one modal dialog, which is cancelled.
            Diyalog.Cevapla() : Tikla(frm, frm.btnYazdir)
            Assert.Single(Diyalog.Gosterilenler)

            ' a second, annual one with hours, rejected with a reason
            Tikla(frm, frm.btnYeni)
            frm.txtPersonel.EditValue = per : frm.txtIzinTuru.EditValue = yillik
            Assert.Equal(0, frm.txtIzinTipi.SelectedIndex)
            ' From 9:00 to 13:30 on the next day is 28.5 hours, shown as 1 day and 4.5 hours.
            frm.txtBaslangic.EditValue = New Date(2025, 12, 1, 9, 0, 0) : frm.txtDonus.EditValue = New Date(2025, 12, 2, 13, 30, 0)
            Assert.Equal(1D, frm.txtSureGun.Value) : Assert.Equal(4.5D, frm.txtSureSaat.Value)
            frm.txtSebep.Text = "Tatil"
            Tikla(frm, frm.btnKaydet, DialogResult.OK, DialogResult.OK)
            Dim ikinci = SonIzin(per)
            ' Rejecting without a reason is refused. With a reason, it is stored on the action row
            ' that has status 2.
            Tikla(frm, frm.btnReddet, DialogResult.OK)
            Assert.Contains("Ret Sebebi Girilmesi Zorunludur", Mesajlar())
            frm.txtRetSebebi.Text = "Yoğun dönem"
            Tikla(frm, frm.btnReddet, DialogResult.OK, DialogResult.OK)
            Assert.Equal("Yoğun dönem", Deger("SELECT AKTRETSEBEP FROM IK..TIK_PERIZINAKT WHERE AKTPERIZINID=@p0 AND AKTDURUM=2", ikinci))

            ' approved leaves list: the first, not the rejected one; pick returns it
            Using liste = Goster(CType(FrmAnaPencere.EkranOlustur("FrmListIzin"), FrmListIzin))
                ' The approved-leave list holds the first request but not the rejected one.
                Assert.True(liste.GridView1.LocateByValue("PERIZINID", ilk) >= 0)
                Assert.True(liste.GridView1.LocateByValue("PERIZINID", ikinci) < 0)
                Diyalog.Cevapla()
                liste.GroupControl2.PerformCustomButtonClick(liste.GroupControl2.CustomHeaderButtons(0))
                Assert.Single(Diyalog.Gosterilenler)
            End Using
            ' Opened with True, the list returns picks. Double-clicking the first request appends
            ' it to Result, whose end date is the return date saved for it.
            Using liste = Goster(New FrmListIzin(True))
                liste.GridView1.FocusedRowHandle = liste.GridView1.LocateByValue("PERIZINID", ilk)
                Olay(liste.GridControl1, "DoubleClick", EventArgs.Empty)
                Assert.Equal(New Date(2025, 11, 26), liste.Result.Last.IzinBitTar)
            End Using

            ' Deleting the loaded second request removes it and all of its action rows.
            Tikla(frm, frm.btnSil, DialogResult.OK, DialogResult.OK)
            Assert.Equal(0, Sorgu("SELECT 1 FROM IK..TIK_PERIZIN WHERE PERIZINID=@p0", ikinci).Rows.Count)
            Assert.Equal(0, Sorgu("SELECT 1 FROM IK..TIK_PERIZINAKT WHERE AKTPERIZINID=@p0", ikinci).Rows.Count)
            ' the cleared form shows the durations of its own dates, not those of the deleted request
            Assert.Equal(1D, frm.txtSureGun.Value) : Assert.Equal(0D, frm.txtSureSaat.Value)
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub IzinTalep_SurumListeAmirKapatma()
        Oturum.Hazirla()
        Dim dep As Integer
        Dim per = PersonelEkle("IZS" & Benzersiz(), dep)
        Dim tur = IzinTuru("MAZ", False, "Ücretli", False)
        Dim id As Integer
        Using a = Goster(New FrmIzinTalep(0))
            a.txtPersonel.EditValue = per : a.txtIzinTuru.EditValue = tur : a.txtSebep.Text = "Mazeret"
            ' The supervisor box's Clear button empties the value, so the request is saved without
            ' a supervisor.
            a.txtAmir.EditValue = per
            a.txtAmir.PerformButtonClick(a.txtAmir.Properties.Buttons.Cast(Of DevExpress.XtraEditors.Controls.EditorButton).First(Function(b) b.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Clear))
            Assert.Null(a.txtAmir.EditValue)
            Tikla(a, a.btnKaydet, DialogResult.OK, DialogResult.OK)
            id = SonIzin(per)
            ' b loads the request before a saves it again, so b holds a stale version. b's save is
            ' refused, and b reloads to show a's text.
            Using b = Goster(New FrmIzinTalep(id))
                a.txtAciklama.Text = "A"
                Tikla(a, a.btnKaydet, DialogResult.OK, DialogResult.OK)
                b.txtAciklama.Text = "B"
                Tikla(b, b.btnKaydet, DialogResult.OK, DialogResult.OK)
                Assert.Contains("İzin Başka Bir Kullanıcı Tarafından Değiştirilmiş", Mesajlar())
                Assert.Equal("A", b.txtAciklama.Text)
                ' unsaved change: closing asks, Cancel keeps the form
                b.txtAciklama.Text = "C"
                ' With an unsaved change, closing asks first: Cancel keeps b open, and OK then
                ' lets it close.
                Diyalog.Cevapla(DialogResult.Cancel)
                b.Close()
                Assert.True(b.Visible)
                Assert.Contains("Kaydedilmemiş Değişiklikler Var", Mesajlar())
                Diyalog.Cevapla(DialogResult.OK)
                b.Close()
                Assert.False(b.Visible)
            End Using
            ' pick from the list
            Tikla(a, a.btnYeni)
            ' The queued action runs on the list that btnListe opens modally. It focuses the saved
            ' request and clicks Open, which loads that request into a.
            Diyalog.Cevapla(Sub(f)
                                Dim l = CType(f, FrmListIzinTalep)
                                l.GridView1.FocusedRowHandle = l.GridView1.LocateByValue("PERIZINID", id)
                                Tikla(l, l.btnAc)
                            End Sub)
            Tikla(a, a.btnListe)
            Assert.Equal("Talep No: " & id, a.lblTalepNo.Text)
            a.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ListIzinTalep_DurumRenkDisaVerErisim()
        Oturum.Hazirla()
        Dim dep As Integer
        Dim per = PersonelEkle("IZL" & Benzersiz(), dep)
        Dim tur = IzinTuru("LST", False, "Ücretli", False)
        ' Inserts a request and its first action row (0/0) by kul. For durum above 0 it adds a
        ' second row with action durum+1 and that status, so 1 gives 2/1 and 2 gives 3/2.
        Dim Talep = Function(kul As String, durum As Integer)
                        Dim i = Kimlik("INSERT INTO IK..TIK_PERIZIN(PERIZINPERID,PERIZINTUR,PERIZINTURTIPI,PERIZINBASTAR,PERIZINBITTAR,PERIZINTOPSUREGUN,PERIZINTOPSURESAAT,PERIZINSEBEP) VALUES(@p0,@p1,0,'20250101','20250102',1,0,'x')", per, tur)
                        Sorgu("INSERT INTO IK..TIK_PERIZINAKT(AKTPERIZINID,AKTISLEM,AKTDURUM,AKTKULKOD) VALUES(@p0,0,0,@p1)", i, kul)
                        If durum > 0 Then Sorgu("INSERT INTO IK..TIK_PERIZINAKT(AKTPERIZINID,AKTISLEM,AKTDURUM,AKTKULKOD) VALUES(@p0,@p1,@p2,@p3)", i, durum + 1, durum, kul)
                        Return i
                    End Function
        ' Creates a pending and an approved request of the current user and a status-2 request of
        ' another user, each expected in its own colour.
        Dim bekleyen = Talep("YONETICI", 0), onayli = Talep("YONETICI", 1), baskasinin = Talep("BASKA", 2)
        Using frm = Goster(CType(FrmAnaPencere.EkranOlustur("FrmListIzinTalep"), FrmListIzinTalep))
            Assert.Equal(Color.FromArgb(255, 244, 185), Renk(frm, frm.GridView1, "GridView1_RowStyle", "PERIZINID", bekleyen))
            Assert.Equal(Color.FromArgb(211, 242, 217), Renk(frm, frm.GridView1, "GridView1_RowStyle", "PERIZINID", onayli))
            Assert.Equal(Color.FromArgb(255, 216, 216), Renk(frm, frm.GridView1, "GridView1_RowStyle", "PERIZINID", baskasinin))
            ' Filtering on the approved state shows the approved request and hides the pending
            ' one.
            frm.txtDurum.EditValue = "Onaylandı"
            Application.DoEvents()
            Assert.True(frm.GridView1.LocateByValue("PERIZINID", onayli) >= 0)
            Assert.True(frm.GridView1.LocateByValue("PERIZINID", bekleyen) < 0)
            ' An approval row added straight to the table moves the pending request into the
            ' filter once the list is refreshed.
            Sorgu("INSERT INTO IK..TIK_PERIZINAKT(AKTPERIZINID,AKTISLEM,AKTDURUM,AKTKULKOD) VALUES(@p0,2,1,'YONETICI')", bekleyen)
            Tikla(frm, frm.btnYenile)
            Assert.True(frm.GridView1.LocateByValue("PERIZINID", bekleyen) >= 0)
            Diyalog.Cevapla() : Tikla(frm, frm.btnDisaVer)
            Assert.Single(Diyalog.Gosterilenler)
            ' open a request, and a new one, in the request form
            frm.GridView1.FocusedRowHandle = frm.GridView1.LocateByValue("PERIZINID", onayli)
            ' Open shows the focused request's number, while New shows the label of an unsaved
            ' request.
            Assert.Equal("Talep No: " & onayli, AcilanTalep(frm, frm.btnAc))
            Assert.Equal("Talep No: Yeni Talep", AcilanTalep(frm, frm.btnYeni))
            frm.Close()
        End Using
        ' without the 'see all' right, others' requests are hidden
        Dim profil = "IZ" & Benzersiz()
        ' A new rights profile copies every Personel right of the current profile except the
        ' see-all-requests right.
        Sorgu("INSERT INTO MASTER..TKULYETKI(YETKIKOD,MODUL,YETKI) SELECT @p0,'Personel',YETKI FROM MASTER..TKULYETKI WHERE YETKIKOD=@p1 AND MODUL='Personel' AND YETKI<>@p2",
            profil, ObredexCommon.Islemler.KulInfo.KULYETKIKOD, CInt(ObredexCommon.Obredex.Yetki.Personel.IzinTalepleriTumunuGoruntule))
        Dim eski = ObredexCommon.Islemler.KulInfo.KULYETKIKOD
        ' KulInfo is shared state, so the profile code is swapped only inside Try. Finally
        ' restores it even when an assertion fails.
        ObredexCommon.Islemler.KulInfo.KULYETKIKOD = profil
        Try
            Using frm = Goster(New FrmListIzinTalep())
                ' Without the right, the user's own pending request is listed and the other user's
                ' is not.
                Assert.True(frm.GridView1.LocateByValue("PERIZINID", bekleyen) >= 0)
                Assert.True(frm.GridView1.LocateByValue("PERIZINID", baskasinin) < 0)
                frm.Close()
            End Using
        Finally
            ObredexCommon.Islemler.KulInfo.KULYETKIKOD = eski
        End Try
    End Sub

    ''' <summary>Defines or changes a request type through the form's own type dialog.</summary>
    Private Shared Sub TurEkrani(frm As FrmMasrafTalep, islem As Action(Of FrmTanimMasrafTalepTuru))
        ' The action is queued before Tikla adds its two OKs, so the type dialog takes the action
        ' and the dialogs its save shows take the OKs.
        Diyalog.Cevapla(Sub(f)
                            islem(CType(f, FrmTanimMasrafTalepTuru))
                            CType(f, FrmTanimMasrafTalepTuru).btnKaydet.PerformClick()
                            Application.DoEvents()
                            f.Close()
                        End Sub)
        Tikla(frm, frm.btnTurEkle, DialogResult.OK, DialogResult.OK)
    End Sub

    ''' <summary>
    ''' Looks the id up by name, so each name must be unique; callers append Benzersiz() to it.
    ''' </summary>
    Private Shared Function TurTanimla(frm As FrmMasrafTalep, ad As String, harcirah As Boolean) As Integer
        TurEkrani(frm, Sub(t)
                           t.txtAd.Text = ad : t.chkHarcirah.Checked = harcirah
                       End Sub)
        Return CInt(Deger("SELECT MTTURID FROM IK..TIK_PERMASRAFTALEPTUR WHERE MTTURADI=@p0", ad))
    End Function

    <Fact>
    Public Sub MasrafTalep_HarcirahOnayOdeme()
        Oturum.Hazirla()
        Dim dep As Integer
        Dim per = PersonelEkle("MSF" & Benzersiz(), dep)
        Using frm = Goster(New FrmMasrafTalep())
            Dim harc = TurTanimla(frm, "Harcırah " & Benzersiz(), True)
            frm.txtPersonel.EditValue = per
            ' The department text is "DEP" plus the person's first name, as PersonelEkle named it.
            Assert.Equal("DEP" & Deger("SELECT PERADI FROM IK..TIK_PERSONEL WHERE PERID=@p0", per).ToString, frm.txtDepartman.Text)
            frm.txtTur.EditValue = harc
            ' a type added meanwhile leaves the chosen one in place
            TurTanimla(frm, "Yol " & Benzersiz(), False)
            Assert.Equal(harc, CInt(frm.txtTur.EditValue))
            ' Both the departure and return days are counted, so a two-day gap gives 3 days, and 3
            ' × 150.5 gives 451.5.
            frm.txtSehir.Text = "Ankara" : frm.txtGidis.EditValue = New Date(2025, 3, 3) : frm.txtDonus.EditValue = New Date(2025, 3, 5)
            frm.txtGunlukTutar.EditValue = 150.5D
            Assert.Equal(3, CInt(frm.txtGun.EditValue)) : Assert.Equal(451.5D, frm.txtTutar.Value)
            Tikla(frm, frm.btnKaydet, DialogResult.OK)
            Assert.Contains("Talep nedenini giriniz", Mesajlar())
            frm.txtNeden.Text = "Fuar ziyareti"
            Tikla(frm, frm.btnKaydet, DialogResult.OK, DialogResult.OK)
            Dim id = CInt(Deger("SELECT MAX(MTID) FROM IK..TIK_PERMASRAFTALEP WHERE MTPERID=@p0", per))
            Assert.Equal(451.5D, CDec(Deger("SELECT MTTUTAR FROM IK..TIK_PERMASRAFTALEP WHERE MTID=@p0", id)))
            ' Approval needs one OK and sets MTDURUM to 1.
            Tikla(frm, frm.btnOnayla, DialogResult.OK)
            Assert.Equal(1, CInt(Deger("SELECT MTDURUM FROM IK..TIK_PERMASRAFTALEP WHERE MTID=@p0", id)))
            ' Paying 200 of 451.5 leaves the request partly paid.
            frm.txtOdenenTutar.EditValue = 200D
            Tikla(frm, frm.btnOdendi, DialogResult.OK, DialogResult.OK)
            Assert.Contains("Durum: Kısmen Ödendi", Mesajlar())
            ' 300 exceeds the 251.5 still owed (451.5 − 200), so it is refused. The message
            ' formats that remainder with n2 in the current culture, as the expected text does.
            frm.txtOdenenTutar.EditValue = 300D
            Tikla(frm, frm.btnOdendi, DialogResult.OK, DialogResult.OK)
            Assert.Contains("Ödeme kalan tutarı aşamaz. Kalan: " & 251.5D.ToString("n2"), Mesajlar())
            ' Paying exactly the remainder completes the request: status 3, total paid 451.5, and
            ' two payment rows, because the refused payment was not recorded.
            frm.txtOdenenTutar.EditValue = 251.5D
            Tikla(frm, frm.btnOdendi, DialogResult.OK, DialogResult.OK)
            Assert.Contains("Durum: Ödendi", Mesajlar())
            Dim r = Sorgu("SELECT MTDURUM,MTODENENTUTAR FROM IK..TIK_PERMASRAFTALEP WHERE MTID=@p0", id).Rows(0)
            Assert.Equal(3, CInt(r(0))) : Assert.Equal(451.5D, CDec(r(1)))
            Assert.Equal(2, CInt(Deger("SELECT COUNT(*) FROM IK..TIK_PERMASRAFTALEPODEME WHERE MTOTALEPID=@p0", id)))
            ' Action codes appear in order: save 0, approval 2, and one 4 for each accepted
            ' payment.
            Assert.Equal("0,2,4,4", String.Join(",", Sorgu("SELECT MTAISLEM FROM IK..TIK_PERMASRAFTALEPAKT WHERE MTATALEPID=@p0 ORDER BY MTAID", id).Rows.Cast(Of DataRow).Select(Function(x) x(0).ToString)))
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub MasrafTalep_SurumBelgeRetTurPasif()
        Oturum.Hazirla()
        Dim dep As Integer
        Dim per = PersonelEkle("MSR" & Benzersiz(), dep)
        Dim id As Integer
        Using a = Goster(New FrmMasrafTalep())
            Dim std = TurTanimla(a, "Yemek " & Benzersiz(), False)
            ' USD is picked from the currency list; a type without per diem takes the amount
            ' directly.
            a.txtPersonel.EditValue = per : a.txtTur.EditValue = std : a.txtTutar.EditValue = 100D : a.txtParaBirimi.SelectedItem = "USD" : a.txtNeden.Text = "Müşteri yemeği"
            Tikla(a, a.btnKaydet, DialogResult.OK, DialogResult.OK)
            id = CInt(Deger("SELECT MAX(MTID) FROM IK..TIK_PERMASRAFTALEP WHERE MTPERID=@p0", per))
            ' b loads the request before a's second save, so b's approval is refused as changed by
            ' another user.
            Using b = Goster(New FrmMasrafTalep(id))
                a.txtNot.Text = "A"
                Tikla(a, a.btnKaydet, DialogResult.OK, DialogResult.OK)
                Tikla(b, b.btnOnayla, DialogResult.OK, DialogResult.OK)
                Assert.Contains("Talep başka bir kullanıcı tarafından değiştirildi", Mesajlar())
                b.txtNot.Text = "B"
                ' Cancel on the unsaved-changes question keeps b open; OK then lets it close.
                Diyalog.Cevapla(DialogResult.Cancel)
                b.Close()
                Assert.True(b.Visible)
                Assert.Contains("Kaydedilmemiş değişiklikler var.", Mesajlar())
                Diyalog.Cevapla(DialogResult.OK)
                b.Close()
            End Using
            ' receipts: the folder MasrafPath\<id>, add by dropping a file, delete
            a.TabEkler.SelectedTabPage = a.tabDosyalar
            Application.DoEvents()
            ' The receipt folder is the request id under MasrafPath, and it exists once the files
            ' tab is shown.
            Dim klasor = IO.Path.Combine(ObredexCommon.Islemler.Path.MasrafPath, id.ToString)
            Assert.True(IO.Directory.Exists(klasor))
            Dim fis = IO.Path.Combine(IO.Path.GetTempPath(), "fis" & Benzersiz() & ".txt")
            IO.File.WriteAllText(fis, "fiş")
            ' Dropping a file list raises the grid's DragDrop through reflection; the file is
            ' copied into the folder under its own name.
            Dim veri As New DataObject(DataFormats.FileDrop, New String() {fis})
            Olay(a.UserDocument1.GridControl1, "DragDrop", New DragEventArgs(veri, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
            Assert.True(IO.File.Exists(IO.Path.Combine(klasor, IO.Path.GetFileName(fis))))
            Assert.Equal(1, a.UserDocument1.GridView1.DataRowCount)
            ' Deleting the focused file with one OK leaves the folder empty.
            a.UserDocument1.GridView1.FocusedRowHandle = 0
            Tikla(a.UserDocument1, a.UserDocument1.BarButtonItem8, DialogResult.OK)
            Assert.Empty(IO.Directory.GetFiles(klasor))
            ' reject: a reason is required
            Tikla(a, a.btnReddet, DialogResult.OK, DialogResult.OK)
            Assert.Contains("Ret gerekçesini giriniz", Mesajlar())
            a.txtRetSebebi.Text = "Fiş yok"
            Tikla(a, a.btnReddet, DialogResult.OK)
            Assert.Equal("2|Fiş yok", String.Join("|", Sorgu("SELECT MTDURUM,MTRETSEBEP FROM IK..TIK_PERMASRAFTALEP WHERE MTID=@p0", id).Rows(0).ItemArray))
            ' a deactivated type is no longer offered for a new request
            Tikla(a, a.btnYeni)
            ' Inside the type dialog, the type is loaded by double-click, set inactive and saved.
            ' The table flag is then cleared, and the request form's type lookup no longer holds
            ' that type.
            TurEkrani(a, Sub(t)
                             t.GridView1.FocusedRowHandle = t.GridView1.LocateByValue("MTTURID", std)
                             Olay(t.GridControl1, "DoubleClick", EventArgs.Empty)
                             t.chkAktif.Checked = False
                         End Sub)
            Assert.False(CBool(Deger("SELECT MTTURAKTIF FROM IK..TIK_PERMASRAFTALEPTUR WHERE MTTURID=@p0", std)))
            Assert.Equal(0, CType(a.txtTur.Properties.DataSource, DataView).ToTable.Select("MTTURID=" & std).Length)
            a.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ListMasrafTalep_DurumRenkSecDisaVer()
        Oturum.Hazirla()
        Dim dep As Integer
        Dim per = PersonelEkle("MSL" & Benzersiz(), dep)
        ' Inserts a type directly, active and without the per diem flag.
        Dim tur = Kimlik("INSERT INTO IK..TIK_PERMASRAFTALEPTUR(MTTURADI,MTTURHARCIRAH,MTTURAKTIF) VALUES(@p0,0,1)", "Taksi " & Benzersiz())
        ' Each request totals 100, and only status 4 gets 40 paid, so its remaining amount is 60.
        ' The fourth argument fills @p3 even though @p3 appears before @p2 in the text.
        Dim Talep = Function(durum As Integer) Kimlik("INSERT INTO IK..TIK_PERMASRAFTALEP(MTPERID,MTTURID,MTTARIH,MTGUN,MTGUNLUKTUTAR,MTTUTAR,MTODENENTUTAR,MTPARABIRIMI,MTNEDEN,MTSEHIR,MTNOT,MTRETSEBEP,MTDURUM,MTOLUSTURAN) VALUES(@p0,@p1,'20250101',0,0,100,@p3,'TL','x','','','',@p2,'YONETICI')",
                                                      per, tur, durum, If(durum = 4, 40, 0))
        Dim bekleyen = Talep(0), kismen = Talep(4), reddedilen = Talep(2)
        Using frm = Goster(CType(FrmAnaPencere.EkranOlustur("FrmListMasrafTalep"), FrmListMasrafTalep))
            ' Row colours come from the form's private SatirRengi handler.
            Assert.Equal(Color.FromArgb(255, 244, 185), Renk(frm, frm.GridView1, "SatirRengi", "MTID", bekleyen))
            Assert.Equal(Color.FromArgb(255, 226, 190), Renk(frm, frm.GridView1, "SatirRengi", "MTID", kismen))
            Assert.Equal(Color.FromArgb(255, 216, 216), Renk(frm, frm.GridView1, "SatirRengi", "MTID", reddedilen))
            ' The partly-paid filter shows the status-4 request, with KALANTUTAR 60, and hides the
            ' pending one.
            frm.txtDurum.EditValue = "Kısmen Ödendi"
            Application.DoEvents()
            Assert.True(frm.GridView1.LocateByValue("MTID", kismen) >= 0)
            Assert.True(frm.GridView1.LocateByValue("MTID", bekleyen) < 0)
            Assert.Equal(60D, CDec(frm.GridView1.GetRowCellValue(frm.GridView1.LocateByValue("MTID", kismen), "KALANTUTAR")))
            ' Setting the pending request to status 4 puts it into the filter after a refresh.
            Sorgu("UPDATE IK..TIK_PERMASRAFTALEP SET MTDURUM=4 WHERE MTID=@p0", bekleyen)
            Tikla(frm, frm.btnYenile)
            Assert.True(frm.GridView1.LocateByValue("MTID", bekleyen) >= 0)
            Diyalog.Cevapla() : Tikla(frm, frm.btnDisaVer)
            Assert.Single(Diyalog.Gosterilenler)
            ' Open shows the focused request's number, while New shows an unsaved one.
            frm.GridView1.FocusedRowHandle = frm.GridView1.LocateByValue("MTID", kismen)
            Assert.Equal("Talep No: " & kismen, AcilanTalep(frm, frm.btnAc))
            Assert.Equal("Talep No: Yeni Talep", AcilanTalep(frm, frm.btnYeni))
            frm.Close()
        End Using
        ' pick from the list inside the request form
        Using frm = Goster(New FrmMasrafTalep())
            ' The list opens modally from the request form. The action focuses the rejected
            ' request and clicks Open, so the form shows its number and state.
            Diyalog.Cevapla(Sub(f)
                                Dim l = CType(f, FrmListMasrafTalep)
                                l.GridView1.FocusedRowHandle = l.GridView1.LocateByValue("MTID", reddedilen)
                                Tikla(l, l.btnAc)
                            End Sub)
            Tikla(frm, frm.btnListe)
            Assert.Equal("Talep No: " & reddedilen, frm.lblTalepNo.Text)
            Assert.Equal("Reddedildi", frm.lblDurum.Text)
            frm.Close()
        End Using
    End Sub

End Class

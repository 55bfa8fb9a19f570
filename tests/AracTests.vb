Imports PelviVia.Definition
Imports DevExpress.XtraEditors

''' <summary>Vehicle card (FrmArac) and its editors, viewers and lists, driven from the program's start.</summary>
Public Class AracTests

    ''' <summary>
    ''' Kart prepares the session with Oturum.Hazirla, builds the card through
    ''' FrmAnaPencere.EkranOlustur and shows it. It then pumps pending window messages once with
    ''' DoEvents, so work queued by showing the form is done before a test reads or sets its
    ''' controls.
    ''' </summary>
    Private Shared Function Kart() As FrmArac
        Oturum.Hazirla()
        Dim f = CType(FrmAnaPencere.EkranOlustur("FrmArac"), FrmArac)
        f.Show() : Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' Sets only the fields the card's validation asks for: the first item of the type, status and
    ''' fuel combos, the given plate and model year 2020. The validation test starts from this state
    ''' and breaks one field at a time, so each message is reached on its own.
    ''' </summary>
    Private Shared Sub Doldur(f As FrmArac, plaka As String)
        f.txtaraccinsi.SelectedIndex = 0 : f.txtdurum.SelectedIndex = 0 : f.txtplaka.Text = plaka
        f.txtmodel.Text = "2020" : f.txtyakitturu.SelectedIndex = 0
    End Sub

    ''' <summary>Fills and saves a new card (confirm, then the saved message); returns its id.</summary>
    Private Shared Function Kaydet(f As FrmArac, plaka As String) As Integer
        f.YeniArac()
        Doldur(f, plaka)
        ' The answers must be queued before PerformClick, because the dialogs are modal and open
        ' inside the click handler.
        Tamam(2)
        f.btnKaydet.PerformClick()
        ' An empty txtid after the click means no record was written. The failure text then joins
        ' the recorded dialog texts from Diyalog.Gosterilenler, so a failing run shows which
        ' message blocked the save.
        Assert.True(f.txtid.Text <> "", String.Join(" | ", Diyalog.Gosterilenler))
        ' The id is what later queries pass as @p0. CInt throws if txtid holds non-numeric text.
        Return CInt(f.txtid.Text)
    End Function

    Private Shared Sub Kapat(f As FrmArac)
        ' The form is closed and also disposed, so no later test reuses it; each test builds a
        ' fresh card with Kart.
        f.txtbekle.Text = "0" : f.Close() : f.Dispose()
    End Sub

    Private Shared Function Say(tabloKosul As String, ParamArray p As Object()) As Integer
        ' Puts "IK.." in front of the table unless the argument already names a database with
        ' "..". For example, "TARC_SEFER WHERE X" becomes "SELECT COUNT(*) FROM IK..TARC_SEFER
        ' WHERE X", while "SIRKET..RESIMLER WHERE ..." is used unchanged. In these tests the first
        ' extra argument fills @p0.
        Return Sayi("SELECT COUNT(*) FROM " & If(tabloKosul.Contains(".."), "", "IK..") & tabloKosul, p)
    End Function

    Private Shared Sub Tamam(n As Integer)
        ' Queues n OK answers for the next n modal dialogs; Tamam(2) gives {OK, OK}.
        Diyalog.Cevapla(Enumerable.Repeat(DialogResult.OK, n).ToArray())
    End Sub

    ''' <summary>A modal answer that records the dialog's class and closes it.</summary>
    Private Shared Function Kaydeden(adlar As List(Of String)) As Action(Of Form)
        ' Each dialog answered by this handler is added to the list by its runtime type name and
        ' cancelled. A test can therefore check which forms opened without working through them.
        ' The same list may collect names over several opened dialogs, as in the fine test where
        ' it reaches three entries.
        Return Sub(d)
                   adlar.Add(d.GetType.Name)
                   d.DialogResult = DialogResult.Cancel
               End Sub
    End Function

    <Fact>
    Public Sub Kart_KaydetGuncelleVeKaydetYeni()
        Dim f = Kart()
        Dim a = Kaydet(f, "34ARC001")
        Assert.Equal("34ARC001", Deger("SELECT PLAKA FROM IK..TARC_BILGILERI WHERE ARACID=@p0", a))
        ' Creating a vehicle writes one log row with ARACLOGKONU=1 under user code YONETICI.
        Assert.Equal(1, Say("TARC_ARACLOG WHERE ARACLOGARACID=@p0 AND ARACLOGKONU=1 AND ARACLOGKULKOD='YONETICI'", a))
        ' txtid still holds a, so the next save updates the same record. The value typed into
        ' txttip lands in the MODEL column, and a second log row with ARACLOGKONU=2 is written.
        f.txttip.Text = "Corolla"
        Tamam(2)
        f.btnKaydet.PerformClick()
        Gosterildi("Kayıt başarıyla kaydedildi.")
        Assert.Equal("Corolla", Deger("SELECT MODEL FROM IK..TARC_BILGILERI WHERE ARACID=@p0", a))
        Assert.Equal(1, Say("TARC_ARACLOG WHERE ARACLOGARACID=@p0 AND ARACLOGKONU=2", a))
        ' The lowercase plate "34arc002" is stored as "34ARC002", as the count query below shows.
        f.YeniArac() : Doldur(f, "34arc002")
        Tamam(2)
        ' btnKaydetYeni saves and then leaves an empty card, so txtid ends up "" instead of
        ' holding the new id.
        f.btnKaydetYeni.PerformClick()
        Assert.Equal("", f.txtid.Text)
        Assert.Equal(1, Say("TARC_BILGILERI WHERE PLAKA='34ARC002'"))
        Kapat(f)
    End Sub

    <Fact>
    Public Sub Kart_ZorunluAlanlarVePlakaTekilligi()
        Dim f = Kart()
        ' This saved plate is the target of the duplicate check at the end of the test.
        Kaydet(f, "34ARC003")
        ' dene starts from a valid new card, applies one breaking change, queues cevap OK answers,
        ' clicks save and checks the message shown. The duplicate-plate case is given two answers;
        ' every other case is given one.
        Dim dene = Sub(ayar As Action, beklenen As String, cevap As Integer)
                       f.YeniArac() : Doldur(f, "34ARC004") : ayar()
                       Tamam(cevap)
                       f.btnKaydet.PerformClick()
                       Gosterildi(beklenen)
                   End Sub
        dene(Sub() f.txtaraccinsi.SelectedIndex = -1, "Lütfen Araç Cinsini Belirtiniz", 1)
        dene(Sub() f.txtdurum.SelectedIndex = -1, "Lütfen Araç Durumunu Belirtiniz", 1)
        dene(Sub() f.txtplaka.Text = "", "Lütfen Araç Plakasını Giriniz", 1)
        ' "ABC" is not empty but is still rejected by the plate format check.
        dene(Sub() f.txtplaka.Text = "ABC", "Geçersiz Araç Plakası", 1)
        dene(Sub() f.txtmodel.Text = "", "Lütfen Model Yılını Giriniz", 1)
        ' 1850 is rejected as a model year, while the 2020 set by Doldur passes.
        dene(Sub() f.txtmodel.Text = "1850", "Geçersiz Araç Model Yılı", 1)
        dene(Sub() f.txtyakitturu.SelectedIndex = -1, "Lütfen Yakıt Türü Seçimi Yapınız", 1)
        dene(Sub()
                 ' The literals are month/day: the start is 1 May 2024 and the end is 1 Jan 2024,
                 ' so the end falls before the start.
                 f.txtsatgarantibaslangic.EditValue = #5/1/2024#
                 f.txtsatgarantibitis.EditValue = #1/1/2024#
             End Sub, "Garanti Bitiş Tarihi Başlangıç Tarihinden Küçük Olamaz", 1)
        ' "34 arc003" differs from the stored "34ARC003" in case and by a space, yet it is still
        ' reported as an already defined plate.
        dene(Sub() f.txtplaka.Text = "34 arc003", "Plaka Daha Önce Tanımlanmış", 2)
        ' None of the rejected attempts wrote a row, neither under the base plate nor under an
        ' upper-cased spaced form.
        Assert.Equal(0, Say("TARC_BILGILERI WHERE PLAKA IN ('34ARC004','34 ARC003')"))
        Kapat(f)
    End Sub

    <Fact>
    Public Sub Kart_ListedenAcVeGezinme()
        Dim f = Kart()
        Dim a = Kaydet(f, "34ARC005")
        Dim b = Kaydet(f, "34ARC006")
        ' The handler focuses the list row whose PLAKA is 34ARC005 and clicks BarButtonItem2. The
        ' assertions below show that this loads that vehicle into the card.
        Diyalog.Cevapla(Sub(d)
                            Dim l = CType(d, FrmAracListesi)
                            l.UcAracListesi1.GridView1.FocusedRowHandle = l.UcAracListesi1.GridView1.LocateByValue("PLAKA", "34ARC005")
                            l.BarButtonItem2.PerformClick()
                        End Sub)
        f.BarButtonItem19.PerformClick()
        Assert.Equal(a.ToString, f.txtid.Text)
        Assert.Equal("34ARC005", f.txtplaka.Text)
        ' Next and previous step to the neighbouring record by id; here b follows a directly.
        f.BtnSonraki.PerformClick() : Assert.Equal(b.ToString, f.txtid.Text)
        f.BtnOnceki.PerformClick() : Assert.Equal(a.ToString, f.txtid.Text)
        ' Last and first are checked with >= and <=, because rows left by other tests can lie
        ' beyond a and b.
        f.BtnSon.PerformClick() : Assert.True(CInt(f.txtid.Text) >= b)
        ' Called with no answers before stepping past the last record, after which the not-found
        ' message is checked.
        Diyalog.Cevapla()
        f.BtnSonraki.PerformClick()
        Gosterildi("Kayıt Bulunamadı ...")
        f.BtnIlk.PerformClick() : Assert.True(CInt(f.txtid.Text) <= a)
        Kapat(f)
    End Sub

    <Fact>
    Public Sub Kart_KapatKaydedilmemisiSorar()
        Dim f = Kart()
        ' A plate typed without saving leaves the card with unsaved input.
        f.txtplaka.Text = "34ARC007"
        ' Cancel to the close question keeps the form visible; the later OK lets it close.
        Diyalog.Cevapla(DialogResult.Cancel)
        f.BarButtonItem21.PerformClick()
        Gosterildi("Kapatmak istediğinize emin misiniz?")
        Assert.True(f.Visible)
        Tamam(1)
        f.BarButtonItem21.PerformClick()
        Assert.False(f.Visible)
        ' The form is already closed here, so it is only disposed instead of going through Kapat.
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Kart_SilGecmisliAraciReddeder()
        Dim f = Kart()
        Dim a = Kaydet(f, "34ARC008")
        ' One insurance row for a is enough for the card to refuse deletion with the history
        ' message.
        Deger("INSERT INTO IK..TARC_SIGORTA(ARACID,TIP,BASTAR,BITTAR,POLICENO,FIRMA,ACIKLAMA,TUTAR) VALUES(@p0,1,'20240101','20250101','P8','F','',100)", a)
        Tamam(2)
        f.btnSil.PerformClick()
        Gosterildi("İşlem geçmişi bulunan araç silinemez")
        ' Kaydet leaves b loaded on the card, so the next delete targets b. Trip rows are linked
        ' by plate in ARACPLAKA, not by vehicle id.
        Dim b = Kaydet(f, "34ARC009")
        Deger("INSERT INTO IK..TARC_SEFER(ARACPLAKA,CIKISTAR,CIKISKM) VALUES('34ARC009','20240101',100)")
        Tamam(2)
        f.btnSil.PerformClick()
        Gosterildi("Sefer geçmişi bulunan araç silinemez")
        ' Once the trip row is gone, deleting b succeeds. a, which still has its insurance row, is
        ' left in place.
        Deger("DELETE FROM IK..TARC_SEFER WHERE ARACPLAKA='34ARC009'")
        Tamam(2)
        f.btnSil.PerformClick()
        Gosterildi("Kayıt silindi.")
        Assert.Equal(0, Say("TARC_BILGILERI WHERE ARACID=@p0", b))
        Assert.Equal(1, Say("TARC_BILGILERI WHERE ARACID=@p0", a))
        Assert.Equal("", f.txtid.Text)
        Kapat(f)
    End Sub

    <Fact>
    Public Sub Kart_YazdirVeKayitBilgisi()
        Dim f = Kart()
        Kaydet(f, "34ARC010")
        Dim adlar As New List(Of String)
        ' btnYazdir opens FrmListDizaynTip, which Kaydeden records and cancels.
        Diyalog.Cevapla(Kaydeden(adlar))
        f.btnYazdir.PerformClick()
        Dim satir = -1
        ' BarButtonItem20 opens FrmAracKayitBil. The handler reads the grid's row count before
        ' closing it; 1 is expected, the single creation log row written by Kaydet.
        Diyalog.Cevapla(Sub(d)
                            Dim k = CType(d, FrmAracKayitBil)
                            satir = k.GridView1.RowCount
                            k.btnKapat.PerformClick()
                        End Sub)
        f.BarButtonItem20.PerformClick()
        Assert.Equal({"FrmListDizaynTip"}, adlar)
        Assert.Equal(1, satir)
        Kapat(f)
    End Sub

    <Fact>
    Public Sub Kart_FotografEkleSilVeYenidenAc()
        Dim f = Kart()
        Dim a = Kaydet(f, "34ARC011")
        ' A 4x3 PNG in the temp folder; its width of 4 identifies it after reloading.
        Dim yol = IO.Path.Combine(IO.Path.GetTempPath(), "arac_foto.png")
        Using bmp As New Bitmap(4, 3) : bmp.Save(yol, Imaging.ImageFormat.Png) : End Using
        Diyalog.Cevapla(Sub(d) DosyaSec(d, yol))
        f.btnFotoEkle.PerformClick()
        Tamam(2)
        f.btnKaydet.PerformClick()
        ' The photo is stored in SIRKET..RESIMLER with RESIMMODUL 120, keyed by the vehicle id,
        ' once the card is saved.
        Assert.Equal(1, Say("SIRKET..RESIMLER WHERE RESIMREFNO=@p0 AND RESIMMODUL=120", a))
        ' A second card loads a through EskiArac, so the image count and width checked next come
        ' from the database and not from f's controls.
        Dim g = Kart()
        g.EskiArac(a)
        Assert.Equal(1, g.txtresim.Images.Count)
        Assert.Equal(4, g.txtresim.Images(0).Width)
        ' Double-clicking the picture editor opens a form; the result of Acilan is cast to
        ' FrmAracResim and must hold the one image.
        Dim resim = CType(Acilan(Sub() CiftTikla(g.txtresim)), FrmAracResim)
        Assert.Equal(1, resim.imageSlider1.Images.Count)
        g.txtresim.CurrentImageIndex = 0
        ' Three answers are queued for the photo deletion and the save that follows it.
        Tamam(3)
        g.btnFotoSil.PerformClick()
        g.btnKaydet.PerformClick()
        ' The count has no RESIMMODUL filter, so no image of any module may remain for this id.
        Assert.Equal(0, Say("SIRKET..RESIMLER WHERE RESIMREFNO=@p0", a))
        Kapat(g) : Kapat(f)
    End Sub

    <Fact>
    Public Sub Kart_DemirbasVeOzelKodSecimi()
        Dim f = Kart()
        ' Inserting a fixed code gives the picker list a known row to select.
        Deger("INSERT INTO SIRKET..TDEMIRBAS(DEMKOD,DEMADI) VALUES('DMB-ARC','Araç demirbaşı')")
        Diyalog.Cevapla(Sub(d)
                            Dim l = CType(d, ObredexDemirbasForms.FrmListDemirbas)
                            l.GridView1.FocusedRowHandle = l.GridView1.LocateByValue("DEMKOD", "DMB-ARC")
                            l.btnSec.PerformClick()
                        End Sub)
        ' The first button of txtdemirbasno opens FrmListDemirbas; btnSec copies the focused
        ' DEMKOD into the editor.
        f.txtdemirbasno.PerformButtonClick(f.txtdemirbasno.Properties.Buttons(0))
        Assert.Equal("DMB-ARC", f.txtdemirbasno.Text)
        Dim adlar As New List(Of String)
        Diyalog.Cevapla(Kaydeden(adlar))
        ' On txtOzkod1 the first button opens FrmTanimOzKod, while the second button opens the
        ' FrmListOzkod picker used below.
        f.txtOzkod1.PerformButtonClick(f.txtOzkod1.Properties.Buttons(0))
        Assert.Equal({"FrmTanimOzKod"}, adlar)
        ' The special code row uses MODUL 120, the same module number the photos are stored under.
        Deger("INSERT INTO IK..TOZKOD(MODUL,TIP,KOD,ACIKLAMA) VALUES(120,0,'OZ-ARC','Filo')")
        Diyalog.Cevapla(Sub(d)
                            Dim l = CType(d, ObredexForms.FrmListOzkod)
                            l.GridView1.FocusedRowHandle = l.GridView1.LocateByValue("KOD", "OZ-ARC")
                            l.btnSec.PerformClick()
                        End Sub)
        f.txtOzkod1.PerformButtonClick(f.txtOzkod1.Properties.Buttons(1))
        Assert.Equal("OZ-ARC", f.txtOzkod1.Text)
        Kapat(f)
    End Sub

    <Fact>
    Public Sub Kart_NotSekmesi()
        Dim f = Kart()
        f.txtnot.Text = "Lastikler yenilendi"
        ' The assertions set the outcomes: after BarButtonItem4, 6 and 24 the note is empty, and
        ' 23 brings the text back. After 4 and 22 the note is empty again.
        f.BarButtonItem4.PerformClick()
        f.BarButtonItem6.PerformClick()
        f.BarButtonItem24.PerformClick()
        Assert.Equal("", f.txtnot.Text)
        f.BarButtonItem23.PerformClick()
        Assert.Equal("Lastikler yenilendi", f.txtnot.Text)
        f.BarButtonItem4.PerformClick()
        f.BarButtonItem22.PerformClick()
        Assert.Equal("", f.txtnot.Text)
        Dim yol = IO.Path.Combine(IO.Path.GetTempPath(), "arac_not.txt")
        IO.File.WriteAllText(yol, "Yağ değişimi 12000 km")
        ' BarButtonItem2 loads the chosen text file into the note.
        Diyalog.Cevapla(Sub(d) DosyaSec(d, yol))
        f.BarButtonItem2.PerformClick()
        Assert.Equal("Yağ değişimi 12000 km", f.txtnot.Text)
        ' A unique output name keeps files from earlier runs from satisfying the check.
        Dim cikti = IO.Path.Combine(IO.Path.GetTempPath(), "arac_not_" & Guid.NewGuid.ToString("N") & ".txt")
        Diyalog.Cevapla(Sub(d) DosyaSec(d, cikti))
        f.BarButtonItem3.PerformClick()
        ' The file is read with Text.Encoding.Default, so the comparison holds only if
        ' BarButtonItem3 wrote the characters ğ and ş in that same encoding.
        Assert.Equal("Yağ değişimi 12000 km", IO.File.ReadAllText(cikti, Text.Encoding.Default))
        Kapat(f)
    End Sub

    Private Shared Sub DisaVer(g As GroupControl, adlar As List(Of String))
        ' Clicks the group's first custom header button; the dialog it opens is recorded by type
        ' name and cancelled.
        Diyalog.Cevapla(Kaydeden(adlar))
        g.PerformCustomButtonClick(g.CustomHeaderButtons(0))
    End Sub

    <Fact>
    Public Sub Sigorta_KaydetAcYeniSilDisaVer()
        Dim f = Kart()
        Dim a = Kaydet(f, "34ARC012")
        ' Type index 1 is stored as TIP=2. No end date is given, and the stored BITTAR is
        ' 20250101, one year after the 1 Jan 2024 start.
        f.txtsigortatip.SelectedIndex = 1 : f.txtsigortabaslangic.EditValue = #1/1/2024#
        f.txtsigortapoliceno.Text = "POL-1" : f.txtsigortafirma.Text = "Anadolu" : f.txtsigortatutar.EditValue = 1500D
        Tamam(2)
        f.btnSigortaKaydet.PerformClick()
        Assert.Equal(1, Say("TARC_SIGORTA WHERE ARACID=@p0 AND TIP=2 AND POLICENO='POL-1' AND BITTAR='20250101' AND TUTAR=1500", a))
        ' The type is reset to index 0 before the double-click, so the "Kasko" text shown
        ' afterwards proves the record was reloaded with TIP 2.
        f.txtsigortatip.SelectedIndex = 0
        f.GridView2.FocusedRowHandle = 0 : CiftTikla(f.GridControl2)
        Assert.Equal("POL-1", f.txtsigortapoliceno.Text)
        Assert.Equal("Kasko", f.txtsigortatip.Text)
        ' A zero amount is rejected with the positive-amount message.
        f.txtsigortatutar.EditValue = 0D
        Tamam(2)
        f.btnSigortaKaydet.PerformClick()
        Gosterildi("Poliçe tutarı sıfırdan büyük olmalıdır.")
        Dim adlar As New List(Of String)
        DisaVer(f.GroupControl10, adlar)
        Assert.Equal({"FrmExport"}, adlar)
        Tamam(2)
        ' The policy reopened by the double-click is the one deleted, leaving no insurance row for
        ' a.
        f.btnSigortaSil.PerformClick()
        Assert.Equal(0, Say("TARC_SIGORTA WHERE ARACID=@p0", a))
        ' "X" is typed first, so the empty field afterwards proves that btnSigortaYeni clears the
        ' form.
        f.txtsigortapoliceno.Text = "X"
        Tamam(1)
        f.btnSigortaYeni.PerformClick()
        Assert.Equal("", f.txtsigortapoliceno.Text)
        Kapat(f)
    End Sub

    <Fact>
    Public Sub Mtv_KaydetAcYeniSilDisaVer()
        Dim f = Kart()
        Dim a = Kaydet(f, "34ARC013")
        f.txtmtvyil.Text = "2024" : f.txtmtvtipi.EditValue = 2 : f.txtmtvtutar.EditValue = 800D
        ' Paid is ticked with no payment type chosen, so the first save is refused. Type index 0
        ' is later stored as 'Banka'.
        f.chkmtvodendi.Checked = True
        Tamam(2)
        f.BarButtonItem38.PerformClick()
        Gosterildi("Ödeme türünü seçiniz.")
        f.txtmtvodemetip.SelectedIndex = 0
        Tamam(2)
        f.BarButtonItem38.PerformClick()
        Assert.Equal(1, Say("TARC_MTV WHERE ARACID=@p0 AND DONEM=2024 AND TIPI=2 AND ODENDI AND ODEMETURU='Banka'", a))
        f.GridView1.FocusedRowHandle = 0 : CiftTikla(f.GridControl1)
        ' A non-empty txtmtvid shows the double-click loaded the saved row.
        Assert.NotEqual("", f.txtmtvid.Text)
        Dim adlar As New List(Of String)
        DisaVer(f.GroupControl11, adlar)
        Assert.Equal({"FrmExport"}, adlar)
        Tamam(2)
        ' BarButtonItem40 deletes the loaded tax row; BarButtonItem39 then clears txtmtvid.
        f.BarButtonItem40.PerformClick()
        Assert.Equal(0, Say("TARC_MTV WHERE ARACID=@p0", a))
        f.BarButtonItem39.PerformClick()
        Assert.Equal("", f.txtmtvid.Text)
        Kapat(f)
    End Sub

    <Fact>
    Public Sub Ceza_SurucuSecKaydetAcYazdirSil()
        Oturum.Hazirla()
        Deger("INSERT INTO IK..TIK_PERSONEL(PERPKNO,PERADI,PERSOYAD,PERISEGIRTAR) VALUES('ARC-S1','Ali','Sürücü','20200101')")
        Dim f = Kart()
        Dim a = Kaydet(f, "34ARC014")
        ' Each refused attempt needs one answer. The checks fire in this order: fine date, report
        ' number, amount, then payment details.
        Tamam(1)
        f.btnCezaKaydet.PerformClick()
        Gosterildi("Lütfen Ceza Tarihi Belirtiniz")
        f.txtcezatar.EditValue = #3/10/2024#
        Tamam(1)
        f.btnCezaKaydet.PerformClick()
        Gosterildi("Lütfen Tutanak No Belirtiniz")
        f.txtcezano.Text = "TT-55"
        Tamam(1)
        f.btnCezaKaydet.PerformClick()
        Gosterildi("Ceza tutarı sıfırdan büyük olmalıdır.")
        ' Paid with no payment date is refused; unticking paid afterwards removes that
        ' requirement.
        f.txtcezatutar.EditValue = 950D : f.chkcezaodendi.Checked = True : f.txtcezaodemetar.EditValue = Nothing
        Tamam(1)
        f.btnCezaKaydet.PerformClick()
        Gosterildi("Ödeme tarihi, türü ve tutarını giriniz.")
        f.chkcezaodendi.Checked = False
        ' The driver is picked from FrmPersonelList with btnDuzenle, and the card shows name and
        ' surname joined by a space.
        Diyalog.Cevapla(Sub(d)
                            Dim l = CType(d, FrmPersonelList)
                            l.UserPersonelList1.GridView1.FocusedRowHandle = l.UserPersonelList1.GridView1.LocateByValue("PERPKNO", "ARC-S1")
                            l.btnDuzenle.PerformClick()
                        End Sub)
        f.txtcezasurucu.PerformButtonClick(f.txtcezasurucu.Properties.Buttons(0))
        Assert.Equal("Ali Sürücü", f.txtcezasurucu.Text)
        Dim adlar As New List(Of String)
        Diyalog.Cevapla(Kaydeden(adlar))
        ' With the fine tab selected, SimpleButton2 opens FrmInsanKaynaklari, the first name
        ' recorded.
        f.XtraTabControl_arac.SelectedTabPage = f.sayfa_ceza
        f.SimpleButton2.PerformClick()
        Tamam(2)
        f.btnCezaKaydet.PerformClick()
        Assert.Equal(1, Say("TARC_CEZA WHERE ARAC_ID=@p0 AND CEZA_NO='TT-55' AND CEZA_SURUCU='Ali Sürücü' AND CEZA_TUTAR=950", a))
        f.GridView3.FocusedRowHandle = 0 : CiftTikla(f.GridControl3)
        Assert.Equal("TT-55", f.txtcezano.Text)
        Diyalog.Cevapla(Kaydeden(adlar))
        f.btnCezaYazdir.PerformClick()
        DisaVer(f.GroupControl12, adlar)
        ' Three names are expected: FrmInsanKaynaklari from SimpleButton2, whatever btnCezaYazdir
        ' opens, and FrmExport from the export button.
        Assert.Equal(3, adlar.Count)
        Assert.Equal("FrmInsanKaynaklari", adlar(0))
        Assert.Equal("FrmExport", adlar(2))
        Tamam(2)
        f.btnCezaSil.PerformClick()
        Assert.Equal(0, Say("TARC_CEZA WHERE ARAC_ID=@p0", a))
        Kapat(f)
    End Sub

    <Fact>
    Public Sub Muayene_KaydetAcYazdirSil()
        Dim f = Kart()
        Dim a = Kaydet(f, "34ARC015")
        ' The start is 1 Jun 2024. A missing end, then an end of 1 May 2024 before the start, are
        ' refused in turn. An end of 1 Jun 2026 passes, after which an amount is required.
        f.txttuvtar.EditValue = #6/1/2024#
        Tamam(1)
        f.btnMuayeneKaydet.PerformClick()
        Gosterildi("Lütfen Muayene Bitiş Tarihini Giriniz")
        f.txttuvbitistar.EditValue = #5/1/2024#
        Tamam(1)
        f.btnMuayeneKaydet.PerformClick()
        Gosterildi("Başlangıç Tarihinden Küçük Olmamaz")
        f.txttuvbitistar.EditValue = #6/1/2026#
        Tamam(1)
        f.btnMuayeneKaydet.PerformClick()
        Gosterildi("Lütfen Tutar Bilgisi Giriniz")
        f.txttuvtutar.EditValue = 420D : f.txttuvsonuc.Text = "Geçti"
        Tamam(2)
        f.btnMuayeneKaydet.PerformClick()
        ' The end date is stored as yyyyMMdd text, '20260601'.
        Assert.Equal(1, Say("TARC_TUV WHERE TUVARACID=@p0 AND TUVSONUC='Geçti' AND TUVBITTAR='20260601'", a))
        f.GridView5.FocusedRowHandle = 0 : CiftTikla(f.GridControl5)
        Assert.Equal("Geçti", f.txttuvsonuc.Text)
        Dim adlar As New List(Of String)
        Diyalog.Cevapla(Kaydeden(adlar))
        f.btnMuayeneYazdir.PerformClick()
        DisaVer(f.GroupControl13, adlar)
        Assert.Equal(2, adlar.Count)
        Tamam(2)
        f.btnMuayeneSil.PerformClick()
        Assert.Equal(0, Say("TARC_TUV WHERE TUVARACID=@p0", a))
        Kapat(f)
    End Sub

    <Fact>
    Public Sub Bakim_FirmaBulSatirlarlaKaydetAcYazdirSil()
        Dim f = Kart()
        Dim a = Kaydet(f, "34ARC016")
        f.txtbakimtar.EditValue = #7/1/2024# : f.txtbakimkm.Text = "15000"
        Tamam(1)
        f.btnBakimKaydet.PerformClick()
        Gosterildi("Lütfen Bakım Detaylarını Giriniz")
        ' Detail lines are added straight to the DataTable behind GridControl6; the save refuses a
        ' record without them.
        Dim satirlar = CType(f.GridControl6.DataSource, DataTable)
        satirlar.Rows.Add(satirlar.NewRow())
        satirlar.Rows(0)("BAKHARMASRAF") = "Yağ" : satirlar.Rows(0)("BAKHARACIKLAMA") = "5W30" : satirlar.Rows(0)("BAKHARTUTAR") = 650D
        ' A firm code that is not on file is refused.
        f.txtbakimcarkod.Text = "YOK-01"
        Tamam(1)
        f.btnBakimKaydet.PerformClick()
        Gosterildi("Seçmiş Olduğunuz Firma Tabloda Kayıtlı Değil")
        f.txtbakimcarkod.Text = "Lastik"
        ' The first button turns the typed text "Lastik" into the code "120.01.002".
        f.txtbakimcarkod.PerformButtonClick(f.txtbakimcarkod.Properties.Buttons(0))
        Assert.Equal("120.01.002", f.txtbakimcarkod.Text)
        Tamam(2)
        f.btnBakimKaydet.PerformClick()
        Dim fis = Sayi("SELECT BAKFISID FROM IK..TARC_BAKFIS WHERE BAKFISARACID=@p0 AND BAKFISCARKOD='120.01.002'", a)
        ' Detail rows point to the header through BAKHARFISID = BAKFISID; their sum must equal the
        ' single 650 line.
        Assert.Equal(650D, CDec(Deger("SELECT SUM(BAKHARTUTAR) FROM IK..TARC_BAKHAR WHERE BAKHARFISID=@p0", fis)))
        f.GridView7.FocusedRowHandle = 0 : CiftTikla(f.GridControl7)
        Assert.Equal(fis.ToString, f.txtbakimid.Text)
        Assert.Equal(1, f.GridView6.DataRowCount)
        Dim adlar As New List(Of String)
        Diyalog.Cevapla(Kaydeden(adlar))
        f.btnBakimYazdir.PerformClick()
        DisaVer(f.GroupControl14, adlar)
        Assert.Equal(2, adlar.Count)
        Tamam(2)
        ' Deleting removes both the detail lines and the header.
        f.btnBakimSil.PerformClick()
        Assert.Equal(0, Say("TARC_BAKHAR WHERE BAKHARFISID=@p0", fis))
        Assert.Equal(0, Say("TARC_BAKFIS WHERE BAKFISARACID=@p0", a))
        Kapat(f)
    End Sub

    <Fact>
    Public Sub Sefer_GorevlilerleKaydetAcYazdirSil()
        Oturum.Hazirla()
        Deger("INSERT INTO IK..TIK_PERSONEL(PERPKNO,PERADI,PERSOYAD,PERISEGIRTAR) VALUES('ARC-G1','Veli','Görevli','20200101')")
        ' PERID is the value the person lookups take as EditValue.
        Dim per = Sayi("SELECT PERID FROM IK..TIK_PERSONEL WHERE PERPKNO='ARC-G1'")
        Dim f = Kart()
        Dim a = Kaydet(f, "34ARC017")
        f.txtCikisTar.EditValue = #8/1/2024 8:00:00 AM# : f.txtCikisKm.EditValue = 1000D
        f.txtGorevlendiren.EditValue = per
        Tamam(1)
        f.btnSeferKaydet.PerformClick()
        Gosterildi("En az bir görevli personel ekleyiniz.")
        f.txtGorevli.EditValue = per
        ' The second button adds the chosen person to lstGorevliler; the place editor's second
        ' button does the same for lstGorevYerleri.
        f.txtGorevli.PerformButtonClick(f.txtGorevli.Properties.Buttons(1))
        f.txtGorevYeri.Text = "Ankara"
        f.txtGorevYeri.PerformButtonClick(f.txtGorevYeri.Properties.Buttons(1))
        Assert.Equal(1, f.lstGorevliler.Items.Count)
        Assert.Equal(1, f.lstGorevYerleri.Items.Count)
        f.txtDonusTar.EditValue = #8/1/2024 6:00:00 PM# : f.txtDonusKm.EditValue = 1230D
        ' The total is worked out on the card before saving: 1230 − 1000 = 230.
        Assert.Equal(230D, CDec(f.txtToplamKm.EditValue))
        Tamam(2)
        f.btnSeferKaydet.PerformClick()
        Assert.Equal(1, Say("TARC_SEFER WHERE ARACPLAKA='34ARC017' AND TOPLAMKM=230 AND GOREVYER='Ankara'"))
        Assert.Equal(1, f.GridView8.RowCount)
        ' A new trip starts from the last return km, 1230.
        f.YeniSefer()
        Assert.Equal(1230D, CDec(f.txtCikisKm.EditValue))
        f.GridView8.FocusedRowHandle = 0 : CiftTikla(f.GrdCntrlSfrBilgileri)
        Assert.Equal(1, f.lstGorevliler.Items.Count)
        Dim adlar As New List(Of String)
        Diyalog.Cevapla(Kaydeden(adlar))
        f.btnSeferYazdir.PerformClick()
        DisaVer(f.GroupControl22, adlar)
        Assert.Equal(2, adlar.Count)
        Tamam(2)
        f.btn_Sil.PerformClick()
        Assert.Equal(0, Say("TARC_SEFER WHERE ARACPLAKA='34ARC017'"))
        Kapat(f)
    End Sub

    <Fact>
    Public Sub Police_AracSecKaydetAcSilYenileKapat()
        Dim f = Kart()
        Dim a = Kaydet(f, "34ARC018")
        ' The policy screen is separate from the card, so the card is closed first.
        Kapat(f)
        Dim p = CType(FrmAnaPencere.EkranOlustur("FrmAracPolice"), FrmAracPolice)
        p.Show() : Application.DoEvents()
        Dim v = p.UcAracListesi1.GridView1
        ' Focusing the list row selects the vehicle, and the group caption then shows its plate.
        v.FocusedRowHandle = v.LocateByValue("PLAKA", "34ARC018")
        Assert.Contains("34ARC018", p.GroupControl1.Text)
        ' Here type index 0 is stored as TIP=1, matching the card, where index 1 gave TIP=2.
        p.txtsigortatip.SelectedIndex = 0 : p.txtsigortapoliceno.Text = "POL-P"
        Tamam(1)
        p.btnKaydet.PerformClick()
        ' This screen requires both dates, unlike the card, which filled in the end date itself.
        Gosterildi("Başlangıç ve bitiş tarihlerini giriniz.")
        p.txtsigortabaslangic.EditValue = #1/1/2024# : p.txtsigortabitis.EditValue = #12/31/2024# : p.txtsigortatutar.EditValue = 700D
        Tamam(2)
        p.btnKaydet.PerformClick()
        Assert.Equal(1, Say("TARC_SIGORTA WHERE ARACID=@p0 AND POLICENO='POL-P' AND TIP=1", a))
        ' The same btnKaydet saved a policy on the first tab; with XtraTabPage2 selected it saves
        ' a tax row instead.
        p.XtraTabControl1.SelectedTabPage = p.XtraTabPage2
        p.txtmtvyil.EditValue = 2024 : p.txtmtvtipi.EditValue = 1 : p.txtmtvtutar.EditValue = 300D
        Tamam(2)
        p.btnKaydet.PerformClick()
        Assert.Equal(1, Say("TARC_MTV WHERE ARACID=@p0 AND DONEM=2024 AND TIPI=1 AND TUTAR=300", a))
        p.btnYenile.PerformClick()
        Assert.Equal(1, p.viewMtv.RowCount)
        ' txtmtvid is cleared first, so a non-empty value proves the double-click filled it.
        p.txtmtvid.Text = "" : p.viewMtv.FocusedRowHandle = 0 : CiftTikla(p.grdMtv)
        Assert.NotEqual("", p.txtmtvid.Text)
        Tamam(2)
        p.btnSil.PerformClick()
        Assert.Equal(0, Say("TARC_MTV WHERE ARACID=@p0", a))
        Tamam(1)
        p.btnYeni.PerformClick()
        Assert.Equal("", p.txtmtvid.Text)
        p.btnKapat.PerformClick()
        Assert.False(p.Visible)
    End Sub

    <Fact>
    Public Sub KayitBil_AracVeSoforGecmisiYenileDisaVer()
        Dim f = Kart()
        Dim a = Kaydet(f, "34ARC019")
        Kapat(f)
        ' A driver row with creation and last-change user/date pairs; the driver mode (True) shows
        ' two rows for it.
        Deger("INSERT INTO IK..TARC_SOFOR(PERADISOYADI,PERILKKULKOD,PERILKTAR,PERSONKULKOD,PERSONTAR) VALUES('Şoför Arc','YONETICI','20240101','YONETICI','20240201')")
        Dim s = Sayi("SELECT MAX(PERID) FROM IK..TARC_SOFOR")
        Using k As New FrmAracKayitBil(s, True)
            k.Show() : Application.DoEvents()
            Assert.Equal(2, k.GridView1.RowCount)
        End Using
        ' Vehicle mode (False) starts with the single creation log row. After another log row is
        ' inserted, btnYenile reloads the grid to two rows.
        Dim k2 As New FrmAracKayitBil(a, False)
        k2.Show() : Application.DoEvents()
        Assert.Equal(1, k2.GridView1.RowCount)
        Deger("INSERT INTO IK..TARC_ARACLOG(ARACLOGARACID,ARACLOGKONU,ARACLOGKULKOD,ARACLOGKULADI,ARACLOGTAR) VALUES(@p0,2,'YONETICI','Yönetici','20240301')", a)
        k2.btnYenile.PerformClick()
        Assert.Equal(2, k2.GridView1.RowCount)
        Dim yol = IO.Path.Combine(IO.Path.GetTempPath(), "arac_log_" & Guid.NewGuid.ToString("N") & ".csv")
        ' The export dialog's handler queues answers for the dialogs its own btnDisaVer opens: the
        ' file box gets the path, then a message is answered OK. Format index 2 is picked and
        ' chkAc is cleared.
        Diyalog.Cevapla(Sub(d)
                            Dim x = CType(d, ObredexForms.FrmExport)
                            x.txtBicim.SelectedIndex = 2 : x.chkAc.Checked = False
                            Diyalog.Cevapla(Sub(kutu) DosyaSec(kutu, yol))
                            Diyalog.Cevapla(Sub(m) m.DialogResult = DialogResult.OK)
                            x.btnDisaVer.PerformClick()
                        End Sub)
        k2.btnDisaVer.PerformClick()
        ' The user code columns put YONETICI into the exported file.
        Assert.Contains("YONETICI", IO.File.ReadAllText(yol))
        k2.btnKapat.PerformClick()
        Assert.False(k2.Visible)
    End Sub

    <Fact>
    Public Sub Goruntuleyiciler_VeGenelParametre()
        Oturum.Hazirla()
        Dim slider As New DevExpress.XtraEditors.Controls.ImageSlider
        slider.Images.Add(New Bitmap(5, 5)) : slider.Images.Add(New Bitmap(6, 6))
        Using r As New FrmAracResim(slider)
            r.Show() : Application.DoEvents()
            Assert.Equal(2, r.imageSlider1.Images.Count)
            ' FrmAracResim holds different image objects from the source slider.
            Assert.NotSame(slider.Images(0), r.imageSlider1.Images(0))
            r.btnKapat.PerformClick()
            Assert.False(r.Visible)
        End Using
        Using v As New FrmImageView(slider)
            v.Show() : Application.DoEvents()
            ' FrmImageView holds the same image instances as the source slider.
            Assert.Same(slider.Images(1), v.imageSlider1.Images(1))
        End Using
        ' The general parameter screen is built through EkranOlustur and is hidden by its
        ' btnKapat.
        Dim g = FrmAnaPencere.EkranOlustur("FrmAracGenelParametre")
        g.Show() : Application.DoEvents()
        Assert.True(g.Visible)
        CType(g, FrmAracGenelParametre).btnKapat.PerformClick()
        Assert.False(g.Visible)
    End Sub

End Class

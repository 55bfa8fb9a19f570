Imports System.Reflection
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports PelviVia.Definition

''' <summary>Departments, titles, occupation codes, report evaluations, the visitor log and the diagram window, opened from the start.</summary>
Public Class TanimMisafirTests

#Region "Yardımcılar"
    ''' <summary>
    ''' Ac prepares the session first, then builds the form by its name through
    ''' FrmAnaPencere.EkranOlustur and casts it to T, so a name that builds a different form type
    ''' makes CType throw InvalidCastException. It shows the form and pumps the message queue before
    ''' returning, so every test gets a visible, loaded form.
    ''' </summary>
    Private Shared Function Ac(Of T As Form)(ad As String) As T
        Oturum.Hazirla()
        Dim f = CType(FrmAnaPencere.EkranOlustur(ad), T)
        ' DoEvents lets the messages queued by Show be handled before the caller reads grids or
        ' sets editors. Without it, a test could act on a form whose start-up work has not run.
        f.Show() : Application.DoEvents()
        Return f
    End Function
#End Region

#Region "FrmTanimDepartman"
    <Fact>
    Public Sub Departman_KaydetAltDepartmanAcSilDisaVerKapat()
        Dim f = Ac(Of FrmTanimDepartman)("FrmTanimDepartman")
        ' Every code in this test ends with the value from Benzersiz, so rows from earlier runs
        ' cannot match the queries below.
        Dim u = Benzersiz()
        For Each kod In {"A" & u, "B" & u}
            f.txtDepKod.Text = kod : f.txtDepAcik.Text = kod & " Açıklama"
            Tikla(f, f.BarButtonItem1, DialogResult.OK, DialogResult.OK)
        Next
        ' a is the parent's TANDEPID. The query below expects it in TANDEPBAGLIKOD of the
        ' sub-department, although the parent is chosen by its code text in txtustdepartman.
        Dim a = Sayi("SELECT TANDEPID FROM IK..TIK_TANDEPARTMAN WHERE TANDEPKOD=@p0", "A" & u)
        Tikla(f, f.BarButtonItem3)
        ' With the switch on, the save must store TANDEPTUR=true and the parent's id, which is the
        ' combination the query on s demands.
        f.ToggleSwitch1.IsOn = True
        f.txtDepKod.Text = "S" & u : f.txtDepAcik.Text = "Alt " & u : f.txtustdepartman.Text = "A" & u
        Tikla(f, f.BarButtonItem1, DialogResult.OK, DialogResult.OK)
        Dim s = Sayi("SELECT TANDEPID FROM IK..TIK_TANDEPARTMAN WHERE TANDEPKOD=@p0 AND TANDEPTUR=true AND TANDEPBAGLIKOD=@p1", "S" & u, a)

        ' Open the sub-department from the detail grid under its parent: its own values, then delete it alone.
        Tikla(f, f.BarButtonItem3)
        ' Double-clicking the parent in GridView1 fills GridView2 with its sub-departments. The
        ' child is found there by code, not in the main list.
        CiftTikla(f.GridView1, Satir(f.GridView1, "TANDEPKOD", "A" & u))
        CiftTikla(f.GridView2, Satir(f.GridView2, "TANDEPKOD", "S" & u))
        ' The parent editor shows the parent's code ("A" & u), while txtId holds the child's own
        ' TANDEPID, compared as text.
        Assert.Equal({"S" & u, "Alt " & u, "A" & u, s.ToString}, {f.txtDepKod.Text, f.txtDepAcik.Text, f.txtustdepartman.Text, f.txtId.Text})
        Assert.True(f.ToggleSwitch1.IsOn)
        ' A delete needs one OK. The two counts after it show that removing the sub-department
        ' leaves its parent row in place.
        Tikla(f, f.BarButtonItem5, DialogResult.OK)
        Assert.Equal(0, Sayi("SELECT COUNT(*) FROM IK..TIK_TANDEPARTMAN WHERE TANDEPID=@p0", s))
        Assert.Equal(1, Sayi("SELECT COUNT(*) FROM IK..TIK_TANDEPARTMAN WHERE TANDEPID=@p0", a))

        ' Open a main department from the list, change it, save, then delete it.
        CiftTikla(f.GridView1, Satir(f.GridView1, "TANDEPKOD", "B" & u))
        ' Saving after opening a row from the list must change that row's TANDEPACIK, which is
        ' then read back by code.
        f.txtDepAcik.Text = "B değişti"
        Tikla(f, f.BarButtonItem1, DialogResult.OK, DialogResult.OK)
        Assert.Equal("B değişti", Deger("SELECT TANDEPACIK FROM IK..TIK_TANDEPARTMAN WHERE TANDEPKOD=@p0", "B" & u))
        ' The row is opened again from the list so the delete acts on the record loaded in the
        ' editors.
        CiftTikla(f.GridView1, Satir(f.GridView1, "TANDEPKOD", "B" & u))
        Tikla(f, f.BarButtonItem5, DialogResult.OK)
        Assert.Equal(0, Sayi("SELECT COUNT(*) FROM IK..TIK_TANDEPARTMAN WHERE TANDEPKOD=@p0", "B" & u))
        f.BarButtonItem2.PerformClick() ' "Yenile" has no link on the bar
        ' Satir returns -1 when no grid row has the value, so this proves the refreshed list no
        ' longer shows the deleted code.
        Assert.Equal(-1, Satir(f.GridView1, "TANDEPKOD", "B" & u))

        ' Acilan runs the action and yields the form it opened. With ?. a missing form gives
        ' Nothing, which fails the comparison instead of throwing. The first custom header button
        ' of GroupControl2 leads to the export window.
        Assert.Equal("FrmExport", Acilan(Sub() f.GroupControl2.PerformCustomButtonClick(f.GroupControl2.CustomHeaderButtons(0)))?.GetType.Name)
        ' A field is edited before closing so the close asks a question. Cancel must keep the form
        ' visible and OK must hide it.
        f.txtDepKod.Text = "X"
        Tikla(f, f.BarButtonItem4, DialogResult.Cancel)
        Assert.True(f.Visible)
        Tikla(f, f.BarButtonItem4, DialogResult.OK)
        Assert.False(f.Visible)
    End Sub

    <Fact>
    Public Sub Departman_ZorunluAlanlarVeTekrarReddedilir()
        Dim f = Ac(Of FrmTanimDepartman)("FrmTanimDepartman")
        Dim u = "D" & Benzersiz()
        ' kaydet sets code and description, then saves with the given answers, one per dialog the
        ' save is expected to show.
        Dim kaydet = Sub(kod As String, acik As String, cevaplar As DialogResult())
                         f.txtDepKod.Text = kod : f.txtDepAcik.Text = acik
                         Tikla(f, f.BarButtonItem1, cevaplar)
                     End Sub
        ' A refused save shows a single message, so one OK is queued for it.
        Dim Tamam = {DialogResult.OK}
        kaydet("", "x", Tamam) : Gosterildi("Lütfen Departman Kodu Giriniz...")
        kaydet(u, "", Tamam) : Gosterildi("Lütfen Departman Açıklaması Giriniz...")
        ' With the switch on and index 0 chosen in the parent list, the save is still refused, so
        ' index 0 does not count as a chosen parent.
        f.ToggleSwitch1.IsOn = True : f.txtustdepartman.SelectedIndex = 0
        kaydet(u, "x", Tamam) : Gosterildi("Lütfen Bağlı Departmanı  Seçiniz...")
        f.ToggleSwitch1.IsOn = False
        ' The valid save answers two dialogs. Saving the same code again with another description
        ' is then refused, and the count of 1 proves no second row was written.
        kaydet(u, "x", {DialogResult.OK, DialogResult.OK})
        kaydet(u, "y", {DialogResult.OK, DialogResult.OK}) : Gosterildi(u & " Bu Departman Daha Önce Tanımlanmıştır")
        Assert.Equal(1, Sayi("SELECT COUNT(*) FROM IK..TIK_TANDEPARTMAN WHERE TANDEPKOD=@p0", u))
        ' An answer is queued before Close because the editors still hold typed values. An
        ' unanswered modal box would block the test.
        Diyalog.Cevapla(DialogResult.OK) : f.Close()
    End Sub
#End Region

#Region "FrmTanimGorev2, FrmTanimMeslekKod, FrmTanimTutanakDegerlendirme"
    <Fact>
    Public Sub Gorev2_EkleListeleKutuyaAl()
        Dim f = Ac(Of FrmTanimGorev2)("FrmTanimGorev2")
        Dim u = Benzersiz()
        For Each g In {"Şef " & u, "Usta " & u}
            f.txtGorev.Text = g
            ' Answers are queued before PerformClick because the message boxes are modal and would
            ' block the click until answered.
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            f.SimpleButton1.PerformClick() : Application.DoEvents()
        Next
        ' The LIKE pattern "%" & u matches any title ending in u, so both inserted titles count.
        Assert.Equal(2, Sayi("SELECT COUNT(*) FROM IK..TIK_TANGOREV2 WHERE GOREVAD LIKE @p0", "%" & u))
        CiftTikla(f.GridView1, Satir(f.GridView1, "GOREVAD", "Usta " & u))
        Assert.Equal("Usta " & u, f.txtGorev.Text)
        ' An empty title must be refused with its message, and no new row is expected.
        f.txtGorev.Text = ""
        Diyalog.Cevapla(DialogResult.OK)
        f.SimpleButton1.PerformClick() : Application.DoEvents()
        Gosterildi("Lütfen Görev Giriniz..")
        f.Close()
    End Sub

    <Fact>
    Public Sub MeslekKod_KaydetAcGuncelleYeniDisaVerKapatVeZorunlular()
        Dim f = Ac(Of FrmTanimMeslekKod)("FrmTanimMeslekKod")
        Dim u = Benzersiz()
        For Each k In {"M1" & u, "M2" & u}
            ' A new record is started before each code so the second save inserts rather than
            ' changes the first.
            Tikla(f, f.BarButtonItem3)
            f.txtMeslekKod.Text = k : f.txtMeslekAciklama.Text = "Meslek " & k
            Tikla(f, f.BarButtonItem1, DialogResult.OK, DialogResult.OK)
        Next
        ' In LIKE, "_" matches exactly one character, so "M_" & u matches both "M1" & u and "M2" &
        ' u.
        Assert.Equal(2, Sayi("SELECT COUNT(*) FROM IK..TIK_TANMESLEK WHERE TANMESKOD LIKE @p0", "M_" & u))
        CiftTikla(f.GridView1, Satir(f.GridView1, "TANMESKOD", "M1" & u))
        Assert.Equal("Meslek M1" & u, f.txtMeslekAciklama.Text)
        f.txtMeslekAciklama.Text = "Değişti " & u
        Tikla(f, f.BarButtonItem1, DialogResult.OK, DialogResult.OK)
        Assert.Equal("Değişti " & u, Deger("SELECT TANMESACIKLAMA FROM IK..TIK_TANMESLEK WHERE TANMESKOD=@p0", "M1" & u))
        f.BarButtonItem2.PerformClick() ' "Yenile" has no link on the bar
        Assert.NotEqual(-1, Satir(f.GridView1, "TANMESACIKLAMA", "Değişti " & u))
        Tikla(f, f.BarButtonItem3)
        ' Starting a new record clears txtId, which is how the next save is kept from changing the
        ' opened row.
        Assert.Equal("", f.txtId.Text)
        f.txtMeslekAciklama.Text = "x"
        ' The description is filled but the code is not, so the code check comes first. The next
        ' save has a code but no description. The final count shows that neither refused save
        ' wrote a row.
        Tikla(f, f.BarButtonItem1, DialogResult.OK) : Gosterildi("Lütfen Meslek Kodu Giriniz...")
        f.txtMeslekKod.Text = "K" & u : f.txtMeslekAciklama.Text = ""
        Tikla(f, f.BarButtonItem1, DialogResult.OK) : Gosterildi("Lütfen Meslek Açıklaması Giriniz...")
        Assert.Equal(0, Sayi("SELECT COUNT(*) FROM IK..TIK_TANMESLEK WHERE TANMESKOD=@p0", "K" & u))
        Assert.Equal("FrmExport", Acilan(Sub() f.GroupControl2.PerformCustomButtonClick(f.GroupControl2.CustomHeaderButtons(0)))?.GetType.Name)
        Tikla(f, f.BarButtonItem4, DialogResult.OK)
        Assert.False(f.Visible)
    End Sub

    <Fact>
    Public Sub TutanakDegerlendirme_KaydetAcGuncelleYeniDisaVerKapatVeZorunlu()
        Dim f = Ac(Of FrmTanimTutanakDegerlendirme)("FrmTanimTutanakDegerlendirme")
        Dim u = Benzersiz()
        For Each d In {"Olumlu " & u, "Olumsuz " & u}
            Tikla(f, f.BarButtonItem3)
            f.txtTutDeger.Text = d
            Tikla(f, f.BarButtonItem1, DialogResult.OK, DialogResult.OK)
        Next
        Assert.Equal(2, Sayi("SELECT COUNT(*) FROM IK..TIK_TANTUTDEGERLEN WHERE TANTUTDEGACIKLAMA LIKE @p0", "%" & u))
        CiftTikla(f.GridView1, Satir(f.GridView1, "TANTUTDEGACIKLAMA", "Olumlu " & u))
        ' The id is taken from the editor before the change. Reading the new text back by that id
        ' proves the save updated the opened row in place.
        Dim id = f.txtId.Text
        f.txtTutDeger.Text = "Nötr " & u
        Tikla(f, f.BarButtonItem1, DialogResult.OK, DialogResult.OK)
        Assert.Equal("Nötr " & u, Deger("SELECT TANTUTDEGACIKLAMA FROM IK..TIK_TANTUTDEGERLEN WHERE TANTUTDEGID=@p0", CInt(id)))
        f.BarButtonItem2.PerformClick() ' "Yenile" has no link on the bar
        Assert.NotEqual(-1, Satir(f.GridView1, "TANTUTDEGACIKLAMA", "Nötr " & u))
        Tikla(f, f.BarButtonItem3)
        ' After a new record, an empty description must be refused.
        Tikla(f, f.BarButtonItem1, DialogResult.OK) : Gosterildi("Lütfen Değerlendirme Açıklaması Giriniz...")
        Assert.Equal("FrmExport", Acilan(Sub() f.GroupControl2.PerformCustomButtonClick(f.GroupControl2.CustomHeaderButtons(0)))?.GetType.Name)
        f.txtTutDeger.Text = "y"
        Tikla(f, f.BarButtonItem4, DialogResult.Cancel)
        Assert.True(f.Visible)
        Tikla(f, f.BarButtonItem4, DialogResult.OK)
        Assert.False(f.Visible)
    End Sub
#End Region

#Region "FrmMisafirGirisCikis"
    ''' <summary>A department and a person working in it, to be visited.</summary>
    Private Shared Function Ziyaret(u As String) As Integer()
        ' Oturum.Hazirla runs here because this helper is called before any form opens the
        ' session. The department is a main one (TANDEPBAGLIKOD 0, TANDEPTUR false).
        Oturum.Hazirla()
        Dim dep = Sayi("INSERT INTO IK..TIK_TANDEPARTMAN (TANDEPKOD,TANDEPACIK,TANDEPBAGLIKOD,TANDEPTUR) VALUES (@p0,@p1,0,false) RETURNING TANDEPID", "MD" & u, "Misafir Dep " & u)
        ' PERDEPARTMAN links the person to the new department. That is why choosing the person
        ' later fills txtDepartman with z(0).
        Dim per = Sayi("INSERT INTO IK..TIK_PERSONEL (PERADI,PERSOYAD,PERDEPARTMAN) VALUES ('Ziya',@p0,@p1) RETURNING PERID", u, dep)
        ' The order is fixed: callers read z(0) as the department id and z(1) as the person id.
        Return {dep, per}
    End Function

    Private Shared Sub Doldur(f As FrmMisafirGirisCikis, sekil As Integer, ad As String, sebep As String, Optional giris As Date? = Nothing)
        f.txtGirisSekli.SelectedIndex = sekil : f.txtAdSoyad.Text = ad : f.txtSebep.Text = sebep
        ' If(giris, ...) uses 30 minutes ago when no time is given, which keeps the entry in the
        ' past, since entries in the future are refused.
        f.txtGirisTarihi.EditValue = If(giris, Date.Now.AddMinutes(-30))
    End Sub

    ''' <summary>Opens a visit of the list with Enter.</summary>
    Private Shared Sub ListedenAc(f As FrmMisafirGirisCikis, id As Integer)
        f.GridView1.FocusedRowHandle = Satir(f.GridView1, "MISID", id)
        ' OnKeyDown is protected on Control, so it is called through reflection on GridControl1 to
        ' send Enter to the focused row.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.GridControl1, {New KeyEventArgs(Keys.Enter)})
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub Misafir_YayaVeAracliGirisDuzenleCikisListeleAcDisaVerKapat()
        Dim u = Benzersiz()
        Dim z = Ziyaret(u)
        Dim f = Ac(Of FrmMisafirGirisCikis)("FrmMisafirGirisCikis")
        ' The entry time is kept so the exit time can be set relative to it.
        Dim giris = Date.Now.AddMinutes(-30)
        Doldur(f, 0, "Ayşe " & u, "Toplantı", giris)
        f.txtZiyaretPersonel.EditValue = z(1)
        ' Setting only the visited person must fill the department editor with that person's
        ' department id.
        Assert.Equal(z(0), CInt(f.txtDepartman.EditValue))
        Tikla(f, f.btnKaydet, DialogResult.OK, DialogResult.OK)
        Gosterildi("Misafir Giriş Kaydı Kaydedildi ...")
        ' The row must carry type 0 from index 0, status 0, both ids and MISOLUSTURAN 'YONETICI'.
        ' Sayi fails the test if nothing matches.
        Dim yaya = Sayi("SELECT MISID FROM IK..TIK_MISAFIRGIRISCIKIS WHERE MISADSOYAD=@p0 AND MISGIRISTIPI=0 AND MISDURUM=0 AND MISZIYPERID=@p1 AND MISDEPID=@p2 AND MISOLUSTURAN='YONETICI'", "Ayşe " & u, z(1), z(0))

        ' Edit the open entry, then record its exit: not before the entry.
        f.txtFirma.Text = "Firma " & u
        Tikla(f, f.btnKaydet, DialogResult.OK, DialogResult.OK)
        ' The second save with the visit loaded updates the same MISID instead of adding a row.
        Assert.Equal("Firma " & u, Deger("SELECT MISFIRMA FROM IK..TIK_MISAFIRGIRISCIKIS WHERE MISID=@p0", yaya))
        ' The entry was 30 minutes ago and this exit is 35 minutes ago, so the exit is refused.
        f.txtCikisTarihi.EditValue = giris.AddMinutes(-5)
        Diyalog.Cevapla() : Tikla(f, f.btnCikis)
        Gosterildi("Çıkış Tarihi Giriş Tarihinden Önce Olamaz ...")
        f.txtCikisTarihi.EditValue = Date.Now.AddMinutes(-5)
        Tikla(f, f.btnCikis, DialogResult.OK, DialogResult.OK)
        Gosterildi("Misafir Çıkış Kaydı Oluşturuldu ...")
        ' A valid exit 5 minutes ago sets status 1, fills MISCIKTAR and records MISCIKISKULKOD.
        Assert.Equal(1, Sayi("SELECT COUNT(*) FROM IK..TIK_MISAFIRGIRISCIKIS WHERE MISID=@p0 AND MISDURUM=1 AND MISCIKTAR IS NOT NULL AND MISCIKISKULKOD='YONETICI'", yaya))

        ' By vehicle: the plate is kept without spaces; the same plate cannot come in again while inside.
        Tikla(f, f.btnYeni)
        Doldur(f, 1, "Ali " & u, "Teslimat")
        f.txtDepartman.EditValue = z(0) : f.txtPlaka.Text = "34 t " & u
        Tikla(f, f.btnKaydet, DialogResult.OK, DialogResult.OK)
        ' "34 t " & u is found as "34T" & u: spaces are dropped and the letter is upper-cased.
        Dim arac = Sayi("SELECT MISID FROM IK..TIK_MISAFIRGIRISCIKIS WHERE MISPLAKA=@p0 AND MISGIRISTIPI=1 AND MISDURUM=0", "34T" & u)
        Tikla(f, f.btnYeni)
        Doldur(f, 1, "Veli " & u, "Teslimat")
        f.txtDepartman.EditValue = z(0) : f.txtPlaka.Text = "34T" & u
        ' The first vehicle is still at status 0, so the same plate is refused after one OK, and
        ' no row for "Veli " & u exists.
        Tikla(f, f.btnKaydet, DialogResult.OK)
        Gosterildi("Bu Plakaya Ait Araç Hâlen İçeride")
        Assert.Equal(0, Sayi("SELECT COUNT(*) FROM IK..TIK_MISAFIRGIRISCIKIS WHERE MISADSOYAD=@p0", "Veli " & u))

        ' List by status and by entry date range.
        f.txtFiltreDurum.SelectedIndex = 0
        ' Index 0 lists only open visits: the exited walk-in is absent (-1) and the vehicle is
        ' present. Math.Min(0, row) turns any found row handle into 0, so the order of rows does
        ' not matter.
        Assert.Equal({-1, 0}, {Satir(f.GridView1, "MISID", yaya), Math.Min(0, Satir(f.GridView1, "MISID", arac))})
        f.txtFiltreDurum.SelectedIndex = 1
        ' Index 1 is the reverse: only exited visits are shown.
        Assert.Equal({0, -1}, {Math.Min(0, Satir(f.GridView1, "MISID", yaya)), Satir(f.GridView1, "MISID", arac)})
        f.txtFiltreDurum.SelectedIndex = 2
        f.chkTarih.Checked = True
        ' Index 2 shows every status. A range from three days ago to yesterday excludes entries
        ' made today, and moving the end to today brings both back.
        f.txtFiltreBaslangic.EditValue = Date.Today.AddDays(-3) : f.txtFiltreBitis.EditValue = Date.Today.AddDays(-1)
        Assert.Equal(-1, Satir(f.GridView1, "MISID", arac))
        f.txtFiltreBitis.EditValue = Date.Today
        Assert.True(Satir(f.GridView1, "MISID", arac) >= 0 AndAlso Satir(f.GridView1, "MISID", yaya) >= 0)

        ' Drop the refused entry, open one from the list, export, new, close with the unsaved question.
        Tikla(f, f.btnYeni, DialogResult.OK)
        ListedenAc(f, yaya)
        Assert.Equal("Ayşe " & u, f.txtAdSoyad.Text)
        ' The opened visit has exited, so the status label must say so.
        Assert.Contains("Çıkış Yapıldı", f.lblDurum.Text)
        Assert.Equal("FrmExport", Acilan(Sub() Tikla(f, f.btnDisaVer))?.GetType.Name)
        Tikla(f, f.btnYeni)
        ' After a new record, the label shows no record number.
        Assert.Equal("Kayıt No: Yeni Kayıt", f.lblKayitNo.Text)
        f.txtAdSoyad.Text = "x"
        ' The typed name makes the close warn about unsaved changes. Cancel keeps the form open,
        ' and OK closes it.
        Tikla(f, f.btnKapat, DialogResult.Cancel)
        Gosterildi("Kaydedilmemiş Değişiklikler Var")
        Assert.True(f.Visible)
        Tikla(f, f.btnKapat, DialogResult.OK)
        Assert.False(f.Visible)
    End Sub

    <Fact>
    Public Sub Misafir_GirisDenetimleriVeIkinciCikisReddedilir()
        Dim u = Benzersiz()
        Dim z = Ziyaret(u)
        Dim f = Ac(Of FrmMisafirGirisCikis)("FrmMisafirGirisCikis")
        ' dene fills one entry that should be refused, sets the department, clicks save and checks
        ' the single message shown.
        Dim dene = Sub(sekil As Integer, ad As String, sebep As String, dep As Object, giris As Date, mesaj As String)
                       Doldur(f, sekil, ad, sebep, giris)
                       f.txtDepartman.EditValue = dep
                       Diyalog.Cevapla() : Tikla(f, f.btnKaydet)
                       Gosterildi(mesaj)
                   End Sub
        dene(0, "", "Toplantı", z(0), Date.Now, "Lütfen Misafir Adı Soyadı Giriniz ...")
        dene(0, "Can " & u, "", z(0), Date.Now, "Lütfen Ziyaret Nedeni Giriniz ...")
        ' Neither a person nor a department is chosen, so the save is refused.
        dene(0, "Can " & u, "Toplantı", Nothing, Date.Now, "Lütfen Ziyaret Edilen Personel veya Departman Seçiniz ...")
        ' An entry two hours ahead is refused as a future date.
        dene(0, "Can " & u, "Toplantı", z(0), Date.Now.AddHours(2), "İleri Tarihe Giriş Yapılamaz ...")
        ' A vehicle entry (index 1) without a plate is refused. The count after it shows none of
        ' these five attempts saved.
        dene(1, "Can " & u, "Toplantı", z(0), Date.Now, "Araçlı Girişte Plaka Girilmesi Zorunludur ...")
        Assert.Equal(0, Sayi("SELECT COUNT(*) FROM IK..TIK_MISAFIRGIRISCIKIS WHERE MISADSOYAD=@p0", "Can " & u))

        ' The same visit open in two windows: the second exit is refused.
        Doldur(f, 0, "Can " & u, "Toplantı")
        f.txtDepartman.EditValue = z(0)
        Tikla(f, f.btnKaydet, DialogResult.OK, DialogResult.OK)
        Dim id = Sayi("SELECT MISID FROM IK..TIK_MISAFIRGIRISCIKIS WHERE MISADSOYAD=@p0", "Can " & u)
        ' A second window opens the same open visit, so both windows hold it at status 0.
        Dim g = Ac(Of FrmMisafirGirisCikis)("FrmMisafirGirisCikis")
        ListedenAc(g, id)
        ' Window f records the exit first. When g tries, the visit is already closed, so g's exit
        ' is refused even though g loaded the visit while it was open.
        For Each w In {f, g}
            w.txtCikisTarihi.EditValue = Date.Now.AddMinutes(-1)
            Tikla(w, w.btnCikis, DialogResult.OK, DialogResult.OK)
        Next
        Gosterildi("Çıkışı Yapılmış Kayda Tekrar Çıkış Yapılamaz ...")
        ' The status stays 1 after the refused second exit.
        Assert.Equal(1, Sayi("SELECT MISDURUM FROM IK..TIK_MISAFIRGIRISCIKIS WHERE MISID=@p0", id))
        f.Close() : g.Close()
    End Sub
#End Region

    <Fact>
    Public Sub Diagram_BaslangictanAcilirKapanir()
        Dim f = Ac(Of FrmDiagram)("FrmDiagram")
        ' Kontroller(f) gives the form's controls. The ribbon and the diagram control must both be
        ' among them, and the diagram must be visible.
        Dim ici = Kontroller(f).ToList
        Assert.Contains(f.RibbonControl1, ici)
        Assert.Contains(f.DiagramControl1, ici)
        Assert.True(f.DiagramControl1.Visible)
        f.Close()
        Assert.False(f.Visible)
    End Sub

End Class

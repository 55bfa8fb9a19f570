Imports System.Reflection
Imports DevExpress.XtraBars
Imports PelviVia.Definition

''' <summary>Leave types, annual leave by seniority, leave requests and their lists, expense requests and their list.</summary>
Public Class IzinMasrafTests

    Private Shared Function Sql(metin As String, ParamArray p As Object()) As DataTable
        Dim asm = ObredexCommon.Islemler.Command.GetType().Assembly
        Using cn = CType(Activator.CreateInstance(asm.GetType("System.Data.SqlClient.SqlConnection"), ObredexCommon.Islemler.Command.Connection.ConnectionString), IDisposable)
            Dim cmd As Object = Activator.CreateInstance(asm.GetType("System.Data.SqlClient.SqlCommand"), metin, cn)
            For i = 0 To p.Length - 2 Step 2
                cmd.Parameters.AddWithValue(CStr(p(i)), p(i + 1))
            Next
            Dim dt As New DataTable
            CObj(Activator.CreateInstance(asm.GetType("System.Data.SqlClient.SqlDataAdapter"), cmd)).Fill(dt)
            Return dt
        End Using
    End Function

    Private Shared Function Deger(metin As String, ParamArray p As Object()) As Object
        Dim dt = Sql(metin, p)
        Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0)(0))
    End Function

    Private Shared Function Kimlik(metin As String, ParamArray p As Object()) As Integer
        Return CInt(Deger(metin & "; SELECT CAST(SCOPE_IDENTITY() AS int)", p))
    End Function

    ''' <summary>Clicks a bar item through its tool strip button; with tamam, the next that many dialogs get OK.</summary>
    Private Shared Sub Tikla(frm As Control, item As BarItem, Optional tamam As Integer = -1)
        If tamam >= 0 Then Diyalog.Cevapla(Enumerable.Repeat(DialogResult.OK, tamam).ToArray())
        Kontroller(frm).OfType(Of ToolStrip).SelectMany(Function(t) t.Items.Cast(Of ToolStripItem)).First(Function(x) x.Tag Is item).PerformClick()
        Application.DoEvents()
    End Sub

    Private Shared Function Kontroller(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(k) {k}.Concat(Kontroller(k)))
    End Function

    ''' <summary>Raises a control's own event (DoubleClick, KeyDown, DragDrop) as the mouse or keyboard does.</summary>
    Private Shared Sub Olay(c As Control, ad As String, e As EventArgs)
        GetType(Control).GetMethod("On" & ad, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
        Application.DoEvents()
    End Sub

    Private Shared Function Goster(Of T As Form)(frm As T) As T
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    Private Shared Function Mesajlar() As String
        Return String.Join("|", Diyalog.Gosterilenler)
    End Function

    Private Shared Function Benzersiz() As String
        Return Guid.NewGuid.ToString("N").Substring(0, 8).ToUpperInvariant
    End Function

    Private Shared Function PersonelEkle(ad As String, ByRef departman As Integer) As Integer
        departman = Kimlik("INSERT INTO IK..TIK_TANDEPARTMAN(TANDEPACIK) VALUES(@a)", "@a", "DEP" & ad)
        Return Kimlik("INSERT INTO IK..TIK_PERSONEL(PERADI,PERSOYAD,PERPKNO,PERDEPARTMAN,PERGOREV2,PERTELNO,PERADRES) VALUES(@a,'TEST',@pk,@d,'Usta','5551234','Merkez Sk. 1')",
                      "@a", ad, "@pk", Benzersiz(), "@d", departman)
    End Function

    Private Shared Function IzinTuru(ad As String, yillik As Boolean, turu As String, rapor As Boolean) As Integer
        Return Kimlik("INSERT INTO IK..TIK_IZINTAN(IZINTANACIKLAMA,IZINTANYILLIK,IZINTANTURU,IZINTANONAY,IZINTANRAPOR) VALUES(@a,@y,@t,1,@r)", "@a", ad & Benzersiz(), "@y", yillik, "@t", turu, "@r", rapor)
    End Function

    ''' <summary>Clicks an item that opens a request form modally; returns the request number it showed, then closes it.</summary>
    Private Shared Function AcilanTalep(frm As Control, item As BarItem) As String
        Dim no As String = Nothing
        Diyalog.Cevapla(Sub(f)
                            no = Kontroller(f).First(Function(c) c.Name = "lblTalepNo").Text
                            f.Close()
                        End Sub)
        Tikla(frm, item)
        Return no
    End Function

    ''' <summary>The back colour the list's RowStyle handler gives the row of a request.</summary>
    Private Shared Function Renk(frm As Form, view As DevExpress.XtraGrid.Views.Grid.GridView, isleyici As String, alan As String, id As Integer) As Color
        Dim e As New DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs(view.LocateByValue(alan, id), New DevExpress.Utils.AppearanceObject)
        frm.GetType.GetMethod(isleyici, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {view, e})
        Return e.Appearance.BackColor
    End Function

    Private Shared Function SonIzin(per As Integer) As Integer
        Return CInt(Deger("SELECT MAX(PERIZINID) FROM IK..TIK_PERIZIN WHERE PERIZINPERID=@p", "@p", per))
    End Function

    <Fact>
    Public Sub TanimIzin_KaydetAcSilDisaVer()
        Oturum.Hazirla()
        Dim ad = "IZN" & Benzersiz()
        Using frm = Goster(CType(FrmAnaPencere.EkranOlustur("FrmTanimIzin"), FrmTanimIzin))
            frm.txtAciklama.Text = ad : frm.chkYillikIzin.Checked = True : frm.chkRapor.Checked = True
            Tikla(frm, frm.BarButtonItem1, 1)
            Assert.Contains("İzin hem yıllık izin hem sağlık raporu olamaz.", Mesajlar())
            frm.chkYillikIzin.Checked = False : frm.txtAciklama.Text = ""
            Tikla(frm, frm.BarButtonItem1, 1)
            Assert.Contains("Lütfen İzin Adını Giriniz", Mesajlar())
            frm.txtAciklama.Text = ad : frm.txtTuru.EditValue = "Ücretsiz"
            Tikla(frm, frm.BarButtonItem1, 2)
            Dim r = Sql("SELECT * FROM IK..TIK_IZINTAN WHERE IZINTANACIKLAMA=@a", "@a", ad).Rows(0)
            Assert.Equal("Ücretsiz", r("IZINTANTURU").ToString) : Assert.True(CBool(r("IZINTANRAPOR"))) : Assert.False(CBool(r("IZINTANYILLIK")))
            ' new, then open the saved row from the list and change it
            Tikla(frm, frm.BarButtonItem2)
            Assert.Equal("", frm.txtAciklama.Text)
            frm.GridView1.FocusedRowHandle = frm.GridView1.LocateByValue("IZINTANID", r("IZINTANID"))
            Olay(frm.GridControl1, "DoubleClick", EventArgs.Empty)
            Assert.Equal(ad, frm.txtAciklama.Text) : Assert.True(frm.chkRapor.Checked)
            frm.txtAciklama.Text = ad & "X"
            Tikla(frm, frm.BarButtonItem1, 2)
            Assert.Equal(ad & "X", Deger("SELECT IZINTANACIKLAMA FROM IK..TIK_IZINTAN WHERE IZINTANID=@i", "@i", r("IZINTANID")))
            Diyalog.Cevapla()
            frm.GroupControl2.PerformCustomButtonClick(frm.GroupControl2.CustomHeaderButtons(0))
            Assert.Single(Diyalog.Gosterilenler)
            Tikla(frm, frm.BarButtonItem3, 2)
            Assert.Equal(0, Sql("SELECT 1 FROM IK..TIK_IZINTAN WHERE IZINTANID=@i", "@i", r("IZINTANID")).Rows.Count)
            Tikla(frm, frm.BarButtonItem4)
            Assert.False(frm.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub YillikIzinParametre_KaydetCakismaSurumSilTemizle()
        Oturum.Hazirla()
        Using frm = Goster(CType(FrmAnaPencere.EkranOlustur("FrmTanimYillikIzinParametre"), FrmTanimYillikIzinParametre))
            Sql("DELETE FROM IK..TIK_YILLIKIZINPARAM WHERE YIPGRUP=1")
            frm.txtGrup.SelectedIndex = 1
            frm.txtBasYil.Value = 1 : frm.txtBitYil.Value = 5 : frm.txtGun.Value = 0
            Tikla(frm, frm.btnKaydet, 1)
            Assert.Contains("Hak edilen gün sayısını sıfırdan büyük giriniz.", Mesajlar())
            frm.txtGun.Value = 14
            Tikla(frm, frm.btnKaydet, 1)
            Dim ilk = CInt(Deger("SELECT YIPID FROM IK..TIK_YILLIKIZINPARAM WHERE YIPGRUP=1 AND YIPBASYIL=1"))
            Tikla(frm, frm.btnYeni)
            frm.txtBasYil.Value = 5 : frm.txtBitYil.Value = 10 : frm.txtGun.Value = 20
            Tikla(frm, frm.btnKaydet, 1)
            Assert.Contains("Yıl aralıkları çakışamaz.", Mesajlar())
            frm.txtBasYil.Value = 6
            Tikla(frm, frm.btnKaydet, 1)
            Assert.Equal(2, frm.viewParametreler.DataRowCount)
            ' open the first band with Enter, have it changed elsewhere, then save: refused
            frm.viewParametreler.FocusedRowHandle = frm.viewParametreler.LocateByValue("YIPID", ilk)
            Olay(frm.grdParametreler, "KeyDown", New KeyEventArgs(Keys.Enter))
            Assert.Equal(14D, frm.txtGun.Value)
            Sql("UPDATE IK..TIK_YILLIKIZINPARAM SET YIPGUN=15 WHERE YIPID=@i", "@i", ilk)
            frm.txtGun.Value = 16
            Tikla(frm, frm.btnKaydet, 1)
            Assert.Contains("Parametre başka kullanıcı tarafından değiştirilmiş", Mesajlar())
            Assert.Equal(15, CInt(Deger("SELECT YIPGUN FROM IK..TIK_YILLIKIZINPARAM WHERE YIPID=@i", "@i", ilk)))
            ' the group 0 list does not hold group 1's bands
            Diyalog.Cevapla(DialogResult.OK)
            frm.txtGrup.SelectedIndex = 0
            Application.DoEvents()
            Assert.True(frm.viewParametreler.LocateByValue("YIPID", ilk) < 0)
            frm.txtGrup.SelectedIndex = 1
            Application.DoEvents()
            frm.viewParametreler.FocusedRowHandle = frm.viewParametreler.LocateByValue("YIPID", ilk)
            Olay(frm.grdParametreler, "KeyDown", New KeyEventArgs(Keys.Enter))
            Tikla(frm, frm.btnSil, 1)
            Assert.Equal(1, frm.viewParametreler.DataRowCount)
            Tikla(frm, frm.btnDisaVer, 0)
            Assert.Single(Diyalog.Gosterilenler)
            Tikla(frm, frm.btnGrubuTemizle, 1)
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
            frm.txtPersonel.EditValue = per
            Assert.Equal(dep, CInt(frm.txtDepartman.EditValue))
            Assert.Equal("Usta|5551234|Merkez Sk. 1", frm.txtGorev.Text & "|" & frm.txtTelefon1.Text & "|" & frm.txtAdres.Text)
            frm.txtIzinTuru.EditValue = rapor
            Assert.Equal(1, frm.txtIzinTipi.SelectedIndex)
            Assert.Equal("Sağlık Raporu Bilgileri", frm.grpBilgi.Text)
            Assert.True(frm.txtSureGun.Properties.ReadOnly)
            frm.txtBaslangic.EditValue = New Date(2025, 11, 23) : frm.txtDonus.EditValue = New Date(2025, 11, 26)
            Assert.Equal(3D, frm.txtSureGun.Value) : Assert.Equal(0D, frm.txtSureSaat.Value)
            Tikla(frm, frm.btnKaydet, 1)
            Assert.Contains("Lütfen İzin Sebebi Giriniz", Mesajlar())
            frm.txtSebep.Text = "Grip"
            Tikla(frm, frm.btnKaydet, 2)
            Dim ilk = SonIzin(per)
            frm.txtAciklama.Text = "Ek bilgi"
            Tikla(frm, frm.btnKaydet, 2)
            Tikla(frm, frm.btnOnayla, 2)
            Assert.Equal("0/0,1/0,2/1", String.Join(",", Sql("SELECT AKTISLEM,AKTDURUM FROM IK..TIK_PERIZINAKT WHERE AKTPERIZINID=@i ORDER BY AKTID", "@i", ilk).Rows.Cast(Of DataRow).Select(Function(x) x(0).ToString & "/" & x(1).ToString)))
            Assert.Equal("Onaylandı", frm.lblDurum.Text) : Assert.False(frm.btnKaydet.Enabled)
            Tikla(frm, frm.btnYazdir, 0)
            Assert.Single(Diyalog.Gosterilenler)

            ' a second, annual one with hours, rejected with a reason
            Tikla(frm, frm.btnYeni)
            frm.txtPersonel.EditValue = per : frm.txtIzinTuru.EditValue = yillik
            Assert.Equal(0, frm.txtIzinTipi.SelectedIndex)
            frm.txtBaslangic.EditValue = New Date(2025, 12, 1, 9, 0, 0) : frm.txtDonus.EditValue = New Date(2025, 12, 2, 13, 30, 0)
            Assert.Equal(1D, frm.txtSureGun.Value) : Assert.Equal(4.5D, frm.txtSureSaat.Value)
            frm.txtSebep.Text = "Tatil"
            Tikla(frm, frm.btnKaydet, 2)
            Dim ikinci = SonIzin(per)
            Tikla(frm, frm.btnReddet, 1)
            Assert.Contains("Ret Sebebi Girilmesi Zorunludur", Mesajlar())
            frm.txtRetSebebi.Text = "Yoğun dönem"
            Tikla(frm, frm.btnReddet, 2)
            Assert.Equal("Yoğun dönem", Deger("SELECT AKTRETSEBEP FROM IK..TIK_PERIZINAKT WHERE AKTPERIZINID=@i AND AKTDURUM=2", "@i", ikinci))

            ' approved leaves list: the first, not the rejected one; pick returns it
            Using liste = Goster(CType(FrmAnaPencere.EkranOlustur("FrmListIzin"), FrmListIzin))
                Assert.True(liste.GridView1.LocateByValue("PERIZINID", ilk) >= 0)
                Assert.True(liste.GridView1.LocateByValue("PERIZINID", ikinci) < 0)
                Diyalog.Cevapla()
                liste.GroupControl2.PerformCustomButtonClick(liste.GroupControl2.CustomHeaderButtons(0))
                Assert.Single(Diyalog.Gosterilenler)
            End Using
            Using liste = Goster(New FrmListIzin(True))
                liste.GridView1.FocusedRowHandle = liste.GridView1.LocateByValue("PERIZINID", ilk)
                Olay(liste.GridControl1, "DoubleClick", EventArgs.Empty)
                Assert.Equal(New Date(2025, 11, 26), liste.Result.Last.IzinBitTar)
            End Using

            Tikla(frm, frm.btnSil, 2)
            Assert.Equal(0, Sql("SELECT 1 FROM IK..TIK_PERIZIN WHERE PERIZINID=@i", "@i", ikinci).Rows.Count)
            Assert.Equal(0, Sql("SELECT 1 FROM IK..TIK_PERIZINAKT WHERE AKTPERIZINID=@i", "@i", ikinci).Rows.Count)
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
            a.txtAmir.EditValue = per
            a.txtAmir.PerformButtonClick(a.txtAmir.Properties.Buttons.Cast(Of DevExpress.XtraEditors.Controls.EditorButton).First(Function(b) b.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Clear))
            Assert.Null(a.txtAmir.EditValue)
            Tikla(a, a.btnKaydet, 2)
            id = SonIzin(per)
            Using b = Goster(New FrmIzinTalep(id))
                a.txtAciklama.Text = "A"
                Tikla(a, a.btnKaydet, 2)
                b.txtAciklama.Text = "B"
                Tikla(b, b.btnKaydet, 2)
                Assert.Contains("İzin Başka Bir Kullanıcı Tarafından Değiştirilmiş", Mesajlar())
                Assert.Equal("A", b.txtAciklama.Text)
                ' unsaved change: closing asks, Cancel keeps the form
                b.txtAciklama.Text = "C"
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
        Dim Talep = Function(kul As String, durum As Integer)
                        Dim i = Kimlik("INSERT INTO IK..TIK_PERIZIN(PERIZINPERID,PERIZINTUR,PERIZINTURTIPI,PERIZINBASTAR,PERIZINBITTAR,PERIZINTOPSUREGUN,PERIZINTOPSURESAAT,PERIZINSEBEP) VALUES(@p,@t,0,'20250101','20250102',1,0,'x')", "@p", per, "@t", tur)
                        Sql("INSERT INTO IK..TIK_PERIZINAKT(AKTPERIZINID,AKTISLEM,AKTDURUM,AKTKULKOD) VALUES(@i,0,0,@k)", "@i", i, "@k", kul)
                        If durum > 0 Then Sql("INSERT INTO IK..TIK_PERIZINAKT(AKTPERIZINID,AKTISLEM,AKTDURUM,AKTKULKOD) VALUES(@i,@s,@d,@k)", "@i", i, "@s", durum + 1, "@d", durum, "@k", kul)
                        Return i
                    End Function
        Dim bekleyen = Talep("YONETICI", 0), onayli = Talep("YONETICI", 1), baskasinin = Talep("BASKA", 2)
        Using frm = Goster(CType(FrmAnaPencere.EkranOlustur("FrmListIzinTalep"), FrmListIzinTalep))
            Assert.Equal(Color.FromArgb(255, 244, 185), Renk(frm, frm.GridView1, "GridView1_RowStyle", "PERIZINID", bekleyen))
            Assert.Equal(Color.FromArgb(211, 242, 217), Renk(frm, frm.GridView1, "GridView1_RowStyle", "PERIZINID", onayli))
            Assert.Equal(Color.FromArgb(255, 216, 216), Renk(frm, frm.GridView1, "GridView1_RowStyle", "PERIZINID", baskasinin))
            frm.txtDurum.EditValue = "Onaylandı"
            Application.DoEvents()
            Assert.True(frm.GridView1.LocateByValue("PERIZINID", onayli) >= 0)
            Assert.True(frm.GridView1.LocateByValue("PERIZINID", bekleyen) < 0)
            Sql("INSERT INTO IK..TIK_PERIZINAKT(AKTPERIZINID,AKTISLEM,AKTDURUM,AKTKULKOD) VALUES(@i,2,1,'YONETICI')", "@i", bekleyen)
            Tikla(frm, frm.btnYenile)
            Assert.True(frm.GridView1.LocateByValue("PERIZINID", bekleyen) >= 0)
            Tikla(frm, frm.btnDisaVer, 0)
            Assert.Single(Diyalog.Gosterilenler)
            ' open a request, and a new one, in the request form
            frm.GridView1.FocusedRowHandle = frm.GridView1.LocateByValue("PERIZINID", onayli)
            Assert.Equal("Talep No: " & onayli, AcilanTalep(frm, frm.btnAc))
            Assert.Equal("Talep No: Yeni Talep", AcilanTalep(frm, frm.btnYeni))
            frm.Close()
        End Using
        ' without the 'see all' right, others' requests are hidden
        Dim profil = "IZ" & Benzersiz()
        Sql("INSERT INTO MASTER..TKULYETKI(YETKIKOD,MODUL,YETKI) SELECT @y,'Personel',YETKI FROM MASTER..TKULYETKI WHERE YETKIKOD=@k AND MODUL='Personel' AND YETKI<>@t",
            "@y", profil, "@k", ObredexCommon.Islemler.KulInfo.KULYETKIKOD, "@t", CInt(ObredexCommon.Obredex.Yetki.Personel.IzinTalepleriTumunuGoruntule))
        Dim eski = ObredexCommon.Islemler.KulInfo.KULYETKIKOD
        ObredexCommon.Islemler.KulInfo.KULYETKIKOD = profil
        Try
            Using frm = Goster(New FrmListIzinTalep())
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
        Diyalog.Cevapla(Sub(f)
                            islem(CType(f, FrmTanimMasrafTalepTuru))
                            CType(f, FrmTanimMasrafTalepTuru).btnKaydet.PerformClick()
                            Application.DoEvents()
                            f.Close()
                        End Sub)
        Tikla(frm, frm.btnTurEkle, 2)
    End Sub

    Private Shared Function TurTanimla(frm As FrmMasrafTalep, ad As String, harcirah As Boolean) As Integer
        TurEkrani(frm, Sub(t)
                           t.txtAd.Text = ad : t.chkHarcirah.Checked = harcirah
                       End Sub)
        Return CInt(Deger("SELECT MTTURID FROM IK..TIK_PERMASRAFTALEPTUR WHERE MTTURADI=@a", "@a", ad))
    End Function

    <Fact>
    Public Sub MasrafTalep_HarcirahOnayOdeme()
        Oturum.Hazirla()
        Dim dep As Integer
        Dim per = PersonelEkle("MSF" & Benzersiz(), dep)
        Using frm = Goster(New FrmMasrafTalep())
            Dim harc = TurTanimla(frm, "Harcırah " & Benzersiz(), True)
            frm.txtPersonel.EditValue = per
            Assert.Equal("DEP" & Deger("SELECT PERADI FROM IK..TIK_PERSONEL WHERE PERID=@p", "@p", per).ToString, frm.txtDepartman.Text)
            frm.txtTur.EditValue = harc
            frm.txtSehir.Text = "Ankara" : frm.txtGidis.EditValue = New Date(2025, 3, 3) : frm.txtDonus.EditValue = New Date(2025, 3, 5)
            frm.txtGunlukTutar.EditValue = 150.5D
            Assert.Equal(3, CInt(frm.txtGun.EditValue)) : Assert.Equal(451.5D, frm.txtTutar.Value)
            Tikla(frm, frm.btnKaydet, 1)
            Assert.Contains("Talep nedenini giriniz", Mesajlar())
            frm.txtNeden.Text = "Fuar ziyareti"
            Tikla(frm, frm.btnKaydet, 2)
            Dim id = CInt(Deger("SELECT MAX(MTID) FROM IK..TIK_PERMASRAFTALEP WHERE MTPERID=@p", "@p", per))
            Assert.Equal(451.5D, CDec(Deger("SELECT MTTUTAR FROM IK..TIK_PERMASRAFTALEP WHERE MTID=@i", "@i", id)))
            Tikla(frm, frm.btnOnayla, 1)
            Assert.Equal(1, CInt(Deger("SELECT MTDURUM FROM IK..TIK_PERMASRAFTALEP WHERE MTID=@i", "@i", id)))
            frm.txtOdenenTutar.EditValue = 200D
            Tikla(frm, frm.btnOdendi, 2)
            Assert.Contains("Durum: Kısmen Ödendi", Mesajlar())
            frm.txtOdenenTutar.EditValue = 300D
            Tikla(frm, frm.btnOdendi, 2)
            Assert.Contains("Ödeme kalan tutarı aşamaz. Kalan: " & 251.5D.ToString("n2"), Mesajlar())
            frm.txtOdenenTutar.EditValue = 251.5D
            Tikla(frm, frm.btnOdendi, 2)
            Assert.Contains("Durum: Ödendi", Mesajlar())
            Dim r = Sql("SELECT MTDURUM,MTODENENTUTAR FROM IK..TIK_PERMASRAFTALEP WHERE MTID=@i", "@i", id).Rows(0)
            Assert.Equal(3, CInt(r(0))) : Assert.Equal(451.5D, CDec(r(1)))
            Assert.Equal(2, CInt(Deger("SELECT COUNT(*) FROM IK..TIK_PERMASRAFTALEPODEME WHERE MTOTALEPID=@i", "@i", id)))
            Assert.Equal("0,2,4,4", String.Join(",", Sql("SELECT MTAISLEM FROM IK..TIK_PERMASRAFTALEPAKT WHERE MTATALEPID=@i ORDER BY MTAID", "@i", id).Rows.Cast(Of DataRow).Select(Function(x) x(0).ToString)))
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
            a.txtPersonel.EditValue = per : a.txtTur.EditValue = std : a.txtTutar.EditValue = 100D : a.txtParaBirimi.SelectedItem = "USD" : a.txtNeden.Text = "Müşteri yemeği"
            Tikla(a, a.btnKaydet, 2)
            id = CInt(Deger("SELECT MAX(MTID) FROM IK..TIK_PERMASRAFTALEP WHERE MTPERID=@p", "@p", per))
            Using b = Goster(New FrmMasrafTalep(id))
                a.txtNot.Text = "A"
                Tikla(a, a.btnKaydet, 2)
                Tikla(b, b.btnOnayla, 2)
                Assert.Contains("Talep başka bir kullanıcı tarafından değiştirildi", Mesajlar())
                b.txtNot.Text = "B"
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
            Dim klasor = IO.Path.Combine(ObredexCommon.Islemler.Path.MasrafPath, id.ToString)
            Assert.True(IO.Directory.Exists(klasor))
            Dim fis = IO.Path.Combine(IO.Path.GetTempPath(), "fis" & Benzersiz() & ".txt")
            IO.File.WriteAllText(fis, "fiş")
            Dim veri As New DataObject(DataFormats.FileDrop, New String() {fis})
            Olay(a.UserDocument1.GridControl1, "DragDrop", New DragEventArgs(veri, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
            Assert.True(IO.File.Exists(IO.Path.Combine(klasor, IO.Path.GetFileName(fis))))
            Assert.Equal(1, a.UserDocument1.GridView1.DataRowCount)
            a.UserDocument1.GridView1.FocusedRowHandle = 0
            Tikla(a.UserDocument1, a.UserDocument1.BarButtonItem8, 1)
            Assert.Empty(IO.Directory.GetFiles(klasor))
            ' reject: a reason is required
            Tikla(a, a.btnReddet, 2)
            Assert.Contains("Ret gerekçesini giriniz", Mesajlar())
            a.txtRetSebebi.Text = "Fiş yok"
            Tikla(a, a.btnReddet, 1)
            Assert.Equal("2|Fiş yok", String.Join("|", Sql("SELECT MTDURUM,MTRETSEBEP FROM IK..TIK_PERMASRAFTALEP WHERE MTID=@i", "@i", id).Rows(0).ItemArray))
            ' a deactivated type is no longer offered for a new request
            Tikla(a, a.btnYeni)
            TurEkrani(a, Sub(t)
                             t.GridView1.FocusedRowHandle = t.GridView1.LocateByValue("MTTURID", std)
                             Olay(t.GridControl1, "DoubleClick", EventArgs.Empty)
                             t.chkAktif.Checked = False
                         End Sub)
            Assert.False(CBool(Deger("SELECT MTTURAKTIF FROM IK..TIK_PERMASRAFTALEPTUR WHERE MTTURID=@i", "@i", std)))
            Assert.Equal(0, CType(a.txtTur.Properties.DataSource, DataView).ToTable.Select("MTTURID=" & std).Length)
            a.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ListMasrafTalep_DurumRenkSecDisaVer()
        Oturum.Hazirla()
        Dim dep As Integer
        Dim per = PersonelEkle("MSL" & Benzersiz(), dep)
        Dim tur = Kimlik("INSERT INTO IK..TIK_PERMASRAFTALEPTUR(MTTURADI,MTTURHARCIRAH,MTTURAKTIF) VALUES(@a,0,1)", "@a", "Taksi " & Benzersiz())
        Dim Talep = Function(durum As Integer) Kimlik("INSERT INTO IK..TIK_PERMASRAFTALEP(MTPERID,MTTURID,MTTARIH,MTGUN,MTGUNLUKTUTAR,MTTUTAR,MTODENENTUTAR,MTPARABIRIMI,MTNEDEN,MTSEHIR,MTNOT,MTRETSEBEP,MTDURUM,MTOLUSTURAN) VALUES(@p,@t,'20250101',0,0,100,@o,'TL','x','','','',@d,'YONETICI')",
                                                      "@p", per, "@t", tur, "@d", durum, "@o", If(durum = 4, 40, 0))
        Dim bekleyen = Talep(0), kismen = Talep(4), reddedilen = Talep(2)
        Using frm = Goster(CType(FrmAnaPencere.EkranOlustur("FrmListMasrafTalep"), FrmListMasrafTalep))
            Assert.Equal(Color.FromArgb(255, 244, 185), Renk(frm, frm.GridView1, "SatirRengi", "MTID", bekleyen))
            Assert.Equal(Color.FromArgb(255, 226, 190), Renk(frm, frm.GridView1, "SatirRengi", "MTID", kismen))
            Assert.Equal(Color.FromArgb(255, 216, 216), Renk(frm, frm.GridView1, "SatirRengi", "MTID", reddedilen))
            frm.txtDurum.EditValue = "Kısmen Ödendi"
            Application.DoEvents()
            Assert.True(frm.GridView1.LocateByValue("MTID", kismen) >= 0)
            Assert.True(frm.GridView1.LocateByValue("MTID", bekleyen) < 0)
            Assert.Equal(60D, CDec(frm.GridView1.GetRowCellValue(frm.GridView1.LocateByValue("MTID", kismen), "KALANTUTAR")))
            Sql("UPDATE IK..TIK_PERMASRAFTALEP SET MTDURUM=4 WHERE MTID=@i", "@i", bekleyen)
            Tikla(frm, frm.btnYenile)
            Assert.True(frm.GridView1.LocateByValue("MTID", bekleyen) >= 0)
            Tikla(frm, frm.btnDisaVer, 0)
            Assert.Single(Diyalog.Gosterilenler)
            frm.GridView1.FocusedRowHandle = frm.GridView1.LocateByValue("MTID", kismen)
            Assert.Equal("Talep No: " & kismen, AcilanTalep(frm, frm.btnAc))
            Assert.Equal("Talep No: Yeni Talep", AcilanTalep(frm, frm.btnYeni))
            frm.Close()
        End Using
        ' pick from the list inside the request form
        Using frm = Goster(New FrmMasrafTalep())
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

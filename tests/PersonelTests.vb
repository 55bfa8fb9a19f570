Imports DevExpress.XtraBars
Imports PelviVia.Definition

''' <summary>Personnel card, personnel list, workplaces, document types, wages, garnishments, defaults and the record lists.</summary>
Public Class PersonelTests

    ''' <summary>Runs SQL on a connection of its own (the SQL stand-in's types, reached late-bound from here).</summary>
    Private Shared Function Sql(metin As String, ParamArray p As Object()) As DataTable
        Dim asm = ObredexCommon.Islemler.Command.GetType().Assembly
        Dim cn As Object = Activator.CreateInstance(asm.GetType("System.Data.SqlClient.SqlConnection"), ObredexCommon.Islemler.Command.Connection.ConnectionString)
        Try
            Dim cmd As Object = Activator.CreateInstance(asm.GetType("System.Data.SqlClient.SqlCommand"))
            cmd.CommandText = metin
            cmd.Connection = cn
            For i = 0 To p.Length - 2 Step 2
                cmd.Parameters.AddWithValue(CStr(p(i)), p(i + 1))
            Next
            Dim dt As New DataTable
            Dim da As Object = Activator.CreateInstance(asm.GetType("System.Data.SqlClient.SqlDataAdapter"), cmd)
            da.Fill(dt)
            Return dt
        Finally
            cn.Dispose()
        End Try
    End Function

    Private Shared Function Deger(metin As String, ParamArray p As Object()) As Object
        Dim dt = Sql(metin, p)
        Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0)(0))
    End Function

    ''' <summary>Clicks a bar item as the user does: through its tool strip button.</summary>
    Private Shared Sub Tikla(frm As Control, item As BarItem)
        For Each ts In Kontroller(frm).OfType(Of ToolStrip)()
            For Each ti In ts.Items.Cast(Of ToolStripItem)().Where(Function(x) x.Tag Is item)
                ti.PerformClick()
                Application.DoEvents()
                Return
            Next
        Next
        Throw New InvalidOperationException("Bar item not shown: " & item.Name)
    End Sub

    ''' <summary>A double-click on a control (the grid raises its DoubleClick as on a row).</summary>
    Private Shared Sub CiftTikla(c As Control)
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    Private Shared Iterator Function Kontroller(c As Control) As IEnumerable(Of Control)
        For Each k As Control In c.Controls
            Yield k
            For Each a In Kontroller(k)
                Yield a
            Next
        Next
    End Function

    Private Shared Function Benzersiz() As String
        Return Guid.NewGuid.ToString("N").Substring(0, 8).ToUpperInvariant
    End Function

    Private Shared Function PersonelEkle(ad As String, Optional cikis As Date? = Nothing) As Integer
        Return CInt(Deger("INSERT INTO IK..TIK_PERSONEL(PERADI,PERSOYAD,PERPKNO,PERISTENCIKTAR,PERNETMAAS) VALUES(@a,'TEST',@pk,@c,1000); SELECT CAST(SCOPE_IDENTITY() AS int)",
                          "@a", ad, "@pk", Benzersiz(), "@c", If(cikis, New Date(1900, 1, 1))))
    End Function

    <Fact>
    Public Sub Kart_YeniKaydetGrupSil()
        Oturum.Hazirla()
        Dim ad = "KART" & Benzersiz()
        Dim grup = CInt(Deger("INSERT INTO IK..TIK_CALISMAGRUP(CGRANA,CGRALT,CGRAKTIF,CGRMESAIODE) VALUES(@a,'ALT',1,0); SELECT CAST(SCOPE_IDENTITY() AS int)", "@a", ad))
        Dim pk = Benzersiz()
        Using kart As New FrmInsanKaynaklari
            kart.Show()
            Diyalog.Cevapla()
            Tikla(kart, kart.btnKaydet)
            Assert.Contains("Lütfen Personel Adını Giriniz", String.Join("|", Diyalog.Gosterilenler))
            kart.txtAdi.Text = ad : kart.txtSoyadi.Text = "BIR" : kart.txtPkNo.Text = pk
            kart.txtCalismaGrubu.EditValue = grup
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            Tikla(kart, kart.btnKaydet)
            Dim id = CInt(Deger("SELECT PERID FROM IK..TIK_PERSONEL WHERE PERADI=@a", "@a", ad))
            Assert.Equal(grup, CInt(Deger("SELECT PCGCGRID FROM IK..TIK_PERCALISMAGRUP WHERE PCGPERID=@p", "@p", id)))
            Assert.Equal(id.ToString, kart.txtDosyaNumarasi.Text)
            Assert.True(kart.TabUcret.PageVisible)
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            Tikla(kart, kart.btnSil)
            Assert.Equal(0, Sql("SELECT PERID FROM IK..TIK_PERSONEL WHERE PERID=@p", "@p", id).Rows.Count)
            Assert.Equal(0, Sql("SELECT PCGID FROM IK..TIK_PERCALISMAGRUP WHERE PCGPERID=@p", "@p", id).Rows.Count)
            kart.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Kart_UcretIcraGirisCikisBilgi()
        Oturum.Hazirla()
        Dim id = PersonelEkle("ALT" & Benzersiz())
        Sql("UPDATE IK..TIK_PERSONEL SET PERILKISEGIRTAR=@g,PERDOGTAR=@d WHERE PERID=@p", "@g", Date.Today.AddYears(-3).AddDays(-10), "@d", Date.Today.AddYears(-30).AddDays(5), "@p", id)
        Using kart As New FrmInsanKaynaklari
            kart.Show()
            kart.EskiPersonel(id)
            Assert.Equal("29", kart.UserPerInfo1.lblYas.Text)
            Assert.Equal("5 Gün", kart.UserPerInfo1.lblDogumKalanSure.Text)
            Assert.Equal("3 Yıl 0 Ay 10 Gün", kart.UserPerInfo1.lblCalismaSure.Text)
            Assert.Equal("8 Hafta", kart.UserPerInfo1.lblIhbarSure.Text)
            ' wage history: a negative wage is refused, then two entries; the newest is the person's wage
            Diyalog.Cevapla(Sub(f)
                                Dim u = DirectCast(f, FrmTanimUcret)
                                u.txtMaasTuru.SelectedItem = "Aylık"
                                u.txtTarih.EditValue = Date.Today.AddMonths(-2) : u.txtUcret.EditValue = -5D
                                u.SimpleButton1.PerformClick()
                                u.txtUcret.EditValue = 2000D : u.txtDigerUcret.EditValue = 100D
                                u.SimpleButton1.PerformClick()
                                u.txtTarih.EditValue = Date.Today.AddMonths(-1) : u.txtUcret.EditValue = 3000D
                                u.SimpleButton1.PerformClick()
                                u.Close()
                            End Sub)
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK, DialogResult.OK, DialogResult.OK, DialogResult.OK)
            kart.TabControl.SelectedTabPage = kart.TabUcret
            kart.btnUcretTanim.PerformClick()
            Assert.Contains("Ücret Eksi Olamaz", String.Join("|", Diyalog.Gosterilenler))
            Assert.Equal(2, Sql("SELECT UCRID FROM IK..TIK_PERUCRET WHERE UCRPERID=@p", "@p", id).Rows.Count)
            Assert.Equal(3000D, CDec(Deger("SELECT PERNETMAAS FROM IK..TIK_PERSONEL WHERE PERID=@p", "@p", id)))
            Assert.Equal(3000D.ToString("N2"), kart.txtNetMaas.Text)
            ' garnishment and its payments
            kart.txtIcraDaire.Text = "ANKARA 1" : kart.txtIcraDosyaNo.Text = "2024/1" : kart.txtIcraTutar.Text = "5000"
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            kart.TabControl.SelectedTabPage = kart.TabIcra
            kart.btnIcraEkle.PerformClick()
            Dim icra = Deger("SELECT ICRAID FROM IK..TIK_ICRA WHERE ICRAPERID=@p", "@p", id).ToString
            kart.viewIcra.FocusedRowHandle = 0
            Diyalog.Cevapla(Sub(f)
                                Dim o = DirectCast(f, FrmIcraOdemeler)
                                Tikla(o, o.BarButtonItem2)
                                o.txtTutar.EditValue = Nothing
                                Tikla(o, o.BarButtonItem1)
                                o.txtTutar.EditValue = 750D : o.txtEvrNo.Text = "E1"
                                Tikla(o, o.BarButtonItem1)
                                o.GridView1.FocusedRowHandle = 0
                                o.txtOdemeId.Text = "" : CiftTikla(o.GridControl1)
                                Tikla(o, o.BarButtonItem3)
                            End Sub)
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK, DialogResult.OK)
            kart.btnIcraOdemeler.PerformClick()
            Assert.Contains("Lütfen Tutar Giriniz", String.Join("|", Diyalog.Gosterilenler))
            Assert.Equal(750D, CDec(Deger("SELECT ODETUTAR FROM IK..TIK_ICRAODEME WHERE ODEPERID=@p AND ODEICRAID=@i AND ODEEVRNO='E1'", "@p", id, "@i", icra)))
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
            Assert.Equal(1, kart.viewGirisCikis.RowCount)
            Assert.Equal("17:00:00", Deger("SELECT CSAAT FROM IK..TIK_GIRISCIKIS WHERE PKNO=@k", "@k", kart.txtPkNo.Text).ToString)
            kart.Close()
        End Using
    End Sub

    Private Shared Function Satir(view As DevExpress.XtraGrid.Views.Grid.GridView, alan As String, deger As Object) As Integer
        For h = 0 To view.RowCount - 1
            If Convert.ToString(view.GetRowCellValue(h, alan)) = Convert.ToString(deger) Then Return h
        Next
        Return -1
    End Function

    ''' <summary>A permission profile with every grant of the full one but the given Personel rights.</summary>
    Private Shared Function Profil(ParamArray eksik As Integer()) As String
        Dim kod = "P" & Benzersiz()
        Sql("INSERT INTO MASTER..TKULYETKI(YETKIKOD,MODUL,YETKI) SELECT @k,MODUL,YETKI FROM MASTER..TKULYETKI WHERE YETKIKOD='TAM'", "@k", kod)
        For Each y In eksik
            Sql("DELETE FROM MASTER..TKULYETKI WHERE YETKIKOD=@k AND MODUL='Personel' AND YETKI=@y", "@k", kod, "@y", y)
        Next
        Return kod
    End Function

    <Fact>
    Public Sub PersonelList_DurumAcSecAktarUcretYetkisi()
        Oturum.Hazirla()
        Dim calisan = PersonelEkle("LST" & Benzersiz())
        Dim ayrilan = PersonelEkle("LST" & Benzersiz(), Date.Today.AddDays(-3))
        Using l As New FrmPersonelList
            l.Show() : Application.DoEvents()
            Dim v = l.UserPersonelList1.GridView1
            Assert.True(Satir(v, "PERID", calisan) >= 0) : Assert.Equal(-1, Satir(v, "PERID", ayrilan))
            l.txtPersonelDurumu.EditValue = "Ayrılan"
            Assert.Equal(-1, Satir(v, "PERID", calisan)) : Assert.True(Satir(v, "PERID", ayrilan) >= 0)
            l.txtPersonelDurumu.EditValue = "Tümü"
            Dim yeni = PersonelEkle("LST" & Benzersiz())
            Tikla(l, l.btnYenile)
            Assert.True(Satir(v, "PERID", calisan) >= 0 AndAlso Satir(v, "PERID", ayrilan) >= 0 AndAlso Satir(v, "PERID", yeni) >= 0)
            v.FocusedRowHandle = Satir(v, "PERID", calisan)
            Tikla(l, l.btnDuzenle)
            Dim kart = Application.OpenForms.OfType(Of FrmInsanKaynaklari).Single()
            Assert.Equal(calisan.ToString, kart.txtDosyaNumarasi.Text)
            kart.Close()
            ' export with the wage columns needs the export right
            Dim eski = ObredexCommon.Islemler.KulInfo.KULYETKIKOD
            Try
                ObredexCommon.Islemler.KulInfo.KULYETKIKOD = Profil(CInt(ObredexCommon.Obredex.Yetki.Personel.Disa_VeriAktar))
                Diyalog.Cevapla()
                Tikla(l, l.btnDisaVer)
                Assert.Contains("Disa_VeriAktar", String.Join("|", Diyalog.Gosterilenler))
            Finally
                ObredexCommon.Islemler.KulInfo.KULYETKIKOD = eski
            End Try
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
            ObredexCommon.Islemler.KulInfo.KULYETKIKOD = Profil(CInt(ObredexCommon.Obredex.Yetki.Personel.PersonelMaasGoruntule))
            Using l As New FrmPersonelList
                l.Show() : Application.DoEvents()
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
                                Tikla(p, p.btnDuzenle)
                            End Sub)
            Assert.Equal(DialogResult.OK, l.ShowDialog())
            Assert.Equal(calisan, l.Result.Single().Id)
        End Using
    End Sub

    <Fact>
    Public Sub Sicil_KaydetAcSilIlIlceWeb()
        Oturum.Hazirla()
        Dim ad = "SCL" & Benzersiz()
        Dim firma = CInt(Deger("INSERT INTO IK..TIK_TANSIRKET(SIRAD) VALUES(@a); SELECT CAST(SCOPE_IDENTITY() AS int)", "@a", ad))
        Using s As New FrmSicil
            s.Show() : Application.DoEvents()
            s.txtSicilDurum.SelectedItem = "Aktif"
            s.txtFirma.EditValue = firma : s.txtUnvan.Text = ad : s.txtIsAdi.Text = "IS"
            s.txtBasTar.EditValue = Date.Today : s.txtBitTar.EditValue = Date.Today.AddDays(-1)
            Diyalog.Cevapla()
            Tikla(s, s.btnKaydet)
            Assert.Contains("Başlangıç Tarihi Bitiş Tarihinden Büyük Olamaz", String.Join("|", Diyalog.Gosterilenler))
            s.txtBitTar.EditValue = Nothing
            s.txtIl.SelectedItem = "ANKARA"
            Assert.Contains("ÇANKAYA", s.txtIlce.Properties.Items.Cast(Of Object).Select(Function(x) x.ToString))
            s.txtIlce.SelectedItem = "ÇANKAYA"
            s.txtKulKod.Text = "KUL1" : s.txtIsYeriSifre.Text = "IS1" : s.txtSistemSifre.Text = "SIS1" : s.txtBaglantiKod.Text = "BAG1"
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            Tikla(s, s.btnKaydetYeni)
            Dim dolu = CInt(Deger("SELECT SICILID FROM IK..TIK_SICIL WHERE SICILUNVAN=@a", "@a", ad))
            Assert.Equal("ÇANKAYA", Deger("SELECT SICILILCE FROM IK..TIK_SICIL WHERE SICILID=@i", "@i", dolu))
            Assert.Equal("", s.txtId.Text)
            s.txtSicilDurum.SelectedItem = "Aktif" : s.txtFirma.EditValue = firma : s.txtUnvan.Text = ad & "B" : s.txtIsAdi.Text = "IS" : s.txtBasTar.EditValue = Date.Today
            s.txtIl.SelectedItem = "BURSA" : s.txtIlce.SelectedItem = "NİLÜFER"
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            Tikla(s, s.btnKaydet)
            Dim bos = CInt(s.txtId.Text)
            Dim per = PersonelEkle("SCP" & Benzersiz())
            Sql("UPDATE IK..TIK_PERSONEL SET PERCALISTIGISUBE=@s WHERE PERID=@p", "@s", dolu, "@p", per)
            s.RadioGroup1.SelectedIndex = 1
            s.GridView1.FocusedRowHandle = Satir(s.GridView1, "SICILID", dolu)
            CiftTikla(s.GridControl1)
            Assert.Equal(dolu.ToString, s.txtId.Text)
            Assert.True(Satir(s.UserPersonelList1.GridView1, "PERID", per) >= 0)
            Diyalog.Cevapla(DialogResult.OK)
            Tikla(s, s.btnSil)
            Assert.Contains("Kayıtlı Personel Bulunmaktadır", String.Join("|", Diyalog.Gosterilenler))
            ' the SGK login page gets the workplace's credentials
            Diyalog.Cevapla(Sub(f)
                                Dim w = DirectCast(f, FrmWebBrovser)
                                f.Close()
                            End Sub)
            Tikla(s, s.BarButtonItem1)
            s.GridView1.FocusedRowHandle = Satir(s.GridView1, "SICILID", bos)
            CiftTikla(s.GridControl1)
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            Tikla(s, s.btnSil)
            Assert.Equal(0, Sql("SELECT SICILID FROM IK..TIK_SICIL WHERE SICILID=@i", "@i", bos).Rows.Count)
            Assert.Equal(1, Sql("SELECT SICILID FROM IK..TIK_SICIL WHERE SICILID=@i", "@i", dolu).Rows.Count)
            Diyalog.Cevapla(Sub(f)
                                Assert.IsType(Of ObredexForms.FrmExport)(f)
                                f.Close()
                            End Sub)
            s.GroupControl5.PerformCustomButtonClick(s.GroupControl5.CustomHeaderButtons(0))
            Tikla(s, s.btnKapat)
        End Using
    End Sub

    ''' <summary>Answers Mono's own open/save file dialog with a full path.</summary>
    Private Shared Sub DosyaSec(f As Form, yol As String)
        Dim ad = Kontroller(f).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
        ad.Text = yol
        Kontroller(f).OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "Open" OrElse b.Text.Replace("&", "") = "Save").PerformClick()
    End Sub

    <Fact>
    Public Sub OzlukTanim_KaydetYeniAcTasarimSilDokuman()
        Oturum.Hazirla()
        Dim ad = "OZL" & Benzersiz()
        Dim kod As Integer
        Using o As New FrmOzlukTanimlar
            o.Show() : Application.DoEvents()
            Diyalog.Cevapla()
            Tikla(o, o.BrBttnKaydet)
            Assert.Contains("Lütfen Dosya Açıklaması Girin", String.Join("|", Diyalog.Gosterilenler))
            o.txtDosyaAciklama.Text = ad : o.txtDosyaGecGun.EditValue = 30
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            Tikla(o, o.BrBttnKaydet)
            kod = CInt(Deger("SELECT DOSKOD FROM IK..TIK_TANOZLUK WHERE DOSACIKLAMA=@a", "@a", ad))
            Assert.Equal(kod.ToString, o.txtDosyaKod.Text)
            Assert.True(o.btnDesign.Visible)
            o.txtDosyaAciklama.Text = ad & "X"
            Diyalog.Cevapla(DialogResult.OK)
            Tikla(o, o.BrBttnKaydetVeYeni)
            Assert.Equal(ad & "X", Deger("SELECT DOSACIKLAMA FROM IK..TIK_TANOZLUK WHERE DOSKOD=@k", "@k", kod))
            Assert.Equal("", o.txtDosyaKod.Text)
            o.GridView1.FocusedRowHandle = Satir(o.GridView1, "DOSKOD", kod)
            CiftTikla(o.GrdCntrlTanimlar)
            Assert.Equal(ad & "X", o.txtDosyaAciklama.Text)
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
            Assert.Equal(0, Sql("SELECT DOSKOD FROM IK..TIK_TANOZLUK WHERE DOSACIKLAMA=@a", "@a", ad & "SIL").Rows.Count)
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
            Dim satirlar = -1, gecerlilik As Date
            Diyalog.Cevapla(Sub(f)
                                Dim d = DirectCast(f, FrmDokuman)
                                d.Ekle()
                                satirlar = d.GridView2.RowCount
                                gecerlilik = CDate(Deger("SELECT DOKGECTAR FROM IK..TIK_DOKUMAN WHERE DOKPERID=@p", "@p", id)).Date
                                Kontroller(d.WindowsUIButtonPanel1).OfType(Of Button)().First(Function(b) b.Text = "Farklı Kaydet").PerformClick()
                                Kontroller(d.WindowsUIButtonPanel1).OfType(Of Button)().First(Function(b) b.Text = "Kaldır").PerformClick()
                                Kontroller(d.WindowsUIButtonPanel1).OfType(Of Button)().First(Function(b) b.Text = "Kapat").PerformClick()
                            End Sub)
            Diyalog.Cevapla(Sub(f) DosyaSec(f, dosya))
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            Diyalog.Cevapla(Sub(f) DosyaSec(f, dosya & ".kopya"))
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK, DialogResult.OK)
            CiftTikla(kart.grdOzluk)
            Assert.Equal(1, satirlar)
            Assert.Equal(Date.Today.AddDays(30), gecerlilik)
            Assert.Equal("belge", IO.File.ReadAllText(dosya & ".kopya"))
            Assert.Equal(0, Sql("SELECT DOKID FROM IK..TIK_DOKUMAN WHERE DOKPERID=@p", "@p", id).Rows.Count)
            kart.Close()
        End Using
    End Sub

    <Fact>
    Public Sub OnDeger_KaydetYeniKartaGecerKapat()
        Oturum.Hazirla()
        Dim ad = "OND" & Benzersiz()
        Dim firma = CInt(Deger("INSERT INTO IK..TIK_TANSIRKET(SIRAD) VALUES(@a); SELECT CAST(SCOPE_IDENTITY() AS int)", "@a", ad))
        Dim sicil = CInt(Deger("INSERT INTO IK..TIK_SICIL(SIRID,SICILDURUM,SICILUNVAN,SICILISAD) VALUES(@f,'Aktif',@a,'IS'); SELECT CAST(SCOPE_IDENTITY() AS int)", "@f", firma, "@a", ad))
        Dim dep = CInt(Deger("INSERT INTO IK..TIK_TANDEPARTMAN(TANDEPKOD,TANDEPACIK,TANDEPTUR) VALUES(@a,@a,0); SELECT CAST(SCOPE_IDENTITY() AS int)", "@a", ad))
        Dim mes = CInt(Deger("INSERT INTO IK..TIK_TANMESLEK(TANMESKOD,TANMESACIKLAMA) VALUES(@a,@a); SELECT CAST(SCOPE_IDENTITY() AS int)", "@a", ad))
        Using d As New FrmTanimOnDeger
            d.Show() : Application.DoEvents()
            d.txtFirma.EditValue = firma : d.txtIsYeri.EditValue = sicil : d.txtDepartman.EditValue = dep : d.txtGorev.EditValue = mes
            d.txtBankAd.Text = ad
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            d.SimpleButton1.PerformClick()
            Assert.Equal(ad, Deger("SELECT ONDEGERBANKAD FROM IK..TIK_TANONDEGER"))
            Assert.Equal(firma, CInt(Deger("SELECT ONDEGERFIRMA FROM IK..TIK_TANONDEGER")))
            d.txtBankAd.Text = "DEGISTI"
            Diyalog.Cevapla()
            d.btnKapat.PerformClick()
            Assert.True(d.Visible)
        End Using
        Using d As New FrmTanimOnDeger
            d.Show() : Application.DoEvents()
            Assert.Equal(ad, d.txtBankAd.Text)
            Assert.Equal(sicil, CInt(d.txtIsYeri.EditValue))
            d.btnKapat.PerformClick()
        End Using
        Using kart As New FrmInsanKaynaklari
            Assert.Equal(firma, CInt(kart.txtFirma.EditValue))
            Assert.Equal(sicil, CInt(kart.txtIsYeri.EditValue))
            Assert.Equal(dep, CInt(kart.txtDepartman.EditValue))
            kart.Show()
            kart.txtAdi.Text = "KAYDEDILMEDI"
            Diyalog.Cevapla()
            Tikla(kart, kart.btnKapat)
            Assert.True(kart.Visible)
            Diyalog.Cevapla(DialogResult.OK)
            Tikla(kart, kart.btnKapat)
            Assert.False(kart.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Listeler_EgitimKazaTutanakZimmet()
        Oturum.Hazirla()
        Dim per = PersonelEkle("LSTR" & Benzersiz())
        Dim egitim = CInt(Deger("INSERT INTO IK..TIK_PEREGITIM(PERID,PEREGTNO,PEREGTTUR,PEREGTAD) VALUES(@p,'E-1','IS GUVENLIGI','YANGIN'); SELECT CAST(SCOPE_IDENTITY() AS int)", "@p", per))
        Dim kaza = CInt(Deger("INSERT INTO IK..TIK_ISKAZASI(KAZAPERID,KAZATAR,KAZAYAPANTAR,KAZAYAPANTC,KAZAYAPANISYERI,KAZAYAPANGOREVI,KAZAYAPANSAAT,KAZAADRES,KAZAACIKLAMA,KAZAYARAYERI) VALUES(@p,@t,@t,'1',0,'G','10:00','A','ACIK','EL'); SELECT CAST(SCOPE_IDENTITY() AS int)", "@p", per, "@t", Date.Today))
        Dim tutanak = CInt(Deger("INSERT INTO IK..TIK_TUTANAK(TUTPERID,TUTTAR,TUTSAAT,TUTTIP,TUTSAHIT1,TUTSAHIT2,TUTSAHIT3,TUTSAHIT4,TUTKARARTIP,TUTACIKLAMA1,TUTACIKLAMA2,TUTACIKLAMA3) VALUES(@p,@t,'09:00',0,0,0,0,0,'K','1','2','3'); SELECT CAST(SCOPE_IDENTITY() AS int)", "@p", per, "@t", Date.Today))
        Dim zimmet = CInt(Deger("INSERT INTO IK..TIK_TDEMZIMMET(DEMZIMDEMID,DEMZIMPERID,DEMZIMTAR,DEMZIMACIKLAMA) VALUES(0,@p,@t,'LAPTOP'); SELECT CAST(SCOPE_IDENTITY() AS int)", "@p", per, "@t", Date.Today))
        Using l As New FrmListEgitim
            l.Show() : Application.DoEvents()
            Assert.True(Satir(l.GridView1, "PEREGTID", egitim) >= 0)
            Diyalog.Cevapla()
            Diyalog.Cevapla(Sub(f)
                                Assert.IsType(Of ObredexForms.FrmExport)(f)
                                f.Close()
                            End Sub)
            l.GroupControl2.PerformCustomButtonClick(l.GroupControl2.CustomHeaderButtons(0))
            Assert.Single(Diyalog.Gosterilenler)
        End Using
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

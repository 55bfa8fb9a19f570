Imports System.Reflection
Imports PelviVia.Definition

''' <summary>Trip entry and list, driver card and list, shuttle routes: each job through the real forms.</summary>
Public Class SeferSoforTests

    ' ---------------------------------------------------------------- FrmAracSefer

    <Fact>
    Public Sub Sefer_YeniAracKmGorevliGorevYeriToplamKaydetYeniVeKaydet()
        ' A new trip is entered with kilometre and duration totals, two staff and two
        ' destinations, then saved with save-and-new. A second trip of the same vehicle is then
        ' saved left open.
        Oturum.Hazirla()
        Dim arac = AracEkle()
        Dim p1 = PersonelEkle("Görevlendiren"), p2 = PersonelEkle("Görevli"), p3 = PersonelEkle("Yedek")
        Using f As New FrmAracSefer
            f.Show() : Application.DoEvents()
            Diyalog.Cevapla(DialogResult.OK)
            Tikla(f, f.btnYeni)
            f.txtplaka.EditValue = arac.Id
            ' This vehicle has no earlier trip, so no departure km is filled in when it is chosen.
            Assert.Equal("", f.txtCikisKm.Text)
            f.txtCikisTar.EditValue = #3/1/2024 8:00:00 AM#
            f.txtCikisKm.EditValue = 1000D
            f.txtDonusTar.EditValue = #3/1/2024 10:30:00 AM#
            f.txtDonusKm.EditValue = 1250D
            ' The total is return minus departure: 1250 − 1000 = 250 km. From 08:00 to 10:30 the
            ' duration is "02:30".
            Assert.Equal(250D, CDec(f.txtToplamKm.EditValue))
            Assert.Equal("02:30", f.txtToplamSure.Text)
            f.txtGorevlendiren.EditValue = p1
            For Each p In {p2, p3}
                f.txtGorevli.EditValue = p
                ' The Enter key adds the person in the editor to the staff list, so both p2 and p3
                ' are added.
                Tus(f.txtGorevli, Keys.Enter)
            Next
            f.txtGorevYeri.Text = "Ankara"
            ' The editor's second button adds "Ankara", and Enter adds "Konya", giving two
            ' destinations.
            f.txtGorevYeri.PerformButtonClick(f.txtGorevYeri.Properties.Buttons(1))
            f.txtGorevYeri.Text = "Konya"
            Tus(f.txtGorevYeri, Keys.Enter)
            Assert.Equal(2, f.lstGorevliler.Items.Count)
            f.lstGorevliler.SelectedIndex = 1
            ' Delete removes the selected second entry, p3, leaving p2 as the only staff member.
            Tus(f.lstGorevliler, Keys.Delete)
            Assert.Equal(1, f.lstGorevliler.Items.Count)
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            Tikla(f, f.btnKaydetYeni)
            Gosterildi("Kayıt başarıyla kaydedildi.")
            ' Save-and-new clears the form, so no vehicle is selected afterwards.
            Assert.Null(f.txtplaka.EditValue)

            Dim s = Sorgu("SELECT SEFERID,CIKISKM,DONUSKM,TOPLAMKM,GOREVLENDIREN,GOREVLI,GOREVYER FROM IK..TARC_SEFER WHERE ARACPLAKA=@p0", arac.Plaka)
            Assert.Equal(1, s.Rows.Count)
            Assert.Equal({1000D, 1250D, 250D}, {CDec(s.Rows(0)("CIKISKM")), CDec(s.Rows(0)("DONUSKM")), CDec(s.Rows(0)("TOPLAMKM"))})
            ' The trip row keeps the first staff member and the first destination. The full lists
            ' go to the child tables counted next.
            Assert.Equal({p1.ToString, p2.ToString, "Ankara"}, {s.Rows(0)("GOREVLENDIREN"), s.Rows(0)("GOREVLI"), s.Rows(0)("GOREVYER")})
            Assert.Equal(1L, CLng(Deger("SELECT COUNT(*) FROM IK..TARC_SEFERPERSONEL WHERE SFRID=@p0", s.Rows(0)("SEFERID"))))
            Assert.Equal(2L, CLng(Deger("SELECT COUNT(*) FROM IK..TARC_SEFERGOREVYERI WHERE SFRID=@p0", s.Rows(0)("SEFERID"))))

            ' The second trip of the vehicle departs from the first one's return km.
            f.txtplaka.EditValue = arac.Id
            ' Picking the same vehicle again fills the departure km with the first trip's return
            ' km, 1250.
            Assert.Equal(1250D, CDec(f.txtCikisKm.EditValue))
            f.txtCikisTar.EditValue = #3/2/2024 9:00:00 AM#
            f.txtGorevlendiren.EditValue = p1
            f.txtGorevli.EditValue = p3
            f.txtGorevYeri.Text = "İzmir"
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            ' This trip has no return data. It is saved open, which is why it is found with
            ' DONUSTAR IS NULL.
            Tikla(f, f.btnKaydet)
            Gosterildi("Kayıt başarıyla kaydedildi.")
            ' After a plain save the vehicle box is locked, because a saved trip keeps its
            ' vehicle.
            Assert.False(f.txtplaka.Enabled)
            Assert.Equal(2, SatirlarAracin(f.GrdViewSeferBilgileri, arac.Plaka).Count)
            Assert.Equal(1250D, CDec(Deger("SELECT CIKISKM FROM IK..TARC_SEFER WHERE ARACPLAKA=@p0 AND DONUSTAR IS NULL", arac.Plaka)))
        End Using
    End Sub

    <Fact>
    Public Sub Sefer_KaydetDogrulamalariVeKmDenetimi()
        ' The checks run in a fixed order, each showing its message with nothing saved. The last
        ' one refuses a departure km below the vehicle's last recorded return km.
        Oturum.Hazirla()
        Dim arac = AracEkle()
        Dim p = PersonelEkle("Doğrulama")
        SeferEkle(arac.Plaka, #3/1/2024 8:00:00 AM#, 5000D, #3/1/2024 9:00:00 AM#, 5200D, p)
        Using f As New FrmAracSefer
            f.Show() : Application.DoEvents()
            ' Each call clears the queued answers, saves, and checks that the given message was
            ' shown. A step fails if the save stops at a different check.
            Dim hata = Sub(beklenen As String)
                           Diyalog.Cevapla()
                           Tikla(f, f.btnKaydet)
                           Gosterildi(beklenen)
                       End Sub
            hata("Lütfen araç seçiniz.")
            f.txtplaka.EditValue = arac.Id
            Assert.Equal(5200D, CDec(f.txtCikisKm.EditValue))
            ' 81 characters is one over the 80-character limit for the description.
            f.txtAciklama.Text = New String("x"c, 81)
            hata("Sefer açıklaması en fazla 80 karakter olabilir.")
            f.txtAciklama.Text = "Denetim"
            f.txtCikisTar.EditValue = Nothing
            hata("Çıkış tarihi ve saatini giriniz.")
            f.txtCikisTar.EditValue = #3/2/2024 8:00:00 AM#
            f.txtCikisKm.EditValue = Nothing
            hata("Geçerli bir çıkış kilometresi giriniz.")
            ' 5100 passes the field check but is below the 5200 return km. It is kept so the final
            ' save reaches the km check.
            f.txtCikisKm.EditValue = 5100D
            hata("Görevlendireni seçiniz.")
            f.txtGorevlendiren.EditValue = p
            hata("En az bir görevli personel ekleyiniz.")
            f.txtGorevli.EditValue = p
            hata("En az bir görev yeri ekleyiniz.")
            f.txtGorevYeri.Text = "Bursa"
            f.txtDonusKm.EditValue = 5300D
            hata("Dönüş bilgileri için dönüş tarihini de giriniz.")
            ' 07:00 is before the 08:00 departure on the same day, so the return is refused.
            f.txtDonusTar.EditValue = #3/2/2024 7:00:00 AM#
            hata("Dönüş tarihi ve saati çıkıştan önce olamaz.")
            f.txtDonusTar.EditValue = #3/2/2024 10:00:00 AM#
            ' 5000 is below the 5100 departure km, so the return km is refused.
            f.txtDonusKm.EditValue = 5000D
            hata("Dönüş kilometresi çıkıştan küçük olamaz.")
            f.txtDonusKm.EditValue = 5300D
            Diyalog.Cevapla(DialogResult.OK)
            Tikla(f, f.btnKaydet)
            ' The expected text is formatted with tr-TR, where "n0" writes 5200 as "5.200".
            ' Formatting it the same way keeps the comparison exact.
            Gosterildi(String.Format(Globalization.CultureInfo.GetCultureInfo("tr-TR"), "Aracın son giriş kilometresi {0:n0} km. Daha düşük bir çıkış kilometresi giriyorsunuz; kayıt yapılamaz.", 5200D))
            ' The table still has only the trip created by SeferEkle, so nothing was saved.
            Assert.Equal(1L, CLng(Deger("SELECT COUNT(*) FROM IK..TARC_SEFER WHERE ARACPLAKA=@p0", arac.Plaka)))
            ' Typed text that matches no person is refused by the add button.
            f.txtGorevli.EditValue = -1
            Diyalog.Cevapla()
            f.txtGorevli.PerformButtonClick(f.txtGorevli.Properties.Buttons(1))
            Gosterildi("Önce eklenecek personeli seçiniz.")
        End Using
    End Sub

    <Fact>
    Public Sub Sefer_GriddenVeListedenAcDuzeltSilDisaVerKapat()
        ' An open trip is loaded by double-click, completed and updated, and a vehicle change is
        ' refused. The trip is then reopened through the list picker, deleted, exported and the
        ' form closed.
        Oturum.Hazirla()
        Dim arac = AracEkle(), arac2 = AracEkle()
        Dim p = PersonelEkle("Açma")
        Dim id = SeferEkle(arac.Plaka, #4/1/2024 8:00:00 AM#, 100D, Nothing, 0D, p)
        Using f As New FrmAracSefer
            f.Show() : Application.DoEvents()
            ' Open from the grid by double-click, record the return and save (update).
            f.GrdViewSeferBilgileri.FocusedRowHandle = f.GrdViewSeferBilgileri.LocateByValue("SFRID", id)
            ' Olay raises the grid's DoubleClick event directly, which loads the focused trip into
            ' the form.
            Olay(f.GrdCntrlSeferBilgileri, "DoubleClick", EventArgs.Empty)
            Assert.Equal(100D, CDec(f.txtCikisKm.EditValue))
            Assert.Equal({"Bursa"}, f.lstGorevYerleri.Items.Cast(Of Object).Select(Function(x) x.ToString).ToArray)
            f.txtDonusTar.EditValue = #4/1/2024 12:15:00 PM#
            f.txtDonusKm.EditValue = 180D
            ' From 08:00 to 12:15 the duration is "04:15". The total km saved next is 180 − 100 =
            ' 80.
            Assert.Equal("04:15", f.txtToplamSure.Text)
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            Tikla(f, f.btnKaydet)
            Assert.Equal(80D, CDec(Deger("SELECT TOPLAMKM FROM IK..TARC_SEFER WHERE SEFERID=@p0", id)))
            ' A saved trip keeps its vehicle.
            f.txtplaka.EditValue = arac2.Id
            Diyalog.Cevapla()
            Tikla(f, f.btnKaydet)
            Gosterildi("Kayıtlı seferin aracı değiştirilemez.")

            ' Open through the trip-list picker (status shown there), then delete.
            Diyalog.Cevapla(DialogResult.OK)
            Tikla(f, f.btnYeni)
            Dim durum As String = Nothing
            Diyalog.Cevapla(Sub(frm)
                                Dim l = DirectCast(frm, FrmAracSeferListesi)
                                l.GridView1.FocusedRowHandle = l.GridView1.LocateByValue("SFRID", id)
                                ' The status is read inside the callback, while the list is open.
                                ' The trip now has a return, so it counts as completed.
                                durum = CStr(l.GridView1.GetFocusedRowCellValue("SEFERDURUMU"))
                                Tikla(l, l.BarButtonItem7)
                            End Sub)
            Tikla(f, f.btnSeferListesi)
            Assert.Equal("Tamamlandı", durum)
            Assert.Equal(180D, CDec(f.txtDonusKm.EditValue))
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            Tikla(f, f.btnSil)
            Gosterildi("Kayıt silindi.")
            Assert.Equal(0L, CLng(Deger("SELECT COUNT(*) FROM IK..TARC_SEFER WHERE SEFERID=@p0", id)))
            ' Deleting the trip also removes its destination rows.
            Assert.Equal(0L, CLng(Deger("SELECT COUNT(*) FROM IK..TARC_SEFERGOREVYERI WHERE SFRID=@p0", id)))

            ' Acilan returns the form opened during the action, so its type can be checked.
            Assert.IsType(Of ObredexForms.FrmExport)(Acilan(Sub() f.GroupControl1.PerformCustomButtonClick(f.GroupControl1.CustomHeaderButtons(0))))
            Tikla(f, f.btn_kapat)
            ' btn_kapat may either dispose or just hide the form, and both are accepted.
            Assert.True(f.IsDisposed OrElse Not f.Visible)
        End Using
    End Sub

    ' ---------------------------------------------------------------- FrmAracSeferListesi

    <Fact>
    Public Sub SeferListesi_DurumYenileAcYeniDisaVerKapat()
        ' The list labels each trip by whether it has returned. It shows new trips only after a
        ' refresh, opens a trip or a blank form for editing, exports, and closes.
        Oturum.Hazirla()
        Dim arac = AracEkle()
        Dim p = PersonelEkle("Liste")
        Dim acik = SeferEkle(arac.Plaka, #5/1/2024 8:00:00 AM#, 10D, Nothing, 0D, p)
        ' This trip has a return date and 0→10 km, so it is listed as completed. The trip above
        ' has no return and is still under way.
        Dim kapali = SeferEkle(arac.Plaka, #4/1/2024 8:00:00 AM#, 0D, #4/1/2024 9:00:00 AM#, 10D, p)
        Using l As New FrmAracSeferListesi
            l.Show() : Application.DoEvents()
            Dim durum = Function(id As Integer) CStr(l.GridView1.GetRowCellValue(l.GridView1.LocateByValue("SFRID", id), "SEFERDURUMU"))
            Assert.Equal("Seferde", durum(acik))
            Assert.Equal("Tamamlandı", durum(kapali))
            Dim yeni = SeferEkle(arac.Plaka, #5/2/2024 8:00:00 AM#, 10D, Nothing, 0D, p)
            ' A trip inserted after the list loaded is not found until BarButtonItem1 refreshes
            ' the list.
            Assert.True(l.GridView1.LocateByValue("SFRID", yeni) < 0)
            Tikla(l, l.BarButtonItem1)
            Assert.Equal("Seferde", durum(yeni))

            ' Open for editing: the trip form shows the chosen trip.
            Dim km As Object = Nothing
            l.GridView1.FocusedRowHandle = l.GridView1.LocateByValue("SFRID", kapali)
            Diyalog.Cevapla(Sub(frm)
                                km = DirectCast(frm, FrmAracSefer).txtDonusKm.EditValue
                                frm.Close()
                            End Sub)
            ' Pressing Enter on the grid opens the focused trip. The trip form's return km of 10
            ' shows the closed trip was loaded.
            Olay(l.GridControl1, "KeyDown", New KeyEventArgs(Keys.Enter))
            Assert.Equal(10D, CDec(km))
            ' It starts as 1 so that the Null check below shows the callback really ran and found
            ' an empty vehicle box.
            Dim bos As Object = 1
            Diyalog.Cevapla(Sub(frm)
                                bos = DirectCast(frm, FrmAracSefer).txtplaka.EditValue
                                frm.Close()
                            End Sub)
            Tikla(l, l.BarButtonItem6)
            Assert.Null(bos)
            Assert.IsType(Of ObredexForms.FrmExport)(Acilan(Sub() Tikla(l, l.BarButtonItem3)))
            Tikla(l, l.BarButtonItem2)
            Assert.False(l.Visible)
        End Using
    End Sub

    ' ---------------------------------------------------------------- FrmSofor, FrmSoforListesi

    <Fact>
    Public Sub Sofor_YeniKaydetGuncelleKaydetYeniListedenSecSil()
        ' A driver card is checked for name validation, the discard warning on new, insert then
        ' update, save-and-new, reloading through the list picker, and deletion.
        Oturum.Hazirla()
        Dim ad = "Şoför " & Benzersiz()
        Using f As New FrmSofor
            f.Show() : Application.DoEvents()
            Diyalog.Cevapla()
            Tikla(f, f.btnKaydet)
            Gosterildi("Lütfen Şoför Adı Soyadını Giriniz ...")
            f.txtad.Text = "Yarım"
            Diyalog.Cevapla(DialogResult.OK)
            ' btnYeni with unsaved changes warns that they will be lost. The OK answer clears the
            ' card.
            Tikla(f, f.btnYeni)
            Gosterildi("Kaydedilmemiş değişiklikler kaybolacak.")
            Assert.Equal("", f.txtad.Text)
            f.txtad.Text = ad
            f.txttcno.Text = "12345678901"
            f.txtehlcsinif.Text = "B"
            f.txtnetmaas.Text = "12500"
            f.txtdogumtar.EditValue = #6/15/1980#
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            Tikla(f, f.btnKaydet)
            Dim id = CInt(f.txtid.Text)
            Dim r = Sorgu("SELECT * FROM IK..TARC_SOFOR WHERE PERID=@p0", id).Rows(0)
            ' The saved row holds the entered values. The wage text comes back with two decimals
            ' as "12500.00".
            Assert.Equal({ad, "12345678901", "B", "12500.00", "YONETICI"}, {r("PERADISOYADI"), r("PERTCNO"), r("PEREHLSINIFI"), r("PERNETMAAS"), r("PERILKKULKOD")})
            ' Update of the same card, then save & new gives a blank card.
            f.txtehlcsinif.Text = "C"
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            Tikla(f, f.btnKaydetYeni)
            ' The update keeps the same PERID: only the licence class changed, and the wage and
            ' birth date are unchanged.
            Assert.Equal({"C", "12500.00", #6/15/1980#}, Sorgu("SELECT PEREHLSINIFI,PERNETMAAS,PERDOGUMTAR FROM IK..TARC_SOFOR WHERE PERID=@p0", id).Rows(0).ItemArray)
            Assert.Equal("", f.txtid.Text)
            ' The list picker loads the driver back, then delete.
            Diyalog.Cevapla(Sub(frm)
                                Dim l = DirectCast(frm, FrmSoforListesi)
                                l.GridView1.FocusedRowHandle = l.GridView1.LocateByValue("PERID", id)
                                Tikla(l, l.BarButtonItem6)
                            End Sub)
            Tikla(f, f.btnListe)
            ' Picking the driver in the list loads it back into this card, shown by its name
            ' returning.
            Assert.Equal(ad, f.txtad.Text)
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            Tikla(f, f.btnSil)
            Gosterildi("Kayıt silindi.")
            Assert.Equal(0L, CLng(Deger("SELECT COUNT(*) FROM IK..TARC_SOFOR WHERE PERID=@p0", id)))
        End Using
    End Sub

    <Fact>
    Public Sub Sofor_FotografYazdirKayitBilgisiKapatmaSorusu()
        ' A generated 8×8 PNG stands in as the photo file, and it is deleted at the end.
        Oturum.Hazirla()
        Dim resim = IO.Path.Combine(IO.Path.GetTempPath(), "sefer_sofor_" & Benzersiz() & ".png")
        Using b As New Bitmap(8, 8)
            b.Save(resim, Imaging.ImageFormat.Png)
        End Using
        Using f As New FrmSofor
            f.Show() : Application.DoEvents()
            f.txtad.Text = "Foto " & Benzersiz()
            Diyalog.Cevapla(Sub(frm) DosyaSec(frm, resim))
            f.btnFotoEkle.PerformClick()
            Assert.Equal(1, f.txtlogo.Images.Count)
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            Tikla(f, f.btnKaydet)
            Dim id = CInt(f.txtid.Text)
            ' Saving the card stores the photo as a picture row tied to the driver's id, with type
            ' 1.
            Assert.Equal(1L, CLng(Deger("SELECT COUNT(*) FROM SIRKET..RESIMLER WHERE RESIMREFNO=@p0 AND RESIMTIP=1", id)))
            Assert.Equal(1, f.txtlogo.Images.Count)
            Assert.IsType(Of FrmAracResim)(Acilan(Sub() Olay(f.txtlogo, "DoubleClick", EventArgs.Empty)))
            Diyalog.Cevapla(DialogResult.OK)
            ' Removing the photo and saving again deletes that picture row.
            f.btnFotoSil.PerformClick()
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            Tikla(f, f.btnKaydet)
            Assert.Equal(0L, CLng(Deger("SELECT COUNT(*) FROM SIRKET..RESIMLER WHERE RESIMREFNO=@p0 AND RESIMTIP=1", id)))

            Dim tasarim = DirectCast(Acilan(Sub() Tikla(f, f.btnYazdir)), ObredexForms.FrmListDizaynTip)
            ' Print opens the design list, whose first row is the driver-card design.
            Assert.Equal("Şoför Kartı", tasarim.GridView1.GetRowCellValue(0, "DIZAYN"))
            Assert.IsType(Of FrmAracKayitBil)(Acilan(Sub() Tikla(f, f.btnKayitBilgisi)))

            ' Unsaved change: closing asks; Cancel keeps the card open, OK closes it.
            f.txtehlno.Text = "E-1"
            ' Cancel on the unsaved-change question keeps the card open. The second close,
            ' answered OK, hides it.
            Diyalog.Cevapla(DialogResult.Cancel)
            Tikla(f, f.btnKapat)
            Gosterildi("Kaydedilmemiş değişiklikler kaybolacak. Kapatmak istediğinize emin misiniz?")
            Assert.True(f.Visible)
            Diyalog.Cevapla(DialogResult.OK)
            Tikla(f, f.btnKapat)
            Assert.False(f.Visible)
        End Using
        IO.File.Delete(resim)
    End Sub

    <Fact>
    Public Sub SoforListesi_BaslangictanListeYenileAcYeniDisaVerKapat()
        ' The screen is built by name through the main window, as the program's menu does. The
        ' list must then load, refresh, open a driver by double-click, open a blank card, export
        ' and close.
        Oturum.Hazirla()
        Dim ad = "Liste Şoför " & Benzersiz()
        ' SCOPE_IDENTITY is not cast here. Deger returns it as a numeric value, and CInt converts
        ' it. The 1900-01-01 leave date still lists the driver.
        Dim id = CInt(Deger("INSERT INTO IK..TARC_SOFOR(PERADISOYADI,PERAYRILISTAR) VALUES(@p0,@p1); SELECT SCOPE_IDENTITY()", ad, #1/1/1900#))
        Using l = DirectCast(FrmAnaPencere.EkranOlustur("FrmSoforListesi"), FrmSoforListesi)
            l.Show() : Application.DoEvents()
            Assert.True(l.GridView1.LocateByValue("PERID", id) >= 0)
            Dim id2 = CInt(Deger("INSERT INTO IK..TARC_SOFOR(PERADISOYADI) VALUES(@p0); SELECT SCOPE_IDENTITY()", ad & " 2"))
            Tikla(l, l.btnYenile)
            Assert.True(l.GridView1.LocateByValue("PERID", id2) >= 0)

            Dim kart As String = Nothing
            l.GridView1.FocusedRowHandle = l.GridView1.LocateByValue("PERID", id)
            Diyalog.Cevapla(Sub(frm)
                                kart = DirectCast(frm, FrmSofor).txtad.Text
                                frm.Close()
                            End Sub)
            ' Double-click opens the focused driver's card, shown by its name.
            Olay(l.GridControl1, "DoubleClick", EventArgs.Empty)
            Assert.Equal(ad, kart)
            Diyalog.Cevapla(Sub(frm)
                                kart = DirectCast(frm, FrmSofor).txtid.Text
                                frm.Close()
                            End Sub)
            Tikla(l, l.BarButtonItem5)
            ' BarButtonItem5 opens a blank card, so it has no id.
            Assert.Equal("", kart)
            Assert.IsType(Of ObredexForms.FrmExport)(Acilan(Sub() Tikla(l, l.BarButtonItem1)))
            Tikla(l, l.BarButtonItem4)
            Assert.False(l.Visible)
        End Using
    End Sub

    ' ---------------------------------------------------------------- FrmServisGuzergahi

    <Fact>
    Public Sub ServisGuzergahi_BaslangictanYeniKaydetGuncelleAcSilDisaVerKapat()
        ' A service route is checked for name validation, insert then update of the same row,
        ' clearing, reloading by double-click, deletion, a save with no time, export, and the
        ' unsaved-change guard on close.
        Oturum.Hazirla()
        Dim ad = "Güzergah " & Benzersiz()
        Using f = DirectCast(FrmAnaPencere.EkranOlustur("FrmServisGuzergahi"), FrmServisGuzergahi)
            f.Show() : Application.DoEvents()
            Diyalog.Cevapla()
            Tikla(f, f.BarButtonItem4)
            Gosterildi("Lütfen Bir Güzergah Adı Giriniz ... ")
            f.txtGuzergahAdi.Text = ad
            f.txtSoforAdi.Text = "Ali Veli"
            f.txtAracPlakasi.Text = "34 GZR 01"
            f.txtGuzergahSaati.EditValue = #7:30:00 AM#
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            Tikla(f, f.BarButtonItem4)
            ' The first successful save puts the new id in the id box, so the next save updates
            ' that row.
            Dim id = CInt(f.txtGuzergahID.Text)
            f.txtGuzergahSaati.EditValue = #7:45:00 AM#
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            Tikla(f, f.BarButtonItem4)
            Dim r = Sorgu("SELECT * FROM IK..TIK_SERVISGUZERGAH WHERE GUZERGAHADI=@p0", ad)
            Assert.Equal(1, r.Rows.Count)
            ' The time is stored as "HH:mm" text. After the update it reads "07:45", and a single
            ' row proves no second insert.
            Assert.Equal({ad, "Ali Veli", "34 GZR 01", "07:45"}, {r.Rows(0)("GUZERGAHADI"), r.Rows(0)("SOFORADI"), r.Rows(0)("ARACPLAKASI"), r.Rows(0)("GUZERGAHSAATI")})

            Tikla(f, f.BarButtonItem1)
            Assert.Equal("", f.txtGuzergahID.Text)
            f.GridView1.FocusedRowHandle = f.GridView1.LocateByValue("GUZERGAHID", id)
            Olay(f.txtGrdCntrlTanimliGuzegahlar, "DoubleClick", EventArgs.Empty)
            Assert.Equal(ad, f.txtGuzergahAdi.Text)
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            Tikla(f, f.BarButtonItem2)
            Gosterildi("Kayıt Başaarıyla Silindi ...")
            Assert.Equal(0L, CLng(Deger("SELECT COUNT(*) FROM IK..TIK_SERVISGUZERGAH WHERE GUZERGAHID=@p0", id)))
            f.txtGuzergahAdi.Text = ad & " saatsiz"
            Diyalog.Cevapla(DialogResult.OK, DialogResult.OK)
            Tikla(f, f.BarButtonItem4)
            ' The route saved after the delete is expected to have an empty text time, not NULL.
            Assert.Equal(Of Object)("", Deger("SELECT GUZERGAHSAATI FROM IK..TIK_SERVISGUZERGAH WHERE GUZERGAHID=@p0", CInt(f.txtGuzergahID.Text)))

            Assert.IsType(Of ObredexForms.FrmExport)(Acilan(Sub() f.GroupControl1.PerformCustomButtonClick(f.GroupControl1.CustomHeaderButtons(0))))

            f.txtSoforAdi.Text = "Değişti"
            ' Cancel keeps the form open. Only the OK answer lets BarButtonItem3 close it.
            Diyalog.Cevapla(DialogResult.Cancel)
            Tikla(f, f.BarButtonItem3)
            Assert.True(f.Visible)
            Diyalog.Cevapla(DialogResult.OK)
            Tikla(f, f.BarButtonItem3)
            Assert.False(f.Visible)
        End Using
    End Sub

    ' ---------------------------------------------------------------- helpers

    Private Shared Function AracEkle() As (Id As Integer, Plaka As String)
        ' The "SF" prefix plus a Benzersiz suffix gives each test a plate no other row uses. Trips
        ' are matched by this plate.
        Dim plaka = "SF " & Benzersiz()
        ' Deger returns the identity from the SELECT that follows the INSERT, and the plate is
        ' returned with it so trips can be matched by text.
        Return (CInt(Deger("INSERT INTO IK..TARC_BILGILERI(PLAKA) VALUES(@p0); SELECT SCOPE_IDENTITY()", plaka)), plaka)
    End Function

    Private Shared Function PersonelEkle(soyad As String) As Integer
        ' This helper sets only the first and last name. The given text goes into PERSOYAD, and
        ' the first name gets a unique suffix.
        Return CInt(Deger("INSERT INTO IK..TIK_PERSONEL(PERADI,PERSOYAD) VALUES(@p0,@p1); SELECT SCOPE_IDENTITY()", "Sefer" & Benzersiz(), soyad))
    End Function

    ''' <summary>A trip as FrmArac's trip tab or an earlier session left it (one staff member, destination Bursa).</summary>
    Private Shared Function SeferEkle(plaka As String, cikis As Date, cikisKm As Decimal, donus As Date?, donusKm As Decimal, perId As Integer) As Integer
        ' With no return, DONUSTAR is stored as NULL and TOPLAMKM as 0. Otherwise the total is
        ' return km minus departure km, for example 5200 − 5000 = 200. The person id is stored as
        ' text for both the assigner and the staff member.
        Dim id = CInt(Deger("INSERT INTO IK..TARC_SEFER(ARACPLAKA,CIKISTAR,CIKISKM,DONUSTAR,DONUSKM,TOPLAMKM,GOREVYER,GOREVLENDIREN,GOREVLI,ACIKLAMA) VALUES(@p0,@p1,@p2,@p3,@p4,@p5,'Bursa',@p6,@p6,''); SELECT SCOPE_IDENTITY()",
                            plaka, cikis, cikisKm, If(donus.HasValue, CObj(donus.Value), DBNull.Value), donusKm, If(donus.HasValue, donusKm - cikisKm, 0D), perId.ToString))
        ' The child rows match the form's layout: one staff row and one destination "Bursa", both
        ' at SIRA 1.
        Deger("INSERT INTO IK..TARC_SEFERPERSONEL(SFRID,PERID,SIRA) VALUES(@p0,@p1,1); INSERT INTO IK..TARC_SEFERGOREVYERI(SFRID,GOREVYERI,SIRA) VALUES(@p0,'Bursa',1)", id, perId)
        Return id
    End Function

    Private Shared Function SatirlarAracin(v As DevExpress.XtraGrid.Views.Grid.GridView, plaka As String) As List(Of DataRow)
        ' Rows are taken from the grid's bound DataTable, not the view, so filtering in the view
        ' does not hide any from this count.
        Return DirectCast(v.GridControl.DataSource, DataTable).Rows.Cast(Of DataRow).Where(Function(r) CStr(r("PLAKA")) = plaka).ToList
    End Function

    Private Shared Sub Tus(c As Control, tus As Keys)
        ' Tus only raises KeyDown with the given key. It does not send real keystrokes.
        Olay(c, "KeyDown", New KeyEventArgs(tus))
    End Sub
End Class

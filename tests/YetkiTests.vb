Imports ObredexCommon

Public Class YetkiTests

    ''' <summary>Shows the screen, waits for any close it deferred, and tells whether it stayed open.</summary>
    Private Shared Function AcikKalir(frm As Form) As Boolean
        Using frm
            frm.Show()
            ' Twenty rounds of a 50 ms sleep give roughly one second of message pumping, so a
            ' close the form posts while it loads can run before Visible is read.
            For i = 1 To 20 : Application.DoEvents() : Threading.Thread.Sleep(50) : Next
            Return frm.Visible
        End Using
    End Function

    <Fact>
    Public Sub EkranIzniOlmayanKullaniciyaKapanir_IzinVerilinceAcilir()
        Oturum.Hazirla()
        ' The session's permission code is shared by later tests, so it is saved here and put back
        ' in the Finally block even when an assertion fails.
        Dim asil = Islemler.KulInfo.KULYETKIKOD
        ' Clearing every row for the DENEME code first means the user starts with no permissions,
        ' even if an earlier run left a grant behind.
        Veri.Sorgu("DELETE FROM MASTER..TKULYETKI WHERE YETKIKOD = 'DENEME'")
        Islemler.KulInfo.KULYETKIKOD = "DENEME"
        Try
            Diyalog.Cevapla(DialogResult.OK)
            Assert.False(AcikKalir(New PelviVia.Definition.FrmTanimIzin))
            Assert.Contains(Diyalog.Gosterilenler, Function(m) m.Contains("yetkiniz"))

            ' The visitor log closes on refusal with the refusal as its only message.
            Diyalog.Cevapla(DialogResult.OK)
            Assert.False(AcikKalir(PelviVia.Definition.FrmAnaPencere.EkranOlustur("FrmMisafirGirisCikis")))
            Assert.Single(Diyalog.Gosterilenler)

            ' Granting only PersonelTanimlari_01 under the Personel module is enough for
            ' FrmTanimIzin to stay open.
            Veri.Sorgu("INSERT INTO MASTER..TKULYETKI (YETKIKOD, MODUL, YETKI) VALUES ('DENEME', 'Personel', @p0)", CInt(Obredex.Yetki.Personel.PersonelTanimlari_01))
            Diyalog.Cevapla()
            Assert.True(AcikKalir(New PelviVia.Definition.FrmTanimIzin))
            ' With the permission in place, no message may appear at all.
            Assert.Empty(Diyalog.Gosterilenler)
        Finally
            Islemler.KulInfo.KULYETKIKOD = asil
        End Try
    End Sub

    <Fact>
    Public Sub AracKarti_ListeIzniSekmeyiGosterir()
        Oturum.Hazirla()
        Dim asil = Islemler.KulInfo.KULYETKIKOD
        Veri.Sorgu("DELETE FROM MASTER..TKULYETKI WHERE YETKIKOD = 'LISTE'")
        ' These grants cover the module, viewing and the three list permissions but nothing for
        ' the MTV tab, which is why that tab is expected hidden.
        For Each izin In {Obredex.Yetki.Arac.AracModulu, Obredex.Yetki.Arac.Goruntuleme, Obredex.Yetki.Arac.CezaListele, Obredex.Yetki.Arac.MuayeneListele, Obredex.Yetki.Arac.BakimListele}
            Veri.Sorgu("INSERT INTO MASTER..TKULYETKI (YETKIKOD, MODUL, YETKI) VALUES ('LISTE', 'Arac', @p0)", CInt(izin))
        Next
        Islemler.KulInfo.KULYETKIKOD = "LISTE"
        Try
            Diyalog.Cevapla()
            Using g = Goster(New PelviVia.Definition.FrmArac)
                Assert.True(g.sayfa_ceza.PageVisible) : Assert.True(g.sayfa_tuv.PageVisible) : Assert.True(g.sayfa_bakim.PageVisible)
                Assert.False(g.sayfa_mtv.PageVisible)
                g.Close()
            End Using
        Finally
            Islemler.KulInfo.KULYETKIKOD = asil
        End Try
    End Sub

End Class

Imports ObredexCommon

Public Class YetkiTests

    <Fact>
    Public Sub EkranIzniOlmayanKullaniciyaKapanir_IzinVerilinceAcilir()
        Oturum.Hazirla()
        Dim asil = Islemler.KulInfo.KULYETKIKOD
        Veri.Sorgu("DELETE FROM MASTER..TKULYETKI WHERE YETKIKOD = 'DENEME'")
        Islemler.KulInfo.KULYETKIKOD = "DENEME"
        Try
            Diyalog.Cevapla(DialogResult.OK)
            Using frm As New PelviVia.Definition.FrmTanimIzin
                frm.Show()
                For i = 1 To 20 : Application.DoEvents() : Threading.Thread.Sleep(50) : Next
                Assert.False(frm.Visible)
            End Using
            Assert.Contains(Diyalog.Gosterilenler, Function(m) m.Contains("yetkiniz"))

            ' The visitor log closes on refusal with the refusal as its only message.
            Diyalog.Cevapla(DialogResult.OK)
            Using frm = PelviVia.Definition.FrmAnaPencere.EkranOlustur("FrmMisafirGirisCikis")
                frm.Show()
                For i = 1 To 20 : Application.DoEvents() : Threading.Thread.Sleep(50) : Next
                Assert.False(frm.Visible)
            End Using
            Assert.Single(Diyalog.Gosterilenler)

            Veri.Sorgu("INSERT INTO MASTER..TKULYETKI (YETKIKOD, MODUL, YETKI) VALUES ('DENEME', 'Personel', @p0)", CInt(Obredex.Yetki.Personel.PersonelTanimlari_01))
            Diyalog.Cevapla()
            Using frm As New PelviVia.Definition.FrmTanimIzin
                frm.Show()
                For i = 1 To 20 : Application.DoEvents() : Threading.Thread.Sleep(50) : Next
                Assert.True(frm.Visible)
            End Using
            Assert.Empty(Diyalog.Gosterilenler)
        Finally
            Islemler.KulInfo.KULYETKIKOD = asil
        End Try
    End Sub

End Class

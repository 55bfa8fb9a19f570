Imports PelviVia.Definition

Public Class BaslangicTests

    <Fact>
    Public Sub AnaPencere_EkranlariListeler()
        Oturum.Hazirla()
        Using ana As New FrmAnaPencere
            Assert.Equal(FrmAnaPencere.Ekranlar, ana.lstEkranlar.Items.Cast(Of String).ToArray())
            Assert.Equal("YONETICI", ObredexCommon.Islemler.KulKod)
        End Using
    End Sub

    <Fact>
    Public Sub HerEkranBaslangictanAcilir()
        Oturum.Hazirla()
        Dim hatalar As New List(Of String)
        For Each ad In FrmAnaPencere.Ekranlar
            ' Clears earlier texts and queues nothing, so any dialog a screen opens while built or
            ' shown gets Cancel and its text is recorded.
            Diyalog.Cevapla()
            Using frm = FrmAnaPencere.EkranOlustur(ad)
                frm.Show()
                Application.DoEvents()
                Assert.True(frm.Visible, ad)
                frm.Close()
            End Using
            ' Prefixes each recorded text with the screen name; the final empty check then lists
            ' every screen that showed a dialog.
            hatalar.AddRange(Diyalog.Gosterilenler.Select(Function(m) ad & ": " & m))
        Next
        Assert.Empty(hatalar)
    End Sub

End Class

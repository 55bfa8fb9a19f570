''' <summary>Testlerin ortak hazırlığı: oturumu programın başlangıcı gibi doldurur.</summary>
Friend Module Oturum
    Private hazir As Boolean

    Friend Sub Hazirla()
        If hazir Then Return
        Dim hata = PelviVia.Definition.Program.Baslat()
        If hata IsNot Nothing Then Throw New InvalidOperationException(hata)
        Diyalog.Baslat()
        hazir = True
    End Sub
End Module

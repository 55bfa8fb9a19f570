' Computes a monthly attendance and pay summary per employee, keeps it in an in-memory DataSet,
' and writes it back in one serializable transaction. Hesapla checks rights and loads the matching
' employees. It turns each employee's day list from FrmInsanKaynaklari.AylikPersoneliHesapla into
' an Aylik row and Gunluk rows through KisiSatiri, then overlays any stored manual amounts through
' KayitliKesintiyiYukle. ManuelTutarlariHesapla recomputes the money columns from the duration
' columns whenever manual values change. Kaydet rejects a row when the stored record hash
' (KAYITIMZA) or the source-data hash (KAYNAKIMZA) captured at calculation time no longer matches
' the database.
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports ObredexCommon
Imports ObredexCommon.Obredex.Yetki
Imports ObredexCommon.Islemler

Friend NotInheritable Class AylikPuantajIslemleri
    ''' <summary>
    ''' Columns read by AylikKayitOku and hashed in exactly this order by KayitImzasi. Changing the
    ''' list or its order changes every signature, so rows loaded earlier would then fail Kaydet's
    ''' concurrency check.
    ''' </summary>
    Private Shared ReadOnly KayitAlanlari() As String = {"AYPID", "AYPPERID", "AYPDONEM", "AYPKESINTI", "AYPICRA", "AYPBES", "AYPHAKEDIS", "AYPNET", "AYPUCRETEESASSAAT", "AYPBORDROMAAS", "AYPFARK", "AYPEKSAAT", "AYPEKSAATTUTAR", "AYPACIKLAMA", "AYPILKKAYITTAR", "AYPILKKAYITKULKOD", "AYPGUNCELTAR", "AYPKULKOD"}
    ''' <summary>
    ''' Order is significant: index i is dk(i) in KisiSatiri, and the first twelve positions match
    ''' the values returned by Dakikalar. Each name yields DK, SURE and SAAT columns in Aylik and a
    ''' SURE column in Gunluk.
    ''' </summary>
    Friend Shared ReadOnly SureAlanlari() As String = {"HAKEDIS", "FIILINORMAL", "FIILITOPLAM", "FM50", "FM100", "YILLIKIZIN", "UCRETSIZ", "MAZERET", "RAPOR", "HAFTATATILI", "RESMITATIL", "EKSIK", "RAPOREKSIK", "TOPLAMEKSIK", "MAHSUP", "ODENENFM50", "ODENENFM100", "KALANEKSIK", "ARTIKEKSIK", "KALANFM50"}
    ''' <summary>
    ''' Day-count columns, added as Int32 by BosSonuc and filled by KisiSatiri.
    ''' </summary>
    Private Shared ReadOnly GunAlanlari() As String = {"KAPSAMGUN", "GECERLIGUN", "FIILIGUN", "IZINLIGUN", "RAPORLUGUN", "KONTROLGUN"}
    ''' <summary>
    ''' When a command is passed, the check runs on the caller's own connection; otherwise it uses
    ''' the shared Command. uyari is handed through to Controls for every right checked.
    ''' </summary>
    Friend Shared Function GoruntulemeYetkisi(Optional uyari As Boolean = False, Optional komut As SqlCommand = Nothing) As Boolean
        Dim izin As New Controls(KulInfo.KULYETKIKOD, If(komut, Command))
        Return izin.Personel(Obredex.Yetki.Personel.Puantaj, uyari)
    End Function
    ''' <summary>
    ''' Needs both the base timesheet right and the run-calculation right. AndAlso stops at the
    ''' first right that fails.
    ''' </summary>
    Friend Shared Function HesaplamaYetkisi(Optional uyari As Boolean = False, Optional komut As SqlCommand = Nothing) As Boolean
        Dim izin As New Controls(KulInfo.KULYETKIKOD, If(komut, Command))
        Return izin.Personel(Obredex.Yetki.Personel.Puantaj, uyari) AndAlso
        izin.Personel(Obredex.Yetki.Personel.PuantajHesaplamaCalistir, uyari)
    End Function
    ''' <summary>
    ''' Aylık puantajın toplam ücret alanlarını kaydetmek için puantaj, kaydetme ve ücret yetkileri gerekir.
    ''' </summary>
    Friend Shared Function KaydetmeYetkisi(Optional uyari As Boolean = False, Optional komut As SqlCommand = Nothing) As Boolean
        Dim izin As New Controls(KulInfo.KULYETKIKOD, If(komut, Command))
        Return izin.Personel(Obredex.Yetki.Personel.Puantaj, uyari) AndAlso
        izin.Personel(Obredex.Yetki.Personel.PuantajKaydetme, uyari) AndAlso
        izin.Personel(Obredex.Yetki.Personel.PersonelMaasGoruntule, uyari)
    End Function
    ''' <summary>
    ''' Elle girilen puantaj tutarlarını yeniden yazmak hesaplama, kaydetme ve ücret yetkileri gerektirir.
    ''' </summary>
    Friend Shared Function ManuelAlanYetkisi(alan As String, Optional uyari As Boolean = False, Optional komut As SqlCommand = Nothing) As Boolean
        ' Only these six manual fields can ever be granted. Any other name returns False, so
        ' ManuelDegisiklikleriDogrula would reject a change to it.
        Select Case alan
            Case "KESINTI", "ICRA", "BES", "EKSAAT", "BORDROMAAS", "ACIKLAMA"
                ' Both checks include the base Puantaj right. Together they require the save,
                ' salary-view and run-calculation rights.
                Return KaydetmeYetkisi(uyari, komut) AndAlso HesaplamaYetkisi(uyari, komut)
            Case Else
                Return False
        End Select
    End Function
    ''' <summary>
    ''' Dışa aktarma puantaj, hesaplama ve kaydetme yetkilerini; ücret içeriyorsa ücret görüntüleme yetkisini de gerektirir.
    ''' </summary>
    Friend Shared Function DisaAktarmaYetkisi(ucretIcerir As Boolean, Optional uyari As Boolean = False) As Boolean
        ' Unlike the other checks, this one always uses the shared Command.
        Dim izin As New Controls(KulInfo.KULYETKIKOD, Command)
        Return izin.Personel(Obredex.Yetki.Personel.Puantaj, uyari) AndAlso
        izin.Personel(Obredex.Yetki.Personel.PuantajHesaplamaCalistir, uyari) AndAlso
        izin.Personel(Obredex.Yetki.Personel.PuantajKaydetme, uyari) AndAlso
        (Not ucretIcerir OrElse izin.Personel(Obredex.Yetki.Personel.PersonelMaasGoruntule, uyari))
    End Function
    Private Shared Function Db() As String
        ' Fails before any SQL text is built when no HR database name is set.
        If String.IsNullOrWhiteSpace(IKName) Then Throw New InvalidOperationException("İnsan kaynakları veritabanı seçilmemiş.")
        ' Quotes the name as a SQL Server identifier by doubling closing brackets; for example a]b
        ' becomes [a]]b].
        Return "[" & IKName.Replace("]", "]]") & "]"
    End Function
    Friend Shared Function SureMetni(dakika As Long) As String
        ' Negative minutes are rejected rather than formatted. KisiSatiri relies on this for every
        ' duration it writes.
        If dakika < 0 Then Throw New ArgumentOutOfRangeException(NameOf(dakika))
        ' Integer division and Mod give hours and minutes: 125 becomes "02:05". Hours are not
        ' capped, so 6000 becomes "100:00".
        Return (dakika \ 60).ToString("00", CultureInfo.InvariantCulture) & ":" & (dakika Mod 60).ToString("00", CultureInfo.InvariantCulture)
    End Function
    Friend Shared Function BosSonuc() As DataSet
        ' Builds the schema that KisiSatiri fills: one Aylik row per employee and many Gunluk
        ' rows, linked on PERID.
        Dim ds As New DataSet("AylikPuantaj")
        Dim ay As New DataTable("Aylik")
        Dim gunluk As New DataTable("Gunluk")
        ay.Columns.Add("PERID", GetType(Int32))
        For Each alan In {"PKNO", "PERSONEL", "FIRMA", "DEPARTMAN", "GRUP", "MESAIKURALI", "DURUM"}
            ay.Columns.Add(alan, GetType(String))
        Next
        For Each alan In {"SAATUCRET", "TEMELUCRET", "EKSIKKESINTI", "FM50TUTAR", "FM100TUTAR", "MESAIODEMESI", "UCRETEESASSAAT", "TOPLAMHAKEDIS", "KESINTI", "ICRA", "BES", "MANUELTOPLAM", "NETODENECEK"}
            ay.Columns.Add(alan, GetType(Decimal))
        Next
        ay.Columns.Add("MESAIODE", GetType(Boolean))
        ay.Columns.Add("UCRETHAZIR", GetType(Boolean))
        ay.Columns.Add("KAYITLIUCRETEESASSAAT", GetType(Decimal))
        ay.Columns.Add("BORDROMAAS", GetType(Decimal))
        ay.Columns.Add("FARK", GetType(Decimal))
        ' Defaults matter because NewRow takes them. ManuelTutarlariHesapla reads EKSAAT,
        ' ACIKLAMA, KESINTI, ICRA and BES before any stored values are loaded.
        ay.Columns.Add("EKSAAT", GetType(Decimal)).DefaultValue = 0D
        ay.Columns.Add("EKSAATTUTAR", GetType(Decimal)).DefaultValue = 0D
        ay.Columns.Add("ACIKLAMA", GetType(String)).DefaultValue = ""
        ' This limit matches the 1000-character check in ManuelTutarlariHesapla and the
        ' NVarChar(1000) parameter in Kaydet.
        ay.Columns("ACIKLAMA").MaxLength = 1000
        ay.Columns.Add("ILKKAYITTAR", GetType(Date))
        ay.Columns.Add("ILKKAYITKULKOD", GetType(String))
        ay.Columns.Add("SONKAYITTAR", GetType(Date))
        ay.Columns.Add("SONKAYITKULKOD", GetType(String))
        For Each alan In {"EKSIKGUN", "PRIMTABANGUN", "PRIMGUN"}
            ay.Columns.Add(alan, GetType(Int32))
        Next
        ay.Columns.Add("ODENENGUN", GetType(Decimal))
        ay.Columns.Add("ISYERI", GetType(Int32))
        ay.Columns.Add("AY", GetType(Date))
        For Each alan In GunAlanlari
            ay.Columns.Add(alan, GetType(Int32))
        Next
        ay.Columns.Add("HAKEDISGUN", GetType(Decimal))
        ay.Columns.Add("HAZIR", GetType(Boolean))
        ay.Columns.Add("HESAPANI", GetType(Date))
        ' Each duration is kept three ways: raw minutes (DK), "HH:mm" text (SURE) and decimal
        ' hours (SAAT).
        For Each alan In SureAlanlari
            ay.Columns.Add(alan & "DK", GetType(Int64))
            ay.Columns.Add(alan & "SURE", GetType(String))
            ay.Columns.Add(alan & "SAAT", GetType(Decimal))
        Next
        For Each alan In {"KESINTI", "ICRA", "BES"}
            ay.Columns(alan).DefaultValue = 0D
        Next
        ' KAYITIMZA holds the hash of the stored record and KAYNAKIMZA the source-data hash;
        ' Kaydet compares both. KAYDEDILDI marks rows that already have a stored record.
        ay.Columns.Add("KAYITIMZA", GetType(String))
        ay.Columns.Add("KAYNAKIMZA", GetType(String))
        ay.Columns.Add("KAYDEDILDI", GetType(Boolean)).DefaultValue = False
        ' The key lets Hesapla find a row with Rows.Find. It also makes a second Rows.Add for the
        ' same PERID throw.
        ay.PrimaryKey = {ay.Columns("PERID")}

        gunluk.Columns.Add("PERID", GetType(Int32))
        gunluk.Columns.Add("TARIH", GetType(Date))
        gunluk.Columns.Add("GIRIS", GetType(String))
        gunluk.Columns.Add("CIKIS", GetType(String))
        For Each alan In SureAlanlari
            gunluk.Columns.Add(alan & "SURE", GetType(String))
        Next
        gunluk.Columns.Add("KONTROL", GetType(Boolean))
        gunluk.Columns.Add("DURUM", GetType(String))
        ds.Tables.Add(ay)
        ds.Tables.Add(gunluk)
        ' The relation requires every Gunluk PERID to exist in Aylik, so KisiSatiri adds the
        ' monthly row before its daily rows.
        ds.Relations.Add("Gunluk", ay.Columns("PERID"), gunluk.Columns("PERID"))
        Return ds
    End Function
    ''' <summary>
    ''' Returns twelve minute values in the order of the first twelve SureAlanlari entries. Index 2
    ''' is widened with CLng so the three-part sum is done in 64-bit arithmetic.
    ''' </summary>
    Private Shared Function Dakikalar(g As FrmInsanKaynaklari.PuantajGunBilgisi) As Long()
        Return {g.NormalHakDakika, g.Dakikalar(FrmInsanKaynaklari.PuantajDeger.Fiili), CLng(g.Dakikalar(FrmInsanKaynaklari.PuantajDeger.Fiili)) + g.Dakikalar(FrmInsanKaynaklari.PuantajDeger.Tatil) + g.Dakikalar(FrmInsanKaynaklari.PuantajDeger.HaftaTatili), g.Dakikalar(FrmInsanKaynaklari.PuantajDeger.Tatil), g.Dakikalar(FrmInsanKaynaklari.PuantajDeger.HaftaTatili), g.Dakikalar(FrmInsanKaynaklari.PuantajDeger.Izinli), g.Dakikalar(FrmInsanKaynaklari.PuantajDeger.Ucretsiz), g.Dakikalar(FrmInsanKaynaklari.PuantajDeger.Mazeret), g.Dakikalar(FrmInsanKaynaklari.PuantajDeger.Raporlu), g.Dakikalar(FrmInsanKaynaklari.PuantajDeger.Ferdi), g.Dakikalar(FrmInsanKaynaklari.PuantajDeger.Genel), g.Dakikalar(FrmInsanKaynaklari.PuantajDeger.RaporEksik)}
    End Function
    ''' <summary>
    ''' Treats Nothing, DBNull and any date in or before year 1900 as no date, and drops the time of
    ''' day.
    ''' </summary>
    Private Shared Function Tarih(value As Object) As Date?
        If value Is Nothing OrElse IsDBNull(value) Then Return Nothing
        Dim d = CDate(value).Date
        Return If(d.Year > 1900, d, CType(Nothing, Date?))
    End Function
    ''' <summary>
    ''' Adds one Aylik row, plus Gunluk rows when calculation succeeds, and returns the Aylik row.
    ''' gunler may be Nothing only when hata is given.
    ''' </summary>
    Friend Shared Function KisiSatiri(ds As DataSet, per As DataRow, ay As Date, grup As String, gunler As List(Of FrmInsanKaynaklari.PuantajGunBilgisi), bugun As Date, Optional hata As String = Nothing, Optional mesaiOdenir As Boolean = True, Optional saatUcreti As Decimal? = Nothing, Optional ucretYetkisi As Boolean = True) As DataRow
        Dim baslangic As New Date(ay.Year, ay.Month, 1)
        ' Last day of the month, for example 29 February for February 2024.
        Dim bitis = baslangic.AddMonths(1).AddDays(-1)
        Dim satir = ds.Tables("Aylik").NewRow
        satir("PERID") = per("PERID") : satir("PKNO") = per("PKNO") : satir("PERSONEL") = per("PERSONEL") : satir("DEPARTMAN") = per("DEPARTMAN") : satir("FIRMA") = per("FIRMA")
        satir("MESAIODE") = mesaiOdenir : satir("MESAIKURALI") = If(mesaiOdenir, "Mesai ödenir", "Tüm mesailerden muaf") : satir("UCRETHAZIR") = False : satir("ISYERI") = If(IsDBNull(per("ISYERI")), 0, per("ISYERI")) : satir("GRUP") = If(grup, "") : satir("AY") = baslangic : satir("HESAPANI") = Date.Now : satir("HAZIR") = False
        ' Error path: the row gets only the identity columns and a status. It returns before
        ' gunler is touched.
        If hata IsNot Nothing Then
            satir("MESAIODE") = DBNull.Value
            satir("MESAIKURALI") = "Belirlenemedi"
            satir("DURUM") = "Hesaplanamadı: " & hata
            ds.Tables("Aylik").Rows.Add(satir)
            Return satir
        End If
        Dim giris = Tarih(per("ISEGIRIS"))
        Dim ayrilis = Tarih(per("AYRILIS"))
        ' Clips the month to the employment period: the later of the month start and the hire
        ' date, and the earlier of the month end and the leave date.
        Dim hesapBas = If(giris.HasValue AndAlso giris.Value > baslangic, giris.Value, baslangic)
        Dim hesapBit = If(ayrilis.HasValue AndAlso ayrilis.Value < bitis, ayrilis.Value, bitis)
        ' A leave date before the hire date inside the month leaves an empty period. The row is
        ' added with only a status.
        If hesapBit < hesapBas Then
            satir("DURUM") = "Hesaplanamadı: işe giriş ve ayrılış tarihlerini kontrol ediniz."
            ds.Tables("Aylik").Rows.Add(satir)
            Return satir
        End If
        ' kapsam is the days inside the employment window; gecerli drops days after today;
        ' puantajGunleri collects dates that appear more than once.
        Dim kapsam = gunler.Where(Function(g) g.Tarih >= hesapBas AndAlso g.Tarih <= hesapBit).ToList
        Dim gecerli = kapsam.Where(Function(g) g.Tarih <= bugun.Date).ToList
        Dim puantajGunleri As HashSet(Of Date) = New HashSet(Of Date)(gecerli.GroupBy(Function(g) g.Tarih).Where(Function(g) g.Count > 1).Select(Function(g) g.Key))
        ' Only these days feed the totals. Flagged days and every copy of a duplicated date are
        ' left out and counted in kontrolGun instead.
        Dim gunlere = gecerli.Where(Function(g) Not g.Kontrol AndAlso Not puantajGunleri.Contains(g.Tarih)).ToList
        ' Inclusive day count; for example, 10th to 31st gives 22.
        Dim kapsamGun = If(hesapBit < hesapBas, 0, CInt((hesapBit - hesapBas).TotalDays) + 1)
        Dim kontrolGun = gecerli.Where(Function(g) g.Kontrol OrElse puantajGunleri.Contains(g.Tarih)).Select(Function(g) g.Tarih).Distinct.Count
        satir("KAPSAMGUN") = kapsamGun
        satir("GECERLIGUN") = gunlere.Select(Function(g) g.Tarih).Distinct.Count
        ' Day counts use distinct dates, so a day counts once however many entries it has.
        satir("FIILIGUN") = gunlere.Where(Function(g) CLng(g.Dakikalar(FrmInsanKaynaklari.PuantajDeger.Fiili)) + g.Dakikalar(FrmInsanKaynaklari.PuantajDeger.Tatil) + g.Dakikalar(FrmInsanKaynaklari.PuantajDeger.HaftaTatili) > 0).Select(Function(g) g.Tarih).Distinct.Count
        satir("IZINLIGUN") = gunlere.Where(Function(g) CLng(g.Dakikalar(FrmInsanKaynaklari.PuantajDeger.Izinli)) + g.Dakikalar(FrmInsanKaynaklari.PuantajDeger.Ucretsiz) + g.Dakikalar(FrmInsanKaynaklari.PuantajDeger.Mazeret) > 0).Select(Function(g) g.Tarih).Distinct.Count
        satir("RAPORLUGUN") = gunlere.Where(Function(g) g.Dakikalar(FrmInsanKaynaklari.PuantajDeger.Raporlu) > 0).Select(Function(g) g.Tarih).Distinct.Count
        satir("KONTROLGUN") = kontrolGun
        ' Sized to all twenty duration fields. The loop fills only the twelve indexes returned by
        ' Dakikalar; the rest are derived below.
        Dim dk(SureAlanlari.Length - 1) As Long
        For Each g In gunlere
            Dim d = Dakikalar(g)
            For i = 0 To d.Length - 1 : dk(i) += d(i) : Next
        Next
        ' Every counted day is credited 450 minutes. The accumulated index 0 is then replaced by
        ' this calendar figure.
        Dim takvimDakika = CLng(gunlere.Count) * 450L
        dk(0) = takvimDakika
        ' Example: RaporEksik total dk(11)=600 with 2 report days gives 180 and taban=780. With
        ' dk(6)=120 the gap is 660, capped by dk(3)=300, so eksikUcrete=300.
        Dim raporEksigi = CLng(satir("RAPORLUGUN")) * 90L
        Dim taban = dk(11) + raporEksigi
        Dim eksikHesaplanan = dk(6)
        ' The offset is never negative and never more than the minutes held at index 3.
        Dim eksikUcrete = Math.Min(dk(3), Math.Max(0L, taban - eksikHesaplanan))
        dk(12) = raporEksigi
        dk(13) = taban
        dk(14) = eksikUcrete
        ' When overtime is not paid, both paid-overtime indexes are zero and the offset minutes
        ' simply vanish from pay.
        dk(15) = If(mesaiOdenir, dk(3) - eksikUcrete, 0L)
        dk(16) = If(mesaiOdenir, dk(4), 0L)
        dk(17) = taban - eksikUcrete
        dk(19) = dk(3) - eksikUcrete
        ' In the example above this is 780-300=480 minutes left after the offset.
        Dim ucreteEsasDakika = taban - eksikUcrete
        ' Only set while the remaining minutes fit in the calendar minutes; otherwise the column
        ' stays DBNull.
        If ucreteEsasDakika <= takvimDakika Then satir("UCRETEESASSAAT") = (CDec(takvimDakika - ucreteEsasDakika) + CDec(dk(15)) * 1.5D + CDec(dk(16)) * 2D) / 60D
        ' Example: 480 minutes give one whole day (eksikGun=1) and 30 remainder minutes in dk(18).
        ' With 20 days, odenenGun is 9000-450=8550 minutes.
        Dim eksikGun = ucreteEsasDakika \ 450
        dk(18) = ucreteEsasDakika Mod 450
        Dim odenenGun = takvimDakika - eksikGun * 450
        ' odenenGun holds minutes, so ODENENGUN divides by 450: 8550/450=19. PRIMGUN is 20-1=19
        ' and never goes below zero.
        satir("EKSIKGUN") = CInt(eksikGun) : satir("ODENENGUN") = Math.Max(0D, New Decimal(odenenGun) / 450D) : satir("PRIMTABANGUN") = gunlere.Count : satir("PRIMGUN") = CInt(Math.Max(0L, gunlere.Count - ucreteEsasDakika \ 450))
        ' Every duration is written three ways; SureMetni throws if any index ends up negative.
        For i = 0 To SureAlanlari.Length - 1 : satir(SureAlanlari(i) & "DK") = dk(i) : satir(SureAlanlari(i) & "SURE") = SureMetni(dk(i)) : satir(SureAlanlari(i) & "SAAT") = New Decimal(dk(i)) / 60D : Next
        satir("HAKEDISGUN") = CDec(satir("HAKEDISDK")) / 450D
        ' A row is ready only if the month is over, no day needs checking, and each date of the
        ' period has at least one valid entry.
        Dim hesapTamam = bitis <= bugun.Date, puantajGunuTamam = gecerli.Select(Function(g) g.Tarih).Distinct.Count = kapsamGun
        satir("HAZIR") = kontrolGun = 0 AndAlso hesapTamam AndAlso puantajGunuTamam
        Dim uyarilar As New List(Of String)
        If kontrolGun > 0 Then uyarilar.Add(kontrolGun.ToString & " gün kontrol gerekiyor; toplamlar yalnız geçerli günleri içerir")
        If Not hesapTamam Then uyarilar.Add("Ay henüz tamamlanmadı")
        If Not puantajGunuTamam AndAlso hesapTamam Then uyarilar.Add("Hesap günleri eksik")
        If Not ucretYetkisi Then uyarilar.Add("Ücret tutarları için personel maaş görüntüleme yetkisi gerekir")
        If ucretYetkisi AndAlso (Not saatUcreti.HasValue OrElse saatUcreti.Value <= 0D) Then uyarilar.Add("Personel kartındaki saat ücreti eksik / geçersiz")
        ' When remaining minutes exceed calendar minutes, only the hourly rate is stored. Money
        ' columns stay DBNull and UCRETHAZIR stays False, which blocks Kaydet.
        If ucretYetkisi AndAlso saatUcreti.HasValue AndAlso saatUcreti.Value > 0D AndAlso ucreteEsasDakika > takvimDakika Then
            satir("SAATUCRET") = saatUcreti.Value
            uyarilar.Add("Eksik süre taban hakedişi aşıyor; ücret hesabını kontrol ediniz")
        ElseIf ucretYetkisi AndAlso saatUcreti.HasValue AndAlso saatUcreti.Value > 0D Then
            satir("SAATUCRET") = saatUcreti.Value
            ' Example: 8550 paid minutes at a rate of 100 give 142.5 hours, so 14250.00. Each
            ' amount is rounded to 2 places with midpoint away from zero.
            satir("TEMELUCRET") = Math.Round((CDec(odenenGun) / 60D) * saatUcreti.Value, 2, MidpointRounding.AwayFromZero)
            satir("EKSIKKESINTI") = Math.Round((CDec(dk(18)) / 60D) * saatUcreti.Value, 2, MidpointRounding.AwayFromZero)
            satir("FM50TUTAR") = Math.Round((CDec(dk(15)) / 60D) * saatUcreti.Value * 1.5D, 2, MidpointRounding.AwayFromZero)
            satir("FM100TUTAR") = Math.Round((CDec(dk(16)) / 60D) * saatUcreti.Value * 2D, 2, MidpointRounding.AwayFromZero)
            satir("MESAIODEMESI") = CDec(satir("FM50TUTAR")) + CDec(satir("FM100TUTAR"))
            satir("TOPLAMHAKEDIS") = CDec(satir("TEMELUCRET")) - CDec(satir("EKSIKKESINTI")) + CDec(satir("MESAIODEMESI"))
            ' At this point the manual columns still hold their defaults. Hesapla calls this again
            ' through KayitliKesintiyiYukle after loading stored values.
            ManuelTutarlariHesapla(satir)
            ' Pay is ready only when the timesheet is ready and the total after extra hours is not
            ' negative.
            satir("UCRETHAZIR") = CBool(satir("HAZIR")) AndAlso CDec(satir("TOPLAMHAKEDIS")) >= 0D
            If CDec(satir("TOPLAMHAKEDIS")) < 0D Then uyarilar.Add("Eksik ücret taban ücreti aşıyor; kontrol ediniz")
        End If
        If uyarilar.Count = 0 Then uyarilar.Add("Hesaplandı")
        satir("DURUM") = String.Join("; ", uyarilar)
        ds.Tables("Aylik").Rows.Add(satir)
        ' Daily rows are written for every day passed in, including days outside the employment
        ' window, sorted by date.
        For Each g In gunler.OrderBy(Function(x) x.Tarih)
            Dim r = ds.Tables("Gunluk").NewRow
            r("PERID") = per("PERID") : r("TARIH") = g.Tarih
            r("GIRIS") = If(g.Giris.HasValue, g.Giris.Value.ToString("dd.MM.yyyy HH:mm"), "") : r("CIKIS") = If(g.Cikis.HasValue, g.Cikis.Value.ToString("dd.MM.yyyy HH:mm"), "")
            Dim d = Dakikalar(g)
            ' Only the twelve SURE columns covered by Dakikalar are filled here. RAPOREKSIKSURE is
            ' set next, and the other derived SURE columns stay DBNull.
            For i = 0 To d.Length - 1 : r(SureAlanlari(i) & "SURE") = SureMetni(d(i)) : Next
            ' A day with any report minutes shows a fixed 90-minute deficit, matching the per-day
            ' 90 used for raporEksigi. Duplicate dates are marked for checking.
            r("RAPOREKSIKSURE") = SureMetni(If(g.Dakikalar(FrmInsanKaynaklari.PuantajDeger.Raporlu) > 0, 90L, 0L)) : r("KONTROL") = g.Kontrol OrElse puantajGunleri.Contains(g.Tarih) : r("DURUM") = g.Durum & If(puantajGunleri.Contains(g.Tarih), "; mükerrer puantaj günü", "")
            ds.Tables("Gunluk").Rows.Add(r)
        Next
        Return satir
    End Function
    Private Shared Function PersonelSorgusu() As String
        ' Hire date falls back to the first-hire column. Callers append their own WHERE and ORDER
        ' BY to this text.
        Return "SELECT P.PERID,LTRIM(RTRIM(ISNULL(P.PERPKNO,''))) AS PKNO,LTRIM(RTRIM(ISNULL(P.PERADI,'')+' '+ISNULL(P.PERSOYAD,''))) AS PERSONEL,ISNULL(F.SIRAD,N'') AS FIRMA,ISNULL(D.TANDEPACIK,N'') AS DEPARTMAN,ISNULL(P.PERDEPARTMAN,0) AS DEPID,ISNULL(P.PERCALISTIGISUBE,0) AS ISYERI,COALESCE(P.PERISEGIRTAR,P.PERILKISEGIRTAR) AS ISEGIRIS,P.PERISTENCIKTAR AS AYRILIS FROM " & Db() & "..TIK_PERSONEL P LEFT JOIN " & Db() & "..TIK_TANDEPARTMAN D ON D.TANDEPID=P.PERDEPARTMAN LEFT JOIN " & Db() & "..TIK_TANSIRKET F ON F.SIRID=P.PERFIRMA"
    End Function
    Friend Shared Function SecenekleriOku() As DataTable
        If Not GoruntulemeYetkisi() Then Throw New UnauthorizedAccessException("Puantaj listeleme/görüntüleme yetkiniz bulunmuyor.")
        ' Opens its own connection from the shared command's connection string, leaving that
        ' command's connection untouched.
        Using cn As New SqlConnection(Command.Connection.ConnectionString)
            Using cmd As New SqlCommand(PersonelSorgusu & " ORDER BY P.PERADI,P.PERSOYAD,P.PERID", cn)
                Using da As New SqlDataAdapter(cmd)
                    Dim dt As New DataTable : da.Fill(dt) : Return dt
                End Using
            End Using
        End Using
    End Function
    Friend Shared Function Hesapla(yil As Integer, ay As Integer, perId As Integer, depId As Integer, iptal As Threading.CancellationToken, ilerleme As IProgress(Of String)) As DataSet
        ' perId 0 selects all employees and depId -1 all departments. Year bounds keep every month
        ' start after 1900, which Tarih treats as the no-date limit.
        If yil < 1902 OrElse yil > 2099 OrElse ay < 1 OrElse ay > 12 OrElse perId < 0 OrElse depId < -1 Then Throw New ArgumentException("Geçerli yıl, ay ve personel seçiniz.")
        Dim baslangic As New Date(yil, ay, 1), bitis = baslangic.AddMonths(1).AddDays(-1), bugun = Date.Today, ds = BosSonuc()
        ' The current month is allowed, but its rows cannot become HAZIR until the month ends.
        If baslangic > bugun Then Throw New ArgumentException("Gelecekteki bir ay için puantaj hesaplanamaz.")
        Dim ucretYetkisi As Boolean, personeller As DataTable
        Using cn As New SqlConnection(Command.Connection.ConnectionString)
            cn.Open()
            Using cmd As New SqlCommand With {.Connection = cn}
                If Not HesaplamaYetkisi(False, cmd) Then Throw New UnauthorizedAccessException("Puantaj hesaplama yetkiniz bulunmuyor.")
                Dim yetki = New Controls(KulInfo.KULYETKIKOD, cmd)
                ' The salary-view right is read once and decides, for all employees, whether
                ' stored manual amounts are loaded.
                ucretYetkisi = yetki.Personel(Obredex.Yetki.Personel.PersonelMaasGoruntule, False)
            End Using
            If cn.State <> ConnectionState.Open Then cn.Open()
            personeller = New DataTable
            ' Hire date must be before @bit, the day after month end, so a hire on the last day is
            ' included. Leave dates before 1901 count as no leave, matching Tarih.
            Using cmd As New SqlCommand(PersonelSorgusu & " WHERE (@per=0 OR P.PERID=@per) AND (@dep=-1 OR ISNULL(P.PERDEPARTMAN,0)=@dep) AND (COALESCE(P.PERISEGIRTAR,P.PERILKISEGIRTAR) IS NULL OR COALESCE(P.PERISEGIRTAR,P.PERILKISEGIRTAR)<@bit) AND (P.PERISTENCIKTAR IS NULL OR P.PERISTENCIKTAR<CONVERT(date,'19010101',112) OR P.PERISTENCIKTAR>=@bas) ORDER BY P.PERADI,P.PERSOYAD,P.PERID", cn)
                cmd.Parameters.Add("@per", SqlDbType.Int).Value = perId
                cmd.Parameters.Add("@dep", SqlDbType.Int).Value = depId
                cmd.Parameters.Add("@bas", SqlDbType.Date).Value = baslangic
                cmd.Parameters.Add("@bit", SqlDbType.Date).Value = bitis.AddDays(1)
                Using da As New SqlDataAdapter(cmd) : da.Fill(personeller) : End Using
            End Using
            Dim sira = 0
            For Each per As DataRow In personeller.Rows
                ' Cancellation is checked per employee; a cancelled run throws and returns no
                ' partial DataSet.
                iptal.ThrowIfCancellationRequested()
                If ilerleme IsNot Nothing Then ilerleme.Report((sira + 1).ToString & "/" & personeller.Rows.Count.ToString & " — " & per("PERSONEL").ToString)
                Try
                    Dim sonuc = FrmInsanKaynaklari.AylikPersoneliHesapla(CInt(per("PERID")), baslangic, bitis, cn)
                    ' Only this result path stores KAYNAKIMZA; error rows keep it DBNull and
                    ' cannot pass Kaydet.
                    Dim satir = KisiSatiri(ds, per, baslangic, sonuc.GrupAdi, sonuc.Gunler, bugun, Nothing, sonuc.MesaiOdenir, sonuc.SaatUcreti, sonuc.UcretYetkisi)
                    satir("KAYNAKIMZA") = sonuc.KaynakImza
                Catch ex As InvalidOperationException
                    ' If KisiSatiri failed after adding the Aylik row, adding an error row for the
                    ' same PERID would break the key, so the exception propagates.
                    If ds.Tables("Aylik").Rows.Find(CInt(per("PERID"))) IsNot Nothing Then Throw
                    KisiSatiri(ds, per, baslangic, "", Nothing, bugun, ex.Message)
                Catch ex As ArgumentException
                    If ds.Tables("Aylik").Rows.Find(CInt(per("PERID"))) IsNot Nothing Then Throw
                    KisiSatiri(ds, per, baslangic, "", Nothing, bugun, ex.Message)
                End Try
                ' Runs for error rows too. Stored amounts are loaded only when the user may see
                ' salaries.
                If ucretYetkisi Then KayitliKesintiyiYukle(ds.Tables("Aylik").Rows.Find(CInt(per("PERID"))), cn, Nothing)
                sira += 1
            Next
        End Using
        iptal.ThrowIfCancellationRequested()
        Return ds
    End Function
    ''' <summary>
    ''' Safe to repeat: every total is rebuilt from the DK and component columns, never from its own
    ''' previous value.
    ''' </summary>
    Friend Shared Sub ManuelTutarlariHesapla(satir As DataRow)
        Dim ek = If(IsDBNull(satir("EKSAAT")), 0D, CDec(satir("EKSAAT")))
        ' Extra hours must be 0 to 999999 with at most two decimals; 1.5 passes and 1.555 throws.
        If ek < 0D OrElse ek > 999999D OrElse Decimal.Round(ek, 2) <> ek Then Throw New ArgumentException("Ek saat sıfır veya pozitif olmalı; en fazla iki ondalık hane kullanınız.")
        satir("EKSAAT") = ek
        Dim aciklama = If(IsDBNull(satir("ACIKLAMA")), "", CStr(satir("ACIKLAMA")))
        If aciklama.Length > 1000 Then Throw New ArgumentException("Açıklama en fazla 1000 karakter olabilir.")
        satir("ACIKLAMA") = aciklama
        Dim ucretAcik = Not IsDBNull(satir("SAATUCRET")) AndAlso CDec(satir("SAATUCRET")) > 0D
        ' Without a positive rate, the extra-hours amount is 0 only when there are no extra hours.
        ' Otherwise it is DBNull and the total below keeps its prior value.
        If ucretAcik Then satir("EKSAATTUTAR") = Decimal.Round(ek * CDec(satir("SAATUCRET")), 2, MidpointRounding.AwayFromZero) Else satir("EKSAATTUTAR") = If(ek = 0D, CObj(0D), DBNull.Value)
        ' Total pay is recomputed only when all four parts are known. This adds the extra-hours
        ' amount to KisiSatiri's formula.
        If Not IsDBNull(satir("TEMELUCRET")) AndAlso Not IsDBNull(satir("EKSIKKESINTI")) AndAlso Not IsDBNull(satir("MESAIODEMESI")) AndAlso Not IsDBNull(satir("EKSAATTUTAR")) Then satir("TOPLAMHAKEDIS") = CDec(satir("TEMELUCRET")) - CDec(satir("EKSIKKESINTI")) + CDec(satir("MESAIODEMESI")) + CDec(satir("EKSAATTUTAR"))
        ' Uses the same minute figures as KisiSatiri: HAKEDISDK is the calendar minutes and
        ' KALANEKSIKDK the remaining deficit, plus the extra hours. It is skipped while the column
        ' is DBNull.
        If Not IsDBNull(satir("UCRETEESASSAAT")) Then satir("UCRETEESASSAAT") = (CDec(satir("HAKEDISDK")) - CDec(satir("KALANEKSIKDK")) + CDec(satir("ODENENFM50DK")) * 1.5D + CDec(satir("ODENENFM100DK")) * 2D) / 60D + ek
        Dim toplamKesinti As Decimal = 0D
        For Each limit In {"KESINTI", "ICRA", "BES"}
            Dim deger = If(IsDBNull(satir(limit)), 0D, CDec(satir(limit)))
            ' Each deduction must be 0 to 999999999999 with at most two decimals, which fits
            ' Kaydet's decimal(18,2) parameters.
            If deger < 0D OrElse deger > 999999999999D OrElse Decimal.Round(deger, 2) <> deger Then Throw New ArgumentException("Kesinti tutarları eksi olamaz; en fazla iki ondalık hane kullanınız.")
            toplamKesinti += deger
        Next
        Dim bordroVar = Not IsDBNull(satir("BORDROMAAS"))
        If bordroVar Then
            Dim bordro = CDec(satir("BORDROMAAS"))
            If bordro < 0D OrElse bordro > 999999999999D OrElse Decimal.Round(bordro, 2) <> bordro Then Throw New ArgumentException("Bordro maaş tutarı eksi olamaz; en fazla iki ondalık hane kullanınız.")
        End If
        satir("MANUELTOPLAM") = toplamKesinti
        ' Net is DBNull whenever total pay is unknown. Kaydet then fails on CDec, so such rows
        ' cannot be saved.
        satir("NETODENECEK") = If(IsDBNull(satir("TOPLAMHAKEDIS")), DBNull.Value, CObj(CDec(satir("TOPLAMHAKEDIS")) - toplamKesinti))
        ' The difference against the payroll salary exists only when both the salary and the net
        ' are known.
        satir("FARK") = If(bordroVar AndAlso Not IsDBNull(satir("NETODENECEK")), CObj(CDec(satir("NETODENECEK")) - CDec(satir("BORDROMAAS"))), DBNull.Value)
    End Sub
    ''' <summary>
    ''' Builds an order-sensitive hash of the stored record so Kaydet can detect any change made
    ''' since the record was loaded.
    ''' </summary>
    Private Shared Function KayitImzasi(kayit As DataRow) As String
        Using ms As New MemoryStream
            ' leaveOpen keeps the stream readable after the writer is disposed and flushed.
            ' Length-prefixed strings and a null flag keep field boundaries unambiguous.
            Using yz As New BinaryWriter(ms, Encoding.UTF8, True)
                For Each alan In KayitAlanlari
                    Dim deger = kayit(alan)
                    yz.Write(alan)
                    yz.Write(Not IsDBNull(deger))
                    If IsDBNull(deger) Then Continue For
                    ' Dates hash by Ticks, and other values use invariant-culture text, so the
                    ' result does not depend on regional settings.
                    If TypeOf deger Is Date Then
                        yz.Write(CDate(deger).Ticks)
                    ElseIf TypeOf deger Is Decimal Then
                        yz.Write(CDec(deger).ToString("G29", CultureInfo.InvariantCulture))
                    Else
                        yz.Write(Convert.ToString(deger, CultureInfo.InvariantCulture))
                    End If
                Next
            End Using
            Using sha = SHA256.Create
                Return Convert.ToBase64String(sha.ComputeHash(ms.ToArray))
            End Using
        End Using
    End Function
    Private Shared Function AylikKayitOku(perId As Integer, ay As Date, cn As SqlConnection, tran As SqlTransaction) As DataTable
        ' Inside Kaydet's serializable transaction, UPDLOCK and HOLDLOCK keep the selected key
        ' range locked until commit. Without a transaction they last only for the statement.
        Using cmd As New SqlCommand("SELECT " & String.Join(",", KayitAlanlari) & " FROM " & Db() & "..TIK_PERPUANTAJAYLIK WITH(UPDLOCK,HOLDLOCK) WHERE AYPPERID=@per AND AYPDONEM=@ay", cn, tran)
            cmd.Parameters.Add("@per", SqlDbType.Int).Value = perId : cmd.Parameters.Add("@ay", SqlDbType.Date).Value = ay
            Try
                Dim dt As New DataTable
                Using da As New SqlDataAdapter(cmd)
                    da.Fill(dt)
                End Using
                Return dt
            Catch ex As SqlException When ex.Number = 207
                Throw New InvalidOperationException("Aylık puantaj alanları eksik. Database/TIK_PERPUANTAJAYLIK_EK_SAAT_ACIKLAMA_EKLE.sql ve önceki aylık puantaj alan betiklerini çalıştırınız.", ex)
            Catch ex As SqlException When ex.Number = 208
                Throw New InvalidOperationException("Aylık puantaj kurulumu eksik. Database/TIK_PUANTAJ_VARDIYA_KESINTI_Guncelle.sql betiğini çalıştırınız.", ex)
            End Try
        End Using
    End Function
    ''' <summary>
    ''' Copies stored manual amounts and audit columns into the row, records their signature, and
    ''' recomputes totals.
    ''' </summary>
    Private Shared Sub KayitliKesintiyiYukle(satir As DataRow, cn As SqlConnection, tran As SqlTransaction)
        Try
            Dim kayit = AylikKayitOku(CInt(satir("PERID")), CDate(satir("AY")), cn, tran)
            ' Only a single stored row is applied. With none, the defaults stay and KAYDEDILDI
            ' stays False.
            If kayit.Rows.Count = 1 Then
                For Each limit In {"KESINTI", "ICRA", "BES"}
                    satir(limit) = kayit.Rows(0)("AYP" & limit)
                Next
                satir("KAYITLIUCRETEESASSAAT") = kayit.Rows(0)("AYPUCRETEESASSAAT")
                satir("BORDROMAAS") = kayit.Rows(0)("AYPBORDROMAAS")
                satir("EKSAAT") = If(IsDBNull(kayit.Rows(0)("AYPEKSAAT")), 0D, kayit.Rows(0)("AYPEKSAAT"))
                satir("ACIKLAMA") = If(IsDBNull(kayit.Rows(0)("AYPACIKLAMA")), "", kayit.Rows(0)("AYPACIKLAMA"))
                satir("ILKKAYITTAR") = kayit.Rows(0)("AYPILKKAYITTAR") : satir("ILKKAYITKULKOD") = kayit.Rows(0)("AYPILKKAYITKULKOD")
                satir("SONKAYITTAR") = kayit.Rows(0)("AYPGUNCELTAR") : satir("SONKAYITKULKOD") = kayit.Rows(0)("AYPKULKOD")
                satir("KAYITIMZA") = KayitImzasi(kayit.Rows(0))
                satir("KAYDEDILDI") = True
            End If
            ' Runs even without a stored row, so totals always reflect the current manual columns.
            ManuelTutarlariHesapla(satir)
        Catch ex As SqlException When ex.Number = 208
            Throw New InvalidOperationException("Aylık puantaj kurulumu eksik. Database/TIK_PUANTAJ_VARDIYA_KESINTI_Guncelle.sql betiğini çalıştırınız.", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Hesaplanmış ayı tek işlem içinde kaydeder; manuel alan yetkileri burada da doğrulanır.
    ''' </summary>
    Friend Shared Function Kaydet(veri As DataSet, iptal As Threading.CancellationToken, ilerleme As IProgress(Of String)) As DataSet
        If veri Is Nothing OrElse veri.Tables("Aylik").Rows.Count = 0 Then Throw New InvalidOperationException("Önce aylık puantajı hesaplayınız.")
        Dim ay = CDate(veri.Tables("Aylik").Rows(0)("AY")).Date, bitis = ay.AddMonths(1).AddDays(-1)
        ' The month must be fully over; for example, March becomes savable on 1 April.
        If ay.Day <> 1 OrElse ay.AddMonths(1) > Date.Today Then Throw New InvalidOperationException("Aylık puantaj, ay tamamlandıktan sonra kaydedilebilir.")
        Dim kullaniciKod = If(KulKod, "").Trim
        ' The 50-character limit matches the NVarChar(50) @kul parameter.
        If kullaniciKod = "" OrElse kullaniciKod.Length > 50 Then Throw New InvalidOperationException("Kullanıcı oturumu geçersiz.")
        Dim yazmaYetkileri As New Dictionary(Of String, Boolean)(StringComparer.Ordinal)
        Using cn As New SqlConnection(Command.Connection.ConnectionString)
            cn.Open()
            Using cmd As New SqlCommand With {.Connection = cn}
                If Not KaydetmeYetkisi(True, cmd) Then Throw New UnauthorizedAccessException("Aylık puantaj kaydetme ve ücret görüntüleme yetkileri gerekir.")
                ' Field rights are resolved once before the transaction and reused for every row.
                For Each alan In {"KESINTI", "ICRA", "BES", "EKSAAT", "BORDROMAAS", "ACIKLAMA"}
                    yazmaYetkileri(alan) = ManuelAlanYetkisi(alan, False, cmd)
                Next
            End Using
            If cn.State <> ConnectionState.Open Then cn.Open()
            ' Serializable isolation plus the locked reads keep the checked records and sources
            ' stable until commit. Disposing without Commit rolls everything back.
            Using tran = cn.BeginTransaction(IsolationLevel.Serializable)
                For Each satir As DataRow In veri.Tables("Aylik").Rows
                    iptal.ThrowIfCancellationRequested()
                    ' A row is saved only if it belongs to the same month as the first row and
                    ' both its timesheet and its pay are ready.
                    If CDate(satir("AY")).Date <> ay OrElse Not CBool(satir("HAZIR")) OrElse Not CBool(satir("UCRETHAZIR")) Then Throw New InvalidOperationException(satir("PERSONEL").ToString & ": puantajda eksik gün veya kontrol var. Önce düzeltip yeniden hesaplayınız.")
                    ManuelTutarlariHesapla(satir)
                    If CDec(satir("NETODENECEK")) < 0D Then Throw New InvalidOperationException(satir("PERSONEL").ToString & ": kesinti toplamı hakedişi aşıyor.")
                    Dim perId = CInt(satir("PERID")), mevcut = AylikKayitOku(perId, ay, cn, tran), satirImzasi = If(IsDBNull(satir("KAYITIMZA")), Nothing, CStr(satir("KAYITIMZA")))
                    ' Fails when: there are duplicate stored rows; a row was loaded but is now
                    ' gone; a row was created since loading; or the stored row's hash differs from
                    ' the loaded one.
                    If mevcut.Rows.Count > 1 OrElse (mevcut.Rows.Count = 0 AndAlso satirImzasi IsNot Nothing) OrElse (mevcut.Rows.Count = 1 AndAlso (satirImzasi Is Nothing OrElse Not String.Equals(satirImzasi, KayitImzasi(mevcut.Rows(0)), StringComparison.Ordinal))) Then Throw New DBConcurrencyException("Aylık kayıt başka kullanıcı tarafından değiştirilmiş. Yeniden hesaplayınız.")
                    ' Compares the new values against the stored ones (or the defaults when none
                    ' exist). Only changed fields need rights.
                    ManuelDegisiklikleriDogrula(satir, If(mevcut.Rows.Count = 0, Nothing, mevcut.Rows(0)), yazmaYetkileri)
                    Dim kaynak = FrmInsanKaynaklari.AylikKaynakKilitle(perId, ay, bitis, cn, tran)
                    ' The source data is locked and hashed again. Any difference from the
                    ' calculation-time hash means the figures are stale.
                    If satir("KAYNAKIMZA").ToString <> kaynak.KaynakImza Then Throw New DBConcurrencyException(satir("PERSONEL").ToString & ": hareket, izin, vardiya, ücret veya puantaj kaydı değişmiş. Yeniden hesaplayınız.")
                    FrmInsanKaynaklari.AylikGunleriKaydet(perId, kaynak, cn, tran, kullaniciKod)
                    Using cmd As New SqlCommand With {.Connection = cn, .Transaction = tran}
                        Dim prm As SqlParameter
                        cmd.Parameters.Add("@per", SqlDbType.Int).Value = perId : cmd.Parameters.Add("@ay", SqlDbType.Date).Value = ay
                        For Each alan In {"KESINTI", "ICRA", "BES", "TOPLAMHAKEDIS", "NETODENECEK", "BORDROMAAS", "FARK", "EKSAAT", "EKSAATTUTAR"}
                            ' Money values go as decimal(18,2), matching the two-decimal checks in
                            ' ManuelTutarlariHesapla.
                            Dim param = cmd.Parameters.Add("@" & alan, SqlDbType.Decimal) : param.Precision = 18 : param.Scale = 2 : param.Value = satir(alan)
                        Next
                        ' Hours are rounded to 6 places to fit decimal(18,6).
                        prm = cmd.Parameters.Add("@UCRETEESASSAAT", SqlDbType.Decimal) : prm.Precision = 18 : prm.Scale = 6 : prm.Value = Decimal.Round(CDec(satir("UCRETEESASSAAT")), 6, MidpointRounding.AwayFromZero)
                        cmd.Parameters.Add("@kul", SqlDbType.NVarChar, 50).Value = kullaniciKod : cmd.Parameters.Add("@ACIKLAMA", SqlDbType.NVarChar, 1000).Value = satir("ACIKLAMA")
                        ' Insert when no stored row was found, otherwise update. The update also
                        ' stamps AYPGUNCELTAR, which changes the next signature.
                        If mevcut.Rows.Count = 0 Then cmd.CommandText = "INSERT INTO " & Db() & "..TIK_PERPUANTAJAYLIK(AYPPERID,AYPDONEM,AYPKESINTI,AYPICRA,AYPBES,AYPHAKEDIS,AYPNET,AYPUCRETEESASSAAT,AYPBORDROMAAS,AYPFARK,AYPEKSAAT,AYPEKSAATTUTAR,AYPACIKLAMA,AYPKULKOD,AYPILKKAYITKULKOD) VALUES(@per,@ay,@KESINTI,@ICRA,@BES,@TOPLAMHAKEDIS,@NETODENECEK,@UCRETEESASSAAT,@BORDROMAAS,@FARK,@EKSAAT,@EKSAATTUTAR,@ACIKLAMA,@kul,@kul)" Else cmd.CommandText = "UPDATE " & Db() & "..TIK_PERPUANTAJAYLIK SET AYPKESINTI=@KESINTI,AYPICRA=@ICRA,AYPBES=@BES,AYPHAKEDIS=@TOPLAMHAKEDIS,AYPNET=@NETODENECEK,AYPUCRETEESASSAAT=@UCRETEESASSAAT,AYPBORDROMAAS=@BORDROMAAS,AYPFARK=@FARK,AYPEKSAAT=@EKSAAT,AYPEKSAATTUTAR=@EKSAATTUTAR,AYPACIKLAMA=@ACIKLAMA,AYPKULKOD=@kul,AYPGUNCELTAR=GETDATE() WHERE AYPPERID=@per AND AYPDONEM=@ay"
                        ' Exactly one row must be affected; anything else aborts the whole
                        ' transaction.
                        If cmd.ExecuteNonQuery <> 1 Then Throw New DBConcurrencyException("Aylık puantaj kaydedilemedi.")
                    End Using
                    ' Reloads the saved record and source hash so both signatures match the new
                    ' state, letting the same DataSet be saved again without recalculating.
                    KayitliKesintiyiYukle(satir, cn, tran) : satir("KAYNAKIMZA") = FrmInsanKaynaklari.AylikKaynakKilitle(perId, ay, bitis, cn, tran).KaynakImza
                    If ilerleme IsNot Nothing Then ilerleme.Report(satir("PERSONEL").ToString & " kaydediliyor...")
                Next
                ' Commit happens only after every row passed; a late cancellation rolls back all
                ' rows.
                iptal.ThrowIfCancellationRequested() : tran.Commit()
            End Using
        End Using
        Return veri
    End Function
    ''' <summary>
    ''' Manuel alanlarda yapılan değişikliklerin işlem içi son yetki denetimi.
    ''' </summary>
    Friend Shared Sub ManuelDegisiklikleriDogrula(satir As DataRow, mevcut As DataRow, yetkiler As IDictionary(Of String, Boolean))
        For Each alan In {"KESINTI", "ICRA", "BES", "EKSAAT", "BORDROMAAS", "ACIKLAMA"}
            ' With no stored row, the baseline is an empty comment, a DBNull payroll salary and
            ' zero for the numeric fields.
            Dim kayitDegeri = If(mevcut Is Nothing, If(alan = "ACIKLAMA", CObj(""), If(alan = "BORDROMAAS", CObj(DBNull.Value), CObj(0D))), mevcut("AYP" & alan))
            Dim eskiDegeri = kayitDegeri
            Dim yeniDegeri = satir(alan)
            ' The comment is compared ordinally as text. Numbers are compared as decimals, so 100
            ' equals 100.00, and two DBNull values count as equal.
            Dim ayni = If(alan = "ACIKLAMA", String.Equals(Convert.ToString(eskiDegeri), Convert.ToString(yeniDegeri), StringComparison.Ordinal), If(Not IsDBNull(eskiDegeri) AndAlso Not IsDBNull(yeniDegeri), CDec(eskiDegeri) = CDec(yeniDegeri), IsDBNull(eskiDegeri) AndAlso IsDBNull(yeniDegeri)))
            ' A changed field needs a True entry in the rights map; a missing key is treated as no
            ' right.
            If Not ayni AndAlso (Not yetkiler.ContainsKey(alan) OrElse Not yetkiler(alan)) Then Throw New UnauthorizedAccessException(alan & " alanını değiştirme yetkiniz bulunmuyor.")
        Next
    End Sub
End Class

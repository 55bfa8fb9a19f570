' Holds the rules and database work behind an expense request form: it validates request input,
' computes travel days and allowance totals, and moves a request through pending, approved,
' rejected and paid states. The three write methods (save, decision, payment) follow one pattern.
' Each checks permissions, reopens the shared Baglan connection and starts a transaction. It then
' locks the request row with TalebiKilitle and compares its version bytes, writes the change,
' appends a history row through HareketEkle and commits. Any exception before Commit leaves the
' transaction to be rolled back when it is disposed, and Baglan is closed in every case. Listing
' uses its own connection and the shared select query, and the load handler fills lookups before
' opening a new or existing request.
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Yetki

Partial Public Class FrmMasrafTalep
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Maps each status to its display text. An undefined status value throws rather than showing a
    ''' blank, so TalepListesiGetir fails on a row whose MTDURUM has no enum member.
    ''' </summary>
    Friend Shared Function DurumAdi(value As MasrafTalepDurum) As String
        Select Case value
            Case MasrafTalepDurum.Bekliyor
                Return "Bekliyor"
            Case MasrafTalepDurum.Onaylandi
                Return "Onaylandı"
            Case MasrafTalepDurum.Reddedildi
                Return "Reddedildi"
            Case MasrafTalepDurum.Odendi
                Return "Ödendi"
            Case MasrafTalepDurum.KismenOdendi
                Return "Kısmen Ödendi"
            Case Else
                Throw New ArgumentOutOfRangeException(NameOf(value))
        End Select
    End Function

    ''' <summary>
    ''' Background colour per status. Unlike DurumAdi, an unknown value falls back to white instead
    ''' of throwing.
    ''' </summary>
    Friend Shared Function DurumRengi(value As MasrafTalepDurum) As Color
        Select Case value
            Case MasrafTalepDurum.Bekliyor
                Return Color.FromArgb(255, 244, 185)
            Case MasrafTalepDurum.Onaylandi
                Return Color.FromArgb(211, 242, 217)
            Case MasrafTalepDurum.Reddedildi
                Return Color.FromArgb(255, 216, 216)
            Case MasrafTalepDurum.Odendi
                Return Color.FromArgb(211, 231, 251)
            Case MasrafTalepDurum.KismenOdendi
                Return Color.FromArgb(255, 226, 190)
            Case Else
                Return Color.White
        End Select
    End Function

    ''' <summary>
    ''' Counts calendar days inclusively, ignoring time of day. A trip leaving on the 3rd and
    ''' returning on the 5th gives 2 + 1 = 3 days, and a same-day return gives 1. A return before
    ''' departure throws.
    ''' </summary>
    Friend Shared Function GunHesapla(gidis As Date, donus As Date) As Integer
        If donus.Date < gidis.Date Then Throw New ArgumentException("Dönüş tarihi gidiş tarihinden önce olamaz.")
        Return (donus.Date - gidis.Date).Days + 1
    End Function

    ''' <summary>
    ''' Returns the value unchanged so calls can be nested or assigned. It rejects negatives, zero
    ''' unless sifirOlabilir is set, and anything above the largest amount with sixteen integer
    ''' digits and two decimals. It also rejects amounts with more than two decimals: 12.345 rounds
    ''' to 12.34, which differs, so it fails, while 12.30 passes.
    ''' </summary>
    Private Shared Function ParaDogrula(value As Decimal, alan As String, Optional sifirOlabilir As Boolean = False) As Decimal
        If value < 0D OrElse (value = 0D AndAlso Not sifirOlabilir) OrElse value > 9999999999999999.99D OrElse Decimal.Round(value, 2) <> value Then Throw New ArgumentException($"{alan} pozitif, en fazla iki ondalık basamaklı bir tutar olmalıdır.")
        Return value
    End Function

    ''' <summary>
    ''' Validates and also normalizes the object in place: text fields become trimmed non-null
    ''' strings, and Gun, GunlukTutar and Tutar are rewritten. Callers must therefore run it before
    ''' reading those fields for storage. Id 0 is a new request and AmirId 0 means no manager;
    ''' negative values are rejected.
    ''' </summary>
    Friend Shared Sub TalepDogrula(b As MasrafTalepBilgisi)
        If b Is Nothing OrElse b.Id < 0 OrElse b.PersonelId <= 0 OrElse b.TurId <= 0 OrElse b.AmirId < 0 Then Throw New ArgumentException("Personel ve talep türünü seçiniz.")
        ' Keeps the date inside the SQL datetime range so the parameter does not fail at the
        ' server.
        If b.Tarih < SqlDateTime.MinValue.Value OrElse b.Tarih > SqlDateTime.MaxValue.Value Then Throw New ArgumentException("Geçerli talep tarihi giriniz.")
        b.Neden = If(b.Neden, "").Trim() : b.Sehir = If(b.Sehir, "").Trim() : b.Notlar = If(b.Notlar, "").Trim()
        If b.Neden = "" OrElse b.Neden.Length > 500 Then Throw New ArgumentException("Talep nedenini giriniz (en fazla 500 karakter).")
        If b.Sehir.Length > 150 OrElse b.Notlar.Length > 2000 Then Throw New ArgumentException("Şehir veya not alanının uzunluğunu kontrol ediniz.")
        ' Requires an exact, case-sensitive match against the four codes, so "tl" is rejected.
        If Not {"TL", "USD", "EUR", "GBP"}.Contains(b.ParaBirimi) Then Throw New ArgumentException("Para birimini seçiniz.")
        ' Date order is enforced whenever both dates are present, even on requests that are not
        ' allowance-based; the returned day count is discarded here.
        If b.Gidis IsNot Nothing AndAlso b.Donus IsNot Nothing Then GunHesapla(b.Gidis.Value, b.Donus.Value)
        If b.Harcirah Then
            If b.Gidis Is Nothing OrElse b.Donus Is Nothing OrElse b.Sehir = "" Then Throw New ArgumentException("Harcırah için şehir, gidiş ve dönüş tarihlerini giriniz.")
            ' The total is derived, not taken from input: a daily rate of 250.50 over 3 days gives
            ' 751.50. The daily rate is validated first, then the product is checked again so a
            ' valid rate times many days cannot exceed the amount limit.
            b.Gun = GunHesapla(b.Gidis.Value, b.Donus.Value) : b.Tutar = ParaDogrula(ParaDogrula(b.GunlukTutar, "Günlük tutar") * b.Gun, "Talep tutarı")
        Else
            ' Non-allowance requests keep their entered total and have the day and daily fields
            ' zeroed, so stale allowance values are not stored.
            b.Gun = 0 : b.GunlukTutar = 0D : ParaDogrula(b.Tutar, "Talep tutarı")
        End If
    End Sub

    ''' <summary>
    ''' Decides the status after a new payment. With a total of 1000 and 400 already paid, a payment
    ''' of 600 gives Odendi, 300 gives KismenOdendi, and 700 throws showing the remaining 600.00.
    ''' toplamOdenen may be zero, but the request total and the new payment must be positive.
    ''' </summary>
    Friend Shared Function OdemeSonrasiDurum(talepTutari As Decimal, toplamOdenen As Decimal, yeniOdeme As Decimal) As MasrafTalepDurum
        ParaDogrula(talepTutari, "Talep tutarı") : ParaDogrula(toplamOdenen, "Toplam ödenen", True) : ParaDogrula(yeniOdeme, "Ödeme tutarı")
        If toplamOdenen >= talepTutari Then Throw New InvalidOperationException("Talebin ödemesi zaten tamamlanmış.")
        If yeniOdeme > talepTutari - toplamOdenen Then Throw New ArgumentException("Ödeme kalan tutarı aşamaz. Kalan: " & (talepTutari - toplamOdenen).ToString("n2"))
        Return If(toplamOdenen + yeniOdeme = talepTutari, MasrafTalepDurum.Odendi, MasrafTalepDurum.KismenOdendi)
    End Function

    ''' <summary>
    ''' Compares row version values byte by byte. A null or empty array never matches, so a caller
    ''' without a version read earlier cannot pass TalebiKilitle.
    ''' </summary>
    Friend Shared Function AyniSurum(a As Byte(), b As Byte()) As Boolean
        If a Is Nothing OrElse b Is Nothing OrElse a.Length <> b.Length OrElse a.Length = 0 Then Return False
        For i = 0 To a.Length - 1
            If a(i) <> b(i) Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' Fill opens and closes the command's connection itself only when it was closed. Inside the
    ''' write methods the connection is already open in a transaction, so it stays open.
    ''' </summary>
    Private Shared Function TabloOku(komut As SqlCommand) As DataTable
        Dim tablo As New DataTable()
        Using da As New SqlDataAdapter(komut) : da.Fill(tablo) : End Using
        Return tablo
    End Function

    Private Shared Function ErisimKosulu(komut As SqlCommand, denetim As Controls) As String
        If denetim.Personel(Personel.TalepleriGorebilsin, False) Then Return ""
        komut.Parameters.AddWithValue("@pERISIMKUL", Kullanici())
        Return " AND T.MTOLUSTURAN COLLATE DATABASE_DEFAULT=@pERISIMKUL COLLATE DATABASE_DEFAULT"
    End Function

    ''' <summary>
    ''' Reads the request inside the caller's transaction with UPDLOCK and HOLDLOCK, so the lock
    ''' lasts until commit or rollback and a second writer on the same request waits. The checks
    ''' below therefore see a state nobody else can change before this transaction ends. They run in
    ''' order: existence, access, version, then status validity.
    ''' </summary>
    Private Shared Function TalebiKilitle(komut As SqlCommand, id As Integer, surum As Byte(), denetim As Controls) As DataRow
        komut.Parameters.Clear()
        komut.CommandText = "SELECT * FROM " & IkDb & "..TIK_PERMASRAFTALEP WITH(UPDLOCK,HOLDLOCK) WHERE MTID=@pID"
        komut.Parameters.AddWithValue("@pID", id)
        Dim t = TabloOku(komut)
        If t.Rows.Count <> 1 Then Throw New InvalidOperationException("Masraf talebi bulunamadı.")
        Dim r = t.Rows(0)
        ' Users without the see-all permission may only touch requests they created. The
        ' comparison trims the stored code and ignores case.
        If Not denetim.Personel(Personel.TalepleriGorebilsin, False) AndAlso Not String.Equals(r("MTOLUSTURAN").ToString().Trim(), Kullanici(), StringComparison.OrdinalIgnoreCase) Then Throw New UnauthorizedAccessException("Bu talebe erişim yetkiniz bulunmuyor.")
        ' The version passed in is the one the caller loaded. Any difference means the row changed
        ' since then, and the caller must reload.
        If Not AyniSurum(CType(r("MTSURUM"), Byte()), surum) Then Throw New DBConcurrencyException("Talep başka bir kullanıcı tarafından değiştirildi. Talebi listeden yeniden açınız.")
        If Not [Enum].IsDefined(GetType(MasrafTalepDurum), CInt(r("MTDURUM"))) Then Throw New InvalidOperationException("Talep durumu geçersiz.")
        Return r
    End Function

    ''' <summary>
    ''' Appends one history row using the caller's command, so it belongs to the same transaction
    ''' and disappears with a rollback. odeme is non-zero only when a payment amount is passed.
    ''' </summary>
    Private Shared Sub HareketEkle(komut As SqlCommand, id As Integer, islem As MasrafTalepIslem, durum As MasrafTalepDurum, aciklama As String, kullaniciKodu As String, Optional odeme As Decimal = 0D)
        komut.Parameters.Clear()
        komut.CommandText = "INSERT INTO " & IkDb & "..TIK_PERMASRAFTALEPAKT(MTATALEPID,MTAISLEM,MTADURUM,MTAKULKOD,MTAACIKLAMA,MTAODENENTUTAR)
VALUES(@pID,@pISLEM,@pDURUM,@pKULKOD,@pACIKLAMA,@pODEME)"
        komut.Parameters.AddWithValue("@pID", id)
        komut.Parameters.AddWithValue("@pISLEM", CInt(islem))
        komut.Parameters.AddWithValue("@pDURUM", CInt(durum))
        komut.Parameters.AddWithValue("@pKULKOD", kullaniciKodu)
        komut.Parameters.AddWithValue("@pACIKLAMA", If(aciklama, "").Trim())
        komut.Parameters.AddWithValue("@pODEME", odeme)
        If komut.ExecuteNonQuery() <> 1 Then Throw New InvalidOperationException("Talep hareketi kaydedilemedi.")
    End Sub

    ''' <summary>
    ''' Requires exactly one matching personnel row. HOLDLOCK keeps it locked until the transaction
    ''' ends, so it cannot be removed before the request referencing it is committed.
    ''' </summary>
    Private Shared Sub PersoneliDogrula(komut As SqlCommand, id As Integer)
        komut.Parameters.Clear()
        komut.CommandText = "SELECT COUNT(*) FROM " & IkDb & "..TIK_PERSONEL WITH(HOLDLOCK) WHERE PERID=@pPERID"
        komut.Parameters.AddWithValue("@pPERID", id)
        If CInt(komut.ExecuteScalar()) <> 1 Then Throw New InvalidOperationException("Seçilen personel bulunamadı.")
    End Sub

    ''' <summary>
    ''' Inserts a new request when b.Id is 0, or updates a pending one otherwise, and returns the
    ''' request id. It requires both the create and manage permissions, plus add or edit permission
    ''' depending on the Id.
    ''' </summary>
    Friend Function TalepKaydet(b As MasrafTalepBilgisi) As Integer
        Dim kullaniciKodu = Kullanici()
        If b Is Nothing Then Throw New ArgumentNullException(NameOf(b))
        If Not (Yetki.Personel(Personel.TalepOlusturabilsin, False) AndAlso Yetki.Personel(Personel.TalepleriYonetebilsin, False)) OrElse Not Yetki.Personel(If(b.Id = 0, Personel.TalepEkleyebilsin, Personel.TalepDuzenleyebilsin), False) Then Throw New UnauthorizedAccessException("Masraf talebi kaydetme yetkiniz bulunmuyor.")
        ' Baglan is shared by the form, so it is closed first and the transaction starts from a
        ' known state.
        If Baglan.State <> ConnectionState.Closed Then Baglan.Close()
        Baglan.Open()
        Try
            Using tr = Baglan.BeginTransaction()
                Dim komut As New SqlCommand With {.Connection = Baglan, .Transaction = tr}
                Using komut
                    ' Editing locks the row first. The personnel can change only with the extra
                    ' permission, and only Bekliyor requests are editable.
                    If b.Id > 0 Then
                        Dim mevcut = TalebiKilitle(komut, b.Id, b.Surum, Yetki)
                        If CInt(mevcut("MTPERID")) <> b.PersonelId AndAlso Not Yetki.Personel(Personel.TalepPersonelDegistirebilsin, False) Then Throw New UnauthorizedAccessException("Talebin personelini değiştirme yetkiniz bulunmuyor.")
                        If CInt(mevcut("MTDURUM")) <> CInt(MasrafTalepDurum.Bekliyor) Then Throw New InvalidOperationException("Yalnızca bekleyen talep değiştirilebilir.")
                    End If
                    PersoneliDogrula(komut, b.PersonelId)
                    If b.AmirId > 0 Then PersoneliDogrula(komut, b.AmirId)
                    komut.Parameters.Clear()
                    ' The allowance flag comes from the request type in the database, overriding
                    ' whatever b carried, and only active types return a row. This must happen
                    ' before TalepDogrula because the flag decides how Tutar is computed.
                    komut.CommandText = "SELECT MTTURHARCIRAH FROM " & IkDb & "..TIK_PERMASRAFTALEPTUR WITH(HOLDLOCK) WHERE MTTURID=@pTURID AND MTTURAKTIF=1"
                    komut.Parameters.AddWithValue("@pTURID", b.TurId)
                    Dim harc = komut.ExecuteScalar()
                    If harc Is Nothing OrElse IsDBNull(harc) Then Throw New ArgumentException("Aktif bir talep türü seçiniz.")
                    b.Harcirah = CBool(harc)
                    TalepDogrula(b)

                    komut.Parameters.Clear()
                    ' The insert returns the new identity in the same batch. The update also
                    ' requires MTDURUM to still be Bekliyor, a second guard besides the lock.
                    ' @pDURUM serves both: it is the new row's status and the update's condition.
                    If b.Id = 0 Then
                        komut.CommandText = "INSERT INTO " & IkDb & "..TIK_PERMASRAFTALEP
(MTPERID,MTTURID,MTTARIH,MTNEDEN,MTSEHIR,MTGIDISTAR,MTDONUSTAR,MTGUN,MTGUNLUKTUTAR,MTTUTAR,MTPARABIRIMI,MTAMIRID,MTNOT,MTDURUM,MTOLUSTURAN,MTGUNCELLEYEN)
VALUES(@pPERID,@pTURID,@pTARIH,@pNEDEN,@pSEHIR,@pGIDIS,@pDONUS,@pGUN,@pGUNLUK,@pTUTAR,@pPARA,@pAMIR,@pNOT,@pDURUM,@pKULKOD,@pKULKOD);
SELECT CAST(SCOPE_IDENTITY() AS int)"
                    Else
                        komut.CommandText = "UPDATE " & IkDb & "..TIK_PERMASRAFTALEP SET MTPERID=@pPERID,MTTURID=@pTURID,MTTARIH=@pTARIH,
MTNEDEN=@pNEDEN,MTSEHIR=@pSEHIR,MTGIDISTAR=@pGIDIS,MTDONUSTAR=@pDONUS,
MTGUN=@pGUN,MTGUNLUKTUTAR=@pGUNLUK,MTTUTAR=@pTUTAR,MTPARABIRIMI=@pPARA,MTAMIRID=@pAMIR,MTNOT=@pNOT,
MTGUNCELLEYEN=@pKULKOD,MTGUNCELTAR=GETDATE() WHERE MTID=@pID AND MTDURUM=@pDURUM"
                        komut.Parameters.AddWithValue("@pID", b.Id)
                    End If
                    komut.Parameters.AddWithValue("@pPERID", b.PersonelId)
                    komut.Parameters.AddWithValue("@pTURID", b.TurId)
                    komut.Parameters.AddWithValue("@pTARIH", b.Tarih)
                    komut.Parameters.AddWithValue("@pNEDEN", b.Neden)
                    komut.Parameters.AddWithValue("@pSEHIR", b.Sehir)
                    ' Only the date part of travel dates is stored. Missing dates, and AmirId 0
                    ' below, become NULL.
                    komut.Parameters.AddWithValue("@pGIDIS", If(b.Gidis IsNot Nothing, CObj(b.Gidis.Value.Date), DBNull.Value))
                    komut.Parameters.AddWithValue("@pDONUS", If(b.Donus IsNot Nothing, CObj(b.Donus.Value.Date), DBNull.Value))
                    komut.Parameters.AddWithValue("@pGUN", b.Gun)
                    komut.Parameters.AddWithValue("@pGUNLUK", b.GunlukTutar)
                    komut.Parameters.AddWithValue("@pTUTAR", b.Tutar)
                    komut.Parameters.AddWithValue("@pPARA", b.ParaBirimi)
                    komut.Parameters.AddWithValue("@pAMIR", If(b.AmirId > 0, CObj(b.AmirId), DBNull.Value))
                    komut.Parameters.AddWithValue("@pNOT", b.Notlar)
                    komut.Parameters.AddWithValue("@pDURUM", CInt(MasrafTalepDurum.Bekliyor))
                    komut.Parameters.AddWithValue("@pKULKOD", kullaniciKodu)
                    Dim kayitId = b.Id
                    If kayitId = 0 Then
                        ' A new request takes its id from the SCOPE_IDENTITY value, and the
                        ' history row below uses it.
                        kayitId = CInt(komut.ExecuteScalar())
                    Else
                        ' Zero rows means the request is no longer pending; the exception rolls
                        ' back everything.
                        If komut.ExecuteNonQuery() <> 1 Then Throw New DBConcurrencyException("Bekleyen talep bulunamadı.")
                    End If
                    ' The history row is written before commit, so the request and its history are
                    ' saved together or not at all.
                    HareketEkle(komut, kayitId, If(b.Id = 0, MasrafTalepIslem.Olusturma, MasrafTalepIslem.Guncelleme), MasrafTalepDurum.Bekliyor, "", kullaniciKodu)
                    tr.Commit()
                    Return kayitId
                End Using
            End Using
        Finally
            Baglan.Close()
        End Try
    End Function

    ''' <summary>
    ''' Records an approval or rejection of a pending request. A rejection needs a reason of 1 to
    ''' 1000 characters after trimming; on approval any reason is ignored and an empty string is
    ''' stored.
    ''' </summary>
    Friend Sub KararKaydet(id As Integer, surum As Byte(), onay As Boolean, ret As String)
        Dim kullaniciKodu = Kullanici()
        If Not (Yetki.Personel(Personel.TalepOlusturabilsin, False) AndAlso Yetki.Personel(Personel.TalepleriYonetebilsin, False)) OrElse Not Yetki.Personel(If(onay, Personel.TalepOnaylayabilsin, Personel.TalepReddedebilsin), False) Then Throw New UnauthorizedAccessException("Bu karar işlemi için yetkiniz bulunmuyor.")
        ret = If(ret, "").Trim()
        If Not onay AndAlso (ret = "" OrElse ret.Length > 1000) Then Throw New ArgumentException("Ret gerekçesini giriniz (en fazla 1000 karakter).")
        If Baglan.State <> ConnectionState.Closed Then Baglan.Close()
        Baglan.Open()
        Try
            Using tr = Baglan.BeginTransaction()
                Dim komut As New SqlCommand With {.Connection = Baglan, .Transaction = tr}
                Using komut
                    Dim mevcut = TalebiKilitle(komut, id, surum, Yetki)
                    ' Only Bekliyor can be decided, so an already decided request cannot be
                    ' decided again.
                    If CInt(mevcut("MTDURUM")) <> CInt(MasrafTalepDurum.Bekliyor) Then Throw New InvalidOperationException("Yalnızca bekleyen talep onaylanabilir veya reddedilebilir.")
                    Dim yeni = If(onay, MasrafTalepDurum.Onaylandi, MasrafTalepDurum.Reddedildi)
                    komut.Parameters.Clear()
                    ' The status, reason and updater columns are always written. The approver or
                    ' rejecter columns are chosen by onay, so an approval leaves the reject
                    ' columns untouched.
                    komut.CommandText = "UPDATE " & IkDb & "..TIK_PERMASRAFTALEP SET MTDURUM=@pDURUM,MTRETSEBEP=@pRET,MTGUNCELLEYEN=@pKULKOD,MTGUNCELTAR=GETDATE()," &
                        If(onay, "MTONAYLAYAN=@pKULKOD,MTONAYTAR=GETDATE()", "MTREDDEDEN=@pKULKOD,MTRETTAR=GETDATE()") & " WHERE MTID=@pID"
                    komut.Parameters.AddWithValue("@pID", id)
                    komut.Parameters.AddWithValue("@pDURUM", CInt(yeni))
                    komut.Parameters.AddWithValue("@pRET", If(onay, "", ret))
                    komut.Parameters.AddWithValue("@pKULKOD", kullaniciKodu)
                    If komut.ExecuteNonQuery() <> 1 Then Throw New DBConcurrencyException("Talep kararı kaydedilemedi.")
                    HareketEkle(komut, id, If(onay, MasrafTalepIslem.Onay, MasrafTalepIslem.Ret), yeni, If(onay, "", ret), kullaniciKodu)
                    tr.Commit()
                End Using
            End Using
        Finally
            Baglan.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Records one payment against an approved or partly paid request, then updates the request's
    ''' status and running paid total.
    ''' </summary>
    Friend Sub OdemeKaydet(id As Integer, surum As Byte(), tarih As Date, tutar As Decimal, aciklama As String)
        Dim kullaniciKodu = Kullanici()
        If Not (Yetki.Personel(Personel.TalepOlusturabilsin, False) AndAlso Yetki.Personel(Personel.TalepleriYonetebilsin, False)) OrElse Not Yetki.Personel(Personel.TalepOdemeKaydedebilsin, False) Then Throw New UnauthorizedAccessException("Ödeme ekleme yetkiniz bulunmuyor.")
        aciklama = If(aciklama, "").Trim()
        If aciklama.Length > 1000 Then Throw New ArgumentException("Ödeme açıklaması en fazla 1000 karakter olabilir.")
        ' Uses the same SQL datetime range check as the request date.
        If tarih < SqlDateTime.MinValue.Value OrElse tarih > SqlDateTime.MaxValue.Value Then Throw New ArgumentException("Geçerli ödeme tarihi giriniz.")
        If Baglan.State <> ConnectionState.Closed Then Baglan.Close()
        Baglan.Open()
        Try
            Using tr = Baglan.BeginTransaction()
                Dim komut As New SqlCommand With {.Connection = Baglan, .Transaction = tr}
                Using komut
                    Dim mevcut = TalebiKilitle(komut, id, surum, Yetki)
                    Dim durum = CType(CInt(mevcut("MTDURUM")), MasrafTalepDurum)
                    ' Pending, rejected and fully paid requests cannot take payments.
                    If durum <> MasrafTalepDurum.Onaylandi AndAlso durum <> MasrafTalepDurum.KismenOdendi Then Throw New InvalidOperationException("Ödeme için onaylanmış ve ödemesi tamamlanmamış bir talep açınız.")
                    komut.Parameters.Clear()
                    ' The total paid is recomputed from the payment rows rather than read from the
                    ' request. ISNULL makes a request with no payments yet count as 0, which
                    ' OdemeSonrasiDurum accepts. HOLDLOCK keeps another payment for this request
                    ' from being inserted before commit.
                    komut.CommandText = "SELECT ISNULL(SUM(MTOTUTAR),0) FROM " & IkDb & "..TIK_PERMASRAFTALEPODEME WITH(HOLDLOCK) WHERE MTOTALEPID=@pID"
                    komut.Parameters.AddWithValue("@pID", id)
                    Dim toplamOdenen = CDec(komut.ExecuteScalar())
                    ' An overpayment or an already completed request throws here, before any row
                    ' is inserted.
                    Dim yeniDurum = OdemeSonrasiDurum(CDec(mevcut("MTTUTAR")), toplamOdenen, tutar)
                    komut.Parameters.Clear()
                    komut.CommandText = "INSERT INTO " & IkDb & "..TIK_PERMASRAFTALEPODEME(MTOTALEPID,MTOTARIH,MTOTUTAR,MTOACIKLAMA,MTOKULKOD) VALUES(@pID,@pTARIH,@pTUTAR,@pACIKLAMA,@pKULKOD)"
                    komut.Parameters.AddWithValue("@pID", id)
                    komut.Parameters.AddWithValue("@pTARIH", tarih)
                    komut.Parameters.AddWithValue("@pTUTAR", tutar)
                    komut.Parameters.AddWithValue("@pACIKLAMA", aciklama)
                    komut.Parameters.AddWithValue("@pKULKOD", kullaniciKodu)
                    If komut.ExecuteNonQuery() <> 1 Then Throw New InvalidOperationException("Ödeme kaydedilemedi.")

                    komut.Parameters.Clear()
                    ' MTODENENTUTAR becomes the new cumulative total. The payment date, note and
                    ' user overwrite the previous payment's values, so the request row shows only
                    ' the latest payment's details.
                    komut.CommandText = "UPDATE " & IkDb & "..TIK_PERMASRAFTALEP SET MTDURUM=@pDURUM,MTODENENTUTAR=@pTOPLAM,MTODENMETAR=@pTARIH,
MTODENMEACIK=@pACIKLAMA,MTODENMEYAPAN=@pKULKOD,MTGUNCELLEYEN=@pKULKOD,MTGUNCELTAR=GETDATE() WHERE MTID=@pID"
                    komut.Parameters.AddWithValue("@pID", id)
                    komut.Parameters.AddWithValue("@pDURUM", CInt(yeniDurum))
                    komut.Parameters.AddWithValue("@pTOPLAM", toplamOdenen + tutar)
                    komut.Parameters.AddWithValue("@pTARIH", tarih)
                    komut.Parameters.AddWithValue("@pACIKLAMA", aciklama)
                    komut.Parameters.AddWithValue("@pKULKOD", kullaniciKodu)
                    If komut.ExecuteNonQuery() <> 1 Then Throw New DBConcurrencyException("Talebin ödeme durumu güncellenemedi.")
                    ' The history row records the amount of this payment, not the running total.
                    HareketEkle(komut, id, MasrafTalepIslem.Odeme, yeniDurum, aciklama, kullaniciKodu, tutar)
                    tr.Commit()
                End Using
            End Using
        Finally
            Baglan.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Base select for lists, without a WHERE so callers append conditions. LEFT JOINs keep
    ''' requests whose type, person or department row is absent. Each user column shows the name
    ''' from the master database, falling back to the stored code when the name is missing or blank.
    ''' COLLATE DATABASE_DEFAULT lets the two databases' columns be compared and combined.
    ''' </summary>
    Private Shared Function TalepSecimSorgusu() As String
        Return "SELECT T.*,TU.MTTURADI,TU.MTTURHARCIRAH,
LTRIM(RTRIM(ISNULL(P.PERADI,'')+' '+ISNULL(P.PERSOYAD,''))) AS PERSONEL,D.TANDEPACIK AS DEPARTMAN,
COALESCE(NULLIF(LTRIM(RTRIM(UO.KULADI)) COLLATE DATABASE_DEFAULT,N''),T.MTOLUSTURAN COLLATE DATABASE_DEFAULT) AS OLUSTURAN,
COALESCE(NULLIF(LTRIM(RTRIM(UA.KULADI)) COLLATE DATABASE_DEFAULT,N''),T.MTONAYLAYAN COLLATE DATABASE_DEFAULT) AS ONAYLAYAN,
COALESCE(NULLIF(LTRIM(RTRIM(UR.KULADI)) COLLATE DATABASE_DEFAULT,N''),T.MTREDDEDEN COLLATE DATABASE_DEFAULT) AS REDDEDEN
FROM " & IkDb & "..TIK_PERMASRAFTALEP T
LEFT JOIN " & IkDb & "..TIK_PERMASRAFTALEPTUR TU ON TU.MTTURID=T.MTTURID
LEFT JOIN " & IkDb & "..TIK_PERSONEL P ON P.PERID=T.MTPERID
LEFT JOIN " & IkDb & "..TIK_TANDEPARTMAN D ON D.TANDEPID=P.PERDEPARTMAN
LEFT JOIN " & MasterDb & "..TKULDETAY UO ON UO.KULKOD COLLATE DATABASE_DEFAULT=T.MTOLUSTURAN COLLATE DATABASE_DEFAULT
LEFT JOIN " & MasterDb & "..TKULDETAY UA ON UA.KULKOD COLLATE DATABASE_DEFAULT=T.MTONAYLAYAN COLLATE DATABASE_DEFAULT
LEFT JOIN " & MasterDb & "..TKULDETAY UR ON UR.KULKOD COLLATE DATABASE_DEFAULT=T.MTREDDEDEN COLLATE DATABASE_DEFAULT"
    End Function

    ''' <summary>
    ''' -1 lists every status; any other value must be a defined status. Being Shared, it builds its
    ''' own Controls checker instead of using the form's Yetki. It opens a separate connection from
    ''' Command's connection string, so it never touches the form's Baglan.
    ''' </summary>
    Friend Shared Function TalepListesiGetir(Optional durumKodu As Integer = -1) As DataTable
        If durumKodu <> -1 AndAlso Not [Enum].IsDefined(GetType(MasrafTalepDurum), durumKodu) Then Throw New ArgumentOutOfRangeException(NameOf(durumKodu))
        Kullanici()
        Dim denetim As New Controls(KulInfo.KULYETKIKOD, Command)
        If Not denetim.Personel(Personel.TalepOlusturabilsin, False) OrElse Not denetim.Personel(Personel.TalepListesiniGorebilsin, False) Then Throw New UnauthorizedAccessException("Masraf talep listesi için yetkiniz bulunmuyor.")
        Using listeBaglanti As New SqlConnection(Command.Connection.ConnectionString)
            listeBaglanti.Open()
            Dim komut As New SqlCommand With {.Connection = listeBaglanti}
            Using komut
                ' The status filter puts the -1 case into SQL so one parameter serves both cases.
                ' The access filter is appended before ORDER BY.
                komut.CommandText = TalepSecimSorgusu() & " WHERE (@pDURUM=-1 OR T.MTDURUM=@pDURUM)" & ErisimKosulu(komut, denetim) & " ORDER BY T.MTID DESC"
                komut.Parameters.AddWithValue("@pDURUM", durumKodu)
                Dim tablo = TabloOku(komut)
                ' Adds two computed columns for the grid, the status text and the remaining
                ' amount: a total of 1000 with 400 paid gives 600.
                tablo.Columns.Add("DURUM", GetType(String)) : tablo.Columns.Add("KALANTUTAR", GetType(Decimal))
                For Each r As DataRow In tablo.Rows
                    r("DURUM") = DurumAdi(CType(CInt(r("MTDURUM")), MasrafTalepDurum))
                    r("KALANTUTAR") = CDec(r("MTTUTAR")) - CDec(r("MTODENENTUTAR"))
                Next
                Return tablo
            End Using
        End Using
    End Function

    ''' <summary>
    ''' If the user lacks create or manage permission, or add permission for a new request, the form
    ''' closes immediately.
    ''' </summary>
    Private Sub FrmMasrafTalep_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not Yetki.Personel(Personel.TalepOlusturabilsin, True) OrElse Not Yetki.Personel(Personel.TalepleriYonetebilsin, True) OrElse (TalepId = 0 AndAlso Not Yetki.Personel(Personel.TalepEkleyebilsin, True)) Then Close() : Exit Sub
        Try
            ' Yukleniyor stays true while lookups and the request load and is cleared in Finally.
            ' VeriHazir is set only after the lookup lists and grid layouts are ready, and is
            ' reset on any load error.
            Yukleniyor = True
            Kullanici()
            SemayiKontrolEt() : PersonelleriYukle() : TurleriYukle()
            Dim saveRestore As New SaveRestore(LayoutPath, KulKod)
            ' Registers layout save and restore for the two grid views, keyed by LayoutPath and
            ' KulKod.
            For Each g In {viewHareketler, viewOdemeler} : saveRestore.EventObject(g, Name) : Next
            VeriHazir = True
            ' TalepId 0 opens a blank request; any other value loads the existing one.
            If TalepId = 0 Then Yeni() Else TalepYukle()
        Catch ex As Exception
            VeriHazir = False : Msg.Hata(ex)
        Finally
            ' Baglan is closed and the buttons are refreshed whether loading succeeded or not.
            Yukleniyor = False : Baglan.Close() : ButonlariGuncelle()
        End Try
    End Sub

End Class

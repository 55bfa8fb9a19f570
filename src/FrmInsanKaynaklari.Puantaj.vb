Imports System.Data.SqlClient
Imports System.Globalization
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Günlük puantaj hesabı: personelin grubu, grubun yıllık planı, günün çalışma saati tanımı
''' (dilim, mola, tolerans, yuvarlama), tatil tanımı, onaylı izinler ve giriş/çıkış hareketleri.
''' AylikPuantajIslemleri bu üyeleri çağırır.
''' </summary>
Partial Public Class FrmInsanKaynaklari

    ''' <summary>
    ''' Günlük sürelerin türleri. AylikPuantajIslemleri.Dakikalar bunları sırasıyla FIILINORMAL,
    ''' FM50 (Tatil), FM100 (HaftaTatili), YILLIKIZIN, UCRETSIZ, MAZERET, RAPOR, HAFTATATILI (Ferdi),
    ''' RESMITATIL (Genel) ve EKSIK (RaporEksik) alanlarına yazar.
    ''' </summary>
    Public Enum PuantajDeger
        ''' <summary>
        ''' The order of these values is fixed: they index the Sureler array and PuantajKolonlari,
        ''' so a new value must be added to both at the same position.
        ''' </summary>
        Fiili
        Tatil
        HaftaTatili
        Izinli
        Ucretsiz
        Mazeret
        Raporlu
        Ferdi
        Genel
        RaporEksik
    End Enum

    ''' <summary>
    ''' Bir takvim gününün hesabı. Kontrol işaretli günler aylık toplamlara girmez.
    ''' </summary>
    Friend Class PuantajGunBilgisi
        Public Tarih As Date
        Public Kontrol As Boolean
        ''' <summary>
        ''' Status words and control notes joined with "; "; AylikGunleriKaydet cuts the text to
        ''' 1000 characters when saving.
        ''' </summary>
        Public Durum As String = ""
        ''' <summary>Günün beklenen normal çalışması ile verilen tatil hakkının toplamı.</summary>
        Public NormalHakDakika As Integer
        ''' <summary>
        ''' First entry time and the exit time of the day's last movement; Cikis stays Nothing when
        ''' that last movement has no exit.
        ''' </summary>
        Public Giris As Date?
        Public Cikis As Date?
        Public CalismaSaatId As Integer?
        Public TatilId As Integer?
        ''' <summary>
        ''' The array has RaporEksik + 1 slots (ten), which depends on RaporEksik staying the last
        ''' enum value.
        ''' </summary>
        Private ReadOnly Sureler As Integer() = New Integer(PuantajDeger.RaporEksik) {}
        Public Property Dakikalar(deger As PuantajDeger) As Integer
            Get
                Return Sureler(deger)
            End Get
            Set(value As Integer)
                Sureler(deger) = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Bir personelin bir dönemine ait hesap ve o hesabı besleyen kayıtların imzası.
    ''' AylikPersoneliHesapla ve AylikKaynakKilitle döndürür; AylikGunleriKaydet yazar.
    ''' </summary>
    Friend Class AylikPuantajKaynagi
        Public PerId As Integer
        Public Baslangic As Date
        Public Bitis As Date
        ''' <summary>İşe giriş ve ayrılışla daraltılmış dönem; günlük kayıtlar yalnız bu aralıkta yazılır.</summary>
        Public HesapBas As Date
        Public HesapBit As Date
        Public GrupId As Integer
        Public GrupAdi As String = ""
        Public MesaiOdenir As Boolean
        Public SaatUcreti As Decimal?
        Public UcretYetkisi As Boolean
        ''' <summary>
        ''' Base64 SHA-256 over every table read, in read order; a later locked read is expected to
        ''' give the same value if nothing changed in between.
        ''' </summary>
        Public KaynakImza As String
        Public Gunler As New List(Of PuantajGunBilgisi)
    End Class

    ''' <summary>
    ''' A value type, so changing a copied interval has no effect until it is stored back into its
    ''' list.
    ''' </summary>
    Private Structure PuantajAralik
        Public Bas As Date
        Public Bit As Date
        Public Sub New(bas As Date, bit As Date)
            Me.Bas = bas : Me.Bit = bit
        End Sub
    End Structure

    Private Class PuantajHareket
        Public Giris As Date
        ''' <summary>
        ''' Nothing when the movement has no exit yet; such movements add no worked time and put the
        ''' day under control.
        ''' </summary>
        Public Cikis As Date?
    End Class

    ''' <summary>Aylık tabloda bir gün 450 dakika sayılır; tam gün eklemeleri de bu süreyi kullanır.</summary>
    Private Const PuantajTamGunDakika As Integer = 450

    Private Shared Function PuantajDb() As String
        If String.IsNullOrWhiteSpace(ObredexCommon.Islemler.IKName) Then Throw New InvalidOperationException("İnsan kaynakları veritabanı seçilmemiş.")
        ' The name is put in brackets with any closing bracket doubled, so the database name
        ' cannot end the identifier early.
        Return "[" & ObredexCommon.Islemler.IKName.Replace("]", "]]") & "]"
    End Function

    ''' <summary>
    ''' Dönemin her günü için puantajı kilitsiz okuyup hesaplar. Personel düzeyindeki eksikler
    ''' (grup yok, birden fazla grup, personel yok) InvalidOperationException olarak döner.
    ''' </summary>
    Friend Shared Function AylikPersoneliHesapla(perId As Integer, baslangic As Date, bitis As Date, cn As SqlConnection) As AylikPuantajKaynagi
        ' Without a transaction no lock hints are added, so these reads only show the state at the
        ' time they run.
        Return PuantajKaynagiOku(perId, baslangic, bitis, cn, Nothing)
    End Function

    ''' <summary>
    ''' Aynı hesabı kaydetme işleminin içinde, kaynak satırları UPDLOCK,HOLDLOCK ile kilitleyerek
    ''' yapar. KaynakImza hesaplama anındaki imzayla karşılaştırılır.
    ''' </summary>
    Friend Shared Function AylikKaynakKilitle(perId As Integer, ay As Date, bitis As Date, cn As SqlConnection, tran As SqlTransaction) As AylikPuantajKaynagi
        ' Same reader as AylikPersoneliHesapla; with tran set, every source query takes
        ' UPDLOCK,HOLDLOCK and its locks are held until the transaction ends.
        Return PuantajKaynagiOku(perId, ay, bitis, cn, tran)
    End Function

    ''' <summary>
    ''' Dönemin günlük puantaj satırlarını (TIK_PERPUANTAJ) silip kaynağın günleriyle yeniden yazar.
    ''' </summary>
    Friend Shared Sub AylikGunleriKaydet(perId As Integer, kaynak As AylikPuantajKaynagi, cn As SqlConnection, tran As SqlTransaction, kullanici As String)
        ' The source must belong to the person named in the call, so one person's days cannot be
        ' written under another ID.
        If kaynak Is Nothing OrElse kaynak.PerId <> perId Then Throw New ArgumentException("Puantaj kaynağı bu personele ait değil.")
        Dim db = PuantajDb()
        Using cmd As New SqlCommand With {.Connection = cn, .Transaction = tran}
            ' The whole Baslangic–Bitis range is deleted, but only days in HesapBas–HesapBit are
            ' inserted again, so days before hiring or after leaving end up with no row.
            cmd.CommandText = "DELETE FROM " & db & "..TIK_PERPUANTAJ WHERE PUIPERID=@per AND PUITARIH>=@bas AND PUITARIH<=@bit"
            cmd.Parameters.Add("@per", SqlDbType.Int).Value = perId
            cmd.Parameters.Add("@bas", SqlDbType.Date).Value = kaynak.Baslangic
            cmd.Parameters.Add("@bit", SqlDbType.Date).Value = kaynak.Bitis
            cmd.ExecuteNonQuery()
            ' Column names and parameter names both come from PuantajKolonlari, so for example the
            ' PUIFIILI column takes @PUIFIILI.
            cmd.CommandText = "INSERT INTO " & db & "..TIK_PERPUANTAJ(PUIPERID,PUITARIH,PUICGRID,PUICSTID,PUITATID,PUIGIRIS,PUICIKIS,PUIHAKDAKIKA," & String.Join(",", PuantajKolonlari) & ",PUIKONTROL,PUIDURUM,PUIKULKOD,PUIKAYITTAR) VALUES(@per,@tarih,@grup,@saat,@tatil,@giris,@cikis,@hak,@" & String.Join(",@", PuantajKolonlari) & ",@kontrol,@durum,@kul,GETDATE())"
            For Each g In kaynak.Gunler.Where(Function(x) x.Tarih >= kaynak.HesapBas AndAlso x.Tarih <= kaynak.HesapBit).OrderBy(Function(x) x.Tarih)
                ' One command is reused for every day, so the parameters from the previous row
                ' must be removed first.
                cmd.Parameters.Clear()
                cmd.Parameters.Add("@per", SqlDbType.Int).Value = perId
                cmd.Parameters.Add("@tarih", SqlDbType.Date).Value = g.Tarih
                ' A group ID of zero or below is written as NULL; the same applies to a missing
                ' shift, holiday, entry or exit.
                cmd.Parameters.Add("@grup", SqlDbType.Int).Value = If(kaynak.GrupId > 0, CObj(kaynak.GrupId), DBNull.Value)
                cmd.Parameters.Add("@saat", SqlDbType.Int).Value = If(g.CalismaSaatId.HasValue, CObj(g.CalismaSaatId.Value), DBNull.Value)
                cmd.Parameters.Add("@tatil", SqlDbType.Int).Value = If(g.TatilId.HasValue, CObj(g.TatilId.Value), DBNull.Value)
                cmd.Parameters.Add("@giris", SqlDbType.DateTime).Value = If(g.Giris.HasValue, CObj(g.Giris.Value), DBNull.Value)
                cmd.Parameters.Add("@cikis", SqlDbType.DateTime).Value = If(g.Cikis.HasValue, CObj(g.Cikis.Value), DBNull.Value)
                cmd.Parameters.Add("@hak", SqlDbType.Int).Value = g.NormalHakDakika
                ' Each duration goes to the parameter named after its column at the same enum
                ' index, so the array order and the column order must match.
                For Each d As PuantajDeger In [Enum].GetValues(GetType(PuantajDeger))
                    cmd.Parameters.Add("@" & PuantajKolonlari(d), SqlDbType.Int).Value = g.Dakikalar(d)
                Next
                cmd.Parameters.Add("@kontrol", SqlDbType.Bit).Value = g.Kontrol
                cmd.Parameters.Add("@durum", SqlDbType.NVarChar, 1000).Value = If(g.Durum.Length > 1000, g.Durum.Substring(0, 1000), g.Durum)
                cmd.Parameters.Add("@kul", SqlDbType.NVarChar, 50).Value = kullanici
                ' Each insert must affect exactly one row; anything else throws and stops the
                ' loop.
                If cmd.ExecuteNonQuery() <> 1 Then Throw New DBConcurrencyException("Günlük puantaj kaydedilemedi.")
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Günlük satırın arka rengi: kontrol gerektiren gün kırmızımsı, henüz gelmemiş gün gri
    ''' (toplamlara girmez), diğerleri varsayılan renk (Color.Empty).
    ''' </summary>
    Friend Shared Function PuantajGunRengi(tarih As Date, kontrol As Boolean) As Color
        ' The control colour wins even for future days.
        If kontrol Then Return Color.MistyRose
        If tarih.Date > Date.Today Then Return Color.Gainsboro
        Return Color.Empty
    End Function

    ''' <summary>TIK_PERPUANTAJ süre kolonları, PuantajDeger sırasıyla.</summary>
    Private Shared ReadOnly PuantajKolonlari() As String = {"PUIFIILI", "PUIFM50", "PUIFM100", "PUIYILLIKIZIN", "PUIUCRETSIZ", "PUIMAZERET", "PUIRAPOR", "PUIHAFTATATILI", "PUIRESMITATIL", "PUIEKSIK"}

    ''' <summary>Tanımdaki bordro alanının günlük süre türü; AD hiçbir süreye yazılmaz.</summary>
    Private Shared Function PuantajAlanDegeri(alan As FrmTanimCalismaSaatleri.PuantajBordroAlani) As PuantajDeger?
        Select Case alan
            Case FrmTanimCalismaSaatleri.PuantajBordroAlani.NormalCalisma : Return PuantajDeger.Fiili
            Case FrmTanimCalismaSaatleri.PuantajBordroAlani.Yuzde50Mesai : Return PuantajDeger.Tatil
            Case FrmTanimCalismaSaatleri.PuantajBordroAlani.Yuzde100Mesai : Return PuantajDeger.HaftaTatili
            Case FrmTanimCalismaSaatleri.PuantajBordroAlani.YillikIzin : Return PuantajDeger.Izinli
            Case FrmTanimCalismaSaatleri.PuantajBordroAlani.UcretsizIzin : Return PuantajDeger.Ucretsiz
            Case FrmTanimCalismaSaatleri.PuantajBordroAlani.MazeretUcretliIzin : Return PuantajDeger.Mazeret
            Case FrmTanimCalismaSaatleri.PuantajBordroAlani.HaftaTatili : Return PuantajDeger.Ferdi
            Case FrmTanimCalismaSaatleri.PuantajBordroAlani.ResmiTatil : Return PuantajDeger.Genel
            ' Any other field, such as AD, returns Nothing, and every caller then skips adding the
            ' duration.
            Case Else : Return Nothing
        End Select
    End Function

#Region "Kaynak okuma ve imza"

    ''' <summary>
    ''' Each table read is also appended to imza, so the order of the reads in PuantajKaynagiOku is
    ''' part of the signature.
    ''' </summary>
    Private Shared Function PuantajTablo(cn As SqlConnection, tran As SqlTransaction, sql As String, ad As String, imza As List(Of DataTable), Optional parametreler As Action(Of SqlParameterCollection) = Nothing) As DataTable
        Using cmd As New SqlCommand(sql, cn, tran)
            If parametreler IsNot Nothing Then parametreler(cmd.Parameters)
            Dim t As New DataTable(ad)
            Using da As New SqlDataAdapter(cmd)
                da.Fill(t)
            End Using
            imza.Add(t)
            Return t
        End Using
    End Function

    ''' <summary>"@p0,@p1,..." listesi ve parametreleri; liste boşsa sorgu çalıştırılmaz.</summary>
    Private Shared Function PuantajIdListesi(onek As String, idler As IList(Of Integer)) As String
        ' For example, prefix "c" with three IDs gives "@c0,@c1,@c2"; an empty list gives an empty
        ' string, which is why the callers check the count first.
        Return String.Join(",", Enumerable.Range(0, idler.Count).Select(Function(i) "@" & onek & i.ToString(CultureInfo.InvariantCulture)))
    End Function

    Private Shared Sub PuantajIdParametreleri(p As SqlParameterCollection, onek As String, idler As IList(Of Integer))
        For i = 0 To idler.Count - 1
            p.Add("@" & onek & i.ToString(CultureInfo.InvariantCulture), SqlDbType.Int).Value = idler(i)
        Next
    End Sub

    ''' <summary>
    ''' Okunan tabloların adı, kolonları ve değerleri SHA-256 ile özetlenir. Tarihler ve süreler
    ''' tick, ondalıklar G29 ile yazılır; metinler uzunluk önekli olduğundan değerler birbirine
    ''' karışmaz.
    ''' </summary>
    Private Shared Function PuantajImzasi(tablolar As IEnumerable(Of DataTable)) As String
        Using ms As New MemoryStream
            ' Strings written by BinaryWriter carry a length prefix, and the writer is disposed,
            ' which flushes it, before the buffer is hashed.
            Using yz As New BinaryWriter(ms, Encoding.UTF8, True)
                For Each t In tablolar
                    ' The table name and the row and column counts are written first, so an added
                    ' or removed row changes the hash even if the other values stay the same.
                    yz.Write(t.TableName) : yz.Write(t.Columns.Count) : yz.Write(t.Rows.Count)
                    ' Column names are upper-cased, so a different spelling of a returned column
                    ' name does not change the signature.
                    For Each c As DataColumn In t.Columns : yz.Write(c.ColumnName.ToUpperInvariant) : Next
                    For Each r As DataRow In t.Rows
                        For Each c As DataColumn In t.Columns
                            Dim d = r(c)
                            ' A presence flag comes before every value, so NULL and an empty
                            ' string give different bytes.
                            yz.Write(Not IsDBNull(d))
                            If IsDBNull(d) Then Continue For
                            If TypeOf d Is Date Then
                                yz.Write(CDate(d).Ticks)
                            ElseIf TypeOf d Is TimeSpan Then
                                yz.Write(CType(d, TimeSpan).Ticks)
                            ElseIf TypeOf d Is Decimal Then
                                yz.Write(CDec(d).ToString("G29", CultureInfo.InvariantCulture))
                            ElseIf TypeOf d Is Byte() Then
                                yz.Write(Convert.ToBase64String(CType(d, Byte())))
                            ElseIf TypeOf d Is Boolean Then
                                yz.Write(CBool(d))
                            Else
                                ' Any other type, such as integers and strings, is written as its
                                ' invariant-culture text, so the signature does not depend on the
                                ' machine's culture.
                                yz.Write(Convert.ToString(d, CultureInfo.InvariantCulture))
                            End If
                        Next
                    Next
                Next
            End Using
            Using sha = SHA256.Create
                Return Convert.ToBase64String(sha.ComputeHash(ms.ToArray))
            End Using
        End Using
    End Function

    Private Shared Function PuantajDakika(v As Object) As Integer?
        If v Is Nothing OrElse IsDBNull(v) Then Return Nothing
        ' A TimeSpan of 08:30 gives 510 and a DateTime gives the minutes of its time of day; any
        ' other value is converted directly, as with the integer columns that are also read
        ' through this function.
        If TypeOf v Is TimeSpan Then Return CInt(Math.Floor(CType(v, TimeSpan).TotalMinutes))
        If TypeOf v Is Date Then Return CInt(Math.Floor(CDate(v).TimeOfDay.TotalMinutes))
        Return CInt(v)
    End Function

    Private Shared Function PuantajTarih(v As Object) As Date?
        If v Is Nothing OrElse IsDBNull(v) Then Return Nothing
        ' Only the date part is kept; a year of 1900 or earlier, such as 1900-01-01, counts as no
        ' date.
        Dim d = CDate(v).Date
        ' 1900 ve öncesi tarih yok sayılır (AylikPuantajIslemleri ile aynı kural).
        Return If(d.Year > 1900, d, CType(Nothing, Date?))
    End Function

    ''' <summary>
    ''' Bütün kaynakları okur, günleri hesaplar ve imzayı üretir. tran verilirse satırlar işlem
    ''' bitene kadar kilitli kalır. Komşu günler (önceki ve sonraki gün) gece vardiyaları ve
    ''' hareketlerin güne dağıtımı için okunur.
    ''' </summary>
    Private Shared Function PuantajKaynagiOku(perId As Integer, baslangic As Date, bitis As Date, cn As SqlConnection, tran As SqlTransaction) As AylikPuantajKaynagi
        If perId <= 0 OrElse bitis.Date < baslangic.Date Then Throw New ArgumentException("Geçerli personel ve dönem seçiniz.")
        Dim db = PuantajDb()
        Dim kilit = If(tran Is Nothing, "", " WITH(UPDLOCK,HOLDLOCK)")
        ' The plan, leaves and movements are read from one day before to one day after the period;
        ' for March that is the last day of February to 1 April.
        Dim bas = baslangic.Date, bit = bitis.Date, ilk = bas.AddDays(-1), son = bit.AddDays(1)
        Dim imza As New List(Of DataTable)
        Dim sonuc As New AylikPuantajKaynagi With {.PerId = perId, .Baslangic = bas, .Bitis = bit}

        Dim per = PuantajTablo(cn, tran, "SELECT PERID,PERPKNO,PERNETMAAS,PERISEGIRTAR,PERILKISEGIRTAR,PERISTENCIKTAR FROM " & db & "..TIK_PERSONEL" & kilit & " WHERE PERID=@per", "TIK_PERSONEL", imza,
                               Sub(p) p.Add("@per", SqlDbType.Int).Value = perId)
        ' Exactly one personnel row is required; with none the whole calculation stops.
        If per.Rows.Count <> 1 Then Throw New InvalidOperationException("Personel kaydı bulunamadı.")
        Dim pkNo = Convert.ToString(per.Rows(0)("PERPKNO")).Trim
        Dim giris = PuantajTarih(per.Rows(0)("PERISEGIRTAR"))
        ' The earlier hire date is used only when the current hire date is empty or 1900 or
        ' earlier.
        If Not giris.HasValue Then giris = PuantajTarih(per.Rows(0)("PERILKISEGIRTAR"))
        Dim ayrilis = PuantajTarih(per.Rows(0)("PERISTENCIKTAR"))
        ' The calculation range is the overlap of the period and the employment dates; a leaving
        ' date of 20 March in a March period makes HesapBit 20 March.
        sonuc.HesapBas = If(giris.HasValue AndAlso giris.Value > bas, giris.Value, bas)
        sonuc.HesapBit = If(ayrilis.HasValue AndAlso ayrilis.Value < bit, ayrilis.Value, bit)

        Dim grup = PuantajTablo(cn, tran, "SELECT G.PCGCGRID,C.CGRID,C.CGRANA,C.CGRALT,C.CGRAKTIF,C.CGRMESAIODE FROM " & db & "..TIK_PERCALISMAGRUP G" & kilit & " LEFT JOIN " & db & "..TIK_CALISMAGRUP C ON C.CGRID=G.PCGCGRID WHERE G.PCGPERID=@per ORDER BY G.PCGCGRID", "TIK_PERCALISMAGRUP", imza,
                                Sub(p) p.Add("@per", SqlDbType.Int).Value = perId)
        ' One group per person is required: more than one row, no row, or a group ID that finds no
        ' group row all stop the calculation.
        If grup.Rows.Count > 1 Then Throw New InvalidOperationException("Personelin birden fazla çalışma grubu var; eşleştirmeyi kontrol ediniz.")
        If grup.Rows.Count = 0 OrElse IsDBNull(grup.Rows(0)("CGRID")) Then Throw New InvalidOperationException("Personelin çalışma grubu tanımlı değil.")
        sonuc.GrupId = CInt(grup.Rows(0)("CGRID"))
        sonuc.GrupAdi = grup.Rows(0)("CGRANA").ToString & " / " & grup.Rows(0)("CGRALT").ToString
        ' A NULL overtime-payment flag counts as not paid.
        sonuc.MesaiOdenir = Not IsDBNull(grup.Rows(0)("CGRMESAIODE")) AndAlso CBool(grup.Rows(0)("CGRMESAIODE"))

        Dim planTablo = PuantajTablo(cn, tran, "SELECT PLNTARIH,PLNCSTID,PLNTATID,PLNTATBAS,PLNTATBIT FROM " & db & "..TIK_YILLIKCALISMAPLAN" & kilit & " WHERE PLNCGRID=@grup AND PLNTARIH>=@ilk AND PLNTARIH<=@son ORDER BY PLNTARIH", "TIK_YILLIKCALISMAPLAN", imza,
                                     Sub(p)
                                         p.Add("@grup", SqlDbType.Int).Value = sonuc.GrupId
                                         p.Add("@ilk", SqlDbType.Date).Value = ilk
                                         p.Add("@son", SqlDbType.Date).Value = son
                                     End Sub)
        Dim plan As New Dictionary(Of Date, DataRow)
        For Each r As DataRow In planTablo.Rows
            ' Aynı güne iki plan satırı varsa ikincisi hata verir.
            plan.Add(CDate(r("PLNTARIH")).Date, r)
        Next

        ' Çalışma saati tanımları: plandakiler ve aynı otomatik vardiya ailesindeki tanımlar.
        Dim saatIdleri = planTablo.AsEnumerable.Where(Function(r) Not IsDBNull(r("PLNCSTID"))).Select(Function(r) CInt(r("PLNCSTID"))).Distinct.OrderBy(Function(x) x).ToList
        Dim saatKolonlari = "CSTID,CSTKOD,CSTADI,CSTGIRIS,CSTCIKIS,CSTERKENGIRIS,CSTGECGIRIS,CSTERKENCIKIS,CSTGECCIKIS,CSTGUNDONUM,CSTGUNBITIS,CSTONCENORMAL,CSTERTESIGUNESAY,CSTGUNEKLE,CSTGUNEKLEALAN,CSTGUNEKLEDAKIKA,CSTAKTIF,CSTVARDIYAGRUP,CSTGUNTURU,CSTYUVARLAMA"
        Dim vardiyalar As New Dictionary(Of Integer, FrmTanimCalismaSaatleri.CalismaTanimi)
        If saatIdleri.Count > 0 Then
            Dim saatTablo = PuantajTablo(cn, tran, "SELECT " & saatKolonlari & " FROM " & db & "..TIK_CALISMASAAT" & kilit & " WHERE CSTID IN (" & PuantajIdListesi("c", saatIdleri) & ") ORDER BY CSTID", "TIK_CALISMASAAT", imza,
                                         Sub(p) PuantajIdParametreleri(p, "c", saatIdleri))
            ' Family names are trimmed, compared without case and sorted ordinally before they
            ' become parameters.
            Dim aileler = saatTablo.AsEnumerable.Select(Function(r) Convert.ToString(r("CSTVARDIYAGRUP")).Trim).Where(Function(a) a <> "").Distinct(StringComparer.OrdinalIgnoreCase).OrderBy(Function(a) a, StringComparer.Ordinal).ToList
            If aileler.Count > 0 Then
                ' The first shift table is removed from the signature list before the wider query
                ' runs, so TIK_CALISMASAAT is hashed only once.
                imza.Remove(saatTablo)
                ' The second read returns the planned shifts together with every shift whose
                ' trimmed family name matches, whether or not it is in the plan.
                saatTablo = PuantajTablo(cn, tran, "SELECT " & saatKolonlari & " FROM " & db & "..TIK_CALISMASAAT" & kilit & " WHERE CSTID IN (" & PuantajIdListesi("c", saatIdleri) & ") OR LTRIM(RTRIM(CSTVARDIYAGRUP)) IN (" & String.Join(",", Enumerable.Range(0, aileler.Count).Select(Function(i) "@a" & i.ToString(CultureInfo.InvariantCulture))) & ") ORDER BY CSTID", "TIK_CALISMASAAT", imza,
                                         Sub(p)
                                             PuantajIdParametreleri(p, "c", saatIdleri)
                                             For i = 0 To aileler.Count - 1
                                                 p.Add("@a" & i.ToString(CultureInfo.InvariantCulture), SqlDbType.NVarChar, 40).Value = aileler(i)
                                             Next
                                         End Sub)
            End If
            For Each r As DataRow In saatTablo.Rows
                ' Times that are NULL become 0 (midnight) for entry, exit, day start and day end,
                ' while the tolerance times stay Nothing so that their checks are skipped.
                vardiyalar(CInt(r("CSTID"))) = New FrmTanimCalismaSaatleri.CalismaTanimi With {
                    .Id = CInt(r("CSTID")), .Kod = r("CSTKOD").ToString, .Ad = r("CSTADI").ToString,
                    .Giris = PuantajDakika(r("CSTGIRIS")).GetValueOrDefault, .Cikis = PuantajDakika(r("CSTCIKIS")).GetValueOrDefault,
                    .ErkenGiris = PuantajDakika(r("CSTERKENGIRIS")), .GecGiris = PuantajDakika(r("CSTGECGIRIS")),
                    .ErkenCikis = PuantajDakika(r("CSTERKENCIKIS")), .GecCikis = PuantajDakika(r("CSTGECCIKIS")),
                    .GunDonum = PuantajDakika(r("CSTGUNDONUM")).GetValueOrDefault, .GunBitis = PuantajDakika(r("CSTGUNBITIS")).GetValueOrDefault,
                    .OnceNormal = CBool(r("CSTONCENORMAL")), .ErtesiGuneSay = CBool(r("CSTERTESIGUNESAY")), .GunEkle = CBool(r("CSTGUNEKLE")),
                    .GunAlani = CType(If(PuantajDakika(r("CSTGUNEKLEALAN")), 0), FrmTanimCalismaSaatleri.PuantajBordroAlani),
                    .GunEsik = If(PuantajDakika(r("CSTGUNEKLEDAKIKA")), 0), .Aktif = CBool(r("CSTAKTIF")),
                    .VardiyaGrup = Convert.ToString(r("CSTVARDIYAGRUP")).Trim, .GunTuru = If(PuantajDakika(r("CSTGUNTURU")), 0),
                    .Yuvarlama = If(PuantajDakika(r("CSTYUVARLAMA")), 0)}
            Next
            ' Family members are included here, so slices and breaks are loaded for every shift
            ' that the family choice may pick.
            Dim tumIdler = vardiyalar.Keys.OrderBy(Function(x) x).ToList
            Dim dilimler = PuantajTablo(cn, tran, "SELECT CSDCSTID,CSDSIRA,CSDBORDRO,CSDBAS,CSDBIT,CSDMINDAKIKA,CSDMAXDAKIKA FROM " & db & "..TIK_CALISMASAATDILIM" & kilit & " WHERE CSDCSTID IN (" & PuantajIdListesi("c", tumIdler) & ") ORDER BY CSDCSTID,CSDSIRA,CSDID", "TIK_CALISMASAATDILIM", imza,
                                        Sub(p) PuantajIdParametreleri(p, "c", tumIdler))
            For Each r As DataRow In dilimler.Rows
                ' Each slice row belongs to one of tumIdler, which are exactly the keys of
                ' vardiyalar, so the lookup finds its shift.
                vardiyalar(CInt(r("CSDCSTID"))).Dilimler.Add(New FrmTanimCalismaSaatleri.CalismaDilimi With {
                    .Alan = CType(CInt(r("CSDBORDRO")), FrmTanimCalismaSaatleri.PuantajBordroAlani),
                    .Bas = PuantajDakika(r("CSDBAS")).GetValueOrDefault, .Bit = PuantajDakika(r("CSDBIT")).GetValueOrDefault,
                    .MinDakika = If(PuantajDakika(r("CSDMINDAKIKA")), 0), .MaxDakika = PuantajDakika(r("CSDMAXDAKIKA"))})
            Next
            Dim molalar = PuantajTablo(cn, tran, "SELECT CSMCSTID,CSMSIRA,CSMADI,CSMBAS,CSMBIT,CSMDUS FROM " & db & "..TIK_CALISMASAATMOLA" & kilit & " WHERE CSMCSTID IN (" & PuantajIdListesi("c", tumIdler) & ") ORDER BY CSMCSTID,CSMSIRA,CSMID", "TIK_CALISMASAATMOLA", imza,
                                       Sub(p) PuantajIdParametreleri(p, "c", tumIdler))
            For Each r As DataRow In molalar.Rows
                vardiyalar(CInt(r("CSMCSTID"))).Molalar.Add(New FrmTanimCalismaSaatleri.MolaBilgisi With {
                    .Ad = r("CSMADI").ToString, .Bas = PuantajDakika(r("CSMBAS")).GetValueOrDefault,
                    .Bit = PuantajDakika(r("CSMBIT")).GetValueOrDefault, .Dus = CBool(r("CSMDUS"))})
            Next
        End If

        ' Only holidays referenced by the plan are loaded; an ID that finds no row leaves the day
        ' without a holiday.
        Dim tatilIdleri = planTablo.AsEnumerable.Where(Function(r) Not IsDBNull(r("PLNTATID"))).Select(Function(r) CInt(r("PLNTATID"))).Distinct.OrderBy(Function(x) x).ToList
        Dim tatiller As New Dictionary(Of Integer, FrmTanimTatil.TatilBilgisi)
        If tatilIdleri.Count > 0 Then
            Dim tatilTablo = PuantajTablo(cn, tran, "SELECT TATID,TATADI,TATKISAAD,TATHAKDAKIKA,TATALAN,TATGUN,TATHESAPTURU,TATAKTIF FROM " & db & "..TIK_TATILTANIM" & kilit & " WHERE TATID IN (" & PuantajIdListesi("t", tatilIdleri) & ") ORDER BY TATID", "TIK_TATILTANIM", imza,
                                          Sub(p) PuantajIdParametreleri(p, "t", tatilIdleri))
            For Each r As DataRow In tatilTablo.Rows
                tatiller(CInt(r("TATID"))) = New FrmTanimTatil.TatilBilgisi With {
                    .Id = CInt(r("TATID")), .Ad = r("TATADI").ToString, .KisaAd = r("TATKISAAD").ToString,
                    .HakDakika = If(IsDBNull(r("TATHAKDAKIKA")), 0, CInt(r("TATHAKDAKIKA"))),
                    .Alan = CType(CInt(r("TATALAN")), FrmTanimCalismaSaatleri.PuantajBordroAlani),
                    .Gun = CBool(r("TATGUN")), .Tur = CType(CInt(r("TATHESAPTURU")), FrmTanimTatil.TatilHesapTuru), .Aktif = CBool(r("TATAKTIF"))}
            Next
        End If

        ' İzinler: dönemle kesişen talepler ve son hareketlerinin durumu.
        Dim izinler = PuantajTablo(cn, tran, "SELECT P.PERIZINID,P.PERIZINTUR,P.PERIZINTURTIPI,P.PERIZINBASTAR,P.PERIZINBITTAR,T.IZINTANYILLIK,T.IZINTANRAPOR,S.AKTID,S.AKTDURUM FROM " & db & "..TIK_PERIZIN P" & kilit & " LEFT JOIN " & db & "..TIK_IZINTAN T ON T.IZINTANID=P.PERIZINTUR OUTER APPLY (SELECT TOP (1) A.AKTID,A.AKTDURUM FROM " & db & "..TIK_PERIZINAKT A WHERE A.AKTPERIZINID=P.PERIZINID ORDER BY A.AKTID DESC) S WHERE P.PERIZINPERID=@per AND P.PERIZINBASTAR<@sonraki AND P.PERIZINBITTAR>@ilk ORDER BY P.PERIZINID", "TIK_PERIZIN", imza,
                                   Sub(p)
                                       p.Add("@per", SqlDbType.Int).Value = perId
                                       p.Add("@ilk", SqlDbType.DateTime).Value = ilk
                                       p.Add("@sonraki", SqlDbType.DateTime).Value = son.AddDays(1)
                                   End Sub)

        ' Giriş/çıkış hareketleri PK numarasıyla bağlıdır.
        Dim hareketler As New List(Of PuantajHareket)
        ' With an empty PK number no movements are read, and no movement table enters the
        ' signature.
        If pkNo <> "" Then
            ' Both sides are compared in the database's default collation, and the stored PK is
            ' trimmed before the comparison.
            Dim hareketTablo = PuantajTablo(cn, tran, "SELECT GIRCIKID,GTARIH,GSAAT,CTARIH,CSAAT FROM " & db & "..TIK_GIRISCIKIS" & kilit & " WHERE LTRIM(RTRIM(PKNO)) COLLATE DATABASE_DEFAULT=@pk COLLATE DATABASE_DEFAULT AND GTARIH>=@ilk AND GTARIH<=@son ORDER BY GTARIH,GSAAT,GIRCIKID", "TIK_GIRISCIKIS", imza,
                                            Sub(p)
                                                p.Add("@pk", SqlDbType.NVarChar, 20).Value = pkNo
                                                p.Add("@ilk", SqlDbType.Date).Value = ilk
                                                p.Add("@son", SqlDbType.Date).Value = son
                                            End Sub)
            For Each r As DataRow In hareketTablo.Rows
                Dim gs = PersonelGirisCikisIslemleri.SaatOku(r("GSAAT")), cs = PersonelGirisCikisIslemleri.SaatOku(r("CSAAT"))
                ' A row whose entry time cannot be read is skipped; the exit is set only when both
                ' the exit date and the exit time are present.
                If Not gs.HasValue Then Continue For
                Dim h As New PuantajHareket With {.Giris = CDate(r("GTARIH")).Date.Add(gs.Value)}
                If Not IsDBNull(r("CTARIH")) AndAlso cs.HasValue Then h.Cikis = CDate(r("CTARIH")).Date.Add(cs.Value)
                hareketler.Add(h)
            Next
        End If

        ' Kayıtlı günlük puantaj satırları da imzaya girer; başka bir kayıt onları değiştirirse fark edilir.
        PuantajTablo(cn, tran, "SELECT PUIID,PUITARIH,PUICGRID,PUICSTID,PUITATID,PUIGIRIS,PUICIKIS,PUIHAKDAKIKA," & String.Join(",", PuantajKolonlari) & ",PUIKONTROL,PUIDURUM FROM " & db & "..TIK_PERPUANTAJ" & kilit & " WHERE PUIPERID=@per AND PUITARIH>=@bas AND PUITARIH<=@bit ORDER BY PUITARIH,PUIID", "TIK_PERPUANTAJ", imza,
                     Sub(p)
                         p.Add("@per", SqlDbType.Int).Value = perId
                         p.Add("@bas", SqlDbType.Date).Value = bas
                         p.Add("@bit", SqlDbType.Date).Value = bit
                     End Sub)

        ' The signature is built from the database reads alone, before the rights check and the
        ' day calculation.
        sonuc.KaynakImza = PuantajImzasi(imza)

        Using yetkiKomutu As New SqlCommand With {.Connection = cn, .Transaction = tran}
            ' The rights check gets its own command on the same connection and transaction, so it
            ' also runs inside a transaction when one is given.
            sonuc.UcretYetkisi = New ObredexCommon.Obredex.Yetki.Controls(ObredexCommon.Islemler.KulInfo.KULYETKIKOD, yetkiKomutu).Personel(ObredexCommon.Obredex.Yetki.Personel.PersonelMaasGoruntule, False)
        End Using
        ' The salary is kept only for users who may see it; otherwise SaatUcreti stays Nothing.
        If sonuc.UcretYetkisi AndAlso Not IsDBNull(per.Rows(0)("PERNETMAAS")) Then sonuc.SaatUcreti = CDec(per.Rows(0)("PERNETMAAS"))

        PuantajGunleriHesapla(sonuc, plan, vardiyalar, tatiller, izinler, hareketler)
        Return sonuc
    End Function

#End Region

#Region "Günlük hesap"

    ''' <summary>
    ''' Tanımdaki bir saati (gün içi dakika) vardiyanın çapa gününe yerleştirir. Saatler gün dönüm
    ''' saatinden başlayan 24 saatlik çerçevede sayılır; 07:00 dönümlü bir tanımda 00:00–06:00
    ''' dilimi ertesi takvim gününe düşer (tanım ekranındaki çakışma kontrolüyle aynı çerçeve).
    ''' </summary>
    Private Shared Function PuantajAn(capa As Date, gunDonum As Integer, dakika As Integer) As Date
        ' With day start 420 (07:00) and 120 (02:00): (120 − 420 + 1440) mod 1440 = 1140, and 420
        ' + 1140 = 1560 minutes, which is 02:00 on the next day; 480 gives 480, which is 08:00 on
        ' the anchor day.
        Return capa.Date.AddMinutes(gunDonum + ((dakika - gunDonum + 1440) Mod 1440))
    End Function

    Private Shared Function PuantajPencere(capa As Date, v As FrmTanimCalismaSaatleri.CalismaTanimi, bas As Integer, bit As Integer) As PuantajAralik
        Dim b = PuantajAn(capa, v.GunDonum, bas)
        ' The start is placed in the day frame by PuantajAn, and the length comes from DilimSuresi
        ' on the raw start and end minutes.
        Return New PuantajAralik(b, b.AddMinutes(FrmTanimCalismaSaatleri.DilimSuresi(bas, bit)))
    End Function

    ''' <summary>Ertesi güne sayılan tanımın saatleri bir önceki takvim gününden başlar.</summary>
    Private Shared Function PuantajCapa(gun As Date, v As FrmTanimCalismaSaatleri.CalismaTanimi) As Date
        ' For example, the 10 March plan day of a shift with ErtesiGuneSay gets 9 March as its
        ' anchor.
        Return gun.Date.AddDays(If(v.ErtesiGuneSay, -1, 0))
    End Function

    Private Shared Function PuantajKesisim(a As IEnumerable(Of PuantajAralik), b As IEnumerable(Of PuantajAralik)) As List(Of PuantajAralik)
        Dim sonuc As New List(Of PuantajAralik)
        For Each x In a
            For Each y In b
                ' Each pair of intervals is cut to its common part; with a strict e > s, intervals
                ' that only touch give nothing.
                Dim s = If(x.Bas > y.Bas, x.Bas, y.Bas), e = If(x.Bit < y.Bit, x.Bit, y.Bit)
                If e > s Then sonuc.Add(New PuantajAralik(s, e))
            Next
        Next
        Return sonuc
    End Function

    Private Shared Function PuantajCikar(a As IEnumerable(Of PuantajAralik), b As IEnumerable(Of PuantajAralik)) As List(Of PuantajAralik)
        Dim kalan = a.ToList
        For Each y In b
            Dim yeni As New List(Of PuantajAralik)
            For Each x In kalan
                ' Example: 08:00–17:00 minus 12:00–12:30 gives 08:00–12:00 and 12:30–17:00; an
                ' interval that the cut does not overlap is kept whole.
                If y.Bit <= x.Bas OrElse y.Bas >= x.Bit Then yeni.Add(x) : Continue For
                If y.Bas > x.Bas Then yeni.Add(New PuantajAralik(x.Bas, y.Bas))
                If y.Bit < x.Bit Then yeni.Add(New PuantajAralik(y.Bit, x.Bit))
            Next
            kalan = yeni
        Next
        Return kalan
    End Function

    Private Shared Function PuantajSure(a As IEnumerable(Of PuantajAralik)) As Integer
        ' Ticks are added up before the division, so only the total is cut down to whole minutes,
        ' not each interval.
        Return CInt(a.Sum(Function(x) (x.Bit - x.Bas).Ticks) \ TimeSpan.TicksPerMinute)
    End Function

    ''' <summary>En yakın kata yuvarlar; tam ortada üst kat seçilir (15'te 15:03 → 15:00, 15:08 → 15:15).</summary>
    Private Shared Function PuantajYuvarla(dakika As Integer, kat As Integer) As Integer
        If kat <= 0 OrElse dakika <= 0 Then Return dakika
        ' With a step of 15, 188 minutes gives (376 + 15) \ 30 = 13, and 13 × 15 = 195; a step of
        ' 0 or less, or a duration of 0 or less, is returned unchanged.
        Return CInt(((CLng(dakika) * 2 + kat) \ (2L * kat)) * kat)
    End Function

    ''' <summary>Geçerli günler: 0 tüm günler, 1 hafta içi, 2 cumartesi, 3 pazar.</summary>
    Private Shared Function PuantajGunTuruUygun(tur As Integer, gun As Date) As Boolean
        Select Case tur
            Case 1 : Return gun.DayOfWeek <> DayOfWeek.Saturday AndAlso gun.DayOfWeek <> DayOfWeek.Sunday
            Case 2 : Return gun.DayOfWeek = DayOfWeek.Saturday
            Case 3 : Return gun.DayOfWeek = DayOfWeek.Sunday
            ' 0 and any value not listed are valid on every day.
            Case Else : Return True
        End Select
    End Function

    Private Shared Sub PuantajGunleriHesapla(sonuc As AylikPuantajKaynagi, plan As Dictionary(Of Date, DataRow), vardiyalar As Dictionary(Of Integer, FrmTanimCalismaSaatleri.CalismaTanimi), tatiller As Dictionary(Of Integer, FrmTanimTatil.TatilBilgisi), izinler As DataTable, hareketler As List(Of PuantajHareket))
        Dim planVardiyasi = Function(tarih As Date) As FrmTanimCalismaSaatleri.CalismaTanimi
                                Dim r As DataRow = Nothing
                                ' Nothing comes back when the date has no plan row, the row has no
                                ' shift, or the shift ID was not loaded.
                                If Not plan.TryGetValue(tarih.Date, r) OrElse IsDBNull(r("PLNCSTID")) Then Return Nothing
                                Dim v As FrmTanimCalismaSaatleri.CalismaTanimi = Nothing
                                vardiyalar.TryGetValue(CInt(r("PLNCSTID")), v)
                                Return v
                            End Function

        ' Her hareket, girişi gün penceresine (çapa günü + gün dönümünden 24 saat) düşen günlerden
        ' vardiya girişine en yakın olanına yazılır. Vardiyasız günün penceresi takvim günüdür ve
        ' yalnız başka aday yoksa seçilir.
        Dim gunHareketleri As New Dictionary(Of Date, List(Of PuantajHareket))
        For Each h In hareketler
            Dim secilen As Date? = Nothing, enIyi = Double.MaxValue
            ' Candidates are tried in the order same day, next day, previous day; because a score
            ' must be strictly lower to win, a tie keeps the earlier candidate.
            For Each aday In {h.Giris.Date, h.Giris.Date.AddDays(1), h.Giris.Date.AddDays(-1)}
                Dim v = planVardiyasi(aday)
                Dim pencereBas As Date, puan As Double
                If v Is Nothing Then
                    ' A day without a shift gets a score of 1,000,000, so any shift day whose
                    ' window contains the entry wins over it.
                    pencereBas = aday : puan = 1000000.0
                Else
                    Dim capa = PuantajCapa(aday, v)
                    pencereBas = capa.AddMinutes(v.GunDonum)
                    ' Example: a 07:00 shift with day start 06:00 on 10 March has the window 10
                    ' March 06:00 to 11 March 06:00; an entry at 06:55 scores 5 and goes to 10
                    ' March.
                    puan = Math.Abs((h.Giris - PuantajAn(capa, v.GunDonum, v.Giris)).TotalMinutes)
                End If
                If h.Giris >= pencereBas AndAlso h.Giris < pencereBas.AddDays(1) AndAlso puan < enIyi Then secilen = aday : enIyi = puan
            Next
            ' When no candidate window contains the entry, the movement goes to the calendar date
            ' of its entry.
            If Not secilen.HasValue Then secilen = h.Giris.Date
            If Not gunHareketleri.ContainsKey(secilen.Value) Then gunHareketleri(secilen.Value) = New List(Of PuantajHareket)
            gunHareketleri(secilen.Value).Add(h)
        Next

        Dim onayli = CInt(IzinTalepDurum.Onaylandi), bekliyor = CInt(IzinTalepDurum.Bekliyor)
        Dim gun = sonuc.Baslangic
        ' Every day from Baslangic to Bitis is computed, including days outside HesapBas–HesapBit,
        ' which are then not saved.
        While gun <= sonuc.Bitis
            Dim g As New PuantajGunBilgisi With {.Tarih = gun}
            Dim durum As New List(Of String), kontrol As New List(Of String)
            Dim gunHareket As List(Of PuantajHareket) = Nothing
            If Not gunHareketleri.TryGetValue(gun, gunHareket) Then gunHareket = New List(Of PuantajHareket)
            gunHareket = gunHareket.OrderBy(Function(x) x.Giris).ToList
            If gunHareket.Count > 0 Then
                g.Giris = gunHareket.First.Giris
                g.Cikis = gunHareket.Last.Cikis
            End If
            If gunHareket.Any(Function(x) Not x.Cikis.HasValue) Then kontrol.Add("Çıkış kaydı eksik")

            Dim planSatiri As DataRow = Nothing
            ' A day without a plan row keeps all durations at zero, and its only note is the
            ' control message.
            If Not plan.TryGetValue(gun, planSatiri) Then
                kontrol.Add("Yıllık planda gün tanımı yok")
            Else
                Dim v = planVardiyasi(gun)
                Dim tatil As FrmTanimTatil.TatilBilgisi = Nothing
                If Not IsDBNull(planSatiri("PLNTATID")) Then tatiller.TryGetValue(CInt(planSatiri("PLNTATID")), tatil)

                ' Otomatik vardiya ailesi: aynı ailedeki aktif ve güne uygun tanımlardan girişe en yakını.
                If v IsNot Nothing AndAlso v.VardiyaGrup <> "" AndAlso g.Giris.HasValue Then
                    Dim girisDk = CInt(Math.Floor(g.Giris.Value.TimeOfDay.TotalMinutes)), planli = v
                    ' The distance is measured around the clock: an entry at 23:50 (1430) is 10
                    ' minutes from a 00:00 start; ties go first to the planned shift and then to
                    ' the lowest ID, and the planned shift is always a candidate, so First finds a
                    ' match.
                    v = vardiyalar.Values.Where(Function(x) x Is planli OrElse (x.Aktif AndAlso String.Equals(x.VardiyaGrup, planli.VardiyaGrup, StringComparison.OrdinalIgnoreCase) AndAlso PuantajGunTuruUygun(x.GunTuru, gun))).
                        OrderBy(Function(x) Math.Min(Math.Abs(girisDk - x.Giris), 1440 - Math.Abs(girisDk - x.Giris))).ThenBy(Function(x) If(x Is planli, 0, 1)).ThenBy(Function(x) x.Id).First
                End If
                If v IsNot Nothing Then g.CalismaSaatId = v.Id
                If tatil IsNot Nothing Then g.TatilId = tatil.Id

                Dim normal As New List(Of PuantajAralik), calisilan As New List(Of PuantajAralik), molalar As New List(Of PuantajAralik)
                Dim sliceler As New List(Of Tuple(Of FrmTanimCalismaSaatleri.CalismaDilimi, PuantajAralik))
                If v IsNot Nothing Then
                    Dim capa = PuantajCapa(gun, v)
                    Dim vardiya = PuantajPencere(capa, v, v.Giris, v.Cikis)
                    molalar = v.Molalar.Where(Function(m) m.Dus).Select(Function(m) PuantajPencere(capa, v, m.Bas, m.Bit)).ToList
                    ' A shift with no slices is treated as one normal-work slice from its entry to
                    ' its exit.
                    Dim dilimler = If(v.Dilimler.Count > 0, v.Dilimler, New List(Of FrmTanimCalismaSaatleri.CalismaDilimi) From {New FrmTanimCalismaSaatleri.CalismaDilimi With {.Alan = FrmTanimCalismaSaatleri.PuantajBordroAlani.NormalCalisma, .Bas = v.Giris, .Bit = v.Cikis}})
                    For Each d In dilimler
                        sliceler.Add(Tuple.Create(d, PuantajPencere(capa, v, d.Bas, d.Bit)))
                    Next
                    ' Expected normal time is the normal slices minus the breaks that are
                    ' deducted.
                    normal = PuantajCikar(sliceler.Where(Function(s) s.Item1.Alan = FrmTanimCalismaSaatleri.PuantajBordroAlani.NormalCalisma).Select(Function(s) s.Item2), molalar)

                    ' Toleranslar yalnız ilk girişe ve son çıkışa uygulanır: erken giriş sınırından önceki
                    ' giriş sınırdan, geç giriş sınırına kadarki giriş vardiya başından, erken çıkış
                    ' sınırından sonraki çıkış vardiya sonundan sayılır; geç çıkış sınırından sonrası sayılmaz.
                    Dim kapali = gunHareket.Where(Function(x) x.Cikis.HasValue).Select(Function(x) New PuantajAralik(x.Giris, x.Cikis.Value)).ToList
                    If kapali.Count > 0 Then
                        Dim ilkAralik = kapali(0)
                        If v.ErkenGiris.HasValue Then
                            ' Shift 08:00 (480) with early limit 07:30 (450): (480 − 450 + 1440)
                            ' mod 1440 = 30, so the limit is 07:30 and an entry at 07:10 counts
                            ' from 07:30.
                            Dim sinir = vardiya.Bas.AddMinutes(-((v.Giris - v.ErkenGiris.Value + 1440) Mod 1440))
                            If ilkAralik.Bas < sinir Then ilkAralik.Bas = sinir
                        End If
                        If v.GecGiris.HasValue Then
                            Dim sinir = vardiya.Bas.AddMinutes((v.GecGiris.Value - v.Giris + 1440) Mod 1440)
                            ' With a late limit of 08:10, an entry at 08:05 counts from 08:00, and
                            ' an entry at 08:15 stays as it is.
                            If ilkAralik.Bas > vardiya.Bas AndAlso ilkAralik.Bas <= sinir Then ilkAralik.Bas = vardiya.Bas
                        End If
                        ' The structure was changed as a copy, so it has to be written back into
                        ' the list.
                        kapali(0) = ilkAralik
                        Dim sonAralik = kapali(kapali.Count - 1)
                        If v.ErkenCikis.HasValue Then
                            Dim sinir = vardiya.Bit.AddMinutes(-((v.Cikis - v.ErkenCikis.Value + 1440) Mod 1440))
                            ' With the shift ending at 17:00 and an early-exit limit of 16:50, an
                            ' exit at 16:55 counts to 17:00; a late-exit limit of 17:30 cuts an
                            ' 18:00 exit to 17:30.
                            If sonAralik.Bit >= sinir AndAlso sonAralik.Bit < vardiya.Bit Then sonAralik.Bit = vardiya.Bit
                        End If
                        If v.GecCikis.HasValue Then
                            Dim sinir = vardiya.Bit.AddMinutes((v.GecCikis.Value - v.Cikis + 1440) Mod 1440)
                            If sonAralik.Bit > sinir Then sonAralik.Bit = sinir
                        End If
                        kapali(kapali.Count - 1) = sonAralik
                        ' Gün penceresi: gün dönümünden ertesi günün bitiş saatine kadar.
                        Dim gunPenceresi = New PuantajAralik(capa.AddMinutes(v.GunDonum), capa.AddDays(1).AddMinutes(v.GunBitis))
                        ' Intervals that the tolerances made empty or inverted are dropped, and
                        ' the rest is clipped to the day window, for example 10 March 06:00 to 11
                        ' March 06:00 when day start and day end are both 06:00.
                        calisilan = PuantajKesisim(kapali.Where(Function(x) x.Bit > x.Bas), {gunPenceresi})
                    End If
                ElseIf gunHareket.Count > 0 Then
                    kontrol.Add("Planda çalışma saati yok; giriş/çıkış var")
                End If

                ' Kısmi tatil saatleri plandadır (00:00 bitiş gün sonudur); tam gün tatilde normal çalışma beklenmez.
                If tatil IsNot Nothing Then
                    If IsDBNull(planSatiri("PLNTATBAS")) OrElse IsDBNull(planSatiri("PLNTATBIT")) Then
                        normal = New List(Of PuantajAralik)
                    Else
                        Dim tb = PuantajDakika(planSatiri("PLNTATBAS")).Value, te = PuantajDakika(planSatiri("PLNTATBIT")).Value
                        ' Partial holiday hours are placed on the calendar day, not on the shift
                        ' anchor; an end of 0 means midnight at the end of the day, so 13:00–00:00
                        ' removes the afternoon.
                        normal = PuantajCikar(normal, {New PuantajAralik(gun.AddMinutes(tb), gun.AddMinutes(If(te = 0, 1440, te)))})
                    End If
                End If
                Dim beklenen = PuantajSure(normal)

                ' Çalışılan süre dilimlere dağıtılır; düşülen molalar çıkarılır, en az / en çok süre uygulanır.
                For Each s In sliceler
                    Dim deger = PuantajAlanDegeri(s.Item1.Alan)
                    If Not deger.HasValue Then Continue For
                    Dim dk = PuantajSure(PuantajCikar(PuantajKesisim(calisilan, {s.Item2}), molalar))
                    ' A slice below its minimum counts nothing (minimum 30, worked 20 → 0), and a
                    ' slice above its maximum is capped; slices that map to the same type add up.
                    If dk < s.Item1.MinDakika Then dk = 0
                    If s.Item1.MaxDakika.HasValue AndAlso dk > s.Item1.MaxDakika.Value Then dk = s.Item1.MaxDakika.Value
                    g.Dakikalar(deger.Value) += dk
                Next
                ' Önce normal: beklenen normal süre dolana kadar mesai dakikaları normal çalışmaya aktarılır.
                If v IsNot Nothing AndAlso v.OnceNormal Then
                    For Each mesai In {PuantajDeger.Tatil, PuantajDeger.HaftaTatili}
                        ' Expected 450, normal worked 420, 50% overtime 60: 30 is moved, giving
                        ' 450 and 30; the 100% overtime then moves nothing because the gap is
                        ' already 0.
                        Dim aktar = Math.Max(0, Math.Min(beklenen - g.Dakikalar(PuantajDeger.Fiili), g.Dakikalar(mesai)))
                        g.Dakikalar(mesai) -= aktar : g.Dakikalar(PuantajDeger.Fiili) += aktar
                    Next
                End If
                ' The transfer does not change this sum, so the holiday and full-day rules below
                ' see the total worked time.
                Dim calisma = g.Dakikalar(PuantajDeger.Fiili) + g.Dakikalar(PuantajDeger.Tatil) + g.Dakikalar(PuantajDeger.HaftaTatili)

                ' Tatil hesaplama türü: hak, plana göre çalışma veya ikisi.
                Dim hakVer = False
                If tatil IsNot Nothing Then
                    durum.Add(tatil.Ad)
                    Select Case tatil.Tur
                        Case FrmTanimTatil.TatilHesapTuru.YalnizHak
                            hakVer = True
                            ' Holiday-only hours clear every duration, including time actually
                            ' worked, before the entitlement is added.
                            For Each d As PuantajDeger In [Enum].GetValues(GetType(PuantajDeger)) : g.Dakikalar(d) = 0 : Next
                            calisma = 0
                        Case FrmTanimTatil.TatilHesapTuru.HakVeCalisma : hakVer = True
                        ' The entitlement is given only if some time was worked.
                        Case FrmTanimTatil.TatilHesapTuru.CalistiysaHakVeCalisma : hakVer = calisma > 0
                    End Select
                    If hakVer Then
                        Dim tatilDegeri = PuantajAlanDegeri(tatil.Alan)
                        If tatilDegeri.HasValue Then g.Dakikalar(tatilDegeri.Value) += tatil.HakDakika
                        ' A full-day holiday also adds 450 minutes to normal work, on top of the
                        ' minutes in the holiday's own field.
                        If tatil.Gun Then g.Dakikalar(PuantajDeger.Fiili) += PuantajTamGunDakika
                    End If
                End If
                ' Bir tam gün say: çalışma eşiği aşarsa seçilen alana bir tam gün yazılır.
                If v IsNot Nothing AndAlso v.GunEkle AndAlso calisma > v.GunEsik Then
                    Dim gunDegeri = PuantajAlanDegeri(v.GunAlani)
                    ' The threshold must be passed strictly; the field is raised to the expected
                    ' time or, when nothing was expected, to 450, and it is never lowered.
                    If gunDegeri.HasValue Then g.Dakikalar(gunDegeri.Value) = Math.Max(g.Dakikalar(gunDegeri.Value), If(beklenen > 0, beklenen, PuantajTamGunDakika))
                End If
                If v IsNot Nothing Then durum.Add(v.Kod)

                ' Onaylı izinler beklenen normal çalışma saatleriyle kesiştiği kadar sayılır; aynı saat
                ' iki izne yazılmaz. Onay bekleyen izin günü kontrole düşürür.
                Dim izinsiz = normal
                For Each iz As DataRow In izinler.Rows
                    Dim aralik = New PuantajAralik(CDate(iz("PERIZINBASTAR")), CDate(iz("PERIZINBITTAR")))
                    ' A leave is considered if it touches expected normal time or the calendar
                    ' day, so a pending leave on a day off still puts that day under control.
                    If PuantajKesisim({aralik}, normal.Concat({New PuantajAralik(gun, gun.AddDays(1))})).Count = 0 Then Continue For
                    ' A leave with no action gets −1, which matches neither the pending nor the
                    ' approved status, so it is ignored.
                    Dim sonDurum = If(IsDBNull(iz("AKTDURUM")), -1, CInt(iz("AKTDURUM")))
                    If sonDurum = bekliyor Then kontrol.Add("Onay bekleyen izin") : Continue For
                    If sonDurum <> onayli Then Continue For
                    Dim kesisen = PuantajKesisim({aralik}, izinsiz)
                    Dim dk = PuantajSure(kesisen)
                    If dk <= 0 Then Continue For
                    ' Minutes already counted are removed from izinsiz, so a second leave over the
                    ' same hour adds nothing.
                    izinsiz = PuantajCikar(izinsiz, kesisen)
                    Dim tur As PuantajDeger, ad As String
                    ' Report comes first, then unpaid (PERIZINTURTIPI), then annual; a leave that
                    ' is none of these counts as excused.
                    If Not IsDBNull(iz("IZINTANRAPOR")) AndAlso CBool(iz("IZINTANRAPOR")) Then
                        tur = PuantajDeger.Raporlu : ad = "Rapor"
                    ElseIf Not IsDBNull(iz("PERIZINTURTIPI")) AndAlso CBool(iz("PERIZINTURTIPI")) Then
                        tur = PuantajDeger.Ucretsiz : ad = "Ücretsiz izin"
                    ElseIf Not IsDBNull(iz("IZINTANYILLIK")) AndAlso CBool(iz("IZINTANYILLIK")) Then
                        tur = PuantajDeger.Izinli : ad = "Yıllık izin"
                    Else
                        tur = PuantajDeger.Mazeret : ad = "Mazeret izni"
                    End If
                    g.Dakikalar(tur) += dk
                    If Not durum.Contains(ad) Then durum.Add(ad)
                Next

                ' Yuvarlama çalışma, mesai, mazeret ve eksik sürelere uygulanır; izin saatleri korunur.
                Dim kat = If(v Is Nothing, 0, v.Yuvarlama)
                For Each d In {PuantajDeger.Fiili, PuantajDeger.Tatil, PuantajDeger.HaftaTatili, PuantajDeger.Mazeret}
                    g.Dakikalar(d) = PuantajYuvarla(g.Dakikalar(d), kat)
                Next
                ' Eksik: beklenen normal süreden çalışma ve ücretli izin/rapor ile karşılanmayan kısım.
                ' Ücretsiz izin eksikte kalır; aylık hesap onu mesaiyle kapatmaz.
                Dim eksik = beklenen - g.Dakikalar(PuantajDeger.Fiili) - g.Dakikalar(PuantajDeger.Izinli) - g.Dakikalar(PuantajDeger.Mazeret) - g.Dakikalar(PuantajDeger.Raporlu)
                ' Expected 450, worked 390, no leave: the shortfall is 60 before rounding; a
                ' negative result becomes 0.
                g.Dakikalar(PuantajDeger.RaporEksik) = PuantajYuvarla(Math.Max(0, eksik), kat)
                ' When hakVer is True a holiday was found, so tatil is not Nothing at this point.
                g.NormalHakDakika = beklenen + If(hakVer, tatil.HakDakika, 0)
                ' Absent means time was expected, nothing was worked, and no approved leave
                ' covered any part of the expected time.
                If beklenen > 0 AndAlso calisma = 0 AndAlso PuantajSure(izinsiz) = beklenen Then durum.Add("Devamsız")
            End If

            g.Kontrol = kontrol.Count > 0
            ' Status words come first and the control notes after them; only the control notes are
            ' de-duplicated.
            g.Durum = String.Join("; ", durum.Concat(kontrol.Distinct))
            sonuc.Gunler.Add(g)
            gun = gun.AddDays(1)
        End While
    End Sub

#End Region

End Class

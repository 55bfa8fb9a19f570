''' <summary>
''' Validates and stores a single manual entry/exit record for a personnel member in the
''' TIK_GIRISCIKIS table of the HR database. SatirdanOku builds a HareketKaydi from a grid row and
''' keeps a detached copy of that row as a snapshot. Kaydet checks permission and field rules
''' through Dogrula, then opens a serializable transaction and re-reads the person and all of their
''' records. It compares the edited record with the snapshot, rejects same-day or overlapping
''' records through CakismaKontrolu, and finally inserts (Id 0) or updates. Every rule failure
''' surfaces as an exception carrying a user-facing message.
''' </summary>
Friend NotInheritable Class PersonelGirisCikisIslemleri
    Friend Class HareketKaydi
        Public Id As Integer
        Public GirisTarihi As Date?
        Public CikisTarihi As Date?
        Public GirisSaati As TimeSpan?
        Public CikisSaati As TimeSpan?
        Public Onceki As DataRow
    End Class

    Private Shared Function Db() As String
        If String.IsNullOrWhiteSpace(ObredexCommon.Islemler.IKName) Then Throw New InvalidOperationException("İnsan kaynakları veritabanı seçilmemiş.")
        ' Bracket-quotes the database name for splicing into SQL; doubling ']' stops a name
        ' containing it from closing the identifier early, so ab]c becomes [ab]]c].
        Return "[" & ObredexCommon.Islemler.IKName.Replace("]", "]]") & "]"
    End Function

    Friend Shared Function DuzenlemeYetkisi(Optional ByVal uyar As Boolean = False) As Boolean
        Dim yetki = New ObredexCommon.Obredex.Yetki.Controls(ObredexCommon.Islemler.KulInfo.KULYETKIKOD, ObredexCommon.Islemler.Command)
        ' Both the personnel edit right and the Puantaj Aktar right are required; AndAlso skips
        ' the second check (and its warning) when the first fails.
        Return yetki.Personel(ObredexCommon.Obredex.Yetki.Personel.Duzenle, uyar) AndAlso
            yetki.Puantaj(ObredexCommon.Obredex.Yetki.Puantaj.PuantajAktar, uyar)
    End Function

    Friend Shared Function SaatOku(value As Object) As TimeSpan?
        ' Blank text, DBNull and Nothing all mean no time, while text that is present but
        ' unparseable throws instead of being treated as empty.
        If value Is Nothing OrElse IsDBNull(value) OrElse String.IsNullOrWhiteSpace(value.ToString()) Then Return Nothing
        If TypeOf value Is TimeSpan Then Return DirectCast(value, TimeSpan)
        If TypeOf value Is Date Then Return CDate(value).TimeOfDay
        Dim sonuc As TimeSpan
        ' Accepts text with or without seconds and with one or two hour digits, so 7:05 and
        ' 07:05:30 both parse.
        If Not TimeSpan.TryParseExact(value.ToString().Trim(), {"hh\:mm\:ss", "h\:mm\:ss", "hh\:mm", "h\:mm"}, Globalization.CultureInfo.InvariantCulture, sonuc) Then
            Throw New ArgumentException("Geçerli bir saat giriniz (SS:dd:ss).")
        End If
        Return sonuc
    End Function

    Private Shared Function TarihOku(value As Object) As Date?
        If value Is Nothing OrElse IsDBNull(value) Then Return Nothing
        ' The time part is dropped so that dates compare by day.
        Return CDate(value).Date
    End Function

    Friend Shared Function SatirdanOku(row As DataRow) As HareketKaydi
        ' With no row, the result is a blank new record with Id 0 and today's entry date.
        If row Is Nothing Then Return New HareketKaydi With {.GirisTarihi = Date.Today}
        ' Clone copies only the schema and ImportRow adds a copy of the row, so Onceki keeps the
        ' values as read even if the grid row is later edited.
        Dim tablo = row.Table.Clone()
        tablo.ImportRow(row)
        Return New HareketKaydi With {
            .Id = CInt(row("GIRCIKID")),
            .GirisTarihi = TarihOku(row("GTARIH")),
            .GirisSaati = SaatOku(row("GSAAT")),
            .CikisTarihi = TarihOku(row("CTARIH")),
            .CikisSaati = SaatOku(row("CSAAT")),
            .Onceki = tablo.Rows(0)
        }
    End Function

    Friend Shared Sub Dogrula(k As HareketKaydi)
        ' Id 0 means a new record; only negative Ids are rejected here.
        If k Is Nothing OrElse k.Id < 0 Then Throw New ArgumentException("Geçerli kayıt seçiniz.")
        If Not k.GirisTarihi.HasValue OrElse Not k.GirisSaati.HasValue Then Throw New ArgumentException("Giriş tarihini ve giriş saatini giriniz.")
        For Each tarih In {k.GirisTarihi, k.CikisTarihi}
            If tarih.HasValue AndAlso (tarih.Value.Year < 1902 OrElse tarih.Value.Year > 2099) Then Throw New ArgumentException("Tarih 1902–2099 aralığında olmalıdır.")
        Next
        For Each saat In {k.GirisSaati, k.CikisSaati}
            ' Rejects negative values, values of a full day or more, and fractional seconds,
            ' because the time is stored as hh:mm:ss text.
            If saat.HasValue AndAlso (saat.Value < TimeSpan.Zero OrElse saat.Value >= TimeSpan.FromDays(1) OrElse saat.Value.Ticks Mod TimeSpan.TicksPerSecond <> 0) Then Throw New ArgumentException("Saat 00:00:00–23:59:59 aralığında olmalıdır.")
        Next
        If k.CikisTarihi.HasValue <> k.CikisSaati.HasValue Then Throw New ArgumentException("Çıkış tarihi ve saati birlikte girilmeli veya ikisi de boş bırakılmalıdır.")
        ' Exit must fall strictly after entry by full timestamp: entry at 22:00 and exit at 06:00
        ' on the same day fails, while exit at 06:00 the next day passes.
        If k.CikisTarihi.HasValue AndAlso (k.CikisTarihi.Value.Date.Add(k.CikisSaati.Value) <= k.GirisTarihi.Value.Date.Add(k.GirisSaati.Value)) Then
            Throw New ArgumentException("Çıkış, girişten sonra olmalıdır. Gece çalışmasında çıkış tarihini ertesi gün seçiniz.")
        End If
        ' An existing record must carry the snapshot of its own row, because Kaydet compares that
        ' snapshot with the database row.
        If k.Id > 0 AndAlso (k.Onceki Is Nothing OrElse CInt(k.Onceki("GIRCIKID")) <> k.Id) Then Throw New InvalidOperationException("Kayıt bilgisi eksik. Listeyi yenileyip kaydı yeniden açınız.")
    End Sub

    Friend Shared Sub CakismaKontrolu(k As HareketKaydi, hareketler As DataTable)
        Dim digerleri = hareketler.AsEnumerable().Where(Function(r) CInt(r("GIRCIKID")) <> k.Id).ToList()
        ' The one-record-per-day rule applies to new records and to edits that move the entry
        ' date; OrElse keeps a new record's Onceki from being read.
        If k.Id = 0 OrElse Not Nullable.Equals(TarihOku(k.Onceki("GTARIH")), k.GirisTarihi) Then
            If digerleri.Any(Function(r) TarihOku(r("GTARIH")) = k.GirisTarihi.Value.Date) Then Throw New InvalidOperationException("Bu personelin seçilen güne ait kaydı var. Yeni kayıt yerine mevcut satırı düzenleyiniz.")
        End If

        Dim baslangic = k.GirisTarihi.Value.Date.Add(k.GirisSaati.Value)
        ' A record without an exit is treated as running up to Date.MaxValue.
        Dim bitis = If(k.CikisTarihi.HasValue, k.CikisTarihi.GetValueOrDefault().Date.Add(k.CikisSaati.GetValueOrDefault()), Date.MaxValue)
        For Each kayit In digerleri
            Dim gt = TarihOku(kayit("GTARIH")), gs = SaatOku(kayit("GSAAT"))
            Dim ct = TarihOku(kayit("CTARIH")), cs = SaatOku(kayit("CSAAT"))
            If Not gt.HasValue OrElse Not gs.HasValue Then Throw New InvalidOperationException("Önce " & kayit("GIRCIKID").ToString() & " numaralı eksik giriş kaydını düzeltiniz.")
            Dim acikCikis = Not ct.HasValue OrElse Not cs.HasValue
            ' Two open records cannot coexist: if another record is open, this one must have an
            ' exit.
            If acikCikis AndAlso Not k.CikisTarihi.HasValue Then Throw New InvalidOperationException("Personelin başka bir açık girişi var. Önce o kaydın çıkışını tamamlayınız.")
            Dim eskiBaslangic = gt.Value.Add(gs.Value)
            Dim eskiBitis = If(acikCikis, Date.MaxValue, ct.GetValueOrDefault().Add(cs.GetValueOrDefault()))
            ' This is a half-open overlap test, so touching intervals pass: 08:00–12:00 against
            ' 12:00–16:00 is allowed, while 08:00–12:01 clashes.
            If baslangic < eskiBitis AndAlso eskiBaslangic < bitis Then Throw New InvalidOperationException("Girilen saatler " & kayit("GIRCIKID").ToString() & " numaralı giriş/çıkış kaydıyla çakışıyor.")
        Next
    End Sub

    Private Shared Function Oku(cmd As SqlClient.SqlCommand) As DataTable
        Dim sonuc = New DataTable()
        ' Fill runs on the command's already open connection and transaction.
        Using adp = New SqlClient.SqlDataAdapter(cmd) : adp.Fill(sonuc) : End Using
        Return sonuc
    End Function

    Private Shared Function AyniKayit(guncel As DataRow, onceki As DataRow) As Boolean
        ' The record counts as unchanged only if the trimmed PKNO (compared case-insensitively),
        ' the date and time columns and GUNCELLEMETARIHI all match the snapshot; two DBNull values
        ' count as equal.
        If onceki Is Nothing OrElse Not String.Equals(guncel("PKNO").ToString().Trim(), onceki("PKNO").ToString().Trim(), StringComparison.OrdinalIgnoreCase) Then Return False
        For Each kolon In {"GTARIH", "GSAAT", "CTARIH", "CSAAT", "GUNCELLEMETARIHI"}
            If Not Object.Equals(guncel(kolon), onceki(kolon)) Then Return False
        Next
        Return True
    End Function

    Friend Shared Function Kaydet(personelId As Integer, pkNo As String, k As HareketKaydi) As Integer
        If Not DuzenlemeYetkisi() Then Throw New UnauthorizedAccessException("Giriş/çıkış kaydetmek için Puantaj Aktar yetkisi gereklidir.")
        Dogrula(k)
        pkNo = If(pkNo, "").Trim()
        If personelId <= 0 OrElse pkNo = "" OrElse pkNo.Length > 20 Then Throw New ArgumentException("Kayıtlı personel ve geçerli PK numarası seçiniz.")
        If String.IsNullOrWhiteSpace(ObredexCommon.Islemler.KulKod) Then Throw New InvalidOperationException("Geçerli kullanıcı oturumu bulunamadı.")

        ' Opens a separate connection from the connection string of Islemler.Command and keeps the
        ' transaction on it.
        Using baglanti = New SqlClient.SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
            baglanti.Open()
            ' Serializable isolation, together with HOLDLOCK and UPDLOCK, holds the rows and
            ' ranges read until commit, so no concurrent save can slip a record in between the
            ' checks and the write.
            Using transaction = baglanti.BeginTransaction(IsolationLevel.Serializable)
                Using cmd = New SqlClient.SqlCommand() With {.Connection = baglanti, .Transaction = transaction}
                    cmd.CommandText = "SELECT PERID,PERPKNO FROM " & Db() & "..TIK_PERSONEL WITH(HOLDLOCK) WHERE PERID=@per"
                    cmd.Parameters.Add("@per", SqlDbType.Int).Value = personelId
                    Dim perTablo = Oku(cmd)
                    ' The PK number passed in must still belong to this PERID, otherwise the
                    ' caller's personnel data is stale.
                    If perTablo.Rows.Count <> 1 OrElse Not String.Equals(perTablo.Rows(0)("PERPKNO").ToString().Trim(), pkNo, StringComparison.OrdinalIgnoreCase) Then
                        Throw New DBConcurrencyException("Personelin PK numarası değişmiş. Personel kartını yeniden açınız.")
                    End If
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@pk", SqlDbType.NVarChar, 20).Value = pkNo
                    ' Records link to people by trimmed PKNO text, so the PK must match exactly
                    ' one personnel row.
                    cmd.CommandText = "SELECT COUNT(*) FROM " & Db() & "..TIK_PERSONEL WITH(HOLDLOCK) WHERE LTRIM(RTRIM(PERPKNO)) COLLATE DATABASE_DEFAULT=@pk COLLATE DATABASE_DEFAULT"
                    If CInt(cmd.ExecuteScalar()) <> 1 Then Throw New InvalidOperationException("Aynı PK numarası birden fazla personelde bulunuyor. Önce personel kartlarını düzeltiniz.")

                    ' Loads and locks all of the person's records for the concurrency and overlap
                    ' checks.
                    cmd.CommandText = "SELECT GIRCIKID,PKNO,GTARIH,GSAAT,CTARIH,CSAAT,GUNCELLEMETARIHI FROM " & Db() & "..TIK_GIRISCIKIS WITH(UPDLOCK,HOLDLOCK) WHERE LTRIM(RTRIM(PKNO)) COLLATE DATABASE_DEFAULT=@pk COLLATE DATABASE_DEFAULT ORDER BY GIRCIKID"
                    Dim hareketler = Oku(cmd)
                    If k.Id > 0 Then
                        Dim canli = hareketler.AsEnumerable().SingleOrDefault(Function(r) CInt(r("GIRCIKID")) = k.Id)
                        If canli Is Nothing OrElse Not AyniKayit(canli, k.Onceki) Then Throw New DBConcurrencyException("Giriş/çıkış kaydı değişmiş veya silinmiş. Listeyi yenileyip yeniden düzenleyiniz.")
                    End If
                    CakismaKontrolu(k, hareketler)

                    Dim sourceKey = False
                    If k.Id = 0 Then
                        ' Only inserts need to know whether the optional SOURCEKEY column exists.
                        cmd.CommandText = "SELECT COUNT(*) FROM " & Db() & ".sys.columns WHERE object_id=OBJECT_ID(@tablo) AND name=N'SOURCEKEY'"
                        cmd.Parameters.Clear()
                        cmd.Parameters.Add("@tablo", SqlDbType.NVarChar, 256).Value = Db() & ".dbo.TIK_GIRISCIKIS"
                        sourceKey = CInt(cmd.ExecuteScalar()) > 0
                    End If

                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@pk", SqlDbType.NVarChar, 20).Value = pkNo
                    cmd.Parameters.Add("@gt", SqlDbType.Date).Value = k.GirisTarihi.Value.Date
                    ' Times are written as invariant hh:mm:ss text, so 7:05 becomes 07:05:00.
                    cmd.Parameters.Add("@gs", SqlDbType.NVarChar, 8).Value = k.GirisSaati.Value.ToString("hh\:mm\:ss", Globalization.CultureInfo.InvariantCulture)
                    cmd.Parameters.Add("@ct", SqlDbType.Date).Value = If(k.CikisTarihi.HasValue, CObj(k.CikisTarihi.GetValueOrDefault().Date), DBNull.Value)
                    cmd.Parameters.Add("@cs", SqlDbType.NVarChar, 8).Value = If(k.CikisSaati.HasValue, CObj(k.CikisSaati.GetValueOrDefault().ToString("hh\:mm\:ss", Globalization.CultureInfo.InvariantCulture)), DBNull.Value)

                    If k.Id = 0 Then
                        cmd.CommandText = "INSERT INTO " & Db() & "..TIK_GIRISCIKIS(" & If(sourceKey, "SOURCEKEY,", "") & "PKNO,GTARIH,GSAAT,CTARIH,CSAAT,AKTARIMTARIHI,GUNCELLEMETARIHI) VALUES(" & If(sourceKey, "@source,", "") & "@pk,@gt,@gs,@ct,@cs,GETDATE(),GETDATE()); SELECT CAST(SCOPE_IDENTITY() AS int);"
                        ' Each manual insert gets its own SOURCEKEY, made of the MANUEL| prefix
                        ' and a new GUID.
                        If sourceKey Then cmd.Parameters.Add("@source", SqlDbType.NVarChar, 120).Value = "MANUEL|" & Guid.NewGuid().ToString("N")
                        ' SCOPE_IDENTITY returns the identity generated by this INSERT and not one
                        ' from another scope.
                        Dim yeniId = CInt(cmd.ExecuteScalar())
                        transaction.Commit()
                        Return yeniId
                    End If

                    cmd.Parameters.Add("@id", SqlDbType.Int).Value = k.Id
                    ' Repeating the PK in WHERE keeps the update from touching another person's
                    ' record; any count other than one throws before commit, so the transaction is
                    ' rolled back when disposed.
                    cmd.CommandText = "UPDATE " & Db() & "..TIK_GIRISCIKIS SET GTARIH=@gt,GSAAT=@gs,CTARIH=@ct,CSAAT=@cs,GUNCELLEMETARIHI=GETDATE() WHERE GIRCIKID=@id AND LTRIM(RTRIM(PKNO)) COLLATE DATABASE_DEFAULT=@pk COLLATE DATABASE_DEFAULT"
                    If cmd.ExecuteNonQuery() <> 1 Then Throw New DBConcurrencyException("Giriş/çıkış kaydı güncellenemedi.")
                    transaction.Commit()
                    Return k.Id
                End Using
            End Using
        End Using
    End Function
End Class

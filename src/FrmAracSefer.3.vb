' Validates, saves, deletes and lists vehicle trip records in SQL Server tables addressed through
' Islemler.IKName, each operation first checking a permission through FrmArac. SeferiKaydet runs
' SeferBilgileriniDogrula and then, inside one transaction, locks the vehicle row, checks the
' odometer reading, writes the main TARC_SEFER row and rewrites its staff and place child rows.
' SeferiSil removes the child rows before the parent in one transaction. SeferListesi reads trips
' and their child rows in three queries and folds the children back into list columns on each trip
' row. Each database method closes the passed connection if it is open, opens it itself and closes
' it again when done.
Imports System.Data.SqlClient
Imports System.Globalization
Imports DevExpress.XtraEditors
Imports ObredexCommon
Partial Public Class FrmAracSefer
    Inherits XtraForm

    ''' <summary>
    ''' Throws ArgumentException with a user-facing message on the first broken rule. It trims
    ''' Aciklama in place, so the caller's object holds the trimmed text afterwards. Id 0 stands for
    ''' a new trip. Return date and km are checked only when Donus has a value; otherwise DonusKm is
    ''' ignored.
    ''' </summary>
    Friend Shared Sub SeferBilgileriniDogrula(b As SeferBilgisi)
        If b Is Nothing OrElse b.Id < 0 OrElse b.AracId <= 0 Then Throw New ArgumentException("Geçerli Bir Sefer ve Araç Seçiniz ...")
        ' Bounds come from SqlDateTime, so a default Date with year 1 is rejected before it
        ' reaches a datetime column.
        If b.Cikis < SqlTypes.SqlDateTime.MinValue.Value OrElse b.Cikis > SqlTypes.SqlDateTime.MaxValue.Value Then Throw New ArgumentException("Geçerli Çıkış Tarihi Giriniz ...")
        ' Km is a Decimal but must be whole: 1234.5 fails because Truncate gives 1234.
        If b.CikisKm < 0D OrElse Decimal.Truncate(b.CikisKm) <> b.CikisKm Then Throw New ArgumentException("Çıkış Kilometresi Sıfır veya Pozitif Tam Sayı Olmalıdır ...")
        If b.GorevlendirenId <= 0 Then Throw New ArgumentException("Görevlendireni Seçiniz ...")
        b.Aciklama = If(b.Aciklama, "").Trim()
        If b.Aciklama.Length > 80 Then Throw New ArgumentException("Sefer Açıklaması En Fazla 80 Karakter Olabilir ...")
        If b.Gorevliler Is Nothing OrElse b.Gorevliler.Count = 0 OrElse b.GorevYerleri Is Nothing OrElse b.GorevYerleri.Count = 0 Then Throw New ArgumentException("Görevli Personel ve Görev Yeri Ekleyiniz ...")
        Dim perIds As New HashSet(Of Integer)
        For Each p In b.Gorevliler
            ' HashSet.Add returns False on a repeated PerId, so listing the same person twice
            ' fails here.
            If p Is Nothing OrElse p.PerId <= 0 OrElse Not perIds.Add(p.PerId) Then Throw New ArgumentException("Görevli Personel Seçimi Hatalı veya Tekrarlanmış ...")
        Next
        For Each yer In b.GorevYerleri
            If String.IsNullOrWhiteSpace(yer) OrElse yer.Length > 250 Then Throw New ArgumentException("Görev Yeri 1-250 Karakter Olmalıdır ...")
        Next
        If b.Donus.HasValue Then
            ' Only the upper bound is needed: Donus must not be earlier than Cikis, which already
            ' passed the lower bound. Equal times are allowed.
            If b.Donus.Value > SqlTypes.SqlDateTime.MaxValue.Value OrElse b.Donus.Value < b.Cikis Then Throw New ArgumentException("Dönüş Tarihi Geçersiz veya Çıkıştan Önce ...")
            ' Equal km, meaning a zero-distance trip, passes; CikisKm 1500 with DonusKm 1499
            ' fails.
            If b.DonusKm < b.CikisKm OrElse Decimal.Truncate(b.DonusKm) <> b.DonusKm Then Throw New ArgumentException("Dönüş Kilometresi Çıkıştan Küçük Olamaz ve Tam Sayı Olmalıdır ...")
        End If
    End Sub

    ''' <summary>
    ''' Inserts a trip when Id is 0, or updates it, and returns its SEFERID. Permissions choose the
    ''' path. A new trip needs NewSefer, plus the return permission if it already has a return. An
    ''' existing trip needs EditingSefer for a full edit, while a user with only EditingSeferDonus
    ''' reaches the return-only update inside the transaction. Any failure rolls back and rethrows.
    ''' </summary>
    Friend Shared Function SeferiKaydet(baglan As SqlConnection, b As SeferBilgisi) As Integer
        ' Checked before the permission tests because the full validation below may be skipped.
        If b Is Nothing OrElse b.Id < 0 OrElse b.AracId <= 0 Then Throw New ArgumentException("Geçerli Bir Sefer ve Araç Seçiniz ...")
        Dim aracYetkiVar As Boolean = FrmArac.YetkiKontrol(Obredex.Yetki.Arac.EditingSefer, False, Nothing)
        Dim donusYetkiVar As Boolean = FrmArac.YetkiKontrol(Obredex.Yetki.Arac.EditingSeferDonus, False, Nothing)
        If b.Id = 0 Then
            FrmArac.YetkiDogrula(Obredex.Yetki.Arac.NewSefer)
            If b.Donus IsNot Nothing AndAlso Not donusYetkiVar Then Throw New UnauthorizedAccessException("Sefer dönüş işlemi için yetkiniz bulunmuyor.")
        ElseIf Not aracYetkiVar AndAlso Not donusYetkiVar Then
            Throw New UnauthorizedAccessException("Sefer düzenleme yetkiniz bulunmuyor.")
        End If
        ' An existing trip edited with only the return permission skips full validation. The
        ' return-only path below checks what it writes against the stored departure instead. It
        ' never reads Gorevliler or GorevYerleri, which may therefore be empty.
        If b.Id = 0 OrElse aracYetkiVar Then SeferBilgileriniDogrula(b)
        ' DakikayaIndir is applied here and to the stored dates read back below, so the equality
        ' test on return dates compares values treated the same way.
        b.Cikis = DakikayaIndir(b.Cikis)
        If b.Donus.HasValue Then b.Donus = DakikayaIndir(b.Donus.Value)

        ' Reopened from a known state so the transaction starts on a fresh session; the Finally
        ' block closes it whatever happens.
        If baglan.State <> ConnectionState.Closed Then baglan.Close()
        baglan.Open()
        Try
            Using tx As SqlTransaction = baglan.BeginTransaction
                Using k As New SqlCommand With {.Connection = baglan, .Transaction = tx}
                    Try
                        ' UPDLOCK,HOLDLOCK keeps the vehicle row locked until commit or rollback.
                        ' The plate, not ARACID, is what links TARC_SEFER rows to a vehicle.
                        k.CommandText = $"SELECT PLAKA FROM {Islemler.IKName}..TARC_BILGILERI WITH(UPDLOCK,HOLDLOCK) WHERE ARACID=@AracId"
                        k.Parameters.AddWithValue("@AracId", b.AracId)
                        ' A missing row gives Nothing and a NULL gives DBNull. Both become an
                        ' empty string, which the next line reports as not found.
                        Dim aracPlaka As String = Convert.ToString(k.ExecuteScalar()).Trim
                        If aracPlaka = "" Then Throw New InvalidOperationException("Araç kaydı bulunamadı; araç listesini yenileyiniz.")
                        If aracPlaka.Length > 40 Then Throw New ArgumentException("Sefer için araç plakası en fazla 40 karakter olabilir.")

                        If b.Id > 0 Then
                            k.Parameters.Clear()
                            k.Parameters.AddWithValue("@Id", b.Id)
                            k.Parameters.AddWithValue("@Plaka", aracPlaka)
                            ' Matching on both id and plate means a trip id belonging to another
                            ' vehicle finds no row and fails as not found. The lock holds the trip
                            ' row for the rest of the transaction.
                            k.CommandText = $"SELECT CIKISTAR,CIKISKM,DONUSTAR,DONUSKM FROM {Islemler.IKName}..TARC_SEFER WITH(UPDLOCK,HOLDLOCK) WHERE SEFERID=@Id AND ARACPLAKA=@Plaka"
                            Dim dt As New DataTable
                            Using da As New SqlDataAdapter(k)
                                da.Fill(dt)
                            End Using
                            If dt.Rows.Count <> 1 Then Throw New InvalidOperationException("Sefer kaydı bulunamadı.")
                            Dim row As DataRow = dt.Rows(0)
                            ' A stored return on or before 1900-01-01 counts as no return, the
                            ' same rule the list query uses to turn it into NULL.
                            Dim donus As DateTime? = If(Not IsDBNull(row("DONUSTAR")) AndAlso CDate(row("DONUSTAR")) > New Date(1900, 1, 1), DakikayaIndir(CDate(row("DONUSTAR"))), CType(Nothing, DateTime?))
                            ' Without the return permission, the return date must equal the stored
                            ' one, and both absent counts as equal. When a return is given,
                            ' DonusKm must also equal the stored DONUSKM, with NULL read as 0.
                            ' Such a user may still edit departure data but not the return.
                            If Not donusYetkiVar AndAlso (Not Nullable.Equals(donus, b.Donus) OrElse (b.Donus IsNot Nothing AndAlso b.DonusKm <> If(IsDBNull(row("DONUSKM")), 0D, CDec(row("DONUSKM"))))) Then Throw New UnauthorizedAccessException("Sefer dönüş bilgilerini değiştirme yetkiniz bulunmuyor.")

                            ' Return-only path: departure date and km come from the database, not
                            ' from b, and only the four return columns are written.
                            If Not aracYetkiVar Then
                                Dim cikis = DakikayaIndir(CDate(row("CIKISTAR")))
                                Dim cikisKm = CDec(row("CIKISKM"))
                                ' The stored departure km is rechecked against SonGirisKilometresi
                                ' for this vehicle, trip and stored departure time, within the
                                ' same transaction.
                                CikisKilometresiniDogrula(cikisKm, SonGirisKilometresi(baglan, b.AracId, b.Id, cikis, tx))
                                If b.Donus IsNot Nothing Then
                                    If b.Donus.Value < cikis OrElse b.Donus.Value > SqlTypes.SqlDateTime.MaxValue.Value Then Throw New ArgumentException("Dönüş tarihini kontrol ediniz.")
                                    If b.DonusKm < cikisKm OrElse Decimal.Truncate(b.DonusKm) <> b.DonusKm Then Throw New ArgumentException("Dönüş kilometresi çıkıştan küçük olamaz ve tam sayı olmalıdır.")
                                End If
                                ' @Id and @Plaka added above stay in the collection, so the UPDATE
                                ' reuses them. Without a return the row gets a NULL date, 0 km and
                                ' 0 total.
                                k.Parameters.AddWithValue("@DonusTar", If(b.Donus IsNot Nothing, CType(b.Donus.Value, Object), DBNull.Value))
                                k.Parameters.AddWithValue("@DonusKm", If(b.Donus IsNot Nothing, b.DonusKm, 0D))
                                k.Parameters.AddWithValue("@ToplamKm", If(b.Donus IsNot Nothing, b.DonusKm - cikisKm, 0D))
                                ' Duration is stored as an offset from 1900-01-01. A departure at
                                ' 08:00 and a return at 10:30 the same day give 1900-01-01 02:30;
                                ' a 26-hour trip gives 1900-01-02 02:00.
                                k.Parameters.AddWithValue("@ToplamSure", If(b.Donus IsNot Nothing, CType(New Date(1900, 1, 1).Add(b.Donus.Value - cikis), Object), DBNull.Value))
                                k.CommandText = $"UPDATE {Islemler.IKName}..TARC_SEFER SET DONUSTAR=@DonusTar,DONUSKM=@DonusKm,TOPLAMKM=@ToplamKm,TOPLAMSURE=@ToplamSure WHERE SEFERID=@Id AND ARACPLAKA=@Plaka"
                                If k.ExecuteNonQuery <> 1 Then Throw New InvalidOperationException("Sefer kaydı bulunamadı.")
                                ' Commits and returns early, leaving the staff and place child
                                ' rows as they are.
                                tx.Commit()
                                Return b.Id
                            End If
                        End If

                        ' A new trip passes no time limit to SonGirisKilometresi; an existing trip
                        ' passes its own departure time.
                        Dim cikisSiniri As DateTime? = If(b.Id > 0, CType(b.Cikis, DateTime?), Nothing)
                        CikisKilometresiniDogrula(b.CikisKm, SonGirisKilometresi(baglan, b.AracId, b.Id, cikisSiniri, tx))

                        ' The assigning person and every assigned person are each checked once,
                        ' even if the assigner also appears in the list.
                        Dim perIds As New HashSet(Of Integer) From {b.GorevlendirenId}
                        For Each p As SeferPersonelSecimi In b.Gorevliler
                            perIds.Add(p.PerId)
                        Next
                        For Each perId As Integer In perIds
                            k.Parameters.Clear()
                            ' HOLDLOCK keeps the checked person rows locked until the transaction
                            ' ends.
                            k.CommandText = $"SELECT COUNT(*) FROM {Islemler.IKName}..TIK_PERSONEL WITH(HOLDLOCK) WHERE PERID=@PerId"
                            k.Parameters.AddWithValue("@PerId", perId)
                            If CInt(k.ExecuteScalar) <> 1 Then Throw New InvalidOperationException("Seçilen personel kaydı bulunamadı; personel listesini yenileyiniz.")
                        Next

                        k.Parameters.Clear()
                        k.Parameters.AddWithValue("@Id", b.Id)
                        k.Parameters.AddWithValue("@Plaka", aracPlaka)
                        k.Parameters.AddWithValue("@CikisTar", b.Cikis)
                        k.Parameters.AddWithValue("@CikisKm", b.CikisKm)
                        k.Parameters.AddWithValue("@DonusTar", If(b.Donus IsNot Nothing, CType(b.Donus.Value, Object), DBNull.Value))
                        k.Parameters.AddWithValue("@DonusKm", If(b.Donus IsNot Nothing, b.DonusKm, 0D))
                        k.Parameters.AddWithValue("@ToplamKm", If(b.Donus IsNot Nothing, b.DonusKm - b.CikisKm, 0D))
                        k.Parameters.AddWithValue("@ToplamSure", If(b.Donus IsNot Nothing, CType(New Date(1900, 1, 1).Add(b.Donus.Value - b.Cikis), Object), DBNull.Value))
                        ' The main row keeps only the first place, cut to 40 characters, and only
                        ' the first assigned person. The full lists go to the child tables below.
                        k.Parameters.AddWithValue("@GorevYeri", b.GorevYerleri(0).Substring(0, Math.Min(40, b.GorevYerleri(0).Length)))
                        ' Both person columns take invariant-culture text; SeferListesi turns them
                        ' back into numbers with TRY_CONVERT, falling back to 0.
                        k.Parameters.AddWithValue("@Gorevlendiren", b.GorevlendirenId.ToString(CultureInfo.InvariantCulture))
                        k.Parameters.AddWithValue("@Gorevli", b.Gorevliler(0).PerId.ToString(CultureInfo.InvariantCulture))
                        k.Parameters.AddWithValue("@Aciklama", b.Aciklama)

                        Dim seferId As Integer = b.Id
                        If seferId = 0 Then
                            k.CommandText = $"INSERT INTO {Islemler.IKName}..TARC_SEFER
                            (ARACPLAKA,CIKISTAR,CIKISKM,DONUSTAR,DONUSKM,TOPLAMKM,TOPLAMSURE,GOREVYER,GOREVLENDIREN,GOREVLI,ACIKLAMA)
                            VALUES(@Plaka,@CikisTar,@CikisKm,@DonusTar,@DonusKm,@ToplamKm,@ToplamSure,@GorevYeri,@Gorevlendiren,@Gorevli,@Aciklama); SELECT SCOPE_IDENTITY()"
                            ' SCOPE_IDENTITY returns a decimal, which CInt converts to the new
                            ' SEFERID.
                            seferId = CInt(k.ExecuteScalar())
                        Else
                            k.CommandText = $"UPDATE {Islemler.IKName}..TARC_SEFER SET CIKISTAR=@CikisTar,CIKISKM=@CikisKm,DONUSTAR=@DonusTar,DONUSKM=@DonusKm,
                            TOPLAMKM=@ToplamKm,TOPLAMSURE=@ToplamSure,GOREVYER=@GorevYeri,GOREVLENDIREN=@Gorevlendiren,GOREVLI=@Gorevli,ACIKLAMA=@Aciklama WHERE SEFERID=@Id AND ARACPLAKA=@Plaka"
                            ' Zero rows means the trip is gone or no longer carries this plate.
                            If k.ExecuteNonQuery <> 1 Then Throw New InvalidOperationException("Sefer bulunamadı; listeyi yenileyiniz.")
                        End If

                        k.Parameters.Clear()
                        k.Parameters.AddWithValue("@Id", seferId)
                        ' Child rows are replaced wholesale rather than merged; for a new trip the
                        ' deletes match nothing.
                        k.CommandText = $"DELETE FROM {Islemler.IKName}..TARC_SEFERPERSONEL WHERE SFRID=@Id;
                        DELETE FROM {Islemler.IKName}..TARC_SEFERGOREVYERI WHERE SFRID=@Id"
                        k.ExecuteNonQuery()

                        For i = 0 To b.Gorevliler.Count - 1
                            k.Parameters.Clear()
                            k.CommandText = $"INSERT INTO {Islemler.IKName}..TARC_SEFERPERSONEL(SFRID,PERID,SIRA) VALUES(@Id,@PerId,@Sira)"
                            k.Parameters.AddWithValue("@Id", seferId)
                            k.Parameters.AddWithValue("@PerId", b.Gorevliler(i).PerId)
                            ' SIRA is the 1-based list position, so the third person gets 3.
                            ' SeferListesi orders by it to rebuild the list in the same order.
                            k.Parameters.AddWithValue("@Sira", i + 1)
                            k.ExecuteNonQuery()
                        Next

                        For i = 0 To b.GorevYerleri.Count - 1
                            k.Parameters.Clear()
                            k.CommandText = $"INSERT INTO {Islemler.IKName}..TARC_SEFERGOREVYERI(SFRID,GOREVYERI,SIRA) VALUES(@Id,@Yer,@Sira)"
                            k.Parameters.AddWithValue("@Id", seferId)
                            k.Parameters.AddWithValue("@Yer", b.GorevYerleri(i))
                            k.Parameters.AddWithValue("@Sira", i + 1)
                            k.ExecuteNonQuery()
                        Next

                        tx.Commit()
                        Return seferId
                    Catch
                        ' Rollback is attempted only while the transaction still has an open
                        ' connection, and the caught exception is then rethrown.
                        If tx.Connection IsNot Nothing AndAlso tx.Connection.State = ConnectionState.Open Then tx.Rollback()
                        Throw
                    End Try
                End Using
            End Using
        Finally
            baglan.Close()
        End Try
    End Function

    ''' <summary>
    ''' Deletes trip id only if it belongs to vehicle aracId, and throws when no such pair exists.
    ''' </summary>
    Friend Shared Sub SeferiSil(baglan As SqlConnection, id As Integer, aracId As Integer)
        FrmArac.YetkiDogrula(Obredex.Yetki.Arac.DelSefer)

        If baglan.State <> ConnectionState.Closed Then baglan.Close()
        baglan.Open()
        Try
            Using tx As SqlTransaction = baglan.BeginTransaction
                Using k As New SqlCommand With {.Connection = baglan, .Transaction = tx}
                    Try
                        k.Parameters.AddWithValue("@Id", id)
                        k.Parameters.AddWithValue("@AracId", aracId)
                        ' Vehicle ownership is checked through the plate join. COLLATE
                        ' DATABASE_DEFAULT on both sides lets the two plate columns compare even
                        ' if their collations differ. The trip row stays locked until commit.
                        k.CommandText = $"SELECT COUNT(*) FROM {Islemler.IKName}..TARC_SEFER S WITH(UPDLOCK,HOLDLOCK)
                        INNER JOIN {Islemler.IKName}..TARC_BILGILERI A ON A.PLAKA COLLATE DATABASE_DEFAULT=S.ARACPLAKA COLLATE DATABASE_DEFAULT
                        WHERE S.SEFERID=@Id AND A.ARACID=@AracId"
                        If CInt(k.ExecuteScalar) <> 1 Then Throw New InvalidOperationException("Sefer kaydı bulunamadı.")

                        ' Child rows go first, then the trip itself, all in one batch inside the
                        ' transaction, so either all are removed or none are.
                        k.CommandText = $"DELETE FROM {Islemler.IKName}..TARC_SEFERPERSONEL WHERE SFRID=@Id;
                        DELETE FROM {Islemler.IKName}..TARC_SEFERGOREVYERI WHERE SFRID=@Id;
                        DELETE S FROM {Islemler.IKName}..TARC_SEFER S INNER JOIN {Islemler.IKName}..TARC_BILGILERI A ON A.PLAKA COLLATE DATABASE_DEFAULT=S.ARACPLAKA COLLATE DATABASE_DEFAULT WHERE S.SEFERID=@Id AND A.ARACID=@AracId"
                        k.ExecuteNonQuery()
                        tx.Commit()
                    Catch
                        If tx.Connection IsNot Nothing AndAlso tx.Connection.State = ConnectionState.Open Then tx.Rollback()
                        Throw
                    End Try
                End Using
            End Using
        Finally
            baglan.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Returns trips newest first, by departure and then id: all trips when aracId is 0, otherwise
    ''' one vehicle's. Each row also carries the list columns GOREVLILER and GOREVYERLERI and a text
    ''' duration SFRTPLMSURE, all built after the connection is closed.
    ''' </summary>
    Friend Shared Function SeferListesi(baglan As SqlConnection, Optional aracId As Integer = 0) As DataTable
        FrmArac.YetkiDogrula(Obredex.Yetki.Arac.ViewSeferRecord)
        Dim dt As New DataTable
        Dim dtPersonel As New DataTable
        Dim dtGorevYeleri As New DataTable

        If baglan.State <> ConnectionState.Closed Then baglan.Close()
        baglan.Open()
        Try
            Using k As New SqlCommand With {.Connection = baglan}
                ' One @AracId parameter serves all three queries, and the value 0 disables the
                ' filter.
                k.Parameters.AddWithValue("@AracId", aracId)

                ' The LEFT JOIN keeps trips whose plate matches no vehicle, shown with ARACID 0
                ' when unfiltered. A person's name falls back to the raw stored text when the
                ' person is not found or the name is blank.
                k.CommandText = $"SELECT S.SEFERID AS SFRID,ISNULL(A.ARACID,0) AS ARACID,S.ARACPLAKA AS PLAKA,
                S.CIKISTAR AS SFRCIKISTAR,S.CIKISKM AS SFRCIKISKM,CASE WHEN S.DONUSTAR>'19000101' THEN S.DONUSTAR END AS SFRDONUSTAR,
                S.DONUSKM AS SFRDONUSKM,S.TOPLAMKM AS SFRTPLMKM,S.GOREVYER AS SFRGOREVYERI,
                ISNULL(TRY_CONVERT(int,S.GOREVLENDIREN),0) AS SFRGOREVLENDIREN,ISNULL(TRY_CONVERT(int,S.GOREVLI),0) AS SFRGOREVLI,S.ACIKLAMA AS SFRACIKLAMA,
                COALESCE(NULLIF(LTRIM(RTRIM(ISNULL(P.PERADI,'')+' '+ISNULL(P.PERSOYAD,''))),''),S.GOREVLENDIREN,'') AS GOREVLENDIRENADI,
                COALESCE(NULLIF(LTRIM(RTRIM(ISNULL(G.PERADI,'')+' '+ISNULL(G.PERSOYAD,''))),''),S.GOREVLI,'') AS GOREVLIADI
                FROM {Islemler.IKName}..TARC_SEFER S
                LEFT JOIN {Islemler.IKName}..TARC_BILGILERI A ON A.PLAKA COLLATE DATABASE_DEFAULT=S.ARACPLAKA COLLATE DATABASE_DEFAULT
                LEFT JOIN {Islemler.IKName}..TIK_PERSONEL P ON P.PERID=TRY_CONVERT(int,S.GOREVLENDIREN)
                LEFT JOIN {Islemler.IKName}..TIK_PERSONEL G ON G.PERID=TRY_CONVERT(int,S.GOREVLI)
                WHERE (@AracId=0 OR A.ARACID=@AracId) ORDER BY S.CIKISTAR DESC,S.SEFERID DESC"
                Using da As New SqlDataAdapter(k)
                    da.Fill(dt)
                End Using

                ' The child queries join the vehicle with INNER JOIN. Trips whose plate matches no
                ' vehicle therefore get no child rows and fall back to the single columns later.
                k.CommandText = $"SELECT D.SFRID,D.PERID,COALESCE(NULLIF(LTRIM(RTRIM(ISNULL(P.PERADI,'')+' '+ISNULL(P.PERSOYAD,''))),''),CONVERT(nvarchar(20),D.PERID)) AS ADISOYADI
                FROM {Islemler.IKName}..TARC_SEFERPERSONEL D
                INNER JOIN {Islemler.IKName}..TARC_SEFER S ON S.SEFERID=D.SFRID
                LEFT JOIN {Islemler.IKName}..TIK_PERSONEL P ON P.PERID=D.PERID
                INNER JOIN {Islemler.IKName}..TARC_BILGILERI A ON A.PLAKA COLLATE DATABASE_DEFAULT=S.ARACPLAKA COLLATE DATABASE_DEFAULT
                WHERE (@AracId=0 OR A.ARACID=@AracId) ORDER BY D.SFRID,D.SIRA,D.SFRPERID"
                Using da As New SqlDataAdapter(k)
                    da.Fill(dtPersonel)
                End Using

                k.CommandText = $"SELECT D.SFRID,D.GOREVYERI FROM {Islemler.IKName}..TARC_SEFERGOREVYERI D
                INNER JOIN {Islemler.IKName}..TARC_SEFER S ON S.SEFERID=D.SFRID
                INNER JOIN {Islemler.IKName}..TARC_BILGILERI A ON A.PLAKA COLLATE DATABASE_DEFAULT=S.ARACPLAKA COLLATE DATABASE_DEFAULT
                WHERE (@AracId=0 OR A.ARACID=@AracId) ORDER BY D.SFRID,D.SIRA,D.SFRYERID"
                Using da As New SqlDataAdapter(k)
                    da.Fill(dtGorevYeleri)
                End Using
            End Using
        Finally
            baglan.Close()
        End Try

        ' These columns are added after the fill to hold the computed duration and the rebuilt
        ' lists.
        dt.Columns.Add("SFRTPLMSURE", GetType(String))
        dt.Columns.Add("GOREVLILER", GetType(List(Of SeferPersonelSecimi)))
        dt.Columns.Add("GOREVYERLERI", GetType(List(Of String)))
        ' These two columns are overwritten with joined strings below, so any length limit or
        ' read-only flag from the fill is cleared first.
        dt.Columns("SFRGOREVYERI").MaxLength = -1
        dt.Columns("GOREVLIADI").MaxLength = -1
        dt.Columns("SFRGOREVYERI").ReadOnly = False
        dt.Columns("GOREVLIADI").ReadOnly = False

        For Each r As DataRow In dt.Rows
            ' Dates pass through DakikayaIndir, the same treatment SeferiKaydet applies before
            ' comparing and storing.
            If Not IsDBNull(r("SFRCIKISTAR")) Then r("SFRCIKISTAR") = DakikayaIndir(CDate(r("SFRCIKISTAR")))
            If Not IsDBNull(r("SFRDONUSTAR")) Then r("SFRDONUSTAR") = DakikayaIndir(CDate(r("SFRDONUSTAR")))
            r("SFRTPLMSURE") = ""
            ' A return earlier than the departure leaves the duration empty instead of calling
            ' ToplamSure.
            If Not IsDBNull(r("SFRCIKISTAR")) AndAlso Not IsDBNull(r("SFRDONUSTAR")) AndAlso CDate(r("SFRDONUSTAR")) >= CDate(r("SFRCIKISTAR")) Then
                r("SFRTPLMSURE") = ToplamSure(CDate(r("SFRCIKISTAR")), CDate(r("SFRDONUSTAR")))
            End If

            Dim gorevliler As New List(Of SeferPersonelSecimi)
            Dim gorevYerleri As New List(Of String)
            Dim gorevliAdlari As New List(Of String)
            ' The filter is built with the invariant-culture id, for example "SFRID=42".
            For Each pr As DataRow In dtPersonel.Select("SFRID=" & CInt(r("SFRID")).ToString(CultureInfo.InvariantCulture))
                gorevliler.Add(New SeferPersonelSecimi With {.PerId = CInt(pr("PERID")), .AdiSoyadi = pr("ADISOYADI").ToString})
            Next
            ' With no child rows, a positive id in the single GOREVLI column becomes a one-person
            ' list.
            If gorevliler.Count = 0 AndAlso Not IsDBNull(r("SFRGOREVLI")) AndAlso CInt(r("SFRGOREVLI")) > 0 Then
                gorevliler.Add(New SeferPersonelSecimi With {.PerId = CInt(r("SFRGOREVLI")), .AdiSoyadi = r("GOREVLIADI").ToString})
            End If
            For Each gyr As DataRow In dtGorevYeleri.Select("SFRID=" & CInt(r("SFRID")).ToString(CultureInfo.InvariantCulture))
                gorevYerleri.Add(gyr("GOREVYERI").ToString)
            Next
            ' The same fallback applies to places, using the main row's GOREVYER text when it is
            ' not blank.
            If gorevYerleri.Count = 0 AndAlso r("SFRGOREVYERI").ToString.Trim <> "" Then
                gorevYerleri.Add(r("SFRGOREVYERI").ToString)
            End If
            For Each gorevli In gorevliler
                gorevliAdlari.Add(gorevli.AdiSoyadi)
            Next
            r("GOREVLILER") = gorevliler
            r("GOREVYERLERI") = gorevYerleri
            ' Display columns become joined text: persons are separated by commas, and places A
            ' and B give "A → B".
            r("GOREVLIADI") = String.Join(", ", gorevliAdlari)
            r("SFRGOREVYERI") = String.Join(" → ", gorevYerleri)
        Next

        Return dt
    End Function

End Class

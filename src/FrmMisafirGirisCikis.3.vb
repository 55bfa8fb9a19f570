' Records visitor entries and exits in the TIK_MISAFIRGIRISCIKIS table and lists them in a grid.
' Saving goes through KayitKaydet and recording an exit goes through CikisKaydet. Both open the
' shared Baglan connection and start a transaction, lock the row with AcikKaydiKilitle, and
' compare its MISSURUM version with the one the form loaded. They then write with an UPDATE whose
' WHERE repeats that check, commit or roll back, and close the connection. Reads combine
' ListeSorgusu, SorguParametreleri and Oku. KaydiYukle stores SatirSurumu, which every later save
' must send back, and Listele refreshes the grid while keeping the focused row.
Option Infer On

Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports ObredexCommon

Partial Public Class FrmMisafirGirisCikis
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' A TOP 0 select returns no rows but still fails when the table is missing. SQL Server error
    ''' 208 (invalid object name) is turned into a setup message. Other errors, such as a missing
    ''' column, propagate unchanged, and Finally leaves the connection closed.
    ''' </summary>
    Private Sub SemayiKontrolEt()
        Try
            ' Every database method here closes an already open Baglan before Open, because Open
            ' throws on a connection that is not closed.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Using komut = New SqlClient.SqlCommand
                komut.Connection = Baglan
                komut.CommandText = "SELECT TOP 0 MISID,MISDURUM,MISSURUM FROM " & Veritabani & "..TIK_MISAFIRGIRISCIKIS"
                Using okuyucu = komut.ExecuteReader
                End Using
            End Using
        Catch ex As SqlClient.SqlException When ex.Number = 208
            Throw New InvalidOperationException("Misafir Giriş Çıkış Tablosunun Kurulumu Tamamlanmamış. TIK_MISAFIRGIRISCIKIS.sql Betiğini Çalıştırınız ...", ex)
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Compares version bytes one by one, and returns False for Nothing or for differing lengths.
    ''' For example, {0,0,1} against {0,0,2} fails at index 2, and {0,0} against {0,0,0} fails on
    ''' length before any loop runs.
    ''' </summary>
    Private Shared Function AyniSurum(ByVal bir() As Byte, ByVal iki() As Byte) As Boolean
        If bir Is Nothing OrElse iki Is Nothing OrElse bir.Length <> iki.Length Then Return False

        For i As Integer = 0 To bir.Length - 1
            If bir(i) <> iki(i) Then Return False
        Next

        Return True
    End Function

    ''' <summary>
    ''' Reads the row with UPDLOCK,HOLDLOCK, so the lock lasts until the transaction ends, and komut
    ''' must already carry that transaction. It throws when the row is absent or its version
    ''' differs. Unless cikisYapilanDuzenlenebilir is True, it also throws when the row is not
    ''' inside or already has an exit time. It returns the locked row so callers can read the stored
    ''' type, status and dates.
    ''' </summary>
    Private Function AcikKaydiKilitle(ByVal komut As SqlClient.SqlCommand, ByVal id As Integer, ByVal surum() As Byte,
                                      Optional cikisYapilanDuzenlenebilir As Boolean = False) As DataRow
        ' The same command object runs several statements in one transaction, so parameters from
        ' the previous statement must be removed first.
        komut.Parameters.Clear()
        komut.CommandText = "SELECT * FROM " & Veritabani & "..TIK_MISAFIRGIRISCIKIS WITH(UPDLOCK,HOLDLOCK) WHERE MISID=@pID"
        komut.Parameters.AddWithValue("@pID", id)

        Dim tablo = New DataTable
        Using adaptor = New SqlClient.SqlDataAdapter(komut)
            adaptor.Fill(tablo)
        End Using

        If tablo.Rows.Count <> 1 Then Throw New InvalidOperationException("Misafir Kaydı Bulunamadı ...")
        Dim satir = tablo.Rows(0)
        ' The status test comes before the version test, so a record that has already exited
        ' reports the exit message even if its version also changed.
        If Not cikisYapilanDuzenlenebilir AndAlso (CInt(satir("MISDURUM")) <> MisafirDurum.Iceride OrElse Not IsDBNull(satir("MISCIKTAR"))) Then Throw New DBConcurrencyException("Çıkışı Yapılmış Kayda Tekrar Çıkış Yapılamaz ...")
        If Not AyniSurum(CType(satir("MISSURUM"), Byte()), surum) Then Throw New DBConcurrencyException("Kayıt Başka Bir Kullanıcı Tarafından Değiştirilmiş. Lütfen Yeniden Açınız ...")
        Return satir
    End Function

    ''' <summary>
    ''' An id of zero or below skips that existence check. HOLDLOCK keeps each referenced personnel
    ''' or department row in place until commit.
    ''' </summary>
    Private Sub KaynakKontrol(ByVal komut As SqlClient.SqlCommand, ByVal bilgi As MisafirBilgisi)
        If bilgi.PersonelId > 0 Then
            komut.Parameters.Clear()
            komut.CommandText = "SELECT COUNT(*) FROM " & Veritabani & "..TIK_PERSONEL WITH(HOLDLOCK) WHERE PERID=@pID"
            komut.Parameters.AddWithValue("@pID", bilgi.PersonelId)
            If CInt(komut.ExecuteScalar) <> 1 Then Throw New InvalidOperationException("Ziyaret Edilen Personel Bulunamadı ...")
        End If

        If bilgi.DepartmanId > 0 Then
            komut.Parameters.Clear()
            komut.CommandText = "SELECT COUNT(*) FROM " & Veritabani & "..TIK_TANDEPARTMAN WITH(HOLDLOCK) WHERE TANDEPID=@pID"
            komut.Parameters.AddWithValue("@pID", bilgi.DepartmanId)
            If CInt(komut.ExecuteScalar) <> 1 Then Throw New InvalidOperationException("Departman Bulunamadı ...")
        End If

        ' The duplicate plate check runs only for a vehicle entry with no exit time. It counts
        ' other rows with the same normalized plate, status 0 and type 1, excluding this record's
        ' own Id. The key-range lock from UPDLOCK,HOLDLOCK also blocks a concurrent insert of a
        ' matching row until this transaction ends.
        If bilgi.GirisSekli = MisafirGirisSekli.Aracli AndAlso Not bilgi.CikisTarihi.HasValue Then
            komut.Parameters.Clear()
            komut.CommandText =
                "SELECT COUNT(*) FROM " & Veritabani & "..TIK_MISAFIRGIRISCIKIS WITH(UPDLOCK,HOLDLOCK)" & vbCrLf &
                "WHERE MISPLAKA=@pPLAKA AND MISDURUM=@pDURUM AND MISGIRISTIPI=@pTIP AND MISID<>@pID"
            komut.Parameters.AddWithValue("@pPLAKA", PlakaDuzenle(bilgi.Plaka))
            komut.Parameters.AddWithValue("@pDURUM", 0)
            komut.Parameters.AddWithValue("@pTIP", 1)
            komut.Parameters.AddWithValue("@pID", bilgi.Id)
            If CInt(komut.ExecuteScalar) > 0 Then Throw New InvalidOperationException("Bu Plakaya Ait Araç Hâlen İçeride. Önce Mevcut Kaydın Çıkışını Yapınız ...")
        End If
    End Sub

    ''' <summary>
    ''' Returns the saved record's id. Permission for adding or changing the requested entry type is
    ''' checked before any connection is opened. Validation messages from Dogrula become
    ''' ArgumentException.
    ''' </summary>
    Private Function KayitKaydet(ByVal bilgi As MisafirBilgisi, ByVal kullanici As String) As Integer
        FrmArac.YetkiDogrula(MisafirKayitYetkisi(bilgi.GirisSekli, bilgi.Id = 0))

        Dim dogrulamaMesaji = Dogrula(bilgi)
        If dogrulamaMesaji <> "" Then Throw New ArgumentException(dogrulamaMesaji)
        KullaniciKontrol(kullanici)

        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Using islem = Baglan.BeginTransaction
                Using komut = New SqlClient.SqlCommand
                    komut.Connection = Baglan
                    komut.Transaction = islem

                    Try
                        ' Inserts always start as inside. For updates this value is replaced by
                        ' the stored status. The UPDATE never sets MISDURUM; it only requires that
                        ' status in its WHERE, so a status change in between makes the update hit
                        ' zero rows.
                        Dim durum = MisafirDurum.Iceride
                        If bilgi.Id > 0 Then
                            ' Locks with the flag set so that records that have already exited can
                            ' still be edited. It also requires change permission for the stored
                            ' type, so switching a record between pedestrian and vehicle needs
                            ' permission on both types.
                            Dim mevcut = AcikKaydiKilitle(komut, bilgi.Id, bilgi.SatirSurumu, True)
                            FrmArac.YetkiDogrula(MisafirKayitYetkisi(CType(CInt(mevcut("MISGIRISTIPI")), MisafirGirisSekli), False))
                            durum = CType(CInt(mevcut("MISDURUM")), MisafirDurum)

                            If durum = MisafirDurum.CikisYapti Then
                                If Not bilgi.CikisTarihi.HasValue Then Throw New ArgumentException("Çıkış Yapılan Kaydın Çıkış Tarihi Silinemez ...")

                                ' Changing an exit time needs exit-status permission for both the
                                ' stored and the submitted type. For example, stored 10:00 against
                                ' submitted 10:30 triggers both checks, while an equal value
                                ' triggers none. A stored null exit time on an exited row is also
                                ' treated as a change.
                                If IsDBNull(mevcut("MISCIKTAR")) OrElse bilgi.CikisTarihi.Value <> CDate(mevcut("MISCIKTAR")) Then
                                    FrmArac.YetkiDogrula(If(CInt(mevcut("MISGIRISTIPI")) = 1, Obredex.Yetki.IKMisafirAracliKayitlariDegistirCikisDurumu,
                                                 Obredex.Yetki.IKMisafirYayaKayitlariDegistirCikisDurumu))
                                    FrmArac.YetkiDogrula(If(bilgi.GirisSekli = MisafirGirisSekli.Aracli, Obredex.Yetki.IKMisafirAracliKayitlariDegistirCikisDurumu,
                                                 Obredex.Yetki.IKMisafirYayaKayitlariDegistirCikisDurumu))
                                End If
                            ElseIf durum <> MisafirDurum.Iceride OrElse bilgi.CikisTarihi.HasValue Then
                                Throw New ArgumentException("İlk Çıkış Kaydını Çıkış Yap Butonundan Oluşturunuz ...")
                            End If
                        ElseIf bilgi.CikisTarihi.HasValue Then
                            Throw New ArgumentException("Lütfen Önce Giriş Kaydını Kaydediniz ...")
                        End If
                        ' Reference and plate checks run after the lock and inside the same
                        ' transaction, so their locks are held until commit.
                        KaynakKontrol(komut, bilgi)

                        komut.Parameters.Clear()
                        ' The insert writes the same user code to both creator and updater, leaves
                        ' the exit time unset, and returns the new identity through SCOPE_IDENTITY
                        ' in the same batch.
                        If bilgi.Id = 0 Then
                            komut.CommandText = "INSERT INTO " & Veritabani & "..TIK_MISAFIRGIRISCIKIS" & vbCrLf &
                                "(MISGIRISTIPI,MISADSOYAD,MISKIMLIKNO,MISTELEFON,MISFIRMA,MISZIYPERID,MISDEPID,MISSEBEP,MISKARTNO,MISACIKLAMA," & vbCrLf &
                                "MISPLAKA,MISARACTURU,MISMARKAMODEL,MISRENK,MISDORSEPLAKA,MISGIRTAR,MISDURUM,MISOLUSTURAN,MISGUNCELLEYEN)" & vbCrLf &
                                "VALUES(@pTIP,@pADSOYAD,@pKIMLIK,@pTEL,@pFIRMA,@pPERSONEL,@pDEP,@pSEBEP,@pKART,@pACIKLAMA," & vbCrLf &
                                "@pPLAKA,@pARACTURU,@pMARKA,@pRENK,@pDORSE,@pGIRIS,@pDURUM,@pKULKOD,@pKULKOD);" & vbCrLf &
                                "SELECT CAST(SCOPE_IDENTITY() AS int)"
                        Else
                            komut.CommandText = "UPDATE " & Veritabani & "..TIK_MISAFIRGIRISCIKIS SET" & vbCrLf &
                                "MISGIRISTIPI=@pTIP,MISADSOYAD=@pADSOYAD,MISKIMLIKNO=@pKIMLIK,MISTELEFON=@pTEL,MISFIRMA=@pFIRMA," & vbCrLf &
                                "MISZIYPERID=@pPERSONEL,MISDEPID=@pDEP,MISSEBEP=@pSEBEP,MISKARTNO=@pKART,MISACIKLAMA=@pACIKLAMA," & vbCrLf &
                                "MISPLAKA=@pPLAKA,MISARACTURU=@pARACTURU,MISMARKAMODEL=@pMARKA,MISRENK=@pRENK,MISDORSEPLAKA=@pDORSE," & vbCrLf &
                                "MISGIRTAR=@pGIRIS,MISCIKTAR=@pCIKIS,MISGUNCELLEYEN=@pKULKOD,MISGUNCELTAR=GETDATE()" & vbCrLf &
                                "WHERE MISID=@pID AND MISDURUM=@pDURUM AND MISSURUM=@pSURUM"

                            ' Id, version and exit time are bound only for the update, because the
                            ' insert text does not reference them.
                            komut.Parameters.AddWithValue("@pID", bilgi.Id)
                            komut.Parameters.AddWithValue("@pSURUM", bilgi.SatirSurumu)
                            komut.Parameters.AddWithValue("@pCIKIS", If(bilgi.CikisTarihi.HasValue, CObj(bilgi.CikisTarihi.Value), DBNull.Value))
                        End If

                        komut.Parameters.AddWithValue("@pTIP", CInt(bilgi.GirisSekli))
                        ' AdSoyad and Sebep are trimmed with no null fallback, unlike the optional
                        ' texts below, so a Nothing value throws here.
                        komut.Parameters.AddWithValue("@pADSOYAD", bilgi.AdSoyad.Trim)
                        komut.Parameters.AddWithValue("@pKIMLIK", If(bilgi.KimlikNo, "").Trim)
                        komut.Parameters.AddWithValue("@pTEL", If(bilgi.Telefon, "").Trim)
                        komut.Parameters.AddWithValue("@pFIRMA", If(bilgi.Firma, "").Trim)
                        komut.Parameters.AddWithValue("@pPERSONEL", bilgi.PersonelId)
                        komut.Parameters.AddWithValue("@pDEP", bilgi.DepartmanId)
                        komut.Parameters.AddWithValue("@pSEBEP", bilgi.Sebep.Trim)
                        komut.Parameters.AddWithValue("@pKART", If(bilgi.KartNo, "").Trim)
                        komut.Parameters.AddWithValue("@pACIKLAMA", If(bilgi.Aciklama, "").Trim)
                        komut.Parameters.AddWithValue("@pPLAKA", PlakaDuzenle(bilgi.Plaka))
                        komut.Parameters.AddWithValue("@pARACTURU", If(bilgi.AracTuru, "").Trim)
                        komut.Parameters.AddWithValue("@pMARKA", If(bilgi.MarkaModel, "").Trim)
                        komut.Parameters.AddWithValue("@pRENK", If(bilgi.Renk, "").Trim)
                        komut.Parameters.AddWithValue("@pDORSE", PlakaDuzenle(bilgi.DorsePlaka))
                        komut.Parameters.AddWithValue("@pGIRIS", bilgi.GirisTarihi)
                        komut.Parameters.AddWithValue("@pDURUM", CInt(durum))
                        komut.Parameters.AddWithValue("@pKULKOD", kullanici.Trim)
                        Dim kayitId = bilgi.Id
                        ' The UPDATE must touch exactly one row. Zero means its WHERE on id,
                        ' status and version no longer matched.
                        If kayitId = 0 Then
                            kayitId = CInt(komut.ExecuteScalar)
                        ElseIf komut.ExecuteNonQuery <> 1 Then
                            Throw New DBConcurrencyException("Misafir Kaydı Değiştirilmiş. Lütfen Yeniden Açınız ...")
                        End If

                        islem.Commit()
                        Return kayitId
                    Catch
                        ' Rollback is attempted only while the transaction still has an open
                        ' connection. If a severe error has already severed it, Rollback would
                        ' itself throw and hide the original exception, which Throw then rethrows.
                        If islem.Connection IsNot Nothing AndAlso islem.Connection.State = ConnectionState.Open Then islem.Rollback()
                        Throw
                    End Try
                End Using
            End Using
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Function

    ''' <summary>
    ''' Marks a record as exited. The version must be exactly 8 bytes and the exit time must lie
    ''' inside the SqlDateTime range, otherwise the parameter would fail on the server.
    ''' </summary>
    Private Sub CikisKaydet(ByVal id As Integer, ByVal surum() As Byte, ByVal cikis As Date, ByVal kullanici As String)
        KullaniciKontrol(kullanici)
        If id <= 0 OrElse surum Is Nothing OrElse surum.Length <> 8 Then Throw New ArgumentException("Lütfen Kayıtlı Bir Misafir Seçiniz ...")
        If cikis < SqlTypes.SqlDateTime.MinValue.Value OrElse cikis > SqlTypes.SqlDateTime.MaxValue.Value Then Throw New ArgumentException("Geçersiz Çıkış Tarihi ...")

        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Using islem = Baglan.BeginTransaction
                Using komut = New SqlClient.SqlCommand
                    komut.Connection = Baglan
                    komut.Transaction = islem

                    Try
                        ' The lock is taken without the editable flag, so a record that is not
                        ' inside, or already has an exit time, is rejected here. The permission
                        ' checked follows the stored type, not any value from the form.
                        Dim mevcut = AcikKaydiKilitle(komut, id, surum)
                        FrmArac.YetkiDogrula(If(CInt(mevcut("MISGIRISTIPI")) = 1, Obredex.Yetki.IKMisafirAracliKayitlariDegistirCikisDurumu,
                                     Obredex.Yetki.IKMisafirYayaKayitlariDegistirCikisDurumu))

                        ' Any non-empty message from CikisTarihiHatasi, given the stored entry
                        ' time and the requested exit, aborts the transaction.
                        Dim hata = CikisTarihiHatasi(CDate(mevcut("MISGIRTAR")), cikis)
                        If hata <> "" Then Throw New ArgumentException(hata)

                        komut.Parameters.Clear()
                        ' Sets the exit time, the exited status and the exiting user in one
                        ' statement. The WHERE repeats the inside, null exit time and version
                        ' conditions, so the statement is self-guarding even without the earlier
                        ' lock.
                        komut.CommandText = "UPDATE " & Veritabani & "..TIK_MISAFIRGIRISCIKIS SET" & vbCrLf &
                            "MISCIKTAR=@pCIKIS,MISDURUM=@pCIKISDURUM,MISCIKISKULKOD=@pKULKOD,MISGUNCELLEYEN=@pKULKOD,MISGUNCELTAR=GETDATE()" & vbCrLf &
                            "WHERE MISID=@pID AND MISDURUM=@pICERIDE AND MISCIKTAR IS NULL AND MISSURUM=@pSURUM"
                        komut.Parameters.AddWithValue("@pID", id)
                        komut.Parameters.AddWithValue("@pSURUM", surum)
                        komut.Parameters.AddWithValue("@pCIKIS", cikis)
                        komut.Parameters.AddWithValue("@pCIKISDURUM", CInt(MisafirDurum.CikisYapti))
                        komut.Parameters.AddWithValue("@pICERIDE", CInt(MisafirDurum.Iceride))
                        komut.Parameters.AddWithValue("@pKULKOD", kullanici.Trim)

                        If komut.ExecuteNonQuery <> 1 Then Throw New DBConcurrencyException("Misafir Kaydı Değiştirilmiş veya Çıkışı Yapılmış. Lütfen Yeniden Açınız ...")

                        islem.Commit()
                    Catch
                        If islem.Connection IsNot Nothing AndAlso islem.Connection.State = ConnectionState.Open Then islem.Rollback()
                        Throw
                    End Try
                End Using
            End Using
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub

    Private Function ListeSorgusu() As String
        Return "SELECT M.*," & vbCrLf &
               "CASE M.MISGIRISTIPI WHEN @pYAYA THEN N'Yaya' WHEN @pARACLI THEN N'Araçlı' END AS GIRISSEKLI," & vbCrLf &
               "CASE M.MISDURUM WHEN @pICERIDE THEN N'İçeride' WHEN @pCIKIS THEN N'Çıkış Yapıldı' END AS DURUM," & vbCrLf &
               "ISNULL(P.PERADI+' '+P.PERSOYAD,N'') AS ZIYARETEDILEN,ISNULL(D.TANDEPACIK,N'') AS DEPARTMAN," & vbCrLf &
               "DATEDIFF(minute,M.MISGIRTAR,ISNULL(M.MISCIKTAR,GETDATE())) AS ICERIDEDAKIKA," & vbCrLf &
               "COALESCE(NULLIF(LTRIM(RTRIM(UO.KULADI)) COLLATE DATABASE_DEFAULT,N''),M.MISOLUSTURAN COLLATE DATABASE_DEFAULT) AS OLUSTURAN," & vbCrLf &
               "COALESCE(NULLIF(LTRIM(RTRIM(UG.KULADI)) COLLATE DATABASE_DEFAULT,N''),M.MISGUNCELLEYEN COLLATE DATABASE_DEFAULT) AS GUNCELLEYEN," & vbCrLf &
               "COALESCE(NULLIF(LTRIM(RTRIM(UC.KULADI)) COLLATE DATABASE_DEFAULT,N''),M.MISCIKISKULKOD COLLATE DATABASE_DEFAULT) AS CIKISYAPAN" & vbCrLf &
               "FROM " & Veritabani & "..TIK_MISAFIRGIRISCIKIS M" & vbCrLf &
               "LEFT JOIN " & Veritabani & "..TIK_PERSONEL P ON P.PERID=M.MISZIYPERID" & vbCrLf &
               "LEFT JOIN " & Veritabani & "..TIK_TANDEPARTMAN D ON D.TANDEPID=M.MISDEPID" & vbCrLf &
               "LEFT JOIN " & KullaniciVeritabani & "..TKULDETAY UO ON UO.KULKOD COLLATE DATABASE_DEFAULT=M.MISOLUSTURAN COLLATE DATABASE_DEFAULT" & vbCrLf &
               "LEFT JOIN " & KullaniciVeritabani & "..TKULDETAY UG ON UG.KULKOD COLLATE DATABASE_DEFAULT=M.MISGUNCELLEYEN COLLATE DATABASE_DEFAULT" & vbCrLf &
               "LEFT JOIN " & KullaniciVeritabani & "..TKULDETAY UC ON UC.KULKOD COLLATE DATABASE_DEFAULT=M.MISCIKISKULKOD COLLATE DATABASE_DEFAULT"
    End Function

    Private Sub SorguParametreleri(ByVal komut As SqlClient.SqlCommand)
        komut.Parameters.AddWithValue("@pYAYA", CInt(MisafirGirisSekli.Yaya))
        komut.Parameters.AddWithValue("@pARACLI", CInt(MisafirGirisSekli.Aracli))
        komut.Parameters.AddWithValue("@pICERIDE", CInt(MisafirDurum.Iceride))
        komut.Parameters.AddWithValue("@pCIKIS", CInt(MisafirDurum.CikisYapti))
    End Sub

    ''' <summary>
    ''' Attaches the shared connection to a command the caller built and still owns, fills a new
    ''' table, and closes the connection even when the fill throws.
    ''' </summary>
    Private Function Oku(ByVal komut As SqlClient.SqlCommand) As DataTable
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            komut.Connection = Baglan
            Dim tablo = New DataTable
            Using adaptor = New SqlClient.SqlDataAdapter(komut)
                adaptor.Fill(tablo)
            End Using
            Return tablo
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Function

    ''' <summary>
    ''' Requires view permission and exactly one matching row; zero rows raise the not-found
    ''' message.
    ''' </summary>
    Private Function KayitGetir(ByVal id As Integer) As DataRow
        FrmArac.YetkiDogrula(Obredex.Yetki.IKMisafirKayitGoruntule)
        Using komut = New SqlClient.SqlCommand
            komut.CommandText = ListeSorgusu() & vbCrLf &
                "WHERE M.MISID=@pID"
            SorguParametreleri(komut)
            komut.Parameters.AddWithValue("@pID", id)
            Dim tablo = Oku(komut)
            If tablo.Rows.Count <> 1 Then Throw New InvalidOperationException("Misafir Kaydı Bulunamadı ...")
            Return tablo.Rows(0)
        End Using
    End Function

    ''' <summary>
    ''' Loads one record into the editors and keeps MisafirId, KayitliGirisSekli, Durum and
    ''' SatirSurumu for later saves. The earlier Yukleniyor value is saved and restored, so a nested
    ''' call leaves an outer load still marked as loading. If KayitGetir throws, the flag is never
    ''' touched.
    ''' </summary>
    Private Sub KaydiYukle(ByVal id As Integer)
        Dim kayit = KayitGetir(id)
        Dim oncekiYukleniyor = Yukleniyor
        Yukleniyor = True
        Try
            MisafirId = CInt(kayit("MISID"))
            KayitliGirisSekli = CType(CInt(kayit("MISGIRISTIPI")), MisafirGirisSekli)
            Durum = CType(CInt(kayit("MISDURUM")), MisafirDurum)
            SatirSurumu = CType(kayit("MISSURUM"), Byte())

            ' The stored type code is used directly as the list index, so the editor's item order
            ' must match the stored codes.
            txtGirisSekli.SelectedIndex = CInt(kayit("MISGIRISTIPI"))
            txtGirisTarihi.EditValue = CDate(kayit("MISGIRTAR"))
            txtCikisTarihi.EditValue = If(IsDBNull(kayit("MISCIKTAR")), Nothing, kayit("MISCIKTAR"))
            txtAdSoyad.Text = kayit("MISADSOYAD").ToString
            txtKimlikNo.Text = kayit("MISKIMLIKNO").ToString
            txtTelefon.Text = kayit("MISTELEFON").ToString
            txtFirma.Text = kayit("MISFIRMA").ToString
            ' An id of zero or below clears the lookup instead of selecting a missing row.
            txtZiyaretPersonel.EditValue = If(CInt(kayit("MISZIYPERID")) > 0, CObj(CInt(kayit("MISZIYPERID"))), Nothing)
            txtDepartman.EditValue = If(CInt(kayit("MISDEPID")) > 0, CObj(CInt(kayit("MISDEPID"))), Nothing)
            txtSebep.Text = kayit("MISSEBEP").ToString
            txtKartNo.Text = kayit("MISKARTNO").ToString
            txtAciklama.Text = kayit("MISACIKLAMA").ToString
            txtPlaka.Text = kayit("MISPLAKA").ToString
            txtAracTuru.EditValue = kayit("MISARACTURU").ToString
            txtMarkaModel.Text = kayit("MISMARKAMODEL").ToString
            txtRenk.Text = kayit("MISRENK").ToString
            txtDorsePlaka.Text = kayit("MISDORSEPLAKA").ToString

            Bekle = False
            VeriHazir = True
        Finally
            Yukleniyor = oncekiYukleniyor
            ' The buttons are refreshed even if a field assignment failed, so they reflect
            ' whatever state was reached.
            ButonlariGuncelle()
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing for an unsaved record. When the reload fails, clearing VeriHazir makes later
    ''' Listele calls return early until a load succeeds.
    ''' </summary>
    Private Sub KaydiYenidenYukle()
        If MisafirId <= 0 Then Return
        Try
            KaydiYukle(MisafirId)
            Listele()
        Catch ex As Exception
            VeriHazir = False
            Msg.Hata(ex)
            ButonlariGuncelle()
        End Try
    End Sub

    ''' <summary>
    ''' Without list permission, the grid is emptied and a message is shown instead of raising an
    ''' error.
    ''' </summary>
    Private Sub Listele()
        If Not Yetkili(Obredex.Yetki.IKMisafirGunlukListe, False) Then
            GridControl1.DataSource = Nothing
            lblOzet.Text = "Liste görüntüleme yetkiniz bulunmuyor."
            Return
        End If

        If Not VeriHazir Then Return

        Try
            ' The defaults cover today only, but they matter only when the date filter is on,
            ' because @pTARIH=0 otherwise disables the range. The end is exclusive: days 3 to 5
            ' become entry times from day 3 at midnight up to, but not including, day 6 at
            ' midnight.
            Dim bas = Date.Today
            Dim bit = Date.Today.AddDays(1)
            If chkTarih.Checked Then
                If txtFiltreBaslangic.EditValue Is Nothing OrElse txtFiltreBitis.EditValue Is Nothing Then Throw New ArgumentException("Lütfen Filtre Tarihlerini Giriniz ...")
                bas = txtFiltreBaslangic.DateTime.Date
                Dim son = txtFiltreBitis.DateTime.Date
                ' Rejecting an end on the last representable day keeps AddDays(1) from
                ' overflowing.
                If bas < SqlTypes.SqlDateTime.MinValue.Value OrElse son < bas OrElse son >= Date.MaxValue.Date Then Throw New ArgumentException("Lütfen Geçerli Tarih Aralığı Giriniz ...")
                bit = son.AddDays(1)
            End If

            ' Index 0 filters to inside, index 1 filters to exited, and any other index keeps -1,
            ' which the WHERE reads as all statuses.
            Dim durum = -1
            Select Case txtFiltreDurum.SelectedIndex
                Case 0 : durum = CInt(MisafirDurum.Iceride)
                Case 1 : durum = CInt(MisafirDurum.CikisYapti)
            End Select

            ' The focused id is read before the data source is replaced, then located again in the
            ' new rows so the selection survives a refresh when the record is still listed.
            Dim secilenId = GridView1.GetFocusedRowCellValue("MISID")
            Using komut = New SqlClient.SqlCommand
                komut.CommandText = ListeSorgusu() & vbCrLf &
                    "WHERE (@pDURUM=-1 OR M.MISDURUM=@pDURUM)" & vbCrLf &
                    "AND (@pTARIH=0 OR (M.MISGIRTAR>=@pBAS AND M.MISGIRTAR<@pBIT)) ORDER BY M.MISGIRTAR DESC,M.MISID DESC"
                SorguParametreleri(komut)
                komut.Parameters.AddWithValue("@pDURUM", durum)
                komut.Parameters.AddWithValue("@pTARIH", chkTarih.Checked)
                komut.Parameters.AddWithValue("@pBAS", bas)
                komut.Parameters.AddWithValue("@pBIT", bit)

                Dim tablo = Oku(komut)

                GridControl1.DataSource = tablo
                PlakaSutununuDuzenle()
                If secilenId IsNot Nothing AndAlso Not IsDBNull(secilenId) Then
                    Dim secilenSatir = GridView1.LocateByValue("MISID", secilenId)
                    If secilenSatir >= 0 Then GridView1.FocusedRowHandle = secilenSatir
                End If
                ' Only rows that are inside are counted directly; every other row, whatever its
                ' status, is counted as having exited.
                Dim iceride = tablo.Select("MISDURUM=" & CInt(MisafirDurum.Iceride).ToString).Length
                lblOzet.Text = "Listelenen: " & tablo.Rows.Count.ToString & "  |  İçeride: " & iceride.ToString &
                    "  |  Çıkış Yapan: " & (tablo.Rows.Count - iceride).ToString & "  •  Kaydı açmak için çift tıklayın."
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            ButonlariGuncelle()
        End Try
    End Sub

    ''' <summary>
    ''' Maps entry type and new/existing to the add or change permission; any other type value
    ''' throws.
    ''' </summary>
    Private Shared Function MisafirKayitYetkisi(ByVal tip As MisafirGirisSekli, ByVal yeni As Boolean) As Obredex.Yetki.Arac
        Select Case tip
            Case MisafirGirisSekli.Yaya
                Return If(yeni, Obredex.Yetki.IKMisafirYayaKayitEkle, Obredex.Yetki.IKMisafirYayaKayitlariDegistir)
            Case MisafirGirisSekli.Aracli
                Return If(yeni, Obredex.Yetki.IKMisafirAracliKayitEkle, Obredex.Yetki.IKMisafirAracliKayitlariDegistir)
            Case Else
                Throw New ArgumentException("Geçerli bir giriş şekli seçiniz.")
        End Select
    End Function

    ''' <summary>
    ''' Puts the plate column first, fixed to the left at width 110. It is re-applied after each
    ''' rebinding of the grid.
    ''' </summary>
    Private Sub PlakaSutununuDuzenle()
        colMISPLAKA.Caption = "Plaka"
        colMISPLAKA.Visible = True
        colMISPLAKA.VisibleIndex = 0
        colMISPLAKA.Fixed = FixedStyle.Left
        colMISPLAKA.Width = 110
    End Sub

    ''' <summary>
    ''' BeginInvoke postpones the column layout until the pending messages of showing the form have
    ''' been processed.
    ''' </summary>
    Private Sub PlakaGorunumuHazirla(sender As Object, e As EventArgs) Handles Me.Shown
        BeginInvoke(New MethodInvoker(AddressOf PlakaSutununuDuzenle))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Frees the designer components only on an explicit dispose, then lets the base form
        ' release the rest.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class

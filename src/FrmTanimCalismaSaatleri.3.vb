' Saves, deletes and loads working-hour definitions, each stored as a header row plus ordered
' child rows for time slices and breaks. Save and delete reopen the shared connection Baglan and
' work inside one serializable transaction. There, SurumuDogrula checks the row version first,
' then the child rows are rewritten or removed before commit, and Finally closes the connection.
' KaydiYukle reads the header and both child tables under repeatable read, then fills the editors,
' the grids and SatirSurumu. The toolbar handlers check VeriHazir and permission and ask before
' discarding unsaved work. Slice edits stay in DtDilim until the whole definition is saved.
Option Strict On
Option Explicit On

Imports System.Data
Imports System.Data.SqlClient

Imports DevExpress.XtraEditors

Imports ObredexCommon
Imports ObredexComponents
Imports PelviVia.Library

Partial Public Class FrmTanimCalismaSaatleri
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Kaydet"

    ''' <summary>
    ''' Returns the definition's id: the new SCOPE_IDENTITY value when b.Id is 0, otherwise b.Id.
    ''' Permission and TanimiDogrula run before any database work, so a rejected definition never
    ''' opens the connection.
    ''' </summary>
    Friend Function TanimiKaydet(b As FrmTanimCalismaSaatleri.CalismaTanimi) As Integer
        If Not Yetki.Personel(Obredex.Yetki.Personel.TanimCalismaSaatleri, False) Then Throw New UnauthorizedAccessException("Tanım kaydetme yetkiniz bulunmuyor.")
        TanimiDogrula(b)

        ' Read once and bound to @pKUL, which fills both the creator and updater columns on insert
        ' but only the updater column on update.
        Dim kullaniciAdi = Kullanici()
        ' Baglan is shared form state, and calling Open on a connection that is not closed throws,
        ' so any leftover state is closed first.
        If Baglan.State <> ConnectionState.Closed Then Baglan.Close()

        Baglan.Open()
        Try
            ' Serializable keeps the locks from the version check and the code-uniqueness count
            ' until commit. Two concurrent saves with the same code therefore cannot both pass the
            ' count.
            Using islem = Baglan.BeginTransaction(IsolationLevel.Serializable)
                Using k As New SqlCommand With {
                .Connection = Baglan,
                .Transaction = islem}
                    ' Only existing rows carry a version. SurumuDogrula leaves its own @pID in the
                    ' collection, which is why the parameters are cleared next.
                    If b.Id > 0 Then SurumuDogrula(k, b.Id, b.Surum)

                    k.Parameters.Clear()
                    ' CSTID<>@pID leaves out the row being edited; for a new definition @pID is 0.
                    ' UPDLOCK,HOLDLOCK keep the matching key range locked, so no other transaction
                    ' can insert this code before commit. Both sides use the database default
                    ' collation.
                    k.CommandText = "SELECT COUNT(*) FROM " & IkDb() & "..TIK_CALISMASAAT WITH(UPDLOCK,HOLDLOCK) WHERE CSTID<>@pID AND CSTKOD COLLATE DATABASE_DEFAULT=@pKOD COLLATE DATABASE_DEFAULT"
                    k.Parameters.Add("@pID", SqlDbType.Int).Value = b.Id
                    k.Parameters.Add("@pKOD", SqlDbType.NVarChar, 20).Value = b.Kod
                    If CInt(k.ExecuteScalar()) > 0 Then Throw New ArgumentException("Bu tanım kodu zaten kullanılıyor.")

                    ' @pID and @pKOD from the count query stay in the collection and are reused
                    ' here; the INSERT text does not refer to @pID. The INSERT returns the new
                    ' identity through the trailing SELECT, and only the UPDATE stamps
                    ' CSTGUNCELTAR.
                    k.CommandText = If(b.Id = 0,
                    "INSERT INTO " & IkDb() & "..TIK_CALISMASAAT(CSTKOD,CSTADI,CSTGIRIS,CSTCIKIS,CSTCIKISERTESIGUN,CSTERKENGIRIS,CSTGECGIRIS,CSTERKENCIKIS,CSTGECCIKIS,CSTGUNDONUM,CSTGUNBITIS,CSTONCENORMAL,CSTERTESIGUNESAY,CSTGUNEKLE,CSTGUNEKLEALAN,CSTGUNEKLEDAKIKA,CSTAKTIF,CSTVARDIYAGRUP,CSTGUNTURU,CSTYUVARLAMA,CSTOLUSTURAN,CSTGUNCELLEYEN) VALUES(@pKOD,@pAD,@pGIRIS,@pCIKIS,@pERTESI,@pERKENGIRIS,@pGECGIRIS,@pERKENCIKIS,@pGECCIKIS,@pGUNDONUM,@pGUNBITIS,@pONCE,@pERTESISAY,@pGUNEKLE,@pGUNALAN,@pGUNESIK,@pAKTIF,@pVARDIYA,@pGUNTURU,@pYUVARLAMA,@pKUL,@pKUL); SELECT CONVERT(int,SCOPE_IDENTITY());",
                    "UPDATE " & IkDb() & "..TIK_CALISMASAAT SET CSTKOD=@pKOD,CSTADI=@pAD,CSTGIRIS=@pGIRIS,CSTCIKIS=@pCIKIS,CSTCIKISERTESIGUN=@pERTESI,CSTERKENGIRIS=@pERKENGIRIS,CSTGECGIRIS=@pGECGIRIS,CSTERKENCIKIS=@pERKENCIKIS,CSTGECCIKIS=@pGECCIKIS,CSTGUNDONUM=@pGUNDONUM,CSTGUNBITIS=@pGUNBITIS,CSTONCENORMAL=@pONCE,CSTERTESIGUNESAY=@pERTESISAY,CSTGUNEKLE=@pGUNEKLE,CSTGUNEKLEALAN=@pGUNALAN,CSTGUNEKLEDAKIKA=@pGUNESIK,CSTAKTIF=@pAKTIF,CSTVARDIYAGRUP=@pVARDIYA,CSTGUNTURU=@pGUNTURU,CSTYUVARLAMA=@pYUVARLAMA,CSTGUNCELLEYEN=@pKUL,CSTGUNCELTAR=GETDATE() WHERE CSTID=@pID")

                    k.Parameters.Add("@pVARDIYA", SqlDbType.NVarChar, 40).Value = b.VardiyaGrup
                    k.Parameters.Add("@pGUNTURU", SqlDbType.TinyInt).Value = b.GunTuru
                    k.Parameters.Add("@pYUVARLAMA", SqlDbType.SmallInt).Value = b.Yuvarlama

                    k.Parameters.Add("@pAD", SqlDbType.NVarChar, 100).Value = b.Ad
                    SaatParametresi(k, "@pGIRIS", b.Giris)
                    SaatParametresi(k, "@pCIKIS", b.Cikis)
                    SaatParametresi(k, "@pERKENGIRIS", b.ErkenGiris)
                    SaatParametresi(k, "@pGECGIRIS", b.GecGiris)
                    SaatParametresi(k, "@pERKENCIKIS", b.ErkenCikis)
                    SaatParametresi(k, "@pGECCIKIS", b.GecCikis)
                    SaatParametresi(k, "@pGUNDONUM", b.GunDonum)
                    SaatParametresi(k, "@pGUNBITIS", b.GunBitis)
                    ' The next-day flag is derived rather than edited: an exit at or before the
                    ' entry means the shift crosses midnight. For example, entry 22:00 with exit
                    ' 06:00 gives True, and equal times also give True.
                    k.Parameters.Add("@pERTESI", SqlDbType.Bit).Value = b.Cikis <= b.Giris
                    k.Parameters.Add("@pONCE", SqlDbType.Bit).Value = b.OnceNormal
                    k.Parameters.Add("@pERTESISAY", SqlDbType.Bit).Value = b.ErtesiGuneSay
                    k.Parameters.Add("@pGUNEKLE", SqlDbType.Bit).Value = b.GunEkle
                    ' The day-add field and its threshold are stored only when GunEkle is set,
                    ' otherwise NULL. On NULL, KaydiYukle shows the defaults 2 and 01:00.
                    k.Parameters.Add("@pGUNALAN", SqlDbType.TinyInt).Value = If(b.GunEkle, CObj(CInt(b.GunAlani)), DBNull.Value)
                    k.Parameters.Add("@pGUNESIK", SqlDbType.Int).Value = If(b.GunEkle, CObj(b.GunEsik), DBNull.Value)
                    k.Parameters.Add("@pAKTIF", SqlDbType.Bit).Value = b.Aktif
                    k.Parameters.Add("@pKUL", SqlDbType.NVarChar, 50).Value = kullaniciAdi

                    Dim id = b.Id
                    ' An insert reads the new id from the scalar. An update must touch exactly one
                    ' row, else the exception leaves the transaction uncommitted, and disposing it
                    ' rolls everything back.
                    If id = 0 Then
                        id = CInt(k.ExecuteScalar())
                    ElseIf k.ExecuteNonQuery() <> 1 Then
                        Throw New DBConcurrencyException("Tanım güncellenemedi.")
                    End If

                    ' Children are replaced wholesale: all existing slices and breaks are deleted,
                    ' then re-inserted from the lists. For a new id the deletes affect nothing.
                    k.Parameters.Clear()
                    k.Parameters.Add("@pID", SqlDbType.Int).Value = id
                    k.CommandText =
                    "DELETE FROM " & IkDb() & "..TIK_CALISMASAATDILIM WHERE CSDCSTID=@pID; " &
                    "DELETE FROM " & IkDb() & "..TIK_CALISMASAATMOLA WHERE CSMCSTID=@pID;"
                    k.ExecuteNonQuery()

                    ' CSDSIRA is the list index plus one, so the order the user arranged survives
                    ' through KaydiYukle's ORDER BY. An empty list simply leaves the definition
                    ' with no slices.
                    For i = 0 To b.Dilimler.Count - 1
                        Dim s = b.Dilimler(i)
                        k.Parameters.Clear()
                        k.CommandText = "INSERT INTO " & IkDb() & "..TIK_CALISMASAATDILIM(CSDCSTID,CSDSIRA,CSDBORDRO,CSDBAS,CSDBIT,CSDERTESIGUN,CSDMINDAKIKA,CSDMAXDAKIKA) VALUES(@pID,@pSIRA,@pALAN,@pBAS,@pBIT,@pERTESI,@pMIN,@pMAX)"
                        k.Parameters.Add("@pID", SqlDbType.Int).Value = id
                        k.Parameters.Add("@pSIRA", SqlDbType.Int).Value = i + 1
                        k.Parameters.Add("@pALAN", SqlDbType.TinyInt).Value = CInt(s.Alan)
                        SaatParametresi(k, "@pBAS", s.Bas)
                        SaatParametresi(k, "@pBIT", s.Bit)
                        ' Same midnight rule as the header: for example, a slice from 23:00 to
                        ' 02:00 is stored with the next-day flag set.
                        k.Parameters.Add("@pERTESI", SqlDbType.Bit).Value = s.Bit <= s.Bas
                        k.Parameters.Add("@pMIN", SqlDbType.Int).Value = s.MinDakika
                        ' The maximum duration is optional and is stored as NULL when absent; the
                        ' minimum is always written.
                        k.Parameters.Add("@pMAX", SqlDbType.Int).Value = If(s.MaxDakika.HasValue, CObj(s.MaxDakika.Value), DBNull.Value)
                        If k.ExecuteNonQuery() <> 1 Then Throw New DBConcurrencyException("Çalışma dilimi kaydedilemedi.")
                    Next

                    ' Breaks follow the same pattern as slices: a 1-based CSMSIRA and a next-day
                    ' flag derived from their end and start.
                    For i = 0 To b.Molalar.Count - 1
                        Dim m = b.Molalar(i)
                        k.Parameters.Clear()
                        k.CommandText = "INSERT INTO " & IkDb() & "..TIK_CALISMASAATMOLA(CSMCSTID,CSMSIRA,CSMADI,CSMBAS,CSMBIT,CSMERTESIGUN,CSMDUS) VALUES(@pID,@pSIRA,@pAD,@pBAS,@pBIT,@pERTESI,@pDUS)"
                        k.Parameters.Add("@pID", SqlDbType.Int).Value = id
                        k.Parameters.Add("@pSIRA", SqlDbType.Int).Value = i + 1
                        k.Parameters.Add("@pAD", SqlDbType.NVarChar, 100).Value = m.Ad
                        SaatParametresi(k, "@pBAS", m.Bas)
                        SaatParametresi(k, "@pBIT", m.Bit)
                        k.Parameters.Add("@pERTESI", SqlDbType.Bit).Value = m.Bit <= m.Bas
                        k.Parameters.Add("@pDUS", SqlDbType.Bit).Value = m.Dus
                        If k.ExecuteNonQuery() <> 1 Then Throw New DBConcurrencyException("Mola kaydedilemedi.")
                    Next

                    ' Commit happens only after every child insert succeeds, so a partly written
                    ' definition is never visible. The Return then disposes both Using blocks
                    ' before Finally closes Baglan.
                    islem.Commit()
                    Return id
                End Using
            End Using
        Finally
            Baglan.Close()
        End Try
    End Function

#End Region

#Region "Sil"

    Private Shared Sub SurumuDogrula(komut As SqlCommand, hedefId As Integer, surum As Byte())
        komut.Parameters.Clear()
        komut.Parameters.Add("@pID", SqlDbType.Int).Value = hedefId
        komut.CommandText = "SELECT CSTSURUM FROM " & IkDb() & "..TIK_CALISMASAAT WITH(UPDLOCK,HOLDLOCK) WHERE CSTID=@pID"
        If Not AyniSurum(TryCast(komut.ExecuteScalar(), Byte()), surum) Then
            Throw New DBConcurrencyException("Tanım başka kullanıcı tarafından değiştirilmiş veya silinmiş. Listeden yeniden açınız.")
        End If
    End Sub

    ''' <summary>
    ''' The order is permission, id, version check, reference checks, child deletes and then the
    ''' header delete, all in one serializable transaction that rolls back on any throw.
    ''' </summary>
    Friend Sub TanimiSil(hedefId As Integer, surum As Byte())
        If Not Yetki.Personel(Obredex.Yetki.Personel.TanimCalismaSaatleri, False) Then Throw New UnauthorizedAccessException("Tanım silme yetkiniz bulunmuyor.")
        If hedefId <= 0 Then Throw New ArgumentException("Listeden bir tanım seçiniz.")

        If Baglan.State <> ConnectionState.Closed Then Baglan.Close()
        Baglan.Open()
        Try
            Using islem = Baglan.BeginTransaction(IsolationLevel.Serializable)
                Using k As New SqlCommand With {
                .Connection = Baglan,
                .Transaction = islem}
                    SurumuDogrula(k, hedefId, surum)

                    ' Reuses @pID from SurumuDogrula. HOLDLOCK keeps the range locked, so no
                    ' yearly-plan row can start referencing this id before the delete commits.
                    k.CommandText = "SELECT COUNT(*) FROM " & IkDb() & "..TIK_YILLIKCALISMAPLAN WITH(HOLDLOCK) WHERE PLNCSTID=@pID"
                    If CInt(k.ExecuteScalar()) > 0 Then Throw New InvalidOperationException("Yıllık planda kullanılan çalışma saati silinemez. Pasif yapabilir veya önce plan bağlantısını kaldırabilirsiniz.")

                    ' Same guard for saved timesheet rows; in both cases the message points the
                    ' user to deactivating the definition instead.
                    k.CommandText = "SELECT COUNT(*) FROM " & IkDb() & "..TIK_PERPUANTAJ WITH(HOLDLOCK) WHERE PUICSTID=@pID"
                    If CInt(k.ExecuteScalar()) > 0 Then Throw New InvalidOperationException("Kaydedilmiş puantajda kullanılan çalışma saati silinemez; pasif yapabilirsiniz.")

                    ' Child rows go first in the same transaction, so a failure at the header
                    ' delete leaves them in place after rollback.
                    k.CommandText =
                    "DELETE FROM " & IkDb() & "..TIK_CALISMASAATDILIM WHERE CSDCSTID=@pID; " &
                    "DELETE FROM " & IkDb() & "..TIK_CALISMASAATMOLA WHERE CSMCSTID=@pID;"
                    k.ExecuteNonQuery()

                    k.CommandText = "DELETE FROM " & IkDb() & "..TIK_CALISMASAAT WHERE CSTID=@pID"
                    ' Exactly one header row must go; any other count aborts the whole delete.
                    If k.ExecuteNonQuery() <> 1 Then Throw New DBConcurrencyException("Tanım silinemedi.")
                End Using
                islem.Commit()
            End Using
        Finally
            Baglan.Close()
        End Try
    End Sub

#End Region

#Region "Oku"

    ''' <summary>
    ''' Loads one definition into the editors. The database reads run inside their own transaction,
    ''' and the form is filled only after that commits, so the UI is touched only with complete
    ''' data.
    ''' </summary>
    Private Sub KaydiYukle(hedefId As Integer)
        If Not Yetki.Personel(Obredex.Yetki.Personel.TanimCalismaSaatleri, True) Then Exit Sub

        ' The previous flag is restored rather than cleared, so a call nested in another load,
        ' such as the reload after saving, keeps the outer state.
        Dim eskiYuklen = Yukleniyor
        Yukleniyor = True
        Try

            If Baglan.State <> ConnectionState.Closed Then Baglan.Close()
            Baglan.Open()
            Dim tanimlar As DataTable, dilimler As DataTable, molalar As DataTable
            ' RepeatableRead holds shared locks on the rows read until commit, so the header and
            ' its children are read as one set while the three queries run.
            Using islem = Baglan.BeginTransaction(IsolationLevel.RepeatableRead)
                Using k As New SqlCommand With {
                .Connection = Baglan,
                .Transaction = islem}
                    k.Parameters.Add("@pID", SqlDbType.Int).Value = hedefId

                    k.CommandText = "SELECT * FROM " & IkDb() & "..TIK_CALISMASAAT WHERE CSTID=@pID"
                    tanimlar = TabloOku(k)
                    ' Anything but one row aborts the load; the Catch then marks the data as not
                    ' ready.
                    If tanimlar.Rows.Count <> 1 Then Throw New InvalidOperationException("Tanım bulunamadı.")

                    ' CSDID breaks ties between equal CSDSIRA values, so the order is always
                    ' deterministic.
                    k.CommandText = "SELECT CSDBORDRO,CSDBAS,CSDBIT,CSDERTESIGUN,CSDMINDAKIKA,CSDMAXDAKIKA FROM " & IkDb() & "..TIK_CALISMASAATDILIM WHERE CSDCSTID=@pID ORDER BY CSDSIRA,CSDID"
                    dilimler = TabloOku(k)
                    k.CommandText = "SELECT CSMADI,CSMBAS,CSMBIT,CSMERTESIGUN,CSMDUS FROM " & IkDb() & "..TIK_CALISMASAATMOLA WHERE CSMCSTID=@pID ORDER BY CSMSIRA,CSMID"
                    molalar = TabloOku(k)
                End Using
                islem.Commit()
            End Using

            Dim r = tanimlar.Rows(0)
            Id = hedefId
            ' Kept for the version checks in TanimiKaydet and TanimiSil; a save or delete with a
            ' stale value is rejected.
            SatirSurumu = CType(r("CSTSURUM"), Byte())
            txtKod.Text = r("CSTKOD").ToString()
            txtAd.Text = r("CSTADI").ToString()
            chkAktif.Checked = CBool(r("CSTAKTIF"))
            SaatiYaz(txtGiris, r("CSTGIRIS"))
            SaatiYaz(txtCikis, r("CSTCIKIS"))
            SaatiYaz(txtErkenGiris, r("CSTERKENGIRIS"))
            SaatiYaz(txtGecGiris, r("CSTGECGIRIS"))
            SaatiYaz(txtErkenCikis, r("CSTERKENCIKIS"))
            SaatiYaz(txtGecCikis, r("CSTGECCIKIS"))
            SaatiYaz(txtGunDonum, r("CSTGUNDONUM"))
            SaatiYaz(txtGunBitis, r("CSTGUNBITIS"))
            chkOnceNormal.Checked = CBool(r("CSTONCENORMAL"))
            chkErtesiGuneSay.Checked = CBool(r("CSTERTESIGUNESAY"))
            chkGunEkle.Checked = CBool(r("CSTGUNEKLE"))
            ' These defaults mirror the NULLs written when GunEkle is off.
            txtGunAlani.EditValue = If(IsDBNull(r("CSTGUNEKLEALAN")), 2, CInt(r("CSTGUNEKLEALAN")))
            txtGunEsik.Text = If(IsDBNull(r("CSTGUNEKLEDAKIKA")), "01:00", SaatMetni(CInt(r("CSTGUNEKLEDAKIKA"))))
            ' SELECT * may return a table without these columns, so each is checked first and
            ' falls back to an empty string, 0 or 0.
            txtVardiyaGrup.Text = If(r.Table.Columns.Contains("CSTVARDIYAGRUP"), r("CSTVARDIYAGRUP").ToString(), "")
            txtGunTuru.SelectedIndex = If(r.Table.Columns.Contains("CSTGUNTURU"), CInt(r("CSTGUNTURU")), 0)
            txtYuvarlama.Value = If(r.Table.Columns.Contains("CSTYUVARLAMA"), CInt(r("CSTYUVARLAMA")), 0)
            ' BORDROADI is a client-only display column filled from the stored field code;
            ' DilimKaydet keeps it in step when rows are edited.
            dilimler.Columns.Add("BORDROADI", GetType(String))
            For Each d As DataRow In dilimler.Rows
                d("BORDROADI") = BordroAdi(CType(CInt(d("CSDBORDRO")), PuantajBordroAlani))
            Next

            DtDilim = dilimler
            DtMola = molalar
            grdDilimler.DataSource = DtDilim
            grdMolalar.DataSource = DtMola
            ' Degisti is reset after clearing the slice and break editors, so the freshly loaded
            ' record counts as unchanged.
            DilimTemizle()
            MolaTemizle()
            Degisti = False
        Catch
            ' Clearing VeriHazir makes ButonlariGuncelle in Finally disable saving and editing
            ' after a failed load.
            VeriHazir = False
            Throw
        Finally
            Baglan.Close()
            Yukleniyor = eskiYuklen
            ButonlariGuncelle()
        End Try
    End Sub

#End Region

#Region "UI"

    ''' <summary>
    ''' Enables controls from VeriHazir and the edit permission. Delete also needs a saved record,
    ''' export needs listed rows, and update or delete of a slice or break needs a selected row. The
    ''' day-add inputs follow their checkbox. The next-day checkbox mirrors the rule TanimiKaydet
    ''' applies, exit at or before entry.
    ''' </summary>
    Private Sub ButonlariGuncelle()
        Dim aktif = VeriHazir AndAlso Yetki.Personel(Obredex.Yetki.Personel.TanimCalismaSaatleri, False)
        btnKaydet.Enabled = aktif
        btnYeni.Enabled = aktif
        btnSil.Enabled = aktif AndAlso Id > 0
        btnDisaVer.Enabled = aktif AndAlso viewTanimlar.DataRowCount > 0
        grpSaatler.Enabled = aktif
        grpSecenekler.Enabled = aktif
        tabDetaylar.Enabled = aktif
        btnDilimEkle.Enabled = aktif
        btnDilimYeni.Enabled = aktif
        btnDilimGuncelle.Enabled = aktif AndAlso SeciliDilim IsNot Nothing
        btnDilimSil.Enabled = btnDilimGuncelle.Enabled
        btnMolaEkle.Enabled = aktif
        btnMolaYeni.Enabled = aktif
        btnMolaGuncelle.Enabled = aktif AndAlso SeciliMola IsNot Nothing
        btnMolaSil.Enabled = btnMolaGuncelle.Enabled
        txtVardiyaGrup.Enabled = aktif
        txtGunTuru.Enabled = aktif
        txtYuvarlama.Enabled = aktif
        txtGunAlani.Enabled = aktif AndAlso chkGunEkle.Checked
        txtGunEsik.Enabled = txtGunAlani.Enabled
        If txtGiris.EditValue IsNot Nothing AndAlso txtCikis.EditValue IsNot Nothing Then
            chkCikisErtesi.Checked = txtCikis.Time.TimeOfDay <= txtGiris.Time.TimeOfDay
        End If
    End Sub

    ''' <summary>
    ''' True when nothing is pending, either on the definition or in the slice and break editors, or
    ''' when the user confirms that it may be discarded.
    ''' </summary>
    Private Function VazgecilebilirMi() As Boolean
        Return Not (Degisti OrElse DilimTaslak OrElse MolaTaslak) OrElse
               Msg.Sor("Kaydedilmemiş tanım veya satır değişiklikleri var. Devam edilsin mi?", True) = DialogResult.OK
    End Function

    ''' <summary>
    ''' A half-edited slice or break must be added to its list first, or it would be lost silently.
    ''' After saving, the reload brings in the new version and clears Degisti, and the list is
    ''' refreshed.
    ''' </summary>
    Private Sub Kaydet(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick
        If Not VeriHazir OrElse Not Yetki.Personel(Obredex.Yetki.Personel.TanimCalismaSaatleri, True) Then Exit Sub
        Try
            If DilimTaslak OrElse MolaTaslak Then Throw New ArgumentException("Düzenlediğiniz çalışma dilimi veya molayı önce Ekle / Güncelle ile listeye aktarınız.")
            Id = TanimiKaydet(BilgiyiOku())
            KaydiYukle(Id)
            Listele()
            Msg.Mesaj(Msg.Saved, False)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub YeniTiklandi(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        If VeriHazir AndAlso Yetki.Personel(Obredex.Yetki.Personel.TanimCalismaSaatleri, True) AndAlso VazgecilebilirMi() Then Yeni()
    End Sub

    Private Sub SilTiklandi(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSil.ItemClick
        If Not VeriHazir OrElse Id <= 0 OrElse Not Yetki.Personel(Obredex.Yetki.Personel.TanimCalismaSaatleri, True) Then Exit Sub
        Try
            If Msg.Sor("Seçili çalışma saati tanımı, çalışma dilimleri ve molalarıyla birlikte silinsin mi?", True) <> DialogResult.OK Then Exit Sub
            ' Passes the version captured by KaydiYukle, so a definition changed elsewhere since
            ' loading is refused rather than deleted.
            TanimiSil(Id, SatirSurumu)
            Yeni()
            Listele()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub TanimAc()
        ' Group or empty rows are ignored, and unsaved work is offered for confirmation before
        ' another definition replaces it.
        If Not VeriHazir OrElse Not viewTanimlar.IsDataRow(viewTanimlar.FocusedRowHandle) OrElse Not VazgecilebilirMi() Then Exit Sub
        Try
            KaydiYukle(CInt(viewTanimlar.GetFocusedRowCellValue("CSTID")))
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub TanimCiftTiklandi(sender As Object, e As EventArgs) Handles grdTanimlar.DoubleClick
        ' The hit test limits opening to double-clicks on actual rows, not on headers or blank
        ' grid space.
        Dim hit = viewTanimlar.CalcHitInfo(grdTanimlar.PointToClient(Control.MousePosition))
        If hit.InRow OrElse hit.InRowCell Then TanimAc()
    End Sub

    Private Sub ListeTusu(sender As Object, e As KeyEventArgs) Handles grdTanimlar.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Handled and suppressed so the grid does not also move focus to the next row on
            ' Enter.
            e.Handled = True
            e.SuppressKeyPress = True
            TanimAc()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' With guncelle True, the selected row is edited in place; otherwise a new row is built and
    ''' appended. Only DtDilim changes here; the database is written when the whole definition is
    ''' saved.
    ''' </summary>
    Private Sub DilimKaydet(guncelle As Boolean)
        If Not VeriHazir OrElse Not Yetki.Personel(Obredex.Yetki.Personel.TanimCalismaSaatleri, True) Then Exit Sub
        Try
            If guncelle AndAlso SeciliDilim Is Nothing Then Throw New ArgumentException("Güncellenecek çalışma dilimini çift tıklayarak seçiniz.")
            If txtBordro.EditValue Is Nothing Then Throw New ArgumentException("Bordro alanını seçiniz.")

            Dim y = New CalismaDilimi With {
            .Alan = CType(CInt(txtBordro.EditValue), PuantajBordroAlani),
            .Bas = SaatOku(txtDilimBas, False).Value,
            .Bit = SaatOku(txtDilimBit, False).Value,
            .MinDakika = SureDakika(txtMinSure.Text, False).Value,
            .MaxDakika = SureDakika(txtMaxSure.Text, True)}
            ' Validation runs before any row is touched, so a rejected entry leaves DtDilim
            ' unchanged.
            DilimiDogrula(y)

            Dim r = If(guncelle, SeciliDilim, DtDilim.NewRow())
            r("CSDBORDRO") = CInt(y.Alan)
            r("BORDROADI") = BordroAdi(y.Alan)
            ' Minutes become a TimeSpan for the grid: for example, 510 becomes 08:30.
            r("CSDBAS") = TimeSpan.FromMinutes(y.Bas)
            r("CSDBIT") = TimeSpan.FromMinutes(y.Bit)
            r("CSDERTESIGUN") = y.Bit <= y.Bas
            r("CSDMINDAKIKA") = y.MinDakika
            r("CSDMAXDAKIKA") = If(y.MaxDakika.HasValue, CObj(y.MaxDakika.Value), DBNull.Value)
            ' Only a new row needs adding; the selected row is already in the table.
            If Not guncelle Then DtDilim.Rows.Add(r)
            Degisti = True
            DilimTemizle()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub DilimEkle(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDilimEkle.ItemClick
        DilimKaydet(False)
    End Sub

    Private Sub DilimGuncelle(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDilimGuncelle.ItemClick
        DilimKaydet(True)
    End Sub

    Private Sub DilimYeni(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDilimYeni.ItemClick
        ' Asks only when a draft exists; an empty editor is cleared without a prompt.
        If Not DilimTaslak OrElse Msg.Sor("Düzenlenen çalışma dilimi temizlensin mi?", True) = DialogResult.OK Then DilimTemizle()
    End Sub

    Private Sub DilimSil(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDilimSil.ItemClick
        If Not VeriHazir OrElse SeciliDilim Is Nothing OrElse Not Yetki.Personel(Obredex.Yetki.Personel.TanimCalismaSaatleri, True) Then Exit Sub
        If Msg.Sor("Seçili çalışma dilimi listeden kaldırılsın mı?", True) <> DialogResult.OK Then Exit Sub
        ' Removed only from the grid's table. The next save deletes and rewrites every slice, so
        ' the removal reaches the database then.
        DtDilim.Rows.Remove(SeciliDilim)
        Degisti = True
        DilimTemizle()
    End Sub

End Class

' Loads, shows and saves one expense request on this form, together with the staff and
' expense-type lookups it depends on. TalepYukle reads the request, its payments and its history
' inside one transaction and fills the editors; BilgiyiOku gathers the editors back into a
' MasrafTalepBilgisi for TalepKaydet. The shared Yukleniyor flag is raised whenever code writes to
' editors, so the change handlers (Hesapla, BilgiDegisti, PersonelSecildi) skip those writes; each
' method saves the previous value and restores it. ButonlariGuncelle recomputes read-only states,
' buttons and tabs from permissions, status and the Bekle, VeriHazir and IslemSuruyor flags, and
' runs after every load, recalculation and save. The shared Baglan connection is opened per
' operation and closed in a Finally block.
Imports ObredexCommon.Obredex.Yetki.Personel

Partial Public Class FrmMasrafTalep
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub PersonelleriYukle()
        ' The connection is closed first if it is in any state other than Closed, so Open never
        ' runs on a connection that is already open.
        If Baglan.State <> Data.ConnectionState.Closed Then Baglan.Close()
        Baglan.Open()

        Try
            Using Komut As New SqlClient.SqlCommand With {.Connection = Baglan}
                ' The name column trims the joined first and last names and turns NULL parts into
                ' empty strings. The LEFT JOIN keeps staff who have no department, with DEPARTMAN
                ' left NULL.
                Komut.CommandText = "SELECT P.PERID AS id,LTRIM(RTRIM(ISNULL(P.PERADI,'')+' '+ISNULL(P.PERSOYAD,''))) AS name,D.TANDEPACIK AS DEPARTMAN" & vbCrLf &
                                    "FROM " & IkDb() & "..TIK_PERSONEL P LEFT JOIN " & IkDb() & "..TIK_TANDEPARTMAN D ON D.TANDEPID=P.PERDEPARTMAN ORDER BY P.PERADI,P.PERSOYAD"
                Dim Tablo = TabloOku(Komut)

                For Each Cmb In {txtPersonel, txtAmir}
                    ' The manager lookup gets a copy of the table, so the two lookups do not share
                    ' one DataTable instance. Null input is allowed so either field can be
                    ' cleared.
                    Cmb.Properties.DataSource = If(Cmb Is txtPersonel, Tablo, Tablo.Copy) : Cmb.Properties.NullText = "" : Cmb.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
                Next
            End Using
        Finally
            Baglan.Close()
        End Try
    End Sub

    Private Sub TurleriYukle()
        ' The previous loading flag is restored in Finally rather than set to False, so a call
        ' made during an outer load leaves that load's flag raised.
        Dim Yuk = Yukleniyor : Yukleniyor = True
        ' The current selection is captured before DtTurler is replaced so TurListesiniBagla can
        ' try to reselect it in the new list.
        Dim seciliTur = txtTur.EditValue

        Try
            If Baglan.State <> Data.ConnectionState.Closed Then Baglan.Close()
            Baglan.Open()

            Using Komut As New SqlClient.SqlCommand With {.Connection = Baglan}
                Komut.CommandText = "SELECT MTTURID,MTTURADI,MTTURHARCIRAH,MTTURAKTIF FROM " & IkDb() & "..TIK_PERMASRAFTALEPTUR ORDER BY MTTURADI"
                DtTurler = TabloOku(Komut)
            End Using

            TurListesiniBagla(seciliTur)
        Finally
            Baglan.Close() : Yukleniyor = Yuk
        End Try
    End Sub

    Private Sub TurListesiniBagla(secim As Object)
        Dim IliskiliId As Integer
        ' A selection that is Nothing or not numeric leaves IliskiliId at 0.
        Integer.TryParse(Convert.ToString(secim), IliskiliId)

        ' For a new request, an id that no longer exists in DtTurler is dropped. A saved request
        ' keeps its id here even if that id is missing.
        If TalepId = 0 AndAlso Not DtTurler.AsEnumerable.Any(Function(v) v.Field(Of Integer)("MTTURID") = IliskiliId) Then
            IliskiliId = 0 : secim = Nothing
        End If

        Dim Liste = DtTurler.Clone
        Dim karsilastirici = StringComparer.Create(Globalization.CultureInfo.GetCultureInfo("tr-TR"), True)
        ' Types are grouped by trimmed name, ignoring case under Turkish culture rules, so names
        ' that differ only by case or by surrounding spaces show up as one entry.
        For Each sec In DtTurler.AsEnumerable.GroupBy(Function(r) r("MTTURADI").ToString.Trim, karsilastirici)
            ' The group's row is the active row matching the selected id, or otherwise the active
            ' row with the lowest MTTURID. A group with no active row is skipped. Example: rows
            ' (3,"Yol ",active), (7,"yol",active), (9,"Otel",inactive) with IliskiliId 7 give one
            ' entry with id 7, named "yol", and no Otel entry. With IliskiliId 0 the entry uses id
            ' 3.
            Dim tur = sec.FirstOrDefault(Function(v) v.Field(Of Boolean)("MTTURAKTIF") AndAlso v.Field(Of Integer)("MTTURID") = IliskiliId)
            If tur Is Nothing Then tur = sec.Where(Function(r) CBool(r("MTTURAKTIF"))).OrderBy(Function(r) CInt(r("MTTURID"))).FirstOrDefault

            If tur Is Nothing Then Continue For

            Liste.ImportRow(tur)
            ' ImportRow copies the original untrimmed name, so the name is overwritten with the
            ' trimmed text that was used for grouping.
            Liste.Rows(Liste.Rows.Count - 1).Item("MTTURADI") = tur.Item("MTTURADI").ToString.Trim
        Next
        Liste.DefaultView.Sort = "MTTURADI ASC"

        txtTur.Properties.DataSource = Liste.DefaultView
        ' The selection is kept only if its id survived into the list. An inactive selected type
        ' is never imported, so the editor is cleared.
        txtTur.EditValue = If(Liste.AsEnumerable.Any(Function(v) v.Field(Of Integer)("MTTURID") = IliskiliId), secim, Nothing)
    End Sub

    Private Sub Yeni()
        Dim Yuk = Yukleniyor : Yukleniyor = True
        Try
            ' Clearing YukluTalepId and SatirSurumu puts the form into new-request mode.
            ' TurListesiniBagla(Nothing) with TalepId 0 binds the active types with no selection.
            TalepId = 0 : YukluTalepId = 0 : TalepOlusturan = Kullanici() : SatirSurumu = Nothing : Durum = MasrafTalepDurum.Bekliyor
            txtPersonel.EditValue = Nothing : txtAmir.EditValue = Nothing : txtDepartman.Text = "" : TurListesiniBagla(Nothing)
            txtTalepTarihi.EditValue = Date.Today : txtNeden.Text = "" : txtSehir.Text = "" : txtGidis.EditValue = Nothing : txtDonus.EditValue = Nothing : txtNot.Text = ""
            txtGun.EditValue = 0 : txtGunlukTutar.EditValue = 0D : txtTutar.EditValue = 0D : txtParaBirimi.SelectedItem = "TL" : txtRetSebebi.Text = ""
            txtOdenenTutar.EditValue = 0D : txtOdemeTarihi.EditValue = Date.Today : txtOdemeAciklama.Text = ""
            lblTalepNo.Text = "Talep No: Yeni Talep"
            lblOlusturan.Text = "Oluşturan: " & If(String.IsNullOrWhiteSpace(ObredexCommon.Islemler.KulAdi), ObredexCommon.Islemler.KulKod, ObredexCommon.Islemler.KulAdi)
            lblKarar.Text = "Henüz değerlendirilmedi"
            lblOdemeYapan.Text = "Ödeme henüz yapılmadı"
            grdHareketler.DataSource = Nothing : grdOdemeler.DataSource = Nothing
            ' All pending-change flags are cleared, so a fresh form lets the user leave without a
            ' prompt and enables only the buttons allowed for a new request.
            Bekle = False : OdemeBekle = False : KararBekle = False
        Finally
            Yukleniyor = Yuk : ButonlariGuncelle() : DokumanKlasorunuYukle()
        End Try
    End Sub

    Private Sub TalepYukle()
        Dim Yuk = Yukleniyor : Yukleniyor = True
        Try
            ' Viewing requires both the base request permission and the pending-approval
            ' permission; if either is missing, the load fails before any query runs.
            If Not Yetki.Personel(PrsMasrafTalep, False) OrElse Not Yetki.Personel(PrsMasrafTalepOnayBekleyen, False) Then Throw New UnauthorizedAccessException("Masraf talebini görüntüleme yetkiniz bulunmuyor.")

            If Baglan.State <> Data.ConnectionState.Closed Then Baglan.Close()
            Baglan.Open()
            Dim talep As DataRow
            Dim odemeTablo = New DataTable
            Dim hareketTablo = New DataTable
            ' Under REPEATABLE READ, shared locks on the rows read are held until Commit, so the
            ' request row cannot change while the payments and history are read after it.
            Using Trn = Baglan.BeginTransaction(IsolationLevel.RepeatableRead)
                Using Komut As New SqlClient.SqlCommand With {.Connection = Baglan, .Transaction = Trn}
                    ' One @pID parameter serves every query below; only CommandText is replaced
                    ' between reads.
                    Komut.Parameters.AddWithValue("@pID", TalepId)

                    ' Ana talep kaydının kendisi satır düzeyindeki erişim yetkisine göre okunur.
                    Komut.CommandText = TalepSecimSorgusu() & " WHERE T.MTID=@pID" & ErisimKosulu(Komut, Yetki)
                    Dim tTalep = TabloOku(Komut)
                    ' Zero rows, meaning the request is missing or outside the user's row access,
                    ' and duplicate rows are both treated as not found.
                    If tTalep.Rows.Count <> 1 Then Throw New InvalidOperationException("Talep bulunamadı.")
                    talep = tTalep.Rows(0)

                    ' Ödemeler sadece ilgili yetki ile okunur.
                    If Yetki.Personel(PrsMasrafTalepOdeme, False) Then
                        Komut.CommandText = "SELECT O.*," & vbCrLf &
                            "COALESCE(NULLIF(LTRIM(RTRIM(U.KULADI)) COLLATE DATABASE_DEFAULT,N''),O.MTOKULKOD COLLATE DATABASE_DEFAULT) AS ODEMEYAPAN" & vbCrLf &
                            "FROM " & IkDb() & "..TIK_PERMASRAFTALEPODEME O LEFT JOIN " & MasterDb() & "..TKULDETAY U ON U.KULKOD COLLATE DATABASE_DEFAULT=O.MTOKULKOD COLLATE DATABASE_DEFAULT WHERE O.MTOTALEPID=@pID" &
                            " ORDER BY O.MTOID"
                        ' Without the payment permission, odemeTablo stays an empty, column-less
                        ' table and the grid binds to that.
                        odemeTablo = TabloOku(Komut)
                    End If

                    ' Hareket kayıtları kendi yetkisi ile ayrıca okunur.
                    If Yetki.Personel(PrsMasrafTalepIslem, False) Then
                        Komut.CommandText = "SELECT A.*," & vbCrLf &
                            "COALESCE(NULLIF(LTRIM(RTRIM(U.KULADI)) COLLATE DATABASE_DEFAULT,N''),A.MTAKULKOD COLLATE DATABASE_DEFAULT) AS KULLANICI" & vbCrLf &
                            "FROM " & IkDb() & "..TIK_PERMASRAFTALEPAKT A LEFT JOIN " & MasterDb() & "..TKULDETAY U ON U.KULKOD COLLATE DATABASE_DEFAULT=A.MTAKULKOD COLLATE DATABASE_DEFAULT WHERE A.MTATALEPID=@pID" &
                            " ORDER BY A.MTAID"
                        hareketTablo = TabloOku(Komut)
                    End If
                End Using
                Trn.Commit()
            End Using

            ' The row version read here is later passed as Surum by BilgiyiOku when saving.
            Durum = CType(CInt(talep.Item("MTDURUM")), MasrafTalepDurum) : SatirSurumu = DirectCast(talep.Item("MTSURUM"), Byte())
            txtPersonel.EditValue = CInt(talep.Item("MTPERID")) : txtDepartman.Text = talep.Item("DEPARTMAN").ToString
            TurListesiniBagla(CInt(talep.Item("MTTURID")))
            txtTalepTarihi.EditValue = CDate(talep.Item("MTTARIH")) : txtNeden.Text = talep.Item("MTNEDEN").ToString : txtSehir.Text = talep.Item("MTSEHIR").ToString
            txtGidis.EditValue = If(IsDBNull(talep.Item("MTGIDISTAR")), Nothing, talep.Item("MTGIDISTAR")) : txtDonus.EditValue = If(IsDBNull(talep.Item("MTDONUSTAR")), Nothing, talep.Item("MTDONUSTAR")) : txtNot.Text = talep.Item("MTNOT").ToString
            txtGun.EditValue = CInt(talep.Item("MTGUN")) : txtGunlukTutar.EditValue = CDec(talep.Item("MTGUNLUKTUTAR")) : txtTutar.EditValue = CDec(talep.Item("MTTUTAR"))
            txtParaBirimi.Text = talep.Item("MTPARABIRIMI").ToString
            ' The cast to Integer? makes both branches nullable; otherwise VB would turn Nothing
            ' into 0 and the manager lookup would receive 0 instead of an empty value.
            txtAmir.EditValue = If(IsDBNull(talep.Item("MTAMIRID")), Nothing, CType(CInt(talep.Item("MTAMIRID")), Integer?)) : txtRetSebebi.Text = talep.Item("MTRETSEBEP").ToString
            txtOdenenTutar.EditValue = 0D : txtOdemeTarihi.EditValue = Date.Today : txtOdemeAciklama.Text = ""

            lblTalepNo.Text = "Talep No: " & TalepId.ToString
            lblOlusturan.Text = "Oluşturan: " & talep.Item("OLUSTURAN").ToString & "  |  " & CDate(talep.Item("MTOLUSTURMATAR")).ToString("dd.MM.yyyy HH:mm")
            ' Every status other than Bekliyor and Reddedildi shows the approver, including the
            ' payment statuses.
            lblKarar.Text = If(Durum = MasrafTalepDurum.Bekliyor, "Henüz değerlendirilmedi", If(Durum = MasrafTalepDurum.Reddedildi, "Reddeden: " & talep.Item("REDDEDEN").ToString, "Onaylayan: " & talep.Item("ONAYLAYAN").ToString))
            ' The remaining amount is the total minus the amount paid, for example 1500 − 400 =
            ' 1100, shown with two decimals and the currency.
            lblOdemeYapan.Text = "Toplam Ödenen: " & CDec(talep.Item("MTODENENTUTAR")).ToString("n2") & "  |  Kalan: " & (CDec(talep.Item("MTTUTAR")) - CDec(talep.Item("MTODENENTUTAR"))).ToString("n2") & " " & talep.Item("MTPARABIRIMI").ToString

            ' Hareket satırlarında kullanıcıya gösterilecek işlem adı hazırlanır.
            hareketTablo.Columns.Add("ISLEM", GetType(String))

            ' An MTAISLEM value outside the five cases leaves ISLEM empty. If the history was not
            ' read, there are no rows and nothing runs.
            For Each satir As DataRow In hareketTablo.Rows
                Select Case CType(CInt(satir.Item("MTAISLEM")), MasrafTalepIslem)
                    Case MasrafTalepIslem.Olusturma : satir.Item("ISLEM") = "Oluşturuldu"
                    Case MasrafTalepIslem.Guncelleme : satir.Item("ISLEM") = "Güncellendi"
                    Case MasrafTalepIslem.Onay : satir.Item("ISLEM") = "Onaylandı"
                    Case MasrafTalepIslem.Ret : satir.Item("ISLEM") = "Reddedildi"
                    Case MasrafTalepIslem.Odeme : satir.Item("ISLEM") = "Ödeme"
                End Select
            Next

            grdOdemeler.DataSource = odemeTablo
            grdHareketler.DataSource = hareketTablo

            ' Forcing initialization makes the views build their columns from the new data sources
            ' before GridBicimleriniUygula runs on them.
            grdOdemeler.ForceInitialize()
            grdHareketler.ForceInitialize()

            For Each viewItem In {viewOdemeler, viewHareketler}
                GridBicimleriniUygula(viewItem)
            Next

            ' YukluTalepId is set only after a fully successful load. ButonlariGuncelle compares
            ' it with TalepId and keeps editing closed when the two differ.
            YukluTalepId = TalepId : TalepOlusturan = talep.Item("MTOLUSTURAN").ToString.Trim
            Bekle = False : OdemeBekle = False : KararBekle = False
        Catch
            ' On any failure the loaded identity and grids are cleared and VeriHazir is turned off
            ' before the exception is rethrown to the caller.
            VeriHazir = False : YukluTalepId = 0 : TalepOlusturan = "" : grdOdemeler.DataSource = Nothing : grdHareketler.DataSource = Nothing : DokumanKontrolunuYenile() : Throw
        Finally
            ' The connection is closed even when the transaction failed; disposing the uncommitted
            ' transaction in Using rolls it back.
            Yukleniyor = Yuk : Baglan.Close() : ButonlariGuncelle() : DokumanKlasorunuYukle()
        End Try
    End Sub

    Private Function HarcirahSeciliMi() As Boolean
        Dim deger = txtTur.GetColumnValue("MTTURHARCIRAH")
        ' Returns False when no type is selected or the flag is NULL.
        Return deger IsNot Nothing AndAlso Not IsDBNull(deger) AndAlso CBool(deger)
    End Function

    Private Sub DegisiklikTakibi(parent As Control)
        For Each Kontrol As Control In parent.Controls
            Dim Cmb = TryCast(Kontrol, DevExpress.XtraEditors.BaseEdit)
            ' The handler is attached to every editor except department and day count, which are
            ' filled only by code. Each call adds another handler, so calling this twice on the
            ' same controls runs BilgiDegisti twice per change.
            If Cmb IsNot Nothing AndAlso Cmb IsNot txtDepartman AndAlso Not (Cmb Is txtGun) Then AddHandler Cmb.EditValueChanged, AddressOf BilgiDegisti
            DegisiklikTakibi(Kontrol)
        Next
    End Sub

    Private Sub BilgiDegisti(sender As Object, e As EventArgs)
        ' A change marks the form as modified only when it comes from the user, on ready data, for
        ' a request that is still pending. Bekle then enables save and disables approve and
        ' reject.
        If Not Yukleniyor AndAlso VeriHazir AndAlso Durum = MasrafTalepDurum.Bekliyor Then Bekle = True : ButonlariGuncelle()
    End Sub

    Private Sub ButonlariGuncelle()
        ' izin is the base gate: data must be ready, no save may be running, and both viewing
        ' permissions must be held. Every other state below is narrowed from it.
        Dim izin = VeriHazir AndAlso Not IslemSuruyor AndAlso Yetki.Personel(PrsMasrafTalep, False) AndAlso Yetki.Personel(PrsMasrafTalepOnayBekleyen, False)
        ' Yüklü talebin oluşturan bilgisi olmadan yönetici/erişim yetkisini doğrulamak, düzenleme kapısını kasıtlı olarak kapalı tutar.
        If TalepId > 0 AndAlso (YukluTalepId <> TalepId OrElse (Not Yetki.Personel(PrsMasrafTalepTumuuManager, False) AndAlso Not String.Equals(TalepOlusturan, Kullanici(), StringComparison.OrdinalIgnoreCase))) Then izin = False
        ' A new request needs the create permission; an existing one needs the change permission,
        ' and only while it is pending.
        Dim duzenle = izin AndAlso Durum = MasrafTalepDurum.Bekliyor AndAlso Yetki.Personel(If(TalepId = 0, PrsMasrafTalepOlustur, PrsMasrafTalepBilgiDegistir), False)

        For Each txt As DevExpress.XtraEditors.TextEdit In {txtPersonel, txtTur, txtTalepTarihi, txtNeden, txtAmir, txtSehir, txtGidis, txtDonus, txtGunlukTutar, txtTutar, txtParaBirimi, txtNot}
            txt.Properties.ReadOnly = Not duzenle : txt.TabStop = duzenle
        Next

        ' The personnel, daily-amount and total editors are set again after the loop, so these
        ' specific rules must come after it or the loop would overwrite them.
        txtPersonel.Properties.ReadOnly = Not duzenle OrElse (TalepId > 0 AndAlso Not Yetki.Personel(PrsMasrafTalepPersonelDegistir, False)) : txtPersonel.TabStop = Not txtPersonel.Properties.ReadOnly

        ' For per-diem types the daily amount is editable and the total is computed; for other
        ' types the total is typed in and the daily amount is locked.
        txtGunlukTutar.Properties.ReadOnly = Not duzenle OrElse Not HarcirahSeciliMi() : txtTutar.Properties.ReadOnly = Not duzenle OrElse HarcirahSeciliMi() : txtTutar.TabStop = Not txtTutar.Properties.ReadOnly
        txtGunlukTutar.TabStop = Not txtGunlukTutar.Properties.ReadOnly
        txtGun.TabStop = False
        txtDepartman.TabStop = False

        txtRetSebebi.Properties.ReadOnly = Not izin OrElse TalepId = 0 OrElse Durum <> MasrafTalepDurum.Bekliyor OrElse Not Yetki.Personel(PrsMasrafTalepReddet, False)
        ' Payment entry opens only for saved requests that are approved or partially paid.
        Dim odemeDuzenle = izin AndAlso TalepId > 0 AndAlso (Durum = MasrafTalepDurum.Onaylandi OrElse Durum = MasrafTalepDurum.KismenOdendi) AndAlso Yetki.Personel(PrsMasrafTalepOdemeYap, False)
        txtOdenenTutar.Properties.ReadOnly = Not odemeDuzenle : txtOdemeTarihi.Properties.ReadOnly = Not odemeDuzenle : txtOdemeAciklama.Properties.ReadOnly = Not odemeDuzenle
        txtOdenenTutar.TabStop = odemeDuzenle : txtOdemeTarihi.TabStop = odemeDuzenle : txtOdemeAciklama.TabStop = odemeDuzenle
        txtRetSebebi.TabStop = Not txtRetSebebi.Properties.ReadOnly
        ' A new request can be saved as soon as editing is allowed; an existing one needs unsaved
        ' changes (Bekle).
        btnKaydet.Enabled = duzenle AndAlso (TalepId = 0 OrElse Bekle) : btnYeni.Enabled = izin AndAlso Yetki.Personel(PrsMasrafTalepOlustur, False) : btnListe.Enabled = izin AndAlso Yetki.Personel(PrsMasrafTalepListe, False)
        ' Approve and reject stay disabled while there are unsaved edits, so a decision is always
        ' made on the saved data.
        Dim karar = izin AndAlso Durum = MasrafTalepDurum.Bekliyor AndAlso TalepId > 0 AndAlso Not Bekle
        btnOnayla.Enabled = karar AndAlso Yetki.Personel(PrsMasrafTalepOnayla, False) : btnReddet.Enabled = karar AndAlso Yetki.Personel(PrsMasrafTalepReddet, False)
        btnOdendi.Enabled = odemeDuzenle : btnTurEkle.Enabled = izin AndAlso Yetki.Personel(PrsMasrafTurEkle, False) AndAlso (Yetki.Personel(PrsMasrafTurEkleHarc, False) OrElse Yetki.Personel(PrsMasrafTurEkleStd, False) OrElse Yetki.Personel(PrsMasrafTurYonet, False))

        tabOdemeler.PageVisible = izin AndAlso Yetki.Personel(PrsMasrafTalepOdeme, False) : tabHareketler.PageVisible = izin AndAlso Yetki.Personel(PrsMasrafTalepIslem, False) : tabDosyalar.PageVisible = izin AndAlso Yetki.Personel(PrsMasrafTalepDokuman, False)
        lblDurum.Text = DurumAdi(Durum) : lblDurum.Appearance.BackColor = DurumRengi(Durum) : lblDurum.Appearance.Options.UseBackColor = True : lblDurum.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    End Sub

    Private Sub Hesapla(sender As Object, e As EventArgs) Handles txtTur.EditValueChanged, txtGidis.EditValueChanged, txtDonus.EditValueChanged, txtGunlukTutar.EditValueChanged
        ' Also skipped during its own run: the flag raised below stops the writes to txtGun and
        ' txtTutar from re-entering here or marking the form as changed.
        If Yukleniyor Then Return

        Dim Yuk = Yukleniyor : Yukleniyor = True
        Try
            ' Days are counted only when both dates are set and the return is on or after
            ' departure; otherwise the count is 0.
            Dim gun = 0 : If txtGidis.EditValue IsNot Nothing AndAlso Not IsDBNull(txtGidis.EditValue) AndAlso txtDonus.EditValue IsNot Nothing AndAlso Not IsDBNull(txtDonus.EditValue) AndAlso txtDonus.DateTime.Date >= txtGidis.DateTime.Date Then gun = GunHesapla(txtGidis.DateTime, txtDonus.DateTime)

            ' Non-per-diem types show 0 days and keep the typed total. Per-diem total = days ×
            ' daily amount; for example, if GunHesapla returns 3 and the daily amount is 250, the
            ' total is 750.
            txtGun.EditValue = If(HarcirahSeciliMi, gun, 0) : If HarcirahSeciliMi Then txtTutar.EditValue = gun * txtGunlukTutar.Value
        Finally
            Yukleniyor = Yuk : ButonlariGuncelle()
        End Try
    End Sub

    Private Sub PersonelSecildi(sender As Object, e As EventArgs) Handles txtPersonel.EditValueChanged
        ' During a load the department comes from the request row instead, so the lookup value is
        ' not used.
        If Yukleniyor Then Return
        txtDepartman.Text = Convert.ToString(txtPersonel.GetColumnValue("DEPARTMAN"))
    End Sub

    Private Shared Function TarihOku(editor As DevExpress.XtraEditors.DateEdit) As Date?
        ' Empty or whitespace editor text counts as no date, even if EditValue still holds one.
        ' Otherwise only the date part is returned.
        If editor.EditValue Is Nothing OrElse IsDBNull(editor.EditValue) OrElse editor.Text.Trim = "" Then Return Nothing
        Return editor.DateTime.Date
    End Function

    Private Function BilgiyiOku() As MasrafTalepBilgisi
        If Not TarihOku(txtTalepTarihi).HasValue Then Throw New ArgumentException("Talep tarihini giriniz.")

        ' Lookups with no selection become 0 here; TalepDogrula runs on the filled object before
        ' it is returned.
        Dim PersonelId As Integer : Integer.TryParse(Convert.ToString(txtPersonel.EditValue), PersonelId)
        Dim TurId As Integer : Integer.TryParse(Convert.ToString(txtTur.EditValue), TurId)
        Dim AmirId As Integer : Integer.TryParse(Convert.ToString(txtAmir.EditValue), AmirId)

        Dim talep As New MasrafTalepBilgisi With {
            .Id = TalepId, .Surum = SatirSurumu, .PersonelId = PersonelId, .TurId = TurId, .AmirId = AmirId,
            .Tarih = txtTalepTarihi.DateTime, .Neden = txtNeden.Text, .Sehir = txtSehir.Text, .Gidis = TarihOku(txtGidis), .Donus = TarihOku(txtDonus), .Notlar = txtNot.Text,
            .GunlukTutar = txtGunlukTutar.Value, .Tutar = txtTutar.Value, .ParaBirimi = txtParaBirimi.Text, .Harcirah = HarcirahSeciliMi()}
        TalepDogrula(talep)
        Return talep
    End Function

    Private Sub btnKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick
        If Not VeriHazir OrElse IslemSuruyor OrElse Durum <> MasrafTalepDurum.Bekliyor Then Return
        If Not Yetki.Personel(If(TalepId = 0, PrsMasrafTalepOlustur, PrsMasrafTalepBilgiDegistir), True) Then Return

        Try
            ' Input is read and validated before the confirmation prompt, so invalid input raises
            ' an error without asking the user first.
            Dim talep = BilgiyiOku()

            If Msg.Sor(Msg.AskSave, False) <> DialogResult.OK Then Return
            ' IslemSuruyor closes izin, which disables every action until Finally clears it.
            IslemSuruyor = True : ButonlariGuncelle()
            ' TalepKaydet returns the id, which is new for a new request. TalepYukle then re-reads
            ' the request to get the current row version, status and history.
            TalepId = TalepKaydet(talep) : Bekle = False : KayitDegisti = True : TalepYukle() : Msg.Mesaj(Msg.Saved, False)
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            IslemSuruyor = False : ButonlariGuncelle()
        End Try
    End Sub

    Private Function DegisikliktenVazgecilebilirMi() As Boolean
        ' Returns True without prompting when no edit, payment or decision change is pending.
        Return Not (Bekle OrElse OdemeBekle OrElse KararBekle) OrElse Msg.Sor("Kaydedilmemiş değişiklikler var. Devam edilsin mi?", True) = DialogResult.OK
    End Function

End Class

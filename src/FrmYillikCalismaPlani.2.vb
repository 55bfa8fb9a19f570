' Edits a yearly working-hours and holiday plan for one work subgroup in the HR database,
' alongside group definitions and staff assignments. On load the definition lookups are filled
' first. SecimiYukle then rebuilds a full-year day table, overlays the stored rows and remembers
' each row's version bytes. PlaniKaydet checks those versions inside a serializable transaction
' and rewrites the whole year for the group, so a save fails if the stored year changed after
' loading. The Yukleniyor and Hazir flags gate the selection handlers and the enabled state of the
' controls.
Imports System.Data.SqlClient
Imports System.Globalization
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Yetki
Imports ObredexCommon.Obredex.Views

Partial Public Class FrmYillikCalismaPlani
    Inherits DevExpress.XtraEditors.XtraForm

    Dim Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Dim Msg As New Messages(ApplicationName)
    Dim Yetki As New Controls(KulInfo.KULYETKIKOD, Command)

    ''' <summary>
    ''' Maps each plan date to the version bytes read for it by SecimiYukle. PlaniKaydet compares
    ''' this map with the database, so it must be cleared and refilled whenever Plan is rebuilt.
    ''' </summary>
    Private PlanSurumleri As New Dictionary(Of Date, Byte()) ' Yüklemede okunan satır sürümleri
    ''' <summary>
    ''' Main group text of the last loaded plan, used by SecimDegisti to put the selectors back when
    ''' the user keeps unsaved changes.
    ''' </summary>
    Private AnaGrup As String = ""
    Public Sub New()
        ' Bu çağrı tasarımcı için gerekli.
        InitializeComponent()
        ' Each grid gets the shared list settings, and its columns are not generated from the
        ' bound data.
        Dim gridler As GridView() = New GridView() {viewCalisma, viewTatil, viewGruplar, viewPersoneller}
        For Each gorunum As GridView In gridler
            Dim obredexGrid As New Grid(gorunum)
            obredexGrid.ListeAyar(40, True)
            gorunum.OptionsBehavior.AutoPopulateColumns = False
            ' Only the work-hours and holiday views accept edits. Both are bound to the same Plan
            ' table, so an edit in one shows in the other.
            gorunum.OptionsBehavior.Editable = gorunum Is viewCalisma OrElse gorunum Is viewTatil
            gorunum.OptionsView.ShowGroupPanel = False
            gorunum.OptionsView.ShowAutoFilterRow = True
        Next
        ' InitializeComponent() çağrısından sonra başlangıçlar burada ekleyiniz.
    End Sub
    Friend Shared Function Db() As String
        ' Wraps the HR database name in brackets and doubles any closing bracket so it can be
        ' spliced into SQL as a database prefix; for example, a]b becomes [a]]b]. A blank name
        ' throws before any SQL is built.
        If String.IsNullOrWhiteSpace(IKName) Then Throw New ArgumentException("IK veritabanı seçilmemiş.")
        Return "[" & IKName.Replace("]", "]]") & "]"
    End Function
    ' Personel tanımları ekranındaki yetki tiplerini kullanır.
    Private Sub YetkiDogrula()
        ' Throws instead of returning False, so PlaniKaydet stops before touching the database.
        If Not Yetki.Personel(Personel.PersonelTanimlari, False) Then Throw New UnauthorizedAccessException("Personel tanımları yetkiniz bulunmuyor.")
    End Sub
    ''' <summary>
    ''' Runs a query on the shared connection, and the optional callback adds parameters first.
    ''' SqlDataAdapter.Fill opens a closed connection and closes it again, so callers need not open
    ''' it.
    ''' </summary>
    Private Function Oku(sql As String, Optional parametreler As Action(Of SqlCommand) = Nothing) As DataTable
        Using cmd As New SqlCommand(sql, Baglan)
            If parametreler IsNot Nothing Then parametreler(cmd)
            Dim t As New DataTable
            Using da As New SqlDataAdapter(cmd)
                da.Fill(t)
            End Using
            Return t
        End Using
    End Function
    Private Shared Function IdDegeri(v As Object) As Integer
        ' A missing or DBNull id becomes 0, which the rest of the form reads as no selection.
        Return If(v Is Nothing OrElse IsDBNull(v), 0, CInt(v))
    End Function
    ' Her takvim gününü birincil anahtar ve ekranın kullandığı metinle içerden üret.
    Friend Shared Function BosPlan(yil As Integer) As DataTable
        ' Produces one row per calendar day with empty selections, 365 or 366 rows (2024 gives
        ' 366), and day names in the Turkish culture.
        If yil < 1901 OrElse yil > 2099 Then Throw New ArgumentException("Plan yılı 1901–2099 arasında olmalıdır.")
        Dim t As New DataTable
        t.Columns.Add("PLNTARIH", GetType(Date))
        t.Columns.Add("GUNADI", GetType(String))
        t.Columns.Add("PLNCSTID", GetType(Integer))
        t.Columns.Add("PLNTATID", GetType(Integer))
        t.Columns.Add("PLNTATBAS", GetType(Date))
        t.Columns.Add("PLNTATBIT", GetType(Date))
        ' The date is the primary key so SecimiYukle can locate each day with Rows.Find.
        t.PrimaryKey = {t.Columns("PLNTARIH")}

        Dim tarih As New Date(yil, 1, 1)
        While tarih.Year = yil
            t.Rows.Add(tarih, tarih.ToString("dddd", CultureInfo.GetCultureInfo("tr-TR")), DBNull.Value, DBNull.Value, DBNull.Value, DBNull.Value)
            tarih = tarih.AddDays(1)
        End While
        Return t
    End Function
    Friend Shared Sub PlanSatiriniDogrula(r As DataRow)
        ' A row is valid when no id is negative, the start and end hours are both set or both
        ' empty, and any hour range comes with a holiday definition. The range itself is checked
        ' by TatilSaatleriniDogrula.
        If IdDegeri(r("PLNCSTID")) < 0 OrElse IdDegeri(r("PLNTATID")) < 0 Then Throw New ArgumentException("Plan seçimi geçersiz.")
        Dim saatliTatil As Boolean = Not IsDBNull(r("PLNTATBAS"))
        Dim saatBitti As Boolean = Not IsDBNull(r("PLNTATBIT"))
        If saatliTatil <> saatBitti Then Throw New ArgumentException(CDate(r("PLNTARIH")).ToString("dd.MM.yyyy") & ": Tatil başlangıç ve bitiş saatini birlikte giriniz.")
        If saatliTatil Then
            If IdDegeri(r("PLNTATID")) = 0 Then Throw New ArgumentException("Saat aralığı için tatil tanımı seçiniz.")
            TatilSaatleriniDogrula(CDate(r("PLNTATBAS")).TimeOfDay, CDate(r("PLNTATBIT")).TimeOfDay)
        End If
    End Sub
    Friend Shared Sub TatilSaatleriniDogrula(bas As TimeSpan, bit As TimeSpan)
        ' Both times must lie within one day and be whole minutes (600000000 ticks is 60 seconds),
        ' and they must differ. The end must follow the start unless it is 00:00, which counts as
        ' the next midnight. Example: 22:00–00:00 passes, while 09:00–08:00, 10:00–10:00 and
        ' 09:00:30–10:00 fail.
        If bas < TimeSpan.Zero OrElse bas >= TimeSpan.FromDays(1) OrElse
           bit < TimeSpan.Zero OrElse bit >= TimeSpan.FromDays(1) OrElse
           bas.Ticks Mod 600000000L <> 0 OrElse bit.Ticks Mod 600000000L <> 0 OrElse
           bas = bit OrElse (bit <> TimeSpan.Zero AndAlso bit < bas) Then Throw New ArgumentException("Kısmi tatil bitişi başlangıcından sonra olmalıdır. 00:00 bitişi ertesi günün başlangıcıdır. Tam gün için iki saati de boş bırakınız.")
    End Sub
    Private Sub TanimlariYukle()
        ' Groups are ordered by main group, then subgroup, so the distinct main group list below
        ' keeps that order.
        Gruplar = Oku("SELECT * FROM " & Db() & "..TIK_CALISMAGRUP ORDER BY CGRANA,CGRALT,CGRID")
        grdGruplar.DataSource = Gruplar
        Saatler = Oku("SELECT CSTID AS ID,CSTKOD+N' — '+CSTADI AS ADI,CSTAKTIF AS AKTIF FROM " & Db() & "..TIK_CALISMASAAT ORDER BY CSTKOD,CSTID")
        Tatiller = Oku("SELECT TATID AS ID,TATADI AS ADI,TATAKTIF AS AKTIF,TATALAN FROM " & Db() & "..TIK_TATILTANIM ORDER BY TATADI,TATID")
        ' The grid editors get the full lists, inactive entries included, so days already planned
        ' with a now-inactive definition still show a name. The weekday pickers below offer only
        ' active ones.
        repoCalisma.DataSource = Saatler
        repoTatil.DataSource = Tatiller

        For Each lk As LookUpEdit In {txtCalPzt, txtCalSal, txtCalCar, txtCalPer, txtCalCum, txtCalCmt, txtCalPaz}
            lk.Properties.DataSource = AktifTanimlar(Saatler)
        Next
        For Each lk As LookUpEdit In {txtTatPzt, txtTatSal, txtTatCar, txtTatPer, txtTatCum, txtTatCmt, txtTatPaz, txtOzelTatil}
            lk.Properties.DataSource = AktifTanimlar(Tatiller)
        Next

        txtAna.Properties.Items.Clear()
        For Each ana As String In Gruplar.AsEnumerable().Where(Function(r) CBool(r("CGRAKTIF"))).Select(Function(r) r("CGRANA").ToString()).Distinct()
            txtAna.Properties.Items.Add(ana)
        Next
        txtPersonel.Properties.DataSource = Oku("SELECT PERID AS ID,LTRIM(RTRIM(ISNULL(PERADI,'')+' '+ISNULL(PERSOYAD,''))) AS ADI FROM " & Db() & "..TIK_PERSONEL ORDER BY PERADI,PERSOYAD,PERID")
    End Sub
    Private Shared Function AktifTanimlar(kaynak As DataTable) As DataTable
        ' Clone copies only the schema. The rows passing the AKTIF filter are then copied in,
        ' leaving the source table untouched.
        Dim t As DataTable = kaynak.Clone
        For Each r As DataRow In kaynak.Select("AKTIF=True")
            t.ImportRow(r)
        Next
        Return t
    End Function
    Private Sub AltGruplariYukle(ana As String)
        Dim kaynak As New DataTable
        kaynak.Columns.Add("ID", GetType(Integer))
        kaynak.Columns.Add("ADI", GetType(String))
        ' Subgroup choices are the active groups under the given main group. Each ID is the group
        ' id itself, which becomes GrupId once loaded.
        For Each r As DataRow In Gruplar.AsEnumerable().Where(Function(x) CBool(x("CGRAKTIF")) AndAlso x("CGRANA").ToString() = ana)
            kaynak.Rows.Add(r("CGRID"), r("CGRALT"))
        Next
        txtAlt.Properties.DataSource = kaynak
    End Sub
    Private Sub SecimiYukle()
        Dim secilenGrup As Integer = IdDegeri(txtAlt.EditValue)
        Dim yil As Integer = CInt(txtYil.Value)
        ' Keeps the user's date range only when the same group and year are reloaded and both
        ' dates still fall in that year. Any other change resets the range to the full year.
        Dim tarihAraligiKorunacak As Boolean = GrupId = secilenGrup AndAlso PlanYili = yil AndAlso txtBas.EditValue IsNot Nothing AndAlso txtBit.EditValue IsNot Nothing AndAlso txtBas.DateTime.Year = yil AndAlso txtBit.DateTime.Year = yil
        ' The plan and the versions are reset together so the versions always describe the rows
        ' last read. With no group selected, both stay empty.
        Plan = BosPlan(yil)
        PlanSurumleri.Clear()
        If secilenGrup > 0 Then
            ' Reads the stored days over a half-open range, from January 1 of the year up to but
            ' not including January 1 of the next year.
            Dim gecen As DataTable = Oku("SELECT PLNTARIH,PLNCSTID,PLNTATID,PLNTATBAS,PLNTATBIT,PLNSURUM FROM " & Db() & "..TIK_YILLIKCALISMAPLAN WHERE PLNCGRID=@grup AND PLNTARIH>=@bas AND PLNTARIH<@bit ORDER BY PLNTARIH",
                                        Sub(c)
                                            With c.Parameters
                                                .Add("@grup", SqlDbType.Int).Value = secilenGrup
                                                .Add("@bas", SqlDbType.[Date]).Value = New Date(yil, 1, 1)
                                                .Add("@bit", SqlDbType.[Date]).Value = New Date(yil + 1, 1, 1)
                                            End With
                                        End Sub)
            For Each r As DataRow In gecen.Rows
                Dim tarih As Date = CDate(r("PLNTARIH"))
                ' Stored dates fall within the requested year, so Find always hits a row built by
                ' BosPlan.
                Dim plana As DataRow = Plan.Rows.Find(tarih.Date)
                plana("PLNCSTID") = r("PLNCSTID")
                plana("PLNTATID") = r("PLNTATID")
                For Each alan As String In {"PLNTATBAS", "PLNTATBIT"}
                    ' Stored hours come back as TimeSpan, but the plan columns are Date, so each
                    ' is attached to today's date. Only TimeOfDay is used when validating and
                    ' saving.
                    plana(alan) = If(IsDBNull(r(alan)), DBNull.Value, Date.Today.Add(CType(r(alan), TimeSpan)))
                Next
                ' Add throws if the same date is read twice.
                PlanSurumleri.Add(tarih.Date, CType(r("PLNSURUM"), Byte()))
            Next
        End If
        ' These are assigned only after the reading above, so a read error leaves GrupId and
        ' PlanYili unchanged.
        GrupId = secilenGrup
        PlanYili = yil
        AnaGrup = txtAna.Text
        grdCalisma.DataSource = Plan
        grdTatil.DataSource = Plan
        If Not tarihAraligiKorunacak Then
            txtBas.DateTime = New Date(yil, 1, 1)
            txtBit.DateTime = New Date(yil, 12, 31)
        End If
        PersonelleriYukle()
        AtamaYeni()
        ' AcceptChanges runs after everything that fills Plan so the loaded values count as
        ' unchanged. The change flag is reset after it.
        Plan.AcceptChanges()
        PlanDegisti = False
        TakvimiGuncelle()
        DurumuGuncelle()
    End Sub
    Private Sub PersonelleriYukle()
        ' The left join keeps assignments whose staff row is missing; their name comes out blank.
        grdPersoneller.DataSource = Oku("SELECT G.PCGID,G.PCGPERID,G.PCGSURUM,LTRIM(RTRIM(ISNULL(P.PERADI,'')+' '+ISNULL(P.PERSOYAD,''))) AS PERSONEL FROM " & Db() & "..TIK_PERCALISMAGRUP G LEFT JOIN " & Db() & "..TIK_PERSONEL P ON P.PERID=G.PCGPERID WHERE G.PCGCGRID=@grup ORDER BY P.PERADI,P.PERSOYAD", Sub(c) c.Parameters.Add("@grup", SqlDbType.Int).Value = GrupId)
    End Sub
    Private Sub Yukle(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Without the right, the form closes. Close is queued with BeginInvoke so it runs after
        ' the Load handler returns.
        If Not Yetki.Personel(Personel.PersonelTanimlari, True) Then BeginInvoke(New MethodInvoker(AddressOf Me.Close)) : Return
        Try
            ' Yukleniyor stops SecimDegisti from reacting while the year and group controls are
            ' set in code.
            Yukleniyor = True
            txtYil.Value = Date.Today.Year
            txtTatilBas.EditValue = Nothing
            txtTatilBit.EditValue = Nothing
            TanimlariYukle()
            ' Selects the first main group and its first subgroup. With no active groups, GrupId
            ' stays 0 and the groups tab is shown.
            If txtAna.Properties.Items.Count > 0 Then
                txtAna.SelectedIndex = 0
                AltGruplariYukle(txtAna.Text)
                Dim alt As DataTable = txtAlt.Properties.DataSource
                If alt.Rows.Count > 0 Then txtAlt.EditValue = alt.Rows(0)("ID")
            End If
            SecimiYukle()
            GrupYeni()
            Dim kayit As New SaveRestore(LayoutPath, KulKod)
            Dim gridler As GridView() = New GridView() {viewCalisma, viewTatil, viewGruplar, viewPersoneller}
            For Each grid As GridView In gridler
                kayit.EventObject(grid, MyBase.Name)
            Next
            ' Hazir is set only when every loading step succeeded. If any step throws, it stays
            ' False and DurumuGuncelle leaves all editing disabled.
            Hazir = True
            If GrupId = 0 Then tablar.SelectedTabPage = tabGruplar
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            Yukleniyor = False
            DurumuGuncelle()
        End Try
    End Sub
    Private Sub DurumuGuncelle()
        ' While loading before the form is ready, control states are left alone. The Finally
        ' blocks call this again once loading ends.
        If Yukleniyor AndAlso Not Hazir Then Return
        Dim yetkili As Boolean = Hazir AndAlso Yetki.Personel(Personel.PersonelTanimlari, False)
        ' Saving needs a loaded group, except on the groups tab, where the button works without
        ' one.
        btnKaydet.Enabled = yetkili AndAlso (GrupId > 0 OrElse tablar.SelectedTabPage Is tabGruplar)
        pnlAktar.Enabled = yetkili AndAlso GrupId > 0
        tabCalisma.PageEnabled = yetkili AndAlso GrupId > 0
        tabTatil.PageEnabled = tabCalisma.PageEnabled
        tabPersonel.PageEnabled = tabCalisma.PageEnabled
        grpGrupEdit.Enabled = yetkili
        btnGrupKaydet.Enabled = yetkili
        btnGrupSil.Enabled = yetkili AndAlso DuzenlenenGrupId > 0
        btnAtamaKaydet.Enabled = yetkili AndAlso GrupId > 0
        btnAtamaSil.Enabled = yetkili AndAlso AtamaId > 0
        btnDisaVer.Enabled = yetkili AndAlso GrupId > 0
    End Sub
    Private Function Vazgec() As Boolean
        ' Closes any open cell editor and posts the current row first, so an in-progress edit
        ' reaches Plan before the unsaved-change flags are read.
        viewCalisma.CloseEditor() : viewCalisma.UpdateCurrentRow()
        viewTatil.CloseEditor() : viewTatil.UpdateCurrentRow()
        ' Returns True when nothing is unsaved or the user confirms discarding it.
        Return Not (PlanDegisti OrElse GrupDegisti OrElse AtamaDegisti) OrElse Msg.Sor("Kaydedilmemiş plan veya tanım değişikliklerinden vazgeçilsin mi?", True) = Windows.Forms.DialogResult.OK
    End Function
    Private Sub SecimDegisti(sender As Object, e As EventArgs) Handles txtAna.SelectedIndexChanged, txtAlt.EditValueChanged, txtYil.EditValueChanged
        ' Ignores events raised while controls are set in code. It sets Yukleniyor itself because
        ' restoring or choosing controls below raises the same events.
        If Yukleniyor OrElse Not Hazir Then Return
        Yukleniyor = True
        Try
            ' When the user keeps the changes, the main group, subgroup list, subgroup and year
            ' are put back to the loaded plan's values, and nothing is reloaded.
            If Not Vazgec() Then txtAna.Text = AnaGrup : AltGruplariYukle(AnaGrup) : txtAlt.EditValue = If(GrupId > 0, CType(GrupId, Object), Nothing) : txtYil.Value = PlanYili : Return
            If sender Is txtAna Then
                AltGruplariYukle(txtAna.Text)
                txtAlt.EditValue = Nothing
                Dim alt As DataTable = txtAlt.Properties.DataSource
                ' A new main group selects its first subgroup, or none when it has none.
                If alt.Rows.Count > 0 Then txtAlt.EditValue = alt.Rows(0)("ID")
            End If
            SecimiYukle()
        Catch ex As Exception
            ' A load failure marks the form as not ready, which disables editing through
            ' DurumuGuncelle.
            Hazir = False
            Msg.Hata(ex)
        Finally
            Yukleniyor = False
            DurumuGuncelle()
        End Try
    End Sub
    Friend Sub PlaniKaydet()
        YetkiDogrula()
        If GrupId <= 0 OrElse Plan Is Nothing Then Throw New ArgumentException("Alt grup seçiniz.")
        ' Every row is validated before the connection opens, so an invalid day stops the save
        ' without touching the database.
        For Each r As DataRow In Plan.Rows : PlanSatiriniDogrula(r) : Next
        Baglan.Open()
        Try
            ' Serializable isolation plus the lock hints keep the group row, the year's plan rows
            ' and the checked definitions locked until commit. Any exception before Commit
            ' disposes the transaction, which rolls it back.
            Using tran As SqlTransaction = Baglan.BeginTransaction(IsolationLevel.Serializable)
                Using cmd As New SqlCommand With {.Connection = Baglan, .Transaction = tran}
                    ' The group must exist and be active, and its row stays locked for the rest of
                    ' the transaction.
                    GrubuKilitle(cmd, GrupId)
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@grup", SqlDbType.Int).Value = GrupId
                    cmd.Parameters.Add("@bas", SqlDbType.[Date]).Value = New Date(PlanYili, 1, 1)
                    cmd.Parameters.Add("@bit", SqlDbType.[Date]).Value = New Date(PlanYili + 1, 1, 1)
                    cmd.CommandText = "SELECT PLNTARIH,PLNSURUM FROM " & Db() & "..TIK_YILLIKCALISMAPLAN WITH(UPDLOCK,HOLDLOCK) WHERE PLNCGRID=@grup AND PLNTARIH>=@bas AND PLNTARIH<@bit"
                    Dim simdiki As New DataTable
                    Using da As New SqlDataAdapter(cmd) : da.Fill(simdiki) : End Using
                    ' The stored year must match what was loaded: the same row count, every date
                    ' known and identical version bytes. A day added elsewhere changes the count,
                    ' and an edited day changes its bytes; either case throws before anything is
                    ' deleted.
                    If simdiki.Rows.Count <> PlanSurumleri.Count OrElse simdiki.AsEnumerable().Any(Function(r) Not PlanSurumleri.ContainsKey(CDate(r("PLNTARIH")).Date) OrElse Not PlanSurumleri(CDate(r("PLNTARIH")).Date).SequenceEqual(CType(r("PLNSURUM"), Byte()))) Then Throw New DBConcurrencyException("Bu grubun yıllık planı başka kullanıcı tarafından değiştirildi. Yenileyip tekrar deneyiniz.")
                    ' The year is replaced wholesale: all its rows are deleted, and only non-empty
                    ' days are inserted again.
                    cmd.CommandText = "DELETE FROM " & Db() & "..TIK_YILLIKCALISMAPLAN WHERE PLNCGRID=@grup AND PLNTARIH>=@bas AND PLNTARIH<@bit"
                    cmd.ExecuteNonQuery()
                    For Each r As DataRow In Plan.Rows
                        Dim csat As Integer = IdDegeri(r("PLNCSTID")), tatil As Integer = IdDegeri(r("PLNTATID"))
                        ' Days with neither a work-hours nor a holiday definition are not stored.
                        If csat = 0 AndAlso tatil = 0 Then Continue For
                        cmd.Parameters.Clear()
                        ' Each referenced definition must still exist, checked with HOLDLOCK so it
                        ' cannot be removed before commit, and a zero id is skipped. For a day
                        ' with hours id 3 and no holiday, only the work-hours table is checked and
                        ' the row is inserted with a NULL holiday.
                        For Each k In {Tuple.Create("TIK_CALISMASAAT", "CSTID", csat), Tuple.Create("TIK_TATILTANIM", "TATID", tatil)}
                            If k.Item3 = 0 Then Continue For
                            cmd.CommandText = "SELECT COUNT(*) FROM " & Db() & ".." & k.Item1 & " WITH(HOLDLOCK) WHERE " & k.Item2 & "=@id"
                            cmd.Parameters.Clear() : cmd.Parameters.Add("@id", SqlDbType.Int).Value = k.Item3
                            If CInt(cmd.ExecuteScalar) <> 1 Then Throw New InvalidOperationException("Planda kullanılan saat veya tatil tanımı bulunamadı. Tanımları yenileyiniz.")
                        Next
                        cmd.Parameters.Clear()
                        cmd.Parameters.Add("@grup", SqlDbType.Int).Value = GrupId : cmd.Parameters.Add("@tarih", SqlDbType.[Date]).Value = CDate(r("PLNTARIH")).Date : cmd.Parameters.Add("@saat", SqlDbType.Int).Value = If(csat = 0, CType(DBNull.Value, Object), csat) : cmd.Parameters.Add("@tatil", SqlDbType.Int).Value = If(tatil = 0, CType(DBNull.Value, Object), tatil)
                        For Each alan As String In {"PLNTATBAS", "PLNTATBIT"}
                            ' Hours are sent as time with scale 0, taking only the time part of
                            ' the Date column. Empty values become NULL.
                            Dim p = cmd.Parameters.Add("@" & alan, SqlDbType.Time) : p.Scale = 0 : p.Value = If(IsDBNull(r(alan)), CType(DBNull.Value, Object), CDate(r(alan)).TimeOfDay)
                        Next
                        cmd.CommandText = "INSERT INTO " & Db() & "..TIK_YILLIKCALISMAPLAN(PLNCGRID,PLNTARIH,PLNCSTID,PLNTATID,PLNTATBAS,PLNTATBIT) VALUES(@grup,@tarih,@saat,@tatil,@PLNTATBAS,@PLNTATBIT)"
                        ' Exactly one row must be inserted per day; any other count aborts the
                        ' whole transaction.
                        If cmd.ExecuteNonQuery() <> 1 Then Throw New DBConcurrencyException("Plan günü kaydedilemedi.")
                    Next
                End Using
                tran.Commit()
            End Using
        Finally
            ' The connection is closed whether the save commits or fails.
            Baglan.Close()
        End Try
    End Sub
    Private Shared Sub GrubuKilitle(cmd As SqlCommand, grup As Integer)
        cmd.Parameters.Clear()
        cmd.Parameters.Add("@grup", SqlDbType.Int).Value = grup
        ' ExecuteScalar returns Nothing when no group row matches, so a missing, NULL or inactive
        ' group all raise the same error.
        cmd.CommandText = "SELECT CGRAKTIF FROM " & Db() & "..TIK_CALISMAGRUP WITH(UPDLOCK,HOLDLOCK) WHERE CGRID=@grup"
        Dim deger As Object = cmd.ExecuteScalar
        If deger Is Nothing OrElse IsDBNull(deger) OrElse Not CBool(deger) Then Throw New InvalidOperationException("Aktif bir çalışma grubu seçiniz.")
    End Sub
End Class

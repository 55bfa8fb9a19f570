' Edits working-hour definitions stored in the HR database table TIK_CALISMASAAT. Header fields
' sit in editors, while work slices and breaks sit in in-memory DataTables bound to grids;
' BilgiyiOku gathers both into a CalismaTanimi and passes it through the shared validation rules.
' Times move between several forms: minutes of the day as integers, "SS:dd" text, SQL time
' parameters and TimeEdit values. Each reset method saves the Yukleniyor flag, sets it while it
' writes to the editors, then restores it and calls ButonlariGuncelle. Loading checks permission
' first, then fills the lookups and layouts, lists the definitions, sets VeriHazir and starts a
' blank definition.
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports ObredexCommon
Imports ObredexCommon.Obredex
Imports ObredexForms
Imports System.Data.SqlClient
Partial Public Class FrmTanimCalismaSaatleri
    Inherits XtraForm

    ''' <summary>
    ''' Listele and TabloOku run their commands on this one connection.
    ''' </summary>
    Private Baglan As New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
    Private Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)
    Private Yetki As New ObredexCommon.Obredex.Yetki.Controls(ObredexCommon.Islemler.KulInfo.KULYETKIKOD, ObredexCommon.Islemler.Command)

    Public Sub New()
        InitializeComponent()
        ' All three grids get the same list setup; the options set after ListeAyar override any
        ' value it gave those same options.
        For Each g As DevExpress.XtraGrid.Views.Grid.GridView In New DevExpress.XtraGrid.Views.Grid.GridView() _
            {viewTanimlar, viewDilimler, viewMolalar}
            Dim d As New ObredexCommon.Obredex.Views.Grid(g)
            d.ListeAyar(40, True)
            g.OptionsBehavior.Editable = False
            g.OptionsBehavior.AutoPopulateColumns = False
            g.OptionsView.ShowAutoFilterRow = True
            g.OptionsView.ShowGroupPanel = False
            g.OptionsView.ColumnAutoWidth = False
        Next
    End Sub

    ''' <summary>
    ''' Returns the HR database name in brackets for use as a "db..table" prefix. Doubling "]" stops
    ''' a name from closing the identifier early, so ab]c becomes [ab]]c]. It throws when no
    ''' database is chosen.
    ''' </summary>
    Private Shared Function IkDb() As String
        If String.IsNullOrWhiteSpace(ObredexCommon.Islemler.IKName) Then _
            Throw New ArgumentException("İnsan kaynakları veritabanı seçilmemiş.")
        Return "[" & ObredexCommon.Islemler.IKName.Replace("]", "]]") & "]"
    End Function

    ''' <summary>
    ''' Returns the trimmed user code and rejects an empty code or one longer than 50 characters.
    ''' </summary>
    Private Shared Function Kullanici() As String
        Dim ad As String = If(ObredexCommon.Islemler.KulKod, "").Trim
        If ad = "" OrElse ad.Length > 50 Then Throw New ArgumentException("Geçerli kullanıcı oturumu bulunamadı.")
        Return ad
    End Function

    ''' <summary>
    ''' Gives the display text for the payroll-field lookups. FormYukle calls this for every value
    ''' of Enum.GetValues, so an enum member with no case here makes form loading fail.
    ''' </summary>
    Friend Shared Function BordroAdi(ByVal alan As PuantajBordroAlani) As String
        Select Case alan
            Case PuantajBordroAlani.AD : Return "AD"
            Case PuantajBordroAlani.YillikIzin : Return "Yıllık İzin"
            Case PuantajBordroAlani.NormalCalisma : Return "Normal Çalışma"
            Case PuantajBordroAlani.Yuzde50Mesai : Return "% 50 Mesai"
            Case PuantajBordroAlani.Yuzde100Mesai : Return "% 100 Mesai"
            Case PuantajBordroAlani.UcretsizIzin : Return "Ücretsiz İzin"
            Case PuantajBordroAlani.MazeretUcretliIzin : Return "Mazeret (Ücretli) İzin"
            Case PuantajBordroAlani.HaftaTatili : Return "Hafta Tatili"
            Case PuantajBordroAlani.ResmiTatil : Return "Resmi Tatil"
            Case Else : Throw New ArgumentException("Bordro alanı geçersiz.")
        End Select
    End Function

    ''' <summary>
    ''' Parses an "SS:dd" duration into minutes: "09:30" gives 570, and the largest value, "99:59",
    ''' gives 5999, which is the upper bound checked elsewhere. Empty text returns Nothing only when
    ''' bosOlabilir is set; otherwise Split gives one part and the method throws.
    ''' </summary>
    Friend Shared Function SureDakika(ByVal text As String, Optional ByVal bosOlabilir As Boolean = False) As Integer?
        text = If(text, "").Trim
        If text = "" AndAlso bosOlabilir Then Return Nothing
        Dim parcalar() As String = text.Split(":"c)
        Dim saat As Integer, dakika As Integer
        If parcalar.Length <> 2 OrElse _
           Not Integer.TryParse(parcalar(0), saat) OrElse Not Integer.TryParse(parcalar(1), dakika) OrElse _
           saat < 0 OrElse saat > 99 OrElse dakika < 0 OrElse dakika > 59 Then _
            Throw New ArgumentException("Süreyi SS:dd biçiminde giriniz. Örnek: 09:00 veya 00:30.")
        Return saat * 60 + dakika
    End Function

    ''' <summary>
    ''' Reverse of SureDakika: 570 becomes "09:30". A value of 6000 or more produces three-digit
    ''' hours.
    ''' </summary>
    Friend Shared Function SaatMetni(ByVal dakika As Integer) As String
        Return (dakika \ 60).ToString("00") & ":" & (dakika Mod 60).ToString("00")
    End Function

    ''' <summary>
    ''' Length in minutes from bas to bit, wrapping past midnight when bit is not after bas. For
    ''' 22:00 (1320) to 06:00 (360) it returns 360+1440-1320 = 480. Equal ends give 1440, a full
    ''' day. Both values must be minutes of one day.
    ''' </summary>
    Friend Shared Function DilimSuresi(ByVal bas As Integer, ByVal bit As Integer) As Integer
        If bas < 0 OrElse bas >= 1440 OrElse bit < 0 OrElse bit >= 1440 Then _
            Throw New ArgumentException("Saat 00:00 ile 23:59 arasında olmalıdır.")
        Return If(bit > bas, bit - bas, bit + 1440 - bas)
    End Function

    ''' <summary>
    ''' A slice needs a defined payroll field and a minimum between 0 and its own length. For
    ''' example, 08:00-12:00 is 240 minutes, so a minimum of 300 fails. A maximum, when given, must
    ''' be 1..5999 and not below the minimum.
    ''' </summary>
    Private Shared Sub DilimiDogrula(ByVal d As CalismaDilimi)
        If d Is Nothing OrElse Not [Enum].IsDefined(GetType(PuantajBordroAlani), d.Alan) Then _
            Throw New ArgumentException("Bordro alanını seçiniz.")
        Dim sure As Integer = DilimSuresi(d.Bas, d.Bit)
        If d.MinDakika < 0 OrElse d.MinDakika > sure Then _
            Throw New ArgumentException("Minimum süre çalışma dilimini aşamaz.")
        If d.MaxDakika.HasValue AndAlso (d.MaxDakika.Value <= 0 OrElse d.MaxDakika.Value > 5999 OrElse _
            d.MaxDakika.Value < d.MinDakika) Then _
            Throw New ArgumentException("Maksimum süre minimum süreden küçük olamaz. Üst sınır istemiyorsanız alanı boş bırakınız.")
    End Sub

    ''' <summary>
    ''' Trims the break name in place. DilimSuresi is called here only for its range check. Equal
    ''' start and end are rejected for breaks, whereas for a slice they mean 24 hours.
    ''' </summary>
    Private Shared Sub MolayiDogrula(ByVal m As MolaBilgisi)
        If m Is Nothing Then Throw New ArgumentException("Mola bilgisi eksik.")
        m.Ad = If(m.Ad, "").Trim
        If m.Ad = "" OrElse m.Ad.Length > 100 Then _
            Throw New ArgumentException("Mola adını giriniz (en fazla 100 karakter).")
        DilimSuresi(m.Bas, m.Bit)
        If m.Bas = m.Bit Then Throw New ArgumentException("Mola başlangıç ve bitişi aynı olamaz.")
    End Sub

    ''' <summary>
    ''' Checks that intervals do not overlap within a day that starts at gunDonum. Each interval is
    ''' shifted so gunDonum becomes 0, and any part past the shifted day end is split off to start
    ''' at 0. Segments are then sorted, and each start must not be before the previous end, so
    ''' touching intervals pass. Example with gunDonum 07:00 (420) and interval 06:00-08:00: s1 =
    ''' (360-420+1440) mod 1440 = 1380 and s2 = 1500, giving segments (1380,1440) and (0,60).
    ''' </summary>
    Private Shared Sub AraliklariDogrula(ByVal araliklar As IEnumerable(Of Tuple(Of Integer, Integer)), ByVal gunDonum As Integer, ByVal baslik As String)
        Dim segmentler As New List(Of Tuple(Of Integer, Integer))
        For Each aralik In araliklar
            Dim s1 As Integer = (aralik.Item1 - gunDonum + 1440) Mod 1440
            Dim s2 As Integer = s1 + DilimSuresi(aralik.Item1, aralik.Item2)
            segmentler.Add(Tuple.Create(s1, Math.Min(s2, 1440)))
            If s2 > 1440 Then segmentler.Add(Tuple.Create(0, s2 - 1440))
        Next
        Dim sonDeger As Integer = -1
        For Each s As Tuple(Of Integer, Integer) In segmentler.OrderBy(Function(a) a.Item1)
            If s.Item1 < sonDeger Then _
                Throw New ArgumentException(baslik & " saatleri birbiriyle çakışıyor.")
            sonDeger = s.Item2
        Next
    End Sub

    ''' <summary>
    ''' Trims the text fields in place, then checks lengths, a day type of 0..3, the rounding step,
    ''' and that entry and exit are valid times. An inactive definition may have no slices. Slices
    ''' and breaks are validated one by one, then checked for overlap separately, slices among
    ''' slices and breaks among breaks.
    ''' </summary>
    Friend Shared Sub TanimiDogrula(ByVal b As CalismaTanimi)
        If b Is Nothing OrElse b.Id < 0 Then Throw New ArgumentException("Tanım bilgisi geçersiz.")
        b.VardiyaGrup = If(b.VardiyaGrup, "").Trim
        If b.VardiyaGrup.Length > 40 OrElse b.GunTuru < 0 OrElse b.GunTuru > 3 Then _
            Throw New ArgumentException("Vardiya ailesi veya gün türü geçersiz.")
        If Not {0, 5, 10, 15, 30, 60}.Contains(b.Yuvarlama) Then _
            Throw New ArgumentException("Yuvarlama 0, 5, 10, 15, 30 veya 60 dakika olmalıdır.")
        b.Kod = If(b.Kod, "").Trim
        b.Ad = If(b.Ad, "").Trim
        If b.Kod = "" OrElse b.Kod.Length > 20 Then _
            Throw New ArgumentException("Tanım kodunu giriniz (en fazla 20 karakter).")
        If b.Ad = "" OrElse b.Ad.Length > 100 Then _
            Throw New ArgumentException("Tanım adını giriniz (en fazla 100 karakter).")
        DilimSuresi(b.Giris, b.Cikis)
        ' Optional tolerance and day-boundary times are range-checked only when present.
        For Each t As Integer? In {b.ErkenGiris, b.GecGiris, b.ErkenCikis, b.GecCikis, b.GunDonum, b.GunBitis}
            If t.HasValue AndAlso (t.Value < 0 OrElse t.Value >= 1440) Then _
                Throw New ArgumentException("Saat 00:00 ile 23:59 arasında olmalıdır.")
        Next
        If b.Aktif AndAlso b.Dilimler.Count = 0 Then _
            Throw New ArgumentException("Aktif tanıma en az bir çalışma dilimi ekleyiniz.")
        For Each d In b.Dilimler
            DilimiDogrula(d)
        Next
        For Each m In b.Molalar
            MolayiDogrula(m)
        Next
        AraliklariDogrula(b.Dilimler.Select(Function(d) Tuple.Create(d.Bas, d.Bit)), b.GunDonum, "Çalışma dilimi")
        AraliklariDogrula(b.Molalar.Select(Function(m) Tuple.Create(m.Bas, m.Bit)), b.GunDonum, "Mola")
        ' The day-count field and threshold matter only when GunEkle is on; otherwise their values
        ' are not checked.
        If b.GunEkle AndAlso (Not [Enum].IsDefined(GetType(PuantajBordroAlani), b.GunAlani) OrElse _
            b.GunEsik < 0 OrElse b.GunEsik > 5999) Then _
            Throw New ArgumentException("Gün sayma alanını ve süre eşiğini kontrol ediniz.")
    End Sub

    ''' <summary>
    ''' Counts two row versions as equal only when both are non-null, non-empty and identical byte
    ''' by byte, so a missing or empty version never matches.
    ''' </summary>
    Private Shared Function AyniSurum(ByVal a() As Byte, ByVal b() As Byte) As Boolean
        Return a IsNot Nothing AndAlso b IsNot Nothing AndAlso a.Length > 0 AndAlso a.SequenceEqual(b)
    End Function

    ''' <summary>
    ''' The adapter opens the connection for Fill if it is closed and leaves it as it found it.
    ''' </summary>
    Private Shared Function TabloOku(ByVal komut As SqlCommand) As DataTable
        Dim t As New DataTable
        Using da As New SqlDataAdapter(komut)
            da.Fill(t)
        End Using
        Return t
    End Function

    ''' <summary>
    ''' Adds a time(0) parameter from minutes of the day: 570 is sent as 09:30:00, and Nothing is
    ''' sent as DBNull.
    ''' </summary>
    Private Shared Sub SaatParametresi(ByVal komut As SqlCommand, ByVal ad As String, ByVal dakika As Integer?)
        Dim p As SqlParameter = komut.Parameters.Add(ad, SqlDbType.Time)
        p.Scale = 0
        p.Value = If(dakika.HasValue, CObj(TimeSpan.FromMinutes(dakika.Value)), DBNull.Value)
    End Sub

    ''' <summary>
    ''' Reads whole minutes of the day from a TimeEdit. A TimeSpan value is used directly; otherwise
    ''' only the time of day of editor.Time counts, so any date part is ignored. Seconds make the
    ''' value fractional, which is rejected. An empty editor returns Nothing only when bosOlabilir
    ''' is set.
    ''' </summary>
    Private Shared Function SaatOku(ByVal editor As TimeEdit, Optional ByVal bosOlabilir As Boolean = False) As Integer?
        If editor.EditValue Is Nothing OrElse IsDBNull(editor.EditValue) Then
            If bosOlabilir Then Return Nothing
            Throw New ArgumentException("Zorunlu saat alanlarını doldurunuz.")
        End If
        Dim deger As Double = If(TypeOf editor.EditValue Is TimeSpan, _
            CType(editor.EditValue, TimeSpan).TotalMinutes, editor.Time.TimeOfDay.TotalMinutes)
        If deger < 0 OrElse deger >= 1440 OrElse deger <> Math.Truncate(deger) Then _
            Throw New ArgumentException("Saatleri dakika hassasiyetinde giriniz.")
        Return CInt(deger)
    End Function

    ''' <summary>
    ''' Puts a database TimeSpan into a TimeEdit as today's date plus that time; a null value clears
    ''' the editor. Any non-null value must be a TimeSpan.
    ''' </summary>
    Private Shared Sub SaatiYaz(ByVal editor As TimeEdit, ByVal value As Object)
        editor.EditValue = If(value IsNot Nothing AndAlso Not IsDBNull(value), _
            CObj(Date.Today.Add(CType(value, TimeSpan))), Nothing)
    End Sub

    ''' <summary>
    ''' Without permission, the buttons are updated and Close is queued with BeginInvoke, so the
    ''' form closes after this Load handler returns rather than inside it.
    ''' </summary>
    Private Sub FormYukle(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If Not Yetki.Personel(ObredexCommon.Obredex.Yetki.Personel.FrmTanimCalismaSaat, True) Then
            ButonlariGuncelle()
            Me.BeginInvoke(New MethodInvoker(AddressOf Close))
            Return
        End If
        Try
            ' Yukleniyor stays true for the whole setup and is reset in Finally even when loading
            ' fails.
            Yukleniyor = True

            Dim AlanListesi As New DataTable
            AlanListesi.Columns.Add("ID", GetType(Integer))
            AlanListesi.Columns.Add("ADI", GetType(String))
            ' Lookup rows hold the enum's integer as ID and its display text as ADI. The second
            ' editor gets a copy, so the two editors do not share one table.
            For Each a As PuantajBordroAlani In [Enum].GetValues(GetType(PuantajBordroAlani))
                AlanListesi.Rows.Add(CInt(a), BordroAdi(a))
            Next
            txtBordro.Properties.DataSource = AlanListesi
            txtGunAlani.Properties.DataSource = AlanListesi.Copy

            ' The grid layouts are saved and restored per user and per form name.
            Dim yerlesim As New ObredexCommon.Obredex.Editors.SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
            For Each g As GridView In New GridView() {viewTanimlar, viewDilimler, viewMolalar}
                yerlesim.EventObject(g, Me.Name)
            Next

            ' Any failure in Listele or Yeni is shown through Msg; when Listele fails, VeriHazir
            ' stays False.
            Listele()
            VeriHazir = True
            Yeni()
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            Yukleniyor = False
            ButonlariGuncelle()
        End Try
    End Sub

    ''' <summary>
    ''' Checks the permission again with False as the second argument, then reloads the summary list
    ''' ordered by code and id. After the grid is rebound, the row of the definition being edited is
    ''' focused again.
    ''' </summary>
    Private Sub Listele()
        If Not Yetki.Personel(ObredexCommon.Obredex.Yetki.Personel.FrmTanimCalismaSaat, False) Then _
            Throw New UnauthorizedAccessException("Tanım yetkiniz bulunmuyor.")
        Using komut As New SqlCommand("SELECT CSTID,CSTKOD,CSTADI,CSTGIRIS,CSTCIKIS,CSTAKTIF " & _
            "FROM " & IkDb() & "..TIK_CALISMASAAT ORDER BY CSTKOD,CSTID", Baglan)
            grdTanimlar.DataSource = TabloOku(komut)
        End Using
        If Id > 0 Then viewTanimlar.FocusedRowHandle = viewTanimlar.LocateByValue("CSTID", Id)
    End Sub

    ''' <summary>
    ''' The schema of the slice table; BilgiyiOku reads these column names, so a renamed column must
    ''' change in both places.
    ''' </summary>
    Private Shared Function BosDilimler() As DataTable
        Dim t As New DataTable
        t.Columns.Add("CSDBORDRO", GetType(Integer))
        t.Columns.Add("BORDROADI", GetType(String))
        t.Columns.Add("CSDBAS", GetType(TimeSpan))
        t.Columns.Add("CSDBIT", GetType(TimeSpan))
        t.Columns.Add("CSDERTESIGUN", GetType(Boolean))
        t.Columns.Add("CSDMINDAKIKA", GetType(Integer))
        t.Columns.Add("CSDMAXDAKIKA", GetType(Integer))
        Return t
    End Function

    ''' <summary>
    ''' The schema of the break table, read by name in BilgiyiOku.
    ''' </summary>
    Private Shared Function BosMolalar() As DataTable
        Dim t As New DataTable
        t.Columns.Add("CSMADI", GetType(String))
        t.Columns.Add("CSMBAS", GetType(TimeSpan))
        t.Columns.Add("CSMBIT", GetType(TimeSpan))
        t.Columns.Add("CSMERTESIGUN", GetType(Boolean))
        t.Columns.Add("CSMDUS", GetType(Boolean))
        Return t
    End Function

    ''' <summary>
    ''' Resets the form to a new definition. Id 0 and an empty SatirSurumu mark it as unsaved.
    ''' Defaults are 08:00-18:00 hours, day turn and day end at 07:00, 15-minute rounding, day field
    ''' 2 and a threshold of 01:00. Restoring the previous Yukleniyor value keeps the flag on when
    ''' this runs inside FormYukle.
    ''' </summary>
    Private Sub Yeni()
        Dim oncekiYukleniyor As Boolean = Yukleniyor
        Yukleniyor = True
        Try
            Id = 0
            SatirSurumu = Nothing
            txtKod.Text = ""
            txtAd.Text = ""
            chkAktif.Checked = True
            txtVardiyaGrup.Text = ""
            txtGunTuru.SelectedIndex = 0
            txtYuvarlama.Value = 15
            txtGiris.EditValue = Date.Today.AddHours(8)
            txtCikis.EditValue = Date.Today.AddHours(18)
            txtErkenGiris.EditValue = Nothing
            txtGecGiris.EditValue = Nothing
            txtErkenCikis.EditValue = Nothing
            txtGecCikis.EditValue = Nothing
            txtGunDonum.EditValue = Date.Today.AddHours(7)
            txtGunBitis.EditValue = Date.Today.AddHours(7)
            chkOnceNormal.Checked = False
            chkErtesiGuneSay.Checked = False
            chkGunEkle.Checked = False
            txtGunAlani.EditValue = 2
            txtGunEsik.Text = "01:00"

            ' New tables replace the old ones, so the grids rebind to empty data.
            DtDilim = BosDilimler()
            DtMola = BosMolalar()
            grdDilimler.DataSource = DtDilim
            grdMolalar.DataSource = DtMola

            ' DilimTemizle copies the entry and exit editors, so it has to run after they are
            ' reset above. Degisti is cleared last, after all editors hold their defaults.
            DilimTemizle()
            MolaTemizle()
            Degisti = False
        Finally
            Yukleniyor = oncekiYukleniyor
            ButonlariGuncelle()
        End Try
        txtKod.Focus()
    End Sub

    ''' <summary>
    ''' The default slice uses payroll field 2 and the definition's own entry and exit times. An
    ''' empty maximum means no upper limit.
    ''' </summary>
    Private Sub DilimTemizle()
        Dim oncekiYukleniyor As Boolean = Yukleniyor
        Yukleniyor = True
        Try
            SeciliDilim = Nothing
            txtBordro.EditValue = 2
            txtDilimBas.EditValue = txtGiris.EditValue
            txtDilimBit.EditValue = txtCikis.EditValue
            txtMinSure.Text = "00:00"
            txtMaxSure.Text = ""
            DilimTaslak = False
        Finally
            Yukleniyor = oncekiYukleniyor
            ButonlariGuncelle()
        End Try
    End Sub

    ''' <summary>
    ''' The default break is 12:00-13:00, with deduction turned on.
    ''' </summary>
    Private Sub MolaTemizle()
        Dim oncekiYukleniyor As Boolean = Yukleniyor
        Yukleniyor = True
        Try
            SeciliMola = Nothing
            txtMolaAd.Text = ""
            txtMolaBas.EditValue = Date.Today.AddHours(12)
            txtMolaBit.EditValue = Date.Today.AddHours(13)
            chkMolaDus.Checked = True
            MolaTaslak = False
        Finally
            Yukleniyor = oncekiYukleniyor
            ButonlariGuncelle()
        End Try
    End Sub

    ' Form → CalismaTanimi; dilim ve molalar bellekteki tablolardan okunur.
    Private Function BilgiyiOku() As CalismaTanimi
        ' If the day-field value does not parse, GunAlaniDeger stays 0; TanimiDogrula checks that
        ' value against the enum only when GunEkle is on.
        Dim BordroAlani, GunAlaniDeger As Integer
        Integer.TryParse(Convert.ToString(txtGunAlani.EditValue), GunAlaniDeger)
        ' Required times call SaatOku without bosOlabilir, which throws when an editor is empty,
        ' so .Value always has a value here. The threshold is parsed only when GunEkle is checked;
        ' otherwise it is 0.
        Dim b As New CalismaTanimi With {
            .Id = Id,
            .Surum = SatirSurumu,
            .Kod = txtKod.Text,
            .Ad = txtAd.Text,
            .Aktif = chkAktif.Checked,
            .Giris = SaatOku(txtGiris).Value,
            .Cikis = SaatOku(txtCikis).Value,
            .ErkenGiris = SaatOku(txtErkenGiris, True),
            .GecGiris = SaatOku(txtGecGiris, True),
            .ErkenCikis = SaatOku(txtErkenCikis, True),
            .GecCikis = SaatOku(txtGecCikis, True),
            .GunDonum = SaatOku(txtGunDonum).Value,
            .GunBitis = SaatOku(txtGunBitis).Value,
            .OnceNormal = chkOnceNormal.Checked,
            .ErtesiGuneSay = chkErtesiGuneSay.Checked,
            .GunEkle = chkGunEkle.Checked,
            .GunAlani = CType(GunAlaniDeger, PuantajBordroAlani),
            .GunEsik = If(chkGunEkle.Checked, SureDakika(txtGunEsik.Text, False).GetValueOrDefault, 0)
        }

        ' Grid rows are turned into minutes of the day from their TimeSpan cells, and a DBNull
        ' maximum becomes Nothing. The next-day columns are not read here.
        For Each r As DataRow In DtDilim.Rows
            BordroAlani = CInt(r("CSDBORDRO"))
            b.Dilimler.Add(New CalismaDilimi With {.Alan = CType(BordroAlani, PuantajBordroAlani),
                .Bas = CInt(CType(r("CSDBAS"), TimeSpan).TotalMinutes),
                .Bit = CInt(CType(r("CSDBIT"), TimeSpan).TotalMinutes),
                .MinDakika = CInt(r("CSDMINDAKIKA")),
                .MaxDakika = If(IsDBNull(r("CSDMAXDAKIKA")), CType(Nothing, Integer?), CInt(r("CSDMAXDAKIKA")))})
        Next
        For Each r As DataRow In DtMola.Rows
            b.Molalar.Add(New MolaBilgisi With {.Ad = r("CSMADI").ToString,
                .Bas = CInt(CType(r("CSMBAS"), TimeSpan).TotalMinutes),
                .Bit = CInt(CType(r("CSMBIT"), TimeSpan).TotalMinutes),
                .Dus = CBool(r("CSMDUS"))})
        Next

        ' These three fields are set after the lists are filled. TanimiDogrula then trims and
        ' checks everything, so only a definition that passed validation is returned; otherwise an
        ' ArgumentException reaches the caller.
        b.VardiyaGrup = txtVardiyaGrup.Text.Trim
        b.GunTuru = txtGunTuru.SelectedIndex
        b.Yuvarlama = Convert.ToInt32(txtYuvarlama.Value)
        TanimiDogrula(b)
        Return b
    End Function

End Class

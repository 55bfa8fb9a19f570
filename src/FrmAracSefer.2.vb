' Holds the shared logic of the vehicle trip form: validating and reading trip input from the
' editors, checking the departure odometer against the vehicle's last recorded return, formatting
' durations, and setting up the trip grid with its detail views. SeferiOku turns the editors into
' a SeferBilgisi and throws ArgumentException with a user-facing message on the first rule that
' fails. SonGirisKilometresi and CikisKilometresiniDogrula are used together: the first reads the
' latest return km and the second rejects a lower departure km. The list helpers keep the staff
' and place list boxes free of duplicates, and SecimleriYukle refills them from a stored row.
Imports System.Collections.Generic
Imports System.Globalization
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Yetki
Imports DevExpress.XtraGrid

Partial Public Class FrmAracSefer
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Filled in the constructor right after InitializeComponent, once the form's editors exist.
    ''' </summary>
    Private ReadOnly SaltOkunurAlanlar As New HashSet(Of BaseEdit)
    ''' <summary>
    ''' Permission checker built from the current user's permission code; every Yetkili call goes
    ''' through it.
    ''' </summary>
    Private ReadOnly Yetki As New ObredexCommon.Obredex.Yetki.Controls(Islemler.KulInfo.KULYETKIKOD, Islemler.Command)
    ''' <summary>
    ''' A separate connection object built only from the shared command's connection string, so
    ''' opening or closing it leaves that command's connection untouched.
    ''' </summary>
    Private ReadOnly Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
    Private ReadOnly Msg As New ObredexCommon.Obredex.Editors.Messages(Islemler.ApplicationName)

    Public Sub New()
        InitializeComponent()
        FrmArac.SaltOkunurlariKaydet(Me, SaltOkunurAlanlar)
        AddHandler Shown, AddressOf YetkiDurumuDegisti
    End Sub

    ''' <summary>
    ''' Callers pass uyari = False to test a permission without the warning shown by default.
    ''' </summary>
    Private Function Yetkili(izin As Arac, Optional uyari As Boolean = True) As Boolean
        Return FrmArac.YetkiKontrol(izin, uyari, Yetki)
    End Function

    Public Sub EskiSefer(id As Integer)
        ' If permission is denied, AcilacakSeferId keeps its previous value.
        If Not Yetkili(Arac.AracSeferGuncelleme) Then Return
        AcilacakSeferId = id
    End Sub

    ''' <summary>
    ''' Accepts only non-negative whole numbers. NumberStyles.Number allows thousands separators but
    ''' not fractions. The text is read in the current culture, the one the km editors' n0 mask shows it in.
    ''' </summary>
    Friend Shared Function KmOku(editor As TextEdit, ByRef deger As Decimal) As Boolean
        Return Decimal.TryParse(editor.Text, NumberStyles.Number, CultureInfo.CurrentCulture, deger) AndAlso deger >= 0 _
            AndAlso Decimal.Truncate(deger) = deger
    End Function

    ''' <summary>
    ''' Returns Nothing when aracId is not positive, when no row matches, or when the stored km is
    ''' null.
    ''' </summary>
    Friend Shared Function SonGirisKilometresi(baglan As SqlConnection, aracId As Integer, Optional haricSeferId As Integer = 0, Optional cikisTarihi As Date? = Nothing, Optional tran As SqlTransaction = Nothing) As Decimal?
        If aracId <= 0 Then Return Nothing
        ' Opens the connection only when it is closed and closes only what it opened here, so a
        ' caller's open connection and its transaction stay usable afterwards.
        Dim openedHere = baglan.State = ConnectionState.Closed
        If openedHere Then baglan.Open()
        Try
            Using komut As New SqlCommand With {.Connection = baglan, .Transaction = tran}
                ' Vehicles are matched to trips by plate under a common collation. The lock hints
                ' are added only inside a transaction, where they hold the read range until commit
                ' so a concurrent save cannot slip in a newer return between this check and the
                ' caller's write. The latest return comes first, and ties go to the higher
                ' SEFERID.
                komut.CommandText = "SELECT TOP 1 S.DONUSKM FROM " & Islemler.IKName & "..TARC_SEFER S " &
                               If(tran IsNot Nothing, "WITH(UPDLOCK,HOLDLOCK) ", "") &
                               "INNER JOIN " & Islemler.IKName & "..TARC_BILGILERI A ON A.PLAKA COLLATE DATABASE_DEFAULT=S.ARACPLAKA COLLATE DATABASE_DEFAULT
                    WHERE A.ARACID=@AracId AND S.SEFERID<>@HaricId
                      AND S.DONUSTAR>'19000101' AND S.DONUSKM IS NOT NULL
                      AND (@CikisTar IS NULL OR S.DONUSTAR<=@CikisTar)
                    ORDER BY S.DONUSTAR DESC,S.SEFERID DESC"
                komut.Parameters.AddWithValue("@AracId", aracId)
                ' Lets an edited trip leave itself out, so its own old return km cannot block the
                ' new values.
                komut.Parameters.AddWithValue("@HaricId", haricSeferId)
                ' Null means no cutoff. With a departure time, only trips that had returned by
                ' that moment count.
                komut.Parameters.Add("@CikisTar", SqlDbType.DateTime).Value = If(cikisTarihi.HasValue, CType(cikisTarihi.Value, Object), DBNull.Value)
                Dim sonuc = komut.ExecuteScalar()
                If sonuc Is Nothing OrElse IsDBNull(sonuc) Then Return Nothing
                Return CDec(sonuc)
            End Using
        Finally
            If openedHere Then baglan.Close()
        End Try
    End Function

    ''' <summary>
    ''' Equal km passes. For example, a last return of 12,500 rejects a departure of 12,400 but
    ''' accepts 12,500, and a vehicle with no history skips the check.
    ''' </summary>
    Friend Shared Sub CikisKilometresiniDogrula(cikisKm As Decimal, sonGirisKm As Decimal?)
        If sonGirisKm.HasValue AndAlso cikisKm < sonGirisKm.Value Then _
            Throw New ArgumentException(String.Format(KmKulturu, "Aracın son giriş kilometresi {0:n0} km. Daha düşük bir çıkış kilometresi giriyorsunuz; kayıt yapılamaz.", sonGirisKm.Value))
    End Sub

    Friend Shared Function SeferiOku(id As Integer, aracId As Integer, cikisTar As DateEdit, donusTar As DateEdit, cikisKm As TextEdit, donusKm As TextEdit, gorevYerleri As ListBoxControl, gorevlendiren As Object, gorevliler As ListBoxControl, aciklama As String) As SeferBilgisi
        ' The description is trimmed before its length is checked, so surrounding spaces do not
        ' count toward the 80-character limit.
        Dim bilgi As New SeferBilgisi With {.Id = id, .AracId = aracId, .Aciklama = aciklama.Trim()}
        If aracId <= 0 Then Throw New ArgumentException("Lütfen araç seçiniz.")
        If bilgi.Aciklama.Length > 80 Then Throw New ArgumentException("Sefer açıklaması en fazla 80 karakter olabilir.")
        If cikisTar.EditValue Is Nothing OrElse cikisTar.Text = "" Then Throw New ArgumentException("Çıkış tarihi ve saatini giriniz.")
        ' Truncated to the minute so that comparisons and durations agree with the minute-level
        ' display.
        bilgi.Cikis = DakikayaIndir(cikisTar.DateTime)
        If Not KmOku(cikisKm, bilgi.CikisKm) Then Throw New ArgumentException("Geçerli bir çıkış kilometresi giriniz.")
        If Not Integer.TryParse(Convert.ToString(gorevlendiren), bilgi.GorevlendirenId) OrElse bilgi.GorevlendirenId <= 0 Then Throw New ArgumentException("Görevlendireni seçiniz.")
        Dim eklenen As New HashSet(Of Integer)
        For Each item In gorevliler.Items
            Dim secim = TryCast(item, SeferPersonelSecimi)
            If secim Is Nothing OrElse secim.PerId <= 0 Then Throw New ArgumentException("Geçerli bir görevli personel seçiniz.")
            ' Duplicate staff are dropped silently; the first entry for each PerId is kept as a
            ' fresh copy.
            If eklenen.Add(secim.PerId) Then bilgi.Gorevliler.Add(New SeferPersonelSecimi With {.PerId = secim.PerId, .AdiSoyadi = secim.AdiSoyadi})
        Next
        If bilgi.Gorevliler.Count = 0 Then Throw New ArgumentException("En az bir görevli personel ekleyiniz.")
        ' Place names are compared case-insensitively in KmKulturu, and the first spelling entered
        ' wins.
        Dim eklenenYerler As New HashSet(Of String)(StringComparer.Create(KmKulturu, True))
        For Each item In gorevYerleri.Items
            Dim yer = Convert.ToString(item).Trim()
            If yer = "" OrElse yer.Length > 250 Then Throw New ArgumentException("Görev yeri 1–250 karakter olmalıdır.")
            If eklenenYerler.Add(yer) Then bilgi.GorevYerleri.Add(yer)
        Next
        If bilgi.GorevYerleri.Count = 0 Then Throw New ArgumentException("En az bir görev yeri ekleyiniz.")
        ' The return part is optional. With a return date, a valid return km of at least the
        ' departure km is required. A return km with no date is rejected, and neither one leaves
        ' the trip open. Both times are truncated, so a return in the same minute as departure
        ' passes.
        If donusTar.EditValue IsNot Nothing AndAlso donusTar.Text <> "" Then
            bilgi.Donus = DakikayaIndir(donusTar.DateTime)
            If bilgi.Donus.Value < bilgi.Cikis Then Throw New ArgumentException("Dönüş tarihi ve saati çıkıştan önce olamaz.")
            If Not KmOku(donusKm, bilgi.DonusKm) OrElse bilgi.DonusKm < bilgi.CikisKm Then Throw New ArgumentException("Dönüş kilometresi çıkıştan küçük olamaz.")
        ElseIf donusKm.Text.Trim() <> "" Then
            Throw New ArgumentException("Dönüş bilgileri için dönüş tarihini de giriniz.")
        End If
        Return bilgi
    End Function

    Friend Shared Function ToplamSure(cikis As DateTime, donus As DateTime) As String
        ' Both ends are truncated first, then the tick gap is divided by the ticks in one minute.
        ' For example, 08:05:30 to 10:20:10 becomes 08:05 to 10:20, which is 135 minutes or
        ' "02:15".
        Dim dakika = (DakikayaIndir(donus).Ticks - DakikayaIndir(cikis).Ticks) \ 600000000L
        If dakika < 0 Then Return ""
        ' Hours are not capped at 24, so 1500 minutes gives "25:00". A return before departure
        ' yields an empty string instead.
        Return (dakika \ 60).ToString("00") & ":" & (dakika Mod 60).ToString("00")
    End Function

    Friend Shared Function DakikayaIndir(tarih As DateTime) As DateTime
        ' Subtracting the remainder modulo one minute of ticks drops seconds and fractions and
        ' keeps the Kind, so 10:15:42.7 becomes 10:15:00.
        Return New DateTime(tarih.Ticks - (tarih.Ticks Mod 600000000L), tarih.Kind)
    End Function

    Friend Shared Sub SeferGridiniDuzenle(view As GridView)
        ' The three arrays are parallel, matched by index, so a column added to one must be added
        ' to all three at the same position.
        Dim alanlar = {"PLAKA", "SFRCIKISTAR", "SFRDONUSTAR", "SFRTPLMSURE", "SFRCIKISKM", "SFRDONUSKM", "SFRTPLMKM", "SFRGOREVYERI", "GOREVLENDIRENADI", "GOREVLIADI", "SFRACIKLAMA"}
        Dim baslik = {"Araç Plakası", "Çıkış Tarihi / Saati", "Dönüş Tarihi / Saati", "Toplam Süre (Saat:Dakika)", "Çıkış Km", "Dönüş Km", "Toplam Km", "Görev Yerleri", "Görevlendiren", "Görevli Personel", "Açıklama"}
        Dim genislik = {100, 150, 150, 120, 95, 95, 90, 210, 180, 250, 250}
        ' Uses the first memo repository item already on the grid, if one exists, for the wrapping
        ' text columns.
        Dim repoGorevYeri As RepositoryItemMemoEdit = view.GridControl.RepositoryItems.OfType(Of RepositoryItemMemoEdit)().FirstOrDefault()

        For idx As Integer = 0 To alanlar.Length - 1
            Dim kolon = view.Columns.ColumnByFieldName(alanlar(idx))
            If kolon Is Nothing Then kolon = view.Columns.AddField(alanlar(idx))
            kolon.Caption = baslik(idx)
            kolon.Width = genislik(idx)
            ' Indices 7 and above are the free-text columns, which get the memo editor so long
            ' values wrap in tall rows.
            If idx >= 7 AndAlso repoGorevYeri IsNot Nothing Then kolon.ColumnEdit = repoGorevYeri
            ' Date and km columns drop any editor and show formatted values instead.
            If idx = 1 OrElse idx = 2 Then
                kolon.ColumnEdit = Nothing
                kolon.DisplayFormat.FormatType = FormatType.DateTime
                kolon.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"
            ElseIf idx >= 4 AndAlso idx <= 6 Then
                kolon.ColumnEdit = Nothing
                kolon.DisplayFormat.FormatType = FormatType.Numeric
                kolon.DisplayFormat.FormatString = "n0"
                kolon.DisplayFormat.Format = KmKulturu
            End If
        Next

        view.OptionsBehavior.Editable = False
        view.OptionsView.ColumnHeaderAutoHeight = DefaultBoolean.True
        view.OptionsView.RowAutoHeight = True
        view.OptionsView.ColumnAutoWidth = False
        view.Appearance.HeaderPanel.Options.UseTextOptions = True
        view.Appearance.HeaderPanel.TextOptions.WordWrap = WordWrap.Wrap
        ' Removing each handler before adding it means repeated calls on the same view do not make
        ' the handler fire more than once.
        RemoveHandler view.RowStyle, AddressOf SeferSatiriniBoya
        AddHandler view.RowStyle, AddressOf SeferSatiriniBoya
        RemoveHandler view.MasterRowGetRelationDisplayCaption, AddressOf SeferDetayBasligi
        AddHandler view.MasterRowGetRelationDisplayCaption, AddressOf SeferDetayBasligi
        RemoveHandler view.GridControl.ViewRegistered, AddressOf SeferDetayGorunumu
        AddHandler view.GridControl.ViewRegistered, AddressOf SeferDetayGorunumu
    End Sub

    Friend Shared Sub SeferSatiriniBoya(sender As Object, e As RowStyleEventArgs)
        ' Negative handles are group and special rows, which have no DataRow.
        If e.RowHandle < 0 Then Return
        Dim view = TryCast(sender, GridView)
        If view Is Nothing Then Return
        Dim row = view.GetDataRow(e.RowHandle)
        If row Is Nothing OrElse Not row.Table.Columns.Contains("SFRDONUSTAR") Then Return
        e.HighPriority = True
        ' Open trips (null return time) get one fixed colour and completed trips another;
        ' HighPriority lets this override the view's own row styling.
        e.Appearance.BackColor = If(IsDBNull(row("SFRDONUSTAR")), Color.FromArgb(255, 244, 185), Color.FromArgb(211, 242, 217))
        e.Appearance.BackColor2 = e.Appearance.BackColor
        e.Appearance.ForeColor = Color.Black
    End Sub

    Private Shared Sub SeferDetayBasligi(sender As Object, e As MasterRowGetRelationNameEventArgs)
        ' Swaps the internal relation names for readable captions; any other relation keeps its
        ' name.
        Select Case DirectCast(sender, GridView).GetRelationName(e.RowHandle, e.RelationIndex)
            Case "GOREVLILER"
                e.RelationName = "Görevli Personel"
            Case "GOREVYERLERI"
                e.RelationName = "Görev Yerleri"
        End Select
    End Sub

    ''' <summary>
    ''' Fires for every view the grid registers, so it acts only on the two known detail levels.
    ''' </summary>
    Private Shared Sub SeferDetayGorunumu(sender As Object, e As ViewOperationEventArgs)
        Dim detay = TryCast(e.View, GridView)
        If detay Is Nothing OrElse (detay.LevelName <> "GOREVLILER" AndAlso detay.LevelName <> "GOREVYERLERI") Then Return
        detay.PopulateColumns()
        detay.OptionsBehavior.Editable = False
        detay.OptionsView.ShowGroupPanel = False
        detay.OptionsView.ShowIndicator = False
        detay.OptionsView.ColumnAutoWidth = True
        For Each kolon As GridColumn In detay.Columns
            If detay.LevelName = "GOREVLILER" Then
                ' Staff details show only the name column; the place level shows every column
                ' captioned as a place.
                kolon.Visible = kolon.FieldName = "AdiSoyadi"
                If kolon.Visible Then kolon.Caption = "Adı Soyadı"
            Else
                kolon.Caption = "Görev Yeri"
            End If
        Next
    End Sub

    Friend Shared Sub GorevliEkle(editor As LookUpEdit, liste As ListBoxControl)
        Dim perId As Integer
        ' Requires a positive id and a matching row in the lookup, so text typed without a real
        ' selection is rejected.
        If Not Integer.TryParse(Convert.ToString(editor.EditValue), perId) OrElse perId <= 0 OrElse editor.GetSelectedDataRow() Is Nothing Then
            Throw New ArgumentException("Önce eklenecek personeli seçiniz.")
        End If
        ' Every item is assumed to be a SeferPersonelSecimi. A person already in the list is just
        ' selected, and the editor is cleared.
        For i As Integer = 0 To liste.Items.Count - 1
            If DirectCast(liste.Items(i), SeferPersonelSecimi).PerId = perId Then
                liste.SelectedIndex = i
                editor.EditValue = Nothing
                Return
            End If
        Next
        ' The name shown is taken from the editor's display text.
        liste.Items.Add(New SeferPersonelSecimi With {.PerId = perId, .AdiSoyadi = editor.Text.Trim()})
        liste.SelectedIndex = liste.Items.Count - 1
        editor.EditValue = Nothing
        editor.Focus()
    End Sub

    Friend Shared Sub GorevYeriEkle(editor As ComboBoxEdit, liste As ListBoxControl)
        Dim yer = editor.Text.Trim()
        If yer = "" OrElse yer.Length > 250 Then Throw New ArgumentException("Görev yeri 1–250 karakter olmalıdır.")
        For i As Integer = 0 To liste.Items.Count - 1
            ' Uses the same case-insensitive KmKulturu comparison as SeferiOku, so both reject the
            ' same duplicates.
            If String.Compare(Convert.ToString(liste.Items(i)), yer, True, KmKulturu) = 0 Then
                liste.SelectedIndex = i
                editor.Text = ""
                Return
            End If
        Next
        liste.Items.Add(yer)
        liste.SelectedIndex = liste.Items.Count - 1
        ' Adds the new place to the combo's choices so it can be picked again later in this
        ' session.
        If Not editor.Properties.Items.Contains(yer) Then editor.Properties.Items.Add(yer)
        editor.Text = ""
        editor.Focus()
    End Sub

    Friend Shared Sub SecileniCikar(liste As ListBoxControl)
        Dim index = liste.SelectedIndex
        If index < 0 Then Return
        liste.Items.RemoveAt(index)
        ' Keeps a selection at the same position, or at the new last item. Removing index 2 of
        ' three items selects index 1.
        If liste.Items.Count > 0 Then liste.SelectedIndex = Math.Min(index, liste.Items.Count - 1)
    End Sub

    Friend Shared Sub SecimleriYukle(row As DataRow, gorevliler As ListBoxControl, yerler As ListBoxControl)
        gorevliler.Items.Clear()
        yerler.Items.Clear()
        ' Stored lists take priority. Otherwise the row falls back to its single-value staff and
        ' place columns, and staff items are copied so editing the list box does not change the
        ' row's objects.
        If row.Table.Columns.Contains("GOREVLILER") AndAlso TypeOf row("GOREVLILER") Is List(Of SeferPersonelSecimi) Then
            For Each secim As SeferPersonelSecimi In DirectCast(row("GOREVLILER"), List(Of SeferPersonelSecimi))
                gorevliler.Items.Add(New SeferPersonelSecimi With {.PerId = secim.PerId, .AdiSoyadi = secim.AdiSoyadi})
            Next
        ElseIf Not IsDBNull(row("SFRGOREVLI")) AndAlso CInt(row("SFRGOREVLI")) > 0 Then
            gorevliler.Items.Add(New SeferPersonelSecimi With {.PerId = CInt(row("SFRGOREVLI")), .AdiSoyadi = If(row.Table.Columns.Contains("GOREVLIADI"), Convert.ToString(row("GOREVLIADI")), row("SFRGOREVLI").ToString())})
        End If
        If row.Table.Columns.Contains("GOREVYERLERI") AndAlso TypeOf row("GOREVYERLERI") Is List(Of String) Then
            For Each yer As String In DirectCast(row("GOREVYERLERI"), List(Of String))
                yerler.Items.Add(yer)
            Next
        ElseIf Convert.ToString(row("SFRGOREVYERI")).Trim() <> "" Then
            yerler.Items.Add(Convert.ToString(row("SFRGOREVYERI")).Trim())
        End If
    End Sub

End Class

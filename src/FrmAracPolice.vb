' Keeps policy records (TARC_SIGORTA) and MTV records (TARC_MTV) for the vehicle picked in a
' vehicle grid, with one tab for each record type. Picking a vehicle sets SecilenAracId, clears
' both entry panels and reloads both grids for that vehicle. Double-clicking a grid row copies it
' into its panel. Saving hands the panel to PoliceKaydet or MtvKaydet, which validate it and pass
' a column dictionary to KayitYaz for a transactional INSERT or UPDATE. The id text boxes are the
' shared state: they decide whether a save inserts or updates and which permission applies, and
' YetkileriUygula re-derives tabs, fields and buttons whenever they change.
Imports System.Data.SqlClient
Imports ObredexCommon.Islemler
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraBars
Imports ObredexCommon.Obredex.Yetki
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Editors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraTab
Imports DevExpress.XtraEditors

Public Class FrmAracPolice

    ''' <summary>
    ''' Vehicle whose records are shown and written; 0 means no vehicle is focused, which blocks
    ''' saving both in the save handler and in the enabled state of btnKaydet.
    ''' </summary>
    Private SecilenAracId As Integer

    ''' <summary>
    ''' Re-entry flag for YetkileriUygula: changes made during a permission pass can raise the
    ''' id-box handlers again, and this flag makes those nested calls return at once.
    ''' </summary>
    Private YetkiUygulaniyor As Boolean
    ''' <summary>
    ''' Filled once in the constructor and passed to every AlanlariYetkilendir call, so it must be
    ''' populated before the first permission pass runs.
    ''' </summary>
    Private ReadOnly SaltOkunurAlanlar As New HashSet(Of BaseEdit)
    Private ReadOnly Yetki As New ObredexCommon.Obredex.Yetki.Controls(KulInfo.KULYETKIKOD, Command)
    ''' <summary>
    ''' One connection used for the grids, saves and deletes; it is a new connection object built
    ''' only from the shared command's connection string, and it is disposed in FormClosed.
    ''' </summary>
    Private ReadOnly Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Private ReadOnly Msg As New ObredexCommon.Obredex.Editors.Messages(ApplicationName)

    Public Sub New()
        InitializeComponent()
        ' Must run right after InitializeComponent so that the editors exist, and before the
        ' handlers below can trigger YetkileriUygula.
        FrmArac.SaltOkunurlariKaydet(Me, SaltOkunurAlanlar)
        ' Writing or clearing either id box changes between the insert and edit permissions, so
        ' permissions are re-applied on each text change and again once the form is shown.
        AddHandler txtsigortaid.TextChanged, AddressOf YetkiDurumuDegisti
        AddHandler txtmtvid.TextChanged, AddressOf YetkiDurumuDegisti
        AddHandler Shown, AddressOf YetkiDurumuDegisti
    End Sub

    ''' <summary>
    ''' Thin wrapper so each check in this form passes the same Yetki object; uyari=False is used
    ''' for silent checks that only drive UI state.
    ''' </summary>
    Private Function Yetkili(ByVal izin As Arac, Optional ByVal uyari As Boolean = True) As Boolean
        Return FrmArac.YetkiKontrol(izin, uyari, Yetki)
    End Function

    ''' <summary>
    ''' Shared, so it needs no form instance; it returns the record id, which is the new identity
    ''' for an insert or the unchanged id for an update.
    ''' </summary>
    Friend Shared Function PoliceKaydet(ByVal baglanti As SqlConnection, ByVal id As Integer, ByVal aracId As Integer,
                                        ByVal tip As Integer, ByVal bas As Date, ByVal bit As Date, ByVal police As String,
                                        ByVal firma As String, ByVal aciklama As String, ByVal tutar As Decimal) As Integer
        ' The permission is checked before any argument: id 0 needs the new-record right, any
        ' other id needs the edit right.
        FrmArac.YetkiDogrula(If(id = 0, Arac.T_SIGORTA_ARAC_YENI, Arac.T_SIGORTA_ARAC_DUZELT))
        If aracId <= 0 Then Throw New ArgumentException("Lütfen araç seçiniz.")
        If id < 0 Then Throw New ArgumentException("Geçersiz Poliçe Kayıt Numarası ...")
        ' Policy numbers are trimmed before the length check and before storage, so surrounding
        ' spaces never count toward the 80-character limit.
        If If(police, "").Trim.Length > 80 Then Throw New ArgumentException("Poliçe Numarası En Fazla 80 Karakter Olabilir ...")
        If tip <> 1 AndAlso tip <> 2 Then Throw New ArgumentException("Sigorta türünü seçiniz.")
        ' An end date equal to the start date is accepted; only an end date before the start date
        ' is rejected.
        If bas <= #1/1/1900# OrElse bit < bas Then Throw New ArgumentException("Geçerli başlangıç ve bitiş tarihlerini giriniz.")
        If tutar <= 0 Then Throw New ArgumentException("Poliçe tutarı sıfırdan büyük olmalıdır.")

        ' The dictionary keys are the column names and become the parameter names, so a key added
        ' here must match a TARC_SIGORTA column.
        Return KayitYaz(baglanti, "TARC_SIGORTA", "ID", id, aracId, New Dictionary(Of String, Object) From {
            {"TIP", tip}, {"BASTAR", bas}, {"BITTAR", bit}, {"POLICENO", If(police, "").Trim},
            {"FIRMA", If(firma, "").Trim}, {"ACIKLAMA", If(aciklama, "").Trim}, {"TUTAR", tutar}
        })
    End Function

    ''' <summary>
    ''' Same contract as PoliceKaydet, for the MTV table; taksit must be 1 or 2, matching the two
    ''' rows of the installment lookup.
    ''' </summary>
    Friend Shared Function MtvKaydet(ByVal baglanti As SqlConnection, ByVal id As Integer, ByVal aracId As Integer,
                                     ByVal yil As Integer, ByVal taksit As Integer, ByVal aciklama As String,
                                     ByVal odendi As Boolean, ByVal odeme As String, ByVal tutar As Decimal) As Integer
        FrmArac.YetkiDogrula(If(id = 0, Arac.T_MTV_ARAC_YENI, Arac.T_MTV_ARAC_DUZELT))
        If aracId <= 0 Then Throw New ArgumentException("Lütfen araç seçiniz.")
        If id < 0 Then Throw New ArgumentException("Geçersiz MTV Kayıt Numarası ...")
        ' This length check runs even when odendi is False, although in that case the payment type
        ' is not stored.
        If If(odeme, "").Trim.Length > 20 Then Throw New ArgumentException("Ödeme Türü En Fazla 20 Karakter Olabilir ...")
        If yil < 1900 OrElse yil > 9999 OrElse (taksit <> 1 AndAlso taksit <> 2) Then Throw New ArgumentException("Geçerli dönem ve taksit seçiniz.")
        If tutar <= 0 Then Throw New ArgumentException("MTV tutarı sıfırdan büyük olmalıdır.")
        ' A paid record needs a payment type; an unpaid one may leave it empty.
        If odendi AndAlso String.IsNullOrWhiteSpace(odeme) Then Throw New ArgumentException("Ödeme türünü seçiniz.")

        ' When odendi is False, ODEMETURU is stored as an empty string, whatever text was typed.
        Return KayitYaz(baglanti, "TARC_MTV", "MTVID", id, aracId, New Dictionary(Of String, Object) From {
            {"DONEM", yil}, {"TIPI", taksit}, {"ACIKLAMA", If(aciklama, "").Trim},
            {"ODENDI", odendi}, {"ODEMETURU", If(odendi, If(odeme, "").Trim, "")}, {"TUTAR", tutar}
        })
    End Function

    Private Shared Function KayitYaz(ByVal baglanti As SqlConnection, ByVal tablo As String, ByVal idAlani As String,
                                     ByVal id As Integer, ByVal aracId As Integer,
                                     ByVal alanlar As Dictionary(Of String, Object)) As Integer
        ' The connection is shared with the form, so it is reset to closed before opening; this
        ' keeps Open from failing on an already-open connection.
        If baglanti.State <> ConnectionState.Closed Then baglanti.Close()
        baglanti.Open()
        Try
            ' The command is enlisted in the transaction, so the vehicle check, the write and the
            ' identity read all run inside it.
            Using transaction = baglanti.BeginTransaction,
                  komut As New SqlCommand With {.Connection = baglanti, .Transaction = transaction}
                ' The vehicle check runs on the same command before any parameters are added.
                FrmArac.AracKaydiniDogrula(komut, aracId)
                komut.Parameters.AddWithValue("@Id", id)
                komut.Parameters.AddWithValue("@AracId", aracId)
                For Each alan In alanlar
                    komut.Parameters.AddWithValue("@" & alan.Key, alan.Value)
                Next
                If id = 0 Then
                    komut.CommandText = "INSERT INTO " & IKName & ".." & tablo & "(ARACID," &
                        String.Join(",", alanlar.Keys) & ") VALUES(@AracId,@" &
                        String.Join(",@", alanlar.Keys) & "); SELECT SCOPE_IDENTITY()"
                    ' SCOPE_IDENTITY returns a numeric value, and CInt narrows it to the Integer
                    ' id the caller writes back into the id box.
                    id = CInt(komut.ExecuteScalar)
                Else
                    Dim guncellemeAlanlari = New List(Of String)
                    For Each alan In alanlar
                        guncellemeAlanlari.Add(alan.Key & "=@" & alan.Key)
                    Next
                    ' The WHERE clause also requires ARACID, so an id that belongs to another
                    ' vehicle matches zero rows.
                    komut.CommandText = "UPDATE " & IKName & ".." & tablo & " SET " &
                        String.Join(",", guncellemeAlanlari) & " WHERE " & idAlani & "=@Id AND ARACID=@AracId"
                    ' Zero matched rows throw before Commit, and the transaction is then disposed
                    ' uncommitted, so nothing is written.
                    If komut.ExecuteNonQuery <> 1 Then Throw New InvalidOperationException("Kayıt bulunamadı; listeyi yenileyiniz.")
                End If
                transaction.Commit()
            End Using
            ' The Finally closes the connection whether the write succeeded or threw.
            Return id
        Finally
            baglanti.Close()
        End Try
    End Function

    Private Sub FrmAracPolice_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The form stays open if either list permission is held; the missing tab is then hidden
        ' later by YetkileriUygula.
        If Not Yetkili(Arac.T_SIGORTA_ARAC_LISTE, False) AndAlso Not Yetkili(Arac.T_MTV_ARAC_LISTE, False) Then
            Msg.Mesaj("Poliçe / MTV listesi için yetkiniz bulunmuyor.", True)
            Close()
            Exit Sub
        End If

        Try
            Dim raporKayit As New SaveRestore(LayoutPath, KulKod)
            For Each gorunum In {UcAracListesi1.GridView1, viewPolice, viewMtv}
                Dim ozellik As New ObredexCommon.Obredex.Views.Grid(gorunum)
                ozellik.ListeAyar(50, True)
                raporKayit.EventObject(gorunum, [Name])
            Next

            Dim tblArac As New DataTable
            Using komut As New SqlCommand("SELECT ARACID,ARACCINSI,DURUMU,PLAKA,MARKA,MODEL,YIL,YAKITTURU FROM " &
                                               IKName & "..TARC_BILGILERI ORDER BY PLAKA", Baglan),
                  adaptor As New SqlDataAdapter(komut)
                adaptor.Fill(tblArac)
            End Using

            ' Lookup rows whose ID values 1 and 2 are the only taksit values MtvKaydet accepts.
            Dim tblTaksit As New DataTable
            tblTaksit.Columns.Add("ID", GetType(Integer))
            tblTaksit.Columns.Add("ADI", GetType(String))
            tblTaksit.Rows.Add(1, "1. Taksit")
            tblTaksit.Rows.Add(2, "2. Taksit")
            txtmtvtipi.Properties.DataSource = tblTaksit
            txtmtvtipi.Properties.ValueMember = "ID"
            txtmtvtipi.Properties.DisplayMember = "ADI"
            txtmtvtipi.Properties.NullText = ""

            ' The year list runs from 2010 to five years past the current one, so it grows by one
            ' entry each new year.
            For yil As Integer = 2010 To Date.Today.Year + 5
                txtmtvyil.Properties.Items.Add(yil)
            Next

            ' The handler is attached before the grid is bound, so the first row's focus change
            ' may already call AracSec; the explicit call below makes sure of an initial
            ' selection.
            AddHandler UcAracListesi1.GridView1.FocusedRowChanged, AddressOf AracSec
            UcAracListesi1.GridControl1.DataSource = tblArac
            If tblArac.Rows.Count > 0 Then AracSec(Nothing, Nothing)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
        ' Runs even when loading failed, so the buttons and tabs still reflect the permissions
        ' held.
        YetkileriUygula()
    End Sub

    Private Sub AracSec(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs)
        Try
            ' With no focused row, GetDataRow gives Nothing, and the form falls back to
            ' SecilenAracId 0 and the "Araç seçiniz" caption.
            Dim secilenArac = UcAracListesi1.GridView1.GetDataRow(UcAracListesi1.GridView1.FocusedRowHandle)
            SecilenAracId = If(secilenArac Is Nothing, 0, CInt(secilenArac("ARACID")))
            GroupControl1.Text = If(secilenArac Is Nothing, "Araç seçiniz",
                                    "İşlem Yapılan Araç: " & secilenArac("PLAKA").ToString)
            ' Both panels are cleared before reloading, so an id from the previous vehicle can
            ' never be saved or deleted under the new one.
            YeniKayit()
            KayitlariGetir()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub KayitlariGetir()
        Using komut As New SqlCommand With {.Connection = Baglan}
            komut.Parameters.AddWithValue("@AracId", SecilenAracId)
            komut.CommandText = "SELECT * FROM " & IKName & "..TARC_SIGORTA WHERE ARACID=@AracId ORDER BY BITTAR DESC,ID DESC"
            Dim tblPolice = New DataTable
            Using adaptor As New SqlDataAdapter(komut)
                ' Without the list permission, an empty table is still bound, which clears any
                ' rows from a previous vehicle.
                If Yetkili(Arac.T_SIGORTA_ARAC_LISTE, False) Then adaptor.Fill(tblPolice)
            End Using
            grdPolice.DataSource = tblPolice

            komut.CommandText = "SELECT * FROM " & IKName & "..TARC_MTV WHERE ARACID=@AracId ORDER BY DONEM DESC,TIPI,MTVID DESC"
            Dim tblMtv = New DataTable
            Using adaptor As New SqlDataAdapter(komut)
                If Yetkili(Arac.T_MTV_ARAC_LISTE, False) Then adaptor.Fill(tblMtv)
            End Using
            grdMtv.DataSource = tblMtv
        End Using
    End Sub

    ''' <summary>
    ''' Clears both tabs, not only the selected one; clearing the id boxes switches the edit
    ''' permission back to the new-record permission through TextChanged.
    ''' </summary>
    Private Sub YeniKayit()
        txtsigortaid.Text = ""
        txtsigortatip.SelectedIndex = 0
        txtsigortapoliceno.Text = ""
        txtsigortafirma.Text = ""
        txtsigortabaslangic.EditValue = Nothing
        txtsigortabitis.EditValue = Nothing
        txtsigortaaciklama.Text = ""
        txtsigortatutar.EditValue = 0D

        txtmtvid.Text = ""
        txtmtvyil.EditValue = Date.Today.Year
        txtmtvtipi.EditValue = Nothing
        txtmtvaciklama.Text = ""
        chkmtvodendi.Checked = False
        txtmtvodemetip.SelectedIndex = -1
        txtmtvtutar.EditValue = 0D

        btnSil.Enabled = False
        ' Needed because btnSil was just disabled and the id-box handlers may have already run
        ' under the re-entry guard.
        YetkileriUygula()
    End Sub

    Private Sub btnKaydet_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnKaydet.ItemClick
        Try
            If SecilenAracId <= 0 Then Throw New ArgumentException("Lütfen araç seçiniz.")
            If XtraTabControl1.SelectedTabPage Is XtraTabPage1 Then
                Dim id As Integer
                ' An empty or non-numeric id parses to 0, which PoliceKaydet treats as an insert.
                Integer.TryParse(txtsigortaid.Text, id)
                Dim tutar As Decimal
                If Not Decimal.TryParse(txtsigortatutar.Text, tutar) Then Throw New ArgumentException("Poliçe tutarını giriniz.")
                If txtsigortabaslangic.EditValue Is Nothing OrElse txtsigortabitis.EditValue Is Nothing Then
                    Throw New ArgumentException("Başlangıç ve bitiş tarihlerini giriniz.")
                End If
                ' Cheap input checks run before the confirm prompt, so the user is not asked to
                ' confirm input that will be rejected.
                If Msg.Sor(Msg.AskSave, False) <> DialogResult.OK Then Exit Sub
                ' The tip radio index is 0-based while the stored TIP is 1 or 2, so +1 maps index
                ' 0 to 1. The returned id goes back into the box, so the next save becomes an
                ' update.
                txtsigortaid.Text = PoliceKaydet(Baglan, id, SecilenAracId, txtsigortatip.SelectedIndex + 1,
                                                 txtsigortabaslangic.DateTime.Date, txtsigortabitis.DateTime.Date,
                                                 txtsigortapoliceno.Text, txtsigortafirma.Text, txtsigortaaciklama.Text,
                                                 tutar).ToString
            Else
                Dim id, yil, taksit As Integer
                Integer.TryParse(txtmtvid.Text, id)
                Integer.TryParse(txtmtvyil.Text, yil)
                ' A cleared installment lookup gives an empty string, which parses to 0 and is
                ' then rejected by MtvKaydet's dönem/taksit check.
                Integer.TryParse(Convert.ToString(txtmtvtipi.EditValue), taksit)
                Dim tutar As Decimal
                If Not Decimal.TryParse(txtmtvtutar.Text, tutar) Then Throw New ArgumentException("MTV tutarını giriniz.")
                If Msg.Sor(Msg.AskSave, False) <> DialogResult.OK Then Exit Sub
                txtmtvid.Text = MtvKaydet(Baglan, id, SecilenAracId, yil, taksit, txtmtvaciklama.Text,
                                          chkmtvodendi.Checked, txtmtvodemetip.Text, tutar).ToString
            End If
            ' The grids are refreshed after a successful save, and reached only then, since any
            ' failure jumps to the Catch.
            KayitlariGetir()
            btnSil.Enabled = True
            Msg.Mesaj(Msg.Saved, False)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
        ' Recomputes btnSil and the other buttons with permissions, so it overrides the plain True
        ' set after saving.
        YetkileriUygula()
    End Sub

    ''' <summary>
    ''' The sender decides both the required detail permission and which panel is filled.
    ''' </summary>
    Private Sub KayitSec(ByVal sender As Object, ByVal e As EventArgs) Handles grdPolice.DoubleClick, grdMtv.DoubleClick
        If Not Yetkili(If(sender Is grdPolice, Arac.T_SIGORTA_ARAC_DETAY, Arac.T_MTV_ARAC_DETAY), True) Then Exit Sub

        Try
            If sender Is grdPolice Then
                Dim kayit = viewPolice.GetDataRow(viewPolice.FocusedRowHandle)
                If kayit Is Nothing Then Exit Sub

                txtsigortaid.Text = kayit("ID").ToString
                ' The reverse of the save mapping: a stored TIP of 1 selects radio index 0.
                txtsigortatip.SelectedIndex = CInt(kayit("TIP")) - 1
                txtsigortapoliceno.Text = kayit("POLICENO").ToString
                txtsigortafirma.Text = kayit("FIRMA").ToString
                txtsigortabaslangic.EditValue = kayit("BASTAR")
                txtsigortabitis.EditValue = kayit("BITTAR")
                txtsigortaaciklama.Text = kayit("ACIKLAMA").ToString
                txtsigortatutar.EditValue = kayit("TUTAR")
            Else
                Dim kayit = viewMtv.GetDataRow(viewMtv.FocusedRowHandle)
                If kayit Is Nothing Then Exit Sub

                txtmtvid.Text = kayit("MTVID").ToString
                txtmtvyil.Text = kayit("DONEM").ToString
                txtmtvtipi.EditValue = kayit("TIPI")
                txtmtvaciklama.Text = kayit("ACIKLAMA").ToString
                ' A NULL ODENDI loads as unpaid, and the CheckedChanged handler then disables the
                ' payment-type box.
                chkmtvodendi.Checked = Not IsDBNull(kayit("ODENDI")) AndAlso CBool(kayit("ODENDI"))
                txtmtvodemetip.Text = kayit("ODEMETURU").ToString
                txtmtvtutar.EditValue = kayit("TUTAR")
            End If
            btnSil.Enabled = True
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
        YetkileriUygula()
    End Sub

    Private Sub btnYeni_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnYeni.ItemClick
        If Not Yetkili(If(XtraTabControl1.SelectedTabPage Is XtraTabPage1,
                          Arac.T_SIGORTA_ARAC_YENI, Arac.T_MTV_ARAC_YENI), True) Then Exit Sub
        ' After confirmation, both panels are cleared, whichever tab's permission was checked.
        If Msg.Sor(Msg.AskNew, False) = DialogResult.OK Then YeniKayit()
    End Sub

    Private Sub btnYenile_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnYenile.ItemClick
        Try
            KayitlariGetir()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnSil_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnSil.ItemClick
        If Not Yetkili(If(XtraTabControl1.SelectedTabPage Is XtraTabPage1,
                          Arac.T_SIGORTA_ARAC_SIL, Arac.T_MTV_ARAC_SIL), True) Then Exit Sub
        Try
            Dim id As Integer
            Dim policeSekmesi = XtraTabControl1.SelectedTabPage Is XtraTabPage1
            ' Only a saved record, one with a positive id in the current tab's box, can be
            ' deleted; otherwise the method returns without a prompt.
            If Not Integer.TryParse(If(policeSekmesi, txtsigortaid.Text, txtmtvid.Text), id) OrElse id <= 0 Then Exit Sub
            If Msg.Sor(Msg.AskDelete, False) <> DialogResult.OK Then Exit Sub

            Baglan.Open()
            Using komut As New SqlCommand With {.Connection = Baglan}
                ' Like updates, deletes are limited to the selected vehicle through ARACID.
                komut.CommandText = If(policeSekmesi,
                    "DELETE FROM " & IKName & "..TARC_SIGORTA WHERE ID=@Id AND ARACID=@AracId",
                    "DELETE FROM " & IKName & "..TARC_MTV WHERE MTVID=@Id AND ARACID=@AracId")
                komut.Parameters.AddWithValue("@Id", id)
                komut.Parameters.AddWithValue("@AracId", SecilenAracId)
                ' A row count other than 1 is reported as a missing record, and the reload below
                ' is skipped.
                If komut.ExecuteNonQuery <> 1 Then Throw New InvalidOperationException("Kayıt bulunamadı.")
            End Using
            ' Closed before YeniKayit and KayitlariGetir so that their adapters find the
            ' connection closed; the Finally closes it again on the error path.
            Baglan.Close()
            YeniKayit()
            KayitlariGetir()
            Msg.Mesaj(Msg.Deleted, False)
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            Baglan.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The payment-type box can be edited only while the record is marked paid.
    ''' </summary>
    Private Sub OdemeDegisti(ByVal sender As Object, ByVal e As EventArgs) Handles chkmtvodendi.CheckedChanged
        txtmtvodemetip.Enabled = chkmtvodendi.Checked
    End Sub

    Private Sub SekmeDegisti(ByVal sender As Object, ByVal e As TabPageChangedEventArgs) Handles XtraTabControl1.SelectedPageChanged
        ' Guards against the tab event firing before btnSil is assigned.
        If btnSil Is Nothing Then Exit Sub
        Dim id As Integer
        btnSil.Enabled = Integer.TryParse(If(XtraTabControl1.SelectedTabPage Is XtraTabPage1,
                                             txtsigortaid.Text, txtmtvid.Text), id) AndAlso id > 0
        YetkileriUygula()
    End Sub

    Private Sub btnKapat_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnKapat.ItemClick
        Close()
    End Sub

    Private Sub FrmAracPolice_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        Baglan.Dispose()
    End Sub

    Private Sub YetkiDurumuDegisti(ByVal sender As Object, ByVal e As EventArgs)
        YetkileriUygula()
    End Sub

    ''' <summary>
    ''' Derives all permission-dependent UI from the two id boxes, the selected tab and
    ''' SecilenAracId; safe to call at any time because of the re-entry guard.
    ''' </summary>
    Private Sub YetkileriUygula()
        If YetkiUygulaniyor Then Exit Sub
        YetkiUygulaniyor = True
        Try
            ' A tab stays visible with either the list right or the new-record right, so a user
            ' may enter records without seeing existing ones.
            XtraTabPage1.PageVisible = Yetkili(Arac.T_SIGORTA_ARAC_LISTE, False) OrElse Yetkili(Arac.T_SIGORTA_ARAC_YENI, False)
            XtraTabPage2.PageVisible = Yetkili(Arac.T_MTV_ARAC_LISTE, False) OrElse Yetkili(Arac.T_MTV_ARAC_YENI, False)

            Dim policeId As Integer
            Integer.TryParse(txtsigortaid.Text, policeId)
            Dim mtvId As Integer
            Integer.TryParse(txtmtvid.Text, mtvId)
            ' An id of 0 means a new entry, so the new-record right governs editing it; a loaded
            ' record needs the edit right instead.
            Dim policeDuzenle = Yetkili(If(policeId = 0, Arac.T_SIGORTA_ARAC_YENI, Arac.T_SIGORTA_ARAC_DUZELT), False)
            Dim mtvDuzenle = Yetkili(If(mtvId = 0, Arac.T_MTV_ARAC_YENI, Arac.T_MTV_ARAC_DUZELT), False)
            FrmArac.AlanlariYetkilendir(XtraTabPage1, policeDuzenle, SaltOkunurAlanlar)
            FrmArac.AlanlariYetkilendir(XtraTabPage2, mtvDuzenle, SaltOkunurAlanlar)

            Dim policeSekmesi = XtraTabControl1.SelectedTabPage Is XtraTabPage1
            btnKaydet.Enabled = SecilenAracId > 0 AndAlso
                                If(policeSekmesi, policeDuzenle, mtvDuzenle)
            btnYeni.Enabled = Yetkili(If(policeSekmesi, Arac.T_SIGORTA_ARAC_YENI,
                                         Arac.T_MTV_ARAC_YENI), False)
            ' Delete needs a saved record in the current tab's box and the matching delete right.
            ' For example, a policy id of 12 with no delete right leaves the button disabled.
            btnSil.Enabled = If(policeSekmesi, policeId, mtvId) > 0 AndAlso
                             Yetkili(If(policeSekmesi, Arac.T_SIGORTA_ARAC_SIL,
                                        Arac.T_MTV_ARAC_SIL), False)
        Finally
            ' Cleared in Finally so that an exception during a permission check cannot leave the
            ' guard set and block all later passes.
            YetkiUygulaniyor = False
        End Try
    End Sub
End Class

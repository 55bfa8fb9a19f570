' Lists request records from the TIK_PERIZIN table of the database named by IKName, each with its
' current status taken from the TIK_PERIZINAKT action table. The list can be filtered by status,
' rows are coloured by status, and a request can be opened, created or exported; in dialog mode a
' row is picked instead. On Load, the form checks view permission, verifies the action table with
' SemayiKontrolEt, restores the grid layout, then calls Listele, which goes through
' TalepListesiGetir and Oku and rebinds the grid. ButonlariGuncelle runs after every load, reload
' and focus change. One shared connection, Baglan, is opened and closed around each query and
' disposed when the form closes.
Imports System.Data.SqlClient

Public Class FrmListIzinTalep
    ''' <summary>
    ''' Filled only in dialog mode by TalebiAc; it is cleared before each add, so it holds at most
    ''' one selected id.
    ''' </summary>
    Public Result As New List(Of IResult)

#Region " Sınıflar "
    Public Class IResult
        Public Property IzinId As Integer
    End Class
#End Region
#Region " Tanımlamalar "
    ''' <summary>
    ''' Picker mode: hides the New button, and makes TalebiAc return the selected id instead of
    ''' opening the editor.
    ''' </summary>
    Private ReadOnly FormDialog As Boolean
    Private ReadOnly Yetki As New ObredexCommon.Obredex.Yetki.Controls(ObredexCommon.Islemler.KulInfo.KULYETKIKOD, ObredexCommon.Islemler.Command)
    ''' <summary>
    ''' Shared by SemayiKontrolEt and Oku; each closes it if open, reopens it and closes it in
    ''' Finally, so it is never left open between queries.
    ''' </summary>
    Private Baglan As New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
    Private Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)
    Private ReadOnly Veritabani As String
    Private ReadOnly KullaniciVeritabani As String
    ''' <summary>
    ''' Set only after the schema check succeeds; Listele, TalebiAc, btnYeni and every button state
    ''' require it, so a failed setup leaves the form inert.
    ''' </summary>
    Private VeriHazir As Boolean
#End Region

#Region " Yapıcı Metotlar "
    Public Sub New(Optional _FormDialog As Boolean = False)
        MyBase.New()
        InitializeComponent()

        FormDialog = _FormDialog
        If FormDialog Then
            ' Dialog mode offers selection only: New is hidden, and the Open caption and help text
            ' describe picking a row.
            btnYeni.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            btnAc.Caption = "Seç"
            lblRenkAciklama.Text = "Bekliyor: Sarı     |     Onaylandı: Yeşil     |     Reddedildi: Kırmızı     •     Talebi seçmek için çift tıklayın."
        End If

        ' Throws before any SQL text is built, so the form cannot be created without an HR
        ' database name.
        If String.IsNullOrWhiteSpace(ObredexCommon.Islemler.IKName) Then Throw New ArgumentException("İnsan kaynakları veritabanı seçilmemiş.")
        ' Database names cannot be SQL parameters, so they are bracketed and any "]" is doubled
        ' before being interpolated; for example IK]x becomes [IK]]x].
        Veritabani = "[" & ObredexCommon.Islemler.IKName.Replace("]", "]]") & "]"
        KullaniciVeritabani = "[" & ObredexCommon.Islemler.MasterName.Replace("]", "]]") & "]"
    End Sub
#End Region

#Region " Pencere Olayları "
    Private Sub FrmListIzinTalep_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Closes before any query runs when the user lacks view permission.
        If Not FrmIzinTalep.IzinGoruntulemeYetkisi(True) Then
            Me.Close()
            Exit Sub
        End If

        Try
            SemayiKontrolEt()
            ' Set only after SemayiKontrolEt returns; if it throws, Catch resets the flag and
            ' Listele is never reached.
            VeriHazir = True
            Dim OzelListe As New ObredexCommon.Obredex.Editors.SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
            OzelListe.EventObject(Me.GridView1, Me.Name)

            Listele()
        Catch Ex As Exception
            VeriHazir = False
            Msg.Hata(Ex)
        Finally
            ' Runs whether setup succeeded or not, so the buttons reflect the outcome.
            ButonlariGuncelle()
        End Try
    End Sub

    Sub Listele()
        If Not VeriHazir Then Exit Sub

        Try
            ' Captured before rebinding so the same request can be refocused after the reload; if
            ' it is no longer in the list, LocateByValue returns a negative handle and focus is
            ' left as the grid sets it.
            Dim OncekiTalepId As Object = GridView1.GetFocusedRowCellValue("PERIZINID")
            ' -1 means no filter; any other combo text keeps -1. For example, "Onaylandı" gives 1,
            ' so only requests whose latest action has AKTDURUM=1 are returned.
            Dim Durum As Integer = -1
            Select Case Convert.ToString(Me.txtDurum.EditValue)
                Case "Bekliyor" : Durum = 0
                Case "Onaylandı" : Durum = 1
                Case "Reddedildi" : Durum = 2
            End Select

            Dim Tablo As DataTable = TalepListesiGetir(Durum)
            Me.GridControl1.DataSource = Tablo

            If OncekiTalepId IsNot Nothing AndAlso Not IsDBNull(OncekiTalepId) Then
                Dim HandleNo As Integer = GridView1.LocateByValue("PERIZINID", OncekiTalepId)
                If HandleNo >= 0 Then GridView1.FocusedRowHandle = HandleNo
            End If

            Me.txtOzet.Caption = "Talep Sayısı: " & Tablo.Rows.Count.ToString
        Catch Ex As Exception
            ' Clears the grid on failure so stale rows and counts are not shown.
            Me.GridControl1.DataSource = Nothing
            Me.txtOzet.Caption = "Talep Sayısı: 0"
            Msg.Hata(Ex)
        Finally
            ButonlariGuncelle()
        End Try
    End Sub

    Private Sub ButonlariGuncelle()
        ' Every button requires both ready data and view permission; New is also never enabled in
        ' dialog mode, Open needs a focused data row, and Export needs at least one row.
        Dim HazirVeYetkili As Boolean = VeriHazir AndAlso FrmIzinTalep.IzinGoruntulemeYetkisi(False)
        btnYeni.Enabled = HazirVeYetkili AndAlso Not FormDialog AndAlso Yetki.Personel(ObredexCommon.Obredex.Yetki.Personel.PersonelIzinTalepEkle, False)
        btnYenile.Enabled = HazirVeYetkili
        btnAc.Enabled = HazirVeYetkili AndAlso GridView1.GetDataRow(GridView1.FocusedRowHandle) IsNot Nothing
        btnDisaVer.Enabled = HazirVeYetkili AndAlso GridView1.DataRowCount > 0 AndAlso Yetki.Personel(ObredexCommon.Obredex.Yetki.Personel.PersonelIzinTalepDisaAktar, False)
    End Sub

    Private Sub TalebiAc()
        ' Shared by the Open button, double-click and Enter.
        If Not FrmIzinTalep.IzinGoruntulemeYetkisi(True) Then Exit Sub
        If Not VeriHazir Then Exit Sub

        Dim Row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If Row Is Nothing Then Exit Sub

        Try
            If FormDialog Then
                Result.Clear()
                Result.Add(New IResult() With {.IzinId = CInt(Row("PERIZINID"))})
                ' Setting DialogResult closes the modal form and hands the id in Result to the
                ' caller.
                Me.DialogResult = DialogResult.OK
                Exit Sub
            End If

            Using Frm As New FrmIzinTalep(CInt(Row("PERIZINID"))) : Frm.ShowDialog(Me) : End Using
            ' Reloads so changes made in the editor show; Listele keeps focus on the same request.
            Listele()
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub

    Private Sub btnYeni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        If Not Yetki.Personel(ObredexCommon.Obredex.Yetki.Personel.PersonelIzinTalepEkle, True) Then Exit Sub

        Try
            If Not VeriHazir OrElse FormDialog Then Exit Sub
            Using Frm As New FrmIzinTalep(0) : Frm.ShowDialog(Me) : End Using
            Listele()
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub

    Private Sub btnAc_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAc.ItemClick
        TalebiAc()
    End Sub

    Private Sub btnYenile_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYenile.ItemClick
        Listele()
    End Sub

    Private Sub btnDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick
        If Not FrmIzinTalep.IzinGoruntulemeYetkisi(True) Then Exit Sub
        If Not Yetki.Personel(ObredexCommon.Obredex.Yetki.Personel.PersonelIzinTalepDisaAktar, True) Then Exit Sub

        ' Refreshes first so the exported rows match the database, then stops if nothing is left.
        Listele()
        If GridView1.DataRowCount = 0 Then Exit Sub

        Try
            Using Frm As New ObredexForms.FrmExport(GridView1, Me.Text) : Frm.ShowDialog(Me) : End Using
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Me.Close()
    End Sub

    Private Sub txtDurum_EditValueChanged(sender As Object, e As EventArgs) Handles txtDurum.EditValueChanged
        Listele()
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        TalebiAc()
    End Sub

    Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Marks Enter as handled so the grid does not also process the key.
            e.Handled = True
            TalebiAc()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub GridView1_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        ButonlariGuncelle()
    End Sub

    Private Sub GridView1_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridView1.RowStyle
        ' Negative handles are not data rows, so there is no DataRow to read.
        If e.RowHandle < 0 Then Exit Sub

        Dim Row As DataRow = GridView1.GetDataRow(e.RowHandle)
        If Row Is Nothing OrElse IsDBNull(Row("DURUMKOD")) Then Exit Sub

        ' HighPriority makes the status colour take precedence over the grid's other row
        ' appearances; status codes outside the three cases keep the default background.
        e.HighPriority = True
        e.Appearance.ForeColor = Color.Black
        Select Case CType(Row("DURUMKOD"), FrmInsanKaynaklari.IzinTalepDurum)
            Case FrmInsanKaynaklari.IzinTalepDurum.Bekliyor : e.Appearance.BackColor = Color.FromArgb(255, 244, 185)
            Case FrmInsanKaynaklari.IzinTalepDurum.Onaylandi : e.Appearance.BackColor = Color.FromArgb(211, 242, 217)
            Case FrmInsanKaynaklari.IzinTalepDurum.Reddedildi : e.Appearance.BackColor = Color.FromArgb(255, 216, 216)
        End Select
    End Sub

    Private Sub FrmListIzinTalep_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Baglan.Dispose()
    End Sub
#End Region

#Region " Veritabanı İşlemleri "
    ''' <summary>
    ''' A TOP 0 select returns no rows but still fails if the table or a listed column is missing.
    ''' Error 208 (invalid object name) becomes a setup message; other SQL errors propagate
    ''' unchanged.
    ''' </summary>
    Private Sub SemayiKontrolEt()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Using KomutKontrol As New SqlCommand()
                KomutKontrol.Connection = Baglan
                KomutKontrol.CommandText = $"SELECT TOP 0 AKTID,AKTPERIZINID,AKTDURUM,AKTISLEM,AKTKULKOD,AKTTAR,AKTRETSEBEP FROM {Veritabani}..TIK_PERIZINAKT"
                Using OkuKontrol As SqlDataReader = KomutKontrol.ExecuteReader : End Using
            End Using
        Catch Ex As SqlException When Ex.Number = 208
            Throw New InvalidOperationException("İzin Hareket Tablosunun Kurulumu Tamamlanmamış. TIK_PERIZINAKT Betiğini Çalıştırınız ...", Ex)
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub

    Private Function TalepListesiGetir(Optional durum As Integer = -1) As DataTable
        ' Accepts -1 or a defined status value; for example, 7 throws unless the enum defines it.
        If durum <> -1 AndAlso Not [Enum].IsDefined(GetType(FrmInsanKaynaklari.IzinTalepDurum), durum) Then Throw New ArgumentOutOfRangeException(NameOf(durum))
        ' An earliest action with AKTISLEM=@pDEVIR (4) shows a placeholder creator and prefers
        ' PERIZINTAR as its date. User names are trimmed, and blanks fall back to the raw
        ' AKTKULKOD. COLLATE on both sides of each comparison avoids collation conflicts across
        ' the two databases. The decision maker and decision date appear only for status 1 or 2.
        ' Rows are sorted newest creation first, with the id as a tiebreaker.
        Dim DetayliSql As String = $"SELECT P.*,
S.AKTID AS SONAKTID,S.AKTDURUM AS DURUMKOD,S.AKTRETSEBEP AS RETSEBEP,
CASE WHEN O.AKTISLEM=@pDEVIR THEN N'Bilinmiyor (eski kayıt)' ELSE COALESCE(NULLIF(LTRIM(RTRIM(UO.KULADI)) COLLATE DATABASE_DEFAULT,N''),O.AKTKULKOD COLLATE DATABASE_DEFAULT) END AS OLUSTURAN,
CASE WHEN O.AKTISLEM=@pDEVIR THEN ISNULL(P.PERIZINTAR,O.AKTTAR) ELSE O.AKTTAR END AS OLUSTURMATAR,
COALESCE(NULLIF(LTRIM(RTRIM(UG.KULADI)) COLLATE DATABASE_DEFAULT,N''),G.AKTKULKOD COLLATE DATABASE_DEFAULT) AS GUNCELLEYEN,G.AKTTAR AS GUNCELTAR,
CASE WHEN S.AKTDURUM IN (@pONAYLANDI,@pREDDEDILDI) THEN COALESCE(NULLIF(LTRIM(RTRIM(UK.KULADI)) COLLATE DATABASE_DEFAULT,N''),S.AKTKULKOD COLLATE DATABASE_DEFAULT) END AS KARARVEREN,
CASE WHEN S.AKTDURUM IN (@pONAYLANDI,@pREDDEDILDI) THEN S.AKTTAR END AS KARARTAR,
ISNULL(K.PERADI+' '+K.PERSOYAD,N'Silinmiş Personel #'+CAST(P.PERIZINPERID AS nvarchar(20))) AS PERSONEL,
ISNULL(I.IZINTANACIKLAMA,N'Silinmiş İzin Türü') AS IZINTURU,
CASE S.AKTDURUM WHEN @pBEKLIYOR THEN N'Bekliyor' WHEN @pONAYLANDI THEN N'Onaylandı' WHEN @pREDDEDILDI THEN N'Reddedildi' END AS DURUM,
CASE P.PERIZINTURTIPI WHEN 0 THEN N'Ücretli' ELSE N'Ücretsiz' END AS IZINTIPI
FROM {Veritabani}..TIK_PERIZIN P
CROSS APPLY (SELECT TOP (1) A.* FROM {Veritabani}..TIK_PERIZINAKT A WHERE A.AKTPERIZINID=P.PERIZINID ORDER BY A.AKTID DESC) S
OUTER APPLY (SELECT TOP (1) A.* FROM {Veritabani}..TIK_PERIZINAKT A WHERE A.AKTPERIZINID=P.PERIZINID ORDER BY A.AKTID) O
OUTER APPLY (SELECT TOP (1) A.* FROM {Veritabani}..TIK_PERIZINAKT A WHERE A.AKTPERIZINID=P.PERIZINID AND A.AKTISLEM=@pGUNCELLEME ORDER BY A.AKTID DESC) G
LEFT JOIN {Veritabani}..TIK_PERSONEL K ON K.PERID=P.PERIZINPERID
LEFT JOIN {Veritabani}..TIK_IZINTAN I ON I.IZINTANID=P.PERIZINTUR
LEFT JOIN {KullaniciVeritabani}..TKULDETAY UO ON UO.KULKOD COLLATE DATABASE_DEFAULT = O.AKTKULKOD COLLATE DATABASE_DEFAULT
LEFT JOIN {KullaniciVeritabani}..TKULDETAY UG ON UG.KULKOD COLLATE DATABASE_DEFAULT = G.AKTKULKOD COLLATE DATABASE_DEFAULT
LEFT JOIN {KullaniciVeritabani}..TKULDETAY UK ON UK.KULKOD COLLATE DATABASE_DEFAULT = S.AKTKULKOD COLLATE DATABASE_DEFAULT
WHERE (@pDURUM=-1 OR S.AKTDURUM=@pDURUM){FrmIzinTalep.IzinErisimKosulu()} ORDER BY O.AKTTAR DESC,P.PERIZINID DESC"
        ' Only the status filter is passed here; Oku adds the fixed constants and the access
        ' parameters.
        Return Oku(DetayliSql, "@pDURUM", durum)
    End Function

    ''' <summary>
    ''' Executes the query on Baglan with one caller parameter plus fixed ones, and fills a new
    ''' DataTable; Finally closes the connection even if Fill throws.
    ''' </summary>
    Private Function Oku(sql As String, parametre As String, deger As Object) As DataTable
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Using Komut As New SqlCommand()
                Komut.Connection = Baglan
                Komut.CommandText = sql
                Komut.Parameters.AddWithValue(parametre, deger)
                ' These codes must match the 0/1/2 mapping in Listele and the DURUM labels in the
                ' SQL.
                Komut.Parameters.AddWithValue("@pBEKLIYOR", 0)
                Komut.Parameters.AddWithValue("@pONAYLANDI", 1)
                Komut.Parameters.AddWithValue("@pREDDEDILDI", 2)
                Komut.Parameters.AddWithValue("@pDEVIR", 4)
                ' Uses the same value as @pONAYLANDI but is compared with AKTISLEM, not AKTDURUM.
                Komut.Parameters.AddWithValue("@pGUNCELLEME", 1)
                ' Goes with the condition text from IzinErisimKosulu that TalepListesiGetir
                ' appends to the WHERE clause.
                FrmIzinTalep.IzinErisimParametreleriniEkle(Komut)

                Dim Tablo As New DataTable()
                Using Adaptor As New SqlDataAdapter(Komut) : Adaptor.Fill(Tablo) : End Using
                Return Tablo
            End Using
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Function
#End Region
End Class

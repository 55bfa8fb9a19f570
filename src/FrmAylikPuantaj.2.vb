' A monthly timesheet form. On load it checks view permission, defaults the period to today,
' builds the personnel and department lookups and sets up the grid and its saved layouts. Changing
' the year, month, department or personnel discards the current result. If manual entries are
' unsaved, the user is asked first, and declining restores the previous selections. Grid handlers
' show the hour tooltip, total the duration columns from their minute fields, colour rows, and
' gate, validate and recalculate the manual fields. Shared state drives button states and closing:
' Yukleniyor mutes filter handlers during programmatic changes, and Hesaplaniyor, Sonuc and
' KesintiDegisti track the calculation, its result and unsaved edits.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Views

Partial Public Class FrmAylikPuantaj
    Inherits DevExpress.XtraEditors.XtraForm

    Private ReadOnly Msg As New Messages(Islemler.ApplicationName)
    ''' <summary>
    ''' Starts True so that edit-value events raised while the form is built and loaded are ignored
    ''' by FiltreDegisti.
    ''' </summary>
    Private Yukleniyor As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private Sub SaatAciklamasiniGoster(ByVal sender As Object, ByVal e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs) Handles saatToolTip.GetActiveObjectInfo

        ' The grid also hosts the daily detail view, so the view under the mouse must be checked
        ' as well as the control.
        If (Not e.SelectedControl Is gridPuantaj) OrElse (Not gridPuantaj.GetViewAt(e.ControlMousePosition) Is viewAylik) Then Return

        Dim hitInfo As BandedGridHitInfo = viewAylik.CalcHitInfo(e.ControlMousePosition)
        ' A tooltip appears only over data cells of the paid-hours column; headers, footers and
        ' other columns get none.
        If Not hitInfo.InRowCell OrElse Not hitInfo.Column Is colUCRETEESASSAAT Then Return

        Dim satir As DataRow = viewAylik.GetDataRow(hitInfo.RowHandle)
        If satir Is Nothing Then Return
        ' Putting the row handle in the id makes the tooltip controller treat each row as a
        ' separate object, so its text refreshes when the mouse moves to another row.
        Dim id As String = "UcreteEsasSaat:" & hitInfo.RowHandle.ToString
        e.Info = New ToolTipControlInfo(id, SaatAciklamasi(satir))

    End Sub

    ''' <summary>
    ''' Builds the multi-line tooltip text from the row's current hours, last saved hours and total
    ''' earnings, then a fixed explanation.
    ''' </summary>
    Private Shared Function SaatAciklamasi(ByVal satir As DataRow) As String

        ' The format keeps at least two and up to six decimals, so 172.5 shows as "172.50" and
        ' 172.123456 is shown in full. A null value prints "Hesaplanamadı" instead.
        Dim metin As String = "Ücrete esas saat: " & If(IsDBNull(satir("UCRETEESASSAAT")), "Hesaplanamadı", CDec(satir("UCRETEESASSAAT")).ToString("#,##0.00####"))

        If Not IsDBNull(satir("KAYITLIUCRETEESASSAAT")) Then
            metin &= Environment.NewLine & "Son kaydedilen saat: " & CDec(satir("KAYITLIUCRETEESASSAAT")).ToString("#,##0.00####")
        Else
            metin &= Environment.NewLine & "Bu ay için kayıtlı saat yok."
        End If

        If Not IsDBNull(satir("TOPLAMHAKEDIS")) Then metin &= Environment.NewLine & "Hakediş: " & CDec(satir("TOPLAMHAKEDIS")).ToString("n2")

        Return metin & Environment.NewLine & "Ek saat, saatlik ücret üzerinden hakedişe ve ücrete esas saate eklenir. Toplam esas saate ayrıca yuvarlama uygulanmaz. Kaydet bu saati ve hakedişi saklar."

    End Function


    Private Sub Acildi(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' Skips runtime setup inside the designer, where the permission and data calls must not
        ' run.
        If DesignMode Then Return

        ' Without view permission the form closes itself before any data is read.
        If Not AylikPuantajIslemleri.GoruntulemeYetkisi(True, Nothing) Then
            Close()
            Return
        End If

        Yukleniyor = True
        Try

            txtYil.Value = Date.Today.Year
            ' Months in the combo are zero-based, so March selects index 2.
            txtAy.SelectedIndex = Date.Today.Month - 1

            Dim options As DataTable = AylikPuantajIslemleri.SecenekleriOku

            txtPersonel.Properties.DataSource = options

            Dim departments As New DataTable
            departments.Columns.Add("ID", GetType(Integer))
            departments.Columns.Add("ADI", GetType(String))
            ' Builds one department row per distinct DEPID, ordered by the name on the first row
            ' of each group. For example, rows with DEPID 3, 3 and 0 give two entries, and id 0
            ' gets the placeholder name "Tanımsız departman".
            For Each department In options.AsEnumerable.GroupBy(Function(r) CInt(r("DEPID"))).OrderBy(Function(g) g.First()("DEPARTMAN").ToString)
                departments.Rows.Add(department.Key, If(department.Key = 0, "Tanımsız departman", department.First()("DEPARTMAN").ToString))
            Next
            txtDepartman.Properties.DataSource = departments

            Dim gv As New Grid(viewAylik)

            gv.ListeAyar(45, True)
            viewAylik.OptionsBehavior.Editable = True
            viewAylik.OptionsView.ColumnAutoWidth = False
            viewAylik.OptionsView.ShowAutoFilterRow = True
            viewAylik.OptionsView.ShowFooter = True

            Dim sr As New SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            ' The monthly and daily views save their layouts under different keys, so each keeps
            ' its own column arrangement.
            sr.EventObject(viewAylik, Name & "_BordroV4")
            sr.EventObject(viewGunluk, Name)


            viewAylik.OptionsSelection.EnableAppearanceFocusedRow = False
            viewAylik.OptionsSelection.EnableAppearanceHideSelection = False
            viewAylik.OptionsView.EnableAppearanceEvenRow = False

            lblDurum.Text = "Yıl ve ayı seçip Hesapla düğmesine basınız. Departman ve personel boşsa dönemde çalışan tüm personeller hesaplanır."

        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            ' This runs even after an error: it clears the loading flag, snapshots the selections
            ' so a later restore has a baseline, and sets the buttons.
            Yukleniyor = False
            SecimleriSakla()
            ButonlariGuncelle()
        End Try

    End Sub

    Private Sub ButonlariGuncelle()

        ' While a calculation runs, only Cancel is usable. Save needs at least one row in the
        ' "Aylik" table plus save permission. Export counts only rows that pass the current grid
        ' filter.
        btnHesapla.Enabled = (Not Hesaplaniyor) AndAlso AylikPuantajIslemleri.HesaplamaYetkisi(False, Nothing)
        btnIptal.Enabled = Hesaplaniyor
        btnKaydet.Enabled = (Not Hesaplaniyor) AndAlso Sonuc IsNot Nothing AndAlso Sonuc.Tables("Aylik").Rows.Count > 0 AndAlso AylikPuantajIslemleri.KaydetmeYetkisi(False, Nothing)
        txtAy.Enabled = Not Hesaplaniyor
        txtYil.Enabled = Not Hesaplaniyor
        txtPersonel.Enabled = Not Hesaplaniyor
        txtDepartman.Enabled = Not Hesaplaniyor
        ' The export permission check is told whether the result carries pay data, as computed by
        ' UcretIcerir.
        btnDisaVer.Enabled = (Not Hesaplaniyor) AndAlso (Not Sonuc Is Nothing) AndAlso (viewAylik.DataRowCount > 0) AndAlso AylikPuantajIslemleri.DisaAktarmaYetkisi(UcretIcerir, False)

    End Sub

    Private Sub SonucuTemizle()
        KesintiDegisti = False
        ' The grid is detached before the result is disposed, so it is never left bound to a
        ' disposed set. Clearing KesintiDegisti means no later prompt asks about the discarded
        ' entries.
        gridPuantaj.DataSource = Nothing
        If Not Sonuc Is Nothing Then
            Sonuc.Dispose()
            Sonuc = Nothing
        End If
    End Sub

    Private Sub FiltreDegisti(ByVal sender As Object, ByVal e As EventArgs) Handles txtYil.EditValueChanged, txtAy.SelectedIndexChanged, txtDepartman.EditValueChanged, txtPersonel.EditValueChanged

        If Yukleniyor OrElse Hesaplaniyor Then Return

        ' If unsaved manual entries exist and the user declines, the previous selections are put
        ' back. Yukleniyor is set during this so the restore does not re-enter the handler.
        ' Indices 0–3 follow the order used in SecimleriSakla.
        If KesintiDegisti AndAlso Not Msg.Sor("Kaydedilmemiş tutar girişleri silinsin mi?", True) = DialogResult.OK Then
            Yukleniyor = True
            Try
                txtYil.EditValue = SonSecimler(0)
                txtAy.SelectedIndex = SonSecimler(1)
                txtPersonel.EditValue = SonSecimler(2)
                txtDepartman.EditValue = SonSecimler(3)
            Finally
                Yukleniyor = False
            End Try
            Return
        End If

        ' The new selection becomes the baseline before the old result is discarded.
        SecimleriSakla()
        SonucuTemizle()
        lblDurum.Text = "Seçim değişti; Hesapla ile yeni dönemi hesaplayınız."
        ButonlariGuncelle()

    End Sub

    Private Sub PersonelSeciminiTemizle(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtPersonel.ButtonClick
        ' Clearing the value raises EditValueChanged, which leads to FiltreDegisti like any other
        ' selection change.
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then txtPersonel.EditValue = Nothing
    End Sub

    Private Sub DepartmanSeciminiTemizle(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtDepartman.ButtonClick
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then txtDepartman.EditValue = Nothing
    End Sub

    Private Sub IptalEt(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnIptal.ItemClick
        ' Iptal is only set while a calculation runs, hence the null check; the calculation itself
        ' must observe the cancellation.
        If Not Iptal Is Nothing Then Iptal.Cancel()
    End Sub

    Private Sub OzetGuncelle()

        If Sonuc Is Nothing Then Return

        Dim hazir As Integer = 0
        Dim kontrol As Integer = 0
        Dim ucretHazir As Integer = 0
        ' DataRowCount covers only rows that pass the current filter, so the counts follow what is
        ' visible. For example, 10 rows with 7 HAZIR and 6 UCRETHAZIR give "Personel: 10 | Süre
        ' hazır: 7 | Ücret hazır: 6 | Kontrol / eksik dönem: 3".
        For idx As Integer = 0 To viewAylik.DataRowCount - 1
            Dim satir As DataRow = viewAylik.GetDataRow(idx)
            If satir Is Nothing Then Continue For
            If CBool(satir("HAZIR")) Then
                hazir += 1
            Else
                kontrol += 1
            End If
            If CBool(satir("UCRETHAZIR")) Then ucretHazir += 1
        Next

        lblDurum.Text = "Personel: " & viewAylik.DataRowCount.ToString & "   |   Süre hazır: " & hazir.ToString & "   |   Ücret hazır: " & ucretHazir.ToString & "   |   Kontrol / eksik dönem: " & kontrol.ToString & ". + ile günlük detayı açabilirsiniz. Ücret, personel kartındaki PERNETMAAS değeridir; saatlik kabul edilir."

        ButonlariGuncelle()

    End Sub

    Private Sub ListeFiltresiDegisti(ByVal sender As Object, ByVal e As EventArgs) Handles viewAylik.ColumnFilterChanged
        ' Filtering mid-calculation skips the recount; it is only refreshed when no calculation is
        ' running.
        If Not Hesaplaniyor Then OzetGuncelle()
    End Sub

    Private Sub SureToplami(ByVal sender As Object, ByVal e As CustomSummaryEventArgs) Handles viewAylik.CustomSummaryCalculate

        If (Not e.IsTotalSummary) Then Return

        Dim item As DevExpress.XtraGrid.GridSummaryItem = TryCast(e.Item, DevExpress.XtraGrid.GridSummaryItem)
        ' Only total summaries of fields ending in "SURE" are handled here; other summaries keep
        ' their standard calculation.
        If item Is Nothing OrElse Not item.FieldName.EndsWith("SURE", StringComparison.Ordinal) Then Return

        Select Case e.SummaryProcess
            Case CustomSummaryProcess.Start
                e.TotalValue = 0L

            Case CustomSummaryProcess.Calculate
                ' The duration column is not summed directly. Minutes come from the paired field
                ' with "SURE" replaced by "DK", so "NORMALSURE" reads "NORMALDK". Null minutes are
                ' skipped.
                Dim dkAlan As String = item.FieldName.Substring(0, item.FieldName.Length - 4) & "DK"
                Dim dakika As Object = viewAylik.GetRowCellValue(e.RowHandle, dkAlan)
                If (dakika IsNot Nothing) AndAlso (Not IsDBNull(dakika)) Then
                    e.TotalValue = CLng(e.TotalValue) + CLng(dakika)
                End If

            Case CustomSummaryProcess.Finalize
                ' A zero total shows as blank, matching how zero durations in cells are blanked
                ' below.
                e.TotalValue = If(CLng(e.TotalValue) = 0L, "", AylikPuantajIslemleri.SureMetni(CLng(e.TotalValue)))
        End Select

    End Sub

    Private Sub SifirSureGosterimi(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles viewAylik.CustomColumnDisplayText, viewGunluk.CustomColumnDisplayText
        ' Applies to both views, so a zero duration shows as an empty cell rather than "00:00".
        If e.Column.FieldName.EndsWith("SURE", StringComparison.Ordinal) AndAlso Convert.ToString(e.Value) = "00:00" Then e.DisplayText = ""
    End Sub

    Private Sub SatirRengi(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles viewAylik.RowStyle

        ' Negative handles are group and filter rows, which have no data row to colour.
        If e.RowHandle < 0 Then Return
        Dim satir As DataRow = viewAylik.GetDataRow(e.RowHandle)
        If satir Is Nothing Then Return

        ' The first matching rule wins. Negative net pay is red, and rows ready for both time and
        ' pay keep the default look. Otherwise, unknown or positive control days are red and the
        ' rest are yellow. HighPriority lets the row colour override the default appearance.
        If Not IsDBNull(satir("NETODENECEK")) AndAlso CDec(satir("NETODENECEK")) < 0D Then
            e.Appearance.BackColor = Color.MistyRose
            e.HighPriority = True
        ElseIf CBool(satir("HAZIR")) AndAlso CBool(satir("UCRETHAZIR")) Then
        ElseIf IsDBNull(satir("KONTROLGUN")) OrElse CInt(satir("KONTROLGUN")) > 0 Then
            e.Appearance.BackColor = Color.MistyRose
            e.HighPriority = True
        Else
            e.Appearance.BackColor = Color.LemonChiffon
            e.HighPriority = True
        End If

    End Sub

    Private Sub GunlukRenk(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles viewGunluk.RowCellStyle

        If e.RowHandle < 0 Then Return

        ' Detail rows live in per-row clone views, so the sender, not the viewGunluk pattern, is
        ' used to read the row.
        Dim view As GridView = CType(sender, GridView)
        Dim satir As DataRow = view.GetDataRow(e.RowHandle)
        If satir Is Nothing Then Return

        Dim renk As Color = FrmInsanKaynaklari.PuantajGunRengi(CDate(satir("TARIH")), CBool(satir("KONTROL")))
        ' An empty colour means the day needs no highlight, so the default appearance stays.
        If Not renk.IsEmpty Then e.Appearance.BackColor = renk

    End Sub

    Private Sub DisaVer(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnDisaVer.ItemClick

        ' The guards are repeated here because the button state can be stale by the time it is
        ' clicked.
        If Hesaplaniyor OrElse (Sonuc Is Nothing) OrElse Not AylikPuantajIslemleri.DisaAktarmaYetkisi(UcretIcerir, True) Then Exit Sub
        Try

            Using frm As New ObredexForms.FrmExport(viewAylik, lblDonem.Text)
                frm.ShowDialog(Me)
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub Kapat(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnKapat.ItemClick
        Me.Close()
    End Sub

    Private Sub Kapaniyor(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing

        ' Outside a calculation, closing with unsaved manual entries needs confirmation.
        If (Not Hesaplaniyor) AndAlso KesintiDegisti AndAlso Not Msg.Sor("Kaydedilmemiş tutar girişleri var. Kapatılsın mı?", True) = DialogResult.OK Then
            e.Cancel = True
        ElseIf Hesaplaniyor Then
            ' During a calculation, closing is refused for now. The request is recorded in
            ' KapanisIstendi and cancellation is signalled.
            e.Cancel = True
            KapanisIstendi = True
            Iptal.Cancel()
            lblDurum.Text = "Hesaplama durduruluyor..."
        End If

    End Sub

    Private Sub Kapandi(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        SonucuTemizle()
    End Sub

    Private Sub SecimleriSakla()
        ' The array order is year, month index, personnel, department; FiltreDegisti restores by
        ' these positions.
        SonSecimler = New Object() {txtYil.EditValue, txtAy.SelectedIndex, txtPersonel.EditValue, txtDepartman.EditValue}
    End Sub

    Private Shared Function ManuelAlan(ByVal alan As String) As Boolean
        ' These are the only user-editable fields. Editor gating, validation and recalculation all
        ' use this list.
        Return {"KESINTI", "ICRA", "BES", "BORDROMAAS", "EKSAAT", "ACIKLAMA"}.Contains(alan)
    End Function

    Private Function UcretIcerir() As Boolean
        ' True when any row has an hourly wage or net payable value, or a payroll salary. A row
        ' whose net payable is 0 still counts. With no result the answer is False.
        Return Not Sonuc Is Nothing AndAlso Sonuc.Tables("Aylik").AsEnumerable.Any(Function(r) (Not (IsDBNull(r("SAATUCRET")) AndAlso IsDBNull(r("NETODENECEK")))) OrElse (Not IsDBNull(r("BORDROMAAS"))))
    End Function

    Private Sub KesintiEditorAciliyor(ByVal sender As Object, ByVal e As CancelEventArgs) Handles viewAylik.ShowingEditor
        Dim satir As DataRow = viewAylik.GetFocusedDataRow
        ' Editing is refused during a calculation, with no focused row or column, on non-manual
        ' fields, and on rows whose pay is not ready. Per-field permission is checked last.
        e.Cancel = Hesaplaniyor OrElse satir Is Nothing OrElse viewAylik.FocusedColumn Is Nothing OrElse Not ManuelAlan(viewAylik.FocusedColumn.FieldName) OrElse Not CBool(satir("UCRETHAZIR"))
        If Not e.Cancel Then e.Cancel = Not AylikPuantajIslemleri.ManuelAlanYetkisi(viewAylik.FocusedColumn.FieldName, False, Nothing)
    End Sub

    Private Sub KesintiDogrula(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles viewAylik.ValidatingEditor
        If viewAylik.FocusedColumn Is Nothing OrElse Not ManuelAlan(viewAylik.FocusedColumn.FieldName) Then Return
        If viewAylik.FocusedColumn.FieldName = "ACIKLAMA" Then
            ' Descriptions are capped at 1000 characters; longer text is rejected in the editor
            ' before it reaches the row.
            If Convert.ToString(e.Value).Length > 1000 Then
                e.Valid = False
                e.ErrorText = "Açıklama en fazla 1000 karakter olabilir."
            End If
            Return
        End If
        Dim bordro As Boolean = viewAylik.FocusedColumn.FieldName = "BORDROMAAS"
        Dim ekSaat As Boolean = viewAylik.FocusedColumn.FieldName = "EKSAAT"
        ' The payroll salary may be left empty to clear it. Empty text in the other amount fields
        ' fails TryParse below and is rejected.
        If bordro AndAlso ((e.Value Is Nothing) OrElse IsDBNull(e.Value) OrElse String.IsNullOrWhiteSpace(Convert.ToString(e.Value))) Then Return
        Dim tutar As Decimal
        ' Parsing uses the current culture. Values must be non-negative, at most 999999 for extra
        ' hours or 999999999999 otherwise, with at most two decimals. For example, 12.345 fails
        ' because it rounds to 12.34.
        If Not Decimal.TryParse(Convert.ToString(e.Value), tutar) OrElse tutar < 0D OrElse tutar > If(ekSaat, 999999D, 999999999999D) OrElse Decimal.Round(tutar, 2) <> tutar Then
            e.Valid = False
            e.ErrorText = If(ekSaat, "Ek saati", If(bordro, "Bordro maaş", "Kesinti") & " tutarını") & " sıfır veya pozitif, en fazla iki ondalık hane ile giriniz."
        End If
    End Sub

    Private Sub KesintiDegeriDegisti(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles viewAylik.CellValueChanged
        If (Yukleniyor OrElse Hesaplaniyor) OrElse Not ManuelAlan(e.Column.FieldName) Then Return
        Dim satir As DataRow = viewAylik.GetDataRow(e.RowHandle)
        If satir Is Nothing Then Return
        ' The row's derived amounts are recalculated from the new value, then footer totals
        ' refresh. The unsaved flag makes filter changes and closing ask first.
        AylikPuantajIslemleri.ManuelTutarlariHesapla(satir)
        viewAylik.UpdateTotalSummary()
        KesintiDegisti = True
        lblDurum.Text = "Aylık bilgiler değişti. Ek Saat Tutarı, Hakediş, Net Ödenecek ve Fark güncellendi; kalıcı kayıt için Kaydet düğmesine basınız."
    End Sub

End Class

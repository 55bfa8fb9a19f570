' Shows expense requests in a DevExpress grid, filtered by the status picked in txtDurum, and lets
' the user open, create, refresh or export them. Every reload goes through Listele, which turns
' the status text into a numeric code and loads rows through FrmMasrafTalep.TalepListesiGetir. It
' then reapplies FrmMasrafTalep's grid formatting and puts the focus back on the request that was
' focused before. ButonlariGuncelle then recomputes which buttons are enabled. VeriHazir blocks
' any loading until the Load handler has passed its permission checks and restored the layout.
' When constructed in selection mode, opening a row hands its id back to the caller instead of
' showing the detail form.
Imports System.Windows.Forms
Imports DevExpress.Data
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Views
Imports ObredexCommon.Obredex.Yetki
Imports ObredexForms

Public Class FrmListMasrafTalep

    ''' <summary>
    ''' Set once in the constructor; True turns the list into a picker: New is hidden, Open reads
    ''' "Seç", and TalebiAc returns the id instead of opening the detail form.
    ''' </summary>
    Private ReadOnly FormDialog As Boolean
    Private ReadOnly Msg As New Messages(Islemler.ApplicationName)
    Private ReadOnly Yetki As New ObredexCommon.Obredex.Yetki.Controls(Islemler.KulInfo.KULYETKIKOD, Islemler.Command)
    ''' <summary>
    ''' Stays False until Load passes both view checks and the layout restore; Listele, TalebiAc,
    ''' the New handler and every button state check it.
    ''' </summary>
    Private VeriHazir As Boolean

    ''' <summary>
    ''' Filled only in selection mode, from the focused row's MTID, just before DialogResult is set
    ''' to OK.
    ''' </summary>
    Property SecilenTalepId As Integer

    Sub New()
        MyClass.New(False)
    End Sub

    Sub New(ByVal secim As Boolean)
        InitializeComponent()
        FormDialog = secim

        If secim Then
            btnYeni.Visibility = BarItemVisibility.Never
            btnAc.Caption = "Seç"
        End If

        lblRenkAciklama.Text = "Bekliyor: Sarı     |     Onaylandı: Yeşil     |     Kısmen Ödendi: Turuncu     |     Ödendi: Mavi     |     Reddedildi: Kırmızı"
        Dim g = New Grid(GridView1)
        g.ListeAyar(45, True)
        GridView1.OptionsBehavior.Editable = False
        GridView1.OptionsView.ShowAutoFilterRow = True
        GridView1.OptionsView.ColumnAutoWidth = False
        GridView1.OptionsView.ShowGroupPanel = False
    End Sub

    Private Sub FrmListMasrafTalep_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Both view permissions are required; if either fails the form closes before anything
        ' loads, so VeriHazir stays False.
        If Not Yetki.Personel(Personel.FrmListMasrafTalepGoster, True) OrElse Not Yetki.Personel(Personel.FrmMasrafTalepGoster, True) Then
            Close()
            Return
        End If

        Try
            ' The layout restore runs before VeriHazir is set, so an exception here leaves no data
            ' loaded and, through Finally, every state-driven button disabled.
            Dim sr = New SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            sr.EventObject(GridView1, Name)
            VeriHazir = True
            Listele()
        Catch ex As Exception
            GridControl1.DataSource = Nothing
            Msg.Hata(ex)
        Finally
            ButonlariGuncelle()
        End Try
    End Sub

    Sub Listele()
        If Not VeriHazir Then Return

        Try
            ' Captured before the reload so focus can return to the same request afterwards.
            Dim talepId = GridView1.GetFocusedRowCellValue("MTID")
            Dim durum = -1

            ' Kısmen Ödendi maps to 4 and Ödendi to 3, so the codes do not follow the display
            ' order; any other text, including an empty EditValue, leaves -1 and it is passed on
            ' unchanged.
            Select Case Convert.ToString(txtDurum.EditValue)
                Case "Bekliyor"
                    durum = 0
                Case "Onaylandı"
                    durum = 1
                Case "Reddedildi"
                    durum = 2
                Case "Kısmen Ödendi"
                    durum = 4
                Case "Ödendi"
                    durum = 3
            End Select

            Dim dt = FrmMasrafTalep.TalepListesiGetir(durum)
            GridControl1.DataSource = dt
            ' Builds the columns before GridBicimleriniUygula formats them.
            GridControl1.ForceInitialize()
            FrmMasrafTalep.GridBicimleriniUygula(GridView1)

            If talepId IsNot Nothing AndAlso Not IsDBNull(talepId) Then
                ' A negative index means the request is no longer in this status's list, for
                ' example after its status changed, so focus stays where the grid puts it.
                Dim index = GridView1.LocateByValue("MTID", talepId)
                If index >= 0 Then GridView1.FocusedRowHandle = index
            End If

            ' Counts the loaded table, e.g. 12 rows gives "Talep Sayısı: 12", even if the auto
            ' filter row hides some of them.
            txtOzet.Caption = "Talep Sayısı: " & dt.Rows.Count.ToString
        Catch ex As Exception
            GridControl1.DataSource = Nothing
            Msg.Hata(ex)
        Finally
            ButonlariGuncelle()
        End Try
    End Sub

    Private Sub ButonlariGuncelle()
        ' Every button except Kapat depends on this; the permission calls here pass False, while
        ' the action handlers pass True.
        Dim verileriYukleyebilir = VeriHazir AndAlso
            Yetki.Personel(Personel.FrmListMasrafTalepGoster, False) AndAlso
            Yetki.Personel(Personel.FrmMasrafTalepGoster, False)

        btnYeni.Enabled =
            verileriYukleyebilir AndAlso
            Not FormDialog AndAlso
            Yetki.Personel(Personel.FrmMasrafTalepEkle, False) AndAlso
            Yetki.Personel(Personel.FrmMasrafTalepAc, False)

        ' GetDataRow gives Nothing when no data row is focused, which keeps Open disabled on an
        ' empty or filtered-out list.
        btnAc.Enabled =
            verileriYukleyebilir AndAlso
            GridView1.GetDataRow(GridView1.FocusedRowHandle) IsNot Nothing AndAlso
            Yetki.Personel(Personel.FrmMasrafTalepAc, False)

        btnYenile.Enabled = verileriYukleyebilir

        btnDisaVer.Enabled =
            verileriYukleyebilir AndAlso
            GridView1.DataRowCount > 0 AndAlso
            Yetki.Personel(Personel.FrmListMasrafTalepExportYap, False)
    End Sub

    Private Sub TalebiAc()
        ' Permissions are checked again here because double-click and Enter reach this method
        ' without going through the button's Enabled state.
        If Not Yetki.Personel(Personel.FrmListMasrafTalepGoster, True) OrElse
           Not Yetki.Personel(Personel.FrmMasrafTalepGoster, True) OrElse
           Not Yetki.Personel(Personel.FrmMasrafTalepAc, True) Then
            Return
        End If

        Dim dr = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If Not VeriHazir OrElse dr Is Nothing Then Return

        Try
            If FormDialog Then
                SecilenTalepId = CInt(dr("MTID"))
                ' Setting DialogResult closes a modally shown form; the caller then reads
                ' SecilenTalepId.
                DialogResult = DialogResult.OK
            Else
                Using frm As New FrmMasrafTalep(CInt(dr("MTID")))
                    frm.ShowDialog(Me)
                End Using
                ' Reloads after the detail form closes so edits appear, with focus restored to the
                ' same MTID.
                Listele()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnYeni_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnYeni.ItemClick
        If Not Yetki.Personel(Personel.FrmMasrafTalepEkle, True) Then Return
        ' Also blocked in selection mode, in case the hidden button is still triggered.
        If Not VeriHazir OrElse FormDialog Then Return

        Try
            Using frm As New FrmMasrafTalep
                frm.ShowDialog(Me)
            End Using
            Listele()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnAc_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnAc.ItemClick
        TalebiAc()
    End Sub

    Private Sub btnYenile_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnYenile.ItemClick
        Listele()
    End Sub

    Private Sub btnDisaVer_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnDisaVer.ItemClick
        If Not Yetki.Personel(Personel.FrmListMasrafTalepGoster, True) OrElse
           Not Yetki.Personel(Personel.FrmMasrafTalepGoster, True) OrElse
           Not Yetki.Personel(Personel.FrmListMasrafTalepExportYap, True) Then
            Return
        End If

        Try
            ' Refreshes before exporting so the export reflects current data; if the refresh
            ' leaves no rows, the export is skipped.
            Listele()
            If GridView1.DataRowCount = 0 Then Return

            Using frm As New FrmExport(GridView1, Text)
                frm.ShowDialog(Me)
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKapat_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnKapat.ItemClick
        Close()
    End Sub

    Private Sub DurumDegisti(ByVal sender As Object, ByVal e As EventArgs) Handles txtDurum.EditValueChanged
        Listele()
    End Sub

    Private Sub SeciliSatirDegisti(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        ButonlariGuncelle()
    End Sub

    Private Sub ListeCiftTiklandi(ByVal sender As Object, ByVal e As EventArgs) Handles GridControl1.DoubleClick
        TalebiAc()
    End Sub

    Private Sub ListeTus(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridControl1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Marks Enter handled so the grid does not also run its own Enter behaviour.
            e.Handled = True
            TalebiAc()
        ElseIf e.KeyCode = Keys.Escape Then
            Close()
        End If
    End Sub

    Private Sub SatirRengi(ByVal sender As Object, ByVal e As RowStyleEventArgs) Handles GridView1.RowStyle
        ' Negative handles are not data rows, so they keep the default appearance.
        If e.RowHandle < 0 Then Return

        Dim dr = GridView1.GetDataRow(e.RowHandle)
        If dr Is Nothing Then Return

        ' HighPriority lets the status colour win over the grid's other row appearances; each row
        ' must hold a numeric MTDURUM for the cast.
        e.HighPriority = True
        e.Appearance.BackColor = FrmMasrafTalep.DurumRengi(CType(CInt(dr("MTDURUM")), FrmMasrafTalep.MasrafTalepDurum))
        e.Appearance.ForeColor = Color.Black
    End Sub

    Private Sub GridMetni(ByVal sender As Object, ByVal e As CustomColumnDisplayTextEventArgs) Handles GridView1.CustomColumnDisplayText
        FrmMasrafTalep.GridHucreMetni(e)
    End Sub

End Class

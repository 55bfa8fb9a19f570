' Drives the expense request form's menu actions, grid display, request-type maintenance and the
' per-request document tab. Input handlers set OdemeBekle or KararBekle, depending on Durum, once
' loading is done. Approve, reject and payment actions check a permission, then the shared guards
' VeriHazir, IslemSuruyor and TalepId. Each one asks for confirmation, saves, and reloads with
' TalepYukle. IslemSuruyor is set around each save so that other actions and closing are refused
' meanwhile. The document tab rebuilds its userDocument control only when the request, read-only
' mode, permission code or folder differs from the cached Dokuman* fields.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.IO
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.SqlFunctions
Imports ObredexCommon.Obredex.Yetki
Imports ObredexForms.Obredex
Imports PelviVia.Library.Obredex.Dialog

Partial Public Class FrmMasrafTalep
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Değişkenler"

#End Region

#Region "Kontroller"
#End Region

#Region "Kontroller ve Menü Olayları"
#Region "Input Değişimleri"
    ''' <summary>
    ''' Ignores changes made while the form is loading, not ready, or saving. Otherwise a change to
    ''' any payment field marks a payment as pending, but only when Durum is Onaylandi or
    ''' KismenOdendi.
    ''' </summary>
    Private Sub OdemeBilgisiDegisti(ByVal sender As Object, ByVal e As EventArgs) Handles txtOdenenTutar.EditValueChanged,
        txtOdemeTarihi.EditValueChanged,
        txtOdemeAciklama.EditValueChanged

        If Yukleniyor OrElse Not VeriHazir OrElse IslemSuruyor Then Exit Sub

        If Durum = MasrafTalepDurum.Onaylandi OrElse Durum = MasrafTalepDurum.KismenOdendi Then Me.OdemeBekle = True
    End Sub

    ''' <summary>
    ''' Same guards as the payment handler. Editing the rejection reason marks a decision as pending
    ''' only while the request is still Bekliyor.
    ''' </summary>
    Private Sub KararBilgisiDegisti(ByVal sender As Object, ByVal e As EventArgs) Handles txtRetSebebi.EditValueChanged
        If Yukleniyor OrElse Not VeriHazir OrElse IslemSuruyor Then Exit Sub

        If Durum = MasrafTalepDurum.Bekliyor Then Me.KararBekle = True
    End Sub
#End Region

#Region "Menü"
    ''' <summary>
    ''' The permission check runs first. A new request is started only when no operation is running,
    ''' data is ready and DegisikliktenVazgecilebilirMi allows leaving the current edits.
    ''' </summary>
    Private Sub btnYeni_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnYeni.ItemClick
        If Not Me.Yetki.Personel(ObredexCommon.Obredex.Yetki.Personel.F_MASRAFTALEP_OLUST, True) Then Exit Sub

        If Not Me.IslemSuruyor AndAlso Me.VeriHazir AndAlso Me.DegisikliktenVazgecilebilirMi Then Me.Yeni()
    End Sub

    ''' <summary>
    ''' Opens the request list as a modal dialog. The chosen request is loaded only when the dialog
    ''' returns OK with a positive SecilenTalepId. Cancel or an id of 0 leaves the current request
    ''' untouched.
    ''' </summary>
    Private Sub btnListe_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnListe.ItemClick
        If Not Me.Yetki.Personel(ObredexCommon.Obredex.Yetki.Personel.F_MASRAFTALEP_LISTEGOR, True) Then Exit Sub

        If Not Me.IslemSuruyor AndAlso Me.VeriHazir AndAlso Me.DegisikliktenVazgecilebilirMi Then
            Try
                Using Frm As New FrmListMasrafTalep(True)
                    If Frm.ShowDialog(Me) = DialogResult.OK AndAlso Frm.SecilenTalepId > 0 Then
                        Me.TalepId = Frm.SecilenTalepId
                        Me.TalepYukle
                    End If
                End Using
            Catch Ex As Exception
                Me.Msg.Hata(Ex)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Shared by approve and reject. The onay flag picks both the required permission and the
    ''' confirmation text, so one code path serves both buttons.
    ''' </summary>
    Private Sub KararVer(ByVal onay As Boolean)
        If Not Me.Yetki.Personel(If(onay, ObredexCommon.Obredex.Yetki.Personel.F_MASRAFTALEP_ONAYLA, ObredexCommon.Obredex.Yetki.Personel.F_MASRAFTALEP_REDDET), True) Then Exit Sub
        If Not Me.VeriHazir OrElse Me.IslemSuruyor OrElse Me.TalepId <= 0 Then Exit Sub

        Try
            ' Pending edits flagged by Bekle block the decision, and the user is told to save
            ' first. Throwing here routes the message through the same error display as a save
            ' failure.
            If Me.Bekle Then Throw New ArgumentException("Önce talep değişikliklerini kaydediniz.")
            If Not Me.Msg.Sor(If(onay, "Talep onaylansın mı?", "Talep reddedilsin mi?"), False) = DialogResult.OK Then Exit Sub

            ' IslemSuruyor is raised and the buttons refreshed before the save, so a second click
            ' or a close attempt during the save is ignored. Finally always lowers the flag again.
            Me.IslemSuruyor = True
            Me.ButonlariGuncelle
            ' SatirSurumu, the rejection text and the current TalepId are passed together. The
            ' request is then reloaded so that Durum and the buttons reflect the saved decision.
            Me.KararKaydet(Me.TalepId, Me.SatirSurumu, onay, txtRetSebebi.Text)
            Me.KayitDegisti = True
            Me.TalepYukle
        Catch Ex As Exception
            Me.Msg.Hata(Ex)
        Finally
            Me.IslemSuruyor = False
            Me.ButonlariGuncelle()
        End Try
    End Sub

    Private Sub btnOnayla_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnOnayla.ItemClick
        Me.KararVer(True)
    End Sub

    Private Sub btnReddet_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnReddet.ItemClick
        Me.KararVer(False)
    End Sub

    ''' <summary>
    ''' A payment needs a date and a valid amount before the confirmation. The prompt shows the
    ''' amount with two decimals and the currency text, for example "1,250.00 TRY" in a culture that
    ''' uses those separators.
    ''' </summary>
    Private Sub btnOdendi_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnOdendi.ItemClick
        If Not Me.Yetki.Personel(ObredexCommon.Obredex.Yetki.Personel.F_MASRAFTALEP_ODEMEKAYDET, True) Then Exit Sub
        If Not Me.VeriHazir OrElse Me.IslemSuruyor OrElse Me.TalepId <= 0 Then Exit Sub

        Try
            If Not TarihOku(txtOdemeTarihi).HasValue Then Throw New ArgumentException("Ödeme tarihini giriniz.")
            ParaDogrula(txtOdenenTutar.Value, "Ödeme tutarı", False)
            If Not Me.Msg.Sor($"{txtOdenenTutar.Value.ToString("n2")} {txtParaBirimi.Text} ödeme kaydedilsin mi?", False) = DialogResult.OK Then Exit Sub

            Me.IslemSuruyor = True
            Me.ButonlariGuncelle
            Me.OdemeKaydet(Me.TalepId, Me.SatirSurumu, txtOdemeTarihi.DateTime, txtOdenenTutar.Value, txtOdemeAciklama.Text)
            Me.KayitDegisti = True
            ' Reloading after the save refreshes Durum. The payments tab is then selected and the
            ' status name reported, so the user sees whether the request is now partly or fully
            ' paid.
            Me.TalepYukle
            Me.TabEkler.SelectedTabPage = Me.tabOdemeler
            Me.Msg.Mesaj($"Ödeme kaydedildi. Durum: {DurumAdi(Me.Durum)}", False)
        Catch Ex As Exception
            Me.Msg.Hata(Ex)
        Finally
            Me.IslemSuruyor = False
            Me.ButonlariGuncelle
        End Try
    End Sub

    Private Sub btnKapat_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnKapat.ItemClick
        If Not Me.IslemSuruyor Then Me.Close
    End Sub

    ''' <summary>
    ''' Closing is cancelled while a save is running, or when DegisikliktenVazgecilebilirMi returns
    ''' False. This covers the Kapat button as well as the window's own close box.
    ''' </summary>
    Private Sub Kapanirken(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If Me.IslemSuruyor OrElse Not Me.DegisikliktenVazgecilebilirMi Then e.Cancel = True
    End Sub
#End Region
#End Region

#Region "Yardımcı Fonksiyonlar"
#Region "Grid"
    ''' <summary>
    ''' Applies the same list settings to both the payments grid and the history grid. Both views
    ''' are read-only, have no group panel, show an auto-filter row and keep fixed column widths.
    ''' </summary>
    Private Sub GridleriHazirla()
        For Each View In {Me.viewOdemeler, Me.viewHareketler}
            With New ObredexCommon.Obredex.Views.Grid(View)
                .ListeAyar(45, True)

                View.OptionsBehavior.Editable = False
                View.OptionsView.ShowGroupPanel = False
                View.OptionsView.ShowAutoFilterRow = True
                View.OptionsView.ColumnAutoWidth = False
            End With
        Next
    End Sub

    ''' <summary>
    ''' Shared, so any GridView can be passed in without a form instance. Only the listed money
    ''' columns get the "n2" format and right alignment for both header and cell. Other columns are
    ''' left as they are.
    ''' </summary>
    Friend Shared Sub GridBicimleriniUygula(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        For Each Kolon As DevExpress.XtraGrid.Columns.GridColumn In view.Columns
            If Kolon.FieldName = "MTTUTAR" OrElse Kolon.FieldName = "MTODENENTUTAR" OrElse
               Kolon.FieldName = "KALANTUTAR" OrElse Kolon.FieldName = "MTGUNLUKTUTAR" OrElse
               Kolon.FieldName = "MTOTUTAR" OrElse Kolon.FieldName = "MTAODENENTUTAR" Then
                Kolon.DisplayFormat.FormatType = FormatType.Numeric
                Kolon.DisplayFormat.FormatString = "n2"
                Kolon.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Far
                Kolon.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
                Kolon.AppearanceHeader.Options.UseTextOptions = True
                Kolon.AppearanceCell.Options.UseTextOptions = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' Null and DBNull values keep their default text. Money fields show two decimals, for example
    ''' 1234.5 becomes "1,234.50" with current-culture separators. Date-only fields show dd.MM.yyyy,
    ''' and timestamp fields also show HH:mm.
    ''' </summary>
    Friend Shared Sub GridHucreMetni(ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs)
        If e.Value Is Nothing OrElse IsDBNull(e.Value) Then Exit Sub
        If e.Column Is Nothing Then Exit Sub

        Select Case e.Column.FieldName
            Case "MTTUTAR", "MTODENENTUTAR", "KALANTUTAR", "MTGUNLUKTUTAR",
                 "MTOTUTAR", "MTAODENENTUTAR"
                e.DisplayText = CDec(e.Value).ToString("n2")

            Case "MTTARIH", "MTGIDISTAR", "MTDONUSTAR", "MTOTARIH"
                e.DisplayText = CDate(e.Value).ToString("dd.MM.yyyy")

            Case "MTATAR", "MTOKAYITTAR"
                e.DisplayText = CDate(e.Value).ToString("dd.MM.yyyy HH:mm")

        End Select
    End Sub

    Private Sub GridMetinleri(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles viewOdemeler.CustomColumnDisplayText, viewHareketler.CustomColumnDisplayText

        GridHucreMetni(e)
    End Sub
#End Region

#Region "Talep Türleri"
    ''' <summary>
    ''' Opens the request-type definition dialog. Types are reloaded only when the dialog reports a
    ''' saved change. A Bekliyor request is then recalculated, because its amounts may depend on the
    ''' type definitions.
    ''' </summary>
    Private Sub btnTurEkle_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnTurEkle.ItemClick
        If Not Me.Yetki.Personel(ObredexCommon.Obredex.Yetki.Personel.F_MASRAFTALEP_TURLISTEGOR, True) Then Exit Sub
        If Not Me.VeriHazir OrElse Me.IslemSuruyor Then Exit Sub

        Try
            Using Frm As New FrmTanimMasrafTalepTuru
                Frm.ShowDialog(Me)
                If Frm.KayitDegisti Then
                    Me.TurleriYukle
                    If Me.Durum = MasrafTalepDurum.Bekliyor Then Me.Hesapla(Nothing, EventArgs.Empty)
                End If
            End Using
        Catch Ex As Exception
            Me.Msg.Hata(Ex)
        Finally
            ' Baglan is closed and the buttons refreshed in Finally, so this happens whether the
            ' dialog succeeded or threw.
            Me.Baglan.Close
            Me.ButonlariGuncelle
        End Try
    End Sub
#End Region

#Region "Doküman"
    Private Sub Kapandi(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Baglan.Dispose
    End Sub

    ''' <summary>
    ''' Builds the folder as the trimmed root plus the id, formatted with the invariant culture and
    ''' then normalised by GetFullPath. For example, root "D:\Masraf " and id 42 give
    ''' "D:\Masraf\42". An id of zero or less, or a blank or relative root, throws with a message
    ''' for the user.
    ''' </summary>
    Friend Shared Function MasrafTalepDokumanYolu(ByVal kok As String, ByVal id As Integer) As String
        If id <= 0 Then Throw New ArgumentException("Önce masraf talebini kaydediniz.")
        If String.IsNullOrWhiteSpace(kok) OrElse Not Path.IsPathRooted(kok.Trim) Then Throw New ArgumentException("Masraf doküman klasörü (MasrafPath) tanımlı değil.")

        Return Path.GetFullPath(Path.Combine(kok.Trim, id.ToString(Globalization.CultureInfo.InvariantCulture)))
    End Function

    ''' <summary>
    ''' Replaces the document control with a fresh, hidden and disabled instance. DokumanTalepId and
    ''' DokumanYetkiKodu are reset to -1 and DokumanYolu to "", so the next load never matches the
    ''' cache and always calls Getir again.
    ''' </summary>
    Private Sub DokumanKontrolunuYenile()
        Me.tabDosyalar.Controls.Remove(Me.UserDocument1)
        Me.UserDocument1.Dispose
        Me.UserDocument1 = New ObredexComponents.userDocument() With {
            .Name = "UserDocument1",
            .Dock = DockStyle.Fill,
            .TabIndex = 0,
            .Enabled = False,
            .Visible = False
        }
        Me.tabDosyalar.Controls.Add(Me.UserDocument1)

        Me.DokumanTalepId = -1
        Me.DokumanYolu = ""
        Me.DokumanYetkiKodu = -1
    End Sub

    ''' <summary>
    ''' Enables toolbar items by name. Adding items follow ekle and BarButtonItem8 follows sil.
    ''' BarButtonItem2 needs both. Export has its own permission, and viewing or filter items are
    ''' always enabled. Any item not listed is disabled, so new toolbar items start off.
    ''' </summary>
    Private Sub DokumanIslemleriniYetkilendir(ByVal ekle As Boolean, ByVal sil As Boolean)
        Me.UserDocument1.AllowDrop = ekle
        Me.UserDocument1.GridControl1.AllowDrop = ekle
        Me.UserDocument1.GridView1.OptionsBehavior.Editable = False

        ' Searches child controls recursively for the toolbar by name. If it or its BarManager is
        ' missing, the method throws instead of leaving items in an unknown state.
        Dim Bar As StandaloneBarDockControl = Me.UserDocument1.Controls.Find("StandaloneBarDockControl1", True).OfType(Of StandaloneBarDockControl)().FirstOrDefault()
        If Bar Is Nothing OrElse Bar.Manager Is Nothing Then Throw New InvalidOperationException("Doküman işlem çubuğu yüklenemedi.")

        For Each Item As BarItem In Bar.Manager.Items
            Select Case Item.Name
                Case "BarButtonItem1", "BarButtonItem3", "BarButtonItem6", "BarButtonItem9", "BarButtonItem10", "BarSubItem1",
                     "btnUpload"
                    Item.Enabled = ekle
                Case "BarButtonItem8"
                    Item.Enabled = sil
                Case "BarButtonItem2"
                    Item.Enabled = ekle AndAlso sil
                Case "btnExport"
                    Item.Enabled = Me.Yetki.Personel(ObredexCommon.Obredex.Yetki.Personel.F_MASRAFTALEP_DOKUMANAKTAR, False)
                Case "BarButtonItem4", "BarButtonItem5", "BarButtonItem7", "BarEditItem1", "BarEditItem2",
                     "btnDownload", "barCheckOnIzleme", "barSubDosyaTuru", "btnTurHepsi", "btnTurPdf", "btnTurExcel",
                     "btnTurWord", "btnTurResim"
                    Item.Enabled = True
                Case Else
                    Item.Enabled = False
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Three cases. In the first, the control is hidden with a no-permission message: either not
    ''' all three document view permissions are held, or a saved request either isn't the one loaded
    ''' (YukluTalepId) or isn't owned by the current user without F_MASRAFTALEP_DUZENLE_BASKASI. In
    ''' the second, an unsaved request asks the user to save first. In the third, the request's
    ''' folder is opened.
    ''' </summary>
    Private Sub DokumanKlasorunuYukle()
        If Not Me.VeriHazir OrElse Me.UserDocument1 Is Nothing Then Exit Sub
        If Not (Me.Yetki.Personel(ObredexCommon.Obredex.Yetki.Personel.F_MASRAFTALEP_REV_DOKUMAN, False) AndAlso
                Me.Yetki.Personel(ObredexCommon.Obredex.Yetki.Personel.F_MASRAFTALEP_ONAY_DOKUMAN, False) AndAlso
                Me.Yetki.Personel(ObredexCommon.Obredex.Yetki.Personel.F_MASRAFTALEP_ODEME_DOKUMAN, False)) OrElse
           (Me.TalepId > 0 AndAlso (Me.YukluTalepId <> Me.TalepId OrElse
                                    Not (Me.Yetki.Personel(ObredexCommon.Obredex.Yetki.Personel.F_MASRAFTALEP_DUZENLE_BASKASI, False) OrElse
                                         String.Equals(Me.TalepOlusturan, Kullanici(), StringComparison.OrdinalIgnoreCase)))) Then

            If Me.DokumanTalepId > 0 Then Me.DokumanKontrolunuYenile
            Me.UserDocument1.Visible = False
            Me.UserDocument1.Enabled = False
            Me.UserDocument1.AllowDrop = False
            Me.UserDocument1.GridControl1.AllowDrop = False
            Me.lblDokumanBilgi.Text = "Doküman görüntüleme yetkiniz bulunmuyor."
            Me.lblDokumanBilgi.Visible = True

        ElseIf Me.TalepId <= 0 Then
            If Me.DokumanTalepId > 0 Then Me.DokumanKontrolunuYenile
            Me.UserDocument1.Visible = False
            Me.UserDocument1.Enabled = False
            Me.UserDocument1.GridControl1.AllowDrop = False
            ' 0 marks the unsaved state. Because only values above 0 trigger a rebuild, returning
            ' here again does not recreate the control.
            Me.DokumanTalepId = 0
            Me.lblDokumanBilgi.Text = "Fiş ve doküman eklemek için önce talebi kaydediniz."
            Me.lblDokumanBilgi.Visible = True
            Me.lblDokumanBilgi.BringToFront

        Else
            Try
                Dim DokumanYolu As String = MasrafTalepDokumanYolu(ObredexCommon.Islemler.Path.MasrafPath, Me.TalepId)

                ' Documents can change only while the request is Bekliyor. Add and delete each
                ' also need their own permission.
                Dim SaltOkunur As Boolean = Me.Durum <> MasrafTalepDurum.Bekliyor
                Dim Ekle As Boolean = Not SaltOkunur AndAlso Me.Yetki.Personel(ObredexCommon.Obredex.Yetki.Personel.F_MASRAFTALEP_DOKUMANYENI, False)
                Dim Sil As Boolean = Not SaltOkunur AndAlso Me.Yetki.Personel(ObredexCommon.Obredex.Yetki.Personel.F_MASRAFTALEP_DOKUMANSIL, False)
                ' Packs the two rights into bit flags: add only gives 1, delete only 2, both 3 and
                ' neither 0. A change in either right then alters the code and forces a rebuild.
                Dim YetkiKodu As Integer = If(Ekle, 1, 0) Or If(Sil, 2, 0)

                ' The control is rebuilt only when the request, read-only mode, permission code or
                ' path (compared case-insensitively) differs from the cached values. Switching
                ' back to the tab otherwise just shows the existing control.
                If Me.DokumanTalepId <> Me.TalepId OrElse Me.DokumanSaltOkunur <> SaltOkunur OrElse Me.DokumanYetkiKodu <> YetkiKodu OrElse
                   Not String.Equals(Me.DokumanYolu, DokumanYolu, StringComparison.OrdinalIgnoreCase) Then

                    If Me.DokumanTalepId > 0 Then Me.DokumanKontrolunuYenile
                    ' If the folder does not exist and adding is not allowed, there is nothing to
                    ' show. The method exits before the cache fields are written, so the next
                    ' visit checks the folder again.
                    If Not Directory.Exists(DokumanYolu) AndAlso Not Ekle Then
                        Me.UserDocument1.Visible = False
                        Me.UserDocument1.Enabled = False
                        Me.lblDokumanBilgi.Text = "Bu talebe eklenmiş doküman bulunmuyor."
                        Me.lblDokumanBilgi.Visible = True
                        Exit Sub
                    End If

                    Me.UserDocument1.Getir(DokumanYolu, Ekle)
                    ' When neither add nor delete is allowed, the control's operations are hidden
                    ' as well as disabled item by item.
                    If Not Ekle AndAlso Not Sil Then Me.UserDocument1.GizleIslemler
                    Me.DokumanIslemleriniYetkilendir(Ekle, Sil)

                    Me.DokumanTalepId = Me.TalepId
                    Me.DokumanYolu = DokumanYolu
                    Me.DokumanSaltOkunur = SaltOkunur
                    Me.DokumanYetkiKodu = YetkiKodu
                End If

                Me.lblDokumanBilgi.Visible = False
                Me.UserDocument1.Enabled = True
                Me.UserDocument1.Visible = True
                Me.UserDocument1.BringToFront
            Catch Ex As Exception
                ' Any failure while opening the folder hides the control and shows the exception
                ' text under a fixed prefix. The cache fields are not updated, so the next tab
                ' switch tries again.
                Me.UserDocument1.Visible = False
                Me.UserDocument1.Enabled = False
                Me.lblDokumanBilgi.Text = "Doküman klasörü açılamadı. " & Ex.Message
                Me.lblDokumanBilgi.Visible = True
                Me.lblDokumanBilgi.BringToFront
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The folder is loaded only when the documents tab is selected after the form has finished
    ''' loading. This keeps disk access off the normal request load.
    ''' </summary>
    Private Sub DokumanSekmesiDegisti(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles TabEkler.SelectedPageChanged
        If Me.Yukleniyor OrElse Not Me.VeriHazir Then Exit Sub

        If Me.TabEkler.SelectedTabPage Is Me.tabDosyalar Then Me.DokumanKlasorunuYukle
    End Sub
#End Region
#End Region

    ''' <summary>
    ''' Disposes the designer's components container when disposing, then always calls the base
    ''' class.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class

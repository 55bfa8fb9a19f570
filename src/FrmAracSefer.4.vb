' Edits vehicle trip records: on load it checks view rights, sets up the trip grid, fills the
' plate lookup and the two staff lookups, lists existing trips and starts a blank entry, opening
' AcilacakSeferId when it is positive. Picking a trip from the grid or from the list dialog copies
' its row into the editors and sets SecilenId and SecilenAracId; saving, deleting, plate changes
' and the rights pass all read this pair, and SecilenId = 0 marks a new record. Saving first moves
' any pending staff or place entry into its list, builds a SeferBilgisi through SeferiOku, stores
' it with SeferiKaydet and refreshes the grid. YetkileriUygula recomputes read-only and enabled
' states after each of these steps, and SureHesapla recomputes total km and duration whenever a
' date or km editor changes.
Partial Public Class FrmAracSefer
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub FrmAracSefer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not Yetkili(ObredexCommon.Obredex.Yetki.Arac.SeferBilgileri_Gor, True) Then
            Me.Close()
            Exit Sub
        End If
        Try
            SeferGridiniDuzenle(GrdViewSeferBilgileri)
            Dim ListeGrid As New ObredexCommon.Obredex.Views.Grid(GrdViewSeferBilgileri)
            ListeGrid.ListeAyar(50, True)

            ' The layout helper is built from the layout path and the user code, and is attached
            ' to the grid under this form's Name.
            Dim SaveRestore = New ObredexCommon.Obredex.Editors.SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
            SaveRestore.EventObject(GrdViewSeferBilgileri, Name)
            ' One command serves both lookup queries; disposing it at the end of the Using block
            ' leaves Baglan open, because the form closes that connection only in FormClosed.
            Dim cmd = New SqlClient.SqlCommand()
            cmd.Connection = Baglan
            Using cmd
                ' Araçlar
                cmd.CommandText = "SELECT ARACID,PLAKA FROM " + ObredexCommon.Islemler.IKName + "..TARC_BILGILERI ORDER BY PLAKA"
                Dim tblArac = New DataTable()
                Using da = New SqlClient.SqlDataAdapter(cmd)
                    da.Fill(tblArac)
                End Using
                txtplaka.Properties.DataSource = tblArac
                txtplaka.Properties.ValueMember = "ARACID"
                txtplaka.Properties.DisplayMember = "PLAKA"

                ' Personeller
                cmd.CommandText = "SELECT PERID,LTRIM(RTRIM(ISNULL(PERADI,'')+' '+ISNULL(PERSOYAD,''))) AS ADISOYADI FROM " + ObredexCommon.Islemler.IKName + "..TIK_PERSONEL ORDER BY PERADI,PERSOYAD"
                Dim tblPersonel = New DataTable()
                Using da = New SqlClient.SqlDataAdapter(cmd)
                    da.Fill(tblPersonel)
                End Using

                ' Both staff lookups share one DataTable and show only the name column; the empty
                ' NullText shows nothing while no one is chosen.
                For Each lstPersonel In {txtGorevlendiren, txtGorevli}
                    lstPersonel.Properties.DataSource = tblPersonel
                    lstPersonel.Properties.ValueMember = "PERID"
                    lstPersonel.Properties.DisplayMember = "ADISOYADI"
                    lstPersonel.Properties.NullText = ""
                    lstPersonel.Properties.Columns.Clear()
                    lstPersonel.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ADISOYADI", "Adı Soyadı"))
                Next
            End Using

            ' The lookup sources are filled before this point so that the ids assigned by
            ' YeniSefer and SeferiYukle can be shown as plate and name text; YeniSefer runs before
            ' SeferiYukle so a preselected trip overrides the blank state.
            Listele()
            YeniSefer()
            If AcilacakSeferId > 0 Then
                SeferiYukle(AcilacakSeferId)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
        ' Runs outside the Try, so rights are applied even when loading failed part way.
        YetkileriUygula()
    End Sub

    Private Sub Listele()
        ' Without list rights the grid is emptied and the place suggestions are not rebuilt.
        If Not Yetkili(ObredexCommon.Obredex.Yetki.Arac.SeferBilgileri_Listele, False) Then
            GrdCntrlSeferBilgileri.DataSource = Nothing
            Exit Sub
        End If

        Dim tbl As DataTable = SeferListesi(Baglan, 0)
        GrdCntrlSeferBilgileri.DataSource = tbl

        ' Rebuilds the place editor's suggestions from every row's GOREVYERLERI, which must hold a
        ' List(Of String) or DirectCast throws; rows holding {A,B} and {B,C} give A, B, C in
        ' first-seen order.
        txtGorevYeri.Properties.Items.Clear()
        For Each satir As DataRow In tbl.Rows
            For Each gorevYeri As String In DirectCast(satir("GOREVYERLERI"), List(Of String))
                If Not txtGorevYeri.Properties.Items.Contains(gorevYeri) Then txtGorevYeri.Properties.Items.Add(gorevYeri)
            Next
        Next
    End Sub

    Private Sub YeniSefer()
        ' Zero makes the form treat the next save as an insert and lets PlakaDegisti fill the
        ' start km again.
        SecilenId = 0
        SecilenAracId = 0
        btnSil.Enabled = False
        txtplaka.Enabled = True
        ' Clearing the plate raises PlakaDegisti, which may write a start km; the km fields are
        ' cleared only after this, so that value does not remain.
        txtplaka.EditValue = Nothing
        txtCikisTar.EditValue = DakikayaIndir(DateTime.Now)
        txtDonusTar.EditValue = Nothing
        txtCikisKm.Text = ""
        txtDonusKm.Text = ""
        txtToplamKm.Text = ""
        txtToplamSure.Text = ""
        txtGorevYeri.Text = ""
        txtGorevlendiren.EditValue = Nothing
        txtGorevli.EditValue = Nothing
        lstGorevliler.Items.Clear()
        lstGorevYerleri.Items.Clear()
        txtAciklama.Text = ""
        YetkileriUygula()
    End Sub

    Private Sub PlakaDegisti(sender As Object, e As EventArgs) Handles txtplaka.EditValueChanged
        ' For a saved trip the start km is kept; SeferSec sets SecilenId before it assigns the
        ' plate, so loading a trip does not overwrite its stored start km.
        If SecilenId <> 0 Then Exit Sub
        Try
            Dim aracId As Integer
            ' A value that does not parse, such as Nothing turned into "", leaves aracId at 0, and
            ' 0 is still passed on.
            Integer.TryParse(Convert.ToString(txtplaka.EditValue), aracId)
            Dim songiris = SonGirisKilometresi(Baglan, aracId, 0, Nothing, Nothing)
            txtCikisKm.EditValue = songiris
        Catch ex As Exception
            ' On failure the start km is cleared rather than left showing the previous vehicle's
            ' value.
            txtCikisKm.EditValue = Nothing
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick, btnKaydetYeni.ItemClick
        ' The outer Finally reapplies rights on every exit, including the early Exit Sub when the
        ' user declines to save; the inner Catch reports the error.
        Try
            Try
                Dim aracId As Integer = 0
                Integer.TryParse(Convert.ToString(txtplaka.EditValue), aracId)
                ' The plate of a saved trip is locked: the chosen vehicle is compared with the one
                ' recorded at selection or at the last save.
                If SecilenId > 0 AndAlso aracId <> SecilenAracId Then Throw New ArgumentException("Kayıtlı seferin aracı değiştirilemez.")
                ' An entry typed or chosen but not yet added to its list is added here, so it is
                ' saved too.
                If txtGorevli.EditValue IsNot Nothing Then GorevliEkle(txtGorevli, lstGorevliler)
                If txtGorevYeri.Text.Trim() <> "" Then GorevYeriEkle(txtGorevYeri, lstGorevYerleri)
                Dim Sefer = SeferiOku(SecilenId, aracId, txtCikisTar, txtDonusTar, txtCikisKm, txtDonusKm, lstGorevYerleri, txtGorevlendiren.EditValue, lstGorevliler, txtAciklama.Text)
                ' SeferiOku runs before the confirmation, so an error it raises is shown without
                ' asking anything.
                If Msg.Sor(Msg.AskSave, False) <> DialogResult.OK Then Exit Sub
                ' The returned id puts the form into edit mode, so the next save on this trip
                ' updates it.
                SecilenId = SeferiKaydet(Baglan, Sefer)
                SecilenAracId = aracId
                txtplaka.Enabled = False
                btnSil.Enabled = True
                Listele()
                ' The two buttons share this handler; only the save-and-new button clears the
                ' form, after the grid has been refreshed.
                If e.Item Is btnKaydetYeni Then YeniSefer()
                Msg.Mesaj(Msg.Saved, False)
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        Finally
            YetkileriUygula()
        End Try
    End Sub

    Private Sub SeferSec(sender As Object, e As EventArgs) Handles GrdCntrlSeferBilgileri.DoubleClick
        If Not Yetkili(ObredexCommon.Obredex.Yetki.Arac.SeferBilgileri_Coklu, True) Then Exit Sub
        Try
            Dim dr = GrdViewSeferBilgileri.GetDataRow(GrdViewSeferBilgileri.FocusedRowHandle)
            If dr Is Nothing Then Exit Sub
            ' SecilenId is set before the plate is assigned so that PlakaDegisti returns early and
            ' leaves the loaded start km alone.
            SecilenId = CInt(dr("SFRID"))
            SecilenAracId = CInt(dr("ARACID"))
            txtplaka.EditValue = SecilenAracId
            txtplaka.Enabled = False
            txtCikisTar.EditValue = DakikayaIndir(CDate(dr("SFRCIKISTAR")))
            txtCikisKm.EditValue = dr("SFRCIKISKM")
            ' CObj gives both branches of If the type Object; without it Nothing would become the
            ' default DateTime instead of an empty editor.
            txtDonusTar.EditValue = If(IsDBNull(dr("SFRDONUSTAR")), Nothing, CObj(DakikayaIndir(CDate(dr("SFRDONUSTAR")))))
            ' The return km is loaded only when there is a return date: a row with SFRDONUSKM but
            ' a NULL SFRDONUSTAR shows an empty km.
            txtDonusKm.EditValue = If(txtDonusTar.EditValue IsNot Nothing AndAlso Not IsDBNull(dr("SFRDONUSKM")), CObj(CDec(dr("SFRDONUSKM"))), Nothing)
            txtGorevYeri.Text = ""
            SecimleriYukle(dr, lstGorevliler, lstGorevYerleri)
            txtGorevlendiren.EditValue = dr("SFRGOREVLENDIREN")
            txtGorevli.EditValue = Nothing
            txtAciklama.Text = dr("SFRACIKLAMA").ToString()
            btnSil.Enabled = True
            ' Recomputes the totals once every field is set, since the per-field change events
            ' fired while values were only partly loaded.
            SureHesapla(Nothing, EventArgs.Empty)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
        YetkileriUygula()
    End Sub

    ''' <summary>
    ''' Reloads the list first so a trip saved elsewhere can be found; a missing SFRID throws, and
    ''' the caller's Catch shows the error.
    ''' </summary>
    Private Sub SeferiYukle(id As Integer)
        If Not Yetkili(ObredexCommon.Obredex.Yetki.Arac.SeferBilgileri_Coklu, True) Then Exit Sub
        Listele()
        Dim rowHandle = GrdViewSeferBilgileri.LocateByValue("SFRID", id)
        If rowHandle < 0 Then Throw New InvalidOperationException("Sefer kaydı bulunamadı; listeyi yenileyiniz.")
        GrdViewSeferBilgileri.FocusedRowHandle = rowHandle
        SeferSec(Nothing, EventArgs.Empty)
    End Sub

    Private Sub SeferListesiniAc(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSeferListesi.ItemClick
        If Not Yetkili(ObredexCommon.Obredex.Yetki.Arac.SeferBilgileri_Listele, True) Then Exit Sub
        Try
            Using frm = New FrmAracSeferListesi(True)
                ' Only the first returned trip is opened.
                If frm.ShowDialog(Me) = DialogResult.OK AndAlso frm.Result.Count > 0 Then SeferiYukle(frm.Result(0).Id)
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub SureHesapla(sender As Object, e As EventArgs) Handles txtDonusTar.EditValueChanged, txtCikisTar.EditValueChanged, txtDonusKm.EditValueChanged, txtCikisKm.EditValueChanged
        Dim cikisKm, donusKm As Decimal
        ' Total km is shown only when both values parse and the return is not below the start:
        ' 1200 and 1350 give 150, while 1350 and 1200 give an empty total.
        txtToplamKm.EditValue = If(KmOku(txtCikisKm, cikisKm) AndAlso KmOku(txtDonusKm, donusKm) AndAlso donusKm >= cikisKm, CObj(donusKm - cikisKm), Nothing)
        txtToplamSure.Text = ""
        ' Both EditValue and Text are checked, because a date editor can hold a value while its
        ' text is blank.
        If txtCikisTar.EditValue Is Nothing OrElse txtDonusTar.EditValue Is Nothing OrElse txtCikisTar.Text = "" OrElse txtDonusTar.Text = "" Then Exit Sub
        Dim cikisTar = DakikayaIndir(txtCikisTar.DateTime)
        Dim donusTar = DakikayaIndir(txtDonusTar.DateTime)
        If donusTar >= cikisTar Then txtToplamSure.Text = ToplamSure(cikisTar, donusTar)
    End Sub

    Private Sub btnYeni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        If Not Yetkili(ObredexCommon.Obredex.Yetki.Arac.SeferBilgileri_Ekle, True) Then Exit Sub
        If Msg.Sor(Msg.AskNew, False) = DialogResult.OK Then YeniSefer()
    End Sub

    Private Sub btnSil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSil.ItemClick
        If Not Yetkili(ObredexCommon.Obredex.Yetki.Arac.SeferBilgileri_Sil, True) Then Exit Sub
        Try
            ' A new, unsaved trip has nothing to delete; the vehicle id is passed along with the
            ' trip id.
            If SecilenId <= 0 Then Exit Sub
            If Msg.Sor(Msg.AskDelete, False) <> DialogResult.OK Then Exit Sub
            SeferiSil(Baglan, SecilenId, SecilenAracId)
            Listele()
            YeniSefer()
            Msg.Mesaj(Msg.Deleted, False)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btn_kapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btn_kapat.ItemClick
        Me.Close()
    End Sub

    Private Sub FrmAracSefer_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The connection used by every query on this form is closed only here.
        Baglan.Dispose()
    End Sub

    Private Sub ListeDisaVer(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl1.CustomButtonClick
        If Not Yetkili(ObredexCommon.Obredex.Yetki.Arac.SeferBilgileri_Export, True) Then Exit Sub
        Try
            Using frmDisaVer = New ObredexForms.FrmExport(GrdViewSeferBilgileri, Text)
                frmDisaVer.ShowDialog(Me)
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GorevliListeyeEkle()
        Try
            ' A disabled editor, for example one locked by the rights pass, adds nothing.
            If txtGorevli.Enabled Then GorevliEkle(txtGorevli, lstGorevliler)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GorevYeriListeyeEkle()
        Try
            If txtGorevYeri.Enabled Then GorevYeriEkle(txtGorevYeri, lstGorevYerleri)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GorevliEkleButonu(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtGorevli.ButtonClick
        ' Only the editor's button at index 1 adds an entry.
        If e.Button.Index = 1 Then GorevliListeyeEkle()
    End Sub

    Private Sub GorevYeriEkleButonu(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtGorevYeri.ButtonClick
        If e.Button.Index = 1 Then GorevYeriListeyeEkle()
    End Sub

    Private Sub GorevliEnter(sender As Object, e As KeyEventArgs) Handles txtGorevli.KeyDown
        ' While the popup is open, Enter is left to the editor so it can accept the highlighted
        ' choice; otherwise the key is consumed and goes no further.
        If e.KeyCode <> Keys.Enter OrElse txtGorevli.IsPopupOpen Then Exit Sub
        e.Handled = True
        e.SuppressKeyPress = True
        GorevliListeyeEkle()
    End Sub

    Private Sub GorevYeriEnter(sender As Object, e As KeyEventArgs) Handles txtGorevYeri.KeyDown
        If e.KeyCode <> Keys.Enter OrElse txtGorevYeri.IsPopupOpen Then Exit Sub
        e.Handled = True
        e.SuppressKeyPress = True
        GorevYeriListeyeEkle()
    End Sub

    ''' <summary>
    ''' Has no Handles clause; the Delete key and double-click handlers call it.
    ''' </summary>
    Private Sub GorevliCikar(sender As Object, e As System.EventArgs)
        If txtGorevli.Enabled Then SecileniCikar(lstGorevliler)
    End Sub

    Private Sub GorevYeriCikar(sender As Object, e As System.EventArgs)
        If txtGorevYeri.Enabled Then SecileniCikar(lstGorevYerleri)
    End Sub

    Private Sub SecimSilTusu(sender As Object, e As KeyEventArgs) Handles lstGorevliler.KeyDown, lstGorevYerleri.KeyDown
        If e.KeyCode <> Keys.Delete Then Exit Sub
        e.Handled = True
        e.SuppressKeyPress = True
        If sender Is lstGorevliler Then
            GorevliCikar(sender, EventArgs.Empty)
        Else
            GorevYeriCikar(sender, EventArgs.Empty)
        End If
    End Sub

    Private Sub SecimCiftTikla(sender As Object, e As MouseEventArgs) Handles lstGorevliler.MouseDoubleClick, lstGorevYerleri.MouseDoubleClick
        If e.Button <> MouseButtons.Left Then Exit Sub
        Dim listedeKutusu = TryCast(sender, DevExpress.XtraEditors.ListBoxControl)
        If listedeKutusu Is Nothing Then Exit Sub
        ' IndexFromPoint returns a negative value when the click is not on an item; the item is
        ' selected first so that SecileniCikar removes the one that was clicked.
        Dim index = listedeKutusu.IndexFromPoint(e.Location)
        If index < 0 OrElse index >= listedeKutusu.Items.Count Then Exit Sub
        listedeKutusu.SelectedIndex = index
        If listedeKutusu Is lstGorevliler Then
            GorevliCikar(sender, EventArgs.Empty)
        Else
            GorevYeriCikar(sender, EventArgs.Empty)
        End If
    End Sub

    Private Sub YetkiDurumuDegisti(sender As Object, e As EventArgs)
        YetkileriUygula()
    End Sub

    Private Sub YetkileriUygula()
        ' The flag blocks reentry while enabled and read-only states change, for example through
        ' YetkiDurumuDegisti; Finally clears it even after an error.
        If YetkiUygulaniyor Then Exit Sub
        YetkiUygulaniyor = True
        Try
            Dim yeniKayit = SecilenId = 0
            ' A new record needs the add right and a saved one needs the update right.
            Dim degistirelebilir = Yetkili(If(yeniKayit, ObredexCommon.Obredex.Yetki.Arac.SeferBilgileri_Ekle, ObredexCommon.Obredex.Yetki.Arac.SeferBilgileri_Guncelle), False)

            FrmArac.AlanlariYetkilendir(GroupControl2, degistirelebilir, SaltOkunurAlanlar)

            txtplaka.Properties.ReadOnly = Not yeniKayit OrElse Not degistirelebilir
            ' The return right alone unlocks the return fields, so a user without update rights
            ' can still close a saved trip and, through the Kaydet rule below, save it.
            txtDonusTar.Properties.ReadOnly = Not Yetkili(ObredexCommon.Obredex.Yetki.Arac.SeferBilgileri_Donus, False) OrElse (yeniKayit AndAlso Not degistirelebilir)
            txtDonusKm.Properties.ReadOnly = txtDonusTar.Properties.ReadOnly

            lstGorevliler.Enabled = degistirelebilir
            lstGorevYerleri.Enabled = degistirelebilir

            btnKaydet.Enabled = degistirelebilir OrElse (Not yeniKayit AndAlso Yetkili(ObredexCommon.Obredex.Yetki.Arac.SeferBilgileri_Donus, False))
            btnKaydetYeni.Enabled = btnKaydet.Enabled AndAlso Yetkili(ObredexCommon.Obredex.Yetki.Arac.SeferBilgileri_Ekle, False)
            btnYeni.Enabled = Yetkili(ObredexCommon.Obredex.Yetki.Arac.SeferBilgileri_Ekle, False)
            ' Deletion is never offered for an unsaved record, whatever the user's rights.
            btnSil.Enabled = Not yeniKayit AndAlso Yetkili(ObredexCommon.Obredex.Yetki.Arac.SeferBilgileri_Sil, False)
            btnSeferListesi.Enabled = Yetkili(ObredexCommon.Obredex.Yetki.Arac.SeferBilgileri_Listele, False)
        Finally
            YetkiUygulaniyor = False
        End Try
    End Sub

    ''' <summary>
    ''' List item for a selected staff member; ToString supplies the text the list box shows.
    ''' </summary>
    Friend Class SeferPersonelSecimi
        Public Property PerId As Integer
        Public Property AdiSoyadi As String

        Public Overrides Function ToString() As String
            Return AdiSoyadi
        End Function
    End Class

    ''' <summary>
    ''' Record passed from SeferiOku to SeferiKaydet; Donus is nullable for trips with no return
    ''' yet, and the constructor creates both lists so they start empty rather than Nothing.
    ''' </summary>
    Friend Class SeferBilgisi
        Public Id As Integer
        Public AracId As Integer
        Public GorevlendirenId As Integer
        Public Cikis As DateTime
        Public Donus As DateTime?
        Public CikisKm As Decimal
        Public DonusKm As Decimal
        Public Aciklama As String
        Public Gorevliler As List(Of FrmAracSefer.SeferPersonelSecimi)
        Public GorevYerleri As List(Of String)

        Public Sub New()
            Gorevliler = New List(Of FrmAracSefer.SeferPersonelSecimi)()
            GorevYerleri = New List(Of String)()
        End Sub
    End Class
End Class

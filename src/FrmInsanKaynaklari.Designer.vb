<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInsanKaynaklari
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKaydetYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnListe = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.TabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.TabPersonel = New DevExpress.XtraTab.XtraTabPage()
        Me.TabDokuman = New DevExpress.XtraTab.XtraTabPage()
        Me.TabUcret = New DevExpress.XtraTab.XtraTabPage()
        Me.TabIcra = New DevExpress.XtraTab.XtraTabPage()
        Me.TabGirisCikis = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.UserPerInfo1 = New PelviVia.Definition.userPerInfo()
        Me.lblDosyaNumarasi = New DevExpress.XtraEditors.LabelControl()
        Me.txtDosyaNumarasi = New DevExpress.XtraEditors.TextEdit()
        Me.lblPkNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtPkNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblAdi = New DevExpress.XtraEditors.LabelControl()
        Me.txtAdi = New DevExpress.XtraEditors.TextEdit()
        Me.lblSoyadi = New DevExpress.XtraEditors.LabelControl()
        Me.txtSoyadi = New DevExpress.XtraEditors.TextEdit()
        Me.lblDogumTar = New DevExpress.XtraEditors.LabelControl()
        Me.txtDogumTar = New DevExpress.XtraEditors.DateEdit()
        Me.lblFirma = New DevExpress.XtraEditors.LabelControl()
        Me.txtFirma = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblIsYeri = New DevExpress.XtraEditors.LabelControl()
        Me.txtIsYeri = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblDepartman = New DevExpress.XtraEditors.LabelControl()
        Me.txtDepartman = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblGorev = New DevExpress.XtraEditors.LabelControl()
        Me.txtGorev = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblGorev2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtGorev2 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblTelefon = New DevExpress.XtraEditors.LabelControl()
        Me.txtTelefon = New DevExpress.XtraEditors.TextEdit()
        Me.lblAdres = New DevExpress.XtraEditors.LabelControl()
        Me.txtAdres = New DevExpress.XtraEditors.MemoEdit()
        Me.lblServis1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtServis1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblServis2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtServis2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblIseGiris = New DevExpress.XtraEditors.LabelControl()
        Me.txtIseGiris = New DevExpress.XtraEditors.DateEdit()
        Me.lblIlkIseGiris = New DevExpress.XtraEditors.LabelControl()
        Me.txtIlkIseGiris = New DevExpress.XtraEditors.DateEdit()
        Me.lblIstenCikis = New DevExpress.XtraEditors.LabelControl()
        Me.txtIstenCikis = New DevExpress.XtraEditors.DateEdit()
        Me.lblCalismaGrubu = New DevExpress.XtraEditors.LabelControl()
        Me.txtCalismaGrubu = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblNetMaas = New DevExpress.XtraEditors.LabelControl()
        Me.txtNetMaas = New DevExpress.XtraEditors.TextEdit()
        Me.lblDigerMaas = New DevExpress.XtraEditors.LabelControl()
        Me.txtDigerMaas = New DevExpress.XtraEditors.TextEdit()
        Me.grdOzluk = New DevExpress.XtraGrid.GridControl()
        Me.viewOzluk = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colOzlukDOSACIKLAMA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOzlukDOSGECTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOzlukDOSZORUNLULUK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOzlukADET = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdUcret = New DevExpress.XtraGrid.GridControl()
        Me.viewUcret = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colUcretUCRTARIH = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUcretUCRTUR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUcretUCRNET = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUcretUCRDIGER = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlUcret = New DevExpress.XtraEditors.PanelControl()
        Me.btnUcretTanim = New DevExpress.XtraEditors.SimpleButton()
        Me.grdIcra = New DevExpress.XtraGrid.GridControl()
        Me.viewIcra = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colIcraICRATAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIcraICRADAIRE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIcraICRADOSYANO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIcraICRATUTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlIcra = New DevExpress.XtraEditors.PanelControl()
        Me.lblIcraDaire = New DevExpress.XtraEditors.LabelControl()
        Me.txtIcraDaire = New DevExpress.XtraEditors.TextEdit()
        Me.lblIcraDosyaNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtIcraDosyaNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblIcraTutar = New DevExpress.XtraEditors.LabelControl()
        Me.txtIcraTutar = New DevExpress.XtraEditors.TextEdit()
        Me.lblIcraTar = New DevExpress.XtraEditors.LabelControl()
        Me.txtIcraTar = New DevExpress.XtraEditors.DateEdit()
        Me.btnIcraEkle = New DevExpress.XtraEditors.SimpleButton()
        Me.btnIcraOdemeler = New DevExpress.XtraEditors.SimpleButton()
        Me.grdGirisCikis = New DevExpress.XtraGrid.GridControl()
        Me.viewGirisCikis = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colGirisCikisGTARIH = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGirisCikisGSAAT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGirisCikisCTARIH = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGirisCikisCSAAT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlGirisCikis = New DevExpress.XtraEditors.PanelControl()
        Me.btnGirisCikisYeni = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGirisCikisDuzenle = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.TabPersonel.SuspendLayout()
        Me.TabDokuman.SuspendLayout()
        Me.TabUcret.SuspendLayout()
        Me.TabIcra.SuspendLayout()
        Me.TabGirisCikis.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtDosyaNumarasi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPkNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSoyadi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDogumTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDogumTar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsYeri.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDepartman.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGorev.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGorev2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelefon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdres.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtServis1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtServis2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIseGiris.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIseGiris.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIlkIseGiris.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIlkIseGiris.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIstenCikis.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIstenCikis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCalismaGrubu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNetMaas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDigerMaas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdOzluk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.viewOzluk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdUcret, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.viewUcret, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlUcret, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlUcret.SuspendLayout()
        CType(Me.grdIcra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.viewIcra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlIcra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlIcra.SuspendLayout()
        CType(Me.txtIcraDaire.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIcraDosyaNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIcraTutar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIcraTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIcraTar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdGirisCikis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.viewGirisCikis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlGirisCikis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGirisCikis.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnYeni, Me.btnKaydet, Me.btnKaydetYeni, Me.btnSil, Me.btnListe, Me.btnKapat})
        Me.BarManager1.MaxItemId = 6
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYeni, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydet, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydetYeni, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSil, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnListe, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'btnYeni
        '
        Me.btnYeni.Caption = "Yeni"
        Me.btnYeni.Id = 0
        Me.btnYeni.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnYeni.Name = "btnYeni"
        '
        'btnKaydet
        '
        Me.btnKaydet.Caption = "Kaydet"
        Me.btnKaydet.Id = 1
        Me.btnKaydet.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnKaydet.Name = "btnKaydet"
        '
        'btnKaydetYeni
        '
        Me.btnKaydetYeni.Caption = "Kaydet && Yeni"
        Me.btnKaydetYeni.Id = 2
        Me.btnKaydetYeni.Name = "btnKaydetYeni"
        '
        'btnSil
        '
        Me.btnSil.Caption = "Sil"
        Me.btnSil.Id = 3
        Me.btnSil.Name = "btnSil"
        '
        'btnListe
        '
        Me.btnListe.Caption = "Liste"
        Me.btnListe.Id = 4
        Me.btnListe.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.btnListe.Name = "btnListe"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 5
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnKapat.Name = "btnKapat"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(980, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 560)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(980, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 536)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(980, 24)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 536)
        '
        'TabControl
        '
        Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl.Location = New System.Drawing.Point(0, 24)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedTabPage = Me.TabPersonel
        Me.TabControl.Size = New System.Drawing.Size(980, 536)
        Me.TabControl.TabIndex = 0
        Me.TabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPersonel, Me.TabDokuman, Me.TabUcret, Me.TabIcra, Me.TabGirisCikis})
        '
        'lblDosyaNumarasi
        '
        Me.lblDosyaNumarasi.Location = New System.Drawing.Point(10, 35)
        Me.lblDosyaNumarasi.Name = "lblDosyaNumarasi"
        Me.lblDosyaNumarasi.Size = New System.Drawing.Size(110, 13)
        Me.lblDosyaNumarasi.Text = "Dosya Numarası"
        '
        'txtDosyaNumarasi
        '
        Me.txtDosyaNumarasi.Location = New System.Drawing.Point(125, 32)
        Me.txtDosyaNumarasi.MenuManager = Me.BarManager1
        Me.txtDosyaNumarasi.Name = "txtDosyaNumarasi"
        Me.txtDosyaNumarasi.Properties.ReadOnly = True
        Me.txtDosyaNumarasi.Size = New System.Drawing.Size(220, 20)
        '
        'lblPkNo
        '
        Me.lblPkNo.Location = New System.Drawing.Point(10, 61)
        Me.lblPkNo.Name = "lblPkNo"
        Me.lblPkNo.Size = New System.Drawing.Size(110, 13)
        Me.lblPkNo.Text = "PK Numarası"
        '
        'txtPkNo
        '
        Me.txtPkNo.Location = New System.Drawing.Point(125, 58)
        Me.txtPkNo.MenuManager = Me.BarManager1
        Me.txtPkNo.Name = "txtPkNo"
        Me.txtPkNo.Properties.MaxLength = 20
        Me.txtPkNo.Size = New System.Drawing.Size(220, 20)
        '
        'lblAdi
        '
        Me.lblAdi.Location = New System.Drawing.Point(10, 87)
        Me.lblAdi.Name = "lblAdi"
        Me.lblAdi.Size = New System.Drawing.Size(110, 13)
        Me.lblAdi.Text = "Adı"
        '
        'txtAdi
        '
        Me.txtAdi.Location = New System.Drawing.Point(125, 84)
        Me.txtAdi.MenuManager = Me.BarManager1
        Me.txtAdi.Name = "txtAdi"
        Me.txtAdi.Properties.MaxLength = 40
        Me.txtAdi.Size = New System.Drawing.Size(220, 20)
        '
        'lblSoyadi
        '
        Me.lblSoyadi.Location = New System.Drawing.Point(10, 113)
        Me.lblSoyadi.Name = "lblSoyadi"
        Me.lblSoyadi.Size = New System.Drawing.Size(110, 13)
        Me.lblSoyadi.Text = "Soyadı"
        '
        'txtSoyadi
        '
        Me.txtSoyadi.Location = New System.Drawing.Point(125, 110)
        Me.txtSoyadi.MenuManager = Me.BarManager1
        Me.txtSoyadi.Name = "txtSoyadi"
        Me.txtSoyadi.Properties.MaxLength = 40
        Me.txtSoyadi.Size = New System.Drawing.Size(220, 20)
        '
        'lblDogumTar
        '
        Me.lblDogumTar.Location = New System.Drawing.Point(10, 139)
        Me.lblDogumTar.Name = "lblDogumTar"
        Me.lblDogumTar.Size = New System.Drawing.Size(110, 13)
        Me.lblDogumTar.Text = "Doğum Tarihi"
        '
        'txtDogumTar
        '
        Me.txtDogumTar.Location = New System.Drawing.Point(125, 136)
        Me.txtDogumTar.MenuManager = Me.BarManager1
        Me.txtDogumTar.Name = "txtDogumTar"
        Me.txtDogumTar.EditValue = Nothing
        Me.txtDogumTar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDogumTar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDogumTar.Size = New System.Drawing.Size(220, 20)
        '
        'lblFirma
        '
        Me.lblFirma.Location = New System.Drawing.Point(10, 165)
        Me.lblFirma.Name = "lblFirma"
        Me.lblFirma.Size = New System.Drawing.Size(110, 13)
        Me.lblFirma.Text = "Firma"
        '
        'txtFirma
        '
        Me.txtFirma.Location = New System.Drawing.Point(125, 162)
        Me.txtFirma.MenuManager = Me.BarManager1
        Me.txtFirma.Name = "txtFirma"
        Me.txtFirma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtFirma.Properties.NullText = ""
        Me.txtFirma.Size = New System.Drawing.Size(220, 20)
        '
        'lblIsYeri
        '
        Me.lblIsYeri.Location = New System.Drawing.Point(10, 191)
        Me.lblIsYeri.Name = "lblIsYeri"
        Me.lblIsYeri.Size = New System.Drawing.Size(110, 13)
        Me.lblIsYeri.Text = "İşyeri"
        '
        'txtIsYeri
        '
        Me.txtIsYeri.Location = New System.Drawing.Point(125, 188)
        Me.txtIsYeri.MenuManager = Me.BarManager1
        Me.txtIsYeri.Name = "txtIsYeri"
        Me.txtIsYeri.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtIsYeri.Properties.NullText = ""
        Me.txtIsYeri.Size = New System.Drawing.Size(220, 20)
        '
        'lblDepartman
        '
        Me.lblDepartman.Location = New System.Drawing.Point(10, 217)
        Me.lblDepartman.Name = "lblDepartman"
        Me.lblDepartman.Size = New System.Drawing.Size(110, 13)
        Me.lblDepartman.Text = "Departman"
        '
        'txtDepartman
        '
        Me.txtDepartman.Location = New System.Drawing.Point(125, 214)
        Me.txtDepartman.MenuManager = Me.BarManager1
        Me.txtDepartman.Name = "txtDepartman"
        Me.txtDepartman.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDepartman.Properties.NullText = ""
        Me.txtDepartman.Size = New System.Drawing.Size(220, 20)
        '
        'lblGorev
        '
        Me.lblGorev.Location = New System.Drawing.Point(10, 243)
        Me.lblGorev.Name = "lblGorev"
        Me.lblGorev.Size = New System.Drawing.Size(110, 13)
        Me.lblGorev.Text = "Görevi"
        '
        'txtGorev
        '
        Me.txtGorev.Location = New System.Drawing.Point(125, 240)
        Me.txtGorev.MenuManager = Me.BarManager1
        Me.txtGorev.Name = "txtGorev"
        Me.txtGorev.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtGorev.Properties.NullText = ""
        Me.txtGorev.Size = New System.Drawing.Size(220, 20)
        '
        'lblGorev2
        '
        Me.lblGorev2.Location = New System.Drawing.Point(10, 269)
        Me.lblGorev2.Name = "lblGorev2"
        Me.lblGorev2.Size = New System.Drawing.Size(110, 13)
        Me.lblGorev2.Text = "Görevi 2"
        '
        'txtGorev2
        '
        Me.txtGorev2.Location = New System.Drawing.Point(125, 266)
        Me.txtGorev2.MenuManager = Me.BarManager1
        Me.txtGorev2.Name = "txtGorev2"
        Me.txtGorev2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtGorev2.Size = New System.Drawing.Size(220, 20)
        '
        'lblTelefon
        '
        Me.lblTelefon.Location = New System.Drawing.Point(10, 295)
        Me.lblTelefon.Name = "lblTelefon"
        Me.lblTelefon.Size = New System.Drawing.Size(110, 13)
        Me.lblTelefon.Text = "Telefon"
        '
        'txtTelefon
        '
        Me.txtTelefon.Location = New System.Drawing.Point(125, 292)
        Me.txtTelefon.MenuManager = Me.BarManager1
        Me.txtTelefon.Name = "txtTelefon"
        Me.txtTelefon.Properties.MaxLength = 20
        Me.txtTelefon.Size = New System.Drawing.Size(220, 20)
        '
        'lblAdres
        '
        Me.lblAdres.Location = New System.Drawing.Point(10, 321)
        Me.lblAdres.Name = "lblAdres"
        Me.lblAdres.Size = New System.Drawing.Size(110, 13)
        Me.lblAdres.Text = "Adres"
        '
        'txtAdres
        '
        Me.txtAdres.Location = New System.Drawing.Point(125, 318)
        Me.txtAdres.MenuManager = Me.BarManager1
        Me.txtAdres.Name = "txtAdres"
        Me.txtAdres.Properties.MaxLength = 250
        Me.txtAdres.Size = New System.Drawing.Size(220, 60)
        '
        'lblServis1
        '
        Me.lblServis1.Location = New System.Drawing.Point(360, 35)
        Me.lblServis1.Name = "lblServis1"
        Me.lblServis1.Size = New System.Drawing.Size(110, 13)
        Me.lblServis1.Text = "Servis Güzergahı"
        '
        'txtServis1
        '
        Me.txtServis1.Location = New System.Drawing.Point(475, 32)
        Me.txtServis1.MenuManager = Me.BarManager1
        Me.txtServis1.Name = "txtServis1"
        Me.txtServis1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtServis1.Properties.NullText = ""
        Me.txtServis1.Size = New System.Drawing.Size(220, 20)
        '
        'lblServis2
        '
        Me.lblServis2.Location = New System.Drawing.Point(360, 61)
        Me.lblServis2.Name = "lblServis2"
        Me.lblServis2.Size = New System.Drawing.Size(110, 13)
        Me.lblServis2.Text = "Servis Güzergahı 2"
        '
        'txtServis2
        '
        Me.txtServis2.Location = New System.Drawing.Point(475, 58)
        Me.txtServis2.MenuManager = Me.BarManager1
        Me.txtServis2.Name = "txtServis2"
        Me.txtServis2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtServis2.Properties.NullText = ""
        Me.txtServis2.Size = New System.Drawing.Size(220, 20)
        '
        'lblIseGiris
        '
        Me.lblIseGiris.Location = New System.Drawing.Point(360, 87)
        Me.lblIseGiris.Name = "lblIseGiris"
        Me.lblIseGiris.Size = New System.Drawing.Size(110, 13)
        Me.lblIseGiris.Text = "İşe Giriş Tarihi"
        '
        'txtIseGiris
        '
        Me.txtIseGiris.Location = New System.Drawing.Point(475, 84)
        Me.txtIseGiris.MenuManager = Me.BarManager1
        Me.txtIseGiris.Name = "txtIseGiris"
        Me.txtIseGiris.EditValue = Nothing
        Me.txtIseGiris.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtIseGiris.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtIseGiris.Size = New System.Drawing.Size(220, 20)
        '
        'lblIlkIseGiris
        '
        Me.lblIlkIseGiris.Location = New System.Drawing.Point(360, 113)
        Me.lblIlkIseGiris.Name = "lblIlkIseGiris"
        Me.lblIlkIseGiris.Size = New System.Drawing.Size(110, 13)
        Me.lblIlkIseGiris.Text = "İlk İşe Giriş Tarihi"
        '
        'txtIlkIseGiris
        '
        Me.txtIlkIseGiris.Location = New System.Drawing.Point(475, 110)
        Me.txtIlkIseGiris.MenuManager = Me.BarManager1
        Me.txtIlkIseGiris.Name = "txtIlkIseGiris"
        Me.txtIlkIseGiris.EditValue = Nothing
        Me.txtIlkIseGiris.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtIlkIseGiris.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtIlkIseGiris.Size = New System.Drawing.Size(220, 20)
        '
        'lblIstenCikis
        '
        Me.lblIstenCikis.Location = New System.Drawing.Point(360, 139)
        Me.lblIstenCikis.Name = "lblIstenCikis"
        Me.lblIstenCikis.Size = New System.Drawing.Size(110, 13)
        Me.lblIstenCikis.Text = "İşten Çıkış Tarihi"
        '
        'txtIstenCikis
        '
        Me.txtIstenCikis.Location = New System.Drawing.Point(475, 136)
        Me.txtIstenCikis.MenuManager = Me.BarManager1
        Me.txtIstenCikis.Name = "txtIstenCikis"
        Me.txtIstenCikis.EditValue = Nothing
        Me.txtIstenCikis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtIstenCikis.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtIstenCikis.Size = New System.Drawing.Size(220, 20)
        '
        'lblCalismaGrubu
        '
        Me.lblCalismaGrubu.Location = New System.Drawing.Point(360, 165)
        Me.lblCalismaGrubu.Name = "lblCalismaGrubu"
        Me.lblCalismaGrubu.Size = New System.Drawing.Size(110, 13)
        Me.lblCalismaGrubu.Text = "Çalışma Grubu"
        '
        'txtCalismaGrubu
        '
        Me.txtCalismaGrubu.Location = New System.Drawing.Point(475, 162)
        Me.txtCalismaGrubu.MenuManager = Me.BarManager1
        Me.txtCalismaGrubu.Name = "txtCalismaGrubu"
        Me.txtCalismaGrubu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtCalismaGrubu.Properties.NullText = ""
        Me.txtCalismaGrubu.Size = New System.Drawing.Size(220, 20)
        '
        'lblNetMaas
        '
        Me.lblNetMaas.Location = New System.Drawing.Point(360, 191)
        Me.lblNetMaas.Name = "lblNetMaas"
        Me.lblNetMaas.Size = New System.Drawing.Size(110, 13)
        Me.lblNetMaas.Text = "Net Maaş"
        '
        'txtNetMaas
        '
        Me.txtNetMaas.Location = New System.Drawing.Point(475, 188)
        Me.txtNetMaas.MenuManager = Me.BarManager1
        Me.txtNetMaas.Name = "txtNetMaas"
        Me.txtNetMaas.Properties.ReadOnly = True
        Me.txtNetMaas.Size = New System.Drawing.Size(220, 20)
        '
        'lblDigerMaas
        '
        Me.lblDigerMaas.Location = New System.Drawing.Point(360, 217)
        Me.lblDigerMaas.Name = "lblDigerMaas"
        Me.lblDigerMaas.Size = New System.Drawing.Size(110, 13)
        Me.lblDigerMaas.Text = "Diğer Ücret"
        '
        'txtDigerMaas
        '
        Me.txtDigerMaas.Location = New System.Drawing.Point(475, 214)
        Me.txtDigerMaas.MenuManager = Me.BarManager1
        Me.txtDigerMaas.Name = "txtDigerMaas"
        Me.txtDigerMaas.Properties.ReadOnly = True
        Me.txtDigerMaas.Size = New System.Drawing.Size(220, 20)
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.lblDosyaNumarasi)
        Me.GroupControl1.Controls.Add(Me.txtDosyaNumarasi)
        Me.GroupControl1.Controls.Add(Me.lblPkNo)
        Me.GroupControl1.Controls.Add(Me.txtPkNo)
        Me.GroupControl1.Controls.Add(Me.lblAdi)
        Me.GroupControl1.Controls.Add(Me.txtAdi)
        Me.GroupControl1.Controls.Add(Me.lblSoyadi)
        Me.GroupControl1.Controls.Add(Me.txtSoyadi)
        Me.GroupControl1.Controls.Add(Me.lblDogumTar)
        Me.GroupControl1.Controls.Add(Me.txtDogumTar)
        Me.GroupControl1.Controls.Add(Me.lblFirma)
        Me.GroupControl1.Controls.Add(Me.txtFirma)
        Me.GroupControl1.Controls.Add(Me.lblIsYeri)
        Me.GroupControl1.Controls.Add(Me.txtIsYeri)
        Me.GroupControl1.Controls.Add(Me.lblDepartman)
        Me.GroupControl1.Controls.Add(Me.txtDepartman)
        Me.GroupControl1.Controls.Add(Me.lblGorev)
        Me.GroupControl1.Controls.Add(Me.txtGorev)
        Me.GroupControl1.Controls.Add(Me.lblGorev2)
        Me.GroupControl1.Controls.Add(Me.txtGorev2)
        Me.GroupControl1.Controls.Add(Me.lblTelefon)
        Me.GroupControl1.Controls.Add(Me.txtTelefon)
        Me.GroupControl1.Controls.Add(Me.lblAdres)
        Me.GroupControl1.Controls.Add(Me.txtAdres)
        Me.GroupControl1.Controls.Add(Me.lblServis1)
        Me.GroupControl1.Controls.Add(Me.txtServis1)
        Me.GroupControl1.Controls.Add(Me.lblServis2)
        Me.GroupControl1.Controls.Add(Me.txtServis2)
        Me.GroupControl1.Controls.Add(Me.lblIseGiris)
        Me.GroupControl1.Controls.Add(Me.txtIseGiris)
        Me.GroupControl1.Controls.Add(Me.lblIlkIseGiris)
        Me.GroupControl1.Controls.Add(Me.txtIlkIseGiris)
        Me.GroupControl1.Controls.Add(Me.lblIstenCikis)
        Me.GroupControl1.Controls.Add(Me.txtIstenCikis)
        Me.GroupControl1.Controls.Add(Me.lblCalismaGrubu)
        Me.GroupControl1.Controls.Add(Me.txtCalismaGrubu)
        Me.GroupControl1.Controls.Add(Me.lblNetMaas)
        Me.GroupControl1.Controls.Add(Me.txtNetMaas)
        Me.GroupControl1.Controls.Add(Me.lblDigerMaas)
        Me.GroupControl1.Controls.Add(Me.txtDigerMaas)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Personel Bilgileri"
        '
        'UserPerInfo1
        '
        Me.UserPerInfo1.Dock = System.Windows.Forms.DockStyle.Right
        Me.UserPerInfo1.Name = "UserPerInfo1"
        Me.UserPerInfo1.Size = New System.Drawing.Size(260, 400)
        Me.UserPerInfo1.TabIndex = 1
        '
        'colOzlukDOSACIKLAMA
        '
        Me.colOzlukDOSACIKLAMA.Caption = "Dosya Türü"
        Me.colOzlukDOSACIKLAMA.FieldName = "DOSACIKLAMA"
        Me.colOzlukDOSACIKLAMA.Name = "colOzlukDOSACIKLAMA"
        Me.colOzlukDOSACIKLAMA.Visible = True
        Me.colOzlukDOSACIKLAMA.VisibleIndex = 0
        '
        'colOzlukDOSGECTAR
        '
        Me.colOzlukDOSGECTAR.Caption = "Geçerlilik (Gün)"
        Me.colOzlukDOSGECTAR.FieldName = "DOSGECTAR"
        Me.colOzlukDOSGECTAR.Name = "colOzlukDOSGECTAR"
        Me.colOzlukDOSGECTAR.Visible = True
        Me.colOzlukDOSGECTAR.VisibleIndex = 1
        '
        'colOzlukDOSZORUNLULUK
        '
        Me.colOzlukDOSZORUNLULUK.Caption = "Zorunlu"
        Me.colOzlukDOSZORUNLULUK.FieldName = "DOSZORUNLULUK"
        Me.colOzlukDOSZORUNLULUK.Name = "colOzlukDOSZORUNLULUK"
        Me.colOzlukDOSZORUNLULUK.Visible = True
        Me.colOzlukDOSZORUNLULUK.VisibleIndex = 2
        '
        'colOzlukADET
        '
        Me.colOzlukADET.Caption = "Dosya Sayısı"
        Me.colOzlukADET.FieldName = "ADET"
        Me.colOzlukADET.Name = "colOzlukADET"
        Me.colOzlukADET.Visible = True
        Me.colOzlukADET.VisibleIndex = 3
        '
        'grdOzluk
        '
        Me.grdOzluk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdOzluk.MainView = Me.viewOzluk
        Me.grdOzluk.MenuManager = Me.BarManager1
        Me.grdOzluk.Name = "grdOzluk"
        Me.grdOzluk.TabIndex = 1
        Me.grdOzluk.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.viewOzluk})
        '
        'viewOzluk
        '
        Me.viewOzluk.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colOzlukDOSACIKLAMA, Me.colOzlukDOSGECTAR, Me.colOzlukDOSZORUNLULUK, Me.colOzlukADET})
        Me.viewOzluk.GridControl = Me.grdOzluk
        Me.viewOzluk.Name = "viewOzluk"
        Me.viewOzluk.OptionsBehavior.Editable = False
        Me.viewOzluk.OptionsView.ShowGroupPanel = False
        '
        'colUcretUCRTARIH
        '
        Me.colUcretUCRTARIH.Caption = "Tarih"
        Me.colUcretUCRTARIH.DisplayFormat.FormatString = "d"
        Me.colUcretUCRTARIH.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colUcretUCRTARIH.FieldName = "UCRTARIH"
        Me.colUcretUCRTARIH.Name = "colUcretUCRTARIH"
        Me.colUcretUCRTARIH.Visible = True
        Me.colUcretUCRTARIH.VisibleIndex = 0
        '
        'colUcretUCRTUR
        '
        Me.colUcretUCRTUR.Caption = "Maaş Türü"
        Me.colUcretUCRTUR.FieldName = "UCRTUR"
        Me.colUcretUCRTUR.Name = "colUcretUCRTUR"
        Me.colUcretUCRTUR.Visible = True
        Me.colUcretUCRTUR.VisibleIndex = 1
        '
        'colUcretUCRNET
        '
        Me.colUcretUCRNET.Caption = "Ücret"
        Me.colUcretUCRNET.DisplayFormat.FormatString = "n2"
        Me.colUcretUCRNET.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colUcretUCRNET.FieldName = "UCRNET"
        Me.colUcretUCRNET.Name = "colUcretUCRNET"
        Me.colUcretUCRNET.Visible = True
        Me.colUcretUCRNET.VisibleIndex = 2
        '
        'colUcretUCRDIGER
        '
        Me.colUcretUCRDIGER.Caption = "Diğer Ücret"
        Me.colUcretUCRDIGER.DisplayFormat.FormatString = "n2"
        Me.colUcretUCRDIGER.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colUcretUCRDIGER.FieldName = "UCRDIGER"
        Me.colUcretUCRDIGER.Name = "colUcretUCRDIGER"
        Me.colUcretUCRDIGER.Visible = True
        Me.colUcretUCRDIGER.VisibleIndex = 3
        '
        'grdUcret
        '
        Me.grdUcret.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdUcret.MainView = Me.viewUcret
        Me.grdUcret.MenuManager = Me.BarManager1
        Me.grdUcret.Name = "grdUcret"
        Me.grdUcret.TabIndex = 1
        Me.grdUcret.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.viewUcret})
        '
        'viewUcret
        '
        Me.viewUcret.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colUcretUCRTARIH, Me.colUcretUCRTUR, Me.colUcretUCRNET, Me.colUcretUCRDIGER})
        Me.viewUcret.GridControl = Me.grdUcret
        Me.viewUcret.Name = "viewUcret"
        Me.viewUcret.OptionsBehavior.Editable = False
        Me.viewUcret.OptionsView.ShowGroupPanel = False
        '
        'btnUcretTanim
        '
        Me.btnUcretTanim.Location = New System.Drawing.Point(10, 8)
        Me.btnUcretTanim.Name = "btnUcretTanim"
        Me.btnUcretTanim.Size = New System.Drawing.Size(130, 23)
        Me.btnUcretTanim.Text = "Ücret Tanımla"
        '
        'pnlUcret
        '
        Me.pnlUcret.Controls.Add(Me.btnUcretTanim)
        Me.pnlUcret.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlUcret.Name = "pnlUcret"
        Me.pnlUcret.Size = New System.Drawing.Size(980, 40)
        '
        'colIcraICRATAR
        '
        Me.colIcraICRATAR.Caption = "Tarih"
        Me.colIcraICRATAR.DisplayFormat.FormatString = "d"
        Me.colIcraICRATAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colIcraICRATAR.FieldName = "ICRATAR"
        Me.colIcraICRATAR.Name = "colIcraICRATAR"
        Me.colIcraICRATAR.Visible = True
        Me.colIcraICRATAR.VisibleIndex = 0
        '
        'colIcraICRADAIRE
        '
        Me.colIcraICRADAIRE.Caption = "İcra Dairesi"
        Me.colIcraICRADAIRE.FieldName = "ICRADAIRE"
        Me.colIcraICRADAIRE.Name = "colIcraICRADAIRE"
        Me.colIcraICRADAIRE.Visible = True
        Me.colIcraICRADAIRE.VisibleIndex = 1
        '
        'colIcraICRADOSYANO
        '
        Me.colIcraICRADOSYANO.Caption = "Dosya No"
        Me.colIcraICRADOSYANO.FieldName = "ICRADOSYANO"
        Me.colIcraICRADOSYANO.Name = "colIcraICRADOSYANO"
        Me.colIcraICRADOSYANO.Visible = True
        Me.colIcraICRADOSYANO.VisibleIndex = 2
        '
        'colIcraICRATUTAR
        '
        Me.colIcraICRATUTAR.Caption = "Tutar"
        Me.colIcraICRATUTAR.DisplayFormat.FormatString = "n2"
        Me.colIcraICRATUTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colIcraICRATUTAR.FieldName = "ICRATUTAR"
        Me.colIcraICRATUTAR.Name = "colIcraICRATUTAR"
        Me.colIcraICRATUTAR.Visible = True
        Me.colIcraICRATUTAR.VisibleIndex = 3
        '
        'grdIcra
        '
        Me.grdIcra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdIcra.MainView = Me.viewIcra
        Me.grdIcra.MenuManager = Me.BarManager1
        Me.grdIcra.Name = "grdIcra"
        Me.grdIcra.TabIndex = 1
        Me.grdIcra.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.viewIcra})
        '
        'viewIcra
        '
        Me.viewIcra.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colIcraICRATAR, Me.colIcraICRADAIRE, Me.colIcraICRADOSYANO, Me.colIcraICRATUTAR})
        Me.viewIcra.GridControl = Me.grdIcra
        Me.viewIcra.Name = "viewIcra"
        Me.viewIcra.OptionsBehavior.Editable = False
        Me.viewIcra.OptionsView.ShowGroupPanel = False
        '
        'lblIcraDaire
        '
        Me.lblIcraDaire.Location = New System.Drawing.Point(10, 13)
        Me.lblIcraDaire.Name = "lblIcraDaire"
        Me.lblIcraDaire.Size = New System.Drawing.Size(110, 13)
        Me.lblIcraDaire.Text = "İcra Dairesi"
        '
        'txtIcraDaire
        '
        Me.txtIcraDaire.Location = New System.Drawing.Point(125, 10)
        Me.txtIcraDaire.MenuManager = Me.BarManager1
        Me.txtIcraDaire.Name = "txtIcraDaire"
        Me.txtIcraDaire.Properties.MaxLength = 100
        Me.txtIcraDaire.Size = New System.Drawing.Size(220, 20)
        '
        'lblIcraDosyaNo
        '
        Me.lblIcraDosyaNo.Location = New System.Drawing.Point(10, 39)
        Me.lblIcraDosyaNo.Name = "lblIcraDosyaNo"
        Me.lblIcraDosyaNo.Size = New System.Drawing.Size(110, 13)
        Me.lblIcraDosyaNo.Text = "Dosya No"
        '
        'txtIcraDosyaNo
        '
        Me.txtIcraDosyaNo.Location = New System.Drawing.Point(125, 36)
        Me.txtIcraDosyaNo.MenuManager = Me.BarManager1
        Me.txtIcraDosyaNo.Name = "txtIcraDosyaNo"
        Me.txtIcraDosyaNo.Properties.MaxLength = 40
        Me.txtIcraDosyaNo.Size = New System.Drawing.Size(220, 20)
        '
        'lblIcraTutar
        '
        Me.lblIcraTutar.Location = New System.Drawing.Point(360, 13)
        Me.lblIcraTutar.Name = "lblIcraTutar"
        Me.lblIcraTutar.Size = New System.Drawing.Size(110, 13)
        Me.lblIcraTutar.Text = "Tutar"
        '
        'txtIcraTutar
        '
        Me.txtIcraTutar.Location = New System.Drawing.Point(475, 10)
        Me.txtIcraTutar.MenuManager = Me.BarManager1
        Me.txtIcraTutar.Name = "txtIcraTutar"
        Me.txtIcraTutar.Size = New System.Drawing.Size(220, 20)
        '
        'lblIcraTar
        '
        Me.lblIcraTar.Location = New System.Drawing.Point(360, 39)
        Me.lblIcraTar.Name = "lblIcraTar"
        Me.lblIcraTar.Size = New System.Drawing.Size(110, 13)
        Me.lblIcraTar.Text = "Tarih"
        '
        'txtIcraTar
        '
        Me.txtIcraTar.Location = New System.Drawing.Point(475, 36)
        Me.txtIcraTar.MenuManager = Me.BarManager1
        Me.txtIcraTar.Name = "txtIcraTar"
        Me.txtIcraTar.EditValue = Nothing
        Me.txtIcraTar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtIcraTar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtIcraTar.Size = New System.Drawing.Size(220, 20)
        '
        'btnIcraEkle
        '
        Me.btnIcraEkle.Location = New System.Drawing.Point(475, 66)
        Me.btnIcraEkle.Name = "btnIcraEkle"
        Me.btnIcraEkle.Size = New System.Drawing.Size(110, 23)
        Me.btnIcraEkle.Text = "Ekle"
        '
        'btnIcraOdemeler
        '
        Me.btnIcraOdemeler.Location = New System.Drawing.Point(590, 66)
        Me.btnIcraOdemeler.Name = "btnIcraOdemeler"
        Me.btnIcraOdemeler.Size = New System.Drawing.Size(110, 23)
        Me.btnIcraOdemeler.Text = "Ödemeler"
        '
        'pnlIcra
        '
        Me.pnlIcra.Controls.Add(Me.lblIcraDaire)
        Me.pnlIcra.Controls.Add(Me.txtIcraDaire)
        Me.pnlIcra.Controls.Add(Me.lblIcraDosyaNo)
        Me.pnlIcra.Controls.Add(Me.txtIcraDosyaNo)
        Me.pnlIcra.Controls.Add(Me.lblIcraTutar)
        Me.pnlIcra.Controls.Add(Me.txtIcraTutar)
        Me.pnlIcra.Controls.Add(Me.lblIcraTar)
        Me.pnlIcra.Controls.Add(Me.txtIcraTar)
        Me.pnlIcra.Controls.Add(Me.btnIcraEkle)
        Me.pnlIcra.Controls.Add(Me.btnIcraOdemeler)
        Me.pnlIcra.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlIcra.Name = "pnlIcra"
        Me.pnlIcra.Size = New System.Drawing.Size(980, 100)
        '
        'colGirisCikisGTARIH
        '
        Me.colGirisCikisGTARIH.Caption = "Giriş Tarihi"
        Me.colGirisCikisGTARIH.DisplayFormat.FormatString = "d"
        Me.colGirisCikisGTARIH.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colGirisCikisGTARIH.FieldName = "GTARIH"
        Me.colGirisCikisGTARIH.Name = "colGirisCikisGTARIH"
        Me.colGirisCikisGTARIH.Visible = True
        Me.colGirisCikisGTARIH.VisibleIndex = 0
        '
        'colGirisCikisGSAAT
        '
        Me.colGirisCikisGSAAT.Caption = "Giriş Saati"
        Me.colGirisCikisGSAAT.FieldName = "GSAAT"
        Me.colGirisCikisGSAAT.Name = "colGirisCikisGSAAT"
        Me.colGirisCikisGSAAT.Visible = True
        Me.colGirisCikisGSAAT.VisibleIndex = 1
        '
        'colGirisCikisCTARIH
        '
        Me.colGirisCikisCTARIH.Caption = "Çıkış Tarihi"
        Me.colGirisCikisCTARIH.DisplayFormat.FormatString = "d"
        Me.colGirisCikisCTARIH.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colGirisCikisCTARIH.FieldName = "CTARIH"
        Me.colGirisCikisCTARIH.Name = "colGirisCikisCTARIH"
        Me.colGirisCikisCTARIH.Visible = True
        Me.colGirisCikisCTARIH.VisibleIndex = 2
        '
        'colGirisCikisCSAAT
        '
        Me.colGirisCikisCSAAT.Caption = "Çıkış Saati"
        Me.colGirisCikisCSAAT.FieldName = "CSAAT"
        Me.colGirisCikisCSAAT.Name = "colGirisCikisCSAAT"
        Me.colGirisCikisCSAAT.Visible = True
        Me.colGirisCikisCSAAT.VisibleIndex = 3
        '
        'grdGirisCikis
        '
        Me.grdGirisCikis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdGirisCikis.MainView = Me.viewGirisCikis
        Me.grdGirisCikis.MenuManager = Me.BarManager1
        Me.grdGirisCikis.Name = "grdGirisCikis"
        Me.grdGirisCikis.TabIndex = 1
        Me.grdGirisCikis.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.viewGirisCikis})
        '
        'viewGirisCikis
        '
        Me.viewGirisCikis.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colGirisCikisGTARIH, Me.colGirisCikisGSAAT, Me.colGirisCikisCTARIH, Me.colGirisCikisCSAAT})
        Me.viewGirisCikis.GridControl = Me.grdGirisCikis
        Me.viewGirisCikis.Name = "viewGirisCikis"
        Me.viewGirisCikis.OptionsBehavior.Editable = False
        Me.viewGirisCikis.OptionsView.ShowGroupPanel = False
        '
        'btnGirisCikisYeni
        '
        Me.btnGirisCikisYeni.Location = New System.Drawing.Point(10, 8)
        Me.btnGirisCikisYeni.Name = "btnGirisCikisYeni"
        Me.btnGirisCikisYeni.Size = New System.Drawing.Size(110, 23)
        Me.btnGirisCikisYeni.Text = "Yeni"
        '
        'btnGirisCikisDuzenle
        '
        Me.btnGirisCikisDuzenle.Location = New System.Drawing.Point(125, 8)
        Me.btnGirisCikisDuzenle.Name = "btnGirisCikisDuzenle"
        Me.btnGirisCikisDuzenle.Size = New System.Drawing.Size(110, 23)
        Me.btnGirisCikisDuzenle.Text = "Düzenle"
        '
        'pnlGirisCikis
        '
        Me.pnlGirisCikis.Controls.Add(Me.btnGirisCikisYeni)
        Me.pnlGirisCikis.Controls.Add(Me.btnGirisCikisDuzenle)
        Me.pnlGirisCikis.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlGirisCikis.Name = "pnlGirisCikis"
        Me.pnlGirisCikis.Size = New System.Drawing.Size(980, 40)
        '
        'TabPersonel
        '
        Me.TabPersonel.Controls.Add(Me.GroupControl1)
        Me.TabPersonel.Controls.Add(Me.UserPerInfo1)
        Me.TabPersonel.Name = "TabPersonel"
        Me.TabPersonel.Text = "Personel Bilgileri"
        '
        'TabDokuman
        '
        Me.TabDokuman.Controls.Add(Me.grdOzluk)
        Me.TabDokuman.Name = "TabDokuman"
        Me.TabDokuman.Text = "Özlük Dosyaları"
        '
        'TabUcret
        '
        Me.TabUcret.Controls.Add(Me.grdUcret)
        Me.TabUcret.Controls.Add(Me.pnlUcret)
        Me.TabUcret.Name = "TabUcret"
        Me.TabUcret.Text = "Ücret Bilgileri"
        '
        'TabIcra
        '
        Me.TabIcra.Controls.Add(Me.grdIcra)
        Me.TabIcra.Controls.Add(Me.pnlIcra)
        Me.TabIcra.Name = "TabIcra"
        Me.TabIcra.Text = "İcra Bilgileri"
        '
        'TabGirisCikis
        '
        Me.TabGirisCikis.Controls.Add(Me.grdGirisCikis)
        Me.TabGirisCikis.Controls.Add(Me.pnlGirisCikis)
        Me.TabGirisCikis.Name = "TabGirisCikis"
        Me.TabGirisCikis.Text = "Giriş / Çıkış Kayıtları"
        '
        'FrmInsanKaynaklari
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(980, 560)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "FrmInsanKaynaklari"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Personel Kartı"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.TabPersonel.ResumeLayout(False)
        Me.TabDokuman.ResumeLayout(False)
        Me.TabUcret.ResumeLayout(False)
        Me.TabIcra.ResumeLayout(False)
        Me.TabGirisCikis.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.txtDosyaNumarasi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPkNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSoyadi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDogumTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDogumTar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsYeri.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDepartman.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGorev.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGorev2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelefon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdres.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtServis1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtServis2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIseGiris.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIseGiris.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIlkIseGiris.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIlkIseGiris.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIstenCikis.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIstenCikis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCalismaGrubu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNetMaas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDigerMaas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdOzluk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.viewOzluk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdUcret, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.viewUcret, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlUcret, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlUcret.ResumeLayout(False)
        CType(Me.grdIcra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.viewIcra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlIcra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlIcra.ResumeLayout(False)
        CType(Me.txtIcraDaire.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIcraDosyaNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIcraTutar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIcraTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIcraTar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdGirisCikis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.viewGirisCikis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlGirisCikis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGirisCikis.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents btnYeni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKaydet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKaydetYeni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSil As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnListe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents TabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents TabPersonel As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabDokuman As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabUcret As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabIcra As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabGirisCikis As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents UserPerInfo1 As PelviVia.Definition.userPerInfo
    Friend WithEvents lblDosyaNumarasi As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDosyaNumarasi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPkNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPkNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblAdi As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAdi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSoyadi As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSoyadi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDogumTar As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDogumTar As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblFirma As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFirma As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblIsYeri As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIsYeri As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblDepartman As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDepartman As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblGorev As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGorev As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblGorev2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGorev2 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblTelefon As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTelefon As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblAdres As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAdres As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblServis1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtServis1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblServis2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtServis2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblIseGiris As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIseGiris As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblIlkIseGiris As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIlkIseGiris As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblIstenCikis As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIstenCikis As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblCalismaGrubu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCalismaGrubu As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblNetMaas As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNetMaas As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDigerMaas As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDigerMaas As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grdOzluk As DevExpress.XtraGrid.GridControl
    Friend WithEvents viewOzluk As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colOzlukDOSACIKLAMA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOzlukDOSGECTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOzlukDOSZORUNLULUK As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOzlukADET As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdUcret As DevExpress.XtraGrid.GridControl
    Friend WithEvents viewUcret As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colUcretUCRTARIH As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUcretUCRTUR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUcretUCRNET As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUcretUCRDIGER As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pnlUcret As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnUcretTanim As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdIcra As DevExpress.XtraGrid.GridControl
    Friend WithEvents viewIcra As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colIcraICRATAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIcraICRADAIRE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIcraICRADOSYANO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIcraICRATUTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pnlIcra As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblIcraDaire As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIcraDaire As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblIcraDosyaNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIcraDosyaNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblIcraTutar As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIcraTutar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblIcraTar As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIcraTar As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnIcraEkle As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnIcraOdemeler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdGirisCikis As DevExpress.XtraGrid.GridControl
    Friend WithEvents viewGirisCikis As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colGirisCikisGTARIH As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGirisCikisGSAAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGirisCikisCTARIH As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGirisCikisCSAAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pnlGirisCikis As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnGirisCikisYeni As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGirisCikisDuzenle As DevExpress.XtraEditors.SimpleButton
End Class

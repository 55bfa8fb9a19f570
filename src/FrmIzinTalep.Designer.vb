<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmIzinTalep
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmIzinTalep))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnListe = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYazdir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOnayla = New DevExpress.XtraBars.BarButtonItem()
        Me.btnReddet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.AnaDuzen = New System.Windows.Forms.TableLayoutPanel()
        Me.grpOzet = New DevExpress.XtraEditors.GroupControl()
        Me.OzetDuzen = New System.Windows.Forms.TableLayoutPanel()
        Me.lblTalepNo = New DevExpress.XtraEditors.LabelControl()
        Me.lblDurum = New DevExpress.XtraEditors.LabelControl()
        Me.lblOlusturan = New DevExpress.XtraEditors.LabelControl()
        Me.lblKarar = New DevExpress.XtraEditors.LabelControl()
        Me.grpBilgi = New DevExpress.XtraEditors.GroupControl()
        Me.BilgiDuzen = New System.Windows.Forms.TableLayoutPanel()
        Me.lblPersonel = New DevExpress.XtraEditors.LabelControl()
        Me.txtPersonel = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblIzinTuru = New DevExpress.XtraEditors.LabelControl()
        Me.txtIzinTuru = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblIzinTipi = New DevExpress.XtraEditors.LabelControl()
        Me.txtIzinTipi = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblBaslangic = New DevExpress.XtraEditors.LabelControl()
        Me.txtBaslangic = New DevExpress.XtraEditors.DateEdit()
        Me.lblDonus = New DevExpress.XtraEditors.LabelControl()
        Me.txtDonus = New DevExpress.XtraEditors.DateEdit()
        Me.lblSureGun = New DevExpress.XtraEditors.LabelControl()
        Me.txtSureGun = New DevExpress.XtraEditors.SpinEdit()
        Me.lblSureSaat = New DevExpress.XtraEditors.LabelControl()
        Me.txtSureSaat = New DevExpress.XtraEditors.SpinEdit()
        Me.lblDepartman = New DevExpress.XtraEditors.LabelControl()
        Me.txtDepartman = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblGorev = New DevExpress.XtraEditors.LabelControl()
        Me.txtGorev = New DevExpress.XtraEditors.TextEdit()
        Me.lblAmir = New DevExpress.XtraEditors.LabelControl()
        Me.txtAmir = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblTelefon1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTelefon1 = New DevExpress.XtraEditors.TextEdit()
        Me.lblTelefon2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTelefon2 = New DevExpress.XtraEditors.TextEdit()
        Me.lblAdres = New DevExpress.XtraEditors.LabelControl()
        Me.txtAdres = New DevExpress.XtraEditors.MemoEdit()
        Me.lblSebep = New DevExpress.XtraEditors.LabelControl()
        Me.txtSebep = New DevExpress.XtraEditors.MemoEdit()
        Me.lblAciklama = New DevExpress.XtraEditors.LabelControl()
        Me.txtAciklama = New DevExpress.XtraEditors.MemoEdit()
        Me.lblSaglikRaporuBilgi = New DevExpress.XtraEditors.LabelControl()
        Me.grpKarar = New DevExpress.XtraEditors.GroupControl()
        Me.txtRetSebebi = New DevExpress.XtraEditors.MemoEdit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AnaDuzen.SuspendLayout()
        CType(Me.grpOzet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpOzet.SuspendLayout()
        Me.OzetDuzen.SuspendLayout()
        CType(Me.grpBilgi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBilgi.SuspendLayout()
        Me.BilgiDuzen.SuspendLayout()
        CType(Me.txtPersonel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIzinTuru.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIzinTipi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBaslangic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBaslangic.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDonus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDonus.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSureGun.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSureSaat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDepartman.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGorev.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelefon1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelefon2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdres.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSebep.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpKarar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpKarar.SuspendLayout()
        CType(Me.txtRetSebebi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.BarDockControlTop)
        Me.BarManager1.DockControls.Add(Me.BarDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.BarDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.BarDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKaydet, Me.btnYeni, Me.btnListe, Me.btnOnayla, Me.btnReddet, Me.btnKapat, Me.btnYazdir, Me.btnSil})
        Me.BarManager1.MaxItemId = 8
        '
        'Bar1
        '
        Me.Bar1.BarName = "İşlemler"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnKaydet), New DevExpress.XtraBars.LinkPersistInfo(Me.btnYeni), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSil), New DevExpress.XtraBars.LinkPersistInfo(Me.btnListe), New DevExpress.XtraBars.LinkPersistInfo(Me.btnYazdir), New DevExpress.XtraBars.LinkPersistInfo(Me.btnOnayla), New DevExpress.XtraBars.LinkPersistInfo(Me.btnReddet), New DevExpress.XtraBars.LinkPersistInfo(Me.btnKapat)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawBorder = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.MinHeight = 28
        Me.Bar1.OptionsBar.MultiLine = True
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "İşlemler"
        '
        'btnKaydet
        '
        Me.btnKaydet.Caption = "Kaydet"
        Me.btnKaydet.Id = 0
        Me.btnKaydet.ImageOptions.Image = CType(resources.GetObject("btnKaydet.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKaydet.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnKaydet.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnKaydet.Name = "btnKaydet"
        Me.btnKaydet.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnYeni
        '
        Me.btnYeni.Caption = "Yeni"
        Me.btnYeni.Id = 1
        Me.btnYeni.ImageOptions.Image = CType(resources.GetObject("btnYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYeni.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnYeni.Name = "btnYeni"
        Me.btnYeni.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnSil
        '
        Me.btnSil.Caption = "Sil"
        Me.btnSil.Id = 7
        Me.btnSil.ImageOptions.ImageUri.Uri = "Delete;Size16x16"
        Me.btnSil.Name = "btnSil"
        Me.btnSil.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnListe
        '
        Me.btnListe.Caption = "Talep Listesi"
        Me.btnListe.Id = 2
        Me.btnListe.ImageOptions.Image = CType(resources.GetObject("btnListe.ImageOptions.Image"), System.Drawing.Image)
        Me.btnListe.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnListe.Name = "btnListe"
        Me.btnListe.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnYazdir
        '
        Me.btnYazdir.Caption = "Yazdır"
        Me.btnYazdir.Id = 6
        Me.btnYazdir.ImageOptions.Image = CType(resources.GetObject("btnYazdir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYazdir.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnYazdir.Name = "btnYazdir"
        Me.btnYazdir.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnOnayla
        '
        Me.btnOnayla.Caption = "Onayla"
        Me.btnOnayla.Id = 3
        Me.btnOnayla.ImageOptions.ImageUri.Uri = "Apply;Size16x16"
        Me.btnOnayla.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnOnayla.Name = "btnOnayla"
        Me.btnOnayla.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnReddet
        '
        Me.btnReddet.Caption = "Reddet"
        Me.btnReddet.Id = 4
        Me.btnReddet.ImageOptions.Image = CType(resources.GetObject("btnReddet.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReddet.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnReddet.Name = "btnReddet"
        Me.btnReddet.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 5
        Me.btnKapat.ImageOptions.Image = CType(resources.GetObject("btnKapat.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKapat.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnKapat.Name = "btnKapat"
        Me.btnKapat.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControlTop
        '
        Me.BarDockControlTop.CausesValidation = False
        Me.BarDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControlTop.Manager = Me.BarManager1
        Me.BarDockControlTop.Size = New System.Drawing.Size(1040, 28)
        '
        'BarDockControlBottom
        '
        Me.BarDockControlBottom.CausesValidation = False
        Me.BarDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControlBottom.Location = New System.Drawing.Point(0, 760)
        Me.BarDockControlBottom.Manager = Me.BarManager1
        Me.BarDockControlBottom.Size = New System.Drawing.Size(1040, 0)
        '
        'BarDockControlLeft
        '
        Me.BarDockControlLeft.CausesValidation = False
        Me.BarDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControlLeft.Location = New System.Drawing.Point(0, 28)
        Me.BarDockControlLeft.Manager = Me.BarManager1
        Me.BarDockControlLeft.Size = New System.Drawing.Size(0, 732)
        '
        'BarDockControlRight
        '
        Me.BarDockControlRight.CausesValidation = False
        Me.BarDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControlRight.Location = New System.Drawing.Point(1040, 28)
        Me.BarDockControlRight.Manager = Me.BarManager1
        Me.BarDockControlRight.Size = New System.Drawing.Size(0, 732)
        '
        'AnaDuzen
        '
        Me.AnaDuzen.ColumnCount = 1
        Me.AnaDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.AnaDuzen.Controls.Add(Me.grpOzet, 0, 0)
        Me.AnaDuzen.Controls.Add(Me.grpBilgi, 0, 1)
        Me.AnaDuzen.Controls.Add(Me.grpKarar, 0, 2)
        Me.AnaDuzen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AnaDuzen.Location = New System.Drawing.Point(0, 28)
        Me.AnaDuzen.Name = "AnaDuzen"
        Me.AnaDuzen.Padding = New System.Windows.Forms.Padding(10)
        Me.AnaDuzen.RowCount = 3
        Me.AnaDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 86.0!))
        Me.AnaDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.AnaDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 118.0!))
        Me.AnaDuzen.Size = New System.Drawing.Size(1040, 732)
        Me.AnaDuzen.TabIndex = 0
        '
        'grpOzet
        '
        Me.grpOzet.Controls.Add(Me.OzetDuzen)
        Me.grpOzet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpOzet.Location = New System.Drawing.Point(13, 13)
        Me.grpOzet.Name = "grpOzet"
        Me.grpOzet.Padding = New System.Windows.Forms.Padding(8, 4, 8, 6)
        Me.grpOzet.Size = New System.Drawing.Size(1014, 80)
        Me.grpOzet.TabIndex = 0
        Me.grpOzet.Text = "Talep Bilgileri"
        '
        'OzetDuzen
        '
        Me.OzetDuzen.ColumnCount = 2
        Me.OzetDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.OzetDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.OzetDuzen.Controls.Add(Me.lblTalepNo, 0, 0)
        Me.OzetDuzen.Controls.Add(Me.lblDurum, 1, 0)
        Me.OzetDuzen.Controls.Add(Me.lblOlusturan, 0, 1)
        Me.OzetDuzen.Controls.Add(Me.lblKarar, 1, 1)
        Me.OzetDuzen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OzetDuzen.Location = New System.Drawing.Point(10, 27)
        Me.OzetDuzen.Name = "OzetDuzen"
        Me.OzetDuzen.RowCount = 2
        Me.OzetDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.OzetDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.OzetDuzen.Size = New System.Drawing.Size(994, 45)
        Me.OzetDuzen.TabIndex = 0
        '
        'lblTalepNo
        '
        Me.lblTalepNo.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblTalepNo.Appearance.Options.UseFont = True
        Me.lblTalepNo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblTalepNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTalepNo.Location = New System.Drawing.Point(4, 4)
        Me.lblTalepNo.Margin = New System.Windows.Forms.Padding(4)
        Me.lblTalepNo.Name = "lblTalepNo"
        Me.lblTalepNo.Size = New System.Drawing.Size(538, 14)
        Me.lblTalepNo.TabIndex = 0
        Me.lblTalepNo.Text = "Talep No: Yeni Talep"
        '
        'lblDurum
        '
        Me.lblDurum.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.lblDurum.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblDurum.Appearance.Options.UseBackColor = True
        Me.lblDurum.Appearance.Options.UseFont = True
        Me.lblDurum.Appearance.Options.UseTextOptions = True
        Me.lblDurum.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblDurum.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblDurum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDurum.Location = New System.Drawing.Point(550, 4)
        Me.lblDurum.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDurum.Name = "lblDurum"
        Me.lblDurum.Size = New System.Drawing.Size(440, 14)
        Me.lblDurum.TabIndex = 1
        Me.lblDurum.Text = "Bekliyor"
        '
        'lblOlusturan
        '
        Me.lblOlusturan.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblOlusturan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOlusturan.Location = New System.Drawing.Point(4, 26)
        Me.lblOlusturan.Margin = New System.Windows.Forms.Padding(4)
        Me.lblOlusturan.Name = "lblOlusturan"
        Me.lblOlusturan.Size = New System.Drawing.Size(538, 15)
        Me.lblOlusturan.TabIndex = 2
        Me.lblOlusturan.Text = "Oluşturan:"
        '
        'lblKarar
        '
        Me.lblKarar.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblKarar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblKarar.Location = New System.Drawing.Point(550, 26)
        Me.lblKarar.Margin = New System.Windows.Forms.Padding(4)
        Me.lblKarar.Name = "lblKarar"
        Me.lblKarar.Size = New System.Drawing.Size(440, 15)
        Me.lblKarar.TabIndex = 3
        Me.lblKarar.Text = "Karar: Henüz değerlendirilmedi"
        '
        'grpBilgi
        '
        Me.grpBilgi.Controls.Add(Me.BilgiDuzen)
        Me.grpBilgi.Controls.Add(Me.lblSaglikRaporuBilgi)
        Me.grpBilgi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpBilgi.Location = New System.Drawing.Point(13, 99)
        Me.grpBilgi.Name = "grpBilgi"
        Me.grpBilgi.Padding = New System.Windows.Forms.Padding(8, 4, 8, 6)
        Me.grpBilgi.Size = New System.Drawing.Size(1014, 502)
        Me.grpBilgi.TabIndex = 1
        Me.grpBilgi.Text = "İzin Bilgileri"
        '
        'BilgiDuzen
        '
        Me.BilgiDuzen.ColumnCount = 4
        Me.BilgiDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.BilgiDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.BilgiDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.BilgiDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.BilgiDuzen.Controls.Add(Me.lblPersonel, 0, 0)
        Me.BilgiDuzen.Controls.Add(Me.txtPersonel, 1, 0)
        Me.BilgiDuzen.Controls.Add(Me.lblIzinTuru, 0, 1)
        Me.BilgiDuzen.Controls.Add(Me.txtIzinTuru, 1, 1)
        Me.BilgiDuzen.Controls.Add(Me.lblIzinTipi, 2, 1)
        Me.BilgiDuzen.Controls.Add(Me.txtIzinTipi, 3, 1)
        Me.BilgiDuzen.Controls.Add(Me.lblBaslangic, 0, 2)
        Me.BilgiDuzen.Controls.Add(Me.txtBaslangic, 1, 2)
        Me.BilgiDuzen.Controls.Add(Me.lblDonus, 2, 2)
        Me.BilgiDuzen.Controls.Add(Me.txtDonus, 3, 2)
        Me.BilgiDuzen.Controls.Add(Me.lblSureGun, 0, 3)
        Me.BilgiDuzen.Controls.Add(Me.txtSureGun, 1, 3)
        Me.BilgiDuzen.Controls.Add(Me.lblSureSaat, 2, 3)
        Me.BilgiDuzen.Controls.Add(Me.txtSureSaat, 3, 3)
        Me.BilgiDuzen.Controls.Add(Me.lblDepartman, 0, 4)
        Me.BilgiDuzen.Controls.Add(Me.txtDepartman, 1, 4)
        Me.BilgiDuzen.Controls.Add(Me.lblGorev, 2, 4)
        Me.BilgiDuzen.Controls.Add(Me.txtGorev, 3, 4)
        Me.BilgiDuzen.Controls.Add(Me.lblAmir, 0, 5)
        Me.BilgiDuzen.Controls.Add(Me.txtAmir, 1, 5)
        Me.BilgiDuzen.Controls.Add(Me.lblTelefon1, 2, 5)
        Me.BilgiDuzen.Controls.Add(Me.txtTelefon1, 3, 5)
        Me.BilgiDuzen.Controls.Add(Me.lblTelefon2, 0, 6)
        Me.BilgiDuzen.Controls.Add(Me.txtTelefon2, 1, 6)
        Me.BilgiDuzen.Controls.Add(Me.lblAdres, 2, 6)
        Me.BilgiDuzen.Controls.Add(Me.txtAdres, 3, 6)
        Me.BilgiDuzen.Controls.Add(Me.lblSebep, 0, 7)
        Me.BilgiDuzen.Controls.Add(Me.txtSebep, 1, 7)
        Me.BilgiDuzen.Controls.Add(Me.lblAciklama, 0, 8)
        Me.BilgiDuzen.Controls.Add(Me.txtAciklama, 1, 8)
        Me.BilgiDuzen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BilgiDuzen.Location = New System.Drawing.Point(10, 69)
        Me.BilgiDuzen.Name = "BilgiDuzen"
        Me.BilgiDuzen.RowCount = 9
        Me.BilgiDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.BilgiDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.BilgiDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.BilgiDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.BilgiDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.BilgiDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.BilgiDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.BilgiDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.BilgiDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.BilgiDuzen.Size = New System.Drawing.Size(994, 425)
        Me.BilgiDuzen.TabIndex = 0
        '
        'lblPersonel
        '
        Me.lblPersonel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblPersonel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPersonel.Location = New System.Drawing.Point(4, 4)
        Me.lblPersonel.Margin = New System.Windows.Forms.Padding(4)
        Me.lblPersonel.Name = "lblPersonel"
        Me.lblPersonel.Size = New System.Drawing.Size(117, 26)
        Me.lblPersonel.TabIndex = 0
        Me.lblPersonel.Text = "Personel"
        '
        'txtPersonel
        '
        Me.BilgiDuzen.SetColumnSpan(Me.txtPersonel, 3)
        Me.txtPersonel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPersonel.Location = New System.Drawing.Point(129, 6)
        Me.txtPersonel.Margin = New System.Windows.Forms.Padding(4, 6, 12, 6)
        Me.txtPersonel.MenuManager = Me.BarManager1
        Me.txtPersonel.Name = "txtPersonel"
        Me.txtPersonel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtPersonel.Properties.NullText = ""
        Me.txtPersonel.Size = New System.Drawing.Size(853, 20)
        Me.txtPersonel.TabIndex = 1
        '
        'lblIzinTuru
        '
        Me.lblIzinTuru.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblIzinTuru.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblIzinTuru.Location = New System.Drawing.Point(4, 38)
        Me.lblIzinTuru.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIzinTuru.Name = "lblIzinTuru"
        Me.lblIzinTuru.Size = New System.Drawing.Size(117, 26)
        Me.lblIzinTuru.TabIndex = 2
        Me.lblIzinTuru.Text = "İzin Türü"
        '
        'txtIzinTuru
        '
        Me.txtIzinTuru.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtIzinTuru.Location = New System.Drawing.Point(129, 40)
        Me.txtIzinTuru.Margin = New System.Windows.Forms.Padding(4, 6, 12, 6)
        Me.txtIzinTuru.MenuManager = Me.BarManager1
        Me.txtIzinTuru.Name = "txtIzinTuru"
        Me.txtIzinTuru.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtIzinTuru.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "İzin Türü")})
        Me.txtIzinTuru.Properties.NullText = ""
        Me.txtIzinTuru.Size = New System.Drawing.Size(356, 20)
        Me.txtIzinTuru.TabIndex = 3
        '
        'lblIzinTipi
        '
        Me.lblIzinTipi.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblIzinTipi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblIzinTipi.Location = New System.Drawing.Point(501, 38)
        Me.lblIzinTipi.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIzinTipi.Name = "lblIzinTipi"
        Me.lblIzinTipi.Size = New System.Drawing.Size(117, 26)
        Me.lblIzinTipi.TabIndex = 4
        Me.lblIzinTipi.Text = "İzin Tipi"
        '
        'txtIzinTipi
        '
        Me.txtIzinTipi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtIzinTipi.Location = New System.Drawing.Point(626, 40)
        Me.txtIzinTipi.Margin = New System.Windows.Forms.Padding(4, 6, 12, 6)
        Me.txtIzinTipi.MenuManager = Me.BarManager1
        Me.txtIzinTipi.Name = "txtIzinTipi"
        Me.txtIzinTipi.Properties.Items.AddRange(New Object() {"Ücretli", "Ücretsiz"})
        Me.txtIzinTipi.Properties.ReadOnly = True
        Me.txtIzinTipi.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.txtIzinTipi.Size = New System.Drawing.Size(356, 20)
        Me.txtIzinTipi.TabIndex = 5
        '
        'lblBaslangic
        '
        Me.lblBaslangic.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblBaslangic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBaslangic.Location = New System.Drawing.Point(4, 72)
        Me.lblBaslangic.Margin = New System.Windows.Forms.Padding(4)
        Me.lblBaslangic.Name = "lblBaslangic"
        Me.lblBaslangic.Size = New System.Drawing.Size(117, 26)
        Me.lblBaslangic.TabIndex = 6
        Me.lblBaslangic.Text = "İzin Başlangıcı"
        '
        'txtBaslangic
        '
        Me.txtBaslangic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBaslangic.EditValue = New Date(2026, 11, 4, 0, 0, 0, 0)
        Me.txtBaslangic.Location = New System.Drawing.Point(129, 74)
        Me.txtBaslangic.Margin = New System.Windows.Forms.Padding(4, 6, 12, 6)
        Me.txtBaslangic.MenuManager = Me.BarManager1
        Me.txtBaslangic.Name = "txtBaslangic"
        Me.txtBaslangic.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtBaslangic.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtBaslangic.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtBaslangic.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.txtBaslangic.Properties.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.txtBaslangic.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtBaslangic.Properties.EditFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.txtBaslangic.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtBaslangic.Properties.Mask.EditMask = "dd.MM.yyyy HH:mm"
        Me.txtBaslangic.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtBaslangic.Size = New System.Drawing.Size(356, 20)
        Me.txtBaslangic.TabIndex = 7
        '
        'lblDonus
        '
        Me.lblDonus.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblDonus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDonus.Location = New System.Drawing.Point(501, 72)
        Me.lblDonus.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDonus.Name = "lblDonus"
        Me.lblDonus.Size = New System.Drawing.Size(117, 26)
        Me.lblDonus.TabIndex = 8
        Me.lblDonus.Text = "İşe Dönüş Tarihi"
        '
        'txtDonus
        '
        Me.txtDonus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDonus.EditValue = New Date(2026, 11, 4, 0, 0, 0, 0)
        Me.txtDonus.Location = New System.Drawing.Point(626, 74)
        Me.txtDonus.Margin = New System.Windows.Forms.Padding(4, 6, 12, 6)
        Me.txtDonus.MenuManager = Me.BarManager1
        Me.txtDonus.Name = "txtDonus"
        Me.txtDonus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDonus.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDonus.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDonus.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.txtDonus.Properties.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.txtDonus.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtDonus.Properties.EditFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.txtDonus.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtDonus.Properties.Mask.EditMask = "dd.MM.yyyy HH:mm"
        Me.txtDonus.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDonus.Size = New System.Drawing.Size(356, 20)
        Me.txtDonus.TabIndex = 9
        '
        'lblSureGun
        '
        Me.lblSureGun.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblSureGun.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSureGun.Location = New System.Drawing.Point(4, 106)
        Me.lblSureGun.Margin = New System.Windows.Forms.Padding(4)
        Me.lblSureGun.Name = "lblSureGun"
        Me.lblSureGun.Size = New System.Drawing.Size(117, 26)
        Me.lblSureGun.TabIndex = 10
        Me.lblSureGun.Text = "Süre (Gün)"
        '
        'txtSureGun
        '
        Me.txtSureGun.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSureGun.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSureGun.Location = New System.Drawing.Point(129, 108)
        Me.txtSureGun.Margin = New System.Windows.Forms.Padding(4, 6, 12, 6)
        Me.txtSureGun.MenuManager = Me.BarManager1
        Me.txtSureGun.Name = "txtSureGun"
        Me.txtSureGun.Properties.DisplayFormat.FormatString = "n2"
        Me.txtSureGun.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSureGun.Properties.Mask.EditMask = "n2"
        Me.txtSureGun.Properties.MaxValue = New Decimal(New Integer() {-1486618625, 232830643, 0, 131072})
        Me.txtSureGun.Size = New System.Drawing.Size(356, 20)
        Me.txtSureGun.TabIndex = 11
        '
        'lblSureSaat
        '
        Me.lblSureSaat.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblSureSaat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSureSaat.Location = New System.Drawing.Point(501, 106)
        Me.lblSureSaat.Margin = New System.Windows.Forms.Padding(4)
        Me.lblSureSaat.Name = "lblSureSaat"
        Me.lblSureSaat.Size = New System.Drawing.Size(117, 26)
        Me.lblSureSaat.TabIndex = 12
        Me.lblSureSaat.Text = "Süre (Saat)"
        '
        'txtSureSaat
        '
        Me.txtSureSaat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSureSaat.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSureSaat.Location = New System.Drawing.Point(626, 108)
        Me.txtSureSaat.Margin = New System.Windows.Forms.Padding(4, 6, 12, 6)
        Me.txtSureSaat.MenuManager = Me.BarManager1
        Me.txtSureSaat.Name = "txtSureSaat"
        Me.txtSureSaat.Properties.DisplayFormat.FormatString = "n2"
        Me.txtSureSaat.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSureSaat.Properties.Mask.EditMask = "n2"
        Me.txtSureSaat.Properties.MaxValue = New Decimal(New Integer() {-1486618625, 232830643, 0, 131072})
        Me.txtSureSaat.Size = New System.Drawing.Size(356, 20)
        Me.txtSureSaat.TabIndex = 13
        '
        'lblDepartman
        '
        Me.lblDepartman.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblDepartman.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDepartman.Location = New System.Drawing.Point(4, 140)
        Me.lblDepartman.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDepartman.Name = "lblDepartman"
        Me.lblDepartman.Size = New System.Drawing.Size(117, 26)
        Me.lblDepartman.TabIndex = 14
        Me.lblDepartman.Text = "Departman"
        '
        'txtDepartman
        '
        Me.txtDepartman.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDepartman.Location = New System.Drawing.Point(129, 142)
        Me.txtDepartman.Margin = New System.Windows.Forms.Padding(4, 6, 12, 6)
        Me.txtDepartman.MenuManager = Me.BarManager1
        Me.txtDepartman.Name = "txtDepartman"
        Me.txtDepartman.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDepartman.Properties.NullText = ""
        Me.txtDepartman.Size = New System.Drawing.Size(356, 20)
        Me.txtDepartman.TabIndex = 15
        '
        'lblGorev
        '
        Me.lblGorev.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblGorev.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGorev.Location = New System.Drawing.Point(501, 140)
        Me.lblGorev.Margin = New System.Windows.Forms.Padding(4)
        Me.lblGorev.Name = "lblGorev"
        Me.lblGorev.Size = New System.Drawing.Size(117, 26)
        Me.lblGorev.TabIndex = 16
        Me.lblGorev.Text = "Görev"
        '
        'txtGorev
        '
        Me.txtGorev.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtGorev.Location = New System.Drawing.Point(626, 142)
        Me.txtGorev.Margin = New System.Windows.Forms.Padding(4, 6, 12, 6)
        Me.txtGorev.MenuManager = Me.BarManager1
        Me.txtGorev.Name = "txtGorev"
        Me.txtGorev.Properties.MaxLength = 40
        Me.txtGorev.Size = New System.Drawing.Size(356, 20)
        Me.txtGorev.TabIndex = 17
        '
        'lblAmir
        '
        Me.lblAmir.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblAmir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAmir.Location = New System.Drawing.Point(4, 174)
        Me.lblAmir.Margin = New System.Windows.Forms.Padding(4)
        Me.lblAmir.Name = "lblAmir"
        Me.lblAmir.Size = New System.Drawing.Size(117, 26)
        Me.lblAmir.TabIndex = 18
        Me.lblAmir.Text = "Birim Amiri"
        '
        'txtAmir
        '
        Me.txtAmir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAmir.Location = New System.Drawing.Point(129, 176)
        Me.txtAmir.Margin = New System.Windows.Forms.Padding(4, 6, 12, 6)
        Me.txtAmir.MenuManager = Me.BarManager1
        Me.txtAmir.Name = "txtAmir"
        Me.txtAmir.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtAmir.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.txtAmir.Properties.NullText = ""
        Me.txtAmir.Size = New System.Drawing.Size(356, 20)
        Me.txtAmir.TabIndex = 19
        '
        'lblTelefon1
        '
        Me.lblTelefon1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblTelefon1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTelefon1.Location = New System.Drawing.Point(501, 174)
        Me.lblTelefon1.Margin = New System.Windows.Forms.Padding(4)
        Me.lblTelefon1.Name = "lblTelefon1"
        Me.lblTelefon1.Size = New System.Drawing.Size(117, 26)
        Me.lblTelefon1.TabIndex = 20
        Me.lblTelefon1.Text = "Telefon 1"
        '
        'txtTelefon1
        '
        Me.txtTelefon1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTelefon1.Location = New System.Drawing.Point(626, 176)
        Me.txtTelefon1.Margin = New System.Windows.Forms.Padding(4, 6, 12, 6)
        Me.txtTelefon1.MenuManager = Me.BarManager1
        Me.txtTelefon1.Name = "txtTelefon1"
        Me.txtTelefon1.Properties.MaxLength = 40
        Me.txtTelefon1.Size = New System.Drawing.Size(356, 20)
        Me.txtTelefon1.TabIndex = 21
        '
        'lblTelefon2
        '
        Me.lblTelefon2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblTelefon2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTelefon2.Location = New System.Drawing.Point(4, 208)
        Me.lblTelefon2.Margin = New System.Windows.Forms.Padding(4)
        Me.lblTelefon2.Name = "lblTelefon2"
        Me.lblTelefon2.Size = New System.Drawing.Size(117, 40)
        Me.lblTelefon2.TabIndex = 22
        Me.lblTelefon2.Text = "Telefon 2"
        '
        'txtTelefon2
        '
        Me.txtTelefon2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTelefon2.Location = New System.Drawing.Point(129, 210)
        Me.txtTelefon2.Margin = New System.Windows.Forms.Padding(4, 6, 12, 6)
        Me.txtTelefon2.MenuManager = Me.BarManager1
        Me.txtTelefon2.Name = "txtTelefon2"
        Me.txtTelefon2.Properties.MaxLength = 40
        Me.txtTelefon2.Size = New System.Drawing.Size(356, 20)
        Me.txtTelefon2.TabIndex = 23
        '
        'lblAdres
        '
        Me.lblAdres.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblAdres.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAdres.Location = New System.Drawing.Point(501, 208)
        Me.lblAdres.Margin = New System.Windows.Forms.Padding(4)
        Me.lblAdres.Name = "lblAdres"
        Me.lblAdres.Size = New System.Drawing.Size(117, 40)
        Me.lblAdres.TabIndex = 24
        Me.lblAdres.Text = "İzindeki Adres"
        '
        'txtAdres
        '
        Me.txtAdres.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAdres.Location = New System.Drawing.Point(626, 208)
        Me.txtAdres.Margin = New System.Windows.Forms.Padding(4, 4, 12, 4)
        Me.txtAdres.MenuManager = Me.BarManager1
        Me.txtAdres.Name = "txtAdres"
        Me.txtAdres.Properties.MaxLength = 200
        Me.txtAdres.Size = New System.Drawing.Size(356, 40)
        Me.txtAdres.TabIndex = 25
        '
        'lblSebep
        '
        Me.lblSebep.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblSebep.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSebep.Location = New System.Drawing.Point(4, 256)
        Me.lblSebep.Margin = New System.Windows.Forms.Padding(4)
        Me.lblSebep.Name = "lblSebep"
        Me.lblSebep.Size = New System.Drawing.Size(117, 78)
        Me.lblSebep.TabIndex = 26
        Me.lblSebep.Text = "İzin Sebebi"
        '
        'txtSebep
        '
        Me.BilgiDuzen.SetColumnSpan(Me.txtSebep, 3)
        Me.txtSebep.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSebep.Location = New System.Drawing.Point(129, 256)
        Me.txtSebep.Margin = New System.Windows.Forms.Padding(4, 4, 12, 4)
        Me.txtSebep.MenuManager = Me.BarManager1
        Me.txtSebep.Name = "txtSebep"
        Me.txtSebep.Properties.MaxLength = 200
        Me.txtSebep.Size = New System.Drawing.Size(853, 78)
        Me.txtSebep.TabIndex = 27
        '
        'lblAciklama
        '
        Me.lblAciklama.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblAciklama.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAciklama.Location = New System.Drawing.Point(4, 342)
        Me.lblAciklama.Margin = New System.Windows.Forms.Padding(4)
        Me.lblAciklama.Name = "lblAciklama"
        Me.lblAciklama.Size = New System.Drawing.Size(117, 79)
        Me.lblAciklama.TabIndex = 28
        Me.lblAciklama.Text = "Açıklama"
        '
        'txtAciklama
        '
        Me.BilgiDuzen.SetColumnSpan(Me.txtAciklama, 3)
        Me.txtAciklama.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAciklama.Location = New System.Drawing.Point(129, 342)
        Me.txtAciklama.Margin = New System.Windows.Forms.Padding(4, 4, 12, 4)
        Me.txtAciklama.MenuManager = Me.BarManager1
        Me.txtAciklama.Name = "txtAciklama"
        Me.txtAciklama.Properties.MaxLength = 200
        Me.txtAciklama.Size = New System.Drawing.Size(853, 79)
        Me.txtAciklama.TabIndex = 29
        '
        'lblSaglikRaporuBilgi
        '
        Me.lblSaglikRaporuBilgi.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.lblSaglikRaporuBilgi.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(93, Byte), Integer))
        Me.lblSaglikRaporuBilgi.Appearance.Options.UseBackColor = True
        Me.lblSaglikRaporuBilgi.Appearance.Options.UseForeColor = True
        Me.lblSaglikRaporuBilgi.Appearance.Options.UseTextOptions = True
        Me.lblSaglikRaporuBilgi.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblSaglikRaporuBilgi.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblSaglikRaporuBilgi.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblSaglikRaporuBilgi.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSaglikRaporuBilgi.Location = New System.Drawing.Point(10, 27)
        Me.lblSaglikRaporuBilgi.Name = "lblSaglikRaporuBilgi"
        Me.lblSaglikRaporuBilgi.Padding = New System.Windows.Forms.Padding(8, 4, 8, 4)
        Me.lblSaglikRaporuBilgi.Size = New System.Drawing.Size(994, 42)
        Me.lblSaglikRaporuBilgi.TabIndex = 1
        Me.lblSaglikRaporuBilgi.Text = "Son raporlu günün ertesi gününü işe dönüş olarak giriniz. Dönüş günü rapora dahil " &
    "edilmez." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sağlık raporu onaylandıktan sonra puantajdaki Rapor Süresi ve Rapor Günü " &
    "alanlarına işlenir."
        Me.lblSaglikRaporuBilgi.Visible = False
        '
        'grpKarar
        '
        Me.grpKarar.Controls.Add(Me.txtRetSebebi)
        Me.grpKarar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpKarar.Location = New System.Drawing.Point(13, 607)
        Me.grpKarar.Name = "grpKarar"
        Me.grpKarar.Padding = New System.Windows.Forms.Padding(8, 4, 8, 6)
        Me.grpKarar.Size = New System.Drawing.Size(1014, 112)
        Me.grpKarar.TabIndex = 2
        Me.grpKarar.Text = "Değerlendirme / Ret Gerekçesi"
        '
        'txtRetSebebi
        '
        Me.txtRetSebebi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRetSebebi.Location = New System.Drawing.Point(10, 27)
        Me.txtRetSebebi.Margin = New System.Windows.Forms.Padding(4, 4, 12, 4)
        Me.txtRetSebebi.MenuManager = Me.BarManager1
        Me.txtRetSebebi.Name = "txtRetSebebi"
        Me.txtRetSebebi.Properties.MaxLength = 1000
        Me.txtRetSebebi.Properties.NullValuePrompt = "Ret durumunda gerekçe giriniz."
        Me.txtRetSebebi.Properties.ReadOnly = True
        Me.txtRetSebebi.Size = New System.Drawing.Size(994, 77)
        Me.txtRetSebebi.TabIndex = 0
        '
        'FrmIzinTalep
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1040, 760)
        Me.Controls.Add(Me.AnaDuzen)
        Me.Controls.Add(Me.BarDockControlLeft)
        Me.Controls.Add(Me.BarDockControlRight)
        Me.Controls.Add(Me.BarDockControlBottom)
        Me.Controls.Add(Me.BarDockControlTop)
        Me.MinimumSize = New System.Drawing.Size(950, 720)
        Me.Name = "FrmIzinTalep"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "İzin Talebi"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AnaDuzen.ResumeLayout(False)
        CType(Me.grpOzet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpOzet.ResumeLayout(False)
        Me.OzetDuzen.ResumeLayout(False)
        Me.OzetDuzen.PerformLayout()
        CType(Me.grpBilgi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBilgi.ResumeLayout(False)
        Me.BilgiDuzen.ResumeLayout(False)
        Me.BilgiDuzen.PerformLayout()
        CType(Me.txtPersonel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIzinTuru.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIzinTipi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBaslangic.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBaslangic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDonus.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDonus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSureGun.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSureSaat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDepartman.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGorev.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelefon1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelefon2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdres.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSebep.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpKarar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpKarar.ResumeLayout(False)
        CType(Me.txtRetSebebi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents btnKaydet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYeni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSil As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnListe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOnayla As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnReddet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents AnaDuzen As Windows.Forms.TableLayoutPanel
    Friend WithEvents OzetDuzen As Windows.Forms.TableLayoutPanel
    Friend WithEvents BilgiDuzen As Windows.Forms.TableLayoutPanel
    Friend WithEvents grpOzet As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpBilgi As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpKarar As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblTalepNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDurum As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOlusturan As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblKarar As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPersonel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPersonel As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblIzinTuru As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIzinTuru As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblIzinTipi As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIzinTipi As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblBaslangic As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBaslangic As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblDonus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDonus As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblSureGun As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSureGun As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblSureSaat As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSureSaat As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblDepartman As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDepartman As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblGorev As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGorev As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblAmir As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAmir As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents btnYazdir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblTelefon1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTelefon1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTelefon2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTelefon2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblAdres As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAdres As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblSebep As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSebep As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblAciklama As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAciklama As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtRetSebebi As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblSaglikRaporuBilgi As DevExpress.XtraEditors.LabelControl
End Class

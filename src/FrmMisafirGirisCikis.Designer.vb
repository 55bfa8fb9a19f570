Partial Class FrmMisafirGirisCikis
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMisafirGirisCikis))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCikis = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYenile = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.AnaDuzen = New System.Windows.Forms.TableLayoutPanel()
        Me.SolPanel = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.SolDuzen = New System.Windows.Forms.TableLayoutPanel()
        Me.grpKayit = New DevExpress.XtraEditors.GroupControl()
        Me.KayitDuzen = New System.Windows.Forms.TableLayoutPanel()
        Me.lblKayitNo = New DevExpress.XtraEditors.LabelControl()
        Me.lblGirisSekli = New DevExpress.XtraEditors.LabelControl()
        Me.txtGirisSekli = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblGirisTarihi = New DevExpress.XtraEditors.LabelControl()
        Me.txtGirisTarihi = New DevExpress.XtraEditors.DateEdit()
        Me.lblCikisTarihi = New DevExpress.XtraEditors.LabelControl()
        Me.txtCikisTarihi = New DevExpress.XtraEditors.DateEdit()
        Me.grpKisi = New DevExpress.XtraEditors.GroupControl()
        Me.KisiDuzen = New System.Windows.Forms.TableLayoutPanel()
        Me.lblAdSoyad = New DevExpress.XtraEditors.LabelControl()
        Me.txtAdSoyad = New DevExpress.XtraEditors.TextEdit()
        Me.lblKimlikNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtKimlikNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblTelefon = New DevExpress.XtraEditors.LabelControl()
        Me.txtTelefon = New DevExpress.XtraEditors.TextEdit()
        Me.lblFirma = New DevExpress.XtraEditors.LabelControl()
        Me.txtFirma = New DevExpress.XtraEditors.TextEdit()
        Me.lblZiyaretPersonel = New DevExpress.XtraEditors.LabelControl()
        Me.txtZiyaretPersonel = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblDepartman = New DevExpress.XtraEditors.LabelControl()
        Me.txtDepartman = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblSebep = New DevExpress.XtraEditors.LabelControl()
        Me.txtSebep = New DevExpress.XtraEditors.TextEdit()
        Me.lblKartNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtKartNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblAciklama = New DevExpress.XtraEditors.LabelControl()
        Me.txtAciklama = New DevExpress.XtraEditors.MemoEdit()
        Me.grpArac = New DevExpress.XtraEditors.GroupControl()
        Me.AracDuzen = New System.Windows.Forms.TableLayoutPanel()
        Me.lblPlaka = New DevExpress.XtraEditors.LabelControl()
        Me.txtPlaka = New DevExpress.XtraEditors.TextEdit()
        Me.lblAracTuru = New DevExpress.XtraEditors.LabelControl()
        Me.txtAracTuru = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblMarkaModel = New DevExpress.XtraEditors.LabelControl()
        Me.txtMarkaModel = New DevExpress.XtraEditors.TextEdit()
        Me.lblRenk = New DevExpress.XtraEditors.LabelControl()
        Me.txtRenk = New DevExpress.XtraEditors.TextEdit()
        Me.lblDorsePlaka = New DevExpress.XtraEditors.LabelControl()
        Me.txtDorsePlaka = New DevExpress.XtraEditors.TextEdit()
        Me.SagDuzen = New System.Windows.Forms.TableLayoutPanel()
        Me.grpFiltre = New DevExpress.XtraEditors.GroupControl()
        Me.FiltreDuzen = New System.Windows.Forms.TableLayoutPanel()
        Me.lblFiltreDurum = New DevExpress.XtraEditors.LabelControl()
        Me.txtFiltreDurum = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkTarih = New DevExpress.XtraEditors.CheckEdit()
        Me.txtFiltreBaslangic = New DevExpress.XtraEditors.DateEdit()
        Me.txtFiltreBitis = New DevExpress.XtraEditors.DateEdit()
        Me.grpListe = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colMISID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDURUM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGIRISSEKLI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMISADSOYAD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMISFIRMA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMISPLAKA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colZIYARETEDILEN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDEPARTMAN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMISGIRTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMISCIKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colICERIDEDAKIKA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMISKARTNO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMISTELEFON = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMISKIMLIKNO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMISSEBEP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMISARACTURU = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMISMARKAMODEL = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMISRENK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMISDORSEPLAKA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMISACIKLAMA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOLUSTURAN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMISOLUSTURMATAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGUNCELLEYEN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMISGUNCELTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCIKISYAPAN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblDurum = New DevExpress.XtraEditors.LabelControl()
        Me.lblOzet = New DevExpress.XtraEditors.LabelControl()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AnaDuzen.SuspendLayout()
        CType(Me.SolPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SolPanel.SuspendLayout()
        Me.SolDuzen.SuspendLayout()
        CType(Me.grpKayit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpKayit.SuspendLayout()
        Me.KayitDuzen.SuspendLayout()
        CType(Me.txtGirisSekli.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGirisTarihi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGirisTarihi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCikisTarihi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCikisTarihi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpKisi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpKisi.SuspendLayout()
        Me.KisiDuzen.SuspendLayout()
        CType(Me.txtAdSoyad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKimlikNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelefon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZiyaretPersonel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDepartman.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSebep.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKartNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpArac, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpArac.SuspendLayout()
        Me.AracDuzen.SuspendLayout()
        CType(Me.txtPlaka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAracTuru.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMarkaModel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRenk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDorsePlaka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SagDuzen.SuspendLayout()
        CType(Me.grpFiltre, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFiltre.SuspendLayout()
        Me.FiltreDuzen.SuspendLayout()
        CType(Me.txtFiltreDurum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTarih.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFiltreBaslangic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFiltreBaslangic.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFiltreBitis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFiltreBitis.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpListe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpListe.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKaydet, Me.btnYeni, Me.btnCikis, Me.btnYenile, Me.btnDisaVer, Me.btnKapat})
        Me.BarManager1.MaxItemId = 6
        '
        'Bar1
        '
        Me.Bar1.BarName = "İşlemler"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnKaydet), New DevExpress.XtraBars.LinkPersistInfo(Me.btnYeni), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCikis), New DevExpress.XtraBars.LinkPersistInfo(Me.btnYenile), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDisaVer), New DevExpress.XtraBars.LinkPersistInfo(Me.btnKapat)})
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
        'btnCikis
        '
        Me.btnCikis.Caption = "Çıkış Yap"
        Me.btnCikis.Id = 2
        Me.btnCikis.ImageOptions.ImageUri.Uri = "Next;Size16x16"
        Me.btnCikis.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnCikis.Name = "btnCikis"
        Me.btnCikis.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnYenile
        '
        Me.btnYenile.Caption = "Yenile"
        Me.btnYenile.Id = 3
        Me.btnYenile.ImageOptions.Image = CType(resources.GetObject("btnYenile.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYenile.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnYenile.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnYenile.Name = "btnYenile"
        Me.btnYenile.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnDisaVer
        '
        Me.btnDisaVer.Caption = "Dışa Ver"
        Me.btnDisaVer.Id = 4
        Me.btnDisaVer.ImageOptions.Image = CType(resources.GetObject("btnDisaVer.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDisaVer.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnDisaVer.Name = "btnDisaVer"
        Me.btnDisaVer.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        Me.BarDockControlTop.Size = New System.Drawing.Size(1446, 28)
        '
        'BarDockControlBottom
        '
        Me.BarDockControlBottom.CausesValidation = False
        Me.BarDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControlBottom.Location = New System.Drawing.Point(0, 752)
        Me.BarDockControlBottom.Manager = Me.BarManager1
        Me.BarDockControlBottom.Size = New System.Drawing.Size(1446, 0)
        '
        'BarDockControlLeft
        '
        Me.BarDockControlLeft.CausesValidation = False
        Me.BarDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControlLeft.Location = New System.Drawing.Point(0, 28)
        Me.BarDockControlLeft.Manager = Me.BarManager1
        Me.BarDockControlLeft.Size = New System.Drawing.Size(0, 724)
        '
        'BarDockControlRight
        '
        Me.BarDockControlRight.CausesValidation = False
        Me.BarDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControlRight.Location = New System.Drawing.Point(1446, 28)
        Me.BarDockControlRight.Manager = Me.BarManager1
        Me.BarDockControlRight.Size = New System.Drawing.Size(0, 724)
        '
        'AnaDuzen
        '
        Me.AnaDuzen.ColumnCount = 2
        Me.AnaDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 470.0!))
        Me.AnaDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.AnaDuzen.Controls.Add(Me.SolPanel, 0, 0)
        Me.AnaDuzen.Controls.Add(Me.SagDuzen, 1, 0)
        Me.AnaDuzen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AnaDuzen.Location = New System.Drawing.Point(0, 28)
        Me.AnaDuzen.Name = "AnaDuzen"
        Me.AnaDuzen.Padding = New System.Windows.Forms.Padding(8)
        Me.AnaDuzen.RowCount = 1
        Me.AnaDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.AnaDuzen.Size = New System.Drawing.Size(1446, 724)
        Me.AnaDuzen.TabIndex = 0
        '
        'SolPanel
        '
        Me.SolPanel.Controls.Add(Me.SolDuzen)
        Me.SolPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SolPanel.Location = New System.Drawing.Point(11, 11)
        Me.SolPanel.Name = "SolPanel"
        Me.SolPanel.Size = New System.Drawing.Size(464, 702)
        Me.SolPanel.TabIndex = 0
        '
        'SolDuzen
        '
        Me.SolDuzen.ColumnCount = 1
        Me.SolDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.SolDuzen.Controls.Add(Me.grpKayit, 0, 0)
        Me.SolDuzen.Controls.Add(Me.grpKisi, 0, 1)
        Me.SolDuzen.Controls.Add(Me.grpArac, 0, 2)
        Me.SolDuzen.Dock = System.Windows.Forms.DockStyle.Top
        Me.SolDuzen.Location = New System.Drawing.Point(0, 0)
        Me.SolDuzen.Name = "SolDuzen"
        Me.SolDuzen.RowCount = 3
        Me.SolDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 158.0!))
        Me.SolDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 346.0!))
        Me.SolDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 198.0!))
        Me.SolDuzen.Size = New System.Drawing.Size(464, 702)
        Me.SolDuzen.TabIndex = 0
        '
        'grpKayit
        '
        Me.grpKayit.Controls.Add(Me.KayitDuzen)
        Me.grpKayit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpKayit.Location = New System.Drawing.Point(3, 3)
        Me.grpKayit.Name = "grpKayit"
        Me.grpKayit.Padding = New System.Windows.Forms.Padding(6, 2, 6, 4)
        Me.grpKayit.Size = New System.Drawing.Size(458, 152)
        Me.grpKayit.TabIndex = 0
        Me.grpKayit.Text = "Giriş / Çıkış Bilgileri"
        '
        'KayitDuzen
        '
        Me.KayitDuzen.ColumnCount = 2
        Me.KayitDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 112.0!))
        Me.KayitDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.KayitDuzen.Controls.Add(Me.lblKayitNo, 0, 0)
        Me.KayitDuzen.Controls.Add(Me.lblGirisSekli, 0, 1)
        Me.KayitDuzen.Controls.Add(Me.txtGirisSekli, 1, 1)
        Me.KayitDuzen.Controls.Add(Me.lblGirisTarihi, 0, 2)
        Me.KayitDuzen.Controls.Add(Me.txtGirisTarihi, 1, 2)
        Me.KayitDuzen.Controls.Add(Me.lblCikisTarihi, 0, 3)
        Me.KayitDuzen.Controls.Add(Me.txtCikisTarihi, 1, 3)
        Me.KayitDuzen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KayitDuzen.Location = New System.Drawing.Point(8, 25)
        Me.KayitDuzen.Name = "KayitDuzen"
        Me.KayitDuzen.RowCount = 4
        Me.KayitDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.KayitDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.KayitDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.KayitDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.KayitDuzen.Size = New System.Drawing.Size(442, 121)
        Me.KayitDuzen.TabIndex = 0
        '
        'lblKayitNo
        '
        Me.lblKayitNo.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblKayitNo.Appearance.Options.UseFont = True
        Me.lblKayitNo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.KayitDuzen.SetColumnSpan(Me.lblKayitNo, 2)
        Me.lblKayitNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblKayitNo.Location = New System.Drawing.Point(4, 4)
        Me.lblKayitNo.Margin = New System.Windows.Forms.Padding(4)
        Me.lblKayitNo.Name = "lblKayitNo"
        Me.lblKayitNo.Size = New System.Drawing.Size(434, 20)
        Me.lblKayitNo.TabIndex = 0
        Me.lblKayitNo.Text = "Kayıt No: Yeni Kayıt"
        '
        'lblGirisSekli
        '
        Me.lblGirisSekli.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblGirisSekli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGirisSekli.Location = New System.Drawing.Point(4, 32)
        Me.lblGirisSekli.Margin = New System.Windows.Forms.Padding(4)
        Me.lblGirisSekli.Name = "lblGirisSekli"
        Me.lblGirisSekli.Size = New System.Drawing.Size(104, 22)
        Me.lblGirisSekli.TabIndex = 1
        Me.lblGirisSekli.Text = "Giriş Şekli"
        '
        'txtGirisSekli
        '
        Me.txtGirisSekli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtGirisSekli.Location = New System.Drawing.Point(116, 34)
        Me.txtGirisSekli.Margin = New System.Windows.Forms.Padding(4, 6, 12, 6)
        Me.txtGirisSekli.MenuManager = Me.BarManager1
        Me.txtGirisSekli.Name = "txtGirisSekli"
        Me.txtGirisSekli.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtGirisSekli.Properties.Items.AddRange(New Object() {"Yaya", "Araçlı"})
        Me.txtGirisSekli.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtGirisSekli.Size = New System.Drawing.Size(314, 20)
        Me.txtGirisSekli.TabIndex = 1
        '
        'lblGirisTarihi
        '
        Me.lblGirisTarihi.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblGirisTarihi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGirisTarihi.Location = New System.Drawing.Point(4, 62)
        Me.lblGirisTarihi.Margin = New System.Windows.Forms.Padding(4)
        Me.lblGirisTarihi.Name = "lblGirisTarihi"
        Me.lblGirisTarihi.Size = New System.Drawing.Size(104, 22)
        Me.lblGirisTarihi.TabIndex = 2
        Me.lblGirisTarihi.Text = "Giriş Tarihi"
        '
        'txtGirisTarihi
        '
        Me.txtGirisTarihi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtGirisTarihi.EditValue = New Date(2026, 11, 5, 0, 0, 0, 0)
        Me.txtGirisTarihi.Location = New System.Drawing.Point(116, 64)
        Me.txtGirisTarihi.Margin = New System.Windows.Forms.Padding(4, 6, 12, 6)
        Me.txtGirisTarihi.MenuManager = Me.BarManager1
        Me.txtGirisTarihi.Name = "txtGirisTarihi"
        Me.txtGirisTarihi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtGirisTarihi.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtGirisTarihi.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtGirisTarihi.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.txtGirisTarihi.Properties.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.txtGirisTarihi.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtGirisTarihi.Properties.EditFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.txtGirisTarihi.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtGirisTarihi.Properties.Mask.EditMask = "dd.MM.yyyy HH:mm"
        Me.txtGirisTarihi.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtGirisTarihi.Size = New System.Drawing.Size(314, 20)
        Me.txtGirisTarihi.TabIndex = 2
        '
        'lblCikisTarihi
        '
        Me.lblCikisTarihi.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCikisTarihi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCikisTarihi.Location = New System.Drawing.Point(4, 92)
        Me.lblCikisTarihi.Margin = New System.Windows.Forms.Padding(4)
        Me.lblCikisTarihi.Name = "lblCikisTarihi"
        Me.lblCikisTarihi.Size = New System.Drawing.Size(104, 25)
        Me.lblCikisTarihi.TabIndex = 3
        Me.lblCikisTarihi.Text = "Çıkış Tarihi"
        '
        'txtCikisTarihi
        '
        Me.txtCikisTarihi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCikisTarihi.EditValue = New Date(2026, 11, 5, 0, 0, 0, 0)
        Me.txtCikisTarihi.Location = New System.Drawing.Point(116, 94)
        Me.txtCikisTarihi.Margin = New System.Windows.Forms.Padding(4, 6, 12, 6)
        Me.txtCikisTarihi.MenuManager = Me.BarManager1
        Me.txtCikisTarihi.Name = "txtCikisTarihi"
        Me.txtCikisTarihi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtCikisTarihi.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCikisTarihi.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtCikisTarihi.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.txtCikisTarihi.Properties.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.txtCikisTarihi.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtCikisTarihi.Properties.EditFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.txtCikisTarihi.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtCikisTarihi.Properties.Mask.EditMask = "dd.MM.yyyy HH:mm"
        Me.txtCikisTarihi.Properties.ReadOnly = True
        Me.txtCikisTarihi.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCikisTarihi.Size = New System.Drawing.Size(314, 20)
        Me.txtCikisTarihi.TabIndex = 3
        '
        'grpKisi
        '
        Me.grpKisi.Controls.Add(Me.KisiDuzen)
        Me.grpKisi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpKisi.Location = New System.Drawing.Point(3, 161)
        Me.grpKisi.Name = "grpKisi"
        Me.grpKisi.Padding = New System.Windows.Forms.Padding(6, 2, 6, 4)
        Me.grpKisi.Size = New System.Drawing.Size(458, 340)
        Me.grpKisi.TabIndex = 1
        Me.grpKisi.Text = "Misafir Bilgileri"
        '
        'KisiDuzen
        '
        Me.KisiDuzen.ColumnCount = 2
        Me.KisiDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 112.0!))
        Me.KisiDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.KisiDuzen.Controls.Add(Me.lblAdSoyad, 0, 0)
        Me.KisiDuzen.Controls.Add(Me.txtAdSoyad, 1, 0)
        Me.KisiDuzen.Controls.Add(Me.lblKimlikNo, 0, 1)
        Me.KisiDuzen.Controls.Add(Me.txtKimlikNo, 1, 1)
        Me.KisiDuzen.Controls.Add(Me.lblTelefon, 0, 2)
        Me.KisiDuzen.Controls.Add(Me.txtTelefon, 1, 2)
        Me.KisiDuzen.Controls.Add(Me.lblFirma, 0, 3)
        Me.KisiDuzen.Controls.Add(Me.txtFirma, 1, 3)
        Me.KisiDuzen.Controls.Add(Me.lblZiyaretPersonel, 0, 4)
        Me.KisiDuzen.Controls.Add(Me.txtZiyaretPersonel, 1, 4)
        Me.KisiDuzen.Controls.Add(Me.lblDepartman, 0, 5)
        Me.KisiDuzen.Controls.Add(Me.txtDepartman, 1, 5)
        Me.KisiDuzen.Controls.Add(Me.lblSebep, 0, 6)
        Me.KisiDuzen.Controls.Add(Me.txtSebep, 1, 6)
        Me.KisiDuzen.Controls.Add(Me.lblKartNo, 0, 7)
        Me.KisiDuzen.Controls.Add(Me.txtKartNo, 1, 7)
        Me.KisiDuzen.Controls.Add(Me.lblAciklama, 0, 8)
        Me.KisiDuzen.Controls.Add(Me.txtAciklama, 1, 8)
        Me.KisiDuzen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KisiDuzen.Location = New System.Drawing.Point(8, 25)
        Me.KisiDuzen.Name = "KisiDuzen"
        Me.KisiDuzen.RowCount = 9
        Me.KisiDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.KisiDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.KisiDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.KisiDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.KisiDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.KisiDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.KisiDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.KisiDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.KisiDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 58.0!))
        Me.KisiDuzen.Size = New System.Drawing.Size(442, 309)
        Me.KisiDuzen.TabIndex = 0
        '
        'lblAdSoyad
        '
        Me.lblAdSoyad.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAdSoyad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAdSoyad.Location = New System.Drawing.Point(4, 4)
        Me.lblAdSoyad.Margin = New System.Windows.Forms.Padding(4)
        Me.lblAdSoyad.Name = "lblAdSoyad"
        Me.lblAdSoyad.Size = New System.Drawing.Size(104, 22)
        Me.lblAdSoyad.TabIndex = 0
        Me.lblAdSoyad.Text = "Adı Soyadı *"
        '
        'txtAdSoyad
        '
        Me.txtAdSoyad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAdSoyad.Location = New System.Drawing.Point(116, 6)
        Me.txtAdSoyad.Margin = New System.Windows.Forms.Padding(4, 6, 12, 6)
        Me.txtAdSoyad.MenuManager = Me.BarManager1
        Me.txtAdSoyad.Name = "txtAdSoyad"
        Me.txtAdSoyad.Properties.MaxLength = 150
        Me.txtAdSoyad.Size = New System.Drawing.Size(314, 20)
        Me.txtAdSoyad.TabIndex = 0
        '
        'lblKimlikNo
        '
        Me.lblKimlikNo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblKimlikNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblKimlikNo.Location = New System.Drawing.Point(4, 34)
        Me.lblKimlikNo.Margin = New System.Windows.Forms.Padding(4)
        Me.lblKimlikNo.Name = "lblKimlikNo"
        Me.lblKimlikNo.Size = New System.Drawing.Size(104, 22)
        Me.lblKimlikNo.TabIndex = 1
        Me.lblKimlikNo.Text = "Kimlik / Pasaport"
        '
        'txtKimlikNo
        '
        Me.txtKimlikNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtKimlikNo.Location = New System.Drawing.Point(116, 36)
        Me.txtKimlikNo.Margin = New System.Windows.Forms.Padding(4, 6, 12, 6)
        Me.txtKimlikNo.MenuManager = Me.BarManager1
        Me.txtKimlikNo.Name = "txtKimlikNo"
        Me.txtKimlikNo.Properties.MaxLength = 50
        Me.txtKimlikNo.Size = New System.Drawing.Size(314, 20)
        Me.txtKimlikNo.TabIndex = 1
        '
        'lblTelefon
        '
        Me.lblTelefon.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTelefon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTelefon.Location = New System.Drawing.Point(4, 64)
        Me.lblTelefon.Margin = New System.Windows.Forms.Padding(4)
        Me.lblTelefon.Name = "lblTelefon"
        Me.lblTelefon.Size = New System.Drawing.Size(104, 22)
        Me.lblTelefon.TabIndex = 2
        Me.lblTelefon.Text = "Telefon"
        '
        'txtTelefon
        '
        Me.txtTelefon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTelefon.Location = New System.Drawing.Point(116, 66)
        Me.txtTelefon.Margin = New System.Windows.Forms.Padding(4, 6, 12, 6)
        Me.txtTelefon.MenuManager = Me.BarManager1
        Me.txtTelefon.Name = "txtTelefon"
        Me.txtTelefon.Properties.MaxLength = 40
        Me.txtTelefon.Size = New System.Drawing.Size(314, 20)
        Me.txtTelefon.TabIndex = 2
        '
        'lblFirma
        '
        Me.lblFirma.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblFirma.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFirma.Location = New System.Drawing.Point(4, 94)
        Me.lblFirma.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFirma.Name = "lblFirma"
        Me.lblFirma.Size = New System.Drawing.Size(104, 22)
        Me.lblFirma.TabIndex = 3
        Me.lblFirma.Text = "Firma"
        '
        'txtFirma
        '
        Me.txtFirma.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFirma.Location = New System.Drawing.Point(116, 96)
        Me.txtFirma.Margin = New System.Windows.Forms.Padding(4, 6, 12, 6)
        Me.txtFirma.MenuManager = Me.BarManager1
        Me.txtFirma.Name = "txtFirma"
        Me.txtFirma.Properties.MaxLength = 150
        Me.txtFirma.Size = New System.Drawing.Size(314, 20)
        Me.txtFirma.TabIndex = 3
        '
        'lblZiyaretPersonel
        '
        Me.lblZiyaretPersonel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblZiyaretPersonel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblZiyaretPersonel.Location = New System.Drawing.Point(4, 124)
        Me.lblZiyaretPersonel.Margin = New System.Windows.Forms.Padding(4)
        Me.lblZiyaretPersonel.Name = "lblZiyaretPersonel"
        Me.lblZiyaretPersonel.Size = New System.Drawing.Size(104, 22)
        Me.lblZiyaretPersonel.TabIndex = 4
        Me.lblZiyaretPersonel.Text = "Ziyaret Edilen"
        '
        'txtZiyaretPersonel
        '
        Me.txtZiyaretPersonel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtZiyaretPersonel.Location = New System.Drawing.Point(116, 126)
        Me.txtZiyaretPersonel.Margin = New System.Windows.Forms.Padding(4, 6, 12, 6)
        Me.txtZiyaretPersonel.MenuManager = Me.BarManager1
        Me.txtZiyaretPersonel.Name = "txtZiyaretPersonel"
        Me.txtZiyaretPersonel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtZiyaretPersonel.Properties.NullText = ""
        Me.txtZiyaretPersonel.Size = New System.Drawing.Size(314, 20)
        Me.txtZiyaretPersonel.TabIndex = 4
        '
        'lblDepartman
        '
        Me.lblDepartman.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDepartman.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDepartman.Location = New System.Drawing.Point(4, 154)
        Me.lblDepartman.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDepartman.Name = "lblDepartman"
        Me.lblDepartman.Size = New System.Drawing.Size(104, 22)
        Me.lblDepartman.TabIndex = 5
        Me.lblDepartman.Text = "Departman"
        '
        'txtDepartman
        '
        Me.txtDepartman.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDepartman.Location = New System.Drawing.Point(116, 156)
        Me.txtDepartman.Margin = New System.Windows.Forms.Padding(4, 6, 12, 6)
        Me.txtDepartman.MenuManager = Me.BarManager1
        Me.txtDepartman.Name = "txtDepartman"
        Me.txtDepartman.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDepartman.Properties.NullText = ""
        Me.txtDepartman.Size = New System.Drawing.Size(314, 20)
        Me.txtDepartman.TabIndex = 5
        '
        'lblSebep
        '
        Me.lblSebep.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSebep.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSebep.Location = New System.Drawing.Point(4, 184)
        Me.lblSebep.Margin = New System.Windows.Forms.Padding(4)
        Me.lblSebep.Name = "lblSebep"
        Me.lblSebep.Size = New System.Drawing.Size(104, 22)
        Me.lblSebep.TabIndex = 6
        Me.lblSebep.Text = "Ziyaret Nedeni *"
        '
        'txtSebep
        '
        Me.txtSebep.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSebep.Location = New System.Drawing.Point(116, 186)
        Me.txtSebep.Margin = New System.Windows.Forms.Padding(4, 6, 12, 6)
        Me.txtSebep.MenuManager = Me.BarManager1
        Me.txtSebep.Name = "txtSebep"
        Me.txtSebep.Properties.MaxLength = 200
        Me.txtSebep.Size = New System.Drawing.Size(314, 20)
        Me.txtSebep.TabIndex = 6
        '
        'lblKartNo
        '
        Me.lblKartNo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblKartNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblKartNo.Location = New System.Drawing.Point(4, 214)
        Me.lblKartNo.Margin = New System.Windows.Forms.Padding(4)
        Me.lblKartNo.Name = "lblKartNo"
        Me.lblKartNo.Size = New System.Drawing.Size(104, 22)
        Me.lblKartNo.TabIndex = 7
        Me.lblKartNo.Text = "Ziyaretçi Kart No"
        '
        'txtKartNo
        '
        Me.txtKartNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtKartNo.Location = New System.Drawing.Point(116, 216)
        Me.txtKartNo.Margin = New System.Windows.Forms.Padding(4, 6, 12, 6)
        Me.txtKartNo.MenuManager = Me.BarManager1
        Me.txtKartNo.Name = "txtKartNo"
        Me.txtKartNo.Properties.MaxLength = 30
        Me.txtKartNo.Size = New System.Drawing.Size(314, 20)
        Me.txtKartNo.TabIndex = 7
        '
        'lblAciklama
        '
        Me.lblAciklama.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAciklama.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAciklama.Location = New System.Drawing.Point(4, 244)
        Me.lblAciklama.Margin = New System.Windows.Forms.Padding(4)
        Me.lblAciklama.Name = "lblAciklama"
        Me.lblAciklama.Size = New System.Drawing.Size(104, 61)
        Me.lblAciklama.TabIndex = 8
        Me.lblAciklama.Text = "Açıklama"
        '
        'txtAciklama
        '
        Me.txtAciklama.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAciklama.Location = New System.Drawing.Point(116, 244)
        Me.txtAciklama.Margin = New System.Windows.Forms.Padding(4, 4, 12, 4)
        Me.txtAciklama.MenuManager = Me.BarManager1
        Me.txtAciklama.Name = "txtAciklama"
        Me.txtAciklama.Properties.MaxLength = 500
        Me.txtAciklama.Size = New System.Drawing.Size(314, 61)
        Me.txtAciklama.TabIndex = 8
        '
        'grpArac
        '
        Me.grpArac.Controls.Add(Me.AracDuzen)
        Me.grpArac.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpArac.Location = New System.Drawing.Point(3, 507)
        Me.grpArac.Name = "grpArac"
        Me.grpArac.Padding = New System.Windows.Forms.Padding(6, 2, 6, 4)
        Me.grpArac.Size = New System.Drawing.Size(458, 192)
        Me.grpArac.TabIndex = 2
        Me.grpArac.Text = "Araç Bilgileri"
        '
        'AracDuzen
        '
        Me.AracDuzen.ColumnCount = 2
        Me.AracDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 112.0!))
        Me.AracDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.AracDuzen.Controls.Add(Me.lblPlaka, 0, 0)
        Me.AracDuzen.Controls.Add(Me.txtPlaka, 1, 0)
        Me.AracDuzen.Controls.Add(Me.lblAracTuru, 0, 1)
        Me.AracDuzen.Controls.Add(Me.txtAracTuru, 1, 1)
        Me.AracDuzen.Controls.Add(Me.lblMarkaModel, 0, 2)
        Me.AracDuzen.Controls.Add(Me.txtMarkaModel, 1, 2)
        Me.AracDuzen.Controls.Add(Me.lblRenk, 0, 3)
        Me.AracDuzen.Controls.Add(Me.txtRenk, 1, 3)
        Me.AracDuzen.Controls.Add(Me.lblDorsePlaka, 0, 4)
        Me.AracDuzen.Controls.Add(Me.txtDorsePlaka, 1, 4)
        Me.AracDuzen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AracDuzen.Location = New System.Drawing.Point(8, 25)
        Me.AracDuzen.Name = "AracDuzen"
        Me.AracDuzen.RowCount = 5
        Me.AracDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.AracDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.AracDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.AracDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.AracDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.AracDuzen.Size = New System.Drawing.Size(442, 161)
        Me.AracDuzen.TabIndex = 0
        '
        'lblPlaka
        '
        Me.lblPlaka.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblPlaka.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPlaka.Location = New System.Drawing.Point(4, 4)
        Me.lblPlaka.Margin = New System.Windows.Forms.Padding(4)
        Me.lblPlaka.Name = "lblPlaka"
        Me.lblPlaka.Size = New System.Drawing.Size(104, 22)
        Me.lblPlaka.TabIndex = 0
        Me.lblPlaka.Text = "Plaka *"
        '
        'txtPlaka
        '
        Me.txtPlaka.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPlaka.Location = New System.Drawing.Point(116, 6)
        Me.txtPlaka.Margin = New System.Windows.Forms.Padding(4, 6, 12, 6)
        Me.txtPlaka.MenuManager = Me.BarManager1
        Me.txtPlaka.Name = "txtPlaka"
        Me.txtPlaka.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPlaka.Properties.MaxLength = 20
        Me.txtPlaka.Size = New System.Drawing.Size(314, 20)
        Me.txtPlaka.TabIndex = 0
        '
        'lblAracTuru
        '
        Me.lblAracTuru.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAracTuru.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAracTuru.Location = New System.Drawing.Point(4, 34)
        Me.lblAracTuru.Margin = New System.Windows.Forms.Padding(4)
        Me.lblAracTuru.Name = "lblAracTuru"
        Me.lblAracTuru.Size = New System.Drawing.Size(104, 22)
        Me.lblAracTuru.TabIndex = 1
        Me.lblAracTuru.Text = "Araç Türü"
        '
        'txtAracTuru
        '
        Me.txtAracTuru.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAracTuru.Location = New System.Drawing.Point(116, 36)
        Me.txtAracTuru.Margin = New System.Windows.Forms.Padding(4, 6, 12, 6)
        Me.txtAracTuru.MenuManager = Me.BarManager1
        Me.txtAracTuru.Name = "txtAracTuru"
        Me.txtAracTuru.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtAracTuru.Properties.Items.AddRange(New Object() {"Otomobil", "Hafif Ticari", "Kamyon", "Tır", "Motosiklet", "Otobüs", "Diğer"})
        Me.txtAracTuru.Properties.MaxLength = 40
        Me.txtAracTuru.Size = New System.Drawing.Size(314, 20)
        Me.txtAracTuru.TabIndex = 1
        '
        'lblMarkaModel
        '
        Me.lblMarkaModel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblMarkaModel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMarkaModel.Location = New System.Drawing.Point(4, 64)
        Me.lblMarkaModel.Margin = New System.Windows.Forms.Padding(4)
        Me.lblMarkaModel.Name = "lblMarkaModel"
        Me.lblMarkaModel.Size = New System.Drawing.Size(104, 22)
        Me.lblMarkaModel.TabIndex = 2
        Me.lblMarkaModel.Text = "Marka / Model"
        '
        'txtMarkaModel
        '
        Me.txtMarkaModel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMarkaModel.Location = New System.Drawing.Point(116, 66)
        Me.txtMarkaModel.Margin = New System.Windows.Forms.Padding(4, 6, 12, 6)
        Me.txtMarkaModel.MenuManager = Me.BarManager1
        Me.txtMarkaModel.Name = "txtMarkaModel"
        Me.txtMarkaModel.Properties.MaxLength = 100
        Me.txtMarkaModel.Size = New System.Drawing.Size(314, 20)
        Me.txtMarkaModel.TabIndex = 2
        '
        'lblRenk
        '
        Me.lblRenk.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRenk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRenk.Location = New System.Drawing.Point(4, 94)
        Me.lblRenk.Margin = New System.Windows.Forms.Padding(4)
        Me.lblRenk.Name = "lblRenk"
        Me.lblRenk.Size = New System.Drawing.Size(104, 22)
        Me.lblRenk.TabIndex = 3
        Me.lblRenk.Text = "Renk"
        '
        'txtRenk
        '
        Me.txtRenk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRenk.Location = New System.Drawing.Point(116, 96)
        Me.txtRenk.Margin = New System.Windows.Forms.Padding(4, 6, 12, 6)
        Me.txtRenk.MenuManager = Me.BarManager1
        Me.txtRenk.Name = "txtRenk"
        Me.txtRenk.Properties.MaxLength = 30
        Me.txtRenk.Size = New System.Drawing.Size(314, 20)
        Me.txtRenk.TabIndex = 3
        '
        'lblDorsePlaka
        '
        Me.lblDorsePlaka.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDorsePlaka.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDorsePlaka.Location = New System.Drawing.Point(4, 124)
        Me.lblDorsePlaka.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDorsePlaka.Name = "lblDorsePlaka"
        Me.lblDorsePlaka.Size = New System.Drawing.Size(104, 33)
        Me.lblDorsePlaka.TabIndex = 4
        Me.lblDorsePlaka.Text = "Dorse Plakası"
        '
        'txtDorsePlaka
        '
        Me.txtDorsePlaka.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDorsePlaka.Location = New System.Drawing.Point(116, 126)
        Me.txtDorsePlaka.Margin = New System.Windows.Forms.Padding(4, 6, 12, 6)
        Me.txtDorsePlaka.MenuManager = Me.BarManager1
        Me.txtDorsePlaka.Name = "txtDorsePlaka"
        Me.txtDorsePlaka.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDorsePlaka.Properties.MaxLength = 20
        Me.txtDorsePlaka.Size = New System.Drawing.Size(314, 20)
        Me.txtDorsePlaka.TabIndex = 4
        '
        'SagDuzen
        '
        Me.SagDuzen.ColumnCount = 1
        Me.SagDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.SagDuzen.Controls.Add(Me.grpFiltre, 0, 0)
        Me.SagDuzen.Controls.Add(Me.grpListe, 0, 2)
        Me.SagDuzen.Controls.Add(Me.lblDurum, 0, 1)
        Me.SagDuzen.Controls.Add(Me.lblOzet, 0, 3)
        Me.SagDuzen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SagDuzen.Location = New System.Drawing.Point(481, 11)
        Me.SagDuzen.Name = "SagDuzen"
        Me.SagDuzen.RowCount = 4
        Me.SagDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 76.0!))
        Me.SagDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.SagDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.SagDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.SagDuzen.Size = New System.Drawing.Size(954, 702)
        Me.SagDuzen.TabIndex = 1
        '
        'grpFiltre
        '
        Me.grpFiltre.Controls.Add(Me.FiltreDuzen)
        Me.grpFiltre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpFiltre.Location = New System.Drawing.Point(3, 3)
        Me.grpFiltre.Name = "grpFiltre"
        Me.grpFiltre.Padding = New System.Windows.Forms.Padding(6, 2, 6, 4)
        Me.grpFiltre.Size = New System.Drawing.Size(948, 70)
        Me.grpFiltre.TabIndex = 0
        Me.grpFiltre.Text = "Liste Filtresi"
        '
        'FiltreDuzen
        '
        Me.FiltreDuzen.ColumnCount = 6
        Me.FiltreDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 46.0!))
        Me.FiltreDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.FiltreDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.FiltreDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.FiltreDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.FiltreDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.FiltreDuzen.Controls.Add(Me.lblFiltreDurum, 0, 0)
        Me.FiltreDuzen.Controls.Add(Me.txtFiltreDurum, 1, 0)
        Me.FiltreDuzen.Controls.Add(Me.chkTarih, 2, 0)
        Me.FiltreDuzen.Controls.Add(Me.txtFiltreBaslangic, 3, 0)
        Me.FiltreDuzen.Controls.Add(Me.txtFiltreBitis, 4, 0)
        Me.FiltreDuzen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FiltreDuzen.Location = New System.Drawing.Point(8, 25)
        Me.FiltreDuzen.Name = "FiltreDuzen"
        Me.FiltreDuzen.RowCount = 1
        Me.FiltreDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.FiltreDuzen.Size = New System.Drawing.Size(932, 39)
        Me.FiltreDuzen.TabIndex = 0
        '
        'lblFiltreDurum
        '
        Me.lblFiltreDurum.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblFiltreDurum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFiltreDurum.Location = New System.Drawing.Point(4, 4)
        Me.lblFiltreDurum.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFiltreDurum.Name = "lblFiltreDurum"
        Me.lblFiltreDurum.Size = New System.Drawing.Size(38, 31)
        Me.lblFiltreDurum.TabIndex = 0
        Me.lblFiltreDurum.Text = "Durum"
        '
        'txtFiltreDurum
        '
        Me.txtFiltreDurum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFiltreDurum.EditValue = "İçeridekiler"
        Me.txtFiltreDurum.Location = New System.Drawing.Point(50, 6)
        Me.txtFiltreDurum.Margin = New System.Windows.Forms.Padding(4, 6, 12, 6)
        Me.txtFiltreDurum.MenuManager = Me.BarManager1
        Me.txtFiltreDurum.Name = "txtFiltreDurum"
        Me.txtFiltreDurum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtFiltreDurum.Properties.Items.AddRange(New Object() {"İçeridekiler", "Çıkış Yapanlar", "Tümü"})
        Me.txtFiltreDurum.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtFiltreDurum.Size = New System.Drawing.Size(124, 20)
        Me.txtFiltreDurum.TabIndex = 1
        '
        'chkTarih
        '
        Me.chkTarih.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkTarih.Location = New System.Drawing.Point(189, 3)
        Me.chkTarih.MenuManager = Me.BarManager1
        Me.chkTarih.Name = "chkTarih"
        Me.chkTarih.Properties.Caption = "Giriş tarihine göre süz"
        Me.chkTarih.Size = New System.Drawing.Size(174, 33)
        Me.chkTarih.TabIndex = 2
        '
        'txtFiltreBaslangic
        '
        Me.txtFiltreBaslangic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFiltreBaslangic.EditValue = New Date(2026, 11, 5, 0, 0, 0, 0)
        Me.txtFiltreBaslangic.Enabled = False
        Me.txtFiltreBaslangic.Location = New System.Drawing.Point(370, 6)
        Me.txtFiltreBaslangic.Margin = New System.Windows.Forms.Padding(4, 6, 12, 6)
        Me.txtFiltreBaslangic.MenuManager = Me.BarManager1
        Me.txtFiltreBaslangic.Name = "txtFiltreBaslangic"
        Me.txtFiltreBaslangic.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtFiltreBaslangic.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtFiltreBaslangic.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtFiltreBaslangic.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.txtFiltreBaslangic.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.txtFiltreBaslangic.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtFiltreBaslangic.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.txtFiltreBaslangic.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtFiltreBaslangic.Properties.Mask.EditMask = "dd.MM.yyyy"
        Me.txtFiltreBaslangic.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtFiltreBaslangic.Size = New System.Drawing.Size(109, 20)
        Me.txtFiltreBaslangic.TabIndex = 3
        '
        'txtFiltreBitis
        '
        Me.txtFiltreBitis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFiltreBitis.EditValue = New Date(2026, 11, 5, 0, 0, 0, 0)
        Me.txtFiltreBitis.Enabled = False
        Me.txtFiltreBitis.Location = New System.Drawing.Point(495, 6)
        Me.txtFiltreBitis.Margin = New System.Windows.Forms.Padding(4, 6, 12, 6)
        Me.txtFiltreBitis.MenuManager = Me.BarManager1
        Me.txtFiltreBitis.Name = "txtFiltreBitis"
        Me.txtFiltreBitis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtFiltreBitis.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtFiltreBitis.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtFiltreBitis.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.txtFiltreBitis.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.txtFiltreBitis.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtFiltreBitis.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.txtFiltreBitis.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtFiltreBitis.Properties.Mask.EditMask = "dd.MM.yyyy"
        Me.txtFiltreBitis.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtFiltreBitis.Size = New System.Drawing.Size(109, 20)
        Me.txtFiltreBitis.TabIndex = 4
        '
        'grpListe
        '
        Me.grpListe.Controls.Add(Me.GridControl1)
        Me.grpListe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpListe.Location = New System.Drawing.Point(3, 115)
        Me.grpListe.Name = "grpListe"
        Me.grpListe.Padding = New System.Windows.Forms.Padding(6, 2, 6, 4)
        Me.grpListe.Size = New System.Drawing.Size(948, 558)
        Me.grpListe.TabIndex = 1
        Me.grpListe.Text = "Misafir ve Araç Listesi"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(8, 25)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.MenuManager = Me.BarManager1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(932, 527)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colMISID, Me.colDURUM, Me.colGIRISSEKLI, Me.colMISADSOYAD, Me.colMISFIRMA, Me.colMISPLAKA, Me.colZIYARETEDILEN, Me.colDEPARTMAN, Me.colMISGIRTAR, Me.colMISCIKTAR, Me.colICERIDEDAKIKA, Me.colMISKARTNO, Me.colMISTELEFON, Me.colMISKIMLIKNO, Me.colMISSEBEP, Me.colMISARACTURU, Me.colMISMARKAMODEL, Me.colMISRENK, Me.colMISDORSEPLAKA, Me.colMISACIKLAMA, Me.colOLUSTURAN, Me.colMISOLUSTURMATAR, Me.colGUNCELLEYEN, Me.colMISGUNCELTAR, Me.colCIKISYAPAN})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.IndicatorWidth = 36
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.RowHeight = 25
        '
        'colMISID
        '
        Me.colMISID.Caption = "Kayıt No"
        Me.colMISID.FieldName = "MISID"
        Me.colMISID.Name = "colMISID"
        Me.colMISID.Visible = True
        Me.colMISID.VisibleIndex = 1
        Me.colMISID.Width = 65
        '
        'colDURUM
        '
        Me.colDURUM.Caption = "Durum"
        Me.colDURUM.FieldName = "DURUM"
        Me.colDURUM.Name = "colDURUM"
        Me.colDURUM.Visible = True
        Me.colDURUM.VisibleIndex = 2
        Me.colDURUM.Width = 95
        '
        'colGIRISSEKLI
        '
        Me.colGIRISSEKLI.Caption = "Giriş Şekli"
        Me.colGIRISSEKLI.FieldName = "GIRISSEKLI"
        Me.colGIRISSEKLI.Name = "colGIRISSEKLI"
        Me.colGIRISSEKLI.Visible = True
        Me.colGIRISSEKLI.VisibleIndex = 3
        Me.colGIRISSEKLI.Width = 85
        '
        'colMISADSOYAD
        '
        Me.colMISADSOYAD.Caption = "Adı Soyadı"
        Me.colMISADSOYAD.FieldName = "MISADSOYAD"
        Me.colMISADSOYAD.Name = "colMISADSOYAD"
        Me.colMISADSOYAD.Visible = True
        Me.colMISADSOYAD.VisibleIndex = 4
        Me.colMISADSOYAD.Width = 160
        '
        'colMISFIRMA
        '
        Me.colMISFIRMA.Caption = "Firma"
        Me.colMISFIRMA.FieldName = "MISFIRMA"
        Me.colMISFIRMA.Name = "colMISFIRMA"
        Me.colMISFIRMA.Visible = True
        Me.colMISFIRMA.VisibleIndex = 5
        Me.colMISFIRMA.Width = 140
        '
        'colMISPLAKA
        '
        Me.colMISPLAKA.Caption = "Plaka"
        Me.colMISPLAKA.FieldName = "MISPLAKA"
        Me.colMISPLAKA.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.colMISPLAKA.Name = "colMISPLAKA"
        Me.colMISPLAKA.Visible = True
        Me.colMISPLAKA.VisibleIndex = 0
        Me.colMISPLAKA.Width = 110
        '
        'colZIYARETEDILEN
        '
        Me.colZIYARETEDILEN.Caption = "Ziyaret Edilen"
        Me.colZIYARETEDILEN.FieldName = "ZIYARETEDILEN"
        Me.colZIYARETEDILEN.Name = "colZIYARETEDILEN"
        Me.colZIYARETEDILEN.Visible = True
        Me.colZIYARETEDILEN.VisibleIndex = 6
        Me.colZIYARETEDILEN.Width = 150
        '
        'colDEPARTMAN
        '
        Me.colDEPARTMAN.Caption = "Departman"
        Me.colDEPARTMAN.FieldName = "DEPARTMAN"
        Me.colDEPARTMAN.Name = "colDEPARTMAN"
        Me.colDEPARTMAN.Visible = True
        Me.colDEPARTMAN.VisibleIndex = 7
        Me.colDEPARTMAN.Width = 120
        '
        'colMISGIRTAR
        '
        Me.colMISGIRTAR.Caption = "Giriş Tarihi"
        Me.colMISGIRTAR.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.colMISGIRTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colMISGIRTAR.FieldName = "MISGIRTAR"
        Me.colMISGIRTAR.Name = "colMISGIRTAR"
        Me.colMISGIRTAR.Visible = True
        Me.colMISGIRTAR.VisibleIndex = 8
        Me.colMISGIRTAR.Width = 135
        '
        'colMISCIKTAR
        '
        Me.colMISCIKTAR.Caption = "Çıkış Tarihi"
        Me.colMISCIKTAR.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.colMISCIKTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colMISCIKTAR.FieldName = "MISCIKTAR"
        Me.colMISCIKTAR.Name = "colMISCIKTAR"
        Me.colMISCIKTAR.Visible = True
        Me.colMISCIKTAR.VisibleIndex = 9
        Me.colMISCIKTAR.Width = 135
        '
        'colICERIDEDAKIKA
        '
        Me.colICERIDEDAKIKA.Caption = "Süre (Dakika)"
        Me.colICERIDEDAKIKA.DisplayFormat.FormatString = "n0"
        Me.colICERIDEDAKIKA.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colICERIDEDAKIKA.FieldName = "ICERIDEDAKIKA"
        Me.colICERIDEDAKIKA.Name = "colICERIDEDAKIKA"
        Me.colICERIDEDAKIKA.Visible = True
        Me.colICERIDEDAKIKA.VisibleIndex = 10
        Me.colICERIDEDAKIKA.Width = 95
        '
        'colMISKARTNO
        '
        Me.colMISKARTNO.Caption = "Kart No"
        Me.colMISKARTNO.FieldName = "MISKARTNO"
        Me.colMISKARTNO.Name = "colMISKARTNO"
        Me.colMISKARTNO.Visible = True
        Me.colMISKARTNO.VisibleIndex = 11
        Me.colMISKARTNO.Width = 80
        '
        'colMISTELEFON
        '
        Me.colMISTELEFON.Caption = "Telefon"
        Me.colMISTELEFON.FieldName = "MISTELEFON"
        Me.colMISTELEFON.Name = "colMISTELEFON"
        Me.colMISTELEFON.Visible = True
        Me.colMISTELEFON.VisibleIndex = 12
        Me.colMISTELEFON.Width = 115
        '
        'colMISKIMLIKNO
        '
        Me.colMISKIMLIKNO.Caption = "Kimlik / Pasaport"
        Me.colMISKIMLIKNO.FieldName = "MISKIMLIKNO"
        Me.colMISKIMLIKNO.Name = "colMISKIMLIKNO"
        Me.colMISKIMLIKNO.Visible = True
        Me.colMISKIMLIKNO.VisibleIndex = 13
        Me.colMISKIMLIKNO.Width = 120
        '
        'colMISSEBEP
        '
        Me.colMISSEBEP.Caption = "Ziyaret Nedeni"
        Me.colMISSEBEP.FieldName = "MISSEBEP"
        Me.colMISSEBEP.Name = "colMISSEBEP"
        Me.colMISSEBEP.Visible = True
        Me.colMISSEBEP.VisibleIndex = 14
        Me.colMISSEBEP.Width = 180
        '
        'colMISARACTURU
        '
        Me.colMISARACTURU.Caption = "Araç Türü"
        Me.colMISARACTURU.FieldName = "MISARACTURU"
        Me.colMISARACTURU.Name = "colMISARACTURU"
        Me.colMISARACTURU.Visible = True
        Me.colMISARACTURU.VisibleIndex = 15
        Me.colMISARACTURU.Width = 95
        '
        'colMISMARKAMODEL
        '
        Me.colMISMARKAMODEL.Caption = "Marka / Model"
        Me.colMISMARKAMODEL.FieldName = "MISMARKAMODEL"
        Me.colMISMARKAMODEL.Name = "colMISMARKAMODEL"
        Me.colMISMARKAMODEL.Visible = True
        Me.colMISMARKAMODEL.VisibleIndex = 16
        Me.colMISMARKAMODEL.Width = 120
        '
        'colMISRENK
        '
        Me.colMISRENK.Caption = "Renk"
        Me.colMISRENK.FieldName = "MISRENK"
        Me.colMISRENK.Name = "colMISRENK"
        Me.colMISRENK.Visible = True
        Me.colMISRENK.VisibleIndex = 17
        '
        'colMISDORSEPLAKA
        '
        Me.colMISDORSEPLAKA.Caption = "Dorse Plakası"
        Me.colMISDORSEPLAKA.FieldName = "MISDORSEPLAKA"
        Me.colMISDORSEPLAKA.Name = "colMISDORSEPLAKA"
        Me.colMISDORSEPLAKA.Visible = True
        Me.colMISDORSEPLAKA.VisibleIndex = 18
        Me.colMISDORSEPLAKA.Width = 100
        '
        'colMISACIKLAMA
        '
        Me.colMISACIKLAMA.Caption = "Açıklama"
        Me.colMISACIKLAMA.FieldName = "MISACIKLAMA"
        Me.colMISACIKLAMA.Name = "colMISACIKLAMA"
        Me.colMISACIKLAMA.Visible = True
        Me.colMISACIKLAMA.VisibleIndex = 19
        Me.colMISACIKLAMA.Width = 220
        '
        'colOLUSTURAN
        '
        Me.colOLUSTURAN.Caption = "Oluşturan"
        Me.colOLUSTURAN.FieldName = "OLUSTURAN"
        Me.colOLUSTURAN.Name = "colOLUSTURAN"
        Me.colOLUSTURAN.Visible = True
        Me.colOLUSTURAN.VisibleIndex = 20
        Me.colOLUSTURAN.Width = 130
        '
        'colMISOLUSTURMATAR
        '
        Me.colMISOLUSTURMATAR.Caption = "Kayıt Tarihi"
        Me.colMISOLUSTURMATAR.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.colMISOLUSTURMATAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colMISOLUSTURMATAR.FieldName = "MISOLUSTURMATAR"
        Me.colMISOLUSTURMATAR.Name = "colMISOLUSTURMATAR"
        Me.colMISOLUSTURMATAR.Visible = True
        Me.colMISOLUSTURMATAR.VisibleIndex = 21
        Me.colMISOLUSTURMATAR.Width = 135
        '
        'colGUNCELLEYEN
        '
        Me.colGUNCELLEYEN.Caption = "Güncelleyen"
        Me.colGUNCELLEYEN.FieldName = "GUNCELLEYEN"
        Me.colGUNCELLEYEN.Name = "colGUNCELLEYEN"
        Me.colGUNCELLEYEN.Visible = True
        Me.colGUNCELLEYEN.VisibleIndex = 22
        Me.colGUNCELLEYEN.Width = 130
        '
        'colMISGUNCELTAR
        '
        Me.colMISGUNCELTAR.Caption = "Güncelleme Tarihi"
        Me.colMISGUNCELTAR.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.colMISGUNCELTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colMISGUNCELTAR.FieldName = "MISGUNCELTAR"
        Me.colMISGUNCELTAR.Name = "colMISGUNCELTAR"
        Me.colMISGUNCELTAR.Visible = True
        Me.colMISGUNCELTAR.VisibleIndex = 23
        Me.colMISGUNCELTAR.Width = 135
        '
        'colCIKISYAPAN
        '
        Me.colCIKISYAPAN.Caption = "Çıkışı Yapan"
        Me.colCIKISYAPAN.FieldName = "CIKISYAPAN"
        Me.colCIKISYAPAN.Name = "colCIKISYAPAN"
        Me.colCIKISYAPAN.Visible = True
        Me.colCIKISYAPAN.VisibleIndex = 24
        Me.colCIKISYAPAN.Width = 130
        '
        'lblDurum
        '
        Me.lblDurum.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lblDurum.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblDurum.Appearance.Options.UseBackColor = True
        Me.lblDurum.Appearance.Options.UseFont = True
        Me.lblDurum.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDurum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDurum.Location = New System.Drawing.Point(4, 80)
        Me.lblDurum.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDurum.Name = "lblDurum"
        Me.lblDurum.Padding = New System.Windows.Forms.Padding(8, 0, 8, 0)
        Me.lblDurum.Size = New System.Drawing.Size(946, 28)
        Me.lblDurum.TabIndex = 2
        Me.lblDurum.Text = "Yeni Kayıt • Yaya"
        '
        'lblOzet
        '
        Me.lblOzet.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblOzet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOzet.Location = New System.Drawing.Point(4, 680)
        Me.lblOzet.Margin = New System.Windows.Forms.Padding(4)
        Me.lblOzet.Name = "lblOzet"
        Me.lblOzet.Size = New System.Drawing.Size(946, 18)
        Me.lblOzet.TabIndex = 3
        Me.lblOzet.Text = "Listelenen: 0"
        '
        'FrmMisafirGirisCikis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1446, 752)
        Me.Controls.Add(Me.AnaDuzen)
        Me.Controls.Add(Me.BarDockControlLeft)
        Me.Controls.Add(Me.BarDockControlRight)
        Me.Controls.Add(Me.BarDockControlBottom)
        Me.Controls.Add(Me.BarDockControlTop)
        Me.MinimumSize = New System.Drawing.Size(1200, 720)
        Me.Name = "FrmMisafirGirisCikis"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Misafir / Araç Giriş Çıkış"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AnaDuzen.ResumeLayout(False)
        CType(Me.SolPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SolPanel.ResumeLayout(False)
        Me.SolDuzen.ResumeLayout(False)
        CType(Me.grpKayit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpKayit.ResumeLayout(False)
        Me.KayitDuzen.ResumeLayout(False)
        Me.KayitDuzen.PerformLayout()
        CType(Me.txtGirisSekli.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGirisTarihi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGirisTarihi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCikisTarihi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCikisTarihi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpKisi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpKisi.ResumeLayout(False)
        Me.KisiDuzen.ResumeLayout(False)
        Me.KisiDuzen.PerformLayout()
        CType(Me.txtAdSoyad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKimlikNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelefon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZiyaretPersonel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDepartman.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSebep.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKartNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpArac, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpArac.ResumeLayout(False)
        Me.AracDuzen.ResumeLayout(False)
        Me.AracDuzen.PerformLayout()
        CType(Me.txtPlaka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAracTuru.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMarkaModel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRenk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDorsePlaka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SagDuzen.ResumeLayout(False)
        Me.SagDuzen.PerformLayout()
        CType(Me.grpFiltre, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFiltre.ResumeLayout(False)
        Me.FiltreDuzen.ResumeLayout(False)
        Me.FiltreDuzen.PerformLayout()
        CType(Me.txtFiltreDurum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTarih.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFiltreBaslangic.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFiltreBaslangic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFiltreBitis.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFiltreBitis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpListe.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

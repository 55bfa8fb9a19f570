Partial Class FrmTanimCalismaSaatleri
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pnlGovde = New System.Windows.Forms.TableLayoutPanel()
        Me.grpTanimlar = New DevExpress.XtraEditors.GroupControl()
        Me.grdTanimlar = New DevExpress.XtraGrid.GridControl()
        Me.viewTanimlar = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.viewTanimlarCol0 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.viewTanimlarCol1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.viewTanimlarCol2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.viewTanimlarCol3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.viewTanimlarCol4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlSag = New System.Windows.Forms.TableLayoutPanel()
        Me.grpSaatler = New DevExpress.XtraEditors.GroupControl()
        Me.pnlSaatler = New System.Windows.Forms.TableLayoutPanel()
        Me.lbltxtKod = New DevExpress.XtraEditors.LabelControl()
        Me.txtKod = New DevExpress.XtraEditors.TextEdit()
        Me.lbltxtAd = New DevExpress.XtraEditors.LabelControl()
        Me.txtAd = New DevExpress.XtraEditors.TextEdit()
        Me.lbltxtGiris = New DevExpress.XtraEditors.LabelControl()
        Me.txtGiris = New DevExpress.XtraEditors.TimeEdit()
        Me.lbltxtCikis = New DevExpress.XtraEditors.LabelControl()
        Me.txtCikis = New DevExpress.XtraEditors.TimeEdit()
        Me.lbltxtErkenGiris = New DevExpress.XtraEditors.LabelControl()
        Me.txtErkenGiris = New DevExpress.XtraEditors.TimeEdit()
        Me.lbltxtGecGiris = New DevExpress.XtraEditors.LabelControl()
        Me.txtGecGiris = New DevExpress.XtraEditors.TimeEdit()
        Me.lbltxtErkenCikis = New DevExpress.XtraEditors.LabelControl()
        Me.txtErkenCikis = New DevExpress.XtraEditors.TimeEdit()
        Me.lbltxtGecCikis = New DevExpress.XtraEditors.LabelControl()
        Me.txtGecCikis = New DevExpress.XtraEditors.TimeEdit()
        Me.lbltxtGunDonum = New DevExpress.XtraEditors.LabelControl()
        Me.txtGunDonum = New DevExpress.XtraEditors.TimeEdit()
        Me.lbltxtGunBitis = New DevExpress.XtraEditors.LabelControl()
        Me.txtGunBitis = New DevExpress.XtraEditors.TimeEdit()
        Me.txtVardiyaGrup = New DevExpress.XtraEditors.TextEdit()
        Me.lbltxtVardiyaGrup = New DevExpress.XtraEditors.LabelControl()
        Me.txtGunTuru = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lbltxtGunTuru = New DevExpress.XtraEditors.LabelControl()
        Me.txtYuvarlama = New DevExpress.XtraEditors.SpinEdit()
        Me.lbltxtYuvarlama = New DevExpress.XtraEditors.LabelControl()
        Me.chkAktif = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCikisErtesi = New DevExpress.XtraEditors.CheckEdit()
        Me.tabDetaylar = New DevExpress.XtraTab.XtraTabControl()
        Me.tabDilimler = New DevExpress.XtraTab.XtraTabPage()
        Me.tabMolalar = New DevExpress.XtraTab.XtraTabPage()
        Me.pnlDilim = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlDilimEdit = New System.Windows.Forms.TableLayoutPanel()
        Me.dockDilim = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.pnlMola = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlMolaEdit = New System.Windows.Forms.TableLayoutPanel()
        Me.dockMola = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.lblBordro = New DevExpress.XtraEditors.LabelControl()
        Me.txtBordro = New DevExpress.XtraEditors.LookUpEdit()
        Me.lbltxtDilimBas = New DevExpress.XtraEditors.LabelControl()
        Me.txtDilimBas = New DevExpress.XtraEditors.TimeEdit()
        Me.lbltxtDilimBit = New DevExpress.XtraEditors.LabelControl()
        Me.txtDilimBit = New DevExpress.XtraEditors.TimeEdit()
        Me.lbltxtMinSure = New DevExpress.XtraEditors.LabelControl()
        Me.txtMinSure = New DevExpress.XtraEditors.TextEdit()
        Me.lbltxtMaxSure = New DevExpress.XtraEditors.LabelControl()
        Me.txtMaxSure = New DevExpress.XtraEditors.TextEdit()
        Me.grdDilimler = New DevExpress.XtraGrid.GridControl()
        Me.viewDilimler = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.viewDilimlerCol0 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.viewDilimlerCol1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.viewDilimlerCol2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.viewDilimlerCol3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.viewDilimlerCol4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.viewDilimlerCol5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblMolaAd = New DevExpress.XtraEditors.LabelControl()
        Me.txtMolaAd = New DevExpress.XtraEditors.TextEdit()
        Me.lblMolaBas = New DevExpress.XtraEditors.LabelControl()
        Me.txtMolaBas = New DevExpress.XtraEditors.TimeEdit()
        Me.lblMolaBit = New DevExpress.XtraEditors.LabelControl()
        Me.txtMolaBit = New DevExpress.XtraEditors.TimeEdit()
        Me.chkMolaDus = New DevExpress.XtraEditors.CheckEdit()
        Me.grdMolalar = New DevExpress.XtraGrid.GridControl()
        Me.viewMolalar = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.viewMolalarCol0 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.viewMolalarCol1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.viewMolalarCol2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.viewMolalarCol3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.viewMolalarCol4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grpSecenekler = New DevExpress.XtraEditors.GroupControl()
        Me.pnlSecenekler = New System.Windows.Forms.TableLayoutPanel()
        Me.chkOnceNormal = New DevExpress.XtraEditors.CheckEdit()
        Me.chkErtesiGuneSay = New DevExpress.XtraEditors.CheckEdit()
        Me.chkGunEkle = New DevExpress.XtraEditors.CheckEdit()
        Me.txtGunAlani = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtGunEsik = New DevExpress.XtraEditors.TextEdit()
        Me.lblEsik = New DevExpress.XtraEditors.LabelControl()
        Me.lblKayitNot = New DevExpress.XtraEditors.LabelControl()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarTools0 = New DevExpress.XtraBars.Bar()
        Me.btnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.BarTools1 = New DevExpress.XtraBars.Bar()
        Me.btnDilimEkle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDilimGuncelle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDilimYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDilimSil = New DevExpress.XtraBars.BarButtonItem()
        Me.BarTools2 = New DevExpress.XtraBars.Bar()
        Me.btnMolaEkle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMolaGuncelle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMolaYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMolaSil = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.grpTanimlar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdTanimlar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.viewTanimlar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSaatler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGiris.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCikis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtErkenGiris.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGecGiris.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtErkenCikis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGecCikis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGunDonum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGunBitis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAktif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCikisErtesi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabDetaylar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBordro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDilimBas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDilimBit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMinSure.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMaxSure.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDilimler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.viewDilimler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMolaAd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMolaBas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMolaBit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMolaDus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMolalar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.viewMolalar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSecenekler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOnceNormal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkErtesiGuneSay.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGunEkle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGunAlani.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGunEsik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.pnlGovde.SuspendLayout()
        Me.grpTanimlar.SuspendLayout()
        Me.pnlSag.SuspendLayout()
        Me.grpSaatler.SuspendLayout()
        Me.pnlSaatler.SuspendLayout()
        Me.tabDetaylar.SuspendLayout()
        Me.tabDilimler.SuspendLayout()
        Me.tabMolalar.SuspendLayout()
        Me.pnlDilim.SuspendLayout()
        Me.pnlDilimEdit.SuspendLayout()
        Me.pnlMola.SuspendLayout()
        Me.pnlMolaEdit.SuspendLayout()
        Me.grpSecenekler.SuspendLayout()
        Me.pnlSecenekler.SuspendLayout()
        '
        'pnlGovde
        '
        Me.pnlGovde.Name = "pnlGovde"
        Me.pnlGovde.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGovde.ColumnCount = 2
        Me.pnlGovde.RowCount = 1
        Me.pnlGovde.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlGovde.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 282.0!))
        Me.pnlGovde.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.pnlGovde.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Controls.Add(Me.pnlGovde)
        Me.pnlGovde.Padding = New System.Windows.Forms.Padding(10)
        '
        'grpTanimlar
        '
        Me.grpTanimlar.Name = "grpTanimlar"
        Me.grpTanimlar.Text = "Kayıtlı Tanımlar"
        Me.pnlGovde.Controls.Add(Me.grpTanimlar, 0, 0)
        Me.grpTanimlar.TabIndex = 0
        Me.grpTanimlar.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'grdTanimlar
        '
        Me.grdTanimlar.Name = "grdTanimlar"
        Me.grpTanimlar.Controls.Add(Me.grdTanimlar)
        Me.grdTanimlar.TabIndex = 0
        Me.grdTanimlar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.viewTanimlar.Name = "viewTanimlar"
        Me.grdTanimlar.MainView = Me.viewTanimlar
        Me.grdTanimlar.MenuManager = Me.BarManager1
        Me.viewTanimlar.GridControl = Me.grdTanimlar
        Me.grdTanimlar.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.viewTanimlar})
        Me.viewTanimlarCol0.Name = "viewTanimlarCol0"
        Me.viewTanimlarCol0.FieldName = "CSTKOD"
        Me.viewTanimlarCol0.Caption = "Kod"
        Me.viewTanimlarCol0.Visible = True
        Me.viewTanimlarCol0.VisibleIndex = 0
        Me.viewTanimlarCol0.Width = 78
        Me.viewTanimlarCol0.AppearanceHeader.Options.UseTextOptions = True
        Me.viewTanimlarCol0.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.viewTanimlarCol1.Name = "viewTanimlarCol1"
        Me.viewTanimlarCol1.FieldName = "CSTADI"
        Me.viewTanimlarCol1.Caption = "Tanım Adı"
        Me.viewTanimlarCol1.Visible = True
        Me.viewTanimlarCol1.VisibleIndex = 1
        Me.viewTanimlarCol1.Width = 200
        Me.viewTanimlarCol1.AppearanceHeader.Options.UseTextOptions = True
        Me.viewTanimlarCol1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.viewTanimlarCol2.Name = "viewTanimlarCol2"
        Me.viewTanimlarCol2.FieldName = "CSTGIRIS"
        Me.viewTanimlarCol2.Caption = "Giriş"
        Me.viewTanimlarCol2.Visible = True
        Me.viewTanimlarCol2.VisibleIndex = 2
        Me.viewTanimlarCol2.Width = 65
        Me.viewTanimlarCol2.AppearanceHeader.Options.UseTextOptions = True
        Me.viewTanimlarCol2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.viewTanimlarCol3.Name = "viewTanimlarCol3"
        Me.viewTanimlarCol3.FieldName = "CSTCIKIS"
        Me.viewTanimlarCol3.Caption = "Çıkış"
        Me.viewTanimlarCol3.Visible = True
        Me.viewTanimlarCol3.VisibleIndex = 3
        Me.viewTanimlarCol3.Width = 65
        Me.viewTanimlarCol3.AppearanceHeader.Options.UseTextOptions = True
        Me.viewTanimlarCol3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.viewTanimlarCol4.Name = "viewTanimlarCol4"
        Me.viewTanimlarCol4.FieldName = "CSTAKTIF"
        Me.viewTanimlarCol4.Caption = "Aktif"
        Me.viewTanimlarCol4.Visible = True
        Me.viewTanimlarCol4.VisibleIndex = 4
        Me.viewTanimlarCol4.Width = 50
        Me.viewTanimlarCol4.AppearanceHeader.Options.UseTextOptions = True
        Me.viewTanimlarCol4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.viewTanimlar.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.viewTanimlarCol0, Me.viewTanimlarCol1, Me.viewTanimlarCol2, Me.viewTanimlarCol3, Me.viewTanimlarCol4})
        Me.viewTanimlar.OptionsBehavior.Editable = False
        Me.viewTanimlar.OptionsBehavior.AutoPopulateColumns = False
        Me.viewTanimlar.OptionsView.ShowGroupPanel = False
        Me.viewTanimlar.OptionsView.ShowAutoFilterRow = True
        Me.viewTanimlar.OptionsView.ColumnAutoWidth = False
        Me.viewTanimlar.OptionsLayout.Columns.RemoveOldColumns = True
        Me.viewTanimlar.ColumnPanelRowHeight = 38
        '
        'pnlSag
        '
        Me.pnlSag.Name = "pnlSag"
        Me.pnlSag.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSag.ColumnCount = 1
        Me.pnlSag.RowCount = 3
        Me.pnlSag.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlSag.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.pnlSag.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 298.0!))
        Me.pnlSag.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.pnlSag.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.pnlGovde.Controls.Add(Me.pnlSag, 1, 0)
        Me.pnlSag.TabIndex = 1
        Me.pnlSag.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'grpSaatler
        '
        Me.grpSaatler.Name = "grpSaatler"
        Me.grpSaatler.Text = "Çalışma Saati Bilgileri"
        Me.pnlSag.Controls.Add(Me.grpSaatler, 0, 0)
        Me.grpSaatler.TabIndex = 0
        Me.grpSaatler.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'pnlSaatler
        '
        Me.pnlSaatler.Name = "pnlSaatler"
        Me.grpSaatler.Controls.Add(Me.pnlSaatler)
        Me.pnlSaatler.TabIndex = 0
        Me.pnlSaatler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSaatler.ColumnCount = 4
        Me.pnlSaatler.RowCount = 8
        Me.pnlSaatler.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlSaatler.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 142.0!))
        Me.pnlSaatler.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.pnlSaatler.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 142.0!))
        Me.pnlSaatler.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.pnlSaatler.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.pnlSaatler.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.pnlSaatler.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.pnlSaatler.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.pnlSaatler.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.pnlSaatler.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.pnlSaatler.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.pnlSaatler.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.pnlSaatler.Padding = New System.Windows.Forms.Padding(8)
        '
        'lbltxtKod
        '
        Me.lbltxtKod.Name = "lbltxtKod"
        Me.lbltxtKod.Text = "Tanım Kodu"
        Me.lbltxtKod.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlSaatler.Controls.Add(Me.lbltxtKod, 0, 0)
        Me.lbltxtKod.TabIndex = 0
        Me.lbltxtKod.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtKod
        '
        Me.txtKod.Name = "txtKod"
        Me.pnlSaatler.Controls.Add(Me.txtKod, 1, 0)
        Me.txtKod.TabIndex = 1
        Me.txtKod.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtKod.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtKod.EnterMoveNextControl = True
        '
        'lbltxtAd
        '
        Me.lbltxtAd.Name = "lbltxtAd"
        Me.lbltxtAd.Text = "Tanım Adı"
        Me.lbltxtAd.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlSaatler.Controls.Add(Me.lbltxtAd, 2, 0)
        Me.lbltxtAd.TabIndex = 2
        Me.lbltxtAd.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtAd
        '
        Me.txtAd.Name = "txtAd"
        Me.pnlSaatler.Controls.Add(Me.txtAd, 3, 0)
        Me.txtAd.TabIndex = 3
        Me.txtAd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAd.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtAd.EnterMoveNextControl = True
        '
        'lbltxtGiris
        '
        Me.lbltxtGiris.Name = "lbltxtGiris"
        Me.lbltxtGiris.Text = "İçeri Giriş Saati"
        Me.lbltxtGiris.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlSaatler.Controls.Add(Me.lbltxtGiris, 0, 1)
        Me.lbltxtGiris.TabIndex = 10
        Me.lbltxtGiris.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtGiris
        '
        Me.txtGiris.Name = "txtGiris"
        Me.pnlSaatler.Controls.Add(Me.txtGiris, 1, 1)
        Me.txtGiris.TabIndex = 11
        Me.txtGiris.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtGiris.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtGiris.EnterMoveNextControl = True
        Me.txtGiris.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtGiris.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtGiris.Properties.DisplayFormat.FormatString = "HH:mm"
        Me.txtGiris.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtGiris.Properties.EditFormat.FormatString = "HH:mm"
        Me.txtGiris.Properties.Mask.EditMask = "HH:mm"
        Me.txtGiris.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtGiris.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        '
        'lbltxtCikis
        '
        Me.lbltxtCikis.Name = "lbltxtCikis"
        Me.lbltxtCikis.Text = "Dışarı Çıkış Saati"
        Me.lbltxtCikis.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlSaatler.Controls.Add(Me.lbltxtCikis, 2, 1)
        Me.lbltxtCikis.TabIndex = 12
        Me.lbltxtCikis.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtCikis
        '
        Me.txtCikis.Name = "txtCikis"
        Me.pnlSaatler.Controls.Add(Me.txtCikis, 3, 1)
        Me.txtCikis.TabIndex = 13
        Me.txtCikis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCikis.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtCikis.EnterMoveNextControl = True
        Me.txtCikis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtCikis.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtCikis.Properties.DisplayFormat.FormatString = "HH:mm"
        Me.txtCikis.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtCikis.Properties.EditFormat.FormatString = "HH:mm"
        Me.txtCikis.Properties.Mask.EditMask = "HH:mm"
        Me.txtCikis.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtCikis.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        '
        'lbltxtErkenGiris
        '
        Me.lbltxtErkenGiris.Name = "lbltxtErkenGiris"
        Me.lbltxtErkenGiris.Text = "Erken Giriş Sınırı"
        Me.lbltxtErkenGiris.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlSaatler.Controls.Add(Me.lbltxtErkenGiris, 0, 2)
        Me.lbltxtErkenGiris.TabIndex = 20
        Me.lbltxtErkenGiris.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtErkenGiris
        '
        Me.txtErkenGiris.Name = "txtErkenGiris"
        Me.pnlSaatler.Controls.Add(Me.txtErkenGiris, 1, 2)
        Me.txtErkenGiris.TabIndex = 21
        Me.txtErkenGiris.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtErkenGiris.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtErkenGiris.EnterMoveNextControl = True
        Me.txtErkenGiris.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtErkenGiris.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtErkenGiris.Properties.DisplayFormat.FormatString = "HH:mm"
        Me.txtErkenGiris.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtErkenGiris.Properties.EditFormat.FormatString = "HH:mm"
        Me.txtErkenGiris.Properties.Mask.EditMask = "HH:mm"
        Me.txtErkenGiris.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtErkenGiris.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        '
        'lbltxtGecGiris
        '
        Me.lbltxtGecGiris.Name = "lbltxtGecGiris"
        Me.lbltxtGecGiris.Text = "Geç Giriş Sınırı"
        Me.lbltxtGecGiris.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlSaatler.Controls.Add(Me.lbltxtGecGiris, 2, 2)
        Me.lbltxtGecGiris.TabIndex = 22
        Me.lbltxtGecGiris.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtGecGiris
        '
        Me.txtGecGiris.Name = "txtGecGiris"
        Me.pnlSaatler.Controls.Add(Me.txtGecGiris, 3, 2)
        Me.txtGecGiris.TabIndex = 23
        Me.txtGecGiris.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtGecGiris.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtGecGiris.EnterMoveNextControl = True
        Me.txtGecGiris.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtGecGiris.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtGecGiris.Properties.DisplayFormat.FormatString = "HH:mm"
        Me.txtGecGiris.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtGecGiris.Properties.EditFormat.FormatString = "HH:mm"
        Me.txtGecGiris.Properties.Mask.EditMask = "HH:mm"
        Me.txtGecGiris.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtGecGiris.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        '
        'lbltxtErkenCikis
        '
        Me.lbltxtErkenCikis.Name = "lbltxtErkenCikis"
        Me.lbltxtErkenCikis.Text = "Erken Çıkış Sınırı"
        Me.lbltxtErkenCikis.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlSaatler.Controls.Add(Me.lbltxtErkenCikis, 0, 3)
        Me.lbltxtErkenCikis.TabIndex = 30
        Me.lbltxtErkenCikis.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtErkenCikis
        '
        Me.txtErkenCikis.Name = "txtErkenCikis"
        Me.pnlSaatler.Controls.Add(Me.txtErkenCikis, 1, 3)
        Me.txtErkenCikis.TabIndex = 31
        Me.txtErkenCikis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtErkenCikis.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtErkenCikis.EnterMoveNextControl = True
        Me.txtErkenCikis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtErkenCikis.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtErkenCikis.Properties.DisplayFormat.FormatString = "HH:mm"
        Me.txtErkenCikis.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtErkenCikis.Properties.EditFormat.FormatString = "HH:mm"
        Me.txtErkenCikis.Properties.Mask.EditMask = "HH:mm"
        Me.txtErkenCikis.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtErkenCikis.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        '
        'lbltxtGecCikis
        '
        Me.lbltxtGecCikis.Name = "lbltxtGecCikis"
        Me.lbltxtGecCikis.Text = "Geç Çıkış Sınırı"
        Me.lbltxtGecCikis.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlSaatler.Controls.Add(Me.lbltxtGecCikis, 2, 3)
        Me.lbltxtGecCikis.TabIndex = 32
        Me.lbltxtGecCikis.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtGecCikis
        '
        Me.txtGecCikis.Name = "txtGecCikis"
        Me.pnlSaatler.Controls.Add(Me.txtGecCikis, 3, 3)
        Me.txtGecCikis.TabIndex = 33
        Me.txtGecCikis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtGecCikis.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtGecCikis.EnterMoveNextControl = True
        Me.txtGecCikis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtGecCikis.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtGecCikis.Properties.DisplayFormat.FormatString = "HH:mm"
        Me.txtGecCikis.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtGecCikis.Properties.EditFormat.FormatString = "HH:mm"
        Me.txtGecCikis.Properties.Mask.EditMask = "HH:mm"
        Me.txtGecCikis.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtGecCikis.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        '
        'lbltxtGunDonum
        '
        Me.lbltxtGunDonum.Name = "lbltxtGunDonum"
        Me.lbltxtGunDonum.Text = "Gün Dönüm Saati"
        Me.lbltxtGunDonum.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlSaatler.Controls.Add(Me.lbltxtGunDonum, 0, 4)
        Me.lbltxtGunDonum.TabIndex = 40
        Me.lbltxtGunDonum.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtGunDonum
        '
        Me.txtGunDonum.Name = "txtGunDonum"
        Me.pnlSaatler.Controls.Add(Me.txtGunDonum, 1, 4)
        Me.txtGunDonum.TabIndex = 41
        Me.txtGunDonum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtGunDonum.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtGunDonum.EnterMoveNextControl = True
        Me.txtGunDonum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtGunDonum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtGunDonum.Properties.DisplayFormat.FormatString = "HH:mm"
        Me.txtGunDonum.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtGunDonum.Properties.EditFormat.FormatString = "HH:mm"
        Me.txtGunDonum.Properties.Mask.EditMask = "HH:mm"
        Me.txtGunDonum.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtGunDonum.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        '
        'lbltxtGunBitis
        '
        Me.lbltxtGunBitis.Name = "lbltxtGunBitis"
        Me.lbltxtGunBitis.Text = "Gün Bitiş Saati"
        Me.lbltxtGunBitis.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlSaatler.Controls.Add(Me.lbltxtGunBitis, 2, 4)
        Me.lbltxtGunBitis.TabIndex = 42
        Me.lbltxtGunBitis.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtGunBitis
        '
        Me.txtGunBitis.Name = "txtGunBitis"
        Me.pnlSaatler.Controls.Add(Me.txtGunBitis, 3, 4)
        Me.txtGunBitis.TabIndex = 43
        Me.txtGunBitis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtGunBitis.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtGunBitis.EnterMoveNextControl = True
        Me.txtGunBitis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtGunBitis.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtGunBitis.Properties.DisplayFormat.FormatString = "HH:mm"
        Me.txtGunBitis.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtGunBitis.Properties.EditFormat.FormatString = "HH:mm"
        Me.txtGunBitis.Properties.Mask.EditMask = "HH:mm"
        Me.txtGunBitis.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtGunBitis.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtKod.Properties.MaxLength = 20
        Me.txtAd.Properties.MaxLength = 100
        '
        'lbltxtVardiyaGrup
        '
        Me.lbltxtVardiyaGrup.Name = "lbltxtVardiyaGrup"
        Me.lbltxtVardiyaGrup.Text = "Otomatik Vardiya Ailesi"
        Me.lbltxtVardiyaGrup.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbltxtVardiyaGrup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSaatler.Controls.Add(Me.lbltxtVardiyaGrup, 0, 6)
        '
        'txtVardiyaGrup
        '
        Me.txtVardiyaGrup.Name = "txtVardiyaGrup"
        Me.txtVardiyaGrup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtVardiyaGrup.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.pnlSaatler.Controls.Add(Me.txtVardiyaGrup, 1, 6)
        '
        'lbltxtGunTuru
        '
        Me.lbltxtGunTuru.Name = "lbltxtGunTuru"
        Me.lbltxtGunTuru.Text = "Geçerli Günler"
        Me.lbltxtGunTuru.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbltxtGunTuru.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSaatler.Controls.Add(Me.lbltxtGunTuru, 2, 6)
        '
        'txtGunTuru
        '
        Me.txtGunTuru.Name = "txtGunTuru"
        Me.txtGunTuru.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtGunTuru.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.pnlSaatler.Controls.Add(Me.txtGunTuru, 3, 6)
        '
        'lbltxtYuvarlama
        '
        Me.lbltxtYuvarlama.Name = "lbltxtYuvarlama"
        Me.lbltxtYuvarlama.Text = "En Yakına Yuvarlama (dk)"
        Me.lbltxtYuvarlama.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbltxtYuvarlama.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSaatler.Controls.Add(Me.lbltxtYuvarlama, 0, 7)
        '
        'txtYuvarlama
        '
        Me.txtYuvarlama.Name = "txtYuvarlama"
        Me.txtYuvarlama.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtYuvarlama.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.pnlSaatler.Controls.Add(Me.txtYuvarlama, 1, 7)
        Me.txtVardiyaGrup.Properties.MaxLength = 40
        Me.txtVardiyaGrup.ToolTip = "Aynı ailedeki aktif tanımlar arasından giriş saatine en yakın vardiya seçilir. Boşsa yıllık plandaki tanım kullanılır."
        Me.txtGunTuru.Properties.Items.AddRange(New Object() {"Tüm Günler", "Hafta İçi", "Cumartesi", "Pazar"})
        Me.txtGunTuru.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtGunTuru.SelectedIndex = 0
        Me.txtYuvarlama.Properties.IsFloatValue = False
        Me.txtYuvarlama.Properties.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYuvarlama.Properties.MaxValue = New Decimal(New Integer() {60, 0, 0, 0})
        Me.txtYuvarlama.Properties.Increment = New Decimal(New Integer() {15, 0, 0, 0})
        Me.txtYuvarlama.Value = New Decimal(New Integer() {15, 0, 0, 0})
        Me.txtYuvarlama.ToolTip = "Çalışma, mesai, eksik süre ve mazeret/ücretli izin sürelerini en yakın kata yuvarlar. 0: yuvarlama yok. Örnek: 15 seçiliyken 15:03 → 15:00; 15:08 → 15:15; mazeret 03:39 → 03:45. Tam ortada üst kat seçilir. İzin başlangıç/bitiş saatleri korunur."
        '
        'chkAktif
        '
        Me.chkAktif.Name = "chkAktif"
        Me.pnlSaatler.Controls.Add(Me.chkAktif, 0, 5)
        Me.chkAktif.TabIndex = 50
        Me.pnlSaatler.SetColumnSpan(Me.chkAktif, 2)
        Me.chkAktif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkAktif.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.chkAktif.EnterMoveNextControl = True
        Me.chkAktif.Properties.Caption = "Aktif Tanım"
        '
        'chkCikisErtesi
        '
        Me.chkCikisErtesi.Name = "chkCikisErtesi"
        Me.pnlSaatler.Controls.Add(Me.chkCikisErtesi, 2, 5)
        Me.chkCikisErtesi.TabIndex = 52
        Me.pnlSaatler.SetColumnSpan(Me.chkCikisErtesi, 2)
        Me.chkCikisErtesi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkCikisErtesi.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.chkCikisErtesi.EnterMoveNextControl = True
        Me.chkCikisErtesi.Properties.Caption = "Çıkış ertesi güne ait"
        Me.chkCikisErtesi.Properties.ReadOnly = True
        Me.chkCikisErtesi.TabStop = False
        '
        'tabDetaylar
        '
        Me.tabDetaylar.Name = "tabDetaylar"
        Me.pnlSag.Controls.Add(Me.tabDetaylar, 0, 1)
        Me.tabDetaylar.TabIndex = 10
        Me.tabDetaylar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabDilimler.Name = "tabDilimler"
        Me.tabDilimler.Text = "Çalışma Dilimleri"
        Me.tabMolalar.Name = "tabMolalar"
        Me.tabMolalar.Text = "Molalar"
        Me.tabDetaylar.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabDilimler, Me.tabMolalar})
        Me.tabDetaylar.SelectedTabPage = Me.tabDilimler
        '
        'pnlDilim
        '
        Me.pnlDilim.Name = "pnlDilim"
        Me.tabDilimler.Controls.Add(Me.pnlDilim)
        Me.pnlDilim.TabIndex = 0
        Me.pnlDilim.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDilim.ColumnCount = 1
        Me.pnlDilim.RowCount = 3
        Me.pnlDilim.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlDilim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.pnlDilim.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.pnlDilim.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.pnlDilim.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        '
        'pnlDilimEdit
        '
        Me.pnlDilimEdit.Name = "pnlDilimEdit"
        Me.pnlDilimEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDilimEdit.ColumnCount = 8
        Me.pnlDilimEdit.RowCount = 2
        Me.pnlDilimEdit.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlDilimEdit.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.pnlDilimEdit.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.pnlDilimEdit.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.pnlDilimEdit.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.pnlDilimEdit.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.pnlDilimEdit.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.pnlDilimEdit.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.pnlDilimEdit.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.pnlDilimEdit.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.pnlDilimEdit.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.pnlDilim.Controls.Add(Me.pnlDilimEdit, 0, 0)
        Me.pnlDilimEdit.TabIndex = 0
        Me.pnlDilimEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDilimEdit.Padding = New System.Windows.Forms.Padding(5)
        '
        'dockDilim
        '
        Me.dockDilim.Name = "dockDilim"
        Me.pnlDilim.Controls.Add(Me.dockDilim, 0, 1)
        Me.dockDilim.TabIndex = 10
        Me.dockDilim.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'pnlMola
        '
        Me.pnlMola.Name = "pnlMola"
        Me.tabMolalar.Controls.Add(Me.pnlMola)
        Me.pnlMola.TabIndex = 0
        Me.pnlMola.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMola.ColumnCount = 1
        Me.pnlMola.RowCount = 3
        Me.pnlMola.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlMola.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.pnlMola.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.pnlMola.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.pnlMola.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        '
        'pnlMolaEdit
        '
        Me.pnlMolaEdit.Name = "pnlMolaEdit"
        Me.pnlMolaEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMolaEdit.ColumnCount = 8
        Me.pnlMolaEdit.RowCount = 2
        Me.pnlMolaEdit.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlMolaEdit.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.pnlMolaEdit.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.pnlMolaEdit.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.pnlMolaEdit.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.pnlMolaEdit.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.pnlMolaEdit.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.pnlMolaEdit.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.pnlMolaEdit.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.pnlMolaEdit.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.pnlMolaEdit.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.pnlMola.Controls.Add(Me.pnlMolaEdit, 0, 0)
        Me.pnlMolaEdit.TabIndex = 0
        Me.pnlMolaEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMolaEdit.Padding = New System.Windows.Forms.Padding(5)
        '
        'dockMola
        '
        Me.dockMola.Name = "dockMola"
        Me.pnlMola.Controls.Add(Me.dockMola, 0, 1)
        Me.dockMola.TabIndex = 10
        Me.dockMola.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'lblBordro
        '
        Me.lblBordro.Name = "lblBordro"
        Me.lblBordro.Text = "Bordro Alanı"
        Me.lblBordro.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlDilimEdit.Controls.Add(Me.lblBordro, 0, 0)
        Me.lblBordro.TabIndex = 0
        Me.lblBordro.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtBordro
        '
        Me.txtBordro.Name = "txtBordro"
        Me.pnlDilimEdit.Controls.Add(Me.txtBordro, 1, 0)
        Me.txtBordro.TabIndex = 1
        Me.pnlDilimEdit.SetColumnSpan(Me.txtBordro, 7)
        Me.txtBordro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBordro.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtBordro.EnterMoveNextControl = True
        Me.txtBordro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtBordro.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ADI", "Bordro Alanı")})
        Me.txtBordro.Properties.ValueMember = "ID"
        Me.txtBordro.Properties.DisplayMember = "ADI"
        Me.txtBordro.Properties.NullText = "Seçiniz..."
        '
        'lbltxtDilimBas
        '
        Me.lbltxtDilimBas.Name = "lbltxtDilimBas"
        Me.lbltxtDilimBas.Text = "Başlangıç"
        Me.lbltxtDilimBas.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlDilimEdit.Controls.Add(Me.lbltxtDilimBas, 0, 1)
        Me.lbltxtDilimBas.TabIndex = 10
        Me.lbltxtDilimBas.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtDilimBas
        '
        Me.txtDilimBas.Name = "txtDilimBas"
        Me.pnlDilimEdit.Controls.Add(Me.txtDilimBas, 1, 1)
        Me.txtDilimBas.TabIndex = 11
        Me.txtDilimBas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDilimBas.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtDilimBas.EnterMoveNextControl = True
        Me.txtDilimBas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDilimBas.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtDilimBas.Properties.DisplayFormat.FormatString = "HH:mm"
        Me.txtDilimBas.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtDilimBas.Properties.EditFormat.FormatString = "HH:mm"
        Me.txtDilimBas.Properties.Mask.EditMask = "HH:mm"
        Me.txtDilimBas.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtDilimBas.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        '
        'lbltxtDilimBit
        '
        Me.lbltxtDilimBit.Name = "lbltxtDilimBit"
        Me.lbltxtDilimBit.Text = "Bitiş"
        Me.lbltxtDilimBit.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlDilimEdit.Controls.Add(Me.lbltxtDilimBit, 2, 1)
        Me.lbltxtDilimBit.TabIndex = 12
        Me.lbltxtDilimBit.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtDilimBit
        '
        Me.txtDilimBit.Name = "txtDilimBit"
        Me.pnlDilimEdit.Controls.Add(Me.txtDilimBit, 3, 1)
        Me.txtDilimBit.TabIndex = 13
        Me.txtDilimBit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDilimBit.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtDilimBit.EnterMoveNextControl = True
        Me.txtDilimBit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDilimBit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtDilimBit.Properties.DisplayFormat.FormatString = "HH:mm"
        Me.txtDilimBit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtDilimBit.Properties.EditFormat.FormatString = "HH:mm"
        Me.txtDilimBit.Properties.Mask.EditMask = "HH:mm"
        Me.txtDilimBit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtDilimBit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        '
        'lbltxtMinSure
        '
        Me.lbltxtMinSure.Name = "lbltxtMinSure"
        Me.lbltxtMinSure.Text = "Min. Süre"
        Me.lbltxtMinSure.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlDilimEdit.Controls.Add(Me.lbltxtMinSure, 4, 1)
        Me.lbltxtMinSure.TabIndex = 14
        Me.lbltxtMinSure.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtMinSure
        '
        Me.txtMinSure.Name = "txtMinSure"
        Me.pnlDilimEdit.Controls.Add(Me.txtMinSure, 5, 1)
        Me.txtMinSure.TabIndex = 15
        Me.txtMinSure.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMinSure.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtMinSure.EnterMoveNextControl = True
        '
        'lbltxtMaxSure
        '
        Me.lbltxtMaxSure.Name = "lbltxtMaxSure"
        Me.lbltxtMaxSure.Text = "Maks. Süre"
        Me.lbltxtMaxSure.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlDilimEdit.Controls.Add(Me.lbltxtMaxSure, 6, 1)
        Me.lbltxtMaxSure.TabIndex = 16
        Me.lbltxtMaxSure.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtMaxSure
        '
        Me.txtMaxSure.Name = "txtMaxSure"
        Me.pnlDilimEdit.Controls.Add(Me.txtMaxSure, 7, 1)
        Me.txtMaxSure.TabIndex = 17
        Me.txtMaxSure.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMaxSure.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtMaxSure.EnterMoveNextControl = True
        Me.txtMinSure.Properties.MaxLength = 5
        Me.txtMaxSure.Properties.MaxLength = 5
        Me.txtMaxSure.ToolTip = "SS:dd biçiminde süre. Boş bırakılırsa üst sınır uygulanmaz."
        Me.txtMinSure.ToolTip = "SS:dd biçiminde süre. Örnek: 00:30"
        '
        'grdDilimler
        '
        Me.grdDilimler.Name = "grdDilimler"
        Me.grdDilimler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.viewDilimler.Name = "viewDilimler"
        Me.grdDilimler.MainView = Me.viewDilimler
        Me.grdDilimler.MenuManager = Me.BarManager1
        Me.viewDilimler.GridControl = Me.grdDilimler
        Me.grdDilimler.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.viewDilimler})
        Me.viewDilimlerCol0.Name = "viewDilimlerCol0"
        Me.viewDilimlerCol0.FieldName = "BORDROADI"
        Me.viewDilimlerCol0.Caption = "Bordro Alanı"
        Me.viewDilimlerCol0.Visible = True
        Me.viewDilimlerCol0.VisibleIndex = 0
        Me.viewDilimlerCol0.Width = 210
        Me.viewDilimlerCol0.AppearanceHeader.Options.UseTextOptions = True
        Me.viewDilimlerCol0.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.viewDilimlerCol1.Name = "viewDilimlerCol1"
        Me.viewDilimlerCol1.FieldName = "CSDBAS"
        Me.viewDilimlerCol1.Caption = "Başlangıç"
        Me.viewDilimlerCol1.Visible = True
        Me.viewDilimlerCol1.VisibleIndex = 1
        Me.viewDilimlerCol1.Width = 85
        Me.viewDilimlerCol1.AppearanceHeader.Options.UseTextOptions = True
        Me.viewDilimlerCol1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.viewDilimlerCol2.Name = "viewDilimlerCol2"
        Me.viewDilimlerCol2.FieldName = "CSDBIT"
        Me.viewDilimlerCol2.Caption = "Bitiş"
        Me.viewDilimlerCol2.Visible = True
        Me.viewDilimlerCol2.VisibleIndex = 2
        Me.viewDilimlerCol2.Width = 85
        Me.viewDilimlerCol2.AppearanceHeader.Options.UseTextOptions = True
        Me.viewDilimlerCol2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.viewDilimlerCol3.Name = "viewDilimlerCol3"
        Me.viewDilimlerCol3.FieldName = "CSDERTESIGUN"
        Me.viewDilimlerCol3.Caption = "Ertesi Gün"
        Me.viewDilimlerCol3.Visible = True
        Me.viewDilimlerCol3.VisibleIndex = 3
        Me.viewDilimlerCol3.Width = 80
        Me.viewDilimlerCol3.AppearanceHeader.Options.UseTextOptions = True
        Me.viewDilimlerCol3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.viewDilimlerCol4.Name = "viewDilimlerCol4"
        Me.viewDilimlerCol4.FieldName = "CSDMINDAKIKA"
        Me.viewDilimlerCol4.Caption = "Min. Süre"
        Me.viewDilimlerCol4.Visible = True
        Me.viewDilimlerCol4.VisibleIndex = 4
        Me.viewDilimlerCol4.Width = 90
        Me.viewDilimlerCol4.AppearanceHeader.Options.UseTextOptions = True
        Me.viewDilimlerCol4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.viewDilimlerCol5.Name = "viewDilimlerCol5"
        Me.viewDilimlerCol5.FieldName = "CSDMAXDAKIKA"
        Me.viewDilimlerCol5.Caption = "Maks. Süre"
        Me.viewDilimlerCol5.Visible = True
        Me.viewDilimlerCol5.VisibleIndex = 5
        Me.viewDilimlerCol5.Width = 90
        Me.viewDilimlerCol5.AppearanceHeader.Options.UseTextOptions = True
        Me.viewDilimlerCol5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.viewDilimler.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.viewDilimlerCol0, Me.viewDilimlerCol1, Me.viewDilimlerCol2, Me.viewDilimlerCol3, Me.viewDilimlerCol4, Me.viewDilimlerCol5})
        Me.viewDilimler.OptionsBehavior.Editable = False
        Me.viewDilimler.OptionsBehavior.AutoPopulateColumns = False
        Me.viewDilimler.OptionsView.ShowGroupPanel = False
        Me.viewDilimler.OptionsView.ShowAutoFilterRow = True
        Me.viewDilimler.OptionsView.ColumnAutoWidth = False
        Me.viewDilimler.OptionsLayout.Columns.RemoveOldColumns = True
        Me.viewDilimler.ColumnPanelRowHeight = 38
        Me.pnlDilim.Controls.Add(Me.grdDilimler, 0, 2)
        Me.grdDilimler.TabIndex = 20
        Me.grdDilimler.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'lblMolaAd
        '
        Me.lblMolaAd.Name = "lblMolaAd"
        Me.lblMolaAd.Text = "Mola Adı"
        Me.lblMolaAd.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlMolaEdit.Controls.Add(Me.lblMolaAd, 0, 0)
        Me.lblMolaAd.TabIndex = 0
        Me.lblMolaAd.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtMolaAd
        '
        Me.txtMolaAd.Name = "txtMolaAd"
        Me.pnlMolaEdit.Controls.Add(Me.txtMolaAd, 1, 0)
        Me.txtMolaAd.TabIndex = 1
        Me.pnlMolaEdit.SetColumnSpan(Me.txtMolaAd, 7)
        Me.txtMolaAd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMolaAd.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtMolaAd.EnterMoveNextControl = True
        Me.txtMolaAd.Properties.MaxLength = 100
        '
        'lblMolaBas
        '
        Me.lblMolaBas.Name = "lblMolaBas"
        Me.lblMolaBas.Text = "Başlangıç"
        Me.lblMolaBas.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlMolaEdit.Controls.Add(Me.lblMolaBas, 0, 1)
        Me.lblMolaBas.TabIndex = 10
        Me.lblMolaBas.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtMolaBas
        '
        Me.txtMolaBas.Name = "txtMolaBas"
        Me.pnlMolaEdit.Controls.Add(Me.txtMolaBas, 1, 1)
        Me.txtMolaBas.TabIndex = 11
        Me.txtMolaBas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMolaBas.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtMolaBas.EnterMoveNextControl = True
        Me.txtMolaBas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtMolaBas.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtMolaBas.Properties.DisplayFormat.FormatString = "HH:mm"
        Me.txtMolaBas.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtMolaBas.Properties.EditFormat.FormatString = "HH:mm"
        Me.txtMolaBas.Properties.Mask.EditMask = "HH:mm"
        Me.txtMolaBas.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtMolaBas.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        '
        'lblMolaBit
        '
        Me.lblMolaBit.Name = "lblMolaBit"
        Me.lblMolaBit.Text = "Bitiş"
        Me.lblMolaBit.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlMolaEdit.Controls.Add(Me.lblMolaBit, 2, 1)
        Me.lblMolaBit.TabIndex = 12
        Me.lblMolaBit.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtMolaBit
        '
        Me.txtMolaBit.Name = "txtMolaBit"
        Me.pnlMolaEdit.Controls.Add(Me.txtMolaBit, 3, 1)
        Me.txtMolaBit.TabIndex = 13
        Me.txtMolaBit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMolaBit.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtMolaBit.EnterMoveNextControl = True
        Me.txtMolaBit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtMolaBit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtMolaBit.Properties.DisplayFormat.FormatString = "HH:mm"
        Me.txtMolaBit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtMolaBit.Properties.EditFormat.FormatString = "HH:mm"
        Me.txtMolaBit.Properties.Mask.EditMask = "HH:mm"
        Me.txtMolaBit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtMolaBit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        '
        'chkMolaDus
        '
        Me.chkMolaDus.Name = "chkMolaDus"
        Me.pnlMolaEdit.Controls.Add(Me.chkMolaDus, 4, 1)
        Me.chkMolaDus.TabIndex = 14
        Me.pnlMolaEdit.SetColumnSpan(Me.chkMolaDus, 4)
        Me.chkMolaDus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkMolaDus.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.chkMolaDus.EnterMoveNextControl = True
        Me.chkMolaDus.Properties.Caption = "Çalışma süresinden düş"
        '
        'grdMolalar
        '
        Me.grdMolalar.Name = "grdMolalar"
        Me.grdMolalar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.viewMolalar.Name = "viewMolalar"
        Me.grdMolalar.MainView = Me.viewMolalar
        Me.grdMolalar.MenuManager = Me.BarManager1
        Me.viewMolalar.GridControl = Me.grdMolalar
        Me.grdMolalar.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.viewMolalar})
        Me.viewMolalarCol0.Name = "viewMolalarCol0"
        Me.viewMolalarCol0.FieldName = "CSMADI"
        Me.viewMolalarCol0.Caption = "Mola Adı"
        Me.viewMolalarCol0.Visible = True
        Me.viewMolalarCol0.VisibleIndex = 0
        Me.viewMolalarCol0.Width = 260
        Me.viewMolalarCol0.AppearanceHeader.Options.UseTextOptions = True
        Me.viewMolalarCol0.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.viewMolalarCol1.Name = "viewMolalarCol1"
        Me.viewMolalarCol1.FieldName = "CSMBAS"
        Me.viewMolalarCol1.Caption = "Başlangıç"
        Me.viewMolalarCol1.Visible = True
        Me.viewMolalarCol1.VisibleIndex = 1
        Me.viewMolalarCol1.Width = 95
        Me.viewMolalarCol1.AppearanceHeader.Options.UseTextOptions = True
        Me.viewMolalarCol1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.viewMolalarCol2.Name = "viewMolalarCol2"
        Me.viewMolalarCol2.FieldName = "CSMBIT"
        Me.viewMolalarCol2.Caption = "Bitiş"
        Me.viewMolalarCol2.Visible = True
        Me.viewMolalarCol2.VisibleIndex = 2
        Me.viewMolalarCol2.Width = 95
        Me.viewMolalarCol2.AppearanceHeader.Options.UseTextOptions = True
        Me.viewMolalarCol2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.viewMolalarCol3.Name = "viewMolalarCol3"
        Me.viewMolalarCol3.FieldName = "CSMERTESIGUN"
        Me.viewMolalarCol3.Caption = "Ertesi Gün"
        Me.viewMolalarCol3.Visible = True
        Me.viewMolalarCol3.VisibleIndex = 3
        Me.viewMolalarCol3.Width = 90
        Me.viewMolalarCol3.AppearanceHeader.Options.UseTextOptions = True
        Me.viewMolalarCol3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.viewMolalarCol4.Name = "viewMolalarCol4"
        Me.viewMolalarCol4.FieldName = "CSMDUS"
        Me.viewMolalarCol4.Caption = "Süreden Düş"
        Me.viewMolalarCol4.Visible = True
        Me.viewMolalarCol4.VisibleIndex = 4
        Me.viewMolalarCol4.Width = 110
        Me.viewMolalarCol4.AppearanceHeader.Options.UseTextOptions = True
        Me.viewMolalarCol4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.viewMolalar.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.viewMolalarCol0, Me.viewMolalarCol1, Me.viewMolalarCol2, Me.viewMolalarCol3, Me.viewMolalarCol4})
        Me.viewMolalar.OptionsBehavior.Editable = False
        Me.viewMolalar.OptionsBehavior.AutoPopulateColumns = False
        Me.viewMolalar.OptionsView.ShowGroupPanel = False
        Me.viewMolalar.OptionsView.ShowAutoFilterRow = True
        Me.viewMolalar.OptionsView.ColumnAutoWidth = False
        Me.viewMolalar.OptionsLayout.Columns.RemoveOldColumns = True
        Me.viewMolalar.ColumnPanelRowHeight = 38
        Me.pnlMola.Controls.Add(Me.grdMolalar, 0, 2)
        Me.grdMolalar.TabIndex = 20
        Me.grdMolalar.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'grpSecenekler
        '
        Me.grpSecenekler.Name = "grpSecenekler"
        Me.grpSecenekler.Text = "Hesaplama Seçenekleri"
        Me.pnlSag.Controls.Add(Me.grpSecenekler, 0, 2)
        Me.grpSecenekler.TabIndex = 20
        Me.grpSecenekler.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'pnlSecenekler
        '
        Me.pnlSecenekler.Name = "pnlSecenekler"
        Me.grpSecenekler.Controls.Add(Me.pnlSecenekler)
        Me.pnlSecenekler.TabIndex = 0
        Me.pnlSecenekler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSecenekler.ColumnCount = 4
        Me.pnlSecenekler.RowCount = 4
        Me.pnlSecenekler.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlSecenekler.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 190.0!))
        Me.pnlSecenekler.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.pnlSecenekler.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.pnlSecenekler.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.pnlSecenekler.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.pnlSecenekler.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.pnlSecenekler.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.pnlSecenekler.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.pnlSecenekler.Padding = New System.Windows.Forms.Padding(8, 3, 8, 3)
        '
        'chkOnceNormal
        '
        Me.chkOnceNormal.Name = "chkOnceNormal"
        Me.pnlSecenekler.Controls.Add(Me.chkOnceNormal, 0, 0)
        Me.chkOnceNormal.TabIndex = 0
        Me.pnlSecenekler.SetColumnSpan(Me.chkOnceNormal, 4)
        Me.chkOnceNormal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkOnceNormal.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.chkOnceNormal.EnterMoveNextControl = True
        Me.chkOnceNormal.Properties.Caption = "Önce normal çalışmayı, sonra fazla mesaiyi hesapla"
        '
        'chkErtesiGuneSay
        '
        Me.chkErtesiGuneSay.Name = "chkErtesiGuneSay"
        Me.pnlSecenekler.Controls.Add(Me.chkErtesiGuneSay, 0, 1)
        Me.chkErtesiGuneSay.TabIndex = 10
        Me.pnlSecenekler.SetColumnSpan(Me.chkErtesiGuneSay, 4)
        Me.chkErtesiGuneSay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkErtesiGuneSay.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.chkErtesiGuneSay.EnterMoveNextControl = True
        Me.chkErtesiGuneSay.Properties.Caption = "Çalışmayı bir sonraki güne say"
        '
        'chkGunEkle
        '
        Me.chkGunEkle.Name = "chkGunEkle"
        Me.pnlSecenekler.Controls.Add(Me.chkGunEkle, 0, 2)
        Me.chkGunEkle.TabIndex = 20
        Me.chkGunEkle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkGunEkle.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.chkGunEkle.EnterMoveNextControl = True
        Me.chkGunEkle.Properties.Caption = "Bir tam gün say:"
        '
        'txtGunAlani
        '
        Me.txtGunAlani.Name = "txtGunAlani"
        Me.pnlSecenekler.Controls.Add(Me.txtGunAlani, 1, 2)
        Me.txtGunAlani.TabIndex = 21
        Me.txtGunAlani.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtGunAlani.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtGunAlani.EnterMoveNextControl = True
        Me.txtGunAlani.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtGunAlani.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ADI", "Bordro Alanı")})
        Me.txtGunAlani.Properties.ValueMember = "ID"
        Me.txtGunAlani.Properties.DisplayMember = "ADI"
        Me.txtGunAlani.Properties.NullText = "Seçiniz..."
        '
        'txtGunEsik
        '
        Me.txtGunEsik.Name = "txtGunEsik"
        Me.pnlSecenekler.Controls.Add(Me.txtGunEsik, 2, 2)
        Me.txtGunEsik.TabIndex = 22
        Me.txtGunEsik.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtGunEsik.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtGunEsik.EnterMoveNextControl = True
        Me.txtGunEsik.Properties.MaxLength = 5
        '
        'lblEsik
        '
        Me.lblEsik.Name = "lblEsik"
        Me.lblEsik.Text = "süresini aşarsa"
        Me.lblEsik.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlSecenekler.Controls.Add(Me.lblEsik, 3, 2)
        Me.lblEsik.TabIndex = 23
        Me.lblEsik.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'lblKayitNot
        '
        Me.lblKayitNot.Name = "lblKayitNot"
        Me.lblKayitNot.Text = "Dilim ve mola değişiklikleri Kaydet (F2) ile kaydedilir. Düzenlemek için satırı çift tıklayınız."
        Me.lblKayitNot.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlSecenekler.Controls.Add(Me.lblKayitNot, 0, 3)
        Me.lblKayitNot.TabIndex = 30
        Me.pnlSecenekler.SetColumnSpan(Me.lblKayitNot, 4)
        Me.lblKayitNot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblKayitNot.Appearance.ForeColor = System.Drawing.Color.DimGray
        '
        'BarManager1
        '
        Me.BarManager1.Form = Me
        '
        'BarTools0
        '
        Me.BarTools0.BarName = "BarTools0"
        Me.BarTools0.Text = "BarTools0"
        Me.BarTools0.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarTools0.OptionsBar.AllowQuickCustomization = False
        Me.BarTools0.OptionsBar.DrawBorder = False
        Me.BarTools0.OptionsBar.UseWholeRow = True
        Me.btnKaydet.Name = "btnKaydet"
        Me.btnKaydet.Caption = "Kaydet"
        Me.btnKaydet.Id = 0
        Me.btnKaydet.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("Save;Size16x16")
        Me.btnKaydet.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnYeni.Name = "btnYeni"
        Me.btnYeni.Caption = "Yeni"
        Me.btnYeni.Id = 1
        Me.btnYeni.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("New;Size16x16")
        Me.btnSil.Name = "btnSil"
        Me.btnSil.Caption = "Sil"
        Me.btnSil.Id = 2
        Me.btnSil.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("Delete;Size16x16")
        Me.btnDisaVer.Name = "btnDisaVer"
        Me.btnDisaVer.Caption = "Dışa Ver"
        Me.btnDisaVer.Id = 3
        Me.btnDisaVer.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("ExportToXLS;Size16x16")
        Me.btnKapat.Name = "btnKapat"
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 4
        Me.btnKapat.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("Close;Size16x16")
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.BarTools0.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYeni, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSil, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDisaVer, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        '
        'BarTools1
        '
        Me.BarTools1.BarName = "BarTools1"
        Me.BarTools1.Text = "BarTools1"
        Me.BarTools1.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.BarTools1.StandaloneBarDockControl = Me.dockDilim
        Me.BarTools1.OptionsBar.AllowQuickCustomization = False
        Me.BarTools1.OptionsBar.DrawBorder = False
        Me.BarTools1.OptionsBar.UseWholeRow = True
        Me.btnDilimEkle.Name = "btnDilimEkle"
        Me.btnDilimEkle.Caption = "Ekle"
        Me.btnDilimEkle.Id = 5
        Me.btnDilimEkle.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("Add;Size16x16")
        Me.btnDilimGuncelle.Name = "btnDilimGuncelle"
        Me.btnDilimGuncelle.Caption = "Güncelle"
        Me.btnDilimGuncelle.Id = 6
        Me.btnDilimGuncelle.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("Edit;Size16x16")
        Me.btnDilimYeni.Name = "btnDilimYeni"
        Me.btnDilimYeni.Caption = "Temizle"
        Me.btnDilimYeni.Id = 7
        Me.btnDilimYeni.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("New;Size16x16")
        Me.btnDilimSil.Name = "btnDilimSil"
        Me.btnDilimSil.Caption = "Sil"
        Me.btnDilimSil.Id = 8
        Me.btnDilimSil.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("Delete;Size16x16")
        Me.BarTools1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDilimEkle, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDilimGuncelle, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDilimYeni, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDilimSil, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        '
        'BarTools2
        '
        Me.BarTools2.BarName = "BarTools2"
        Me.BarTools2.Text = "BarTools2"
        Me.BarTools2.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.BarTools2.StandaloneBarDockControl = Me.dockMola
        Me.BarTools2.OptionsBar.AllowQuickCustomization = False
        Me.BarTools2.OptionsBar.DrawBorder = False
        Me.BarTools2.OptionsBar.UseWholeRow = True
        Me.btnMolaEkle.Name = "btnMolaEkle"
        Me.btnMolaEkle.Caption = "Ekle"
        Me.btnMolaEkle.Id = 9
        Me.btnMolaEkle.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("Add;Size16x16")
        Me.btnMolaGuncelle.Name = "btnMolaGuncelle"
        Me.btnMolaGuncelle.Caption = "Güncelle"
        Me.btnMolaGuncelle.Id = 10
        Me.btnMolaGuncelle.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("Edit;Size16x16")
        Me.btnMolaYeni.Name = "btnMolaYeni"
        Me.btnMolaYeni.Caption = "Temizle"
        Me.btnMolaYeni.Id = 11
        Me.btnMolaYeni.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("New;Size16x16")
        Me.btnMolaSil.Name = "btnMolaSil"
        Me.btnMolaSil.Caption = "Sil"
        Me.btnMolaSil.Id = 12
        Me.btnMolaSil.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("Delete;Size16x16")
        Me.BarTools2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnMolaEkle, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnMolaGuncelle, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnMolaYeni, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnMolaSil, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        '
        'barDockControlTop
        '
        Me.barDockControlTop.Name = "barDockControlTop"
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.CausesValidation = False
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.Controls.Add(Me.barDockControlTop)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.Name = "barDockControlBottom"
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.CausesValidation = False
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlBottom)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.Name = "barDockControlLeft"
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.CausesValidation = False
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlLeft)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.Name = "barDockControlRight"
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.CausesValidation = False
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlRight)
        Me.BarManager1.DockControls.Add(Me.dockDilim)
        Me.dockDilim.Manager = Me.BarManager1
        Me.BarManager1.DockControls.Add(Me.dockMola)
        Me.dockMola.Manager = Me.BarManager1
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarTools0, Me.BarTools1, Me.BarTools2})
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKaydet, Me.btnYeni, Me.btnSil, Me.btnDisaVer, Me.btnKapat, Me.btnDilimEkle, Me.btnDilimGuncelle, Me.btnDilimYeni, Me.btnDilimSil, Me.btnMolaEkle, Me.btnMolaGuncelle, Me.btnMolaYeni, Me.btnMolaSil})
        Me.BarManager1.MaxItemId = 13
        '
        'FrmTanimCalismaSaatleri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1240, 820)
        Me.MinimumSize = New System.Drawing.Size(1100, 740)
        Me.Name = "FrmTanimCalismaSaatleri"
        Me.Text = "Çalışma Saatleri ve Mola Tanımları"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.grpTanimlar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdTanimlar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.viewTanimlar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSaatler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGiris.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCikis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErkenGiris.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGecGiris.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErkenCikis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGecCikis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGunDonum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGunBitis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAktif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCikisErtesi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabDetaylar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBordro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDilimBas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDilimBit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMinSure.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMaxSure.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDilimler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.viewDilimler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMolaAd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMolaBas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMolaBit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMolaDus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMolalar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.viewMolalar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSecenekler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOnceNormal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkErtesiGuneSay.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGunEkle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGunAlani.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGunEsik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSecenekler.ResumeLayout(False)
        Me.grpSecenekler.ResumeLayout(False)
        Me.pnlMolaEdit.ResumeLayout(False)
        Me.pnlMola.ResumeLayout(False)
        Me.pnlDilimEdit.ResumeLayout(False)
        Me.pnlDilim.ResumeLayout(False)
        Me.tabMolalar.ResumeLayout(False)
        Me.tabDilimler.ResumeLayout(False)
        Me.tabDetaylar.ResumeLayout(False)
        Me.pnlSaatler.ResumeLayout(False)
        Me.grpSaatler.ResumeLayout(False)
        Me.pnlSag.ResumeLayout(False)
        Me.grpTanimlar.ResumeLayout(False)
        Me.pnlGovde.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmTanimTatil
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pnlGovde = New System.Windows.Forms.TableLayoutPanel()
        Me.grpBilgi = New DevExpress.XtraEditors.GroupControl()
        Me.pnlBilgi = New System.Windows.Forms.TableLayoutPanel()
        Me.lbltxtAd = New DevExpress.XtraEditors.LabelControl()
        Me.txtAd = New DevExpress.XtraEditors.TextEdit()
        Me.lbltxtKisaAd = New DevExpress.XtraEditors.LabelControl()
        Me.txtKisaAd = New DevExpress.XtraEditors.TextEdit()
        Me.lbltxtHak = New DevExpress.XtraEditors.LabelControl()
        Me.txtHak = New DevExpress.XtraEditors.TextEdit()
        Me.lbltxtAlan = New DevExpress.XtraEditors.LabelControl()
        Me.txtAlan = New DevExpress.XtraEditors.LookUpEdit()
        Me.lbltxtTur = New DevExpress.XtraEditors.LabelControl()
        Me.txtTur = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkGun = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAktif = New DevExpress.XtraEditors.CheckEdit()
        Me.lblKismi = New DevExpress.XtraEditors.LabelControl()
        Me.grpListe = New DevExpress.XtraEditors.GroupControl()
        Me.grdTatil = New DevExpress.XtraGrid.GridControl()
        Me.viewTatil = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.viewTatilCol0 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.viewTatilCol1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.viewTatilCol2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.viewTatilCol3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.viewTatilCol4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.viewTatilCol5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.viewTatilCol6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblNot = New DevExpress.XtraEditors.LabelControl()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarTools0 = New DevExpress.XtraBars.Bar()
        Me.btnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.grpBilgi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKisaAd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAlan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGun.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAktif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpListe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdTatil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.viewTatil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.pnlGovde.SuspendLayout()
        Me.grpBilgi.SuspendLayout()
        Me.pnlBilgi.SuspendLayout()
        Me.grpListe.SuspendLayout()
        '
        'pnlGovde
        '
        Me.pnlGovde.ColumnCount = 1
        Me.pnlGovde.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.pnlGovde.Controls.Add(Me.grpBilgi, 0, 0)
        Me.pnlGovde.Controls.Add(Me.grpListe, 0, 1)
        Me.pnlGovde.Controls.Add(Me.lblNot, 0, 2)
        Me.pnlGovde.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGovde.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlGovde.Name = "pnlGovde"
        Me.pnlGovde.Padding = New System.Windows.Forms.Padding(12)
        Me.pnlGovde.RowCount = 3
        Me.pnlGovde.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 265.0!))
        Me.pnlGovde.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.pnlGovde.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        '
        'grpBilgi
        '
        Me.grpBilgi.Controls.Add(Me.pnlBilgi)
        Me.grpBilgi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpBilgi.Name = "grpBilgi"
        Me.grpBilgi.TabIndex = 0
        Me.grpBilgi.Text = "Tatil ve Hesaplama Bilgileri"
        '
        'pnlBilgi
        '
        Me.pnlBilgi.ColumnCount = 4
        Me.pnlBilgi.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.pnlBilgi.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.pnlBilgi.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.pnlBilgi.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.pnlBilgi.Controls.Add(Me.lbltxtAd, 0, 0)
        Me.pnlBilgi.Controls.Add(Me.txtAd, 1, 0)
        Me.pnlBilgi.Controls.Add(Me.lbltxtKisaAd, 2, 0)
        Me.pnlBilgi.Controls.Add(Me.txtKisaAd, 3, 0)
        Me.pnlBilgi.Controls.Add(Me.lbltxtHak, 0, 1)
        Me.pnlBilgi.Controls.Add(Me.txtHak, 1, 1)
        Me.pnlBilgi.Controls.Add(Me.lbltxtAlan, 2, 1)
        Me.pnlBilgi.Controls.Add(Me.txtAlan, 3, 1)
        Me.pnlBilgi.Controls.Add(Me.lbltxtTur, 0, 2)
        Me.pnlBilgi.Controls.Add(Me.txtTur, 1, 2)
        Me.pnlBilgi.Controls.Add(Me.chkGun, 0, 3)
        Me.pnlBilgi.Controls.Add(Me.chkAktif, 0, 4)
        Me.pnlBilgi.Controls.Add(Me.lblKismi, 0, 5)
        Me.pnlBilgi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBilgi.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlBilgi.Name = "pnlBilgi"
        Me.pnlBilgi.Padding = New System.Windows.Forms.Padding(10)
        Me.pnlBilgi.RowCount = 6
        Me.pnlBilgi.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.pnlBilgi.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.pnlBilgi.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.pnlBilgi.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.pnlBilgi.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.pnlBilgi.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.pnlBilgi.TabIndex = 0
        '
        'lbltxtAd
        '
        Me.lbltxtAd.Name = "lbltxtAd"
        Me.lbltxtAd.Text = "Tatil Adı"
        Me.lbltxtAd.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbltxtAd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbltxtAd.TabIndex = 0
        '
        'txtAd
        '
        Me.txtAd.Name = "txtAd"
        Me.txtAd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAd.TabIndex = 1
        Me.txtAd.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtAd.EnterMoveNextControl = True
        Me.txtAd.Properties.MaxLength = 100
        '
        'lbltxtKisaAd
        '
        Me.lbltxtKisaAd.Name = "lbltxtKisaAd"
        Me.lbltxtKisaAd.Text = "Kısa Ad"
        Me.lbltxtKisaAd.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbltxtKisaAd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbltxtKisaAd.TabIndex = 2
        '
        'txtKisaAd
        '
        Me.txtKisaAd.Name = "txtKisaAd"
        Me.txtKisaAd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtKisaAd.TabIndex = 3
        Me.txtKisaAd.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtKisaAd.EnterMoveNextControl = True
        Me.txtKisaAd.Properties.MaxLength = 20
        '
        'lbltxtHak
        '
        Me.lbltxtHak.Name = "lbltxtHak"
        Me.lbltxtHak.Text = "Hak Edilen Süre (SS:dd)"
        Me.lbltxtHak.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbltxtHak.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbltxtHak.TabIndex = 10
        '
        'txtHak
        '
        Me.txtHak.Name = "txtHak"
        Me.txtHak.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHak.TabIndex = 11
        Me.txtHak.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtHak.EnterMoveNextControl = True
        Me.txtHak.Properties.MaxLength = 5
        '
        'lbltxtAlan
        '
        Me.lbltxtAlan.Name = "lbltxtAlan"
        Me.lbltxtAlan.Text = "Bordro Alanı"
        Me.lbltxtAlan.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbltxtAlan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbltxtAlan.TabIndex = 12
        '
        'txtAlan
        '
        Me.txtAlan.Name = "txtAlan"
        Me.txtAlan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAlan.TabIndex = 13
        Me.txtAlan.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtAlan.EnterMoveNextControl = True
        Me.txtAlan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtAlan.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ADI", "Bordro Alanı")})
        Me.txtAlan.Properties.ValueMember = "ID"
        Me.txtAlan.Properties.DisplayMember = "ADI"
        Me.txtAlan.Properties.NullText = "Seçiniz..."
        '
        'lbltxtTur
        '
        Me.lbltxtTur.Name = "lbltxtTur"
        Me.lbltxtTur.Text = "Hesaplama Türü"
        Me.lbltxtTur.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbltxtTur.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbltxtTur.TabIndex = 20
        '
        'txtTur
        '
        Me.txtTur.Name = "txtTur"
        Me.txtTur.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTur.TabIndex = 21
        Me.pnlBilgi.SetColumnSpan(Me.txtTur, 3)
        Me.txtTur.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtTur.EnterMoveNextControl = True
        Me.txtTur.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtTur.Properties.Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo))
        Me.txtTur.Properties.Items.AddRange(New Object() {"Yalnız tatil hakkını ver; çalışmayı hesaba katma", "Tatil hakkını ve plana göre çalışmasını birlikte ver", "Yalnız plana göre çalışmasını ver; tatil hakkı ekleme", "Çalışmışsa tatil hakkını ve plana göre çalışmasını ver"})
        '
        'chkGun
        '
        Me.chkGun.Name = "chkGun"
        Me.chkGun.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkGun.TabIndex = 30
        Me.pnlBilgi.SetColumnSpan(Me.chkGun, 4)
        Me.chkGun.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.chkGun.EnterMoveNextControl = True
        Me.chkGun.Properties.Caption = "Normal çalışma alanına 1 tam gün ekle"
        '
        'chkAktif
        '
        Me.chkAktif.Name = "chkAktif"
        Me.chkAktif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkAktif.TabIndex = 40
        Me.pnlBilgi.SetColumnSpan(Me.chkAktif, 4)
        Me.chkAktif.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.chkAktif.EnterMoveNextControl = True
        Me.chkAktif.Properties.Caption = "Aktif Tatil Tanımı"
        '
        'lblKismi
        '
        Me.lblKismi.Name = "lblKismi"
        Me.lblKismi.Text = "Yarım gün tatillerin saat aralığı yıllık planda belirlenir. Hak edilen süreyi bu t" &
    "anımda giriniz."
        Me.lblKismi.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblKismi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblKismi.TabIndex = 50
        Me.pnlBilgi.SetColumnSpan(Me.lblKismi, 4)
        '
        'grpListe
        '
        Me.grpListe.Controls.Add(Me.grdTatil)
        Me.grpListe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpListe.Name = "grpListe"
        Me.grpListe.TabIndex = 10
        Me.grpListe.Text = "Kayıtlı Tatiller"
        '
        'grdTatil
        '
        Me.grdTatil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdTatil.MainView = Me.viewTatil
        Me.grdTatil.MenuManager = Me.BarManager1
        Me.grdTatil.Name = "grdTatil"
        Me.grdTatil.TabIndex = 0
        Me.grdTatil.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.viewTatil})
        '
        'viewTatil
        '
        Me.viewTatil.GridControl = Me.grdTatil
        Me.viewTatil.Name = "viewTatil"
        Me.viewTatil.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.viewTatilCol0, Me.viewTatilCol1, Me.viewTatilCol2, Me.viewTatilCol3, Me.viewTatilCol4, Me.viewTatilCol5, Me.viewTatilCol6})
        Me.viewTatil.OptionsBehavior.Editable = False
        Me.viewTatil.OptionsBehavior.AutoPopulateColumns = False
        Me.viewTatil.OptionsView.ShowGroupPanel = False
        Me.viewTatil.OptionsView.ShowAutoFilterRow = True
        Me.viewTatil.OptionsView.ColumnAutoWidth = False
        Me.viewTatil.OptionsLayout.Columns.RemoveOldColumns = True
        Me.viewTatil.ColumnPanelRowHeight = 38
        '
        'viewTatilCol0
        '
        Me.viewTatilCol0.Name = "viewTatilCol0"
        Me.viewTatilCol0.FieldName = "TATADI"
        Me.viewTatilCol0.Caption = "Tatil Adı"
        Me.viewTatilCol0.Visible = True
        Me.viewTatilCol0.VisibleIndex = 0
        Me.viewTatilCol0.Width = 200
        Me.viewTatilCol0.AppearanceHeader.Options.UseTextOptions = True
        Me.viewTatilCol0.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        '
        'viewTatilCol1
        '
        Me.viewTatilCol1.Name = "viewTatilCol1"
        Me.viewTatilCol1.FieldName = "TATKISAAD"
        Me.viewTatilCol1.Caption = "Kısa Ad"
        Me.viewTatilCol1.Visible = True
        Me.viewTatilCol1.VisibleIndex = 1
        Me.viewTatilCol1.Width = 90
        Me.viewTatilCol1.AppearanceHeader.Options.UseTextOptions = True
        Me.viewTatilCol1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        '
        'viewTatilCol2
        '
        Me.viewTatilCol2.Name = "viewTatilCol2"
        Me.viewTatilCol2.FieldName = "TATHAKDAKIKA"
        Me.viewTatilCol2.Caption = "Hak Edilen Süre"
        Me.viewTatilCol2.Visible = True
        Me.viewTatilCol2.VisibleIndex = 2
        Me.viewTatilCol2.Width = 100
        Me.viewTatilCol2.AppearanceHeader.Options.UseTextOptions = True
        Me.viewTatilCol2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        '
        'viewTatilCol3
        '
        Me.viewTatilCol3.Name = "viewTatilCol3"
        Me.viewTatilCol3.FieldName = "TATALAN"
        Me.viewTatilCol3.Caption = "Bordro Alanı"
        Me.viewTatilCol3.Visible = True
        Me.viewTatilCol3.VisibleIndex = 3
        Me.viewTatilCol3.Width = 140
        Me.viewTatilCol3.AppearanceHeader.Options.UseTextOptions = True
        Me.viewTatilCol3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        '
        'viewTatilCol4
        '
        Me.viewTatilCol4.Name = "viewTatilCol4"
        Me.viewTatilCol4.FieldName = "TATHESAPTURU"
        Me.viewTatilCol4.Caption = "Hesaplama Türü"
        Me.viewTatilCol4.Visible = True
        Me.viewTatilCol4.VisibleIndex = 4
        Me.viewTatilCol4.Width = 350
        Me.viewTatilCol4.AppearanceHeader.Options.UseTextOptions = True
        Me.viewTatilCol4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        '
        'viewTatilCol5
        '
        Me.viewTatilCol5.Name = "viewTatilCol5"
        Me.viewTatilCol5.FieldName = "TATGUN"
        Me.viewTatilCol5.Caption = "Tam Gün"
        Me.viewTatilCol5.Visible = True
        Me.viewTatilCol5.VisibleIndex = 5
        Me.viewTatilCol5.Width = 80
        Me.viewTatilCol5.AppearanceHeader.Options.UseTextOptions = True
        Me.viewTatilCol5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        '
        'viewTatilCol6
        '
        Me.viewTatilCol6.Name = "viewTatilCol6"
        Me.viewTatilCol6.FieldName = "TATAKTIF"
        Me.viewTatilCol6.Caption = "Aktif"
        Me.viewTatilCol6.Visible = True
        Me.viewTatilCol6.VisibleIndex = 6
        Me.viewTatilCol6.Width = 60
        Me.viewTatilCol6.AppearanceHeader.Options.UseTextOptions = True
        Me.viewTatilCol6.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        '
        'lblNot
        '
        Me.lblNot.Name = "lblNot"
        Me.lblNot.Text = "Düzenlemek için satırı çift tıklayınız. F2: Kaydet   |   Esc: Kapat"
        Me.lblNot.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblNot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNot.TabIndex = 20
        Me.lblNot.Appearance.ForeColor = System.Drawing.Color.DimGray
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarTools0})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKaydet, Me.btnYeni, Me.btnSil, Me.btnDisaVer, Me.btnKapat})
        Me.BarManager1.MaxItemId = 5
        '
        'BarTools0
        '
        Me.BarTools0.BarName = "BarTools0"
        Me.BarTools0.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarTools0.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYeni, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSil, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDisaVer, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.BarTools0.OptionsBar.AllowQuickCustomization = False
        Me.BarTools0.OptionsBar.DrawBorder = False
        Me.BarTools0.OptionsBar.UseWholeRow = True
        Me.BarTools0.Text = "BarTools0"
        '
        'btnKaydet
        '
        Me.btnKaydet.Caption = "Kaydet"
        Me.btnKaydet.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("Save;Size16x16")
        Me.btnKaydet.Id = 0
        Me.btnKaydet.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnKaydet.Name = "btnKaydet"
        '
        'btnYeni
        '
        Me.btnYeni.Caption = "Yeni"
        Me.btnYeni.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("New;Size16x16")
        Me.btnYeni.Id = 1
        Me.btnYeni.Name = "btnYeni"
        '
        'btnSil
        '
        Me.btnSil.Caption = "Sil"
        Me.btnSil.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("Delete;Size16x16")
        Me.btnSil.Id = 2
        Me.btnSil.Name = "btnSil"
        '
        'btnDisaVer
        '
        Me.btnDisaVer.Caption = "Dışa Ver"
        Me.btnDisaVer.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("ExportToXLS;Size16x16")
        Me.btnDisaVer.Id = 3
        Me.btnDisaVer.Name = "btnDisaVer"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("Close;Size16x16")
        Me.btnKapat.Id = 4
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnKapat.Name = "btnKapat"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Name = "barDockControlTop"
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Name = "barDockControlBottom"
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Name = "barDockControlLeft"
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Name = "barDockControlRight"
        '
        'FrmTanimTatil
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.pnlGovde)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.MinimumSize = New System.Drawing.Size(1000, 700)
        Me.Name = "FrmTanimTatil"
        Me.Text = "Tatil Tanımları"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.grpBilgi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKisaAd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAlan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGun.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAktif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpListe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdTatil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.viewTatil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpListe.ResumeLayout(False)
        Me.pnlBilgi.ResumeLayout(False)
        Me.grpBilgi.ResumeLayout(False)
        Me.pnlGovde.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents pnlGovde As TableLayoutPanel
    Friend WithEvents grpBilgi As DevExpress.XtraEditors.GroupControl
    Friend WithEvents pnlBilgi As TableLayoutPanel
    Friend WithEvents lbltxtAd As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbltxtKisaAd As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtKisaAd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbltxtHak As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtHak As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbltxtAlan As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAlan As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lbltxtTur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTur As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents chkGun As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAktif As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblKismi As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpListe As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grdTatil As DevExpress.XtraGrid.GridControl
    Friend WithEvents viewTatil As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents viewTatilCol0 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents viewTatilCol1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents viewTatilCol2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents viewTatilCol3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents viewTatilCol4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents viewTatilCol5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents viewTatilCol6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblNot As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents BarTools0 As DevExpress.XtraBars.Bar
    Friend WithEvents btnKaydet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYeni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSil As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDisaVer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl

End Class

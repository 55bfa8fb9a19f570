<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmTanimYillikIzinParametre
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
        Me.pnlGrup = New System.Windows.Forms.TableLayoutPanel()
        Me.lblGrup = New DevExpress.XtraEditors.LabelControl()
        Me.txtGrup = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.grpBilgiler = New DevExpress.XtraEditors.GroupControl()
        Me.pnlBilgiler = New System.Windows.Forms.TableLayoutPanel()
        Me.lbltxtBasYil = New DevExpress.XtraEditors.LabelControl()
        Me.txtBasYil = New DevExpress.XtraEditors.SpinEdit()
        Me.lbltxtBitYil = New DevExpress.XtraEditors.LabelControl()
        Me.txtBitYil = New DevExpress.XtraEditors.SpinEdit()
        Me.lbltxtGun = New DevExpress.XtraEditors.LabelControl()
        Me.txtGun = New DevExpress.XtraEditors.SpinEdit()
        Me.chkAktif = New DevExpress.XtraEditors.CheckEdit()
        Me.lblAralik = New DevExpress.XtraEditors.LabelControl()
        Me.grpListe = New DevExpress.XtraEditors.GroupControl()
        Me.grdParametreler = New DevExpress.XtraGrid.GridControl()
        Me.viewParametreler = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.viewParametrelerCol0 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.viewParametrelerCol1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.viewParametrelerCol2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.viewParametrelerCol3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblNot = New DevExpress.XtraEditors.LabelControl()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarTools0 = New DevExpress.XtraBars.Bar()
        Me.btnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGrubuTemizle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.txtGrup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBilgiler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBasYil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBitYil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGun.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAktif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpListe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdParametreler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.viewParametreler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.pnlGovde.SuspendLayout()
        Me.pnlGrup.SuspendLayout()
        Me.grpBilgiler.SuspendLayout()
        Me.pnlBilgiler.SuspendLayout()
        Me.grpListe.SuspendLayout()
        '
        'pnlGovde
        '
        Me.pnlGovde.Name = "pnlGovde"
        Me.pnlGovde.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGovde.ColumnCount = 1
        Me.pnlGovde.RowCount = 4
        Me.pnlGovde.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlGovde.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.pnlGovde.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 42.0!))
        Me.pnlGovde.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 152.0!))
        Me.pnlGovde.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.pnlGovde.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.Controls.Add(Me.pnlGovde)
        Me.pnlGovde.Padding = New System.Windows.Forms.Padding(12)
        '
        ' pnlGrup
        '
        Me.pnlGrup.Name = "pnlGrup"
        Me.pnlGrup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGrup.ColumnCount = 2
        Me.pnlGrup.RowCount = 1
        Me.pnlGrup.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlGrup.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 145.0!))
        Me.pnlGrup.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.pnlGrup.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.pnlGovde.Controls.Add(Me.pnlGrup, 0, 0)
        Me.pnlGrup.TabIndex = 0
        Me.pnlGrup.Dock = System.Windows.Forms.DockStyle.Fill
        '
        ' lblGrup
        '
        Me.lblGrup.Name = "lblGrup"
        Me.lblGrup.Text = "Parametre Grubu"
        Me.lblGrup.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.pnlGrup.Controls.Add(Me.lblGrup, 0, 0)
        Me.lblGrup.TabIndex = 0
        Me.lblGrup.Dock = System.Windows.Forms.DockStyle.Fill
        '
        ' txtGrup
        '
        Me.txtGrup.Name = "txtGrup"
        Me.pnlGrup.Controls.Add(Me.txtGrup, 1, 0)
        Me.txtGrup.TabIndex = 1
        Me.txtGrup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtGrup.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtGrup.EnterMoveNextControl = True
        Me.txtGrup.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtGrup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.txtGrup.Properties.Items.AddRange(New Object() {"Normal Değerler", "Özel Değerler"})
        '
        ' grpBilgiler
        '
        Me.grpBilgiler.Name = "grpBilgiler"
        Me.grpBilgiler.Text = "Kıdeme Göre Hak Edilen Gün"
        Me.pnlGovde.Controls.Add(Me.grpBilgiler, 0, 1)
        Me.grpBilgiler.TabIndex = 10
        Me.grpBilgiler.Dock = System.Windows.Forms.DockStyle.Fill
        '
        ' pnlBilgiler
        '
        Me.pnlBilgiler.Name = "pnlBilgiler"
        Me.grpBilgiler.Controls.Add(Me.pnlBilgiler)
        Me.pnlBilgiler.TabIndex = 0
        Me.pnlBilgiler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBilgiler.ColumnCount = 4
        Me.pnlBilgiler.RowCount = 3
        Me.pnlBilgiler.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlBilgiler.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 145.0!))
        Me.pnlBilgiler.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.pnlBilgiler.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 155.0!))
        Me.pnlBilgiler.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.pnlBilgiler.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.pnlBilgiler.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.pnlBilgiler.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.pnlBilgiler.Padding = New System.Windows.Forms.Padding(10)
        '
        ' lbltxtBasYil
        '
        Me.lbltxtBasYil.Name = "lbltxtBasYil"
        Me.lbltxtBasYil.Text = "Başlangıç Yılı"
        Me.lbltxtBasYil.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.pnlBilgiler.Controls.Add(Me.lbltxtBasYil, 0, 0)
        Me.lbltxtBasYil.TabIndex = 0
        Me.lbltxtBasYil.Dock = System.Windows.Forms.DockStyle.Fill
        '
        ' txtBasYil
        '
        Me.txtBasYil.Name = "txtBasYil"
        Me.pnlBilgiler.Controls.Add(Me.txtBasYil, 1, 0)
        Me.txtBasYil.TabIndex = 1
        Me.txtBasYil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBasYil.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtBasYil.EnterMoveNextControl = True
        Me.txtBasYil.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.txtBasYil.Properties.IsFloatValue = False
        Me.txtBasYil.Properties.MaxValue = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.txtBasYil.Properties.Mask.EditMask = "d"
        '
        ' lbltxtBitYil
        '
        Me.lbltxtBitYil.Name = "lbltxtBitYil"
        Me.lbltxtBitYil.Text = "Bitiş Yılı"
        Me.lbltxtBitYil.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.pnlBilgiler.Controls.Add(Me.lbltxtBitYil, 2, 0)
        Me.lbltxtBitYil.TabIndex = 2
        Me.lbltxtBitYil.Dock = System.Windows.Forms.DockStyle.Fill
        '
        ' txtBitYil
        '
        Me.txtBitYil.Name = "txtBitYil"
        Me.pnlBilgiler.Controls.Add(Me.txtBitYil, 3, 0)
        Me.txtBitYil.TabIndex = 3
        Me.txtBitYil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBitYil.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtBitYil.EnterMoveNextControl = True
        Me.txtBitYil.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.txtBitYil.Properties.IsFloatValue = False
        Me.txtBitYil.Properties.MaxValue = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.txtBitYil.Properties.Mask.EditMask = "d"
        '
        ' lbltxtGun
        '
        Me.lbltxtGun.Name = "lbltxtGun"
        Me.lbltxtGun.Text = "Hak Edilen Gün Sayısı"
        Me.lbltxtGun.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.pnlBilgiler.Controls.Add(Me.lbltxtGun, 0, 1)
        Me.lbltxtGun.TabIndex = 10
        Me.lbltxtGun.Dock = System.Windows.Forms.DockStyle.Fill
        '
        ' txtGun
        '
        Me.txtGun.Name = "txtGun"
        Me.pnlBilgiler.Controls.Add(Me.txtGun, 1, 1)
        Me.txtGun.TabIndex = 11
        Me.txtGun.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtGun.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtGun.EnterMoveNextControl = True
        Me.txtGun.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.txtGun.Properties.IsFloatValue = False
        Me.txtGun.Properties.MaxValue = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.txtGun.Properties.Mask.EditMask = "d"
        '
        ' chkAktif
        '
        Me.chkAktif.Name = "chkAktif"
        Me.pnlBilgiler.Controls.Add(Me.chkAktif, 2, 1)
        Me.chkAktif.TabIndex = 12
        Me.pnlBilgiler.SetColumnSpan(Me.chkAktif, 2)
        Me.chkAktif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkAktif.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.chkAktif.EnterMoveNextControl = True
        Me.chkAktif.Properties.Caption = "Aktif Parametre"
        '
        ' lblAralik
        '
        Me.lblAralik.Name = "lblAralik"
        Me.lblAralik.Text = "Başlangıç ve bitiş yılları dahildir. Aynı gruptaki aktif yıl aralıkları çakışamaz."
        Me.lblAralik.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.pnlBilgiler.Controls.Add(Me.lblAralik, 0, 2)
        Me.lblAralik.TabIndex = 20
        Me.pnlBilgiler.SetColumnSpan(Me.lblAralik, 4)
        Me.lblAralik.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAralik.Appearance.ForeColor = System.Drawing.Color.DimGray
        '
        ' grpListe
        '
        Me.grpListe.Name = "grpListe"
        Me.grpListe.Text = "Yıllık İzin Parametreleri"
        Me.pnlGovde.Controls.Add(Me.grpListe, 0, 2)
        Me.grpListe.TabIndex = 20
        Me.grpListe.Dock = System.Windows.Forms.DockStyle.Fill
        '
        ' grdParametreler
        '
        Me.grdParametreler.Name = "grdParametreler"
        Me.grpListe.Controls.Add(Me.grdParametreler)
        Me.grdParametreler.TabIndex = 0
        Me.grdParametreler.Dock = System.Windows.Forms.DockStyle.Fill

        '
        ' viewParametreler
        '
        Me.viewParametreler.Name = "viewParametreler"
        Me.grdParametreler.MainView = Me.viewParametreler
        Me.grdParametreler.MenuManager = Me.BarManager1
        Me.viewParametreler.GridControl = Me.grdParametreler
        Me.grdParametreler.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.viewParametreler})

        '
        ' viewParametrelerCol0
        '
        Me.viewParametrelerCol0.Name = "viewParametrelerCol0"
        Me.viewParametrelerCol0.FieldName = "YIPBASYIL"
        Me.viewParametrelerCol0.Caption = "Başlangıç Yılı"
        Me.viewParametrelerCol0.Visible = True
        Me.viewParametrelerCol0.VisibleIndex = 0
        Me.viewParametrelerCol0.Width = 190
        Me.viewParametrelerCol0.AppearanceHeader.Options.UseTextOptions = True
        Me.viewParametrelerCol0.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center

        '
        ' viewParametrelerCol1
        '
        Me.viewParametrelerCol1.Name = "viewParametrelerCol1"
        Me.viewParametrelerCol1.FieldName = "YIPBITYIL"
        Me.viewParametrelerCol1.Caption = "Bitiş Yılı"
        Me.viewParametrelerCol1.Visible = True
        Me.viewParametrelerCol1.VisibleIndex = 1
        Me.viewParametrelerCol1.Width = 190
        Me.viewParametrelerCol1.AppearanceHeader.Options.UseTextOptions = True
        Me.viewParametrelerCol1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center

        '
        ' viewParametrelerCol2
        '
        Me.viewParametrelerCol2.Name = "viewParametrelerCol2"
        Me.viewParametrelerCol2.FieldName = "YIPGUN"
        Me.viewParametrelerCol2.Caption = "Hak Edilen Gün"
        Me.viewParametrelerCol2.Visible = True
        Me.viewParametrelerCol2.VisibleIndex = 2
        Me.viewParametrelerCol2.Width = 240
        Me.viewParametrelerCol2.AppearanceHeader.Options.UseTextOptions = True
        Me.viewParametrelerCol2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center

        '
        ' viewParametrelerCol3
        '
        Me.viewParametrelerCol3.Name = "viewParametrelerCol3"
        Me.viewParametrelerCol3.FieldName = "YIPAKTIF"
        Me.viewParametrelerCol3.Caption = "Aktif"
        Me.viewParametrelerCol3.Visible = True
        Me.viewParametrelerCol3.VisibleIndex = 3
        Me.viewParametrelerCol3.Width = 150
        Me.viewParametrelerCol3.AppearanceHeader.Options.UseTextOptions = True
        Me.viewParametrelerCol3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.viewParametreler.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.viewParametrelerCol0, Me.viewParametrelerCol1, Me.viewParametrelerCol2, Me.viewParametrelerCol3})
        Me.viewParametreler.OptionsBehavior.Editable = False
        Me.viewParametreler.OptionsBehavior.AutoPopulateColumns = False
        Me.viewParametreler.OptionsView.ShowGroupPanel = False
        Me.viewParametreler.OptionsView.ShowAutoFilterRow = True
        Me.viewParametreler.OptionsView.ColumnAutoWidth = False
        Me.viewParametreler.OptionsLayout.Columns.RemoveOldColumns = True
        Me.viewParametreler.ColumnPanelRowHeight = 38
        Me.viewParametreler.OptionsView.ColumnAutoWidth = True

        '
        ' lblNot
        '
        Me.lblNot.Name = "lblNot"
        Me.lblNot.Text = "Düzenlemek için satırı çift tıklayınız. Bu tanımlar mevcut izin hesabına henüz bağlı değildir."
        Me.lblNot.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.pnlGovde.Controls.Add(Me.lblNot, 0, 3)
        Me.lblNot.TabIndex = 30
        Me.lblNot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNot.Appearance.ForeColor = System.Drawing.Color.DimGray
        '
        ' BarManager1
        '
        Me.BarManager1.Form = Me
        Me.BarTools0.BarName = "BarTools0"
        Me.BarTools0.Text = "BarTools0"
        Me.BarTools0.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarTools0.OptionsBar.AllowQuickCustomization = False
        Me.BarTools0.OptionsBar.DrawBorder = False
        Me.BarTools0.OptionsBar.UseWholeRow = True
        '
        ' btnKaydet
        '
        Me.btnKaydet.Name = "btnKaydet"
        Me.btnKaydet.Caption = "Kaydet"
        Me.btnKaydet.Id = 0
        Me.btnKaydet.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("Save;Size16x16")
        Me.btnKaydet.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Global.System.Windows.Forms.Keys.F2)
        '
        ' btnYeni
        '
        Me.btnYeni.Name = "btnYeni"
        Me.btnYeni.Caption = "Yeni"
        Me.btnYeni.Id = 1
        Me.btnYeni.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("New;Size16x16")
        '
        ' btnSil
        '
        Me.btnSil.Name = "btnSil"
        Me.btnSil.Caption = "Sil"
        Me.btnSil.Id = 2
        Me.btnSil.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("Delete;Size16x16")
        '
        ' btnGrubuTemizle
        '
        Me.btnGrubuTemizle.Name = "btnGrubuTemizle"
        Me.btnGrubuTemizle.Caption = "Grubu Temizle"
        Me.btnGrubuTemizle.Id = 3
        Me.btnGrubuTemizle.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("Clear;Size16x16")
        '
        ' btnDisaVer
        '
        Me.btnDisaVer.Name = "btnDisaVer"
        Me.btnDisaVer.Caption = "Dışa Ver"
        Me.btnDisaVer.Id = 4
        Me.btnDisaVer.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("ExportToXLS;Size16x16")
        '
        ' btnKapat
        '
        Me.btnKapat.Name = "btnKapat"
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 5
        Me.btnKapat.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("Close;Size16x16")
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Global.System.Windows.Forms.Keys.Escape)
        Me.BarTools0.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYeni, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSil, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnGrubuTemizle, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDisaVer, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        '
        ' barDockControlTop
        '
        Me.barDockControlTop.Name = "barDockControlTop"
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.CausesValidation = False
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.Controls.Add(Me.barDockControlTop)
        '
        ' barDockControlBottom
        '
        Me.barDockControlBottom.Name = "barDockControlBottom"
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.CausesValidation = False
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlBottom)
        '
        ' barDockControlLeft
        '
        Me.barDockControlLeft.Name = "barDockControlLeft"
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.CausesValidation = False
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlLeft)
        '
        ' barDockControlRight
        '
        Me.barDockControlRight.Name = "barDockControlRight"
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.CausesValidation = False
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlRight)
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarTools0})
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKaydet, Me.btnYeni, Me.btnSil, Me.btnGrubuTemizle, Me.btnDisaVer, Me.btnKapat})
        Me.BarManager1.MaxItemId = 6
        '
        ' FrmTanimYillikIzinParametre
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(860, 680)
        Me.MinimumSize = New System.Drawing.Size(860, 680)
        Me.Name = "FrmTanimYillikIzinParametre"
        Me.Text = "Yıllık İzin Parametreleri"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.txtGrup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBilgiler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBasYil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBitYil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGun.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAktif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpListe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdParametreler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.viewParametreler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpListe.ResumeLayout(False)
        Me.pnlBilgiler.ResumeLayout(False)
        Me.grpBilgiler.ResumeLayout(False)
        Me.pnlGrup.ResumeLayout(False)
        Me.pnlGovde.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout

    End Sub

    Friend WithEvents pnlGovde As TableLayoutPanel
    Friend WithEvents pnlGrup As TableLayoutPanel
    Friend WithEvents lblGrup As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGrup As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents grpBilgiler As DevExpress.XtraEditors.GroupControl
    Friend WithEvents pnlBilgiler As TableLayoutPanel
    Friend WithEvents lbltxtBasYil As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBasYil As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lbltxtBitYil As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBitYil As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lbltxtGun As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGun As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents chkAktif As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblAralik As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpListe As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grdParametreler As DevExpress.XtraGrid.GridControl
    Friend WithEvents viewParametreler As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents viewParametrelerCol0 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents viewParametrelerCol1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents viewParametrelerCol2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents viewParametrelerCol3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblNot As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents BarTools0 As DevExpress.XtraBars.Bar
    Friend WithEvents btnKaydet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYeni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSil As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGrubuTemizle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDisaVer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
End Class

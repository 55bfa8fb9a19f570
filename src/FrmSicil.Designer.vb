<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSicil
    Inherits DevExpress.XtraEditors.XtraForm

    'Form, bileşen listesini temizlemek için dispose (temizleme) yöntemini geçersiz kılar.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form Tasarımcısı tarafından gerekli
    Private components As System.ComponentModel.IContainer

    'NOT: Aşağıdaki yordam Windows Form Tasarımcısı için gereklidir.
    'Windows Form Tasarımcısı kullanılarak değiştirilebilir.  
    'Kod düzenleyici kullanılarak değiştirmeyin.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSicil))
        Dim ButtonImageOptions1 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKaydetYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.StandaloneBarDockControl1 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secFirma = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.txtAra = New DevExpress.XtraEditors.ButtonEdit()
        Me.RadioGroup1 = New DevExpress.XtraEditors.RadioGroup()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.txtId = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNot = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIsSure = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTenzilatOran = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMatrahOran = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIsBedel = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtGorev = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtYetkili = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIsAdi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSicilDurum = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtUnvan = New DevExpress.XtraEditors.TextEdit()
        Me.txtIsAdres = New DevExpress.XtraEditors.MemoEdit()
        Me.txtFirma = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtIl = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtIlce = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtBasTar = New DevExpress.XtraEditors.DateEdit()
        Me.txtBitTar = New DevExpress.XtraEditors.DateEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEvrNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIliskisizlik = New DevExpress.XtraEditors.RadioGroup()
        Me.txtVerilisTar = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSistemSifre = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIsYeriSifre = New DevExpress.XtraEditors.TextEdit()
        Me.txtBaglantiKod = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.txtKulKod = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSicilNo = New DevExpress.XtraEditors.TextEdit()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.UserPersonelList1 = New userPersonelList()
        Me.GroupControl7 = New DevExpress.XtraEditors.GroupControl()
        Me.RadioGroup2 = New DevExpress.XtraEditors.RadioGroup()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secFirma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl6.SuspendLayout()
        CType(Me.txtAra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNot.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsSure.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTenzilatOran.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMatrahOran.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsBedel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGorev.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYetkili.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsAdi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSicilDurum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUnvan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsAdres.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIlce.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBasTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBasTar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBitTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBitTar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.txtEvrNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIliskisizlik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVerilisTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVerilisTar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSistemSifre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsYeriSifre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBaglantiKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKulKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSicilNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl7.SuspendLayout()
        CType(Me.RadioGroup2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl1)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKaydet, Me.btnSil, Me.btnKapat, Me.btnKaydetYeni, Me.btnYeni, Me.BarButtonItem1})
        Me.BarManager1.MaxItemId = 8
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydetYeni, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYeni, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSil, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.StandaloneBarDockControl = Me.StandaloneBarDockControl1
        Me.Bar1.Text = "Tools"
        '
        'btnKaydet
        '
        Me.btnKaydet.Caption = "Kaydet"
        Me.btnKaydet.Id = 0
        Me.btnKaydet.ImageOptions.Image = CType(resources.GetObject("btnKaydet.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKaydet.ImageOptions.LargeImage = CType(resources.GetObject("btnKaydet.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKaydet.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnKaydet.Name = "btnKaydet"
        '
        'btnKaydetYeni
        '
        Me.btnKaydetYeni.Caption = "Kaydet && Yeni"
        Me.btnKaydetYeni.Id = 4
        Me.btnKaydetYeni.ImageOptions.Image = Global.PelviVia.Definition.My.Resources.Resources.saveandnew_16x16
        Me.btnKaydetYeni.ImageOptions.LargeImage = CType(resources.GetObject("btnKaydetYeni.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKaydetYeni.Name = "btnKaydetYeni"
        '
        'btnYeni
        '
        Me.btnYeni.Caption = "Yeni"
        Me.btnYeni.Id = 5
        Me.btnYeni.ImageOptions.Image = Global.PelviVia.Definition.My.Resources.Resources.additem_16x16
        Me.btnYeni.ImageOptions.LargeImage = CType(resources.GetObject("btnYeni.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYeni.Name = "btnYeni"
        '
        'btnSil
        '
        Me.btnSil.Caption = "Sil"
        Me.btnSil.Id = 1
        Me.btnSil.ImageOptions.Image = Global.PelviVia.Definition.My.Resources.Resources.deletelist_16x161
        Me.btnSil.ImageOptions.LargeImage = Global.PelviVia.Definition.My.Resources.Resources.deletelist_32x322
        Me.btnSil.Name = "btnSil"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 3
        Me.btnKapat.ImageOptions.Image = CType(resources.GetObject("btnKapat.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKapat.ImageOptions.LargeImage = CType(resources.GetObject("btnKapat.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnKapat.Name = "btnKapat"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "BarButtonItem1"
        Me.BarButtonItem1.Id = 7
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'StandaloneBarDockControl1
        '
        Me.StandaloneBarDockControl1.CausesValidation = False
        Me.StandaloneBarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.StandaloneBarDockControl1.Manager = Me.BarManager1
        Me.StandaloneBarDockControl1.Name = "StandaloneBarDockControl1"
        Me.StandaloneBarDockControl1.Size = New System.Drawing.Size(736, 31)
        Me.StandaloneBarDockControl1.Text = "StandaloneBarDockControl1"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1312, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 734)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1312, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 734)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1312, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 734)
        '
        'GroupControl1
        '
        Me.GroupControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupControl1.Controls.Add(Me.GroupControl5)
        Me.GroupControl1.Controls.Add(Me.GroupControl6)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.ShowCaption = False
        Me.GroupControl1.Size = New System.Drawing.Size(566, 734)
        Me.GroupControl1.TabIndex = 4
        Me.GroupControl1.Text = "Liste"
        '
        'GroupControl5
        '
        Me.GroupControl5.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl5.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl5.Controls.Add(Me.GridControl1)
        ButtonImageOptions1.Image = Global.PelviVia.Definition.My.Resources.Resources.exportfile_16x16
        Me.GroupControl5.CustomHeaderButtons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraEditors.ButtonsPanelControl.GroupBoxButton("Dışa Ver", True, ButtonImageOptions1, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, True, "0", -1)})
        Me.GroupControl5.CustomHeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.GroupControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl5.Location = New System.Drawing.Point(0, 53)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(566, 681)
        Me.GroupControl5.TabIndex = 1
        Me.GroupControl5.Text = "İşyeri Listesi"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(2, 23)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.MenuManager = Me.BarManager1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secFirma})
        Me.GridControl1.Size = New System.Drawing.Size(562, 656)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.ViewCaption = "Liste"
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "İşyeri Durumu"
        Me.GridColumn1.FieldName = "SICILDURUM"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "SICILDURUM", "{0}")})
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 70
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Firma"
        Me.GridColumn2.FieldName = "SIRID"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 150
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Unvan"
        Me.GridColumn3.FieldName = "SICILUNVAN"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "İş Adı"
        Me.GridColumn4.FieldName = "SICILISAD"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "İl"
        Me.GridColumn5.FieldName = "SICILIL"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "İlçe"
        Me.GridColumn6.FieldName = "SICILILCE"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        '
        'secFirma
        '
        Me.secFirma.AutoHeight = False
        Me.secFirma.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secFirma.Name = "secFirma"
        '
        'GroupControl6
        '
        Me.GroupControl6.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl6.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl6.Controls.Add(Me.txtAra)
        Me.GroupControl6.Controls.Add(Me.RadioGroup1)
        Me.GroupControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl6.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.GroupControl6.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(566, 53)
        Me.GroupControl6.TabIndex = 2
        Me.GroupControl6.Text = "Filtre"
        '
        'txtAra
        '
        Me.txtAra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAra.EditValue = ""
        Me.txtAra.Location = New System.Drawing.Point(168, 22)
        Me.txtAra.MenuManager = Me.BarManager1
        Me.txtAra.Name = "txtAra"
        Me.txtAra.Properties.AutoHeight = False
        Me.txtAra.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.txtAra.Properties.NullValuePrompt = "Lütfen Aramak İstediğiniz Metni Giriniz.."
        Me.txtAra.Properties.ShowNullValuePrompt = DevExpress.XtraEditors.ShowNullValuePromptOptions.EmptyValueAndFocused
        Me.txtAra.Size = New System.Drawing.Size(398, 31)
        Me.txtAra.TabIndex = 1
        '
        'RadioGroup1
        '
        Me.RadioGroup1.Dock = System.Windows.Forms.DockStyle.Left
        Me.RadioGroup1.Location = New System.Drawing.Point(0, 22)
        Me.RadioGroup1.MenuManager = Me.BarManager1
        Me.RadioGroup1.Name = "RadioGroup1"
        Me.RadioGroup1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Tümü", True, 0), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Aktif", True, 1), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Pasif", True, 2)})
        Me.RadioGroup1.Size = New System.Drawing.Size(168, 31)
        Me.RadioGroup1.TabIndex = 0
        '
        'GroupControl2
        '
        Me.GroupControl2.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl2.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl2.Controls.Add(Me.txtId)
        Me.GroupControl2.Controls.Add(Me.LabelControl23)
        Me.GroupControl2.Controls.Add(Me.LabelControl16)
        Me.GroupControl2.Controls.Add(Me.txtNot)
        Me.GroupControl2.Controls.Add(Me.LabelControl13)
        Me.GroupControl2.Controls.Add(Me.txtIsSure)
        Me.GroupControl2.Controls.Add(Me.LabelControl14)
        Me.GroupControl2.Controls.Add(Me.LabelControl15)
        Me.GroupControl2.Controls.Add(Me.LabelControl12)
        Me.GroupControl2.Controls.Add(Me.txtTenzilatOran)
        Me.GroupControl2.Controls.Add(Me.LabelControl11)
        Me.GroupControl2.Controls.Add(Me.txtMatrahOran)
        Me.GroupControl2.Controls.Add(Me.LabelControl10)
        Me.GroupControl2.Controls.Add(Me.txtIsBedel)
        Me.GroupControl2.Controls.Add(Me.LabelControl9)
        Me.GroupControl2.Controls.Add(Me.txtGorev)
        Me.GroupControl2.Controls.Add(Me.LabelControl8)
        Me.GroupControl2.Controls.Add(Me.txtYetkili)
        Me.GroupControl2.Controls.Add(Me.LabelControl7)
        Me.GroupControl2.Controls.Add(Me.LabelControl5)
        Me.GroupControl2.Controls.Add(Me.LabelControl4)
        Me.GroupControl2.Controls.Add(Me.txtIsAdi)
        Me.GroupControl2.Controls.Add(Me.LabelControl3)
        Me.GroupControl2.Controls.Add(Me.LabelControl2)
        Me.GroupControl2.Controls.Add(Me.LabelControl1)
        Me.GroupControl2.Controls.Add(Me.txtSicilDurum)
        Me.GroupControl2.Controls.Add(Me.txtUnvan)
        Me.GroupControl2.Controls.Add(Me.txtIsAdres)
        Me.GroupControl2.Controls.Add(Me.txtFirma)
        Me.GroupControl2.Controls.Add(Me.txtIl)
        Me.GroupControl2.Controls.Add(Me.txtIlce)
        Me.GroupControl2.Controls.Add(Me.txtBasTar)
        Me.GroupControl2.Controls.Add(Me.txtBitTar)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(734, 431)
        Me.GroupControl2.TabIndex = 5
        Me.GroupControl2.Text = "İşyeri"
        '
        'txtId
        '
        Me.txtId.Location = New System.Drawing.Point(545, 38)
        Me.txtId.MenuManager = Me.BarManager1
        Me.txtId.Name = "txtId"
        Me.txtId.Size = New System.Drawing.Size(43, 20)
        Me.txtId.TabIndex = 34
        Me.txtId.Visible = False
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(9, 259)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(6, 13)
        Me.LabelControl23.TabIndex = 33
        Me.LabelControl23.Text = "İl"
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(9, 336)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl16.TabIndex = 30
        Me.LabelControl16.Text = "Açıklama"
        '
        'txtNot
        '
        Me.txtNot.EnterMoveNextControl = True
        Me.txtNot.Location = New System.Drawing.Point(90, 334)
        Me.txtNot.MenuManager = Me.BarManager1
        Me.txtNot.Name = "txtNot"
        Me.txtNot.Properties.MaxLength = 120
        Me.txtNot.Size = New System.Drawing.Size(550, 89)
        Me.txtNot.TabIndex = 15
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(472, 311)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl13.TabIndex = 28
        Me.LabelControl13.Text = "İş Süresi"
        '
        'txtIsSure
        '
        Me.txtIsSure.EnterMoveNextControl = True
        Me.txtIsSure.Location = New System.Drawing.Point(544, 308)
        Me.txtIsSure.MenuManager = Me.BarManager1
        Me.txtIsSure.Name = "txtIsSure"
        Me.txtIsSure.Size = New System.Drawing.Size(96, 20)
        Me.txtIsSure.TabIndex = 14
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(240, 311)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl14.TabIndex = 26
        Me.LabelControl14.Text = "Bitiş Tarihi"
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(9, 311)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl15.TabIndex = 24
        Me.LabelControl15.Text = "Başlangıç Tarihi"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(472, 285)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl12.TabIndex = 22
        Me.LabelControl12.Text = "Tenzilat Oranı"
        '
        'txtTenzilatOran
        '
        Me.txtTenzilatOran.EnterMoveNextControl = True
        Me.txtTenzilatOran.Location = New System.Drawing.Point(544, 282)
        Me.txtTenzilatOran.MenuManager = Me.BarManager1
        Me.txtTenzilatOran.Name = "txtTenzilatOran"
        Me.txtTenzilatOran.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTenzilatOran.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTenzilatOran.Properties.DisplayFormat.FormatString = "n2"
        Me.txtTenzilatOran.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTenzilatOran.Properties.EditFormat.FormatString = "n2"
        Me.txtTenzilatOran.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTenzilatOran.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtTenzilatOran.Properties.MaskSettings.Set("mask", "n2")
        Me.txtTenzilatOran.Properties.NullText = "0,00"
        Me.txtTenzilatOran.Size = New System.Drawing.Size(96, 20)
        Me.txtTenzilatOran.TabIndex = 11
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(240, 285)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl11.TabIndex = 20
        Me.LabelControl11.Text = "Matrah Oranı"
        '
        'txtMatrahOran
        '
        Me.txtMatrahOran.EnterMoveNextControl = True
        Me.txtMatrahOran.Location = New System.Drawing.Point(309, 282)
        Me.txtMatrahOran.MenuManager = Me.BarManager1
        Me.txtMatrahOran.Name = "txtMatrahOran"
        Me.txtMatrahOran.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMatrahOran.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMatrahOran.Properties.DisplayFormat.FormatString = "n2"
        Me.txtMatrahOran.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMatrahOran.Properties.EditFormat.FormatString = "n2"
        Me.txtMatrahOran.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMatrahOran.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtMatrahOran.Properties.MaskSettings.Set("mask", "n2")
        Me.txtMatrahOran.Properties.NullText = "0,00"
        Me.txtMatrahOran.Size = New System.Drawing.Size(128, 20)
        Me.txtMatrahOran.TabIndex = 10
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(9, 285)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl10.TabIndex = 18
        Me.LabelControl10.Text = "İş Bedeli"
        '
        'txtIsBedel
        '
        Me.txtIsBedel.EnterMoveNextControl = True
        Me.txtIsBedel.Location = New System.Drawing.Point(90, 282)
        Me.txtIsBedel.MenuManager = Me.BarManager1
        Me.txtIsBedel.Name = "txtIsBedel"
        Me.txtIsBedel.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIsBedel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtIsBedel.Properties.DisplayFormat.FormatString = "n2"
        Me.txtIsBedel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtIsBedel.Properties.EditFormat.FormatString = "n2"
        Me.txtIsBedel.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtIsBedel.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtIsBedel.Properties.MaskSettings.Set("mask", "n2")
        Me.txtIsBedel.Properties.NullText = "0,00"
        Me.txtIsBedel.Size = New System.Drawing.Size(144, 20)
        Me.txtIsBedel.TabIndex = 9
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(9, 142)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl9.TabIndex = 16
        Me.LabelControl9.Text = "Görevi"
        '
        'txtGorev
        '
        Me.txtGorev.EnterMoveNextControl = True
        Me.txtGorev.Location = New System.Drawing.Point(90, 139)
        Me.txtGorev.MenuManager = Me.BarManager1
        Me.txtGorev.Name = "txtGorev"
        Me.txtGorev.Size = New System.Drawing.Size(347, 20)
        Me.txtGorev.TabIndex = 4
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(9, 116)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl8.TabIndex = 14
        Me.LabelControl8.Text = "Yetkili"
        '
        'txtYetkili
        '
        Me.txtYetkili.EnterMoveNextControl = True
        Me.txtYetkili.Location = New System.Drawing.Point(90, 113)
        Me.txtYetkili.MenuManager = Me.BarManager1
        Me.txtYetkili.Name = "txtYetkili"
        Me.txtYetkili.Size = New System.Drawing.Size(347, 20)
        Me.txtYetkili.TabIndex = 3
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(240, 259)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(17, 13)
        Me.LabelControl7.TabIndex = 12
        Me.LabelControl7.Text = "İlçe"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(9, 192)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl5.TabIndex = 8
        Me.LabelControl5.Text = "İş Adresi"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(9, 168)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl4.TabIndex = 6
        Me.LabelControl4.Text = "İş Adı"
        '
        'txtIsAdi
        '
        Me.txtIsAdi.EnterMoveNextControl = True
        Me.txtIsAdi.Location = New System.Drawing.Point(90, 165)
        Me.txtIsAdi.MenuManager = Me.BarManager1
        Me.txtIsAdi.Name = "txtIsAdi"
        Me.txtIsAdi.Size = New System.Drawing.Size(347, 20)
        Me.txtIsAdi.TabIndex = 5
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(9, 90)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl3.TabIndex = 4
        Me.LabelControl3.Text = "Unvan"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(9, 64)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(26, 13)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Firma"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(9, 38)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "İşyeri Durumu"
        '
        'txtSicilDurum
        '
        Me.txtSicilDurum.EnterMoveNextControl = True
        Me.txtSicilDurum.Location = New System.Drawing.Point(90, 35)
        Me.txtSicilDurum.MenuManager = Me.BarManager1
        Me.txtSicilDurum.Name = "txtSicilDurum"
        Me.txtSicilDurum.Properties.Appearance.ForeColor = System.Drawing.Color.White
        Me.txtSicilDurum.Properties.Appearance.Options.UseForeColor = True
        Me.txtSicilDurum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSicilDurum.Properties.Items.AddRange(New Object() {"Aktif", "Pasif"})
        Me.txtSicilDurum.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtSicilDurum.Size = New System.Drawing.Size(152, 20)
        Me.txtSicilDurum.TabIndex = 0
        '
        'txtUnvan
        '
        Me.txtUnvan.EnterMoveNextControl = True
        Me.txtUnvan.Location = New System.Drawing.Point(90, 87)
        Me.txtUnvan.MenuManager = Me.BarManager1
        Me.txtUnvan.Name = "txtUnvan"
        Me.txtUnvan.Size = New System.Drawing.Size(347, 20)
        Me.txtUnvan.TabIndex = 2
        '
        'txtIsAdres
        '
        Me.txtIsAdres.EnterMoveNextControl = True
        Me.txtIsAdres.Location = New System.Drawing.Point(90, 190)
        Me.txtIsAdres.MenuManager = Me.BarManager1
        Me.txtIsAdres.Name = "txtIsAdres"
        Me.txtIsAdres.Properties.MaxLength = 120
        Me.txtIsAdres.Size = New System.Drawing.Size(347, 60)
        Me.txtIsAdres.TabIndex = 6
        '
        'txtFirma
        '
        Me.txtFirma.EnterMoveNextControl = True
        Me.txtFirma.Location = New System.Drawing.Point(90, 61)
        Me.txtFirma.MenuManager = Me.BarManager1
        Me.txtFirma.Name = "txtFirma"
        Me.txtFirma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtFirma.Properties.NullText = ""
        Me.txtFirma.Properties.PopupSizeable = False
        Me.txtFirma.Size = New System.Drawing.Size(347, 20)
        Me.txtFirma.TabIndex = 1
        '
        'txtIl
        '
        Me.txtIl.EnterMoveNextControl = True
        Me.txtIl.Location = New System.Drawing.Point(90, 256)
        Me.txtIl.MenuManager = Me.BarManager1
        Me.txtIl.Name = "txtIl"
        Me.txtIl.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtIl.Properties.MaxLength = 25
        Me.txtIl.Size = New System.Drawing.Size(144, 20)
        Me.txtIl.TabIndex = 7
        '
        'txtIlce
        '
        Me.txtIlce.EnterMoveNextControl = True
        Me.txtIlce.Location = New System.Drawing.Point(309, 256)
        Me.txtIlce.MenuManager = Me.BarManager1
        Me.txtIlce.Name = "txtIlce"
        Me.txtIlce.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtIlce.Properties.MaxLength = 25
        Me.txtIlce.Size = New System.Drawing.Size(128, 20)
        Me.txtIlce.TabIndex = 8
        '
        'txtBasTar
        '
        Me.txtBasTar.EditValue = Nothing
        Me.txtBasTar.EnterMoveNextControl = True
        Me.txtBasTar.Location = New System.Drawing.Point(90, 308)
        Me.txtBasTar.MenuManager = Me.BarManager1
        Me.txtBasTar.Name = "txtBasTar"
        Me.txtBasTar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtBasTar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtBasTar.Properties.MaskSettings.Set("mask", "d")
        Me.txtBasTar.Size = New System.Drawing.Size(144, 20)
        Me.txtBasTar.TabIndex = 12
        '
        'txtBitTar
        '
        Me.txtBitTar.EditValue = Nothing
        Me.txtBitTar.EnterMoveNextControl = True
        Me.txtBitTar.Location = New System.Drawing.Point(309, 308)
        Me.txtBitTar.MenuManager = Me.BarManager1
        Me.txtBitTar.Name = "txtBitTar"
        Me.txtBitTar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtBitTar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtBitTar.Properties.MaskSettings.Set("mask", "d")
        Me.txtBitTar.Size = New System.Drawing.Size(128, 20)
        Me.txtBitTar.TabIndex = 13
        '
        'GroupControl3
        '
        Me.GroupControl3.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl3.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl3.Controls.Add(Me.LabelControl24)
        Me.GroupControl3.Controls.Add(Me.GroupControl4)
        Me.GroupControl3.Controls.Add(Me.LabelControl20)
        Me.GroupControl3.Controls.Add(Me.txtSistemSifre)
        Me.GroupControl3.Controls.Add(Me.LabelControl19)
        Me.GroupControl3.Controls.Add(Me.txtIsYeriSifre)
        Me.GroupControl3.Controls.Add(Me.txtBaglantiKod)
        Me.GroupControl3.Controls.Add(Me.LabelControl18)
        Me.GroupControl3.Controls.Add(Me.txtKulKod)
        Me.GroupControl3.Controls.Add(Me.LabelControl17)
        Me.GroupControl3.Controls.Add(Me.txtSicilNo)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl3.Location = New System.Drawing.Point(0, 431)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(734, 241)
        Me.GroupControl3.TabIndex = 32
        Me.GroupControl3.Text = "Sgk"
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(259, 59)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl24.TabIndex = 43
        Me.LabelControl24.Text = "İşyeri Kodu"
        '
        'GroupControl4
        '
        Me.GroupControl4.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl4.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl4.Controls.Add(Me.LabelControl22)
        Me.GroupControl4.Controls.Add(Me.txtEvrNo)
        Me.GroupControl4.Controls.Add(Me.LabelControl21)
        Me.GroupControl4.Controls.Add(Me.txtIliskisizlik)
        Me.GroupControl4.Controls.Add(Me.txtVerilisTar)
        Me.GroupControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl4.Location = New System.Drawing.Point(2, 145)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(730, 94)
        Me.GroupControl4.TabIndex = 42
        Me.GroupControl4.Text = "İlişkisizlik Yazısı"
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(184, 63)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl22.TabIndex = 35
        Me.LabelControl22.Text = "Evrak No"
        '
        'txtEvrNo
        '
        Me.txtEvrNo.EnterMoveNextControl = True
        Me.txtEvrNo.Location = New System.Drawing.Point(257, 60)
        Me.txtEvrNo.MenuManager = Me.BarManager1
        Me.txtEvrNo.Name = "txtEvrNo"
        Me.txtEvrNo.Size = New System.Drawing.Size(339, 20)
        Me.txtEvrNo.TabIndex = 2
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(184, 37)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl21.TabIndex = 33
        Me.LabelControl21.Text = "Veriliş Tarihi"
        '
        'txtIliskisizlik
        '
        Me.txtIliskisizlik.EnterMoveNextControl = True
        Me.txtIliskisizlik.Location = New System.Drawing.Point(7, 30)
        Me.txtIliskisizlik.MenuManager = Me.BarManager1
        Me.txtIliskisizlik.Name = "txtIliskisizlik"
        Me.txtIliskisizlik.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Verildi", True, 0), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Verilmedi", True, 1)})
        Me.txtIliskisizlik.Size = New System.Drawing.Size(141, 28)
        Me.txtIliskisizlik.TabIndex = 0
        '
        'txtVerilisTar
        '
        Me.txtVerilisTar.EditValue = Nothing
        Me.txtVerilisTar.EnterMoveNextControl = True
        Me.txtVerilisTar.Location = New System.Drawing.Point(257, 34)
        Me.txtVerilisTar.MenuManager = Me.BarManager1
        Me.txtVerilisTar.Name = "txtVerilisTar"
        Me.txtVerilisTar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtVerilisTar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtVerilisTar.Properties.MaskSettings.Set("mask", "d")
        Me.txtVerilisTar.Size = New System.Drawing.Size(152, 20)
        Me.txtVerilisTar.TabIndex = 1
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(9, 85)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl20.TabIndex = 40
        Me.LabelControl20.Text = "Sistem Şifresi"
        '
        'txtSistemSifre
        '
        Me.txtSistemSifre.EnterMoveNextControl = True
        Me.txtSistemSifre.Location = New System.Drawing.Point(90, 82)
        Me.txtSistemSifre.MenuManager = Me.BarManager1
        Me.txtSistemSifre.Name = "txtSistemSifre"
        Me.txtSistemSifre.Properties.UseSystemPasswordChar = True
        Me.txtSistemSifre.Size = New System.Drawing.Size(144, 20)
        Me.txtSistemSifre.TabIndex = 4
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(9, 111)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl19.TabIndex = 38
        Me.LabelControl19.Text = "İşyeri Şifresi"
        '
        'txtIsYeriSifre
        '
        Me.txtIsYeriSifre.EnterMoveNextControl = True
        Me.txtIsYeriSifre.Location = New System.Drawing.Point(90, 108)
        Me.txtIsYeriSifre.MenuManager = Me.BarManager1
        Me.txtIsYeriSifre.Name = "txtIsYeriSifre"
        Me.txtIsYeriSifre.Properties.UseSystemPasswordChar = True
        Me.txtIsYeriSifre.Size = New System.Drawing.Size(144, 20)
        Me.txtIsYeriSifre.TabIndex = 3
        '
        'txtBaglantiKod
        '
        Me.txtBaglantiKod.EditValue = ""
        Me.txtBaglantiKod.EnterMoveNextControl = True
        Me.txtBaglantiKod.Location = New System.Drawing.Point(340, 56)
        Me.txtBaglantiKod.MenuManager = Me.BarManager1
        Me.txtBaglantiKod.Name = "txtBaglantiKod"
        Me.txtBaglantiKod.Size = New System.Drawing.Size(152, 20)
        Me.txtBaglantiKod.TabIndex = 2
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(9, 59)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl18.TabIndex = 35
        Me.LabelControl18.Text = "Kullanıcı Adı"
        '
        'txtKulKod
        '
        Me.txtKulKod.EnterMoveNextControl = True
        Me.txtKulKod.Location = New System.Drawing.Point(90, 56)
        Me.txtKulKod.MenuManager = Me.BarManager1
        Me.txtKulKod.Name = "txtKulKod"
        Me.txtKulKod.Size = New System.Drawing.Size(144, 20)
        Me.txtKulKod.TabIndex = 1
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(9, 33)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl17.TabIndex = 33
        Me.LabelControl17.Text = "Sicil No"
        '
        'txtSicilNo
        '
        Me.txtSicilNo.EnterMoveNextControl = True
        Me.txtSicilNo.Location = New System.Drawing.Point(90, 30)
        Me.txtSicilNo.MenuManager = Me.BarManager1
        Me.txtSicilNo.Name = "txtSicilNo"
        Me.txtSicilNo.Size = New System.Drawing.Size(402, 20)
        Me.txtSicilNo.TabIndex = 0
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 31)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(736, 703)
        Me.XtraTabControl1.TabIndex = 33
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.GroupControl3)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl2)
        Me.XtraTabPage1.ImageOptions.Image = CType(resources.GetObject("XtraTabPage1.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(734, 675)
        Me.XtraTabPage1.Text = "Bilgiler"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.UserPersonelList1)
        Me.XtraTabPage2.Controls.Add(Me.GroupControl7)
        Me.XtraTabPage2.ImageOptions.Image = CType(resources.GetObject("XtraTabPage2.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(734, 675)
        Me.XtraTabPage2.Text = "Personeller"
        '
        'UserPersonelList1
        '
        Me.UserPersonelList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserPersonelList1.Location = New System.Drawing.Point(0, 57)
        Me.UserPersonelList1.Name = "UserPersonelList1"
        Me.UserPersonelList1.Size = New System.Drawing.Size(734, 618)
        Me.UserPersonelList1.TabIndex = 0
        '
        'GroupControl7
        '
        Me.GroupControl7.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl7.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl7.Controls.Add(Me.RadioGroup2)
        Me.GroupControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl7.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Size = New System.Drawing.Size(734, 57)
        Me.GroupControl7.TabIndex = 1
        Me.GroupControl7.Text = "Filtre"
        '
        'RadioGroup2
        '
        Me.RadioGroup2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadioGroup2.Location = New System.Drawing.Point(2, 23)
        Me.RadioGroup2.MenuManager = Me.BarManager1
        Me.RadioGroup2.Name = "RadioGroup2"
        Me.RadioGroup2.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Tümü", True, 0), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Çalışıyor", True, 1), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Çalışmıyor", True, 2)})
        Me.RadioGroup2.Size = New System.Drawing.Size(730, 32)
        Me.RadioGroup2.TabIndex = 1
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GroupControl1)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.XtraTabControl1)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.StandaloneBarDockControl1)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1312, 734)
        Me.SplitContainerControl1.SplitterPosition = 566
        Me.SplitContainerControl1.TabIndex = 38
        '
        'FrmSicil
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1312, 734)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Image = CType(resources.GetObject("FrmSicil.IconOptions.Image"), System.Drawing.Image)
        Me.Name = "FrmSicil"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "İşyeri Bilgileri"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secFirma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl6.ResumeLayout(False)
        CType(Me.txtAra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.txtId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNot.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsSure.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTenzilatOran.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMatrahOran.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsBedel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGorev.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYetkili.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsAdi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSicilDurum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUnvan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsAdres.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIlce.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBasTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBasTar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBitTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBitTar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.txtEvrNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIliskisizlik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVerilisTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVerilisTar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSistemSifre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsYeriSifre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBaglantiKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKulKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSicilNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl7.ResumeLayout(False)
        CType(Me.RadioGroup2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents btnKaydet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSil As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSistemSifre As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIsYeriSifre As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBaglantiKod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtKulKod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSicilNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNot As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIsSure As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTenzilatOran As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMatrahOran As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIsBedel As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGorev As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtYetkili As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIsAdi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSicilDurum As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtUnvan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIsAdres As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEvrNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIliskisizlik As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents txtFirma As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIl As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtIlce As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtVerilisTar As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtBasTar As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtBitTar As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RadioGroup1 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtId As DevExpress.XtraEditors.TextEdit
    Friend WithEvents secFirma As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents btnYeni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKaydetYeni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents UserPersonelList1 As userPersonelList
    Friend WithEvents GroupControl7 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RadioGroup2 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents txtAra As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents StandaloneBarDockControl1 As DevExpress.XtraBars.StandaloneBarDockControl
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
End Class

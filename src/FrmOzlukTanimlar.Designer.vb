<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOzlukTanimlar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOzlukTanimlar))
        Dim ButtonImageOptions1 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.txtDosyaKod = New DevExpress.XtraEditors.TextEdit()
        Me.txtDosyaAciklama = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.GrdCntrlTanimlar = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BrBttnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.BrBttnKaydetVeYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.BrBttnYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.BrBttnSil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.secOzluk = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.txtDosyaZorunluluk = New DevExpress.XtraEditors.CheckEdit()
        Me.txtDosyaGecGun = New DevExpress.XtraEditors.TextEdit()
        Me.btnDesign = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIseAlim = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.txtDosyaKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDosyaAciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GrdCntrlTanimlar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secOzluk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDosyaZorunluluk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDosyaGecGun.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIseAlim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtDosyaKod
        '
        Me.txtDosyaKod.Location = New System.Drawing.Point(140, 36)
        Me.txtDosyaKod.Name = "txtDosyaKod"
        Me.txtDosyaKod.Properties.ReadOnly = True
        Me.txtDosyaKod.Size = New System.Drawing.Size(161, 20)
        Me.txtDosyaKod.TabIndex = 0
        '
        'txtDosyaAciklama
        '
        Me.txtDosyaAciklama.Location = New System.Drawing.Point(140, 62)
        Me.txtDosyaAciklama.Name = "txtDosyaAciklama"
        Me.txtDosyaAciklama.Size = New System.Drawing.Size(321, 20)
        Me.txtDosyaAciklama.TabIndex = 1
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl1.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.GrdCntrlTanimlar)
        ButtonImageOptions1.Image = CType(resources.GetObject("ButtonImageOptions1.Image"), System.Drawing.Image)
        Me.GroupControl1.CustomHeaderButtons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraEditors.ButtonsPanelControl.GroupBoxButton("Dışa Ver", True, ButtonImageOptions1, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, True, "0", -1)})
        Me.GroupControl1.CustomHeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.GroupControl1.Location = New System.Drawing.Point(6, 176)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(629, 503)
        Me.GroupControl1.TabIndex = 5
        Me.GroupControl1.Text = "Tanımlar"
        '
        'GrdCntrlTanimlar
        '
        Me.GrdCntrlTanimlar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCntrlTanimlar.Location = New System.Drawing.Point(2, 23)
        Me.GrdCntrlTanimlar.MainView = Me.GridView1
        Me.GrdCntrlTanimlar.MenuManager = Me.BarManager1
        Me.GrdCntrlTanimlar.Name = "GrdCntrlTanimlar"
        Me.GrdCntrlTanimlar.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.secOzluk, Me.RepositoryItemCheckEdit2})
        Me.GrdCntrlTanimlar.Size = New System.Drawing.Size(625, 478)
        Me.GrdCntrlTanimlar.TabIndex = 0
        Me.GrdCntrlTanimlar.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5})
        Me.GridView1.GridControl = Me.GrdCntrlTanimlar
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Dosya Kodu"
        Me.GridColumn1.FieldName = "DOSKOD"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 80
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Dosya Açıklaması"
        Me.GridColumn2.FieldName = "DOSACIKLAMA"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 157
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Geçerlilik Süresi"
        Me.GridColumn3.FieldName = "DOSGECTAR"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 162
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Dosya Zorunluluk"
        Me.GridColumn4.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GridColumn4.FieldName = "DOSZORUNLULUK"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 89
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "İşe Alım"
        Me.GridColumn5.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GridColumn5.FieldName = "DOSISEALIM"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BrBttnKaydet, Me.BrBttnYeni, Me.BrBttnKaydetVeYeni, Me.BrBttnSil, Me.btnKapat})
        Me.BarManager1.MaxItemId = 5
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.FloatLocation = New System.Drawing.Point(476, 118)
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BrBttnKaydet, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BrBttnKaydetVeYeni, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BrBttnYeni, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BrBttnSil, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.DrawBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'BrBttnKaydet
        '
        Me.BrBttnKaydet.Caption = "Kaydet"
        Me.BrBttnKaydet.Id = 0
        Me.BrBttnKaydet.ImageOptions.Image = CType(resources.GetObject("BrBttnKaydet.ImageOptions.Image"), System.Drawing.Image)
        Me.BrBttnKaydet.ImageOptions.LargeImage = CType(resources.GetObject("BrBttnKaydet.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BrBttnKaydet.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.BrBttnKaydet.Name = "BrBttnKaydet"
        '
        'BrBttnKaydetVeYeni
        '
        Me.BrBttnKaydetVeYeni.Caption = "Kaydet && Yeni"
        Me.BrBttnKaydetVeYeni.Id = 2
        Me.BrBttnKaydetVeYeni.ImageOptions.Image = CType(resources.GetObject("BrBttnKaydetVeYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.BrBttnKaydetVeYeni.ImageOptions.LargeImage = CType(resources.GetObject("BrBttnKaydetVeYeni.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BrBttnKaydetVeYeni.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2))
        Me.BrBttnKaydetVeYeni.Name = "BrBttnKaydetVeYeni"
        '
        'BrBttnYeni
        '
        Me.BrBttnYeni.Caption = "Yeni"
        Me.BrBttnYeni.Id = 1
        Me.BrBttnYeni.ImageOptions.Image = CType(resources.GetObject("BrBttnYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.BrBttnYeni.ImageOptions.LargeImage = CType(resources.GetObject("BrBttnYeni.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BrBttnYeni.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.BrBttnYeni.Name = "BrBttnYeni"
        '
        'BrBttnSil
        '
        Me.BrBttnSil.Caption = "Sil"
        Me.BrBttnSil.Id = 3
        Me.BrBttnSil.ImageOptions.Image = CType(resources.GetObject("BrBttnSil.ImageOptions.Image"), System.Drawing.Image)
        Me.BrBttnSil.ImageOptions.LargeImage = CType(resources.GetObject("BrBttnSil.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BrBttnSil.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.BrBttnSil.Name = "BrBttnSil"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 4
        Me.btnKapat.ImageOptions.Image = CType(resources.GetObject("btnKapat.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKapat.ImageOptions.LargeImage = CType(resources.GetObject("btnKapat.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnKapat.Name = "btnKapat"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(639, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 683)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(639, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 659)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(639, 24)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 659)
        '
        'secOzluk
        '
        Me.secOzluk.AutoHeight = False
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.secOzluk.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secOzluk.Name = "secOzluk"
        Me.secOzluk.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'txtDosyaZorunluluk
        '
        Me.txtDosyaZorunluluk.EditValue = True
        Me.txtDosyaZorunluluk.Location = New System.Drawing.Point(12, 116)
        Me.txtDosyaZorunluluk.MenuManager = Me.BarManager1
        Me.txtDosyaZorunluluk.Name = "txtDosyaZorunluluk"
        Me.txtDosyaZorunluluk.Properties.Caption = "Dosya Zorunlu Mu ?"
        Me.txtDosyaZorunluluk.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDosyaZorunluluk.Size = New System.Drawing.Size(147, 20)
        Me.txtDosyaZorunluluk.TabIndex = 3
        '
        'txtDosyaGecGun
        '
        Me.txtDosyaGecGun.Location = New System.Drawing.Point(140, 88)
        Me.txtDosyaGecGun.MenuManager = Me.BarManager1
        Me.txtDosyaGecGun.Name = "txtDosyaGecGun"
        Me.txtDosyaGecGun.Properties.EditFormat.FormatString = "n0"
        Me.txtDosyaGecGun.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDosyaGecGun.Size = New System.Drawing.Size(161, 20)
        Me.txtDosyaGecGun.TabIndex = 2
        '
        'btnDesign
        '
        Me.btnDesign.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDesign.ImageOptions.Image = CType(resources.GetObject("btnDesign.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDesign.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnDesign.Location = New System.Drawing.Point(467, 63)
        Me.btnDesign.Name = "btnDesign"
        Me.btnDesign.Size = New System.Drawing.Size(75, 73)
        Me.btnDesign.TabIndex = 9
        Me.btnDesign.Text = "Dosya" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tasarımı"
        Me.btnDesign.Visible = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(15, 39)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl1.TabIndex = 6
        Me.LabelControl1.Text = "Dosya Kodu"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(15, 65)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(81, 13)
        Me.LabelControl2.TabIndex = 7
        Me.LabelControl2.Text = "Dosya Açıklaması"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(15, 91)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(103, 13)
        Me.LabelControl3.TabIndex = 8
        Me.LabelControl3.Text = "Geçerlilik Süresi (Gün)"
        '
        'txtIseAlim
        '
        Me.txtIseAlim.EditValue = True
        Me.txtIseAlim.Location = New System.Drawing.Point(13, 142)
        Me.txtIseAlim.MenuManager = Me.BarManager1
        Me.txtIseAlim.Name = "txtIseAlim"
        Me.txtIseAlim.Properties.Caption = "İşe Alım"
        Me.txtIseAlim.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtIseAlim.Size = New System.Drawing.Size(147, 20)
        Me.txtIseAlim.TabIndex = 4
        '
        'FrmOzlukTanimlar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(639, 683)
        Me.Controls.Add(Me.txtIseAlim)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.btnDesign)
        Me.Controls.Add(Me.txtDosyaGecGun)
        Me.Controls.Add(Me.txtDosyaZorunluluk)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.txtDosyaAciklama)
        Me.Controls.Add(Me.txtDosyaKod)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Image = CType(resources.GetObject("FrmOzlukTanimlar.IconOptions.Image"), System.Drawing.Image)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmOzlukTanimlar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Özlük Tanımları"
        CType(Me.txtDosyaKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDosyaAciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.GrdCntrlTanimlar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secOzluk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDosyaZorunluluk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDosyaGecGun.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIseAlim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtDosyaKod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDosyaAciklama As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents txtDosyaZorunluluk As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents BrBttnKaydet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BrBttnYeni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BrBttnKaydetVeYeni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BrBttnSil As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents txtDosyaGecGun As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GrdCntrlTanimlar As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents secOzluk As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents btnDesign As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIseAlim As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
End Class

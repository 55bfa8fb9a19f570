Imports DevExpress.XtraEditors.Controls

Partial Class FrmArac
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()

        Dim EditorButtonImageOptions1 As EditorButtonImageOptions = New EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As EditorButtonImageOptions = New EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As EditorButtonImageOptions = New EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FrmArac))
        '
        'txtyakitturu
        '
        Me.txtyakitturu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, Global.DevExpress.XtraEditors.Controls.ButtonPredefines), "", 20, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtyakitturu.Properties.Items.AddRange(New Object() {"Dizel", "Benzin", "Benzin+LPG", "Elektrik", "Hybrid"})
        Me.txtyakitturu.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtyakitturu.Size = New System.Drawing.Size(158, 20)
        Me.txtyakitturu.TabIndex = 5
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.LabelControl6.Appearance.Options.UseForeColor = True
        Me.LabelControl6.Location = New System.Drawing.Point(21, 142)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl6.TabIndex = 17
        Me.LabelControl6.Text = "Yakıt Türü"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.Location = New System.Drawing.Point(21, 194)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl7.TabIndex = 19
        Me.LabelControl7.Text = "HGS No"
        '
        'txthgsno
        '
        Me.txthgsno.EnterMoveNextControl = True
        Me.txthgsno.Location = New System.Drawing.Point(124, 191)
        Me.txthgsno.Name = "txthgsno"
        Me.txthgsno.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txthgsno.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txthgsno.Properties.MaskSettings.Set("mask", "0,00")
        Me.txthgsno.Properties.MaxLength = 10
        Me.txthgsno.Size = New System.Drawing.Size(158, 20)
        Me.txthgsno.TabIndex = 7
        '
        'txtdemirbasno
        '
        Me.txtdemirbasno.EnterMoveNextControl = True
        Me.txtdemirbasno.Location = New System.Drawing.Point(124, 217)
        Me.txtdemirbasno.Name = "txtdemirbasno"
        Me.txtdemirbasno.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(9, DevExpress.XtraEditors.Controls.ButtonPredefines), "", 20, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtdemirbasno.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtdemirbasno.Size = New System.Drawing.Size(158, 20)
        Me.txtdemirbasno.TabIndex = 8
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.LabelControl8.Appearance.Options.UseForeColor = True
        Me.LabelControl8.Location = New System.Drawing.Point(21, 220)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(82, 13)
        Me.LabelControl8.TabIndex = 20
        Me.LabelControl8.Text = "Demirbaş Hes.No"
        '
        'txtdurum
        '
        Me.txtdurum.EditValue = "Aktif"
        Me.txtdurum.EnterMoveNextControl = True
        Me.txtdurum.Location = New System.Drawing.Point(380, 9)
        Me.txtdurum.Name = "txtdurum"
        Me.txtdurum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, Global.DevExpress.XtraEditors.Controls.ButtonPredefines), "", 20, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtdurum.Properties.Items.AddRange(New Object() {"Aktif", "Satıldı", "Serviste", "Hurda"})
        Me.txtdurum.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtdurum.Size = New System.Drawing.Size(85, 20)
        Me.txtdurum.TabIndex = 9
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.LabelControl9.Appearance.Options.UseForeColor = True
        Me.LabelControl9.Location = New System.Drawing.Point(305, 12)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl9.TabIndex = 21
        Me.LabelControl9.Text = "Durumu"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.txtsattelefon)
        Me.GroupControl1.Controls.Add(Me.txtsatnot)
        Me.GroupControl1.Controls.Add(Me.txtsatadres)
        Me.GroupControl1.Controls.Add(Me.LabelControl12)
        Me.GroupControl1.Controls.Add(Me.LabelControl15)
        Me.GroupControl1.Controls.Add(Me.LabelControl17)
        Me.GroupControl1.Controls.Add(Me.txtsatalinmatar)
        Me.GroupControl1.Controls.Add(Me.txtsatgarantibitis)
        Me.GroupControl1.Controls.Add(Me.txtsatkmbaslangictar)
        Me.GroupControl1.Controls.Add(Me.txtsatgarantibaslangic)
        Me.GroupControl1.Controls.Add(Me.LabelControl19)
        Me.GroupControl1.Controls.Add(Me.LabelControl23)
        Me.GroupControl1.Controls.Add(Me.LabelControl25)
        Me.GroupControl1.Controls.Add(Me.LabelControl22)
        Me.GroupControl1.Controls.Add(Me.LabelControl21)
        Me.GroupControl1.Controls.Add(Me.LabelControl20)
        Me.GroupControl1.Controls.Add(Me.LabelControl18)
        Me.GroupControl1.Controls.Add(Me.LabelControl16)
        Me.GroupControl1.Controls.Add(Me.txtsatekmasraf)
        Me.GroupControl1.Controls.Add(Me.txtsatbaslangickm)
        Me.GroupControl1.Controls.Add(Me.txtsatevrakno)
        Me.GroupControl1.Controls.Add(Me.txtsatfax)
        Me.GroupControl1.Controls.Add(Me.txtsatfiyat)
        Me.GroupControl1.Controls.Add(Me.txtsatcepno)
        Me.GroupControl1.Controls.Add(Me.txtsatyetkili)
        Me.GroupControl1.Controls.Add(Me.txtsatcarunvan)
        Me.GroupControl1.Controls.Add(Me.LabelControl14)
        Me.GroupControl1.Controls.Add(Me.LabelControl13)
        Me.GroupControl1.Controls.Add(Me.LabelControl11)
        Me.GroupControl1.Controls.Add(Me.LabelControl10)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupControl1.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.GroupControl1.Location = New System.Drawing.Point(788, 0)
        Me.GroupControl1.LookAndFeel.SkinName = "Office 2013"
        Me.GroupControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(558, 666)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Text = "Satın Alma Bilgileri"
        '
        'txtsattelefon
        '
        Me.txtsattelefon.EnterMoveNextControl = True
        Me.txtsattelefon.Location = New System.Drawing.Point(136, 212)
        Me.txtsattelefon.MenuManager = Me.BarManager1
        Me.txtsattelefon.Name = "txtsattelefon"
        Me.txtsattelefon.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.RegularMaskManager))
        Me.txtsattelefon.Properties.MaskSettings.Set("mask", "(\d?\d?\d?) \d\d\d-\d\d\d\d")
        Me.txtsattelefon.Size = New System.Drawing.Size(153, 20)
        Me.txtsattelefon.TabIndex = 4
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2, Me.Bar1, Me.Bar4, Me.Bar5, Me.Bar6, Me.Bar7, Me.BarAracIslemler, Me.BarNotIslemler})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl1)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl2)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl3)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl4)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl5)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl6)
        Me.BarManager1.DockControls.Add(Me.NotBarDock)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem7, Me.BarButtonItem5, Me.BarButtonItem8, Me.BarLargeButtonItem1, Me.BarLargeButtonItem2, Me.BarLargeButtonItem3, Me.BarLargeButtonItem4, Me.BarStaticItem1, Me.BarButtonItem9, Me.btnCezaKaydet, Me.btnCezaYeni, Me.btnCezaSil, Me.btnCezaYazdir, Me.BarButtonItem14, Me.btnKaydet, Me.btnKaydetYeni, Me.btnSil, Me.BarButtonItem19, Me.BarButtonItem20, Me.BarButtonItem21, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4, Me.BarButtonItem6, Me.BarButtonItem22, Me.BarButtonItem23, Me.BarButtonItem24, Me.BarButtonItem25, Me.BarButtonItem26, Me.btnMuayeneKaydet, Me.btnMuayeneYeni, Me.btnMuayeneSil, Me.btnMuayeneYazdir, Me.btnBakimKaydet, Me.btnBakimYeni, Me.btnBakimSil, Me.btnBakimYazdir, Me.btnSigortaKaydet, Me.btnSigortaYeni, Me.btnSigortaSil, Me.BarButtonItem38, Me.BarButtonItem39, Me.BarButtonItem40, Me.btnYazdir, Me.btnSeferKaydet, Me.BarButtonItem41, Me.btnSeferYeni, Me.btn_Sil, Me.btnSeferYazdir, Me.BtnIlk, Me.BtnOnceki, Me.BtnSonraki, Me.BtnSon})
        Me.BarManager1.MaxItemId = 54
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEdit1, Me.RepositoryItemTextEdit1})
        '
        'Bar2
        '
        Me.Bar2.BarAppearance.Disabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Bar2.BarAppearance.Disabled.Options.UseBackColor = True
        Me.Bar2.BarAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Bar2.BarAppearance.Normal.Options.UseBackColor = True
        Me.Bar2.BarName = "Custom 4"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar2.FloatLocation = New System.Drawing.Point(344, 523)
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnCezaKaydet, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnCezaYeni, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnCezaSil, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnCezaYazdir, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawBorder = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.StandaloneBarDockControl = Me.StandaloneBarDockControl1
        Me.Bar2.Text = "Custom 4"
        '
        'btnCezaKaydet
        '
        Me.btnCezaKaydet.Caption = "Kaydet"
        Me.btnCezaKaydet.Id = 9
        Me.btnCezaKaydet.ImageOptions.Image = CType(resources.GetObject("btnCezaKaydet.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCezaKaydet.Name = "btnCezaKaydet"
        Me.btnCezaKaydet.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnCezaYeni
        '
        Me.btnCezaYeni.Caption = "Yeni"
        Me.btnCezaYeni.Id = 10
        Me.btnCezaYeni.ImageOptions.Image = CType(resources.GetObject("btnCezaYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCezaYeni.Name = "btnCezaYeni"
        Me.btnCezaYeni.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnCezaSil
        '
        Me.btnCezaSil.Caption = "Sil"
        Me.btnCezaSil.Id = 11
        Me.btnCezaSil.ImageOptions.Image = CType(resources.GetObject("btnCezaSil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCezaSil.Name = "btnCezaSil"
        Me.btnCezaSil.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnCezaYazdir
        '
        Me.btnCezaYazdir.Caption = "Yazdır"
        Me.btnCezaYazdir.Id = 12
        Me.btnCezaYazdir.ImageOptions.Image = CType(resources.GetObject("btnCezaYazdir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCezaYazdir.Name = "btnCezaYazdir"
        Me.btnCezaYazdir.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'StandaloneBarDockControl1
        '
        Me.StandaloneBarDockControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.StandaloneBarDockControl1.Appearance.Options.UseBackColor = True
        Me.StandaloneBarDockControl1.CausesValidation = False
        Me.StandaloneBarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl1.Location = New System.Drawing.Point(5, 5)
        Me.StandaloneBarDockControl1.Manager = Me.BarManager1
        Me.StandaloneBarDockControl1.Name = "StandaloneBarDockControl1"
        Me.StandaloneBarDockControl1.Size = New System.Drawing.Size(518, 28)
        Me.StandaloneBarDockControl1.Text = "StandaloneBarDockControl1"
        '
        'Bar1
        '
        Me.Bar1.BarName = "Custom 5"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar1.FloatLocation = New System.Drawing.Point(87, 333)
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnMuayeneKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnMuayeneYeni, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnMuayeneSil, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnMuayeneYazdir, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.StandaloneBarDockControl = Me.StandaloneBarDockControl2
        Me.Bar1.Text = "Custom 5"
        '
        'btnMuayeneKaydet
        '
        Me.btnMuayeneKaydet.Caption = "Kaydet"
        Me.btnMuayeneKaydet.Id = 30
        Me.btnMuayeneKaydet.ImageOptions.Image = CType(resources.GetObject("btnMuayeneKaydet.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMuayeneKaydet.Name = "btnMuayeneKaydet"
        Me.btnMuayeneKaydet.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMuayeneYeni
        '
        Me.btnMuayeneYeni.Caption = "Yeni"
        Me.btnMuayeneYeni.Id = 31
        Me.btnMuayeneYeni.ImageOptions.Image = CType(resources.GetObject("btnMuayeneYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMuayeneYeni.Name = "btnMuayeneYeni"
        Me.btnMuayeneYeni.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMuayeneSil
        '
        Me.btnMuayeneSil.Caption = "Sil"
        Me.btnMuayeneSil.Id = 32
        Me.btnMuayeneSil.ImageOptions.Image = CType(resources.GetObject("btnMuayeneSil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMuayeneSil.Name = "btnMuayeneSil"
        Me.btnMuayeneSil.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMuayeneYazdir
        '
        Me.btnMuayeneYazdir.Caption = "Yazdır"
        Me.btnMuayeneYazdir.Id = 33
        Me.btnMuayeneYazdir.ImageOptions.Image = CType(resources.GetObject("btnMuayeneYazdir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMuayeneYazdir.Name = "btnMuayeneYazdir"
        Me.btnMuayeneYazdir.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'StandaloneBarDockControl2
        '
        Me.StandaloneBarDockControl2.CausesValidation = False
        Me.StandaloneBarDockControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl2.Location = New System.Drawing.Point(7, 7)
        Me.StandaloneBarDockControl2.Manager = Me.BarManager1
        Me.StandaloneBarDockControl2.Name = "StandaloneBarDockControl2"
        Me.StandaloneBarDockControl2.Size = New System.Drawing.Size(492, 29)
        Me.StandaloneBarDockControl2.Text = "StandaloneBarDockControl2"
        '
        'Bar4
        '
        Me.Bar4.BarName = "Custom 6"
        Me.Bar4.DockCol = 0
        Me.Bar4.DockRow = 0
        Me.Bar4.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar4.FloatLocation = New System.Drawing.Point(267, 281)
        Me.Bar4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnBakimKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnBakimYeni, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnBakimSil, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnBakimYazdir, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar4.OptionsBar.AllowQuickCustomization = False
        Me.Bar4.OptionsBar.DrawDragBorder = False
        Me.Bar4.OptionsBar.UseWholeRow = True
        Me.Bar4.StandaloneBarDockControl = Me.StandaloneBarDockControl3
        Me.Bar4.Text = "Custom 6"
        '
        'btnBakimKaydet
        '
        Me.btnBakimKaydet.Caption = "Kaydet"
        Me.btnBakimKaydet.Id = 34
        Me.btnBakimKaydet.ImageOptions.Image = CType(resources.GetObject("btnBakimKaydet.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBakimKaydet.Name = "btnBakimKaydet"
        Me.btnBakimKaydet.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnBakimYeni
        '
        Me.btnBakimYeni.Caption = "Yeni"
        Me.btnBakimYeni.Id = 35
        Me.btnBakimYeni.ImageOptions.Image = CType(resources.GetObject("btnBakimYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBakimYeni.Name = "btnBakimYeni"
        Me.btnBakimYeni.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnBakimSil
        '
        Me.btnBakimSil.Caption = "Sil"
        Me.btnBakimSil.Id = 36
        Me.btnBakimSil.ImageOptions.Image = CType(resources.GetObject("btnBakimSil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBakimSil.Name = "btnBakimSil"
        Me.btnBakimSil.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnBakimYazdir
        '
        Me.btnBakimYazdir.Caption = "Yazdır"
        Me.btnBakimYazdir.Id = 37
        Me.btnBakimYazdir.ImageOptions.Image = CType(resources.GetObject("btnBakimYazdir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBakimYazdir.Name = "btnBakimYazdir"
        Me.btnBakimYazdir.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'StandaloneBarDockControl3
        '
        Me.StandaloneBarDockControl3.CausesValidation = False
        Me.StandaloneBarDockControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl3.Location = New System.Drawing.Point(5, 5)
        Me.StandaloneBarDockControl3.Manager = Me.BarManager1
        Me.StandaloneBarDockControl3.Name = "StandaloneBarDockControl3"
        Me.StandaloneBarDockControl3.Size = New System.Drawing.Size(518, 27)
        Me.StandaloneBarDockControl3.Text = "StandaloneBarDockControl3"
        '
        'Bar5
        '
        Me.Bar5.BarName = "Custom 7"
        Me.Bar5.DockCol = 0
        Me.Bar5.DockRow = 0
        Me.Bar5.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar5.FloatLocation = New System.Drawing.Point(122, 275)
        Me.Bar5.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSigortaKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSigortaYeni, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSigortaSil, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar5.OptionsBar.AllowQuickCustomization = False
        Me.Bar5.OptionsBar.DrawDragBorder = False
        Me.Bar5.OptionsBar.UseWholeRow = True
        Me.Bar5.StandaloneBarDockControl = Me.StandaloneBarDockControl4
        Me.Bar5.Text = "Custom 7"
        '
        'btnSigortaKaydet
        '
        Me.btnSigortaKaydet.Caption = "Kaydet"
        Me.btnSigortaKaydet.Id = 38
        Me.btnSigortaKaydet.ImageOptions.Image = CType(resources.GetObject("btnSigortaKaydet.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSigortaKaydet.Name = "btnSigortaKaydet"
        Me.btnSigortaKaydet.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnSigortaYeni
        '
        Me.btnSigortaYeni.Caption = "Yeni"
        Me.btnSigortaYeni.Id = 39
        Me.btnSigortaYeni.ImageOptions.Image = CType(resources.GetObject("btnSigortaYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSigortaYeni.Name = "btnSigortaYeni"
        Me.btnSigortaYeni.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnSigortaSil
        '
        Me.btnSigortaSil.Caption = "Sil"
        Me.btnSigortaSil.Id = 40
        Me.btnSigortaSil.ImageOptions.Image = CType(resources.GetObject("btnSigortaSil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSigortaSil.Name = "btnSigortaSil"
        Me.btnSigortaSil.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'StandaloneBarDockControl4
        '
        Me.StandaloneBarDockControl4.CausesValidation = False
        Me.StandaloneBarDockControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl4.Location = New System.Drawing.Point(5, 5)
        Me.StandaloneBarDockControl4.Manager = Me.BarManager1
        Me.StandaloneBarDockControl4.Name = "StandaloneBarDockControl4"
        Me.StandaloneBarDockControl4.Size = New System.Drawing.Size(439, 34)
        Me.StandaloneBarDockControl4.Text = "StandaloneBarDockControl4"
        '
        'Bar6
        '
        Me.Bar6.BarName = "Custom 8"
        Me.Bar6.DockCol = 0
        Me.Bar6.DockRow = 0
        Me.Bar6.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar6.FloatLocation = New System.Drawing.Point(190, 285)
        Me.Bar6.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem38, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem39, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem40, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar6.OptionsBar.AllowQuickCustomization = False
        Me.Bar6.OptionsBar.DrawDragBorder = False
        Me.Bar6.OptionsBar.UseWholeRow = True
        Me.Bar6.StandaloneBarDockControl = Me.StandaloneBarDockControl5
        Me.Bar6.Text = "Custom 8"
        '
        'BarButtonItem38
        '
        Me.BarButtonItem38.Caption = "Kaydet"
        Me.BarButtonItem38.Id = 41
        Me.BarButtonItem38.ImageOptions.Image = CType(resources.GetObject("BarButtonItem38.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem38.Name = "BarButtonItem38"
        Me.BarButtonItem38.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem39
        '
        Me.BarButtonItem39.Caption = "Yeni"
        Me.BarButtonItem39.Id = 42
        Me.BarButtonItem39.ImageOptions.Image = CType(resources.GetObject("BarButtonItem39.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem39.Name = "BarButtonItem39"
        Me.BarButtonItem39.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem40
        '
        Me.BarButtonItem40.Caption = "Sil"
        Me.BarButtonItem40.Id = 43
        Me.BarButtonItem40.ImageOptions.Image = CType(resources.GetObject("BarButtonItem40.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem40.Name = "BarButtonItem40"
        Me.BarButtonItem40.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'StandaloneBarDockControl5
        '
        Me.StandaloneBarDockControl5.CausesValidation = False
        Me.StandaloneBarDockControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl5.Location = New System.Drawing.Point(5, 5)
        Me.StandaloneBarDockControl5.Manager = Me.BarManager1
        Me.StandaloneBarDockControl5.Name = "StandaloneBarDockControl5"
        Me.StandaloneBarDockControl5.Size = New System.Drawing.Size(370, 30)
        Me.StandaloneBarDockControl5.Text = "StandaloneBarDockControl5"
        '
        'Bar7
        '
        Me.Bar7.BarName = "Custom 9"
        Me.Bar7.DockCol = 0
        Me.Bar7.DockRow = 0
        Me.Bar7.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar7.FloatLocation = New System.Drawing.Point(266, 288)
        Me.Bar7.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSeferKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSeferYeni, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btn_Sil, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSeferYazdir, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar7.OptionsBar.AllowQuickCustomization = False
        Me.Bar7.OptionsBar.DrawDragBorder = False
        Me.Bar7.OptionsBar.MinHeight = 28
        Me.Bar7.OptionsBar.UseWholeRow = True
        Me.Bar7.StandaloneBarDockControl = Me.StandaloneBarDockControl6
        Me.Bar7.Text = "Custom 9"
        '
        'btnSeferKaydet
        '
        Me.btnSeferKaydet.Caption = "Kaydet"
        Me.btnSeferKaydet.Id = 45
        Me.btnSeferKaydet.ImageOptions.Image = CType(resources.GetObject("btnSeferKaydet.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSeferKaydet.Name = "btnSeferKaydet"
        Me.btnSeferKaydet.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnSeferYeni
        '
        Me.btnSeferYeni.Caption = "Yeni"
        Me.btnSeferYeni.Id = 47
        Me.btnSeferYeni.ImageOptions.Image = CType(resources.GetObject("btnSeferYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSeferYeni.Name = "btnSeferYeni"
        Me.btnSeferYeni.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btn_Sil
        '
        Me.btn_Sil.Caption = "Sil"
        Me.btn_Sil.Enabled = False
        Me.btn_Sil.Id = 48
        Me.btn_Sil.ImageOptions.Image = CType(resources.GetObject("btn_Sil.ImageOptions.Image"), System.Drawing.Image)
        Me.btn_Sil.Name = "btn_Sil"
        Me.btn_Sil.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnSeferYazdir
        '
        Me.btnSeferYazdir.Caption = "Yazdır"
        Me.btnSeferYazdir.Enabled = False
        Me.btnSeferYazdir.Id = 49
        Me.btnSeferYazdir.ImageOptions.Image = CType(resources.GetObject("btnSeferYazdir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSeferYazdir.Name = "btnSeferYazdir"
        Me.btnSeferYazdir.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'StandaloneBarDockControl6
        '
        Me.StandaloneBarDockControl6.CausesValidation = False
        Me.StandaloneBarDockControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl6.Location = New System.Drawing.Point(0, 0)
        Me.StandaloneBarDockControl6.Manager = Me.BarManager1
        Me.StandaloneBarDockControl6.Name = "StandaloneBarDockControl6"
        Me.StandaloneBarDockControl6.Size = New System.Drawing.Size(481, 35)
        Me.StandaloneBarDockControl6.Text = "StandaloneBarDockControl6"
        '
        'BarAracIslemler
        '
        Me.BarAracIslemler.BarName = "İşlemler"
        Me.BarAracIslemler.DockCol = 0
        Me.BarAracIslemler.DockRow = 0
        Me.BarAracIslemler.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarAracIslemler.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnKaydet), New DevExpress.XtraBars.LinkPersistInfo(Me.btnKaydetYeni), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSil), New DevExpress.XtraBars.LinkPersistInfo(Me.btnYazdir), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem19), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem20), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BtnIlk, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BtnOnceki, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BtnSonraki, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BtnSon, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem21, True)})
        Me.BarAracIslemler.OptionsBar.AllowQuickCustomization = False
        Me.BarAracIslemler.OptionsBar.DrawDragBorder = False
        Me.BarAracIslemler.OptionsBar.MinHeight = 28
        Me.BarAracIslemler.OptionsBar.UseWholeRow = True
        Me.BarAracIslemler.Text = "İşlemler"
        '
        'btnKaydet
        '
        Me.btnKaydet.Caption = "Kaydet"
        Me.btnKaydet.Id = 14
        Me.btnKaydet.ImageOptions.Image = CType(resources.GetObject("btnKaydet.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKaydet.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnKaydet.Name = "btnKaydet"
        Me.btnKaydet.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnKaydetYeni
        '
        Me.btnKaydetYeni.Caption = "Kaydet && Yeni"
        Me.btnKaydetYeni.Id = 15
        Me.btnKaydetYeni.ImageOptions.Image = CType(resources.GetObject("btnKaydetYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKaydetYeni.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys))
        Me.btnKaydetYeni.Name = "btnKaydetYeni"
        Me.btnKaydetYeni.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Yeni Araç"
        Me.BarButtonItem1.Id = 20
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        Me.BarButtonItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnSil
        '
        Me.btnSil.Caption = "Sil"
        Me.btnSil.Enabled = False
        Me.btnSil.Id = 16
        Me.btnSil.ImageOptions.Image = CType(resources.GetObject("btnSil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSil.Name = "btnSil"
        Me.btnSil.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnYazdir
        '
        Me.btnYazdir.Caption = "Yazdır"
        Me.btnYazdir.Enabled = False
        Me.btnYazdir.Id = 44
        Me.btnYazdir.ImageOptions.Image = CType(resources.GetObject("btnYazdir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYazdir.Name = "btnYazdir"
        Me.btnYazdir.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem19
        '
        Me.BarButtonItem19.Caption = "Araç Listesi"
        Me.BarButtonItem19.Id = 17
        Me.BarButtonItem19.ImageOptions.Image = CType(resources.GetObject("BarButtonItem19.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem19.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.BarButtonItem19.Name = "BarButtonItem19"
        Me.BarButtonItem19.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem20
        '
        Me.BarButtonItem20.Caption = "Kayıt Bilgisi"
        Me.BarButtonItem20.Id = 18
        Me.BarButtonItem20.ImageOptions.Image = CType(resources.GetObject("BarButtonItem20.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem20.Name = "BarButtonItem20"
        Me.BarButtonItem20.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BtnIlk
        '
        Me.BtnIlk.Caption = "İlk"
        Me.BtnIlk.Id = 50
        Me.BtnIlk.ImageOptions.Image = CType(resources.GetObject("BtnIlk.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnIlk.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F11), System.Windows.Forms.Keys))
        Me.BtnIlk.Name = "BtnIlk"
        Me.BtnIlk.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BtnOnceki
        '
        Me.BtnOnceki.Caption = "Önceki"
        Me.BtnOnceki.Id = 51
        Me.BtnOnceki.ImageOptions.Image = CType(resources.GetObject("BtnOnceki.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnOnceki.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F11)
        Me.BtnOnceki.Name = "BtnOnceki"
        Me.BtnOnceki.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BtnSonraki
        '
        Me.BtnSonraki.Caption = "Sonraki"
        Me.BtnSonraki.Id = 52
        Me.BtnSonraki.ImageOptions.Image = CType(resources.GetObject("BtnSonraki.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSonraki.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.BtnSonraki.Name = "BtnSonraki"
        Me.BtnSonraki.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BtnSon
        '
        Me.BtnSon.Caption = "Son"
        Me.BtnSon.Id = 53
        Me.BtnSon.ImageOptions.Image = CType(resources.GetObject("BtnSon.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSon.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F12), System.Windows.Forms.Keys))
        Me.BtnSon.Name = "BtnSon"
        Me.BtnSon.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.BtnSon.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem21
        '
        Me.BarButtonItem21.Caption = "Kapat"
        Me.BarButtonItem21.Id = 19
        Me.BarButtonItem21.ImageOptions.Image = CType(resources.GetObject("BarButtonItem21.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem21.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.BarButtonItem21.Name = "BarButtonItem21"
        Me.BarButtonItem21.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarNotIslemler
        '
        Me.BarNotIslemler.BarName = "İşlemler"
        Me.BarNotIslemler.DockCol = 0
        Me.BarNotIslemler.DockRow = 0
        Me.BarNotIslemler.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.BarNotIslemler.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem6), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem22), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem23), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem24)})
        Me.BarNotIslemler.OptionsBar.AllowQuickCustomization = False
        Me.BarNotIslemler.OptionsBar.DrawDragBorder = False
        Me.BarNotIslemler.OptionsBar.MinHeight = 28
        Me.BarNotIslemler.OptionsBar.UseWholeRow = True
        Me.BarNotIslemler.StandaloneBarDockControl = Me.NotBarDock
        Me.BarNotIslemler.Text = "İşlemler"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Aç"
        Me.BarButtonItem2.Id = 21
        Me.BarButtonItem2.ImageOptions.Image = CType(resources.GetObject("BarButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        Me.BarButtonItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Farklı Kaydet"
        Me.BarButtonItem3.Id = 22
        Me.BarButtonItem3.ImageOptions.Image = CType(resources.GetObject("BarButtonItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        Me.BarButtonItem3.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Tümünü Seç"
        Me.BarButtonItem4.Id = 23
        Me.BarButtonItem4.ImageOptions.Image = CType(resources.GetObject("BarButtonItem4.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem4.Name = "BarButtonItem4"
        Me.BarButtonItem4.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Kopyala"
        Me.BarButtonItem6.Id = 24
        Me.BarButtonItem6.ImageOptions.Image = CType(resources.GetObject("BarButtonItem6.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem6.Name = "BarButtonItem6"
        Me.BarButtonItem6.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem22
        '
        Me.BarButtonItem22.Caption = "Kes"
        Me.BarButtonItem22.Id = 25
        Me.BarButtonItem22.ImageOptions.Image = CType(resources.GetObject("BarButtonItem22.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem22.Name = "BarButtonItem22"
        Me.BarButtonItem22.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem23
        '
        Me.BarButtonItem23.Caption = "Yapıştır"
        Me.BarButtonItem23.Id = 26
        Me.BarButtonItem23.ImageOptions.Image = CType(resources.GetObject("BarButtonItem23.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem23.Name = "BarButtonItem23"
        Me.BarButtonItem23.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem24
        '
        Me.BarButtonItem24.Caption = "Temizle"
        Me.BarButtonItem24.Id = 27
        Me.BarButtonItem24.ImageOptions.Image = CType(resources.GetObject("BarButtonItem24.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem24.Name = "BarButtonItem24"
        Me.BarButtonItem24.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'NotBarDock
        '
        Me.NotBarDock.CausesValidation = False
        Me.NotBarDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.NotBarDock.Location = New System.Drawing.Point(0, 0)
        Me.NotBarDock.Manager = Me.BarManager1
        Me.NotBarDock.Name = "NotBarDock"
        Me.NotBarDock.Size = New System.Drawing.Size(1346, 28)
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1348, 28)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 718)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1348, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 28)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 690)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1348, 28)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 690)
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Liste"
        Me.BarButtonItem7.Id = 0
        Me.BarButtonItem7.ImageOptions.Image = CType(resources.GetObject("BarButtonItem7.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem7.Name = "BarButtonItem7"
        Me.BarButtonItem7.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Kayıt Bilgisi"
        Me.BarButtonItem5.Id = 1
        Me.BarButtonItem5.ImageOptions.Image = CType(resources.GetObject("BarButtonItem5.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem5.Name = "BarButtonItem5"
        Me.BarButtonItem5.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "Kapat"
        Me.BarButtonItem8.Id = 2
        Me.BarButtonItem8.ImageOptions.Image = CType(resources.GetObject("BarButtonItem8.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem8.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.BarButtonItem8.Name = "BarButtonItem8"
        Me.BarButtonItem8.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarLargeButtonItem1
        '
        Me.BarLargeButtonItem1.Caption = "İlk"
        Me.BarLargeButtonItem1.Id = 3
        Me.BarLargeButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarLargeButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarLargeButtonItem1.Name = "BarLargeButtonItem1"
        Me.BarLargeButtonItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarLargeButtonItem2
        '
        Me.BarLargeButtonItem2.Caption = "Önceki"
        Me.BarLargeButtonItem2.Id = 4
        Me.BarLargeButtonItem2.ImageOptions.Image = CType(resources.GetObject("BarLargeButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarLargeButtonItem2.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F11)
        Me.BarLargeButtonItem2.Name = "BarLargeButtonItem2"
        Me.BarLargeButtonItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarLargeButtonItem3
        '
        Me.BarLargeButtonItem3.Caption = "Sonraki"
        Me.BarLargeButtonItem3.Id = 5
        Me.BarLargeButtonItem3.ImageOptions.Image = CType(resources.GetObject("BarLargeButtonItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarLargeButtonItem3.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.BarLargeButtonItem3.Name = "BarLargeButtonItem3"
        Me.BarLargeButtonItem3.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarLargeButtonItem4
        '
        Me.BarLargeButtonItem4.Caption = "Son"
        Me.BarLargeButtonItem4.Id = 6
        Me.BarLargeButtonItem4.ImageOptions.Image = CType(resources.GetObject("BarLargeButtonItem4.ImageOptions.Image"), System.Drawing.Image)
        Me.BarLargeButtonItem4.Name = "BarLargeButtonItem4"
        Me.BarLargeButtonItem4.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "BarStaticItem1"
        Me.BarStaticItem1.Id = 7
        Me.BarStaticItem1.Name = "BarStaticItem1"
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = "Farklı Kaydet"
        Me.BarButtonItem9.Id = 8
        Me.BarButtonItem9.ImageOptions.Image = CType(resources.GetObject("BarButtonItem9.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem9.Name = "BarButtonItem9"
        Me.BarButtonItem9.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem14
        '
        Me.BarButtonItem14.Caption = "Yazdır"
        Me.BarButtonItem14.Id = 13
        Me.BarButtonItem14.ImageOptions.Image = CType(resources.GetObject("BarButtonItem14.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem14.Name = "BarButtonItem14"
        Me.BarButtonItem14.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem25
        '
        Me.BarButtonItem25.Caption = "BarButtonItem25"
        Me.BarButtonItem25.Id = 28
        Me.BarButtonItem25.ImageOptions.Image = CType(resources.GetObject("BarButtonItem25.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem25.Name = "BarButtonItem25"
        Me.BarButtonItem25.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem26
        '
        Me.BarButtonItem26.Caption = "BarButtonItem26"
        Me.BarButtonItem26.Id = 29
        Me.BarButtonItem26.ImageOptions.Image = CType(resources.GetObject("BarButtonItem26.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem26.Name = "BarButtonItem26"
        Me.BarButtonItem26.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem41
        '
        Me.BarButtonItem41.Caption = "Kaydet && Yeni"
        Me.BarButtonItem41.Id = 46
        Me.BarButtonItem41.ImageOptions.Image = CType(resources.GetObject("BarButtonItem41.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem41.Name = "BarButtonItem41"
        Me.BarButtonItem41.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph

    End Sub

End Class

Partial Class FrmArac
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmArac))
        Dim EditorButtonImageOptions117 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject353 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject354 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject355 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject356 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions118 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject357 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject358 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject359 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject360 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions119 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject361 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject362 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject363 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject364 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ButtonImageOptions45 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Dim EditorButtonImageOptions120 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject365 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject366 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject367 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject368 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions121 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject369 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject370 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject371 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject372 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip34 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem41 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim EditorButtonImageOptions122 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject373 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject374 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject375 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject376 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions123 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject377 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject378 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject379 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject380 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions124 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject381 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject382 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject383 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject384 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions125 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject385 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject386 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject387 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject388 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ButtonImageOptions46 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Me.GroupControl16.Controls.Add(Me.txtmtvyil)
        Me.GroupControl16.Controls.Add(Me.txtmtvtipi)
        Me.GroupControl16.Controls.Add(Me.txtmtvodemetip)
        Me.GroupControl16.Controls.Add(Me.txtmtvaciklama)
        Me.GroupControl16.Controls.Add(Me.LabelControl24)
        Me.GroupControl16.Controls.Add(Me.LabelControl45)
        Me.GroupControl16.Controls.Add(Me.txtmtvid)
        Me.GroupControl16.Controls.Add(Me.LabelControl46)
        Me.GroupControl16.Controls.Add(Me.txtmtvtutar)
        Me.GroupControl16.Controls.Add(Me.LabelControl43)
        Me.GroupControl16.Controls.Add(Me.chkmtvodendi)
        Me.GroupControl16.Controls.Add(Me.LabelControl44)
        Me.GroupControl16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl16.Location = New System.Drawing.Point(5, 35)
        Me.GroupControl16.LookAndFeel.SkinName = "Office 2013"
        Me.GroupControl16.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl16.Name = "GroupControl16"
        Me.GroupControl16.Size = New System.Drawing.Size(370, 626)
        Me.GroupControl16.TabIndex = 0
        Me.GroupControl16.Text = "Motorlu Taşıt Vergisi Giriş"
        '
        'txtmtvyil
        '
        Me.txtmtvyil.EnterMoveNextControl = True
        Me.txtmtvyil.Location = New System.Drawing.Point(90, 33)
        Me.txtmtvyil.MenuManager = Me.BarManager1
        Me.txtmtvyil.Name = "txtmtvyil"
        Me.txtmtvyil.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 20, True, True, False, EditorButtonImageOptions117, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject353, SerializableAppearanceObject354, SerializableAppearanceObject355, SerializableAppearanceObject356, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtmtvyil.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtmtvyil.Size = New System.Drawing.Size(129, 20)
        Me.txtmtvyil.TabIndex = 0
        '
        'txtmtvtipi
        '
        Me.txtmtvtipi.EnterMoveNextControl = True
        Me.txtmtvtipi.Location = New System.Drawing.Point(90, 62)
        Me.txtmtvtipi.MenuManager = Me.BarManager1
        Me.txtmtvtipi.Name = "txtmtvtipi"
        Me.txtmtvtipi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 20, True, True, False, EditorButtonImageOptions118, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject357, SerializableAppearanceObject358, SerializableAppearanceObject359, SerializableAppearanceObject360, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtmtvtipi.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name1", "id", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "Seçim Yapınız ...")})
        Me.txtmtvtipi.Properties.NullText = ""
        Me.txtmtvtipi.Properties.ShowHeader = False
        Me.txtmtvtipi.Size = New System.Drawing.Size(129, 20)
        Me.txtmtvtipi.TabIndex = 1
        '
        'txtmtvodemetip
        '
        Me.txtmtvodemetip.Enabled = False
        Me.txtmtvodemetip.EnterMoveNextControl = True
        Me.txtmtvodemetip.Location = New System.Drawing.Point(90, 242)
        Me.txtmtvodemetip.Name = "txtmtvodemetip"
        Me.txtmtvodemetip.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 20, True, True, False, EditorButtonImageOptions119, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject361, SerializableAppearanceObject362, SerializableAppearanceObject363, SerializableAppearanceObject364, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtmtvodemetip.Properties.Items.AddRange(New Object() {"Banka", "Nakit", "Kredi Kartı"})
        Me.txtmtvodemetip.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtmtvodemetip.Size = New System.Drawing.Size(129, 20)
        Me.txtmtvodemetip.TabIndex = 4
        '
        'txtmtvaciklama
        '
        Me.txtmtvaciklama.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtmtvaciklama.EnterMoveNextControl = True
        Me.txtmtvaciklama.Location = New System.Drawing.Point(90, 88)
        Me.txtmtvaciklama.MenuManager = Me.BarManager1
        Me.txtmtvaciklama.Name = "txtmtvaciklama"
        Me.txtmtvaciklama.Size = New System.Drawing.Size(270, 123)
        Me.txtmtvaciklama.TabIndex = 2
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(10, 36)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl24.TabIndex = 7
        Me.LabelControl24.Text = "Dönem"
        '
        'LabelControl45
        '
        Me.LabelControl45.Enabled = False
        Me.LabelControl45.Location = New System.Drawing.Point(10, 245)
        Me.LabelControl45.Name = "LabelControl45"
        Me.LabelControl45.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl45.TabIndex = 10
        Me.LabelControl45.Text = "Ödeme Türü"
        '
        'txtmtvid
        '
        Me.txtmtvid.Location = New System.Drawing.Point(290, 33)
        Me.txtmtvid.Name = "txtmtvid"
        Me.txtmtvid.Size = New System.Drawing.Size(72, 20)
        Me.txtmtvid.TabIndex = 6
        Me.txtmtvid.TabStop = False
        Me.txtmtvid.Visible = False
        '
        'LabelControl46
        '
        Me.LabelControl46.Location = New System.Drawing.Point(10, 274)
        Me.LabelControl46.Name = "LabelControl46"
        Me.LabelControl46.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl46.TabIndex = 11
        Me.LabelControl46.Text = "Tutar (TL)"
        '
        'txtmtvtutar
        '
        Me.txtmtvtutar.EditValue = "0,00"
        Me.txtmtvtutar.EnterMoveNextControl = True
        Me.txtmtvtutar.Location = New System.Drawing.Point(90, 271)
        Me.txtmtvtutar.MenuManager = Me.BarManager1
        Me.txtmtvtutar.Name = "txtmtvtutar"
        Me.txtmtvtutar.Properties.DisplayFormat.FormatString = "n2"
        Me.txtmtvtutar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtmtvtutar.Properties.EditFormat.FormatString = "n2"
        Me.txtmtvtutar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtmtvtutar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtmtvtutar.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtmtvtutar.Properties.MaskSettings.Set("mask", "n2")
        Me.txtmtvtutar.Properties.NullText = "0,0"
        Me.txtmtvtutar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtmtvtutar.Size = New System.Drawing.Size(129, 20)
        Me.txtmtvtutar.TabIndex = 5
        '
        'LabelControl43
        '
        Me.LabelControl43.Location = New System.Drawing.Point(10, 65)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(16, 13)
        Me.LabelControl43.TabIndex = 8
        Me.LabelControl43.Text = "Tipi"
        '
        'chkmtvodendi
        '
        Me.chkmtvodendi.EnterMoveNextControl = True
        Me.chkmtvodendi.Location = New System.Drawing.Point(9, 216)
        Me.chkmtvodendi.MenuManager = Me.BarManager1
        Me.chkmtvodendi.Name = "chkmtvodendi"
        Me.chkmtvodendi.Properties.Caption = "Ödendi"
        Me.chkmtvodendi.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkmtvodendi.Size = New System.Drawing.Size(99, 20)
        Me.chkmtvodendi.TabIndex = 3
        '
        'LabelControl44
        '
        Me.LabelControl44.Location = New System.Drawing.Point(10, 89)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl44.TabIndex = 9
        Me.LabelControl44.Text = "Açıklama"
        '
        'GroupControl11
        '
        Me.GroupControl11.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl11.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl11.Controls.Add(Me.GridControl1)
        ButtonImageOptions45.Image = CType(resources.GetObject("ButtonImageOptions2.Image"), System.Drawing.Image)
        Me.GroupControl11.CustomHeaderButtons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraEditors.ButtonsPanelControl.GroupBoxButton("Dışa Ver", True, ButtonImageOptions45, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, True, Nothing, -1)})
        Me.GroupControl11.CustomHeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.GroupControl11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl11.Location = New System.Drawing.Point(5, 5)
        Me.GroupControl11.Name = "GroupControl11"
        Me.GroupControl11.Size = New System.Drawing.Size(946, 656)
        Me.GroupControl11.TabIndex = 0
        Me.GroupControl11.Text = "MTV Listesi"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(2, 23)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.MenuManager = Me.BarManager1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(942, 631)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.DarkRed
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.ColumnPanelRowHeight = 35
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.IndicatorWidth = 40
        Me.GridView1.LevelIndent = 0
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.PreviewIndent = 0
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Dönem"
        Me.GridColumn1.FieldName = "DONEM"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "DONEM", "{0}")})
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Tipi"
        Me.GridColumn2.FieldName = "TIPI"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 98
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Ödendi"
        Me.GridColumn3.FieldName = "ODENDI"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 118
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Açıklama"
        Me.GridColumn4.FieldName = "ACIKLAMA"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 329
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Ödeme Türü"
        Me.GridColumn5.FieldName = "ODEMETURU"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 166
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Tutar (TL)"
        Me.GridColumn6.DisplayFormat.FormatString = "c2"
        Me.GridColumn6.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn6.FieldName = "TUTAR"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TUTAR", "{0:n2}")})
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        Me.GridColumn6.Width = 108
        '
        'sayfa_ceza
        '
        Me.sayfa_ceza.AutoScroll = True
        Me.sayfa_ceza.Controls.Add(Me.SplitContainerControl3)
        Me.sayfa_ceza.ImageOptions.Image = CType(resources.GetObject("sayfa_ceza.ImageOptions.Image"), System.Drawing.Image)
        Me.sayfa_ceza.Name = "sayfa_ceza"
        Me.sayfa_ceza.PageVisible = False
        Me.sayfa_ceza.Size = New System.Drawing.Size(1346, 666)
        Me.sayfa_ceza.TabPageWidth = 90
        Me.sayfa_ceza.Text = "T.Ceza Bilgileri"
        '
        'SplitContainerControl3
        '
        Me.SplitContainerControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl3.Name = "SplitContainerControl3"
        Me.SplitContainerControl3.Panel1.Controls.Add(Me.GroupControl17)
        Me.SplitContainerControl3.Panel1.Controls.Add(Me.StandaloneBarDockControl1)
        Me.SplitContainerControl3.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.SplitContainerControl3.Panel1.Text = "Panel1"
        Me.SplitContainerControl3.Panel2.Controls.Add(Me.GroupControl12)
        Me.SplitContainerControl3.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.SplitContainerControl3.Panel2.Text = "Panel2"
        Me.SplitContainerControl3.Size = New System.Drawing.Size(1346, 666)
        Me.SplitContainerControl3.SplitterPosition = 528
        Me.SplitContainerControl3.TabIndex = 0
        Me.SplitContainerControl3.Text = "SplitContainerControl3"
        '
        'GroupControl17
        '
        Me.GroupControl17.Controls.Add(Me.GroupControl18)
        Me.GroupControl17.Controls.Add(Me.LabelControl54)
        Me.GroupControl17.Controls.Add(Me.SimpleButton2)
        Me.GroupControl17.Controls.Add(Me.LabelControl57)
        Me.GroupControl17.Controls.Add(Me.chkcezaodendi)
        Me.GroupControl17.Controls.Add(Me.txtcezaaciklama)
        Me.GroupControl17.Controls.Add(Me.LabelControl58)
        Me.GroupControl17.Controls.Add(Me.txtcezano)
        Me.GroupControl17.Controls.Add(Me.txtcezamaddeaciklama)
        Me.GroupControl17.Controls.Add(Me.txtcezaid)
        Me.GroupControl17.Controls.Add(Me.txtcezamaddeleri)
        Me.GroupControl17.Controls.Add(Me.txtcezatutar)
        Me.GroupControl17.Controls.Add(Me.LabelControl59)
        Me.GroupControl17.Controls.Add(Me.LabelControl55)
        Me.GroupControl17.Controls.Add(Me.LabelControl60)
        Me.GroupControl17.Controls.Add(Me.txtcezatar)
        Me.GroupControl17.Controls.Add(Me.txtcezatebligtar)
        Me.GroupControl17.Controls.Add(Me.txtcezasurucu)
        Me.GroupControl17.Controls.Add(Me.LabelControl56)
        Me.GroupControl17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl17.Location = New System.Drawing.Point(5, 33)
        Me.GroupControl17.LookAndFeel.SkinName = "Office 2013"
        Me.GroupControl17.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl17.Name = "GroupControl17"
        Me.GroupControl17.Size = New System.Drawing.Size(518, 628)
        Me.GroupControl17.TabIndex = 0
        Me.GroupControl17.Text = "Trafik Ceza Giriş"
        '
        'GroupControl18
        '
        Me.GroupControl18.Controls.Add(Me.cezapanel)
        Me.GroupControl18.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl18.Location = New System.Drawing.Point(2, 478)
        Me.GroupControl18.LookAndFeel.SkinName = "Office 2013"
        Me.GroupControl18.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl18.Name = "GroupControl18"
        Me.GroupControl18.Size = New System.Drawing.Size(514, 148)
        Me.GroupControl18.TabIndex = 10
        Me.GroupControl18.Text = "Ödeme Bilgisi"
        '
        'cezapanel
        '
        Me.cezapanel.Controls.Add(Me.LabelControl61)
        Me.cezapanel.Controls.Add(Me.LabelControl64)
        Me.cezapanel.Controls.Add(Me.txtcezaodemeno)
        Me.cezapanel.Controls.Add(Me.LabelControl63)
        Me.cezapanel.Controls.Add(Me.txtcezaodenentutar)
        Me.cezapanel.Controls.Add(Me.txtcezaodemeturu)
        Me.cezapanel.Controls.Add(Me.LabelControl62)
        Me.cezapanel.Controls.Add(Me.txtcezaodemetar)
        Me.cezapanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cezapanel.Enabled = False
        Me.cezapanel.Location = New System.Drawing.Point(2, 21)
        Me.cezapanel.Name = "cezapanel"
        Me.cezapanel.Size = New System.Drawing.Size(510, 125)
        Me.cezapanel.TabIndex = 0
        '
        'LabelControl61
        '
        Me.LabelControl61.Location = New System.Drawing.Point(14, 15)
        Me.LabelControl61.Name = "LabelControl61"
        Me.LabelControl61.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl61.TabIndex = 4
        Me.LabelControl61.Text = "Ödeme Tarihi"
        '
        'LabelControl64
        '
        Me.LabelControl64.Location = New System.Drawing.Point(14, 88)
        Me.LabelControl64.Name = "LabelControl64"
        Me.LabelControl64.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl64.TabIndex = 7
        Me.LabelControl64.Text = "Ödenen Tutar"
        '
        'txtcezaodemeno
        '
        Me.txtcezaodemeno.EnterMoveNextControl = True
        Me.txtcezaodemeno.Location = New System.Drawing.Point(144, 36)
        Me.txtcezaodemeno.Name = "txtcezaodemeno"
        Me.txtcezaodemeno.Size = New System.Drawing.Size(214, 20)
        Me.txtcezaodemeno.TabIndex = 1
        '
        'LabelControl63
        '
        Me.LabelControl63.Location = New System.Drawing.Point(14, 63)
        Me.LabelControl63.Name = "LabelControl63"
        Me.LabelControl63.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl63.TabIndex = 6
        Me.LabelControl63.Text = "Ödeme Türü"
        '
        'txtcezaodenentutar
        '
        Me.txtcezaodenentutar.EditValue = "0,00"
        Me.txtcezaodenentutar.EnterMoveNextControl = True
        Me.txtcezaodenentutar.Location = New System.Drawing.Point(144, 85)
        Me.txtcezaodenentutar.Name = "txtcezaodenentutar"
        Me.txtcezaodenentutar.Properties.DisplayFormat.FormatString = "n2"
        Me.txtcezaodenentutar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtcezaodenentutar.Properties.EditFormat.FormatString = "n2"
        Me.txtcezaodenentutar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtcezaodenentutar.Properties.Mask.EditMask = "n2"
        Me.txtcezaodenentutar.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtcezaodenentutar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtcezaodenentutar.Properties.NullText = "0"
        Me.txtcezaodenentutar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtcezaodenentutar.Size = New System.Drawing.Size(123, 20)
        Me.txtcezaodenentutar.TabIndex = 3
        '
        'txtcezaodemeturu
        '
        Me.txtcezaodemeturu.EnterMoveNextControl = True
        Me.txtcezaodemeturu.Location = New System.Drawing.Point(144, 60)
        Me.txtcezaodemeturu.MenuManager = Me.BarManager1
        Me.txtcezaodemeturu.Name = "txtcezaodemeturu"
        Me.txtcezaodemeturu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 20, True, True, False, EditorButtonImageOptions120, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject365, SerializableAppearanceObject366, SerializableAppearanceObject367, SerializableAppearanceObject368, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtcezaodemeturu.Properties.Items.AddRange(New Object() {"Banka", "Nakit", "Kredi Kartı"})
        Me.txtcezaodemeturu.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtcezaodemeturu.Size = New System.Drawing.Size(123, 20)
        Me.txtcezaodemeturu.TabIndex = 2
        '
        'LabelControl62
        '
        Me.LabelControl62.Location = New System.Drawing.Point(14, 39)
        Me.LabelControl62.Name = "LabelControl62"
        Me.LabelControl62.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl62.TabIndex = 5
        Me.LabelControl62.Text = "Makbuz No"
        '
        'txtcezaodemetar
        '
        Me.txtcezaodemetar.EditValue = Nothing
        Me.txtcezaodemetar.EnterMoveNextControl = True
        Me.txtcezaodemetar.Location = New System.Drawing.Point(144, 12)
        Me.txtcezaodemetar.Name = "txtcezaodemetar"
        Me.txtcezaodemetar.Properties.AutoHeight = False
        EditorButtonImageOptions121.Image = CType(resources.GetObject("EditorButtonImageOptions26.Image"), System.Drawing.Image)
        Me.txtcezaodemetar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 20, True, True, False, EditorButtonImageOptions121, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject369, SerializableAppearanceObject370, SerializableAppearanceObject371, SerializableAppearanceObject372, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtcezaodemetar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtcezaodemetar.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtcezaodemetar.Size = New System.Drawing.Size(123, 20)
        Me.txtcezaodemetar.TabIndex = 0
        '
        'LabelControl54
        '
        Me.LabelControl54.Location = New System.Drawing.Point(18, 36)
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl54.TabIndex = 11
        Me.LabelControl54.Text = "Tutanak Tarihi"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.ImageOptions.Image = CType(resources.GetObject("SimpleButton2.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton2.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton2.Location = New System.Drawing.Point(431, 137)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(29, 22)
        ToolTipTitleItem41.Text = "Yeni personel eklemek için tıklayınız."
        SuperToolTip34.Items.Add(ToolTipTitleItem41)
        Me.SimpleButton2.SuperTip = SuperToolTip34
        Me.SimpleButton2.TabIndex = 5
        '
        'LabelControl57
        '
        Me.LabelControl57.Location = New System.Drawing.Point(18, 114)
        Me.LabelControl57.Name = "LabelControl57"
        Me.LabelControl57.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl57.TabIndex = 14
        Me.LabelControl57.Text = "Ceza Tutarı"
        '
        'chkcezaodendi
        '
        Me.chkcezaodendi.EnterMoveNextControl = True
        Me.chkcezaodendi.Location = New System.Drawing.Point(16, 261)
        Me.chkcezaodendi.MenuManager = Me.BarManager1
        Me.chkcezaodendi.Name = "chkcezaodendi"
        Me.chkcezaodendi.Properties.Caption = "Ödendi"
        Me.chkcezaodendi.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkcezaodendi.Size = New System.Drawing.Size(131, 20)
        Me.chkcezaodendi.TabIndex = 9
        '
        'txtcezaaciklama
        '
        Me.txtcezaaciklama.EnterMoveNextControl = True
        Me.txtcezaaciklama.Location = New System.Drawing.Point(130, 164)
        Me.txtcezaaciklama.MenuManager = Me.BarManager1
        Me.txtcezaaciklama.Name = "txtcezaaciklama"
        Me.txtcezaaciklama.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtcezaaciklama.Size = New System.Drawing.Size(330, 56)
        Me.txtcezaaciklama.TabIndex = 6
        '
        'LabelControl58
        '
        Me.LabelControl58.Location = New System.Drawing.Point(18, 141)
        Me.LabelControl58.Name = "LabelControl58"
        Me.LabelControl58.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl58.TabIndex = 15
        Me.LabelControl58.Text = "Sürücü"
        '
        'txtcezano
        '
        Me.txtcezano.EnterMoveNextControl = True
        Me.txtcezano.Location = New System.Drawing.Point(130, 59)
        Me.txtcezano.MenuManager = Me.BarManager1
        Me.txtcezano.Name = "txtcezano"
        Me.txtcezano.Size = New System.Drawing.Size(214, 20)
        Me.txtcezano.TabIndex = 1
        '
        'txtcezamaddeaciklama
        '
        Me.txtcezamaddeaciklama.EditValue = ""
        Me.txtcezamaddeaciklama.EnterMoveNextControl = True
        Me.txtcezamaddeaciklama.Location = New System.Drawing.Point(130, 251)
        Me.txtcezamaddeaciklama.MenuManager = Me.BarManager1
        Me.txtcezamaddeaciklama.Name = "txtcezamaddeaciklama"
        Me.txtcezamaddeaciklama.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtcezamaddeaciklama.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 7.75!)
        Me.txtcezamaddeaciklama.Properties.Appearance.Options.UseBackColor = True
        Me.txtcezamaddeaciklama.Properties.Appearance.Options.UseFont = True
        Me.txtcezamaddeaciklama.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtcezamaddeaciklama.Properties.ReadOnly = True
        Me.txtcezamaddeaciklama.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtcezamaddeaciklama.Size = New System.Drawing.Size(330, 48)
        Me.txtcezamaddeaciklama.TabIndex = 8
        Me.txtcezamaddeaciklama.TabStop = False
        '
        'txtcezaid
        '
        Me.txtcezaid.Location = New System.Drawing.Point(366, 33)
        Me.txtcezaid.Name = "txtcezaid"
        Me.txtcezaid.Size = New System.Drawing.Size(94, 20)
        Me.txtcezaid.TabIndex = 18
        Me.txtcezaid.TabStop = False
        Me.txtcezaid.Visible = False
        '
        'txtcezamaddeleri
        '
        Me.txtcezamaddeleri.EnterMoveNextControl = True
        Me.txtcezamaddeleri.Location = New System.Drawing.Point(130, 226)
        Me.txtcezamaddeleri.MenuManager = Me.BarManager1
        Me.txtcezamaddeleri.Name = "txtcezamaddeleri"
        Me.txtcezamaddeleri.Properties.AutoHeight = False
        Me.txtcezamaddeleri.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 20, True, True, False, EditorButtonImageOptions122, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject373, SerializableAppearanceObject374, SerializableAppearanceObject375, SerializableAppearanceObject376, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtcezamaddeleri.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CEZA_MADDE", "Name7"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CEZA_ACIKLAMA", "Name8")})
        Me.txtcezamaddeleri.Properties.NullText = ""
        Me.txtcezamaddeleri.Properties.ShowFooter = False
        Me.txtcezamaddeleri.Properties.ShowHeader = False
        Me.txtcezamaddeleri.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.txtcezamaddeleri.Size = New System.Drawing.Size(330, 22)
        Me.txtcezamaddeleri.TabIndex = 7
        '
        'txtcezatutar
        '
        Me.txtcezatutar.EditValue = "0,00"
        Me.txtcezatutar.EnterMoveNextControl = True
        Me.txtcezatutar.Location = New System.Drawing.Point(130, 111)
        Me.txtcezatutar.Name = "txtcezatutar"
        Me.txtcezatutar.Properties.DisplayFormat.FormatString = "n2"
        Me.txtcezatutar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtcezatutar.Properties.EditFormat.FormatString = "n2"
        Me.txtcezatutar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtcezatutar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtcezatutar.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtcezatutar.Properties.MaskSettings.Set("mask", "n2")
        Me.txtcezatutar.Properties.NullText = "0"
        Me.txtcezatutar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtcezatutar.Size = New System.Drawing.Size(123, 20)
        Me.txtcezatutar.TabIndex = 3
        '
        'LabelControl59
        '
        Me.LabelControl59.Location = New System.Drawing.Point(18, 167)
        Me.LabelControl59.Name = "LabelControl59"
        Me.LabelControl59.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl59.TabIndex = 16
        Me.LabelControl59.Text = "Ceza Açıklaması"
        '
        'LabelControl55
        '
        Me.LabelControl55.Location = New System.Drawing.Point(18, 62)
        Me.LabelControl55.Name = "LabelControl55"
        Me.LabelControl55.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl55.TabIndex = 12
        Me.LabelControl55.Text = "Tutanak No"
        '
        'LabelControl60
        '
        Me.LabelControl60.Location = New System.Drawing.Point(18, 228)
        Me.LabelControl60.Name = "LabelControl60"
        Me.LabelControl60.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl60.TabIndex = 17
        Me.LabelControl60.Text = "Ceza Maddesi"
        '
        'txtcezatar
        '
        Me.txtcezatar.EditValue = Nothing
        Me.txtcezatar.EnterMoveNextControl = True
        Me.txtcezatar.Location = New System.Drawing.Point(130, 33)
        Me.txtcezatar.MenuManager = Me.BarManager1
        Me.txtcezatar.Name = "txtcezatar"
        Me.txtcezatar.Properties.AutoHeight = False
        EditorButtonImageOptions123.Image = CType(resources.GetObject("EditorButtonImageOptions28.Image"), System.Drawing.Image)
        Me.txtcezatar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 20, True, True, False, EditorButtonImageOptions123, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject377, SerializableAppearanceObject378, SerializableAppearanceObject379, SerializableAppearanceObject380, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtcezatar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtcezatar.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtcezatar.Size = New System.Drawing.Size(123, 20)
        Me.txtcezatar.TabIndex = 0
        '
        'txtcezatebligtar
        '
        Me.txtcezatebligtar.EditValue = Nothing
        Me.txtcezatebligtar.EnterMoveNextControl = True
        Me.txtcezatebligtar.Location = New System.Drawing.Point(130, 85)
        Me.txtcezatebligtar.Name = "txtcezatebligtar"
        Me.txtcezatebligtar.Properties.AutoHeight = False
        EditorButtonImageOptions124.Image = CType(resources.GetObject("EditorButtonImageOptions29.Image"), System.Drawing.Image)
        Me.txtcezatebligtar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 20, True, True, False, EditorButtonImageOptions124, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject381, SerializableAppearanceObject382, SerializableAppearanceObject383, SerializableAppearanceObject384, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtcezatebligtar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtcezatebligtar.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtcezatebligtar.Size = New System.Drawing.Size(123, 20)
        Me.txtcezatebligtar.TabIndex = 2
        '
        'txtcezasurucu
        '
        Me.txtcezasurucu.EnterMoveNextControl = True
        Me.txtcezasurucu.Location = New System.Drawing.Point(130, 138)
        Me.txtcezasurucu.MenuManager = Me.BarManager1
        Me.txtcezasurucu.Name = "txtcezasurucu"
        Me.txtcezasurucu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", 20, True, True, False, EditorButtonImageOptions125, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject385, SerializableAppearanceObject386, SerializableAppearanceObject387, SerializableAppearanceObject388, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtcezasurucu.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtcezasurucu.Size = New System.Drawing.Size(298, 20)
        Me.txtcezasurucu.TabIndex = 4
        '
        'LabelControl56
        '
        Me.LabelControl56.Location = New System.Drawing.Point(18, 88)
        Me.LabelControl56.Name = "LabelControl56"
        Me.LabelControl56.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl56.TabIndex = 13
        Me.LabelControl56.Text = "Tebliğ Tarihi"
        '
        'GroupControl12
        '
        Me.GroupControl12.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl12.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl12.Controls.Add(Me.GridControl3)
        ButtonImageOptions46.Image = CType(resources.GetObject("ButtonImageOptions3.Image"), System.Drawing.Image)
        Me.GroupControl12.CustomHeaderButtons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraEditors.ButtonsPanelControl.GroupBoxButton("Dışa Ver", True, ButtonImageOptions46, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, True, Nothing, -1)})
        Me.GroupControl12.CustomHeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.GroupControl12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl12.Location = New System.Drawing.Point(5, 5)
        Me.GroupControl12.Name = "GroupControl12"
        Me.GroupControl12.Size = New System.Drawing.Size(798, 656)
        Me.GroupControl12.TabIndex = 0
        Me.GroupControl12.Text = "Trafik Ceza Listesi"
        '
        'GridControl3
        '
        Me.GridControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl3.Location = New System.Drawing.Point(2, 23)
        Me.GridControl3.MainView = Me.GridView3
        Me.GridControl3.MenuManager = Me.BarManager1
        Me.GridControl3.Name = "GridControl3"
        Me.GridControl3.Size = New System.Drawing.Size(794, 631)
        Me.GridControl3.TabIndex = 0
        Me.GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3})
        '
        'GridView3
        '
        Me.GridView3.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView3.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.DarkRed
        Me.GridView3.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView3.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView3.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView3.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView3.ColumnPanelRowHeight = 35
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn14, Me.GridColumn15, Me.GridColumn16, Me.GridColumn17, Me.GridColumn18, Me.GridColumn19, Me.GridColumn20, Me.GridColumn21, Me.GridColumn22, Me.GridColumn23, Me.GridColumn24, Me.GridColumn25})
        Me.GridView3.GridControl = Me.GridControl3
        Me.GridView3.IndicatorWidth = 40
        Me.GridView3.LevelIndent = 0
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsBehavior.Editable = False
        Me.GridView3.OptionsView.ColumnAutoWidth = False
        Me.GridView3.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView3.OptionsView.ShowAutoFilterRow = True
        Me.GridView3.OptionsView.ShowFooter = True
        Me.GridView3.OptionsView.ShowGroupPanel = False
        Me.GridView3.PreviewIndent = 0
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Tutanak No"
        Me.GridColumn14.FieldName = "CEZA_NO"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 1
        Me.GridColumn14.Width = 101
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Ceza Tarihi"
        Me.GridColumn15.FieldName = "CEZA_TAR"
        Me.GridColumn15.Name = "GridColumn15"
    End Sub

End Class

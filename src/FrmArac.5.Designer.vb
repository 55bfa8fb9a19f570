Partial Class FrmArac
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmArac))
        Dim ButtonImageOptions7 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Dim EditorButtonImageOptions31 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject73 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject74 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject75 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject76 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions32 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject77 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject78 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject79 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject80 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions33 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject81 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject82 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject83 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject84 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions34 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject85 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject86 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject87 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject88 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ButtonImageOptions8 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        '
        'GridColumn15
        '
        Me.GridColumn15.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "CEZA_TAR", "{0}")})
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 0
        Me.GridColumn15.Width = 81
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Tebliğ Tarihi"
        Me.GridColumn16.FieldName = "CEZA_TEBLIGTAR"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 2
        Me.GridColumn16.Width = 82
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Ceza Tutarı"
        Me.GridColumn17.DisplayFormat.FormatString = "c2"
        Me.GridColumn17.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn17.FieldName = "CEZA_TUTAR"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CEZA_TUTAR", "{0:n2}")})
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 3
        Me.GridColumn17.Width = 107
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Sürücü"
        Me.GridColumn18.FieldName = "CEZA_SURUCU"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 4
        Me.GridColumn18.Width = 53
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Açıklama"
        Me.GridColumn19.DisplayFormat.FormatString = "n2"
        Me.GridColumn19.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn19.FieldName = "CEZA_ACIKLAMA"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 5
        Me.GridColumn19.Width = 61
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Ceza Maddesi"
        Me.GridColumn20.FieldName = "CEZA_MADDESI"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 6
        Me.GridColumn20.Width = 87
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Ödendi Mi ?"
        Me.GridColumn21.FieldName = "CEZA_ODENDI"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 7
        Me.GridColumn21.Width = 77
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Ödeme Tarihi"
        Me.GridColumn22.FieldName = "CEZA_ODEMETAR"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 8
        Me.GridColumn22.Width = 84
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Makbuz No"
        Me.GridColumn23.FieldName = "CEZA_ODEMENO"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 9
        Me.GridColumn23.Width = 70
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Ödeme Türü"
        Me.GridColumn24.FieldName = "CEZA_ODEMETURU"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 10
        Me.GridColumn24.Width = 79
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "Ödenen Tutar"
        Me.GridColumn25.DisplayFormat.FormatString = "c2"
        Me.GridColumn25.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn25.FieldName = "CEZA_ODEMETUTAR"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CEZA_ODEMETUTAR", "{0:n2}")})
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 11
        Me.GridColumn25.Width = 87
        '
        'sayfa_tuv
        '
        Me.sayfa_tuv.AutoScroll = True
        Me.sayfa_tuv.Controls.Add(Me.GroupControl7)
        Me.sayfa_tuv.Controls.Add(Me.GroupControl6)
        Me.sayfa_tuv.ImageOptions.Image = CType(resources.GetObject("sayfa_tuv.ImageOptions.Image"), System.Drawing.Image)
        Me.sayfa_tuv.Name = "sayfa_tuv"
        Me.sayfa_tuv.PageVisible = False
        Me.sayfa_tuv.Size = New System.Drawing.Size(1346, 666)
        Me.sayfa_tuv.TabPageWidth = 80
        Me.sayfa_tuv.Text = "Muayene"
        '
        'GroupControl7
        '
        Me.GroupControl7.AutoSize = True
        Me.GroupControl7.Controls.Add(Me.GroupControl13)
        Me.GroupControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl7.GroupStyle = DevExpress.Utils.GroupStyle.Card
        Me.GroupControl7.Location = New System.Drawing.Point(506, 0)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Padding = New System.Windows.Forms.Padding(5)
        Me.GroupControl7.ShowCaption = False
        Me.GroupControl7.Size = New System.Drawing.Size(840, 666)
        Me.GroupControl7.TabIndex = 1
        Me.GroupControl7.Text = "Muayene Kayıtları"
        '
        'GroupControl13
        '
        Me.GroupControl13.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl13.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl13.CaptionLocation = DevExpress.Utils.Locations.Right
        Me.GroupControl13.Controls.Add(Me.GridControl5)
        ButtonImageOptions7.Image = CType(resources.GetObject("ButtonImageOptions4.Image"), System.Drawing.Image)
        Me.GroupControl13.CustomHeaderButtons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraEditors.ButtonsPanelControl.GroupBoxButton("Dışa Ver", True, ButtonImageOptions7, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, True, Nothing, -1)})
        Me.GroupControl13.CustomHeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.GroupControl13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl13.Location = New System.Drawing.Point(7, 7)
        Me.GroupControl13.Name = "GroupControl13"
        Me.GroupControl13.Size = New System.Drawing.Size(826, 652)
        Me.GroupControl13.TabIndex = 0
        Me.GroupControl13.Text = "Muayene Listesi"
        '
        'GridControl5
        '
        Me.GridControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl5.Location = New System.Drawing.Point(2, 23)
        Me.GridControl5.MainView = Me.GridView5
        Me.GridControl5.MenuManager = Me.BarManager1
        Me.GridControl5.Name = "GridControl5"
        Me.GridControl5.Size = New System.Drawing.Size(822, 627)
        Me.GridControl5.TabIndex = 0
        Me.GridControl5.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView5})
        '
        'GridView5
        '
        Me.GridView5.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView5.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.DarkRed
        Me.GridView5.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView5.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView5.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView5.ColumnPanelRowHeight = 35
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn33, Me.GridColumn34, Me.GridColumn35, Me.GridColumn36, Me.GridColumn37})
        Me.GridView5.GridControl = Me.GridControl5
        Me.GridView5.IndicatorWidth = 40
        Me.GridView5.LevelIndent = 0
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsBehavior.Editable = False
        Me.GridView5.OptionsView.ColumnAutoWidth = False
        Me.GridView5.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView5.OptionsView.ShowAutoFilterRow = True
        Me.GridView5.OptionsView.ShowFooter = True
        Me.GridView5.OptionsView.ShowGroupPanel = False
        Me.GridView5.PreviewIndent = 0
        Me.GridView5.RowHeight = 25
        '
        'GridColumn33
        '
        Me.GridColumn33.Caption = "Muayene Tarihi"
        Me.GridColumn33.FieldName = "TUVTAR"
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "TUVTAR", "{0}")})
        Me.GridColumn33.Visible = True
        Me.GridColumn33.VisibleIndex = 0
        Me.GridColumn33.Width = 81
        '
        'GridColumn34
        '
        Me.GridColumn34.Caption = "Bitiş Tarihi"
        Me.GridColumn34.FieldName = "TUVBITTAR"
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.Visible = True
        Me.GridColumn34.VisibleIndex = 1
        '
        'GridColumn35
        '
        Me.GridColumn35.Caption = "Tutar"
        Me.GridColumn35.DisplayFormat.FormatString = "N2"
        Me.GridColumn35.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn35.FieldName = "TUVTUTAR"
        Me.GridColumn35.Name = "GridColumn35"
        Me.GridColumn35.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TUVTUTAR", "{0:N2}")})
        Me.GridColumn35.Visible = True
        Me.GridColumn35.VisibleIndex = 2
        Me.GridColumn35.Width = 92
        '
        'GridColumn36
        '
        Me.GridColumn36.Caption = "Muayene Sonucu"
        Me.GridColumn36.FieldName = "TUVSONUC"
        Me.GridColumn36.Name = "GridColumn36"
        Me.GridColumn36.Visible = True
        Me.GridColumn36.VisibleIndex = 3
        Me.GridColumn36.Width = 184
        '
        'GridColumn37
        '
        Me.GridColumn37.Caption = "Kusurlar"
        Me.GridColumn37.FieldName = "TUVKUSUR"
        Me.GridColumn37.Name = "GridColumn37"
        Me.GridColumn37.Visible = True
        Me.GridColumn37.VisibleIndex = 4
        Me.GridColumn37.Width = 210
        '
        'GroupControl6
        '
        Me.GroupControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl6.Appearance.Options.UseBackColor = True
        Me.GroupControl6.Controls.Add(Me.VScrollBar1)
        Me.GroupControl6.Controls.Add(Me.GroupControl19)
        Me.GroupControl6.Controls.Add(Me.StandaloneBarDockControl2)
        Me.GroupControl6.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl6.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Padding = New System.Windows.Forms.Padding(5)
        Me.GroupControl6.ShowCaption = False
        Me.GroupControl6.Size = New System.Drawing.Size(506, 666)
        Me.GroupControl6.TabIndex = 0
        Me.GroupControl6.Text = "Giriş"
        '
        'VScrollBar1
        '
        Me.VScrollBar1.Location = New System.Drawing.Point(492, 36)
        Me.VScrollBar1.Name = "VScrollBar1"
        Me.VScrollBar1.Size = New System.Drawing.Size(17, 499)
        Me.VScrollBar1.TabIndex = 1
        '
        'GroupControl19
        '
        Me.GroupControl19.Controls.Add(Me.txttuvtar)
        Me.GroupControl19.Controls.Add(Me.txttuvid)
        Me.GroupControl19.Controls.Add(Me.txttuvsonuc)
        Me.GroupControl19.Controls.Add(Me.txttuvkusur)
        Me.GroupControl19.Controls.Add(Me.txttuvtutar)
        Me.GroupControl19.Controls.Add(Me.LabelControl68)
        Me.GroupControl19.Controls.Add(Me.txttuvbitistar)
        Me.GroupControl19.Controls.Add(Me.LabelControl69)
        Me.GroupControl19.Controls.Add(Me.LabelControl70)
        Me.GroupControl19.Controls.Add(Me.LabelControl72)
        Me.GroupControl19.Controls.Add(Me.LabelControl71)
        Me.GroupControl19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl19.Location = New System.Drawing.Point(7, 36)
        Me.GroupControl19.LookAndFeel.SkinName = "Office 2013"
        Me.GroupControl19.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl19.Name = "GroupControl19"
        Me.GroupControl19.Size = New System.Drawing.Size(492, 623)
        Me.GroupControl19.TabIndex = 0
        Me.GroupControl19.Text = "Muayene Giriş"
        '
        'txttuvtar
        '
        Me.txttuvtar.EditValue = Nothing
        Me.txttuvtar.EnterMoveNextControl = True
        Me.txttuvtar.Location = New System.Drawing.Point(97, 31)
        Me.txttuvtar.MenuManager = Me.BarManager1
        Me.txttuvtar.Name = "txttuvtar"
        Me.txttuvtar.Properties.AutoHeight = False
        EditorButtonImageOptions31.Image = CType(resources.GetObject("EditorButtonImageOptions31.Image"), System.Drawing.Image)
        Me.txttuvtar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 23, True, True, False, EditorButtonImageOptions31, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject73, SerializableAppearanceObject74, SerializableAppearanceObject75, SerializableAppearanceObject76, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txttuvtar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.txttuvtar.Size = New System.Drawing.Size(139, 20)
        Me.txttuvtar.TabIndex = 0
        '
        'txttuvid
        '
        Me.txttuvid.Location = New System.Drawing.Point(429, 31)
        Me.txttuvid.MenuManager = Me.BarManager1
        Me.txttuvid.Name = "txttuvid"
        Me.txttuvid.Size = New System.Drawing.Size(55, 20)
        Me.txttuvid.TabIndex = 5
        Me.txttuvid.TabStop = False
        Me.txttuvid.Visible = False
        '
        'txttuvsonuc
        '
        Me.txttuvsonuc.EnterMoveNextControl = True
        Me.txttuvsonuc.Location = New System.Drawing.Point(97, 244)
        Me.txttuvsonuc.Name = "txttuvsonuc"
        Me.txttuvsonuc.Size = New System.Drawing.Size(382, 111)
        Me.txttuvsonuc.TabIndex = 4
        '
        'txttuvkusur
        '
        Me.txttuvkusur.EnterMoveNextControl = True
        Me.txttuvkusur.Location = New System.Drawing.Point(97, 110)
        Me.txttuvkusur.Name = "txttuvkusur"
        Me.txttuvkusur.Size = New System.Drawing.Size(382, 128)
        Me.txttuvkusur.TabIndex = 3
        '
        'txttuvtutar
        '
        Me.txttuvtutar.EditValue = "0,00"
        Me.txttuvtutar.EnterMoveNextControl = True
        Me.txttuvtutar.Location = New System.Drawing.Point(97, 83)
        Me.txttuvtutar.MenuManager = Me.BarManager1
        Me.txttuvtutar.Name = "txttuvtutar"
        Me.txttuvtutar.Properties.Appearance.Options.UseTextOptions = True
        Me.txttuvtutar.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txttuvtutar.Properties.DisplayFormat.FormatString = "n2"
        Me.txttuvtutar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttuvtutar.Properties.EditFormat.FormatString = "n2"
        Me.txttuvtutar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttuvtutar.Properties.Mask.EditMask = "n2"
        Me.txttuvtutar.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txttuvtutar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txttuvtutar.Properties.NullText = "0"
        Me.txttuvtutar.Size = New System.Drawing.Size(139, 20)
        Me.txttuvtutar.TabIndex = 2
        '
        'LabelControl68
        '
        Me.LabelControl68.Location = New System.Drawing.Point(10, 34)
        Me.LabelControl68.Name = "LabelControl68"
        Me.LabelControl68.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl68.TabIndex = 5
        Me.LabelControl68.Text = "Muayene Tarih"
        '
        'txttuvbitistar
        '
        Me.txttuvbitistar.EditValue = Nothing
        Me.txttuvbitistar.EnterMoveNextControl = True
        Me.txttuvbitistar.Location = New System.Drawing.Point(97, 57)
        Me.txttuvbitistar.Name = "txttuvbitistar"
        Me.txttuvbitistar.Properties.AutoHeight = False
        EditorButtonImageOptions32.Image = CType(resources.GetObject("EditorButtonImageOptions32.Image"), System.Drawing.Image)
        Me.txttuvbitistar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 23, True, True, False, EditorButtonImageOptions32, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject77, SerializableAppearanceObject78, SerializableAppearanceObject79, SerializableAppearanceObject80, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txttuvbitistar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.txttuvbitistar.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txttuvbitistar.Size = New System.Drawing.Size(139, 20)
        Me.txttuvbitistar.TabIndex = 1
        '
        'LabelControl69
        '
        Me.LabelControl69.Location = New System.Drawing.Point(10, 60)
        Me.LabelControl69.Name = "LabelControl69"
        Me.LabelControl69.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl69.TabIndex = 6
        Me.LabelControl69.Text = "Bitiş Tarihi"
        '
        'LabelControl70
        '
        Me.LabelControl70.Location = New System.Drawing.Point(10, 86)
        Me.LabelControl70.Name = "LabelControl70"
        Me.LabelControl70.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl70.TabIndex = 7
        Me.LabelControl70.Text = "Tutar (TL)"
        '
        'LabelControl72
        '
        Me.LabelControl72.Location = New System.Drawing.Point(10, 247)
        Me.LabelControl72.Name = "LabelControl72"
        Me.LabelControl72.Size = New System.Drawing.Size(82, 13)
        Me.LabelControl72.TabIndex = 9
        Me.LabelControl72.Text = "Muayene Sonucu"
        '
        'LabelControl71
        '
        Me.LabelControl71.Location = New System.Drawing.Point(10, 113)
        Me.LabelControl71.Name = "LabelControl71"
        Me.LabelControl71.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl71.TabIndex = 8
        Me.LabelControl71.Text = "Kusurlar"
        '
        'sayfa_bakim
        '
        Me.sayfa_bakim.AutoScroll = True
        Me.sayfa_bakim.Controls.Add(Me.SplitContainerControl4)
        Me.sayfa_bakim.ImageOptions.Image = CType(resources.GetObject("sayfa_bakim.ImageOptions.Image"), System.Drawing.Image)
        Me.sayfa_bakim.Name = "sayfa_bakim"
        Me.sayfa_bakim.PageVisible = False
        Me.sayfa_bakim.Size = New System.Drawing.Size(1346, 666)
        Me.sayfa_bakim.Text = "Periyodik Bakım"
        '
        'SplitContainerControl4
        '
        Me.SplitContainerControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl4.Name = "SplitContainerControl4"
        '
        'SplitContainerControl4.Panel1
        '
        Me.SplitContainerControl4.Panel1.Controls.Add(Me.Panel1)
        Me.SplitContainerControl4.Panel1.Text = "Panel1"
        '
        'SplitContainerControl4.Panel2
        '
        Me.SplitContainerControl4.Panel2.Controls.Add(Me.GroupControl14)
        Me.SplitContainerControl4.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.SplitContainerControl4.Panel2.Text = "Panel2"
        Me.SplitContainerControl4.Size = New System.Drawing.Size(1346, 666)
        Me.SplitContainerControl4.SplitterPosition = 528
        Me.SplitContainerControl4.TabIndex = 10
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupControl8)
        Me.Panel1.Controls.Add(Me.GroupControl9)
        Me.Panel1.Controls.Add(Me.StandaloneBarDockControl3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(528, 666)
        Me.Panel1.TabIndex = 0
        '
        'GroupControl8
        '
        Me.GroupControl8.AutoSize = True
        Me.GroupControl8.Controls.Add(Me.GridControl6)
        Me.GroupControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl8.GroupStyle = DevExpress.Utils.GroupStyle.Card
        Me.GroupControl8.Location = New System.Drawing.Point(5, 239)
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.Size = New System.Drawing.Size(518, 422)
        Me.GroupControl8.TabIndex = 1
        Me.GroupControl8.Text = "Bakım Detayları"
        '
        'GridControl6
        '
        Me.GridControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl6.Location = New System.Drawing.Point(0, 22)
        Me.GridControl6.MainView = Me.GridView6
        Me.GridControl6.MenuManager = Me.BarManager1
        Me.GridControl6.Name = "GridControl6"
        Me.GridControl6.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secbakimmastip, Me.RepositoryItemTextEdit2})
        Me.GridControl6.Size = New System.Drawing.Size(518, 400)
        Me.GridControl6.TabIndex = 0
        Me.GridControl6.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView6})
        '
        'GridView6
        '
        Me.GridView6.Appearance.HeaderPanel.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView6.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView6.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView6.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.GridView6.ColumnPanelRowHeight = 35
        Me.GridView6.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn38, Me.GridColumn39, Me.GridColumn40})
        Me.GridView6.GridControl = Me.GridControl6
        Me.GridView6.LevelIndent = 0
        Me.GridView6.Name = "GridView6"
        Me.GridView6.OptionsView.ColumnAutoWidth = False
        Me.GridView6.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView6.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView6.OptionsView.ShowFooter = True
        Me.GridView6.OptionsView.ShowGroupPanel = False
        Me.GridView6.OptionsView.ShowIndicator = False
        Me.GridView6.PreviewIndent = 0
        '
        'GridColumn38
        '
        Me.GridColumn38.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridColumn38.AppearanceHeader.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.GridColumn38.AppearanceHeader.Options.UseFont = True
        Me.GridColumn38.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn38.Caption = "Masraf Tipi"
        Me.GridColumn38.ColumnEdit = Me.secbakimmastip
        Me.GridColumn38.FieldName = "BAKHARMASRAF"
        Me.GridColumn38.Name = "GridColumn38"
        Me.GridColumn38.Visible = True
        Me.GridColumn38.VisibleIndex = 0
        Me.GridColumn38.Width = 168
        '
        'secbakimmastip
        '
        Me.secbakimmastip.AutoHeight = False
        Me.secbakimmastip.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.secbakimmastip.Name = "secbakimmastip"
        '
        'GridColumn39
        '
        Me.GridColumn39.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridColumn39.AppearanceHeader.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.GridColumn39.AppearanceHeader.Options.UseFont = True
        Me.GridColumn39.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn39.Caption = "Açıklama"
        Me.GridColumn39.FieldName = "BAKHARACIKLAMA"
        Me.GridColumn39.Name = "GridColumn39"
        Me.GridColumn39.Visible = True
        Me.GridColumn39.VisibleIndex = 1
        Me.GridColumn39.Width = 239
        '
        'GridColumn40
        '
        Me.GridColumn40.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn40.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn40.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridColumn40.AppearanceHeader.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Critical
        Me.GridColumn40.AppearanceHeader.Options.UseFont = True
        Me.GridColumn40.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn40.Caption = "Tutar (TL)"
        Me.GridColumn40.ColumnEdit = Me.RepositoryItemTextEdit2
        Me.GridColumn40.DisplayFormat.FormatString = "n2"
        Me.GridColumn40.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn40.FieldName = "BAKHARTUTAR"
        Me.GridColumn40.Name = "GridColumn40"
        Me.GridColumn40.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BAKHARTUTAR", "{0:n2}")})
        Me.GridColumn40.Visible = True
        Me.GridColumn40.VisibleIndex = 2
        Me.GridColumn40.Width = 95
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.DisplayFormat.FormatString = "n2"
        Me.RepositoryItemTextEdit2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit2.EditFormat.FormatString = "n2"
        Me.RepositoryItemTextEdit2.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        Me.RepositoryItemTextEdit2.NullText = "0,00"
        '
        'GroupControl9
        '
        Me.GroupControl9.AutoSize = True
        Me.GroupControl9.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl9.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl9.Controls.Add(Me.LabelControl75)
        Me.GroupControl9.Controls.Add(Me.txtbakimaciklama)
        Me.GroupControl9.Controls.Add(Me.txtbakimtar)
        Me.GroupControl9.Controls.Add(Me.txtbakimcarkod)
        Me.GroupControl9.Controls.Add(Me.LabelControl78)
        Me.GroupControl9.Controls.Add(Me.LabelControl77)
        Me.GroupControl9.Controls.Add(Me.LabelControl73)
        Me.GroupControl9.Controls.Add(Me.txtbakimevrakno)
        Me.GroupControl9.Controls.Add(Me.txtbakimid)
        Me.GroupControl9.Controls.Add(Me.txtbakimkm)
        Me.GroupControl9.Controls.Add(Me.LabelControl74)
        Me.GroupControl9.Controls.Add(Me.LabelControl76)
        Me.GroupControl9.Controls.Add(Me.txtbakimcarunvan)
        Me.GroupControl9.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl9.GroupStyle = DevExpress.Utils.GroupStyle.Card
        Me.GroupControl9.Location = New System.Drawing.Point(5, 32)
        Me.GroupControl9.LookAndFeel.SkinName = "Office 2013"
        Me.GroupControl9.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl9.MaximumSize = New System.Drawing.Size(514, 207)
        Me.GroupControl9.MinimumSize = New System.Drawing.Size(514, 207)
        Me.GroupControl9.Name = "GroupControl9"
        Me.GroupControl9.Size = New System.Drawing.Size(514, 207)
        Me.GroupControl9.TabIndex = 0
        Me.GroupControl9.Text = "Bakım Fiş Bilgileri"
        '
        'LabelControl75
        '
        Me.LabelControl75.Location = New System.Drawing.Point(11, 34)
        Me.LabelControl75.Name = "LabelControl75"
        Me.LabelControl75.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl75.TabIndex = 6
        Me.LabelControl75.Text = "Bakım Tarihi"
        '
        'txtbakimaciklama
        '
        Me.txtbakimaciklama.EnterMoveNextControl = True
        Me.txtbakimaciklama.Location = New System.Drawing.Point(84, 162)
        Me.txtbakimaciklama.Name = "txtbakimaciklama"
        Me.txtbakimaciklama.Size = New System.Drawing.Size(419, 42)
        Me.txtbakimaciklama.TabIndex = 5
        '
        'txtbakimtar
        '
        Me.txtbakimtar.EditValue = Nothing
        Me.txtbakimtar.EnterMoveNextControl = True
        Me.txtbakimtar.Location = New System.Drawing.Point(84, 31)
        Me.txtbakimtar.MenuManager = Me.BarManager1
        Me.txtbakimtar.Name = "txtbakimtar"
        Me.txtbakimtar.Properties.AutoHeight = False
        EditorButtonImageOptions33.Image = CType(resources.GetObject("EditorButtonImageOptions33.Image"), System.Drawing.Image)
        Me.txtbakimtar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 22, True, True, False, EditorButtonImageOptions33, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject81, SerializableAppearanceObject82, SerializableAppearanceObject83, SerializableAppearanceObject84, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtbakimtar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.txtbakimtar.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtbakimtar.Size = New System.Drawing.Size(178, 20)
        Me.txtbakimtar.TabIndex = 0
        '
        'txtbakimcarkod
        '
        Me.txtbakimcarkod.EnterMoveNextControl = True
        Me.txtbakimcarkod.Location = New System.Drawing.Point(84, 57)
        Me.txtbakimcarkod.MenuManager = Me.BarManager1
        Me.txtbakimcarkod.Name = "txtbakimcarkod"
        Me.txtbakimcarkod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Search, "", 22, True, True, False, EditorButtonImageOptions34, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject85, SerializableAppearanceObject86, SerializableAppearanceObject87, SerializableAppearanceObject88, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtbakimcarkod.Properties.MaxLength = 40
        Me.txtbakimcarkod.Size = New System.Drawing.Size(178, 20)
        Me.txtbakimcarkod.TabIndex = 1
        '
        'LabelControl78
        '
        Me.LabelControl78.Location = New System.Drawing.Point(11, 164)
        Me.LabelControl78.Name = "LabelControl78"
        Me.LabelControl78.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl78.TabIndex = 11
        Me.LabelControl78.Text = "Açıklama"
        '
        'LabelControl77
        '
        Me.LabelControl77.Location = New System.Drawing.Point(11, 139)
        Me.LabelControl77.Name = "LabelControl77"
        Me.LabelControl77.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl77.TabIndex = 10
        Me.LabelControl77.Text = "Evrak No"
        '
        'LabelControl73
        '
        Me.LabelControl73.Location = New System.Drawing.Point(11, 60)
        Me.LabelControl73.Name = "LabelControl73"
        Me.LabelControl73.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl73.TabIndex = 7
        Me.LabelControl73.Text = "Firma Kodu"
        '
        'txtbakimevrakno
        '
        Me.txtbakimevrakno.EnterMoveNextControl = True
        Me.txtbakimevrakno.Location = New System.Drawing.Point(84, 136)
        Me.txtbakimevrakno.Name = "txtbakimevrakno"
        Me.txtbakimevrakno.Properties.MaxLength = 40
        Me.txtbakimevrakno.Size = New System.Drawing.Size(178, 20)
        Me.txtbakimevrakno.TabIndex = 4
        '
        'txtbakimid
        '
        Me.txtbakimid.Location = New System.Drawing.Point(435, 31)
        Me.txtbakimid.Name = "txtbakimid"
        Me.txtbakimid.Size = New System.Drawing.Size(68, 20)
        Me.txtbakimid.TabIndex = 12
        Me.txtbakimid.TabStop = False
        Me.txtbakimid.Visible = False
        '
        'txtbakimkm
        '
        Me.txtbakimkm.EditValue = "0,00"
        Me.txtbakimkm.EnterMoveNextControl = True
        Me.txtbakimkm.Location = New System.Drawing.Point(84, 110)
        Me.txtbakimkm.Name = "txtbakimkm"
        Me.txtbakimkm.Properties.Appearance.Options.UseTextOptions = True
        Me.txtbakimkm.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtbakimkm.Properties.DisplayFormat.FormatString = "n0"
        Me.txtbakimkm.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtbakimkm.Properties.EditFormat.FormatString = "n0"
        Me.txtbakimkm.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtbakimkm.Properties.Mask.EditMask = "n0"
        Me.txtbakimkm.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtbakimkm.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtbakimkm.Properties.NullText = "0"
        Me.txtbakimkm.Size = New System.Drawing.Size(178, 20)
        Me.txtbakimkm.TabIndex = 3
        '
        'LabelControl74
        '
        Me.LabelControl74.Location = New System.Drawing.Point(11, 87)
        Me.LabelControl74.Name = "LabelControl74"
        Me.LabelControl74.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl74.TabIndex = 8
        Me.LabelControl74.Text = "Firma Ünvanı"
        '
        'LabelControl76
        '
        Me.LabelControl76.Location = New System.Drawing.Point(11, 113)
        Me.LabelControl76.Name = "LabelControl76"
        Me.LabelControl76.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl76.TabIndex = 9
        Me.LabelControl76.Text = "Bakım Km"
        '
        'txtbakimcarunvan
        '
        Me.txtbakimcarunvan.EnterMoveNextControl = True
        Me.txtbakimcarunvan.Location = New System.Drawing.Point(84, 84)
        Me.txtbakimcarunvan.MenuManager = Me.BarManager1
        Me.txtbakimcarunvan.Name = "txtbakimcarunvan"
        Me.txtbakimcarunvan.Properties.MaxLength = 80
        Me.txtbakimcarunvan.Size = New System.Drawing.Size(419, 20)
        Me.txtbakimcarunvan.TabIndex = 2
        '
        'GroupControl14
        '
        Me.GroupControl14.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl14.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl14.Controls.Add(Me.GridControl7)
        ButtonImageOptions8.Image = CType(resources.GetObject("ButtonImageOptions5.Image"), System.Drawing.Image)
        Me.GroupControl14.CustomHeaderButtons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraEditors.ButtonsPanelControl.GroupBoxButton("Dışa Ver", True, ButtonImageOptions8, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, True, Nothing, -1)})
        Me.GroupControl14.CustomHeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.GroupControl14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl14.Location = New System.Drawing.Point(5, 5)
        Me.GroupControl14.Name = "GroupControl14"
        Me.GroupControl14.Size = New System.Drawing.Size(798, 656)
        Me.GroupControl14.TabIndex = 0
        Me.GroupControl14.Text = "Periyodik Bakım Listesi"
        '
        'GridControl7
        '
        Me.GridControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl7.Location = New System.Drawing.Point(2, 23)
        Me.GridControl7.MainView = Me.GridView7
        Me.GridControl7.MenuManager = Me.BarManager1
        Me.GridControl7.Name = "GridControl7"
        Me.GridControl7.Size = New System.Drawing.Size(794, 631)
        Me.GridControl7.TabIndex = 0
        Me.GridControl7.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView7})
        '
        'GridView7
        '
        Me.GridView7.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView7.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.DarkRed
        Me.GridView7.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView7.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView7.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView7.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView7.ColumnPanelRowHeight = 35
        Me.GridView7.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn41, Me.GridColumn42, Me.GridColumn43, Me.GridColumn44, Me.GridColumn45, Me.GridColumn46})
        Me.GridView7.GridControl = Me.GridControl7
        Me.GridView7.IndicatorWidth = 40
        Me.GridView7.LevelIndent = 0
        Me.GridView7.Name = "GridView7"
        Me.GridView7.OptionsBehavior.Editable = False
        Me.GridView7.OptionsView.ColumnAutoWidth = False
        Me.GridView7.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView7.OptionsView.ShowAutoFilterRow = True
        Me.GridView7.OptionsView.ShowFooter = True
        Me.GridView7.OptionsView.ShowGroupPanel = False
        Me.GridView7.PreviewIndent = 0
        Me.GridView7.RowHeight = 25
        '
        'GridColumn41
        '
        Me.GridColumn41.Caption = "Bakım Tarihi"
        Me.GridColumn41.FieldName = "BAKFISTAR"
        Me.GridColumn41.Name = "GridColumn41"
        Me.GridColumn41.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "BAKFISTAR", "{0}")})
        Me.GridColumn41.Visible = True
        Me.GridColumn41.VisibleIndex = 0
        Me.GridColumn41.Width = 94
        '
        'GridColumn42
        '
        Me.GridColumn42.Caption = "Firma Kodu"
        Me.GridColumn42.FieldName = "BAKFISCARKOD"
        Me.GridColumn42.Name = "GridColumn42"
        Me.GridColumn42.Visible = True
        Me.GridColumn42.VisibleIndex = 1
        Me.GridColumn42.Width = 88
        '
        'GridColumn43
        '
        Me.GridColumn43.Caption = "Firma Ünvanı"
        Me.GridColumn43.FieldName = "BAKFISCARUNVAN"
        Me.GridColumn43.Name = "GridColumn43"
        Me.GridColumn43.Visible = True
        Me.GridColumn43.VisibleIndex = 2
        Me.GridColumn43.Width = 161
        '
        'GridColumn44
        '
        Me.GridColumn44.Caption = "Bakım (KM)"
        Me.GridColumn44.DisplayFormat.FormatString = "n0"
        Me.GridColumn44.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn44.FieldName = "BAKFISKM"
        Me.GridColumn44.Name = "GridColumn44"
        Me.GridColumn44.Visible = True
        Me.GridColumn44.VisibleIndex = 3
        '
        'GridColumn45
        '
        Me.GridColumn45.Caption = "Açıklama"
        Me.GridColumn45.FieldName = "BAKFISACIKLAMA"
        Me.GridColumn45.Name = "GridColumn45"
        Me.GridColumn45.Visible = True
        Me.GridColumn45.VisibleIndex = 4
        '
        'GridColumn46
        '
        Me.GridColumn46.Caption = "Toplam Tutar (TL)"
        Me.GridColumn46.DisplayFormat.FormatString = "n2"
        Me.GridColumn46.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn46.FieldName = "TOPLAM"
        Me.GridColumn46.Name = "GridColumn46"
        Me.GridColumn46.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TOPLAM", "{0:n2}")})
        Me.GridColumn46.Visible = True
        Me.GridColumn46.VisibleIndex = 5
        '
        'sayfa_Dokuman
        '
        Me.sayfa_Dokuman.Controls.Add(Me.GroupControl4)
        Me.sayfa_Dokuman.ImageOptions.Image = CType(resources.GetObject("sayfa_Dokuman.ImageOptions.Image"), System.Drawing.Image)
        Me.sayfa_Dokuman.Name = "sayfa_Dokuman"
        Me.sayfa_Dokuman.PageVisible = False
        Me.sayfa_Dokuman.Size = New System.Drawing.Size(1346, 666)
        Me.sayfa_Dokuman.TabPageWidth = 80
        Me.sayfa_Dokuman.Text = "Doküman"
        '
        'GroupControl4
        '
        Me.GroupControl4.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl4.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl4.Controls.Add(Me.GroupControl5)
        Me.GroupControl4.Controls.Add(Me.SplitterControl1)
        Me.GroupControl4.Controls.Add(Me.PanelControl2)
        Me.GroupControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl4.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.ShowCaption = False
        Me.GroupControl4.Size = New System.Drawing.Size(1346, 666)
        Me.GroupControl4.TabIndex = 1
        Me.GroupControl4.Text = "Döküman Yönetimi"
        '
        'GroupControl5
        '
        Me.GroupControl5.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl5.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl5.Controls.Add(Me.GridControl4)
        Me.GroupControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl5.Location = New System.Drawing.Point(2, 151)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(1342, 513)
        Me.GroupControl5.TabIndex = 2
        Me.GroupControl5.Text = "Döküman Listesi"
        '
        'GridControl4
        '
        Me.GridControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl4.Location = New System.Drawing.Point(2, 23)
        Me.GridControl4.MainView = Me.GridView4
        Me.GridControl4.Name = "GridControl4"
        Me.GridControl4.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEdit2})
        Me.GridControl4.Size = New System.Drawing.Size(1338, 488)
        Me.GridControl4.TabIndex = 0
        Me.GridControl4.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView4})
        '
        'GridView4
        '
        Me.GridView4.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView4.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView4.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView4.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView4.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView4.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView4.ColumnPanelRowHeight = 35
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn26, Me.GridColumn27, Me.GridColumn28, Me.GridColumn29, Me.GridColumn30, Me.GridColumn31, Me.GridColumn32})
        Me.GridView4.GridControl = Me.GridControl4
        Me.GridView4.LevelIndent = 0
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsView.ColumnAutoWidth = False
        Me.GridView4.OptionsView.ShowFooter = True
        Me.GridView4.OptionsView.ShowGroupPanel = False
        Me.GridView4.PreviewIndent = 0
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "Dosya İsmi"
        Me.GridColumn26.FieldName = "DOKADI"
        Me.GridColumn26.ImageOptions.Image = CType(resources.GetObject("GridColumn26.ImageOptions.Image"), System.Drawing.Image)
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.OptionsColumn.AllowEdit = False
        Me.GridColumn26.Visible = True
    End Sub
End Class

Partial Class FrmArac
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmArac))
        Dim EditorButtonImageOptions24 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject35 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject36 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions25 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject37 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject38 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject39 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject40 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions26 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject41 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject42 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject43 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject44 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim WindowsUIButtonImageOptions7 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Dim WindowsUIButtonImageOptions8 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Dim EditorButtonImageOptions27 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject45 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject46 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject47 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject48 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions28 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject49 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject50 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject51 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject52 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ButtonImageOptions3 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Me.GridColumn26.VisibleIndex = 1
        Me.GridColumn26.Width = 162
        Me.GridColumn27.Caption = "Tarih"
        Me.GridColumn27.DisplayFormat.FormatString = "g"
        Me.GridColumn27.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn27.FieldName = "DOKTARIH"
        Me.GridColumn27.ImageOptions.Image = CType(resources.GetObject("GridColumn27.ImageOptions.Image"), System.Drawing.Image)
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.OptionsColumn.AllowEdit = False
        Me.GridColumn27.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "DOKTARIH", "{0:n0} Adet")})
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 0
        Me.GridColumn27.Width = 132
        Me.GridColumn28.Caption = "Dosya Tipi"
        Me.GridColumn28.FieldName = "DOKTIPI2"
        Me.GridColumn28.ImageOptions.Image = CType(resources.GetObject("GridColumn28.ImageOptions.Image"), System.Drawing.Image)
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.OptionsColumn.AllowEdit = False
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 2
        Me.GridColumn28.Width = 160
        Me.GridColumn29.Caption = "Ekleyen"
        Me.GridColumn29.FieldName = "DOKEKLEYEN"
        Me.GridColumn29.ImageOptions.Image = CType(resources.GetObject("GridColumn29.ImageOptions.Image"), System.Drawing.Image)
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.OptionsColumn.AllowEdit = False
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 5
        Me.GridColumn29.Width = 221
        Me.GridColumn30.Caption = "Dosya Açıklaması"
        Me.GridColumn30.FieldName = "DOKACIK"
        Me.GridColumn30.ImageOptions.Image = CType(resources.GetObject("GridColumn30.ImageOptions.Image"), System.Drawing.Image)
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.OptionsColumn.AllowEdit = False
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 3
        Me.GridColumn30.Width = 177
        Me.GridColumn31.ColumnEdit = Me.RepositoryItemButtonEdit2
        Me.GridColumn31.ImageOptions.Alignment = System.Drawing.StringAlignment.Center
        Me.GridColumn31.ImageOptions.Image = CType(resources.GetObject("GridColumn31.ImageOptions.Image"), System.Drawing.Image)
        Me.GridColumn31.MinWidth = 10
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn31.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn31.OptionsColumn.AllowMove = False
        Me.GridColumn31.OptionsColumn.AllowSize = False
        Me.GridColumn31.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn31.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn31.OptionsFilter.AllowFilter = False
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 6
        Me.GridColumn31.Width = 79
        '
        'RepositoryItemButtonEdit2
        '
        Me.RepositoryItemButtonEdit2.AutoHeight = False
        Me.RepositoryItemButtonEdit2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RepositoryItemButtonEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions24, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "Kaydet", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Sil", -1, True, True, False, EditorButtonImageOptions25, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject37, SerializableAppearanceObject38, SerializableAppearanceObject39, SerializableAppearanceObject40, "Sil", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Farklı Kaydet", -1, True, True, False, EditorButtonImageOptions26, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject41, SerializableAppearanceObject42, SerializableAppearanceObject43, SerializableAppearanceObject44, "Farklı Kaydet", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.RepositoryItemButtonEdit2.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RepositoryItemButtonEdit2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.RepositoryItemButtonEdit2.LookAndFeel.UseWindowsXPTheme = True
        Me.RepositoryItemButtonEdit2.Name = "RepositoryItemButtonEdit2"
        Me.RepositoryItemButtonEdit2.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'GridColumn32
        '
        Me.GridColumn32.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn32.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn32.Caption = "Boyut"
        Me.GridColumn32.DisplayFormat.FormatString = "{0:n2} KB"
        Me.GridColumn32.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridColumn32.FieldName = "DOKBOYUT"
        Me.GridColumn32.ImageOptions.Image = CType(resources.GetObject("GridColumn32.ImageOptions.Image"), System.Drawing.Image)
        Me.GridColumn32.Name = "GridColumn32"
        Me.GridColumn32.OptionsColumn.AllowEdit = False
        Me.GridColumn32.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.[Sum], "DOKBOYUT", "{0:n2} KB", New Decimal(New Integer() {0, 0, 0, 0}))})
        Me.GridColumn32.Tag = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GridColumn32.Visible = True
        Me.GridColumn32.VisibleIndex = 4
        '
        'SplitterControl1
        '
        Me.SplitterControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SplitterControl1.Location = New System.Drawing.Point(2, 141)
        Me.SplitterControl1.Name = "SplitterControl1"
        Me.SplitterControl1.Size = New System.Drawing.Size(1342, 10)
        Me.SplitterControl1.TabIndex = 1
        Me.SplitterControl1.TabStop = False
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.txtdokid)
        Me.PanelControl2.Controls.Add(Me.SimpleButton1)
        Me.PanelControl2.Controls.Add(Me.WindowsUIButtonPanel3)
        Me.PanelControl2.Controls.Add(Me.txtdoktip)
        Me.PanelControl2.Controls.Add(Me.txtdokacik)
        Me.PanelControl2.Controls.Add(Me.LabelControl65)
        Me.PanelControl2.Controls.Add(Me.LabelControl66)
        Me.PanelControl2.Controls.Add(Me.Label1)
        Me.PanelControl2.Controls.Add(Me.txtyol)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1342, 139)
        Me.PanelControl2.TabIndex = 0
        '
        'txtdokid
        '
        Me.txtdokid.Location = New System.Drawing.Point(605, 96)
        Me.txtdokid.Name = "txtdokid"
        Me.txtdokid.Size = New System.Drawing.Size(100, 20)
        Me.txtdokid.TabIndex = 6
        Me.txtdokid.TabStop = False
        Me.txtdokid.Visible = False
        '
        'SimpleButton1
        '
        Me.SimpleButton1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.BottomCenter
        Me.SimpleButton1.Location = New System.Drawing.Point(468, 102)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(19, 22)
        Me.SimpleButton1.TabIndex = 5
        Me.SimpleButton1.ToolTip = "Döküman Tipi Eklemek İçin Tıklayınız ...."
        '
        'WindowsUIButtonPanel3
        '
        Me.WindowsUIButtonPanel3.AllowGlyphSkinning = False
        Me.WindowsUIButtonPanel3.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Kaydet", True, WindowsUIButtonImageOptions7, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", 0, True, Nothing, True, False, True, Nothing, 1, False), New DevExpress.XtraBars.Docking2010.WindowsUISeparator(Nothing, True, 2), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Yeni", True, WindowsUIButtonImageOptions8, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", 3, True, Nothing, True, False, True, Nothing, 3, False)})
        Me.WindowsUIButtonPanel3.Location = New System.Drawing.Point(493, 14)
        Me.WindowsUIButtonPanel3.Name = "WindowsUIButtonPanel3"
        Me.WindowsUIButtonPanel3.Size = New System.Drawing.Size(156, 77)
        Me.WindowsUIButtonPanel3.TabIndex = 2
        Me.WindowsUIButtonPanel3.Text = "WindowsUIButtonPanel3"
        '
        'txtdoktip
        '
        Me.txtdoktip.EnterMoveNextControl = True
        Me.txtdoktip.Location = New System.Drawing.Point(89, 103)
        Me.txtdoktip.Name = "txtdoktip"
        Me.txtdoktip.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 20, True, True, False, EditorButtonImageOptions27, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject45, SerializableAppearanceObject46, SerializableAppearanceObject47, SerializableAppearanceObject48, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtdoktip.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOKTIPID", "Name2", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOKTIPADI", "Döküman Tipi", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.txtdoktip.Properties.NullText = ""
        Me.txtdoktip.Size = New System.Drawing.Size(376, 20)
        Me.txtdoktip.TabIndex = 4
        '
        'txtdokacik
        '
        Me.txtdokacik.EditValue = ""
        Me.txtdokacik.EnterMoveNextControl = True
        Me.txtdokacik.Location = New System.Drawing.Point(89, 41)
        Me.txtdokacik.Name = "txtdokacik"
        Me.txtdokacik.Properties.MaxLength = 80
        Me.txtdokacik.Size = New System.Drawing.Size(398, 57)
        Me.txtdokacik.TabIndex = 1
        '
        'LabelControl65
        '
        Me.LabelControl65.Location = New System.Drawing.Point(15, 106)
        Me.LabelControl65.Name = "LabelControl65"
        Me.LabelControl65.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl65.TabIndex = 3
        Me.LabelControl65.Text = "Döküman Tipi"
        '
        'LabelControl66
        '
        Me.LabelControl66.Location = New System.Drawing.Point(15, 43)
        Me.LabelControl66.Name = "LabelControl66"
        Me.LabelControl66.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl66.TabIndex = 8
        Me.LabelControl66.Text = "Açıklama"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Dosya Seç"
        '
        'txtyol
        '
        Me.txtyol.EnterMoveNextControl = True
        Me.txtyol.Location = New System.Drawing.Point(89, 13)
        Me.txtyol.Name = "txtyol"
        Me.txtyol.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtyol.Properties.Appearance.Options.UseBackColor = True
        Me.txtyol.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 20, True, True, False, EditorButtonImageOptions28, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject49, SerializableAppearanceObject50, SerializableAppearanceObject51, SerializableAppearanceObject52, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtyol.Properties.ReadOnly = True
        Me.txtyol.Size = New System.Drawing.Size(398, 20)
        Me.txtyol.TabIndex = 0
        '
        'sayfa_not
        '
        Me.sayfa_not.AutoScroll = True
        Me.sayfa_not.Controls.Add(Me.txtnot)
        Me.sayfa_not.Controls.Add(Me.NotBarDock)
        Me.sayfa_not.ImageOptions.Image = CType(resources.GetObject("sayfa_not.ImageOptions.Image"), System.Drawing.Image)
        Me.sayfa_not.Name = "sayfa_not"
        Me.sayfa_not.Size = New System.Drawing.Size(1346, 666)
        Me.sayfa_not.TabPageWidth = 60
        Me.sayfa_not.Text = "Not"
        '
        'txtnot
        '
        Me.txtnot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtnot.Location = New System.Drawing.Point(0, 28)
        Me.txtnot.MenuManager = Me.BarManager1
        Me.txtnot.Name = "txtnot"
        Me.txtnot.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtnot.Size = New System.Drawing.Size(1346, 638)
        Me.txtnot.TabIndex = 0
        '
        'sayfa_sefer
        '
        Me.sayfa_sefer.Controls.Add(Me.SplitContainerControl5)
        Me.sayfa_sefer.Name = "sayfa_sefer"
        Me.sayfa_sefer.PageVisible = False
        Me.sayfa_sefer.Size = New System.Drawing.Size(1346, 666)
        Me.sayfa_sefer.Text = "Sefer    "
        '
        'SplitContainerControl5
        '
        Me.SplitContainerControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl5.Name = "SplitContainerControl5"
        '
        'SplitContainerControl5.Panel1
        '
        Me.SplitContainerControl5.Panel1.Controls.Add(Me.GroupControl21)
        Me.SplitContainerControl5.Panel1.Controls.Add(Me.StandaloneBarDockControl6)
        Me.SplitContainerControl5.Panel1.Text = "Panel1"
        '
        'SplitContainerControl5.Panel2
        '
        Me.SplitContainerControl5.Panel2.Controls.Add(Me.GroupControl22)
        Me.SplitContainerControl5.Panel2.Text = "Panel2"
        Me.SplitContainerControl5.Size = New System.Drawing.Size(1346, 666)
        Me.SplitContainerControl5.SplitterPosition = 481
        Me.SplitContainerControl5.TabIndex = 0
        '
        'GroupControl21
        '
        Me.GroupControl21.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl21.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl21.Controls.Add(Me.txtGorevli)
        Me.GroupControl21.Controls.Add(Me.txtDonusTar)
        Me.GroupControl21.Controls.Add(Me.txtCikisTar)
        Me.GroupControl21.Controls.Add(Me.txtGorevYeri)
        Me.GroupControl21.Controls.Add(Me.txtseferid)
        Me.GroupControl21.Controls.Add(Me.GroupControl23)
        Me.GroupControl21.Controls.Add(Me.LabelControl93)
        Me.GroupControl21.Controls.Add(Me.txt_plaka)
        Me.GroupControl21.Controls.Add(Me.LabelControl92)
        Me.GroupControl21.Controls.Add(Me.LabelControl84)
        Me.GroupControl21.Controls.Add(Me.txtGorevlendiren)
        Me.GroupControl21.Controls.Add(Me.LabelControl91)
        Me.GroupControl21.Controls.Add(Me.LabelControl85)
        Me.GroupControl21.Controls.Add(Me.LabelControl90)
        Me.GroupControl21.Controls.Add(Me.LabelControl86)
        Me.GroupControl21.Controls.Add(Me.LabelControl89)
        Me.GroupControl21.Controls.Add(Me.txtToplamSure)
        Me.GroupControl21.Controls.Add(Me.txtCikisKm)
        Me.GroupControl21.Controls.Add(Me.LabelControl87)
        Me.GroupControl21.Controls.Add(Me.txtDonusKm)
        Me.GroupControl21.Controls.Add(Me.txtToplamKm)
        Me.GroupControl21.Controls.Add(Me.LabelControl88)
        Me.GroupControl21.Controls.Add(Me.lstGorevliler)
        Me.GroupControl21.Controls.Add(Me.lstGorevYerleri)
        Me.GroupControl21.Controls.Add(Me.lblGorevYeriSilNotu)
        Me.GroupControl21.Controls.Add(Me.lblGorevliSilNotu)
        Me.GroupControl21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl21.GroupStyle = DevExpress.Utils.GroupStyle.Title
        Me.GroupControl21.Location = New System.Drawing.Point(0, 35)
        Me.GroupControl21.Name = "GroupControl21"
        Me.GroupControl21.Size = New System.Drawing.Size(481, 631)
        Me.GroupControl21.TabIndex = 0
        Me.GroupControl21.Text = "Sefer Giriş"
        '
        'txtGorevli
        '
        Me.txtGorevli.Location = New System.Drawing.Point(106, 334)
        Me.txtGorevli.MenuManager = Me.BarManager1
        Me.txtGorevli.Name = "txtGorevli"
        Me.txtGorevli.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.txtGorevli.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PerID", "PerID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PERADI", "Personel Adı")})
        Me.txtGorevli.Properties.NullText = ""
        Me.txtGorevli.Properties.NullValuePrompt = "Lütfen Seçim Yapınız ..."
        Me.txtGorevli.Size = New System.Drawing.Size(355, 20)
        Me.txtGorevli.TabIndex = 8
        Me.txtGorevli.ToolTip = "Eklemek için + veya Enter tuşunu kullanın."
        '
        'txtDonusTar
        '
        Me.txtDonusTar.EditValue = Nothing
        Me.txtDonusTar.EnterMoveNextControl = True
        Me.txtDonusTar.Location = New System.Drawing.Point(106, 108)
        Me.txtDonusTar.MenuManager = Me.BarManager1
        Me.txtDonusTar.Name = "txtDonusTar"
        Me.txtDonusTar.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDonusTar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDonusTar.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDonusTar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDonusTar.Properties.CalendarTimeProperties.DisplayFormat.FormatString = "HH:mm"
        Me.txtDonusTar.Properties.CalendarTimeProperties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtDonusTar.Properties.CalendarTimeProperties.EditFormat.FormatString = "HH:mm"
        Me.txtDonusTar.Properties.CalendarTimeProperties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtDonusTar.Properties.CalendarTimeProperties.MaskSettings.Set("mask", "HH:mm")
        Me.txtDonusTar.Properties.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.txtDonusTar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtDonusTar.Properties.EditFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.txtDonusTar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtDonusTar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtDonusTar.Properties.MaskSettings.Set("mask", "dd.MM.yyyy HH:mm")
        Me.txtDonusTar.Size = New System.Drawing.Size(283, 20)
        Me.txtDonusTar.TabIndex = 3
        '
        'txtCikisTar
        '
        Me.txtCikisTar.EditValue = Nothing
        Me.txtCikisTar.EnterMoveNextControl = True
        Me.txtCikisTar.Location = New System.Drawing.Point(106, 56)
        Me.txtCikisTar.MenuManager = Me.BarManager1
        Me.txtCikisTar.Name = "txtCikisTar"
        Me.txtCikisTar.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCikisTar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtCikisTar.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCikisTar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtCikisTar.Properties.CalendarTimeProperties.DisplayFormat.FormatString = "HH:mm"
        Me.txtCikisTar.Properties.CalendarTimeProperties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtCikisTar.Properties.CalendarTimeProperties.EditFormat.FormatString = "HH:mm"
        Me.txtCikisTar.Properties.CalendarTimeProperties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtCikisTar.Properties.CalendarTimeProperties.MaskSettings.Set("mask", "HH:mm")
        Me.txtCikisTar.Properties.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.txtCikisTar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtCikisTar.Properties.EditFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.txtCikisTar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtCikisTar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtCikisTar.Properties.MaskSettings.Set("mask", "dd.MM.yyyy HH:mm")
        Me.txtCikisTar.Size = New System.Drawing.Size(283, 20)
        Me.txtCikisTar.TabIndex = 1
        '
        'txtGorevYeri
        '
        Me.txtGorevYeri.Location = New System.Drawing.Point(106, 224)
        Me.txtGorevYeri.MenuManager = Me.BarManager1
        Me.txtGorevYeri.Name = "txtGorevYeri"
        Me.txtGorevYeri.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.txtGorevYeri.Properties.MaxLength = 250
        Me.txtGorevYeri.Size = New System.Drawing.Size(355, 20)
        Me.txtGorevYeri.TabIndex = 6
        Me.txtGorevYeri.ToolTip = "Eklemek için + veya Enter tuşunu kullanın."
        '
        'txtseferid
        '
        Me.txtseferid.Location = New System.Drawing.Point(328, 27)
        Me.txtseferid.MenuManager = Me.BarManager1
        Me.txtseferid.Name = "txtseferid"
        Me.txtseferid.Size = New System.Drawing.Size(60, 20)
        Me.txtseferid.TabIndex = 21
        Me.txtseferid.TabStop = False
        Me.txtseferid.Visible = False
        '
        'GroupControl23
        '
        Me.GroupControl23.Controls.Add(Me.txtAciklama)
        Me.GroupControl23.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl23.Location = New System.Drawing.Point(0, 486)
        Me.GroupControl23.Name = "GroupControl23"
        Me.GroupControl23.Size = New System.Drawing.Size(481, 145)
        Me.GroupControl23.TabIndex = 10
        Me.GroupControl23.Text = "Açıklama"
        '
        'txtAciklama
        '
        Me.txtAciklama.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAciklama.EnterMoveNextControl = True
        Me.txtAciklama.Location = New System.Drawing.Point(2, 23)
        Me.txtAciklama.MenuManager = Me.BarManager1
        Me.txtAciklama.Name = "txtAciklama"
        Me.txtAciklama.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtAciklama.Properties.MaxLength = 80
        Me.txtAciklama.Size = New System.Drawing.Size(477, 120)
        Me.txtAciklama.TabIndex = 0
        '
        'LabelControl93
        '
        Me.LabelControl93.Location = New System.Drawing.Point(12, 33)
        Me.LabelControl93.Name = "LabelControl93"
        Me.LabelControl93.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl93.TabIndex = 12
        Me.LabelControl93.Text = "Araç Plakası"
        '
        'txt_plaka
        '
        Me.txt_plaka.Enabled = False
        Me.txt_plaka.EnterMoveNextControl = True
        Me.txt_plaka.Location = New System.Drawing.Point(106, 30)
        Me.txt_plaka.Name = "txt_plaka"
        Me.txt_plaka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txt_plaka.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ARACID", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PLAKA", "Lütfen Seçim Yapınız ...")})
        Me.txt_plaka.Properties.NullText = ""
        Me.txt_plaka.Properties.PopupSizeable = False
        Me.txt_plaka.Size = New System.Drawing.Size(158, 20)
        Me.txt_plaka.TabIndex = 0
        '
        'LabelControl92
        '
        Me.LabelControl92.Location = New System.Drawing.Point(12, 59)
        Me.LabelControl92.Name = "LabelControl92"
        Me.LabelControl92.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl92.TabIndex = 13
        Me.LabelControl92.Text = "Çıkış Tarih / Saat"
        '
        'LabelControl84
        '
        Me.LabelControl84.Location = New System.Drawing.Point(12, 337)
        Me.LabelControl84.Name = "LabelControl84"
        Me.LabelControl84.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl84.TabIndex = 19
        Me.LabelControl84.Text = "Görevli Personel"
        '
        'txtGorevlendiren
        '
        Me.txtGorevlendiren.EnterMoveNextControl = True
        Me.txtGorevlendiren.Location = New System.Drawing.Point(106, 160)
        Me.txtGorevlendiren.MenuManager = Me.BarManager1
        Me.txtGorevlendiren.Name = "txtGorevlendiren"
        Me.txtGorevlendiren.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtGorevlendiren.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PerID", "PerID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PERADI", "Personel Adı")})
        Me.txtGorevlendiren.Properties.NullText = ""
        Me.txtGorevlendiren.Properties.NullValuePrompt = "Lütfen Seçim Yapınız ..."
        Me.txtGorevlendiren.Size = New System.Drawing.Size(158, 20)
        Me.txtGorevlendiren.TabIndex = 5
        '
        'LabelControl91
        '
        Me.LabelControl91.Location = New System.Drawing.Point(12, 111)
        Me.LabelControl91.Name = "LabelControl91"
        Me.LabelControl91.Size = New System.Drawing.Size(89, 13)
        Me.LabelControl91.TabIndex = 14
        Me.LabelControl91.Text = "Dönüş Tarih / Saat"
        '
        'LabelControl85
        '
        Me.LabelControl85.Location = New System.Drawing.Point(12, 163)
        Me.LabelControl85.Name = "LabelControl85"
        Me.LabelControl85.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl85.TabIndex = 18
        Me.LabelControl85.Text = "Görevlendiren"
        '
        'LabelControl90
        '
        Me.LabelControl90.Location = New System.Drawing.Point(12, 85)
        Me.LabelControl90.Name = "LabelControl90"
        Me.LabelControl90.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl90.TabIndex = 15
        Me.LabelControl90.Text = "Çıkış Km"
        '
        'LabelControl86
        '
        Me.LabelControl86.Location = New System.Drawing.Point(12, 227)
        Me.LabelControl86.Name = "LabelControl86"
        Me.LabelControl86.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl86.TabIndex = 17
        Me.LabelControl86.Text = "Görev Yerleri"
        '
        'LabelControl89
        '
        Me.LabelControl89.Location = New System.Drawing.Point(12, 137)
        Me.LabelControl89.Name = "LabelControl89"
        Me.LabelControl89.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl89.TabIndex = 16
        Me.LabelControl89.Text = "Dönüş Km"
        '
        'txtToplamSure
        '
        Me.txtToplamSure.EnterMoveNextControl = True
        Me.txtToplamSure.Location = New System.Drawing.Point(357, 186)
        Me.txtToplamSure.MenuManager = Me.BarManager1
        Me.txtToplamSure.Name = "txtToplamSure"
        Me.txtToplamSure.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtToplamSure.Properties.Appearance.Options.UseBackColor = True
        Me.txtToplamSure.Properties.ReadOnly = True
        Me.txtToplamSure.Size = New System.Drawing.Size(75, 20)
        Me.txtToplamSure.TabIndex = 23
        Me.txtToplamSure.TabStop = False
        '
        'txtCikisKm
        '
        Me.txtCikisKm.EnterMoveNextControl = True
        Me.txtCikisKm.Location = New System.Drawing.Point(106, 82)
        Me.txtCikisKm.MenuManager = Me.BarManager1
        Me.txtCikisKm.Name = "txtCikisKm"
        Me.txtCikisKm.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCikisKm.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCikisKm.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCikisKm.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCikisKm.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCikisKm.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtCikisKm.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtCikisKm.Properties.MaskSettings.Set("mask", "n0")
        Me.txtCikisKm.Size = New System.Drawing.Size(158, 20)
        Me.txtCikisKm.TabIndex = 2
        '
        'LabelControl87
        '
        Me.LabelControl87.Location = New System.Drawing.Point(292, 189)
        Me.LabelControl87.Name = "LabelControl87"
        Me.LabelControl87.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl87.TabIndex = 22
        Me.LabelControl87.Text = "Toplam Süre"
        '
        'txtDonusKm
        '
        Me.txtDonusKm.EnterMoveNextControl = True
        Me.txtDonusKm.Location = New System.Drawing.Point(106, 134)
        Me.txtDonusKm.MenuManager = Me.BarManager1
        Me.txtDonusKm.Name = "txtDonusKm"
        Me.txtDonusKm.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDonusKm.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDonusKm.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDonusKm.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDonusKm.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDonusKm.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtDonusKm.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtDonusKm.Properties.MaskSettings.Set("mask", "n0")
        Me.txtDonusKm.Size = New System.Drawing.Size(158, 20)
        Me.txtDonusKm.TabIndex = 4
        '
        'txtToplamKm
        '
        Me.txtToplamKm.EnterMoveNextControl = True
        Me.txtToplamKm.Location = New System.Drawing.Point(106, 186)
        Me.txtToplamKm.MenuManager = Me.BarManager1
        Me.txtToplamKm.Name = "txtToplamKm"
        Me.txtToplamKm.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtToplamKm.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtToplamKm.Properties.Appearance.Options.UseBackColor = True
        Me.txtToplamKm.Properties.Appearance.Options.UseTextOptions = True
        Me.txtToplamKm.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtToplamKm.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtToplamKm.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtToplamKm.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtToplamKm.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtToplamKm.Properties.MaskSettings.Set("mask", "n0")
        Me.txtToplamKm.Properties.ReadOnly = True
        Me.txtToplamKm.Size = New System.Drawing.Size(158, 20)
        Me.txtToplamKm.TabIndex = 10
        Me.txtToplamKm.TabStop = False
        '
        'LabelControl88
        '
        Me.LabelControl88.Location = New System.Drawing.Point(12, 189)
        Me.LabelControl88.Name = "LabelControl88"
        Me.LabelControl88.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl88.TabIndex = 20
        Me.LabelControl88.Text = "Toplam Km"
        '
        'lstGorevliler
        '
        Me.lstGorevliler.Location = New System.Drawing.Point(106, 360)
        Me.lstGorevliler.Name = "lstGorevliler"
        Me.lstGorevliler.Size = New System.Drawing.Size(355, 65)
        Me.lstGorevliler.TabIndex = 9
        Me.lstGorevliler.ToolTip = "Satıra çift tıklayarak veya Delete tuşuyla çıkarabilirsiniz."
        '
        'lstGorevYerleri
        '
        Me.lstGorevYerleri.Location = New System.Drawing.Point(106, 250)
        Me.lstGorevYerleri.Name = "lstGorevYerleri"
        Me.lstGorevYerleri.Size = New System.Drawing.Size(355, 65)
        Me.lstGorevYerleri.TabIndex = 7
        Me.lstGorevYerleri.ToolTip = "Satıra çift tıklayarak veya Delete tuşuyla çıkarabilirsiniz."
        '
        'lblGorevYeriSilNotu
        '
        Me.lblGorevYeriSilNotu.Appearance.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblGorevYeriSilNotu.Appearance.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblGorevYeriSilNotu.Appearance.Options.UseFont = True
        Me.lblGorevYeriSilNotu.Appearance.Options.UseForeColor = True
        Me.lblGorevYeriSilNotu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblGorevYeriSilNotu.Location = New System.Drawing.Point(106, 319)
        Me.lblGorevYeriSilNotu.Name = "lblGorevYeriSilNotu"
        Me.lblGorevYeriSilNotu.Size = New System.Drawing.Size(355, 14)
        Me.lblGorevYeriSilNotu.TabIndex = 24
        Me.lblGorevYeriSilNotu.Text = "Silmek için çift tıklayınız."
        '
        'lblGorevliSilNotu
        '
        Me.lblGorevliSilNotu.Appearance.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblGorevliSilNotu.Appearance.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblGorevliSilNotu.Appearance.Options.UseFont = True
        Me.lblGorevliSilNotu.Appearance.Options.UseForeColor = True
        Me.lblGorevliSilNotu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblGorevliSilNotu.Location = New System.Drawing.Point(106, 429)
        Me.lblGorevliSilNotu.Name = "lblGorevliSilNotu"
        Me.lblGorevliSilNotu.Size = New System.Drawing.Size(355, 14)
        Me.lblGorevliSilNotu.TabIndex = 25
        Me.lblGorevliSilNotu.Text = "Silmek için çift tıklayınız."
        '
        'GroupControl22
        '
        Me.GroupControl22.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl22.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl22.CaptionLocation = DevExpress.Utils.Locations.Right
        Me.GroupControl22.Controls.Add(Me.GrdCntrlSfrBilgileri)
        Me.GroupControl22.CustomHeaderButtons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraEditors.ButtonsPanelControl.GroupBoxButton("Dışa Ver", True, ButtonImageOptions3, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, True, Nothing, -1)})
        Me.GroupControl22.CustomHeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.GroupControl22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl22.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl22.Name = "GroupControl22"
        Me.GroupControl22.Size = New System.Drawing.Size(855, 666)
        Me.GroupControl22.TabIndex = 0
        Me.GroupControl22.Text = "Sefer Listesi"
        '
        'GrdCntrlSfrBilgileri
        '
        Me.GrdCntrlSfrBilgileri.AllowDrop = True
        Me.GrdCntrlSfrBilgileri.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCntrlSfrBilgileri.Location = New System.Drawing.Point(2, 23)
        Me.GrdCntrlSfrBilgileri.MainView = Me.GridView8
        Me.GrdCntrlSfrBilgileri.Name = "GrdCntrlSfrBilgileri"
        Me.GrdCntrlSfrBilgileri.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit6, Me.RepositoryItemCheckEdit7, Me.RepositoryItemCheckEdit1, Me.RepositoryItemDateEdit1, Me.repoSeferCokluMetin})
        Me.GrdCntrlSfrBilgileri.Size = New System.Drawing.Size(851, 641)
        Me.GrdCntrlSfrBilgileri.TabIndex = 0
        Me.GrdCntrlSfrBilgileri.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView8})
        '
        'GridView8
        '
        Me.GridView8.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView8.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView8.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn47, Me.GridColumn48, Me.GridColumn49, Me.GridColumn50, Me.GridColumn51, Me.GridColumn52, Me.GridColumn53, Me.GridColumn54, Me.GridColumn55, Me.GridColumn56, Me.GridColumn57})
        Me.GridView8.CustomizationFormBounds = New System.Drawing.Rectangle(777, 332, 252, 266)
        Me.GridView8.GridControl = Me.GrdCntrlSfrBilgileri
        Me.GridView8.LevelIndent = 0
        Me.GridView8.Name = "GridView8"
        Me.GridView8.OptionsBehavior.Editable = False
        Me.GridView8.OptionsView.ColumnAutoWidth = False
        Me.GridView8.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView8.OptionsView.RowAutoHeight = True
        Me.GridView8.OptionsView.ShowGroupPanel = False
        Me.GridView8.OptionsView.ShowIndicator = False
        Me.GridView8.PreviewIndent = 0
        '
        'GridColumn47
        '
        Me.GridColumn47.Caption = "Araç Plakası"
        Me.GridColumn47.FieldName = "PLAKA"
        Me.GridColumn47.Name = "GridColumn47"
        '
        'GridColumn48
        '
        Me.GridColumn48.Caption = "Çıkış Tarihi / Saati"
        Me.GridColumn48.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.GridColumn48.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.GridColumn48.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn48.FieldName = "SFRCIKISTAR"
        Me.GridColumn48.Name = "GridColumn48"
        Me.GridColumn48.Visible = True
        Me.GridColumn48.VisibleIndex = 0
        Me.GridColumn48.Width = 155
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
    End Sub


End Class

Partial Class FrmArac
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmArac))
        Dim EditorButtonImageOptions40 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions41 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions42 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject35 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject36 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions43 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject37 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject38 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject39 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject40 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject41 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject42 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject43 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject44 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject45 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject46 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject47 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject48 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject49 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject50 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject51 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject52 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject53 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject54 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject55 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject56 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions9 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject57 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject58 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject59 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject60 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions10 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject61 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject62 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject63 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject64 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions11 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject65 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject66 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject67 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject68 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        BarButtonItem41.Name = "BarButtonItem41"
        BarButtonItem41.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        RepositoryItemButtonEdit1.AutoHeight = False
        RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        RepositoryItemTextEdit1.Appearance.Font = New System.Drawing.Font("Calibri", 12.0!)
        RepositoryItemTextEdit1.Appearance.Options.UseFont = True
        RepositoryItemTextEdit1.Appearance.Options.UseTextOptions = True
        RepositoryItemTextEdit1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        RepositoryItemTextEdit1.AutoHeight = False
        RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        RepositoryItemTextEdit1.NullText = "0/0"
        txtsatnot.EnterMoveNextControl = True
        txtsatnot.Location = New System.Drawing.Point(136, 343)
        txtsatnot.Name = "txtsatnot"
        txtsatnot.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        txtsatnot.Size = New System.Drawing.Size(416, 122)
        txtsatnot.TabIndex = 14
        txtsatadres.EnterMoveNextControl = True
        txtsatadres.Location = New System.Drawing.Point(136, 84)
        txtsatadres.MenuManager = BarManager1
        txtsatadres.Name = "txtsatadres"
        txtsatadres.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        txtsatadres.Size = New System.Drawing.Size(416, 122)
        txtsatadres.TabIndex = 3
        LabelControl12.Location = New System.Drawing.Point(358, 61)
        LabelControl12.Name = "LabelControl12"
        LabelControl12.Size = New System.Drawing.Size(35, 13)
        LabelControl12.TabIndex = 18
        LabelControl12.Text = "Cep No"
        LabelControl15.Location = New System.Drawing.Point(306, 216)
        LabelControl15.Name = "LabelControl15"
        LabelControl15.Size = New System.Drawing.Size(18, 13)
        LabelControl15.TabIndex = 25
        LabelControl15.Text = "Fax"
        LabelControl17.Location = New System.Drawing.Point(306, 243)
        LabelControl17.Name = "LabelControl17"
        LabelControl17.Size = New System.Drawing.Size(42, 13)
        LabelControl17.TabIndex = 26
        LabelControl17.Text = "Belge No"
        txtsatalinmatar.EditValue = Nothing
        txtsatalinmatar.EnterMoveNextControl = True
        txtsatalinmatar.Location = New System.Drawing.Point(136, 240)
        txtsatalinmatar.Name = "txtsatalinmatar"
        txtsatalinmatar.Properties.AutoHeight = False
        EditorButtonImageOptions40.Image = CType(resources.GetObject("EditorButtonImageOptions40.Image"), System.Drawing.Image)
        txtsatalinmatar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(0, DevExpress.XtraEditors.Controls.ButtonPredefines), "", 20, True, True, False, EditorButtonImageOptions40, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        txtsatalinmatar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType((-5), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        txtsatalinmatar.Size = New System.Drawing.Size(153, 20)
        txtsatalinmatar.TabIndex = 6
        txtsatgarantibitis.EditValue = Nothing
        txtsatgarantibitis.EnterMoveNextControl = True
        txtsatgarantibitis.Location = New System.Drawing.Point(399, 291)
        txtsatgarantibitis.Name = "txtsatgarantibitis"
        txtsatgarantibitis.Properties.AutoHeight = False
        EditorButtonImageOptions41.Image = CType(resources.GetObject("EditorButtonImageOptions41.Image"), System.Drawing.Image)
        txtsatgarantibitis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(0, DevExpress.XtraEditors.Controls.ButtonPredefines), "", 20, True, True, False, EditorButtonImageOptions41, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        txtsatgarantibitis.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType((-5), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        txtsatgarantibitis.Size = New System.Drawing.Size(153, 20)
        txtsatgarantibitis.TabIndex = 11
        txtsatkmbaslangictar.EditValue = Nothing
        txtsatkmbaslangictar.EnterMoveNextControl = True
        txtsatkmbaslangictar.Location = New System.Drawing.Point(136, 317)
        txtsatkmbaslangictar.Name = "txtsatkmbaslangictar"
        txtsatkmbaslangictar.Properties.AutoHeight = False
        EditorButtonImageOptions42.Image = CType(resources.GetObject("EditorButtonImageOptions42.Image"), System.Drawing.Image)
        txtsatkmbaslangictar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(0, DevExpress.XtraEditors.Controls.ButtonPredefines), "", 20, True, True, False, EditorButtonImageOptions42, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        txtsatkmbaslangictar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType((-5), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        txtsatkmbaslangictar.Size = New System.Drawing.Size(153, 20)
        txtsatkmbaslangictar.TabIndex = 12
        txtsatgarantibaslangic.EditValue = Nothing
        txtsatgarantibaslangic.EnterMoveNextControl = True
        txtsatgarantibaslangic.Location = New System.Drawing.Point(136, 291)
        txtsatgarantibaslangic.Name = "txtsatgarantibaslangic"
        txtsatgarantibaslangic.Properties.AutoHeight = False
        EditorButtonImageOptions43.Image = CType(resources.GetObject("EditorButtonImageOptions43.Image"), System.Drawing.Image)
        txtsatgarantibaslangic.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(0, DevExpress.XtraEditors.Controls.ButtonPredefines), "", 20, True, True, False, EditorButtonImageOptions43, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject37, SerializableAppearanceObject38, SerializableAppearanceObject39, SerializableAppearanceObject40, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        txtsatgarantibaslangic.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType((-5), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        txtsatgarantibaslangic.Size = New System.Drawing.Size(153, 20)
        txtsatgarantibaslangic.TabIndex = 10
        LabelControl19.Location = New System.Drawing.Point(306, 268)
        LabelControl19.Name = "LabelControl19"
        LabelControl19.Size = New System.Drawing.Size(81, 13)
        LabelControl19.TabIndex = 27
        LabelControl19.Text = "Ek Masraflar (TL)"
        LabelControl23.Location = New System.Drawing.Point(306, 320)
        LabelControl23.Name = "LabelControl23"
        LabelControl23.Size = New System.Drawing.Size(87, 13)
        LabelControl23.TabIndex = 29
        LabelControl23.Text = "Başlangıç Km/Saat"
        LabelControl25.Location = New System.Drawing.Point(14, 345)
        LabelControl25.Name = "LabelControl25"
        LabelControl25.Size = New System.Drawing.Size(17, 13)
        LabelControl25.TabIndex = 24
        LabelControl25.Text = "Not"
        LabelControl22.Location = New System.Drawing.Point(14, 320)
        LabelControl22.Name = "LabelControl22"
        LabelControl22.Size = New System.Drawing.Size(116, 13)
        LabelControl22.TabIndex = 23
        LabelControl22.Text = "Km/Saat Başlangıç Tarihi"
        LabelControl21.Location = New System.Drawing.Point(306, 294)
        LabelControl21.Name = "LabelControl21"
        LabelControl21.Size = New System.Drawing.Size(57, 13)
        LabelControl21.TabIndex = 28
        LabelControl21.Text = "Garanti Bitiş"
        LabelControl20.Location = New System.Drawing.Point(14, 293)
        LabelControl20.Name = "LabelControl20"
        LabelControl20.Size = New System.Drawing.Size(82, 13)
        LabelControl20.TabIndex = 22
        LabelControl20.Text = "Garanti Başlangıç"
        LabelControl18.Location = New System.Drawing.Point(14, 268)
        LabelControl18.Name = "LabelControl18"
        LabelControl18.Size = New System.Drawing.Size(24, 13)
        LabelControl18.TabIndex = 21
        LabelControl18.Text = "Fiyat"
        LabelControl16.Location = New System.Drawing.Point(14, 242)
        LabelControl16.Name = "LabelControl16"
        LabelControl16.Size = New System.Drawing.Size(60, 13)
        LabelControl16.TabIndex = 20
        LabelControl16.Text = "Alınma Tarihi"
        txtsatekmasraf.EditValue = "0,0"
        txtsatekmasraf.EnterMoveNextControl = True
        txtsatekmasraf.Location = New System.Drawing.Point(399, 266)
        txtsatekmasraf.Name = "txtsatekmasraf"
        txtsatekmasraf.Properties.DisplayFormat.FormatString = "n2"
        txtsatekmasraf.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtsatekmasraf.Properties.EditFormat.FormatString = "n2"
        txtsatekmasraf.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtsatekmasraf.Properties.Mask.EditMask = "n2"
        txtsatekmasraf.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        txtsatekmasraf.Properties.Mask.UseMaskAsDisplayFormat = True
        txtsatekmasraf.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        txtsatekmasraf.Size = New System.Drawing.Size(153, 20)
        txtsatekmasraf.TabIndex = 9
        txtsatbaslangickm.EnterMoveNextControl = True
        txtsatbaslangickm.Location = New System.Drawing.Point(399, 317)
        txtsatbaslangickm.Name = "txtsatbaslangickm"
        txtsatbaslangickm.Properties.DisplayFormat.FormatString = "n0"
        txtsatbaslangickm.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtsatbaslangickm.Properties.EditFormat.FormatString = "n0"
        txtsatbaslangickm.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtsatbaslangickm.Properties.Mask.EditMask = "n0"
        txtsatbaslangickm.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        txtsatbaslangickm.Properties.Mask.UseMaskAsDisplayFormat = True
        txtsatbaslangickm.Size = New System.Drawing.Size(153, 20)
        txtsatbaslangickm.TabIndex = 13
        txtsatevrakno.EnterMoveNextControl = True
        txtsatevrakno.Location = New System.Drawing.Point(399, 240)
        txtsatevrakno.Name = "txtsatevrakno"
        txtsatevrakno.Properties.MaxLength = 20
        txtsatevrakno.Size = New System.Drawing.Size(153, 20)
        txtsatevrakno.TabIndex = 7
        txtsatfax.EnterMoveNextControl = True
        txtsatfax.Location = New System.Drawing.Point(399, 213)
        txtsatfax.Name = "txtsatfax"
        txtsatfax.Properties.Mask.EditMask = "(0\d?\d?\d?) \d\d\d \d\d \d\d"
        txtsatfax.Properties.Mask.MaskType = CType(5, DevExpress.XtraEditors.Mask.MaskType)
        txtsatfax.Size = New System.Drawing.Size(153, 20)
        txtsatfax.TabIndex = 5
        txtsatfiyat.EditValue = "0,0"
        txtsatfiyat.EnterMoveNextControl = True
        txtsatfiyat.Location = New System.Drawing.Point(136, 265)
        txtsatfiyat.Name = "txtsatfiyat"
        txtsatfiyat.Properties.DisplayFormat.FormatString = "n2"
        txtsatfiyat.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtsatfiyat.Properties.EditFormat.FormatString = "n2"
        txtsatfiyat.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtsatfiyat.Properties.Mask.EditMask = "n2"
        txtsatfiyat.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        txtsatfiyat.Properties.Mask.UseMaskAsDisplayFormat = True
        txtsatfiyat.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        txtsatfiyat.Size = New System.Drawing.Size(153, 20)
        txtsatfiyat.TabIndex = 8
        txtsatcepno.EnterMoveNextControl = True
        txtsatcepno.Location = New System.Drawing.Point(399, 58)
        txtsatcepno.Name = "txtsatcepno"
        txtsatcepno.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.SimpleMaskManager))
        txtsatcepno.Properties.MaskSettings.Set("mask", "(000) 000-0000")
        txtsatcepno.Properties.MaskSettings.Set("MaskManagerSignature", "ignoreMaskBlank=True")
        txtsatcepno.Size = New System.Drawing.Size(153, 20)
        txtsatcepno.TabIndex = 2
        txtsatyetkili.EnterMoveNextControl = True
        txtsatyetkili.Location = New System.Drawing.Point(136, 58)
        txtsatyetkili.Name = "txtsatyetkili"
        txtsatyetkili.Properties.MaxLength = 40
        txtsatyetkili.Size = New System.Drawing.Size(216, 20)
        txtsatyetkili.TabIndex = 1
        txtsatcarunvan.EnterMoveNextControl = True
        txtsatcarunvan.Location = New System.Drawing.Point(136, 32)
        txtsatcarunvan.Name = "txtsatcarunvan"
        txtsatcarunvan.Properties.MaskSettings.Set("mask", "n0")
        txtsatcarunvan.Properties.MaxLength = 30
        txtsatcarunvan.Size = New System.Drawing.Size(416, 20)
        txtsatcarunvan.TabIndex = 0
        LabelControl14.Location = New System.Drawing.Point(14, 216)
        LabelControl14.Name = "LabelControl14"
        LabelControl14.Size = New System.Drawing.Size(36, 13)
        LabelControl14.TabIndex = 19
        LabelControl14.Text = "Telefon"
        LabelControl13.Location = New System.Drawing.Point(14, 86)
        LabelControl13.Name = "LabelControl13"
        LabelControl13.Size = New System.Drawing.Size(28, 13)
        LabelControl13.TabIndex = 17
        LabelControl13.Text = "Adres"
        LabelControl11.Location = New System.Drawing.Point(14, 61)
        LabelControl11.Name = "LabelControl11"
        LabelControl11.Size = New System.Drawing.Size(45, 13)
        LabelControl11.TabIndex = 16
        LabelControl11.Text = "Yetkili Kişi"
        LabelControl10.Location = New System.Drawing.Point(14, 35)
        LabelControl10.Name = "LabelControl10"
        LabelControl10.Size = New System.Drawing.Size(58, 13)
        LabelControl10.TabIndex = 15
        LabelControl10.Text = "Alınan Firma"
        txtrowcount.Caption = "0/0"
        txtrowcount.CaptionAlignment = DevExpress.Utils.HorzAlignment.Center
        txtrowcount.ContentHorizontalAlignment = DevExpress.XtraBars.BarItemContentAlignment.Far
        txtrowcount.Edit = RepositoryItemTextEdit1
        txtrowcount.Id = 17
        txtrowcount.Name = "txtrowcount"
        txtresim.AnimationTime = 1
        txtresim.Appearance.BackColor = System.Drawing.Color.White
        txtresim.Appearance.Options.UseBackColor = True
        txtresim.CurrentImageIndex = 0
        txtresim.Cursor = System.Windows.Forms.Cursors.Default
        txtresim.Images.Add(CType(resources.GetObject("txtresim.Images"), System.Drawing.Image))
        txtresim.LayoutMode = CType(15, DevExpress.Utils.Drawing.ImageLayoutMode)
        txtresim.Location = New System.Drawing.Point(557, 8)
        txtresim.Name = "txtresim"
        txtresim.Size = New System.Drawing.Size(223, 196)
        txtresim.TabIndex = 22
        txtresim.TabStop = False
        txtresim.Text = "ımageSlider1"
        XtraTabControl_arac.Appearance.BackColor = System.Drawing.Color.White
        XtraTabControl_arac.Appearance.Options.UseBackColor = True
        XtraTabControl_arac.AppearancePage.Header.BackColor = System.Drawing.Color.White
        XtraTabControl_arac.AppearancePage.Header.Font = New System.Drawing.Font("Calibri", 9.25!, System.Drawing.FontStyle.Bold)
        XtraTabControl_arac.AppearancePage.Header.Options.UseBackColor = True
        XtraTabControl_arac.AppearancePage.Header.Options.UseFont = True
        XtraTabControl_arac.Dock = System.Windows.Forms.DockStyle.Fill
        XtraTabControl_arac.Location = New System.Drawing.Point(0, 28)
        XtraTabControl_arac.Name = "XtraTabControl_arac"
        XtraTabControl_arac.PaintStyleName = "PropertyView"
        XtraTabControl_arac.SelectedTabPage = sayfa_info
        XtraTabControl_arac.Size = New System.Drawing.Size(1348, 690)
        XtraTabControl_arac.TabIndex = 0
        XtraTabControl_arac.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {sayfa_info, sayfa_sigorta, sayfa_mtv, sayfa_ceza, sayfa_tuv, sayfa_bakim, sayfa_Dokuman, sayfa_not, sayfa_sefer, sayfa_EksozMuayene, sayfa_tasimaizinBelgesi})
        sayfa_info.Controls.Add(GroupControl3)
        sayfa_info.Controls.Add(GroupControl1)
        sayfa_info.ImageOptions.Image = CType(resources.GetObject("sayfa_info.ImageOptions.Image"), System.Drawing.Image)
        sayfa_info.Name = "sayfa_info"
        sayfa_info.Size = New System.Drawing.Size(1346, 666)
        sayfa_info.Text = "Araç Bilgileri   "
        GroupControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        GroupControl3.Controls.Add(PanelControl1)
        GroupControl3.Controls.Add(GroupControl2)
        GroupControl3.Dock = System.Windows.Forms.DockStyle.Fill
        GroupControl3.Location = New System.Drawing.Point(0, 0)
        GroupControl3.Name = "GroupControl3"
        GroupControl3.ShowCaption = False
        GroupControl3.Size = New System.Drawing.Size(788, 666)
        GroupControl3.TabIndex = 0
        GroupControl3.Text = "GroupControl3"
        PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelControl1.Controls.Add(GroupControl20)
        PanelControl1.Controls.Add(btnFotoSil)
        PanelControl1.Controls.Add(btnFotoEkle)
        PanelControl1.Controls.Add(txtresim)
        PanelControl1.Controls.Add(txtaraccinsi)
        PanelControl1.Controls.Add(CheckEdit1)
        PanelControl1.Controls.Add(LabelControl2)
        PanelControl1.Controls.Add(LabelControl8)
        PanelControl1.Controls.Add(txtmodel)
        PanelControl1.Controls.Add(LabelControl1)
        PanelControl1.Controls.Add(txtplaka)
        PanelControl1.Controls.Add(txttip)
        PanelControl1.Controls.Add(LabelControl9)
        PanelControl1.Controls.Add(txtbekle)
        PanelControl1.Controls.Add(LabelControl7)
        PanelControl1.Controls.Add(txtid)
        PanelControl1.Controls.Add(txthgsno)
        PanelControl1.Controls.Add(LabelControl3)
        PanelControl1.Controls.Add(LabelControl4)
        PanelControl1.Controls.Add(txtdurum)
        PanelControl1.Controls.Add(LabelControl5)
        PanelControl1.Controls.Add(LabelControl67)
        PanelControl1.Controls.Add(txtvites)
        PanelControl1.Controls.Add(LabelControl6)
        PanelControl1.Controls.Add(txtyakitturu)
        PanelControl1.Controls.Add(txtdemirbasno)
        PanelControl1.Controls.Add(txtmarka)
        PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        PanelControl1.Location = New System.Drawing.Point(0, 0)
        PanelControl1.Name = "PanelControl1"
        PanelControl1.Size = New System.Drawing.Size(788, 388)
        PanelControl1.TabIndex = 0
        GroupControl20.Appearance.BackColor = System.Drawing.Color.White
        GroupControl20.Appearance.Options.UseBackColor = True
        GroupControl20.AppearanceCaption.Options.UseTextOptions = True
        GroupControl20.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        GroupControl20.Controls.Add(LabelControl79)
        GroupControl20.Controls.Add(LabelControl80)
        GroupControl20.Controls.Add(LabelControl81)
        GroupControl20.Controls.Add(txtOzkod2)
        GroupControl20.Controls.Add(txtOzkod3)
        GroupControl20.Controls.Add(txtOzkod1)
        GroupControl20.GroupStyle = DevExpress.Utils.GroupStyle.Light
        GroupControl20.Location = New System.Drawing.Point(288, 111)
        GroupControl20.LookAndFeel.SkinName = "Office 2013"
        GroupControl20.LookAndFeel.UseDefaultLookAndFeel = False
        GroupControl20.Name = "GroupControl20"
        GroupControl20.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        GroupControl20.Size = New System.Drawing.Size(263, 126)
        GroupControl20.TabIndex = 11
        GroupControl20.Text = "Özel Kodlar"
        LabelControl79.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        LabelControl79.Appearance.Options.UseForeColor = True
        LabelControl79.Location = New System.Drawing.Point(10, 34)
        LabelControl79.Name = "LabelControl79"
        LabelControl79.Size = New System.Drawing.Size(51, 13)
        LabelControl79.TabIndex = 3
        LabelControl79.Text = "Özel Kod 1"
        LabelControl80.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        LabelControl80.Appearance.Options.UseForeColor = True
        LabelControl80.Location = New System.Drawing.Point(10, 64)
        LabelControl80.Name = "LabelControl80"
        LabelControl80.Size = New System.Drawing.Size(51, 13)
        LabelControl80.TabIndex = 4
        LabelControl80.Text = "Özel Kod 2"
        LabelControl81.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        LabelControl81.Appearance.Options.UseForeColor = True
        LabelControl81.Location = New System.Drawing.Point(10, 94)
        LabelControl81.Name = "LabelControl81"
        LabelControl81.Size = New System.Drawing.Size(51, 13)
        LabelControl81.TabIndex = 5
        LabelControl81.Text = "Özel Kod 3"
        txtOzkod2.EnterMoveNextControl = True
        txtOzkod2.Location = New System.Drawing.Point(78, 59)
        txtOzkod2.Name = "txtOzkod2"
        EditorButtonImageOptions5.Image = CType(resources.GetObject("EditorButtonImageOptions5.Image"), System.Drawing.Image)
        txtOzkod2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(0, DevExpress.XtraEditors.Controls.ButtonPredefines), "", -1, True, True, True, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject41, SerializableAppearanceObject42, SerializableAppearanceObject43, SerializableAppearanceObject44, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(CType(9, DevExpress.XtraEditors.Controls.ButtonPredefines), "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject45, SerializableAppearanceObject46, SerializableAppearanceObject47, SerializableAppearanceObject48, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        txtOzkod2.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtOzkod2.Size = New System.Drawing.Size(178, 24)
        txtOzkod2.TabIndex = 1
        txtOzkod3.EnterMoveNextControl = True
        txtOzkod3.Location = New System.Drawing.Point(78, 89)
        txtOzkod3.Name = "txtOzkod3"
        EditorButtonImageOptions7.Image = CType(resources.GetObject("EditorButtonImageOptions7.Image"), System.Drawing.Image)
        txtOzkod3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(0, DevExpress.XtraEditors.Controls.ButtonPredefines), "", -1, True, True, True, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject49, SerializableAppearanceObject50, SerializableAppearanceObject51, SerializableAppearanceObject52, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(CType(9, DevExpress.XtraEditors.Controls.ButtonPredefines), "", -1, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject53, SerializableAppearanceObject54, SerializableAppearanceObject55, SerializableAppearanceObject56, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        txtOzkod3.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtOzkod3.Size = New System.Drawing.Size(178, 24)
        txtOzkod3.TabIndex = 2
        txtOzkod1.EnterMoveNextControl = True
        txtOzkod1.Location = New System.Drawing.Point(78, 29)
        txtOzkod1.Name = "txtOzkod1"
        EditorButtonImageOptions9.Image = CType(resources.GetObject("EditorButtonImageOptions9.Image"), System.Drawing.Image)
        txtOzkod1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(0, DevExpress.XtraEditors.Controls.ButtonPredefines), "", -1, True, True, True, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject57, SerializableAppearanceObject58, SerializableAppearanceObject59, SerializableAppearanceObject60, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(CType(9, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        txtOzkod1.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtOzkod1.Size = New System.Drawing.Size(178, 24)
        txtOzkod1.TabIndex = 0
        btnFotoSil.Enabled = False
        btnFotoSil.ImageOptions.Image = CType(resources.GetObject("btnFotoSil.ImageOptions.Image"), System.Drawing.Image)
        btnFotoSil.Location = New System.Drawing.Point(666, 210)
        btnFotoSil.Name = "btnFotoSil"
        btnFotoSil.Size = New System.Drawing.Size(114, 27)
        btnFotoSil.TabIndex = 13
        btnFotoSil.Text = "Fotoğrafı Sil"
        btnFotoEkle.ImageOptions.Image = CType(resources.GetObject("btnFotoEkle.ImageOptions.Image"), System.Drawing.Image)
        btnFotoEkle.Location = New System.Drawing.Point(557, 210)
        btnFotoEkle.Name = "btnFotoEkle"
        btnFotoEkle.Size = New System.Drawing.Size(103, 27)
        btnFotoEkle.TabIndex = 12
        btnFotoEkle.Text = "Fotoğraf Ekle"
        CheckEdit1.EnterMoveNextControl = True
        CheckEdit1.Location = New System.Drawing.Point(304, 35)
        CheckEdit1.MenuManager = BarManager1
        CheckEdit1.Name = "CheckEdit1"
        CheckEdit1.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        CheckEdit1.Properties.Appearance.Options.UseForeColor = True
        CheckEdit1.Properties.Caption = "Kiralık"
        CheckEdit1.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        CheckEdit1.Size = New System.Drawing.Size(94, 20)
        CheckEdit1.TabIndex = 10
        txtbekle.Location = New System.Drawing.Point(500, 35)
        txtbekle.Name = "txtbekle"
        txtbekle.Size = New System.Drawing.Size(50, 20)
        txtbekle.TabIndex = 24
        txtbekle.TabStop = False
        txtbekle.Visible = False
        txtid.Location = New System.Drawing.Point(500, 9)
        txtid.Name = "txtid"
        txtid.Size = New System.Drawing.Size(50, 20)
        txtid.TabIndex = 23
        txtid.TabStop = False
        txtid.Visible = False
        LabelControl67.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        LabelControl67.Appearance.Options.UseForeColor = True
        LabelControl67.Location = New System.Drawing.Point(21, 168)
        LabelControl67.Name = "LabelControl67"
        LabelControl67.Size = New System.Drawing.Size(23, 13)
        LabelControl67.TabIndex = 18
        LabelControl67.Text = "Vites"
        txtvites.EditValue = ""
        txtvites.EnterMoveNextControl = True
        txtvites.Location = New System.Drawing.Point(124, 165)
        txtvites.Name = "txtvites"
        txtvites.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType((-5), DevExpress.XtraEditors.Controls.ButtonPredefines), "", 20, True, True, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject61, SerializableAppearanceObject62, SerializableAppearanceObject63, SerializableAppearanceObject64, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        txtvites.Properties.Items.AddRange(New Object() {"Manuel", "Yarı Otomatik", "Otomatik", "Triptonik"})
        txtvites.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        txtvites.Size = New System.Drawing.Size(158, 20)
        txtvites.TabIndex = 6
        txtmarka.EnterMoveNextControl = True
        txtmarka.Location = New System.Drawing.Point(124, 61)
        txtmarka.Name = "txtmarka"
        txtmarka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType((-5), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        txtmarka.Properties.Items.AddRange(New Object() {"Alfa Romeo", "Audi", "Bentley", "BMW", "Chery", "Chevrolet", "Chrysler", "Citroen", "Dacia", "Daihatsu", "DFM", "Dodge", "Ferrari", "Fiat", "Ford", "Geely", "GMC", "Great Wall", "Hammer", "Honda", "Infiniti", "Jaguar", "Jeep", "Lamborghini", "Land Rover", "Lexus", "Lotus", "Maserati", "Mazda", "Mercedes Benz", "Mini", "Mitsubishi", "Nissan", "Opel", "Peugeot", "Porsche", "Qoros", "Renault", "Seat", "Skoda", "Smart", "Subaru", "Suzuki", "Toyota", "Volkswagen", "Volvo"})
        txtmarka.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        txtmarka.Size = New System.Drawing.Size(158, 20)
        txtmarka.TabIndex = 2
        GroupControl2.Controls.Add(txtruhtesciltar)
        GroupControl2.Controls.Add(txtruhtrafikcikis)
        GroupControl2.Controls.Add(txtruhilkmuayenetar)
        GroupControl2.Controls.Add(txtruhveridigitar)
        GroupControl2.Controls.Add(LabelControl26)
        GroupControl2.Controls.Add(LabelControl27)
        GroupControl2.Controls.Add(txtruhromorkagirlik)
        GroupControl2.Controls.Add(txtruhazamiyuk)
        GroupControl2.Controls.Add(txtruhnetagirlik)
        GroupControl2.Controls.Add(txtruhsasino)
        GroupControl2.Controls.Add(txtruhdaire)
        GroupControl2.Controls.Add(txtruhserino)
        GroupControl2.Controls.Add(txtruhverildigiyer)
        GroupControl2.Controls.Add(txtruhmotorno)
        GroupControl2.Controls.Add(txtruhtescilno)
        GroupControl2.Controls.Add(LabelControl28)
        GroupControl2.Controls.Add(LabelControl29)
        GroupControl2.Controls.Add(LabelControl31)
        GroupControl2.Controls.Add(LabelControl30)
        GroupControl2.Controls.Add(LabelControl32)
        GroupControl2.Controls.Add(LabelControl33)
        GroupControl2.Controls.Add(LabelControl42)
        GroupControl2.Controls.Add(LabelControl34)
        GroupControl2.Controls.Add(LabelControl35)
        GroupControl2.Controls.Add(LabelControl36)
        GroupControl2.Controls.Add(txtruhkullanimamaci)
        GroupControl2.Controls.Add(txtruhkullanimturu)
        GroupControl2.Controls.Add(txtruhuretim)
        GroupControl2.Controls.Add(LabelControl37)
        GroupControl2.Controls.Add(txtruharactipi)
        GroupControl2.Controls.Add(LabelControl38)
        GroupControl2.Controls.Add(LabelControl39)
        GroupControl2.Controls.Add(LabelControl40)
        GroupControl2.Controls.Add(LabelControl41)
        GroupControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        GroupControl2.GroupStyle = DevExpress.Utils.GroupStyle.Light
        GroupControl2.Location = New System.Drawing.Point(0, 388)
        GroupControl2.LookAndFeel.SkinName = "Office 2013"
        GroupControl2.LookAndFeel.UseDefaultLookAndFeel = False
        GroupControl2.Name = "GroupControl2"
        GroupControl2.Size = New System.Drawing.Size(788, 278)
        GroupControl2.TabIndex = 1
        GroupControl2.Text = "Ruhsat Bilgileri"
        txtruhtesciltar.EditValue = Nothing
        txtruhtesciltar.EnterMoveNextControl = True
        txtruhtesciltar.Location = New System.Drawing.Point(241, 78)
        txtruhtesciltar.Name = "txtruhtesciltar"
        txtruhtesciltar.Properties.AutoHeight = False
        EditorButtonImageOptions11.Image = CType(resources.GetObject("EditorButtonImageOptions11.Image"), System.Drawing.Image)
        txtruhtesciltar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(0, DevExpress.XtraEditors.Controls.ButtonPredefines), "", 20, True, True, False, EditorButtonImageOptions11, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject65, SerializableAppearanceObject66, SerializableAppearanceObject67, SerializableAppearanceObject68, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
    End Sub

End Class

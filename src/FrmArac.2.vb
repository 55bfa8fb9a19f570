Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors


Partial Public Class FrmArac
    Inherits DevExpress.XtraEditors.XtraForm


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmArac))
        Dim EditorButtonImageOptions12 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject61 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject62 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject63 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject64 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions13 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject65 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject66 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject67 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject68 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions14 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject69 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject70 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject71 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject72 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions15 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject73 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject74 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject75 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject76 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions16 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject77 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject78 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject79 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject80 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject81 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject82 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject83 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject84 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject85 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject86 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject87 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject88 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject89 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject90 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject91 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject92 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions20 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject93 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject94 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject95 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject96 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions21 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject97 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject98 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject99 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject100 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ButtonImageOptions1 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Me.txtruhtesciltar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtruhtesciltar.Size = New System.Drawing.Size(100, 20)
        Me.txtruhtesciltar.TabIndex = 3
        ' 
        ' txtruhtrafikcikis
        ' 
        Me.txtruhtrafikcikis.EditValue = Nothing
        Me.txtruhtrafikcikis.EnterMoveNextControl = True
        Me.txtruhtrafikcikis.Location = New System.Drawing.Point(477, 78)
        Me.txtruhtrafikcikis.Name = "txtruhtrafikcikis"
        Me.txtruhtrafikcikis.Properties.AutoHeight = False
        EditorButtonImageOptions12.Image = CType(resources.GetObject("EditorButtonImageOptions12.Image"), System.Drawing.Image)
        Me.txtruhtrafikcikis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 20, True, True, False, EditorButtonImageOptions12, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject61, SerializableAppearanceObject62, SerializableAppearanceObject63, SerializableAppearanceObject64, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtruhtrafikcikis.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtruhtrafikcikis.Size = New System.Drawing.Size(122, 20)
        Me.txtruhtrafikcikis.TabIndex = 12
        ' 
        ' txtruhilkmuayenetar
        ' 
        Me.txtruhilkmuayenetar.EditValue = Nothing
        Me.txtruhilkmuayenetar.EnterMoveNextControl = True
        Me.txtruhilkmuayenetar.Location = New System.Drawing.Point(125, 156)
        Me.txtruhilkmuayenetar.Name = "txtruhilkmuayenetar"
        Me.txtruhilkmuayenetar.Properties.AutoHeight = False
        EditorButtonImageOptions13.Image = CType(resources.GetObject("EditorButtonImageOptions13.Image"), System.Drawing.Image)
        Me.txtruhilkmuayenetar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 20, True, True, False, EditorButtonImageOptions13, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject65, SerializableAppearanceObject66, SerializableAppearanceObject67, SerializableAppearanceObject68, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtruhilkmuayenetar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtruhilkmuayenetar.Size = New System.Drawing.Size(114, 20)
        Me.txtruhilkmuayenetar.TabIndex = 6
        ' 
        ' txtruhveridigitar
        ' 
        Me.txtruhveridigitar.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtruhveridigitar.EditValue = Nothing
        Me.txtruhveridigitar.EnterMoveNextControl = True
        Me.txtruhveridigitar.Location = New System.Drawing.Point(125, 26)
        Me.txtruhveridigitar.Name = "txtruhveridigitar"
        Me.txtruhveridigitar.Properties.AutoHeight = False
        EditorButtonImageOptions14.Image = CType(resources.GetObject("EditorButtonImageOptions14.Image"), System.Drawing.Image)
        Me.txtruhveridigitar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 20, True, True, False, EditorButtonImageOptions14, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject69, SerializableAppearanceObject70, SerializableAppearanceObject71, SerializableAppearanceObject72, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtruhveridigitar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtruhveridigitar.Size = New System.Drawing.Size(114, 20)
        Me.txtruhveridigitar.TabIndex = 0
        ' 
        ' LabelControl26
        ' 
        Me.LabelControl26.Location = New System.Drawing.Point(386, 55)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl26.TabIndex = 28
        Me.LabelControl26.Text = "Ruhsat Dairesi"
        ' 
        ' LabelControl27
        ' 
        Me.LabelControl27.Location = New System.Drawing.Point(386, 81)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(87, 13)
        Me.LabelControl27.TabIndex = 29
        Me.LabelControl27.Text = "Trafiğe Çıkış Tarihi"
        ' 
        ' txtruhromorkagirlik
        ' 
        Me.txtruhromorkagirlik.EditValue = "0,0"
        Me.txtruhromorkagirlik.EnterMoveNextControl = True
        Me.txtruhromorkagirlik.Location = New System.Drawing.Point(477, 182)
        Me.txtruhromorkagirlik.Name = "txtruhromorkagirlik"
        Me.txtruhromorkagirlik.Properties.DisplayFormat.FormatString = "n2"
        Me.txtruhromorkagirlik.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtruhromorkagirlik.Properties.EditFormat.FormatString = "n2"
        Me.txtruhromorkagirlik.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtruhromorkagirlik.Properties.Mask.EditMask = "n2"
        Me.txtruhromorkagirlik.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtruhromorkagirlik.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtruhromorkagirlik.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtruhromorkagirlik.Size = New System.Drawing.Size(216, 20)
        Me.txtruhromorkagirlik.TabIndex = 16
        ' 
        ' txtruhazamiyuk
        ' 
        Me.txtruhazamiyuk.EditValue = "0,0"
        Me.txtruhazamiyuk.EnterMoveNextControl = True
        Me.txtruhazamiyuk.Location = New System.Drawing.Point(477, 156)
        Me.txtruhazamiyuk.Name = "txtruhazamiyuk"
        Me.txtruhazamiyuk.Properties.DisplayFormat.FormatString = "n2"
        Me.txtruhazamiyuk.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtruhazamiyuk.Properties.EditFormat.FormatString = "n2"
        Me.txtruhazamiyuk.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtruhazamiyuk.Properties.Mask.EditMask = "n2"
        Me.txtruhazamiyuk.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtruhazamiyuk.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtruhazamiyuk.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtruhazamiyuk.Size = New System.Drawing.Size(216, 20)
        Me.txtruhazamiyuk.TabIndex = 15
        ' 
        ' txtruhnetagirlik
        ' 
        Me.txtruhnetagirlik.EditValue = "0,0"
        Me.txtruhnetagirlik.EnterMoveNextControl = True
        Me.txtruhnetagirlik.Location = New System.Drawing.Point(477, 130)
        Me.txtruhnetagirlik.Name = "txtruhnetagirlik"
        Me.txtruhnetagirlik.Properties.DisplayFormat.FormatString = "n2"
        Me.txtruhnetagirlik.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtruhnetagirlik.Properties.EditFormat.FormatString = "n2"
        Me.txtruhnetagirlik.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtruhnetagirlik.Properties.Mask.EditMask = "n2"
        Me.txtruhnetagirlik.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtruhnetagirlik.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtruhnetagirlik.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtruhnetagirlik.Size = New System.Drawing.Size(216, 20)
        Me.txtruhnetagirlik.TabIndex = 14
        ' 
        ' txtruhsasino
        ' 
        Me.txtruhsasino.EnterMoveNextControl = True
        Me.txtruhsasino.Location = New System.Drawing.Point(477, 104)
        Me.txtruhsasino.Name = "txtruhsasino"
        Me.txtruhsasino.Properties.MaxLength = 17
        Me.txtruhsasino.Size = New System.Drawing.Size(216, 20)
        Me.txtruhsasino.TabIndex = 13
        ' 
        ' txtruhdaire
        ' 
        Me.txtruhdaire.EnterMoveNextControl = True
        Me.txtruhdaire.Location = New System.Drawing.Point(477, 52)
        Me.txtruhdaire.Name = "txtruhdaire"
        Me.txtruhdaire.Properties.MaskSettings.Set("mask", "n0")
        Me.txtruhdaire.Properties.MaxLength = 40
        Me.txtruhdaire.Size = New System.Drawing.Size(216, 20)
        Me.txtruhdaire.TabIndex = 11
        ' 
        ' txtruhserino
        ' 
        Me.txtruhserino.EnterMoveNextControl = True
        Me.txtruhserino.Location = New System.Drawing.Point(477, 26)
        Me.txtruhserino.Name = "txtruhserino"
        Me.txtruhserino.Properties.MaskSettings.Set("mask", "n0")
        Me.txtruhserino.Properties.MaxLength = 10
        Me.txtruhserino.Size = New System.Drawing.Size(216, 20)
        Me.txtruhserino.TabIndex = 10
        ' 
        ' txtruhverildigiyer
        ' 
        Me.txtruhverildigiyer.EnterMoveNextControl = True
        Me.txtruhverildigiyer.Location = New System.Drawing.Point(125, 52)
        Me.txtruhverildigiyer.Name = "txtruhverildigiyer"
        Me.txtruhverildigiyer.Properties.Mask.EditMask = "n0"
        Me.txtruhverildigiyer.Size = New System.Drawing.Size(216, 20)
        Me.txtruhverildigiyer.TabIndex = 1
        ' 
        ' txtruhmotorno
        ' 
        Me.txtruhmotorno.EnterMoveNextControl = True
        Me.txtruhmotorno.Location = New System.Drawing.Point(125, 104)
        Me.txtruhmotorno.Name = "txtruhmotorno"
        Me.txtruhmotorno.Properties.MaskSettings.Set("mask", "n0")
        Me.txtruhmotorno.Properties.MaxLength = 16
        Me.txtruhmotorno.Size = New System.Drawing.Size(216, 20)
        Me.txtruhmotorno.TabIndex = 4
        ' 
        ' txtruhtescilno
        ' 
        Me.txtruhtescilno.EnterMoveNextControl = True
        Me.txtruhtescilno.Location = New System.Drawing.Point(125, 78)
        Me.txtruhtescilno.Name = "txtruhtescilno"
        Me.txtruhtescilno.Properties.MaskSettings.Set("mask", "n0")
        Me.txtruhtescilno.Properties.MaxLength = 10
        Me.txtruhtescilno.Size = New System.Drawing.Size(100, 20)
        Me.txtruhtescilno.TabIndex = 2
        ' 
        ' LabelControl28
        ' 
        Me.LabelControl28.Location = New System.Drawing.Point(386, 107)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(35, 13)
        Me.LabelControl28.TabIndex = 30
        Me.LabelControl28.Text = "Şasi No"
        ' 
        ' LabelControl29
        ' 
        Me.LabelControl29.Location = New System.Drawing.Point(386, 133)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl29.TabIndex = 31
        Me.LabelControl29.Text = "Net Ağırlık"
        ' 
        ' LabelControl31
        ' 
        Me.LabelControl31.Location = New System.Drawing.Point(231, 81)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(4, 13)
        Me.LabelControl31.TabIndex = 25
        Me.LabelControl31.Text = "-"
        ' 
        ' LabelControl30
        ' 
        Me.LabelControl30.Location = New System.Drawing.Point(231, 210)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(4, 13)
        Me.LabelControl30.TabIndex = 26
        Me.LabelControl30.Text = "-"
        ' 
        ' LabelControl32
        ' 
        Me.LabelControl32.Location = New System.Drawing.Point(386, 29)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl32.TabIndex = 27
        Me.LabelControl32.Text = "Ruhsat Seri No"
        ' 
        ' LabelControl33
        ' 
        Me.LabelControl33.Location = New System.Drawing.Point(22, 210)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(95, 13)
        Me.LabelControl33.TabIndex = 24
        Me.LabelControl33.Text = "Kullanım Türü/Amacı"
        ' 
        ' LabelControl42
        ' 
        Me.LabelControl42.Location = New System.Drawing.Point(386, 185)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl42.TabIndex = 33
        Me.LabelControl42.Text = "Römork Ağırlığı"
        ' 
        ' LabelControl34
        ' 
        Me.LabelControl34.Location = New System.Drawing.Point(386, 159)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl34.TabIndex = 32
        Me.LabelControl34.Text = "Azami Yük"
        ' 
        ' LabelControl35
        ' 
        Me.LabelControl35.Location = New System.Drawing.Point(22, 185)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl35.TabIndex = 23
        Me.LabelControl35.Text = "Üretim"
        ' 
        ' LabelControl36
        ' 
        Me.LabelControl36.Location = New System.Drawing.Point(22, 159)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(87, 13)
        Me.LabelControl36.TabIndex = 22
        Me.LabelControl36.Text = "İlk Muayene Tarihi"
        ' 
        ' txtruhkullanimamaci
        ' 
        Me.txtruhkullanimamaci.EditValue = "Yolcu Taşıma"
        Me.txtruhkullanimamaci.EnterMoveNextControl = True
        Me.txtruhkullanimamaci.Location = New System.Drawing.Point(241, 208)
        Me.txtruhkullanimamaci.Name = "txtruhkullanimamaci"
        Me.txtruhkullanimamaci.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 20, True, True, False, EditorButtonImageOptions15, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject73, SerializableAppearanceObject74, SerializableAppearanceObject75, SerializableAppearanceObject76, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtruhkullanimamaci.Properties.Items.AddRange(New Object() {"", "Yolcu Taşıma", "Yük Taşıma"})
        Me.txtruhkullanimamaci.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtruhkullanimamaci.Size = New System.Drawing.Size(100, 20)
        Me.txtruhkullanimamaci.TabIndex = 9
        ' 
        ' txtruhkullanimturu
        ' 
        Me.txtruhkullanimturu.EditValue = "Ticari"
        Me.txtruhkullanimturu.EnterMoveNextControl = True
        Me.txtruhkullanimturu.Location = New System.Drawing.Point(125, 208)
        Me.txtruhkullanimturu.Name = "txtruhkullanimturu"
        Me.txtruhkullanimturu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 20, True, True, False, EditorButtonImageOptions16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject77, SerializableAppearanceObject78, SerializableAppearanceObject79, SerializableAppearanceObject80, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtruhkullanimturu.Properties.Items.AddRange(New Object() {"", "Şahsi", "Ticari", "Resmi"})
        Me.txtruhkullanimturu.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtruhkullanimturu.Size = New System.Drawing.Size(100, 20)
        Me.txtruhkullanimturu.TabIndex = 8
        ' 
        ' txtruhuretim
        ' 
        Me.txtruhuretim.EditValue = "Yurtiçi"
        Me.txtruhuretim.EnterMoveNextControl = True
        Me.txtruhuretim.Location = New System.Drawing.Point(125, 182)
        Me.txtruhuretim.Name = "txtruhuretim"
        Me.txtruhuretim.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 20, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject81, SerializableAppearanceObject82, SerializableAppearanceObject83, SerializableAppearanceObject84, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtruhuretim.Properties.Items.AddRange(New Object() {"Yurtiçi", "Yurtdışı"})
        Me.txtruhuretim.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtruhuretim.Size = New System.Drawing.Size(216, 20)
        Me.txtruhuretim.TabIndex = 7
        ' 
        ' LabelControl37
        ' 
        Me.LabelControl37.Location = New System.Drawing.Point(22, 133)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl37.TabIndex = 21
        Me.LabelControl37.Text = "Araç Tipi"
        ' 
        ' txtruharactipi
        ' 
        Me.txtruharactipi.EnterMoveNextControl = True
        Me.txtruharactipi.Location = New System.Drawing.Point(125, 130)
        Me.txtruharactipi.Name = "txtruharactipi"
        Me.txtruharactipi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 20, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject85, SerializableAppearanceObject86, SerializableAppearanceObject87, SerializableAppearanceObject88, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtruharactipi.Properties.Items.AddRange(New Object() {"", "2H"})
        Me.txtruharactipi.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtruharactipi.Size = New System.Drawing.Size(216, 20)
        Me.txtruharactipi.TabIndex = 5
        ' 
        ' LabelControl38
        ' 
        Me.LabelControl38.Location = New System.Drawing.Point(22, 107)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl38.TabIndex = 20
        Me.LabelControl38.Text = "Motor No"
        ' 
        ' LabelControl39
        ' 
        Me.LabelControl39.Location = New System.Drawing.Point(22, 81)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl39.TabIndex = 19
        Me.LabelControl39.Text = "Tescil No/Tarihi"
        ' 
        ' LabelControl40
        ' 
        Me.LabelControl40.Location = New System.Drawing.Point(22, 55)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl40.TabIndex = 18
        Me.LabelControl40.Text = "Verildiği Yer"
        ' 
        ' LabelControl41
        ' 
        Me.LabelControl41.Location = New System.Drawing.Point(22, 29)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl41.TabIndex = 17
        Me.LabelControl41.Text = "Verildiği Tarih"
        ' 
        ' sayfa_sigorta
        ' 
        Me.sayfa_sigorta.Controls.Add(Me.SplitContainerControl2)
        Me.sayfa_sigorta.ImageOptions.Image = CType(resources.GetObject("sayfa_sigorta.ImageOptions.Image"), System.Drawing.Image)
        Me.sayfa_sigorta.Name = "sayfa_sigorta"
        Me.sayfa_sigorta.PageVisible = False
        Me.sayfa_sigorta.Size = New System.Drawing.Size(1346, 666)
        Me.sayfa_sigorta.TabPageWidth = 140
        Me.sayfa_sigorta.Text = "Sigorta/Kasko Poliçesi"
        ' 
        ' SplitContainerControl2
        ' 
        Me.SplitContainerControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl2.Name = "SplitContainerControl2"
        ' 
        ' SplitContainerControl2.Panel1
        ' 
        Me.SplitContainerControl2.Panel1.Controls.Add(Me.GroupControl15)
        Me.SplitContainerControl2.Panel1.Controls.Add(Me.StandaloneBarDockControl4)
        Me.SplitContainerControl2.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.SplitContainerControl2.Panel1.Text = "Panel1"
        ' 
        ' SplitContainerControl2.Panel2
        ' 
        Me.SplitContainerControl2.Panel2.Controls.Add(Me.GroupControl10)
        Me.SplitContainerControl2.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.SplitContainerControl2.Panel2.Text = "Panel2"
        Me.SplitContainerControl2.Size = New System.Drawing.Size(1346, 666)
        Me.SplitContainerControl2.SplitterPosition = 449
        Me.SplitContainerControl2.TabIndex = 0
        Me.SplitContainerControl2.Text = "SplitContainerControl2"
        ' 
        ' GroupControl15
        ' 
        Me.GroupControl15.Controls.Add(Me.txtsigortatip)
        Me.GroupControl15.Controls.Add(Me.txtsigortaaciklama)
        Me.GroupControl15.Controls.Add(Me.LabelControl47)
        Me.GroupControl15.Controls.Add(Me.LabelControl48)
        Me.GroupControl15.Controls.Add(Me.LabelControl53)
        Me.GroupControl15.Controls.Add(Me.txtsigortabitis)
        Me.GroupControl15.Controls.Add(Me.LabelControl49)
        Me.GroupControl15.Controls.Add(Me.txtsigortabaslangic)
        Me.GroupControl15.Controls.Add(Me.LabelControl50)
        Me.GroupControl15.Controls.Add(Me.txtsigortafirma)
        Me.GroupControl15.Controls.Add(Me.LabelControl51)
        Me.GroupControl15.Controls.Add(Me.txtsigortatutar)
        Me.GroupControl15.Controls.Add(Me.LabelControl52)
        Me.GroupControl15.Controls.Add(Me.txtsigortaid)
        Me.GroupControl15.Controls.Add(Me.txtsigortapoliceno)
        Me.GroupControl15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl15.GroupStyle = DevExpress.Utils.GroupStyle.Card
        Me.GroupControl15.Location = New System.Drawing.Point(5, 39)
        Me.GroupControl15.LookAndFeel.SkinName = "Office 2013"
        Me.GroupControl15.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl15.Name = "GroupControl15"
        Me.GroupControl15.Size = New System.Drawing.Size(439, 622)
        Me.GroupControl15.TabIndex = 0
        Me.GroupControl15.Text = "Poliçe Giriş"
        ' 
        ' txtsigortatip
        ' 
        Me.txtsigortatip.EditValue = "Sigorta"
        Me.txtsigortatip.EnterMoveNextControl = True
        Me.txtsigortatip.Location = New System.Drawing.Point(103, 33)
        Me.txtsigortatip.MenuManager = Me.BarManager1
        Me.txtsigortatip.Name = "txtsigortatip"
        Me.txtsigortatip.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 20, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject89, SerializableAppearanceObject90, SerializableAppearanceObject91, SerializableAppearanceObject92, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtsigortatip.Properties.Items.AddRange(New Object() {"Sigorta", "Kasko"})
        Me.txtsigortatip.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtsigortatip.Size = New System.Drawing.Size(109, 20)
        Me.txtsigortatip.TabIndex = 0
        ' 
        ' txtsigortaaciklama
        ' 
        Me.txtsigortaaciklama.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtsigortaaciklama.EnterMoveNextControl = True
        Me.txtsigortaaciklama.Location = New System.Drawing.Point(103, 163)
        Me.txtsigortaaciklama.MenuManager = Me.BarManager1
        Me.txtsigortaaciklama.Name = "txtsigortaaciklama"
        Me.txtsigortaaciklama.Size = New System.Drawing.Size(331, 118)
        Me.txtsigortaaciklama.TabIndex = 5
        ' 
        ' LabelControl47
        ' 
        Me.LabelControl47.Location = New System.Drawing.Point(12, 61)
        Me.LabelControl47.Name = "LabelControl47"
        Me.LabelControl47.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl47.TabIndex = 9
        Me.LabelControl47.Text = "Başlangıç Tarihi"
        ' 
        ' LabelControl48
        ' 
        Me.LabelControl48.Location = New System.Drawing.Point(12, 87)
        Me.LabelControl48.Name = "LabelControl48"
        Me.LabelControl48.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl48.TabIndex = 10
        Me.LabelControl48.Text = "Bitiş Tarihi"
        ' 
        ' LabelControl53
        ' 
        Me.LabelControl53.Location = New System.Drawing.Point(12, 35)
        Me.LabelControl53.Name = "LabelControl53"
        Me.LabelControl53.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl53.TabIndex = 8
        Me.LabelControl53.Text = "Poliçe Tipi"
        ' 
        ' txtsigortabitis
        ' 
        Me.txtsigortabitis.EditValue = Nothing
        Me.txtsigortabitis.EnterMoveNextControl = True
        Me.txtsigortabitis.Location = New System.Drawing.Point(103, 85)
        Me.txtsigortabitis.Name = "txtsigortabitis"
        Me.txtsigortabitis.Properties.AutoHeight = False
        EditorButtonImageOptions20.Image = CType(resources.GetObject("EditorButtonImageOptions20.Image"), System.Drawing.Image)
        Me.txtsigortabitis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 20, True, True, False, EditorButtonImageOptions20, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject93, SerializableAppearanceObject94, SerializableAppearanceObject95, SerializableAppearanceObject96, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtsigortabitis.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtsigortabitis.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtsigortabitis.Size = New System.Drawing.Size(109, 20)
        Me.txtsigortabitis.TabIndex = 2
        ' 
        ' LabelControl49
        ' 
        Me.LabelControl49.Location = New System.Drawing.Point(12, 113)
        Me.LabelControl49.Name = "LabelControl49"
        Me.LabelControl49.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl49.TabIndex = 11
        Me.LabelControl49.Text = "Poliçe No"
        ' 
        ' txtsigortabaslangic
        ' 
        Me.txtsigortabaslangic.EditValue = Nothing
        Me.txtsigortabaslangic.EnterMoveNextControl = True
        Me.txtsigortabaslangic.Location = New System.Drawing.Point(103, 59)
        Me.txtsigortabaslangic.MenuManager = Me.BarManager1
        Me.txtsigortabaslangic.Name = "txtsigortabaslangic"
        Me.txtsigortabaslangic.Properties.AutoHeight = False
        EditorButtonImageOptions21.Image = CType(resources.GetObject("EditorButtonImageOptions21.Image"), System.Drawing.Image)
        Me.txtsigortabaslangic.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 20, True, True, False, EditorButtonImageOptions21, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject97, SerializableAppearanceObject98, SerializableAppearanceObject99, SerializableAppearanceObject100, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtsigortabaslangic.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtsigortabaslangic.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtsigortabaslangic.Size = New System.Drawing.Size(109, 20)
        Me.txtsigortabaslangic.TabIndex = 1
        ' 
        ' LabelControl50
        ' 
        Me.LabelControl50.Location = New System.Drawing.Point(12, 136)
        Me.LabelControl50.Name = "LabelControl50"
        Me.LabelControl50.Size = New System.Drawing.Size(26, 13)
        Me.LabelControl50.TabIndex = 12
        Me.LabelControl50.Text = "Firma"
        ' 
        ' txtsigortafirma
        ' 
        Me.txtsigortafirma.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtsigortafirma.EnterMoveNextControl = True
        Me.txtsigortafirma.Location = New System.Drawing.Point(103, 137)
        Me.txtsigortafirma.Name = "txtsigortafirma"
        Me.txtsigortafirma.Properties.MaxLength = 25
        Me.txtsigortafirma.Size = New System.Drawing.Size(331, 20)
        Me.txtsigortafirma.TabIndex = 4
        ' 
        ' LabelControl51
        ' 
        Me.LabelControl51.Location = New System.Drawing.Point(12, 162)
        Me.LabelControl51.Name = "LabelControl51"
        Me.LabelControl51.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl51.TabIndex = 13
        Me.LabelControl51.Text = "Açıklama"
        ' 
        ' txtsigortatutar
        ' 
        Me.txtsigortatutar.EditValue = "0,"
        Me.txtsigortatutar.EnterMoveNextControl = True
        Me.txtsigortatutar.Location = New System.Drawing.Point(103, 287)
        Me.txtsigortatutar.Name = "txtsigortatutar"
        Me.txtsigortatutar.Properties.DisplayFormat.FormatString = "n2"
        Me.txtsigortatutar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtsigortatutar.Properties.EditFormat.FormatString = "n2"
        Me.txtsigortatutar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtsigortatutar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtsigortatutar.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtsigortatutar.Properties.MaskSettings.Set("mask", "n2")
        Me.txtsigortatutar.Properties.NullText = "0"
        Me.txtsigortatutar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtsigortatutar.Size = New System.Drawing.Size(153, 20)
        Me.txtsigortatutar.TabIndex = 6
        ' 
        ' LabelControl52
        ' 
        Me.LabelControl52.Location = New System.Drawing.Point(12, 289)
        Me.LabelControl52.Name = "LabelControl52"
        Me.LabelControl52.Size = New System.Drawing.Size(83, 13)
        Me.LabelControl52.TabIndex = 14
        Me.LabelControl52.Text = "Ödenen Prim (TL)"
        ' 
        ' txtsigortaid
        ' 
        Me.txtsigortaid.Location = New System.Drawing.Point(396, 33)
        Me.txtsigortaid.Name = "txtsigortaid"
        Me.txtsigortaid.Size = New System.Drawing.Size(38, 20)
        Me.txtsigortaid.TabIndex = 7
        Me.txtsigortaid.TabStop = False
        Me.txtsigortaid.Visible = False
        ' 
        ' txtsigortapoliceno
        ' 
        Me.txtsigortapoliceno.EnterMoveNextControl = True
        Me.txtsigortapoliceno.Location = New System.Drawing.Point(103, 111)
        Me.txtsigortapoliceno.MenuManager = Me.BarManager1
        Me.txtsigortapoliceno.Name = "txtsigortapoliceno"
        Me.txtsigortapoliceno.Properties.MaxLength = 13
        Me.txtsigortapoliceno.Size = New System.Drawing.Size(161, 20)
        Me.txtsigortapoliceno.TabIndex = 3
        ' 
        ' GroupControl10
        ' 
        Me.GroupControl10.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl10.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl10.Controls.Add(Me.GridControl2)
        ButtonImageOptions1.Image = CType(resources.GetObject("ButtonImageOptions1.Image"), System.Drawing.Image)
        Me.GroupControl10.CustomHeaderButtons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraEditors.ButtonsPanelControl.GroupBoxButton("Dışa Ver", True, ButtonImageOptions1, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, True, Nothing, -1)})
        Me.GroupControl10.CustomHeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.GroupControl10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl10.Location = New System.Drawing.Point(5, 5)
        Me.GroupControl10.Name = "GroupControl10"
        Me.GroupControl10.Size = New System.Drawing.Size(877, 656)
        Me.GroupControl10.TabIndex = 0
        Me.GroupControl10.Text = "Poliçe Listesi"
        ' 
        ' GridControl2
        ' 
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.Location = New System.Drawing.Point(2, 23)
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.MenuManager = Me.BarManager1
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit1})
        Me.GridControl2.Size = New System.Drawing.Size(873, 631)
        Me.GridControl2.TabIndex = 0
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        ' 
        ' GridView2
        ' 
        Me.GridView2.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.DarkRed
        Me.GridView2.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView2.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView2.ColumnPanelRowHeight = 35
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13})
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.IndicatorWidth = 40
        Me.GridView2.LevelIndent = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.PreviewIndent = 0
        ' 
        ' GridColumn7
        ' 
        Me.GridColumn7.Caption = "Başlangıç Tarihi"
        Me.GridColumn7.FieldName = "BASTAR"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 1
        Me.GridColumn7.Width = 112
        ' 
        ' GridColumn8
        ' 
        Me.GridColumn8.Caption = "Tipi"
        Me.GridColumn8.ColumnEdit = Me.RepositoryItemLookUpEdit1
        Me.GridColumn8.FieldName = "TIP"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "TIP", "{0}")})
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 0
        Me.GridColumn8.Width = 96
        ' 
        ' RepositoryItemLookUpEdit1
        ' 
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "name")})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        ' 
        ' GridColumn9
        ' 
        Me.GridColumn9.Caption = "Bitiş Tarihi"
        Me.GridColumn9.FieldName = "BITTAR"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 2
        Me.GridColumn9.Width = 114
        ' 
        ' GridColumn10
        ' 
        Me.GridColumn10.Caption = "Poliçe No"
        Me.GridColumn10.FieldName = "POLICENO"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 3
        Me.GridColumn10.Width = 220
        ' 
        ' GridColumn11
        ' 
        Me.GridColumn11.Caption = "Firma"
        Me.GridColumn11.FieldName = "FIRMA"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 4
        Me.GridColumn11.Width = 220
        ' 
        ' GridColumn12
        ' 
        Me.GridColumn12.Caption = "Ödenen Prim"
        Me.GridColumn12.DisplayFormat.FormatString = "n2"
        Me.GridColumn12.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn12.FieldName = "TUTAR"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TUTAR", "{0:n2}")})
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 6
        Me.GridColumn12.Width = 196
        ' 
        ' GridColumn13
        ' 
        Me.GridColumn13.Caption = "Açıklama"
        Me.GridColumn13.FieldName = "ACIKLAMA"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 5
        Me.GridColumn13.Width = 217
        ' 
        ' sayfa_mtv
        ' 
        Me.sayfa_mtv.AutoScroll = True
        Me.sayfa_mtv.Controls.Add(Me.SplitContainerControl1)
        Me.sayfa_mtv.ImageOptions.Image = CType(resources.GetObject("sayfa_mtv.ImageOptions.Image"), System.Drawing.Image)
        Me.sayfa_mtv.Name = "sayfa_mtv"
        Me.sayfa_mtv.PageVisible = False
        Me.sayfa_mtv.Size = New System.Drawing.Size(1346, 666)
        Me.sayfa_mtv.TabPageWidth = 60
        Me.sayfa_mtv.Text = "MTV"
        ' 
        ' SplitContainerControl1
        ' 
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        ' 
        ' SplitContainerControl1.Panel1
        ' 
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GroupControl16)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.StandaloneBarDockControl5)
        Me.SplitContainerControl1.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        ' 
        ' SplitContainerControl1.Panel2
        ' 
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.GroupControl11)
        Me.SplitContainerControl1.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1346, 666)
        Me.SplitContainerControl1.SplitterPosition = 380
        Me.SplitContainerControl1.TabIndex = 0
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
    End Sub

End Class

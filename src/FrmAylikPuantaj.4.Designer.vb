Partial Class FrmAylikPuantaj
    Inherits Global.DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <Global.System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()

        'colEKSIKDK
        '
        Me.colEKSIKDK.Caption = "EKSIK Dakika"
        Me.colEKSIKDK.Width = 95
        Me.colEKSIKDK.Visible = False
        Me.bandEksik.Columns.Add(Me.colEKSIKDK)
        Me.colEKSIKDK.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.colEKSIKDK.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(133, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.colEKSIKDK.AppearanceHeader.Options.UseBackColor = True
        Me.colEKSIKDK.AppearanceHeader.Options.UseForeColor = True
        Me.colEKSIKDK.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.colEKSIKDK.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.colEKSIKDK.AppearanceCell.Options.UseBackColor = True
        Me.colEKSIKDK.AppearanceCell.Options.UseForeColor = True
        Me.colEKSIKDK.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colEKSIKDK.AppearanceCell.Options.UseTextOptions = True
        Me.colEKSIKDK.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colEKSIKDK.AppearanceHeader.Options.UseTextOptions = True
        Me.colEKSIKDK.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colEKSIKDK.DisplayFormat.FormatString = "n0"
        '
        'colEKSIKSAAT
        '
        Me.colEKSIKSAAT.Name = "colEKSIKSAAT"
        Me.colEKSIKSAAT.FieldName = "EKSIKSAAT"
        Me.colEKSIKSAAT.Caption = "EKSIK Saat (Ondalık)"
        Me.colEKSIKSAAT.Width = 95
        Me.colEKSIKSAAT.Visible = False
        Me.bandEksik.Columns.Add(Me.colEKSIKSAAT)
        Me.colEKSIKSAAT.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.colEKSIKSAAT.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(133, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.colEKSIKSAAT.AppearanceHeader.Options.UseBackColor = True
        Me.colEKSIKSAAT.AppearanceHeader.Options.UseForeColor = True
        Me.colEKSIKSAAT.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.colEKSIKSAAT.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.colEKSIKSAAT.AppearanceCell.Options.UseBackColor = True
        Me.colEKSIKSAAT.AppearanceCell.Options.UseForeColor = True
        Me.colEKSIKSAAT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colEKSIKSAAT.AppearanceCell.Options.UseTextOptions = True
        Me.colEKSIKSAAT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colEKSIKSAAT.AppearanceHeader.Options.UseTextOptions = True
        Me.colEKSIKSAAT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colEKSIKSAAT.DisplayFormat.FormatString = "n2"
        '
        'colRAPOREKSIKDK
        '
        Me.colRAPOREKSIKDK.Name = "colRAPOREKSIKDK"
        Me.colRAPOREKSIKDK.FieldName = "RAPOREKSIKDK"
        Me.colRAPOREKSIKDK.Caption = "RAPOREKSIK Dakika"
        Me.colRAPOREKSIKDK.Width = 95
        Me.colRAPOREKSIKDK.Visible = False
        Me.bandEksik.Columns.Add(Me.colRAPOREKSIKDK)
        Me.colRAPOREKSIKDK.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.colRAPOREKSIKDK.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(133, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.colRAPOREKSIKDK.AppearanceHeader.Options.UseBackColor = True
        Me.colRAPOREKSIKDK.AppearanceHeader.Options.UseForeColor = True
        Me.colRAPOREKSIKDK.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.colRAPOREKSIKDK.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.colRAPOREKSIKDK.AppearanceCell.Options.UseBackColor = True
        Me.colRAPOREKSIKDK.AppearanceCell.Options.UseForeColor = True
        Me.colRAPOREKSIKDK.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colRAPOREKSIKDK.AppearanceCell.Options.UseTextOptions = True
        Me.colRAPOREKSIKDK.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colRAPOREKSIKDK.AppearanceHeader.Options.UseTextOptions = True
        Me.colRAPOREKSIKDK.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colRAPOREKSIKDK.DisplayFormat.FormatString = "n0"
        '
        'colRAPOREKSIKSAAT
        '
        Me.colRAPOREKSIKSAAT.Name = "colRAPOREKSIKSAAT"
        Me.colRAPOREKSIKSAAT.FieldName = "RAPOREKSIKSAAT"
        Me.colRAPOREKSIKSAAT.Caption = "RAPOREKSIK Saat (Ondalık)"
        Me.colRAPOREKSIKSAAT.Width = 95
        Me.colRAPOREKSIKSAAT.Visible = False
        Me.bandEksik.Columns.Add(Me.colRAPOREKSIKSAAT)
        Me.colRAPOREKSIKSAAT.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.colRAPOREKSIKSAAT.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(133, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.colRAPOREKSIKSAAT.AppearanceHeader.Options.UseBackColor = True
        Me.colRAPOREKSIKSAAT.AppearanceHeader.Options.UseForeColor = True
        Me.colRAPOREKSIKSAAT.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.colRAPOREKSIKSAAT.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.colRAPOREKSIKSAAT.AppearanceCell.Options.UseBackColor = True
        Me.colRAPOREKSIKSAAT.AppearanceCell.Options.UseForeColor = True
        Me.colRAPOREKSIKSAAT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colRAPOREKSIKSAAT.AppearanceCell.Options.UseTextOptions = True
        Me.colRAPOREKSIKSAAT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colRAPOREKSIKSAAT.AppearanceHeader.Options.UseTextOptions = True
        Me.colRAPOREKSIKSAAT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colRAPOREKSIKSAAT.DisplayFormat.FormatString = "n2"
        '
        'colTOPLAMEKSIKDK
        '
        Me.colTOPLAMEKSIKDK.Name = "colTOPLAMEKSIKDK"
        Me.colTOPLAMEKSIKDK.FieldName = "TOPLAMEKSIKDK"
        Me.colTOPLAMEKSIKDK.Caption = "TOPLAMEKSIK Dakika"
        Me.colTOPLAMEKSIKDK.Width = 95
        Me.colTOPLAMEKSIKDK.Visible = False
        Me.bandEksik.Columns.Add(Me.colTOPLAMEKSIKDK)
        Me.colTOPLAMEKSIKDK.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.colTOPLAMEKSIKDK.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(133, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.colTOPLAMEKSIKDK.AppearanceHeader.Options.UseBackColor = True
        Me.colTOPLAMEKSIKDK.AppearanceHeader.Options.UseForeColor = True
        Me.colTOPLAMEKSIKDK.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.colTOPLAMEKSIKDK.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.colTOPLAMEKSIKDK.AppearanceCell.Options.UseBackColor = True
        Me.colTOPLAMEKSIKDK.AppearanceCell.Options.UseForeColor = True
        Me.colTOPLAMEKSIKDK.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colTOPLAMEKSIKDK.AppearanceCell.Options.UseTextOptions = True
        Me.colTOPLAMEKSIKDK.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colTOPLAMEKSIKDK.AppearanceHeader.Options.UseTextOptions = True
        Me.colTOPLAMEKSIKDK.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTOPLAMEKSIKDK.DisplayFormat.FormatString = "n0"
        '
        'colTOPLAMEKSIKSAAT
        '
        Me.colTOPLAMEKSIKSAAT.Name = "colTOPLAMEKSIKSAAT"
        Me.colTOPLAMEKSIKSAAT.FieldName = "TOPLAMEKSIKSAAT"
        Me.colTOPLAMEKSIKSAAT.Caption = "TOPLAMEKSIK Saat (Ondalık)"
        Me.colTOPLAMEKSIKSAAT.Width = 95
        Me.colTOPLAMEKSIKSAAT.Visible = False
        Me.bandEksik.Columns.Add(Me.colTOPLAMEKSIKSAAT)
        Me.colTOPLAMEKSIKSAAT.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.colTOPLAMEKSIKSAAT.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(133, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.colTOPLAMEKSIKSAAT.AppearanceHeader.Options.UseBackColor = True
        Me.colTOPLAMEKSIKSAAT.AppearanceHeader.Options.UseForeColor = True
        Me.colTOPLAMEKSIKSAAT.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.colTOPLAMEKSIKSAAT.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.colTOPLAMEKSIKSAAT.AppearanceCell.Options.UseBackColor = True
        Me.colTOPLAMEKSIKSAAT.AppearanceCell.Options.UseForeColor = True
        Me.colTOPLAMEKSIKSAAT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colTOPLAMEKSIKSAAT.AppearanceCell.Options.UseTextOptions = True
        Me.colTOPLAMEKSIKSAAT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colTOPLAMEKSIKSAAT.AppearanceHeader.Options.UseTextOptions = True
        Me.colTOPLAMEKSIKSAAT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTOPLAMEKSIKSAAT.DisplayFormat.FormatString = "n2"
        '
        'colMAHSUPDK
        '
        Me.colMAHSUPDK.Name = "colMAHSUPDK"
        Me.colMAHSUPDK.FieldName = "MAHSUPDK"
        Me.colMAHSUPDK.Caption = "MAHSUP Dakika"
        Me.colMAHSUPDK.Width = 95
        Me.colMAHSUPDK.Visible = False
        Me.bandEksik.Columns.Add(Me.colMAHSUPDK)
        Me.colMAHSUPDK.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.colMAHSUPDK.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(133, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.colMAHSUPDK.AppearanceHeader.Options.UseBackColor = True
        Me.colMAHSUPDK.AppearanceHeader.Options.UseForeColor = True
        Me.colMAHSUPDK.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.colMAHSUPDK.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.colMAHSUPDK.AppearanceCell.Options.UseBackColor = True
        Me.colMAHSUPDK.AppearanceCell.Options.UseForeColor = True
        Me.colMAHSUPDK.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colMAHSUPDK.AppearanceCell.Options.UseTextOptions = True
        Me.colMAHSUPDK.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colMAHSUPDK.AppearanceHeader.Options.UseTextOptions = True
        Me.colMAHSUPDK.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMAHSUPDK.DisplayFormat.FormatString = "n0"
        '
        'colMAHSUPSAAT
        '
        Me.colMAHSUPSAAT.Name = "colMAHSUPSAAT"
        Me.colMAHSUPSAAT.FieldName = "MAHSUPSAAT"
        Me.colMAHSUPSAAT.Caption = "MAHSUP Saat (Ondalık)"
        Me.colMAHSUPSAAT.Width = 95
        Me.colMAHSUPSAAT.Visible = False
        Me.bandEksik.Columns.Add(Me.colMAHSUPSAAT)
        Me.colMAHSUPSAAT.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.colMAHSUPSAAT.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(133, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.colMAHSUPSAAT.AppearanceHeader.Options.UseBackColor = True
        Me.colMAHSUPSAAT.AppearanceHeader.Options.UseForeColor = True
        Me.colMAHSUPSAAT.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.colMAHSUPSAAT.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.colMAHSUPSAAT.AppearanceCell.Options.UseBackColor = True
        Me.colMAHSUPSAAT.AppearanceCell.Options.UseForeColor = True
        Me.colMAHSUPSAAT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colMAHSUPSAAT.AppearanceCell.Options.UseTextOptions = True
        Me.colMAHSUPSAAT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colMAHSUPSAAT.AppearanceHeader.Options.UseTextOptions = True
        Me.colMAHSUPSAAT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMAHSUPSAAT.DisplayFormat.FormatString = "n2"
        '
        'colKALANEKSIKDK
        '
        Me.colKALANEKSIKDK.Name = "colKALANEKSIKDK"
        Me.colKALANEKSIKDK.FieldName = "KALANEKSIKDK"
        Me.colKALANEKSIKDK.Caption = "KALANEKSIK Dakika"
        Me.colKALANEKSIKDK.Width = 95
        Me.colKALANEKSIKDK.Visible = False
        Me.bandEksik.Columns.Add(Me.colKALANEKSIKDK)
        Me.colKALANEKSIKDK.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.colKALANEKSIKDK.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(133, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.colKALANEKSIKDK.AppearanceHeader.Options.UseBackColor = True
        Me.colKALANEKSIKDK.AppearanceHeader.Options.UseForeColor = True
        Me.colKALANEKSIKDK.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.colKALANEKSIKDK.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.colKALANEKSIKDK.AppearanceCell.Options.UseBackColor = True
        Me.colKALANEKSIKDK.AppearanceCell.Options.UseForeColor = True
        Me.colKALANEKSIKDK.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colKALANEKSIKDK.AppearanceCell.Options.UseTextOptions = True
        Me.colKALANEKSIKDK.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colKALANEKSIKDK.AppearanceHeader.Options.UseTextOptions = True
        Me.colKALANEKSIKDK.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colKALANEKSIKDK.DisplayFormat.FormatString = "n0"
        '
        'colKALANEKSIKSAAT
        '
        Me.colKALANEKSIKSAAT.Name = "colKALANEKSIKSAAT"
        Me.colKALANEKSIKSAAT.FieldName = "KALANEKSIKSAAT"
        Me.colKALANEKSIKSAAT.Caption = "KALANEKSIK Saat (Ondalık)"
        Me.colKALANEKSIKSAAT.Width = 95
        Me.colKALANEKSIKSAAT.Visible = False
        Me.bandEksik.Columns.Add(Me.colKALANEKSIKSAAT)
        Me.colKALANEKSIKSAAT.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.colKALANEKSIKSAAT.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(133, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.colKALANEKSIKSAAT.AppearanceHeader.Options.UseBackColor = True
        Me.colKALANEKSIKSAAT.AppearanceHeader.Options.UseForeColor = True
        Me.colKALANEKSIKSAAT.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.colKALANEKSIKSAAT.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.colKALANEKSIKSAAT.AppearanceCell.Options.UseBackColor = True
        Me.colKALANEKSIKSAAT.AppearanceCell.Options.UseForeColor = True
        Me.colKALANEKSIKSAAT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colKALANEKSIKSAAT.AppearanceCell.Options.UseTextOptions = True
        Me.colKALANEKSIKSAAT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colKALANEKSIKSAAT.AppearanceHeader.Options.UseTextOptions = True
        Me.colKALANEKSIKSAAT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colKALANEKSIKSAAT.DisplayFormat.FormatString = "n2"
        '
        'colARTIKEKSIKDK
        '
        Me.colARTIKEKSIKDK.Name = "colARTIKEKSIKDK"
        Me.colARTIKEKSIKDK.FieldName = "ARTIKEKSIKDK"
        Me.colARTIKEKSIKDK.Caption = "ARTIKEKSIK Dakika"
        Me.colARTIKEKSIKDK.Width = 95
        Me.colARTIKEKSIKDK.Visible = False
        Me.bandEksik.Columns.Add(Me.colARTIKEKSIKDK)
        Me.colARTIKEKSIKDK.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.colARTIKEKSIKDK.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(133, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.colARTIKEKSIKDK.AppearanceHeader.Options.UseBackColor = True
        Me.colARTIKEKSIKDK.AppearanceHeader.Options.UseForeColor = True
        Me.colARTIKEKSIKDK.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.colARTIKEKSIKDK.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.colARTIKEKSIKDK.AppearanceCell.Options.UseBackColor = True
        Me.colARTIKEKSIKDK.AppearanceCell.Options.UseForeColor = True
        Me.colARTIKEKSIKDK.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colARTIKEKSIKDK.AppearanceCell.Options.UseTextOptions = True
        Me.colARTIKEKSIKDK.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colARTIKEKSIKDK.AppearanceHeader.Options.UseTextOptions = True
        Me.colARTIKEKSIKDK.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colARTIKEKSIKDK.DisplayFormat.FormatString = "n0"
        '
        'colARTIKEKSIKSAAT
        '
        Me.colARTIKEKSIKSAAT.Name = "colARTIKEKSIKSAAT"
        Me.colARTIKEKSIKSAAT.FieldName = "ARTIKEKSIKSAAT"
        Me.colARTIKEKSIKSAAT.Caption = "ARTIKEKSIK Saat (Ondalık)"
        Me.colARTIKEKSIKSAAT.Width = 95
        Me.colARTIKEKSIKSAAT.Visible = False
        Me.bandEksik.Columns.Add(Me.colARTIKEKSIKSAAT)
        Me.colARTIKEKSIKSAAT.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.colARTIKEKSIKSAAT.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(133, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.colARTIKEKSIKSAAT.AppearanceHeader.Options.UseBackColor = True
        Me.colARTIKEKSIKSAAT.AppearanceHeader.Options.UseForeColor = True
        Me.colARTIKEKSIKSAAT.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.colARTIKEKSIKSAAT.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.colARTIKEKSIKSAAT.AppearanceCell.Options.UseBackColor = True
        Me.colARTIKEKSIKSAAT.AppearanceCell.Options.UseForeColor = True
        Me.colARTIKEKSIKSAAT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colARTIKEKSIKSAAT.AppearanceCell.Options.UseTextOptions = True
        Me.colARTIKEKSIKSAAT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colARTIKEKSIKSAAT.AppearanceHeader.Options.UseTextOptions = True
        Me.colARTIKEKSIKSAAT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colARTIKEKSIKSAAT.DisplayFormat.FormatString = "n2"
        '
        'bandOdenen
        '
        Me.bandOdenen.Name = "bandOdenen"
        Me.bandOdenen.Caption = "Mahsup Sonrası Mesai"
        Me.bandOdenen.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.bandOdenen.AppearanceHeader.Options.UseBackColor = True
        Me.bandOdenen.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.bandOdenen.AppearanceHeader.Options.UseForeColor = True
        Me.bandOdenen.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.bandOdenen.AppearanceHeader.Options.UseFont = True
        Me.bandOdenen.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.bandOdenen.AppearanceHeader.Options.UseTextOptions = True
        '
        'colKALANFM50SURE
        '
        Me.colKALANFM50SURE.Name = "colKALANFM50SURE"
        Me.colKALANFM50SURE.FieldName = "KALANFM50SURE"
        Me.colKALANFM50SURE.Caption = "Kalan %50"
        Me.colKALANFM50SURE.Width = 95
        Me.colKALANFM50SURE.Visible = True
        Me.bandOdenen.Columns.Add(Me.colKALANFM50SURE)
        Me.colKALANFM50SURE.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.colKALANFM50SURE.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.colKALANFM50SURE.AppearanceHeader.Options.UseBackColor = True
        Me.colKALANFM50SURE.AppearanceHeader.Options.UseForeColor = True
        Me.colKALANFM50SURE.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.colKALANFM50SURE.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.colKALANFM50SURE.AppearanceCell.Options.UseBackColor = True
        Me.colKALANFM50SURE.AppearanceCell.Options.UseForeColor = True
        Me.colKALANFM50SURE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colKALANFM50SURE.AppearanceCell.Options.UseTextOptions = True
        Me.colKALANFM50SURE.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colKALANFM50SURE.AppearanceHeader.Options.UseTextOptions = True
        Me.colKALANFM50SURE.FieldNameSortGroup = "KALANFM50DK"
        Me.colKALANFM50SURE.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "KALANFM50SURE", "{0}")})
        '
        'colKALANFM50DK
        '
        Me.colKALANFM50DK.Name = "colKALANFM50DK"
        Me.colKALANFM50DK.FieldName = "KALANFM50DK"
        Me.colKALANFM50DK.Caption = "Kalan %50 Dakika"
        Me.colKALANFM50DK.Width = 95
        Me.colKALANFM50DK.Visible = False
        Me.bandOdenen.Columns.Add(Me.colKALANFM50DK)
        Me.colKALANFM50DK.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.colKALANFM50DK.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.colKALANFM50DK.AppearanceHeader.Options.UseBackColor = True
        Me.colKALANFM50DK.AppearanceHeader.Options.UseForeColor = True
        Me.colKALANFM50DK.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.colKALANFM50DK.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.colKALANFM50DK.AppearanceCell.Options.UseBackColor = True
        Me.colKALANFM50DK.AppearanceCell.Options.UseForeColor = True
        Me.colKALANFM50DK.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colKALANFM50DK.AppearanceCell.Options.UseTextOptions = True
        Me.colKALANFM50DK.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colKALANFM50DK.AppearanceHeader.Options.UseTextOptions = True
        Me.colKALANFM50DK.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colKALANFM50DK.DisplayFormat.FormatString = "n0"
        '
        'colKALANFM50SAAT
        '
        Me.colKALANFM50SAAT.Name = "colKALANFM50SAAT"
        Me.colKALANFM50SAAT.FieldName = "KALANFM50SAAT"
        Me.colKALANFM50SAAT.Caption = "Kalan %50 Saat"
        Me.colKALANFM50SAAT.Width = 95
        Me.colKALANFM50SAAT.Visible = False
        Me.bandOdenen.Columns.Add(Me.colKALANFM50SAAT)
        Me.colKALANFM50SAAT.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.colKALANFM50SAAT.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.colKALANFM50SAAT.AppearanceHeader.Options.UseBackColor = True
        Me.colKALANFM50SAAT.AppearanceHeader.Options.UseForeColor = True
        Me.colKALANFM50SAAT.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.colKALANFM50SAAT.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.colKALANFM50SAAT.AppearanceCell.Options.UseBackColor = True
        Me.colKALANFM50SAAT.AppearanceCell.Options.UseForeColor = True
        Me.colKALANFM50SAAT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colKALANFM50SAAT.AppearanceCell.Options.UseTextOptions = True
        Me.colKALANFM50SAAT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colKALANFM50SAAT.AppearanceHeader.Options.UseTextOptions = True
        Me.colKALANFM50SAAT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colKALANFM50SAAT.DisplayFormat.FormatString = "n2"
        '
        'colODENENFM50SURE
        '
        Me.colODENENFM50SURE.Name = "colODENENFM50SURE"
        Me.colODENENFM50SURE.FieldName = "ODENENFM50SURE"
        Me.colODENENFM50SURE.Caption = "Ödenecek %50"
        Me.colODENENFM50SURE.Width = 95
        Me.colODENENFM50SURE.Visible = True
        Me.bandOdenen.Columns.Add(Me.colODENENFM50SURE)
        Me.colODENENFM50SURE.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.colODENENFM50SURE.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.colODENENFM50SURE.AppearanceHeader.Options.UseBackColor = True
        Me.colODENENFM50SURE.AppearanceHeader.Options.UseForeColor = True
        Me.colODENENFM50SURE.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.colODENENFM50SURE.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.colODENENFM50SURE.AppearanceCell.Options.UseBackColor = True
        Me.colODENENFM50SURE.AppearanceCell.Options.UseForeColor = True
        Me.colODENENFM50SURE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colODENENFM50SURE.AppearanceCell.Options.UseTextOptions = True
        Me.colODENENFM50SURE.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colODENENFM50SURE.AppearanceHeader.Options.UseTextOptions = True
        Me.colODENENFM50SURE.FieldNameSortGroup = "ODENENFM50DK"
        Me.colODENENFM50SURE.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "ODENENFM50SURE", "{0}")})
        '
        'colODENENFM100SURE
        '
        Me.colODENENFM100SURE.Name = "colODENENFM100SURE"
        Me.colODENENFM100SURE.FieldName = "ODENENFM100SURE"
        Me.colODENENFM100SURE.Caption = "Ödenecek %100"
        Me.colODENENFM100SURE.Width = 105
        Me.colODENENFM100SURE.Visible = True
        Me.bandOdenen.Columns.Add(Me.colODENENFM100SURE)
        Me.colODENENFM100SURE.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.colODENENFM100SURE.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.colODENENFM100SURE.AppearanceHeader.Options.UseBackColor = True
        Me.colODENENFM100SURE.AppearanceHeader.Options.UseForeColor = True
        Me.colODENENFM100SURE.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.colODENENFM100SURE.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.colODENENFM100SURE.AppearanceCell.Options.UseBackColor = True
        Me.colODENENFM100SURE.AppearanceCell.Options.UseForeColor = True
        Me.colODENENFM100SURE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colODENENFM100SURE.AppearanceCell.Options.UseTextOptions = True
        Me.colODENENFM100SURE.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colODENENFM100SURE.AppearanceHeader.Options.UseTextOptions = True
        Me.colODENENFM100SURE.FieldNameSortGroup = "ODENENFM100DK"
        Me.colODENENFM100SURE.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "ODENENFM100SURE", "{0}")})
        '
        'colODENENFM50DK
        '
        Me.colODENENFM50DK.Name = "colODENENFM50DK"
        Me.colODENENFM50DK.FieldName = "ODENENFM50DK"
        Me.colODENENFM50DK.Caption = "ODENENFM50 Dakika"
        Me.colODENENFM50DK.Width = 95
        Me.colODENENFM50DK.Visible = False
        Me.bandOdenen.Columns.Add(Me.colODENENFM50DK)
        Me.colODENENFM50DK.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.colODENENFM50DK.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.colODENENFM50DK.AppearanceHeader.Options.UseBackColor = True
        Me.colODENENFM50DK.AppearanceHeader.Options.UseForeColor = True
        Me.colODENENFM50DK.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.colODENENFM50DK.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.colODENENFM50DK.AppearanceCell.Options.UseBackColor = True
        Me.colODENENFM50DK.AppearanceCell.Options.UseForeColor = True
        Me.colODENENFM50DK.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colODENENFM50DK.AppearanceCell.Options.UseTextOptions = True
        Me.colODENENFM50DK.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colODENENFM50DK.AppearanceHeader.Options.UseTextOptions = True
        Me.colODENENFM50DK.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colODENENFM50DK.DisplayFormat.FormatString = "n0"
        '
        'colODENENFM50SAAT
        '
        Me.colODENENFM50SAAT.Name = "colODENENFM50SAAT"
        Me.colODENENFM50SAAT.FieldName = "ODENENFM50SAAT"
        Me.colODENENFM50SAAT.Caption = "ODENENFM50 Saat (Ondalık)"
        Me.colODENENFM50SAAT.Width = 95
        Me.colODENENFM50SAAT.Visible = False
        Me.bandOdenen.Columns.Add(Me.colODENENFM50SAAT)
        Me.colODENENFM50SAAT.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.colODENENFM50SAAT.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.colODENENFM50SAAT.AppearanceHeader.Options.UseBackColor = True
        Me.colODENENFM50SAAT.AppearanceHeader.Options.UseForeColor = True
        Me.colODENENFM50SAAT.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.colODENENFM50SAAT.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.colODENENFM50SAAT.AppearanceCell.Options.UseBackColor = True
        Me.colODENENFM50SAAT.AppearanceCell.Options.UseForeColor = True
        Me.colODENENFM50SAAT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colODENENFM50SAAT.AppearanceCell.Options.UseTextOptions = True
        Me.colODENENFM50SAAT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colODENENFM50SAAT.AppearanceHeader.Options.UseTextOptions = True
        Me.colODENENFM50SAAT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colODENENFM50SAAT.DisplayFormat.FormatString = "n2"
        '
        'colODENENFM100DK
        '
        Me.colODENENFM100DK.Name = "colODENENFM100DK"
        Me.colODENENFM100DK.FieldName = "ODENENFM100DK"
        Me.colODENENFM100DK.Caption = "ODENENFM100 Dakika"
        Me.colODENENFM100DK.Width = 95
        Me.colODENENFM100DK.Visible = False
        Me.bandOdenen.Columns.Add(Me.colODENENFM100DK)
        Me.colODENENFM100DK.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.colODENENFM100DK.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.colODENENFM100DK.AppearanceHeader.Options.UseBackColor = True
        Me.colODENENFM100DK.AppearanceHeader.Options.UseForeColor = True
        Me.colODENENFM100DK.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.colODENENFM100DK.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.colODENENFM100DK.AppearanceCell.Options.UseBackColor = True
        Me.colODENENFM100DK.AppearanceCell.Options.UseForeColor = True
        Me.colODENENFM100DK.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colODENENFM100DK.AppearanceCell.Options.UseTextOptions = True
        Me.colODENENFM100DK.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colODENENFM100DK.AppearanceHeader.Options.UseTextOptions = True
        Me.colODENENFM100DK.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colODENENFM100DK.DisplayFormat.FormatString = "n0"
        '
        'colODENENFM100SAAT
        '
        Me.colODENENFM100SAAT.Name = "colODENENFM100SAAT"
        Me.colODENENFM100SAAT.FieldName = "ODENENFM100SAAT"
        Me.colODENENFM100SAAT.Caption = "ODENENFM100 Saat (Ondalık)"
        Me.colODENENFM100SAAT.Width = 95
        Me.colODENENFM100SAAT.Visible = False
        Me.bandOdenen.Columns.Add(Me.colODENENFM100SAAT)
        Me.colODENENFM100SAAT.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.colODENENFM100SAAT.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.colODENENFM100SAAT.AppearanceHeader.Options.UseBackColor = True
        Me.colODENENFM100SAAT.AppearanceHeader.Options.UseForeColor = True
        Me.colODENENFM100SAAT.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(253, Byte), Integer))

    End Sub

End Class

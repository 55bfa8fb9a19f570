Partial Class FrmAylikPuantaj
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        ' 
        ' colPERSONEL
        ' 
        colPERSONEL.Caption = "Çalışan Adı"
        colPERSONEL.Width = 175
        colPERSONEL.Visible = True
        bandPersonel.Columns.Add(colPERSONEL)
        colPERSONEL.AppearanceHeader.BackColor = Color.FromArgb(229, 236, 244)
        colPERSONEL.AppearanceHeader.ForeColor = Color.FromArgb(38, 66, 96)
        colPERSONEL.AppearanceHeader.Options.UseBackColor = True
        colPERSONEL.AppearanceHeader.Options.UseForeColor = True
        colPERSONEL.AppearanceCell.BackColor = Color.FromArgb(239, 244, 250)
        colPERSONEL.AppearanceCell.ForeColor = Color.FromArgb(31, 41, 55)
        colPERSONEL.AppearanceCell.Options.UseBackColor = True
        colPERSONEL.AppearanceCell.Options.UseForeColor = True
        ' 
        ' colHAZIR
        ' 
        colHAZIR.Name = "colHAZIR"
        colHAZIR.FieldName = "HAZIR"
        colHAZIR.Caption = "Süre Hazır"
        colHAZIR.Width = 65
        colHAZIR.Visible = True
        bandPersonel.Columns.Add(colHAZIR)
        colHAZIR.AppearanceHeader.BackColor = Color.FromArgb(229, 236, 244)
        colHAZIR.AppearanceHeader.ForeColor = Color.FromArgb(38, 66, 96)
        colHAZIR.AppearanceHeader.Options.UseBackColor = True
        colHAZIR.AppearanceHeader.Options.UseForeColor = True
        colHAZIR.AppearanceCell.BackColor = Color.FromArgb(239, 244, 250)
        colHAZIR.AppearanceCell.ForeColor = Color.FromArgb(31, 41, 55)
        colHAZIR.AppearanceCell.Options.UseBackColor = True
        colHAZIR.AppearanceCell.Options.UseForeColor = True
        ' 
        ' colUCRETHAZIR
        ' 
        colUCRETHAZIR.Name = "colUCRETHAZIR"
        colUCRETHAZIR.FieldName = "UCRETHAZIR"
        colUCRETHAZIR.Caption = "Ücret Hazır"
        colUCRETHAZIR.Width = 65
        colUCRETHAZIR.Visible = True
        bandPersonel.Columns.Add(colUCRETHAZIR)
        colUCRETHAZIR.AppearanceHeader.BackColor = Color.FromArgb(229, 236, 244)
        colUCRETHAZIR.AppearanceHeader.ForeColor = Color.FromArgb(38, 66, 96)
        colUCRETHAZIR.AppearanceHeader.Options.UseBackColor = True
        colUCRETHAZIR.AppearanceHeader.Options.UseForeColor = True
        colUCRETHAZIR.AppearanceCell.BackColor = Color.FromArgb(239, 244, 250)
        colUCRETHAZIR.AppearanceCell.ForeColor = Color.FromArgb(31, 41, 55)
        colUCRETHAZIR.AppearanceCell.Options.UseBackColor = True
        colUCRETHAZIR.AppearanceCell.Options.UseForeColor = True
        ' 
        ' colPERID
        ' 
        colPERID.Name = "colPERID"
        colPERID.FieldName = "PERID"
        colPERID.Caption = "Personel No"
        colPERID.Width = 80
        colPERID.Visible = False
        bandPersonel.Columns.Add(colPERID)
        colPERID.AppearanceHeader.BackColor = Color.FromArgb(229, 236, 244)
        colPERID.AppearanceHeader.ForeColor = Color.FromArgb(38, 66, 96)
        colPERID.AppearanceHeader.Options.UseBackColor = True
        colPERID.AppearanceHeader.Options.UseForeColor = True
        colPERID.AppearanceCell.BackColor = Color.FromArgb(239, 244, 250)
        colPERID.AppearanceCell.ForeColor = Color.FromArgb(31, 41, 55)
        colPERID.AppearanceCell.Options.UseBackColor = True
        colPERID.AppearanceCell.Options.UseForeColor = True
        colPERID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colPERID.AppearanceCell.Options.UseTextOptions = True
        colPERID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colPERID.AppearanceHeader.Options.UseTextOptions = True
        colPERID.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colPERID.DisplayFormat.FormatString = "n0"
        colPERID.OptionsColumn.ShowInCustomizationForm = False
        ' 
        ' bandAidiyet
        ' 
        bandAidiyet.Name = "bandAidiyet"
        bandAidiyet.Caption = "Organizasyon"
        bandAidiyet.AppearanceHeader.BackColor = Color.FromArgb(221, 211, 239)
        bandAidiyet.AppearanceHeader.Options.UseBackColor = True
        bandAidiyet.AppearanceHeader.ForeColor = Color.FromArgb(76, 49, 111)
        bandAidiyet.AppearanceHeader.Options.UseForeColor = True
        bandAidiyet.AppearanceHeader.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        bandAidiyet.AppearanceHeader.Options.UseFont = True
        bandAidiyet.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        bandAidiyet.AppearanceHeader.Options.UseTextOptions = True
        ' 
        ' colFIRMA
        ' 
        colFIRMA.Name = "colFIRMA"
        colFIRMA.FieldName = "FIRMA"
        colFIRMA.Caption = "Firma"
        colFIRMA.Width = 120
        colFIRMA.Visible = True
        bandAidiyet.Columns.Add(colFIRMA)
        colFIRMA.AppearanceHeader.BackColor = Color.FromArgb(236, 231, 246)
        colFIRMA.AppearanceHeader.ForeColor = Color.FromArgb(76, 49, 111)
        colFIRMA.AppearanceHeader.Options.UseBackColor = True
        colFIRMA.AppearanceHeader.Options.UseForeColor = True
        colFIRMA.AppearanceCell.BackColor = Color.FromArgb(248, 244, 252)
        colFIRMA.AppearanceCell.ForeColor = Color.FromArgb(31, 41, 55)
        colFIRMA.AppearanceCell.Options.UseBackColor = True
        colFIRMA.AppearanceCell.Options.UseForeColor = True
        ' 
        ' colDEPARTMAN
        ' 
        colDEPARTMAN.Name = "colDEPARTMAN"
        colDEPARTMAN.FieldName = "DEPARTMAN"
        colDEPARTMAN.Caption = "Bölüm"
        colDEPARTMAN.Width = 115
        colDEPARTMAN.Visible = True
        bandAidiyet.Columns.Add(colDEPARTMAN)
        colDEPARTMAN.AppearanceHeader.BackColor = Color.FromArgb(236, 231, 246)
        colDEPARTMAN.AppearanceHeader.ForeColor = Color.FromArgb(76, 49, 111)
        colDEPARTMAN.AppearanceHeader.Options.UseBackColor = True
        colDEPARTMAN.AppearanceHeader.Options.UseForeColor = True
        colDEPARTMAN.AppearanceCell.BackColor = Color.FromArgb(248, 244, 252)
        colDEPARTMAN.AppearanceCell.ForeColor = Color.FromArgb(31, 41, 55)
        colDEPARTMAN.AppearanceCell.Options.UseBackColor = True
        colDEPARTMAN.AppearanceCell.Options.UseForeColor = True
        ' 
        ' colGRUP
        ' 
        colGRUP.Name = "colGRUP"
        colGRUP.FieldName = "GRUP"
        colGRUP.Caption = "Çalışma Grubu"
        colGRUP.Width = 145
        colGRUP.Visible = False
        bandAidiyet.Columns.Add(colGRUP)
        colGRUP.AppearanceHeader.BackColor = Color.FromArgb(236, 231, 246)
        colGRUP.AppearanceHeader.ForeColor = Color.FromArgb(76, 49, 111)
        colGRUP.AppearanceHeader.Options.UseBackColor = True
        colGRUP.AppearanceHeader.Options.UseForeColor = True
        colGRUP.AppearanceCell.BackColor = Color.FromArgb(248, 244, 252)
        colGRUP.AppearanceCell.ForeColor = Color.FromArgb(31, 41, 55)
        colGRUP.AppearanceCell.Options.UseBackColor = True
        colGRUP.AppearanceCell.Options.UseForeColor = True
        ' 
        ' colMESAIKURALI
        ' 
        colMESAIKURALI.Name = "colMESAIKURALI"
        colMESAIKURALI.FieldName = "MESAIKURALI"
        colMESAIKURALI.Caption = "Mesai Kuralı"
        colMESAIKURALI.Width = 155
        colMESAIKURALI.Visible = True
        bandAidiyet.Columns.Add(colMESAIKURALI)
        colMESAIKURALI.AppearanceHeader.BackColor = Color.FromArgb(236, 231, 246)
        colMESAIKURALI.AppearanceHeader.ForeColor = Color.FromArgb(76, 49, 111)
        colMESAIKURALI.AppearanceHeader.Options.UseBackColor = True
        colMESAIKURALI.AppearanceHeader.Options.UseForeColor = True
        colMESAIKURALI.AppearanceCell.BackColor = Color.FromArgb(248, 244, 252)
        colMESAIKURALI.AppearanceCell.ForeColor = Color.FromArgb(31, 41, 55)
        colMESAIKURALI.AppearanceCell.Options.UseBackColor = True
        colMESAIKURALI.AppearanceCell.Options.UseForeColor = True
        ' 
        ' colMESAIODE
        ' 
        colMESAIODE.Name = "colMESAIODE"
        colMESAIODE.FieldName = "MESAIODE"
        colMESAIODE.Caption = "Mesai Ödenir"
        colMESAIODE.Width = 85
        colMESAIODE.Visible = False
        bandAidiyet.Columns.Add(colMESAIODE)
        colMESAIODE.AppearanceHeader.BackColor = Color.FromArgb(236, 231, 246)
        colMESAIODE.AppearanceHeader.ForeColor = Color.FromArgb(76, 49, 111)
        colMESAIODE.AppearanceHeader.Options.UseBackColor = True
        colMESAIODE.AppearanceHeader.Options.UseForeColor = True
        colMESAIODE.AppearanceCell.BackColor = Color.FromArgb(248, 244, 252)
        colMESAIODE.AppearanceCell.ForeColor = Color.FromArgb(31, 41, 55)
        colMESAIODE.AppearanceCell.Options.UseBackColor = True
        colMESAIODE.AppearanceCell.Options.UseForeColor = True
        ' 
        ' colISYERI
        ' 
        colISYERI.Name = "colISYERI"
        colISYERI.FieldName = "ISYERI"
        colISYERI.Caption = "İşyeri Kodu"
        colISYERI.Width = 80
        colISYERI.Visible = False
        bandAidiyet.Columns.Add(colISYERI)
        colISYERI.AppearanceHeader.BackColor = Color.FromArgb(236, 231, 246)
        colISYERI.AppearanceHeader.ForeColor = Color.FromArgb(76, 49, 111)
        colISYERI.AppearanceHeader.Options.UseBackColor = True
        colISYERI.AppearanceHeader.Options.UseForeColor = True
        colISYERI.AppearanceCell.BackColor = Color.FromArgb(248, 244, 252)
        colISYERI.AppearanceCell.ForeColor = Color.FromArgb(31, 41, 55)
        colISYERI.AppearanceCell.Options.UseBackColor = True
        colISYERI.AppearanceCell.Options.UseForeColor = True
        colISYERI.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colISYERI.AppearanceCell.Options.UseTextOptions = True
        colISYERI.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colISYERI.AppearanceHeader.Options.UseTextOptions = True
        colISYERI.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colISYERI.DisplayFormat.FormatString = "n0"
        ' 
        ' bandHak
        ' 
        bandHak.Name = "bandHak"
        bandHak.Caption = "Normal Hakediş"
        bandHak.AppearanceHeader.BackColor = Color.FromArgb(191, 226, 203)
        bandHak.AppearanceHeader.Options.UseBackColor = True
        bandHak.AppearanceHeader.ForeColor = Color.FromArgb(31, 87, 57)
        bandHak.AppearanceHeader.Options.UseForeColor = True
        bandHak.AppearanceHeader.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        bandHak.AppearanceHeader.Options.UseFont = True
        bandHak.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        bandHak.AppearanceHeader.Options.UseTextOptions = True
        ' 
        ' colSAATUCRET
        ' 
        colSAATUCRET.Name = "colSAATUCRET"
        colSAATUCRET.FieldName = "SAATUCRET"
        colSAATUCRET.Caption = "Saat Ücreti"
        colSAATUCRET.Width = 100
        colSAATUCRET.Visible = True
        bandHak.Columns.Add(colSAATUCRET)
        colSAATUCRET.AppearanceHeader.BackColor = Color.FromArgb(220, 239, 226)
        colSAATUCRET.AppearanceHeader.ForeColor = Color.FromArgb(31, 87, 57)
        colSAATUCRET.AppearanceHeader.Options.UseBackColor = True
        colSAATUCRET.AppearanceHeader.Options.UseForeColor = True
        colSAATUCRET.AppearanceCell.BackColor = Color.FromArgb(239, 250, 243)
        colSAATUCRET.AppearanceCell.ForeColor = Color.FromArgb(31, 41, 55)
        colSAATUCRET.AppearanceCell.Options.UseBackColor = True
        colSAATUCRET.AppearanceCell.Options.UseForeColor = True
        colSAATUCRET.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSAATUCRET.AppearanceCell.Options.UseTextOptions = True
        colSAATUCRET.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSAATUCRET.AppearanceHeader.Options.UseTextOptions = True
        colSAATUCRET.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colSAATUCRET.DisplayFormat.FormatString = "n4"
        ' 
        ' colHAKEDISSAAT
        ' 
        colHAKEDISSAAT.Name = "colHAKEDISSAAT"
        colHAKEDISSAAT.FieldName = "HAKEDISSAAT"
        colHAKEDISSAAT.Caption = "Taban Saat"
        colHAKEDISSAAT.Width = 90
        colHAKEDISSAAT.Visible = True
        bandHak.Columns.Add(colHAKEDISSAAT)
        colHAKEDISSAAT.AppearanceHeader.BackColor = Color.FromArgb(220, 239, 226)
        colHAKEDISSAAT.AppearanceHeader.ForeColor = Color.FromArgb(31, 87, 57)
        colHAKEDISSAAT.AppearanceHeader.Options.UseBackColor = True
        colHAKEDISSAAT.AppearanceHeader.Options.UseForeColor = True
        colHAKEDISSAAT.AppearanceCell.BackColor = Color.FromArgb(239, 250, 243)
        colHAKEDISSAAT.AppearanceCell.ForeColor = Color.FromArgb(31, 41, 55)
        colHAKEDISSAAT.AppearanceCell.Options.UseBackColor = True
        colHAKEDISSAAT.AppearanceCell.Options.UseForeColor = True
        colHAKEDISSAAT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colHAKEDISSAAT.AppearanceCell.Options.UseTextOptions = True
        colHAKEDISSAAT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colHAKEDISSAAT.AppearanceHeader.Options.UseTextOptions = True
        colHAKEDISSAAT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colHAKEDISSAAT.DisplayFormat.FormatString = "n2"
        colHAKEDISSAAT.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "HAKEDISSAAT", "{0:n2}")})
        ' 
        ' colHAKEDISGUN
        ' 
        colHAKEDISGUN.Name = "colHAKEDISGUN"
        colHAKEDISGUN.FieldName = "HAKEDISGUN"
        colHAKEDISGUN.Caption = "Taban Gün"
        colHAKEDISGUN.Width = 85
        colHAKEDISGUN.Visible = False
        bandHak.Columns.Add(colHAKEDISGUN)
        colHAKEDISGUN.AppearanceHeader.BackColor = Color.FromArgb(220, 239, 226)
        colHAKEDISGUN.AppearanceHeader.ForeColor = Color.FromArgb(31, 87, 57)
        colHAKEDISGUN.AppearanceHeader.Options.UseBackColor = True
        colHAKEDISGUN.AppearanceHeader.Options.UseForeColor = True
        colHAKEDISGUN.AppearanceCell.BackColor = Color.FromArgb(239, 250, 243)
        colHAKEDISGUN.AppearanceCell.ForeColor = Color.FromArgb(31, 41, 55)
        colHAKEDISGUN.AppearanceCell.Options.UseBackColor = True
        colHAKEDISGUN.AppearanceCell.Options.UseForeColor = True
        colHAKEDISGUN.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colHAKEDISGUN.AppearanceCell.Options.UseTextOptions = True
        colHAKEDISGUN.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colHAKEDISGUN.AppearanceHeader.Options.UseTextOptions = True
        colHAKEDISGUN.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colHAKEDISGUN.DisplayFormat.FormatString = "n2"
        ' 
        ' colODENENGUN
        ' 
        colODENENGUN.Name = "colODENENGUN"
        colODENENGUN.FieldName = "ODENENGUN"
        colODENENGUN.Caption = "Ücret Günü"
        colODENENGUN.Width = 85
        colODENENGUN.Visible = True
        bandHak.Columns.Add(colODENENGUN)
        colODENENGUN.AppearanceHeader.BackColor = Color.FromArgb(220, 239, 226)
        colODENENGUN.AppearanceHeader.ForeColor = Color.FromArgb(31, 87, 57)
        colODENENGUN.AppearanceHeader.Options.UseBackColor = True
        colODENENGUN.AppearanceHeader.Options.UseForeColor = True
        colODENENGUN.AppearanceCell.BackColor = Color.FromArgb(239, 250, 243)
        colODENENGUN.AppearanceCell.ForeColor = Color.FromArgb(31, 41, 55)
        colODENENGUN.AppearanceCell.Options.UseBackColor = True
        colODENENGUN.AppearanceCell.Options.UseForeColor = True
        colODENENGUN.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colODENENGUN.AppearanceCell.Options.UseTextOptions = True
        colODENENGUN.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colODENENGUN.AppearanceHeader.Options.UseTextOptions = True
        colODENENGUN.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colODENENGUN.DisplayFormat.FormatString = "n2"
        colODENENGUN.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ODENENGUN", "{0:n2}")})
        ' 
        ' colPRIMGUN
        ' 
        colPRIMGUN.Name = "colPRIMGUN"
        colPRIMGUN.FieldName = "PRIMGUN"
        colPRIMGUN.Caption = "Prim Günü"
        colPRIMGUN.Width = 80
        colPRIMGUN.Visible = True
        bandHak.Columns.Add(colPRIMGUN)
        colPRIMGUN.AppearanceHeader.BackColor = Color.FromArgb(220, 239, 226)
        colPRIMGUN.AppearanceHeader.ForeColor = Color.FromArgb(31, 87, 57)
        colPRIMGUN.AppearanceHeader.Options.UseBackColor = True
        colPRIMGUN.AppearanceHeader.Options.UseForeColor = True
        colPRIMGUN.AppearanceCell.BackColor = Color.FromArgb(239, 250, 243)
        colPRIMGUN.AppearanceCell.ForeColor = Color.FromArgb(31, 41, 55)
        colPRIMGUN.AppearanceCell.Options.UseBackColor = True
        colPRIMGUN.AppearanceCell.Options.UseForeColor = True
        colPRIMGUN.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colPRIMGUN.AppearanceCell.Options.UseTextOptions = True
        colPRIMGUN.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colPRIMGUN.AppearanceHeader.Options.UseTextOptions = True
        colPRIMGUN.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colPRIMGUN.DisplayFormat.FormatString = "n0"
        colPRIMGUN.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PRIMGUN", "{0:n0}")})
        ' 
        ' colPRIMTABANGUN
        ' 
        colPRIMTABANGUN.Name = "colPRIMTABANGUN"
        colPRIMTABANGUN.FieldName = "PRIMTABANGUN"
        colPRIMTABANGUN.Caption = "Prim Taban Günü"
        colPRIMTABANGUN.Width = 90
        colPRIMTABANGUN.Visible = False
        bandHak.Columns.Add(colPRIMTABANGUN)
        colPRIMTABANGUN.AppearanceHeader.BackColor = Color.FromArgb(220, 239, 226)
        colPRIMTABANGUN.AppearanceHeader.ForeColor = Color.FromArgb(31, 87, 57)
        colPRIMTABANGUN.AppearanceHeader.Options.UseBackColor = True
        colPRIMTABANGUN.AppearanceHeader.Options.UseForeColor = True
        colPRIMTABANGUN.AppearanceCell.BackColor = Color.FromArgb(239, 250, 243)
        colPRIMTABANGUN.AppearanceCell.ForeColor = Color.FromArgb(31, 41, 55)
        colPRIMTABANGUN.AppearanceCell.Options.UseBackColor = True
        colPRIMTABANGUN.AppearanceCell.Options.UseForeColor = True
        colPRIMTABANGUN.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colPRIMTABANGUN.AppearanceCell.Options.UseTextOptions = True
        colPRIMTABANGUN.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colPRIMTABANGUN.AppearanceHeader.Options.UseTextOptions = True
        colPRIMTABANGUN.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colPRIMTABANGUN.DisplayFormat.FormatString = "n0"
        ' 
        ' colHAKEDISSURE
        ' 
        colHAKEDISSURE.Name = "colHAKEDISSURE"
        colHAKEDISSURE.FieldName = "HAKEDISSURE"
        colHAKEDISSURE.Caption = "Taban SS:dd"
        colHAKEDISSURE.Width = 95
        colHAKEDISSURE.Visible = False
        bandHak.Columns.Add(colHAKEDISSURE)
        colHAKEDISSURE.AppearanceHeader.BackColor = Color.FromArgb(220, 239, 226)
        colHAKEDISSURE.AppearanceHeader.ForeColor = Color.FromArgb(31, 87, 57)
        colHAKEDISSURE.AppearanceHeader.Options.UseBackColor = True
        colHAKEDISSURE.AppearanceHeader.Options.UseForeColor = True
        colHAKEDISSURE.AppearanceCell.BackColor = Color.FromArgb(239, 250, 243)
        colHAKEDISSURE.AppearanceCell.ForeColor = Color.FromArgb(31, 41, 55)
        colHAKEDISSURE.AppearanceCell.Options.UseBackColor = True
        colHAKEDISSURE.AppearanceCell.Options.UseForeColor = True
        colHAKEDISSURE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colHAKEDISSURE.AppearanceCell.Options.UseTextOptions = True
        colHAKEDISSURE.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colHAKEDISSURE.AppearanceHeader.Options.UseTextOptions = True
        colHAKEDISSURE.FieldNameSortGroup = "HAKEDISDK"
        colHAKEDISSURE.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "HAKEDISSURE", "{0}")})
        ' 
        ' colHAKEDISDK
        ' 
        colHAKEDISDK.Name = "colHAKEDISDK"
        colHAKEDISDK.FieldName = "HAKEDISDK"
        colHAKEDISDK.Caption = "HAKEDIS Dakika"
        colHAKEDISDK.Width = 95
        colHAKEDISDK.Visible = False
        bandHak.Columns.Add(colHAKEDISDK)
        colHAKEDISDK.AppearanceHeader.BackColor = Color.FromArgb(220, 239, 226)
        colHAKEDISDK.AppearanceHeader.ForeColor = Color.FromArgb(31, 87, 57)
        colHAKEDISDK.AppearanceHeader.Options.UseBackColor = True
        colHAKEDISDK.AppearanceHeader.Options.UseForeColor = True
        colHAKEDISDK.AppearanceCell.BackColor = Color.FromArgb(239, 250, 243)
        colHAKEDISDK.AppearanceCell.ForeColor = Color.FromArgb(31, 41, 55)
        colHAKEDISDK.AppearanceCell.Options.UseBackColor = True
        colHAKEDISDK.AppearanceCell.Options.UseForeColor = True
        colHAKEDISDK.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colHAKEDISDK.AppearanceCell.Options.UseTextOptions = True
        colHAKEDISDK.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colHAKEDISDK.AppearanceHeader.Options.UseTextOptions = True
        colHAKEDISDK.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colHAKEDISDK.DisplayFormat.FormatString = "n0"
        ' 
        ' bandGun
        ' 
        bandGun.Name = "bandGun"
        bandGun.Caption = "Eksik Gün / İzin Detayı"
        bandGun.AppearanceHeader.BackColor = Color.FromArgb(250, 216, 181)
        bandGun.AppearanceHeader.Options.UseBackColor = True
        bandGun.AppearanceHeader.ForeColor = Color.FromArgb(124, 73, 26)
        bandGun.AppearanceHeader.Options.UseForeColor = True
        bandGun.AppearanceHeader.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        bandGun.AppearanceHeader.Options.UseFont = True
        bandGun.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        bandGun.AppearanceHeader.Options.UseTextOptions = True
        ' 
        ' colRAPORLUGUN
        ' 
        colRAPORLUGUN.Name = "colRAPORLUGUN"
        colRAPORLUGUN.FieldName = "RAPORLUGUN"
        colRAPORLUGUN.Caption = "Rapor Günü"
        colRAPORLUGUN.Width = 85
        colRAPORLUGUN.Visible = True
        bandGun.Columns.Add(colRAPORLUGUN)
        colRAPORLUGUN.AppearanceHeader.BackColor = Color.FromArgb(252, 234, 214)
        colRAPORLUGUN.AppearanceHeader.ForeColor = Color.FromArgb(124, 73, 26)
        colRAPORLUGUN.AppearanceHeader.Options.UseBackColor = True
        colRAPORLUGUN.AppearanceHeader.Options.UseForeColor = True
        colRAPORLUGUN.AppearanceCell.BackColor = Color.FromArgb(255, 248, 238)
        colRAPORLUGUN.AppearanceCell.ForeColor = Color.FromArgb(31, 41, 55)
        colRAPORLUGUN.AppearanceCell.Options.UseBackColor = True
        colRAPORLUGUN.AppearanceCell.Options.UseForeColor = True
        colRAPORLUGUN.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colRAPORLUGUN.AppearanceCell.Options.UseTextOptions = True
        colRAPORLUGUN.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colRAPORLUGUN.AppearanceHeader.Options.UseTextOptions = True
        colRAPORLUGUN.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colRAPORLUGUN.DisplayFormat.FormatString = "n0"
        colRAPORLUGUN.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "RAPORLUGUN", "{0:n0}")})
        ' 
        ' colIZINLIGUN
        ' 
        colIZINLIGUN.Name = "colIZINLIGUN"
        colIZINLIGUN.FieldName = "IZINLIGUN"
        colIZINLIGUN.Caption = "İzin Günü"
        colIZINLIGUN.Width = 85
        colIZINLIGUN.Visible = True
        bandGun.Columns.Add(colIZINLIGUN)
        colIZINLIGUN.AppearanceHeader.BackColor = Color.FromArgb(252, 234, 214)
        colIZINLIGUN.AppearanceHeader.ForeColor = Color.FromArgb(124, 73, 26)
        colIZINLIGUN.AppearanceHeader.Options.UseBackColor = True
        colIZINLIGUN.AppearanceHeader.Options.UseForeColor = True
        colIZINLIGUN.AppearanceCell.BackColor = Color.FromArgb(255, 248, 238)
        colIZINLIGUN.AppearanceCell.ForeColor = Color.FromArgb(31, 41, 55)
        colIZINLIGUN.AppearanceCell.Options.UseBackColor = True
        colIZINLIGUN.AppearanceCell.Options.UseForeColor = True
        colIZINLIGUN.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colIZINLIGUN.AppearanceCell.Options.UseTextOptions = True
        colIZINLIGUN.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colIZINLIGUN.AppearanceHeader.Options.UseTextOptions = True
        colIZINLIGUN.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colIZINLIGUN.DisplayFormat.FormatString = "n0"
        colIZINLIGUN.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "IZINLIGUN", "{0:n0}")})
        ' 
        ' colKAPSAMGUN
        ' 
        colKAPSAMGUN.Name = "colKAPSAMGUN"
        colKAPSAMGUN.FieldName = "KAPSAMGUN"
        colKAPSAMGUN.Caption = "Dönemdeki Gün"
        colKAPSAMGUN.Width = 90
        colKAPSAMGUN.Visible = False
        bandGun.Columns.Add(colKAPSAMGUN)
        colKAPSAMGUN.AppearanceHeader.BackColor = Color.FromArgb(252, 234, 214)
        colKAPSAMGUN.AppearanceHeader.ForeColor = Color.FromArgb(124, 73, 26)
        colKAPSAMGUN.AppearanceHeader.Options.UseBackColor = True
        colKAPSAMGUN.AppearanceHeader.Options.UseForeColor = True
        colKAPSAMGUN.AppearanceCell.BackColor = Color.FromArgb(255, 248, 238)
        colKAPSAMGUN.AppearanceCell.ForeColor = Color.FromArgb(31, 41, 55)
        colKAPSAMGUN.AppearanceCell.Options.UseBackColor = True
        colKAPSAMGUN.AppearanceCell.Options.UseForeColor = True
        colKAPSAMGUN.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colKAPSAMGUN.AppearanceCell.Options.UseTextOptions = True
        colKAPSAMGUN.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colKAPSAMGUN.AppearanceHeader.Options.UseTextOptions = True
        colKAPSAMGUN.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colKAPSAMGUN.DisplayFormat.FormatString = "n0"
        ' 
        ' colGECERLIGUN
        ' 
        colGECERLIGUN.Name = "colGECERLIGUN"
        colGECERLIGUN.FieldName = "GECERLIGUN"
        colGECERLIGUN.Caption = "Geçerli Hesap Günü"
        colGECERLIGUN.Width = 90
        colGECERLIGUN.Visible = False
        bandGun.Columns.Add(colGECERLIGUN)
        colGECERLIGUN.AppearanceHeader.BackColor = Color.FromArgb(252, 234, 214)
        colGECERLIGUN.AppearanceHeader.ForeColor = Color.FromArgb(124, 73, 26)
        colGECERLIGUN.AppearanceHeader.Options.UseBackColor = True
        colGECERLIGUN.AppearanceHeader.Options.UseForeColor = True
        colGECERLIGUN.AppearanceCell.BackColor = Color.FromArgb(255, 248, 238)
        colGECERLIGUN.AppearanceCell.ForeColor = Color.FromArgb(31, 41, 55)
        colGECERLIGUN.AppearanceCell.Options.UseBackColor = True
        colGECERLIGUN.AppearanceCell.Options.UseForeColor = True
        colGECERLIGUN.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colGECERLIGUN.AppearanceCell.Options.UseTextOptions = True
        colGECERLIGUN.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colGECERLIGUN.AppearanceHeader.Options.UseTextOptions = True
        colGECERLIGUN.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colGECERLIGUN.DisplayFormat.FormatString = "n0"
        ' 
        ' bandFiili
        ' 
        bandFiili.Name = "bandFiili"
        bandFiili.Caption = "Fiilî Çalışma"
        bandFiili.AppearanceHeader.BackColor = Color.FromArgb(184, 223, 236)
        bandFiili.AppearanceHeader.Options.UseBackColor = True
        bandFiili.AppearanceHeader.ForeColor = Color.FromArgb(30, 85, 105)
        bandFiili.AppearanceHeader.Options.UseForeColor = True
        bandFiili.AppearanceHeader.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        bandFiili.AppearanceHeader.Options.UseFont = True
        bandFiili.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        bandFiili.AppearanceHeader.Options.UseTextOptions = True
        ' 
        ' colFIILIGUN
        ' 
        colFIILIGUN.Name = "colFIILIGUN"
        colFIILIGUN.FieldName = "FIILIGUN"
        colFIILIGUN.Caption = "Çalışılan Gün"
        colFIILIGUN.Width = 85
        colFIILIGUN.Visible = True
        bandFiili.Columns.Add(colFIILIGUN)
        colFIILIGUN.AppearanceHeader.BackColor = Color.FromArgb(216, 237, 245)
        colFIILIGUN.AppearanceHeader.ForeColor = Color.FromArgb(30, 85, 105)
        colFIILIGUN.AppearanceHeader.Options.UseBackColor = True
        colFIILIGUN.AppearanceHeader.Options.UseForeColor = True
        colFIILIGUN.AppearanceCell.BackColor = Color.FromArgb(237, 248, 252)
    End Sub
End Class

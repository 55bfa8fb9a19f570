Partial Class FrmAylikPuantaj
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        CType(colFIILIGUN, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.ForeColor = Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        CType(colFIILIGUN, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(colFIILIGUN, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(colFIILIGUN, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colFIILIGUN, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(colFIILIGUN, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colFIILIGUN, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseTextOptions = True
        CType(colFIILIGUN, DevExpress.XtraGrid.Columns.GridColumn).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(colFIILIGUN, DevExpress.XtraGrid.Columns.GridColumn).DisplayFormat.FormatString = "n0"
        CType(colFIILIGUN, DevExpress.XtraGrid.Columns.GridColumn).Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "FIILIGUN", "{0:n0}")})
        '
        'colFIILINORMALSURE
        '
        colFIILINORMALSURE.Name = "colFIILINORMALSURE"
        colFIILINORMALSURE.FieldName = "FIILINORMALSURE"
        colFIILINORMALSURE.Caption = "Normal SS:dd"
        colFIILINORMALSURE.Width = 95
        colFIILINORMALSURE.Visible = True
        bandFiili.Columns.Add(colFIILINORMALSURE)
        CType(colFIILINORMALSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.BackColor = Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(245, Byte), Integer))
        CType(colFIILINORMALSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.ForeColor = Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(105, Byte), Integer))
        CType(colFIILINORMALSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseBackColor = True
        CType(colFIILINORMALSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseForeColor = True
        CType(colFIILINORMALSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.BackColor = Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(252, Byte), Integer))
        CType(colFIILINORMALSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.ForeColor = Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        CType(colFIILINORMALSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(colFIILINORMALSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(colFIILINORMALSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colFIILINORMALSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(colFIILINORMALSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colFIILINORMALSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseTextOptions = True
        CType(colFIILINORMALSURE, DevExpress.XtraGrid.Columns.GridColumn).FieldNameSortGroup = "FIILINORMALDK"
        CType(colFIILINORMALSURE, DevExpress.XtraGrid.Columns.GridColumn).Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "FIILINORMALSURE", "{0}")})
        '
        'colFIILITOPLAMSAAT
        '
        colFIILITOPLAMSAAT.Name = "colFIILITOPLAMSAAT"
        colFIILITOPLAMSAAT.FieldName = "FIILITOPLAMSAAT"
        colFIILITOPLAMSAAT.Caption = "Toplam Saat"
        colFIILITOPLAMSAAT.Width = 95
        colFIILITOPLAMSAAT.Visible = True
        bandFiili.Columns.Add(colFIILITOPLAMSAAT)
        CType(colFIILITOPLAMSAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.BackColor = Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(245, Byte), Integer))
        CType(colFIILITOPLAMSAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.ForeColor = Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(105, Byte), Integer))
        CType(colFIILITOPLAMSAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseBackColor = True
        CType(colFIILITOPLAMSAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseForeColor = True
        CType(colFIILITOPLAMSAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.BackColor = Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(252, Byte), Integer))
        CType(colFIILITOPLAMSAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.ForeColor = Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        CType(colFIILITOPLAMSAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(colFIILITOPLAMSAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(colFIILITOPLAMSAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colFIILITOPLAMSAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(colFIILITOPLAMSAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colFIILITOPLAMSAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseTextOptions = True
        CType(colFIILITOPLAMSAAT, DevExpress.XtraGrid.Columns.GridColumn).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(colFIILITOPLAMSAAT, DevExpress.XtraGrid.Columns.GridColumn).DisplayFormat.FormatString = "n2"
        CType(colFIILITOPLAMSAAT, DevExpress.XtraGrid.Columns.GridColumn).Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "FIILITOPLAMSAAT", "{0:n2}")})
        '
        'colFIILITOPLAMSURE
        '
        colFIILITOPLAMSURE.Name = "colFIILITOPLAMSURE"
        colFIILITOPLAMSURE.FieldName = "FIILITOPLAMSURE"
        colFIILITOPLAMSURE.Caption = "Toplam SS:dd"
        colFIILITOPLAMSURE.Width = 95
        colFIILITOPLAMSURE.Visible = False
        bandFiili.Columns.Add(colFIILITOPLAMSURE)
        CType(colFIILITOPLAMSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.BackColor = Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(245, Byte), Integer))
        CType(colFIILITOPLAMSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.ForeColor = Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(105, Byte), Integer))
        CType(colFIILITOPLAMSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseBackColor = True
        CType(colFIILITOPLAMSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseForeColor = True
        CType(colFIILITOPLAMSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.BackColor = Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(252, Byte), Integer))
        CType(colFIILITOPLAMSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.ForeColor = Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        CType(colFIILITOPLAMSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(colFIILITOPLAMSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(colFIILITOPLAMSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colFIILITOPLAMSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(colFIILITOPLAMSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colFIILITOPLAMSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseTextOptions = True
        CType(colFIILITOPLAMSURE, DevExpress.XtraGrid.Columns.GridColumn).FieldNameSortGroup = "FIILITOPLAMDK"
        CType(colFIILITOPLAMSURE, DevExpress.XtraGrid.Columns.GridColumn).Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "FIILITOPLAMSURE", "{0}")})
        '
        'colFIILINORMALDK
        '
        colFIILINORMALDK.Name = "colFIILINORMALDK"
        colFIILINORMALDK.FieldName = "FIILINORMALDK"
        colFIILINORMALDK.Caption = "FIILINORMAL Dakika"
        colFIILINORMALDK.Width = 95
        colFIILINORMALDK.Visible = False
        bandFiili.Columns.Add(colFIILINORMALDK)
        CType(colFIILINORMALDK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.BackColor = Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(245, Byte), Integer))
        CType(colFIILINORMALDK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.ForeColor = Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(105, Byte), Integer))
        CType(colFIILINORMALDK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseBackColor = True
        CType(colFIILINORMALDK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseForeColor = True
        CType(colFIILINORMALDK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.BackColor = Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(252, Byte), Integer))
        CType(colFIILINORMALDK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.ForeColor = Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        CType(colFIILINORMALDK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(colFIILINORMALDK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(colFIILINORMALDK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colFIILINORMALDK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(colFIILINORMALDK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colFIILINORMALDK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseTextOptions = True
        CType(colFIILINORMALDK, DevExpress.XtraGrid.Columns.GridColumn).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(colFIILINORMALDK, DevExpress.XtraGrid.Columns.GridColumn).DisplayFormat.FormatString = "n0"
        '
        'colFIILINORMALSAAT
        '
        colFIILINORMALSAAT.Name = "colFIILINORMALSAAT"
        colFIILINORMALSAAT.FieldName = "FIILINORMALSAAT"
        colFIILINORMALSAAT.Caption = "FIILINORMAL Saat (Ondalık)"
        colFIILINORMALSAAT.Width = 95
        colFIILINORMALSAAT.Visible = False
        bandFiili.Columns.Add(colFIILINORMALSAAT)
        CType(colFIILINORMALSAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.BackColor = Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(245, Byte), Integer))
        CType(colFIILINORMALSAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.ForeColor = Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(105, Byte), Integer))
        CType(colFIILINORMALSAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseBackColor = True
        CType(colFIILINORMALSAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseForeColor = True
        CType(colFIILINORMALSAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.BackColor = Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(252, Byte), Integer))
        CType(colFIILINORMALSAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.ForeColor = Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        CType(colFIILINORMALSAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(colFIILINORMALSAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(colFIILINORMALSAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colFIILINORMALSAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(colFIILINORMALSAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colFIILINORMALSAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseTextOptions = True
        CType(colFIILINORMALSAAT, DevExpress.XtraGrid.Columns.GridColumn).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(colFIILINORMALSAAT, DevExpress.XtraGrid.Columns.GridColumn).DisplayFormat.FormatString = "n2"
        '
        'colFIILITOPLAMDK
        '
        colFIILITOPLAMDK.Name = "colFIILITOPLAMDK"
        colFIILITOPLAMDK.FieldName = "FIILITOPLAMDK"
        colFIILITOPLAMDK.Caption = "FIILITOPLAM Dakika"
        colFIILITOPLAMDK.Width = 95
        colFIILITOPLAMDK.Visible = False
        bandFiili.Columns.Add(colFIILITOPLAMDK)
        CType(colFIILITOPLAMDK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.BackColor = Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(245, Byte), Integer))
        CType(colFIILITOPLAMDK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.ForeColor = Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(105, Byte), Integer))
        CType(colFIILITOPLAMDK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseBackColor = True
        CType(colFIILITOPLAMDK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseForeColor = True
        CType(colFIILITOPLAMDK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.BackColor = Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(252, Byte), Integer))
        CType(colFIILITOPLAMDK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.ForeColor = Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        CType(colFIILITOPLAMDK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(colFIILITOPLAMDK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(colFIILITOPLAMDK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colFIILITOPLAMDK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(colFIILITOPLAMDK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colFIILITOPLAMDK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseTextOptions = True
        CType(colFIILITOPLAMDK, DevExpress.XtraGrid.Columns.GridColumn).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(colFIILITOPLAMDK, DevExpress.XtraGrid.Columns.GridColumn).DisplayFormat.FormatString = "n0"
        '
        'bandFM50
        '
        bandFM50.Name = "bandFM50"
        bandFM50.Caption = "Fiilî Mesai"
        CType(bandFM50, DevExpress.XtraGrid.Views.BandedGrid.GridBand).AppearanceHeader.BackColor = Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(158, Byte), Integer))
        CType(bandFM50, DevExpress.XtraGrid.Views.BandedGrid.GridBand).AppearanceHeader.Options.UseBackColor = True
        CType(bandFM50, DevExpress.XtraGrid.Views.BandedGrid.GridBand).AppearanceHeader.ForeColor = Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(14, Byte), Integer))
        CType(bandFM50, DevExpress.XtraGrid.Views.BandedGrid.GridBand).AppearanceHeader.Options.UseForeColor = True
        CType(bandFM50, DevExpress.XtraGrid.Views.BandedGrid.GridBand).AppearanceHeader.Font = New Font("Tahoma", 8.25!, FontStyle.Bold)
        CType(bandFM50, DevExpress.XtraGrid.Views.BandedGrid.GridBand).AppearanceHeader.Options.UseFont = True
        CType(bandFM50, DevExpress.XtraGrid.Views.BandedGrid.GridBand).AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(bandFM50, DevExpress.XtraGrid.Views.BandedGrid.GridBand).AppearanceHeader.Options.UseTextOptions = True
        '
        'colFM50SURE
        '
        colFM50SURE.Name = "colFM50SURE"
        colFM50SURE.FieldName = "FM50SURE"
        colFM50SURE.Caption = "%50 SS:dd"
        colFM50SURE.Width = 90
        colFM50SURE.Visible = True
        bandFM50.Columns.Add(colFM50SURE)
        CType(colFM50SURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.BackColor = Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(202, Byte), Integer))
        CType(colFM50SURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.ForeColor = Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(14, Byte), Integer))
        CType(colFM50SURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseBackColor = True
        CType(colFM50SURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseForeColor = True
        CType(colFM50SURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(231, Byte), Integer))
        CType(colFM50SURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.ForeColor = Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        CType(colFM50SURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(colFM50SURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(colFM50SURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colFM50SURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(colFM50SURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colFM50SURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseTextOptions = True
        CType(colFM50SURE, DevExpress.XtraGrid.Columns.GridColumn).FieldNameSortGroup = "FM50DK"
        CType(colFM50SURE, DevExpress.XtraGrid.Columns.GridColumn).Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "FM50SURE", "{0}")})
        '
        'colFM100SURE
        '
        colFM100SURE.Name = "colFM100SURE"
        colFM100SURE.FieldName = "FM100SURE"
        colFM100SURE.Caption = "%100 / Pazar"
        colFM100SURE.Width = 105
        colFM100SURE.Visible = True
        bandFM50.Columns.Add(colFM100SURE)
        CType(colFM100SURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.BackColor = Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(202, Byte), Integer))
        CType(colFM100SURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.ForeColor = Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(14, Byte), Integer))
        CType(colFM100SURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseBackColor = True
        CType(colFM100SURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseForeColor = True
        CType(colFM100SURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(231, Byte), Integer))
        CType(colFM100SURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.ForeColor = Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        CType(colFM100SURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(colFM100SURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(colFM100SURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colFM100SURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(colFM100SURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colFM100SURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseTextOptions = True
        CType(colFM100SURE, DevExpress.XtraGrid.Columns.GridColumn).FieldNameSortGroup = "FM100DK"
        CType(colFM100SURE, DevExpress.XtraGrid.Columns.GridColumn).Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "FM100SURE", "{0}")})
        '
        'colFM50SAAT
        '
        colFM50SAAT.Name = "colFM50SAAT"
        colFM50SAAT.FieldName = "FM50SAAT"
        colFM50SAAT.Caption = "%50 Saat"
        colFM50SAAT.Width = 90
        colFM50SAAT.Visible = False
        bandFM50.Columns.Add(colFM50SAAT)
        CType(colFM50SAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.BackColor = Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(202, Byte), Integer))
        CType(colFM50SAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.ForeColor = Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(14, Byte), Integer))
        CType(colFM50SAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseBackColor = True
        CType(colFM50SAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseForeColor = True
        CType(colFM50SAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(231, Byte), Integer))
        CType(colFM50SAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.ForeColor = Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        CType(colFM50SAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(colFM50SAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(colFM50SAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colFM50SAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(colFM50SAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colFM50SAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseTextOptions = True
        CType(colFM50SAAT, DevExpress.XtraGrid.Columns.GridColumn).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(colFM50SAAT, DevExpress.XtraGrid.Columns.GridColumn).DisplayFormat.FormatString = "n2"
        '
        'colFM100SAAT
        '
        colFM100SAAT.Name = "colFM100SAAT"
        colFM100SAAT.FieldName = "FM100SAAT"
        colFM100SAAT.Caption = "%100 Saat"
        colFM100SAAT.Width = 90
        colFM100SAAT.Visible = False
        bandFM50.Columns.Add(colFM100SAAT)
        CType(colFM100SAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.BackColor = Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(202, Byte), Integer))
        CType(colFM100SAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.ForeColor = Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(14, Byte), Integer))
        CType(colFM100SAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseBackColor = True
        CType(colFM100SAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseForeColor = True
        CType(colFM100SAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(231, Byte), Integer))
        CType(colFM100SAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.ForeColor = Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        CType(colFM100SAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(colFM100SAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(colFM100SAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colFM100SAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(colFM100SAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colFM100SAAT, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseTextOptions = True
        CType(colFM100SAAT, DevExpress.XtraGrid.Columns.GridColumn).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(colFM100SAAT, DevExpress.XtraGrid.Columns.GridColumn).DisplayFormat.FormatString = "n2"
        '
        'colFM50DK
        '
        colFM50DK.Name = "colFM50DK"
        colFM50DK.FieldName = "FM50DK"
        colFM50DK.Caption = "FM50 Dakika"
        colFM50DK.Width = 95
        colFM50DK.Visible = False
        bandFM50.Columns.Add(colFM50DK)
        CType(colFM50DK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.BackColor = Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(202, Byte), Integer))
        CType(colFM50DK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.ForeColor = Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(14, Byte), Integer))
        CType(colFM50DK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseBackColor = True
        CType(colFM50DK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseForeColor = True
        CType(colFM50DK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(231, Byte), Integer))
        CType(colFM50DK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.ForeColor = Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        CType(colFM50DK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(colFM50DK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(colFM50DK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colFM50DK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(colFM50DK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colFM50DK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseTextOptions = True
        CType(colFM50DK, DevExpress.XtraGrid.Columns.GridColumn).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(colFM50DK, DevExpress.XtraGrid.Columns.GridColumn).DisplayFormat.FormatString = "n0"
        '
        'colFM100DK
        '
        colFM100DK.Name = "colFM100DK"
        colFM100DK.FieldName = "FM100DK"
        colFM100DK.Caption = "FM100 Dakika"
        colFM100DK.Width = 95
        colFM100DK.Visible = False
        bandFM50.Columns.Add(colFM100DK)
        CType(colFM100DK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.BackColor = Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(202, Byte), Integer))
        CType(colFM100DK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.ForeColor = Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(14, Byte), Integer))
        CType(colFM100DK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseBackColor = True
        CType(colFM100DK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseForeColor = True
        CType(colFM100DK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(231, Byte), Integer))
        CType(colFM100DK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.ForeColor = Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        CType(colFM100DK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(colFM100DK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(colFM100DK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colFM100DK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(colFM100DK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colFM100DK, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseTextOptions = True
        CType(colFM100DK, DevExpress.XtraGrid.Columns.GridColumn).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(colFM100DK, DevExpress.XtraGrid.Columns.GridColumn).DisplayFormat.FormatString = "n0"
        '
        'bandEksik
        '
        bandEksik.Name = "bandEksik"
        bandEksik.Caption = "Eksik Süre ve Mahsup"
        CType(bandEksik, DevExpress.XtraGrid.Views.BandedGrid.GridBand).AppearanceHeader.BackColor = Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(194, Byte), Integer))
        CType(bandEksik, DevExpress.XtraGrid.Views.BandedGrid.GridBand).AppearanceHeader.Options.UseBackColor = True
        CType(bandEksik, DevExpress.XtraGrid.Views.BandedGrid.GridBand).AppearanceHeader.ForeColor = Color.FromArgb(CType(CType(133, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(49, Byte), Integer))
        CType(bandEksik, DevExpress.XtraGrid.Views.BandedGrid.GridBand).AppearanceHeader.Options.UseForeColor = True
        CType(bandEksik, DevExpress.XtraGrid.Views.BandedGrid.GridBand).AppearanceHeader.Font = New Font("Tahoma", 8.25!, FontStyle.Bold)
        CType(bandEksik, DevExpress.XtraGrid.Views.BandedGrid.GridBand).AppearanceHeader.Options.UseFont = True
        CType(bandEksik, DevExpress.XtraGrid.Views.BandedGrid.GridBand).AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(bandEksik, DevExpress.XtraGrid.Views.BandedGrid.GridBand).AppearanceHeader.Options.UseTextOptions = True
        '
        'colEKSIKSURE
        '
        colEKSIKSURE.Name = "colEKSIKSURE"
        colEKSIKSURE.FieldName = "EKSIKSURE"
        colEKSIKSURE.Caption = "Çalışma Eksiği"
        colEKSIKSURE.Width = 100
        colEKSIKSURE.Visible = True
        bandEksik.Columns.Add(colEKSIKSURE)
        CType(colEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.BackColor = Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(221, Byte), Integer))
        CType(colEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.ForeColor = Color.FromArgb(CType(CType(133, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(49, Byte), Integer))
        CType(colEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseBackColor = True
        CType(colEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseForeColor = True
        CType(colEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(241, Byte), Integer))
        CType(colEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.ForeColor = Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        CType(colEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(colEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(colEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(colEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseTextOptions = True
        CType(colEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).FieldNameSortGroup = "EKSIKDK"
        CType(colEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "EKSIKSURE", "{0}")})
        '
        'colRAPOREKSIKSURE
        '
        colRAPOREKSIKSURE.Name = "colRAPOREKSIKSURE"
        colRAPOREKSIKSURE.FieldName = "RAPOREKSIKSURE"
        colRAPOREKSIKSURE.Caption = "Rapor Eksiği"
        colRAPOREKSIKSURE.Width = 95
        colRAPOREKSIKSURE.Visible = True
        bandEksik.Columns.Add(colRAPOREKSIKSURE)
        CType(colRAPOREKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.BackColor = Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(221, Byte), Integer))
        CType(colRAPOREKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.ForeColor = Color.FromArgb(CType(CType(133, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(49, Byte), Integer))
        CType(colRAPOREKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseBackColor = True
        CType(colRAPOREKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseForeColor = True
        CType(colRAPOREKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(241, Byte), Integer))
        CType(colRAPOREKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.ForeColor = Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        CType(colRAPOREKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(colRAPOREKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(colRAPOREKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colRAPOREKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(colRAPOREKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colRAPOREKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseTextOptions = True
        CType(colRAPOREKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).FieldNameSortGroup = "RAPOREKSIKDK"
        CType(colRAPOREKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "RAPOREKSIKSURE", "{0}")})
        '
        'colTOPLAMEKSIKSURE
        '
        colTOPLAMEKSIKSURE.Name = "colTOPLAMEKSIKSURE"
        colTOPLAMEKSIKSURE.FieldName = "TOPLAMEKSIKSURE"
        colTOPLAMEKSIKSURE.Caption = "Toplam Eksik"
        colTOPLAMEKSIKSURE.Width = 95
        colTOPLAMEKSIKSURE.Visible = True
        bandEksik.Columns.Add(colTOPLAMEKSIKSURE)
        CType(colTOPLAMEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.BackColor = Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(221, Byte), Integer))
        CType(colTOPLAMEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.ForeColor = Color.FromArgb(CType(CType(133, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(49, Byte), Integer))
        CType(colTOPLAMEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseBackColor = True
        CType(colTOPLAMEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseForeColor = True
        CType(colTOPLAMEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(241, Byte), Integer))
        CType(colTOPLAMEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.ForeColor = Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        CType(colTOPLAMEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(colTOPLAMEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(colTOPLAMEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colTOPLAMEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(colTOPLAMEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colTOPLAMEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseTextOptions = True
        CType(colTOPLAMEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).FieldNameSortGroup = "TOPLAMEKSIKDK"
        CType(colTOPLAMEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "TOPLAMEKSIKSURE", "{0}")})
        '
        'colMAHSUPSURE
        '
        colMAHSUPSURE.Name = "colMAHSUPSURE"
        colMAHSUPSURE.FieldName = "MAHSUPSURE"
        colMAHSUPSURE.Caption = "%50 Mahsup"
        colMAHSUPSURE.Width = 110
        colMAHSUPSURE.Visible = True
        bandEksik.Columns.Add(colMAHSUPSURE)
        CType(colMAHSUPSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.BackColor = Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(221, Byte), Integer))
        CType(colMAHSUPSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.ForeColor = Color.FromArgb(CType(CType(133, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(49, Byte), Integer))
        CType(colMAHSUPSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseBackColor = True
        CType(colMAHSUPSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseForeColor = True
        CType(colMAHSUPSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(241, Byte), Integer))
        CType(colMAHSUPSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.ForeColor = Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        CType(colMAHSUPSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(colMAHSUPSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(colMAHSUPSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colMAHSUPSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(colMAHSUPSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colMAHSUPSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseTextOptions = True
        CType(colMAHSUPSURE, DevExpress.XtraGrid.Columns.GridColumn).FieldNameSortGroup = "MAHSUPDK"
        CType(colMAHSUPSURE, DevExpress.XtraGrid.Columns.GridColumn).Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "MAHSUPSURE", "{0}")})
        '
        'colKALANEKSIKSURE
        '
        colKALANEKSIKSURE.Name = "colKALANEKSIKSURE"
        colKALANEKSIKSURE.FieldName = "KALANEKSIKSURE"
        colKALANEKSIKSURE.Caption = "Mahsup Sonrası Toplam"
        colKALANEKSIKSURE.Width = 120
        colKALANEKSIKSURE.Visible = False
        bandEksik.Columns.Add(colKALANEKSIKSURE)
        CType(colKALANEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.BackColor = Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(221, Byte), Integer))
        CType(colKALANEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.ForeColor = Color.FromArgb(CType(CType(133, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(49, Byte), Integer))
        CType(colKALANEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseBackColor = True
        CType(colKALANEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseForeColor = True
        CType(colKALANEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(241, Byte), Integer))
        CType(colKALANEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.ForeColor = Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        CType(colKALANEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(colKALANEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(colKALANEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colKALANEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(colKALANEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colKALANEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseTextOptions = True
        CType(colKALANEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).FieldNameSortGroup = "KALANEKSIKDK"
        CType(colKALANEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "KALANEKSIKSURE", "{0}")})
        '
        'colEKSIKGUN
        '
        colEKSIKGUN.Name = "colEKSIKGUN"
        colEKSIKGUN.FieldName = "EKSIKGUN"
        colEKSIKGUN.Caption = "Tam Eksik Gün"
        colEKSIKGUN.Width = 90
        colEKSIKGUN.Visible = True
        bandEksik.Columns.Add(colEKSIKGUN)
        CType(colEKSIKGUN, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.BackColor = Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(221, Byte), Integer))
        CType(colEKSIKGUN, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.ForeColor = Color.FromArgb(CType(CType(133, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(49, Byte), Integer))
        CType(colEKSIKGUN, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseBackColor = True
        CType(colEKSIKGUN, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseForeColor = True
        CType(colEKSIKGUN, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(241, Byte), Integer))
        CType(colEKSIKGUN, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.ForeColor = Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        CType(colEKSIKGUN, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(colEKSIKGUN, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(colEKSIKGUN, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colEKSIKGUN, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(colEKSIKGUN, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colEKSIKGUN, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseTextOptions = True
        CType(colEKSIKGUN, DevExpress.XtraGrid.Columns.GridColumn).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(colEKSIKGUN, DevExpress.XtraGrid.Columns.GridColumn).DisplayFormat.FormatString = "n0"
        CType(colEKSIKGUN, DevExpress.XtraGrid.Columns.GridColumn).Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EKSIKGUN", "{0:n0}")})
        '
        'colARTIKEKSIKSURE
        '
        colARTIKEKSIKSURE.Name = "colARTIKEKSIKSURE"
        colARTIKEKSIKSURE.FieldName = "ARTIKEKSIKSURE"
        colARTIKEKSIKSURE.Caption = "Artık Eksik Saat"
        colARTIKEKSIKSURE.Width = 105
        colARTIKEKSIKSURE.Visible = True
        bandEksik.Columns.Add(colARTIKEKSIKSURE)
        CType(colARTIKEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.BackColor = Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(221, Byte), Integer))
        CType(colARTIKEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.ForeColor = Color.FromArgb(CType(CType(133, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(49, Byte), Integer))
        CType(colARTIKEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseBackColor = True
        CType(colARTIKEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseForeColor = True
        CType(colARTIKEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(241, Byte), Integer))
        CType(colARTIKEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.ForeColor = Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        CType(colARTIKEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(colARTIKEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(colARTIKEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colARTIKEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(colARTIKEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CType(colARTIKEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseTextOptions = True
        CType(colARTIKEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).FieldNameSortGroup = "ARTIKEKSIKDK"
        CType(colARTIKEKSIKSURE, DevExpress.XtraGrid.Columns.GridColumn).Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "ARTIKEKSIKSURE", "{0}")})
        '
        'colEKSIKDK
        '
        colEKSIKDK.Name = "colEKSIKDK"
        colEKSIKDK.FieldName = "EKSIKDK"
    End Sub

End Class

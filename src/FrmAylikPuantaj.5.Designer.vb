Partial Class FrmAylikPuantaj
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        colODENENFM100SAAT.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        colODENENFM100SAAT.AppearanceCell.Options.UseBackColor = True
        colODENENFM100SAAT.AppearanceCell.Options.UseForeColor = True
        colODENENFM100SAAT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colODENENFM100SAAT.AppearanceCell.Options.UseTextOptions = True
        colODENENFM100SAAT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colODENENFM100SAAT.AppearanceHeader.Options.UseTextOptions = True
        colODENENFM100SAAT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colODENENFM100SAAT.DisplayFormat.FormatString = "n2"

        ' ---- İzin & Rapor Süreleri ----
        bandIzin.Name = "bandIzin"
        bandIzin.Caption = "İzin / Rapor Süreleri"
        bandIzin.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(244, Byte), Integer))
        bandIzin.AppearanceHeader.Options.UseBackColor = True
        bandIzin.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(129, Byte), Integer))
        bandIzin.AppearanceHeader.Options.UseForeColor = True
        bandIzin.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        bandIzin.AppearanceHeader.Options.UseFont = True
        bandIzin.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        bandIzin.AppearanceHeader.Options.UseTextOptions = True

        ' YILLIKIZINSURE
        colYILLIKIZINSURE.Name = "colYILLIKIZINSURE"
        colYILLIKIZINSURE.FieldName = "YILLIKIZINSURE"
        colYILLIKIZINSURE.Caption = "Yıllık İzin"
        colYILLIKIZINSURE.Width = 95
        colYILLIKIZINSURE.Visible = True
        bandIzin.Columns.Add(colYILLIKIZINSURE)
        colYILLIKIZINSURE.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(249, Byte), Integer))
        colYILLIKIZINSURE.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(129, Byte), Integer))
        colYILLIKIZINSURE.AppearanceHeader.Options.UseBackColor = True
        colYILLIKIZINSURE.AppearanceHeader.Options.UseForeColor = True
        colYILLIKIZINSURE.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(255, Byte), Integer))
        colYILLIKIZINSURE.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        colYILLIKIZINSURE.AppearanceCell.Options.UseBackColor = True
        colYILLIKIZINSURE.AppearanceCell.Options.UseForeColor = True
        colYILLIKIZINSURE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colYILLIKIZINSURE.AppearanceCell.Options.UseTextOptions = True
        colYILLIKIZINSURE.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colYILLIKIZINSURE.AppearanceHeader.Options.UseTextOptions = True
        colYILLIKIZINSURE.FieldNameSortGroup = "YILLIKIZINDK"
        colYILLIKIZINSURE.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "YILLIKIZINSURE", "{0}")})

        ' MAZERETSURE
        colMAZERETSURE.Name = "colMAZERETSURE"
        colMAZERETSURE.FieldName = "MAZERETSURE"
        colMAZERETSURE.Caption = "Ücretli Mazeret"
        colMAZERETSURE.Width = 105
        colMAZERETSURE.Visible = False
        bandIzin.Columns.Add(colMAZERETSURE)
        colMAZERETSURE.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(249, Byte), Integer))
        colMAZERETSURE.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(129, Byte), Integer))
        colMAZERETSURE.AppearanceHeader.Options.UseBackColor = True
        colMAZERETSURE.AppearanceHeader.Options.UseForeColor = True
        colMAZERETSURE.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(255, Byte), Integer))
        colMAZERETSURE.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        colMAZERETSURE.AppearanceCell.Options.UseBackColor = True
        colMAZERETSURE.AppearanceCell.Options.UseForeColor = True
        colMAZERETSURE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colMAZERETSURE.AppearanceCell.Options.UseTextOptions = True
        colMAZERETSURE.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colMAZERETSURE.AppearanceHeader.Options.UseTextOptions = True
        colMAZERETSURE.FieldNameSortGroup = "MAZERETDK"
        colMAZERETSURE.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "MAZERETSURE", "{0}")})

        ' UCRETSIZSURE
        colUCRETSIZSURE.Name = "colUCRETSIZSURE"
        colUCRETSIZSURE.FieldName = "UCRETSIZSURE"
        colUCRETSIZSURE.Caption = "Ücretsiz İzin"
        colUCRETSIZSURE.Width = 100
        colUCRETSIZSURE.Visible = True
        bandIzin.Columns.Add(colUCRETSIZSURE)
        colUCRETSIZSURE.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(249, Byte), Integer))
        colUCRETSIZSURE.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(129, Byte), Integer))
        colUCRETSIZSURE.AppearanceHeader.Options.UseBackColor = True
        colUCRETSIZSURE.AppearanceHeader.Options.UseForeColor = True
        colUCRETSIZSURE.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(255, Byte), Integer))
        colUCRETSIZSURE.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        colUCRETSIZSURE.AppearanceCell.Options.UseBackColor = True
        colUCRETSIZSURE.AppearanceCell.Options.UseForeColor = True
        colUCRETSIZSURE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colUCRETSIZSURE.AppearanceCell.Options.UseTextOptions = True
        colUCRETSIZSURE.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colUCRETSIZSURE.AppearanceHeader.Options.UseTextOptions = True
        colUCRETSIZSURE.FieldNameSortGroup = "UCRETSIZDK"
        colUCRETSIZSURE.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "UCRETSIZSURE", "{0}")})

        ' RAPORSURE
        colRAPORSURE.Name = "colRAPORSURE"
        colRAPORSURE.FieldName = "RAPORSURE"
        colRAPORSURE.Caption = "Rapor"
        colRAPORSURE.Width = 90
        colRAPORSURE.Visible = False
        bandIzin.Columns.Add(colRAPORSURE)
        colRAPORSURE.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(249, Byte), Integer))
        colRAPORSURE.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(129, Byte), Integer))
        colRAPORSURE.AppearanceHeader.Options.UseBackColor = True
        colRAPORSURE.AppearanceHeader.Options.UseForeColor = True
        colRAPORSURE.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(255, Byte), Integer))
        colRAPORSURE.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        colRAPORSURE.AppearanceCell.Options.UseBackColor = True
        colRAPORSURE.AppearanceCell.Options.UseForeColor = True
        colRAPORSURE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colRAPORSURE.AppearanceCell.Options.UseTextOptions = True
        colRAPORSURE.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colRAPORSURE.AppearanceHeader.Options.UseTextOptions = True
        colRAPORSURE.FieldNameSortGroup = "RAPORDK"
        colRAPORSURE.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "RAPORSURE", "{0}")})

        ' YILLIKIZINDK
        colYILLIKIZINDK.Name = "colYILLIKIZINDK"
        colYILLIKIZINDK.FieldName = "YILLIKIZINDK"
        colYILLIKIZINDK.Caption = "YILLIKIZIN Dakika"
        colYILLIKIZINDK.Width = 95
        colYILLIKIZINDK.Visible = False
        bandIzin.Columns.Add(colYILLIKIZINDK)
        colYILLIKIZINDK.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(249, Byte), Integer))
        colYILLIKIZINDK.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(129, Byte), Integer))
        colYILLIKIZINDK.AppearanceHeader.Options.UseBackColor = True
        colYILLIKIZINDK.AppearanceHeader.Options.UseForeColor = True
        colYILLIKIZINDK.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(255, Byte), Integer))
        colYILLIKIZINDK.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        colYILLIKIZINDK.AppearanceCell.Options.UseBackColor = True
        colYILLIKIZINDK.AppearanceCell.Options.UseForeColor = True
        colYILLIKIZINDK.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colYILLIKIZINDK.AppearanceCell.Options.UseTextOptions = True
        colYILLIKIZINDK.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colYILLIKIZINDK.AppearanceHeader.Options.UseTextOptions = True
        colYILLIKIZINDK.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colYILLIKIZINDK.DisplayFormat.FormatString = "n0"

        ' YILLIKIZINSAAT
        colYILLIKIZINSAAT.Name = "colYILLIKIZINSAAT"
        colYILLIKIZINSAAT.FieldName = "YILLIKIZINSAAT"
        colYILLIKIZINSAAT.Caption = "YILLIKIZIN Saat (Ondalık)"
        colYILLIKIZINSAAT.Width = 95
        colYILLIKIZINSAAT.Visible = False
        bandIzin.Columns.Add(colYILLIKIZINSAAT)
        colYILLIKIZINSAAT.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(249, Byte), Integer))
        colYILLIKIZINSAAT.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(129, Byte), Integer))
        colYILLIKIZINSAAT.AppearanceHeader.Options.UseBackColor = True
        colYILLIKIZINSAAT.AppearanceHeader.Options.UseForeColor = True
        colYILLIKIZINSAAT.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(255, Byte), Integer))
        colYILLIKIZINSAAT.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        colYILLIKIZINSAAT.AppearanceCell.Options.UseBackColor = True
        colYILLIKIZINSAAT.AppearanceCell.Options.UseForeColor = True
        colYILLIKIZINSAAT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colYILLIKIZINSAAT.AppearanceCell.Options.UseTextOptions = True
        colYILLIKIZINSAAT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colYILLIKIZINSAAT.AppearanceHeader.Options.UseTextOptions = True
        colYILLIKIZINSAAT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colYILLIKIZINSAAT.DisplayFormat.FormatString = "n2"

        ' MAZERETDK
        colMAZERETDK.Name = "colMAZERETDK"
        colMAZERETDK.FieldName = "MAZERETDK"
        colMAZERETDK.Caption = "MAZERET Dakika"
        colMAZERETDK.Width = 95
        colMAZERETDK.Visible = False
        bandIzin.Columns.Add(colMAZERETDK)
        colMAZERETDK.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(249, Byte), Integer))
        colMAZERETDK.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(129, Byte), Integer))
        colMAZERETDK.AppearanceHeader.Options.UseBackColor = True
        colMAZERETDK.AppearanceHeader.Options.UseForeColor = True
        colMAZERETDK.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(255, Byte), Integer))
        colMAZERETDK.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        colMAZERETDK.AppearanceCell.Options.UseBackColor = True
        colMAZERETDK.AppearanceCell.Options.UseForeColor = True
        colMAZERETDK.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colMAZERETDK.AppearanceCell.Options.UseTextOptions = True
        colMAZERETDK.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colMAZERETDK.AppearanceHeader.Options.UseTextOptions = True
        colMAZERETDK.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colMAZERETDK.DisplayFormat.FormatString = "n0"

        ' MAZERETSAAT
        colMAZERETSAAT.Name = "colMAZERETSAAT"
        colMAZERETSAAT.FieldName = "MAZERETSAAT"
        colMAZERETSAAT.Caption = "MAZERET Saat (Ondalık)"
        colMAZERETSAAT.Width = 95
        colMAZERETSAAT.Visible = False
        bandIzin.Columns.Add(colMAZERETSAAT)
        colMAZERETSAAT.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(249, Byte), Integer))
        colMAZERETSAAT.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(129, Byte), Integer))
        colMAZERETSAAT.AppearanceHeader.Options.UseBackColor = True
        colMAZERETSAAT.AppearanceHeader.Options.UseForeColor = True
        colMAZERETSAAT.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(255, Byte), Integer))
        colMAZERETSAAT.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        colMAZERETSAAT.AppearanceCell.Options.UseBackColor = True
        colMAZERETSAAT.AppearanceCell.Options.UseForeColor = True
        colMAZERETSAAT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colMAZERETSAAT.AppearanceCell.Options.UseTextOptions = True
        colMAZERETSAAT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colMAZERETSAAT.AppearanceHeader.Options.UseTextOptions = True
        colMAZERETSAAT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colMAZERETSAAT.DisplayFormat.FormatString = "n2"

        ' UCRETSIZDK
        colUCRETSIZDK.Name = "colUCRETSIZDK"
        colUCRETSIZDK.FieldName = "UCRETSIZDK"
        colUCRETSIZDK.Caption = "UCRETSIZ Dakika"
        colUCRETSIZDK.Width = 95
        colUCRETSIZDK.Visible = False
        bandIzin.Columns.Add(colUCRETSIZDK)
        colUCRETSIZDK.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(249, Byte), Integer))
        colUCRETSIZDK.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(129, Byte), Integer))
        colUCRETSIZDK.AppearanceHeader.Options.UseBackColor = True
        colUCRETSIZDK.AppearanceHeader.Options.UseForeColor = True
        colUCRETSIZDK.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(255, Byte), Integer))
        colUCRETSIZDK.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        colUCRETSIZDK.AppearanceCell.Options.UseBackColor = True
        colUCRETSIZDK.AppearanceCell.Options.UseForeColor = True
        colUCRETSIZDK.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colUCRETSIZDK.AppearanceCell.Options.UseTextOptions = True
        colUCRETSIZDK.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colUCRETSIZDK.AppearanceHeader.Options.UseTextOptions = True
        colUCRETSIZDK.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colUCRETSIZDK.DisplayFormat.FormatString = "n0"

        ' UCRETSIZSAAT
        colUCRETSIZSAAT.Name = "colUCRETSIZSAAT"
        colUCRETSIZSAAT.FieldName = "UCRETSIZSAAT"
        colUCRETSIZSAAT.Caption = "UCRETSIZ Saat (Ondalık)"
        colUCRETSIZSAAT.Width = 95
        colUCRETSIZSAAT.Visible = False
        bandIzin.Columns.Add(colUCRETSIZSAAT)
        colUCRETSIZSAAT.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(249, Byte), Integer))
        colUCRETSIZSAAT.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(129, Byte), Integer))
        colUCRETSIZSAAT.AppearanceHeader.Options.UseBackColor = True
        colUCRETSIZSAAT.AppearanceHeader.Options.UseForeColor = True
        colUCRETSIZSAAT.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(255, Byte), Integer))
        colUCRETSIZSAAT.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        colUCRETSIZSAAT.AppearanceCell.Options.UseBackColor = True
        colUCRETSIZSAAT.AppearanceCell.Options.UseForeColor = True
        colUCRETSIZSAAT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colUCRETSIZSAAT.AppearanceCell.Options.UseTextOptions = True
        colUCRETSIZSAAT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colUCRETSIZSAAT.AppearanceHeader.Options.UseTextOptions = True
        colUCRETSIZSAAT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colUCRETSIZSAAT.DisplayFormat.FormatString = "n2"

        ' RAPORDK
        colRAPORDK.Name = "colRAPORDK"
        colRAPORDK.FieldName = "RAPORDK"
        colRAPORDK.Caption = "RAPOR Dakika"
        colRAPORDK.Width = 95
        colRAPORDK.Visible = False
        bandIzin.Columns.Add(colRAPORDK)
        colRAPORDK.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(249, Byte), Integer))
        colRAPORDK.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(129, Byte), Integer))
        colRAPORDK.AppearanceHeader.Options.UseBackColor = True
        colRAPORDK.AppearanceHeader.Options.UseForeColor = True
        colRAPORDK.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(255, Byte), Integer))
        colRAPORDK.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        colRAPORDK.AppearanceCell.Options.UseBackColor = True
        colRAPORDK.AppearanceCell.Options.UseForeColor = True
        colRAPORDK.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colRAPORDK.AppearanceCell.Options.UseTextOptions = True
        colRAPORDK.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colRAPORDK.AppearanceHeader.Options.UseTextOptions = True
        colRAPORDK.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colRAPORDK.DisplayFormat.FormatString = "n0"

        ' RAPORSAAT
        colRAPORSAAT.Name = "colRAPORSAAT"
        colRAPORSAAT.FieldName = "RAPORSAAT"
        colRAPORSAAT.Caption = "RAPOR Saat (Ondalık)"
        colRAPORSAAT.Width = 95
        colRAPORSAAT.Visible = False
        bandIzin.Columns.Add(colRAPORSAAT)
        colRAPORSAAT.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(249, Byte), Integer))
        colRAPORSAAT.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(129, Byte), Integer))
        colRAPORSAAT.AppearanceHeader.Options.UseBackColor = True
        colRAPORSAAT.AppearanceHeader.Options.UseForeColor = True
        colRAPORSAAT.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(255, Byte), Integer))
        colRAPORSAAT.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        colRAPORSAAT.AppearanceCell.Options.UseBackColor = True
        colRAPORSAAT.AppearanceCell.Options.UseForeColor = True
        colRAPORSAAT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colRAPORSAAT.AppearanceCell.Options.UseTextOptions = True
        colRAPORSAAT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colRAPORSAAT.AppearanceHeader.Options.UseTextOptions = True
        colRAPORSAAT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colRAPORSAAT.DisplayFormat.FormatString = "n2"

        ' ---- Tatil Hakları ----
        bandTatil.Name = "bandTatil"
        bandTatil.Caption = "Tatil Hakları"
        bandTatil.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(220, Byte), Integer))
        bandTatil.AppearanceHeader.Options.UseBackColor = True
        bandTatil.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(81, Byte), Integer))
        bandTatil.AppearanceHeader.Options.UseForeColor = True
        bandTatil.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        bandTatil.AppearanceHeader.Options.UseFont = True
        bandTatil.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        bandTatil.AppearanceHeader.Options.UseTextOptions = True

        ' HAFTATATILISURE
        colHAFTATATILISURE.Name = "colHAFTATATILISURE"
        colHAFTATATILISURE.FieldName = "HAFTATATILISURE"
        colHAFTATATILISURE.Caption = "Hafta Tatili"
        colHAFTATATILISURE.Width = 100
        colHAFTATATILISURE.Visible = False
        bandTatil.Columns.Add(colHAFTATATILISURE)
        colHAFTATATILISURE.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(236, Byte), Integer))
        colHAFTATATILISURE.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(81, Byte), Integer))
        colHAFTATATILISURE.AppearanceHeader.Options.UseBackColor = True
        colHAFTATATILISURE.AppearanceHeader.Options.UseForeColor = True
        colHAFTATATILISURE.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(247, Byte), Integer))
        colHAFTATATILISURE.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        colHAFTATATILISURE.AppearanceCell.Options.UseBackColor = True
        colHAFTATATILISURE.AppearanceCell.Options.UseForeColor = True
        colHAFTATATILISURE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colHAFTATATILISURE.AppearanceCell.Options.UseTextOptions = True
        colHAFTATATILISURE.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colHAFTATATILISURE.AppearanceHeader.Options.UseTextOptions = True
        colHAFTATATILISURE.FieldNameSortGroup = "HAFTATATILIDK"
        colHAFTATATILISURE.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "HAFTATATILISURE", "{0}")})

        ' RESMITATILSURE
        colRESMITATILSURE.Name = "colRESMITATILSURE"
        colRESMITATILSURE.FieldName = "RESMITATILSURE"
        colRESMITATILSURE.Caption = "Resmî Tatil"
        colRESMITATILSURE.Width = 100
        colRESMITATILSURE.Visible = True
        bandTatil.Columns.Add(colRESMITATILSURE)
        colRESMITATILSURE.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(236, Byte), Integer))
        colRESMITATILSURE.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(81, Byte), Integer))
        colRESMITATILSURE.AppearanceHeader.Options.UseBackColor = True
        colRESMITATILSURE.AppearanceHeader.Options.UseForeColor = True
        colRESMITATILSURE.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(247, Byte), Integer))
        colRESMITATILSURE.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        colRESMITATILSURE.AppearanceCell.Options.UseBackColor = True
        colRESMITATILSURE.AppearanceCell.Options.UseForeColor = True
        colRESMITATILSURE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colRESMITATILSURE.AppearanceCell.Options.UseTextOptions = True
        colRESMITATILSURE.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colRESMITATILSURE.AppearanceHeader.Options.UseTextOptions = True
        colRESMITATILSURE.FieldNameSortGroup = "RESMITATILDK"
        colRESMITATILSURE.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "RESMITATILSURE", "{0}")})

        ' HAFTATATILIDK
        colHAFTATATILIDK.Name = "colHAFTATATILIDK"
        colHAFTATATILIDK.FieldName = "HAFTATATILIDK"
        colHAFTATATILIDK.Caption = "HAFTATATILI Dakika"
        colHAFTATATILIDK.Width = 95
        colHAFTATATILIDK.Visible = False
        bandTatil.Columns.Add(colHAFTATATILIDK)
        colHAFTATATILIDK.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(236, Byte), Integer))
        colHAFTATATILIDK.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(81, Byte), Integer))
        colHAFTATATILIDK.AppearanceHeader.Options.UseBackColor = True
        colHAFTATATILIDK.AppearanceHeader.Options.UseForeColor = True
        colHAFTATATILIDK.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(247, Byte), Integer))
        colHAFTATATILIDK.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        colHAFTATATILIDK.AppearanceCell.Options.UseBackColor = True
        colHAFTATATILIDK.AppearanceCell.Options.UseForeColor = True
        colHAFTATATILIDK.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colHAFTATATILIDK.AppearanceCell.Options.UseTextOptions = True
        colHAFTATATILIDK.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colHAFTATATILIDK.AppearanceHeader.Options.UseTextOptions = True
        colHAFTATATILIDK.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colHAFTATATILIDK.DisplayFormat.FormatString = "n0"

        ' HAFTATATILISAAT
        colHAFTATATILISAAT.Name = "colHAFTATATILISAAT"
        colHAFTATATILISAAT.FieldName = "HAFTATATILISAAT"
        colHAFTATATILISAAT.Caption = "HAFTATATILI Saat (Ondalık)"
        colHAFTATATILISAAT.Width = 95
        colHAFTATATILISAAT.Visible = False
        bandTatil.Columns.Add(colHAFTATATILISAAT)
        colHAFTATATILISAAT.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(236, Byte), Integer))
        colHAFTATATILISAAT.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(81, Byte), Integer))
        colHAFTATATILISAAT.AppearanceHeader.Options.UseBackColor = True
        colHAFTATATILISAAT.AppearanceHeader.Options.UseForeColor = True
        colHAFTATATILISAAT.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(247, Byte), Integer))
        colHAFTATATILISAAT.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        colHAFTATATILISAAT.AppearanceCell.Options.UseBackColor = True
        colHAFTATATILISAAT.AppearanceCell.Options.UseForeColor = True
        colHAFTATATILISAAT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colHAFTATATILISAAT.AppearanceCell.Options.UseTextOptions = True
        colHAFTATATILISAAT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colHAFTATATILISAAT.AppearanceHeader.Options.UseTextOptions = True
        colHAFTATATILISAAT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colHAFTATATILISAAT.DisplayFormat.FormatString = "n2"

        ' RESMITATILDK
        colRESMITATILDK.Name = "colRESMITATILDK"
        colRESMITATILDK.FieldName = "RESMITATILDK"
        colRESMITATILDK.Caption = "RESMITATIL Dakika"
        colRESMITATILDK.Width = 95
        colRESMITATILDK.Visible = False
        bandTatil.Columns.Add(colRESMITATILDK)
        colRESMITATILDK.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(236, Byte), Integer))
        colRESMITATILDK.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(81, Byte), Integer))
        colRESMITATILDK.AppearanceHeader.Options.UseBackColor = True
        colRESMITATILDK.AppearanceHeader.Options.UseForeColor = True
        colRESMITATILDK.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(247, Byte), Integer))
        colRESMITATILDK.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        colRESMITATILDK.AppearanceCell.Options.UseBackColor = True
        colRESMITATILDK.AppearanceCell.Options.UseForeColor = True
        colRESMITATILDK.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colRESMITATILDK.AppearanceCell.Options.UseTextOptions = True
        colRESMITATILDK.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colRESMITATILDK.AppearanceHeader.Options.UseTextOptions = True
        colRESMITATILDK.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colRESMITATILDK.DisplayFormat.FormatString = "n0"

        ' RESMITATILSAAT
        colRESMITATILSAAT.Name = "colRESMITATILSAAT"
        colRESMITATILSAAT.FieldName = "RESMITATILSAAT"
        colRESMITATILSAAT.Caption = "RESMITATIL Saat (Ondalık)"
        colRESMITATILSAAT.Width = 95
        colRESMITATILSAAT.Visible = False
        bandTatil.Columns.Add(colRESMITATILSAAT)
        colRESMITATILSAAT.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(236, Byte), Integer))
        colRESMITATILSAAT.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(81, Byte), Integer))
        colRESMITATILSAAT.AppearanceHeader.Options.UseBackColor = True
        colRESMITATILSAAT.AppearanceHeader.Options.UseForeColor = True
        colRESMITATILSAAT.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(247, Byte), Integer))
        colRESMITATILSAAT.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        colRESMITATILSAAT.AppearanceCell.Options.UseBackColor = True
        colRESMITATILSAAT.AppearanceCell.Options.UseForeColor = True
        colRESMITATILSAAT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colRESMITATILSAAT.AppearanceCell.Options.UseTextOptions = True
        colRESMITATILSAAT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colRESMITATILSAAT.AppearanceHeader.Options.UseTextOptions = True
        colRESMITATILSAAT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colRESMITATILSAAT.DisplayFormat.FormatString = "n2"

        ' ---- Ücret Hesabı ----
        bandUcret.Name = "bandUcret"
        bandUcret.Caption = "Ücret Hesabı"
        bandUcret.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(196, Byte), Integer))
        bandUcret.AppearanceHeader.Options.UseBackColor = True
        bandUcret.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(57, Byte), Integer))
        bandUcret.AppearanceHeader.Options.UseForeColor = True
        bandUcret.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        bandUcret.AppearanceHeader.Options.UseFont = True
        bandUcret.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        bandUcret.AppearanceHeader.Options.UseTextOptions = True

        ' TEMELUCRET
        colTEMELUCRET.Name = "colTEMELUCRET"
        colTEMELUCRET.FieldName = "TEMELUCRET"
        colTEMELUCRET.Caption = "Gün Ücreti"
        colTEMELUCRET.Width = 110
        colTEMELUCRET.Visible = True
        bandUcret.Columns.Add(colTEMELUCRET)
        colTEMELUCRET.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(223, Byte), Integer))
        colTEMELUCRET.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(57, Byte), Integer))
        colTEMELUCRET.AppearanceHeader.Options.UseBackColor = True
        colTEMELUCRET.AppearanceHeader.Options.UseForeColor = True
        colTEMELUCRET.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(237, Byte), Integer))
        colTEMELUCRET.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        colTEMELUCRET.AppearanceCell.Options.UseBackColor = True
        colTEMELUCRET.AppearanceCell.Options.UseForeColor = True
        colTEMELUCRET.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colTEMELUCRET.AppearanceCell.Options.UseTextOptions = True
        colTEMELUCRET.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colTEMELUCRET.AppearanceHeader.Options.UseTextOptions = True
        colTEMELUCRET.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colTEMELUCRET.DisplayFormat.FormatString = "n2"
        colTEMELUCRET.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TEMELUCRET", "{0:n2}")})

        ' FM50TUTAR
        colFM50TUTAR.Name = "colFM50TUTAR"
        colFM50TUTAR.FieldName = "FM50TUTAR"
        colFM50TUTAR.Caption = "%50 Ücreti ×1,5"
        colFM50TUTAR.Width = 115
        colFM50TUTAR.Visible = True

    End Sub

End Class

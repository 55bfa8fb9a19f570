Imports PelviVia.Library
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns

Partial Public Class FrmAylikPuantaj
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()

        bandUcret.Columns.Add(colFM50TUTAR)
        colFM50TUTAR.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(223, Byte), Integer))
        colFM50TUTAR.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(57, Byte), Integer))
        colFM50TUTAR.AppearanceHeader.Options.UseBackColor = True
        colFM50TUTAR.AppearanceHeader.Options.UseForeColor = True
        colFM50TUTAR.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(237, Byte), Integer))
        colFM50TUTAR.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        colFM50TUTAR.AppearanceCell.Options.UseBackColor = True
        colFM50TUTAR.AppearanceCell.Options.UseForeColor = True
        colFM50TUTAR.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colFM50TUTAR.AppearanceCell.Options.UseTextOptions = True
        colFM50TUTAR.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colFM50TUTAR.AppearanceHeader.Options.UseTextOptions = True
        colFM50TUTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colFM50TUTAR.DisplayFormat.FormatString = "n2"
        colFM50TUTAR.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "FM50TUTAR", "{0:n2}")})
        colFM100TUTAR.Name = "colFM100TUTAR"
        colFM100TUTAR.FieldName = "FM100TUTAR"
        colFM100TUTAR.Caption = "%100 Ücreti ×2"
        colFM100TUTAR.Width = 115
        colFM100TUTAR.Visible = True
        bandUcret.Columns.Add(colFM100TUTAR)
        colFM100TUTAR.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(223, Byte), Integer))
        colFM100TUTAR.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(57, Byte), Integer))
        colFM100TUTAR.AppearanceHeader.Options.UseBackColor = True
        colFM100TUTAR.AppearanceHeader.Options.UseForeColor = True
        colFM100TUTAR.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(237, Byte), Integer))
        colFM100TUTAR.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        colFM100TUTAR.AppearanceCell.Options.UseBackColor = True
        colFM100TUTAR.AppearanceCell.Options.UseForeColor = True
        colFM100TUTAR.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colFM100TUTAR.AppearanceCell.Options.UseTextOptions = True
        colFM100TUTAR.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colFM100TUTAR.AppearanceHeader.Options.UseTextOptions = True
        colFM100TUTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colFM100TUTAR.DisplayFormat.FormatString = "n2"
        colFM100TUTAR.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "FM100TUTAR", "{0:n2}")})

        colEKSIKKESINTI.Name = "colEKSIKKESINTI"
        colEKSIKKESINTI.FieldName = "EKSIKKESINTI"
        colEKSIKKESINTI.Caption = "Artık Saat Kesintisi"
        colEKSIKKESINTI.Width = 120
        colEKSIKKESINTI.Visible = True
        bandUcret.Columns.Add(colEKSIKKESINTI)
        colEKSIKKESINTI.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(223, Byte), Integer))
        colEKSIKKESINTI.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(57, Byte), Integer))
        colEKSIKKESINTI.AppearanceHeader.Options.UseBackColor = True
        colEKSIKKESINTI.AppearanceHeader.Options.UseForeColor = True
        colEKSIKKESINTI.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(237, Byte), Integer))
        colEKSIKKESINTI.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        colEKSIKKESINTI.AppearanceCell.Options.UseBackColor = True
        colEKSIKKESINTI.AppearanceCell.Options.UseForeColor = True
        colEKSIKKESINTI.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colEKSIKKESINTI.AppearanceCell.Options.UseTextOptions = True
        colEKSIKKESINTI.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colEKSIKKESINTI.AppearanceHeader.Options.UseTextOptions = True
        colEKSIKKESINTI.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colEKSIKKESINTI.DisplayFormat.FormatString = "n2"
        colEKSIKKESINTI.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EKSIKKESINTI", "{0:n2}")})

        colMESAIODEMESI.Name = "colMESAIODEMESI"
        colMESAIODEMESI.FieldName = "MESAIODEMESI"
        colMESAIODEMESI.Caption = "Mesai Toplamı"
        colMESAIODEMESI.Width = 110
        colMESAIODEMESI.Visible = True
        bandUcret.Columns.Add(colMESAIODEMESI)
        colMESAIODEMESI.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(223, Byte), Integer))
        colMESAIODEMESI.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(57, Byte), Integer))
        colMESAIODEMESI.AppearanceHeader.Options.UseBackColor = True
        colMESAIODEMESI.AppearanceHeader.Options.UseForeColor = True
        colMESAIODEMESI.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(237, Byte), Integer))
        colMESAIODEMESI.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        colMESAIODEMESI.AppearanceCell.Options.UseBackColor = True
        colMESAIODEMESI.AppearanceCell.Options.UseForeColor = True
        colMESAIODEMESI.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colMESAIODEMESI.AppearanceCell.Options.UseTextOptions = True
        colMESAIODEMESI.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colMESAIODEMESI.AppearanceHeader.Options.UseTextOptions = True
        colMESAIODEMESI.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colMESAIODEMESI.DisplayFormat.FormatString = "n2"
        colMESAIODEMESI.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MESAIODEMESI", "{0:n2}")})

        colUCRETEESASSAAT.Name = "colUCRETEESASSAAT"
        colUCRETEESASSAAT.FieldName = "UCRETEESASSAAT"
        colUCRETEESASSAAT.Caption = "Ücrete Esas Saat"
        colUCRETEESASSAAT.Width = 125
        colUCRETEESASSAAT.Visible = True
        bandUcret.Columns.Add(colUCRETEESASSAAT)
        colUCRETEESASSAAT.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(223, Byte), Integer))
        colUCRETEESASSAAT.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(57, Byte), Integer))
        colUCRETEESASSAAT.AppearanceHeader.Options.UseBackColor = True
        colUCRETEESASSAAT.AppearanceHeader.Options.UseForeColor = True
        colUCRETEESASSAAT.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(237, Byte), Integer))
        colUCRETEESASSAAT.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        colUCRETEESASSAAT.AppearanceCell.Options.UseBackColor = True
        colUCRETEESASSAAT.AppearanceCell.Options.UseForeColor = True
        colUCRETEESASSAAT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colUCRETEESASSAAT.AppearanceCell.Options.UseTextOptions = True
        colUCRETEESASSAAT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colUCRETEESASSAAT.AppearanceHeader.Options.UseTextOptions = True
        colUCRETEESASSAAT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colUCRETEESASSAAT.DisplayFormat.FormatString = "#,##0.00####"
        colUCRETEESASSAAT.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UCRETEESASSAAT", "{0:#,##0.00####}")})
        colUCRETEESASSAAT.OptionsColumn.AllowEdit = False
        colUCRETEESASSAAT.OptionsColumn.ReadOnly = True
        colUCRETEESASSAAT.ToolTip = "Taban saat - mahsup sonrası kalan eksik + ödenecek %50 mesai × 1,5 + ödenecek %100 mesai × 2. Toplam esas saate ayrıca yuvarlama uygulanmaz. Ondalık saat gösterilir: 247,125 bir saat toplamıdır; saat:dakika biçimi değildir."

        colTOPLAMHAKEDIS.Name = "colTOPLAMHAKEDIS"
        colTOPLAMHAKEDIS.FieldName = "TOPLAMHAKEDIS"
        colTOPLAMHAKEDIS.Caption = "Hakediş¹"
        colTOPLAMHAKEDIS.ToolTip = "Hakediş = Gün Ücreti - Artık Saat Kesintisi + Mesai Toplamı. Kesinti, İcra ve BES sonrasında bu tutardan düşülür."
        colTOPLAMHAKEDIS.Width = 125
        colTOPLAMHAKEDIS.Visible = True
        bandUcret.Columns.Add(colTOPLAMHAKEDIS)
        colTOPLAMHAKEDIS.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(223, Byte), Integer))
        colTOPLAMHAKEDIS.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(57, Byte), Integer))
        colTOPLAMHAKEDIS.AppearanceHeader.Options.UseBackColor = True
        colTOPLAMHAKEDIS.AppearanceHeader.Options.UseForeColor = True
        colTOPLAMHAKEDIS.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(237, Byte), Integer))
        colTOPLAMHAKEDIS.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        colTOPLAMHAKEDIS.AppearanceCell.Options.UseBackColor = True
        colTOPLAMHAKEDIS.AppearanceCell.Options.UseForeColor = True
        colTOPLAMHAKEDIS.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colTOPLAMHAKEDIS.AppearanceCell.Options.UseTextOptions = True
        colTOPLAMHAKEDIS.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colTOPLAMHAKEDIS.AppearanceHeader.Options.UseTextOptions = True
        colTOPLAMHAKEDIS.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colTOPLAMHAKEDIS.DisplayFormat.FormatString = "n2"
        colTOPLAMHAKEDIS.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TOPLAMHAKEDIS", "{0:n2}")})

        bandDurum.Name = "bandDurum"
        bandDurum.Caption = "Kontrol"
        bandDurum.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(228, Byte), Integer))
        bandDurum.AppearanceHeader.Options.UseBackColor = True
        bandDurum.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(87, Byte), Integer))
        bandDurum.AppearanceHeader.Options.UseForeColor = True
        bandDurum.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        bandDurum.AppearanceHeader.Options.UseFont = True
        bandDurum.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        bandDurum.AppearanceHeader.Options.UseTextOptions = True
        colKONTROLGUN.Name = "colKONTROLGUN"
        colKONTROLGUN.FieldName = "KONTROLGUN"
        colKONTROLGUN.Caption = "Kontrol Günü"
        colKONTROLGUN.Width = 90
        colKONTROLGUN.Visible = True
        bandDurum.Columns.Add(colKONTROLGUN)
        colKONTROLGUN.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        colKONTROLGUN.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(87, Byte), Integer))
        colKONTROLGUN.AppearanceHeader.Options.UseBackColor = True
        colKONTROLGUN.AppearanceHeader.Options.UseForeColor = True
        colKONTROLGUN.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer))
        colKONTROLGUN.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        colKONTROLGUN.AppearanceCell.Options.UseBackColor = True
        colKONTROLGUN.AppearanceCell.Options.UseForeColor = True
        colKONTROLGUN.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colKONTROLGUN.AppearanceCell.Options.UseTextOptions = True
        colKONTROLGUN.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colKONTROLGUN.AppearanceHeader.Options.UseTextOptions = True
        colKONTROLGUN.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colKONTROLGUN.DisplayFormat.FormatString = "n0"
        colKONTROLGUN.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "KONTROLGUN", "{0:n0}")})

        colDURUM.Name = "colDURUM"
        colDURUM.FieldName = "DURUM"
        colDURUM.Caption = "Hesap Durumu"
        colDURUM.Width = 330
        colDURUM.Visible = True
        bandDurum.Columns.Add(colDURUM)
        colDURUM.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        colDURUM.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(87, Byte), Integer))
        colDURUM.AppearanceHeader.Options.UseBackColor = True
        colDURUM.AppearanceHeader.Options.UseForeColor = True
        colDURUM.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer))
        colDURUM.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        colDURUM.AppearanceCell.Options.UseBackColor = True
        colDURUM.AppearanceCell.Options.UseForeColor = True
        colDURUM.ColumnEdit = repoDurum

        colAY.Name = "colAY"
        colAY.FieldName = "AY"
        colAY.Caption = "Dönem"
        colAY.Width = 90
        colAY.Visible = False
        bandDurum.Columns.Add(colAY)
        colAY.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        colAY.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(87, Byte), Integer))
        colAY.AppearanceHeader.Options.UseBackColor = True
        colAY.AppearanceHeader.Options.UseForeColor = True
        colAY.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer))
        colAY.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        colAY.AppearanceCell.Options.UseBackColor = True
        colAY.AppearanceCell.Options.UseForeColor = True
        colAY.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colAY.DisplayFormat.FormatString = "MM.yyyy"

        colHESAPANI.Name = "colHESAPANI"
        colHESAPANI.FieldName = "HESAPANI"
        colHESAPANI.Caption = "Hesap Anı"
        colHESAPANI.Width = 140
        colHESAPANI.Visible = False
        bandDurum.Columns.Add(colHESAPANI)
        colHESAPANI.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        colHESAPANI.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(87, Byte), Integer))
        colHESAPANI.AppearanceHeader.Options.UseBackColor = True
        colHESAPANI.AppearanceHeader.Options.UseForeColor = True
        colHESAPANI.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer))
        colHESAPANI.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        colHESAPANI.AppearanceCell.Options.UseBackColor = True
        colHESAPANI.AppearanceCell.Options.UseForeColor = True
        colHESAPANI.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colHESAPANI.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"

        bandKayit.Name = "bandKayit"
        bandKayit.Caption = "Kayıt Bilgileri"
        bandKayit.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(228, Byte), Integer))
        bandKayit.AppearanceHeader.Options.UseBackColor = True
        bandKayit.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(87, Byte), Integer))
        bandKayit.AppearanceHeader.Options.UseForeColor = True
        bandKayit.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        bandKayit.AppearanceHeader.Options.UseFont = True
        bandKayit.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        bandKayit.AppearanceHeader.Options.UseTextOptions = True
        colILKKAYITTAR.Name = "colILKKAYITTAR"
        colILKKAYITTAR.FieldName = "ILKKAYITTAR"
        colILKKAYITTAR.Caption = "İlk Kayıt Tarihi"
        colILKKAYITTAR.Width = 155
        colILKKAYITTAR.Visible = True
        bandKayit.Columns.Add(colILKKAYITTAR)
        colILKKAYITTAR.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        colILKKAYITTAR.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(87, Byte), Integer))
        colILKKAYITTAR.AppearanceHeader.Options.UseBackColor = True
        colILKKAYITTAR.AppearanceHeader.Options.UseForeColor = True
        colILKKAYITTAR.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer))
        colILKKAYITTAR.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        colILKKAYITTAR.AppearanceCell.Options.UseBackColor = True
        colILKKAYITTAR.AppearanceCell.Options.UseForeColor = True
        colILKKAYITTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colILKKAYITTAR.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm:ss"
        colILKKAYITTAR.OptionsColumn.AllowEdit = False
        colILKKAYITTAR.OptionsColumn.ReadOnly = True

        colILKKAYITKULKOD.Name = "colILKKAYITKULKOD"
        colILKKAYITKULKOD.FieldName = "ILKKAYITKULKOD"
        colILKKAYITKULKOD.Caption = "İlk Kayıt Kullanıcı Kodu"
        colILKKAYITKULKOD.Width = 155
        colILKKAYITKULKOD.Visible = True
        bandKayit.Columns.Add(colILKKAYITKULKOD)
        colILKKAYITKULKOD.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        colILKKAYITKULKOD.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(87, Byte), Integer))
        colILKKAYITKULKOD.AppearanceHeader.Options.UseBackColor = True
        colILKKAYITKULKOD.AppearanceHeader.Options.UseForeColor = True
        colILKKAYITKULKOD.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer))
        colILKKAYITKULKOD.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        colILKKAYITKULKOD.AppearanceCell.Options.UseBackColor = True
        colILKKAYITKULKOD.AppearanceCell.Options.UseForeColor = True
        colILKKAYITKULKOD.OptionsColumn.AllowEdit = False
        colILKKAYITKULKOD.OptionsColumn.ReadOnly = True

        colSONKAYITTAR.Name = "colSONKAYITTAR"
        colSONKAYITTAR.FieldName = "SONKAYITTAR"
        colSONKAYITTAR.Caption = "Son Kayıt Tarihi"
        colSONKAYITTAR.Width = 155
        colSONKAYITTAR.Visible = True
        bandKayit.Columns.Add(colSONKAYITTAR)
        colSONKAYITTAR.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        colSONKAYITTAR.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(87, Byte), Integer))
        colSONKAYITTAR.AppearanceHeader.Options.UseBackColor = True
        colSONKAYITTAR.AppearanceHeader.Options.UseForeColor = True
        colSONKAYITTAR.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer))
        colSONKAYITTAR.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        colSONKAYITTAR.AppearanceCell.Options.UseBackColor = True
        colSONKAYITTAR.AppearanceCell.Options.UseForeColor = True
        colSONKAYITTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colSONKAYITTAR.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm:ss"
        colSONKAYITTAR.OptionsColumn.AllowEdit = False
        colSONKAYITTAR.OptionsColumn.ReadOnly = True

        colSONKAYITKULKOD.Name = "colSONKAYITKULKOD"
        colSONKAYITKULKOD.FieldName = "SONKAYITKULKOD"
        colSONKAYITKULKOD.Caption = "Son Kayıt Kullanıcı Kodu"
        colSONKAYITKULKOD.Width = 155
        colSONKAYITKULKOD.Visible = True
        bandKayit.Columns.Add(colSONKAYITKULKOD)
        colSONKAYITKULKOD.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        colSONKAYITKULKOD.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(87, Byte), Integer))
        colSONKAYITKULKOD.AppearanceHeader.Options.UseBackColor = True
        colSONKAYITKULKOD.AppearanceHeader.Options.UseForeColor = True
        colSONKAYITKULKOD.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer))
        colSONKAYITKULKOD.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        colSONKAYITKULKOD.AppearanceCell.Options.UseBackColor = True
        colSONKAYITKULKOD.AppearanceCell.Options.UseForeColor = True
        colSONKAYITKULKOD.OptionsColumn.AllowEdit = False
        colSONKAYITKULKOD.OptionsColumn.ReadOnly = True

        repoEkSaat.Name = "repoEkSaat"
        repoEkSaat.MinValue = 0D
        repoEkSaat.MaxValue = 999999D
        repoEkSaat.Increment = 0.25D
        repoEkSaat.Mask.EditMask = "n2"
        repoEkSaat.Mask.UseMaskAsDisplayFormat = True
        repoAciklama.Name = "repoAciklama"
        repoAciklama.MaxLength = 1000
        repoAciklama.ShowIcon = False
        repoAciklama.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        repoAciklama.PopupFormSize = New System.Drawing.Size(600, 200)
        gridPuantaj.RepositoryItems.Add(repoEkSaat)
        gridPuantaj.RepositoryItems.Add(repoAciklama)

        bandEkBilgi.Name = "bandEkBilgi"
        bandEkBilgi.Caption = "Ek Saat / Açıklama"
        bandEkBilgi.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(179, Byte), Integer))
        bandEkBilgi.AppearanceHeader.Options.UseBackColor = True
        bandEkBilgi.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        bandEkBilgi.AppearanceHeader.Options.UseTextOptions = True
        colEKSAAT.Name = "colEKSAAT"
        colEKSAAT.FieldName = "EKSAAT"
        colEKSAAT.Caption = "Ek Saat"
        colEKSAAT.Width = 100
        colEKSAAT.Visible = True
        colEKSAAT.OptionsColumn.AllowEdit = True
        colEKSAAT.OptionsColumn.ReadOnly = False
        colEKSAAT.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(211, Byte), Integer))
        colEKSAAT.AppearanceHeader.Options.UseBackColor = True
        colEKSAAT.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(238, Byte), Integer))
        colEKSAAT.AppearanceCell.Options.UseBackColor = True
        bandEkBilgi.Columns.Add(colEKSAAT)
        colEKSAAT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colEKSAAT.DisplayFormat.FormatString = "n2"
        colEKSAAT.Summary.Add(New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EKSAAT", "{0:n2}"))
        colEKSAAT.ColumnEdit = repoEkSaat
        colEKSAAT.ToolTip = "Ondalık saat giriniz: 1,50 = 1 saat 30 dakika. Ek Saat Tutarı = Ek Saat x Saat Ücreti."

        colEKSAATTUTAR.Name = "colEKSAATTUTAR"
        colEKSAATTUTAR.FieldName = "EKSAATTUTAR"
        colEKSAATTUTAR.Caption = "Ek Saat Tutarı"
        colEKSAATTUTAR.Width = 125
        colEKSAATTUTAR.Visible = True
        colEKSAATTUTAR.OptionsColumn.AllowEdit = False
        colEKSAATTUTAR.OptionsColumn.ReadOnly = True
        colEKSAATTUTAR.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(211, Byte), Integer))
        colEKSAATTUTAR.AppearanceHeader.Options.UseBackColor = True
        colEKSAATTUTAR.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(238, Byte), Integer))
        colEKSAATTUTAR.AppearanceCell.Options.UseBackColor = True
        bandEkBilgi.Columns.Add(colEKSAATTUTAR)
        colEKSAATTUTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colEKSAATTUTAR.DisplayFormat.FormatString = "n2"
        colEKSAATTUTAR.Summary.Add(New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EKSAATTUTAR", "{0:n2}"))

        colACIKLAMA.Name = "colACIKLAMA"
        colACIKLAMA.FieldName = "ACIKLAMA"
        colACIKLAMA.Caption = "Açıklama"
        colACIKLAMA.Width = 320
        colACIKLAMA.Visible = True
        colACIKLAMA.OptionsColumn.AllowEdit = True
        colACIKLAMA.OptionsColumn.ReadOnly = False
        colACIKLAMA.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(211, Byte), Integer))
        colACIKLAMA.AppearanceHeader.Options.UseBackColor = True
        colACIKLAMA.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(238, Byte), Integer))
        colACIKLAMA.AppearanceCell.Options.UseBackColor = True
        bandEkBilgi.Columns.Add(colACIKLAMA)
        colACIKLAMA.ColumnEdit = repoAciklama

        ' ─── Günlük izgara sütunları (viewGunluk) ─────────────────────────────────
        viewGunluk.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {detPERID, detTARIH, detGIRIS, detCIKIS, detHAKEDISSURE, detFIILINORMALSURE, detFM50SURE, detFM100SURE, detYILLIKIZINSURE, detUCRETSIZSURE, detMAZERETSURE, detRAPORSURE, detHAFTATATILISURE, detRESMITATILSURE, detEKSIKSURE, detRAPOREKSIKSURE, detDURUM, detKONTROL})

        detPERID.Name = "detPERID"
        detPERID.FieldName = "PERID"
        detPERID.Caption = "Personel No"
        detPERID.Width = 70
        detPERID.Visible = False

        detTARIH.Name = "detTARIH"
        detTARIH.FieldName = "TARIH"
        detTARIH.Caption = "Tarih"
        detTARIH.Width = 100
        detTARIH.Visible = True
        detTARIH.VisibleIndex = 0
        detTARIH.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        detTARIH.DisplayFormat.FormatString = "dd.MM.yyyy"

        detGIRIS.Name = "detGIRIS"
        detGIRIS.FieldName = "GIRIS"
        detGIRIS.Caption = "Giriş Tarihi / Saati"
        detGIRIS.Width = 150
        detGIRIS.Visible = True
        detGIRIS.VisibleIndex = 1

        detCIKIS.Name = "detCIKIS"
        detCIKIS.FieldName = "CIKIS"
        detCIKIS.Caption = "Çıkış Tarihi / Saati"
        detCIKIS.Width = 150
        detCIKIS.Visible = True
        detCIKIS.VisibleIndex = 2

        detHAKEDISSURE.Name = "detHAKEDISSURE"
        detHAKEDISSURE.FieldName = "HAKEDISSURE"
        detHAKEDISSURE.Caption = "Günlük Net Hakediş"
        detHAKEDISSURE.Width = 105
        detHAKEDISSURE.Visible = True
        detHAKEDISSURE.VisibleIndex = 3

        detFIILINORMALSURE.Name = "detFIILINORMALSURE"
        detFIILINORMALSURE.FieldName = "FIILINORMALSURE"
        detFIILINORMALSURE.Caption = "Fiilî Normal"
        detFIILINORMALSURE.Width = 105
        detFIILINORMALSURE.Visible = True
        detFIILINORMALSURE.VisibleIndex = 4

        detFM50SURE.Name = "detFM50SURE"
        detFM50SURE.FieldName = "FM50SURE"
        detFM50SURE.Caption = "%50 Mesai"
        detFM50SURE.Width = 105
        detFM50SURE.Visible = True
        detFM50SURE.VisibleIndex = 5

        detFM100SURE.Name = "detFM100SURE"
        detFM100SURE.FieldName = "FM100SURE"
        detFM100SURE.Caption = "%100 Mesai"
        detFM100SURE.Width = 105
        detFM100SURE.Visible = True
        detFM100SURE.VisibleIndex = 6

        detYILLIKIZINSURE.Name = "detYILLIKIZINSURE"
        detYILLIKIZINSURE.FieldName = "YILLIKIZINSURE"
        detYILLIKIZINSURE.Caption = "Yıllık İzin"
        detYILLIKIZINSURE.Width = 105
        detYILLIKIZINSURE.Visible = True
        detYILLIKIZINSURE.VisibleIndex = 7

        detUCRETSIZSURE.Name = "detUCRETSIZSURE"
        detUCRETSIZSURE.FieldName = "UCRETSIZSURE"
        detUCRETSIZSURE.Caption = "Ücretsiz İzin"
        detUCRETSIZSURE.Width = 105
        detUCRETSIZSURE.Visible = True
        detUCRETSIZSURE.VisibleIndex = 8

        detMAZERETSURE.Name = "detMAZERETSURE"
        detMAZERETSURE.FieldName = "MAZERETSURE"
        detMAZERETSURE.Caption = "Mazeret"
        detMAZERETSURE.Width = 105
        detMAZERETSURE.Visible = True
        detMAZERETSURE.VisibleIndex = 9

        detRAPORSURE.Name = "detRAPORSURE"
        detRAPORSURE.FieldName = "RAPORSURE"
        detRAPORSURE.Caption = "Rapor"
        detRAPORSURE.Width = 105
        detRAPORSURE.Visible = True
        detRAPORSURE.VisibleIndex = 10

        detHAFTATATILISURE.Name = "detHAFTATATILISURE"
        detHAFTATATILISURE.FieldName = "HAFTATATILISURE"
        detHAFTATATILISURE.Caption = "Hafta Tatili"
        detHAFTATATILISURE.Width = 105
        detHAFTATATILISURE.Visible = True
        detHAFTATATILISURE.VisibleIndex = 11

        detRESMITATILSURE.Name = "detRESMITATILSURE"
        detRESMITATILSURE.FieldName = "RESMITATILSURE"
        detRESMITATILSURE.Caption = "Resmî Tatil"
        detRESMITATILSURE.Width = 105
        detRESMITATILSURE.Visible = True
        detRESMITATILSURE.VisibleIndex = 12

        detEKSIKSURE.Name = "detEKSIKSURE"
        detEKSIKSURE.FieldName = "EKSIKSURE"
        detEKSIKSURE.Caption = "Eksik Saat"
        detEKSIKSURE.Width = 105
        detEKSIKSURE.Visible = True
        detEKSIKSURE.VisibleIndex = 13

        detRAPOREKSIKSURE.Name = "detRAPOREKSIKSURE"
        detRAPOREKSIKSURE.FieldName = "RAPOREKSIKSURE"
        detRAPOREKSIKSURE.Caption = "Rapor Eksiği (Aylık)"
        detRAPOREKSIKSURE.Width = 105
        detRAPOREKSIKSURE.Visible = True
        detRAPOREKSIKSURE.VisibleIndex = 14

        detDURUM.Name = "detDURUM"
        detDURUM.FieldName = "DURUM"
        detDURUM.Caption = "Durum"
        detDURUM.Width = 300
        detDURUM.Visible = True
        detDURUM.VisibleIndex = 15

        detKONTROL.Name = "detKONTROL"
        detKONTROL.FieldName = "KONTROL"
        detKONTROL.Caption = "Kontrol"
        detKONTROL.Width = 70
        detKONTROL.Visible = False

        '
        'FrmAylikPuantaj
        '
        AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ClientSize = New System.Drawing.Size(1560, 760)
        MinimumSize = New System.Drawing.Size(1220, 540)
        Controls.AddRange(New System.Windows.Forms.Control() {gridPuantaj, lblBilgi, lblDurum, lblDonem, pnlFiltre, barDockLeft, barDockRight, barDockBottom, barDockTop})
        Name = "FrmAylikPuantaj"
        Text = "Aylık Puantaj Özeti"
        CType(pnlFiltre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtYil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtAy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtDepartman.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtPersonel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gridPuantaj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(viewAylik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(viewGunluk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(repoDurum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(repoEkSaat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(repoAciklama, System.ComponentModel.ISupportInitialize).EndInit()
        CType(barManagerPuantaj, System.ComponentModel.ISupportInitialize).EndInit()
        pnlFiltre.ResumeLayout(False)
        pnlFiltre.PerformLayout()
        ResumeLayout(False)

    End Sub

End Class

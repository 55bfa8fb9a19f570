Partial Class FrmDiagram
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.DiagramControl1 = New DevExpress.XtraDiagram.DiagramControl()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.ApplicationMenu1 = New DevExpress.XtraBars.Ribbon.ApplicationMenu()
        Me.DiagramCommandNewFileBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandNewFileBarButtonItem()
        Me.DiagramCommandOpenFileBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandOpenFileBarButtonItem()
        Me.DiagramCommandSaveFileBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandSaveFileBarButtonItem()
        Me.DiagramCommandSaveFileAsBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandSaveFileAsBarButtonItem()
        Me.DiagramCommandShowPrintPreviewBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandShowPrintPreviewBarButtonItem()
        Me.DiagramCommandPrintMenuBarSplitButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandPrintMenuBarSplitButtonItem()
        Me.PrintMenuPopupMenu = New DevExpress.XtraBars.PopupMenu()
        Me.DiagramCommandPrintBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandPrintBarButtonItem()
        Me.DiagramCommandQuickPrintBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandQuickPrintBarButtonItem()
        Me.DiagramCommandExportAsBarSplitButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandExportAsBarSplitButtonItem()
        Me.ExportAsPopupMenu = New DevExpress.XtraBars.PopupMenu()
        Me.DiagramCommandExportDiagram_PNGBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandExportDiagram_PNGBarButtonItem()
        Me.DiagramCommandExportDiagram_JPEGBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandExportDiagram_JPEGBarButtonItem()
        Me.DiagramCommandExportDiagram_BMPBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandExportDiagram_BMPBarButtonItem()
        Me.DiagramCommandExportDiagram_GIFBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandExportDiagram_GIFBarButtonItem()
        Me.DiagramCommandExportToSvgBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandExportToSvgBarButtonItem()
        Me.DiagramCommandExportToPdfBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandExportToPdfBarButtonItem()
        Me.BarAndDockingController1 = New DevExpress.XtraBars.BarAndDockingController()
        Me.DiagramCommandUndoBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandUndoBarButtonItem()
        Me.DiagramCommandRedoBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandRedoBarButtonItem()
        Me.DiagramStatusBarShapeInfoBarButtonGroup1 = New DevExpress.XtraDiagram.Bars.DiagramStatusBarShapeInfoBarButtonGroup()
        Me.DiagramCommandStatusBarZoomEditorBarEditItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandStatusBarZoomEditorBarEditItem()
        Me.DiagramRepositoryItemZoomTrackBar1 = New DevExpress.XtraDiagram.Bars.DiagramCommandStatusBarZoomEditorBarEditItem.DiagramRepositoryItemZoomTrackBar()
        Me.DiagramStatusBarWidthBarStaticItem1 = New DevExpress.XtraDiagram.Bars.DiagramStatusBarWidthBarStaticItem()
        Me.DiagramStatusBarHeightBarStaticItem1 = New DevExpress.XtraDiagram.Bars.DiagramStatusBarHeightBarStaticItem()
        Me.DiagramStatusBarAngleBarStaticItem1 = New DevExpress.XtraDiagram.Bars.DiagramStatusBarAngleBarStaticItem()
        Me.DiagramCommandContainerPaddingBarDropDownItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandContainerPaddingBarDropDownItem()
        Me.DiagramCommandContainerPadding_P0BarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandContainerPadding_P0BarCheckItem()
        Me.DiagramCommandContainerPadding_P4BarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandContainerPadding_P4BarCheckItem()
        Me.DiagramCommandContainerPadding_P8BarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandContainerPadding_P8BarCheckItem()
        Me.DiagramCommandContainerPadding_P12BarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandContainerPadding_P12BarCheckItem()
        Me.DiagramCommandContainerPadding_P16BarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandContainerPadding_P16BarCheckItem()
        Me.DiagramCommandContainerPadding_P24BarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandContainerPadding_P24BarCheckItem()
        Me.DiagramCommandContainerPadding_P32BarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandContainerPadding_P32BarCheckItem()
        Me.DiagramCommandContainerHeaderPaddingBarDropDownItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandContainerHeaderPaddingBarDropDownItem()
        Me.DiagramCommandContainerHeaderPadding_P0BarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandContainerHeaderPadding_P0BarCheckItem()
        Me.DiagramCommandContainerHeaderPadding_P4BarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandContainerHeaderPadding_P4BarCheckItem()
        Me.DiagramCommandContainerHeaderPadding_P8BarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandContainerHeaderPadding_P8BarCheckItem()
        Me.DiagramCommandContainerHeaderPadding_P12BarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandContainerHeaderPadding_P12BarCheckItem()
        Me.DiagramCommandContainerHeaderPadding_P16BarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandContainerHeaderPadding_P16BarCheckItem()
        Me.DiagramCommandContainerHeaderPadding_P24BarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandContainerHeaderPadding_P24BarCheckItem()
        Me.DiagramCommandContainerHeaderPadding_P32BarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandContainerHeaderPadding_P32BarCheckItem()
        Me.DiagramCommandContainerStylesBarGalleryItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandContainerStylesBarGalleryItem()
        Me.DiagramCommandShowContainerHeaderBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandShowContainerHeaderBarCheckItem()
        Me.DiagramCommandCollapseSelectedContainersBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandCollapseSelectedContainersBarCheckItem()
        Me.DiagramCommandListOrientationBarDropDownItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandListOrientationBarDropDownItem()
        Me.DiagramCommandListOrientation_HorizontalBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandListOrientation_HorizontalBarCheckItem()
        Me.DiagramCommandListOrientation_VerticalBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandListOrientation_VerticalBarCheckItem()
        Me.DiagramCommandImageToolsBringToFrontContainerBarSplitButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandImageToolsBringToFrontContainerBarSplitButtonItem()
        Me.ImageToolsBringToFrontContainerPopupMenu = New DevExpress.XtraBars.PopupMenu()
        Me.DiagramCommandBringForwardBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandBringForwardBarButtonItem()
        Me.DiagramCommandBringToFrontBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandBringToFrontBarButtonItem()
        Me.DiagramCommandImageToolsSendToBackContainerBarSplitButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandImageToolsSendToBackContainerBarSplitButtonItem()
        Me.ImageToolsSendToBackContainerPopupMenu = New DevExpress.XtraBars.PopupMenu()
        Me.DiagramCommandSendBackwardBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandSendBackwardBarButtonItem()
        Me.DiagramCommandSendToBackBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandSendToBackBarButtonItem()
        Me.DiagramCommandImageToolsRotateBarDropDownItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandImageToolsRotateBarDropDownItem()
        Me.DiagramCommandRotate_Right90BarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandRotate_Right90BarButtonItem()
        Me.DiagramCommandRotate_Left90BarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandRotate_Left90BarButtonItem()
        Me.DiagramCommandFlipImage_VerticalBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandFlipImage_VerticalBarButtonItem()
        Me.DiagramCommandFlipImage_HorizontalBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandFlipImage_HorizontalBarButtonItem()
        Me.DiagramCommandImageToolsStretchModeBarDropDownItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandImageToolsStretchModeBarDropDownItem()
        Me.DiagramCommandSetSelectedImagesStretchMode_StretchBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandSetSelectedImagesStretchMode_StretchBarCheckItem()
        Me.DiagramCommandSetSelectedImagesStretchMode_UniformBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandSetSelectedImagesStretchMode_UniformBarCheckItem()
        Me.DiagramCommandSetSelectedImagesStretchMode_UniformToFillBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandSetSelectedImagesStretchMode_UniformToFillBarCheckItem()
        Me.DiagramCommandImageToolsSetImageScaleBarDropDownItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandImageToolsSetImageScaleBarDropDownItem()
        Me.DiagramCommandImageToolsSetImageScale_0_25BarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandImageToolsSetImageScale_0_25BarCheckItem()
        Me.DiagramCommandImageToolsSetImageScale_0_5BarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandImageToolsSetImageScale_0_5BarCheckItem()
        Me.DiagramCommandImageToolsSetImageScale_0_75BarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandImageToolsSetImageScale_0_75BarCheckItem()
        Me.DiagramCommandImageToolsSetImageScale_1BarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandImageToolsSetImageScale_1BarCheckItem()
        Me.DiagramCommandImageToolsSetImageScale_1_5BarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandImageToolsSetImageScale_1_5BarCheckItem()
        Me.DiagramCommandImageToolsSetImageScale_2BarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandImageToolsSetImageScale_2BarCheckItem()
        Me.DiagramCommandImageToolsSetImageScale_4BarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandImageToolsSetImageScale_4BarCheckItem()
        Me.DiagramCommandResetSelectedImagesBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandResetSelectedImagesBarButtonItem()
        Me.DiagramCommandLoadImageBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandLoadImageBarButtonItem()
        Me.DiagramCommandShowRulersBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandShowRulersBarCheckItem()
        Me.DiagramCommandShowGridBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandShowGridBarCheckItem()
        Me.DiagramCommandShowPageBreaksBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandShowPageBreaksBarCheckItem()
        Me.DiagramCommandPanesBarDropDownItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandPanesBarDropDownItem()
        Me.DiagramCommandShapesPanelBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandShapesPanelBarCheckItem()
        Me.DiagramCommandPropertiesPanelBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandPropertiesPanelBarCheckItem()
        Me.DiagramCommandPanAndZoomPanelBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandPanAndZoomPanelBarCheckItem()
        Me.DiagramCommandFitToPageBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandFitToPageBarButtonItem()
        Me.DiagramCommandFitToWidthBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandFitToWidthBarButtonItem()
        Me.DiagramCommandPageOrientationBarDropDownItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandPageOrientationBarDropDownItem()
        Me.DiagramCommandPageOrientation_HorizontalBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandPageOrientation_HorizontalBarCheckItem()
        Me.DiagramCommandPageOrientation_VerticalBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandPageOrientation_VerticalBarCheckItem()
        Me.DiagramCommandPageSizeBarDropDownItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandPageSizeBarDropDownItem()
        Me.DiagramCommandPageSize_LetterBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandPageSize_LetterBarCheckItem()
        Me.DiagramCommandPageSize_TabloidBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandPageSize_TabloidBarCheckItem()
        Me.DiagramCommandPageSize_LegalBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandPageSize_LegalBarCheckItem()
        Me.DiagramCommandPageSize_StatementBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandPageSize_StatementBarCheckItem()
        Me.DiagramCommandPageSize_ExecutiveBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandPageSize_ExecutiveBarCheckItem()
        Me.DiagramCommandPageSize_A3BarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandPageSize_A3BarCheckItem()
        Me.DiagramCommandPageSize_A4BarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandPageSize_A4BarCheckItem()
        Me.DiagramCommandPageSize_A5BarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandPageSize_A5BarCheckItem()
        Me.DiagramCommandPageSize_B4BarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandPageSize_B4BarCheckItem()
        Me.DiagramCommandPageSize_B5BarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandPageSize_B5BarCheckItem()
        Me.DiagramCommandFitToDrawingBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandFitToDrawingBarButtonItem()
        Me.DiagramCommandSetPageParameters_PageSizeBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandSetPageParameters_PageSizeBarButtonItem()
        Me.DiagramCommandAutoSizeBarDropDownItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandAutoSizeBarDropDownItem()
        Me.DiagramCommandAutoSize_NoneBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandAutoSize_NoneBarCheckItem()
        Me.DiagramCommandAutoSize_AutoSizeBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandAutoSize_AutoSizeBarCheckItem()
        Me.DiagramCommandAutoSize_FillBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandAutoSize_FillBarCheckItem()
        Me.DiagramCommandThemesBarGalleryItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandThemesBarGalleryItem()
        Me.DiagramCommandSnapToItemsBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandSnapToItemsBarCheckItem()
        Me.DiagramCommandSnapToGridBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandSnapToGridBarCheckItem()
        Me.DiagramCommandReLayoutBarDropDownItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandReLayoutBarDropDownItem()
        Me.DiagramReLayoutTreeBarHeaderItem1 = New DevExpress.XtraDiagram.Bars.DiagramReLayoutTreeBarHeaderItem()
        Me.DiagramCommandTreeLayout_DownBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandTreeLayout_DownBarButtonItem()
        Me.DiagramCommandTreeLayout_UpBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandTreeLayout_UpBarButtonItem()
        Me.DiagramCommandTreeLayout_RightBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandTreeLayout_RightBarButtonItem()
        Me.DiagramCommandTreeLayout_LeftBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandTreeLayout_LeftBarButtonItem()
        Me.DiagramReLayoutTipOverTreeHeaderBarHeaderItem1 = New DevExpress.XtraDiagram.Bars.DiagramReLayoutTipOverTreeHeaderBarHeaderItem()
        Me.DiagramCommandTipOverTreeLayout_LeftToRightBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandTipOverTreeLayout_LeftToRightBarButtonItem()
        Me.DiagramCommandTipOverTreeLayout_RightToLeftBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandTipOverTreeLayout_RightToLeftBarButtonItem()
        Me.DiagramReLayoutMindMapTreeHeaderBarHeaderItem1 = New DevExpress.XtraDiagram.Bars.DiagramReLayoutMindMapTreeHeaderBarHeaderItem()
        Me.DiagramCommandMindMapTreeLayout_HorizontalBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandMindMapTreeLayout_HorizontalBarButtonItem()
        Me.DiagramCommandMindMapTreeLayout_VerticalBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandMindMapTreeLayout_VerticalBarButtonItem()
        Me.DiagramReLayoutSugiyamaBarHeaderItem1 = New DevExpress.XtraDiagram.Bars.DiagramReLayoutSugiyamaBarHeaderItem()
        Me.DiagramCommandSugiyamaLayout_DownBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandSugiyamaLayout_DownBarButtonItem()
        Me.DiagramCommandSugiyamaLayout_UpBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandSugiyamaLayout_UpBarButtonItem()
        Me.DiagramCommandSugiyamaLayout_RightBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandSugiyamaLayout_RightBarButtonItem()
        Me.DiagramCommandSugiyamaLayout_LeftBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandSugiyamaLayout_LeftBarButtonItem()
        Me.DiagramReLayoutCircularHeaderBarHeaderItem1 = New DevExpress.XtraDiagram.Bars.DiagramReLayoutCircularHeaderBarHeaderItem()
        Me.DiagramCommandCircularLayoutBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandCircularLayoutBarButtonItem()
        Me.DiagramCommandChangeConnectorTypeBarDropDownItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandChangeConnectorTypeBarDropDownItem()
        Me.DiagramCommandChangeConnectorType_RightAngleBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandChangeConnectorType_RightAngleBarButtonItem()
        Me.DiagramCommandChangeConnectorType_CurvedBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandChangeConnectorType_CurvedBarButtonItem()
        Me.DiagramCommandChangeConnectorType_StraightBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandChangeConnectorType_StraightBarButtonItem()
        Me.DiagramCommandReLayoutPartsBarDropDownItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandReLayoutPartsBarDropDownItem()
        Me.DiagramReLayoutPartsTreeHeaderBarHeaderItem1 = New DevExpress.XtraDiagram.Bars.DiagramReLayoutPartsTreeHeaderBarHeaderItem()
        Me.DiagramCommandTreeLayoutForSubordinates_TopToBottomBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandTreeLayoutForSubordinates_TopToBottomBarButtonItem()
        Me.DiagramCommandTreeLayoutForSubordinates_BottomToTopBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandTreeLayoutForSubordinates_BottomToTopBarButtonItem()
        Me.DiagramCommandTreeLayoutForSubordinates_LeftToRightBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandTreeLayoutForSubordinates_LeftToRightBarButtonItem()
        Me.DiagramCommandTreeLayoutForSubordinates_RightToLeftBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandTreeLayoutForSubordinates_RightToLeftBarButtonItem()
        Me.DiagramReLayoutPartsTipOverTreeHeaderBarHeaderItem1 = New DevExpress.XtraDiagram.Bars.DiagramReLayoutPartsTipOverTreeHeaderBarHeaderItem()
        Me.DiagramCommandTipOverTreeLayoutForSubordinates_LeftToRightBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandTipOverTreeLayoutForSubordinates_LeftToRightBarButtonItem()
        Me.DiagramCommandTipOverTreeLayoutForSubordinates_RightToLeftBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandTipOverTreeLayoutForSubordinates_RightToLeftBarButtonItem()
        Me.DiagramReLayoutPartsMindMapTreeHeaderBarHeaderItem1 = New DevExpress.XtraDiagram.Bars.DiagramReLayoutPartsMindMapTreeHeaderBarHeaderItem()
        Me.DiagramCommandMindMapTreeLayoutForSubordinates_HorizontalBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandMindMapTreeLayoutForSubordinates_HorizontalBarButtonItem()
        Me.DiagramCommandMindMapTreeLayoutForSubordinates_VerticalBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandMindMapTreeLayoutForSubordinates_VerticalBarButtonItem()
        Me.DiagramCommandInsertContainerBarSplitButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandInsertContainerBarSplitButtonItem()
        Me.InsertContainerPopupMenu = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown()
        Me.DiagramCommandInsertListBarSplitButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandInsertListBarSplitButtonItem()
        Me.InsertListPopupMenu = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown()
        Me.DiagramCommandInsertImageBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandInsertImageBarButtonItem()
        Me.DiagramCommandPasteBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandPasteBarButtonItem()
        Me.DiagramCommandCutBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandCutBarButtonItem()
        Me.DiagramCommandCopyBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandCopyBarButtonItem()
        Me.BarButtonGroup1 = New DevExpress.XtraBars.BarButtonGroup()
        Me.DiagramCommandFontFamilyBarEditItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandFontFamilyBarEditItem()
        Me.RepositoryItemFontEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemFontEdit()
        Me.DiagramCommandFontSizeBarEditItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandFontSizeBarEditItem()
        Me.RepositoryItemDiagramFontSizeEdit1 = New DevExpress.XtraDiagram.Bars.RepositoryItemDiagramFontSizeEdit()
        Me.DiagramCommandIncreaseFontSizeBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandIncreaseFontSizeBarButtonItem()
        Me.DiagramCommandDecreaseFontSizeBarButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandDecreaseFontSizeBarButtonItem()
        Me.BarButtonGroup2 = New DevExpress.XtraBars.BarButtonGroup()
        Me.DiagramCommandToggleFontBoldBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandToggleFontBoldBarCheckItem()
        Me.DiagramCommandToggleFontItalicBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandToggleFontItalicBarCheckItem()
        Me.DiagramCommandToggleFontUnderlineBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandToggleFontUnderlineBarCheckItem()
        Me.DiagramCommandToggleFontStrikethroughBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandToggleFontStrikethroughBarCheckItem()
        Me.DiagramCommandForegroundColorBarSplitButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandForegroundColorBarSplitButtonItem()
        Me.BarButtonGroup3 = New DevExpress.XtraBars.BarButtonGroup()
        Me.DiagramCommandSetVerticalAlignment_TopBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandSetVerticalAlignment_TopBarCheckItem()
        Me.DiagramCommandSetVerticalAlignment_CenterBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandSetVerticalAlignment_CenterBarCheckItem()
        Me.DiagramCommandSetVerticalAlignment_BottomBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandSetVerticalAlignment_BottomBarCheckItem()
        Me.BarButtonGroup4 = New DevExpress.XtraBars.BarButtonGroup()
        Me.DiagramCommandSetHorizontalAlignment_LeftBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandSetHorizontalAlignment_LeftBarCheckItem()
        Me.DiagramCommandSetHorizontalAlignment_CenterBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandSetHorizontalAlignment_CenterBarCheckItem()
        Me.DiagramCommandSetHorizontalAlignment_RightBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandSetHorizontalAlignment_RightBarCheckItem()
        Me.DiagramCommandSelectPointerToolBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandSelectPointerToolBarCheckItem()
        Me.DiagramCommandSelectConnectorToolBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandSelectConnectorToolBarCheckItem()
        Me.DiagramCommandToolsContainerCheckDropDownItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandToolsContainerCheckDropDownItem()
        Me.ToolsContainerPopupMenu = New DevExpress.XtraBars.PopupMenu()
        Me.DiagramCommandSelectRectangleToolBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandSelectRectangleToolBarCheckItem()
        Me.DiagramCommandSelectEllipseToolBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandSelectEllipseToolBarCheckItem()
        Me.DiagramCommandSelectRightTriangleToolBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandSelectRightTriangleToolBarCheckItem()
        Me.DiagramCommandSelectHexagonToolBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandSelectHexagonToolBarCheckItem()
        Me.DiagramCommandSelectPanToolBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandSelectPanToolBarCheckItem()
        Me.DiagramCommandSelectTextToolBarCheckItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandSelectTextToolBarCheckItem()
        Me.DiagramCommandShapeStylesBarGalleryItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandShapeStylesBarGalleryItem()
        Me.DiagramCommandBackgroundColorBarSplitButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandBackgroundColorBarSplitButtonItem()
        Me.DiagramCommandStrokeColorBarSplitButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandStrokeColorBarSplitButtonItem()
        Me.DiagramCommandBringToFrontBarSplitButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandBringToFrontBarSplitButtonItem()
        Me.BringToFrontPopupMenu = New DevExpress.XtraBars.PopupMenu()
        Me.DiagramCommandSendToBackBarSplitButtonItem1 = New DevExpress.XtraDiagram.Bars.DiagramCommandSendToBackBarSplitButtonItem()
        Me.SendToBackPopupMenu = New DevExpress.XtraBars.PopupMenu()
        Me.DiagramContainerToolsRibbonPageCategory1 = New DevExpress.XtraDiagram.Bars.DiagramContainerToolsRibbonPageCategory()
        Me.DiagramFormatContainerRibbonPage1 = New DevExpress.XtraDiagram.Bars.DiagramFormatContainerRibbonPage()
        Me.DiagramContainerSizeRibbonPageGroup1 = New DevExpress.XtraDiagram.Bars.DiagramContainerSizeRibbonPageGroup()
        Me.DiagramContainerStylesRibbonPageGroup1 = New DevExpress.XtraDiagram.Bars.DiagramContainerStylesRibbonPageGroup()
        Me.DiagramImageToolsRibbonPageCategory1 = New DevExpress.XtraDiagram.Bars.DiagramImageToolsRibbonPageCategory()
        Me.DiagramFormatImageRibbonPage1 = New DevExpress.XtraDiagram.Bars.DiagramFormatImageRibbonPage()
        Me.DiagramImageTools_ArrangeRibbonPageGroup1 = New DevExpress.XtraDiagram.Bars.DiagramImageTools_ArrangeRibbonPageGroup()
        Me.DiagramImageTools_PictureRibbonPageGroup1 = New DevExpress.XtraDiagram.Bars.DiagramImageTools_PictureRibbonPageGroup()
        Me.DiagramHomeRibbonPage1 = New DevExpress.XtraDiagram.Bars.DiagramHomeRibbonPage()
        Me.DiagramClipboardRibbonPageGroup1 = New DevExpress.XtraDiagram.Bars.DiagramClipboardRibbonPageGroup()
        Me.DiagramFontRibbonPageGroup1 = New DevExpress.XtraDiagram.Bars.DiagramFontRibbonPageGroup()
        Me.DiagramParagraphRibbonPageGroup1 = New DevExpress.XtraDiagram.Bars.DiagramParagraphRibbonPageGroup()
        Me.DiagramToolsRibbonPageGroup1 = New DevExpress.XtraDiagram.Bars.DiagramToolsRibbonPageGroup()
        Me.DiagramShapeStylesRibbonPageGroup1 = New DevExpress.XtraDiagram.Bars.DiagramShapeStylesRibbonPageGroup()
        Me.DiagramArrangeRibbonPageGroup1 = New DevExpress.XtraDiagram.Bars.DiagramArrangeRibbonPageGroup()
        Me.DiagramInsertRibbonPage1 = New DevExpress.XtraDiagram.Bars.DiagramInsertRibbonPage()
        Me.DiagramDiagramPartsRibbonPageGroup1 = New DevExpress.XtraDiagram.Bars.DiagramDiagramPartsRibbonPageGroup()
        Me.DiagramDesignRibbonPage1 = New DevExpress.XtraDiagram.Bars.DiagramDesignRibbonPage()
        Me.DiagramPageSetupRibbonPageGroup1 = New DevExpress.XtraDiagram.Bars.DiagramPageSetupRibbonPageGroup()
        Me.DiagramThemesRibbonPageGroup1 = New DevExpress.XtraDiagram.Bars.DiagramThemesRibbonPageGroup()
        Me.DiagramOptionsRibbonPageGroup1 = New DevExpress.XtraDiagram.Bars.DiagramOptionsRibbonPageGroup()
        Me.DiagramTreeLayoutRibbonPageGroup1 = New DevExpress.XtraDiagram.Bars.DiagramTreeLayoutRibbonPageGroup()
        Me.DiagramViewRibbonPage1 = New DevExpress.XtraDiagram.Bars.DiagramViewRibbonPage()
        Me.DiagramShowRibbonPageGroup1 = New DevExpress.XtraDiagram.Bars.DiagramShowRibbonPageGroup()
        Me.DiagramZoomRibbonPageGroup1 = New DevExpress.XtraDiagram.Bars.DiagramZoomRibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.DiagramBarController1 = New DevExpress.XtraDiagram.Bars.DiagramBarController()
        Me.DiagramDataBindingController1 = New DevExpress.XtraDiagram.DiagramDataBindingController()
        Me.PERSONELBindingSource = New System.Windows.Forms.BindingSource()
        CType(Me.DiagramControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintMenuPopupMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExportAsPopupMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DiagramRepositoryItemZoomTrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageToolsBringToFrontContainerPopupMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageToolsSendToBackContainerPopupMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InsertContainerPopupMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InsertListPopupMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemFontEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDiagramFontSizeEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToolsContainerPopupMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BringToFrontPopupMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SendToBackPopupMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DiagramBarController1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DiagramDataBindingController1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DiagramDataBindingController1.TemplateDiagram, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PERSONELBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DiagramControl1
        '
        Me.DiagramControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DiagramControl1.Location = New System.Drawing.Point(0, 162)
        Me.DiagramControl1.Name = "DiagramControl1"
        Me.DiagramControl1.OptionsBehavior.SelectedStencils = New DevExpress.Diagram.Core.StencilCollection(New String() {"BasicShapes", "BasicFlowchartShapes"})
        Me.DiagramControl1.OptionsView.PaperKind = System.Drawing.Printing.PaperKind.Letter
        Me.DiagramControl1.Size = New System.Drawing.Size(916, 394)
        Me.DiagramControl1.TabIndex = 0
        Me.DiagramControl1.Text = "DiagramControl1"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ApplicationButtonDropDownControl = Me.ApplicationMenu1
        Me.RibbonControl1.AutoHideEmptyItems = True
        Me.RibbonControl1.Controller = Me.BarAndDockingController1
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.DiagramCommandNewFileBarButtonItem1, Me.DiagramCommandOpenFileBarButtonItem1, Me.DiagramCommandSaveFileBarButtonItem1, Me.DiagramCommandSaveFileAsBarButtonItem1, Me.DiagramCommandShowPrintPreviewBarButtonItem1, Me.DiagramCommandPrintMenuBarSplitButtonItem1, Me.DiagramCommandPrintBarButtonItem1, Me.DiagramCommandQuickPrintBarButtonItem1, Me.DiagramCommandExportAsBarSplitButtonItem1, Me.DiagramCommandExportDiagram_PNGBarButtonItem1, Me.DiagramCommandExportDiagram_JPEGBarButtonItem1, Me.DiagramCommandExportDiagram_BMPBarButtonItem1, Me.DiagramCommandExportDiagram_GIFBarButtonItem1, Me.DiagramCommandExportToSvgBarButtonItem1, Me.DiagramCommandExportToPdfBarButtonItem1, Me.DiagramCommandUndoBarButtonItem1, Me.DiagramCommandRedoBarButtonItem1, Me.DiagramStatusBarShapeInfoBarButtonGroup1, Me.DiagramCommandStatusBarZoomEditorBarEditItem1, Me.DiagramStatusBarWidthBarStaticItem1, Me.DiagramStatusBarHeightBarStaticItem1, Me.DiagramStatusBarAngleBarStaticItem1, Me.DiagramCommandContainerPaddingBarDropDownItem1, Me.DiagramCommandContainerHeaderPaddingBarDropDownItem1, Me.DiagramCommandContainerPadding_P0BarCheckItem1, Me.DiagramCommandContainerPadding_P4BarCheckItem1, Me.DiagramCommandContainerPadding_P8BarCheckItem1, Me.DiagramCommandContainerPadding_P12BarCheckItem1, Me.DiagramCommandContainerPadding_P16BarCheckItem1, Me.DiagramCommandContainerPadding_P24BarCheckItem1, Me.DiagramCommandContainerPadding_P32BarCheckItem1, Me.DiagramCommandContainerHeaderPadding_P0BarCheckItem1, Me.DiagramCommandContainerHeaderPadding_P4BarCheckItem1, Me.DiagramCommandContainerHeaderPadding_P8BarCheckItem1, Me.DiagramCommandContainerHeaderPadding_P12BarCheckItem1, Me.DiagramCommandContainerHeaderPadding_P16BarCheckItem1, Me.DiagramCommandContainerHeaderPadding_P24BarCheckItem1, Me.DiagramCommandContainerHeaderPadding_P32BarCheckItem1, Me.DiagramCommandContainerStylesBarGalleryItem1, Me.DiagramCommandShowContainerHeaderBarCheckItem1, Me.DiagramCommandCollapseSelectedContainersBarCheckItem1, Me.DiagramCommandListOrientationBarDropDownItem1, Me.DiagramCommandListOrientation_HorizontalBarCheckItem1, Me.DiagramCommandListOrientation_VerticalBarCheckItem1, Me.DiagramCommandImageToolsBringToFrontContainerBarSplitButtonItem1, Me.DiagramCommandImageToolsSendToBackContainerBarSplitButtonItem1, Me.DiagramCommandBringForwardBarButtonItem1, Me.DiagramCommandBringToFrontBarButtonItem1, Me.DiagramCommandSendBackwardBarButtonItem1, Me.DiagramCommandSendToBackBarButtonItem1, Me.DiagramCommandImageToolsRotateBarDropDownItem1, Me.DiagramCommandImageToolsStretchModeBarDropDownItem1, Me.DiagramCommandImageToolsSetImageScaleBarDropDownItem1, Me.DiagramCommandResetSelectedImagesBarButtonItem1, Me.DiagramCommandLoadImageBarButtonItem1, Me.DiagramCommandRotate_Right90BarButtonItem1, Me.DiagramCommandRotate_Left90BarButtonItem1, Me.DiagramCommandFlipImage_VerticalBarButtonItem1, Me.DiagramCommandFlipImage_HorizontalBarButtonItem1, Me.DiagramCommandSetSelectedImagesStretchMode_StretchBarCheckItem1, Me.DiagramCommandSetSelectedImagesStretchMode_UniformBarCheckItem1, Me.DiagramCommandSetSelectedImagesStretchMode_UniformToFillBarCheckItem1, Me.DiagramCommandImageToolsSetImageScale_0_25BarCheckItem1, Me.DiagramCommandImageToolsSetImageScale_0_5BarCheckItem1, Me.DiagramCommandImageToolsSetImageScale_0_75BarCheckItem1, Me.DiagramCommandImageToolsSetImageScale_1BarCheckItem1, Me.DiagramCommandImageToolsSetImageScale_1_5BarCheckItem1, Me.DiagramCommandImageToolsSetImageScale_2BarCheckItem1, Me.DiagramCommandImageToolsSetImageScale_4BarCheckItem1, Me.DiagramCommandShowRulersBarCheckItem1, Me.DiagramCommandShowGridBarCheckItem1, Me.DiagramCommandShowPageBreaksBarCheckItem1, Me.DiagramCommandPanesBarDropDownItem1, Me.DiagramCommandShapesPanelBarCheckItem1, Me.DiagramCommandPropertiesPanelBarCheckItem1, Me.DiagramCommandPanAndZoomPanelBarCheckItem1, Me.DiagramCommandFitToPageBarButtonItem1, Me.DiagramCommandFitToWidthBarButtonItem1, Me.DiagramCommandPageOrientationBarDropDownItem1, Me.DiagramCommandPageSizeBarDropDownItem1, Me.DiagramCommandAutoSizeBarDropDownItem1, Me.DiagramCommandPageOrientation_HorizontalBarCheckItem1, Me.DiagramCommandPageOrientation_VerticalBarCheckItem1, Me.DiagramCommandPageSize_LetterBarCheckItem1, Me.DiagramCommandPageSize_TabloidBarCheckItem1, Me.DiagramCommandPageSize_LegalBarCheckItem1, Me.DiagramCommandPageSize_StatementBarCheckItem1, Me.DiagramCommandPageSize_ExecutiveBarCheckItem1, Me.DiagramCommandPageSize_A3BarCheckItem1, Me.DiagramCommandPageSize_A4BarCheckItem1, Me.DiagramCommandPageSize_A5BarCheckItem1, Me.DiagramCommandPageSize_B4BarCheckItem1, Me.DiagramCommandPageSize_B5BarCheckItem1, Me.DiagramCommandFitToDrawingBarButtonItem1, Me.DiagramCommandSetPageParameters_PageSizeBarButtonItem1, Me.DiagramCommandAutoSize_NoneBarCheckItem1, Me.DiagramCommandAutoSize_AutoSizeBarCheckItem1, Me.DiagramCommandAutoSize_FillBarCheckItem1, Me.DiagramCommandThemesBarGalleryItem1, Me.DiagramCommandSnapToItemsBarCheckItem1, Me.DiagramCommandSnapToGridBarCheckItem1, Me.DiagramCommandReLayoutBarDropDownItem1, Me.DiagramCommandChangeConnectorTypeBarDropDownItem1, Me.DiagramCommandReLayoutPartsBarDropDownItem1, Me.DiagramReLayoutTreeBarHeaderItem1, Me.DiagramCommandTreeLayout_DownBarButtonItem1, Me.DiagramCommandTreeLayout_UpBarButtonItem1, Me.DiagramCommandTreeLayout_RightBarButtonItem1, Me.DiagramCommandTreeLayout_LeftBarButtonItem1, Me.DiagramReLayoutTipOverTreeHeaderBarHeaderItem1, Me.DiagramCommandTipOverTreeLayout_LeftToRightBarButtonItem1, Me.DiagramCommandTipOverTreeLayout_RightToLeftBarButtonItem1, Me.DiagramReLayoutMindMapTreeHeaderBarHeaderItem1, Me.DiagramCommandMindMapTreeLayout_HorizontalBarButtonItem1, Me.DiagramCommandMindMapTreeLayout_VerticalBarButtonItem1, Me.DiagramReLayoutSugiyamaBarHeaderItem1, Me.DiagramCommandSugiyamaLayout_DownBarButtonItem1, Me.DiagramCommandSugiyamaLayout_UpBarButtonItem1, Me.DiagramCommandSugiyamaLayout_RightBarButtonItem1, Me.DiagramCommandSugiyamaLayout_LeftBarButtonItem1, Me.DiagramReLayoutCircularHeaderBarHeaderItem1, Me.DiagramCommandCircularLayoutBarButtonItem1, Me.DiagramCommandChangeConnectorType_RightAngleBarButtonItem1, Me.DiagramCommandChangeConnectorType_CurvedBarButtonItem1, Me.DiagramCommandChangeConnectorType_StraightBarButtonItem1, Me.DiagramReLayoutPartsTreeHeaderBarHeaderItem1, Me.DiagramCommandTreeLayoutForSubordinates_TopToBottomBarButtonItem1, Me.DiagramCommandTreeLayoutForSubordinates_BottomToTopBarButtonItem1, Me.DiagramCommandTreeLayoutForSubordinates_LeftToRightBarButtonItem1, Me.DiagramCommandTreeLayoutForSubordinates_RightToLeftBarButtonItem1, Me.DiagramReLayoutPartsTipOverTreeHeaderBarHeaderItem1, Me.DiagramCommandTipOverTreeLayoutForSubordinates_LeftToRightBarButtonItem1, Me.DiagramCommandTipOverTreeLayoutForSubordinates_RightToLeftBarButtonItem1, Me.DiagramReLayoutPartsMindMapTreeHeaderBarHeaderItem1, Me.DiagramCommandMindMapTreeLayoutForSubordinates_HorizontalBarButtonItem1, Me.DiagramCommandMindMapTreeLayoutForSubordinates_VerticalBarButtonItem1, Me.DiagramCommandInsertContainerBarSplitButtonItem1, Me.DiagramCommandInsertListBarSplitButtonItem1, Me.DiagramCommandInsertImageBarButtonItem1, Me.DiagramCommandPasteBarButtonItem1, Me.DiagramCommandCutBarButtonItem1, Me.DiagramCommandCopyBarButtonItem1, Me.BarButtonGroup1, Me.DiagramCommandFontFamilyBarEditItem1, Me.DiagramCommandFontSizeBarEditItem1, Me.DiagramCommandIncreaseFontSizeBarButtonItem1, Me.DiagramCommandDecreaseFontSizeBarButtonItem1, Me.BarButtonGroup2, Me.DiagramCommandToggleFontBoldBarCheckItem1, Me.DiagramCommandToggleFontItalicBarCheckItem1, Me.DiagramCommandToggleFontUnderlineBarCheckItem1, Me.DiagramCommandToggleFontStrikethroughBarCheckItem1, Me.DiagramCommandForegroundColorBarSplitButtonItem1, Me.BarButtonGroup3, Me.DiagramCommandSetVerticalAlignment_TopBarCheckItem1, Me.DiagramCommandSetVerticalAlignment_CenterBarCheckItem1, Me.DiagramCommandSetVerticalAlignment_BottomBarCheckItem1, Me.BarButtonGroup4, Me.DiagramCommandSetHorizontalAlignment_LeftBarCheckItem1, Me.DiagramCommandSetHorizontalAlignment_CenterBarCheckItem1, Me.DiagramCommandSetHorizontalAlignment_RightBarCheckItem1, Me.DiagramCommandSelectPointerToolBarCheckItem1, Me.DiagramCommandSelectConnectorToolBarCheckItem1, Me.DiagramCommandToolsContainerCheckDropDownItem1, Me.DiagramCommandSelectPanToolBarCheckItem1, Me.DiagramCommandSelectTextToolBarCheckItem1, Me.DiagramCommandSelectRectangleToolBarCheckItem1, Me.DiagramCommandSelectEllipseToolBarCheckItem1, Me.DiagramCommandSelectRightTriangleToolBarCheckItem1, Me.DiagramCommandSelectHexagonToolBarCheckItem1, Me.DiagramCommandShapeStylesBarGalleryItem1, Me.DiagramCommandBackgroundColorBarSplitButtonItem1, Me.DiagramCommandStrokeColorBarSplitButtonItem1, Me.DiagramCommandBringToFrontBarSplitButtonItem1, Me.DiagramCommandSendToBackBarSplitButtonItem1})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 176
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.PageCategories.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageCategory() {Me.DiagramContainerToolsRibbonPageCategory1, Me.DiagramImageToolsRibbonPageCategory1})
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.DiagramHomeRibbonPage1, Me.DiagramInsertRibbonPage1, Me.DiagramDesignRibbonPage1, Me.DiagramViewRibbonPage1})
        Me.RibbonControl1.QuickToolbarItemLinks.Add(Me.DiagramCommandSaveFileBarButtonItem1)
        Me.RibbonControl1.QuickToolbarItemLinks.Add(Me.DiagramCommandUndoBarButtonItem1)
        Me.RibbonControl1.QuickToolbarItemLinks.Add(Me.DiagramCommandRedoBarButtonItem1)
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.DiagramRepositoryItemZoomTrackBar1, Me.RepositoryItemFontEdit1, Me.RepositoryItemDiagramFontSizeEdit1})
        Me.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2013
        Me.RibbonControl1.Size = New System.Drawing.Size(916, 162)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Above
        '
        'ApplicationMenu1
        '
        Me.ApplicationMenu1.ItemLinks.Add(Me.DiagramCommandNewFileBarButtonItem1)
        Me.ApplicationMenu1.ItemLinks.Add(Me.DiagramCommandOpenFileBarButtonItem1)
        Me.ApplicationMenu1.ItemLinks.Add(Me.DiagramCommandSaveFileBarButtonItem1)
        Me.ApplicationMenu1.ItemLinks.Add(Me.DiagramCommandSaveFileAsBarButtonItem1)
        Me.ApplicationMenu1.ItemLinks.Add(Me.DiagramCommandShowPrintPreviewBarButtonItem1)
        Me.ApplicationMenu1.ItemLinks.Add(Me.DiagramCommandPrintMenuBarSplitButtonItem1)
        Me.ApplicationMenu1.ItemLinks.Add(Me.DiagramCommandExportAsBarSplitButtonItem1)
        Me.ApplicationMenu1.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesTextDescription
        Me.ApplicationMenu1.MinWidth = 350
        Me.ApplicationMenu1.Name = "ApplicationMenu1"
        Me.ApplicationMenu1.Ribbon = Me.RibbonControl1
        '
        'DiagramCommandNewFileBarButtonItem1
        '
        Me.DiagramCommandNewFileBarButtonItem1.Id = 1
        Me.DiagramCommandNewFileBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandNewFileBarButtonItem1.Name = "DiagramCommandNewFileBarButtonItem1"
        '
        'DiagramCommandOpenFileBarButtonItem1
        '
        Me.DiagramCommandOpenFileBarButtonItem1.Id = 2
        Me.DiagramCommandOpenFileBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandOpenFileBarButtonItem1.Name = "DiagramCommandOpenFileBarButtonItem1"
        '
        'DiagramCommandSaveFileBarButtonItem1
        '
        Me.DiagramCommandSaveFileBarButtonItem1.Id = 3
        Me.DiagramCommandSaveFileBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandSaveFileBarButtonItem1.Name = "DiagramCommandSaveFileBarButtonItem1"
        '
        'DiagramCommandSaveFileAsBarButtonItem1
        '
        Me.DiagramCommandSaveFileAsBarButtonItem1.Id = 4
        Me.DiagramCommandSaveFileAsBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandSaveFileAsBarButtonItem1.Name = "DiagramCommandSaveFileAsBarButtonItem1"
        '
        'DiagramCommandShowPrintPreviewBarButtonItem1
        '
        Me.DiagramCommandShowPrintPreviewBarButtonItem1.Id = 5
        Me.DiagramCommandShowPrintPreviewBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandShowPrintPreviewBarButtonItem1.Name = "DiagramCommandShowPrintPreviewBarButtonItem1"
        '
        'DiagramCommandPrintMenuBarSplitButtonItem1
        '
        Me.DiagramCommandPrintMenuBarSplitButtonItem1.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.DiagramCommandPrintMenuBarSplitButtonItem1.DropDownControl = Me.PrintMenuPopupMenu
        Me.DiagramCommandPrintMenuBarSplitButtonItem1.Id = 6
        Me.DiagramCommandPrintMenuBarSplitButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandPrintMenuBarSplitButtonItem1.Name = "DiagramCommandPrintMenuBarSplitButtonItem1"
        '
        'PrintMenuPopupMenu
        '
        Me.PrintMenuPopupMenu.ItemLinks.Add(Me.DiagramCommandPrintBarButtonItem1)
        Me.PrintMenuPopupMenu.ItemLinks.Add(Me.DiagramCommandQuickPrintBarButtonItem1)
        Me.PrintMenuPopupMenu.Name = "PrintMenuPopupMenu"
        Me.PrintMenuPopupMenu.Ribbon = Me.RibbonControl1
        '
        'DiagramCommandPrintBarButtonItem1
        '
        Me.DiagramCommandPrintBarButtonItem1.Id = 7
        Me.DiagramCommandPrintBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandPrintBarButtonItem1.Name = "DiagramCommandPrintBarButtonItem1"
        '
        'DiagramCommandQuickPrintBarButtonItem1
        '
        Me.DiagramCommandQuickPrintBarButtonItem1.Id = 8
        Me.DiagramCommandQuickPrintBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandQuickPrintBarButtonItem1.Name = "DiagramCommandQuickPrintBarButtonItem1"
        '
        'DiagramCommandExportAsBarSplitButtonItem1
        '
        Me.DiagramCommandExportAsBarSplitButtonItem1.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.DiagramCommandExportAsBarSplitButtonItem1.DropDownControl = Me.ExportAsPopupMenu
        Me.DiagramCommandExportAsBarSplitButtonItem1.Id = 9
        Me.DiagramCommandExportAsBarSplitButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandExportAsBarSplitButtonItem1.Name = "DiagramCommandExportAsBarSplitButtonItem1"
        '
        'ExportAsPopupMenu
        '
        Me.ExportAsPopupMenu.ItemLinks.Add(Me.DiagramCommandExportDiagram_PNGBarButtonItem1)
        Me.ExportAsPopupMenu.ItemLinks.Add(Me.DiagramCommandExportDiagram_JPEGBarButtonItem1)
        Me.ExportAsPopupMenu.ItemLinks.Add(Me.DiagramCommandExportDiagram_BMPBarButtonItem1)
        Me.ExportAsPopupMenu.ItemLinks.Add(Me.DiagramCommandExportDiagram_GIFBarButtonItem1)
        Me.ExportAsPopupMenu.ItemLinks.Add(Me.DiagramCommandExportToSvgBarButtonItem1)
        Me.ExportAsPopupMenu.ItemLinks.Add(Me.DiagramCommandExportToPdfBarButtonItem1)
        Me.ExportAsPopupMenu.Name = "ExportAsPopupMenu"
        Me.ExportAsPopupMenu.Ribbon = Me.RibbonControl1
        '
        'DiagramCommandExportDiagram_PNGBarButtonItem1
        '
        Me.DiagramCommandExportDiagram_PNGBarButtonItem1.Id = 10
        Me.DiagramCommandExportDiagram_PNGBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandExportDiagram_PNGBarButtonItem1.Name = "DiagramCommandExportDiagram_PNGBarButtonItem1"
        '
        'DiagramCommandExportDiagram_JPEGBarButtonItem1
        '
        Me.DiagramCommandExportDiagram_JPEGBarButtonItem1.Id = 11
        Me.DiagramCommandExportDiagram_JPEGBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandExportDiagram_JPEGBarButtonItem1.Name = "DiagramCommandExportDiagram_JPEGBarButtonItem1"
        Me.DiagramCommandExportDiagram_JPEGBarButtonItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'DiagramCommandExportDiagram_BMPBarButtonItem1
        '
        Me.DiagramCommandExportDiagram_BMPBarButtonItem1.Id = 12
        Me.DiagramCommandExportDiagram_BMPBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandExportDiagram_BMPBarButtonItem1.Name = "DiagramCommandExportDiagram_BMPBarButtonItem1"
        Me.DiagramCommandExportDiagram_BMPBarButtonItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'DiagramCommandExportDiagram_GIFBarButtonItem1
        '
        Me.DiagramCommandExportDiagram_GIFBarButtonItem1.Id = 13
        Me.DiagramCommandExportDiagram_GIFBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandExportDiagram_GIFBarButtonItem1.Name = "DiagramCommandExportDiagram_GIFBarButtonItem1"
        Me.DiagramCommandExportDiagram_GIFBarButtonItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'DiagramCommandExportToSvgBarButtonItem1
        '
        Me.DiagramCommandExportToSvgBarButtonItem1.Id = 14
        Me.DiagramCommandExportToSvgBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandExportToSvgBarButtonItem1.Name = "DiagramCommandExportToSvgBarButtonItem1"
        Me.DiagramCommandExportToSvgBarButtonItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'DiagramCommandExportToPdfBarButtonItem1
        '
        Me.DiagramCommandExportToPdfBarButtonItem1.Id = 15
        Me.DiagramCommandExportToPdfBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandExportToPdfBarButtonItem1.Name = "DiagramCommandExportToPdfBarButtonItem1"
        Me.DiagramCommandExportToPdfBarButtonItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarAndDockingController1
        '
        Me.BarAndDockingController1.PropertiesBar.AllowLinkLighting = False
        '
        'DiagramCommandUndoBarButtonItem1
        '
        Me.DiagramCommandUndoBarButtonItem1.Id = 16
        Me.DiagramCommandUndoBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.InitializeComponentPart2()
        Call Me.InitializeComponentPart3()
        Call Me.InitializeComponentPart4()
        Call Me.InitializeComponentPart5()
    End Sub
End Class

Imports DevExpress.Diagram.Core
Imports DevExpress.XtraBars
Imports DevExpress.XtraDiagram.Bars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Partial Public Class FrmDiagram
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        DiagramCommandUndoBarButtonItem1.Name = "DiagramCommandUndoBarButtonItem1"
        DiagramCommandRedoBarButtonItem1.Id = 17
        DiagramCommandRedoBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandRedoBarButtonItem1.Name = "DiagramCommandRedoBarButtonItem1"
        DiagramStatusBarShapeInfoBarButtonGroup1.Id = 18
        DiagramStatusBarShapeInfoBarButtonGroup1.Name = "DiagramStatusBarShapeInfoBarButtonGroup1"
        DiagramCommandStatusBarZoomEditorBarEditItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        DiagramCommandStatusBarZoomEditorBarEditItem1.Edit = DiagramRepositoryItemZoomTrackBar1
        DiagramCommandStatusBarZoomEditorBarEditItem1.EditWidth = 100
        DiagramCommandStatusBarZoomEditorBarEditItem1.Id = 19
        DiagramCommandStatusBarZoomEditorBarEditItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandStatusBarZoomEditorBarEditItem1.Name = "DiagramCommandStatusBarZoomEditorBarEditItem1"
        DiagramRepositoryItemZoomTrackBar1.LabelAppearance.Options.UseTextOptions = True
        DiagramRepositoryItemZoomTrackBar1.LabelAppearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        DiagramRepositoryItemZoomTrackBar1.LargeChange = 240
        DiagramRepositoryItemZoomTrackBar1.Maximum = 3600
        DiagramRepositoryItemZoomTrackBar1.Minimum = -3600
        DiagramRepositoryItemZoomTrackBar1.Name = "DiagramRepositoryItemZoomTrackBar1"
        DiagramRepositoryItemZoomTrackBar1.SmallChange = 120
        DiagramRepositoryItemZoomTrackBar1.SmallChangeUseMode = DevExpress.XtraEditors.Repository.SmallChangeUseMode.ArrowKeysAndMouse
        DiagramRepositoryItemZoomTrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        DiagramStatusBarWidthBarStaticItem1.Id = 20
        DiagramStatusBarWidthBarStaticItem1.Name = "DiagramStatusBarWidthBarStaticItem1"
        Dim superToolTip1 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem1 As New DevExpress.Utils.ToolTipTitleItem()
        toolTipTitleItem1.Text = "Width"
        superToolTip1.Items.Add(toolTipTitleItem1)
        DiagramStatusBarWidthBarStaticItem1.SuperTip = superToolTip1
        DiagramStatusBarWidthBarStaticItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        DiagramStatusBarHeightBarStaticItem1.Id = 21
        DiagramStatusBarHeightBarStaticItem1.Name = "DiagramStatusBarHeightBarStaticItem1"
        Dim superToolTip2 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem2 As New DevExpress.Utils.ToolTipTitleItem()
        toolTipTitleItem2.Text = "Height"
        superToolTip2.Items.Add(toolTipTitleItem2)
        DiagramStatusBarHeightBarStaticItem1.SuperTip = superToolTip2
        DiagramStatusBarHeightBarStaticItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        DiagramStatusBarAngleBarStaticItem1.Id = 22
        DiagramStatusBarAngleBarStaticItem1.Name = "DiagramStatusBarAngleBarStaticItem1"
        Dim superToolTip3 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem3 As New DevExpress.Utils.ToolTipTitleItem()
        toolTipTitleItem3.Text = "Angle"
        superToolTip3.Items.Add(toolTipTitleItem3)
        DiagramStatusBarAngleBarStaticItem1.SuperTip = superToolTip3
        DiagramStatusBarAngleBarStaticItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        DiagramCommandContainerPaddingBarDropDownItem1.Id = 23
        DiagramCommandContainerPaddingBarDropDownItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandContainerPaddingBarDropDownItem1.LinksPersistInfo.AddRange(New LinkPersistInfo() {New LinkPersistInfo(DiagramCommandContainerPadding_P0BarCheckItem1), New LinkPersistInfo(DiagramCommandContainerPadding_P4BarCheckItem1), New LinkPersistInfo(DiagramCommandContainerPadding_P8BarCheckItem1), New LinkPersistInfo(DiagramCommandContainerPadding_P12BarCheckItem1), New LinkPersistInfo(DiagramCommandContainerPadding_P16BarCheckItem1), New LinkPersistInfo(DiagramCommandContainerPadding_P24BarCheckItem1), New LinkPersistInfo(DiagramCommandContainerPadding_P32BarCheckItem1)})
        DiagramCommandContainerPaddingBarDropDownItem1.Name = "DiagramCommandContainerPaddingBarDropDownItem1"
        DiagramCommandContainerPadding_P0BarCheckItem1.Id = 25
        DiagramCommandContainerPadding_P0BarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandContainerPadding_P0BarCheckItem1.Name = "DiagramCommandContainerPadding_P0BarCheckItem1"
        Dim superToolTip4 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem4 As New DevExpress.Utils.ToolTipTitleItem()
        toolTipTitleItem4.Text = "0 px"
        superToolTip4.Items.Add(toolTipTitleItem4)
        DiagramCommandContainerPadding_P0BarCheckItem1.SuperTip = superToolTip4
        DiagramCommandContainerPadding_P4BarCheckItem1.Id = 26
        DiagramCommandContainerPadding_P4BarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandContainerPadding_P4BarCheckItem1.Name = "DiagramCommandContainerPadding_P4BarCheckItem1"
        Dim superToolTip5 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem5 As New DevExpress.Utils.ToolTipTitleItem()
        toolTipTitleItem5.Text = "4 px"
        superToolTip5.Items.Add(toolTipTitleItem5)
        DiagramCommandContainerPadding_P4BarCheckItem1.SuperTip = superToolTip5
        DiagramCommandContainerPadding_P8BarCheckItem1.Id = 27
        DiagramCommandContainerPadding_P8BarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandContainerPadding_P8BarCheckItem1.Name = "DiagramCommandContainerPadding_P8BarCheckItem1"
        Dim superToolTip6 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem6 As New DevExpress.Utils.ToolTipTitleItem()
        toolTipTitleItem6.Text = "8 px"
        superToolTip6.Items.Add(toolTipTitleItem6)
        DiagramCommandContainerPadding_P8BarCheckItem1.SuperTip = superToolTip6
        DiagramCommandContainerPadding_P12BarCheckItem1.Id = 28
        DiagramCommandContainerPadding_P12BarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandContainerPadding_P12BarCheckItem1.Name = "DiagramCommandContainerPadding_P12BarCheckItem1"
        Dim superToolTip7 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem7 As New DevExpress.Utils.ToolTipTitleItem()
        toolTipTitleItem7.Text = "12 px"
        superToolTip7.Items.Add(toolTipTitleItem7)
        DiagramCommandContainerPadding_P12BarCheckItem1.SuperTip = superToolTip7
        DiagramCommandContainerPadding_P16BarCheckItem1.Id = 29
        DiagramCommandContainerPadding_P16BarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandContainerPadding_P16BarCheckItem1.Name = "DiagramCommandContainerPadding_P16BarCheckItem1"
        Dim superToolTip8 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem8 As New DevExpress.Utils.ToolTipTitleItem()
        toolTipTitleItem8.Text = "16 px"
        superToolTip8.Items.Add(toolTipTitleItem8)
        DiagramCommandContainerPadding_P16BarCheckItem1.SuperTip = superToolTip8
        DiagramCommandContainerPadding_P24BarCheckItem1.Id = 30
        DiagramCommandContainerPadding_P24BarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandContainerPadding_P24BarCheckItem1.Name = "DiagramCommandContainerPadding_P24BarCheckItem1"
        Dim superToolTip9 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem9 As New DevExpress.Utils.ToolTipTitleItem()
        toolTipTitleItem9.Text = "24 px"
        superToolTip9.Items.Add(toolTipTitleItem9)
        DiagramCommandContainerPadding_P24BarCheckItem1.SuperTip = superToolTip9
        DiagramCommandContainerPadding_P32BarCheckItem1.Id = 31
        DiagramCommandContainerPadding_P32BarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandContainerPadding_P32BarCheckItem1.Name = "DiagramCommandContainerPadding_P32BarCheckItem1"
        Dim superToolTip10 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem10 As New DevExpress.Utils.ToolTipTitleItem()
        toolTipTitleItem10.Text = "32 px"
        superToolTip10.Items.Add(toolTipTitleItem10)
        DiagramCommandContainerPadding_P32BarCheckItem1.SuperTip = superToolTip10
        DiagramCommandContainerHeaderPaddingBarDropDownItem1.Id = 24
        DiagramCommandContainerHeaderPaddingBarDropDownItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandContainerHeaderPaddingBarDropDownItem1.LinksPersistInfo.AddRange(New LinkPersistInfo() {New LinkPersistInfo(DiagramCommandContainerHeaderPadding_P0BarCheckItem1), New LinkPersistInfo(DiagramCommandContainerHeaderPadding_P4BarCheckItem1), New LinkPersistInfo(DiagramCommandContainerHeaderPadding_P8BarCheckItem1), New LinkPersistInfo(DiagramCommandContainerHeaderPadding_P12BarCheckItem1), New LinkPersistInfo(DiagramCommandContainerHeaderPadding_P16BarCheckItem1), New LinkPersistInfo(DiagramCommandContainerHeaderPadding_P24BarCheckItem1), New LinkPersistInfo(DiagramCommandContainerHeaderPadding_P32BarCheckItem1)})
        DiagramCommandContainerHeaderPaddingBarDropDownItem1.Name = "DiagramCommandContainerHeaderPaddingBarDropDownItem1"
        DiagramCommandContainerHeaderPadding_P0BarCheckItem1.Id = 32
        DiagramCommandContainerHeaderPadding_P0BarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandContainerHeaderPadding_P0BarCheckItem1.Name = "DiagramCommandContainerHeaderPadding_P0BarCheckItem1"
        Dim superToolTip11 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem11 As New DevExpress.Utils.ToolTipTitleItem()
        toolTipTitleItem11.Text = "0 px"
        superToolTip11.Items.Add(toolTipTitleItem11)
        DiagramCommandContainerHeaderPadding_P0BarCheckItem1.SuperTip = superToolTip11
        DiagramCommandContainerHeaderPadding_P4BarCheckItem1.Id = 33
        DiagramCommandContainerHeaderPadding_P4BarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandContainerHeaderPadding_P4BarCheckItem1.Name = "DiagramCommandContainerHeaderPadding_P4BarCheckItem1"
        Dim superToolTip12 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem12 As New DevExpress.Utils.ToolTipTitleItem()
        toolTipTitleItem12.Text = "4 px"
        superToolTip12.Items.Add(toolTipTitleItem12)
        DiagramCommandContainerHeaderPadding_P4BarCheckItem1.SuperTip = superToolTip12
        DiagramCommandContainerHeaderPadding_P8BarCheckItem1.Id = 34
        DiagramCommandContainerHeaderPadding_P8BarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandContainerHeaderPadding_P8BarCheckItem1.Name = "DiagramCommandContainerHeaderPadding_P8BarCheckItem1"
        Dim superToolTip13 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem13 As New DevExpress.Utils.ToolTipTitleItem()
        toolTipTitleItem13.Text = "8 px"
        superToolTip13.Items.Add(toolTipTitleItem13)
        DiagramCommandContainerHeaderPadding_P8BarCheckItem1.SuperTip = superToolTip13
        DiagramCommandContainerHeaderPadding_P12BarCheckItem1.Id = 35
        DiagramCommandContainerHeaderPadding_P12BarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandContainerHeaderPadding_P12BarCheckItem1.Name = "DiagramCommandContainerHeaderPadding_P12BarCheckItem1"
        Dim superToolTip14 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem14 As New DevExpress.Utils.ToolTipTitleItem()
        toolTipTitleItem14.Text = "12 px"
        superToolTip14.Items.Add(toolTipTitleItem14)
        DiagramCommandContainerHeaderPadding_P12BarCheckItem1.SuperTip = superToolTip14
        DiagramCommandContainerHeaderPadding_P16BarCheckItem1.Id = 36
        DiagramCommandContainerHeaderPadding_P16BarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandContainerHeaderPadding_P16BarCheckItem1.Name = "DiagramCommandContainerHeaderPadding_P16BarCheckItem1"
        Dim superToolTip15 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem15 As New DevExpress.Utils.ToolTipTitleItem()
        toolTipTitleItem15.Text = "16 px"
        superToolTip15.Items.Add(toolTipTitleItem15)
        DiagramCommandContainerHeaderPadding_P16BarCheckItem1.SuperTip = superToolTip15
        DiagramCommandContainerHeaderPadding_P24BarCheckItem1.Id = 37
        DiagramCommandContainerHeaderPadding_P24BarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandContainerHeaderPadding_P24BarCheckItem1.Name = "DiagramCommandContainerHeaderPadding_P24BarCheckItem1"
        Dim superToolTip16 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem16 As New DevExpress.Utils.ToolTipTitleItem()
        toolTipTitleItem16.Text = "24 px"
        superToolTip16.Items.Add(toolTipTitleItem16)
        DiagramCommandContainerHeaderPadding_P24BarCheckItem1.SuperTip = superToolTip16
        DiagramCommandContainerHeaderPadding_P32BarCheckItem1.Id = 38
        DiagramCommandContainerHeaderPadding_P32BarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandContainerHeaderPadding_P32BarCheckItem1.Name = "DiagramCommandContainerHeaderPadding_P32BarCheckItem1"
        Dim superToolTip17 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem17 As New DevExpress.Utils.ToolTipTitleItem()
        toolTipTitleItem17.Text = "32 px"
        superToolTip17.Items.Add(toolTipTitleItem17)
        DiagramCommandContainerHeaderPadding_P32BarCheckItem1.SuperTip = superToolTip17
        DiagramCommandContainerStylesBarGalleryItem1.Gallery.ColumnCount = 6
        Dim galleryItemGroup1 As New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        DiagramCommandContainerStylesBarGalleryItem1.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {galleryItemGroup1})
        DiagramCommandContainerStylesBarGalleryItem1.Gallery.ImageSize = New System.Drawing.Size(65, 46)
        DiagramCommandContainerStylesBarGalleryItem1.Gallery.ItemCheckMode = DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode.SingleRadio
        Dim skinPaddingEdges1 As New DevExpress.Skins.SkinPaddingEdges()
        skinPaddingEdges1.Left = 5
        skinPaddingEdges1.Right = 5
        DiagramCommandContainerStylesBarGalleryItem1.Gallery.ItemImagePadding = skinPaddingEdges1
        DiagramCommandContainerStylesBarGalleryItem1.Gallery.RowCount = 1
        DiagramCommandContainerStylesBarGalleryItem1.Gallery.ScaleImages = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandContainerStylesBarGalleryItem1.Id = 39
        DiagramCommandContainerStylesBarGalleryItem1.Name = "DiagramCommandContainerStylesBarGalleryItem1"
        DiagramCommandShowContainerHeaderBarCheckItem1.Id = 40
        DiagramCommandShowContainerHeaderBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandShowContainerHeaderBarCheckItem1.Name = "DiagramCommandShowContainerHeaderBarCheckItem1"
        DiagramCommandCollapseSelectedContainersBarCheckItem1.Id = 41
        DiagramCommandCollapseSelectedContainersBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandCollapseSelectedContainersBarCheckItem1.Name = "DiagramCommandCollapseSelectedContainersBarCheckItem1"
        DiagramCommandListOrientationBarDropDownItem1.Id = 42
        DiagramCommandListOrientationBarDropDownItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandListOrientationBarDropDownItem1.LinksPersistInfo.AddRange(New LinkPersistInfo() {New LinkPersistInfo(DiagramCommandListOrientation_HorizontalBarCheckItem1), New LinkPersistInfo(DiagramCommandListOrientation_VerticalBarCheckItem1)})
        DiagramCommandListOrientationBarDropDownItem1.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesText
        DiagramCommandListOrientationBarDropDownItem1.Name = "DiagramCommandListOrientationBarDropDownItem1"
        DiagramCommandListOrientationBarDropDownItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        DiagramCommandListOrientationBarDropDownItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        DiagramCommandListOrientation_HorizontalBarCheckItem1.Id = 43
        DiagramCommandListOrientation_HorizontalBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandListOrientation_HorizontalBarCheckItem1.Name = "DiagramCommandListOrientation_HorizontalBarCheckItem1"
        Dim superToolTip18 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem18 As New DevExpress.Utils.ToolTipTitleItem()
        toolTipTitleItem18.Text = "Horizontal"
        superToolTip18.Items.Add(toolTipTitleItem18)
        DiagramCommandListOrientation_HorizontalBarCheckItem1.SuperTip = superToolTip18
        DiagramCommandListOrientation_VerticalBarCheckItem1.Id = 44
        DiagramCommandListOrientation_VerticalBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandListOrientation_VerticalBarCheckItem1.Name = "DiagramCommandListOrientation_VerticalBarCheckItem1"
        Dim superToolTip19 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem19 As New DevExpress.Utils.ToolTipTitleItem()
        toolTipTitleItem19.Text = "Vertical"
        superToolTip19.Items.Add(toolTipTitleItem19)
        DiagramCommandListOrientation_VerticalBarCheckItem1.SuperTip = superToolTip19
        DiagramCommandImageToolsBringToFrontContainerBarSplitButtonItem1.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        DiagramCommandImageToolsBringToFrontContainerBarSplitButtonItem1.DropDownControl = ImageToolsBringToFrontContainerPopupMenu
        DiagramCommandImageToolsBringToFrontContainerBarSplitButtonItem1.Id = 45
        DiagramCommandImageToolsBringToFrontContainerBarSplitButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandImageToolsBringToFrontContainerBarSplitButtonItem1.Name = "DiagramCommandImageToolsBringToFrontContainerBarSplitButtonItem1"
        ImageToolsBringToFrontContainerPopupMenu.ItemLinks.Add(DiagramCommandBringForwardBarButtonItem1)
        ImageToolsBringToFrontContainerPopupMenu.ItemLinks.Add(DiagramCommandBringToFrontBarButtonItem1)
        ImageToolsBringToFrontContainerPopupMenu.Name = "ImageToolsBringToFrontContainerPopupMenu"
        ImageToolsBringToFrontContainerPopupMenu.Ribbon = RibbonControl1
        DiagramCommandBringForwardBarButtonItem1.Id = 47
        DiagramCommandBringForwardBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandBringForwardBarButtonItem1.Name = "DiagramCommandBringForwardBarButtonItem1"
        DiagramCommandBringToFrontBarButtonItem1.Id = 48
        DiagramCommandBringToFrontBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandBringToFrontBarButtonItem1.Name = "DiagramCommandBringToFrontBarButtonItem1"
        DiagramCommandImageToolsSendToBackContainerBarSplitButtonItem1.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        DiagramCommandImageToolsSendToBackContainerBarSplitButtonItem1.DropDownControl = ImageToolsSendToBackContainerPopupMenu
        DiagramCommandImageToolsSendToBackContainerBarSplitButtonItem1.Id = 46
        DiagramCommandImageToolsSendToBackContainerBarSplitButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandImageToolsSendToBackContainerBarSplitButtonItem1.Name = "DiagramCommandImageToolsSendToBackContainerBarSplitButtonItem1"
        ImageToolsSendToBackContainerPopupMenu.ItemLinks.Add(DiagramCommandSendBackwardBarButtonItem1)
        ImageToolsSendToBackContainerPopupMenu.ItemLinks.Add(DiagramCommandSendToBackBarButtonItem1)
        ImageToolsSendToBackContainerPopupMenu.Name = "ImageToolsSendToBackContainerPopupMenu"
        ImageToolsSendToBackContainerPopupMenu.Ribbon = RibbonControl1
        DiagramCommandSendBackwardBarButtonItem1.Id = 49
        DiagramCommandSendBackwardBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandSendBackwardBarButtonItem1.Name = "DiagramCommandSendBackwardBarButtonItem1"
        DiagramCommandSendToBackBarButtonItem1.Id = 50
        DiagramCommandSendToBackBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandSendToBackBarButtonItem1.Name = "DiagramCommandSendToBackBarButtonItem1"
        DiagramCommandImageToolsRotateBarDropDownItem1.Id = 51
        DiagramCommandImageToolsRotateBarDropDownItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandImageToolsRotateBarDropDownItem1.LinksPersistInfo.AddRange(New LinkPersistInfo() {New LinkPersistInfo(DiagramCommandRotate_Right90BarButtonItem1), New LinkPersistInfo(DiagramCommandRotate_Left90BarButtonItem1), New LinkPersistInfo(DiagramCommandFlipImage_VerticalBarButtonItem1), New LinkPersistInfo(DiagramCommandFlipImage_HorizontalBarButtonItem1)})
        DiagramCommandImageToolsRotateBarDropDownItem1.Name = "DiagramCommandImageToolsRotateBarDropDownItem1"
        DiagramCommandRotate_Right90BarButtonItem1.Id = 56
        DiagramCommandRotate_Right90BarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandRotate_Right90BarButtonItem1.Name = "DiagramCommandRotate_Right90BarButtonItem1"
        DiagramCommandRotate_Left90BarButtonItem1.Id = 57
        DiagramCommandRotate_Left90BarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandRotate_Left90BarButtonItem1.Name = "DiagramCommandRotate_Left90BarButtonItem1"
        DiagramCommandFlipImage_VerticalBarButtonItem1.Id = 58
        DiagramCommandFlipImage_VerticalBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandFlipImage_VerticalBarButtonItem1.Name = "DiagramCommandFlipImage_VerticalBarButtonItem1"
        DiagramCommandFlipImage_HorizontalBarButtonItem1.Id = 59
        DiagramCommandFlipImage_HorizontalBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandFlipImage_HorizontalBarButtonItem1.Name = "DiagramCommandFlipImage_HorizontalBarButtonItem1"
        DiagramCommandImageToolsStretchModeBarDropDownItem1.Id = 52
        DiagramCommandImageToolsStretchModeBarDropDownItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandImageToolsStretchModeBarDropDownItem1.LinksPersistInfo.AddRange(New LinkPersistInfo() {New LinkPersistInfo(DiagramCommandSetSelectedImagesStretchMode_StretchBarCheckItem1), New LinkPersistInfo(DiagramCommandSetSelectedImagesStretchMode_UniformBarCheckItem1), New LinkPersistInfo(DiagramCommandSetSelectedImagesStretchMode_UniformToFillBarCheckItem1)})
        DiagramCommandImageToolsStretchModeBarDropDownItem1.Name = "DiagramCommandImageToolsStretchModeBarDropDownItem1"
        DiagramCommandSetSelectedImagesStretchMode_StretchBarCheckItem1.Id = 60
        DiagramCommandSetSelectedImagesStretchMode_StretchBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandSetSelectedImagesStretchMode_StretchBarCheckItem1.Name = "DiagramCommandSetSelectedImagesStretchMode_StretchBarCheckItem1"
        DiagramCommandSetSelectedImagesStretchMode_UniformBarCheckItem1.Id = 61
        DiagramCommandSetSelectedImagesStretchMode_UniformBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandSetSelectedImagesStretchMode_UniformBarCheckItem1.Name = "DiagramCommandSetSelectedImagesStretchMode_UniformBarCheckItem1"
        DiagramCommandSetSelectedImagesStretchMode_UniformToFillBarCheckItem1.Id = 62
        DiagramCommandSetSelectedImagesStretchMode_UniformToFillBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandSetSelectedImagesStretchMode_UniformToFillBarCheckItem1.Name = "DiagramCommandSetSelectedImagesStretchMode_UniformToFillBarCheckItem1"
        DiagramCommandImageToolsSetImageScaleBarDropDownItem1.Id = 53
        DiagramCommandImageToolsSetImageScaleBarDropDownItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandImageToolsSetImageScaleBarDropDownItem1.LinksPersistInfo.AddRange(New LinkPersistInfo() {New LinkPersistInfo(DiagramCommandImageToolsSetImageScale_0_25BarCheckItem1), New LinkPersistInfo(DiagramCommandImageToolsSetImageScale_0_5BarCheckItem1), New LinkPersistInfo(DiagramCommandImageToolsSetImageScale_0_75BarCheckItem1), New LinkPersistInfo(DiagramCommandImageToolsSetImageScale_1BarCheckItem1), New LinkPersistInfo(DiagramCommandImageToolsSetImageScale_1_5BarCheckItem1), New LinkPersistInfo(DiagramCommandImageToolsSetImageScale_2BarCheckItem1), New LinkPersistInfo(DiagramCommandImageToolsSetImageScale_4BarCheckItem1)})
        DiagramCommandImageToolsSetImageScaleBarDropDownItem1.Name = "DiagramCommandImageToolsSetImageScaleBarDropDownItem1"
        DiagramCommandImageToolsSetImageScale_0_25BarCheckItem1.Id = 63
        DiagramCommandImageToolsSetImageScale_0_25BarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandImageToolsSetImageScale_0_25BarCheckItem1.Name = "DiagramCommandImageToolsSetImageScale_0_25BarCheckItem1"
        Dim superToolTip20 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem20 As New DevExpress.Utils.ToolTipTitleItem()
        toolTipTitleItem20.Text = "25 %"
        superToolTip20.Items.Add(toolTipTitleItem20)
        DiagramCommandImageToolsSetImageScale_0_25BarCheckItem1.SuperTip = superToolTip20
        DiagramCommandImageToolsSetImageScale_0_5BarCheckItem1.Id = 64
        DiagramCommandImageToolsSetImageScale_0_5BarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandImageToolsSetImageScale_0_5BarCheckItem1.Name = "DiagramCommandImageToolsSetImageScale_0_5BarCheckItem1"
        Dim superToolTip21 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem21 As New DevExpress.Utils.ToolTipTitleItem()
        toolTipTitleItem21.Text = "50 %"
        superToolTip21.Items.Add(toolTipTitleItem21)
        DiagramCommandImageToolsSetImageScale_0_5BarCheckItem1.SuperTip = superToolTip21
        DiagramCommandImageToolsSetImageScale_0_75BarCheckItem1.Id = 65
        DiagramCommandImageToolsSetImageScale_0_75BarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandImageToolsSetImageScale_0_75BarCheckItem1.Name = "DiagramCommandImageToolsSetImageScale_0_75BarCheckItem1"
        Dim superToolTip22 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem22 As New DevExpress.Utils.ToolTipTitleItem()
        toolTipTitleItem22.Text = "75 %"
        superToolTip22.Items.Add(toolTipTitleItem22)
        DiagramCommandImageToolsSetImageScale_0_75BarCheckItem1.SuperTip = superToolTip22
        DiagramCommandImageToolsSetImageScale_1BarCheckItem1.Id = 66
        DiagramCommandImageToolsSetImageScale_1BarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandImageToolsSetImageScale_1BarCheckItem1.Name = "DiagramCommandImageToolsSetImageScale_1BarCheckItem1"
        Dim superToolTip23 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem23 As New DevExpress.Utils.ToolTipTitleItem()
        toolTipTitleItem23.Text = "100 %"
        superToolTip23.Items.Add(toolTipTitleItem23)
        DiagramCommandImageToolsSetImageScale_1BarCheckItem1.SuperTip = superToolTip23
        DiagramCommandImageToolsSetImageScale_1_5BarCheckItem1.Id = 67
        DiagramCommandImageToolsSetImageScale_1_5BarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandImageToolsSetImageScale_1_5BarCheckItem1.Name = "DiagramCommandImageToolsSetImageScale_1_5BarCheckItem1"
        Dim superToolTip24 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem24 As New DevExpress.Utils.ToolTipTitleItem()
        toolTipTitleItem24.Text = "150 %"
        superToolTip24.Items.Add(toolTipTitleItem24)
        DiagramCommandImageToolsSetImageScale_1_5BarCheckItem1.SuperTip = superToolTip24
        DiagramCommandImageToolsSetImageScale_2BarCheckItem1.Id = 68
        DiagramCommandImageToolsSetImageScale_2BarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandImageToolsSetImageScale_2BarCheckItem1.Name = "DiagramCommandImageToolsSetImageScale_2BarCheckItem1"
        Dim superToolTip25 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem25 As New DevExpress.Utils.ToolTipTitleItem()
        toolTipTitleItem25.Text = "200 %"
        superToolTip25.Items.Add(toolTipTitleItem25)
        DiagramCommandImageToolsSetImageScale_2BarCheckItem1.SuperTip = superToolTip25
        DiagramCommandImageToolsSetImageScale_4BarCheckItem1.Id = 69
        DiagramCommandImageToolsSetImageScale_4BarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandImageToolsSetImageScale_4BarCheckItem1.Name = "DiagramCommandImageToolsSetImageScale_4BarCheckItem1"
        Dim superToolTip26 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem26 As New DevExpress.Utils.ToolTipTitleItem()
        toolTipTitleItem26.Text = "400 %"
        superToolTip26.Items.Add(toolTipTitleItem26)
        DiagramCommandImageToolsSetImageScale_4BarCheckItem1.SuperTip = superToolTip26
        DiagramCommandResetSelectedImagesBarButtonItem1.Id = 54
        DiagramCommandResetSelectedImagesBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandResetSelectedImagesBarButtonItem1.Name = "DiagramCommandResetSelectedImagesBarButtonItem1"
        DiagramCommandLoadImageBarButtonItem1.Id = 55
        DiagramCommandLoadImageBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandLoadImageBarButtonItem1.Name = "DiagramCommandLoadImageBarButtonItem1"
        DiagramCommandShowRulersBarCheckItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        DiagramCommandShowRulersBarCheckItem1.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        DiagramCommandShowRulersBarCheckItem1.Id = 70
        DiagramCommandShowRulersBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandShowRulersBarCheckItem1.Name = "DiagramCommandShowRulersBarCheckItem1"
        DiagramCommandShowRulersBarCheckItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        DiagramCommandShowGridBarCheckItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        DiagramCommandShowGridBarCheckItem1.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        DiagramCommandShowGridBarCheckItem1.Id = 71
        DiagramCommandShowGridBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandShowGridBarCheckItem1.Name = "DiagramCommandShowGridBarCheckItem1"
        DiagramCommandShowGridBarCheckItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        DiagramCommandShowPageBreaksBarCheckItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        DiagramCommandShowPageBreaksBarCheckItem1.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        DiagramCommandShowPageBreaksBarCheckItem1.Id = 72
        DiagramCommandShowPageBreaksBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandShowPageBreaksBarCheckItem1.Name = "DiagramCommandShowPageBreaksBarCheckItem1"
        DiagramCommandShowPageBreaksBarCheckItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        DiagramCommandPanesBarDropDownItem1.Id = 73
        DiagramCommandPanesBarDropDownItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandPanesBarDropDownItem1.LinksPersistInfo.AddRange(New LinkPersistInfo() {New LinkPersistInfo(DiagramCommandShapesPanelBarCheckItem1), New LinkPersistInfo(DiagramCommandPropertiesPanelBarCheckItem1), New LinkPersistInfo(DiagramCommandPanAndZoomPanelBarCheckItem1)})
        DiagramCommandPanesBarDropDownItem1.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesText
        DiagramCommandPanesBarDropDownItem1.Name = "DiagramCommandPanesBarDropDownItem1"
        DiagramCommandPanesBarDropDownItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        DiagramCommandShapesPanelBarCheckItem1.Id = 74
        DiagramCommandShapesPanelBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandShapesPanelBarCheckItem1.Name = "DiagramCommandShapesPanelBarCheckItem1"
        DiagramCommandShapesPanelBarCheckItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        DiagramCommandPropertiesPanelBarCheckItem1.Id = 75
        DiagramCommandPropertiesPanelBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandPropertiesPanelBarCheckItem1.Name = "DiagramCommandPropertiesPanelBarCheckItem1"
        DiagramCommandPropertiesPanelBarCheckItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        DiagramCommandPanAndZoomPanelBarCheckItem1.Id = 76
        DiagramCommandPanAndZoomPanelBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandPanAndZoomPanelBarCheckItem1.Name = "DiagramCommandPanAndZoomPanelBarCheckItem1"
        DiagramCommandPanAndZoomPanelBarCheckItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        DiagramCommandFitToPageBarButtonItem1.Id = 77
        DiagramCommandFitToPageBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandFitToPageBarButtonItem1.Name = "DiagramCommandFitToPageBarButtonItem1"
        DiagramCommandFitToPageBarButtonItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        DiagramCommandFitToWidthBarButtonItem1.Id = 78
        DiagramCommandFitToWidthBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandFitToWidthBarButtonItem1.Name = "DiagramCommandFitToWidthBarButtonItem1"
        DiagramCommandFitToWidthBarButtonItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        DiagramCommandPageOrientationBarDropDownItem1.Id = 79
        DiagramCommandPageOrientationBarDropDownItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandPageOrientationBarDropDownItem1.LinksPersistInfo.AddRange(New LinkPersistInfo() {New LinkPersistInfo(DiagramCommandPageOrientation_HorizontalBarCheckItem1), New LinkPersistInfo(DiagramCommandPageOrientation_VerticalBarCheckItem1)})
        DiagramCommandPageOrientationBarDropDownItem1.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesText
        DiagramCommandPageOrientationBarDropDownItem1.Name = "DiagramCommandPageOrientationBarDropDownItem1"
        DiagramCommandPageOrientationBarDropDownItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        DiagramCommandPageOrientation_HorizontalBarCheckItem1.Id = 82
        DiagramCommandPageOrientation_HorizontalBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandPageOrientation_HorizontalBarCheckItem1.Name = "DiagramCommandPageOrientation_HorizontalBarCheckItem1"
        Dim superToolTip27 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem27 As New DevExpress.Utils.ToolTipTitleItem()
        toolTipTitleItem27.Text = "Landscape"
        superToolTip27.Items.Add(toolTipTitleItem27)
        DiagramCommandPageOrientation_HorizontalBarCheckItem1.SuperTip = superToolTip27
        DiagramCommandPageOrientation_VerticalBarCheckItem1.Id = 83
        DiagramCommandPageOrientation_VerticalBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandPageOrientation_VerticalBarCheckItem1.Name = "DiagramCommandPageOrientation_VerticalBarCheckItem1"
        Dim superToolTip28 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem28 As New DevExpress.Utils.ToolTipTitleItem()
        toolTipTitleItem28.Text = "Portrait"
        superToolTip28.Items.Add(toolTipTitleItem28)
        DiagramCommandPageOrientation_VerticalBarCheckItem1.SuperTip = superToolTip28
        DiagramCommandPageSizeBarDropDownItem1.Id = 80
    End Sub
End Class

Partial Class FrmDiagram
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim superToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim galleryItemGroup1 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim galleryItemGroup2 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        '
        'DiagramCommandCutBarButtonItem1
        '
        Me.DiagramCommandCutBarButtonItem1.Name = "DiagramCommandCutBarButtonItem1"
        Me.DiagramCommandCutBarButtonItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'DiagramCommandCopyBarButtonItem1
        '
        Me.DiagramCommandCopyBarButtonItem1.Id = 146
        Me.DiagramCommandCopyBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandCopyBarButtonItem1.Name = "DiagramCommandCopyBarButtonItem1"
        Me.DiagramCommandCopyBarButtonItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonGroup1
        '
        Me.BarButtonGroup1.Id = 140
        Me.BarButtonGroup1.ItemLinks.Add(Me.DiagramCommandFontFamilyBarEditItem1)
        Me.BarButtonGroup1.ItemLinks.Add(Me.DiagramCommandFontSizeBarEditItem1)
        Me.BarButtonGroup1.ItemLinks.Add(Me.DiagramCommandIncreaseFontSizeBarButtonItem1)
        Me.BarButtonGroup1.ItemLinks.Add(Me.DiagramCommandDecreaseFontSizeBarButtonItem1)
        Me.BarButtonGroup1.Name = "BarButtonGroup1"
        Me.BarButtonGroup1.Tag = "bgFontSizeAndFamily"
        '
        'DiagramCommandFontFamilyBarEditItem1
        '
        Me.DiagramCommandFontFamilyBarEditItem1.Edit = Me.RepositoryItemFontEdit1
        Me.DiagramCommandFontFamilyBarEditItem1.EditWidth = 130
        Me.DiagramCommandFontFamilyBarEditItem1.Id = 147
        Me.DiagramCommandFontFamilyBarEditItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandFontFamilyBarEditItem1.Name = "DiagramCommandFontFamilyBarEditItem1"
        '
        'RepositoryItemFontEdit1
        '
        Me.RepositoryItemFontEdit1.AutoHeight = False
        Me.RepositoryItemFontEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemFontEdit1.Name = "RepositoryItemFontEdit1"
        '
        'DiagramCommandFontSizeBarEditItem1
        '
        Me.DiagramCommandFontSizeBarEditItem1.Edit = Me.RepositoryItemDiagramFontSizeEdit1
        Me.DiagramCommandFontSizeBarEditItem1.Id = 148
        Me.DiagramCommandFontSizeBarEditItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandFontSizeBarEditItem1.Name = "DiagramCommandFontSizeBarEditItem1"
        '
        'RepositoryItemDiagramFontSizeEdit1
        '
        Me.RepositoryItemDiagramFontSizeEdit1.AutoHeight = False
        Me.RepositoryItemDiagramFontSizeEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDiagramFontSizeEdit1.Diagram = Me.DiagramControl1
        Me.RepositoryItemDiagramFontSizeEdit1.Name = "RepositoryItemDiagramFontSizeEdit1"
        '
        'DiagramCommandIncreaseFontSizeBarButtonItem1
        '
        Me.DiagramCommandIncreaseFontSizeBarButtonItem1.Id = 149
        Me.DiagramCommandIncreaseFontSizeBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandIncreaseFontSizeBarButtonItem1.Name = "DiagramCommandIncreaseFontSizeBarButtonItem1"
        Me.DiagramCommandIncreaseFontSizeBarButtonItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'DiagramCommandDecreaseFontSizeBarButtonItem1
        '
        Me.DiagramCommandDecreaseFontSizeBarButtonItem1.Id = 150
        Me.DiagramCommandDecreaseFontSizeBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandDecreaseFontSizeBarButtonItem1.Name = "DiagramCommandDecreaseFontSizeBarButtonItem1"
        Me.DiagramCommandDecreaseFontSizeBarButtonItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'BarButtonGroup2
        '
        Me.BarButtonGroup2.Id = 141
        Me.BarButtonGroup2.ItemLinks.Add(Me.DiagramCommandToggleFontBoldBarCheckItem1)
        Me.BarButtonGroup2.ItemLinks.Add(Me.DiagramCommandToggleFontItalicBarCheckItem1)
        Me.BarButtonGroup2.ItemLinks.Add(Me.DiagramCommandToggleFontUnderlineBarCheckItem1)
        Me.BarButtonGroup2.ItemLinks.Add(Me.DiagramCommandToggleFontStrikethroughBarCheckItem1)
        Me.BarButtonGroup2.ItemLinks.Add(Me.DiagramCommandForegroundColorBarSplitButtonItem1)
        Me.BarButtonGroup2.Name = "BarButtonGroup2"
        Me.BarButtonGroup2.Tag = "bgFontTypeAndColor"
        '
        'DiagramCommandToggleFontBoldBarCheckItem1
        '
        Me.DiagramCommandToggleFontBoldBarCheckItem1.Id = 151
        Me.DiagramCommandToggleFontBoldBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandToggleFontBoldBarCheckItem1.Name = "DiagramCommandToggleFontBoldBarCheckItem1"
        Me.DiagramCommandToggleFontBoldBarCheckItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'DiagramCommandToggleFontItalicBarCheckItem1
        '
        Me.DiagramCommandToggleFontItalicBarCheckItem1.Id = 152
        Me.DiagramCommandToggleFontItalicBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandToggleFontItalicBarCheckItem1.Name = "DiagramCommandToggleFontItalicBarCheckItem1"
        Me.DiagramCommandToggleFontItalicBarCheckItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'DiagramCommandToggleFontUnderlineBarCheckItem1
        '
        Me.DiagramCommandToggleFontUnderlineBarCheckItem1.Id = 153
        Me.DiagramCommandToggleFontUnderlineBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandToggleFontUnderlineBarCheckItem1.Name = "DiagramCommandToggleFontUnderlineBarCheckItem1"
        Me.DiagramCommandToggleFontUnderlineBarCheckItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'DiagramCommandToggleFontStrikethroughBarCheckItem1
        '
        Me.DiagramCommandToggleFontStrikethroughBarCheckItem1.Id = 154
        Me.DiagramCommandToggleFontStrikethroughBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandToggleFontStrikethroughBarCheckItem1.Name = "DiagramCommandToggleFontStrikethroughBarCheckItem1"
        Me.DiagramCommandToggleFontStrikethroughBarCheckItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'DiagramCommandForegroundColorBarSplitButtonItem1
        '
        Me.DiagramCommandForegroundColorBarSplitButtonItem1.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.DiagramCommandForegroundColorBarSplitButtonItem1.Color = System.Drawing.Color.Empty
        Me.DiagramCommandForegroundColorBarSplitButtonItem1.Id = 155
        Me.DiagramCommandForegroundColorBarSplitButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandForegroundColorBarSplitButtonItem1.Name = "DiagramCommandForegroundColorBarSplitButtonItem1"
        Me.DiagramCommandForegroundColorBarSplitButtonItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'BarButtonGroup3
        '
        Me.BarButtonGroup3.Id = 142
        Me.BarButtonGroup3.ItemLinks.Add(Me.DiagramCommandSetVerticalAlignment_TopBarCheckItem1)
        Me.BarButtonGroup3.ItemLinks.Add(Me.DiagramCommandSetVerticalAlignment_CenterBarCheckItem1)
        Me.BarButtonGroup3.ItemLinks.Add(Me.DiagramCommandSetVerticalAlignment_BottomBarCheckItem1)
        Me.BarButtonGroup3.Name = "BarButtonGroup3"
        Me.BarButtonGroup3.Tag = "bgVerticalTextAlignment"
        '
        'DiagramCommandSetVerticalAlignment_TopBarCheckItem1
        '
        Me.DiagramCommandSetVerticalAlignment_TopBarCheckItem1.Id = 156
        Me.DiagramCommandSetVerticalAlignment_TopBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandSetVerticalAlignment_TopBarCheckItem1.Name = "DiagramCommandSetVerticalAlignment_TopBarCheckItem1"
        Me.DiagramCommandSetVerticalAlignment_TopBarCheckItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'DiagramCommandSetVerticalAlignment_CenterBarCheckItem1
        '
        Me.DiagramCommandSetVerticalAlignment_CenterBarCheckItem1.Id = 157
        Me.DiagramCommandSetVerticalAlignment_CenterBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandSetVerticalAlignment_CenterBarCheckItem1.Name = "DiagramCommandSetVerticalAlignment_CenterBarCheckItem1"
        Me.DiagramCommandSetVerticalAlignment_CenterBarCheckItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'DiagramCommandSetVerticalAlignment_BottomBarCheckItem1
        '
        Me.DiagramCommandSetVerticalAlignment_BottomBarCheckItem1.Id = 158
        Me.DiagramCommandSetVerticalAlignment_BottomBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandSetVerticalAlignment_BottomBarCheckItem1.Name = "DiagramCommandSetVerticalAlignment_BottomBarCheckItem1"
        Me.DiagramCommandSetVerticalAlignment_BottomBarCheckItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'BarButtonGroup4
        '
        Me.BarButtonGroup4.Id = 143
        Me.BarButtonGroup4.ItemLinks.Add(Me.DiagramCommandSetHorizontalAlignment_LeftBarCheckItem1)
        Me.BarButtonGroup4.ItemLinks.Add(Me.DiagramCommandSetHorizontalAlignment_CenterBarCheckItem1)
        Me.BarButtonGroup4.ItemLinks.Add(Me.DiagramCommandSetHorizontalAlignment_RightBarCheckItem1)
        Me.BarButtonGroup4.Name = "BarButtonGroup4"
        Me.BarButtonGroup4.Tag = "bgHorizontalTextAlignment"
        '
        'DiagramCommandSetHorizontalAlignment_LeftBarCheckItem1
        '
        Me.DiagramCommandSetHorizontalAlignment_LeftBarCheckItem1.Id = 159
        Me.DiagramCommandSetHorizontalAlignment_LeftBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandSetHorizontalAlignment_LeftBarCheckItem1.Name = "DiagramCommandSetHorizontalAlignment_LeftBarCheckItem1"
        Me.DiagramCommandSetHorizontalAlignment_LeftBarCheckItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'DiagramCommandSetHorizontalAlignment_CenterBarCheckItem1
        '
        Me.DiagramCommandSetHorizontalAlignment_CenterBarCheckItem1.Id = 160
        Me.DiagramCommandSetHorizontalAlignment_CenterBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandSetHorizontalAlignment_CenterBarCheckItem1.Name = "DiagramCommandSetHorizontalAlignment_CenterBarCheckItem1"
        Me.DiagramCommandSetHorizontalAlignment_CenterBarCheckItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'DiagramCommandSetHorizontalAlignment_RightBarCheckItem1
        '
        Me.DiagramCommandSetHorizontalAlignment_RightBarCheckItem1.Id = 161
        Me.DiagramCommandSetHorizontalAlignment_RightBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandSetHorizontalAlignment_RightBarCheckItem1.Name = "DiagramCommandSetHorizontalAlignment_RightBarCheckItem1"
        Me.DiagramCommandSetHorizontalAlignment_RightBarCheckItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'DiagramCommandSelectPointerToolBarCheckItem1
        '
        Me.DiagramCommandSelectPointerToolBarCheckItem1.Id = 162
        Me.DiagramCommandSelectPointerToolBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandSelectPointerToolBarCheckItem1.Name = "DiagramCommandSelectPointerToolBarCheckItem1"
        Me.DiagramCommandSelectPointerToolBarCheckItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'DiagramCommandSelectConnectorToolBarCheckItem1
        '
        Me.DiagramCommandSelectConnectorToolBarCheckItem1.Id = 163
        Me.DiagramCommandSelectConnectorToolBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandSelectConnectorToolBarCheckItem1.Name = "DiagramCommandSelectConnectorToolBarCheckItem1"
        Me.DiagramCommandSelectConnectorToolBarCheckItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'DiagramCommandToolsContainerCheckDropDownItem1
        '
        Me.DiagramCommandToolsContainerCheckDropDownItem1.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.CheckDropDown
        Me.DiagramCommandToolsContainerCheckDropDownItem1.Caption = "Rectangle"
        Me.DiagramCommandToolsContainerCheckDropDownItem1.Description = "Drag to draw a rectangle."
        Me.DiagramCommandToolsContainerCheckDropDownItem1.DropDownControl = Me.ToolsContainerPopupMenu
        Me.DiagramCommandToolsContainerCheckDropDownItem1.Id = 164
        Me.DiagramCommandToolsContainerCheckDropDownItem1.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesText
        Me.DiagramCommandToolsContainerCheckDropDownItem1.Name = "DiagramCommandToolsContainerCheckDropDownItem1"
        Me.DiagramCommandToolsContainerCheckDropDownItem1.RememberLastCommand = True
        Me.DiagramCommandToolsContainerCheckDropDownItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        toolTipTitleItem1.Text = "Rectangle (Ctrl+8)"
        toolTipItem1.Text = "Drag to draw a rectangle."
        superToolTip1.Items.Add(toolTipTitleItem1)
        superToolTip1.Items.Add(toolTipItem1)
        Me.DiagramCommandToolsContainerCheckDropDownItem1.SuperTip = superToolTip1
        '
        'ToolsContainerPopupMenu
        '
        Me.ToolsContainerPopupMenu.ItemLinks.Add(Me.DiagramCommandSelectRectangleToolBarCheckItem1)
        Me.ToolsContainerPopupMenu.ItemLinks.Add(Me.DiagramCommandSelectEllipseToolBarCheckItem1)
        Me.ToolsContainerPopupMenu.ItemLinks.Add(Me.DiagramCommandSelectRightTriangleToolBarCheckItem1)
        Me.ToolsContainerPopupMenu.ItemLinks.Add(Me.DiagramCommandSelectHexagonToolBarCheckItem1)
        Me.ToolsContainerPopupMenu.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesText
        Me.ToolsContainerPopupMenu.Name = "ToolsContainerPopupMenu"
        Me.ToolsContainerPopupMenu.Ribbon = Me.RibbonControl1
        '
        'DiagramCommandSelectRectangleToolBarCheckItem1
        '
        Me.DiagramCommandSelectRectangleToolBarCheckItem1.Id = 167
        Me.DiagramCommandSelectRectangleToolBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandSelectRectangleToolBarCheckItem1.Name = "DiagramCommandSelectRectangleToolBarCheckItem1"
        Me.DiagramCommandSelectRectangleToolBarCheckItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'DiagramCommandSelectEllipseToolBarCheckItem1
        '
        Me.DiagramCommandSelectEllipseToolBarCheckItem1.Id = 168
        Me.DiagramCommandSelectEllipseToolBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandSelectEllipseToolBarCheckItem1.Name = "DiagramCommandSelectEllipseToolBarCheckItem1"
        Me.DiagramCommandSelectEllipseToolBarCheckItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'DiagramCommandSelectRightTriangleToolBarCheckItem1
        '
        Me.DiagramCommandSelectRightTriangleToolBarCheckItem1.Id = 169
        Me.DiagramCommandSelectRightTriangleToolBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandSelectRightTriangleToolBarCheckItem1.Name = "DiagramCommandSelectRightTriangleToolBarCheckItem1"
        Me.DiagramCommandSelectRightTriangleToolBarCheckItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'DiagramCommandSelectHexagonToolBarCheckItem1
        '
        Me.DiagramCommandSelectHexagonToolBarCheckItem1.Id = 170
        Me.DiagramCommandSelectHexagonToolBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandSelectHexagonToolBarCheckItem1.Name = "DiagramCommandSelectHexagonToolBarCheckItem1"
        Me.DiagramCommandSelectHexagonToolBarCheckItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'DiagramCommandSelectPanToolBarCheckItem1
        '
        Me.DiagramCommandSelectPanToolBarCheckItem1.Id = 165
        Me.DiagramCommandSelectPanToolBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandSelectPanToolBarCheckItem1.Name = "DiagramCommandSelectPanToolBarCheckItem1"
        Me.DiagramCommandSelectPanToolBarCheckItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'DiagramCommandSelectTextToolBarCheckItem1
        '
        Me.DiagramCommandSelectTextToolBarCheckItem1.Id = 166
        Me.DiagramCommandSelectTextToolBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandSelectTextToolBarCheckItem1.Name = "DiagramCommandSelectTextToolBarCheckItem1"
        Me.DiagramCommandSelectTextToolBarCheckItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'DiagramCommandShapeStylesBarGalleryItem1
        '
        Me.DiagramCommandShapeStylesBarGalleryItem1.Gallery.ColumnCount = 7
        galleryItemGroup1.Caption = "Variant Styles"
        galleryItemGroup1.Tag = "Variant Styles"
        galleryItemGroup2.Caption = "Theme Styles"
        galleryItemGroup2.Tag = "Theme Styles"
        Me.DiagramCommandShapeStylesBarGalleryItem1.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {galleryItemGroup1, galleryItemGroup2})
        Me.DiagramCommandShapeStylesBarGalleryItem1.Gallery.ImageSize = New System.Drawing.Size(43, 43)
        Me.DiagramCommandShapeStylesBarGalleryItem1.Gallery.ItemCheckMode = DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode.SingleRadio
        Me.DiagramCommandShapeStylesBarGalleryItem1.Gallery.RowCount = 7
        Me.DiagramCommandShapeStylesBarGalleryItem1.Gallery.ScaleImages = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandShapeStylesBarGalleryItem1.Id = 171
        Me.DiagramCommandShapeStylesBarGalleryItem1.Name = "DiagramCommandShapeStylesBarGalleryItem1"
        '
        'DiagramCommandBackgroundColorBarSplitButtonItem1
        '
        Me.DiagramCommandBackgroundColorBarSplitButtonItem1.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.DiagramCommandBackgroundColorBarSplitButtonItem1.Color = System.Drawing.Color.Empty
        Me.DiagramCommandBackgroundColorBarSplitButtonItem1.Id = 172
        Me.DiagramCommandBackgroundColorBarSplitButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandBackgroundColorBarSplitButtonItem1.Name = "DiagramCommandBackgroundColorBarSplitButtonItem1"
        Me.DiagramCommandBackgroundColorBarSplitButtonItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'DiagramCommandStrokeColorBarSplitButtonItem1
        '
        Me.DiagramCommandStrokeColorBarSplitButtonItem1.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.DiagramCommandStrokeColorBarSplitButtonItem1.Color = System.Drawing.Color.Empty
        Me.DiagramCommandStrokeColorBarSplitButtonItem1.Id = 173
        Me.DiagramCommandStrokeColorBarSplitButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandStrokeColorBarSplitButtonItem1.Name = "DiagramCommandStrokeColorBarSplitButtonItem1"
        Me.DiagramCommandStrokeColorBarSplitButtonItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'DiagramCommandBringToFrontBarSplitButtonItem1
        '
        Me.DiagramCommandBringToFrontBarSplitButtonItem1.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.DiagramCommandBringToFrontBarSplitButtonItem1.DropDownControl = Me.BringToFrontPopupMenu
        Me.DiagramCommandBringToFrontBarSplitButtonItem1.Id = 174
        Me.DiagramCommandBringToFrontBarSplitButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandBringToFrontBarSplitButtonItem1.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesText
        Me.DiagramCommandBringToFrontBarSplitButtonItem1.Name = "DiagramCommandBringToFrontBarSplitButtonItem1"
        Me.DiagramCommandBringToFrontBarSplitButtonItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BringToFrontPopupMenu
        '
        Me.BringToFrontPopupMenu.ItemLinks.Add(Me.DiagramCommandBringForwardBarButtonItem1)
        Me.BringToFrontPopupMenu.ItemLinks.Add(Me.DiagramCommandBringToFrontBarButtonItem1)
        Me.BringToFrontPopupMenu.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesText
        Me.BringToFrontPopupMenu.Name = "BringToFrontPopupMenu"
        Me.BringToFrontPopupMenu.Ribbon = Me.RibbonControl1
        '
        'DiagramCommandSendToBackBarSplitButtonItem1
        '
        Me.DiagramCommandSendToBackBarSplitButtonItem1.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.DiagramCommandSendToBackBarSplitButtonItem1.DropDownControl = Me.SendToBackPopupMenu
        Me.DiagramCommandSendToBackBarSplitButtonItem1.Id = 175
        Me.DiagramCommandSendToBackBarSplitButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramCommandSendToBackBarSplitButtonItem1.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesText
        Me.DiagramCommandSendToBackBarSplitButtonItem1.Name = "DiagramCommandSendToBackBarSplitButtonItem1"
        Me.DiagramCommandSendToBackBarSplitButtonItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SendToBackPopupMenu
        '
        Me.SendToBackPopupMenu.ItemLinks.Add(Me.DiagramCommandSendBackwardBarButtonItem1)
        Me.SendToBackPopupMenu.ItemLinks.Add(Me.DiagramCommandSendToBackBarButtonItem1)
        Me.SendToBackPopupMenu.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesText
        Me.SendToBackPopupMenu.Name = "SendToBackPopupMenu"
        Me.SendToBackPopupMenu.Ribbon = Me.RibbonControl1
        '
        'DiagramContainerToolsRibbonPageCategory1
        '
        Me.DiagramContainerToolsRibbonPageCategory1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DiagramContainerToolsRibbonPageCategory1.Appearance.Options.UseBackColor = True
        Me.DiagramContainerToolsRibbonPageCategory1.AutoStretchPageHeaders = True
        Me.DiagramContainerToolsRibbonPageCategory1.Control = Me.DiagramControl1
        Me.DiagramContainerToolsRibbonPageCategory1.Name = "DiagramContainerToolsRibbonPageCategory1"
        Me.DiagramContainerToolsRibbonPageCategory1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.DiagramFormatContainerRibbonPage1})
        '
        'DiagramFormatContainerRibbonPage1
        '
        Me.DiagramFormatContainerRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.DiagramContainerSizeRibbonPageGroup1, Me.DiagramContainerStylesRibbonPageGroup1})
        Me.DiagramFormatContainerRibbonPage1.Name = "DiagramFormatContainerRibbonPage1"
        '
        'DiagramContainerSizeRibbonPageGroup1
        '
        Me.DiagramContainerSizeRibbonPageGroup1.AllowTextClipping = False
        Me.DiagramContainerSizeRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramContainerSizeRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandContainerPaddingBarDropDownItem1)
        Me.DiagramContainerSizeRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandContainerHeaderPaddingBarDropDownItem1)
        Me.DiagramContainerSizeRibbonPageGroup1.Name = "DiagramContainerSizeRibbonPageGroup1"
        '
        'DiagramContainerStylesRibbonPageGroup1
        '
        Me.DiagramContainerStylesRibbonPageGroup1.AllowTextClipping = False
        Me.DiagramContainerStylesRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramContainerStylesRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandContainerStylesBarGalleryItem1)
        Me.DiagramContainerStylesRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandShowContainerHeaderBarCheckItem1)
        Me.DiagramContainerStylesRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandCollapseSelectedContainersBarCheckItem1)
        Me.DiagramContainerStylesRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandListOrientationBarDropDownItem1)
        Me.DiagramContainerStylesRibbonPageGroup1.Name = "DiagramContainerStylesRibbonPageGroup1"
        '
        'DiagramImageToolsRibbonPageCategory1
        '
        Me.DiagramImageToolsRibbonPageCategory1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(73, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.DiagramImageToolsRibbonPageCategory1.Appearance.Options.UseBackColor = True
        Me.DiagramImageToolsRibbonPageCategory1.AutoStretchPageHeaders = True
        Me.DiagramImageToolsRibbonPageCategory1.Control = Me.DiagramControl1
        Me.DiagramImageToolsRibbonPageCategory1.Name = "DiagramImageToolsRibbonPageCategory1"
        Me.DiagramImageToolsRibbonPageCategory1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.DiagramFormatImageRibbonPage1})
        '
        'DiagramFormatImageRibbonPage1
        '
        Me.DiagramFormatImageRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.DiagramImageTools_ArrangeRibbonPageGroup1, Me.DiagramImageTools_PictureRibbonPageGroup1})
        Me.DiagramFormatImageRibbonPage1.Name = "DiagramFormatImageRibbonPage1"
        '
        'DiagramImageTools_ArrangeRibbonPageGroup1
        '
        Me.DiagramImageTools_ArrangeRibbonPageGroup1.AllowTextClipping = False
        Me.DiagramImageTools_ArrangeRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramImageTools_ArrangeRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandImageToolsBringToFrontContainerBarSplitButtonItem1)
        Me.DiagramImageTools_ArrangeRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandImageToolsSendToBackContainerBarSplitButtonItem1)
        Me.DiagramImageTools_ArrangeRibbonPageGroup1.Name = "DiagramImageTools_ArrangeRibbonPageGroup1"
        '
        'DiagramImageTools_PictureRibbonPageGroup1
        '
        Me.DiagramImageTools_PictureRibbonPageGroup1.AllowTextClipping = False
        Me.DiagramImageTools_PictureRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramImageTools_PictureRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandImageToolsRotateBarDropDownItem1)
        Me.DiagramImageTools_PictureRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandImageToolsStretchModeBarDropDownItem1)
        Me.DiagramImageTools_PictureRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandImageToolsSetImageScaleBarDropDownItem1)
        Me.DiagramImageTools_PictureRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandResetSelectedImagesBarButtonItem1)
        Me.DiagramImageTools_PictureRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandLoadImageBarButtonItem1)
        Me.DiagramImageTools_PictureRibbonPageGroup1.Name = "DiagramImageTools_PictureRibbonPageGroup1"
        '
        'DiagramHomeRibbonPage1
        '
        Me.DiagramHomeRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.DiagramClipboardRibbonPageGroup1, Me.DiagramFontRibbonPageGroup1, Me.DiagramParagraphRibbonPageGroup1, Me.DiagramToolsRibbonPageGroup1, Me.DiagramShapeStylesRibbonPageGroup1, Me.DiagramArrangeRibbonPageGroup1})
        Me.DiagramHomeRibbonPage1.Name = "DiagramHomeRibbonPage1"
        '
        'DiagramClipboardRibbonPageGroup1
        '
        Me.DiagramClipboardRibbonPageGroup1.AllowTextClipping = False
        Me.DiagramClipboardRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramClipboardRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandPasteBarButtonItem1)
        Me.DiagramClipboardRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandCutBarButtonItem1)
        Me.DiagramClipboardRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandCopyBarButtonItem1)
        Me.DiagramClipboardRibbonPageGroup1.Name = "DiagramClipboardRibbonPageGroup1"
        '
        'DiagramFontRibbonPageGroup1
        '
        Me.DiagramFontRibbonPageGroup1.AllowTextClipping = False
        Me.DiagramFontRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramFontRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup1)
        Me.DiagramFontRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup2)
        Me.DiagramFontRibbonPageGroup1.Name = "DiagramFontRibbonPageGroup1"
        '
        'DiagramParagraphRibbonPageGroup1
        '
        Me.DiagramParagraphRibbonPageGroup1.AllowTextClipping = False
        Me.DiagramParagraphRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramParagraphRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup3)
        Me.DiagramParagraphRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup4)
        Me.DiagramParagraphRibbonPageGroup1.Name = "DiagramParagraphRibbonPageGroup1"
        '
        'DiagramToolsRibbonPageGroup1
        '
        Me.DiagramToolsRibbonPageGroup1.AllowTextClipping = False
        Me.DiagramToolsRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramToolsRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandSelectPointerToolBarCheckItem1)
        Me.DiagramToolsRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandSelectConnectorToolBarCheckItem1)
        Me.DiagramToolsRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandToolsContainerCheckDropDownItem1)
        Me.DiagramToolsRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandSelectPanToolBarCheckItem1)
        Me.DiagramToolsRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandSelectTextToolBarCheckItem1)
        Me.DiagramToolsRibbonPageGroup1.Name = "DiagramToolsRibbonPageGroup1"
        '
        'DiagramShapeStylesRibbonPageGroup1
        '
        Me.DiagramShapeStylesRibbonPageGroup1.AllowTextClipping = False
        Me.DiagramShapeStylesRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramShapeStylesRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandShapeStylesBarGalleryItem1)
        Me.DiagramShapeStylesRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandBackgroundColorBarSplitButtonItem1)
        Me.DiagramShapeStylesRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandStrokeColorBarSplitButtonItem1)
        Me.DiagramShapeStylesRibbonPageGroup1.Name = "DiagramShapeStylesRibbonPageGroup1"
        '
        'DiagramArrangeRibbonPageGroup1
        '
        Me.DiagramArrangeRibbonPageGroup1.AllowTextClipping = False
        Me.DiagramArrangeRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramArrangeRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandBringToFrontBarSplitButtonItem1)
        Me.DiagramArrangeRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandSendToBackBarSplitButtonItem1)
        Me.DiagramArrangeRibbonPageGroup1.Name = "DiagramArrangeRibbonPageGroup1"
        '
        'DiagramInsertRibbonPage1
        '
        Me.DiagramInsertRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.DiagramDiagramPartsRibbonPageGroup1})
        Me.DiagramInsertRibbonPage1.Name = "DiagramInsertRibbonPage1"
        '
        'DiagramDiagramPartsRibbonPageGroup1
        '
        Me.DiagramDiagramPartsRibbonPageGroup1.AllowTextClipping = False
        Me.DiagramDiagramPartsRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramDiagramPartsRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandInsertContainerBarSplitButtonItem1)
        Me.DiagramDiagramPartsRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandInsertListBarSplitButtonItem1)
        Me.DiagramDiagramPartsRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandInsertImageBarButtonItem1)
        Me.DiagramDiagramPartsRibbonPageGroup1.Name = "DiagramDiagramPartsRibbonPageGroup1"
        '
        'DiagramDesignRibbonPage1
        '
        Me.DiagramDesignRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.DiagramPageSetupRibbonPageGroup1, Me.DiagramThemesRibbonPageGroup1, Me.DiagramOptionsRibbonPageGroup1, Me.DiagramTreeLayoutRibbonPageGroup1})
        Me.DiagramDesignRibbonPage1.Name = "DiagramDesignRibbonPage1"
        '
        'DiagramPageSetupRibbonPageGroup1
        '
        Me.DiagramPageSetupRibbonPageGroup1.AllowTextClipping = False
        Me.DiagramPageSetupRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[True]
        Me.DiagramPageSetupRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandPageOrientationBarDropDownItem1)
        Me.DiagramPageSetupRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandPageSizeBarDropDownItem1)
        Me.DiagramPageSetupRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandAutoSizeBarDropDownItem1)
        Me.DiagramPageSetupRibbonPageGroup1.Name = "DiagramPageSetupRibbonPageGroup1"
        '
        'DiagramThemesRibbonPageGroup1
        '
        Me.DiagramThemesRibbonPageGroup1.AllowTextClipping = False
        Me.DiagramThemesRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramThemesRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandThemesBarGalleryItem1)
        Me.DiagramThemesRibbonPageGroup1.Name = "DiagramThemesRibbonPageGroup1"
        '
        'DiagramOptionsRibbonPageGroup1
        '
        Me.DiagramOptionsRibbonPageGroup1.AllowTextClipping = False
        Me.DiagramOptionsRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramOptionsRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandSnapToItemsBarCheckItem1)
        Me.DiagramOptionsRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandSnapToGridBarCheckItem1)
        Me.DiagramOptionsRibbonPageGroup1.Name = "DiagramOptionsRibbonPageGroup1"
        '
        'DiagramTreeLayoutRibbonPageGroup1
        '
        Me.DiagramTreeLayoutRibbonPageGroup1.AllowTextClipping = False
        Me.DiagramTreeLayoutRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[True]
        Me.DiagramTreeLayoutRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandReLayoutBarDropDownItem1)
        Me.DiagramTreeLayoutRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandChangeConnectorTypeBarDropDownItem1)
        Me.DiagramTreeLayoutRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandReLayoutPartsBarDropDownItem1)
        Me.DiagramTreeLayoutRibbonPageGroup1.Name = "DiagramTreeLayoutRibbonPageGroup1"
        '
        'DiagramViewRibbonPage1
        '
        Me.DiagramViewRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.DiagramShowRibbonPageGroup1, Me.DiagramZoomRibbonPageGroup1})
        Me.DiagramViewRibbonPage1.Name = "DiagramViewRibbonPage1"
        '
        'DiagramShowRibbonPageGroup1
        '
        Me.DiagramShowRibbonPageGroup1.AllowTextClipping = False
        Me.DiagramShowRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramShowRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandShowRulersBarCheckItem1)
        Me.DiagramShowRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandShowGridBarCheckItem1)
        Me.DiagramShowRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandShowPageBreaksBarCheckItem1)
        Me.DiagramShowRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandPanesBarDropDownItem1)
        Me.DiagramShowRibbonPageGroup1.Name = "DiagramShowRibbonPageGroup1"
        '
        'DiagramZoomRibbonPageGroup1
        '
        Me.DiagramZoomRibbonPageGroup1.AllowTextClipping = False
        Me.DiagramZoomRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiagramZoomRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandFitToPageBarButtonItem1)
        Me.DiagramZoomRibbonPageGroup1.ItemLinks.Add(Me.DiagramCommandFitToWidthBarButtonItem1)
        Me.DiagramZoomRibbonPageGroup1.Name = "DiagramZoomRibbonPageGroup1"
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.DiagramStatusBarShapeInfoBarButtonGroup1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.DiagramCommandStatusBarZoomEditorBarEditItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.DiagramStatusBarWidthBarStaticItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.DiagramStatusBarHeightBarStaticItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.DiagramStatusBarAngleBarStaticItem1)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 556)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(916, 24)
        '
        'DiagramBarController1
        '
        Me.DiagramBarController1.BarItems.Add(Me.DiagramCommandNewFileBarButtonItem1)
        Me.DiagramBarController1.BarItems.Add(Me.DiagramCommandOpenFileBarButtonItem1)
        Me.DiagramBarController1.BarItems.Add(Me.DiagramCommandSaveFileBarButtonItem1)
        Me.DiagramBarController1.BarItems.Add(Me.DiagramCommandSaveFileAsBarButtonItem1)
        Me.DiagramBarController1.BarItems.Add(Me.DiagramCommandShowPrintPreviewBarButtonItem1)
        Me.DiagramBarController1.BarItems.Add(Me.DiagramCommandPrintMenuBarSplitButtonItem1)
        Me.DiagramBarController1.BarItems.Add(Me.DiagramCommandExportAsBarSplitButtonItem1)
        Me.DiagramBarController1.BarItems.Add(Me.DiagramCommandUndoBarButtonItem1)
        Me.DiagramBarController1.BarItems.Add(Me.DiagramCommandRedoBarButtonItem1)
        Me.DiagramBarController1.BarItems.Add(Me.DiagramCommandPrintBarButtonItem1)
        Me.DiagramBarController1.BarItems.Add(Me.DiagramCommandQuickPrintBarButtonItem1)
        Me.DiagramBarController1.BarItems.Add(Me.DiagramCommandExportDiagram_PNGBarButtonItem1)
        Me.DiagramBarController1.BarItems.Add(Me.DiagramCommandExportDiagram_JPEGBarButtonItem1)

    End Sub

End Class

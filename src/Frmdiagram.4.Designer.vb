Imports ObredexComponents
Imports ObredexResources.DiagramProps
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraDiagram.Bars
Imports DevExpress.Diagram.Core
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.Diagram.Core.Serialization
Partial Public Class FrmDiagram
    Inherits RibbonForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim SuperToolTip5 As New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip7 As New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip8 As New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip9 As New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip10 As New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip11 As New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip12 As New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip13 As New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip14 As New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As New DevExpress.Utils.ToolTipTitleItem()
        Dim GalleryItemGroup5 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim GalleryItemGroup6 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim GalleryItemGroup7 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim GalleryItemGroup8 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        DiagramCommandPageSizeBarDropDownItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandPageSizeBarDropDownItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandPageSize_LetterBarCheckItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandPageSize_TabloidBarCheckItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandPageSize_LegalBarCheckItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandPageSize_StatementBarCheckItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandPageSize_ExecutiveBarCheckItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandPageSize_A3BarCheckItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandPageSize_A4BarCheckItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandPageSize_A5BarCheckItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandPageSize_B4BarCheckItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandPageSize_B5BarCheckItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandFitToDrawingBarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandSetPageParameters_PageSizeBarButtonItem1)})
        DiagramCommandPageSizeBarDropDownItem1.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesText
        DiagramCommandPageSizeBarDropDownItem1.Name = "DiagramCommandPageSizeBarDropDownItem1"
        DiagramCommandPageSizeBarDropDownItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        DiagramCommandPageSize_LetterBarCheckItem1.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        DiagramCommandPageSize_LetterBarCheckItem1.Id = 84
        DiagramCommandPageSize_LetterBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandPageSize_LetterBarCheckItem1.ItemInMenuAppearance.Normal.Options.UseTextOptions = True
        DiagramCommandPageSize_LetterBarCheckItem1.ItemInMenuAppearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        DiagramCommandPageSize_LetterBarCheckItem1.ItemInMenuAppearance.Pressed.Options.UseTextOptions = True
        DiagramCommandPageSize_LetterBarCheckItem1.ItemInMenuAppearance.Pressed.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        DiagramCommandPageSize_LetterBarCheckItem1.Name = "DiagramCommandPageSize_LetterBarCheckItem1"
        SuperToolTip5.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        ToolTipTitleItem5.Text = "<b>Letter</b><br>8,5"" x 11"""
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        DiagramCommandPageSize_LetterBarCheckItem1.SuperTip = SuperToolTip5
        DiagramCommandPageSize_TabloidBarCheckItem1.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        DiagramCommandPageSize_TabloidBarCheckItem1.Id = 85
        DiagramCommandPageSize_TabloidBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandPageSize_TabloidBarCheckItem1.ItemInMenuAppearance.Normal.Options.UseTextOptions = True
        DiagramCommandPageSize_TabloidBarCheckItem1.ItemInMenuAppearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        DiagramCommandPageSize_TabloidBarCheckItem1.ItemInMenuAppearance.Pressed.Options.UseTextOptions = True
        DiagramCommandPageSize_TabloidBarCheckItem1.ItemInMenuAppearance.Pressed.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        DiagramCommandPageSize_TabloidBarCheckItem1.Name = "DiagramCommandPageSize_TabloidBarCheckItem1"
        SuperToolTip6.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        ToolTipTitleItem6.Text = "<b>Tabloid</b><br>11"" x 17"""
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        DiagramCommandPageSize_TabloidBarCheckItem1.SuperTip = SuperToolTip6
        DiagramCommandPageSize_LegalBarCheckItem1.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        DiagramCommandPageSize_LegalBarCheckItem1.Id = 86
        DiagramCommandPageSize_LegalBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandPageSize_LegalBarCheckItem1.ItemInMenuAppearance.Normal.Options.UseTextOptions = True
        DiagramCommandPageSize_LegalBarCheckItem1.ItemInMenuAppearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        DiagramCommandPageSize_LegalBarCheckItem1.ItemInMenuAppearance.Pressed.Options.UseTextOptions = True
        DiagramCommandPageSize_LegalBarCheckItem1.ItemInMenuAppearance.Pressed.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        DiagramCommandPageSize_LegalBarCheckItem1.Name = "DiagramCommandPageSize_LegalBarCheckItem1"
        SuperToolTip7.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        ToolTipTitleItem7.Text = "<b>Legal</b><br>8,5"" x 14"""
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        DiagramCommandPageSize_LegalBarCheckItem1.SuperTip = SuperToolTip7
        DiagramCommandPageSize_StatementBarCheckItem1.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        DiagramCommandPageSize_StatementBarCheckItem1.Id = 87
        DiagramCommandPageSize_StatementBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandPageSize_StatementBarCheckItem1.ItemInMenuAppearance.Normal.Options.UseTextOptions = True
        DiagramCommandPageSize_StatementBarCheckItem1.ItemInMenuAppearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        DiagramCommandPageSize_StatementBarCheckItem1.ItemInMenuAppearance.Pressed.Options.UseTextOptions = True
        DiagramCommandPageSize_StatementBarCheckItem1.ItemInMenuAppearance.Pressed.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        DiagramCommandPageSize_StatementBarCheckItem1.Name = "DiagramCommandPageSize_StatementBarCheckItem1"
        SuperToolTip8.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        ToolTipTitleItem8.Text = "<b>Statement</b><br>5,5"" x 8,5"""
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        DiagramCommandPageSize_StatementBarCheckItem1.SuperTip = SuperToolTip8
        DiagramCommandPageSize_ExecutiveBarCheckItem1.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        DiagramCommandPageSize_ExecutiveBarCheckItem1.Id = 88
        DiagramCommandPageSize_ExecutiveBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandPageSize_ExecutiveBarCheckItem1.ItemInMenuAppearance.Normal.Options.UseTextOptions = True
        DiagramCommandPageSize_ExecutiveBarCheckItem1.ItemInMenuAppearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        DiagramCommandPageSize_ExecutiveBarCheckItem1.ItemInMenuAppearance.Pressed.Options.UseTextOptions = True
        DiagramCommandPageSize_ExecutiveBarCheckItem1.ItemInMenuAppearance.Pressed.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        DiagramCommandPageSize_ExecutiveBarCheckItem1.Name = "DiagramCommandPageSize_ExecutiveBarCheckItem1"
        SuperToolTip9.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        ToolTipTitleItem9.Text = "<b>Executive</b><br>7,25"" x 10,5"""
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        DiagramCommandPageSize_ExecutiveBarCheckItem1.SuperTip = SuperToolTip9
        DiagramCommandPageSize_A3BarCheckItem1.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        DiagramCommandPageSize_A3BarCheckItem1.Id = 89
        DiagramCommandPageSize_A3BarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandPageSize_A3BarCheckItem1.ItemInMenuAppearance.Normal.Options.UseTextOptions = True
        DiagramCommandPageSize_A3BarCheckItem1.ItemInMenuAppearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        DiagramCommandPageSize_A3BarCheckItem1.ItemInMenuAppearance.Pressed.Options.UseTextOptions = True
        DiagramCommandPageSize_A3BarCheckItem1.ItemInMenuAppearance.Pressed.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        DiagramCommandPageSize_A3BarCheckItem1.Name = "DiagramCommandPageSize_A3BarCheckItem1"
        SuperToolTip10.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        ToolTipTitleItem10.Text = "<b>A3</b><br>11,7"" x 16,53"""
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        DiagramCommandPageSize_A3BarCheckItem1.SuperTip = SuperToolTip10
        DiagramCommandPageSize_A4BarCheckItem1.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        DiagramCommandPageSize_A4BarCheckItem1.Id = 90
        DiagramCommandPageSize_A4BarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandPageSize_A4BarCheckItem1.ItemInMenuAppearance.Normal.Options.UseTextOptions = True
        DiagramCommandPageSize_A4BarCheckItem1.ItemInMenuAppearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        DiagramCommandPageSize_A4BarCheckItem1.ItemInMenuAppearance.Pressed.Options.UseTextOptions = True
        DiagramCommandPageSize_A4BarCheckItem1.ItemInMenuAppearance.Pressed.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        DiagramCommandPageSize_A4BarCheckItem1.Name = "DiagramCommandPageSize_A4BarCheckItem1"
        SuperToolTip11.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        ToolTipTitleItem11.Text = "<b>A4</b><br>8,27"" x 11,7"""
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        DiagramCommandPageSize_A4BarCheckItem1.SuperTip = SuperToolTip11
        DiagramCommandPageSize_A5BarCheckItem1.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        DiagramCommandPageSize_A5BarCheckItem1.Id = 91
        DiagramCommandPageSize_A5BarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandPageSize_A5BarCheckItem1.ItemInMenuAppearance.Normal.Options.UseTextOptions = True
        DiagramCommandPageSize_A5BarCheckItem1.ItemInMenuAppearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        DiagramCommandPageSize_A5BarCheckItem1.ItemInMenuAppearance.Pressed.Options.UseTextOptions = True
        DiagramCommandPageSize_A5BarCheckItem1.ItemInMenuAppearance.Pressed.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        DiagramCommandPageSize_A5BarCheckItem1.Name = "DiagramCommandPageSize_A5BarCheckItem1"
        SuperToolTip12.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        ToolTipTitleItem12.Text = "<b>A5</b><br>5,82"" x 8,27"""
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        DiagramCommandPageSize_A5BarCheckItem1.SuperTip = SuperToolTip12
        DiagramCommandPageSize_B4BarCheckItem1.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        DiagramCommandPageSize_B4BarCheckItem1.Id = 92
        DiagramCommandPageSize_B4BarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandPageSize_B4BarCheckItem1.ItemInMenuAppearance.Normal.Options.UseTextOptions = True
        DiagramCommandPageSize_B4BarCheckItem1.ItemInMenuAppearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        DiagramCommandPageSize_B4BarCheckItem1.ItemInMenuAppearance.Pressed.Options.UseTextOptions = True
        DiagramCommandPageSize_B4BarCheckItem1.ItemInMenuAppearance.Pressed.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        DiagramCommandPageSize_B4BarCheckItem1.Name = "DiagramCommandPageSize_B4BarCheckItem1"
        SuperToolTip13.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        ToolTipTitleItem13.Text = "<b>B4 (JIS)</b><br>10,11"" x 14,33"""
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        DiagramCommandPageSize_B4BarCheckItem1.SuperTip = SuperToolTip13
        DiagramCommandPageSize_B5BarCheckItem1.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        DiagramCommandPageSize_B5BarCheckItem1.Id = 93
        DiagramCommandPageSize_B5BarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandPageSize_B5BarCheckItem1.ItemInMenuAppearance.Normal.Options.UseTextOptions = True
        DiagramCommandPageSize_B5BarCheckItem1.ItemInMenuAppearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        DiagramCommandPageSize_B5BarCheckItem1.ItemInMenuAppearance.Pressed.Options.UseTextOptions = True
        DiagramCommandPageSize_B5BarCheckItem1.ItemInMenuAppearance.Pressed.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        DiagramCommandPageSize_B5BarCheckItem1.Name = "DiagramCommandPageSize_B5BarCheckItem1"
        SuperToolTip14.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        ToolTipTitleItem14.Text = "<b>B5 (JIS)</b><br>7,17"" x 10,11"""
        SuperToolTip14.Items.Add(ToolTipTitleItem14)
        DiagramCommandPageSize_B5BarCheckItem1.SuperTip = SuperToolTip14
        DiagramCommandFitToDrawingBarButtonItem1.Id = 94
        DiagramCommandFitToDrawingBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandFitToDrawingBarButtonItem1.Name = "DiagramCommandFitToDrawingBarButtonItem1"
        DiagramCommandSetPageParameters_PageSizeBarButtonItem1.Id = 95
        DiagramCommandSetPageParameters_PageSizeBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandSetPageParameters_PageSizeBarButtonItem1.Name = "DiagramCommandSetPageParameters_PageSizeBarButtonItem1"
        DiagramCommandAutoSizeBarDropDownItem1.Id = 81
        DiagramCommandAutoSizeBarDropDownItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandAutoSizeBarDropDownItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandAutoSize_NoneBarCheckItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandAutoSize_AutoSizeBarCheckItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandAutoSize_FillBarCheckItem1)})
        DiagramCommandAutoSizeBarDropDownItem1.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesText
        DiagramCommandAutoSizeBarDropDownItem1.Name = "DiagramCommandAutoSizeBarDropDownItem1"
        DiagramCommandAutoSizeBarDropDownItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        DiagramCommandAutoSize_NoneBarCheckItem1.Id = 96
        DiagramCommandAutoSize_NoneBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandAutoSize_NoneBarCheckItem1.Name = "DiagramCommandAutoSize_NoneBarCheckItem1"
        DiagramCommandAutoSize_AutoSizeBarCheckItem1.Id = 97
        DiagramCommandAutoSize_AutoSizeBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandAutoSize_AutoSizeBarCheckItem1.Name = "DiagramCommandAutoSize_AutoSizeBarCheckItem1"
        DiagramCommandAutoSize_FillBarCheckItem1.Id = 98
        DiagramCommandAutoSize_FillBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandAutoSize_FillBarCheckItem1.Name = "DiagramCommandAutoSize_FillBarCheckItem1"
        DiagramCommandThemesBarGalleryItem1.Gallery.ColumnCount = 8
        DiagramCommandThemesBarGalleryItem1.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup5})
        DiagramCommandThemesBarGalleryItem1.Gallery.ImageSize = New System.Drawing.Size(65, 46)
        DiagramCommandThemesBarGalleryItem1.Gallery.ItemCheckMode = DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode.SingleRadio
        DiagramCommandThemesBarGalleryItem1.Gallery.RowCount = 1
        DiagramCommandThemesBarGalleryItem1.Gallery.ScaleImages = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandThemesBarGalleryItem1.Id = 99
        DiagramCommandThemesBarGalleryItem1.Name = "DiagramCommandThemesBarGalleryItem1"
        DiagramCommandSnapToItemsBarCheckItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        DiagramCommandSnapToItemsBarCheckItem1.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        DiagramCommandSnapToItemsBarCheckItem1.Id = 100
        DiagramCommandSnapToItemsBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandSnapToItemsBarCheckItem1.Name = "DiagramCommandSnapToItemsBarCheckItem1"
        DiagramCommandSnapToGridBarCheckItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        DiagramCommandSnapToGridBarCheckItem1.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        DiagramCommandSnapToGridBarCheckItem1.Id = 101
        DiagramCommandSnapToGridBarCheckItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandSnapToGridBarCheckItem1.Name = "DiagramCommandSnapToGridBarCheckItem1"
        DiagramCommandReLayoutBarDropDownItem1.Id = 102
        DiagramCommandReLayoutBarDropDownItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandReLayoutBarDropDownItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DiagramReLayoutTreeBarHeaderItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandTreeLayout_DownBarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandTreeLayout_UpBarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandTreeLayout_RightBarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandTreeLayout_LeftBarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramReLayoutTipOverTreeHeaderBarHeaderItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandTipOverTreeLayout_LeftToRightBarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandTipOverTreeLayout_RightToLeftBarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramReLayoutMindMapTreeHeaderBarHeaderItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandMindMapTreeLayout_HorizontalBarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandMindMapTreeLayout_VerticalBarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramReLayoutSugiyamaBarHeaderItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandSugiyamaLayout_DownBarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandSugiyamaLayout_UpBarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandSugiyamaLayout_RightBarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandSugiyamaLayout_LeftBarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramReLayoutCircularHeaderBarHeaderItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandCircularLayoutBarButtonItem1)})
        DiagramCommandReLayoutBarDropDownItem1.MultiColumn = DevExpress.Utils.DefaultBoolean.[True]
        DiagramCommandReLayoutBarDropDownItem1.Name = "DiagramCommandReLayoutBarDropDownItem1"
        DiagramCommandReLayoutBarDropDownItem1.OptionsMultiColumn.LargeImages = DevExpress.Utils.DefaultBoolean.[True]
        DiagramReLayoutTreeBarHeaderItem1.Id = 105
        DiagramReLayoutTreeBarHeaderItem1.Name = "DiagramReLayoutTreeBarHeaderItem1"
        DiagramCommandTreeLayout_DownBarButtonItem1.Id = 106
        DiagramCommandTreeLayout_DownBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandTreeLayout_DownBarButtonItem1.Name = "DiagramCommandTreeLayout_DownBarButtonItem1"
        DiagramCommandTreeLayout_UpBarButtonItem1.Id = 107
        DiagramCommandTreeLayout_UpBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandTreeLayout_UpBarButtonItem1.Name = "DiagramCommandTreeLayout_UpBarButtonItem1"
        DiagramCommandTreeLayout_RightBarButtonItem1.Id = 108
        DiagramCommandTreeLayout_RightBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandTreeLayout_RightBarButtonItem1.Name = "DiagramCommandTreeLayout_RightBarButtonItem1"
        DiagramCommandTreeLayout_LeftBarButtonItem1.Id = 109
        DiagramCommandTreeLayout_LeftBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandTreeLayout_LeftBarButtonItem1.Name = "DiagramCommandTreeLayout_LeftBarButtonItem1"
        DiagramReLayoutTipOverTreeHeaderBarHeaderItem1.Id = 110
        DiagramReLayoutTipOverTreeHeaderBarHeaderItem1.Name = "DiagramReLayoutTipOverTreeHeaderBarHeaderItem1"
        DiagramCommandTipOverTreeLayout_LeftToRightBarButtonItem1.Id = 111
        DiagramCommandTipOverTreeLayout_LeftToRightBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandTipOverTreeLayout_LeftToRightBarButtonItem1.Name = "DiagramCommandTipOverTreeLayout_LeftToRightBarButtonItem1"
        DiagramCommandTipOverTreeLayout_RightToLeftBarButtonItem1.Id = 112
        DiagramCommandTipOverTreeLayout_RightToLeftBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandTipOverTreeLayout_RightToLeftBarButtonItem1.Name = "DiagramCommandTipOverTreeLayout_RightToLeftBarButtonItem1"
        DiagramReLayoutMindMapTreeHeaderBarHeaderItem1.Id = 113
        DiagramReLayoutMindMapTreeHeaderBarHeaderItem1.Name = "DiagramReLayoutMindMapTreeHeaderBarHeaderItem1"
        DiagramCommandMindMapTreeLayout_HorizontalBarButtonItem1.Id = 114
        DiagramCommandMindMapTreeLayout_HorizontalBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandMindMapTreeLayout_HorizontalBarButtonItem1.Name = "DiagramCommandMindMapTreeLayout_HorizontalBarButtonItem1"
        DiagramCommandMindMapTreeLayout_VerticalBarButtonItem1.Id = 115
        DiagramCommandMindMapTreeLayout_VerticalBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandMindMapTreeLayout_VerticalBarButtonItem1.Name = "DiagramCommandMindMapTreeLayout_VerticalBarButtonItem1"
        DiagramReLayoutSugiyamaBarHeaderItem1.Id = 116
        DiagramReLayoutSugiyamaBarHeaderItem1.Name = "DiagramReLayoutSugiyamaBarHeaderItem1"
        DiagramCommandSugiyamaLayout_DownBarButtonItem1.Id = 117
        DiagramCommandSugiyamaLayout_DownBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandSugiyamaLayout_DownBarButtonItem1.Name = "DiagramCommandSugiyamaLayout_DownBarButtonItem1"
        DiagramCommandSugiyamaLayout_UpBarButtonItem1.Id = 118
        DiagramCommandSugiyamaLayout_UpBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandSugiyamaLayout_UpBarButtonItem1.Name = "DiagramCommandSugiyamaLayout_UpBarButtonItem1"
        DiagramCommandSugiyamaLayout_RightBarButtonItem1.Id = 119
        DiagramCommandSugiyamaLayout_RightBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandSugiyamaLayout_RightBarButtonItem1.Name = "DiagramCommandSugiyamaLayout_RightBarButtonItem1"
        DiagramCommandSugiyamaLayout_LeftBarButtonItem1.Id = 120
        DiagramCommandSugiyamaLayout_LeftBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandSugiyamaLayout_LeftBarButtonItem1.Name = "DiagramCommandSugiyamaLayout_LeftBarButtonItem1"
        DiagramReLayoutCircularHeaderBarHeaderItem1.Id = 121
        DiagramReLayoutCircularHeaderBarHeaderItem1.Name = "DiagramReLayoutCircularHeaderBarHeaderItem1"
        DiagramCommandCircularLayoutBarButtonItem1.Id = 122
        DiagramCommandCircularLayoutBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandCircularLayoutBarButtonItem1.Name = "DiagramCommandCircularLayoutBarButtonItem1"
        DiagramCommandChangeConnectorTypeBarDropDownItem1.Id = 103
        DiagramCommandChangeConnectorTypeBarDropDownItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandChangeConnectorTypeBarDropDownItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandChangeConnectorType_RightAngleBarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandChangeConnectorType_CurvedBarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandChangeConnectorType_StraightBarButtonItem1)})
        DiagramCommandChangeConnectorTypeBarDropDownItem1.Name = "DiagramCommandChangeConnectorTypeBarDropDownItem1"
        DiagramCommandChangeConnectorType_RightAngleBarButtonItem1.Id = 123
        DiagramCommandChangeConnectorType_RightAngleBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandChangeConnectorType_RightAngleBarButtonItem1.Name = "DiagramCommandChangeConnectorType_RightAngleBarButtonItem1"
        DiagramCommandChangeConnectorType_CurvedBarButtonItem1.Id = 124
        DiagramCommandChangeConnectorType_CurvedBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandChangeConnectorType_CurvedBarButtonItem1.Name = "DiagramCommandChangeConnectorType_CurvedBarButtonItem1"
        DiagramCommandChangeConnectorType_StraightBarButtonItem1.Id = 125
        DiagramCommandChangeConnectorType_StraightBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandChangeConnectorType_StraightBarButtonItem1.Name = "DiagramCommandChangeConnectorType_StraightBarButtonItem1"
        DiagramCommandReLayoutPartsBarDropDownItem1.Id = 104
        DiagramCommandReLayoutPartsBarDropDownItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandReLayoutPartsBarDropDownItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DiagramReLayoutPartsTreeHeaderBarHeaderItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandTreeLayoutForSubordinates_TopToBottomBarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandTreeLayoutForSubordinates_BottomToTopBarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandTreeLayoutForSubordinates_LeftToRightBarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandTreeLayoutForSubordinates_RightToLeftBarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramReLayoutPartsTipOverTreeHeaderBarHeaderItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandTipOverTreeLayoutForSubordinates_LeftToRightBarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandTipOverTreeLayoutForSubordinates_RightToLeftBarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramReLayoutPartsMindMapTreeHeaderBarHeaderItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandMindMapTreeLayoutForSubordinates_HorizontalBarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(DiagramCommandMindMapTreeLayoutForSubordinates_VerticalBarButtonItem1)})
        DiagramCommandReLayoutPartsBarDropDownItem1.MultiColumn = DevExpress.Utils.DefaultBoolean.[True]
        DiagramCommandReLayoutPartsBarDropDownItem1.Name = "DiagramCommandReLayoutPartsBarDropDownItem1"
        DiagramCommandReLayoutPartsBarDropDownItem1.OptionsMultiColumn.LargeImages = DevExpress.Utils.DefaultBoolean.[True]
        DiagramReLayoutPartsTreeHeaderBarHeaderItem1.Id = 126
        DiagramReLayoutPartsTreeHeaderBarHeaderItem1.Name = "DiagramReLayoutPartsTreeHeaderBarHeaderItem1"
        DiagramCommandTreeLayoutForSubordinates_TopToBottomBarButtonItem1.Id = 127
        DiagramCommandTreeLayoutForSubordinates_TopToBottomBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandTreeLayoutForSubordinates_TopToBottomBarButtonItem1.Name = "DiagramCommandTreeLayoutForSubordinates_TopToBottomBarButtonItem1"
        DiagramCommandTreeLayoutForSubordinates_BottomToTopBarButtonItem1.Id = 128
        DiagramCommandTreeLayoutForSubordinates_BottomToTopBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandTreeLayoutForSubordinates_BottomToTopBarButtonItem1.Name = "DiagramCommandTreeLayoutForSubordinates_BottomToTopBarButtonItem1"
        DiagramCommandTreeLayoutForSubordinates_LeftToRightBarButtonItem1.Id = 129
        DiagramCommandTreeLayoutForSubordinates_LeftToRightBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandTreeLayoutForSubordinates_LeftToRightBarButtonItem1.Name = "DiagramCommandTreeLayoutForSubordinates_LeftToRightBarButtonItem1"
        DiagramCommandTreeLayoutForSubordinates_RightToLeftBarButtonItem1.Id = 130
        DiagramCommandTreeLayoutForSubordinates_RightToLeftBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandTreeLayoutForSubordinates_RightToLeftBarButtonItem1.Name = "DiagramCommandTreeLayoutForSubordinates_RightToLeftBarButtonItem1"
        DiagramReLayoutPartsTipOverTreeHeaderBarHeaderItem1.Id = 131
        DiagramReLayoutPartsTipOverTreeHeaderBarHeaderItem1.Name = "DiagramReLayoutPartsTipOverTreeHeaderBarHeaderItem1"
        DiagramCommandTipOverTreeLayoutForSubordinates_LeftToRightBarButtonItem1.Id = 132
        DiagramCommandTipOverTreeLayoutForSubordinates_LeftToRightBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandTipOverTreeLayoutForSubordinates_LeftToRightBarButtonItem1.Name = "DiagramCommandTipOverTreeLayoutForSubordinates_LeftToRightBarButtonItem1"
        DiagramCommandTipOverTreeLayoutForSubordinates_RightToLeftBarButtonItem1.Id = 133
        DiagramCommandTipOverTreeLayoutForSubordinates_RightToLeftBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandTipOverTreeLayoutForSubordinates_RightToLeftBarButtonItem1.Name = "DiagramCommandTipOverTreeLayoutForSubordinates_RightToLeftBarButtonItem1"
        DiagramReLayoutPartsMindMapTreeHeaderBarHeaderItem1.Id = 134
        DiagramReLayoutPartsMindMapTreeHeaderBarHeaderItem1.Name = "DiagramReLayoutPartsMindMapTreeHeaderBarHeaderItem1"
        DiagramCommandMindMapTreeLayoutForSubordinates_HorizontalBarButtonItem1.Id = 135
        DiagramCommandMindMapTreeLayoutForSubordinates_HorizontalBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandMindMapTreeLayoutForSubordinates_HorizontalBarButtonItem1.Name = "DiagramCommandMindMapTreeLayoutForSubordinates_HorizontalBarButtonItem1"
        DiagramCommandMindMapTreeLayoutForSubordinates_VerticalBarButtonItem1.Id = 136
        DiagramCommandMindMapTreeLayoutForSubordinates_VerticalBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandMindMapTreeLayoutForSubordinates_VerticalBarButtonItem1.Name = "DiagramCommandMindMapTreeLayoutForSubordinates_VerticalBarButtonItem1"
        DiagramCommandInsertContainerBarSplitButtonItem1.DropDownControl = InsertContainerPopupMenu
        DiagramCommandInsertContainerBarSplitButtonItem1.Id = 137
        DiagramCommandInsertContainerBarSplitButtonItem1.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesText
        DiagramCommandInsertContainerBarSplitButtonItem1.Name = "DiagramCommandInsertContainerBarSplitButtonItem1"
        DiagramCommandInsertContainerBarSplitButtonItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        InsertContainerPopupMenu.Gallery.AllowFilter = False
        InsertContainerPopupMenu.Gallery.ColumnCount = 4
        InsertContainerPopupMenu.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup6})
        InsertContainerPopupMenu.Gallery.ImageSize = New System.Drawing.Size(65, 46)
        InsertContainerPopupMenu.Gallery.ItemCheckMode = DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode.SingleRadio
        InsertContainerPopupMenu.Gallery.RowCount = 2
        InsertContainerPopupMenu.Gallery.ScaleImages = DevExpress.Utils.DefaultBoolean.[False]
        InsertContainerPopupMenu.Gallery.ShowGroupCaption = False
        InsertContainerPopupMenu.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesText
        InsertContainerPopupMenu.Name = "InsertContainerPopupMenu"
        InsertContainerPopupMenu.Ribbon = RibbonControl1
        DiagramCommandInsertListBarSplitButtonItem1.DropDownControl = InsertListPopupMenu
        DiagramCommandInsertListBarSplitButtonItem1.Id = 138
        DiagramCommandInsertListBarSplitButtonItem1.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesText
        DiagramCommandInsertListBarSplitButtonItem1.Name = "DiagramCommandInsertListBarSplitButtonItem1"
        DiagramCommandInsertListBarSplitButtonItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        InsertListPopupMenu.Gallery.AllowFilter = False
        GalleryItemGroup7.Caption = "Vertical"
        GalleryItemGroup7.Tag = DevExpress.Diagram.Core.OrientationKind.Vertical
        GalleryItemGroup8.Caption = "Horizontal"
        GalleryItemGroup8.Tag = DevExpress.Diagram.Core.OrientationKind.Horizontal
        InsertListPopupMenu.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup7, GalleryItemGroup8})
        InsertListPopupMenu.Gallery.ImageSize = New System.Drawing.Size(65, 46)
        InsertListPopupMenu.Gallery.ItemCheckMode = DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode.SingleRadio
        InsertListPopupMenu.Gallery.RowCount = 4
        InsertListPopupMenu.Gallery.ScaleImages = DevExpress.Utils.DefaultBoolean.[False]
        InsertListPopupMenu.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Hide
        InsertListPopupMenu.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesText
        InsertListPopupMenu.Name = "InsertListPopupMenu"
        InsertListPopupMenu.Ribbon = RibbonControl1
        DiagramCommandInsertImageBarButtonItem1.Id = 139
        DiagramCommandInsertImageBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandInsertImageBarButtonItem1.Name = "DiagramCommandInsertImageBarButtonItem1"
        DiagramCommandInsertImageBarButtonItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        DiagramCommandPasteBarButtonItem1.Id = 144
        DiagramCommandPasteBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        DiagramCommandPasteBarButtonItem1.Name = "DiagramCommandPasteBarButtonItem1"
        DiagramCommandPasteBarButtonItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        DiagramCommandCutBarButtonItem1.Id = 145
        DiagramCommandCutBarButtonItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
    End Sub

End Class

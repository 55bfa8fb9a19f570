' Stand-in for DevExpress XtraDiagram ribbon bars (not available here): plain WinForms replacement with the members this program uses.
' The diagram's ribbon items, pages and groups: ordinary bar items and ribbon pages with a caption of their own.
Imports DevExpress.XtraBars

Namespace DevExpress.XtraDiagram.Bars

    ''' <summary>
    ''' This stub's enum has only None. In the library, DiagramCommandId has one value for each
    ''' diagram command, and that value ties a command item to the command it runs.
    ''' </summary>
    Public Enum DiagramCommandId
        None = 0
    End Enum

    ''' <summary>Links the diagram's command items to a DiagramControl and a ribbon.</summary>
    Public Class DiagramBarController
        Inherits DevExpress.XtraBars.Commands.ControlCommandBarControllerBase(Of DevExpress.XtraDiagram.DiagramControl, DiagramCommandId)
    End Class

    Public Class RepositoryItemDiagramFontSizeEdit
        Inherits DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Public Property Diagram As DevExpress.XtraDiagram.DiagramControl
    End Class

    Public Class DiagramArrangeRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup

        Public Sub New()
            Me.Text = "Arrange"
        End Sub
    End Class

    Public Class DiagramClipboardRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup

        Public Sub New()
            Me.Text = "Clipboard"
        End Sub
    End Class

    ''' <summary>
    ''' Each item in this stub only sets a fixed caption made from its class name. Clicking it runs
    ''' no diagram command, and its enabled or checked state never follows the diagram. In the
    ''' library, the bar controller binds each such item to a DiagramControl command, which updates
    ''' the item's state and runs when the item is clicked.
    ''' </summary>
    Public Class DiagramCommandAutoSizeBarDropDownItem
        Inherits DevExpress.XtraBars.BarSubItem

        Public Sub New()
            Me.Caption = "Auto Size"
        End Sub
    End Class

    Public Class DiagramCommandAutoSize_AutoSizeBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Auto Size Auto Size"
        End Sub
    End Class

    Public Class DiagramCommandAutoSize_FillBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Auto Size Fill"
        End Sub
    End Class

    Public Class DiagramCommandAutoSize_NoneBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Auto Size None"
        End Sub
    End Class

    Public Class DiagramCommandBackgroundColorBarSplitButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem
        Public Property Color As Color = Color.Empty

        Public Sub New()
            Me.Caption = "Background Color"
        End Sub
    End Class

    Public Class DiagramCommandBringForwardBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Bring Forward"
        End Sub
    End Class

    Public Class DiagramCommandBringToFrontBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Bring To Front"
        End Sub
    End Class

    Public Class DiagramCommandBringToFrontBarSplitButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Bring To Front"
        End Sub
    End Class

    Public Class DiagramCommandChangeConnectorTypeBarDropDownItem
        Inherits DevExpress.XtraBars.BarSubItem

        Public Sub New()
            Me.Caption = "Change Connector Type"
        End Sub
    End Class

    Public Class DiagramCommandChangeConnectorType_CurvedBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Change Connector Type Curved"
        End Sub
    End Class

    Public Class DiagramCommandChangeConnectorType_RightAngleBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Change Connector Type Right Angle"
        End Sub
    End Class

    Public Class DiagramCommandChangeConnectorType_StraightBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Change Connector Type Straight"
        End Sub
    End Class

    Public Class DiagramCommandCircularLayoutBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Circular Layout"
        End Sub
    End Class

    Public Class DiagramCommandCollapseSelectedContainersBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Collapse Selected Containers"
        End Sub
    End Class

    Public Class DiagramCommandContainerHeaderPaddingBarDropDownItem
        Inherits DevExpress.XtraBars.BarSubItem

        Public Sub New()
            Me.Caption = "Container Header Padding"
        End Sub
    End Class

    Public Class DiagramCommandContainerHeaderPadding_P0BarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Container Header Padding P0"
        End Sub
    End Class

    Public Class DiagramCommandContainerHeaderPadding_P12BarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Container Header Padding P12"
        End Sub
    End Class

    Public Class DiagramCommandContainerHeaderPadding_P16BarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Container Header Padding P16"
        End Sub
    End Class

    Public Class DiagramCommandContainerHeaderPadding_P24BarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Container Header Padding P24"
        End Sub
    End Class

    Public Class DiagramCommandContainerHeaderPadding_P32BarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Container Header Padding P32"
        End Sub
    End Class

    Public Class DiagramCommandContainerHeaderPadding_P4BarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Container Header Padding P4"
        End Sub
    End Class

    Public Class DiagramCommandContainerHeaderPadding_P8BarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Container Header Padding P8"
        End Sub
    End Class

    Public Class DiagramCommandContainerPaddingBarDropDownItem
        Inherits DevExpress.XtraBars.BarSubItem

        Public Sub New()
            Me.Caption = "Container Padding"
        End Sub
    End Class

    Public Class DiagramCommandContainerPadding_P0BarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Container Padding P0"
        End Sub
    End Class

    Public Class DiagramCommandContainerPadding_P12BarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Container Padding P12"
        End Sub
    End Class

    Public Class DiagramCommandContainerPadding_P16BarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Container Padding P16"
        End Sub
    End Class

    Public Class DiagramCommandContainerPadding_P24BarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Container Padding P24"
        End Sub
    End Class

    Public Class DiagramCommandContainerPadding_P32BarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Container Padding P32"
        End Sub
    End Class

    Public Class DiagramCommandContainerPadding_P4BarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Container Padding P4"
        End Sub
    End Class

    Public Class DiagramCommandContainerPadding_P8BarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Container Padding P8"
        End Sub
    End Class

    Public Class DiagramCommandContainerStylesBarGalleryItem
        Inherits DevExpress.XtraBars.Ribbon.RibbonGalleryBarItem

        Public Sub New()
            Me.Caption = "Container Styles"
        End Sub
    End Class

    Public Class DiagramCommandCopyBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Copy"
        End Sub
    End Class

    Public Class DiagramCommandCutBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Cut"
        End Sub
    End Class

    Public Class DiagramCommandDecreaseFontSizeBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Decrease Font Size"
        End Sub
    End Class

    Public Class DiagramCommandExportAsBarSplitButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Export As"
        End Sub
    End Class

    Public Class DiagramCommandExportDiagram_BMPBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Export Diagram BMP"
        End Sub
    End Class

    Public Class DiagramCommandExportDiagram_GIFBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Export Diagram GIF"
        End Sub
    End Class

    Public Class DiagramCommandExportDiagram_JPEGBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Export Diagram JPEG"
        End Sub
    End Class

    Public Class DiagramCommandExportDiagram_PNGBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Export Diagram PNG"
        End Sub
    End Class

    Public Class DiagramCommandExportToPdfBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Export To Pdf"
        End Sub
    End Class

    Public Class DiagramCommandExportToSvgBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Export To Svg"
        End Sub
    End Class

    Public Class DiagramCommandFitToDrawingBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Fit To Drawing"
        End Sub
    End Class

    Public Class DiagramCommandFitToPageBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Fit To Page"
        End Sub
    End Class

    Public Class DiagramCommandFitToWidthBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Fit To Width"
        End Sub
    End Class

    Public Class DiagramCommandFlipImage_HorizontalBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Flip Image Horizontal"
        End Sub
    End Class

    Public Class DiagramCommandFlipImage_VerticalBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Flip Image Vertical"
        End Sub
    End Class

    Public Class DiagramCommandFontFamilyBarEditItem
        Inherits DevExpress.XtraBars.BarEditItem

        Public Sub New()
            Me.Caption = "Font Family"
        End Sub
    End Class

    Public Class DiagramCommandFontSizeBarEditItem
        Inherits DevExpress.XtraBars.BarEditItem

        Public Sub New()
            Me.Caption = "Font Size"
        End Sub
    End Class

    Public Class DiagramCommandForegroundColorBarSplitButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem
        Public Property Color As Color = Color.Empty

        Public Sub New()
            Me.Caption = "Foreground Color"
        End Sub
    End Class

    Public Class DiagramCommandImageToolsBringToFrontContainerBarSplitButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Image Tools Bring To Front Container"
        End Sub
    End Class

    Public Class DiagramCommandImageToolsRotateBarDropDownItem
        Inherits DevExpress.XtraBars.BarSubItem

        Public Sub New()
            Me.Caption = "Image Tools Rotate"
        End Sub
    End Class

    Public Class DiagramCommandImageToolsSendToBackContainerBarSplitButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Image Tools Send To Back Container"
        End Sub
    End Class

    Public Class DiagramCommandImageToolsSetImageScaleBarDropDownItem
        Inherits DevExpress.XtraBars.BarSubItem

        Public Sub New()
            Me.Caption = "Image Tools Set Image Scale"
        End Sub
    End Class

    Public Class DiagramCommandImageToolsSetImageScale_0_25BarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Image Tools Set Image Scale 0 25"
        End Sub
    End Class

    Public Class DiagramCommandImageToolsSetImageScale_0_5BarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Image Tools Set Image Scale 0 5"
        End Sub
    End Class

    Public Class DiagramCommandImageToolsSetImageScale_0_75BarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Image Tools Set Image Scale 0 75"
        End Sub
    End Class

    Public Class DiagramCommandImageToolsSetImageScale_1BarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Image Tools Set Image Scale 1"
        End Sub
    End Class

    Public Class DiagramCommandImageToolsSetImageScale_1_5BarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Image Tools Set Image Scale 1 5"
        End Sub
    End Class

    Public Class DiagramCommandImageToolsSetImageScale_2BarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Image Tools Set Image Scale 2"
        End Sub
    End Class

    Public Class DiagramCommandImageToolsSetImageScale_4BarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Image Tools Set Image Scale 4"
        End Sub
    End Class

    Public Class DiagramCommandImageToolsStretchModeBarDropDownItem
        Inherits DevExpress.XtraBars.BarSubItem

        Public Sub New()
            Me.Caption = "Image Tools Stretch Mode"
        End Sub
    End Class

    Public Class DiagramCommandIncreaseFontSizeBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Increase Font Size"
        End Sub
    End Class

    Public Class DiagramCommandInsertContainerBarSplitButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Insert Container"
        End Sub
    End Class

    Public Class DiagramCommandInsertImageBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Insert Image"
        End Sub
    End Class

    Public Class DiagramCommandInsertListBarSplitButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Insert List"
        End Sub
    End Class

    Public Class DiagramCommandListOrientationBarDropDownItem
        Inherits DevExpress.XtraBars.BarSubItem

        Public Sub New()
            Me.Caption = "List Orientation"
        End Sub
    End Class

    Public Class DiagramCommandListOrientation_HorizontalBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "List Orientation Horizontal"
        End Sub
    End Class

    Public Class DiagramCommandListOrientation_VerticalBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "List Orientation Vertical"
        End Sub
    End Class

    Public Class DiagramCommandLoadImageBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Load Image"
        End Sub
    End Class

    Public Class DiagramCommandMindMapTreeLayoutForSubordinates_HorizontalBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Mind Map Tree Layout For Subordinates Horizontal"
        End Sub
    End Class

    Public Class DiagramCommandMindMapTreeLayoutForSubordinates_VerticalBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Mind Map Tree Layout For Subordinates Vertical"
        End Sub
    End Class

    Public Class DiagramCommandMindMapTreeLayout_HorizontalBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Mind Map Tree Layout Horizontal"
        End Sub
    End Class

    Public Class DiagramCommandMindMapTreeLayout_VerticalBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Mind Map Tree Layout Vertical"
        End Sub
    End Class

    Public Class DiagramCommandNewFileBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "New File"
        End Sub
    End Class

    Public Class DiagramCommandOpenFileBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Open File"
        End Sub
    End Class

    Public Class DiagramCommandPageOrientationBarDropDownItem
        Inherits DevExpress.XtraBars.BarSubItem

        Public Sub New()
            Me.Caption = "Page Orientation"
        End Sub
    End Class

    Public Class DiagramCommandPageOrientation_HorizontalBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Page Orientation Horizontal"
        End Sub
    End Class

    Public Class DiagramCommandPageOrientation_VerticalBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Page Orientation Vertical"
        End Sub
    End Class

    Public Class DiagramCommandPageSizeBarDropDownItem
        Inherits DevExpress.XtraBars.BarSubItem

        Public Sub New()
            Me.Caption = "Page Size"
        End Sub
    End Class

    Public Class DiagramCommandPageSize_A3BarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Page Size A3"
        End Sub
    End Class

    Public Class DiagramCommandPageSize_A4BarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Page Size A4"
        End Sub
    End Class

    Public Class DiagramCommandPageSize_A5BarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Page Size A5"
        End Sub
    End Class

    Public Class DiagramCommandPageSize_B4BarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Page Size B4"
        End Sub
    End Class

    Public Class DiagramCommandPageSize_B5BarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Page Size B5"
        End Sub
    End Class

    Public Class DiagramCommandPageSize_ExecutiveBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Page Size Executive"
        End Sub
    End Class

    Public Class DiagramCommandPageSize_LegalBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Page Size Legal"
        End Sub
    End Class

    Public Class DiagramCommandPageSize_LetterBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Page Size Letter"
        End Sub
    End Class

    Public Class DiagramCommandPageSize_StatementBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Page Size Statement"
        End Sub
    End Class

    Public Class DiagramCommandPageSize_TabloidBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Page Size Tabloid"
        End Sub
    End Class

    Public Class DiagramCommandPanAndZoomPanelBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Pan And Zoom Panel"
        End Sub
    End Class

    Public Class DiagramCommandPanesBarDropDownItem
        Inherits DevExpress.XtraBars.BarSubItem

        Public Sub New()
            Me.Caption = "Panes"
        End Sub
    End Class

    Public Class DiagramCommandPasteBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Paste"
        End Sub
    End Class

    Public Class DiagramCommandPrintBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Print"
        End Sub
    End Class

    Public Class DiagramCommandPrintMenuBarSplitButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Print Menu"
        End Sub
    End Class

    Public Class DiagramCommandPropertiesPanelBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Properties Panel"
        End Sub
    End Class

    Public Class DiagramCommandQuickPrintBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Quick Print"
        End Sub
    End Class

    Public Class DiagramCommandReLayoutBarDropDownItem
        Inherits DevExpress.XtraBars.BarSubItem

        Public Sub New()
            Me.Caption = "Re Layout"
        End Sub
    End Class

    Public Class DiagramCommandReLayoutPartsBarDropDownItem
        Inherits DevExpress.XtraBars.BarSubItem

        Public Sub New()
            Me.Caption = "Re Layout Parts"
        End Sub
    End Class

    Public Class DiagramCommandRedoBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Redo"
        End Sub
    End Class

    Public Class DiagramCommandResetSelectedImagesBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Reset Selected Images"
        End Sub
    End Class

    Public Class DiagramCommandRotate_Left90BarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Rotate Left90"
        End Sub
    End Class

    Public Class DiagramCommandRotate_Right90BarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Rotate Right90"
        End Sub
    End Class

    Public Class DiagramCommandSaveFileAsBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Save File As"
        End Sub
    End Class

    Public Class DiagramCommandSaveFileBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Save File"
        End Sub
    End Class

    Public Class DiagramCommandSelectConnectorToolBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Select Connector Tool"
        End Sub
    End Class

    Public Class DiagramCommandSelectEllipseToolBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Select Ellipse Tool"
        End Sub
    End Class

    Public Class DiagramCommandSelectHexagonToolBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Select Hexagon Tool"
        End Sub
    End Class

    Public Class DiagramCommandSelectPanToolBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Select Pan Tool"
        End Sub
    End Class

    Public Class DiagramCommandSelectPointerToolBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Select Pointer Tool"
        End Sub
    End Class

    Public Class DiagramCommandSelectRectangleToolBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Select Rectangle Tool"
        End Sub
    End Class

    Public Class DiagramCommandSelectRightTriangleToolBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Select Right Triangle Tool"
        End Sub
    End Class

    Public Class DiagramCommandSelectTextToolBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Select Text Tool"
        End Sub
    End Class

    Public Class DiagramCommandSendBackwardBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Send Backward"
        End Sub
    End Class

    Public Class DiagramCommandSendToBackBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Send To Back"
        End Sub
    End Class

    Public Class DiagramCommandSendToBackBarSplitButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Send To Back"
        End Sub
    End Class

    Public Class DiagramCommandSetHorizontalAlignment_CenterBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Set Horizontal Alignment Center"
        End Sub
    End Class

    Public Class DiagramCommandSetHorizontalAlignment_LeftBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Set Horizontal Alignment Left"
        End Sub
    End Class

    Public Class DiagramCommandSetHorizontalAlignment_RightBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Set Horizontal Alignment Right"
        End Sub
    End Class

    Public Class DiagramCommandSetPageParameters_PageSizeBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Set Page Parameters Page Size"
        End Sub
    End Class

    Public Class DiagramCommandSetSelectedImagesStretchMode_StretchBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Set Selected Images Stretch Mode Stretch"
        End Sub
    End Class

    Public Class DiagramCommandSetSelectedImagesStretchMode_UniformBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Set Selected Images Stretch Mode Uniform"
        End Sub
    End Class

    Public Class DiagramCommandSetSelectedImagesStretchMode_UniformToFillBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Set Selected Images Stretch Mode Uniform To Fill"
        End Sub
    End Class

    Public Class DiagramCommandSetVerticalAlignment_BottomBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Set Vertical Alignment Bottom"
        End Sub
    End Class

    Public Class DiagramCommandSetVerticalAlignment_CenterBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Set Vertical Alignment Center"
        End Sub
    End Class

    Public Class DiagramCommandSetVerticalAlignment_TopBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Set Vertical Alignment Top"
        End Sub
    End Class

    Public Class DiagramCommandShapeStylesBarGalleryItem
        Inherits DevExpress.XtraBars.Ribbon.RibbonGalleryBarItem

        Public Sub New()
            Me.Caption = "Shape Styles"
        End Sub
    End Class

    Public Class DiagramCommandShapesPanelBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Shapes Panel"
        End Sub
    End Class

    Public Class DiagramCommandShowContainerHeaderBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Show Container Header"
        End Sub
    End Class

    Public Class DiagramCommandShowGridBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Show Grid"
        End Sub
    End Class

    Public Class DiagramCommandShowPageBreaksBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Show Page Breaks"
        End Sub
    End Class

    Public Class DiagramCommandShowPrintPreviewBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Show Print Preview"
        End Sub
    End Class

    Public Class DiagramCommandShowRulersBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Show Rulers"
        End Sub
    End Class

    Public Class DiagramCommandSnapToGridBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Snap To Grid"
        End Sub
    End Class

    Public Class DiagramCommandSnapToItemsBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Snap To Items"
        End Sub
    End Class

    Public Class DiagramCommandStatusBarZoomEditorBarEditItem
        Inherits DevExpress.XtraBars.BarEditItem

        ''' <summary>The zoom slider's settings.</summary>
        Public Class DiagramRepositoryItemZoomTrackBar
            Inherits DevExpress.XtraEditors.Repository.RepositoryItem
            Public Property Maximum As Integer = 10
            Public Property Minimum As Integer
            Public Property LargeChange As Integer = 5
            Public Property SmallChange As Integer = 1
            Public Property SmallChangeUseMode As DevExpress.XtraEditors.Repository.SmallChangeUseMode
            Public Property TickStyle As TickStyle = TickStyle.BottomRight
            Public ReadOnly Property LabelAppearance As New DevExpress.Utils.AppearanceObject
        End Class

        Public Sub New()
            Me.Caption = "Status Bar Zoom Editor"
        End Sub
    End Class

    Public Class DiagramCommandStrokeColorBarSplitButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem
        Public Property Color As Color = Color.Empty

        Public Sub New()
            Me.Caption = "Stroke Color"
        End Sub
    End Class

    Public Class DiagramCommandSugiyamaLayout_DownBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Sugiyama Layout Down"
        End Sub
    End Class

    Public Class DiagramCommandSugiyamaLayout_LeftBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Sugiyama Layout Left"
        End Sub
    End Class

    Public Class DiagramCommandSugiyamaLayout_RightBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Sugiyama Layout Right"
        End Sub
    End Class

    Public Class DiagramCommandSugiyamaLayout_UpBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Sugiyama Layout Up"
        End Sub
    End Class

    Public Class DiagramCommandThemesBarGalleryItem
        Inherits DevExpress.XtraBars.Ribbon.RibbonGalleryBarItem

        Public Sub New()
            Me.Caption = "Themes"
        End Sub
    End Class

    Public Class DiagramCommandTipOverTreeLayoutForSubordinates_LeftToRightBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Tip Over Tree Layout For Subordinates Left To Right"
        End Sub
    End Class

    Public Class DiagramCommandTipOverTreeLayoutForSubordinates_RightToLeftBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Tip Over Tree Layout For Subordinates Right To Left"
        End Sub
    End Class

    Public Class DiagramCommandTipOverTreeLayout_LeftToRightBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Tip Over Tree Layout Left To Right"
        End Sub
    End Class

    Public Class DiagramCommandTipOverTreeLayout_RightToLeftBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Tip Over Tree Layout Right To Left"
        End Sub
    End Class

    Public Class DiagramCommandToggleFontBoldBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Toggle Font Bold"
        End Sub
    End Class

    Public Class DiagramCommandToggleFontItalicBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Toggle Font Italic"
        End Sub
    End Class

    Public Class DiagramCommandToggleFontStrikethroughBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Toggle Font Strikethrough"
        End Sub
    End Class

    Public Class DiagramCommandToggleFontUnderlineBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Sub New()
            Me.Caption = "Toggle Font Underline"
        End Sub
    End Class

    Public Class DiagramCommandToolsContainerCheckDropDownItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Tools Container"
        End Sub
    End Class

    Public Class DiagramCommandTreeLayoutForSubordinates_BottomToTopBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Tree Layout For Subordinates Bottom To Top"
        End Sub
    End Class

    Public Class DiagramCommandTreeLayoutForSubordinates_LeftToRightBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Tree Layout For Subordinates Left To Right"
        End Sub
    End Class

    Public Class DiagramCommandTreeLayoutForSubordinates_RightToLeftBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Tree Layout For Subordinates Right To Left"
        End Sub
    End Class

    Public Class DiagramCommandTreeLayoutForSubordinates_TopToBottomBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Tree Layout For Subordinates Top To Bottom"
        End Sub
    End Class

    Public Class DiagramCommandTreeLayout_DownBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Tree Layout Down"
        End Sub
    End Class

    Public Class DiagramCommandTreeLayout_LeftBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Tree Layout Left"
        End Sub
    End Class

    Public Class DiagramCommandTreeLayout_RightBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Tree Layout Right"
        End Sub
    End Class

    Public Class DiagramCommandTreeLayout_UpBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Tree Layout Up"
        End Sub
    End Class

    Public Class DiagramCommandUndoBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Sub New()
            Me.Caption = "Undo"
        End Sub
    End Class

    Public Class DiagramContainerSizeRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup

        Public Sub New()
            Me.Text = "Container Size"
        End Sub
    End Class

    Public Class DiagramContainerStylesRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup

        Public Sub New()
            Me.Text = "Container Styles"
        End Sub
    End Class

    Public Class DiagramContainerToolsRibbonPageCategory
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageCategory

        ''' <summary>
        ''' Control here is a plain stored property, and the category starts hidden. Nothing in this
        ''' stub ever shows it. The library category appears on its own when a container is selected
        ''' in the bound DiagramControl.
        ''' </summary>
        Public Property Control As DevExpress.XtraDiagram.DiagramControl

        Public Sub New()
            Me.Text = "Container Tools"
            Me.Visible = False
        End Sub
    End Class

    Public Class DiagramDesignRibbonPage
        Inherits DevExpress.XtraBars.Ribbon.RibbonPage

        Public Sub New()
            Me.Text = "Design"
        End Sub
    End Class

    Public Class DiagramDiagramPartsRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup

        Public Sub New()
            Me.Text = "Diagram Parts"
        End Sub
    End Class

    Public Class DiagramFontRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup

        Public Sub New()
            Me.Text = "Font"
        End Sub
    End Class

    Public Class DiagramFormatContainerRibbonPage
        Inherits DevExpress.XtraBars.Ribbon.RibbonPage

        Public Sub New()
            Me.Text = "Format Container"
        End Sub
    End Class

    Public Class DiagramFormatImageRibbonPage
        Inherits DevExpress.XtraBars.Ribbon.RibbonPage

        Public Sub New()
            Me.Text = "Format Image"
        End Sub
    End Class

    Public Class DiagramHomeRibbonPage
        Inherits DevExpress.XtraBars.Ribbon.RibbonPage

        Public Sub New()
            Me.Text = "Home"
        End Sub
    End Class

    Public Class DiagramImageToolsRibbonPageCategory
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageCategory

        ''' <summary>
        ''' Control is only stored, and nothing in this stub makes the category visible. The library
        ''' category shows itself when an image item is selected in the bound diagram.
        ''' </summary>
        Public Property Control As DevExpress.XtraDiagram.DiagramControl

        Public Sub New()
            Me.Text = "Image Tools"
            Me.Visible = False
        End Sub
    End Class

    Public Class DiagramImageTools_ArrangeRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup

        Public Sub New()
            Me.Text = "Image Tools Arrange"
        End Sub
    End Class

    Public Class DiagramImageTools_PictureRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup

        Public Sub New()
            Me.Text = "Image Tools Picture"
        End Sub
    End Class

    Public Class DiagramInsertRibbonPage
        Inherits DevExpress.XtraBars.Ribbon.RibbonPage

        Public Sub New()
            Me.Text = "Insert"
        End Sub
    End Class

    Public Class DiagramOptionsRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup

        Public Sub New()
            Me.Text = "Options"
        End Sub
    End Class

    Public Class DiagramPageSetupRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup

        Public Sub New()
            Me.Text = "Page Setup"
        End Sub
    End Class

    Public Class DiagramParagraphRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup

        Public Sub New()
            Me.Text = "Paragraph"
        End Sub
    End Class

    Public Class DiagramReLayoutCircularHeaderBarHeaderItem
        Inherits DevExpress.XtraBars.BarHeaderItem

        Public Sub New()
            Me.Caption = "Re Layout Circular Header"
        End Sub
    End Class

    Public Class DiagramReLayoutMindMapTreeHeaderBarHeaderItem
        Inherits DevExpress.XtraBars.BarHeaderItem

        Public Sub New()
            Me.Caption = "Re Layout Mind Map Tree Header"
        End Sub
    End Class

    Public Class DiagramReLayoutPartsMindMapTreeHeaderBarHeaderItem
        Inherits DevExpress.XtraBars.BarHeaderItem

        Public Sub New()
            Me.Caption = "Re Layout Parts Mind Map Tree Header"
        End Sub
    End Class

    Public Class DiagramReLayoutPartsTipOverTreeHeaderBarHeaderItem
        Inherits DevExpress.XtraBars.BarHeaderItem

        Public Sub New()
            Me.Caption = "Re Layout Parts Tip Over Tree Header"
        End Sub
    End Class

    Public Class DiagramReLayoutPartsTreeHeaderBarHeaderItem
        Inherits DevExpress.XtraBars.BarHeaderItem

        Public Sub New()
            Me.Caption = "Re Layout Parts Tree Header"
        End Sub
    End Class

    Public Class DiagramReLayoutSugiyamaBarHeaderItem
        Inherits DevExpress.XtraBars.BarHeaderItem

        Public Sub New()
            Me.Caption = "Re Layout Sugiyama"
        End Sub
    End Class

    Public Class DiagramReLayoutTipOverTreeHeaderBarHeaderItem
        Inherits DevExpress.XtraBars.BarHeaderItem

        Public Sub New()
            Me.Caption = "Re Layout Tip Over Tree Header"
        End Sub
    End Class

    Public Class DiagramReLayoutTreeBarHeaderItem
        Inherits DevExpress.XtraBars.BarHeaderItem

        Public Sub New()
            Me.Caption = "Re Layout Tree"
        End Sub
    End Class

    Public Class DiagramShapeStylesRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup

        Public Sub New()
            Me.Text = "Shape Styles"
        End Sub
    End Class

    Public Class DiagramShowRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup

        Public Sub New()
            Me.Text = "Show"
        End Sub
    End Class

    Public Class DiagramStatusBarAngleBarStaticItem
        Inherits DevExpress.XtraBars.BarStaticItem

        Public Sub New()
            Me.Caption = "Status Bar Angle"
        End Sub
    End Class

    Public Class DiagramStatusBarHeightBarStaticItem
        Inherits DevExpress.XtraBars.BarStaticItem

        Public Sub New()
            Me.Caption = "Status Bar Height"
        End Sub
    End Class

    Public Class DiagramStatusBarShapeInfoBarButtonGroup
        Inherits DevExpress.XtraBars.BarButtonGroup

        Public Sub New()
            Me.Caption = "Status Bar Shape Info"
        End Sub
    End Class

    Public Class DiagramStatusBarWidthBarStaticItem
        Inherits DevExpress.XtraBars.BarStaticItem

        Public Sub New()
            Me.Caption = "Status Bar Width"
        End Sub
    End Class

    Public Class DiagramThemesRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup

        Public Sub New()
            Me.Text = "Themes"
        End Sub
    End Class

    Public Class DiagramToolsRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup

        Public Sub New()
            Me.Text = "Tools"
        End Sub
    End Class

    Public Class DiagramTreeLayoutRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup

        Public Sub New()
            Me.Text = "Tree Layout"
        End Sub
    End Class

    Public Class DiagramViewRibbonPage
        Inherits DevExpress.XtraBars.Ribbon.RibbonPage

        Public Sub New()
            Me.Text = "View"
        End Sub
    End Class

    Public Class DiagramZoomRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup

        Public Sub New()
            Me.Text = "Zoom"
        End Sub
    End Class

End Namespace

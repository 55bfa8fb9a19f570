' Stand-in for DevExpress XtraBars Commands (not available here): plain WinForms replacement with the members this program uses.
Imports System.Collections.ObjectModel

Namespace DevExpress.XtraBars.Commands

    ''' <summary>Ties command bar items to a ribbon (the items' clicks are the command's host's concern).</summary>
    Public Class CommandBarController
        Inherits Component
        Implements ISupportInitialize

        Public ReadOnly Property BarItems As New Collection(Of BarItem)
        Public Property RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ControlCommandBarControllerBase(Of TControl As Class, TCommandId As Structure)
        Inherits CommandBarController

        Public Property Control As TControl
    End Class

    ''' <summary>A drop-down gallery of a command item.</summary>
    Public Class CommandBarGalleryDropDown
        Inherits PopupMenu

        Public Sub New()
        End Sub

        Public ReadOnly Property Gallery As New DevExpress.XtraBars.Ribbon.BaseGallery
    End Class

End Namespace

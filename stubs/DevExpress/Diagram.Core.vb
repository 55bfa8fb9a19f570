' Stand-in for DevExpress Diagram.Core (not available here): plain WinForms replacement with the members this program uses.
Namespace DevExpress.Diagram.Core

    Public Enum CanvasSizeMode
        Fill = 2
    End Enum

    Public Enum OrientationKind
        Horizontal = 0
        Vertical = 1
    End Enum

    ''' <summary>The names of the shape stencils a diagram offers.</summary>
    Public Class StencilCollection
        Inherits List(Of String)
        Public Sub New()
        End Sub
        Public Sub New(ByVal names As String())
            MyBase.New(names)
        End Sub
    End Class

End Namespace

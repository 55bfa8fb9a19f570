' Stand-in for DevExpress XtraDiagram (not available here): plain WinForms replacement with the members this program uses.
' DiagramControl is a blank drawing surface that holds its settings; the data-binding controller keeps its sources.
Imports DevExpress.Diagram.Core

Namespace DevExpress.XtraDiagram

    Public Class DiagramOptionsBehavior
        Public Property SelectedStencils As StencilCollection
    End Class

    Public Class DiagramOptionsView
        Public Property PaperKind As System.Drawing.Printing.PaperKind = System.Drawing.Printing.PaperKind.Letter
        Public Property CanvasSizeMode As CanvasSizeMode
        Public Property ShowPageBreaks As Boolean = True
    End Class

    ''' <summary>A blank diagram surface.</summary>
    Public Class DiagramControl
        Inherits Control
        Implements ISupportInitialize

        Public Sub New()
            BackColor = Color.White
            SetStyle(ControlStyles.Selectable, True)
        End Sub

        Public ReadOnly Property OptionsBehavior As New DiagramOptionsBehavior
        Public ReadOnly Property OptionsView As New DiagramOptionsView

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class DiagramDataBindingControllerBase
        Inherits Component
        Implements ISupportInitialize

        ''' <summary>
        ''' Setting DataSource, KeyMember or the connector members builds nothing here, unlike the
        ''' DevExpress controller, which creates shapes and connectors in Diagram from the bound
        ''' source.
        ''' </summary>
        Public Property DataSource As Object
        Public Property Diagram As DiagramControl
        Public Property KeyMember As String = ""
        Public ReadOnly Property TemplateDiagram As New DiagramControl

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class DiagramDataBindingController
        Inherits DiagramDataBindingControllerBase

        Public Sub New()
        End Sub

        Public Property ConnectorFromMember As String = ""
        Public Property ConnectorToMember As String = ""
        Public Property ConnectorsSource As Object
    End Class

End Namespace

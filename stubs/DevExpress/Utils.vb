' Stand-in for DevExpress Utils (not available here): plain WinForms replacement with the members this program uses.
Namespace DevExpress.Utils

    Public Enum DefaultBoolean
        [True] = 0
        [False] = 1
        [Default] = 2
    End Enum

    Public Enum HorzAlignment
        [Default] = 0
        Near = 1
        Center = 2
        Far = 3
    End Enum

    Public Enum VertAlignment
        [Default] = 0
        Top = 1
        Center = 2
        Bottom = 3
    End Enum

    Public Enum WordWrap
        [Default] = 0
        Wrap = 1
        NoWrap = 2
    End Enum

    Public Enum Trimming
        [Default] = 0
        None = 1
    End Enum

    Public Enum FormatType
        None = 0
        Numeric = 1
        DateTime = 2
        Custom = 3
    End Enum

    Public Enum ToolTipAnchor
        [Default] = 0
    End Enum

    Public Enum GroupElementLocation
        BeforeText = 1
        AfterText = 2
    End Enum

    Public Enum GroupStyle
        Title = 1
        Light = 2
        Card = 3
    End Enum

    Public Enum Locations
        Left = 3
        Right = 4
    End Enum

    ''' <summary>How a value is turned into text: FormatType with a .NET format string.</summary>
    Public Class FormatInfo
        Public Property FormatType As FormatType = FormatType.None
        Public Property FormatString As String = ""

        Public Function GetDisplayText(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If FormatType = FormatType.None OrElse String.IsNullOrEmpty(FormatString) Then Return Convert.ToString(value)
            Try
                If FormatString.Contains("{") Then Return String.Format(FormatString, value)
                Dim f = TryCast(value, IFormattable)
                If f IsNot Nothing Then Return f.ToString(FormatString, Nothing)
            Catch ex As FormatException
            End Try
            Return Convert.ToString(value)
        End Function
    End Class

    Public Class TextOptions
        Private _h As HorzAlignment = HorzAlignment.Default
        Private _v As VertAlignment = VertAlignment.Default
        Private _wrap As WordWrap = WordWrap.Default
        Public Event Changed As EventHandler
        Public Property Trimming As Trimming = Trimming.Default

        Public Property HAlignment As HorzAlignment
            Get
                Return _h
            End Get
            Set(value As HorzAlignment)
                _h = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property VAlignment As VertAlignment
            Get
                Return _v
            End Get
            Set(value As VertAlignment)
                _v = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property WordWrap As WordWrap
            Get
                Return _wrap
            End Get
            Set(value As WordWrap)
                _wrap = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The ContentAlignment these options name (left/middle by default).</summary>
        Public Function ToContentAlignment() As ContentAlignment
            Dim col = If(_h = HorzAlignment.Center, 1, If(_h = HorzAlignment.Far, 2, 0))
            Dim row = If(_v = VertAlignment.Top, 0, If(_v = VertAlignment.Bottom, 2, 1))
            Return CType(1 << (row * 4 + col), ContentAlignment)
        End Function

        Public Function ToHorizontalAlignment() As HorizontalAlignment
            Select Case _h
                Case HorzAlignment.Center : Return HorizontalAlignment.Center
                Case HorzAlignment.Far : Return HorizontalAlignment.Right
                Case Else : Return HorizontalAlignment.Left
            End Select
        End Function
    End Class

    Public Class AppearanceOptions
        Public Property UseTextOptions As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseFont As Boolean
    End Class

    ''' <summary>Colours, font and text layout of a painted element (looks only).</summary>
    Public Class AppearanceObject
        Private _backColor As Color = Color.Empty
        Private _foreColor As Color = Color.Empty
        Private _font As Font

        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions

        ''' <summary>Raised when a colour, the font or the text options change.</summary>
        Public Event Changed As EventHandler

        Public Sub New()
            AddHandler TextOptions.Changed, Sub(s, e) RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Public Property BackColor2 As Color = Color.Empty

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
                Options.UseBackColor = True
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(value As Color)
                _foreColor = value
                Options.UseForeColor = True
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                _font = value
                Options.UseFont = True
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    Public Class KeyShortcut
        Public Sub New()
        End Sub
        Public Sub New(ByVal key As Keys)
            Me.Key = key
        End Sub
        Public Property Key As Keys
    End Class

    Public Class DxImageUri
        Public Sub New()
        End Sub
        Public Sub New(ByVal uri As String)
            Me.Uri = uri
        End Sub
        Public Property Uri As String = ""
    End Class

    Public Class BaseToolTipItem
        Public Property Text As String = ""
    End Class

    Public Class ToolTipItem
        Inherits BaseToolTipItem
    End Class

    Public Class ToolTipTitleItem
        Inherits BaseToolTipItem
    End Class

    Public Class SuperToolTip
        Public ReadOnly Property Items As New List(Of BaseToolTipItem)
        Public Property AllowHtmlText As DefaultBoolean = DefaultBoolean.Default

        Public Overrides Function ToString() As String
            Return String.Join(Environment.NewLine, Items.Select(Function(i) i.Text))
        End Function
    End Class

    Public Class ToolTipControlInfo
        Public Sub New(ByVal [object] As Object, ByVal text As String)
            Me.Object = [object]
            Me.Text = text
        End Sub
        Public Property [Object] As Object
        Public Property Text As String
    End Class

    Public Class ToolTipControllerGetActiveObjectInfoEventArgs
        Inherits EventArgs
        Public Sub New(ByVal control As Control, ByVal position As Point)
            SelectedControl = control
            ControlMousePosition = position
        End Sub
        Public ReadOnly Property SelectedControl As Control
        Public ReadOnly Property ControlMousePosition As Point
        Public Property Info As ToolTipControlInfo
    End Class

    Public Delegate Sub ToolTipControllerGetActiveObjectInfoEventHandler(ByVal sender As Object, ByVal e As ToolTipControllerGetActiveObjectInfoEventArgs)

    ''' <summary>Shows a tooltip over the controls it serves, asking GetActiveObjectInfo for the text under the mouse.</summary>
    Public Class ToolTipController
        Inherits Component

        Private ReadOnly _tip As New ToolTip
        Private ReadOnly _controls As New List(Of Control)
        Private _lastId As Object

        Public Event GetActiveObjectInfo As ToolTipControllerGetActiveObjectInfoEventHandler

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>Called by a control that uses this controller.</summary>
        Public Sub AddClientControl(ByVal control As Control)
            If control Is Nothing OrElse _controls.Contains(control) Then Return
            _controls.Add(control)
            AddHandler control.MouseMove, AddressOf ClientMouseMove
            AddHandler control.MouseLeave, Sub(s, e) HideHint()
        End Sub

        Public Sub RemoveClientControl(ByVal control As Control)
            If control Is Nothing OrElse Not _controls.Contains(control) Then Return
            _controls.Remove(control)
            RemoveHandler control.MouseMove, AddressOf ClientMouseMove
        End Sub

        ''' <summary>Asks the handler what to show for a point of a client control (client coordinates) and shows it.</summary>
        Public Sub ShowHintFor(ByVal control As Control, ByVal position As Point)
            Dim e As New ToolTipControllerGetActiveObjectInfoEventArgs(control, position)
            RaiseEvent GetActiveObjectInfo(Me, e)
            If e.Info Is Nothing OrElse String.IsNullOrEmpty(e.Info.Text) Then
                HideHint()
                _lastId = Nothing
                Return
            End If
            If Equals(e.Info.Object, _lastId) Then Return
            _lastId = e.Info.Object
            ' Here the hint appears at once on each mouse move that reaches a new object, as plain
            ' text 12 pixels right of and 16 below the pointer; DevExpress's controller first
            ' waits its InitialDelay.
            _tip.Show(e.Info.Text, control, position.X + 12, position.Y + 16)
        End Sub

        Public Sub HideHint()
            For Each c In _controls
                _tip.Hide(c)
            Next
        End Sub

        Private Sub ClientMouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
            ShowHintFor(DirectCast(sender, Control), e.Location)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace

Namespace DevExpress.Utils.Drawing
    Public Enum ImageLayoutMode
        TopLeft = 1
        MiddleCenter = 5
        Stretch = 10
        StretchHorizontal = 13
        StretchVertical = 14
        Squeeze = 15
    End Enum
End Namespace

Namespace DevExpress.Utils.Behaviors
    ''' <summary>Holds behaviours attached in the designer (none do work here).</summary>
    Public Class BehaviorManager
        Inherits Component
        Implements ISupportInitialize
        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

' Stand-in for DevExpress XtraEditors.Controls (not available here): plain WinForms replacement with the members this program uses.
Imports System.Collections.ObjectModel

Namespace DevExpress.XtraEditors.Controls

    Public Enum ButtonPredefines
        Separator = -5
        Glyph = 0
        Close = 1
        Right = 2
        Left = 3
        Up = 4
        Down = 5
        OK = 6
        Plus = 7
        Minus = 8
        Undo = 9
        Redo = 10
        Delete = 11
        Ellipsis = 12
        Combo = 13
        DropDown = 14
        SpinUp = 15
        SpinDown = 16
        Search = 17
        Clear = 18
    End Enum

    Public Enum TextEditStyles
        Standard = 0
        DisableTextEditor = 1
        HideTextEditor = 2
    End Enum

    Public Enum BorderStyles
        [Default] = 0
        NoBorder = 1
        Simple = 2
    End Enum

    ''' <summary>
    ''' Only the member this program uses is declared here, while DevExpress's SearchMode has
    ''' further modes.
    ''' </summary>
    Public Enum SearchMode
        OnlyInPopup = 2
    End Enum

    Public Enum StyleIndeterminate
        [Default] = -1
        Unchecked = 1
    End Enum

    Public Enum PictureSizeMode
        StretchVertical = 5
    End Enum

    Public Class EditorButtonImageOptions
        Public Property Image As Image
    End Class

    ''' <summary>A button of a ButtonEdit (and of the editors built on it).</summary>
    Public Class EditorButton
        Public Event Changed As EventHandler

        Private _visible As Boolean = True
        Private _enabled As Boolean = True
        Private _caption As String = ""

        Public Sub New()
            Me.New(ButtonPredefines.Ellipsis)
        End Sub

        Public Sub New(ByVal kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        ''' <summary>
        ''' appearance, appearanceHovered, appearancePressed, appearanceDisabled and toolTipAnchor
        ''' are accepted but dropped here, whereas DevExpress keeps them on the button and uses the
        ''' appearances when drawing it.
        ''' </summary>
        Public Sub New(ByVal kind As ButtonPredefines, ByVal caption As String, ByVal width As Integer, ByVal enabled As Boolean, ByVal visible As Boolean,
                       ByVal isLeft As Boolean, ByVal imageOptions As EditorButtonImageOptions, ByVal shortcut As DevExpress.Utils.KeyShortcut,
                       ByVal appearance As DevExpress.Utils.SerializableAppearanceObject, ByVal appearanceHovered As DevExpress.Utils.SerializableAppearanceObject,
                       ByVal appearancePressed As DevExpress.Utils.SerializableAppearanceObject, ByVal appearanceDisabled As DevExpress.Utils.SerializableAppearanceObject,
                       ByVal toolTip As String, ByVal tag As Object, ByVal superTip As DevExpress.Utils.SuperToolTip, ByVal toolTipAnchor As DevExpress.Utils.ToolTipAnchor)
            Me.Kind = kind
            _caption = If(caption, "")
            Me.Width = width
            _enabled = enabled
            _visible = visible
            Me.IsLeft = isLeft
            If imageOptions IsNot Nothing Then Me.ImageOptions = imageOptions
            Me.Shortcut = shortcut
            Me.ToolTip = toolTip
            Me.Tag = tag
            Me.SuperTip = superTip
        End Sub

        Public Property Kind As ButtonPredefines
        Public Property Width As Integer = -1
        Public Property IsLeft As Boolean
        Public Property ImageOptions As New EditorButtonImageOptions
        Public Property Shortcut As DevExpress.Utils.KeyShortcut
        Public Property ToolTip As String = ""
        Public Property Tag As Object
        Public Property SuperTip As DevExpress.Utils.SuperToolTip
        Friend Collection As EditorButtonCollection

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public ReadOnly Property Index As Integer
            Get
                If Collection Is Nothing Then Return -1
                Return Collection.IndexOf(Me)
            End Get
        End Property

        ''' <summary>The text a plain button shows for this kind.</summary>
        Public Function GetDisplayCaption() As String
            If Not String.IsNullOrEmpty(_caption) Then Return _caption
            Select Case Kind
                Case ButtonPredefines.Combo, ButtonPredefines.DropDown, ButtonPredefines.Down : Return "▼"
                Case ButtonPredefines.Delete, ButtonPredefines.Close, ButtonPredefines.Clear : Return "✕"
                Case ButtonPredefines.Plus : Return "+"
                Case ButtonPredefines.Minus : Return "-"
                Case ButtonPredefines.Search : Return "🔍"
                Case ButtonPredefines.OK : Return "✓"
                Case ButtonPredefines.Up, ButtonPredefines.SpinUp : Return "▲"
                Case ButtonPredefines.SpinDown : Return "▼"
                Case ButtonPredefines.Left : Return "◄"
                Case ButtonPredefines.Right : Return "►"
                Case ButtonPredefines.Undo : Return "↶"
                Case ButtonPredefines.Redo : Return "↷"
                Case ButtonPredefines.Separator : Return ""
                Case Else : Return "…"
            End Select
        End Function
    End Class

    Public Class EditorButtonCollection
        Inherits Collection(Of EditorButton)
        Public Event CollectionChanged As EventHandler

        ''' <summary>True while only the button a new editor makes by itself is here: the designer's list replaces it.</summary>
        Friend Property Varsayilan As Boolean

        Public Sub AddRange(ByVal buttons As EditorButton())
            If Varsayilan Then Clear() : Varsayilan = False
            For Each b In buttons
                Add(b)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As EditorButton)
            If Varsayilan Then
                Varsayilan = False
                Clear()
                index = 0
            End If
            item.Collection = Me
            AddHandler item.Changed, AddressOf ItemChanged
            MyBase.InsertItem(index, item)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            RemoveHandler Me(index).Changed, AddressOf ItemChanged
            Me(index).Collection = Nothing
            MyBase.RemoveItem(index)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            For Each b In Me
                RemoveHandler b.Changed, AddressOf ItemChanged
                b.Collection = Nothing
            Next
            MyBase.ClearItems()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub ItemChanged(sender As Object, e As EventArgs)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public Sub New(ByVal button As EditorButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As EditorButton
    End Class

    Public Delegate Sub ButtonPressedEventHandler(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)

    Public Class ChangingEventArgs
        Inherits CancelEventArgs
        Public Sub New(ByVal oldValue As Object, ByVal newValue As Object)
            Me.OldValue = oldValue
            Me.NewValue = newValue
        End Sub
        Public ReadOnly Property OldValue As Object
        Public Property NewValue As Object
    End Class

    Public Delegate Sub ChangingEventHandler(ByVal sender As Object, ByVal e As ChangingEventArgs)

    Public Class ImageChangedEventArgs
        Inherits EventArgs
        Public Sub New(ByVal image As Image)
            Me.Image = image
        End Sub
        Public ReadOnly Property Image As Image
    End Class

    Public Delegate Sub ImageChangedEventHandler(ByVal sender As Object, ByVal e As ImageChangedEventArgs)

    ''' <summary>Raised by a grid view before an edited cell value is accepted.</summary>
    Public Class BaseContainerValidateEditorEventArgs
        Inherits EventArgs
        Public Sub New(ByVal value As Object)
            Me.Value = value
        End Sub
        Public Property Value As Object
        Public Property Valid As Boolean = True
        Public Property ErrorText As String = ""
    End Class

    Public Delegate Sub BaseContainerValidateEditorEventHandler(ByVal sender As Object, ByVal e As BaseContainerValidateEditorEventArgs)

    ''' <summary>A column of a lookup's drop-down list.</summary>
    Public Class LookUpColumnInfo
        Public Sub New()
        End Sub

        Public Sub New(ByVal fieldName As String, ByVal caption As String)
            Me.FieldName = fieldName
            Me.Caption = caption
        End Sub

        Public Sub New(ByVal fieldName As String, ByVal caption As String, ByVal width As Integer)
            Me.New(fieldName, caption)
            Me.Width = width
        End Sub

        ''' <summary>
        ''' In this stub formatType, formatString and alignment are never stored: inside the
        ''' constructor each bare name resolves to its own parameter, so FormatType and FormatString
        ''' keep their defaults. DevExpress's LookUpColumnInfo keeps all three.
        ''' </summary>
        Public Sub New(ByVal fieldName As String, ByVal caption As String, ByVal width As Integer, ByVal formatType As DevExpress.Utils.FormatType,
                       ByVal formatString As String, ByVal visible As Boolean, ByVal alignment As DevExpress.Utils.HorzAlignment,
                       ByVal sortOrder As DevExpress.Data.ColumnSortOrder, ByVal allowSort As DevExpress.Utils.DefaultBoolean)
            Me.New(fieldName, caption, width)
            FormatType = formatType
            FormatString = formatString
            Me.Visible = visible
            Alignment = alignment
            Me.SortOrder = sortOrder
            Me.AllowSort = allowSort
        End Sub

        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property Width As Integer = 20
        Public Property FormatType As DevExpress.Utils.FormatType
        Public Property FormatString As String = ""
        Public Property Visible As Boolean = True
        Public Property SortOrder As DevExpress.Data.ColumnSortOrder
        Public Property AllowSort As DevExpress.Utils.DefaultBoolean
    End Class

    Public Class LookUpColumnInfoCollection
        Inherits Collection(Of LookUpColumnInfo)

        Public Sub AddRange(ByVal columns As LookUpColumnInfo())
            For Each c In columns
                Add(c)
            Next
        End Sub
    End Class

    Public Class RadioGroupItem
        Public Sub New()
        End Sub

        Public Sub New(ByVal value As Object, ByVal description As String)
            Me.Value = value
            Me.Description = description
        End Sub

        Public Sub New(ByVal value As Object, ByVal description As String, ByVal enabled As Boolean, ByVal tag As Object)
            Me.New(value, description)
            Me.Enabled = enabled
            Me.Tag = tag
        End Sub

        Public Sub New(ByVal value As Object, ByVal description As String, ByVal enabled As Boolean, ByVal tag As Object, ByVal tooltip As String)
            Me.New(value, description, enabled, tag)
            Me.ToolTip = tooltip
        End Sub

        Public Property Value As Object
        Public Property Description As String = ""
        Public Property Enabled As Boolean = True
        Public Property Tag As Object
        Public Property ToolTip As String = ""

        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class

    Public Class RadioGroupItemCollection
        Inherits Collection(Of RadioGroupItem)
        Public Event CollectionChanged As EventHandler

        Public Sub AddRange(ByVal items As RadioGroupItem())
            For Each i In items
                Add(i)
            Next
        End Sub

        Public Function GetItemIndexByValue(ByVal value As Object) As Integer
            For i = 0 To Count - 1
                If Object.Equals(Me(i).Value, value) OrElse (Me(i).Value IsNot Nothing AndAlso value IsNot Nothing AndAlso Convert.ToString(Me(i).Value) = Convert.ToString(value)) Then Return i
            Next
            Return -1
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As RadioGroupItem)
            MyBase.InsertItem(index, item)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>Items of a ComboBoxEdit / ListBoxControl.</summary>
    Public Class ComboBoxItemCollection
        Inherits Collection(Of Object)
        Public Event CollectionChanged As EventHandler

        Public Sub AddRange(ByVal items As Object())
            For Each i In items
                Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Object)
            MyBase.InsertItem(index, item)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As Object)
            MyBase.SetItem(index, item)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>Shows one image of its Images at a time; the arrows move between them.</summary>
    Public Class ImageSlider
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _picture As New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom}
        Private ReadOnly _prev As New Button With {.Text = "◄", .Dock = DockStyle.Left, .Width = 24, .FlatStyle = FlatStyle.Flat}
        Private ReadOnly _next As New Button With {.Text = "►", .Dock = DockStyle.Right, .Width = 24, .FlatStyle = FlatStyle.Flat}
        Private _index As Integer = -1
        Private _layoutMode As DevExpress.Utils.Drawing.ImageLayoutMode

        Public Event ImageChanged As ImageChangedEventHandler

        Public Sub New()
            Images = New SliderImageCollection(Me)
            Controls.Add(_picture)
            Controls.Add(_prev)
            Controls.Add(_next)
            AddHandler _prev.Click, Sub() SlidePrev()
            AddHandler _next.Click, Sub() SlideNext()
            AddHandler _picture.DoubleClick, Sub(s, e) OnDoubleClick(e)
        End Sub

        Public ReadOnly Property Images As SliderImageCollection
        ''' <summary>
        ''' Appearance and AnimationTime are only stored. This stub swaps images at once and ignores
        ''' appearance settings, whereas DevExpress's ImageSlider animates the change between images
        ''' and paints with its appearance.
        ''' </summary>
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public Property AnimationTime As Integer

        ''' <summary>
        ''' StretchHorizontal and StretchVertical map to the same StretchImage mode as Stretch, so
        ''' here they stretch both axes, while in DevExpress each stretches along one axis only.
        ''' </summary>
        Public Property LayoutMode As DevExpress.Utils.Drawing.ImageLayoutMode
            Get
                Return _layoutMode
            End Get
            Set(value As DevExpress.Utils.Drawing.ImageLayoutMode)
                _layoutMode = value
                Select Case value
                    Case DevExpress.Utils.Drawing.ImageLayoutMode.Stretch, DevExpress.Utils.Drawing.ImageLayoutMode.StretchHorizontal, DevExpress.Utils.Drawing.ImageLayoutMode.StretchVertical
                        _picture.SizeMode = PictureBoxSizeMode.StretchImage
                    Case DevExpress.Utils.Drawing.ImageLayoutMode.MiddleCenter
                        _picture.SizeMode = PictureBoxSizeMode.CenterImage
                    Case DevExpress.Utils.Drawing.ImageLayoutMode.TopLeft
                        _picture.SizeMode = PictureBoxSizeMode.Normal
                    Case Else
                        _picture.SizeMode = PictureBoxSizeMode.Zoom
                End Select
            End Set
        End Property

        Public Property CurrentImageIndex As Integer
            Get
                Return _index
            End Get
            Set(value As Integer)
                If Images.Count = 0 Then value = -1 Else value = Math.Max(0, Math.Min(value, Images.Count - 1))
                _index = value
                ShowCurrent()
            End Set
        End Property

        Public ReadOnly Property CurrentImage As Image
            Get
                If _index < 0 OrElse _index >= Images.Count Then Return Nothing
                Return Images(_index)
            End Get
        End Property

        Public Sub SlideNext()
            If Images.Count > 0 Then CurrentImageIndex = (_index + 1) Mod Images.Count
        End Sub

        Public Sub SlidePrev()
            If Images.Count > 0 Then CurrentImageIndex = (_index - 1 + Images.Count) Mod Images.Count
        End Sub

        Friend Sub ImagesChanged()
            If Images.Count = 0 Then
                _index = -1
            ElseIf _index < 0 OrElse _index >= Images.Count Then
                _index = If(_index < 0, 0, Images.Count - 1)
            End If
            ShowCurrent()
        End Sub

        Private Sub ShowCurrent()
            _picture.Image = CurrentImage
            RaiseEvent ImageChanged(Me, New ImageChangedEventArgs(CurrentImage))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class SliderImageCollection
        Inherits Collection(Of Image)
        Private ReadOnly _owner As ImageSlider

        Friend Sub New(ByVal owner As ImageSlider)
            _owner = owner
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Image)
            MyBase.InsertItem(index, item)
            _owner.ImagesChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _owner.ImagesChanged()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As Image)
            MyBase.SetItem(index, item)
            _owner.ImagesChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _owner.ImagesChanged()
        End Sub
    End Class

End Namespace

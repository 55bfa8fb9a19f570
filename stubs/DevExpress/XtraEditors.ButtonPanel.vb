' Stand-in for DevExpress XtraEditors ButtonPanel / ButtonsPanelControl (not available here): plain WinForms replacement with the members this program uses.
Imports System.Collections.ObjectModel
Namespace DevExpress.XtraEditors.ButtonPanel

    Public Interface IButtonProperties
        Property Caption As String
        Property Tag As Object
        Property Enabled As Boolean
        Property Visible As Boolean
        Property Checked As Boolean
        Property ToolTip As String
        Property Image As Image
    End Interface

    Public Interface IBaseButton
        ReadOnly Property Properties As IButtonProperties
    End Interface

    Public Class BaseButtonProperties
        Implements IButtonProperties
        Public Property Caption As String = "" Implements IButtonProperties.Caption
        Public Property Tag As Object Implements IButtonProperties.Tag
        Public Property Enabled As Boolean = True Implements IButtonProperties.Enabled
        Public Property Visible As Boolean = True Implements IButtonProperties.Visible
        Public Property Checked As Boolean Implements IButtonProperties.Checked
        Public Property ToolTip As String = "" Implements IButtonProperties.ToolTip
        Public Property Image As Image Implements IButtonProperties.Image
        Public Property Style As DevExpress.XtraBars.Docking2010.ButtonStyle
        Public Property UseCaption As Boolean = True
        Public Property Width As Integer = -1
        Public Property GroupIndex As Integer = -1
    End Class

    ''' <summary>A header/panel button: caption, image, tag; a host turns it into a real button and raises its click.</summary>
    Public Class BaseButton
        Implements IBaseButton

        Private ReadOnly _properties As New BaseButtonProperties

        Public Sub New()
        End Sub

        ''' <summary>
        ''' superTip and useImage are accepted but dropped here, whereas DevExpress keeps both among
        ''' the button's properties.
        ''' </summary>
        Public Sub New(ByVal caption As String, ByVal useCaption As Boolean, ByVal imageOptions As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions,
                       ByVal style As DevExpress.XtraBars.Docking2010.ButtonStyle, ByVal toolTip As String, ByVal width As Integer, ByVal enabled As Boolean,
                       ByVal superTip As DevExpress.Utils.SuperToolTip, ByVal useImage As Boolean, ByVal checked As Boolean, ByVal visible As Boolean,
                       ByVal tag As Object, ByVal groupIndex As Integer)
            _properties.Caption = caption
            _properties.UseCaption = useCaption
            If imageOptions IsNot Nothing Then _properties.Image = imageOptions.Image
            _properties.Style = style
            _properties.ToolTip = If(toolTip, "")
            _properties.Width = width
            _properties.Enabled = enabled
            _properties.Checked = checked
            _properties.Visible = visible
            _properties.Tag = tag
            _properties.GroupIndex = groupIndex
            Me.ImageOptions = imageOptions
        End Sub

        Public ReadOnly Property Properties As IButtonProperties Implements IBaseButton.Properties
            Get
                Return _properties
            End Get
        End Property

        Public Property ImageOptions As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions

        Public Property Caption As String
            Get
                Return _properties.Caption
            End Get
            Set(value As String)
                _properties.Caption = value
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _properties.Visible
            End Get
            Set(value As Boolean)
                _properties.Visible = value
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return Caption
        End Function
    End Class

    Public Class ButtonEventArgs
        Inherits EventArgs
        Public Sub New(ByVal button As IBaseButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As IBaseButton
    End Class

    Public Delegate Sub ButtonEventHandler(ByVal sender As Object, ByVal e As ButtonEventArgs)

    Public Class ButtonCollection
        Inherits Collection(Of IBaseButton)
        Public Event CollectionChanged As EventHandler

        Public Sub AddRange(ByVal buttons As IBaseButton())
            For Each b In buttons
                Add(b)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As IBaseButton)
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

End Namespace

Namespace DevExpress.XtraEditors.ButtonsPanelControl

    Public Class ButtonImageOptions
        Public Property Image As Image
    End Class

    ''' <summary>A button in a GroupControl's header.</summary>
    Public Class GroupBoxButton
        Inherits DevExpress.XtraEditors.ButtonPanel.BaseButton

        Public Sub New()
        End Sub

        Public Sub New(ByVal caption As String, ByVal useCaption As Boolean, ByVal imageOptions As ButtonImageOptions,
                       ByVal style As DevExpress.XtraBars.Docking2010.ButtonStyle, ByVal toolTip As String, ByVal width As Integer, ByVal enabled As Boolean,
                       ByVal superTip As DevExpress.Utils.SuperToolTip, ByVal useImage As Boolean, ByVal checked As Boolean, ByVal visible As Boolean,
                       ByVal tag As Object, ByVal groupIndex As Integer)
            MyBase.New(caption, useCaption, imageOptions, style, toolTip, width, enabled, superTip, useImage, checked, visible, tag, groupIndex)
        End Sub
    End Class

End Namespace

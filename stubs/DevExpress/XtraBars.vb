' Stand-in for DevExpress XtraBars (not available here): plain WinForms replacement with the members this program uses.
' A BarManager turns its bars into real ToolStrips (MenuStrip for the main menu) placed in the bar dock controls;
' each item link becomes a ToolStripItem (Name and Tag = the bar item) whose click raises the item's ItemClick.
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars

    Public Enum BarDockStyle
        Left = 1
        Top = 2
        Right = 3
        Bottom = 4
        Standalone = 5
    End Enum

    <Flags>
    Public Enum BarCanDockStyle
        Bottom = 16
        All = 63
    End Enum

    Public Enum BarItemPaintStyle
        Standard = 0
        Caption = 1
        CaptionInMenu = 2
        CaptionGlyph = 3
    End Enum

    Public Enum BarItemVisibility
        Always = 0
        Never = 1
        OnlyInRuntime = 3
    End Enum

    <Flags>
    Public Enum BarLinkUserDefines
        PaintStyle = 4
        Width = 8
    End Enum

    Public Enum BarItemLinkAlignment
        Left = 1
        Right = 2
    End Enum

    Public Enum BarItemContentAlignment
        Far = 3
    End Enum

    Public Enum BarButtonStyle
        DropDown = 2
        CheckDropDown = 3
    End Enum

    Public Enum MenuDrawMode
        LargeImagesText = 2
        LargeImagesTextDescription = 3
    End Enum

    Public Enum CheckBoxVisibility
        BeforeText = 1
    End Enum

    ''' <summary>A key combination that fires an item (the form's key presses are watched by the BarManager).</summary>
    Public Class BarShortcut
        Public Sub New()
        End Sub
        Public Sub New(ByVal key As Keys)
            Me.Key = key
        End Sub
        Public Property Key As Keys
        Public ReadOnly Property IsExist As Boolean
            Get
                Return Key <> Keys.None
            End Get
        End Property
        Public Overrides Function ToString() As String
            If Key = Keys.None Then Return ""
            Return New KeysConverter().ConvertToString(Key)
        End Function
    End Class

    Public Class BarItemImageOptions
        Friend Owner As BarItem
        Private _image As Image
        Private _largeImage As Image
        ''' <summary>
        ''' ImageUri, SvgImageSize and AllowGlyphSkinning are only stored. ImageFor takes images
        ''' from Image and LargeImage alone, whereas DevExpress loads the built-in image named by
        ''' ImageUri and can tint glyphs with the skin.
        ''' </summary>
        Public Property ImageUri As New DxImageUri
        Public Property SvgImageSize As Size
        Public Property AllowGlyphSkinning As DefaultBoolean = DefaultBoolean.Default

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                If Owner IsNot Nothing Then Owner.UpdateLinks()
            End Set
        End Property

        Public Property LargeImage As Image
            Get
                Return _largeImage
            End Get
            Set(value As Image)
                _largeImage = value
                If Owner IsNot Nothing Then Owner.UpdateLinks()
            End Set
        End Property
    End Class

    Public Class StateAppearances
        Public ReadOnly Property Normal As New AppearanceObject
        Public ReadOnly Property Pressed As New AppearanceObject
    End Class

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public Sub New(ByVal item As BarItem, ByVal link As BarItemLink)
            Me.Item = item
            Me.Link = link
        End Sub
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Link As BarItemLink
    End Class

    Public Delegate Sub ItemClickEventHandler(ByVal sender As Object, ByVal e As ItemClickEventArgs)

    ''' <summary>One place where an item is shown; ToolItems are the ToolStripItems made for it.</summary>
    Public Class BarItemLink
        Public Sub New(ByVal item As BarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As BarItem
        Public Property BeginGroup As Boolean
        Public Property Visible As Boolean = True
        Public Property Width As Integer
        Public Property UserPaintStyle As BarItemPaintStyle
        Public Property UserDefine As BarLinkUserDefines
        Friend ReadOnly ToolItems As New List(Of ToolStripItem)
    End Class

    Public Class BarItemLinkCollection
        Inherits Collection(Of BarItemLink)

        Public Overloads Function Add(ByVal item As BarItem) As BarItemLink
            Dim link As New BarItemLink(item)
            MyBase.Add(link)
            Return link
        End Function
    End Class

    ''' <summary>A designer-stored link of a bar or sub menu.</summary>
    Public Class LinkPersistInfo
        Public Sub New()
        End Sub
        Public Sub New(ByVal item As BarItem)
            Me.Item = item
        End Sub
        Public Sub New(ByVal item As BarItem, ByVal beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
        Public Sub New(ByVal userDefine As BarLinkUserDefines, ByVal item As BarItem, ByVal paintStyle As BarItemPaintStyle)
            Me.UserDefine = userDefine
            Me.Item = item
            Me.PaintStyle = paintStyle
        End Sub
        Public Sub New(ByVal userDefine As BarLinkUserDefines, ByVal item As BarItem, ByVal keyTip As String, ByVal beginGroup As Boolean,
                       ByVal visible As Boolean, ByVal mostRecentlyUsed As Boolean, ByVal width As Integer)
            Me.UserDefine = userDefine
            Me.Item = item
            Me.KeyTip = keyTip
            Me.BeginGroup = beginGroup
            Me.Visible = visible
            Me.Width = width
        End Sub
        ''' <summary>
        ''' The mostRecentlyUsed and glyph arguments are dropped here. DevExpress keeps both on the
        ''' link, so in this stub a link's own glyph and its most-recently-used flag have no effect.
        ''' </summary>
        Public Sub New(ByVal userDefine As BarLinkUserDefines, ByVal item As BarItem, ByVal keyTip As String, ByVal beginGroup As Boolean,
                       ByVal visible As Boolean, ByVal mostRecentlyUsed As Boolean, ByVal width As Integer, ByVal glyph As Image, ByVal paintStyle As BarItemPaintStyle)
            Me.New(userDefine, item, keyTip, beginGroup, visible, mostRecentlyUsed, width)
            Me.PaintStyle = paintStyle
        End Sub

        Public Property Item As BarItem
        Public Property BeginGroup As Boolean
        Public Property Visible As Boolean = True
        Public Property UserDefine As BarLinkUserDefines
        Public Property KeyTip As String = ""
        Public Property Width As Integer
        Public Property PaintStyle As BarItemPaintStyle

        Friend Function ToLink() As BarItemLink
            Dim link As New BarItemLink(Item) With {.BeginGroup = BeginGroup, .Visible = Visible, .UserDefine = UserDefine}
            If (UserDefine And BarLinkUserDefines.Width) <> 0 Then link.Width = Width
            If (UserDefine And BarLinkUserDefines.PaintStyle) <> 0 Then link.UserPaintStyle = PaintStyle
            Return link
        End Function
    End Class

    Public Class LinksInfo
        Inherits Collection(Of LinkPersistInfo)
        Public Sub AddRange(ByVal infos As LinkPersistInfo())
            For Each i In infos
                Add(i)
            Next
        End Sub
    End Class

    ''' <summary>Base of every bar/ribbon item.</summary>
    <ToolboxItem(False)>
    Public Class BarItem
        Inherits Component

        Private _caption As String = ""
        Private _enabled As Boolean = True
        Private _visibility As BarItemVisibility = BarItemVisibility.Always
        Private ReadOnly _imageOptions As New BarItemImageOptions
        Friend ReadOnly Links As New List(Of BarItemLink)

        Public Event ItemClick As ItemClickEventHandler

        Public Sub New()
            _imageOptions.Owner = Me
        End Sub

        Public Property Id As Integer
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property PaintStyle As BarItemPaintStyle
        Public Property ItemShortcut As New BarShortcut
        Public Property RibbonStyle As DevExpress.XtraBars.Ribbon.RibbonItemStyles = DevExpress.XtraBars.Ribbon.RibbonItemStyles.All
        Public Property SuperTip As SuperToolTip
        Public Property Alignment As BarItemLinkAlignment
        Public Property Description As String = ""
        ''' <summary>
        ''' AllowHtmlText is only stored. Captions go to ToolStripItem.Text unchanged, so any tags
        ''' show as plain text, whereas DevExpress renders them as formatting when HTML text is
        ''' allowed.
        ''' </summary>
        Public Property AllowHtmlText As DefaultBoolean = DefaultBoolean.Default
        Public Property Manager As BarManager
        Public ReadOnly Property ItemInMenuAppearance As New StateAppearances

        Public ReadOnly Property ImageOptions As BarItemImageOptions
            Get
                Return _imageOptions
            End Get
        End Property

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                UpdateLinks()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                UpdateLinks()
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return _visibility
            End Get
            Set(value As BarItemVisibility)
                _visibility = value
                UpdateLinks()
            End Set
        End Property

        Friend ReadOnly Property IsShown As Boolean
            Get
                Return _visibility = BarItemVisibility.Always OrElse _visibility = BarItemVisibility.OnlyInRuntime
            End Get
        End Property

        ''' <summary>Raises ItemClick as a click on the item does (nothing while it is disabled).</summary>
        Public Sub PerformClick()
            OnClick(Nothing)
        End Sub

        ''' <summary>Raises ItemClick as a click on the given link does.</summary>
        Protected Friend Overridable Sub OnClick(ByVal link As BarItemLink)
            If Not _enabled Then Return
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me, link))
        End Sub

        Friend Function ImageFor(ByVal large As Boolean) As Image
            If large AndAlso _imageOptions.LargeImage IsNot Nothing Then Return _imageOptions.LargeImage
            If _imageOptions.Image IsNot Nothing Then Return _imageOptions.Image
            Return _imageOptions.LargeImage
        End Function

        ''' <summary>The ToolStripItems that show this item for a link (a toolbar or a menu).</summary>
        Friend Overridable Function CreateToolItems(ByVal link As BarItemLink, ByVal inMenu As Boolean) As List(Of ToolStripItem)
            Dim ti As ToolStripItem
            If inMenu Then
                ti = New ToolStripMenuItem()
            Else
                ti = New ToolStripButton()
            End If
            AddHandler ti.Click, Sub(s, e) OnClick(link)
            Return New List(Of ToolStripItem) From {ti}
        End Function

        Friend Function Attach(ByVal link As BarItemLink, ByVal inMenu As Boolean) As List(Of ToolStripItem)
            Dim items = CreateToolItems(link, inMenu)
            For Each ti In items
                If String.IsNullOrEmpty(ti.Name) Then ti.Name = Name
                If ti.Tag Is Nothing Then ti.Tag = Me
            Next
            link.ToolItems.AddRange(items)
            If Not Links.Contains(link) Then Links.Add(link)
            For Each ti In items
                UpdateToolItem(link, ti)
            Next
            Return items
        End Function

        Friend Sub UpdateLinks()
            For Each link In Links
                For Each ti In link.ToolItems
                    UpdateToolItem(link, ti)
                Next
            Next
        End Sub

        Protected Friend Overridable Sub UpdateToolItem(ByVal link As BarItemLink, ByVal ti As ToolStripItem)
            If TypeOf ti Is ToolStripSeparator Then
                ti.Visible = IsShown AndAlso link.Visible
                Return
            End If
            ti.Enabled = _enabled
            ti.Visible = IsShown AndAlso link.Visible
            If TypeOf ti Is ToolStripControlHost Then Return
            ti.Text = _caption
            If SuperTip IsNot Nothing Then ti.ToolTipText = SuperTip.ToString()
            Dim large = Manager IsNot Nothing AndAlso Manager.LargeIcons
            Dim img = ImageFor(large)
            ti.Image = img
            Dim style = If((link.UserDefine And BarLinkUserDefines.PaintStyle) <> 0, link.UserPaintStyle, PaintStyle)
            If TypeOf ti Is ToolStripMenuItem Then
                ti.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                If ItemShortcut IsNot Nothing AndAlso ItemShortcut.IsExist Then CType(ti, ToolStripMenuItem).ShortcutKeyDisplayString = ItemShortcut.ToString()
            ElseIf img Is Nothing OrElse style = BarItemPaintStyle.Caption Then
                ti.DisplayStyle = ToolStripItemDisplayStyle.Text
            ElseIf style = BarItemPaintStyle.CaptionGlyph Then
                ti.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            Else
                ti.DisplayStyle = ToolStripItemDisplayStyle.Image
                If ti.ToolTipText = "" Then ti.ToolTipText = _caption
            End If
            ti.Alignment = If(Alignment = BarItemLinkAlignment.Right, ToolStripItemAlignment.Right, ToolStripItemAlignment.Left)
        End Sub

        ''' <summary>Menu entries for a list of links (sub menus, popup menus).</summary>
        Friend Shared Function MenuItemsFor(ByVal links As IEnumerable(Of BarItemLink)) As List(Of ToolStripItem)
            Dim result As New List(Of ToolStripItem)
            For Each link In links
                If link.Item Is Nothing Then Continue For
                If link.BeginGroup AndAlso result.Count > 0 Then result.Add(New ToolStripSeparator)
                result.AddRange(link.Item.Attach(link, True))
            Next
            Return result
        End Function
    End Class

    Public Class BarButtonItem
        Inherits BarItem

        Public Sub New()
        End Sub

        Public Property ButtonStyle As BarButtonStyle
        Public Property DropDownControl As Object
        Public Property RememberLastCommand As Boolean
        Public Property MenuDrawMode As MenuDrawMode

        Friend Overrides Function CreateToolItems(ByVal link As BarItemLink, ByVal inMenu As Boolean) As List(Of ToolStripItem)
            Dim popup = TryCast(DropDownControl, PopupMenu)
            If popup Is Nothing OrElse (ButtonStyle <> BarButtonStyle.DropDown AndAlso ButtonStyle <> BarButtonStyle.CheckDropDown) Then
                Return MyBase.CreateToolItems(link, inMenu)
            End If
            Dim ti As ToolStripItem
            If inMenu Then
                Dim mi As New ToolStripMenuItem()
                mi.DropDownItems.AddRange(MenuItemsFor(popup.ItemLinks).ToArray())
                ti = mi
            Else
                Dim sb As New ToolStripSplitButton()
                sb.DropDownItems.AddRange(MenuItemsFor(popup.ItemLinks).ToArray())
                AddHandler sb.ButtonClick, Sub(s, e) OnClick(link)
                ti = sb
            End If
            Return New List(Of ToolStripItem) From {ti}
        End Function
    End Class

    ''' <summary>A two-state item; a click toggles Checked.</summary>
    Public Class BarCheckItem
        Inherits BarItem

        Private _checked As Boolean

        Public Property CheckBoxVisibility As CheckBoxVisibility

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If _checked = value Then Return
                _checked = value
                UpdateLinks()
            End Set
        End Property

        Protected Friend Overrides Sub OnClick(ByVal link As BarItemLink)
            If Not Enabled Then Return
            Checked = Not Checked
            MyBase.OnClick(link)
        End Sub

        Protected Friend Overrides Sub UpdateToolItem(ByVal link As BarItemLink, ByVal ti As ToolStripItem)
            MyBase.UpdateToolItem(link, ti)
            If TypeOf ti Is ToolStripButton Then CType(ti, ToolStripButton).Checked = _checked
            If TypeOf ti Is ToolStripMenuItem Then CType(ti, ToolStripMenuItem).Checked = _checked
        End Sub
    End Class

    ''' <summary>A drop-down menu of further links.</summary>
    Public Class BarSubItem
        Inherits BarItem

        Public ReadOnly Property LinksPersistInfo As New LinksInfo
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public Property MenuDrawMode As MenuDrawMode
        ''' <summary>
        ''' MultiColumn, OptionsMultiColumn and MenuDrawMode are only stored, so the sub menu is
        ''' always one column of plain entries and Description is never shown. DevExpress can lay
        ''' such a menu out in several columns with large images and descriptions.
        ''' </summary>
        Public Property MultiColumn As DefaultBoolean = DefaultBoolean.Default
        Public ReadOnly Property OptionsMultiColumn As New MultiColumnOptions

        Friend Function AllLinks() As List(Of BarItemLink)
            Dim result = LinksPersistInfo.Where(Function(i) i.Item IsNot Nothing).Select(Function(i) i.ToLink()).ToList()
            result.AddRange(ItemLinks)
            Return result
        End Function

        Friend Overrides Function CreateToolItems(ByVal link As BarItemLink, ByVal inMenu As Boolean) As List(Of ToolStripItem)
            Dim children = MenuItemsFor(AllLinks()).ToArray()
            Dim ti As ToolStripDropDownItem
            If inMenu Then
                ti = New ToolStripMenuItem()
            Else
                ti = New ToolStripDropDownButton()
            End If
            ti.DropDownItems.AddRange(children)
            Return New List(Of ToolStripItem) From {ti}
        End Function
    End Class

    ''' <summary>A text shown on a bar.</summary>
    Public Class BarStaticItem
        Inherits BarItem

        Friend Overrides Function CreateToolItems(ByVal link As BarItemLink, ByVal inMenu As Boolean) As List(Of ToolStripItem)
            Dim ti As New ToolStripLabel()
            AddHandler ti.Click, Sub(s, e) OnClick(link)
            Return New List(Of ToolStripItem) From {ti}
        End Function
    End Class

    ''' <summary>A header line in a menu.</summary>
    Public Class BarHeaderItem
        Inherits BarItem

        Friend Overrides Function CreateToolItems(ByVal link As BarItemLink, ByVal inMenu As Boolean) As List(Of ToolStripItem)
            Dim ti As New ToolStripLabel() With {.Font = New Font(SystemFonts.MenuFont, FontStyle.Bold)}
            Return New List(Of ToolStripItem) From {ti}
        End Function
    End Class

    Public Class MultiColumnOptions
        Public Property LargeImages As DefaultBoolean = DefaultBoolean.Default
    End Class

    ''' <summary>Several items shown side by side.</summary>
    Public Class BarButtonGroup
        Inherits BarItem

        Public ReadOnly Property ItemLinks As New BarItemLinkCollection

        Friend Overrides Function CreateToolItems(ByVal link As BarItemLink, ByVal inMenu As Boolean) As List(Of ToolStripItem)
            Dim result As New List(Of ToolStripItem)
            For Each child In ItemLinks
                If child.Item IsNot Nothing Then result.AddRange(child.Item.Attach(child, inMenu))
            Next
            Return result
        End Function

        Protected Friend Overrides Sub UpdateToolItem(ByVal link As BarItemLink, ByVal ti As ToolStripItem)
        End Sub
    End Class

    ''' <summary>An editor (made from Edit, a repository item) shown on a bar, with its caption.</summary>
    Public Class BarEditItem
        Inherits BarItem

        Private _editValue As Object
        Private _edit As RepositoryItem
        Private ReadOnly _editors As New List(Of DevExpress.XtraEditors.BaseEdit)
        Private _syncing As Boolean

        Public Event EditValueChanged As EventHandler

        Public Property EditWidth As Integer = 100
        Public Property CaptionAlignment As HorzAlignment
        Public Property ContentHorizontalAlignment As BarItemContentAlignment

        Public Property Edit As RepositoryItem
            Get
                Return _edit
            End Get
            Set(value As RepositoryItem)
                _edit = value
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(value As Object)
                If Object.Equals(_editValue, value) Then Return
                _editValue = value
                If Not _syncing Then
                    _syncing = True
                    Try
                        For Each ed In _editors
                            ed.EditValue = value
                        Next
                    Finally
                        _syncing = False
                    End Try
                End If
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Friend Overrides Function CreateToolItems(ByVal link As BarItemLink, ByVal inMenu As Boolean) As List(Of ToolStripItem)
            Dim result As New List(Of ToolStripItem)
            Dim style = If((link.UserDefine And BarLinkUserDefines.PaintStyle) <> 0, link.UserPaintStyle, PaintStyle)
            If Caption <> "" AndAlso (style = BarItemPaintStyle.Caption OrElse style = BarItemPaintStyle.CaptionGlyph OrElse ImageFor(False) Is Nothing) Then
                result.Add(New ToolStripLabel() With {.Name = Name & "Caption", .Tag = Me})
            End If
            Dim editor As Control
            If _edit IsNot Nothing Then
                Dim be = _edit.CreateEditor()
                be.EditValue = _editValue
                AddHandler be.EditValueChanged, Sub(s, e)
                                                    If _syncing Then Return
                                                    _syncing = True
                                                    Try
                                                        EditValue = be.EditValue
                                                    Finally
                                                        _syncing = False
                                                    End Try
                                                End Sub
                _editors.Add(be)
                editor = be
            Else
                editor = New TextBox() With {.ReadOnly = True}
            End If
            editor.Width = If(link.Width > 0, link.Width, EditWidth)
            Dim host As New ToolStripControlHost(editor) With {.Name = Name, .Tag = Me, .AutoSize = False, .Width = editor.Width, .Height = Math.Max(editor.Height, 20)}
            result.Add(host)
            Return result
        End Function

        Protected Friend Overrides Sub UpdateToolItem(ByVal link As BarItemLink, ByVal ti As ToolStripItem)
            ti.Visible = IsShown AndAlso link.Visible
            ti.Enabled = Enabled
            If TypeOf ti Is ToolStripLabel Then
                ti.Text = Caption
                ti.Image = ImageFor(False)
                ti.DisplayStyle = If(ti.Image Is Nothing, ToolStripItemDisplayStyle.Text, ToolStripItemDisplayStyle.ImageAndText)
            End If
        End Sub
    End Class

    Public Class BarOptions
        Public Property AllowCollapse As Boolean
        Public Property AllowDelete As Boolean
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DrawBorder As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        Public Property ExpandAnimationDuration As Integer
        Public Property MinHeight As Integer
        Public Property MultiLine As Boolean
        Public Property UseWholeRow As Boolean
    End Class

    Public Class BarAppearances
        Public ReadOnly Property Normal As New AppearanceObject
        Public ReadOnly Property Disabled As New AppearanceObject
    End Class

    ''' <summary>A toolbar: shown as a ToolStrip in its dock control.</summary>
    <ToolboxItem(False)>
    Public Class Bar
        Inherits Component

        Public Sub New()
        End Sub

        Public Property BarName As String = ""
        Public Property Text As String = ""
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle = BarDockStyle.Top
        Public Property FloatLocation As Point
        Public Property CanDockStyle As BarCanDockStyle = BarCanDockStyle.All
        Public Property StandaloneBarDockControl As StandaloneBarDockControl
        Public ReadOnly Property OptionsBar As New BarOptions
        Public ReadOnly Property BarAppearance As New BarAppearances
        Public ReadOnly Property LinksPersistInfo As New LinksInfo
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public Property Manager As BarManager

        ''' <summary>The ToolStrip that shows this bar, once the manager has built it.</summary>
        Friend Strip As ToolStrip

        Friend Sub FillStrip(ByVal strip As ToolStrip)
            Me.Strip = strip
            strip.Name = If(BarName <> "", BarName, Text)
            strip.Text = Text
            strip.Tag = Me
            ' The grip is hidden whatever OptionsBar.DrawDragBorder says, and FloatLocation and
            ' CanDockStyle are never read, so a bar cannot be dragged or floated. In DevExpress a
            ' docked bar shows a drag handle and can be moved unless its options forbid it.
            strip.GripStyle = ToolStripGripStyle.Hidden
            strip.Stretch = True
            If BarAppearance.Normal.Options.UseBackColor Then strip.BackColor = BarAppearance.Normal.BackColor
            Dim inMenu = TypeOf strip Is MenuStrip
            Dim links = LinksPersistInfo.Where(Function(i) i.Item IsNot Nothing).Select(Function(i) i.ToLink()).ToList()
            links.AddRange(ItemLinks)
            For Each link In links
                Dim sep As ToolStripSeparator = Nothing
                If link.BeginGroup AndAlso strip.Items.Count > 0 Then
                    sep = New ToolStripSeparator
                    If link.Item.Alignment = BarItemLinkAlignment.Right Then sep.Alignment = ToolStripItemAlignment.Right
                    strip.Items.Add(sep)
                End If
                Dim items = link.Item.Attach(link, False)
                If sep IsNot Nothing Then
                    link.ToolItems.Add(sep)
                    link.Item.UpdateToolItem(link, sep)
                End If
                If inMenu Then
                    For i = 0 To items.Count - 1
                        If TypeOf items(i) Is ToolStripButton OrElse TypeOf items(i) Is ToolStripDropDownButton Then
                            link.ToolItems.Remove(items(i))
                            Dim mi = link.Item.Attach(New BarItemLink(link.Item) With {.Visible = link.Visible}, True)
                            items(i) = mi(0)
                        End If
                    Next
                End If
                strip.Items.AddRange(items.ToArray())
            Next
        End Sub
    End Class

    Public Class Bars
        Inherits Collection(Of Bar)
        Friend Owner As BarManager

        Public Sub AddRange(ByVal bars As Bar())
            For Each b In bars
                Add(b)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Bar)
            If item.Manager Is Nothing Then item.Manager = Owner
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class BarItems
        Inherits Collection(Of BarItem)
        Friend Owner As BarManager

        Public Sub AddRange(ByVal items As BarItem())
            For Each i In items
                Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BarItem)
            If item IsNot Nothing AndAlso item.Manager Is Nothing Then item.Manager = Owner
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class BarDockControls
        Inherits Collection(Of BarDockControl)
    End Class

    ''' <summary>The strip along a side of the form (or a standalone place) that holds bars.</summary>
    <ToolboxItem(False)>
    Public Class BarDockControl
        Inherits Panel

        ''' <summary>An empty dock control takes no room (a Panel would be 200 x 100).</summary>
        Public Sub New()
            Size = Size.Empty
        End Sub

        Public Property Manager As BarManager
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Public Class StandaloneBarDockControl
        Inherits BarDockControl
    End Class

    Public Class BarManagerProperties
        Public Property AllowLinkLighting As Boolean = True
    End Class

    ''' <summary>Looks shared by bars and ribbons (looks only).</summary>
    Public Class BarAndDockingController
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public ReadOnly Property PropertiesBar As New BarManagerProperties

        ''' <summary>
        ''' Both methods are empty, and PropertiesBar such as AllowLinkLighting is never read, so
        ''' the controller changes no bar. In DevExpress, the controller's settings set the look of
        ''' the bars and menus that use it.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Owns the bars and items of a form; builds the ToolStrips at EndInit (or when the form loads) and fires item shortcuts.</summary>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Private _form As Control
        Private _initializing As Boolean
        Private _built As Boolean
        Private ReadOnly _bars As New Bars
        Private ReadOnly _items As New BarItems

        Public Sub New()
            _bars.Owner = Me
            _items.Owner = Me
        End Sub

        Public Sub New(ByVal container As IContainer)
            Me.New()
            container?.Add(Me)
        End Sub

        Public ReadOnly Property Bars As Bars
            Get
                Return _bars
            End Get
        End Property

        Public ReadOnly Property Items As BarItems
            Get
                Return _items
            End Get
        End Property

        Public ReadOnly Property DockControls As New BarDockControls
        Public ReadOnly Property RepositoryItems As New RepositoryItemCollection
        Public Property MaxItemId As Integer
        Public Property MainMenu As Bar
        Public Property StatusBar As Bar
        ''' <summary>
        ''' These Allow flags are only stored and change nothing that Build makes. In DevExpress
        ''' they turn on MDI child buttons, moving bars, the quick customization button and the
        ''' toolbars popup.
        ''' </summary>
        Public Property AllowMdiChildButtons As Boolean = True
        Public Property AllowMoveBarOnToolbar As Boolean = True
        Public Property AllowQuickCustomization As Boolean = True
        Public Property AllowShowToolbarsPopup As Boolean = True
        Public Property LargeIcons As Boolean

        Public Property Form As Control
            Get
                Return _form
            End Get
            Set(value As Control)
                If _form IsNot Nothing Then
                    RemoveHandler _form.HandleCreated, AddressOf FormHandleCreated
                    If TypeOf _form Is Form Then RemoveHandler CType(_form, Form).KeyDown, AddressOf FormKeyDown
                End If
                _form = value
                If _form IsNot Nothing Then
                    AddHandler _form.HandleCreated, AddressOf FormHandleCreated
                    Dim f = TryCast(_form, Form)
                    If f IsNot Nothing Then
                        f.KeyPreview = True
                        AddHandler f.KeyDown, AddressOf FormKeyDown
                    End If
                    If Not _initializing Then Build()
                End If
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            Build()
        End Sub

        Private Sub FormHandleCreated(sender As Object, e As EventArgs)
            Build()
            OrderDockControls()
        End Sub

        ''' <summary>Bars lie outside the form's other docked controls, whatever order the Designer added them in:
        ''' top and bottom across the whole width, left and right between them.</summary>
        Private Sub OrderDockControls()
            For Each d In {DockStyle.Left, DockStyle.Right, DockStyle.Bottom, DockStyle.Top}
                For Each c In DockControls.Where(Function(x) Not TypeOf x Is StandaloneBarDockControl AndAlso x.Dock = d AndAlso x.Parent IsNot Nothing).ToList()
                    c.SendToBack()
                Next
            Next
        End Sub

        ''' <summary>A key press on the form fires the first shown, enabled item whose ItemShortcut is that key.</summary>
        Private Sub FormKeyDown(sender As Object, e As KeyEventArgs)
            If e.Handled OrElse e.KeyData = Keys.None Then Return
            For Each item In _items.ToList()
                If item Is Nothing OrElse item.ItemShortcut Is Nothing OrElse item.ItemShortcut.Key <> e.KeyData Then Continue For
                If Not item.Enabled OrElse Not item.IsShown Then Continue For
                If item.Links.Count > 0 AndAlso Not item.Links.Any(Function(l) l.ToolItems.Any(Function(t) t.Owner Is Nothing OrElse t.Owner.Visible)) Then Continue For
                e.Handled = True
                e.SuppressKeyPress = True
                item.OnClick(item.Links.FirstOrDefault())
                Return
            Next
        End Sub

        Private Function HostFor(ByVal bar As Bar) As Control
            If bar.DockStyle = BarDockStyle.Standalone Then
                If bar.StandaloneBarDockControl IsNot Nothing Then Return bar.StandaloneBarDockControl
            End If
            Dim dock As DockStyle
            Select Case bar.DockStyle
                Case BarDockStyle.Bottom : dock = DockStyle.Bottom
                Case BarDockStyle.Left : dock = DockStyle.Left
                Case BarDockStyle.Right : dock = DockStyle.Right
                Case Else : dock = DockStyle.Top
            End Select
            Dim host = DockControls.FirstOrDefault(Function(d) Not TypeOf d Is StandaloneBarDockControl AndAlso d.Dock = dock)
            If host Is Nothing Then
                host = New BarDockControl With {.Manager = Me, .Dock = dock}
                DockControls.Add(host)
                _form.Controls.Add(host)
            End If
            Return host
        End Function

        ''' <summary>Makes one ToolStrip per bar in its dock control, once.</summary>
        Private Sub Build()
            ' Bars and links are turned into ToolStrips only once per manager, so a bar, link or
            ' item added after this never appears. Later changes to Caption, Enabled, Visibility
            ' or images still reach the existing ToolStripItems through UpdateLinks. DevExpress
            ' shows links added at any time.
            If _built OrElse _initializing OrElse _form Is Nothing Then Return
            _built = True
            Dim hosts As New Dictionary(Of Control, List(Of ToolStrip))
            For Each bar In _bars.OrderBy(Function(b) b.DockRow).ThenBy(Function(b) b.DockCol)
                Dim strip As ToolStrip
                If bar Is MainMenu Then
                    strip = New MenuStrip()
                ElseIf bar Is StatusBar Then
                    strip = New StatusStrip() With {.SizingGrip = False}
                Else
                    strip = New ToolStrip()
                End If
                bar.FillStrip(strip)
                Dim host = HostFor(bar)
                If bar.DockStyle = BarDockStyle.Left OrElse bar.DockStyle = BarDockStyle.Right Then
                    strip.Dock = DockStyle.Left
                    strip.LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow
                Else
                    strip.Dock = DockStyle.Top
                End If
                If Not hosts.ContainsKey(host) Then hosts(host) = New List(Of ToolStrip)
                hosts(host).Add(strip)
                host.Controls.Add(strip)
                strip.BringToFront()
                If bar Is MainMenu AndAlso TypeOf _form Is Form Then CType(_form, Form).MainMenuStrip = CType(strip, MenuStrip)
            Next
            For Each pair In hosts
                Dim host = pair.Key
                If host.Dock = DockStyle.Left OrElse host.Dock = DockStyle.Right Then
                    host.Width = pair.Value.Sum(Function(s) s.PreferredSize.Width)
                ElseIf host.Dock <> DockStyle.Fill Then
                    host.Height = pair.Value.Sum(Function(s) s.PreferredSize.Height)
                End If
            Next
            OrderDockControls()
        End Sub
    End Class

    ''' <summary>A context menu of item links, shown as a ContextMenuStrip.</summary>
    Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public Property Name As String = ""
        Public Property Ribbon As DevExpress.XtraBars.Ribbon.RibbonControl
        Public Property MenuDrawMode As MenuDrawMode

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Looks-only helper of a form's title bar.</summary>
    Public Class FormAssistant
        Inherits Component
        Public Sub New()
        End Sub
    End Class

End Namespace

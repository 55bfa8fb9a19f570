' Stand-in for DevExpress XtraBars Ribbon (not available here): plain WinForms replacement with the members this program uses.
' A RibbonControl shows a quick-access ToolStrip and a TabControl with one tab per page; a page's groups are laid out
' side by side on one ToolStrip (separators between groups). Item clicks raise the items' ItemClick.
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars.Ribbon

    <Flags>
    Public Enum RibbonItemStyles
        Large = 1
        SmallWithText = 2
        SmallWithoutText = 4
        All = 7
    End Enum

    Public Enum RibbonControlStyle
        Office2013 = 3
    End Enum

    Public Enum RibbonQuickAccessToolbarLocation
        Above = 1
        Hidden = 3
    End Enum

    ''' <summary>A form with a ribbon and a status bar (both ordinary child controls).</summary>
    Public Class RibbonForm
        Inherits DevExpress.XtraEditors.XtraForm

        Public Property Ribbon As RibbonControl
        Public Property StatusBar As RibbonStatusBar
    End Class

    Public Class RibbonPageGroup
        Inherits Component

        Public Sub New()
        End Sub

        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
        Public Property AllowTextClipping As Boolean = True
        Public Property CaptionButtonVisible As DefaultBoolean = DefaultBoolean.Default
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
    End Class

    Public Class RibbonPageGroupCollection
        Inherits Collection(Of RibbonPageGroup)
        Public Sub AddRange(ByVal groups As RibbonPageGroup())
            For Each g In groups
                Add(g)
            Next
        End Sub
    End Class

    Public Class RibbonPage
        Inherits Component

        Public Sub New()
        End Sub

        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
        Public ReadOnly Property Groups As New RibbonPageGroupCollection
    End Class

    Public Class RibbonPageCollection
        Inherits Collection(Of RibbonPage)
        Public Sub AddRange(ByVal pages As RibbonPage())
            For Each p In pages
                Add(p)
            Next
        End Sub
    End Class

    ''' <summary>Contextual pages; shown only while Visible.</summary>
    Public Class RibbonPageCategory
        Inherits Component

        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
        Public Property AutoStretchPageHeaders As Boolean
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property Pages As New RibbonPageCollection
    End Class

    Public Class RibbonPageCategoryCollection
        Inherits Collection(Of RibbonPageCategory)
        Public Sub AddRange(ByVal categories As RibbonPageCategory())
            For Each c In categories
                Add(c)
            Next
        End Sub
    End Class

    Public Class RibbonBarItems
        Inherits Collection(Of BarItem)
        Public Sub AddRange(ByVal items As BarItem())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

    ''' <summary>The search box of a ribbon.</summary>
    Public Class RibbonSearchEditItem
        Inherits BarEditItem
    End Class

    ''' <summary>A ribbon: quick-access strip on top, then one tab per page with its groups' items.</summary>
    Public Class RibbonControl
        Inherits UserControl
        Implements ISupportInitialize

        Private _built As Boolean
        Private ReadOnly _quick As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden, .Name = "QuickToolbar"}
        Private ReadOnly _tabs As New TabControl With {.Dock = DockStyle.Fill, .Name = "RibbonPages"}

        Public Sub New()
            Controls.Add(_tabs)
            Controls.Add(_quick)
            Dock = DockStyle.Top
            ' The height is fixed at 140 pixels here, whereas DevExpress's ribbon sizes itself to
            ' its style and content.
            Height = 140
        End Sub

        Public ReadOnly Property ExpandCollapseItem As New BarButtonItem With {.Name = "ExpandCollapseItem", .Visibility = BarItemVisibility.Never}
        Public ReadOnly Property SearchEditItem As New RibbonSearchEditItem With {.Name = "SearchEditItem", .Visibility = BarItemVisibility.Never}
        Public ReadOnly Property Items As New RibbonBarItems
        Public ReadOnly Property Pages As New RibbonPageCollection
        Public ReadOnly Property PageCategories As New RibbonPageCategoryCollection
        Public ReadOnly Property QuickToolbarItemLinks As New BarItemLinkCollection
        Public ReadOnly Property RepositoryItems As New RepositoryItemCollection
        Public Property ApplicationButtonDropDownControl As Object
        Public Property AutoHideEmptyItems As Boolean
        Public Property Controller As BarAndDockingController
        Public Property MaxItemId As Integer
        Public Property RibbonStyle As RibbonControlStyle
        Public Property StatusBar As RibbonStatusBar
        Public Property ToolbarLocation As RibbonQuickAccessToolbarLocation

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Build()
        End Sub

        Private Shared Function StripFor(ByVal groups As IEnumerable(Of RibbonPageGroup)) As ToolStrip
            Dim strip As New ToolStrip With {.Dock = DockStyle.Fill, .GripStyle = ToolStripGripStyle.Hidden, .ImageScalingSize = New Size(16, 16)}
            For Each g In groups.Where(Function(x) x.Visible)
                If strip.Items.Count > 0 Then strip.Items.Add(New ToolStripSeparator)
                For Each link In g.ItemLinks
                    If link.Item Is Nothing Then Continue For
                    If link.BeginGroup AndAlso strip.Items.Count > 0 Then strip.Items.Add(New ToolStripSeparator)
                    Dim items = link.Item.Attach(link, False)
                    For Each ti In items
                        If (link.Item.RibbonStyle And RibbonItemStyles.Large) = RibbonItemStyles.Large AndAlso link.Item.RibbonStyle <> RibbonItemStyles.All Then
                            ti.TextImageRelation = TextImageRelation.ImageAboveText
                            Dim large = link.Item.ImageOptions.LargeImage
                            If large IsNot Nothing Then ti.Image = large
                        ElseIf link.Item.RibbonStyle = RibbonItemStyles.SmallWithoutText AndAlso ti.Image IsNot Nothing AndAlso Not TypeOf ti Is ToolStripControlHost Then
                            ti.DisplayStyle = ToolStripItemDisplayStyle.Image
                            ti.ToolTipText = link.Item.Caption
                        End If
                    Next
                    strip.Items.AddRange(items.ToArray())
                Next
            Next
            Return strip
        End Function

        ''' <summary>Makes the quick-access strip and the page tabs, once.</summary>
        Private Sub Build()
            ' Runs only on the first control creation, so pages, groups or links added or hidden
            ' after the ribbon is first shown never reach the tabs here, unlike DevExpress's
            ' ribbon, which follows changes to its collections.
            If _built Then Return
            _built = True
            For Each link In QuickToolbarItemLinks
                If link.Item IsNot Nothing Then _quick.Items.AddRange(link.Item.Attach(link, False).ToArray())
            Next
            _quick.Visible = ToolbarLocation <> RibbonQuickAccessToolbarLocation.Hidden AndAlso _quick.Items.Count > 0
            Dim allPages As New List(Of RibbonPage)(Pages)
            ' Visible categories are read only at build time, and their pages become ordinary tabs
            ' after the plain pages; DevExpress shows them under a category header and shows or
            ' hides them as Visible changes.
            For Each c In PageCategories.Where(Function(x) x.Visible)
                allPages.AddRange(c.Pages)
            Next
            For Each p In allPages.Where(Function(x) x.Visible)
                Dim tab As New TabPage(p.Text) With {.Name = p.Name, .Tag = p}
                tab.Controls.Add(StripFor(p.Groups))
                _tabs.TabPages.Add(tab)
            Next
        End Sub
    End Class

    ''' <summary>The status bar under a ribbon form: a StatusStrip of item links.</summary>
    Public Class RibbonStatusBar
        Inherits StatusStrip

        Private _built As Boolean

        Public Sub New()
            Dock = DockStyle.Bottom
            SizingGrip = False
        End Sub

        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public Property Ribbon As RibbonControl

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ' As with the ribbon, the links are read once, when the bar is first created, so later
            ' changes to ItemLinks are not shown here.
            If _built Then Return
            _built = True
            For Each link In ItemLinks
                If link.Item Is Nothing Then Continue For
                If link.BeginGroup AndAlso Items.Count > 0 Then Items.Add(New ToolStripSeparator)
                Items.AddRange(link.Item.Attach(link, False).ToArray())
            Next
        End Sub
    End Class

    ''' <summary>The ribbon's application button menu.</summary>
    Public Class ApplicationMenu
        Inherits PopupMenu

        Public Sub New()
        End Sub

        Public Property MinWidth As Integer
    End Class

    Public Class GalleryItem
        Public Property Caption As String = ""
        Public Property Image As Image
    End Class

    Public Class GalleryItemGroup
        Public Property Caption As String = ""
        Public Property Tag As Object
        Public ReadOnly Property Items As New List(Of GalleryItem)
    End Class

    Public Class GalleryItemGroupCollection
        Inherits Collection(Of GalleryItemGroup)
        Public Sub AddRange(ByVal groups As GalleryItemGroup())
            For Each g In groups
                Add(g)
            Next
        End Sub
    End Class

    ''' <summary>Settings of a gallery (looks only here).</summary>
    Public Class BaseGallery
        Public Property ColumnCount As Integer
        Public Property RowCount As Integer
        Public Property ImageSize As Size
        Public Property ItemCheckMode As DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode
        Public Property ScaleImages As DefaultBoolean = DefaultBoolean.Default
        Public Property ItemImagePadding As DevExpress.Skins.SkinPaddingEdges
        Public Property AllowFilter As Boolean = True
        Public Property ShowGroupCaption As Boolean = True
        Public Property ShowScrollBar As DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar
        Public ReadOnly Property Groups As New GalleryItemGroupCollection
    End Class

    ''' <summary>A gallery on a ribbon: shown as a drop-down of its items' captions.</summary>
    Public Class RibbonGalleryBarItem
        Inherits BarItem

        Public ReadOnly Property Gallery As New BaseGallery

        Friend Overrides Function CreateToolItems(ByVal link As BarItemLink, ByVal inMenu As Boolean) As List(Of ToolStripItem)
            Dim dd As ToolStripDropDownItem = If(inMenu, CType(New ToolStripMenuItem(), ToolStripDropDownItem), New ToolStripDropDownButton())
            For Each g In Gallery.Groups
                For Each gi In g.Items
                    dd.DropDownItems.Add(New ToolStripMenuItem(gi.Caption, gi.Image))
                Next
            Next
            Return New List(Of ToolStripItem) From {dd}
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraBars.Ribbon.Gallery

    Public Enum ItemCheckMode
        SingleRadio = 2
    End Enum

    Public Enum ShowScrollBar
        Hide = 2
    End Enum

End Namespace

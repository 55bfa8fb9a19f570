' Stand-in for DevExpress XtraGrid (not available here): plain WinForms replacement with the members this program uses.
Imports System.Collections.ObjectModel
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid

    ''' <summary>A control that shows its MainView (a GridView drawn by a DataGridView) over DataSource/DataMember.
    ''' Detail levels (DataSet relations, LevelTree nodes, list fields) are shown below for the focused row.</summary>
    Public Class GridControl
        Inherits DevExpress.XtraEditors.Container.EditorContainer
        Implements ISupportInitialize

        Public Const InvalidRowHandle As Integer = Integer.MinValue
        Public Const NewItemRowHandle As Integer = -2147483647
        Public Const AutoFilterRowHandle As Integer = -2147483646

        Private _dataSource As Object
        Private _dataMember As String = ""
        Private _mainView As BaseView
        Private _focusedView As BaseView
        Private _initCount As Integer
        Private _bindPending As Boolean
        Private _detailTabs As TabControl
        Private _splitter As Splitter
        Private ReadOnly _details As New Dictionary(Of String, GridView)

        Public Event ViewRegistered As ViewOperationEventHandler
        Public Event EditorKeyDown As KeyEventHandler

        Public Sub New()
            ViewCollection = New ViewRepositoryCollection(Me)
            Size = New Size(400, 200)
        End Sub

        Public ReadOnly Property ViewCollection As ViewRepositoryCollection
        Public ReadOnly Property LevelTree As New GridLevelTree
        ''' <summary>
        ''' Stored but never read here, while the DevExpress grid uses its menu manager for the
        ''' menus it shows.
        ''' </summary>
        Public Property MenuManager As Object

        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(value As BaseView)
                If _mainView Is value Then Return
                Dim oldHost = HostOf(_mainView)
                If oldHost IsNot Nothing Then Controls.Remove(oldHost)
                _mainView = value
                If value IsNot Nothing Then
                    value.GridControl = Me
                    Dim host = HostOf(value)
                    If host IsNot Nothing Then
                        host.Dock = DockStyle.Fill
                        Controls.Add(host)
                        host.BringToFront()
                    End If
                End If
                Bind()
            End Set
        End Property

        Private Shared Function HostOf(ByVal view As BaseView) As Control
            Dim gv = TryCast(view, GridView)
            Return If(gv Is Nothing, Nothing, gv.HostControl)
        End Function

        Public Property FocusedView As BaseView
            Get
                Return If(_focusedView, _mainView)
            End Get
            Set(value As BaseView)
                _focusedView = value
                If value IsNot Nothing Then value.Focus()
            End Set
        End Property

        Friend Sub SetFocusedView(ByVal view As BaseView)
            _focusedView = view
        End Sub

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                Bind()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(value As String)
                _dataMember = If(value, "")
                Bind()
            End Set
        End Property

        Private Function ResolveList() As IList
            If _dataSource Is Nothing OrElse TypeOf _dataSource Is String Then Return Nothing
            Try
                Return TryCast(ListBindingHelper.GetList(_dataSource, _dataMember), IList)
            Catch ex As ArgumentException
                ' A DataMember the source has no list for (a designer leftover) shows the source itself.
                Return TryCast(ListBindingHelper.GetList(_dataSource), IList)
            End Try
        End Function

        Private Sub Bind()
            If _initCount > 0 Then
                _bindPending = True
                Return
            End If
            _bindPending = False
            Dim cv = TryCast(_mainView, ColumnView)
            If cv IsNot Nothing Then cv.SetListSource(ResolveList())
            UpdateDetails()
        End Sub

        ''' <summary>Binds now what BeginInit held back.</summary>
        Public Sub ForceInitialize()
            If _bindPending Then Bind()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _initCount > 0 Then _initCount -= 1
            If _initCount = 0 AndAlso _bindPending Then Bind()
        End Sub

        ''' <summary>The view drawn at a point of this control (client coordinates).</summary>
        Public Function GetViewAt(ByVal pt As Point) As BaseView
            For Each v In ViewCollection.Concat(_details.Values)
                Dim host = HostOf(v)
                If host Is Nothing OrElse Not host.Visible OrElse host.Parent Is Nothing Then Continue For
                Dim r = RectangleToClient(host.RectangleToScreen(host.ClientRectangle))
                If r.Contains(pt) Then Return v
            Next
            Return _mainView
        End Function

#Region "Detail levels"
        ''' <summary>Shows the detail lists of the main view's focused row below it, one tab a relation.</summary>
        Friend Sub UpdateDetails()
            ' The DevExpress grid opens detail views inside expanded master rows; here one detail
            ' view per relation is kept in _details and refilled from whichever row of the main
            ' view is focused.
            Dim master = TryCast(_mainView, GridView)
            Dim names = If(master Is Nothing, New List(Of String), master.GetRelationNames())
            If names.Count = 0 Then
                If _detailTabs IsNot Nothing Then
                    _detailTabs.Visible = False
                    _splitter.Visible = False
                End If
                Return
            End If
            If _detailTabs Is Nothing Then
                _detailTabs = New TabControl With {.Dock = DockStyle.Bottom, .Height = Math.Max(140, CInt(Height * 0.4))}
                _splitter = New Splitter With {.Dock = DockStyle.Bottom}
                Controls.Add(_detailTabs)
                Controls.Add(_splitter)
                Dim host = HostOf(_mainView)
                If host IsNot Nothing Then Controls.SetChildIndex(host, 0)
                Controls.SetChildIndex(_splitter, 1)
                Controls.SetChildIndex(_detailTabs, 2)
            End If
            _detailTabs.Visible = True
            _splitter.Visible = True
            Dim h = master.FocusedRowHandle
            For i = 0 To names.Count - 1
                Dim name = names(i)
                Dim list = master.GetDetailList(h, name)
                Dim detail As GridView = Nothing
                Dim isNew = False
                If Not _details.TryGetValue(name, detail) Then
                    Dim node = LevelTree.Nodes.FirstOrDefault(Function(n) n.RelationName = name)
                    ' The LevelTree template view itself is placed in the tab, where the
                    ' DevExpress grid shows clones of it; ViewRegistered below is raised only for
                    ' views created here, never for a template.
                    detail = If(node Is Nothing, Nothing, TryCast(node.LevelTemplate, GridView))
                    If detail Is Nothing Then
                        detail = New GridView With {.Name = name}
                        isNew = True
                    End If
                    If String.IsNullOrEmpty(detail.LevelName) Then detail.LevelName = name
                    detail.ParentView = master
                    If detail.GridControl IsNot Me Then detail.GridControl = Me
                    _details(name) = detail
                    Dim page As New TabPage(name) With {.Name = name}
                    detail.HostControl.Dock = DockStyle.Fill
                    page.Controls.Add(detail.HostControl)
                    _detailTabs.TabPages.Add(page)
                End If
                detail.SetListSource(list)
                If isNew Then RaiseEvent ViewRegistered(Me, New ViewOperationEventArgs(detail))
                Dim tab = _detailTabs.TabPages(name)
                If tab IsNot Nothing Then tab.Text = master.GetRelationDisplayCaption(h, i)
            Next
        End Sub
#End Region

#Region "Events from the drawn views"
        Friend Sub RaiseKeyDownFrom(ByVal e As KeyEventArgs)
            OnKeyDown(e)
        End Sub

        Friend Sub RaiseKeyUpFrom(ByVal e As KeyEventArgs)
            OnKeyUp(e)
        End Sub

        Friend Sub RaiseEditorKeyDown(ByVal e As KeyEventArgs)
            RaiseEvent EditorKeyDown(Me, e)
        End Sub

        Friend Sub RaiseClickFrom(ByVal e As EventArgs)
            OnClick(e)
        End Sub

        Friend Sub RaiseDoubleClickFrom(ByVal e As EventArgs)
            OnDoubleClick(e)
        End Sub

        Friend Sub RaiseMouseDoubleClickFrom(ByVal e As MouseEventArgs)
            OnMouseDoubleClick(e)
        End Sub

        Friend Sub RaiseMouseDownFrom(ByVal e As MouseEventArgs)
            OnMouseDown(e)
        End Sub

        Friend Sub RaiseMouseUpFrom(ByVal e As MouseEventArgs)
            OnMouseUp(e)
        End Sub

        Friend Sub ShowHintFrom(ByVal pt As Point)
            If ToolTipController IsNot Nothing Then ToolTipController.ShowHintFor(Me, pt)
        End Sub
#End Region

#Region "Print and export (the main view's visible rows)"
        Private ReadOnly Property MainColumnView As GridView
            Get
                Return TryCast(_mainView, GridView)
            End Get
        End Property

        Public Sub ShowPrintPreview()
            If MainColumnView IsNot Nothing Then GridExport.ShowPrintPreview(MainColumnView, FindForm())
        End Sub

#End Region
    End Class

    Public Class ViewRepositoryCollection
        Inherits Collection(Of BaseView)

        Private ReadOnly _grid As GridControl

        Public Sub New(ByVal grid As GridControl)
            _grid = grid
        End Sub

        Public Sub AddRange(ByVal views As BaseView())
            For Each v In views
                Add(v)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BaseView)
            If item Is Nothing OrElse Contains(item) Then Return
            MyBase.InsertItem(index, item)
            item.GridControl = _grid
        End Sub
    End Class

    ''' <summary>A detail level: the relation it shows and the view that shows it.</summary>
    Public Class GridLevelNode
        Public Sub New()
            Nodes = New GridLevelNodeCollection
        End Sub
        Public Property RelationName As String = ""
        Public Property LevelTemplate As BaseView
        Public ReadOnly Property Nodes As GridLevelNodeCollection
    End Class

    Public Class GridLevelTree
        Inherits GridLevelNode
    End Class

    Public Class GridLevelNodeCollection
        Inherits Collection(Of GridLevelNode)
        Public Sub AddRange(ByVal nodes As GridLevelNode())
            For Each n In nodes
                Add(n)
            Next
        End Sub
    End Class

    Public Class ViewOperationEventArgs
        Inherits EventArgs
        Public Sub New(ByVal view As BaseView)
            Me.View = view
        End Sub
        Public ReadOnly Property View As BaseView
    End Class

    Public Delegate Sub ViewOperationEventHandler(ByVal sender As Object, ByVal e As ViewOperationEventArgs)

    ''' <summary>A summary of a field over the rows of a view (Sum, Count, Min, Max, Average or Custom).</summary>
    Public Class GridSummaryItem
        Private _value As Object

        Public Sub New()
        End Sub

        Public Sub New(ByVal summaryType As SummaryItemType, ByVal fieldName As String, ByVal displayFormat As String)
            Me.SummaryType = summaryType
            Me.FieldName = fieldName
            Me.DisplayFormat = displayFormat
        End Sub

        Public Sub New(ByVal summaryType As SummaryItemType, ByVal fieldName As String, ByVal displayFormat As String, ByVal tag As Object)
            Me.New(summaryType, fieldName, displayFormat)
            Me.Tag = tag
        End Sub

        Public Property SummaryType As SummaryItemType = SummaryItemType.None
        Public Property FieldName As String = ""
        Public Property DisplayFormat As String = ""
        Public Property Tag As Object

        Public ReadOnly Property SummaryValue As Object
            Get
                Return _value
            End Get
        End Property

        Friend Sub SetValue(ByVal value As Object)
            _value = value
        End Sub

        ''' <summary>The summary value as the footer shows it (DisplayFormat applied).</summary>
        Public Function GetDisplayText(ByVal value As Object) As String
            If SummaryType = SummaryItemType.None OrElse value Is Nothing OrElse IsDBNull(value) Then Return ""
            If TypeOf value Is String Then Return CStr(value)
            Try
                If String.IsNullOrEmpty(DisplayFormat) Then Return If(SummaryType = SummaryItemType.Count, Convert.ToString(value), String.Format("{0:n2}", value))
                Return String.Format(DisplayFormat, value)
            Catch ex As FormatException
                Return Convert.ToString(value)
            End Try
        End Function

        Public ReadOnly Property SummaryText As String
            Get
                Return GetDisplayText(_value)
            End Get
        End Property
    End Class

    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem
        Public Sub New()
        End Sub
        Public Sub New(ByVal summaryType As SummaryItemType, ByVal fieldName As String, ByVal displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
        End Sub
        Public Sub New(ByVal summaryType As SummaryItemType, ByVal fieldName As String, ByVal displayFormat As String, ByVal tag As Object)
            MyBase.New(summaryType, fieldName, displayFormat, tag)
        End Sub
    End Class

    Public Class GridColumnSummaryItemCollection
        Inherits Collection(Of GridColumnSummaryItem)

        Private ReadOnly _column As DevExpress.XtraGrid.Columns.GridColumn

        Public Sub New(ByVal column As DevExpress.XtraGrid.Columns.GridColumn)
            _column = column
        End Sub

        Public Sub AddRange(ByVal items As GridSummaryItem())
            For Each i In items
                Dim ci = TryCast(i, GridColumnSummaryItem)
                If ci Is Nothing Then ci = New GridColumnSummaryItem(i.SummaryType, i.FieldName, i.DisplayFormat, i.Tag)
                Add(ci)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumnSummaryItem)
            MyBase.InsertItem(index, item)
            _column.Changed()
        End Sub
    End Class

End Namespace

' Stand-in for DevExpress XtraGrid.Views.Grid (not available here): plain WinForms replacement with the members this program uses.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Drawing
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Namespace DevExpress.XtraGrid.Views.Grid

    ''' <summary>
    ''' Only None and Bottom exist here; DevExpress also offers Top, which puts the new item row
    ''' above the data rows.
    ''' </summary>
    Public Enum NewItemRowPosition
        None = 0
        Bottom = 2
    End Enum

    Public Enum DrawFocusRectStyle
        CellFocus = 1
        RowFullFocus = 3
    End Enum

    ''' <summary>Base of option sets whose changes redraw the view.</summary>
    Public MustInherit Class ViewOptionsBase
        Friend Property View As GridView
        Protected Sub Changed()
            If View IsNot Nothing Then View.OnColumnsLayoutChanged()
        End Sub
    End Class

    Public Class GridOptionsView
        Inherits ViewOptionsBase
        Private _showAutoFilterRow As Boolean
        Private _showFooter As Boolean
        Private _showIndicator As Boolean = True
        Private _columnAutoWidth As Boolean = True
        Private _newItemRowPosition As NewItemRowPosition
        Private _rowAutoHeight As Boolean
        Private _headerAutoHeight As DefaultBoolean = DefaultBoolean.Default
        Private _evenRow As Boolean

        ''' <summary>
        ''' ShowGroupPanel is only stored and no group panel is ever drawn, unlike DevExpress, where
        ''' True shows the group-by box above the column headers.
        ''' </summary>
        Public Property ShowGroupPanel As Boolean = True
        ''' <summary>
        ''' ShowPreview is only stored, so no preview section appears under the rows, unlike
        ''' DevExpress, which draws one per row from PreviewFieldName.
        ''' </summary>
        Public Property ShowPreview As Boolean
        ''' <summary>
        ''' These two settings are only stored and do not redraw the view, so the DataGridView keeps
        ''' drawing its own grid lines; in DevExpress they hide or show the cell borders.
        ''' </summary>
        Public Property ShowVerticalLines As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowHorizontalLines As DefaultBoolean = DefaultBoolean.Default

        Public Property ShowAutoFilterRow As Boolean
            Get
                Return _showAutoFilterRow
            End Get
            Set(value As Boolean)
                _showAutoFilterRow = value
                Changed()
            End Set
        End Property

        Public Property ShowFooter As Boolean
            Get
                Return _showFooter
            End Get
            Set(value As Boolean)
                _showFooter = value
                Changed()
            End Set
        End Property

        Public Property ShowIndicator As Boolean
            Get
                Return _showIndicator
            End Get
            Set(value As Boolean)
                _showIndicator = value
                Changed()
            End Set
        End Property

        Public Property ColumnAutoWidth As Boolean
            Get
                Return _columnAutoWidth
            End Get
            Set(value As Boolean)
                _columnAutoWidth = value
                Changed()
            End Set
        End Property

        Public Property NewItemRowPosition As NewItemRowPosition
            Get
                Return _newItemRowPosition
            End Get
            Set(value As NewItemRowPosition)
                _newItemRowPosition = value
                Changed()
            End Set
        End Property

        Public Property RowAutoHeight As Boolean
            Get
                Return _rowAutoHeight
            End Get
            Set(value As Boolean)
                _rowAutoHeight = value
                Changed()
            End Set
        End Property

        Public Property ColumnHeaderAutoHeight As DefaultBoolean
            Get
                Return _headerAutoHeight
            End Get
            Set(value As DefaultBoolean)
                _headerAutoHeight = value
                Changed()
            End Set
        End Property

        ''' <summary>
        ''' When on, alternate rows are shaded with one fixed light color set in RebuildColumns, not
        ''' with the even-row appearance that DevExpress lets the code set.
        ''' </summary>
        Public Property EnableAppearanceEvenRow As Boolean
            Get
                Return _evenRow
            End Get
            Set(value As Boolean)
                _evenRow = value
                Changed()
            End Set
        End Property
    End Class

    Public Class GridOptionsBehavior
        Inherits ViewOptionsBase
        Private _editable As Boolean = True
        Private _readOnly As Boolean

        Public Property AutoPopulateColumns As Boolean = True

        Public Property Editable As Boolean
            Get
                Return _editable
            End Get
            Set(value As Boolean)
                _editable = value
                Changed()
            End Set
        End Property

        ''' <summary>
        ''' Here ReadOnly blocks editors from opening at all, just as Editable = False does (see
        ''' GridCellBeginEdit). In DevExpress, ReadOnly still opens editors, so text can be
        ''' selected, but it keeps values from being changed.
        ''' </summary>
        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value
                Changed()
            End Set
        End Property
    End Class

    Public Class GridOptionsSelection
        Inherits ViewOptionsBase
        Private _focusedRow As Boolean = True

        ''' <summary>
        ''' EnableAppearanceFocusedCell and EnableAppearanceHideSelection are only stored and change
        ''' no drawing, unlike in DevExpress, where they control how the focused cell and an
        ''' unfocused selection are painted.
        ''' </summary>
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property EnableAppearanceHideSelection As Boolean = True

        Public Property EnableAppearanceFocusedRow As Boolean
            Get
                Return _focusedRow
            End Get
            Set(value As Boolean)
                _focusedRow = value
                Changed()
            End Set
        End Property
    End Class

    Public Class OptionsColumnLayout
        Public Property AddNewColumns As Boolean = True
        Public Property RemoveOldColumns As Boolean = True
    End Class

    Public Class GridOptionsLayout
        Public ReadOnly Property Columns As New OptionsColumnLayout
    End Class

    Public Class GridOptionsDetail
        Public Property ShowDetailTabs As Boolean = True
        Public Property EnableMasterViewMode As Boolean = True
    End Class

    Public Class GridOptionsEditForm
        ''' <summary>
        ''' PopupEditFormWidth is only stored, because this stub never shows an edit form.
        ''' </summary>
        Public Property PopupEditFormWidth As Integer = 500
    End Class

    Public Class GridViewAppearances
        Public ReadOnly Property HeaderPanel As New AppearanceObject
        Public ReadOnly Property ViewCaption As New AppearanceObject
    End Class

    ''' <summary>A view of rows and columns drawn by a DataGridView (virtual mode): auto filter row, footer
    ''' summaries, row indicator, row and cell styles from the code, and in-place editing written to the data.</summary>
    Public Class GridView
        Inherits ColumnView

        Private ReadOnly _host As Panel
        Private ReadOnly _dgv As HostGrid
        Private ReadOnly _footer As Panel
        Private ReadOnly _bandPanel As Panel
        Private _layoutDirty As Boolean = True
        Private _dataDirty As Boolean = True
        Private _syncPosted As Boolean
        Private _syncing As Boolean
        Private _pushing As Boolean
        Private _offset As Integer
        Private _visible As New List(Of GridColumn)
        Private _editorHooked As Control

        Public Event RowStyle As RowStyleEventHandler
        Public Event RowCellStyle As RowCellStyleEventHandler
        Public Event CustomDrawRowIndicator As RowIndicatorCustomDrawEventHandler
        Public Event MasterRowGetRelationDisplayCaption As MasterRowGetRelationNameEventHandler

        Public Sub New()
            OptionsView = New GridOptionsView With {.View = Me}
            OptionsBehavior = New GridOptionsBehavior With {.View = Me}
            OptionsSelection = New GridOptionsSelection With {.View = Me}
            _host = New Panel With {.Dock = DockStyle.Fill}
            _dgv = New HostGrid With {.Dock = DockStyle.Fill, .VirtualMode = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
                .AllowUserToResizeRows = False, .MultiSelect = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect,
                .BackgroundColor = SystemColors.Window, .BorderStyle = Windows.Forms.BorderStyle.None, .EnableHeadersVisualStyles = False,
                .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing, .StandardTab = True,
                .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing}
            _dgv.ColumnHeadersDefaultCellStyle.BackColor = SystemColors.Control
            _dgv.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.True
            _footer = New Panel With {.Dock = DockStyle.Bottom, .Height = 22, .Visible = False, .BackColor = SystemColors.Control}
            _bandPanel = New Panel With {.Dock = DockStyle.Top, .Height = 22, .Visible = False, .BackColor = SystemColors.Control}
            _host.Controls.Add(_dgv)
            _host.Controls.Add(_footer)
            _host.Controls.Add(_bandPanel)
            _dgv.BringToFront()
            _dgv.View = Me
            AddHandler _dgv.HandleCreated, Sub(s, e) SyncNow()
            AddHandler _dgv.CellValueNeeded, AddressOf GridCellValueNeeded
            AddHandler _dgv.CellValuePushed, AddressOf GridCellValuePushed
            AddHandler _dgv.CellFormatting, AddressOf GridCellFormatting
            AddHandler _dgv.CellPainting, AddressOf GridCellPainting
            AddHandler _dgv.CurrentCellChanged, AddressOf GridCurrentCellChanged
            AddHandler _dgv.CellBeginEdit, AddressOf GridCellBeginEdit
            AddHandler _dgv.CellValidating, AddressOf GridCellValidating
            AddHandler _dgv.CellContentClick, AddressOf GridCellContentClick
            AddHandler _dgv.CurrentCellDirtyStateChanged, AddressOf GridDirtyStateChanged
            AddHandler _dgv.ColumnHeaderMouseClick, AddressOf GridHeaderClick
            AddHandler _dgv.ColumnWidthChanged, AddressOf GridColumnWidthChanged
            AddHandler _dgv.Scroll, Sub(s, e) RedrawBars()
            AddHandler _dgv.DataError, Sub(s, e) e.ThrowException = False
            AddHandler _dgv.EditingControlShowing, AddressOf GridEditingControlShowing
            AddHandler _dgv.KeyDown, Sub(s, e) If GridControl IsNot Nothing Then GridControl.RaiseKeyDownFrom(e)
            AddHandler _dgv.KeyUp, Sub(s, e) If GridControl IsNot Nothing Then GridControl.RaiseKeyUpFrom(e)
            AddHandler _dgv.Click, Sub(s, e)
                                       If GridControl IsNot Nothing Then GridControl.RaiseClickFrom(e)
                                   End Sub
            ' The grid control's DoubleClick comes first, then the view's (as DevExpress raises them).
            AddHandler _dgv.DoubleClick, Sub(s, e)
                                             If GridControl IsNot Nothing Then GridControl.RaiseDoubleClickFrom(e)
                                             RaiseDoubleClick(e)
                                         End Sub
            AddHandler _dgv.MouseDoubleClick, Sub(s, e) If GridControl IsNot Nothing Then GridControl.RaiseMouseDoubleClickFrom(ToGrid(e))
            AddHandler _dgv.MouseDown, Sub(s, e) If GridControl IsNot Nothing Then GridControl.RaiseMouseDownFrom(ToGrid(e))
            AddHandler _dgv.MouseUp, Sub(s, e) If GridControl IsNot Nothing Then GridControl.RaiseMouseUpFrom(ToGrid(e))
            AddHandler _dgv.MouseMove, Sub(s, e) If GridControl IsNot Nothing Then GridControl.ShowHintFrom(ToGrid(e).Location)
            AddHandler _dgv.Enter, Sub(s, e) If GridControl IsNot Nothing Then GridControl.SetFocusedView(Me)
            AddHandler _footer.Paint, AddressOf PaintFooter
            AddHandler _bandPanel.Paint, Sub(s, e) PaintBands(e.Graphics)
        End Sub

        Public ReadOnly Property OptionsView As GridOptionsView
        Public ReadOnly Property OptionsBehavior As GridOptionsBehavior
        Public ReadOnly Property OptionsSelection As GridOptionsSelection
        Public ReadOnly Property OptionsLayout As New GridOptionsLayout
        Public ReadOnly Property OptionsDetail As New GridOptionsDetail
        Public ReadOnly Property OptionsEditForm As New GridOptionsEditForm
        Public ReadOnly Property Appearance As New GridViewAppearances
        Public Property BorderStyle As BorderStyles
        ''' <summary>
        ''' FocusRectStyle is only stored; the DataGridView draws its own focus rectangle whatever
        ''' this holds, unlike DevExpress, where it picks a cell or a whole-row rectangle.
        ''' </summary>
        Public Property FocusRectStyle As DrawFocusRectStyle = DrawFocusRectStyle.CellFocus
        ''' <summary>
        ''' CustomizationFormBounds, LevelIndent, PreviewIndent, PreviewFieldName and
        ''' RowSeparatorHeight are only stored and affect neither layout nor drawing, unlike
        ''' DevExpress, where for example RowSeparatorHeight leaves a gap between rows.
        ''' </summary>
        Public Property CustomizationFormBounds As Rectangle
        Public Property LevelIndent As Integer = -1
        Public Property PreviewIndent As Integer = -1
        Public Property PreviewFieldName As String = ""
        Public Property RowSeparatorHeight As Integer

        Private _indicatorWidth As Integer = -1
        Private _rowHeight As Integer = -1
        Private _columnPanelRowHeight As Integer = -1

        Public Property IndicatorWidth As Integer
            Get
                Return _indicatorWidth
            End Get
            Set(value As Integer)
                _indicatorWidth = value
                OnColumnsLayoutChanged()
            End Set
        End Property

        Public Property RowHeight As Integer
            Get
                Return _rowHeight
            End Get
            Set(value As Integer)
                _rowHeight = value
                OnColumnsLayoutChanged()
            End Set
        End Property

        Public Property ColumnPanelRowHeight As Integer
            Get
                Return _columnPanelRowHeight
            End Get
            Set(value As Integer)
                _columnPanelRowHeight = value
                OnColumnsLayoutChanged()
            End Set
        End Property

        ''' <summary>The panel that draws this view (placed in the grid control).</summary>
        Friend ReadOnly Property HostControl As Control
            Get
                Return _host
            End Get
        End Property

        Protected Overrides ReadOnly Property AutoPopulate As Boolean
            Get
                Return OptionsBehavior.AutoPopulateColumns
            End Get
        End Property

        ''' <summary>The columns shown, in their order.</summary>
        Public Overridable Function GetVisibleColumns() As List(Of GridColumn)
            Return Columns.Where(Function(c) c.Visible).Select(Function(c, i) New With {c, i}).
                OrderBy(Function(x) x.c.VisibleIndex).ThenBy(Function(x) x.i).Select(Function(x) x.c).ToList
        End Function

        Public Overrides Sub Focus()
            _dgv.Focus()
        End Sub

        Public Overrides Sub EndInit()
            MyBase.EndInit()
            If Not IsInitializing Then RequestSync()
        End Sub

#Region "Relations (detail levels)"
        Friend Function GetRelationNames() As List(Of String)
            Dim names As New List(Of String)
            If Not OptionsDetail.EnableMasterViewMode OrElse IsDetailView Then Return names
            Dim dv = TryCast(DataSource, DataView)
            If dv IsNot Nothing AndAlso dv.Table IsNot Nothing Then
                For Each r As DataRelation In dv.Table.ChildRelations
                    names.Add(r.RelationName)
                Next
            End If
            For Each p As PropertyDescriptor In ItemProperties
                If IsRelationProperty(p) AndAlso Not names.Contains(p.Name) Then names.Add(p.Name)
            Next
            Return names
        End Function

        Public Function GetRelationName(ByVal rowHandle As Integer, ByVal relationIndex As Integer) As String
            ' rowHandle is ignored and every row gets the same relation list. In DevExpress, names
            ' can differ per row, since the MasterRowGetRelationName event lets a handler set them
            ' row by row.
            Dim names = GetRelationNames()
            If relationIndex < 0 OrElse relationIndex >= names.Count Then Return ""
            Return names(relationIndex)
        End Function

        Friend Function GetRelationDisplayCaption(ByVal rowHandle As Integer, ByVal relationIndex As Integer) As String
            Dim e As New MasterRowGetRelationNameEventArgs(rowHandle, relationIndex, GetRelationName(rowHandle, relationIndex))
            RaiseEvent MasterRowGetRelationDisplayCaption(Me, e)
            Return e.RelationName
        End Function

        ''' <summary>The detail rows of a row for a relation (child rows or a list field), Nothing when none.</summary>
        Friend Function GetDetailList(ByVal rowHandle As Integer, ByVal name As String) As IList
            Dim item = GetRow(rowHandle)
            If item Is Nothing Then Return Nothing
            Dim drv = TryCast(item, DataRowView)
            If drv IsNot Nothing AndAlso drv.Row.Table.ChildRelations.Contains(name) Then Return drv.CreateChildView(name)
            Dim p = ItemProperties.Find(name, False)
            If p Is Nothing Then Return Nothing
            Return TryCast(p.GetValue(item), IList)
        End Function
#End Region

#Region "Hit info"
        ''' <summary>What lies at a point of the grid control (client coordinates).</summary>
        Public Function CalcHitInfo(ByVal pt As Point) As GridHitInfo
            ' Only data cells, row headers and column headers are recognised. A point on the
            ' footer or the band panel, or on empty space, leaves every In flag False. DevExpress
            ' reports those areas too, for example InFooter, and exposes a HitTest value that
            ' GridHitInfo here lacks.
            Dim info As New GridHitInfo
            FillHitInfo(info, pt)
            Return info
        End Function

        Protected Sub FillHitInfo(ByVal info As GridHitInfo, ByVal pt As Point)
            info.HitPoint = pt
            info.View = Me
            If GridControl Is Nothing OrElse Not _dgv.IsHandleCreated OrElse Not GridControl.IsHandleCreated Then Return
            SyncNow()
            Dim p = _dgv.PointToClient(GridControl.PointToScreen(pt))
            Dim ht = _dgv.HitTest(p.X, p.Y)
            If ht.ColumnIndex >= 0 AndAlso ht.ColumnIndex < _dgv.Columns.Count Then info.Column = TryCast(_dgv.Columns(ht.ColumnIndex).Tag, GridColumn)
            Select Case ht.Type
                Case DataGridViewHitTestType.Cell, DataGridViewHitTestType.RowHeader
                    Dim h = RowIndexToHandle(ht.RowIndex)
                    info.RowHandle = h
                    If h >= 0 Then
                        info.InRow = True
                        info.InRowCell = ht.Type = DataGridViewHitTestType.Cell
                    End If
                Case DataGridViewHitTestType.ColumnHeader
                    info.InColumnPanel = True
                    info.InColumn = True
            End Select
        End Sub
#End Region

#Region "Sync with the DataGridView"
        Friend Overrides Sub OnColumnsLayoutChanged()
            _layoutDirty = True
            RequestSync()
        End Sub

        Protected Overrides Sub OnDataChanged()
            _dataDirty = True
            RequestSync()
            If GridControl IsNot Nothing AndAlso GridControl.MainView Is Me Then GridControl.UpdateDetails()
        End Sub

        Protected Overrides Sub OnRowsInvalidated()
            If _dgv.IsHandleCreated Then _dgv.Invalidate()
            RedrawBars()
        End Sub

        Protected Overrides Sub OnFocusChanged()
            If Not _syncing AndAlso Not _layoutDirty AndAlso Not _dataDirty Then SyncCurrentCell()
        End Sub

        Protected Overrides Sub OnFocusedRowChangedInternal()
            If GridControl IsNot Nothing AndAlso GridControl.MainView Is Me Then GridControl.UpdateDetails()
        End Sub

        Private Sub RequestSync()
            If IsInitializing OrElse IsUpdateLocked OrElse _pushing Then Return
            If Not _dgv.IsHandleCreated OrElse _syncPosted Then Return
            _syncPosted = True
            _dgv.BeginInvoke(New MethodInvoker(AddressOf SyncNow))
        End Sub

        Private Sub SyncNow()
            _syncPosted = False
            If IsInitializing OrElse _pushing OrElse Not _dgv.IsHandleCreated Then Return
            If Not _layoutDirty AndAlso Not _dataDirty Then Return
            _syncing = True
            Try
                If _layoutDirty Then
                    _layoutDirty = False
                    _dataDirty = True
                    RebuildColumns()
                End If
                If _dataDirty Then
                    _dataDirty = False
                    SetRowCount()
                End If
            Finally
                _syncing = False
            End Try
            SyncCurrentCell()
            _dgv.Invalidate()
            RedrawBars()
        End Sub

        Private ReadOnly Property AllowNewRows As Boolean
            Get
                Dim bl = TryCast(DataSource, IBindingList)
                Return OptionsView.NewItemRowPosition <> NewItemRowPosition.None AndAlso OptionsBehavior.Editable AndAlso
                    Not OptionsBehavior.ReadOnly AndAlso bl IsNot Nothing AndAlso bl.AllowNew
            End Get
        End Property

        Private Sub SetRowCount()
            If _dgv.Columns.Count = 0 Then
                If _dgv.RowCount > 0 Then _dgv.RowCount = 0
                Return
            End If
            _dgv.AllowUserToAddRows = AllowNewRows
            Dim want = _offset + RowCount + If(_dgv.AllowUserToAddRows, 1, 0)
            If _dgv.RowCount <> want Then
                If _dgv.IsCurrentCellInEditMode Then _dgv.CancelEdit()
                If _dgv.AllowUserToAddRows AndAlso want < 1 Then want = 1
                _dgv.RowCount = want
            End If
            If _offset > 0 AndAlso _dgv.RowCount > 0 Then
                Dim r = _dgv.Rows(0)
                r.Frozen = True
                r.DefaultCellStyle.BackColor = Color.FromArgb(255, 255, 240)
                r.DefaultCellStyle.SelectionBackColor = Color.FromArgb(235, 240, 250)
                r.DefaultCellStyle.SelectionForeColor = Color.Black
                For i = 0 To _dgv.Columns.Count - 1
                    If TypeOf _dgv.Columns(i) IsNot DataGridViewTextBoxColumn AndAlso TypeOf r.Cells(i) IsNot DataGridViewTextBoxCell Then r.Cells(i) = New DataGridViewTextBoxCell
                Next
            End If
        End Sub

        Private Function RowIndexToHandle(ByVal rowIndex As Integer) As Integer
            If rowIndex < 0 Then Return GridControl.InvalidRowHandle
            If rowIndex < _offset Then Return GridControl.AutoFilterRowHandle
            Dim h = rowIndex - _offset
            If h >= RowCount Then Return GridControl.NewItemRowHandle
            Return h
        End Function

        Private Sub SyncCurrentCell()
            If Not _dgv.IsHandleCreated OrElse _dgv.Columns.Count = 0 Then Return
            Dim h = FocusedRowHandle
            Dim rowIndex = If(h >= 0, h + _offset, If(h = GridControl.AutoFilterRowHandle AndAlso _offset > 0, 0, -1))
            _syncing = True
            Try
                If rowIndex < 0 OrElse rowIndex >= _dgv.RowCount Then
                    If _dgv.CurrentCell IsNot Nothing AndAlso RowIndexToHandle(_dgv.CurrentCell.RowIndex) >= 0 Then _dgv.CurrentCell = Nothing
                    Return
                End If
                Dim colIndex = If(_dgv.CurrentCell IsNot Nothing, _dgv.CurrentCell.ColumnIndex, -1)
                If FocusedColumn IsNot Nothing Then
                    Dim i = _visible.IndexOf(FocusedColumn)
                    If i >= 0 Then colIndex = i
                End If
                If colIndex < 0 Then colIndex = 0
                If _dgv.CurrentCell Is Nothing OrElse _dgv.CurrentCell.RowIndex <> rowIndex OrElse _dgv.CurrentCell.ColumnIndex <> colIndex Then
                    _dgv.CurrentCell = _dgv(colIndex, rowIndex)
                End If
            Catch ex As InvalidOperationException
            Finally
                _syncing = False
            End Try
        End Sub

        Private Sub RebuildColumns()
            If _dgv.IsCurrentCellInEditMode Then _dgv.CancelEdit()
            _dgv.RowCount = 0
            _dgv.Columns.Clear()
            _visible = GetVisibleColumns()
            _offset = If(OptionsView.ShowAutoFilterRow, 1, 0)
            Dim editable = OptionsBehavior.Editable AndAlso Not OptionsBehavior.ReadOnly
            _dgv.ReadOnly = False
            _dgv.SelectionMode = If(editable, DataGridViewSelectionMode.CellSelect, DataGridViewSelectionMode.FullRowSelect)
            _dgv.RowHeadersVisible = OptionsView.ShowIndicator
            If IndicatorWidth > 0 Then _dgv.RowHeadersWidth = Math.Max(4, IndicatorWidth)
            If RowHeight > 0 Then _dgv.RowTemplate.Height = RowHeight
            _dgv.AutoSizeRowsMode = If(OptionsView.RowAutoHeight, DataGridViewAutoSizeRowsMode.DisplayedCells, DataGridViewAutoSizeRowsMode.None)
            _dgv.DefaultCellStyle.WrapMode = If(OptionsView.RowAutoHeight, DataGridViewTriState.True, DataGridViewTriState.False)
            If OptionsView.ColumnHeaderAutoHeight = DefaultBoolean.True Then
                _dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
            Else
                _dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
                _dgv.ColumnHeadersHeight = If(ColumnPanelRowHeight > 0, Math.Max(4, ColumnPanelRowHeight), 24)
            End If
            _dgv.AlternatingRowsDefaultCellStyle.BackColor = If(OptionsView.EnableAppearanceEvenRow, Color.FromArgb(245, 245, 250), Color.Empty)
            Dim hp = Appearance.HeaderPanel
            With _dgv.ColumnHeadersDefaultCellStyle
                If hp.Options.UseFont AndAlso hp.Font IsNot Nothing Then .Font = hp.Font
                If hp.Options.UseForeColor AndAlso Not hp.ForeColor.IsEmpty Then .ForeColor = hp.ForeColor
                If hp.Options.UseBackColor AndAlso Not hp.BackColor.IsEmpty Then .BackColor = hp.BackColor
                .Alignment = ToAlignment(If(hp.Options.UseTextOptions, hp.TextOptions.HAlignment, HorzAlignment.Default), DataGridViewContentAlignment.MiddleLeft)
            End With
            _dgv.AutoSizeColumnsMode = If(OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            For Each col In _visible
                Dim dc As DataGridViewColumn
                Dim repo = col.ColumnEdit
                Dim colEditable = editable AndAlso col.OptionsColumn.AllowEdit AndAlso Not col.OptionsColumn.ReadOnly AndAlso (repo Is Nothing OrElse Not repo.ReadOnly)
                If TypeOf repo Is RepositoryItemCheckEdit Then
                    dc = New DataGridViewCheckBoxColumn With {.ThreeState = False}
                ElseIf TypeOf repo Is RepositoryItemButtonEdit AndAlso CType(repo, RepositoryItemButtonEdit).TextEditStyle = TextEditStyles.HideTextEditor Then
                    dc = New DataGridViewButtonColumn
                    colEditable = False
                ElseIf colEditable AndAlso TypeOf repo Is RepositoryItemLookUpEditBase Then
                    Dim lk = CType(repo, RepositoryItemLookUpEditBase)
                    Dim cc As New DataGridViewComboBoxColumn With {.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing, .FlatStyle = FlatStyle.Flat}
                    Try
                        cc.DataSource = lk.GetRows()
                        cc.ValueMember = lk.ValueMember
                        cc.DisplayMember = If(String.IsNullOrEmpty(lk.DisplayMember), lk.ValueMember, lk.DisplayMember)
                    Catch ex As Exception
                    End Try
                    dc = cc
                ElseIf colEditable AndAlso TypeOf repo Is RepositoryItemComboBox AndAlso TypeOf repo IsNot RepositoryItemFontEdit Then
                    Dim cc As New DataGridViewComboBoxColumn With {.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing, .FlatStyle = FlatStyle.Flat}
                    For Each it In CType(repo, RepositoryItemComboBox).Items
                        cc.Items.Add(Convert.ToString(it))
                    Next
                    dc = cc
                Else
                    dc = New DataGridViewTextBoxColumn
                End If
                dc.Tag = col
                dc.Name = If(String.IsNullOrEmpty(col.Name), col.FieldName, col.Name)
                dc.HeaderText = col.GetCaption()
                dc.SortMode = DataGridViewColumnSortMode.Programmatic
                dc.MinimumWidth = Math.Max(2, Math.Min(col.MinWidth, col.Width))
                dc.Width = col.Width
                dc.FillWeight = Math.Max(1, col.Width)
                dc.ReadOnly = Not colEditable
                dc.ToolTipText = col.ToolTip
                dc.Resizable = If(col.OptionsColumn.AllowSize, DataGridViewTriState.True, DataGridViewTriState.False)
                Dim ac = col.AppearanceCell
                Dim def = If(IsNumericColumn(col), DataGridViewContentAlignment.MiddleRight, If(TypeOf repo Is RepositoryItemCheckEdit, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleLeft))
                dc.DefaultCellStyle.Alignment = ToAlignment(If(ac.Options.UseTextOptions, ac.TextOptions.HAlignment, HorzAlignment.Default), def)
                If ac.Options.UseBackColor AndAlso Not ac.BackColor.IsEmpty Then dc.DefaultCellStyle.BackColor = ac.BackColor
                If ac.Options.UseForeColor AndAlso Not ac.ForeColor.IsEmpty Then dc.DefaultCellStyle.ForeColor = ac.ForeColor
                If ac.Options.UseFont AndAlso ac.Font IsNot Nothing Then dc.DefaultCellStyle.Font = ac.Font
                Dim ah = col.AppearanceHeader
                If ah.Options.UseBackColor AndAlso Not ah.BackColor.IsEmpty Then dc.HeaderCell.Style.BackColor = ah.BackColor
                If ah.Options.UseForeColor AndAlso Not ah.ForeColor.IsEmpty Then dc.HeaderCell.Style.ForeColor = ah.ForeColor
                If ah.Options.UseFont AndAlso ah.Font IsNot Nothing Then dc.HeaderCell.Style.Font = ah.Font
                If ah.Options.UseTextOptions AndAlso ah.TextOptions.HAlignment <> HorzAlignment.Default Then dc.HeaderCell.Style.Alignment = ToAlignment(ah.TextOptions.HAlignment, DataGridViewContentAlignment.MiddleLeft)
                _dgv.Columns.Add(dc)
                dc.HeaderCell.SortGlyphDirection = If(col.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending, SortOrder.Ascending, If(col.SortOrder = DevExpress.Data.ColumnSortOrder.Descending, SortOrder.Descending, SortOrder.None))
            Next
            For i = 0 To _visible.Count - 1
                If _visible(i).Fixed = FixedStyle.Left Then _dgv.Columns(i).Frozen = True
            Next
            _footer.Visible = OptionsView.ShowFooter
            _bandPanel.Visible = HasBands
        End Sub

        Private Function IsNumericColumn(ByVal col As GridColumn) As Boolean
            If TypeOf col.ColumnEdit Is RepositoryItemLookUpEditBase OrElse TypeOf col.ColumnEdit Is RepositoryItemCheckEdit Then Return False
            If col.DisplayFormat.FormatType = FormatType.Numeric Then Return True
            Dim p = ItemProperties.Find(col.FieldName, True)
            If p Is Nothing Then Return False
            Dim t = If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType)
            Return t Is GetType(Decimal) OrElse t Is GetType(Double) OrElse t Is GetType(Single) OrElse t Is GetType(Integer) OrElse t Is GetType(Long) OrElse t Is GetType(Short)
        End Function

        Friend Shared Function ToAlignment(ByVal h As HorzAlignment, ByVal def As DataGridViewContentAlignment) As DataGridViewContentAlignment
            Select Case h
                Case HorzAlignment.Near : Return DataGridViewContentAlignment.MiddleLeft
                Case HorzAlignment.Center : Return DataGridViewContentAlignment.MiddleCenter
                Case HorzAlignment.Far : Return DataGridViewContentAlignment.MiddleRight
            End Select
            Return def
        End Function

        Private Function ToGrid(ByVal e As MouseEventArgs) As MouseEventArgs
            If GridControl Is Nothing OrElse Not GridControl.IsHandleCreated Then Return e
            Dim p = GridControl.PointToClient(_dgv.PointToScreen(e.Location))
            Return New MouseEventArgs(e.Button, e.Clicks, p.X, p.Y, e.Delta)
        End Function
#End Region

#Region "DataGridView events"
        Private Function ColumnAt(ByVal index As Integer) As GridColumn
            If index < 0 OrElse index >= _visible.Count Then Return Nothing
            Return _visible(index)
        End Function

        Private Sub GridCellValueNeeded(ByVal sender As Object, ByVal e As DataGridViewCellValueEventArgs)
            Dim col = ColumnAt(e.ColumnIndex)
            If col Is Nothing Then Return
            If e.RowIndex < _offset Then
                e.Value = col.FilterText
                Return
            End If
            Dim h = e.RowIndex - _offset
            If h >= RowCount Then Return
            Dim value = GetRowCellValue(h, col)
            Dim dc = _dgv.Columns(e.ColumnIndex)
            If TypeOf dc Is DataGridViewCheckBoxColumn Then
                e.Value = CType(col.ColumnEdit, RepositoryItemCheckEdit).IsChecked(value)
            ElseIf TypeOf dc Is DataGridViewButtonColumn Then
                Dim be = CType(col.ColumnEdit, RepositoryItemButtonEdit)
                e.Value = If(be.Buttons.Count > 0 AndAlso Not String.IsNullOrEmpty(be.Buttons(0).Caption), be.Buttons(0).Caption, "...")
            ElseIf TypeOf dc Is DataGridViewComboBoxColumn AndAlso TypeOf col.ColumnEdit Is RepositoryItemLookUpEditBase Then
                e.Value = If(value Is Nothing, DBNull.Value, value)
            Else
                e.Value = GetDisplayText(h, col, value)
            End If
        End Sub

        Private Sub GridCellValuePushed(ByVal sender As Object, ByVal e As DataGridViewCellValueEventArgs)
            Dim col = ColumnAt(e.ColumnIndex)
            If col Is Nothing Then Return
            If e.RowIndex < _offset Then
                Dim text = Convert.ToString(e.Value)
                _dgv.BeginInvoke(New MethodInvoker(Sub() SetColumnFilterText(col, text)))
                Return
            End If
            Dim h = e.RowIndex - _offset
            Dim value = ParseEditValue(col, e.Value)
            _pushing = True
            Try
                If h >= RowCount Then
                    Dim bl = TryCast(DataSource, IBindingList)
                    If bl Is Nothing OrElse Not bl.AllowNew Then Return
                    SuppressListChanged += 1
                    Try
                        Dim item = bl.AddNew()
                        Dim drv = TryCast(item, DataRowView)
                        If drv IsNot Nothing Then drv.EndEdit()
                        Dim ce = TryCast(item, IEditableObject)
                        If drv Is Nothing AndAlso ce IsNot Nothing Then ce.EndEdit()
                    Finally
                        SuppressListChanged -= 1
                    End Try
                    RefreshData()
                    h = RowCount - 1
                    SetFocusedFromGrid(h)
                End If
                SetRowCellValue(h, col, value)
            Finally
                _pushing = False
            End Try
            _dataDirty = True
            RequestSync()
        End Sub

        Private Function ParseEditValue(ByVal col As GridColumn, ByVal value As Object) As Object
            If TypeOf value Is String Then
                Dim lk = TryCast(col.ColumnEdit, RepositoryItemLookUpEditBase)
                If lk IsNot Nothing Then
                    If String.IsNullOrWhiteSpace(CStr(value)) Then Return Nothing
                    Dim key = lk.GetKeyValueByDisplayText(CStr(value))
                    Return If(key, value)
                End If
            End If
            Return value
        End Function

        Private Sub GridDirtyStateChanged(ByVal sender As Object, ByVal e As EventArgs)
            ' Check boxes are written as soon as they are clicked.
            If _dgv.IsCurrentCellDirty AndAlso TypeOf _dgv.CurrentCell Is DataGridViewCheckBoxCell Then _dgv.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End Sub

        Private Sub GridCellBeginEdit(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs)
            If e.RowIndex < _offset Then Return
            Dim col = ColumnAt(e.ColumnIndex)
            If Not OptionsBehavior.Editable OrElse OptionsBehavior.ReadOnly OrElse col Is Nothing Then
                e.Cancel = True
                Return
            End If
            SetFocusedColumnFromGrid(col)
            If Not RaiseShowingEditor() Then e.Cancel = True
        End Sub

        Private Sub GridCellValidating(ByVal sender As Object, ByVal e As DataGridViewCellValidatingEventArgs)
            If e.RowIndex < _offset OrElse Not _dgv.IsCurrentCellInEditMode OrElse Not _dgv.IsCurrentCellDirty Then Return
            Dim col = ColumnAt(e.ColumnIndex)
            If col Is Nothing Then Return
            Dim value = e.FormattedValue
            If TypeOf _dgv.Columns(e.ColumnIndex) Is DataGridViewComboBoxColumn AndAlso TypeOf col.ColumnEdit Is RepositoryItemLookUpEditBase Then
                value = ParseEditValue(col, value)
            End If
            Dim args As New BaseContainerValidateEditorEventArgs(value)
            If Not RaiseValidatingEditor(args) Then
                e.Cancel = True
                MessageBox.Show(_dgv.FindForm(), If(String.IsNullOrEmpty(args.ErrorText), "Geçersiz değer.", args.ErrorText), "Hata", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End Sub

        Private Sub GridCellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
            If e.RowIndex < _offset OrElse e.RowIndex - _offset >= RowCount Then Return
            If Not TypeOf _dgv.Columns(e.ColumnIndex) Is DataGridViewButtonColumn Then Return
            Dim be = TryCast(ColumnAt(e.ColumnIndex).ColumnEdit, RepositoryItemButtonEdit)
            If be Is Nothing Then Return
            SetFocusedFromGrid(e.RowIndex - _offset)
            be.RaiseButtonClick(Me, New ButtonPressedEventArgs(If(be.Buttons.Count > 0, be.Buttons(0), Nothing)))
        End Sub

        Private Sub GridCurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs)
            If _syncing OrElse _dgv.CurrentCell Is Nothing Then Return
            If Not _dgv.ContainsFocus Then
                ' The grid moved its current cell by itself (shown, rows added): the view's focus stays.
                If RowIndexToHandle(_dgv.CurrentCell.RowIndex) <> FocusedRowHandle Then _dgv.BeginInvoke(New MethodInvoker(AddressOf SyncCurrentCell))
                Return
            End If
            SetFocusedColumnFromGrid(ColumnAt(_dgv.CurrentCell.ColumnIndex))
            SetFocusedFromGrid(RowIndexToHandle(_dgv.CurrentCell.RowIndex))
        End Sub

        Private Sub GridEditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs)
            If _editorHooked IsNot Nothing Then RemoveHandler _editorHooked.KeyDown, AddressOf EditorKeyDownHandler
            _editorHooked = e.Control
            If e.Control Is Nothing Then Return
            AddHandler e.Control.KeyDown, AddressOf EditorKeyDownHandler
        End Sub

        Private Sub EditorKeyDownHandler(ByVal sender As Object, ByVal e As KeyEventArgs)
            If GridControl IsNot Nothing Then GridControl.RaiseEditorKeyDown(e)
        End Sub

        Private Sub GridHeaderClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
            If e.Button <> MouseButtons.Left Then Return
            Dim col = ColumnAt(e.ColumnIndex)
            ' Every left click sorts by this one column and clears all the others. Shift and Ctrl
            ' are not looked at, whereas in DevExpress a Shift+click adds the column to the
            ' existing sort and a Ctrl+click clears its sorting.
            If col Is Nothing OrElse col.OptionsColumn.AllowSort = DefaultBoolean.False Then Return
            Dim item = GetFocusedRow()
            Dim order = If(col.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Data.ColumnSortOrder.Descending, DevExpress.Data.ColumnSortOrder.Ascending)
            BeginUpdate()
            For Each c In Columns
                If c IsNot col Then c.SortOrder = DevExpress.Data.ColumnSortOrder.None
            Next
            col.SortOrder = order
            EndUpdate()
            If item IsNot Nothing Then
                For h = 0 To RowCount - 1
                    If GetRow(h) Is item Then
                        FocusedRowHandle = h
                        Exit For
                    End If
                Next
            End If
        End Sub

        Private Sub GridColumnWidthChanged(ByVal sender As Object, ByVal e As DataGridViewColumnEventArgs)
            If Not _syncing AndAlso Not OptionsView.ColumnAutoWidth Then
                Dim col = TryCast(e.Column.Tag, GridColumn)
                If col IsNot Nothing Then col.SetWidthFromGrid(e.Column.Width)
            End If
            RedrawBars()
        End Sub

        Friend Function HandleEnterKey() As Boolean
            If GridControl Is Nothing OrElse _dgv.IsCurrentCellInEditMode Then Return False
            Dim e As New KeyEventArgs(Keys.Enter)
            GridControl.RaiseKeyDownFrom(e)
            Return e.Handled
        End Function
#End Region

#Region "Styles and drawing"
        Private Sub GridCellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < _offset Then Return
            Dim h = e.RowIndex - _offset
            If h >= RowCount Then Return
            Dim col = ColumnAt(e.ColumnIndex)
            ' An editable lookup column shows the lookup's display text, as a read-only one does.
            If TypeOf _dgv.Columns(e.ColumnIndex) Is DataGridViewComboBoxColumn AndAlso TypeOf col.ColumnEdit Is RepositoryItemLookUpEditBase Then
                e.Value = GetDisplayText(h, col, GetRowCellValue(h, col))
                e.FormattingApplied = True
            End If
            Dim rs As New RowStyleEventArgs(h, New AppearanceObject)
            RaiseEvent RowStyle(Me, rs)
            ApplyAppearance(rs.Appearance, e.CellStyle, rs.HighPriority)
            If col IsNot Nothing Then
                Dim cs As New RowCellStyleEventArgs(h, col, New AppearanceObject)
                RaiseEvent RowCellStyle(Me, cs)
                ApplyAppearance(cs.Appearance, e.CellStyle, False)
            End If
            If Not OptionsSelection.EnableAppearanceFocusedRow Then
                e.CellStyle.SelectionBackColor = If(e.CellStyle.BackColor.IsEmpty, _dgv.DefaultCellStyle.BackColor, e.CellStyle.BackColor)
                e.CellStyle.SelectionForeColor = If(e.CellStyle.ForeColor.IsEmpty, _dgv.DefaultCellStyle.ForeColor, e.CellStyle.ForeColor)
            End If
        End Sub

        Private Shared Sub ApplyAppearance(ByVal a As AppearanceObject, ByVal style As DataGridViewCellStyle, ByVal highPriority As Boolean)
            If a.Options.UseBackColor AndAlso Not a.BackColor.IsEmpty Then
                style.BackColor = a.BackColor
                If highPriority Then style.SelectionBackColor = ControlPaint.Dark(a.BackColor, 0.15F)
            End If
            If a.Options.UseForeColor AndAlso Not a.ForeColor.IsEmpty Then
                style.ForeColor = a.ForeColor
                If highPriority Then style.SelectionForeColor = a.ForeColor
            End If
            If a.Options.UseFont AndAlso a.Font IsNot Nothing Then style.Font = a.Font
            If a.Options.UseTextOptions AndAlso a.TextOptions.HAlignment <> HorzAlignment.Default Then style.Alignment = ToAlignment(a.TextOptions.HAlignment, style.Alignment)
        End Sub

        Private Sub GridCellPainting(ByVal sender As Object, ByVal e As DataGridViewCellPaintingEventArgs)
            ' CustomDrawRowIndicator is raised only for data rows (handle 0 and up). DevExpress
            ' also raises it for the header corner, the auto filter row and the new item row,
            ' which is why handlers there check IsRowIndicator and RowHandle; here IsRowIndicator
            ' is always True.
            If e.ColumnIndex <> -1 OrElse e.RowIndex < _offset Then Return
            Dim h = e.RowIndex - _offset
            If h >= RowCount Then Return
            Dim args As New RowIndicatorCustomDrawEventArgs(h, e.Graphics, e.CellBounds, New AppearanceObject, New IndicatorObjectInfoArgs With {.IsRowIndicator = True, .DisplayText = ""})
            RaiseEvent CustomDrawRowIndicator(Me, args)
            If args.Handled Then
                e.Handled = True
                Return
            End If
            ' No text is drawn unless a handler sets Info.DisplayText, because it starts empty and
            ' no focus glyph is drawn in its place.
            If String.IsNullOrEmpty(args.Info.DisplayText) Then Return
            e.Paint(e.ClipBounds, DataGridViewPaintParts.Background Or DataGridViewPaintParts.Border)
            Dim flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis
            Select Case args.Appearance.TextOptions.HAlignment
                Case HorzAlignment.Near : flags = flags Or TextFormatFlags.Left
                Case HorzAlignment.Far : flags = flags Or TextFormatFlags.Right
                Case Else : flags = flags Or TextFormatFlags.HorizontalCenter
            End Select
            Dim r = e.CellBounds
            r.Inflate(-3, 0)
            TextRenderer.DrawText(e.Graphics, args.Info.DisplayText, If(e.CellStyle.Font, _dgv.Font), r, If(e.CellStyle.ForeColor.IsEmpty, SystemColors.ControlText, e.CellStyle.ForeColor), flags)
            e.Handled = True
        End Sub

        Private Sub RedrawBars()
            If _footer.Visible Then _footer.Invalidate()
            If _bandPanel.Visible Then _bandPanel.Invalidate()
        End Sub

        Private Sub PaintFooter(ByVal sender As Object, ByVal e As PaintEventArgs)
            Dim g = e.Graphics
            g.DrawLine(SystemPens.ControlDark, 0, 0, _footer.Width, 0)
            For i = 0 To Math.Min(_visible.Count, _dgv.Columns.Count) - 1
                Dim col = _visible(i)
                If col.Summary.Count = 0 Then Continue For
                Dim r = _dgv.GetColumnDisplayRectangle(i, False)
                If r.Width <= 0 Then Continue For
                Dim text = String.Join(" ", col.Summary.Select(Function(s) s.SummaryText).Where(Function(s) s <> ""))
                Dim cell As New Rectangle(r.X + 2, 2, r.Width - 4, _footer.Height - 4)
                TextRenderer.DrawText(g, text, _dgv.Font, cell, SystemColors.ControlText, TextFormatFlags.Right Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.SingleLine)
            Next
        End Sub

        Protected Overridable ReadOnly Property HasBands As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>Screen span (in the grid's x) of the shown columns of a set; empty when none is shown.</summary>
        Friend Function ColumnsSpan(ByVal cols As IEnumerable(Of GridColumn)) As Rectangle
            Dim span = Rectangle.Empty
            For Each c In cols
                Dim i = _visible.IndexOf(c)
                If i < 0 OrElse i >= _dgv.Columns.Count Then Continue For
                Dim r = _dgv.GetColumnDisplayRectangle(i, False)
                If r.Width <= 0 Then Continue For
                span = If(span.IsEmpty, r, Rectangle.Union(span, r))
            Next
            Return span
        End Function

        Protected Overridable Sub PaintBands(ByVal g As Graphics)
        End Sub

        Friend ReadOnly Property BandPanelHeight As Integer
            Get
                Return _bandPanel.Height
            End Get
        End Property

        Friend ReadOnly Property DrawFont As Font
            Get
                Return _dgv.Font
            End Get
        End Property
#End Region

#Region "Editing"
        Public Overrides Function PostEditor() As Boolean
            If Not _dgv.IsHandleCreated OrElse Not _dgv.IsCurrentCellInEditMode Then Return True
            Return _dgv.EndEdit()
        End Function

        Public Overrides Sub HideEditor()
            If _dgv.IsCurrentCellInEditMode Then _dgv.CancelEdit()
        End Sub

#End Region

#Region "Print, export and layout"

        Public Sub ExportToXlsx(ByVal filePath As String)
            GridExport.ToXlsx(Me, filePath)
        End Sub

        Public Sub ExportToXls(ByVal filePath As String)
            GridExport.ToXls(Me, filePath)
        End Sub

        Public Sub ExportToCsv(ByVal filePath As String)
            GridExport.ToCsv(Me, filePath)
        End Sub

        Public Sub ExportToText(ByVal filePath As String)
            GridExport.ToText(Me, filePath)
        End Sub

        Public Sub ExportToHtml(ByVal filePath As String)
            GridExport.ToHtml(Me, filePath)
        End Sub

        Public Sub ExportToPdf(ByVal filePath As String)
            GridExport.ToPdf(Me, filePath)
        End Sub
#End Region

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso Not _host.IsDisposed AndAlso _host.Parent Is Nothing Then _host.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>The DataGridView of a view: Enter goes to the grid's KeyDown first.</summary>
        Friend Class HostGrid
            Inherits DataGridView
            Friend Property View As GridView

            Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
                If keyData = Keys.Enter AndAlso View IsNot Nothing AndAlso View.HandleEnterKey() Then Return True
                Return MyBase.ProcessDialogKey(keyData)
            End Function

        End Class
    End Class

#Region "Event arguments"
    Public Class RowStyleEventArgs
        Inherits EventArgs
        Public Sub New(ByVal rowHandle As Integer, ByVal appearance As AppearanceObject)
            Me.RowHandle = rowHandle
            Me.Appearance = appearance
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Appearance As AppearanceObject
        Public Property HighPriority As Boolean
    End Class

    Public Delegate Sub RowStyleEventHandler(ByVal sender As Object, ByVal e As RowStyleEventArgs)

    Public Class RowCellStyleEventArgs
        Inherits EventArgs
        Public Sub New(ByVal rowHandle As Integer, ByVal column As GridColumn, ByVal appearance As AppearanceObject)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Appearance = appearance
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Appearance As AppearanceObject
    End Class

    Public Delegate Sub RowCellStyleEventHandler(ByVal sender As Object, ByVal e As RowCellStyleEventArgs)

    Public Class RowIndicatorCustomDrawEventArgs
        Inherits EventArgs
        Public Sub New(ByVal rowHandle As Integer, ByVal graphics As Graphics, ByVal bounds As Rectangle, ByVal appearance As AppearanceObject, ByVal info As IndicatorObjectInfoArgs)
            Me.RowHandle = rowHandle
            Me.Graphics = graphics
            Me.Bounds = bounds
            Me.Appearance = appearance
            Me.Info = info
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Graphics As Graphics
        Public ReadOnly Property Bounds As Rectangle
        Public ReadOnly Property Appearance As AppearanceObject
        Public ReadOnly Property Info As IndicatorObjectInfoArgs
        Public Property Handled As Boolean
    End Class

    Public Delegate Sub RowIndicatorCustomDrawEventHandler(ByVal sender As Object, ByVal e As RowIndicatorCustomDrawEventArgs)

    Public Class MasterRowGetRelationNameEventArgs
        Inherits EventArgs
        Public Sub New(ByVal rowHandle As Integer, ByVal relationIndex As Integer, ByVal relationName As String)
            Me.RowHandle = rowHandle
            Me.RelationIndex = relationIndex
            Me.RelationName = relationName
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property RelationIndex As Integer
        Public Property RelationName As String
    End Class

    Public Delegate Sub MasterRowGetRelationNameEventHandler(ByVal sender As Object, ByVal e As MasterRowGetRelationNameEventArgs)
#End Region

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo

    ''' <summary>What lies at a point of a grid view.</summary>
    Public Class GridHitInfo
        ''' <summary>
        ''' This hit info carries only the point, view, row handle, column and four flags, a subset
        ''' of what DevExpress GridHitInfo reports.
        ''' </summary>
        Public Property HitPoint As Point
        Public Property View As DevExpress.XtraGrid.Views.Base.BaseView
        Public Property RowHandle As Integer = DevExpress.XtraGrid.GridControl.InvalidRowHandle
        Public Property Column As GridColumn
        Public Property InRow As Boolean
        Public Property InRowCell As Boolean
        Public Property InColumn As Boolean
        Public Property InColumnPanel As Boolean
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Drawing

    ''' <summary>What the row indicator of a row shows.</summary>
    Public Class IndicatorObjectInfoArgs
        Public Property IsRowIndicator As Boolean
        Public Property DisplayText As String = ""
    End Class

End Namespace

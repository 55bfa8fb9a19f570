' Stand-in for DevExpress XtraGrid.Views.Base (not available here): plain WinForms replacement with the members this program uses.
Imports DevExpress.Data
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base

    ''' <summary>A view of a grid control: named, owned by a GridControl, raising DoubleClick.</summary>
    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Private _grid As GridControl
        Protected InitCount As Integer

        Public Event DoubleClick As EventHandler

        Public Property Name As String = ""
        Public Property ViewCaption As String = ""
        Public Property ViewCaptionHeight As Integer = -1

        ''' <summary>Relation name this view shows as a detail level ("" for the main view).</summary>
        Public Property LevelName As String = ""

        Public Property ParentView As BaseView

        Public ReadOnly Property IsDetailView As Boolean
            Get
                Return ParentView IsNot Nothing
            End Get
        End Property

        Public Property GridControl As GridControl
            Get
                Return _grid
            End Get
            Set(value As GridControl)
                If _grid Is value Then Return
                _grid = value
                If value IsNot Nothing AndAlso Not value.ViewCollection.Contains(Me) Then value.ViewCollection.Add(Me)
                OnGridControlChanged()
            End Set
        End Property

        Protected Overridable Sub OnGridControlChanged()
        End Sub

        Public ReadOnly Property IsInitializing As Boolean
            Get
                Return InitCount > 0
            End Get
        End Property

        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
            InitCount += 1
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
            If InitCount > 0 Then InitCount -= 1
        End Sub

        ''' <summary>
        ''' The body is empty in this stub, so calling Focus moves no input focus, unlike
        ''' DevExpress, where it gives focus to the view and its grid control.
        ''' </summary>
        Public Overridable Sub Focus()
        End Sub

        Friend Sub RaiseDoubleClick(ByVal e As EventArgs)
            RaiseEvent DoubleClick(Me, e)
        End Sub
    End Class

    ''' <summary>A view of rows and columns over a list (DataView of a DataTable, BindingSource or any list).
    ''' Row handles are positions in the view's current filter and sort order.</summary>
    Public Class ColumnView
        Inherits BaseView

        Private _list As IList
        Private _props As PropertyDescriptorCollection = PropertyDescriptorCollection.Empty
        Private _primitive As Boolean
        Private ReadOnly _rows As New List(Of Integer)
        Private _focused As Integer = GridControl.InvalidRowHandle
        Private _focusedColumn As GridColumn
        Private _updateCount As Integer
        Protected SuppressListChanged As Integer

        Public Event FocusedRowChanged As FocusedRowChangedEventHandler
        Public Event CellValueChanged As CellValueChangedEventHandler
        Public Event CustomColumnDisplayText As CustomColumnDisplayTextEventHandler
        Public Event ColumnFilterChanged As EventHandler
        Public Event ShowingEditor As CancelEventHandler
        Public Event ValidatingEditor As BaseContainerValidateEditorEventHandler
        Public Event CustomSummaryCalculate As CustomSummaryEventHandler

        Public Sub New()
            Columns = New GridColumnCollection(Me)
        End Sub

        Public ReadOnly Property Columns As GridColumnCollection

        Public Overridable Function CreateColumn() As GridColumn
            Return New GridColumn
        End Function

        ''' <summary>The list the view shows.</summary>
        Public ReadOnly Property DataSource As Object
            Get
                Return _list
            End Get
        End Property

        Friend ReadOnly Property ItemProperties As PropertyDescriptorCollection
            Get
                Return _props
            End Get
        End Property

#Region "Data"
        ''' <summary>Shows list (Nothing for none): columns are made when the view has none and AutoPopulateColumns is set.</summary>
        Friend Sub SetListSource(ByVal list As IList)
            Dim oldBl = TryCast(_list, IBindingList)
            If oldBl IsNot Nothing Then RemoveHandler oldBl.ListChanged, AddressOf ListChangedHandler
            _list = list
            ReadProperties()
            Dim bl = TryCast(_list, IBindingList)
            If bl IsNot Nothing Then AddHandler bl.ListChanged, AddressOf ListChangedHandler
            If _list IsNot Nothing AndAlso Columns.Count = 0 AndAlso AutoPopulate Then PopulateColumns()
            RebuildRows()
            Dim prev = _focused
            _focused = If(_rows.Count > 0, 0, GridControl.InvalidRowHandle)
            OnDataChanged()
            If prev <> _focused Then RaiseFocusedRowChanged(prev, _focused)
        End Sub

        Protected Overridable ReadOnly Property AutoPopulate As Boolean
            Get
                Return True
            End Get
        End Property

        Private Sub ReadProperties()
            _primitive = False
            If _list Is Nothing Then
                _props = PropertyDescriptorCollection.Empty
                Return
            End If
            Dim t = ListBindingHelper.GetListItemType(_list)
            If t IsNot Nothing AndAlso (t Is GetType(String) OrElse t.IsPrimitive OrElse t Is GetType(Decimal) OrElse t Is GetType(Date)) Then
                _primitive = True
                _props = PropertyDescriptorCollection.Empty
            Else
                _props = ListBindingHelper.GetListItemProperties(_list)
            End If
        End Sub

        Private Sub ListChangedHandler(ByVal sender As Object, ByVal e As ListChangedEventArgs)
            If SuppressListChanged > 0 Then Return
            If e.ListChangedType = ListChangedType.ItemChanged Then
                CalcSummaries()
                OnRowsInvalidated()
            Else
                If e.ListChangedType = ListChangedType.Reset OrElse e.ListChangedType = ListChangedType.PropertyDescriptorAdded OrElse
                   e.ListChangedType = ListChangedType.PropertyDescriptorDeleted OrElse e.ListChangedType = ListChangedType.PropertyDescriptorChanged Then ReadProperties()
                RefreshData()
            End If
        End Sub

        ''' <summary>One visible column for each field of the list (list fields that hold detail lists excepted).</summary>
        Public Sub PopulateColumns()
            BeginUpdate()
            Try
                Columns.Clear()
                If _primitive Then
                    Columns.AddField("Column")
                Else
                    For Each p As PropertyDescriptor In _props
                        If IsRelationProperty(p) Then Continue For
                        Dim c = Columns.AddField(p.Name)
                        If p.PropertyType Is GetType(Boolean) Then c.Width = 50
                    Next
                End If
            Finally
                EndUpdate()
            End Try
        End Sub

        Friend Shared Function IsRelationProperty(ByVal p As PropertyDescriptor) As Boolean
            Return p.PropertyType IsNot GetType(String) AndAlso p.PropertyType IsNot GetType(Byte()) AndAlso GetType(IList).IsAssignableFrom(p.PropertyType)
        End Function

        Public Sub BeginUpdate()
            _updateCount += 1
        End Sub

        Public Sub EndUpdate()
            If _updateCount > 0 Then _updateCount -= 1
            If _updateCount = 0 Then
                RefreshData()
                OnColumnsLayoutChanged()
            End If
        End Sub

        Protected ReadOnly Property IsUpdateLocked As Boolean
            Get
                Return _updateCount > 0
            End Get
        End Property

        ''' <summary>Reads the list again (filter and sort applied); the focused handle stays where it was, within the rows.</summary>
        Public Sub RefreshData()
            If _updateCount > 0 Then Return
            RebuildRows()
            Dim prev = _focused
            If _rows.Count = 0 Then
                If _focused >= 0 Then _focused = GridControl.InvalidRowHandle
            ElseIf _focused >= _rows.Count Then
                _focused = _rows.Count - 1
            ElseIf _focused = GridControl.InvalidRowHandle Then
                _focused = 0
            End If
            OnDataChanged()
            If prev <> _focused Then RaiseFocusedRowChanged(prev, _focused)
        End Sub

        Private Sub RebuildRows()
            _rows.Clear()
            If _list Is Nothing Then
                CalcSummaries()
                Return
            End If
            Dim n As Integer
            Try
                n = _list.Count
            Catch ex As Exception
                n = 0
            End Try
            Dim filters = Columns.Where(Function(c) Not String.IsNullOrEmpty(c.FilterText)).ToList
            For i = 0 To n - 1
                Dim ok = True
                For Each c In filters
                    Dim text = FormatCellText(c, GetItemValue(_list(i), c.FieldName))
                    If text.IndexOf(c.FilterText, StringComparison.CurrentCultureIgnoreCase) < 0 Then
                        ok = False
                        Exit For
                    End If
                Next
                If ok Then _rows.Add(i)
            Next
            ' Only the first column with a SortOrder other than None is used, so any further
            ' sorted columns are ignored. In DevExpress, rows are ordered by every sorted column
            ' in turn, by their sort index.
            Dim sortCol = Columns.FirstOrDefault(Function(c) c.SortOrder <> ColumnSortOrder.None)
            If sortCol IsNot Nothing Then
                Dim keys = _rows.Select(Function(r, pos) New With {.Row = r, .Pos = pos, .Key = GetItemValue(_list(r), sortCol.FieldName)}).ToList
                keys.Sort(Function(a, b)
                              Dim c = CompareValues(a.Key, b.Key)
                              If sortCol.SortOrder = ColumnSortOrder.Descending Then c = -c
                              If c = 0 Then c = a.Pos.CompareTo(b.Pos)
                              Return c
                          End Function)
                _rows.Clear()
                _rows.AddRange(keys.Select(Function(k) k.Row))
            End If
            CalcSummaries()
        End Sub

        Friend Shared Function CompareValues(ByVal a As Object, ByVal b As Object) As Integer
            Dim an = a Is Nothing OrElse IsDBNull(a), bn = b Is Nothing OrElse IsDBNull(b)
            If an OrElse bn Then Return If(an AndAlso bn, 0, If(an, -1, 1))
            Try
                If TypeOf a Is String OrElse TypeOf b Is String Then Return String.Compare(Convert.ToString(a), Convert.ToString(b), StringComparison.CurrentCultureIgnoreCase)
                Return Comparer.Default.Compare(a, b)
            Catch ex As ArgumentException
                Return String.Compare(Convert.ToString(a), Convert.ToString(b), StringComparison.CurrentCulture)
            End Try
        End Function

        Friend Function GetItemValue(ByVal item As Object, ByVal fieldName As String) As Object
            If item Is Nothing Then Return Nothing
            If _primitive Then Return If(fieldName = "Column", item, Nothing)
            Dim drv = TryCast(item, DataRowView)
            If drv IsNot Nothing Then
                Dim t = drv.Row.Table
                Dim i = t.Columns.IndexOf(fieldName)
                If i < 0 Then Return Nothing
                If drv.Row.RowState = DataRowState.Detached OrElse drv.Row.RowState = DataRowState.Deleted Then
                    Return If(drv.Row.HasVersion(DataRowVersion.Proposed), drv.Row(i, DataRowVersion.Proposed), Nothing)
                End If
                Return drv.Row(i)
            End If
            Dim p = _props.Find(fieldName, True)
            If p Is Nothing Then Return Nothing
            Return p.GetValue(item)
        End Function

        ''' <summary>Text of a value in a column: the repository item's text, else the column's display format.</summary>
        Friend Function FormatCellText(ByVal column As GridColumn, ByVal value As Object) As String
            Dim repo = column.ColumnEdit
            If repo IsNot Nothing Then
                Dim plainText = TypeOf repo Is RepositoryItemTextEdit AndAlso TypeOf repo IsNot RepositoryItemDateEdit AndAlso
                    TypeOf repo IsNot RepositoryItemTimeEdit AndAlso TypeOf repo IsNot RepositoryItemLookUpEditBase
                Dim useRepo = Not plainText OrElse repo.DisplayFormat.FormatType <> DevExpress.Utils.FormatType.None OrElse
                    (column.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None AndAlso CType(repo, RepositoryItemTextEdit).IsNumericMask)
                If useRepo Then
                    Try
                        Dim t = repo.GetDisplayText(value)
                        If t IsNot Nothing Then Return t
                    Catch ex As Exception
                    End Try
                End If
            End If
            Return column.DisplayFormat.FormatValue(value)
        End Function

        Friend Function GetListIndex(ByVal rowHandle As Integer) As Integer
            If rowHandle < 0 OrElse rowHandle >= _rows.Count Then Return -1
            Return _rows(rowHandle)
        End Function
#End Region

#Region "Rows and cells"
        ''' <summary>
        ''' This counts the same filtered rows as DataRowCount, because the stub has no group rows.
        ''' In DevExpress, RowCount also counts the group rows of a grouped view.
        ''' </summary>
        Public ReadOnly Property RowCount As Integer
            Get
                Return _rows.Count
            End Get
        End Property

        Public ReadOnly Property DataRowCount As Integer
            Get
                Return _rows.Count
            End Get
        End Property

        Public Function IsDataRow(ByVal rowHandle As Integer) As Boolean
            Return rowHandle >= 0 AndAlso rowHandle < _rows.Count
        End Function

        Public Function GetRow(ByVal rowHandle As Integer) As Object
            Dim i = GetListIndex(rowHandle)
            If i < 0 Then Return Nothing
            Return _list(i)
        End Function

        Public Function GetFocusedRow() As Object
            Return GetRow(_focused)
        End Function

        Public Function GetDataRow(ByVal rowHandle As Integer) As DataRow
            Dim drv = TryCast(GetRow(rowHandle), DataRowView)
            If drv IsNot Nothing Then Return drv.Row
            Return TryCast(GetRow(rowHandle), DataRow)
        End Function

        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(_focused)
        End Function

        Public Function GetRowCellValue(ByVal rowHandle As Integer, ByVal fieldName As String) As Object
            Dim i = GetListIndex(rowHandle)
            If i < 0 Then Return Nothing
            Return GetItemValue(_list(i), fieldName)
        End Function

        Public Function GetRowCellValue(ByVal rowHandle As Integer, ByVal column As GridColumn) As Object
            If column Is Nothing Then Return Nothing
            Return GetRowCellValue(rowHandle, column.FieldName)
        End Function

        Public Function GetFocusedRowCellValue(ByVal fieldName As String) As Object
            Return GetRowCellValue(_focused, fieldName)
        End Function

        Friend Function GetDisplayText(ByVal rowHandle As Integer, ByVal column As GridColumn, ByVal value As Object) As String
            Dim e As New CustomColumnDisplayTextEventArgs(column, value, FormatCellText(column, value), GetListIndex(rowHandle), rowHandle)
            RaiseEvent CustomColumnDisplayText(Me, e)
            Return If(e.DisplayText, "")
        End Function

        Public Sub SetRowCellValue(ByVal rowHandle As Integer, ByVal fieldName As String, ByVal value As Object)
            Dim c = Columns.ColumnByFieldName(fieldName)
            SetCellValueCore(rowHandle, fieldName, c, value)
        End Sub

        Public Sub SetRowCellValue(ByVal rowHandle As Integer, ByVal column As GridColumn, ByVal value As Object)
            If column Is Nothing Then Return
            SetCellValueCore(rowHandle, column.FieldName, column, value)
        End Sub

        ''' <summary>Writes a value through to the list item (converted to the field's type) and raises CellValueChanged.</summary>
        Private Sub SetCellValueCore(ByVal rowHandle As Integer, ByVal fieldName As String, ByVal column As GridColumn, ByVal value As Object)
            Dim i = GetListIndex(rowHandle)
            If i < 0 Then Return
            Dim item = _list(i)
            SuppressListChanged += 1
            Try
                Dim drv = TryCast(item, DataRowView)
                If drv IsNot Nothing Then
                    Dim dc = drv.Row.Table.Columns(fieldName)
                    If dc Is Nothing Then Return
                    value = ConvertTo(value, dc.DataType, True)
                    drv.Row(dc) = value
                ElseIf Not _primitive Then
                    Dim p = _props.Find(fieldName, True)
                    If p Is Nothing OrElse p.IsReadOnly Then Return
                    value = ConvertTo(value, p.PropertyType, False)
                    p.SetValue(item, value)
                End If
            Finally
                SuppressListChanged -= 1
            End Try
            CalcSummaries()
            OnRowsInvalidated()
            If column IsNot Nothing Then RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, column, value))
        End Sub

        Friend Shared Function ConvertTo(ByVal value As Object, ByVal type As Type, ByVal dbNull As Boolean) As Object
            Dim empty = value Is Nothing OrElse IsDBNull(value) OrElse (TypeOf value Is String AndAlso String.IsNullOrWhiteSpace(CStr(value)) AndAlso type IsNot GetType(String))
            If empty Then Return If(dbNull, CObj(System.DBNull.Value), Nothing)
            Dim target = If(Nullable.GetUnderlyingType(type), type)
            If target.IsInstanceOfType(value) OrElse target Is GetType(Object) Then Return value
            Try
                If target Is GetType(TimeSpan) Then
                    If TypeOf value Is Date Then Return CDate(value).TimeOfDay
                    Return TimeSpan.Parse(Convert.ToString(value))
                End If
                If target Is GetType(Boolean) AndAlso TypeOf value Is String Then Return Boolean.Parse(CStr(value))
                Return Convert.ChangeType(value, target, Globalization.CultureInfo.CurrentCulture)
            Catch ex As Exception
                Return value
            End Try
        End Function

        ''' <summary>The handle of the first row whose field equals value, or GridControl.InvalidRowHandle.</summary>
        Public Function LocateByValue(ByVal fieldName As String, ByVal value As Object) As Integer
            For h = 0 To _rows.Count - 1
                If DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase.SameValue(GetRowCellValue(h, fieldName), value) Then Return h
            Next
            Return GridControl.InvalidRowHandle
        End Function

#End Region

#Region "Focus"
        Public Property FocusedRowHandle As Integer
            Get
                Return _focused
            End Get
            Set(value As Integer)
                If value >= _rows.Count Then Return
                If value < 0 AndAlso value <> GridControl.AutoFilterRowHandle AndAlso value <> GridControl.NewItemRowHandle Then value = GridControl.InvalidRowHandle
                If value = _focused Then Return
                Dim prev = _focused
                _focused = value
                OnFocusChanged()
                RaiseFocusedRowChanged(prev, value)
            End Set
        End Property

        ''' <summary>Focus set by the user in the grid (no move of the grid's current cell).</summary>
        Friend Sub SetFocusedFromGrid(ByVal value As Integer)
            If value = _focused Then Return
            Dim prev = _focused
            _focused = value
            RaiseFocusedRowChanged(prev, value)
        End Sub

        Private Sub RaiseFocusedRowChanged(ByVal prev As Integer, ByVal value As Integer)
            OnFocusedRowChangedInternal()
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, value))
        End Sub

        Public Property FocusedColumn As GridColumn
            Get
                Return _focusedColumn
            End Get
            Set(value As GridColumn)
                _focusedColumn = value
                OnFocusChanged()
            End Set
        End Property

        Friend Sub SetFocusedColumnFromGrid(ByVal value As GridColumn)
            _focusedColumn = value
        End Sub

#End Region

#Region "Editing"
        Friend Function RaiseShowingEditor() As Boolean
            Dim e As New CancelEventArgs
            RaiseEvent ShowingEditor(Me, e)
            Return Not e.Cancel
        End Function

        Friend Function RaiseValidatingEditor(ByVal e As BaseContainerValidateEditorEventArgs) As Boolean
            RaiseEvent ValidatingEditor(Me, e)
            Return e.Valid
        End Function

        ''' <summary>Writes the value being edited to the data; False when it is not valid.</summary>
        Public Overridable Function PostEditor() As Boolean
            ' This stub always returns True without writing or validating anything, unlike
            ' DevExpress. There, PostEditor saves the active editor's value to the data source and
            ' returns False when that value fails validation.
            Return True
        End Function

        Public Overridable Sub CloseEditor()
            PostEditor()
        End Sub

        ''' <summary>
        ''' The body is empty in this stub, unlike DevExpress, where HideEditor closes the active
        ''' in-place editor and discards its changes.
        ''' </summary>
        Public Overridable Sub HideEditor()
        End Sub

        ''' <summary>Ends the edit of the focused row's item; False when it cannot be stored.</summary>
        Public Overridable Function UpdateCurrentRow() As Boolean
            If Not PostEditor() Then Return False
            Dim drv = TryCast(GetRow(_focused), DataRowView)
            Try
                If drv IsNot Nothing AndAlso drv.IsEdit Then drv.EndEdit()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End Try
            Return True
        End Function
#End Region

#Region "Filter"
        Friend Sub SetColumnFilterText(ByVal column As GridColumn, ByVal text As String)
            If column.FilterText = If(text, "") Then Return
            column.FilterText = If(text, "")
            RefreshData()
            RaiseEvent ColumnFilterChanged(Me, EventArgs.Empty)
        End Sub

#End Region

#Region "Summaries"
        ''' <summary>Computes the footer summaries of the columns over the rows of the view.</summary>
        Public Sub UpdateTotalSummary()
            CalcSummaries()
            OnRowsInvalidated()
        End Sub

        Friend Sub CalcSummaries()
            For Each c In Columns
                For Each item As GridColumnSummaryItem In c.Summary
                    Dim field = If(String.IsNullOrEmpty(item.FieldName), c.FieldName, item.FieldName)
                    item.SetValue(CalcSummary(item, field))
                Next
            Next
        End Sub

        Private Function CalcSummary(ByVal item As GridSummaryItem, ByVal field As String) As Object
            Select Case item.SummaryType
                Case SummaryItemType.None
                    Return Nothing
                Case SummaryItemType.Count
                    Return _rows.Count
                Case SummaryItemType.Custom
                    Dim e As New CustomSummaryEventArgs With {.Item = item, .IsTotalSummary = True, .SummaryProcess = CustomSummaryProcess.Start, .RowHandle = GridControl.InvalidRowHandle}
                    RaiseEvent CustomSummaryCalculate(Me, e)
                    e.SummaryProcess = CustomSummaryProcess.Calculate
                    For h = 0 To _rows.Count - 1
                        e.RowHandle = h
                        e.FieldValue = GetRowCellValue(h, field)
                        RaiseEvent CustomSummaryCalculate(Me, e)
                    Next
                    e.SummaryProcess = CustomSummaryProcess.Finalize
                    e.RowHandle = GridControl.InvalidRowHandle
                    RaiseEvent CustomSummaryCalculate(Me, e)
                    Return e.TotalValue
            End Select
            Dim values As New List(Of Object)
            For h = 0 To _rows.Count - 1
                Dim v = GetRowCellValue(h, field)
                If v IsNot Nothing AndAlso Not IsDBNull(v) Then values.Add(v)
            Next
            Select Case item.SummaryType
                Case SummaryItemType.Sum, SummaryItemType.Average
                    Dim sum As Decimal = 0D, n = 0
                    For Each v In values
                        Try
                            sum += If(TypeOf v Is TimeSpan, CDec(CType(v, TimeSpan).TotalMinutes), Convert.ToDecimal(v))
                            n += 1
                        Catch ex As Exception
                        End Try
                    Next
                    If item.SummaryType = SummaryItemType.Sum Then Return sum
                    Return If(n = 0, Nothing, CObj(sum / n))
                Case SummaryItemType.Min
                    If values.Count = 0 Then Return Nothing
                    Return values.Aggregate(Function(a, b) If(CompareValues(b, a) < 0, b, a))
                Case SummaryItemType.Max
                    If values.Count = 0 Then Return Nothing
                    Return values.Aggregate(Function(a, b) If(CompareValues(b, a) > 0, b, a))
            End Select
            Return Nothing
        End Function
#End Region

#Region "Hooks for the drawn view"
        Friend Overridable Sub OnColumnsLayoutChanged()
        End Sub

        Protected Overridable Sub OnDataChanged()
        End Sub

        Protected Overridable Sub OnRowsInvalidated()
        End Sub

        Protected Overridable Sub OnFocusChanged()
        End Sub

        Protected Overridable Sub OnFocusedRowChangedInternal()
        End Sub
#End Region

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                Dim bl = TryCast(_list, IBindingList)
                If bl IsNot Nothing Then RemoveHandler bl.ListChanged, AddressOf ListChangedHandler
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

#Region "Event arguments"
    Public Class CustomColumnDisplayTextEventArgs
        Inherits EventArgs
        Public Sub New(ByVal column As GridColumn, ByVal value As Object, ByVal displayText As String, ByVal listSourceRowIndex As Integer, ByVal rowHandle As Integer)
            Me.Column = column
            Me.Value = value
            Me.DisplayText = displayText
            Me.ListSourceRowIndex = listSourceRowIndex
            Me.RowHandle = rowHandle
        End Sub
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
        Public Property DisplayText As String
        Public ReadOnly Property ListSourceRowIndex As Integer
        Public ReadOnly Property RowHandle As Integer
    End Class

    Public Delegate Sub CustomColumnDisplayTextEventHandler(ByVal sender As Object, ByVal e As CustomColumnDisplayTextEventArgs)

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
        Public Sub New(ByVal prevFocusedRowHandle As Integer, ByVal focusedRowHandle As Integer)
            Me.PrevFocusedRowHandle = prevFocusedRowHandle
            Me.FocusedRowHandle = focusedRowHandle
        End Sub
        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer
    End Class

    Public Delegate Sub FocusedRowChangedEventHandler(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs)

    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public Sub New(ByVal rowHandle As Integer, ByVal column As GridColumn, ByVal value As Object)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Value = value
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
    End Class

    Public Delegate Sub CellValueChangedEventHandler(ByVal sender As Object, ByVal e As CellValueChangedEventArgs)
#End Region

End Namespace

' Stand-in for DevExpress XtraGrid.Columns (not available here): plain WinForms replacement with the members this program uses.
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Columns

    ''' <summary>
    ''' Only Left is declared in this stub, while the DevExpress FixedStyle enum also has None and
    ''' Right, so a column that is not fixed here holds the unnamed value 0.
    ''' </summary>
    Public Enum FixedStyle
        Left = 1
    End Enum

    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property AllowFocus As Boolean = True
        Public Property AllowGroup As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowMerge As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowMove As Boolean = True
        Public Property AllowShowHide As Boolean = True
        Public Property AllowSize As Boolean = True
        Public Property AllowSort As DefaultBoolean = DefaultBoolean.Default
        Public Property [ReadOnly] As Boolean
        Public Property ShowInCustomizationForm As Boolean = True
    End Class

    Public Class OptionsColumnFilter
        Public Property AllowAutoFilter As Boolean = True
        Public Property AllowFilter As Boolean = True
    End Class

    Public Class GridColumnImageOptions
        Public Property Image As Image
        Public Property Alignment As StringAlignment = StringAlignment.Near
    End Class

    ''' <summary>A column of a grid view: the field it shows, its caption, place, width and format.</summary>
    Public Class GridColumn
        Inherits Component

        Private _fieldName As String = ""
        Private _caption As String = ""
        Private _visibleIndex As Integer = -1
        Private _width As Integer = 75
        Private _columnEdit As DevExpress.XtraEditors.Repository.RepositoryItem
        Private _fixed As FixedStyle
        Private _sortOrder As DevExpress.Data.ColumnSortOrder

        Public Sub New()
        End Sub

        Friend Property View As ColumnView

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property ToolTip As String = ""
        Public Property MinWidth As Integer = 20
        Public Property FieldNameSortGroup As String = ""
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property DisplayFormat As New DisplayFormatInfo(Me)
        Public ReadOnly Property ImageOptions As New GridColumnImageOptions
        Public ReadOnly Property Summary As New GridColumnSummaryItemCollection(Me)

        ''' <summary>Text typed in the auto filter row for this column.</summary>
        Friend Property FilterText As String = ""

        Public Property FieldName As String
            Get
                Return _fieldName
            End Get
            Set(value As String)
                _fieldName = If(value, "")
                Changed()
            End Set
        End Property

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                Changed()
            End Set
        End Property

        ''' <summary>Caption, or the field name when no caption is set.</summary>
        Public Function GetCaption() As String
            Return If(String.IsNullOrEmpty(_caption), _fieldName, _caption)
        End Function

        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(value As Integer)
                _visibleIndex = Math.Max(-1, value)
                Changed()
            End Set
        End Property

        Public Overridable Property Visible As Boolean
            Get
                Return _visibleIndex >= 0
            End Get
            Set(value As Boolean)
                If value = Visible Then Return
                If value Then
                    Dim last As Integer = -1
                    If View IsNot Nothing Then
                        For Each c As GridColumn In View.Columns
                            If c IsNot Me Then last = Math.Max(last, c._visibleIndex)
                        Next
                    End If
                    _visibleIndex = last + 1
                Else
                    _visibleIndex = -1
                End If
                Changed()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = Math.Max(1, value)
                Changed()
            End Set
        End Property

        Public Property ColumnEdit As DevExpress.XtraEditors.Repository.RepositoryItem
            Get
                Return _columnEdit
            End Get
            Set(value As DevExpress.XtraEditors.Repository.RepositoryItem)
                _columnEdit = value
                Changed()
            End Set
        End Property

        Public Property Fixed As FixedStyle
            Get
                Return _fixed
            End Get
            Set(value As FixedStyle)
                _fixed = value
                Changed()
            End Set
        End Property

        Public Property SortOrder As DevExpress.Data.ColumnSortOrder
            Get
                Return _sortOrder
            End Get
            Set(value As DevExpress.Data.ColumnSortOrder)
                _sortOrder = value
                If View IsNot Nothing Then View.RefreshData()
            End Set
        End Property

        ''' <summary>The first summary item of the column (the footer cell).</summary>
        Public ReadOnly Property SummaryItem As GridColumnSummaryItem
            Get
                If Summary.Count = 0 Then Summary.Add(New GridColumnSummaryItem())
                Return Summary(0)
            End Get
        End Property

        ''' <summary>Width the user dragged in the grid (no redraw of the columns).</summary>
        Friend Sub SetWidthFromGrid(ByVal value As Integer)
            _width = Math.Max(1, value)
        End Sub

        Friend Sub Changed()
            If View IsNot Nothing Then View.OnColumnsLayoutChanged()
        End Sub

        Public Overrides Function ToString() As String
            Return GetCaption
        End Function
    End Class

    ''' <summary>A column's display format; tells the view when it changes.</summary>
    Public Class DisplayFormatInfo
        Inherits FormatInfo
        Private ReadOnly _column As GridColumn
        Public Sub New(ByVal column As GridColumn)
            _column = column
        End Sub
        Public Property Format As IFormatProvider

        ''' <summary>Value as text: the format string (with its provider) for the format type; short date for a date.</summary>
        Public Function FormatValue(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If FormatType <> FormatType.None AndAlso Not String.IsNullOrEmpty(FormatString) Then
                Try
                    If FormatString.Contains("{") Then Return String.Format(Format, FormatString, value)
                    Dim f = TryCast(value, IFormattable)
                    If f IsNot Nothing Then Return f.ToString(FormatString, Format)
                Catch ex As FormatException
                End Try
            End If
            If TypeOf value Is Date Then
                Dim d = CDate(value)
                Return If(d.TimeOfDay = TimeSpan.Zero, d.ToShortDateString, d.ToString("g"))
            End If
            If TypeOf value Is Byte() Then Return ""
            Return Convert.ToString(value)
        End Function
    End Class

    Public Class GridColumnCollection
        Inherits Collection(Of GridColumn)

        Private ReadOnly _view As ColumnView

        Public Sub New(ByVal view As ColumnView)
            _view = view
        End Sub

        Public Sub AddRange(ByVal columns As GridColumn())
            For Each c In columns
                Add(c)
            Next
        End Sub

        ''' <summary>A new visible column bound to fieldName.</summary>
        Public Function AddField(ByVal fieldName As String) As GridColumn
            ' This stub makes the new column visible and names it "col" plus the field name,
            ' unlike DevExpress, whose AddField adds the column hidden and leaves showing it to
            ' AddVisible.
            Dim c = _view.CreateColumn()
            c.FieldName = fieldName
            c.Name = "col" & fieldName
            Add(c)
            c.Visible = True
            Return c
        End Function

        Public Function ColumnByFieldName(ByVal fieldName As String) As GridColumn
            For Each c In Me
                If String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return Nothing
        End Function

        Default Public Overloads ReadOnly Property Item(ByVal fieldName As String) As GridColumn
            Get
                Return ColumnByFieldName(fieldName)
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            If item Is Nothing OrElse Contains(item) Then Return
            MyBase.InsertItem(index, item)
            item.View = _view
            _view.OnColumnsLayoutChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).View = Nothing
            MyBase.RemoveItem(index)
            _view.OnColumnsLayoutChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each c In Me
                c.View = Nothing
            Next
            MyBase.ClearItems()
            _view.OnColumnsLayoutChanged()
        End Sub
    End Class

End Namespace

' Stand-in for DevExpress XtraGrid.Views.BandedGrid (not available here): plain WinForms replacement with the members this program uses.
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid.Views.BandedGrid

    ''' <summary>A grid view whose columns sit in bands; band captions are drawn above the column headers.</summary>
    Public Class BandedGridView
        Inherits GridView

        Public Sub New()
            Bands = New GridBandCollection(Me)
        End Sub

        Public ReadOnly Property Bands As GridBandCollection

        Public Overrides Function CreateColumn() As GridColumn
            Return New BandedGridColumn
        End Function

        ''' <summary>The shown columns: band by band, in each band's column order.</summary>
        Public Overrides Function GetVisibleColumns() As List(Of GridColumn)
            If Bands.Count = 0 Then Return MyBase.GetVisibleColumns()
            Dim list As New List(Of GridColumn)
            For Each b In Bands.Where(Function(x) x.Visible)
                For Each c In b.Columns
                    If c.Visible AndAlso Columns.Contains(c) AndAlso Not list.Contains(c) Then list.Add(c)
                Next
            Next
            Return list
        End Function

        Protected Overrides ReadOnly Property HasBands As Boolean
            Get
                Return Bands.Count > 0
            End Get
        End Property

        Protected Overrides Sub PaintBands(ByVal g As Graphics)
            For Each b In Bands.Where(Function(x) x.Visible)
                Dim r = ColumnsSpan(b.Columns.Cast(Of GridColumn))
                If r.IsEmpty Then Continue For
                Dim cell As New Rectangle(r.X, 0, r.Width - 1, BandPanelHeight - 1)
                Dim a = b.AppearanceHeader
                Using back As New SolidBrush(If(a.Options.UseBackColor AndAlso Not a.BackColor.IsEmpty, a.BackColor, SystemColors.Control))
                    g.FillRectangle(back, cell)
                End Using
                g.DrawRectangle(SystemPens.ControlDark, cell)
                Dim fore = If(a.Options.UseForeColor AndAlso Not a.ForeColor.IsEmpty, a.ForeColor, SystemColors.ControlText)
                Dim font = If(a.Options.UseFont AndAlso a.Font IsNot Nothing, a.Font, DrawFont)
                TextRenderer.DrawText(g, b.Caption, font, cell, fore, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.SingleLine)
            Next
        End Sub

        ''' <summary>
        ''' Band is taken only from the owner band of the hit column, so a point on a band caption
        ''' with no column under it leaves Band as Nothing here, whereas DevExpress also fills Band
        ''' for a hit on a band header.
        ''' </summary>
        Public Shadows Function CalcHitInfo(ByVal pt As Point) As BandedGridHitInfo
            Dim info As New BandedGridHitInfo
            FillHitInfo(info, pt)
            Dim bc = TryCast(info.Column, BandedGridColumn)
            If bc IsNot Nothing Then info.Band = bc.OwnerBand
            Return info
        End Function
    End Class

    Public Class GridBand
        Inherits Component

        Private _caption As String = ""
        Private _visible As Boolean = True

        Public Sub New()
            Columns = New GridBandColumnCollection(Me)
        End Sub

        Friend Property View As BandedGridView

        Public Property Name As String = ""
        Public Property Fixed As FixedStyle
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property Columns As GridBandColumnCollection

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Changed()
            End Set
        End Property

        Friend Sub Changed()
            If View IsNot Nothing Then View.OnColumnsLayoutChanged()
        End Sub
    End Class

    Public Class GridBandCollection
        Inherits Collection(Of GridBand)

        Private ReadOnly _view As BandedGridView

        Public Sub New(ByVal view As BandedGridView)
            _view = view
        End Sub

        Public Sub AddRange(ByVal bands As GridBand())
            For Each b In bands
                Add(b)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridBand)
            MyBase.InsertItem(index, item)
            item.View = _view
            _view.OnColumnsLayoutChanged()
        End Sub
    End Class

    Public Class GridBandColumnCollection
        Inherits Collection(Of BandedGridColumn)

        Private ReadOnly _band As GridBand

        Public Sub New(ByVal band As GridBand)
            _band = band
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BandedGridColumn)
            If item.OwnerBand IsNot Nothing AndAlso item.OwnerBand IsNot _band Then item.OwnerBand.Columns.Remove(item)
            MyBase.InsertItem(index, item)
            item.OwnerBand = _band
            _band.Changed()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).OwnerBand = Nothing
            MyBase.RemoveItem(index)
            _band.Changed()
        End Sub
    End Class

    Public Class BandedGridColumn
        Inherits GridColumn
        Public Property OwnerBand As GridBand
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.BandedGrid.ViewInfo

    Public Class BandedGridHitInfo
        Inherits DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo
        Public Property Band As GridBand
    End Class

End Namespace

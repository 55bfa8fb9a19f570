' Stand-in for DevExpress Data (not available here): plain WinForms replacement with the members this program uses.
Namespace DevExpress.Data

    Public Enum SummaryItemType
        Sum = 0
        Min = 1
        Max = 2
        Count = 3
        Average = 4
        Custom = 5
        None = 6
    End Enum

    Public Enum ColumnSortOrder
        None = 0
        Ascending = 1
        Descending = 2
    End Enum

    Public Enum CustomSummaryProcess
        Start = 0
        Calculate = 1
        Finalize = 2
    End Enum

    ''' <summary>Asked of the code for each step of a Custom summary: Start, one Calculate a row, Finalize.</summary>
    Public Class CustomSummaryEventArgs
        Inherits EventArgs
        Public Property IsTotalSummary As Boolean = True
        Public Property Item As Object
        Public Property SummaryProcess As CustomSummaryProcess
        Public Property TotalValue As Object
        Public Property FieldValue As Object
        Public Property RowHandle As Integer
    End Class

    Public Delegate Sub CustomSummaryEventHandler(ByVal sender As Object, ByVal e As CustomSummaryEventArgs)

End Namespace

Namespace DevExpress.Data.Mask
    ' Mask manager kinds named by MaskSettings.Set("MaskManagerType", GetType(...)).
    Public Class NumericMaskManager
    End Class
    Public Class RegularMaskManager
    End Class
    Public Class SimpleMaskManager
    End Class
End Namespace

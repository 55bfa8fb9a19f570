' Strips salary-sensitive fields from a grid for users without the salary-and-payroll permission,
' and reports whether such fields remain in its data.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports PelviVia.Library

Friend NotInheritable Class PersonelUcretArayuzGuvenligi

    Friend Shared Sub ListeSutunlariniKoru(view As GridView)
        If PersonelUcretGuvenligi.Yetkili( _
            PersonelUcretGuvenligi.Erisim.UcretOnyukleVeBordroAnlamasi, False) Then
            Return
        End If
        ' Removing the columns from the DataTable takes the values out of the data itself, not
        ' just off the screen. ToArray is needed because removing columns while enumerating the
        ' collection would fail.
        Dim table = TryCast(view.GridControl.DataSource, DataTable)
        If table IsNot Nothing Then
            For Each column In table.Columns.Cast(Of DataColumn)() _
                .Where(Function(c) PersonelUcretGuvenligi.HassasAlan(c.ColumnName)).ToArray()
                table.Columns.Remove(column)
            Next
        End If
        For Each column As GridColumn In view.Columns
            If Not PersonelUcretGuvenligi.HassasAlan(column.FieldName) Then Continue For
            ' The grid columns are also hidden and locked out of the customization form so users
            ' can't show them again.
            column.Visible = False
            column.OptionsColumn.ShowInCustomizationForm = False
            column.OptionsColumn.AllowShowHide = False
        Next
    End Sub

    Friend Shared Function FinansalAlanVar(view As GridView) As Boolean
        Dim table = TryCast(view.GridControl.DataSource, DataTable)
        ' Returns False when the data source isn't a DataTable.
        Return table IsNot Nothing AndAlso
               table.Columns.Cast(Of DataColumn)().Any(Function(column) _
                   PersonelUcretGuvenligi.HassasAlan(column.ColumnName))
    End Function

End Class

Namespace Global.PelviVia.Library.ListModeller.Modeller

    ''' <summary>
    ''' One row of TIK_TANDEPARTMAN. TANDEPTUR False is a main department, True a sub-department of
    ''' the department whose TANDEPID is TANDEPBAGLIKOD. AltDepartman holds the sub-departments of a
    ''' main department when the list is shown as a tree.
    ''' </summary>
    Public Class TANDEPARTMAN
        Public Property TANDEPID As Integer
        Public Property TANDEPKOD As String
        Public Property TANDEPACIK As String
        Public Property TANDEPBAGLIKOD As Integer
        Public Property TANDEPTUR As Boolean
        Public Property AltDepartman As List(Of TANDEPARTMAN)
    End Class

End Namespace

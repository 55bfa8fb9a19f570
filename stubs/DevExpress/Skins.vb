' Stand-in for DevExpress Skins (not available here): plain WinForms replacement with the members this program uses.
Namespace DevExpress.Skins

    Public Class SkinPaddingEdges
        Public Property Left As Integer
        Public Property Right As Integer
    End Class

End Namespace

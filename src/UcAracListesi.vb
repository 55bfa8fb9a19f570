''' <summary>
''' Subscribes to GridControl1's editor key-down events, but the handler does nothing.
''' </summary>
Public Class UcAracListesi

    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.EditorKeyDown
    End Sub

End Class

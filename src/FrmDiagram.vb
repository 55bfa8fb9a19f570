' Extends a DevExpress ribbon form with a load method whose body is empty.
Partial Public Class FrmDiagram
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private Sub FrmDiagram_Load(sender As Object, e As EventArgs)

    End Sub
End Class

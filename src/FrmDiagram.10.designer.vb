Partial Class FrmDiagram
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

End Class

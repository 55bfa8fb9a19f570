Partial Class FrmMisafirGirisCikis
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents txtFiltreBitis As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblDurum As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOzet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colMISID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDURUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGIRISSEKLI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMISADSOYAD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMISFIRMA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMISPLAKA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colZIYARETEDILEN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDEPARTMAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMISGIRTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMISCIKTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colICERIDEDAKIKA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMISKARTNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMISTELEFON As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMISKIMLIKNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMISSEBEP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMISARACTURU As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMISMARKAMODEL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMISRENK As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMISDORSEPLAKA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMISACIKLAMA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOLUSTURAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMISOLUSTURMATAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGUNCELLEYEN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMISGUNCELTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCIKISYAPAN As DevExpress.XtraGrid.Columns.GridColumn

    Private Class MisafirBilgisi
        Public Property Id As Integer
        Public Property GirisSekli As FrmMisafirGirisCikis.MisafirGirisSekli
        Public Property GirisTarihi As DateTime
        Public Property CikisTarihi As DateTime?
        Public Property AdSoyad As String = ""
        Public Property KimlikNo As String = ""
        Public Property Telefon As String = ""
        Public Property Firma As String = ""
        Public Property PersonelId As Integer
        Public Property DepartmanId As Integer
        Public Property Sebep As String = ""
        Public Property KartNo As String = ""
        Public Property Aciklama As String = ""
        Public Property Plaka As String = ""
        Public Property AracTuru As String = ""
        Public Property MarkaModel As String = ""
        Public Property Renk As String = ""
        Public Property DorsePlaka As String = ""
        Public Property SatirSurumu As Byte()
    End Class

    Public Enum MisafirDurum As Integer
        Iceride = 0
        CikisYapti = 1
    End Enum

    Public Enum MisafirGirisSekli As Integer
        Yaya = 0
        Aracli = 1
    End Enum
End Class

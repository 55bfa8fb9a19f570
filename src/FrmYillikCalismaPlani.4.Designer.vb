Partial Class FrmYillikCalismaPlani
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents btnYenile As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSaatTanim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTatilTanim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDisaVer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarTools1 As DevExpress.XtraBars.Bar
    Friend WithEvents btnGrupKaydet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGrupYeni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGrupSil As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarTools2 As DevExpress.XtraBars.Bar
    Friend WithEvents btnAtamaKaydet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAtamaYeni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAtamaSil As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarTools3 As DevExpress.XtraBars.Bar
    Friend WithEvents btnCalismaAktar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarTools4 As DevExpress.XtraBars.Bar
    Friend WithEvents btnTatilAktar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarTools5 As DevExpress.XtraBars.Bar
    Friend WithEvents btnOzelTatil As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
End Class

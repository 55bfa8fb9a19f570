Partial Class FrmMisafirGirisCikis
    Inherits DevExpress.XtraEditors.XtraForm


    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents btnKaydet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYeni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCikis As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYenile As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDisaVer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlRight As DevExpress.XtraBars.BarDockControl

    Friend WithEvents AnaDuzen As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents SolDuzen As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents KayitDuzen As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents KisiDuzen As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents AracDuzen As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents SagDuzen As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents FiltreDuzen As System.Windows.Forms.TableLayoutPanel

    Friend WithEvents SolPanel As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents grpKayit As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpKisi As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpArac As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpListe As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpFiltre As DevExpress.XtraEditors.GroupControl

    Friend WithEvents lblKayitNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblGirisSekli As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGirisSekli As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblGirisTarihi As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGirisTarihi As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblCikisTarihi As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCikisTarihi As DevExpress.XtraEditors.DateEdit

    Friend WithEvents lblAdSoyad As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAdSoyad As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblKimlikNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtKimlikNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTelefon As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTelefon As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblFirma As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFirma As DevExpress.XtraEditors.TextEdit

    Friend WithEvents lblZiyaretPersonel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtZiyaretPersonel As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblDepartman As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDepartman As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblSebep As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSebep As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblKartNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtKartNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblAciklama As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAciklama As DevExpress.XtraEditors.MemoEdit

    Friend WithEvents lblPlaka As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPlaka As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblAracTuru As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAracTuru As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblMarkaModel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMarkaModel As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblRenk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRenk As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDorsePlaka As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDorsePlaka As DevExpress.XtraEditors.TextEdit

    Friend WithEvents lblFiltreDurum As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFiltreDurum As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents chkTarih As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtFiltreBaslangic As DevExpress.XtraEditors.DateEdit
End Class

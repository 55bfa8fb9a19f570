Partial Class FrmAylikPuantaj
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.saatToolTip = New DevExpress.Utils.ToolTipController(Me.components)
        Me.barManagerPuantaj = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barIslemler = New DevExpress.XtraBars.Bar()
        Me.barDockTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockRight = New DevExpress.XtraBars.BarDockControl()
        Me.pnlFiltre = New DevExpress.XtraEditors.PanelControl()
        Me.lblDonem = New DevExpress.XtraEditors.LabelControl()
        Me.lblBilgi = New DevExpress.XtraEditors.LabelControl()
        Me.lblDurum = New DevExpress.XtraEditors.LabelControl()
        Me.txtYil = New DevExpress.XtraEditors.SpinEdit()
        Me.txtAy = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtDepartman = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtPersonel = New DevExpress.XtraEditors.LookUpEdit()
        Me.btnHesapla = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIptal = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.bandManuelKesinti = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.repoKesintiTutar = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.colKESINTI = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colICRA = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colBES = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colMANUELTOPLAM = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colBORDROMAAS = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colFARK = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.repoBordroMaas = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.repoEkSaat = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.repoAciklama = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.bandEkBilgi = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colEKSAAT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colEKSAATTUTAR = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colACIKLAMA = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colNETODENECEK = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.gridPuantaj = New DevExpress.XtraGrid.GridControl()
        Me.viewAylik = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.viewGunluk = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.repoDurum = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.lblYil = New DevExpress.XtraEditors.LabelControl()
        Me.lblAy = New DevExpress.XtraEditors.LabelControl()
        Me.lblDepartman = New DevExpress.XtraEditors.LabelControl()
        Me.lblPersonel = New DevExpress.XtraEditors.LabelControl()
        Me.bandPersonel = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colPKNO = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colPERSONEL = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colHAZIR = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colUCRETHAZIR = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colPERID = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bandAidiyet = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colFIRMA = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colDEPARTMAN = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colGRUP = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colMESAIKURALI = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colMESAIODE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colISYERI = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bandHak = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colSAATUCRET = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colHAKEDISSAAT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colHAKEDISGUN = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colODENENGUN = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colPRIMGUN = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colPRIMTABANGUN = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colHAKEDISSURE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colHAKEDISDK = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bandGun = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colRAPORLUGUN = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colIZINLIGUN = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colKAPSAMGUN = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colGECERLIGUN = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bandFiili = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colFIILIGUN = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colFIILINORMALSURE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colFIILITOPLAMSAAT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colFIILITOPLAMSURE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colFIILINORMALDK = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colFIILINORMALSAAT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colFIILITOPLAMDK = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bandFM50 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colFM50SURE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colFM100SURE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colFM50SAAT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colFM100SAAT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colFM50DK = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colFM100DK = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bandEksik = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colEKSIKSURE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colRAPOREKSIKSURE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colTOPLAMEKSIKSURE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colMAHSUPSURE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colKALANEKSIKSURE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colEKSIKGUN = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colARTIKEKSIKSURE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colEKSIKDK = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colEKSIKSAAT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colRAPOREKSIKDK = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colRAPOREKSIKSAAT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colTOPLAMEKSIKDK = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colTOPLAMEKSIKSAAT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colMAHSUPDK = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colMAHSUPSAAT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colKALANEKSIKDK = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colKALANEKSIKSAAT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colARTIKEKSIKDK = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colARTIKEKSIKSAAT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bandOdenen = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colKALANFM50SURE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colKALANFM50DK = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colKALANFM50SAAT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colODENENFM50SURE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colODENENFM100SURE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colODENENFM50DK = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colODENENFM50SAAT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colODENENFM100DK = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colODENENFM100SAAT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bandIzin = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colYILLIKIZINSURE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colMAZERETSURE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colUCRETSIZSURE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colRAPORSURE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colYILLIKIZINDK = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colYILLIKIZINSAAT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colMAZERETDK = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colMAZERETSAAT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colUCRETSIZDK = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colUCRETSIZSAAT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colRAPORDK = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colRAPORSAAT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bandTatil = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colHAFTATATILISURE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colRESMITATILSURE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colHAFTATATILIDK = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colHAFTATATILISAAT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colRESMITATILDK = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colRESMITATILSAAT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bandUcret = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colTEMELUCRET = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colFM50TUTAR = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colFM100TUTAR = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colEKSIKKESINTI = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colMESAIODEMESI = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colUCRETEESASSAAT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colTOPLAMHAKEDIS = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bandKayit = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colILKKAYITTAR = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colILKKAYITKULKOD = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colSONKAYITTAR = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colSONKAYITKULKOD = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bandDurum = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colKONTROLGUN = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colDURUM = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colAY = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colHESAPANI = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.detPERID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.detTARIH = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.detGIRIS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.detCIKIS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.detHAKEDISSURE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.detFIILINORMALSURE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.detFM50SURE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.detFM100SURE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.detYILLIKIZINSURE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.detUCRETSIZSURE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.detMAZERETSURE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.detRAPORSURE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.detHAFTATATILISURE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.detRESMITATILSURE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.detEKSIKSURE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.detRAPOREKSIKSURE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.detDURUM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.detKONTROL = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.barManagerPuantaj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlFiltre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDepartman.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPersonel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridPuantaj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.viewAylik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.viewGunluk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoDurum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoEkSaat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoAciklama, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.pnlFiltre.SuspendLayout()
        '
        'pnlFiltre
        '
        Me.pnlFiltre.Controls.Add(Me.txtYil)
        Me.pnlFiltre.Controls.Add(Me.txtAy)
        Me.pnlFiltre.Controls.Add(Me.txtDepartman)
        Me.pnlFiltre.Controls.Add(Me.txtPersonel)
        Me.pnlFiltre.Controls.Add(Me.lblYil)
        Me.pnlFiltre.Controls.Add(Me.lblAy)
        Me.pnlFiltre.Controls.Add(Me.lblDepartman)
        Me.pnlFiltre.Controls.Add(Me.lblPersonel)
        Me.pnlFiltre.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlFiltre.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFiltre.Size = New System.Drawing.Size(1560, 78)
        '
        'lblYil
        '
        Me.lblYil.Location = New System.Drawing.Point(16, 12)
        Me.lblYil.Text = "Yıl"
        '
        'txtYil
        '
        Me.txtYil.Name = "txtYil"
        Me.txtYil.Location = New System.Drawing.Point(16, 33)
        Me.txtYil.Size = New System.Drawing.Size(80, 24)
        Me.txtYil.TabIndex = 0
        '
        'lblAy
        '
        Me.lblAy.Location = New System.Drawing.Point(112, 12)
        Me.lblAy.Text = "Ay"
        '
        'txtAy
        '
        Me.txtAy.Name = "txtAy"
        Me.txtAy.Location = New System.Drawing.Point(112, 33)
        Me.txtAy.Size = New System.Drawing.Size(140, 24)
        Me.txtAy.TabIndex = 1
        '
        'lblDepartman
        '
        Me.lblDepartman.Location = New System.Drawing.Point(268, 12)
        Me.lblDepartman.Text = "Departman"
        '
        'txtDepartman
        '
        Me.txtDepartman.Name = "txtDepartman"
        Me.txtDepartman.Location = New System.Drawing.Point(268, 33)
        Me.txtDepartman.Size = New System.Drawing.Size(220, 24)
        Me.txtDepartman.TabIndex = 2
        '
        'lblPersonel
        '
        Me.lblPersonel.Location = New System.Drawing.Point(504, 12)
        Me.lblPersonel.Text = "Personel"
        '
        'txtPersonel
        '
        Me.txtPersonel.Name = "txtPersonel"
        Me.txtPersonel.Location = New System.Drawing.Point(504, 33)
        Me.txtPersonel.Size = New System.Drawing.Size(280, 24)
        Me.txtPersonel.TabIndex = 3
        '
        'txtYil
        '
        Me.txtYil.Properties.MinValue = New Decimal(New Integer() {1902, 0, 0, 0})
        Me.txtYil.Properties.MaxValue = New Decimal(New Integer() {2099, 0, 0, 0})
        Me.txtYil.Properties.IsFloatValue = False
        Me.txtYil.Properties.Mask.EditMask = "d"
        '
        'txtAy
        '
        CType(Me.txtAy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtAy.Properties.Items.AddRange(New Object() {"Ocak", "Şubat", "Mart", "Nisan", "Mayıs", "Haziran", "Temmuz", "Ağustos", "Eylül", "Ekim", "Kasım", "Aralık"})
        '
        'txtDepartman
        '
        Me.txtDepartman.Properties.ValueMember = "ID"
        Me.txtDepartman.Properties.DisplayMember = "ADI"
        Me.txtDepartman.Properties.NullText = "Tümü"
        CType(Me.txtDepartman.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDepartman.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ADI", "Departman")})
        CType(Me.txtDepartman.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDepartman.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        '
        'txtPersonel
        '
        Me.txtPersonel.Properties.ValueMember = "PERID"
        Me.txtPersonel.Properties.DisplayMember = "PERSONEL"
        Me.txtPersonel.Properties.NullText = "Tümü"
        CType(Me.txtPersonel.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPersonel.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PERSONEL", "Personel")})
        CType(Me.txtPersonel.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtPersonel.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        '
        'txtYil
        '
        CType(Me.txtYil.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        '
        'txtAy
        '
        CType(Me.txtAy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        '
        'btnHesapla
        '
        Me.btnHesapla.Name = "btnHesapla"
        '
        'btnIptal
        '
        Me.btnIptal.Name = "btnIptal"
        '
        'btnDisaVer
        '
        Me.btnDisaVer.Name = "btnDisaVer"
        '
        'btnKaydet
        '
        Me.btnKaydet.Name = "btnKaydet"
        Me.btnKaydet.Enabled = False
        '
        'btnKapat
        '
        Me.btnKapat.Name = "btnKapat"
        Me.btnIptal.Enabled = False
        Me.btnDisaVer.Enabled = False
        '
        'barManagerPuantaj
        '
        Me.barManagerPuantaj.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barIslemler})
        Me.barManagerPuantaj.DockControls.Add(Me.barDockTop)
        Me.barManagerPuantaj.DockControls.Add(Me.barDockBottom)
        Me.barManagerPuantaj.DockControls.Add(Me.barDockLeft)
        Me.barManagerPuantaj.DockControls.Add(Me.barDockRight)
        Me.barManagerPuantaj.Form = Me
        Me.barManagerPuantaj.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnHesapla, Me.btnIptal, Me.btnKaydet, Me.btnDisaVer, Me.btnKapat})
        Me.barManagerPuantaj.MaxItemId = 5
        '
        'barIslemler
        '
        Me.barIslemler.BarName = "İşlemler"
        Me.barIslemler.DockCol = 0
        Me.barIslemler.DockRow = 0
        Me.barIslemler.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barIslemler.OptionsBar.AllowQuickCustomization = False
        Me.barIslemler.OptionsBar.DrawDragBorder = False
        Me.barIslemler.OptionsBar.UseWholeRow = True
        Me.barIslemler.Text = "İşlemler"
        Me.barIslemler.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnHesapla, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnIptal, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDisaVer, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        '
        'btnHesapla
        '
        Me.btnHesapla.Id = 0
        Me.btnHesapla.Caption = "Hesapla"
        Me.btnHesapla.ImageOptions.Image = My.Resources.Resources.refresh_16x16
        Me.btnHesapla.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        '
        'btnIptal
        '
        Me.btnIptal.Id = 1
        Me.btnIptal.Caption = "Durdur"
        Me.btnIptal.ImageOptions.Image = My.Resources.Resources.close_16x16
        '
        'btnKaydet
        '
        Me.btnKaydet.Id = 2
        Me.btnKaydet.Caption = "Kaydet"
        Me.btnKaydet.ImageOptions.Image = My.Resources.Resources.save_16x16
        Me.btnKaydet.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        '
        'btnDisaVer
        '
        Me.btnDisaVer.Id = 3
        Me.btnDisaVer.Caption = "Dışa Ver"
        Me.btnDisaVer.ImageOptions.Image = My.Resources.Resources.exportfile_16x16
        '
        'btnKapat
        '
        Me.btnKapat.Id = 4
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.ImageOptions.Image = My.Resources.Resources.close_16x16
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        '
        'barDockTop
        '
        Me.barDockTop.CausesValidation = False
        Me.barDockTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockTop.Manager = Me.barManagerPuantaj
        Me.barDockTop.Size = New System.Drawing.Size(1560, 24)
        '
        'barDockBottom
        '
        Me.barDockBottom.CausesValidation = False
        Me.barDockBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockBottom.Manager = Me.barManagerPuantaj
        '
        'barDockLeft
        '
        Me.barDockLeft.CausesValidation = False
        Me.barDockLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockLeft.Manager = Me.barManagerPuantaj
        '
        'barDockRight
        '
        Me.barDockRight.CausesValidation = False
        Me.barDockRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockRight.Manager = Me.barManagerPuantaj
        '
        'lblDonem
        '
        Me.lblDonem.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDonem.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblDonem.Size = New System.Drawing.Size(1560, 32)
        Me.lblDonem.Padding = New System.Windows.Forms.Padding(12, 4, 12, 4)
        Me.lblDonem.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblDonem.Appearance.Options.UseTextOptions = True
        '
        'lblBilgi
        '
        Me.lblBilgi.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBilgi.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblBilgi.Size = New System.Drawing.Size(1560, 65)
        Me.lblBilgi.Padding = New System.Windows.Forms.Padding(12, 4, 12, 4)
        Me.lblBilgi.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblBilgi.Appearance.Options.UseTextOptions = True
        '
        'lblDurum
        '
        Me.lblDurum.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDurum.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblDurum.Size = New System.Drawing.Size(1560, 30)
        Me.lblDurum.Padding = New System.Windows.Forms.Padding(12, 4, 12, 4)
        Me.lblDurum.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblDurum.Appearance.Options.UseTextOptions = True
        '
        'lblDonem
        '
        Me.lblDonem.Text = "Aylık Puantaj Özeti"
        Me.lblDonem.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblDonem.Appearance.Options.UseFont = True
        '
        'lblBilgi
        '
        Me.lblBilgi.Text = "Kesinti, İcra ve BES tutarları elle girilir; Net Ödenecek tutarından düşülür. Bordro Maaş elle girilir; Fark = Net Ödenecek - Bordro Maaş. Kaydet, tamamlanan ayın günlük puantajını ve kesintilerini birlikte kaydeder. Taban: takvim günü × 7,5 saat. Ücretsiz izin net plan süresiyle doğrudan kesilir; diğer eksik çalışma + raporlu gün başına 1:30, mesai ödenmese de önce fiilî %50 mesaiden düşülür. Kalan / 7:30 = tam eksik gün + artık saat; gün ücreti ve prim günü azalır, yalnız artık saat ayrıca kesilir. Prim tabanı takvim günüdür. %100 mesai ×2 ödenir. Muaf grupta mahsup uygulanır; mesai ödemesi sıfırdır. ¹ Hakediş avans, BES, icra ve diğer kesintiler öncesidir. Günlük detayda normal hakediş gün bazındadır; mahsup ay toplamında yapılır."
        '
        'gridPuantaj
        '
        Me.gridPuantaj.Name = "gridPuantaj"
        Me.gridPuantaj.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridPuantaj.MainView = Me.viewAylik
        Me.gridPuantaj.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.viewAylik, Me.viewGunluk})
        CType(Me.gridPuantaj, DevExpress.XtraEditors.Container.EditorContainer).ToolTipController = Me.saatToolTip
        CType(Me.gridPuantaj, DevExpress.XtraEditors.Container.EditorContainer).RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repoDurum})
        Me.gridPuantaj.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {New DevExpress.XtraGrid.GridLevelNode() With {.RelationName = "Gunluk", .LevelTemplate = Me.viewGunluk}})
        '
        'viewAylik
        '
        Me.viewAylik.GridControl = Me.gridPuantaj
        Me.viewAylik.Name = "viewAylik"
        Me.viewAylik.OptionsBehavior.Editable = False
        Me.viewAylik.OptionsBehavior.AutoPopulateColumns = False
        Me.viewAylik.OptionsLayout.Columns.AddNewColumns = True
        Me.viewAylik.OptionsLayout.Columns.RemoveOldColumns = True
        Me.viewAylik.OptionsView.ColumnAutoWidth = False
        Me.viewAylik.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.viewAylik.OptionsView.ShowGroupPanel = False
        Me.viewAylik.OptionsView.EnableAppearanceEvenRow = False
        '
        'viewGunluk
        '
        Me.viewGunluk.GridControl = Me.gridPuantaj
        Me.viewGunluk.Name = "viewGunluk"
        Me.viewGunluk.OptionsBehavior.Editable = False
        Me.viewGunluk.OptionsBehavior.AutoPopulateColumns = False
        Me.viewGunluk.OptionsView.ColumnAutoWidth = False
        Me.viewGunluk.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.viewGunluk.OptionsView.ShowGroupPanel = False
        Me.viewGunluk.OptionsView.EnableAppearanceEvenRow = True
        '
        'viewAylik
        '
        Me.viewAylik.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[True]
        Me.viewAylik.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[True]
        Me.viewAylik.OptionsView.ShowFooter = True
        Me.viewAylik.OptionsView.ShowAutoFilterRow = True
        Me.viewAylik.OptionsView.RowAutoHeight = True
        Me.viewAylik.OptionsDetail.ShowDetailTabs = False
        '
        'bandManuelKesinti
        '
        Me.bandManuelKesinti.Name = "bandManuelKesinti"
        Me.bandManuelKesinti.Caption = "Aylık Kesintiler / Net Ödeme"
        Me.bandManuelKesinti.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.bandManuelKesinti.AppearanceHeader.Options.UseBackColor = True
        Me.bandManuelKesinti.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.bandManuelKesinti.AppearanceHeader.Options.UseTextOptions = True
        '
        'repoKesintiTutar
        '
        Me.repoKesintiTutar.Name = "repoKesintiTutar"
        Me.repoKesintiTutar.MinValue = Decimal.Zero
        Me.repoKesintiTutar.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.repoKesintiTutar.Mask.EditMask = "n2"
        Me.repoKesintiTutar.Mask.UseMaskAsDisplayFormat = True
        '
        'gridPuantaj - kesinti editor kayıt ve kolonlar
        '
        CType(Me.gridPuantaj, DevExpress.XtraEditors.Container.EditorContainer).RepositoryItems.Add(Me.repoKesintiTutar)

        '
        'colKESINTI
        '
        Me.colKESINTI.Name = "colKESINTI"
        Me.colKESINTI.FieldName = "KESINTI"
        Me.colKESINTI.Caption = "Kesinti"
        Me.colKESINTI.Visible = True
        Me.colKESINTI.Width = 110
        Me.colKESINTI.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.colKESINTI.AppearanceHeader.Options.UseBackColor = True
        Me.colKESINTI.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.colKESINTI.AppearanceCell.Options.UseBackColor = True
        Me.colKESINTI.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colKESINTI.DisplayFormat.FormatString = "n2"
        Me.colKESINTI.OptionsColumn.AllowEdit = True
        Me.colKESINTI.ColumnEdit = Me.repoKesintiTutar
        Me.colKESINTI.Summary.Add(New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "KESINTI", "{0:n2}"))
        Me.bandManuelKesinti.Columns.Add(Me.colKESINTI)
        '
        'colICRA
        '
        Me.colICRA.Name = "colICRA"
        Me.colICRA.FieldName = "ICRA"
        Me.colICRA.Caption = "İcra"
        Me.colICRA.Visible = True
        Me.colICRA.Width = 110
        Me.colICRA.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.colICRA.AppearanceHeader.Options.UseBackColor = True
        Me.colICRA.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.colICRA.AppearanceCell.Options.UseBackColor = True
        Me.colICRA.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colICRA.DisplayFormat.FormatString = "n2"
        Me.colICRA.OptionsColumn.AllowEdit = True
        Me.colICRA.ColumnEdit = Me.repoKesintiTutar
        Me.colICRA.Summary.Add(New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ICRA", "{0:n2}"))
        Me.bandManuelKesinti.Columns.Add(Me.colICRA)
        '
        'colBES
        '
        Me.colBES.Name = "colBES"
        Me.colBES.FieldName = "BES"
        Me.colBES.Caption = "BES"
        Me.colBES.Visible = True
        Me.colBES.Width = 110
        Me.colBES.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.colBES.AppearanceHeader.Options.UseBackColor = True
        Me.colBES.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.colBES.AppearanceCell.Options.UseBackColor = True
        Me.colBES.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBES.DisplayFormat.FormatString = "n2"
        Me.colBES.OptionsColumn.AllowEdit = True
        Me.colBES.ColumnEdit = Me.repoKesintiTutar
        Me.colBES.Summary.Add(New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BES", "{0:n2}"))
        Me.bandManuelKesinti.Columns.Add(Me.colBES)
        '
        'colMANUELTOPLAM
        '
        Me.colMANUELTOPLAM.Name = "colMANUELTOPLAM"
        Me.colMANUELTOPLAM.FieldName = "MANUELTOPLAM"
        Me.colMANUELTOPLAM.Caption = "Toplam Kesinti"
        Me.colMANUELTOPLAM.Visible = True
        Me.colMANUELTOPLAM.Width = 110
        Me.colMANUELTOPLAM.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.colMANUELTOPLAM.AppearanceHeader.Options.UseBackColor = True
        Me.colMANUELTOPLAM.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.colMANUELTOPLAM.AppearanceCell.Options.UseBackColor = True
        Me.colMANUELTOPLAM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMANUELTOPLAM.DisplayFormat.FormatString = "n2"
        Me.colMANUELTOPLAM.OptionsColumn.AllowEdit = False
        Me.colMANUELTOPLAM.ColumnEdit = Me.repoKesintiTutar
        Me.colMANUELTOPLAM.Summary.Add(New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MANUELTOPLAM", "{0:n2}"))
        Me.bandManuelKesinti.Columns.Add(Me.colMANUELTOPLAM)
        '
        'colNETODENECEK
        '
        Me.colNETODENECEK.Name = "colNETODENECEK"
        Me.colNETODENECEK.FieldName = "NETODENECEK"
        Me.colNETODENECEK.Caption = "Net Ödenecek"
        Me.colNETODENECEK.Visible = True
        Me.colNETODENECEK.Width = 110
        Me.colNETODENECEK.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.colNETODENECEK.AppearanceHeader.Options.UseBackColor = True
        Me.colNETODENECEK.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.colNETODENECEK.AppearanceCell.Options.UseBackColor = True
        Me.colNETODENECEK.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colNETODENECEK.DisplayFormat.FormatString = "n2"
        Me.colNETODENECEK.OptionsColumn.AllowEdit = False
        Me.colNETODENECEK.ColumnEdit = Me.repoKesintiTutar
        Me.colNETODENECEK.Summary.Add(New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NETODENECEK", "{0:n2}"))
        Me.bandManuelKesinti.Columns.Add(Me.colNETODENECEK)

        '
        'repoBordroMaas
        '
        Me.repoBordroMaas.Name = "repoBordroMaas"
        Me.repoBordroMaas.MinValue = Decimal.Zero
        Me.repoBordroMaas.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.repoBordroMaas.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.repoBordroMaas.NullText = ""
        Me.repoBordroMaas.Mask.EditMask = "n2"
        Me.repoBordroMaas.Mask.UseMaskAsDisplayFormat = True
        '
        'gridPuantaj - bordro maaş editör kaydı
        '
        CType(Me.gridPuantaj, DevExpress.XtraEditors.Container.EditorContainer).RepositoryItems.Add(Me.repoBordroMaas)

        '
        'colBORDROMAAS
        '
        Me.colBORDROMAAS.Name = "colBORDROMAAS"
        Me.colBORDROMAAS.FieldName = "BORDROMAAS"
        Me.colBORDROMAAS.Caption = "Bordro Maaş"
        Me.colBORDROMAAS.Visible = True
        Me.colBORDROMAAS.Width = 110
        Me.colBORDROMAAS.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.colBORDROMAAS.AppearanceHeader.Options.UseBackColor = True
        Me.colBORDROMAAS.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.colBORDROMAAS.AppearanceCell.Options.UseBackColor = True
        Me.colBORDROMAAS.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBORDROMAAS.DisplayFormat.FormatString = "n2"
        Me.colBORDROMAAS.OptionsColumn.AllowEdit = True
        Me.colBORDROMAAS.ColumnEdit = Me.repoBordroMaas
        Me.colBORDROMAAS.Summary.Add(New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BORDROMAAS", "{0:n2}"))
        Me.bandManuelKesinti.Columns.Add(Me.colBORDROMAAS)
        Me.colBORDROMAAS.ToolTip = "Elle girilen aylık bordro maaş tutarı. Net Ödenecek tutarını değiştirmez; Fark hesabında kullanılır ve aylık Kaydet ile saklanır."
        Me.colBORDROMAAS.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colBORDROMAAS.AppearanceCell.Options.UseTextOptions = True
        Me.colBORDROMAAS.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colBORDROMAAS.AppearanceHeader.Options.UseTextOptions = True

        '
        'colFARK
        '
        Me.colFARK.Name = "colFARK"
        Me.colFARK.FieldName = "FARK"
        Me.colFARK.Caption = "Fark"
        Me.colFARK.Visible = True
        Me.colFARK.Width = 110
        Me.colFARK.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.colFARK.AppearanceHeader.Options.UseBackColor = True
        Me.colFARK.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.colFARK.AppearanceCell.Options.UseBackColor = True
        Me.colFARK.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colFARK.DisplayFormat.FormatString = "n2"
        Me.colFARK.OptionsColumn.AllowEdit = False
        Me.colFARK.Summary.Add(New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "FARK", "{0:n2}"))
        Me.bandManuelKesinti.Columns.Add(Me.colFARK)
        Me.colFARK.OptionsColumn.ReadOnly = True
        Me.colFARK.ToolTip = "Fark = Net Ödenecek - Bordro Maaş. Bordro maaş girilmemişse boş görünür. Eksi fark, bordro maaşın net ödenecek tutardan fazla olduğunu gösterir."
        Me.colFARK.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colFARK.AppearanceCell.Options.UseTextOptions = True
        Me.colFARK.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colFARK.AppearanceHeader.Options.UseTextOptions = True

        '
        'bandList
        '
        Me.viewAylik.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.bandPersonel, Me.bandAidiyet, Me.bandHak, Me.bandGun, Me.bandFiili, Me.bandFM50, Me.bandEksik, Me.bandOdenen, Me.bandIzin, Me.bandTatil, Me.bandUcret, Me.bandManuelKesinti, Me.bandDurum, Me.bandKayit, Me.bandEkBilgi})
        '
        'columnList
        '
        Me.viewAylik.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colPKNO, Me.colPERSONEL, Me.colHAZIR, Me.colUCRETHAZIR, Me.colPERID, Me.colFIRMA, Me.colDEPARTMAN, Me.colGRUP, Me.colMESAIKURALI, Me.colMESAIODE, Me.colISYERI, Me.colSAATUCRET, Me.colHAKEDISSAAT, Me.colHAKEDISGUN, Me.colODENENGUN, Me.colPRIMGUN, Me.colPRIMTABANGUN, Me.colHAKEDISSURE, Me.colHAKEDISDK, Me.colRAPORLUGUN, Me.colIZINLIGUN, Me.colKAPSAMGUN, Me.colGECERLIGUN, Me.colFIILIGUN, Me.colFIILINORMALSURE, Me.colFIILITOPLAMSAAT, Me.colFIILITOPLAMSURE, Me.colFIILINORMALDK, Me.colFIILINORMALSAAT, Me.colFIILITOPLAMDK, Me.colFM50SURE, Me.colFM100SURE, Me.colFM50SAAT, Me.colFM100SAAT, Me.colFM50DK, Me.colFM100DK, Me.colEKSIKSURE, Me.colRAPOREKSIKSURE, Me.colTOPLAMEKSIKSURE, Me.colMAHSUPSURE, Me.colKALANEKSIKSURE, Me.colEKSIKGUN, Me.colARTIKEKSIKSURE, Me.colEKSIKDK, Me.colEKSIKSAAT, Me.colRAPOREKSIKDK, Me.colRAPOREKSIKSAAT, Me.colTOPLAMEKSIKDK, Me.colTOPLAMEKSIKSAAT, Me.colMAHSUPDK, Me.colMAHSUPSAAT, Me.colKALANEKSIKDK, Me.colKALANEKSIKSAAT, Me.colARTIKEKSIKDK, Me.colARTIKEKSIKSAAT, Me.colKALANFM50SURE, Me.colKALANFM50DK, Me.colKALANFM50SAAT, Me.colODENENFM50SURE, Me.colODENENFM100SURE, Me.colODENENFM50DK, Me.colODENENFM50SAAT, Me.colODENENFM100DK, Me.colODENENFM100SAAT, Me.colYILLIKIZINSURE, Me.colMAZERETSURE, Me.colUCRETSIZSURE, Me.colRAPORSURE, Me.colYILLIKIZINDK, Me.colYILLIKIZINSAAT, Me.colMAZERETDK, Me.colMAZERETSAAT, Me.colUCRETSIZDK, Me.colUCRETSIZSAAT, Me.colRAPORDK, Me.colRAPORSAAT, Me.colHAFTATATILISURE, Me.colRESMITATILSURE, Me.colHAFTATATILIDK, Me.colHAFTATATILISAAT, Me.colRESMITATILDK, Me.colRESMITATILSAAT, Me.colTEMELUCRET, Me.colFM50TUTAR, Me.colFM100TUTAR, Me.colEKSIKKESINTI, Me.colMESAIODEMESI, Me.colUCRETEESASSAAT, Me.colTOPLAMHAKEDIS, Me.colKONTROLGUN, Me.colDURUM, Me.colAY, Me.colHESAPANI, Me.colKESINTI, Me.colICRA, Me.colBES, Me.colMANUELTOPLAM, Me.colNETODENECEK, Me.colBORDROMAAS, Me.colFARK, Me.colILKKAYITTAR, Me.colILKKAYITKULKOD, Me.colSONKAYITTAR, Me.colSONKAYITKULKOD, Me.colEKSAAT, Me.colEKSAATTUTAR, Me.colACIKLAMA})
        '
        'bandPersonel
        '
        Me.bandPersonel.Name = "bandPersonel"
        Me.bandPersonel.Caption = "Personel"
        Me.bandPersonel.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.bandPersonel.AppearanceHeader.Options.UseBackColor = True
        Me.bandPersonel.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.bandPersonel.AppearanceHeader.Options.UseForeColor = True
        Me.bandPersonel.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.bandPersonel.AppearanceHeader.Options.UseFont = True
        Me.bandPersonel.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.bandPersonel.AppearanceHeader.Options.UseTextOptions = True
        Me.bandPersonel.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        '
        'colPKNO
        '
        Me.colPKNO.Name = "colPKNO"
        Me.colPKNO.FieldName = "PKNO"
        Me.colPKNO.Caption = "PK No"
        Me.colPKNO.Width = 65
        Me.colPKNO.Visible = True
        Me.bandPersonel.Columns.Add(Me.colPKNO)
        Me.colPKNO.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.colPKNO.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.colPKNO.AppearanceHeader.Options.UseBackColor = True
        Me.colPKNO.AppearanceHeader.Options.UseForeColor = True
        Me.colPKNO.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.colPKNO.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.colPKNO.AppearanceCell.Options.UseBackColor = True
        Me.colPKNO.AppearanceCell.Options.UseForeColor = True
        '
        'colPERSONEL
        '
        Me.colPERSONEL.Name = "colPERSONEL"
        Me.colPERSONEL.FieldName = "PERSONEL"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class

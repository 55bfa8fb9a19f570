Partial Class FrmYillikCalismaPlani
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pnlGovde = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlSecim = New System.Windows.Forms.TableLayoutPanel()
        Me.lblAna = New DevExpress.XtraEditors.LabelControl()
        Me.txtAna = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblAlt = New DevExpress.XtraEditors.LabelControl()
        Me.txtAlt = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblYil = New DevExpress.XtraEditors.LabelControl()
        Me.txtYil = New DevExpress.XtraEditors.SpinEdit()
        Me.tablar = New DevExpress.XtraTab.XtraTabControl()
        Me.tabCalisma = New DevExpress.XtraTab.XtraTabPage()
        Me.tabTatil = New DevExpress.XtraTab.XtraTabPage()
        Me.tabTakvim = New DevExpress.XtraTab.XtraTabPage()
        Me.tabGruplar = New DevExpress.XtraTab.XtraTabPage()
        Me.tabPersonel = New DevExpress.XtraTab.XtraTabPage()
        Me.repoCalisma = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.repoTatil = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.repoSaat = New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit()
        Me.grdCalisma = New DevExpress.XtraGrid.GridControl()
        Me.viewCalisma = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.viewCalismaCol0 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.viewCalismaCol1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.viewCalismaCol2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.viewCalismaCol3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdTatil = New DevExpress.XtraGrid.GridControl()
        Me.viewTatil = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.viewTatilCol0 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.viewTatilCol1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.viewTatilCol2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.viewTatilCol3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.viewTatilCol4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlTakvim = New System.Windows.Forms.TableLayoutPanel()
        Me.takvim = New System.Windows.Forms.MonthCalendar()
        Me.lblTakvim = New DevExpress.XtraEditors.LabelControl()
        Me.pnlGruplar = New System.Windows.Forms.TableLayoutPanel()
        Me.grpGrupEdit = New DevExpress.XtraEditors.GroupControl()
        Me.pnlGrupEdit = New System.Windows.Forms.TableLayoutPanel()
        Me.lblGrupAna = New DevExpress.XtraEditors.LabelControl()
        Me.txtGrupAna = New DevExpress.XtraEditors.TextEdit()
        Me.lblGrupAlt = New DevExpress.XtraEditors.LabelControl()
        Me.txtGrupAlt = New DevExpress.XtraEditors.TextEdit()
        Me.chkGrupAktif = New DevExpress.XtraEditors.CheckEdit()
        Me.chkMesaiOdenir = New DevExpress.XtraEditors.CheckEdit()
        Me.colGrupMesai = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dockGrup = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.grdGruplar = New DevExpress.XtraGrid.GridControl()
        Me.viewGruplar = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.viewGruplarCol0 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.viewGruplarCol1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.viewGruplarCol2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlPersonel = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlPersonelEdit = New System.Windows.Forms.TableLayoutPanel()
        Me.lblPersonel = New DevExpress.XtraEditors.LabelControl()
        Me.txtPersonel = New DevExpress.XtraEditors.LookUpEdit()
        Me.dockAtama = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.lblAtama = New DevExpress.XtraEditors.LabelControl()
        Me.grdPersoneller = New DevExpress.XtraGrid.GridControl()
        Me.viewPersoneller = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.viewPersonellerCol0 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlAktar = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlTarih = New System.Windows.Forms.TableLayoutPanel()
        Me.lblBas = New DevExpress.XtraEditors.LabelControl()
        Me.txtBas = New DevExpress.XtraEditors.DateEdit()
        Me.lblBit = New DevExpress.XtraEditors.LabelControl()
        Me.txtBit = New DevExpress.XtraEditors.DateEdit()
        Me.grpCal = New DevExpress.XtraEditors.GroupControl()
        Me.pnlCal = New System.Windows.Forms.TableLayoutPanel()
        Me.lblCalPzt = New DevExpress.XtraEditors.LabelControl()
        Me.txtCalPzt = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblCalSal = New DevExpress.XtraEditors.LabelControl()
        Me.txtCalSal = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblCalCar = New DevExpress.XtraEditors.LabelControl()
        Me.txtCalCar = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblCalPer = New DevExpress.XtraEditors.LabelControl()
        Me.txtCalPer = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblCalCum = New DevExpress.XtraEditors.LabelControl()
        Me.txtCalCum = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblCalCmt = New DevExpress.XtraEditors.LabelControl()
        Me.txtCalCmt = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblCalPaz = New DevExpress.XtraEditors.LabelControl()
        Me.txtCalPaz = New DevExpress.XtraEditors.LookUpEdit()
        Me.dockCal = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.grpTat = New DevExpress.XtraEditors.GroupControl()
        Me.pnlTat = New System.Windows.Forms.TableLayoutPanel()
        Me.lblTatPzt = New DevExpress.XtraEditors.LabelControl()
        Me.txtTatPzt = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblTatSal = New DevExpress.XtraEditors.LabelControl()
        Me.txtTatSal = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblTatCar = New DevExpress.XtraEditors.LabelControl()
        Me.txtTatCar = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblTatPer = New DevExpress.XtraEditors.LabelControl()
        Me.txtTatPer = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblTatCum = New DevExpress.XtraEditors.LabelControl()
        Me.txtTatCum = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblTatCmt = New DevExpress.XtraEditors.LabelControl()
        Me.txtTatCmt = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblTatPaz = New DevExpress.XtraEditors.LabelControl()
        Me.txtTatPaz = New DevExpress.XtraEditors.LookUpEdit()
        Me.dockTat = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.grpOzel = New DevExpress.XtraEditors.GroupControl()
        Me.pnlOzel = New System.Windows.Forms.TableLayoutPanel()
        Me.lblOzel = New DevExpress.XtraEditors.LabelControl()
        Me.txtOzelTatil = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblTatBas = New DevExpress.XtraEditors.LabelControl()
        Me.txtTatilBas = New DevExpress.XtraEditors.TimeEdit()
        Me.lblTatBit = New DevExpress.XtraEditors.LabelControl()
        Me.txtTatilBit = New DevExpress.XtraEditors.TimeEdit()
        Me.dockOzel = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.lblTamGun = New DevExpress.XtraEditors.LabelControl()
        Me.lblPlanNot = New DevExpress.XtraEditors.LabelControl()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarTools0 = New DevExpress.XtraBars.Bar()
        Me.btnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYenile = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSaatTanim = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTatilTanim = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.BarTools1 = New DevExpress.XtraBars.Bar()
        Me.btnGrupKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGrupYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGrupSil = New DevExpress.XtraBars.BarButtonItem()
        Me.BarTools2 = New DevExpress.XtraBars.Bar()
        Me.btnAtamaKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAtamaYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAtamaSil = New DevExpress.XtraBars.BarButtonItem()
        Me.BarTools3 = New DevExpress.XtraBars.Bar()
        Me.btnCalismaAktar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarTools4 = New DevExpress.XtraBars.Bar()
        Me.btnTatilAktar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarTools5 = New DevExpress.XtraBars.Bar()
        Me.btnOzelTatil = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.txtAna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAlt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tablar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoCalisma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoTatil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoSaat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCalisma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.viewCalisma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdTatil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.viewTatil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpGrupEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrupAna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrupAlt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGrupAktif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMesaiOdenir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdGruplar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.viewGruplar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPersonel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPersoneller, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.viewPersoneller, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBas.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCalPzt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCalSal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCalCar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCalPer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCalCum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCalCmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCalPaz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpTat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTatPzt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTatSal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTatCar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTatPer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTatCum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTatCmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTatPaz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpOzel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzelTatil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTatilBas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTatilBit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.pnlGovde.SuspendLayout()
        Me.pnlSecim.SuspendLayout()
        Me.tablar.SuspendLayout()
        Me.tabCalisma.SuspendLayout()
        Me.tabTatil.SuspendLayout()
        Me.tabTakvim.SuspendLayout()
        Me.tabGruplar.SuspendLayout()
        Me.tabPersonel.SuspendLayout()
        Me.pnlTakvim.SuspendLayout()
        Me.pnlGruplar.SuspendLayout()
        Me.grpGrupEdit.SuspendLayout()
        Me.pnlGrupEdit.SuspendLayout()
        Me.pnlPersonel.SuspendLayout()
        Me.pnlPersonelEdit.SuspendLayout()
        Me.pnlAktar.SuspendLayout()
        Me.pnlTarih.SuspendLayout()
        Me.grpCal.SuspendLayout()
        Me.pnlCal.SuspendLayout()
        Me.grpTat.SuspendLayout()
        Me.pnlTat.SuspendLayout()
        Me.grpOzel.SuspendLayout()
        Me.pnlOzel.SuspendLayout()
        '
        'pnlGovde
        '
        Me.pnlGovde.Name = "pnlGovde"
        Me.pnlGovde.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGovde.ColumnCount = 2
        Me.pnlGovde.RowCount = 3
        Me.pnlGovde.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlGovde.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, _
                    100.0!))
        Me.pnlGovde.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, _
                    355.0!))
        Me.pnlGovde.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                    43.0!))
        Me.pnlGovde.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, _
                    100.0!))
        Me.pnlGovde.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                    31.0!))
        Me.Controls.Add(Me.pnlGovde)
        Me.pnlGovde.Padding = New System.Windows.Forms.Padding(10)
        '
        'pnlSecim
        '
        Me.pnlSecim.Name = "pnlSecim"
        Me.pnlSecim.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSecim.ColumnCount = 6
        Me.pnlSecim.RowCount = 1
        Me.pnlSecim.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlSecim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, _
                    70.0!))
        Me.pnlSecim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, _
                    50.0!))
        Me.pnlSecim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, _
                    70.0!))
        Me.pnlSecim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, _
                    50.0!))
        Me.pnlSecim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, _
                    35.0!))
        Me.pnlSecim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, _
                    95.0!))
        Me.pnlSecim.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, _
                    100.0!))
        Me.pnlGovde.Controls.Add(Me.pnlSecim, 0, 0)
        Me.pnlSecim.TabIndex = 0
        Me.pnlGovde.SetColumnSpan(Me.pnlSecim, 2)
        Me.pnlSecim.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'lblAna
        '
        Me.lblAna.Name = "lblAna"
        Me.lblAna.Text = "Ana Grup"
        Me.lblAna.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlSecim.Controls.Add(Me.lblAna, 0, 0)
        Me.lblAna.TabIndex = 0
        Me.lblAna.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtAna
        '
        Me.txtAna.Name = "txtAna"
        Me.pnlSecim.Controls.Add(Me.txtAna, 1, 0)
        Me.txtAna.TabIndex = 1
        Me.txtAna.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAna.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtAna.EnterMoveNextControl = True
        CType(Me.txtAna.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        CType(Me.txtAna.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo))
        '
        'lblAlt
        '
        Me.lblAlt.Name = "lblAlt"
        Me.lblAlt.Text = "Alt Grup"
        Me.lblAlt.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlSecim.Controls.Add(Me.lblAlt, 2, 0)
        Me.lblAlt.TabIndex = 2
        Me.lblAlt.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtAlt
        '
        Me.txtAlt.Name = "txtAlt"
        Me.pnlSecim.Controls.Add(Me.txtAlt, 3, 0)
        Me.txtAlt.TabIndex = 3
        Me.txtAlt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAlt.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtAlt.EnterMoveNextControl = True
        CType(Me.txtAlt.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtAlt.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ADI", "Bordro Alanı")})
        CType(Me.txtAlt.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember = "ID"
        CType(Me.txtAlt.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DisplayMember = "ADI"
        CType(Me.txtAlt.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = "Seçiniz..."
        CType(Me.txtAlt.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete))
        CType(Me.txtAlt.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        CType(Me.txtAlt.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = ""
        '
        'lblYil
        '
        Me.lblYil.Name = "lblYil"
        Me.lblYil.Text = "Yıl"
        Me.lblYil.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlSecim.Controls.Add(Me.lblYil, 4, 0)
        Me.lblYil.TabIndex = 4
        Me.lblYil.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtYil
        '
        Me.txtYil.Name = "txtYil"
        Me.pnlSecim.Controls.Add(Me.txtYil, 5, 0)
        Me.txtYil.TabIndex = 5
        Me.txtYil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtYil.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtYil.EnterMoveNextControl = True
        CType(Me.txtYil.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtYil.Properties.IsFloatValue = False
        Me.txtYil.Properties.MaxValue = New Decimal(New Integer() {32767, 0, 0, 0})
        CType(Me.txtYil.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "d"
        Me.txtYil.Properties.MinValue = New Decimal(New Integer() {1901, 0, 0, 0})
        Me.txtYil.Properties.MaxValue = New Decimal(New Integer() {2099, 0, 0, 0})
        '
        'tablar
        '
        Me.tablar.Name = "tablar"
        Me.pnlGovde.Controls.Add(Me.tablar, 0, 1)
        Me.tablar.TabIndex = 10
        Me.tablar.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'tabCalisma
        '
        Me.tabCalisma.Name = "tabCalisma"
        Me.tabCalisma.Text = "Çalışma Planı"
        '
        'tabTatil
        '
        Me.tabTatil.Name = "tabTatil"
        Me.tabTatil.Text = "Tatil Planı"
        '
        'tabTakvim
        '
        Me.tabTakvim.Name = "tabTakvim"
        Me.tabTakvim.Text = "Takvim"
        '
        'tabGruplar
        '
        Me.tabGruplar.Name = "tabGruplar"
        Me.tabGruplar.Text = "Grup Tanımları"
        '
        'tabPersonel
        '
        Me.tabPersonel.Name = "tabPersonel"
        Me.tabPersonel.Text = "Personel Eşleştirme"
        '
        'tablar
        '
        Me.tablar.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabCalisma, Me.tabTatil, Me.tabTakvim, Me.tabGruplar, Me.tabPersonel})
        Me.tablar.SelectedTabPage = Me.tabCalisma
        '
        'repoCalisma
        '
        Me.repoCalisma.Name = "repoCalisma"
        Me.repoCalisma.AutoHeight = False
        CType(Me.repoCalisma, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        CType(Me.repoCalisma, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        Me.repoCalisma.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ADI", "Tanım"))
        CType(Me.repoCalisma, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember = "ID"
        CType(Me.repoCalisma, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DisplayMember = "ADI"
        CType(Me.repoCalisma, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = ""
        '
        'repoTatil
        '
        Me.repoTatil.Name = "repoTatil"
        Me.repoTatil.AutoHeight = False
        CType(Me.repoTatil, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        CType(Me.repoTatil, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        Me.repoTatil.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ADI", "Tanım"))
        CType(Me.repoTatil, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember = "ID"
        CType(Me.repoTatil, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DisplayMember = "ADI"
        CType(Me.repoTatil, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = ""
        '
        'repoSaat
        '
        Me.repoSaat.Name = "repoSaat"
        Me.repoSaat.AutoHeight = False
        CType(Me.repoSaat, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        CType(Me.repoSaat, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        CType(Me.repoSaat, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "HH:mm"
        CType(Me.repoSaat, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
        '
        'grdCalisma
        '
        Me.grdCalisma.Name = "grdCalisma"
        Me.tabCalisma.Controls.Add(Me.grdCalisma)
        Me.grdCalisma.TabIndex = 0
        Me.grdCalisma.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'viewCalisma
        '
        Me.viewCalisma.Name = "viewCalisma"
        Me.grdCalisma.MainView = Me.viewCalisma
        Me.grdCalisma.MenuManager = Me.BarManager1
        Me.viewCalisma.GridControl = Me.grdCalisma
        Me.grdCalisma.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.viewCalisma})
        '
        'viewCalismaCol0
        '
        Me.viewCalismaCol0.Name = "viewCalismaCol0"
        Me.viewCalismaCol0.FieldName = "PLNTARIH"
        Me.viewCalismaCol0.Caption = "Plan Tarihi"
        Me.viewCalismaCol0.Visible = True
        Me.viewCalismaCol0.VisibleIndex = 0
        Me.viewCalismaCol0.Width = 100
        Me.viewCalismaCol0.AppearanceHeader.Options.UseTextOptions = True
        Me.viewCalismaCol0.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        '
        'viewCalismaCol1
        '
        Me.viewCalismaCol1.Name = "viewCalismaCol1"
        Me.viewCalismaCol1.FieldName = "GUNADI"
        Me.viewCalismaCol1.Caption = "Gün"
        Me.viewCalismaCol1.Visible = True
        Me.viewCalismaCol1.VisibleIndex = 1
        Me.viewCalismaCol1.Width = 100
        Me.viewCalismaCol1.AppearanceHeader.Options.UseTextOptions = True
        Me.viewCalismaCol1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        '
        'viewCalismaCol2
        '
        Me.viewCalismaCol2.Name = "viewCalismaCol2"
        Me.viewCalismaCol2.FieldName = "PLNCSTID"
        Me.viewCalismaCol2.Caption = "Çalışma Saati Tanımı"
        Me.viewCalismaCol2.Visible = True
        Me.viewCalismaCol2.VisibleIndex = 2
        Me.viewCalismaCol2.Width = 300
        Me.viewCalismaCol2.AppearanceHeader.Options.UseTextOptions = True
        Me.viewCalismaCol2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        '
        'viewCalismaCol3
        '
        Me.viewCalismaCol3.Name = "viewCalismaCol3"
        Me.viewCalismaCol3.FieldName = "PLNTATID"
        Me.viewCalismaCol3.Caption = "Tatil Tanımı"
        Me.viewCalismaCol3.Visible = True
        Me.viewCalismaCol3.VisibleIndex = 3
        Me.viewCalismaCol3.Width = 200
        Me.viewCalismaCol3.AppearanceHeader.Options.UseTextOptions = True
        Me.viewCalismaCol3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        '
        'viewCalisma AddRange
        '
        Me.viewCalisma.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.viewCalismaCol0, _
            Me.viewCalismaCol1, _
            Me.viewCalismaCol2, _
            Me.viewCalismaCol3})
        Me.viewCalisma.OptionsBehavior.Editable = False
        Me.viewCalisma.OptionsBehavior.AutoPopulateColumns = False
        Me.viewCalisma.OptionsView.ShowGroupPanel = False
        Me.viewCalisma.OptionsView.ShowAutoFilterRow = True
        Me.viewCalisma.OptionsView.ColumnAutoWidth = False
        Me.viewCalisma.OptionsLayout.Columns.RemoveOldColumns = True
        Me.viewCalisma.ColumnPanelRowHeight = 38
        '
        'grdTatil
        '
        Me.grdTatil.Name = "grdTatil"
        Me.tabTatil.Controls.Add(Me.grdTatil)
        Me.grdTatil.TabIndex = 0
        Me.grdTatil.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'viewTatil
        '
        Me.viewTatil.Name = "viewTatil"
        Me.grdTatil.MainView = Me.viewTatil
        Me.grdTatil.MenuManager = Me.BarManager1
        Me.viewTatil.GridControl = Me.grdTatil
        Me.grdTatil.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.viewTatil})
        '
        'viewTatilCol0
        '
        Me.viewTatilCol0.Name = "viewTatilCol0"
        Me.viewTatilCol0.FieldName = "PLNTARIH"
        Me.viewTatilCol0.Caption = "Plan Tarihi"
        Me.viewTatilCol0.Visible = True
        Me.viewTatilCol0.VisibleIndex = 0
        Me.viewTatilCol0.Width = 100
        Me.viewTatilCol0.AppearanceHeader.Options.UseTextOptions = True
        Me.viewTatilCol0.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        '
        'viewTatilCol1
        '
        Me.viewTatilCol1.Name = "viewTatilCol1"
        Me.viewTatilCol1.FieldName = "GUNADI"
        Me.viewTatilCol1.Caption = "Gün"
        Me.viewTatilCol1.Visible = True
        Me.viewTatilCol1.VisibleIndex = 1
        Me.viewTatilCol1.Width = 100
        Me.viewTatilCol1.AppearanceHeader.Options.UseTextOptions = True
        Me.viewTatilCol1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        '
        'viewTatilCol2
        '
        Me.viewTatilCol2.Name = "viewTatilCol2"
        Me.viewTatilCol2.FieldName = "PLNTATID"
        Me.viewTatilCol2.Caption = "Tatil Tanımı"
        Me.viewTatilCol2.Visible = True
        Me.viewTatilCol2.VisibleIndex = 2
        Me.viewTatilCol2.Width = 220
        Me.viewTatilCol2.AppearanceHeader.Options.UseTextOptions = True
        Me.viewTatilCol2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        '
        'viewTatilCol3
        '
        Me.viewTatilCol3.Name = "viewTatilCol3"
        Me.viewTatilCol3.FieldName = "PLNTATBAS"
        Me.viewTatilCol3.Caption = "Tatil Başlangıç"
        Me.viewTatilCol3.Visible = True
        Me.viewTatilCol3.VisibleIndex = 3
        Me.viewTatilCol3.Width = 110
        Me.viewTatilCol3.AppearanceHeader.Options.UseTextOptions = True
        Me.viewTatilCol3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        '
        'viewTatilCol4
        '
        Me.viewTatilCol4.Name = "viewTatilCol4"
        Me.viewTatilCol4.FieldName = "PLNTATBIT"
        Me.viewTatilCol4.Caption = "Tatil Bitiş"
        Me.viewTatilCol4.Visible = True
        Me.viewTatilCol4.VisibleIndex = 4
        Me.viewTatilCol4.Width = 110
        Me.viewTatilCol4.AppearanceHeader.Options.UseTextOptions = True
        Me.viewTatilCol4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        '
        'viewTatil AddRange
        '
        Me.viewTatil.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.viewTatilCol0, _
            Me.viewTatilCol1, _
            Me.viewTatilCol2, _
            Me.viewTatilCol3, _
            Me.viewTatilCol4})
        Me.viewTatil.OptionsBehavior.Editable = False
        Me.viewTatil.OptionsBehavior.AutoPopulateColumns = False
        Me.viewTatil.OptionsView.ShowGroupPanel = False
        Me.viewTatil.OptionsView.ShowAutoFilterRow = True
        Me.viewTatil.OptionsView.ColumnAutoWidth = False
        Me.viewTatil.OptionsLayout.Columns.RemoveOldColumns = True
        Me.viewTatil.ColumnPanelRowHeight = 38
        '
        'grdCalisma RepositoryItems
        '
        Me.grdCalisma.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repoCalisma, Me.repoTatil, Me.repoSaat})
        Me.viewCalisma.OptionsBehavior.Editable = True
        Me.viewCalismaCol0.OptionsColumn.AllowEdit = False
        Me.viewCalismaCol0.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.viewCalismaCol0.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.viewCalismaCol1.OptionsColumn.AllowEdit = False
        Me.viewCalismaCol2.ColumnEdit = Me.repoCalisma
        Me.viewCalismaCol3.OptionsColumn.AllowEdit = False
        Me.viewCalismaCol3.ColumnEdit = Me.repoTatil
        '
        'grdTatil RepositoryItems
        '
        Me.grdTatil.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repoCalisma, Me.repoTatil, Me.repoSaat})
        Me.viewTatil.OptionsBehavior.Editable = True
        Me.viewTatilCol0.OptionsColumn.AllowEdit = False
        Me.viewTatilCol0.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.viewTatilCol0.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.viewTatilCol1.OptionsColumn.AllowEdit = False
        Me.viewTatilCol2.ColumnEdit = Me.repoTatil
        Me.viewTatilCol3.ColumnEdit = Me.repoSaat
        Me.viewTatilCol4.ColumnEdit = Me.repoSaat
        '
        'pnlTakvim
        '
        Me.pnlTakvim.Name = "pnlTakvim"
        Me.tabTakvim.Controls.Add(Me.pnlTakvim)
        Me.pnlTakvim.TabIndex = 0
        Me.pnlTakvim.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTakvim.ColumnCount = 1
        Me.pnlTakvim.RowCount = 2
        Me.pnlTakvim.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlTakvim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, _
                                                                     100.0!))
        Me.pnlTakvim.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, _
                                                                     100.0!))
        Me.pnlTakvim.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                                                                     50.0!))
        '
        'takvim
        '
        Me.takvim.Name = "takvim"
        Me.pnlTakvim.Controls.Add(Me.takvim, 0, 0)
        Me.takvim.TabIndex = 0
        Me.takvim.Dock = System.Windows.Forms.DockStyle.Fill
        Me.takvim.Dock = System.Windows.Forms.DockStyle.None
        Me.takvim.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.takvim.CalendarDimensions = New System.Drawing.Size(3, 4)
        Me.takvim.MaxSelectionCount = 1
        Me.takvim.FirstDayOfWeek = System.Windows.Forms.Day.Monday
        '
        'lblTakvim
        '
        Me.lblTakvim.Name = "lblTakvim"
        Me.lblTakvim.Text = "Kalın tarihler tatil planı bulunan günlerdir. Ayrıntı için günü seçiniz."
        Me.lblTakvim.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlTakvim.Controls.Add(Me.lblTakvim, 0, 1)
        Me.lblTakvim.TabIndex = 10
        Me.lblTakvim.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'pnlGruplar
        '
        Me.pnlGruplar.Name = "pnlGruplar"
        Me.tabGruplar.Controls.Add(Me.pnlGruplar)
        Me.pnlGruplar.TabIndex = 0
        Me.pnlGruplar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGruplar.ColumnCount = 1
        Me.pnlGruplar.RowCount = 3
        Me.pnlGruplar.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlGruplar.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, _
                                                                     100.0!))
        Me.pnlGruplar.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                    160.0!))
        Me.pnlGruplar.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                    30.0!))
        Me.pnlGruplar.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, _
                    100.0!))
        '
        'grpGrupEdit
        '
        Me.grpGrupEdit.Name = "grpGrupEdit"
        Me.grpGrupEdit.Text = "Ana / Alt Grup"
        Me.pnlGruplar.Controls.Add(Me.grpGrupEdit, 0, 0)
        Me.grpGrupEdit.TabIndex = 0
        Me.grpGrupEdit.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'pnlGrupEdit
        '
        Me.pnlGrupEdit.Name = "pnlGrupEdit"
        Me.grpGrupEdit.Controls.Add(Me.pnlGrupEdit)
        Me.pnlGrupEdit.TabIndex = 0
        Me.pnlGrupEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGrupEdit.ColumnCount = 2
        Me.pnlGrupEdit.RowCount = 4
        Me.pnlGrupEdit.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlGrupEdit.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, _
                                                                       95.0!))
        Me.pnlGrupEdit.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, _
                                                                       100.0!))
        Me.pnlGrupEdit.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                                                                       30.0!))
        Me.pnlGrupEdit.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                                                                       30.0!))
        Me.pnlGrupEdit.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                                                                       30.0!))
        Me.pnlGrupEdit.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                                                                       30.0!))
        Me.pnlGrupEdit.Padding = New System.Windows.Forms.Padding(8)
        '
        'lblGrupAna
        '
        Me.lblGrupAna.Name = "lblGrupAna"
        Me.lblGrupAna.Text = "Ana Grup Adı"
        Me.lblGrupAna.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlGrupEdit.Controls.Add(Me.lblGrupAna, 0, 0)
        Me.lblGrupAna.TabIndex = 0
        Me.lblGrupAna.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtGrupAna
        '
        Me.txtGrupAna.Name = "txtGrupAna"
        Me.pnlGrupEdit.Controls.Add(Me.txtGrupAna, 1, 0)
        Me.txtGrupAna.TabIndex = 1
        Me.txtGrupAna.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtGrupAna.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtGrupAna.EnterMoveNextControl = True
        Me.txtGrupAna.Properties.MaxLength = 60
        '
        'lblGrupAlt
        '
        Me.lblGrupAlt.Name = "lblGrupAlt"
        Me.lblGrupAlt.Text = "Alt Grup Adı"
        Me.lblGrupAlt.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlGrupEdit.Controls.Add(Me.lblGrupAlt, 0, 1)
        Me.lblGrupAlt.TabIndex = 10
        Me.lblGrupAlt.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtGrupAlt
        '
        Me.txtGrupAlt.Name = "txtGrupAlt"
        Me.pnlGrupEdit.Controls.Add(Me.txtGrupAlt, 1, 1)
        Me.txtGrupAlt.TabIndex = 11
        Me.txtGrupAlt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtGrupAlt.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtGrupAlt.EnterMoveNextControl = True
        Me.txtGrupAlt.Properties.MaxLength = 60
        '
        'chkGrupAktif
        '
        Me.chkGrupAktif.Name = "chkGrupAktif"
        Me.pnlGrupEdit.Controls.Add(Me.chkGrupAktif, 1, 2)
        Me.chkGrupAktif.TabIndex = 21
        Me.chkGrupAktif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkGrupAktif.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.chkGrupAktif.EnterMoveNextControl = True
        Me.chkGrupAktif.Properties.Caption = "Aktif Grup"
        '
        'chkMesaiOdenir
        '
        Me.chkMesaiOdenir.Name = "chkMesaiOdenir"
        Me.pnlGrupEdit.Controls.Add(Me.chkMesaiOdenir, 1, 3)
        Me.chkMesaiOdenir.TabIndex = 22
        Me.chkMesaiOdenir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkMesaiOdenir.EnterMoveNextControl = True
        Me.chkMesaiOdenir.Properties.Caption = "Fazla mesai ödenir (%50 / %100 dahil tüm mesailer)"
        Me.chkMesaiOdenir.ToolTip = "Seçili değilse tüm mesai ödemeleri sıfırdır. Eksik süreler yine fiilî %50 mesaid" & _
                                    "en mahsup edilir; mesaiyi aşan eksik ücret hesabına girer."
        '
        'dockGrup
        '
        Me.dockGrup.Name = "dockGrup"
        Me.pnlGruplar.Controls.Add(Me.dockGrup, 0, 1)
        Me.dockGrup.TabIndex = 10
        Me.dockGrup.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'grdGruplar
        '
        Me.grdGruplar.Name = "grdGruplar"
        Me.grdGruplar.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'viewGruplar
        '
        Me.viewGruplar.Name = "viewGruplar"
        Me.grdGruplar.MainView = Me.viewGruplar
        Me.grdGruplar.MenuManager = Me.BarManager1
        Me.viewGruplar.GridControl = Me.grdGruplar
        Me.grdGruplar.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.viewGruplar})
        '
        'viewGruplarCol0
        '
        Me.viewGruplarCol0.Name = "viewGruplarCol0"
        Me.viewGruplarCol0.FieldName = "CGRANA"
        Me.viewGruplarCol0.Caption = "Ana Grup"
        Me.viewGruplarCol0.Visible = True
        Me.viewGruplarCol0.VisibleIndex = 0
        Me.viewGruplarCol0.Width = 330
        Me.viewGruplarCol0.AppearanceHeader.Options.UseTextOptions = True
        Me.viewGruplarCol0.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        '
        'viewGruplarCol1
        '
        Me.viewGruplarCol1.Name = "viewGruplarCol1"
        Me.viewGruplarCol1.FieldName = "CGRALT"
        Me.viewGruplarCol1.Caption = "Alt Grup"
        Me.viewGruplarCol1.Visible = True
        Me.viewGruplarCol1.VisibleIndex = 1
        Me.viewGruplarCol1.Width = 330
        Me.viewGruplarCol1.AppearanceHeader.Options.UseTextOptions = True
        Me.viewGruplarCol1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        '
        'viewGruplarCol2
        '
        Me.viewGruplarCol2.Name = "viewGruplarCol2"
        Me.viewGruplarCol2.FieldName = "CGRAKTIF"
        Me.viewGruplarCol2.Caption = "Aktif"
        Me.viewGruplarCol2.Visible = True
        Me.viewGruplarCol2.VisibleIndex = 2
        Me.viewGruplarCol2.Width = 90
        Me.viewGruplarCol2.AppearanceHeader.Options.UseTextOptions = True
        Me.viewGruplarCol2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        '
        'colGrupMesai
        '
        Me.colGrupMesai.Name = "colGrupMesai"
        Me.colGrupMesai.FieldName = "CGRMESAIODE"
        Me.colGrupMesai.Caption = "Mesai Ödenir"
        Me.colGrupMesai.Visible = True
        Me.colGrupMesai.VisibleIndex = 3
        Me.colGrupMesai.Width = 100
        '
        'viewGruplar AddRange
        '
        Me.viewGruplar.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.viewGruplarCol0, _
            Me.viewGruplarCol1, _
            Me.viewGruplarCol2, _
            Me.colGrupMesai})
        Me.viewGruplar.OptionsBehavior.Editable = False
        Me.viewGruplar.OptionsBehavior.AutoPopulateColumns = False
        Me.viewGruplar.OptionsView.ShowGroupPanel = False
        Me.viewGruplar.OptionsView.ShowAutoFilterRow = True
        Me.viewGruplar.OptionsView.ColumnAutoWidth = False
        Me.viewGruplar.OptionsLayout.Columns.RemoveOldColumns = True
        Me.viewGruplar.ColumnPanelRowHeight = 38
        Me.pnlGruplar.Controls.Add(Me.grdGruplar, 0, 2)
        Me.grdGruplar.TabIndex = 20
        Me.grdGruplar.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'pnlPersonel
        '
        Me.pnlPersonel.Name = "pnlPersonel"
        Me.tabPersonel.Controls.Add(Me.pnlPersonel)
        Me.pnlPersonel.TabIndex = 0
        Me.pnlPersonel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPersonel.ColumnCount = 1
        Me.pnlPersonel.RowCount = 4
        Me.pnlPersonel.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlPersonel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, _
                                                                     100.0!))
        Me.pnlPersonel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                    48.0!))
        Me.pnlPersonel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                    30.0!))
        Me.pnlPersonel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                    44.0!))
        Me.pnlPersonel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, _
                    100.0!))
        '
        'pnlPersonelEdit
        '
        Me.pnlPersonelEdit.Name = "pnlPersonelEdit"
        Me.pnlPersonelEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPersonelEdit.ColumnCount = 2
        Me.pnlPersonelEdit.RowCount = 1
        Me.pnlPersonelEdit.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlPersonelEdit.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, _
                                                                       90.0!))
        Me.pnlPersonelEdit.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, _
                                                                       100.0!))
        Me.pnlPersonelEdit.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, _
                                                                       100.0!))
        Me.pnlPersonel.Controls.Add(Me.pnlPersonelEdit, 0, 0)
        Me.pnlPersonelEdit.TabIndex = 0
        Me.pnlPersonelEdit.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'lblPersonel
        '
        Me.lblPersonel.Name = "lblPersonel"
        Me.lblPersonel.Text = "Personel"
        Me.lblPersonel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlPersonelEdit.Controls.Add(Me.lblPersonel, 0, 0)
        Me.lblPersonel.TabIndex = 0
        Me.lblPersonel.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtPersonel
        '
        Me.txtPersonel.Name = "txtPersonel"
        Me.pnlPersonelEdit.Controls.Add(Me.txtPersonel, 1, 0)
        Me.txtPersonel.TabIndex = 1
        Me.txtPersonel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPersonel.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtPersonel.EnterMoveNextControl = True
        CType(Me.txtPersonel.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtPersonel.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ADI", "Bordro Alanı")})
        CType(Me.txtPersonel.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember = "ID"
        CType(Me.txtPersonel.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DisplayMember = "ADI"
        CType(Me.txtPersonel.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = "Seçiniz..."
        CType(Me.txtPersonel.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete))
        CType(Me.txtPersonel.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        CType(Me.txtPersonel.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = ""
        '
        'dockAtama
        '
        Me.dockAtama.Name = "dockAtama"
        Me.pnlPersonel.Controls.Add(Me.dockAtama, 0, 1)
        Me.dockAtama.TabIndex = 10
        Me.dockAtama.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'lblAtama
        '
        Me.lblAtama.Name = "lblAtama"
        Me.lblAtama.Text = "Personel seçili alt gruba bağlanır. Önceki grubu varsa güncellenir; puantaj güncel" & _
                           " grubuna göre hesaplanır."
        Me.lblAtama.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlPersonel.Controls.Add(Me.lblAtama, 0, 2)
        Me.lblAtama.TabIndex = 20
        Me.lblAtama.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'grdPersoneller
        '
        Me.grdPersoneller.Name = "grdPersoneller"
        Me.grdPersoneller.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'viewPersoneller
        '
        Me.viewPersoneller.Name = "viewPersoneller"
        Me.grdPersoneller.MainView = Me.viewPersoneller
        Me.grdPersoneller.MenuManager = Me.BarManager1
        Me.viewPersoneller.GridControl = Me.grdPersoneller
        Me.grdPersoneller.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.viewPersoneller})
        '
        'viewPersonellerCol0
        '
        Me.viewPersonellerCol0.Name = "viewPersonellerCol0"
        Me.viewPersonellerCol0.FieldName = "PERSONEL"
        Me.viewPersonellerCol0.Caption = "Bu Gruptaki Personeller"
        Me.viewPersonellerCol0.Visible = True
        Me.viewPersonellerCol0.VisibleIndex = 0
        Me.viewPersonellerCol0.Width = 680
        Me.viewPersonellerCol0.AppearanceHeader.Options.UseTextOptions = True
        Me.viewPersonellerCol0.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        '
        'viewPersoneller AddRange
        '
        Me.viewPersoneller.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.viewPersonellerCol0})
        Me.viewPersoneller.OptionsBehavior.Editable = False
        Me.viewPersoneller.OptionsBehavior.AutoPopulateColumns = False
        Me.viewPersoneller.OptionsView.ShowGroupPanel = False
        Me.viewPersoneller.OptionsView.ShowAutoFilterRow = True
        Me.viewPersoneller.OptionsView.ColumnAutoWidth = False
        Me.viewPersoneller.OptionsLayout.Columns.RemoveOldColumns = True
        Me.viewPersoneller.ColumnPanelRowHeight = 38
        Me.pnlPersonel.Controls.Add(Me.grdPersoneller, 0, 3)
        Me.grdPersoneller.TabIndex = 30
        Me.grdPersoneller.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'pnlAktar
        '
        Me.pnlAktar.Name = "pnlAktar"
        Me.pnlAktar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlAktar.ColumnCount = 1
        Me.pnlAktar.RowCount = 5
        Me.pnlAktar.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlAktar.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, _
                                                                     100.0!))
        Me.pnlAktar.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                    66.0!))
        Me.pnlAktar.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                    227.0!))
        Me.pnlAktar.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                    227.0!))
        Me.pnlAktar.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                    160.0!))
        Me.pnlAktar.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, _
                    100.0!))
        Me.pnlGovde.Controls.Add(Me.pnlAktar, 1, 1)
        Me.pnlAktar.TabIndex = 11
        Me.pnlAktar.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'pnlTarih
        '
        Me.pnlTarih.Name = "pnlTarih"
        Me.pnlTarih.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTarih.ColumnCount = 2
        Me.pnlTarih.RowCount = 2
        Me.pnlTarih.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlTarih.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, _
                    78.0!))
        Me.pnlTarih.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, _
                    100.0!))
        Me.pnlTarih.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                    30.0!))
        Me.pnlTarih.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                    30.0!))
        Me.pnlAktar.Controls.Add(Me.pnlTarih, 0, 0)
        Me.pnlTarih.TabIndex = 0
        Me.pnlTarih.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'lblBas
        '
        Me.lblBas.Name = "lblBas"
        Me.lblBas.Text = "Başlangıç"
        Me.lblBas.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlTarih.Controls.Add(Me.lblBas, 0, 0)
        Me.lblBas.TabIndex = 0
        Me.lblBas.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtBas
        '
        Me.txtBas.Name = "txtBas"
        Me.pnlTarih.Controls.Add(Me.txtBas, 1, 0)
        Me.txtBas.TabIndex = 1
        Me.txtBas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBas.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtBas.EnterMoveNextControl = True
        CType(Me.txtBas.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo))
        CType(Me.txtBas.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo))
        CType(Me.txtBas.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "dd.MM.yyyy"
        CType(Me.txtBas.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
        '
        'lblBit
        '
        Me.lblBit.Name = "lblBit"
        Me.lblBit.Text = "Bitiş"
        Me.lblBit.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlTarih.Controls.Add(Me.lblBit, 0, 1)
        Me.lblBit.TabIndex = 10
        Me.lblBit.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtBit
        '
        Me.txtBit.Name = "txtBit"
        Me.pnlTarih.Controls.Add(Me.txtBit, 1, 1)
        Me.txtBit.TabIndex = 11
        Me.txtBit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBit.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtBit.EnterMoveNextControl = True
        CType(Me.txtBit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo))
        CType(Me.txtBit.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo))
        CType(Me.txtBit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "dd.MM.yyyy"
        CType(Me.txtBit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
        '
        'grpCal
        '
        Me.grpCal.Name = "grpCal"
        Me.grpCal.Text = "Haftalık Çalışma Tanımı"
        Me.pnlAktar.Controls.Add(Me.grpCal, 0, 1)
        Me.grpCal.TabIndex = 10
        Me.grpCal.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'pnlCal
        '
        Me.pnlCal.Name = "pnlCal"
        Me.grpCal.Controls.Add(Me.pnlCal)
        Me.pnlCal.TabIndex = 0
        Me.pnlCal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlCal.ColumnCount = 2
        Me.pnlCal.RowCount = 8
        Me.pnlCal.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlCal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, _
                    78.0!))
        Me.pnlCal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, _
                    100.0!))
        Me.pnlCal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                    24.0!))
        Me.pnlCal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                    24.0!))
        Me.pnlCal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                    24.0!))
        Me.pnlCal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                    24.0!))
        Me.pnlCal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                    24.0!))
        Me.pnlCal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                    24.0!))
        Me.pnlCal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                    24.0!))
        Me.pnlCal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                    30.0!))
        Me.pnlCal.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        '
        'lblCalPzt
        '
        Me.lblCalPzt.Name = "lblCalPzt"
        Me.lblCalPzt.Text = "Pazartesi"
        Me.lblCalPzt.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlCal.Controls.Add(Me.lblCalPzt, 0, 0)
        Me.lblCalPzt.TabIndex = 0
        Me.lblCalPzt.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtCalPzt
        '
        Me.txtCalPzt.Name = "txtCalPzt"
        Me.pnlCal.Controls.Add(Me.txtCalPzt, 1, 0)
        Me.txtCalPzt.TabIndex = 1
        Me.txtCalPzt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCalPzt.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtCalPzt.EnterMoveNextControl = True
        CType(Me.txtCalPzt.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtCalPzt.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ADI", "Bordro Alanı")})
        CType(Me.txtCalPzt.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember = "ID"
        CType(Me.txtCalPzt.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DisplayMember = "ADI"
        CType(Me.txtCalPzt.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = "Seçiniz..."
        CType(Me.txtCalPzt.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete))
        CType(Me.txtCalPzt.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        CType(Me.txtCalPzt.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = ""
        '
        'lblCalSal
        '
        Me.lblCalSal.Name = "lblCalSal"
        Me.lblCalSal.Text = "Salı"
        Me.lblCalSal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlCal.Controls.Add(Me.lblCalSal, 0, 1)
        Me.lblCalSal.TabIndex = 10
        Me.lblCalSal.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtCalSal
        '
        Me.txtCalSal.Name = "txtCalSal"
        Me.pnlCal.Controls.Add(Me.txtCalSal, 1, 1)
        Me.txtCalSal.TabIndex = 11
        Me.txtCalSal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCalSal.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtCalSal.EnterMoveNextControl = True
        CType(Me.txtCalSal.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtCalSal.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ADI", "Bordro Alanı")})
        CType(Me.txtCalSal.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember = "ID"
        CType(Me.txtCalSal.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DisplayMember = "ADI"
        CType(Me.txtCalSal.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = "Seçiniz..."
        CType(Me.txtCalSal.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete))
        CType(Me.txtCalSal.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        CType(Me.txtCalSal.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = ""
        '
        'lblCalCar
        '
        Me.lblCalCar.Name = "lblCalCar"
        Me.lblCalCar.Text = "Çarşamba"
        Me.lblCalCar.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlCal.Controls.Add(Me.lblCalCar, 0, 2)
        Me.lblCalCar.TabIndex = 20
        Me.lblCalCar.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtCalCar
        '
        Me.txtCalCar.Name = "txtCalCar"
        Me.pnlCal.Controls.Add(Me.txtCalCar, 1, 2)
        Me.txtCalCar.TabIndex = 21
        Me.txtCalCar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCalCar.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtCalCar.EnterMoveNextControl = True
        CType(Me.txtCalCar.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtCalCar.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ADI", "Bordro Alanı")})
        CType(Me.txtCalCar.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember = "ID"
        CType(Me.txtCalCar.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DisplayMember = "ADI"
        CType(Me.txtCalCar.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = "Seçiniz..."
        CType(Me.txtCalCar.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete))
        CType(Me.txtCalCar.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        CType(Me.txtCalCar.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = ""
        '
        'lblCalPer
        '
        Me.lblCalPer.Name = "lblCalPer"
        Me.lblCalPer.Text = "Perşembe"
        Me.lblCalPer.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlCal.Controls.Add(Me.lblCalPer, 0, 3)
        Me.lblCalPer.TabIndex = 30
        Me.lblCalPer.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtCalPer
        '
        Me.txtCalPer.Name = "txtCalPer"
        Me.pnlCal.Controls.Add(Me.txtCalPer, 1, 3)
        Me.txtCalPer.TabIndex = 31
        Me.txtCalPer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCalPer.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtCalPer.EnterMoveNextControl = True
        CType(Me.txtCalPer.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtCalPer.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ADI", "Bordro Alanı")})
        CType(Me.txtCalPer.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember = "ID"
        CType(Me.txtCalPer.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DisplayMember = "ADI"
        CType(Me.txtCalPer.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = "Seçiniz..."
        CType(Me.txtCalPer.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete))
        CType(Me.txtCalPer.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        CType(Me.txtCalPer.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = ""
        '
        'lblCalCum
        '
        Me.lblCalCum.Name = "lblCalCum"
        Me.lblCalCum.Text = "Cuma"
        Me.lblCalCum.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlCal.Controls.Add(Me.lblCalCum, 0, 4)
        Me.lblCalCum.TabIndex = 40
        Me.lblCalCum.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtCalCum
        '
        Me.txtCalCum.Name = "txtCalCum"
        Me.pnlCal.Controls.Add(Me.txtCalCum, 1, 4)
        Me.txtCalCum.TabIndex = 41
        Me.txtCalCum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCalCum.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtCalCum.EnterMoveNextControl = True
        CType(Me.txtCalCum.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtCalCum.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ADI", "Bordro Alanı")})
        CType(Me.txtCalCum.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember = "ID"
        CType(Me.txtCalCum.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DisplayMember = "ADI"
        CType(Me.txtCalCum.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = "Seçiniz..."
        CType(Me.txtCalCum.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete))
        CType(Me.txtCalCum.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        CType(Me.txtCalCum.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = ""
        '
        'lblCalCmt
        '
        Me.lblCalCmt.Name = "lblCalCmt"
        Me.lblCalCmt.Text = "Cumartesi"
        Me.lblCalCmt.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlCal.Controls.Add(Me.lblCalCmt, 0, 5)
        Me.lblCalCmt.TabIndex = 50
        Me.lblCalCmt.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtCalCmt
        '
        Me.txtCalCmt.Name = "txtCalCmt"
        Me.pnlCal.Controls.Add(Me.txtCalCmt, 1, 5)
        Me.txtCalCmt.TabIndex = 51
        Me.txtCalCmt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCalCmt.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtCalCmt.EnterMoveNextControl = True
        CType(Me.txtCalCmt.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtCalCmt.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ADI", "Bordro Alanı")})
        CType(Me.txtCalCmt.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember = "ID"
        CType(Me.txtCalCmt.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DisplayMember = "ADI"
        CType(Me.txtCalCmt.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = "Seçiniz..."
        CType(Me.txtCalCmt.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete))
        CType(Me.txtCalCmt.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        CType(Me.txtCalCmt.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = ""
        '
        'lblCalPaz
        '
        Me.lblCalPaz.Name = "lblCalPaz"
        Me.lblCalPaz.Text = "Pazar"
        Me.lblCalPaz.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlCal.Controls.Add(Me.lblCalPaz, 0, 6)
        Me.lblCalPaz.TabIndex = 60
        Me.lblCalPaz.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtCalPaz
        '
        Me.txtCalPaz.Name = "txtCalPaz"
        Me.pnlCal.Controls.Add(Me.txtCalPaz, 1, 6)
        Me.txtCalPaz.TabIndex = 61
        Me.txtCalPaz.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCalPaz.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtCalPaz.EnterMoveNextControl = True
        CType(Me.txtCalPaz.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtCalPaz.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ADI", "Bordro Alanı")})
        CType(Me.txtCalPaz.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember = "ID"
        CType(Me.txtCalPaz.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DisplayMember = "ADI"
        CType(Me.txtCalPaz.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = "Seçiniz..."
        CType(Me.txtCalPaz.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete))
        CType(Me.txtCalPaz.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        CType(Me.txtCalPaz.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = ""
        '
        'dockCal
        '
        Me.dockCal.Name = "dockCal"
        Me.pnlCal.Controls.Add(Me.dockCal, 0, 7)
        Me.dockCal.TabIndex = 70
        Me.pnlCal.SetColumnSpan(Me.dockCal, 2)
        Me.dockCal.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'grpTat
        '
        Me.grpTat.Name = "grpTat"
        Me.grpTat.Text = "Haftalık Tatil Tanımı"
        Me.pnlAktar.Controls.Add(Me.grpTat, 0, 2)
        Me.grpTat.TabIndex = 20
        Me.grpTat.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'pnlTat
        '
        Me.pnlTat.Name = "pnlTat"
        Me.grpTat.Controls.Add(Me.pnlTat)
        Me.pnlTat.TabIndex = 0
        Me.pnlTat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTat.ColumnCount = 2
        Me.pnlTat.RowCount = 8
        Me.pnlTat.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlTat.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, _
                    78.0!))
        Me.pnlTat.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, _
                    100.0!))
        Me.pnlTat.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                    24.0!))
        Me.pnlTat.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                    24.0!))
        Me.pnlTat.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                    24.0!))
        Me.pnlTat.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                    24.0!))
        Me.pnlTat.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                    24.0!))
        Me.pnlTat.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                    24.0!))
        Me.pnlTat.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                    24.0!))
        Me.pnlTat.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                    30.0!))
        Me.pnlTat.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        '
        'lblTatPzt
        '
        Me.lblTatPzt.Name = "lblTatPzt"
        Me.lblTatPzt.Text = "Pazartesi"
        Me.lblTatPzt.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlTat.Controls.Add(Me.lblTatPzt, 0, 0)
        Me.lblTatPzt.TabIndex = 0
        Me.lblTatPzt.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtTatPzt
        '
        Me.txtTatPzt.Name = "txtTatPzt"
        Me.pnlTat.Controls.Add(Me.txtTatPzt, 1, 0)
        Me.txtTatPzt.TabIndex = 1
        Me.txtTatPzt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTatPzt.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtTatPzt.EnterMoveNextControl = True
        CType(Me.txtTatPzt.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTatPzt.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ADI", "Bordro Alanı")})
        CType(Me.txtTatPzt.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember = "ID"
        CType(Me.txtTatPzt.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DisplayMember = "ADI"
        CType(Me.txtTatPzt.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = "Seçiniz..."
        CType(Me.txtTatPzt.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete))
        CType(Me.txtTatPzt.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        CType(Me.txtTatPzt.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = ""
        '
        'lblTatSal
        '
        Me.lblTatSal.Name = "lblTatSal"
        Me.lblTatSal.Text = "Salı"
        Me.lblTatSal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlTat.Controls.Add(Me.lblTatSal, 0, 1)
        Me.lblTatSal.TabIndex = 10
        Me.lblTatSal.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtTatSal
        '
        Me.txtTatSal.Name = "txtTatSal"
        Me.pnlTat.Controls.Add(Me.txtTatSal, 1, 1)
        Me.txtTatSal.TabIndex = 11
        Me.txtTatSal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTatSal.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtTatSal.EnterMoveNextControl = True
        CType(Me.txtTatSal.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTatSal.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ADI", "Bordro Alanı")})
        CType(Me.txtTatSal.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember = "ID"
        CType(Me.txtTatSal.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DisplayMember = "ADI"
        CType(Me.txtTatSal.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = "Seçiniz..."
        CType(Me.txtTatSal.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete))
        CType(Me.txtTatSal.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        CType(Me.txtTatSal.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = ""
        '
        'lblTatCar
        '
        Me.lblTatCar.Name = "lblTatCar"
        Me.lblTatCar.Text = "Çarşamba"
        Me.lblTatCar.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlTat.Controls.Add(Me.lblTatCar, 0, 2)
        Me.lblTatCar.TabIndex = 20
        Me.lblTatCar.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtTatCar
        '
        Me.txtTatCar.Name = "txtTatCar"
        Me.pnlTat.Controls.Add(Me.txtTatCar, 1, 2)
        Me.txtTatCar.TabIndex = 21
        Me.txtTatCar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTatCar.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtTatCar.EnterMoveNextControl = True
        CType(Me.txtTatCar.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTatCar.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ADI", "Bordro Alanı")})
        CType(Me.txtTatCar.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember = "ID"
        CType(Me.txtTatCar.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DisplayMember = "ADI"
        CType(Me.txtTatCar.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = "Seçiniz..."
        CType(Me.txtTatCar.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete))
        CType(Me.txtTatCar.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        CType(Me.txtTatCar.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = ""
        '
        'lblTatPer
        '
        Me.lblTatPer.Name = "lblTatPer"
        Me.lblTatPer.Text = "Perşembe"
        Me.lblTatPer.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlTat.Controls.Add(Me.lblTatPer, 0, 3)
        Me.lblTatPer.TabIndex = 30
        Me.lblTatPer.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtTatPer
        '
        Me.txtTatPer.Name = "txtTatPer"
        Me.pnlTat.Controls.Add(Me.txtTatPer, 1, 3)
        Me.txtTatPer.TabIndex = 31
        Me.txtTatPer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTatPer.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtTatPer.EnterMoveNextControl = True
        CType(Me.txtTatPer.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTatPer.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ADI", "Bordro Alanı")})
        CType(Me.txtTatPer.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember = "ID"
        CType(Me.txtTatPer.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DisplayMember = "ADI"
        CType(Me.txtTatPer.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = "Seçiniz..."
        CType(Me.txtTatPer.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete))
        CType(Me.txtTatPer.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        CType(Me.txtTatPer.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = ""
        '
        'lblTatCum
        '
        Me.lblTatCum.Name = "lblTatCum"
        Me.lblTatCum.Text = "Cuma"
        Me.lblTatCum.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlTat.Controls.Add(Me.lblTatCum, 0, 4)
        Me.lblTatCum.TabIndex = 40
        Me.lblTatCum.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtTatCum
        '
        Me.txtTatCum.Name = "txtTatCum"
        Me.pnlTat.Controls.Add(Me.txtTatCum, 1, 4)
        Me.txtTatCum.TabIndex = 41
        Me.txtTatCum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTatCum.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtTatCum.EnterMoveNextControl = True
        CType(Me.txtTatCum.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTatCum.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ADI", "Bordro Alanı")})
        CType(Me.txtTatCum.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember = "ID"
        CType(Me.txtTatCum.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DisplayMember = "ADI"
        CType(Me.txtTatCum.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = "Seçiniz..."
        CType(Me.txtTatCum.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete))
        CType(Me.txtTatCum.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        CType(Me.txtTatCum.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = ""
        '
        'lblTatCmt
        '
        Me.lblTatCmt.Name = "lblTatCmt"
        Me.lblTatCmt.Text = "Cumartesi"
        Me.lblTatCmt.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlTat.Controls.Add(Me.lblTatCmt, 0, 5)
        Me.lblTatCmt.TabIndex = 50
        Me.lblTatCmt.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtTatCmt
        '
        Me.txtTatCmt.Name = "txtTatCmt"
        Me.pnlTat.Controls.Add(Me.txtTatCmt, 1, 5)
        Me.txtTatCmt.TabIndex = 51
        Me.txtTatCmt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTatCmt.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtTatCmt.EnterMoveNextControl = True
        CType(Me.txtTatCmt.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTatCmt.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ADI", "Bordro Alanı")})
        CType(Me.txtTatCmt.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember = "ID"
        CType(Me.txtTatCmt.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DisplayMember = "ADI"
        CType(Me.txtTatCmt.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = "Seçiniz..."
        CType(Me.txtTatCmt.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete))
        CType(Me.txtTatCmt.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        CType(Me.txtTatCmt.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = ""
        '
        'lblTatPaz
        '
        Me.lblTatPaz.Name = "lblTatPaz"
        Me.lblTatPaz.Text = "Pazar"
        Me.lblTatPaz.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlTat.Controls.Add(Me.lblTatPaz, 0, 6)
        Me.lblTatPaz.TabIndex = 60
        Me.lblTatPaz.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtTatPaz
        '
        Me.txtTatPaz.Name = "txtTatPaz"
        Me.pnlTat.Controls.Add(Me.txtTatPaz, 1, 6)
        Me.txtTatPaz.TabIndex = 61
        Me.txtTatPaz.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTatPaz.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtTatPaz.EnterMoveNextControl = True
        CType(Me.txtTatPaz.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTatPaz.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ADI", "Bordro Alanı")})
        CType(Me.txtTatPaz.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember = "ID"
        CType(Me.txtTatPaz.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DisplayMember = "ADI"
        CType(Me.txtTatPaz.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = "Seçiniz..."
        CType(Me.txtTatPaz.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete))
        CType(Me.txtTatPaz.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        CType(Me.txtTatPaz.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = ""
        '
        'dockTat
        '
        Me.dockTat.Name = "dockTat"
        Me.pnlTat.Controls.Add(Me.dockTat, 0, 7)
        Me.dockTat.TabIndex = 70
        Me.pnlTat.SetColumnSpan(Me.dockTat, 2)
        Me.dockTat.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'grpOzel
        '
        Me.grpOzel.Name = "grpOzel"
        Me.grpOzel.Text = "Seçili Aralığa Özel Tatil"
        Me.pnlAktar.Controls.Add(Me.grpOzel, 0, 3)
        Me.grpOzel.TabIndex = 30
        Me.grpOzel.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'pnlOzel
        '
        Me.pnlOzel.Name = "pnlOzel"
        Me.grpOzel.Controls.Add(Me.pnlOzel)
        Me.pnlOzel.TabIndex = 0
        Me.pnlOzel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOzel.ColumnCount = 2
        Me.pnlOzel.RowCount = 5
        Me.pnlOzel.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlOzel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, _
                    78.0!))
        Me.pnlOzel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, _
                    100.0!))
        Me.pnlOzel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                    28.0!))
        Me.pnlOzel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                    28.0!))
        Me.pnlOzel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                    28.0!))
        Me.pnlOzel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                    28.0!))
        Me.pnlOzel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, _
                    20.0!))
        Me.pnlOzel.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        '
        'lblOzel
        '
        Me.lblOzel.Name = "lblOzel"
        Me.lblOzel.Text = "Tatil"
        Me.lblOzel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlOzel.Controls.Add(Me.lblOzel, 0, 0)
        Me.lblOzel.TabIndex = 0
        Me.lblOzel.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtOzelTatil
        '
        Me.txtOzelTatil.Name = "txtOzelTatil"
        Me.pnlOzel.Controls.Add(Me.txtOzelTatil, 1, 0)
        Me.txtOzelTatil.TabIndex = 1
        Me.txtOzelTatil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtOzelTatil.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtOzelTatil.EnterMoveNextControl = True
        CType(Me.txtOzelTatil.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtOzelTatil.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ADI", "Bordro Alanı")})
        CType(Me.txtOzelTatil.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember = "ID"
        CType(Me.txtOzelTatil.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DisplayMember = "ADI"
        CType(Me.txtOzelTatil.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = "Seçiniz..."
        CType(Me.txtOzelTatil.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete))
        CType(Me.txtOzelTatil.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        CType(Me.txtOzelTatil.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = ""
        '
        'lblTatBas
        '
        Me.lblTatBas.Name = "lblTatBas"
        Me.lblTatBas.Text = "Başlangıç"
        Me.lblTatBas.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlOzel.Controls.Add(Me.lblTatBas, 0, 1)
        Me.lblTatBas.TabIndex = 10
        Me.lblTatBas.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtTatilBas
        '
        Me.txtTatilBas.Name = "txtTatilBas"
        Me.pnlOzel.Controls.Add(Me.txtTatilBas, 1, 1)
        Me.txtTatilBas.TabIndex = 11
        Me.txtTatilBas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTatilBas.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtTatilBas.EnterMoveNextControl = True
        CType(Me.txtTatilBas.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CType(Me.txtTatilBas.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        CType(Me.txtTatilBas.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatString = "HH:mm"
        CType(Me.txtTatilBas.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        CType(Me.txtTatilBas.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatString = "HH:mm"
        CType(Me.txtTatilBas.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "HH:mm"
        CType(Me.txtTatilBas.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
        CType(Me.txtTatilBas.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        '
        'lblTatBit
        '
        Me.lblTatBit.Name = "lblTatBit"
        Me.lblTatBit.Text = "Bitiş"
        Me.lblTatBit.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlOzel.Controls.Add(Me.lblTatBit, 0, 2)
        Me.lblTatBit.TabIndex = 20
        Me.lblTatBit.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtTatilBit
        '
        Me.txtTatilBit.Name = "txtTatilBit"
        Me.pnlOzel.Controls.Add(Me.txtTatilBit, 1, 2)
        Me.txtTatilBit.TabIndex = 21
        Me.txtTatilBit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTatilBit.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtTatilBit.EnterMoveNextControl = True
        CType(Me.txtTatilBit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CType(Me.txtTatilBit.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        CType(Me.txtTatilBit.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatString = "HH:mm"
        CType(Me.txtTatilBit.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        CType(Me.txtTatilBit.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatString = "HH:mm"
        CType(Me.txtTatilBit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "HH:mm"
        CType(Me.txtTatilBit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
        CType(Me.txtTatilBit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        CType(Me.txtTatilBas.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete))
        CType(Me.txtTatilBit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete))
        '
        'dockOzel
        '
        Me.dockOzel.Name = "dockOzel"
        Me.pnlOzel.Controls.Add(Me.dockOzel, 0, 3)
        Me.dockOzel.TabIndex = 30
        Me.pnlOzel.SetColumnSpan(Me.dockOzel, 2)
        Me.dockOzel.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'lblTamGun
        '
        Me.lblTamGun.Name = "lblTamGun"
        Me.lblTamGun.Text = "Tam gün için saatleri boş bırakınız."
        Me.lblTamGun.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlOzel.Controls.Add(Me.lblTamGun, 0, 4)
        Me.lblTamGun.TabIndex = 40
        Me.pnlOzel.SetColumnSpan(Me.lblTamGun, 2)
        Me.lblTamGun.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'lblPlanNot
        '
        Me.lblPlanNot.Name = "lblPlanNot"
        Me.lblPlanNot.Text = "Aktar, seçilen günleri ekranda değiştirir. Planı kaydetmek için Kaydet (F2). Boş " & _
                             "haftalık seçimler günleri değiştirmez. Haftalık tatil aktarımı resmî ve saatli özel tatilleri korur."
        Me.lblPlanNot.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.pnlGovde.Controls.Add(Me.lblPlanNot, 0, 2)
        Me.lblPlanNot.TabIndex = 20
        Me.pnlGovde.SetColumnSpan(Me.lblPlanNot, 2)
        Me.lblPlanNot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPlanNot.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.lblPlanNot.Appearance.Options.UseTextOptions = True
        Me.lblPlanNot.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        '
        'BarManager1
        '
        Me.BarManager1.Form = Me
        '
        'BarTools0
        '
        Me.BarTools0.BarName = "BarTools0"
        Me.BarTools0.Text = "BarTools0"
        Me.BarTools0.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarTools0.OptionsBar.AllowQuickCustomization = False
        Me.BarTools0.OptionsBar.DrawBorder = False
        Me.BarTools0.OptionsBar.UseWholeRow = True
        '
        'btnKaydet
        '
        Me.btnKaydet.Name = "btnKaydet"
        Me.btnKaydet.Caption = "Kaydet"
        Me.btnKaydet.Id = 0
        Me.btnKaydet.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("Save;Size16x16")
        Me.btnKaydet.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        '
        'btnYenile
        '
        Me.btnYenile.Name = "btnYenile"
        Me.btnYenile.Caption = "Yenile"
        Me.btnYenile.Id = 1
        Me.btnYenile.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("Refresh;Size16x16")
        '
        'btnSaatTanim
        '
        Me.btnSaatTanim.Name = "btnSaatTanim"
        Me.btnSaatTanim.Caption = "Çalışma Saatleri"
        Me.btnSaatTanim.Id = 2
        Me.btnSaatTanim.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("Time;Size16x16")
        '
        'btnTatilTanim
        '
        Me.btnTatilTanim.Name = "btnTatilTanim"
        Me.btnTatilTanim.Caption = "Tatil Tanımları"
        Me.btnTatilTanim.Id = 3
        Me.btnTatilTanim.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("Calendar;Size16x16")
        '
        'btnDisaVer
        '
        Me.btnDisaVer.Name = "btnDisaVer"
        Me.btnDisaVer.Caption = "Dışa Ver"
        Me.btnDisaVer.Id = 4
        Me.btnDisaVer.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("ExportToXLS;Size16x16")
        '
        'btnKapat
        '
        Me.btnKapat.Name = "btnKapat"
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 5
        Me.btnKapat.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("Close;Size16x16")
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        '
        'BarTools0 LinksPersistInfo
        '
        Me.BarTools0.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYenile, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSaatTanim, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnTatilTanim, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDisaVer, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        '
        'BarTools1
        '
        Me.BarTools1.BarName = "BarTools1"
        Me.BarTools1.Text = "BarTools1"
        Me.BarTools1.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.BarTools1.StandaloneBarDockControl = Me.dockGrup
        Me.BarTools1.OptionsBar.AllowQuickCustomization = False
        Me.BarTools1.OptionsBar.DrawBorder = False
        Me.BarTools1.OptionsBar.UseWholeRow = True
        '
        'btnGrupKaydet
        '
        Me.btnGrupKaydet.Name = "btnGrupKaydet"
        Me.btnGrupKaydet.Caption = "Grubu Kaydet"
        Me.btnGrupKaydet.Id = 6
        Me.btnGrupKaydet.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("Save;Size16x16")
        '
        'btnGrupYeni
        '
        Me.btnGrupYeni.Name = "btnGrupYeni"
        Me.btnGrupYeni.Caption = "Yeni Grup"
        Me.btnGrupYeni.Id = 7
        Me.btnGrupYeni.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("New;Size16x16")
        '
        'btnGrupSil
        '
        Me.btnGrupSil.Name = "btnGrupSil"
        Me.btnGrupSil.Caption = "Grubu Sil"
        Me.btnGrupSil.Id = 8
        Me.btnGrupSil.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("Delete;Size16x16")
        '
        'BarTools1 LinksPersistInfo
        '
        Me.BarTools1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnGrupKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnGrupYeni, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnGrupSil, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        '
        'BarTools2
        '
        Me.BarTools2.BarName = "BarTools2"
        Me.BarTools2.Text = "BarTools2"
        Me.BarTools2.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.BarTools2.StandaloneBarDockControl = Me.dockAtama
        Me.BarTools2.OptionsBar.AllowQuickCustomization = False
        Me.BarTools2.OptionsBar.DrawBorder = False
        Me.BarTools2.OptionsBar.UseWholeRow = True
        '
        'btnAtamaKaydet
        '
        Me.btnAtamaKaydet.Name = "btnAtamaKaydet"
        Me.btnAtamaKaydet.Caption = "Gruba Bağla"
        Me.btnAtamaKaydet.Id = 9
        Me.btnAtamaKaydet.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("Add;Size16x16")
        '
        'btnAtamaYeni
        '
        Me.btnAtamaYeni.Name = "btnAtamaYeni"
        Me.btnAtamaYeni.Caption = "Temizle"
        Me.btnAtamaYeni.Id = 10
        Me.btnAtamaYeni.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("New;Size16x16")
        '
        'btnAtamaSil
        '
        Me.btnAtamaSil.Name = "btnAtamaSil"
        Me.btnAtamaSil.Caption = "Bağlantıyı Kaldır"
        Me.btnAtamaSil.Id = 11
        Me.btnAtamaSil.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("Delete;Size16x16")
        '
        'BarTools2 LinksPersistInfo
        '
        Me.BarTools2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnAtamaKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnAtamaYeni, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnAtamaSil, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        '
        'BarTools3
        '
        Me.BarTools3.BarName = "BarTools3"
        Me.BarTools3.Text = "BarTools3"
        Me.BarTools3.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.BarTools3.StandaloneBarDockControl = Me.dockCal
        Me.BarTools3.OptionsBar.AllowQuickCustomization = False
        Me.BarTools3.OptionsBar.DrawBorder = False
        Me.BarTools3.OptionsBar.UseWholeRow = True
        '
        'btnCalismaAktar
        '
        Me.btnCalismaAktar.Name = "btnCalismaAktar"
        Me.btnCalismaAktar.Caption = "Çalışma Planını Aktar"
        Me.btnCalismaAktar.Id = 12
        Me.btnCalismaAktar.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("Apply;Size16x16")
        '
        'BarTools3 LinksPersistInfo
        '
        Me.BarTools3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnCalismaAktar, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        '
        'BarTools4
        '
        Me.BarTools4.BarName = "BarTools4"
        Me.BarTools4.Text = "BarTools4"
        Me.BarTools4.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.BarTools4.StandaloneBarDockControl = Me.dockTat
        Me.BarTools4.OptionsBar.AllowQuickCustomization = False
        Me.BarTools4.OptionsBar.DrawBorder = False
        Me.BarTools4.OptionsBar.UseWholeRow = True
        '
        'btnTatilAktar
        '
        Me.btnTatilAktar.Name = "btnTatilAktar"
        Me.btnTatilAktar.Caption = "Tatil Planını Aktar"
        Me.btnTatilAktar.Id = 13
        Me.btnTatilAktar.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("Apply;Size16x16")
        '
        'BarTools4 LinksPersistInfo
        '
        Me.BarTools4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnTatilAktar, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        '
        'BarTools5
        '
        Me.BarTools5.BarName = "BarTools5"
        Me.BarTools5.Text = "BarTools5"
        Me.BarTools5.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.BarTools5.StandaloneBarDockControl = Me.dockOzel
        Me.BarTools5.OptionsBar.AllowQuickCustomization = False
        Me.BarTools5.OptionsBar.DrawBorder = False
        Me.BarTools5.OptionsBar.UseWholeRow = True
        '
        'btnOzelTatil
        '
        Me.btnOzelTatil.Name = "btnOzelTatil"
        Me.btnOzelTatil.Caption = "Özel Tatili Uygula"
        Me.btnOzelTatil.Id = 14
        Me.btnOzelTatil.ImageOptions.ImageUri = New DevExpress.Utils.DxImageUri("Apply;Size16x16")
        '
        'BarTools5 LinksPersistInfo
        '
        Me.BarTools5.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnOzelTatil, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        '
        'barDockControlTop
        '
        Me.barDockControlTop.Name = "barDockControlTop"
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.CausesValidation = False
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.Controls.Add(Me.barDockControlTop)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.Name = "barDockControlBottom"
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.CausesValidation = False
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlBottom)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.Name = "barDockControlLeft"
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.CausesValidation = False
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlLeft)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.Name = "barDockControlRight"
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.CausesValidation = False
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlRight)
        '
        'Standalone dock controls
        '
        Me.BarManager1.DockControls.Add(Me.dockGrup)
        Me.dockGrup.Manager = Me.BarManager1
        Me.BarManager1.DockControls.Add(Me.dockAtama)
        Me.dockAtama.Manager = Me.BarManager1
        Me.BarManager1.DockControls.Add(Me.dockCal)
        Me.dockCal.Manager = Me.BarManager1
        Me.BarManager1.DockControls.Add(Me.dockTat)
        Me.dockTat.Manager = Me.BarManager1
        Me.BarManager1.DockControls.Add(Me.dockOzel)
        Me.dockOzel.Manager = Me.BarManager1
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarTools0, Me.BarTools1, Me.BarTools2, Me.BarTools3, Me.BarTools4, Me.BarTools5})
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKaydet, Me.btnYenile, Me.btnSaatTanim, Me.btnTatilTanim, Me.btnDisaVer, Me.btnKapat, Me.btnGrupKaydet, Me.btnGrupYeni, Me.btnGrupSil, Me.btnAtamaKaydet, Me.btnAtamaYeni, Me.btnAtamaSil, Me.btnCalismaAktar, Me.btnTatilAktar, Me.btnOzelTatil})
        Me.BarManager1.MaxItemId = 15
        '
        'FrmYillikCalismaPlani
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1320, 880)
        Me.MinimumSize = New System.Drawing.Size(1240, 850)
        Me.Name = "FrmYillikCalismaPlani"
        Me.Text = "Yıllık Çalışma ve Tatil Planı"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.txtAna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAlt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tablar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoCalisma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoTatil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoSaat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdCalisma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.viewCalisma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdTatil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.viewTatil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpGrupEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrupAna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrupAlt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGrupAktif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMesaiOdenir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdGruplar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.viewGruplar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPersonel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPersoneller, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.viewPersoneller, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBas.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpCal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCalPzt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCalSal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCalCar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCalPer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCalCum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCalCmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCalPaz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpTat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTatPzt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTatSal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTatCar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTatPer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTatCum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTatCmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTatPaz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpOzel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzelTatil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTatilBas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTatilBit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOzel.ResumeLayout(False)
        Me.grpOzel.ResumeLayout(False)
        Me.pnlTat.ResumeLayout(False)
        Me.grpTat.ResumeLayout(False)
        Me.pnlCal.ResumeLayout(False)
        Me.grpCal.ResumeLayout(False)
        Me.pnlTarih.ResumeLayout(False)
        Me.pnlAktar.ResumeLayout(False)
        Me.pnlPersonelEdit.ResumeLayout(False)
        Me.pnlPersonel.ResumeLayout(False)
        Me.pnlGrupEdit.ResumeLayout(False)
        Me.grpGrupEdit.ResumeLayout(False)
        Me.pnlGruplar.ResumeLayout(False)
        Me.pnlTakvim.ResumeLayout(False)
        Me.tabPersonel.ResumeLayout(False)
        Me.tabGruplar.ResumeLayout(False)
        Me.tabTakvim.ResumeLayout(False)
        Me.tabTatil.ResumeLayout(False)
        Me.tabCalisma.ResumeLayout(False)
        Me.tablar.ResumeLayout(False)
        Me.pnlSecim.ResumeLayout(False)
        Me.pnlGovde.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

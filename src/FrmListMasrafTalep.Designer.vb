<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmListMasrafTalep
    Inherits DevExpress.XtraEditors.XtraForm

    'Form, bağlı bileşen listesini temizlemek için geçersiz kılar.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form Tasarımcısı tarafından gerektirilir
    Private components As System.ComponentModel.IContainer

    'NOT: Aşağıdaki yordam Windows Form Tasarımcısı için gereklidir.
    'Windows Form Tasarımcısı kullanılarak değiştirilebilir.  
    'Kod düzenleyiciyi kullanarak değiştirmeyin.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmListMasrafTalep))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAc = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYenile = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.txtDurum = New DevExpress.XtraBars.BarEditItem()
        Me.repDurum = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.txtOzet = New DevExpress.XtraBars.BarStaticItem()
        Me.BarDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblRenkAciklama = New DevExpress.XtraEditors.LabelControl()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repDurum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.colTalepNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTalepTarihi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPersonel = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTalepTuru = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDurum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTalepTutari = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOdenenTutar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKalanTutar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colParaBirimi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTalepNedeni = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSehir = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGidisTarihi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDonusTarihi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGun = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGunlukTutar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOlusturan = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOnaylayan = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRetSebebi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNotlar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnYeni.Name = "btnYeni"
        Me.btnAc.Name = "btnAc"
        Me.btnYenile.Name = "btnYenile"
        Me.btnDisaVer.Name = "btnDisaVer"
        Me.btnKapat.Name = "btnKapat"
        Me.txtDurum.Name = "txtDurum"
        Me.repDurum.Name = "repDurum"
        Me.txtOzet.Name = "txtOzet"
        Me.BarDockControlTop.Name = "BarDockControlTop"
        Me.BarDockControlBottom.Name = "BarDockControlBottom"
        Me.BarDockControlLeft.Name = "BarDockControlLeft"
        Me.BarDockControlRight.Name = "BarDockControlRight"
        Me.GridControl1.Name = "GridControl1"
        Me.GridView1.Name = "GridView1"
        Me.lblRenkAciklama.Name = "lblRenkAciklama"
        '
        'btnYeni
        '
        Me.btnYeni.Caption = "Yeni Talep"
        Me.btnYeni.Id = 0
        Me.btnYeni.ImageOptions.Image = CType(resources.GetObject("btnYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYeni.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnYeni.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnAc
        '
        Me.btnAc.Caption = "Talebi Aç"
        Me.btnAc.Id = 1
        Me.btnAc.ImageOptions.Image = CType(resources.GetObject("btnAc.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAc.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnAc.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnYenile
        '
        Me.btnYenile.Caption = "Yenile"
        Me.btnYenile.Id = 2
        Me.btnYenile.ImageOptions.Image = CType(resources.GetObject("btnYenile.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYenile.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnYenile.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnDisaVer
        '
        Me.btnDisaVer.Caption = "Dışa Ver"
        Me.btnDisaVer.Id = 3
        Me.btnDisaVer.ImageOptions.Image = CType(resources.GetObject("btnDisaVer.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDisaVer.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnDisaVer.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 4
        Me.btnKapat.ImageOptions.Image = CType(resources.GetObject("btnKapat.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKapat.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnKapat.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'txtDurum
        '
        Me.txtDurum.Caption = "Durum"
        Me.txtDurum.Edit = Me.repDurum
        Me.txtDurum.EditValue = "Tümü"
        Me.txtDurum.Id = 5
        Me.txtDurum.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        '
        'repDurum
        '
        Me.repDurum.AutoHeight = False
        Me.repDurum.Items.AddRange(New Object() {"Tümü", "Bekliyor", "Onaylandı", "Kısmen Ödendi", "Reddedildi", "Ödendi"})
        Me.repDurum.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'txtOzet
        '
        Me.txtOzet.Caption = "Talep Sayısı: 0"
        Me.txtOzet.Id = 6
        Me.txtOzet.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        '
        'BarManager1
        '
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repDurum})
        '
        'BarDockControlTop
        '
        Me.BarDockControlTop.CausesValidation = False
        Me.BarDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControlTop.Manager = Me.BarManager1
        Me.BarDockControlTop.Size = New System.Drawing.Size(1280, 28)
        Me.BarManager1.DockControls.Add(Me.BarDockControlTop)
        '
        'BarDockControlBottom
        '
        Me.BarDockControlBottom.CausesValidation = False
        Me.BarDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControlBottom.Manager = Me.BarManager1
        Me.BarDockControlBottom.Size = New System.Drawing.Size(1280, 0)
        Me.BarManager1.DockControls.Add(Me.BarDockControlBottom)
        '
        'BarDockControlLeft
        '
        Me.BarDockControlLeft.CausesValidation = False
        Me.BarDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControlLeft.Manager = Me.BarManager1
        Me.BarDockControlLeft.Size = New System.Drawing.Size(0, 0)
        Me.BarManager1.DockControls.Add(Me.BarDockControlLeft)
        '
        'BarDockControlRight
        '
        Me.BarDockControlRight.CausesValidation = False
        Me.BarDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControlRight.Manager = Me.BarManager1
        Me.BarDockControlRight.Size = New System.Drawing.Size(0, 0)
        Me.BarManager1.DockControls.Add(Me.BarDockControlRight)
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnYeni, Me.btnAc, Me.btnYenile, Me.btnDisaVer, Me.btnKapat, Me.txtDurum, Me.txtOzet})
        Me.BarManager1.Form = Me
        Me.BarManager1.LargeIcons = False
        Me.BarManager1.MaxItemId = 7
        '
        'Bar1
        '
        Me.Bar1.BarName = "İşlemler"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnYeni), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAc), New DevExpress.XtraBars.LinkPersistInfo(Me.btnYenile), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDisaVer), New DevExpress.XtraBars.LinkPersistInfo(Me.btnKapat), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.txtDurum, "", True, True, True, 130), New DevExpress.XtraBars.LinkPersistInfo(Me.txtOzet)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawBorder = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.OptionsBar.MultiLine = True
        Me.Bar1.OptionsBar.MinHeight = 28
        Me.Bar1.Text = "İşlemler"
        '
        'lblRenkAciklama
        '
        Me.lblRenkAciklama.Text = "Bekliyor: Sarı     |     Onaylandı: Yeşil     |     Reddedildi: Kırmızı     |     Ödend" &
    "i: Mavi     •     Talebi açmak için çift tıklayın."
        Me.lblRenkAciklama.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRenkAciklama.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRenkAciklama.Margin = New System.Windows.Forms.Padding(4)
        Me.lblRenkAciklama.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRenkAciklama.Size = New System.Drawing.Size(1280, 28)
        Me.lblRenkAciklama.Padding = New System.Windows.Forms.Padding(8, 0, 8, 0)
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.MenuManager = Me.BarManager1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        Me.GridView1.GridControl = Me.GridControl1
        '
        'colTalepNo
        '
        Me.colTalepNo.Name = "colTalepNo"
        Me.colTalepNo.Caption = "Talep No"
        Me.colTalepNo.FieldName = "MTID"
        Me.colTalepNo.Visible = True
        Me.colTalepNo.VisibleIndex = 0
        Me.colTalepNo.Width = 65
        Me.colTalepNo.OptionsColumn.AllowEdit = False
        Me.colTalepNo.OptionsColumn.ReadOnly = True
        Me.colTalepNo.DisplayFormat.FormatString = "n0"
        Me.colTalepNo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTalepNo.AppearanceHeader.Options.UseTextOptions = True
        Me.colTalepNo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colTalepNo.AppearanceCell.Options.UseTextOptions = True
        Me.colTalepNo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        '
        'colTalepTarihi
        '
        Me.colTalepTarihi.Name = "colTalepTarihi"
        Me.colTalepTarihi.Caption = "Talep Tarihi"
        Me.colTalepTarihi.FieldName = "MTTARIH"
        Me.colTalepTarihi.Visible = True
        Me.colTalepTarihi.VisibleIndex = 1
        Me.colTalepTarihi.Width = 100
        Me.colTalepTarihi.OptionsColumn.AllowEdit = False
        Me.colTalepTarihi.OptionsColumn.ReadOnly = True
        Me.colTalepTarihi.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.colTalepTarihi.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        '
        'colPersonel
        '
        Me.colPersonel.Name = "colPersonel"
        Me.colPersonel.Caption = "Personel"
        Me.colPersonel.FieldName = "PERSONEL"
        Me.colPersonel.Visible = True
        Me.colPersonel.VisibleIndex = 2
        Me.colPersonel.Width = 185
        Me.colPersonel.OptionsColumn.AllowEdit = False
        Me.colPersonel.OptionsColumn.ReadOnly = True
        '
        'colTalepTuru
        '
        Me.colTalepTuru.Name = "colTalepTuru"
        Me.colTalepTuru.Caption = "Talep Türü"
        Me.colTalepTuru.FieldName = "MTTURADI"
        Me.colTalepTuru.Visible = True
        Me.colTalepTuru.VisibleIndex = 3
        Me.colTalepTuru.Width = 120
        Me.colTalepTuru.OptionsColumn.AllowEdit = False
        Me.colTalepTuru.OptionsColumn.ReadOnly = True
        '
        'colDurum
        '
        Me.colDurum.Name = "colDurum"
        Me.colDurum.Caption = "Durum"
        Me.colDurum.FieldName = "DURUM"
        Me.colDurum.Visible = True
        Me.colDurum.VisibleIndex = 4
        Me.colDurum.Width = 120
        Me.colDurum.OptionsColumn.AllowEdit = False
        Me.colDurum.OptionsColumn.ReadOnly = True
        '
        'colTalepTutari
        '
        Me.colTalepTutari.Name = "colTalepTutari"
        Me.colTalepTutari.Caption = "Talep Tutarı"
        Me.colTalepTutari.FieldName = "MTTUTAR"
        Me.colTalepTutari.Visible = True
        Me.colTalepTutari.VisibleIndex = 5
        Me.colTalepTutari.Width = 110
        Me.colTalepTutari.OptionsColumn.AllowEdit = False
        Me.colTalepTutari.OptionsColumn.ReadOnly = True
        Me.colTalepTutari.DisplayFormat.FormatString = "n2"
        Me.colTalepTutari.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTalepTutari.AppearanceHeader.Options.UseTextOptions = True
        Me.colTalepTutari.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colTalepTutari.AppearanceCell.Options.UseTextOptions = True
        Me.colTalepTutari.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        '
        'colOdenenTutar
        '
        Me.colOdenenTutar.Name = "colOdenenTutar"
        Me.colOdenenTutar.Caption = "Toplam Ödenen"
        Me.colOdenenTutar.FieldName = "MTODENENTUTAR"
        Me.colOdenenTutar.Visible = True
        Me.colOdenenTutar.VisibleIndex = 6
        Me.colOdenenTutar.Width = 115
        Me.colOdenenTutar.OptionsColumn.AllowEdit = False
        Me.colOdenenTutar.OptionsColumn.ReadOnly = True
        Me.colOdenenTutar.DisplayFormat.FormatString = "n2"
        Me.colOdenenTutar.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colOdenenTutar.AppearanceHeader.Options.UseTextOptions = True
        Me.colOdenenTutar.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colOdenenTutar.AppearanceCell.Options.UseTextOptions = True
        Me.colOdenenTutar.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        '
        'colKalanTutar
        '
        Me.colKalanTutar.Name = "colKalanTutar"
        Me.colKalanTutar.Caption = "Kalan Tutar"
        Me.colKalanTutar.FieldName = "KALANTUTAR"
        Me.colKalanTutar.Visible = True
        Me.colKalanTutar.VisibleIndex = 7
        Me.colKalanTutar.Width = 110
        Me.colKalanTutar.OptionsColumn.AllowEdit = False
        Me.colKalanTutar.OptionsColumn.ReadOnly = True
        Me.colKalanTutar.DisplayFormat.FormatString = "n2"
        Me.colKalanTutar.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colKalanTutar.AppearanceHeader.Options.UseTextOptions = True
        Me.colKalanTutar.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colKalanTutar.AppearanceCell.Options.UseTextOptions = True
        Me.colKalanTutar.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        '
        'colParaBirimi
        '
        Me.colParaBirimi.Name = "colParaBirimi"
        Me.colParaBirimi.Caption = "Para Birimi"
        Me.colParaBirimi.FieldName = "MTPARABIRIMI"
        Me.colParaBirimi.Visible = True
        Me.colParaBirimi.VisibleIndex = 8
        Me.colParaBirimi.Width = 70
        Me.colParaBirimi.OptionsColumn.AllowEdit = False
        Me.colParaBirimi.OptionsColumn.ReadOnly = True
        '
        'colTalepNedeni
        '
        Me.colTalepNedeni.Name = "colTalepNedeni"
        Me.colTalepNedeni.Caption = "Talep Nedeni"
        Me.colTalepNedeni.FieldName = "MTNEDEN"
        Me.colTalepNedeni.Visible = True
        Me.colTalepNedeni.VisibleIndex = 9
        Me.colTalepNedeni.Width = 220
        Me.colTalepNedeni.OptionsColumn.AllowEdit = False
        Me.colTalepNedeni.OptionsColumn.ReadOnly = True
        '
        'colSehir
        '
        Me.colSehir.Name = "colSehir"
        Me.colSehir.Caption = "Gidilecek Şehir"
        Me.colSehir.FieldName = "MTSEHIR"
        Me.colSehir.Visible = True
        Me.colSehir.VisibleIndex = 10
        Me.colSehir.Width = 160
        Me.colSehir.OptionsColumn.AllowEdit = False
        Me.colSehir.OptionsColumn.ReadOnly = True
        '
        'colGidisTarihi
        '
        Me.colGidisTarihi.Name = "colGidisTarihi"
        Me.colGidisTarihi.Caption = "Gidiş Tarihi"
        Me.colGidisTarihi.FieldName = "MTGIDISTAR"
        Me.colGidisTarihi.Visible = True
        Me.colGidisTarihi.VisibleIndex = 11
        Me.colGidisTarihi.Width = 100
        Me.colGidisTarihi.OptionsColumn.AllowEdit = False
        Me.colGidisTarihi.OptionsColumn.ReadOnly = True
        Me.colGidisTarihi.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.colGidisTarihi.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        '
        'colDonusTarihi
        '
        Me.colDonusTarihi.Name = "colDonusTarihi"
        Me.colDonusTarihi.Caption = "Dönüş Tarihi"
        Me.colDonusTarihi.FieldName = "MTDONUSTAR"
        Me.colDonusTarihi.Visible = True
        Me.colDonusTarihi.VisibleIndex = 12
        Me.colDonusTarihi.Width = 100
        Me.colDonusTarihi.OptionsColumn.AllowEdit = False
        Me.colDonusTarihi.OptionsColumn.ReadOnly = True
        Me.colDonusTarihi.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.colDonusTarihi.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        '
        'colGun
        '
        Me.colGun.Name = "colGun"
        Me.colGun.Caption = "Gün"
        Me.colGun.FieldName = "MTGUN"
        Me.colGun.Visible = True
        Me.colGun.VisibleIndex = 13
        Me.colGun.Width = 55
        Me.colGun.OptionsColumn.AllowEdit = False
        Me.colGun.OptionsColumn.ReadOnly = True
        Me.colGun.DisplayFormat.FormatString = "n0"
        Me.colGun.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colGun.AppearanceHeader.Options.UseTextOptions = True
        Me.colGun.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colGun.AppearanceCell.Options.UseTextOptions = True
        Me.colGun.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        '
        'colGunlukTutar
        '
        Me.colGunlukTutar.Name = "colGunlukTutar"
        Me.colGunlukTutar.Caption = "Günlük Tutar"
        Me.colGunlukTutar.FieldName = "MTGUNLUKTUTAR"
        Me.colGunlukTutar.Visible = True
        Me.colGunlukTutar.VisibleIndex = 14
        Me.colGunlukTutar.Width = 100
        Me.colGunlukTutar.OptionsColumn.AllowEdit = False
        Me.colGunlukTutar.OptionsColumn.ReadOnly = True
        Me.colGunlukTutar.DisplayFormat.FormatString = "n2"
        Me.colGunlukTutar.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colGunlukTutar.AppearanceHeader.Options.UseTextOptions = True
        Me.colGunlukTutar.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colGunlukTutar.AppearanceCell.Options.UseTextOptions = True
        Me.colGunlukTutar.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        '
        'colOlusturan
        '
        Me.colOlusturan.Name = "colOlusturan"
        Me.colOlusturan.Caption = "Oluşturan"
        Me.colOlusturan.FieldName = "OLUSTURAN"
        Me.colOlusturan.Visible = True
        Me.colOlusturan.VisibleIndex = 15
        Me.colOlusturan.Width = 160
        Me.colOlusturan.OptionsColumn.AllowEdit = False
        Me.colOlusturan.OptionsColumn.ReadOnly = True
        '
        'colOnaylayan
        '
        Me.colOnaylayan.Name = "colOnaylayan"
        Me.colOnaylayan.Caption = "Onaylayan"
        Me.colOnaylayan.FieldName = "ONAYLAYAN"
        Me.colOnaylayan.Visible = True
        Me.colOnaylayan.VisibleIndex = 16
        Me.colOnaylayan.Width = 160
        Me.colOnaylayan.OptionsColumn.AllowEdit = False
        Me.colOnaylayan.OptionsColumn.ReadOnly = True
        '
        'colRetSebebi
        '
        Me.colRetSebebi.Name = "colRetSebebi"
        Me.colRetSebebi.Caption = "Ret Gerekçesi"
        Me.colRetSebebi.FieldName = "MTRETSEBEP"
        Me.colRetSebebi.Visible = True
        Me.colRetSebebi.VisibleIndex = 17
        Me.colRetSebebi.Width = 230
        Me.colRetSebebi.OptionsColumn.AllowEdit = False
        Me.colRetSebebi.OptionsColumn.ReadOnly = True
        '
        'colNotlar
        '
        Me.colNotlar.Name = "colNotlar"
        Me.colNotlar.Caption = "Diğer Notlar"
        Me.colNotlar.FieldName = "MTNOT"
        Me.colNotlar.Visible = True
        Me.colNotlar.VisibleIndex = 18
        Me.colNotlar.Width = 220
        Me.colNotlar.OptionsColumn.AllowEdit = False
        Me.colNotlar.OptionsColumn.ReadOnly = True
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTalepNo, Me.colTalepTarihi, Me.colPersonel, Me.colTalepTuru, Me.colDurum, Me.colTalepTutari, Me.colOdenenTutar, Me.colKalanTutar, Me.colParaBirimi, Me.colTalepNedeni, Me.colSehir, Me.colGidisTarihi, Me.colDonusTarihi, Me.colGun, Me.colGunlukTutar, Me.colOlusturan, Me.colOnaylayan, Me.colRetSebebi, Me.colNotlar})
        Me.GridView1.OptionsBehavior.AutoPopulateColumns = False
        Me.GridView1.OptionsLayout.Columns.RemoveOldColumns = True
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView1.ColumnPanelRowHeight = 32
        Me.GridView1.IndicatorWidth = 38
        Me.GridView1.RowHeight = 26
        '
        'FrmListMasrafTalep
        '
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.lblRenkAciklama)
        Me.Controls.Add(Me.BarDockControlLeft)
        Me.Controls.Add(Me.BarDockControlRight)
        Me.Controls.Add(Me.BarDockControlBottom)
        Me.Controls.Add(Me.BarDockControlTop)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1280, 620)
        Me.MinimumSize = New System.Drawing.Size(960, 500)
        Me.Name = "FrmListMasrafTalep"
        Me.Text = "Masraf Talep Listesi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repDurum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents btnYeni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAc As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYenile As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDisaVer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents txtDurum As DevExpress.XtraBars.BarEditItem
    Friend WithEvents repDurum As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents txtOzet As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblRenkAciklama As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colTalepNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTalepTarihi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPersonel As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTalepTuru As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDurum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTalepTutari As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOdenenTutar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKalanTutar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParaBirimi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTalepNedeni As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSehir As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGidisTarihi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDonusTarihi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGun As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGunlukTutar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOlusturan As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOnaylayan As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRetSebebi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNotlar As DevExpress.XtraGrid.Columns.GridColumn
End Class

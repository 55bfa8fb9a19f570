Partial Class FrmMasrafTalep
    Inherits DevExpress.XtraEditors.XtraForm

    'NOT: Aşağıdaki yordam bir Windows Biçimlendiricisi için gereklidir
    'Windows Biçimlendiricisi kullanılarak değiştirilebilir.  
    'Kod düzenleyici kullanılarak değiştirmeyin.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMasrafTalep))
        Me.colOdemeTarihi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOdemeTutari = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOdemeYapan = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOdemeAciklama = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOdemeKayitTarihi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHareketTarihi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHareketIslem = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHareketKullanici = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHareketOdemeTutari = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHareketAciklama = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnListe = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOnayla = New DevExpress.XtraBars.BarButtonItem()
        Me.btnReddet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOdendi = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTurEkle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.AnaDuzen = New System.Windows.Forms.TableLayoutPanel()
        Me.grpOzet = New DevExpress.XtraEditors.GroupControl()
        Me.OzetDuzen = New System.Windows.Forms.TableLayoutPanel()
        Me.lblTalepNo = New DevExpress.XtraEditors.LabelControl()
        Me.lblDurum = New DevExpress.XtraEditors.LabelControl()
        Me.lblOlusturan = New DevExpress.XtraEditors.LabelControl()
        Me.lblKarar = New DevExpress.XtraEditors.LabelControl()
        Me.grpBilgi = New DevExpress.XtraEditors.GroupControl()
        Me.BilgiDuzen = New System.Windows.Forms.TableLayoutPanel()
        Me.lblPersonel = New DevExpress.XtraEditors.LabelControl()
        Me.txtPersonel = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblTur = New DevExpress.XtraEditors.LabelControl()
        Me.txtTur = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblTalepTarihi = New DevExpress.XtraEditors.LabelControl()
        Me.txtTalepTarihi = New DevExpress.XtraEditors.DateEdit()
        Me.lblNeden = New DevExpress.XtraEditors.LabelControl()
        Me.txtNeden = New DevExpress.XtraEditors.MemoEdit()
        Me.lblAmir = New DevExpress.XtraEditors.LabelControl()
        Me.txtAmir = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblDepartman = New DevExpress.XtraEditors.LabelControl()
        Me.txtDepartman = New DevExpress.XtraEditors.TextEdit()
        Me.lblSehir = New DevExpress.XtraEditors.LabelControl()
        Me.txtSehir = New DevExpress.XtraEditors.TextEdit()
        Me.lblGidis = New DevExpress.XtraEditors.LabelControl()
        Me.txtGidis = New DevExpress.XtraEditors.DateEdit()
        Me.lblDonus = New DevExpress.XtraEditors.LabelControl()
        Me.txtDonus = New DevExpress.XtraEditors.DateEdit()
        Me.lblGun = New DevExpress.XtraEditors.LabelControl()
        Me.txtGun = New DevExpress.XtraEditors.SpinEdit()
        Me.lblGunlukTutar = New DevExpress.XtraEditors.LabelControl()
        Me.txtGunlukTutar = New DevExpress.XtraEditors.SpinEdit()
        Me.lblTutar = New DevExpress.XtraEditors.LabelControl()
        Me.txtTutar = New DevExpress.XtraEditors.SpinEdit()
        Me.lblParaBirimi = New DevExpress.XtraEditors.LabelControl()
        Me.txtParaBirimi = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblNot = New DevExpress.XtraEditors.LabelControl()
        Me.txtNot = New DevExpress.XtraEditors.MemoEdit()
        Me.TabEkler = New DevExpress.XtraTab.XtraTabControl()
        Me.tabHareketler = New DevExpress.XtraTab.XtraTabPage()
        Me.grdHareketler = New DevExpress.XtraGrid.GridControl()
        Me.viewHareketler = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.tabDosyalar = New DevExpress.XtraTab.XtraTabPage()
        Me.UserDocument1 = New ObredexComponents.userDocument()
        Me.lblDokumanBilgi = New DevExpress.XtraEditors.LabelControl()
        Me.tabOdemeler = New DevExpress.XtraTab.XtraTabPage()
        Me.grdOdemeler = New DevExpress.XtraGrid.GridControl()
        Me.viewOdemeler = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grpIslem = New DevExpress.XtraEditors.GroupControl()
        Me.IslemDuzen = New System.Windows.Forms.TableLayoutPanel()
        Me.lblRet = New DevExpress.XtraEditors.LabelControl()
        Me.txtRetSebebi = New DevExpress.XtraEditors.MemoEdit()
        Me.lblOdenen = New DevExpress.XtraEditors.LabelControl()
        Me.txtOdenenTutar = New DevExpress.XtraEditors.SpinEdit()
        Me.lblOdemeAcik = New DevExpress.XtraEditors.LabelControl()
        Me.OdemeDuzen = New System.Windows.Forms.TableLayoutPanel()
        Me.txtOdemeTarihi = New DevExpress.XtraEditors.DateEdit()
        Me.lblOdemeYapan = New DevExpress.XtraEditors.LabelControl()
        Me.txtOdemeAciklama = New DevExpress.XtraEditors.MemoEdit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AnaDuzen.SuspendLayout()
        CType(Me.grpOzet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpOzet.SuspendLayout()
        Me.OzetDuzen.SuspendLayout()
        CType(Me.grpBilgi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBilgi.SuspendLayout()
        Me.BilgiDuzen.SuspendLayout()
        CType(Me.txtPersonel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTalepTarihi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTalepTarihi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNeden.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDepartman.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSehir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGidis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGidis.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDonus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDonus.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGun.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGunlukTutar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTutar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtParaBirimi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNot.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabEkler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabEkler.SuspendLayout()
        Me.tabHareketler.SuspendLayout()
        CType(Me.grdHareketler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.viewHareketler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDosyalar.SuspendLayout()
        Me.tabOdemeler.SuspendLayout()
        CType(Me.grdOdemeler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.viewOdemeler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpIslem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpIslem.SuspendLayout()
        Me.IslemDuzen.SuspendLayout()
        CType(Me.txtRetSebebi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOdenenTutar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OdemeDuzen.SuspendLayout()
        CType(Me.txtOdemeTarihi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOdemeTarihi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOdemeAciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colOdemeTarihi
        '
        Me.colOdemeTarihi.Caption = "Ödeme Tarihi"
        Me.colOdemeTarihi.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.colOdemeTarihi.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colOdemeTarihi.FieldName = "MTOTARIH"
        Me.colOdemeTarihi.Name = "colOdemeTarihi"
        Me.colOdemeTarihi.OptionsColumn.AllowEdit = False
        Me.colOdemeTarihi.OptionsColumn.ReadOnly = True
        Me.colOdemeTarihi.Visible = True
        Me.colOdemeTarihi.VisibleIndex = 0
        Me.colOdemeTarihi.Width = 135
        '
        'colOdemeTutari
        '
        Me.colOdemeTutari.AppearanceCell.Options.UseTextOptions = True
        Me.colOdemeTutari.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colOdemeTutari.AppearanceHeader.Options.UseTextOptions = True
        Me.colOdemeTutari.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colOdemeTutari.Caption = "Ödenen Tutar"
        Me.colOdemeTutari.DisplayFormat.FormatString = "n2"
        Me.colOdemeTutari.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colOdemeTutari.FieldName = "MTOTUTAR"
        Me.colOdemeTutari.Name = "colOdemeTutari"
        Me.colOdemeTutari.OptionsColumn.AllowEdit = False
        Me.colOdemeTutari.OptionsColumn.ReadOnly = True
        Me.colOdemeTutari.Visible = True
        Me.colOdemeTutari.VisibleIndex = 1
        Me.colOdemeTutari.Width = 135
        '
        'colOdemeYapan
        '
        Me.colOdemeYapan.Caption = "Ödemeyi Kaydeden"
        Me.colOdemeYapan.FieldName = "ODEMEYAPAN"
        Me.colOdemeYapan.Name = "colOdemeYapan"
        Me.colOdemeYapan.OptionsColumn.AllowEdit = False
        Me.colOdemeYapan.OptionsColumn.ReadOnly = True
        Me.colOdemeYapan.Visible = True
        Me.colOdemeYapan.VisibleIndex = 2
        Me.colOdemeYapan.Width = 190
        '
        'colOdemeAciklama
        '
        Me.colOdemeAciklama.Caption = "Ödeme Açıklaması"
        Me.colOdemeAciklama.FieldName = "MTOACIKLAMA"
        Me.colOdemeAciklama.Name = "colOdemeAciklama"
        Me.colOdemeAciklama.OptionsColumn.AllowEdit = False
        Me.colOdemeAciklama.OptionsColumn.ReadOnly = True
        Me.colOdemeAciklama.Visible = True
        Me.colOdemeAciklama.VisibleIndex = 3
        Me.colOdemeAciklama.Width = 480
        '
        'colOdemeKayitTarihi
        '
        Me.colOdemeKayitTarihi.Caption = "Kayıt Tarihi"
        Me.colOdemeKayitTarihi.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.colOdemeKayitTarihi.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colOdemeKayitTarihi.FieldName = "MTOKAYITTAR"
        Me.colOdemeKayitTarihi.Name = "colOdemeKayitTarihi"
        Me.colOdemeKayitTarihi.OptionsColumn.AllowEdit = False
        Me.colOdemeKayitTarihi.OptionsColumn.ReadOnly = True
        Me.colOdemeKayitTarihi.Visible = True
        Me.colOdemeKayitTarihi.VisibleIndex = 4
        Me.colOdemeKayitTarihi.Width = 150
        '
        'colHareketTarihi
        '
        Me.colHareketTarihi.Caption = "İşlem Tarihi"
        Me.colHareketTarihi.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.colHareketTarihi.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colHareketTarihi.FieldName = "MTATAR"
        Me.colHareketTarihi.Name = "colHareketTarihi"
        Me.colHareketTarihi.OptionsColumn.AllowEdit = False
        Me.colHareketTarihi.OptionsColumn.ReadOnly = True
        Me.colHareketTarihi.Visible = True
        Me.colHareketTarihi.VisibleIndex = 0
        Me.colHareketTarihi.Width = 150
        '
        'colHareketIslem
        '
        Me.colHareketIslem.Caption = "İşlem"
        Me.colHareketIslem.FieldName = "ISLEM"
        Me.colHareketIslem.Name = "colHareketIslem"
        Me.colHareketIslem.OptionsColumn.AllowEdit = False
        Me.colHareketIslem.OptionsColumn.ReadOnly = True
        Me.colHareketIslem.Visible = True
        Me.colHareketIslem.VisibleIndex = 1
        Me.colHareketIslem.Width = 120
        '
        'colHareketKullanici
        '
        Me.colHareketKullanici.Caption = "İşlem Yapan"
        Me.colHareketKullanici.FieldName = "KULLANICI"
        Me.colHareketKullanici.Name = "colHareketKullanici"
        Me.colHareketKullanici.OptionsColumn.AllowEdit = False
        Me.colHareketKullanici.OptionsColumn.ReadOnly = True
        Me.colHareketKullanici.Visible = True
        Me.colHareketKullanici.VisibleIndex = 2
        Me.colHareketKullanici.Width = 180
        '
        'colHareketOdemeTutari
        '
        Me.colHareketOdemeTutari.AppearanceCell.Options.UseTextOptions = True
        Me.colHareketOdemeTutari.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colHareketOdemeTutari.AppearanceHeader.Options.UseTextOptions = True
        Me.colHareketOdemeTutari.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colHareketOdemeTutari.Caption = "Ödeme Tutarı"
        Me.colHareketOdemeTutari.DisplayFormat.FormatString = "n2"
        Me.colHareketOdemeTutari.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colHareketOdemeTutari.FieldName = "MTAODENENTUTAR"
        Me.colHareketOdemeTutari.Name = "colHareketOdemeTutari"
        Me.colHareketOdemeTutari.OptionsColumn.AllowEdit = False
        Me.colHareketOdemeTutari.OptionsColumn.ReadOnly = True
        Me.colHareketOdemeTutari.Visible = True
        Me.colHareketOdemeTutari.VisibleIndex = 3
        Me.colHareketOdemeTutari.Width = 130
        '
        'colHareketAciklama
        '
        Me.colHareketAciklama.Caption = "Açıklama"
        Me.colHareketAciklama.FieldName = "MTAACIKLAMA"
        Me.colHareketAciklama.Name = "colHareketAciklama"
        Me.colHareketAciklama.OptionsColumn.AllowEdit = False
        Me.colHareketAciklama.OptionsColumn.ReadOnly = True
        Me.colHareketAciklama.Visible = True
        Me.colHareketAciklama.VisibleIndex = 4
        Me.colHareketAciklama.Width = 480
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.BarDockControlTop)
        Me.BarManager1.DockControls.Add(Me.BarDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.BarDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.BarDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKaydet, Me.btnYeni, Me.btnListe, Me.btnOnayla, Me.btnReddet, Me.btnOdendi, Me.btnTurEkle, Me.btnKapat})
        Me.BarManager1.MaxItemId = 9
        '
        'Bar1
        '
        Me.Bar1.BarName = "İşlemler"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnKaydet), New DevExpress.XtraBars.LinkPersistInfo(Me.btnYeni), New DevExpress.XtraBars.LinkPersistInfo(Me.btnListe), New DevExpress.XtraBars.LinkPersistInfo(Me.btnOnayla), New DevExpress.XtraBars.LinkPersistInfo(Me.btnReddet), New DevExpress.XtraBars.LinkPersistInfo(Me.btnOdendi), New DevExpress.XtraBars.LinkPersistInfo(Me.btnTurEkle), New DevExpress.XtraBars.LinkPersistInfo(Me.btnKapat)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.MultiLine = True
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "İşlemler"
        '
        'btnKaydet
        '
        Me.btnKaydet.Caption = "Kaydet"
        Me.btnKaydet.Id = 0
        Me.btnKaydet.ImageOptions.Image = CType(resources.GetObject("btnKaydet.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKaydet.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnKaydet.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnKaydet.Name = "btnKaydet"
        Me.btnKaydet.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnYeni
        '
        Me.btnYeni.Caption = "Yeni"
        Me.btnYeni.Id = 1
        Me.btnYeni.ImageOptions.Image = CType(resources.GetObject("btnYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYeni.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnYeni.Name = "btnYeni"
        Me.btnYeni.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnListe
        '
        Me.btnListe.Caption = "Talep Listesi"
        Me.btnListe.Id = 2
        Me.btnListe.ImageOptions.Image = CType(resources.GetObject("btnListe.ImageOptions.Image"), System.Drawing.Image)
        Me.btnListe.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnListe.Name = "btnListe"
        Me.btnListe.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnOnayla
        '
        Me.btnOnayla.Caption = "Onayla"
        Me.btnOnayla.Id = 3
        Me.btnOnayla.ImageOptions.ImageUri.Uri = "Apply;Size16x16"
        Me.btnOnayla.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnOnayla.Name = "btnOnayla"
        Me.btnOnayla.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnReddet
        '
        Me.btnReddet.Caption = "Reddet"
        Me.btnReddet.Id = 4
        Me.btnReddet.ImageOptions.ImageUri.Uri = "Cancel;Size16x16"
        Me.btnReddet.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnReddet.Name = "btnReddet"
        Me.btnReddet.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnOdendi
        '
        Me.btnOdendi.Caption = "Ödeme Ekle"
        Me.btnOdendi.Id = 5
        Me.btnOdendi.ImageOptions.ImageUri.Uri = "Apply;Size16x16"
        Me.btnOdendi.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnOdendi.Name = "btnOdendi"
        Me.btnOdendi.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnTurEkle
        '
        Me.btnTurEkle.Caption = "Tür Tanımla"
        Me.btnTurEkle.Id = 6
        Me.btnTurEkle.ImageOptions.Image = CType(resources.GetObject("btnTurEkle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTurEkle.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnTurEkle.Name = "btnTurEkle"
        Me.btnTurEkle.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 7
        Me.btnKapat.ImageOptions.Image = CType(resources.GetObject("btnKapat.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKapat.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnKapat.Name = "btnKapat"
        Me.btnKapat.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControlTop
        '
        Me.BarDockControlTop.CausesValidation = False
        Me.BarDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControlTop.Manager = Me.BarManager1
        Me.BarDockControlTop.Size = New System.Drawing.Size(1260, 24)
        '
        'BarDockControlBottom
        '
        Me.BarDockControlBottom.CausesValidation = False
        Me.BarDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControlBottom.Location = New System.Drawing.Point(0, 940)
        Me.BarDockControlBottom.Manager = Me.BarManager1
        Me.BarDockControlBottom.Size = New System.Drawing.Size(1260, 0)
        '
        'BarDockControlLeft
        '
        Me.BarDockControlLeft.CausesValidation = False
        Me.BarDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.BarDockControlLeft.Manager = Me.BarManager1
        Me.BarDockControlLeft.Size = New System.Drawing.Size(0, 916)
        '
        'BarDockControlRight
        '
        Me.BarDockControlRight.CausesValidation = False
        Me.BarDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControlRight.Location = New System.Drawing.Point(1260, 24)
        Me.BarDockControlRight.Manager = Me.BarManager1
        Me.BarDockControlRight.Size = New System.Drawing.Size(0, 916)
        '
        'AnaDuzen
        '
        Me.AnaDuzen.AutoScroll = True
        Me.AnaDuzen.AutoScrollMinSize = New System.Drawing.Size(950, 900)
        Me.AnaDuzen.ColumnCount = 1
        Me.AnaDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.AnaDuzen.Controls.Add(Me.grpOzet, 0, 0)
        Me.AnaDuzen.Controls.Add(Me.grpBilgi, 0, 1)
        Me.AnaDuzen.Controls.Add(Me.TabEkler, 0, 2)
        Me.AnaDuzen.Controls.Add(Me.grpIslem, 0, 3)
        Me.AnaDuzen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AnaDuzen.Location = New System.Drawing.Point(0, 24)
        Me.AnaDuzen.Name = "AnaDuzen"
        Me.AnaDuzen.Padding = New System.Windows.Forms.Padding(6)
        Me.AnaDuzen.RowCount = 4
        Me.AnaDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.AnaDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 327.0!))
        Me.AnaDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.AnaDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 170.0!))
        Me.AnaDuzen.Size = New System.Drawing.Size(1260, 916)
        Me.AnaDuzen.TabIndex = 0
        '
        'grpOzet
        '
        Me.grpOzet.Controls.Add(Me.OzetDuzen)
        Me.grpOzet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpOzet.Location = New System.Drawing.Point(9, 9)
        Me.grpOzet.Name = "grpOzet"
        Me.grpOzet.Size = New System.Drawing.Size(1242, 84)
        Me.grpOzet.TabIndex = 0
        Me.grpOzet.Text = "Talep Bilgileri"
        '
        'OzetDuzen
        '
        Me.OzetDuzen.ColumnCount = 2
        Me.OzetDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.OzetDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.OzetDuzen.Controls.Add(Me.lblTalepNo, 0, 0)
        Me.OzetDuzen.Controls.Add(Me.lblDurum, 1, 0)
        Me.OzetDuzen.Controls.Add(Me.lblOlusturan, 0, 1)
        Me.OzetDuzen.Controls.Add(Me.lblKarar, 1, 1)
        Me.OzetDuzen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OzetDuzen.Location = New System.Drawing.Point(2, 23)
        Me.OzetDuzen.Name = "OzetDuzen"
        Me.OzetDuzen.Padding = New System.Windows.Forms.Padding(6)
        Me.OzetDuzen.RowCount = 2
        Me.OzetDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.OzetDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.OzetDuzen.Size = New System.Drawing.Size(1238, 59)
        Me.OzetDuzen.TabIndex = 0
        '
        'lblTalepNo
        '
        Me.lblTalepNo.Appearance.Options.UseTextOptions = True
        Me.lblTalepNo.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblTalepNo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTalepNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTalepNo.Location = New System.Drawing.Point(9, 6)
        Me.lblTalepNo.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.lblTalepNo.Name = "lblTalepNo"
        Me.lblTalepNo.Size = New System.Drawing.Size(607, 23)
        Me.lblTalepNo.TabIndex = 0
        Me.lblTalepNo.Text = "Talep No: Yeni Talep"
        '
        'lblDurum
        '
        Me.lblDurum.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblDurum.Appearance.Options.UseFont = True
        Me.lblDurum.Appearance.Options.UseTextOptions = True
        Me.lblDurum.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblDurum.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDurum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDurum.Location = New System.Drawing.Point(622, 6)
        Me.lblDurum.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.lblDurum.Name = "lblDurum"
        Me.lblDurum.Size = New System.Drawing.Size(607, 23)
        Me.lblDurum.TabIndex = 1
        Me.lblDurum.Text = "Bekliyor"
        '
        'lblOlusturan
        '
        Me.lblOlusturan.Appearance.Options.UseTextOptions = True
        Me.lblOlusturan.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblOlusturan.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblOlusturan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOlusturan.Location = New System.Drawing.Point(9, 29)
        Me.lblOlusturan.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.lblOlusturan.Name = "lblOlusturan"
        Me.lblOlusturan.Size = New System.Drawing.Size(607, 24)
        Me.lblOlusturan.TabIndex = 2
        Me.lblOlusturan.Text = "Oluşturan:"
        '
        'lblKarar
        '
        Me.lblKarar.Appearance.Options.UseTextOptions = True
        Me.lblKarar.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblKarar.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblKarar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblKarar.Location = New System.Drawing.Point(622, 29)
        Me.lblKarar.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.lblKarar.Name = "lblKarar"
        Me.lblKarar.Size = New System.Drawing.Size(607, 24)
        Me.lblKarar.TabIndex = 3
        Me.lblKarar.Text = "Henüz değerlendirilmedi"
        '
        'grpBilgi
        '
        Me.grpBilgi.Controls.Add(Me.BilgiDuzen)
        Me.grpBilgi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpBilgi.Location = New System.Drawing.Point(9, 99)
        Me.grpBilgi.Name = "grpBilgi"
        Me.grpBilgi.Size = New System.Drawing.Size(1242, 321)
        Me.grpBilgi.TabIndex = 1
        Me.grpBilgi.Text = "Talep ve Seyahat Bilgileri"
        '
        'BilgiDuzen
        '
        Me.BilgiDuzen.ColumnCount = 4
        Me.BilgiDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.BilgiDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.BilgiDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.BilgiDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.BilgiDuzen.Controls.Add(Me.lblPersonel, 0, 0)
        Me.BilgiDuzen.Controls.Add(Me.txtPersonel, 1, 0)
        Me.BilgiDuzen.Controls.Add(Me.lblTur, 0, 1)
        Me.BilgiDuzen.Controls.Add(Me.txtTur, 1, 1)
        Me.BilgiDuzen.Controls.Add(Me.lblTalepTarihi, 2, 1)
        Me.BilgiDuzen.Controls.Add(Me.txtTalepTarihi, 3, 1)
        Me.BilgiDuzen.Controls.Add(Me.lblNeden, 0, 2)
        Me.BilgiDuzen.Controls.Add(Me.txtNeden, 1, 2)
        Me.BilgiDuzen.Controls.Add(Me.lblAmir, 0, 3)
        Me.BilgiDuzen.Controls.Add(Me.txtAmir, 1, 3)
        Me.BilgiDuzen.Controls.Add(Me.lblDepartman, 2, 3)
        Me.BilgiDuzen.Controls.Add(Me.txtDepartman, 3, 3)
        Me.BilgiDuzen.Controls.Add(Me.lblSehir, 0, 4)
        Me.BilgiDuzen.Controls.Add(Me.txtSehir, 1, 4)
        Me.BilgiDuzen.Controls.Add(Me.lblGidis, 0, 5)
        Me.BilgiDuzen.Controls.Add(Me.txtGidis, 1, 5)
        Me.BilgiDuzen.Controls.Add(Me.lblDonus, 2, 5)
        Me.BilgiDuzen.Controls.Add(Me.txtDonus, 3, 5)
        Me.BilgiDuzen.Controls.Add(Me.lblGun, 0, 6)
        Me.BilgiDuzen.Controls.Add(Me.txtGun, 1, 6)
        Me.BilgiDuzen.Controls.Add(Me.lblGunlukTutar, 2, 6)
        Me.BilgiDuzen.Controls.Add(Me.txtGunlukTutar, 3, 6)
        Me.BilgiDuzen.Controls.Add(Me.lblTutar, 0, 7)
        Me.BilgiDuzen.Controls.Add(Me.txtTutar, 1, 7)
        Me.BilgiDuzen.Controls.Add(Me.lblParaBirimi, 2, 7)
        Me.BilgiDuzen.Controls.Add(Me.txtParaBirimi, 3, 7)
        Me.BilgiDuzen.Controls.Add(Me.lblNot, 0, 8)
        Me.BilgiDuzen.Controls.Add(Me.txtNot, 1, 8)
        Me.BilgiDuzen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BilgiDuzen.Location = New System.Drawing.Point(2, 23)
        Me.BilgiDuzen.Name = "BilgiDuzen"
        Me.BilgiDuzen.Padding = New System.Windows.Forms.Padding(6)
        Me.BilgiDuzen.RowCount = 9
        Me.BilgiDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.BilgiDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.BilgiDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 42.0!))
        Me.BilgiDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.BilgiDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.BilgiDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.BilgiDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.BilgiDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.BilgiDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.BilgiDuzen.Size = New System.Drawing.Size(1238, 296)
        Me.BilgiDuzen.TabIndex = 0
        '
        'lblPersonel
        '
        Me.lblPersonel.Appearance.Options.UseTextOptions = True
        Me.lblPersonel.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblPersonel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblPersonel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPersonel.Location = New System.Drawing.Point(9, 6)
        Me.lblPersonel.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.lblPersonel.Name = "lblPersonel"
        Me.lblPersonel.Size = New System.Drawing.Size(119, 28)
        Me.lblPersonel.TabIndex = 0
        Me.lblPersonel.Text = "Personel"
        '
        'txtPersonel
        '
        Me.BilgiDuzen.SetColumnSpan(Me.txtPersonel, 3)
        Me.txtPersonel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPersonel.EnterMoveNextControl = True
        Me.txtPersonel.Location = New System.Drawing.Point(134, 9)
        Me.txtPersonel.Name = "txtPersonel"
        Me.txtPersonel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtPersonel.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "Adı Soyadı")})
        Me.txtPersonel.Properties.DisplayMember = "name"
        Me.txtPersonel.Properties.NullText = ""
        Me.txtPersonel.Properties.ValueMember = "id"
        Me.txtPersonel.Size = New System.Drawing.Size(1095, 20)
        Me.txtPersonel.TabIndex = 0
        '
        'lblTur
        '
        Me.lblTur.Appearance.Options.UseTextOptions = True
        Me.lblTur.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblTur.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTur.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTur.Location = New System.Drawing.Point(9, 34)
        Me.lblTur.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.lblTur.Name = "lblTur"
        Me.lblTur.Size = New System.Drawing.Size(119, 28)
        Me.lblTur.TabIndex = 1
        Me.lblTur.Text = "Talep Türü"
        '
        'txtTur
        '
        Me.txtTur.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTur.EnterMoveNextControl = True
        Me.txtTur.Location = New System.Drawing.Point(134, 37)
        Me.txtTur.Name = "txtTur"
        Me.txtTur.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTur.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MTTURADI", "Talep Türü")})
        Me.txtTur.Properties.DisplayMember = "MTTURADI"
        Me.txtTur.Properties.NullText = ""
        Me.txtTur.Properties.ValueMember = "MTTURID"
        Me.txtTur.Size = New System.Drawing.Size(482, 20)
        Me.txtTur.TabIndex = 1
        '
        'lblTalepTarihi
        '
        Me.lblTalepTarihi.Appearance.Options.UseTextOptions = True
        Me.lblTalepTarihi.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblTalepTarihi.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTalepTarihi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTalepTarihi.Location = New System.Drawing.Point(622, 34)
        Me.lblTalepTarihi.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.lblTalepTarihi.Name = "lblTalepTarihi"
        Me.lblTalepTarihi.Size = New System.Drawing.Size(119, 28)
        Me.lblTalepTarihi.TabIndex = 2
        Me.lblTalepTarihi.Text = "Talep Tarihi"
        '
        'txtTalepTarihi
        '
        Me.txtTalepTarihi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTalepTarihi.EditValue = New Date(2026, 11, 17, 0, 0, 0, 0)
        Me.txtTalepTarihi.EnterMoveNextControl = True
        Me.txtTalepTarihi.Location = New System.Drawing.Point(747, 37)
        Me.txtTalepTarihi.Name = "txtTalepTarihi"
        Me.txtTalepTarihi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTalepTarihi.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTalepTarihi.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.txtTalepTarihi.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtTalepTarihi.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.txtTalepTarihi.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtTalepTarihi.Properties.Mask.EditMask = "dd.MM.yyyy"
        Me.txtTalepTarihi.Size = New System.Drawing.Size(482, 20)
        Me.txtTalepTarihi.TabIndex = 2
        '
        'lblNeden
        '
        Me.lblNeden.Appearance.Options.UseTextOptions = True
        Me.lblNeden.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblNeden.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblNeden.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNeden.Location = New System.Drawing.Point(9, 62)
        Me.lblNeden.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.lblNeden.Name = "lblNeden"
        Me.lblNeden.Size = New System.Drawing.Size(119, 42)
        Me.lblNeden.TabIndex = 3
        Me.lblNeden.Text = "Talep Nedeni"
        '
        'txtNeden
        '
        Me.BilgiDuzen.SetColumnSpan(Me.txtNeden, 3)
        Me.txtNeden.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNeden.Location = New System.Drawing.Point(134, 65)
        Me.txtNeden.Name = "txtNeden"
        Me.txtNeden.Properties.MaxLength = 500
        Me.txtNeden.Size = New System.Drawing.Size(1095, 36)
        Me.txtNeden.TabIndex = 3
        '
        'lblAmir
        '
        Me.lblAmir.Appearance.Options.UseTextOptions = True
        Me.lblAmir.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblAmir.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAmir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAmir.Location = New System.Drawing.Point(9, 104)
        Me.lblAmir.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.lblAmir.Name = "lblAmir"
        Me.lblAmir.Size = New System.Drawing.Size(119, 28)
        Me.lblAmir.TabIndex = 4
        Me.lblAmir.Text = "Birim Amiri"
        '
        'txtAmir
        '
        Me.txtAmir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAmir.EnterMoveNextControl = True
        Me.txtAmir.Location = New System.Drawing.Point(134, 107)
        Me.txtAmir.Name = "txtAmir"
        Me.txtAmir.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtAmir.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "Adı Soyadı")})
        Me.txtAmir.Properties.DisplayMember = "name"
        Me.txtAmir.Properties.NullText = ""
        Me.txtAmir.Properties.ValueMember = "id"
        Me.txtAmir.Size = New System.Drawing.Size(482, 20)
        Me.txtAmir.TabIndex = 4
        '
        'lblDepartman
        '
        Me.lblDepartman.Appearance.Options.UseTextOptions = True
        Me.lblDepartman.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblDepartman.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDepartman.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDepartman.Location = New System.Drawing.Point(622, 104)
        Me.lblDepartman.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.lblDepartman.Name = "lblDepartman"
        Me.lblDepartman.Size = New System.Drawing.Size(119, 28)
        Me.lblDepartman.TabIndex = 5
        Me.lblDepartman.Text = "Departman"
        '
        'txtDepartman
        '
        Me.txtDepartman.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDepartman.EnterMoveNextControl = True
        Me.txtDepartman.Location = New System.Drawing.Point(747, 107)
        Me.txtDepartman.Name = "txtDepartman"
        Me.txtDepartman.Properties.ReadOnly = True
        Me.txtDepartman.Size = New System.Drawing.Size(482, 20)
        Me.txtDepartman.TabIndex = 5
        '
        'lblSehir
        '
        Me.lblSehir.Appearance.Options.UseTextOptions = True
        Me.lblSehir.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblSehir.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSehir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSehir.Location = New System.Drawing.Point(9, 132)
        Me.lblSehir.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.lblSehir.Name = "lblSehir"
        Me.lblSehir.Size = New System.Drawing.Size(119, 28)
        Me.lblSehir.TabIndex = 6
        Me.lblSehir.Text = "Gidilecek Şehir"
        '
        'txtSehir
        '
        Me.BilgiDuzen.SetColumnSpan(Me.txtSehir, 3)
        Me.txtSehir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSehir.EnterMoveNextControl = True
        Me.txtSehir.Location = New System.Drawing.Point(134, 135)
        Me.txtSehir.Name = "txtSehir"
        Me.txtSehir.Properties.MaxLength = 150
        Me.txtSehir.Size = New System.Drawing.Size(1095, 20)
        Me.txtSehir.TabIndex = 6
        '
        'lblGidis
        '
        Me.lblGidis.Appearance.Options.UseTextOptions = True
        Me.lblGidis.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblGidis.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblGidis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGidis.Location = New System.Drawing.Point(9, 160)
        Me.lblGidis.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.lblGidis.Name = "lblGidis"
        Me.lblGidis.Size = New System.Drawing.Size(119, 28)
        Me.lblGidis.TabIndex = 8
        Me.lblGidis.Text = "Gidiş Tarihi"
        '
        'txtGidis
        '
        Me.txtGidis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtGidis.EditValue = New Date(2026, 11, 17, 0, 0, 0, 0)
        Me.txtGidis.EnterMoveNextControl = True
        Me.txtGidis.Location = New System.Drawing.Point(134, 163)
        Me.txtGidis.Name = "txtGidis"
        Me.txtGidis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtGidis.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtGidis.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.txtGidis.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtGidis.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.txtGidis.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtGidis.Properties.Mask.EditMask = "dd.MM.yyyy"
        Me.txtGidis.Size = New System.Drawing.Size(482, 20)
        Me.txtGidis.TabIndex = 7
        '
        'lblDonus
        '
        Me.lblDonus.Appearance.Options.UseTextOptions = True
        Me.lblDonus.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblDonus.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDonus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDonus.Location = New System.Drawing.Point(622, 160)
        Me.lblDonus.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.lblDonus.Name = "lblDonus"
        Me.lblDonus.Size = New System.Drawing.Size(119, 28)
        Me.lblDonus.TabIndex = 9
        Me.lblDonus.Text = "Dönüş Tarihi"
        '
        'txtDonus
        '
        Me.txtDonus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDonus.EditValue = New Date(2026, 11, 17, 0, 0, 0, 0)
        Me.txtDonus.EnterMoveNextControl = True
        Me.txtDonus.Location = New System.Drawing.Point(747, 163)
        Me.txtDonus.Name = "txtDonus"
        Me.txtDonus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDonus.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDonus.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.txtDonus.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtDonus.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.txtDonus.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtDonus.Properties.Mask.EditMask = "dd.MM.yyyy"
        Me.txtDonus.Size = New System.Drawing.Size(482, 20)
        Me.txtDonus.TabIndex = 8
        '
        'lblGun
        '
        Me.lblGun.Appearance.Options.UseTextOptions = True
        Me.lblGun.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblGun.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblGun.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGun.Location = New System.Drawing.Point(9, 188)
        Me.lblGun.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.lblGun.Name = "lblGun"
        Me.lblGun.Size = New System.Drawing.Size(119, 28)
        Me.lblGun.TabIndex = 11
        Me.lblGun.Text = "Gün Sayısı"
        '
        'txtGun
        '
        Me.txtGun.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtGun.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGun.EnterMoveNextControl = True
        Me.txtGun.Location = New System.Drawing.Point(134, 191)
        Me.txtGun.Name = "txtGun"
        Me.txtGun.Properties.IsFloatValue = False
        Me.txtGun.Properties.Mask.EditMask = "n0"
        Me.txtGun.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtGun.Properties.MaxValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        Me.txtGun.Properties.ReadOnly = True
        Me.txtGun.Size = New System.Drawing.Size(482, 20)
        Me.txtGun.TabIndex = 9
        '
        'lblGunlukTutar
        '
        Me.lblGunlukTutar.Appearance.Options.UseTextOptions = True
        Me.lblGunlukTutar.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblGunlukTutar.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblGunlukTutar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGunlukTutar.Location = New System.Drawing.Point(622, 188)
        Me.lblGunlukTutar.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.lblGunlukTutar.Name = "lblGunlukTutar"
        Me.lblGunlukTutar.Size = New System.Drawing.Size(119, 28)
        Me.lblGunlukTutar.TabIndex = 12
        Me.lblGunlukTutar.Text = "Günlük Tutar"
        '
        'txtGunlukTutar
        '
        Me.txtGunlukTutar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtGunlukTutar.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGunlukTutar.EnterMoveNextControl = True
        Me.txtGunlukTutar.Location = New System.Drawing.Point(747, 191)
        Me.txtGunlukTutar.Name = "txtGunlukTutar"
        Me.txtGunlukTutar.Properties.Mask.EditMask = "n2"
        Me.txtGunlukTutar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtGunlukTutar.Properties.MaxValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        Me.txtGunlukTutar.Size = New System.Drawing.Size(482, 20)
        Me.txtGunlukTutar.TabIndex = 10
        '
        'lblTutar
        '
        Me.lblTutar.Appearance.Options.UseTextOptions = True
        Me.lblTutar.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblTutar.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTutar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTutar.Location = New System.Drawing.Point(9, 216)
        Me.lblTutar.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.lblTutar.Name = "lblTutar"
        Me.lblTutar.Size = New System.Drawing.Size(119, 28)
        Me.lblTutar.TabIndex = 13
        Me.lblTutar.Text = "Talep Tutarı"
        '
        'txtTutar
        '
        Me.txtTutar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTutar.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTutar.EnterMoveNextControl = True
        Me.txtTutar.Location = New System.Drawing.Point(134, 219)
        Me.txtTutar.Name = "txtTutar"
        Me.txtTutar.Properties.Mask.EditMask = "n2"
        Me.txtTutar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtTutar.Properties.MaxValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        Me.txtTutar.Size = New System.Drawing.Size(482, 20)
        Me.txtTutar.TabIndex = 11
        '
        'lblParaBirimi
        '
        Me.lblParaBirimi.Appearance.Options.UseTextOptions = True
        Me.lblParaBirimi.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblParaBirimi.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblParaBirimi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblParaBirimi.Location = New System.Drawing.Point(622, 216)
        Me.lblParaBirimi.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.lblParaBirimi.Name = "lblParaBirimi"
        Me.lblParaBirimi.Size = New System.Drawing.Size(119, 28)
        Me.lblParaBirimi.TabIndex = 14
        Me.lblParaBirimi.Text = "Para Birimi"
        '
        'txtParaBirimi
        '
        Me.txtParaBirimi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtParaBirimi.EnterMoveNextControl = True
        Me.txtParaBirimi.Location = New System.Drawing.Point(747, 219)
        Me.txtParaBirimi.Name = "txtParaBirimi"
        Me.txtParaBirimi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtParaBirimi.Properties.Items.AddRange(New Object() {"TL", "USD", "EUR", "GBP"})
        Me.txtParaBirimi.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.txtParaBirimi.Size = New System.Drawing.Size(482, 20)
        Me.txtParaBirimi.TabIndex = 12
        '
        'lblNot
        '
        Me.lblNot.Appearance.Options.UseTextOptions = True
        Me.lblNot.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblNot.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblNot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNot.Location = New System.Drawing.Point(9, 244)
        Me.lblNot.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.lblNot.Name = "lblNot"
        Me.lblNot.Size = New System.Drawing.Size(119, 46)
        Me.lblNot.TabIndex = 15
        Me.lblNot.Text = "Diğer Notlar"
        '
        'txtNot
        '
        Me.BilgiDuzen.SetColumnSpan(Me.txtNot, 3)
        Me.txtNot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNot.Location = New System.Drawing.Point(134, 247)
        Me.txtNot.Name = "txtNot"
        Me.txtNot.Properties.MaxLength = 2000
        Me.txtNot.Size = New System.Drawing.Size(1095, 40)
        Me.txtNot.TabIndex = 13
        '
        'TabEkler
        '
        Me.TabEkler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabEkler.Location = New System.Drawing.Point(9, 426)
        Me.TabEkler.Name = "TabEkler"
        Me.TabEkler.SelectedTabPage = Me.tabHareketler
        Me.TabEkler.Size = New System.Drawing.Size(1242, 311)
        Me.TabEkler.TabIndex = 2
        Me.TabEkler.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabDosyalar, Me.tabOdemeler, Me.tabHareketler})
        '
        'tabHareketler
        '
        Me.tabHareketler.Controls.Add(Me.grdHareketler)
        Me.tabHareketler.ImageOptions.Image = CType(resources.GetObject("tabHareketler.ImageOptions.Image"), System.Drawing.Image)
        Me.tabHareketler.Name = "tabHareketler"
        Me.tabHareketler.Size = New System.Drawing.Size(1240, 283)
        Me.tabHareketler.Text = "İşlem Geçmişi"
        '
        'grdHareketler
        '
        Me.grdHareketler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdHareketler.Location = New System.Drawing.Point(0, 0)
        Me.grdHareketler.MainView = Me.viewHareketler
        Me.grdHareketler.Name = "grdHareketler"
        Me.grdHareketler.Size = New System.Drawing.Size(1240, 283)
        Me.grdHareketler.TabIndex = 0
        Me.grdHareketler.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.viewHareketler})
        '
        'viewHareketler
        '
        Me.viewHareketler.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colHareketTarihi, Me.colHareketIslem, Me.colHareketKullanici, Me.colHareketOdemeTutari, Me.colHareketAciklama})
        Me.viewHareketler.GridControl = Me.grdHareketler
        Me.viewHareketler.Name = "viewHareketler"
        Me.viewHareketler.OptionsBehavior.AutoPopulateColumns = False
        Me.viewHareketler.OptionsBehavior.Editable = False
        Me.viewHareketler.OptionsView.ColumnAutoWidth = False
        Me.viewHareketler.OptionsView.ShowAutoFilterRow = True
        Me.viewHareketler.OptionsView.ShowGroupPanel = False
        '
        'tabDosyalar
        '
        Me.tabDosyalar.Controls.Add(Me.UserDocument1)
        Me.tabDosyalar.Controls.Add(Me.lblDokumanBilgi)
        Me.tabDosyalar.ImageOptions.Image = CType(resources.GetObject("tabDosyalar.ImageOptions.Image"), System.Drawing.Image)
        Me.tabDosyalar.Name = "tabDosyalar"
        Me.tabDosyalar.Size = New System.Drawing.Size(1240, 283)
        Me.tabDosyalar.Text = "Dokümanlar / Fişler"
        '
        'UserDocument1
        '
        Me.UserDocument1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserDocument1.Enabled = False
        Me.UserDocument1.Location = New System.Drawing.Point(0, 0)
        Me.UserDocument1.Name = "UserDocument1"
        Me.UserDocument1.Size = New System.Drawing.Size(1240, 283)
        Me.UserDocument1.TabIndex = 0
        Me.UserDocument1.Visible = False
        '
        'lblDokumanBilgi
        '
        Me.lblDokumanBilgi.Appearance.Options.UseTextOptions = True
        Me.lblDokumanBilgi.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblDokumanBilgi.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblDokumanBilgi.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblDokumanBilgi.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDokumanBilgi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDokumanBilgi.Location = New System.Drawing.Point(0, 0)
        Me.lblDokumanBilgi.Name = "lblDokumanBilgi"
        Me.lblDokumanBilgi.Size = New System.Drawing.Size(1240, 283)
        Me.lblDokumanBilgi.TabIndex = 1
        Me.lblDokumanBilgi.Text = "Doküman eklemek için önce talebi kaydediniz."
        '
        'tabOdemeler
        '
        Me.tabOdemeler.Controls.Add(Me.grdOdemeler)
        Me.tabOdemeler.ImageOptions.Image = CType(resources.GetObject("tabOdemeler.ImageOptions.Image"), System.Drawing.Image)
        Me.tabOdemeler.Name = "tabOdemeler"
        Me.tabOdemeler.Size = New System.Drawing.Size(1240, 283)
        Me.tabOdemeler.Text = "Ödemeler"
        '
        'grdOdemeler
        '
        Me.grdOdemeler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdOdemeler.Location = New System.Drawing.Point(0, 0)
        Me.grdOdemeler.MainView = Me.viewOdemeler
        Me.grdOdemeler.Name = "grdOdemeler"
        Me.grdOdemeler.Size = New System.Drawing.Size(1240, 283)
        Me.grdOdemeler.TabIndex = 0
        Me.grdOdemeler.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.viewOdemeler})
        '
        'viewOdemeler
        '
        Me.viewOdemeler.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colOdemeTarihi, Me.colOdemeTutari, Me.colOdemeYapan, Me.colOdemeAciklama, Me.colOdemeKayitTarihi})
        Me.viewOdemeler.GridControl = Me.grdOdemeler
        Me.viewOdemeler.Name = "viewOdemeler"
        Me.viewOdemeler.OptionsBehavior.AutoPopulateColumns = False
        Me.viewOdemeler.OptionsBehavior.Editable = False
        Me.viewOdemeler.OptionsView.ColumnAutoWidth = False
        Me.viewOdemeler.OptionsView.ShowAutoFilterRow = True
        Me.viewOdemeler.OptionsView.ShowGroupPanel = False
        '
        'grpIslem
        '
        Me.grpIslem.Controls.Add(Me.IslemDuzen)
        Me.grpIslem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpIslem.Location = New System.Drawing.Point(9, 743)
        Me.grpIslem.Name = "grpIslem"
        Me.grpIslem.Size = New System.Drawing.Size(1242, 164)
        Me.grpIslem.TabIndex = 3
        Me.grpIslem.Text = "Değerlendirme ve Ödeme"
        '
        'IslemDuzen
        '
        Me.IslemDuzen.ColumnCount = 4
        Me.IslemDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.IslemDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.IslemDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.IslemDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.IslemDuzen.Controls.Add(Me.lblRet, 0, 0)
        Me.IslemDuzen.Controls.Add(Me.txtRetSebebi, 1, 0)
        Me.IslemDuzen.Controls.Add(Me.lblOdenen, 2, 0)
        Me.IslemDuzen.Controls.Add(Me.txtOdenenTutar, 3, 0)
        Me.IslemDuzen.Controls.Add(Me.lblOdemeAcik, 2, 1)
        Me.IslemDuzen.Controls.Add(Me.OdemeDuzen, 3, 1)
        Me.IslemDuzen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IslemDuzen.Location = New System.Drawing.Point(2, 23)
        Me.IslemDuzen.Name = "IslemDuzen"
        Me.IslemDuzen.Padding = New System.Windows.Forms.Padding(6)
        Me.IslemDuzen.RowCount = 2
        Me.IslemDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.IslemDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.IslemDuzen.Size = New System.Drawing.Size(1238, 139)
        Me.IslemDuzen.TabIndex = 0
        '
        'lblRet
        '
        Me.lblRet.Appearance.Options.UseTextOptions = True
        Me.lblRet.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblRet.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRet.Location = New System.Drawing.Point(9, 6)
        Me.lblRet.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.lblRet.Name = "lblRet"
        Me.lblRet.Size = New System.Drawing.Size(119, 28)
        Me.lblRet.TabIndex = 0
        Me.lblRet.Text = "Ret Gerekçesi"
        '
        'txtRetSebebi
        '
        Me.txtRetSebebi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRetSebebi.Location = New System.Drawing.Point(134, 9)
        Me.txtRetSebebi.Name = "txtRetSebebi"
        Me.txtRetSebebi.Properties.MaxLength = 1000
        Me.IslemDuzen.SetRowSpan(Me.txtRetSebebi, 2)
        Me.txtRetSebebi.Size = New System.Drawing.Size(482, 121)
        Me.txtRetSebebi.TabIndex = 20
        '
        'lblOdenen
        '
        Me.lblOdenen.Appearance.Options.UseTextOptions = True
        Me.lblOdenen.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblOdenen.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblOdenen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOdenen.Location = New System.Drawing.Point(622, 6)
        Me.lblOdenen.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.lblOdenen.Name = "lblOdenen"
        Me.lblOdenen.Size = New System.Drawing.Size(119, 28)
        Me.lblOdenen.TabIndex = 21
        Me.lblOdenen.Text = "Ödenen Tutar"
        '
        'txtOdenenTutar
        '
        Me.txtOdenenTutar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtOdenenTutar.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtOdenenTutar.EnterMoveNextControl = True
        Me.txtOdenenTutar.Location = New System.Drawing.Point(747, 9)
        Me.txtOdenenTutar.Name = "txtOdenenTutar"
        Me.txtOdenenTutar.Properties.Mask.EditMask = "n2"
        Me.txtOdenenTutar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtOdenenTutar.Properties.MaxValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        Me.txtOdenenTutar.Size = New System.Drawing.Size(482, 20)
        Me.txtOdenenTutar.TabIndex = 21
        '
        'lblOdemeAcik
        '
        Me.lblOdemeAcik.Appearance.Options.UseTextOptions = True
        Me.lblOdemeAcik.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblOdemeAcik.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblOdemeAcik.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOdemeAcik.Location = New System.Drawing.Point(622, 34)
        Me.lblOdemeAcik.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.lblOdemeAcik.Name = "lblOdemeAcik"
        Me.lblOdemeAcik.Size = New System.Drawing.Size(119, 99)
        Me.lblOdemeAcik.TabIndex = 22
        Me.lblOdemeAcik.Text = "Ödeme Bilgisi"
        '
        'OdemeDuzen
        '
        Me.OdemeDuzen.ColumnCount = 2
        Me.OdemeDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.OdemeDuzen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.OdemeDuzen.Controls.Add(Me.txtOdemeTarihi, 0, 0)
        Me.OdemeDuzen.Controls.Add(Me.lblOdemeYapan, 1, 0)
        Me.OdemeDuzen.Controls.Add(Me.txtOdemeAciklama, 0, 1)
        Me.OdemeDuzen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OdemeDuzen.Location = New System.Drawing.Point(747, 37)
        Me.OdemeDuzen.Name = "OdemeDuzen"
        Me.OdemeDuzen.Padding = New System.Windows.Forms.Padding(6)
        Me.OdemeDuzen.RowCount = 2
        Me.OdemeDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.OdemeDuzen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.OdemeDuzen.Size = New System.Drawing.Size(482, 93)
        Me.OdemeDuzen.TabIndex = 22
        '
        'txtOdemeTarihi
        '
        Me.txtOdemeTarihi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtOdemeTarihi.EditValue = New Date(2026, 11, 17, 0, 0, 0, 0)
        Me.txtOdemeTarihi.EnterMoveNextControl = True
        Me.txtOdemeTarihi.Location = New System.Drawing.Point(9, 9)
        Me.txtOdemeTarihi.Name = "txtOdemeTarihi"
        Me.txtOdemeTarihi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtOdemeTarihi.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtOdemeTarihi.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.txtOdemeTarihi.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtOdemeTarihi.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.txtOdemeTarihi.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtOdemeTarihi.Properties.Mask.EditMask = "dd.MM.yyyy"
        Me.txtOdemeTarihi.Size = New System.Drawing.Size(134, 20)
        Me.txtOdemeTarihi.TabIndex = 22
        '
        'lblOdemeYapan
        '
        Me.lblOdemeYapan.Appearance.Options.UseTextOptions = True
        Me.lblOdemeYapan.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblOdemeYapan.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblOdemeYapan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOdemeYapan.Location = New System.Drawing.Point(149, 6)
        Me.lblOdemeYapan.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.lblOdemeYapan.Name = "lblOdemeYapan"
        Me.lblOdemeYapan.Size = New System.Drawing.Size(324, 26)
        Me.lblOdemeYapan.TabIndex = 23
        Me.lblOdemeYapan.Text = "Ödeme henüz yapılmadı"
        '
        'txtOdemeAciklama
        '
        Me.OdemeDuzen.SetColumnSpan(Me.txtOdemeAciklama, 2)
        Me.txtOdemeAciklama.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtOdemeAciklama.Location = New System.Drawing.Point(9, 35)
        Me.txtOdemeAciklama.Name = "txtOdemeAciklama"
        Me.txtOdemeAciklama.Properties.MaxLength = 1000
        Me.txtOdemeAciklama.Size = New System.Drawing.Size(464, 49)
        Me.txtOdemeAciklama.TabIndex = 23
        '
        'FrmMasrafTalep
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1260, 940)
        Me.Controls.Add(Me.AnaDuzen)
        Me.Controls.Add(Me.BarDockControlLeft)
        Me.Controls.Add(Me.BarDockControlRight)
        Me.Controls.Add(Me.BarDockControlBottom)
        Me.Controls.Add(Me.BarDockControlTop)
        Me.MinimumSize = New System.Drawing.Size(1050, 700)
        Me.Name = "FrmMasrafTalep"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Masraf Talebi"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AnaDuzen.ResumeLayout(False)
        CType(Me.grpOzet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpOzet.ResumeLayout(False)
        Me.OzetDuzen.ResumeLayout(False)
        Me.OzetDuzen.PerformLayout()
        CType(Me.grpBilgi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBilgi.ResumeLayout(False)
        Me.BilgiDuzen.ResumeLayout(False)
        Me.BilgiDuzen.PerformLayout()
        CType(Me.txtPersonel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTalepTarihi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTalepTarihi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNeden.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDepartman.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSehir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGidis.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGidis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDonus.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDonus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGun.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGunlukTutar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTutar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtParaBirimi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNot.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabEkler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabEkler.ResumeLayout(False)
        Me.tabHareketler.ResumeLayout(False)
        CType(Me.grdHareketler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.viewHareketler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDosyalar.ResumeLayout(False)
        Me.tabOdemeler.ResumeLayout(False)
        CType(Me.grdOdemeler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.viewOdemeler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpIslem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpIslem.ResumeLayout(False)
        Me.IslemDuzen.ResumeLayout(False)
        Me.IslemDuzen.PerformLayout()
        CType(Me.txtRetSebebi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOdenenTutar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OdemeDuzen.ResumeLayout(False)
        Me.OdemeDuzen.PerformLayout()
        CType(Me.txtOdemeTarihi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOdemeTarihi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOdemeAciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

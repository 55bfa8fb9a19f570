<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmListIzinTalep
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmListIzinTalep))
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
        Me.colTalepNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPersonel = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDurum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRetSebep = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIzinTuru = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIzinTipi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBaslangic = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDonus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGun = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSaat = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSebep = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOlusturan = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTalepTarihi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIslemKullanici = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIslemTarihi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGuncelleyen = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGuncelTarih = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIzinNo = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repDurum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnYeni
        '
        Me.btnYeni.Caption = "Yeni Talep"
        Me.btnYeni.Id = 0
        Me.btnYeni.ImageOptions.Image = CType(resources.GetObject("btnYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYeni.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnYeni.Name = "btnYeni"
        Me.btnYeni.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnAc
        '
        Me.btnAc.Caption = "Talebi Aç"
        Me.btnAc.Id = 1
        Me.btnAc.ImageOptions.Image = CType(resources.GetObject("btnAc.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAc.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnAc.Name = "btnAc"
        Me.btnAc.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnYenile
        '
        Me.btnYenile.Caption = "Yenile"
        Me.btnYenile.Id = 2
        Me.btnYenile.ImageOptions.Image = CType(resources.GetObject("btnYenile.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYenile.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnYenile.Name = "btnYenile"
        Me.btnYenile.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnDisaVer
        '
        Me.btnDisaVer.Caption = "Dışa Ver"
        Me.btnDisaVer.Id = 3
        Me.btnDisaVer.ImageOptions.Image = CType(resources.GetObject("btnDisaVer.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDisaVer.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnDisaVer.Name = "btnDisaVer"
        Me.btnDisaVer.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 4
        Me.btnKapat.ImageOptions.Image = CType(resources.GetObject("btnKapat.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKapat.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnKapat.Name = "btnKapat"
        Me.btnKapat.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'txtDurum
        '
        Me.txtDurum.Caption = "Durum"
        Me.txtDurum.Edit = Me.repDurum
        Me.txtDurum.EditValue = "Tümü"
        Me.txtDurum.Id = 5
        Me.txtDurum.Name = "txtDurum"
        Me.txtDurum.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        '
        'repDurum
        '
        Me.repDurum.AutoHeight = False
        Me.repDurum.Items.AddRange(New Object() {"Tümü", "Bekliyor", "Onaylandı", "Reddedildi"})
        Me.repDurum.Name = "repDurum"
        Me.repDurum.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'txtOzet
        '
        Me.txtOzet.Caption = "Talep Sayısı: 0"
        Me.txtOzet.Id = 6
        Me.txtOzet.Name = "txtOzet"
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
        Me.BarDockControlTop.Name = "BarDockControlTop"
        Me.BarDockControlTop.Size = New System.Drawing.Size(1280, 28)
        Me.BarManager1.DockControls.Add(Me.BarDockControlTop)
        '
        'BarDockControlBottom
        '
        Me.BarDockControlBottom.CausesValidation = False
        Me.BarDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControlBottom.Manager = Me.BarManager1
        Me.BarDockControlBottom.Name = "BarDockControlBottom"
        Me.BarDockControlBottom.Size = New System.Drawing.Size(1280, 0)
        Me.BarManager1.DockControls.Add(Me.BarDockControlBottom)
        '
        'BarDockControlLeft
        '
        Me.BarDockControlLeft.CausesValidation = False
        Me.BarDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControlLeft.Manager = Me.BarManager1
        Me.BarDockControlLeft.Name = "BarDockControlLeft"
        Me.BarDockControlLeft.Size = New System.Drawing.Size(0, 0)
        Me.BarManager1.DockControls.Add(Me.BarDockControlLeft)
        '
        'BarDockControlRight
        '
        Me.BarDockControlRight.CausesValidation = False
        Me.BarDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControlRight.Manager = Me.BarManager1
        Me.BarDockControlRight.Name = "BarDockControlRight"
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
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.MenuManager = Me.BarManager1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTalepNo, Me.colPersonel, Me.colDurum, Me.colRetSebep, Me.colIzinTuru, Me.colIzinTipi, Me.colBaslangic, Me.colDonus, Me.colGun, Me.colSaat, Me.colSebep, Me.colOlusturan, Me.colTalepTarihi, Me.colIslemKullanici, Me.colIslemTarihi, Me.colGuncelleyen, Me.colGuncelTarih, Me.colIzinNo})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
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
        'lblRenkAciklama
        '
        Me.lblRenkAciklama.Name = "lblRenkAciklama"
        Me.lblRenkAciklama.Text = "Bekliyor: Sarı     |     Onaylandı: Yeşil     |     Reddedildi: Kırmızı     •     Talebi açma" &
    "k için çift tıklayın."
        Me.lblRenkAciklama.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRenkAciklama.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRenkAciklama.Margin = New System.Windows.Forms.Padding(4)
        Me.lblRenkAciklama.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRenkAciklama.Size = New System.Drawing.Size(1280, 28)
        Me.lblRenkAciklama.Padding = New System.Windows.Forms.Padding(8, 0, 8, 0)
        '
        'colTalepNo
        '
        Me.colTalepNo.Caption = "Talep No"
        Me.colTalepNo.FieldName = "PERIZINID"
        Me.colTalepNo.Name = "colTalepNo"
        Me.colTalepNo.Visible = True
        Me.colTalepNo.VisibleIndex = 0
        Me.colTalepNo.Width = 70
        '
        'colPersonel
        '
        Me.colPersonel.Caption = "Personel"
        Me.colPersonel.FieldName = "PERSONEL"
        Me.colPersonel.Name = "colPersonel"
        Me.colPersonel.Visible = True
        Me.colPersonel.VisibleIndex = 1
        Me.colPersonel.Width = 170
        '
        'colDurum
        '
        Me.colDurum.Caption = "Durum"
        Me.colDurum.FieldName = "DURUM"
        Me.colDurum.Name = "colDurum"
        Me.colDurum.Visible = True
        Me.colDurum.VisibleIndex = 2
        Me.colDurum.Width = 100
        '
        'colRetSebep
        '
        Me.colRetSebep.Caption = "Ret Sebebi"
        Me.colRetSebep.FieldName = "RETSEBEP"
        Me.colRetSebep.Name = "colRetSebep"
        Me.colRetSebep.Visible = True
        Me.colRetSebep.VisibleIndex = 3
        Me.colRetSebep.Width = 220
        '
        'colIzinTuru
        '
        Me.colIzinTuru.Caption = "İzin Türü"
        Me.colIzinTuru.FieldName = "IZINTURU"
        Me.colIzinTuru.Name = "colIzinTuru"
        Me.colIzinTuru.Visible = True
        Me.colIzinTuru.VisibleIndex = 4
        Me.colIzinTuru.Width = 140
        '
        'colIzinTipi
        '
        Me.colIzinTipi.Caption = "İzin Tipi"
        Me.colIzinTipi.FieldName = "IZINTIPI"
        Me.colIzinTipi.Name = "colIzinTipi"
        Me.colIzinTipi.Visible = True
        Me.colIzinTipi.VisibleIndex = 5
        Me.colIzinTipi.Width = 85
        '
        'colBaslangic
        '
        Me.colBaslangic.Caption = "İzin Başlangıcı"
        Me.colBaslangic.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.colBaslangic.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colBaslangic.FieldName = "PERIZINBASTAR"
        Me.colBaslangic.Name = "colBaslangic"
        Me.colBaslangic.Visible = True
        Me.colBaslangic.VisibleIndex = 6
        Me.colBaslangic.Width = 140
        '
        'colDonus
        '
        Me.colDonus.Caption = "İşe Dönüş"
        Me.colDonus.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.colDonus.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDonus.FieldName = "PERIZINBITTAR"
        Me.colDonus.Name = "colDonus"
        Me.colDonus.Visible = True
        Me.colDonus.VisibleIndex = 7
        Me.colDonus.Width = 140
        '
        'colGun
        '
        Me.colGun.Caption = "Gün"
        Me.colGun.DisplayFormat.FormatString = "n2"
        Me.colGun.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colGun.FieldName = "PERIZINTOPSUREGUN"
        Me.colGun.Name = "colGun"
        Me.colGun.Visible = True
        Me.colGun.VisibleIndex = 8
        Me.colGun.Width = 65
        '
        'colSaat
        '
        Me.colSaat.Caption = "Saat"
        Me.colSaat.DisplayFormat.FormatString = "n2"
        Me.colSaat.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSaat.FieldName = "PERIZINTOPSURESAAT"
        Me.colSaat.Name = "colSaat"
        Me.colSaat.Visible = True
        Me.colSaat.VisibleIndex = 9
        Me.colSaat.Width = 65
        '
        'colSebep
        '
        Me.colSebep.Caption = "İzin Sebebi"
        Me.colSebep.FieldName = "PERIZINSEBEP"
        Me.colSebep.Name = "colSebep"
        Me.colSebep.Visible = True
        Me.colSebep.VisibleIndex = 10
        Me.colSebep.Width = 220
        '
        'colOlusturan
        '
        Me.colOlusturan.Caption = "Oluşturan"
        Me.colOlusturan.FieldName = "OLUSTURAN"
        Me.colOlusturan.Name = "colOlusturan"
        Me.colOlusturan.Visible = True
        Me.colOlusturan.VisibleIndex = 11
        Me.colOlusturan.Width = 100
        '
        'colTalepTarihi
        '
        Me.colTalepTarihi.Caption = "Talep Tarihi"
        Me.colTalepTarihi.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.colTalepTarihi.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colTalepTarihi.FieldName = "OLUSTURMATAR"
        Me.colTalepTarihi.Name = "colTalepTarihi"
        Me.colTalepTarihi.Visible = True
        Me.colTalepTarihi.VisibleIndex = 12
        Me.colTalepTarihi.Width = 140
        '
        'colIslemKullanici
        '
        Me.colIslemKullanici.Caption = "İşlem Yapan"
        Me.colIslemKullanici.FieldName = "KARARVEREN"
        Me.colIslemKullanici.Name = "colIslemKullanici"
        Me.colIslemKullanici.Visible = True
        Me.colIslemKullanici.VisibleIndex = 13
        Me.colIslemKullanici.Width = 100
        '
        'colIslemTarihi
        '
        Me.colIslemTarihi.Caption = "Karar Tarihi"
        Me.colIslemTarihi.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.colIslemTarihi.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colIslemTarihi.FieldName = "KARARTAR"
        Me.colIslemTarihi.Name = "colIslemTarihi"
        Me.colIslemTarihi.Visible = True
        Me.colIslemTarihi.VisibleIndex = 14
        Me.colIslemTarihi.Width = 140
        '
        'colGuncelleyen
        '
        Me.colGuncelleyen.Caption = "Güncelleyen"
        Me.colGuncelleyen.FieldName = "GUNCELLEYEN"
        Me.colGuncelleyen.Name = "colGuncelleyen"
        Me.colGuncelleyen.Visible = True
        Me.colGuncelleyen.VisibleIndex = 15
        Me.colGuncelleyen.Width = 110
        '
        'colGuncelTarih
        '
        Me.colGuncelTarih.Caption = "Güncelleme Tarihi"
        Me.colGuncelTarih.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.colGuncelTarih.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colGuncelTarih.FieldName = "GUNCELTAR"
        Me.colGuncelTarih.Name = "colGuncelTarih"
        Me.colGuncelTarih.Visible = True
        Me.colGuncelTarih.VisibleIndex = 16
        Me.colGuncelTarih.Width = 140
        '
        'colIzinNo
        '
        Me.colIzinNo.Caption = "İzin Kayıt No"
        Me.colIzinNo.FieldName = "PERIZINID"
        Me.colIzinNo.Name = "colIzinNo"
        Me.colIzinNo.Visible = False
        Me.colIzinNo.VisibleIndex = -1
        Me.colIzinNo.Width = 90
        '
        'FrmListIzinTalep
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
        Me.Name = "FrmListIzinTalep"
        Me.Text = "İzin Talep Listesi"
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
    Friend WithEvents colPersonel As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDurum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRetSebep As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIzinTuru As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIzinTipi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBaslangic As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDonus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGun As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSaat As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSebep As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOlusturan As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTalepTarihi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIslemKullanici As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIslemTarihi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGuncelleyen As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGuncelTarih As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIzinNo As DevExpress.XtraGrid.Columns.GridColumn
End Class

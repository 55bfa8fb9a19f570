<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmAracSeferListesi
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAracSeferListesi))
        Dim ButtonImageOptions1 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colSeferDurum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSefer0 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSefer1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSefer2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSefer3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSefer4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSefer5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSefer6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSefer7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoSeferMetin = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.colSefer8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSefer9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSefer10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemPictureEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoSeferMetin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl1.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.GridControl1)
        ButtonImageOptions1.Image = CType(resources.GetObject("ButtonImageOptions1.Image"), System.Drawing.Image)
        Me.GroupControl1.CustomHeaderButtons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraEditors.ButtonsPanelControl.GroupBoxButton("Dışa Ver", True, ButtonImageOptions1, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, True, Nothing, -1)})
        Me.GroupControl1.CustomHeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 24)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1250, 626)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Liste"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(2, 23)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repoSeferMetin})
        Me.GridControl1.Size = New System.Drawing.Size(1246, 601)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSeferDurum, Me.colSefer0, Me.colSefer1, Me.colSefer2, Me.colSefer3, Me.colSefer4, Me.colSefer5, Me.colSefer6, Me.colSefer7, Me.colSefer8, Me.colSefer9, Me.colSefer10})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colSeferDurum
        '
        Me.colSeferDurum.Caption = "Sefer Durumu"
        Me.colSeferDurum.FieldName = "SEFERDURUMU"
        Me.colSeferDurum.Name = "colSeferDurum"
        Me.colSeferDurum.Visible = True
        Me.colSeferDurum.VisibleIndex = 0
        Me.colSeferDurum.Width = 110
        '
        'colSefer0
        '
        Me.colSefer0.Caption = "Araç Plakası"
        Me.colSefer0.FieldName = "PLAKA"
        Me.colSefer0.Name = "colSefer0"
        Me.colSefer0.Visible = True
        Me.colSefer0.VisibleIndex = 1
        '
        'colSefer1
        '
        Me.colSefer1.Caption = "Çıkış Tarihi / Saati"
        Me.colSefer1.FieldName = "SFRCIKISTAR"
        Me.colSefer1.Name = "colSefer1"
        Me.colSefer1.Visible = True
        Me.colSefer1.VisibleIndex = 2
        '
        'colSefer2
        '
        Me.colSefer2.Caption = "Dönüş Tarihi / Saati"
        Me.colSefer2.FieldName = "SFRDONUSTAR"
        Me.colSefer2.Name = "colSefer2"
        Me.colSefer2.Visible = True
        Me.colSefer2.VisibleIndex = 3
        '
        'colSefer3
        '
        Me.colSefer3.Caption = "Toplam Süre (Saat:Dakika)"
        Me.colSefer3.FieldName = "SFRTPLMSURE"
        Me.colSefer3.Name = "colSefer3"
        Me.colSefer3.Visible = True
        Me.colSefer3.VisibleIndex = 4
        '
        'colSefer4
        '
        Me.colSefer4.Caption = "Çıkış Km"
        Me.colSefer4.DisplayFormat.FormatString = "n0"
        Me.colSefer4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSefer4.FieldName = "SFRCIKISKM"
        Me.colSefer4.Name = "colSefer4"
        Me.colSefer4.Visible = True
        Me.colSefer4.VisibleIndex = 5
        '
        'colSefer5
        '
        Me.colSefer5.Caption = "Dönüş Km"
        Me.colSefer5.DisplayFormat.FormatString = "n0"
        Me.colSefer5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSefer5.FieldName = "SFRDONUSKM"
        Me.colSefer5.Name = "colSefer5"
        Me.colSefer5.Visible = True
        Me.colSefer5.VisibleIndex = 6
        '
        'colSefer6
        '
        Me.colSefer6.Caption = "Toplam Km"
        Me.colSefer6.DisplayFormat.FormatString = "n0"
        Me.colSefer6.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSefer6.FieldName = "SFRTPLMKM"
        Me.colSefer6.Name = "colSefer6"
        Me.colSefer6.Visible = True
        Me.colSefer6.VisibleIndex = 7
        '
        'colSefer7
        '
        Me.colSefer7.Caption = "Görev Yerleri"
        Me.colSefer7.ColumnEdit = Me.repoSeferMetin
        Me.colSefer7.FieldName = "SFRGOREVYERI"
        Me.colSefer7.Name = "colSefer7"
        Me.colSefer7.Visible = True
        Me.colSefer7.VisibleIndex = 8
        '
        'repoSeferMetin
        '
        Me.repoSeferMetin.Name = "repoSeferMetin"
        Me.repoSeferMetin.ReadOnly = True
        '
        'colSefer8
        '
        Me.colSefer8.Caption = "Görevlendiren"
        Me.colSefer8.ColumnEdit = Me.repoSeferMetin
        Me.colSefer8.FieldName = "GOREVLENDIRENADI"
        Me.colSefer8.Name = "colSefer8"
        Me.colSefer8.Visible = True
        Me.colSefer8.VisibleIndex = 9
        '
        'colSefer9
        '
        Me.colSefer9.Caption = "Görevli Personel"
        Me.colSefer9.ColumnEdit = Me.repoSeferMetin
        Me.colSefer9.FieldName = "GOREVLIADI"
        Me.colSefer9.Name = "colSefer9"
        Me.colSefer9.Visible = True
        Me.colSefer9.VisibleIndex = 10
        '
        'colSefer10
        '
        Me.colSefer10.Caption = "Açıklama"
        Me.colSefer10.ColumnEdit = Me.repoSeferMetin
        Me.colSefer10.FieldName = "SFRACIKLAMA"
        Me.colSefer10.Name = "colSefer10"
        Me.colSefer10.Visible = True
        Me.colSefer10.VisibleIndex = 11
        '
        'RepositoryItemPictureEdit2
        '
        Me.RepositoryItemPictureEdit2.Name = "RepositoryItemPictureEdit2"
        Me.RepositoryItemPictureEdit2.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.StretchVertical
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonItem2, Me.BarSubItem1, Me.BarButtonItem3, Me.BarButtonItem4, Me.BarButtonItem5, Me.BarButtonItem6, Me.BarButtonItem7})
        Me.BarManager1.MaxItemId = 9
        '
        'Bar1
        '
        Me.Bar1.BarName = "Custom 2"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem6, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem7, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem1, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem3), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem2, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Custom 2"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Yeni Sefer"
        Me.BarButtonItem6.Id = 7
        Me.BarButtonItem6.ImageOptions.Image = CType(resources.GetObject("BarButtonItem6.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem6.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.BarButtonItem6.Name = "BarButtonItem6"
        Me.BarButtonItem6.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Düzenle"
        Me.BarButtonItem7.Id = 8
        Me.BarButtonItem7.ImageOptions.Image = CType(resources.GetObject("BarButtonItem7.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem7.Name = "BarButtonItem7"
        Me.BarButtonItem7.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Yenile"
        Me.BarButtonItem1.Id = 0
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        Me.BarButtonItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Dışa Ver"
        Me.BarButtonItem3.Id = 4
        Me.BarButtonItem3.ImageOptions.Image = CType(resources.GetObject("BarButtonItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        Me.BarButtonItem3.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Kapat"
        Me.BarButtonItem2.Id = 1
        Me.BarButtonItem2.ImageOptions.Image = CType(resources.GetObject("BarButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem2.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        Me.BarButtonItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1250, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 650)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1250, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 626)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1250, 24)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 626)
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Dışa Ver"
        Me.BarSubItem1.Id = 3
        Me.BarSubItem1.ImageOptions.Image = CType(resources.GetObject("BarSubItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem5)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Word'e Ver"
        Me.BarButtonItem4.Id = 5
        Me.BarButtonItem4.ImageOptions.Image = CType(resources.GetObject("BarButtonItem4.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem4.Name = "BarButtonItem4"
        Me.BarButtonItem4.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Pdf'e Ver"
        Me.BarButtonItem5.Id = 6
        Me.BarButtonItem5.ImageOptions.Image = CType(resources.GetObject("BarButtonItem5.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem5.Name = "BarButtonItem5"
        Me.BarButtonItem5.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'FrmAracSeferListesi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1250, 650)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Icon = CType(resources.GetObject("FrmAracSeferListesi.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "FrmAracSeferListesi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sefer Listesi"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoSeferMetin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemPictureEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents repoSeferMetin As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents colSefer0 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSefer1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSefer2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSefer3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSefer4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSefer5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSefer6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSefer7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSefer8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSefer9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSefer10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSeferDurum As DevExpress.XtraGrid.Columns.GridColumn
End Class

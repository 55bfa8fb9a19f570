<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmListGirisCikis
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmListGirisCikis))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.txtBasTarih = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.txtBitTarih = New DevExpress.XtraBars.BarEditItem()
        Me.btnYenile = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.GridControlGirisCikis = New DevExpress.XtraGrid.GridControl()
        Me.GridViewGirisCikis = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colPKNO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERADI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERSOYAD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGTARIH = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGSAAT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCTARIH = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCSAAT = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlGirisCikis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewGirisCikis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.BarDockControlTop)
        Me.BarManager1.DockControls.Add(Me.BarDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.BarDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.BarDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.txtBasTarih, Me.txtBitTarih, Me.btnYenile, Me.btnDisaVer})
        Me.BarManager1.MainMenu = Me.Bar1
        Me.BarManager1.MaxItemId = 4
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEdit1})
        '
        'Bar1
        '
        Me.Bar1.BarName = "Main menu"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.txtBasTarih, "", False, True, True, 160), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.txtBitTarih, "", False, True, True, 160), New DevExpress.XtraBars.LinkPersistInfo(Me.btnYenile), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDisaVer)})
        Me.Bar1.OptionsBar.AllowCollapse = True
        Me.Bar1.OptionsBar.AllowDelete = True
        Me.Bar1.OptionsBar.DrawBorder = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.MultiLine = True
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Main menu"
        '
        'txtBasTarih
        '
        Me.txtBasTarih.Caption = "Başlangıç Tarihi"
        Me.txtBasTarih.Edit = Me.RepositoryItemDateEdit1
        Me.txtBasTarih.Id = 0
        Me.txtBasTarih.ImageOptions.Image = My.Resources.Resources.adateoccurring_16x16
        Me.txtBasTarih.ImageOptions.LargeImage = My.Resources.Resources.adateoccurring_32x32
        Me.txtBasTarih.Name = "txtBasTarih"
        Me.txtBasTarih.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'txtBitTarih
        '
        Me.txtBitTarih.Caption = "Bitiş Tarihi"
        Me.txtBitTarih.Edit = Me.RepositoryItemDateEdit1
        Me.txtBitTarih.Id = 1
        Me.txtBitTarih.ImageOptions.Image = My.Resources.Resources.adateoccurring_16x161
        Me.txtBitTarih.ImageOptions.LargeImage = My.Resources.Resources.adateoccurring_32x321
        Me.txtBitTarih.Name = "txtBitTarih"
        Me.txtBitTarih.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnYenile
        '
        Me.btnYenile.Caption = "Listele"
        Me.btnYenile.Id = 2
        Me.btnYenile.ImageOptions.Image = My.Resources.Resources.refreshallpivottable_16x16
        Me.btnYenile.ImageOptions.LargeImage = My.Resources.Resources.refreshallpivottable_32x32
        Me.btnYenile.Name = "btnYenile"
        Me.btnYenile.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnDisaVer
        '
        Me.btnDisaVer.Caption = "Dışa Ver"
        Me.btnDisaVer.Id = 3
        Me.btnDisaVer.ImageOptions.Image = My.Resources.Resources.exportfile_16x16
        Me.btnDisaVer.ImageOptions.LargeImage = My.Resources.Resources.exportfile_32x32
        Me.btnDisaVer.Name = "btnDisaVer"
        Me.btnDisaVer.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControlTop
        '
        Me.BarDockControlTop.CausesValidation = False
        Me.BarDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControlTop.Manager = Me.BarManager1
        Me.BarDockControlTop.Size = New System.Drawing.Size(1000, 33)
        '
        'BarDockControlBottom
        '
        Me.BarDockControlBottom.CausesValidation = False
        Me.BarDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControlBottom.Location = New System.Drawing.Point(0, 600)
        Me.BarDockControlBottom.Manager = Me.BarManager1
        Me.BarDockControlBottom.Size = New System.Drawing.Size(1000, 0)
        '
        'BarDockControlLeft
        '
        Me.BarDockControlLeft.CausesValidation = False
        Me.BarDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControlLeft.Location = New System.Drawing.Point(0, 33)
        Me.BarDockControlLeft.Manager = Me.BarManager1
        Me.BarDockControlLeft.Size = New System.Drawing.Size(0, 567)
        '
        'BarDockControlRight
        '
        Me.BarDockControlRight.CausesValidation = False
        Me.BarDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControlRight.Location = New System.Drawing.Point(1000, 33)
        Me.BarDockControlRight.Manager = Me.BarManager1
        Me.BarDockControlRight.Size = New System.Drawing.Size(0, 567)
        '
        'GridControlGirisCikis
        '
        Me.GridControlGirisCikis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlGirisCikis.Location = New System.Drawing.Point(0, 33)
        Me.GridControlGirisCikis.MainView = Me.GridViewGirisCikis
        Me.GridControlGirisCikis.MenuManager = Me.BarManager1
        Me.GridControlGirisCikis.Name = "GridControlGirisCikis"
        Me.GridControlGirisCikis.Size = New System.Drawing.Size(1000, 567)
        Me.GridControlGirisCikis.TabIndex = 4
        Me.GridControlGirisCikis.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewGirisCikis})
        '
        'GridViewGirisCikis
        '
        Me.GridViewGirisCikis.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPKNO, Me.colPERADI, Me.colPERSOYAD, Me.colGTARIH, Me.colGSAAT, Me.colCTARIH, Me.colCSAAT})
        Me.GridViewGirisCikis.GridControl = Me.GridControlGirisCikis
        Me.GridViewGirisCikis.Name = "GridViewGirisCikis"
        Me.GridViewGirisCikis.OptionsView.ColumnAutoWidth = False
        Me.GridViewGirisCikis.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewGirisCikis.OptionsView.ShowGroupPanel = False
        '
        'colPKNO
        '
        Me.colPKNO.Caption = "PKNO"
        Me.colPKNO.FieldName = "PKNO"
        Me.colPKNO.Name = "colPKNO"
        Me.colPKNO.Visible = True
        Me.colPKNO.VisibleIndex = 0
        Me.colPKNO.Width = 80
        '
        'colPERADI
        '
        Me.colPERADI.Caption = "Adı"
        Me.colPERADI.FieldName = "PERADI"
        Me.colPERADI.Name = "colPERADI"
        Me.colPERADI.Visible = True
        Me.colPERADI.VisibleIndex = 1
        Me.colPERADI.Width = 120
        '
        'colPERSOYAD
        '
        Me.colPERSOYAD.Caption = "Soyadı"
        Me.colPERSOYAD.FieldName = "PERSOYAD"
        Me.colPERSOYAD.Name = "colPERSOYAD"
        Me.colPERSOYAD.Visible = True
        Me.colPERSOYAD.VisibleIndex = 2
        Me.colPERSOYAD.Width = 120
        '
        'colGTARIH
        '
        Me.colGTARIH.Caption = "Giriş Tarihi"
        Me.colGTARIH.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.colGTARIH.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colGTARIH.FieldName = "GTARIH"
        Me.colGTARIH.Name = "colGTARIH"
        Me.colGTARIH.Visible = True
        Me.colGTARIH.VisibleIndex = 3
        Me.colGTARIH.Width = 120
        '
        'colGSAAT
        '
        Me.colGSAAT.Caption = "Giriş Saati"
        Me.colGSAAT.FieldName = "GSAAT"
        Me.colGSAAT.Name = "colGSAAT"
        Me.colGSAAT.Visible = True
        Me.colGSAAT.VisibleIndex = 4
        Me.colGSAAT.Width = 90
        '
        'colCTARIH
        '
        Me.colCTARIH.Caption = "Çıkış Tarihi"
        Me.colCTARIH.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.colCTARIH.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colCTARIH.FieldName = "CTARIH"
        Me.colCTARIH.Name = "colCTARIH"
        Me.colCTARIH.Visible = True
        Me.colCTARIH.VisibleIndex = 5
        Me.colCTARIH.Width = 120
        '
        'colCSAAT
        '
        Me.colCSAAT.Caption = "Çıkış Saati"
        Me.colCSAAT.FieldName = "CSAAT"
        Me.colCSAAT.Name = "colCSAAT"
        Me.colCSAAT.Visible = True
        Me.colCSAAT.VisibleIndex = 6
        Me.colCSAAT.Width = 90
        '
        'FrmListGirisCikis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Controls.Add(Me.GridControlGirisCikis)
        Me.Controls.Add(Me.BarDockControlLeft)
        Me.Controls.Add(Me.BarDockControlRight)
        Me.Controls.Add(Me.BarDockControlBottom)
        Me.Controls.Add(Me.BarDockControlTop)
        Me.IconOptions.Image = CType(resources.GetObject("FrmListGirisCikis.IconOptions.Image"), System.Drawing.Image)
        Me.Name = "FrmListGirisCikis"
        Me.Text = "Giriş Çıkış Listesi (Ixmezo)"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlGirisCikis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewGirisCikis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents txtBasTarih As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents txtBitTarih As DevExpress.XtraBars.BarEditItem
    Friend WithEvents btnYenile As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDisaVer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents GridControlGirisCikis As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewGirisCikis As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colPKNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERADI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERSOYAD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGTARIH As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGSAAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCTARIH As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCSAAT As DevExpress.XtraGrid.Columns.GridColumn
End Class

Namespace Global.ObredexComponents

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    Partial Class userDocument
        Inherits DevExpress.XtraEditors.XtraUserControl

        'UserControl overrides dispose to clean up the component list.
        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        <System.Diagnostics.DebuggerStepThrough()>
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
            Me.Bar1 = New DevExpress.XtraBars.Bar()
            Me.btnUpload = New DevExpress.XtraBars.BarButtonItem()
            Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
            Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
            Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
            Me.StandaloneBarDockControl1 = New DevExpress.XtraBars.StandaloneBarDockControl()
            Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
            Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
            Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
            Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
            Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
            Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
            Me.colDosya = New DevExpress.XtraGrid.Columns.GridColumn()
            Me.colBoyut = New DevExpress.XtraGrid.Columns.GridColumn()
            Me.colTarih = New DevExpress.XtraGrid.Columns.GridColumn()
            CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'BarManager1
            '
            Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
            Me.BarManager1.DockControls.Add(Me.barDockControlTop)
            Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
            Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
            Me.BarManager1.DockControls.Add(Me.barDockControlRight)
            Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl1)
            Me.BarManager1.Form = Me
            Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnUpload, Me.BarButtonItem8, Me.BarButtonItem4, Me.BarButtonItem5})
            Me.BarManager1.MaxItemId = 4
            '
            'Bar1
            '
            Me.Bar1.BarName = "Dokuman"
            Me.Bar1.DockCol = 0
            Me.Bar1.DockRow = 0
            Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
            Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnUpload), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem8), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem5)})
            Me.Bar1.OptionsBar.AllowQuickCustomization = False
            Me.Bar1.OptionsBar.DrawDragBorder = False
            Me.Bar1.OptionsBar.UseWholeRow = True
            Me.Bar1.StandaloneBarDockControl = Me.StandaloneBarDockControl1
            Me.Bar1.Text = "Dokuman"
            '
            'btnUpload
            '
            Me.btnUpload.Caption = "Dosya Ekle"
            Me.btnUpload.Id = 0
            Me.btnUpload.Name = "btnUpload"
            Me.btnUpload.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
            '
            'BarButtonItem8
            '
            Me.BarButtonItem8.Caption = "Sil"
            Me.BarButtonItem8.Id = 1
            Me.BarButtonItem8.Name = "BarButtonItem8"
            Me.BarButtonItem8.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
            '
            'BarButtonItem4
            '
            Me.BarButtonItem4.Caption = "Aç"
            Me.BarButtonItem4.Id = 2
            Me.BarButtonItem4.Name = "BarButtonItem4"
            Me.BarButtonItem4.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
            '
            'BarButtonItem5
            '
            Me.BarButtonItem5.Caption = "Yenile"
            Me.BarButtonItem5.Id = 3
            Me.BarButtonItem5.Name = "BarButtonItem5"
            Me.BarButtonItem5.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
            '
            'StandaloneBarDockControl1
            '
            Me.StandaloneBarDockControl1.CausesValidation = False
            Me.StandaloneBarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
            Me.StandaloneBarDockControl1.Location = New System.Drawing.Point(0, 0)
            Me.StandaloneBarDockControl1.Manager = Me.BarManager1
            Me.StandaloneBarDockControl1.Name = "StandaloneBarDockControl1"
            Me.StandaloneBarDockControl1.Size = New System.Drawing.Size(600, 26)
            Me.StandaloneBarDockControl1.Text = "StandaloneBarDockControl1"
            '
            'barDockControlTop
            '
            Me.barDockControlTop.CausesValidation = False
            Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
            Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
            Me.barDockControlTop.Manager = Me.BarManager1
            Me.barDockControlTop.Size = New System.Drawing.Size(600, 0)
            '
            'barDockControlBottom
            '
            Me.barDockControlBottom.CausesValidation = False
            Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
            Me.barDockControlBottom.Location = New System.Drawing.Point(0, 300)
            Me.barDockControlBottom.Manager = Me.BarManager1
            Me.barDockControlBottom.Size = New System.Drawing.Size(600, 0)
            '
            'barDockControlLeft
            '
            Me.barDockControlLeft.CausesValidation = False
            Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
            Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
            Me.barDockControlLeft.Manager = Me.BarManager1
            Me.barDockControlLeft.Size = New System.Drawing.Size(0, 300)
            '
            'barDockControlRight
            '
            Me.barDockControlRight.CausesValidation = False
            Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
            Me.barDockControlRight.Location = New System.Drawing.Point(600, 0)
            Me.barDockControlRight.Manager = Me.BarManager1
            Me.barDockControlRight.Size = New System.Drawing.Size(0, 300)
            '
            'GridControl1
            '
            Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.GridControl1.Location = New System.Drawing.Point(0, 26)
            Me.GridControl1.MainView = Me.GridView1
            Me.GridControl1.MenuManager = Me.BarManager1
            Me.GridControl1.Name = "GridControl1"
            Me.GridControl1.Size = New System.Drawing.Size(600, 274)
            Me.GridControl1.TabIndex = 1
            Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
            '
            'GridView1
            '
            Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDosya, Me.colBoyut, Me.colTarih})
            Me.GridView1.GridControl = Me.GridControl1
            Me.GridView1.Name = "GridView1"
            Me.GridView1.OptionsBehavior.Editable = False
            Me.GridView1.OptionsView.ShowGroupPanel = False
            '
            'colDosya
            '
            Me.colDosya.Caption = "Dosya"
            Me.colDosya.FieldName = "DOSYA"
            Me.colDosya.Name = "colDosya"
            Me.colDosya.Visible = True
            Me.colDosya.VisibleIndex = 0
            Me.colDosya.Width = 320
            '
            'colBoyut
            '
            Me.colBoyut.Caption = "Boyut (KB)"
            Me.colBoyut.DisplayFormat.FormatString = "n1"
            Me.colBoyut.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Me.colBoyut.FieldName = "BOYUT"
            Me.colBoyut.Name = "colBoyut"
            Me.colBoyut.Visible = True
            Me.colBoyut.VisibleIndex = 1
            Me.colBoyut.Width = 90
            '
            'colTarih
            '
            Me.colTarih.Caption = "Tarih"
            Me.colTarih.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"
            Me.colTarih.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            Me.colTarih.FieldName = "TARIH"
            Me.colTarih.Name = "colTarih"
            Me.colTarih.Visible = True
            Me.colTarih.VisibleIndex = 2
            Me.colTarih.Width = 130
            '
            'userDocument
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.Controls.Add(Me.GridControl1)
            Me.Controls.Add(Me.StandaloneBarDockControl1)
            Me.Controls.Add(Me.barDockControlLeft)
            Me.Controls.Add(Me.barDockControlRight)
            Me.Controls.Add(Me.barDockControlBottom)
            Me.Controls.Add(Me.barDockControlTop)
            Me.Name = "userDocument"
            Me.Size = New System.Drawing.Size(600, 300)
            CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

        Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
        Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
        Friend WithEvents btnUpload As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents StandaloneBarDockControl1 As DevExpress.XtraBars.StandaloneBarDockControl
        Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
        Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
        Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
        Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
        Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
        Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
        Friend WithEvents colDosya As DevExpress.XtraGrid.Columns.GridColumn
        Friend WithEvents colBoyut As DevExpress.XtraGrid.Columns.GridColumn
        Friend WithEvents colTarih As DevExpress.XtraGrid.Columns.GridColumn
    End Class

End Namespace

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAracGenelParametre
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAracGenelParametre))
        Me.components = New System.ComponentModel.Container()
        '
        'FrmAracGenelParametre
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Text = "Araç Genel Parametreleri"
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarIslemler = New DevExpress.XtraBars.Bar()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'BarManager1
        '
        Me.BarManager1.Form = Me
        Me.BarManager1.LargeIcons = False
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarIslemler})
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKapat})
        '
        'barDockControlTop
        '
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.Controls.Add(Me.barDockControlTop)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlBottom)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlLeft)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlRight)
        '
        'BarIslemler
        '
        Me.BarIslemler.BarName = "İşlemler"
        Me.BarIslemler.Text = "İşlemler"
        Me.BarIslemler.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarIslemler.OptionsBar.UseWholeRow = True
        Me.BarIslemler.OptionsBar.AllowQuickCustomization = False
        Me.BarIslemler.OptionsBar.DrawDragBorder = False
        Me.BarIslemler.OptionsBar.MinHeight = 28
        Me.BarIslemler.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnKapat)})
        '
        'btnKapat
        '
        Me.btnKapat.Id = 0
        Me.btnKapat.Name = "btnKapat"
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        '
        'BarManager1
        '
        Me.BarManager1.MaxItemId = 1
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()

        '
        'btnKapat
        '
        Me.btnKapat.ImageOptions.Image = CType(resources.GetObject("btnKapat.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKapat.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents BarIslemler As DevExpress.XtraBars.Bar
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmTanimMasrafTalepTuru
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

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnYeni = New DevExpress.XtraEditors.SimpleButton()
        Me.btnKaydet = New DevExpress.XtraEditors.SimpleButton()
        Me.btnKapat = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.lblAd = New DevExpress.XtraEditors.LabelControl()
        Me.txtAd = New DevExpress.XtraEditors.TextEdit()
        Me.chkHarcirah = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAktif = New DevExpress.XtraEditors.CheckEdit()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.txtAd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHarcirah.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAktif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnKapat)
        Me.PanelControl1.Controls.Add(Me.btnKaydet)
        Me.PanelControl1.Controls.Add(Me.btnYeni)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 400)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(560, 40)
        Me.PanelControl1.TabIndex = 2
        '
        'btnYeni
        '
        Me.btnYeni.Location = New System.Drawing.Point(265, 7)
        Me.btnYeni.Name = "btnYeni"
        Me.btnYeni.Size = New System.Drawing.Size(90, 26)
        Me.btnYeni.TabIndex = 0
        Me.btnYeni.Text = "Yeni"
        '
        'btnKaydet
        '
        Me.btnKaydet.Location = New System.Drawing.Point(360, 7)
        Me.btnKaydet.Name = "btnKaydet"
        Me.btnKaydet.Size = New System.Drawing.Size(90, 26)
        Me.btnKaydet.TabIndex = 1
        Me.btnKaydet.Text = "Kaydet"
        '
        'btnKapat
        '
        Me.btnKapat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnKapat.Location = New System.Drawing.Point(455, 7)
        Me.btnKapat.Name = "btnKapat"
        Me.btnKapat.Size = New System.Drawing.Size(90, 26)
        Me.btnKapat.TabIndex = 2
        Me.btnKapat.Text = "Kapat"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.chkAktif)
        Me.PanelControl2.Controls.Add(Me.chkHarcirah)
        Me.PanelControl2.Controls.Add(Me.txtAd)
        Me.PanelControl2.Controls.Add(Me.lblAd)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(560, 90)
        Me.PanelControl2.TabIndex = 0
        '
        'lblAd
        '
        Me.lblAd.Location = New System.Drawing.Point(12, 11)
        Me.lblAd.Name = "lblAd"
        Me.lblAd.Size = New System.Drawing.Size(90, 13)
        Me.lblAd.Text = "Tür Adı"
        '
        'txtAd
        '
        Me.txtAd.Location = New System.Drawing.Point(110, 8)
        Me.txtAd.Name = "txtAd"
        Me.txtAd.Properties.MaxLength = 100
        Me.txtAd.Size = New System.Drawing.Size(430, 20)
        Me.txtAd.TabIndex = 0
        '
        'chkHarcirah
        '
        Me.chkHarcirah.Location = New System.Drawing.Point(108, 34)
        Me.chkHarcirah.Name = "chkHarcirah"
        Me.chkHarcirah.Properties.Caption = "Harcırah (günlük tutar x gün)"
        Me.chkHarcirah.Size = New System.Drawing.Size(430, 20)
        Me.chkHarcirah.TabIndex = 1
        '
        'chkAktif
        '
        Me.chkAktif.Location = New System.Drawing.Point(108, 60)
        Me.chkAktif.Name = "chkAktif"
        Me.chkAktif.Properties.Caption = "Aktif"
        Me.chkAktif.Size = New System.Drawing.Size(430, 20)
        Me.chkAktif.TabIndex = 2
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 90)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(560, 310)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "No"
        Me.GridColumn1.FieldName = "MTTURID"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 60
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Tür Adı"
        Me.GridColumn2.FieldName = "MTTURADI"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 260
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Harcırah"
        Me.GridColumn3.FieldName = "MTTURHARCIRAH"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 90
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Aktif"
        Me.GridColumn4.FieldName = "MTTURAKTIF"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 80
        '
        'FrmTanimMasrafTalepTuru
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnKapat
        Me.ClientSize = New System.Drawing.Size(560, 440)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "FrmTanimMasrafTalepTuru"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Masraf Talep Türleri"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.txtAd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHarcirah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAktif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnYeni As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnKaydet As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnKapat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblAd As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkHarcirah As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAktif As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
End Class

Namespace Global.ObredexForms

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    Partial Class FrmTanimOzKod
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
            Me.btnSil = New DevExpress.XtraEditors.SimpleButton()
            Me.btnKapat = New DevExpress.XtraEditors.SimpleButton()
            Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
            Me.lblKod = New DevExpress.XtraEditors.LabelControl()
            Me.txtKod = New DevExpress.XtraEditors.TextEdit()
            Me.lblAciklama = New DevExpress.XtraEditors.LabelControl()
            Me.txtAciklama = New DevExpress.XtraEditors.TextEdit()
            Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
            Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
            Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
            Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
            CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.PanelControl1.SuspendLayout()
            CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.PanelControl2.SuspendLayout()
            CType(Me.txtKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtAciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'PanelControl1
            '
            Me.PanelControl1.Controls.Add(Me.btnKapat)
            Me.PanelControl1.Controls.Add(Me.btnSil)
            Me.PanelControl1.Controls.Add(Me.btnKaydet)
            Me.PanelControl1.Controls.Add(Me.btnYeni)
            Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
            Me.PanelControl1.Location = New System.Drawing.Point(0, 380)
            Me.PanelControl1.Name = "PanelControl1"
            Me.PanelControl1.Size = New System.Drawing.Size(520, 40)
            Me.PanelControl1.TabIndex = 2
            '
            'btnYeni
            '
            Me.btnYeni.Location = New System.Drawing.Point(130, 7)
            Me.btnYeni.Name = "btnYeni"
            Me.btnYeni.Size = New System.Drawing.Size(90, 26)
            Me.btnYeni.TabIndex = 0
            Me.btnYeni.Text = "Yeni"
            '
            'btnKaydet
            '
            Me.btnKaydet.Location = New System.Drawing.Point(225, 7)
            Me.btnKaydet.Name = "btnKaydet"
            Me.btnKaydet.Size = New System.Drawing.Size(90, 26)
            Me.btnKaydet.TabIndex = 1
            Me.btnKaydet.Text = "Kaydet"
            '
            'btnSil
            '
            Me.btnSil.Location = New System.Drawing.Point(320, 7)
            Me.btnSil.Name = "btnSil"
            Me.btnSil.Size = New System.Drawing.Size(90, 26)
            Me.btnSil.TabIndex = 2
            Me.btnSil.Text = "Sil"
            '
            'btnKapat
            '
            Me.btnKapat.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.btnKapat.Location = New System.Drawing.Point(415, 7)
            Me.btnKapat.Name = "btnKapat"
            Me.btnKapat.Size = New System.Drawing.Size(90, 26)
            Me.btnKapat.TabIndex = 3
            Me.btnKapat.Text = "Kapat"
            '
            'PanelControl2
            '
            Me.PanelControl2.Controls.Add(Me.txtAciklama)
            Me.PanelControl2.Controls.Add(Me.lblAciklama)
            Me.PanelControl2.Controls.Add(Me.txtKod)
            Me.PanelControl2.Controls.Add(Me.lblKod)
            Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
            Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
            Me.PanelControl2.Name = "PanelControl2"
            Me.PanelControl2.Size = New System.Drawing.Size(520, 64)
            Me.PanelControl2.TabIndex = 0
            '
            'lblKod
            '
            Me.lblKod.Location = New System.Drawing.Point(12, 11)
            Me.lblKod.Name = "lblKod"
            Me.lblKod.Size = New System.Drawing.Size(90, 13)
            Me.lblKod.Text = "Kod"
            '
            'txtKod
            '
            Me.txtKod.Location = New System.Drawing.Point(110, 8)
            Me.txtKod.Name = "txtKod"
            Me.txtKod.Properties.MaxLength = 40
            Me.txtKod.Size = New System.Drawing.Size(390, 20)
            Me.txtKod.TabIndex = 0
            '
            'lblAciklama
            '
            Me.lblAciklama.Location = New System.Drawing.Point(12, 37)
            Me.lblAciklama.Name = "lblAciklama"
            Me.lblAciklama.Size = New System.Drawing.Size(90, 13)
            Me.lblAciklama.Text = "Açıklama"
            '
            'txtAciklama
            '
            Me.txtAciklama.Location = New System.Drawing.Point(110, 34)
            Me.txtAciklama.Name = "txtAciklama"
            Me.txtAciklama.Properties.MaxLength = 120
            Me.txtAciklama.Size = New System.Drawing.Size(390, 20)
            Me.txtAciklama.TabIndex = 1
            '
            'GridControl1
            '
            Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.GridControl1.Location = New System.Drawing.Point(0, 64)
            Me.GridControl1.MainView = Me.GridView1
            Me.GridControl1.Name = "GridControl1"
            Me.GridControl1.Size = New System.Drawing.Size(520, 316)
            Me.GridControl1.TabIndex = 1
            Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
            '
            'GridView1
            '
            Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2})
            Me.GridView1.GridControl = Me.GridControl1
            Me.GridView1.Name = "GridView1"
            Me.GridView1.OptionsBehavior.Editable = False
            Me.GridView1.OptionsView.ShowAutoFilterRow = True
            Me.GridView1.OptionsView.ShowGroupPanel = False
            '
            'GridColumn1
            '
            Me.GridColumn1.Caption = "Kod"
            Me.GridColumn1.FieldName = "KOD"
            Me.GridColumn1.Name = "GridColumn1"
            Me.GridColumn1.OptionsColumn.AllowEdit = False
            Me.GridColumn1.Visible = True
            Me.GridColumn1.VisibleIndex = 0
            Me.GridColumn1.Width = 140
            '
            'GridColumn2
            '
            Me.GridColumn2.Caption = "Açıklama"
            Me.GridColumn2.FieldName = "ACIKLAMA"
            Me.GridColumn2.Name = "GridColumn2"
            Me.GridColumn2.OptionsColumn.AllowEdit = False
            Me.GridColumn2.Visible = True
            Me.GridColumn2.VisibleIndex = 1
            Me.GridColumn2.Width = 320
            '
            'FrmTanimOzKod
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.CancelButton = Me.btnKapat
            Me.ClientSize = New System.Drawing.Size(520, 420)
            Me.Controls.Add(Me.GridControl1)
            Me.Controls.Add(Me.PanelControl2)
            Me.Controls.Add(Me.PanelControl1)
            Me.Name = "FrmTanimOzKod"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Text = "Özel Kod Tanımları"
            CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.PanelControl1.ResumeLayout(False)
            CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
            Me.PanelControl2.ResumeLayout(False)
            Me.PanelControl2.PerformLayout()
            CType(Me.txtKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtAciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

        Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
        Friend WithEvents btnYeni As DevExpress.XtraEditors.SimpleButton
        Friend WithEvents btnKaydet As DevExpress.XtraEditors.SimpleButton
        Friend WithEvents btnSil As DevExpress.XtraEditors.SimpleButton
        Friend WithEvents btnKapat As DevExpress.XtraEditors.SimpleButton
        Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
        Friend WithEvents lblKod As DevExpress.XtraEditors.LabelControl
        Friend WithEvents txtKod As DevExpress.XtraEditors.TextEdit
        Friend WithEvents lblAciklama As DevExpress.XtraEditors.LabelControl
        Friend WithEvents txtAciklama As DevExpress.XtraEditors.TextEdit
        Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
        Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
        Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
        Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    End Class

End Namespace

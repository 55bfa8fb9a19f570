Namespace Global.ObredexForms

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    Partial Class FrmListDizaynTip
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
            Me.btnOnizle = New DevExpress.XtraEditors.SimpleButton()
            Me.btnKapat = New DevExpress.XtraEditors.SimpleButton()
            Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
            Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
            Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
            CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.PanelControl1.SuspendLayout()
            CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'PanelControl1
            '
            Me.PanelControl1.Controls.Add(Me.btnKapat)
            Me.PanelControl1.Controls.Add(Me.btnOnizle)
            Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
            Me.PanelControl1.Location = New System.Drawing.Point(0, 260)
            Me.PanelControl1.Name = "PanelControl1"
            Me.PanelControl1.Size = New System.Drawing.Size(420, 40)
            Me.PanelControl1.TabIndex = 2
            '
            'btnOnizle
            '
            Me.btnOnizle.Location = New System.Drawing.Point(220, 7)
            Me.btnOnizle.Name = "btnOnizle"
            Me.btnOnizle.Size = New System.Drawing.Size(90, 26)
            Me.btnOnizle.TabIndex = 0
            Me.btnOnizle.Text = "Önizle"
            '
            'btnKapat
            '
            Me.btnKapat.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.btnKapat.Location = New System.Drawing.Point(315, 7)
            Me.btnKapat.Name = "btnKapat"
            Me.btnKapat.Size = New System.Drawing.Size(90, 26)
            Me.btnKapat.TabIndex = 1
            Me.btnKapat.Text = "Kapat"
            '
            'GridControl1
            '
            Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.GridControl1.Location = New System.Drawing.Point(0, 0)
            Me.GridControl1.MainView = Me.GridView1
            Me.GridControl1.Name = "GridControl1"
            Me.GridControl1.Size = New System.Drawing.Size(420, 260)
            Me.GridControl1.TabIndex = 1
            Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
            '
            'GridView1
            '
            Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1})
            Me.GridView1.GridControl = Me.GridControl1
            Me.GridView1.Name = "GridView1"
            Me.GridView1.OptionsBehavior.Editable = False
            Me.GridView1.OptionsView.ShowAutoFilterRow = True
            Me.GridView1.OptionsView.ShowGroupPanel = False
            '
            'GridColumn1
            '
            Me.GridColumn1.Caption = "Dizayn"
            Me.GridColumn1.FieldName = "DIZAYN"
            Me.GridColumn1.Name = "GridColumn1"
            Me.GridColumn1.OptionsColumn.AllowEdit = False
            Me.GridColumn1.Visible = True
            Me.GridColumn1.VisibleIndex = 0
            Me.GridColumn1.Width = 380
            '
            'FrmListDizaynTip
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.CancelButton = Me.btnKapat
            Me.ClientSize = New System.Drawing.Size(420, 300)
            Me.Controls.Add(Me.GridControl1)
            Me.Controls.Add(Me.PanelControl1)
            Me.Name = "FrmListDizaynTip"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Text = "Dizayn Listesi"
            CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.PanelControl1.ResumeLayout(False)
            CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

        Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
        Friend WithEvents btnOnizle As DevExpress.XtraEditors.SimpleButton
        Friend WithEvents btnKapat As DevExpress.XtraEditors.SimpleButton
        Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
        Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
        Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    End Class

End Namespace

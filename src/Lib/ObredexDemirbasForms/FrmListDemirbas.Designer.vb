Namespace Global.ObredexDemirbasForms

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    Partial Class FrmListDemirbas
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
            Me.btnSec = New DevExpress.XtraEditors.SimpleButton()
            Me.btnKapat = New DevExpress.XtraEditors.SimpleButton()
            Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
            Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
            Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
            Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
            Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
            CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.PanelControl1.SuspendLayout()
            CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'PanelControl1
            '
            Me.PanelControl1.Controls.Add(Me.btnKapat)
            Me.PanelControl1.Controls.Add(Me.btnSec)
            Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
            Me.PanelControl1.Location = New System.Drawing.Point(0, 380)
            Me.PanelControl1.Name = "PanelControl1"
            Me.PanelControl1.Size = New System.Drawing.Size(620, 40)
            Me.PanelControl1.TabIndex = 2
            '
            'btnSec
            '
            Me.btnSec.Location = New System.Drawing.Point(420, 7)
            Me.btnSec.Name = "btnSec"
            Me.btnSec.Size = New System.Drawing.Size(90, 26)
            Me.btnSec.TabIndex = 0
            Me.btnSec.Text = "Seç"
            '
            'btnKapat
            '
            Me.btnKapat.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.btnKapat.Location = New System.Drawing.Point(515, 7)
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
            Me.GridControl1.Size = New System.Drawing.Size(620, 380)
            Me.GridControl1.TabIndex = 1
            Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
            '
            'GridView1
            '
            Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3})
            Me.GridView1.GridControl = Me.GridControl1
            Me.GridView1.Name = "GridView1"
            Me.GridView1.OptionsBehavior.Editable = False
            Me.GridView1.OptionsView.ShowAutoFilterRow = True
            Me.GridView1.OptionsView.ShowGroupPanel = False
            '
            'GridColumn1
            '
            Me.GridColumn1.Caption = "Demirbaş Kodu"
            Me.GridColumn1.FieldName = "DEMKOD"
            Me.GridColumn1.Name = "GridColumn1"
            Me.GridColumn1.OptionsColumn.AllowEdit = False
            Me.GridColumn1.Visible = True
            Me.GridColumn1.VisibleIndex = 0
            Me.GridColumn1.Width = 130
            '
            'GridColumn2
            '
            Me.GridColumn2.Caption = "Demirbaş Adı"
            Me.GridColumn2.FieldName = "DEMADI"
            Me.GridColumn2.Name = "GridColumn2"
            Me.GridColumn2.OptionsColumn.AllowEdit = False
            Me.GridColumn2.Visible = True
            Me.GridColumn2.VisibleIndex = 1
            Me.GridColumn2.Width = 220
            '
            'GridColumn3
            '
            Me.GridColumn3.Caption = "Açıklama"
            Me.GridColumn3.FieldName = "DEMACIKLAMA"
            Me.GridColumn3.Name = "GridColumn3"
            Me.GridColumn3.OptionsColumn.AllowEdit = False
            Me.GridColumn3.Visible = True
            Me.GridColumn3.VisibleIndex = 2
            Me.GridColumn3.Width = 230
            '
            'FrmListDemirbas
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.CancelButton = Me.btnKapat
            Me.ClientSize = New System.Drawing.Size(620, 420)
            Me.Controls.Add(Me.GridControl1)
            Me.Controls.Add(Me.PanelControl1)
            Me.Name = "FrmListDemirbas"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Text = "Demirbaş Listesi"
            CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.PanelControl1.ResumeLayout(False)
            CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

        Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
        Friend WithEvents btnSec As DevExpress.XtraEditors.SimpleButton
        Friend WithEvents btnKapat As DevExpress.XtraEditors.SimpleButton
        Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
        Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
        Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
        Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
        Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    End Class

End Namespace

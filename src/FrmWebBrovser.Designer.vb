<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmWebBrovser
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
        Me.Tarayici = New System.Windows.Forms.WebBrowser()
        Me.txtUrl = New DevExpress.XtraEditors.ButtonEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.txtUrl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tarayici
        '
        Me.Tarayici.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tarayici.Location = New System.Drawing.Point(0, 40)
        Me.Tarayici.MinimumSize = New System.Drawing.Size(20, 20)
        Me.Tarayici.Name = "Tarayici"
        Me.Tarayici.Size = New System.Drawing.Size(1125, 665)
        Me.Tarayici.TabIndex = 0
        Me.Tarayici.Url = New System.Uri("https://uyg.sgk.gov.tr/SigortaliTescil/amp/loginldap", System.UriKind.Absolute)
        '
        'txtUrl
        '
        Me.txtUrl.Location = New System.Drawing.Point(12, 12)
        Me.txtUrl.Name = "txtUrl"
        Me.txtUrl.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtUrl.Size = New System.Drawing.Size(951, 20)
        Me.txtUrl.TabIndex = 1
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.txtUrl)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1125, 40)
        Me.PanelControl1.TabIndex = 2
        '
        'FrmWebBrovser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1125, 705)
        Me.Controls.Add(Me.Tarayici)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "FrmWebBrovser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Web Browser"
        CType(Me.txtUrl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Tarayici As WebBrowser
    Friend WithEvents txtUrl As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
End Class

Namespace Global.ObredexForms

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    Partial Class FrmExport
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
            Me.lblBaslik = New DevExpress.XtraEditors.LabelControl()
            Me.txtBaslik = New DevExpress.XtraEditors.TextEdit()
            Me.lblBicim = New DevExpress.XtraEditors.LabelControl()
            Me.txtBicim = New DevExpress.XtraEditors.ComboBoxEdit()
            Me.chkAc = New DevExpress.XtraEditors.CheckEdit()
            Me.btnDisaVer = New DevExpress.XtraEditors.SimpleButton()
            Me.btnKapat = New DevExpress.XtraEditors.SimpleButton()
            CType(Me.txtBaslik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtBicim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.chkAc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'lblBaslik
            '
            Me.lblBaslik.Location = New System.Drawing.Point(12, 15)
            Me.lblBaslik.Name = "lblBaslik"
            Me.lblBaslik.Size = New System.Drawing.Size(80, 13)
            Me.lblBaslik.TabIndex = 0
            Me.lblBaslik.Text = "Başlık"
            '
            'txtBaslik
            '
            Me.txtBaslik.Location = New System.Drawing.Point(100, 12)
            Me.txtBaslik.Name = "txtBaslik"
            Me.txtBaslik.Properties.MaxLength = 100
            Me.txtBaslik.Size = New System.Drawing.Size(300, 20)
            Me.txtBaslik.TabIndex = 1
            '
            'lblBicim
            '
            Me.lblBicim.Location = New System.Drawing.Point(12, 41)
            Me.lblBicim.Name = "lblBicim"
            Me.lblBicim.Size = New System.Drawing.Size(80, 13)
            Me.lblBicim.TabIndex = 2
            Me.lblBicim.Text = "Dosya Türü"
            '
            'txtBicim
            '
            Me.txtBicim.Location = New System.Drawing.Point(100, 38)
            Me.txtBicim.Name = "txtBicim"
            Me.txtBicim.Properties.Items.AddRange(New Object() {"Excel (*.xlsx)", "Excel 97-2003 (*.xls)", "CSV (*.csv)", "HTML (*.html)", "Metin (*.txt)", "PDF (*.pdf)"})
            Me.txtBicim.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            Me.txtBicim.Size = New System.Drawing.Size(300, 20)
            Me.txtBicim.TabIndex = 3
            '
            'chkAc
            '
            Me.chkAc.Location = New System.Drawing.Point(98, 64)
            Me.chkAc.Name = "chkAc"
            Me.chkAc.Properties.Caption = "Dışa verilen dosyayı aç"
            Me.chkAc.Size = New System.Drawing.Size(300, 20)
            Me.chkAc.TabIndex = 4
            '
            'btnDisaVer
            '
            Me.btnDisaVer.Location = New System.Drawing.Point(214, 96)
            Me.btnDisaVer.Name = "btnDisaVer"
            Me.btnDisaVer.Size = New System.Drawing.Size(90, 26)
            Me.btnDisaVer.TabIndex = 5
            Me.btnDisaVer.Text = "Dışa Ver"
            '
            'btnKapat
            '
            Me.btnKapat.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.btnKapat.Location = New System.Drawing.Point(310, 96)
            Me.btnKapat.Name = "btnKapat"
            Me.btnKapat.Size = New System.Drawing.Size(90, 26)
            Me.btnKapat.TabIndex = 6
            Me.btnKapat.Text = "Kapat"
            '
            'FrmExport
            '
            Me.AcceptButton = Me.btnDisaVer
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.CancelButton = Me.btnKapat
            Me.ClientSize = New System.Drawing.Size(414, 134)
            Me.Controls.Add(Me.btnKapat)
            Me.Controls.Add(Me.btnDisaVer)
            Me.Controls.Add(Me.chkAc)
            Me.Controls.Add(Me.txtBicim)
            Me.Controls.Add(Me.lblBicim)
            Me.Controls.Add(Me.txtBaslik)
            Me.Controls.Add(Me.lblBaslik)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "FrmExport"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Text = "Dışa Ver"
            CType(Me.txtBaslik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtBicim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.chkAc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub

        Friend WithEvents lblBaslik As DevExpress.XtraEditors.LabelControl
        Friend WithEvents txtBaslik As DevExpress.XtraEditors.TextEdit
        Friend WithEvents lblBicim As DevExpress.XtraEditors.LabelControl
        Friend WithEvents txtBicim As DevExpress.XtraEditors.ComboBoxEdit
        Friend WithEvents chkAc As DevExpress.XtraEditors.CheckEdit
        Friend WithEvents btnDisaVer As DevExpress.XtraEditors.SimpleButton
        Friend WithEvents btnKapat As DevExpress.XtraEditors.SimpleButton
    End Class

End Namespace

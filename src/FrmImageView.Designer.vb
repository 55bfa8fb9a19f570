<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmImageView
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmImageView))
        imageSlider1 = New DevExpress.XtraEditors.Controls.ImageSlider()
        CType(imageSlider1, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' ımageSlider1
        ' 
        imageSlider1.Dock = DockStyle.Fill
        imageSlider1.Location = New Point(0, 0)
        imageSlider1.Name = "imageSlider1"
        imageSlider1.Size = New Size(798, 768)
        imageSlider1.TabIndex = 0
        imageSlider1.Text = "ımageSlider1"
        ' 
        ' FrmImageView
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(798, 768)
        Controls.Add(imageSlider1)
        IconOptions.LargeImage = CType(resources.GetObject("FrmImageView.IconOptions.LargeImage"), Image)
        Name = "FrmImageView"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Obredex Görüntüleyici"
        WindowState = FormWindowState.Maximized
        CType(imageSlider1, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents imageSlider1 As DevExpress.XtraEditors.Controls.ImageSlider

End Class

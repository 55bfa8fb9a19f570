<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class userPerInfo
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblKidemTazmin = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl101 = New DevExpress.XtraEditors.LabelControl()
        Me.lblIhbarSure = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl99 = New DevExpress.XtraEditors.LabelControl()
        Me.lblCalismaSure = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl96 = New DevExpress.XtraEditors.LabelControl()
        Me.lblDogumKalanSure = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl95 = New DevExpress.XtraEditors.LabelControl()
        Me.lblYas = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl92 = New DevExpress.XtraEditors.LabelControl()
        Me.SeparatorControl1 = New DevExpress.XtraEditors.SeparatorControl()
        Me.SeparatorControl2 = New DevExpress.XtraEditors.SeparatorControl()
        Me.SeparatorControl3 = New DevExpress.XtraEditors.SeparatorControl()
        Me.SeparatorControl4 = New DevExpress.XtraEditors.SeparatorControl()
        Me.lblYillikIzinBaslik = New DevExpress.XtraEditors.LabelControl()
        Me.lblYillikIzinKalan = New DevExpress.XtraEditors.LabelControl()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblKidemTazmin
        '
        Me.lblKidemTazmin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblKidemTazmin.Appearance.Font = New System.Drawing.Font("Tahoma", 7.875!, System.Drawing.FontStyle.Bold)
        Me.lblKidemTazmin.Appearance.Options.UseFont = True
        Me.lblKidemTazmin.Appearance.Options.UseTextOptions = True
        Me.lblKidemTazmin.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblKidemTazmin.AutoEllipsis = True
        Me.lblKidemTazmin.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblKidemTazmin.Location = New System.Drawing.Point(334, 226)
        Me.lblKidemTazmin.Margin = New System.Windows.Forms.Padding(6)
        Me.lblKidemTazmin.Name = "lblKidemTazmin"
        Me.lblKidemTazmin.Size = New System.Drawing.Size(159, 25)
        Me.lblKidemTazmin.TabIndex = 35
        Me.lblKidemTazmin.Text = "0"
        '
        'LabelControl101
        '
        Me.LabelControl101.Appearance.Font = New System.Drawing.Font("Segoe UI", 7.875!)
        Me.LabelControl101.Appearance.Options.UseFont = True
        Me.LabelControl101.Location = New System.Drawing.Point(28, 226)
        Me.LabelControl101.Margin = New System.Windows.Forms.Padding(6)
        Me.LabelControl101.Name = "LabelControl101"
        Me.LabelControl101.Size = New System.Drawing.Size(154, 30)
        Me.LabelControl101.TabIndex = 34
        Me.LabelControl101.Text = "Kıdem Tazminatı"
        '
        'lblIhbarSure
        '
        Me.lblIhbarSure.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblIhbarSure.Appearance.Font = New System.Drawing.Font("Tahoma", 7.875!, System.Drawing.FontStyle.Bold)
        Me.lblIhbarSure.Appearance.Options.UseFont = True
        Me.lblIhbarSure.Appearance.Options.UseTextOptions = True
        Me.lblIhbarSure.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblIhbarSure.AutoEllipsis = True
        Me.lblIhbarSure.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblIhbarSure.Location = New System.Drawing.Point(334, 142)
        Me.lblIhbarSure.Margin = New System.Windows.Forms.Padding(6)
        Me.lblIhbarSure.Name = "lblIhbarSure"
        Me.lblIhbarSure.Size = New System.Drawing.Size(159, 25)
        Me.lblIhbarSure.TabIndex = 33
        Me.lblIhbarSure.Text = "0"
        '
        'LabelControl99
        '
        Me.LabelControl99.Appearance.Font = New System.Drawing.Font("Segoe UI", 7.875!)
        Me.LabelControl99.Appearance.Options.UseFont = True
        Me.LabelControl99.Location = New System.Drawing.Point(28, 142)
        Me.LabelControl99.Margin = New System.Windows.Forms.Padding(6)
        Me.LabelControl99.Name = "LabelControl99"
        Me.LabelControl99.Size = New System.Drawing.Size(109, 30)
        Me.LabelControl99.TabIndex = 32
        Me.LabelControl99.Text = "İhbar Süresi"
        '
        'lblCalismaSure
        '
        Me.lblCalismaSure.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCalismaSure.Appearance.Font = New System.Drawing.Font("Tahoma", 7.875!, System.Drawing.FontStyle.Bold)
        Me.lblCalismaSure.Appearance.Options.UseFont = True
        Me.lblCalismaSure.Appearance.Options.UseTextOptions = True
        Me.lblCalismaSure.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblCalismaSure.AutoEllipsis = True
        Me.lblCalismaSure.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCalismaSure.Location = New System.Drawing.Point(334, 104)
        Me.lblCalismaSure.Margin = New System.Windows.Forms.Padding(6)
        Me.lblCalismaSure.Name = "lblCalismaSure"
        Me.lblCalismaSure.Size = New System.Drawing.Size(159, 25)
        Me.lblCalismaSure.TabIndex = 31
        Me.lblCalismaSure.Text = "0"
        '
        'LabelControl96
        '
        Me.LabelControl96.Appearance.Font = New System.Drawing.Font("Segoe UI", 7.875!)
        Me.LabelControl96.Appearance.Options.UseFont = True
        Me.LabelControl96.Location = New System.Drawing.Point(28, 104)
        Me.LabelControl96.Margin = New System.Windows.Forms.Padding(6)
        Me.LabelControl96.Name = "LabelControl96"
        Me.LabelControl96.Size = New System.Drawing.Size(123, 30)
        Me.LabelControl96.TabIndex = 30
        Me.LabelControl96.Text = "Çalışılan Süre"
        '
        'lblDogumKalanSure
        '
        Me.lblDogumKalanSure.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDogumKalanSure.Appearance.Font = New System.Drawing.Font("Tahoma", 7.875!, System.Drawing.FontStyle.Bold)
        Me.lblDogumKalanSure.Appearance.Options.UseFont = True
        Me.lblDogumKalanSure.Appearance.Options.UseTextOptions = True
        Me.lblDogumKalanSure.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblDogumKalanSure.AutoEllipsis = True
        Me.lblDogumKalanSure.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDogumKalanSure.Location = New System.Drawing.Point(334, 62)
        Me.lblDogumKalanSure.Margin = New System.Windows.Forms.Padding(6)
        Me.lblDogumKalanSure.Name = "lblDogumKalanSure"
        Me.lblDogumKalanSure.Size = New System.Drawing.Size(159, 25)
        Me.lblDogumKalanSure.TabIndex = 29
        Me.lblDogumKalanSure.Text = "0"
        '
        'LabelControl95
        '
        Me.LabelControl95.Appearance.Font = New System.Drawing.Font("Segoe UI", 7.875!)
        Me.LabelControl95.Appearance.Options.UseFont = True
        Me.LabelControl95.Location = New System.Drawing.Point(28, 62)
        Me.LabelControl95.Margin = New System.Windows.Forms.Padding(6)
        Me.LabelControl95.Name = "LabelControl95"
        Me.LabelControl95.Size = New System.Drawing.Size(252, 30)
        Me.LabelControl95.TabIndex = 28
        Me.LabelControl95.Text = "Doğum Gününe Kalan Süre"
        '
        'lblYas
        '
        Me.lblYas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblYas.Appearance.Font = New System.Drawing.Font("Tahoma", 7.875!, System.Drawing.FontStyle.Bold)
        Me.lblYas.Appearance.Options.UseFont = True
        Me.lblYas.Appearance.Options.UseTextOptions = True
        Me.lblYas.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblYas.AutoEllipsis = True
        Me.lblYas.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblYas.Location = New System.Drawing.Point(334, 21)
        Me.lblYas.Margin = New System.Windows.Forms.Padding(6)
        Me.lblYas.Name = "lblYas"
        Me.lblYas.Size = New System.Drawing.Size(159, 25)
        Me.lblYas.TabIndex = 27
        Me.lblYas.Text = "0"
        '
        'LabelControl92
        '
        Me.LabelControl92.Appearance.Font = New System.Drawing.Font("Segoe UI", 7.875!)
        Me.LabelControl92.Appearance.Options.UseFont = True
        Me.LabelControl92.Location = New System.Drawing.Point(28, 21)
        Me.LabelControl92.Margin = New System.Windows.Forms.Padding(6)
        Me.LabelControl92.Name = "LabelControl92"
        Me.LabelControl92.Size = New System.Drawing.Size(32, 30)
        Me.LabelControl92.TabIndex = 26
        Me.LabelControl92.Text = "Yaş"
        '
        'SeparatorControl1
        '
        Me.SeparatorControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SeparatorControl1.Location = New System.Drawing.Point(28, 49)
        Me.SeparatorControl1.Name = "SeparatorControl1"
        Me.SeparatorControl1.Padding = New System.Windows.Forms.Padding(0)
        Me.SeparatorControl1.Size = New System.Drawing.Size(461, 9)
        Me.SeparatorControl1.TabIndex = 36
        '
        'SeparatorControl2
        '
        Me.SeparatorControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SeparatorControl2.Location = New System.Drawing.Point(28, 95)
        Me.SeparatorControl2.Name = "SeparatorControl2"
        Me.SeparatorControl2.Padding = New System.Windows.Forms.Padding(0)
        Me.SeparatorControl2.Size = New System.Drawing.Size(461, 9)
        Me.SeparatorControl2.TabIndex = 36
        '
        'SeparatorControl3
        '
        Me.SeparatorControl3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SeparatorControl3.Location = New System.Drawing.Point(28, 135)
        Me.SeparatorControl3.Name = "SeparatorControl3"
        Me.SeparatorControl3.Padding = New System.Windows.Forms.Padding(0)
        Me.SeparatorControl3.Size = New System.Drawing.Size(461, 9)
        Me.SeparatorControl3.TabIndex = 36
        '
        'SeparatorControl4
        '
        Me.SeparatorControl4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SeparatorControl4.Location = New System.Drawing.Point(28, 176)
        Me.SeparatorControl4.Name = "SeparatorControl4"
        Me.SeparatorControl4.Padding = New System.Windows.Forms.Padding(0)
        Me.SeparatorControl4.Size = New System.Drawing.Size(461, 9)
        Me.SeparatorControl4.TabIndex = 36
        '
        'lblYillikIzinBaslik
        '
        Me.lblYillikIzinBaslik.Appearance.Font = New System.Drawing.Font("Segoe UI", 7.875!)
        Me.lblYillikIzinBaslik.Appearance.Options.UseFont = True
        Me.lblYillikIzinBaslik.Location = New System.Drawing.Point(28, 185)
        Me.lblYillikIzinBaslik.Margin = New System.Windows.Forms.Padding(6)
        Me.lblYillikIzinBaslik.Name = "lblYillikIzinBaslik"
        Me.lblYillikIzinBaslik.Size = New System.Drawing.Size(154, 30)
        Me.lblYillikIzinBaslik.TabIndex = 37
        Me.lblYillikIzinBaslik.Text = "Kalan Yıllık İzin"
        '
        'lblYillikIzinKalan
        '
        Me.lblYillikIzinKalan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblYillikIzinKalan.Appearance.Font = New System.Drawing.Font("Tahoma", 7.875!, System.Drawing.FontStyle.Bold)
        Me.lblYillikIzinKalan.Appearance.Options.UseFont = True
        Me.lblYillikIzinKalan.Appearance.Options.UseTextOptions = True
        Me.lblYillikIzinKalan.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblYillikIzinKalan.AutoEllipsis = True
        Me.lblYillikIzinKalan.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblYillikIzinKalan.Location = New System.Drawing.Point(334, 185)
        Me.lblYillikIzinKalan.Margin = New System.Windows.Forms.Padding(6)
        Me.lblYillikIzinKalan.Name = "lblYillikIzinKalan"
        Me.lblYillikIzinKalan.Size = New System.Drawing.Size(159, 25)
        Me.lblYillikIzinKalan.TabIndex = 38
        Me.lblYillikIzinKalan.Text = "—"
        '
        'userPerInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblKidemTazmin)
        Me.Controls.Add(Me.lblYillikIzinBaslik)
        Me.Controls.Add(Me.lblYillikIzinKalan)
        Me.Controls.Add(Me.LabelControl101)
        Me.Controls.Add(Me.lblIhbarSure)
        Me.Controls.Add(Me.LabelControl99)
        Me.Controls.Add(Me.lblCalismaSure)
        Me.Controls.Add(Me.LabelControl96)
        Me.Controls.Add(Me.lblDogumKalanSure)
        Me.Controls.Add(Me.LabelControl95)
        Me.Controls.Add(Me.lblYas)
        Me.Controls.Add(Me.LabelControl92)
        Me.Controls.Add(Me.SeparatorControl4)
        Me.Controls.Add(Me.SeparatorControl3)
        Me.Controls.Add(Me.SeparatorControl2)
        Me.Controls.Add(Me.SeparatorControl1)
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "userPerInfo"
        Me.Size = New System.Drawing.Size(524, 467)
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblKidemTazmin As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl101 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblIhbarSure As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl99 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCalismaSure As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl96 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDogumKalanSure As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl95 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblYas As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl92 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SeparatorControl1 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents SeparatorControl2 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents SeparatorControl3 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents SeparatorControl4 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents lblYillikIzinBaslik As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblYillikIzinKalan As DevExpress.XtraEditors.LabelControl
End Class

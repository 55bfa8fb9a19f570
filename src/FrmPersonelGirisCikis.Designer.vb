<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmPersonelGirisCikis
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblPersonel = New DevExpress.XtraEditors.LabelControl()
        Me.lblGirisTarihi = New DevExpress.XtraEditors.LabelControl()
        Me.lblGirisSaati = New DevExpress.XtraEditors.LabelControl()
        Me.lblCikisTarihi = New DevExpress.XtraEditors.LabelControl()
        Me.lblCikisSaati = New DevExpress.XtraEditors.LabelControl()
        Me.lblBilgi = New DevExpress.XtraEditors.LabelControl()
        Me.txtGirisTarihi = New DevExpress.XtraEditors.DateEdit()
        Me.txtCikisTarihi = New DevExpress.XtraEditors.DateEdit()
        Me.txtGirisSaati = New DevExpress.XtraEditors.TimeEdit()
        Me.txtCikisSaati = New DevExpress.XtraEditors.TimeEdit()
        Me.btnKaydet = New DevExpress.XtraEditors.SimpleButton()
        Me.btnIptal = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCikisiTemizle = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.txtGirisTarihi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGirisTarihi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCikisTarihi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCikisTarihi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGirisSaati.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCikisSaati.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblPersonel
        '
        Me.lblPersonel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblPersonel.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.lblPersonel.Appearance.Options.UseBackColor = True
        Me.lblPersonel.Padding = New System.Windows.Forms.Padding(8)
        Me.lblPersonel.Location = New System.Drawing.Point(16, 12)
        Me.lblPersonel.Size = New System.Drawing.Size(528, 32)
        Me.lblPersonel.Name = "lblPersonel"
        '
        'lblGirisTarihi
        '
        Me.lblGirisTarihi.Location = New System.Drawing.Point(16, 62)
        Me.lblGirisTarihi.Text = "Giriş Tarihi"
        '
        'lblGirisSaati
        '
        Me.lblGirisSaati.Location = New System.Drawing.Point(288, 62)
        Me.lblGirisSaati.Text = "Giriş Saati"
        '
        'lblCikisTarihi
        '
        Me.lblCikisTarihi.Location = New System.Drawing.Point(16, 126)
        Me.lblCikisTarihi.Text = "Çıkış Tarihi"
        '
        'lblCikisSaati
        '
        Me.lblCikisSaati.Location = New System.Drawing.Point(288, 126)
        Me.lblCikisSaati.Text = "Çıkış Saati"
        '
        'txtGirisTarihi
        '
        Me.txtGirisTarihi.Location = New System.Drawing.Point(16, 85)
        Me.txtGirisTarihi.Name = "txtGirisTarihi"
        Me.txtGirisTarihi.Size = New System.Drawing.Size(240, 24)
        Me.txtGirisTarihi.TabIndex = 0
        Me.txtGirisTarihi.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtGirisTarihi.Properties.NullText = ""
        Me.txtGirisTarihi.Properties.Mask.EditMask = "dd.MM.yyyy"
        Me.txtGirisTarihi.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtGirisTarihi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtGirisTarihi.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'txtGirisSaati
        '
        Me.txtGirisSaati.Location = New System.Drawing.Point(288, 85)
        Me.txtGirisSaati.Name = "txtGirisSaati"
        Me.txtGirisSaati.Size = New System.Drawing.Size(240, 24)
        Me.txtGirisSaati.TabIndex = 1
        Me.txtGirisSaati.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtGirisSaati.Properties.NullText = ""
        Me.txtGirisSaati.Properties.Mask.EditMask = "HH:mm:ss"
        Me.txtGirisSaati.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtGirisSaati.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'txtCikisTarihi
        '
        Me.txtCikisTarihi.Location = New System.Drawing.Point(16, 149)
        Me.txtCikisTarihi.Name = "txtCikisTarihi"
        Me.txtCikisTarihi.Size = New System.Drawing.Size(240, 24)
        Me.txtCikisTarihi.TabIndex = 2
        Me.txtCikisTarihi.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCikisTarihi.Properties.NullText = ""
        Me.txtCikisTarihi.Properties.Mask.EditMask = "dd.MM.yyyy"
        Me.txtCikisTarihi.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtCikisTarihi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtCikisTarihi.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'txtCikisSaati
        '
        Me.txtCikisSaati.Location = New System.Drawing.Point(288, 149)
        Me.txtCikisSaati.Name = "txtCikisSaati"
        Me.txtCikisSaati.Size = New System.Drawing.Size(240, 24)
        Me.txtCikisSaati.TabIndex = 3
        Me.txtCikisSaati.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCikisSaati.Properties.NullText = ""
        Me.txtCikisSaati.Properties.Mask.EditMask = "HH:mm:ss"
        Me.txtCikisSaati.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtCikisSaati.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'lblBilgi
        '
        Me.lblBilgi.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBilgi.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblBilgi.Appearance.Options.UseTextOptions = True
        Me.lblBilgi.Location = New System.Drawing.Point(16, 190)
        Me.lblBilgi.Size = New System.Drawing.Size(528, 34)
        Me.lblBilgi.Text = "Çıkış yapılmadıysa çıkış tarihi ve saatini boş bırakın. Gece çalışmasında çıkış ta" &
    "rihini ertesi gün seçin."
        '
        'btnCikisiTemizle
        '
        Me.btnCikisiTemizle.Location = New System.Drawing.Point(16, 239)
        Me.btnCikisiTemizle.Name = "btnCikisiTemizle"
        Me.btnCikisiTemizle.Size = New System.Drawing.Size(138, 28)
        Me.btnCikisiTemizle.Text = "Çıkışı Temizle"
        Me.btnCikisiTemizle.TabIndex = 4
        '
        'btnKaydet
        '
        Me.btnKaydet.Location = New System.Drawing.Point(336, 239)
        Me.btnKaydet.Name = "btnKaydet"
        Me.btnKaydet.Size = New System.Drawing.Size(90, 28)
        Me.btnKaydet.Text = "Kaydet"
        Me.btnKaydet.TabIndex = 5
        '
        'btnIptal
        '
        Me.btnIptal.Location = New System.Drawing.Point(438, 239)
        Me.btnIptal.Name = "btnIptal"
        Me.btnIptal.Size = New System.Drawing.Size(90, 28)
        Me.btnIptal.Text = "İptal"
        Me.btnIptal.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnIptal.TabIndex = 6
        '
        'FrmPersonelGirisCikis
        '
        Me.AcceptButton = Me.btnKaydet
        Me.CancelButton = Me.btnIptal
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 284)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblPersonel, Me.lblGirisTarihi, Me.lblGirisSaati, Me.lblCikisTarihi, Me.lblCikisSaati, Me.txtGirisTarihi, Me.txtGirisSaati, Me.txtCikisTarihi, Me.txtCikisSaati, Me.lblBilgi, Me.btnKaydet, Me.btnIptal, Me.btnCikisiTemizle})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Name = "FrmPersonelGirisCikis"
        Me.Text = "Manuel Giriş / Çıkış"
        CType(Me.txtGirisTarihi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGirisTarihi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCikisTarihi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCikisTarihi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGirisSaati.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCikisSaati.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblPersonel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblGirisTarihi As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblGirisSaati As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCikisTarihi As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCikisSaati As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBilgi As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGirisTarihi As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtCikisTarihi As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtGirisSaati As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents txtCikisSaati As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents btnKaydet As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnIptal As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCikisiTemizle As DevExpress.XtraEditors.SimpleButton
End Class

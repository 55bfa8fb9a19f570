<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmTanimOnDeger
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTanimOnDeger))
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCinsiyet = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.SeparatorControl1 = New DevExpress.XtraEditors.SeparatorControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.btnKapat = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFirma = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtIsYeri = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtGorev = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtDepartman = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtSigortaTuru = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtIstihdam = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtBankAd = New DevExpress.XtraEditors.TextEdit()
        Me.txtBankSube = New DevExpress.XtraEditors.TextEdit()
        Me.txtBankSubeKod = New DevExpress.XtraEditors.TextEdit()
        Me.txtOzkod1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtOzkod2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtOzkod3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtOzkod4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtOzkod5 = New DevExpress.XtraEditors.TextEdit()
        Me.txtId = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.txtCinsiyet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsYeri.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGorev.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDepartman.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSigortaTuru.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIstihdam.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBankAd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBankSube.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBankSubeKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzkod1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzkod2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzkod3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzkod4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzkod5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(20, 67)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl1.TabIndex = 19
        Me.LabelControl1.Text = "Cinsiyet"
        '
        'txtCinsiyet
        '
        Me.txtCinsiyet.EditValue = "Erkek"
        Me.txtCinsiyet.EnterMoveNextControl = True
        Me.txtCinsiyet.Location = New System.Drawing.Point(124, 62)
        Me.txtCinsiyet.Name = "txtCinsiyet"
        Me.txtCinsiyet.Properties.Columns = 2
        Me.txtCinsiyet.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Erkek", "Erkek", True, Nothing, "Erkek"), New DevExpress.XtraEditors.Controls.RadioGroupItem("Kadın", "Kadın", True, Nothing, "Kadın")})
        Me.txtCinsiyet.Size = New System.Drawing.Size(203, 24)
        Me.txtCinsiyet.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Century Gothic", 16.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(13, 13)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(314, 24)
        Me.LabelControl2.TabIndex = 17
        Me.LabelControl2.Text = "Personel Ön Değer Tanımlama"
        '
        'SeparatorControl1
        '
        Me.SeparatorControl1.Location = New System.Drawing.Point(-4, 46)
        Me.SeparatorControl1.Name = "SeparatorControl1"
        Me.SeparatorControl1.Padding = New System.Windows.Forms.Padding(0)
        Me.SeparatorControl1.Size = New System.Drawing.Size(344, 15)
        Me.SeparatorControl1.TabIndex = 18
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(20, 95)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(26, 13)
        Me.LabelControl3.TabIndex = 20
        Me.LabelControl3.Text = "Firma"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(20, 121)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl4.TabIndex = 21
        Me.LabelControl4.Text = "İş Yeri"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(20, 147)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl5.TabIndex = 22
        Me.LabelControl5.Text = "Görev"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(20, 173)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl6.TabIndex = 23
        Me.LabelControl6.Text = "Departman"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(20, 199)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl7.TabIndex = 24
        Me.LabelControl7.Text = "Sigortalılık Türü"
        '
        'btnKapat
        '
        Me.btnKapat.Appearance.BackColor = Global.DevExpress.LookAndFeel.DXSkinColors.FillColors.Danger
        Me.btnKapat.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnKapat.Appearance.Options.UseBackColor = True
        Me.btnKapat.Location = New System.Drawing.Point(228, 456)
        Me.btnKapat.Name = "btnKapat"
        Me.btnKapat.Size = New System.Drawing.Size(99, 50)
        Me.btnKapat.TabIndex = 16
        Me.btnKapat.Text = "Kapat"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(20, 225)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl8.TabIndex = 25
        Me.LabelControl8.Text = "İstahdam Durumu"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(20, 251)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl9.TabIndex = 26
        Me.LabelControl9.Text = "Banka Adı"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(20, 277)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl10.TabIndex = 27
        Me.LabelControl10.Text = "Banka Şubesi"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(20, 303)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(90, 13)
        Me.LabelControl11.TabIndex = 28
        Me.LabelControl11.Text = "Banka Şubesi Kodu"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(20, 329)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl12.TabIndex = 29
        Me.LabelControl12.Text = "Özel Kod 1"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(20, 355)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl13.TabIndex = 30
        Me.LabelControl13.Text = "Özel Kod 2"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(20, 381)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl14.TabIndex = 31
        Me.LabelControl14.Text = "Özel Kod 3"
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(20, 407)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl15.TabIndex = 32
        Me.LabelControl15.Text = "Özel Kod 4"
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(20, 433)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl16.TabIndex = 33
        Me.LabelControl16.Text = "Özel Kod 5"
        '
        'txtFirma
        '
        Me.txtFirma.EnterMoveNextControl = True
        Me.txtFirma.Location = New System.Drawing.Point(124, 92)
        Me.txtFirma.Name = "txtFirma"
        Me.txtFirma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtFirma.Properties.NullText = ""
        Me.txtFirma.Size = New System.Drawing.Size(203, 20)
        Me.txtFirma.TabIndex = 1
        '
        'txtIsYeri
        '
        Me.txtIsYeri.EnterMoveNextControl = True
        Me.txtIsYeri.Location = New System.Drawing.Point(124, 118)
        Me.txtIsYeri.Name = "txtIsYeri"
        Me.txtIsYeri.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtIsYeri.Properties.NullText = ""
        Me.txtIsYeri.Size = New System.Drawing.Size(203, 20)
        Me.txtIsYeri.TabIndex = 2
        '
        'txtGorev
        '
        Me.txtGorev.EnterMoveNextControl = True
        Me.txtGorev.Location = New System.Drawing.Point(124, 144)
        Me.txtGorev.Name = "txtGorev"
        Me.txtGorev.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtGorev.Properties.NullText = ""
        Me.txtGorev.Size = New System.Drawing.Size(203, 20)
        Me.txtGorev.TabIndex = 3
        '
        'txtDepartman
        '
        Me.txtDepartman.EnterMoveNextControl = True
        Me.txtDepartman.Location = New System.Drawing.Point(124, 170)
        Me.txtDepartman.Name = "txtDepartman"
        Me.txtDepartman.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDepartman.Properties.NullText = ""
        Me.txtDepartman.Size = New System.Drawing.Size(203, 20)
        Me.txtDepartman.TabIndex = 4
        '
        'txtSigortaTuru
        '
        Me.txtSigortaTuru.EnterMoveNextControl = True
        Me.txtSigortaTuru.Location = New System.Drawing.Point(124, 196)
        Me.txtSigortaTuru.Name = "txtSigortaTuru"
        Me.txtSigortaTuru.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSigortaTuru.Properties.Items.AddRange(New Object() {"Bireysel Emeklilik Sigortası", "Normal Sigorta"})
        Me.txtSigortaTuru.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtSigortaTuru.Size = New System.Drawing.Size(203, 20)
        Me.txtSigortaTuru.TabIndex = 5
        '
        'txtIstihdam
        '
        Me.txtIstihdam.EnterMoveNextControl = True
        Me.txtIstihdam.Location = New System.Drawing.Point(124, 222)
        Me.txtIstihdam.Name = "txtIstihdam"
        Me.txtIstihdam.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtIstihdam.Properties.Items.AddRange(New Object() {"Daimi İşçi", "Mevsimlik İşçi", "Geçici İşçi", "Full Time İşçi", "Part Time İşçi", "Saatlik İşçi", "Akort İşçi", "Diğer"})
        Me.txtIstihdam.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtIstihdam.Size = New System.Drawing.Size(203, 20)
        Me.txtIstihdam.TabIndex = 6
        '
        'txtBankAd
        '
        Me.txtBankAd.EnterMoveNextControl = True
        Me.txtBankAd.Location = New System.Drawing.Point(124, 248)
        Me.txtBankAd.Name = "txtBankAd"
        Me.txtBankAd.Properties.MaxLength = 40
        Me.txtBankAd.Size = New System.Drawing.Size(203, 20)
        Me.txtBankAd.TabIndex = 7
        '
        'txtBankSube
        '
        Me.txtBankSube.EnterMoveNextControl = True
        Me.txtBankSube.Location = New System.Drawing.Point(124, 274)
        Me.txtBankSube.Name = "txtBankSube"
        Me.txtBankSube.Properties.MaxLength = 40
        Me.txtBankSube.Size = New System.Drawing.Size(203, 20)
        Me.txtBankSube.TabIndex = 8
        '
        'txtBankSubeKod
        '
        Me.txtBankSubeKod.EnterMoveNextControl = True
        Me.txtBankSubeKod.Location = New System.Drawing.Point(124, 300)
        Me.txtBankSubeKod.Name = "txtBankSubeKod"
        Me.txtBankSubeKod.Properties.MaxLength = 40
        Me.txtBankSubeKod.Size = New System.Drawing.Size(203, 20)
        Me.txtBankSubeKod.TabIndex = 9
        '
        'txtOzkod1
        '
        Me.txtOzkod1.EnterMoveNextControl = True
        Me.txtOzkod1.Location = New System.Drawing.Point(124, 326)
        Me.txtOzkod1.Name = "txtOzkod1"
        Me.txtOzkod1.Properties.MaxLength = 40
        Me.txtOzkod1.Size = New System.Drawing.Size(203, 20)
        Me.txtOzkod1.TabIndex = 10
        '
        'txtOzkod2
        '
        Me.txtOzkod2.EnterMoveNextControl = True
        Me.txtOzkod2.Location = New System.Drawing.Point(124, 352)
        Me.txtOzkod2.Name = "txtOzkod2"
        Me.txtOzkod2.Properties.MaxLength = 40
        Me.txtOzkod2.Size = New System.Drawing.Size(203, 20)
        Me.txtOzkod2.TabIndex = 11
        '
        'txtOzkod3
        '
        Me.txtOzkod3.EnterMoveNextControl = True
        Me.txtOzkod3.Location = New System.Drawing.Point(124, 378)
        Me.txtOzkod3.Name = "txtOzkod3"
        Me.txtOzkod3.Properties.MaxLength = 40
        Me.txtOzkod3.Size = New System.Drawing.Size(203, 20)
        Me.txtOzkod3.TabIndex = 12
        '
        'txtOzkod4
        '
        Me.txtOzkod4.EnterMoveNextControl = True
        Me.txtOzkod4.Location = New System.Drawing.Point(124, 404)
        Me.txtOzkod4.Name = "txtOzkod4"
        Me.txtOzkod4.Properties.MaxLength = 40
        Me.txtOzkod4.Size = New System.Drawing.Size(203, 20)
        Me.txtOzkod4.TabIndex = 13
        '
        'txtOzkod5
        '
        Me.txtOzkod5.EnterMoveNextControl = True
        Me.txtOzkod5.Location = New System.Drawing.Point(124, 430)
        Me.txtOzkod5.Name = "txtOzkod5"
        Me.txtOzkod5.Properties.MaxLength = 40
        Me.txtOzkod5.Size = New System.Drawing.Size(203, 20)
        Me.txtOzkod5.TabIndex = 14
        '
        'txtId
        '
        Me.txtId.Location = New System.Drawing.Point(20, 485)
        Me.txtId.Name = "txtId"
        Me.txtId.Size = New System.Drawing.Size(30, 20)
        Me.txtId.TabIndex = 34
        Me.txtId.Visible = False
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.BackColor = Global.DevExpress.LookAndFeel.DXSkinColors.FillColors.Success
        Me.SimpleButton1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SimpleButton1.Appearance.Options.UseBackColor = True
        Me.SimpleButton1.Location = New System.Drawing.Point(124, 456)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(99, 50)
        Me.SimpleButton1.TabIndex = 15
        Me.SimpleButton1.Text = "Kaydet"
        '
        'FrmTanimOnDeger
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(336, 516)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.txtId)
        Me.Controls.Add(Me.txtOzkod5)
        Me.Controls.Add(Me.txtOzkod4)
        Me.Controls.Add(Me.txtOzkod3)
        Me.Controls.Add(Me.txtOzkod2)
        Me.Controls.Add(Me.txtOzkod1)
        Me.Controls.Add(Me.txtBankSubeKod)
        Me.Controls.Add(Me.txtBankSube)
        Me.Controls.Add(Me.txtBankAd)
        Me.Controls.Add(Me.txtIstihdam)
        Me.Controls.Add(Me.txtSigortaTuru)
        Me.Controls.Add(Me.txtDepartman)
        Me.Controls.Add(Me.txtGorev)
        Me.Controls.Add(Me.txtIsYeri)
        Me.Controls.Add(Me.txtFirma)
        Me.Controls.Add(Me.LabelControl16)
        Me.Controls.Add(Me.LabelControl15)
        Me.Controls.Add(Me.LabelControl14)
        Me.Controls.Add(Me.LabelControl13)
        Me.Controls.Add(Me.LabelControl12)
        Me.Controls.Add(Me.LabelControl11)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.btnKapat)
        Me.Controls.Add(Me.SeparatorControl1)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.txtCinsiyet)
        Me.Controls.Add(Me.LabelControl1)
        Me.IconOptions.Image = CType(resources.GetObject("FrmTanimOnDeger.IconOptions.Image"), System.Drawing.Image)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmTanimOnDeger"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Personel Ön Değer Tanımları"
        CType(Me.txtCinsiyet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsYeri.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGorev.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDepartman.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSigortaTuru.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIstihdam.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBankAd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBankSube.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBankSubeKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzkod1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzkod2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzkod3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzkod4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzkod5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCinsiyet As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SeparatorControl1 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnKapat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFirma As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtIsYeri As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtGorev As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtDepartman As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtSigortaTuru As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtIstihdam As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtBankAd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBankSube As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBankSubeKod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtOzkod1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtOzkod2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtOzkod3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtOzkod4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtOzkod5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtId As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
End Class

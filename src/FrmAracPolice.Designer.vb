<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAracPolice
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAracPolice))
        Me.components = New System.ComponentModel.Container()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.LabelControl47 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl48 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl53 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl49 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl50 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl51 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl52 = New DevExpress.XtraEditors.LabelControl()
        Me.txtsigortatip = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtsigortaaciklama = New DevExpress.XtraEditors.MemoEdit()
        Me.txtsigortabitis = New DevExpress.XtraEditors.DateEdit()
        Me.txtsigortabaslangic = New DevExpress.XtraEditors.DateEdit()
        Me.txtsigortafirma = New DevExpress.XtraEditors.TextEdit()
        Me.txtsigortatutar = New DevExpress.XtraEditors.TextEdit()
        Me.txtsigortaid = New DevExpress.XtraEditors.TextEdit()
        Me.txtsigortapoliceno = New DevExpress.XtraEditors.TextEdit()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.txtmtvyil = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtmtvtipi = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtmtvodemetip = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtmtvaciklama = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl45 = New DevExpress.XtraEditors.LabelControl()
        Me.txtmtvid = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl46 = New DevExpress.XtraEditors.LabelControl()
        Me.txtmtvtutar = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl43 = New DevExpress.XtraEditors.LabelControl()
        Me.chkmtvodendi = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl44 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.UcAracListesi1 = New UcAracListesi()
        CType(Me.txtsigortatip.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsigortaaciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsigortabitis.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsigortabitis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsigortabaslangic.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsigortabaslangic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsigortafirma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsigortatutar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsigortaid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsigortapoliceno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.txtmtvyil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmtvtipi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmtvodemetip.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmtvaciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmtvid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmtvtutar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkmtvodendi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        Me.grdPolice = New DevExpress.XtraGrid.GridControl()
        Me.viewPolice = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.grdPolice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.viewPolice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.colPoliceTIP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPoliceBASTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPoliceBITTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPolicePOLICENO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPoliceFIRMA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPoliceTUTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPoliceACIKLAMA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdMtv = New DevExpress.XtraGrid.GridControl()
        Me.viewMtv = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.grdMtv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.viewMtv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.colMtvDONEM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMtvTIPI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMtvODENDI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMtvODEMETURU = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMtvTUTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMtvACIKLAMA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SuspendLayout()
        '
        'LabelControl47
        '
        Me.LabelControl47.Location = New System.Drawing.Point(12, 45)
        Me.LabelControl47.Name = "LabelControl47"
        Me.LabelControl47.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl47.TabIndex = 24
        Me.LabelControl47.Text = "Başlangıç Tarihi"
        '
        'LabelControl48
        '
        Me.LabelControl48.Location = New System.Drawing.Point(12, 71)
        Me.LabelControl48.Name = "LabelControl48"
        Me.LabelControl48.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl48.TabIndex = 25
        Me.LabelControl48.Text = "Bitiş Tarihi"
        '
        'LabelControl53
        '
        Me.LabelControl53.Location = New System.Drawing.Point(12, 19)
        Me.LabelControl53.Name = "LabelControl53"
        Me.LabelControl53.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl53.TabIndex = 23
        Me.LabelControl53.Text = "Poliçe Tipi"
        '
        'LabelControl49
        '
        Me.LabelControl49.Location = New System.Drawing.Point(12, 97)
        Me.LabelControl49.Name = "LabelControl49"
        Me.LabelControl49.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl49.TabIndex = 26
        Me.LabelControl49.Text = "Poliçe No"
        '
        'LabelControl50
        '
        Me.LabelControl50.Location = New System.Drawing.Point(12, 120)
        Me.LabelControl50.Name = "LabelControl50"
        Me.LabelControl50.Size = New System.Drawing.Size(26, 13)
        Me.LabelControl50.TabIndex = 27
        Me.LabelControl50.Text = "Firma"
        '
        'LabelControl51
        '
        Me.LabelControl51.Location = New System.Drawing.Point(12, 146)
        Me.LabelControl51.Name = "LabelControl51"
        Me.LabelControl51.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl51.TabIndex = 28
        Me.LabelControl51.Text = "Açıklama"
        '
        'LabelControl52
        '
        Me.LabelControl52.Location = New System.Drawing.Point(12, 273)
        Me.LabelControl52.Name = "LabelControl52"
        Me.LabelControl52.Size = New System.Drawing.Size(83, 13)
        Me.LabelControl52.TabIndex = 29
        Me.LabelControl52.Text = "Ödenen Prim (TL)"
        '
        'txtsigortatip
        '
        Me.txtsigortatip.EditValue = "Sigorta"
        Me.txtsigortatip.EnterMoveNextControl = True
        Me.txtsigortatip.Location = New System.Drawing.Point(103, 17)
        Me.txtsigortatip.Name = "txtsigortatip"
        Me.txtsigortatip.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 20, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtsigortatip.Properties.Items.AddRange(New Object() {"Sigorta", "Kasko"})
        Me.txtsigortatip.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtsigortatip.Size = New System.Drawing.Size(161, 20)
        Me.txtsigortatip.TabIndex = 16
        '
        'txtsigortaaciklama
        '
        Me.txtsigortaaciklama.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtsigortaaciklama.Location = New System.Drawing.Point(103, 147)
        Me.txtsigortaaciklama.Name = "txtsigortaaciklama"
        Me.txtsigortaaciklama.Size = New System.Drawing.Size(292, 118)
        Me.txtsigortaaciklama.TabIndex = 21
        '
        'txtsigortabitis
        '
        Me.txtsigortabitis.EditValue = Nothing
        Me.txtsigortabitis.EnterMoveNextControl = True
        Me.txtsigortabitis.Location = New System.Drawing.Point(103, 69)
        Me.txtsigortabitis.Name = "txtsigortabitis"
        Me.txtsigortabitis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 20, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtsigortabitis.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtsigortabitis.Size = New System.Drawing.Size(161, 20)
        Me.txtsigortabitis.TabIndex = 18
        '
        'txtsigortabaslangic
        '
        Me.txtsigortabaslangic.EditValue = Nothing
        Me.txtsigortabaslangic.EnterMoveNextControl = True
        Me.txtsigortabaslangic.Location = New System.Drawing.Point(103, 43)
        Me.txtsigortabaslangic.Name = "txtsigortabaslangic"
        Me.txtsigortabaslangic.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 20, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtsigortabaslangic.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtsigortabaslangic.Size = New System.Drawing.Size(161, 20)
        Me.txtsigortabaslangic.TabIndex = 17
        '
        'txtsigortafirma
        '
        Me.txtsigortafirma.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtsigortafirma.EnterMoveNextControl = True
        Me.txtsigortafirma.Location = New System.Drawing.Point(103, 121)
        Me.txtsigortafirma.Name = "txtsigortafirma"
        Me.txtsigortafirma.Size = New System.Drawing.Size(292, 20)
        Me.txtsigortafirma.TabIndex = 20
        '
        'txtsigortatutar
        '
        Me.txtsigortatutar.EditValue = "0,"
        Me.txtsigortatutar.EnterMoveNextControl = True
        Me.txtsigortatutar.Location = New System.Drawing.Point(103, 271)
        Me.txtsigortatutar.Name = "txtsigortatutar"
        Me.txtsigortatutar.Properties.DisplayFormat.FormatString = "n2"
        Me.txtsigortatutar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtsigortatutar.Properties.EditFormat.FormatString = "n2"
        Me.txtsigortatutar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtsigortatutar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtsigortatutar.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtsigortatutar.Properties.MaskSettings.Set("mask", "n2")
        Me.txtsigortatutar.Properties.NullText = "0"
        Me.txtsigortatutar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtsigortatutar.Size = New System.Drawing.Size(153, 20)
        Me.txtsigortatutar.TabIndex = 22
        '
        'txtsigortaid
        '
        Me.txtsigortaid.Location = New System.Drawing.Point(270, 17)
        Me.txtsigortaid.Name = "txtsigortaid"
        Me.txtsigortaid.Size = New System.Drawing.Size(38, 20)
        Me.txtsigortaid.TabIndex = 30
        Me.txtsigortaid.Visible = False
        '
        'txtsigortapoliceno
        '
        Me.txtsigortapoliceno.EnterMoveNextControl = True
        Me.txtsigortapoliceno.Location = New System.Drawing.Point(103, 95)
        Me.txtsigortapoliceno.Name = "txtsigortapoliceno"
        Me.txtsigortapoliceno.Size = New System.Drawing.Size(161, 20)
        Me.txtsigortapoliceno.TabIndex = 19
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(414, 423)
        Me.XtraTabControl1.TabIndex = 32
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.txtsigortatip)
        Me.XtraTabPage1.Controls.Add(Me.txtsigortapoliceno)
        Me.XtraTabPage1.Controls.Add(Me.txtsigortaid)
        Me.XtraTabPage1.Controls.Add(Me.txtsigortaaciklama)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl52)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl47)
        Me.XtraTabPage1.Controls.Add(Me.txtsigortatutar)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl48)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl51)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl53)
        Me.XtraTabPage1.Controls.Add(Me.txtsigortafirma)
        Me.XtraTabPage1.Controls.Add(Me.txtsigortabitis)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl50)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl49)
        Me.XtraTabPage1.Controls.Add(Me.txtsigortabaslangic)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(409, 397)
        Me.XtraTabPage1.Text = "Poliçe"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.txtmtvyil)
        Me.XtraTabPage2.Controls.Add(Me.txtmtvtipi)
        Me.XtraTabPage2.Controls.Add(Me.txtmtvodemetip)
        Me.XtraTabPage2.Controls.Add(Me.txtmtvaciklama)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl24)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl45)
        Me.XtraTabPage2.Controls.Add(Me.txtmtvid)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl46)
        Me.XtraTabPage2.Controls.Add(Me.txtmtvtutar)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl43)
        Me.XtraTabPage2.Controls.Add(Me.chkmtvodendi)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl44)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(409, 397)
        Me.XtraTabPage2.Text = "MTV"
        '
        'txtmtvyil
        '
        Me.txtmtvyil.EnterMoveNextControl = True
        Me.txtmtvyil.Location = New System.Drawing.Point(92, 15)
        Me.txtmtvyil.Name = "txtmtvyil"
        Me.txtmtvyil.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 20, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtmtvyil.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtmtvyil.Size = New System.Drawing.Size(129, 20)
        Me.txtmtvyil.TabIndex = 6
        '
        'txtmtvtipi
        '
        Me.txtmtvtipi.EnterMoveNextControl = True
        Me.txtmtvtipi.Location = New System.Drawing.Point(92, 44)
        Me.txtmtvtipi.Name = "txtmtvtipi"
        Me.txtmtvtipi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 20, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtmtvtipi.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name1", "id", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "Seçim Yapınız ...")})
        Me.txtmtvtipi.Properties.NullText = ""
        Me.txtmtvtipi.Properties.ShowHeader = False
        Me.txtmtvtipi.Size = New System.Drawing.Size(129, 20)
        Me.txtmtvtipi.TabIndex = 7
        '
        'txtmtvodemetip
        '
        Me.txtmtvodemetip.Enabled = False
        Me.txtmtvodemetip.EnterMoveNextControl = True
        Me.txtmtvodemetip.Location = New System.Drawing.Point(92, 224)
        Me.txtmtvodemetip.Name = "txtmtvodemetip"
        Me.txtmtvodemetip.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 20, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtmtvodemetip.Properties.Items.AddRange(New Object() {"Banka", "Nakit", "Kredi Kartı"})
        Me.txtmtvodemetip.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtmtvodemetip.Size = New System.Drawing.Size(129, 20)
        Me.txtmtvodemetip.TabIndex = 15
        '
        'txtmtvaciklama
        '
        Me.txtmtvaciklama.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtmtvaciklama.EnterMoveNextControl = True
        Me.txtmtvaciklama.Location = New System.Drawing.Point(92, 70)
        Me.txtmtvaciklama.Name = "txtmtvaciklama"
        Me.txtmtvaciklama.Size = New System.Drawing.Size(269, 123)
        Me.txtmtvaciklama.TabIndex = 12
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(12, 18)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl24.TabIndex = 8
        Me.LabelControl24.Text = "Dönem"
        '
        'LabelControl45
        '
        Me.LabelControl45.Enabled = False
        Me.LabelControl45.Location = New System.Drawing.Point(12, 227)
        Me.LabelControl45.Name = "LabelControl45"
        Me.LabelControl45.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl45.TabIndex = 9
        Me.LabelControl45.Text = "Ödeme Türü"
        '
        'txtmtvid
        '
        Me.txtmtvid.Location = New System.Drawing.Point(292, 15)
        Me.txtmtvid.Name = "txtmtvid"
        Me.txtmtvid.Size = New System.Drawing.Size(72, 20)
        Me.txtmtvid.TabIndex = 16
        Me.txtmtvid.Visible = False
        '
        'LabelControl46
        '
        Me.LabelControl46.Location = New System.Drawing.Point(12, 256)
        Me.LabelControl46.Name = "LabelControl46"
        Me.LabelControl46.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl46.TabIndex = 10
        Me.LabelControl46.Text = "Tutar (TL)"
        '
        'txtmtvtutar
        '
        Me.txtmtvtutar.EditValue = "0,00"
        Me.txtmtvtutar.EnterMoveNextControl = True
        Me.txtmtvtutar.Location = New System.Drawing.Point(92, 253)
        Me.txtmtvtutar.Name = "txtmtvtutar"
        Me.txtmtvtutar.Properties.DisplayFormat.FormatString = "n2"
        Me.txtmtvtutar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtmtvtutar.Properties.EditFormat.FormatString = "n2"
        Me.txtmtvtutar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtmtvtutar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtmtvtutar.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtmtvtutar.Properties.MaskSettings.Set("mask", "n2")
        Me.txtmtvtutar.Properties.NullText = "0,0"
        Me.txtmtvtutar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtmtvtutar.Size = New System.Drawing.Size(129, 20)
        Me.txtmtvtutar.TabIndex = 17
        '
        'LabelControl43
        '
        Me.LabelControl43.Location = New System.Drawing.Point(12, 47)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(16, 13)
        Me.LabelControl43.TabIndex = 11
        Me.LabelControl43.Text = "Tipi"
        '
        'chkmtvodendi
        '
        Me.chkmtvodendi.EnterMoveNextControl = True
        Me.chkmtvodendi.Location = New System.Drawing.Point(11, 198)
        Me.chkmtvodendi.Name = "chkmtvodendi"
        Me.chkmtvodendi.Properties.Caption = "Ödendi"
        Me.chkmtvodendi.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkmtvodendi.Size = New System.Drawing.Size(99, 19)
        Me.chkmtvodendi.TabIndex = 14
        '
        'LabelControl44
        '
        Me.LabelControl44.Location = New System.Drawing.Point(12, 71)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl44.TabIndex = 13
        Me.LabelControl44.Text = "Açıklama"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.UcAracListesi1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(528, 423)
        Me.GroupControl1.TabIndex = 33
        Me.GroupControl1.Text = "Araç Listesi"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.XtraTabControl1)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.GroupControl1)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(948, 423)
        Me.SplitContainerControl1.SplitterPosition = 414
        Me.SplitContainerControl1.TabIndex = 34
        '
        'UcAracListesi1
        '
        Me.UcAracListesi1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcAracListesi1.Location = New System.Drawing.Point(2, 22)
        Me.UcAracListesi1.Name = "UcAracListesi1"
        Me.UcAracListesi1.Size = New System.Drawing.Size(524, 399)
        Me.UcAracListesi1.TabIndex = 0
        '
        'FrmAracPolice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1100, 650)
        Me.MinimumSize = New System.Drawing.Size(960, 620)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Name = "FrmAracPolice"
        Me.Text = "Araç Poliçe / MTV"
        CType(Me.txtsigortatip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsigortaaciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsigortabitis.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsigortabitis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsigortabaslangic.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsigortabaslangic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsigortafirma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsigortatutar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsigortaid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsigortapoliceno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage1.PerformLayout()
        Me.XtraTabPage2.ResumeLayout(False)
        Me.XtraTabPage2.PerformLayout()
        CType(Me.txtmtvyil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmtvtipi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmtvodemetip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmtvaciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmtvid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmtvtutar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkmtvodendi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        '
        'grdPolice
        '
        Me.grdPolice.Name = "grdPolice"
        Me.grdPolice.MainView = Me.viewPolice
        Me.grdPolice.ViewCollection.Add(Me.viewPolice)
        Me.viewPolice.GridControl = Me.grdPolice
        Me.viewPolice.OptionsBehavior.Editable = False
        Me.viewPolice.OptionsView.ShowGroupPanel = False
        Me.grdPolice.Location = New System.Drawing.Point(6, 320)
        Me.grdPolice.Size = New System.Drawing.Size(397, 70)
        Me.grdPolice.Anchor = (CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.XtraTabPage1.Controls.Add(Me.grdPolice)
        Me.colPoliceTIP.Caption = "Tür"
        Me.colPoliceTIP.FieldName = "TIP"
        Me.colPoliceTIP.Visible = True
        Me.colPoliceTIP.VisibleIndex = 0
        Me.viewPolice.Columns.Add(Me.colPoliceTIP)
        Me.colPoliceBASTAR.Caption = "Başlangıç"
        Me.colPoliceBASTAR.FieldName = "BASTAR"
        Me.colPoliceBASTAR.Visible = True
        Me.colPoliceBASTAR.VisibleIndex = 1
        Me.viewPolice.Columns.Add(Me.colPoliceBASTAR)
        Me.colPoliceBITTAR.Caption = "Bitiş"
        Me.colPoliceBITTAR.FieldName = "BITTAR"
        Me.colPoliceBITTAR.Visible = True
        Me.colPoliceBITTAR.VisibleIndex = 2
        Me.viewPolice.Columns.Add(Me.colPoliceBITTAR)
        Me.colPolicePOLICENO.Caption = "Poliçe No"
        Me.colPolicePOLICENO.FieldName = "POLICENO"
        Me.colPolicePOLICENO.Visible = True
        Me.colPolicePOLICENO.VisibleIndex = 3
        Me.viewPolice.Columns.Add(Me.colPolicePOLICENO)
        Me.colPoliceFIRMA.Caption = "Firma"
        Me.colPoliceFIRMA.FieldName = "FIRMA"
        Me.colPoliceFIRMA.Visible = True
        Me.colPoliceFIRMA.VisibleIndex = 4
        Me.viewPolice.Columns.Add(Me.colPoliceFIRMA)
        Me.colPoliceTUTAR.Caption = "Tutar"
        Me.colPoliceTUTAR.FieldName = "TUTAR"
        Me.colPoliceTUTAR.Visible = True
        Me.colPoliceTUTAR.VisibleIndex = 5
        Me.viewPolice.Columns.Add(Me.colPoliceTUTAR)
        Me.colPoliceACIKLAMA.Caption = "Açıklama"
        Me.colPoliceACIKLAMA.FieldName = "ACIKLAMA"
        Me.colPoliceACIKLAMA.Visible = True
        Me.colPoliceACIKLAMA.VisibleIndex = 6
        Me.viewPolice.Columns.Add(Me.colPoliceACIKLAMA)
        CType(Me.grdPolice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.viewPolice, System.ComponentModel.ISupportInitialize).EndInit()
        '
        'grdMtv
        '
        Me.grdMtv.Name = "grdMtv"
        Me.grdMtv.MainView = Me.viewMtv
        Me.grdMtv.ViewCollection.Add(Me.viewMtv)
        Me.viewMtv.GridControl = Me.grdMtv
        Me.viewMtv.OptionsBehavior.Editable = False
        Me.viewMtv.OptionsView.ShowGroupPanel = False
        Me.grdMtv.Location = New System.Drawing.Point(6, 320)
        Me.grdMtv.Size = New System.Drawing.Size(397, 70)
        Me.grdMtv.Anchor = (CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.XtraTabPage2.Controls.Add(Me.grdMtv)
        Me.colMtvDONEM.Caption = "Dönem"
        Me.colMtvDONEM.FieldName = "DONEM"
        Me.colMtvDONEM.Visible = True
        Me.colMtvDONEM.VisibleIndex = 0
        Me.viewMtv.Columns.Add(Me.colMtvDONEM)
        Me.colMtvTIPI.Caption = "Taksit"
        Me.colMtvTIPI.FieldName = "TIPI"
        Me.colMtvTIPI.Visible = True
        Me.colMtvTIPI.VisibleIndex = 1
        Me.viewMtv.Columns.Add(Me.colMtvTIPI)
        Me.colMtvODENDI.Caption = "Ödendi"
        Me.colMtvODENDI.FieldName = "ODENDI"
        Me.colMtvODENDI.Visible = True
        Me.colMtvODENDI.VisibleIndex = 2
        Me.viewMtv.Columns.Add(Me.colMtvODENDI)
        Me.colMtvODEMETURU.Caption = "Ödeme Türü"
        Me.colMtvODEMETURU.FieldName = "ODEMETURU"
        Me.colMtvODEMETURU.Visible = True
        Me.colMtvODEMETURU.VisibleIndex = 3
        Me.viewMtv.Columns.Add(Me.colMtvODEMETURU)
        Me.colMtvTUTAR.Caption = "Tutar"
        Me.colMtvTUTAR.FieldName = "TUTAR"
        Me.colMtvTUTAR.Visible = True
        Me.colMtvTUTAR.VisibleIndex = 4
        Me.viewMtv.Columns.Add(Me.colMtvTUTAR)
        Me.colMtvACIKLAMA.Caption = "Açıklama"
        Me.colMtvACIKLAMA.FieldName = "ACIKLAMA"
        Me.colMtvACIKLAMA.Visible = True
        Me.colMtvACIKLAMA.VisibleIndex = 5
        Me.viewMtv.Columns.Add(Me.colMtvACIKLAMA)
        CType(Me.grdMtv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.viewMtv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarIslemler = New DevExpress.XtraBars.Bar()
        Me.btnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYenile = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'BarManager1
        '
        Me.BarManager1.Form = Me
        Me.BarManager1.LargeIcons = False
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarIslemler})
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKaydet, Me.btnYeni, Me.btnSil, Me.btnYenile, Me.btnKapat})
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.Controls.Add(Me.barDockControlTop)
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlRight)
        '
        'BarIslemler
        '
        Me.BarIslemler.BarName = "İşlemler"
        Me.BarIslemler.Text = "İşlemler"
        Me.BarIslemler.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarIslemler.OptionsBar.UseWholeRow = True
        Me.BarIslemler.OptionsBar.AllowQuickCustomization = False
        Me.BarIslemler.OptionsBar.DrawDragBorder = False
        Me.BarIslemler.OptionsBar.MinHeight = 28
        Me.BarIslemler.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnKaydet), New DevExpress.XtraBars.LinkPersistInfo(Me.btnYeni), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSil), New DevExpress.XtraBars.LinkPersistInfo(Me.btnYenile), New DevExpress.XtraBars.LinkPersistInfo(Me.btnKapat)})
        '
        'btnKaydet
        '
        Me.btnKaydet.Id = 0
        Me.btnKaydet.Name = "btnKaydet"
        Me.btnKaydet.Caption = "Kaydet"
        Me.btnKaydet.ImageOptions.Image = CType(resources.GetObject("btnKaydet.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKaydet.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.btnKaydet.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        '
        'btnYeni
        '
        Me.btnYeni.Id = 1
        Me.btnYeni.Name = "btnYeni"
        Me.btnYeni.Caption = "Yeni"
        Me.btnYeni.ImageOptions.Image = CType(resources.GetObject("btnYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYeni.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.btnYeni.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        '
        'btnSil
        '
        Me.btnSil.Id = 2
        Me.btnSil.Name = "btnSil"
        Me.btnSil.Caption = "Sil"
        Me.btnSil.ImageOptions.Image = CType(resources.GetObject("btnSil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSil.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnYenile
        '
        Me.btnYenile.Id = 3
        Me.btnYenile.Name = "btnYenile"
        Me.btnYenile.Caption = "Yenile"
        Me.btnYenile.ImageOptions.Image = CType(resources.GetObject("btnYenile.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYenile.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.btnYenile.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        '
        'btnKapat
        '
        Me.btnKapat.Id = 4
        Me.btnKapat.Name = "btnKapat"
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.ImageOptions.Image = CType(resources.GetObject("btnKapat.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKapat.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.BarManager1.MaxItemId = 5
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

    Friend WithEvents txtsigortatip As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtsigortaaciklama As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl47 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl48 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl53 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtsigortabitis As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl49 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtsigortabaslangic As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl50 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtsigortafirma As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl51 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtsigortatutar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl52 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtsigortaid As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtsigortapoliceno As DevExpress.XtraEditors.TextEdit
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents txtmtvyil As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtmtvtipi As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtmtvodemetip As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtmtvaciklama As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl45 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtmtvid As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl46 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtmtvtutar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl43 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkmtvodendi As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl44 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UcAracListesi1 As UcAracListesi
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents BarIslemler As DevExpress.XtraBars.Bar
    Friend WithEvents btnKaydet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYeni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSil As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYenile As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents colPoliceTIP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPoliceBASTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPoliceBITTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPolicePOLICENO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPoliceFIRMA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPoliceTUTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPoliceACIKLAMA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdPolice As DevExpress.XtraGrid.GridControl
    Friend WithEvents viewPolice As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colMtvDONEM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMtvTIPI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMtvODENDI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMtvODEMETURU As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMtvTUTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMtvACIKLAMA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdMtv As DevExpress.XtraGrid.GridControl
    Friend WithEvents viewMtv As DevExpress.XtraGrid.Views.Grid.GridView
End Class

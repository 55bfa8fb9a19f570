<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class userPersonelList
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.GrdCntrlKayitliPersonel = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colPERID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERADI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERSOYAD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERTCNO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERKIMLIKSERINO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERANNEADI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERBABAADI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERDOGTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERDOGYER = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERMEDENIHAL = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERKANGRUBU = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERCINSIYET = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERRAHATSIZLIK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERTCVATANDASI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERBANKADI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERBANKSUBESI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERBANKHESAPNO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERBANKIBANNO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERBANKSUBEKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERBANKSIGORTALILIKTURU = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERTELNO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPEREPOSTA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERADRES = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERYASADIGIIL = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERYASADIGIILCE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERSERVISGUZERGAH = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERASKERLIKDURUM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPEROGRENIMDURUMU = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERISEGIRTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERCALISTIGISUBE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERGOREV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERFIRMA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERDEPARTMAN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERGOREV2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERISTENCIKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERISTENCIKISNEDENI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERDIGERMAAS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPEREMEKLI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPEROZURLULUK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPEROZURLULUKDER = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERISTIHTAMDURUMU = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERNETMAAS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPEREHLIYETNO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPEREHLIYETSINIF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPEREHLIYETVERILISTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPEROZELKOD1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPEROZELKOD2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPEROZELKOD3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPEROZELKOD4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPEROZELKOD5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERSERVISGUZERGAH2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERSABIKALI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERILKISEGIRTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERANNEKIZSOYAD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERAYRILISACIKLAMA = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GrdCntrlKayitliPersonel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrdCntrlKayitliPersonel
        '
        Me.GrdCntrlKayitliPersonel.DataMember = "PERSONEL"
        Me.GrdCntrlKayitliPersonel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCntrlKayitliPersonel.Location = New System.Drawing.Point(0, 0)
        Me.GrdCntrlKayitliPersonel.MainView = Me.GridView1
        Me.GrdCntrlKayitliPersonel.Name = "GrdCntrlKayitliPersonel"
        Me.GrdCntrlKayitliPersonel.Size = New System.Drawing.Size(1341, 658)
        Me.GrdCntrlKayitliPersonel.TabIndex = 2
        Me.GrdCntrlKayitliPersonel.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPERID, Me.colPERADI, Me.colPERSOYAD, Me.colPERTCNO, Me.colPERKIMLIKSERINO, Me.colPERANNEADI, Me.colPERBABAADI, Me.colPERDOGTAR, Me.colPERDOGYER, Me.colPERMEDENIHAL, Me.colPERKANGRUBU, Me.colPERCINSIYET, Me.colPERRAHATSIZLIK, Me.colPERTCVATANDASI, Me.colPERBANKADI, Me.colPERBANKSUBESI, Me.colPERBANKHESAPNO, Me.colPERBANKIBANNO, Me.colPERBANKSUBEKOD, Me.colPERBANKSIGORTALILIKTURU, Me.colPERTELNO, Me.colPEREPOSTA, Me.colPERADRES, Me.colPERYASADIGIIL, Me.colPERYASADIGIILCE, Me.colPERSERVISGUZERGAH, Me.colPERASKERLIKDURUM, Me.colPEROGRENIMDURUMU, Me.colPERISEGIRTAR, Me.colPERCALISTIGISUBE, Me.colPERGOREV, Me.colPERFIRMA, Me.colPERDEPARTMAN, Me.colPERGOREV2, Me.colPERISTENCIKTAR, Me.colPERISTENCIKISNEDENI, Me.colPERDIGERMAAS, Me.colPEREMEKLI, Me.colPEROZURLULUK, Me.colPEROZURLULUKDER, Me.colPERISTIHTAMDURUMU, Me.colPERNETMAAS, Me.colPEREHLIYETNO, Me.colPEREHLIYETSINIF, Me.colPEREHLIYETVERILISTAR, Me.colPEROZELKOD1, Me.colPEROZELKOD2, Me.colPEROZELKOD3, Me.colPEROZELKOD4, Me.colPEROZELKOD5, Me.colPERSERVISGUZERGAH2, Me.colPERSABIKALI, Me.colPERILKISEGIRTAR, Me.colPERANNEKIZSOYAD, Me.colPERAYRILISACIKLAMA})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(777, 332, 252, 266)
        Me.GridView1.GridControl = Me.GrdCntrlKayitliPersonel
        Me.GridView1.LevelIndent = 0
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsEditForm.PopupEditFormWidth = 400
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.PreviewIndent = 0
        '
        'colPERID
        '
        Me.colPERID.Caption = "Id"
        Me.colPERID.FieldName = "PERID"
        Me.colPERID.Name = "colPERID"
        Me.colPERID.Visible = True
        Me.colPERID.VisibleIndex = 0
        Me.colPERID.Width = 36
        '
        'colPERADI
        '
        Me.colPERADI.Caption = "Ad"
        Me.colPERADI.FieldName = "PERADI"
        Me.colPERADI.Name = "colPERADI"
        Me.colPERADI.Visible = True
        Me.colPERADI.VisibleIndex = 1
        '
        'colPERSOYAD
        '
        Me.colPERSOYAD.Caption = "Soyad"
        Me.colPERSOYAD.FieldName = "PERSOYAD"
        Me.colPERSOYAD.Name = "colPERSOYAD"
        Me.colPERSOYAD.Visible = True
        Me.colPERSOYAD.VisibleIndex = 2
        '
        'colPERTCNO
        '
        Me.colPERTCNO.Caption = "TC No"
        Me.colPERTCNO.FieldName = "PERTCNO"
        Me.colPERTCNO.Name = "colPERTCNO"
        Me.colPERTCNO.Visible = True
        Me.colPERTCNO.VisibleIndex = 3
        '
        'colPERKIMLIKSERINO
        '
        Me.colPERKIMLIKSERINO.Caption = "Kimlik Seri No"
        Me.colPERKIMLIKSERINO.FieldName = "PERKIMLIKSERINO"
        Me.colPERKIMLIKSERINO.Name = "colPERKIMLIKSERINO"
        Me.colPERKIMLIKSERINO.Visible = True
        Me.colPERKIMLIKSERINO.VisibleIndex = 4
        '
        'colPERANNEADI
        '
        Me.colPERANNEADI.Caption = "Anne Adı"
        Me.colPERANNEADI.FieldName = "PERANNEADI"
        Me.colPERANNEADI.Name = "colPERANNEADI"
        Me.colPERANNEADI.Visible = True
        Me.colPERANNEADI.VisibleIndex = 5
        '
        'colPERBABAADI
        '
        Me.colPERBABAADI.Caption = "Baba Adı"
        Me.colPERBABAADI.FieldName = "PERBABAADI"
        Me.colPERBABAADI.Name = "colPERBABAADI"
        Me.colPERBABAADI.Visible = True
        Me.colPERBABAADI.VisibleIndex = 6
        '
        'colPERDOGTAR
        '
        Me.colPERDOGTAR.Caption = "Doğum Tarihi"
        Me.colPERDOGTAR.FieldName = "PERDOGTAR"
        Me.colPERDOGTAR.Name = "colPERDOGTAR"
        Me.colPERDOGTAR.Visible = True
        Me.colPERDOGTAR.VisibleIndex = 7
        '
        'colPERDOGYER
        '
        Me.colPERDOGYER.Caption = "Doğum Yeri"
        Me.colPERDOGYER.FieldName = "PERDOGYER"
        Me.colPERDOGYER.Name = "colPERDOGYER"
        Me.colPERDOGYER.Visible = True
        Me.colPERDOGYER.VisibleIndex = 8
        '
        'colPERMEDENIHAL
        '
        Me.colPERMEDENIHAL.Caption = "Medeni Hal"
        Me.colPERMEDENIHAL.FieldName = "PERMEDENIHAL"
        Me.colPERMEDENIHAL.Name = "colPERMEDENIHAL"
        Me.colPERMEDENIHAL.Visible = True
        Me.colPERMEDENIHAL.VisibleIndex = 9
        '
        'colPERKANGRUBU
        '
        Me.colPERKANGRUBU.Caption = "Kan Grubu"
        Me.colPERKANGRUBU.FieldName = "PERKANGRUBU"
        Me.colPERKANGRUBU.Name = "colPERKANGRUBU"
        Me.colPERKANGRUBU.Visible = True
        Me.colPERKANGRUBU.VisibleIndex = 10
        '
        'colPERCINSIYET
        '
        Me.colPERCINSIYET.Caption = "Cinsiyet"
        Me.colPERCINSIYET.FieldName = "PERCINSIYET"
        Me.colPERCINSIYET.Name = "colPERCINSIYET"
        Me.colPERCINSIYET.Visible = True
        Me.colPERCINSIYET.VisibleIndex = 11
        '
        'colPERRAHATSIZLIK
        '
        Me.colPERRAHATSIZLIK.Caption = "Rahatsızlık"
        Me.colPERRAHATSIZLIK.FieldName = "PERRAHATSIZLIK"
        Me.colPERRAHATSIZLIK.Name = "colPERRAHATSIZLIK"
        Me.colPERRAHATSIZLIK.Visible = True
        Me.colPERRAHATSIZLIK.VisibleIndex = 12
        '
        'colPERTCVATANDASI
        '
        Me.colPERTCVATANDASI.Caption = "TC Vatandaşı"
        Me.colPERTCVATANDASI.FieldName = "PERTCVATANDASI"
        Me.colPERTCVATANDASI.Name = "colPERTCVATANDASI"
        Me.colPERTCVATANDASI.Visible = True
        Me.colPERTCVATANDASI.VisibleIndex = 13
        '
        'colPERBANKADI
        '
        Me.colPERBANKADI.Caption = "Banka Adı"
        Me.colPERBANKADI.FieldName = "PERBANKADI"
        Me.colPERBANKADI.Name = "colPERBANKADI"
        Me.colPERBANKADI.Visible = True
        Me.colPERBANKADI.VisibleIndex = 14
        '
        'colPERBANKSUBESI
        '
        Me.colPERBANKSUBESI.Caption = "Banka Şubesi"
        Me.colPERBANKSUBESI.FieldName = "PERBANKSUBESI"
        Me.colPERBANKSUBESI.Name = "colPERBANKSUBESI"
        Me.colPERBANKSUBESI.Visible = True
        Me.colPERBANKSUBESI.VisibleIndex = 15
        '
        'colPERBANKHESAPNO
        '
        Me.colPERBANKHESAPNO.Caption = "Banka Hesap No"
        Me.colPERBANKHESAPNO.FieldName = "PERBANKHESAPNO"
        Me.colPERBANKHESAPNO.Name = "colPERBANKHESAPNO"
        Me.colPERBANKHESAPNO.Visible = True
        Me.colPERBANKHESAPNO.VisibleIndex = 16
        '
        'colPERBANKIBANNO
        '
        Me.colPERBANKIBANNO.Caption = "Banka IBAN"
        Me.colPERBANKIBANNO.FieldName = "PERBANKIBANNO"
        Me.colPERBANKIBANNO.Name = "colPERBANKIBANNO"
        Me.colPERBANKIBANNO.Visible = True
        Me.colPERBANKIBANNO.VisibleIndex = 17
        '
        'colPERBANKSUBEKOD
        '
        Me.colPERBANKSUBEKOD.Caption = "Banka Şube Kod"
        Me.colPERBANKSUBEKOD.FieldName = "PERBANKSUBEKOD"
        Me.colPERBANKSUBEKOD.Name = "colPERBANKSUBEKOD"
        Me.colPERBANKSUBEKOD.Visible = True
        Me.colPERBANKSUBEKOD.VisibleIndex = 18
        '
        'colPERBANKSIGORTALILIKTURU
        '
        Me.colPERBANKSIGORTALILIKTURU.Caption = "Sigortalılık Türü"
        Me.colPERBANKSIGORTALILIKTURU.FieldName = "PERBANKSIGORTALILIKTURU"
        Me.colPERBANKSIGORTALILIKTURU.Name = "colPERBANKSIGORTALILIKTURU"
        Me.colPERBANKSIGORTALILIKTURU.Visible = True
        Me.colPERBANKSIGORTALILIKTURU.VisibleIndex = 19
        '
        'colPERTELNO
        '
        Me.colPERTELNO.Caption = "Telefon No"
        Me.colPERTELNO.FieldName = "PERTELNO"
        Me.colPERTELNO.Name = "colPERTELNO"
        Me.colPERTELNO.Visible = True
        Me.colPERTELNO.VisibleIndex = 20
        '
        'colPEREPOSTA
        '
        Me.colPEREPOSTA.Caption = "E-Posta"
        Me.colPEREPOSTA.FieldName = "PEREPOSTA"
        Me.colPEREPOSTA.Name = "colPEREPOSTA"
        Me.colPEREPOSTA.Visible = True
        Me.colPEREPOSTA.VisibleIndex = 21
        '
        'colPERADRES
        '
        Me.colPERADRES.Caption = "Adres"
        Me.colPERADRES.FieldName = "PERADRES"
        Me.colPERADRES.Name = "colPERADRES"
        Me.colPERADRES.Visible = True
        Me.colPERADRES.VisibleIndex = 22
        '
        'colPERYASADIGIIL
        '
        Me.colPERYASADIGIIL.Caption = "İl"
        Me.colPERYASADIGIIL.FieldName = "PERYASADIGIIL"
        Me.colPERYASADIGIIL.Name = "colPERYASADIGIIL"
        Me.colPERYASADIGIIL.Visible = True
        Me.colPERYASADIGIIL.VisibleIndex = 23
        '
        'colPERYASADIGIILCE
        '
        Me.colPERYASADIGIILCE.Caption = "İlçe"
        Me.colPERYASADIGIILCE.FieldName = "PERYASADIGIILCE"
        Me.colPERYASADIGIILCE.Name = "colPERYASADIGIILCE"
        Me.colPERYASADIGIILCE.Visible = True
        Me.colPERYASADIGIILCE.VisibleIndex = 24
        '
        'colPERSERVISGUZERGAH
        '
        Me.colPERSERVISGUZERGAH.Caption = "Servis Güzergahı"
        Me.colPERSERVISGUZERGAH.FieldName = "PERSERVISGUZERGAH"
        Me.colPERSERVISGUZERGAH.Name = "colPERSERVISGUZERGAH"
        Me.colPERSERVISGUZERGAH.Visible = True
        Me.colPERSERVISGUZERGAH.VisibleIndex = 25
        '
        'colPERASKERLIKDURUM
        '
        Me.colPERASKERLIKDURUM.Caption = "Askerlik Durum"
        Me.colPERASKERLIKDURUM.FieldName = "PERASKERLIKDURUM"
        Me.colPERASKERLIKDURUM.Name = "colPERASKERLIKDURUM"
        Me.colPERASKERLIKDURUM.Visible = True
        Me.colPERASKERLIKDURUM.VisibleIndex = 26
        '
        'colPEROGRENIMDURUMU
        '
        Me.colPEROGRENIMDURUMU.Caption = "Öğrenim Durumu"
        Me.colPEROGRENIMDURUMU.FieldName = "PEROGRENIMDURUMU"
        Me.colPEROGRENIMDURUMU.Name = "colPEROGRENIMDURUMU"
        Me.colPEROGRENIMDURUMU.Visible = True
        Me.colPEROGRENIMDURUMU.VisibleIndex = 27
        '
        'colPERISEGIRTAR
        '
        Me.colPERISEGIRTAR.Caption = "İşe Giriş Tarihi"
        Me.colPERISEGIRTAR.FieldName = "PERISEGIRTAR"
        Me.colPERISEGIRTAR.Name = "colPERISEGIRTAR"
        Me.colPERISEGIRTAR.Visible = True
        Me.colPERISEGIRTAR.VisibleIndex = 28
        '
        'colPERCALISTIGISUBE
        '
        Me.colPERCALISTIGISUBE.Caption = "Çalıştığı Şube"
        Me.colPERCALISTIGISUBE.FieldName = "PERCALISTIGISUBE"
        Me.colPERCALISTIGISUBE.Name = "colPERCALISTIGISUBE"
        Me.colPERCALISTIGISUBE.Visible = True
        Me.colPERCALISTIGISUBE.VisibleIndex = 29
        '
        'colPERGOREV
        '
        Me.colPERGOREV.Caption = "Görev"
        Me.colPERGOREV.FieldName = "PERGOREV"
        Me.colPERGOREV.Name = "colPERGOREV"
        Me.colPERGOREV.Visible = True
        Me.colPERGOREV.VisibleIndex = 30
        '
        'colPERFIRMA
        '
        Me.colPERFIRMA.Caption = "Firma"
        Me.colPERFIRMA.FieldName = "PERFIRMA"
        Me.colPERFIRMA.Name = "colPERFIRMA"
        Me.colPERFIRMA.Visible = True
        Me.colPERFIRMA.VisibleIndex = 31
        '
        'colPERDEPARTMAN
        '
        Me.colPERDEPARTMAN.Caption = "Departman"
        Me.colPERDEPARTMAN.FieldName = "PERDEPARTMAN"
        Me.colPERDEPARTMAN.Name = "colPERDEPARTMAN"
        Me.colPERDEPARTMAN.Visible = True
        Me.colPERDEPARTMAN.VisibleIndex = 32
        '
        'colPERGOREV2
        '
        Me.colPERGOREV2.Caption = "Görev 2"
        Me.colPERGOREV2.FieldName = "PERGOREV2"
        Me.colPERGOREV2.Name = "colPERGOREV2"
        Me.colPERGOREV2.Visible = True
        Me.colPERGOREV2.VisibleIndex = 33
        '
        'colPERISTENCIKTAR
        '
        Me.colPERISTENCIKTAR.Caption = "İş Ayrılış Tarihi"
        Me.colPERISTENCIKTAR.FieldName = "PERISTENCIKTAR"
        Me.colPERISTENCIKTAR.Name = "colPERISTENCIKTAR"
        Me.colPERISTENCIKTAR.Visible = True
        Me.colPERISTENCIKTAR.VisibleIndex = 34
        '
        'colPERISTENCIKISNEDENI
        '
        Me.colPERISTENCIKISNEDENI.Caption = "İş Ayrılış Nedeni"
        Me.colPERISTENCIKISNEDENI.FieldName = "PERISTENCIKISNEDENI"
        Me.colPERISTENCIKISNEDENI.Name = "colPERISTENCIKISNEDENI"
        Me.colPERISTENCIKISNEDENI.Visible = True
        Me.colPERISTENCIKISNEDENI.VisibleIndex = 35
        '
        'colPERDIGERMAAS
        '
        Me.colPERDIGERMAAS.Caption = "Diğer Maaş"
        Me.colPERDIGERMAAS.DisplayFormat.FormatString = "n2"
        Me.colPERDIGERMAAS.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPERDIGERMAAS.FieldName = "PERDIGERMAAS"
        Me.colPERDIGERMAAS.Name = "colPERDIGERMAAS"
        Me.colPERDIGERMAAS.Visible = True
        Me.colPERDIGERMAAS.VisibleIndex = 36
        '
        'colPEREMEKLI
        '
        Me.colPEREMEKLI.Caption = "Emekli"
        Me.colPEREMEKLI.FieldName = "PEREMEKLI"
        Me.colPEREMEKLI.Name = "colPEREMEKLI"
        Me.colPEREMEKLI.Visible = True
        Me.colPEREMEKLI.VisibleIndex = 37
        '
        'colPEROZURLULUK
        '
        Me.colPEROZURLULUK.Caption = "Özürlülük"
        Me.colPEROZURLULUK.FieldName = "PEROZURLULUK"
        Me.colPEROZURLULUK.Name = "colPEROZURLULUK"
        Me.colPEROZURLULUK.Visible = True
        Me.colPEROZURLULUK.VisibleIndex = 38
        '
        'colPEROZURLULUKDER
        '
        Me.colPEROZURLULUKDER.Caption = "Özürlülük Derecesi"
        Me.colPEROZURLULUKDER.FieldName = "PEROZURLULUKDER"
        Me.colPEROZURLULUKDER.Name = "colPEROZURLULUKDER"
        Me.colPEROZURLULUKDER.Visible = True
        Me.colPEROZURLULUKDER.VisibleIndex = 39
        '
        'colPERISTIHTAMDURUMU
        '
        Me.colPERISTIHTAMDURUMU.Caption = "İstihdam Durum"
        Me.colPERISTIHTAMDURUMU.FieldName = "PERISTIHTAMDURUMU"
        Me.colPERISTIHTAMDURUMU.Name = "colPERISTIHTAMDURUMU"
        Me.colPERISTIHTAMDURUMU.Visible = True
        Me.colPERISTIHTAMDURUMU.VisibleIndex = 40
        '
        'colPERNETMAAS
        '
        Me.colPERNETMAAS.Caption = "Maaş"
        Me.colPERNETMAAS.DisplayFormat.FormatString = "n2"
        Me.colPERNETMAAS.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPERNETMAAS.FieldName = "PERNETMAAS"
        Me.colPERNETMAAS.Name = "colPERNETMAAS"
        Me.colPERNETMAAS.Visible = True
        Me.colPERNETMAAS.VisibleIndex = 41
        '
        'colPEREHLIYETNO
        '
        Me.colPEREHLIYETNO.Caption = "Ehliyet No"
        Me.colPEREHLIYETNO.FieldName = "PEREHLIYETNO"
        Me.colPEREHLIYETNO.Name = "colPEREHLIYETNO"
        Me.colPEREHLIYETNO.Visible = True
        Me.colPEREHLIYETNO.VisibleIndex = 42
        '
        'colPEREHLIYETSINIF
        '
        Me.colPEREHLIYETSINIF.Caption = "Ehliyet Sınıfı"
        Me.colPEREHLIYETSINIF.FieldName = "PEREHLIYETSINIF"
        Me.colPEREHLIYETSINIF.Name = "colPEREHLIYETSINIF"
        Me.colPEREHLIYETSINIF.Visible = True
        Me.colPEREHLIYETSINIF.VisibleIndex = 43
        '
        'colPEREHLIYETVERILISTAR
        '
        Me.colPEREHLIYETVERILISTAR.Caption = "Ehliyet Veriliş Tarihi"
        Me.colPEREHLIYETVERILISTAR.FieldName = "PEREHLIYETVERILISTAR"
        Me.colPEREHLIYETVERILISTAR.Name = "colPEREHLIYETVERILISTAR"
        Me.colPEREHLIYETVERILISTAR.Visible = True
        Me.colPEREHLIYETVERILISTAR.VisibleIndex = 44
        '
        'colPEROZELKOD1
        '
        Me.colPEROZELKOD1.Caption = "Özel Kod 1"
        Me.colPEROZELKOD1.FieldName = "PEROZELKOD1"
        Me.colPEROZELKOD1.Name = "colPEROZELKOD1"
        Me.colPEROZELKOD1.Visible = True
        Me.colPEROZELKOD1.VisibleIndex = 45
        '
        'colPEROZELKOD2
        '
        Me.colPEROZELKOD2.Caption = "Özel Kod 2"
        Me.colPEROZELKOD2.FieldName = "PEROZELKOD2"
        Me.colPEROZELKOD2.Name = "colPEROZELKOD2"
        Me.colPEROZELKOD2.Visible = True
        Me.colPEROZELKOD2.VisibleIndex = 46
        '
        'colPEROZELKOD3
        '
        Me.colPEROZELKOD3.Caption = "Özel Kod 3"
        Me.colPEROZELKOD3.FieldName = "PEROZELKOD3"
        Me.colPEROZELKOD3.Name = "colPEROZELKOD3"
        Me.colPEROZELKOD3.Visible = True
        Me.colPEROZELKOD3.VisibleIndex = 47
        '
        'colPEROZELKOD4
        '
        Me.colPEROZELKOD4.Caption = "Özel Kod 4"
        Me.colPEROZELKOD4.FieldName = "PEROZELKOD4"
        Me.colPEROZELKOD4.Name = "colPEROZELKOD4"
        Me.colPEROZELKOD4.Visible = True
        Me.colPEROZELKOD4.VisibleIndex = 48
        '
        'colPEROZELKOD5
        '
        Me.colPEROZELKOD5.Caption = "Özel Kod 5"
        Me.colPEROZELKOD5.FieldName = "PEROZELKOD5"
        Me.colPEROZELKOD5.Name = "colPEROZELKOD5"
        Me.colPEROZELKOD5.Visible = True
        Me.colPEROZELKOD5.VisibleIndex = 49
        '
        'colPERSERVISGUZERGAH2
        '
        Me.colPERSERVISGUZERGAH2.Caption = "Servis Güzergahı 2"
        Me.colPERSERVISGUZERGAH2.FieldName = "PERSERVISGUZERGAH2"
        Me.colPERSERVISGUZERGAH2.Name = "colPERSERVISGUZERGAH2"
        Me.colPERSERVISGUZERGAH2.Visible = True
        Me.colPERSERVISGUZERGAH2.VisibleIndex = 50
        '
        'colPERSABIKALI
        '
        Me.colPERSABIKALI.Caption = "Sabıkalı"
        Me.colPERSABIKALI.FieldName = "PERSABIKALI"
        Me.colPERSABIKALI.Name = "colPERSABIKALI"
        Me.colPERSABIKALI.Visible = True
        Me.colPERSABIKALI.VisibleIndex = 51
        '
        'colPERILKISEGIRTAR
        '
        Me.colPERILKISEGIRTAR.Caption = "İlk İşe Giriş Tarihi"
        Me.colPERILKISEGIRTAR.FieldName = "PERILKISEGIRTAR"
        Me.colPERILKISEGIRTAR.Name = "colPERILKISEGIRTAR"
        Me.colPERILKISEGIRTAR.Visible = True
        Me.colPERILKISEGIRTAR.VisibleIndex = 52
        '
        'colPERANNEKIZSOYAD
        '
        Me.colPERANNEKIZSOYAD.Caption = "Anne Kızlık Soyadı"
        Me.colPERANNEKIZSOYAD.FieldName = "PERANNEKIZSOYAD"
        Me.colPERANNEKIZSOYAD.Name = "colPERANNEKIZSOYAD"
        Me.colPERANNEKIZSOYAD.Visible = True
        Me.colPERANNEKIZSOYAD.VisibleIndex = 53
        '
        'colPERAYRILISACIKLAMA
        '
        Me.colPERAYRILISACIKLAMA.Caption = "Ayrılış Açıklaması"
        Me.colPERAYRILISACIKLAMA.FieldName = "PERAYRILISACIKLAMA"
        Me.colPERAYRILISACIKLAMA.Name = "colPERAYRILISACIKLAMA"
        Me.colPERAYRILISACIKLAMA.Visible = True
        Me.colPERAYRILISACIKLAMA.VisibleIndex = 54
        '
        'userPersonelList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GrdCntrlKayitliPersonel)
        Me.Name = "userPersonelList"
        Me.Size = New System.Drawing.Size(1341, 658)
        CType(Me.GrdCntrlKayitliPersonel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrdCntrlKayitliPersonel As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colPERID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERADI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERSOYAD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERTCNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERKIMLIKSERINO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERANNEADI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERBABAADI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERDOGTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERDOGYER As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERMEDENIHAL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERKANGRUBU As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERCINSIYET As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERRAHATSIZLIK As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERTCVATANDASI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERBANKADI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERBANKSUBESI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERBANKHESAPNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERBANKIBANNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERBANKSUBEKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERBANKSIGORTALILIKTURU As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERTELNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPEREPOSTA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERADRES As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERYASADIGIIL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERYASADIGIILCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERSERVISGUZERGAH As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERASKERLIKDURUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPEROGRENIMDURUMU As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERISEGIRTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERCALISTIGISUBE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERGOREV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERFIRMA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERDEPARTMAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERGOREV2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERISTENCIKTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERISTENCIKISNEDENI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERDIGERMAAS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPEREMEKLI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPEROZURLULUK As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPEROZURLULUKDER As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERISTIHTAMDURUMU As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERNETMAAS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPEREHLIYETNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPEREHLIYETSINIF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPEREHLIYETVERILISTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPEROZELKOD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPEROZELKOD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPEROZELKOD3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPEROZELKOD4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPEROZELKOD5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERSERVISGUZERGAH2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERSABIKALI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERILKISEGIRTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERANNEKIZSOYAD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERAYRILISACIKLAMA As DevExpress.XtraGrid.Columns.GridColumn

End Class

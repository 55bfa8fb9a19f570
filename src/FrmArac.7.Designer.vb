Partial Class FrmArac
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmArac))
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        Me.GridColumn49.Caption = "Dönüş Tarihi / Saati"
        Me.GridColumn49.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.GridColumn49.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn49.FieldName = "SFRDONUSTAR"
        Me.GridColumn49.Name = "GridColumn49"
        Me.GridColumn49.Visible = True
        Me.GridColumn49.VisibleIndex = 1
        Me.GridColumn49.Width = 155
        Me.GridColumn50.Caption = "Çıkış Km"
        Me.GridColumn50.DisplayFormat.FormatString = "n0"
        Me.GridColumn50.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn50.FieldName = "SFRCIKISKM"
        Me.GridColumn50.Name = "GridColumn50"
        Me.GridColumn50.Visible = True
        Me.GridColumn50.VisibleIndex = 2
        Me.GridColumn51.Caption = "Dönüş Km"
        Me.GridColumn51.DisplayFormat.FormatString = "n0"
        Me.GridColumn51.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn51.FieldName = "SFRDONUSKM"
        Me.GridColumn51.Name = "GridColumn51"
        Me.GridColumn51.Visible = True
        Me.GridColumn51.VisibleIndex = 3
        Me.GridColumn52.Caption = "Toplam Süre"
        Me.GridColumn52.FieldName = "SFRTPLMSURE"
        Me.GridColumn52.Name = "GridColumn52"
        Me.GridColumn53.Caption = "Toplam Km"
        Me.GridColumn53.DisplayFormat.FormatString = "n0"
        Me.GridColumn53.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn53.FieldName = "SFRTPLMKM"
        Me.GridColumn53.Name = "GridColumn53"
        Me.GridColumn53.Visible = True
        Me.GridColumn53.VisibleIndex = 4
        Me.GridColumn54.Caption = "Görev Yerleri"
        Me.GridColumn54.ColumnEdit = Me.repoSeferCokluMetin
        Me.GridColumn54.FieldName = "SFRGOREVYERI"
        Me.GridColumn54.Name = "GridColumn54"
        Me.GridColumn54.Visible = True
        Me.GridColumn54.VisibleIndex = 5
        Me.GridColumn54.Width = 200
        Me.repoSeferCokluMetin.Name = "repoSeferCokluMetin"
        Me.repoSeferCokluMetin.ReadOnly = True
        Me.GridColumn55.Caption = "Görevlendiren"
        Me.GridColumn55.FieldName = "GOREVLENDIRENADI"
        Me.GridColumn55.Name = "GridColumn55"
        Me.GridColumn55.Visible = True
        Me.GridColumn55.VisibleIndex = 6
        Me.GridColumn56.Caption = "Görevli Personel"
        Me.GridColumn56.ColumnEdit = Me.repoSeferCokluMetin
        Me.GridColumn56.FieldName = "GOREVLIADI"
        Me.GridColumn56.Name = "GridColumn56"
        Me.GridColumn56.Visible = True
        Me.GridColumn56.VisibleIndex = 7
        Me.GridColumn56.Width = 200
        Me.GridColumn57.Caption = "Açıklama"
        Me.GridColumn57.FieldName = "SFRACIKLAMA"
        Me.GridColumn57.Name = "GridColumn57"
        Me.GridColumn57.Visible = True
        Me.GridColumn57.VisibleIndex = 8
        Me.RepositoryItemCheckEdit6.AutoHeight = False
        Me.RepositoryItemCheckEdit6.Name = "RepositoryItemCheckEdit6"
        Me.RepositoryItemCheckEdit7.AutoHeight = False
        Me.RepositoryItemCheckEdit7.Name = "RepositoryItemCheckEdit7"
        Me.RepositoryItemCheckEdit7.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.[Default]
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.sayfa_EksozMuayene.Name = "sayfa_EksozMuayene"
        Me.sayfa_EksozMuayene.PageVisible = False
        Me.sayfa_EksozMuayene.Size = New System.Drawing.Size(1346, 666)
        Me.sayfa_EksozMuayene.Text = "Eksoz Muayenesi"
        Me.sayfa_tasimaizinBelgesi.Name = "sayfa_tasimaizinBelgesi"
        Me.sayfa_tasimaizinBelgesi.PageVisible = False
        Me.sayfa_tasimaizinBelgesi.Size = New System.Drawing.Size(1346, 666)
        Me.sayfa_tasimaizinBelgesi.Text = "Taşıma İzin Belgesi"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1348, 718)
        Me.Controls.Add(Me.XtraTabControl_arac)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Icon = CType(resources.GetObject("FrmArac.IconOptions.Icon"), System.Drawing.Icon)
        Me.IconOptions.Image = CType(resources.GetObject("FrmArac.IconOptions.Image"), System.Drawing.Image)
        Me.Name = "FrmArac"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Araç Kartı"
        CType(Me.txtaraccinsi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtplaka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmodel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtyakitturu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txthgsno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdemirbasno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdurum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtsattelefon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsatnot.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsatadres.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsatalinmatar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsatalinmatar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsatgarantibitis.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsatgarantibitis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsatkmbaslangictar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsatkmbaslangictar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsatgarantibaslangic.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsatgarantibaslangic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsatekmasraf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsatbaslangickm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsatevrakno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsatfax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsatfiyat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsatcepno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsatyetkili.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsatcarunvan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtresim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl_arac, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl_arac.ResumeLayout(False)
        Me.sayfa_info.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.GroupControl20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl20.ResumeLayout(False)
        Me.GroupControl20.PerformLayout()
        CType(Me.txtOzkod2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzkod3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzkod1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbekle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtvites.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmarka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.txtruhtesciltar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtruhtesciltar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtruhtrafikcikis.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtruhtrafikcikis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtruhilkmuayenetar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtruhilkmuayenetar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtruhveridigitar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtruhveridigitar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtruhromorkagirlik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtruhazamiyuk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtruhnetagirlik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtruhsasino.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtruhdaire.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtruhserino.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtruhverildigiyer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtruhmotorno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtruhtescilno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtruhkullanimamaci.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtruhkullanimturu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtruhuretim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtruharactipi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sayfa_sigorta.ResumeLayout(False)
        CType(Me.SplitContainerControl2.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl2.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.ResumeLayout(False)
        CType(Me.GroupControl15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl15.ResumeLayout(False)
        Me.GroupControl15.PerformLayout()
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
        CType(Me.GroupControl10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl10.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sayfa_mtv.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.GroupControl16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl16.ResumeLayout(False)
        Me.GroupControl16.PerformLayout()
        CType(Me.txtmtvyil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmtvtipi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmtvodemetip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmtvaciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmtvid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmtvtutar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkmtvodendi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl11.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sayfa_ceza.ResumeLayout(False)
        CType(Me.SplitContainerControl3.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl3.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl3.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl3.ResumeLayout(False)
        CType(Me.GroupControl17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl17.ResumeLayout(False)
        Me.GroupControl17.PerformLayout()
        CType(Me.GroupControl18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl18.ResumeLayout(False)
        Me.cezapanel.ResumeLayout(False)
        Me.cezapanel.PerformLayout()
        CType(Me.txtcezaodemeno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcezaodenentutar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcezaodemeturu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcezaodemetar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcezaodemetar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkcezaodendi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcezaaciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcezano.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcezamaddeaciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcezaid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcezamaddeleri.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcezatutar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcezatar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcezatar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcezatebligtar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcezatebligtar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcezasurucu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl12.ResumeLayout(False)
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sayfa_tuv.ResumeLayout(False)
        Me.sayfa_tuv.PerformLayout()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl7.ResumeLayout(False)
        CType(Me.GroupControl13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl13.ResumeLayout(False)
        CType(Me.GridControl5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl6.ResumeLayout(False)
        CType(Me.GroupControl19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl19.ResumeLayout(False)
        Me.GroupControl19.PerformLayout()
        CType(Me.txttuvtar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttuvtar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttuvid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttuvsonuc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttuvkusur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttuvtutar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttuvbitistar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttuvbitistar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sayfa_bakim.ResumeLayout(False)
        CType(Me.SplitContainerControl4.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl4.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl4.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl4.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl8.ResumeLayout(False)
        CType(Me.GridControl6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secbakimmastip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl9.ResumeLayout(False)
        Me.GroupControl9.PerformLayout()
        CType(Me.txtbakimaciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbakimtar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbakimtar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbakimcarkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbakimevrakno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbakimid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbakimkm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbakimcarunvan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl14.ResumeLayout(False)
        CType(Me.GridControl7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sayfa_Dokuman.ResumeLayout(False)
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.txtdokid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdoktip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdokacik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtyol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sayfa_not.ResumeLayout(False)
        CType(Me.txtnot.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sayfa_sefer.ResumeLayout(False)
        CType(Me.SplitContainerControl5.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl5.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl5.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl5.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl5.ResumeLayout(False)
        CType(Me.GroupControl21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl21.ResumeLayout(False)
        Me.GroupControl21.PerformLayout()
        CType(Me.txtGorevli.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDonusTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDonusTar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCikisTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCikisTar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGorevYeri.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtseferid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl23.ResumeLayout(False)
        CType(Me.txtAciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_plaka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGorevlendiren.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtToplamSure.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCikisKm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDonusKm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtToplamKm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstGorevliler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstGorevYerleri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl22.ResumeLayout(False)
        CType(Me.GrdCntrlSfrBilgileri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoSeferCokluMetin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

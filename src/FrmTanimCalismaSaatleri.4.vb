' Handles the editing events of a DevExpress form for work-hour definitions, with their slices and
' breaks. Double-clicking a slice or break row loads it into the editor fields while Yukleniyor is
' set, so the change handlers do not mark the editor as edited during the fill. The change
' handlers otherwise set Degisti or the DilimTaslak/MolaTaslak draft flags, and those flags drive
' the confirmation prompts. MolaKaydet writes a validated break into DtMola. Closing is cancelled
' unless VazgecilebilirMi allows it.
Imports ObredexCommon.Obredex

Partial Public Class FrmTanimCalismaSaatleri
	Inherits DevExpress.XtraEditors.XtraForm

	Private Sub DilimAc(sender As Object, e As EventArgs) Handles grdDilimler.DoubleClick

		' The hit is computed from the current mouse position, so double-clicks on headers or
		' empty grid space are ignored by the check below.
		Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = viewDilimler.CalcHitInfo(grdDilimler.PointToClient(MousePosition))
		If Not VeriHazir OrElse Not (info.InRow OrElse info.InRowCell) OrElse Not viewDilimler.IsDataRow(viewDilimler.FocusedRowHandle) Then Return
		' Unsaved slice edits are dropped only if the user confirms the prompt.
		If DilimTaslak AndAlso Msg.Sor("Düzenlenen çalışma diliminden vazgeçilsin mi?", True) <> DialogResult.OK Then Return

		' The flag stays set while the fields are filled so DilimDegisti does not set DilimTaslak
		' again. Finally clears it even if a cast fails.
		Yukleniyor = True
		Try
			SeciliDilim = viewDilimler.GetFocusedDataRow
			txtBordro.EditValue = CInt(SeciliDilim("CSDBORDRO"))
			SaatiYaz(txtDilimBas, SeciliDilim("CSDBAS"))
			SaatiYaz(txtDilimBit, SeciliDilim("CSDBIT"))
			txtMinSure.Text = SaatMetni(CInt(SeciliDilim("CSDMINDAKIKA")))
			' A DBNull maximum is shown as an empty box, while the minimum is always formatted.
			txtMaxSure.Text = If(IsDBNull(SeciliDilim("CSDMAXDAKIKA")), "", SaatMetni(CInt(SeciliDilim("CSDMAXDAKIKA"))))
			DilimTaslak = False

		Finally
			Yukleniyor = False
			ButonlariGuncelle()
		End Try
	End Sub

	''' <summary>
	''' When guncelle is True, the values overwrite SeciliMola in place, otherwise a new DtMola row
	''' is added. Any exception, including a validation failure, is shown by Msg.Hata.
	''' </summary>
	Private Sub MolaKaydet(guncelle As Boolean)

		If Not VeriHazir OrElse Not Yetki.Personel(ObredexCommon.Obredex.Yetki.Personel.CalismaSaatleri, True) Then Return
		Try

			If guncelle AndAlso SeciliMola Is Nothing Then Throw New ArgumentException("Güncellenecek molayı çift tıklayarak seçiniz.")
			Dim mola As New MolaBilgisi() With {.Ad = txtMolaAd.Text, .Bas = SaatOku(txtMolaBas, False).Value,
				.Bit = SaatOku(txtMolaBit, False).Value, .Dus = chkMolaDus.Checked}

			' Validation runs before any column is written, so a rejected break leaves the row
			' unchanged.
			MolayiDogrula(mola)
			Dim dr As DataRow = If(guncelle, SeciliMola, DtMola.NewRow)
			dr("CSMADI") = mola.Ad
			' Bas and Bit are minute counts, as FromMinutes shows.
			dr("CSMBAS") = TimeSpan.FromMinutes(mola.Bas)
			dr("CSMBIT") = TimeSpan.FromMinutes(mola.Bit)
			' An end that is not later than the start means the break crosses midnight. For
			' example, Bas 1380 (23:00) and Bit 60 (01:00) give 60 <= 1380, which is True. Equal
			' times also count as next day.
			dr("CSMERTESIGUN") = mola.Bit <= mola.Bas
			dr("CSMDUS") = mola.Dus

			' Only a new row needs adding, because an updated row is already in DtMola.
			If Not guncelle Then DtMola.Rows.Add(dr)
			Degisti = True
			MolaTemizle()

		Catch ex As Exception
			Msg.Hata(ex)
		End Try
	End Sub

	Private Sub MolaEkle(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMolaEkle.ItemClick
		MolaKaydet(False)
	End Sub

	Private Sub MolaGuncelle(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMolaGuncelle.ItemClick
		MolaKaydet(True)
	End Sub

	Private Sub MolaYeni(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMolaYeni.ItemClick
		' The editor is cleared without a prompt when there is no draft.
		If Not MolaTaslak OrElse Msg.Sor("Düzenlenen mola temizlensin mi?", True) = DialogResult.OK Then MolaTemizle()
	End Sub

	Private Sub MolaSil(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMolaSil.ItemClick
		' Removal needs a selected break, loaded by MolaAc, and the same permission as saving.
		If Not VeriHazir OrElse SeciliMola Is Nothing OrElse Not Yetki.Personel(ObredexCommon.Obredex.Yetki.Personel.CalismaSaatleri, True) Then Return
		If Msg.Sor("Seçili mola listeden kaldırılsın mı?", True) <> DialogResult.OK Then Return
		DtMola.Rows.Remove(SeciliMola)
		Degisti = True
		MolaTemizle()
	End Sub

	Private Sub MolaAc(sender As Object, e As EventArgs) Handles grdMolalar.DoubleClick

		Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = viewMolalar.CalcHitInfo(grdMolalar.PointToClient(MousePosition))
		If Not VeriHazir OrElse Not (info.InRow OrElse info.InRowCell) OrElse Not viewMolalar.IsDataRow(viewMolalar.FocusedRowHandle) Then Return
		If MolaTaslak AndAlso Msg.Sor("Düzenlenen moladan vazgeçilsin mi?", True) <> DialogResult.OK Then Return

		' As in DilimAc, this suppresses MolaDegisti so that loading does not mark a draft.
		Yukleniyor = True
		Try
			SeciliMola = viewMolalar.GetFocusedDataRow
			txtMolaAd.Text = SeciliMola("CSMADI").ToString
			SaatiYaz(txtMolaBas, SeciliMola("CSMBAS"))
			SaatiYaz(txtMolaBit, SeciliMola("CSMBIT"))
			chkMolaDus.Checked = CBool(SeciliMola("CSMDUS"))
			MolaTaslak = False

		Finally
			Yukleniyor = False
			ButonlariGuncelle()
		End Try
	End Sub

	Private Sub BilgiDegisti(sender As Object, e As EventArgs) _
	 Handles txtKod.EditValueChanged, txtAd.EditValueChanged,
		txtGiris.EditValueChanged, txtCikis.EditValueChanged, txtErkenGiris.EditValueChanged, txtGecGiris.EditValueChanged,
		txtErkenCikis.EditValueChanged, txtGecCikis.EditValueChanged, txtGunDonum.EditValueChanged, txtGunBitis.EditValueChanged,
		chkAktif.EditValueChanged, chkOnceNormal.EditValueChanged, chkErtesiGuneSay.EditValueChanged, chkGunEkle.EditValueChanged,
		txtGunAlani.EditValueChanged, txtGunEsik.EditValueChanged, txtVardiyaGrup.EditValueChanged, txtGunTuru.EditValueChanged,
		txtYuvarlama.EditValueChanged

		' Changes made during loading, or before the data is ready, do not count as edits.
		If Not Yukleniyor AndAlso VeriHazir Then
			Degisti = True
			ButonlariGuncelle()
		End If
	End Sub

	Private Sub DilimDegisti(sender As Object, e As EventArgs) _
	 Handles txtBordro.EditValueChanged, txtDilimBas.EditValueChanged,
		txtDilimBit.EditValueChanged, txtMinSure.EditValueChanged, txtMaxSure.EditValueChanged

		If Not Yukleniyor AndAlso VeriHazir Then DilimTaslak = True
	End Sub

	Private Sub MolaDegisti(sender As Object, e As EventArgs) _
	 Handles txtMolaAd.EditValueChanged, txtMolaBas.EditValueChanged, txtMolaBit.EditValueChanged, chkMolaDus.EditValueChanged

		If Not Yukleniyor AndAlso VeriHazir Then MolaTaslak = True
	End Sub

	''' <summary>
	''' One formatter serves all three grids. TimeSpan cells and the two minute-count columns go
	''' through SaatMetni, so 08:30 becomes 510 minutes before formatting. Other values keep their
	''' default text.
	''' </summary>
	Private Sub HucreMetni(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) _
	 Handles viewTanimlar.CustomColumnDisplayText, viewDilimler.CustomColumnDisplayText, viewMolalar.CustomColumnDisplayText

		If e.Value Is Nothing OrElse IsDBNull(e.Value) Then Return
		If TypeOf e.Value Is TimeSpan Then
			e.DisplayText = SaatMetni(CInt(CType(e.Value, TimeSpan).TotalMinutes))
		ElseIf e.Column.FieldName = "CSDMINDAKIKA" OrElse e.Column.FieldName = "CSDMAXDAKIKA" Then
			e.DisplayText = SaatMetni(CInt(e.Value))
		End If
	End Sub

	Private Sub DisaVer(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick
		If Not Yetki.Personel(ObredexCommon.Obredex.Yetki.Personel.CalismaSaatleri, True) Then Return
		Try
			' The export dialog receives the definitions view and the form caption, and is
			' disposed after it closes.
			Using frm As New ObredexForms.FrmExport(viewTanimlar, Text)
				frm.ShowDialog(Me)
			End Using
		Catch ex As Exception
			Msg.Hata(ex)
		End Try
	End Sub

	Private Sub Kapat(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
		Close()
	End Sub

	Private Sub Kapanirken(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
		' The close is cancelled when VazgecilebilirMi returns False.
		If Not VazgecilebilirMi() Then e.Cancel = True
	End Sub

	Private Sub Kapandi(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
		' Baglan is released only after the close has actually gone through.
		Baglan.Dispose()
	End Sub

	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overrides Sub Dispose(disposing As Boolean)
		Try
			If disposing AndAlso components IsNot Nothing Then components.Dispose()
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub
End Class

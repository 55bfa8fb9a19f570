' Maintains the rows of the TIK_TANOZLUK table through an editor panel and a grid of all rows.
' Load clears the editors and fills the grid. Saving inserts a row when the code box is empty,
' otherwise it updates the row with that code. Double-clicking a grid row copies it into the
' editors, and delete removes the row whose code is on screen. The Bekle flag tracks unsaved edits
' and guards starting a new record, opening a grid row and closing the form.
Imports System.Data.SqlClient
Imports ObredexCommon

Public Class FrmOzlukTanimlar
    ''' <summary>
    ''' Set to True by the description, days and mandatory-checkbox change handlers. Reset by
    ''' YeniOzluk, by loading a grid row and by a plain save. While True, Yeni, a grid double-click
    ''' and closing the form each ask for confirmation first.
    ''' </summary>
    Dim Bekle As Boolean = False
    ''' <summary>
    ''' Every query here shares this one connection. Each operation closes it if it is open, then
    ''' reopens it before running its command.
    ''' </summary>
    Dim Baglan As New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString)

    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(Islemler.ApplicationName)
    Dim Lay As New ObredexCommon.Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
    Dim Yetki As New ObredexCommon.Obredex.Yetki.Controls(Islemler.KulInfo.KULYETKIKOD, Islemler.Command)

    Private Sub FrmTanimlar_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' YeniOzluk runs before Liste so the editors start empty. Any exception during load is
            ' swallowed and the form still opens.
            YeniOzluk()
            Liste()
            ' Passes GridView1 and the form name to the layout helper, which was built with the
            ' layout path and the user code.
            Lay.EventObject(GridView1, Me.Name)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BrBttnKaydetVeYeni.ItemClick, BrBttnKaydet.ItemClick
        Try

            ' The permission check comes first. When Yetki.Personel returns anything but True, the
            ' handler exits without showing a message of its own.
            If Yetki.Personel(ObredexCommon.Obredex.Yetki.Personel.DosyaTanimlariEkleme, False) = True Then
                BrBttnKaydet.Enabled = True
            Else
                Exit Sub
            End If

            ' Only the description is required. The days field falls back to 0 when its EditValue
            ' is Nothing.
            If txtDosyaAciklama.Text = "" Then
                Msg.Mesaj("Lütfen Dosya Açıklaması Girin ... ", True)
                Exit Sub
            End If

            If Msg.Sor("Ekrandaki Bilgiyi Kaydetmek İstediğinize Emin Misiniz ? ", False) = DialogResult.OK Then
            Else
                Exit Sub
            End If

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Baglan

            ' An empty code means a new record. The INSERT batch ends with SELECT
            ' SCOPE_IDENTITY(), and ExecuteScalar writes that new key into txtDosyaKod. A second
            ' save of the same screen therefore takes the UPDATE branch, and the key also makes
            ' btnDesign visible.
            If txtDosyaKod.Text.Trim = "" Then
                cmd.Parameters.Clear()
                cmd.CommandText = "INSERT INTO TIK_TANOZLUK(DOSACIKLAMA, DOSGECTAR, DOSZORUNLULUK,DOSISEALIM)" &
                    vbCrLf & "VALUES(@pDOSACIKLAMA,@pDOSGECTAR," &
                    vbCrLf & "@pDOSZORUNLULUK,@pDOSISEALIM)" &
                    vbCrLf & vbCrLf & "SELECT SCOPE_IDENTITY()"
                cmd.Parameters.AddWithValue("@pDOSACIKLAMA", txtDosyaAciklama.Text.Trim)
                ' Nothing becomes 0; any other value goes through CInt. For example, the text "5"
                ' copied in from the grid is stored as 5.
                cmd.Parameters.AddWithValue("@pDOSGECTAR", If(txtDosyaGecGun.EditValue Is Nothing, 0, CInt(txtDosyaGecGun.EditValue)))
                cmd.Parameters.AddWithValue("@pDOSZORUNLULUK", txtDosyaZorunluluk.Checked)
                cmd.Parameters.AddWithValue("@pDOSISEALIM", txtIseAlim.Checked)
                txtDosyaKod.Text = cmd.ExecuteScalar
            Else
                cmd.Parameters.Clear()
                cmd.CommandText = "UPDATE TIK_TANOZLUK" &
                    vbCrLf & "SET DOSACIKLAMA=@pDOSACIKLAMA, " &
                    vbCrLf & "DOSGECTAR=@pDOSGECTAR, " &
                    vbCrLf & "DOSZORUNLULUK=@pDOSZORUNLULUK," &
                    vbCrLf & "DOSISEALIM=@pDOSISEALIM" &
                    vbCrLf & "WHERE DOSKOD= @pDOSKOD"
                cmd.Parameters.AddWithValue("@pDOSACIKLAMA", txtDosyaAciklama.Text.Trim)
                cmd.Parameters.AddWithValue("@pDOSGECTAR", If(txtDosyaGecGun.EditValue Is Nothing, 0, CInt(txtDosyaGecGun.EditValue)))
                cmd.Parameters.AddWithValue("@pDOSZORUNLULUK", txtDosyaZorunluluk.Checked)
                cmd.Parameters.AddWithValue("@pDOSISEALIM", txtIseAlim.Checked)
                ' The row is matched on the trimmed code text.
                cmd.Parameters.AddWithValue("@pDOSKOD", txtDosyaKod.Text.Trim)
                cmd.ExecuteNonQuery()
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            ' The grid is reloaded before the editors are cleared or the success message is shown,
            ' so it already lists the saved row.
            Liste()

            ' Kaydet && Yeni clears the editors after saving. Plain Kaydet keeps the saved
            ' record and its code on screen.
            If e.Item.Name = "BrBttnKaydetVeYeni" Then
                YeniOzluk()
            Else
                Msg.Mesaj("Kayıt İşlemi Başarıyla Tamamlandı ...", False)
                Bekle = False
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reads every row and column into a new DataTable, which replaces the grid's DataSource on
    ''' each call. Failures are reported through Msg.Hata.
    ''' </summary>
    Sub Liste()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Baglan
            ' Unlike the insert, update and delete statements, this query qualifies the table with
            ' Islemler.IKName followed by "..".
            cmd.CommandText = "select * FROM " & Islemler.IKName & " ..TIK_TANOZLUK"
            Dim da As New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            da.Fill(dt)
            GrdCntrlTanimlar.DataSource = dt
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BrBttnYeni.ItemClick
        Try
            ' With unsaved edits, the editors are cleared only if the user answers OK. Otherwise
            ' YeniOzluk runs directly.
            If Bekle Then
                If Msg.Sor("Ekrandaki Bilgi Kaydedilmemiş." & vbCrLf & "Yinede Yeni Kayıt Açmak İstediğinize Emin Misiniz ... ", True) = DialogResult.OK Then
                    YeniOzluk()
                End If
            Else
                YeniOzluk()
            End If


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Resets the editors to the defaults of a new record: hiring unchecked, description empty,
    ''' days 0, code empty and mandatory checked. Clearing the code hides btnDesign through
    ''' txtDosyaKod_TextChanged.
    ''' </summary>
    Sub YeniOzluk()
        Try
            txtIseAlim.Checked = False
            txtDosyaAciklama.Text = ""
            txtDosyaGecGun.EditValue = 0
            txtDosyaKod.Text = ""
            txtDosyaZorunluluk.Checked = True
            ' This line must stay last. The assignments above raise the change handlers, which set
            ' Bekle to True.
            Bekle = False
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' One handler serves both the days editor and the description editor.
    ''' </summary>
    Private Sub txtDosyaGecGun_TextChanged(sender As Object, e As EventArgs) Handles txtDosyaGecGun.TextChanged, txtDosyaAciklama.TextChanged
        Try
            Bekle = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtDosyaZorunluluk_CheckedChanged(sender As Object, e As EventArgs) Handles txtDosyaZorunluluk.CheckedChanged
        Try
            Bekle = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Closing is cancelled only when Bekle is True and the user does not answer OK.
    ''' </summary>
    Private Sub FrmOzlukTanimlar_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If Bekle = True Then
                If Msg.Sor("Ekrandaki Bilgi Kayıt Edilmemiş." & vbCrLf & "Yinede Pencereyi Kapatmak İstediğinizden Emin misiniz...", True) = DialogResult.OK Then
                    e.Cancel = False
                Else
                    e.Cancel = True
                End If
            Else
                e.Cancel = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BrBttnSil.ItemClick

        Try
            ' Same pattern as saving: without the delete permission the handler exits silently.
            If Yetki.Personel(ObredexCommon.Obredex.Yetki.Personel.DosyaTanimlariSilme, False) = True Then
                BrBttnSil.Enabled = True
            Else
                Exit Sub
            End If

            If Msg.Sor(Msg.AskDelete, True) = DialogResult.OK Then
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim cmd As New SqlClient.SqlCommand
                cmd.Connection = Baglan
                cmd.Parameters.Clear()
                ' Deletes by the trimmed code currently in the editor. Afterwards the editors are
                ' cleared and the grid is reloaded.
                cmd.CommandText = "delete FROM TIK_TANOZLUK WHERE DOSKOD=@pDOSKOD"
                cmd.Parameters.AddWithValue("@pDOSKOD", txtDosyaKod.Text.Trim)
                cmd.ExecuteNonQuery()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                YeniOzluk()
                Liste()

                Msg.Mesaj(Msg.Deleted, False)
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick_1(sender As Object, e As EventArgs) Handles GrdCntrlTanimlar.DoubleClick
        Try
            ' With unsaved edits, the row is opened only if the user answers OK.
            If Bekle = True Then
                If Msg.Sor("Ekrandaki Bilgi Kaydedilmemiş." & vbCrLf & "Yinede Kaydı Açmak İstediğinize Emin Misiniz ... ", True) = DialogResult.OK Then
                Else
                    Exit Sub
                End If
            End If

            ' A negative handle means no data row is focused. In that case nothing is copied, but
            ' Bekle is still reset below.
            If GridView1.FocusedRowHandle >= 0 Then
                txtDosyaKod.Text = GridView1.GetFocusedRowCellValue("DOSKOD").ToString.Trim
                txtDosyaAciklama.Text = GridView1.GetFocusedRowCellValue("DOSACIKLAMA").ToString.Trim
                ' The cells are read as trimmed strings. The checkbox values rely on VB converting
                ' text such as "True" to Boolean when it is assigned to Checked.
                txtDosyaGecGun.EditValue = GridView1.GetFocusedRowCellValue("DOSGECTAR").ToString.Trim
                txtDosyaZorunluluk.Checked = GridView1.GetFocusedRowCellValue("DOSZORUNLULUK").ToString.Trim
                txtIseAlim.Checked = GridView1.GetFocusedRowCellValue("DOSISEALIM").ToString.Trim
            End If
            ' Reset after the copy, because the assignments above fire the handlers that set
            ' Bekle.
            Bekle = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtDosyaKod_TextChanged(sender As Object, e As EventArgs) Handles txtDosyaKod.TextChanged
        Try
            ' btnDesign is visible only while a record code is present, which happens after a save
            ' or after loading a grid row.
            If txtDosyaKod.Text.Trim = "" Then
                btnDesign.Visible = False
            Else
                btnDesign.Visible = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnDesign_Click(sender As Object, e As EventArgs) Handles btnDesign.Click
        Try

            ' Opens FrmSnapDesign modally for the trimmed code of the current record.
            Dim frm As New FrmSnapDesign(txtDosyaKod.Text.Trim)
            frm.ShowDialog()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub GroupControl1_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl1.CustomButtonClick
        Try
            ' Only the custom button whose Tag is 0 is handled. It opens the export dialog for
            ' GridView1, titled with the form caption.
            If e.Button.Properties.Tag = 0 Then
                Using fr As New ObredexForms.FrmExport(GridView1, Me.Text)
                    fr.ShowDialog()
                End Using
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class

' Maintains the TIK_IZINTAN table of leave definitions, in the database named by IKName, through a
' grid and an edit panel. Liste reloads every row into GridControl1. Double-clicking a row copies
' its values into the editors and stores its IZINTANID in Id, while Yeni clears the editors and
' resets Id to 0. Saving inserts when Id is 0 and updates otherwise; deleting acts only on a
' loaded row, and both then reload the grid. All database work shares the single Baglan
' connection, and load, save and delete first pass the same permission check.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports ObredexCommon
Imports DevExpress.XtraGrid.Views.Base
Public Class FrmTanimIzin
    ''' <summary>
    ''' Zero means the editors hold a new, unsaved definition; any other value is the IZINTANID of
    ''' the row loaded from the grid, and it decides between INSERT and UPDATE on save.
    ''' </summary>
    Private Id As Integer = 0
    ''' <summary>
    ''' One connection shared by every method; each operation closes it if open, reopens it, and
    ''' closes it again when done.
    ''' </summary>
    Private Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Private Msg As New Obredex.Editors.Messages(ApplicationName)
    Private ReadOnly Yetki As New Obredex.Yetki.Controls(KulInfo.KULYETKIKOD, Command)

    Private Sub FrmIzınTan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Yetki.Personel(Obredex.Yetki.Personel.PersonelTanimlari_01, True) = False Then
            ' When the permission check returns False, the close is queued with BeginInvoke to run
            ' after Load returns, and the rest of Load is skipped so no data is read.
            Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
            Exit Sub
        End If
        Try
            Call Liste()
            Dim ly As New Obredex.Editors.SaveRestore(LayoutPath, KulKod)
            ly.EventObject(Me.GridView1, Me.Name)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the grid's data source with a new DataTable holding every row of TIK_IZINTAN sorted
    ''' by IZINTANID; an error is shown through Msg.Hata before the data source is replaced.
    ''' </summary>
    Public Sub Liste()
        Try
            ' SqlConnection.Open throws on a connection that is already open, so it is closed
            ' first.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Cmd As New SqlCommand
            Cmd.Connection = Baglan
            ' Doubling each closing bracket keeps the database name a valid bracketed identifier,
            ' for example a]b becomes [a]]b].
            Cmd.CommandText = "SELECT * FROM [" & IKName.Replace("]", "]]") & "]..TIK_IZINTAN ORDER BY IZINTANID"
            Dim Adp As New SqlDataAdapter(Cmd)
            Dim Dt As New DataTable
            Adp.Fill(Dt)
            GridControl1.DataSource = Dt
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resetting Id to 0 here is what makes the next save an INSERT rather than an UPDATE of the
    ''' last loaded row.
    ''' </summary>
    Public Sub Yeni()
        Try
            Me.txtAciklama.Text = String.Empty
            Id = 0
            ' Sets the type to the second list entry for a new definition.
            Me.txtTuru.SelectedIndex = 1
            Me.chkYillikIzin.Checked = False
            Me.chkRapor.Checked = False
            Me.ChkOnay.Checked = False
            Me.txtAciklama.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            Yeni()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        If Yetki.Personel(Obredex.Yetki.Personel.PersonelTanimlari_01, True) = False Then
            Exit Sub
        End If
        Try
            If Me.chkYillikIzin.Checked AndAlso Me.chkRapor.Checked Then
                ' A definition cannot be both annual leave and a medical report; throwing sends
                ' the message to the Catch below, which reports it through Msg.Hata.
                Throw New ArgumentException("İzin hem yıllık izin hem sağlık raporu olamaz.")
            End If
            If Me.txtAciklama.Text.Trim = "" Then
                Msg.Mesaj("Lütfen İzin Adını Giriniz ...", True)
                txtAciklama.Focus()
                Exit Sub
            End If

            ' Nothing is written unless the user confirms the save prompt.
            If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim cmd As SqlCommand = New SqlCommand
                cmd.Connection = Baglan
                If Id = 0 Then
                    cmd.Parameters.Clear()
                    cmd.CommandText = "INSERT INTO [" & IKName.Replace("]", "]]") & "]..TIK_IZINTAN(IZINTANACIKLAMA, IZINTANYILLIK, IZINTANTURU, IZINTANONAY, IZINTANRAPOR)
VALUES(@pIZINTANACIKLAMA,
@pIZINTANYILLIK,
@pIZINTANTURU,
@pIZINTANONAY,@pRAPOR)
select SCOPE_IDENTITY()"
                    cmd.Parameters.AddWithValue("@pIZINTANACIKLAMA", txtAciklama.Text.Trim)
                    cmd.Parameters.AddWithValue("@pIZINTANYILLIK", chkYillikIzin.Checked)
                    cmd.Parameters.AddWithValue("@pIZINTANTURU", txtTuru.EditValue.ToString)
                    cmd.Parameters.AddWithValue("@pIZINTANONAY", ChkOnay.Checked)
                    cmd.Parameters.Add("@pRAPOR", SqlDbType.Bit).Value = chkRapor.Checked
                    ' SCOPE_IDENTITY returns the identity created by this insert; keeping it in Id
                    ' makes the next save of the same editors an UPDATE instead of a second row.
                    Id = CInt(cmd.ExecuteScalar)
                Else
                    cmd.Parameters.Clear()
                    cmd.CommandText = "UPDATE [" & IKName.Replace("]", "]]") & "]..TIK_IZINTAN
SET IZINTANACIKLAMA=@pIZINTANACIKLAMA,
IZINTANYILLIK=@pIZINTANYILLIK,
IZINTANTURU=@pIZINTANTURU, IZINTANONAY=@pIZINTANONAY, IZINTANRAPOR=@pRAPOR
WHERE IZINTANID=@pIZINTANID"
                    cmd.Parameters.AddWithValue("@pIZINTANACIKLAMA", txtAciklama.Text.Trim)
                    cmd.Parameters.AddWithValue("@pIZINTANYILLIK", chkYillikIzin.Checked)
                    cmd.Parameters.AddWithValue("@pIZINTANTURU", txtTuru.EditValue.ToString)
                    cmd.Parameters.AddWithValue("@pIZINTANONAY", ChkOnay.Checked)
                    cmd.Parameters.AddWithValue("@pIZINTANID", Id)
                    cmd.Parameters.Add("@pRAPOR", SqlDbType.Bit).Value = chkRapor.Checked
                    cmd.ExecuteNonQuery()
                End If
                ' Reloads the grid so it shows the saved values.
                Call Liste()
                Msg.Mesaj(Msg.Saved, False)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            ' Runs after success, a validation error or a database error, so the shared connection
            ' is not left open after a save attempt.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            Dim Aciklama As String = GridView1.GetFocusedRowCellValue("IZINTANACIKLAMA").ToString
            ' The cell value is turned into text such as "True" and converted back to Boolean by
            ' Visual Basic's implicit conversion.
            Dim YillikIzin As Boolean = GridView1.GetFocusedRowCellValue("IZINTANYILLIK").ToString
            Dim ChkOnay As Boolean = GridView1.GetFocusedRowCellValue("IZINTANONAY").ToString
            Dim Turu As String = GridView1.GetFocusedRowCellValue("IZINTANTURU").ToString
            ' Loading the row's key into Id makes the next save update this row and lets the
            ' delete button act on it.
            Dim IzinId As Integer = GridView1.GetFocusedRowCellValue("IZINTANID").ToString
            Me.Id = IzinId
            txtAciklama.Text = Aciklama
            chkYillikIzin.Checked = YillikIzin
            chkRapor.Checked = GridView1.GetFocusedRowCellValue("IZINTANRAPOR")
            Me.ChkOnay.Checked = ChkOnay
            Me.txtTuru.EditValue = Turu
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        If Yetki.Personel(Obredex.Yetki.Personel.PersonelTanimlari_01, True) = False Then
            Exit Sub
        End If
        Try
            ' With Id at 0 no row is loaded, so the button does nothing.
            If Id <> 0 Then
                If Msg.Sor(Msg.AskDelete, True) = DialogResult.OK Then
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Baglan.Open()
                    Dim cmd As SqlCommand = New SqlCommand
                    cmd.Connection = Baglan
                    cmd.Parameters.Clear()
                    cmd.CommandText = "DELETE FROM [" & IKName.Replace("]", "]]") & "]..TIK_IZINTAN WHERE IZINTANID=@pIZINTANID"
                    cmd.Parameters.AddWithValue("@pIZINTANID", Id)
                    cmd.ExecuteNonQuery()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    ' Yeni sets Id back to 0, so a later save inserts a new row instead of
                    ' targeting the deleted one.
                    Call Yeni()
                    Call Liste()
                    Msg.Mesaj(Msg.Deleted, False)
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            ' Only the custom button whose Tag is 0 opens the export dialog for the grid; the
            ' Using block disposes the dialog once it closes.
            If e.Button.Properties.Tag = 0 Then
                Using Frm As New ObredexForms.FrmExport(GridView1, Me.Text)
                    Frm.ShowDialog()
                End Using
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class

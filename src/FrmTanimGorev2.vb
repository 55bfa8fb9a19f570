' Inserts the text box value as a GOREVAD row into TIK_TANGOREV2 in the database named by
' ObredexCommon.Islemler.IKName, and shows that table in a grid. Saving and listing share the one
' Baglan connection. A successful insert reloads the grid through Liste, and double-clicking a row
' copies its GOREVAD back into the text box.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient

Public Class FrmTanimGorev2
    Dim Baglan As New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)


    Sub New()
        InitializeComponent()
        txtGorev.Text = ""
    End Sub
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            ' Any answer other than OK ends the click without saving.
            If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then
            Else
                Exit Sub
            End If

            ' Only an exactly empty string is rejected, so text made only of spaces is still
            ' inserted.
            If txtGorev.Text <> "" Then

                ' Baglan is shared by the whole form and may still be open from another use; opening an
                ' already open SqlConnection throws, so it is closed first.
                If Baglan.State = ConnectionState.Open Then
                    Baglan.Close()
                End If
                Baglan.Open()

                Dim Komut As New SqlCommand
                Komut.Connection = Baglan
                Komut.Parameters.Clear()
                ' The database name is joined into the SQL text, while the entered value goes
                ' through a parameter.
                Komut.CommandText = "INSERT INTO " & ObredexCommon.Islemler.IKName & "..TIK_TANGOREV2 " &
                                    "(GOREVAD) " &
                                    "VALUES(@pGOREVAD)"
                Komut.Parameters.AddWithValue("@pGOREVAD", txtGorev.Text)
                Komut.ExecuteNonQuery()

            Else
                Msg.Mesaj("Lütfen Görev Giriniz..", True)
                Exit Sub
            End If
            Msg.Mesaj(Msg.Saved, False)
            txtGorev.Text = ""
            ' Liste closes and reopens Baglan, and the Finally below then closes it.
            Liste()
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            Baglan.Close()
        End Try
    End Sub

    Sub Liste()
        Try

            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Baglan.Open()

            Dim cmd As New SqlCommand
            cmd.Connection = Baglan
            ' NOLOCK lets the read see rows from transactions that are not yet committed.
            cmd.CommandText = "select * from " & ObredexCommon.Islemler.IKName & "..TIK_TANGOREV2 WITH(NOLOCK)"
            Dim sda As New SqlDataAdapter(cmd)
            Dim ds As New DataTable
            ' A new DataTable replaces the grid source on each call.
            sda.Fill(ds)
            GridControl1.DataSource = ds

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub FrmTanimGorev2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim objSaveRes = New ObredexCommon.Obredex.Editors.SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
            objSaveRes.EventObject(GridView1, Name)
            Dim objGrid = New ObredexCommon.Obredex.Views.Grid(GridView1)
            objGrid.Indicator(50)
            ' The empty Catch ignores load errors, which leaves the grid unfilled and shows no
            ' message.
            Liste()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' Negative handles are group or new-item rows, which have no GOREVAD value to copy.
            If GridView1.FocusedRowHandle >= 0 Then
                txtGorev.Text = GridView1.GetFocusedRowCellValue("GOREVAD").ToString
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class

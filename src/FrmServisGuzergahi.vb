' A Windows form keeps service route records (route name, driver name, vehicle plate and route
' time) in the TIK_SERVISGUZERGAH table of the database named by IKName. The grid lists every row,
' and double-clicking a row copies it into the edit fields. The save button inserts a new row when
' the ID box is empty and otherwise updates the row with that ID. The Bekle flag tracks unsaved
' edits and decides whether the user is asked to confirm before a new entry is started or the form
' is closed. All database work goes through one shared connection, which is closed and reopened at
' the start of each operation.
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Editors

Public Class FrmServisGuzergahi
    Dim DtServisGuzergahi As New DataTable
    ''' <summary>
    ''' True means the edit fields hold unsaved changes. The TextChanged handler also sets it when
    ''' code fills the fields, so code that fills them must reset it to False afterwards.
    ''' </summary>
    Dim Bekle As Boolean = False

    ''' <summary>
    ''' This connection is shared by every method. Closing it before Open avoids an "already open"
    ''' error when an earlier operation, such as one that failed or was cancelled, left it open.
    ''' </summary>
    Dim Baglan As New SqlClient.SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(ApplicationName)
    Dim Lay As New SaveRestore(LayoutPath, KulKod)

    ''' <summary>
    ''' Reloads every row into a new DataTable and binds it to the grid, which replaces any source
    ''' bound earlier. The connection is left open.
    ''' </summary>
    Public Sub Liste()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Cmd As New SqlClient.SqlCommand
            Cmd.Connection = Baglan
            Cmd.CommandText = "select * from " & IKName & "..TIK_SERVISGUZERGAH"
            Dim daG As New SqlClient.SqlDataAdapter(Cmd)
            Dim Dt As New DataTable
            daG.Fill(Dt)
            txtGrdCntrlTanimliGuzegahlar.DataSource = Dt
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clears the edit fields and binds an empty table. Because Liste runs right after, the grid
    ''' ends up showing all rows, not the empty table.
    ''' </summary>
    Public Sub YeniGuzergah()
        Try
            txtGuzergahAdi.Text = ""
            txtSoforAdi.Text = ""
            txtGuzergahSaati.EditValue = ""
            txtAracPlakasi.Text = ""
            txtGuzergahID.Text = ""

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim Cmd As New SqlClient.SqlCommand

            Cmd.Connection = Baglan
            ' The condition 1=0 returns the table's columns with no rows, so Fill gives only the
            ' schema.
            Cmd.CommandText = "select * from " & IKName & "..TIK_SERVISGUZERGAH where 1=0"
            Dim daG As New SqlClient.SqlDataAdapter(Cmd)
            DtServisGuzergahi.Rows.Clear()
            daG.Fill(DtServisGuzergahi)
            txtGrdCntrlTanimliGuzegahlar.DataSource = DtServisGuzergahi
            Liste()
            ' Reset at the end because clearing the fields above raised TextChanged and set the
            ' flag to True.
            Bekle = False
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the edit fields, either as a new row or over the loaded row. A route name is required;
    ''' the other fields may be blank.
    ''' </summary>
    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try

            If txtGuzergahAdi.Text = "" Then
                Msg.Mesaj("Lütfen Bir Güzergah Adı Giriniz ... ", True)
                Exit Sub
            End If

            If Not Msg.Sor("Ekrandaki Bilgiyi Kaydetmek İstediğinize Emin Misiniz ? ", False) = DialogResult.OK Then Exit Sub
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Cmd As New SqlClient.SqlCommand
            Cmd.Connection = Baglan
            ' An empty ID means no row is loaded, so this save inserts.
            If txtGuzergahID.Text.Trim = "" Then
                Cmd.Parameters.Clear()
                Cmd.CommandText = "INSERT INTO " & IKName & "..TIK_SERVISGUZERGAH(GUZERGAHADI, SOFORADI, ARACPLAKASI, GUZERGAHSAATI)
                                                                                                                                                        
VALUES(@pGUZERGAHADI,@pSOFORADI,
@pARACPLAKASI,@pGUZERGAHSAATI)
 SELECT SCOPE_IDENTITY()"

                Cmd.Parameters.AddWithValue("@pGUZERGAHADI", txtGuzergahAdi.Text.Trim)
                Cmd.Parameters.AddWithValue("@pSOFORADI", txtSoforAdi.Text.Trim)
                Cmd.Parameters.AddWithValue("@pARACPLAKASI", txtAracPlakasi.Text.Trim)
                ' The insert stores only hours and minutes, so 07:30 is saved as "07:30", and a blank
                ' time as "".
                Cmd.Parameters.AddWithValue("@pGUZERGAHSAATI", If(IsDate(txtGuzergahSaati.EditValue), CDate(txtGuzergahSaati.EditValue).ToString("HH:mm"), ""))
                ' SCOPE_IDENTITY returns the ID created by this insert. Writing it into the ID box
                ' turns the next save into an update: if the new row gets 15, the next click runs
                ' UPDATE WHERE GUZERGAHID=15.
                txtGuzergahID.Text = Cmd.ExecuteScalar
            Else
                Cmd.Parameters.Clear()
                Cmd.CommandText = "UPDATE " & IKName & "..TIK_SERVISGUZERGAH
SET GUZERGAHADI=@pGUZERGAHADI,
GUZERGAHSAATI=@pGUZERGAHSAATI,
SOFORADI=@pSOFORADI,
ARACPLAKASI=@pARACPLAKASI
WHERE GUZERGAHID=@pGUZERGAHID"

                Cmd.Parameters.AddWithValue("@pGUZERGAHADI", txtGuzergahAdi.Text.Trim)
                Cmd.Parameters.AddWithValue("@pGUZERGAHSAATI", If(IsDate(txtGuzergahSaati.EditValue), CDate(txtGuzergahSaati.EditValue).ToString("HH:mm"), ""))
                Cmd.Parameters.AddWithValue("@pSOFORADI", txtSoforAdi.Text.Trim)
                Cmd.Parameters.AddWithValue("@pARACPLAKASI", txtAracPlakasi.Text.Trim)
                ' The ID is sent as trimmed text, and SQL Server converts it to the column's type.
                Cmd.Parameters.AddWithValue("@pGUZERGAHID", txtGuzergahID.Text.Trim)
                Cmd.ExecuteNonQuery()
            End If

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Liste()

            ' If the clicked item is named BarButtonKaydet, the form is cleared for a new entry.
            ' Otherwise the fields stay loaded and a success message is shown.
            If e.Item.Name = "BarButtonKaydet" Then
                YeniGuzergah()
            Else
                Msg.Mesaj("Kayıt İşlemi Başarıyla Tamamlandı ...", False)

                Bekle = False
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try

            ' The user is asked to confirm only when there are unsaved changes.
            If Bekle Then
                If Not Msg.Sor(Msg.AskNew, True) = DialogResult.OK Then Exit Sub
            End If

            YeniGuzergah()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            ' With no record loaded there is nothing to delete.
            If txtGuzergahID.Text = "" Then Exit Sub
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Cmd As New SqlClient.SqlCommand

            Cmd.Connection = Baglan

            ' The confirmation comes after the connection is opened. If the user declines, the
            ' connection stays open until the next operation closes it.
            If Not Msg.Sor(Msg.AskDelete, False) = DialogResult.OK Then Exit Sub
            Cmd.Parameters.Clear()
            Cmd.CommandText = "delete FROM " & IKName & "..TIK_SERVISGUZERGAH WHERE GUZERGAHID=@pGUZERGAHID"
            Cmd.Parameters.AddWithValue("@pGUZERGAHID", txtGuzergahID.Text.Trim)
            Cmd.ExecuteNonQuery()

            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            ' YeniGuzergah already calls Liste, so the grid is reloaded twice here.
            YeniGuzergah()
            Liste()
            Msg.Mesaj("Kayıt Başaarıyla Silindi ...", True)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    Private Sub FrmServisGuzergahi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            YeniGuzergah()
            Liste()
            ' Runs after the grid has been filled for the first time.
            Lay.EventObject(GridView1, Name)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtGrdCntrlTanimliGuzegahlar_DoubleClick(sender As Object, e As EventArgs) Handles txtGrdCntrlTanimliGuzegahlar.DoubleClick
        Try
            ' A negative handle means no data row is focused, so the fields are left as they are.
            If Not GridView1.FocusedRowHandle < 0 Then
                txtGuzergahID.Text = GridView1.GetFocusedRowCellValue("GUZERGAHID").ToString.Trim
                txtGuzergahAdi.Text = GridView1.GetFocusedRowCellValue("GUZERGAHADI").ToString.Trim
                txtSoforAdi.Text = GridView1.GetFocusedRowCellValue("SOFORADI").ToString.Trim
                txtAracPlakasi.Text = GridView1.GetFocusedRowCellValue("ARACPLAKASI").ToString.Trim
                ' The stored "HH:mm" text becomes the edit value, and IsDate accepts it again on
                ' the next save.
                txtGuzergahSaati.EditValue = GridView1.GetFocusedRowCellValue("GUZERGAHSAATI").ToString.Trim
            End If
            ' Each field assignment above raised TextChanged, so the flag is cleared after
            ' loading.
            Bekle = False
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GroupControl1_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl1.CustomButtonClick
        Try
            ' The form's caption is passed along with the grid view.
            Using FrmExport As New ObredexForms.FrmExport(GridView1, Text)
                FrmExport.ShowDialog()
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' One handler covers all five edit fields, so any change to any of them marks the form as
    ''' having unsaved changes.
    ''' </summary>
    Private Sub txtGuzergahID_TextChanged(sender As Object, e As EventArgs) Handles txtGuzergahID.TextChanged, txtGuzergahSaati.TextChanged, txtGuzergahAdi.TextChanged, txtSoforAdi.TextChanged, txtAracPlakasi.TextChanged
        Try
            Bekle = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FrmServisGuzergahi_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            Try
                ' With unsaved changes, OK lets the form close without saving, and any other
                ' answer cancels the close.
                If Bekle Then
                    If Msg.Sor(Msg.AskCloseSave, True) = DialogResult.OK Then
                        e.Cancel = False
                        Exit Sub
                    End If
                    e.Cancel = True
                Else
                    e.Cancel = False
                End If
            Catch ex As Exception
            End Try

        Catch ex As Exception
        End Try
    End Sub
End Class

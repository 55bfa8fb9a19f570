' A data-entry form that lists every row of the TIK_TANTUTDEGERLEN table in a grid and lets the
' user add or edit its single description column. Liste reloads the grid. Double-clicking a row
' loads it into txtId and txtTutDeger. Saving inserts when txtId is empty and updates by id
' otherwise. The Bekle field tracks unsaved edits: the text box sets it, and saving, Yeni or
' loading a row clears it, and it is checked before clearing the fields or closing.
Imports ObredexCommon
Imports System.Data.SqlClient
Imports PelviVia
Imports ObredexResources
Imports ObredexCommon.Extension
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex


Public Class FrmTanimTutanakDegerlendirme

    ''' <summary>
    ''' Form-level command used only by the save handler, which clears its parameters before each
    ''' use; Liste and the double-click handler build their own commands.
    ''' </summary>
    Dim komut As New SqlCommand
    Dim Bekle As Boolean = False
    ''' <summary>
    ''' One shared connection; every operation closes it if open, then reopens it, because opening
    ''' an already open SqlConnection throws.
    ''' </summary>
    Dim Baglan As SqlConnection = New SqlConnection(Islemler.Command.Connection.ConnectionString)
    Dim Msg As New Editors.Messages(ApplicationName)

    Private Sub FrmTanimTutanakDegerlendirme_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Hands the grid view and form name to SaveRestore, built from the layout path and the
            ' user code.
            Dim Save As New Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            Save.EventObject(GridView1, Me.Name)

            Dim grid As New Views.Grid(GridView1)
            grid.Indicator(50)
            Liste()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Sub Yeni()
        Try
            txtId.Text = ""
            txtTutDeger.Text = ""
            ' Clearing txtTutDeger fires its TextChanged handler, which sets Bekle to True, so it
            ' must be reset after the clear.
            Bekle = False
            txtTutDeger.Focus()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Sub Liste()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim komut As New SqlClient.SqlCommand
            komut.Connection = Baglan

            ' WHERE 1=1 applies no filter, so the grid shows all rows ordered by TANTUTDEGID.
            komut.CommandText = "SELECT * FROM " & IKName & "..TIK_TANTUTDEGERLEN WITH(NOLOCK) WHERE 1=1 order by TANTUTDEGID"

            Dim adp As New SqlDataAdapter(komut)
            Dim tab As New DataTable
            adp.Fill(tab)
            GridControl1.DataSource = tab

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            ' Only a completely empty text blocks the save; whitespace-only text is still saved.
            If txtTutDeger.Text = "" Then
                Msg.Hata("Lütfen Değerlendirme Açıklaması Giriniz...")
                txtTutDeger.Focus()
                Exit Sub
            End If

            ' Any answer other than OK abandons the save.
            If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then

            Else
                Exit Sub

            End If

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            komut.Connection = Baglan

            ' An empty txtId means the record was never saved or loaded, so it is inserted rather
            ' than updated.
            If txtId.Text = "" Then

                komut.Parameters.Clear()
                komut.CommandText = "INSERT INTO " & IKName & "..TIK_TANTUTDEGERLEN" & " (TANTUTDEGACIKLAMA) " _
                                    & "VALUES(@pTANTUTDEGACIKLAMA) select SCOPE_IDENTITY()"

                komut.Parameters.AddWithValue("@pTANTUTDEGACIKLAMA", txtTutDeger.Text)
                ' SCOPE_IDENTITY returns the id generated by this INSERT in the same batch;
                ' storing it in txtId makes the next save take the UPDATE branch on this row.
                txtId.Text = komut.ExecuteScalar()
            Else

                komut.Parameters.Clear()
                komut.CommandText = "UPDATE " & IKName & "..TIK_TANTUTDEGERLEN" & " SET TANTUTDEGACIKLAMA=@pTANTUTDEGACIKLAMA" & vbCrLf & _
                " WHERE TANTUTDEGID=@pTANTUTDEGID"
                komut.Parameters.AddWithValue("@pTANTUTDEGACIKLAMA", txtTutDeger.Text)
                komut.Parameters.AddWithValue("@pTANTUTDEGID", txtId.Text)
                komut.ExecuteNonQuery()
            End If

            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            ' The grid reloads after the connection is closed, because Liste reopens it itself.
            Liste()
            Msg.Mesaj(Msg.Saved, False)

            Bekle = False

        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            Liste()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem3_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            ' A prompt appears only when there are unsaved edits; any answer other than OK keeps
            ' the current input.
            If Bekle = True Then
                If Msg.Sor(Msg.AskNew, True) = DialogResult.OK Then

                Else
                    Exit Sub

                End If

            End If

            Yeni()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem4_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused, so nothing is loaded.
            If GridView1.FocusedRowHandle < 0 Then
            Else
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()

                Dim komut2 As New SqlClient.SqlCommand
                komut2.Connection = Baglan

                komut2.Parameters.Clear()
                komut2.CommandText = "select * from " & IKName & "..TIK_TANTUTDEGERLEN WHERE TANTUTDEGID=@pTANTUTDEGID"
                komut2.Parameters.AddWithValue("@pTANTUTDEGID", GridView1.GetFocusedRowCellValue("TANTUTDEGID").ToString.Trim)

                Dim dr2 As SqlClient.SqlDataReader = komut2.ExecuteReader

                ' If the row no longer exists, the fields keep their previous contents.
                If dr2.Read = True Then
                    txtTutDeger.Text = dr2("TANTUTDEGACIKLAMA").ToString.Trim
                    txtId.Text = GridView1.GetFocusedRowCellValue("TANTUTDEGID").ToString.Trim

                    dr2.Close()

                Else
                    dr2.Close()
                End If


                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                ' Filling txtTutDeger above set Bekle through TextChanged; clearing it here marks
                ' the freshly loaded row as unedited.
                Bekle = False
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtMeslekKod_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTutDeger.TextChanged
        Try
            ' Any change to the description, including a programmatic one, marks the form as
            ' having unsaved edits.
            Bekle = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmTanimTutanakDegerlendirme_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If Bekle = True Then
                ' With unsaved edits, OK lets the form close without saving and any other answer
                ' cancels the close.
                If Msg.Sor(Msg.AskCloseSave, True) = DialogResult.OK Then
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

    Private Sub GroupControl2_CustomButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            ' Only the button tagged 0 opens the export dialog for the grid, titled with the form
            ' caption; other buttons do nothing.
            If e.Button.Properties.Tag = 0 Then
                Using Frm As New ObredexForms.FrmExport(GridView1, Text)
                    Frm.ShowDialog()
                End Using
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class

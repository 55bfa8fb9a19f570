' Edits the TIK_TANMESLEK occupation-code table. All rows load into a grid, and double-clicking a
' row copies its record into the edit boxes; saving then inserts or updates it. An empty txtId
' marks a new record, while a filled one makes Kaydet update the row with that TANMESID. The Bekle
' flag tracks unsaved edits: typing sets it, and loading, clearing or saving resets it. While it
' is set, starting a new record or closing the form asks for confirmation.
Imports ObredexCommon.Islemler
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Views
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid

Public Class FrmTanimMeslekKod
    ''' <summary>
    ''' Shared by every save, so Kaydet clears its parameters before adding new ones; otherwise
    ''' earlier values would linger.
    ''' </summary>
    Dim komut As New SqlClient.SqlCommand
    ''' <summary>
    ''' True once either text box changes after the last load, clear or save.
    ''' </summary>
    Dim Bekle As Boolean = False
    ''' <summary>
    ''' Each database step opens this connection and closes it again rather than keeping it open.
    ''' </summary>
    Dim Baglan As New SqlClient.SqlConnection(Command.Connection.ConnectionString)
    Private Msg As New Messages(ApplicationName)

    Private Sub FrmTanimMeslekKod_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Liste()
            Dim sv As New SaveRestore(LayoutPath, KulKod)
            sv.EventObject(Me.GridView1, Me.Name)
            Dim lstView As New ObredexCommon.Obredex.Views.Grid(GridView1)
            lstView.Indicator(50)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Clearing txtId makes the next save an insert. The text assignments fire TextChanged, which
    ''' sets Bekle, so Bekle is reset only after them.
    ''' </summary>
    Sub Yeni()
        Try
            txtId.Text = ""
            txtMeslekAciklama.Text = ""
            txtMeslekKod.Text = ""
            Bekle = False
            txtMeslekKod.Focus()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Sub Liste()
        Try
            ' Closing first keeps Open from throwing when an earlier step left the connection
            ' open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Baglan
            ' IKName is used as the database name, and ".." picks its default schema. WHERE 1=1
            ' filters nothing, so every row loads, ordered by code.
            cmd.CommandText = "SELECT * FROM " & IKName & "..TIK_TANMESLEK WHERE 1=1 order by TANMESKOD"
            Dim da As New SqlClient.SqlDataAdapter(cmd)
            Dim tbl As New DataTable
            da.Fill(tbl)
            ' Each call binds a fresh DataTable, so the grid reflects the table as it is now.
            GridControl1.DataSource = tbl
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Sub Kaydet()

        Try
            ' Only an OK answer continues; any other answer leaves without saving.
            If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then

            Else
                Exit Sub

            End If
            ' Both fields are required. The code is checked first, and focus moves to whichever
            ' box is empty.
            If txtMeslekKod.Text = "" Then
                Msg.Hata("Lütfen Meslek Kodu Giriniz...")
                txtMeslekKod.Focus()
                Exit Sub
            End If
            If txtMeslekAciklama.Text = "" Then
                Msg.Hata("Lütfen Meslek Açıklaması Giriniz...")
                txtMeslekAciklama.Focus()
                Exit Sub
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            komut.Connection = Baglan
            If txtId.Text = "" Then

                komut.Parameters.Clear()
                ' The batch inserts the row and then selects SCOPE_IDENTITY(), so ExecuteScalar
                ' returns the new id. Storing it in txtId makes later saves of the same record
                ' update it instead of inserting a duplicate.
                komut.CommandText = "INSERT INTO " & IKName & "..TIK_TANMESLEK (TANMESKOD,TANMESACIKLAMA) VALUES(@pTANMESKOD,@pTANMESACIKLAMA) select SCOPE_IDENTITY()"
                komut.Parameters.AddWithValue("@pTANMESKOD", txtMeslekKod.Text)
                komut.Parameters.AddWithValue("@pTANMESACIKLAMA", txtMeslekAciklama.Text)
                txtId.Text = komut.ExecuteScalar()
            Else

                komut.Parameters.Clear()
                ' Overwrites both the code and the description of the row whose TANMESID is in
                ' txtId.
                komut.CommandText = "UPDATE " & IKName & "..TIK_TANMESLEK SET TANMESKOD=@pTANMESKOD,
TANMESACIKLAMA=@pTANMESACIKLAMA WHERE TANMESID=@pTANMESID"
                komut.Parameters.AddWithValue("@pTANMESKOD", txtMeslekKod.Text)
                komut.Parameters.AddWithValue("@pTANMESACIKLAMA", txtMeslekAciklama.Text)
                komut.Parameters.AddWithValue("@pTANMESID", txtId.Text)

                komut.ExecuteNonQuery()
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Mesaj(Msg.Saved, False)
            ' Clears the unsaved flag and reloads the grid so it shows the saved row.
            Bekle = False
            Liste()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            ' Kaydet already reloads the grid after a successful save. This call also refreshes it
            ' when the save was declined or failed validation.
            Kaydet()
            Liste()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            Liste()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            ' Confirmation is asked only when there are unsaved edits.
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

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused, so nothing is loaded.
            If GridView1.FocusedRowHandle < 0 Then

            Else
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim cmd As New SqlClient.SqlCommand
                cmd.Connection = Baglan
                cmd.Parameters.Clear()
                cmd.CommandText = "select * from " & IKName & "..TIK_TANMESLEK" &
                    " WHERE TANMESID=@pTANMESID"
                ' The record is read again from the database by its id, so the boxes show the
                ' stored values rather than the grid's copy.
                cmd.Parameters.AddWithValue("@pTANMESID", GridView1.GetFocusedRowCellValue("TANMESID").ToString.Trim)
                Dim oku As SqlClient.SqlDataReader = cmd.ExecuteReader
                If oku.Read Then
                    txtMeslekKod.Text = oku("TANMESKOD").ToString.Trim
                    txtMeslekAciklama.Text = oku("TANMESACIKLAMA").ToString.Trim
                    txtId.Text = GridView1.GetFocusedRowCellValue("TANMESID").ToString.Trim
                    oku.Close()
                Else
                    oku.Close()
                End If
                Baglan.Close()
            End If
            ' Filling the boxes set Bekle through TextChanged. Resetting it here makes a freshly
            ' loaded record count as unchanged.
            Bekle = False
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Sub New()

        ' Bu çağrı tasarımcı için gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra ilk eklemeniz gereken kod budur.


    End Sub

    ''' <summary>
    ''' A single handler serves both boxes, so any edit to the code or the description marks the
    ''' form as changed.
    ''' </summary>
    Private Sub txtMeslekKod_TextChanged(sender As Object, e As EventArgs) Handles txtMeslekAciklama.TextChanged, txtMeslekKod.TextChanged
        Try
            Bekle = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmTanimMeslekKod_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If Bekle = True Then
                ' OK lets the form close and discards the edits; any other answer cancels the
                ' close.
                If Msg.Sor(Msg.AskCloseSave, True) = DialogResult.OK Then e.Cancel = False Else e.Cancel = True
            Else
                e.Cancel = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            ' The button whose tag is 0 opens the export dialog for the grid's rows, titled with
            ' the form's caption.
            If e.Button.Properties.Tag = 0 Then
                Using FrmExport As New ObredexForms.FrmExport(GridView1, Me.Text)
                    FrmExport.ShowDialog()
                End Using
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class

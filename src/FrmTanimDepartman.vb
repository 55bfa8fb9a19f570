' Maintains department records in the TIK_TANDEPARTMAN table of the database named by
' Islemler.IKName. Liste loads every row into ListDep; DepartmanDoldur builds the parent-code
' combo from it, and AltDepartmanListele attaches sub-departments to their main departments before
' binding GridControl1. Double-clicking a row copies it into the editors and sets SeciliID, and
' the save button then inserts when SeciliID is -1 or updates that ID, then reloads through Liste.
' Bekle marks unsaved edits so that the New button and closing the form ask first.
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Views

Public Class FrmTanimDepartman
    ''' <summary>
    ''' Shared command reused by the save button; its parameters are cleared before each insert or
    ''' update.
    ''' </summary>
    Dim komut As New SqlClient.SqlCommand
    ''' <summary>
    ''' Set by TextChanged on the code and description boxes, and reset after the editors are filled
    ''' or cleared.
    ''' </summary>
    Dim Bekle As Boolean = False
    ''' <summary>
    ''' Rows from the last Liste call, used for the duplicate-code checks, the parent lookup and the
    ''' combo items.
    ''' </summary>
    Dim ListDep As New List(Of Library.ListModeller.Modeller.TANDEPARTMAN)
    Dim Departman As New Library.ListModeller.Modeller.TANDEPARTMAN
    ''' <summary>
    ''' -1 makes the next save an insert; any other value is the TANDEPID that the save updates.
    ''' </summary>
    Dim SeciliID As Integer = -1

    ''' <summary>
    ''' One connection shared by every method; each closes it if it is open before reopening it.
    ''' </summary>
    Dim Baglan As New SqlClient.SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)
    Public Sub New()
        InitializeComponent()
        ' The parent label and combo show only while the toggle is on, that is, for a
        ' sub-department.
        lbdepartman.Visible = ToggleSwitch1.IsOn()
        txtustdepartman.Visible = ToggleSwitch1.IsOn
    End Sub

    Private Sub FormLoad(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            ' Restores both grid views' saved layouts for the current user and this form before
            ' the data is loaded.
            Dim setting As New SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            setting.EventObject(GridView1, Name)
            setting.EventObject(GridView2, Name)
            Dim Indicator As New Grid(GridView1)
            Dim Indicator2 As New Grid(GridView1)
            Indicator.Indicator(50)
            Indicator2.Indicator(50)

            Liste()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Empties the editors and returns SeciliID to -1 so that the next save inserts a new row.
    ''' </summary>
    Public Sub Yeni()
        Try
            txtId.Text = ""
            txtDepAcik.Text = ""
            txtDepKod.Text = ""
            txtustdepartman.Text = ""
            ToggleSwitch1.IsOn = False
            SeciliID = -1
            ' Reset after the boxes are cleared, because clearing them raises TextChanged, which
            ' sets Bekle.
            Bekle = False
            txtDepKod.Focus()
        Catch ex As Exception
            Msg.Hata(ex)

        End Try
    End Sub

    ''' <summary>
    ''' ListDep must be refilled before DepartmanDoldur and AltDepartmanListele run, since both read
    ''' only from it.
    ''' </summary>
    Public Sub Liste()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Baglan
            cmd.CommandText = "SELECT * FROM " & Islemler.IKName & "..TIK_TANDEPARTMAN WITH(NOLOCK)"
            Dim da As New SqlClient.SqlDataAdapter(cmd)
            Dim Dt As New DataTable
            da.Fill(Dt)
            ListDep = HelperList.DataTableToList(Of Library.ListModeller.Modeller.TANDEPARTMAN)(Dt)
            DepartmanDoldur()
            ' Anadepartmanları bul ve ona göre listeyi döndür

            AltDepartmanListele()
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub



    ''' <summary>
    ''' Main departments are rows with TANDEPTUR False; each gets in AltDepartman the rows with
    ''' TANDEPTUR True whose TANDEPBAGLIKOD equals its TANDEPID. For example, a sub row with
    ''' TANDEPBAGLIKOD 5 is listed under main ID 5, and a sub row whose code matches no main ID
    ''' appears under none.
    ''' </summary>
    Sub AltDepartmanListele()
        'Anadepartmanı olanı alt departman grid ine at
        Try
            Dim AnaListele As New List(Of Library.ListModeller.Modeller.TANDEPARTMAN)
            AnaListele = (ListDep.Where(Function(x) x.TANDEPTUR = False).ToList)
            For Each item In AnaListele
                item.AltDepartman = ListDep.Where(Function(x) x.TANDEPTUR = True And x.TANDEPBAGLIKOD = item.TANDEPID).ToList

            Next

            GridControl1.DataSource = AnaListele.ToList

        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub DepartmanDoldur()
        ' A blank item goes first, so SelectedIndex 0 means no parent; the save button relies on
        ' this.
        txtustdepartman.Properties.Items.Clear()

        txtustdepartman.Properties.Items.Add("")
        ListDep.Where(Function(x) x.TANDEPTUR = False).Select(Function(x) x.TANDEPKOD).Distinct.ToList.ForEach(Sub(n) txtustdepartman.Properties.Items.Add(n))


    End Sub
    ''' <summary>
    ''' Checks code, description and parent in that order, asks to confirm, resolves the parent ID,
    ''' then inserts or updates and reloads.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try

            If txtDepKod.Text = "" Then
                Msg.Hata("Lütfen Departman Kodu Giriniz...")
                txtDepKod.Focus()
                Exit Sub
            End If
            If txtDepAcik.Text = "" Then
                Msg.Hata("Lütfen Departman Açıklaması Giriniz...")
                txtDepAcik.Focus()
                Exit Sub
            End If
            ' A sub-department must name a parent; index 0 is the blank item.
            If ToggleSwitch1.IsOn() And txtustdepartman.SelectedIndex = 0 Then
                Msg.Hata("Lütfen Bağlı Departmanı  Seçiniz...")
                txtustdepartman.Focus()
                Exit Sub
            End If
            If Not Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then Exit Sub
            ' Stays 0 when no parent is chosen, and that 0 is stored as TANDEPBAGLIKOD.
            Dim Bagkod As Integer = 0
            If txtustdepartman.SelectedIndex > 0 Then  'bağlı departmanı bul
                ' Compares trimmed, upper-cased codes, so " ab " in the combo matches "AB" in
                ' ListDep.
                Bagkod = ListDep.Where(Function(x) x.TANDEPKOD.Trim.ToUpper = txtustdepartman.Text.Trim.ToUpper).FirstOrDefault.TANDEPID
            End If

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            komut.Connection = Baglan

            If SeciliID = -1 Then 'Yeni kayıt 

                ' Checks only against ListDep, that is, the rows as of the last Liste call.
                If ListDep.Any(Function(x) x.TANDEPKOD.Trim = txtDepKod.Text.Trim) Then
                    Msg.Hata(String.Format("{0} Bu Departman Daha Önce Tanımlanmıştır", txtDepKod.Text))
                    Exit Sub
                End If
                komut.Parameters.Clear()
                komut.CommandText = "INSERT INTO " & Islemler.IKName & "..TIK_TANDEPARTMAN(TANDEPKOD,TANDEPACIK,TANDEPBAGLIKOD,TANDEPTUR)
VALUES(@pTANDEPKOD,@pTANDEPACIK,@pTANDEPBAGLIKOD,@pTANDEPTUR)
select SCOPE_IDENTITY()"
                komut.Parameters.AddWithValue("@pTANDEPKOD", txtDepKod.Text)
                komut.Parameters.AddWithValue("@pTANDEPACIK", txtDepAcik.Text)
                komut.Parameters.AddWithValue("@pTANDEPBAGLIKOD", Bagkod)
                ' The Boolean is sent as its text, "True" or "False".
                komut.Parameters.AddWithValue("@pTANDEPTUR", ToggleSwitch1.IsOn().ToString)
                ' SCOPE_IDENTITY returns the new row's ID; it is kept in txtId so that the delete
                ' button can target the new row.
                txtId.Text = komut.ExecuteScalar()
            Else
                ' The row being edited is excluded, so that it may keep its own code.
                If ListDep.Any(Function(x) x.TANDEPKOD.Trim = txtDepKod.Text.Trim And x.TANDEPID <> SeciliID) Then
                    Msg.Hata(String.Format("{0} Bu Departman Daha Önce Tanımlanmıştır", txtDepKod.Text))
                    Exit Sub
                End If
                ' UPDATE
                komut.Parameters.Clear()
                komut.CommandText = "UPDATE " & Islemler.IKName & "..TIK_TANDEPARTMAN SET 
                    TANDEPKOD=@pTANDEPKOD,
                    TANDEPACIK=@pTANDEPACIK ,
                    TANDEPBAGLIKOD=@pTANDEPBAGLIKOD,
                    TANDEPTUR = @pTANDEPTUR
                    WHERE TANDEPID=@pTANDEPID"
                komut.Parameters.AddWithValue("@pTANDEPKOD", txtDepKod.Text)
                komut.Parameters.AddWithValue("@pTANDEPACIK", txtDepAcik.Text)
                komut.Parameters.AddWithValue("@pTANDEPBAGLIKOD", Bagkod)
                komut.Parameters.AddWithValue("@pTANDEPTUR", ToggleSwitch1.IsOn().ToString)
                komut.Parameters.AddWithValue("@pTANDEPID", SeciliID)

                komut.ExecuteNonQuery()
            End If
            ' Reloads first so that the grid and ListDep include the change before the message is
            ' shown.
            Liste()
            Msg.Mesaj(Msg.Saved, False)
            txtDepAcik.Text = ""
            txtDepKod.Text = ""
            ' Reset last, since clearing the two boxes just above sets Bekle again.
            Bekle = False
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            Liste()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            ' Asks before discarding only when there are unsaved edits.
            If Bekle Then If Not Msg.Sor(Msg.AskNew, True) = DialogResult.OK Then Exit Sub
            Yeni()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rereads the focused row by TANDEPID and fills only the code, description and txtId.
    ''' </summary>
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            If Not GridView1.DataRowCount = 0 Then
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim cmd As New SqlClient.SqlCommand
                cmd.Connection = Baglan
                cmd.Parameters.Clear()
                cmd.CommandText = "select * from " & Islemler.IKName & "..TIK_TANDEPARTMAN WITH(NOLOCK) 
                WHERE TANDEPID=@pTANDEPID"
                cmd.Parameters.AddWithValue("@pTANDEPID", GridView1.GetFocusedRowCellValue("TANDEPID").ToString.Trim)


                Dim rd As SqlClient.SqlDataReader = cmd.ExecuteReader
                If rd.Read Then  'bir şey geldi ise
                    txtDepKod.Text = rd("TANDEPKOD").ToString.Trim
                    txtDepAcik.Text = rd("TANDEPACIK").ToString.Trim
                    txtId.Text = rd("TANDEPID").ToString.Trim
                    rd.Close()
                Else
                    rd.Close()
                End If

                If Baglan.State = ConnectionState.Open Then Baglan.Close()
            End If
            ' Filling the boxes raised TextChanged, so the edit flag is cleared afterwards.
            Bekle = False
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves both text boxes, so any edit to either marks the form as changed.
    ''' </summary>
    Private Sub txtDepKod_TextChanged(sender As Object, e As EventArgs) Handles txtDepKod.TextChanged, txtDepAcik.TextChanged
        Try
            Bekle = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmTanimDepartman_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Closing is cancelled only when there are unsaved edits and the user does not
            ' confirm.
            If Bekle Then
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

    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            ' Only the button tagged 0 is handled; it opens the export dialog for GridView1 titled
            ' with the form caption.
            If e.Button.Properties.Tag = 0 Then
                Using frmExp As New ObredexForms.FrmExport(GridView1, Text)
                    frmExp.ShowDialog()
                End Using
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    Private Sub ToggleSwitch1_EditValueChanged(sender As Object, e As EventArgs) Handles ToggleSwitch1.EditValueChanged
        lbdepartman.Visible = ToggleSwitch1.IsOn()
        txtustdepartman.Visible = ToggleSwitch1.IsOn
        ' Clearing the combo on every switch means that a parent chosen earlier is not kept.
        txtustdepartman.Text = ""
    End Sub

    Private Sub GridView1_DoubleClick(sender As Object, e As EventArgs) Handles GridView1.DoubleClick
        Try
            If GridView1.DataRowCount > 0 Then
                Departman = New Library.ListModeller.Modeller.TANDEPARTMAN
                ' GetFocusedRow returns the bound TANDEPARTMAN object, a main department from
                ' AnaListele.
                Departman = GridView1.GetFocusedRow

                SeciliID = Departman.TANDEPID
                txtDepKod.Text = Departman.TANDEPKOD
                txtDepAcik.Text = Departman.TANDEPACIK
                ' Setting the toggle also shows or hides the parent combo through its
                ' EditValueChanged handler.
                ToggleSwitch1.IsOn = Departman.TANDEPTUR

            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView2_DoubleClick(sender As Object, e As EventArgs) Handles GridView2.DoubleClick
        Try

            ' The sender is the view that was actually clicked, so the row is read from that view
            ' and not from GridView2 itself.
            Dim View = TryCast(sender, GridView)

            Departman = New Library.ListModeller.Modeller.TANDEPARTMAN
            Departman = View.GetRow(View.FocusedRowHandle)
            SeciliID = Departman.TANDEPID
            txtId.Text = Departman.TANDEPID
            txtDepKod.Text = Departman.TANDEPKOD
            txtDepAcik.Text = Departman.TANDEPACIK
            ToggleSwitch1.IsOn = Departman.TANDEPTUR
            ' The parent combo shows the code of the row whose TANDEPID equals this row's
            ' TANDEPBAGLIKOD. It is set after the toggle, whose change clears it.
            txtustdepartman.Text = ListDep.Where(Function(x) x.TANDEPID = Departman.TANDEPBAGLIKOD).FirstOrDefault.TANDEPKOD
            ' Cleared after the editors are filled, since filling them raised TextChanged.
            Bekle = False
            txtDepKod.Focus()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Try
            ' Nothing is deleted unless the user confirms.
            If Not Msg.Sor(Msg.AskDelete, True) = DialogResult.OK Then Exit Sub
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Baglan
            cmd.Parameters.Clear()
            cmd.CommandText = "delete FROM " & Islemler.IKName & "..TIK_TANDEPARTMAN WHERE TANDEPID=@pTANDEPID"

            ' Deletes by txtId: filled by an insert, by GridControl1_DoubleClick and by
            ' GridView2_DoubleClick for a sub-department.
            cmd.Parameters.AddWithValue("@pTANDEPID", txtId.Text.Trim)
            cmd.ExecuteNonQuery()
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            ' The editors are cleared before reloading, so no deleted row stays in the form.
            Yeni()
            Liste()
            Msg.Mesaj(Msg.Deleted, False)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class

' Shows rows of TIK_PERIZIN whose newest TIK_PERIZINAKT entry has status 1, and in dialog mode
' hands the picked row back to the caller. The constructor stores the dialog flag and attaches
' lookup editors to three columns. Load sets the row indicator, fills the grid through List, then
' passes GridView1 and the form name to a SaveRestore object. Double-click or Enter on a data row
' adds one IResult to Result and sets DialogResult to OK, but only in dialog mode; Escape closes
' the form.
Imports ObredexCommon
Imports PelviVia.Library.Repository
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Public Class FrmListIzin
    ''' <summary>
    ''' Set only by the constructor; decides whether picking a row fills Result and ends the dialog.
    ''' </summary>
    Dim FormDialog As Boolean = False
    ''' <summary>
    ''' Each pick appends one entry, so a caller reads it after DialogResult is OK.
    ''' </summary>
    Public Result As New List(Of IResult)
    Class IResult
        Public Property IzinId As Integer = 0
        Public Property IzinBasTar As Date = "01.01.1900"
        Public Property IzinBitTar As Date = "01.01.1900"
        Public Property IzinTur As Integer = 0
        Public Property IzinTurTipi As Integer = 0
    End Class
    Public Sub New(Optional _FormDialog As Boolean = False)

        ' This call is required by the designer.
        InitializeComponent()
        FormDialog = _FormDialog
        ' Add any initialization after the InitializeComponent() call.
        GroupControl1.Visible = False

        ' The lookup editors are built per form instance from the shared connection and the IKName
        ' database name.
        GridColumn1.ColumnEdit = New PersonelGrid(Islemler.Command.Connection, Islemler.IKName)
        GridColumn3.ColumnEdit = New IzinGrid(Islemler.Command.Connection, Islemler.IKName)
        GridColumn12.ColumnEdit = New DepartmanGrid(Islemler.Command.Connection, Islemler.IKName)
    End Sub
    Private Sub FrmListIzin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim view As New Obredex.Views.Grid(GridView1)
            view.Indicator(45)
            Call List()

            Dim Layout As New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            Layout.EventObject(GridView1, Me.Name)
        Catch ex As Exception
        End Try
    End Sub


    Sub List()
        Try
            ' Command is shared, so clearing stops parameters from an earlier query being sent
            ' again.
            Islemler.Command.Parameters.Clear()
            ' The TOP (1) with ORDER BY AKTID DESC takes only each record's newest activity row.
            ' For example, rows with AKTID 5 and status 1 plus AKTID 7 and status 2 exclude the
            ' record. A record with no activity rows is dropped.
            Islemler.Command.CommandText = "SELECT P.*,CASE WHEN P.PERIZINTURTIPI=0 THEN 'Ücretli' ELSE 'Ücretsiz' END AS TURTIPI " & vbNewLine &
                                            "FROM " & Islemler.IKName & "..TIK_PERIZIN P" & vbLf &
                                            "CROSS APPLY (SELECT TOP (1) A.AKTDURUM FROM " & Islemler.IKName & "..TIK_PERIZINAKT A" & vbLf &
                                            "WHERE A.AKTPERIZINID=P.PERIZINID ORDER BY A.AKTID DESC) S" & vbLf &
                                            "WHERE S.AKTDURUM=@pDURUM"

            Islemler.Command.Parameters.AddWithValue("@pDURUM", 1)

            Obredex.Data.DataFill.View(Islemler.Command, GridControl1)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            Using Frm As New ObredexForms.FrmExport(GridView1, Text)
                Frm.ShowDialog()
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused, such as a group row or no focus at
            ' all.
            Dim RowHandle As Integer = GridView1.FocusedRowHandle
            If RowHandle < 0 Then Exit Sub
            Dim Row As DataRow = GridView1.GetDataRow(RowHandle)
            If FormDialog = True Then
                Result.Add(New IResult With {
                    .IzinId = Row("PERIZINID"),
                    .IzinBasTar = Row("PERIZINBASTAR"),
                    .IzinBitTar = Row("PERIZINBITTAR"),
                    .IzinTur = Row("PERIZINTUR"),
                    .IzinTurTipi = Row("PERIZINTURTIPI")
                       })
                DialogResult = DialogResult.OK
            Else

            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            ' Enter reuses the double-click path, so the same focused-row and dialog-mode rules
            ' apply.
            If e.KeyCode = Keys.Enter Then GridControl1_DoubleClick(sender, e)
            If e.KeyCode = Keys.Escape Then Me.Close()
        Catch ex As Exception
        End Try
    End Sub
End Class

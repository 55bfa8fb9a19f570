' Shows the rows of the TIK_TDEMZIMMET table, from the database named by Islemler.IKName, in a
' grid and, when opened as a dialog, returns the picked row. The constructor sets dialog mode and
' the column editors. Loading then fills the grid through the shared Islemler.Command, whose
' CommandText List overwrites. In dialog mode only, a double-click or Enter on a data row appends
' an IResult to Result and sets DialogResult to OK. Escape closes the form in either mode.
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports ObredexCommon

Public Class FrmListZimmet
    ''' <summary>
    ''' Never cleared in this class, so each selection made in dialog mode adds one more entry.
    ''' </summary>
    Public Result As New List(Of IResult)
    ''' <summary>
    ''' When False, double-click and Enter select nothing and the form only browses.
    ''' </summary>
    Dim FormDialog As Boolean = False
    Public Sub New(Optional ByVal _FormDialog As Boolean = False)

        InitializeComponent()
        FormDialog = _FormDialog
        GroupControl1.Visible = False
        ' Columns 1 and 3 get editors bound to the IK database and column 5 one bound to the
        ' company database named by Islemler.SirketName, all on the shared connection.
        GridColumn1.ColumnEdit = New PelviVia.Library.Repository.PersonelGrid(Islemler.Command.Connection, Islemler.IKName)
        GridColumn3.ColumnEdit = New PelviVia.Library.Repository.PersonelGrid(Islemler.Command.Connection, Islemler.IKName)
        GridColumn5.ColumnEdit = New ObredexDemirbasForms.IK.ObredexCommon.Data.PrileZo.Repository.EnvanterGrid(Islemler.Command.Connection, Islemler.SirketName)
    End Sub
    Private Sub FrmListZimmet_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Any error in these steps is swallowed, so later steps are skipped without a message.
            Dim Views As New ObredexCommon.Obredex.Views.Grid(GridView1)
            Views.Indicator(45)
            List()
            Dim Save As New ObredexCommon.Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            Save.EventObject(GridView1, Me.Name)
        Catch ex As Exception
        End Try
    End Sub
    Sub List()
        Try
            ' The DEMZIMID, DEMZIMDEMID, DEMZIMPERID, DEMZIMTAR and DEMZIMACIKLAMA columns read on
            ' double-click must come back from this query.
            Islemler.Command.CommandText = "SELECT * FROM " & Islemler.IKName & "..TIK_TDEMZIMMET WITH(NOLOCK) ORDER BY DEMZIMID"
            ObredexCommon.Obredex.Data.DataFill.View(Islemler.Command, GridControl1)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            Using Form As New ObredexForms.FrmExport(GridView1, Me.Text)
                Form.ShowDialog()
            End Using

        Catch ex As Exception

        End Try
    End Sub
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            If GridView1.FocusedRowHandle >= 0 Then 'Boş Çift tıklamaları eliyoruz
                Dim CurrentItem As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
                If FormDialog Then
                    ' A null field in the row is returned as the property's default value.
                    Result.Add(New IResult With {.ZimId = If(CurrentItem.IsNull("DEMZIMID"), 0, CurrentItem("DEMZIMID")),
                                                .EnvanterId = If(CurrentItem.IsNull("DEMZIMDEMID"), 0, CurrentItem("DEMZIMDEMID")),
                                                .PerId = If(CurrentItem.IsNull("DEMZIMPERID"), 0, CurrentItem("DEMZIMPERID")),
                                                 .ZimTar = If(CurrentItem.IsNull("DEMZIMTAR"), New Date(1900, 1, 1), CurrentItem("DEMZIMTAR")),
                                                 .ZimAcik = If(CurrentItem.IsNull("DEMZIMACIKLAMA"), "", CurrentItem("DEMZIMACIKLAMA"))
                                                 })
                    Me.DialogResult = DialogResult.OK
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            ' Enter reuses the double-click handler, which ignores its arguments, so both act on
            ' the focused row.
            If e.KeyCode = Keys.Enter Then GridControl1_DoubleClick(sender, e)
            If e.KeyCode = Keys.Escape Then Me.Close()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Holds one picked row; the defaults apply to any property left unset when an instance is
    ''' built.
    ''' </summary>
    Class IResult
        Public Property ZimId As Integer = 0
        Public Property EnvanterId As Integer = 0
        Public Property PerId As Integer = 0
        Public Property ZimTar As Date = "01.01.1900"
        Public Property ZimAcik As String = ""
    End Class
End Class

' Shows the personnel training records from TIK_PEREGITIM in a grid and, when opened as a dialog,
' lets the user pick one. The constructor sets the mode and the grid editor, and Load fills the
' grid and restores the saved layout. Double-click or Enter on the focused row copies its columns
' into Result and closes the form with OK. Escape closes the form, and the group button opens an
' export of the grid.
Imports ObredexCommon
Public Class FrmListEgitim
    Public Result As New List(Of IResult)
    ''' <summary>
    ''' Set only by the constructor. When False, double-click and Enter ignore the selected row.
    ''' </summary>
    Private FormDialog As Boolean = False
    Public Class IResult
        Public Property PerId As Integer = 0
        Public Property EgitimId As Integer = 0
        Public Property EgitimNo As String = ""
        Public Property EgitimTur As String = ""
        Public Property EgitimAd As String = ""
    End Class
    Public Sub New(Optional _FormDialog As Boolean = False)
        InitializeComponent()
        FormDialog = _FormDialog
        GroupControl1.Visible = False
        GridColumn1.ColumnEdit = New PelviVia.Library.Repository.PersonelGrid(Islemler.Command.Connection, Islemler.IKName)
    End Sub
    Private Sub FrmListEgitim_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim _Grid As New Obredex.Views.Grid(GridView1)
            _Grid.Indicator()
            List()
            'Ayarlar
            Dim _Layout As New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            _Layout.EventObject(GridView1, Me.Name)
        Catch ex As Exception
        End Try
    End Sub
    Sub List()
        Try
            ' The database name comes from Islemler.IKName, and the rows are ordered by PEREGTID.
            Islemler.Command.CommandText = "SELECT * FROM " & Islemler.IKName & "..TIK_PEREGITIM WITH(NOLOCK) ORDER BY PEREGTID"
            Obredex.Data.DataFill.View(Islemler.Command, GridControl1)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            Using _FrmExport As New ObredexForms.FrmExport(GridView1, Me.Text)
                _FrmExport.ShowDialog()
            End Using
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused, so nothing is picked.
            If GridView1.FocusedRowHandle < 0 Then Exit Sub
            With GridView1
                Dim row As DataRow = .GetDataRow(.FocusedRowHandle)
                If FormDialog Then
                    ' Columns are read by name, so the query must return PEREGTID, PEREGTAD,
                    ' PEREGTNO, PEREGTTUR and PERID.
                    Result.Add(New IResult With {.EgitimId = row.Item("PEREGTID"), .EgitimAd = row.Item("PEREGTAD").ToString(), .EgitimNo = row.Item("PEREGTNO").ToString(), .EgitimTur = row.Item("PEREGTTUR").ToString(), .PerId = row.Item("PERID")})
                    ' Setting DialogResult ends a modal ShowDialog, so the caller can then read
                    ' Result.
                    Me.DialogResult = DialogResult.OK
                Else

                End If
            End With
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter reuses the double-click handler, so it also picks a row only in dialog
                ' mode.
                GridControl1_DoubleClick(sender, e)
            End If
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class

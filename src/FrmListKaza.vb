' Shows the rows of the TIK_ISKAZASI table in a grid. In dialog mode, the user picks a row by
' double-clicking or pressing Enter, which copies its columns into an IResult, appends it to
' Result and closes the form with DialogResult OK. The constructor records the mode and attaches
' lookup editors to two columns. Load then adds row indicators, fills the grid through List and
' restores the user's saved layout. Islemler.Command supplies both the connection and the query
' text.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon
Imports ObredexForms
Imports PelviVia.Library

Public Class FrmListKaza
    ''' <summary>
    ''' Gains one entry per pick, and nothing here clears it, so callers read it after the dialog
    ''' returns.
    ''' </summary>
    Public Result As New List(Of IResult)
    ''' <summary>
    ''' Set once in the constructor; only when True does picking a row fill Result and close the
    ''' form.
    ''' </summary>
    Dim FormDialog As Boolean = False

    Sub New(Optional ByVal _FormDialog As Boolean = False)
        InitializeComponent()
        FormDialog = _FormDialog

        GroupControl1.Visible = False

        ' Both editors are built on the shared connection and the IKName database.
        GridColumn1.ColumnEdit = New Library.Repository.PersonelGrid(Islemler.Command.Connection, Islemler.IKName)
        GridColumn3.ColumnEdit = New Library.Repository.SicilGrid(Islemler.Command.Connection, Islemler.IKName)

    End Sub
    Private Sub FrmListKaza_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim _GridView As New Obredex.Views.Grid(GridView1)
            _GridView.Indicator()
            List()
            Dim _SaveRestore As New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            _SaveRestore.EventObject(GridView1, Me.Name)
        Catch ex As Exception
        End Try
    End Sub

    Sub List()
        Try
            ' The database comes from Islemler.IKName, and rows are ordered by KAZAID.
            Islemler.Command.CommandText = "SELECT * FROM " & Islemler.IKName & "..TIK_ISKAZASI WITH(NOLOCK) ORDER BY KAZAID"
            Call Obredex.Data.DataFill.View(Islemler.Command, GridControl1)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            Using _FrmExport = New FrmExport(GridView1, Me.Text)
                _FrmExport.ShowDialog()
            End Using
        Catch ex As Exception
        End Try
    End Sub


    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row has focus, such as in an empty grid, so nothing
            ' happens.
            If GridView1.FocusedRowHandle >= 0 Then
                Dim R As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)

                If FormDialog Then
                    ' A null column falls back to 0, an empty string or 1 January 1900, while
                    ' KAZAID is taken as is. Any exception is swallowed below, leaving Result
                    ' unchanged and the form open.
                    Result.Add(New IResult() With {
                               .PerId = If(R.IsNull("KAZAPERID"), 0, R("KAZAPERID")),
                               .KazaAdres = If(R.IsNull("KAZAADRES"), "", R("KAZAADRES")),
                               .KazaAniSaat = If(R.IsNull("KAZAYAPANSAAT"), "", R("KAZAYAPANSAAT")),
                               .KazaAniTar = If(R.IsNull("KAZAYAPANTAR"), New Date(1900, 1, 1), R("KAZAYAPANTAR")),
                               .KazaGorev = If(R.IsNull("KAZAYAPANGOREVI"), "", R("KAZAYAPANGOREVI")),
                               .KazaId = R("KAZAID"),
                               .KazaIsyeri = If(R.IsNull("KAZAYAPANISYERI"), 0, R("KAZAYAPANISYERI")),
                               .KazaTar = If(R.IsNull("KAZATAR"), New Date(1900, 1, 1), R("KAZATAR")),
                               .KazaTc = If(R.IsNull("KAZAYAPANTC"), "", R("KAZAYAPANTC")),
                               .KazaAciklama = If(R.IsNull("KAZAACIKLAMA"), "", R("KAZAACIKLAMA")),
                               .KazaYaraYeri = If(R.IsNull("KAZAYARAYERI"), "", R("KAZAYARAYERI"))})
                    ' Setting DialogResult ends a ShowDialog call with OK.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Else

                End If

            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Enter reuses the double-click path, so it selects only in dialog mode, while Escape closes
    ''' in either mode.
    ''' </summary>
    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                GridControl1_DoubleClick(sender, e)
            End If

            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The defaults mirror the fallbacks used when a column is null.
    ''' </summary>
    Public Class IResult
        Public Property PerId As Integer = 0
        Public Property KazaId As Integer = 0
        Public Property KazaTar As Date = "01.01.1900"
        Public Property KazaTc As String = ""
        Public Property KazaIsyeri As Integer = 0
        Public Property KazaGorev As String = ""
        Public Property KazaAniTar As Date = "01.01.1900"
        Public Property KazaAniSaat As String = ""
        Public Property KazaAdres As String = ""
        Public Property KazaAciklama As String = ""
        Public Property KazaYaraYeri As String = ""
    End Class

End Class

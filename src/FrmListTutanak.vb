' Shows every row of the TIK_TUTANAK table in a grid, ordered by TUTID, with lookup editors on the
' people and type columns. When the form is opened as a dialog, double-clicking a row or pressing
' Enter copies that row into an IResult, appends it to Result and ends the dialog with OK. The
' constructor must set FormDialog before the form is shown. Loading and listing both go through
' the shared ObredexCommon.Islemler.Command object, whose CommandText is overwritten on each call.
Imports PelviVia.Library.Repository
Public Class FrmListTutanak

    ''' <summary>
    ''' The caller reads this after ShowDialog returns OK. Each confirmed row adds one item, and the
    ''' list is never cleared here.
    ''' </summary>
    Public Result As New List(Of IResult)
    ''' <summary>
    ''' When this is False, double-click and Enter leave Result unchanged.
    ''' </summary>
    Private FormDialog As Boolean = False

    Public Sub New(Optional _FormDialog As Boolean = False)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        'Tespit edilen değer dialog olarak açıldığını belirler.
        FormDialog = _FormDialog
        'Form filtre Arama işlemi gözükmez.
        GroupControl1.Visible = False

        ' Each column gets its own editor instance, built from the shared connection and IKName.
        Me.GridColumn1.ColumnEdit = New PersonelGrid(ObredexCommon.Islemler.Command.Connection, ObredexCommon.Islemler.IKName)
        Me.GridColumn7.ColumnEdit = New PersonelGrid(ObredexCommon.Islemler.Command.Connection, ObredexCommon.Islemler.IKName)
        Me.GridColumn8.ColumnEdit = New PersonelGrid(ObredexCommon.Islemler.Command.Connection, ObredexCommon.Islemler.IKName)
        Me.GridColumn9.ColumnEdit = New PersonelGrid(ObredexCommon.Islemler.Command.Connection, ObredexCommon.Islemler.IKName)
        Me.GridColumn10.ColumnEdit = New PersonelGrid(ObredexCommon.Islemler.Command.Connection, ObredexCommon.Islemler.IKName)
        Me.GridColumn4.ColumnEdit = New TutanakTipGrid(ObredexCommon.Islemler.Command.Connection, ObredexCommon.Islemler.IKName)

    End Sub

    Public Class IResult
        Public Property PerId As Integer = 0
        Public Property TutId As Integer = 0
        Public Property TutTar As Date = "01.01.1900"
        Public Property TutSaat As String = ""
        Public Property TutTip As Integer = 0
        Public Property TutSahit1 As Integer = 0
        Public Property TutSahit2 As Integer = 0
        Public Property TutSahit3 As Integer = 0
        Public Property TutSahit4 As Integer = 0
        Public Property TutKararTip As String = ""
        Public Property TutAcik1 As String = ""
        Public Property TutAcik2 As String = ""
        Public Property TutAcik3 As String = ""
    End Class

    ''' <summary>
    ''' Any exception in the indicator or layout setup is discarded without a message. List reports
    ''' its own errors.
    ''' </summary>
    Private Sub FrmListTutanak_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim G As New ObredexCommon.Obredex.Views.Grid(Me.GridView1)
            G.Indicator()
            List()

            Dim D As New ObredexCommon.Obredex.Editors.SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
            D.EventObject(Me.GridView1, Me.Name)
        Catch ex As Exception

        End Try
    End Sub

    Public Sub List()
        Try
            ' The table is qualified with the database named by IKName, using its default schema.
            ' NOLOCK lets the read return uncommitted rows instead of waiting on locks.
            ObredexCommon.Islemler.Command.CommandText = "SELECT * FROM " & ObredexCommon.Islemler.IKName & "..TIK_TUTANAK WITH(NOLOCK) ORDER BY TUTID"
            ObredexCommon.Obredex.Data.DataFill.View(ObredexCommon.Islemler.Command, Me.GridControl1)
        Catch ex As Exception
            ' On failure the grid keeps whatever data it showed before.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            ' Using disposes the export form once its dialog closes.
            Using Frm As New ObredexForms.FrmExport(Me.GridView1, Me.Text)
                Frm.ShowDialog()
            End Using
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused, for example on an empty grid or a
            ' group row, so nothing is returned.
            If Me.GridView1.FocusedRowHandle >= 0 Then
                Dim Rw As DataRow = Me.GridView1.GetDataRow(Me.GridView1.FocusedRowHandle)


                If Me.FormDialog = True Then
                    ' A null field in the row is returned as the property's default value.
                    Result.Add(New IResult() With {
                        .PerId = If(Rw.IsNull("TUTPERID"), 0, Rw("TUTPERID")),
                        .TutId = Rw("TUTID"),
                        .TutTar = If(Rw.IsNull("TUTTAR"), New Date(1900, 1, 1), Rw("TUTTAR")),
                        .TutSaat = If(Rw.IsNull("TUTSAAT"), "", Rw("TUTSAAT")),
                        .TutTip = If(Rw.IsNull("TUTTIP"), 0, Rw("TUTTIP")),
                        .TutSahit1 = If(Rw.IsNull("TUTSAHIT1"), 0, Rw("TUTSAHIT1")),
                        .TutSahit2 = If(Rw.IsNull("TUTSAHIT2"), 0, Rw("TUTSAHIT2")),
                        .TutSahit3 = If(Rw.IsNull("TUTSAHIT3"), 0, Rw("TUTSAHIT3")),
                        .TutSahit4 = If(Rw.IsNull("TUTSAHIT4"), 0, Rw("TUTSAHIT4")),
                        .TutKararTip = If(Rw.IsNull("TUTKARARTIP"), "", Rw("TUTKARARTIP")),
                        .TutAcik1 = If(Rw.IsNull("TUTACIKLAMA1"), "", Rw("TUTACIKLAMA1")),
                        .TutAcik2 = If(Rw.IsNull("TUTACIKLAMA2"), "", Rw("TUTACIKLAMA2")),
                        .TutAcik3 = If(Rw.IsNull("TUTACIKLAMA3"), "", Rw("TUTACIKLAMA3"))
                        })
                    ' On a form shown with ShowDialog, setting DialogResult closes it and returns
                    ' OK to the caller.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Else
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' This handles the grid's KeyDown. Enter runs the same path as a double-click on the focused
    ''' row. Escape closes the form, which on a modal form returns Cancel and leaves Result
    ''' unchanged.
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
End Class

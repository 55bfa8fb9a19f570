' Shows and edits the payment records in TIK_ICRAODEME for one person id and one icra id, both
' given to the constructor. Loading fills the grid through Liste, and double-clicking a row copies
' that record into the editors through Eski. The save button inserts when txtOdemeId is empty and
' updates otherwise, then reloads the grid. Every database method shares the single Baglan
' connection, closing it if it is open and then reopening it. txtOdemeId works as the mode flag:
' an empty value means a new record.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports ObredexCommon.Islemler
Imports PelviVia.Library
Imports PelviVia.DataModel
Imports System.Data.SqlClient
Imports DevExpress.XtraCharts
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraEditors.ButtonsPanelControl
Public Class FrmIcraOdemeler
    ''' <summary>
    ''' Set only in the constructor; together with IcraId it filters every query and command on this
    ''' form.
    ''' </summary>
    Dim PerId As Integer = 0
    Dim IcraId As String = ""
    Dim Bekle As Boolean = False
    ''' <summary>
    ''' A single connection is shared by all methods, so each one closes it before opening it again
    ''' rather than assuming its state.
    ''' </summary>
    Private Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Private Msg As New ObredexCommon.Obredex.Editors.Messages(ApplicationName)
    Private Lay As New ObredexCommon.Obredex.Editors.SaveRestore(LayoutPath, KulKod)
    Public Sub New(_PerId As Integer, _IcraId As String)
        InitializeComponent()
        PerId = _PerId
        IcraId = _IcraId
    End Sub

    Private Sub FrmIcraOdemeler_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Call Liste(PerId, IcraId)
            ' A new SaveRestore is built here instead of reusing Lay, and is given GridView1 with
            ' the form name as its key.
            Dim Layout As New ObredexCommon.Obredex.Editors.SaveRestore(LayoutPath, KulKod)
            Layout.EventObject(GridView1, Me.Name)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            Call Yeni()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Empties txtOdemeId so the next save takes the INSERT branch, and resets both dates to the
    ''' current moment.
    ''' </summary>
    Sub Yeni()
        Try
            txtOdemeId.Text = ""
            txtEvrNo.Text = ""
            txtTutar.EditValue = Nothing
            txtAcik.Text = ""

            ' Passing Now through its string form and back with CDate keeps the culture's general
            ' format, which drops fractions of a second.
            txtOdemeTar.EditValue = CDate(Now.ToString)
            txtEvrTar.EditValue = CDate(Now.ToString)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            ' Checks run in order (payment date, document date, amount), and only the first
            ' failing check shows a message and moves focus.
            If txtOdemeTar.EditValue = Nothing Then Msg.Mesaj("Lütfen Ödeme Tarihi Giriniz..", True) : txtOdemeTar.Focus() : Exit Sub
            If txtEvrTar.EditValue = Nothing Then Msg.Mesaj("Lütfen Evrak Tarihi Giriniz...", True) : txtEvrTar.Focus() : Exit Sub
            ' Both the value and the text are checked because a cleared editor may still hold a
            ' value, or the reverse.
            If txtTutar.EditValue Is Nothing OrElse txtTutar.Text = "" Then Msg.Mesaj("Lütfen Tutar Giriniz..", True) : txtTutar.Focus() : Exit Sub
            ' Zero passes; only negative amounts are rejected, and focus is not moved.
            If CDec(txtTutar.EditValue) < 0 Then Msg.Mesaj("Geçersiz Tutar Girişi...", True) : Exit Sub
            ' Anything other than OK from the confirmation stops the save.
            If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then Else Exit Sub
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Cmd As New SqlCommand
            Cmd.Connection = Baglan
            If txtOdemeId.Text = "" Then
                Cmd.Parameters.Clear()
                ' The trailing SCOPE_IDENTITY select returns the new ODEID, so ExecuteScalar
                ' yields the generated key. IKName is added as the database prefix with the
                ' default schema.
                Cmd.CommandText = "INSERT INTO  " & IKName & "..TIK_ICRAODEME(ODEPERID,ODEICRAID,ODETAR,ODEEVRTAR," & vbCrLf &
                "ODEEVRNO,ODETUTAR,ODEACIK) " & vbCrLf &
                "VALUES(@pODEPERID,@pODEICRAID,@pODETAR,@pODEEVRTAR," & vbCrLf &
                "@pODEEVRNO, @pODETUTAR,@pODEACIK) select SCOPE_IDENTITY()"

                Cmd.Parameters.AddWithValue("@pODEPERID", PerId)
                Cmd.Parameters.AddWithValue("@pODEICRAID", IcraId)
                ' Dates are sent as eight-digit strings, year then month then day, so no time part
                ' is stored.
                Cmd.Parameters.AddWithValue("@pODETAR", CDate(txtOdemeTar.EditValue).ToString("yyyyMMdd"))
                Cmd.Parameters.AddWithValue("@pODEEVRTAR", CDate(txtEvrTar.EditValue).ToString("yyyyMMdd"))
                Cmd.Parameters.AddWithValue("@pODEEVRNO", txtEvrNo.Text)
                ' The amount is parsed with CDec in the current culture, then its text has commas
                ' changed to dots, so "1234,5" under a comma-decimal culture is sent as "1234.5".
                Cmd.Parameters.AddWithValue("@pODETUTAR", Replace(CDec(txtTutar.Text).ToString, ",", ".").ToString)
                Cmd.Parameters.AddWithValue("@pODEACIK", txtAcik.Text)
                ' Writing the new key back into txtOdemeId means a second save of the same entry
                ' takes the UPDATE branch.
                txtOdemeId.Text = Cmd.ExecuteScalar
            Else
                Cmd.Parameters.Clear()
                ' ODEICRAID is not changed. The WHERE clause also matches ODEPERID, so a key from
                ' another person updates no rows.
                Cmd.CommandText = "UPDATE  " & IKName & "..TIK_ICRAODEME SET" & vbCrLf &
                "ODETAR=@pODETAR," & vbCrLf &
                "ODEEVRTAR=@pODEEVRTAR," & vbCrLf &
                "ODEEVRNO=@pODEEVRNO," & vbCrLf &
                "ODETUTAR=@pODETUTAR," & vbCrLf &
                "ODEACIK=@pODEACIK " & vbCrLf &
                "WHERE ODEID=@pODEID AND  ODEPERID= @pODEPERID"
                Cmd.Parameters.AddWithValue("@pODETAR", CDate(txtOdemeTar.EditValue).ToString("yyyyMMdd"))
                Cmd.Parameters.AddWithValue("@pODEEVRTAR", CDate(txtEvrTar.EditValue).ToString("yyyyMMdd"))
                Cmd.Parameters.AddWithValue("@pODEEVRNO", txtEvrNo.Text)
                Cmd.Parameters.AddWithValue("@pODETUTAR", Replace(CDec(txtTutar.Text).ToString, ",", ".").ToString)
                Cmd.Parameters.AddWithValue("@pODEACIK", txtAcik.Text)
                Cmd.Parameters.AddWithValue("@pODEID", txtOdemeId.Text)
                Cmd.Parameters.AddWithValue("@pODEPERID", PerId)
                Cmd.ExecuteNonQuery()
            End If
            Msg.Mesaj(Msg.Saved, False)

            ' Liste opens and closes the connection itself.
            Call Liste(PerId, IcraId)
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The parameters hide the fields of the same names. The grid's DataSource is replaced by a new
    ''' table on each call.
    ''' </summary>
    Sub Liste(perId As Integer, icraId As String)
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Cmd As New SqlCommand
            Cmd.Connection = Baglan
            Cmd.Parameters.Clear()
            Cmd.CommandText = "select * from  " & IKName & "..TIK_ICRAODEME WHERE ODEPERID=@pODEPERID AND ODEICRAID=@pODEICRAID"
            Cmd.Parameters.AddWithValue("@pODEPERID", perId)
            Cmd.Parameters.AddWithValue("@pODEICRAID", icraId)
            Dim da As New SqlDataAdapter(Cmd)
            Dim dt As New DataTable
            da.Fill(dt)
            GridControl1.DataSource = dt
            ' If an exception occurs first, the connection stays open until the next method's
            ' close-then-open step.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' Negative handles, such as group rows, are skipped, so only data rows load a record.
            If GridView1.FocusedRowHandle >= 0 Then

                Eski(CInt(GridView1.GetFocusedRowCellValue("ODEID").ToString))
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            ' The delete confirmation is asked before the check that a record is loaded.
            If Msg.Sor(Msg.AskDelete, False) = DialogResult.OK Then Else Exit Sub
            If txtOdemeId.Text = "" Then Msg.Mesaj("Lütfen Listeden Kayıt Seçiniz..", True) : Exit Sub
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Cmd As New SqlCommand
            Cmd.Connection = Baglan
            Cmd.Parameters.Clear()
            ' All three keys must match, so only a record belonging to this form's person and icra
            ' can be deleted.
            Cmd.CommandText = "DELETE FROM " & IKName & "..TIK_ICRAODEME WHERE ODEID=@pODEID AND ODEPERID=@pODEPERID AND ODEICRAID=@pODEICRAID"
            Cmd.Parameters.AddWithValue("@pODEID", txtOdemeId.Text)
            Cmd.Parameters.AddWithValue("@pODEPERID", PerId)
            Cmd.Parameters.AddWithValue("@pODEICRAID", IcraId)
            Cmd.ExecuteNonQuery()
            Msg.Mesaj(Msg.Deleted, False)
            Call Liste(PerId, IcraId)
            ' Clearing the editors afterwards stops the deleted id from being saved again as an
            ' update.
            Call Yeni()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Sub Eski(OdeId As Integer)
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Cmd As New SqlCommand
            Cmd.Connection = Baglan
            Cmd.Parameters.Clear()
            ' NOLOCK allows rows from transactions that are not yet committed to be read.
            Cmd.CommandText = "select * from " & IKName & "..TIK_ICRAODEME WITH(NOLOCK) WHERE ODEID=@pODEID AND ODEPERID=@pODEPERID AND ODEICRAID=@pODEICRAID"
            Cmd.Parameters.AddWithValue("@pODEID", OdeId)
            Cmd.Parameters.AddWithValue("@pODEPERID", PerId)
            Cmd.Parameters.AddWithValue("@pODEICRAID", IcraId)
            Dim Reader As SqlDataReader = Cmd.ExecuteReader()
            ' If no row matches, the editors keep their previous contents.
            If Reader.Read Then
                txtOdemeId.Text = OdeId
                ' Values pass through their string form before CDate and CDec, so parsing follows
                ' the current culture.
                txtOdemeTar.EditValue = CDate(Reader("ODETAR").ToString)
                txtEvrTar.EditValue = CDate(Reader("ODEEVRTAR").ToString)
                txtEvrNo.Text = Reader("ODEEVRNO").ToString
                txtTutar.EditValue = CDec(Reader("ODETUTAR").ToString)
                txtAcik.Text = Reader("ODEACIK").ToString
                Reader.Close()
            Else
                Reader.Close()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            ' Runs on success and on failure, so this method never leaves the connection open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            ' Only the custom button tagged 0 is handled; it opens the export dialog for GridView1
            ' with the form caption, and Using disposes it after it closes.
            If e.Button.Properties.Tag = 0 Then
                Using NewFrm As New ObredexForms.FrmExport(GridView1, Me.Text)
                    NewFrm.ShowDialog()
                End Using
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


End Class

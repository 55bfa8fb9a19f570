' Lists, adds, edits and deletes wage history rows for one employee in a grid bound to a DataTable
' supplied by the caller. Liste reloads the rows newest first and reads the personnel record's
' current net and other wage into the public Ucret and DigerUcret fields. Kaydet runs one insert,
' update or delete in a transaction, then copies the latest history row onto the personnel record.
' UcretSatiri holds the row being edited: a grid double-click sets it and Yeni clears it so the
' next save inserts.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports ObredexCommon
Imports PelviVia.Library

Public Class FrmTanimUcret
    ''' <summary>
    ''' One connection is shared by all operations; each opens it and closes it again, and the event
    ''' handlers also close it in Finally blocks after errors.
    ''' </summary>
    Dim Baglan As SqlConnection = New SqlConnection(Islemler.Command.Connection.ConnectionString)
    Dim Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)
    Dim Yetki As New Obredex.Yetki.Controls(Islemler.KulInfo.KULYETKIKOD, Islemler.Command)
    ''' <summary>
    ''' The caller's table is filled in place, so the caller sees the reloaded rows; its first
    ''' column is treated as the record key.
    ''' </summary>
    ReadOnly Dt As DataTable
    ReadOnly PerId As Integer
    ''' <summary>
    ''' Nothing means the next save inserts; a row means the save updates that row's key.
    ''' </summary>
    Dim UcretSatiri As DataRow
    ''' <summary>
    ''' Liste sets these from the personnel record, and zeroes them when viewing is not permitted.
    ''' </summary>
    Public Ucret As Decimal = 0, DigerUcret As Decimal = 0

    Sub New(_dt As DataTable, _PerId As Integer)
        InitializeComponent()
        Dt = _dt
        PerId = _PerId
        GridControl1.DataSource = Dt
        For Each Clm As GridColumn In GridView1.Columns
            ' Only the delete button column stays editable; all other columns are read-only.
            If Clm.ColumnEdit IsNot secSil Then Clm.OptionsColumn.AllowEdit = False
        Next
    End Sub
    Private Function KayitAlani() As String
        ' Brackets the key column name and doubles any ']' inside it, so a name A]B becomes
        ' [A]]B].
        Return "[" & Dt.Columns(0).ColumnName.Replace("]", "]]") & "]"
    End Function
    Private Sub Yeni() 'yeni kayıt için form hazırlanır
        UcretSatiri = Nothing
        txtHandle.Text = "" : txtTarih.EditValue = Now : txtMaasTuru.SelectedItem = "Aylık" : txtUcret.EditValue = Nothing : txtDigerUcret.EditValue = Nothing
    End Sub
    Private Sub Liste()
        If Not PersonelUcretGuvenligi.Yetkili(PersonelUcretGuvenligi.Erisim.Goruntule, True) Then
            Dt.Clear() : Ucret = 0 : DigerUcret = 0
            Exit Sub
        End If
        ' Opening an already open SqlConnection throws, so it is closed first.
        If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Baglan.Open()
        ' Sorting by date, then key, both descending, matches the CROSS APPLY in Kaydet, so the
        ' top grid row is the one copied to the personnel record.
        Dim Sql As New SqlCommand With {.Connection = Baglan, .CommandText = "SELECT * FROM " & Islemler.IKName & "..TIK_PERUCRET WITH(NOLOCK) WHERE UCRPERID=@pPERID ORDER BY UCRTARIH DESC," & KayitAlani() & " DESC"}
        Sql.Parameters.AddWithValue("@pPERID", PerId)
        Dim Da As New SqlDataAdapter(Sql)
        ' Fill appends rows, so the old rows are cleared first to avoid duplicates.
        Dt.Rows.Clear() : Da.Fill(Dt)
        ' Reuses the same command and adapter; the @pPERID parameter is still bound.
        Sql.CommandText = "SELECT PERNETMAAS,PERDIGERMAAS FROM " & Islemler.IKName & "..TIK_PERSONEL WHERE PERID=@pPERID" : Dim DtUcret As New DataTable : Da.Fill(DtUcret)
        ' With no personnel row, Ucret and DigerUcret keep their previous values.
        If DtUcret.Rows.Count > 0 Then
            Ucret = If(IsDBNull(DtUcret(0)(0)), 0, CDec(DtUcret(0)(0)))
            DigerUcret = If(IsDBNull(DtUcret(0)(1)), 0, CDec(DtUcret(0)(1)))
        End If

        If Baglan.State = ConnectionState.Open Then Baglan.Close()
    End Sub
    Private Sub Kaydet(Sil As Boolean, Rw As DataRow)
        If Not PersonelUcretGuvenligi.Yetkili(PersonelUcretGuvenligi.Erisim.Duzenleyebilir, True) Then Exit Sub
        'kaydet
        If PerId <= 0 Then Msg.Mesaj("Lütfen Önce Personel Kaydını Kaydediniz ...", True) : Exit Sub
        ' The same Ekle permission gates saving and deleting alike.
        If Not Yetki.Personel(Obredex.Yetki.Personel.Ekle, True) Then Exit Sub

        If Msg.Sor(If(Sil, Msg.AskDelete, Msg.AskSave), False) <> DialogResult.OK Then Exit Sub
        If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Baglan.Open()
        Dim Sql As New SqlCommand With {.Connection = Baglan}
        ' The history change and the personnel update commit or roll back together.
        Using Tran As SqlTransaction = Baglan.BeginTransaction()
            Sql.Transaction = Tran
            Try
                Sql.Parameters.Clear()
                If Sil Then 'sil
                    ' The UCRPERID condition keeps a key from another employee from matching.
                    Sql.CommandText = "DELETE FROM " & Islemler.IKName & "..TIK_PERUCRET WHERE " & KayitAlani() & "=@pID AND UCRPERID=@pPERID"
                ElseIf Rw Is Nothing Then 'insert
                    Sql.CommandText = "INSERT INTO " & Islemler.IKName & "..TIK_PERUCRET" & vbLf &
                                          "(UCRPERID,UCRTUR,UCRNET,UCRDIGER,UCRTARIH) VALUES(@pPERID,@pUCRTUR,@pUCRNET,@pUCRDIGER,@pUCRTARIH)"
                Else 'update
                    Sql.CommandText = "UPDATE " & Islemler.IKName & "..TIK_PERUCRET SET" & vbLf &
                                          "UCRTUR=@pUCRTUR,UCRNET=@pUCRNET,UCRDIGER=@pUCRDIGER,UCRTARIH=@pUCRTARIH" & vbLf &
                                          "WHERE " & KayitAlani() & "=@pID AND UCRPERID=@pPERID"
                End If
                Sql.Parameters.AddWithValue("@pPERID", PerId)
                ' Only update and delete need the key; insert leaves it out.
                If Rw IsNot Nothing Then Sql.Parameters.AddWithValue("@pID", Rw(0))
                If Not Sil Then
                    Sql.Parameters.AddWithValue("@pUCRTUR", txtMaasTuru.Text)
                    Sql.Parameters.AddWithValue("@pUCRNET", txtUcret.Rakam)
                    Sql.Parameters.AddWithValue("@pUCRDIGER", txtDigerUcret.Rakam)
                    Sql.Parameters.AddWithValue("@pUCRTARIH", txtTarih.Tarih)
                End If
                ' Zero affected rows, e.g. a row already deleted elsewhere, throws and rolls back
                ' the transaction.
                If Sql.ExecuteNonQuery() = 0 Then Throw New InvalidOperationException("Ücret Kaydı Bulunamadı ...")
                'En son Ücret Personele Yazılsın
                Sql.Parameters.Clear()
                ' Takes the newest row by date, with a higher key winning a tie on the same date.
                ' If a delete leaves no rows, CROSS APPLY returns nothing and the personnel wages
                ' stay unchanged.
                Sql.CommandText = "UPDATE PER SET PERNETMAAS=UCR.UCRNET,PERDIGERMAAS=UCR.UCRDIGER" & vbLf &
                                  "FROM " & Islemler.IKName & "..TIK_PERSONEL PER" & vbLf &
                                  "CROSS APPLY (SELECT TOP 1 UCRNET,UCRDIGER FROM " & Islemler.IKName & "..TIK_PERUCRET" & vbLf &
                                  "WHERE UCRPERID=PER.PERID ORDER BY UCRTARIH DESC," & KayitAlani() & " DESC) UCR" &
                                  " WHERE PER.PERID=@pPERID"
                Sql.Parameters.AddWithValue("@pPERID", PerId)
                Sql.ExecuteNonQuery()
                Tran.Commit()
            Catch
                ' Rethrowing lets the calling handler report the error; Liste, Yeni and the
                ' success message are skipped.
                Tran.Rollback() : Throw
            End Try
        End Using
        ' Reload after commit so the grid and the Ucret fields show the new state, then clear the
        ' inputs.
        Liste()
        Yeni() 'en son ekrandakiler silinsin       
        Msg.Mesaj(If(Sil, Msg.Deleted, Msg.Saved), False)
    End Sub
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            If txtTarih.EditValue Is Nothing OrElse txtTarih.Text.Trim = "" Then Msg.Mesaj("Lütfen Tarih Giriniz ...", True) : txtTarih.Focus() : Exit Sub
            If txtMaasTuru.SelectedIndex < 0 Then Msg.Mesaj("Lütfen Maaş Türü Seçiniz ...", True) : txtMaasTuru.Focus() : Exit Sub
            ' An empty amount becomes 0 so the CDec check below never gets Nothing.
            If txtUcret.Text.Trim = "" Then txtUcret.EditValue = 0D
            If txtDigerUcret.Text.Trim = "" Then txtDigerUcret.EditValue = 0D
            If CDec(txtUcret.EditValue) < 0 OrElse CDec(txtDigerUcret.EditValue) < 0 Then Msg.Mesaj("Ücret Eksi Olamaz ...", True) : Exit Sub
            ' UcretSatiri decides between insert and update.
            Kaydet(False, UcretSatiri)
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub
    Private Sub FrmUcretTanim_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Without view permission the form closes before loading anything.
        If Not PersonelUcretGuvenligi.Yetkili(PersonelUcretGuvenligi.Erisim.Goruntule, True) Then Dt.Clear() : Close() : Exit Sub
        Try
            Liste() : Yeni()
            ' Restores and saves the grid layout per user under this form's name.
            Dim rss As New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            rss.EventObject(GridView1, Name)
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            UcretSatiri = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            If UcretSatiri Is Nothing Then Exit Sub
            ' UcretSatiri stays set until a save succeeds, so later saves update this row.
            txtTarih.EditValue = UcretSatiri("UCRTARIH") : txtMaasTuru.Text = UcretSatiri("UCRTUR").ToString() : txtUcret.EditValue = UcretSatiri("UCRNET") : txtDigerUcret.EditValue = UcretSatiri("UCRDIGER") : txtHandle.Text = UcretSatiri(0).ToString
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub secSil_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles secSil.ButtonClick
        Try
            Dim Row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            If Row Is Nothing Then Exit Sub
            ' Deletes the focused row, not UcretSatiri; Yeni clears UcretSatiri after success.
            Kaydet(True, Row)
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub

End Class

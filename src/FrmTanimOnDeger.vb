' Edits the single row of default values kept in the TIK_TANONDEGER table and pushes saved values
' into ITanim. On load it fills four lookup editors through Repository, then copies the first row
' returned into the controls. Saving inserts a row when txtId is empty and keeps the new identity,
' so later saves update instead. Edits to any of the fifteen watched controls set Bekle, which
' load and save clear, and closing asks for confirmation while it is set. One connection field is
' shared: each handler closes it if open and reopens it, and FormClosed closes it.
Imports System.Data.SqlClient
Imports PelviVia.Library

Public Class FrmTanimOnDeger
    ''' <summary>
    ''' Unsaved-changes flag, set by the shared TextChanged handler and read in FormClosing.
    ''' </summary>
    Private Bekle As Boolean = False
    ''' <summary>
    ''' Built once per form from the shared connection string and reused by load, save and
    ''' FormClosed.
    ''' </summary>
    Private Baglan As New SqlClient.SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
    Private Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)
    ''' <summary>
    ''' Resets every editor to empty and picks gender from ITanim.Cinsiyet: False selects index 0,
    ''' True selects index 1. Exceptions are swallowed. Bekle is not reset here, so clearing fields
    ''' that held text leaves the form marked as changed.
    ''' </summary>
    Public Sub YeniTanimOnDeger()
        Try
            Dim _Kullan As Boolean = False
            txtBankAd.Text = ""
            txtBankSube.Text = ""
            txtBankSubeKod.Text = ""
            _Kullan = ITanim.Cinsiyet
            If _Kullan = False Then
                txtCinsiyet.SelectedIndex = 0
            Else
                txtCinsiyet.SelectedIndex = 1
            End If
            txtDepartman.Text = ""
            txtFirma.Text = ""
            txtGorev.Text = ""
            ' An empty Id makes the next save take the INSERT branch.
            txtId.Text = ""
            txtIstihdam.Text = ""
            txtIsYeri.Text = ""
            txtOzkod1.Text = ""
            txtOzkod2.Text = ""
            txtOzkod3.Text = ""
            txtOzkod4.Text = ""
            txtOzkod5.Text = ""
            txtSigortaTuru.Text = ""
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmTanimOnDeger_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Okuyucu As SqlDataReader = Nothing
        Try
            Dim Repo As New Repository
            Repo.LookFirma(Baglan, ObredexCommon.Islemler.IKName, txtFirma, 1)
            ' Runs after LookFirma and receives whatever EditValue txtFirma holds at that moment.
            Repo.LookSicil(Baglan, ObredexCommon.Islemler.IKName, txtIsYeri, txtFirma.EditValue, 2)
            Repo.LookDepartman(Baglan, ObredexCommon.Islemler.IKName, txtDepartman)
            Repo.LookMeslek(Baglan, ObredexCommon.Islemler.IKName, txtGorev)
            Dim Cinsiyet As Boolean = False
            ' Closing first keeps Open from throwing when a previous handler left the connection
            ' open.
            If (Baglan.State = ConnectionState.Open) Then Baglan.Close()
            Baglan.Open()
            Dim Komut As New SqlCommand()
            Komut.Connection = Baglan
            ' No WHERE or ORDER BY is used, so only the first row the server returns is read.
            Komut.CommandText = "select * from " & ObredexCommon.Islemler.IKName & "..TIK_TANONDEGER WITH(NOLOCK)"
            Okuyucu = Komut.ExecuteReader()
            If Okuyucu.Read Then
                txtId.Text = Okuyucu("ONDEGERID").ToString
                ' The text is converted to Boolean by VB rules; an empty value throws and ends the
                ' load in the catch block.
                Cinsiyet = Okuyucu("ONDEGERCINSIYET").ToString
                If Cinsiyet = False Then
                    txtCinsiyet.SelectedIndex = 0
                Else
                    txtCinsiyet.SelectedIndex = 1
                End If
                ' CInt on the column text throws for an empty value, which stops filling the
                ' remaining controls.
                txtFirma.EditValue = CInt(Okuyucu("ONDEGERFIRMA").ToString)
                txtIsYeri.EditValue = CInt(Okuyucu("ONDEGERISYERI").ToString)
                txtGorev.EditValue = CInt(Okuyucu("ONDEGERGOREV").ToString)
                txtDepartman.EditValue = CInt(Okuyucu("ONDEGERDEPARTMAN").ToString)
                txtSigortaTuru.SelectedItem = Okuyucu("ONDEGERSIGORTATUR").ToString
                txtIstihdam.SelectedItem = Okuyucu("ONDEGERISTIHDAM").ToString
                txtBankAd.Text = Okuyucu("ONDEGERBANKAD").ToString
                txtBankSube.Text = Okuyucu("ONDEGERBANKSUBE").ToString
                txtBankSubeKod.Text = Okuyucu("ONDEGERBANKSUBEKOD").ToString
                txtOzkod1.Text = Okuyucu("ONDEGEROZKOD1").ToString
                txtOzkod2.Text = Okuyucu("ONDEGEROZKOD2").ToString
                txtOzkod3.Text = Okuyucu("ONDEGEROZKOD3").ToString
                txtOzkod4.Text = Okuyucu("ONDEGEROZKOD4").ToString
                txtOzkod5.Text = Okuyucu("ONDEGEROZKOD5").ToString
                Okuyucu.Close()
            Else
                Okuyucu.Close()
            End If
            ' Filling the controls raised TextChanged, so the flag is cleared to let an untouched
            ' form close without a prompt. An exception skips this line and leaves the flag set.
            Bekle = False
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            ' Closing an already closed reader is allowed, so this runs on every path. The
            ' connection itself stays open.
            If Okuyucu IsNot Nothing Then Okuyucu.Close()
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            ' Only an OK answer continues; any other answer leaves without touching the database.
            If Msg.Sor(Msg.AskSave, False) = System.Windows.Forms.DialogResult.OK Then
            Else
                Exit Sub
            End If
            If (Baglan.State = ConnectionState.Open) Then Baglan.Close()
            Baglan.Open()
            Dim Komut As New SqlCommand()
            Komut.Connection = Baglan
            If txtId.Text = "" Then
                Komut.Parameters.Clear()
                ' Unlike the load query, the table name has no database prefix, so it resolves in
                ' the connection's current database. The trailing SELECT SCOPE_IDENTITY() returns
                ' the new row's identity to ExecuteScalar.
                Komut.CommandText = "INSERT INTO TIK_TANONDEGER
           (ONDEGERCINSIYET,ONDEGERFIRMA,ONDEGERISYERI,ONDEGERGOREV
,ONDEGERDEPARTMAN,ONDEGERSIGORTATUR,ONDEGERISTIHDAM,ONDEGERBANKAD
,ONDEGERBANKSUBE,ONDEGERBANKSUBEKOD,ONDEGEROZKOD1,ONDEGEROZKOD2,
ONDEGEROZKOD3,ONDEGEROZKOD4,ONDEGEROZKOD5)
     VALUES (@pONDEGERCINSIYET,@pONDEGERFIRMA,@pONDEGERISYERI,@pONDEGERGOREV,
@pONDEGERDEPARTMAN,@pONDEGERSIGORTATUR,@pONDEGERISTIHDAM,@pONDEGERBANKAD,
@pONDEGERBANKSUBE,@pONDEGERBANKSUBEKOD,@pONDEGEROZKOD1,@pONDEGEROZKOD2,
@pONDEGEROZKOD3,@pONDEGEROZKOD4,@pONDEGEROZKOD5) SELECT SCOPE_IDENTITY()"
                ' Gender is stored as the selected index, 0 or 1.
                Komut.Parameters.AddWithValue("@pONDEGERCINSIYET", txtCinsiyet.SelectedIndex)
                Komut.Parameters.AddWithValue("@pONDEGERFIRMA", txtFirma.EditValue)
                Komut.Parameters.AddWithValue("@pONDEGERISYERI", txtIsYeri.EditValue)
                Komut.Parameters.AddWithValue("@pONDEGERGOREV", txtGorev.EditValue)
                Komut.Parameters.AddWithValue("@pONDEGERDEPARTMAN", txtDepartman.EditValue)
                Komut.Parameters.AddWithValue("@pONDEGERSIGORTATUR", txtSigortaTuru.SelectedItem)
                Komut.Parameters.AddWithValue("@pONDEGERISTIHDAM", txtIstihdam.SelectedItem)
                Komut.Parameters.AddWithValue("@pONDEGERBANKAD", txtBankAd.Text)
                Komut.Parameters.AddWithValue("@pONDEGERBANKSUBE", txtBankSube.Text)
                Komut.Parameters.AddWithValue("@pONDEGERBANKSUBEKOD", txtBankSubeKod.Text)
                Komut.Parameters.AddWithValue("@pONDEGEROZKOD1", txtOzkod1.Text)
                Komut.Parameters.AddWithValue("@pONDEGEROZKOD2", txtOzkod2.Text)
                Komut.Parameters.AddWithValue("@pONDEGEROZKOD3", txtOzkod3.Text)
                Komut.Parameters.AddWithValue("@pONDEGEROZKOD4", txtOzkod4.Text)
                Komut.Parameters.AddWithValue("@pONDEGEROZKOD5", txtOzkod5.Text)
                ' Writing the new identity into txtId makes the next save on this form run the
                ' UPDATE branch.
                txtId.Text = Komut.ExecuteScalar()
            Else
                Komut.Parameters.Clear()
                ' The UPDATE has no WHERE clause, so it rewrites every row in the table. This
                ' matches the load, which reads only one row.
                Komut.CommandText = "UPDATE TIK_TANONDEGER SET
ONDEGERCINSIYET=@pONDEGERCINSIYET,
ONDEGERFIRMA=@pONDEGERFIRMA,
ONDEGERISYERI=@pONDEGERISYERI,
ONDEGERGOREV = @pONDEGERGOREV,
ONDEGERDEPARTMAN = @pONDEGERDEPARTMAN,
ONDEGERSIGORTATUR = @pONDEGERSIGORTATUR,
ONDEGERISTIHDAM = @pONDEGERISTIHDAM,
ONDEGERBANKAD = @pONDEGERBANKAD,
ONDEGERBANKSUBE=@pONDEGERBANKSUBE,
ONDEGERBANKSUBEKOD = @pONDEGERBANKSUBEKOD,
ONDEGEROZKOD1=@pONDEGEROZKOD1,
ONDEGEROZKOD2=@pONDEGEROZKOD2,
ONDEGEROZKOD3 =@pONDEGEROZKOD3,
ONDEGEROZKOD4=@pONDEGEROZKOD4,
ONDEGEROZKOD5=@pONDEGEROZKOD5"
                Komut.Parameters.AddWithValue("@pONDEGERCINSIYET", txtCinsiyet.SelectedIndex)
                Komut.Parameters.AddWithValue("@pONDEGERFIRMA", txtFirma.EditValue)
                Komut.Parameters.AddWithValue("@pONDEGERISYERI", txtIsYeri.EditValue)
                Komut.Parameters.AddWithValue("@pONDEGERGOREV", txtGorev.EditValue)
                Komut.Parameters.AddWithValue("@pONDEGERDEPARTMAN", txtDepartman.EditValue)
                Komut.Parameters.AddWithValue("@pONDEGERSIGORTATUR", txtSigortaTuru.SelectedItem)
                Komut.Parameters.AddWithValue("@pONDEGERISTIHDAM", txtIstihdam.SelectedItem)
                Komut.Parameters.AddWithValue("@pONDEGERBANKAD", txtBankAd.Text)
                Komut.Parameters.AddWithValue("@pONDEGERBANKSUBE", txtBankSube.Text)
                Komut.Parameters.AddWithValue("@pONDEGERBANKSUBEKOD", txtBankSubeKod.Text)
                Komut.Parameters.AddWithValue("@pONDEGEROZKOD1", txtOzkod1.Text)
                Komut.Parameters.AddWithValue("@pONDEGEROZKOD2", txtOzkod2.Text)
                Komut.Parameters.AddWithValue("@pONDEGEROZKOD3", txtOzkod3.Text)
                Komut.Parameters.AddWithValue("@pONDEGEROZKOD4", txtOzkod4.Text)
                Komut.Parameters.AddWithValue("@pONDEGEROZKOD5", txtOzkod5.Text)
                Komut.ExecuteNonQuery()
            End If
            ' Reached only when the INSERT or UPDATE did not throw.
            Msg.Mesaj(Msg.Saved, False)
            ' Cleared before the ITanim copy so a later close does not prompt.
            Bekle = False
            ' Stores the index. YeniTanimOnDeger reads this value back as a Boolean, so index 0
            ' becomes False and maps to index 0 again.
            ITanim.Cinsiyet = txtCinsiyet.SelectedIndex
            ITanim.Firma = txtFirma.EditValue
            ITanim.IsYeri = txtIsYeri.EditValue
            ITanim.Gorev = txtGorev.EditValue
            ITanim.Departman = txtDepartman.EditValue
            ITanim.SigortaTur = txtSigortaTuru.SelectedItem
            ITanim.IstihdamDurum = txtIstihdam.SelectedItem
            ITanim.BankAd = txtBankAd.Text
            ITanim.BankSube = txtBankSube.Text
            ITanim.BankSubeKod = txtBankSubeKod.Text
            ITanim.Ozkod1 = txtOzkod1.Text
            ITanim.Ozkod2 = txtOzkod2.Text
            ITanim.Ozkod3 = txtOzkod3.Text
            ITanim.Ozkod4 = txtOzkod4.Text
            ITanim.Ozkod5 = txtOzkod5.Text
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKapat_Click(sender As Object, e As EventArgs) Handles btnKapat.Click
        Try
            ' Closing raises FormClosing, which still prompts if Bekle is set.
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all fifteen edited controls. txtId is not in the list, so setting the Id
    ''' after an insert does not mark the form as changed.
    ''' </summary>
    Private Sub txtCinsiyet_TextChanged(sender As Object, e As EventArgs) Handles txtCinsiyet.TextChanged, txtFirma.TextChanged, txtIsYeri.TextChanged, txtGorev.TextChanged, txtDepartman.TextChanged, txtSigortaTuru.TextChanged, txtIstihdam.TextChanged, txtBankAd.TextChanged, txtBankSube.TextChanged, txtBankSubeKod.TextChanged, txtOzkod1.TextChanged, txtOzkod2.TextChanged, txtOzkod3.TextChanged, txtOzkod4.TextChanged, txtOzkod5.TextChanged
        Try
            Bekle = True
        Catch ex As Exception

        End Try
    End Sub
    Private Sub FrmTanimOnDeger_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' The prompt appears only when there are unsaved edits. Any answer other than OK
            ' cancels the close.
            If Bekle = True Then
                If Msg.Sor(Msg.AskCloseSave, True) = System.Windows.Forms.DialogResult.OK Then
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

    ''' <summary>
    ''' Releases the shared connection that load or save left open.
    ''' </summary>
    Private Sub FrmTanimOnDeger_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            If (Baglan.State = ConnectionState.Open) Then Baglan.Close()
        Catch ex As Exception

        End Try
    End Sub


End Class

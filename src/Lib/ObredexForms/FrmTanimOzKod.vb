Imports System.Data.SqlClient
Imports Moduller = ObredexCommon.Obredex.Enums.Moduller

Namespace Global.ObredexForms

    ''' <summary>
    ''' Defines the special codes of one module and code type (IK..TOZKOD): new, edit, delete.
    ''' A code is unique within its module and type.
    ''' </summary>
    Public Class FrmTanimOzKod
        Private ReadOnly Modul As Moduller
        Private ReadOnly Tip As Integer
        ''' <summary>
        ''' 0 means a new record. KayitSec sets it to the id of the loaded row, and saving uses it
        ''' to choose between insert and update.
        ''' </summary>
        Private SeciliId As Integer
        Private ReadOnly Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)

        Public Sub New(modul As Moduller, tip As Integer)
            InitializeComponent()
            Me.Modul = modul
            Me.Tip = tip
        End Sub

        Private Sub FormYukle(sender As Object, e As EventArgs) Handles Me.Load
            ' The list is filled first, then the editor is cleared to new-record mode.
            Listele()
            Yeni()
        End Sub

        Private Sub Listele()
            Try
                ' Uses the same query as the picker, so both forms show the same rows in code
                ' order.
                GridControl1.DataSource = FrmListOzkod.OzKodListesi(Modul, Tip)
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        Private Sub Yeni()
            ' Clearing the id makes the next save an insert and makes delete refuse to run.
            SeciliId = 0
            txtKod.Text = ""
            txtAciklama.Text = ""
            txtKod.Focus()
        End Sub

        Private Sub btnYeni_Click(sender As Object, e As EventArgs) Handles btnYeni.Click
            Yeni()
        End Sub

        Private Sub KayitSec(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
            Dim Satir = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            If Satir Is Nothing Then Exit Sub
            ' From now on, saving updates this row and delete removes it.
            SeciliId = CInt(Satir("ID"))
            txtKod.Text = Satir("KOD").ToString.Trim
            txtAciklama.Text = Satir("ACIKLAMA").ToString.Trim
        End Sub

        Private Sub btnKaydet_Click(sender As Object, e As EventArgs) Handles btnKaydet.Click
            ' The trimmed code is what is checked and stored, so " A " and "A" count as the same
            ' code.
            Dim Kod = txtKod.Text.Trim
            If Kod = "" Then Msg.Mesaj("Lütfen kodu giriniz.", True) : txtKod.Focus() : Exit Sub
            If Msg.Sor(Msg.AskSave, False) <> DialogResult.OK Then Exit Sub
            Try
                Using Baglan As New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
                    Baglan.Open()
                    Using Komut As New SqlCommand With {.Connection = Baglan}
                        ' Looks for the same code within this module and type, leaving out the
                        ' record being edited. When row 7 is saved with its own code, the count is
                        ' 0. For a new record the id is 0, so every existing row with that code is
                        ' counted.
                        Komut.CommandText = "SELECT COUNT(*) FROM " & FrmListOzkod.IkDb() & "..TOZKOD WHERE MODUL=@pMODUL AND TIP=@pTIP AND KOD=@pKOD AND ID<>@pID"
                        Komut.Parameters.AddWithValue("@pMODUL", CInt(Modul))
                        Komut.Parameters.AddWithValue("@pTIP", Tip)
                        Komut.Parameters.AddWithValue("@pKOD", Kod)
                        Komut.Parameters.AddWithValue("@pID", SeciliId)
                        ' Exit Sub inside Using still closes the connection, and nothing is
                        ' written.
                        If CInt(Komut.ExecuteScalar()) > 0 Then Msg.Mesaj("Bu kod zaten tanımlı.", True) : Exit Sub

                        ' The command and the parameters of the duplicate check are reused, and
                        ' only the description is added for the write.
                        Komut.Parameters.AddWithValue("@pACIKLAMA", txtAciklama.Text.Trim)
                        If SeciliId = 0 Then
                            Komut.CommandText = "INSERT INTO " & FrmListOzkod.IkDb() & "..TOZKOD(MODUL,TIP,KOD,ACIKLAMA) VALUES(@pMODUL,@pTIP,@pKOD,@pACIKLAMA)"
                        Else
                            ' The update is also limited to this module and type, so an id that
                            ' belongs to another module or type matches no row.
                            Komut.CommandText = "UPDATE " & FrmListOzkod.IkDb() & "..TOZKOD SET KOD=@pKOD,ACIKLAMA=@pACIKLAMA WHERE ID=@pID AND MODUL=@pMODUL AND TIP=@pTIP"
                        End If
                        ' Exactly one row must change. If the record was deleted elsewhere after
                        ' it was loaded, 0 rows change, the exception goes to the Catch, and the
                        ' list is not refreshed.
                        If Komut.ExecuteNonQuery() <> 1 Then Throw New DBConcurrencyException("Kayıt bulunamadı; listeyi yenileyiniz.")
                    End Using
                End Using
                Msg.Mesaj(Msg.Saved, False)
                ' The list is refreshed and the editor reset only after a successful write.
                Listele()
                Yeni()
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        Private Sub btnSil_Click(sender As Object, e As EventArgs) Handles btnSil.Click
            ' Delete works only on a record that was loaded by a double click.
            If SeciliId = 0 Then Msg.Mesaj("Lütfen silinecek kodu seçiniz.", True) : Exit Sub
            If Msg.Sor(Msg.AskDelete, True) <> DialogResult.OK Then Exit Sub
            Try
                Using Baglan As New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
                    Baglan.Open()
                    ' Like the update, the delete is limited to the form's module and type as well
                    ' as the id.
                    Using Komut As New SqlCommand("DELETE FROM " & FrmListOzkod.IkDb() & "..TOZKOD WHERE ID=@pID AND MODUL=@pMODUL AND TIP=@pTIP", Baglan)
                        Komut.Parameters.AddWithValue("@pID", SeciliId)
                        Komut.Parameters.AddWithValue("@pMODUL", CInt(Modul))
                        Komut.Parameters.AddWithValue("@pTIP", Tip)
                        Komut.ExecuteNonQuery()
                    End Using
                End Using
                Msg.Mesaj(Msg.Deleted, False)
                ' Resetting afterwards sets SeciliId to 0, so the deleted id is not kept for a
                ' later save.
                Listele()
                Yeni()
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        Private Sub btnKapat_Click(sender As Object, e As EventArgs) Handles btnKapat.Click
            Close()
        End Sub

    End Class

End Namespace

Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Yetki

''' <summary>
''' Defines the expense request types (TIK_PERMASRAFTALEPTUR): new, edit, activate or
''' deactivate. Types are never deleted, because requests keep their type id. KayitDegisti is
''' True after any save, so the caller reloads its type list.
''' </summary>
Public Class FrmTanimMasrafTalepTuru
    Private ReadOnly Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)
    ''' <summary>
    ''' Yetki reads the user's right profile and the session command when the form is constructed,
    ''' so Islemler must already hold them before this form is created.
    ''' </summary>
    Private ReadOnly Yetki As New Obredex.Yetki.Controls(Islemler.KulInfo.KULYETKIKOD, Islemler.Command)
    ''' <summary>
    ''' Zero means the editor holds a new type; any other value is the MTTURID of the row loaded by
    ''' double-click, and btnKaydet_Click chooses between INSERT and UPDATE by it.
    ''' </summary>
    Private SeciliId As Integer
    Public Property KayitDegisti As Boolean

    Private Shared Function IkDb() As String
        ' An empty name throws before any SQL text is built, and the callers' catch blocks show it
        ' through Msg.Hata.
        If String.IsNullOrWhiteSpace(Islemler.IKName) Then Throw New ArgumentException("İnsan kaynakları veritabanı seçilmemiş.")
        ' Doubling "]" keeps the name inside one bracketed identifier, so a name such as IK]x
        ' becomes [IK]]x], and the result is used with ".." as a database prefix.
        Return "[" & Islemler.IKName.Replace("]", "]]") & "]"
    End Function

    Private Sub FormYukle(sender As Object, e As EventArgs) Handles Me.Load
        ' The grid is filled first and the editor is then reset, so the form opens ready for a new
        ' type.
        Listele()
        Yeni()
    End Sub

    Private Sub Listele()
        Try
            ' A separate connection is opened from the session's connection string and disposed at
            ' the end, leaving the shared Command's own connection untouched.
            Using Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
                Baglan.Open()
                Using Komut As New SqlCommand("SELECT MTTURID,MTTURADI,MTTURHARCIRAH,MTTURAKTIF FROM " & IkDb() & "..TIK_PERMASRAFTALEPTUR ORDER BY MTTURADI", Baglan)
                    Dim Dt As New DataTable
                    Using Da As New SqlDataAdapter(Komut)
                        Da.Fill(Dt)
                    End Using
                    ' The grid is bound to a new DataTable on each call; if the query fails, the
                    ' error is shown and the previous list stays.
                    GridControl1.DataSource = Dt
                End Using
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub Yeni()
        SeciliId = 0
        txtAd.Text = ""
        chkHarcirah.Checked = False
        ' New types start active and as standard (non-allowance) types.
        chkAktif.Checked = True
        txtAd.Focus()
    End Sub

    Private Sub btnYeni_Click(sender As Object, e As EventArgs) Handles btnYeni.Click
        Yeni()
    End Sub

    Private Sub KayitSec(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Dim Satir = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        ' No row is loaded when the focused handle has no data row, and the current editor values
        ' stay.
        If Satir Is Nothing Then Exit Sub
        SeciliId = CInt(Satir("MTTURID"))
        txtAd.Text = Satir("MTTURADI").ToString.Trim
        ' A DBNull flag reads as False, so both check boxes are unchecked for rows with empty
        ' flags.
        chkHarcirah.Checked = Not IsDBNull(Satir("MTTURHARCIRAH")) AndAlso CBool(Satir("MTTURHARCIRAH"))
        chkAktif.Checked = Not IsDBNull(Satir("MTTURAKTIF")) AndAlso CBool(Satir("MTTURAKTIF"))
    End Sub

    ''' <summary>
    ''' A new allowance type needs the allowance-type right, a new standard type the standard-type
    ''' right; changing an existing type needs the manage right.
    ''' </summary>
    Private Sub btnKaydet_Click(sender As Object, e As EventArgs) Handles btnKaydet.Click
        Dim Ad = txtAd.Text.Trim
        If Ad = "" Then Msg.Mesaj("Lütfen tür adını giriniz.", True) : txtAd.Focus() : Exit Sub
        ' Every save needs this right first; a new type also needs the allowance or standard right
        ' chosen by chkHarcirah, and an edit needs PrsMasrafTurYonet, so an edit needs
        ' PrsMasrafTurEkle and PrsMasrafTurYonet.
        If Not Yetki.Personel(Personel.PrsMasrafTurEkle, True) Then Exit Sub
        If SeciliId = 0 Then
            If Not Yetki.Personel(If(chkHarcirah.Checked, Personel.PrsMasrafTurEkleHarc, Personel.PrsMasrafTurEkleStd), True) Then Exit Sub
        ElseIf Not Yetki.Personel(Personel.PrsMasrafTurYonet, True) Then
            Exit Sub
        End If
        ' The confirmation comes after the right checks, so a user without rights is never asked.
        If Msg.Sor(Msg.AskSave, False) <> DialogResult.OK Then Exit Sub

        Try
            Using Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
                Baglan.Open()
                Using Komut As New SqlCommand With {.Connection = Baglan}
                    ' These three parameters serve both statements; @pID is added only for the
                    ' UPDATE branch.
                    Komut.Parameters.AddWithValue("@pAD", Ad)
                    Komut.Parameters.AddWithValue("@pHARC", chkHarcirah.Checked)
                    Komut.Parameters.AddWithValue("@pAKTIF", chkAktif.Checked)
                    If SeciliId = 0 Then
                        Komut.CommandText = "INSERT INTO " & IkDb() & "..TIK_PERMASRAFTALEPTUR(MTTURADI,MTTURHARCIRAH,MTTURAKTIF) VALUES(@pAD,@pHARC,@pAKTIF)"
                    Else
                        Komut.CommandText = "UPDATE " & IkDb() & "..TIK_PERMASRAFTALEPTUR SET MTTURADI=@pAD,MTTURHARCIRAH=@pHARC,MTTURAKTIF=@pAKTIF WHERE MTTURID=@pID"
                        Komut.Parameters.AddWithValue("@pID", SeciliId)
                    End If
                    ' A count other than 1 (for UPDATE, a type id no longer in the table) throws
                    ' into the catch below, so KayitDegisti and the editor values stay unchanged.
                    If Komut.ExecuteNonQuery() <> 1 Then Throw New DBConcurrencyException("Talep türü bulunamadı; listeyi yenileyiniz.")
                End Using
            End Using
            ' This is set only after the statement succeeds; reloading and resetting then make the
            ' next save an INSERT.
            KayitDegisti = True
            Msg.Mesaj(Msg.Saved, False)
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

Imports System.Data.SqlClient
Imports Moduller = ObredexCommon.Obredex.Enums.Moduller

Namespace Global.ObredexForms

    ''' <summary>
    ''' Picks a special code of one module and code type (IK..TOZKOD, Database/OZKOD.sql). The
    ''' chosen code is the only entry of Result when the dialog returns OK.
    ''' </summary>
    Public Class FrmListOzkod
        ''' <summary>
        ''' Holds the row chosen in the grid, with the code and the description trimmed of
        ''' surrounding spaces.
        ''' </summary>
        Public Class IResult
            Public Property Id As Integer
            Public Property OzKod As String
            Public Property Aciklama As String
        End Class

        ''' <summary>
        ''' Sec clears this list before it adds the chosen row, so it never holds more than one
        ''' entry. It is read after the dialog returns OK; closing with btnKapat leaves it as it
        ''' was.
        ''' </summary>
        Public ReadOnly Result As New List(Of IResult)
        Private ReadOnly Tip As Integer
        Private ReadOnly Modul As Moduller
        Private ReadOnly Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)

        Public Sub New(tip As Integer, modul As Moduller)
            InitializeComponent()
            ' Kept for the Load handler, which reads the list for this module and code type only.
            Me.Tip = tip
            Me.Modul = modul
        End Sub

        Private Sub FormYukle(sender As Object, e As EventArgs) Handles Me.Load
            Try
                ' A failed read is shown to the user instead of being thrown, and the grid stays
                ' empty.
                GridControl1.DataSource = OzKodListesi(Modul, Tip)
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        ''' <summary>
        ''' The codes of a module and code type, ordered by code: ID, KOD, ACIKLAMA.
        ''' </summary>
        Friend Shared Function OzKodListesi(modul As Moduller, tip As Integer) As DataTable
            ' Opens its own connection on each call and closes it through Using, so FrmTanimOzKod
            ' can call it again after every save or delete.
            Using Baglan As New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
                Baglan.Open()
                Using Komut As New SqlCommand("SELECT ID,KOD,ACIKLAMA FROM " & IkDb() & "..TOZKOD WHERE MODUL=@pMODUL AND TIP=@pTIP ORDER BY KOD", Baglan)
                    ' The module enum is sent as its integer value, matching the MODUL column.
                    Komut.Parameters.AddWithValue("@pMODUL", CInt(modul))
                    Komut.Parameters.AddWithValue("@pTIP", tip)
                    Dim Dt As New DataTable
                    Using Da As New SqlDataAdapter(Komut)
                        Da.Fill(Dt)
                    End Using
                    Return Dt
                End Using
            End Using
        End Function

        Friend Shared Function IkDb() As String
            If String.IsNullOrWhiteSpace(ObredexCommon.Islemler.IKName) Then Throw New ArgumentException("İnsan kaynakları veritabanı seçilmemiş.")
            ' Brackets the name and doubles any "]" in it so the name cannot end the identifier
            ' early: "a]b" becomes "[a]]b]". A blank name throws before any SQL is built.
            Return "[" & ObredexCommon.Islemler.IKName.Replace("]", "]]") & "]"
        End Function

        ''' <summary>
        ''' The button and a grid double click both choose a row. Enter in the grid reaches this
        ''' handler through ListeTusu.
        ''' </summary>
        Private Sub Sec(sender As Object, e As EventArgs) Handles btnSec.Click, GridControl1.DoubleClick
            Dim Satir = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            ' With an empty grid there is no focused row, so the user is warned and the dialog
            ' stays open.
            If Satir Is Nothing Then Msg.Mesaj("Lütfen bir kod seçiniz.", True) : Exit Sub
            Result.Clear()
            ' ToString turns a DBNull description into an empty string, so Aciklama is never
            ' Nothing.
            Result.Add(New IResult With {.Id = CInt(Satir("ID")), .OzKod = Satir("KOD").ToString.Trim, .Aciklama = Satir("ACIKLAMA").ToString.Trim})
            DialogResult = DialogResult.OK
        End Sub

        Private Sub ListeTusu(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
            If e.KeyCode = Keys.Enter Then
                ' Marks Enter as handled and suppressed before choosing, so the key does not also
                ' reach the grid's own handling.
                e.Handled = True
                e.SuppressKeyPress = True
                Sec(sender, EventArgs.Empty)
            End If
        End Sub

        Private Sub btnKapat_Click(sender As Object, e As EventArgs) Handles btnKapat.Click
            Close()
        End Sub

    End Class

End Namespace

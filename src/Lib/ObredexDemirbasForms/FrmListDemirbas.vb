Imports System.Data.SqlClient

Namespace Global.ObredexDemirbasForms

    ''' <summary>
    ''' The fixed assets of the company database (SIRKET..TDEMIRBAS, Database/DEMIRBAS.sql). In
    ''' pick mode "Seç" returns the chosen asset in Result; otherwise the list is only shown.
    ''' </summary>
    Public Class FrmListDemirbas
        Public Class IResult
            Public Property Id As Integer
            Public Property Kod As String
            Public Property Adi As String
        End Class

        ''' <summary>
        ''' Holds at most one item. Sec clears it before each pick, and it stays empty when the form
        ''' is closed without a pick.
        ''' </summary>
        Public ReadOnly Result As New List(Of IResult)
        Private ReadOnly Secim As Boolean
        Private ReadOnly Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)

        Public Sub New(secim As Boolean)
            InitializeComponent()
            Me.Secim = secim
            btnSec.Visible = secim
        End Sub

        ''' <summary>
        ''' Uses the application's shared connection and company database. Errors are shown and
        ''' leave the grid empty.
        ''' </summary>
        Private Sub FormYukle(sender As Object, e As EventArgs) Handles Me.Load
            Try
                GridControl1.DataSource = DemirbasListesi(ObredexCommon.Islemler.Command.Connection, ObredexCommon.Islemler.SirketName)
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        ''' <summary>
        ''' DEMID, DEMKOD, DEMADI, DEMACIKLAMA of every asset, ordered by code. A closed
        ''' connection is opened for the query and closed again.
        ''' </summary>
        Friend Shared Function DemirbasListesi(cn As SqlConnection, sirket As String) As DataTable
            ' A blank company name throws before any connection work. The name is bracketed with
            ' "]" doubled so it stays one database identifier.
            If String.IsNullOrWhiteSpace(sirket) Then Throw New ArgumentException("Şirket veritabanı seçilmemiş.")
            ' Remembers whether this call opened the connection, so the Finally block closes only
            ' a connection it opened. A caller's open connection stays open.
            Dim Acti As Boolean = cn.State <> ConnectionState.Open
            Try
                If Acti Then cn.Open()
                Using Komut As New SqlCommand("SELECT DEMID,DEMKOD,DEMADI,DEMACIKLAMA FROM [" & sirket.Replace("]", "]]") & "]..TDEMIRBAS ORDER BY DEMKOD", cn)
                    Dim Dt As New DataTable
                    Using Da As New SqlDataAdapter(Komut)
                        Da.Fill(Dt)
                    End Using
                    Return Dt
                End Using
            Finally
                If Acti Then cn.Close()
            End Try
        End Function

        ''' <summary>
        ''' In list-only mode both the button and a double-click do nothing. Code and name are
        ''' trimmed. Setting DialogResult closes a form shown with ShowDialog.
        ''' </summary>
        Private Sub Sec(sender As Object, e As EventArgs) Handles btnSec.Click, GridControl1.DoubleClick
            If Not Secim Then Exit Sub
            Dim Satir = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            If Satir Is Nothing Then Msg.Mesaj("Lütfen bir demirbaş seçiniz.", True) : Exit Sub
            Result.Clear()
            Result.Add(New IResult With {.Id = CInt(Satir("DEMID")), .Kod = Satir("DEMKOD").ToString.Trim, .Adi = Satir("DEMADI").ToString.Trim})
            DialogResult = DialogResult.OK
        End Sub

        Private Sub btnKapat_Click(sender As Object, e As EventArgs) Handles btnKapat.Click
            Close()
        End Sub

    End Class

End Namespace

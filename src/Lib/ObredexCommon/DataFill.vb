Imports System.Data.SqlClient
Imports DevExpress.XtraGrid

Namespace Global.ObredexCommon.Obredex.Data

    ''' <summary>
    ''' Fills a DataTable with the command's result through a data adapter and binds it to the grid,
    ''' replacing any earlier DataSource.
    ''' </summary>
    Public Class DataFill
        ''' <summary>Komutu çalıştırır ve sonucu (DataTable) listenin DataSource'una bağlar.</summary>
        Public Shared Sub View(komut As SqlCommand, liste As GridControl)
            Dim Dt As New DataTable
            Using Da As New SqlDataAdapter(komut)
                Da.Fill(Dt)
            End Using
            liste.DataSource = Dt
        End Sub
    End Class

End Namespace

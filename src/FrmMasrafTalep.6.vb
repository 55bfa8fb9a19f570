Imports System.Data.SqlClient

Partial Public Class FrmMasrafTalep
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Reads no rows: TOP 0 only proves that the request tables and the columns this form uses
    ''' exist, so a missing table is reported by name before any loading runs.
    ''' </summary>
    Private Sub SemayiKontrolEt()
        ' Each entry pairs a table with the columns read from it; a missing column raises a
        ' different SQL error number, which the catch below does not handle, so it reaches the
        ' caller unchanged.
        Dim Tablolar = {
            New String() {"TIK_PERMASRAFTALEP", "MTID,MTPERID,MTTURID,MTAMIRID,MTTARIH,MTGIDISTAR,MTDONUSTAR,MTGUN,MTGUNLUKTUTAR,MTTUTAR,MTODENENTUTAR,MTPARABIRIMI,MTNEDEN,MTSEHIR,MTNOT,MTRETSEBEP,MTODENMEACIK,MTDURUM,MTOLUSTURAN,MTGUNCELLEYEN,MTONAYLAYAN,MTREDDEDEN,MTODENMEYAPAN,MTOLUSTURMATAR,MTGUNCELTAR,MTONAYTAR,MTRETTAR,MTODENMETAR,MTSURUM"},
            New String() {"TIK_PERMASRAFTALEPAKT", "MTAID,MTATALEPID,MTAISLEM,MTADURUM,MTAKULKOD,MTAACIKLAMA,MTAODENENTUTAR,MTATAR"},
            New String() {"TIK_PERMASRAFTALEPODEME", "MTOID,MTOTALEPID,MTOTARIH,MTOTUTAR,MTOACIKLAMA,MTOKULKOD,MTOKAYITTAR"},
            New String() {"TIK_PERMASRAFTALEPTUR", "MTTURID,MTTURADI,MTTURHARCIRAH,MTTURAKTIF"}}
        ' Set before each query runs, so the catch still names the table whose query failed.
        Dim Tablo As String = ""
        Try
            ' Closing first keeps Open from throwing on a connection another method left open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Using Komut As New SqlCommand With {.Connection = Baglan}
                For Each t In Tablolar
                    Tablo = t(0)
                    Komut.CommandText = "SELECT TOP 0 " & t(1) & " FROM " & IkDb() & ".." & t(0)
                    Using Okuyucu = Komut.ExecuteReader
                    End Using
                Next
            End Using
        Catch ex As SqlException When ex.Number = 208
            ' Error 208 is SQL Server's invalid object name, so only a missing table becomes this
            ' setup message; other errors propagate as they were.
            Throw New InvalidOperationException("Masraf Talep Tablolarının Kurulumu Tamamlanmamış. " & Tablo & " Betiğini Çalıştırınız ...", ex)
        Finally
            ' Runs on success and failure alike, so the shared connection is not left open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub

End Class

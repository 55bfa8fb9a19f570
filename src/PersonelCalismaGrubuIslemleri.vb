' Reads the work-group list and one person's group assignment, and saves a change to that
' assignment in the human-resources database. Every query builds its table prefix from the
' bracket-quoted database name. The save runs inside the caller's transaction and uses optimistic
' concurrency: the caller passes back the group id and row version it read earlier, and the write
' fails if either has since changed.
Imports System.Data.SqlClient
Imports ObredexCommon

Friend NotInheritable Class PersonelCalismaGrubuIslemleri

    ''' <summary>
    ''' Wraps the name in brackets and doubles any "]" so the name can't end the quoted identifier
    ''' early. A blank name throws before any SQL is built.
    ''' </summary>
    Private Shared Function Db() As String
        If String.IsNullOrWhiteSpace(Islemler.IKName) Then Throw New InvalidOperationException("İnsan kaynakları veritabanı seçilmemiş.")
        Return "[" & Islemler.IKName.Replace("]", "]]") & "]"
    End Function

    Friend Shared Function GruplariOku(cn As SqlConnection) As DataTable
        Using cmd As New SqlCommand("SELECT CGRID,CGRANA,CGRALT,CGRAKTIF,CGRMESAIODE " &
                                    "FROM " & Db() & "..TIK_CALISMAGRUP " &
                                    "ORDER BY CGRANA,CGRALT,CGRID", cn)
            Using da As New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                da.Fill(dt)
                ' ADI and MESAI are display-only columns filled from the loaded data; for example,
                ' main "A", sub "B", paid overtime and inactive gives "A / B — Mesaili (Pasif)".
                dt.Columns.Add("ADI", GetType(String))
                dt.Columns.Add("MESAI", GetType(String))
                For Each row As DataRow In dt.Rows
                    row("MESAI") = If(CBool(row("CGRMESAIODE")), "Mesaili", "Mesaisiz")
                    row("ADI") = row("CGRANA").ToString() & " / " & row("CGRALT").ToString() &
                                 " — " & row("MESAI").ToString() & If(CBool(row("CGRAKTIF")), "", " (Pasif)")
                Next
                Return dt
            End Using
        End Using
    End Function

    Friend Shared Function AtamayiOku(cn As SqlConnection, perId As Integer) As DataTable
        Using cmd As New SqlCommand("SELECT PCGID,PCGPERID,PCGCGRID,PCGSURUM " &
                                    "FROM " & Db() & "..TIK_PERCALISMAGRUP WHERE PCGPERID=@per", cn)
            Using da As New SqlDataAdapter(cmd)
                cmd.Parameters.Add("@per", SqlDbType.Int).Value = perId
                Dim dt As New DataTable
                da.Fill(dt)
                ' A person may have at most one row; zero rows returns an empty table, which
                ' Kaydet treats as group 0 with no version.
                If dt.Rows.Count > 1 Then Throw New InvalidOperationException("Personelin birden fazla çalışma grubu var; eşleştirmeyi kontrol ediniz.")
                Return dt
            End Using
        End Using
    End Function

    ''' <summary>
    ''' grupId 0 removes the assignment. eskiGrupId and eskiSurum must be the values last read, 0
    ''' and Nothing when there was no row. The caller owns the transaction, and the locks taken here
    ''' last until it commits or rolls back.
    ''' </summary>
    Friend Shared Sub Kaydet(cn As SqlConnection, tran As SqlTransaction, perId As Integer, grupId As Integer, eskiGrupId As Integer, eskiSurum As Byte())
        If perId <= 0 OrElse grupId < 0 OrElse eskiGrupId < 0 Then Throw New ArgumentException("Geçerli personel ve grup seçiniz.")
        ' Same group means no database work at all. This also covers 0 to 0, so the insert branch
        ' below is reached only with grupId > 0.
        If grupId = eskiGrupId Then Return

        Using cmd As New SqlCommand With {.Connection = cn, .Transaction = tran}
            cmd.Parameters.Add("@per", SqlDbType.Int).Value = perId
            ' Locking the person row serializes concurrent saves for the same person, so the
            ' check-then-write below can't interleave with another save.
            cmd.CommandText = "SELECT PERID FROM " & Db() & "..TIK_PERSONEL WITH(UPDLOCK,HOLDLOCK) WHERE PERID=@per"
            If cmd.ExecuteScalar Is Nothing Then Throw New InvalidOperationException("Personel kaydı bulunamadı.")

            cmd.CommandText = "SELECT PCGID,PCGCGRID,PCGSURUM " &
                              "FROM " & Db() & "..TIK_PERCALISMAGRUP WITH(UPDLOCK,HOLDLOCK) WHERE PCGPERID=@per"
            Dim atama As New DataTable
            Using da As New SqlDataAdapter(cmd)
                da.Fill(atama)
            End Using
            If atama.Rows.Count > 1 Then Throw New DBConcurrencyException("Personelin grup bağlantısı tekil değil.")
            If atama.Rows.Count = 0 Then
                ' With no row, the caller must also have seen none; any remembered group or
                ' version means someone deleted it.
                If eskiGrupId <> 0 OrElse eskiSurum IsNot Nothing Then
                    Throw New DBConcurrencyException("Personelin grubu değişmiş. Kartı yeniden açınız.")
                End If
            Else
                Dim row = atama.Rows(0)
                If eskiGrupId <> CInt(row("PCGCGRID")) OrElse eskiSurum Is Nothing OrElse
                   Not eskiSurum.SequenceEqual(DirectCast(row("PCGSURUM"), Byte())) Then
                    Throw New DBConcurrencyException("Personelin grubu başka ekrandan değişmiş. Kartı yeniden açınız.")
                End If
            End If

            If grupId > 0 Then
                cmd.Parameters.Add("@grup", SqlDbType.Int).Value = grupId
                ' The target group is locked so it can't be deactivated between this check and the
                ' write.
                cmd.CommandText = "SELECT CGRAKTIF FROM " & Db() & "..TIK_CALISMAGRUP WITH(UPDLOCK,HOLDLOCK) WHERE CGRID=@grup"
                Dim aktif As Object = cmd.ExecuteScalar
                If aktif Is Nothing OrElse IsDBNull(aktif) OrElse Not CBool(aktif) Then
                    Throw New ArgumentException("Aktif bir çalışma grubu seçiniz.")
                End If
            End If
            If atama.Rows.Count > 0 Then
                cmd.Parameters.Add("@id", SqlDbType.Int).Value = CInt(atama.Rows(0)("PCGID"))
                ' The version in the WHERE clause makes the write match 0 rows if the row changed
                ' after the checks, which the affected-row test below reports.
                cmd.Parameters.Add("@surum", SqlDbType.Timestamp, 8).Value = eskiSurum
                If grupId = 0 Then
                    cmd.CommandText = "DELETE FROM " & Db() & "..TIK_PERCALISMAGRUP WHERE PCGID=@id AND PCGPERID=@per AND PCGSURUM=@surum"
                Else
                    cmd.CommandText = "UPDATE " & Db() & "..TIK_PERCALISMAGRUP SET PCGCGRID=@grup WHERE PCGID=@id AND PCGPERID=@per AND PCGSURUM=@surum"
                End If
            Else
                cmd.CommandText = "INSERT INTO " & Db() & "..TIK_PERCALISMAGRUP(PCGPERID,PCGCGRID) VALUES(@per,@grup)"
            End If
            If cmd.ExecuteNonQuery <> 1 Then Throw New DBConcurrencyException("Personel gruba bağlanamadı. Kartı yeniden açınız.")
        End Using
    End Sub

End Class

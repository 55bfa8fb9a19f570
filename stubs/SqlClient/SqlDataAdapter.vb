' Stand-in for SQL Server's client (System.Data.SqlClient): hands on to PostgreSQL through Npgsql.
' Fill names the result columns as SQL Server does: an alias as the query writes it, a table column
' as the schema declares it, in upper case (PostgreSQL folds unquoted names to lower case).
Imports Npgsql

Namespace Global.System.Data.SqlClient

    Public NotInheritable Class SqlDataAdapter
        Implements IDisposable

        Private ReadOnly _selectCommand As SqlCommand

        Public Sub New(selectCommand As SqlCommand)
            _selectCommand = selectCommand
        End Sub

        Public Function Fill(dataTable As DataTable) As Integer
            Dim baglanti = _selectCommand.Connection
            Dim ac = baglanti IsNot Nothing AndAlso baglanti.State = ConnectionState.Closed
            If ac Then baglanti.Open()
            Try
                Using r = _selectCommand.NpgsqlReader()
                    While r.FieldCount = 0 AndAlso r.NextResult()
                    End While
                    If r.FieldCount = 0 Then Return 0
                    Dim sira(r.FieldCount - 1) As Integer
                    Dim gorulen As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
                    Dim takmaAdlar = SqlTranslator.TakmaAdlar(_selectCommand.CommandText)
                    For i = 0 To r.FieldCount - 1
                        Dim ad As String = Nothing
                        If Not takmaAdlar.TryGetValue(r.GetName(i), ad) Then ad = r.GetName(i).ToUpperInvariant()
                        Dim temel = ad, n = 0
                        While gorulen.Contains(ad) : n += 1 : ad = temel & n : End While
                        gorulen.Add(ad)
                        Dim kolon = dataTable.Columns(ad)
                        If kolon Is Nothing Then kolon = dataTable.Columns.Add(ad, r.GetFieldType(i))
                        sira(i) = kolon.Ordinal
                    Next
                    Dim sayi = 0
                    dataTable.BeginLoadData()
                    Try
                        While r.Read()
                            Dim degerler(dataTable.Columns.Count - 1) As Object
                            For i = 0 To r.FieldCount - 1
                                degerler(sira(i)) = r.GetValue(i)
                            Next
                            dataTable.LoadDataRow(degerler, True)
                            sayi += 1
                        End While
                    Finally
                        dataTable.EndLoadData()
                    End Try
                    Return sayi
                End Using
            Catch ex As NpgsqlException
                ' Only the two PostgreSQL states mapped in SqlException.From get a SQL Server
                ' number; any other error arrives with Number 0, where SqlClient would carry the
                ' server's own number.
                Throw SqlException.From(ex)
            Finally
                If ac Then baglanti.Close()
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

End Namespace

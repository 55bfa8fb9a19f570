' Stand-in for SQL Server's client (System.Data.SqlClient): hands on to PostgreSQL through Npgsql.
Imports Npgsql

Namespace Global.System.Data.SqlClient

    Public NotInheritable Class SqlDataReader
        Implements IDisposable

        Private ReadOnly _reader As NpgsqlDataReader

        Friend Sub New(reader As NpgsqlDataReader)
            _reader = reader
            While _reader.FieldCount = 0 AndAlso _reader.NextResult()
            End While
        End Sub

        ''' <summary>
        ''' Columns are read only by name here; SqlClient also offers ordinal access and typed
        ''' getters.
        ''' </summary>
        Default Public ReadOnly Property Item(name As String) As Object
            Get
                For i = 0 To _reader.FieldCount - 1
                    If String.Equals(_reader.GetName(i), name, StringComparison.OrdinalIgnoreCase) Then Return _reader.GetValue(i)
                Next
                Throw New IndexOutOfRangeException(name)
            End Get
        End Property

        Public Function Read() As Boolean
            Try
                Return _reader.FieldCount > 0 AndAlso _reader.Read()
            Catch ex As NpgsqlException
                Throw SqlException.From(ex)
            End Try
        End Function

        Public Sub Close()
            _reader.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            _reader.Dispose()
        End Sub

    End Class

End Namespace

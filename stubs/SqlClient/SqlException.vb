' Stand-in for SQL Server's client (System.Data.SqlClient): hands on to PostgreSQL through Npgsql.
' PostgreSQL's errors become SqlException; Number carries SQL Server's number where the code tests
' it (208 invalid object name, 207 invalid column name).
Imports System.Data.Common
Imports Npgsql

Namespace Global.System.Data.SqlClient

    Public NotInheritable Class SqlException
        Inherits DbException

        Private ReadOnly _number As Integer

        Private Sub New(message As String, number As Integer, inner As Exception)
            MyBase.New(message, inner)
            _number = number
        End Sub

        Public ReadOnly Property Number As Integer
            Get
                Return _number
            End Get
        End Property

        ''' <summary>Error 8178: a parameter whose value is Nothing is not sent (DBNull.Value sends NULL).</summary>
        Friend Shared Function Eksik(metin As String, ad As String) As SqlException
            Return New SqlException("The parameterized query '" & metin & "' expects the parameter '" & ad & "', which was not supplied.", 8178, Nothing)
        End Function

        Friend Shared Function From(ex As NpgsqlException) As SqlException
            Dim numara = 0
            Dim pg = TryCast(ex, PostgresException)
            If pg IsNot Nothing Then
                Select Case pg.SqlState
                    Case "42P01" : numara = 208
                    Case "42703" : numara = 207
                End Select
                Return New SqlException(pg.MessageText, numara, ex)
            End If
            Return New SqlException(ex.Message, numara, ex)
        End Function

    End Class

End Namespace

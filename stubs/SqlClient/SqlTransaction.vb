' Stand-in for SQL Server's client (System.Data.SqlClient): hands on to PostgreSQL through Npgsql.
Imports Npgsql

Namespace Global.System.Data.SqlClient

    Public NotInheritable Class SqlTransaction
        Implements IDisposable

        Private _connection As SqlConnection
        Friend ReadOnly Npg As NpgsqlTransaction

        Friend Sub New(connection As SqlConnection, npg As NpgsqlTransaction)
            _connection = connection
            Me.Npg = npg
        End Sub

        ''' <summary>The connection, or Nothing once the transaction has been committed or rolled back.</summary>
        Public ReadOnly Property Connection As SqlConnection
            Get
                Return _connection
            End Get
        End Property

        Public Sub Commit()
            Try
                Npg.Commit()
            Catch ex As NpgsqlException
                Throw SqlException.From(ex)
            End Try
            Bitir()
        End Sub

        ''' <summary>
        ''' A server error here arrives as NpgsqlException, not wrapped in SqlException as Commit's
        ''' is.
        ''' </summary>
        Public Sub Rollback()
            Npg.Rollback()
            Bitir()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            If _connection IsNot Nothing AndAlso Not Npg.IsCompleted AndAlso _connection.State = ConnectionState.Open Then Npg.Rollback()
            Bitir()
            Npg.Dispose()
        End Sub

        Private Sub Bitir()
            If _connection IsNot Nothing AndAlso _connection.CurrentTransaction Is Me Then _connection.CurrentTransaction = Nothing
            _connection = Nothing
        End Sub

    End Class

End Namespace

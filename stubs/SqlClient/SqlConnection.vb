' Stand-in for SQL Server's client (System.Data.SqlClient): hands on to PostgreSQL through Npgsql.
' The connection string keeps SQL Server's form; Data Source is the host, User ID/Password the role,
' Initial Catalog the default schema (search_path); the PostgreSQL database comes from the
' environment variable PELVIVIA_PGDATABASE (default "pelvivia").
Imports System.Data.Common
Imports Npgsql

Namespace Global.System.Data.SqlClient

    ''' <summary>
    ''' Unlike the SqlClient class, setting ConnectionString rewrites it into Npgsql form, and State
    ''' reports only Closed or Open. The last transaction begun also stays in CurrentTransaction
    ''' until it ends or the connection closes.
    ''' </summary>
    Public NotInheritable Class SqlConnection
        Implements IDisposable

        Private _connectionString As String = ""
        Friend ReadOnly Npg As New NpgsqlConnection()
        Friend CurrentTransaction As SqlTransaction

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(value As String)
                _connectionString = If(value, "")
                Npg.ConnectionString = PostgresConnectionString(_connectionString)
            End Set
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(Npg.State = ConnectionState.Closed, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        Public Sub Open()
            Try
                Npg.Open()
            Catch ex As NpgsqlException
                Throw SqlException.From(ex)
            End Try
        End Sub

        Public Sub Close()
            CurrentTransaction = Nothing
            Npg.Close()
        End Sub

        Public Function BeginTransaction() As SqlTransaction
            Return BeginTransaction(IsolationLevel.ReadCommitted)
        End Function

        Public Function BeginTransaction(iso As IsolationLevel) As SqlTransaction
            Try
                CurrentTransaction = New SqlTransaction(Me, Npg.BeginTransaction(iso))
            Catch ex As NpgsqlException
                Throw SqlException.From(ex)
            End Try
            Return CurrentTransaction
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            CurrentTransaction = Nothing
            Npg.Dispose()
        End Sub

        ''' <summary>
        ''' Unlisted keys are dropped. "srv\INST" keeps only host srv, and "srv,5433" gives host srv
        ''' on port 5433.
        ''' </summary>
        Private Shared Function PostgresConnectionString(sqlServerForm As String) As String
            Dim kaynak As New DbConnectionStringBuilder() With {.ConnectionString = sqlServerForm}
            Dim pg As New NpgsqlConnectionStringBuilder()
            Dim veritabani = Environment.GetEnvironmentVariable("PELVIVIA_PGDATABASE")
            pg.Database = If(String.IsNullOrEmpty(veritabani), "pelvivia", veritabani)
            For Each anahtar As String In kaynak.Keys
                Dim deger = CStr(kaynak(anahtar))
                Select Case anahtar.Replace(" ", "").ToLowerInvariant()
                    Case "datasource", "server", "address", "addr", "networkaddress"
                        Dim sunucu = deger.Replace("tcp:", "")
                        If sunucu.Contains("\") Then sunucu = sunucu.Substring(0, sunucu.IndexOf("\"c))
                        If sunucu.Contains(",") Then
                            pg.Port = CInt(sunucu.Substring(sunucu.IndexOf(","c) + 1))
                            sunucu = sunucu.Substring(0, sunucu.IndexOf(","c))
                        End If
                        pg.Host = If(sunucu = "." OrElse sunucu = "(local)", "127.0.0.1", sunucu)
                    Case "userid", "uid", "user"
                        pg.Username = deger
                    Case "password", "pwd"
                        pg.Password = deger
                    Case "initialcatalog", "database"
                        pg.SearchPath = deger.ToLowerInvariant() & ",public"
                    Case "connecttimeout", "connectiontimeout", "timeout"
                        pg.Timeout = CInt(deger)
                End Select
            Next
            Return pg.ConnectionString
        End Function

    End Class

End Namespace

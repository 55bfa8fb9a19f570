' Stand-in for SQL Server's client (System.Data.SqlClient): hands on to PostgreSQL through Npgsql.
' The T-SQL text is rewritten by SqlTranslator; parameters keep their @names.
Imports System.Text.RegularExpressions
Imports Npgsql

Namespace Global.System.Data.SqlClient

    Public NotInheritable Class SqlCommand
        Implements IDisposable

        ' Texts whose parameters PostgreSQL cannot type by itself (e.g. "@p IS NULL" alone), and
        ' texts that have run once with untyped parameters.
        Private Shared ReadOnly TipliMetinler As New HashSet(Of String)
        Private Shared ReadOnly BilinenMetinler As New HashSet(Of String)

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String, connection As SqlConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Sub New(cmdText As String, connection As SqlConnection, transaction As SqlTransaction)
            CommandText = cmdText
            Me.Connection = connection
            Me.Transaction = transaction
        End Sub

        Public Property CommandText As String = ""
        Public Property Connection As SqlConnection
        Public Property Transaction As SqlTransaction
        Public ReadOnly Property Parameters As New SqlParameterCollection()

        Public Function ExecuteNonQuery() As Integer
            Return Calistir(Function(c) c.ExecuteNonQuery())
        End Function

        Public Function ExecuteScalar() As Object
            Return Calistir(Function(c)
                                Using r = c.ExecuteReader()
                                    Do
                                        If r.FieldCount > 0 Then Return If(r.Read(), r.GetValue(0), Nothing)
                                    Loop While r.NextResult()
                                End Using
                                Return Nothing
                            End Function)
        End Function

        Public Function ExecuteReader() As SqlDataReader
            Return New SqlDataReader(NpgsqlReader())
        End Function

        Friend Function NpgsqlReader() As NpgsqlDataReader
            Return Calistir(Function(c) c.ExecuteReader(), okuyucu:=True)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        Private Function Calistir(Of T)(is_ As Func(Of NpgsqlCommand, T), Optional okuyucu As Boolean = False) As T
            Dim metin = CommandText
            Dim tipli As Boolean, bilinen As Boolean
            SyncLock TipliMetinler
                tipli = TipliMetinler.Contains(metin)
                bilinen = BilinenMetinler.Contains(metin)
            End SyncLock
            ' The Transaction property is never read: the connection's current transaction is used
            ' instead, whereas SqlClient throws when a command on a connection with a pending
            ' transaction has no Transaction set.
            Dim tx = If(Connection IsNot Nothing, Connection.CurrentTransaction, Nothing)
            Dim savepoint = tx IsNot Nothing AndAlso Not tipli AndAlso Not bilinen AndAlso Parameters.Items.Count > 0
            Try
                If savepoint Then tx.Npg.Save("sqlclient_standin")
                Dim sonuc = is_(Hazirla(tipli))
                ' (a reader keeps the connection busy: its savepoint ends with the transaction)
                If savepoint AndAlso Not okuyucu Then tx.Npg.Release("sqlclient_standin")
                SyncLock TipliMetinler
                    BilinenMetinler.Add(metin)
                End SyncLock
                Return sonuc
            Catch ex As PostgresException When (ex.SqlState = "42P18" OrElse ex.SqlState = "42P08") AndAlso Not tipli AndAlso (savepoint OrElse tx Is Nothing)
                If savepoint Then tx.Npg.Rollback("sqlclient_standin")
                SyncLock TipliMetinler
                    TipliMetinler.Add(metin)
                End SyncLock
                Return Calistir(is_, okuyucu)
            Catch ex As NpgsqlException
                Throw SqlException.From(ex)
            End Try
        End Function

        Private Function Hazirla(tipli As Boolean) As NpgsqlCommand
            If Connection Is Nothing Then Throw New InvalidOperationException("ExecuteNonQuery: Connection property has not been initialized.")
            Dim sql = SqlTranslator.Translate(CommandText)
            Dim c As New NpgsqlCommand(sql, Connection.Npg)
            ' SQL Server matches parameter names regardless of case: use the spelling of the text.
            Dim adlar As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each m As Match In Regex.Matches(sql, "@[A-Za-z_][A-Za-z0-9_]*")
                If Not adlar.ContainsKey(m.Value) Then adlar(m.Value) = m.Value
            Next
            For Each p In Parameters.Items
                Dim ad = If(p.ParameterName.StartsWith("@"), p.ParameterName, "@" & p.ParameterName)
                Dim metindeki As String = Nothing
                If adlar.TryGetValue(ad, metindeki) Then ad = metindeki
                If p.Value Is Nothing Then Throw SqlException.Eksik(CommandText, ad)
                If Not c.Parameters.Contains(ad) Then c.Parameters.Add(p.ToNpgsql(ad, tipli))
            Next
            Return c
        End Function

    End Class

End Namespace

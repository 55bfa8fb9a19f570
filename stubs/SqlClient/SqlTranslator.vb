' Stand-in for SQL Server's client (System.Data.SqlClient): hands on to PostgreSQL through Npgsql.
' Rewrites, token by token (string literals untouched), only what PostgreSQL lacks of the T-SQL the
' program writes; the helper SQL installed by stubs/SqlClient/setup supplies the rest (+ on text,
' ISNULL, GETDATE, DATEDIFF, LEN, TRY_* casts, bits compared with integers, sys.columns, OBJECT_ID).
Imports System.Text
Imports System.Text.RegularExpressions

Namespace Global.System.Data.SqlClient

    ''' <summary>
    ''' Translate tokenizes the batch, and Temizle strips SQL Server-only names, hints and
    ''' collations from all of it. Bol then splits it into statements, and each is rewritten in
    ''' order by Apply, OrtakTablo, Top and Fonksiyonlar before they are rejoined with semicolons.
    ''' Rewrites blank tokens to empty Space tokens rather than removing them, so indexes held
    ''' during a pass stay valid. Both Translate and TakmaAdlar cache by exact text under a lock.
    ''' </summary>
    Friend Module SqlTranslator

        Private Enum K
            Space
            Word
            Str
            Num
            Sym
        End Enum

        Private Class Tok
            Public Kind As K
            Public Text As String
            Public Sub New(kind As K, text As String)
                Me.Kind = kind
                Me.Text = text
            End Sub
        End Class

        Private ReadOnly Cache As New Dictionary(Of String, String)
        Private ReadOnly AdCache As New Dictionary(Of String, Dictionary(Of String, String))
        Private ReadOnly AnahtarKelimeler As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
            "SELECT", "DISTINCT", "BY", "AND", "OR", "NOT", "WHERE", "SET", "WHEN", "THEN", "ELSE", "IN", "IS", "LIKE",
            "FROM", "JOIN", "ON", "CASE", "UNION", "ALL", "VALUES", "INTO", "EXISTS", "BETWEEN", "HAVING", "TOP"}
        Private ReadOnly Hints As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
            "NOLOCK", "UPDLOCK", "HOLDLOCK", "ROWLOCK", "PAGLOCK", "TABLOCK", "TABLOCKX", "XLOCK", "READPAST",
            "READCOMMITTED", "READUNCOMMITTED", "REPEATABLEREAD", "SERIALIZABLE", "NOWAIT", "NOEXPAND"}

        Friend Function Translate(sql As String) As String
            SyncLock Cache
                Dim sonuc As String = Nothing
                If Cache.TryGetValue(sql, sonuc) Then Return sonuc
                sonuc = Cevir(sql)
                Cache(sql) = sonuc
                Return sonuc
            End SyncLock
        End Function

        Private Function Cevir(sql As String) As String
            Dim t = Tokenize(sql)
            Temizle(t)
            Dim parcalar As New List(Of String)
            For Each ifade In Bol(t)
                If ifade.Count = 0 Then Continue For
                Apply(ifade)
                OrtakTablo(ifade)
                Top(ifade)
                Fonksiyonlar(ifade)
                Dim metin = Birlestir(ifade).Trim()
                If metin <> "" Then parcalar.Add(metin)
            Next
            Return String.Join(";" & vbLf, parcalar)
        End Function

        ''' <summary>
        ''' The column aliases the text writes ("AS ad", or a bare name after an expression and before a
        ''' comma, FROM or a closing parenthesis), keyed by the lower-case name PostgreSQL gives them.
        ''' </summary>
        Friend Function TakmaAdlar(sql As String) As Dictionary(Of String, String)
            SyncLock AdCache
                Dim sonuc As Dictionary(Of String, String) = Nothing
                If AdCache.TryGetValue(sql, sonuc) Then Return sonuc
                sonuc = New Dictionary(Of String, String)(StringComparer.Ordinal)
                Dim t = Tokenize(sql)
                For i = 0 To t.Count - 1
                    ' Quoted names and @variables are never aliases. In "SELECT COUNT(*) Toplam
                    ' FROM t", Toplam follows ")" and precedes FROM, so "toplam" maps to "Toplam".
                    ' In "SELECT TOP 5 Ad FROM t", Ad follows a number after TOP and is skipped.
                    If t(i).Kind <> K.Word OrElse t(i).Text.StartsWith("@") OrElse t(i).Text.StartsWith("""") Then Continue For
                    Dim p = Onceki(t, i), n = Sonraki(t, i)
                    Dim takma = If(Is_(t, p, "AS"), Not Is_(t, n, "("),
                                   p >= 0 AndAlso (n >= t.Count OrElse Is_(t, n, ",", "FROM", ")")) AndAlso
                                   (t(p).Kind = K.Str OrElse Is_(t, p, ")", "END") OrElse
                                    (t(p).Kind = K.Num AndAlso Not Is_(t, Onceki(t, p), "TOP")) OrElse
                                    (t(p).Kind = K.Word AndAlso Not AnahtarKelimeler.Contains(t(p).Text))))
                    If takma Then sonuc(t(i).Text.ToLowerInvariant()) = t(i).Text
                Next
                AdCache(sql) = sonuc
                Return sonuc
            End SyncLock
        End Function

        '--- tokens -------------------------------------------------------------------------------

        Private Function Tokenize(s As String) As List(Of Tok)
            ' Comments become one space and N'..' loses its N. A bracketed plain identifier loses
            ' its brackets; any other bracketed name becomes a lower-cased double-quoted name, so
            ' [Order Date] gives "order date".
            Dim l As New List(Of Tok)
            Dim i = 0
            While i < s.Length
                Dim c = s(i)
                If Char.IsWhiteSpace(c) Then
                    Dim j = i
                    While j < s.Length AndAlso Char.IsWhiteSpace(s(j)) : j += 1 : End While
                    l.Add(New Tok(K.Space, s.Substring(i, j - i))) : i = j
                ElseIf c = "-"c AndAlso i + 1 < s.Length AndAlso s(i + 1) = "-"c Then
                    Dim j = s.IndexOf(vbLf, i)
                    If j < 0 Then j = s.Length
                    l.Add(New Tok(K.Space, " ")) : i = j
                ElseIf c = "/"c AndAlso i + 1 < s.Length AndAlso s(i + 1) = "*"c Then
                    Dim j = s.IndexOf("*/", i + 2)
                    j = If(j < 0, s.Length, j + 2)
                    l.Add(New Tok(K.Space, " ")) : i = j
                ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < s.Length AndAlso s(i + 1) = "'"c) Then
                    ' N'...' becomes a plain literal
                    Dim j = If(c = "'"c, i + 1, i + 2)
                    While j < s.Length
                        If s(j) = "'"c Then
                            If j + 1 < s.Length AndAlso s(j + 1) = "'"c Then j += 2 : Continue While
                            Exit While
                        End If
                        j += 1
                    End While
                    Dim bas = If(c = "'"c, i, i + 1)
                    l.Add(New Tok(K.Str, s.Substring(bas, Math.Min(j + 1, s.Length) - bas))) : i = j + 1
                ElseIf c = "["c Then
                    Dim j = s.IndexOf("]"c, i + 1)
                    While j > 0 AndAlso j + 1 < s.Length AndAlso s(j + 1) = "]"c : j = s.IndexOf("]"c, j + 2) : End While
                    If j < 0 Then j = s.Length
                    Dim ad = s.Substring(i + 1, j - i - 1).Replace("]]", "]")
                    l.Add(New Tok(K.Word, If(Regex.IsMatch(ad, "^[A-Za-z_][A-Za-z0-9_]*$"), ad, """" & ad.ToLowerInvariant().Replace("""", """""") & """"))) : i = j + 1
                ElseIf c = """"c Then
                    Dim j = s.IndexOf(""""c, i + 1)
                    If j < 0 Then j = s.Length - 1
                    l.Add(New Tok(K.Word, s.Substring(i, j - i + 1))) : i = j + 1
                ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "#"c Then
                    Dim j = i + 1
                    While j < s.Length AndAlso (Char.IsLetterOrDigit(s(j)) OrElse s(j) = "_"c OrElse s(j) = "@"c OrElse s(j) = "#"c OrElse s(j) = "$"c) : j += 1 : End While
                    l.Add(New Tok(K.Word, s.Substring(i, j - i))) : i = j
                ElseIf Char.IsDigit(c) Then
                    Dim j = i + 1
                    While j < s.Length AndAlso (Char.IsDigit(s(j)) OrElse s(j) = "."c) : j += 1 : End While
                    l.Add(New Tok(K.Num, s.Substring(i, j - i))) : i = j
                Else
                    Dim iki = If(i + 1 < s.Length, s.Substring(i, 2), "")
                    If iki = ".." OrElse iki = "<>" OrElse iki = "<=" OrElse iki = ">=" OrElse iki = "!=" Then
                        l.Add(New Tok(K.Sym, iki)) : i += 2
                    Else
                        l.Add(New Tok(K.Sym, c.ToString())) : i += 1
                    End If
                End If
            End While
            Return l
        End Function

        Private Function Birlestir(t As List(Of Tok)) As String
            Dim sb As New StringBuilder()
            For Each x In t
                sb.Append(x.Text)
            Next
            Return sb.ToString()
        End Function

        Private Function Is_(t As List(Of Tok), i As Integer, ParamArray metin() As String) As Boolean
            ' String literals never match, so a literal 'FROM' is never taken for the keyword.
            If i < 0 OrElse i >= t.Count OrElse t(i).Kind = K.Str Then Return False
            For Each m In metin
                If String.Equals(t(i).Text, m, StringComparison.OrdinalIgnoreCase) Then Return True
            Next
            Return False
        End Function

        Private Function Sonraki(t As List(Of Tok), i As Integer) As Integer
            Dim j = i + 1
            While j < t.Count AndAlso (t(j).Kind = K.Space OrElse t(j).Text = "") : j += 1 : End While
            Return j
        End Function

        Private Function Onceki(t As List(Of Tok), i As Integer) As Integer
            Dim j = i - 1
            While j >= 0 AndAlso (t(j).Kind = K.Space OrElse t(j).Text = "") : j -= 1 : End While
            Return j
        End Function

        Private Function Kapanis(t As List(Of Tok), ac As Integer) As Integer
            Dim d = 0
            For j = ac To t.Count - 1
                If Is_(t, j, "(") Then d += 1
                If Is_(t, j, ")") Then
                    d -= 1
                    If d = 0 Then Return j
                End If
            Next
            Return t.Count - 1
        End Function

        Private Sub Sil(t As List(Of Tok), bas As Integer, bit As Integer)
            For j = bas To bit
                t(j).Text = ""
                t(j).Kind = K.Space
            Next
        End Sub

        Private Function Metin(t As List(Of Tok), bas As Integer, bit As Integer) As String
            Dim sb As New StringBuilder()
            For j = bas To bit
                sb.Append(t(j).Text)
            Next
            Return sb.ToString()
        End Function

        '--- whole text: names, hints, collations ----------------------------------------------------

        Private Sub Temizle(t As List(Of Tok))
            For i = 0 To t.Count - 1
                If t(i).Kind = K.Str Then Continue For
                ' db..table, db.dbo.table -> db.table; db.sys.columns -> sys.columns
                If t(i).Text = ".." Then
                    Dim p = Onceki(t, i)
                    If p >= 0 Then Sil(t, p + 1, i - 1)
                    t(i).Text = "."
                ElseIf Is_(t, i, "dbo") AndAlso Is_(t, Onceki(t, i), ".") AndAlso Is_(t, Sonraki(t, i), ".") Then
                    Sil(t, i, Sonraki(t, i))
                ElseIf Is_(t, i, "sys") AndAlso Is_(t, Onceki(t, i), ".") AndAlso Is_(t, Sonraki(t, i), ".") Then
                    Dim p = Onceki(t, i)
                    Sil(t, Onceki(t, p), p)
                ElseIf Is_(t, i, "COLLATE") Then
                    Sil(t, i, Sonraki(t, i))
                ElseIf Is_(t, i, "WITH") AndAlso Is_(t, Sonraki(t, i), "(") Then
                    ' Dropped only when every word inside is a known hint and no literal or number
                    ' appears, so WITH (NOLOCK) goes; a CTE's WITH x AS (...) is not reached.
                    Dim ac = Sonraki(t, i), kp = Kapanis(t, ac), hepsi = True
                    For j = ac + 1 To kp - 1
                        If t(j).Kind = K.Word AndAlso Not Hints.Contains(t(j).Text) Then hepsi = False
                        If t(j).Kind = K.Str OrElse t(j).Kind = K.Num Then hepsi = False
                    Next
                    If hepsi Then Sil(t, i, kp)
                ElseIf t(i).Kind = K.Word Then
                    Select Case t(i).Text.ToUpperInvariant()
                        Case "NVARCHAR" : t(i).Text = "varchar"
                        Case "NCHAR" : t(i).Text = "char"
                        Case "NTEXT" : t(i).Text = "text"
                        Case "SCOPE_IDENTITY" : t(i).Text = "lastval"
                    End Select
                End If
            Next
        End Sub

        '--- batches: one statement each --------------------------------------------------------------

        Private Function Bol(t As List(Of Tok)) As List(Of List(Of Tok))
            ' Splits at depth-0 semicolons, and also before INSERT, DELETE, UPDATE, BEGIN, COMMIT
            ' or DECLARE. A SELECT also starts a new statement after UPDATE or DELETE, after
            ' INSERT only once VALUES was seen, and after SELECT unless a set operator or "("
            ' precedes it. So "UPDATE t SET a=1 SELECT @@ROWCOUNT" gives two statements.
            Dim sonuc As New List(Of List(Of Tok))
            Dim cur As New List(Of Tok)
            Dim d = 0, ilk = "", values = False
            Dim kapat = Sub()
                            Dim ilkKelime = cur.FirstOrDefault(Function(x) x.Kind <> K.Space AndAlso x.Text <> "")
                            Dim atla = False
                            If ilkKelime IsNot Nothing Then
                                Dim m = Regex.Replace(Birlestir(cur), "\s+", " ").Trim().ToUpperInvariant()
                                ' These statements are dropped rather than sent.
                                atla = m.StartsWith("SET XACT_ABORT") OrElse m.StartsWith("SET NOCOUNT") OrElse
                                       m = "BEGIN TRAN" OrElse m = "BEGIN TRANSACTION" OrElse m = "COMMIT" OrElse
                                       m = "COMMIT TRAN" OrElse m = "COMMIT TRANSACTION"
                            End If
                            If Not atla Then sonuc.Add(cur)
                            cur = New List(Of Tok)
                            ilk = "" : values = False
                        End Sub
            For i = 0 To t.Count - 1
                Dim x = t(i)
                If x.Kind <> K.Str Then
                    If x.Text = "(" Then d += 1
                    If x.Text = ")" Then d -= 1
                    If d = 0 AndAlso x.Text = ";" Then kapat() : Continue For
                    If d = 0 AndAlso x.Kind = K.Word Then
                        Dim u = x.Text.ToUpperInvariant()
                        If ilk <> "" Then
                            Dim yeni = False
                            Select Case u
                                Case "INSERT", "DELETE", "BEGIN", "COMMIT", "DECLARE"
                                    yeni = True
                                Case "UPDATE"
                                    yeni = True
                                Case "SELECT"
                                    Dim p = Onceki(t, i)
                                    If ilk = "INSERT" Then
                                        yeni = values
                                    ElseIf ilk = "UPDATE" OrElse ilk = "DELETE" Then
                                        yeni = True
                                    ElseIf ilk = "SELECT" Then
                                        yeni = Not Is_(t, p, "UNION", "ALL", "EXCEPT", "INTERSECT", "(")
                                    End If
                            End Select
                            If yeni Then kapat()
                        End If
                        If ilk = "" Then ilk = u
                        If u = "VALUES" Then values = True
                    End If
                End If
                cur.Add(x)
            Next
            kapat()
            Return sonuc
        End Function

        '--- CROSS/OUTER APPLY -> LATERAL -------------------------------------------------------------

        Private Sub Apply(t As List(Of Tok))
            ' OUTER APPLY (SELECT ...) x becomes LEFT JOIN LATERAL (SELECT ...) x ON TRUE. CROSS
            ' APPLY becomes CROSS JOIN LATERAL.
            For i = 0 To t.Count - 1
                If Not Is_(t, i, "CROSS", "OUTER") Then Continue For
                Dim a = Sonraki(t, i)
                If Not Is_(t, a, "APPLY") Then Continue For
                Dim dis = Is_(t, i, "OUTER")
                t(i).Text = If(dis, "LEFT JOIN", "CROSS JOIN")
                t(a).Text = "LATERAL"
                If dis Then
                    Dim ac = Sonraki(t, a)
                    Dim takma = Sonraki(t, Kapanis(t, ac))
                    If Is_(t, takma, "AS") Then takma = Sonraki(t, takma)
                    t(takma).Text &= " ON TRUE"
                End If
            Next
        End Sub

        '--- DELETE a FROM t a JOIN ... / UPDATE a SET ... FROM t a ... --------------------------------

        Private Sub OrtakTablo(t As List(Of Tok))
            ' "DELETE d FROM Det d JOIN Bas b ON b.Id=d.BasId WHERE b.K=1" becomes "DELETE FROM
            ' Det d USING Det d_x JOIN Bas b ON b.Id=d_x.BasId WHERE d.ctid=d_x.ctid AND (b.K=1)".
            ' An UPDATE is rewritten the same way, keeping its FROM.
            Dim ilk = Sonraki(t, -1)
            If Not Is_(t, ilk, "DELETE", "UPDATE") Then Return
            Dim takma = Sonraki(t, ilk)
            If takma >= t.Count OrElse t(takma).Kind <> K.Word OrElse Is_(t, takma, "FROM") Then Return
            If Is_(t, Sonraki(t, takma), ".") Then Return
            Dim guncelle = Is_(t, ilk, "UPDATE")
            Dim setBas = -1
            If guncelle Then
                setBas = Sonraki(t, takma)
                If Not Is_(t, setBas, "SET") Then Return
            End If
            ' FROM and WHERE at depth 0
            Dim d = 0, fromI = -1, whereI = -1
            For j = takma + 1 To t.Count - 1
                If Is_(t, j, "(") Then d += 1
                If Is_(t, j, ")") Then d -= 1
                If d = 0 AndAlso fromI < 0 AndAlso Is_(t, j, "FROM") Then fromI = j
                If d = 0 AndAlso fromI >= 0 AndAlso whereI < 0 AndAlso Is_(t, j, "WHERE") Then whereI = j
            Next
            If fromI < 0 Then Return
            Dim fromBit = If(whereI < 0, t.Count - 1, whereI - 1)
            ' the table that carries the alias
            Dim ad = t(takma).Text, tablo As String = Nothing, yeniAd = ad & "_x"
            For j = fromI + 1 To fromBit
                If t(j).Kind = K.Word AndAlso String.Equals(t(j).Text, ad, StringComparison.OrdinalIgnoreCase) AndAlso Not Is_(t, Sonraki(t, j), ".") AndAlso Not Is_(t, Onceki(t, j), ".") Then
                    Dim p = Onceki(t, j)
                    If Is_(t, p, "AS") Then p = Onceki(t, p)
                    Dim bas = p
                    While Is_(t, Onceki(t, bas), ".") : bas = Onceki(t, Onceki(t, bas)) : End While
                    tablo = Metin(t, bas, p)
                End If
            Next
            If tablo Is Nothing Then Return
            For j = fromI + 1 To fromBit
                If t(j).Kind = K.Word AndAlso String.Equals(t(j).Text, ad, StringComparison.OrdinalIgnoreCase) AndAlso Not Is_(t, Onceki(t, j), ".") Then t(j).Text = yeniAd
            Next
            Dim kosul = ad & ".ctid=" & yeniAd & ".ctid"
            If whereI >= 0 Then
                t(whereI).Text = "WHERE " & kosul & " AND ("
                t.Add(New Tok(K.Sym, ")"))
            Else
                t.Add(New Tok(K.Space, " WHERE " & kosul))
            End If
            If guncelle Then
                t(ilk).Text = "UPDATE " & tablo
            Else
                t(ilk).Text = "DELETE FROM " & tablo
                t(fromI).Text = "USING"
            End If
        End Sub

        '--- TOP n -> LIMIT n --------------------------------------------------------------------------

        Private Sub Top(t As List(Of Tok))
            ' "SELECT TOP 1 Ad FROM t ORDER BY Ad" ends "ORDER BY Ad LIMIT 1". LIMIT goes before
            ' the ")" closing a subquery or a depth-0 UNION, EXCEPT or INTERSECT.
            Dim i = -1
            While i + 1 < t.Count
                i += 1
                If Not Is_(t, i, "SELECT") Then Continue While
                Dim j = Sonraki(t, i)
                If Is_(t, j, "DISTINCT") Then j = Sonraki(t, j)
                If Not Is_(t, j, "TOP") Then Continue While
                Dim n As String
                Dim sayiI = Sonraki(t, j)
                If Is_(t, sayiI, "(") Then
                    Dim kp = Kapanis(t, sayiI)
                    n = Metin(t, sayiI + 1, kp - 1).Trim()
                    Sil(t, j, kp)
                Else
                    n = t(sayiI).Text
                    Sil(t, j, sayiI)
                End If
                ' end of this SELECT: a closing parenthesis below it, or the end of the statement
                Dim d = 0, son = t.Count
                For m = i + 1 To t.Count - 1
                    If Is_(t, m, "(") Then d += 1
                    If Is_(t, m, ")") Then
                        d -= 1
                        If d < 0 Then son = m : Exit For
                    End If
                    If d = 0 AndAlso Is_(t, m, "UNION", "EXCEPT", "INTERSECT") Then son = m : Exit For
                Next
                t.Insert(son, New Tok(K.Space, " LIMIT " & n & " "))
            End While
        End Sub

        '--- CONVERT, TRY_CONVERT, CAST types, DATEDIFF units, '1900' dates ---------------------------

        Private Sub Fonksiyonlar(t As List(Of Tok))
            ' Walks backwards so inner calls are rewritten first; their new text, held in one
            ' token, is then read as part of the outer call's arguments.
            For i = t.Count - 1 To 0 Step -1
                If t(i).Kind = K.Str Then
                    ' SQL Server reads a bare year as 1 January of it
                    If Regex.IsMatch(t(i).Text, "^'\d{4}'$") AndAlso Is_(t, Onceki(t, i), "=", "<>", "!=", "<", ">", "<=", ">=") Then
                        t(i).Text = "'" & t(i).Text.Substring(1, 4) & "-01-01'"
                    End If
                    Continue For
                End If
                If Not Is_(t, Sonraki(t, i), "(") Then Continue For
                Dim ac = Sonraki(t, i)
                Select Case t(i).Text.ToUpperInvariant()
                    ' Any style argument is dropped. For example, TRY_CONVERT(int, x) gives
                    ' try_int(CAST(x AS text)), and a type without a try_ helper gets a plain
                    ' CAST.
                    Case "CONVERT", "TRY_CONVERT"
                        Dim kp = Kapanis(t, ac)
                        Dim args = Argumanlar(t, ac, kp)
                        Dim tip = PgTip(args(0))
                        Dim deger = args(1)
                        Dim yeni As String
                        If t(i).Text.ToUpperInvariant() = "CONVERT" Then
                            yeni = "CAST(" & deger & " AS " & tip & ")"
                        Else
                            Dim f = TryFonksiyon(tip)
                            yeni = If(f Is Nothing, "CAST(" & deger & " AS " & tip & ")", f & "(CAST(" & deger & " AS text))")
                        End If
                        Sil(t, ac, kp)
                        t(i).Text = yeni
                    Case "CAST"
                        Dim kp = Kapanis(t, ac)
                        Dim d = 0, asI = -1
                        For j = ac To kp
                            If Is_(t, j, "(") Then d += 1
                            If Is_(t, j, ")") Then d -= 1
                            If d = 1 AndAlso Is_(t, j, "AS") Then asI = j
                        Next
                        If asI > 0 Then
                            Dim tip = PgTip(Metin(t, asI + 1, kp - 1))
                            Sil(t, asI + 1, kp - 1)
                            t(asI).Text = "AS " & tip
                        End If
                    Case "DATEDIFF"
                        Dim b = Sonraki(t, ac)
                        ' DATEDIFF(DAY, a, b) becomes DATEDIFF('day', a, b).
                        If t(b).Kind = K.Word Then t(b).Text = "'" & t(b).Text.ToLowerInvariant() & "'"
                End Select
            Next
        End Sub

        Private Function Argumanlar(t As List(Of Tok), ac As Integer, kp As Integer) As List(Of String)
            Dim l As New List(Of String)
            Dim d = 0, bas = ac + 1
            For j = ac + 1 To kp - 1
                If Is_(t, j, "(") Then d += 1
                If Is_(t, j, ")") Then d -= 1
                If d = 0 AndAlso Is_(t, j, ",") Then l.Add(Metin(t, bas, j - 1).Trim()) : bas = j + 1
            Next
            l.Add(Metin(t, bas, kp - 1).Trim())
            Return l
        End Function

        Private Function PgTip(sqlServerTipi As String) As String
            Dim s = Regex.Replace(sqlServerTipi.Trim(), "\s+", " ")
            Dim u = s.ToUpperInvariant()
            If Regex.IsMatch(u, "^N?VARCHAR\s*\(\s*MAX\s*\)$") Then Return "text"
            If u.StartsWith("NVARCHAR") Then Return "varchar" & s.Substring(8)
            If u.StartsWith("NCHAR") Then Return "char" & s.Substring(5)
            Select Case u
                Case "DATETIME", "DATETIME2", "SMALLDATETIME" : Return "timestamp"
                Case "BIT" : Return "boolean"
                Case "TINYINT" : Return "smallint"
                Case "UNIQUEIDENTIFIER" : Return "uuid"
                Case "MONEY" : Return "numeric(19,4)"
                Case "FLOAT" : Return "double precision"
                Case "IMAGE" : Return "bytea"
            End Select
            If u.StartsWith("VARBINARY") Then Return "bytea"
            Return s
        End Function

        Private Function TryFonksiyon(tip As String) As String
            Dim u = tip.ToLowerInvariant()
            If u = "int" OrElse u = "integer" Then Return "try_int"
            If u = "bigint" Then Return "try_bigint"
            If u.StartsWith("decimal") OrElse u.StartsWith("numeric") Then Return "try_numeric"
            If u = "date" Then Return "try_date"
            If u = "timestamp" Then Return "try_timestamp"
            Return Nothing
        End Function

    End Module

End Namespace

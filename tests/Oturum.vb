''' <summary>Testlerin ortak hazırlığı: oturumu programın başlangıcı gibi doldurur.</summary>
Friend Module Oturum
    Private hazir As Boolean

    Friend Sub Hazirla()
        If hazir Then Return
        Dim hata = PelviVia.Definition.Program.Baslat()
        If hata IsNot Nothing Then Throw New InvalidOperationException(hata)
        Diyalog.Baslat()
        hazir = True
    End Sub
End Module

''' <summary>Reads and writes the test database directly, to set up rows and read results back.</summary>
Friend Module Veri
    ''' <summary>Runs the SQL with @p0, @p1 ... bound to the values; returns the rows it selects.</summary>
    Friend Function Sorgu(sql As String, ParamArray degerler As Object()) As DataTable
        ' The program's SqlClient (the stand-in) shares its names with the framework's, so its types are
        ' reached through the session's command.
        Dim oturum = ObredexCommon.Islemler.Command
        Using cn = CType(Activator.CreateInstance(oturum.Connection.GetType(), oturum.Connection.ConnectionString), IDisposable)
            Dim cmd As Object = Activator.CreateInstance(oturum.GetType(), sql, cn)
            For i = 0 To degerler.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, degerler(i))
            Next
            Dim tablo As New DataTable
            Dim da As Object = Activator.CreateInstance(oturum.GetType().Assembly.GetType("System.Data.SqlClient.SqlDataAdapter"), cmd)
            da.Fill(tablo)
            Return tablo
        End Using
    End Function

    ''' <summary>The first value the SQL selects (Nothing when it selects no row), as ExecuteScalar gives it; also runs INSERT/DELETE.</summary>
    Friend Function Deger(sql As String, ParamArray degerler As Object()) As Object
        Dim tablo = Sorgu(sql, degerler)
        Return If(tablo.Rows.Count = 0, Nothing, tablo.Rows(0)(0))
    End Function

    ''' <summary>A short text no other row of the run holds.</summary>
    Friend Function Benzersiz() As String
        Return Guid.NewGuid.ToString("N").Substring(0, 6).ToUpperInvariant
    End Function

    Friend Function Sayi(sql As String, ParamArray degerler As Object()) As Integer
        Return CInt(Deger(sql, degerler))
    End Function
End Module

Namespace Global.PelviVia.Library

    ''' <summary>
    ''' Default values for new personnel cards, shared by the whole session: read from TIK_TANONDEGER
    ''' the first time they are used; FrmTanimOnDeger sets them after it saves that table.
    ''' </summary>
    Public NotInheritable Class ITanim
        Private Sub New()
        End Sub

        Shared Sub New()
            Using cn As New SqlClient.SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString),
                  cmd As New SqlClient.SqlCommand("SELECT * FROM [" & ObredexCommon.Islemler.IKName.Replace("]", "]]") & "]..TIK_TANONDEGER", cn)
                cn.Open()
                Using dr = cmd.ExecuteReader()
                    If Not dr.Read() Then Return
                    Dim deger = Function(ad As String) If(IsDBNull(dr(ad)), Nothing, dr(ad))
                    Cinsiyet = dr("ONDEGERCINSIYET").ToString() = "1"
                    Firma = deger("ONDEGERFIRMA") : IsYeri = deger("ONDEGERISYERI") : Gorev = deger("ONDEGERGOREV") : Departman = deger("ONDEGERDEPARTMAN")
                    SigortaTur = dr("ONDEGERSIGORTATUR").ToString() : IstihdamDurum = dr("ONDEGERISTIHDAM").ToString()
                    BankAd = dr("ONDEGERBANKAD").ToString() : BankSube = dr("ONDEGERBANKSUBE").ToString() : BankSubeKod = dr("ONDEGERBANKSUBEKOD").ToString()
                    Ozkod1 = dr("ONDEGEROZKOD1").ToString() : Ozkod2 = dr("ONDEGEROZKOD2").ToString() : Ozkod3 = dr("ONDEGEROZKOD3").ToString()
                    Ozkod4 = dr("ONDEGEROZKOD4").ToString() : Ozkod5 = dr("ONDEGEROZKOD5").ToString()
                End Using
            End Using
        End Sub

        ''' <summary>
        ''' False for the first choice of the gender list, True for the second.
        ''' </summary>
        Public Shared Property Cinsiyet As Boolean
        ''' <summary>
        ''' Ids of the firm (TIK_TANSIRKET), workplace (TIK_SICIL), occupation (TIK_TANMESLEK) and
        ''' department (TIK_TANDEPARTMAN), as the lookup editors hold them.
        ''' </summary>
        Public Shared Property Firma As Object
        Public Shared Property IsYeri As Object
        Public Shared Property Gorev As Object
        Public Shared Property Departman As Object
        Public Shared Property SigortaTur As String = ""
        Public Shared Property IstihdamDurum As String = ""
        Public Shared Property BankAd As String = ""
        Public Shared Property BankSube As String = ""
        Public Shared Property BankSubeKod As String = ""
        Public Shared Property Ozkod1 As String = ""
        Public Shared Property Ozkod2 As String = ""
        Public Shared Property Ozkod3 As String = ""
        Public Shared Property Ozkod4 As String = ""
        Public Shared Property Ozkod5 As String = ""
    End Class

End Namespace

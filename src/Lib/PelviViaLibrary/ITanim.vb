Namespace Global.PelviVia.Library

    ''' <summary>
    ''' Default values for new personnel cards, shared by the whole session. FrmTanimOnDeger sets
    ''' them after it saves TIK_TANONDEGER.
    ''' </summary>
    Public NotInheritable Class ITanim
        Private Sub New()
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

Namespace Global.PelviVia.Library

    ''' <summary>
    ''' Status filter of the lookups: active records, passive records or all of them.
    ''' </summary>
    Public Enum DurumTip As Integer
        Pasif = 0
        Aktif = 1
        Tumu = 2
    End Enum

End Namespace

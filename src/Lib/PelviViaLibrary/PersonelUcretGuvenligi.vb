Imports System.Data.SqlClient

Namespace Global.PelviVia.Library

    ''' <summary>
    ''' Access to personnel pay data. Every kind of access needs the pay-view right of the session
    ''' user; exporting the requested data also needs the export right.
    ''' </summary>
    Public NotInheritable Class PersonelUcretGuvenligi
        Private Sub New()
        End Sub

        Public Enum Erisim As Integer
            Goruntule = 0
            Goruntuleme = 1
            Duzenleyebilir = 2
            IstenilenVeri = 3
            UcretOnyukleVeBordroAnlamasi = 4
        End Enum

        ''' <summary>
        ''' Pay columns of TIK_PERSONEL.
        ''' </summary>
        Private Shared ReadOnly HassasAlanlar As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {"PERNETMAAS", "PERDIGERMAAS"}

        Public Shared Function Yetkili(erisim As Erisim, uyari As Boolean) As Boolean
            Dim Yetki As New ObredexCommon.Obredex.Yetki.Controls(ObredexCommon.Islemler.KulInfo.KULYETKIKOD, ObredexCommon.Islemler.Command)
            If Not Yetki.Personel(ObredexCommon.Obredex.Yetki.Personel.PersonelMaasGoruntule, uyari) Then Return False
            If erisim = Erisim.IstenilenVeri Then Return Yetki.Personel(ObredexCommon.Obredex.Yetki.Personel.Disa_VeriAktar, uyari)
            Return True
        End Function

        Public Shared Function HassasAlan(alan As String) As Boolean
            Return alan IsNot Nothing AndAlso HassasAlanlar.Contains(alan.Trim)
        End Function

        ''' <summary>
        ''' The select list for TIK_PERSONEL under the given alias: every column when the user may
        ''' see pay data, otherwise every column but the pay columns.
        ''' </summary>
        Public Shared Function SecimAlanlari(cn As SqlConnection, db As String, takmaAd As String, erisim As Erisim) As String
            If Yetkili(erisim, False) Then Return takmaAd & ".*"
            Dim Sema As DataTable = Repository.Tablo(cn, "SELECT TOP 0 * FROM " & Repository.Vt(db) & "..TIK_PERSONEL")
            Return String.Join(",", Sema.Columns.Cast(Of DataColumn)().
                               Where(Function(c) Not HassasAlan(c.ColumnName)).
                               Select(Function(c) takmaAd & "." & c.ColumnName))
        End Function
    End Class

End Namespace

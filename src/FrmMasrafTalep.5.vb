' Holds the plain data shapes for an expense request form: an amount ceiling, a field-only record
' class, and integer-backed enums for request status and action type.
Imports DevExpress.XtraEditors

Partial Public Class FrmMasrafTalep
    Inherits XtraForm

    ''' <summary>
    ''' Has sixteen integer digits and two fraction digits, and Decimal stores it exactly.
    ''' </summary>
    Private Const EnFazlaTutar As Decimal = 9999999999999999.99D

    Friend Class MasrafTalepBilgisi
        Public Id As Integer
        Public PersonelId As Integer
        Public TurId As Integer
        Public AmirId As Integer
        Public Gun As Integer
        Public Surum As Byte()
        Public Tarih As Date
        ''' <summary>
        ''' Gidis and Donus are nullable, so either date may be absent.
        ''' </summary>
        Public Gidis As Date?
        Public Donus As Date?
        Public Harcirah As Boolean
        Public Neden As String
        Public Sehir As String
        Public Notlar As String
        Public ParaBirimi As String
        Public GunlukTutar As Decimal
        Public Tutar As Decimal
    End Class

    ''' <summary>
    ''' Each member has an explicit number, so its integer value stays fixed even if members are
    ''' reordered.
    ''' </summary>
    Public Enum MasrafTalepDurum As Integer
        Bekliyor = 0
        Onaylandi = 1
        Reddedildi = 2
        Odendi = 3
        KismenOdendi = 4
    End Enum

    Public Enum MasrafTalepIslem As Integer
        Olusturma = 0
        Guncelleme = 1
        Onay = 2
        Ret = 3
        Odeme = 4
    End Enum
End Class

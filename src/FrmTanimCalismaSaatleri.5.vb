' Holds plain data shapes for a work-hours definition. Each CalismaTanimi carries its own header
' values plus its lists of CalismaDilimi and MolaBilgisi, and both the slices and the day itself
' are tagged with a PuantajBordroAlani value. These types hold no behaviour and share no state
' beyond what a CalismaTanimi instance owns.
Imports PelviVia.DataModel

Partial Public Class FrmTanimCalismaSaatleri
    Inherits DevExpress.XtraEditors.XtraForm

    Public Enum PuantajBordroAlani
        AD
        YillikIzin
        NormalCalisma
        Yuzde50Mesai
        Yuzde100Mesai
        UcretsizIzin
        MazeretUcretliIzin
        HaftaTatili
        ResmiTatil
    End Enum

    Friend Class CalismaDilimi
        Public Alan As PuantajBordroAlani
        Public Bas As Integer
        Public Bit As Integer
        Public MinDakika As Integer
        ''' <summary>
        ''' Nullable, so a slice may leave this bound unset, while MinDakika is a plain Integer and
        ''' defaults to zero.
        ''' </summary>
        Public MaxDakika As Integer?
    End Class

    Friend Class MolaBilgisi
        Public Ad As String
        Public Bas As Integer
        Public Bit As Integer
        Public Dus As Boolean
    End Class

    Friend Class CalismaTanimi
        Public Id As Integer
        Public Surum As Byte()
        Public Kod As String
        Public Ad As String
        Public Giris As Integer
        Public Cikis As Integer
        Public GunDonum As Integer
        Public GunBitis As Integer
        ''' <summary>
        ''' These four are nullable, so each can be left unset on its own. The other Integer fields
        ''' here default to zero instead.
        ''' </summary>
        Public ErkenGiris As Integer?
        Public GecGiris As Integer?
        Public ErkenCikis As Integer?
        Public GecCikis As Integer?
        Public OnceNormal As Boolean
        Public ErtesiGuneSay As Boolean
        Public GunEkle As Boolean
        Public Aktif As Boolean
        Public GunAlani As PuantajBordroAlani
        Public GunEsik As Integer
        Public VardiyaGrup As String = ""
        Public GunTuru As Integer
        Public Yuvarlama As Integer

        ''' <summary>
        ''' Both lists start empty on every new instance, so callers can add to them without first
        ''' checking for Nothing.
        ''' </summary>
        Public Dilimler As New List(Of CalismaDilimi)
        Public Molalar As New List(Of MolaBilgisi)
    End Class

End Class

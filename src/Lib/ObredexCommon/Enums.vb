Namespace Global.ObredexCommon.Obredex.Enums

    ''' <summary>Modül kodları (SIRKET..RESIMLER.RESIMMODUL, IK..TOZKOD.MODUL).</summary>
    Public Enum Moduller
        ''' <summary>
        ''' This Moduller differs from the Design.Moduller enum in the next namespace, so the
        ''' imports of a file decide which one the name reaches.
        ''' </summary>
        Arac = 120
        Sofor = 121
    End Enum

    ''' <summary>Resim konuları (SIRKET..RESIMLER.RESIMKONU).</summary>
    Public Enum AracKonu
        ''' <summary>
        ''' AracKonu values are separate from Moduller values, even where the member names match.
        ''' </summary>
        Arac = 1
        Resimler = 2
    End Enum

End Namespace

Namespace Global.ObredexCommon.Obredex.Enums.Design

    ''' <summary>Rapor tasarımlarının modülleri (ObredexForms.FrmListDizaynTip).</summary>
    Public Enum Moduller
        ''' <summary>
        ''' These values hold report design modules and are not interchangeable with Enums.Moduller
        ''' codes.
        ''' </summary>
        Arac_Task = 1
        IzinTippi = 2
        Sofor_Task = 3
    End Enum

End Namespace

Imports System.Data.SqlClient

Namespace Global.ObredexCommon.Obredex.Yetki

    ''' <summary>
    ''' Yetki denetimi: kullanıcının yetki profilinin (KULYETKIKOD) bir modüldeki yetkisi
    ''' MasterName..TKULYETKI'de (YETKIKOD, MODUL, YETKI) bir satır olarak verilmişse vardır.
    ''' Bir modülün yetkileri ilk sorulduğunda bir kez okunur.
    ''' </summary>
    Public Class Controls
        ''' <summary>
        ''' Profile code, trimmed. When it is empty, no query runs and every module gets an empty
        ''' set, so every check returns False.
        ''' </summary>
        Private ReadOnly YetkiKod As String
        ''' <summary>
        ''' Only the connection string is kept from the given command. Each module's first read
        ''' opens its own connection, so the state of the caller's connection never matters. A
        ''' command without a Connection fails here with a NullReferenceException.
        ''' </summary>
        Private ReadOnly BaglantiCumlesi As String
        ''' <summary>
        ''' Cache of granted right numbers, keyed by module name ("Arac", "Personel", "Puantaj"). A
        ''' set is filled once and kept for the life of this object, so rows changed in TKULYETKI
        ''' afterwards are not seen by this instance.
        ''' </summary>
        Private ReadOnly Verilenler As New Dictionary(Of String, HashSet(Of Integer))

        ''' <summary>
        ''' A Nothing code becomes "" and surrounding spaces are dropped, so "  K1 " is looked up as
        ''' "K1".
        ''' </summary>
        Public Sub New(yetkiKod As String, komut As SqlCommand)
            Me.YetkiKod = If(yetkiKod, "").Trim
            BaglantiCumlesi = komut.Connection.ConnectionString
        End Sub

        ''' <summary>
        ''' Passes the member's number and name. For example, Arac.Sil becomes Denetle("Arac", 1012,
        ''' "Sil", uyari). Rights of 1000 and above are not tied to AracModulu here; that check is
        ''' left to the caller.
        ''' </summary>
        Public Function Arac(izin As Yetki.Arac, Optional uyari As Boolean = True) As Boolean
            Return Denetle("Arac", CInt(izin), izin.ToString, uyari)
        End Function

        ''' <summary>
        ''' Personel.Sil is 74 under module "Personel", while Arac.Sil is 1012 under "Arac". The
        ''' module string keeps equal names and equal numbers of different enums apart.
        ''' </summary>
        Public Function Personel(izin As Yetki.Personel, Optional uyari As Boolean = True) As Boolean
            Return Denetle("Personel", CInt(izin), izin.ToString, uyari)
        End Function

        ''' <summary>
        ''' Puantaj.PuantajAktar is 1 under module "Puantaj", so it does not clash with
        ''' Personel.Puantaj = 1 or Arac.Misafir = 1.
        ''' </summary>
        Public Function Puantaj(izin As Yetki.Puantaj, Optional uyari As Boolean = True) As Boolean
            Return Denetle("Puantaj", CInt(izin), izin.ToString, uyari)
        End Function

        ''' <summary>
        ''' The result depends only on whether the number is in the module's set. uyari only decides
        ''' whether a denial also shows a message naming the module and member, for example "(Arac:
        ''' Sil)". Passing False lets a caller test a right without any message.
        ''' </summary>
        Private Function Denetle(modul As String, izin As Integer, ad As String, uyari As Boolean) As Boolean
            Dim yetkili = Yetkiler(modul).Contains(izin)
            If Not yetkili AndAlso uyari Then
                Dim Msg As New Editors.Messages(Islemler.ApplicationName)
                Msg.Mesaj("Bu işlem için yetkiniz bulunmuyor." & vbCrLf & "(" & modul & ": " & ad & ")", True)
            End If
            Return yetkili
        End Function

        ''' <summary>
        ''' On the first request for a module, reads every YETKI row for this profile and module and
        ''' stores the set. Later requests return the same set without touching the database. If the
        ''' query throws, nothing is stored and the next request tries again.
        ''' </summary>
        Private Function Yetkiler(modul As String) As HashSet(Of Integer)
            Dim liste As HashSet(Of Integer) = Nothing
            If Verilenler.TryGetValue(modul, liste) Then Return liste
            liste = New HashSet(Of Integer)
            ' An empty profile code skips the query. The empty set is still cached below, so the
            ' module is never queried for this object.
            If YetkiKod <> "" Then
                Using Baglan As New SqlConnection(BaglantiCumlesi),
                      Komut As New SqlCommand("SELECT YETKI FROM [" & Islemler.MasterName.Replace("]", "]]") & "]..TKULYETKI WHERE YETKIKOD=@YETKIKOD AND MODUL=@MODUL", Baglan)
                    Komut.Parameters.AddWithValue("@YETKIKOD", YetkiKod)
                    Komut.Parameters.AddWithValue("@MODUL", modul)
                    ' The connection is opened only for this read. The Using blocks close the
                    ' reader and the connection even when reading throws.
                    Baglan.Open()
                    Using Dr = Komut.ExecuteReader()
                        While Dr.Read()
                            ' Duplicate rows collapse in the HashSet. A NULL YETKI cannot be
                            ' turned into an Integer by CInt, so it throws, and the module is left
                            ' uncached.
                            liste.Add(CInt(Dr("YETKI")))
                        End While
                    End Using
                End Using
            End If
            ' Stored only after all rows are read, so a partly read set is never cached.
            Verilenler(modul) = liste
            Return liste
        End Function
    End Class

    ''' <summary>
    ''' Ziyaretçi yetkileri, Obredex.Yetki.IKMisafir... yazılışıyla (Arac türünde; değerleri Arac'taki aynı adlı üyelerdir).
    ''' </summary>
    Public Module MisafirYetkileri
        ''' <summary>
        ''' Each constant copies the Arac member of the same name. Passing
        ''' Obredex.Yetki.IKMisafirKayitGoruntule to Controls.Arac therefore checks number 9 under
        ''' module "Arac".
        ''' </summary>
        Public Const IKMisafirKayitGoruntule As Arac = Arac.IKMisafirKayitGoruntule
        Public Const IKMisafirGunlukListe As Arac = Arac.IKMisafirGunlukListe
        Public Const IKMisafirYayaKayitEkle As Arac = Arac.IKMisafirYayaKayitEkle
        Public Const IKMisafirYayaKayitlariDegistir As Arac = Arac.IKMisafirYayaKayitlariDegistir
        Public Const IKMisafirAracliKayitEkle As Arac = Arac.IKMisafirAracliKayitEkle
        Public Const IKMisafirAracliKayitlariDegistir As Arac = Arac.IKMisafirAracliKayitlariDegistir
        Public Const IKMisafirYayaKayitlariDegistirCikisDurumu As Arac = Arac.IKMisafirYayaKayitlariDegistirCikisDurumu
        Public Const IKMisafirAracliKayitlariDegistirCikisDurumu As Arac = Arac.IKMisafirAracliKayitlariDegistirCikisDurumu
    End Module

    ''' <summary>
    ''' Araç, şoför ve ziyaretçi yetkileri (TKULYETKI.MODUL = 'Arac'). 1000 ve üstü araç modülünün yetkileridir
    ''' ve çağıran önce AracModulu'nu denetler; 1000'in altındakiler için 0 denetlenir (FrmArac.YetkiKontrol).
    ''' </summary>
    Public Enum Arac
        ' Ziyaretçi (misafir) giriş-çıkış yetkileri: 1000'in altında, ana yetkileri 0.
        Misafir = 1
        ''' <summary>
        ''' Every number in these enums is compared with TKULYETKI.YETKI as stored. Renumbering a
        ''' member makes existing rows grant a different right, and a new member needs an unused
        ''' number in its enum.
        ''' </summary>
        Misafir_Personel = 2
        Misafir_Kart = 3
        Misafir_Arac_Cikis = 4
        Misafir_Cikis = 5
        Misafir_Rapor = 6
        Misafir_Filtre = 7
        Misafir_Arac_Takibi = 8
        ''' <summary>
        ''' The values 9 to 16 are reused by the constants in MisafirYetkileri. Changing them here
        ''' changes those constants too.
        ''' </summary>
        IKMisafirKayitGoruntule = 9
        IKMisafirGunlukListe = 10
        IKMisafirYayaKayitEkle = 11
        IKMisafirYayaKayitlariDegistir = 12
        IKMisafirAracliKayitEkle = 13
        IKMisafirAracliKayitlariDegistir = 14
        IKMisafirYayaKayitlariDegistirCikisDurumu = 15
        IKMisafirAracliKayitlariDegistirCikisDurumu = 16

        ' Araç modülü: 1000 ve üstü; her biri önce AracModulu ister.
        AracModulu = 1000
        ' FrmArac.10
        AracTanimKarti = 1001
        AracDegisiklikleriKaydet = 1002
        AracImza = 1003
        AracCezaYazdir = 1004
        AracMuayeneYazdir = 1005
        AracBakimYazdir = 1006
        AracSeferdenYazdir = 1007
        ' FrmArac.11
        Ekle = 1008
        Guncelle = 1009
        Listele = 1010
        Kopyala = 1011
        ''' <summary>
        ''' Sil is 1012 here, but Personel also has a Sil (74). Which one is checked depends on the
        ''' method called, not on the name.
        ''' </summary>
        Sil = 1012
        Yazdir = 1013
        FotoGoruntule = 1014
        FotoEkle = 1015
        FotoSil = 1016
        Gezinme = 1017
        SigortaGoruntule = 1018
        SigortaListele = 1019
        SigortaEkle = 1020
        SigortaGuncelle = 1021
        SigortaSil = 1022
        MtvGoruntule = 1023
        MtvListele = 1024
        MtvEkle = 1025
        MtvGuncelle = 1026
        MtvSil = 1027
        CezaGoruntule = 1028
        CezaEkle = 1029
        CezaGuncelle = 1030
        CezaSil = 1031
        MuayeneGoruntule = 1032
        MuayeneEkle = 1033
        MuayeneGuncelle = 1034
        MuayeneSil = 1035
        BakimGoruntule = 1036
        BakimEkle = 1037
        BakimGuncelle = 1038
        BakimSil = 1039
        CezaYazdir = 1040
        MuayeneYazdir = 1041
        BakimYazdir = 1042
        SeferGoruntule = 1043
        SeferListele = 1044
        SeferEkle = 1045
        SeferGuncelle = 1046
        SeferDonusGuncelle = 1047
        SeferSil = 1048
        SeferYazdir = 1049
        ' FrmArac.3
        Goruntuleme = 1050
        ' FrmArac.4
        AracAcKartlari = 1051
        Sigorta = 1052
        MTV = 1053
        Ceza = 1054
        Tuv = 1055
        Bakim = 1056
        Fotograf = 1057
        AracKartiKaydetAc = 1058
        AracKartiKaydet = 1059
        AracListesi = 1060
        SigortaDuzenle = 1061
        ' FrmArac.5
        MotorluTasitKaydiGor = 1062
        YeniAracKaydiEkle = 1063
        CezaDuzenle = 1064
        CezaGor = 1065
        BilgiDuzenle = 1066
        BilgiBicimlendir = 1067
        ' FrmArac.6
        Silme = 1068
        ArizaKaydi = 1069
        ' FrmArac.7
        Bakım_Duzenle = 1070
        Bakım_Yeni = 1071
        Bakım_Goster = 1072
        Bakım_Sil = 1073
        ' FrmArac.8
        Okuma = 1074
        FotografEkle = 1075
        FotografListe = 1076
        Duzeltme = 1077
        YeniKayit = 1078
        FotografSil = 1079
        ExportAdmin = 1080
        ExportPolice = 1081
        ExportMTV = 1082
        ExportFoto = 1083
        ExportEkip = 1084
        SigortaDuzeltme = 1085
        SigortaYeniKayit = 1086
        MTVYeniKayit = 1087
        MTVDuzeltme = 1088
        ' FrmArac.9
        ARACSEFERKAYIT_YENI = 1089
        ARACSEFERLER_DUZENLE = 1090
        ARACSEFERKAYIT_SIL = 1091
        OZKOD_ARACSEFER_ISLE = 1092
        ARACSEFER_FOTOGRAF_DUZENLE = 1093
        ARACSEFER_FOTOGRAF_EKLE = 1094
        ARACSEFER_FOTOGRAF_SIL = 1095
        ' FrmAracGenelParametre
        TRFrmAracParameteleri = 1096
        ' FrmAracKayitBil
        SoforBilgi = 1097
        Bilgi = 1098
        SoforExport = 1099
        Export = 1100
        ' FrmAracPolice
        T_SIGORTA_ARAC_YENI = 1101
        T_SIGORTA_ARAC_DUZELT = 1102
        T_MTV_ARAC_YENI = 1103
        T_MTV_ARAC_DUZELT = 1104
        T_SIGORTA_ARAC_LISTE = 1105
        T_MTV_ARAC_LISTE = 1106
        T_SIGORTA_ARAC_DETAY = 1107
        T_MTV_ARAC_DETAY = 1108
        T_SIGORTA_ARAC_SIL = 1109
        T_MTV_ARAC_SIL = 1110
        ' FrmAracResim
        TRFrmAracSoforResimler = 1111
        TRFrmAracResimler = 1112
        ' FrmAracSefer.2
        AracSeferGuncelleme = 1113
        ' FrmAracSefer.3
        EditingSefer = 1114
        EditingSeferDonus = 1115
        NewSefer = 1116
        DelSefer = 1117
        ViewSeferRecord = 1118
        ' FrmAracSefer.4
        SeferBilgileri_Gor = 1119
        SeferBilgileri_Listele = 1120
        SeferBilgileri_Coklu = 1121
        SeferBilgileri_Ekle = 1122
        SeferBilgileri_Sil = 1123
        SeferBilgileri_Export = 1124
        SeferBilgileri_Guncelle = 1125
        SeferBilgileri_Donus = 1126
        ' FrmAracSeferListesi
        Sefer_Listele = 1127
        Sefer_Ac = 1128
        Sefer_Ekle = 1129
        Sefer_Ver = 1130
        ' FrmSofor.2
        DuzeltmeYetki = 1131
        GirisYetki = 1132
        ' FrmSofor.3
        SoforTanimlamaEkleme = 1133
        SoforTanimlamaDuzeltme = 1134
        SoforTanimlamaSilme = 1135
        SoforTanimlamaRapor = 1136
        SoforTanimlamaYazdirma = 1137
        SoforTanimlamaKayitBilgisi = 1138
        ' FrmSoforListesi
        SoforListeleme = 1139
        SoforDuzenleme = 1140
        SoforTanimlama = 1141
        SoforDisaAktarma = 1142
        ' FrmArac.11
        CezaListele = 1143
        ''' <summary>
        ''' CezaListele, MuayeneListele and BakimListele belong to FrmArac.11 but take the numbers
        ''' after every other Arac right, 1143 to 1145.
        ''' </summary>
        MuayeneListele = 1144
        BakimListele = 1145
    End Enum

    ''' <summary>İnsan kaynakları yetkileri (TKULYETKI.MODUL = 'Personel').</summary>
    Public Enum Personel
        ' AylikPuantajIslemleri
        Puantaj = 1
        ''' <summary>
        ''' Personel rights run without gaps from 1 to 74. Puantaj = 1 in this enum is unrelated to
        ''' the separate Puantaj enum.
        ''' </summary>
        PuantajHesaplamaCalistir = 2
        PuantajKaydetme = 3
        PersonelMaasGoruntule = 4
        ' FrmDokuman
        Ozluk_Ekle = 5
        Ozluk_Sil = 6
        ' FrmIzinTalep
        IzinTalebiYeni = 7
        IzinTalebiDuzenle = 8
        IzinTalebiSil = 9
        IzinTalebiYazdir = 10
        IzinTalebiYonet = 11
        IzinTalepleriGoruntule = 12
        IzinTalepleriTumunuGoruntule = 13
        ' FrmListIzinTalep
        PersonelIzinTalepEkle = 14
        PersonelIzinTalepDisaAktar = 15
        ' FrmListMasrafTalep
        FrmListMasrafTalepGoster = 16
        FrmMasrafTalepGoster = 17
        FrmMasrafTalepEkle = 18
        FrmMasrafTalepAc = 19
        FrmListMasrafTalepExportYap = 20
        ' FrmMasrafTalep.2
        TalepleriGorebilsin = 21
        TalepOlusturabilsin = 22
        TalepleriYonetebilsin = 23
        TalepEkleyebilsin = 24
        TalepDuzenleyebilsin = 25
        TalepPersonelDegistirebilsin = 26
        TalepOnaylayabilsin = 27
        TalepReddedebilsin = 28
        TalepOdemeKaydedebilsin = 29
        TalepListesiniGorebilsin = 30
        ' FrmMasrafTalep.3
        PrsMasrafTalep = 31
        PrsMasrafTalepOnayBekleyen = 32
        PrsMasrafTalepOdeme = 33
        PrsMasrafTalepIslem = 34
        PrsMasrafTalepTumuuManager = 35
        PrsMasrafTalepOlustur = 36
        PrsMasrafTalepBilgiDegistir = 37
        PrsMasrafTalepPersonelDegistir = 38
        PrsMasrafTalepReddet = 39
        PrsMasrafTalepOdemeYap = 40
        PrsMasrafTalepListe = 41
        PrsMasrafTalepOnayla = 42
        PrsMasrafTurEkle = 43
        PrsMasrafTurEkleHarc = 44
        PrsMasrafTurEkleStd = 45
        PrsMasrafTurYonet = 46
        PrsMasrafTalepDokuman = 47
        ' FrmMasrafTalep.4
        F_MASRAFTALEP_OLUST = 48
        F_MASRAFTALEP_LISTEGOR = 49
        F_MASRAFTALEP_ONAYLA = 50
        F_MASRAFTALEP_REDDET = 51
        F_MASRAFTALEP_ODEMEKAYDET = 52
        F_MASRAFTALEP_TURLISTEGOR = 53
        F_MASRAFTALEP_DOKUMANAKTAR = 54
        F_MASRAFTALEP_REV_DOKUMAN = 55
        F_MASRAFTALEP_ONAY_DOKUMAN = 56
        F_MASRAFTALEP_ODEME_DOKUMAN = 57
        F_MASRAFTALEP_DUZENLE_BASKASI = 58
        F_MASRAFTALEP_DOKUMANYENI = 59
        F_MASRAFTALEP_DOKUMANSIL = 60
        ' FrmOzlukTanimlar
        DosyaTanimlariEkleme = 61
        DosyaTanimlariSilme = 62
        ' FrmTanimCalismaSaatleri.3
        TanimCalismaSaatleri = 63
        ' FrmTanimCalismaSaatleri.4
        CalismaSaatleri = 64
        ' FrmTanimIzin
        PersonelTanimlari_01 = 65
        ' FrmTanimTatil
        Tanimlamalar = 66
        ' FrmTanimUcret
        Ekle = 67
        ' FrmTanimYillikIzinParametre
        IKTANIMLAMA = 68
        ' FrmYillikCalismaPlani.2
        PersonelTanimlari = 69
        ' FrmYillikCalismaPlani.3
        PersonelTanim = 70
        ' FrmYillikCalismaPlani.4
        Disa_VeriAktar = 71
        ' PersonelGirisCikisIslemleri
        Duzenle = 72
        ' FrmTanimCalismaSaatleri.2
        FrmTanimCalismaSaat = 73
        ' FrmInsanKaynaklari
        Sil = 74
    End Enum

    ''' <summary>Puantaj yetkileri (TKULYETKI.MODUL = 'Puantaj').</summary>
    Public Enum Puantaj
        ''' <summary>
        ''' The Puantaj module has one right. Its 1 is only ever looked up with module "Puantaj".
        ''' </summary>
        PuantajAktar = 1
    End Enum

End Namespace

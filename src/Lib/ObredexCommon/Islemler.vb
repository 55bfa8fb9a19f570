Imports System.Data.SqlClient

Namespace Global.ObredexCommon

    ''' <summary>
    ''' Oturum bilgisi: veritabanı adları, kullanıcı, ortak komut ve klasörler. Başlangıç (Program.Baslat)
    ''' doldurur; ekranlar alan ilk değerlerinde okuduğundan ekranlar açılmadan önce dolu olmalıdır.
    ''' </summary>
    Public Module Islemler
        ''' <summary>İnsan kaynakları veritabanının adı (SQL'de IKName & "..TABLO").</summary>
        Public Property IKName As String
        ''' <summary>Kullanıcı/ortak veritabanının adı (TKULDETAY, TKULYETKI).</summary>
        Public Property MasterName As String
        ''' <summary>Şirket veritabanının adı (RESIMLER, CARKART).</summary>
        Public Property SirketName As String
        Public Property KulKod As String
        Public Property KulAdi As String
        Public Property KulInfo As KullaniciBilgi
        ''' <summary>Oturumun komutu; Connection.ConnectionString yeni bağlantılar için kullanılır.</summary>
        Public Property Command As SqlCommand
        ''' <summary>Mesaj kutularının başlığı.</summary>
        Public Property ApplicationName As String
        ''' <summary>Liste düzenlerinin kaydedildiği klasör.</summary>
        Public Property LayoutPath As String

        Public Class Path
            ''' <summary>Masraf talebi dokümanlarının kök klasörü (mutlak yol).</summary>
            Public Shared Property MasrafPath As String
        End Class
    End Module

    ''' <summary>Oturumdaki kullanıcının TKULDETAY bilgisi.</summary>
    Public Class KullaniciBilgi
        ''' <summary>Kullanıcının yetki profili (TKULYETKI.YETKIKOD).</summary>
        Public Property KULYETKIKOD As String
    End Class

End Namespace

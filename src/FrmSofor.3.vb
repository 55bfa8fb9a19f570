' Tracks edits, releases resources and applies permissions on the form. DegisiklikleriIzle hooks
' every editor so that any change sets bekle, and YetkileriUygula, also reached through
' YetkiDurumuDegisti, enables fields and buttons by record state and user rights. MaasDegeri
' parses a stored salary and MaasVeritabaniDegeri formats one for storage. On close, loaded images
' other than BosResim are disposed before Baglan.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Yetki
Imports System.Globalization
Partial Public Class FrmSofor
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub DegisiklikleriIzle(alan As Control)
        For Each kontrol As Control In alan.Controls
            Dim duzenlenen As BaseEdit = TryCast(kontrol, BaseEdit)
            ' txtid is skipped so that filling the record number does not count as an edit; the
            ' recursion below reaches editors inside nested containers.
            If duzenlenen IsNot Nothing AndAlso duzenlenen IsNot txtid Then
                AddHandler duzenlenen.EditValueChanged, Sub()
                                                            bekle = True
                                                        End Sub
            End If
            DegisiklikleriIzle(kontrol)
        Next
    End Sub
    Private Sub FrmSofor_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ResimleriTemizle()
        Baglan.Dispose()
    End Sub

    Private Sub ResimleriTemizle()
        For Each resim As Image In txtlogo.Images
            ' BosResim is a shared placeholder that survives clears, so it is never disposed here.
            If resim IsNot BosResim Then
                resim.Dispose()
            End If
        Next
        txtlogo.Images.Clear()
    End Sub

    Private Shared Function MaasDegeri(value As Object) As Decimal
        If value Is Nothing OrElse IsDBNull(value) Then
            Return 0D
        End If

        Dim metin As String = Convert.ToString(value).Trim()
        If metin = "" Then
            Return 0D
        End If

        ' A comma selects Turkish rules with a comma decimal and dot grouping, so "1.250,50" gives
        ' 1250.50, while "1250.50" is read invariantly to the same value.
        Dim kultur As CultureInfo = If(metin.Contains(","), CultureInfo.GetCultureInfo("tr-TR"), CultureInfo.InvariantCulture)
        Dim sonuc As Decimal
        If Not Decimal.TryParse(metin, NumberStyles.Number, kultur, sonuc) Then
            Throw New ArgumentException("Kayıtlı maaş bilgisi sayısal değil.")
        End If

        Return sonuc
    End Function

    Private Shared Function MaasVeritabaniDegeri(editor As BaseEdit) As String
        ' The value always has two decimals and a dot, so 1250.5 becomes "1250.50", which
        ' MaasDegeri reads back unchanged.
        Dim sonuc As String = FrmArac.OndalikDeger(editor).ToString("0.00", CultureInfo.InvariantCulture)
        If sonuc.Length > 20 Then
            Throw New ArgumentException("Maaş bilgisi tablodaki 20 karakter sınırını aşıyor.")
        End If
        Return sonuc
    End Function

    Private Sub YetkiDurumuDegisti(sender As Object, e As EventArgs)
        YetkileriUygula()
    End Sub

    Private Sub YetkileriUygula()
        ' The flag blocks a nested call while permissions are being applied, and Finally clears it
        ' even after the early exit.
        If YetkiUygulaniyor Then
            Exit Sub
        End If

        YetkiUygulaniyor = True
        Try
            If SaltOkunurAlanlar Is Nothing OrElse txtid Is Nothing Then
                Exit Sub
            End If

            ' An empty or "0" id means a new record, so saving needs the add right, and delete,
            ' print and record info stay disabled.
            Dim yeniKayit As Boolean = txtid.Text.Trim() = "" OrElse txtid.Text.Trim() = "0"
            Dim kayitYetkisi As Boolean = Yetkili(If(yeniKayit, Arac.SoforTanimlamaEkleme, Arac.SoforTanimlamaDuzeltme), False)
            FrmArac.AlanlariYetkilendir(Me, kayitYetkisi, SaltOkunurAlanlar)

            btnKaydet.Enabled = kayitYetkisi
            btnKaydetYeni.Enabled = kayitYetkisi
            btnYeni.Enabled = Yetkili(Arac.SoforTanimlamaEkleme, False)
            btnSil.Enabled = Not yeniKayit AndAlso Yetkili(Arac.SoforTanimlamaSilme, False)
            btnListe.Enabled = Yetkili(Arac.SoforTanimlamaRapor, False)
            btnYazdir.Enabled = Not yeniKayit AndAlso Yetkili(Arac.SoforTanimlamaYazdirma, False)
            btnKayitBilgisi.Enabled = Not yeniKayit AndAlso Yetkili(Arac.SoforTanimlamaKayitBilgisi, False)
            btnFotoEkle.Enabled = kayitYetkisi
            ' Photo delete needs a real image: either several images, or a single one that is not
            ' the placeholder.
            btnFotoSil.Enabled = kayitYetkisi AndAlso (txtlogo.Images.Count > 1 OrElse (txtlogo.Images.Count = 1 AndAlso txtlogo.Images(0) IsNot BosResim))
        Finally
            YetkiUygulaniyor = False
        End Try
    End Sub

End Class

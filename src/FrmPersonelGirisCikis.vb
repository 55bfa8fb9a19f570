' A dialog for adding or editing one staff entry/exit record. The constructor builds the record
' from a DataRow and loads its dates and times into editors, showing each time on today's date.
' Saving writes the editor values back into that record, validates it, asks for confirmation and
' persists it. The caller then reads the saved id and entry date.
Imports ObredexCommon.Obredex.Editors

Public Class FrmPersonelGirisCikis

    Private ReadOnly PersonelId As Integer
    Private ReadOnly PkNo As String
    Private ReadOnly Kayit As PersonelGirisCikisIslemleri.HareketKaydi
    Private ReadOnly Msg As New Messages(ObredexCommon.Islemler.ApplicationName)

    Private Sub Acildi(sender As Object, e As EventArgs) Handles MyBase.Load
        If DesignMode Then Return
        ' The parameterless constructor leaves Kayit unset, so a form created that way closes as
        ' soon as it loads.
        If Kayit Is Nothing OrElse Not PersonelGirisCikisIslemleri.DuzenlemeYetkisi(True) Then
            Close()
        End If
    End Sub

    Friend Sub New(ByVal perId As Integer, ByVal pk As String, ByVal adSoyad As String, ByVal row As DataRow)
        MyClass.New()
        PersonelId = perId
        PkNo = pk
        Kayit = PersonelGirisCikisIslemleri.SatirdanOku(row)

        lblPersonel.Text = adSoyad + "   |   PK: " + pk
        ' An Id of 0 marks a new, manually entered record.
        Text = If(Kayit.Id = 0, "Manuel Giriş / Çıkış", "Giriş / Çıkış Düzenle")

        txtGirisTarihi.EditValue = If(Kayit.GirisTarihi.HasValue, CObj(Kayit.GirisTarihi.Value), Nothing)
        txtGirisSaati.EditValue = If(Kayit.GirisSaati.HasValue, CObj(Date.Today.Add(Kayit.GirisSaati.GetValueOrDefault())), Nothing)
        txtCikisTarihi.EditValue = If(Kayit.CikisTarihi.HasValue, CObj(Kayit.CikisTarihi.Value), Nothing)
        txtCikisSaati.EditValue = If(Kayit.CikisSaati.HasValue, CObj(Date.Today.Add(Kayit.CikisSaati.GetValueOrDefault())), Nothing)
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Property KaydedilenId As Integer
    Public Property KaydedilenGirisTarihi As Date

    Private Sub Kaydet(sender As Object, e As EventArgs) Handles btnKaydet.Click
        Try
            ' An empty editor gives no date; otherwise only the date part is kept.
            Kayit.GirisTarihi = If(txtGirisTarihi.EditValue Is Nothing OrElse IsDBNull(txtGirisTarihi.EditValue), CType(Nothing, Date?), txtGirisTarihi.DateTime.Date)
            Kayit.GirisSaati = PersonelGirisCikisIslemleri.SaatOku(txtGirisSaati.EditValue)
            Kayit.CikisTarihi = If(txtCikisTarihi.EditValue Is Nothing OrElse IsDBNull(txtCikisTarihi.EditValue), CType(Nothing, Date?), txtCikisTarihi.DateTime.Date)
            Kayit.CikisSaati = PersonelGirisCikisIslemleri.SaatOku(txtCikisSaati.EditValue)

            ' Any exception from validation or saving reaches Msg.Hata and leaves the form open.
            PersonelGirisCikisIslemleri.Dogrula(Kayit)

            If Msg.Sor("Girilen giriş/çıkış bilgileri kaydedilsin mi?", True) <> DialogResult.OK Then Return

            btnKaydet.Enabled = False
            KaydedilenId = PersonelGirisCikisIslemleri.Kaydet(PersonelId, PkNo, Kayit)
            KaydedilenGirisTarihi = Kayit.GirisTarihi.Value.Date
            DialogResult = DialogResult.OK
            Close()
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            ' Close may dispose the form, so the button is only touched while the form still
            ' exists.
            If Not IsDisposed Then btnKaydet.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Clearing both exit fields saves the record with no exit.
    ''' </summary>
    Private Sub CikisiTemizle(sender As Object, e As EventArgs) Handles btnCikisiTemizle.Click
        txtCikisTarihi.EditValue = Nothing
        txtCikisSaati.EditValue = Nothing
    End Sub

End Class

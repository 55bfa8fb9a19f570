' A form that checks on load whether the user holds the vehicle-parameters permission and closes
' itself if not. The check goes to FrmArac.YetkiKontrol with a Yetki.Controls built once per form
' from KulInfo.KULYETKIKOD and Command.
Imports Yetki = ObredexCommon.Obredex.Yetki
Imports DevExpress.XtraEditors
Imports ObredexCommon.Islemler
Imports PelviVia.Library

Public Class FrmAracGenelParametre
    Inherits XtraForm

#Region " Yetki Kontrolleri "

    ''' <summary>
    ''' The uyari flag defaults to True and is passed on unchanged with YetkiDenetim.
    ''' </summary>
    Private Function Yetkili(izin As Yetki.Arac, Optional uyari As Boolean = True) As Boolean
        Return FrmArac.YetkiKontrol(izin, uyari, YetkiDenetim)
    End Function
    Private ReadOnly YetkiDenetim As New Yetki.Controls(KulInfo.KULYETKIKOD, Command)

#End Region
#Region " KOD: Ekrana Çıkış Noktaları "

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

#End Region
#Region " KOD: Ekran İşlemleri& "

    Private Sub Kapat(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Me.Close()
    End Sub
    Private Sub YetkiKontrolu(sender As Object, e As System.EventArgs) Handles Me.Load
        ' If the check fails here, the form closes during Load, before it is shown.
        If Not Yetkili(Yetki.Arac.TRFrmAracParameteleri, True) Then
            Me.Close()
        End If
    End Sub

#End Region

End Class

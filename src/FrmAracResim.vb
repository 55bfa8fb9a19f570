' A viewer that shows copies of the images from an ImageSlider or a PictureEdit in its own slider.
' The Sofor flag picks either the driver-pictures or the vehicle-pictures permission. Each image
' constructor first calls FrmArac.YetkiDogrula with that permission and then copies the images.
' The Load handler checks the same permission again through YetkiKontrol and closes the form if it
' is denied. On close, the form disposes the copies it made.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObredexCommon.Islemler
Imports Yetki = ObredexCommon.Obredex.Yetki
Imports PelviVia.DataModel.Arac.Enum
Public Class FrmAracResim
    Inherits XtraForm
#Region " Yetki Kontrolleri "
    ''' <summary>
    ''' Only the image constructors set this; the parameterless one leaves it False, so Load then
    ''' checks the vehicle-pictures permission.
    ''' </summary>
    Private ReadOnly Sofor As Boolean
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
    Sub New(image As ImageSlider, Optional _Sofor As Boolean = False)
        ' Running InitializeComponent first makes imageSlider1 exist before images are added.
        Me.New()
        Sofor = _Sofor
        FrmArac.YetkiDogrula(If(Sofor, Yetki.Arac.TRFrmAracSoforResimler, Yetki.Arac.TRFrmAracResimler))
        '
        For Each img As Image In image.Images
            ' Each image is copied into a new Bitmap, so the images disposed on close are this
            ' form's own and the source control's images are left alone.
            imageSlider1.Images.Add(New Bitmap(img))
        Next

    End Sub
    Sub New(image As PictureEdit, Optional _Sofor As Boolean = False)
        Me.New()
        Sofor = _Sofor
        FrmArac.YetkiDogrula(If(Sofor, Yetki.Arac.TRFrmAracSoforResimler, Yetki.Arac.TRFrmAracResimler))
        '
        If image.Image IsNot Nothing Then
            imageSlider1.Images.Add(New Bitmap(image.Image))
        End If
    End Sub

#End Region
#Region " KOD: Ekran İşlemleri& "

    Private Sub Kapat(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Me.Close()
    End Sub

    Private Sub Kapandi(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposes the bitmaps copied in the constructors.
        For Each img As Image In imageSlider1.Images
            img.Dispose()
        Next
    End Sub
    Private Sub YetkiKontrolu(sender As Object, e As System.EventArgs) Handles Me.Load
        If Not Yetkili(If(Sofor, Yetki.Arac.TRFrmAracSoforResimler, Yetki.Arac.TRFrmAracResimler), True) Then
            Me.Close()
        End If
    End Sub

#End Region
End Class

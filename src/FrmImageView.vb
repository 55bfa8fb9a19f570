Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Public Class FrmImageView

    ''' <summary>
    ''' The source slider must not be Nothing; its images are shown in the same order.
    ''' </summary>
    Public Sub New(image As ImageSlider)

        ' Bu çağrı tasarımcı için gereklidir.
        InitializeComponent()

        ' InitializeComponent() bir çağrısından sonra başlangıç işlemleri ekleyin.
        For Each anImage As System.Drawing.Image In image.Images
            imageSlider1.Images.Add(anImage)
        Next

    End Sub

    ''' <summary>
    ''' A missing edit or empty picture opens the viewer with no image.
    ''' </summary>
    Public Sub New(image As PictureEdit)

        ' Bu çağrı tasarımcı için gereklidir.
        InitializeComponent()

        ' InitializeComponent() bir çağrısından sonra başlangıç işlemleri ekleyin.
        If image IsNot Nothing AndAlso image.Image IsNot Nothing Then
            imageSlider1.Images.Add(image.Image)
        End If

    End Sub
End Class

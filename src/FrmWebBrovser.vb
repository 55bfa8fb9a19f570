' Opens a fixed login page in the embedded browser when the form loads and fills the known login
' fields each time a page finishes loading, using the four credential strings passed to the
' constructor. Load starts navigation. Then each DocumentCompleted shows the current address and
' writes every credential into the element with the matching id.
Imports DevExpress.XtraEditors

Public Class FrmWebBrovser
    Dim nesne As Object
    Dim KulAdi As String
    Dim IsyeriSif As String
    Dim SistemSif As String
    Dim BaglantiKodu As String
    Private Sub FrmWebBrovser_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Setting Url only starts navigation; the fields are filled later, when
            ' DocumentCompleted fires for the loaded page.
            Tarayici.Url = New Uri("https://uyg.sgk.gov.tr/SigortaliTescil/amp/loginldap", UriKind.Absolute)
        Catch ex As Exception

        End Try

    End Sub

    Dim imageurl As String = "https://uyg.sgk.gov.tr/SigortaliTescil/PG"

    ''' <summary>
    ''' The strings are stored before InitializeComponent runs, so they are already set when any
    ''' DocumentCompleted event fires.
    ''' </summary>
    Public Sub New(ByVal _KulAdi As String, ByVal _IsyeriSif As String, ByVal _SistemSif As String, ByVal _BaglantiKodu As String)
        KulAdi = _KulAdi
        IsyeriSif = _IsyeriSif
        SistemSif = _SistemSif
        BaglantiKodu = _BaglantiKodu

        Call InitializeComponent()

    End Sub

    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles Tarayici.DocumentCompleted
        Try

            txtUrl.Text = Tarayici.Url.ToString()

            ' Each field is looked up by HTML id and written only when it exists, so pages without
            ' these inputs, such as those after login, pass through unchanged.
            With Tarayici.Document
                Dim kullaniciAdiTextBox As HtmlElement = .GetElementById("j_username")
                If kullaniciAdiTextBox IsNot Nothing Then
                    kullaniciAdiTextBox.SetAttribute("value", KulAdi) ' Kullanıcı adını set et
                End If

                Dim isyeriKodTextBox As HtmlElement = .GetElementById("isyeri_kod")
                If isyeriKodTextBox IsNot Nothing Then
                    ' The isyeri_kod field receives BaglantiKodu, while IsyeriSif goes into
                    ' isyeri_sifre below.
                    isyeriKodTextBox.SetAttribute("value", BaglantiKodu) ' İşyeri kodunu set et
                End If

                Dim isyeriSifreTextBox As HtmlElement = .GetElementById("isyeri_sifre")
                If isyeriSifreTextBox IsNot Nothing Then
                    isyeriSifreTextBox.SetAttribute("value", IsyeriSif) ' İşyeri şifresini set et
                End If
                Dim kullaniciSifreTextBox As HtmlElement = .GetElementById("j_password")
                If kullaniciSifreTextBox IsNot Nothing Then
                    kullaniciSifreTextBox.SetAttribute("value", SistemSif) ' Kullanıcı şifresini set et
                End If
            End With

        Catch ex As Exception

        End Try

    End Sub
End Class

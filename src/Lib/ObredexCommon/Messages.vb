Imports DevExpress.XtraEditors

Namespace Global.ObredexCommon.Obredex.Editors

    ''' <summary>
    ''' Uygulamanın mesaj kutuları: hata, bilgi/uyarı ve evet/hayır soruları; başlık uygulama adıdır.
    ''' </summary>
    Public Class Messages
        ''' <summary>
        ''' The caption is shown on every message box made by this instance.
        ''' </summary>
        Private ReadOnly Baslik As String

        Public Sub New()
            ' Reads Islemler.ApplicationName once at construction; a later change to it does not
            ' reach this instance.
            Me.New(Islemler.ApplicationName)
        End Sub

        Public Sub New(applicationName As String)
            ' A null application name becomes an empty caption.
            Baslik = If(applicationName, "")
        End Sub

        Public ReadOnly Property AskSave As String
            Get
                ' Each Ask text is a fixed question meant for Sor, and Saved and Deleted are meant
                ' for Mesaj.
                Return "Kaydetmek istediğinize emin misiniz?"
            End Get
        End Property

        Public ReadOnly Property AskNew As String
            Get
                Return "Kaydedilmemiş değişiklikler kaybolacak. Yeni kayıt açmak istediğinize emin misiniz?"
            End Get
        End Property

        Public ReadOnly Property AskDelete As String
            Get
                Return "Kaydı silmek istediğinize emin misiniz?"
            End Get
        End Property

        Public ReadOnly Property AskCloseSave As String
            Get
                Return "Kaydedilmemiş değişiklikler kaybolacak. Kapatmak istediğinize emin misiniz?"
            End Get
        End Property

        Public ReadOnly Property AskAdd As String
            Get
                Return "Eklemek istediğinize emin misiniz?"
            End Get
        End Property

        Public ReadOnly Property Saved As String
            Get
                Return "Kayıt başarıyla kaydedildi."
            End Get
        End Property

        Public ReadOnly Property Deleted As String
            Get
                Return "Kayıt silindi."
            End Get
        End Property

        Public Sub Hata(ex As Exception)
            ' A null exception shows a generic text; otherwise only the Message is shown, without
            ' inner exceptions or stack.
            Hata(If(ex Is Nothing, "Bilinmeyen hata.", ex.Message))
        End Sub

        Public Sub Hata(mesaj As String)
            XtraMessageBox.Show(mesaj, Baslik, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

        ''' <summary>uyari True: uyarı simgesiyle (doğrulama, yetki); False: bilgi (kaydedildi, silindi).</summary>
        Public Sub Mesaj(mesaj As String, Optional uyari As Boolean = False)
            ' Only the icon changes with uyari; there is always a single OK button.
            XtraMessageBox.Show(mesaj, Baslik, MessageBoxButtons.OK, If(uyari, MessageBoxIcon.Warning, MessageBoxIcon.Information))
        End Sub

        ''' <summary>Evet/hayır sorusu; evet için DialogResult.OK, aksi halde Cancel döner. uyari True riskli sorular içindir.</summary>
        Public Function Sor(soru As String, Optional uyari As Boolean = False) As DialogResult
            ' The box has Yes and No buttons, with a warning icon for risky questions and a
            ' question icon otherwise.
            Dim cevap = XtraMessageBox.Show(soru, Baslik, MessageBoxButtons.YesNo, If(uyari, MessageBoxIcon.Warning, MessageBoxIcon.Question))
            ' Yes (or OK) maps to OK, and every other result, including closing the box, maps to
            ' Cancel, so callers compare only with DialogResult.OK, as btnKaydet_Click does.
            Return If(cevap = DialogResult.Yes OrElse cevap = DialogResult.OK, DialogResult.OK, DialogResult.Cancel)
        End Function
    End Class

End Namespace

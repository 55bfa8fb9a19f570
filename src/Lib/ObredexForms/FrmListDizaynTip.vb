Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Moduller = ObredexCommon.Obredex.Enums.Design.Moduller

Namespace Global.ObredexForms

    ''' <summary>
    ''' The print designs of a module. The chosen design prints the given record: the record's
    ''' fields, one caption and value a line, in a print preview the user can print from.
    ''' kod1..kod3 are the record keys the module's designs read (Arac_Task: vehicle id; Sofor_Task: driver id;
    ''' IzinTippi: personnel id and leave request id).
    ''' </summary>
    Public Class FrmListDizaynTip
        Private Class Dizayn
            Public Ad As String
            Public Sorgu As String
            ''' <summary>
            ''' Field name and printed caption, in print order.
            ''' </summary>
            Public Alanlar As String()()
        End Class

        ''' <summary>
        ''' The grid rows are built from this list in the same order, so Onizle uses the focused row
        ''' handle as the index.
        ''' </summary>
        Private ReadOnly Dizaynlar As New List(Of Dizayn)
        Private ReadOnly Kodlar As String()
        Private ReadOnly Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)
        ''' <summary>
        ''' Print state shared between Onizle, which fills it, and SayfaCiz, which reads it page by
        ''' page. BaskiSirasi is the index of the next line to draw.
        ''' </summary>
        Private BaskiBasligi As String
        Private BaskiSatirlari As List(Of String)
        Private BaskiSirasi As Integer

        Public Sub New(modul As Moduller, kod1 As String, kod2 As String, kod3 As String)
            InitializeComponent()
            Kodlar = {If(kod1, "").Trim, If(kod2, "").Trim, If(kod3, "").Trim}
            ' The HR database name is bracketed with "]" doubled, and every design query below
            ' refers to its tables through it.
            Dim Ik As String = "[" & ObredexCommon.Islemler.IKName.Replace("]", "]]") & "]"

            ' Any other module adds no design. The grid stays empty and FormYukle reports it.
            Select Case modul
                Case Moduller.Arac_Task
                    Dizaynlar.Add(New Dizayn With {
                        .Ad = "Araç Kartı",
                        .Sorgu = "SELECT * FROM " & Ik & "..TARC_BILGILERI WHERE ARACID=@pKOD1",
                        .Alanlar = {({"PLAKA", "Plaka"}), ({"ARACCINSI", "Araç Cinsi"}), ({"DURUMU", "Durumu"}), ({"MARKA", "Marka"}),
                                    ({"MODEL", "Model"}), ({"YIL", "Model Yılı"}), ({"YAKITTURU", "Yakıt Türü"}), ({"VITES", "Vites"}),
                                    ({"SASINO", "Şasi No"}), ({"RUHMOTORNO", "Motor No"}), ({"RUHTESCILNO", "Tescil No"}),
                                    ({"RUHTESCILTAR", "Tescil Tarihi"}), ({"HGSNO", "HGS No"}), ({"DEMIRBASHESNO", "Demirbaş No"}),
                                    ({"OZKOD1", "Özel Kod 1"}), ({"OZKOD2", "Özel Kod 2"}), ({"OZKOD3", "Özel Kod 3"}), ({"ARACNOT", "Not"})}})
                Case Moduller.IzinTippi
                    Dizaynlar.Add(New Dizayn With {
                        .Ad = "İzin Talep Formu",
                        .Sorgu = "SELECT LTRIM(RTRIM(ISNULL(P.PERADI,'')+' '+ISNULL(P.PERSOYAD,''))) AS PERSONEL,T.IZINTANACIKLAMA AS IZINTURU,I.* FROM " & Ik & "..TIK_PERIZIN I " &
                                 "LEFT JOIN " & Ik & "..TIK_PERSONEL P ON P.PERID=I.PERIZINPERID LEFT JOIN " & Ik & "..TIK_IZINTAN T ON T.IZINTANID=I.PERIZINTUR " &
                                 "WHERE I.PERIZINPERID=@pKOD1 AND I.PERIZINID=@pKOD2",
                        .Alanlar = {({"PERSONEL", "Personel"}), ({"PERIZINPERGOREV", "Görevi"}), ({"IZINTURU", "İzin Türü"}),
                                    ({"PERIZINBASTAR", "Başlangıç"}), ({"PERIZINBITTAR", "Bitiş"}), ({"PERIZINTOPSUREGUN", "Süre (Gün)"}),
                                    ({"PERIZINTOPSURESAAT", "Süre (Saat)"}), ({"PERIZINAMIR", "Amiri"}), ({"PERIZINTEL1", "Telefon"}),
                                    ({"PERIZINADRES", "İzin Adresi"}), ({"PERIZINSEBEP", "Sebep"}), ({"PERIZINACIKLAMA", "Açıklama"})}})
                Case Moduller.Sofor_Task
                    Dizaynlar.Add(New Dizayn With {
                        .Ad = "Şoför Kartı",
                        .Sorgu = "SELECT * FROM " & Ik & "..TARC_SOFOR WHERE PERID=@pKOD1",
                        .Alanlar = {({"PERADISOYADI", "Adı Soyadı"}), ({"PERTCNO", "T.C. No"}), ({"PERDOGUMYERI", "Doğum Yeri"}),
                                    ({"PERDOGUMTAR", "Doğum Tarihi"}), ({"PERTEL1", "Telefon"}), ({"PERADRES1", "Adres"}),
                                    ({"PEREHLSINIFI", "Ehliyet Sınıfı"}), ({"PEREHLNO", "Ehliyet No"}), ({"PERSRC", "SRC"}),
                                    ({"PERISEGIRISTAR", "İşe Giriş Tarihi"})}})
            End Select

            ' One-column table holding the design names, in the order of Dizaynlar.
            Dim Dt As New DataTable
            Dt.Columns.Add("DIZAYN", GetType(String))
            For Each d In Dizaynlar
                Dt.Rows.Add(d.Ad)
            Next
            GridControl1.DataSource = Dt
        End Sub

        Private Sub FormYukle(sender As Object, e As EventArgs) Handles Me.Load
            If Dizaynlar.Count = 0 Then Msg.Mesaj("Bu modül için tanımlı dizayn bulunmuyor.", True)
        End Sub

        Private Sub Onizle(sender As Object, e As EventArgs) Handles btnOnizle.Click, GridControl1.DoubleClick
            Dim Sira As Integer = GridView1.FocusedRowHandle
            ' A negative handle means no data row is focused. The upper bound keeps the index
            ' inside Dizaynlar.
            If Sira < 0 OrElse Sira >= Dizaynlar.Count Then Msg.Mesaj("Lütfen bir dizayn seçiniz.", True) : Exit Sub
            Try
                Dim Secilen = Dizaynlar(Sira)
                Dim Kayit = KayitGetir(Secilen)
                If Kayit Is Nothing Then Msg.Mesaj("Yazdırılacak kayıt bulunamadı.", True) : Exit Sub

                BaskiBasligi = Secilen.Ad
                BaskiSatirlari = New List(Of String)
                For Each Alan In Secilen.Alanlar
                    ' Fields that the query did not return are skipped without notice. Each kept
                    ' field becomes a "Caption : value" line in design order.
                    If Kayit.Table.Columns.Contains(Alan(0)) Then BaskiSatirlari.Add(Alan(1) & " : " & Metin(Kayit(Alan(0))))
                Next
                ' Restarts printing at the first line, so the title is drawn on the first page.
                BaskiSirasi = 0

                Using Belge As New PrintDocument
                    Belge.DocumentName = Secilen.Ad
                    ' The preview raises PrintPage once per page. SayfaCiz keeps drawing until
                    ' HasMorePages is False.
                    AddHandler Belge.PrintPage, AddressOf SayfaCiz
                    Using Onizleme As New PrintPreviewDialog
                        Onizleme.Document = Belge
                        Onizleme.ShowDialog(Me)
                    End Using
                End Using
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        Private Sub btnKapat_Click(sender As Object, e As EventArgs) Handles btnKapat.Click
            Close()
        End Sub

        Private Function KayitGetir(dizayn As Dizayn) As DataRow
            ' Opens a separate connection from the shared connection string, so the shared
            ' connection's state does not matter. The Using blocks close it afterwards.
            Using Baglan As New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
                Baglan.Open()
                Using Komut As New SqlCommand(dizayn.Sorgu, Baglan)
                    ' Codes are sent as strings. If SQL Server cannot convert one to the column's
                    ' type, the query throws and Onizle shows the error.
                    Komut.Parameters.AddWithValue("@pKOD1", Kodlar(0))
                    Komut.Parameters.AddWithValue("@pKOD2", Kodlar(1))
                    Dim Dt As New DataTable
                    Using Da As New SqlDataAdapter(Komut)
                        Da.Fill(Dt)
                    End Using
                    ' Nothing when no record matches. Any rows after the first are ignored.
                    Return If(Dt.Rows.Count = 0, Nothing, Dt.Rows(0))
                End Using
            End Using
        End Function

        ''' <summary>
        ''' Converts a value for printing. Nothing and DBNull give "". Dates in 1900 or earlier give
        ''' "", a midnight time prints as date only, and any other time adds HH:mm. Decimal and
        ''' Double get two decimals with the current culture's separators. Booleans print as Evet or
        ''' Hayır.
        ''' </summary>
        Private Shared Function Metin(deger As Object) As String
            If deger Is Nothing OrElse IsDBNull(deger) Then Return ""
            If TypeOf deger Is Date Then
                Dim Tarih = CDate(deger)
                If Tarih.Year <= 1900 Then Return ""
                Return If(Tarih.TimeOfDay = TimeSpan.Zero, Tarih.ToString("dd.MM.yyyy"), Tarih.ToString("dd.MM.yyyy HH:mm"))
            End If
            If TypeOf deger Is Decimal OrElse TypeOf deger Is Double Then Return CDec(deger).ToString("n2")
            If TypeOf deger Is Boolean Then Return If(CBool(deger), "Evet", "Hayır")
            Return deger.ToString.Trim
        End Function

        ''' <summary>
        ''' Draws the title on the first page and as many lines as fit; the rest go to the next
        ''' pages.
        ''' </summary>
        Private Sub SayfaCiz(sender As Object, e As PrintPageEventArgs)
            ' The title takes twice its font height, and each line takes 1.5 times the text font
            ' height. A line is drawn only if it ends inside the bottom margin; the rest wait for
            ' the next PrintPage call.
            Dim Sol As Single = e.MarginBounds.Left
            Dim Y As Single = e.MarginBounds.Top
            Using BaslikYazi As New Font("Tahoma", 14, FontStyle.Bold), Yazi As New Font("Tahoma", 10)
                If BaskiSirasi = 0 Then
                    e.Graphics.DrawString(BaskiBasligi, BaslikYazi, Brushes.Black, Sol, Y)
                    Y += BaslikYazi.GetHeight(e.Graphics) * 2
                End If
                Dim Satir As Single = Yazi.GetHeight(e.Graphics) * 1.5F
                While BaskiSirasi < BaskiSatirlari.Count AndAlso Y + Satir <= e.MarginBounds.Bottom
                    e.Graphics.DrawString(BaskiSatirlari(BaskiSirasi), Yazi, Brushes.Black, New RectangleF(Sol, Y, e.MarginBounds.Width, Satir))
                    Y += Satir
                    BaskiSirasi += 1
                End While
            End Using
            ' More pages are requested while any line remains undrawn.
            e.HasMorePages = BaskiSirasi < BaskiSatirlari.Count
            ' The preview renders the pages again when printed, so it starts over at the end.
            If Not e.HasMorePages Then BaskiSirasi = 0
        End Sub

    End Class

End Namespace

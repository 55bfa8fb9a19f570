Imports System.Data.SqlClient
Imports ObredexCommon

''' <summary>
''' Programın başlangıcı: ayarlardan oturumu (Islemler) doldurur, ana pencereyi ya da komut satırında adı verilen ekranı açar.
''' </summary>
Module Program

    <STAThread>
    Sub Main(args As String())
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        ' Baslat runs before any window exists; a non-null result is the message shown, after
        ' which the process ends with exit code 1 and no form opens.
        Dim hata = Baslat()
        If hata IsNot Nothing Then
            MessageBox.Show(hata, "PelviViaDefinition", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Environment.ExitCode = 1
            Return
        End If
        ' With arguments, only the screen named by the first one is run, through
        ' FrmAnaPencere.EkranOlustur; any further arguments are ignored.
        If args.Length > 0 Then
            Application.Run(FrmAnaPencere.EkranOlustur(args(0)))
        Else
            Application.Run(New FrmAnaPencere)
        End If
    End Sub

    ''' <summary>Oturumu ayarlardan doldurur; kullanıcı bulunamazsa hatayı döndürür.</summary>
    Friend Function Baslat() As String
        Dim ayar = My.Settings
        Islemler.ApplicationName = My.Application.Info.AssemblyName
        Islemler.IKName = ayar.IKName
        Islemler.MasterName = ayar.MasterName
        Islemler.SirketName = ayar.SirketName
        Islemler.KulKod = ayar.KulKod
        Islemler.LayoutPath = TamYol(ayar.LayoutPath)
        Islemler.Path.MasrafPath = TamYol(ayar.MasrafPath)
        ' Islemler.Command gets its own unopened connection, separate from the lookup connection
        ' below, which the Using closes.
        Islemler.Command = New SqlCommand With {.Connection = New SqlConnection(ayar.BaglantiCumlesi)}
        ' MasterName goes in brackets with each ] doubled, so it stays one identifier; KulKod is
        ' passed as a parameter.
        Using cn As New SqlConnection(ayar.BaglantiCumlesi),
              cmd As New SqlCommand("SELECT KULADI, KULYETKIKOD FROM [" & ayar.MasterName.Replace("]", "]]") & "]..TKULDETAY WHERE KULKOD = @KulKod", cn)
            cmd.Parameters.AddWithValue("@KulKod", ayar.KulKod)
            cn.Open()
            Using dr = cmd.ExecuteReader()
                If Not dr.Read() Then Return "Kullanıcı bulunamadı: " & ayar.KulKod
                Islemler.KulAdi = dr("KULADI").ToString()
                Islemler.KulInfo = New KullaniciBilgi With {.KULYETKIKOD = dr("KULYETKIKOD").ToString()}
            End Using
        End Using
        Return Nothing
    End Function

    Private Function TamYol(yol As String) As String
        ' Rooted paths are kept; a relative one such as Layouts\a.xml becomes
        ' LocalApplicationData\PelviViaDefinition\Layouts\a.xml.
        If IO.Path.IsPathRooted(yol) Then Return yol
        Return IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "PelviViaDefinition", yol)
    End Function

End Module

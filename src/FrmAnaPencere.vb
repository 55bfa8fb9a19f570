''' <summary>
''' Ana pencere: başka bir ekranın açmadığı ekranları listeler, seçileni açar.
''' </summary>
Public Class FrmAnaPencere
    Inherits Form

    ''' <summary>Başka hiçbir ekranın açmadığı ekranlar.</summary>
    Friend Shared ReadOnly Ekranlar As String() = {
        "FrmArac", "FrmAracListesi", "FrmAracPolice", "FrmAracGenelParametre", "FrmAracSefer", "FrmAracSeferListesi", "FrmSoforListesi", "FrmServisGuzergahi",
        "FrmPersonelList", "FrmSicil", "FrmTanimOnDeger", "FrmOzlukTanimlar", "FrmTanimDepartman", "FrmTanimGorev2",
        "FrmTanimMeslekKod", "FrmTanimTutanakDegerlendirme", "FrmListEgitim", "FrmListKaza", "FrmListTutanak", "FrmListZimmet",
        "FrmTanimIzin", "FrmTanimYillikIzinParametre", "FrmListIzinTalep", "FrmListIzin", "FrmListMasrafTalep",
        "FrmTanimCalismaSaatleri", "FrmYillikCalismaPlani", "FrmAylikPuantaj", "FrmListGirisCikis",
        "FrmMisafirGirisCikis", "FrmDiagram"}

    ''' <summary>
    ''' The list shows the bare type names from Ekranlar; a double-click or Enter on an entry builds
    ''' that screen through EkranOlustur and shows it without an owner.
    ''' </summary>
    Friend WithEvents lstEkranlar As New ListBox With {.Dock = DockStyle.Fill, .IntegralHeight = False}

    Public Sub New()
        Text = My.Application.Info.AssemblyName
        Size = New Size(360, 560)
        StartPosition = FormStartPosition.CenterScreen
        lstEkranlar.Items.AddRange(Ekranlar)
        Controls.Add(lstEkranlar)
    End Sub

    ''' <summary>Adı verilen ekranı, isteğe bağlı parametreleri varsayılanlarıyla (liste kipinde) oluşturur.</summary>
    Friend Shared Function EkranOlustur(ad As String) As Form
        ' The name is prefixed with a fixed namespace and looked up in this assembly with
        ' throwOnError and ignoreCase both True, so an entry that matches no type throws here and
        ' EkranAc shows the message instead of opening a form.
        Dim tip = GetType(FrmAnaPencere).Assembly.GetType("PelviVia.Definition." & ad, True, True)
        ' The constructor with the fewest parameters is chosen, and each argument is that
        ' parameter's declared default; for FrmAracListesi this passes False for the optional
        ' dialog flag, so the screen opens in list mode rather than picker mode.
        Dim yapici = tip.GetConstructors().OrderBy(Function(c) c.GetParameters().Length).First()
        Return CType(yapici.Invoke(yapici.GetParameters().Select(Function(p) p.DefaultValue).ToArray()), Form)
    End Function

    Private Sub EkranAc() Handles lstEkranlar.DoubleClick
        If lstEkranlar.SelectedItem Is Nothing Then Return
        Try
            EkranOlustur(lstEkranlar.SelectedItem.ToString()).Show()
        Catch ex As Exception
            ' Invoke wraps an exception thrown inside the constructor in an outer exception, so
            ' the inner message is shown when there is one.
            MessageBox.Show(If(ex.InnerException, ex).Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub lstEkranlar_KeyDown(sender As Object, e As KeyEventArgs) Handles lstEkranlar.KeyDown
        ' Enter goes through the same path as a double-click.
        If e.KeyCode = Keys.Enter Then EkranAc()
    End Sub

End Class

' Lists trips from a shared query in a DevExpress grid, adds a derived status column, and lets the
' user open, add or export them. The form has two modes. In normal mode, opening a row shows the
' trip editor modally and then reloads the list. In dialog mode, opening a row stores its id and
' plate in Result and closes with OK. Open, add, export and list actions check permissions through
' Yetkili, and the list query uses a connection the form owns and disposes on close.
Imports ObredexCommon.Islemler
Imports ObredexForms
Imports System.Data.SqlClient

Public Class FrmAracSeferListesi
    ''' <summary>
    ''' Permission object built from the current user's permission code, shared by every Yetkili
    ''' call.
    ''' </summary>
    Private ReadOnly Yetki As New ObredexCommon.Obredex.Yetki.Controls(KulInfo.KULYETKIKOD, Command)
    ''' <summary>
    ''' Filled only in dialog mode, and holds at most one selected trip after KaydiAc.
    ''' </summary>
    Public ReadOnly Result As New List(Of IResult)
    Private ReadOnly FormDialog As Boolean

    ''' <summary>
    ''' uyari decides whether a refusal warns the user; Listele and YetkileriUygula pass False
    ''' because there a refusal only empties the grid or disables a button.
    ''' </summary>
    Private Function Yetkili(ByVal izin As ObredexCommon.Obredex.Yetki.Arac, Optional uyari As Boolean = True) As Boolean
        Return FrmArac.YetkiKontrol(izin, uyari, Yetki)
    End Function

    Public Class IResult
        Public Property Id As Integer
        Public Property Aciklama As String
    End Class

    Sub New(Optional _FormDialog As Boolean = False)
        InitializeComponent()
        ' Button states are applied on Shown, after Load has passed its own permission check.
        AddHandler Shown, AddressOf YetkiDurumuDegisti
        FormDialog = _FormDialog
        FrmAracSefer.SeferGridiniDuzenle(GridView1)
        ' In dialog mode adding is hidden and the open button is relabelled, because KaydiAc then
        ' returns the row instead of opening it.
        If FormDialog Then
            BarButtonItem6.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItem7.Caption = "Seç"
        End If
    End Sub

    Private Sub FormYukle(sender As Object, e As EventArgs) Handles Me.Load
        ' Without list permission the form closes before any layout is restored or any query runs.
        If Not Yetkili(ObredexCommon.Obredex.Yetki.Arac.Sefer_Listele) Then
            Close()
            Return
        End If

        Try
            Dim Grid As New ObredexCommon.Obredex.Views.Grid(GridView1)
            Grid.ListeAyar(50, True)

            Dim Regedit As New ObredexCommon.Obredex.Editors.SaveRestore(LayoutPath, KulKod)
            Regedit.EventObject(GridView1, Name)
            Listele()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Separate connection built from the shared command's connection string; it is disposed in
    ''' FormKapandi.
    ''' </summary>
    Private ReadOnly Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Private ReadOnly Msg As New ObredexCommon.Obredex.Editors.Messages(ApplicationName)

    Sub Listele()
        If Not Yetkili(ObredexCommon.Obredex.Yetki.Arac.Sefer_Listele, False) Then
            GridControl1.DataSource = Nothing
            Return
        End If

        Try
            ' The focused trip id is read before rebinding. If SFRID 42 was focused and still
            ' exists, LocateByValue returns its handle and focus goes back to it; a result of -1
            ' leaves focus where the grid puts it.
            Dim Id As Object = GridView1.GetFocusedRowCellValue("SFRID")
            Dim dt As DataTable = FrmAracSefer.SeferListesi(Baglan, 0)

            ' DataTable expression column: a row with no return date shows 'Seferde', any other
            ' row shows 'Tamamlandı'.
            dt.Columns.Add("SEFERDURUMU", GetType(String), "IIF(SFRDONUSTAR IS NULL, 'Seferde', 'Tamamlandı')")
            GridControl1.DataSource = dt

            If IsNothing(Id) = False Then
                Dim Konum As Integer = GridView1.LocateByValue("SFRID", Id)
                If Konum >= 0 Then GridView1.FocusedRowHandle = Konum
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub KaydiAc(sender As Object, e As EventArgs)
        ' Dialog mode only selects, so it needs list permission; normal mode needs open
        ' permission.
        If Not Yetkili(If(FormDialog, ObredexCommon.Obredex.Yetki.Arac.Sefer_Listele, ObredexCommon.Obredex.Yetki.Arac.Sefer_Ac)) Then Exit Sub

        Dim Canli = TryCast(GridControl1.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView)
        ' Guards against a detail view having focus, so the row handle below belongs to GridView1.
        If Canli Is Nothing OrElse Canli IsNot GridView1 Then Exit Sub

        Dim Kayit As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If Kayit Is Nothing Then Exit Sub

        Try

            If FormDialog Then

                ' Clearing first keeps Result at a single entry if KaydiAc runs more than once.
                Result.Clear()
                Result.Add(New IResult With {.Id = Kayit("SFRID"), .Aciklama = Convert.ToString(Kayit("PLAKA"))})
                DialogResult = DialogResult.OK

            Else

                Using Frm As New FrmAracSefer
                    Frm.EskiSefer(Kayit("SFRID"))
                    Frm.ShowDialog(Me)
                End Using
                ' Reloads after editing; Listele refocuses the same trip.
                Listele()

            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub ListeCiftTikla(sender As Object, e As MouseEventArgs) Handles GridControl1.MouseDoubleClick
        ' Only left double clicks on the main view open a record, and hit info ignores clicks
        ' outside rows such as headers or empty space.
        If e.Button <> MouseButtons.Left OrElse GridControl1.FocusedView IsNot GridView1 Then Exit Sub
        Dim hi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = GridView1.CalcHitInfo(e.Location)

        If hi.InRow OrElse hi.InRowCell Then
            KaydiAc(sender, EventArgs.Empty)
        End If
    End Sub

    Private Sub ListeTusu(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub

        ' Consuming Enter keeps the grid's own Enter handling from also running.
        e.Handled = True
        e.SuppressKeyPress = True
        KaydiAc(sender, EventArgs.Empty)
    End Sub

    Private Sub Ac(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        KaydiAc(sender, EventArgs.Empty)
    End Sub

    Private Sub Yeni(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        If Not Yetkili(ObredexCommon.Obredex.Yetki.Arac.Sefer_Ekle) Then Exit Sub
        ' Dialog mode never adds a trip, even if this handler is reached while the button is
        ' hidden.
        If FormDialog Then Exit Sub

        Try
            Using Frml As New FrmAracSefer
                Frml.ShowDialog(Me)
            End Using
            Listele()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub Yenile(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Listele()
    End Sub

    Private Sub Kapat(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Close()
    End Sub

    Private Sub DisaVer(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        If Not Yetkili(ObredexCommon.Obredex.Yetki.Arac.Sefer_Ver) Then Exit Sub

        Try
            Using Frml As New FrmExport(GridView1, Text)
                Frml.ShowDialog(Me)
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub ListeDisaVer(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl1.CustomButtonClick
        ' Nothing is passed as the event args; DisaVer does not read them.
        DisaVer(sender, Nothing)
    End Sub

    Private Sub FormKapandi(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Baglan.Dispose()
    End Sub

    Private Sub YetkiDurumuDegisti(sender As Object, e As EventArgs)
        YetkileriUygula()
    End Sub

    Private Sub YetkileriUygula()
        ' The same permission rules as the handlers, checked silently so a refusal only disables
        ' the button.
        BarButtonItem6.Enabled = Not FormDialog AndAlso Yetkili(ObredexCommon.Obredex.Yetki.Arac.Sefer_Ekle, False)
        BarButtonItem7.Enabled = Yetkili(If(FormDialog, ObredexCommon.Obredex.Yetki.Arac.Sefer_Listele, ObredexCommon.Obredex.Yetki.Arac.Sefer_Ac), False)
        BarButtonItem3.Enabled = Yetkili(ObredexCommon.Obredex.Yetki.Arac.Sefer_Ver, False)
    End Sub
End Class

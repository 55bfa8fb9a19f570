Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexForms
Imports DevExpress.XtraBars

''' <summary>
''' Vehicle list (TARC_BILGILERI). In picker mode the chosen vehicle is returned in Result and
''' the dialog closes with OK; otherwise the vehicle card opens.
''' </summary>
Public Class FrmAracListesi
    ''' <summary>
    ''' Picker result: Id is the vehicle's ARACID and Aciklama its plate.
    ''' </summary>
    Public Class IResult
        Public Property Id As Integer
        Public Property Aciklama As String
    End Class

    ''' <summary>
    ''' After a pick this holds exactly one entry, because KaydiAc clears it before adding; a caller
    ''' reads it once ShowDialog returns OK.
    ''' </summary>
    Public ReadOnly Result As New List(Of IResult)
    Private ReadOnly FormDialog As Boolean
    Private ReadOnly Yetki As New Obredex.Yetki.Controls(Islemler.KulInfo.KULYETKIKOD, Islemler.Command)
    ''' <summary>
    ''' The form has its own connection built from the shared command's connection string; Listele
    ''' opens it only for the query, and FormKapandi disposes it.
    ''' </summary>
    Private ReadOnly Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
    Private ReadOnly Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)

    ''' <summary>
    ''' Calls that pass False for the second argument are the silent checks used for button states
    ''' and for refreshing the list.
    ''' </summary>
    Private Function Yetkili(ByVal izin As Obredex.Yetki.Arac, Optional ByVal uyari As Boolean = True) As Boolean
        Return FrmArac.YetkiKontrol(izin, uyari, Yetki)
    End Function

    Public Sub New(Optional _FormDialog As Boolean = False)
        InitializeComponent()
        ' Button states are set from the user's rights once the form is shown.
        AddHandler Shown, AddressOf YetkiDurumuDegisti
        FormDialog = _FormDialog
        ' In picker mode the New button is hidden and the open button is relabelled, because in
        ' this mode it returns the row instead of opening a card.
        If FormDialog Then
            BarButtonItem1.Visibility = BarItemVisibility.Never
            BarButtonItem2.Caption = "Seç"
        End If
        ' A grid double-click and Enter on the grid both go to KaydiAc, so all three ways of
        ' choosing a row apply the same rights check.
        AddHandler UcAracListesi1.GridControl1.DoubleClick, AddressOf KaydiAc
        AddHandler UcAracListesi1.GridControl1.KeyDown, AddressOf ListeTusu
    End Sub

    Private Sub FormYukle(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Without the listing right the form closes during Load, before the grid is set up or any
        ' data is read.
        If Not Yetkili(Obredex.Yetki.Arac.AracListesi) Then
            Close()
            Return
        End If

        Try
            Dim Grid As New Obredex.Views.Grid(UcAracListesi1.GridView1)
            ' The grid is configured and its saved layout is attached under the form's Name before
            ' the first Listele, so the restored layout applies to the loaded rows.
            Grid.ListeAyar(50, True)

            Dim save As New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            save.EventObject(UcAracListesi1.GridView1, Name)

            Listele()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Public Sub Listele()
        ' When the listing right is missing on a refresh the grid is emptied, so rows loaded
        ' earlier are no longer shown.
        If Not Yetkili(Obredex.Yetki.Arac.AracListesi, False) Then
            UcAracListesi1.GridControl1.DataSource = Nothing
            Return
        End If

        Try
            ' An already open connection is closed first, because opening an open SqlConnection
            ' throws; the Finally block closes it again, so it stays open only while the query
            ' runs.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            ' Only the database name is joined into the text; rows come back sorted by plate, and
            ' the grid's ARACID and PLAKA columns are what KaydiAc reads later.
            Using cmd As New SqlCommand("SELECT ARACID,ARACCINSI,DURUMU,PLAKA,MARKA,MODEL,YIL,YAKITTURU FROM " & Islemler.IKName & "..TARC_BILGILERI ORDER BY PLAKA", Baglan)
                Dim dt As New DataTable
                Using da As New SqlDataAdapter(cmd)
                    da.Fill(dt)
                End Using
                UcAracListesi1.GridControl1.DataSource = dt
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub

    Private Sub KaydiAc(ByVal sender As Object, ByVal e As EventArgs)
        ' In picker mode choosing a vehicle changes nothing, so the listing right is enough;
        ' otherwise the right to open vehicle cards is required.
        If Not Yetkili(If(FormDialog, Obredex.Yetki.Arac.AracListesi, Obredex.Yetki.Arac.AracAcKartlari)) Then Return

        ' With no focused data row GetDataRow gives Nothing, and the method returns without
        ' changing Result or DialogResult.
        Dim row = UcAracListesi1.GridView1.GetDataRow(UcAracListesi1.GridView1.FocusedRowHandle)
        If row Is Nothing Then Return
        Try
            If FormDialog Then
                Result.Clear()
                ' The plate is trimmed before it is returned; when the form is shown with
                ' ShowDialog, setting DialogResult to OK closes it.
                Result.Add(New IResult With {.Id = CInt(row.Item("ARACID")), .Aciklama = row.Item("PLAKA").ToString.Trim})
                DialogResult = DialogResult.OK
            Else
                ' The card opens modally on the chosen ARACID, and the list is reloaded after it
                ' closes so that edits made in the card appear.
                Using frm As New FrmArac
                    frm.EskiArac(CInt(row.Item("ARACID")))
                    frm.ShowDialog(Me)
                End Using
                Listele()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub ListeTusu(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ' Marking the key handled and suppressing it stops the grid from also acting on Enter,
            ' such as moving the focus to the next row.
            e.Handled = True
            e.SuppressKeyPress = True
            KaydiAc(sender, EventArgs.Empty)
        End If
    End Sub

    Private Sub Yeni(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        If Not Yetkili(Obredex.Yetki.Arac.YeniAracKaydiEkle) Then Return
        ' This return matters only when the click still arrives in picker mode, because the button
        ' is hidden there and disabled by YetkiDurumuDegisti.
        If FormDialog Then Return

        Try
            Using frm As New FrmArac
                frm.ShowDialog(Me)
            End Using
            ' The list is reloaded after the card closes so that a newly saved vehicle shows up.
            Listele()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub Ac(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        KaydiAc(sender, EventArgs.Empty)
    End Sub

    Private Sub DisaVer(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        If Not Yetkili(Obredex.Yetki.Arac.Export) Then Return

        Try
            ' The export dialog receives the grid view itself, so it works on the rows and columns
            ' currently shown.
            Using frm As New FrmExport(UcAracListesi1.GridView1, Me.Text)
                frm.ShowDialog(Me)
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub Yenile(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnYenile.ItemClick
        Listele()
    End Sub

    Private Sub Kapat(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Close()
    End Sub

    Private Sub FormKapandi(ByVal sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Listele closes the connection in its Finally block, so here it only needs to be
        ' disposed.
        Baglan.Dispose()
    End Sub

    Private Sub YetkiDurumuDegisti(ByVal sender As Object, ByVal e As EventArgs)
        ' New stays disabled in picker mode whatever the rights.
        BarButtonItem1.Enabled = Not FormDialog AndAlso Yetkili(Obredex.Yetki.Arac.YeniAracKaydiEkle, False)
        ' This uses the same right that KaydiAc checks, so the open button is enabled exactly when
        ' opening or picking a row would pass the check.
        BarButtonItem2.Enabled = Yetkili(If(FormDialog, Obredex.Yetki.Arac.AracListesi, Obredex.Yetki.Arac.AracAcKartlari), False)
        BarButtonItem3.Enabled = Yetkili(Obredex.Yetki.Arac.Export, False)
    End Sub

End Class

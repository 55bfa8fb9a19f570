' Shows the rows of the TARC_SOFOR table in a DevExpress grid and, depending on the constructor
' flag, either opens a picked row in FrmSofor for editing or acts as a picker dialog. In picker
' mode, the chosen row's PERID and trimmed PERADISOYADI go into Result and the form returns
' DialogResult.OK. Every action first checks a permission through Yetkili. Listele reloads the
' grid after each edit or insert. It opens the shared Baglan connection only for the fill and
' closes it afterwards, and FormKapandi disposes the connection.
Imports System.ComponentModel
Imports System.Data
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Yetki
Imports ObredexForms
Imports DevExpress.XtraBars

Public Class FrmSoforListesi
    ''' <summary>
    ''' Holds one picked row, filled only by KaydiAc in picker mode.
    ''' </summary>
    Public Class IResult
        Public Property Id As Integer
        Public Property Aciklama As String
    End Class

    Private ReadOnly Yetki As Obredex.Yetki.Controls = New Obredex.Yetki.Controls(Islemler.KulInfo.KULYETKIKOD, Islemler.Command)
    ''' <summary>
    ''' KaydiAc clears this before adding, so after a pick it holds exactly one entry.
    ''' </summary>
    Public Result As New List(Of IResult)
    ''' <summary>
    ''' Listele and YetkileriUygula pass False as the uyari flag for silent checks; user actions
    ''' keep the default of True.
    ''' </summary>
    Private Function Yetkili(ByVal izin As Arac, Optional ByVal uyari As Boolean = True) As Boolean
        Return FrmArac.YetkiKontrol(izin, uyari, Yetki)
    End Function

    Private ReadOnly FormDialog As Boolean
    ''' <summary>
    ''' In picker mode the New button is hidden and the open button is relabelled, and the Shown
    ''' handler then sets which buttons are enabled.
    ''' </summary>
    Public Sub New(Optional _FormDialog As Boolean = False)
        InitializeComponent()
        AddHandler Shown, AddressOf YetkiDurumuDegisti
        FormDialog = _FormDialog
        If FormDialog Then
            BarButtonItem5.Visibility = BarItemVisibility.Never
            BarButtonItem6.Caption = "Seç"
        End If
        AddHandler GridControl1.DoubleClick, AddressOf KaydiAc
        AddHandler GridControl1.KeyDown, AddressOf ListeTusu
        AddHandler GridView1.RowStyle, AddressOf SatirRengi
    End Sub

    Private Sub FormYukle(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' The Return keeps Listele from running on a form that is already closing.
        If Not Yetkili(Obredex.Yetki.Arac.SoforListeleme) Then
            Close()
            Return
        End If

        Try
            Dim Grid As New Obredex.Views.Grid(GridView1)
            Grid.ListeAyar(50, True)

            Dim save As New SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            save.EventObject(GridView1, Name)

            Listele()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Dim Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
    Dim Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)
    Public Sub Listele()
        ' Without permission the grid is emptied instead of keeping rows from an earlier load.
        If Not Yetkili(Obredex.Yetki.Arac.SoforListeleme, False) Then
            GridControl1.DataSource = Nothing
            Return
        End If

        Try
            ' Closing first avoids an exception from Open on a connection that is still open.
            If Baglan.State = Data.ConnectionState.Open Then
                Baglan.Close()
            End If

            Baglan.Open()
            Using cmd As New SqlCommand
                cmd.Connection = Baglan
                ' KaydiAc and SatirRengi read the PERID, PERADISOYADI and PERAYRILISTAR columns
                ' from this result.
                cmd.CommandText = "SELECT * FROM " & Islemler.IKName & "..TARC_SOFOR " & "ORDER BY PERADISOYADI"
                Dim dt As New DataTable
                Using da As New SqlDataAdapter(cmd)
                    da.Fill(dt)
                End Using

                GridControl1.DataSource = dt
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            ' The connection stays open only while the adapter fills, even when the fill fails.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub

    Private Sub KaydiAc(ByVal sender As Object, ByVal e As EventArgs)
        ' Picking in dialog mode needs only listing permission, while opening the editor needs
        ' edit permission.
        If Not Yetkili(If(FormDialog, Arac.SoforListeleme, Arac.SoforDuzenleme)) Then Return

        ' Returns Nothing when no data row has focus, for example when the grid is empty.
        Dim row = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If row Is Nothing Then Return
        Try
            If FormDialog Then
                Result.Clear()
                Result.Add(New IResult With {.Id = CInt(row.Item("PERID")), .Aciklama = row.Item("PERADISOYADI").ToString.Trim})
                ' When the form is shown modally, setting DialogResult closes it, and the caller
                ' then reads Result.
                DialogResult = DialogResult.OK
            Else
                Using frm As New FrmSofor
                    frm.EskiSofor(CInt(row.Item("PERID")))
                    frm.ShowDialog(Me)
                End Using
                ' Reloads after the editor closes whether or not anything was saved.
                Listele()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub ListeTusu(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            ' Suppressing the key stops the grid from also handling Enter itself.
            e.SuppressKeyPress = True
            KaydiAc(sender, EventArgs.Empty)
        End If
    End Sub

    Private Sub SatirRengi(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs)
        ' Negative handles are not data rows, so they keep their default look.
        If e.RowHandle < 0 Then Return
        Dim row = GridView1.GetDataRow(e.RowHandle)
        If row Is Nothing Then Return

        ' OrElse stops evaluation before CDate can see DBNull or blank text. A value of 1 Jan 1900
        ' or earlier counts as empty, so only a later date turns the row MistyRose.
        If Not (row.Item("PERAYRILISTAR") Is DBNull.Value OrElse row.Item("PERAYRILISTAR").ToString.Trim = "" OrElse CDate(row.Item("PERAYRILISTAR")) <= New Date(1900, 1, 1)) Then
            ' Gives this back colour precedence over the view's other row appearances.
            e.HighPriority = True
            e.Appearance.BackColor = Color.MistyRose
        End If
    End Sub

    Private Sub Yenile(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYenile.ItemClick
        Listele()
    End Sub

    Private Sub Kapat(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Close()
    End Sub

    Private Sub Ac(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        KaydiAc(sender, EventArgs.Empty)
    End Sub

    Private Sub Yeni(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        If Not Yetkili(Arac.SoforTanimlama) Then Return
        ' The permission check runs before the dialog-mode check, so the warning can still appear
        ' in dialog mode.
        If FormDialog Then Return

        Try
            Using frm As New FrmSofor
                frm.YeniSofor()
                frm.ShowDialog(Me)
            End Using
            Listele()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub DisaVer(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        If Not Yetkili(Arac.SoforDisaAktarma) Then Return

        Try
            Using frm As New FrmExport(GridView1, Me.Text)
                frm.ShowDialog(Me)
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub FormKapandi(ByVal sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Baglan.Dispose()
    End Sub

    Private Sub YetkiDurumuDegisti(ByVal sender As Object, ByVal e As EventArgs)
        YetkileriUygula()
    End Sub

    Private Sub YetkileriUygula()
        ' Runs once on Shown with silent checks, so disabled buttons raise no warnings.
        BarButtonItem5.Enabled = Not FormDialog AndAlso Yetkili(Arac.SoforTanimlama, False)
        BarButtonItem6.Enabled = Yetkili(If(FormDialog, Arac.SoforListeleme, Arac.SoforDuzenleme), False)
        BarButtonItem1.Enabled = Yetkili(Arac.SoforDisaAktarma, False)
    End Sub

End Class

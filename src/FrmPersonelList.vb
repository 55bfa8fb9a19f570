' Loads employee rows into a grid and either opens the chosen employee in the human resources form
' or, when built as a dialog, returns that employee through Result. The constructor fixes dialog
' mode and routes both grid double-click and the Enter key into PersoneliAcVeyaSec, which also
' serves the edit button. Liste reopens the shared connection, runs a query filtered by the status
' editor, binds the rows and reapplies column protection. It runs on load, on refresh and on
' status change once ListeHazir is set, and the connection is disposed when the form closes.
Imports DevExpress.XtraBars
Imports ObredexCommon
Imports PelviVia.Library
Public Class FrmPersonelList
    ''' <summary>
    ''' Holds at most one entry after a dialog selection, because it is cleared before each add.
    ''' </summary>
    Public ReadOnly Result As New List(Of IResult)
    Public Class IResult
        Public Property Id As Integer
        Public Property Aciklama As String
    End Class
    Private ReadOnly FormDialog As Boolean
    ''' <summary>
    ''' Stays False until Load, so status changes raised while the form is being built do not query
    ''' early.
    ''' </summary>
    Private ListeHazir As Boolean
    Private Bekle As Boolean = Nothing
    Dim DtPersonel As New DataTable
    ''' <summary>
    ''' One connection is shared by every Liste call, opened and closed per call and disposed in
    ''' FormKapandi.
    ''' </summary>
    Private ReadOnly Baglan As New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString)
    Private ReadOnly Msg As New ObredexCommon.Obredex.Editors.Messages(Islemler.ApplicationName)
    Private ReadOnly Lay As New ObredexCommon.Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
    Public Sub New(Optional ByVal _FormDialog As Boolean = False)
        InitializeComponent()
        FormDialog = _FormDialog
        UserPersonelList1.PersonelKartiniOtomatikAc = False
        UserPersonelList1.Param()
        ' In dialog mode the edit button picks a row instead of opening it, so New is hidden and
        ' the caption changes.
        If FormDialog Then
            btnYeni.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            btnDuzenle.Caption = "Seç"
        End If
        AddHandler UserPersonelList1.GrdCntrlKayitliPersonel.DoubleClick, AddressOf ListeCiftTikla
        AddHandler UserPersonelList1.GrdCntrlKayitliPersonel.KeyDown, AddressOf ListeTusu
    End Sub
    Public Sub Liste()
        Try
            ' Closing first keeps Open from throwing if an earlier call left the connection open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Using Cmd As New SqlClient.SqlCommand With {.Connection = Baglan}
                ' Columns come from the pay-security helper for viewing access, and any ']' in the
                ' database name is doubled to keep the brackets intact. @pDURUM 0 returns every
                ' row, 1 returns rows with no leaving date or one before the cutoff, and 2 returns
                ' rows on or after it; a NULL leaving date passes 1 but not 2.
                Cmd.CommandText = "SELECT " & PersonelUcretGuvenligi.SecimAlanlari(Baglan, Islemler.IKName, "P", PersonelUcretGuvenligi.Erisim.Goruntuleme) &
                                  " FROM [" & Islemler.IKName.Replace("]", "]]") & "]..TIK_PERSONEL P WITH(NOLOCK)" & vbCrLf &
                                  "WHERE (@pDURUM=0 OR (@pDURUM=1 AND (P.PERISTENCIKTAR IS NULL OR P.PERISTENCIKTAR<@pCIKISESIK))" & vbCrLf &
                                  "OR (@pDURUM=2 AND P.PERISTENCIKTAR>=@pCIKISESIK)) ORDER BY P.PERADI,P.PERSOYAD,P.PERID"
                Cmd.Parameters.AddWithValue("@pDURUM", CInt(userPersonelList.DurumSecimi(txtPersonelDurumu.EditValue)))
                Cmd.Parameters.AddWithValue("@pCIKISESIK", New Date(1901, 1, 1))
                Dim Dt As New DataTable
                Using Da As New SqlClient.SqlDataAdapter(Cmd)
                    Da.Fill(Dt)
                End Using
                UserPersonelList1.GrdCntrlKayitliPersonel.DataSource = Dt
                PersonelUcretArayuzGuvenligi.ListeSutunlariniKoru(UserPersonelList1.GridView1)
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            Baglan.Close()
        End Try
    End Sub

    Private Sub PersoneliAcVeyaSec()
        Try
            Dim Row = UserPersonelList1.GridView1.GetDataRow(UserPersonelList1.GridView1.FocusedRowHandle)
            ' An empty grid or a row without an id does nothing.
            If (Row Is Nothing) OrElse IsDBNull(Row.Item("PERID")) Then Exit Sub
            Dim PerId As Integer = CInt(Row.Item("PERID"))
            If FormDialog Then
                Result.Clear()
                ' Both names are trimmed and then the joined text is trimmed again, so a missing
                ' surname leaves no trailing space.
                Result.Add(New IResult() With {.Id = PerId,
                                               .Aciklama = (Convert.ToString(Row.Item("PERADI")).Trim & " " & Convert.ToString(Row.Item("PERSOYAD")).Trim).Trim})
                ' Setting DialogResult closes the modal form, and the caller then reads Result.
                DialogResult = DialogResult.OK
            Else
                Dim IK As New FrmInsanKaynaklari
                IK.EskiPersonel(PerId)
                IK.TabControl.SelectedTabPage = IK.TabPersonel
                IK.Show()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub ListeCiftTikla(ByVal sender As Object, ByVal e As EventArgs)
        Dim EvArgs = TryCast(e, MouseEventArgs)
        ' Non-left mouse buttons are ignored; plain EventArgs fall back to the cursor position in
        ' grid coordinates.
        If (EvArgs IsNot Nothing) AndAlso (EvArgs.Button <> MouseButtons.Left) Then Return
        Dim P As Point = If(EvArgs Is Nothing, UserPersonelList1.GrdCntrlKayitliPersonel.PointToClient(MousePosition), EvArgs.Location)
        Dim Info = UserPersonelList1.GridView1.CalcHitInfo(P)
        ' Double clicks on headers or empty grid area are ignored.
        If Info.InRow OrElse Info.InRowCell Then PersoneliAcVeyaSec()
    End Sub


    Private Sub ListeTusu(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode <> Keys.Enter Then Return
        ' Marking the key handled stops the grid from also acting on Enter.
        e.Handled = True
        e.SuppressKeyPress = True
        PersoneliAcVeyaSec()
    End Sub
    Private Sub FrmPersonelList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Set before Liste so later status changes reload the list.
            ListeHazir = True
            Liste()

            With New ObredexCommon.Obredex.Views.Grid(UserPersonelList1.GridView1)
                .ListeAyar(50, True)
            End With
            Lay.EventObject(UserPersonelList1.GridView1, Name)
            ' Protection runs again as the last load step, after the grid settings and layout
            ' hookup.
            PersonelUcretArayuzGuvenligi.ListeSutunlariniKoru(UserPersonelList1.GridView1)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    Private Sub PersonelDurumuDegisti(ByVal sender As Object, ByVal e As EventArgs) Handles txtPersonelDurumu.EditValueChanged
        If ListeHazir Then Liste()
    End Sub

    Private Sub btnDuzenle_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDuzenle.ItemClick
        PersoneliAcVeyaSec()
    End Sub

    Private Sub btnYeni_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYeni.ItemClick
        ' Mirrors the hidden New button in dialog mode.
        If FormDialog Then Exit Sub
        Try
            Using FrmIK As New FrmInsanKaynaklari
                FrmIK.ShowDialog()
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnYenile_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYenile.ItemClick
        Try
            ' Liste reports its own errors, so the empty catch only covers anything that escapes
            ' it.
            Liste()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnDisaVer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDisaVer.ItemClick
        ' Export stops when the grid shows a financial column and the user lacks that
        ' authorization.
        If PersonelUcretArayuzGuvenligi.FinansalAlanVar(UserPersonelList1.GridView1) AndAlso
      Not PersonelUcretGuvenligi.Yetkili(PersonelUcretGuvenligi.Erisim.IstenilenVeri, True) Then Exit Sub
        Try
            Using FrmExp As New ObredexForms.FrmExport(UserPersonelList1.GridView1, UserPersonelList1.GrdCntrlKayitliPersonel.Text)
                FrmExp.ShowDialog()
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FormKapandi(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Baglan.Dispose()
    End Sub
End Class

' Shows the creation and update history of one vehicle, or of one driver, in a grid. The
' constructor fixes the record id and the mode. On load, the form checks view permission, closing
' if it is denied, then sets up the grid and its saved layout and lists the records. Listele
' reopens the form's single connection, fills a DataTable and binds it to the grid; the refresh
' button repeats this. The connection is closed after each query and disposed when the form
' closes.
Imports System.Data.SqlClient
Imports ObredexCommon

Public Class FrmAracKayitBil

    Private ReadOnly Yetki As New Obredex.Yetki.Controls(Islemler.KulInfo.KULYETKIKOD, Islemler.Command)

    ''' <summary>
    ''' Delegates to FrmArac.YetkiKontrol with this form's permission controls; uyari chooses
    ''' whether a denial is shown to the user.
    ''' </summary>
    Private Function Yetkili(izin As Obredex.Yetki.Arac, Optional uyari As Boolean = True) As Boolean
        Return FrmArac.YetkiKontrol(izin, uyari, Yetki)
    End Function

    Private ReadOnly KayitId As Integer
    Private ReadOnly Sofor As Boolean
    Private Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
    Private Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)

    ''' <summary>
    ''' An id of 0, the default, makes Listele return early, so the grid stays empty.
    ''' </summary>
    Sub New(Optional id As Integer = 0, Optional _Sofor As Boolean = False)
        InitializeComponent()
        KayitId = id
        Sofor = _Sofor
        Text = If(Sofor, "Şoför Kayıt Bilgisi", "Araç Kayıt Bilgisi")
    End Sub

    Private Sub FormYukle(sender As Object, e As EventArgs) Handles Me.Load
        If Not Yetkili(If(Sofor, Obredex.Yetki.Arac.SoforBilgi, Obredex.Yetki.Arac.Bilgi)) Then
            Close()
            Return
        End If
        ' Passes False so that only the button state changes, with no warning on load; DisaVer
        ' checks again and warns if denied.
        btnDisaVer.Enabled = Yetkili(If(Sofor, Obredex.Yetki.Arac.SoforExport, Obredex.Yetki.Arac.Export), False)

        Try
            Dim Tablo As New Obredex.Views.Grid(GridView1)
            Tablo.ListeAyar(50, True)
            Dim Layout As New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            Layout.EventObject(GridView1, Name)

            ' Maps the numeric ARACLOGKONU values to labels in the grid; 1 and 2 match the
            ' @pOLUSTURMA and @pGUNCELLEME values bound in driver mode.
            Dim KonuListesi = New DataTable
            KonuListesi.Columns.Add("id", GetType(Integer))
            KonuListesi.Columns.Add("name", GetType(String))
            KonuListesi.Rows.Add(1, "Oluşturma")
            KonuListesi.Rows.Add(2, "Güncelleme")
            RepositoryItemLookUpEdit1.DataSource = KonuListesi
            RepositoryItemLookUpEdit1.ValueMember = "id"
            RepositoryItemLookUpEdit1.DisplayMember = "name"

            Listele()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub Listele()
        If Not Yetkili(If(Sofor, Obredex.Yetki.Arac.SoforBilgi, Obredex.Yetki.Arac.Bilgi)) Then Return
        If KayitId <= 0 Then Return

        Try
            ' Closing first lets Open succeed even if an earlier call left the shared connection
            ' open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Using sorgu As New SqlCommand
                sorgu.Connection = Baglan

                If Sofor Then
                    ' Builds at most two rows from the driver row, using the vehicle log's column
                    ' names so the same grid columns bind. The update row appears only when
                    ' PERSONTAR is later than PERILKTAR: equal dates, or a NULL PERSONTAR, yield
                    ' just the creation row. A missing user falls back to the user code. COLLATE
                    ' lets the two databases' text columns be compared.
                    sorgu.CommandText = "SELECT @pOLUSTURMA AS ARACLOGKONU,S.PERILKKULKOD AS ARACLOGKULKOD,
COALESCE(U.KULADI COLLATE DATABASE_DEFAULT,S.PERILKKULKOD COLLATE DATABASE_DEFAULT) AS ARACLOGKULADI,S.PERILKTAR AS ARACLOGTAR
FROM " & Islemler.IKName & "..TARC_SOFOR S LEFT JOIN " & Islemler.MasterName & "..TKULDETAY U ON U.KULKOD COLLATE DATABASE_DEFAULT=S.PERILKKULKOD COLLATE DATABASE_DEFAULT WHERE S.PERID=@pID
UNION ALL
SELECT @pGUNCELLEME,S.PERSONKULKOD,COALESCE(U.KULADI COLLATE DATABASE_DEFAULT,S.PERSONKULKOD COLLATE DATABASE_DEFAULT),S.PERSONTAR
FROM " & Islemler.IKName & "..TARC_SOFOR S LEFT JOIN " & Islemler.MasterName & "..TKULDETAY U ON U.KULKOD COLLATE DATABASE_DEFAULT=S.PERSONKULKOD COLLATE DATABASE_DEFAULT WHERE S.PERID=@pID AND S.PERSONTAR>S.PERILKTAR ORDER BY ARACLOGTAR"
                    sorgu.Parameters.AddWithValue("@pOLUSTURMA", 1)
                    sorgu.Parameters.AddWithValue("@pGUNCELLEME", 2)
                Else
                    ' Ordering by ARACLOGID after the date keeps entries that share a timestamp in
                    ' a stable order.
                    sorgu.CommandText = "SELECT * FROM " & Islemler.IKName & "..TARC_ARACLOG WHERE ARACLOGARACID=@pID ORDER BY ARACLOGTAR,ARACLOGID"
                End If
                sorgu.Parameters.AddWithValue("@pID", KayitId)

                Dim dT As New DataTable
                Using Liste As New SqlDataAdapter(sorgu)
                    Liste.Fill(dT)
                End Using

                GridControl1.DataSource = dT
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub

    Private Sub Yenile(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYenile.ItemClick
        Listele()
    End Sub

    Private Sub DisaVer(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick
        If Not Yetkili(If(Sofor, Obredex.Yetki.Arac.SoforExport, Obredex.Yetki.Arac.Export)) Then Return
        Using Kayit = New ObredexForms.FrmExport(GridView1, Text)
            Kayit.ShowDialog(Me)
        End Using
    End Sub

    Private Sub Kapat(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Close()
    End Sub

    Private Sub Kapandi(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The form owns this connection, so it is released here rather than after each query.
        Baglan.Dispose()
    End Sub

End Class

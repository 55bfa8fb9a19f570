' A DevExpress user control that lists personnel in a grid and lets other screens reuse its status
' and exit-date rules through shared helpers. Param must be called after construction: it builds
' the connection and lookup editors from Islemler. After that, the RowStyle handler tints rows of
' staff who have left. Double-click or Enter opens the personnel card dialog for the focused row's
' PERID, but only while PersonelKartiniOtomatikAc is true.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Editors
Imports PelviVia.Library
Imports PelviVia.Library.Repository

Public Class userPersonelList
    Inherits DevExpress.XtraEditors.XtraUserControl
    Public Enum PersonelListeDurumu
        Tumu
        Calisan
        Ayrilan
    End Enum
    ''' <summary>
    ''' Personel kartını çift tıklama / Enter ile otomatik açmak için (true). Başka ekranlarda
    ''' (maaş, özlük, vb.) bağımsız liste olarak kullanıldığında false yapılmalı.
    ''' </summary>
    Public Property PersonelKartiniOtomatikAc As Boolean = True
    Private Baglan As New SqlConnection
    Private Msg As New Editors.Messages

    ''' <summary>
    ''' Maps the displayed filter text to the enum. Any other text, including Nothing, falls back to
    ''' Calisan, so currently employed staff is the default.
    ''' </summary>
    Friend Shared Function DurumSecimi(ByVal deger As Object) As PersonelListeDurumu
        Dim durum As String = Convert.ToString(deger)
        Select Case durum
            Case "Tümü"
                Return PersonelListeDurumu.Tumu
            Case "Ayrılan"
                Return PersonelListeDurumu.Ayrilan
            Case Else
                Return PersonelListeDurumu.Calisan
        End Select
    End Function

    ''' <summary>
    ''' Nothing and DBNull mean still employed. The value is parsed from its string form, and only a
    ''' year after 1900 counts as left. For example, 01.01.1900 gives False while 15.03.2021 gives
    ''' True. Text that does not parse also gives False.
    ''' </summary>
    Friend Shared Function PersonelAyrilmisMi(ByVal cikisTarihi As Object) As Boolean
        If cikisTarihi Is Nothing OrElse IsDBNull(cikisTarihi) Then
            Return False
        End If

        Dim tarih As Date
        If Date.TryParse(Convert.ToString(cikisTarihi), tarih) Then
            Return tarih.Year > 1900
        End If

        Return False
    End Function

    ''' <summary>
    ''' Negative handles (group and new-item rows) are skipped, and grids without a PERISTENCIKTAR
    ''' column are left untouched. HighPriority lets these colors override other row appearances
    ''' such as the focused row.
    ''' </summary>
    Friend Shared Sub AyrilanPersoneliBoya(ByVal view As GridView, ByVal e As RowStyleEventArgs)
        If e.RowHandle < 0 Then Exit Sub

        Dim satir As DataRow = view.GetDataRow(e.RowHandle)
        If satir Is Nothing OrElse Not satir.Table.Columns.Contains("PERISTENCIKTAR") Then Exit Sub

        If PersonelAyrilmisMi(satir("PERISTENCIKTAR")) Then
            e.HighPriority = True
            e.Appearance.BackColor = Color.MistyRose
            e.Appearance.ForeColor = Color.DarkRed
        End If
    End Sub

    Private Sub PersonelSatirRengi(ByVal sender As Object, ByVal e As RowStyleEventArgs) Handles GridView1.RowStyle
        AyrilanPersoneliBoya(GridView1, e)
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub


    ''' <summary>
    ''' Every lookup editor shares the one connection built here. An exception at any step is caught
    ''' and ignored, so the editors after the failing step stay unset.
    ''' </summary>
    Public Sub Param()
        Try

            Msg = New Editors.Messages(Islemler.ApplicationName)
            Baglan = New SqlConnection(Islemler.Command.Connection.ConnectionString)
            colPERFIRMA.ColumnEdit = New FirmaGrid(Baglan, Islemler.IKName, DurumTip.Aktif)
            colPERCALISTIGISUBE.ColumnEdit = New SicilGrid(Baglan, Islemler.IKName)
            colPERGOREV.ColumnEdit = New MeslekGrid(Baglan, Islemler.IKName)
            colPERDEPARTMAN.ColumnEdit = New DepartmanGrid(Baglan, Islemler.IKName)
            colPERISTENCIKISNEDENI.ColumnEdit = New AyrilisGrid(Baglan, Islemler.IKName)
            colPERSERVISGUZERGAH.ColumnEdit = New GuzergahGrid(Baglan, Islemler.IKName)
            colPERSERVISGUZERGAH2.ColumnEdit = New GuzergahGrid(Baglan, Islemler.IKName)
            Dim grdView As New Views.Grid(Me.GridView1)
            grdView.Indicator(40)
            PersonelUcretArayuzGuvenligi.ListeSutunlariniKoru(GridView1)


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The card is modal, and the Using block disposes it once the dialog closes.
    ''' </summary>
    Private Sub GrdCntrlKayitliPersonel_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles GrdCntrlKayitliPersonel.DoubleClick
        If Not PersonelKartiniOtomatikAc Then Exit Sub
        Try
            If GridView1.FocusedRowHandle >= 0 Then
                Using fmInsanKaynaklari As New Definition.FrmInsanKaynaklari
                    ' A missing or non-numeric PERID throws here, and the catch below shows its message
                    ' to the user.
                    Dim PERID As Integer = CType(GridView1.GetFocusedRowCellValue("PERID").ToString.Trim, Integer)
                    fmInsanKaynaklari.EskiPersonel(PERID)
                    fmInsanKaynaklari.TabControl.SelectedTabPage = fmInsanKaynaklari.TabPersonel
                    fmInsanKaynaklari.ShowDialog()
                End Using
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, Islemler.ApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    ''' <summary>
    ''' Enter reuses the double-click path, which checks the same flag again.
    ''' </summary>
    Private Sub GrdCntrlKayitliPersonel_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GrdCntrlKayitliPersonel.KeyDown
        If Not PersonelKartiniOtomatikAc Then Exit Sub
        Try
            If e.KeyCode = Keys.Enter Then
                GrdCntrlKayitliPersonel_DoubleClick(sender, e)
            End If
        Catch ex As Exception

        End Try

    End Sub

End Class

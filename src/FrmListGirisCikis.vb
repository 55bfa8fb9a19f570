' Lists TIK_GIRISCIKIS rows joined with TIK_PERSONEL names in a DevExpress grid, optionally
' limited by a date range read from two bar edit items. On load, the grid layout is restored
' through SaveRestore. Listele builds the query, binds parameters only for dates that are filled
' in, and sets a fresh DataTable as the grid source. The refresh button reruns Listele, and the
' export button hands the grid to FrmExport.
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon

Public Class FrmListGirisCikis

    Private ReadOnly Msg As New Messages(Islemler.ApplicationName)

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub FrmListGirisCikis_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The layout is keyed by Islemler.KulKod and the form name.
            Dim _Save_Restore As New SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            _Save_Restore.EventObject(GridViewGirisCikis, Me.Name)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Public Sub Listele()
        Try
            ' WHERE 1=1 lets each optional filter be appended with AND, whichever ones are
            ' present.
            Dim sql As String = "SELECT gc.PKNO, per.PERADI, per.PERSOYAD, gc.GTARIH, gc.GSAAT, gc.CTARIH, gc.CSAAT " &
                                "FROM " & Islemler.IKName & "..TIK_GIRISCIKIS gc WITH(NOLOCK) " &
                                "LEFT JOIN " & Islemler.IKName & "..TIK_PERSONEL per WITH(NOLOCK) ON per.PERPKNO = gc.PKNO " &
                                "WHERE 1=1"

            Dim baslangic As Date
            Dim bitis As Date
            Dim hasBaslangic As Boolean = TarihDegeri(txtBasTarih, baslangic)
            Dim hasBitis As Boolean = TarihDegeri(txtBitTarih, bitis)

            ' The SQL filters and the parameter blocks test the same flags, so every placeholder
            ' gets exactly one bound value.
            If hasBaslangic Then
                sql &= " AND gc.GTARIH >= @pGTARIHBAS"
            End If

            If hasBitis Then
                sql &= " AND gc.GTARIH < @pGTARIHSON"
            End If

            sql &= " ORDER BY gc.GTARIH DESC, gc.PKNO, gc.GSAAT DESC"

            Using connection As New SqlConnection(Islemler.Command.Connection.ConnectionString)
                Using command As New SqlCommand(sql, connection)
                    If hasBaslangic Then
                        command.Parameters.AddWithValue("@pGTARIHBAS", baslangic.Date)
                    End If
                    If hasBitis Then
                        ' The end bound is exclusive and moved one day forward so the whole end
                        ' day is included: an end of 10 March becomes < 11 March.
                        command.Parameters.AddWithValue("@pGTARIHSON", bitis.Date.AddDays(1))
                    End If

                    Using adapter As New SqlDataAdapter(command)
                        Dim table As New DataTable
                        adapter.Fill(table)
                        GridControlGirisCikis.DataSource = table
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' The data source is assigned only after Fill succeeds, so on any error the grid keeps
            ' its previous rows.
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns False for a missing item, null, DBNull, blank or unparsable text, which turns that
    ''' filter off. TryParse follows the current culture, and a successful result keeps only the
    ''' date part.
    ''' </summary>
    Private Function TarihDegeri(barEdit As BarEditItem, ByRef tarih As Date) As Boolean
        If barEdit Is Nothing OrElse barEdit.EditValue Is Nothing Then Return False
        If DBNull.Value.Equals(barEdit.EditValue) Then Return False

        Dim degerMetni As String = barEdit.EditValue.ToString().Trim()
        If String.IsNullOrWhiteSpace(degerMetni) Then Return False

        If Date.TryParse(degerMetni, tarih) Then
            tarih = tarih.Date
            Return True
        End If

        Return False
    End Function

    Private Sub btnYenile_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYenile.ItemClick
        Listele()
    End Sub

    Private Sub btnDisaVer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            Using frm As New ObredexForms.FrmExport(GridControlGirisCikis, Text)
                frm.ShowDialog()
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class

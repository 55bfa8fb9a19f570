Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository

Namespace Global.ObredexDemirbasForms.IK.ObredexCommon.Data.PrileZo

    Public Class Repository

        ''' <summary>
        ''' Grid lookup column for a fixed-asset id: shows the asset's code and name.
        ''' </summary>
        Public Class EnvanterGrid
            Inherits RepositoryItemLookUpEdit

            ''' <summary>
            ''' Reads the company's whole asset list once, when the editor is created. ADI is an
            ''' expression column, so DEMKOD "D01" with DEMADI "Masa" shows as "D01 - Masa". The
            ''' editor stores DEMID, and a null value shows blank.
            ''' </summary>
            Public Sub New(cn As SqlConnection, sirket As String)
                Dim Dt = Global.ObredexDemirbasForms.FrmListDemirbas.DemirbasListesi(cn, sirket)
                Dt.Columns.Add("ADI", GetType(String), "DEMKOD + ' - ' + DEMADI")
                DataSource = Dt
                ValueMember = "DEMID"
                DisplayMember = "ADI"
                NullText = ""
            End Sub
        End Class

    End Class

End Namespace

' Declares the instance state, a class-level event and the designer-bound grid columns, bands,
' repository editors, tooltip controller and toolbar button of a DevExpress XtraForm. The private
' fields hold flags, a cancellation source, a DataSet and an object array for the class's methods
' to share. The WithEvents fields let Handles clauses attach handlers to each control.
Imports System.Threading
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports ObredexCommon.Obredex.Editors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmAylikPuantaj
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Private Fields"

    Private Hesaplaniyor As Boolean
    Private KapanisIstendi As Boolean
    ''' <summary>
    ''' A CancellationTokenSource signals cancellation to every token taken from it once Cancel is
    ''' called, and it implements IDisposable.
    ''' </summary>
    Private Iptal As CancellationTokenSource
    Private Sonuc As DataSet
    Private KesintiDegisti As Boolean
    Private SonSecimler As Object()

#End Region

#Region "Public Shared Events"

    ''' <summary>
    ''' Because the event is Shared, it belongs to the type rather than to a form instance. Handlers
    ''' are added without a form reference, and the static delegate keeps each subscriber reachable
    ''' until its handler is removed.
    ''' </summary>
    Public Shared Event PuantajKaydiDegisti As PuantajKaydiDegistiEventHandler

#End Region

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, Handles clauses bind to whatever object the field currently holds, so
    ''' assigning a new object moves those handlers to it.
    ''' </summary>
    Friend WithEvents saatToolTip As DevExpress.Utils.ToolTipController
    Friend WithEvents colUCRETEESASSAAT As BandedGridColumn
    Friend WithEvents colTOPLAMHAKEDIS As BandedGridColumn
    Friend WithEvents bandKayit As GridBand
    Friend WithEvents colILKKAYITTAR As BandedGridColumn
    Friend WithEvents colILKKAYITKULKOD As BandedGridColumn
    Friend WithEvents colSONKAYITTAR As BandedGridColumn
    Friend WithEvents colSONKAYITKULKOD As BandedGridColumn
    Friend WithEvents bandDurum As GridBand
    Friend WithEvents colKONTROLGUN As BandedGridColumn
    Friend WithEvents colDURUM As BandedGridColumn
    Friend WithEvents colAY As BandedGridColumn
    Friend WithEvents colHESAPANI As BandedGridColumn
    Friend WithEvents detPERID As GridColumn
    Friend WithEvents detTARIH As GridColumn
    Friend WithEvents detGIRIS As GridColumn
    Friend WithEvents detCIKIS As GridColumn
    Friend WithEvents detHAKEDISSURE As GridColumn
    Friend WithEvents detFIILINORMALSURE As GridColumn
    Friend WithEvents detFM50SURE As GridColumn
    Friend WithEvents detFM100SURE As GridColumn
    Friend WithEvents detYILLIKIZINSURE As GridColumn
    Friend WithEvents detUCRETSIZSURE As GridColumn
    Friend WithEvents detMAZERETSURE As GridColumn
    Friend WithEvents detRAPORSURE As GridColumn
    Friend WithEvents detHAFTATATILISURE As GridColumn
    Friend WithEvents detRESMITATILSURE As GridColumn
    Friend WithEvents detEKSIKSURE As GridColumn
    Friend WithEvents detRAPOREKSIKSURE As GridColumn
    Friend WithEvents detDURUM As GridColumn
    Friend WithEvents detKONTROL As GridColumn
    Friend WithEvents btnKaydet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bandManuelKesinti As GridBand
    ''' <summary>
    ''' Repository items define in-place editors for grid columns. One item can serve several
    ''' columns, so a change to its settings affects each column it is assigned to.
    ''' </summary>
    Friend WithEvents repoKesintiTutar As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents colKESINTI As BandedGridColumn
    Friend WithEvents colICRA As BandedGridColumn
    Friend WithEvents colBES As BandedGridColumn
    Friend WithEvents colMANUELTOPLAM As BandedGridColumn
    Friend WithEvents repoBordroMaas As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents repoEkSaat As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents repoAciklama As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents bandEkBilgi As GridBand
    Friend WithEvents colEKSAAT As BandedGridColumn
    Friend WithEvents colEKSAATTUTAR As BandedGridColumn
    Friend WithEvents colACIKLAMA As BandedGridColumn
    Friend WithEvents colBORDROMAAS As BandedGridColumn
    Friend WithEvents colFARK As BandedGridColumn
    Friend WithEvents colNETODENECEK As BandedGridColumn

End Class

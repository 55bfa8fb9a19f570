' Designer-generated half of a DevExpress XtraForm that declares its editors: text boxes, date
' pickers, combo boxes, a check box, an image slider with two buttons beside it, and their labels.
' It also holds two Boolean flags and disposes the components container when the form is disposed.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmSofor
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets any code in the assembly reach each control, and lets methods of this
    ''' class bind to its events through Handles clauses.
    ''' </summary>
    Friend WithEvents txttelno1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtadres2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnFotoSil As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFotoEkle As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtlogo As DevExpress.XtraEditors.Controls.ImageSlider
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtRaporTar As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtPsikoGecerlilik As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtsrc As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl31 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtsrc2 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtsrcno2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkpsikoteknik As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtsrcsertifikano As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtsrcno As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Visual Basic initializes Boolean fields to False, so both flags start False until code sets
    ''' them.
    ''' </summary>
    Private YetkiUygulaniyor As Boolean
    ''' <summary>
    ''' A class-level Dim is Private, giving this flag the same access as the one above.
    ''' </summary>
    Dim FotografDegisti As Boolean

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing check skips managed cleanup on the finalizer path, and the Nothing check
        ' covers a form whose container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs either way, so the form's own resources are still released.
        MyBase.Dispose(disposing)
    End Sub
End Class

' Designer half of a DevExpress form that disposes its designer component container and declares
' its lookup, list box, memo and label controls together with private flag and integer id fields.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports System.Globalization
Imports ObredexCommon.Obredex.Editors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmAracSefer
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only when disposing is True, not from a finalizer, and the
        ' Nothing check covers a form whose designer created no components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form Tasarımcısı için gerekli
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtplaka As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lstGorevliler As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents lstGorevYerleri As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents repoSeferCokluMetin As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents lblGorevYeriSilNotu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblGorevliSilNotu As DevExpress.XtraEditors.LabelControl

    Private YetkiUygulaniyor As Boolean
    Private SecilenId As Integer
    Private SecilenAracId As Integer
    Private AcilacakSeferId As Integer

    ''' <summary>
    ''' Shared fixed tr-TR culture, so any value formatted or parsed with it uses a comma decimal
    ''' separator whatever the machine's current culture.
    ''' </summary>
    Private Shared ReadOnly KmKulturu As CultureInfo = CultureInfo.GetCultureInfo("tr-TR")
End Class

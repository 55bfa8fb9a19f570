Imports System.IO
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Namespace Global.ObredexForms

    ''' <summary>
    ''' Exports the visible columns and rows of a grid view to a file the user picks, through the
    ''' view's own export of the chosen file type.
    ''' </summary>
    Public Class FrmExport
        ''' <summary>
        ''' Required: both constructors end with a Nothing check on the view.
        ''' </summary>
        Private ReadOnly Gorunum As GridView
        Private ReadOnly Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)

        ''' <summary>
        ''' File types in the order of the type list: filter and extension.
        ''' </summary>
        Private Shared ReadOnly Turler As String()() = {
            ({"Excel Dosyası (*.xlsx)|*.xlsx", ".xlsx"}), ({"Excel 97-2003 Dosyası (*.xls)|*.xls", ".xls"}),
            ({"CSV Dosyası (*.csv)|*.csv", ".csv"}), ({"HTML Dosyası (*.html)|*.html", ".html"}),
            ({"Metin Dosyası (*.txt)|*.txt", ".txt"}), ({"PDF Dosyası (*.pdf)|*.pdf", ".pdf"})}

        Public Sub New(gorunum As GridView, baslik As String)
            InitializeComponent()
            ' The GridControl constructor passes Nothing when MainView is not a GridView, so that
            ' case also ends here with ArgumentNullException.
            If gorunum Is Nothing Then Throw New ArgumentNullException(NameOf(gorunum))
            Me.Gorunum = gorunum
            txtBaslik.Text = If(baslik, "").Trim
            ' Index 0 of the format list is .xlsx. The list's items must keep the order of Turler
            ' and of the Select Case in btnDisaVer_Click.
            txtBicim.SelectedIndex = 0
        End Sub

        Public Sub New(grid As GridControl, baslik As String)
            Me.New(TryCast(grid.MainView, GridView), baslik)
        End Sub

        Private Sub btnDisaVer_Click(sender As Object, e As EventArgs) Handles btnDisaVer.Click
            Try
                ' An index of -1 (no selection) is treated as 0, so Turler is never indexed out of
                ' range.
                Dim Tur As Integer = Math.Max(0, txtBicim.SelectedIndex)
                Dim Yol As String
                Using Kaydet As New SaveFileDialog
                    Kaydet.Filter = Turler(Tur)(0)
                    ' The suggested name is the cleaned title plus the type's extension. For
                    ' example, "Araç: Liste" becomes "Araç_ Liste.xlsx", and an empty title
                    ' becomes "Liste.xlsx".
                    Kaydet.FileName = DosyaAdi(txtBaslik.Text) & Turler(Tur)(1)
                    Kaydet.OverwritePrompt = True
                    If Kaydet.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
                    Yol = Kaydet.FileName
                End Using

                ' Each case number is the Turler index of the same file type.
                Select Case Tur
                    Case 0 : Gorunum.ExportToXlsx(Yol)
                    Case 1 : Gorunum.ExportToXls(Yol)
                    Case 2 : Gorunum.ExportToCsv(Yol)
                    Case 3 : Gorunum.ExportToHtml(Yol)
                    Case 4 : Gorunum.ExportToText(Yol)
                    Case 5 : Gorunum.ExportToPdf(Yol)
                End Select

                If chkAc.Checked Then
                    Process.Start(New ProcessStartInfo(Yol) With {.UseShellExecute = True})
                Else
                    Msg.Mesaj("Dosya kaydedildi: " & Yol, False)
                End If
                ' Closes the form only after a successful export. On an exception the error is
                ' shown and the form stays open for another try.
                DialogResult = DialogResult.OK
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        Private Sub btnKapat_Click(sender As Object, e As EventArgs) Handles btnKapat.Click
            Close()
        End Sub

        ''' <summary>
        ''' Replaces every character that Windows forbids in file names with "_", and falls back to
        ''' "Liste" when nothing is left.
        ''' </summary>
        Private Shared Function DosyaAdi(baslik As String) As String
            Dim Ad = If(baslik, "").Trim
            For Each c In Path.GetInvalidFileNameChars()
                Ad = Ad.Replace(c, "_"c)
            Next
            Return If(Ad = "", "Liste", Ad)
        End Function

    End Class

End Namespace

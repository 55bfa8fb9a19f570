' Stand-in for DevExpress XtraGrid printing and export (not available here): plain WinForms replacement with the members this program uses.
Imports System.Drawing.Printing
Imports System.IO
Imports System.IO.Compression
Imports System.Text
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid

    ''' <summary>The visible rows and columns of a view, as shown (display texts), written to files or printed.</summary>
    Friend Module GridExport

        ''' <summary>
        ''' Columns edited by a picture editor are left out of every file, printout and preview made
        ''' here, whereas DevExpress can export image cells.
        ''' </summary>
        Private Function Cols(ByVal view As GridView) As List(Of GridColumn)
            Return view.GetVisibleColumns().Where(Function(c) Not TypeOf c.ColumnEdit Is DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit).ToList
        End Function

        Private Function Cell(ByVal view As GridView, ByVal h As Integer, ByVal c As GridColumn) As String
            Return view.GetDisplayText(h, c, view.GetRowCellValue(h, c))
        End Function

        Private Function IsNumber(ByVal v As Object) As Boolean
            Return TypeOf v Is Decimal OrElse TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Short OrElse TypeOf v Is Byte
        End Function

        Private Function Check(ByVal view As GridView) As Boolean
            Return view IsNot Nothing
        End Function

        Public Sub ToCsv(ByVal view As GridView, ByVal path As String)
            WriteDelimited(view, path, Globalization.CultureInfo.CurrentCulture.TextInfo.ListSeparator)
        End Sub

        Public Sub ToText(ByVal view As GridView, ByVal path As String)
            WriteDelimited(view, path, vbTab)
        End Sub

        Private Sub WriteDelimited(ByVal view As GridView, ByVal path As String, ByVal sep As String)
            If Not Check(view) Then Return
            Dim cs = Cols(view)
            Dim q = Function(s As String) If(s.Contains(sep) OrElse s.Contains("""") OrElse s.Contains(vbLf) OrElse s.Contains(vbCr), """" & s.Replace("""", """""") & """", s)
            Using w As New StreamWriter(path, False, New UTF8Encoding(True))
                w.WriteLine(String.Join(sep, cs.Select(Function(c) q(c.GetCaption()))))
                For h = 0 To view.RowCount - 1
                    Dim hh = h
                    w.WriteLine(String.Join(sep, cs.Select(Function(c) q(Cell(view, hh, c)))))
                Next
            End Using
        End Sub

        ''' <summary>
        ''' This stub writes a bare bordered table of display texts with no cell appearance, unlike
        ''' DevExpress HTML export, which carries over the grid's styles.
        ''' </summary>
        Public Sub ToHtml(ByVal view As GridView, ByVal path As String)
            If Not Check(view) Then Return
            Dim cs = Cols(view)
            Dim enc = Function(s As String) Net.WebUtility.HtmlEncode(s)
            Dim sb As New StringBuilder
            sb.AppendLine("<html><head><meta charset=""utf-8""></head><body><table border=""1"" cellspacing=""0"" cellpadding=""3"">")
            sb.Append("<tr>").Append(String.Concat(cs.Select(Function(c) "<th>" & enc(c.GetCaption()) & "</th>"))).AppendLine("</tr>")
            For h = 0 To view.RowCount - 1
                Dim hh = h
                sb.Append("<tr>").Append(String.Concat(cs.Select(Function(c) "<td>" & enc(Cell(view, hh, c)) & "</td>"))).AppendLine("</tr>")
            Next
            sb.AppendLine("</table></body></html>")
            File.WriteAllText(path, sb.ToString, New UTF8Encoding(True))
        End Sub

        Private Function XmlText(ByVal s As String) As String
            Return Security.SecurityElement.Escape(If(s, ""))
        End Function

        ''' <summary>An Excel 2003 XML workbook (opened by Excel and LibreOffice).</summary>
        Public Sub ToXls(ByVal view As GridView, ByVal path As String)
            If Not Check(view) Then Return
            Dim cs = Cols(view)
            Dim sb As New StringBuilder
            sb.AppendLine("<?xml version=""1.0"" encoding=""utf-8""?>")
            sb.AppendLine("<Workbook xmlns=""urn:schemas-microsoft-com:office:spreadsheet"" xmlns:ss=""urn:schemas-microsoft-com:office:spreadsheet"">")
            sb.AppendLine("<Styles><Style ss:ID=""h""><Font ss:Bold=""1""/></Style></Styles>")
            sb.AppendLine("<Worksheet ss:Name=""Sheet1""><Table>")
            sb.Append("<Row>").Append(String.Concat(cs.Select(Function(c) "<Cell ss:StyleID=""h""><Data ss:Type=""String"">" & XmlText(c.GetCaption()) & "</Data></Cell>"))).AppendLine("</Row>")
            For h = 0 To view.RowCount - 1
                sb.Append("<Row>")
                For Each c In cs
                    Dim v = view.GetRowCellValue(h, c)
                    If IsNumber(v) AndAlso c.ColumnEdit Is Nothing Then
                        sb.Append("<Cell><Data ss:Type=""Number"">").Append(Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)).Append("</Data></Cell>")
                    Else
                        sb.Append("<Cell><Data ss:Type=""String"">").Append(XmlText(Cell(view, h, c))).Append("</Data></Cell>")
                    End If
                Next
                sb.AppendLine("</Row>")
            Next
            sb.AppendLine("</Table></Worksheet></Workbook>")
            File.WriteAllText(path, sb.ToString, New UTF8Encoding(False))
        End Sub

        Private Function ColName(ByVal i As Integer) As String
            Dim s = ""
            i += 1
            While i > 0
                Dim m = (i - 1) Mod 26
                s = ChrW(65 + m) & s
                i = (i - 1) \ 26
            End While
            Return s
        End Function

        ''' <summary>An Office Open XML workbook with one sheet (inline strings, numbers as numbers).</summary>
        Public Sub ToXlsx(ByVal view As GridView, ByVal path As String)
            If Not Check(view) Then Return
            Dim cs = Cols(view)
            Dim sheet As New StringBuilder
            sheet.Append("<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?><worksheet xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main""><sheetData>")
            Dim rowNo = 1
            sheet.Append("<row r=""1"">")
            For i = 0 To cs.Count - 1
                sheet.Append("<c r=""").Append(ColName(i)).Append("1"" t=""inlineStr"" s=""1""><is><t>").Append(XmlText(cs(i).GetCaption())).Append("</t></is></c>")
            Next
            sheet.Append("</row>")
            For h = 0 To view.RowCount - 1
                rowNo += 1
                sheet.Append("<row r=""").Append(rowNo).Append(""">")
                For i = 0 To cs.Count - 1
                    Dim v = view.GetRowCellValue(h, cs(i))
                    Dim r = ColName(i) & rowNo
                    If IsNumber(v) AndAlso cs(i).ColumnEdit Is Nothing AndAlso view.GetDisplayText(h, cs(i), v) <> "" Then
                        sheet.Append("<c r=""").Append(r).Append("""><v>").Append(Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)).Append("</v></c>")
                    Else
                        sheet.Append("<c r=""").Append(r).Append(""" t=""inlineStr""><is><t xml:space=""preserve"">").Append(XmlText(Cell(view, h, cs(i)))).Append("</t></is></c>")
                    End If
                Next
                sheet.Append("</row>")
            Next
            sheet.Append("</sheetData></worksheet>")
            If File.Exists(path) Then File.Delete(path)
            Using zip = ZipFile.Open(path, ZipArchiveMode.Create)
                Dim put = Sub(name As String, text As String)
                              Using w As New StreamWriter(zip.CreateEntry(name).Open(), New UTF8Encoding(False))
                                  w.Write(text)
                              End Using
                          End Sub
                put("[Content_Types].xml", "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?><Types xmlns=""http://schemas.openxmlformats.org/package/2006/content-types""><Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/><Default Extension=""xml"" ContentType=""application/xml""/><Override PartName=""/xl/workbook.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml""/><Override PartName=""/xl/worksheets/sheet1.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml""/><Override PartName=""/xl/styles.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.styles+xml""/></Types>")
                put("_rels/.rels", "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?><Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/officeDocument"" Target=""xl/workbook.xml""/></Relationships>")
                put("xl/workbook.xml", "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?><workbook xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main"" xmlns:r=""http://schemas.openxmlformats.org/officeDocument/2006/relationships""><sheets><sheet name=""Sheet1"" sheetId=""1"" r:id=""rId1""/></sheets></workbook>")
                put("xl/_rels/workbook.xml.rels", "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?><Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/worksheet"" Target=""worksheets/sheet1.xml""/><Relationship Id=""rId2"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/styles"" Target=""styles.xml""/></Relationships>")
                put("xl/styles.xml", "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?><styleSheet xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main""><fonts count=""2""><font><sz val=""11""/><name val=""Calibri""/></font><font><b/><sz val=""11""/><name val=""Calibri""/></font></fonts><fills count=""2""><fill><patternFill patternType=""none""/></fill><fill><patternFill patternType=""gray125""/></fill></fills><borders count=""1""><border><left/><right/><top/><bottom/><diagonal/></border></borders><cellStyleXfs count=""1""><xf numFmtId=""0"" fontId=""0"" fillId=""0"" borderId=""0""/></cellStyleXfs><cellXfs count=""2""><xf numFmtId=""0"" fontId=""0"" fillId=""0"" borderId=""0"" xfId=""0""/><xf numFmtId=""0"" fontId=""1"" fillId=""0"" borderId=""0"" xfId=""0"" applyFont=""1""/></cellXfs></styleSheet>")
                put("xl/worksheets/sheet1.xml", sheet.ToString)
            End Using
        End Sub

        ''' <summary>A plain PDF (A4 landscape, Helvetica) with the header and rows as a table.</summary>
        Public Sub ToPdf(ByVal view As GridView, ByVal path As String)
            If Not Check(view) Then Return
            Dim cs = Cols(view)
            Const pageW = 842, pageH = 595, margin = 30, fontSize = 7, lineH = 11
            Dim total = Math.Max(1, cs.Sum(Function(c) c.Width))
            Dim scale = (pageW - 2 * margin) / total
            Dim xs As New List(Of Double)
            Dim x As Double = margin
            For Each c In cs
                xs.Add(x)
                x += c.Width * scale
            Next
            Dim lines As New List(Of String())
            lines.Add(cs.Select(Function(c) c.GetCaption()).ToArray)
            For h = 0 To view.RowCount - 1
                Dim hh = h
                lines.Add(cs.Select(Function(c) Cell(view, hh, c)).ToArray)
            Next
            Dim perPage = (pageH - 2 * margin) \ lineH - 1
            Dim pages As New List(Of String)
            Dim idx = 1
            Do
                Dim sb As New StringBuilder
                sb.Append("BT /F1 ").Append(fontSize).Append(" Tf ")
                Dim y = pageH - margin
                Dim pageLines As New List(Of String()) From {lines(0)}
                pageLines.AddRange(lines.Skip(idx).Take(perPage))
                For Each ln In pageLines
                    For i = 0 To cs.Count - 1
                        Dim maxChars = Math.Max(1, CInt((cs(i).Width * scale - 3) / (fontSize * 0.5)))
                        Dim t = If(ln(i), "")
                        If t.Length > maxChars Then t = t.Substring(0, maxChars)
                        sb.Append("1 0 0 1 ").Append(CInt(xs(i) + 1)).Append(" "c).Append(y).Append(" Tm (").Append(PdfText(t)).Append(") Tj ")
                    Next
                    y -= lineH
                Next
                sb.Append("ET")
                pages.Add(sb.ToString)
                idx += perPage
            Loop While idx < lines.Count
            Dim enc = Encoding.GetEncoding(28591)
            Using fs As New FileStream(path, FileMode.Create)
                Dim offsets As New List(Of Long)
                Dim write = Sub(s As String)
                                Dim b = enc.GetBytes(s)
                                fs.Write(b, 0, b.Length)
                            End Sub
                write("%PDF-1.4" & vbLf)
                Dim objCount = 3 + pages.Count * 2
                Dim kids = String.Join(" ", Enumerable.Range(0, pages.Count).Select(Function(i) (4 + i * 2) & " 0 R"))
                Dim obj = Sub(n As Integer, body As String)
                              offsets.Add(fs.Position)
                              write(n & " 0 obj" & vbLf & body & vbLf & "endobj" & vbLf)
                          End Sub
                obj(1, "<< /Type /Catalog /Pages 2 0 R >>")
                obj(2, "<< /Type /Pages /Kids [" & kids & "] /Count " & pages.Count & " >>")
                obj(3, "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>")
                For i = 0 To pages.Count - 1
                    obj(4 + i * 2, "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 " & pageW & " " & pageH & "] /Resources << /Font << /F1 3 0 R >> >> /Contents " & (5 + i * 2) & " 0 R >>")
                    obj(5 + i * 2, "<< /Length " & enc.GetByteCount(pages(i)) & " >>" & vbLf & "stream" & vbLf & pages(i) & vbLf & "endstream")
                Next
                Dim xref = fs.Position
                Dim sb As New StringBuilder
                sb.Append("xref" & vbLf & "0 ").Append(objCount + 1).Append(vbLf & "0000000000 65535 f " & vbLf)
                For Each o In offsets
                    sb.Append(o.ToString("0000000000")).Append(" 00000 n " & vbLf)
                Next
                sb.Append("trailer" & vbLf & "<< /Size ").Append(objCount + 1).Append(" /Root 1 0 R >>" & vbLf & "startxref" & vbLf).Append(xref).Append(vbLf & "%%EOF" & vbLf)
                write(sb.ToString)
            End Using
        End Sub

        Private Function PdfText(ByVal s As String) As String
            Dim sb As New StringBuilder
            For Each ch In s
                Select Case ch
                    Case "ğ"c : ch = "g"c
                    Case "Ğ"c : ch = "G"c
                    Case "ş"c : ch = "s"c
                    Case "Ş"c : ch = "S"c
                    Case "ı"c : ch = "i"c
                    Case "İ"c : ch = "I"c
                End Select
                If ch = "("c OrElse ch = ")"c OrElse ch = "\"c Then sb.Append("\"c)
                sb.Append(If(AscW(ch) > 255, "?"c, ch))
            Next
            Return sb.ToString
        End Function

#Region "Print"
        ''' <summary>Draws one page of the table from row nextRow; True when rows are left.</summary>
        Private Function DrawPage(ByVal view As GridView, ByVal cs As List(Of GridColumn), ByVal g As Graphics, ByVal m As Rectangle, ByRef nextRow As Integer) As Boolean
            Dim total = Math.Max(1, cs.Sum(Function(c) c.Width))
            Dim scale = Math.Min(1.0F, CSng(m.Width / total))
            Dim row = nextRow
            Using font As New Font("Arial", 8), bold As New Font("Arial", 8, FontStyle.Bold), sf As New StringFormat With {.Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap, .LineAlignment = StringAlignment.Center}
                Dim rowH = CInt(font.GetHeight(g)) + 4
                Dim y = m.Top
                Dim drawRow = Sub(texts As IList(Of String), f As Font, fill As Boolean)
                                  Dim x As Single = m.Left
                                  For i = 0 To cs.Count - 1
                                      Dim w = cs(i).Width * scale
                                      Dim r As New RectangleF(x, y, w, rowH)
                                      If fill Then g.FillRectangle(Brushes.Gainsboro, r)
                                      g.DrawRectangle(Pens.Gray, r.X, r.Y, r.Width, r.Height)
                                      g.DrawString(texts(i), f, Brushes.Black, New RectangleF(r.X + 2, r.Y, r.Width - 4, r.Height), sf)
                                      x += w
                                  Next
                                  y += rowH
                              End Sub
                drawRow(cs.Select(Function(c) c.GetCaption()).ToList, bold, True)
                While row < view.RowCount AndAlso y + rowH <= m.Bottom
                    Dim h = row
                    drawRow(cs.Select(Function(c) Cell(view, h, c)).ToList, font, False)
                    row += 1
                End While
            End Using
            nextRow = row
            Return row < view.RowCount
        End Function

        Private Function IsLandscape(ByVal cs As List(Of GridColumn)) As Boolean
            Return cs.Sum(Function(c) c.Width) > 700
        End Function

        Private Function CreateDocument(ByVal view As GridView) As PrintDocument
            Dim cs = Cols(view)
            Dim doc As New PrintDocument With {.DocumentName = If(String.IsNullOrEmpty(view.ViewCaption), "Liste", view.ViewCaption)}
            doc.DefaultPageSettings.Landscape = IsLandscape(cs)
            Dim nextRow = 0
            AddHandler doc.BeginPrint, Sub(s, e) nextRow = 0
            AddHandler doc.PrintPage, Sub(s, e) e.HasMorePages = DrawPage(view, cs, e.Graphics, e.MarginBounds, nextRow)
            Return doc
        End Function

        ''' <summary>A window with the pages drawn as images (A4 at 100 dpi) and a print button.</summary>
        Public Sub ShowPrintPreview(ByVal view As GridView, ByVal owner As Form)
            If Not Check(view) Then Return
            Dim cs = Cols(view)
            Dim size = If(IsLandscape(cs), New Size(1169, 827), New Size(827, 1169))
            Dim pages As New List(Of Bitmap)
            Dim nextRow = 0
            Do
                Dim bmp As New Bitmap(size.Width, size.Height)
                Dim more As Boolean
                Using g = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                    more = DrawPage(view, cs, g, New Rectangle(50, 50, size.Width - 100, size.Height - 100), nextRow)
                End Using
                pages.Add(bmp)
                If Not more OrElse pages.Count >= 500 Then Exit Do
            Loop
            Using frm As New Form With {.Text = "Baskı Önizleme", .WindowState = FormWindowState.Maximized, .StartPosition = FormStartPosition.CenterParent, .Size = New Size(1000, 750), .ShowInTaskbar = False}
                Dim panel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .BackColor = Color.DimGray}
                For Each p In pages
                    panel.Controls.Add(New PictureBox With {.Image = p, .Size = p.Size, .Margin = New Padding(10)})
                Next
                Dim bar As New ToolStrip
                Dim printButton As New ToolStripButton("Yazdır")
                AddHandler printButton.Click, Sub()
                                                  Try
                                                      Print(view)
                                                  Catch ex As Exception
                                                      MessageBox.Show(frm, ex.Message, "Yazdır", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                  End Try
                                              End Sub
                Dim closeButton As New ToolStripButton("Kapat")
                AddHandler closeButton.Click, Sub() frm.Close()
                bar.Items.AddRange(New ToolStripItem() {printButton, closeButton, New ToolStripLabel(pages.Count & " sayfa")})
                frm.Controls.Add(panel)
                frm.Controls.Add(bar)
                If owner IsNot Nothing Then frm.ShowDialog(owner) Else frm.ShowDialog()
            End Using
            For Each p In pages
                p.Dispose()
            Next
        End Sub

        ''' <summary>
        ''' This stub always asks through a PrintDialog and prints only on OK, whereas DevExpress
        ''' Print sends the view straight to the default printer and leaves the dialog to
        ''' PrintDialog.
        ''' </summary>
        Public Sub Print(ByVal view As GridView)
            If Not Check(view) Then Return
            Using doc = CreateDocument(view), dlg As New PrintDialog With {.Document = doc, .UseEXDialog = True}
                If dlg.ShowDialog() = DialogResult.OK Then doc.Print()
            End Using
        End Sub
#End Region

    End Module

End Namespace

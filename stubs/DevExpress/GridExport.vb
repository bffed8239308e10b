' Stand-in for the DevExpress grid view's layout persistence and exports (SaveLayoutToStream/RestoreLayoutFromStream, ExportToXls/Xlsx/Pdf/Html/Rtf/Text).
Imports System.IO
Imports System.Text
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base

    Partial Public Class ColumnView

#Region "Layout"
        ''' <summary>
        ''' Layout saving and the file exports for ColumnView, written by hand rather than through
        ''' the DevExpress layout and printing engines. A layout is a tab-separated text file that
        ''' RestoreLayoutFromStream reads back, and each export writes the same flat table built by
        ''' CollectExport.
        ''' </summary>
        Private Const LayoutHeader As String = "GridLayout 1"

        ''' <summary>Writes the layout as UTF-8 text: one "Column" line per column (name, field, visible, visible index, width, sort order), then the group count.
        ''' The stream is left open.</summary>
        Public Sub SaveLayoutToStream(ByVal stream As Stream)
            ' DevExpress saves layouts as XML, but this writes the plain text format, so a layout
            ' saved by the real grid fails the header check in RestoreLayoutFromStream and the
            ' reverse also holds.
            Dim sb As New StringBuilder()
            sb.Append(LayoutHeader).Append(vbCrLf)
            For Each c As GridColumn In _columns
                Dim sortIndex As Integer = -1
                For i As Integer = 0 To _sortInfo.Count - 1
                    If _sortInfo(i).Column Is c Then sortIndex = i
                Next
                sb.Append("Column").Append(vbTab).Append(Esc(c.Name)).Append(vbTab).Append(Esc(c.FieldName)).Append(vbTab)
                sb.Append(If(c.Visible, "1", "0")).Append(vbTab).Append(c.VisibleIndex).Append(vbTab).Append(c.Width).Append(vbTab)
                sb.Append(c.SortOrder.ToString()).Append(vbTab).Append(sortIndex).Append(vbCrLf)
            Next
            sb.Append("GroupCount").Append(vbTab).Append(GroupCount).Append(vbCrLf)
            Dim bytes As Byte() = New UTF8Encoding(False).GetBytes(sb.ToString())
            stream.Write(bytes, 0, bytes.Length)
            stream.Flush()
        End Sub

        ''' <summary>
        ''' The options argument is ignored, while DevExpress uses it to choose which settings are
        ''' stored.
        ''' </summary>
        Public Sub SaveLayoutToStream(ByVal stream As Stream, ByVal options As Object)
            SaveLayoutToStream(stream)
        End Sub

        ''' <summary>
        ''' Despite the method name the file gets the same plain text as SaveLayoutToStream, not the
        ''' XML that DevExpress writes.
        ''' </summary>
        Public Sub SaveLayoutToXml(ByVal path As String)
            Using fs As New FileStream(path, FileMode.Create)
                SaveLayoutToStream(fs)
            End Using
        End Sub

        Private Shared Function Esc(ByVal s As String) As String
            Return If(s, "").Replace(vbTab, " ").Replace(vbCr, " ").Replace(vbLf, " ")
        End Function

        ''' <summary>Reads a layout written by SaveLayoutToStream from the stream's current position; anything it does not understand is ignored.</summary>
        Public Sub RestoreLayoutFromStream(ByVal stream As Stream)
            Dim text As String
            Try
                Dim ms As New MemoryStream()
                stream.CopyTo(ms)
                text = New UTF8Encoding(False).GetString(ms.ToArray())
            Catch
                Return
            End Try
            If text.Length > 0 AndAlso text(0) = ChrW(&HFEFF) Then text = text.Substring(1)
            Dim lines As String() = text.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            ' Only column width, visibility and order, sort columns and the group count are
            ' restored, whereas the real grid also restores filters and other view settings.
            If lines.Length = 0 OrElse lines(0).Trim() <> LayoutHeader Then Return
            Dim entries As New List(Of Tuple(Of GridColumn, Boolean, Integer, Integer, ColumnSortOrder, Integer))
            Dim groupCount As Integer = -1
            For Each line As String In lines
                Dim p As String() = line.Split(ChrW(9))
                Try
                    If p(0) = "Column" AndAlso p.Length >= 8 Then
                        Dim c As GridColumn = Nothing
                        If p(1) <> "" Then c = _columns.ColumnByName(p(1))
                        If c Is Nothing AndAlso p(2) <> "" Then c = _columns(p(2))
                        If c Is Nothing Then Continue For
                        Dim so As ColumnSortOrder = ColumnSortOrder.None
                        [Enum].TryParse(p(6), so)
                        entries.Add(Tuple.Create(c, p(3) = "1", CInt(p(4)), CInt(p(5)), so, CInt(p(7))))
                    ElseIf p(0) = "GroupCount" AndAlso p.Length >= 2 Then
                        groupCount = CInt(p(1))
                    End If
                Catch
                End Try
            Next
            If entries.Count = 0 Then Return
            BeginUpdate()
            Try
                For Each en In entries
                    en.Item1.SetWidthSilently(en.Item4)
                    en.Item1.SetVisibleState(False, -1)
                Next
                Dim vis = entries.Where(Function(x) x.Item2 AndAlso x.Item3 >= 0).OrderBy(Function(x) x.Item3).ToList()
                For i As Integer = 0 To vis.Count - 1
                    vis(i).Item1.SetVisibleState(True, i)
                Next
                Dim sorts = entries.Where(Function(x) x.Item6 >= 0 AndAlso x.Item5 <> ColumnSortOrder.None).OrderBy(Function(x) x.Item6).ToList()
                Dim arr As New List(Of GridColumnSortInfo)
                For Each s In sorts
                    arr.Add(New GridColumnSortInfo(s.Item1, s.Item5))
                Next
                _sortInfo.ClearAndAddRange(arr.ToArray())
                If groupCount >= 0 Then _groupCount = groupCount
            Finally
                EndUpdate()
            End Try
            If GridControl IsNot Nothing Then GridControl.ViewLayoutChanged(Me)
        End Sub

        ''' <summary>
        ''' The options argument is ignored here too, so every restorable setting is applied.
        ''' </summary>
        Public Sub RestoreLayoutFromStream(ByVal stream As Stream, ByVal options As Object)
            RestoreLayoutFromStream(stream)
        End Sub

        Public Sub RestoreLayoutFromXml(ByVal path As String)
            If Not File.Exists(path) Then Return
            Using fs As New FileStream(path, FileMode.Open, FileAccess.Read)
                RestoreLayoutFromStream(fs)
            End Using
        End Sub
#End Region

#Region "Export"
        ''' <summary>The exported table: visible columns in order, captions, and for each data row the raw values and display texts.</summary>
        Private Sub CollectExport(ByRef cols As List(Of GridColumn), ByRef values As List(Of Object()), ByRef texts As List(Of String()))
            ' The exports get only a caption row and one row of cell values per grid row, with no
            ' group rows, summary footers or cell appearance as the DevExpress exporters write
            ' them.
            If ActiveEditor IsNot Nothing Then CloseEditor()
            cols = VisibleColumns
            values = New List(Of Object())
            texts = New List(Of String())
            For h As Integer = 0 To Rows.Count - 1
                Dim v(cols.Count - 1) As Object
                Dim t(cols.Count - 1) As String
                For i As Integer = 0 To cols.Count - 1
                    v(i) = GetRowCellValue(h, cols(i))
                    t(i) = GetRowCellDisplayText(h, cols(i))
                Next
                values.Add(v)
                texts.Add(t)
            Next
        End Sub

        Private Shared Function IsNumber(ByVal v As Object) As Boolean
            Return v IsNot Nothing AndAlso (TypeOf v Is Decimal OrElse TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Short OrElse TypeOf v Is Byte)
        End Function

        Private Shared Function Inv(ByVal v As Object) As String
            Return Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)
        End Function

        Private Shared Function RawText(ByVal v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            If TypeOf v Is DateTime Then
                Dim d As DateTime = CDate(v)
                If d.TimeOfDay = TimeSpan.Zero Then Return d.ToShortDateString()
            End If
            Return Convert.ToString(v)
        End Function

        Public Sub ExportToText(ByVal path As String)
            ExportToText(path, New DevExpress.XtraPrinting.TextExportOptions())
        End Sub

        ''' <summary>Separator-delimited text (default tab); TextExportMode.Value writes raw values, Text the display text.</summary>
        Public Sub ExportToText(ByVal path As String, ByVal options As DevExpress.XtraPrinting.TextExportOptions)
            If options Is Nothing Then options = New DevExpress.XtraPrinting.TextExportOptions()
            Dim sep As String = If(String.IsNullOrEmpty(options.Separator), vbTab, options.Separator)
            Dim raw As Boolean = options.TextExportMode = DevExpress.XtraPrinting.TextExportMode.Value
            Dim cols As List(Of GridColumn) = Nothing, values As List(Of Object()) = Nothing, texts As List(Of String()) = Nothing
            CollectExport(cols, values, texts)
            Dim q As Func(Of String, String) = Function(s As String)
                                                   If options.QuoteStringsWithSeparators AndAlso (s.Contains(sep) OrElse s.Contains("""") OrElse s.Contains(vbLf)) Then Return """" & s.Replace("""", """""") & """"
                                                   Return s
                                               End Function
            Dim sb As New StringBuilder()
            sb.Append(String.Join(sep, cols.Select(Function(c) q(c.GetCaption)))).Append(vbCrLf)
            For r As Integer = 0 To values.Count - 1
                Dim cells As New List(Of String)
                For i As Integer = 0 To cols.Count - 1
                    cells.Add(q(If(raw, RawText(values(r)(i)), texts(r)(i))))
                Next
                sb.Append(String.Join(sep, cells)).Append(vbCrLf)
            Next
            File.WriteAllText(path, sb.ToString(), New UTF8Encoding(False))
        End Sub

        Public Sub ExportToCsv(ByVal path As String)
            ExportToText(path, New DevExpress.XtraPrinting.TextExportOptions(","))
        End Sub

        Private Shared Function Html(ByVal s As String) As String
            Return System.Net.WebUtility.HtmlEncode(If(s, ""))
        End Function

        ''' <summary>An HTML page with one table: captions as header cells, display texts as cells.</summary>
        Public Sub ExportToHtml(ByVal path As String)
            Dim cols As List(Of GridColumn) = Nothing, values As List(Of Object()) = Nothing, texts As List(Of String()) = Nothing
            CollectExport(cols, values, texts)
            Dim sb As New StringBuilder()
            sb.Append("<!DOCTYPE html>").Append(vbCrLf).Append("<html><head><meta charset=""utf-8""><title>").Append(Html(If(ViewCaption <> "", ViewCaption, Name))).Append("</title></head><body>").Append(vbCrLf)
            sb.Append("<table border=""1"" cellspacing=""0"" cellpadding=""3"">").Append(vbCrLf).Append("<tr>")
            For Each c As GridColumn In cols
                sb.Append("<th>").Append(Html(c.GetCaption)).Append("</th>")
            Next
            sb.Append("</tr>").Append(vbCrLf)
            For r As Integer = 0 To values.Count - 1
                sb.Append("<tr>")
                For i As Integer = 0 To cols.Count - 1
                    sb.Append(If(IsNumber(values(r)(i)), "<td align=""right"">", "<td>")).Append(Html(texts(r)(i))).Append("</td>")
                Next
                sb.Append("</tr>").Append(vbCrLf)
            Next
            sb.Append("</table>").Append(vbCrLf).Append("</body></html>").Append(vbCrLf)
            File.WriteAllText(path, sb.ToString(), New UTF8Encoding(False))
        End Sub

        Private Shared Function Rtf(ByVal s As String) As String
            Dim sb As New StringBuilder()
            For Each ch As Char In If(s, "")
                Select Case ch
                    Case "\"c, "{"c, "}"c : sb.Append("\"c).Append(ch)
                    Case ChrW(10) : sb.Append("\line ")
                    Case ChrW(13)
                    Case Else
                        If AscW(ch) > 127 Then
                            sb.Append("\u").Append(CShort(AscW(ch) - If(AscW(ch) > 32767, 65536, 0))).Append("?")
                        Else
                            sb.Append(ch)
                        End If
                End Select
            Next
            Return sb.ToString()
        End Function

        ''' <summary>An RTF document with one table (header row of captions, then the display texts).</summary>
        Public Sub ExportToRtf(ByVal path As String)
            ' Only captions and display texts go into a bordered Arial table, with numbers
            ' right-aligned, so the grid's colours and fonts are not carried over as the real
            ' export does.
            Dim cols As List(Of GridColumn) = Nothing, values As List(Of Object()) = Nothing, texts As List(Of String()) = Nothing
            CollectExport(cols, values, texts)
            Dim sb As New StringBuilder()
            sb.Append("{\rtf1\ansi\ansicpg1252\deff0{\fonttbl{\f0 Arial;}}\fs18").Append(vbCrLf)
            Dim rowDef As New StringBuilder("\trowd\trgaph60")
            Dim x As Integer = 0
            For Each c As GridColumn In cols
                x += Math.Max(600, c.Width * 15)
                rowDef.Append("\clbrdrt\brdrs\clbrdrl\brdrs\clbrdrb\brdrs\clbrdrr\brdrs\cellx").Append(x)
            Next
            If cols.Count > 0 Then
                sb.Append(rowDef.ToString())
                For Each c As GridColumn In cols
                    sb.Append("\pard\intbl\b ").Append(Rtf(c.GetCaption)).Append("\b0\cell")
                Next
                sb.Append("\row").Append(vbCrLf)
                For r As Integer = 0 To values.Count - 1
                    sb.Append(rowDef.ToString())
                    For i As Integer = 0 To cols.Count - 1
                        sb.Append(If(IsNumber(values(r)(i)), "\pard\intbl\qr ", "\pard\intbl ")).Append(Rtf(texts(r)(i))).Append("\cell")
                    Next
                    sb.Append("\row").Append(vbCrLf)
                Next
            End If
            sb.Append("\pard\par}").Append(vbCrLf)
            File.WriteAllText(path, sb.ToString(), Encoding.ASCII)
        End Sub

        Private Shared Function Xml(ByVal s As String) As String
            Dim sb As New StringBuilder()
            For Each ch As Char In If(s, "")
                Select Case ch
                    Case "&"c : sb.Append("&amp;")
                    Case "<"c : sb.Append("&lt;")
                    Case ">"c : sb.Append("&gt;")
                    Case """"c : sb.Append("&quot;")
                    Case Else
                        If AscW(ch) < 32 AndAlso ch <> ChrW(9) AndAlso ch <> ChrW(10) AndAlso ch <> ChrW(13) Then Continue For
                        sb.Append(ch)
                End Select
            Next
            Return sb.ToString()
        End Function

        ''' <summary>An Excel 2003 XML (SpreadsheetML) workbook: numbers as numbers, everything else as display text.</summary>
        Public Sub ExportToXls(ByVal path As String)
            ' Despite the name this writes SpreadsheetML XML text, not the binary XLS workbook
            ' that DevExpress produces.
            Dim cols As List(Of GridColumn) = Nothing, values As List(Of Object()) = Nothing, texts As List(Of String()) = Nothing
            CollectExport(cols, values, texts)
            Dim sb As New StringBuilder()
            sb.Append("<?xml version=""1.0"" encoding=""utf-8""?>").Append(vbCrLf)
            sb.Append("<?mso-application progid=""Excel.Sheet""?>").Append(vbCrLf)
            sb.Append("<Workbook xmlns=""urn:schemas-microsoft-com:office:spreadsheet"" xmlns:o=""urn:schemas-microsoft-com:office:office"" xmlns:x=""urn:schemas-microsoft-com:office:excel"" xmlns:ss=""urn:schemas-microsoft-com:office:spreadsheet"">").Append(vbCrLf)
            sb.Append("<Styles><Style ss:ID=""h""><Font ss:Bold=""1""/></Style></Styles>").Append(vbCrLf)
            sb.Append("<Worksheet ss:Name=""Sheet1""><Table>").Append(vbCrLf)
            sb.Append("<Row>")
            For Each c As GridColumn In cols
                sb.Append("<Cell ss:StyleID=""h""><Data ss:Type=""String"">").Append(Xml(c.GetCaption)).Append("</Data></Cell>")
            Next
            sb.Append("</Row>").Append(vbCrLf)
            For r As Integer = 0 To values.Count - 1
                sb.Append("<Row>")
                For i As Integer = 0 To cols.Count - 1
                    If IsNumber(values(r)(i)) AndAlso IsNumericText(texts(r)(i)) Then
                        sb.Append("<Cell><Data ss:Type=""Number"">").Append(Inv(values(r)(i))).Append("</Data></Cell>")
                    Else
                        sb.Append("<Cell><Data ss:Type=""String"">").Append(Xml(texts(r)(i))).Append("</Data></Cell>")
                    End If
                Next
                sb.Append("</Row>").Append(vbCrLf)
            Next
            sb.Append("</Table></Worksheet>").Append(vbCrLf).Append("</Workbook>").Append(vbCrLf)
            File.WriteAllText(path, sb.ToString(), New UTF8Encoding(False))
        End Sub

        ''' <summary>True when the display text still shows a number (so a lookup's text is not replaced by its key).</summary>
        Private Shared Function IsNumericText(ByVal s As String) As Boolean
            Dim d As Decimal
            Return Decimal.TryParse(If(s, "").Replace("%", "").Trim(), Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, d)
        End Function

        Private Shared Function ColName(ByVal i As Integer) As String
            Dim s As String = ""
            i += 1
            While i > 0
                Dim m As Integer = (i - 1) Mod 26
                s = ChrW(65 + m) & s
                i = (i - 1) \ 26
            End While
            Return s
        End Function

        ''' <summary>A minimal Office Open XML workbook (one sheet, inline strings, numbers as numbers).</summary>
        Public Sub ExportToXlsx(ByVal path As String)
            ' The package has no styles, shared strings or column widths, so the grid's formatting
            ' and number formats do not reach the workbook.
            Dim cols As List(Of GridColumn) = Nothing, values As List(Of Object()) = Nothing, texts As List(Of String()) = Nothing
            CollectExport(cols, values, texts)
            Dim sheet As New StringBuilder()
            sheet.Append("<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?>")
            sheet.Append("<worksheet xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main""><sheetData>")
            sheet.Append("<row r=""1"">")
            For i As Integer = 0 To cols.Count - 1
                sheet.Append("<c r=""").Append(ColName(i)).Append("1"" t=""inlineStr""><is><t>").Append(Xml(cols(i).GetCaption)).Append("</t></is></c>")
            Next
            sheet.Append("</row>")
            For r As Integer = 0 To values.Count - 1
                Dim rn As Integer = r + 2
                sheet.Append("<row r=""").Append(rn).Append(""">")
                For i As Integer = 0 To cols.Count - 1
                    Dim ref As String = ColName(i) & rn
                    If IsNumber(values(r)(i)) AndAlso IsNumericText(texts(r)(i)) Then
                        sheet.Append("<c r=""").Append(ref).Append("""><v>").Append(Inv(values(r)(i))).Append("</v></c>")
                    Else
                        sheet.Append("<c r=""").Append(ref).Append(""" t=""inlineStr""><is><t xml:space=""preserve"">").Append(Xml(texts(r)(i))).Append("</t></is></c>")
                    End If
                Next
                sheet.Append("</row>")
            Next
            sheet.Append("</sheetData></worksheet>")

            If File.Exists(path) Then File.Delete(path)
            Using zip As System.IO.Compression.ZipArchive = System.IO.Compression.ZipFile.Open(path, System.IO.Compression.ZipArchiveMode.Create)
                AddZipEntry(zip, "[Content_Types].xml", "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?><Types xmlns=""http://schemas.openxmlformats.org/package/2006/content-types""><Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/><Default Extension=""xml"" ContentType=""application/xml""/><Override PartName=""/xl/workbook.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml""/><Override PartName=""/xl/worksheets/sheet1.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml""/></Types>")
                AddZipEntry(zip, "_rels/.rels", "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?><Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/officeDocument"" Target=""xl/workbook.xml""/></Relationships>")
                AddZipEntry(zip, "xl/workbook.xml", "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?><workbook xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main"" xmlns:r=""http://schemas.openxmlformats.org/officeDocument/2006/relationships""><sheets><sheet name=""Sheet1"" sheetId=""1"" r:id=""rId1""/></sheets></workbook>")
                AddZipEntry(zip, "xl/_rels/workbook.xml.rels", "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?><Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/worksheet"" Target=""worksheets/sheet1.xml""/></Relationships>")
                AddZipEntry(zip, "xl/worksheets/sheet1.xml", sheet.ToString())
            End Using
        End Sub

        Private Shared Sub AddZipEntry(ByVal zip As System.IO.Compression.ZipArchive, ByVal name As String, ByVal content As String)
            Dim entry As System.IO.Compression.ZipArchiveEntry = zip.CreateEntry(name)
            Using s As Stream = entry.Open()
                Dim b As Byte() = New UTF8Encoding(False).GetBytes(content)
                s.Write(b, 0, b.Length)
            End Using
        End Sub

        Private Shared Function PdfText(ByVal s As String) As String
            Dim sb As New StringBuilder()
            For Each ch As Char In If(s, "")
                Dim c As Integer = AscW(ch)
                If ch = "("c OrElse ch = ")"c OrElse ch = "\"c Then
                    sb.Append("\"c).Append(ch)
                ElseIf c < 32 Then
                    sb.Append(" "c)
                ElseIf c > 255 Then
                    sb.Append("?"c)
                Else
                    sb.Append(ch)
                End If
            Next
            Return sb.ToString()
        End Function

        ''' <summary>A plain PDF (Courier, A4 landscape, as many pages as needed) with the captions and the rows' display texts in columns.</summary>
        Public Sub ExportToPdf(ByVal path As String)
            ' Unlike the DevExpress PDF export, which draws the grid through the printing system,
            ' this prints fixed-width Courier text: cells are cut to 40 characters and characters
            ' above code 255 become question marks.
            Dim cols As List(Of GridColumn) = Nothing, values As List(Of Object()) = Nothing, texts As List(Of String()) = Nothing
            CollectExport(cols, values, texts)
            ' column widths in characters
            Dim widths(cols.Count - 1) As Integer
            For i As Integer = 0 To cols.Count - 1
                widths(i) = Math.Min(40, Math.Max(3, cols(i).GetCaption.Length))
                For Each t As String() In texts
                    widths(i) = Math.Min(40, Math.Max(widths(i), t(i).Length))
                Next
            Next
            Dim lineChars As Integer = Math.Max(1, widths.Sum() + 2 * Math.Max(0, cols.Count - 1))
            Const pageW As Double = 842, pageH As Double = 595, margin As Double = 36
            Dim fontSize As Double = Math.Min(10, Math.Max(4, (pageW - 2 * margin) / (lineChars * 0.6)))
            Dim leading As Double = fontSize * 1.25
            Dim linesPerPage As Integer = Math.Max(1, CInt(Math.Floor((pageH - 2 * margin) / leading)) - 2)
            Dim fmt As Func(Of String(), Boolean(), String) = Function(cells As String(), right As Boolean())
                                                                  Dim sb As New StringBuilder()
                                                                  For i As Integer = 0 To cells.Length - 1
                                                                      Dim s As String = If(cells(i), "")
                                                                      If s.Length > widths(i) Then s = s.Substring(0, widths(i))
                                                                      sb.Append(If(right(i), s.PadLeft(widths(i)), s.PadRight(widths(i))))
                                                                      If i < cells.Length - 1 Then sb.Append("  ")
                                                                  Next
                                                                  Return sb.ToString().TrimEnd()
                                                              End Function
            Dim header As String = fmt(cols.Select(Function(c) c.GetCaption).ToArray(), New Boolean(cols.Count - 1) {})
            Dim body As New List(Of String)
            For r As Integer = 0 To texts.Count - 1
                Dim right(cols.Count - 1) As Boolean
                For i As Integer = 0 To cols.Count - 1
                    right(i) = IsNumber(values(r)(i))
                Next
                body.Add(fmt(texts(r), right))
            Next
            Dim pages As New List(Of List(Of String))
            Dim idx As Integer = 0
            Do
                Dim pg As New List(Of String) From {header, New String("-"c, Math.Min(lineChars, 400))}
                For k As Integer = 0 To linesPerPage - 1
                    If idx >= body.Count Then Exit For
                    pg.Add(body(idx))
                    idx += 1
                Next
                pages.Add(pg)
            Loop While idx < body.Count

            Dim enc As Encoding = Encoding.GetEncoding(28591)
            Dim objs As New List(Of String)
            ' 1 catalog, 2 pages, 3 font, then per page: page object, content stream
            objs.Add("<< /Type /Catalog /Pages 2 0 R >>")
            Dim kids As New StringBuilder()
            For p As Integer = 0 To pages.Count - 1
                kids.Append(4 + 2 * p).Append(" 0 R ")
            Next
            objs.Add("<< /Type /Pages /Kids [" & kids.ToString() & "] /Count " & pages.Count & " >>")
            objs.Add("<< /Type /Font /Subtype /Type1 /BaseFont /Courier /Encoding /WinAnsiEncoding >>")
            Dim ic As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
            For p As Integer = 0 To pages.Count - 1
                Dim cs As New StringBuilder()
                cs.Append("BT /F1 ").Append(fontSize.ToString("0.##", ic)).Append(" Tf ").Append(leading.ToString("0.##", ic)).Append(" TL ")
                cs.Append(margin.ToString("0.##", ic)).Append(" ").Append((pageH - margin - fontSize).ToString("0.##", ic)).Append(" Td").Append(vbLf)
                For Each l As String In pages(p)
                    cs.Append("(").Append(PdfText(l)).Append(") Tj T*").Append(vbLf)
                Next
                cs.Append("ET").Append(vbLf)
                Dim content As String = cs.ToString()
                objs.Add("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 " & pageW.ToString(ic) & " " & pageH.ToString(ic) & "] /Resources << /Font << /F1 3 0 R >> >> /Contents " & (5 + 2 * p) & " 0 R >>")
                objs.Add("<< /Length " & enc.GetByteCount(content) & " >>" & vbLf & "stream" & vbLf & content & "endstream")
            Next
            Using ms As New MemoryStream()
                Dim w As Action(Of String) = Sub(s As String)
                                                 Dim b As Byte() = enc.GetBytes(s)
                                                 ms.Write(b, 0, b.Length)
                                             End Sub
                w("%PDF-1.4" & vbLf)
                Dim offsets As New List(Of Long)
                For i As Integer = 0 To objs.Count - 1
                    offsets.Add(ms.Position)
                    w((i + 1) & " 0 obj" & vbLf & objs(i) & vbLf & "endobj" & vbLf)
                Next
                Dim xref As Long = ms.Position
                Dim x As New StringBuilder()
                x.Append("xref").Append(vbLf).Append("0 ").Append(objs.Count + 1).Append(vbLf)
                x.Append("0000000000 65535 f ").Append(vbLf)
                For Each o As Long In offsets
                    x.Append(o.ToString("0000000000")).Append(" 00000 n ").Append(vbLf)
                Next
                x.Append("trailer").Append(vbLf).Append("<< /Size ").Append(objs.Count + 1).Append(" /Root 1 0 R >>").Append(vbLf)
                x.Append("startxref").Append(vbLf).Append(xref).Append(vbLf).Append("%%EOF").Append(vbLf)
                w(x.ToString())
                File.WriteAllBytes(path, ms.ToArray())
            End Using
        End Sub
#End Region

    End Class

End Namespace

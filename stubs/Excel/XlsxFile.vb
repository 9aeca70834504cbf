' A plain stand-in for Microsoft.Office.Interop.Excel (not the real product): writes a workbook
' as an .xlsx file (values, sheet names, bold) and reads the cells and sheet names of one.
Imports System.Globalization
Imports System.IO.Compression
Imports System.Xml

Namespace Microsoft.Office.Interop.Excel

    Friend Module XlsxFile
        Private ReadOnly Main As XNamespace = "http://schemas.openxmlformats.org/spreadsheetml/2006/main"
        Private ReadOnly RelNs As XNamespace = "http://schemas.openxmlformats.org/officeDocument/2006/relationships"
        Private ReadOnly PkgRel As XNamespace = "http://schemas.openxmlformats.org/package/2006/relationships"
        Private ReadOnly CtNs As XNamespace = "http://schemas.openxmlformats.org/package/2006/content-types"

        ''' <summary>
        ''' Only cell values, sheet names and bold are written. Dates get one of two fixed day-first
        ''' formats, chosen by whether they have a time part. Cell number formats, page setup,
        ''' merges and alignment are dropped, whereas Excel saves them.
        ''' </summary>
        Public Sub Write(fileName As String, book As Workbook)
            Dim sheets As List(Of Worksheet) = book.Worksheets.Items
            Using zip As New ZipArchive(File.Create(fileName), ZipArchiveMode.Create)
                Dim types As New XElement(CtNs + "Types",
                    New XElement(CtNs + "Default", New XAttribute("Extension", "rels"), New XAttribute("ContentType", "application/vnd.openxmlformats-package.relationships+xml")),
                    New XElement(CtNs + "Default", New XAttribute("Extension", "xml"), New XAttribute("ContentType", "application/xml")),
                    New XElement(CtNs + "Override", New XAttribute("PartName", "/xl/workbook.xml"), New XAttribute("ContentType", "application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml")),
                    New XElement(CtNs + "Override", New XAttribute("PartName", "/xl/styles.xml"), New XAttribute("ContentType", "application/vnd.openxmlformats-officedocument.spreadsheetml.styles+xml")))
                Dim bookSheets As New XElement(Main + "sheets")
                Dim bookRels As New XElement(PkgRel + "Relationships",
                    New XElement(PkgRel + "Relationship", New XAttribute("Id", "rIdStyles"), New XAttribute("Type", "http://schemas.openxmlformats.org/officeDocument/2006/relationships/styles"), New XAttribute("Target", "styles.xml")))
                Dim used As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
                For i As Integer = 1 To sheets.Count
                    types.Add(New XElement(CtNs + "Override", New XAttribute("PartName", "/xl/worksheets/sheet" & i & ".xml"), New XAttribute("ContentType", "application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml")))
                    bookSheets.Add(New XElement(Main + "sheet", New XAttribute("name", SheetName(sheets(i - 1).Name, i, used)), New XAttribute("sheetId", i), New XAttribute(RelNs + "id", "rId" & i)))
                    bookRels.Add(New XElement(PkgRel + "Relationship", New XAttribute("Id", "rId" & i), New XAttribute("Type", "http://schemas.openxmlformats.org/officeDocument/2006/relationships/worksheet"), New XAttribute("Target", "worksheets/sheet" & i & ".xml")))
                    Save(zip, "xl/worksheets/sheet" & i & ".xml", SheetXml(sheets(i - 1)))
                Next
                Save(zip, "[Content_Types].xml", types)
                Save(zip, "_rels/.rels", New XElement(PkgRel + "Relationships",
                    New XElement(PkgRel + "Relationship", New XAttribute("Id", "rId1"), New XAttribute("Type", "http://schemas.openxmlformats.org/officeDocument/2006/relationships/officeDocument"), New XAttribute("Target", "xl/workbook.xml"))))
                Save(zip, "xl/workbook.xml", New XElement(Main + "workbook", New XAttribute(XNamespace.Xmlns + "r", RelNs), bookSheets))
                Save(zip, "xl/_rels/workbook.xml.rels", bookRels)
                Save(zip, "xl/styles.xml", StylesXml())
            End Using
        End Sub

        ''' <summary>
        ''' Names that Excel would refuse when set are changed here at save time. Forbidden
        ''' characters become underscores, and the name is cut to 31 characters. A name that is
        ''' blank, or repeated ignoring case, becomes "Hoja" plus the sheet's position.
        ''' </summary>
        Private Function SheetName(name As String, i As Integer, used As HashSet(Of String)) As String
            Dim s As String = If(name, "")
            For Each ch As Char In "[]:*?/\"
                s = s.Replace(ch, "_"c)
            Next
            If s.Length > 31 Then s = s.Substring(0, 31)
            If s.Trim() = "" OrElse used.Contains(s) Then s = "Hoja" & i
            used.Add(s)
            Return s
        End Function

        Private Sub Save(zip As ZipArchive, name As String, root As XElement)
            Using w As Stream = zip.CreateEntry(name).Open()
                Call New XDocument(New XDeclaration("1.0", "UTF-8", "yes"), root).Save(w, SaveOptions.DisableFormatting)
            End Using
        End Sub

        ' Styles: 0 plain, 1 bold, 2/3 date, 4/5 date and time (odd ones bold).
        Private Function StylesXml() As XElement
            Dim xfs As New XElement(Main + "cellXfs")
            For Each fmt As Integer In {0, 164, 165}
                For Each bold As Integer In {0, 1}
                    xfs.Add(New XElement(Main + "xf", New XAttribute("numFmtId", fmt), New XAttribute("fontId", bold), New XAttribute("fillId", 0), New XAttribute("borderId", 0), New XAttribute("xfId", 0),
                                         New XAttribute("applyNumberFormat", If(fmt = 0, 0, 1)), New XAttribute("applyFont", bold)))
                Next
            Next
            Return New XElement(Main + "styleSheet",
                New XElement(Main + "numFmts", New XAttribute("count", 2),
                    New XElement(Main + "numFmt", New XAttribute("numFmtId", 164), New XAttribute("formatCode", "dd/mm/yyyy")),
                    New XElement(Main + "numFmt", New XAttribute("numFmtId", 165), New XAttribute("formatCode", "dd/mm/yyyy hh:mm"))),
                New XElement(Main + "fonts", New XAttribute("count", 2),
                    New XElement(Main + "font", New XElement(Main + "sz", New XAttribute("val", 11)), New XElement(Main + "name", New XAttribute("val", "Calibri"))),
                    New XElement(Main + "font", New XElement(Main + "b"), New XElement(Main + "sz", New XAttribute("val", 11)), New XElement(Main + "name", New XAttribute("val", "Calibri")))),
                New XElement(Main + "fills", New XAttribute("count", 2),
                    New XElement(Main + "fill", New XElement(Main + "patternFill", New XAttribute("patternType", "none"))),
                    New XElement(Main + "fill", New XElement(Main + "patternFill", New XAttribute("patternType", "gray125")))),
                New XElement(Main + "borders", New XAttribute("count", 1),
                    New XElement(Main + "border", New XElement(Main + "left"), New XElement(Main + "right"), New XElement(Main + "top"), New XElement(Main + "bottom"), New XElement(Main + "diagonal"))),
                New XElement(Main + "cellStyleXfs", New XAttribute("count", 1),
                    New XElement(Main + "xf", New XAttribute("numFmtId", 0), New XAttribute("fontId", 0), New XAttribute("fillId", 0), New XAttribute("borderId", 0))),
                xfs,
                New XElement(Main + "cellStyles", New XAttribute("count", 1),
                    New XElement(Main + "cellStyle", New XAttribute("name", "Normal"), New XAttribute("xfId", 0), New XAttribute("builtinId", 0))))
        End Function

        Private Function SheetXml(ws As Worksheet) As XElement
            Dim data As New XElement(Main + "sheetData")
            Dim rowEl As XElement = Nothing
            Dim lastRow As Integer = 0
            For Each k As Long In ws.CellMap.Keys.OrderBy(Function(x) x)
                Dim cell As Cell = ws.CellMap(k)
                If cell.Value Is Nothing Then Continue For
                Dim r As Integer = CInt(k >> 20)
                Dim c As Integer = CInt(k And &HFFFFF)
                If r <> lastRow Then
                    rowEl = New XElement(Main + "row", New XAttribute("r", r))
                    data.Add(rowEl)
                    lastRow = r
                End If
                Dim style As Integer = If(ws.IsBold(r, c), 1, 0)
                Dim el As New XElement(Main + "c", New XAttribute("r", Worksheet.ColumnLetters(c) & r))
                Dim v As Object = cell.Value
                If TypeOf v Is Double Then
                    el.Add(New XElement(Main + "v", CDbl(v).ToString("R", CultureInfo.InvariantCulture)))
                ElseIf TypeOf v Is Date Then
                    Dim d As Date = CDate(v)
                    style += If(d.TimeOfDay = TimeSpan.Zero, 2, 4)
                    el.Add(New XElement(Main + "v", d.ToOADate().ToString("R", CultureInfo.InvariantCulture)))
                ElseIf TypeOf v Is Boolean Then
                    el.Add(New XAttribute("t", "b"), New XElement(Main + "v", If(CBool(v), "1", "0")))
                Else
                    Dim t As New XElement(Main + "t", XmlText(CStr(v)))
                    t.Add(New XAttribute(XNamespace.Xml + "space", "preserve"))
                    el.Add(New XAttribute("t", "inlineStr"), New XElement(Main + "is", t))
                End If
                If style <> 0 Then el.Add(New XAttribute("s", style))
                rowEl.Add(el)
            Next
            Return New XElement(Main + "worksheet", data)
        End Function

        ' Characters XML cannot hold are left out.
        Private Function XmlText(s As String) As String
            Return New String(s.Where(Function(ch) XmlConvert.IsXmlChar(ch) OrElse Char.IsSurrogate(ch)).ToArray())
        End Function

        ''' <summary>
        ''' Only values and sheet names come back. Bold, number formats and other formatting in the
        ''' file are not read, so cells opened here report General and not bold, unlike the same
        ''' workbook opened in Excel.
        ''' </summary>
        Public Sub Read(fileName As String, book As Workbook)
            Using zip As ZipArchive = ZipFile.OpenRead(fileName)
                Dim strings As New List(Of String)
                Dim sharedPart As XElement = Load(zip, "xl/sharedStrings.xml")
                If sharedPart IsNot Nothing Then
                    For Each si In sharedPart.Elements(Main + "si")
                        strings.Add(String.Concat(si.Descendants(Main + "t").Where(Function(t) t.Ancestors(Main + "rPh").Count() = 0).Select(Function(t) t.Value)))
                    Next
                End If
                Dim dateStyles As List(Of Boolean) = ReadDateStyles(Load(zip, "xl/styles.xml"))
                Dim rels As New Dictionary(Of String, String)
                For Each rel In Load(zip, "xl/_rels/workbook.xml.rels").Elements(PkgRel + "Relationship")
                    Dim target As String = rel.Attribute("Target").Value
                    rels(rel.Attribute("Id").Value) = If(target.StartsWith("/"), target.Substring(1), "xl/" & target)
                Next
                For Each sh In Load(zip, "xl/workbook.xml").Element(Main + "sheets").Elements(Main + "sheet")
                    Dim ws As Worksheet = book.Worksheets.Append(sh.Attribute("name").Value)
                    ReadSheet(Load(zip, rels(sh.Attribute(RelNs + "id").Value)), ws, strings, dateStyles)
                Next
            End Using
        End Sub

        Private Function Load(zip As ZipArchive, name As String) As XElement
            Dim entry As ZipArchiveEntry = zip.Entries.FirstOrDefault(Function(e) String.Equals(e.FullName.Replace("\", "/"), name, StringComparison.OrdinalIgnoreCase))
            If entry Is Nothing Then Return Nothing
            Using s As Stream = entry.Open()
                Return XDocument.Load(s).Root
            End Using
        End Function

        Private Function ReadDateStyles(styles As XElement) As List(Of Boolean)
            Dim result As New List(Of Boolean)
            If styles Is Nothing OrElse styles.Element(Main + "cellXfs") Is Nothing Then Return result
            Dim codes As New Dictionary(Of Integer, String)
            If styles.Element(Main + "numFmts") IsNot Nothing Then
                For Each f In styles.Element(Main + "numFmts").Elements(Main + "numFmt")
                    codes(CInt(f.Attribute("numFmtId").Value)) = f.Attribute("formatCode").Value
                Next
            End If
            For Each xf In styles.Element(Main + "cellXfs").Elements(Main + "xf")
                Dim id As Integer = If(xf.Attribute("numFmtId") Is Nothing, 0, CInt(xf.Attribute("numFmtId").Value))
                Dim isDate As Boolean = (id >= 14 AndAlso id <= 22) OrElse (id >= 45 AndAlso id <= 47)
                If codes.ContainsKey(id) Then
                    Dim code As String = Text.RegularExpressions.Regex.Replace(codes(id), "\[[^\]]*\]|""[^""]*""", "").ToLowerInvariant()
                    isDate = code.Contains("y") OrElse code.Contains("d") OrElse code.Contains("h")
                End If
                result.Add(isDate)
            Next
            Return result
        End Function

        Private Sub ReadSheet(root As XElement, ws As Worksheet, strings As List(Of String), dateStyles As List(Of Boolean))
            Dim rowNo As Integer = 0
            For Each rowEl In root.Descendants(Main + "row")
                rowNo = If(rowEl.Attribute("r") Is Nothing, rowNo + 1, CInt(rowEl.Attribute("r").Value))
                Dim colNo As Integer = 0
                For Each c In rowEl.Elements(Main + "c")
                    If c.Attribute("r") Is Nothing Then
                        colNo += 1
                    Else
                        colNo = Worksheet.ColumnNumber(New String(c.Attribute("r").Value.ToUpperInvariant().Where(Function(ch) Char.IsLetter(ch)).ToArray()))
                    End If
                    Dim t As String = If(c.Attribute("t") Is Nothing, "n", c.Attribute("t").Value)
                    Dim v As XElement = c.Element(Main + "v")
                    Dim value As Object = Nothing
                    Select Case t
                        Case "s"
                            If v IsNot Nothing Then value = strings(CInt(v.Value))
                        Case "inlineStr"
                            value = String.Concat(c.Descendants(Main + "t").Select(Function(x) x.Value))
                        Case "b"
                            If v IsNot Nothing Then value = (v.Value = "1")
                        Case "n"
                            If v IsNot Nothing AndAlso v.Value <> "" Then
                                Dim d As Double = Double.Parse(v.Value, CultureInfo.InvariantCulture)
                                Dim s As Integer = If(c.Attribute("s") Is Nothing, 0, CInt(c.Attribute("s").Value))
                                If s < dateStyles.Count AndAlso dateStyles(s) Then value = Date.FromOADate(d) Else value = d
                            End If
                        ' Error cells and cached formula text come back as their plain text, and
                        ' formulas themselves are not kept. Excel instead reports an error cell's
                        ' Value as an integer error code and keeps the formula.
                        Case Else
                            If v IsNot Nothing Then value = v.Value
                    End Select
                    If value IsNot Nothing AndAlso Not (TypeOf value Is String AndAlso CStr(value) = "") Then
                        ws.GetCell(rowNo, colNo, True).Value = value
                    End If
                Next
            Next
        End Sub
    End Module

End Namespace

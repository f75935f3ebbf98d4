' Stand-in for Microsoft Excel's Workbook and Sheets (COM, Microsoft.Office.Interop.Excel): a workbook held by
' NPOI; SaveAs writes .xls (BIFF8) or .xlsx, ExportAsFixedFormat writes a plain PDF of the sheets' cells.
Imports System.IO
Imports System.Text
Imports NPOI.SS.UserModel

Namespace Microsoft.Office.Interop.Excel

    Public Class _Workbook
        Friend Book As IWorkbook
        Private ReadOnly mBooks As Workbooks
        Private ReadOnly mSheets As New Dictionary(Of ISheet, Worksheet)
        Public Property Name As String
        Public Property FullName As String
        Private mSaved As Boolean = True
        Friend WasShown As Boolean

        ' False once a cell or format changes; a change also makes it due to be shown again.
        Public Property Saved As Boolean
            Get
                Return mSaved
            End Get
            Set(value As Boolean)
                mSaved = value
                If Not value Then WasShown = False
            End Set
        End Property

        Friend Sub New(books As Workbooks, book As IWorkbook, file As String)
            mBooks = books
            Me.Book = book
            FullName = file
            Name = If(file = "", "", Path.GetFileName(file))
        End Sub

        Public ReadOnly Property Application As Application
            Get
                Return mBooks.Application
            End Get
        End Property

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return New Sheets(Me)
            End Get
        End Property

        Public ReadOnly Property Sheets As Sheets
            Get
                Return Worksheets
            End Get
        End Property

        Public ReadOnly Property ActiveSheet As Object
            Get
                Return SheetAt(Book.ActiveSheetIndex)
            End Get
        End Property

        Friend Function SheetAt(i As Integer) As Worksheet
            Dim s = Book.GetSheetAt(i)
            If Not mSheets.ContainsKey(s) Then mSheets(s) = New Worksheet(Me, s)
            Return mSheets(s)
        End Function

        Friend ReadOnly Property IsXlsx As Boolean
            Get
                Return TypeOf Book Is NPOI.XSSF.UserModel.XSSFWorkbook
            End Get
        End Property

        ' FileFormat 51 (xlOpenXMLWorkbook) writes .xlsx, 56 (xlExcel8) .xls; otherwise the name's extension decides.
        ' With no Excel window to see it in, where the file went is told on the console.
        Public Sub SaveAs(Optional Filename As Object = Nothing, Optional FileFormat As Object = Nothing, Optional Password As Object = Nothing,
                          Optional WriteResPassword As Object = Nothing, Optional ReadOnlyRecommended As Object = Nothing,
                          Optional CreateBackup As Object = Nothing, Optional AccessMode As XlSaveAsAccessMode = XlSaveAsAccessMode.xlNoChange)
            Dim file = LocalPath(If(Given(Filename), CStr(Filename), FullName))
            Dim xlsx As Boolean
            If Given(FileFormat) AndAlso CInt(FileFormat) = XlFileFormat.xlOpenXMLWorkbook Then
                xlsx = True
            ElseIf Given(FileFormat) AndAlso CInt(FileFormat) = XlFileFormat.xlExcel8 Then
                xlsx = False
            Else
                xlsx = Path.GetExtension(file).ToLowerInvariant().StartsWith(".xlsx")
            End If
            WriteFile(file, xlsx)
            Console.WriteLine("Excel: saved as " & file)
            FullName = file
            Name = Path.GetFileName(file)
            Saved = True
        End Sub

        Public Sub Save()
            SaveAs(FullName)
        End Sub

        Public Sub Close(Optional SaveChanges As Object = Nothing, Optional Filename As Object = Nothing, Optional RouteWorkbook As Object = Nothing)
            If Given(SaveChanges) AndAlso CBool(SaveChanges) Then SaveAs(If(Given(Filename), Filename, FullName))
            mBooks.Remove(Me)
        End Sub

        ' Writes the used cells of every sheet that has any as text lines, pages From..To (1-based) when given.
        Public Sub ExportAsFixedFormat(Type As XlFixedFormatType, Optional Filename As Object = Nothing, Optional Quality As Object = Nothing,
                                       Optional IncludeDocProperties As Object = Nothing, Optional IgnorePrintAreas As Object = Nothing,
                                       Optional From As Object = Nothing, Optional [To] As Object = Nothing,
                                       Optional OpenAfterPublish As Object = Nothing, Optional FixedFormatExtClassPtr As Object = Nothing)
            Dim file = LocalPath(If(Given(Filename), CStr(Filename), Path.ChangeExtension(FullName, ".pdf")))
            Dim pages As New List(Of String)
            Dim fmt As New DataFormatter(), ev = Book.GetCreationHelper().CreateFormulaEvaluator()
            For i = 0 To Book.NumberOfSheets - 1
                Dim ws = SheetAt(i)
                If ws.Sheet.PhysicalNumberOfRows = 0 Then Continue For
                Dim u = ws.UsedRange
                Dim page As New StringBuilder()
                Dim y = 800
                For r = u.R1 To u.R2
                    Dim x = 30.0
                    For c = u.C1 To u.C2
                        Dim cell = ws.GetCell(r, c, False)
                        Dim text = If(cell Is Nothing, "", fmt.FormatCellValue(cell, ev))
                        If text <> "" Then page.AppendFormat("BT /F1 8 Tf {0} {1} Td ({2}) Tj ET" & vbLf, CInt(x), y, PdfText(text))
                        x += ws.Sheet.GetColumnWidth(c - 1) / 256.0 * 4.5
                    Next
                    y -= 11
                    If y < 40 OrElse r = u.R2 Then pages.Add(page.ToString()) : page.Clear() : y = 800
                Next
            Next
            Dim first = If(Given(From), CInt(From), 1), last = If(Given([To]), CInt([To]), pages.Count)
            pages = pages.Where(Function(p, n) n + 1 >= first AndAlso n + 1 <= last).ToList()
            If pages.Count = 0 Then pages.Add("")
            ' Objects: 1 catalog, 2 page tree, 3 font, then a page and its content for each page.
            Dim objs As New List(Of String) From {"<< /Type /Catalog /Pages 2 0 R >>", "", "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>"}
            Dim kids As New List(Of String)
            For Each p In pages
                kids.Add((objs.Count + 1) & " 0 R")
                objs.Add("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Resources << /Font << /F1 3 0 R >> >> /Contents " & (objs.Count + 2) & " 0 R >>")
                objs.Add("<< /Length " & p.Length & " >>" & vbLf & "stream" & vbLf & p & "endstream")
            Next
            objs(1) = "<< /Type /Pages /Kids [" & String.Join(" ", kids) & "] /Count " & kids.Count & " >>"
            Dim enc = Encoding.GetEncoding(28591)
            Using out As New MemoryStream()
                Dim put = Sub(s As String)
                              Dim b = enc.GetBytes(s)
                              out.Write(b, 0, b.Length)
                          End Sub
                put("%PDF-1.4" & vbLf)
                Dim offsets As New List(Of Long)
                For n = 0 To objs.Count - 1
                    offsets.Add(out.Position)
                    put((n + 1) & " 0 obj" & vbLf & objs(n) & vbLf & "endobj" & vbLf)
                Next
                Dim xref = out.Position
                put("xref" & vbLf & "0 " & (objs.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
                For Each o In offsets
                    put(o.ToString("0000000000") & " 00000 n " & vbLf)
                Next
                put("trailer" & vbLf & "<< /Size " & (objs.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
                System.IO.File.WriteAllBytes(file, out.ToArray())
            End Using
            If Given(OpenAfterPublish) AndAlso CBool(OpenAfterPublish) Then Application.Shown(file)
        End Sub

        ' Helvetica knows Latin-1 only: Vietnamese letters lose their marks, other characters become "?".
        Private Shared Function PdfText(s As String) As String
            Dim sb As New StringBuilder()
            For Each ch In s.Replace("đ", "d").Replace("Đ", "D").Normalize(NormalizationForm.FormD)
                If Globalization.CharUnicodeInfo.GetUnicodeCategory(ch) = Globalization.UnicodeCategory.NonSpacingMark Then Continue For
                If ch = "("c OrElse ch = ")"c OrElse ch = "\"c Then sb.Append("\"c)
                sb.Append(If(AscW(ch) > 255 OrElse AscW(ch) < 32, "?"c, ch))
            Next
            Return sb.ToString().Normalize(NormalizationForm.FormC)
        End Function

        Friend Shared Function Given(o As Object) As Boolean
            Return o IsNot Nothing AndAlso Not TypeOf o Is System.Reflection.Missing
        End Function

        Friend Sub WriteFile(file As String, xlsx As Boolean)
            Dim target = If(xlsx = IsXlsx, Book, CopyTo(xlsx))
            Using f = New FileStream(file, FileMode.Create, FileAccess.Write)
                target.Write(f)
            End Using
        End Sub

        ' The other file format: a new NPOI workbook of that kind with the same sheets, cells, styles, widths and merges.
        Private Function CopyTo(xlsx As Boolean) As IWorkbook
            Dim dst As IWorkbook = If(xlsx, New NPOI.XSSF.UserModel.XSSFWorkbook(), CType(New NPOI.HSSF.UserModel.HSSFWorkbook(), IWorkbook))
            Dim styles As New Dictionary(Of Short, ICellStyle)
            For i = 0 To Book.NumberOfSheets - 1
                Dim s = Book.GetSheetAt(i), d = dst.CreateSheet(s.SheetName)
                For Each m In s.MergedRegions
                    d.AddMergedRegion(m)
                Next
                Dim maxCol = 0
                For Each row As IRow In s
                    Dim nr = d.CreateRow(row.RowNum)
                    nr.Height = row.Height
                    For Each c In row.Cells
                        maxCol = Math.Max(maxCol, c.ColumnIndex)
                        Dim nc = nr.CreateCell(c.ColumnIndex)
                        If Not styles.ContainsKey(c.CellStyle.Index) Then styles(c.CellStyle.Index) = CopyStyle(c.CellStyle, dst)
                        nc.CellStyle = styles(c.CellStyle.Index)
                        Dim t = If(c.CellType = CellType.Formula, c.CachedFormulaResultType, c.CellType)
                        If c.CellType = CellType.Formula Then
                            Try
                                nc.SetCellFormula(c.CellFormula)
                                Continue For
                            Catch ex As Exception
                            End Try
                        End If
                        Select Case t
                            Case CellType.Numeric : nc.SetCellValue(c.NumericCellValue)
                            Case CellType.String : nc.SetCellValue(c.StringCellValue)
                            Case CellType.Boolean : nc.SetCellValue(c.BooleanCellValue)
                        End Select
                    Next
                Next
                For col = 0 To maxCol
                    d.SetColumnWidth(col, s.GetColumnWidth(col))
                Next
            Next
            Return dst
        End Function

        ' NPOI clones styles only within one file format: alignment, borders, fill, font and number format by hand.
        Private Function CopyStyle(s As ICellStyle, dst As IWorkbook) As ICellStyle
            Dim st = dst.CreateCellStyle(), f = dst.CreateFont(), old = s.GetFont(Book)
            st.Alignment = s.Alignment : st.VerticalAlignment = s.VerticalAlignment : st.WrapText = s.WrapText
            st.BorderLeft = s.BorderLeft : st.BorderTop = s.BorderTop : st.BorderRight = s.BorderRight : st.BorderBottom = s.BorderBottom
            st.DataFormat = dst.CreateDataFormat().GetFormat(s.GetDataFormatString())
            f.FontName = old.FontName : f.FontHeight = old.FontHeight : f.IsBold = old.IsBold : f.IsItalic = old.IsItalic : f.Underline = old.Underline
            st.SetFont(f)
            If s.FillPattern = FillPattern.SolidForeground AndAlso s.FillForegroundColorColor IsNot Nothing Then Interior.Fill(st, dst, Interior.Rgb(s.FillForegroundColorColor))
            Return st
        End Function

        ' The program builds Windows paths (StartupPath & "\SOA.xls"); on Linux "\" becomes "/" and a name that
        ' is not there as written is looked up in its folder without regard to case, as Windows would find it.
        ' A drive path (c:\thuchi 42.xls) has no drive here: it goes under the folder where shown workbooks go.
        Friend Shared Function LocalPath(file As String) As String
            If Path.DirectorySeparatorChar = "\"c Then Return file
            If file Like "[A-Za-z]:[\/]*" Then
                Directory.CreateDirectory(Application.Folder)
                file = Path.Combine(Application.Folder, file.Substring(3))
            End If
            file = file.Replace("\"c, "/"c)
            Dim dir = Path.GetDirectoryName(Path.GetFullPath(file))
            If System.IO.File.Exists(file) OrElse Not Directory.Exists(dir) Then Return file
            Dim found = Directory.GetFiles(dir).FirstOrDefault(Function(f) String.Equals(Path.GetFileName(f), Path.GetFileName(file), StringComparison.OrdinalIgnoreCase))
            Return If(found, file)
        End Function

        Friend Shared Function Load(books As Workbooks, file As String) As Workbook
            file = LocalPath(file)
            Using f = New FileStream(file, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                Return New Workbook(books, WorkbookFactory.Create(f), Path.GetFullPath(file))
            End Using
        End Function
    End Class

    Public Class Workbook
        Inherits _Workbook
        Friend Sub New(books As Workbooks, book As IWorkbook, file As String)
            MyBase.New(books, book, file)
        End Sub
    End Class

    ' Worksheets by 1-based number or by name (any case); an unknown name gives Nothing.
    Public Class Sheets
        Implements IEnumerable
        Private ReadOnly mBook As _Workbook

        Friend Sub New(book As _Workbook)
            mBook = book
        End Sub

        Default Public ReadOnly Property Item(Index As Object) As Object
            Get
                If TypeOf Index Is String Then
                    For n = 0 To mBook.Book.NumberOfSheets - 1
                        If String.Equals(mBook.Book.GetSheetName(n), CStr(Index), StringComparison.OrdinalIgnoreCase) Then Return mBook.SheetAt(n)
                    Next
                    Return Nothing
                End If
                Return mBook.SheetAt(CInt(Index) - 1)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return mBook.Book.NumberOfSheets
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Enumerable.Range(0, Count).Select(Function(n) mBook.SheetAt(n)).GetEnumerator()
        End Function
    End Class

End Namespace

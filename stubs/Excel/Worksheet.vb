' Stand-in for Microsoft Excel's Worksheet, Range, Font, Interior and Borders (COM, Microsoft.Office.Interop.Excel):
' the cells of an NPOI sheet, with values and formats kept as the code sets them.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports NPOI.SS.UserModel
Imports NPOI.SS.Util
Imports HAlign = NPOI.SS.UserModel.HorizontalAlignment

Namespace Microsoft.Office.Interop.Excel

    Public Class _Worksheet
        Friend ReadOnly Book As _Workbook
        Friend ReadOnly Sheet As ISheet
        Friend ReadOnly Styles As New Dictionary(Of String, ICellStyle)

        Friend Sub New(book As _Workbook, sheet As ISheet)
            Me.Book = book
            Me.Sheet = sheet
        End Sub

        Public Property Name As String
            Get
                Return Sheet.SheetName
            End Get
            Set(value As String)
                Book.Book.SetSheetName(Book.Book.GetSheetIndex(Sheet), value)
            End Set
        End Property

        Friend ReadOnly Property MaxRow As Integer
            Get
                Return Book.Book.SpreadsheetVersion.MaxRows
            End Get
        End Property

        Friend ReadOnly Property MaxCol As Integer
            Get
                Return Book.Book.SpreadsheetVersion.MaxColumns
            End Get
        End Property

        ' Range("E4"), Range("A1:B2"), Range("A:C"), Range("g5", "h5"), or two Range objects: the box holding both.
        Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Get
                Dim a = ToRange(Cell1)
                If Not _Workbook.Given(Cell2) Then Return a
                Dim b = ToRange(Cell2)
                Return New Range(Me, Math.Min(a.R1, b.R1), Math.Min(a.C1, b.C1), Math.Max(a.R2, b.R2), Math.Max(a.C2, b.C2))
            End Get
        End Property

        Private Function ToRange(cell As Object) As Range
            If TypeOf cell Is Range Then Return DirectCast(cell, Range)
            Dim parts = CStr(cell).Replace("$", "").Trim().Split(":"c)
            Dim r1 = 0, c1 = 0, r2 = 0, c2 = 0
            ParseCell(parts(0), r1, c1)
            ParseCell(parts(parts.Length - 1), r2, c2)
            If c1 = 0 Then c1 = 1 : c2 = MaxCol
            If r1 = 0 Then r1 = 1 : r2 = MaxRow
            Return New Range(Me, Math.Min(r1, r2), Math.Min(c1, c2), Math.Max(r1, r2), Math.Max(c1, c2))
        End Function

        Private Shared Sub ParseCell(a As String, ByRef row As Integer, ByRef col As Integer)
            Dim m = Regex.Match(a, "^([A-Za-z]{0,3})(\d*)$")
            If Not m.Success OrElse a = "" Then Throw New ArgumentException("Bad cell address: " & a)
            For Each ch In m.Groups(1).Value.ToUpperInvariant()
                col = col * 26 + AscW(ch) - 64
            Next
            If m.Groups(2).Value <> "" Then row = Integer.Parse(m.Groups(2).Value)
        End Sub

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1, MaxRow, MaxCol)
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return New Range(Me, 1, 1, MaxRow, MaxCol, "c")
            End Get
        End Property

        Public ReadOnly Property Rows As Range
            Get
                Return New Range(Me, 1, 1, MaxRow, MaxCol, "r")
            End Get
        End Property

        ' From the first to the last row and column that hold a cell; A1 on an empty sheet.
        Public ReadOnly Property UsedRange As Range
            Get
                Dim r1 = Integer.MaxValue, c1 = Integer.MaxValue, r2 = 0, c2 = 0
                For Each row As IRow In Sheet
                    If row.LastCellNum <= 0 Then Continue For
                    r1 = Math.Min(r1, row.RowNum + 1) : r2 = Math.Max(r2, row.RowNum + 1)
                    c1 = Math.Min(c1, row.FirstCellNum + 1) : c2 = Math.Max(c2, CInt(row.LastCellNum))
                Next
                If r2 = 0 Then Return New Range(Me, 1, 1, 1, 1)
                Return New Range(Me, r1, c1, r2, c2)
            End Get
        End Property

        Public Sub Activate()
            Book.Book.SetActiveSheet(Book.Book.GetSheetIndex(Sheet))
        End Sub

        Friend Function GetCell(r As Integer, c As Integer, create As Boolean) As ICell
            Dim row = Sheet.GetRow(r - 1)
            If row Is Nothing Then
                If Not create Then Return Nothing
                row = Sheet.CreateRow(r - 1)
            End If
            Dim cell = row.GetCell(c - 1)
            If cell Is Nothing AndAlso create Then cell = row.CreateCell(c - 1)
            Return cell
        End Function

        ' Moves one cell's value and style (an empty source empties the target).
        Friend Sub MoveCell(sr As Integer, sc As Integer, dr As Integer, dc As Integer)
            Dim src = GetCell(sr, sc, False)
            Dim dst = GetCell(dr, dc, src IsNot Nothing)
            If dst Is Nothing Then Return
            If src Is Nothing Then dst.Row.RemoveCell(dst) : Return
            dst.CellStyle = src.CellStyle
            Select Case src.CellType
                Case CellType.Formula : dst.SetCellFormula(src.CellFormula)
                Case CellType.Numeric : dst.SetCellValue(src.NumericCellValue)
                Case CellType.String : dst.SetCellValue(src.StringCellValue)
                Case CellType.Boolean : dst.SetCellValue(src.BooleanCellValue)
                Case Else : dst.SetBlank()
            End Select
            src.Row.RemoveCell(src)
        End Sub

        ' The cell's style with one change, made once per (old style, change) and then shared.
        Friend Sub Restyle(cell As ICell, key As String, change As Action(Of ICellStyle, IWorkbook))
            Dim k = cell.CellStyle.Index & "|" & key
            If Not Styles.ContainsKey(k) Then
                Dim st = Book.Book.CreateCellStyle()
                st.CloneStyleFrom(cell.CellStyle)
                change(st, Book.Book)
                Styles(k) = st
            End If
            cell.CellStyle = Styles(k)
            Book.Saved = False
        End Sub
    End Class

    Public Class Worksheet
        Inherits _Worksheet
        Friend Sub New(book As _Workbook, sheet As ISheet)
            MyBase.New(book, sheet)
        End Sub
    End Class

    ''' <summary>A box of cells R1..R2 x C1..C2 (1-based); Mode "r"/"c" when it was got as Rows/Columns.</summary>
    Public Class Range
        Implements IEnumerable
        Friend ReadOnly Ws As _Worksheet
        Friend ReadOnly R1, C1, R2, C2 As Integer
        Friend ReadOnly Mode As String

        Friend Sub New(ws As _Worksheet, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer, Optional mode As String = "")
            Me.Ws = ws : Me.R1 = r1 : Me.C1 = c1 : Me.R2 = r2 : Me.C2 = c2 : Me.Mode = mode
        End Sub

        Public ReadOnly Property Worksheet As Worksheet
            Get
                Return DirectCast(Ws, Worksheet)
            End Get
        End Property

        Public ReadOnly Property Row As Integer
            Get
                Return R1
            End Get
        End Property

        Public ReadOnly Property Column As Integer
            Get
                Return C1
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return If(Mode = "r", R2 - R1 + 1, If(Mode = "c", C2 - C1 + 1, (R2 - R1 + 1) * (C2 - C1 + 1)))
            End Get
        End Property

        Public ReadOnly Property Rows As Range
            Get
                Return New Range(Ws, R1, C1, R2, C2, "r")
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return New Range(Ws, R1, C1, R2, C2, "c")
            End Get
        End Property

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Ws, R1, C1, R2, C2)
            End Get
        End Property

        Public ReadOnly Property EntireColumn As Range
            Get
                Return New Range(Ws, 1, C1, Ws.MaxRow, C2, "c")
            End Get
        End Property

        Public ReadOnly Property EntireRow As Range
            Get
                Return New Range(Ws, R1, 1, R2, Ws.MaxCol, "r")
            End Get
        End Property

        ' Cells(r, c): relative to the top left cell; Cells(n): the n-th cell, row by row (or the n-th row/column).
        Default Public ReadOnly Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Range
            Get
                Dim r = CInt(RowIndex), c As Integer
                If _Workbook.Given(ColumnIndex) Then
                    c = CInt(ColumnIndex)
                    Return New Range(Ws, R1 + r - 1, C1 + c - 1, R1 + r - 1, C1 + c - 1)
                End If
                If Mode = "c" Then Return New Range(Ws, R1, C1 + r - 1, R2, C1 + r - 1, "c")
                If Mode = "r" Then Return New Range(Ws, R1 + r - 1, C1, R1 + r - 1, C2, "r")
                Dim w = C2 - C1 + 1
                Return New Range(Ws, R1 + (r - 1) \ w, C1 + (r - 1) Mod w, R1 + (r - 1) \ w, C1 + (r - 1) Mod w)
            End Get
        End Property

        ' Value gives dates as Date, Value2 as their serial number; several cells give a 1-based 2-D array.
        Public Property Value As Object
            Get
                Return GetValues(True)
            End Get
            Set(v As Object)
                SetValues(v)
            End Set
        End Property

        Public Property Value2 As Object
            Get
                Return GetValues(False)
            End Get
            Set(v As Object)
                SetValues(v)
            End Set
        End Property

        Public ReadOnly Property Text As String
            Get
                Dim cell = Ws.GetCell(R1, C1, False)
                Return If(cell Is Nothing, "", New DataFormatter().FormatCellValue(cell))
            End Get
        End Property

        ' Whole rows or columns stop at the last used row or column.
        Private ReadOnly Property LastR As Integer
            Get
                Return If(R2 = Ws.MaxRow, Math.Max(R1, Ws.UsedRange.R2), R2)
            End Get
        End Property

        Private ReadOnly Property LastC As Integer
            Get
                Return If(C2 = Ws.MaxCol, Math.Max(C1, Ws.UsedRange.C2), C2)
            End Get
        End Property

        Private Function GetValues(asDate As Boolean) As Object
            If R1 = R2 AndAlso C1 = C2 Then Return ReadCell(Ws.GetCell(R1, C1, False), asDate)
            Dim a = Array.CreateInstance(GetType(Object), {LastR - R1 + 1, LastC - C1 + 1}, {1, 1})
            For r = R1 To LastR
                For c = C1 To LastC
                    a.SetValue(ReadCell(Ws.GetCell(r, c, False), asDate), r - R1 + 1, c - C1 + 1)
                Next
            Next
            Return a
        End Function

        Private Function ReadCell(cell As ICell, asDate As Boolean) As Object
            If cell Is Nothing Then Return Nothing
            Dim t = cell.CellType
            If t = CellType.Formula Then
                Try
                    Dim v = Ws.Book.Book.GetCreationHelper().CreateFormulaEvaluator().Evaluate(cell)
                    Select Case v.CellType
                        Case CellType.Numeric : Return If(asDate AndAlso DateUtil.IsCellDateFormatted(cell), CObj(DateTime.FromOADate(v.NumberValue)), v.NumberValue)
                        Case CellType.String : Return v.StringValue
                        Case CellType.Boolean : Return v.BooleanValue
                        Case Else : Return Nothing
                    End Select
                Catch ex As Exception
                    t = cell.CachedFormulaResultType
                End Try
            End If
            Select Case t
                Case CellType.Numeric
                    If asDate AndAlso DateUtil.IsCellDateFormatted(cell) Then Return DateTime.FromOADate(cell.NumericCellValue)
                    Return cell.NumericCellValue
                Case CellType.String : Return cell.StringCellValue
                Case CellType.Boolean : Return cell.BooleanCellValue
                Case Else : Return Nothing
            End Select
        End Function

        Private Sub SetValues(v As Object)
            If TypeOf v Is Array AndAlso DirectCast(v, Array).Rank = 2 Then
                Dim a = DirectCast(v, Array)
                For i = 0 To Math.Min(a.GetLength(0), R2 - R1 + 1) - 1
                    For j = 0 To Math.Min(a.GetLength(1), C2 - C1 + 1) - 1
                        WriteCell(Ws.GetCell(R1 + i, C1 + j, True), a.GetValue(a.GetLowerBound(0) + i, a.GetLowerBound(1) + j))
                    Next
                Next
            Else
                For r = R1 To R2
                    For c = C1 To C2
                        WriteCell(Ws.GetCell(r, c, True), v)
                    Next
                Next
            End If
            Ws.Book.Saved = False
        End Sub

        ' The current culture's numbers with "$" as the currency sign.
        Private Shared ReadOnly Property Dollars As NumberFormatInfo
            Get
                Dim n = DirectCast(CultureInfo.CurrentCulture.NumberFormat.Clone(), NumberFormatInfo)
                n.CurrencySymbol = "$"
                n.CurrencyDecimalSeparator = n.NumberDecimalSeparator
                n.CurrencyGroupSeparator = n.NumberGroupSeparator
                Return n
            End Get
        End Property

        ' As Excel takes an entry: "=..." is a formula (or refused), text that reads as a number is a number ("$1,500"
        ' one shown as dollars), "'..." stays text.
        Private Sub WriteCell(cell As ICell, v As Object)
            If v Is Nothing OrElse TypeOf v Is DBNull OrElse (TypeOf v Is String AndAlso CStr(v) = "") Then
                cell.SetBlank()
            ElseIf TypeOf v Is String OrElse TypeOf v Is Char Then
                Dim s = CStr(v), d As Double
                If s.StartsWith("=") AndAlso s.Length > 1 Then
                    Try
                        cell.SetCellFormula(s.Substring(1))
                        Return
                    Catch ex As Exception
                        ' Excel refuses a formula it can't read (a table the workbook lacks), and the cell stays as it was.
                        Throw New System.Runtime.InteropServices.COMException("Exception from HRESULT: 0x800A03EC", &H800A03EC)
                    End Try
                End If
                If s.StartsWith("'") Then
                    cell.SetCellValue(s.Substring(1))
                ElseIf s.Any(AddressOf Char.IsDigit) AndAlso Double.TryParse(s, NumberStyles.Float Or NumberStyles.AllowThousands, CultureInfo.CurrentCulture, d) Then
                    cell.SetCellValue(d)
                ElseIf s.Contains("$") AndAlso s.Any(AddressOf Char.IsDigit) AndAlso Double.TryParse(s, NumberStyles.Currency, Dollars, d) Then
                    cell.SetCellValue(d)
                    Dim f = If(s.Contains(Dollars.CurrencyDecimalSeparator), "$#,##0.00", "$#,##0")
                    Ws.Restyle(cell, "n:" & f, Sub(st, wb) st.DataFormat = wb.CreateDataFormat().GetFormat(f))
                Else
                    cell.SetCellValue(s)
                End If
            ElseIf TypeOf v Is Date Then
                Dim dt = CDate(v)
                cell.SetCellValue(dt.ToOADate())
                If Not DateUtil.IsCellDateFormatted(cell) Then
                    Dim f = If(dt.TimeOfDay.Ticks = 0, "m/d/yyyy", "m/d/yyyy h:mm")
                    Ws.Restyle(cell, "n:" & f, Sub(st, wb) st.DataFormat = wb.CreateDataFormat().GetFormat(f))
                End If
            ElseIf TypeOf v Is Boolean Then
                cell.SetCellValue(CBool(v))
            ElseIf IsNumeric(v) Then
                cell.SetCellValue(CDbl(v))
            Else
                cell.SetCellValue(v.ToString())
            End If
        End Sub

        ' Each cell of the box (whole rows/columns only as far as they are used).
        Friend Iterator Function EachCell() As IEnumerable(Of ICell)
            For r = R1 To LastR
                For c = C1 To LastC
                    Yield Ws.GetCell(r, c, True)
                Next
            Next
        End Function

        Friend Sub Restyle(key As String, change As Action(Of ICellStyle, IWorkbook))
            For Each cell In EachCell()
                Ws.Restyle(cell, key, change)
            Next
        End Sub

        Friend ReadOnly Property FirstStyle As ICellStyle
            Get
                Dim cell = Ws.GetCell(R1, C1, False)
                Return If(cell Is Nothing, Ws.Book.Book.GetCellStyleAt(0), cell.CellStyle)
            End Get
        End Property

        Public ReadOnly Property Font As Font
            Get
                Return New Font(Me)
            End Get
        End Property

        Public ReadOnly Property Interior As Interior
            Get
                Return New Interior(Me)
            End Get
        End Property

        Public ReadOnly Property Borders As Borders
            Get
                Return New Borders(Me, 0)
            End Get
        End Property

        Public Property NumberFormat As Object
            Get
                Return FirstStyle.GetDataFormatString()
            End Get
            Set(f As Object)
                Restyle("n:" & CStr(f), Sub(st, wb) st.DataFormat = wb.CreateDataFormat().GetFormat(CStr(f)))
            End Set
        End Property

        ' Excel's constants (xlLeft -4131, xlCenter -4108, xlRight -4152, ...) and the old codes 1 to 7.
        Private Shared ReadOnly Aligns As New Dictionary(Of Integer, HAlign) From {
            {1, HAlign.General}, {2, HAlign.Left}, {-4131, HAlign.Left},
            {3, HAlign.Center}, {-4108, HAlign.Center}, {4, HAlign.Right},
            {-4152, HAlign.Right}, {5, HAlign.Fill}, {6, HAlign.Justify},
            {-4130, HAlign.Justify}, {7, HAlign.CenterSelection}, {-4117, HAlign.Distributed}}

        Public Property HorizontalAlignment As Object
            Get
                Return Aligns.First(Function(p) p.Value = FirstStyle.Alignment).Key
            End Get
            Set(a As Object)
                Dim h = Aligns(CInt(a))
                Restyle("h:" & CInt(h), Sub(st, wb) st.Alignment = h)
            End Set
        End Property

        ' In characters of the standard font, as Excel counts them.
        Public Property ColumnWidth As Object
            Get
                Return Ws.Sheet.GetColumnWidth(C1 - 1) / 256.0
            End Get
            Set(w As Object)
                For c = C1 To Math.Min(C2, 255)
                    Ws.Sheet.SetColumnWidth(c - 1, CInt(Math.Min(255, CDbl(w)) * 256))
                Next
                Ws.Book.Saved = False
            End Set
        End Property

        ' Columns take the width of their longest shown text; rows keep the default height.
        Public Function AutoFit() As Object
            If Mode = "r" Then Return True
            Dim fmt As New DataFormatter()
            For c = C1 To LastC
                Dim longest = 0
                For r = R1 To LastR
                    Dim cell = Ws.GetCell(r, c, False)
                    If cell IsNot Nothing Then longest = Math.Max(longest, fmt.FormatCellValue(cell).Length)
                Next
                If longest > 0 Then Ws.Sheet.SetColumnWidth(c - 1, Math.Min(255, longest + 2) * 256)
            Next
            Ws.Book.Saved = False
            Return True
        End Function

        Public Sub Merge(Optional Across As Object = Nothing)
            If _Workbook.Given(Across) AndAlso CBool(Across) Then
                For r = R1 To R2
                    If C2 > C1 Then Ws.Sheet.AddMergedRegion(New CellRangeAddress(r - 1, r - 1, C1 - 1, C2 - 1))
                Next
            ElseIf R2 > R1 OrElse C2 > C1 Then
                Ws.Sheet.AddMergedRegion(New CellRangeAddress(R1 - 1, R2 - 1, C1 - 1, C2 - 1))
            End If
            Ws.Book.Saved = False
        End Sub

        ' Shift: xlShiftDown -4121 / xlShiftToRight -4161; otherwise the shape decides (taller than wide: right).
        Public Function Insert(Optional Shift As Object = Nothing, Optional CopyOrigin As Object = Nothing) As Object
            Dim h = R2 - R1 + 1, w = C2 - C1 + 1
            Dim right = If(_Workbook.Given(Shift) AndAlso CInt(Shift) = -4161, True, If(_Workbook.Given(Shift) AndAlso CInt(Shift) = -4121, False, h > w))
            If right Then
                For r = R1 To R2
                    For c = Math.Max(C1, Ws.UsedRange.C2) To C1 Step -1
                        Ws.MoveCell(r, c, r, c + w)
                    Next
                Next
            Else
                For r = Math.Max(R1, Ws.UsedRange.R2) To R1 Step -1
                    For c = C1 To C2
                        Ws.MoveCell(r, c, r + h, c)
                    Next
                Next
            End If
            Ws.Book.Saved = False
            Return True
        End Function

        ' Shift: xlShiftUp -4162 / xlShiftToLeft -4159; otherwise the shape decides (taller than wide: left).
        Public Function Delete(Optional Shift As Object = Nothing) As Object
            Dim h = R2 - R1 + 1, w = C2 - C1 + 1
            Dim left = If(_Workbook.Given(Shift) AndAlso CInt(Shift) = -4159, True, If(_Workbook.Given(Shift) AndAlso CInt(Shift) = -4162, False, h > w))
            Dim used = Ws.UsedRange
            If left Then
                For r = R1 To R2
                    For c = C1 To Math.Max(C2, used.C2)
                        Ws.MoveCell(r, c + w, r, c)
                    Next
                Next
            Else
                For r = R1 To Math.Max(R2, used.R2)
                    For c = C1 To C2
                        Ws.MoveCell(r + h, c, r, c)
                    Next
                Next
            End If
            Ws.Book.Saved = False
            Return True
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Dim list As New List(Of Range)
            For r = R1 To LastR
                For c = C1 To LastC
                    list.Add(New Range(Ws, r, c, r, c))
                Next
            Next
            Return list.GetEnumerator()
        End Function
    End Class

    Public Class Font
        Private ReadOnly mRange As Range

        Friend Sub New(range As Range)
            mRange = range
        End Sub

        Private ReadOnly Property Current As IFont
            Get
                Return mRange.FirstStyle.GetFont(mRange.Ws.Book.Book)
            End Get
        End Property

        ' A new font like the cell's old one, with one change.
        Private Sub Change(key As String, change As Action(Of IFont))
            mRange.Restyle("f" & key, Sub(st, wb)
                                          Dim old = st.GetFont(wb), f = wb.CreateFont()
                                          f.FontName = old.FontName : f.FontHeight = old.FontHeight : f.IsBold = old.IsBold
                                          f.IsItalic = old.IsItalic : f.Underline = old.Underline : f.Color = old.Color
                                          change(f)
                                          st.SetFont(f)
                                      End Sub)
        End Sub

        Public Property Bold As Object
            Get
                Return Current.IsBold
            End Get
            Set(v As Object)
                Change("b" & CBool(v), Sub(f) f.IsBold = CBool(v))
            End Set
        End Property

        Public Property Italic As Object
            Get
                Return Current.IsItalic
            End Get
            Set(v As Object)
                Change("i" & CBool(v), Sub(f) f.IsItalic = CBool(v))
            End Set
        End Property

        Public Property Size As Object
            Get
                Return Current.FontHeightInPoints
            End Get
            Set(v As Object)
                Change("s" & CDbl(v), Sub(f) f.FontHeightInPoints = CDbl(v))
            End Set
        End Property

        Public Property Name As Object
            Get
                Return Current.FontName
            End Get
            Set(v As Object)
                Change("n" & CStr(v), Sub(f) f.FontName = CStr(v))
            End Set
        End Property
    End Class

    ' Color is Excel's BGR number (RGB(r, g, b) = r + g * 256 + b * 65536); .xls files take the nearest palette colour.
    Public Class Interior
        Private ReadOnly mRange As Range

        Friend Sub New(range As Range)
            mRange = range
        End Sub

        Public Property Color As Object
            Get
                Dim c = mRange.FirstStyle.FillForegroundColorColor
                If mRange.FirstStyle.FillPattern <> FillPattern.SolidForeground OrElse c Is Nothing Then Return 16777215
                Dim v = Rgb(c)
                Return CInt(v(0)) + CInt(v(1)) * 256 + CInt(v(2)) * 65536
            End Get
            Set(v As Object)
                Dim n = CInt(v)
                mRange.Restyle("c" & n, Sub(st, wb) Fill(st, wb, {CByte(n And 255), CByte((n >> 8) And 255), CByte((n >> 16) And 255)}))
            End Set
        End Property

        Friend Shared Function Rgb(c As IColor) As Byte()
            Return If(TypeOf c Is NPOI.HSSF.Util.HSSFColor, DirectCast(c, NPOI.HSSF.Util.HSSFColor).RGB, DirectCast(c, NPOI.XSSF.UserModel.XSSFColor).RGB)
        End Function

        Friend Shared Sub Fill(st As ICellStyle, wb As IWorkbook, rgb As Byte())
            If TypeOf st Is NPOI.XSSF.UserModel.XSSFCellStyle Then
                DirectCast(st, NPOI.XSSF.UserModel.XSSFCellStyle).SetFillForegroundColor(New NPOI.XSSF.UserModel.XSSFColor(rgb))
            Else
                st.FillForegroundColor = DirectCast(wb, NPOI.HSSF.UserModel.HSSFWorkbook).GetCustomPalette().FindSimilarColor(rgb(0), rgb(1), rgb(2)).Indexed
            End If
            st.FillPattern = FillPattern.SolidForeground
        End Sub
    End Class

    ' One edge (xlEdgeLeft 7, xlEdgeTop 8, xlEdgeBottom 9, xlEdgeRight 10, 0 = all four) of every cell of a range.
    Public Class Border
        Friend ReadOnly Range As Range
        Friend ReadOnly Edge As Integer

        Friend Sub New(range As Range, edge As Integer)
            Me.Range = range
            Me.Edge = edge
        End Sub

        Private Sub SetStyle(b As BorderStyle)
            Dim e = Edge
            Range.Restyle("e" & e & ":" & CInt(b), Sub(st, wb)
                                                       If e = 0 OrElse e = 7 Then st.BorderLeft = b
                                                       If e = 0 OrElse e = 8 Then st.BorderTop = b
                                                       If e = 0 OrElse e = 9 Then st.BorderBottom = b
                                                       If e = 0 OrElse e = 10 Then st.BorderRight = b
                                                   End Sub)
        End Sub

        ' xlContinuous 1, xlDash -4115, xlDot -4118, xlDouble -4119, xlLineStyleNone -4142.
        Public Property LineStyle As Object
            Get
                Return If(Choose(Range.FirstStyle) = BorderStyle.None, -4142, 1)
            End Get
            Set(v As Object)
                Select Case CInt(v)
                    Case -4142 : SetStyle(BorderStyle.None)
                    Case -4115 : SetStyle(BorderStyle.Dashed)
                    Case -4118 : SetStyle(BorderStyle.Dotted)
                    Case -4119 : SetStyle(BorderStyle.Double)
                    Case Else : SetStyle(BorderStyle.Thin)
                End Select
            End Set
        End Property

        ' xlHairline 1, xlThin 2, xlMedium -4138, xlThick 4.
        Public Property Weight As Object
            Get
                Dim b = Choose(Range.FirstStyle)
                Return If(b = BorderStyle.Medium, -4138, If(b = BorderStyle.Thick, 4, If(b = BorderStyle.Hair, 1, 2)))
            End Get
            Set(v As Object)
                Select Case CInt(v)
                    Case 1 : SetStyle(BorderStyle.Hair)
                    Case -4138 : SetStyle(BorderStyle.Medium)
                    Case 4 : SetStyle(BorderStyle.Thick)
                    Case Else : SetStyle(BorderStyle.Thin)
                End Select
            End Set
        End Property

        Private Function Choose(st As ICellStyle) As BorderStyle
            Return If(Edge = 7, st.BorderLeft, If(Edge = 8, st.BorderTop, If(Edge = 10, st.BorderRight, st.BorderBottom)))
        End Function
    End Class

    Public Class Borders
        Inherits Border

        Friend Sub New(range As Range, edge As Integer)
            MyBase.New(range, edge)
        End Sub

        Default Public ReadOnly Property Item(Index As Object) As Border
            Get
                Return New Border(Range, CInt(Index))
            End Get
        End Property
    End Class

End Namespace

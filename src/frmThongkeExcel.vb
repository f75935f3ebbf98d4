Option Strict Off
Option Explicit On
' Thống kê (Excel) of frmCongno: the debts of one table of frmCongno (CongnoHT, CongnoKH, congnohandling,
' CongnoCommissionCus, CongnoCommissionsale: sotien in loaitiente at tigia, dathanhtoan, collect) dated
' (ngay) within From/To, with the booking (ContainerOutBoundNotify) and customer they belong to, paid and
' still owed; Excel writes the rows and one total line per currency through the Excel stand-in. The
' screens of the menu differ only by table and prepaid/collect; frmProfit gives its own rows.
Partial Public MustInherit Class frmThongkeExcel
    Private ReadOnly mTable As String
    ''' <summary>Nothing: every row; True/False: only collect or only prepaid rows.</summary>
    Private ReadOnly mCollect As Object
    ''' <summary>The columns that Excel totals per currency (column "currency").</summary>
    Protected SumColumns() As String = {"sotien", "dathu", "conlai"}
    ''' <summary>The workbook the last Excel export wrote.</summary>
    Friend ExcelFile As String

    Protected Sub New(ByVal title As String, ByVal table As String, ByVal collect As Object)
        InitializeComponent()
        Me.Text = title
        mTable = table
        mCollect = collect
    End Sub

    ''' <summary>The rows dated from fromDate up to (not including) toDate.</summary>
    Protected Overridable Function Query(ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Dim strSQL As String = "SELECT n.fileno, c.BL_NO AS bl_no, cu.company, c.sohoadon, c.ngay, c.loaitiente AS currency, c.tigia, c.sotien, " & _
            "CASE WHEN c.dathanhtoan = 1 THEN c.sotien ELSE 0.0 END AS dathu, CASE WHEN c.dathanhtoan = 1 THEN 0.0 ELSE c.sotien END AS conlai, c.nguoi " & _
            "FROM (" & mTable & " c LEFT JOIN ContainerOutBoundNotify n ON n.ContainerOutBoundNotifyId = c.ContainerOutBoundNotifyId) " & _
            "LEFT JOIN customer cu ON cu.customer_id = n.customer_id WHERE c.continued = 1 AND c.ngay >= @p0 AND c.ngay < @p1"
        If mCollect IsNot Nothing Then strSQL &= " AND ISNULL(c.collect, 0) = " & IIf(mCollect, "1", "0")
        Return ReadParams(strSQL & " ORDER BY n.fileno, c.ngay", fromDate, toDate)
    End Function

    Public Sub QueryThongke()
        Try
            dgdThongke.DataSource = Query(dtpFrom.Value.Date, dtpTo.Value.Date.AddDays(1))
            InsertAutoNumberToGrid(dgdThongke)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    Private Sub frmThongkeExcel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetDefaultGrid(dgdThongke, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        dtpTo.Value = Getdate().Date
        dtpFrom.Value = New Date(dtpTo.Value.Year, dtpTo.Value.Month, 1)
        QueryThongke()
    End Sub

    Private Sub cmdView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdView.Click
        QueryThongke()
    End Sub

    ''' <summary>Title, period, the rows of the grid, then per currency the totals of SumColumns.</summary>
    Private Sub cmdExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcel.Click
        Try
            Dim tb As DataTable = TryCast(dgdThongke.DataSource, DataTable)
            If tb Is Nothing OrElse tb.Rows.Count = 0 Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            Dim xl As New Microsoft.Office.Interop.Excel.Application
            Dim ws As Object = xl.Workbooks.Add().Worksheets(1)
            ws.Cells(1, 1).Value = Me.Text
            ws.Cells(2, 1).Value = "From " & dtpFrom.Value.ToShortDateString & " to " & dtpTo.Value.ToShortDateString
            For j As Integer = 0 To tb.Columns.Count - 1
                ws.Cells(4, j + 1).Value = tb.Columns(j).ColumnName
            Next
            Dim r As Integer = 5
            Dim totals As New SortedDictionary(Of String, Double())
            For Each row As DataRow In tb.Rows
                For j As Integer = 0 To tb.Columns.Count - 1
                    If Not IsDBNull(row(j)) Then ws.Cells(r, j + 1).Value = IIf(TypeOf row(j) Is Guid, row(j).ToString, row(j))
                Next
                Dim cur As String = UCase(row("currency").ToString)
                If Not totals.ContainsKey(cur) Then totals(cur) = New Double(SumColumns.Length - 1) {}
                For k As Integer = 0 To SumColumns.Length - 1
                    If Not IsDBNull(row(SumColumns(k))) Then totals(cur)(k) += CDbl(row(SumColumns(k)))
                Next
                r += 1
            Next
            For Each t As KeyValuePair(Of String, Double()) In totals
                ws.Cells(r, 1).Value = "Total " & t.Key
                For k As Integer = 0 To SumColumns.Length - 1
                    ws.Cells(r, tb.Columns(SumColumns(k)).Ordinal + 1).Value = t.Value(k)
                Next
                r += 1
            Next
            xl.Visible = True
            ExcelFile = xl.ShownFile
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class

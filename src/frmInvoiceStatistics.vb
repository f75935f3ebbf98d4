Option Strict Off
Option Explicit On
' Thống kê hóa đơn (frmTaxInvoice › Statistic): for the tax invoices dated between two dates (the rows of
' frmBaocaoThue.InvoiceList), one line a customer: invoices issued, of them cancelled, amount before tax, VAT
' and total, largest first, and a total line; Export Excel writes the lines to a workbook.
Public Class frmInvoiceStatistics
    Friend oTable As DataTable

    Private Sub frmInvoiceStatistics_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpFrom.Value = New Date(Today.Year, Today.Month, 1)
        dtpTo.Value = Today
        SetDefaultGrid(dgdStatistics, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        Me.BackColor = gMaunen
    End Sub

    Private Sub cmdView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdView.Click
        Try
            Dim list As DataTable = frmBaocaoThue.InvoiceList(dtpFrom.Value, dtpTo.Value)
            oTable = New DataTable("InvoiceStatistics")
            oTable.Columns.Add("company", GetType(String))
            oTable.Columns.Add("taxcode", GetType(String))
            For Each c As String In New String() {"invoices", "cancelled"}
                oTable.Columns.Add(c, GetType(Integer))
            Next
            For Each c As String In New String() {"truocthue", "thue", "tongcong"}
                oTable.Columns.Add(c, GetType(Double))
            Next
            For Each r As DataRow In list.Rows
                Dim found() As DataRow = oTable.Select("company = '" & Replace(r("company").ToString, "'", "''") & "'")
                Dim s As DataRow
                If found.Length = 0 Then
                    s = oTable.Rows.Add(r("company").ToString, r("taxcode").ToString, 0, 0, 0, 0, 0)
                Else
                    s = found(0)
                End If
                s("invoices") += 1
                If r("huy").ToString <> "" Then s("cancelled") += 1
                s("truocthue") += r("truocthue") : s("thue") += r("thue") : s("tongcong") += r("tongcong")
            Next
            oTable.DefaultView.Sort = "tongcong DESC, company"
            oTable = oTable.DefaultView.ToTable()
            If oTable.Rows.Count > 0 Then
                oTable.Rows.Add("TOTAL", "", oTable.Compute("SUM(invoices)", ""), oTable.Compute("SUM(cancelled)", ""), oTable.Compute("SUM(truocthue)", ""), oTable.Compute("SUM(thue)", ""), oTable.Compute("SUM(tongcong)", ""))
            End If
            dgdStatistics.DataSource = oTable
            For Each c As String In New String() {"truocthue", "thue", "tongcong"}
                dgdStatistics.Columns(c).DefaultCellStyle.Format = "#,##0"
            Next
            InsertAutoNumberToGrid(dgdStatistics)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub smnuExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExportExcel.Click
        Try
            If dgdStatistics.RowCount > 0 Then ExportExecel(dgdStatistics, Me)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub smnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExit.Click
        Close()
    End Sub
End Class

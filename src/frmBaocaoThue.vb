Option Strict Off
Option Explicit On
Imports CrystalDecisions.CrystalReports.Engine
' Báo cáo thuế (frmTaxInvoice › Báo cáo thuế): the list of the tax invoices issued between two dates, for the
' VAT return: serial, number, date, customer and tax code, amount before tax, VAT and total of each (the sums
' of its taxdetail lines; a cancelled invoice counts nothing), with the totals, in layout ReportBaocaoThue.
Public Class frmBaocaoThue
    Friend rptDocument As ReportDocument
    Friend oTable As DataTable

    Private Sub frmBaocaoThue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpFrom.Value = New Date(Today.Year, Today.Month, 1)
        dtpTo.Value = Today
        Me.BackColor = gMaunen
    End Sub

    ''' <summary>
    ''' The invoices (not deleted) dated from dFrom to dTo, oldest first, with the sums of their lines; the date
    ''' is text in taxinvoice, so it is read here. frmInvoiceStatistics counts the same rows.
    ''' </summary>
    Friend Shared Function InvoiceList(ByVal dFrom As Date, ByVal dTo As Date) As DataTable
        Dim tb As DataTable = ReadTable("SELECT t.taxinvoiceid, t.serialno, t.invoiceno, t.dateinvoice, t.huy, t.customer_id, customer.company, customer.taxcode, " & _
            "SUM(d.pricebantruocthue) AS truocthue, SUM(d.taxpriceban) AS thue, SUM(d.priceban) AS tongcong FROM taxinvoice t " & _
            "LEFT JOIN customer ON t.customer_id = customer.customer_id LEFT JOIN taxdetail d ON d.taxinvoiceid = t.taxinvoiceid AND d.continued = 1 " & _
            "WHERE ISNULL(t.continued, 1) = 1 GROUP BY t.taxinvoiceid, t.serialno, t.invoiceno, t.dateinvoice, t.huy, t.customer_id, customer.company, customer.taxcode")
        Dim list As New DataTable("TaxReport")
        For Each c As String In New String() {"serialno", "invoiceno", "ngayhoadon", "customer_id", "company", "taxcode", "truocthue", "thue", "tongcong", "huy"}
            list.Columns.Add(c, IIf(c = "ngayhoadon", GetType(Date), IIf(c = "truocthue" Or c = "thue" Or c = "tongcong", GetType(Double), GetType(String))))
        Next
        For Each r As DataRow In tb.Rows
            If Not IsDate(r("dateinvoice").ToString) Then Continue For
            Dim d As Date = CDate(r("dateinvoice").ToString).Date
            If d < dFrom.Date Or d > dTo.Date Then Continue For
            Dim cancelled As Boolean = Object.Equals(r("huy"), True)
            list.Rows.Add(r("serialno").ToString, r("invoiceno").ToString, d, r("customer_id").ToString, r("company").ToString, r("taxcode").ToString, _
                          IIf(cancelled, 0, Val(r("truocthue").ToString)), IIf(cancelled, 0, Val(r("thue").ToString)), IIf(cancelled, 0, Val(r("tongcong").ToString)), IIf(cancelled, "Hủy", ""))
        Next
        list.DefaultView.Sort = "ngayhoadon, serialno, invoiceno"
        Return list.DefaultView.ToTable()
    End Function

    Private Sub cmdView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdView.Click
        Try
            Dim path As String = Application.StartupPath & "\ReportBaocaoThue.rpt"
            If Not IO.File.Exists(path) Then
                DisplayMessage(True, "Không có file Report:" & vbNewLine & path, "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            oTable = InvoiceList(dtpFrom.Value, dtpTo.Value)
            oTable.TableName = "TaxReport"
            rptDocument = New ReportDocument
            rptDocument.Load(path)
            With rptDocument.ReportDefinition
                .ReportObjects("txtTuNgay").Text = dtpFrom.Value.ToString("dd/MM/yyyy")
                .ReportObjects("txtDenNgay").Text = dtpTo.Value.ToString("dd/MM/yyyy")
                .ReportObjects("txtSoHoaDon").Text = CStr(oTable.Rows.Count)
                .ReportObjects("txtTruocThue").Text = FormatNumber(Val(oTable.Compute("SUM(truocthue)", "").ToString), 0)
                .ReportObjects("txtThue").Text = FormatNumber(Val(oTable.Compute("SUM(thue)", "").ToString), 0)
                .ReportObjects("txtTongCong").Text = FormatNumber(Val(oTable.Compute("SUM(tongcong)", "").ToString), 0)
            End With
            rptDocument.SetDataSource(oTable)
            CrystalReportViewer1.ReportSource = rptDocument
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
End Class

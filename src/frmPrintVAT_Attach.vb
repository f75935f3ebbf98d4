Option Strict Off
Option Explicit On
Imports CrystalDecisions.CrystalReports.Engine
' Bảng kê đính kèm hóa đơn (frmTaxInvoice › Print › Attach list): the list of all lines of tax invoice
' gTaxInvoiceID (table taxdetail), which frmPrintVAT's nine lines can not hold, with the invoice number
' (gSohoadon), date and serial, the customer (gTaxInvoice_cusID) and the totals, in layout ReportVATAttach.
Public Class frmPrintVAT_Attach
    Friend rptDocument As New ReportDocument

    Private Sub frmPrintVAT_Attach_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim path As String = Application.StartupPath & "\ReportVATAttach.rpt"
            If Not IO.File.Exists(path) Then
                DisplayMessage(True, "Không có file Report:" & vbNewLine & path, "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Dim lines As DataTable = ReadParams("SELECT stt, items, container_type, quantity, unitprice, currency, exchangeRate, pricebantruocthue, taxpriceban, priceban " & _
                                                "FROM taxdetail WHERE taxinvoiceid = @p0 AND continued = 1 ORDER BY stt", gTaxInvoiceID)
            lines.TableName = "AttachList"
            Dim inv As DataTable = ReadParams("SELECT serialno, dateinvoice FROM taxinvoice WHERE taxinvoiceid = @p0", gTaxInvoiceID)
            Dim cus As DataTable = ReadParams("SELECT company, englishname, address, taxcode FROM customer WHERE customer_id = @p0", gTaxInvoice_cusID)
            rptDocument.Load(path)
            With rptDocument.ReportDefinition
                .ReportObjects("txtsohoadon").Text = gSohoadon
                If inv.Rows.Count > 0 Then
                    .ReportObjects("txtserialno").Text = inv.Rows(0)("serialno").ToString
                    If IsDate(inv.Rows(0)("dateinvoice").ToString) Then .ReportObjects("txtngay").Text = CDate(inv.Rows(0)("dateinvoice").ToString).ToString("dd/MM/yyyy")
                End If
                If cus.Rows.Count > 0 Then
                    .ReportObjects("txttenkhachhang").Text = IIf(cus.Rows(0)("englishname").ToString <> "", cus.Rows(0)("englishname").ToString, cus.Rows(0)("company").ToString)
                    .ReportObjects("txtdiachikhachhang").Text = cus.Rows(0)("address").ToString
                    .ReportObjects("txtmasothue").Text = cus.Rows(0)("taxcode").ToString
                End If
                Dim before As Double = 0, tax As Double = 0, total As Double = 0
                For Each r As DataRow In lines.Rows
                    before += Val(r("pricebantruocthue").ToString)
                    tax += Val(r("taxpriceban").ToString)
                    total += Val(r("priceban").ToString)
                Next
                .ReportObjects("txtcongtien").Text = FormatNumber(before, 0)
                .ReportObjects("txtthuevat").Text = FormatNumber(tax, 0)
                .ReportObjects("txtTongcongtienthanhtoan").Text = FormatNumber(total, 0)
                .ReportObjects("txtTienchu").Text = VNumberToWord(Math.Round(total), "VND")
            End With
            rptDocument.SetDataSource(lines)
            CrystalReportViewer1.ReportSource = rptDocument
        Catch ex As Exception
            DisplayMessage(True, ex.Message, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub
End Class

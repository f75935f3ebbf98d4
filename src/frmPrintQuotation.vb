Option Strict Off
Option Explicit On
Imports CrystalDecisions.CrystalReports.Engine
' Báo giá (Print of frmDALNOREL_Quotation and frmQuotation, frmQuotationInbound, frmQuotationLogistics): the
' quotation gQuotationID in layout ReportQuotation. A DALNOREL_Quotation prints its terms and, as data, its
' rate lines (DALNOREL_Quotation joined to DALNOREL_QuotationDetails, as that form lists them); a quotation of
' the freight screens prints its heading and, as data, its selling (Debit) charge lines in the outbound,
' inbound or logistics freight table.
Public Class frmPrintQuotation
    Friend rptDocument As New ReportDocument

    Private Sub frmPrintQuotation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim path As String = Application.StartupPath & "\ReportQuotation.rpt"
            If Not IO.File.Exists(path) Then
                DisplayMessage(True, "Không có file Report:" & vbNewLine & path, "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Dim id As String = Trim(gQuotationID).Trim("{"c, "}"c)
            Dim head As DataTable = ReadParams("SELECT q.[no] AS quotationno, q.[Date] AS quotationdate, customer.company, q.carrier, q.origin, q.Destination, q.Commodity, q.transportmode, q.schedule_Transit, q.validity, q.Payment " & _
                                               "FROM DALNOREL_Quotation q LEFT JOIN customer ON q.khachhangid = customer.customer_id WHERE q.id = @p0", id)
            Dim lines As DataTable
            If head.Rows.Count > 0 Then
                lines = ReadParams("SELECT q.[no], q.item, q.lcl_cbm, q.[20dc], q.[40dc], q.[20rf], q.[40rf], q.[40hc] FROM DALNOREL_Quotation q " & _
                                   "INNER JOIN DALNOREL_QuotationDetails d ON q.id = d.QuotationID WHERE d.QuotationID = @p0 AND q.continued = 1", id)
            Else
                head = ReadParams("SELECT quotationno, dateupdate AS quotationdate, customer.company AS company, shippingline AS carrier, POL AS origin, POD AS Destination, " & _
                                  "Subject, routing, transittime AS schedule_Transit, frequency, validdate AS validity, terms AS Payment, quotation.salename, remarks " & _
                                  "FROM quotation LEFT JOIN customer ON quotation.customer_id = customer.customer_id WHERE quotationid = @p0", id)
                If head.Rows.Count = 0 Then
                    DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                Dim sql As String = ""
                For Each t As String In New String() {"outboundfreight", "inboundfreight", "logisticsfreight"}
                    sql = sql & IIf(sql = "", "", " UNION ALL ") & "SELECT charge.charge_code, charge.charge, f.currency, f.containertype, f.unitprice, f.quantity, f.note " & _
                          "FROM " & t & " f LEFT JOIN charge ON f.itemid = charge.charge_id WHERE f.quotationid = @p0 AND f.debitcredit = 'Debit'"
                Next
                lines = ReadParams(sql, id)
            End If
            rptDocument.Load(path)
            For Each c As DataColumn In head.Columns
                rptDocument.ReportDefinition.ReportObjects(c.ColumnName).Text = head.Rows(0)(c).ToString
            Next
            lines.TableName = "QuotationLines"
            rptDocument.SetDataSource(lines)
            CrystalReportViewer1.ReportSource = rptDocument
        Catch ex As Exception
            DisplayMessage(True, ex.Message, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub
End Class

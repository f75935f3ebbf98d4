Option Strict Off
Option Explicit On
Imports CrystalDecisions.CrystalReports.Engine
' Lệnh giao hàng (frmInbound › Print › D/O): the delivery order of the closed inbound file gInboundID, in
' layout ReportDeliveryOrderData: the header of the arrival notice (frmPrintArrival.InboundReport), the party
' the goods are delivered to, and as its data the containers to release (containerrepair).
Public Class frmPrintDO
    Friend rptDocument As ReportDocument

    ''' <summary>frmInbound shows this form modally each time; the order is built on each showing.</summary>
    Private Sub frmPrintDO_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        rptDocument = frmPrintArrival.InboundReport("ReportDeliveryOrderData", Me)
        If rptDocument Is Nothing Then Exit Sub
        rptDocument.ReportDefinition.ReportObjects("DeliverTo").Text = rptDocument.ReportDefinition.ReportObjects("Consignee").Text
        Dim tb As DataTable = ReadParams("SELECT containerno, containertype, seal, sokien, type, sokg, sokhoi FROM containerrepair WHERE inboundid = @p0 ORDER BY containerno", gInboundID)
        tb.TableName = "Containers"
        rptDocument.SetDataSource(tb)
        CrystalReportViewer1.ReportSource = rptDocument
    End Sub
End Class

Option Strict Off
Option Explicit On
Imports CrystalDecisions.CrystalReports.Engine
' Giấy báo hàng đến (frmInbound › Print › Arrival): the arrival notice of the closed inbound file gInboundID,
' in layout ReportArrival: the bill's parties, vessel, ports, ETA, warehouse, goods and containers, and as its
' data the charges marked to show on the notice (inboundfreight.showarrival).
Public Class frmPrintArrival
    Friend rptDocument As ReportDocument

    ''' <summary>frmInbound shows this form modally each time; the notice is built on each showing.</summary>
    Private Sub frmPrintArrival_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        rptDocument = InboundReport("ReportArrival", Me)
        If rptDocument Is Nothing Then Exit Sub
        Dim tb As DataTable = ReadParams("SELECT charge.charge_code, charge.charge, f.currency, f.unitprice, f.quantity, f.containertype, f.pricetruocthue, f.taxprice, f.price " & _
                                         "FROM inboundfreight f LEFT JOIN charge ON f.itemid = charge.charge_id WHERE f.inboundid = @p0 AND f.showarrival = 1 ORDER BY f.vitri", gInboundID)
        tb.TableName = "ArrivalCharges"
        rptDocument.SetDataSource(tb)
        CrystalReportViewer1.ReportSource = rptDocument
    End Sub

    ''' <summary>
    ''' The layout named rptName (beside the program) with the header of inbound gInboundID and its containers
    ''' (containerrepair) set as text objects; Nothing, with a message, when the layout or the file is missing.
    ''' frmPrintDO prints the delivery order on the same header.
    ''' </summary>
    Friend Shared Function InboundReport(ByVal rptName As String, ByVal owner As Form) As ReportDocument
        Try
            Dim path As String = Application.StartupPath & "\" & rptName & ".rpt"
            If Not IO.File.Exists(path) Then
                DisplayMessage(True, "Không có file Report:" & vbNewLine & path, "", MsgBoxStyle.Exclamation)
                Return Nothing
            End If
            Dim ib As DataTable = ReadParams("SELECT * FROM inbound WHERE blib_id = @p0", gInboundID)
            If ib.Rows.Count = 0 Then
                DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", MsgBoxStyle.Exclamation)
                Return Nothing
            End If
            Dim rpt As New ReportDocument
            rpt.Load(path)
            Dim r As DataRow = ib.Rows(0)
            For Each col As String In New String() {"REF", "HBL", "MBL", "Shipper", "Consignee", "Notify", "Vessel", "VoyAge", "POL", "POD", "Kho", "Description", "BL_TYPE"}
                rpt.ReportDefinition.ReportObjects(col).Text = r(col).ToString
            Next
            If IsDate(r("eta").ToString) Then rpt.ReportDefinition.ReportObjects("ETA").Text = CDate(r("eta").ToString).ToString("dd/MM/yyyy")
            Dim conts As String = "", kg As Double = 0, cbm As Double = 0, pkgs As Double = 0, kind As String = ""
            For Each c As DataRow In ReadParams("SELECT containerno, containertype, seal, sokg, sokhoi, sokien, type FROM containerrepair WHERE inboundid = @p0", gInboundID).Rows
                conts = conts & c("containerno").ToString & " / " & c("containertype").ToString & " / " & c("seal").ToString & vbCrLf
                kg += Val(c("sokg").ToString) : cbm += Val(c("sokhoi").ToString) : pkgs += Val(c("sokien").ToString)
                kind = c("type").ToString
            Next
            rpt.ReportDefinition.ReportObjects("Container").Text = conts
            rpt.ReportDefinition.ReportObjects("Packages").Text = FormatNumber(pkgs, 0) & " " & kind
            rpt.ReportDefinition.ReportObjects("Gross").Text = FormatNumber(kg, 3) & " KGS"
            rpt.ReportDefinition.ReportObjects("CBM").Text = FormatNumber(cbm, 3) & " CBM"
            rpt.ReportDefinition.ReportObjects("PrintDate").Text = Today.ToString("dd/MM/yyyy")
            Return rpt
        Catch ex As Exception
            MsgBox(msgErr(owner, ex.Message, ""))
            Return Nothing
        End Try
    End Function
End Class

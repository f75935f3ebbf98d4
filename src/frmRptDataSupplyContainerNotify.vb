Option Strict Off
Option Explicit On
Imports CrystalDecisions.CrystalReports.Engine
' Data Supply MT Container (frmContainerOutBoundNotify > Data Supply MT Cntainer, and frmRptSupplyEmptyContainer):
' the booking gBookingID (ContainerOutboundNotify, customer) with the empty containers supplied for it (its
' supply orders in [Order]) and those still to supply, printed through ReportDataSupplyContainer.rpt.
Public Class frmRptDataSupplyContainerNotify
    ''' <summary>The supply orders of the last print and the report itself.</summary>
    Friend oTable As DataTable
    Friend oReport As ReportDocument

    Private Sub frmRptDataSupplyContainerNotify_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        printView()
    End Sub

    Private Sub cmdrefesh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdrefesh.Click
        printView()
    End Sub

    ''' <summary>"2x20GP; 1x40HC" of the counts given, one per container type (types of count 0 left out).</summary>
    Private Function ContText(ByVal counts() As Double) As String
        Dim s As String = ""
        For i As Integer = 0 To BookingContTypes.GetUpperBound(0)
            If counts(i) <> 0 Then s &= IIf(s = "", "", "; ") & counts(i) & "x" & BookingContTypes(i, 1)
        Next
        Return s
    End Function

    Public Sub printView()
        Try
            Dim tb As DataTable = ReadParams("SELECT b.*, c.company AS CustomerName, c.Address AS CustomerAddress FROM ContainerOutboundNotify b LEFT JOIN customer c ON c.customer_id = b.customer_id " & _
                "WHERE b.ContainerOutBoundNotifyId = @p0", If(gBookingID, ""))
            If tb.Rows.Count = 0 Then Exit Sub
            Dim b As DataRow = tb.Rows(0)
            oTable = ReadParams("SELECT OrderNo, OrderDate, ExpireDate, Daidien, CMND, SoLuong20GP, SoLuong40GP, SoLuong40HC, SoLuong45HC, SoLuong20RF, SoLuong40RF, SoLuong40RH " & _
                "FROM [Order] WHERE BookingNo = @p0 AND continued = 1 ORDER BY OrderDate", b("BookingNo").ToString)
            oTable.TableName = "SupplyOrder"
            Dim n As Integer = BookingContTypes.GetUpperBound(0)
            Dim booked(n), supplied(n), remain(n) As Double
            For i As Integer = 0 To n
                booked(i) = Val(b(BookingContTypes(i, 0)).ToString)
                For Each r As DataRow In oTable.Rows
                    supplied(i) += Val(r(BookingContTypes(i, 0)).ToString)
                Next
                remain(i) = booked(i) - supplied(i)
            Next
            oReport = ShowBookingReport(CrystalReportViewer1, "ReportDataSupplyContainer", Me.Text, "Booking No: " & b("BookingNo").ToString, oTable)
            If oReport Is Nothing Then Exit Sub
            Dim texts(,) As String = {{"BookingNO", b("BookingNo").ToString}, {"Company", b("CustomerName").ToString & " - " & b("Representative").ToString}, _
                {"DiaChi", b("CustomerAddress").ToString}, {"NoiLayContainer", b("EmptyContainerPlace").ToString}, {"txtBooked", ContText(booked)}, _
                {"txtSupplied", ContText(supplied)}, {"txtRemain", ContText(remain)}}
            For i As Integer = 0 To texts.GetUpperBound(0)
                CType(oReport.ReportDefinition.ReportObjects(texts(i, 0)), TextObject).Text = texts(i, 1)
            Next
            oReport.Refresh()
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub
End Class

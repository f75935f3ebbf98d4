Option Strict Off
Option Explicit On
' Report Graph Booking (frmContainerOutBoundNotify > Report Graph Booking): the TEU of the active bookings
' (ContainerOutboundNotify) booked in each month of the chosen year, one row per market and a total row;
' no charting library is had, so the figures stand in a grid (frmCharting draws the totals as bars).
Public Class frmGraphBooking
    ''' <summary>Market, M1 .. M12 (TEU), Total; the last row totals each month.</summary>
    Friend oTable As DataTable

    Private Sub frmGraphBooking_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        nudYear.Value = Today.Year
        QueryGraph()
    End Sub

    Private Sub cmdView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdView.Click
        QueryGraph()
    End Sub

    Public Overridable Sub QueryGraph()
        Try
            Dim y As Integer = CInt(nudYear.Value)
            Dim rows As DataTable = BookingRows(New Date(y, 1, 1), New Date(y, 12, 31))
            oTable = New DataTable("Graph")
            oTable.Columns.Add("Market", GetType(String))
            For m As Integer = 1 To 12
                oTable.Columns.Add("M" & m, GetType(Double))
            Next
            oTable.Columns.Add("Total", GetType(Double))
            Dim total As DataRow = oTable.NewRow()
            total("Market") = "TOTAL"
            For c As Integer = 1 To 13
                total(c) = 0
            Next
            For Each r As DataRow In rows.Rows
                Dim found() As DataRow = oTable.Select("Market = '" & Replace(r("Market").ToString, "'", "''") & "'")
                Dim g As DataRow = If(found.Length > 0, found(0), Nothing)
                If g Is Nothing Then
                    g = oTable.NewRow()
                    g("Market") = r("Market").ToString
                    For c As Integer = 1 To 13
                        g(c) = 0
                    Next
                    oTable.Rows.Add(g)
                End If
                For Each t As DataRow In New DataRow() {g, total}
                    Dim c As String = "M" & CDate(r("BookingDate")).Month
                    t(c) += r("TEU")
                    t("Total") += r("TEU")
                Next
            Next
            oTable.Rows.Add(total)
            dgdGraph.DataSource = oTable
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub
End Class

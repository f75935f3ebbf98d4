Option Strict Off
Option Explicit On
' Daily Booking Report Feeder (frmContainerOutBoundNotify > Daily Booking Report Feeder, MANAGEMENT only):
' the active bookings (ContainerOutboundNotify) booked in the chosen days, with customer, market, feeder
' vessel (SailingSchedule) and container counts, printed through ReportDailyBookingReport.rpt. Its twins set
' what differs before Load: the mother vessel (_Mother), a market (frmbookingEWDailyReport), rows summed by
' vessel (frmReportBookingSummary) or by customer (frmRptBooking), and their report name.
Public Class frmReportDailyBookingReport
    ''' <summary>Vessel and voyage of the mother vessel (MotherSailingSchedule) instead of the feeder.</summary>
    Protected Mother As Boolean
    ''' <summary>The columns the rows are summed by; none for a list of the bookings.</summary>
    Protected GroupKeys() As String = {}
    Protected RptName As String = "ReportDailyBookingReport"
    Protected MarketPreset As String = "ALL"
    ''' <summary>The rows of the last report and the report itself.</summary>
    Friend oTable As DataTable
    Friend oReport As CrystalDecisions.CrystalReports.Engine.ReportDocument

    Private Sub frmReportDailyBookingReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            LoadMarkets(cboMarket)
            cboMarket.Text = MarketPreset
            PrintView()
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    Private Sub cmdView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdView.Click
        PrintView()
    End Sub

    Public Sub PrintView()
        Try
            Dim rows As DataTable = BookingRows(dtpFrom.Value, dtpTo.Value, Mother, MarketOf(cboMarket))
            If GroupKeys.Length = 0 Then
                rows.Columns.Remove("ContainerOutBoundNotifyId")
                oTable = rows
            Else
                oTable = GroupBookings(rows, GroupKeys)
            End If
            oTable.TableName = "Booking"
            oReport = ShowBookingReport(CrystalReportViewer1, RptName, Me.Text, "From " & dtpFrom.Value.ToShortDateString & " To " & dtpTo.Value.ToShortDateString & _
                IIf(MarketOf(cboMarket) = "", "", "  Market: " & cboMarket.Text.Trim), oTable)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub
End Class

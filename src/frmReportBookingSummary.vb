Option Strict Off
Option Explicit On
' Report Booking Summary Feeder: the bookings of frmReportDailyBookingReport summed by feeder vessel and voyage.
Public Class frmReportBookingSummary
    Inherits frmReportDailyBookingReport

    Public Sub New()
        MyBase.New()
        GroupKeys = New String() {"Vessel", "Voyage"}
        RptName = "ReportBookingSummary"
        Me.Text = "Report Booking Summary Feeder"
        Me.Name = "frmReportBookingSummary"
    End Sub
End Class

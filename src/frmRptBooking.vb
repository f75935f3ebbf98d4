Option Strict Off
Option Explicit On
' Report Daily (any user logged in): the bookings of frmReportDailyBookingReport summed by customer.
Public Class frmRptBooking
    Inherits frmReportDailyBookingReport

    Public Sub New()
        MyBase.New()
        GroupKeys = New String() {"Company"}
        RptName = "ReportBookingDaily"
        Me.Text = "Report Daily"
        Me.Name = "frmRptBooking"
    End Sub
End Class

Option Strict Off
Option Explicit On
' Booking (US): frmReportDailyBookingReport for the bookings of market US (name or code; another market can be chosen).
Public Class frmbookingEWDailyReport
    Inherits frmReportDailyBookingReport

    Public Sub New()
        MyBase.New()
        MarketPreset = "US"
        RptName = "ReportBookingEWDaily"
        Me.Text = "Booking (US)"
        Me.Name = "frmbookingEWDailyReport"
    End Sub
End Class

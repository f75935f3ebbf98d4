Option Strict Off
Option Explicit On
' Daily Booking Report Mother: frmReportDailyBookingReport with the mother vessel (MotherSailingSchedule) of each booking.
Public Class frmReportDailyBookingReport_Mother
    Inherits frmReportDailyBookingReport

    Public Sub New()
        MyBase.New()
        Mother = True
        RptName = "ReportDailyBookingReport_Mother"
        Me.Text = "Daily Booking Report Mother"
        Me.Name = "frmReportDailyBookingReport_Mother"
    End Sub
End Class

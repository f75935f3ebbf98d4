Option Strict Off
Option Explicit On
' Booking Market Daily: frmBookingSummaryExcel for the chosen day, summed by market.
Public Class frmDailyBookingReport2
    Inherits frmBookingSummaryExcel

    Public Sub New()
        MyBase.New()
        Period = "D"
        Me.Text = "Booking Market Daily"
        Me.Name = "frmDailyBookingReport2"
    End Sub
End Class

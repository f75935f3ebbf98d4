Option Strict Off
Option Explicit On
' Booking Daily List Of Containers: frmBookingSummaryExcel listing each booking of the chosen day with its containers.
Public Class frmDailyBookingReport1
    Inherits frmBookingSummaryExcel

    Public Sub New()
        MyBase.New()
        Period = "D"
        GroupKeys = New String() {}
        Me.Text = "Booking Daily List Of Containers"
        Me.Name = "frmDailyBookingReport1"
    End Sub
End Class

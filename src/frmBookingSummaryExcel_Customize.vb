Option Strict Off
Option Explicit On
' Booking Summary Week China: frmBookingSummaryExcel for the days and market chosen (e.g. China), summed by market and customer.
Public Class frmBookingSummaryExcel_Customize
    Inherits frmBookingSummaryExcel

    Public Sub New()
        MyBase.New()
        Period = "C"
        GroupKeys = New String() {"Market", "Company"}
        Me.Text = "Booking Summary Week China"
        Me.Name = "frmBookingSummaryExcel_Customize"
    End Sub
End Class

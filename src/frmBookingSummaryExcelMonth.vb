Option Strict Off
Option Explicit On
' Booking Summary Month: frmBookingSummaryExcel for the month of the chosen day.
Public Class frmBookingSummaryExcelMonth
    Inherits frmBookingSummaryExcel

    Public Sub New()
        MyBase.New()
        Period = "M"
        Me.Text = "Booking Summary Month"
        Me.Name = "frmBookingSummaryExcelMonth"
    End Sub
End Class

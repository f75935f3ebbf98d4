Option Strict Off
Option Explicit On
' Real MT Cont.: the empty containers really supplied, i.e. the supply orders ([Order]) of the days chosen, summed by booking.
Public Class frmRealMTContainer
    Inherits frmBookingSummaryExcel

    Public Sub New()
        MyBase.New()
        Period = "C"
        Supplied = True
        GroupKeys = New String() {"BookingNo", "Company"}
        Me.Text = "Real MT Cont."
        Me.Name = "frmRealMTContainer"
    End Sub
End Class

Option Strict Off
Option Explicit On
' Real Container(Vessel): frmRealMTContainer summed by feeder vessel and voyage.
Public Class frmBookingVessel
    Inherits frmBookingSummaryExcel

    Public Sub New()
        MyBase.New()
        Period = "C"
        Supplied = True
        GroupKeys = New String() {"Vessel", "Voyage"}
        Me.Text = "Real Container(Vessel)"
        Me.Name = "frmBookingVessel"
    End Sub
End Class

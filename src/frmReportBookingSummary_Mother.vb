Option Strict Off
Option Explicit On
' Report Booking Summary Mother: frmReportBookingSummary by mother vessel (MotherSailingSchedule) and voyage.
Public Class frmReportBookingSummary_Mother
    Inherits frmReportBookingSummary

    Public Sub New()
        MyBase.New()
        Mother = True
        RptName = "ReportBookingSummary_Mother"
        Me.Text = "Report Booking Summary Mother"
        Me.Name = "frmReportBookingSummary_Mother"
    End Sub
End Class

Option Strict Off
Option Explicit On
' Báo cáo Crystal ReportPic.rpt (typed report class; the .rpt itself is not in the sources).
Public Class ReportPic
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "ReportPic.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

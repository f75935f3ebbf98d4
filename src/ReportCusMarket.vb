Option Strict Off
Option Explicit On
' Báo cáo Crystal ReportCusMarket.rpt (typed report class; the .rpt itself is not in the sources).
Public Class ReportCusMarket
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "ReportCusMarket.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

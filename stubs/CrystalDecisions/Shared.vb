' Stand-in for Crystal Reports (CrystalDecisions.Shared): page settings, log-on details and the
' small types the program names. Written from how DALNOREL calls them.
Namespace CrystalDecisions.Shared

    Public Enum PaperOrientation
        DefaultPaperOrientation = 0
        Portrait = 1
        Landscape = 2
    End Enum

    Public Enum PaperSize
        DefaultPaperSize = 0
        PaperA4 = 9
    End Enum

    ''' <summary>
    ''' Page margins in twips. The program writes the four fields late-bound on what
    ''' PrintOptions.PageMargins hands back, then passes it to ApplyPageMargins. A class (not a
    ''' structure) so that `With rpt.PrintOptions.PageMargins : .topMargin = …` compiles; the getter
    ''' hands back a copy, so only ApplyPageMargins changes the report.
    ''' </summary>
    Public Class PageMargins
        Public leftMargin As Integer
        Public topMargin As Integer
        Public rightMargin As Integer
        Public bottomMargin As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal leftMargin As Integer, ByVal topMargin As Integer, ByVal rightMargin As Integer, ByVal bottomMargin As Integer)
            Me.leftMargin = leftMargin
            Me.topMargin = topMargin
            Me.rightMargin = rightMargin
            Me.bottomMargin = bottomMargin
        End Sub

        Friend Function Copy() As PageMargins
            Return New PageMargins(leftMargin, topMargin, rightMargin, bottomMargin)
        End Function

        Public Overrides Function ToString() As String
            Return String.Format("left {0}, top {1}, right {2}, bottom {3}", leftMargin, topMargin, rightMargin, bottomMargin)
        End Function
    End Class

    Public Class ConnectionInfo
        Public Property ServerName As String = ""
        Public Property DatabaseName As String = ""
        Public Property UserID As String = ""
        Public Property Password As String = ""
    End Class

    Public Class TableLogOnInfo
        Public Property ConnectionInfo As New ConnectionInfo
    End Class

    ''' <summary>Named only by an Imports line.</summary>
    Public Class TableLogOnInfos
        Inherits List(Of TableLogOnInfo)
    End Class

    ''' <summary>Named only in GetType(ExportOptions) of a generated report wrapper.</summary>
    Public Class ExportOptions
    End Class

    ''' <summary>Parameter type of ICachedReport.GetCustomizedCacheKey.</summary>
    Public Class RequestContext
    End Class

End Namespace

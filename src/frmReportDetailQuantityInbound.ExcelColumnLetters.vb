Partial Public Class frmReportDetailQuantityInbound
    ''' <summary>Excel column letters of the 0-based column index: 0 = "A", 7 = "H", 25 = "Z", 26 = "AA".</summary>
    Private Function Alpha(ByVal col As Integer) As String
        Dim s As String = ""
        col += 1
        Do While col > 0
            s = Chr(65 + (col - 1) Mod 26) & s
            col = (col - 1) \ 26
        Loop
        Return s
    End Function
End Class

Partial Public Class frmRptCargoManifest
    ''' <summary>True when text, wrapped at lineWidth characters, takes more than maxLines lines.</summary>
    Private Function CheckAttach(ByVal text As String, ByVal lineWidth As Integer, ByVal maxLines As Integer) As Boolean
        Dim lines As Integer = 0
        For Each part As String In text.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split(CChar(vbLf))
            lines += Math.Max(1, CInt(Math.Ceiling(part.Length / lineWidth)))
        Next
        Return lines > maxLines
    End Function
End Class

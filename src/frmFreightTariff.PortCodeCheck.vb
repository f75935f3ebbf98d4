Partial Public Class frmFreightTariff
    ''' <summary>True when code is the port code of a port in use (Port table).</summary>
    Private Function CheckTSCode(ByVal code As String) As Boolean
        Return CInt(ScalarParams("Select count(*) From Port Where Port_Code = @p0 and Continued = 1", Trim(code))) > 0
    End Function
End Class

Partial Public Class frmInputBillNumber
    ''' <summary>
    ''' The Standard bill number in upper case (carrier letters then serial digits, e.g.
    ''' "SGN1234567"), or "" when billNo is not of that form.
    ''' </summary>
    Private Function CheckBillNumber(ByVal billNo As String) As String
        Dim s As String = UCase(Trim(billNo))
        If System.Text.RegularExpressions.Regex.IsMatch(s, "^[A-Z]+[0-9]+$") Then Return s
        Return ""
    End Function
End Class

Partial Public Class frmQuotation
    ''' <summary>
    ''' Typed date text as dd/MM/yyyy: "150324", "15032024", "15/3/24", "15-3-2024" or "15.3.2024"
    ''' all give "15/03/2024"; empty stays empty. Text that is no date throws.
    ''' </summary>
    Private Function chuyenNgay(ByVal text As String) As String
        Dim s As String = Trim(text)
        If s = "" Then Return s
        Dim formats() As String = {"d/M/yyyy", "d/M/yy", "d-M-yyyy", "d-M-yy", "d.M.yyyy", "d.M.yy", "ddMMyyyy", "ddMMyy"}
        Dim d As Date = Date.ParseExact(s, formats, System.Globalization.CultureInfo.InvariantCulture, System.Globalization.DateTimeStyles.None)
        Return d.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>Copies the quotation fromId onto the quotation toId (all columns but the key).</summary>
    Private Sub CopyQuotation(ByVal table As String, ByVal keyField As String, ByVal fromId As String, ByVal targetField As String, ByVal toId As String)
        CopyHBL(table, keyField, fromId, targetField, toId)
    End Sub

    ''' <summary>Adds a copy of each freight line of quotation fromId to quotation toId, each with a new id.</summary>
    Private Sub CopyQuotationOutboundFreight(ByVal table As String, ByVal keyField As String, ByVal fromId As String, ByVal targetField As String, ByVal toId As String)
        CopyHBLFreight(table, keyField, fromId, targetField, toId)
    End Sub
End Class

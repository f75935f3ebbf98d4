Partial Public Class frmProposalOther
    ''' <summary>
    ''' Fills the "other" sheet of proposal.xls with the customer, the salesperson and the
    ''' proposal id (Express_Proposal_other), as the FCL/LCL proposals fill theirs, and saves the
    ''' copy to Documents. Each lookup fills its cells only when it returns a row.
    ''' </summary>
    Sub export(ByVal id As String, ByVal cusid As String, ByVal sale As String)
        Try
            Dim oExcel As New Excel.Application
            oExcel.Visible = True
            Dim wbook As Excel._Workbook = oExcel.Workbooks.Open(Option_Renamed.StartupPath & "\proposal.xls")
            Dim wsheet As Excel._Worksheet = wbook.Worksheets.Item("other")
            If wsheet Is Nothing Then
                oExcel.Quit()
                Exit Sub
            End If
            Dim tb As DataTable = ReadParams("select * from customer where customer_id = @p0", cusid)
            If tb.Rows.Count > 0 Then
                wsheet.Range("b8").Value2 = tb.Rows(0)("ATTN").ToString
                wsheet.Range("b9").Value2 = tb.Rows(0)("company").ToString
                wsheet.Range("j15").Value2 = tb.Rows(0)("customer_code").ToString
                wsheet.Range("b11").Value2 = tb.Rows(0)("email").ToString
                wsheet.Range("b12").Value2 = tb.Rows(0)("address").ToString
                wsheet.Range("b14").Value2 = tb.Rows(0)("tel").ToString
                wsheet.Range("f14").Value2 = tb.Rows(0)("fax").ToString
            End If
            tb = ReadParams("select * from userlist where usr = @p0", sale)
            If tb.Rows.Count > 0 Then
                wsheet.Range("j10").Value2 = sale
                wsheet.Range("j11").Value2 = sale
                wsheet.Range("j12").Value2 = tb.Rows(0)("mobile").ToString
                wsheet.Range("j13").Value2 = tb.Rows(0)("email").ToString
            End If
            tb = ReadParams("select * from Express_Proposal_other where id = @p0 and continued=1", id)
            If tb.Rows.Count > 0 Then
                Dim r As DataRow = tb.Rows(0)
                wsheet.Range("b15").Value2 = r("servicecode").ToString
                wsheet.Range("j8").Value2 = r("proposalno").ToString
                wsheet.Range("j9").Value2 = r("date").ToString
                wsheet.Range("j14").Value2 = r("effdate").ToString
                ' Rows 19 to 21: the three airline lines (airline, des, min, n, 45 ... 1000, fsc, wrsc, other charges, bill fee).
                Dim cols() As String = {"airline", "des", "min", "n", "45", "100", "300", "500", "1000", "fsc", "wrsc", "OtherCharges", "BillFee"}
                Dim suffix() As String = {"", "1", "2"}
                For k As Integer = 0 To 2
                    For c As Integer = 0 To cols.Length - 1
                        Dim name As String = cols(c) & suffix(k)
                        ' The numbered weight breaks are named "451", "1001" ... and "452", "1002" ...
                        If tb.Columns.Contains(name) Then wsheet.Range(Chr(65 + c) & (19 + k)).Value2 = r(name).ToString
                    Next
                Next
                wsheet.Range("b22").Value2 = r("note").ToString
                wsheet.Range("b23").Value2 = r("validity").ToString
                ' From row 26: the outbound ("2-") and inbound ("3-") fees, one name and value a row.
                Dim row As Integer = 26
                For Each col As DataColumn In tb.Columns
                    If col.ColumnName.StartsWith("2-") Or col.ColumnName.StartsWith("3-") Then
                        wsheet.Range("a" & row).Value2 = col.ColumnName.Substring(2)
                        wsheet.Range("f" & row).Value2 = r(col).ToString
                        row += 1
                    End If
                Next
            End If
            wbook.SaveAs(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\ProposalOther " & Now.ToString("yyyyMMddHHmmss") & ".xls", , , , , , Excel.XlSaveAsAccessMode.xlShared)
        Catch ex As Exception
            DisplayMessage(True, ex.Message, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub
End Class

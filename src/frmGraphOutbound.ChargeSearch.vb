Partial Public Class frmGraphOutbound

    ''' <summary>
    ''' Lists the outbound debit and credit charge lines of the chosen customer (or of every
    ''' customer while the date range is on), whose paid mark matches "Thanh toán", with their
    ''' totals; then sum() builds the per-company summary from the same two queries.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            If chkFromTo.Checked = False AndAlso cboagencyname.Text = "" Then
                General.DisplayMessage(True, "Xin nhập tên khách hàng.!", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Dim sWhere As String = " where outbound.continued=1 and isnull(outboundfreight.paycheck,0)=" & IIf(chkThanhtoan.Checked, "1", "0")
            If chkFromTo.Checked Then
                sWhere &= " and convert(datetime,outbound.sailingdate) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture) & "'"
            End If
            If cboagencyname.Text <> "" Then
                sWhere &= " and outboundfreight.customerid='" & Replace(FindValueID(cboagencyname, cboagencyname.Text), "'", "''") & "'"
            End If
            Dim sSelect As String = "select outboundfreight.*, outbound.ref, customer.company, charge.charge as item from outboundfreight" _
                & " inner join outbound on outboundfreight.outboundid=outbound.blob_id" _
                & " left join customer on outboundfreight.customerid=customer.customer_id" _
                & " left join charge on outboundfreight.itemid=charge.charge_id"
            sqloutdebit = sSelect & sWhere & " and outboundfreight.debitcredit='Debit' order by outbound.ref"
            sqloutcredit = sSelect & sWhere & " and outboundfreight.debitcredit='Credit' order by outbound.ref"

            Dim debit As Double() = FillGraphGrid(dgddebitGrid_outbound, ReadDataSet(sqloutdebit).Tables(0), "_debit")
            txttongNguyenteOutDebit.Text = FormatNumber(debit(0), 2)
            txttongVNDoutDebit.Text = FormatNumber(debit(1), 0)
            Dim credit As Double() = FillGraphGrid(dgdCreditGrid_outbound, ReadDataSet(sqloutcredit).Tables(0), "_credit")
            txttongnguyenteoutcredit.Text = FormatNumber(credit(0), 2)
            txttongvndoutcredit.Text = FormatNumber(credit(1), 0)

            dgdGrid_Sum.Rows.Clear()
            sum()
            InsertAutoNumberToGrid(dgddebitGrid_outbound)
            InsertAutoNumberToGrid(dgdCreditGrid_outbound)
        Catch ex As Exception
            General.DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Puts each charge line in the grid: a column named like "price_debit" takes the line's
    ''' "price", the Ref and Item columns take the shipment's ref and the charge name. Returns the
    ''' totals before tax in currency and in VND.
    ''' </summary>
    Private Function FillGraphGrid(ByVal grid As DataGridView, ByVal tbl As DataTable, ByVal suffix As String) As Double()
        Dim tong() As Double = {0, 0}
        grid.Rows.Clear()
        For Each row As DataRow In tbl.Rows
            Dim r As Integer = grid.Rows.Add()
            For Each col As DataGridViewColumn In grid.Columns
                Dim field As String = col.Name
                If field.EndsWith(suffix, StringComparison.OrdinalIgnoreCase) Then field = field.Substring(0, field.Length - suffix.Length)
                If field.StartsWith("ref", StringComparison.OrdinalIgnoreCase) Then field = "ref"
                If String.Equals(field, "Item", StringComparison.OrdinalIgnoreCase) Then field = "item"
                If tbl.Columns.Contains(field) Then grid.Item(col.Index, r).Value = row(field).ToString
            Next
            If IsNumeric(row("pricetruocthue").ToString) Then tong(0) += CDbl(row("pricetruocthue"))
            If IsNumeric(row("pricenotaxvnd").ToString) Then tong(1) += CDbl(row("pricenotaxvnd"))
        Next
        Return tong
    End Function

    ''' <summary>
    ''' Shows only the charge lines whose Ref holds the text typed in the Ref box; an empty box
    ''' shows every line again.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim key As String = txtrefout.Text.Trim
        For Each pair As Object() In New Object()() {New Object() {dgddebitGrid_outbound, "Ref_out_debit"}, New Object() {dgdCreditGrid_outbound, "ref_out_credit"}}
            Dim grid As DataGridView = pair(0)
            grid.CurrentCell = Nothing
            For Each row As DataGridViewRow In grid.Rows
                If Not row.IsNewRow Then
                    row.Visible = key = "" OrElse InStr(1, "" & row.Cells(CStr(pair(1))).Value, key, CompareMethod.Text) > 0
                End If
            Next
        Next
    End Sub

End Class

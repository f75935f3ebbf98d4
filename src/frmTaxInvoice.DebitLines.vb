Partial Public Class frmTaxInvoice

    ''' <summary>
    ''' Find: keeps in cbobillnumber only the bills whose number contains the text of txttimBill
    ''' (all bills when it is empty), and picks the first one.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Try
            QueryBillnumber()
            If Trim(txttimBill.Text) = "" Then Exit Sub
            For i As Integer = cbobillnumber.Items.Count - 1 To 0 Step -1
                If InStr(cbobillnumber.Items(i).ToString, Trim(txttimBill.Text), CompareMethod.Text) = 0 Then cbobillnumber.Items.RemoveAt(i)
            Next
            If cbobillnumber.Items.Count > 0 Then cbobillnumber.SelectedIndex = 0
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click

    End Sub

    ''' <summary>Opens the history of the tax invoice in the current row (frmViewHistory reads gViewHistory).</summary>
    Private Sub ViewHistoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewHistoryToolStripMenuItem.Click
        Try
            If dgdTaxInvoice.RowCount = 0 OrElse dgdTaxInvoice.CurrentRow Is Nothing Then
                DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            gViewHistory = dgdTaxInvoice.Item("TaxInvoiceID", dgdTaxInvoice.CurrentRow.Index).Value.ToString
            frmViewHistory.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Load (Debit box): the debit lines of the customer in cboCustomer on the inbound, outbound and
    ''' logistics bills whose ETA lies between dtpfrom and dtpto, into dgdCus1.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            dgdCus1.Rows.Clear()
            Dim cus As String = FindValueID(cboCustomer, cboCustomer.Text)
            If cus = "" Then Exit Sub
            ' freight table, bill table, bill key, freight's bill key, bill number column
            Dim src(,) As String = {{"inboundfreight", "inbound", "blib_id", "inboundid", "hbl"}, {"outboundfreight", "outbound", "blob_id", "outboundid", "mblmawb"}, {"logisticsfreight", "logistics", "blob_id", "logisticsid", "mblmawb"}}
            For s As Integer = 0 To 2
                Dim tb As DataTable = ReadParams("select f." & src(s, 0) & "id as freightid, f." & src(s, 3) & " as billid, b." & src(s, 4) & " as billno, b.eta, customer.company, charge.charge, f.customerid, f.containertype, f.quantity, f.unitprice, f.tigia, f.pricenotaxvnd, f.taxprice, f.pricethue, f.price, f.note, f.paycheck, f.ngayhoadon" & _
                    " from " & src(s, 0) & " f left join " & src(s, 1) & " b on f." & src(s, 3) & " = b." & src(s, 2) & " left join customer on f.customerid = customer.customer_id left join charge on f.itemid = charge.charge_id" & _
                    " where f.customerid = @p0 and f.debitcredit = 'Debit'", cus)
                For Each r As DataRow In tb.Rows
                    If Not IsDate(r("eta").ToString) Then Continue For
                    Dim d As Date = CDate(r("eta").ToString).Date
                    If d < dtpfrom.Value.Date Or d > dtpto.Value.Date Then Continue For
                    Dim i As Integer = dgdCus1.Rows.Add()
                    dgdCus1("sohoadon", i).Value = r("ngayhoadon").ToString
                    dgdCus1("PayCheckDebit1", i).Value = r("paycheck").ToString
                    dgdCus1("blib_id1", i).Value = r("billid").ToString
                    dgdCus1("freightID1", i).Value = r("freightid").ToString
                    dgdCus1("CustomerIDdebit1", i).Value = r("customerid").ToString
                    dgdCus1("HBL1", i).Value = r("billno").ToString
                    dgdCus1("ETAETD1", i).Value = r("eta").ToString
                    dgdCus1("Customer1", i).Value = r("company").ToString
                    dgdCus1("Itemsdebit1", i).Value = r("charge").ToString
                    dgdCus1("CONTAINER_TYPEdebit1", i).Value = r("containertype").ToString
                    dgdCus1("soluong1", i).Value = r("quantity").ToString
                    ' The unit price in VND, as Button2 shows it: unitprice times tigia.
                    Try
                        dgdCus1("unitprice1", i).Value = CDbl(r("unitprice").ToString) * CDbl(r("tigia").ToString)
                    Catch ex As Exception
                        dgdCus1("unitprice1", i).Value = r("unitprice").ToString
                    End Try
                    dgdCus1("thanhtien1", i).Value = r("pricenotaxvnd").ToString
                    dgdCus1("thue1", i).Value = r("taxprice").ToString
                    dgdCus1("tienthue1", i).Value = r("pricethue").ToString
                    dgdCus1("tong1", i).Value = r("price").ToString
                    dgdCus1("Notedebit1", i).Value = r("note").ToString
                Next
            Next
            InsertAutoNumberToGrid(dgdCus1)
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Apply: each ticked line of dgdCus1 is marked as invoiced by this invoice (PayCheck, ngay =
    ''' invoice date, Ngayhoadon = invoice number), as ticking a line of dgdCus does; then reloads.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            dgdCus1.EndEdit()
            For i As Integer = 0 To dgdCus1.RowCount - 1
                If dgdCus1("CheckPrint1", i).Value IsNot Nothing AndAlso dgdCus1("CheckPrint1", i).Value.ToString = "True" Then
                    For Each t As String In New String() {"inboundfreight", "outboundfreight", "logisticsfreight"}
                        ExecParams("update " & t & " set PayCheck = 1, ngay = @p0, Ngayhoadon = @p1 where " & t & "id = @p2", dtpDate.Value.Date.ToString.Replace("12:00:00 AM", ""), txtInvoiceNo.Text, dgdCus1("freightID1", i).Value.ToString)
                    Next
                End If
            Next
            Button3_Click(sender, e)
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>A click on the CheckPrint1 box commits the tick at once, so Apply reads it.</summary>
    Private Sub dgdCus1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdCus1.CellContentClick
        Try
            If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub
            If dgdCus1.Columns(e.ColumnIndex).Name = "CheckPrint1" Then dgdCus1.CommitEdit(DataGridViewDataErrorContexts.Commit)
        Catch ex As Exception
        End Try
    End Sub

End Class

' Event handlers for a form that looks up a tax invoice, a customer by tax code and a bill number,
' and fills the form's fields from the results. Each lookup runs a SQL query through ReadDataSet,
' with quoted values escaped by doubling single quotes, and copies values from the first row into
' form controls. The bill lookup also sets shared variables (loaiCus, billIBID, BillobID,
' logisticsID) that record which kind of shipment the bill was found in. The invoice handler sets
' globals (gSearchID, BillnumberIN, gSForm) before calling SearchCombo.
Imports Utility
Imports System.Data.SqlClient

Partial Public Class frmPhieuchi
    Inherits System.Windows.Forms.Form

    Private Sub txtVAT_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub InputDetailsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InputDetailsToolStripMenuItem.Click

        ' Counts selected rows so the handler can warn and stop when nothing is selected; the
        ' values are then read from the current row.
        Dim RowCount As Integer = dgdTaxInvoice.Rows.GetRowCount(DataGridViewElementStates.Selected)

        If RowCount = 0 Then

            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", MessageBoxIcon.Warning)

            Exit Sub

        End If

        If dgdTaxInvoice.SelectedRows.Count > 0 Then
            Dim RowSelected As Integer = dgdTaxInvoice.CurrentRow.Index

            ' The three globals are assigned before SearchCombo is called, so they hold this row's
            ' invoice ID, bill number and form name when it runs.
            gSearchID = dgdTaxInvoice.Item("TaxInvoiceID", RowSelected).Value.ToString
            BillnumberIN = dgdTaxInvoice.Item("billnumber", RowSelected).Value.ToString
            gSForm = Me.Name
            Call SearchCombo()
        End If

    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click

    End Sub
    Private Sub txtTax_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTax.Leave
        Dim tmp, taxcode As String
        Dim dts As New DataSet
        ' Only active customers (continued=1) match, and quotes in the typed code are doubled so
        ' they stay inside the literal.
        Dim strSql As String = "select * from Customer where taxcode='" & txtTax.Text.Trim.Replace("'", "''") & "' and continued=1 "
        dts = ReadDataSet(strSql)
        If dts.Tables(0).Rows.Count > 0 Then
            tmp = dts.Tables(0).Rows(0)("Address").ToString
            taxcode = dts.Tables(0).Rows(0)("TaxCode").ToString
            cboCustomer.Text = dts.Tables(0).Rows(0)("company").ToString
        End If
        ' When no customer matches, tmp and taxcode are still Nothing, so leaving the box clears
        ' both the address and the tax code; the customer name is left unchanged.
        txtAddress.Text = tmp
        txtTax.Text = taxcode
    End Sub

    Private Sub txtTax_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTax.TextChanged

    End Sub

    Private Sub RefreshToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefreshToolStripMenuItem.Click

        ' Reloads the bill number, customer, shipper and currency lists from the database.
        QueryBillnumber()
        QueryCustomer()
        QueryShipper(mFilter, 1, 0)
        QueryCurrency()
    End Sub

    Private Sub StaticiToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StaticiToolStripMenuItem.Click

    End Sub
    '' Making the way for multi-billnumber choosing
    Private Sub cmdChon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtChungtu.Text &= cbobillnumber.Text & "; "
        txtChungtu.Text = txtChungtu.Text.Remove(txtChungtu.Text.ToString.Length - 1, 1)
    End Sub

    Private Sub cboCurrency_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCurrency.SelectedIndexChanged
        On Error GoTo 100
        Dim strCur As String = cboCurrency.Text
        ' An empty amount leaves the words unchanged; text that CDbl cannot parse raises an error
        ' that the handler below shows in a message box.
        If txtsotien.Text <> "" Then
            txttienchu.Text = Convert.VNumberToWord((CDbl(txtsotien.Text.ToString)), strCur)
        End If
        Exit Sub
100:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub cmdChon_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChon.Click
        On Error GoTo 100
        Dim dts As New DataSet
        Dim idx As String
        Dim idt As String
        ' Shipment state from the previous pick is reset first, so an empty or unmatched bill
        ' leaves loaiCus at 0 and the ID variables empty.
        loaiCus = 0
        billIBID = ""
        billID = ""
        BillobID = ""
        txtmblcarrier.Text = ""
        oRef.Text = ""
        txtvesselVoy.Text = ""
        Dim i As Integer = 0
        cboKhachhang.Items.Clear()
        If cbobillnumber.Text.Trim = "" Then
            Exit Sub
        End If
        ' Tries the inbound freight tables first, using the ID that FindValueID gives for the bill
        ' number shown in the combo; only Credit lines count.
        strQuery = "select inboundfreightid,customerid,inboundid,ref,mbl,vessel,voyage from inboundfreight left join inbound on inboundfreight.inboundid=inbound.blib_id where inboundid='" & SqlLiteral(FindValueID(cbobillnumber, cbobillnumber.Text.Trim)) & "' and debitcredit='Credit' "
        dts = ReadDataSet(strQuery)
        If dts.Tables(0).Rows.Count > 0 Then
            cboKhachhang.Items.Clear()
            ' Each freight row adds its customer to the customer combo, which was cleared
            ' beforehand, so a bill with credit lines for several customers offers all of them.
            For i = 0 To dts.Tables(0).Rows.Count - 1
                idx = "Customer_ID"
                idt = "company"
                strQuery = "Select customer_id,company from customer  where customer_id='" & SqlLiteral(dts.Tables(0).Rows(i)("customerid").ToString) & "' "
                loadDataToObjectNoClear(cboKhachhang, strQuery, idx, idt)

            Next
            loaiCus = 1
            ' Reference, MBL and vessel come from the first row only; vessel "X" with voyage "12"
            ' shows as "X/12".
            billIBID = dts.Tables(0).Rows(0)("inboundid").ToString
            txtmblcarrier.Text = dts.Tables(0).Rows(0)("mbl").ToString
            oRef.Text = dts.Tables(0).Rows(0)("ref").ToString
            txtvesselVoy.Text = dts.Tables(0).Rows(0)("vessel").ToString & "/" & dts.Tables(0).Rows(0)("voyage").ToString
        Else
            cboKhachhang.Items.Clear()
            strQuery = "select outboundfreightid,customerid,outboundid ,ref,mblcarrier,vessel,voyage from outboundfreight left join outbound on outboundfreight.outboundid=outbound.blob_id where outboundid='" & SqlLiteral(FindValueID(cbobillnumber, cbobillnumber.Text.Trim)) & "' and debitcredit='Credit'"
            dts = ReadDataSet(strQuery)
            If dts.Tables(0).Rows.Count > 0 Then
                cboKhachhang.Items.Clear()
                For i = 0 To dts.Tables(0).Rows.Count - 1
                    idx = "Customer_ID"
                    idt = "company"
                    strQuery = "Select customer_id,company from customer  where customer_id='" & SqlLiteral(dts.Tables(0).Rows(i)("customerid").ToString) & "' "
                    loadDataToObjectNoClear(cboKhachhang, strQuery, idx, idt)
                Next
                loaiCus = 3
                BillobID = dts.Tables(0).Rows(0)("outboundid").ToString
                txtmblcarrier.Text = dts.Tables(0).Rows(0)("mblcarrier").ToString
                oRef.Text = dts.Tables(0).Rows(0)("ref").ToString
                txtvesselVoy.Text = dts.Tables(0).Rows(0)("vessel").ToString & "/" & dts.Tables(0).Rows(0)("voyage").ToString
            Else
                ' Logistics freight is the last fallback; a match sets loaiCus to 4 and
                ' logisticsID.
                cboKhachhang.Items.Clear()
                strQuery = "select logisticsfreightid,customerid,logisticsid,ref,mblcarrier,vessel,voyage from logisticsfreight left join logistics on logisticsfreight.logisticsid=logistics.blob_id where logisticsid='" & SqlLiteral(FindValueID(cbobillnumber, cbobillnumber.Text.Trim)) & "' and debitcredit='Credit' "
                dts = ReadDataSet(strQuery)
                If dts.Tables(0).Rows.Count > 0 Then
                    cboKhachhang.Items.Clear()
                    For i = 0 To dts.Tables(0).Rows.Count - 1
                        idx = "Customer_ID"
                        idt = "company"
                        strQuery = "Select customer_id,company from customer  where customer_id='" & SqlLiteral(dts.Tables(0).Rows(i)("customerid").ToString) & "' "
                        loadDataToObjectNoClear(cboKhachhang, strQuery, idx, idt)
                    Next

                    loaiCus = 4
                    logisticsID = dts.Tables(0).Rows(0)("logisticsid").ToString
                    txtmblcarrier.Text = dts.Tables(0).Rows(0)("mblcarrier").ToString
                    oRef.Text = dts.Tables(0).Rows(0)("ref").ToString
                    txtvesselVoy.Text = dts.Tables(0).Rows(0)("vessel").ToString & "/" & dts.Tables(0).Rows(0)("voyage").ToString
                End If
            End If
        End If
        Exit Sub
100:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Makes a value usable inside a single-quoted SQL literal: Nothing becomes an empty string,
    ''' and O'Neil becomes O''Neil.
    ''' </summary>
    Private Shared Function SqlLiteral(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function


End Class

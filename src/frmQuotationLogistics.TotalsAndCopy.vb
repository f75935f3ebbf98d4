Imports ADODB
Partial Public Class frmQuotationLogistics
    ''' <summary>
    ''' Reloads the quotation's debit and credit lines (logisticsfreight) into the *1 grids and
    ''' shows the totals of the debit and credit grids: before tax (USD), in VND, and the profit.
    ''' </summary>
    Public Sub tong()
        Try
            Dim strSQL As String = "Select logisticsid,logisticsfreightid,customerid,itemid,company,charge_code as item,currency,containertype,unitprice, pricetruocthue,pricenotaxvnd, taxprice, pricethue, price, note, quantity, paycheck, os, ngay, ngayhoadon, tigia,vitri " & _
                " From logisticsfreight left join customer on logisticsfreight.customerid=customer.customer_id  left join charge on logisticsfreight.itemid=charge.charge_id " & _
                "Where quotationid = @p0 and debitcredit = @p1"
            dgddebitGrid1.DataSource = ReadParams(strSQL, mQuotationId, "Debit")
            dgdCreditGrid1.DataSource = ReadParams(strSQL & " order by charge_code", mQuotationId, "Credit")
            Dim dbldebittruocthue, dblcredittruocthue, dbldebitvnd, dblcreditvnd As Double
            For i As Integer = 0 To dgddebitGrid.RowCount - 1
                Try
                    dbldebittruocthue = dbldebittruocthue + CDbl(dgddebitGrid.Item("pricetruocthue_debit", i).Value)
                Catch ex As Exception ' a cell that is no number counts as zero
                End Try
                Try
                    dbldebitvnd = dbldebitvnd + CDbl(dgddebitGrid.Item("pricenotaxvnd_debit", i).Value)
                Catch ex As Exception
                End Try
            Next
            For i As Integer = 0 To dgdCreditGrid.RowCount - 1
                Try
                    dblcredittruocthue = dblcredittruocthue + CDbl(dgdCreditGrid.Item("pricetruocthue_credit", i).Value)
                Catch ex As Exception
                End Try
                Try
                    dblcreditvnd = dblcreditvnd + CDbl(dgdCreditGrid.Item("pricenotaxvnd_credit", i).Value)
                Catch ex As Exception
                End Try
            Next
            txttongthuUSD.Text = FormatNumber(dbldebittruocthue, 2)
            txttongchiUSD.Text = FormatNumber(dblcredittruocthue, 2)
            txttongthuVND.Text = FormatNumber(dbldebitvnd, 2)
            txttongchiVND.Text = FormatNumber(dblcreditvnd, 2)
            txtprofitusd.Text = FormatNumber(dbldebittruocthue - dblcredittruocthue, 2)
            txtprofitvnd.Text = FormatNumber(dbldebitvnd - dblcreditvnd, 0)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Adds a Credit line of this quotation (logisticsfreight) holding the debit entry fields as
    ''' they stand, then reloads both grids and the totals.
    ''' </summary>
    Public Sub copy()
        Dim rsSave As New ADODB.Recordset
        Try
            If mQuotationId = "" Or mQuotationId = "{00000000-0000-0000-0000-000000000000}" Then
                DisplayMessage(True, "Sorry, Close and open again.!", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            rsSave.Open("Select top 1 * From logisticsfreight ", strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
            rsSave.AddNew()
            rsSave.Fields("logisticsfreightID").Value = uniqueidentifier.NewId()
            rsSave.Fields("logisticsID").Value = "{00000000-0000-0000-0000-000000000000}"
            rsSave.Fields("quotationID").Value = ProcessConnect.getID(mQuotationId)
            rsSave.Fields("customerid").Value = "{" & FindValueID(cbocusdebit, cbocusdebit.Text) & "}"
            rsSave.Fields("itemid").Value = "{" & FindValueID(cboitemdebit, cboitemdebit.Text) & "}"
            rsSave.Fields("currency").Value = txtcurrdebit.Text
            rsSave.Fields("containertype").Value = txtunitdebit.Text
            rsSave.Fields("unitprice").Value = txtunitpricedebit.Text
            rsSave.Fields("quantity").Value = txtquantitydebit.Text
            rsSave.Fields("pricetruocthue").Value = txtpricenotaxdebit.Text
            rsSave.Fields("pricenotaxvnd").Value = txtpricenotaxvnddebit.Text
            rsSave.Fields("taxprice").Value = txttaxdebit.Text
            rsSave.Fields("pricethue").Value = txtpricetaxdebit.Text
            rsSave.Fields("price").Value = txtpricedebit.Text
            rsSave.Fields("note").Value = txtremarksdebit.Text
            rsSave.Fields("os").Value = chkosdebit.Checked
            rsSave.Fields("paycheck").Value = chkpaydebit.Checked
            rsSave.Fields("ngay").Value = txtinvoicedebit.Text
            rsSave.Fields("ngayhoadon").Value = txtinvoicenodebit.Text
            rsSave.Fields("tigia").Value = txtexdebit.Text
            rsSave.Fields("vitri").Value = cbovitri.Text
            rsSave.Fields("debitcredit").Value = "Credit"
            rsSave.Update()
            rsSave.Close()
            queryrate()
            queryrateCredit()
            tong()
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
            Module_CSCL.CloseRecordset(rsSave)
        End Try
    End Sub

    ''' <summary>Cancel of the debit line entry: locks the entry fields and returns to Normal.</summary>
    Private Sub cmdcancel_debit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdcancel_debit.Click
        cbocusdebit.Enabled = False
        cboitemdebit.Enabled = False
        txtcurrdebit.Enabled = False
        txtunitdebit.Enabled = False
        txtquantitydebit.Enabled = False
        txtunitpricedebit.Enabled = False
        txtpricenotaxdebit.Enabled = False
        txtexdebit.Enabled = False
        txttaxdebit.Enabled = False
        txtpricetaxdebit.Enabled = False
        txtpricedebit.Enabled = False
        txtremarksdebit.Enabled = False
        chkosdebit.Enabled = False
        chkpaydebit.Enabled = False
        txtinvoicedebit.Enabled = False
        txtinvoicenodebit.Enabled = False
        cbovitri.Enabled = False
        mStatusRate = "Normal"
        cmdok_debit.Enabled = False
    End Sub
End Class

Option Strict Off
Option Explicit On
''' <summary>
''' Customer Tax (Payment > Accounting): one CustomerTax row per customer, holding what its tax
''' invoices carry (serial and invoice no., date, currency and rate, method of payment, who signs).
''' The update frame stays open: pick a customer, fill the boxes, OK saves that customer's row.
''' </summary>
Partial Public Class frmCustomerTax

    Private Sub frmCustomerTax_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            mStatus = "Normal"
            SetDefaultGrid(dgdShipper, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
            loadDataToObject(cboCustomer, "Select Customer_ID,company From Customer where Continued=1 Order By Company asc", "Customer_ID", "company")
            QueryCustomerTax("")
            LoadComboFind(cboFind, dgdShipper)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    ''' <summary>Lists the continued rows, newest first; argCriteria (starting with AND) takes its values as @p0, @p1 ...</summary>
    Private Sub QueryCustomerTax(ByVal argCriteria As String, ByVal ParamArray args() As Object)
        Try
            oTable = ReadParams(strCustomerTaxSelect & "FROM CustomerTax WHERE continued = 1 " & argCriteria & strCustomerTaxOrder2, args)
            dgdShipper.DataSource = oTable
            InsertAutoNumberToGrid(dgdShipper)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    Private Sub cboCustomer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomer.SelectedIndexChanged
        Dim tb As DataTable = ReadParams("select Address, TaxCode from Customer where Customer_id = @p0", FindValueID(cboCustomer, cboCustomer.Text))
        If tb.Rows.Count > 0 Then
            txtAddress.Text = tb.Rows(0)("Address").ToString
            txtTax.Text = tb.Rows(0)("TaxCode").ToString
        End If
    End Sub

    ''' <summary>Saves the boxes as the chosen customer's row: added the first time, changed after.</summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            Dim id As String = FindValueID(cboCustomer, cboCustomer.Text)
            If id = "" Then
                DisplayMessage(True, IIf(gLang = "E", "Please choose a customer.", "Xin chọn khách hàng."), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Dim isNew As Boolean = ReadParams("SELECT customer_id FROM CustomerTax WHERE customer_id = @p0", id).Rows.Count = 0
            If Not UserRightForm.UserRight("smnuother", IIf(isNew, "Add", "Edit")) Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If isNew Then ExecParams("INSERT INTO CustomerTax (customer_id) VALUES (@p0)", id)
            ExecParams("UPDATE CustomerTax SET Company = @p1, Address = @p2, TaxCode = @p3, serialNo = @p4, InvoiceNo = @p5, [Date] = @p6, Exchangerate = @p7, currency = @p8, " _
                & "MethodPayment = @p9, director = @p10, customer = @p11, continued = 1, userid = @p12, updatetime = @p13 WHERE customer_id = @p0", _
                id, cboCustomer.Text, Trim(txtAddress.Text), Trim(txtTax.Text), Trim(txtSerialNO.Text), Trim(txtInvoiceNo.Text), DateTimePicker1.Value.Date, _
                Val(txtExchangeRate.Text), Trim(txtCurrency.Text), cbomethodpayment.Text, Trim(txtPersonInCharge.Text), Trim(txtCusSigned.Text), strUserId, Now)
            mStatus = "Normal"
            blnUpdated = True
            QueryCustomerTax("")
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ClearBoxes()
        mStatus = "Normal"
    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        ClearBoxes()
        mStatus = "Add"
    End Sub

    Private Sub ClearBoxes()
        cboCustomer.Text = ""
        For Each t As TextBox In New TextBox() {txtAddress, txtTax, txtSerialNO, txtInvoiceNo, txtExchangeRate, txtCurrency, txtPersonInCharge, txtCusSigned}
            t.Text = ""
        Next
    End Sub

    ''' <summary>Change detail: the current row goes into the boxes; OK saves it back.</summary>
    Private Sub ChangeDetailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeDetailToolStripMenuItem.Click
        Try
            If dgdShipper.CurrentRow Is Nothing Then Exit Sub
            Dim index As Integer = dgdShipper.CurrentRow.Index
            cboCustomer.Text = FindIDValue(cboCustomer, dgdShipper("customer_id", index).Value.ToString)
            txtAddress.Text = dgdShipper("Address", index).Value.ToString
            txtTax.Text = dgdShipper("TaxCode", index).Value.ToString
            txtSerialNO.Text = dgdShipper("serialNo", index).Value.ToString
            txtInvoiceNo.Text = dgdShipper("InvoiceNo", index).Value.ToString
            If Not IsDBNull(dgdShipper("Date", index).Value) Then DateTimePicker1.Value = dgdShipper("Date", index).Value
            txtExchangeRate.Text = dgdShipper("Exchangerate", index).Value.ToString
            txtCurrency.Text = dgdShipper("currency", index).Value.ToString
            cbomethodpayment.Text = dgdShipper("MethodPayment", index).Value.ToString
            txtPersonInCharge.Text = dgdShipper("director", index).Value.ToString
            txtCusSigned.Text = dgdShipper("customer", index).Value.ToString
            mStatus = "Edit"
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    ''' <summary>Withdraws each selected row (continued = 0) that the user confirms.</summary>
    Private Sub DelateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelateToolStripMenuItem.Click
        Try
            If Not UserRightForm.UserRight("smnuother", "Delete") Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            For Each r As DataGridViewRow In dgdShipper.SelectedRows
                If ConfirmMessage(True, "Delete the Customer Tax: " & r.Cells("Company").Value.ToString) = MsgBoxResult.Ok Then
                    ExecParams("UPDATE CustomerTax SET continued = 0, userid = @p1, updatetime = @p2 WHERE customer_id = @p0", r.Cells("customer_id").Value.ToString, strUserId, Now)
                End If
            Next
            QueryCustomerTax("")
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    ''' <summary>Filter (in the update frame): only the chosen customer's row, or all rows when none is chosen.</summary>
    Private Sub cmdFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFilter.Click
        Dim id As String = FindValueID(cboCustomer, cboCustomer.Text)
        If id = "" Then
            QueryCustomerTax("")
        Else
            QueryCustomerTax("AND customer_id = @p0 ", id)
        End If
    End Sub

    Private Sub cmdFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFind.Click
        If txtShipper.Text.Trim <> "" And FindValueID(cboFind, cboFind.Text.Trim) <> "" Then
            FindCombo(txtShipper.Text.Trim, FindValueID(cboFind, cboFind.Text.Trim), dgdShipper)
        End If
    End Sub

    Private Sub FilterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterToolStripMenuItem.Click
        grpFilter.Visible = True
        grpFilter.BringToFront()
    End Sub

    Private Sub cmdOkFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOkFilter.Click
        QueryCustomerTax("AND Company LIKE @p0 ", "%" & txtTextFilter.Text.Trim & "%")
        grpFilter.Visible = False
    End Sub

    Private Sub cmdCancelFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelFilter.Click
        grpFilter.Visible = False
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub
End Class

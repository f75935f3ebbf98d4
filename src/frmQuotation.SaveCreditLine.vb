Imports ADODB
Partial Public Class frmQuotation

    ''' <summary>Get...: the next quotation number of the branch and kind chosen, e.g. HCM-ES-24-0007.</summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim prefix As String = cbobranch.Text & "-" & cbotat.Text & "-" & Now.ToString("yy") & "-"
            txtquotationNo.Text = prefix & (CInt(ScalarParams("select count(*) from quotation where quotationno like @p0", prefix & "%")) + 1).ToString("0000")
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    ''' <summary>Print: the quotation of the current row, handed to frmPrintQuotation through gQuotationID.</summary>
    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        Try
            If dgdPort.RowCount = 0 OrElse dgdPort.CurrentRow Is Nothing Then
                DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            gQuotationID = dgdPort.Item("quotationID", dgdPort.CurrentRow.Index).Value.ToString.Trim
            Dim frm As New frmPrintQuotation()
            frm.Show()
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    ''' <summary>Exit of the update panel: hides it and returns the form to Normal, as frmQuotationInbound does.</summary>
    Private Sub cmdCancel_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Try
            TabControl1.Visible = False
            ReFormat()
            SetMenu(True)
            mStatus = "Normal"
            mStatusRate = "Normal"
            reText(mStatus)
            dgdPort.Enabled = True
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    ''' <summary>Saves the credit line being added or edited (outboundfreight, Credit) of this quotation.</summary>
    Private Sub cmdok_credit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdok_credit.Click
        Dim rs As New ADODB.Recordset
        Try
            If mStatusRateCredit = "Add" Or mStatusRateCredit = "Edit" Then
                Try
                    copyHistory("outboundfreight", "outboundfreightid", mRateCreditId, "history")
                Catch ex As Exception
                End Try
                Dim cmdSelect As New ADODB.Command
                cmdSelect.ActiveConnection = strconn
                cmdSelect.CommandText = "Select * From outboundfreight Where outboundfreightid= ?"
                cmdSelect.Parameters.Append(cmdSelect.CreateParameter("outboundfreightid", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, "" & mRateCreditId))
                rs.Open(cmdSelect, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                With rs
                    If .EOF Then
                        .AddNew()
                        .Fields("outboundfreightID").Value = uniqueidentifier.NewId()
                        .Fields("outboundID").Value = "{00000000-0000-0000-0000-000000000000}"
                        .Fields("quotationID").Value = ProcessConnect.getID(mQuotationId)
                    End If
                    .Fields("customerid").Value = "{" & FindValueID(cbocuscredit, cbocuscredit.Text) & "}"
                    .Fields("itemid").Value = "{" & FindValueID(cboitemcredit, cboitemcredit.Text) & "}"
                    .Fields("currency").Value = txtcurrcredit.Text
                    .Fields("containertype").Value = txtunitcredit.Text
                    .Fields("unitprice").Value = txtunitpricecredit.Text
                    .Fields("quantity").Value = txtquantitycredit.Text
                    .Fields("pricetruocthue").Value = txtpricenotaxcredit.Text
                    .Fields("pricenotaxvnd").Value = txtpricenotaxvndcredit.Text
                    .Fields("taxprice").Value = txttaxcredit.Text
                    .Fields("pricethue").Value = txtpricetaxcredit.Text
                    .Fields("price").Value = txtpricecredit.Text
                    .Fields("note").Value = txtremarkscredit.Text
                    .Fields("os").Value = chkoscredit.Checked
                    .Fields("paycheck").Value = chkpaycredit.Checked
                    .Fields("ngay").Value = txtinvoicecredit.Text
                    .Fields("ngayhoadon").Value = txtinvoicenocredit.Text
                    .Fields("tigia").Value = txtexcredit.Text
                    .Fields("debitcredit").Value = "Credit"
                    .Update()
                End With
                rs.Close()
            End If
            cmdcancel_credit_Click(sender, e)
            queryrateCredit()
            tong()
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
            Module_CSCL.CloseRecordset(rs)
        End Try
    End Sub

    ''' <summary>Locks the credit entry fields and returns the credit line to Normal.</summary>
    Private Sub cmdcancel_credit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcancel_credit.Click
        For Each c As Control In New Control() {cbocuscredit, cboitemcredit, txtcurrcredit, txtunitcredit, txtquantitycredit, txtunitpricecredit, txtpricenotaxcredit, txtexcredit, txttaxcredit, txtpricetaxcredit, txtpricecredit, txtremarkscredit, chkoscredit, chkpaycredit, txtinvoicecredit, txtinvoicenocredit}
            c.Enabled = False
        Next
        mStatusRateCredit = "Normal"
        cmdok_credit.Enabled = False
    End Sub

    ''' <summary>A new quantity reworks the line's amounts from the unit price.</summary>
    Private Sub txtquantitycredit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtquantitycredit.TextChanged
        txtunitpricecredit_TextChanged(sender, e)
    End Sub

    Private Sub txtquantitydebit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtquantitydebit.TextChanged
        txtunitpricedebit_TextChanged(sender, e)
    End Sub

End Class

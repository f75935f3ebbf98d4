Imports ADODB
Partial Public Class frmQuotationInbound

    ''' <summary>Get...: the next quotation number of the branch and kind chosen, e.g. HCM-IS-24-0007.</summary>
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

    ''' <summary>OK of the copy box: copies the quotation header (chkbill) or its inboundfreight lines (chkFreight) from cbofrom to cboTo.</summary>
    Private Sub cmdOKCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOKCopy.Click
        Try
            If chkbill.Checked = True Then
                CopyHBL("quotation", "quotationid", FindValueID(cbofrom, cbofrom.Text), "quotationID", FindValueID(cboTo, cboTo.Text))
            ElseIf chkFreight.Checked = True Then
                CopyHBLFreight("inboundfreight", "quotationID", FindValueID(cbofrom, cbofrom.Text), "quotationid", FindValueID(cboTo, cboTo.Text))
            End If
            Query("", 1, 0)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>Saves the credit line being added or edited (inboundfreight, Credit) of this quotation.</summary>
    Private Sub cmdok_credit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdok_credit.Click
        Dim rs As New ADODB.Recordset
        Try
            If mStatusRateCredit = "Add" Or mStatusRateCredit = "Edit" Then
                Try
                    copyHistory("inboundfreight", "inboundfreightid", mRateCreditId, "history")
                Catch ex As Exception
                End Try
                Dim cmdSelect As New ADODB.Command
                cmdSelect.ActiveConnection = strconn
                cmdSelect.CommandText = "Select * From inboundfreight Where inboundfreightid= ?"
                cmdSelect.Parameters.Append(cmdSelect.CreateParameter("inboundfreightid", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, "" & mRateCreditId))
                rs.Open(cmdSelect, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                With rs
                    If .EOF Then
                        .AddNew()
                        .Fields("inboundfreightID").Value = uniqueidentifier.NewId()
                        .Fields("inboundID").Value = "{00000000-0000-0000-0000-000000000000}"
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
                    .Fields("vitri").Value = cbovitri.Text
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
        For Each c As Control In New Control() {cbocuscredit, cboitemcredit, txtcurrcredit, txtunitcredit, txtquantitycredit, txtunitpricecredit, txtpricenotaxcredit, txtexcredit, txttaxcredit, txtpricetaxcredit, txtpricecredit, txtremarkscredit, chkoscredit, chkpaycredit, txtinvoicecredit, txtinvoicenocredit, cbovitri}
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

    ''' <summary>Typed valid date as dd/MM/yyyy ("150324", "15/3/24", "15-3-2024" give 15/03/2024); other text stays as typed.</summary>
    Private Sub txtvaliddate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtvaliddate.Leave
        Dim d As Date
        If Date.TryParseExact(Trim(txtvaliddate.Text), New String() {"d/M/yyyy", "d/M/yy", "d-M-yyyy", "d-M-yy", "d.M.yyyy", "d.M.yy", "ddMMyyyy", "ddMMyy"}, System.Globalization.CultureInfo.InvariantCulture, System.Globalization.DateTimeStyles.None, d) Then
            txtvaliddate.Text = d.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        End If
    End Sub

    ''' <summary>Nothing to do while typing: the date is put in form on Leave.</summary>
    Private Sub txtvaliddate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtvaliddate.TextChanged
    End Sub

End Class

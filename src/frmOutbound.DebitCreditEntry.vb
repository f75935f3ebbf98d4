Partial Public Class frmOutbound

#Region "Debit / credit lines (visa_debitcredit)"
    Private Function DebitControls() As Control()
        Return New Control() {cbocusdebit, cboitemdebit, txtcurrdebit, txtunitdebit, txtquantitydebit, txtunitpricedebit, txtpricenotaxdebit, txtpricenotaxvnddebit, txtexdebit, txttaxdebit, txtpricetaxdebit, txtpricedebit, txtremarksdebit, chkosdebit, chkpaydebit, txtinvoicedebit, txtinvoicenodebit, txtpax, txtngaypsPhi, txtNhanvienphutrach, txtVOANo, txtKindofservice, txtvisafeeReceiptNo, chkshowusd, txtDiscountVND, cmdok_debit}
    End Function

    Private Function CreditControls() As Control()
        Return New Control() {cbocuscredit, cboitemcredit, txtcurrcredit, txtunitcredit, txtquantitycredit, txtunitpricecredit, txtpricenotaxcredit, txtpricenotaxvndcredit, txtexcredit, txttaxcredit, txtpricetaxcredit, txtpricecredit, txtremarkscredit, chkoscredit, chkpaycredit, txtinvoicecredit, txtinvoicenocredit, txtpaxCredit, txtngaypsPhiCredit, txtNhanvienphutrachCredit, txtVOANoCredit, txtKindofserviceCredit, txtvisafeeReceiptNoCredit, txtDiscountVNDCredit, cmdok_credit}
    End Function

    Private Sub EnableControls(ByVal ctls() As Control, ByVal value As Boolean)
        For Each c As Control In ctls
            c.Enabled = value
        Next
    End Sub

    Private Function NumOrNull(ByVal s As String) As Object
        If IsNumeric(s) Then Return CDbl(s)
        Return DBNull.Value
    End Function

    Private Function GuidOrNull(ByVal s As String) As Object
        Dim g As Guid
        If Guid.TryParse(Trim(s), g) Then Return g
        Return DBNull.Value
    End Function

    ''' <summary>
    ''' Writes one line of the current service (visa_debitcredit): a new row with a fresh id when
    ''' adding, the row id when editing. values follow cols after debitcreditid/serviceclientid/debitcredit.
    ''' </summary>
    Private Sub SaveVisaLine(ByVal kind As String, ByVal adding As Boolean, ByVal id As String, ByVal values() As Object)
        Dim cols() As String = {"clientid", "chargesid", "currency", "containertype", "quantity", "unitprice", "pricetruocthue", "pricenotaxvnd", "tigia", "taxprice", "pricethue", "price", "note", "os", "paycheck", "ngay", "ngayhoadon", "pax", "ngayphatsinhphi", "nhanvientheodoi", "voano", "kindofService", "visafeeReceiptNo", "discount", "showusd", "userupdate"}
        Dim args As New List(Of Object)
        args.Add(IIf(adding, Guid.NewGuid, GuidOrNull(id)))
        args.Add(GuidOrNull(mServiceClientID))
        args.Add(kind)
        args.AddRange(values)
        args.Add(strUserId)
        Dim sql As String
        If adding Then
            sql = "insert into visa_debitcredit (debitcreditid, serviceclientid, debitcredit, " & String.Join(", ", cols) & ", dateupdate) values (@p0, @p1, @p2"
            For i As Integer = 0 To cols.Length - 1
                sql &= ", @p" & (i + 3)
            Next
            sql &= ", GETDATE())"
        Else
            Try
                copyHistory("visa_debitcredit", "debitcreditid", id, "history")
            Catch ex As Exception ' a failed history copy does not stop the save
            End Try
            sql = "update visa_debitcredit set dateupdate = GETDATE()"
            For i As Integer = 0 To cols.Length - 1
                sql &= ", " & cols(i) & " = @p" & (i + 3)
            Next
            sql &= " where debitcreditid = @p0"
        End If
        ExecParams(sql, args.ToArray)
    End Sub

    Private Sub AddToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem1.Click
        If mStatusDebit = "Normal" And UserRightForm.UserRight("frmService", "Edit") Then
            mdebitid = "{00000000-0000-0000-0000-000000000000}"
            mStatusDebit = "Add"
            EnableControls(DebitControls, True)
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub EditToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem2.Click
        If dgddebitGrid.CurrentRow Is Nothing Then
            DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If mStatusDebit = "Normal" And UserRightForm.UserRight("frmService", "Edit") Then
            vitri = dgddebitGrid.CurrentRow.Index
            mdebitid = dgddebitGrid.Item("debitcreditID_debit", vitri).Value.ToString
            mStatusDebit = "Edit"
            RefreshDatadebitgrid(vitri)
            EnableControls(DebitControls, True)
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>Delete (debit grid): each selected line after its own check and confirmation.</summary>
    Private Sub CancelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelToolStripMenuItem.Click
        If dgddebitGrid.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        For Each row As DataGridViewRow In dgddebitGrid.SelectedRows
            Deleterowdebit(row.Index)
        Next
        Querydebit()
        profit()
    End Sub

    Private Sub cmdok_debit_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdok_debit.Click
        Try
            If mStatusDebit = "Add" Or mStatusDebit = "Edit" Then
                SaveVisaLine("Debit", mStatusDebit = "Add", mdebitid, New Object() {GuidOrNull(FindValueID(cbocusdebit, cbocusdebit.Text)), GuidOrNull(FindValueID(cboitemdebit, cboitemdebit.Text)), _
                    txtcurrdebit.Text, txtunitdebit.Text, NumOrNull(txtquantitydebit.Text), NumOrNull(txtunitpricedebit.Text), NumOrNull(txtpricenotaxdebit.Text), NumOrNull(txtpricenotaxvnddebit.Text), _
                    NumOrNull(txtexdebit.Text), NumOrNull(txttaxdebit.Text), NumOrNull(txtpricetaxdebit.Text), NumOrNull(txtpricedebit.Text), txtremarksdebit.Text, chkosdebit.Checked.ToString, chkpaydebit.Checked, _
                    txtinvoicedebit.Text, txtinvoicenodebit.Text, txtpax.Text, ddMMMyyyy(txtngaypsPhi.Value), txtNhanvienphutrach.Text, txtVOANo.Text, txtKindofservice.Text, NumOrNull(txtvisafeeReceiptNo.Text), _
                    txtDiscountVND.Text, IIf(chkshowusd.Checked, 1, 0)})
            End If
            cmdcancel_debit_Click_1(sender, e)
            Querydebit()
        Catch ex As Exception
            DisplayMessage(True, ex.Message, "", MsgBoxStyle.Exclamation)
        End Try
        profit()
    End Sub

    Private Sub cmdcancel_debit_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcancel_debit.Click
        EnableControls(DebitControls, False)
        mStatusDebit = "Normal"
    End Sub

    Private Sub AddToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem2.Click
        If mStatusCredit = "Normal" And UserRightForm.UserRight("frmService", "Edit") Then
            mCreditId = "{00000000-0000-0000-0000-000000000000}"
            mStatusCredit = "Add"
            EnableControls(CreditControls, True)
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub EditToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem3.Click
        If dgdCreditGrid.CurrentRow Is Nothing Then
            DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If mStatusCredit = "Normal" And UserRightForm.UserRight("frmService", "Edit") Then
            vitri = dgdCreditGrid.CurrentRow.Index
            mCreditId = dgdCreditGrid.Item("debitcreditid_credit", vitri).Value.ToString
            mStatusCredit = "Edit"
            RefreshDataCreditgrid(vitri)
            EnableControls(CreditControls, True)
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub DeleteToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem2.Click
        If dgdCreditGrid.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        For Each row As DataGridViewRow In dgdCreditGrid.SelectedRows
            DeleterowCredit(row.Index)
        Next
        QueryCredit()
        profit()
    End Sub

    Private Sub cmdok_credit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdok_credit.Click
        Try
            If mStatusCredit = "Add" Or mStatusCredit = "Edit" Then
                SaveVisaLine("Credit", mStatusCredit = "Add", mCreditId, New Object() {GuidOrNull(FindValueID(cbocuscredit, cbocuscredit.Text)), GuidOrNull(FindValueID(cboitemcredit, cboitemcredit.Text)), _
                    txtcurrcredit.Text, txtunitcredit.Text, NumOrNull(txtquantitycredit.Text), NumOrNull(txtunitpricecredit.Text), NumOrNull(txtpricenotaxcredit.Text), NumOrNull(txtpricenotaxvndcredit.Text), _
                    NumOrNull(txtexcredit.Text), NumOrNull(txttaxcredit.Text), NumOrNull(txtpricetaxcredit.Text), NumOrNull(txtpricecredit.Text), txtremarkscredit.Text, chkoscredit.Checked.ToString, chkpaycredit.Checked, _
                    txtinvoicecredit.Text, txtinvoicenocredit.Text, txtpaxCredit.Text, ddMMMyyyy(txtngaypsPhiCredit.Value), txtNhanvienphutrachCredit.Text, txtVOANoCredit.Text, txtKindofserviceCredit.Text, NumOrNull(txtvisafeeReceiptNoCredit.Text), _
                    txtDiscountVNDCredit.Text, DBNull.Value})
            End If
            cmdcancel_credit_Click(sender, e)
            QueryCredit()
        Catch ex As Exception
            DisplayMessage(True, ex.Message, "", MsgBoxStyle.Exclamation)
        End Try
        profit()
    End Sub

    Private Sub cmdcancel_credit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcancel_credit.Click
        EnableControls(CreditControls, False)
        mStatusCredit = "Normal"
    End Sub

    ''' <summary>A click on the approve box of a debit line toggles its approval.</summary>
    Private Sub dgddebitGrid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgddebitGrid.CellContentClick
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub
        If UCase(dgddebitGrid.Columns(e.ColumnIndex).Name) = "APPROVEDEBIT" And dgddebitGrid.CurrentCellAddress.Y = e.RowIndex Then
            ApproveDebitGrid()
            Querydebit()
        End If
    End Sub

    ''' <summary>The same toggle for a credit line.</summary>
    Private Sub dgdCreditGrid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdCreditGrid.CellContentClick
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub
        If UCase(dgdCreditGrid.Columns(e.ColumnIndex).Name) <> "APPROVECREDIT" Or dgdCreditGrid.CurrentCellAddress.Y <> e.RowIndex Then Exit Sub
        If Not UserRightForm.UserRight("frmService", "Approve") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Try
            ExecParams("update visa_debitcredit set approve = case when approve = 1 then 0 else 1 end where debitcreditid = @p0", GuidOrNull(dgdCreditGrid.Item("debitcreditid_credit", e.RowIndex).Value.ToString))
            QueryCredit()
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    ''' <summary>The sum of the selected cells of a grid, into its total box.</summary>
    Private Sub dgddebitGrid_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgddebitGrid.MouseUp, dgdCreditGrid.MouseUp
        Dim sum As Double = 0
        For Each oc As DataGridViewCell In CType(sender, DataGridView).SelectedCells
            If oc.Value IsNot Nothing AndAlso IsNumeric(oc.Value.ToString) Then sum += CDbl(oc.Value.ToString)
        Next
        If sender Is dgddebitGrid Then txtsumSelect.Text = FormatNumber(sum, -1) Else txtsumSelect1.Text = FormatNumber(sum, -1)
    End Sub

    ''' <summary>The customer's sales remarks, if any, when the debit customer is left.</summary>
    Private Sub cbocusdebit_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbocusdebit.Leave
        Try
            Dim tb As DataTable = ReadParams("select Remarks_sale from customer where company = @p0", cbocusdebit.Text)
            If tb.Rows.Count > 0 AndAlso tb.Rows(0)(0).ToString <> "" Then DisplayMessage(True, tb.Rows(0)(0).ToString, "", MsgBoxStyle.Exclamation)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cbocusdebit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbocusdebit.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' A charge chosen for a new debit line takes its price from the service's contract
    ''' (visa_details_contract_charges): USD with the contract's rate, else VND.
    ''' </summary>
    Private Sub cboitemdebit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboitemdebit.SelectedIndexChanged, cboitemdebit.TextChanged
        Try
            If mStatusDebit <> "Add" Then Exit Sub
            Dim tb As DataTable = ReadParams("select currencyUSD, currencyVND, exchange from visa_details_contract_charges where contractid = @p0 and chargesid = @p1", _
                GuidOrNull(FindValueID(cboContract, cboContract.Text)), GuidOrNull(FindValueID(cboitemdebit, cboitemdebit.Text)))
            If tb.Rows.Count = 0 Then Exit Sub
            Dim r As DataRow = tb.Rows(0)
            txtquantitydebit.Text = "1"
            If IsNumeric(r("currencyUSD").ToString) AndAlso CDbl(r("currencyUSD")) <> 0 Then
                txtcurrdebit.Text = "USD"
                If IsNumeric(r("exchange").ToString) Then txtexdebit.Text = r("exchange").ToString
                txtunitpricedebit.Text = r("currencyUSD").ToString
            Else
                txtcurrdebit.Text = "VND"
                txtunitpricedebit.Text = r("currencyVND").ToString
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>A currency typed on a line being entered brings that day's rate (VND gives 1).</summary>
    Private Sub txtcurrdebit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtcurrdebit.TextChanged
        Try
            If mStatusDebit = "Normal" Then Exit Sub
            Dim rate As Double = tigia(txtcurrdebit.Text, txtngaypsPhi.Value.ToString)
            If rate > 0 Then txtexdebit.Text = rate.ToString
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtcurrcredit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtcurrcredit.TextChanged
        Try
            If mStatusCredit = "Normal" Then Exit Sub
            Dim rate As Double = tigia(txtcurrcredit.Text, txtngaypsPhiCredit.Value.ToString)
            If rate > 0 Then txtexcredit.Text = rate.ToString
        Catch ex As Exception
        End Try
    End Sub

    ' Amounts of a line, as frmInbound/frmQuotation work them: unit price x quantity = before tax
    ' (foreign), x rate = before tax VND, tax % of it = tax, total = tax + before tax VND.
    Private Sub txtunitpricedebit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtunitpricedebit.TextChanged, txtquantitydebit.TextChanged
        Try
            txtpricenotaxdebit.Text = FormatNumber(CDbl(txtunitpricedebit.Text) * CDbl(txtquantitydebit.Text), 3)
            txtexdebit_TextChanged(sender, e)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtexdebit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtexdebit.TextChanged
        Try
            txtpricenotaxvnddebit.Text = FormatNumber(CDbl(txtpricenotaxdebit.Text) * CDbl(txtexdebit.Text), 3)
            txttaxdebit_TextChanged(sender, e)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txttaxdebit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttaxdebit.TextChanged
        Try
            txtpricetaxdebit.Text = FormatNumber(CDbl(txtpricenotaxdebit.Text) * CDbl(txtexdebit.Text) * CDbl(txttaxdebit.Text) / 100, 3)
            txtpricedebit.Text = FormatNumber(CDbl(txtpricetaxdebit.Text) + CDbl(txtpricenotaxvnddebit.Text), 3)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtunitpricecredit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtunitpricecredit.TextChanged, txtquantitycredit.TextChanged
        Try
            txtpricenotaxcredit.Text = FormatNumber(CDbl(txtunitpricecredit.Text) * CDbl(txtquantitycredit.Text), 3)
            txtexcredit_TextChanged(sender, e)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtexcredit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtexcredit.TextChanged
        Try
            txtpricenotaxvndcredit.Text = FormatNumber(CDbl(txtpricenotaxcredit.Text) * CDbl(txtexcredit.Text), 3)
            txttaxcredit_TextChanged(sender, e)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txttaxcredit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttaxcredit.TextChanged
        Try
            txtpricetaxcredit.Text = FormatNumber(CDbl(txtpricenotaxcredit.Text) * CDbl(txtexcredit.Text) * CDbl(txttaxcredit.Text) / 100, 3)
            txtpricecredit.Text = FormatNumber(CDbl(txtpricetaxcredit.Text) + CDbl(txtpricenotaxvndcredit.Text), 3)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>The worked-out amounts need nothing more when they change (as txtpricenotaxcredit/txtpricetaxcredit).</summary>
    Private Sub txtpricenotaxdebit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpricenotaxdebit.TextChanged, txtpricenotaxvnddebit.TextChanged, txtpricetaxdebit.TextChanged, txtpricenotaxvndcredit.TextChanged, txtpricecredit.TextChanged
    End Sub

    ''' <summary>
    ''' "&lt;": the unit price worked back from the total (total / (1 + tax%) = before tax VND,
    ''' / rate = before tax, / quantity = unit price); the forward chain then reworks the rest.
    ''' </summary>
    Private Sub cmdnguocdebit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdnguocdebit.Click
        Try
            Dim notaxvnd As Double = CDbl(txtpricedebit.Text) / (CDbl(txttaxdebit.Text) / 100 + 1)
            txtunitpricedebit.Text = FormatNumber(notaxvnd / CDbl(txtexdebit.Text) / CDbl(txtquantitydebit.Text), 4)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmdnguoccredit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdnguoccredit.Click
        Try
            Dim notaxvnd As Double = CDbl(txtpricecredit.Text) / (CDbl(txttaxcredit.Text) / 100 + 1)
            txtunitpricecredit.Text = FormatNumber(notaxvnd / CDbl(txtexcredit.Text) / CDbl(txtquantitycredit.Text), 4)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>Unit prices and totals are shown to 2 decimals once left.</summary>
    Private Sub txtunitpricedebit_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtunitpricedebit.Leave, txtunitpricecredit.Leave, txtpricecredit.Leave
        If IsNumeric(sender.Text) Then sender.Text = FormatNumber(sender.Text, 2)
    End Sub

    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        Try
            Shell("C:\WINDOWS\system32\calc.exe", AppWinStyle.NormalFocus)
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Follow-up (theodoilohang)"
    Private Sub TheodoiEnable(ByVal value As Boolean)
        EnableControls(New Control() {cboitems, txtRemarks_theodoi, txtTimer, txtValidUser, txtngaychungtu, txtbangoc, chkinTheodoi, cmdoktheodoi}, value)
    End Sub

    Private Sub AddToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem3.Click
        If mStatusTheodoi = "Normal" And UserRightForm.UserRight("frmService", "Edit") Then
            mTheodoiid = "{00000000-0000-0000-0000-000000000000}"
            mStatusTheodoi = "Add"
            TheodoiEnable(True)
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub EditToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem4.Click
        If dgdtheodoi.CurrentRow Is Nothing Then
            DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If mStatusTheodoi = "Normal" And UserRightForm.UserRight("frmService", "Edit") Then
            vitri = dgdtheodoi.CurrentRow.Index
            mTheodoiid = dgdtheodoi.Item("theodoilohangID", vitri).Value.ToString
            mStatusTheodoi = "Edit"
            RefreshDatatheodoigrid(vitri)
            TheodoiEnable(True)
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub DeleteToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem3.Click
        Try
            If Not UserRightForm.UserRight("frmService", "Delete") Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            For Each row As DataGridViewRow In dgdtheodoi.SelectedRows
                If ConfirmMessage(True, "Delete the Theo dõi : " & row.Cells("items").Value.ToString) = MsgBoxResult.Ok Then
                    copyHistory("theodoilohang", "theodoilohangid", row.Cells("theodoilohangID").Value.ToString, "history")
                    ExecParams("delete from theodoilohang where theodoilohangid = @p0", GuidOrNull(row.Cells("theodoilohangID").Value.ToString))
                End If
            Next
            Querytheodoi()
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    ''' <summary>Saves the follow-up line of the current service (theodoilohang.outboundid holds the service id).</summary>
    Private Sub cmdoktheodoi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdoktheodoi.Click
        Try
            Dim vals() As Object = {cboitems.Text, txtRemarks_theodoi.Text, txtTimer.Text, txtValidUser.Text, txtngaychungtu.Text, txtbangoc.Text, chkinTheodoi.Checked.ToString, strUserId}
            If mStatusTheodoi = "Add" Then
                ExecParams("insert into theodoilohang (theodoilohangid, outboundid, items, remarks, timer, validUser, ngaychungtu, bangoc, intheodoi, userupdate, dateupdate) values (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, GETDATE())", _
                    Guid.NewGuid, GuidOrNull(mServiceClientID), vals(0), vals(1), vals(2), vals(3), vals(4), vals(5), vals(6), vals(7))
            ElseIf mStatusTheodoi = "Edit" Then
                Try
                    copyHistory("theodoilohang", "theodoilohangid", mTheodoiid, "history")
                Catch ex As Exception
                End Try
                ExecParams("update theodoilohang set items = @p1, remarks = @p2, timer = @p3, validUser = @p4, ngaychungtu = @p5, bangoc = @p6, intheodoi = @p7, userupdate = @p8, dateupdate = GETDATE() where theodoilohangid = @p0", _
                    GuidOrNull(mTheodoiid), vals(0), vals(1), vals(2), vals(3), vals(4), vals(5), vals(6), vals(7))
            End If
            cmdcanceltheodoi_Click(sender, e)
            Querytheodoi()
        Catch ex As Exception
            DisplayMessage(True, ex.Message, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub cmdcanceltheodoi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcanceltheodoi.Click
        TheodoiEnable(False)
        mStatusTheodoi = "Normal"
    End Sub

    ''' <summary>"&gt;": adds the user chosen in cboUser to the users of the follow-up line.</summary>
    Private Sub cmdselect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdselect.Click
        txtValidUser.Text &= cboUser.Text & ","
    End Sub

    ''' <summary>A typed follow-up date as dd-MMM-yyyy (the form the service dates are kept in); other text stays.</summary>
    Private Sub txtTimer_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTimer.Leave
        If IsDate(txtTimer.Text) Then txtTimer.Text = ddMMMyyyy(CDate(txtTimer.Text))
    End Sub

    ''' <summary>Marks the follow-up date box while its text is no date.</summary>
    Private Sub txtTimer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTimer.TextChanged
        txtTimer.BackColor = IIf(txtTimer.Text.Trim = "" OrElse IsDate(txtTimer.Text), SystemColors.Window, Color.MistyRose)
    End Sub
#End Region

#Region "Cash loan (notify: cl1 id, cl2 service id, cl3..cl9 the loan)"
    Private Sub CashLoanEnable(ByVal value As Boolean)
        EnableControls(New Control() {txtPurposes, txtDateOfLoan, cbocurrency, txtdateOfRepayment, txtCapital, txtlower, txtCashLoanDetails, cmdOKcashLoan}, value)
    End Sub

    Private Sub AddToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem5.Click
        If mStatusCashLoan = "Normal" And UserRightForm.UserRight("frmService", "Edit") Then
            mCashLoanID = Guid.NewGuid.ToString
            mStatusCashLoan = "Add"
            CashLoanEnable(True)
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub EditToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem7.Click
        If dgdcashloan.CurrentRow Is Nothing Then Exit Sub
        If mStatusCashLoan = "Normal" And UserRightForm.UserRight("frmService", "Edit") Then
            Dim r As DataGridViewRow = dgdcashloan.CurrentRow
            mCashLoanID = r.Cells("Column1").Value.ToString
            txtPurposes.Text = r.Cells("Column3").Value.ToString
            txtDateOfLoan.Text = r.Cells("Column4").Value.ToString
            cbocurrency.Text = r.Cells("Column5").Value.ToString
            txtdateOfRepayment.Text = r.Cells("Column6").Value.ToString
            txtCapital.Text = r.Cells("Column7").Value.ToString
            txtlower.Text = r.Cells("Column8").Value.ToString
            txtCashLoanDetails.Text = r.Cells("Column9").Value.ToString
            mStatusCashLoan = "Edit"
            CashLoanEnable(True)
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub DeleteToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem5.Click
        Try
            If Not UserRightForm.UserRight("frmService", "Delete") Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            For Each row As DataGridViewRow In dgdcashloan.SelectedRows
                If ConfirmMessage(True, "Delete the Cash Loan: " & row.Cells("Column3").Value.ToString) = MsgBoxResult.Ok Then
                    ExecParams("delete from notify where cl1 = @p0", row.Cells("Column1").Value.ToString)
                End If
            Next
            QueryCashloan()
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    Private Sub ExportExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportExcelToolStripMenuItem.Click
        Try
            If dgdcashloan.RowCount > 0 Then ExportXls.ExportExecel(dgdcashloan, Me)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    Private Sub cmdOKcashLoan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOKcashLoan.Click
        Try
            If mStatusCashLoan = "Add" Then
                ExecParams("insert into notify (notify_id,cl1,cl2,cl3,cl4,cl5,cl6,cl7,cl8,cl9) values (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9)", Guid.NewGuid, mCashLoanID, mServiceClientID, _
                    txtPurposes.Text, txtDateOfLoan.Text, cbocurrency.Text, txtdateOfRepayment.Text, txtCapital.Text, txtlower.Text, txtCashLoanDetails.Text)
            ElseIf mStatusCashLoan = "Edit" Then
                ExecParams("update notify set cl3=@p1,cl4=@p2,cl5=@p3,cl6=@p4,cl7=@p5,cl8=@p6,cl9=@p7 where cl1=@p0", mCashLoanID, _
                    txtPurposes.Text, txtDateOfLoan.Text, cbocurrency.Text, txtdateOfRepayment.Text, txtCapital.Text, txtlower.Text, txtCashLoanDetails.Text)
            End If
            cmdcancelCashloan_Click(sender, e)
            QueryCashloan()
        Catch ex As Exception
            DisplayMessage(True, ex.Message, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub cmdcancelCashloan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcancelCashloan.Click
        mStatusCashLoan = "Normal"
        CashLoanEnable(False)
    End Sub

    ''' <summary>The capital in words (txtlower), in the loan's currency.</summary>
    Private Sub txtCapital_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCapital.TextChanged
        If IsNumeric(txtCapital.Text) Then txtlower.Text = VNumberToWord(txtCapital.Text, cbocurrency.Text) Else txtlower.Text = ""
    End Sub

    Private Sub txtCapital_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCapital.Leave
        If IsNumeric(txtCapital.Text) Then txtCapital.Text = FormatNumber(txtCapital.Text, IIf(UCase(cbocurrency.Text) = "VND" Or cbocurrency.Text = "", 0, 2))
    End Sub
#End Region

#Region "Service list and the rest"
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        Me.Close()
    End Sub

    ''' <summary>A right click selects the row under the pointer unless it is already selected, so the menu acts on it.</summary>
    Private Sub dgdHBL_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgdHBL.MouseDown
        If e.Button <> MouseButtons.Right Then Exit Sub
        Dim hit As DataGridView.HitTestInfo = dgdHBL.HitTest(e.X, e.Y)
        If hit.Type = DataGridViewHitTestType.Cell AndAlso Not dgdHBL.Rows(hit.RowIndex).Selected Then
            dgdHBL.ClearSelection()
            dgdHBL.Rows(hit.RowIndex).Selected = True
        End If
    End Sub

    ''' <summary>The history of the service in the current row (frmViewHistory reads gViewHistory).</summary>
    Private Sub HistoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HistoryToolStripMenuItem.Click
        If dgdHBL.CurrentRow Is Nothing Then
            DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        vitri = dgdHBL.CurrentRow.Index
        gViewHistory = dgdHBL.Item("ServiceClientID", vitri).Value.ToString
        frmViewHistory.Show()
    End Sub

    ''' <summary>Writes the selected service as an EDIFACT message of the given directory (95B, 98B) to a file the user names.</summary>
    Private Sub ExportEDI(ByVal version As String)
        If dgdHBL.CurrentRow Is Nothing Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim r As DataGridViewRow = dgdHBL.CurrentRow
        Dim seg As New List(Of String)
        seg.Add("UNH+1+IFTMIN:D:" & version & ":UN")
        seg.Add("BGM+610+" & r.Cells("ref").Value.ToString & "+9")
        seg.Add("DTM+137:" & r.Cells("ngaybooking").Value.ToString & ":ZZZ")
        seg.Add("DTM+2:" & r.Cells("ngaythuchien").Value.ToString & ":ZZZ")
        seg.Add("RFF+CT:" & r.Cells("sohopdong").Value.ToString)
        seg.Add("NAD+CZ+++" & r.Cells("company").Value.ToString)
        seg.Add("FTX+AAA+++" & r.Cells("servicename").Value.ToString & ":" & Replace(r.Cells("ghichu").Value.ToString, vbCrLf, " "))
        seg.Add("UNT+" & (seg.Count + 1) & "+1")
        Using dlg As New SaveFileDialog
            dlg.FileName = r.Cells("ref").Value.ToString & "_" & version & ".edi"
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            IO.File.WriteAllText(dlg.FileName, "UNB+UNOC:3+" & strUserId & "++" & Now.ToString("yyMMdd:HHmm") & "+1'" & vbCrLf & _
                String.Join("'" & vbCrLf, seg.ToArray) & "'" & vbCrLf & "UNZ+1+1'" & vbCrLf)
        End Using
    End Sub

    Private Sub BToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BToolStripMenuItem.Click
        Try
            ExportEDI("95B")
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    Private Sub BToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BToolStripMenuItem1.Click
        Try
            ExportEDI("98B")
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    ''' <summary>Upload: copies a file the user picks into the picture folder and names it in cboduongdan (cmdOKHinh saves it).</summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Try
            Using dlg As New OpenFileDialog
                dlg.Filter = "Images|*.jpg;*.jpeg;*.png;*.bmp;*.gif;*.tif;*.pdf|All files|*.*"
                If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
                Dim tb As DataTable = ReadParams("select optionvalue from [option] where frmName = 'frm' and OptionCode = 'PicturePath' and Continued = 1")
                Dim folder As String = IIf(tb.Rows.Count = 0, "", tb.Rows(0)(0).ToString.Split(";"c)(0))
                txtSFileName.Text = dlg.FileName
                If folder = "" Then
                    cboduongdan.Text = dlg.FileName
                Else
                    cboduongdan.Text = IO.Path.GetFileName(dlg.FileName)
                    IO.File.Copy(dlg.FileName, folder & cboduongdan.Text, True)
                End If
            End Using
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    ' Tab pages, the hidden "Printed" option of the debit report, and ContextMenuStrip7 (which no
    ' grid of this form carries, so its Add has nothing to add to) need no work.
    Private Sub TabPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Click, TabPage14.Click, chkprint.CheckedChanged, AddToolStripMenuItem4.Click
    End Sub

    Private Sub ContextMenuStrip7_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip7.Opening
    End Sub
#End Region

End Class

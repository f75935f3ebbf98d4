Partial Public Class frmQuotationInbound

    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        Try
            Shell("C:\WINDOWS\system32\calc.exe", AppWinStyle.NormalFocus)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            Dim valuefield As String = "customer_id"
            Dim sSql As String
            Dim datafield As String = "company"
            ' Only customers with continued=1 whose company contains the typed text are listed,
            ' ordered by company.
            sSql = "Select customer_id,company From customer where continued=1 and company like '%" + Replace(txtfindCus.Text, "'", "''") + "%' order by company "
            loadDataToObject(cbocusdebit, sSql, valuefield, datafield)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Try
            Dim valuefield As String = "customer_id"
            Dim sSql As String
            Dim datafield As String = "company"
            sSql = "Select customer_id,company From customer where continued=1 and company like '%" + Replace(txtfindCus1.Text, "'", "''") + "%' order by company "
            loadDataToObject(cbocuscredit, sSql, valuefield, datafield)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        Try
            Dim valuefield As String = "quotationid"
            Dim sSql As String
            Dim datafield As String = "quotationno"
            cbofrom.Items.Clear()
            cboTo.Items.Clear()
            ' Both combos are filled from this one query, so source and target are picked from the
            ' same list.
            sSql = "Select distinct quotationid,quotationno From quotation   "
            loadDataToObject(cbofrom, sSql, valuefield, datafield)
            loadDataToObject(cboTo, sSql, valuefield, datafield)
            GroupBox3.Visible = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ViewHistoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewHistoryToolStripMenuItem.Click
        Dim mRedOnly As Boolean
        Dim ds As DataSet
        Dim mRow As Integer
        Try
            ds = New DataSet
            If dgdPort.RowCount = 0 Then
                DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            mRow = dgdPort.CurrentRow.Index
            If mRow >= 0 Then
                ' gViewHistory must be set before Show, because it passes the selected quotation
                ' to frmViewHistory.
                gViewHistory = dgdPort.Item("quotationID", mRow).Value.ToString
                frmViewHistory.Show()

            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub cmdExitCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExitCopy.Click
        Try
            GroupBox3.Visible = False
        Catch ex As Exception
        End Try
    End Sub

    Private Sub dgddebitGrid1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgddebitGrid1.CellContentClick

    End Sub

    Private Sub txtcurrcredit_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcurrcredit.TextChanged
        Try
            If UCase(txtcurrcredit.Text) = "VND" Then
                DisplayMessage(True, "Xin lỗi, DALNOREL chỉ chấp nhận Nguyên tệ (VND thể hiện phía sau.)", "", MsgBoxStyle.Exclamation)
                txtcurrcredit.Text = "USD"
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtcurrdebit_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcurrdebit.TextChanged
        Try
            ' UCase catches any casing of VND. Replacing the text with USD raises TextChanged
            ' again, but USD does not match, so there is no loop.
            If UCase(txtcurrdebit.Text) = "VND" Then
                DisplayMessage(True, "Xin lỗi, DALNOREL chỉ chấp nhận Nguyên tệ (VND thể hiện phía sau.)", "", MsgBoxStyle.Exclamation)
                txtcurrdebit.Text = "USD"
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtexcredit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtexcredit.TextChanged
        Try
            ' Converted pre-tax price is the pre-tax price times the rate, e.g. 50 x 25,000 =
            ' 1,250,000.000.
            txtpricenotaxvndcredit.Text = FormatNumber(CDbl(txtpricenotaxcredit.Text) * CDbl(txtexcredit.Text), 3)
            txttaxcredit_TextChanged(sender, e)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txttaxcredit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttaxcredit.TextChanged
        Try
            ' Tax amount is the converted pre-tax price times the percent, e.g. 50 x 25,000 x 10 /
            ' 100 = 125,000.
            txtpricetaxcredit.Text = FormatNumber((CDbl(txtpricenotaxcredit.Text) * CDbl(txtexcredit.Text) * CDbl(txttaxcredit.Text) / 100), 3)
            ' The total is parsed back from the formatted text with its group separators, so it
            ' depends on CDbl reading the current culture's number format.
            txtpricecredit.Text = FormatNumber(CDbl(txtpricetaxcredit.Text) + CDbl(txtpricenotaxvndcredit.Text), 3)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtunitpricecredit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtunitpricecredit.TextChanged
        Try
            txtpricenotaxcredit.Text = FormatNumber(CDbl(txtunitpricecredit.Text) * CDbl(txtquantitycredit.Text), 3)
            ' This fills the converted pre-tax price first and then recomputes tax. The tax
            ' handler reads that converted price, so it must already be current.
            txtexcredit_TextChanged(sender, e)
            txttaxcredit_TextChanged(sender, e)
        Catch ex As Exception
        End Try
    End Sub

End Class

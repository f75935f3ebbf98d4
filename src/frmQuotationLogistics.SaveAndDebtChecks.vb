Imports System.Text
Partial Public Class frmQuotationLogistics

    Private Sub AddToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles AddToolStripMenuItem1.Click
        Try
            If mQuotationId = "{00000000-0000-0000-0000-000000000000}" Then
                DisplayMessage(True, "Sorry, Xin kiểm tra lại thông tin bảng báo giá.", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' Both the "Normal" status and the Add right are needed. Either failing shows the
            ' access message.
            If mStatusRateCredit = "Normal" And UserRightForm.UserRight("mnuquotation", "Add") = True Then
                ' The port grid stays disabled while a credit line is being entered.
                dgdPort.Enabled = False
                TabControl1.Visible = True
                ReFormat()
                SetMenu(False)
                mRateCreditId = "{00000000-0000-0000-0000-000000000000}"
                mStatusRateCredit = "Add"
                reTextrate(mStatusRateCredit)
                cmdok_credit.Enabled = True
                cbocuscredit.Enabled = True
                cboitemcredit.Enabled = True
                txtcurrcredit.Enabled = True
                txtunitcredit.Enabled = True
                txtquantitycredit.Enabled = True
                txtunitpricecredit.Enabled = True
                txtpricenotaxcredit.Enabled = True
                txtexcredit.Enabled = True
                txttaxcredit.Enabled = True
                txtpricetaxcredit.Enabled = True
                txtpricecredit.Enabled = True
                txtremarkscredit.Enabled = True
                chkoscredit.Enabled = True
                chkpaycredit.Enabled = True
                txtinvoicecredit.Enabled = True
                txtinvoicenocredit.Enabled = True
                cbovitri.Enabled = True
            Else
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Phải Đựơc Cầp Quyền"), "", MsgBoxStyle.Exclamation)
            End If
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

    Private Sub DeleteToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem1.Click
        ' Deletec rate Value 
        Try

            If dgdCreditGrid.Rows.Count = 0 Then
                Exit Sub
            End If
            ' Only fully selected rows count. A focused cell without a row selection gives 0 and
            ' shows the prompt.
            Dim rowCount As Integer = dgdCreditGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)
            If rowCount = 0 Then
                DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If rowCount > 0 Then
                Dim sFailureMessage As StringBuilder = New StringBuilder()
                ' Rows are deleted by the id read from the grid, and the grid is only reloaded
                ' after the loop, so SelectedRows indexes stay valid throughout.
                For i As Integer = 0 To rowCount - 1
                    Deleterowcredit(dgdCreditGrid.SelectedRows(i).Index)
                Next i
            End If
            queryrateCredit()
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

    Private Sub cbocusdebit_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbocusdebit.Leave
        Try
            Dim sSql, vmess1 As String
            Dim tienno As Double = 0
            ' This is the customer's outstanding amount from tienCongno with mode "A".
            tienno = tienCongno(FindValueID(cbocusdebit, cbocusdebit.Text), "A")
            sSql = "select * from customer where customer_id = '" & Replace(FindValueID(cbocusdebit, cbocusdebit.Text), "'", "''") & "'"
            ' This fills the form-level ds, replacing whatever it held before.
            ds = ReadDataSet(sSql)
            If ds.Tables(0).Rows.Count > 0 Then
                Try
                    ' The outstanding amount is compared with Remarks_Customer after that value is
                    ' converted to a number. A non-numeric value throws, and the limit check is
                    ' skipped without a message. Exit Sub means that when the limit is reached,
                    ' the overdue-shipment check below never runs.
                    If tienno >= ds.Tables(0).Rows(0)("Remarks_Customer").ToString Then
                        DisplayMessage(True, "Hạn công nợ đã vượt quá.! (" + tienno.ToString + ")", "", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                Catch ex As Exception
                End Try
            End If
            Dim dsHancongno As New System.Data.DataSet
            Dim hancongno As Integer
            sSql = " select * from customer where customer_id= '" & Replace(FindValueID(cbocusdebit, cbocusdebit.Text), "'", "''") & "'"
            dsHancongno = ReadDataSet(sSql)
            Try
                ' When the customer has no usable hancongno, it falls back to 0 days, so any
                ' unpaid shipment counts from its sailing date.
                hancongno = dsHancongno.Tables(0).Rows(0)("hancongno").ToString
            Catch ex As Exception
                hancongno = 0
            End Try
            Dim intI As Integer
            Dim ctucongno As String = ""
            Dim dscn As New System.Data.DataSet
            Dim ngay As Date
            sSql = " select * from logisticsfreight left join logistics on logistics.blob_id =logisticsfreight.logisticsid where debitcredit='Debit' and customerid='" & Replace(FindValueID(cbocusdebit, cbocusdebit.Text), "'", "''") & "'"
            dscn = ReadDataSet(sSql)
            If dscn.Tables(0).Rows.Count > 0 Then
                For intI = 0 To dscn.Tables(0).Rows.Count - 1
                    ' Only rows whose paycheck text is exactly "False" are checked. A null
                    ' paycheck becomes an empty string and is never reported.
                    If dscn.Tables(0).Rows(intI)("paycheck").ToString = "False" Then
                        ' A shipment is overdue from the date its sailing date plus hancongno days
                        ' is reached. For example, sailing on day 10 with 30 days allowed is
                        ' overdue from day 40 on. A sailingdate that CDate cannot read throws and
                        ' ends the whole check with no message.
                        If Uniqueidentifier.Getdate >= CDate(dscn.Tables(0).Rows(intI)("sailingdate").ToString).AddDays(hancongno) Then
                            ' Refs are joined with "; ", leaving a trailing separator.
                            ctucongno = ctucongno + dscn.Tables(0).Rows(intI)("ref").ToString + "; "
                        End If
                    End If
                Next
            End If
            If ctucongno <> "" Then
                DisplayMessage(True, "Vượt quá ngày công nợ, với các lô hàng : " + ctucongno, "", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cbocusdebit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbocusdebit.SelectedIndexChanged
        Try

            ' check so tien

            Dim tienno As Double = 0
            tienno = tienCongno(FindValueID(cbocusdebit, cbocusdebit.Text), "A") ' check công nợ

            Dim strsql As String
            strsql = "select * from customer where customer_id = '" + Replace(FindValueID(cbocusdebit, cbocusdebit.Text), "'", "''") + "'"
            ds = ReadDataSet(strsql)
            If ds.tables(0).rows.count > 0 Then
                Try
                    ' A blank or non-numeric Remarks_Customer makes CDbl throw, so the limit check
                    ' is skipped silently. Exit Sub means an over-limit warning hides the
                    ' overdue-shipment list.
                    If tienno >= CDbl(ds.Tables(0).Rows(0)("Remarks_Customer").Tostring) Then
                        DisplayMessage(True, "Hạn công nợ đã vượt quá.! (" + tienno.Tostring + ")", "", vbExclamation)
                        Exit Sub
                    End If
                Catch ex As Exception
                End Try
            End If

            Dim dsHancongno As New DataSet
            Dim songay As Integer
            Dim hancongnoSql As String
            hancongnoSql = " select * from customer where customer_id= '" + Replace(FindValueID(cbocusdebit, cbocusdebit.Text), "'", "''") + "'"
            dsHancongno = ReadDataSet(hancongnoSql)
            Try
                ' With blank or non-numeric hancongno, songay is 0, so unpaid shipments count as
                ' overdue from their ETA day.
                songay = CInt(dsHancongno.Tables(0).Rows(0)("hancongno").Tostring)
            Catch ex As Exception
                songay = 0
            End Try

            Dim ctucongno As String = ""
            Dim dscn As New DataSet
            Dim congno As String
            congno = " select * from Logisticsfreight left join Logistics on Logistics.blob_id =Logisticsfreight.Logisticsid where debitcredit='Debit' and customerid='" + Replace(FindValueID(cbocusdebit, cbocusdebit.Text), "'", "''") + "'"
            dscn = ReadDataSet(congno)
            If dscn.Tables(0).Rows.Count > 0 Then
                For i As Integer = 0 To dscn.tables(0).rows.count - 1
                    ' A NULL paycheck gives "" here, so that row is never listed.
                    If dscn.Tables(0).Rows(i)("paycheck").Tostring = "False" Then
                        ' The >= flags on the due day itself. For example, ETA day 1 with songay
                        ' 30 is flagged from day 31.
                        Try
                            If Getdate() >= CDate(dscn.Tables(0).Rows(i)("ETA").Tostring).AddDays(songay) Then
                                ctucongno += dscn.Tables(0).Rows(i)("ref").Tostring + "; "
                            End If
                        Catch ex As Exception
                        End Try

                    End If
                Next
            End If


            If ctucongno <> "" Then
                DisplayMessage(True, "Vượt quá ngày công nợ, với các lô hàng : " + ctucongno, "", vbExclamation)
            End If

        Catch ex As Exception
            DisplayMessage(True, ex.Message, "", vbExclamation)
        End Try
    End Sub

    Private Sub cbovitri_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbovitri.SelectedIndexChanged
    End Sub

    Private Sub cmdCancel_Click_1(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        ' Any runtime error in the steps below jumps straight to ErrorHandler and skips the rest,
        ' so if ReFormat raises, the menu, both status fields and dgdPort keep their editing
        ' values.
        On Error GoTo ErrorHandler
        TabControl1.Visible = False
        ReFormat()
        Call SetMenu(True)
        ' mStatus has to be set before reText runs, because reText is passed its value.
        mStatus = "Normal"
        ' mStatusRate is reset along with mStatus so that neither is left in an editing state
        ' after a cancel.
        mStatusRate = "Normal"
        Call reText(mStatus)
        dgdPort.Enabled = True
        ' This keeps a successful cancel from falling through into ErrorHandler and showing an
        ' error box.
        Exit Sub
ErrorHandler:   MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub cmdExitCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExitCopy.Click
        Try
            GroupBox3.Visible = False
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmdOK_Click_1(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Try
            Dim rs As New ADODB.Recordset
            Dim strSQL As String
            Dim mCurRow As Integer = 0
            ' The row index is captured before Query rebinds the grid, so the same row can be
            ' selected again after saving.
            If mStatus = "Edit" Then mCurRow = dgdPort.CurrentRow.Index
            If mStatus = "Add" Or mStatus = "Edit" Then
                ' A failed history copy is ignored so that it never blocks the save itself.
                Try
                    copyHistory("quotation", "quotationid", mQuotationId, "history")
                Catch ex As Exception
                End Try
                strSQL = "SELECT * "
                strSQL = strSQL & "FROM quotation "
                strSQL = strSQL & "WHERE quotationid = '" & Replace(mQuotationId, "'", "''") & "'  "
                rs.Open(strSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
                With rs
                    ' With no matching row this is an Add, so a new row is created with a fresh
                    ' id. Otherwise the existing quotation is overwritten field by field.
                    If rs.EOF Then
                        .AddNew()
                        .Fields("quotationid").Value = uniqueidentifier.NewId()
                    End If
                    ' The customer id is stored in braces, the same form as the other ids this
                    ' form keeps.
                    .Fields("customer_id").Value = "{" & FindValueID(cbocus, cbocus.Text) & "}"
                    .Fields("quotationNo").Value = txtquotationNo.Text
                    .Fields("terms").Value = txtterms.Text
                    .Fields("validdate").Value = txtvaliddate.Text
                    .Fields("type").Value = cboType.Text
                    .Fields("pol").Value = cboPortOfLoading.Text
                    .Fields("pod").Value = cboPortOfUnLoading.Text
                    .Fields("transittime").Value = txtTransittime.Text
                    .Fields("transitport").Value = cboTransitPort.Text
                    .Fields("shippingline").Value = cboShippingLines.Text
                    .Fields("salename").Value = cboSalename.Text
                    .Fields("frequency").Value = txtFrequency.Text
                    .Fields("remarks").Value = txtremarks.Text
                    .Fields("routing").Value = txtroutingcode.Text
                    .Update()
                End With
                rs.Close()
                dgdPort.Enabled = True
                ' The menu stays disabled during Add or Edit, so a second Add, Edit or Delete
                ' cannot start until the save finishes.
                SetMenu(True)
                Query(mFilter, 1, mCurRow)
                mStatus = "Normal"
                mStatusRate = "Normal"
                cmdOK.Enabled = False
                ' blnUpdated tells other code that this form has saved a change since it was
                ' loaded.
                blnUpdated = True
                reText(mStatus)
                ' The debit grid is reloaded for the saved quotation id.
                queryrate()
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description))
        End Try
    End Sub

    Private Sub cmdnguoccredit_Click(sender As Object, e As EventArgs) Handles cmdnguoccredit.Click
        Dim _price, thue, giatruocthue, A, B As Double
        Try
            _price = CDbl(txtpricecredit.Text)
            thue = CDbl(txtpricetaxcredit.Text)
            A = 0
            B = 0
            giatruocthue = _price - thue
            Dim thuesuat As Double = FormatNumber(((_price - giatruocthue) / giatruocthue) * 100, 2)
            txttaxcredit.Text = thuesuat
            ' The tax is rounded before the net is recomputed, so the unit price is derived from
            ' total − rounded tax.
            txtpricenotaxvndcredit.Text = Math.Round(giatruocthue)
            txtpricetaxcredit.Text = (Math.Round(CDbl(txtpricetaxcredit.Text)))
            txtpricenotaxvndcredit.Text = (CDbl(txtpricecredit.Text) - CDbl(txtpricetaxcredit.Text))
            A = (CDbl(txtpricenotaxvndcredit.Text) / CDbl(txtexcredit.Text))
            B = (A / CDbl(txtquantitycredit.Text))
            txtunitpricecredit.Text = B
            ' The unrounded tax, before-tax amount and total are put back afterwards, so only the
            ' tax rate and unit price keep derived values.
            txtpricetaxcredit.Text = thue
            txtpricenotaxvndcredit.Text = giatruocthue
            txtpricecredit.Text = _price
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmdnguocdebit_Click(sender As Object, e As EventArgs) Handles cmdnguocdebit.Click
        Dim _price, A, sotien, B, tienthue As Double
        Try
            _price = 0
            Try
                ' A blank or unreadable total leaves _price at 0, but the CDbl on the same text
                ' below then throws, so no field changes.
                _price = CDbl(txtpricedebit.Text)
            Catch ex As Exception
            End Try
            tienthue = FormatNumber(_price - CDbl(txtpricedebit.Text) / ((CDbl(txttaxdebit.Text) / 100) + 1), 4)
            sotien = FormatNumber(_price - tienthue, 4)
            A = FormatNumber(sotien / CDbl(txtexdebit.Text), 4)
            B = FormatNumber(A / CDbl(txtquantitydebit.Text), 4)
            ' Setting the unit price fires txtunitpricedebit_TextChanged, which rewrites net, VND
            ' net, tax and total to 3 decimals. The rounding to whole numbers below must come
            ' after it.
            txtunitpricedebit.Text = FormatNumber(B, 4)
            txtpricedebit.Text = FormatNumber(txtpricedebit.Text, 0)
            txtpricenotaxvnddebit.Text = FormatNumber(txtpricenotaxvnddebit.Text, 0)
            txtpricetaxdebit.Text = FormatNumber(txtpricetaxdebit.Text, 0)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgdCreditGrid1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgdCreditGrid1.MouseUp
        Try
            Dim cell As DataGridViewCell
            Dim area As Boolean
            Dim sumTemp As Double = 0
            If dgdCreditGrid1.Rows.Count = 0 Then
                Exit Sub
            End If
            area = True
            For Each cell In dgdCreditGrid1.SelectedCells()
                Try
                    ' The same summing rule as the debit grid applies, and the result goes to the
                    ' same txtsumSelect box.
                    sumTemp += cell.Value.ToString
                Catch ex As Exception
                End Try
            Next
            Try
                txtsumSelect.Text = FormatNumber(sumTemp.ToString)
            Catch ex As Exception
            End Try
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
            ' Local net is the foreign net times the exchange rate. For example, 100 x 23,000 =
            ' 2,300,000.000.
            txtpricenotaxvndcredit.Text = FormatNumber(CDbl(txtpricenotaxcredit.Text) * CDbl(txtexcredit.Text), 3)
            txttaxcredit_TextChanged(sender, e)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtexdebit_TextChanged(sender As Object, e As EventArgs) Handles txtexdebit.TextChanged
        Try
            ' VND net = net × exchange rate, e.g. 50 × 23,000 = 1,150,000.
            txtpricenotaxvnddebit.Text = FormatNumber(CDbl(txtpricenotaxdebit.Text) * CDbl(txtexdebit.Text), 3)
            txttaxdebit_TextChanged(sender, e)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txttaxcredit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttaxcredit.TextChanged
        Try
            ' Tax is taken from the foreign net, not from the formatted local net. For example,
            ' 100 x 23,000 x 10 / 100 = 230,000.000.
            txtpricetaxcredit.Text = FormatNumber(CDbl(txtpricenotaxcredit.Text) * CDbl(txtexcredit.Text) * CDbl(txttaxcredit.Text) / 100, 3)
            ' The total reads back the two formatted boxes, so it depends on tax having been
            ' written first.
            txtpricecredit.Text = FormatNumber(CDbl(txtpricetaxcredit.Text) + CDbl(txtpricenotaxvndcredit.Text), 3)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txttaxdebit_TextChanged(sender As Object, e As EventArgs) Handles txttaxdebit.TextChanged
        Try
            ' Tax is taken from net × rate rather than from the rounded VND text, e.g. 50 × 23,000
            ' × 10 / 100 = 115,000. The total is then 115,000 + 1,150,000 = 1,265,000.
            txtpricetaxdebit.Text = FormatNumber(CDbl(txtpricenotaxdebit.Text) * CDbl(txtexdebit.Text) * CDbl(txttaxdebit.Text) / 100, 3)
            txtpricedebit.Text = FormatNumber(CDbl(txtpricetaxdebit.Text) + CDbl(txtpricenotaxvnddebit.Text), 3)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtunitpricecredit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtunitpricecredit.TextChanged
        Try

            ' This is the first step of the forward chain: unit price, then foreign net, then
            ' local net, then tax, then total. For example, 50 x 2 = 100.000. If either box is not
            ' numeric, the whole chain stops here and the later fields keep their old values.
            txtpricenotaxcredit.Text = FormatNumber(CDbl(txtunitpricecredit.Text) * CDbl(txtquantitycredit.Text), 3)
            txtexcredit_TextChanged(sender, e)
            txttaxcredit_TextChanged(sender, e)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtunitpricedebit_TextChanged(sender As Object, e As EventArgs) Handles txtunitpricedebit.TextChanged
        Try
            txtpricenotaxdebit.Text = FormatNumber(CDbl(txtunitpricedebit.Text) * CDbl(txtquantitydebit.Text), 3)
            txtexdebit_TextChanged(sender, e)
            txttaxdebit_TextChanged(sender, e)
        Catch ex As Exception
        End Try
    End Sub

End Class

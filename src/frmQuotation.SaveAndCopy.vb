' Runs the quotation form's save, the local-charge panel, the quotation copy panel and the
' customer checks done when a customer is picked. Saving writes the header controls into the
' quotation row found by mQuotationId through an ADODB recordset. It then reloads the grids and
' sets mStatus back to "Normal". Local charges are read from the latest sailing of a shipping line
' into dgddebitGrid_localcharge, and Button3 inserts them as Debit outboundfreight rows for the
' open quotation. Several handlers share form state: mStatus, mQuotationId, the drag fields X, Y
' and Mdown, and txtsumSelect, which both rate grids write to.
Imports ADODB

Partial Public Class frmQuotation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves only while mStatus is "Add" or "Edit", so clicks in any other state do nothing. The
    ''' row is looked up by mQuotationId and added if it is absent, otherwise updated in place. The
    ''' same code therefore serves both modes.
    ''' </summary>
    Private Sub cmdOK_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim mRow As Integer
        Dim RsTemp As New ADODB.Recordset
        Try
            Dim MySQL As String
            Dim sSQL, SQL As String
            mRow = 0

            ' In Edit mode the current grid row is remembered so Query can reselect it after
            ' reloading. In Add mode it stays 0.
            If mStatus = "Edit" Then
                mRow = dgdPort.CurrentRow.Index
            End If

            If mStatus = "Add" Or mStatus = "Edit" Then
                ' copyHistory runs before the row is changed. Any exception it raises is swallowed
                ' so the save still goes ahead.
                Try
                    copyHistory("quotation", "quotationid", mQuotationId, "history")
                Catch ex As Exception
                End Try
                MySQL = "SELECT * "
                MySQL = MySQL & "FROM quotation "
                ' Single quotes are doubled so the id stays inside the SQL literal; ab'c becomes
                ' 'ab''c'.
                MySQL = MySQL & "WHERE quotationid = '" & Replace(mQuotationId, "'", "''") & "'  "

                ' A dynamic cursor with optimistic locking makes the recordset updatable, so the
                ' same object both reads the row and writes it back on Update.
                RsTemp.Open(MySQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
                With RsTemp
                    ' No matching row means a new quotation. A row is appended with a freshly
                    ' generated quotationid, and the field assignments below fill it.
                    If RsTemp.EOF Then
                        .AddNew()
                        .Fields("quotationid").Value = uniqueidentifier.NewId
                    End If

                    ' The customer id returned by FindValueID for the combo text is stored wrapped
                    ' in braces.
                    .Fields("customer_id").Value = "{" & FindValueID(cbocus, cbocus.Text) & "}"
                    .Fields("quotationNo").Value = txtquotationNo.Text
                    .Fields("terms").Value = txtterms.Text
                    ' Stored as typed text. txtvaliddate_Leave has already passed it through
                    ' chuyenNgay when focus left the box.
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
                RsTemp.Close()

                ' The grid, menu and rows are restored before mStatus becomes "Normal". reText
                ' then reads the new status to redraw the controls.
                dgdPort.Enabled = True
                SetMenu(True)
                Query(mFilter, 1, mRow)

                mStatus = "Normal"
                mStatusRate = "Normal"
                cmdOK.Enabled = False

                blnUpdated = True
                reText(mStatus)
                queryrate()
            End If
        Catch ex As Exception
            ' On failure the status is not reset, so the form stays in Add or Edit and the user
            ' can correct the input and press OK again.
            MsgBox(msgErr(Me, Err.Description, ""))
            Module_CSCL.CloseRecordset(RsTemp)
        End Try
    End Sub


    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        Try
            ' Starts the Windows calculator from a fixed path; a failure to launch is ignored.
            Shell("C:\WINDOWS\system32\calc.exe", AppWinStyle.NormalFocus)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows the local-charge panel and loads Debit charges for the chosen shipping line. Only
    ''' shipments whose sailingdate equals that line's latest sailingdate are included, so if the
    ''' line sailed on two days only the later day's rows appear. Several shipments on that same day
    ''' all appear.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            GroupBox1.Visible = True
            Dim sSql, temp As String
            Dim ds As New System.Data.DataSet
            temp = cboShippingLines.Text
            ' With no shipping line entered nothing is queried, and the grid keeps whatever it
            ' showed before.
            If temp <> "" Then
                ' Both sides convert sailingdate to datetime, so the latest date is chosen by
                ' value rather than by text order. The debitcredit='Debit' filter also drops
                ' outbound rows that have no freight rows, since their joined columns are null.
                sSql = "select outboundfreight.*,COMPANY,CHARGE_CODE as item from outbound" &
                " left join outboundfreight on outbound.blob_id=outboundfreight.outboundid" &
                " LEFT JOIN  customer on outboundfreight.customerid=customer.customer_id " &
                 " left join charge on outboundfreight.itemid=charge.charge_id" &
                " where shippingline='" & Replace(temp, "'", "''") & "' AND debitcredit='Debit' and convert(datetime,sailingdate) in ( select max(convert(datetime,sailingdate)) from outbound where shippingline='" & Replace(temp, "'", "''") & "') "
                ds = ReadDataSet(sSql)
                ' The grid is rebound whatever comes back. An empty result clears the
                ' previous shipping line's charges from the screen.
                dgddebitGrid_localcharge.datasource = ds.tables(0)
            End If
        Catch eX As Exception
        End Try

    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    ''' <summary>
    ''' Records where the panel was pressed, in the panel's own coordinates, to start a drag.
    ''' </summary>
    Private Sub GroupBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox1.MouseDown
        X = e.X
        Y = e.Y
        Mdown = True
    End Sub

    Private Sub GroupBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox1.MouseMove
        If Mdown Then
            ' Moves the panel by the distance the pointer has travelled from the press point, so
            ' that point stays under the cursor. Pressed at (10,5) with the pointer now at (14,5),
            ' the panel shifts 4 pixels right.
            GroupBox1.Left = (e.X - X) + GroupBox1.Left
            GroupBox1.Top = (e.Y - Y) + GroupBox1.Top
        End If
    End Sub

    Private Sub GroupBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox1.MouseUp
        ' Applies the last offset and ends the drag, so later moves without a button press leave
        ' the panel alone.
        If Mdown Then
            Mdown = False
            GroupBox1.Left = (e.X - X) + GroupBox1.Left
            GroupBox1.Top = (e.Y - Y) + GroupBox1.Top
        End If
    End Sub

    ''' <summary>
    ''' Copies every local-charge row but the last into outboundfreight as Debit rows linked to the
    ''' open quotation through quotationID.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim rs As New ADODB.Recordset
        Try
            ' Inserts are refused while mQuotationId is empty or the zero GUID; the user is told
            ' to reopen the form.
            If mQuotationId = "" Or mQuotationId = "{00000000-0000-0000-0000-000000000000}" Then
                DisplayMessage(True, "Sorry, Close and open again.!", "", 48)
                Exit Sub
            End If
            If dgddebitGrid_localcharge.Rows.Count > 0 Then
                Dim mrow As Integer
                ' Stops one short of the last grid row, so with 4 rows only rows 0 to 2 are
                ' inserted.
                For mrow = 0 To dgddebitGrid_localcharge.Rows.Count - 2
                    Dim sSQL As String
                    ' The query is there only to open an updatable recordset on outboundfreight
                    ' for AddNew; the fetched row is not changed. It is opened and closed again
                    ' for every grid row.
                    sSQL = "Select top 1 * From outboundfreight "
                    rs.Open(sSQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
                    With rs
                        .AddNew()
                        .Fields("outboundfreightID").Value = uniqueidentifier.NewId
                        ' The row is tied to the quotation through quotationID below, while
                        ' outboundID gets a fixed zero GUID.
                        .Fields("outboundID").Value = "{00000000-0000-0000-0000-000000000000}"
                        .Fields("quotationID").Value = ProcessConnect.getID(mQuotationId)
                        ' Cell values are copied as text by column name. A cell whose Value is
                        ' Nothing throws on ToString and ends the loop in the Catch.
                        .Fields("customerid").Value = "{" & dgddebitGrid_localcharge.Item("customerid_debit_lc", mrow).Value.ToString & "}"
                        .Fields("itemid").Value = "{" & dgddebitGrid_localcharge.Item("itemid_debit_lc", mrow).Value.ToString & "}"
                        .Fields("currency").Value = dgddebitGrid_localcharge.Item("currency_debit_lc", mrow).Value.ToString
                        .Fields("containertype").Value = dgddebitGrid_localcharge.Item("containertype_debit_lc", mrow).Value.ToString
                        .Fields("unitprice").Value = dgddebitGrid_localcharge.Item("unitprice_debit_lc", mrow).Value.ToString
                        .Fields("quantity").Value = dgddebitGrid_localcharge.Item("quantity_debit_lc", mrow).Value.ToString
                        .Fields("pricetruocthue").Value = dgddebitGrid_localcharge.Item("pricetruocthue_debit_lc", mrow).Value.ToString
                        .Fields("pricenotaxvnd").Value = dgddebitGrid_localcharge.Item("pricenotaxvnd_debit_lc", mrow).Value.ToString
                        .Fields("taxprice").Value = dgddebitGrid_localcharge.Item("taxprice_debit_lc", mrow).Value.ToString
                        .Fields("pricethue").Value = dgddebitGrid_localcharge.Item("pricethue_debit_lc", mrow).Value.ToString
                        .Fields("price").Value = dgddebitGrid_localcharge.Item("price_debit_lc", mrow).Value.ToString
                        .Fields("note").Value = dgddebitGrid_localcharge.Item("note_debit_lc", mrow).Value.ToString
                        .Fields("os").Value = dgddebitGrid_localcharge.Item("Os_debit_lc", mrow).Value.ToString
                        .Fields("tigia").Value = dgddebitGrid_localcharge.Item("tigia_debit_lc", mrow).Value.ToString
                        ' Marked Debit, the same value that Button2's query and cbocusdebit_Leave
                        ' filter on.
                        .Fields("debitcredit").Value = "Debit"
                        .Update()
                    End With
                    rs.Close()

                Next mrow
            End If
            ' The grids and totals are refreshed after the inserts. If an earlier row fails, the
            ' rows already inserted stay and the error is shown.
            queryrate()
            tong()
        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description, ""))
            Module_CSCL.CloseRecordset(rs)
        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            ' Hides the local-charge panel; its grid contents are kept for the next time it is
            ' shown.
            GroupBox1.Visible = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the history viewer for the selected quotation and passes its id through the shared
    ''' gViewHistory before the form is shown.
    ''' </summary>
    Private Sub ViewHistoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewHistoryToolStripMenuItem.Click
        Dim mRedOnly As Boolean
        Dim ds As DataSet
        Dim mRow As Integer
        Try
            ds = New DataSet
            ' With an empty grid there is no row to read, so a message in the language chosen by
            ' gLang is shown instead.
            If dgdPort.RowCount = 0 Then
                DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", 48)
                Exit Sub
            End If
            mRow = dgdPort.CurrentRow.Index
            If mRow >= 0 Then
                gViewHistory = dgdPort.Item("quotationID", mRow).Value.ToString
                frmViewHistory.Show()

            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub txtcurrdebit_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcurrdebit.TextChanged
        Try
            ' Typing VND in any letter case shows a message and puts USD back. Setting Text raises
            ' this event again, but USD does not match, so it does not loop.
            If UCase(txtcurrdebit.Text) = "VND" Then
                DisplayMessage(True, "Xin lỗi, DALNOREL chỉ chấp nhận Nguyên tệ (VND thể hiện phía sau.)", "", 48)
                txtcurrdebit.Text = "USD"
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtcurrcredit_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcurrcredit.TextChanged
        Try
            ' Same rule as the debit currency box, applied to the credit currency.
            If UCase(txtcurrcredit.Text) = "VND" Then
                DisplayMessage(True, "Xin lỗi, DALNOREL chỉ chấp nhận Nguyên tệ (VND thể hiện phía sau.)", "", 48)
                txtcurrcredit.Text = "USD"
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub dgddebitGrid1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgddebitGrid1.CellContentClick

    End Sub

    Private Sub dgddebitGrid1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgddebitGrid1.MouseDown
        Try

        Catch ex As Exception
        End Try
    End Sub

    Private Sub dgddebitGrid1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgddebitGrid1.MouseMove
        Try

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Adds up the selected cells and shows the total in txtsumSelect. The debit and credit grids
    ''' share this box, so it shows whichever grid was released last.
    ''' </summary>
    Private Sub dgddebitGrid1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgddebitGrid1.MouseUp
        Try
            Dim cell As DataGridViewCell
            Dim area As Boolean
            Dim sumTemp As Double = 0
            If dgddebitGrid1.Rows.Count = 0 Then
                Exit Sub
            End If
            area = True
            For Each cell In dgddebitGrid1.SelectedCells()
                Try
                    ' Each cell's text is converted to Double implicitly. Empty, non-numeric or
                    ' Nothing cells throw and are skipped, so selecting 12.5, abc and 7 gives
                    ' 19.5.
                    sumTemp += cell.Value.ToString
                Catch ex As Exception
                End Try
            Next
            Try
                ' FormatNumber formats the total for display; if formatting fails the box keeps
                ' its previous text.
                txtsumSelect.Text = FormatNumber(sumTemp.ToString)
            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub dgddebitGrid1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgddebitGrid1.MouseWheel
        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgdCreditGrid1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdCreditGrid1.CellContentClick

    End Sub

    ''' <summary>
    ''' Same selection sum as dgddebitGrid1_MouseUp, applied to the credit grid and written to the
    ''' same txtsumSelect.
    ''' </summary>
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

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            Dim valuefield As String = "customer_id"
            Dim sSql As String
            Dim datafield As String = "company"
            ' Finds customers with continued=1 whose company contains the search text, sorted by
            ' company. An empty search gives LIKE '%%', which matches every non-null company.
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
            ' Same search as Button5, driven by txtfindCus1 and filling the credit customer combo.
            sSql = "Select customer_id,company From customer where continued=1 and company like '%" + Replace(txtfindCus1.Text, "'", "''") + "%' order by company "
            loadDataToObject(cbocuscredit, sSql, valuefield, datafield)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtvaliddate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtvaliddate.Leave
        Try
            ' Replaces the typed date with chuyenNgay's result; if that throws, the typed text
            ' stays.
            txtvaliddate.Text = chuyenNgay(txtvaliddate.Text)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the copy panel. Both combos are cleared first so repeated opens do not duplicate
    ''' entries, then filled with every quotation's id and number.
    ''' </summary>
    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        Try
            Dim valuefield As String = "quotationid"
            Dim sSql As String
            Dim datafield As String = "quotationno"
            cbofrom.Items.Clear()
            cboTo.Items.Clear()
            sSql = "Select distinct quotationid,quotationno From quotation   "
            loadDataToObject(cbofrom, sSql, valuefield, datafield)
            loadDataToObject(cboTo, sSql, valuefield, datafield)
            GroupBox3.Visible = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cboMBLTo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTo.SelectedIndexChanged

    End Sub

    Private Sub cmdOKCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOKCopy.Click
        Try
            ' chkbill is checked first, so with both boxes ticked only CopyQuotation runs. With
            ' neither ticked nothing is copied.
            If chkbill.Checked = True Then
                CopyQuotation("quotation", "quotationid", FindValueID(cbofrom, cbofrom.Text), "quotationID", FindValueID(cboTo, cboTo.Text))
            ElseIf chkFreight.Checked = True Then
                CopyQuotationOutboundFreight("outboundfreight", "quotationID", FindValueID(cbofrom, cbofrom.Text), "quotationid", FindValueID(cboTo, cboTo.Text))
            End If
            ' Reloads with an empty filter and row 0, so after a copy the filter that was applied
            ' before is no longer in effect.
            Query("", 1, 0)
        Catch ex As Exception
        End Try
    End Sub


    Private Sub cmdExitCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExitCopy.Click
        Try
            GroupBox3.Visible = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs two checks when leaving the debit customer combo, and the first one can stop the
    ''' second.
    ''' </summary>
    Private Sub cbocusdebit_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbocusdebit.Leave
        Try
            Dim sSql, vmess1 As String
            Dim vmess As Double = 0
            ' tienCongno's result for the customer is compared below with the Remarks_Customer
            ' field.
            vmess = tienCongno(FindValueID(cbocusdebit, cbocusdebit.Text), "A")
            sSql = "select * from customer where customer_id = '" & Replace(FindValueID(cbocusdebit, cbocusdebit.Text), "'", "''") & "'"
            ' ds is not declared in this method, so this assignment replaces the form-level ds.
            ds = ReadDataSet(sSql)
            If ds.Tables(0).Rows.Count > 0 Then
                Try
                    ' The field text is converted to Double for the comparison. An empty or
                    ' non-numeric value throws, and the inner Catch skips this check. When the
                    ' value meets the limit, the message is shown and the second check does not
                    ' run.
                    If vmess >= ds.Tables(0).Rows(0)("Remarks_Customer").ToString Then
                        DisplayMessage(True, "Hạn công nợ đã vượt quá.! (" + vmess.ToString + ")", "", 48)
                        Exit Sub
                    End If
                Catch ex As Exception
                End Try
            End If
            Dim ds2 As New System.Data.DataSet
            Dim hancongno As Integer
            sSql = " select * from customer where customer_id= '" & Replace(FindValueID(cbocusdebit, cbocusdebit.Text), "'", "''") & "'"
            ds2 = ReadDataSet(sSql)
            Try
                ' A missing customer row or a non-integer hancongno leaves the allowance at 0
                ' days.
                hancongno = ds2.Tables(0).Rows(0)("hancongno").ToString
            Catch ex As Exception
                hancongno = 0
            End Try
            Dim intI As Integer
            Dim temp2 As String = ""
            Dim ds3 As New System.Data.DataSet
            Dim ngay As Date
            sSql = " select * from outboundfreight left join outbound on outbound.blob_id =outboundfreight.outboundid where debitcredit='Debit' and customerid='" & Replace(FindValueID(cbocusdebit, cbocusdebit.Text), "'", "''") & "'"
            ds3 = ReadDataSet(sSql)
            If ds3.Tables(0).Rows.Count > 0 Then
                ' Lists the ref of every Debit freight row for this customer whose paycheck reads
                ' "False" and whose sailingdate plus hancongno days has been reached. With 30 days
                ' allowed, an unpaid shipment that sailed 30 days ago is listed. A null paycheck
                ' converts to an empty string and is not listed.
                For intI = 0 To ds3.Tables(0).Rows.Count - 1
                    If ds3.Tables(0).Rows(intI)("paycheck").ToString = "False" Then
                        If Uniqueidentifier.Getdate >= CDate(ds3.Tables(0).Rows(intI)("sailingdate").ToString).AddDays(hancongno) Then
                            temp2 = temp2 + ds3.Tables(0).Rows(intI)("ref").ToString + "; "
                        End If
                    End If
                Next
            End If
            ' The message appears only when at least one shipment was collected, and it names them
            ' all in one semicolon-separated list.
            If temp2 <> "" Then
                DisplayMessage(True, "Vượt quá ngày công nợ, với các lô hàng : " + temp2, "", 48)
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub cbocusdebit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbocusdebit.SelectedIndexChanged
    End Sub

End Class

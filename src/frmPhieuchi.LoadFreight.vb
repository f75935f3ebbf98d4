' Loads the credit-side freight charges for one bill and one customer into the dgdCus grid, and
' books the ones ticked as paid against the current payment voucher. Button2_Click fills the grid
' from the first of three freight tables that has matching rows and resets the running totals.
' Each click on a row's pay-check cell calls add. add writes the paid state back to the database
' and moves that row's amounts into txtsotien and giatruocthue. Every change to txtsotien rewrites
' the amount in words, and CHKPC_CheckedChanged builds the next voucher number from the newest
' phieuchi row.
Imports System.Windows.Forms.Application
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class frmPhieuchi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, so O'Brien
    ''' becomes O''Brien. Concatenating with an empty string first turns Nothing into an empty
    ''' string rather than failing.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        Return Replace(value & "", "'", "''")
    End Function

    ''' <summary>
    ''' Runs on every change to txtsotien, including the ones add makes. The words therefore always
    ''' follow the running total, in the currency shown in cboCurrency. An empty box leaves the
    ''' previous words in txttienchu, and any conversion error is only shown in a message box.
    ''' </summary>
    Private Sub txtsotien_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtsotien.TextChanged
        On Error GoTo Err
        If txtsotien.Text <> "" Then
            txttienchu.Text = VNumberToWord(txtsotien.Text.ToString, cboCurrency.Text)

        End If
        Exit Sub
Err:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub fraUpdate_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles fraUpdate.Enter

    End Sub

    ''' <summary>
    ''' Rebuilds the grid for the bill and customer picked in the combo boxes. Only credit rows are
    ''' read, and the query moves on from inbound to outbound to logistics freight only when the
    ''' previous table returned nothing.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click


        Try
            ' add only adds to or subtracts from these totals, so they must start at zero whenever
            ' the grid is reloaded.
            txtsotien.Text = "0"
            giatruocthue = 0
            Dim index As Integer = 0

            ' The queries resolve the customer id through cboCustomer, so it is first given the
            ' text chosen in cboKhachhang.
            cboCustomer.Text = cboKhachhang.Text

            Dim ds As New DataSet
            Dim itemds As New DataSet
            Dim dsid As New DataSet
            Dim sql As String
            Dim sqlcus As String
            Dim sqlitem As String
            Dim i As Integer = 0

            sql = " select * from inboundfreight left join inbound on inbound.blib_id=inboundfreight.inboundid " & " where inboundid ='" & SqlText(FindValueID(cbobillnumber, cbobillnumber.Text)) & "' and customerid='" & SqlText(FindValueID(cboCustomer, cboCustomer.Text)) & "' and debitcredit='Credit'"
            dsid = ReadDataSet(sql)

            ' The grid is emptied before any query runs, so the counter i and the loop index stay
            ' equal and each new row lands at position i.
            dgdCus.Rows.Clear()

            If dsid.Tables(0).Rows.Count > 0 Then
                For index = 0 To dsid.Tables(0).Rows.Count - 1
                    dgdCus.Rows.Add(1)
                    ' The freight row's own key is kept in blib_id. add later uses it to find that
                    ' row again in each of the three freight tables.
                    dgdCus.Item("blib_id", i).Value = dsid.Tables(0).Rows(index).Item("inboundfreightid").ToString
                    dgdCus.Item("CustomerIDcredit", i).Value = dsid.Tables(0).Rows(index).Item("CustomerID").ToString
                    dgdCus.Item("hbl", i).Value = dsid.Tables(0).Rows(index).Item("hbl").ToString

                    ' A separate customer lookup runs for every freight row. When no customer
                    ' matches, the customer cell stays empty rather than failing.
                    sqlcus = " select * from customer where customer_id='" & SqlText(dsid.Tables(0).Rows(index).Item("CustomerID").ToString) & "'"
                    ds = ReadDataSet(sqlcus)
                    If ds.Tables(0).Rows.Count > 0 Then
                        dgdCus.Item("customer", i).Value = ds.Tables(0).Rows(0).Item("company").ToString
                    End If
                    ' The charge name comes from the charge table by itemid. A missing charge
                    ' leaves Itemscredit blank.
                    sqlitem = " select * from charge where charge_id='" & SqlText(dsid.Tables(0).Rows(index).Item("itemid").ToString) & "'"
                    itemds = ReadDataSet(sqlitem)
                    If itemds.Tables(0).Rows.Count > 0 Then
                        dgdCus.Item("Itemscredit", i).Value = itemds.Tables(0).Rows(0).Item("charge").ToString

                    End If
                    dgdCus.Item("CURRENCYcredit", i).Value = dsid.Tables(0).Rows(index).Item("CURRENCY").ToString
                    dgdCus.Item("CONTAINER_TYPEcredit", i).Value = dsid.Tables(0).Rows(index).Item("CONTAINERTYPE").ToString
                    dgdCus.Item("Quantitycredit", i).Value = dsid.Tables(0).Rows(index).Item("Quantity").ToString
                    dgdCus.Item("UnitPricecredit", i).Value = dsid.Tables(0).Rows(index).Item("pricenotaxvnd").ToString
                    ' The pre-tax amount and the total price below are the two values add parses
                    ' with CDbl to build the running totals.
                    dgdCus.Item("Pricetruocthuecredit", i).Value = dsid.Tables(0).Rows(index).Item("Pricethue").ToString
                    dgdCus.Item("TaxPricecredit", i).Value = dsid.Tables(0).Rows(index).Item("TaxPrice").ToString
                    dgdCus.Item("Pricecredit", i).Value = dsid.Tables(0).Rows(index).Item("Price").ToString
                    dgdCus.Item("notecredit", i).Value = dsid.Tables(0).Rows(index).Item("Note").ToString
                    ' add compares this cell with the text "True" to decide whether to mark the
                    ' row paid or unpaid.
                    dgdCus.Item("paycheckcredit", i).Value = dsid.Tables(0).Rows(index).Item("payCheck").ToString
                    dgdCus.Item("tigiacredit", i).Value = dsid.Tables(0).Rows(index).Item("tigia").ToString
                    i = i + 1
                Next
            Else
                ' Reached only when the inbound query found no rows. Outbound rows show mblmawb in
                ' the hbl column, because this table is read for that column instead of hbl.
                sql = " select * from outboundfreight left join outbound on outboundfreight.outboundid=outbound.blob_id" & " where outboundid ='" & SqlText(FindValueID(cbobillnumber, cbobillnumber.Text)) & "' and customerid='" & SqlText(FindValueID(cboCustomer, cboCustomer.Text)) & "' and debitcredit='Credit' "

                dsid = ReadDataSet(sql)
                If dsid.Tables(0).Rows.Count > 0 Then
                    For index = 0 To dsid.Tables(0).Rows.Count - 1
                        dgdCus.Rows.Add(1)
                        dgdCus.Item("blib_id", i).Value = dsid.Tables(0).Rows(index).Item("outboundfreightid").ToString
                        dgdCus.Item("CustomerIDcredit", i).Value = dsid.Tables(0).Rows(index).Item("CustomerID").ToString
                        dgdCus.Item("hbl", i).Value = dsid.Tables(0).Rows(index).Item("mblmawb").ToString

                        sqlcus = " select * from customer where customer_id='" & SqlText(dsid.Tables(0).Rows(index).Item("CustomerID").ToString) & "'"
                        ds = ReadDataSet(sqlcus)
                        If ds.Tables(0).Rows.Count > 0 Then
                            dgdCus.Item("customer", i).Value = ds.Tables(0).Rows(0).Item("company").ToString
                        End If
                        sqlitem = " select * from charge where charge_id='" & SqlText(dsid.Tables(0).Rows(index).Item("itemid").ToString) & "'"
                        itemds = ReadDataSet(sqlitem)
                        If itemds.Tables(0).Rows.Count > 0 Then
                            dgdCus.Item("Itemscredit", i).Value = itemds.Tables(0).Rows(0).Item("charge").ToString

                        End If
                        dgdCus.Item("CURRENCYcredit", i).Value = dsid.Tables(0).Rows(index).Item("CURRENCY").ToString
                        dgdCus.Item("CONTAINER_TYPEcredit", i).Value = dsid.Tables(0).Rows(index).Item("CONTAINERTYPE").ToString
                        dgdCus.Item("Quantitycredit", i).Value = dsid.Tables(0).Rows(index).Item("Quantity").ToString
                        dgdCus.Item("UnitPricecredit", i).Value = dsid.Tables(0).Rows(index).Item("pricenotaxvnd").ToString
                        dgdCus.Item("Pricetruocthuecredit", i).Value = dsid.Tables(0).Rows(index).Item("Pricethue").ToString
                        dgdCus.Item("TaxPricecredit", i).Value = dsid.Tables(0).Rows(index).Item("TaxPrice").ToString
                        dgdCus.Item("Pricecredit", i).Value = dsid.Tables(0).Rows(index).Item("Price").ToString
                        dgdCus.Item("notecredit", i).Value = dsid.Tables(0).Rows(index).Item("Note").ToString
                        dgdCus.Item("paycheckcredit", i).Value = dsid.Tables(0).Rows(index).Item("payCheck").ToString
                        dgdCus.Item("tigiacredit", i).Value = dsid.Tables(0).Rows(index).Item("tigia").ToString
                        i = i + 1
                    Next
                Else
                    ' The last fallback, used only when neither inbound nor outbound freight
                    ' matched. When logistics also returns nothing, the grid stays empty.
                    sql = " select * from logisticsfreight left join logistics on logistics.blob_id=logisticsfreight.logisticsid" & " where logisticsid ='" & SqlText(FindValueID(cbobillnumber, cbobillnumber.Text)) & "' and customerid='" & SqlText(FindValueID(cboCustomer, cboCustomer.Text)) & "' and debitcredit='Credit'"
                    dsid = ReadDataSet(sql)
                    If dsid.Tables(0).Rows.Count > 0 Then
                        For index = 0 To dsid.Tables(0).Rows.Count - 1
                            dgdCus.Rows.Add(1)
                            dgdCus.Item("blib_id", i).Value = dsid.Tables(0).Rows(index).Item("logisticsfreightid").ToString
                            dgdCus.Item("CustomerIDcredit", i).Value = dsid.Tables(0).Rows(index).Item("CustomerID").ToString
                            dgdCus.Item("hbl", i).Value = dsid.Tables(0).Rows(index).Item("mblmawb").ToString

                            sqlcus = " select * from customer where customer_id='" & SqlText(dsid.Tables(0).Rows(index).Item("CustomerID").ToString) & "'"
                            ds = ReadDataSet(sqlcus)
                            If ds.Tables(0).Rows.Count > 0 Then
                                dgdCus.Item("customer", i).Value = ds.Tables(0).Rows(0).Item("company").ToString
                            End If
                            sqlitem = " select * from charge where charge_id='" & SqlText(dsid.Tables(0).Rows(index).Item("itemid").ToString) & "'"
                            itemds = ReadDataSet(sqlitem)
                            If itemds.Tables(0).Rows.Count > 0 Then
                                dgdCus.Item("Itemscredit", i).Value = itemds.Tables(0).Rows(0).Item("charge").ToString

                            End If
                            dgdCus.Item("CURRENCYcredit", i).Value = dsid.Tables(0).Rows(index).Item("CURRENCY").ToString
                            dgdCus.Item("CONTAINER_TYPEcredit", i).Value = dsid.Tables(0).Rows(index).Item("CONTAINERTYPE").ToString
                            dgdCus.Item("Quantitycredit", i).Value = dsid.Tables(0).Rows(index).Item("Quantity").ToString
                            dgdCus.Item("UnitPricecredit", i).Value = dsid.Tables(0).Rows(index).Item("pricenotaxvnd").ToString
                            dgdCus.Item("Pricetruocthuecredit", i).Value = dsid.Tables(0).Rows(index).Item("Pricethue").ToString
                            dgdCus.Item("TaxPricecredit", i).Value = dsid.Tables(0).Rows(index).Item("TaxPrice").ToString
                            dgdCus.Item("Pricecredit", i).Value = dsid.Tables(0).Rows(index).Item("Price").ToString
                            dgdCus.Item("notecredit", i).Value = dsid.Tables(0).Rows(index).Item("Note").ToString
                            dgdCus.Item("paycheckcredit", i).Value = dsid.Tables(0).Rows(index).Item("payCheck").ToString
                            dgdCus.Item("tigiacredit", i).Value = dsid.Tables(0).Rows(index).Item("tigia").ToString
                            i = i + 1

                        Next
                    End If
                End If
            End If
            ' Numbers the rows once all of them are in place, whichever table supplied them.
            InsertAutoNumberToGrid(dgdCus)
        Catch ex As Exception
            ' Any failure while loading empties the grid, so a partly filled list is never left on
            ' screen. The totals remain at zero.
            dgdCus.Rows.Clear()
        End Try
    End Sub


    ''' <summary>
    ''' Reacts only to clicks on the pay-check column. The row used is the grid's current row, not
    ''' the clicked row index.
    ''' </summary>
    Private Sub dgdCus_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdCus.CellContentClick
        On Error GoTo Err
        ' An empty grid has no current row, and reading CurrentRow below would fail without this
        ' check.
        If dgdCus.RowCount = 0 Then Exit Sub


        Dim rowindex As Integer = dgdCus.CurrentRow.Index
        Dim columnIndex As Integer
        columnIndex = e.ColumnIndex
        Dim Rowindex1 = e.RowIndex
        ' A negative index means the row header was clicked, which is not a cell to act on.
        If columnIndex < 0 Then
            Exit Sub
        End If
        ' Moving the current cell off the check box and calling EndEdit commits the pending tick.
        ' Without this, add would read the value from before the click and book the row the wrong
        ' way round.
        dgdCus.Rows(rowindex).Selected = True
        dgdCus.CurrentCell = dgdCus.Rows(rowindex).Cells(1)

        dgdCus.EndEdit()

        If dgdCus.Columns(columnIndex).Name = "PayCheckCredit" And dgdCus.CurrentCellAddress.Y = rowindex Then
            add(rowindex)
        End If
        Exit Sub

Err:
        DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)

    End Sub
    ''' <summary>
    ''' Books or unbooks one grid row against the voucher, depending on its pay-check cell. The row
    ''' does not record which freight table it came from, so its blib_id is looked up in inbound,
    ''' outbound and logistics freight in turn. Every table holding that id is updated.
    ''' </summary>
    Sub add(ByVal index As Integer)
        Dim hbl As String
        Dim customer As String
        Dim ds As New DataSet
        Dim item As String
        Dim quantity As String
        ' A ticked cell marks the row paid and adds its amounts. Any other value takes the else
        ' branch, which clears the booking and subtracts the amounts.
        If dgdCus.Item("PayCheckCredit", index).Value = "True" Then
            Dim rs1 As New ADODB.Recordset
            Try
                hbl = dgdCus.Item("hbl", index).Value
                customer = dgdCus.Item("CustomerIDcredit", index).Value
                item = dgdCus.Item("itemscredit", index).Value
                quantity = dgdCus.Item("quantitycredit", index).Value
                Dim sSQL As String
                sSQL = " select * from inboundfreight where inboundfreightid='" & SqlText(dgdCus.Item("blib_id", index).Value) & "'"
                ' Opens an updatable dynamic cursor with optimistic locking. The last argument, 1,
                ' is the ADO value for a plain text command, so the SQL string is run as written.
                rs1.Open(sSQL, strConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
                If Not rs1.EOF Then
                    rs1.Fields("PayCheck").Value = True
                    ' The date is saved as text, and the midnight time suffix is removed from its
                    ' default string form so that only the date part remains.
                    rs1.Fields("ngay").Value = dtpDate.Value.Date.ToString.Replace("12:00:00 AM", "")
                    ' The text of txtSophieuchi is written to Ngayhoadon, which ties the freight
                    ' row to the current voucher.
                    rs1.Fields("Ngayhoadon").Value = txtSophieuchi.Text
                    rs1.Update()
                End If
                rs1.Close()
                sSQL = " select * from outboundfreight where outboundfreightid='" & SqlText(dgdCus.Item("blib_id", index).Value) & "'"
                rs1.Open(sSQL, strConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
                If Not rs1.EOF Then
                    rs1.Fields("PayCheck").Value = True
                    rs1.Fields("ngay").Value = dtpDate.Value.Date.ToString.Replace("12:00:00 AM", "")
                    rs1.Fields("Ngayhoadon").Value = txtSophieuchi.Text
                    rs1.Update()
                End If
                rs1.Close()
                sSQL = " select * from logisticsfreight where logisticsfreightid='" & SqlText(dgdCus.Item("blib_id", index).Value) & "'"
                rs1.Open(sSQL, strConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
                If Not rs1.EOF Then
                    rs1.Fields("PayCheck").Value = True
                    rs1.Fields("ngay").Value = dtpDate.Value.Date.ToString.Replace("12:00:00 AM", "")
                    rs1.Fields("Ngayhoadon").Value = txtSophieuchi.Text
                    rs1.Update()
                End If
                rs1.Close()
            Catch ex As Exception
                ' A database error is reported and the recordset is closed. The totals below are
                ' still changed, because they sit in their own Try block.
                DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
                CloseRecordset(rs1)
            End Try

            Try


                ' If either cell cannot be parsed as a number, the exception is swallowed and
                ' neither total changes. For example, txtsotien "100" plus Pricecredit "50" gives
                ' "150", which then fires txtsotien_TextChanged.
                giatruocthue = giatruocthue + CDbl(dgdCus.Item("Pricetruocthuecredit", index).Value)
                txtsotien.Text = CDbl(txtsotien.Text) + CDbl(dgdCus.Item("Pricecredit", index).Value)

            Catch ex As Exception

            End Try
        Else
            ' Undoes the booking. PayCheck becomes False, and both the date and the voucher text
            ' are set to empty strings in every table that holds the id.
            Dim rs1 As New ADODB.Recordset
            Try
                hbl = dgdCus.Item("hbl", index).Value
                customer = dgdCus.Item("CustomerIDcredit", index).Value
                item = dgdCus.Item("itemscredit", index).Value
                quantity = dgdCus.Item("quantitycredit", index).Value
                Dim sSQL As String
                sSQL = " select * from inboundfreight where inboundfreightid='" & SqlText(dgdCus.Item("blib_id", index).Value) & "'"
                rs1.Open(sSQL, strConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
                If Not rs1.EOF Then
                    rs1.Fields("PayCheck").Value = False
                    rs1.Fields("ngay").Value = ""
                    rs1.Fields("Ngayhoadon").Value = ""
                    rs1.Update()
                End If
                rs1.Close()
                sSQL = " select * from outboundfreight where outboundfreightid='" & SqlText(dgdCus.Item("blib_id", index).Value) & "'"
                rs1.Open(sSQL, strConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
                If Not rs1.EOF Then
                    rs1.Fields("PayCheck").Value = False
                    rs1.Fields("ngay").Value = ""
                    rs1.Fields("Ngayhoadon").Value = ""
                    rs1.Update()
                End If
                rs1.Close()
                sSQL = " select * from logisticsfreight where logisticsfreightid='" & SqlText(dgdCus.Item("blib_id", index).Value) & "'"
                rs1.Open(sSQL, strConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
                If Not rs1.EOF Then
                    rs1.Fields("PayCheck").Value = False
                    rs1.Fields("ngay").Value = ""
                    rs1.Fields("Ngayhoadon").Value = ""
                    rs1.Update()
                End If
                rs1.Close()
            Catch ex As Exception
                DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
                CloseRecordset(rs1)
            End Try
            Try
                ' Mirrors the addition in the ticked branch, so ticking and then unticking the
                ' same row returns both totals to their earlier values.
                giatruocthue = giatruocthue - CDbl(dgdCus.Item("Pricetruocthuecredit", index).Value)

                txtsotien.Text = CDbl(txtsotien.Text) - CDbl(dgdCus.Item("Pricecredit", index).Value)
            Catch ex As Exception

            End Try

        End If

    End Sub


    Private Sub txtTigia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTigia.TextChanged
    End Sub

    ''' <summary>
    ''' Proposes the next voucher number in the form PC-sequence-ddMMyy. The sequence continues from
    ''' the phieuchi row with the largest stt.
    ''' </summary>
    Private Sub CHKPC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHKPC.CheckedChanged
        Try
            Dim ID As Integer
            Dim index As Integer = 0
            Dim ds As New DataSet
            ' The latest voucher is taken to be the row with the largest stt, not the one with the
            ' newest date.
            Dim sql As String = "select * from phieuchi where stt=(select max(stt) from phieuchi) "
            Dim infor() As String
            Dim thang As String

            ds = ReadDataSet(sql)
            If (ds.Tables(0).Rows.Count > 0) Then
                ' solonnhat keeps the largest stt that was found.
                solonnhat = ds.Tables(0).Rows(0).Item("stt").ToString
                ' The stored number is split on its dashes. In "PC-7-dd03yy", infor(1) is "7",
                ' characters 2–3 of infor(2) give the month "03", and characters 5–6 give the
                ' year.
                infor = ds.Tables(0).Rows(0).Item("sophieuchi").ToString.Split("-")
                ' These reads are outside the inner Try blocks. A stored number with fewer than
                ' three dash-separated parts ends in the outer Catch, and txtSophieuchi is then
                ' left unchanged.
                SOTT = infor(1)
                Dim thang3 As String = infor(2).Substring(2, 2)
                ' Month gives an unpadded number such as "3". The Select pads it to "03" so that
                ' it can be compared with the two-character month taken from the stored number.
                Dim strngay As String = CDate(uniqueidentifier.Getdate()).Date.Month
                Try
                    Select Case (UCase(strngay))
                        Case "1"
                            thang = "01"
                        Case "2"
                            thang = "02"
                        Case "3"
                            thang = "03"
                        Case "4"
                            thang = "04"
                        Case "5"
                            thang = "05"
                        Case "6"
                            thang = "06"
                        Case "7"
                            thang = "07"
                        Case "8"
                            thang = "08"
                        Case "9"
                            thang = "09"
                        Case "10"
                            thang = "10"
                        Case "11"
                            thang = "11"
                        Case "12"
                            thang = "12"
                    End Select
                    Try
                        ' The sequence restarts at 1 when the current month or year differs from
                        ' those of the latest voucher, otherwise it continues. For example, after
                        ' "PC-7-dd03yy" a voucher in month 03 gets 8 and one in month 04 gets 1.
                        If thang <> thang3 Or uniqueidentifier.Getdate().Year.ToString.Remove(0, 2) <> Mid(infor(2), 5, 2) Then
                            ' A failure inside this block leaves ID at 0, and Math.Max then still
                            ' yields a sequence of 1.
                            ID = 1
                        Else
                            ID = CInt(SOTT) + 1
                        End If
                    Catch ex As Exception
                    End Try
                Catch ex As Exception

                End Try


            End If

            ' With no rows in phieuchi, the sequence starts at 1 and the month is still padded to
            ' two digits.
            txtSophieuchi.Text = "PC-" & Math.Max(ID, 1).ToString & "-" & IIf(uniqueidentifier.Getdate().Day < 10, "0" & uniqueidentifier.Getdate().Day.ToString, uniqueidentifier.Getdate().Day.ToString) & uniqueidentifier.Getdate().Month.ToString("00") & uniqueidentifier.Getdate().Year.ToString.Remove(0, 2)
        Catch ex As Exception
            ' Any failure that reaches here is only reported, and the voucher number box keeps its
            ' previous text.
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)

        End Try
    End Sub
End Class

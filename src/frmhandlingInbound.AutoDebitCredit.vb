' Copies a bill's active freight charges into debit and credit note lines, and keeps the totals of
' the price boxes in step with their inputs. The auto button reads the bill chosen in
' cbobillmaster and loads its charges. For each charge it appends two rows to handlinginbound
' through an ADO recordset on strconn: a credit line numbered CNIN with buying prices, and a debit
' line numbered DNIN with selling prices. It then reloads the lines for that bill through
' QueryPort. The pre-tax and tax boxes recompute their totals on each text change, and a click in
' the number grid reloads the lines that carry the clicked note number.
Partial Public Class frmhandlingInbound
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Stops at once if no bill is chosen or the bill has no active charges. Otherwise it writes
    ''' two rows per charge, asking first when the bill already has a line with a nonzero debit or
    ''' credit price. Each row is saved by its own Update, with no transaction around them. An error
    ''' partway through therefore leaves the rows already saved in the table and skips the message
    ''' and the refresh. The Finally block still closes the recordset.
    ''' </summary>
    Private Sub cmdAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAuto.Click
        Dim blib_id As String
        Dim blib_no As String
        ' One ADO recordset serves every row written in the click. It is opened and closed around
        ' each row and passed to CloseRecordset in Finally.
        Dim rsdtb As New ADODB.Recordset
        Dim ds_return As New DataSet
        Dim ds_clearing As New DataSet
        Dim ds_blibno As New DataSet
        Dim check_update As Boolean
        Dim so As Integer
        Dim sql_Count_So As String = ""
        sql_Count_So = "select count(*)as stt from handlinginbound "
        ds_blibno = ReadDataSet(sql_Count_So)
        Dim str_So As String = ""
        ' Row count of all note lines, deleted ones included. Taken once before the loops, so
        ' adding notes during this click does not change the number used for later charges; each
        ' click adds lines, so the next click, for this bill or another, gets a higher one.
        str_So = ds_blibno.Tables(0).Rows(0).Item("stt").ToString
        'kt hop le cua du lieu vao
        If cbobillmaster.Text = "" Then
            Exit Sub
        End If
        'apply vao dan dong
        ds_return = New DataSet
        check_update = False

        Dim sSQL As String
        'tim no
        sSQL = " select * from billofladingib where blib_id= '" & Replace(FindValueID(cbobillmaster, cbobillmaster.Text), "'", "''") & "' and continued=1 "
        ds_return = ReadDataSet(sSQL)
        ' When the bill row is found, its id is kept in blib_id, the key used by every written
        ' row, by the check for earlier lines and by the final refresh.
        If ds_return.Tables(0).Rows.Count > 0 Then
            blib_id = ds_return.Tables(0).Rows(0).Item("blib_id").ToString
            blib_no = ds_return.Tables(0).Rows(0).Item("blib_no").ToString
        End If
        ds_clearing = New DataSet
        ' Charges are read by the id taken from the combo again, not by blib_id. The aliases
        ' pricesale and notesale rename the selling columns, and the debit rows below read them
        ' under those names, so a change to an alias must be made there too.
        sSQL = "select items,customeriddebit,customeridcredit,currency,container_type,pricebuytruocthue,taxpricebuy,pricebuy,notebuy,pricebantruocthue,taxpriceban,priceban as pricesale,noteban as notesale,tax,Quantity,Remarks,Remarkscredit,userid as UserUpdate,updatetime as TimeUpdate from freight_charge_ib where blib_id= '" & Replace(FindValueID(cbobillmaster, cbobillmaster.Text), "'", "''") & "' and freight_charge_ib.continued=1 "
        ds_clearing = ReadDataSet(sSQL)
        ' With no active charge there is nothing to copy, so the click ends without a message or a
        ' refresh.
        If ds_clearing.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If
        ' Finds lines of this bill that already carry a nonzero debit or credit price. Any such
        ' line means the bill was processed before, so the user is asked before more rows are
        ' added.
        sSQL = " select * from handlinginbound where blib_id='" & Replace(blib_id, "'", "''") & "' and continued=1 and ((pricedebit<>'0')or (pricecredit<>'0')) "
        ds_return = ReadDataSet(sSQL)
        Try
        If ds_return.Tables(0).Rows.Count > 0 Then
            Dim chuoithongbao As String = "Bill nay đã có ghi Debit/Credit, Bạn có muốn ghi thêm không? "
            ' Only an OK answer writes anything. Any other answer leaves check_update False, so no
            ' success message appears, but the grid is still refreshed for the bill.
            If ConfirmMessage(True, chuoithongbao) = DialogResult.OK Then
                For i As Integer = 0 To ds_clearing.Tables(0).Rows.Count - 1
                    ' ghi handlinginbound
                    Dim strsqlfr As String
                    strsqlfr = "SELECT top 1 * "
                    strsqlfr = strsqlfr & "FROM handlinginbound "
                    ' A one-row query opened with a dynamic cursor and optimistic locking gives an
                    ' updatable recordset over handlinginbound's columns. AddNew then appends a
                    ' row and Update saves it to the table.
                    rsdtb.Open(strsqlfr, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
                    With rsdtb
                        .AddNew()
                        ' Each row gets a fresh id from uniqueidentifier.NewId. The bill and
                        ' customer ids are wrapped in braces as GUID text.
                        .Fields("handlinginboundid").Value = uniqueidentifier.NewId
                        .Fields("blib_id").Value = "{" & blib_id & "}"
                        ' Number is "CNIN" plus the unpadded current month plus the row count of
                        ' handlinginbound taken when the click began. For example, month 3 with 125
                        ' note lines gives CNIN3125. Every charge row written in one click gets the
                        ' same number, and the matching debit notes differ only by the DNIN
                        ' prefix.
                        .Fields("no").Value = "CNIN" & CDate(uniqueidentifier.Getdate).Month.ToString & str_So
                        ' The server's date, without its time, is stored as a date, so the datetime
                        ' column takes it whatever the regional date order.
                        .Fields("ngay").Value = CDate(uniqueidentifier.Getdate).Date
                        ' The credit row is charged to the charge's credit customer and copies its
                        ' buying prices and buying note, with all debit prices set to "0".
                        .Fields("customerid").Value = "{" & ds_clearing.Tables(0).Rows(i).Item("customeridCredit").ToString & "}"
                        .Fields("unit").Value = ds_clearing.Tables(0).Rows(i).Item("container_type").ToString
                        .Fields("agencyname").Value = ds_clearing.Tables(0).Rows(i).Item("notebuy").ToString
                        .Fields("pricecredittruocthue").Value = ds_clearing.Tables(0).Rows(i).Item("pricebuytruocthue").ToString
                        .Fields("taxpricecredit").Value = ds_clearing.Tables(0).Rows(i).Item("taxpricebuy").ToString
                        .Fields("pricecredit").Value = ds_clearing.Tables(0).Rows(i).Item("pricebuy").ToString
                        .Fields("pricedebittruocthue").Value = "0"
                        .Fields("taxpricedebit").Value = "0"
                        .Fields("pricedebit").Value = "0"
                        .Fields("tax").Value = "0"
                        .Fields("currency").Value = ds_clearing.Tables(0).Rows(i).Item("currency").ToString
                        .Fields("quantity").Value = ds_clearing.Tables(0).Rows(i).Item("quantity").ToString
                        .Fields("remarks").Value = ds_clearing.Tables(0).Rows(i).Item("remarks").ToString
                        .Fields("remarkscredit").Value = ds_clearing.Tables(0).Rows(i).Item("remarkscredit").ToString
                        .Fields("charge_code").Value = ds_clearing.Tables(0).Rows(i).Item("items").ToString
                        ' Both rows in both branches get the same closing values: thanhtoan False,
                        ' chungtu and soptpc empty, and checkprint True.
                        .Fields("thanhtoan").Value = False
                        .Fields("chungtu").Value = ""
                        .Fields("ngaythanhtoan").Value = "" ' Dữ liệu kiểu ngày
                        .Fields("soptpc").Value = ""
                        .Fields("checkprint").Value = True
                        .Update()
                    End With
                    rsdtb.Close()
                    'ghi phiếu thu
                    strsqlfr = "SELECT top 1 * "
                    strsqlfr = strsqlfr & "FROM handlinginbound "
                    rsdtb.Open(strsqlfr, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
                    With rsdtb
                        .AddNew()
                        .Fields("handlinginboundid").Value = uniqueidentifier.NewId
                        .Fields("blib_id").Value = "{" & blib_id & "}"
                        .Fields("no").Value = "DNIN" & CDate(uniqueidentifier.Getdate).Month.ToString & str_So
                        .Fields("ngay").Value = CDate(uniqueidentifier.Getdate).Date
                        ' The debit row goes to the debit customer with the selling prices read
                        ' through the aliases and zero credit prices, so each charge yields one
                        ' row priced on each side.
                        .Fields("customerid").Value = "{" & ds_clearing.Tables(0).Rows(i).Item("customeridDebit").ToString & "}"
                        .Fields("unit").Value = ds_clearing.Tables(0).Rows(i).Item("container_type").ToString
                        .Fields("agencyname").Value = ds_clearing.Tables(0).Rows(i).Item("notesale").ToString
                        .Fields("pricedebittruocthue").Value = ds_clearing.Tables(0).Rows(i).Item("pricebantruocthue").ToString
                        .Fields("taxpricedebit").Value = ds_clearing.Tables(0).Rows(i).Item("taxpriceban").ToString
                        .Fields("pricedebit").Value = ds_clearing.Tables(0).Rows(i).Item("pricesale").ToString
                        .Fields("pricecredittruocthue").Value = "0"
                        .Fields("taxpricecredit").Value = "0"
                        .Fields("pricecredit").Value = "0"
                        .Fields("tax").Value = "0"
                        .Fields("currency").Value = ds_clearing.Tables(0).Rows(i).Item("currency").ToString
                        .Fields("quantity").Value = ds_clearing.Tables(0).Rows(i).Item("quantity").ToString
                        .Fields("remarks").Value = ds_clearing.Tables(0).Rows(i).Item("remarks").ToString
                        .Fields("remarkscredit").Value = ds_clearing.Tables(0).Rows(i).Item("remarkscredit").ToString
                        .Fields("charge_code").Value = ds_clearing.Tables(0).Rows(i).Item("items").ToString
                        .Fields("thanhtoan").Value = False
                        .Fields("chungtu").Value = ""
                        .Fields("ngaythanhtoan").Value = "" ' Dữ liệu kiểu ngày
                        .Fields("soptpc").Value = ""
                        .Fields("checkprint").Value = True
                        .Update()
                        ' Set after each saved debit row, so it turns True once a first pair is
                        ' fully written.
                        check_update = True
                    End With
                    rsdtb.Close()
                Next
            End If

        Else
            ' With no priced line on the bill, the same pair of rows is written per charge without
            ' asking. The field values match the confirmed branch, set in a slightly different
            ' order, so a change to one branch must be copied to the other.
            For i As Integer = 0 To ds_clearing.Tables(0).Rows.Count - 1
                ' ghi handlinginbound
                Dim strsqlfr As String
                strsqlfr = "SELECT top 1 * "
                strsqlfr = strsqlfr & "FROM handlinginbound "
                rsdtb.Open(strsqlfr, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
                With rsdtb
                    .AddNew()
                    .Fields("handlinginboundid").Value = uniqueidentifier.NewId
                    .Fields("blib_id").Value = "{" & blib_id & "}"
                    ' Uses the month of uniqueidentifier.Getdate and the count taken at the start,
                    ' just as the confirmed branch does, so both branches number rows the same
                    ' way.
                    .Fields("no").Value = "CNIN" & CDate(uniqueidentifier.Getdate).Month.ToString & str_So
                    .Fields("ngay").Value = CDate(uniqueidentifier.Getdate).Date
                    .Fields("customerid").Value = "{" & ds_clearing.Tables(0).Rows(i).Item("customeridCredit").ToString & "}"
                    .Fields("unit").Value = ds_clearing.Tables(0).Rows(i).Item("container_type").ToString
                    .Fields("agencyname").Value = ds_clearing.Tables(0).Rows(i).Item("notebuy").ToString
                    .Fields("pricecredittruocthue").Value = ds_clearing.Tables(0).Rows(i).Item("pricebuytruocthue").ToString
                    .Fields("taxpricecredit").Value = ds_clearing.Tables(0).Rows(i).Item("taxpricebuy").ToString
                    .Fields("pricecredit").Value = ds_clearing.Tables(0).Rows(i).Item("pricebuy").ToString
                    .Fields("pricedebittruocthue").Value = "0"
                    .Fields("taxpricedebit").Value = "0"
                    .Fields("pricedebit").Value = "0"
                    .Fields("quantity").Value = ds_clearing.Tables(0).Rows(i).Item("quantity").ToString
                    .Fields("tax").Value = "0"
                    .Fields("currency").Value = ds_clearing.Tables(0).Rows(i).Item("currency").ToString
                    .Fields("remarks").Value = ds_clearing.Tables(0).Rows(i).Item("remarks").ToString
                    .Fields("remarkscredit").Value = ds_clearing.Tables(0).Rows(i).Item("remarkscredit").ToString
                    .Fields("charge_code").Value = ds_clearing.Tables(0).Rows(i).Item("items").ToString
                    .Fields("thanhtoan").Value = False
                    .Fields("chungtu").Value = ""
                    .Fields("ngaythanhtoan").Value = "" ' Dữ liệu kiểu ngày
                    .Fields("soptpc").Value = ""
                    .Fields("checkprint").Value = True
                    .Update()
                End With
                rsdtb.Close()
                'ghi phiếu thu
                strsqlfr = "SELECT top 1 * "
                strsqlfr = strsqlfr & "FROM handlinginbound "
                rsdtb.Open(strsqlfr, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
                With rsdtb
                    .AddNew()
                    .Fields("handlinginboundid").Value = uniqueidentifier.NewId
                    .Fields("blib_id").Value = "{" & blib_id & "}"
                    ' DNIN with the same month and count pairs this debit row with the credit row
                    ' just written.
                    .Fields("no").Value = "DNIN" & CDate(uniqueidentifier.Getdate).Month.ToString & str_So
                    .Fields("ngay").Value = CDate(uniqueidentifier.Getdate).Date
                    .Fields("customerid").Value = "{" & ds_clearing.Tables(0).Rows(i).Item("customeridDebit").ToString & "}"
                    .Fields("unit").Value = ds_clearing.Tables(0).Rows(i).Item("container_type").ToString
                    .Fields("agencyname").Value = ds_clearing.Tables(0).Rows(i).Item("notesale").ToString
                    .Fields("quantity").Value = ds_clearing.Tables(0).Rows(i).Item("quantity").ToString
                    .Fields("pricedebittruocthue").Value = ds_clearing.Tables(0).Rows(i).Item("pricebantruocthue").ToString
                    .Fields("taxpricedebit").Value = ds_clearing.Tables(0).Rows(i).Item("taxpriceban").ToString
                    .Fields("pricedebit").Value = ds_clearing.Tables(0).Rows(i).Item("pricesale").ToString
                    .Fields("pricecredittruocthue").Value = "0"
                    .Fields("taxpricecredit").Value = "0"
                    .Fields("pricecredit").Value = "0"
                    .Fields("tax").Value = "0"
                    .Fields("currency").Value = ds_clearing.Tables(0).Rows(i).Item("currency").ToString
                    .Fields("remarks").Value = ds_clearing.Tables(0).Rows(i).Item("remarks").ToString
                    .Fields("remarkscredit").Value = ds_clearing.Tables(0).Rows(i).Item("remarkscredit").ToString
                    .Fields("charge_code").Value = ds_clearing.Tables(0).Rows(i).Item("items").ToString
                    .Fields("thanhtoan").Value = False
                    .Fields("chungtu").Value = ""
                    .Fields("ngaythanhtoan").Value = "" ' Dữ liệu kiểu ngày
                    .Fields("soptpc").Value = ""
                    .Fields("checkprint").Value = True
                    .Update()
                    check_update = True
                End With
                rsdtb.Close()

            Next
        End If
        Finally
            ' Runs even when an Update throws. It matters most when an error leaves the recordset
            ' open in the middle of a row.
            CloseRecordset(rsdtb)
        End Try
        If check_update Then
            ' The message appears only when a debit row was saved. That needs at least one charge
            ' and, on a bill already priced, an OK answer.
            DisplayMessage(True, "Debit/Credit OK.", "", 48)
        End If

        ' Reloads the lines of this bill, passing QueryPort an extra condition on
        ' handlinginbound.blib_id that starts with " and ". This also runs when the user declined,
        ' so the grid shows the bill either way.
        QueryPort(" and handlinginbound.blib_id='" & Replace(blib_id, "'", "''") & "'", 1, 0)
    End Sub

    Private Sub RefreshToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshToolStripMenuItem.Click
    End Sub

    Private Sub fraUpdate_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fraUpdate.Enter

    End Sub

    ''' <summary>
    ''' The debit total is quantity × pre-tax price, plus the tax percent of that amount, rounded to
    ''' two decimals by FormatNumber.
    ''' </summary>
    Private Sub txtPriceDebitTruocthue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPriceDebitTruocthue.TextChanged
        Try
            ' For example, quantity 2, pre-tax price 100 and tax 10 give 200 + 10 × 200 / 100 =
            ' 220, shown as 220.00. If any of the three boxes is empty or not a number, CDbl
            ' throws, the Catch ignores it, and txtPrice keeps its old text.
            txtPrice.Text = FormatNumber((CDbl(txtQuantity.Text) * CDbl(txtPriceDebitTruocthue.Text)) + CDbl(txtTaxPricedebit.Text) * (CDbl(txtQuantity.Text) * CDbl(txtPriceDebitTruocthue.Text)) / 100, 2)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same formula as the pre-tax handler, so editing either the debit price or the debit
    ''' tax refreshes txtPrice.
    ''' </summary>
    Private Sub txtTaxPricedebit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTaxPricedebit.TextChanged
        Try
            txtPrice.Text = FormatNumber((CDbl(txtQuantity.Text) * CDbl(txtPriceDebitTruocthue.Text)) + CDbl(txtTaxPricedebit.Text) * (CDbl(txtQuantity.Text) * CDbl(txtPriceDebitTruocthue.Text)) / 100, 2)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub txtPriceCreditTruocThue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPriceCreditTruocThue.TextChanged
        Try
            ' The credit total uses the same formula with the credit boxes, and the credit tax
            ' box's handler uses it too, so a change to either box refreshes the credit total.
            txtpricecredit.Text = FormatNumber((CDbl(txtQuantity.Text) * CDbl(txtPriceCreditTruocThue.Text)) + CDbl(txtTaxPriceCredit.Text) * (CDbl(txtQuantity.Text) * CDbl(txtPriceCreditTruocThue.Text)) / 100, 2)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtTaxPriceCredit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTaxPriceCredit.TextChanged
        Try
            txtpricecredit.Text = FormatNumber((CDbl(txtQuantity.Text) * CDbl(txtPriceCreditTruocThue.Text)) + CDbl(txtTaxPriceCredit.Text) * (CDbl(txtQuantity.Text) * CDbl(txtPriceCreditTruocThue.Text)) / 100, 2)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing, so changing the quantity alone leaves both totals as they were until a price
    ''' or tax box is edited.
    ''' </summary>
    Private Sub txtQuantity_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtQuantity.TextChanged

    End Sub

    Private Sub dgdNumber_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdNumber.CellContentClick
        Dim i As Integer
        ' The row comes from the grid's current row rather than from the event arguments, and the
        ' note number is read from its "so" column.
        i = dgdNumber.CurrentRow.Index
        Dim no As String
        no = dgdNumber.Item("so", i).Value.ToString

        ' Reloads only lines with exactly that number. Credit and debit numbers differ by prefix,
        ' so a click shows the rows written under one prefix, with the value's quotes doubled as
        ' elsewhere.
        QueryPort(" and handlinginbound.no='" & Replace(no, "'", "''") & "'", 1, 0)
    End Sub

End Class

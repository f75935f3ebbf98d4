''' <summary>
''' Builds payment-status reports in the grid dgdListCongno from charge lines stored in the
''' database, and lets the user export the grid or close the form. Each report handler clears the
''' grid and reads shipment headers (outbound, inbound or logistics). For each header it reads the
''' freight lines on one side ('Debit' or 'Credit'), looks up each line's customer for a day
''' allowance and company name, looks up the charge for the item name, and appends one grid row per
''' unpaid line. Unless chkallHCN is checked, a line appears only once the current date has reached
''' the header's sailing date plus the customer's allowance. The freight handlers differ only in how
''' headers are filtered (no filter with an optional customer, a ref substring, or a date range) and
''' in the outbound or inbound column names. SoDong tracks the row being written, and the load
''' handler fills the two customer combo boxes that the unfiltered reports read.
''' </summary>
Public Class frmThongbaocongno

    ''' <summary>
    ''' Closes the form. Any exception raised while closing is caught and discarded, so this click
    ''' never shows an error.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Debit report over all outbound shipments, optionally limited to one customer through
    ''' chkCusThu and cbocus. Work flows from header to freight line to customer to charge. It runs
    ''' one customer query per freight line and one charge query per listed line, so the number of
    ''' queries grows with the number of lines. An exception not caught by an inner Try stops the
    ''' fill, shows its message, and leaves any rows already added in the grid.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' Each name gets its own new DataSet. All three are replaced by ReadDataSet results
            ' before anything is read from them.
            Dim dttOut, dttoutfreigt, dttCharge As New DataSet
            Dim SoDong As Integer
            ' SoDong is the grid index of the row being filled. It starts at 0 because the grid is
            ' emptied on the next line.
            SoDong = 0
            ' Clearing first keeps rows from an earlier report out of this one and makes the next
            ' added row index 0, in step with SoDong.
            dgdListCongno.Rows.Clear()
            Dim sql, sqlOutFre, sqlCharge As String
            ' No WHERE clause, so every outbound header is visited. Any customer restriction is
            ' applied in the per-header freight query instead.
            sql = "select * from outbound "
            dttOut = ReadDataSet(sql)
            ' Outer loop over headers. Rows are appended in header order, then in the order the
            ' freight query returns each header's lines.
            For i As Integer = 0 To dttOut.Tables(0).Rows.Count - 1
                ' When chkCusThu is checked, the freight query also requires customerid to equal
                ' the id that FindValueID returns for the text now shown in cbocus, so only that
                ' customer's debit lines are examined.
                If chkCusThu.Checked Then
                    ' blob_id is the outbound key matched against outboundfreight.outboundid. Only
                    ' lines marked debitcredit='Debit' are fetched for this report.
                    sqlOutFre = " select * from outboundfreight where outboundid='" & dttOut.Tables(0).Rows(i).Item("blob_id").ToString & "' and debitcredit='Debit' and customerid='" & FindValueID(cbocus, cbocus.Text) & "'"
                Else
                    ' Unchecked: every debit line of this header is fetched, whatever its
                    ' customer.
                    sqlOutFre = " select * from outboundfreight where outboundid='" & dttOut.Tables(0).Rows(i).Item("blob_id").ToString & "' and debitcredit='Debit'"
                End If
                dttoutfreigt = ReadDataSet(sqlOutFre)
                ' A header with no matching freight lines adds nothing to the grid.
                If dttoutfreigt.Tables(0).Rows.Count > 0 Then
                    For j As Integer = 0 To dttoutfreigt.Tables(0).Rows.Count - 1
                        ' A fresh DataSet per line. It is overwritten by the lookup result
                        ' straight away.
                        Dim ChameCus As New DataSet
                        Dim sqlCham As String
                        ' The customer is read per freight line, not per header, because each line
                        ' carries its own customerid. The same customer may be queried many times
                        ' in one report.
                        sqlCham = " select * from customer where customer_id= '" & dttoutfreigt.Tables(0).Rows(j).Item("customerid").ToString & "'"
                        ChameCus = ReadDataSet(sqlCham)
                        ' hanconano holds the customer's day allowance, which is added to the
                        ' sailing date in the due test below. It is always assigned in either the
                        ' Try or the Catch before use.
                        Dim hanconano As Integer
                        Try
                            ' The hancongno text is converted implicitly to Integer, so "30"
                            ' becomes 30. A missing customer row (Rows(0) out of range), a null or
                            ' empty value, or non-numeric text throws, and the Catch then supplies
                            ' 0.
                            hanconano = ChameCus.Tables(0).Rows(0).Item("hancongno").ToString
                        Catch ex As Exception
                            ' With an allowance of 0, the line counts as due from its sailing date
                            ' onward.
                            hanconano = 0
                        End Try
                        ' Only lines whose paycheck converts to the text "False" are listed. A
                        ' Boolean True prints as "True" and a database null prints as an empty
                        ' string, so both kinds of line are skipped.
                        If dttoutfreigt.Tables(0).Rows(j).Item("paycheck").ToString = "False" Then
                            ' When chkallHCN is checked, every unpaid line is listed without
                            ' looking at dates. When it is unchecked, the Else branch applies the
                            ' due-date test.
                            If chkallHCN.Checked Then
                                ' Rows.Add(1) appends one row. That row has index SoDong because
                                ' the grid started empty and SoDong rises by exactly one per added
                                ' row.
                                dgdListCongno.Rows.Add(1)
                                ' Header fields fill refno, mbl, hbl and etd. For outbound
                                ' headers, mbl comes from MBLCarrier and hbl from MBLMAWB.
                                dgdListCongno.Item("refno", SoDong).Value = dttOut.Tables(0).Rows(i).Item("ref").ToString
                                ' Column names here are outbound-specific. The inbound handlers
                                ' read MBL and HBL instead.
                                dgdListCongno.Item("mbl", SoDong).Value = dttOut.Tables(0).Rows(i).Item("MBLCarrier").ToString
                                dgdListCongno.Item("hbl", SoDong).Value = dttOut.Tables(0).Rows(i).Item("MBLMAWB").ToString
                                ' etd shows the sailingdate text as stored, with no date
                                ' formatting.
                                dgdListCongno.Item("etd", SoDong).Value = dttOut.Tables(0).Rows(i).Item("sailingdate").ToString
                                Try
                                    ' If the customer lookup found no row, the company cell is
                                    ' left blank rather than aborting the report.
                                    dgdListCongno.Item("company", SoDong).Value = ChameCus.Tables(0).Rows(0).Item("company").ToString
                                Catch ex As Exception
                                End Try
                                ' Routing is pol and pod joined by a hyphen. Two empty values give
                                ' just "-".
                                dgdListCongno.Item("routing", SoDong).Value = dttOut.Tables(0).Rows(i).Item("pol").ToString & "-" & dttOut.Tables(0).Rows(i).Item("pod").ToString
                                ' The freight line's itemid is used as the charge_id whose charge
                                ' name fills the items column.
                                sqlCharge = "select * from charge where charge_id='" & dttoutfreigt.Tables(0).Rows(j).Item("itemid").ToString & "' "
                                dttCharge = ReadDataSet(sqlCharge)
                                Try
                                    ' If no charge row is found, items stays blank and the row is
                                    ' still kept.
                                    dgdListCongno.Item("items", SoDong).Value = dttCharge.Tables(0).Rows(0).Item("charge").ToString
                                Catch ex As Exception
                                End Try
                                ' Currency is written as the literal VND on every row. The amounts
                                ' below are shown as stored, with no conversion.
                                dgdListCongno.Item("cur", SoDong).Value = "VND"
                                dgdListCongno.Item("quantity", SoDong).Value = dttoutfreigt.Tables(0).Rows(j).Item("quantity").ToString
                                ' eta is written here after routing. The column is set by name, so
                                ' the order of these assignments does not change the result.
                                dgdListCongno.Item("eta", SoDong).Value = dttOut.Tables(0).Rows(i).Item("eta").ToString
                                ' FormatNumber with 3 decimal places: a stored 1500000 is shown as
                                ' 1,500,000.000 under a culture that groups with commas. Text that
                                ' is not numeric, including an empty string, throws and ends the
                                ' whole fill through the outer Catch.
                                dgdListCongno.Item("thanhtien", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("pricenotaxvnd").ToString, 3)
                                ' tienthue takes the line's pricethue value with the same
                                ' 3-decimal formatting and the same failure on non-numeric text.
                                dgdListCongno.Item("tienthue", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("pricethue").ToString, 3)
                                ' tongtien takes the line's price column, so the grid shows
                                ' pre-tax, tax and total side by side exactly as stored.
                                dgdListCongno.Item("tongtien", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("price").ToString, 3)
                                ' The allowance that was used is shown as text, so a user can see
                                ' which limit applied to the row. It shows 0 when the customer
                                ' lookup failed.
                                dgdListCongno.Item("hancongno", SoDong).Value = hanconano.ToString
                                ' Advance only after all cells of the row are written, so the next
                                ' Rows.Add and SoDong stay in step.
                                SoDong += 1
                            Else
                                ' Due test: the value from uniqueidentifier.Getdate, converted
                                ' with CDate, must be on or after sailingdate plus hanconano days.
                                ' With a 30-day allowance, a line is hidden on day 29 after
                                ' sailing and shown from day 30 on, since the test uses >=. A
                                ' sailingdate text that CDate cannot parse throws and stops the
                                ' fill.
                                If CDate(uniqueidentifier.Getdate) >= CDate(dttOut.Tables(0).Rows(i).Item("sailingdate").ToString).AddDays(hanconano) Then
                                    ' This branch writes the same row layout as the chkallHCN
                                    ' branch. Any column change must be made in both branches to
                                    ' keep the two modes alike.
                                    dgdListCongno.Rows.Add(1)
                                    dgdListCongno.Item("refno", SoDong).Value = dttOut.Tables(0).Rows(i).Item("ref").ToString
                                    dgdListCongno.Item("mbl", SoDong).Value = dttOut.Tables(0).Rows(i).Item("MBLCarrier").ToString
                                    dgdListCongno.Item("hbl", SoDong).Value = dttOut.Tables(0).Rows(i).Item("MBLMAWB").ToString
                                    dgdListCongno.Item("etd", SoDong).Value = dttOut.Tables(0).Rows(i).Item("sailingdate").ToString
                                    Try
                                        dgdListCongno.Item("company", SoDong).Value = ChameCus.Tables(0).Rows(0).Item("company").ToString
                                    Catch ex As Exception
                                    End Try
                                    dgdListCongno.Item("routing", SoDong).Value = dttOut.Tables(0).Rows(i).Item("pol").ToString & "-" & dttOut.Tables(0).Rows(i).Item("pod").ToString
                                    sqlCharge = "select * from charge where charge_id='" & dttoutfreigt.Tables(0).Rows(j).Item("itemid").ToString & "' "
                                    ' The charge lookup runs only for lines that pass the due
                                    ' test, so hidden lines cost only the customer query.
                                    dttCharge = ReadDataSet(sqlCharge)
                                    Try
                                        dgdListCongno.Item("items", SoDong).Value = dttCharge.Tables(0).Rows(0).Item("charge").ToString
                                    Catch ex As Exception
                                    End Try
                                    dgdListCongno.Item("cur", SoDong).Value = "VND"
                                    dgdListCongno.Item("quantity", SoDong).Value = dttoutfreigt.Tables(0).Rows(j).Item("quantity").ToString
                                    dgdListCongno.Item("eta", SoDong).Value = dttOut.Tables(0).Rows(i).Item("eta").ToString
                                    dgdListCongno.Item("thanhtien", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("pricenotaxvnd").ToString, 3)
                                    dgdListCongno.Item("tienthue", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("pricethue").ToString, 3)
                                    dgdListCongno.Item("tongtien", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("price").ToString, 3)
                                    dgdListCongno.Item("hancongno", SoDong).Value = hanconano.ToString
                                    SoDong += 1
                                End If
                            End If

                        End If
                    Next
                End If
            Next
            ' InsertAutoNumberToGrid is called after the loops, so it works on the final set of
            ' rows. Clearing the grid at the start of the next report discards its output too.
            InsertAutoNumberToGrid(dgdListCongno)
        Catch ex As Exception
            ' Err.Description holds the message of the exception just caught, and it is passed to
            ' DisplayMessage for the user.
            DisplayMessage(True, Err.Description, "", 48)
        End Try

    End Sub

    ''' <summary>
    ''' Passes the grid as it stands, together with this form, to ExportExecel. It therefore acts on
    ''' whichever report was filled last, or on an empty grid if none has run.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ExportExecel(dgdListCongno, Me)
        Catch ex As Exception
            ' Any exception from ExportExecel is reported to the user through the same
            ' DisplayMessage call the report handlers use.
            DisplayMessage(True, Err.Description, "", 48)
        End Try

    End Sub

    ''' <summary>
    ''' Debit report over all inbound shipments, the inbound counterpart of the outbound debit
    ''' handler. It uses the same chkCusThu and cbocus customer filter, the same chkallHCN switch
    ''' and the same due test, but reads the inbound and inboundfreight tables and their column
    ''' names.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            Dim dttin, dttinfreigt, dttCharge As New DataSet
            Dim SoDong As Integer
            ' SoDong starts at 0, matching the grid emptied on the next line.
            SoDong = 0
            ' Removes the previous report's rows so that SoDong indexes match grid indexes from 0.
            dgdListCongno.Rows.Clear()
            Dim sql, sqlInFre, sqlCharge As String
            ' Reads every inbound header. Restriction happens only through the freight query
            ' below.
            sql = "select * from inbound "
            dttin = ReadDataSet(sql)
            For i As Integer = 0 To dttin.Tables(0).Rows.Count - 1
                ' A checked chkCusThu adds customerid equal to the id that FindValueID gives for
                ' cbocus's shown text, so only that customer's debit lines come back.
                If chkCusThu.Checked Then
                    ' blib_id is the inbound key matched against inboundfreight.inboundid. The
                    ' outbound handlers use blob_id instead.
                    sqlInFre = " select * from inboundfreight where inboundid='" & dttin.Tables(0).Rows(i).Item("blib_id").ToString & "' and debitcredit='Debit' and customerid='" & FindValueID(cbocus, cbocus.Text) & "'"
                Else
                    ' Unchecked: all debit lines of the header are returned, for any customer.
                    sqlInFre = " select * from inboundfreight where inboundid='" & dttin.Tables(0).Rows(i).Item("blib_id").ToString & "' and debitcredit='Debit'"
                End If

                dttinfreigt = ReadDataSet(sqlInFre)
                ' A header without debit lines adds no rows.
                If dttinfreigt.Tables(0).Rows.Count > 0 Then
                    For j As Integer = 0 To dttinfreigt.Tables(0).Rows.Count - 1
                        Dim ChameCus As New DataSet
                        Dim sqlCham As String
                        ' The customer is fetched per freight line because each line names its own
                        ' customer.
                        sqlCham = " select * from customer where customer_id= '" & dttinfreigt.Tables(0).Rows(j).Item("customerid").ToString & "'"
                        ChameCus = ReadDataSet(sqlCham)
                        Dim hanconano As Integer
                        Try
                            ' Implicit text-to-Integer conversion of hancongno. A missing customer
                            ' row, a null value or non-numeric text lands in the Catch.
                            hanconano = ChameCus.Tables(0).Rows(0).Item("hancongno").ToString
                        Catch ex As Exception
                            ' Falls back to a 0-day allowance, which makes the line due from its
                            ' sailing date.
                            hanconano = 0
                        End Try
                        ' Paid lines, and lines whose paycheck is null, do not print "False" and
                        ' are left out.
                        If dttinfreigt.Tables(0).Rows(j).Item("paycheck").ToString = "False" Then
                            ' When checked, the date test is skipped and every unpaid line is
                            ' listed.
                            If chkallHCN.Checked Then
                                dgdListCongno.Rows.Add(1)
                                dgdListCongno.Item("refno", SoDong).Value = dttin.Tables(0).Rows(i).Item("ref").ToString
                                ' Inbound headers supply MBL and HBL directly, unlike outbound's
                                ' MBLCarrier and MBLMAWB.
                                dgdListCongno.Item("mbl", SoDong).Value = dttin.Tables(0).Rows(i).Item("MBL").ToString
                                dgdListCongno.Item("hbl", SoDong).Value = dttin.Tables(0).Rows(i).Item("HBL").ToString
                                ' etd shows the header's sailingdate, and the next line shows its
                                ' eta, both as stored text.
                                dgdListCongno.Item("etd", SoDong).Value = dttin.Tables(0).Rows(i).Item("sailingdate").ToString
                                dgdListCongno.Item("eta", SoDong).Value = dttin.Tables(0).Rows(i).Item("eta").ToString
                                dgdListCongno.Item("routing", SoDong).Value = dttin.Tables(0).Rows(i).Item("pol").ToString & "-" & dttin.Tables(0).Rows(i).Item("pod").ToString
                                ' The charge name for the items column is found through the line's
                                ' itemid.
                                sqlCharge = "select * from charge where charge_id='" & dttinfreigt.Tables(0).Rows(j).Item("itemid").ToString & "' "
                                dttCharge = ReadDataSet(sqlCharge)
                                Try
                                    ' A missing charge row leaves items empty without dropping the
                                    ' row.
                                    dgdListCongno.Item("items", SoDong).Value = dttCharge.Tables(0).Rows(0).Item("charge").ToString
                                Catch ex As Exception
                                End Try
                                Try
                                    ' The company cell is left empty if no customer row was found.
                                    dgdListCongno.Item("company", SoDong).Value = ChameCus.Tables(0).Rows(0).Item("company").ToString
                                Catch ex As Exception
                                End Try
                                ' Currency is fixed to VND, as in the outbound reports.
                                dgdListCongno.Item("cur", SoDong).Value = "VND"
                                dgdListCongno.Item("quantity", SoDong).Value = dttinfreigt.Tables(0).Rows(j).Item("quantity").ToString
                                ' Amount cells use FormatNumber with 3 decimals. A non-numeric
                                ' value aborts the remaining fill through the outer Catch.
                                dgdListCongno.Item("thanhtien", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("pricenotaxvnd").ToString, 3)
                                dgdListCongno.Item("tienthue", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("pricethue").ToString, 3)
                                dgdListCongno.Item("tongtien", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("price").ToString, 3)
                                ' Shows the allowance that was applied, or 0 when the lookup
                                ' failed.
                                dgdListCongno.Item("hancongno", SoDong).Value = hanconano.ToString
                                ' Moves to the next row index only after this row is complete.
                                SoDong += 1
                            Else
                                ' The due date is computed from the inbound header's sailingdate,
                                ' not its eta. With a 0-day allowance, a line shows once the
                                ' current date reaches the sailing date.
                                If CDate(uniqueidentifier.Getdate) >= CDate(dttin.Tables(0).Rows(i).Item("sailingdate").ToString).AddDays(hanconano) Then
                                    ' Same layout as the branch above. Edits to columns must be
                                    ' mirrored there.
                                    dgdListCongno.Rows.Add(1)
                                    dgdListCongno.Item("refno", SoDong).Value = dttin.Tables(0).Rows(i).Item("ref").ToString
                                    dgdListCongno.Item("mbl", SoDong).Value = dttin.Tables(0).Rows(i).Item("MBL").ToString
                                    dgdListCongno.Item("hbl", SoDong).Value = dttin.Tables(0).Rows(i).Item("HBL").ToString
                                    dgdListCongno.Item("etd", SoDong).Value = dttin.Tables(0).Rows(i).Item("sailingdate").ToString
                                    dgdListCongno.Item("eta", SoDong).Value = dttin.Tables(0).Rows(i).Item("eta").ToString
                                    dgdListCongno.Item("routing", SoDong).Value = dttin.Tables(0).Rows(i).Item("pol").ToString & "-" & dttin.Tables(0).Rows(i).Item("pod").ToString
                                    sqlCharge = "select * from charge where charge_id='" & dttinfreigt.Tables(0).Rows(j).Item("itemid").ToString & "' "
                                    dttCharge = ReadDataSet(sqlCharge)
                                    Try
                                        dgdListCongno.Item("items", SoDong).Value = dttCharge.Tables(0).Rows(0).Item("charge").ToString
                                    Catch ex As Exception
                                    End Try
                                    Try
                                        dgdListCongno.Item("company", SoDong).Value = ChameCus.Tables(0).Rows(0).Item("company").ToString
                                    Catch ex As Exception
                                    End Try
                                    dgdListCongno.Item("cur", SoDong).Value = "VND"
                                    dgdListCongno.Item("quantity", SoDong).Value = dttinfreigt.Tables(0).Rows(j).Item("quantity").ToString
                                    dgdListCongno.Item("thanhtien", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("pricenotaxvnd").ToString, 3)
                                    dgdListCongno.Item("tienthue", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("pricethue").ToString, 3)
                                    dgdListCongno.Item("tongtien", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("price").ToString, 3)
                                    dgdListCongno.Item("hancongno", SoDong).Value = hanconano.ToString
                                    SoDong += 1
                                End If
                            End If
                        End If
                    Next
                End If
            Next
            ' Numbers the rows once the grid is final.
            InsertAutoNumberToGrid(dgdListCongno)
        Catch ex As Exception
            ' Shows the message of whatever stopped the fill. Rows added before the failure stay
            ' visible.
            DisplayMessage(True, Err.Description, "", 48)
        End Try

    End Sub

    ''' <summary>
    ''' Debit report from the logistics table, where each row carries twelve numbered debit slots
    ''' instead of separate freight lines. It ignores chkCusThu and chkallHCN, always applies the
    ''' due test, takes item, currency and amounts from the slot columns, and writes unitprice,
    ''' pricenotax, price and tax instead of the freight reports' columns. Unlike the freight
    ''' reports, it does not call InsertAutoNumberToGrid after filling.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            Dim dtt As New DataSet
            ' i is declared at method scope for the outer loop. SoDong is the row being written.
            Dim i, SoDong As Integer
            SoDong = 0
            ' Emptying the grid keeps SoDong and the grid's row indexes equal from 0.
            dgdListCongno.Rows.Clear()
            Dim sql As String
            ' Every logistics row is read. There is no customer, ref or date filter.
            sql = "select * from logistics "
            dtt = ReadDataSet(sql)
            For i = 0 To dtt.Tables(0).Rows.Count - 1

                ' k runs from 1 to 12 and is appended to each column name. For k = 3 the code
                ' reads customeriddebit3, paycheckdebit3, quantitydebit3 and so on, so all twelve
                ' numbered column sets must exist or the first missing name throws.
                For k As Integer = 1 To 12
                    Dim ChameCus As New DataSet
                    Dim sqlCham As String
                    ' One customer query per slot, including slots that the checks below will
                    ' skip.
                    sqlCham = " select * from customer where customer_id= '" & dtt.Tables(0).Rows(i).Item("customeriddebit" & k.ToString).ToString & "'"
                    ChameCus = ReadDataSet(sqlCham)
                    ' The "= 0" matters: a Visual Basic local declared in a loop body without an
                    ' initializer keeps its value between iterations. Without it, a slot with no
                    ' customer row would reuse the previous slot's allowance.
                    Dim hanconano As Integer = 0
                    ' hancongno is read only when a customer row exists. The Try still catches
                    ' empty or non-numeric values.
                    If ChameCus.Tables(0).Rows.Count > 0 Then
                        Try
                            ' Implicit conversion from text to Integer. Failure leaves the
                            ' allowance at 0.
                            hanconano = ChameCus.Tables(0).Rows(0).Item("hancongno").ToString
                        Catch ex As Exception
                            hanconano = 0
                        End Try
                    End If
                    ' A slot is listed only when its paycheck prints "False" and its quantity text
                    ' is neither "0" nor empty. And evaluates all three comparisons; each is a
                    ' plain string comparison, so none of them throws.
                    If dtt.Tables(0).Rows(i).Item("paycheckdebit" & k.ToString).ToString = "False" And dtt.Tables(0).Rows(i).Item("quantitydebit" & k.ToString).ToString <> "0" And dtt.Tables(0).Rows(i).Item("quantitydebit" & k.ToString).ToString <> "" Then
                        ' The due test is always applied here: the current date must reach
                        ' sailingdate plus the allowance. A slot with no matching customer is due
                        ' from its sailing date.
                        If CDate(uniqueidentifier.Getdate) >= CDate(dtt.Tables(0).Rows(i).Item("sailingdate").ToString).AddDays(hanconano) Then
                            ' One grid row per qualifying slot, so a single logistics row can add
                            ' up to twelve grid rows.
                            dgdListCongno.Rows.Add(1)
                            dgdListCongno.Item("refno", SoDong).Value = dtt.Tables(0).Rows(i).Item("ref").ToString
                            ' Header fields are read from MBL and hBL. Column lookup in a DataRow
                            ' ignores case, so hBL reads the same column as HBL.
                            dgdListCongno.Item("mbl", SoDong).Value = dtt.Tables(0).Rows(i).Item("MBL").ToString
                            dgdListCongno.Item("hbl", SoDong).Value = dtt.Tables(0).Rows(i).Item("hBL").ToString
                            dgdListCongno.Item("etd", SoDong).Value = dtt.Tables(0).Rows(i).Item("sailingdate").ToString
                            dgdListCongno.Item("eta", SoDong).Value = dtt.Tables(0).Rows(i).Item("eta").ToString
                            ' The item name comes directly from itemsdebit for this slot, with no
                            ' lookup in the charge table.
                            dgdListCongno.Item("items", SoDong).Value = dtt.Tables(0).Rows(i).Item("itemsdebit" & k.ToString).ToString
                            ' Currency comes from the slot itself, unlike the freight reports that
                            ' always write VND.
                            dgdListCongno.Item("cur", SoDong).Value = dtt.Tables(0).Rows(i).Item("currencydebit" & k.ToString).ToString
                            ' Quantity and the amount cells below are copied as stored text,
                            ' without FormatNumber, so an unusual value shows as is instead of
                            ' stopping the fill.
                            dgdListCongno.Item("quantity", SoDong).Value = dtt.Tables(0).Rows(i).Item("quantitydebit" & k.ToString).ToString
                            dgdListCongno.Item("unitprice", SoDong).Value = dtt.Tables(0).Rows(i).Item("unitpricedebit" & k.ToString).ToString
                            ' pricetruocthuedebit fills the pricenotax column.
                            dgdListCongno.Item("pricenotax", SoDong).Value = dtt.Tables(0).Rows(i).Item("pricetruocthuedebit" & k.ToString).ToString
                            dgdListCongno.Item("price", SoDong).Value = dtt.Tables(0).Rows(i).Item("pricedebit" & k.ToString).ToString
                            ' taxpricedebit fills the tax column. Routing and hancongno are not
                            ' set by this report.
                            dgdListCongno.Item("tax", SoDong).Value = dtt.Tables(0).Rows(i).Item("taxpricedebit" & k.ToString).ToString
                            Try
                                ' The company cell stays blank when the slot's customer lookup
                                ' returned no row.
                                dgdListCongno.Item("company", SoDong).Value = ChameCus.Tables(0).Rows(0).Item("company").ToString
                            Catch ex As Exception
                            End Try
                            ' Incremented only for added rows, keeping the next Rows.Add index in
                            ' step.
                            SoDong += 1
                        End If
                    End If
                Next
            Next

        Catch ex As Exception
            ' Shows the message of the exception that ended the fill.
            DisplayMessage(True, Err.Description, "", 48)
        End Try


    End Sub

    ''' <summary>
    ''' Debit report over outbound shipments whose ref contains the text in txtref. It uses no
    ''' customer filter, but still honours chkallHCN and the due test, and fills the same columns as
    ''' the all-outbound debit report.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Try
            Dim dttOut, dttoutfreigt, dttCharge As New DataSet
            Dim SoDong As Integer
            ' SoDong starts at 0 because the grid is cleared next.
            SoDong = 0
            ' Clears the earlier report so row indexes start again from 0.
            dgdListCongno.Rows.Clear()
            Dim sql, sqlOutFre, sqlCharge As String
            ' Single quotes typed into txtref are doubled so the text stays inside the SQL string
            ' literal. The % wildcards make this a substring match: "123" matches any ref
            ' containing 123, and an empty box matches every non-null ref.
            sql = "select * from outbound where ref like '%" & txtref.Text.Replace("'", "''") & "%' "
            dttOut = ReadDataSet(sql)
            ' Each matching header is processed in the order the query returns it.
            For i As Integer = 0 To dttOut.Tables(0).Rows.Count - 1

                ' Only the debit side of each header is fetched. chkCusThu and cbocus play no part
                ' in this report.
                sqlOutFre = " select * from outboundfreight where outboundid='" & dttOut.Tables(0).Rows(i).Item("blob_id").ToString & "' and debitcredit='Debit'"


                dttoutfreigt = ReadDataSet(sqlOutFre)
                ' Headers without debit lines add nothing.
                If dttoutfreigt.Tables(0).Rows.Count > 0 Then
                    For j As Integer = 0 To dttoutfreigt.Tables(0).Rows.Count - 1
                        Dim ChameCus As New DataSet
                        Dim sqlCham As String
                        ' Per-line customer lookup, used for both the allowance and the company
                        ' name.
                        sqlCham = " select * from customer where customer_id= '" & dttoutfreigt.Tables(0).Rows(j).Item("customerid").ToString & "'"
                        ChameCus = ReadDataSet(sqlCham)
                        Dim hanconano As Integer
                        Try
                            ' A missing customer row, a null allowance or non-numeric text all end
                            ' in the Catch below.
                            hanconano = ChameCus.Tables(0).Rows(0).Item("hancongno").ToString
                        Catch ex As Exception
                            ' Default allowance of 0 days.
                            hanconano = 0
                        End Try
                        ' Only lines whose paycheck prints "False" are considered. True and null
                        ' values are skipped.
                        If dttoutfreigt.Tables(0).Rows(j).Item("paycheck").ToString = "False" Then
                            ' chkallHCN is shared with the other reports, so its state carries
                            ' over into this search.
                            If chkallHCN.Checked Then
                                dgdListCongno.Rows.Add(1)
                                dgdListCongno.Item("refno", SoDong).Value = dttOut.Tables(0).Rows(i).Item("ref").ToString
                                ' Outbound mapping: MBLCarrier goes to mbl and MBLMAWB goes to
                                ' hbl.
                                dgdListCongno.Item("mbl", SoDong).Value = dttOut.Tables(0).Rows(i).Item("MBLCarrier").ToString
                                dgdListCongno.Item("hbl", SoDong).Value = dttOut.Tables(0).Rows(i).Item("MBLMAWB").ToString
                                dgdListCongno.Item("etd", SoDong).Value = dttOut.Tables(0).Rows(i).Item("sailingdate").ToString
                                dgdListCongno.Item("eta", SoDong).Value = dttOut.Tables(0).Rows(i).Item("eta").ToString
                                dgdListCongno.Item("routing", SoDong).Value = dttOut.Tables(0).Rows(i).Item("pol").ToString & "-" & dttOut.Tables(0).Rows(i).Item("pod").ToString
                                ' Charge lookup by the line's itemid for the items column.
                                sqlCharge = "select * from charge where charge_id='" & dttoutfreigt.Tables(0).Rows(j).Item("itemid").ToString & "' "
                                dttCharge = ReadDataSet(sqlCharge)
                                Try
                                    ' Leaves items empty when the charge id has no row.
                                    dgdListCongno.Item("items", SoDong).Value = dttCharge.Tables(0).Rows(0).Item("charge").ToString
                                Catch ex As Exception
                                End Try
                                Try
                                    ' Leaves company empty when the customer id has no row.
                                    dgdListCongno.Item("company", SoDong).Value = ChameCus.Tables(0).Rows(0).Item("company").ToString
                                Catch ex As Exception
                                End Try
                                ' VND is written for every line.
                                dgdListCongno.Item("cur", SoDong).Value = "VND"
                                dgdListCongno.Item("quantity", SoDong).Value = dttoutfreigt.Tables(0).Rows(j).Item("quantity").ToString
                                ' eta is written a second time with the same header value, so the
                                ' cell ends up the same.
                                dgdListCongno.Item("eta", SoDong).Value = dttOut.Tables(0).Rows(i).Item("eta").ToString
                                ' Formatted with 3 decimals. Non-numeric text stops the fill.
                                dgdListCongno.Item("thanhtien", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("pricenotaxvnd").ToString, 3)
                                dgdListCongno.Item("tienthue", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("pricethue").ToString, 3)
                                dgdListCongno.Item("tongtien", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("price").ToString, 3)
                                ' The allowance shown is the one used, or 0 after a failed lookup.
                                dgdListCongno.Item("hancongno", SoDong).Value = hanconano.ToString
                                SoDong += 1
                            Else
                                ' The ref match decides which headers are read. This test then
                                ' decides which of their unpaid lines are shown, so a matched ref
                                ' can still produce no rows.
                                If CDate(uniqueidentifier.Getdate) >= CDate(dttOut.Tables(0).Rows(i).Item("sailingdate").ToString).AddDays(hanconano) Then
                                    ' Same layout as the chkallHCN branch.
                                    dgdListCongno.Rows.Add(1)
                                    dgdListCongno.Item("refno", SoDong).Value = dttOut.Tables(0).Rows(i).Item("ref").ToString
                                    dgdListCongno.Item("mbl", SoDong).Value = dttOut.Tables(0).Rows(i).Item("MBLCarrier").ToString
                                    dgdListCongno.Item("hbl", SoDong).Value = dttOut.Tables(0).Rows(i).Item("MBLMAWB").ToString
                                    dgdListCongno.Item("etd", SoDong).Value = dttOut.Tables(0).Rows(i).Item("sailingdate").ToString
                                    dgdListCongno.Item("eta", SoDong).Value = dttOut.Tables(0).Rows(i).Item("eta").ToString
                                    dgdListCongno.Item("routing", SoDong).Value = dttOut.Tables(0).Rows(i).Item("pol").ToString & "-" & dttOut.Tables(0).Rows(i).Item("pod").ToString
                                    sqlCharge = "select * from charge where charge_id='" & dttoutfreigt.Tables(0).Rows(j).Item("itemid").ToString & "' "
                                    dttCharge = ReadDataSet(sqlCharge)
                                    Try
                                        dgdListCongno.Item("items", SoDong).Value = dttCharge.Tables(0).Rows(0).Item("charge").ToString
                                    Catch ex As Exception
                                    End Try
                                    Try
                                        dgdListCongno.Item("company", SoDong).Value = ChameCus.Tables(0).Rows(0).Item("company").ToString
                                    Catch ex As Exception
                                    End Try
                                    dgdListCongno.Item("cur", SoDong).Value = "VND"
                                    dgdListCongno.Item("quantity", SoDong).Value = dttoutfreigt.Tables(0).Rows(j).Item("quantity").ToString
                                    dgdListCongno.Item("eta", SoDong).Value = dttOut.Tables(0).Rows(i).Item("eta").ToString
                                    dgdListCongno.Item("thanhtien", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("pricenotaxvnd").ToString, 3)
                                    dgdListCongno.Item("tienthue", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("pricethue").ToString, 3)
                                    dgdListCongno.Item("tongtien", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("price").ToString, 3)
                                    dgdListCongno.Item("hancongno", SoDong).Value = hanconano.ToString
                                    SoDong += 1
                                End If
                            End If

                        End If
                    Next
                End If
            Next
            ' Numbering is applied to the final rows.
            InsertAutoNumberToGrid(dgdListCongno)
        Catch ex As Exception
            ' Reports the exception that interrupted the fill.
            DisplayMessage(True, Err.Description, "", 48)
        End Try

    End Sub

    ''' <summary>
    ''' Debit report over inbound shipments whose ref contains txtref's text. It is the inbound
    ''' counterpart of the outbound ref search, with blib_id, MBL and HBL in place of the outbound
    ''' columns.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            Dim dttin, dttinfreigt, dttCharge As New DataSet
            Dim SoDong As Integer
            ' SoDong restarts at 0 with the cleared grid.
            SoDong = 0
            dgdListCongno.Rows.Clear()
            Dim sql, sqlInFre, sqlCharge As String
            ' Doubled quotes keep txtref's text inside the literal. The surrounding % make it a
            ' contains match, and an empty box selects every non-null ref.
            sql = "select * from inbound where ref like '%" & txtref.Text.Replace("'", "''") & "%'"
            dttin = ReadDataSet(sql)
            For i As Integer = 0 To dttin.Tables(0).Rows.Count - 1
                ' Debit lines only. There is no customer condition here.
                sqlInFre = " select * from inboundfreight where inboundid='" & dttin.Tables(0).Rows(i).Item("blib_id").ToString & "' and debitcredit='Debit'"

                dttinfreigt = ReadDataSet(sqlInFre)
                ' An empty freight result contributes no rows.
                If dttinfreigt.Tables(0).Rows.Count > 0 Then
                    For j As Integer = 0 To dttinfreigt.Tables(0).Rows.Count - 1
                        Dim ChameCus As New DataSet
                        Dim sqlCham As String
                        ' The customer row is needed for the allowance and the company name.
                        sqlCham = " select * from customer where customer_id= '" & dttinfreigt.Tables(0).Rows(j).Item("customerid").ToString & "'"
                        ChameCus = ReadDataSet(sqlCham)
                        Dim hanconano As Integer
                        Try
                            ' Conversion failure or a missing row falls through to 0.
                            hanconano = ChameCus.Tables(0).Rows(0).Item("hancongno").ToString
                        Catch ex As Exception
                            hanconano = 0
                        End Try
                        ' Unpaid lines only, judged by the text "False".
                        If dttinfreigt.Tables(0).Rows(j).Item("paycheck").ToString = "False" Then
                            ' chkallHCN checked: list every unpaid line regardless of dates.
                            If chkallHCN.Checked Then
                                dgdListCongno.Rows.Add(1)
                                dgdListCongno.Item("refno", SoDong).Value = dttin.Tables(0).Rows(i).Item("ref").ToString
                                ' Inbound headers use MBL and HBL.
                                dgdListCongno.Item("mbl", SoDong).Value = dttin.Tables(0).Rows(i).Item("MBL").ToString
                                dgdListCongno.Item("hbl", SoDong).Value = dttin.Tables(0).Rows(i).Item("HBL").ToString
                                dgdListCongno.Item("etd", SoDong).Value = dttin.Tables(0).Rows(i).Item("sailingdate").ToString
                                dgdListCongno.Item("eta", SoDong).Value = dttin.Tables(0).Rows(i).Item("eta").ToString
                                dgdListCongno.Item("routing", SoDong).Value = dttin.Tables(0).Rows(i).Item("pol").ToString & "-" & dttin.Tables(0).Rows(i).Item("pod").ToString
                                ' Charge name lookup through itemid.
                                sqlCharge = "select * from charge where charge_id='" & dttinfreigt.Tables(0).Rows(j).Item("itemid").ToString & "' "
                                dttCharge = ReadDataSet(sqlCharge)
                                Try
                                    ' A missing charge leaves items blank.
                                    dgdListCongno.Item("items", SoDong).Value = dttCharge.Tables(0).Rows(0).Item("charge").ToString
                                Catch ex As Exception
                                End Try
                                Try
                                    ' A missing customer leaves company blank.
                                    dgdListCongno.Item("company", SoDong).Value = ChameCus.Tables(0).Rows(0).Item("company").ToString
                                Catch ex As Exception
                                End Try
                                dgdListCongno.Item("cur", SoDong).Value = "VND"
                                dgdListCongno.Item("quantity", SoDong).Value = dttinfreigt.Tables(0).Rows(j).Item("quantity").ToString
                                ' 3-decimal formatting. Non-numeric text ends the fill.
                                dgdListCongno.Item("thanhtien", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("pricenotaxvnd").ToString, 3)
                                dgdListCongno.Item("tienthue", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("pricethue").ToString, 3)
                                dgdListCongno.Item("tongtien", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("price").ToString, 3)
                                dgdListCongno.Item("hancongno", SoDong).Value = hanconano.ToString
                                ' Advance to the next row index only after this row is filled.
                                SoDong += 1
                            Else
                                ' Due when the current date is at least sailingdate plus the
                                ' allowance in days. The inbound eta is not used for this test.
                                If CDate(uniqueidentifier.Getdate) >= CDate(dttin.Tables(0).Rows(i).Item("sailingdate").ToString).AddDays(hanconano) Then
                                    ' Mirrors the chkallHCN branch row layout.
                                    dgdListCongno.Rows.Add(1)
                                    dgdListCongno.Item("refno", SoDong).Value = dttin.Tables(0).Rows(i).Item("ref").ToString
                                    dgdListCongno.Item("mbl", SoDong).Value = dttin.Tables(0).Rows(i).Item("MBL").ToString
                                    dgdListCongno.Item("hbl", SoDong).Value = dttin.Tables(0).Rows(i).Item("HBL").ToString
                                    dgdListCongno.Item("etd", SoDong).Value = dttin.Tables(0).Rows(i).Item("sailingdate").ToString
                                    dgdListCongno.Item("eta", SoDong).Value = dttin.Tables(0).Rows(i).Item("eta").ToString
                                    dgdListCongno.Item("routing", SoDong).Value = dttin.Tables(0).Rows(i).Item("pol").ToString & "-" & dttin.Tables(0).Rows(i).Item("pod").ToString
                                    sqlCharge = "select * from charge where charge_id='" & dttinfreigt.Tables(0).Rows(j).Item("itemid").ToString & "' "
                                    dttCharge = ReadDataSet(sqlCharge)
                                    Try
                                        dgdListCongno.Item("items", SoDong).Value = dttCharge.Tables(0).Rows(0).Item("charge").ToString
                                    Catch ex As Exception
                                    End Try
                                    Try
                                        dgdListCongno.Item("company", SoDong).Value = ChameCus.Tables(0).Rows(0).Item("company").ToString
                                    Catch ex As Exception
                                    End Try
                                    dgdListCongno.Item("cur", SoDong).Value = "VND"
                                    dgdListCongno.Item("quantity", SoDong).Value = dttinfreigt.Tables(0).Rows(j).Item("quantity").ToString
                                    dgdListCongno.Item("thanhtien", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("pricenotaxvnd").ToString, 3)
                                    dgdListCongno.Item("tienthue", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("pricethue").ToString, 3)
                                    dgdListCongno.Item("tongtien", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("price").ToString, 3)
                                    dgdListCongno.Item("hancongno", SoDong).Value = hanconano.ToString
                                    SoDong += 1
                                End If
                            End If
                        End If
                    Next
                End If
            Next
            ' Numbers the rows after the fill finishes.
            InsertAutoNumberToGrid(dgdListCongno)
        Catch ex As Exception
            ' Shows the error that stopped the fill.
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Sub

    ''' <summary>
    ''' Debit report over outbound shipments whose sailing date falls between dtpFrom and dtpto.
    ''' Headers are filtered by date, then each unpaid debit line goes through the same chkallHCN
    ''' switch and due test as the other outbound debit reports.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Try
            Dim dttOut, dttoutfreigt, dttCharge As New DataSet
            Dim SoDong As Integer
            ' Row counter for the grid cleared on the next line.
            SoDong = 0
            ' Starts an empty grid so that SoDong equals the new row's index.
            dgdListCongno.Rows.Clear()
            Dim sql, sqlOutFre, sqlCharge As String
            ' Both picker dates are written as yyyyMMdd with the invariant culture, a form SQL
            ' Server reads the same under any language setting. The sailingdate text is converted
            ' to datetime on the server for the comparison, and BETWEEN includes both bounds.
            sql = "select * from outbound where convert(datetime,sailingdate) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'  "
            dttOut = ReadDataSet(sql)
            ' Loops over headers whose sailing date is in range.
            For i As Integer = 0 To dttOut.Tables(0).Rows.Count - 1

                ' Every debit line of each header in range is fetched, for any customer.
                sqlOutFre = " select * from outboundfreight where outboundid='" & dttOut.Tables(0).Rows(i).Item("blob_id").ToString & "' and debitcredit='Debit'"


                dttoutfreigt = ReadDataSet(sqlOutFre)
                ' Headers without debit lines add no rows.
                If dttoutfreigt.Tables(0).Rows.Count > 0 Then
                    For j As Integer = 0 To dttoutfreigt.Tables(0).Rows.Count - 1
                        Dim ChameCus As New DataSet
                        Dim sqlCham As String
                        ' Per-line customer lookup.
                        sqlCham = " select * from customer where customer_id= '" & dttoutfreigt.Tables(0).Rows(j).Item("customerid").ToString & "'"
                        ChameCus = ReadDataSet(sqlCham)
                        Dim hanconano As Integer
                        Try
                            ' A failed lookup or conversion gives 0 through the Catch.
                            hanconano = ChameCus.Tables(0).Rows(0).Item("hancongno").ToString
                        Catch ex As Exception
                            hanconano = 0
                        End Try
                        ' Only unpaid lines (paycheck printing "False") move on.
                        If dttoutfreigt.Tables(0).Rows(j).Item("paycheck").ToString = "False" Then
                            ' When checked, lines in the date range are listed even if not yet
                            ' due.
                            If chkallHCN.Checked Then
                                dgdListCongno.Rows.Add(1)
                                dgdListCongno.Item("refno", SoDong).Value = dttOut.Tables(0).Rows(i).Item("ref").ToString
                                ' Outbound column mapping for mbl and hbl.
                                dgdListCongno.Item("mbl", SoDong).Value = dttOut.Tables(0).Rows(i).Item("MBLCarrier").ToString
                                dgdListCongno.Item("hbl", SoDong).Value = dttOut.Tables(0).Rows(i).Item("MBLMAWB").ToString
                                dgdListCongno.Item("etd", SoDong).Value = dttOut.Tables(0).Rows(i).Item("sailingdate").ToString
                                dgdListCongno.Item("eta", SoDong).Value = dttOut.Tables(0).Rows(i).Item("eta").ToString
                                dgdListCongno.Item("routing", SoDong).Value = dttOut.Tables(0).Rows(i).Item("pol").ToString & "-" & dttOut.Tables(0).Rows(i).Item("pod").ToString
                                ' Item name from the charge table via itemid.
                                sqlCharge = "select * from charge where charge_id='" & dttoutfreigt.Tables(0).Rows(j).Item("itemid").ToString & "' "
                                dttCharge = ReadDataSet(sqlCharge)
                                Try
                                    ' Blank when the charge is not found.
                                    dgdListCongno.Item("items", SoDong).Value = dttCharge.Tables(0).Rows(0).Item("charge").ToString
                                Catch ex As Exception
                                End Try
                                Try
                                    ' Blank when the customer is not found.
                                    dgdListCongno.Item("company", SoDong).Value = ChameCus.Tables(0).Rows(0).Item("company").ToString
                                Catch ex As Exception
                                End Try
                                dgdListCongno.Item("cur", SoDong).Value = "VND"
                                dgdListCongno.Item("quantity", SoDong).Value = dttoutfreigt.Tables(0).Rows(j).Item("quantity").ToString
                                ' 3 decimals. Non-numeric text throws to the outer Catch.
                                dgdListCongno.Item("thanhtien", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("pricenotaxvnd").ToString, 3)
                                dgdListCongno.Item("tienthue", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("pricethue").ToString, 3)
                                dgdListCongno.Item("tongtien", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("price").ToString, 3)
                                dgdListCongno.Item("hancongno", SoDong).Value = hanconano.ToString
                                ' Moves to the next row index.
                                SoDong += 1
                            Else
                                ' The date range only chooses headers. This test still decides
                                ' visibility, so a header sailing yesterday with a 30-day
                                ' allowance shows no rows until day 30 after sailing.
                                If CDate(uniqueidentifier.Getdate) >= CDate(dttOut.Tables(0).Rows(i).Item("sailingdate").ToString).AddDays(hanconano) Then
                                    ' Same cells as the branch above.
                                    dgdListCongno.Rows.Add(1)
                                    dgdListCongno.Item("refno", SoDong).Value = dttOut.Tables(0).Rows(i).Item("ref").ToString
                                    dgdListCongno.Item("mbl", SoDong).Value = dttOut.Tables(0).Rows(i).Item("MBLCarrier").ToString
                                    dgdListCongno.Item("hbl", SoDong).Value = dttOut.Tables(0).Rows(i).Item("MBLMAWB").ToString
                                    dgdListCongno.Item("etd", SoDong).Value = dttOut.Tables(0).Rows(i).Item("sailingdate").ToString
                                    dgdListCongno.Item("eta", SoDong).Value = dttOut.Tables(0).Rows(i).Item("eta").ToString
                                    dgdListCongno.Item("routing", SoDong).Value = dttOut.Tables(0).Rows(i).Item("pol").ToString & "-" & dttOut.Tables(0).Rows(i).Item("pod").ToString
                                    sqlCharge = "select * from charge where charge_id='" & dttoutfreigt.Tables(0).Rows(j).Item("itemid").ToString & "' "
                                    dttCharge = ReadDataSet(sqlCharge)
                                    Try
                                        dgdListCongno.Item("items", SoDong).Value = dttCharge.Tables(0).Rows(0).Item("charge").ToString
                                    Catch ex As Exception
                                    End Try
                                    Try
                                        dgdListCongno.Item("company", SoDong).Value = ChameCus.Tables(0).Rows(0).Item("company").ToString
                                    Catch ex As Exception
                                    End Try
                                    dgdListCongno.Item("cur", SoDong).Value = "VND"
                                    dgdListCongno.Item("quantity", SoDong).Value = dttoutfreigt.Tables(0).Rows(j).Item("quantity").ToString
                                    dgdListCongno.Item("thanhtien", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("pricenotaxvnd").ToString, 3)
                                    dgdListCongno.Item("tienthue", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("pricethue").ToString, 3)
                                    dgdListCongno.Item("tongtien", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("price").ToString, 3)
                                    dgdListCongno.Item("hancongno", SoDong).Value = hanconano.ToString
                                    SoDong += 1
                                End If
                            End If

                        End If
                    Next
                End If
            Next
            ' Numbering applied after all rows exist.
            InsertAutoNumberToGrid(dgdListCongno)
        Catch ex As Exception
            ' Displays the message of the stopping exception.
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Sub

    ''' <summary>
    ''' Debit report over inbound shipments whose eta falls between dtpFrom and dtpto. The range is
    ''' tested on eta, while the due test below still counts from sailingdate.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Try
            Dim dttin, dttinfreigt, dttCharge As New DataSet
            Dim SoDong As Integer
            ' SoDong starts at 0 for the cleared grid.
            SoDong = 0
            ' Grid cleared before filling.
            dgdListCongno.Rows.Clear()
            Dim sql, sqlInFre, sqlCharge As String
            ' Dates formatted as invariant yyyyMMdd. The header's eta text is converted to
            ' datetime on the server, and BETWEEN includes both ends.
            sql = "select * from inbound where convert(datetime,eta) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'"
            dttin = ReadDataSet(sql)
            For i As Integer = 0 To dttin.Tables(0).Rows.Count - 1
                ' Debit lines of each header in range, for any customer.
                sqlInFre = " select * from inboundfreight where inboundid='" & dttin.Tables(0).Rows(i).Item("blib_id").ToString & "' and debitcredit='Debit'"

                dttinfreigt = ReadDataSet(sqlInFre)
                ' No lines, no rows.
                If dttinfreigt.Tables(0).Rows.Count > 0 Then
                    For j As Integer = 0 To dttinfreigt.Tables(0).Rows.Count - 1
                        Dim ChameCus As New DataSet
                        Dim sqlCham As String
                        ' Customer lookup for allowance and company.
                        sqlCham = " select * from customer where customer_id= '" & dttinfreigt.Tables(0).Rows(j).Item("customerid").ToString & "'"
                        ChameCus = ReadDataSet(sqlCham)
                        Dim hanconano As Integer
                        Try
                            ' Text converted to Integer, with 0 on any failure.
                            hanconano = ChameCus.Tables(0).Rows(0).Item("hancongno").ToString
                        Catch ex As Exception
                            hanconano = 0
                        End Try
                        ' Only unpaid lines.
                        If dttinfreigt.Tables(0).Rows(j).Item("paycheck").ToString = "False" Then
                            ' chkallHCN lists every unpaid line in range without the due test.
                            If chkallHCN.Checked Then
                                dgdListCongno.Rows.Add(1)
                                dgdListCongno.Item("refno", SoDong).Value = dttin.Tables(0).Rows(i).Item("ref").ToString
                                ' Inbound column mapping.
                                dgdListCongno.Item("mbl", SoDong).Value = dttin.Tables(0).Rows(i).Item("MBL").ToString
                                dgdListCongno.Item("hbl", SoDong).Value = dttin.Tables(0).Rows(i).Item("HBL").ToString
                                dgdListCongno.Item("etd", SoDong).Value = dttin.Tables(0).Rows(i).Item("sailingdate").ToString
                                dgdListCongno.Item("eta", SoDong).Value = dttin.Tables(0).Rows(i).Item("eta").ToString
                                dgdListCongno.Item("routing", SoDong).Value = dttin.Tables(0).Rows(i).Item("pol").ToString & "-" & dttin.Tables(0).Rows(i).Item("pod").ToString
                                ' Charge name by itemid.
                                sqlCharge = "select * from charge where charge_id='" & dttinfreigt.Tables(0).Rows(j).Item("itemid").ToString & "' "
                                dttCharge = ReadDataSet(sqlCharge)
                                Try
                                    ' Items left empty if the charge row is absent.
                                    dgdListCongno.Item("items", SoDong).Value = dttCharge.Tables(0).Rows(0).Item("charge").ToString
                                Catch ex As Exception
                                End Try
                                Try
                                    ' Company left empty if the customer row is absent.
                                    dgdListCongno.Item("company", SoDong).Value = ChameCus.Tables(0).Rows(0).Item("company").ToString
                                Catch ex As Exception
                                End Try
                                dgdListCongno.Item("cur", SoDong).Value = "VND"
                                dgdListCongno.Item("quantity", SoDong).Value = dttinfreigt.Tables(0).Rows(j).Item("quantity").ToString
                                ' Formatted to 3 decimals. Non-numeric text aborts the fill.
                                dgdListCongno.Item("thanhtien", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("pricenotaxvnd").ToString, 3)
                                dgdListCongno.Item("tienthue", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("pricethue").ToString, 3)
                                dgdListCongno.Item("tongtien", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("price").ToString, 3)
                                dgdListCongno.Item("hancongno", SoDong).Value = hanconano.ToString
                                ' Advances after the row is written.
                                SoDong += 1
                            Else
                                ' A header chosen by its eta range is still judged by sailingdate
                                ' plus the allowance, so the two dates decide different things.
                                If CDate(uniqueidentifier.Getdate) >= CDate(dttin.Tables(0).Rows(i).Item("sailingdate").ToString).AddDays(hanconano) Then
                                    ' Same row layout as the chkallHCN branch.
                                    dgdListCongno.Rows.Add(1)
                                    dgdListCongno.Item("refno", SoDong).Value = dttin.Tables(0).Rows(i).Item("ref").ToString
                                    dgdListCongno.Item("mbl", SoDong).Value = dttin.Tables(0).Rows(i).Item("MBL").ToString
                                    dgdListCongno.Item("hbl", SoDong).Value = dttin.Tables(0).Rows(i).Item("HBL").ToString
                                    dgdListCongno.Item("etd", SoDong).Value = dttin.Tables(0).Rows(i).Item("sailingdate").ToString
                                    dgdListCongno.Item("eta", SoDong).Value = dttin.Tables(0).Rows(i).Item("eta").ToString
                                    dgdListCongno.Item("routing", SoDong).Value = dttin.Tables(0).Rows(i).Item("pol").ToString & "-" & dttin.Tables(0).Rows(i).Item("pod").ToString
                                    sqlCharge = "select * from charge where charge_id='" & dttinfreigt.Tables(0).Rows(j).Item("itemid").ToString & "' "
                                    dttCharge = ReadDataSet(sqlCharge)
                                    Try
                                        dgdListCongno.Item("items", SoDong).Value = dttCharge.Tables(0).Rows(0).Item("charge").ToString
                                    Catch ex As Exception
                                    End Try
                                    Try
                                        dgdListCongno.Item("company", SoDong).Value = ChameCus.Tables(0).Rows(0).Item("company").ToString
                                    Catch ex As Exception
                                    End Try
                                    dgdListCongno.Item("cur", SoDong).Value = "VND"
                                    dgdListCongno.Item("quantity", SoDong).Value = dttinfreigt.Tables(0).Rows(j).Item("quantity").ToString
                                    dgdListCongno.Item("thanhtien", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("pricenotaxvnd").ToString, 3)
                                    dgdListCongno.Item("tienthue", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("pricethue").ToString, 3)
                                    dgdListCongno.Item("tongtien", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("price").ToString, 3)
                                    dgdListCongno.Item("hancongno", SoDong).Value = hanconano.ToString
                                    SoDong += 1
                                End If
                            End If
                        End If
                    Next
                End If
            Next
            ' Numbers the finished rows.
            InsertAutoNumberToGrid(dgdListCongno)
        Catch ex As Exception
            ' Reports the error that ended the fill.
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Sub

    ''' <summary>
    ''' Credit-side report over all outbound shipments, optionally limited to one customer through
    ''' chkcustra and cbocustra. Apart from reading 'Credit' lines and using the credit-side
    ''' customer controls, it matches the all-outbound debit report, including its dependence on
    ''' chkallHCN.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Try
            Dim dttOut, dttoutfreigt, dttCharge As New DataSet
            Dim SoDong As Integer
            ' Grid index of the row being written, starting with the emptied grid.
            SoDong = 0
            ' Previous rows removed so indexes restart at 0.
            dgdListCongno.Rows.Clear()
            Dim sql, sqlOutFre, sqlCharge As String
            ' All outbound headers. Narrowing happens in the freight query.
            sql = "select * from outbound "
            dttOut = ReadDataSet(sql)
            For i As Integer = 0 To dttOut.Tables(0).Rows.Count - 1
                ' A checked chkcustra restricts credit lines to the id that FindValueID returns
                ' for cbocustra's shown text. The debit controls chkCusThu and cbocus are not read
                ' here.
                If chkcustra.Checked Then
                    sqlOutFre = " select * from outboundfreight where outboundid='" & dttOut.Tables(0).Rows(i).Item("blob_id").ToString & "' and debitcredit='Credit' and customerid='" & FindValueID(cbocustra, cbocustra.Text) & "'"
                Else
                    ' Unchecked: every credit line of the header.
                    sqlOutFre = " select * from outboundfreight where outboundid='" & dttOut.Tables(0).Rows(i).Item("blob_id").ToString & "' and debitcredit='Credit'"
                End If
                dttoutfreigt = ReadDataSet(sqlOutFre)
                ' No credit lines, no rows.
                If dttoutfreigt.Tables(0).Rows.Count > 0 Then
                    For j As Integer = 0 To dttoutfreigt.Tables(0).Rows.Count - 1
                        Dim ChameCus As New DataSet
                        Dim sqlCham As String
                        ' The customer on a credit line is looked up the same way as on debit
                        ' lines.
                        sqlCham = " select * from customer where customer_id= '" & dttoutfreigt.Tables(0).Rows(j).Item("customerid").ToString & "'"
                        ChameCus = ReadDataSet(sqlCham)
                        Dim hanconano As Integer
                        Try
                            ' The allowance comes from the same hancongno column used by the debit
                            ' reports.
                            hanconano = ChameCus.Tables(0).Rows(0).Item("hancongno").ToString
                        Catch ex As Exception
                            ' 0 days when the lookup or conversion fails.
                            hanconano = 0
                        End Try
                        ' The credit side uses the same paycheck "False" rule for unpaid lines.
                        If dttoutfreigt.Tables(0).Rows(j).Item("paycheck").ToString = "False" Then
                            ' The same chkallHCN box controls both debit and credit reports.
                            If chkallHCN.Checked Then
                                dgdListCongno.Rows.Add(1)
                                dgdListCongno.Item("refno", SoDong).Value = dttOut.Tables(0).Rows(i).Item("ref").ToString
                                ' Outbound mapping of MBLCarrier and MBLMAWB.
                                dgdListCongno.Item("mbl", SoDong).Value = dttOut.Tables(0).Rows(i).Item("MBLCarrier").ToString
                                dgdListCongno.Item("hbl", SoDong).Value = dttOut.Tables(0).Rows(i).Item("MBLMAWB").ToString
                                dgdListCongno.Item("etd", SoDong).Value = dttOut.Tables(0).Rows(i).Item("sailingdate").ToString
                                dgdListCongno.Item("eta", SoDong).Value = dttOut.Tables(0).Rows(i).Item("eta").ToString
                                dgdListCongno.Item("routing", SoDong).Value = dttOut.Tables(0).Rows(i).Item("pol").ToString & "-" & dttOut.Tables(0).Rows(i).Item("pod").ToString
                                ' itemid points to the charge shown in items.
                                sqlCharge = "select * from charge where charge_id='" & dttoutfreigt.Tables(0).Rows(j).Item("itemid").ToString & "' "
                                dttCharge = ReadDataSet(sqlCharge)
                                Try
                                    ' Blank items when no charge row matches.
                                    dgdListCongno.Item("items", SoDong).Value = dttCharge.Tables(0).Rows(0).Item("charge").ToString
                                Catch ex As Exception
                                End Try
                                Try
                                    ' Blank company when no customer row matches.
                                    dgdListCongno.Item("company", SoDong).Value = ChameCus.Tables(0).Rows(0).Item("company").ToString
                                Catch ex As Exception
                                End Try
                                ' VND written as currency for credit lines too.
                                dgdListCongno.Item("cur", SoDong).Value = "VND"
                                dgdListCongno.Item("quantity", SoDong).Value = dttoutfreigt.Tables(0).Rows(j).Item("quantity").ToString
                                ' Amounts shown with 3 decimals. Non-numeric text stops the fill.
                                dgdListCongno.Item("thanhtien", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("pricenotaxvnd").ToString, 3)
                                dgdListCongno.Item("tienthue", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("pricethue").ToString, 3)
                                dgdListCongno.Item("tongtien", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("price").ToString, 3)
                                dgdListCongno.Item("hancongno", SoDong).Value = hanconano.ToString
                                ' Increment after the row is complete.
                                SoDong += 1
                            Else
                                ' Credit lines are held to the same due rule: current date on or
                                ' after sailingdate plus the allowance in days.
                                If CDate(uniqueidentifier.Getdate) >= CDate(dttOut.Tables(0).Rows(i).Item("sailingdate").ToString).AddDays(hanconano) Then
                                    ' Same layout as the chkallHCN branch.
                                    dgdListCongno.Rows.Add(1)
                                    dgdListCongno.Item("refno", SoDong).Value = dttOut.Tables(0).Rows(i).Item("ref").ToString
                                    dgdListCongno.Item("mbl", SoDong).Value = dttOut.Tables(0).Rows(i).Item("MBLCarrier").ToString
                                    dgdListCongno.Item("hbl", SoDong).Value = dttOut.Tables(0).Rows(i).Item("MBLMAWB").ToString
                                    dgdListCongno.Item("etd", SoDong).Value = dttOut.Tables(0).Rows(i).Item("sailingdate").ToString
                                    dgdListCongno.Item("eta", SoDong).Value = dttOut.Tables(0).Rows(i).Item("eta").ToString
                                    dgdListCongno.Item("routing", SoDong).Value = dttOut.Tables(0).Rows(i).Item("pol").ToString & "-" & dttOut.Tables(0).Rows(i).Item("pod").ToString
                                    sqlCharge = "select * from charge where charge_id='" & dttoutfreigt.Tables(0).Rows(j).Item("itemid").ToString & "' "
                                    dttCharge = ReadDataSet(sqlCharge)
                                    Try
                                        dgdListCongno.Item("items", SoDong).Value = dttCharge.Tables(0).Rows(0).Item("charge").ToString
                                    Catch ex As Exception
                                    End Try
                                    Try
                                        dgdListCongno.Item("company", SoDong).Value = ChameCus.Tables(0).Rows(0).Item("company").ToString
                                    Catch ex As Exception
                                    End Try
                                    dgdListCongno.Item("cur", SoDong).Value = "VND"
                                    dgdListCongno.Item("quantity", SoDong).Value = dttoutfreigt.Tables(0).Rows(j).Item("quantity").ToString
                                    dgdListCongno.Item("thanhtien", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("pricenotaxvnd").ToString, 3)
                                    dgdListCongno.Item("tienthue", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("pricethue").ToString, 3)
                                    dgdListCongno.Item("tongtien", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("price").ToString, 3)
                                    dgdListCongno.Item("hancongno", SoDong).Value = hanconano.ToString
                                    SoDong += 1
                                End If

                            End If
                        End If
                    Next
                End If
            Next
            ' Numbering runs over the final rows.
            InsertAutoNumberToGrid(dgdListCongno)
        Catch ex As Exception
            ' Shows the message of the exception that stopped the fill.
            DisplayMessage(True, Err.Description, "", 48)
        End Try

    End Sub

    ''' <summary>
    ''' Credit-side report over all inbound shipments, with the optional chkcustra and cbocustra
    ''' customer filter. It reads blib_id, MBL and HBL as the other inbound reports do.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Try
            Dim dttin, dttinfreigt, dttCharge As New DataSet
            Dim SoDong As Integer
            ' Starts counting rows from 0.
            SoDong = 0
            ' Clears the earlier report.
            dgdListCongno.Rows.Clear()
            Dim sql, sqlInFre, sqlCharge As String
            ' Every inbound header is read.
            sql = "select * from inbound "
            dttin = ReadDataSet(sql)
            For i As Integer = 0 To dttin.Tables(0).Rows.Count - 1
                ' Checked chkcustra limits credit lines to the id FindValueID gives for
                ' cbocustra's text.
                If chkcustra.Checked Then
                    sqlInFre = " select * from inboundfreight where inboundid='" & dttin.Tables(0).Rows(i).Item("blib_id").ToString & "' and debitcredit='Credit' and customerid='" & FindValueID(cbocustra, cbocustra.Text) & "'"
                Else
                    ' Unchecked: all credit lines of the header.
                    sqlInFre = " select * from inboundfreight where inboundid='" & dttin.Tables(0).Rows(i).Item("blib_id").ToString & "' and debitcredit='Credit'"
                End If

                dttinfreigt = ReadDataSet(sqlInFre)
                ' An empty credit result adds nothing.
                If dttinfreigt.Tables(0).Rows.Count > 0 Then
                    For j As Integer = 0 To dttinfreigt.Tables(0).Rows.Count - 1
                        Dim ChameCus As New DataSet
                        Dim sqlCham As String
                        ' Per-line customer lookup.
                        sqlCham = " select * from customer where customer_id= '" & dttinfreigt.Tables(0).Rows(j).Item("customerid").ToString & "'"
                        ChameCus = ReadDataSet(sqlCham)
                        Dim hanconano As Integer
                        Try
                            ' The hancongno text is converted to Integer, and any failure gives 0
                            ' in the Catch.
                            hanconano = ChameCus.Tables(0).Rows(0).Item("hancongno").ToString
                        Catch ex As Exception
                            hanconano = 0
                        End Try
                        ' Unpaid credit lines only.
                        If dttinfreigt.Tables(0).Rows(j).Item("paycheck").ToString = "False" Then
                            ' chkallHCN skips the date test.
                            If chkallHCN.Checked Then
                                dgdListCongno.Rows.Add(1)
                                dgdListCongno.Item("refno", SoDong).Value = dttin.Tables(0).Rows(i).Item("ref").ToString
                                ' Inbound MBL and HBL columns.
                                dgdListCongno.Item("mbl", SoDong).Value = dttin.Tables(0).Rows(i).Item("MBL").ToString
                                dgdListCongno.Item("hbl", SoDong).Value = dttin.Tables(0).Rows(i).Item("HBL").ToString
                                dgdListCongno.Item("etd", SoDong).Value = dttin.Tables(0).Rows(i).Item("sailingdate").ToString
                                dgdListCongno.Item("eta", SoDong).Value = dttin.Tables(0).Rows(i).Item("eta").ToString
                                dgdListCongno.Item("routing", SoDong).Value = dttin.Tables(0).Rows(i).Item("pol").ToString & "-" & dttin.Tables(0).Rows(i).Item("pod").ToString
                                ' Charge lookup via itemid.
                                sqlCharge = "select * from charge where charge_id='" & dttinfreigt.Tables(0).Rows(j).Item("itemid").ToString & "' "
                                dttCharge = ReadDataSet(sqlCharge)
                                Try
                                    ' Blank items when the charge is absent.
                                    dgdListCongno.Item("items", SoDong).Value = dttCharge.Tables(0).Rows(0).Item("charge").ToString
                                Catch ex As Exception
                                End Try
                                Try
                                    ' Blank company when the customer is absent.
                                    dgdListCongno.Item("company", SoDong).Value = ChameCus.Tables(0).Rows(0).Item("company").ToString
                                Catch ex As Exception
                                End Try
                                dgdListCongno.Item("cur", SoDong).Value = "VND"
                                dgdListCongno.Item("quantity", SoDong).Value = dttinfreigt.Tables(0).Rows(j).Item("quantity").ToString
                                ' 3-decimal formatting of the stored amounts.
                                dgdListCongno.Item("thanhtien", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("pricenotaxvnd").ToString, 3)
                                dgdListCongno.Item("tienthue", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("pricethue").ToString, 3)
                                dgdListCongno.Item("tongtien", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("price").ToString, 3)
                                dgdListCongno.Item("hancongno", SoDong).Value = hanconano.ToString
                                ' Next row index.
                                SoDong += 1
                            Else
                                ' Due once the current date reaches sailingdate plus the
                                ' allowance.
                                If CDate(uniqueidentifier.Getdate) >= CDate(dttin.Tables(0).Rows(i).Item("sailingdate").ToString).AddDays(hanconano) Then
                                    ' Same cells as the branch above.
                                    dgdListCongno.Rows.Add(1)
                                    dgdListCongno.Item("refno", SoDong).Value = dttin.Tables(0).Rows(i).Item("ref").ToString
                                    dgdListCongno.Item("mbl", SoDong).Value = dttin.Tables(0).Rows(i).Item("MBL").ToString
                                    dgdListCongno.Item("hbl", SoDong).Value = dttin.Tables(0).Rows(i).Item("HBL").ToString
                                    dgdListCongno.Item("etd", SoDong).Value = dttin.Tables(0).Rows(i).Item("sailingdate").ToString
                                    dgdListCongno.Item("eta", SoDong).Value = dttin.Tables(0).Rows(i).Item("eta").ToString
                                    dgdListCongno.Item("routing", SoDong).Value = dttin.Tables(0).Rows(i).Item("pol").ToString & "-" & dttin.Tables(0).Rows(i).Item("pod").ToString
                                    sqlCharge = "select * from charge where charge_id='" & dttinfreigt.Tables(0).Rows(j).Item("itemid").ToString & "' "
                                    dttCharge = ReadDataSet(sqlCharge)
                                    Try
                                        dgdListCongno.Item("items", SoDong).Value = dttCharge.Tables(0).Rows(0).Item("charge").ToString
                                    Catch ex As Exception
                                    End Try
                                    Try
                                        dgdListCongno.Item("company", SoDong).Value = ChameCus.Tables(0).Rows(0).Item("company").ToString
                                    Catch ex As Exception
                                    End Try
                                    dgdListCongno.Item("cur", SoDong).Value = "VND"
                                    dgdListCongno.Item("quantity", SoDong).Value = dttinfreigt.Tables(0).Rows(j).Item("quantity").ToString
                                    dgdListCongno.Item("thanhtien", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("pricenotaxvnd").ToString, 3)
                                    dgdListCongno.Item("tienthue", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("pricethue").ToString, 3)
                                    dgdListCongno.Item("tongtien", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("price").ToString, 3)
                                    dgdListCongno.Item("hancongno", SoDong).Value = hanconano.ToString
                                    SoDong += 1
                                End If
                            End If
                        End If
                    Next
                End If
            Next
            ' Numbers the rows after the loops.
            InsertAutoNumberToGrid(dgdListCongno)
        Catch ex As Exception
            ' Shows the message that stopped the fill.
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Sub

    ''' <summary>
    ''' Credit-side report over outbound shipments whose ref contains the text in txtrefcredit.
    ''' There is no customer filter. It is the credit counterpart of the outbound ref search,
    ''' including the repeated eta assignment.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Try
            Dim dttOut, dttoutfreigt, dttCharge As New DataSet
            Dim SoDong As Integer
            ' SoDong starts at 0.
            SoDong = 0
            ' Grid emptied so that row indexes start at 0.
            dgdListCongno.Rows.Clear()
            Dim sql, sqlOutFre, sqlCharge As String
            ' Quotes in txtrefcredit are doubled to stay within the literal. The % wildcards give
            ' a substring match, and an empty box matches all non-null refs.
            sql = "select * from outbound where ref like '%" & txtrefcredit.Text.Replace("'", "''") & "%' "
            dttOut = ReadDataSet(sql)
            For i As Integer = 0 To dttOut.Tables(0).Rows.Count - 1

                ' Only credit lines. chkcustra and cbocustra are not read by this search.
                sqlOutFre = " select * from outboundfreight where outboundid='" & dttOut.Tables(0).Rows(i).Item("blob_id").ToString & "' and debitcredit='Credit'"


                dttoutfreigt = ReadDataSet(sqlOutFre)
                ' Headers without credit lines add no rows.
                If dttoutfreigt.Tables(0).Rows.Count > 0 Then
                    For j As Integer = 0 To dttoutfreigt.Tables(0).Rows.Count - 1
                        Dim ChameCus As New DataSet
                        Dim sqlCham As String
                        ' Customer lookup for the line.
                        sqlCham = " select * from customer where customer_id= '" & dttoutfreigt.Tables(0).Rows(j).Item("customerid").ToString & "'"
                        ChameCus = ReadDataSet(sqlCham)
                        Dim hanconano As Integer
                        Try
                            ' A failed lookup or conversion ends in the Catch.
                            hanconano = ChameCus.Tables(0).Rows(0).Item("hancongno").ToString
                        Catch ex As Exception
                            ' Falls back to a 0-day allowance.
                            hanconano = 0
                        End Try
                        ' Unpaid lines only.
                        If dttoutfreigt.Tables(0).Rows(j).Item("paycheck").ToString = "False" Then
                            ' chkallHCN lists all unpaid lines without the date test.
                            If chkallHCN.Checked Then
                                dgdListCongno.Rows.Add(1)
                                dgdListCongno.Item("refno", SoDong).Value = dttOut.Tables(0).Rows(i).Item("ref").ToString
                                ' Outbound mapping for mbl and hbl.
                                dgdListCongno.Item("mbl", SoDong).Value = dttOut.Tables(0).Rows(i).Item("MBLCarrier").ToString
                                dgdListCongno.Item("hbl", SoDong).Value = dttOut.Tables(0).Rows(i).Item("MBLMAWB").ToString
                                dgdListCongno.Item("etd", SoDong).Value = dttOut.Tables(0).Rows(i).Item("sailingdate").ToString
                                dgdListCongno.Item("eta", SoDong).Value = dttOut.Tables(0).Rows(i).Item("eta").ToString
                                dgdListCongno.Item("routing", SoDong).Value = dttOut.Tables(0).Rows(i).Item("pol").ToString & "-" & dttOut.Tables(0).Rows(i).Item("pod").ToString
                                ' Item name through itemid.
                                sqlCharge = "select * from charge where charge_id='" & dttoutfreigt.Tables(0).Rows(j).Item("itemid").ToString & "' "
                                dttCharge = ReadDataSet(sqlCharge)
                                Try
                                    ' Empty items when the charge is absent.
                                    dgdListCongno.Item("items", SoDong).Value = dttCharge.Tables(0).Rows(0).Item("charge").ToString
                                Catch ex As Exception
                                End Try
                                Try
                                    ' Empty company when the customer is absent.
                                    dgdListCongno.Item("company", SoDong).Value = ChameCus.Tables(0).Rows(0).Item("company").ToString
                                Catch ex As Exception
                                End Try
                                dgdListCongno.Item("cur", SoDong).Value = "VND"
                                dgdListCongno.Item("quantity", SoDong).Value = dttoutfreigt.Tables(0).Rows(j).Item("quantity").ToString
                                ' eta is set again with the same value, so the cell is unchanged.
                                dgdListCongno.Item("eta", SoDong).Value = dttOut.Tables(0).Rows(i).Item("eta").ToString
                                ' 3 decimals. Non-numeric text aborts the fill.
                                dgdListCongno.Item("thanhtien", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("pricenotaxvnd").ToString, 3)
                                dgdListCongno.Item("tienthue", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("pricethue").ToString, 3)
                                dgdListCongno.Item("tongtien", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("price").ToString, 3)
                                dgdListCongno.Item("hancongno", SoDong).Value = hanconano.ToString
                                ' Advance after the row is written.
                                SoDong += 1
                            Else
                                ' The ref match chooses headers, and this date test chooses lines.
                                If CDate(uniqueidentifier.Getdate) >= CDate(dttOut.Tables(0).Rows(i).Item("sailingdate").ToString).AddDays(hanconano) Then
                                    ' Same layout as the chkallHCN branch.
                                    dgdListCongno.Rows.Add(1)
                                    dgdListCongno.Item("refno", SoDong).Value = dttOut.Tables(0).Rows(i).Item("ref").ToString
                                    dgdListCongno.Item("mbl", SoDong).Value = dttOut.Tables(0).Rows(i).Item("MBLCarrier").ToString
                                    dgdListCongno.Item("hbl", SoDong).Value = dttOut.Tables(0).Rows(i).Item("MBLMAWB").ToString
                                    dgdListCongno.Item("etd", SoDong).Value = dttOut.Tables(0).Rows(i).Item("sailingdate").ToString
                                    dgdListCongno.Item("eta", SoDong).Value = dttOut.Tables(0).Rows(i).Item("eta").ToString
                                    dgdListCongno.Item("routing", SoDong).Value = dttOut.Tables(0).Rows(i).Item("pol").ToString & "-" & dttOut.Tables(0).Rows(i).Item("pod").ToString
                                    sqlCharge = "select * from charge where charge_id='" & dttoutfreigt.Tables(0).Rows(j).Item("itemid").ToString & "' "
                                    dttCharge = ReadDataSet(sqlCharge)
                                    Try
                                        dgdListCongno.Item("items", SoDong).Value = dttCharge.Tables(0).Rows(0).Item("charge").ToString
                                    Catch ex As Exception
                                    End Try
                                    Try
                                        dgdListCongno.Item("company", SoDong).Value = ChameCus.Tables(0).Rows(0).Item("company").ToString
                                    Catch ex As Exception
                                    End Try
                                    dgdListCongno.Item("cur", SoDong).Value = "VND"
                                    dgdListCongno.Item("quantity", SoDong).Value = dttoutfreigt.Tables(0).Rows(j).Item("quantity").ToString
                                    dgdListCongno.Item("eta", SoDong).Value = dttOut.Tables(0).Rows(i).Item("eta").ToString
                                    dgdListCongno.Item("thanhtien", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("pricenotaxvnd").ToString, 3)
                                    dgdListCongno.Item("tienthue", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("pricethue").ToString, 3)
                                    dgdListCongno.Item("tongtien", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("price").ToString, 3)
                                    dgdListCongno.Item("hancongno", SoDong).Value = hanconano.ToString
                                    SoDong += 1
                                End If
                            End If

                        End If
                    Next
                End If
            Next
            ' Numbers the final rows.
            InsertAutoNumberToGrid(dgdListCongno)
        Catch ex As Exception
            ' Reports the interrupting exception.
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Sub

    ''' <summary>
    ''' Credit-side report over inbound shipments whose ref contains txtrefcredit's text. It uses
    ''' the inbound column names and no customer filter.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Try
            Dim dttin, dttinfreigt, dttCharge As New DataSet
            Dim SoDong As Integer
            ' Row counter reset with the grid.
            SoDong = 0
            ' Removes the earlier report's rows.
            dgdListCongno.Rows.Clear()
            Dim sql, sqlInFre, sqlCharge As String
            ' Doubled quotes and % wildcards: a contains match on ref, and an empty box matches
            ' every non-null ref.
            sql = "select * from inbound where ref like '%" & txtrefcredit.Text.Replace("'", "''") & "%'"
            dttin = ReadDataSet(sql)
            For i As Integer = 0 To dttin.Tables(0).Rows.Count - 1
                ' Credit lines of each matching header, for any customer.
                sqlInFre = " select * from inboundfreight where inboundid='" & dttin.Tables(0).Rows(i).Item("blib_id").ToString & "' and debitcredit='Credit'"

                dttinfreigt = ReadDataSet(sqlInFre)
                ' No lines, no rows.
                If dttinfreigt.Tables(0).Rows.Count > 0 Then
                    For j As Integer = 0 To dttinfreigt.Tables(0).Rows.Count - 1
                        Dim ChameCus As New DataSet
                        Dim sqlCham As String
                        ' Customer lookup per credit line.
                        sqlCham = " select * from customer where customer_id= '" & dttinfreigt.Tables(0).Rows(j).Item("customerid").ToString & "'"
                        ChameCus = ReadDataSet(sqlCham)
                        Dim hanconano As Integer
                        Try
                            ' Integer conversion of hancongno, with 0 on failure.
                            hanconano = ChameCus.Tables(0).Rows(0).Item("hancongno").ToString
                        Catch ex As Exception
                            hanconano = 0
                        End Try
                        ' Only lines whose paycheck prints "False".
                        If dttinfreigt.Tables(0).Rows(j).Item("paycheck").ToString = "False" Then
                            ' chkallHCN lists them without the date test.
                            If chkallHCN.Checked Then
                                dgdListCongno.Rows.Add(1)
                                dgdListCongno.Item("refno", SoDong).Value = dttin.Tables(0).Rows(i).Item("ref").ToString
                                ' Inbound MBL and HBL.
                                dgdListCongno.Item("mbl", SoDong).Value = dttin.Tables(0).Rows(i).Item("MBL").ToString
                                dgdListCongno.Item("hbl", SoDong).Value = dttin.Tables(0).Rows(i).Item("HBL").ToString
                                dgdListCongno.Item("etd", SoDong).Value = dttin.Tables(0).Rows(i).Item("sailingdate").ToString
                                dgdListCongno.Item("eta", SoDong).Value = dttin.Tables(0).Rows(i).Item("eta").ToString
                                dgdListCongno.Item("routing", SoDong).Value = dttin.Tables(0).Rows(i).Item("pol").ToString & "-" & dttin.Tables(0).Rows(i).Item("pod").ToString
                                ' Charge name via itemid.
                                sqlCharge = "select * from charge where charge_id='" & dttinfreigt.Tables(0).Rows(j).Item("itemid").ToString & "' "
                                dttCharge = ReadDataSet(sqlCharge)
                                Try
                                    ' Blank when the charge is missing.
                                    dgdListCongno.Item("items", SoDong).Value = dttCharge.Tables(0).Rows(0).Item("charge").ToString
                                Catch ex As Exception
                                End Try
                                Try
                                    ' Blank when the customer is missing.
                                    dgdListCongno.Item("company", SoDong).Value = ChameCus.Tables(0).Rows(0).Item("company").ToString
                                Catch ex As Exception
                                End Try
                                dgdListCongno.Item("cur", SoDong).Value = "VND"
                                dgdListCongno.Item("quantity", SoDong).Value = dttinfreigt.Tables(0).Rows(j).Item("quantity").ToString
                                ' 3-decimal display. Non-numeric text ends the fill.
                                dgdListCongno.Item("thanhtien", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("pricenotaxvnd").ToString, 3)
                                dgdListCongno.Item("tienthue", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("pricethue").ToString, 3)
                                dgdListCongno.Item("tongtien", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("price").ToString, 3)
                                dgdListCongno.Item("hancongno", SoDong).Value = hanconano.ToString
                                ' Next row index.
                                SoDong += 1
                            Else
                                ' Due test on sailingdate plus the allowance in days.
                                If CDate(uniqueidentifier.Getdate) >= CDate(dttin.Tables(0).Rows(i).Item("sailingdate").ToString).AddDays(hanconano) Then
                                    ' Mirrors the chkallHCN branch.
                                    dgdListCongno.Rows.Add(1)
                                    dgdListCongno.Item("refno", SoDong).Value = dttin.Tables(0).Rows(i).Item("ref").ToString
                                    dgdListCongno.Item("mbl", SoDong).Value = dttin.Tables(0).Rows(i).Item("MBL").ToString
                                    dgdListCongno.Item("hbl", SoDong).Value = dttin.Tables(0).Rows(i).Item("HBL").ToString
                                    dgdListCongno.Item("etd", SoDong).Value = dttin.Tables(0).Rows(i).Item("sailingdate").ToString
                                    dgdListCongno.Item("eta", SoDong).Value = dttin.Tables(0).Rows(i).Item("eta").ToString
                                    dgdListCongno.Item("routing", SoDong).Value = dttin.Tables(0).Rows(i).Item("pol").ToString & "-" & dttin.Tables(0).Rows(i).Item("pod").ToString
                                    sqlCharge = "select * from charge where charge_id='" & dttinfreigt.Tables(0).Rows(j).Item("itemid").ToString & "' "
                                    dttCharge = ReadDataSet(sqlCharge)
                                    Try
                                        dgdListCongno.Item("items", SoDong).Value = dttCharge.Tables(0).Rows(0).Item("charge").ToString
                                    Catch ex As Exception
                                    End Try
                                    Try
                                        dgdListCongno.Item("company", SoDong).Value = ChameCus.Tables(0).Rows(0).Item("company").ToString
                                    Catch ex As Exception
                                    End Try
                                    dgdListCongno.Item("cur", SoDong).Value = "VND"
                                    dgdListCongno.Item("quantity", SoDong).Value = dttinfreigt.Tables(0).Rows(j).Item("quantity").ToString
                                    dgdListCongno.Item("thanhtien", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("pricenotaxvnd").ToString, 3)
                                    dgdListCongno.Item("tienthue", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("pricethue").ToString, 3)
                                    dgdListCongno.Item("tongtien", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("price").ToString, 3)
                                    dgdListCongno.Item("hancongno", SoDong).Value = hanconano.ToString
                                    SoDong += 1
                                End If
                            End If
                        End If
                    Next
                End If
            Next
            ' Numbers the rows.
            InsertAutoNumberToGrid(dgdListCongno)
        Catch ex As Exception
            ' Shows the error that ended the fill.
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Sub

    ''' <summary>
    ''' Credit-side report over outbound shipments whose sailing date lies between dtpFromcredit and
    ''' dtptocredit, the credit tab's own date pickers. Lines then pass the shared chkallHCN switch
    ''' and the due test.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Try
            Dim dttOut, dttoutfreigt, dttCharge As New DataSet
            Dim SoDong As Integer
            ' SoDong starts at 0.
            SoDong = 0
            ' Clears the grid before filling.
            dgdListCongno.Rows.Clear()
            Dim sql, sqlOutFre, sqlCharge As String
            ' Credit pickers formatted as invariant yyyyMMdd. The sailingdate text is converted to
            ' datetime on the server, and BETWEEN includes both dates.
            sql = "select * from outbound where convert(datetime,sailingdate) between '" & dtpFromcredit.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtptocredit.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'  "
            dttOut = ReadDataSet(sql)
            For i As Integer = 0 To dttOut.Tables(0).Rows.Count - 1

                ' Every credit line of each header in range.
                sqlOutFre = " select * from outboundfreight where outboundid='" & dttOut.Tables(0).Rows(i).Item("blob_id").ToString & "' and debitcredit='Credit'"


                dttoutfreigt = ReadDataSet(sqlOutFre)
                ' Headers without credit lines add nothing.
                If dttoutfreigt.Tables(0).Rows.Count > 0 Then
                    For j As Integer = 0 To dttoutfreigt.Tables(0).Rows.Count - 1
                        Dim ChameCus As New DataSet
                        Dim sqlCham As String
                        ' Customer lookup per line.
                        sqlCham = " select * from customer where customer_id= '" & dttoutfreigt.Tables(0).Rows(j).Item("customerid").ToString & "'"
                        ChameCus = ReadDataSet(sqlCham)
                        Dim hanconano As Integer
                        Try
                            ' Text converted to Integer, with 0 on any failure.
                            hanconano = ChameCus.Tables(0).Rows(0).Item("hancongno").ToString
                        Catch ex As Exception
                            hanconano = 0
                        End Try
                        ' Unpaid lines only.
                        If dttoutfreigt.Tables(0).Rows(j).Item("paycheck").ToString = "False" Then
                            ' chkallHCN lists all unpaid lines in range.
                            If chkallHCN.Checked Then
                                dgdListCongno.Rows.Add(1)
                                dgdListCongno.Item("refno", SoDong).Value = dttOut.Tables(0).Rows(i).Item("ref").ToString
                                ' Outbound mapping of mbl and hbl.
                                dgdListCongno.Item("mbl", SoDong).Value = dttOut.Tables(0).Rows(i).Item("MBLCarrier").ToString
                                dgdListCongno.Item("hbl", SoDong).Value = dttOut.Tables(0).Rows(i).Item("MBLMAWB").ToString
                                dgdListCongno.Item("etd", SoDong).Value = dttOut.Tables(0).Rows(i).Item("sailingdate").ToString
                                dgdListCongno.Item("eta", SoDong).Value = dttOut.Tables(0).Rows(i).Item("eta").ToString
                                dgdListCongno.Item("routing", SoDong).Value = dttOut.Tables(0).Rows(i).Item("pol").ToString & "-" & dttOut.Tables(0).Rows(i).Item("pod").ToString
                                ' Item name via itemid.
                                sqlCharge = "select * from charge where charge_id='" & dttoutfreigt.Tables(0).Rows(j).Item("itemid").ToString & "' "
                                dttCharge = ReadDataSet(sqlCharge)
                                Try
                                    ' Items empty if the charge is missing.
                                    dgdListCongno.Item("items", SoDong).Value = dttCharge.Tables(0).Rows(0).Item("charge").ToString
                                Catch ex As Exception
                                End Try
                                Try
                                    ' Company empty if the customer is missing.
                                    dgdListCongno.Item("company", SoDong).Value = ChameCus.Tables(0).Rows(0).Item("company").ToString
                                Catch ex As Exception
                                End Try
                                dgdListCongno.Item("cur", SoDong).Value = "VND"
                                dgdListCongno.Item("quantity", SoDong).Value = dttoutfreigt.Tables(0).Rows(j).Item("quantity").ToString
                                ' Amounts with 3 decimals. Non-numeric text stops the fill.
                                dgdListCongno.Item("thanhtien", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("pricenotaxvnd").ToString, 3)
                                dgdListCongno.Item("tienthue", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("pricethue").ToString, 3)
                                dgdListCongno.Item("tongtien", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("price").ToString, 3)
                                dgdListCongno.Item("hancongno", SoDong).Value = hanconano.ToString
                                ' Advance after the row is filled.
                                SoDong += 1
                            Else
                                ' Being in the date range does not make a line due. It must still
                                ' reach sailingdate plus the allowance.
                                If CDate(uniqueidentifier.Getdate) >= CDate(dttOut.Tables(0).Rows(i).Item("sailingdate").ToString).AddDays(hanconano) Then
                                    ' Same row layout as the chkallHCN branch.
                                    dgdListCongno.Rows.Add(1)
                                    dgdListCongno.Item("refno", SoDong).Value = dttOut.Tables(0).Rows(i).Item("ref").ToString
                                    dgdListCongno.Item("mbl", SoDong).Value = dttOut.Tables(0).Rows(i).Item("MBLCarrier").ToString
                                    dgdListCongno.Item("hbl", SoDong).Value = dttOut.Tables(0).Rows(i).Item("MBLMAWB").ToString
                                    dgdListCongno.Item("etd", SoDong).Value = dttOut.Tables(0).Rows(i).Item("sailingdate").ToString
                                    dgdListCongno.Item("eta", SoDong).Value = dttOut.Tables(0).Rows(i).Item("eta").ToString
                                    dgdListCongno.Item("routing", SoDong).Value = dttOut.Tables(0).Rows(i).Item("pol").ToString & "-" & dttOut.Tables(0).Rows(i).Item("pod").ToString
                                    sqlCharge = "select * from charge where charge_id='" & dttoutfreigt.Tables(0).Rows(j).Item("itemid").ToString & "' "
                                    dttCharge = ReadDataSet(sqlCharge)
                                    Try
                                        dgdListCongno.Item("items", SoDong).Value = dttCharge.Tables(0).Rows(0).Item("charge").ToString
                                    Catch ex As Exception
                                    End Try
                                    Try
                                        dgdListCongno.Item("company", SoDong).Value = ChameCus.Tables(0).Rows(0).Item("company").ToString
                                    Catch ex As Exception
                                    End Try
                                    dgdListCongno.Item("cur", SoDong).Value = "VND"
                                    dgdListCongno.Item("quantity", SoDong).Value = dttoutfreigt.Tables(0).Rows(j).Item("quantity").ToString
                                    dgdListCongno.Item("thanhtien", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("pricenotaxvnd").ToString, 3)
                                    dgdListCongno.Item("tienthue", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("pricethue").ToString, 3)
                                    dgdListCongno.Item("tongtien", SoDong).Value = FormatNumber(dttoutfreigt.Tables(0).Rows(j).Item("price").ToString, 3)
                                    dgdListCongno.Item("hancongno", SoDong).Value = hanconano.ToString
                                    SoDong += 1
                                End If
                            End If

                        End If
                    Next
                End If
            Next
            ' Numbers the rows after filling.
            InsertAutoNumberToGrid(dgdListCongno)
        Catch ex As Exception
            ' Shows the message of the exception that stopped the fill.
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Sub

    ''' <summary>
    ''' Credit-side report over inbound shipments whose eta lies between dtpFromcredit and
    ''' dtptocredit. As in the inbound debit date report, the range tests eta while the due test
    ''' counts from sailingdate.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Try
            Dim dttin, dttinfreigt, dttCharge As New DataSet
            Dim SoDong As Integer
            ' Row counter starts at 0.
            SoDong = 0
            ' Grid cleared first.
            dgdListCongno.Rows.Clear()
            Dim sql, sqlInFre, sqlCharge As String
            ' Invariant yyyyMMdd bounds. The eta text is converted to datetime on the server, and
            ' both ends are included.
            sql = "select * from inbound where convert(datetime,eta) between '" & dtpFromcredit.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtptocredit.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'"
            dttin = ReadDataSet(sql)
            For i As Integer = 0 To dttin.Tables(0).Rows.Count - 1
                ' Credit lines of each header in range.
                sqlInFre = " select * from inboundfreight where inboundid='" & dttin.Tables(0).Rows(i).Item("blib_id").ToString & "' and debitcredit='Credit'"

                dttinfreigt = ReadDataSet(sqlInFre)
                ' No credit lines, no rows.
                If dttinfreigt.Tables(0).Rows.Count > 0 Then
                    For j As Integer = 0 To dttinfreigt.Tables(0).Rows.Count - 1
                        Dim ChameCus As New DataSet
                        Dim sqlCham As String
                        ' Customer lookup per line.
                        sqlCham = " select * from customer where customer_id= '" & dttinfreigt.Tables(0).Rows(j).Item("customerid").ToString & "'"
                        ChameCus = ReadDataSet(sqlCham)
                        Dim hanconano As Integer
                        Try
                            ' Integer conversion, with 0 on failure.
                            hanconano = ChameCus.Tables(0).Rows(0).Item("hancongno").ToString
                        Catch ex As Exception
                            hanconano = 0
                        End Try
                        ' Unpaid credit lines only.
                        If dttinfreigt.Tables(0).Rows(j).Item("paycheck").ToString = "False" Then
                            ' chkallHCN skips the due test.
                            If chkallHCN.Checked Then
                                dgdListCongno.Rows.Add(1)
                                dgdListCongno.Item("refno", SoDong).Value = dttin.Tables(0).Rows(i).Item("ref").ToString
                                ' Inbound MBL and HBL.
                                dgdListCongno.Item("mbl", SoDong).Value = dttin.Tables(0).Rows(i).Item("MBL").ToString
                                dgdListCongno.Item("hbl", SoDong).Value = dttin.Tables(0).Rows(i).Item("HBL").ToString
                                dgdListCongno.Item("etd", SoDong).Value = dttin.Tables(0).Rows(i).Item("sailingdate").ToString
                                dgdListCongno.Item("eta", SoDong).Value = dttin.Tables(0).Rows(i).Item("eta").ToString
                                dgdListCongno.Item("routing", SoDong).Value = dttin.Tables(0).Rows(i).Item("pol").ToString & "-" & dttin.Tables(0).Rows(i).Item("pod").ToString
                                ' Charge name via itemid.
                                sqlCharge = "select * from charge where charge_id='" & dttinfreigt.Tables(0).Rows(j).Item("itemid").ToString & "' "
                                dttCharge = ReadDataSet(sqlCharge)
                                Try
                                    ' Items empty when the charge is absent.
                                    dgdListCongno.Item("items", SoDong).Value = dttCharge.Tables(0).Rows(0).Item("charge").ToString
                                Catch ex As Exception
                                End Try
                                Try
                                    ' Company empty when the customer is absent.
                                    dgdListCongno.Item("company", SoDong).Value = ChameCus.Tables(0).Rows(0).Item("company").ToString
                                Catch ex As Exception
                                End Try
                                dgdListCongno.Item("cur", SoDong).Value = "VND"
                                dgdListCongno.Item("quantity", SoDong).Value = dttinfreigt.Tables(0).Rows(j).Item("quantity").ToString
                                ' 3-decimal amounts. Non-numeric text aborts the fill.
                                dgdListCongno.Item("thanhtien", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("pricenotaxvnd").ToString, 3)
                                dgdListCongno.Item("tienthue", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("pricethue").ToString, 3)
                                dgdListCongno.Item("tongtien", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("price").ToString, 3)
                                dgdListCongno.Item("hancongno", SoDong).Value = hanconano.ToString
                                ' Next row index.
                                SoDong += 1
                            Else
                                ' Due when the current date is on or after sailingdate plus the
                                ' allowance, even though headers were chosen by eta.
                                If CDate(uniqueidentifier.Getdate) >= CDate(dttin.Tables(0).Rows(i).Item("sailingdate").ToString).AddDays(hanconano) Then
                                    ' Same layout as the chkallHCN branch.
                                    dgdListCongno.Rows.Add(1)
                                    dgdListCongno.Item("refno", SoDong).Value = dttin.Tables(0).Rows(i).Item("ref").ToString
                                    dgdListCongno.Item("mbl", SoDong).Value = dttin.Tables(0).Rows(i).Item("MBL").ToString
                                    dgdListCongno.Item("hbl", SoDong).Value = dttin.Tables(0).Rows(i).Item("HBL").ToString
                                    dgdListCongno.Item("etd", SoDong).Value = dttin.Tables(0).Rows(i).Item("sailingdate").ToString
                                    dgdListCongno.Item("eta", SoDong).Value = dttin.Tables(0).Rows(i).Item("eta").ToString
                                    dgdListCongno.Item("routing", SoDong).Value = dttin.Tables(0).Rows(i).Item("pol").ToString & "-" & dttin.Tables(0).Rows(i).Item("pod").ToString
                                    sqlCharge = "select * from charge where charge_id='" & dttinfreigt.Tables(0).Rows(j).Item("itemid").ToString & "' "
                                    dttCharge = ReadDataSet(sqlCharge)
                                    Try
                                        dgdListCongno.Item("items", SoDong).Value = dttCharge.Tables(0).Rows(0).Item("charge").ToString
                                    Catch ex As Exception
                                    End Try
                                    Try
                                        dgdListCongno.Item("company", SoDong).Value = ChameCus.Tables(0).Rows(0).Item("company").ToString
                                    Catch ex As Exception
                                    End Try
                                    dgdListCongno.Item("cur", SoDong).Value = "VND"
                                    dgdListCongno.Item("quantity", SoDong).Value = dttinfreigt.Tables(0).Rows(j).Item("quantity").ToString
                                    dgdListCongno.Item("thanhtien", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("pricenotaxvnd").ToString, 3)
                                    dgdListCongno.Item("tienthue", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("pricethue").ToString, 3)
                                    dgdListCongno.Item("tongtien", SoDong).Value = FormatNumber(dttinfreigt.Tables(0).Rows(j).Item("price").ToString, 3)
                                    dgdListCongno.Item("hancongno", SoDong).Value = hanconano.ToString
                                    SoDong += 1
                                End If
                            End If
                        End If
                    Next
                End If
            Next
            ' Numbers the final rows.
            InsertAutoNumberToGrid(dgdListCongno)
        Catch ex As Exception
            ' Reports the error that interrupted the fill.
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Sub

    ''' <summary>
    ''' Fills both customer combo boxes when the form loads: cbocus serves the debit reports and
    ''' cbocustra the credit reports. Both are loaded from the same query, so they list the same
    ''' customers in company order.
    ''' </summary>
    Private Sub frmThongbaocongno_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            cbocustra.Items.Clear()
            ' Both lists are emptied first so they hold only the entries loaded below.
            cbocus.Items.Clear()
            Dim ValueColumn1 As String
            Dim sql, DisplayColumn1 As String
            ' customer_id is passed as the value column and company as the display column. The
            ' reports later turn the shown text back into an id with FindValueID.
            ValueColumn1 = "customer_id"
            DisplayColumn1 = "company"
            ' Company order is set by the query, so the lists appear sorted by name.
            sql = "Select customer_id,company From customer order by company "
            loadDataToObject(cbocus, sql, ValueColumn1, DisplayColumn1)
            ' The same query runs a second time for the credit-side combo.
            loadDataToObject(cbocustra, sql, ValueColumn1, DisplayColumn1)
        Catch ex As Exception
            ' A load failure is shown to the user, and the form stays open with whatever the
            ' combos hold.
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Sub
End Class

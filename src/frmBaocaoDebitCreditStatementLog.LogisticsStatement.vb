' Turns shipment charge slots into a debit/credit statement in two phases. First a slot pass shows
' raw lines in the debit and credit grids and copies each kept line into a per-user work table.
' Then a summary pass reads that table back through grouped SQL. The order of steps matters: the
' grouped queries see only what the earlier delete and inserts left in the table. Running totals
' kept on the form are zeroed first, grown by the debit and credit total loops, and combined into
' the two balance boxes. One outer Try wraps the whole run.
Partial Public Class frmBaocaoDebitCreditStatementLog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the whole report. It empties this user's rows in dalnorel_tamcongno and reads
    ''' shipments with continued=1 whose sailing date is in range. It walks 20 debit and 20 credit
    ''' slots per shipment, filling dgData and dgData2 and writing one temp row per used slot. It
    ''' then fills dgdStatement and dgdTotal from aggregate queries on that table.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Everything below runs inside this one Try. An uncaught error in any step, such as an
        ' unreadable date or freeze number, stops the run at that point. Grids and work-table rows
        ' already written stay as they are until the next click empties and rebuilds them.
        Try
            ' One Recordset object serves every insert in both slot loops. Each insert opens it,
            ' adds one row and closes it again, because ADO raises an error when Open is called on
            ' a Recordset that is already open.
            Dim RecSet As New ADODB.Recordset
            Dim Comm1 As New ADODB.Command
            ' ADO accepts a connection string here and opens its own connection for the command.
            Comm1.ActiveConnection = strconn
            ' Doubling each apostrophe keeps the user id a single SQL string literal, so an id
            ' such as A'B is sent as 'A''B'. Every value pasted into SQL in this method uses the
            ' same escaping.
            Comm1.CommandText = "delete from dalnorel_tamcongno where userid='" & Replace(strUserId, "'", "''") & "' "
            ' The option value 1 is adCmdText, so the text runs as a plain SQL statement. The
            ' delete comes before the filter checks, so even a run that exits early leaves this
            ' user's work rows empty.
            Comm1.Execute(, , 1)
            ' These counters and balances live on the form rather than in the method, so each run
            ' must zero them first. Without this, a second click would add the new sums onto the
            ' previous run's totals.
            t1usd = 0
            t1vnd = 0
            t2usd = 0
            t2vnd = 0
            t1usdi = 0
            t1vndi = 0
            t2usdi = 0
            t2vndi = 0
            rowS = 0
            TongDebitUSDOB = 0
            TongDebitVNDOB = 0
            TongCreditUSDOB = 0
            TongCreditVNDOB = 0
            TongDebitUSDIB = 0
            TongDebitVNDIB = 0
            TongCreditUSDIB = 0
            TongCreditVNDIB = 0
            ' The first statement fill uses the same row index as dgData. The grid must therefore
            ' start empty, so that debit row n of dgData sits on statement row n.
            dgdStatement.Rows.Clear()
            Dim dt As New DataSet()
            Dim dt1 As New DataSet()
            Dim dt2 As New DataSet()
            Dim dtcustomer As New DataSet()
            Dim dt_payment As New DataSet()
            Dim ThanhToan As String
            Dim sSQL As String
            ' With the date range off, an agency must be chosen. When none is chosen, only dgData
            ' is cleared before leaving. By then the work table, the totals and the statement grid
            ' have already been emptied, while dgData2 and dgdTotal keep their old contents.
            If chkFromTo.Checked = False Then
                If cboagencyname.Text = "" Then
                    dgData.Rows.Clear()
                    Exit Sub
                End If
            End If
            If chkThanhtoan.Checked = True Then
                ThanhToan = "TRUE"
            Else
                ThanhToan = "FALSE"
            End If
            If chkFromTo.Checked = True Then
                ' The dates are written as yyyyMMdd, which the server reads the same under any
                ' date setting. SAILINGDATE is converted from text. Both
                ' ends of the range are inclusive at midnight.
                sSQL = " select * from logistics where  convert(datetime,SAILINGDATE) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and  '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and continued=1 order by convert(datetime,SAILINGDATE) "
            Else
                ' Both modes send the same query. The difference lies in the slot loops: with the
                ' range off, a slot is kept only when its customer id matches the chosen agency,
                ' so the agency filter is applied in code, not in SQL.
                sSQL = " select * from logistics where  convert(datetime,SAILINGDATE) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and  '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and continued=1 order by convert(datetime,SAILINGDATE) "
            End If

            Dim dtCN As New DataSet
            ' The credit pass reuses this same shipment set instead of querying again, so both
            ' passes see the same shipments in the same order.
            dt = ReadDataSet(sSQL)
            ' row counts the slots shown so far. It indexes dgData and the first statement fill
            ' together, and it is reset to zero before the credit pass, where it indexes dgData2.
            Dim row As Integer = 0
            ' With no shipments in range, dgData is cleared instead and no debit work rows are
            ' written.
            If dt.Tables(0).Rows.Count > 0 Then

                dgData.Rows.Clear()
                For i As Integer = 0 To dt.Tables(0).Rows.Count - 1
                    ' Each shipment row carries twenty numbered debit slots, read by names such as
                    ' QuantityDebit1 to QuantityDebit20. A slot counts as used when its quantity
                    ' text is not empty. A database null also gives an empty string through
                    ' ToString, so null slots are skipped the same way.
                    For ii As Integer = 1 To 20
                        If dt.Tables(0).Rows(i)("QuantityDebit" & ii).ToString <> "" Then

                            ' Range mode keeps every used slot of every shipment. The other branch
                            ' keeps only slots whose debit customer is the chosen agency.
                            If chkFromTo.Checked = True Then
                                ' Rows.Add(1) appends one row, and row points at it, because rows
                                ' are appended in the same order that row is counted.
                                dgData.Rows.Add(1)
                                dgData.Item("bl_id", row).Value = dt.Tables(0).Rows(i)("blob_id").ToString
                                ' A fresh DataSet for each slot stops the company of an earlier
                                ' slot from carrying over when this slot has no customer id or its
                                ' lookup fails.
                                dtcustomer = New DataSet()
                                ' An error in the customer lookup is swallowed and leaves the
                                ' customer name blank; the rest of the slot is still copied.
                                Try
                                    If dt.Tables(0).Rows(i)("CustomerIDdebit" & ii).ToString <> "" Then
                                        ' The slot's customer id is looked up in the customer
                                        ' table, and the first match's company names the row. With
                                        ' no match the name cell stays empty.
                                        sSQL = " select * from customer where customer_id='" & Replace(dt.Tables(0).Rows(i)("CustomerIDdebit" & ii).ToString, "'", "''") & "'"
                                        dtcustomer = ReadDataSet(sSQL)
                                        If dtcustomer.Tables(0).Rows.Count > 0 Then
                                            dgData.Item("tenkhachhang", row).Value = dtcustomer.Tables(0).Rows(0)("company").ToString
                                        End If
                                    End If
                                Catch ex As Exception

                                End Try
                                dgData.Item("billno", row).Value = dt.Tables(0).Rows(i)("mblmawb").ToString
                                dgData.Item("fileno", row).Value = dt.Tables(0).Rows(i)("ref").ToString
                                dgData.Item("billnophu", row).Value = dt.Tables(0).Rows(i)("hblhawb").ToString
                                dgData.Item("date_of_issue", row).Value = dt.Tables(0).Rows(i)("sailingDate").ToString
                                dgData.Item("salename", row).Value = dt.Tables(0).Rows(i)("salecode").ToString
                                dgData.Item("debitno", row).Value = dt.Tables(0).Rows(i)("nodebit").ToString
                                ' The columns from here on come from slot number ii. The fields
                                ' above belong to the whole shipment and repeat on every slot row
                                ' of it.
                                dgData.Item("CustomerIDdebit", row).Value = dt.Tables(0).Rows(i)("CustomerIDdebit" & ii).ToString
                                dgData.Item("Itemsdebit", row).Value = dt.Tables(0).Rows(i)("Itemsdebit" & ii).ToString
                                dgData.Item("CurrencyDebit", row).Value = dt.Tables(0).Rows(i)("CurrencyDebit" & ii).ToString
                                dgData.Item("CONTAINER_TYPEdebit", row).Value = dt.Tables(0).Rows(i)("CONTAINER_TYPEdebit" & ii).ToString
                                dgData.Item("UnitPriceDebit", row).Value = dt.Tables(0).Rows(i)("UnitPriceDebit" & ii).ToString
                                dgData.Item("Pricetruocthuedebit", row).Value = dt.Tables(0).Rows(i)("Pricetruocthuedebit" & ii).ToString
                                dgData.Item("taxpricedebit", row).Value = dt.Tables(0).Rows(i)("taxpricedebit" & ii).ToString
                                dgData.Item("Pricedebit", row).Value = dt.Tables(0).Rows(i)("Pricedebit" & ii).ToString
                                dgData.Item("tigiadebit", row).Value = dt.Tables(0).Rows(i)("tigiadebit" & ii).ToString
                                dgData.Item("Notedebit", row).Value = dt.Tables(0).Rows(i)("Notedebit" & ii).ToString
                                dgData.Item("Quantitydebit", row).Value = dt.Tables(0).Rows(i)("Quantitydebit" & ii).ToString
                                dgData.Item("paycheckdebit", row).Value = dt.Tables(0).Rows(i)("paycheckdebit" & ii).ToString
                                dgData.Item("ngaydebit", row).Value = dt.Tables(0).Rows(i)("ngaydebit" & ii).ToString
                                dgData.Item("ngayHOADONdebit", row).Value = dt.Tables(0).Rows(i)("ngayHOADONdebit" & ii).ToString

                                'debit
                                dgdStatement.Rows.Add(1)
                                Try
                                    ' dtcustomer is reset for each slot and only filled by a
                                    ' successful lookup. When this slot has no customer id the
                                    ' DataSet has no tables, so Tables(0) throws and the catch
                                    ' leaves the cell empty.
                                    If dtcustomer.Tables(0).Rows.Count > 0 Then
                                        dgdStatement.Item("customer", row).Value = dtcustomer.Tables(0).Rows(0)("company").ToString
                                    End If
                                Catch ex As Exception

                                End Try

                                dgdStatement.Item("ref", row).Value = dt.Tables(0).Rows(i)("ref").ToString
                                dgdStatement.Item("master", row).Value = dt.Tables(0).Rows(i)("mblmawb").ToString
                                dgdStatement.Item("house", row).Value = dt.Tables(0).Rows(i)("hblhawb").ToString
                                ' Vessel and voyage are joined with a slash; when both are empty
                                ' the cell shows just the slash.
                                dgdStatement.Item("vesselvoy", row).Value = dt.Tables(0).Rows(i)("vessel").ToString & "/" & dt.Tables(0).Rows(i)("voyage").ToString
                                dgdStatement.Item("etd", row).Value = dt.Tables(0).Rows(i)("sailingDate").ToString
                                dgdStatement.Item("remarks", row).Value = dt.Tables(0).Rows(i)("Itemsdebit" & ii).ToString

                                ' The statement's debit amount is the slot's pre-tax price, not
                                ' the price with tax.
                                dgdStatement.Item("debit", row).Value = dt.Tables(0).Rows(i)("Pricetruocthuedebit" & ii).ToString
                                dgdStatement.Item("tigiadebit_", row).Value = dt.Tables(0).Rows(i)("tigiadebit" & ii).ToString
                                ' A debit row also shows the credit rate of the credit slot with
                                ' the same number on this shipment.
                                dgdStatement.Item("tigiacredit_", row).Value = dt.Tables(0).Rows(i)("tigiacredit" & ii).ToString
                                dgdStatement.Item("Curr", row).Value = dt.Tables(0).Rows(i)("CurrencyDebit" & ii).ToString
                                dgdStatement.Item("datedebit", row).Value = dt.Tables(0).Rows(i)("ngaydebit" & ii).ToString
                                dgdStatement.Item("datehoadondebit", row).Value = dt.Tables(0).Rows(i)("ngayhoadondebit" & ii).ToString
                                ' Selecting the whole table opens an updatable cursor on it. Only
                                ' AddNew and Update are used, so the rows the query returns are
                                ' never read.
                                sSQL = "SELECT * "
                                sSQL += "FROM dalnorel_tamcongno "
                                ' A dynamic cursor with optimistic locking lets AddNew and Update
                                ' insert through the Recordset. The final 1 is adCmdText, which
                                ' marks the source as SQL text.
                                RecSet.Open(sSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
                                With RecSet
                                    .AddNew()
                                    ' Each work row gets a new id from uniqueidentifier.NewId, so
                                    ' repeated slots with identical data still insert as separate
                                    ' rows.
                                    .Fields("id").Value = uniqueidentifier.NewId()
                                    ' Tables(0) or Rows(0) throws when this slot found no
                                    ' customer. The catch then leaves the customer field unset
                                    ' rather than stopping the insert.
                                    Try
                                        .Fields("customer").Value = dtcustomer.Tables(0).Rows(0)("company").ToString
                                    Catch ex As Exception

                                    End Try
                                    ' ref, MBL and HBL are the keys that the summary later groups
                                    ' by and uses to look up work rows.
                                    .Fields("ref").Value = dt.Tables(0).Rows(i)("ref").ToString
                                    .Fields("MBL").Value = dt.Tables(0).Rows(i)("mblmawb").ToString
                                    .Fields("HBL").Value = dt.Tables(0).Rows(i)("hblhawb").ToString

                                    .Fields("vessel").Value = dt.Tables(0).Rows(i)("vessel").ToString & "/" & dt.Tables(0).Rows(i)("voyage").ToString

                                    ' ngay holds the sailing date text. The later queries convert
                                    ' it to datetime for ordering, and the statement takes its
                                    ' month and year, so the stored text must be a date the server
                                    ' can convert.
                                    .Fields("ngay").Value = dt.Tables(0).Rows(i)("sailingDate").ToString

                                    .Fields("remarks").Value = dt.Tables(0).Rows(i)("Itemsdebit" & ii).ToString

                                    ' Amounts and rates are stored as text. The summary queries
                                    ' turn them back into numbers with convert(float, ...) before
                                    ' summing.
                                    .Fields("debit").Value = dt.Tables(0).Rows(i)("Pricetruocthuedebit" & ii).ToString
                                    .Fields("tigiadebit").Value = dt.Tables(0).Rows(i)("tigiadebit" & ii).ToString
                                    .Fields("cur").Value = dt.Tables(0).Rows(i)("CurrencyDebit" & ii).ToString
                                    .Fields("baocao").Value = "N"
                                    .Fields("Ngaydebit").Value = dt.Tables(0).Rows(i)("ngaydebit" & ii).ToString
                                    .Fields("Ngayhoadondebit").Value = dt.Tables(0).Rows(i)("ngayhoadondebit" & ii).ToString
                                    ' remarksbc takes the remarks of the whole shipment, which
                                    ' every slot of that shipment shares; the summary shows it as
                                    ' Remarks_Lo.
                                    .Fields("remarksbc").Value = dt.Tables(0).Rows(i)("remarks").ToString
                                    .Update()
                                End With
                                ' Closing here lets the next used slot call Open on the same
                                ' Recordset again.
                                RecSet.Close()

                                row = row + 1
                            Else
                                ' In agency mode a slot counts only when its debit customer id
                                ' equals what FindValueID returns for the name in cboagencyname.
                                ' FindValueID is called again for every slot of every shipment.
                                If dt.Tables(0).Rows(i)("CustomerIDdebit" & ii).ToString = FindValueID(cboagencyname, cboagencyname.Text) Then

                                    ' From here the matching slot gets the same three outputs as
                                    ' in range mode: a dgData row, a statement row and one work
                                    ' row, with row advanced once at the end.
                                    dgData.Rows.Add(1)
                                    dgData.Item("bl_id", row).Value = dt.Tables(0).Rows(i)("blob_id").ToString
                                    Try
                                        If dt.Tables(0).Rows(i)("CustomerIDdebit" & ii).ToString <> "" Then
                                            sSQL = " select * from customer where customer_id='" & Replace(dt.Tables(0).Rows(i)("CustomerIDdebit" & ii).ToString, "'", "''") & "'"
                                            dtcustomer = ReadDataSet(sSQL)
                                            If dtcustomer.Tables(0).Rows.Count > 0 Then
                                                dgData.Item("tenkhachhang", row).Value = dtcustomer.Tables(0).Rows(0)("company").ToString
                                            End If
                                        End If
                                    Catch ex As Exception

                                    End Try
                                    dgData.Item("billno", row).Value = dt.Tables(0).Rows(i)("mblmawb").ToString
                                    dgData.Item("fileno", row).Value = dt.Tables(0).Rows(i)("ref").ToString
                                    dgData.Item("billnophu", row).Value = dt.Tables(0).Rows(i)("hblhawb").ToString
                                    dgData.Item("date_of_issue", row).Value = dt.Tables(0).Rows(i)("sailingDate").ToString
                                    dgData.Item("salename", row).Value = dt.Tables(0).Rows(i)("salecode").ToString
                                    dgData.Item("debitno", row).Value = dt.Tables(0).Rows(i)("nodebit").ToString
                                    dgData.Item("CustomerIDdebit", row).Value = dt.Tables(0).Rows(i)("CustomerIDdebit" & ii).ToString
                                    dgData.Item("Itemsdebit", row).Value = dt.Tables(0).Rows(i)("Itemsdebit" & ii).ToString
                                    dgData.Item("CurrencyDebit", row).Value = dt.Tables(0).Rows(i)("CurrencyDebit" & ii).ToString
                                    dgData.Item("CONTAINER_TYPEdebit", row).Value = dt.Tables(0).Rows(i)("CONTAINER_TYPEdebit" & ii).ToString
                                    dgData.Item("UnitPriceDebit", row).Value = dt.Tables(0).Rows(i)("UnitPriceDebit" & ii).ToString
                                    dgData.Item("Pricetruocthuedebit", row).Value = dt.Tables(0).Rows(i)("Pricetruocthuedebit" & ii).ToString
                                    dgData.Item("tigiadebit", row).Value = dt.Tables(0).Rows(i)("tigiadebit" & ii).ToString
                                    dgData.Item("taxpricedebit", row).Value = dt.Tables(0).Rows(i)("taxpricedebit" & ii).ToString
                                    dgData.Item("Pricedebit", row).Value = dt.Tables(0).Rows(i)("Pricedebit" & ii).ToString
                                    dgData.Item("Notedebit", row).Value = dt.Tables(0).Rows(i)("Notedebit" & ii).ToString
                                    dgData.Item("Quantitydebit", row).Value = dt.Tables(0).Rows(i)("Quantitydebit" & ii).ToString
                                    dgData.Item("paycheckdebit", row).Value = dt.Tables(0).Rows(i)("paycheckdebit" & ii).ToString
                                    dgData.Item("paycheckdebit", row).Value = dt.Tables(0).Rows(i)("paycheckdebit" & ii).ToString
                                    dgData.Item("ngaydebit", row).Value = dt.Tables(0).Rows(i)("ngaydebit" & ii).ToString
                                    dgData.Item("ngayHOADONdebit", row).Value = dt.Tables(0).Rows(i)("ngayHOADONdebit" & ii).ToString


                                    'debit
                                    dgdStatement.Rows.Add(1)
                                    Try
                                        If dtcustomer.Tables(0).Rows.Count > 0 Then
                                            dgdStatement.Item("customer", row).Value = dtcustomer.Tables(0).Rows(0)("company").ToString
                                        End If
                                    Catch ex As Exception

                                    End Try
                                    dgdStatement.Item("ref", row).Value = dt.Tables(0).Rows(i)("ref").ToString
                                    dgdStatement.Item("master", row).Value = dt.Tables(0).Rows(i)("mblmawb").ToString
                                    dgdStatement.Item("house", row).Value = dt.Tables(0).Rows(i)("hblhawb").ToString
                                    dgdStatement.Item("vesselvoy", row).Value = dt.Tables(0).Rows(i)("vessel").ToString & "/" & dt.Tables(0).Rows(i)("voyage").ToString
                                    dgdStatement.Item("etd", row).Value = dt.Tables(0).Rows(i)("sailingDate").ToString
                                    dgdStatement.Item("remarks", row).Value = dt.Tables(0).Rows(i)("Itemsdebit" & ii).ToString

                                    dgdStatement.Item("debit", row).Value = dt.Tables(0).Rows(i)("Pricetruocthuedebit" & ii).ToString
                                    dgdStatement.Item("tigiadebit_", row).Value = dt.Tables(0).Rows(i)("tigiadebit" & ii).ToString
                                    dgdStatement.Item("tigiacredit_", row).Value = dt.Tables(0).Rows(i)("tigiacredit" & ii).ToString
                                    dgdStatement.Item("Curr", row).Value = dt.Tables(0).Rows(i)("CurrencyDebit" & ii).ToString
                                    dgdStatement.Item("datedebit", row).Value = dt.Tables(0).Rows(i)("ngaydebit" & ii).ToString
                                    dgdStatement.Item("datehoadondebit", row).Value = dt.Tables(0).Rows(i)("ngayhoadondebit" & ii).ToString
                                    sSQL = "SELECT * "
                                    sSQL += "FROM dalnorel_tamcongno "
                                    RecSet.Open(sSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
                                    With RecSet
                                        .AddNew()

                                        .Fields("id").Value = uniqueidentifier.NewId()
                                        Try
                                            .Fields("customer").Value = dtcustomer.Tables(0).Rows(0)("company").ToString
                                        Catch ex As Exception

                                        End Try

                                        .Fields("ref").Value = dt.Tables(0).Rows(i)("ref").ToString
                                        .Fields("MBL").Value = dt.Tables(0).Rows(i)("mblmawb").ToString
                                        .Fields("HBL").Value = dt.Tables(0).Rows(i)("hblhawb").ToString

                                        .Fields("vessel").Value = dt.Tables(0).Rows(i)("vessel").ToString & "/" & dt.Tables(0).Rows(i)("voyage").ToString
                                        .Fields("ngay").Value = dt.Tables(0).Rows(i)("sailingDate").ToString
                                        .Fields("remarks").Value = dt.Tables(0).Rows(i)("Itemsdebit" & ii).ToString
                                        .Fields("debit").Value = dt.Tables(0).Rows(i)("Pricetruocthuedebit" & ii).ToString

                                        .Fields("cur").Value = dt.Tables(0).Rows(i)("CurrencyDebit" & ii).ToString
                                        .Fields("baocao").Value = "N"
                                        .Fields("tigiadebit").Value = dt.Tables(0).Rows(i)("tigiadebit" & ii).ToString
                                        .Fields("Ngaydebit").Value = dt.Tables(0).Rows(i)("ngaydebit" & ii).ToString
                                        .Fields("Ngayhoadondebit").Value = dt.Tables(0).Rows(i)("ngayhoadondebit" & ii).ToString
                                        .Fields("remarksbc").Value = dt.Tables(0).Rows(i)("remarks").ToString

                                        .Update()
                                    End With
                                    RecSet.Close()

                                    ' row advances only for kept slots, so skipped slots leave no
                                    ' gap in either grid.
                                    row = row + 1

                                End If
                            End If
                        End If
                    Next
                Next
                ' Runs after all slot rows are in and before the total row is added.
                InsertAutoNumberToGrid(dgData)
                dgData.Refresh()
                ' Adds the total row below the slot rows.
                dgData.Rows.Add(1)

                Dim TongDNCT As Double = 0
                Dim TongDNCTVAT As Double = 0
                Dim TotalTongDNCT As Double = 0

                ' rowT is two up from the end, which treats the last row as the grid's blank entry
                ' row. With 5 slot rows the count becomes 7, rowT is 5, and the loop below reads
                ' rows 0 to 4.
                Dim rowT As Integer = dgData.RowCount - 2
                dgData.Item("UnitPriceDebit", rowT).Value = "Amount"
                ' Each sum has its own Try. A blank or non-numeric cell makes CDbl throw, so that
                ' row adds nothing to that sum, while the other sums still take their values from
                ' the row.
                For i = 0 To dgData.Rows.Count - 3
                    Try
                        ' The grand pre-tax total is added before the currency tests. When CDbl
                        ' fails here, neither the grand total nor either currency total changes
                        ' for that row.
                        TongDNCT = TongDNCT + CDbl(dgData.Item("Pricetruocthuedebit", i).Value)
                        ' The balance keeps each currency apart: USD slots go to the USD total and
                        ' VND slots to the VND total. A slot in any other currency goes to neither.
                        If UCase(dgData.Item("CurrencyDebit", i).Value & "") = "USD" Then TongDebitUSDOB = TongDebitUSDOB + CDbl(dgData.Item("Pricetruocthuedebit", i).Value)
                        ' Appending an empty string turns a Nothing cell into text before UCase.
                        ' An empty currency therefore matches neither test, and vnd or Vnd count
                        ' as VND.
                        If UCase(dgData.Item("CurrencyDebit", i).Value & "") = "VND" Then TongDebitVNDOB = TongDebitVNDOB + CDbl(dgData.Item("Pricetruocthuedebit", i).Value)
                    Catch ex As Exception

                    End Try

                    Try
                        TongDNCTVAT = TongDNCTVAT + CDbl(dgData.Item("taxpricedebit", i).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        TotalTongDNCT = TotalTongDNCT + CDbl(dgData.Item("pricedebit", i).Value)
                    Catch ex As Exception

                    End Try
                Next
                ' FormatNumber with 2 decimals produces grouped text under the current culture;
                ' with en-US settings 1234.5 shows as 1,234.50.
                dgData.Item("Pricetruocthuedebit", rowT).Value = FormatNumber(TongDNCT, 2)
                dgData.Item("taxpricedebit", rowT).Value = FormatNumber(TongDNCTVAT, 2)
                dgData.Item("pricedebit", rowT).Value = FormatNumber(TotalTongDNCT, 2)
                ' The total row adds the slots of every CurrencyDebit value together. The balance
                ' takes the per-currency sums made in the loop.

            Else
                ' With no shipments the debit grid is cleared, and the debit totals keep the zeros
                ' set at the start.
                dgData.Rows.Clear()
            End If

            'CreditNote
            row = 0
            ' RowC is the statement row count less one, the last row being treated as the blank
            ' entry row. With 4 debit rows Rows.Count is 5 and RowC is 4, so the first credit row,
            ' at row 0, lands at index 4 for the cells addressed as row + RowC.
            Dim RowC As Integer = dgdStatement.Rows.Count - 1
            ' The credit pass walks the same shipment rows a second time, now over the twenty
            ' credit slots.
            If dt.Tables(0).Rows.Count > 0 Then
                dgData2.Rows.Clear()
                For i As Integer = 0 To dt.Tables(0).Rows.Count - 1
                    For ii As Integer = 1 To 20
                        ' A credit slot counts as used when its Quantitycredit text is not empty,
                        ' the same test as for debits.
                        If dt.Tables(0).Rows(i)("Quantitycredit" & ii).ToString <> "" Then
                            ' Range mode takes every used credit slot; otherwise only slots whose
                            ' credit customer is the chosen agency are kept.
                            If chkFromTo.Checked = True Then
                                ' Reset for each slot, as in the debit pass, so a slot without a
                                ' customer id does not reuse an earlier company.
                                dtcustomer = New DataSet()
                                dgData2.Rows.Add(1)
                                dgData2.Item("bl_id2", row).Value = dt.Tables(0).Rows(i)("blob_id").ToString
                                Try
                                    If dt.Tables(0).Rows(i)("CustomerIDcredit" & ii).ToString <> "" Then
                                        sSQL = " select * from customer where customer_id='" & Replace(dt.Tables(0).Rows(i)("CustomerIDcredit" & ii).ToString, "'", "''") & "'"
                                        dtcustomer = ReadDataSet(sSQL)
                                        If dtcustomer.Tables(0).Rows.Count > 0 Then
                                            dgData2.Item("tenkhachhang2", row).Value = dtcustomer.Tables(0).Rows(0)("company").ToString
                                        End If
                                    End If
                                Catch ex As Exception

                                End Try
                                dgData2.Item("billno2", row).Value = dt.Tables(0).Rows(i)("mblmawb").ToString
                                dgData2.Item("fileno2", row).Value = dt.Tables(0).Rows(i)("ref").ToString
                                dgData2.Item("billnophu2", row).Value = dt.Tables(0).Rows(i)("hblhawb").ToString
                                dgData2.Item("date_of_issue2", row).Value = dt.Tables(0).Rows(i)("sailingDate").ToString
                                dgData2.Item("salename2", row).Value = dt.Tables(0).Rows(i)("salecode").ToString
                                dgData2.Item("creditno2", row).Value = dt.Tables(0).Rows(i)("nocredit").ToString
                                dgData2.Item("CustomerIDcredit2", row).Value = dt.Tables(0).Rows(i)("CustomerIDcredit" & ii).ToString
                                dgData2.Item("Itemscredit2", row).Value = dt.Tables(0).Rows(i)("Itemscredit" & ii).ToString
                                dgData2.Item("Currencycredit2", row).Value = dt.Tables(0).Rows(i)("Currencycredit" & ii).ToString
                                dgData2.Item("CONTAINER_TYPEcredit2", row).Value = dt.Tables(0).Rows(i)("CONTAINER_TYPEcredit" & ii).ToString
                                dgData2.Item("UnitPricecredit2", row).Value = dt.Tables(0).Rows(i)("UnitPricecredit" & ii).ToString
                                dgData2.Item("Pricetruocthuecredit2", row).Value = dt.Tables(0).Rows(i)("Pricetruocthuecredit" & ii).ToString
                                dgData2.Item("taxpricecredit2", row).Value = dt.Tables(0).Rows(i)("taxpricecredit" & ii).ToString
                                dgData2.Item("Pricecredit2", row).Value = dt.Tables(0).Rows(i)("Pricecredit" & ii).ToString
                                dgData2.Item("Notecredit2", row).Value = dt.Tables(0).Rows(i)("Notecredit" & ii).ToString
                                dgData2.Item("Quantitycredit2", row).Value = dt.Tables(0).Rows(i)("Quantitycredit" & ii).ToString
                                dgData2.Item("paycheckcredit2", row).Value = dt.Tables(0).Rows(i)("paycheckcredit" & ii).ToString
                                dgData2.Item("ngayCREDIT", row).Value = dt.Tables(0).Rows(i)("ngayCREDIT" & ii).ToString
                                dgData2.Item("tigiacredit", row).Value = dt.Tables(0).Rows(i)("tigiacredit" & ii).ToString

                                'credit
                                dgdStatement.Rows.Add(1)
                                Try
                                    If dtcustomer.Tables(0).Rows.Count > 0 Then
                                        dgdStatement.Item("customer", row + RowC).Value = dtcustomer.Tables(0).Rows(0)("company").ToString
                                    End If
                                Catch ex As Exception

                                End Try

                                dgdStatement.Item("ref", row).Value = dt.Tables(0).Rows(i)("ref").ToString
                                dgdStatement.Item("master", row + RowC).Value = dt.Tables(0).Rows(i)("mblmawb").ToString
                                dgdStatement.Item("house", row + RowC).Value = dt.Tables(0).Rows(i)("hblhawb").ToString
                                dgdStatement.Item("vesselvoy", row).Value = dt.Tables(0).Rows(i)("vessel").ToString & "/" & dt.Tables(0).Rows(i)("voyage").ToString
                                dgdStatement.Item("etd", row + RowC).Value = dt.Tables(0).Rows(i)("sailingDate").ToString
                                dgdStatement.Item("remarks", row + RowC).Value = dt.Tables(0).Rows(i)("Itemscredit" & ii).ToString
                                ' Credit rows fill the credit column with the pre-tax price and
                                ' leave the debit column empty.
                                dgdStatement.Item("credit", row + RowC).Value = dt.Tables(0).Rows(i)("Pricetruocthuecredit" & ii).ToString

                                dgdStatement.Item("Curr", row + RowC).Value = dt.Tables(0).Rows(i)("Currencycredit" & ii).ToString
                                dgdStatement.Item("datecredit", row).Value = dt.Tables(0).Rows(i)("ngaycredit" & ii).ToString

                                sSQL = "SELECT * "
                                sSQL += "FROM dalnorel_tamcongno "
                                ' Same insert pattern as for debits, but this row sets credit and
                                ' tigiacredit and leaves the debit amount, debit rate and debit
                                ' dates unset.
                                RecSet.Open(sSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
                                With RecSet
                                    .AddNew()

                                    .Fields("id").Value = uniqueidentifier.NewId()
                                    Try
                                        .Fields("customer").Value = dtcustomer.Tables(0).Rows(0)("company").ToString
                                    Catch ex As Exception

                                    End Try

                                    .Fields("ref").Value = dt.Tables(0).Rows(i)("ref").ToString
                                    .Fields("MBL").Value = dt.Tables(0).Rows(i)("mblmawb").ToString
                                    .Fields("HBL").Value = dt.Tables(0).Rows(i)("hblhawb").ToString

                                    .Fields("vessel").Value = dt.Tables(0).Rows(i)("vessel").ToString & "/" & dt.Tables(0).Rows(i)("voyage").ToString
                                    .Fields("ngay").Value = dt.Tables(0).Rows(i)("sailingDate").ToString
                                    .Fields("remarks").Value = dt.Tables(0).Rows(i)("ItemsCredit" & ii).ToString
                                    .Fields("credit").Value = dt.Tables(0).Rows(i)("PricetruocthueCredit" & ii).ToString

                                    .Fields("tigiacredit").Value = dt.Tables(0).Rows(i)("tigiaCredit" & ii).ToString
                                    .Fields("cur").Value = dt.Tables(0).Rows(i)("CurrencyCredit" & ii).ToString
                                    ' The credit date goes to Ngaycredit, which the summary later
                                    ' reads back for the datecredit column.
                                    .Fields("Ngaycredit").Value = dt.Tables(0).Rows(i)("ngaycredit" & ii).ToString
                                    .Fields("baocao").Value = "N"
                                    .Fields("remarksbc").Value = dt.Tables(0).Rows(i)("remarks").ToString

                                    .Update()
                                End With
                                RecSet.Close()
                                ' row advances once per kept credit slot and indexes dgData2.
                                row = row + 1
                            Else
                                ' Agency mode compares the credit customer id against the same
                                ' FindValueID result that the debit pass uses.
                                If dt.Tables(0).Rows(i)("CustomerIDcredit" & ii).ToString = FindValueID(cboagencyname, cboagencyname.Text) Then
                                    dgData2.Rows.Add(1)
                                    dgData2.Item("bl_id2", row).Value = dt.Tables(0).Rows(i)("blob_id").ToString
                                    Try
                                        If dt.Tables(0).Rows(i)("CustomerIDcredit" & ii).ToString <> "" Then
                                            sSQL = " select * from customer where customer_id='" & Replace(dt.Tables(0).Rows(i)("CustomerIDcredit" & ii).ToString, "'", "''") & "'"
                                            dtcustomer = ReadDataSet(sSQL)
                                            If dtcustomer.Tables(0).Rows.Count > 0 Then
                                                dgData2.Item("tenkhachhang2", row).Value = dtcustomer.Tables(0).Rows(0)("company").ToString
                                            End If
                                        End If
                                    Catch ex As Exception

                                    End Try
                                    dgData2.Item("billno2", row).Value = dt.Tables(0).Rows(i)("mblmawb").ToString
                                    dgData2.Item("fileno2", row).Value = dt.Tables(0).Rows(i)("ref").ToString
                                    dgData2.Item("billnophu2", row).Value = dt.Tables(0).Rows(i)("hblhawb").ToString
                                    dgData2.Item("date_of_issue2", row).Value = dt.Tables(0).Rows(i)("sailingDate").ToString
                                    dgData2.Item("salename2", row).Value = dt.Tables(0).Rows(i)("salecode").ToString
                                    dgData2.Item("creditno2", row).Value = dt.Tables(0).Rows(i)("nocredit").ToString
                                    dgData2.Item("CustomerIDcredit2", row).Value = dt.Tables(0).Rows(i)("CustomerIDcredit" & ii).ToString
                                    dgData2.Item("Itemscredit2", row).Value = dt.Tables(0).Rows(i)("Itemscredit" & ii).ToString
                                    dgData2.Item("Currencycredit2", row).Value = dt.Tables(0).Rows(i)("Currencycredit" & ii).ToString
                                    dgData2.Item("CONTAINER_TYPEcredit2", row).Value = dt.Tables(0).Rows(i)("CONTAINER_TYPEcredit" & ii).ToString
                                    dgData2.Item("UnitPricecredit2", row).Value = dt.Tables(0).Rows(i)("UnitPricecredit" & ii).ToString
                                    dgData2.Item("Pricetruocthuecredit2", row).Value = dt.Tables(0).Rows(i)("Pricetruocthuecredit" & ii).ToString
                                    dgData2.Item("taxpricecredit2", row).Value = dt.Tables(0).Rows(i)("taxpricecredit" & ii).ToString
                                    dgData2.Item("Pricecredit2", row).Value = dt.Tables(0).Rows(i)("Pricecredit" & ii).ToString
                                    dgData2.Item("tigiacredit", row).Value = dt.Tables(0).Rows(i)("tigiacredit" & ii).ToString
                                    dgData2.Item("Notecredit2", row).Value = dt.Tables(0).Rows(i)("Notecredit" & ii).ToString
                                    dgData2.Item("Quantitycredit2", row).Value = dt.Tables(0).Rows(i)("Quantitycredit" & ii).ToString
                                    dgData2.Item("paycheckcredit2", row).Value = dt.Tables(0).Rows(i)("paycheckcredit" & ii).ToString
                                    dgData2.Item("ngayCREDIT", row).Value = dt.Tables(0).Rows(i)("ngayCREDIT" & ii).ToString

                                    'credit
                                    dgdStatement.Rows.Add(1)
                                    Try
                                        If dtcustomer.Tables(0).Rows.Count > 0 Then
                                            dgdStatement.Item("customer", row + RowC).Value = dtcustomer.Tables(0).Rows(0)("company").ToString
                                        End If
                                    Catch ex As Exception

                                    End Try

                                    dgdStatement.Item("ref", row).Value = dt.Tables(0).Rows(i)("ref").ToString
                                    dgdStatement.Item("master", row + RowC).Value = dt.Tables(0).Rows(i)("mblmawb").ToString
                                    dgdStatement.Item("house", row + RowC).Value = dt.Tables(0).Rows(i)("hblhawb").ToString
                                    dgdStatement.Item("vesselvoy", row).Value = dt.Tables(0).Rows(i)("vessel").ToString & "/" & dt.Tables(0).Rows(i)("voyage").ToString
                                    dgdStatement.Item("etd", row + RowC).Value = dt.Tables(0).Rows(i)("sailingDate").ToString
                                    dgdStatement.Item("remarks", row + RowC).Value = dt.Tables(0).Rows(i)("Itemscredit" & ii).ToString
                                    dgdStatement.Item("credit", row + RowC).Value = dt.Tables(0).Rows(i)("Pricetruocthuecredit" & ii).ToString

                                    dgdStatement.Item("Curr", row + RowC).Value = dt.Tables(0).Rows(i)("Currencycredit" & ii).ToString
                                    dgdStatement.Item("datecredit", row).Value = dt.Tables(0).Rows(i)("ngaycredit" & ii).ToString
                                    sSQL = "SELECT * "
                                    sSQL += "FROM dalnorel_tamcongno "
                                    RecSet.Open(sSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
                                    With RecSet
                                        .AddNew()

                                        .Fields("id").Value = uniqueidentifier.NewId()
                                        Try
                                            .Fields("customer").Value = dtcustomer.Tables(0).Rows(0)("company").ToString
                                        Catch ex As Exception

                                        End Try

                                        .Fields("ref").Value = dt.Tables(0).Rows(i)("ref").ToString
                                        .Fields("MBL").Value = dt.Tables(0).Rows(i)("mblmawb").ToString
                                        .Fields("HBL").Value = dt.Tables(0).Rows(i)("hblhawb").ToString

                                        .Fields("vessel").Value = dt.Tables(0).Rows(i)("vessel").ToString & "/" & dt.Tables(0).Rows(i)("voyage").ToString
                                        .Fields("ngay").Value = dt.Tables(0).Rows(i)("sailingDate").ToString
                                        .Fields("remarks").Value = dt.Tables(0).Rows(i)("ItemsCredit" & ii).ToString
                                        .Fields("credit").Value = dt.Tables(0).Rows(i)("PricetruocthueCredit" & ii).ToString

                                        .Fields("tigiacredit").Value = dt.Tables(0).Rows(i)("tigiaCredit" & ii).ToString
                                        .Fields("cur").Value = dt.Tables(0).Rows(i)("CurrencyCredit" & ii).ToString
                                        .Fields("baocao").Value = "N"
                                        .Fields("Ngaycredit").Value = dt.Tables(0).Rows(i)("ngaycredit" & ii).ToString
                                        .Fields("remarksbc").Value = dt.Tables(0).Rows(i)("remarks").ToString
                                        .Update()
                                    End With
                                    RecSet.Close()
                                    row = row + 1
                                End If
                            End If
                        End If
                    Next
                Next
                ' Runs after all credit slot rows are in and before the credit total row is added.
                InsertAutoNumberToGrid(dgData2)
                dgData2.Refresh()
                dgData2.Rows.Add(1)

                Dim TongDNCT As Double = 0
                Dim TongDNCTVAT As Double = 0
                Dim TotalTongDNCT As Double = 0

                ' Same layout as the debit total: rowT sits just above the blank entry row, and
                ' the loop stops one row above rowT.
                Dim rowT As Integer = dgData2.RowCount - 2
                dgData2.Item("UnitPricecredit2", rowT).Value = "Amount"
                ' Credit rows are summed the same way as debit rows, and a blank or non-numeric
                ' cell is skipped by its own Try.
                For i = 0 To dgData2.Rows.Count - 3
                    Try
                        TongDNCT = TongDNCT + CDbl(dgData2.Item("Pricetruocthuecredit2", i).Value)
                        ' Only USD and VND credits reach the credit balance totals, matched
                        ' without regard to case.
                        If UCase(dgData2.Item("Currencycredit2", i).Value & "") = "USD" Then TongCreditUSDOB = TongCreditUSDOB + CDbl(dgData2.Item("Pricetruocthuecredit2", i).Value)
                        If UCase(dgData2.Item("Currencycredit2", i).Value & "") = "VND" Then TongCreditVNDOB = TongCreditVNDOB + CDbl(dgData2.Item("Pricetruocthuecredit2", i).Value)
                    Catch ex As Exception

                    End Try

                    Try
                        TongDNCTVAT = TongDNCTVAT + CDbl(dgData2.Item("taxpricecredit2", i).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        TotalTongDNCT = TotalTongDNCT + CDbl(dgData2.Item("pricecredit2", i).Value)
                    Catch ex As Exception

                    End Try
                Next

                dgData2.Item("Pricetruocthuecredit2", rowT).Value = FormatNumber(TongDNCT, 2)
                dgData2.Item("taxpricecredit2", rowT).Value = FormatNumber(TongDNCTVAT, 2)
                dgData2.Item("pricecredit2", rowT).Value = FormatNumber(TotalTongDNCT, 2)
                ' The balance takes the per-currency credit sums made in the loop, as for debits.

            Else
                ' With no shipments the credit grid is cleared and the credit totals stay at zero.
                dgData2.Rows.Clear()
            End If

            ' The USD debit total minus the USD credit total. For example, 1,200.50 − 300.25 shows 900.25.
            txtsum1USD.Text = FormatNumber(TongDebitUSDOB - TongCreditUSDOB, 2)
            ' The VND balance is the VND debit total minus the VND credit total.
            txtsum1VND.Text = FormatNumber(TongDebitVNDOB - TongCreditVNDOB, 2)


            ' The per-charge statement rows written above are discarded here. From this point
            ' dgdStatement is rebuilt only from the aggregated rows in dalnorel_tamcongno, so the
            ' temp table, not the earlier loops, decides what the statement shows.
            dgdStatement.Rows.Clear()
            ' From here on the method reads back only from dalnorel_tamcongno, filtered by the
            ' current user id.
            Dim dt_customer As New DataSet()
            Dim rowO As Integer = 0
            Dim dt_Ves As New DataSet()
            ' thanhtoan1 and thanhtoan2 hold, for one ref, the balance of the debit and credit
            ' columns and of the debitvnd and creditvnd columns.
            Dim thanhtoan1, thanhtoan2 As Double
            thanhtoan1 = 0
            thanhtoan2 = 0
            Dim str_customer As String
            ' There is one statement row for each distinct set of customer, ref, MBL, HBL, ngay
            ' and both rates, and slots that share all of these are summed. For example, two debit
            ' slots of 100 and 50 on the same file, customer, date and rates give one row with
            ' debit 150. Rows come back ordered by ref, then customer, then newest date first, and
            ' the ref loop below relies on that order.
            str_customer = "select customer,ref,mbl,hbl,ngay, sum(convert(float,debit)) as debit,sum(convert(float,debitvnd)) as debitvnd,sum(convert(float,credit)) as credit,sum(convert(float,creditvnd)) as CreditVND,tigiadebit,tigiacredit " _
                   & " from dalnorel_tamcongno where userid ='" & Replace(strUserId, "'", "''") & "' " _
                 & " group by tigiadebit,tigiacredit,customer,ref,mbl,hbl,ngay order by ref,customer,convert(datetime,ngay) desc  "
            dt_customer = ReadDataSet(str_customer)
            ' With no work rows, no statement rows are added, but the total row further down still
            ' appears with zero sums.
            If dt_customer.Tables(0).Rows.Count > 0 Then
                For i As Integer = 0 To dt_customer.Tables(0).Rows.Count - 1

                    dgdStatement.Rows.Add(1)
                    Dim str_ves As String
                    ' Fetches the raw work rows of this file's ref, MBL and HBL for the dates and
                    ' remarks. Rows(0) is just the first row returned, and the query has no ORDER
                    ' BY, so when several slots match, the server decides whose dates are shown.
                    str_ves = "select * from dalnorel_tamcongno where ref='" & Replace(dt_customer.Tables(0).Rows(i)("ref").ToString, "'", "''") & "' and mbl='" & Replace(dt_customer.Tables(0).Rows(i)("mbl").ToString, "'", "''") & "' and hbl='" & Replace(dt_customer.Tables(0).Rows(i)("hbl").ToString, "'", "''") & "' and userid='" & Replace(strUserId, "'", "''") & "' "
                    dt_Ves = ReadDataSet(str_ves)
                    If dt_Ves.Tables(0).Rows.Count > 0 Then
                        dgdStatement.Item("datedebit", rowO).Value = dt_Ves.Tables(0).Rows(0)("ngaydebit").ToString
                        dgdStatement.Item("datehoadondebit", rowO).Value = dt_Ves.Tables(0).Rows(0)("ngayhoadondebit").ToString
                        dgdStatement.Item("Remarks_Lo", rowO).Value = dt_Ves.Tables(0).Rows(0)("remarksbc").ToString
                        dgdStatement.Item("datecredit", rowO).Value = dt_Ves.Tables(0).Rows(0)("ngaycredit").ToString
                    End If

                    Dim r_ves As String
                    r_ves = dt_customer.Tables(0).Rows(i)("ref").ToString
                    dgdStatement.Item("customer", rowO).Value = dt_customer.Tables(0).Rows(i)("customer").ToString
                    ' The no cell joins month and year with nothing between them and no leading
                    ' zero. A ngay in month 3 gives 3 followed by the year, and month 12 gives 12
                    ' followed by the year. CDate throws on text it cannot read as a date, which
                    ' ends the whole run through the outer catch.
                    dgdStatement.Item("no", rowO).Value = CDate(dt_customer.Tables(0).Rows(i)("ngay").ToString).Month.ToString + "" + CDate(dt_customer.Tables(0).Rows(i)("ngay").ToString).Year.ToString
                    dgdStatement.Item("ref", rowO).Value = dt_customer.Tables(0).Rows(i)("ref").ToString
                    dgdStatement.Item("master", rowO).Value = dt_customer.Tables(0).Rows(i)("mbl").ToString
                    dgdStatement.Item("house", rowO).Value = dt_customer.Tables(0).Rows(i)("hbl").ToString
                    dgdStatement.Item("etd", rowO).Value = dt_customer.Tables(0).Rows(i)("ngay").ToString
                    ' The summed amounts arrive as numbers, become text through ToString, and are
                    ' formatted again by FormatNumber, so each cell holds two-decimal formatted
                    ' text.
                    dgdStatement.Item("debit", rowO).Value = FormatNumber(dt_customer.Tables(0).Rows(i)("debit").ToString, 2)
                    dgdStatement.Item("debitvnd", rowO).Value = FormatNumber(dt_customer.Tables(0).Rows(i)("debitvnd").ToString, 2)

                    ' A blank or non-numeric rate makes FormatNumber throw. Both rate cells then
                    ' show 0, even when only one of the two rates failed.
                    Try
                        dgdStatement.Item("tigiadebit_", rowO).Value = FormatNumber(dt_customer.Tables(0).Rows(i)("tigiadebit").ToString, 2)
                        dgdStatement.Item("tigiacredit_", rowO).Value = FormatNumber(dt_customer.Tables(0).Rows(i)("tigiacredit").ToString, 2)
                    Catch ex As Exception
                        dgdStatement.Item("tigiadebit_", rowO).Value = 0
                        dgdStatement.Item("tigiacredit_", rowO).Value = 0
                    End Try

                    dgdStatement.Item("credit", rowO).Value = FormatNumber(dt_customer.Tables(0).Rows(i)("credit").ToString, 2)
                    dgdStatement.Item("creditvnd", rowO).Value = FormatNumber(dt_customer.Tables(0).Rows(i)("creditvnd").ToString, 2)
                    ' cur is not part of the grouping, so one row can add amounts of different
                    ' currencies, and the currency cell is left blank.
                    dgdStatement.Item("Curr", rowO).Value = ""
                    thanhtoan1 = 0
                    thanhtoan2 = 0
                    ' rowO moves to the next statement row; there is one per grouped row.
                    rowO = rowO + 1
                Next
            End If

            Dim dt_ref As New DataSet
            Dim str_ref As String
            ' This groups by ref only. The balance per file spans every customer, every rate and
            ' every ngay on that file.
            str_ref = "select ref, sum(convert(float,debit)) as debit,sum(convert(float,debitvnd)) as debitvnd,sum(convert(float,credit)) as credit,sum(convert(float,creditvnd)) as creditvnd" _
                   & " from dalnorel_tamcongno where userid ='" & Replace(strUserId, "'", "''") & "' " _
                    & " group by ref order by max(convert(datetime,ngay)) desc  "
            ' Files come back ordered by their latest ngay, newest first. This order only decides
            ' which file is handled first, since each file finds its own statement row.
            dt_ref = ReadDataSet(str_ref)
            Dim daThanhToan As Boolean
            Dim j As Integer
            For i As Integer = 0 To dt_ref.Tables(0).Rows.Count - 1
                thanhtoan1 = 0
                thanhtoan2 = 0
                ' Finds the first statement row with the same ref. The list is ordered by ref, so
                ' that is the first line of the file. The balance goes on that row, which is
                ' coloured yellow. A ref with several ngay values comes back as one group.
                For j = 0 To dgdStatement.Rows.Count - 2
                    ' The scan stops one short of the row count to skip the blank entry row. When
                    ' no row matches, the loop runs out with daThanhToan False and the file gets
                    ' no balance.
                    If dgdStatement.Item("ref", j).Value.ToString = dt_ref.Tables(0).Rows(i)("ref").ToString Then
                        daThanhToan = True
                        Exit For
                    Else
                        daThanhToan = False
                    End If
                Next
                If daThanhToan = True Then
                    ' Each sum is rounded to two decimals by FormatNumber and parsed back by CDbl
                    ' before subtracting. A debit of 1500.456 and a credit of 200.1 give 1,500.46
                    ' − 200.10 = 1,300.36.
                    thanhtoan1 = CDbl(FormatNumber(dt_ref.Tables(0).Rows(i)("debit").ToString, 2)) - CDbl(FormatNumber(dt_ref.Tables(0).Rows(i)("credit").ToString, 2))
                    thanhtoan2 = CDbl(FormatNumber(dt_ref.Tables(0).Rows(i)("debitvnd").ToString, 2)) - CDbl(FormatNumber(dt_ref.Tables(0).Rows(i)("creditvnd").ToString, 2))
                    dgdStatement.Item("profit", j).Value = FormatNumber(thanhtoan1.ToString, 2)
                    dgdStatement.Item("profitvnd", j).Value = FormatNumber(thanhtoan2.ToString, 2)
                    ' Yellow marks the row that carries its file's balance; no other statement row
                    ' gets a profit value.
                    dgdStatement.Rows(j).DefaultCellStyle.BackColor = Color.Yellow
                End If
                ' Reset so that a following ref whose scan never runs, or never matches, cannot
                ' reuse this ref's True.
                daThanhToan = False
            Next

            ' dgdTotal gives a second, coarser view: one row per customer, file and date, without
            ' the MBL, HBL and rate split of the statement.
            dgdTotal.Rows.Clear()
            Dim dt_tientte As New DataSet
            ' j_tien is the next dgdTotal row to fill.
            Dim j_tien As Integer = 0
            Dim str_tientte As String
            str_tientte = "select customer,ref,ngay, sum(convert(float,debit)) as debit,sum(convert(float,debitvnd)) as debitvnd,sum(convert(float,credit)) as credit,sum(convert(float,creditvnd)) as creditvnd" _
                   & " from dalnorel_tamcongno where userid ='" & Replace(strUserId, "'", "''") & "' " _
                   & " group by customer,ref,ngay order by ref,customer,convert(datetime,ngay) desc "
            dt_tientte = ReadDataSet(str_tientte)
            If dt_tientte.Tables(0).Rows.Count > 0 Then
                For i As Integer = 0 To dt_tientte.Tables(0).Rows.Count - 1
                    dgdTotal.Rows.Add(1)

                    dgdTotal.Item("customer_", j_tien).Value = dt_tientte.Tables(0).Rows(i)("customer").ToString
                    dgdTotal.Item("ref_", j_tien).Value = dt_tientte.Tables(0).Rows(i)("ref").ToString
                    dgdTotal.Item("debit_", j_tien).Value = FormatNumber(dt_tientte.Tables(0).Rows(i)("debit").ToString, 2)
                    dgdTotal.Item("debitvnd_", j_tien).Value = FormatNumber(dt_tientte.Tables(0).Rows(i)("debitvnd").ToString, 2)
                    dgdTotal.Item("credit_", j_tien).Value = FormatNumber(dt_tientte.Tables(0).Rows(i)("credit").ToString, 2)
                    dgdTotal.Item("creditvnd_", j_tien).Value = FormatNumber(dt_tientte.Tables(0).Rows(i)("creditvnd").ToString, 2)
                    j_tien = j_tien + 1
                Next

            End If

            Dim sDebit As Double = 0
            Dim sDebitVnd As Double = 0
            Dim sCredit As Double = 0
            Dim sCreditVnd As Double = 0
            Dim sProfit As Double = 0
            Dim sProfitVnd As Double = 0

            ' The grand total row is added after all statement rows. rowX is found the same way as
            ' for the earlier total rows, just above the blank entry row.
            dgdStatement.Rows.Add(1)
            Dim rowX As Integer = dgdStatement.RowCount - 2
            dgdStatement.Item("remarks", rowX).Value = "Amount"
            ' Rows 0 to rowX − 1 are summed column by column. Each column has its own Try, so a
            ' blank cell is skipped for that column only.
            For i = 0 To dgdStatement.Rows.Count - 3
                Try
                    sDebit = sDebit + CDbl(dgdStatement.Item("debit", i).Value)
                Catch ex As Exception

                End Try

                Try
                    sDebitVnd = sDebitVnd + CDbl(dgdStatement.Item("debitvnd", i).Value)
                Catch ex As Exception

                End Try
                Try
                    sCredit = sCredit + CDbl(dgdStatement.Item("credit", i).Value)
                Catch ex As Exception

                End Try
                Try
                    sCreditVnd = sCreditVnd + CDbl(dgdStatement.Item("creditvnd", i).Value)
                Catch ex As Exception

                End Try

                ' Only the yellow rows hold a profit, so the profit totals add each file's balance
                ' once. Files with balances of 900.25 and −100 give a total of 800.25.
                Try
                    sProfit = sProfit + CDbl(dgdStatement.Item("profit", i).Value)
                Catch ex As Exception

                End Try

                Try
                    sProfitVnd = sProfitVnd + CDbl(dgdStatement.Item("profitvnd", i).Value)
                Catch ex As Exception

                End Try
            Next
            dgdStatement.Item("debit", rowX).Value = FormatNumber(sDebit, 2)
            dgdStatement.Item("debitvnd", rowX).Value = FormatNumber(sDebitVnd, 2)
            dgdStatement.Item("credit", rowX).Value = FormatNumber(sCredit, 2)
            dgdStatement.Item("creditvnd", rowX).Value = FormatNumber(sCreditVnd, 2)
            dgdStatement.Item("profit", rowX).Value = FormatNumber(sProfit, 2)
            dgdStatement.Item("profitvnd", rowX).Value = FormatNumber(sProfitVnd, 2)
            ' The total row is painted red with white text to set it apart from the yellow file
            ' rows.
            dgdStatement.Rows(rowX).DefaultCellStyle.BackColor = Color.Red
            dgdStatement.Rows(rowX).DefaultCellStyle.ForeColor = Color.White

            ' Both calls run after the grids are complete, the statement grid including its total
            ' row.
            InsertAutoNumberToGrid(dgdStatement)
            InsertAutoNumberToGrid(dgdTotal)
            ' An empty box means no freezing. In a DataGridView, freezing a row also freezes every
            ' row above it, and freezing a column also freezes the columns to its left.
            ' Non-numeric text makes CInt throw, which the outer catch reports after the grids are
            ' already filled.
            If txtFreezeRow.Text <> "" Then
                ' The count test keeps the index in range. With 10 rows, values 0 to 9 are applied
                ' and 10 or more are ignored.
                If dgdStatement.Rows.Count > CInt(txtFreezeRow.Text) Then
                    dgdStatement.Rows(CInt(txtFreezeRow.Text)).Frozen = True
                End If
            End If
            If txtFreezeCol.Text <> "" Then
                If dgdStatement.Columns.Count > CInt(txtFreezeCol.Text) Then
                    dgdStatement.Columns(CInt(txtFreezeCol.Text)).Frozen = True
                End If
            End If
        Catch ex As Exception
            ' Err.Description carries the message of the exception just caught. The run stops at
            ' the failing step, so the grids and the work table show whatever had been written
            ' before it.
            General.DisplayMessage(True, Err.Description, "", 48)

        End Try


    End Sub

End Class

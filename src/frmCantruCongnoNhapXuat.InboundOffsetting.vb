' Reads every inbound shipment with continued=1 whose ETA lies between dtpFrom and dtpto, walks
' the ten debit and credit line slots of each, and keeps slots whose paycheck value matches
' chkThanhtoan and, when chkFromTo is unchecked, whose customer ID matches FindValueID for
' cboagencyname. Four passes over the same result split kept slots by side and currency into
' dgData4 (debit USD), dgData5 (debit VND), dgData6 (credit USD) and dgData7 (credit VND). Each
' kept slot is appended to dgdStatement and inserted into dalnorel_tamcongno through the shared
' recordset rsU. Each pass ends with a total row and sets one Tong...IB field, and the
' debit-minus-credit differences fill txtsum2USD and txtsum2VND.
Imports ADODB
Partial Public Class frmCantruCongnoNhapXuat
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refills the four inbound grids from scratch on every call but only appends to dgdStatement,
    ''' which is never cleared here. Calling it twice therefore leaves both runs' rows in the
    ''' statement and inserts every kept slot into dalnorel_tamcongno again. The index arithmetic
    ''' below counts on each grid keeping its trailing new-row placeholder: Rows.Add then puts the
    ''' new row just above the placeholder, at index Count - 2 after the add. Any exception, whether
    ''' from a failed insert or a price that does not parse, stops the remaining passes and lands in
    ''' the Catch.
    ''' </summary>
    Public Sub inbound()
        ' rownguyente counts the rows the current pass has added so far. Because the pass's own
        ' grid was cleared first, it is also the row index in that grid. rDaongaybatdau is the
        ' dgdStatement index where the pass began, so the pass's n-th kept slot lands at
        ' rDaongaybatdau + n there. Both are reset before each of the four passes.
        Dim i, iOB, zb, rDaongaybatdau, rownguyente As Integer
        Dim SQLC, SQL, tentinh, sPayCheck As String
        Dim AmountUSDCreditNT, AmountUSDDebitNT, AmountVNDCreditNT, AmountVNDDebitNT, AmountUSDCreditOB, AmountUSDDebitOB, AmountVNDCreditOB, AmountVNDDebitOB, AmountUSDCreditIB, AmountUSDDebitIB, AmountVNDCreditIB, AmountVNDDebitIB As Double

        ' One recordset serves every insert in all four passes. It is opened, given one new row
        ' and closed again for each kept slot, because ADO will not open a recordset that is
        ' already open. The Catch hands it to CloseRecordset in case a failure left it open.
        Dim rsU As New ADODB.Recordset

        Try

            ' These module-level fields are zeroed on every call so nothing from an earlier run
            ' carries over. Of them, this method later sets only the four Tong...IB fields. When
            ' the inbound query returns no rows those four stay at zero, and the sum boxes at the
            ' end show zero formatted to two decimals.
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
            Dim dsBl, dsDebit, dsCredit, dsDebitcd, dsCreditcd As New DataSet

            ' Without the date-range mode an agency must be picked, because slots are then
            ' filtered by customer. With the combo text empty, only dgData is cleared and the
            ' method returns. dgData4 to dgData7, dgdStatement and the sum boxes keep what they
            ' held, though the totals above are already zeroed.
            If chkFromTo.Checked = False Then
                If cboagencyname.Text = "" Then
                    dgData.Rows.Clear()
                    Exit Sub
                End If
            End If

            ' Each slot's paycheck value is upper-cased and compared with this text. A slot is
            ' kept only when its flag prints as true or false in any letter case and agrees with
            ' chkThanhtoan. A null flag prints as an empty string and is left out whichever state
            ' the box is in.
            If chkThanhtoan.Checked = True Then
                sPayCheck = "TRUE"
            Else
                sPayCheck = "FALSE"
            End If


            'inbound
            If chkFromTo.Checked = True Then
                ' Both dates are sent as yyyyMMdd text built with the invariant culture, a form
                ' SQL Server reads the same under any language or date-format setting. The dates
                ' carry no time, so BETWEEN covers whole days only when ETA converts to midnight.
                ' An ETA carrying a later time on the dtpto day falls outside the range.
                SQLc = " select * from inbound where  convert(datetime,ETA) between '" & Me.dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & Me.dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and continued=1 "
            Else
                ' This branch builds the same query as the one above. chkFromTo takes effect
                ' further down, where the unchecked state adds a customer test to every slot.
                SQLc = " select * from inbound where  convert(datetime,ETA) between '" & Me.dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & Me.dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and continued=1 "
            End If

            Dim dscustomer As New DataSet
            ' All four passes read this one result, and only the customer lookups go back to the
            ' database per kept slot. Columns are fetched by built names such as "QuantityDebit" &
            ' 3. DataRow lookup by name ignores letter case, so spellings like Quantitydebit and
            ' QuantityDebit reach the same column.
            dsBl = ReadDataSet(SQLc)

            rownguyente = 0
            ' Row count minus one is the index of the statement's trailing placeholder, and rows
            ' added by this pass go in above it, the first one at exactly this index. For example,
            ' with three data rows plus the placeholder, Count is 4, rDaongaybatdau is 3, and the
            ' pass's first two rows land at 3 and 4.
            rDaongaybatdau = dgdStatement.Rows.Count - 1

            ' With no inbound rows at all, the Else clears dgData4 and TongDebitUSDIB keeps the
            ' zero it got above. With rows but no kept slot, the grid still gets its total row,
            ' labelled Amount with all three sums at 0.00.
            If dsBl.Tables(0).Rows.Count > 0 Then
                Me.dgData4.Rows.Clear()
                For i = 0 To dsBl.Tables(0).Rows.Count - 1
                    ' Each shipment row carries ten line slots numbered 1 to 10. A debit slot
                    ' takes part only when its QuantityDebit text is not empty. A null quantity
                    ' prints as an empty string through ToString, so unfilled slots are skipped
                    ' whatever their other columns hold.
                    For iOB = 1 To 10
                        'DEBİT
                        If dsBl.Tables(0).Rows(i)("QuantityDebit" & iOB).ToString <> "" Then

                            ' Checked means the date range alone selects shipments, so no customer
                            ' test is applied. The Else below keeps only slots whose debit
                            ' customer ID matches the chosen agency.
                            If chkFromTo.Checked = True Then
                                ' UCase lets usd, Usd and USD all match. A slot in any currency
                                ' other than USD or VND appears in none of the four passes.
                                If UCase(dsBl.Tables(0).Rows(i)("CurrencyDebit" & iOB).ToString) = "USD" Then
                                    If UCase(dsBl.Tables(0).Rows(i)("paycheckdebit" & iOB).ToString) = sPayCheck Then
                                        ' Adding the row before writing to it keeps the new row at
                                        ' index rownguyente. The grid was cleared at the start of
                                        ' the pass, and every kept slot adds exactly one row.
                                        Me.dgData4.Rows.Add(1)

                                        ' blib_id ties the grid row back to its shipment. Several
                                        ' rows share one blib_id when a shipment has more than one
                                        ' kept debit USD slot.
                                        Me.dgData4.Item("bl_idIB", rownguyente).Value = dsBl.Tables(0).Rows(i)("blib_id").ToString

                                        ' One customer query runs per kept slot. Quotes in the ID
                                        ' are doubled so the literal stays closed: an ID A'1 is
                                        ' sent as 'A''1'. When no customer row comes back, the
                                        ' company name stays empty here and in dgdStatement.
                                        SQL = " select * from customer where customer_id='" & Replace(dsBl.Tables(0).Rows(i)("CustomerIDdebit" & iOB).ToString, "'", "''") & "'"
                                        dscustomer = ReadDataSet(SQL)
                                        If dscustomer.Tables(0).Rows.Count > 0 Then
                                            Me.dgData4.Item("tenkhachhangIB", rownguyente).Value = dscustomer.Tables(0).Rows(0)("company").ToString
                                        End If
                                        Me.dgData4.Item("billnoIB", rownguyente).Value = dsBl.Tables(0).Rows(i)("mbl").ToString
                                        Me.dgData4.Item("filenoIB", rownguyente).Value = dsBl.Tables(0).Rows(i)("ref").ToString
                                        Me.dgData4.Item("billnophuIB", rownguyente).Value = dsBl.Tables(0).Rows(i)("hbl").ToString
                                        ' This grid's date column shows the ETA text, while
                                        ' dgdStatement and the inserted row below use sailingDate
                                        ' instead.
                                        Me.dgData4.Item("date_of_issueIB", rownguyente).Value = dsBl.Tables(0).Rows(i)("eta").ToString
                                        Me.dgData4.Item("salenameIB", rownguyente).Value = dsBl.Tables(0).Rows(i)("salecode").ToString
                                        Me.dgData4.Item("debitnoIB", rownguyente).Value = dsBl.Tables(0).Rows(i)("nodebit").ToString
                                        ' The raw customer ID is kept beside the looked-up company
                                        ' name, so the row still carries the ID when the lookup
                                        ' found nothing.
                                        Me.dgData4.Item("CustomerIDdebitIB", rownguyente).Value = dsBl.Tables(0).Rows(i)("CustomerIDdebit" & iOB).ToString
                                        Me.dgData4.Item("ItemsdebitIB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Itemsdebit" & iOB).ToString
                                        Me.dgData4.Item("CurrencyDebitIB", rownguyente).Value = dsBl.Tables(0).Rows(i)("CurrencyDebit" & iOB).ToString
                                        Me.dgData4.Item("CONTAINER_TYPEdebitIB", rownguyente).Value = dsBl.Tables(0).Rows(i)("CONTAINER_TYPEdebit" & iOB).ToString
                                        ' Price cells get the column text as read. The totals loop
                                        ' after the pass parses this text with CDbl, so whatever
                                        ' ToString gives here must be readable in the current
                                        ' culture.
                                        Me.dgData4.Item("UnitPriceDebitIB", rownguyente).Value = dsBl.Tables(0).Rows(i)("UnitPriceDebit" & iOB).ToString
                                        Me.dgData4.Item("PricetruocthuedebitIB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Pricetruocthuedebit" & iOB).ToString
                                        Me.dgData4.Item("taxpricedebitIB", rownguyente).Value = dsBl.Tables(0).Rows(i)("taxpricedebit" & iOB).ToString
                                        Me.dgData4.Item("PricedebitIB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Pricedebit" & iOB).ToString
                                        Me.dgData4.Item("NotedebitIB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Notedebit" & iOB).ToString
                                        Me.dgData4.Item("QuantitydebitIB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Quantitydebit" & iOB).ToString
                                        ' The paycheck text is copied as stored, before any
                                        ' upper-casing, so the cell shows the stored spelling.
                                        Me.dgData4.Item("paycheckIBdebit", rownguyente).Value = dsBl.Tables(0).Rows(i)("paycheckdebit" & iOB).ToString

                                        ' The statement row for this slot goes in at
                                        ' rDaongaybatdau + rownguyente, paired with index
                                        ' rownguyente in dgData4. rownguyente must not advance
                                        ' until both grids and the insert are done, or later rows
                                        ' would be written into the wrong places.
                                        Me.dgdStatement.Rows.Add(1)

                                        If dscustomer.Tables(0).Rows.Count > 0 Then
                                            Me.dgdStatement.Item("customer", rDaongaybatdau + rownguyente).Value = dscustomer.Tables(0).Rows(0)("company").ToString
                                        End If


                                        Me.dgdStatement.Item("ref", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("ref").ToString
                                        Me.dgdStatement.Item("master", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("mbl").ToString
                                        Me.dgdStatement.Item("house", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("hbl").ToString
                                        ' Vessel and voyage are joined with a slash. V1 and 012
                                        ' give V1/012, and a null voyage leaves V1/ with the slash
                                        ' kept.
                                        Me.dgdStatement.Item("vesselvoy", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("vessel").ToString + "/" + dsBl.Tables(0).Rows(i)("voyage").ToString
                                        Me.dgdStatement.Item("etd", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("sailingDate").ToString
                                        Me.dgdStatement.Item("remarks", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("Itemsdebit" & iOB).ToString
                                        ' The statement's debit column takes the slot's
                                        ' Pricetruocthuedebit value, not Pricedebit or the tax
                                        ' column. The VND debit pass writes the same value into
                                        ' debitvnd instead.
                                        Me.dgdStatement.Item("debit", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("Pricetruocthuedebit" & iOB).ToString
                                        Me.dgdStatement.Item("Curr", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("Currencydebit" & iOB).ToString

                                        ' The date query in SQLc has already been read into dsBl,
                                        ' so the variable is free to hold the insert target.
                                        SQLc = "SELECT * "
                                        SQLc = SQLc & "FROM dalnorel_tamcongno "

                                        ' The code reads none of the selected rows from this
                                        ' recordset. It opens the table with a dynamic cursor and
                                        ' optimistic locking and only calls AddNew on it.
                                        rsU.Open(SQLc, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
                                        With rsU
                                            .AddNew()
                                            ' Every inserted row gets a fresh id from
                                            ' uniqueidentifier.NewId, so rerunning the method adds
                                            ' new rows rather than matching old ones.
                                            .Fields("id").Value = uniqueidentifier.NewId
                                            ' As in the grids above, the customer is left unset
                                            ' when the customer ID has no row in customer.
                                            If dscustomer.Tables(0).Rows.Count > 0 Then .Fields("customer").Value = dscustomer.Tables(0).Rows(0)("company").ToString
                                            .Fields("ref").Value = dsBl.Tables(0).Rows(i)("ref").ToString
                                            .Fields("MBL").Value = dsBl.Tables(0).Rows(i)("mbl").ToString
                                            .Fields("HBL").Value = dsBl.Tables(0).Rows(i)("hbl").ToString
                                            .Fields("vessel").Value = dsBl.Tables(0).Rows(i)("vessel").ToString + "/" + dsBl.Tables(0).Rows(i)("voyage").ToString
                                            .Fields("ngay").Value = dsBl.Tables(0).Rows(i)("sailingDate").ToString
                                            .Fields("remarks").Value = dsBl.Tables(0).Rows(i)("Itemsdebit" & iOB).ToString
                                            ' The amount is assigned as the text from ToString, so
                                            ' a null price arrives here as an empty string, not as
                                            ' a null.
                                            .Fields("debit").Value = dsBl.Tables(0).Rows(i)("Pricetruocthuedebit" & iOB).ToString

                                            ' cur receives the stored spelling of the currency,
                                            ' not the upper-cased form used for the test.
                                            .Fields("cur").Value = dsBl.Tables(0).Rows(i)("Currencydebit" & iOB).ToString()

                                            ' baocao is set to N on every row this method inserts,
                                            ' in all four passes.
                                            .Fields("baocao").Value = "N"
                                            ' With optimistic locking, Update writes the new row
                                            ' at once. A later failure in this or another pass
                                            ' does not take it back.
                                            .Update()
                                        End With
                                        ' Closing here lets the same recordset be opened again for
                                        ' the next kept slot.
                                        rsU.Close()
                                        rownguyente = rownguyente + 1
                                    End If
                                End If
                            Else

                                ' In the unchecked branch, FindValueID is called again for every
                                ' slot with the combo's current text. The slot is kept only when
                                ' its debit customer ID equals what that call returns. Currency
                                ' and paycheck are then tested as in the checked branch.
                                If dsBl.Tables(0).Rows(i)("CustomerIDdebit" & iOB).ToString = FindValueID(cboagencyname, cboagencyname.Text) Then
                                    If UCase(dsBl.Tables(0).Rows(i)("CurrencyDebit" & iOB).ToString) = "USD" Then
                                        If UCase(dsBl.Tables(0).Rows(i)("paycheckdebit" & iOB).ToString) = sPayCheck Then
                                            ' From here the writes repeat the checked branch field
                                            ' for field. A column added to or changed in one
                                            ' branch must be changed in the other, or the two
                                            ' modes will show different data.
                                            Me.dgData4.Rows.Add(1)

                                            Me.dgData4.Item("bl_idIB", rownguyente).Value = dsBl.Tables(0).Rows(i)("blib_id").ToString

                                            SQL = " select * from customer where customer_id='" & Replace(dsBl.Tables(0).Rows(i)("CustomerIDdebit" & iOB).ToString, "'", "''") & "'"
                                            dscustomer = ReadDataSet(SQL)
                                            If dscustomer.Tables(0).Rows.Count > 0 Then
                                                Me.dgData4.Item("tenkhachhangIB", rownguyente).Value = dscustomer.Tables(0).Rows(0)("company").ToString
                                            End If
                                            Me.dgData4.Item("billnoIB", rownguyente).Value = dsBl.Tables(0).Rows(i)("mbl").ToString
                                            Me.dgData4.Item("filenoIB", rownguyente).Value = dsBl.Tables(0).Rows(i)("ref").ToString
                                            Me.dgData4.Item("billnophuIB", rownguyente).Value = dsBl.Tables(0).Rows(i)("hbl").ToString
                                            Me.dgData4.Item("date_of_issueIB", rownguyente).Value = dsBl.Tables(0).Rows(i)("eta").ToString
                                            Me.dgData4.Item("salenameIB", rownguyente).Value = dsBl.Tables(0).Rows(i)("salecode").ToString
                                            Me.dgData4.Item("debitnoIB", rownguyente).Value = dsBl.Tables(0).Rows(i)("nodebit").ToString
                                            Me.dgData4.Item("CustomerIDdebitIB", rownguyente).Value = dsBl.Tables(0).Rows(i)("CustomerIDdebit" & iOB).ToString
                                            Me.dgData4.Item("ItemsdebitIB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Itemsdebit" & iOB).ToString
                                            Me.dgData4.Item("CurrencyDebitIB", rownguyente).Value = dsBl.Tables(0).Rows(i)("CurrencyDebit" & iOB).ToString
                                            Me.dgData4.Item("CONTAINER_TYPEdebitIB", rownguyente).Value = dsBl.Tables(0).Rows(i)("CONTAINER_TYPEdebit" & iOB).ToString
                                            Me.dgData4.Item("UnitPriceDebitIB", rownguyente).Value = dsBl.Tables(0).Rows(i)("UnitPriceDebit" & iOB).ToString
                                            Me.dgData4.Item("PricetruocthuedebitIB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Pricetruocthuedebit" & iOB).ToString
                                            Me.dgData4.Item("taxpricedebitIB", rownguyente).Value = dsBl.Tables(0).Rows(i)("taxpricedebit" & iOB).ToString
                                            Me.dgData4.Item("PricedebitIB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Pricedebit" & iOB).ToString
                                            Me.dgData4.Item("NotedebitIB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Notedebit" & iOB).ToString
                                            Me.dgData4.Item("QuantitydebitIB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Quantitydebit" & iOB).ToString
                                            Me.dgData4.Item("paycheckIBdebit", rownguyente).Value = dsBl.Tables(0).Rows(i)("paycheckdebit" & iOB).ToString

                                            Me.dgdStatement.Rows.Add(1)

                                            If dscustomer.Tables(0).Rows.Count > 0 Then
                                                Me.dgdStatement.Item("customer", rDaongaybatdau + rownguyente).Value = dscustomer.Tables(0).Rows(0)("company").ToString
                                            End If


                                            Me.dgdStatement.Item("ref", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("ref").ToString
                                            Me.dgdStatement.Item("master", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("mbl").ToString
                                            Me.dgdStatement.Item("house", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("hbl").ToString
                                            Me.dgdStatement.Item("vesselvoy", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("vessel").ToString + "/" + dsBl.Tables(0).Rows(i)("voyage").ToString
                                            Me.dgdStatement.Item("etd", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("sailingDate").ToString
                                            Me.dgdStatement.Item("remarks", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("Itemsdebit" & iOB).ToString
                                            Me.dgdStatement.Item("debit", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("Pricetruocthuedebit" & iOB).ToString
                                            Me.dgdStatement.Item("Curr", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("Currencydebit" & iOB).ToString

                                            SQLc = "SELECT * "
                                            SQLc = SQLc & "FROM dalnorel_tamcongno "

                                            rsU.Open(SQLc, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
                                            With rsU
                                                .AddNew()
                                                .Fields("id").Value = uniqueidentifier.NewId
                                                If dscustomer.Tables(0).Rows.Count > 0 Then .Fields("customer").Value = dscustomer.Tables(0).Rows(0)("company").ToString
                                                .Fields("ref").Value = dsBl.Tables(0).Rows(i)("ref").ToString
                                                .Fields("MBL").Value = dsBl.Tables(0).Rows(i)("mbl").ToString
                                                .Fields("HBL").Value = dsBl.Tables(0).Rows(i)("hbl").ToString
                                                .Fields("vessel").Value = dsBl.Tables(0).Rows(i)("vessel").ToString + "/" + dsBl.Tables(0).Rows(i)("voyage").ToString
                                                .Fields("ngay").Value = dsBl.Tables(0).Rows(i)("sailingDate").ToString
                                                .Fields("remarks").Value = dsBl.Tables(0).Rows(i)("Itemsdebit" & iOB).ToString
                                                .Fields("debit").Value = dsBl.Tables(0).Rows(i)("Pricetruocthuedebit" & iOB).ToString

                                                .Fields("cur").Value = dsBl.Tables(0).Rows(i)("Currencydebit" & iOB).ToString()

                                                .Fields("baocao").Value = "N"
                                                .Update()
                                            End With
                                            rsU.Close()
                                            ' The counter moves only inside the innermost If, so a
                                            ' slot that fails any test leaves no gap in either
                                            ' grid.
                                            rownguyente = rownguyente + 1
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next iOB
                Next
                ' Called while dgData4 holds only this pass's data rows; the total row is added
                ' right after it.
                Call InsertAutoNumberToGrid(Me.dgData4)
                Me.dgData4.Refresh()
                ' This added row becomes the total row, sitting just above the placeholder.
                Me.dgData4.Rows.Add(1)

                Dim PricetruocthuedebitIB As Double = 0
                Dim taxpricedebitIB As Double = 0
                Dim PricedebitIB As Double = 0
                Dim rDebit As Integer
                ' With n data rows, one total row and the placeholder, RowCount is n + 2, so
                ' rDebit is n, the total row. For example, three kept slots give RowCount 5 and
                ' rDebit 3.
                rDebit = Me.dgData4.RowCount - 2
                Me.dgData4.Item("UnitPriceDebitIB", rDebit).Value = "Amount"
                ' The loop runs from 0 to RowCount - 3, that is to n - 1, so it covers only data
                ' rows and never adds the total row or placeholder into the sums. With no kept
                ' slot n is 0 and the loop body never runs.
                For k As Integer = 0 To (Me.dgData4.Rows.Count - 3)
                    ' Each price cell holds the text written from the inbound row. An empty cell,
                    ' from a null price column, is skipped; any other text must parse with CDbl.
                    If Not IsNothing(Me.dgData4.Item("PricetruocthuedebitIB", k).Value) AndAlso Me.dgData4.Item("PricetruocthuedebitIB", k).Value.ToString <> "" Then PricetruocthuedebitIB += CDbl(Me.dgData4.Item("PricetruocthuedebitIB", k).Value)
                    If Not IsNothing(Me.dgData4.Item("taxpricedebitIB", k).Value) AndAlso Me.dgData4.Item("taxpricedebitIB", k).Value.ToString <> "" Then taxpricedebitIB += CDbl(Me.dgData4.Item("taxpricedebitIB", k).Value)
                    If Not IsNothing(Me.dgData4.Item("pricedebitIB", k).Value) AndAlso Me.dgData4.Item("pricedebitIB", k).Value.ToString <> "" Then PricedebitIB += CDbl(Me.dgData4.Item("pricedebitIB", k).Value)

                Next
                ' The sums go back as text with two decimals and regional grouping. Slots priced
                ' 100 and 250.5 show 350.50, and 1234.5 shows as 1,234.50 under en-US settings.
                Me.dgData4.Item("PricetruocthuedebitIB", rDebit).Value = FormatNumber(PricetruocthuedebitIB, 2)
                Me.dgData4.Item("taxpricedebitIB", rDebit).Value = FormatNumber(taxpricedebitIB, 2)
                Me.dgData4.Item("pricedebitIB", rDebit).Value = FormatNumber(PricedebitIB, 2)
                ' The unformatted Double is kept for the net figures at the end, so rounding to
                ' two places affects only the display.
                TongDebitUSDIB = PricetruocthuedebitIB

            Else
                Me.dgData4.Rows.Clear()
            End If

            rownguyente = 0
            ' Re-read so this pass appends after whatever the USD debit pass added. If the
            ' statement had Count 4 and the first pass added two rows, Count is now 6 and this
            ' pass starts at index 5.
            rDaongaybatdau = dgdStatement.Rows.Count - 1

            If dsBl.Tables(0).Rows.Count > 0 Then
                ' In the VND debit pass, the slot walk is the same as above, but only slots whose
                ' CurrencyDebit is VND land in dgData5, whose column names carry a 1 before IB.
                Me.dgData5.Rows.Clear()
                For i = 0 To dsBl.Tables(0).Rows.Count - 1
                    For iOB = 1 To 10
                        'DEBİT

                        If dsBl.Tables(0).Rows(i)("QuantityDebit" & iOB).ToString <> "" Then

                            If chkFromTo.Checked Then
                                ' The USD and VND tests are exclusive, so a debit slot in either
                                ' currency is written by exactly one of the two debit passes.
                                If UCase(dsBl.Tables(0).Rows(i)("CurrencyDebit" & iOB).ToString) = "VND" Then
                                    If UCase(dsBl.Tables(0).Rows(i)("paycheckdebit" & iOB).ToString) = sPayCheck Then
                                        Me.dgData5.Rows.Add(1)
                                        Me.dgData5.Item("bl_id1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("blib_id").ToString

                                        ' The customer is looked up again for each VND slot, even
                                        ' when the USD pass already fetched the same ID.
                                        SQL = " select * from customer where customer_id='" & Replace(dsBl.Tables(0).Rows(i)("CustomerIDdebit" & iOB).ToString, "'", "''") & "'"
                                        dscustomer = ReadDataSet(SQL)
                                        If dscustomer.Tables(0).Rows.Count > 0 Then
                                            Me.dgData5.Item("tenkhachhang1IB", rownguyente).Value = dscustomer.Tables(0).Rows(0)("company").ToString
                                        End If
                                        Me.dgData5.Item("billno1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("mbl").ToString
                                        Me.dgData5.Item("fileno1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("ref").ToString
                                        Me.dgData5.Item("billnophu1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("hbl").ToString
                                        Me.dgData5.Item("date_of_issue1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("eta").ToString
                                        Me.dgData5.Item("salename1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("salecode").ToString
                                        Me.dgData5.Item("debitno1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("nodebit").ToString
                                        Me.dgData5.Item("CustomerIDdebit1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("CustomerIDdebit" & iOB).ToString
                                        Me.dgData5.Item("Itemsdebit1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Itemsdebit" & iOB).ToString
                                        Me.dgData5.Item("CurrencyDebit1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("CurrencyDebit" & iOB).ToString
                                        Me.dgData5.Item("CONTAINER_TYPEdebit1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("CONTAINER_TYPEdebit" & iOB).ToString
                                        Me.dgData5.Item("UnitPriceDebit1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("UnitPriceDebit" & iOB).ToString
                                        Me.dgData5.Item("Pricetruocthuedebit1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Pricetruocthuedebit" & iOB).ToString
                                        Me.dgData5.Item("taxpricedebit1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("taxpricedebit" & iOB).ToString
                                        Me.dgData5.Item("Pricedebit1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Pricedebit" & iOB).ToString
                                        Me.dgData5.Item("Notedebit1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Notedebit" & iOB).ToString
                                        Me.dgData5.Item("Quantitydebit1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Quantitydebit" & iOB).ToString
                                        Me.dgData5.Item("paycheckdebit1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("paycheckdebit" & iOB).ToString

                                        Me.dgdStatement.Rows.Add(1)

                                        If dscustomer.Tables(0).Rows.Count > 0 Then
                                            Me.dgdStatement.Item("customer", rDaongaybatdau + rownguyente).Value = dscustomer.Tables(0).Rows(0)("company").ToString
                                        End If


                                        Me.dgdStatement.Item("ref", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("ref").ToString
                                        Me.dgdStatement.Item("master", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("mbl").ToString
                                        Me.dgdStatement.Item("house", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("hbl").ToString
                                        Me.dgdStatement.Item("vesselvoy", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("vessel").ToString + "/" + dsBl.Tables(0).Rows(i)("voyage").ToString
                                        Me.dgdStatement.Item("etd", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("sailingDate").ToString
                                        Me.dgdStatement.Item("remarks", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("Itemsdebit" & iOB).ToString
                                        ' For VND slots the Pricetruocthuedebit value goes into
                                        ' debitvnd and debit stays empty on this statement row,
                                        ' keeping USD and VND amounts in separate columns.
                                        Me.dgdStatement.Item("debitvnd", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("Pricetruocthuedebit" & iOB).ToString
                                        Me.dgdStatement.Item("Curr", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("Currencydebit" & iOB).ToString

                                        SQLc = "SELECT * "
                                        SQLc = SQLc & "FROM dalnorel_tamcongno "

                                        rsU.Open(SQLc, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
                                        With rsU
                                            .AddNew()
                                            .Fields("id").Value = uniqueidentifier.NewId
                                            If dscustomer.Tables(0).Rows.Count > 0 Then .Fields("customer").Value = dscustomer.Tables(0).Rows(0)("company").ToString
                                            .Fields("ref").Value = dsBl.Tables(0).Rows(i)("ref").ToString
                                            .Fields("MBL").Value = dsBl.Tables(0).Rows(i)("mbl").ToString
                                            .Fields("HBL").Value = dsBl.Tables(0).Rows(i)("hbl").ToString
                                            .Fields("vessel").Value = dsBl.Tables(0).Rows(i)("vessel").ToString + "/" + dsBl.Tables(0).Rows(i)("voyage").ToString
                                            .Fields("ngay").Value = dsBl.Tables(0).Rows(i)("sailingDate").ToString
                                            .Fields("remarks").Value = dsBl.Tables(0).Rows(i)("Itemsdebit" & iOB).ToString
                                            ' The inserted row mirrors the statement row: debitvnd
                                            ' is filled and debit is left unset.
                                            .Fields("debitvnd").Value = dsBl.Tables(0).Rows(i)("Pricetruocthuedebit" & iOB).ToString

                                            .Fields("cur").Value = dsBl.Tables(0).Rows(i)("Currencydebit" & iOB).ToString()

                                            .Fields("baocao").Value = "N"
                                            .Update()
                                        End With
                                        rsU.Close()
                                        rownguyente = rownguyente + 1
                                    End If
                                End If
                            Else

                                ' The customer test in this mode is the same call as in the USD
                                ' debit pass, made once more per slot.
                                If dsBl.Tables(0).Rows(i)("CustomerIDdebit" & iOB).ToString = FindValueID(cboagencyname, cboagencyname.Text) Then
                                    If UCase(dsBl.Tables(0).Rows(i)("CurrencyDebit" & iOB).ToString) = "VND" Then
                                        If UCase(dsBl.Tables(0).Rows(i)("paycheckdebit" & iOB).ToString) = sPayCheck Then
                                            Me.dgData5.Rows.Add(1)
                                            Me.dgData5.Item("bl_id1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("blib_id").ToString

                                            SQL = " select * from customer where customer_id='" & Replace(dsBl.Tables(0).Rows(i)("CustomerIDdebit" & iOB).ToString, "'", "''") & "'"
                                            dscustomer = ReadDataSet(SQL)
                                            If dscustomer.Tables(0).Rows.Count > 0 Then
                                                Me.dgData5.Item("tenkhachhang1IB", rownguyente).Value = dscustomer.Tables(0).Rows(0)("company").ToString
                                            End If
                                            Me.dgData5.Item("billno1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("mbl").ToString
                                            Me.dgData5.Item("fileno1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("ref").ToString
                                            Me.dgData5.Item("billnophu1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("hbl").ToString
                                            Me.dgData5.Item("date_of_issue1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("eta").ToString
                                            Me.dgData5.Item("salename1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("salecode").ToString
                                            Me.dgData5.Item("debitno1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("nodebit").ToString
                                            Me.dgData5.Item("CustomerIDdebit1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("CustomerIDdebit" & iOB).ToString
                                            Me.dgData5.Item("Itemsdebit1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Itemsdebit" & iOB).ToString
                                            Me.dgData5.Item("CurrencyDebit1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("CurrencyDebit" & iOB).ToString
                                            Me.dgData5.Item("CONTAINER_TYPEdebit1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("CONTAINER_TYPEdebit" & iOB).ToString
                                            Me.dgData5.Item("UnitPriceDebit1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("UnitPriceDebit" & iOB).ToString
                                            Me.dgData5.Item("Pricetruocthuedebit1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Pricetruocthuedebit" & iOB).ToString
                                            Me.dgData5.Item("taxpricedebit1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("taxpricedebit" & iOB).ToString
                                            Me.dgData5.Item("Pricedebit1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Pricedebit" & iOB).ToString
                                            Me.dgData5.Item("Notedebit1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Notedebit" & iOB).ToString
                                            Me.dgData5.Item("Quantitydebit1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Quantitydebit" & iOB).ToString
                                            Me.dgData5.Item("paycheckdebit1IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("paycheckdebit" & iOB).ToString

                                            Me.dgdStatement.Rows.Add(1)

                                            If dscustomer.Tables(0).Rows.Count > 0 Then
                                                Me.dgdStatement.Item("customer", rDaongaybatdau + rownguyente).Value = dscustomer.Tables(0).Rows(0)("company").ToString
                                            End If


                                            Me.dgdStatement.Item("ref", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("ref").ToString
                                            Me.dgdStatement.Item("master", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("mbl").ToString
                                            Me.dgdStatement.Item("house", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("hbl").ToString
                                            Me.dgdStatement.Item("vesselvoy", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("vessel").ToString + "/" + dsBl.Tables(0).Rows(i)("voyage").ToString
                                            Me.dgdStatement.Item("etd", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("sailingDate").ToString
                                            Me.dgdStatement.Item("remarks", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("Itemsdebit" & iOB).ToString
                                            Me.dgdStatement.Item("debitvnd", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("Pricetruocthuedebit" & iOB).ToString
                                            Me.dgdStatement.Item("Curr", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("Currencydebit" & iOB).ToString

                                            SQLc = "SELECT * "
                                            SQLc = SQLc & "FROM dalnorel_tamcongno "

                                            rsU.Open(SQLc, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
                                            With rsU
                                                .AddNew()
                                                .Fields("id").Value = uniqueidentifier.NewId
                                                If dscustomer.Tables(0).Rows.Count > 0 Then .Fields("customer").Value = dscustomer.Tables(0).Rows(0)("company").ToString
                                                .Fields("ref").Value = dsBl.Tables(0).Rows(i)("ref").ToString
                                                .Fields("MBL").Value = dsBl.Tables(0).Rows(i)("mbl").ToString
                                                .Fields("HBL").Value = dsBl.Tables(0).Rows(i)("hbl").ToString
                                                .Fields("vessel").Value = dsBl.Tables(0).Rows(i)("vessel").ToString + "/" + dsBl.Tables(0).Rows(i)("voyage").ToString
                                                .Fields("ngay").Value = dsBl.Tables(0).Rows(i)("sailingDate").ToString
                                                .Fields("remarks").Value = dsBl.Tables(0).Rows(i)("Itemsdebit" & iOB).ToString
                                                .Fields("debitvnd").Value = dsBl.Tables(0).Rows(i)("Pricetruocthuedebit" & iOB).ToString

                                                .Fields("cur").Value = dsBl.Tables(0).Rows(i)("Currencydebit" & iOB).ToString()

                                                .Fields("baocao").Value = "N"
                                                .Update()
                                            End With
                                            rsU.Close()
                                            rownguyente = rownguyente + 1
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next iOB
                Next
                ' These are the same closing steps as the USD debit pass: the data rows are handed
                ' to InsertAutoNumberToGrid, then one total row is added and summed.
                Call InsertAutoNumberToGrid(Me.dgData5)
                Me.dgData5.Refresh()
                Me.dgData5.Rows.Add(1)

                Dim Pricetruocthuedebit1OB As Double = 0
                Dim taxpricedebit1OB As Double = 0
                Dim Pricedebit1OB As Double = 0
                Dim rDebit As Integer
                rDebit = Me.dgData5.RowCount - 2
                ' The label sits in the unit price column of the total row, and unit prices are
                ' not summed.
                Me.dgData5.Item("UnitPriceDebit1IB", rDebit).Value = "Amount"
                For k As Integer = 0 To (Me.dgData5.Rows.Count - 3)
                    ' CDbl reads the cell text in the current culture. Text that does not parse
                    ' throws, which ends the method in the Catch with later grids left untouched
                    ' and this one without totals.
                    If Not IsNothing(Me.dgData5.Item("Pricetruocthuedebit1IB", k).Value) AndAlso Me.dgData5.Item("Pricetruocthuedebit1IB", k).Value.ToString <> "" Then Pricetruocthuedebit1OB += CDbl(Me.dgData5.Item("Pricetruocthuedebit1IB", k).Value)
                    If Not IsNothing(Me.dgData5.Item("taxpricedebit1IB", k).Value) AndAlso Me.dgData5.Item("taxpricedebit1IB", k).Value.ToString <> "" Then taxpricedebit1OB += CDbl(Me.dgData5.Item("taxpricedebit1IB", k).Value)
                    If Not IsNothing(Me.dgData5.Item("pricedebit1IB", k).Value) AndAlso Me.dgData5.Item("pricedebit1IB", k).Value.ToString <> "" Then Pricedebit1OB += CDbl(Me.dgData5.Item("pricedebit1IB", k).Value)
                Next
                Me.dgData5.Item("Pricetruocthuedebit1IB", rDebit).Value = FormatNumber(Pricetruocthuedebit1OB, 2)
                Me.dgData5.Item("taxpricedebit1IB", rDebit).Value = FormatNumber(taxpricedebit1OB, 2)
                Me.dgData5.Item("pricedebit1IB", rDebit).Value = FormatNumber(Pricedebit1OB, 2)
                ' TongDebitVNDIB takes the raw sum of Pricetruocthuedebit over the kept VND slots
                ' and is the minuend of txtsum2VND.
                TongDebitVNDIB = Pricetruocthuedebit1OB
            Else
                ' With no inbound rows, dgData5 is emptied without a total row and TongDebitVNDIB
                ' stays zero.
                Me.dgData5.Rows.Clear()
            End If

            ' The credit passes read the credit slot columns of the same shipments. Debit and
            ' credit slots are independent, so slot 3 of one shipment may hold both a debit and a
            ' credit line and then appears in two passes.
            rDaongaybatdau = dgdStatement.Rows.Count - 1
            rownguyente = 0

            If dsBl.Tables(0).Rows.Count > 0 Then
                Me.dgData6.Rows.Clear()
                For i = 0 To dsBl.Tables(0).Rows.Count - 1
                    For iOB = 1 To 10
                        ' A credit slot takes part only when its Quantitycredit text is not empty,
                        ' with the same null-as-empty rule as the debit passes.
                        If dsBl.Tables(0).Rows(i)("Quantitycredit" & iOB).ToString <> "" Then

                            If chkFromTo.Checked = True Then
                                If UCase(dsBl.Tables(0).Rows(i)("Currencycredit" & iOB).ToString) = "USD" Then
                                    If UCase(dsBl.Tables(0).Rows(i)("paycheckcredit" & iOB).ToString) = sPayCheck Then
                                        Me.dgData6.Rows.Add(1)
                                        Me.dgData6.Item("bl_id2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("blib_id").ToString

                                        ' The customer comes from CustomerIDcredit, so a
                                        ' shipment's credit lines can name a different company
                                        ' than its debit lines.
                                        SQL = " select * from customer where customer_id='" & Replace(dsBl.Tables(0).Rows(i)("CustomerIDcredit" & iOB).ToString, "'", "''") & "'"
                                        dscustomer = ReadDataSet(SQL)
                                        If dscustomer.Tables(0).Rows.Count > 0 Then
                                            Me.dgData6.Item("tenkhachhang2IB", rownguyente).Value = dscustomer.Tables(0).Rows(0)("company").ToString
                                        End If
                                        Me.dgData6.Item("billno2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("mbl").ToString
                                        Me.dgData6.Item("fileno2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("ref").ToString
                                        Me.dgData6.Item("billnophu2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("hbl").ToString
                                        Me.dgData6.Item("date_of_issue2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("eta").ToString
                                        Me.dgData6.Item("salename2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("salecode").ToString
                                        ' nocredit is a single shipment-level column, shared by
                                        ' every credit slot of the shipment, as nodebit is for the
                                        ' debit slots.
                                        Me.dgData6.Item("creditno2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("nocredit").ToString
                                        Me.dgData6.Item("CustomerIDcredit2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("CustomerIDcredit" & iOB).ToString
                                        Me.dgData6.Item("Itemscredit2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Itemscredit" & iOB).ToString
                                        Me.dgData6.Item("Currencycredit2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Currencycredit" & iOB).ToString
                                        Me.dgData6.Item("CONTAINER_TYPEcredit2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("CONTAINER_TYPEcredit" & iOB).ToString
                                        Me.dgData6.Item("UnitPricecredit2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("UnitPricecredit" & iOB).ToString
                                        ' Credit prices are copied as text like the debit ones,
                                        ' and the totals loop after this pass parses them with
                                        ' CDbl.
                                        Me.dgData6.Item("Pricetruocthuecredit2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Pricetruocthuecredit" & iOB).ToString()
                                        Me.dgData6.Item("taxpricecredit2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("taxpricecredit" & iOB).ToString()
                                        Me.dgData6.Item("Pricecredit2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Pricecredit" & iOB).ToString()
                                        Me.dgData6.Item("Notecredit2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Notecredit" & iOB).ToString

                                        Me.dgData6.Item("Quantitycredit2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Quantitycredit" & iOB).ToString()
                                        Me.dgData6.Item("paycheckcredit2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("paycheckcredit" & iOB).ToString

                                        Me.dgdStatement.Rows.Add(1)

                                        If dscustomer.Tables(0).Rows.Count > 0 Then
                                            Me.dgdStatement.Item("customer", rDaongaybatdau + rownguyente).Value = dscustomer.Tables(0).Rows(0)("company").ToString
                                        End If


                                        Me.dgdStatement.Item("ref", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("ref").ToString
                                        Me.dgdStatement.Item("master", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("mbl").ToString
                                        Me.dgdStatement.Item("house", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("hbl").ToString
                                        Me.dgdStatement.Item("vesselvoy", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("vessel").ToString + "/" + dsBl.Tables(0).Rows(i)("voyage").ToString
                                        Me.dgdStatement.Item("etd", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("sailingDate").ToString
                                        Me.dgdStatement.Item("remarks", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("Itemscredit" & iOB).ToString
                                        ' Credit USD slots write into credit, leaving debit and
                                        ' debitvnd empty on the statement row.
                                        Me.dgdStatement.Item("credit", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("Pricetruocthuecredit" & iOB).ToString
                                        Me.dgdStatement.Item("Curr", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("Currencycredit" & iOB).ToString

                                        SQLc = "SELECT * "
                                        SQLc = SQLc & "FROM dalnorel_tamcongno "

                                        rsU.Open(SQLc, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
                                        With rsU
                                            .AddNew()
                                            .Fields("id").Value = uniqueidentifier.NewId
                                            If dscustomer.Tables(0).Rows.Count > 0 Then .Fields("customer").Value = dscustomer.Tables(0).Rows(0)("company").ToString
                                            .Fields("ref").Value = dsBl.Tables(0).Rows(i)("ref").ToString
                                            .Fields("MBL").Value = dsBl.Tables(0).Rows(i)("mbl").ToString
                                            .Fields("HBL").Value = dsBl.Tables(0).Rows(i)("hbl").ToString
                                            .Fields("vessel").Value = dsBl.Tables(0).Rows(i)("vessel").ToString + "/" + dsBl.Tables(0).Rows(i)("voyage").ToString
                                            .Fields("ngay").Value = dsBl.Tables(0).Rows(i)("sailingDate").ToString
                                            ' ItemsCredit here and Itemscredit above reach the
                                            ' same column, because DataRow name lookup ignores
                                            ' case.
                                            .Fields("remarks").Value = dsBl.Tables(0).Rows(i)("ItemsCredit" & iOB).ToString
                                            .Fields("credit").Value = dsBl.Tables(0).Rows(i)("Pricetruocthuecredit" & iOB).ToString
                                            .Fields("cur").Value = dsBl.Tables(0).Rows(i)("Currencycredit" & iOB).ToString
                                            .Fields("baocao").Value = "N"
                                            .Update()
                                        End With
                                        rsU.Close()
                                        rownguyente = rownguyente + 1
                                    End If
                                End If
                            Else

                                ' In unchecked mode the slot's credit customer ID is compared with
                                ' FindValueID's result; the debit customer ID plays no part in the
                                ' credit passes.
                                If dsBl.Tables(0).Rows(i)("CustomerIDcredit" & iOB).ToString = FindValueID(cboagencyname, cboagencyname.Text) Then
                                    If UCase(dsBl.Tables(0).Rows(i)("Currencycredit" & iOB).ToString) = "USD" Then
                                        If UCase(dsBl.Tables(0).Rows(i)("paycheckcredit" & iOB).ToString) = sPayCheck Then
                                            Me.dgData6.Rows.Add(1)
                                            Me.dgData6.Item("bl_id2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("blib_id").ToString

                                            SQL = " select * from customer where customer_id='" & Replace(dsBl.Tables(0).Rows(i)("CustomerIDcredit" & iOB).ToString, "'", "''") & "'"
                                            dscustomer = ReadDataSet(SQL)
                                            If dscustomer.Tables(0).Rows.Count > 0 Then
                                                Me.dgData6.Item("tenkhachhang2IB", rownguyente).Value = dscustomer.Tables(0).Rows(0)("company").ToString
                                            End If
                                            Me.dgData6.Item("billno2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("mbl").ToString
                                            Me.dgData6.Item("fileno2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("ref").ToString
                                            Me.dgData6.Item("billnophu2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("hbl").ToString
                                            Me.dgData6.Item("date_of_issue2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("eta").ToString
                                            Me.dgData6.Item("salename2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("salecode").ToString
                                            Me.dgData6.Item("creditno2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("nocredit").ToString
                                            Me.dgData6.Item("CustomerIDcredit2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("CustomerIDcredit" & iOB).ToString
                                            Me.dgData6.Item("Itemscredit2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Itemscredit" & iOB).ToString
                                            Me.dgData6.Item("Currencycredit2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Currencycredit" & iOB).ToString
                                            Me.dgData6.Item("CONTAINER_TYPEcredit2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("CONTAINER_TYPEcredit" & iOB).ToString
                                            Me.dgData6.Item("UnitPricecredit2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("UnitPricecredit" & iOB).ToString
                                            Me.dgData6.Item("Pricetruocthuecredit2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Pricetruocthuecredit" & iOB).ToString()
                                            Me.dgData6.Item("taxpricecredit2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("taxpricecredit" & iOB).ToString()
                                            Me.dgData6.Item("Pricecredit2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Pricecredit" & iOB).ToString()
                                            Me.dgData6.Item("Notecredit2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Notecredit" & iOB).ToString

                                            Me.dgData6.Item("Quantitycredit2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Quantitycredit" & iOB).ToString()
                                            Me.dgData6.Item("paycheckcredit2IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("paycheckcredit" & iOB).ToString

                                            Me.dgdStatement.Rows.Add(1)

                                            If dscustomer.Tables(0).Rows.Count > 0 Then
                                                Me.dgdStatement.Item("customer", rDaongaybatdau + rownguyente).Value = dscustomer.Tables(0).Rows(0)("company").ToString
                                            End If


                                            Me.dgdStatement.Item("ref", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("ref").ToString
                                            Me.dgdStatement.Item("master", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("mbl").ToString
                                            Me.dgdStatement.Item("house", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("hbl").ToString
                                            Me.dgdStatement.Item("vesselvoy", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("vessel").ToString + "/" + dsBl.Tables(0).Rows(i)("voyage").ToString
                                            Me.dgdStatement.Item("etd", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("sailingDate").ToString
                                            Me.dgdStatement.Item("remarks", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("Itemscredit" & iOB).ToString
                                            Me.dgdStatement.Item("credit", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("Pricetruocthuecredit" & iOB).ToString
                                            Me.dgdStatement.Item("Curr", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("Currencycredit" & iOB).ToString

                                            SQLc = "SELECT * "
                                            SQLc = SQLc & "FROM dalnorel_tamcongno "

                                            rsU.Open(SQLc, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
                                            With rsU
                                                .AddNew()
                                                .Fields("id").Value = uniqueidentifier.NewId
                                                If dscustomer.Tables(0).Rows.Count > 0 Then .Fields("customer").Value = dscustomer.Tables(0).Rows(0)("company").ToString
                                                .Fields("ref").Value = dsBl.Tables(0).Rows(i)("ref").ToString
                                                .Fields("MBL").Value = dsBl.Tables(0).Rows(i)("mbl").ToString
                                                .Fields("HBL").Value = dsBl.Tables(0).Rows(i)("hbl").ToString
                                                .Fields("vessel").Value = dsBl.Tables(0).Rows(i)("vessel").ToString + "/" + dsBl.Tables(0).Rows(i)("voyage").ToString
                                                .Fields("ngay").Value = dsBl.Tables(0).Rows(i)("sailingDate").ToString
                                                .Fields("remarks").Value = dsBl.Tables(0).Rows(i)("ItemsCredit" & iOB).ToString
                                                .Fields("credit").Value = dsBl.Tables(0).Rows(i)("Pricetruocthuecredit" & iOB).ToString
                                                .Fields("cur").Value = dsBl.Tables(0).Rows(i)("Currencycredit" & iOB).ToString
                                                .Fields("baocao").Value = "N"
                                                .Update()
                                            End With
                                            rsU.Close()
                                            rownguyente = rownguyente + 1
                                        End If
                                    End If
                                End If

                            End If
                        End If
                    Next iOB
                Next
                ' The credit USD pass closes the same way: numbering, a total row, then three sums
                ' over the data rows.
                Call InsertAutoNumberToGrid(Me.dgData6)
                Me.dgData6.Refresh()
                Me.dgData6.Rows.Add(1)
                Dim Pricetruocthuecredit2IB As Double = 0
                Dim taxpricecredit2IB As Double = 0
                Dim Pricecredit2IB As Double = 0
                Dim rDebit As Integer
                ' The variable keeps the name rDebit but indexes the credit total row of dgData6,
                ' with the same n + 2 arithmetic as before.
                rDebit = Me.dgData6.RowCount - 2
                Me.dgData6.Item("UnitPricecredit2IB", rDebit).Value = "Amount"
                For k As Integer = 0 To (Me.dgData6.Rows.Count - 3)
                    If Not IsNothing(Me.dgData6.Item("Pricetruocthuecredit2IB", k).Value) AndAlso Me.dgData6.Item("Pricetruocthuecredit2IB", k).Value.ToString <> "" Then Pricetruocthuecredit2IB += CDbl(Me.dgData6.Item("Pricetruocthuecredit2IB", k).Value)
                    If Not IsNothing(Me.dgData6.Item("taxpricecredit2IB", k).Value) AndAlso Me.dgData6.Item("taxpricecredit2IB", k).Value.ToString <> "" Then taxpricecredit2IB += CDbl(Me.dgData6.Item("taxpricecredit2IB", k).Value)
                    If Not IsNothing(Me.dgData6.Item("pricecredit2IB", k).Value) AndAlso Me.dgData6.Item("pricecredit2IB", k).Value.ToString <> "" Then Pricecredit2IB += CDbl(Me.dgData6.Item("pricecredit2IB", k).Value)
                Next
                Me.dgData6.Item("Pricetruocthuecredit2IB", rDebit).Value = FormatNumber(Pricetruocthuecredit2IB, 2)
                Me.dgData6.Item("taxpricecredit2IB", rDebit).Value = FormatNumber(taxpricecredit2IB, 2)
                Me.dgData6.Item("pricecredit2IB", rDebit).Value = FormatNumber(Pricecredit2IB, 2)

                ' TongCreditUSDIB is subtracted from TongDebitUSDIB when the sum boxes are filled.
                TongCreditUSDIB = Pricetruocthuecredit2IB
            Else
                ' With no inbound rows, dgData6 is emptied without a total row and TongCreditUSDIB
                ' stays zero.
                Me.dgData6.Rows.Clear()
            End If


            rownguyente = 0
            ' The last pass starts after the rows of all three earlier passes. Within one call,
            ' dgdStatement therefore ends ordered as debit USD, debit VND, credit USD, credit VND,
            ' each block ordered by shipment and then by slot number.
            rDaongaybatdau = dgdStatement.Rows.Count - 1

            If dsBl.Tables(0).Rows.Count > 0 Then
                Me.dgData7.Rows.Clear()
                For i = 0 To dsBl.Tables(0).Rows.Count - 1
                    For iOB = 1 To 10
                        If dsBl.Tables(0).Rows(i)("Quantitycredit" & iOB).ToString <> "" Then

                            If chkFromTo.Checked = True Then
                                ' Only VND credit slots reach dgData7, whose column names carry a
                                ' 3 before IB.
                                If UCase(dsBl.Tables(0).Rows(i)("Currencycredit" & iOB).ToString) = "VND" Then
                                    If UCase(dsBl.Tables(0).Rows(i)("paycheckcredit" & iOB).ToString) = sPayCheck Then
                                        Me.dgData7.Rows.Add(1)
                                        Me.dgData7.Item("bl_id3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("blib_id").ToString

                                        SQL = " select * from customer where customer_id='" & Replace(dsBl.Tables(0).Rows(i)("CustomerIDcredit" & iOB).ToString, "'", "''") & "'"
                                        dscustomer = ReadDataSet(SQL)
                                        If dscustomer.Tables(0).Rows.Count > 0 Then
                                            Me.dgData7.Item("tenkhachhang3IB", rownguyente).Value = dscustomer.Tables(0).Rows(0)("company").ToString
                                        End If
                                        Me.dgData7.Item("billno3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("mbl").ToString
                                        Me.dgData7.Item("fileno3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("ref").ToString
                                        Me.dgData7.Item("billnophu3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("hbl").ToString
                                        Me.dgData7.Item("date_of_issue3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("eta").ToString
                                        Me.dgData7.Item("salename3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("salecode").ToString
                                        Me.dgData7.Item("creditno3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("nocredit").ToString
                                        Me.dgData7.Item("CustomerIDcredit3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("CustomerIDcredit" & iOB).ToString
                                        Me.dgData7.Item("Itemscredit3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Itemscredit" & iOB).ToString
                                        Me.dgData7.Item("Currencycredit3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Currencycredit" & iOB).ToString
                                        Me.dgData7.Item("CONTAINER_TYPEcredit3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("CONTAINER_TYPEcredit" & iOB).ToString
                                        Me.dgData7.Item("UnitPricecredit3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("UnitPricecredit" & iOB).ToString()
                                        Me.dgData7.Item("Pricetruocthuecredit3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Pricetruocthuecredit" & iOB).ToString()
                                        Me.dgData7.Item("taxpricecredit3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("taxpricecredit" & iOB).ToString()
                                        Me.dgData7.Item("Pricecredit3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Pricecredit" & iOB).ToString()
                                        Me.dgData7.Item("Notecredit3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Notecredit" & iOB).ToString
                                        Me.dgData7.Item("Quantitycredit3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Quantitycredit" & iOB).ToString()
                                        Me.dgData7.Item("paycheckcredit3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("paycheckcredit" & iOB).ToString

                                        Me.dgdStatement.Rows.Add(1)

                                        If dscustomer.Tables(0).Rows.Count > 0 Then
                                            Me.dgdStatement.Item("customer", rDaongaybatdau + rownguyente).Value = dscustomer.Tables(0).Rows(0)("company").ToString
                                        End If


                                        Me.dgdStatement.Item("ref", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("ref").ToString
                                        Me.dgdStatement.Item("master", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("mbl").ToString
                                        Me.dgdStatement.Item("house", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("hbl").ToString
                                        Me.dgdStatement.Item("vesselvoy", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("vessel").ToString + "/" + dsBl.Tables(0).Rows(i)("voyage").ToString
                                        Me.dgdStatement.Item("etd", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("sailingDate").ToString
                                        Me.dgdStatement.Item("remarks", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("Itemscredit" & iOB).ToString
                                        ' VND credit amounts go into creditvnd, the fourth amount
                                        ' column, so each statement row from this method has
                                        ' exactly one of debit, debitvnd, credit and creditvnd
                                        ' filled.
                                        Me.dgdStatement.Item("creditvnd", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("Pricetruocthuecredit" & iOB).ToString
                                        Me.dgdStatement.Item("Curr", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("Currencycredit" & iOB).ToString

                                        SQLc = "SELECT * "
                                        SQLc = SQLc & "FROM dalnorel_tamcongno "

                                        rsU.Open(SQLc, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
                                        With rsU
                                            .AddNew()
                                            .Fields("id").Value = uniqueidentifier.NewId
                                            If dscustomer.Tables(0).Rows.Count > 0 Then .Fields("customer").Value = dscustomer.Tables(0).Rows(0)("company").ToString
                                            .Fields("ref").Value = dsBl.Tables(0).Rows(i)("ref").ToString
                                            .Fields("MBL").Value = dsBl.Tables(0).Rows(i)("mbl").ToString
                                            .Fields("HBL").Value = dsBl.Tables(0).Rows(i)("hbl").ToString
                                            .Fields("vessel").Value = dsBl.Tables(0).Rows(i)("vessel").ToString + "/" + dsBl.Tables(0).Rows(i)("voyage").ToString
                                            .Fields("ngay").Value = dsBl.Tables(0).Rows(i)("sailingDate").ToString
                                            .Fields("remarks").Value = dsBl.Tables(0).Rows(i)("ItemsCredit" & iOB).ToString
                                            ' The inserted row likewise fills only creditvnd among
                                            ' the four amount fields.
                                            .Fields("creditvnd").Value = dsBl.Tables(0).Rows(i)("Pricetruocthuecredit" & iOB).ToString
                                            .Fields("cur").Value = dsBl.Tables(0).Rows(i)("Currencycredit" & iOB).ToString
                                            .Fields("baocao").Value = "N"
                                            .Update()
                                        End With
                                        rsU.Close()
                                        rownguyente = rownguyente + 1
                                    End If
                                End If
                            Else

                                ' The VND credit pass applies the same per-slot FindValueID test
                                ' to the credit customer ID.
                                If dsBl.Tables(0).Rows(i)("CustomerIDcredit" & iOB).ToString = FindValueID(cboagencyname, cboagencyname.Text) Then
                                    If UCase(dsBl.Tables(0).Rows(i)("Currencycredit" & iOB).ToString) = "VND" Then
                                        If UCase(dsBl.Tables(0).Rows(i)("paycheckcredit" & iOB).ToString) = sPayCheck Then
                                            Me.dgData7.Rows.Add(1)
                                            Me.dgData7.Item("bl_id3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("blib_id").ToString

                                            SQL = " select * from customer where customer_id='" & Replace(dsBl.Tables(0).Rows(i)("CustomerIDcredit" & iOB).ToString, "'", "''") & "'"
                                            dscustomer = ReadDataSet(SQL)
                                            If dscustomer.Tables(0).Rows.Count > 0 Then
                                                Me.dgData7.Item("tenkhachhang3IB", rownguyente).Value = dscustomer.Tables(0).Rows(0)("company").ToString
                                            End If
                                            Me.dgData7.Item("billno3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("mbl").ToString
                                            Me.dgData7.Item("fileno3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("ref").ToString
                                            Me.dgData7.Item("billnophu3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("hbl").ToString
                                            Me.dgData7.Item("date_of_issue3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("eta").ToString
                                            Me.dgData7.Item("salename3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("salecode").ToString
                                            Me.dgData7.Item("creditno3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("nocredit").ToString
                                            Me.dgData7.Item("CustomerIDcredit3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("CustomerIDcredit" & iOB).ToString
                                            Me.dgData7.Item("Itemscredit3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Itemscredit" & iOB).ToString
                                            Me.dgData7.Item("Currencycredit3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Currencycredit" & iOB).ToString
                                            Me.dgData7.Item("CONTAINER_TYPEcredit3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("CONTAINER_TYPEcredit" & iOB).ToString
                                            Me.dgData7.Item("UnitPricecredit3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("UnitPricecredit" & iOB).ToString()
                                            Me.dgData7.Item("Pricetruocthuecredit3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Pricetruocthuecredit" & iOB).ToString()
                                            Me.dgData7.Item("taxpricecredit3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("taxpricecredit" & iOB).ToString()
                                            Me.dgData7.Item("Pricecredit3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Pricecredit" & iOB).ToString()
                                            Me.dgData7.Item("Notecredit3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Notecredit" & iOB).ToString
                                            Me.dgData7.Item("Quantitycredit3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("Quantitycredit" & iOB).ToString()
                                            Me.dgData7.Item("paycheckcredit3IB", rownguyente).Value = dsBl.Tables(0).Rows(i)("paycheckcredit" & iOB).ToString

                                            Me.dgdStatement.Rows.Add(1)

                                            If dscustomer.Tables(0).Rows.Count > 0 Then
                                                Me.dgdStatement.Item("customer", rDaongaybatdau + rownguyente).Value = dscustomer.Tables(0).Rows(0)("company").ToString
                                            End If


                                            Me.dgdStatement.Item("ref", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("ref").ToString
                                            Me.dgdStatement.Item("master", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("mbl").ToString
                                            Me.dgdStatement.Item("house", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("hbl").ToString
                                            Me.dgdStatement.Item("vesselvoy", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("vessel").ToString + "/" + dsBl.Tables(0).Rows(i)("voyage").ToString
                                            Me.dgdStatement.Item("etd", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("sailingDate").ToString
                                            Me.dgdStatement.Item("remarks", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("Itemscredit" & iOB).ToString
                                            Me.dgdStatement.Item("creditvnd", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("Pricetruocthuecredit" & iOB).ToString
                                            Me.dgdStatement.Item("Curr", rDaongaybatdau + rownguyente).Value = dsBl.Tables(0).Rows(i)("Currencycredit" & iOB).ToString

                                            SQLc = "SELECT * "
                                            SQLc = SQLc & "FROM dalnorel_tamcongno "

                                            rsU.Open(SQLc, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
                                            With rsU
                                                .AddNew()
                                                .Fields("id").Value = uniqueidentifier.NewId
                                                If dscustomer.Tables(0).Rows.Count > 0 Then .Fields("customer").Value = dscustomer.Tables(0).Rows(0)("company").ToString
                                                .Fields("ref").Value = dsBl.Tables(0).Rows(i)("ref").ToString
                                                .Fields("MBL").Value = dsBl.Tables(0).Rows(i)("mbl").ToString
                                                .Fields("HBL").Value = dsBl.Tables(0).Rows(i)("hbl").ToString
                                                .Fields("vessel").Value = dsBl.Tables(0).Rows(i)("vessel").ToString + "/" + dsBl.Tables(0).Rows(i)("voyage").ToString
                                                .Fields("ngay").Value = dsBl.Tables(0).Rows(i)("sailingDate").ToString
                                                .Fields("remarks").Value = dsBl.Tables(0).Rows(i)("ItemsCredit" & iOB).ToString
                                                .Fields("creditvnd").Value = dsBl.Tables(0).Rows(i)("Pricetruocthuecredit" & iOB).ToString
                                                .Fields("cur").Value = dsBl.Tables(0).Rows(i)("Currencycredit" & iOB).ToString
                                                .Fields("baocao").Value = "N"
                                                .Update()
                                            End With
                                            rsU.Close()
                                            rownguyente = rownguyente + 1
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next iOB
                Next
                Call InsertAutoNumberToGrid(Me.dgData7)
                Me.dgData7.Refresh()
                Me.dgData7.Rows.Add(1)
                Dim Pricetruocthuecredit3IB As Double = 0
                Dim taxpricecredit3IB As Double = 0
                Dim Pricecredit3IB As Double = 0
                Dim rDebit As Integer
                ' With n kept VND credit slots, rDebit is n, the row just added above the
                ' placeholder.
                rDebit = Me.dgData7.RowCount - 2
                Me.dgData7.Item("UnitPricecredit3IB", rDebit).Value = "Amount"
                For k As Integer = 0 To (Me.dgData7.Rows.Count - 3)
                    If Not IsNothing(Me.dgData7.Item("Pricetruocthuecredit3IB", k).Value) AndAlso Me.dgData7.Item("Pricetruocthuecredit3IB", k).Value.ToString <> "" Then Pricetruocthuecredit3IB += CDbl(Me.dgData7.Item("Pricetruocthuecredit3IB", k).Value)
                    If Not IsNothing(Me.dgData7.Item("taxpricecredit3IB", k).Value) AndAlso Me.dgData7.Item("taxpricecredit3IB", k).Value.ToString <> "" Then taxpricecredit3IB += CDbl(Me.dgData7.Item("taxpricecredit3IB", k).Value)
                    If Not IsNothing(Me.dgData7.Item("pricecredit3IB", k).Value) AndAlso Me.dgData7.Item("pricecredit3IB", k).Value.ToString <> "" Then Pricecredit3IB += CDbl(Me.dgData7.Item("pricecredit3IB", k).Value)
                Next
                Me.dgData7.Item("Pricetruocthuecredit3IB", rDebit).Value = FormatNumber(Pricetruocthuecredit3IB, 2)
                Me.dgData7.Item("taxpricecredit3IB", rDebit).Value = FormatNumber(taxpricecredit3IB, 2)
                Me.dgData7.Item("pricecredit3IB", rDebit).Value = FormatNumber(Pricecredit3IB, 2)
                ' TongCreditVNDIB is the raw sum of Pricetruocthuecredit over the kept VND credit
                ' slots.
                TongCreditVNDIB = Pricetruocthuecredit3IB
            Else
                Me.dgData7.Rows.Clear()
            End If

            ' Net USD is the debit total minus the credit total of the kept USD slots. Debits of
            ' 350.5 and credits of 120 give 230.50, and a larger credit side shows a negative
            ' figure.
            txtsum2USD.Text = FormatNumber(TongDebitUSDIB - TongCreditUSDIB, 2)
            ' VND is netted the same way, and a pass that found no inbound rows contributes zero
            ' to its side.
            txtsum2VND.Text = FormatNumber(TongDebitVNDIB - TongCreditVNDIB, 2)

        Catch ex As Exception
            ' Any error in the four passes ends here. The message is shown, and grids, statement
            ' rows and inserts already written before the failure stay as they are.
            DisplayMessage(True, Err.Description, "", 48)
            ' The recordset may still be open if the error came between Open and Close, so it is
            ' handed to CloseRecordset before the method returns.
            CloseRecordset(rsU)
        End Try
    End Sub

End Class

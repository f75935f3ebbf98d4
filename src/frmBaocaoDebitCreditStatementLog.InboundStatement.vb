' Builds the inbound part of a debit and credit statement from one query over inbound shipments,
' then walks the result twice: first over the ten debit slots of every row, then over the ten
' credit slots. Each filled slot is copied three ways in the same step: into the detail grid for
' its side, onto the end of dgdStatement, and into a new dalnorel_tamcongno record through the
' shared rsData recordset, which is opened and closed around each insert. After each pass the
' detail grid gets a numbered total row, and the pre-tax amounts are summed per currency into
' form-level totals. The two balance boxes are filled from those totals at the end. The form-level
' counters and totals are zeroed on entry, and the debit pass must run before the credit pass,
' because the credit rows in dgdStatement are placed after the rows the debit pass appended.
Imports System.Data.SqlClient
Imports DALNOREL.CSKH
Imports ADODB
Imports System.Math
Imports Microsoft.Office.Interop
Partial Public Class frmBaocaoDebitCreditStatementLog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists inbound charge lines for shipments whose ETA falls in the chosen range and that have
    ''' continued=1. Each shipment row carries ten numbered debit slots and ten credit slots. Every
    ''' filled slot becomes one row in dgData4 or dgData6, one row appended to dgdStatement, and one
    ''' new dalnorel_tamcongno record. The detail grids are cleared first, but dgdStatement is not,
    ''' and no record is removed, so each run adds to what earlier runs left.
    ''' </summary>
    Public Sub inbound()
        ' rsData is declared outside the Try so the Catch handler can still reach it; the same
        ' object is reopened for every slot in both passes.
        Dim rsData As New ADODB.Recordset
        Try
            Dim rateUSD As Double
            Dim strSql, strSql1, strCheck As String
            ' Zeroes the form-level counters and totals on every call, before the early exit
            ' below, so an exit for a missing agency still leaves the inbound totals at zero while
            ' the balance boxes keep their old text. The IB totals must start at zero because the
            ' sum loops only add to them.
            t1usd = 0 : t1vnd = 0 : t2usd = 0 : t2vnd = 0
            t1usdi = 0 : t1vndi = 0 : t2usdi = 0 : t2vndi = 0
            rowS = 0
            ' The outbound totals are cleared here as well, so a call to this method also resets
            ' whatever those fields held.
            TongDebitUSDOB = 0 : TongDebitVNDOB = 0
            TongCreditUSDOB = 0 : TongCreditVNDOB = 0

            TongDebitUSDIB = 0 : TongDebitVNDIB = 0
            TongCreditUSDIB = 0 : TongCreditVNDIB = 0
            Dim soA, soB, soatt, soD As Double

            Dim idrow As Integer
            Dim number As Integer
            Dim number2, numberatt, numberD As Double
            Dim comboValue1, comboValue9, comboValue10, comboValue2, comboValue11, comboValue21, comboValue3, comboValue350, comboValue4, comboValue5, ID5, comboValue6, newstatus As String
            Dim result1, result2, result9, result10, result3, result4, result5, result6, result7 As Integer
            Dim tusd1, tvnd1, tusd2, tvnd2 As Double
            Dim nCheck As Boolean
            Dim nData, ndataDebit, ndataET, nDit, nDCs, nDC, ndataOB, ndataET2, strMaster, ndataIB, nIBit, ndataIB1, nIBDC, ndataIB2, nIBDC1, strHouse As DataSet
            Dim strCheckPaymentb, status As String
            Dim searchOB, Headeract, HeaderAccess As String

            nData = New DataSet
            ndataET = New DataSet
            ndataIB = New DataSet
            ndataIB2 = New DataSet
            ndataIB1 = New DataSet

            ' Without the date-range mode a customer must be picked; with an empty combo text the
            ' method clears dgData and returns before any query, leaving dgData4, dgData6,
            ' dgdStatement and the balance boxes as they were.
            If chkFromTo.Checked = False Then
                If cboagencyname.Text = "" Then
                    dgData.Rows.Clear()
                    Exit Sub
                End If
            End If
            If chkThanhtoan.Checked Then
                strCheckPaymentb = "TRUE"
            Else
                strCheckPaymentb = "FALSE"
            End If

            ' The date bounds are formatted as yyyyMMdd with the invariant culture, a form SQL
            ' Server reads the same under any language or date-format setting, so the regional
            ' settings of the machine do not change the range.
            If chkFromTo.Checked Then
                ' The end date is passed without a time, so it is midnight, and an ETA on the last
                ' day matches only when it has no time part. Rows come back in ETA order, which
                ' fixes the order of every grid filled below.
                strSql = " select * from inbound where  convert(datetime,ETA) between '" & dtpFrom.Value.ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture) & "' and continued=1 order by convert(datetime,eta) "

            Else
                ' Both branches build the same query, so the ETA range is the only SQL filter in
                ' either mode; with the checkbox cleared, the narrowing to one customer happens
                ' slot by slot in the loops.
                strSql = " select * from inbound where  convert(datetime,ETA) between '" & dtpFrom.Value.ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture) & "' and continued=1 order by convert(datetime,eta) "

            End If

            ndataDebit = New DataSet

            ' The loops read only the first table of the result, and every column they name, such
            ' as QuantityDebit1 to QuantityDebit10, must exist in it, or the first access throws
            ' and the Catch ends the run.
            ndataIB = ReadDataSet(strSql)
            Dim i As Integer
            Dim j As Integer
            Dim number1 As Integer
            Dim status1 As Boolean
            Dim rs, rs1, rs2 As Recordset
            Dim counts As Integer
            Dim amount1 As Double
            ' number is the index of the next dgData4 row and also the offset of the next appended
            ' dgdStatement row from counts; it rises only when a slot is actually listed.
            number = 0
            ' counts is read before the debit pass adds anything, so number + counts points at
            ' each newly added row when dgdStatement ends with one trailing new row: with 4 rows,
            ' counts is 3, Rows.Add inserts before the trailing row at index 3, and the first
            ' debit line fills index 3.
            counts = dgdStatement.Rows.Count - 1
            'Debit USD (Add)

            If ndataIB.Tables(0).Rows.Count > 0 Then
                dgData4.Rows.Clear()
                ' Rows are visited in ETA order and slots 1 to 10 in order inside each row, so a
                ' shipment with slots 1 and 3 filled yields two adjacent grid rows, slot 1 first.
                For i = 0 To ndataIB.Tables(0).Rows.Count - 1
                    For n = 1 To 10
                        ' A slot counts as filled when its quantity is not empty; a null quantity
                        ' gives an empty string through ToString, so such a slot is skipped even
                        ' if its price columns hold values.
                        If ndataIB.Tables(0).Rows(i)("QuantityDebit" & n).ToString <> "" Then
                            If chkFromTo.Checked = True Then
                                dgData4.Rows.Add(1)
                                dgData4("bl_idIB", number).Value = ndataIB.Tables(0).Rows(i)("blib_id").ToString
                                ' The slot's customer id is looked up with its single quotes
                                ' doubled so it stays one SQL string literal; if no customer row
                                ' matches, the customer-name cells stay blank and the record's
                                ' customer field is left unset.
                                strSql1 = " select * from customer where customer_id='" & Replace(ndataIB.Tables(0).Rows(i)("CustomerIDdebit" & n).ToString, "'", "''") & "'"
                                ' ndataET2 is reused by the dgdStatement and record steps of this
                                ' slot, so the lookup must come before them.
                                ndataET2 = ReadDataSet(strSql1)
                                If ndataET2.Tables(0).Rows.Count > 0 Then
                                    dgData4("tenkhachhangIB", number).Value = ndataET2.Tables(0).Rows(0)("company").ToString
                                End If
                                dgData4("billnoIB", number).Value = ndataIB.Tables(0).Rows(i)("mbl").ToString
                                dgData4("filenoIB", number).Value = ndataIB.Tables(0).Rows(i)("ref").ToString
                                dgData4("billnophuIB", number).Value = ndataIB.Tables(0).Rows(i)("hbl").ToString
                                ' ETA goes into the issue-date column of the detail grid, while
                                ' the statement row and the record take sailingDate instead.
                                dgData4("date_of_issueIB", number).Value = ndataIB.Tables(0).Rows(i)("eta").ToString
                                dgData4("salenameIB", number).Value = ndataIB.Tables(0).Rows(i)("salecode").ToString
                                dgData4("debitnoIB", number).Value = ndataIB.Tables(0).Rows(i)("nodebit").ToString
                                dgData4("CustomerIDdebitIB", number).Value = ndataIB.Tables(0).Rows(i)("CustomerIDdebit" & n).ToString
                                dgData4("ItemsdebitIB", number).Value = ndataIB.Tables(0).Rows(i)("Itemsdebit" & n).ToString
                                dgData4("CurrencyDebitIB", number).Value = ndataIB.Tables(0).Rows(i)("CurrencyDebit" & n).ToString
                                dgData4("CONTAINER_TYPEdebitIB", number).Value = ndataIB.Tables(0).Rows(i)("CONTAINER_TYPEdebit" & n).ToString
                                dgData4("UnitPriceDebitIB", number).Value = ndataIB.Tables(0).Rows(i)("UnitPriceDebit" & n).ToString
                                dgData4("PricetruocthuedebitIB", number).Value = ndataIB.Tables(0).Rows(i)("Pricetruocthuedebit" & n).ToString
                                dgData4("taxpricedebitIB", number).Value = ndataIB.Tables(0).Rows(i)("taxpricedebit" & n).ToString
                                dgData4("PricedebitIB", number).Value = ndataIB.Tables(0).Rows(i)("Pricedebit" & n).ToString
                                dgData4("tigiadebitIB", number).Value = ndataIB.Tables(0).Rows(i)("tigiadebit" & n).ToString
                                dgData4("NotedebitIB", number).Value = ndataIB.Tables(0).Rows(i)("Notedebit" & n).ToString
                                dgData4("QuantitydebitIB", number).Value = ndataIB.Tables(0).Rows(i)("Quantitydebit" & n).ToString
                                ' paycheckdebit is copied into the detail grid only, not into the
                                ' statement row or the record.
                                dgData4("paycheckIBdebit", number).Value = ndataIB.Tables(0).Rows(i)("paycheckdebit" & n).ToString
                                dgData4("NGAYdebitIB", number).Value = ndataIB.Tables(0).Rows(i)("ngaydebit" & n).ToString
                                dgData4("ngayhoadondebitIB", number).Value = ndataIB.Tables(0).Rows(i)("ngayhoadondebit" & n).ToString

                                'dgdStatement

                                dgdStatement.Rows.Add(1)

                                If ndataET2.Tables(0).Rows.Count > 0 Then
                                    dgdStatement("customer", number + counts).Value = ndataET2.Tables(0).Rows(0)("company").ToString
                                End If
                                dgdStatement("ref", number + counts).Value = ndataIB.Tables(0).Rows(i)("ref").ToString
                                dgdStatement("master", number + counts).Value = ndataIB.Tables(0).Rows(i)("mbl").ToString
                                dgdStatement("house", number + counts).Value = ndataIB.Tables(0).Rows(i)("hbl").ToString
                                ' Vessel and voyage are joined with a slash, so a vessel ABC with
                                ' voyage 12 shows ABC/12, and an empty voyage leaves a trailing
                                ' slash.
                                dgdStatement("vesselvoy", number + counts).Value = ndataIB.Tables(0).Rows(i)("vessel").ToString & "/" & ndataIB.Tables(0).Rows(i)("voyage").ToString
                                dgdStatement("etd", number + counts).Value = ndataIB.Tables(0).Rows(i)("sailingDate").ToString
                                dgdStatement("remarks", number + counts).Value = ndataIB.Tables(0).Rows(i)("Itemsdebit" & n).ToString
                                ' The debit cell receives the pre-tax amount as text, not the
                                ' taxed total in Pricedebit; the credit cell of this row is not
                                ' set.
                                dgdStatement("debit", number + counts).Value = ndataIB.Tables(0).Rows(i)("Pricetruocthuedebit" & n).ToString
                                dgdStatement("Curr", number + counts).Value = ndataIB.Tables(0).Rows(i)("Currencydebit" & n).ToString

                                ' The recordset is opened over the whole table only to append to
                                ' it: cursor type 2 is a dynamic cursor, lock type 3 optimistic
                                ' locking, and option 1 marks the text as a command, an updatable
                                ' combination that AddNew and Update need.
                                strSql1 = "SELECT * "
                                strSql1 &= "FROM dalnorel_tamcongno "
                                rsData.Open(strSql1, strconn, 2, 3, 1)

                                With rsData
                                    ' AddNew starts one record that Update writes at once, so each
                                    ' slot is saved as soon as it is read, and a later failure in
                                    ' the run does not undo it.
                                    .AddNew()
                                    .Fields("id").Value = uniqueidentifier.NewId()
                                    If ndataET2.Tables(0).Rows.Count > 0 Then
                                        .Fields("customer").Value = ndataET2.Tables(0).Rows(0)("company").ToString
                                    End If
                                    .Fields("ref").Value = ndataIB.Tables(0).Rows(i)("ref").ToString
                                    .Fields("MBL").Value = ndataIB.Tables(0).Rows(i)("mbl").ToString
                                    .Fields("HBL").Value = ndataIB.Tables(0).Rows(i)("hbl").ToString
                                    .Fields("vessel").Value = ndataIB.Tables(0).Rows(i)("vessel").ToString & "/" & ndataIB.Tables(0).Rows(i)("voyage").ToString
                                    ' The ngay field takes the sailing date, the same value shown
                                    ' in the etd cell of the statement row.
                                    .Fields("ngay").Value = ndataIB.Tables(0).Rows(i)("sailingDate").ToString
                                    .Fields("remarks").Value = ndataIB.Tables(0).Rows(i)("Itemsdebit" & n).ToString
                                    ' Amounts and dates are stored as the text of the source
                                    ' columns, so an empty or null source arrives as an empty
                                    ' string rather than a null; how the table takes that depends
                                    ' on its column types.
                                    .Fields("debit").Value = ndataIB.Tables(0).Rows(i)("Pricetruocthuedebit" & n).ToString
                                    .Fields("tigiadebit").Value = ndataIB.Tables(0).Rows(i)("tigiadebit" & n).ToString
                                    .Fields("cur").Value = ndataIB.Tables(0).Rows(i)("Currencydebit" & n).ToString
                                    .Fields("baocao").Value = "N"
                                    .Fields("Ngaydebit").Value = ndataIB.Tables(0).Rows(i)("ngaydebit" & n).ToString
                                    .Fields("Ngayhoadondebit").Value = ndataIB.Tables(0).Rows(i)("ngayhoadondebit" & n).ToString

                                    .Update()
                                End With
                                ' Closing after each insert is needed because the same object is
                                ' opened again for the next slot, and an ADO recordset cannot be
                                ' opened while it is still open.
                                rsData.Close()

                                ' number grows only after a slot is written to all three places,
                                ' keeping the dgData4 index and the dgdStatement offset in step.
                                number = number + 1
                            Else
                                ' Without the date-range mode, a slot is kept only when its
                                ' customer id equals the value FindValueID returns for the combo's
                                ' current text, and that call is made again for every slot. The
                                ' body that follows writes the same cells and record fields as the
                                ' branch above.
                                If ndataIB.Tables(0).Rows(i)("CustomerIDdebit" & n).ToString = FindValueID(cboagencyname, cboagencyname.Text) Then
                                    dgData4.Rows.Add(1)
                                    dgData4("bl_idIB", number).Value = ndataIB.Tables(0).Rows(i)("blib_id").ToString
                                    strSql1 = " select * from customer where customer_id='" & Replace(ndataIB.Tables(0).Rows(i)("CustomerIDdebit" & n).ToString, "'", "''") & "'"
                                    ndataET2 = ReadDataSet(strSql1)
                                    If ndataET2.Tables(0).Rows.Count > 0 Then
                                        dgData4("tenkhachhangIB", number).Value = ndataET2.Tables(0).Rows(0)("company").ToString
                                    End If
                                    dgData4("billnoIB", number).Value = ndataIB.Tables(0).Rows(i)("mbl").ToString
                                    dgData4("filenoIB", number).Value = ndataIB.Tables(0).Rows(i)("ref").ToString
                                    dgData4("billnophuIB", number).Value = ndataIB.Tables(0).Rows(i)("hbl").ToString
                                    dgData4("date_of_issueIB", number).Value = ndataIB.Tables(0).Rows(i)("eta").ToString
                                    dgData4("salenameIB", number).Value = ndataIB.Tables(0).Rows(i)("salecode").ToString
                                    dgData4("debitnoIB", number).Value = ndataIB.Tables(0).Rows(i)("nodebit").ToString
                                    dgData4("CustomerIDdebitIB", number).Value = ndataIB.Tables(0).Rows(i)("CustomerIDdebit" & n).ToString
                                    dgData4("ItemsdebitIB", number).Value = ndataIB.Tables(0).Rows(i)("Itemsdebit" & n).ToString
                                    dgData4("CurrencyDebitIB", number).Value = ndataIB.Tables(0).Rows(i)("CurrencyDebit" & n).ToString
                                    dgData4("CONTAINER_TYPEdebitIB", number).Value = ndataIB.Tables(0).Rows(i)("CONTAINER_TYPEdebit" & n).ToString
                                    dgData4("UnitPriceDebitIB", number).Value = ndataIB.Tables(0).Rows(i)("UnitPriceDebit" & n).ToString
                                    dgData4("PricetruocthuedebitIB", number).Value = ndataIB.Tables(0).Rows(i)("Pricetruocthuedebit" & n).ToString
                                    dgData4("taxpricedebitIB", number).Value = ndataIB.Tables(0).Rows(i)("taxpricedebit" & n).ToString
                                    dgData4("PricedebitIB", number).Value = ndataIB.Tables(0).Rows(i)("Pricedebit" & n).ToString
                                    dgData4("tigiadebitIB", number).Value = ndataIB.Tables(0).Rows(i)("tigiadebit" & n).ToString
                                    dgData4("NotedebitIB", number).Value = ndataIB.Tables(0).Rows(i)("Notedebit" & n).ToString
                                    dgData4("QuantitydebitIB", number).Value = ndataIB.Tables(0).Rows(i)("Quantitydebit" & n).ToString
                                    dgData4("paycheckIBdebit", number).Value = ndataIB.Tables(0).Rows(i)("paycheckdebit" & n).ToString
                                    dgData4("NGAYdebitIB", number).Value = ndataIB.Tables(0).Rows(i)("ngaydebit" & n).ToString
                                    dgData4("ngayhoadondebitIB", number).Value = ndataIB.Tables(0).Rows(i)("ngayhoadondebit" & n).ToString


                                    'dgdStatement
                                    dgdStatement.Rows.Add(1)

                                    If ndataET2.Tables(0).Rows.Count > 0 Then
                                        dgdStatement("customer", number + counts).Value = ndataET2.Tables(0).Rows(0)("company").ToString
                                    End If
                                    dgdStatement("ref", number + counts).Value = ndataIB.Tables(0).Rows(i)("ref").ToString
                                    dgdStatement("master", number + counts).Value = ndataIB.Tables(0).Rows(i)("mbl").ToString
                                    dgdStatement("house", number + counts).Value = ndataIB.Tables(0).Rows(i)("hbl").ToString
                                    dgdStatement("vesselvoy", number + counts).Value = ndataIB.Tables(0).Rows(i)("vessel").ToString & "/" & ndataIB.Tables(0).Rows(i)("voyage").ToString
                                    dgdStatement("etd", number + counts).Value = ndataIB.Tables(0).Rows(i)("sailingDate").ToString
                                    dgdStatement("remarks", number + counts).Value = ndataIB.Tables(0).Rows(i)("Itemsdebit" & n).ToString
                                    dgdStatement("debit", number + counts).Value = ndataIB.Tables(0).Rows(i)("Pricetruocthuedebit" & n).ToString
                                    dgdStatement("Curr", number + counts).Value = ndataIB.Tables(0).Rows(i)("Currencydebit" & n).ToString

                                    strSql1 = "SELECT * "
                                    strSql1 &= "FROM dalnorel_tamcongno "
                                    rsData.Open(strSql1, strconn, 2, 3, 1)

                                    With rsData
                                        .AddNew()
                                        .Fields("id").Value = uniqueidentifier.NewId()
                                        If ndataET2.Tables(0).Rows.Count > 0 Then
                                            .Fields("customer").Value = ndataET2.Tables(0).Rows(0)("company").ToString
                                        End If
                                        .Fields("ref").Value = ndataIB.Tables(0).Rows(i)("ref").ToString
                                        .Fields("MBL").Value = ndataIB.Tables(0).Rows(i)("mbl").ToString
                                        .Fields("HBL").Value = ndataIB.Tables(0).Rows(i)("hbl").ToString
                                        .Fields("vessel").Value = ndataIB.Tables(0).Rows(i)("vessel").ToString & "/" & ndataIB.Tables(0).Rows(i)("voyage").ToString
                                        .Fields("ngay").Value = ndataIB.Tables(0).Rows(i)("sailingDate").ToString
                                        .Fields("remarks").Value = ndataIB.Tables(0).Rows(i)("Itemsdebit" & n).ToString
                                        .Fields("debit").Value = ndataIB.Tables(0).Rows(i)("Pricetruocthuedebit" & n).ToString
                                        .Fields("tigiadebit").Value = ndataIB.Tables(0).Rows(i)("tigiadebit" & n).ToString
                                        .Fields("cur").Value = ndataIB.Tables(0).Rows(i)("Currencydebit" & n).ToString
                                        .Fields("baocao").Value = "N"
                                        .Fields("Ngaydebit").Value = ndataIB.Tables(0).Rows(i)("ngaydebit" & n).ToString
                                        .Fields("Ngayhoadondebit").Value = ndataIB.Tables(0).Rows(i)("ngayhoadondebit" & n).ToString

                                        .Update()
                                    End With
                                    rsData.Close()

                                    number = number + 1
                                End If
                            End If
                        End If
                    Next
                Next

                Dim soluong As Integer

                ' Numbering runs over the detail rows before the total row is appended.
                InsertAutoNumberToGrid(dgData4)
                dgData4.Refresh()
                dgData4.Rows.Add(1)
                Dim T1 As Double
                Dim T2 As Double
                Dim T3 As Double
                T1 = 0
                T2 = 0
                T3 = 0
                ' With a grid that keeps one trailing new row, the total row is the second-to-last
                ' row: three listed lines give rows 0 to 2, the total at 3 and the trailing row at
                ' 4, so RowCount is 5 and soluong is 3.
                soluong = dgData4.RowCount - 2
                dgData4("UnitPriceDebitIB", soluong).Value = "Amount"

                ' The loop stops two rows short of RowCount, covering the listed lines but not the
                ' total row or the trailing row. With no listed lines, it does not run and the
                ' total row shows 0.00 in every sum column.
                For n = 0 To dgData4.Rows.Count - 3
                    ' Each column is summed in its own Try, so a cell CDbl cannot read, such as an
                    ' empty string, is left out of that sum only; in this first block, a failed
                    ' pre-tax read also skips the currency totals for that line.
                    Try
                        T1 = T1 + CDbl(dgData4("PricetruocthuedebitIB", n).Value)
                        ' The balance keeps each currency apart: USD lines go to the USD total and
                        ' VND lines to the VND total. A line in any other currency goes to neither.
                        If UCase(dgData4("CurrencyDebitIB", n).Value & "") = "USD" Then TongDebitUSDIB = TongDebitUSDIB + CDbl(dgData4("PricetruocthuedebitIB", n).Value)
                        ' The currency cell is joined with an empty string and upper-cased before
                        ' the test, so a null cell compares as empty and a value such as usd or
                        ' Vnd still matches.
                        If UCase(dgData4("CurrencyDebitIB", n).Value & "") = "VND" Then TongDebitVNDIB = TongDebitVNDIB + CDbl(dgData4("PricetruocthuedebitIB", n).Value)
                    Catch ex As Exception
                    End Try
                    Try
                        T2 = T2 + CDbl(dgData4("taxpricedebitIB", n).Value)
                    Catch ex As Exception
                    End Try
                    Try
                        T3 = T3 + CDbl(dgData4("pricedebitIB", n).Value)
                    Catch ex As Exception
                    End Try
                Next
                ' FormatNumber rounds to two decimals and groups digits by the regional settings,
                ' so 1234.5 can appear as 1,234.50; the total cells then hold text, not numbers.
                dgData4("PricetruocthuedebitIB", soluong).Value = FormatNumber(T1, 2)
                dgData4("taxpricedebitIB", soluong).Value = FormatNumber(T2, 2)
                dgData4("pricedebitIB", soluong).Value = FormatNumber(T3, 2)
                ' The total row adds the pre-tax amount of every listed line, whatever its
                ' currency field says. The balance takes the per-currency sums made in the loop.

            Else
                ' When the query returns no shipments, the debit grid is emptied and gets no total
                ' row.
                dgData4.Rows.Clear()
            End If

            'Credit USD (Add)
            counts = dgdStatement.Rows.Count - 1
            ' number restarts at 0 because dgData6 is indexed from its own first row. counts,
            ' taken just above after the debit pass, moves the statement offset past the debit
            ' rows: with 4 rows before the run and 2 debit lines added there are 6 rows, counts is
            ' 5, and the first credit line lands at index 5.
            number = 0
            If ndataIB.Tables(0).Rows.Count > 0 Then
                dgData6.Rows.Clear()
                For i = 0 To ndataIB.Tables(0).Rows.Count - 1
                    For n = 1 To 10
                        ' The credit pass repeats the debit steps over Quantitycredit1 to
                        ' Quantitycredit10, with the same filled-slot and customer-lookup rules,
                        ' and writes the amount to the credit cell instead of the debit cell.
                        If ndataIB.Tables(0).Rows(i)("Quantitycredit" & n).ToString <> "" Then
                            If chkFromTo.Checked = True Then
                                dgData6.Rows.Add(1)
                                dgData6("bl_id2IB", number).Value = ndataIB.Tables(0).Rows(i)("blib_id").ToString
                                strSql1 = " select * from customer where customer_id='" & Replace(ndataIB.Tables(0).Rows(i)("CustomerIDcredit" & n).ToString, "'", "''") & "'"
                                ndataET2 = ReadDataSet(strSql1)
                                If ndataET2.Tables(0).Rows.Count > 0 Then
                                    dgData6("tenkhachhang2IB", number).Value = ndataET2.Tables(0).Rows(0)("company").ToString
                                End If
                                dgData6("billno2IB", number).Value = ndataIB.Tables(0).Rows(i)("mbl").ToString
                                dgData6("fileno2IB", number).Value = ndataIB.Tables(0).Rows(i)("ref").ToString
                                dgData6("billnophu2IB", number).Value = ndataIB.Tables(0).Rows(i)("hbl").ToString
                                dgData6("date_of_issue2IB", number).Value = ndataIB.Tables(0).Rows(i)("eta").ToString
                                dgData6("salename2IB", number).Value = ndataIB.Tables(0).Rows(i)("salecode").ToString
                                ' nocredit is a per-shipment column, not a per-slot one, so every
                                ' credit line of one shipment shows the same value; the debit pass
                                ' does the same with nodebit.
                                dgData6("creditno2IB", number).Value = ndataIB.Tables(0).Rows(i)("nocredit").ToString
                                dgData6("CustomerIDcredit2IB", number).Value = ndataIB.Tables(0).Rows(i)("CustomerIDcredit" & n).ToString
                                dgData6("Itemscredit2IB", number).Value = ndataIB.Tables(0).Rows(i)("Itemscredit" & n).ToString
                                dgData6("Currencycredit2IB", number).Value = ndataIB.Tables(0).Rows(i)("Currencycredit" & n).ToString
                                dgData6("CONTAINER_TYPEcredit2IB", number).Value = ndataIB.Tables(0).Rows(i)("CONTAINER_TYPEcredit" & n).ToString
                                dgData6("UnitPricecredit2IB", number).Value = ndataIB.Tables(0).Rows(i)("UnitPricecredit" & n).ToString
                                dgData6("Pricetruocthuecredit2IB", number).Value = ndataIB.Tables(0).Rows(i)("Pricetruocthuecredit" & n).ToString
                                dgData6("taxpricecredit2IB", number).Value = ndataIB.Tables(0).Rows(i)("taxpricecredit" & n).ToString
                                dgData6("Pricecredit2IB", number).Value = ndataIB.Tables(0).Rows(i)("Pricecredit" & n).ToString
                                dgData6("tigiacredit2IB", number).Value = ndataIB.Tables(0).Rows(i)("tigiacredit" & n).ToString
                                dgData6("Notecredit2IB", number).Value = ndataIB.Tables(0).Rows(i)("Notecredit" & n).ToString
                                dgData6("Quantitycredit2IB", number).Value = ndataIB.Tables(0).Rows(i)("Quantitycredit" & n).ToString
                                dgData6("paycheckcredit2IB", number).Value = ndataIB.Tables(0).Rows(i)("paycheckcredit" & n).ToString
                                ' Of the slot's dates, only ngaycredit is copied into the credit
                                ' grid.
                                dgData6("ngaycredit2IB", number).Value = ndataIB.Tables(0).Rows(i)("ngaycredit" & n).ToString

                                'dgdStatement 
                                dgdStatement.Rows.Add(1)

                                If ndataET2.Tables(0).Rows.Count > 0 Then
                                    dgdStatement("customer", number + counts).Value = ndataET2.Tables(0).Rows(0)("company").ToString
                                End If
                                dgdStatement("ref", number + counts).Value = ndataIB.Tables(0).Rows(i)("ref").ToString
                                dgdStatement("master", number + counts).Value = ndataIB.Tables(0).Rows(i)("mbl").ToString
                                dgdStatement("house", number + counts).Value = ndataIB.Tables(0).Rows(i)("hbl").ToString
                                dgdStatement("vesselvoy", number + counts).Value = ndataIB.Tables(0).Rows(i)("vessel").ToString & "/" & ndataIB.Tables(0).Rows(i)("voyage").ToString
                                dgdStatement("etd", number + counts).Value = ndataIB.Tables(0).Rows(i)("sailingDate").ToString
                                dgdStatement("remarks", number + counts).Value = ndataIB.Tables(0).Rows(i)("Itemscredit" & n).ToString
                                dgdStatement("credit", number + counts).Value = ndataIB.Tables(0).Rows(i)("Pricetruocthuecredit" & n).ToString
                                ' Curr comes from each slot, so debit and credit lines of one
                                ' shipment can sit in dgdStatement with different currencies.
                                dgdStatement("Curr", number + counts).Value = ndataIB.Tables(0).Rows(i)("Currencycredit" & n).ToString

                                strSql1 = "SELECT * "
                                strSql1 &= "FROM dalnorel_tamcongno "
                                ' The same open, append and close cycle as in the debit pass. Here
                                ' the record takes the credit amount and Ngaycredit, and no rate
                                ' or invoice-date field is written from the slot.
                                rsData.Open(strSql1, strconn, 2, 3, 1)

                                With rsData
                                    .AddNew()
                                    .Fields("id").Value = uniqueidentifier.NewId()
                                    If ndataET2.Tables(0).Rows.Count > 0 Then
                                        .Fields("customer").Value = ndataET2.Tables(0).Rows(0)("company").ToString
                                    End If
                                    .Fields("ref").Value = ndataIB.Tables(0).Rows(i)("ref").ToString
                                    .Fields("MBL").Value = ndataIB.Tables(0).Rows(i)("mbl").ToString
                                    .Fields("HBL").Value = ndataIB.Tables(0).Rows(i)("hbl").ToString
                                    .Fields("vessel").Value = ndataIB.Tables(0).Rows(i)("vessel").ToString & "/" & ndataIB.Tables(0).Rows(i)("voyage").ToString
                                    .Fields("ngay").Value = ndataIB.Tables(0).Rows(i)("sailingDate").ToString
                                    .Fields("remarks").Value = ndataIB.Tables(0).Rows(i)("ItemsCredit" & n).ToString
                                    .Fields("credit").Value = ndataIB.Tables(0).Rows(i)("Pricetruocthuecredit" & n).ToString
                                    .Fields("cur").Value = ndataIB.Tables(0).Rows(i)("Currencycredit" & n).ToString
                                    .Fields("baocao").Value = "N"
                                    .Fields("Ngaycredit").Value = ndataIB.Tables(0).Rows(i)("ngaycredit" & n).ToString

                                    .Update()

                                End With
                                rsData.Close()
                                ' number rises once per written slot, as in the debit pass.
                                number = number + 1
                            Else
                                ' The same agency filter as in the debit pass, applied to the
                                ' slot's credit customer id.
                                If ndataIB.Tables(0).Rows(i)("CustomerIDcredit" & n).ToString = FindValueID(cboagencyname, cboagencyname.Text) Then
                                    dgData6.Rows.Add(1)
                                    dgData6("bl_id2IB", number).Value = ndataIB.Tables(0).Rows(i)("blib_id").ToString
                                    strSql1 = " select * from customer where customer_id='" & Replace(ndataIB.Tables(0).Rows(i)("CustomerIDcredit" & n).ToString, "'", "''") & "'"
                                    ndataET2 = ReadDataSet(strSql1)
                                    If ndataET2.Tables(0).Rows.Count > 0 Then
                                        dgData6("tenkhachhang2IB", number).Value = ndataET2.Tables(0).Rows(0)("company").ToString
                                    End If
                                    dgData6("billno2IB", number).Value = ndataIB.Tables(0).Rows(i)("mbl").ToString
                                    dgData6("fileno2IB", number).Value = ndataIB.Tables(0).Rows(i)("ref").ToString
                                    dgData6("billnophu2IB", number).Value = ndataIB.Tables(0).Rows(i)("hbl").ToString
                                    dgData6("date_of_issue2IB", number).Value = ndataIB.Tables(0).Rows(i)("eta").ToString
                                    dgData6("salename2IB", number).Value = ndataIB.Tables(0).Rows(i)("salecode").ToString
                                    dgData6("creditno2IB", number).Value = ndataIB.Tables(0).Rows(i)("nocredit").ToString
                                    dgData6("CustomerIDcredit2IB", number).Value = ndataIB.Tables(0).Rows(i)("CustomerIDcredit" & n).ToString
                                    dgData6("Itemscredit2IB", number).Value = ndataIB.Tables(0).Rows(i)("Itemscredit" & n).ToString
                                    dgData6("Currencycredit2IB", number).Value = ndataIB.Tables(0).Rows(i)("Currencycredit" & n).ToString
                                    dgData6("CONTAINER_TYPEcredit2IB", number).Value = ndataIB.Tables(0).Rows(i)("CONTAINER_TYPEcredit" & n).ToString
                                    dgData6("UnitPricecredit2IB", number).Value = ndataIB.Tables(0).Rows(i)("UnitPricecredit" & n).ToString
                                    dgData6("Pricetruocthuecredit2IB", number).Value = ndataIB.Tables(0).Rows(i)("Pricetruocthuecredit" & n).ToString
                                    dgData6("taxpricecredit2IB", number).Value = ndataIB.Tables(0).Rows(i)("taxpricecredit" & n).ToString
                                    dgData6("Pricecredit2IB", number).Value = ndataIB.Tables(0).Rows(i)("Pricecredit" & n).ToString
                                    dgData6("Notecredit2IB", number).Value = ndataIB.Tables(0).Rows(i)("Notecredit" & n).ToString
                                    dgData6("Quantitycredit2IB", number).Value = ndataIB.Tables(0).Rows(i)("Quantitycredit" & n).ToString
                                    dgData6("paycheckcredit2IB", number).Value = ndataIB.Tables(0).Rows(i)("paycheckcredit" & n).ToString
                                    dgData6("ngaycredit2IB", number).Value = ndataIB.Tables(0).Rows(i)("ngaycredit" & n).ToString

                                    'dgdStatement 
                                    dgdStatement.Rows.Add(1)

                                    If ndataET2.Tables(0).Rows.Count > 0 Then
                                        dgdStatement("customer", number + counts).Value = ndataET2.Tables(0).Rows(0)("company").ToString
                                    End If
                                    dgdStatement("ref", number + counts).Value = ndataIB.Tables(0).Rows(i)("ref").ToString
                                    dgdStatement("master", number + counts).Value = ndataIB.Tables(0).Rows(i)("mbl").ToString
                                    dgdStatement("house", number + counts).Value = ndataIB.Tables(0).Rows(i)("hbl").ToString
                                    dgdStatement("vesselvoy", number + counts).Value = ndataIB.Tables(0).Rows(i)("vessel").ToString & "/" & ndataIB.Tables(0).Rows(i)("voyage").ToString
                                    dgdStatement("etd", number + counts).Value = ndataIB.Tables(0).Rows(i)("sailingDate").ToString
                                    dgdStatement("remarks", number + counts).Value = ndataIB.Tables(0).Rows(i)("Itemscredit" & n).ToString
                                    dgdStatement("credit", number + counts).Value = ndataIB.Tables(0).Rows(i)("Pricetruocthuecredit" & n).ToString
                                    dgdStatement("Curr", number + counts).Value = ndataIB.Tables(0).Rows(i)("Currencycredit" & n).ToString

                                    strSql1 = "SELECT * "
                                    strSql1 &= "FROM dalnorel_tamcongno "
                                    rsData.Open(strSql1, strconn, 2, 3, 1)

                                    With rsData
                                        .AddNew()
                                        .Fields("id").Value = uniqueidentifier.NewId()
                                        If ndataET2.Tables(0).Rows.Count > 0 Then
                                            .Fields("customer").Value = ndataET2.Tables(0).Rows(0)("company").ToString
                                        End If
                                        .Fields("ref").Value = ndataIB.Tables(0).Rows(i)("ref").ToString
                                        .Fields("MBL").Value = ndataIB.Tables(0).Rows(i)("mbl").ToString
                                        .Fields("HBL").Value = ndataIB.Tables(0).Rows(i)("hbl").ToString
                                        .Fields("vessel").Value = ndataIB.Tables(0).Rows(i)("vessel").ToString & "/" & ndataIB.Tables(0).Rows(i)("voyage").ToString
                                        .Fields("ngay").Value = ndataIB.Tables(0).Rows(i)("sailingDate").ToString
                                        .Fields("remarks").Value = ndataIB.Tables(0).Rows(i)("ItemsCredit" & n).ToString
                                        .Fields("credit").Value = ndataIB.Tables(0).Rows(i)("Pricetruocthuecredit" & n).ToString
                                        .Fields("cur").Value = ndataIB.Tables(0).Rows(i)("Currencycredit" & n).ToString
                                        .Fields("baocao").Value = "N"
                                        .Fields("Ngaycredit").Value = ndataIB.Tables(0).Rows(i)("ngaycredit" & n).ToString

                                        .Update()

                                    End With
                                    rsData.Close()
                                    number = number + 1
                                End If
                            End If
                        End If
                    Next
                Next

                Dim soluong As Integer

                ' Numbering and the total row follow the same layout as in the debit grid.
                InsertAutoNumberToGrid(dgData6)
                dgData6.Refresh()
                dgData6.Rows.Add(1)
                Dim T4 As Double
                Dim T5 As Double
                Dim T6 As Double
                T4 = 0
                T5 = 0
                T6 = 0
                ' The same index rule as for dgData4 applies: the total row sits just above the
                ' trailing row, and the sum loop below stops before it.
                soluong = dgData6.RowCount - 2
                dgData6("UnitPricecredit2IB", soluong).Value = "Amount"

                ' Credit lines are summed the same way, with each column in its own Try; the USD
                ' and VND credit sums feed the balances below.
                For n = 0 To dgData6.Rows.Count - 3
                    Try
                        T4 = T4 + CDbl(dgData6("Pricetruocthuecredit2IB", n).Value)
                        If UCase(dgData6("Currencycredit2IB", n).Value & "") = "USD" Then TongCreditUSDIB = TongCreditUSDIB + CDbl(dgData6("Pricetruocthuecredit2IB", n).Value)
                        If UCase(dgData6("Currencycredit2IB", n).Value & "") = "VND" Then TongCreditVNDIB = TongCreditVNDIB + CDbl(dgData6("Pricetruocthuecredit2IB", n).Value)
                    Catch ex As Exception
                    End Try
                    Try
                        T5 = T5 + CDbl(dgData6("taxpricecredit2IB", n).Value)
                    Catch ex As Exception
                    End Try
                    Try
                        T6 = T6 + CDbl(dgData6("pricecredit2IB", n).Value)
                    Catch ex As Exception
                    End Try
                Next
                dgData6("Pricetruocthuecredit2IB", soluong).Value = FormatNumber(T4, 2)
                dgData6("taxpricecredit2IB", soluong).Value = FormatNumber(T5, 2)
                dgData6("pricecredit2IB", soluong).Value = FormatNumber(T6, 2)
                ' The balance takes the per-currency credit sums made in the loop, as for debits.

            Else
                dgData6.Rows.Clear()
            End If

            ' The balance is debit minus credit per currency, so USD pre-tax debits of 150 and 50
            ' against a USD credit of 120 show 80.00, and a negative result means credits exceed
            ' debits.
            txtsum2USD.Text = FormatNumber(TongDebitUSDIB - TongCreditUSDIB, 2)
            ' The VND balance is the VND pre-tax debit total minus the VND pre-tax credit total.
            txtsum2VND.Text = FormatNumber(TongDebitVNDIB - TongCreditVNDIB, 2)

        Catch ex As Exception
            ' Everything sits in one Try, so the first failure ends the whole run. Grid rows and
            ' dalnorel_tamcongno records made before it stay as they are, and the balance boxes
            ' keep their previous text.
            DisplayMessage(True, Err.Description, "", 48)
            ' rsData goes to CloseRecordset because a failure between Open and Close would leave
            ' it open; a failure anywhere else reaches this point with it already closed or never
            ' opened.
            CloseRecordset(rsData)
        End Try

    End Sub

End Class

' Builds the inbound part of a customer statement. Shipments from the inbound table whose ETA lies
' in the picked range are expanded slot by slot into a debit detail grid (dgData4), a credit
' detail grid (dgData6) and the shared dgdStatement grid. Each taken slot is also written as a new
' dalnorel_tamcongno row through one reused ADO recordset. The debit pass runs to the end before
' the credit pass starts, and both read the same shipment DataSet. The shown code appends to
' dgdStatement but never clears it, so its rows pile up across calls. Each detail grid ends with a
' totals row, and the pre-tax sums go into form-level total fields that are zeroed on entry.
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports VBExcel = Microsoft.Office.Interop.Excel
Partial Public Class frmCheckpay
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads inbound shipments whose ETA falls in dtpfrom..dtpto and have continued = 1. Each
    ''' shipment row holds up to 10 numbered debit slots and 10 credit slots. Every filled slot
    ''' becomes one row in dgData4 (debit) or dgData6 (credit), one appended row in dgdStatement,
    ''' and one inserted row in dalnorel_tamcongno. With chkFromTo unchecked, only slots whose
    ''' customer ID matches the agency chosen in cboagencyname are taken. Each call inserts again,
    ''' and nothing here removes rows inserted by earlier calls.
    ''' </summary>
    Public Sub inbound()
        ' Declared outside the Try so the Catch block can still reach it and close it if a failure
        ' strikes between Open and Close.
        Dim rsInvoice As New ADODB.Recordset()
        Try
            Dim hbl, strsql, st, PaycheckChuyentien As String
            't1usd = THU USD; t1vnd = THU VND
            't2usd = chi USD; t2vnd = chi VND
            't1usd = THU USD; t1vnd = THU VND
            't2usdi = chi USD; t2vndi = chi VND -ngay text tien boi tien USD
            t1usd = 0 : t1vnd = 0
            ' These are form-level fields shared with other code. Of the Tong… totals, this method
            ' later sets only TongDebitUSDIB and TongCreditUSDIB, so the other six stay zero when
            ' it returns.
            t2usd = 0 : t2vnd = 0
            t1usdi = 0 : t1vndi = 0
            t2usdi = 0 : t2vndi = 0
            rowS = 0
            TongDebitUSDOB = 0
            TongDebitVNDOB = 0
            TongCreditUSDOB = 0
            TongCreditVNDOB = 0
            TongDebitUSDIB = 0
            TongDebitVNDIB = 0
            TongCreditUSDIB = 0
            TongCreditVNDIB = 0
            Dim rs As New DataSet
            Dim rs2 As New DataSet
            Dim rs3 As New DataSet
            Dim rs4 As New DataSet
            Dim rs5 As New DataSet
            Dim tu As Integer
            ' The agency check happens only when the range-only mode is off. In that mode an empty
            ' agency text means there is nothing to match, so the method leaves early after the
            ' totals have been zeroed.
            If chkFromTo.Checked = False Then
                ' Only dgData is cleared on this path. dgData4, dgData6 and dgdStatement keep
                ' whatever an earlier call put in them.
                If cboagencyname.Text = "" Then
                    dgData.Rows.Clear()
                    Exit Sub
                End If
            Else

            End If
            If chkThanhtoan.Checked = True Then
                PaycheckChuyentien = "TRUE"
            Else
                PaycheckChuyentien = "FALSE"
            End If
            If chkFromTo.Checked = True Then
                ' BETWEEN includes both ends, and each bound is midnight of the picked day. The
                ' dates are sent as yyyyMMdd, which the server reads the same under any date
                ' setting.
                st = " select * from inbound where  convert(datetime,ETA) between '" & dtpfrom.Value.Date.ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture) & "' and continued=1 order by convert(datetime,eta) "
            Else
                ' Agency filtering is not done in SQL. It happens per slot in the loops below, so
                ' the query text is the same in both branches. Because the upper bound is
                ' midnight, an ETA of 10:00 on the dtpto day falls outside the range. An ETA value
                ' that will not convert makes the query fail, and the Catch handles it.
                st = " select * from inbound where  convert(datetime,ETA) between '" & dtpfrom.Value.Date.ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture) & "' and continued=1 order by convert(datetime,eta) "
            End If

            Dim rserr As New DataSet
            Dim count As Integer
            ' rs2 is the only source for both passes. Its rows come in ETA order, so grid rows
            ' follow shipment order and then slot order.
            rs2 = ReadDataSet(st)

            count = 0
            Dim ab As Integer
            ' This is the index the next appended statement row takes when the grid keeps its
            ' trailing new row, since added rows go in before that row. For example, 3 data rows
            ' plus the new row give ab = 3, and the first row added here lands at index 3 = count
            ' + ab.
            ab = (dgdStatement.Rows.Count - 1)

            ' With no shipments in range, both detail grids are cleared and get no totals row, and
            ' dgdStatement is left unchanged.
            If rs2.Tables(0).Rows.Count > 0 Then
                dgData4.Rows.Clear()
                ' The outer loop walks shipments and the inner loop walks slot suffixes 1..10. One
                ' shipment can therefore yield up to 10 debit rows here and up to 10 credit rows
                ' in the second pass.
                For i As Integer = 0 To -1 + rs2.Tables(0).Rows.Count
                    For j As Integer = 1 To 10
                        ' A slot counts as filled only by its quantity column. DBNull.ToString
                        ' gives an empty string, so a NULL quantity skips the slot even if its
                        ' price or item columns hold data.
                        If rs2.Tables(0).Rows(i)("QuantityDebit" & j).ToString <> "" Then
                            ' True means every filled slot is taken whatever its customer.
                            ' Otherwise the slot's customer ID must equal the ID FindValueID
                            ' returns for the agency text, and that lookup runs again for every
                            ' slot.
                            If chkFromTo.Checked = True Then

                                ' The grid was cleared before the loop, so count is also the index
                                ' of the row just added. This holds whether or not a trailing new
                                ' row exists.
                                dgData4.Rows.Add(1)
                                dgData4.Item("bl_idIB", count).Value = rs2.Tables(0).Rows(i)("blib_id").ToString
                                ' The slot number j is kept in the row's Tag. Together with
                                ' bl_idIB it tells which suffixed columns of which inbound row
                                ' this grid row came from.
                                dgData4.Rows(count).Tag = j

                                ' Doubling single quotes keeps an ID that contains a quote from
                                ' ending the SQL string literal early.
                                strsql = " select * from customer where customer_id='" & rs2.Tables(0).Rows(i)("CustomerIDdebit" & j).ToString.Replace("'", "''") & "'"
                                rs3 = ReadDataSet(strsql)
                                ' If no customer matches, the name cell stays blank. rs3 still
                                ' holds this empty result when it is reused for the statement row
                                ' and the insert below.
                                If rs3.Tables(0).Rows.Count > 0 Then
                                    dgData4.Item("tenkhachhangIB", count).Value = rs3.Tables(0).Rows(0)("company").ToString
                                End If

                                dgData4.Item("billnoIB", count).Value = rs2.Tables(0).Rows(i)("mbl").ToString 'mbl
                                dgData4.Item("filenoIB", count).Value = rs2.Tables(0).Rows(i)("ref").ToString 'ref
                                dgData4.Item("billnophuIB", count).Value = rs2.Tables(0).Rows(i)("hbl").ToString
                                ' In this branch the issue-date cell shows the shipment ETA.
                                dgData4.Item("date_of_issueIB", count).Value = rs2.Tables(0).Rows(i)("eta").ToString
                                dgData4.Item("salenameIB", count).Value = rs2.Tables(0).Rows(i)("salecode").ToString

                                dgData4.Item("debitnoIB", count).Value = rs2.Tables(0).Rows(i)("nodebit").ToString
                                dgData4.Item("CustomerIDdebitIB", count).Value = rs2.Tables(0).Rows(i)("CustomerIDdebit" & j).ToString
                                dgData4.Item("ItemsdebitIB", count).Value = rs2.Tables(0).Rows(i)("Itemsdebit" & j).ToString
                                dgData4.Item("CurrencyDebitIB", count).Value = rs2.Tables(0).Rows(i)("CurrencyDebit" & j).ToString
                                dgData4.Item("CONTAINER_TYPEdebitIB", count).Value = rs2.Tables(0).Rows(i)("CONTAINER_TYPEdebit" & j).ToString
                                dgData4.Item("UnitPriceDebitIB", count).Value = rs2.Tables(0).Rows(i)("UnitPriceDebit" & j).ToString
                                dgData4.Item("PricetruocthuedebitIB", count).Value = rs2.Tables(0).Rows(i)("Pricetruocthuedebit" & j).ToString
                                dgData4.Item("taxpricedebitIB", count).Value = rs2.Tables(0).Rows(i)("taxpricedebit" & j).ToString
                                dgData4.Item("PricedebitIB", count).Value = rs2.Tables(0).Rows(i)("Pricedebit" & j).ToString
                                dgData4.Item("tigiadebitIB", count).Value = rs2.Tables(0).Rows(i)("tigiadebit" & j).ToString
                                dgData4.Item("NotedebitIB", count).Value = rs2.Tables(0).Rows(i)("Notedebit" & j).ToString
                                dgData4.Item("QuantitydebitIB", count).Value = rs2.Tables(0).Rows(i)("Quantitydebit" & j).ToString
                                dgData4.Item("paycheckIBdebit", count).Value = rs2.Tables(0).Rows(i)("paycheckdebit" & j).ToString
                                dgData4.Item("NGAYdebitIB", count).Value = rs2.Tables(0).Rows(i)("ngaydebit" & j).ToString
                                dgData4.Item("ngayhoadondebitIB", count).Value = rs2.Tables(0).Rows(i)("ngayhoadondebit" & j).ToString

                                ' Each taken slot adds exactly one statement row. count + ab then
                                ' addresses it, because count grows by one per taken slot.
                                dgdStatement.Rows.Add(1)
                                If rs3.Tables(0).Rows.Count > 0 Then
                                    dgdStatement.Item("customer", count + ab).Value = rs3.Tables(0).Rows(0)("company").ToString
                                End If

                                dgdStatement.Item("ref", count + ab).Value = rs2.Tables(0).Rows(i)("ref").ToString
                                dgdStatement.Item("master", count + ab).Value = rs2.Tables(0).Rows(i)("mbl").ToString
                                dgdStatement.Item("house", count + ab).Value = rs2.Tables(0).Rows(i)("hbl").ToString 'hbl
                                ' Vessel and voyage are joined with a slash, so "A" and "12" give
                                ' "A/12", and two empty values give "/".
                                dgdStatement.Item("vesselvoy", count + ab).Value = rs2.Tables(0).Rows(i)("vessel").ToString & "/" & rs2.Tables(0).Rows(i)("voyage").ToString
                                ' The statement's etd column and the inserted ngay field both take
                                ' sailingDate, not the ETA used for filtering.
                                dgdStatement.Item("etd", count + ab).Value = rs2.Tables(0).Rows(i)("sailingDate").ToString
                                dgdStatement.Item("remarks", count + ab).Value = rs2.Tables(0).Rows(i)("Itemsdebit" & j).ToString
                                ' The statement debit is the pre-tax amount (Pricetruocthuedebit),
                                ' not the tax-inclusive Pricedebit. The credit cell of a debit row
                                ' is left empty.
                                dgdStatement.Item("debit", count + ab).Value = rs2.Tables(0).Rows(i)("Pricetruocthuedebit" & j).ToString
                                dgdStatement.Item("Curr", count + ab).Value = rs2.Tables(0).Rows(i)("Currencydebit" & j).ToString
                                st = "SELECT * "
                                st = st & "FROM dalnorel_tamcongno "
                                ' The arguments are ADO's adOpenDynamic cursor, adLockOptimistic
                                ' locking and adCmdText. An updatable cursor is needed for AddNew
                                ' and Update. The full table is selected only to get a recordset
                                ' that rows can be appended to.
                                rsInvoice.Open(st, strconn, 2, 3, 1)

                                With rsInvoice

                                    ' AddNew followed by Update writes exactly one new table row
                                    ' per taken slot. Nothing here looks for an existing row with
                                    ' the same shipment and slot.
                                    .AddNew()

                                    ' The id comes from uniqueidentifier.NewId, which is read once
                                    ' for each inserted row.
                                    .Fields("id").Value = uniqueidentifier.NewId
                                    ' Falls back to an empty customer name when the customer
                                    ' lookup found nothing, so this insert does not depend on rs3
                                    ' having a row.
                                    .Fields("customer").Value = If(rs3.Tables(0).Rows.Count > 0, rs3.Tables(0).Rows(0)("company").ToString, "")
                                    .Fields("ref").Value = rs2.Tables(0).Rows(i)("ref").ToString
                                    .Fields("MBL").Value = rs2.Tables(0).Rows(i)("mbl").ToString
                                    .Fields("HBL").Value = rs2.Tables(0).Rows(i)("hbl").ToString
                                    .Fields("vessel").Value = rs2.Tables(0).Rows(i)("vessel").ToString & "/" & rs2.Tables(0).Rows(i)("voyage").ToString
                                    .Fields("ngay").Value = rs2.Tables(0).Rows(i)("sailingDate").ToString
                                    .Fields("remarks").Value = rs2.Tables(0).Rows(i)("Itemsdebit" & j).ToString
                                    .Fields("debit").Value = rs2.Tables(0).Rows(i)("Pricetruocthuedebit" & j).ToString
                                    .Fields("tigiadebit").Value = rs2.Tables(0).Rows(i)("tigiadebit" & j).ToString
                                    .Fields("cur").Value = rs2.Tables(0).Rows(i)("Currencydebit" & j).ToString
                                    ' Every row written by this method starts with baocao = "N".
                                    .Fields("baocao").Value = "N"
                                    .Fields("Ngaydebit").Value = rs2.Tables(0).Rows(i)("ngaydebit" & j).ToString
                                    .Fields("Ngayhoadondebit").Value = rs2.Tables(0).Rows(i)("ngayhoadondebit" & j).ToString
                                    ' The write reaches the database here, one row at a time. If a
                                    ' later slot fails, rows already inserted stay in the table.
                                    .Update()

                                End With
                                ' Closing is required before the next slot, because rsInvoice is
                                ' reopened for each insert and ADO refuses to open a recordset
                                ' that is already open.
                                rsInvoice.Close()

                                ' count grows only for taken slots. It is both the next dgData4
                                ' row index and the offset from ab into dgdStatement.
                                count = count + 1
                            Else
                                ' This is a string comparison, so IDs that differ only in case or
                                ' trailing spaces do not match. A slot with an empty customer ID
                                ' matches only if FindValueID also returns an empty string.
                                If rs2.Tables(0).Rows(i)("CustomerIDdebit" & j).ToString = FindValueID(cboagencyname, cboagencyname.Text) Then

                                    ' The agency-filtered branch fills the same cells as the
                                    ' unfiltered one, except that the issue-date cell here takes
                                    ' sailingDate.
                                    dgData4.Rows.Add(1)
                                    dgData4.Item("bl_idIB", count).Value = rs2.Tables(0).Rows(i)("blib_id").ToString
                                    dgData4.Rows(count).Tag = j

                                    strsql = " select * from customer where customer_id='" & rs2.Tables(0).Rows(i)("CustomerIDdebit" & j).ToString.Replace("'", "''") & "'"
                                    rs3 = ReadDataSet(strsql)
                                    If rs3.Tables(0).Rows.Count > 0 Then
                                        dgData4.Item("tenkhachhangIB", count).Value = rs3.Tables(0).Rows(0)("company").ToString
                                    End If

                                    dgData4.Item("billnoIB", count).Value = rs2.Tables(0).Rows(i)("mbl").ToString 'mbl
                                    dgData4.Item("filenoIB", count).Value = rs2.Tables(0).Rows(i)("ref").ToString 'ref
                                    dgData4.Item("billnophuIB", count).Value = rs2.Tables(0).Rows(i)("hbl").ToString
                                    dgData4.Item("date_of_issueIB", count).Value = rs2.Tables(0).Rows(i)("sailingDate").ToString
                                    dgData4.Item("salenameIB", count).Value = rs2.Tables(0).Rows(i)("salecode").ToString
                                    dgData4.Item("debitnoIB", count).Value = rs2.Tables(0).Rows(i)("nodebit").ToString
                                    dgData4.Item("CustomerIDdebitIB", count).Value = rs2.Tables(0).Rows(i)("CustomerIDdebit" & j).ToString
                                    dgData4.Item("ItemsdebitIB", count).Value = rs2.Tables(0).Rows(i)("Itemsdebit" & j).ToString
                                    dgData4.Item("CurrencyDebitIB", count).Value = rs2.Tables(0).Rows(i)("CurrencyDebit" & j).ToString
                                    dgData4.Item("CONTAINER_TYPEdebitIB", count).Value = rs2.Tables(0).Rows(i)("CONTAINER_TYPEdebit" & j).ToString
                                    dgData4.Item("UnitPriceDebitIB", count).Value = rs2.Tables(0).Rows(i)("UnitPriceDebit" & j).ToString
                                    dgData4.Item("PricetruocthuedebitIB", count).Value = rs2.Tables(0).Rows(i)("Pricetruocthuedebit" & j).ToString
                                    dgData4.Item("taxpricedebitIB", count).Value = rs2.Tables(0).Rows(i)("taxpricedebit" & j).ToString
                                    dgData4.Item("PricedebitIB", count).Value = rs2.Tables(0).Rows(i)("Pricedebit" & j).ToString
                                    dgData4.Item("tigiadebitIB", count).Value = rs2.Tables(0).Rows(i)("tigiadebit" & j).ToString
                                    dgData4.Item("NotedebitIB", count).Value = rs2.Tables(0).Rows(i)("Notedebit" & j).ToString
                                    dgData4.Item("QuantitydebitIB", count).Value = rs2.Tables(0).Rows(i)("Quantitydebit" & j).ToString
                                    dgData4.Item("paycheckIBdebit", count).Value = rs2.Tables(0).Rows(i)("paycheckdebit" & j).ToString
                                    dgData4.Item("NGAYdebitIB", count).Value = rs2.Tables(0).Rows(i)("ngaydebit" & j).ToString
                                    dgData4.Item("ngayhoadondebitIB", count).Value = rs2.Tables(0).Rows(i)("ngayhoadondebit" & j).ToString

                                    ' The statement row follows the same count + ab addressing as
                                    ' in the unfiltered branch.
                                    dgdStatement.Rows.Add(1)
                                    If rs3.Tables(0).Rows.Count > 0 Then
                                        dgdStatement.Item("customer", count + ab).Value = rs3.Tables(0).Rows(0)("company").ToString
                                    End If

                                    dgdStatement.Item("ref", count + ab).Value = rs2.Tables(0).Rows(i)("ref").ToString
                                    dgdStatement.Item("master", count + ab).Value = rs2.Tables(0).Rows(i)("mbl").ToString
                                    dgdStatement.Item("house", count + ab).Value = rs2.Tables(0).Rows(i)("hbl").ToString 'hbl
                                    dgdStatement.Item("vesselvoy", count + ab).Value = rs2.Tables(0).Rows(i)("vessel").ToString & "/" & rs2.Tables(0).Rows(i)("voyage").ToString
                                    dgdStatement.Item("etd", count + ab).Value = rs2.Tables(0).Rows(i)("sailingDate").ToString
                                    dgdStatement.Item("remarks", count + ab).Value = rs2.Tables(0).Rows(i)("Itemsdebit" & j).ToString
                                    dgdStatement.Item("debit", count + ab).Value = rs2.Tables(0).Rows(i)("Pricetruocthuedebit" & j).ToString
                                    dgdStatement.Item("Curr", count + ab).Value = rs2.Tables(0).Rows(i)("Currencydebit" & j).ToString
                                    st = "SELECT * "
                                    st = st & "FROM dalnorel_tamcongno "
                                    rsInvoice.Open(st, strconn, 2, 3, 1)

                                    With rsInvoice

                                        .AddNew()

                                        ' The insert mirrors the unfiltered branch except that the
                                        ' customer name is read directly from the first customer
                                        ' row.
                                        .Fields("id").Value = uniqueidentifier.NewId
                                        .Fields("customer").Value = rs3.Tables(0).Rows(0)("company").ToString
                                        .Fields("ref").Value = rs2.Tables(0).Rows(i)("ref").ToString
                                        .Fields("MBL").Value = rs2.Tables(0).Rows(i)("mbl").ToString
                                        .Fields("HBL").Value = rs2.Tables(0).Rows(i)("hbl").ToString
                                        .Fields("vessel").Value = rs2.Tables(0).Rows(i)("vessel").ToString & "/" & rs2.Tables(0).Rows(i)("voyage").ToString
                                        .Fields("ngay").Value = rs2.Tables(0).Rows(i)("sailingDate").ToString
                                        .Fields("remarks").Value = rs2.Tables(0).Rows(i)("Itemsdebit" & j).ToString
                                        .Fields("debit").Value = rs2.Tables(0).Rows(i)("Pricetruocthuedebit" & j).ToString
                                        .Fields("tigiadebit").Value = rs2.Tables(0).Rows(i)("tigiadebit" & j).ToString
                                        .Fields("cur").Value = rs2.Tables(0).Rows(i)("Currencydebit" & j).ToString
                                        ' The baocao and date fields are set the same way as in
                                        ' the unfiltered branch.
                                        .Fields("baocao").Value = "N"
                                        .Fields("Ngaydebit").Value = rs2.Tables(0).Rows(i)("ngaydebit" & j).ToString
                                        .Fields("Ngayhoadondebit").Value = rs2.Tables(0).Rows(i)("ngayhoadondebit" & j).ToString
                                        .Update()

                                    End With
                                    rsInvoice.Close()

                                    ' count is shared by both branches, so grid and statement
                                    ' indexes stay aligned whichever branch took the slot.
                                    count = count + 1
                                End If


                            End If
                        End If
                    Next
                Next

                ' Runs before the totals row is appended, so that row is not among the rows it
                ' sees.
                InsertAutoNumberToGrid(dgData4)
                dgData4.Refresh()
                ' Appends the totals row. With a trailing new row present, it lands just above
                ' that row.
                dgData4.Rows.Add(1)
                Dim tongpricetruocthue, tonttaxprice, tongtientruocthue As Double
                tongpricetruocthue = 0
                tonttaxprice = 0
                tongtientruocthue = 0
                Dim tongdebit As Integer
                ' RowCount - 2 is the totals row when a trailing new row exists. For example, 3
                ' slot rows plus the new row make 4 rows, adding the totals row makes 5, and
                ' tongdebit = 3.
                tongdebit = dgData4.RowCount - 2

                ' Puts the word "Amount" in the unit-price column as a label for the totals in the
                ' columns to its right.
                dgData4.Item("UnitPriceDebitIB", tongdebit).Value = "Amount"
                ' The upper bound Rows.Count - 3 stops before the totals row and the new row. With
                ' the 5 rows above it sums rows 0 to 2.
                For i = 0 To dgData4.Rows.Count - 3
                    ' Each column has its own Try, so a blank or non-numeric cell (CDbl fails on
                    ' "") is skipped for that column alone and the other two sums still include
                    ' the row.
                    Try
                        tongpricetruocthue = tongpricetruocthue + CDbl(dgData4.Item("PricetruocthuedebitIB", i).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        tonttaxprice = tonttaxprice + CDbl(dgData4.Item("taxpricedebitIB", i).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        tongtientruocthue = tongtientruocthue + CDbl(dgData4.Item("pricedebitIB", i).Value)
                    Catch ex As Exception

                    End Try

                Next
                ' FormatNumber rounds to two decimals and groups digits by the current culture, so
                ' 1234.5 becomes "1,234.50" under en-US. The cells then hold text, not numbers.
                dgData4.Item("PricetruocthuedebitIB", tongdebit).Value = FormatNumber(tongpricetruocthue, 2)
                dgData4.Item("taxpricedebitIB", tongdebit).Value = FormatNumber(tonttaxprice, 2)
                dgData4.Item("pricedebitIB", tongdebit).Value = FormatNumber(tongtientruocthue, 2)
                ' The sum adds every row whatever its CurrencyDebit. A USD 100 row and a VND
                ' 2,000,000 row give 2,000,100.
                TongDebitUSDIB = tongpricetruocthue

            Else
                ' Reached only when the date range matched no shipments.
                dgData4.Rows.Clear()
            End If
            'Credit-2
            ab = (dgdStatement.Rows.Count - 1)

            ' ab was recomputed just above from the statement's current row count, which includes
            ' the debit rows. count restarts, so credit statement rows follow the debit ones.
            count = 0

            ' This checks the same rs2 as the debit pass, so both passes either run or clear
            ' together.
            If rs2.Tables(0).Rows.Count > 0 Then
                dgData6.Rows.Clear()

                For i As Integer = 0 To -1 + rs2.Tables(0).Rows.Count
                    For j As Integer = 1 To 10
                        ' Credit slots are taken by the same rule as debit slots: a non-empty
                        ' Quantitycredit value, where NULL reads as empty.
                        If rs2.Tables(0).Rows(i)("Quantitycredit" & j).ToString <> "" Then
                            ' The same agency rule applies: all slots when the range-only box is
                            ' checked, otherwise only slots whose credit customer ID matches
                            ' FindValueID's result.
                            If chkFromTo.Checked = True Then
                                dgData6.Rows.Add(1)
                                dgData6.Item("bl_id2IB", count).Value = rs2.Tables(0).Rows(i)("blib_id").ToString
                                ' The Tag holds the credit slot number, so it refers to the
                                ' credit-suffixed columns of the inbound row.
                                dgData6.Rows(count).Tag = j
                                strsql = " select * from customer where customer_id='" & rs2.Tables(0).Rows(i)("CustomerIDcredit" & j).ToString.Replace("'", "''") & "'"
                                rs3 = ReadDataSet(strsql)
                                If rs3.Tables(0).Rows.Count > 0 Then
                                    dgData6.Item("tenkhachhang2IB", count).Value = rs3.Tables(0).Rows(0)("company").ToString
                                End If
                                dgData6.Item("billno2IB", count).Value = rs2.Tables(0).Rows(i)("mbl").ToString 'mbl
                                dgData6.Item("fileno2IB", count).Value = rs2.Tables(0).Rows(i)("ref").ToString 'ref
                                dgData6.Item("billnophu2IB", count).Value = rs2.Tables(0).Rows(i)("hbl").ToString
                                ' Both credit branches show the ETA as the issue date.
                                dgData6.Item("date_of_issue2IB", count).Value = rs2.Tables(0).Rows(i)("eta").ToString
                                dgData6.Item("salename2IB", count).Value = rs2.Tables(0).Rows(i)("salecode").ToString
                                dgData6.Item("creditno2IB", count).Value = rs2.Tables(0).Rows(i)("nocredit").ToString
                                dgData6.Item("CustomerIDcredit2IB", count).Value = rs2.Tables(0).Rows(i)("CustomerIDcredit" & j).ToString
                                dgData6.Item("Itemscredit2IB", count).Value = rs2.Tables(0).Rows(i)("Itemscredit" & j).ToString
                                dgData6.Item("Currencycredit2IB", count).Value = rs2.Tables(0).Rows(i)("Currencycredit" & j).ToString
                                dgData6.Item("CONTAINER_TYPEcredit2IB", count).Value = rs2.Tables(0).Rows(i)("CONTAINER_TYPEcredit" & j).ToString
                                dgData6.Item("UnitPricecredit2IB", count).Value = rs2.Tables(0).Rows(i)("UnitPricecredit" & j).ToString
                                dgData6.Item("Pricetruocthuecredit2IB", count).Value = rs2.Tables(0).Rows(i)("Pricetruocthuecredit" & j).ToString
                                dgData6.Item("taxpricecredit2IB", count).Value = rs2.Tables(0).Rows(i)("taxpricecredit" & j).ToString
                                dgData6.Item("Pricecredit2IB", count).Value = rs2.Tables(0).Rows(i)("Pricecredit" & j).ToString
                                dgData6.Item("tigiacredit2IB", count).Value = rs2.Tables(0).Rows(i)("tigiacredit" & j).ToString
                                dgData6.Item("Notecredit2IB", count).Value = rs2.Tables(0).Rows(i)("Notecredit" & j).ToString
                                dgData6.Item("Quantitycredit2IB", count).Value = rs2.Tables(0).Rows(i)("Quantitycredit" & j).ToString
                                dgData6.Item("paycheckcredit2IB", count).Value = rs2.Tables(0).Rows(i)("paycheckcredit" & j).ToString
                                dgData6.Item("ngaycredit2IB", count).Value = rs2.Tables(0).Rows(i)("ngaycredit" & j).ToString

                                ' The credit statement row goes in at count + ab, where ab now
                                ' counts the debit rows appended earlier.
                                dgdStatement.Rows.Add(1)
                                If rs3.Tables(0).Rows.Count > 0 Then
                                    dgdStatement.Item("customer", count + ab).Value = rs3.Tables(0).Rows(0)("company").ToString
                                End If

                                dgdStatement.Item("ref", count + ab).Value = rs2.Tables(0).Rows(i)("ref").ToString
                                dgdStatement.Item("master", count + ab).Value = rs2.Tables(0).Rows(i)("mbl").ToString
                                dgdStatement.Item("house", count + ab).Value = rs2.Tables(0).Rows(i)("hbl").ToString 'hbl
                                dgdStatement.Item("vesselvoy", count + ab).Value = rs2.Tables(0).Rows(i)("vessel").ToString & "/" & rs2.Tables(0).Rows(i)("voyage").ToString
                                dgdStatement.Item("etd", count + ab).Value = rs2.Tables(0).Rows(i)("sailingDate").ToString
                                dgdStatement.Item("remarks", count + ab).Value = rs2.Tables(0).Rows(i)("Itemscredit" & j).ToString
                                ' Credit rows fill only the credit cell with the pre-tax credit
                                ' amount. Their debit cell stays empty.
                                dgdStatement.Item("credit", count + ab).Value = rs2.Tables(0).Rows(i)("Pricetruocthuecredit" & j).ToString
                                dgdStatement.Item("Curr", count + ab).Value = rs2.Tables(0).Rows(i)("Currencycredit" & j).ToString
                                st = "SELECT * "
                                st = st & "FROM dalnorel_tamcongno "
                                ' The credit insert opens the recordset and closes it again after
                                ' each row, as in the debit pass.
                                rsInvoice.Open(st, strconn, 2, 3, 1)

                                With rsInvoice

                                    .AddNew()

                                    .Fields("id").Value = uniqueidentifier.NewId
                                    ' The credit insert sets credit and Ngaycredit but not debit,
                                    ' tigiadebit or the debit dates. Those columns take whatever
                                    ' the table supplies for unset fields.
                                    .Fields("customer").Value = If(rs3.Tables(0).Rows.Count > 0, rs3.Tables(0).Rows(0)("company").ToString, "")
                                    .Fields("ref").Value = rs2.Tables(0).Rows(i)("ref").ToString
                                    .Fields("MBL").Value = rs2.Tables(0).Rows(i)("mbl").ToString
                                    .Fields("HBL").Value = rs2.Tables(0).Rows(i)("hbl").ToString
                                    .Fields("vessel").Value = rs2.Tables(0).Rows(i)("vessel").ToString & "/" & rs2.Tables(0).Rows(i)("voyage").ToString
                                    .Fields("ngay").Value = rs2.Tables(0).Rows(i)("sailingDate").ToString
                                    .Fields("remarks").Value = rs2.Tables(0).Rows(i)("ItemsCredit" & j).ToString
                                    .Fields("credit").Value = rs2.Tables(0).Rows(i)("Pricetruocthuecredit" & j).ToString
                                    .Fields("cur").Value = rs2.Tables(0).Rows(i)("Currencycredit" & j).ToString
                                    .Fields("baocao").Value = "N"
                                    ' Credit rows carry only the credit date. No invoice date is
                                    ' written for them.
                                    .Fields("Ngaycredit").Value = rs2.Tables(0).Rows(i)("ngaycredit" & j).ToString
                                    .Update()

                                End With
                                ' Required before the next credit slot reopens the recordset.
                                rsInvoice.Close()

                                ' This is the credit pass's own counter. It indexes dgData6 and
                                ' offsets the statement rows from the recomputed ab.
                                count = count + 1
                            Else
                                ' Same string match against FindValueID as the debit pass, now
                                ' using the credit customer ID.
                                If rs2.Tables(0).Rows(i)("CustomerIDcredit" & j).ToString = FindValueID(cboagencyname, cboagencyname.Text) Then
                                    dgData6.Rows.Add(1)
                                    dgData6.Item("bl_id2IB", count).Value = rs2.Tables(0).Rows(i)("blib_id").ToString
                                    dgData6.Rows(count).Tag = j
                                    strsql = " select * from customer where customer_id='" & rs2.Tables(0).Rows(i)("CustomerIDcredit" & j).ToString.Replace("'", "''") & "'"
                                    rs3 = ReadDataSet(strsql)
                                    If rs3.Tables(0).Rows.Count > 0 Then
                                        dgData6.Item("tenkhachhang2IB", count).Value = rs3.Tables(0).Rows(0)("company").ToString
                                    End If
                                    dgData6.Item("billno2IB", count).Value = rs2.Tables(0).Rows(i)("mbl").ToString 'mbl
                                    dgData6.Item("fileno2IB", count).Value = rs2.Tables(0).Rows(i)("ref").ToString 'ref
                                    dgData6.Item("billnophu2IB", count).Value = rs2.Tables(0).Rows(i)("hbl").ToString
                                    dgData6.Item("date_of_issue2IB", count).Value = rs2.Tables(0).Rows(i)("eta").ToString
                                    dgData6.Item("salename2IB", count).Value = rs2.Tables(0).Rows(i)("salecode").ToString
                                    dgData6.Item("creditno2IB", count).Value = rs2.Tables(0).Rows(i)("nocredit").ToString
                                    dgData6.Item("CustomerIDcredit2IB", count).Value = rs2.Tables(0).Rows(i)("CustomerIDcredit" & j).ToString
                                    dgData6.Item("Itemscredit2IB", count).Value = rs2.Tables(0).Rows(i)("Itemscredit" & j).ToString
                                    dgData6.Item("Currencycredit2IB", count).Value = rs2.Tables(0).Rows(i)("Currencycredit" & j).ToString
                                    dgData6.Item("CONTAINER_TYPEcredit2IB", count).Value = rs2.Tables(0).Rows(i)("CONTAINER_TYPEcredit" & j).ToString
                                    dgData6.Item("UnitPricecredit2IB", count).Value = rs2.Tables(0).Rows(i)("UnitPricecredit" & j).ToString
                                    dgData6.Item("Pricetruocthuecredit2IB", count).Value = rs2.Tables(0).Rows(i)("Pricetruocthuecredit" & j).ToString
                                    dgData6.Item("taxpricecredit2IB", count).Value = rs2.Tables(0).Rows(i)("taxpricecredit" & j).ToString
                                    dgData6.Item("Pricecredit2IB", count).Value = rs2.Tables(0).Rows(i)("Pricecredit" & j).ToString
                                    dgData6.Item("Notecredit2IB", count).Value = rs2.Tables(0).Rows(i)("Notecredit" & j).ToString
                                    dgData6.Item("Quantitycredit2IB", count).Value = rs2.Tables(0).Rows(i)("Quantitycredit" & j).ToString
                                    dgData6.Item("paycheckcredit2IB", count).Value = rs2.Tables(0).Rows(i)("paycheckcredit" & j).ToString
                                    dgData6.Item("ngaycredit2IB", count).Value = rs2.Tables(0).Rows(i)("ngaycredit" & j).ToString

                                    ' As in the unfiltered credit branch, only the credit-side
                                    ' statement cells are filled.
                                    dgdStatement.Rows.Add(1)
                                    If rs3.Tables(0).Rows.Count > 0 Then
                                        dgdStatement.Item("customer", count + ab).Value = rs3.Tables(0).Rows(0)("company").ToString
                                    End If

                                    dgdStatement.Item("ref", count + ab).Value = rs2.Tables(0).Rows(i)("ref").ToString
                                    dgdStatement.Item("master", count + ab).Value = rs2.Tables(0).Rows(i)("mbl").ToString
                                    dgdStatement.Item("house", count + ab).Value = rs2.Tables(0).Rows(i)("hbl").ToString 'hbl
                                    dgdStatement.Item("vesselvoy", count + ab).Value = rs2.Tables(0).Rows(i)("vessel").ToString & "/" & rs2.Tables(0).Rows(i)("voyage").ToString
                                    dgdStatement.Item("etd", count + ab).Value = rs2.Tables(0).Rows(i)("sailingDate").ToString
                                    dgdStatement.Item("remarks", count + ab).Value = rs2.Tables(0).Rows(i)("Itemscredit" & j).ToString
                                    dgdStatement.Item("credit", count + ab).Value = rs2.Tables(0).Rows(i)("Pricetruocthuecredit" & j).ToString
                                    dgdStatement.Item("Curr", count + ab).Value = rs2.Tables(0).Rows(i)("Currencycredit" & j).ToString
                                    st = "SELECT * "
                                    st = st & "FROM dalnorel_tamcongno "
                                    rsInvoice.Open(st, strconn, 2, 3, 1)

                                    With rsInvoice

                                        .AddNew()

                                        .Fields("id").Value = uniqueidentifier.NewId
                                        ' Reads the company directly from the first customer row.
                                        .Fields("customer").Value = rs3.Tables(0).Rows(0)("company").ToString
                                        .Fields("ref").Value = rs2.Tables(0).Rows(i)("ref").ToString
                                        .Fields("MBL").Value = rs2.Tables(0).Rows(i)("mbl").ToString
                                        .Fields("HBL").Value = rs2.Tables(0).Rows(i)("hbl").ToString
                                        .Fields("vessel").Value = rs2.Tables(0).Rows(i)("vessel").ToString & "/" & rs2.Tables(0).Rows(i)("voyage").ToString
                                        .Fields("ngay").Value = rs2.Tables(0).Rows(i)("sailingDate").ToString
                                        .Fields("remarks").Value = rs2.Tables(0).Rows(i)("ItemsCredit" & j).ToString
                                        .Fields("credit").Value = rs2.Tables(0).Rows(i)("Pricetruocthuecredit" & j).ToString
                                        .Fields("cur").Value = rs2.Tables(0).Rows(i)("Currencycredit" & j).ToString
                                        .Fields("baocao").Value = "N"
                                        .Fields("Ngaycredit").Value = rs2.Tables(0).Rows(i)("ngaycredit" & j).ToString
                                        .Update()

                                    End With
                                    rsInvoice.Close()

                                    ' Kept in step with the unfiltered branch so dgData6 and
                                    ' statement indexes stay aligned.
                                    count = count + 1
                                End If

                            End If
                        End If
                    Next
                Next

                ' Numbers the credit rows before the totals row is added, as in the debit pass.
                InsertAutoNumberToGrid(dgData6)
                dgData6.Refresh()
                ' Appends the credit totals row above the trailing new row, if the grid has one.
                dgData6.Rows.Add(1)

                Dim tongpricetruocthue2, tonttaxprice2, tongtientruocthue2 As Double
                tongpricetruocthue2 = 0
                tonttaxprice2 = 0
                tongtientruocthue2 = 0
                Dim tongcredit As Integer
                ' RowCount - 2 targets the totals row under the same trailing-new-row layout as
                ' the debit grid.
                tongcredit = dgData6.RowCount - 2

                dgData6.Item("UnitPricecredit2IB", tongcredit).Value = "Amount"
                ' The loop stops at Rows.Count - 3, so it leaves out the totals row and the
                ' trailing new row.
                For i = 0 To dgData6.Rows.Count - 3
                    ' Separate Try blocks per column mean a blank or non-numeric cell drops out of
                    ' that column's sum only.
                    Try
                        tongpricetruocthue2 = tongpricetruocthue2 + CDbl(dgData6.Item("Pricetruocthuecredit2IB", i).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        tonttaxprice2 = tonttaxprice2 + CDbl(dgData6.Item("taxpricecredit2IB", i).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        tongtientruocthue2 = tongtientruocthue2 + CDbl(dgData6.Item("pricecredit2IB", i).Value)
                    Catch ex As Exception

                    End Try

                Next

                ' The two-decimal culture-formatted text replaces nothing in the data rows. It
                ' only fills the totals row.
                dgData6.Item("Pricetruocthuecredit2IB", tongcredit).Value = FormatNumber(tongpricetruocthue2, 2)
                dgData6.Item("taxpricecredit2IB", tongcredit).Value = FormatNumber(tonttaxprice2, 2)
                dgData6.Item("pricecredit2IB", tongcredit).Value = FormatNumber(tongtientruocthue2, 2)
                ' Like the debit total, this pre-tax credit sum mixes all currencies in dgData6.
                TongCreditUSDIB = tongpricetruocthue2

            Else
                ' Cleared without a totals row when no shipments matched the range.
                dgData6.Rows.Clear()
            End If

        Catch ex As Exception
            ' Any failure lands here: the query, a lookup, a grid write or an insert. Grid rows
            ' and table rows added for earlier slots are kept.
            DisplayMessage(True, Err.Description, "", 48)
            ' An error between Open and Close would leave rsInvoice open, so it is passed to
            ' CloseRecordset here.
            CloseRecordset(rsInvoice)
            ' Ends the call after the message. Totals already zeroed on entry stay zero for any
            ' pass that did not finish.
            Exit Sub
        End Try

    End Sub

End Class

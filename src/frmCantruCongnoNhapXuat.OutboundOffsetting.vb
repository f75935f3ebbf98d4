' Builds one user's outbound debit and credit offsetting report from a single button handler. The
' handler reads the outbound table once and walks the result four times. Each pass copies its
' matching charge slots into its own grid, totals them, and stores one row per charge in
' dalnorel_tamcongno with baocao='N'. After inbound(), that table is read back to fill
' dgdStatement and the per-customer dgdTotal. Class fields such as TongDebitUSDOB carry each
' pass's pre-tax total to the balance boxes. The old scratch rows are deleted before any insert,
' and the readback runs only after all four passes and inbound() have finished.
Imports System.Data.SqlClient
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Office.Interop
Partial Public Class frmCantruCongnoNhapXuat
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the offsetting view in four passes over the same shipments: USD debits, VND debits,
    ''' USD credits and VND credits. Each listed charge is stored in dalnorel_tamcongno, then the
    ''' statement and per-customer totals are rebuilt from that table and the USD and VND balances
    ''' are shown. Only charges whose paycheck state matches chkThanhtoan are taken.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' cn2 is one ADODB recordset reused for every insert. Each stored charge opens it on
        ' dalnorel_tamcongno, adds one row and closes it again, so it must be closed before the
        ' next Open. It is declared outside the Try so the catch block can still reach it.
        Dim cn2 As New ADODB.RecordsetClass
        ' A single Try covers the delete, all four passes, inbound() and the final rebuild. An
        ' exception anywhere stops every later step, including the grids and balance boxes that
        ' come after the failing step.
        Try
            Dim s1 As String
            Dim mycommand As New ADODB.[Command]
            mycommand.ActiveConnection = strconn
            ' Only rows with this user id and baocao='N' are removed, which is the same filter the
            ' two readback queries use at the end. Each click therefore starts from an empty
            ' scratch set for this user, while rows of other users or with another baocao value
            ' stay. Doubling single quotes keeps an id that contains a quote inside one SQL string
            ' literal.
            mycommand.CommandText = "delete from dalnorel_tamcongno where userid='" + Replace(strUserId, "'", "''") + "' and baocao='N'"
            mycommand.Execute(, , ADODB.CommandTypeEnum.adCmdText)
            ' These class-level totals are zeroed before any pass runs. A pass that finds no
            ' shipments takes its Else branch and never assigns its Tong field, so the zero set
            ' here is what the balance boxes then use. t1usd through t2vndi and rowS are not read
            ' again in this handler.
            t1usd = 0.0
            t1vnd = 0.0
            t2usd = 0.0
            t2vnd = 0.0
            t1usdi = 0.0
            t1vndi = 0.0
            t2usdi = 0.0
            t2vndi = 0.0
            rowS = 0
            TongDebitUSDOB = 0
            TongDebitVNDOB = 0
            TongCreditUSDOB = 0
            TongCreditVNDOB = 0
            ' The IB totals are cleared here but not assigned anywhere in this handler. inbound(),
            ' called after the four passes, therefore always sees them at zero when it starts.
            TongDebitUSDIB = 0
            TongDebitVNDIB = 0
            TongCreditUSDIB = 0
            TongCreditVNDIB = 0

            ' The statement grid is emptied first because the first pass appends rows with
            ' Rows.Add and addresses them by its running index. That index only points at the
            ' right row when the grid starts empty.
            dgdStatement.Rows.Clear()
            Dim ds, ds1 As New DataSet
            Dim ds2, ds3, ds4 As New DataSet
            Dim s As String
            ' Without a date range a customer must be chosen. When the combo box text is empty,
            ' the handler clears only dgData and returns without a message. This check comes after
            ' the delete, so the scratch rows are already gone, while dgData1, dgData2, dgData3,
            ' dgdTotal and the balance boxes keep what the last run showed.
            If chkFromTo.Checked = False Then
                If cboagencyname.Text = "" Then
                    dgData.Rows.Clear()
                    Exit Sub
                End If
            End If
            Dim thanhtoan As String
            ' thanhtoan is compared with the upper-cased text of each paycheck slot. Stored values
            ' such as True or true match the checked state, and False or false match the unchecked
            ' one. A paycheck slot holding anything else, including an empty string, matches
            ' neither state and is never listed.
            If chkThanhtoan.Checked = True Then
                thanhtoan = "TRUE"
            Else
                thanhtoan = "FALSE"
            End If
            ' Both branches build the same query, so the date range and the continued=1 filter
            ' apply in either mode. What the checkbox changes is the per-charge customer test
            ' inside each pass.
            If chkFromTo.Checked = True Then
                ' The dates go into the SQL as yyyyMMdd, which the server reads in any culture.
                ' BETWEEN is inclusive, and dtpto.Value.Date
                ' is midnight, so a SAILINGDATE on the end day with a later time of day falls
                ' outside the range. Every SAILINGDATE read must convert to datetime, or the query
                ' fails into the catch.
                s = " select * from outbound where  convert(datetime,SAILINGDATE) between '" + dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) + "' and  '" + dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) + "' and continued=1 "
            Else
                s = " select * from outbound where  convert(datetime,SAILINGDATE) between '" + dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) + "' and  '" + dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) + "' and continued=1 "
            End If
            Dim afds As New DataSet
            ' ds is read once and shared by all four passes, so every pass works on the same set
            ' of shipments. Only Tables(0) of the result is used.
            ds = ReadDataSet(s)
            Dim u, v, w, x, irows, startRow As Integer
            'Show USD:
            Dim T_debit, t_credit As Double
            ' irow counts the rows this pass has added to its grid since clearing it, and serves
            ' as the row index for each new row's cells. It is set back to 0 before each of the
            ' three later passes.
            Dim irow As Integer = 0
            ' With no shipments in range, the Else branch only clears the grid. No Amount row is
            ' added, and TongDebitUSDOB keeps the zero from the reset.
            If ds.Tables(0).Rows.Count > 0 Then
                dgData.Rows.Clear()
                For u = 0 To ds.Tables(0).Rows.Count - 1
                    ' Each shipment row carries ten charge slots, named by the suffix 1 to 10
                    ' (QuantityDebit1 to QuantityDebit10), and all ten are tested. A slot takes
                    ' part only when its quantity text is non-empty. A null quantity has empty
                    ' ToString text, so it marks the slot unused even when its price or currency
                    ' is set.
                    For x = 1 To 10
                        If ds.Tables(0).Rows(u)("QuantityDebit" & x).ToString <> "" Then
                            ' In date-range mode the charged customer is not tested at all, so
                            ' charges for every customer in the range are listed. The Else branch
                            ' below adds the test against the selected customer.
                            If chkFromTo.Checked = True Then
                                ' UCase makes the currency test case-insensitive, so usd and Usd
                                ' count as USD. Padded text such as " USD" does not match, and a
                                ' slot in any currency other than USD or VND appears in none of
                                ' the four passes.
                                If UCase(ds.Tables(0).Rows(u)("CurrencyDebit" & x).ToString) = "USD" Then
                                    If UCase(ds.Tables(0).Rows(u)("paycheckdebit" & x).ToString) = thanhtoan Then
                                        dgData.Rows.Add(1)
                                        dgData.Item("bl_id", irow).Value = ds.Tables(0).Rows(u)("blob_id").ToString
                                        Dim s2 As String
                                        ' A fresh customer lookup runs for every listed slot, even
                                        ' when consecutive slots name the same customer. afds is
                                        ' overwritten each time, and when no customer row matches,
                                        ' the name cells stay empty.
                                        s2 = " select * from customer where customer_id='" + Replace(ds.Tables(0).Rows(u)("CustomerIDdebit" & x).ToString, "'", "''") + "'"
                                        afds = ReadDataSet(s2)
                                        If afds.Tables(0).Rows.Count > 0 Then
                                            dgData.Item("tenkhachhang", irow).Value = afds.Tables(0).Rows(0).Item("company").ToString
                                        End If
                                        ' Every cell receives the ToString of its source column. A
                                        ' null column therefore becomes an empty cell, and the
                                        ' grid holds text, not numbers.
                                        dgData.Item("billno", irow).Value = ds.Tables(0).Rows(u)("mblmawb").ToString
                                        dgData.Item("fileno", irow).Value = ds.Tables(0).Rows(u)("ref").ToString
                                        dgData.Item("billnophu", irow).Value = ds.Tables(0).Rows(u)("hblhawb").ToString
                                        dgData.Item("date_of_issue", irow).Value = ds.Tables(0).Rows(u)("sailingDate").ToString
                                        dgData.Item("salename", irow).Value = ds.Tables(0).Rows(u)("salecode").ToString
                                        ' debitno comes from the shipment-level nodebit column,
                                        ' not from a slot column, so every listed slot of one
                                        ' shipment shows the same number.
                                        dgData.Item("debitno", irow).Value = ds.Tables(0).Rows(u)("nodebit").ToString
                                        dgData.Item("CustomerIDdebit", irow).Value = ds.Tables(0).Rows(u)("CustomerIDdebit" & x).ToString
                                        dgData.Item("Itemsdebit", irow).Value = ds.Tables(0).Rows(u)("Itemsdebit" & x).ToString
                                        dgData.Item("CurrencyDebit", irow).Value = ds.Tables(0).Rows(u)("CurrencyDebit" & x).ToString
                                        dgData.Item("CONTAINER_TYPEdebit", irow).Value = ds.Tables(0).Rows(u)("CONTAINER_TYPEdebit" & x).ToString
                                        dgData.Item("UnitPriceDebit", irow).Value = ds.Tables(0).Rows(u)("UnitPriceDebit" & x).ToString
                                        dgData.Item("Pricetruocthuedebit", irow).Value = ds.Tables(0).Rows(u)("Pricetruocthuedebit" & x).ToString
                                        dgData.Item("taxpricedebit", irow).Value = ds.Tables(0).Rows(u)("taxpricedebit" & x).ToString
                                        dgData.Item("Pricedebit", irow).Value = ds.Tables(0).Rows(u)("Pricedebit" & x).ToString
                                        dgData.Item("Notedebit", irow).Value = ds.Tables(0).Rows(u)("Notedebit" & x).ToString
                                        dgData.Item("Quantitydebit", irow).Value = ds.Tables(0).Rows(u)("Quantitydebit" & x).ToString
                                        dgData.Item("paycheckdebit", irow).Value = ds.Tables(0).Rows(u)("paycheckdebit" & x).ToString
                                        ' In this first pass irow is also the correct statement
                                        ' row index, because the statement was emptied before the
                                        ' pass began.
                                        dgdStatement.Rows.Add(1)
                                        If afds.Tables(0).Rows.Count > 0 Then
                                            dgdStatement.Item("customer", irow).Value = afds.Tables(0).Rows(0).Item("company").ToString
                                        End If
                                        dgdStatement.Item("ref", irow).Value = ds.Tables(0).Rows(u)("ref").ToString
                                        dgdStatement.Item("master", irow).Value = ds.Tables(0).Rows(u)("mblmawb").ToString
                                        dgdStatement.Item("house", irow).Value = ds.Tables(0).Rows(u)("hblhawb").ToString
                                        ' vesselvoy joins vessel and voyage with a slash. For
                                        ' example, vessel A with voyage 12 gives A/12, and a
                                        ' shipment with neither gives just "/". The stored vessel
                                        ' field uses the same joined form.
                                        dgdStatement.Item("vesselvoy", irow).Value = ds.Tables(0).Rows(u)("vessel").ToString + "/" + ds.Tables(0).Rows(u)("voyage").ToString
                                        dgdStatement.Item("etd", irow).Value = ds.Tables(0).Rows(u)("sailingDate").ToString
                                        dgdStatement.Item("remarks", irow).Value = ds.Tables(0).Rows(u)("Itemsdebit" & x).ToString
                                        ' The statement and the stored row take the pre-tax price
                                        ' (Pricetruocthuedebit), not the tax or the gross price.
                                        ' The statement and dgdTotal amounts therefore match the
                                        ' pre-tax Amount column of each pass grid.
                                        dgdStatement.Item("debit", irow).Value = ds.Tables(0).Rows(u)("Pricetruocthuedebit" & x).ToString
                                        dgdStatement.Item("Curr", irow).Value = ds.Tables(0).Rows(u)("CurrencyDebit" & x).ToString


                                        ' The select exists only to get an updatable recordset on
                                        ' dalnorel_tamcongno for AddNew. It has no WHERE clause,
                                        ' so every stored charge opens the whole table.
                                        s1 = "SELECT * "
                                        s1 = s1 & "FROM dalnorel_tamcongno "
                                        ' adOpenDynamic with adLockOptimistic gives a recordset
                                        ' that accepts AddNew and Update. A read-only lock would
                                        ' make the insert below fail into the catch.
                                        cn2.Open(s1, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)

                                        With cn2
                                            .AddNew()
                                            ' Each stored charge gets a new id from
                                            ' uniqueidentifier.NewId, so two identical charges
                                            ' still become two separate rows.
                                            .Fields("id").Value = uniqueidentifier.NewId
                                            ' This reads the first customer match, as the grid cells
                                            ' above do. A charged customer id with no customer row
                                            ' is stored with no customer.
                                            If afds.Tables(0).Rows.Count > 0 Then .Fields("customer").Value = afds.Tables(0).Rows(0).Item("company").ToString
                                            .Fields("ref").Value = ds.Tables(0).Rows(u)("ref").ToString
                                            .Fields("MBL").Value = ds.Tables(0).Rows(u)("mblmawb").ToString
                                            .Fields("HBL").Value = ds.Tables(0).Rows(u)("hblhawb").ToString
                                            .Fields("vessel").Value = ds.Tables(0).Rows(u)("vessel").ToString + "/" + ds.Tables(0).Rows(u)("voyage").ToString
                                            .Fields("ngay").Value = ds.Tables(0).Rows(u)("sailingDate").ToString
                                            .Fields("remarks").Value = ds.Tables(0).Rows(u)("Itemsdebit" & x).ToString
                                            ' The amount field filled depends on the pass: USD
                                            ' debits go to debit, VND debits to debitvnd, USD
                                            ' credits to credit and VND credits to creditvnd. Each
                                            ' stored row therefore sets exactly one of the four,
                                            ' which lets the per-customer sums at the end add each
                                            ' currency and side separately.
                                            .Fields("debit").Value = ds.Tables(0).Rows(u)("Pricetruocthuedebit" & x).ToString
                                            .Fields("cur").Value = ds.Tables(0).Rows(u)("CurrencyDebit" & x).ToString
                                            ' baocao='N' is the value that the delete at the top
                                            ' and both readback queries filter on. A row stored
                                            ' with any other value would be neither shown nor
                                            ' cleared by this handler.
                                            .Fields("baocao").Value = "N"
                                            ' Update sends the new row to the server at once, and
                                            ' no transaction wraps the passes. Each stored row
                                            ' therefore stands on its own, independent of the
                                            ' inserts that follow it.
                                            .Update()
                                        End With
                                        cn2.Close()
                                        ' irow advances only after a slot has been both listed and
                                        ' stored, so the grid index and the count of listed
                                        ' charges stay equal.
                                        irow += 1
                                    End If
                                End If
                            Else
                                ' In customer mode a slot is kept only when its customer id equals
                                ' what FindValueID returns for the combo box text. FindValueID is
                                ' called again for every non-empty slot. The currency and paycheck
                                ' tests that follow are the same as in date-range mode.
                                If ds.Tables(0).Rows(u)("CustomerIDdebit" & x).ToString = FindValueID(cboagencyname, cboagencyname.Text) Then
                                    If UCase(ds.Tables(0).Rows(u)("CurrencyDebit" & x).ToString) = "USD" Then
                                        If UCase(ds.Tables(0).Rows(u)("paycheckdebit" & x).ToString) = thanhtoan Then
                                            dgData.Rows.Add(1)
                                            dgData.Item("bl_id", irow).Value = ds.Tables(0).Rows(u)("blob_id").ToString
                                            Dim s2 As String
                                            s2 = " select * from customer where customer_id='" + Replace(ds.Tables(0).Rows(u)("CustomerIDdebit" & x).ToString, "'", "''") + "'"
                                            afds = ReadDataSet(s2)
                                            If afds.Tables(0).Rows.Count > 0 Then
                                                dgData.Item("tenkhachhang", irow).Value = afds.Tables(0).Rows(0).Item("company").ToString
                                            End If
                                            dgData.Item("billno", irow).Value = ds.Tables(0).Rows(u)("mblmawb").ToString
                                            dgData.Item("fileno", irow).Value = ds.Tables(0).Rows(u)("ref").ToString
                                            dgData.Item("billnophu", irow).Value = ds.Tables(0).Rows(u)("hblhawb").ToString
                                            dgData.Item("date_of_issue", irow).Value = ds.Tables(0).Rows(u)("sailingDate").ToString
                                            dgData.Item("salename", irow).Value = ds.Tables(0).Rows(u)("salecode").ToString
                                            dgData.Item("debitno", irow).Value = ds.Tables(0).Rows(u)("nodebit").ToString
                                            dgData.Item("CustomerIDdebit", irow).Value = ds.Tables(0).Rows(u)("CustomerIDdebit" & x).ToString
                                            dgData.Item("Itemsdebit", irow).Value = ds.Tables(0).Rows(u)("Itemsdebit" & x).ToString
                                            dgData.Item("CurrencyDebit", irow).Value = ds.Tables(0).Rows(u)("CurrencyDebit" & x).ToString
                                            dgData.Item("CONTAINER_TYPEdebit", irow).Value = ds.Tables(0).Rows(u)("CONTAINER_TYPEdebit" & x).ToString
                                            dgData.Item("UnitPriceDebit", irow).Value = ds.Tables(0).Rows(u)("UnitPriceDebit" & x).ToString
                                            dgData.Item("Pricetruocthuedebit", irow).Value = ds.Tables(0).Rows(u)("Pricetruocthuedebit" & x).ToString
                                            dgData.Item("taxpricedebit", irow).Value = ds.Tables(0).Rows(u)("taxpricedebit" & x).ToString
                                            dgData.Item("Pricedebit", irow).Value = ds.Tables(0).Rows(u)("Pricedebit" & x).ToString
                                            dgData.Item("Notedebit", irow).Value = ds.Tables(0).Rows(u)("Notedebit" & x).ToString
                                            dgData.Item("Quantitydebit", irow).Value = ds.Tables(0).Rows(u)("Quantitydebit" & x).ToString
                                            dgData.Item("paycheckdebit", irow).Value = ds.Tables(0).Rows(u)("paycheckdebit" & x).ToString
                                            dgdStatement.Rows.Add(1)
                                            If afds.Tables(0).Rows.Count > 0 Then
                                                dgdStatement.Item("customer", irow).Value = afds.Tables(0).Rows(0).Item("company").ToString
                                            End If
                                            dgdStatement.Item("ref", irow).Value = ds.Tables(0).Rows(u)("ref").ToString
                                            dgdStatement.Item("master", irow).Value = ds.Tables(0).Rows(u)("mblmawb").ToString
                                            dgdStatement.Item("house", irow).Value = ds.Tables(0).Rows(u)("hblhawb").ToString
                                            dgdStatement.Item("vesselvoy", irow).Value = ds.Tables(0).Rows(u)("vessel").ToString + "/" + ds.Tables(0).Rows(u)("voyage").ToString
                                            dgdStatement.Item("etd", irow).Value = ds.Tables(0).Rows(u)("sailingDate").ToString
                                            dgdStatement.Item("remarks", irow).Value = ds.Tables(0).Rows(u)("Itemsdebit" & x).ToString
                                            dgdStatement.Item("debit", irow).Value = ds.Tables(0).Rows(u)("Pricetruocthuedebit" & x).ToString
                                            dgdStatement.Item("Curr", irow).Value = ds.Tables(0).Rows(u)("CurrencyDebit" & x).ToString

                                            s1 = "SELECT * "
                                            s1 = s1 & "FROM dalnorel_tamcongno "
                                            cn2.Open(s1, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)

                                            With cn2
                                                .AddNew()
                                                .Fields("id").Value = uniqueidentifier.NewId
                                                If afds.Tables(0).Rows.Count > 0 Then .Fields("customer").Value = afds.Tables(0).Rows(0).Item("company").ToString
                                                .Fields("ref").Value = ds.Tables(0).Rows(u)("ref").ToString
                                                .Fields("MBL").Value = ds.Tables(0).Rows(u)("mblmawb").ToString
                                                .Fields("HBL").Value = ds.Tables(0).Rows(u)("hblhawb").ToString
                                                .Fields("vessel").Value = ds.Tables(0).Rows(u)("vessel").ToString + "/" + ds.Tables(0).Rows(u)("voyage").ToString
                                                .Fields("ngay").Value = ds.Tables(0).Rows(u)("sailingDate").ToString
                                                .Fields("remarks").Value = ds.Tables(0).Rows(u)("Itemsdebit" & x).ToString
                                                .Fields("debit").Value = ds.Tables(0).Rows(u)("Pricetruocthuedebit" & x).ToString
                                                .Fields("cur").Value = ds.Tables(0).Rows(u)("CurrencyDebit" & x).ToString
                                                .Fields("baocao").Value = "N"
                                                .Update()
                                            End With
                                            cn2.Close()
                                            irow += 1
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next
                Next
                ' InsertAutoNumberToGrid runs on the data rows before the Amount row is added
                ' below.
                InsertAutoNumberToGrid(dgData)
                dgData.Refresh()
                dgData.Rows.Add(1)
                Dim t1, t2, t3 As Double
                Dim row As Integer
                t1 = 0.0
                t2 = 0.0
                t3 = 0.0
                ' row is RowCount - 2, one above the grid's last row. That row, just added,
                ' receives the Amount label and the three totals.
                row = dgData.RowCount - 2
                dgData.Item("UnitPriceDebit", row).Value = "Amount"
                ' The loop reads rows 0 to Count - 3, every row above the Amount row, so the
                ' totals never include the Amount row itself. For example, with three charges and
                ' a Count of 5, the Amount row is 3 and the loop reads rows 0 to 2. With no
                ' matching charges, the totals are all 0.00.
                For i As Integer = 0 To dgData.Rows.Count - 3
                    ' IsNothing skips cells that were never assigned, and an empty cell, from a
                    ' null price column, is skipped too. Any other price text must parse with CDbl
                    ' under the current culture. Text that does not parse throws, and the catch
                    ' ends the whole run.
                    If Not IsNothing(dgData.Item("Pricetruocthuedebit", i).Value) = True AndAlso dgData.Item("Pricetruocthuedebit", i).Value.ToString <> "" Then
                        t1 = t1 + CDbl(dgData.Item("Pricetruocthuedebit", i).Value)
                    End If
                    If Not IsNothing(dgData.Item("taxpricedebit", i).Value) = True AndAlso dgData.Item("taxpricedebit", i).Value.ToString <> "" Then
                        t2 = t2 + CDbl(dgData.Item("taxpricedebit", i).Value)
                    End If
                    If Not IsNothing(dgData.Item("pricedebit", i).Value) = True AndAlso dgData.Item("pricedebit", i).Value.ToString <> "" Then
                        t3 = t3 + CDbl(dgData.Item("pricedebit", i).Value)
                    End If
                Next
                ' FormatNumber with 2 decimals rounds the value and adds the current culture's
                ' group separators. For example, 1234.567 shows as 1,234.57 under an en-US
                ' culture. The unrounded t1 goes into TongDebitUSDOB.
                dgData.Item("Pricetruocthuedebit", row).Value = FormatNumber(t1, 2)
                dgData.Item("taxpricedebit", row).Value = FormatNumber(t2, 2)
                dgData.Item("pricedebit", row).Value = FormatNumber(t3, 2)
                ' Only the pre-tax total is kept for the balance. The tax and gross sums (t2 and
                ' t3) are shown in the grid but not used further.
                TongDebitUSDOB = t1
            Else
                dgData.Rows.Clear()
            End If
            'SHOW VND:
            irow = 0
            ' startRow offsets the statement cells this pass writes past the rows the USD pass
            ' added. It is taken before any VND row is added.
            startRow = dgdStatement.Rows.Count - 1
            If ds.Tables(0).Rows.Count > 0 Then
                ' This pass follows the USD debit pass step for step. It fills dgData1, whose
                ' column names carry a 1 suffix, and keeps only VND charges.
                dgData1.Rows.Clear()
                For u = 0 To ds.Tables(0).Rows.Count - 1
                    For x = 1 To 10
                        If ds.Tables(0).Rows(u)("QuantityDebit" & x).ToString <> "" Then
                            If chkFromTo.Checked = True Then
                                If UCase(ds.Tables(0).Rows(u)("CurrencyDebit" & x).ToString) = "VND" Then
                                    If UCase(ds.Tables(0).Rows(u)("paycheckdebit" & x).ToString) = thanhtoan Then
                                        dgData1.Rows.Add(1)
                                        dgData1.Item("bl_id1", irow).Value = ds.Tables(0).Rows(u)("blob_id").ToString
                                        Dim s2 As String
                                        s2 = " select * from customer where customer_id='" + Replace(ds.Tables(0).Rows(u)("CustomerIDdebit" & x).ToString, "'", "''") + "'"
                                        afds = ReadDataSet(s2)
                                        If afds.Tables(0).Rows.Count > 0 Then
                                            dgData1.Item("tenkhachhang1", irow).Value = afds.Tables(0).Rows(0).Item("company").ToString
                                        End If
                                        dgData1.Item("billno1", irow).Value = ds.Tables(0).Rows(u)("mblmawb").ToString
                                        dgData1.Item("fileno1", irow).Value = ds.Tables(0).Rows(u)("ref").ToString
                                        dgData1.Item("billnophu1", irow).Value = ds.Tables(0).Rows(u)("hblhawb").ToString
                                        dgData1.Item("date_of_issue1", irow).Value = ds.Tables(0).Rows(u)("sailingDate").ToString
                                        dgData1.Item("salename1", irow).Value = ds.Tables(0).Rows(u)("salecode").ToString
                                        dgData1.Item("debitno1", irow).Value = ds.Tables(0).Rows(u)("nodebit").ToString
                                        dgData1.Item("CustomerIDdebit1", irow).Value = ds.Tables(0).Rows(u)("CustomerIDdebit" & x).ToString
                                        dgData1.Item("Itemsdebit1", irow).Value = ds.Tables(0).Rows(u)("Itemsdebit" & x).ToString
                                        dgData1.Item("CurrencyDebit1", irow).Value = ds.Tables(0).Rows(u)("CurrencyDebit" & x).ToString
                                        dgData1.Item("CONTAINER_TYPEdebit1", irow).Value = ds.Tables(0).Rows(u)("CONTAINER_TYPEdebit" & x).ToString
                                        dgData1.Item("UnitPriceDebit1", irow).Value = ds.Tables(0).Rows(u)("UnitPriceDebit" & x).ToString
                                        dgData1.Item("Pricetruocthuedebit1", irow).Value = ds.Tables(0).Rows(u)("Pricetruocthuedebit" & x).ToString
                                        dgData1.Item("taxpricedebit1", irow).Value = ds.Tables(0).Rows(u)("taxpricedebit" & x).ToString
                                        dgData1.Item("Pricedebit1", irow).Value = ds.Tables(0).Rows(u)("Pricedebit" & x).ToString
                                        dgData1.Item("Notedebit1", irow).Value = ds.Tables(0).Rows(u)("Notedebit" & x).ToString
                                        dgData1.Item("Quantitydebit1", irow).Value = ds.Tables(0).Rows(u)("Quantitydebit" & x).ToString
                                        dgData1.Item("paycheckdebit1", irow).Value = ds.Tables(0).Rows(u)("paycheckdebit" & x).ToString
                                        dgdStatement.Rows.Add(1)
                                        If afds.Tables(0).Rows.Count > 0 Then
                                            dgdStatement.Item("customer", irow + startRow).Value = afds.Tables(0).Rows(0).Item("company").ToString
                                        End If
                                        dgdStatement.Item("ref", irow).Value = ds.Tables(0).Rows(u)("ref").ToString
                                        dgdStatement.Item("master", irow + startRow).Value = ds.Tables(0).Rows(u)("mblmawb").ToString
                                        dgdStatement.Item("house", irow + startRow).Value = ds.Tables(0).Rows(u)("hblhawb").ToString
                                        dgdStatement.Item("vesselvoy", irow).Value = ds.Tables(0).Rows(u)("vessel").ToString + "/" + ds.Tables(0).Rows(u)("voyage").ToString
                                        dgdStatement.Item("etd", irow + startRow).Value = ds.Tables(0).Rows(u)("sailingDate").ToString
                                        dgdStatement.Item("remarks", irow + startRow).Value = ds.Tables(0).Rows(u)("Itemsdebit" & x).ToString
                                        dgdStatement.Item("debitvnd", irow + startRow).Value = ds.Tables(0).Rows(u)("Pricetruocthuedebit" & x).ToString
                                        dgdStatement.Item("Curr", irow + startRow).Value = ds.Tables(0).Rows(u)("CurrencyDebit" & x).ToString

                                        s1 = "SELECT * "
                                        s1 = s1 & "FROM dalnorel_tamcongno "
                                        cn2.Open(s1, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)

                                        With cn2
                                            .AddNew()
                                            .Fields("id").Value = uniqueidentifier.NewId
                                            If afds.Tables(0).Rows.Count > 0 Then .Fields("customer").Value = afds.Tables(0).Rows(0).Item("company").ToString
                                            .Fields("ref").Value = ds.Tables(0).Rows(u)("ref").ToString
                                            .Fields("MBL").Value = ds.Tables(0).Rows(u)("mblmawb").ToString
                                            .Fields("HBL").Value = ds.Tables(0).Rows(u)("hblhawb").ToString
                                            .Fields("vessel").Value = ds.Tables(0).Rows(u)("vessel").ToString + "/" + ds.Tables(0).Rows(u)("voyage").ToString
                                            .Fields("ngay").Value = ds.Tables(0).Rows(u)("sailingDate").ToString
                                            .Fields("remarks").Value = ds.Tables(0).Rows(u)("Itemsdebit" & x).ToString
                                            ' Here the pre-tax VND amount lands in debitvnd. The
                                            ' stored row leaves debit, credit and creditvnd unset,
                                            ' so the SUM in the totals query skips it for those
                                            ' columns.
                                            .Fields("debitvnd").Value = ds.Tables(0).Rows(u)("Pricetruocthuedebit" & x).ToString
                                            .Fields("cur").Value = ds.Tables(0).Rows(u)("CurrencyDebit" & x).ToString
                                            .Fields("baocao").Value = "N"
                                            .Update()
                                        End With
                                        cn2.Close()
                                        irow += 1
                                    End If
                                End If
                            Else
                                ' The customer test is the same as in the USD pass. A slot already
                                ' listed in USD can never reappear here, because its currency text
                                ' cannot match both.
                                If ds.Tables(0).Rows(u)("CustomerIDdebit" & x).ToString = FindValueID(cboagencyname, cboagencyname.Text) Then
                                    If UCase(ds.Tables(0).Rows(u)("CurrencyDebit" & x).ToString) = "VND" Then
                                        If UCase(ds.Tables(0).Rows(u)("paycheckdebit" & x).ToString) = thanhtoan Then
                                            dgData1.Rows.Add(1)
                                            dgData1.Item("bl_id1", irow).Value = ds.Tables(0).Rows(u)("blob_id").ToString
                                            Dim s2 As String
                                            s2 = " select * from customer where customer_id='" + Replace(ds.Tables(0).Rows(u)("CustomerIDdebit" & x).ToString, "'", "''") + "'"
                                            afds = ReadDataSet(s2)
                                            If afds.Tables(0).Rows.Count > 0 Then
                                                dgData1.Item("tenkhachhang1", irow).Value = afds.Tables(0).Rows(0).Item("company").ToString
                                            End If
                                            dgData1.Item("billno1", irow).Value = ds.Tables(0).Rows(u)("mblmawb").ToString
                                            dgData1.Item("fileno1", irow).Value = ds.Tables(0).Rows(u)("ref").ToString
                                            dgData1.Item("billnophu1", irow).Value = ds.Tables(0).Rows(u)("hblhawb").ToString
                                            dgData1.Item("date_of_issue1", irow).Value = ds.Tables(0).Rows(u)("sailingDate").ToString
                                            dgData1.Item("salename1", irow).Value = ds.Tables(0).Rows(u)("salecode").ToString
                                            dgData1.Item("debitno1", irow).Value = ds.Tables(0).Rows(u)("nodebit").ToString
                                            dgData1.Item("CustomerIDdebit1", irow).Value = ds.Tables(0).Rows(u)("CustomerIDdebit" & x).ToString
                                            dgData1.Item("Itemsdebit1", irow).Value = ds.Tables(0).Rows(u)("Itemsdebit" & x).ToString
                                            dgData1.Item("CurrencyDebit1", irow).Value = ds.Tables(0).Rows(u)("CurrencyDebit" & x).ToString
                                            dgData1.Item("CONTAINER_TYPEdebit1", irow).Value = ds.Tables(0).Rows(u)("CONTAINER_TYPEdebit" & x).ToString
                                            dgData1.Item("UnitPriceDebit1", irow).Value = ds.Tables(0).Rows(u)("UnitPriceDebit" & x).ToString
                                            dgData1.Item("Pricetruocthuedebit1", irow).Value = ds.Tables(0).Rows(u)("Pricetruocthuedebit" & x).ToString
                                            dgData1.Item("taxpricedebit1", irow).Value = ds.Tables(0).Rows(u)("taxpricedebit" & x).ToString
                                            dgData1.Item("Pricedebit1", irow).Value = ds.Tables(0).Rows(u)("Pricedebit" & x).ToString
                                            dgData1.Item("Notedebit1", irow).Value = ds.Tables(0).Rows(u)("Notedebit" & x).ToString
                                            dgData1.Item("Quantitydebit1", irow).Value = ds.Tables(0).Rows(u)("Quantitydebit" & x).ToString
                                            dgData1.Item("paycheckdebit1", irow).Value = ds.Tables(0).Rows(u)("paycheckdebit" & x).ToString
                                            dgdStatement.Rows.Add(1)
                                            If afds.Tables(0).Rows.Count > 0 Then
                                                dgdStatement.Item("customer", irow + startRow).Value = afds.Tables(0).Rows(0).Item("company").ToString
                                            End If
                                            dgdStatement.Item("ref", irow).Value = ds.Tables(0).Rows(u)("ref").ToString
                                            dgdStatement.Item("master", irow + startRow).Value = ds.Tables(0).Rows(u)("mblmawb").ToString
                                            dgdStatement.Item("house", irow + startRow).Value = ds.Tables(0).Rows(u)("hblhawb").ToString
                                            dgdStatement.Item("vesselvoy", irow).Value = ds.Tables(0).Rows(u)("vessel").ToString + "/" + ds.Tables(0).Rows(u)("voyage").ToString
                                            dgdStatement.Item("etd", irow + startRow).Value = ds.Tables(0).Rows(u)("sailingDate").ToString
                                            dgdStatement.Item("remarks", irow + startRow).Value = ds.Tables(0).Rows(u)("Itemsdebit" & x).ToString
                                            dgdStatement.Item("debitvnd", irow + startRow).Value = ds.Tables(0).Rows(u)("Pricetruocthuedebit" & x).ToString
                                            dgdStatement.Item("Curr", irow + startRow).Value = ds.Tables(0).Rows(u)("CurrencyDebit" & x).ToString

                                            s1 = "SELECT * "
                                            s1 = s1 & "FROM dalnorel_tamcongno "
                                            cn2.Open(s1, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)

                                            With cn2
                                                .AddNew()
                                                .Fields("id").Value = uniqueidentifier.NewId
                                                If afds.Tables(0).Rows.Count > 0 Then .Fields("customer").Value = afds.Tables(0).Rows(0).Item("company").ToString
                                                .Fields("ref").Value = ds.Tables(0).Rows(u)("ref").ToString
                                                .Fields("MBL").Value = ds.Tables(0).Rows(u)("mblmawb").ToString
                                                .Fields("HBL").Value = ds.Tables(0).Rows(u)("hblhawb").ToString
                                                .Fields("vessel").Value = ds.Tables(0).Rows(u)("vessel").ToString + "/" + ds.Tables(0).Rows(u)("voyage").ToString
                                                .Fields("ngay").Value = ds.Tables(0).Rows(u)("sailingDate").ToString
                                                .Fields("remarks").Value = ds.Tables(0).Rows(u)("Itemsdebit" & x).ToString
                                                .Fields("debitvnd").Value = ds.Tables(0).Rows(u)("Pricetruocthuedebit" & x).ToString
                                                .Fields("cur").Value = ds.Tables(0).Rows(u)("CurrencyDebit" & x).ToString
                                                .Fields("baocao").Value = "N"
                                                .Update()
                                            End With
                                            cn2.Close()
                                            irow += 1
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next
                Next
                InsertAutoNumberToGrid(dgData1)
                dgData1.Refresh()
                dgData1.Rows.Add(1)
                Dim t1, t2, t3 As Double
                Dim row As Integer
                t1 = 0.0
                t2 = 0.0
                t3 = 0.0
                row = dgData1.RowCount - 2
                dgData1.Item("UnitPriceDebit1", row).Value = "Amount"
                For i As Integer = 0 To dgData1.Rows.Count - 3
                    If Not IsNothing(dgData1.Item("Pricetruocthuedebit1", i).Value) = True AndAlso dgData1.Item("Pricetruocthuedebit1", i).Value.ToString <> "" Then
                        t1 = t1 + CDbl(dgData1.Item("Pricetruocthuedebit1", i).Value)
                    End If
                    If Not IsNothing(dgData1.Item("taxpricedebit1", i).Value) = True AndAlso dgData1.Item("taxpricedebit1", i).Value.ToString <> "" Then
                        t2 = t2 + CDbl(dgData1.Item("taxpricedebit1", i).Value)
                    End If
                    If Not IsNothing(dgData1.Item("pricedebit1", i).Value) = True AndAlso dgData1.Item("pricedebit1", i).Value.ToString <> "" Then
                        t3 = t3 + CDbl(dgData1.Item("pricedebit1", i).Value)
                    End If
                Next
                dgData1.Item("Pricetruocthuedebit1", row).Value = FormatNumber(t1, 2)
                dgData1.Item("taxpricedebit1", row).Value = FormatNumber(t2, 2)
                dgData1.Item("pricedebit1", row).Value = FormatNumber(t3, 2)
                ' TongDebitVNDOB takes the VND pre-tax sum in the same way. With no shipments it
                ' keeps the zero from the reset.
                TongDebitVNDOB = t1
            Else
                dgData1.Rows.Clear()
            End If
            'SHOW CREDIT USD
            irow = 0
            ' By now startRow counts the rows of both debit passes, so the USD credit cells start
            ' below them.
            startRow = dgdStatement.Rows.Count - 1
            If ds.Tables(0).Rows.Count > 0 Then
                ' The credit passes read the credit slot columns (Quantitycredit, Currencycredit,
                ' paycheckcredit, CustomerIDcredit) and the shipment-level nocredit number.
                ' Otherwise they mirror the debit passes.
                dgData2.Rows.Clear()
                For u = 0 To ds.Tables(0).Rows.Count - 1
                    For x = 1 To 10
                        ' A slot is listed as a credit when its credit quantity is non-empty. The
                        ' same slot number can hold both a debit and a credit, and each is then
                        ' listed in its own pass.
                        If ds.Tables(0).Rows(u)("Quantitycredit" & x).ToString <> "" Then
                            If chkFromTo.Checked = True Then
                                If UCase(ds.Tables(0).Rows(u)("Currencycredit" & x).ToString) = "USD" Then
                                    If UCase(ds.Tables(0).Rows(u)("paycheckcredit" & x).ToString) = thanhtoan Then
                                        dgData2.Rows.Add(1)
                                        dgData2.Item("bl_id2", irow).Value = ds.Tables(0).Rows(u)("blob_id").ToString
                                        Dim s2 As String
                                        s2 = " select * from customer where customer_id='" + Replace(ds.Tables(0).Rows(u)("CustomerIDcredit" & x).ToString, "'", "''") + "'"
                                        afds = ReadDataSet(s2)
                                        If afds.Tables(0).Rows.Count > 0 Then
                                            dgData2.Item("tenkhachhang2", irow).Value = afds.Tables(0).Rows(0).Item("company").ToString
                                        End If
                                        dgData2.Item("billno2", irow).Value = ds.Tables(0).Rows(u)("mblmawb").ToString
                                        dgData2.Item("fileno2", irow).Value = ds.Tables(0).Rows(u)("ref").ToString
                                        dgData2.Item("billnophu2", irow).Value = ds.Tables(0).Rows(u)("hblhawb").ToString
                                        dgData2.Item("date_of_issue2", irow).Value = ds.Tables(0).Rows(u)("sailingDate").ToString
                                        dgData2.Item("salename2", irow).Value = ds.Tables(0).Rows(u)("salecode").ToString
                                        ' creditno comes from the shipment-level nocredit column,
                                        ' so every credit slot of one shipment shows the same
                                        ' number.
                                        dgData2.Item("creditno2", irow).Value = ds.Tables(0).Rows(u)("nocredit").ToString
                                        dgData2.Item("CustomerIDcredit2", irow).Value = ds.Tables(0).Rows(u)("CustomerIDcredit" & x).ToString
                                        dgData2.Item("Itemscredit2", irow).Value = ds.Tables(0).Rows(u)("Itemscredit" & x).ToString
                                        dgData2.Item("Currencycredit2", irow).Value = ds.Tables(0).Rows(u)("Currencycredit" & x).ToString
                                        dgData2.Item("CONTAINER_TYPEcredit2", irow).Value = ds.Tables(0).Rows(u)("CONTAINER_TYPEcredit" & x).ToString
                                        dgData2.Item("UnitPricecredit2", irow).Value = ds.Tables(0).Rows(u)("UnitPricecredit" & x).ToString
                                        dgData2.Item("Pricetruocthuecredit2", irow).Value = ds.Tables(0).Rows(u)("Pricetruocthuecredit" & x).ToString
                                        dgData2.Item("taxpricecredit2", irow).Value = ds.Tables(0).Rows(u)("taxpricecredit" & x).ToString
                                        dgData2.Item("Pricecredit2", irow).Value = ds.Tables(0).Rows(u)("Pricecredit" & x).ToString
                                        dgData2.Item("Notecredit2", irow).Value = ds.Tables(0).Rows(u)("Notecredit" & x).ToString
                                        dgData2.Item("Quantitycredit2", irow).Value = ds.Tables(0).Rows(u)("Quantitycredit" & x).ToString
                                        dgData2.Item("paycheckcredit2", irow).Value = ds.Tables(0).Rows(u)("paycheckcredit" & x).ToString
                                        dgdStatement.Rows.Add(1)
                                        If afds.Tables(0).Rows.Count > 0 Then
                                            dgdStatement.Item("customer", irow + startRow).Value = afds.Tables(0).Rows(0).Item("company").ToString
                                        End If
                                        dgdStatement.Item("ref", irow).Value = ds.Tables(0).Rows(u)("ref").ToString
                                        dgdStatement.Item("master", irow + startRow).Value = ds.Tables(0).Rows(u)("mblmawb").ToString
                                        dgdStatement.Item("house", irow + startRow).Value = ds.Tables(0).Rows(u)("hblhawb").ToString
                                        dgdStatement.Item("vesselvoy", irow).Value = ds.Tables(0).Rows(u)("vessel").ToString + "/" + ds.Tables(0).Rows(u)("voyage").ToString
                                        dgdStatement.Item("etd", irow + startRow).Value = ds.Tables(0).Rows(u)("sailingDate").ToString
                                        dgdStatement.Item("remarks", irow + startRow).Value = ds.Tables(0).Rows(u)("Itemscredit" & x).ToString
                                        dgdStatement.Item("credit", irow + startRow).Value = ds.Tables(0).Rows(u)("Pricetruocthuecredit" & x).ToString
                                        dgdStatement.Item("Curr", irow + startRow).Value = ds.Tables(0).Rows(u)("Currencycredit" & x).ToString

                                        s1 = "SELECT * "
                                        s1 = s1 & "FROM dalnorel_tamcongno "
                                        cn2.Open(s1, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)

                                        With cn2
                                            .AddNew()
                                            .Fields("id").Value = uniqueidentifier.NewId
                                            If afds.Tables(0).Rows.Count > 0 Then .Fields("customer").Value = afds.Tables(0).Rows(0).Item("company").ToString
                                            .Fields("ref").Value = ds.Tables(0).Rows(u)("ref").ToString
                                            .Fields("MBL").Value = ds.Tables(0).Rows(u)("mblmawb").ToString
                                            .Fields("HBL").Value = ds.Tables(0).Rows(u)("hblhawb").ToString
                                            .Fields("vessel").Value = ds.Tables(0).Rows(u)("vessel").ToString + "/" + ds.Tables(0).Rows(u)("voyage").ToString
                                            .Fields("ngay").Value = ds.Tables(0).Rows(u)("sailingDate").ToString
                                            ' A DataTable finds a column by name
                                            ' case-insensitively when no column differs only by
                                            ' case. ItemsCredit, PricetruocthueCredit and
                                            ' CurrencyCredit therefore read the same columns as
                                            ' the Itemscredit spellings used for the grid.
                                            .Fields("remarks").Value = ds.Tables(0).Rows(u)("ItemsCredit" & x).ToString
                                            .Fields("credit").Value = ds.Tables(0).Rows(u)("PricetruocthueCredit" & x).ToString
                                            .Fields("cur").Value = ds.Tables(0).Rows(u)("CurrencyCredit" & x).ToString
                                            .Fields("baocao").Value = "N"
                                            .Update()
                                        End With
                                        cn2.Close()
                                        irow += 1
                                    End If
                                End If
                            Else
                                ' Customer mode compares CustomerIDcredit here, so one shipment
                                ' can carry a debit for one customer and a credit for another.
                                ' Only the slots for the selected customer are listed.
                                If ds.Tables(0).Rows(u)("CustomerIDcredit" & x).ToString = FindValueID(cboagencyname, cboagencyname.Text) Then
                                    If UCase(ds.Tables(0).Rows(u)("Currencycredit" & x).ToString) = "USD" Then
                                        If UCase(ds.Tables(0).Rows(u)("paycheckcredit" & x).ToString) = thanhtoan Then
                                            dgData2.Rows.Add(1)
                                            dgData2.Item("bl_id2", irow).Value = ds.Tables(0).Rows(u)("blob_id").ToString
                                            Dim s2 As String
                                            s2 = " select * from customer where customer_id='" + Replace(ds.Tables(0).Rows(u)("CustomerIDcredit" & x).ToString, "'", "''") + "'"
                                            afds = ReadDataSet(s2)
                                            If afds.Tables(0).Rows.Count > 0 Then
                                                dgData2.Item("tenkhachhang2", irow).Value = afds.Tables(0).Rows(0).Item("company").ToString
                                            End If
                                            dgData2.Item("billno2", irow).Value = ds.Tables(0).Rows(u)("mblmawb").ToString
                                            dgData2.Item("fileno2", irow).Value = ds.Tables(0).Rows(u)("ref").ToString
                                            dgData2.Item("billnophu2", irow).Value = ds.Tables(0).Rows(u)("hblhawb").ToString
                                            dgData2.Item("date_of_issue2", irow).Value = ds.Tables(0).Rows(u)("sailingDate").ToString
                                            dgData2.Item("salename2", irow).Value = ds.Tables(0).Rows(u)("salecode").ToString
                                            dgData2.Item("creditno2", irow).Value = ds.Tables(0).Rows(u)("nocredit").ToString
                                            dgData2.Item("CustomerIDcredit2", irow).Value = ds.Tables(0).Rows(u)("CustomerIDcredit" & x).ToString
                                            dgData2.Item("Itemscredit2", irow).Value = ds.Tables(0).Rows(u)("Itemscredit" & x).ToString
                                            dgData2.Item("Currencycredit2", irow).Value = ds.Tables(0).Rows(u)("Currencycredit" & x).ToString
                                            dgData2.Item("CONTAINER_TYPEcredit2", irow).Value = ds.Tables(0).Rows(u)("CONTAINER_TYPEcredit" & x).ToString
                                            dgData2.Item("UnitPricecredit2", irow).Value = ds.Tables(0).Rows(u)("UnitPricecredit" & x).ToString
                                            dgData2.Item("Pricetruocthuecredit2", irow).Value = ds.Tables(0).Rows(u)("Pricetruocthuecredit" & x).ToString
                                            dgData2.Item("taxpricecredit2", irow).Value = ds.Tables(0).Rows(u)("taxpricecredit" & x).ToString
                                            dgData2.Item("Pricecredit2", irow).Value = ds.Tables(0).Rows(u)("Pricecredit" & x).ToString
                                            dgData2.Item("Notecredit2", irow).Value = ds.Tables(0).Rows(u)("Notecredit" & x).ToString
                                            dgData2.Item("Quantitycredit2", irow).Value = ds.Tables(0).Rows(u)("Quantitycredit" & x).ToString
                                            dgData2.Item("paycheckcredit2", irow).Value = ds.Tables(0).Rows(u)("paycheckcredit" & x).ToString
                                            dgdStatement.Rows.Add(1)
                                            If afds.Tables(0).Rows.Count > 0 Then
                                                dgdStatement.Item("customer", irow + startRow).Value = afds.Tables(0).Rows(0).Item("company").ToString
                                            End If
                                            dgdStatement.Item("ref", irow).Value = ds.Tables(0).Rows(u)("ref").ToString
                                            dgdStatement.Item("master", irow + startRow).Value = ds.Tables(0).Rows(u)("mblmawb").ToString
                                            dgdStatement.Item("house", irow + startRow).Value = ds.Tables(0).Rows(u)("hblhawb").ToString
                                            dgdStatement.Item("vesselvoy", irow).Value = ds.Tables(0).Rows(u)("vessel").ToString + "/" + ds.Tables(0).Rows(u)("voyage").ToString
                                            dgdStatement.Item("etd", irow + startRow).Value = ds.Tables(0).Rows(u)("sailingDate").ToString
                                            dgdStatement.Item("remarks", irow + startRow).Value = ds.Tables(0).Rows(u)("Itemscredit" & x).ToString
                                            dgdStatement.Item("credit", irow + startRow).Value = ds.Tables(0).Rows(u)("Pricetruocthuecredit" & x).ToString
                                            dgdStatement.Item("Curr", irow + startRow).Value = ds.Tables(0).Rows(u)("Currencycredit" & x).ToString
                                            s1 = "SELECT * "
                                            s1 = s1 & "FROM dalnorel_tamcongno "
                                            cn2.Open(s1, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)

                                            With cn2
                                                .AddNew()
                                                .Fields("id").Value = uniqueidentifier.NewId
                                                If afds.Tables(0).Rows.Count > 0 Then .Fields("customer").Value = afds.Tables(0).Rows(0).Item("company").ToString
                                                .Fields("ref").Value = ds.Tables(0).Rows(u)("ref").ToString
                                                .Fields("MBL").Value = ds.Tables(0).Rows(u)("mblmawb").ToString
                                                .Fields("HBL").Value = ds.Tables(0).Rows(u)("hblhawb").ToString
                                                .Fields("vessel").Value = ds.Tables(0).Rows(u)("vessel").ToString + "/" + ds.Tables(0).Rows(u)("voyage").ToString
                                                .Fields("ngay").Value = ds.Tables(0).Rows(u)("sailingDate").ToString
                                                .Fields("remarks").Value = ds.Tables(0).Rows(u)("ItemsCredit" & x).ToString
                                                .Fields("credit").Value = ds.Tables(0).Rows(u)("PricetruocthueCredit" & x).ToString
                                                .Fields("cur").Value = ds.Tables(0).Rows(u)("CurrencyCredit" & x).ToString
                                                .Fields("baocao").Value = "N"
                                                .Update()
                                            End With
                                            cn2.Close()
                                            irow += 1
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next
                Next
                InsertAutoNumberToGrid(dgData2)
                dgData2.Refresh()
                dgData2.Rows.Add(1)
                Dim t1, t2, t3 As Double
                Dim row As Integer


                t1 = 0.0
                t2 = 0.0
                t3 = 0.0
                row = dgData2.RowCount - 2
                dgData2.Item("UnitPricecredit2", row).Value = "Amount"
                For i As Integer = 0 To dgData2.Rows.Count - 3
                    If Not IsNothing(dgData2.Item("Pricetruocthuecredit2", i).Value) = True AndAlso dgData2.Item("Pricetruocthuecredit2", i).Value.ToString <> "" Then
                        t1 = t1 + CDbl(dgData2.Item("Pricetruocthuecredit2", i).Value)
                    End If
                    If Not IsNothing(dgData2.Item("taxpricecredit2", i).Value) = True AndAlso dgData2.Item("taxpricecredit2", i).Value.ToString <> "" Then
                        t2 = t2 + CDbl(dgData2.Item("taxpricecredit2", i).Value)
                    End If
                    If Not IsNothing(dgData2.Item("pricecredit2", i).Value) = True AndAlso dgData2.Item("pricecredit2", i).Value.ToString <> "" Then
                        t3 = t3 + CDbl(dgData2.Item("pricecredit2", i).Value)
                    End If
                Next
                dgData2.Item("Pricetruocthuecredit2", row).Value = FormatNumber(t1, 2)
                dgData2.Item("taxpricecredit2", row).Value = FormatNumber(t2, 2)
                dgData2.Item("pricecredit2", row).Value = FormatNumber(t3, 2)
                ' TongCreditUSDOB is subtracted from the USD debit total to give the outbound USD
                ' balance.
                TongCreditUSDOB = t1
            Else
                dgData2.Rows.Clear()
            End If
            'SHOW CREDIT VND
            irow = 0
            ' startRow now counts the rows of the three earlier passes.
            startRow = dgdStatement.Rows.Count - 1
            If ds.Tables(0).Rows.Count > 0 Then
                ' This last pass fills dgData3, whose columns carry a 3 suffix, with VND credits.
                dgData3.Rows.Clear()
                For u = 0 To ds.Tables(0).Rows.Count - 1
                    For x = 1 To 10
                        If ds.Tables(0).Rows(u)("Quantitycredit" & x).ToString <> "" Then
                            If chkFromTo.Checked = True Then
                                If UCase(ds.Tables(0).Rows(u)("Currencycredit" & x).ToString) = "VND" Then
                                    If UCase(ds.Tables(0).Rows(u)("paycheckcredit" & x).ToString) = thanhtoan Then
                                        dgData3.Rows.Add(1)
                                        dgData3.Item("bl_id3", irow).Value = ds.Tables(0).Rows(u)("blob_id").ToString
                                        Dim s2 As String
                                        s2 = " select * from customer where customer_id='" + Replace(ds.Tables(0).Rows(u)("CustomerIDcredit" & x).ToString, "'", "''") + "'"
                                        afds = ReadDataSet(s2)
                                        If afds.Tables(0).Rows.Count > 0 Then
                                            dgData3.Item("tenkhachhang3", irow).Value = afds.Tables(0).Rows(0).Item("company").ToString
                                        End If
                                        dgData3.Item("billno3", irow).Value = ds.Tables(0).Rows(u)("mblmawb").ToString
                                        dgData3.Item("fileno3", irow).Value = ds.Tables(0).Rows(u)("ref").ToString
                                        dgData3.Item("billnophu3", irow).Value = ds.Tables(0).Rows(u)("hblhawb").ToString
                                        dgData3.Item("date_of_issue3", irow).Value = ds.Tables(0).Rows(u)("sailingDate").ToString
                                        dgData3.Item("salename3", irow).Value = ds.Tables(0).Rows(u)("salecode").ToString
                                        dgData3.Item("creditno3", irow).Value = ds.Tables(0).Rows(u)("nocredit").ToString
                                        dgData3.Item("CustomerIDcredit3", irow).Value = ds.Tables(0).Rows(u)("CustomerIDcredit" & x).ToString
                                        dgData3.Item("Itemscredit3", irow).Value = ds.Tables(0).Rows(u)("Itemscredit" & x).ToString
                                        dgData3.Item("Currencycredit3", irow).Value = ds.Tables(0).Rows(u)("Currencycredit" & x).ToString
                                        dgData3.Item("CONTAINER_TYPEcredit3", irow).Value = ds.Tables(0).Rows(u)("CONTAINER_TYPEcredit" & x).ToString
                                        dgData3.Item("UnitPricecredit3", irow).Value = ds.Tables(0).Rows(u)("UnitPricecredit" & x).ToString
                                        dgData3.Item("Pricetruocthuecredit3", irow).Value = ds.Tables(0).Rows(u)("Pricetruocthuecredit" & x).ToString
                                        dgData3.Item("taxpricecredit3", irow).Value = ds.Tables(0).Rows(u)("taxpricecredit" & x).ToString
                                        dgData3.Item("Pricecredit3", irow).Value = ds.Tables(0).Rows(u)("Pricecredit" & x).ToString
                                        dgData3.Item("Notecredit3", irow).Value = ds.Tables(0).Rows(u)("Notecredit" & x).ToString
                                        dgData3.Item("Quantitycredit3", irow).Value = ds.Tables(0).Rows(u)("Quantitycredit" & x).ToString
                                        dgData3.Item("paycheckcredit3", irow).Value = ds.Tables(0).Rows(u)("paycheckcredit" & x).ToString
                                        dgdStatement.Rows.Add(1)
                                        If afds.Tables(0).Rows.Count > 0 Then
                                            dgdStatement.Item("customer", irow + startRow).Value = afds.Tables(0).Rows(0).Item("company").ToString
                                        End If
                                        dgdStatement.Item("ref", irow).Value = ds.Tables(0).Rows(u)("ref").ToString
                                        dgdStatement.Item("master", irow + startRow).Value = ds.Tables(0).Rows(u)("mblmawb").ToString
                                        dgdStatement.Item("house", irow + startRow).Value = ds.Tables(0).Rows(u)("hblhawb").ToString
                                        dgdStatement.Item("vesselvoy", irow).Value = ds.Tables(0).Rows(u)("vessel").ToString + "/" + ds.Tables(0).Rows(u)("voyage").ToString
                                        dgdStatement.Item("etd", irow + startRow).Value = ds.Tables(0).Rows(u)("sailingDate").ToString
                                        dgdStatement.Item("remarks", irow + startRow).Value = ds.Tables(0).Rows(u)("Itemscredit" & x).ToString
                                        dgdStatement.Item("creditvnd", irow + startRow).Value = ds.Tables(0).Rows(u)("Pricetruocthuecredit" & x).ToString
                                        dgdStatement.Item("Curr", irow + startRow).Value = ds.Tables(0).Rows(u)("Currencycredit" & x).ToString
                                        s1 = "SELECT * "
                                        s1 = s1 & "FROM dalnorel_tamcongno "
                                        cn2.Open(s1, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)

                                        With cn2
                                            .AddNew()
                                            .Fields("id").Value = uniqueidentifier.NewId
                                            If afds.Tables(0).Rows.Count > 0 Then .Fields("customer").Value = afds.Tables(0).Rows(0).Item("company").ToString
                                            .Fields("ref").Value = ds.Tables(0).Rows(u)("ref").ToString
                                            .Fields("MBL").Value = ds.Tables(0).Rows(u)("mblmawb").ToString
                                            .Fields("HBL").Value = ds.Tables(0).Rows(u)("hblhawb").ToString
                                            .Fields("vessel").Value = ds.Tables(0).Rows(u)("vessel").ToString + "/" + ds.Tables(0).Rows(u)("voyage").ToString
                                            .Fields("ngay").Value = ds.Tables(0).Rows(u)("sailingDate").ToString
                                            .Fields("remarks").Value = ds.Tables(0).Rows(u)("ItemsCredit" & x).ToString
                                            ' VND credits fill only creditvnd, completing the
                                            ' four-way split of amount columns across the passes.
                                            .Fields("creditvnd").Value = ds.Tables(0).Rows(u)("PricetruocthueCredit" & x).ToString
                                            .Fields("cur").Value = ds.Tables(0).Rows(u)("CurrencyCredit" & x).ToString
                                            .Fields("baocao").Value = "N"
                                            .Update()
                                        End With
                                        cn2.Close()
                                        irow += 1
                                    End If
                                End If
                            Else
                                ' The customer test again uses the credit customer id of the slot,
                                ' not the debit one.
                                If ds.Tables(0).Rows(u)("CustomerIDcredit" & x).ToString = FindValueID(cboagencyname, cboagencyname.Text) Then
                                    If UCase(ds.Tables(0).Rows(u)("Currencycredit" & x).ToString) = "VND" Then
                                        If UCase(ds.Tables(0).Rows(u)("paycheckcredit" & x).ToString) = thanhtoan Then
                                            dgData3.Rows.Add(1)
                                            dgData3.Item("bl_id3", irow).Value = ds.Tables(0).Rows(u)("blob_id").ToString
                                            Dim s2 As String
                                            s2 = " select * from customer where customer_id='" + Replace(ds.Tables(0).Rows(u)("CustomerIDcredit" & x).ToString, "'", "''") + "'"
                                            afds = ReadDataSet(s2)
                                            If afds.Tables(0).Rows.Count > 0 Then
                                                dgData3.Item("tenkhachhang3", irow).Value = afds.Tables(0).Rows(0).Item("company").ToString
                                            End If
                                            dgData3.Item("billno3", irow).Value = ds.Tables(0).Rows(u)("mblmawb").ToString
                                            dgData3.Item("fileno3", irow).Value = ds.Tables(0).Rows(u)("ref").ToString
                                            dgData3.Item("billnophu3", irow).Value = ds.Tables(0).Rows(u)("hblhawb").ToString
                                            dgData3.Item("date_of_issue3", irow).Value = ds.Tables(0).Rows(u)("sailingDate").ToString
                                            dgData3.Item("salename3", irow).Value = ds.Tables(0).Rows(u)("salecode").ToString
                                            dgData3.Item("creditno3", irow).Value = ds.Tables(0).Rows(u)("nocredit").ToString
                                            dgData3.Item("CustomerIDcredit3", irow).Value = ds.Tables(0).Rows(u)("CustomerIDcredit" & x).ToString
                                            dgData3.Item("Itemscredit3", irow).Value = ds.Tables(0).Rows(u)("Itemscredit" & x).ToString
                                            dgData3.Item("Currencycredit3", irow).Value = ds.Tables(0).Rows(u)("Currencycredit" & x).ToString
                                            dgData3.Item("CONTAINER_TYPEcredit3", irow).Value = ds.Tables(0).Rows(u)("CONTAINER_TYPEcredit" & x).ToString
                                            dgData3.Item("UnitPricecredit3", irow).Value = ds.Tables(0).Rows(u)("UnitPricecredit" & x).ToString
                                            dgData3.Item("Pricetruocthuecredit3", irow).Value = ds.Tables(0).Rows(u)("Pricetruocthuecredit" & x).ToString
                                            dgData3.Item("taxpricecredit3", irow).Value = ds.Tables(0).Rows(u)("taxpricecredit" & x).ToString
                                            dgData3.Item("Pricecredit3", irow).Value = ds.Tables(0).Rows(u)("Pricecredit" & x).ToString
                                            dgData3.Item("Notecredit3", irow).Value = ds.Tables(0).Rows(u)("Notecredit" & x).ToString
                                            dgData3.Item("Quantitycredit3", irow).Value = ds.Tables(0).Rows(u)("Quantitycredit" & x).ToString
                                            dgData3.Item("paycheckcredit3", irow).Value = ds.Tables(0).Rows(u)("paycheckcredit" & x).ToString
                                            dgdStatement.Rows.Add(1)
                                            If afds.Tables(0).Rows.Count > 0 Then
                                                dgdStatement.Item("customer", irow + startRow).Value = afds.Tables(0).Rows(0).Item("company").ToString
                                            End If
                                            dgdStatement.Item("ref", irow).Value = ds.Tables(0).Rows(u)("ref").ToString
                                            dgdStatement.Item("master", irow + startRow).Value = ds.Tables(0).Rows(u)("mblmawb").ToString
                                            dgdStatement.Item("house", irow + startRow).Value = ds.Tables(0).Rows(u)("hblhawb").ToString
                                            dgdStatement.Item("vesselvoy", irow).Value = ds.Tables(0).Rows(u)("vessel").ToString + "/" + ds.Tables(0).Rows(u)("voyage").ToString
                                            dgdStatement.Item("etd", irow + startRow).Value = ds.Tables(0).Rows(u)("sailingDate").ToString
                                            dgdStatement.Item("remarks", irow + startRow).Value = ds.Tables(0).Rows(u)("Itemscredit" & x).ToString
                                            dgdStatement.Item("creditvnd", irow + startRow).Value = ds.Tables(0).Rows(u)("Pricetruocthuecredit" & x).ToString
                                            dgdStatement.Item("Curr", irow + startRow).Value = ds.Tables(0).Rows(u)("Currencycredit" & x).ToString
                                            s1 = "SELECT * "
                                            s1 = s1 & "FROM dalnorel_tamcongno "
                                            cn2.Open(s1, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)

                                            With cn2
                                                .AddNew()
                                                .Fields("id").Value = uniqueidentifier.NewId
                                                If afds.Tables(0).Rows.Count > 0 Then .Fields("customer").Value = afds.Tables(0).Rows(0).Item("company").ToString
                                                .Fields("ref").Value = ds.Tables(0).Rows(u)("ref").ToString
                                                .Fields("MBL").Value = ds.Tables(0).Rows(u)("mblmawb").ToString
                                                .Fields("HBL").Value = ds.Tables(0).Rows(u)("hblhawb").ToString
                                                .Fields("vessel").Value = ds.Tables(0).Rows(u)("vessel").ToString + "/" + ds.Tables(0).Rows(u)("voyage").ToString
                                                .Fields("ngay").Value = ds.Tables(0).Rows(u)("sailingDate").ToString
                                                .Fields("remarks").Value = ds.Tables(0).Rows(u)("ItemsCredit" & x).ToString
                                                .Fields("creditvnd").Value = ds.Tables(0).Rows(u)("PricetruocthueCredit" & x).ToString
                                                .Fields("cur").Value = ds.Tables(0).Rows(u)("CurrencyCredit" & x).ToString
                                                .Fields("baocao").Value = "N"
                                                .Update()
                                            End With
                                            cn2.Close()
                                            irow += 1
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next
                Next
                InsertAutoNumberToGrid(dgData3)
                dgData3.Refresh()
                dgData3.Rows.Add(1)
                Dim t1, t2, t3 As Double
                Dim row As Integer
                t1 = 0.0
                t2 = 0.0
                t3 = 0.0
                row = dgData3.RowCount - 2
                dgData3.Item("UnitPricecredit3", row).Value = "Amount"
                For i As Integer = 0 To dgData3.Rows.Count - 3
                    If Not IsNothing(dgData3.Item("Pricetruocthuecredit3", i).Value) = True AndAlso dgData3.Item("Pricetruocthuecredit3", i).Value.ToString <> "" Then
                        t1 = t1 + CDbl(dgData3.Item("Pricetruocthuecredit3", i).Value)
                    End If
                    If Not IsNothing(dgData3.Item("taxpricecredit3", i).Value) = True AndAlso dgData3.Item("taxpricecredit3", i).Value.ToString <> "" Then
                        t2 = t2 + CDbl(dgData3.Item("taxpricecredit3", i).Value)
                    End If
                    If Not IsNothing(dgData3.Item("pricecredit3", i).Value) = True AndAlso dgData3.Item("pricecredit3", i).Value.ToString <> "" Then
                        t3 = t3 + CDbl(dgData3.Item("pricecredit3", i).Value)
                    End If
                Next
                dgData3.Item("Pricetruocthuecredit3", row).Value = FormatNumber(t1, 2)
                dgData3.Item("taxpricecredit3", row).Value = FormatNumber(t2, 2)
                dgData3.Item("pricecredit3", row).Value = FormatNumber(t3, 2)
                ' TongCreditVNDOB completes the four outbound totals that the balance boxes read.
                TongCreditVNDOB = t1
            Else
                dgData3.Rows.Clear()
            End If
            'add to grid dashboard
            txtsum1USD.Text = FormatNumber(TongDebitUSDOB - TongCreditUSDOB, 2)
            ' Each balance box holds pre-tax debits minus credits for one currency, with two
            ' decimals. For example, VND debits of 1,500,000 and credits of 400,000 show
            ' 1,100,000.00, and a negative value means credits are larger. Both strings are parsed
            ' back with CDbl for the grand totals, so they must stay numeric.
            txtsum1VND.Text = FormatNumber(TongDebitVNDOB - TongCreditVNDOB, 2)
            ' This runs after the four outbound passes have stored their rows and before the
            ' statement and totals are rebuilt from dalnorel_tamcongno at 751 and 776.
            inbound()
            ' Everything the four passes wrote into dgdStatement is discarded here. The visible
            ' statement comes only from the rows stored in dalnorel_tamcongno, ordered by customer
            ' name, so its row order and content follow the table, not the passes above.
            dgdStatement.Rows.Clear()
            ' dsbctong holds the stored rows for this user. The query uses the same userid and
            ' baocao filter as the delete at the top.
            Dim dsbctong As New DataSet
            Dim i1, j1 As Integer
            i1 = 0
            Dim s6 As String
            ' Sorting by customer puts rows with a null customer first under SQL Server ordering.
            ' Within one customer, the row order is whatever the server returns.
            s6 = "select * from dalnorel_tamcongno where userid ='" + Replace(strUserId, "'", "''") + "' and baocao='N' order by customer "
            dsbctong = ReadDataSet(s6)
            ' When no rows are stored, the statement gets only the Amount row, with every total at
            ' 0.00.
            If dsbctong.Tables(0).Rows.Count > 0 Then
                For v = 0 To dsbctong.Tables(0).Rows.Count - 1
                    dgdStatement.Rows.Add(1)
                    dgdStatement.Item("customer", i1).Value = dsbctong.Tables(0).Rows(v)("customer").ToString
                    dgdStatement.Item("ref", i1).Value = dsbctong.Tables(0).Rows(v)("ref").ToString
                    dgdStatement.Item("master", i1).Value = dsbctong.Tables(0).Rows(v)("mbl").ToString
                    dgdStatement.Item("house", i1).Value = dsbctong.Tables(0).Rows(v)("hbl").ToString
                    dgdStatement.Item("vesselvoy", i1).Value = dsbctong.Tables(0).Rows(v)("vessel").ToString
                    dgdStatement.Item("etd", i1).Value = dsbctong.Tables(0).Rows(v)("ngay").ToString
                    dgdStatement.Item("remarks", i1).Value = dsbctong.Tables(0).Rows(v)("remarks").ToString
                    ' Amounts are formatted only when the stored text is non-empty. The columns a
                    ' row does not use stay unset (Nothing) in the grid, which the Amount loop
                    ' below depends on. FormatNumber first converts the stored text to a number,
                    ' so text that does not parse throws into the catch.
                    If dsbctong.Tables(0).Rows(v)("debit").ToString <> "" Then dgdStatement.Item("debit", i1).Value = FormatNumber(dsbctong.Tables(0).Rows(v)("debit").ToString, 2)
                    If dsbctong.Tables(0).Rows(v)("debitvnd").ToString <> "" Then dgdStatement.Item("debitvnd", i1).Value = FormatNumber(dsbctong.Tables(0).Rows(v)("debitvnd").ToString, 2)
                    If dsbctong.Tables(0).Rows(v)("credit").ToString <> "" Then dgdStatement.Item("credit", i1).Value = FormatNumber(dsbctong.Tables(0).Rows(v)("credit").ToString, 2)
                    If dsbctong.Tables(0).Rows(v)("creditvnd").ToString <> "" Then dgdStatement.Item("creditvnd", i1).Value = FormatNumber(dsbctong.Tables(0).Rows(v)("creditvnd").ToString, 2)
                    ' cur holds the currency text exactly as the slot stored it, so the Curr
                    ' column is not upper-cased even though the pass tests were.
                    dgdStatement.Item("Curr", i1).Value = dsbctong.Tables(0).Rows(v)("cur").ToString
                    i1 = i1 + 1
                Next
            End If
            ' dgdTotal gets one row per distinct customer value in this user's stored rows.
            dgdTotal.Rows.Clear()
            Dim sumi As New DataSet
            Dim k1 As Integer
            k1 = 0
            Dim s7 As String
            ' SUM ignores nulls, so a customer with only USD debits gets null sums for debitvnd,
            ' credit and creditvnd. The ToString of each null is empty, and that cell is left
            ' blank. All rows stored without a customer fall into one group with a blank name.
            ' convert(float) makes the query fail if any stored amount text is not numeric to the
            ' server.
            s7 = "select customer,sum(convert(float,debit)) as debit,sum(convert(float,debitvnd)) as debitvnd,sum(convert(float,credit)) as credit,sum(convert(float,creditvnd)) as creditvnd from dalnorel_tamcongno where userid ='" + Replace(strUserId, "'", "''") + "' and baocao='N' group by customer order by customer "
            sumi = ReadDataSet(s7)
            If sumi.Tables(0).Rows.Count > 0 Then
                For w = 0 To sumi.Tables(0).Rows.Count - 1
                    dgdTotal.Rows.Add(1)
                    ' k1 and w advance together, so each grouped row lands in its own new grid
                    ' row.
                    dgdTotal.Item("customer_", k1).Value = sumi.Tables(0).Rows(w)("customer").ToString
                    If sumi.Tables(0).Rows(w)("debit").ToString <> "" Then dgdTotal.Item("debit_", k1).Value = FormatNumber(sumi.Tables(0).Rows(w)("debit").ToString, 2)
                    If sumi.Tables(0).Rows(w)("debitvnd").ToString <> "" Then dgdTotal.Item("debitvnd_", k1).Value = FormatNumber(sumi.Tables(0).Rows(w)("debitvnd").ToString, 2)
                    If sumi.Tables(0).Rows(w)("credit").ToString <> "" Then dgdTotal.Item("credit_", k1).Value = FormatNumber(sumi.Tables(0).Rows(w)("credit").ToString, 2)
                    If sumi.Tables(0).Rows(w)("creditvnd").ToString <> "" Then dgdTotal.Item("creditvnd_", k1).Value = FormatNumber(sumi.Tables(0).Rows(w)("creditvnd").ToString, 2)
                    k1 = k1 + 1
                Next
            End If
            ' The grand totals add the outbound balance in txtsum1USD to txtsum2USD, parsing the
            ' formatted text back with CDbl under the current culture. For example, 110.00 plus
            ' -25.00 shows 85.00. txtsum2USD is not set in this handler, so if it does not hold a
            ' number by now, CDbl throws into the catch.
            TXTSUMUSD.Text = FormatNumber(CDbl(txtsum1USD.Text) + CDbl(txtsum2USD.Text), 2)
            TXTSUMVND.Text = FormatNumber(CDbl(txtsum1VND.Text) + CDbl(txtsum2VND.Text), 2)
            Dim t1n, t2n, t3n, t4n As Double
            Dim row1n As Integer
            t1n = 0.0
            t2n = 0.0
            t3n = 0.0
            t4n = 0.0
            ' The added row becomes the statement's Amount row. row1n = RowCount - 2 points at it
            ' in the same way as in the pass grids.
            dgdStatement.Rows.Add(1)
            row1n = dgdStatement.RowCount - 2
            dgdStatement.Item("remarks", row1n).Value = "Amount"
            ' Unlike the pass grids, this loop checks only IsNothing. It relies on unused amount
            ' cells staying Nothing in the rebuild. Each set cell holds FormatNumber text that
            ' CDbl reads back, so 1,234.50 counts as 1234.5.
            For i As Integer = 0 To dgdStatement.Rows.Count - 3
                If Not IsNothing(dgdStatement.Item("debit", i).Value) = True Then
                    t1n = t1n + CDbl(dgdStatement.Item("debit", i).Value)
                End If
                If Not IsNothing(dgdStatement.Item("debitvnd", i).Value) = True Then
                    t2n = t2n + CDbl(dgdStatement.Item("debitvnd", i).Value)
                End If
                If Not IsNothing(dgdStatement.Item("credit", i).Value) = True Then
                    t3n = t3n + CDbl(dgdStatement.Item("credit", i).Value)
                End If
                If Not IsNothing(dgdStatement.Item("creditvnd", i).Value) = True Then
                    t4n = t4n + CDbl(dgdStatement.Item("creditvnd", i).Value)
                End If
            Next

            ' These are the gross column sums of the rebuilt statement, not the net balances shown
            ' in TXTSUMUSD and TXTSUMVND. Each is a sum of values already rounded to two decimals.
            dgdStatement.Item("debit", row1n).Value = FormatNumber(t1n, 2)
            dgdStatement.Item("debitvnd", row1n).Value = FormatNumber(t2n, 2)
            dgdStatement.Item("credit", row1n).Value = FormatNumber(t3n, 2)
            dgdStatement.Item("creditvnd", row1n).Value = FormatNumber(t4n, 2)

            ' Here numbering runs after the Amount row has been added, while in the four pass
            ' grids it runs before.
            InsertAutoNumberToGrid(dgdStatement)
            InsertAutoNumberToGrid(dgdTotal)
        Catch ex As Exception
            ' Any failure ends the run here with the grids partly filled. Rows already stored stay
            ' in dalnorel_tamcongno until the next click deletes them at 18.
            DisplayMessage(True, Err.Description, "", 48)
            ' cn2 can still be open when the failure came between an Open and its Close, so it is
            ' handed to CloseRecordset before the handler ends.
            CloseRecordset(cn2)
        End Try
    End Sub


End Class

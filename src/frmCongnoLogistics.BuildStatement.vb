' Builds a logistics debt statement from shipment rows whose sailing date lies in the chosen
' range. Each shipment row carries sixteen numbered debit charge slots and sixteen credit slots.
' Four passes over the same result set sort these slots by side and currency into four detail
' grids, each ending in a summary row. Every slot a pass accepts is also written as one row of
' dalnorel_tamcongno, and that table is the only hand-off to the statement and per-customer totals
' read back at the end. The passes must therefore finish before the read-back, and they share the
' counters vc, z and j, the lookup set ds_male and one recordset.
Imports System
Imports System.DBNull
Imports System.Data
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports VB = Microsoft.VisualBasic
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine


Partial Public Class frmCongnoLogistics
    Inherits System.Windows.Forms.Form

#Region ""
    ''' <summary>
    ''' Rebuilds the whole debt statement for the current user. That covers the four detail grids
    ''' (USD debit, VND debit, USD credit, VND credit), this user's baocao='L' rows in
    ''' dalnorel_tamcongno, the statement grid read back from those rows, the per-customer totals and
    ''' the balance boxes. Any exception ends the run at the outer Catch, leaving grids and temp
    ''' rows as far as they had got.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        ' One recordset object serves every insert in all four passes. Each insert opens and
        ' closes it in turn. It is declared outside the Try so the Catch can still reach it.
        Dim rsState As New ADODB.Recordset
        Try

            ' Clears the earlier rows for this user and report code before anything else runs. A
            ' second click therefore does not stack a new copy of every charge on top of the old
            ' ones. The delete runs even when the guard below exits early, so an early exit also
            ' empties those rows.
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = strconn
            cmd.CommandText = "delete from dalnorel_tamcongno where userid='" & Replace(Variable.strUserId, "'", "''") & "' and baocao='L' "
            cmd.Execute(, , ADODB.CommandTypeEnum.adCmdText)

            Dim t1usd, t1vnd, t2usd, t2vnd As Double
            Dim t1usdi, t1vndi, t2usdi, t2vndi As Double
            t1usd = 0 : t1vnd = 0 : t2usd = 0 : t2vnd = 0
            t1usdi = 0 : t1vndi = 0 : t2usdi = 0 : t2vndi = 0
            Dim i, j, k, myi As Integer
            Dim mystr, shipmentno, strcompany, strSQL, strcom As String
            Dim rowS, z, k1 As Integer

            Dim DebitAmountUSD As Double
            Dim PriceDebitUSD, VATDebitUSD, TotalDebitUSD, paycheck As String
            Dim nlining As Integer
            Dim oPriceDebitUSD, oVatDebitUSD, oTotalDebitUSD As Double
            Dim TongDebitUSD, TongDebitVND, TongCreditUSD, TongCreditVND As Double
            Dim TongDebitUSDOB, TongDebitVNDOB, TongCreditUSDOB, TongCreditVNDOB As Double
            Dim TongDebitUSDIB, TongDebitVNDIB, TongCreditUSDIB, TongCreditVNDIB As Double

            rowS = 0

            ' The four OB accumulators receive the summed Pricedebit or Pricecredit column of each
            ' detail grid. Only their two differences reach the balance boxes, one difference for
            ' USD and one for VND.
            TongDebitUSDOB = 0
            TongDebitVNDOB = 0
            TongCreditUSDOB = 0
            TongCreditVNDOB = 0

            TongDebitUSDIB = 0
            TongDebitVNDIB = 0
            TongCreditUSDIB = 0
            TongCreditVNDIB = 0

            ' The statement grid is emptied here, before the guard that may exit. A run stopped by
            ' the guard therefore leaves the statement empty, while dgdTotal and the second, third
            ' and fourth detail grids keep what they showed before.
            dgdStatement.Rows.Clear()
            '*********************************************************
            Dim ds, ds_custom, ds_state, ds_POL, ds_POD As New DataSet

            ' Date-range mode takes every customer. Single-customer mode needs a name in
            ' cboagencyname. When that box is empty, only dgData is cleared and the handler
            ' returns without querying anything.
            If chkFromTo.Checked = False Then
                If cboagencyname.Text = "" Then
                    dgData.Rows.Clear()
                    Exit Sub
                End If
            End If
            ' chkThanhtoan picks the text that a slot's paycheck column must match after
            ' upper-casing: "TRUE" when ticked, "FALSE" otherwise. A slot whose paycheck value
            ' upper-cases to anything else, an empty value included, matches neither choice and
            ' appears in no grid.
            If chkThanhtoan.Checked = True Then
                paycheck = "TRUE"
            Else
                paycheck = "FALSE"
            End If

            ' Both branches build the same query; the single-customer filter is applied per charge
            ' slot inside the loops. Both bounds are inclusive and taken at midnight, so a
            ' SAILINGDATE with a later time on the end day falls outside. The dates go in as
            ' yyyyMMdd text, which the server reads the same under any date setting. Every
            ' SAILINGDATE must convert to datetime or the whole query fails.
            If chkFromTo.Checked = True Then
                strSQL = " select * from logistics where  convert(datetime,SAILINGDATE) >= '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and  convert(datetime,SAILINGDATE) <= '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and continued=1 "
            Else
                strSQL = " select * from logistics where  convert(datetime,SAILINGDATE) >= '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and  convert(datetime,SAILINGDATE) <= '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and continued=1 "
            End If
            ' ds_male holds the result of the latest customer lookup. The same result then feeds
            ' the name in the detail grid, the statement cell and the customer field of the new
            ' table row for that slot.
            Dim ds_male As New DataSet
            ' Only Tables(0) of the returned set is used. Every later pass walks its rows in the
            ' same order, so slot order within a shipment decides row order within each grid.
            ds = ReadDataSet(strSQL) 'kiem tra so billno

            ' vc is the row index of the grid being filled. Each grid is cleared before its pass
            ' and only appended to, so after each Rows.Add the new row sits at index vc. vc then
            ' moves up by one for each slot accepted.
            Dim vc As Integer
            vc = 0
            ' With no shipment rows in range, this pass and the three after it only clear their
            ' grids. All four OB totals stay 0, and both balance boxes show 0.00.
            If ds.Tables(0).Rows.Count > 0 Then
                dgData.Rows.Clear()
                ' i walks the shipments, and j names the slot: column names are built as base name
                ' plus j. For example, j = 3 reads QuantityDebit3, CurrencyDebit3 and so on.
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    For j = 1 To 16 'e (06'10)
                        ' A slot counts as used only when its quantity text is non-empty. A DBNull
                        ' quantity gives "" from ToString, so empty slots are skipped without any
                        ' further test.
                        If ds.Tables(0).Rows(i)("QuantityDebit" & j).ToString <> "" Then
                            ' The two branches build identical rows. Date-range mode accepts every
                            ' customer. The other branch first requires the slot's customer id to
                            ' equal the id FindValueID returns for the chosen name.
                            If chkFromTo.Checked = True Then
                                ' UCase makes the currency test case-blind, so "usd" and "Usd"
                                ' both pass. A slot in a currency other than USD or VND is
                                ' accepted by none of the four passes.
                                If UCase(ds.Tables(0).Rows(i)("CurrencyDebit" & j).ToString) = "USD" Then
                                    If UCase(ds.Tables(0).Rows(i)("paycheckdebit" & j).ToString) = paycheck Then
                                        ' Adds exactly one row. The cell writes below address it
                                        ' by vc, which is valid because rows are only appended
                                        ' during the pass.
                                        dgData.Rows.Add(1)
                                        dgData("bl_id", vc).Value = ds.Tables(0).Rows(i)("logistics_id").ToString
                                        ' Each accepted slot runs its own customer query, with
                                        ' single quotes doubled inside the id. Eight slots for one
                                        ' customer mean eight identical lookups.
                                        mystr = " select * from customer where customer_id='" & Replace(ds.Tables(0).Rows(i)("CustomerIDdebit" & j).ToString, "'", "''") & "'"
                                        ds_male = ReadDataSet(mystr)
                                        ' An id with no customer row leaves the name cell blank.
                                        ' The customer field of the new table row is then left
                                        ' unset as well.
                                        If ds_male.Tables(0).Rows.Count > 0 Then
                                            dgData("tenkhachhang", vc).Value = ds_male.Tables(0).Rows(0)("company").ToString
                                        End If
                                        ' The shipment-level fields (mbl, ref, hbl, sailing date,
                                        ' salecode, nodebit) are repeated on every slot row. One
                                        ' shipment with three USD debit slots shows up as three
                                        ' rows sharing these values.
                                        dgData("billno", vc).Value = ds.Tables(0).Rows(i)("mbl").ToString
                                        dgData("fileno", vc).Value = ds.Tables(0).Rows(i)("ref").ToString
                                        dgData("billnophu", vc).Value = ds.Tables(0).Rows(i)("hbl").ToString
                                        dgData("date_of_issue", vc).Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                        dgData("salename", vc).Value = ds.Tables(0).Rows(i)("salecode").ToString
                                        dgData("debitno", vc).Value = ds.Tables(0).Rows(i)("nodebit").ToString
                                        'nt tongdebit
                                        dgData("CustomerIDdebit", vc).Value = ds.Tables(0).Rows(i)("CustomerIDdebit" & j).ToString
                                        ' The slot-level columns are copied as text. The summary
                                        ' step later converts three of them with CDbl. An empty or
                                        ' non-numeric price string there throws and ends the run
                                        ' in the outer Catch.
                                        dgData("Itemsdebit", vc).Value = ds.Tables(0).Rows(i)("Itemsdebit" & j).ToString
                                        dgData("CurrencyDebit", vc).Value = ds.Tables(0).Rows(i)("CurrencyDebit" & j).ToString
                                        dgData("CONTAINER_TYPEdebit", vc).Value = ds.Tables(0).Rows(i)("CONTAINER_TYPEdebit" & j).ToString
                                        dgData("UnitPriceDebit", vc).Value = ds.Tables(0).Rows(i)("UnitPriceDebit" & j).ToString
                                        dgData("Pricetruocthuedebit", vc).Value = ds.Tables(0).Rows(i)("Pricetruocthuedebit" & j).ToString
                                        dgData("taxpricedebit", vc).Value = ds.Tables(0).Rows(i)("taxpricedebit" & j).ToString
                                        dgData("Pricedebit", vc).Value = ds.Tables(0).Rows(i)("Pricedebit" & j).ToString
                                        dgData("Notedebit", vc).Value = ds.Tables(0).Rows(i)("Notedebit" & j).ToString
                                        dgData("Quantitydebit", vc).Value = ds.Tables(0).Rows(i)("Quantitydebit" & j).ToString
                                        dgData("paycheckdebit", vc).Value = ds.Tables(0).Rows(i)("paycheckdebit" & j).ToString
                                        ' These statement cells do not survive: dgdStatement is
                                        ' cleared after the four passes and refilled from
                                        ' dalnorel_tamcongno. Only what goes into the temp row
                                        ' below reaches the final statement.
                                        dgdStatement.Rows.Add(1)
                                        If ds_male.Tables(0).Rows.Count > 0 Then dgdStatement("customer", vc).Value = ds_male.Tables(0).Rows(0)("company").ToString
                                        dgdStatement("ref", vc).Value = ds.Tables(0).Rows(i)("ref").ToString
                                        dgdStatement("master", vc).Value = ds.Tables(0).Rows(i)("mbl").ToString
                                        dgdStatement("house", vc).Value = ds.Tables(0).Rows(i)("hbl").ToString
                                        dgdStatement("vesselvoy", vc).Value = ds.Tables(0).Rows(i)("vessel").ToString & "/" & ds.Tables(0).Rows(i)("voyage").ToString
                                        dgdStatement("etd", vc).Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                        dgdStatement("remarks", vc).Value = ds.Tables(0).Rows(i)("Itemsdebit" & j).ToString
                                        dgdStatement("debit", vc).Value = ds.Tables(0).Rows(i)("Pricetruocthuedebit" & j).ToString
                                        dgdStatement("Curr", vc).Value = ds.Tables(0).Rows(i)("CurrencyDebit" & j).ToString
                                        '*****************************************
                                        strcom = "SELECT * "
                                        strcom = strcom & "FROM dalnorel_tamcongno "
                                        ' The recordset is opened over the whole table with a
                                        ' dynamic cursor and optimistic locking. This is only so
                                        ' AddNew can append through it. No existing row is read or
                                        ' changed.
                                        rsState.Open(strcom, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
                                        With rsState
                                            ' AddNew starts a blank row. Fields not assigned
                                            ' below, such as debitvnd, credit and creditvnd for a
                                            ' USD debit slot, are left to whatever the table
                                            ' supplies for them.
                                            .AddNew()
                                            .Fields("id").Value = uniqueidentifier.NewId
                                            ' The customer is the looked-up company name, not the
                                            ' id. Grouping and ordering at the end therefore work
                                            ' on names, and two ids sharing one company name merge
                                            ' into a single total line.
                                            If ds_male.Tables(0).Rows.Count > 0 Then .Fields("customer").Value = ds_male.Tables(0).Rows(0)("company").ToString
                                            .Fields("ref").Value = ds.Tables(0).Rows(i)("ref").ToString
                                            .Fields("MBL").Value = ds.Tables(0).Rows(i)("mbl").ToString
                                            .Fields("HBL").Value = ds.Tables(0).Rows(i)("hbl").ToString
                                            ' Vessel and voyage are joined here as
                                            ' "vessel/voyage". For example, vessel ABC with voyage
                                            ' 012 becomes "ABC/012", and the read-back copies this
                                            ' text without joining again.
                                            .Fields("vessel").Value = ds.Tables(0).Rows(i)("vessel").ToString & "/" & ds.Tables(0).Rows(i)("voyage").ToString
                                            ' The sailing date is stored exactly as the text
                                            ' ToString gives, so its look in the statement depends
                                            ' on that conversion.
                                            .Fields("ngay").Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                            .Fields("remarks").Value = ds.Tables(0).Rows(i)("Itemsdebit" & j).ToString
                                            ' The debit field takes the Pricetruocthuedebit value.
                                            ' The detail-grid total that becomes TongDebitUSDOB
                                            ' sums the Pricedebit column instead. As a result, the
                                            ' balance boxes and the statement totals come from
                                            ' different columns and need not agree.
                                            .Fields("debit").Value = ds.Tables(0).Rows(i)("Pricetruocthuedebit" & j).ToString
                                            .Fields("cur").Value = ds.Tables(0).Rows(i)("CurrencyDebit" & j).ToString
                                            ' The report code "L" is what the opening delete, the
                                            ' read-back query and the grouped totals query filter
                                            ' on. Rows carrying another code are ignored by this
                                            ' handler.
                                            .Fields("baocao").Value = "L"

                                            ' Update writes the new row to the table at once, so
                                            ' the read-back after the four passes sees every
                                            ' accepted slot.
                                            .Update()
                                        End With
                                        ' Closing is required before the same recordset object can
                                        ' be opened again for the next accepted slot.
                                        rsState.Close()
                                        '*************************************************************
                                        vc = vc + 1
                                    End If
                                End If
                            Else
                                ' FindValueID is called again for every filled slot. Its result
                                ' must equal the slot's CustomerIDdebit text exactly, since this
                                ' is a plain string comparison.
                                If ds.Tables(0).Rows(i)("CustomerIDdebit" & j).ToString = FindValueID(cboagencyname, cboagencyname.Text) Then
                                    If UCase(ds.Tables(0).Rows(i)("CurrencyDebit" & j).ToString) = "USD" Then
                                        If UCase(ds.Tables(0).Rows(i)("paycheckdebit" & j).ToString) = paycheck Then
                                            dgData.Rows.Add(1)
                                            dgData("bl_id", vc).Value = ds.Tables(0).Rows(i)("logistics_id").ToString
                                            mystr = " select * from customer where customer_id='" & Replace(ds.Tables(0).Rows(i)("CustomerIDdebit" & j).ToString, "'", "''") & "'"
                                            ds_male = ReadDataSet(mystr)
                                            If ds_male.Tables(0).Rows.Count > 0 Then
                                                dgData("tenkhachhang", vc).Value = ds_male.Tables(0).Rows(0)("company").ToString
                                            End If
                                            dgData("billno", vc).Value = ds.Tables(0).Rows(i)("mbl").ToString
                                            dgData("fileno", vc).Value = ds.Tables(0).Rows(i)("ref").ToString
                                            dgData("billnophu", vc).Value = ds.Tables(0).Rows(i)("hbl").ToString
                                            dgData("date_of_issue", vc).Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                            dgData("salename", vc).Value = ds.Tables(0).Rows(i)("salecode").ToString
                                            dgData("debitno", vc).Value = ds.Tables(0).Rows(i)("nodebit").ToString
                                            'nt tongdebit
                                            dgData("CustomerIDdebit", vc).Value = ds.Tables(0).Rows(i)("CustomerIDdebit" & j).ToString
                                            dgData("Itemsdebit", vc).Value = ds.Tables(0).Rows(i)("Itemsdebit" & j).ToString
                                            dgData("CurrencyDebit", vc).Value = ds.Tables(0).Rows(i)("CurrencyDebit" & j).ToString
                                            dgData("CONTAINER_TYPEdebit", vc).Value = ds.Tables(0).Rows(i)("CONTAINER_TYPEdebit" & j).ToString
                                            dgData("UnitPriceDebit", vc).Value = ds.Tables(0).Rows(i)("UnitPriceDebit" & j).ToString
                                            dgData("Pricetruocthuedebit", vc).Value = ds.Tables(0).Rows(i)("Pricetruocthuedebit" & j).ToString
                                            dgData("taxpricedebit", vc).Value = ds.Tables(0).Rows(i)("taxpricedebit" & j).ToString
                                            dgData("Pricedebit", vc).Value = ds.Tables(0).Rows(i)("Pricedebit" & j).ToString
                                            dgData("Notedebit", vc).Value = ds.Tables(0).Rows(i)("Notedebit" & j).ToString
                                            dgData("Quantitydebit", vc).Value = ds.Tables(0).Rows(i)("Quantitydebit" & j).ToString
                                            dgData("paycheckdebit", vc).Value = ds.Tables(0).Rows(i)("paycheckdebit" & j).ToString
                                            dgdStatement.Rows.Add(1)
                                            If ds_male.Tables(0).Rows.Count > 0 Then dgdStatement("customer", vc).Value = ds_male.Tables(0).Rows(0)("company").ToString
                                            dgdStatement("ref", vc).Value = ds.Tables(0).Rows(i)("ref").ToString
                                            dgdStatement("master", vc).Value = ds.Tables(0).Rows(i)("mbl").ToString
                                            dgdStatement("house", vc).Value = ds.Tables(0).Rows(i)("hbl").ToString
                                            dgdStatement("vesselvoy", vc).Value = ds.Tables(0).Rows(i)("vessel").ToString & "/" & ds.Tables(0).Rows(i)("voyage").ToString
                                            dgdStatement("etd", vc).Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                            dgdStatement("remarks", vc).Value = ds.Tables(0).Rows(i)("Itemsdebit" & j).ToString
                                            dgdStatement("debit", vc).Value = ds.Tables(0).Rows(i)("Pricetruocthuedebit" & j).ToString
                                            dgdStatement("Curr", vc).Value = ds.Tables(0).Rows(i)("CurrencyDebit" & j).ToString
                                            '*****************************************
                                            strcom = "SELECT * "
                                            strcom = strcom & "FROM dalnorel_tamcongno "
                                            rsState.Open(strcom, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
                                            With rsState
                                                .AddNew()
                                                .Fields("id").Value = uniqueidentifier.NewId
                                                If ds_male.Tables(0).Rows.Count > 0 Then .Fields("customer").Value = ds_male.Tables(0).Rows(0)("company").ToString
                                                .Fields("ref").Value = ds.Tables(0).Rows(i)("ref").ToString
                                                .Fields("MBL").Value = ds.Tables(0).Rows(i)("mbl").ToString
                                                .Fields("HBL").Value = ds.Tables(0).Rows(i)("hbl").ToString
                                                .Fields("vessel").Value = ds.Tables(0).Rows(i)("vessel").ToString & "/" & ds.Tables(0).Rows(i)("voyage").ToString
                                                .Fields("ngay").Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                                .Fields("remarks").Value = ds.Tables(0).Rows(i)("Itemsdebit" & j).ToString
                                                .Fields("debit").Value = ds.Tables(0).Rows(i)("Pricetruocthuedebit" & j).ToString
                                                .Fields("cur").Value = ds.Tables(0).Rows(i)("CurrencyDebit" & j).ToString
                                                .Fields("baocao").Value = "L"

                                                .Update()
                                            End With
                                            rsState.Close()
                                            '*************************************************************
                                            vc = vc + 1
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next

                Next
                '--------13.08.2012--Start--
                InsertAutoNumberToGrid(dgData)
                ' Refresh redraws dgData after InsertAutoNumberToGrid and before the summary row
                ' is added. The summary row is therefore added after that call has run over the
                ' data rows.
                dgData.Refresh()
                ' This row becomes the summary line. The index arithmetic below counts one
                ' trailing placeholder row (the new-row line a DataGridView keeps when users may
                ' add rows). With that row, RowCount minus 2 lands on the row just added.
                dgData.Rows.Add(1)

                Dim Pricetruocthuedebit, taxpricedebit, pricedebit As Double
                Pricetruocthuedebit = 0
                taxpricedebit = 0
                pricedebit = 0

                ' j, the slot counter, is reused as the summary row index. Example: 3 data rows,
                ' plus summary, plus placeholder gives 5 rows, so j = 3.
                j = dgData.RowCount() - 2
                dgData("UnitPriceDebit", j).Value = "Amount"

                ' The loop stops two short of the count, skipping both the summary and the
                ' placeholder. With 5 rows, i runs 0 to 2. With no accepted slots, j = 0 and the
                ' loop body never runs, leaving 0.00 totals.
                For i = 0 To dgData.Rows.Count - 3
                    ' IsNothing only skips cells never assigned. Every cell written from ToString
                    ' holds a string, even an empty one, and goes through CDbl.
                    If IsNothing(dgData("Pricetruocthuedebit", i).Value) = False Then
                        Pricetruocthuedebit = Pricetruocthuedebit + CDbl(dgData("Pricetruocthuedebit", i).Value)
                    End If
                    If IsNothing(dgData("taxpricedebit", i).Value) = False Then
                        taxpricedebit = taxpricedebit + CDbl(dgData("taxpricedebit", i).Value)
                    End If
                    If IsNothing(dgData("pricedebit", i).Value) = False Then
                        pricedebit = pricedebit + CDbl(dgData("pricedebit", i).Value)
                    End If
                Next
                ' FormatNumber with 2 gives two decimals with digit grouping, so 1234.5 shows as
                ' "1,234.50" under a culture using those separators.
                dgData("Pricetruocthuedebit", j).Value = FormatNumber(Pricetruocthuedebit, 2)
                dgData("taxpricedebit", j).Value = FormatNumber(taxpricedebit, 2)
                dgData("pricedebit", j).Value = FormatNumber(pricedebit, 2)
                ' The raw double is kept, not the rounded text, so the balance uses full
                ' precision.
                TongDebitUSDOB = pricedebit

            Else
                ' dgData is cleared only here or at the top of its own pass. The other three grids
                ' are cleared in their own branches.
                dgData.Rows.Clear()
            End If
            ''--------13.08.2012--End------------------------------------------------------

            '**********************tong du no VND
            vc = 0
            ' z is the statement row count before this pass, minus one. With the placeholder row
            ' present, that equals the rows the earlier pass added. vc + z then points at the row
            ' just added, since vc restarts at 0. All these statement cells are dropped when the
            ' grid is cleared after the passes.
            z = dgdStatement.Rows.Count - 1
            If ds.Tables(0).Rows.Count > 0 Then
                ' Same structure as the USD debit pass, on dgData1 and the columns with suffix 1.
                ' Only the currency test differs.
                dgData1.Rows.Clear()
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    For j = 1 To 16 'e (06'10)
                        If ds.Tables(0).Rows(i)("QuantityDebit" & j).ToString <> "" Then
                            If chkFromTo.Checked = True Then
                                ' VND debit slots go to the debitvnd field rather than debit.
                                ' Amounts in the two currencies therefore never share a column,
                                ' and the grouped SUM keeps them apart.
                                If UCase(ds.Tables(0).Rows(i)("CurrencyDebit" & j).ToString) = "VND" Then
                                    If UCase(ds.Tables(0).Rows(i)("paycheckdebit" & j).ToString) = paycheck Then
                                        dgData1.Rows.Add(1)
                                        dgData1("bl_id1", vc).Value = ds.Tables(0).Rows(i)("logistics_id").ToString
                                        mystr = " select * from customer where customer_id='" & Replace(ds.Tables(0).Rows(i)("CustomerIDdebit" & j).ToString, "'", "''") & "'"
                                        ds_male = ReadDataSet(mystr)
                                        If ds_male.Tables(0).Rows.Count > 0 Then
                                            dgData1("tenkhachhang1", vc).Value = ds_male.Tables(0).Rows(0)("company").ToString
                                        End If
                                        dgData1("billno1", vc).Value = ds.Tables(0).Rows(i)("mbl").ToString
                                        dgData1("fileno1", vc).Value = ds.Tables(0).Rows(i)("ref").ToString
                                        dgData1("billnophu1", vc).Value = ds.Tables(0).Rows(i)("hbl").ToString
                                        dgData1("date_of_issue1", vc).Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                        dgData1("salename1", vc).Value = ds.Tables(0).Rows(i)("salecode").ToString
                                        dgData1("debitno1", vc).Value = ds.Tables(0).Rows(i)("nodebit").ToString
                                        'nt tongdebit
                                        dgData1("CustomerIDdebit1", vc).Value = ds.Tables(0).Rows(i)("CustomerIDdebit" & j).ToString
                                        dgData1("Itemsdebit1", vc).Value = ds.Tables(0).Rows(i)("Itemsdebit" & j).ToString
                                        dgData1("CurrencyDebit1", vc).Value = ds.Tables(0).Rows(i)("CurrencyDebit" & j).ToString
                                        dgData1("CONTAINER_TYPEdebit1", vc).Value = ds.Tables(0).Rows(i)("CONTAINER_TYPEdebit" & j).ToString
                                        dgData1("UnitPriceDebit1", vc).Value = ds.Tables(0).Rows(i)("UnitPriceDebit" & j).ToString
                                        dgData1("Pricetruocthuedebit1", vc).Value = ds.Tables(0).Rows(i)("Pricetruocthuedebit" & j).ToString
                                        dgData1("taxpricedebit1", vc).Value = ds.Tables(0).Rows(i)("taxpricedebit" & j).ToString
                                        dgData1("Pricedebit1", vc).Value = ds.Tables(0).Rows(i)("Pricedebit" & j).ToString
                                        dgData1("Notedebit1", vc).Value = ds.Tables(0).Rows(i)("Notedebit" & j).ToString
                                        dgData1("Quantitydebit1", vc).Value = ds.Tables(0).Rows(i)("Quantitydebit" & j).ToString
                                        dgData1("paycheckdebit1", vc).Value = ds.Tables(0).Rows(i)("paycheckdebit" & j).ToString

                                        dgdStatement.Rows.Add(1)
                                        ' Cells addressed with vc + z target the row this pass
                                        ' just appended, which sits after the USD debit rows.
                                        If ds_male.Tables(0).Rows.Count > 0 Then dgdStatement("customer", vc + z).Value = ds_male.Tables(0).Rows(0)("company").ToString
                                        dgdStatement("ref", vc).Value = ds.Tables(0).Rows(i)("ref").ToString
                                        dgdStatement("master", vc + z).Value = ds.Tables(0).Rows(i)("mbl").ToString
                                        dgdStatement("house", vc + z).Value = ds.Tables(0).Rows(i)("hbl").ToString
                                        dgdStatement("vesselvoy", vc).Value = ds.Tables(0).Rows(i)("vessel").ToString & "/" & ds.Tables(0).Rows(i)("voyage").ToString
                                        dgdStatement("etd", vc + z).Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                        dgdStatement("remarks", vc + z).Value = ds.Tables(0).Rows(i)("Itemsdebit" & j).ToString
                                        dgdStatement("debitvnd", vc + z).Value = ds.Tables(0).Rows(i)("Pricetruocthuedebit" & j).ToString
                                        dgdStatement("Curr", vc + z).Value = ds.Tables(0).Rows(i)("CurrencyDebit" & j).ToString
                                        '*****************************************
                                        strcom = "SELECT * "
                                        strcom = strcom & "FROM dalnorel_tamcongno "
                                        rsState.Open(strcom, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
                                        With rsState
                                            .AddNew()
                                            .Fields("id").Value = uniqueidentifier.NewId
                                            If ds_male.Tables(0).Rows.Count > 0 Then .Fields("customer").Value = ds_male.Tables(0).Rows(0)("company").ToString
                                            .Fields("ref").Value = ds.Tables(0).Rows(i)("ref").ToString
                                            .Fields("MBL").Value = ds.Tables(0).Rows(i)("mbl").ToString
                                            .Fields("HBL").Value = ds.Tables(0).Rows(i)("hbl").ToString
                                            .Fields("vessel").Value = ds.Tables(0).Rows(i)("vessel").ToString & "/" & ds.Tables(0).Rows(i)("voyage").ToString
                                            .Fields("ngay").Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                            .Fields("remarks").Value = ds.Tables(0).Rows(i)("Itemsdebit" & j).ToString
                                            ' debitvnd receives the Pricetruocthuedebit value, as
                                            ' debit did in the USD pass. For this row, the table
                                            ' alone decides what the debit field holds.
                                            .Fields("debitvnd").Value = ds.Tables(0).Rows(i)("Pricetruocthuedebit" & j).ToString
                                            .Fields("cur").Value = ds.Tables(0).Rows(i)("CurrencyDebit" & j).ToString
                                            .Fields("baocao").Value = "L"

                                            .Update()
                                        End With
                                        rsState.Close()
                                        '*************************************************************
                                        vc = vc + 1
                                    End If
                                End If
                            Else
                                ' Single-customer filter for the VND debit pass. It compares the
                                ' CustomerIDdebit slot with the id found for the chosen name,
                                ' exactly as in the USD pass.
                                If ds.Tables(0).Rows(i)("CustomerIDdebit" & j).ToString = FindValueID(cboagencyname, cboagencyname.Text) Then
                                    If UCase(ds.Tables(0).Rows(i)("CurrencyDebit" & j).ToString) = "VND" Then
                                        If UCase(ds.Tables(0).Rows(i)("paycheckdebit" & j).ToString) = paycheck Then
                                            dgData1.Rows.Add(1)
                                            dgData1("bl_id1", vc).Value = ds.Tables(0).Rows(i)("logistics_id").ToString
                                            mystr = " select * from customer where customer_id='" & Replace(ds.Tables(0).Rows(i)("CustomerIDdebit" & j).ToString, "'", "''") & "'"
                                            ds_male = ReadDataSet(mystr)
                                            If ds_male.Tables(0).Rows.Count > 0 Then
                                                dgData1("tenkhachhang1", vc).Value = ds_male.Tables(0).Rows(0)("company").ToString
                                            End If
                                            dgData1("billno1", vc).Value = ds.Tables(0).Rows(i)("mbl").ToString
                                            dgData1("fileno1", vc).Value = ds.Tables(0).Rows(i)("ref").ToString
                                            dgData1("billnophu1", vc).Value = ds.Tables(0).Rows(i)("hbl").ToString
                                            dgData1("date_of_issue1", vc).Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                            dgData1("salename1", vc).Value = ds.Tables(0).Rows(i)("salecode").ToString
                                            dgData1("debitno1", vc).Value = ds.Tables(0).Rows(i)("nodebit").ToString
                                            'nt tongdebit
                                            dgData1("CustomerIDdebit1", vc).Value = ds.Tables(0).Rows(i)("CustomerIDdebit" & j).ToString
                                            dgData1("Itemsdebit1", vc).Value = ds.Tables(0).Rows(i)("Itemsdebit" & j).ToString
                                            dgData1("CurrencyDebit1", vc).Value = ds.Tables(0).Rows(i)("CurrencyDebit" & j).ToString
                                            dgData1("CONTAINER_TYPEdebit1", vc).Value = ds.Tables(0).Rows(i)("CONTAINER_TYPEdebit" & j).ToString
                                            dgData1("UnitPriceDebit1", vc).Value = ds.Tables(0).Rows(i)("UnitPriceDebit" & j).ToString
                                            dgData1("Pricetruocthuedebit1", vc).Value = ds.Tables(0).Rows(i)("Pricetruocthuedebit" & j).ToString
                                            dgData1("taxpricedebit1", vc).Value = ds.Tables(0).Rows(i)("taxpricedebit" & j).ToString
                                            dgData1("Pricedebit1", vc).Value = ds.Tables(0).Rows(i)("Pricedebit" & j).ToString
                                            dgData1("Notedebit1", vc).Value = ds.Tables(0).Rows(i)("Notedebit" & j).ToString
                                            dgData1("Quantitydebit1", vc).Value = ds.Tables(0).Rows(i)("Quantitydebit" & j).ToString
                                            dgData1("paycheckdebit1", vc).Value = ds.Tables(0).Rows(i)("paycheckdebit" & j).ToString

                                            dgdStatement.Rows.Add(1)
                                            If ds_male.Tables(0).Rows.Count > 0 Then dgdStatement("customer", vc + z).Value = ds_male.Tables(0).Rows(0)("company").ToString
                                            dgdStatement("ref", vc).Value = ds.Tables(0).Rows(i)("ref").ToString
                                            dgdStatement("master", vc + z).Value = ds.Tables(0).Rows(i)("mbl").ToString
                                            dgdStatement("house", vc + z).Value = ds.Tables(0).Rows(i)("hbl").ToString
                                            dgdStatement("vesselvoy", vc).Value = ds.Tables(0).Rows(i)("vessel").ToString & "/" & ds.Tables(0).Rows(i)("voyage").ToString
                                            dgdStatement("etd", vc + z).Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                            dgdStatement("remarks", vc + z).Value = ds.Tables(0).Rows(i)("Itemsdebit" & j).ToString
                                            dgdStatement("debitvnd", vc + z).Value = ds.Tables(0).Rows(i)("Pricetruocthuedebit" & j).ToString
                                            dgdStatement("Curr", vc + z).Value = ds.Tables(0).Rows(i)("CurrencyDebit" & j).ToString
                                            '*****************************************
                                            strcom = "SELECT * "
                                            strcom = strcom & "FROM dalnorel_tamcongno "
                                            rsState.Open(strcom, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
                                            With rsState
                                                .AddNew()
                                                .Fields("id").Value = uniqueidentifier.NewId
                                                If ds_male.Tables(0).Rows.Count > 0 Then .Fields("customer").Value = ds_male.Tables(0).Rows(0)("company").ToString
                                                .Fields("ref").Value = ds.Tables(0).Rows(i)("ref").ToString
                                                .Fields("MBL").Value = ds.Tables(0).Rows(i)("mbl").ToString
                                                .Fields("HBL").Value = ds.Tables(0).Rows(i)("hbl").ToString
                                                .Fields("vessel").Value = ds.Tables(0).Rows(i)("vessel").ToString & "/" & ds.Tables(0).Rows(i)("voyage").ToString
                                                .Fields("ngay").Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                                .Fields("remarks").Value = ds.Tables(0).Rows(i)("Itemsdebit" & j).ToString
                                                .Fields("debitvnd").Value = ds.Tables(0).Rows(i)("Pricetruocthuedebit" & j).ToString
                                                .Fields("cur").Value = ds.Tables(0).Rows(i)("CurrencyDebit" & j).ToString
                                                .Fields("baocao").Value = "L"

                                                .Update()
                                            End With
                                            rsState.Close()
                                            '*************************************************************

                                            vc = vc + 1
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next

                Next
                '--------13.08.2012--Start-----------------------------------------------------------
                InsertAutoNumberToGrid(dgData1)
                dgData1.Refresh()
                dgData1.Rows.Add(1)

                Dim Pricetruocthuedebit1, taxpricedebit1, pricedebit1 As Double
                Pricetruocthuedebit1 = 0
                taxpricedebit1 = 0
                pricedebit1 = 0

                j = dgData1.RowCount() - 2
                dgData1("UnitPriceDebit1", j).Value = "Amount"

                ' Same summary scheme as dgData: the summary row sits at RowCount minus 2, and the
                ' loop skips it and the placeholder row.
                For i = 0 To dgData1.Rows.Count - 3
                    If IsNothing(dgData1("Pricetruocthuedebit1", i).Value) = False Then
                        Pricetruocthuedebit1 = Pricetruocthuedebit1 + CDbl(dgData1("Pricetruocthuedebit1", i).Value)
                    End If
                    If IsNothing(dgData1("taxpricedebit1", i).Value) = False Then
                        taxpricedebit1 = taxpricedebit1 + CDbl(dgData1("taxpricedebit1", i).Value)
                    End If
                    If IsNothing(dgData1("pricedebit1", i).Value) = False Then
                        pricedebit1 = pricedebit1 + CDbl(dgData1("pricedebit1", i).Value)
                    End If
                Next
                dgData1("Pricetruocthuedebit1", j).Value = FormatNumber(Pricetruocthuedebit1, 2)
                dgData1("taxpricedebit1", j).Value = FormatNumber(taxpricedebit1, 2)
                dgData1("pricedebit1", j).Value = FormatNumber(pricedebit1, 2)
                ' Feeds the VND balance as the debit side.
                TongDebitVNDOB = pricedebit1

            Else
                dgData1.Rows.Clear()
            End If
            ''--------13.08.2012--End-------------------------------------------------------------

            '************tong du CO USD
            vc = 0
            ' Recomputed after the VND debit pass, so vc + z follows the rows that both debit
            ' passes appended to the statement grid.
            z = dgdStatement.Rows.Count - 1
            If ds.Tables(0).Rows.Count > 0 Then
                dgData2.Rows.Clear()

                For i = 0 To ds.Tables(0).Rows.Count - 1
                    For j = 1 To 16 'e (06'10)
                        ' Credit slots are read from their own sixteen column sets
                        ' (Quantitycredit1 to 16, and so on). A shipment can fill credit slots
                        ' with no debit slots, or the reverse, and each is judged on its own.
                        If ds.Tables(0).Rows(i)("Quantitycredit" & j).ToString <> "" Then
                            If chkFromTo.Checked = True Then
                                If UCase(ds.Tables(0).Rows(i)("Currencycredit" & j).ToString) = "USD" Then
                                    If UCase(ds.Tables(0).Rows(i)("paycheckcredit" & j).ToString) = paycheck Then
                                        dgData2.Rows.Add(1)
                                        dgData2("bl_id2", vc).Value = ds.Tables(0).Rows(i)("logistics_id").ToString
                                        ' Only the two credit USD passes wrap the lookup. A lookup
                                        ' failure here leaves the name cell blank and the row is
                                        ' still added. The statement cell and table row then take
                                        ' the company from whatever ds_male still holds.
                                        Try
                                            mystr = " select * from customer where customer_id='" & Replace(ds.Tables(0).Rows(i)("CustomerIDcredit" & j).ToString, "'", "''") & "'"
                                            ds_male = ReadDataSet(mystr)
                                            If ds_male.Tables(0).Rows.Count > 0 Then
                                                dgData2("tenkhachhang2", vc).Value = ds_male.Tables(0).Rows(0)("company").ToString
                                            End If
                                        Catch ex As Exception
                                        End Try
                                        dgData2("billno2", vc).Value = ds.Tables(0).Rows(i)("mbl").ToString
                                        dgData2("fileno2", vc).Value = ds.Tables(0).Rows(i)("ref").ToString
                                        dgData2("billnophu2", vc).Value = ds.Tables(0).Rows(i)("hbl").ToString
                                        dgData2("date_of_issue2", vc).Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                        dgData2("salename2", vc).Value = ds.Tables(0).Rows(i)("salecode").ToString
                                        ' Credit rows show the shipment's nocredit value where
                                        ' debit rows show nodebit.
                                        dgData2("creditno2", vc).Value = ds.Tables(0).Rows(i)("nocredit").ToString
                                        'nt tongCredit
                                        dgData2("CustomerIDcredit2", vc).Value = ds.Tables(0).Rows(i)("CustomerIDcredit" & j).ToString
                                        dgData2("Itemscredit2", vc).Value = ds.Tables(0).Rows(i)("Itemscredit" & j).ToString
                                        dgData2("Currencycredit2", vc).Value = ds.Tables(0).Rows(i)("Currencycredit" & j).ToString
                                        dgData2("CONTAINER_TYPEcredit2", vc).Value = ds.Tables(0).Rows(i)("CONTAINER_TYPEcredit" & j).ToString
                                        dgData2("UnitPricecredit2", vc).Value = ds.Tables(0).Rows(i)("UnitPricecredit" & j).ToString
                                        dgData2("Pricetruocthuecredit2", vc).Value = ds.Tables(0).Rows(i)("Pricetruocthuecredit" & j).ToString
                                        dgData2("taxpricecredit2", vc).Value = ds.Tables(0).Rows(i)("taxpricecredit" & j).ToString
                                        dgData2("Pricecredit2", vc).Value = ds.Tables(0).Rows(i)("Pricecredit" & j).ToString
                                        dgData2("Notecredit2", vc).Value = ds.Tables(0).Rows(i)("Notecredit" & j).ToString
                                        dgData2("Quantitycredit2", vc).Value = ds.Tables(0).Rows(i)("Quantitycredit" & j).ToString
                                        dgData2("paycheckcredit2", vc).Value = ds.Tables(0).Rows(i)("paycheckcredit" & j).ToString

                                        dgdStatement.Rows.Add(1)
                                        If ds_male.Tables(0).Rows.Count > 0 Then dgdStatement("customer", vc + z).Value = ds_male.Tables(0).Rows(0)("company").ToString
                                        dgdStatement("ref", vc).Value = ds.Tables(0).Rows(i)("ref").ToString
                                        dgdStatement("master", vc + z).Value = ds.Tables(0).Rows(i)("mbl").ToString
                                        dgdStatement("house", vc + z).Value = ds.Tables(0).Rows(i)("hbl").ToString
                                        dgdStatement("vesselvoy", vc).Value = ds.Tables(0).Rows(i)("vessel").ToString & "/" & ds.Tables(0).Rows(i)("voyage").ToString
                                        dgdStatement("etd", vc + z).Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                        dgdStatement("remarks", vc + z).Value = ds.Tables(0).Rows(i)("Itemscredit" & j).ToString
                                        dgdStatement("credit", vc + z).Value = ds.Tables(0).Rows(i)("Pricetruocthuecredit" & j).ToString
                                        dgdStatement("Curr", vc + z).Value = ds.Tables(0).Rows(i)("Currencycredit" & j).ToString
                                        '*****************************************
                                        strcom = "SELECT * "
                                        strcom = strcom & "FROM dalnorel_tamcongno "
                                        rsState.Open(strcom, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
                                        With rsState
                                            .AddNew()
                                            .Fields("id").Value = uniqueidentifier.NewId
                                            If ds_male.Tables(0).Rows.Count > 0 Then .Fields("customer").Value = ds_male.Tables(0).Rows(0)("company").ToString
                                            .Fields("ref").Value = ds.Tables(0).Rows(i)("ref").ToString
                                            .Fields("MBL").Value = ds.Tables(0).Rows(i)("mbl").ToString
                                            .Fields("HBL").Value = ds.Tables(0).Rows(i)("hbl").ToString
                                            .Fields("vessel").Value = ds.Tables(0).Rows(i)("vessel").ToString & "/" & ds.Tables(0).Rows(i)("voyage").ToString
                                            .Fields("ngay").Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                            .Fields("remarks").Value = ds.Tables(0).Rows(i)("Itemscredit" & j).ToString
                                            ' USD credit amounts go to the credit field, again
                                            ' from the before-tax column Pricetruocthuecredit.
                                            .Fields("credit").Value = ds.Tables(0).Rows(i)("Pricetruocthuecredit" & j).ToString
                                            .Fields("cur").Value = ds.Tables(0).Rows(i)("Currencycredit" & j).ToString
                                            .Fields("baocao").Value = "L"

                                            .Update()
                                        End With
                                        rsState.Close()
                                        '*************************************************************
                                        vc = vc + 1
                                    End If
                                End If
                            Else
                                ' Single-customer filter on the credit side, compared against
                                ' CustomerIDcredit for this slot.
                                If ds.Tables(0).Rows(i)("CustomerIDcredit" & j).ToString = FindValueID(cboagencyname, cboagencyname.Text) Then
                                    If UCase(ds.Tables(0).Rows(i)("Currencycredit" & j).ToString) = "USD" Then
                                        If UCase(ds.Tables(0).Rows(i)("paycheckcredit" & j).ToString) = paycheck Then
                                            dgData2.Rows.Add(1)
                                            dgData2("bl_id2", vc).Value = ds.Tables(0).Rows(i)("logistics_id").ToString
                                            Try
                                                mystr = " select * from customer where customer_id='" & Replace(ds.Tables(0).Rows(i)("CustomerIDcredit" & j).ToString, "'", "''") & "'"
                                                ds_male = ReadDataSet(mystr)
                                                If ds_male.Tables(0).Rows.Count > 0 Then
                                                    dgData2("tenkhachhang2", vc).Value = ds_male.Tables(0).Rows(0)("company").ToString
                                                End If
                                            Catch ex As Exception
                                            End Try
                                            dgData2("billno2", vc).Value = ds.Tables(0).Rows(i)("mbl").ToString
                                            dgData2("fileno2", vc).Value = ds.Tables(0).Rows(i)("ref").ToString
                                            dgData2("billnophu2", vc).Value = ds.Tables(0).Rows(i)("hbl").ToString
                                            dgData2("date_of_issue2", vc).Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                            dgData2("salename2", vc).Value = ds.Tables(0).Rows(i)("salecode").ToString
                                            dgData2("creditno2", vc).Value = ds.Tables(0).Rows(i)("nocredit").ToString
                                            'nt tongCredit
                                            dgData2("CustomerIDcredit2", vc).Value = ds.Tables(0).Rows(i)("CustomerIDcredit" & j).ToString
                                            dgData2("Itemscredit2", vc).Value = ds.Tables(0).Rows(i)("Itemscredit" & j).ToString
                                            dgData2("Currencycredit2", vc).Value = ds.Tables(0).Rows(i)("Currencycredit" & j).ToString
                                            dgData2("CONTAINER_TYPEcredit2", vc).Value = ds.Tables(0).Rows(i)("CONTAINER_TYPEcredit" & j).ToString
                                            dgData2("UnitPricecredit2", vc).Value = ds.Tables(0).Rows(i)("UnitPricecredit" & j).ToString
                                            dgData2("Pricetruocthuecredit2", vc).Value = ds.Tables(0).Rows(i)("Pricetruocthuecredit" & j).ToString
                                            dgData2("taxpricecredit2", vc).Value = ds.Tables(0).Rows(i)("taxpricecredit" & j).ToString
                                            dgData2("Pricecredit2", vc).Value = ds.Tables(0).Rows(i)("Pricecredit" & j).ToString
                                            dgData2("Notecredit2", vc).Value = ds.Tables(0).Rows(i)("Notecredit" & j).ToString
                                            dgData2("Quantitycredit2", vc).Value = ds.Tables(0).Rows(i)("Quantitycredit" & j).ToString
                                            dgData2("paycheckcredit2", vc).Value = ds.Tables(0).Rows(i)("paycheckcredit" & j).ToString

                                            dgdStatement.Rows.Add(1)
                                            If ds_male.Tables(0).Rows.Count > 0 Then dgdStatement("customer", vc + z).Value = ds_male.Tables(0).Rows(0)("company").ToString
                                            dgdStatement("ref", vc).Value = ds.Tables(0).Rows(i)("ref").ToString
                                            dgdStatement("master", vc + z).Value = ds.Tables(0).Rows(i)("mbl").ToString
                                            dgdStatement("house", vc + z).Value = ds.Tables(0).Rows(i)("hbl").ToString
                                            dgdStatement("vesselvoy", vc).Value = ds.Tables(0).Rows(i)("vessel").ToString & "/" & ds.Tables(0).Rows(i)("voyage").ToString
                                            dgdStatement("etd", vc + z).Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                            dgdStatement("remarks", vc + z).Value = ds.Tables(0).Rows(i)("Itemscredit" & j).ToString
                                            dgdStatement("credit", vc + z).Value = ds.Tables(0).Rows(i)("Pricetruocthuecredit" & j).ToString
                                            dgdStatement("Curr", vc + z).Value = ds.Tables(0).Rows(i)("Currencycredit" & j).ToString
                                            '*****************************************
                                            strcom = "SELECT * "
                                            strcom = strcom & "FROM dalnorel_tamcongno "
                                            rsState.Open(strcom, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
                                            With rsState
                                                .AddNew()
                                                .Fields("id").Value = uniqueidentifier.NewId
                                                If ds_male.Tables(0).Rows.Count > 0 Then .Fields("customer").Value = ds_male.Tables(0).Rows(0)("company").ToString
                                                .Fields("ref").Value = ds.Tables(0).Rows(i)("ref").ToString
                                                .Fields("MBL").Value = ds.Tables(0).Rows(i)("mbl").ToString
                                                .Fields("HBL").Value = ds.Tables(0).Rows(i)("hbl").ToString
                                                .Fields("vessel").Value = ds.Tables(0).Rows(i)("vessel").ToString & "/" & ds.Tables(0).Rows(i)("voyage").ToString
                                                .Fields("ngay").Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                                .Fields("remarks").Value = ds.Tables(0).Rows(i)("Itemscredit" & j).ToString
                                                .Fields("credit").Value = ds.Tables(0).Rows(i)("Pricetruocthuecredit" & j).ToString
                                                .Fields("cur").Value = ds.Tables(0).Rows(i)("Currencycredit" & j).ToString
                                                .Fields("baocao").Value = "L"

                                                .Update()
                                            End With
                                            rsState.Close()
                                            '*************************************************************
                                            vc = vc + 1
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next

                Next
                '--------13.08.2012--Start-----------------------------------------------------------
                InsertAutoNumberToGrid(dgData2)
                dgData2.Refresh()
                dgData2.Rows.Add(1)

                Dim Pricetruocthuecredit2, taxpricecredit2, pricecredit2 As Double
                Pricetruocthuecredit2 = 0
                taxpricecredit2 = 0
                pricecredit2 = 0

                j = dgData2.RowCount() - 2
                dgData2("UnitPricecredit2", j).Value = "Amount"

                For i = 0 To dgData2.Rows.Count - 3
                    If IsNothing(dgData2("Pricetruocthuecredit2", i).Value) = False Then
                        Pricetruocthuecredit2 = Pricetruocthuecredit2 + CDbl(dgData2("Pricetruocthuecredit2", i).Value)
                    End If
                    If IsNothing(dgData2("taxpricecredit2", i).Value) = False Then
                        taxpricecredit2 = taxpricecredit2 + CDbl(dgData2("taxpricecredit2", i).Value)
                    End If
                    If IsNothing(dgData2("pricecredit2", i).Value) = False Then
                        pricecredit2 = pricecredit2 + CDbl(dgData2("pricecredit2", i).Value)
                    End If
                Next
                dgData2("Pricetruocthuecredit2", j).Value = FormatNumber(Pricetruocthuecredit2, 2)
                dgData2("taxpricecredit2", j).Value = FormatNumber(taxpricecredit2, 2)
                dgData2("pricecredit2", j).Value = FormatNumber(pricecredit2, 2)
                ' Feeds the USD balance as the credit side, which is subtracted from
                ' TongDebitUSDOB.
                TongCreditUSDOB = pricecredit2

            Else
                dgData2.Rows.Clear()
            End If
            ''--------13.08.2012--End-------------------------------------------------------------

            '************tong du co  VND
            vc = 0
            ' Third recomputation of z, after three passes have appended statement rows.
            z = dgdStatement.Rows.Count - 1
            If ds.Tables(0).Rows.Count > 0 Then
                dgData3.Rows.Clear()

                For i = 0 To ds.Tables(0).Rows.Count - 1
                    For j = 1 To 16 'e (06'10)
                        If ds.Tables(0).Rows(i)("Quantitycredit" & j).ToString <> "" Then
                            If chkFromTo.Checked = True Then
                                ' The fourth and last pass takes VND credit slots. Together the
                                ' four passes cover each combination of side and currency exactly
                                ' once.
                                If UCase(ds.Tables(0).Rows(i)("Currencycredit" & j).ToString) = "VND" Then
                                    If UCase(ds.Tables(0).Rows(i)("paycheckcredit" & j).ToString) = paycheck Then
                                        dgData3.Rows.Add(1)
                                        dgData3("bl_id3", vc).Value = ds.Tables(0).Rows(i)("logistics_id").ToString
                                        mystr = " select * from customer where customer_id='" & Replace(ds.Tables(0).Rows(i)("CustomerIDcredit" & j).ToString, "'", "''") & "'"
                                        ds_male = ReadDataSet(mystr)
                                        If ds_male.Tables(0).Rows.Count > 0 Then
                                            dgData3("tenkhachhang3", vc).Value = ds_male.Tables(0).Rows(0)("company").ToString
                                        End If
                                        dgData3("billno3", vc).Value = ds.Tables(0).Rows(i)("mbl").ToString
                                        dgData3("fileno3", vc).Value = ds.Tables(0).Rows(i)("ref").ToString
                                        dgData3("billnophu3", vc).Value = ds.Tables(0).Rows(i)("hbl").ToString
                                        dgData3("date_of_issue3", vc).Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                        dgData3("salename3", vc).Value = ds.Tables(0).Rows(i)("salecode").ToString
                                        dgData3("creditno3", vc).Value = ds.Tables(0).Rows(i)("nocredit").ToString
                                        'nt tongCredit
                                        dgData3("CustomerIDcredit3", vc).Value = ds.Tables(0).Rows(i)("CustomerIDcredit" & j).ToString
                                        dgData3("Itemscredit3", vc).Value = ds.Tables(0).Rows(i)("Itemscredit" & j).ToString
                                        dgData3("Currencycredit3", vc).Value = ds.Tables(0).Rows(i)("Currencycredit" & j).ToString
                                        dgData3("CONTAINER_TYPEcredit3", vc).Value = ds.Tables(0).Rows(i)("CONTAINER_TYPEcredit" & j).ToString
                                        dgData3("UnitPricecredit3", vc).Value = ds.Tables(0).Rows(i)("UnitPricecredit" & j).ToString
                                        dgData3("Pricetruocthuecredit3", vc).Value = ds.Tables(0).Rows(i)("Pricetruocthuecredit" & j).ToString
                                        dgData3("taxpricecredit3", vc).Value = ds.Tables(0).Rows(i)("taxpricecredit" & j).ToString
                                        dgData3("Pricecredit3", vc).Value = ds.Tables(0).Rows(i)("Pricecredit" & j).ToString
                                        dgData3("Notecredit3", vc).Value = ds.Tables(0).Rows(i)("Notecredit" & j).ToString
                                        dgData3("Quantitycredit3", vc).Value = ds.Tables(0).Rows(i)("Quantitycredit" & j).ToString
                                        dgData3("paycheckcredit3", vc).Value = ds.Tables(0).Rows(i)("paycheckcredit" & j).ToString

                                        dgdStatement.Rows.Add(1)
                                        If ds_male.Tables(0).Rows.Count > 0 Then dgdStatement("customer", vc + z).Value = ds_male.Tables(0).Rows(0)("company").ToString
                                        dgdStatement("ref", vc).Value = ds.Tables(0).Rows(i)("ref").ToString
                                        dgdStatement("master", vc + z).Value = ds.Tables(0).Rows(i)("mbl").ToString
                                        dgdStatement("house", vc + z).Value = ds.Tables(0).Rows(i)("hbl").ToString
                                        dgdStatement("vesselvoy", vc).Value = ds.Tables(0).Rows(i)("vessel").ToString & "/" & ds.Tables(0).Rows(i)("voyage").ToString
                                        dgdStatement("etd", vc + z).Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                        dgdStatement("remarks", vc + z).Value = ds.Tables(0).Rows(i)("Itemscredit" & j).ToString
                                        dgdStatement("creditvnd", vc + z).Value = ds.Tables(0).Rows(i)("Pricetruocthuecredit" & j).ToString
                                        dgdStatement("Curr", vc + z).Value = ds.Tables(0).Rows(i)("Currencycredit" & j).ToString
                                        '*****************************************
                                        strcom = "SELECT * "
                                        strcom = strcom & "FROM dalnorel_tamcongno "
                                        rsState.Open(strcom, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
                                        With rsState
                                            .AddNew()
                                            .Fields("id").Value = uniqueidentifier.NewId
                                            If ds_male.Tables(0).Rows.Count > 0 Then .Fields("customer").Value = ds_male.Tables(0).Rows(0)("company").ToString
                                            .Fields("ref").Value = ds.Tables(0).Rows(i)("ref").ToString
                                            .Fields("MBL").Value = ds.Tables(0).Rows(i)("mbl").ToString
                                            .Fields("HBL").Value = ds.Tables(0).Rows(i)("hbl").ToString
                                            .Fields("vessel").Value = ds.Tables(0).Rows(i)("vessel").ToString & "/" & ds.Tables(0).Rows(i)("voyage").ToString
                                            .Fields("ngay").Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                            .Fields("remarks").Value = ds.Tables(0).Rows(i)("Itemscredit" & j).ToString
                                            ' VND credits land in creditvnd, the fourth amount
                                            ' column. Each table row therefore has at most one of
                                            ' the four amount fields set by this handler.
                                            .Fields("creditvnd").Value = ds.Tables(0).Rows(i)("Pricetruocthuecredit" & j).ToString
                                            .Fields("cur").Value = ds.Tables(0).Rows(i)("Currencycredit" & j).ToString
                                            .Fields("baocao").Value = "L"

                                            .Update()
                                        End With
                                        rsState.Close()
                                        '*************************************************************
                                        vc = vc + 1
                                    End If
                                End If
                            Else
                                ' Single-customer filter for VND credits, using the same
                                ' FindValueID comparison as the other three passes.
                                If ds.Tables(0).Rows(i)("CustomerIDcredit" & j).ToString = FindValueID(cboagencyname, cboagencyname.Text) Then
                                    If UCase(ds.Tables(0).Rows(i)("Currencycredit" & j).ToString) = "VND" Then
                                        If UCase(ds.Tables(0).Rows(i)("paycheckcredit" & j).ToString) = paycheck Then
                                            dgData3.Rows.Add(1)
                                            dgData3("bl_id3", vc).Value = ds.Tables(0).Rows(i)("logistics_id").ToString
                                            mystr = " select * from customer where customer_id='" & Replace(ds.Tables(0).Rows(i)("CustomerIDcredit" & j).ToString, "'", "''") & "'"
                                            ds_male = ReadDataSet(mystr)
                                            If ds_male.Tables(0).Rows.Count > 0 Then
                                                dgData3("tenkhachhang3", vc).Value = ds_male.Tables(0).Rows(0)("company").ToString
                                            End If
                                            dgData3("billno3", vc).Value = ds.Tables(0).Rows(i)("mbl").ToString
                                            dgData3("fileno3", vc).Value = ds.Tables(0).Rows(i)("ref").ToString
                                            dgData3("billnophu3", vc).Value = ds.Tables(0).Rows(i)("hbl").ToString
                                            dgData3("date_of_issue3", vc).Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                            dgData3("salename3", vc).Value = ds.Tables(0).Rows(i)("salecode").ToString
                                            dgData3("creditno3", vc).Value = ds.Tables(0).Rows(i)("nocredit").ToString
                                            'nt tongCredit
                                            dgData3("CustomerIDcredit3", vc).Value = ds.Tables(0).Rows(i)("CustomerIDcredit" & j).ToString
                                            dgData3("Itemscredit3", vc).Value = ds.Tables(0).Rows(i)("Itemscredit" & j).ToString
                                            dgData3("Currencycredit3", vc).Value = ds.Tables(0).Rows(i)("Currencycredit" & j).ToString
                                            dgData3("CONTAINER_TYPEcredit3", vc).Value = ds.Tables(0).Rows(i)("CONTAINER_TYPEcredit" & j).ToString
                                            dgData3("UnitPricecredit3", vc).Value = ds.Tables(0).Rows(i)("UnitPricecredit" & j).ToString
                                            dgData3("Pricetruocthuecredit3", vc).Value = ds.Tables(0).Rows(i)("Pricetruocthuecredit" & j).ToString
                                            dgData3("taxpricecredit3", vc).Value = ds.Tables(0).Rows(i)("taxpricecredit" & j).ToString
                                            dgData3("Pricecredit3", vc).Value = ds.Tables(0).Rows(i)("Pricecredit" & j).ToString
                                            dgData3("Notecredit3", vc).Value = ds.Tables(0).Rows(i)("Notecredit" & j).ToString
                                            dgData3("Quantitycredit3", vc).Value = ds.Tables(0).Rows(i)("Quantitycredit" & j).ToString
                                            dgData3("paycheckcredit3", vc).Value = ds.Tables(0).Rows(i)("paycheckcredit" & j).ToString

                                            dgdStatement.Rows.Add(1)
                                            If ds_male.Tables(0).Rows.Count > 0 Then dgdStatement("customer", vc + z).Value = ds_male.Tables(0).Rows(0)("company").ToString
                                            dgdStatement("ref", vc).Value = ds.Tables(0).Rows(i)("ref").ToString
                                            dgdStatement("master", vc + z).Value = ds.Tables(0).Rows(i)("mbl").ToString
                                            dgdStatement("house", vc + z).Value = ds.Tables(0).Rows(i)("hbl").ToString
                                            dgdStatement("vesselvoy", vc).Value = ds.Tables(0).Rows(i)("vessel").ToString & "/" & ds.Tables(0).Rows(i)("voyage").ToString
                                            dgdStatement("etd", vc + z).Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                            dgdStatement("remarks", vc + z).Value = ds.Tables(0).Rows(i)("Itemscredit" & j).ToString
                                            dgdStatement("creditvnd", vc + z).Value = ds.Tables(0).Rows(i)("Pricetruocthuecredit" & j).ToString
                                            dgdStatement("Curr", vc + z).Value = ds.Tables(0).Rows(i)("Currencycredit" & j).ToString
                                            '*****************************************
                                            strcom = "SELECT * "
                                            strcom = strcom & "FROM dalnorel_tamcongno "
                                            rsState.Open(strcom, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
                                            With rsState
                                                .AddNew()
                                                .Fields("id").Value = uniqueidentifier.NewId
                                                If ds_male.Tables(0).Rows.Count > 0 Then .Fields("customer").Value = ds_male.Tables(0).Rows(0)("company").ToString
                                                .Fields("ref").Value = ds.Tables(0).Rows(i)("ref").ToString
                                                .Fields("MBL").Value = ds.Tables(0).Rows(i)("mbl").ToString
                                                .Fields("HBL").Value = ds.Tables(0).Rows(i)("hbl").ToString
                                                .Fields("vessel").Value = ds.Tables(0).Rows(i)("vessel").ToString & "/" & ds.Tables(0).Rows(i)("voyage").ToString
                                                .Fields("ngay").Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                                .Fields("remarks").Value = ds.Tables(0).Rows(i)("Itemscredit" & j).ToString
                                                .Fields("creditvnd").Value = ds.Tables(0).Rows(i)("Pricetruocthuecredit" & j).ToString
                                                .Fields("cur").Value = ds.Tables(0).Rows(i)("Currencycredit" & j).ToString
                                                .Fields("baocao").Value = "L"

                                                .Update()
                                            End With
                                            rsState.Close()
                                            '*************************************************************

                                            vc = vc + 1
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next

                Next
                '--------13.08.2012--Start-----------------------------------------------------------
                InsertAutoNumberToGrid(dgData3)
                dgData3.Refresh()
                dgData3.Rows.Add(1)

                Dim Pricetruocthuecredit3, taxpricecredit3, pricecredit3 As Double
                Pricetruocthuecredit3 = 0
                taxpricecredit3 = 0
                pricecredit3 = 0

                j = dgData3.RowCount() - 2
                dgData3("UnitPricecredit3", j).Value = "Amount"

                For i = 0 To dgData3.Rows.Count - 3
                    If IsNothing(dgData3("Pricetruocthuecredit3", i).Value) = False Then
                        Pricetruocthuecredit3 = Pricetruocthuecredit3 + CDbl(dgData3("Pricetruocthuecredit3", i).Value)
                    End If
                    If IsNothing(dgData3("taxpricecredit3", i).Value) = False Then
                        taxpricecredit3 = taxpricecredit3 + CDbl(dgData3("taxpricecredit3", i).Value)
                    End If
                    If IsNothing(dgData3("pricecredit3", i).Value) = False Then
                        pricecredit3 = pricecredit3 + CDbl(dgData3("pricecredit3", i).Value)
                    End If
                Next
                dgData3("Pricetruocthuecredit3", j).Value = FormatNumber(Pricetruocthuecredit3, 2)
                dgData3("taxpricecredit3", j).Value = FormatNumber(taxpricecredit3, 2)
                dgData3("pricecredit3", j).Value = FormatNumber(pricecredit3, 2)
                ' Last of the four OB totals, taken from the Pricecredit column of dgData3.
                TongCreditVNDOB = pricecredit3

            Else
                dgData3.Rows.Clear()
            End If
            ''--------13.08.2012--End-------------------------------------------------------------

            txtsum1USD.Text = FormatNumber(TongDebitUSDOB - TongCreditUSDOB, 2)
            ' Each balance is debit minus credit in one currency, taken from the raw totals.
            ' Example: VND debits 5,000,000 and credits 1,200,000 give "3,800,000.00". A negative
            ' result means credits exceed debits.
            txtsum1VND.Text = FormatNumber(TongDebitVNDOB - TongCreditVNDOB, 2)
            ' Everything the passes wrote into the statement grid is discarded here. From this
            ' point the grid holds only what the table gives back.
            dgdStatement.Rows.Clear()

            Dim ds_statement As New DataSet
            vc = 0
            ' Read-back is ordered by customer name, so all charges for one company appear
            ' together, whatever pass or shipment they came from.
            mystr = "select * from dalnorel_tamcongno where userid ='" & Replace(Variable.strUserId, "'", "''") & "' and baocao='L' order by customer "
            ds_statement = ReadDataSet(mystr)


            ' When no slot was accepted, the grid stays empty apart from the summary row added
            ' further down.
            If ds_statement.Tables(0).Rows.Count > 0 Then
                For i = 0 To ds_statement.Tables(0).Rows.Count - 1
                    dgdStatement.Rows.Add(1)
                    dgdStatement("customer", vc).Value = ds_statement.Tables(0).Rows(i)("customer").ToString
                    dgdStatement("ref", vc).Value = ds_statement.Tables(0).Rows(i)("ref").ToString
                    dgdStatement("master", vc).Value = ds_statement.Tables(0).Rows(i)("mbl").ToString
                    dgdStatement("house", vc).Value = ds_statement.Tables(0).Rows(i)("hbl").ToString
                    ' The vessel field already holds "vessel/voyage" from the insert, so it is
                    ' shown as is.
                    dgdStatement("vesselvoy", vc).Value = ds_statement.Tables(0).Rows(i)("vessel").ToString
                    dgdStatement("etd", vc).Value = ds_statement.Tables(0).Rows(i)("ngay").ToString
                    dgdStatement("remarks", vc).Value = ds_statement.Tables(0).Rows(i)("remarks").ToString
                    ' FormatNumber converts the text to a number first. Each of the four amount
                    ' fields must therefore read as a number on every row, including the fields
                    ' this handler never set, or the run stops in the Catch.
                    dgdStatement("debit", vc).Value = FormatNumber(ds_statement.Tables(0).Rows(i)("debit").ToString, 2)
                    dgdStatement("debitvnd", vc).Value = FormatNumber(ds_statement.Tables(0).Rows(i)("debitvnd").ToString, 2)
                    dgdStatement("credit", vc).Value = FormatNumber(ds_statement.Tables(0).Rows(i)("credit").ToString, 2)
                    dgdStatement("creditvnd", vc).Value = FormatNumber(ds_statement.Tables(0).Rows(i)("creditvnd").ToString, 2)
                    dgdStatement("Curr", vc).Value = ds_statement.Tables(0).Rows(i)("cur").ToString
                    vc = vc + 1
                Next
            End If

            ' Per-customer totals are rebuilt from scratch on every run.
            dgdTotal.Rows.Clear()
            Dim ds_total As New DataSet
            vc = 0
            ' The amounts are converted to float on the server before summing. SUM skips NULLs, so
            ' a customer with no VND credits still gets a credit-VND total when another amount
            ' column holds values. Rows with no customer name form one group of their own.
            mystr = "select customer,sum(convert(float,debit)) as debit,sum(convert(float,debitvnd)) as debitvnd,sum(convert(float,credit)) as credit,sum(convert(float,creditvnd)) as creditvnd from dalnorel_tamcongno where userid ='" & Replace(Variable.strUserId, "'", "''") & "' and baocao='L' group by customer order by customer "
            ds_total = ReadDataSet(mystr)

            ' One output row per distinct customer name, in name order, matching the order of the
            ' statement.
            If ds_total.Tables(0).Rows.Count > 0 Then
                For i = 0 To ds_total.Tables(0).Rows.Count - 1
                    dgdTotal.Rows.Add(1)
                    dgdTotal("customer_", vc).Value = ds_total.Tables(0).Rows(i)("customer").ToString
                    dgdTotal("debit_", vc).Value = FormatNumber(ds_total.Tables(0).Rows(i)("debit").ToString, 2)
                    dgdTotal("debitvnd_", vc).Value = FormatNumber(ds_total.Tables(0).Rows(i)("debitvnd").ToString, 2)
                    dgdTotal("credit_", vc).Value = FormatNumber(ds_total.Tables(0).Rows(i)("credit").ToString, 2)
                    dgdTotal("creditvnd_", vc).Value = FormatNumber(ds_total.Tables(0).Rows(i)("creditvnd").ToString, 2)
                    vc = vc + 1
                Next
            End If
            ' The text in txtsum1USD is parsed and formatted again. "1,234.50" becomes 1234.5 and
            ' then "1,234.50". This round trip relies on CDbl and FormatNumber using the same
            ' current culture.
            TXTSUMUSD.Text = FormatNumber((CDbl(txtsum1USD.Text)), 2)
            TXTSUMVND.Text = FormatNumber((CDbl(txtsum1VND.Text)), 2)

            Dim sumD, sumDVND, sumC, sumCVND As Double
            sumD = 0 : sumDVND = 0
            sumC = 0 : sumCVND = 0
            ' The summary row is appended even when the statement is empty. In that case z is 0,
            ' the loop below does nothing, and all four totals read 0.00.
            dgdStatement.Rows.Add(1)
            ' Same placeholder arithmetic as the detail grids. With 4 read-back rows, plus
            ' summary, plus placeholder, the count is 6 and z = 4.
            z = dgdStatement.RowCount() - 2
            dgdStatement("remarks", z).Value = "Amount"
            ' Sums the formatted strings read back from the table. CDbl accepts the grouping
            ' separators FormatNumber put in. With 6 rows, i runs 0 to 3.
            For i = 0 To dgdStatement.Rows.Count - 3
                If IsNothing(dgdStatement("debit", i).Value) = False Then
                    sumD = sumD + CDbl(dgdStatement("debit", i).Value)
                End If
                If IsNothing(dgdStatement("debitvnd", i).Value) = False Then
                    sumDVND = sumDVND + CDbl(dgdStatement("debitvnd", i).Value)
                End If

                If IsNothing(dgdStatement("credit", i).Value) = False Then
                    sumC = sumC + CDbl(dgdStatement("credit", i).Value)
                End If
                If IsNothing(dgdStatement("creditvnd", i).Value) = False Then
                    sumCVND = sumCVND + CDbl(dgdStatement("creditvnd", i).Value)
                End If
            Next
            ' These four totals come from the Pricetruocthue values stored in the table, not from
            ' the OB totals that fill the balance boxes.
            dgdStatement("debit", z).Value = FormatNumber(sumD, 2)
            dgdStatement("debitvnd", z).Value = FormatNumber(sumDVND, 2)
            dgdStatement("credit", z).Value = FormatNumber(sumC, 2)
            dgdStatement("creditvnd", z).Value = FormatNumber(sumCVND, 2)

            ' Here the numbering runs after the summary row is added. In the detail grids it ran
            ' before their summary rows.
            InsertAutoNumberToGrid(dgdStatement)
            InsertAutoNumberToGrid(dgdTotal)
        Catch ex As Exception
            ' After an error, rows already inserted stay in dalnorel_tamcongno for this user until
            ' the delete at the start of the next run.
            DisplayMessage(True, Err.Description, "", MessageBoxIcon.Exclamation)
            ' rsState is closed inside the passes only after a successful Update. An exception
            ' between an Open and that Close therefore reaches this point with the recordset still
            ' open.
            CloseRecordset(rsState)
        End Try
    End Sub
#End Region
End Class

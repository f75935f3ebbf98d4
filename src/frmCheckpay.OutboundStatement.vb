' Builds an outbound statement for a date range. The handler empties the user's rows in the
' dalnorel_tamcongno ledger and reads the outbound shipments in that range. It then walks twenty
' numbered debit slots, and after that twenty credit slots, for each shipment. Each used slot
' becomes a row in dgData or dgData2 and also one inserted ledger row, and both grids get a totals
' row. After inbound() returns, dgdStatement and dgdTotal are rebuilt from grouped ledger queries,
' with each ref's profit marked. The delete must run before any insert, and the grouped reads
' after both passes and inbound().
Imports System.Data.SqlClient
Imports System.Globalization
Imports ADODB
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Partial Public Class frmCheckpay
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole build in one pass under one outer Try, so an error at any step skips every
    ''' later step, and grid rows and ledger rows already written stay as they are. The slot passes
    ''' fill the form grids and the ledger. The summaries after inbound() read only the ledger,
    ''' never the grids.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As System.EventArgs) Handles Button2.Click
        ' One ADODB recordset is shared by all four insert blocks. Each block opens it, adds one
        ' row and closes it, and the Catch at the end hands it to CloseRecordset in case an error
        ' left it open.
        Dim RecAddTo As New ADODB.Recordset
        Try
            Dim cmdDelete As New ADODB.Command
            cmdDelete.ActiveConnection = strconn
            ' Empties this user's part of the temporary ledger before refilling it. Every later
            ' read of dalnorel_tamcongno filters on the same userid.
            cmdDelete.CommandText = "delete from dalnorel_tamcongno where userid='" & Replace(strUserId, "'", "''") & "' "
            cmdDelete.Execute()
            ' Form-level totals are zeroed on every click so figures from an earlier run do not
            ' carry into this one. Within this method only TongDebitUSDOB and TongCreditUSDOB are
            ' assigned again, from the debit and credit grid sums.
            t1usd = 0
            t1vnd = 0
            t2usd = 0
            t2vnd = 0
            t1usdi = 0
            t1vndi = 0
            t2usdi = 0
            t2vndi = 0
            Me.rowS = 0

            TongDebitUSDOB = 0
            TongDebitVNDOB = 0
            TongCreditUSDOB = 0
            TongCreditVNDOB = 0
            TongDebitUSDIB = 0
            TongDebitVNDIB = 0
            TongCreditUSDIB = 0
            TongCreditVNDIB = 0
            ' Clearing here gives the debit pass an empty statement grid, so its rows line up
            ' index for index with dgData. The grid is cleared again after inbound() and rebuilt
            ' from the ledger.
            dgdStatement.Rows.Clear()
            Dim KHid, strsql As String
            Dim osIds As DataSet = New DataSet
            Dim ds, dsCustomer As DataSet
            Dim osCustomerDebit As DataSet = New DataSet
            Dim osCustomerCredit As DataSet = New DataSet
            ' Outside date-range mode an agency must be chosen. With none, only dgData is cleared
            ' before returning. The ledger delete and the statement clear have already run by
            ' then, while dgData2 and dgdTotal keep their rows from the previous run.
            If chkFromTo.Checked = False Then
                If Me.cboagencyname.Text = "" Then
                    Me.dgData.Rows.Clear()
                    Return
                Else

                End If
            End If
            Dim strthanhtoan As String

            If Me.chkThanhtoan.Checked = True Then
                strthanhtoan = "TRUE"
            Else
                strthanhtoan = "FALSE"
            End If
            If Me.chkFromTo.Checked = True Then
                ' Both modes run the same date-range query, and the customer filter is applied per
                ' charge slot below. The dates are sent as yyyyMMdd, which the server reads the
                ' same under any date setting.
                strsql = " select * from outbound where  convert(datetime,SAILINGDATE) between '" & Me.dtpFrom.Value.Date.ToString("yyyyMMdd", CultureInfo.InvariantCulture) & "' and  '" & Me.dtpto.Value.Date.ToString("yyyyMMdd", CultureInfo.InvariantCulture) & "' and continued=1 order by convert(datetime,SAILINGDATE) "

            Else

                strsql = " select * from outbound where  convert(datetime,SAILINGDATE) between '" & Me.dtpFrom.Value.Date.ToString("yyyyMMdd", CultureInfo.InvariantCulture) & "' and  '" & Me.dtpto.Value.Date.ToString("yyyyMMdd", CultureInfo.InvariantCulture) & "' and continued=1 order by convert(datetime,SAILINGDATE) "
            End If
            Dim osCustomers As DataSet = New DataSet
            Dim strCustomers As String
            Dim str As String

            ' ds holds one row per continued outbound shipment in the range, oldest sailing date
            ' first. The debit pass and the credit pass both walk it, so the query runs once for
            ' both.
            ds = ReadDataSet(strsql)
            Dim j As Integer
            ' j2 is the next row index to write in dgData and dgdStatement. It grows only when a
            ' slot is taken, so grid rows stay contiguous however many slots are empty. It is
            ' reset to 0 before the credit pass.
            Dim j2 As Integer = 0
            Dim i As Integer
            If ds.Tables(0).Rows.Count > 0 Then
                dgData.Rows.Clear()
                ' Each shipment row carries twenty numbered copies of every slot field, and the
                ' column name is built by appending the slot number. With i = 3 the code reads
                ' QuantityDebit3, CustomerIDdebit3, Pricedebit3 and so on. A column missing for
                ' any number makes Item throw and ends the run in the outer Catch.
                For j = 0 To ds.Tables(0).Rows.Count - 1


                    For i = 1 To 20


                        ' A slot counts as used only when its quantity text is not empty. A
                        ' database null turns into an empty string through ToString, so a slot
                        ' with prices but a null or blank quantity is skipped entirely.
                        If ds.Tables(0).Rows(j).Item("QuantityDebit" & i).ToString() <> "" Then
                            ' Date-range mode takes every used debit slot, whatever customer it
                            ' belongs to.
                            If chkFromTo.Checked = True Then
                                ' Rows.Add inserts ahead of the grid's new-row placeholder, so the
                                ' added row sits at index j2. dgData was cleared before the loop
                                ' and gains rows only here and in the filtered branch below.
                                Me.dgData.Rows.Add(1)
                                dgData.Item("bl_id", j2).Value = ds.Tables(0).Rows(j).Item("blob_id").ToString()
                                osCustomers = New DataSet
                                ' The row's Tag holds the slot number, 1 to 20, that its cells
                                ' were read from, since no cell of the row stores that number.
                                dgData.Rows(j2).Tag = i
                                Try


                                    ' When the id is empty or the lookup throws, osCustomers is
                                    ' the table-less DataSet set just before this Try, so
                                    ' reading Tables(0) throws and the surrounding Try skips the
                                    ' name. The customer written to the statement and the ledger
                                    ' below comes from whatever osCustomers holds at that point.
                                    If ds.Tables(0).Rows(j).Item("CustomerIDdebit" & i).ToString() <> "" Then
                                        ' The id is put between quotes with each apostrophe
                                        ' doubled, so an id containing an apostrophe stays one
                                        ' literal. Only the company of the first returned customer
                                        ' row is used.
                                        strCustomers = " select * from customer where customer_id='" & Replace(ds.Tables(0).Rows(j).Item("CustomerIDdebit" & i).ToString(), "'", "''") & "'"
                                        osCustomers = ReadDataSet(strCustomers)
                                        If osCustomers.Tables(0).Rows.Count > 0 Then
                                            dgData.Item("tenkhachhang", j2).Value = osCustomers.Tables(0).Rows(0).Item("company").ToString()
                                        End If

                                    End If
                                Catch ex As Exception

                                End Try

                                ' The remaining cells are copied as text. Shipment-level fields
                                ' such as mblmawb and ref repeat on every slot row of that
                                ' shipment, and slot fields come from the column numbered i.
                                ' Nothing is parsed here, so amounts appear exactly as stored.
                                dgData.Item("billno", j2).Value = ds.Tables(0).Rows(j).Item("mblmawb").ToString()
                                dgData.Item("fileno", j2).Value = ds.Tables(0).Rows(j).Item("ref").ToString()
                                dgData.Item("billnophu", j2).Value = ds.Tables(0).Rows(j).Item("hblhawb").ToString()
                                ' date_of_issue takes the sailingDate text unchanged, the same
                                ' field the range query converts and filters on.
                                dgData.Item("date_of_issue", j2).Value = ds.Tables(0).Rows(j).Item("sailingDate").ToString()
                                dgData.Item("salename", j2).Value = ds.Tables(0).Rows(j).Item("salecode").ToString()
                                dgData.Item("debitno", j2).Value = ds.Tables(0).Rows(j).Item("nodebit").ToString()
                                dgData.Item("CustomerIDdebit", j2).Value = ds.Tables(0).Rows(j).Item("CustomerIDdebit" & i).ToString()
                                dgData.Item("Itemsdebit", j2).Value = ds.Tables(0).Rows(j).Item("Itemsdebit" & i).ToString()
                                dgData.Item("CurrencyDebit", j2).Value = ds.Tables(0).Rows(j).Item("CurrencyDebit" & i).ToString()
                                dgData.Item("CONTAINER_TYPEdebit", j2).Value = ds.Tables(0).Rows(j).Item("CONTAINER_TYPEdebit" & i).ToString()
                                dgData.Item("UnitPriceDebit", j2).Value = ds.Tables(0).Rows(j).Item("UnitPriceDebit" & i).ToString()
                                dgData.Item("Pricetruocthuedebit", j2).Value = ds.Tables(0).Rows(j).Item("Pricetruocthuedebit" & i).ToString()
                                dgData.Item("taxpricedebit", j2).Value = ds.Tables(0).Rows(j).Item("taxpricedebit" & i).ToString()
                                dgData.Item("Pricedebit", j2).Value = ds.Tables(0).Rows(j).Item("Pricedebit" & i).ToString()
                                dgData.Item("tigiadebit", j2).Value = ds.Tables(0).Rows(j).Item("tigiadebit" & i).ToString()
                                dgData.Item("Notedebit", j2).Value = ds.Tables(0).Rows(j).Item("Notedebit" & i).ToString()
                                dgData.Item("Quantitydebit", j2).Value = ds.Tables(0).Rows(j).Item("Quantitydebit" & i).ToString()

                                ' paycheckdebit is copied as text along with the slot's other
                                ' fields, and this method does not filter on it.
                                dgData.Item("paycheckdebit", j2).Value = ds.Tables(0).Rows(j).Item("paycheckdebit" & i).ToString()
                                dgData.Item("ngaydebit", j2).Value = ds.Tables(0).Rows(j).Item("ngaydebit" & i).ToString()
                                dgData.Item("ngayHOADONdebit", j2).Value = ds.Tables(0).Rows(j).Item("ngayHOADONdebit" & i).ToString()

                                ' The statement row added here shares index j2 with the dgData
                                ' row, since both grids started empty. These slot-level rows are
                                ' temporary, because dgdStatement is cleared after inbound() and
                                ' rebuilt.
                                dgdStatement.Rows.Add(1)


                                ' When osCustomers has no table, the read throws and the Catch
                                ' swallows it. The customer cell stays empty while the rest of the
                                ' row is still filled.
                                Try

                                    If osCustomers.Tables(0).Rows.Count > 0 Then
                                        dgdStatement.Item("customer", j2).Value = osCustomers.Tables(0).Rows(0).Item("company").ToString()
                                    End If

                                Catch ex As Exception

                                End Try
                                dgdStatement.Item("ref", j2).Value = ds.Tables(0).Rows(j).Item("ref").ToString()
                                dgdStatement.Item("master", j2).Value = ds.Tables(0).Rows(j).Item("mblmawb").ToString()
                                dgdStatement.Item("house", j2).Value = ds.Tables(0).Rows(j).Item("hblhawb").ToString()
                                ' vessel and voyage are joined with a slash, so vessel ALPHA and
                                ' voyage 12 give ALPHA/12, and two empty values give "/". The
                                ' ledger row below stores the same joined text.
                                dgdStatement.Item("vesselvoy", j2).Value = ds.Tables(0).Rows(j).Item("vessel").ToString() & "/" & ds.Tables(0).Rows(j).Item("voyage").ToString()
                                dgdStatement.Item("etd", j2).Value = ds.Tables(0).Rows(j).Item("sailingDate").ToString()
                                dgdStatement.Item("remarks", j2).Value = ds.Tables(0).Rows(j).Item("Itemsdebit" & i).ToString()
                                dgdStatement.Item("debit", j2).Value = ds.Tables(0).Rows(j).Item("Pricetruocthuedebit" & i).ToString()
                                dgdStatement.Item("tigiadebit_", j2).Value = ds.Tables(0).Rows(j).Item("tigiadebit" & i).ToString()
                                ' The credit rate of the same slot number is shown beside the
                                ' debit rate, so a debit row also carries the tigiacredit value of
                                ' its slot.
                                dgdStatement.Item("tigiacredit_", j2).Value = ds.Tables(0).Rows(j).Item("tigiacredit" & i).ToString()
                                dgdStatement.Item("Curr", j2).Value = ds.Tables(0).Rows(j).Item("CurrencyDebit" & i).ToString()
                                dgdStatement.Item("datedebit", j2).Value = ds.Tables(0).Rows(j).Item("ngaydebit" & i).ToString()
                                dgdStatement.Item("datehoadondebit", j2).Value = ds.Tables(0).Rows(j).Item("ngayhoadondebit" & i).ToString()
                                ' Opening on the whole table with a dynamic cursor and optimistic
                                ' locking gives an updatable recordset, which AddNew and Update
                                ' need. No existing rows are read, and the recordset is opened and
                                ' closed once per taken slot.
                                str = "SELECT * "
                                str += "FROM dalnorel_tamcongno "

                                RecAddTo.Open(str, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                                With RecAddTo
                                    .AddNew()
                                    ' The id column is filled from uniqueidentifier.NewId on every
                                    ' insert. This method never reads the id back.
                                    .Fields("id").Value = uniqueidentifier.NewId
                                    ' The customer field sits in its own Try, so a failed or
                                    ' skipped lookup leaves it unset and the row is still inserted
                                    ' with the remaining fields.
                                    Try
                                        .Fields("customer").Value = osCustomers.Tables(0).Rows(0).Item("company").ToString()
                                    Catch ex As Exception

                                    End Try

                                    ' Every value goes in as text. The grouped queries later apply
                                    ' convert(float, ...) to the amount columns and
                                    ' convert(datetime, ...) to ngay, so these texts have to be
                                    ' convertible by the server for those queries to work.
                                    .Fields("ref").Value = ds.Tables(0).Rows(j).Item("ref").ToString()
                                    .Fields("MBL").Value = ds.Tables(0).Rows(j).Item("mblmawb").ToString()
                                    .Fields("HBL").Value = ds.Tables(0).Rows(j).Item("hblhawb").ToString()
                                    .Fields("vessel").Value = ds.Tables(0).Rows(j).Item("vessel").ToString() & "/" & ds.Tables(0).Rows(j).Item("voyage").ToString()
                                    .Fields("ngay").Value = ds.Tables(0).Rows(j).Item("sailingDate").ToString()
                                    .Fields("remarks").Value = ds.Tables(0).Rows(j).Item("Itemsdebit" & i).ToString()
                                    .Fields("debit").Value = ds.Tables(0).Rows(j).Item("Pricetruocthuedebit" & i).ToString()
                                    .Fields("tigiadebit").Value = ds.Tables(0).Rows(j).Item("tigiadebit" & i).ToString()
                                    .Fields("cur").Value = ds.Tables(0).Rows(j).Item("CurrencyDebit" & i).ToString()
                                    ' Every row this method inserts, debit or credit, is written
                                    ' with baocao set to N.
                                    .Fields("baocao").Value = "N"
                                    .Fields("Ngaydebit").Value = ds.Tables(0).Rows(j).Item("ngaydebit" & i).ToString()
                                    .Fields("Ngayhoadondebit").Value = ds.Tables(0).Rows(j).Item("ngayhoadondebit" & i).ToString()
                                    ' remarksbc comes from the shipment's own remarks column, not
                                    ' a slot column, so all slots of one shipment carry the same
                                    ' text. The rebuilt statement shows it as Remarks_Lo.
                                    .Fields("remarksbc").Value = ds.Tables(0).Rows(j).Item("remarks").ToString()
                                    ' Update commits the new row. The recordset is closed right
                                    ' after because ADODB will not open a recordset that is
                                    ' already open, and the next slot calls Open again.
                                    .Update()

                                End With
                                RecAddTo.Close()
                                ' Advanced only after a row exists in both grids and in the
                                ' ledger, keeping the next slot on a fresh index.
                                j2 = j2 + 1
                            Else
                                ' Outside date-range mode a slot is taken only when its customer
                                ' id equals what FindValueID returns for the agency combo's text.
                                ' A slot with an empty id is dropped unless that returned id is
                                ' empty as well.
                                If ds.Tables(0).Rows(j).Item("CustomerIDdebit" & i).ToString() = FindValueID(cboagencyname, cboagencyname.Text) Then
                                    ' This branch fills dgData, dgdStatement and the ledger with
                                    ' the same cells and fields as the date-range branch above, so
                                    ' a column added or renamed there has to be changed here too.
                                    Me.dgData.Rows.Add(1)
                                    dgData.Item("bl_id", j2).Value = ds.Tables(0).Rows(j).Item("blob_id").ToString()
                                    osCustomers = New DataSet
                                    dgData.Rows(j2).Tag = i
                                    Try


                                        If ds.Tables(0).Rows(j).Item("CustomerIDdebit" & i).ToString() <> "" Then
                                            strCustomers = " select * from customer where customer_id='" & Replace(ds.Tables(0).Rows(j).Item("CustomerIDdebit" & i).ToString(), "'", "''") & "'"
                                            osCustomers = ReadDataSet(strCustomers)
                                            If osCustomers.Tables(0).Rows.Count > 0 Then
                                                dgData.Item("tenkhachhang", j2).Value = osCustomers.Tables(0).Rows(0).Item("company").ToString()
                                            End If

                                        End If
                                    Catch ex As Exception

                                    End Try

                                    dgData.Item("billno", j2).Value = ds.Tables(0).Rows(j).Item("mblmawb").ToString()
                                    dgData.Item("fileno", j2).Value = ds.Tables(0).Rows(j).Item("ref").ToString()
                                    dgData.Item("billnophu", j2).Value = ds.Tables(0).Rows(j).Item("hblhawb").ToString()
                                    dgData.Item("date_of_issue", j2).Value = ds.Tables(0).Rows(j).Item("sailingDate").ToString()
                                    dgData.Item("salename", j2).Value = ds.Tables(0).Rows(j).Item("salecode").ToString()
                                    dgData.Item("debitno", j2).Value = ds.Tables(0).Rows(j).Item("nodebit").ToString()
                                    dgData.Item("CustomerIDdebit", j2).Value = ds.Tables(0).Rows(j).Item("CustomerIDdebit" & i).ToString()
                                    dgData.Item("Itemsdebit", j2).Value = ds.Tables(0).Rows(j).Item("Itemsdebit" & i).ToString()
                                    dgData.Item("CurrencyDebit", j2).Value = ds.Tables(0).Rows(j).Item("CurrencyDebit" & i).ToString()
                                    dgData.Item("CONTAINER_TYPEdebit", j2).Value = ds.Tables(0).Rows(j).Item("CONTAINER_TYPEdebit" & i).ToString()
                                    dgData.Item("UnitPriceDebit", j2).Value = ds.Tables(0).Rows(j).Item("UnitPriceDebit" & i).ToString()
                                    dgData.Item("Pricetruocthuedebit", j2).Value = ds.Tables(0).Rows(j).Item("Pricetruocthuedebit" & i).ToString()
                                    dgData.Item("tigiadebit", j2).Value = ds.Tables(0).Rows(j).Item("tigiadebit" & i).ToString()
                                    dgData.Item("taxpricedebit", j2).Value = ds.Tables(0).Rows(j).Item("taxpricedebit" & i).ToString()
                                    dgData.Item("Pricedebit", j2).Value = ds.Tables(0).Rows(j).Item("Pricedebit" & i).ToString()
                                    dgData.Item("Notedebit", j2).Value = ds.Tables(0).Rows(j).Item("Notedebit" & i).ToString()
                                    dgData.Item("Quantitydebit", j2).Value = ds.Tables(0).Rows(j).Item("Quantitydebit" & i).ToString()
                                    dgData.Item("paycheckdebit", j2).Value = ds.Tables(0).Rows(j).Item("paycheckdebit" & i).ToString()
                                    dgData.Item("paycheckdebit", j2).Value = ds.Tables(0).Rows(j).Item("paycheckdebit" & i).ToString()
                                    dgData.Item("ngaydebit", j2).Value = ds.Tables(0).Rows(j).Item("ngaydebit" & i).ToString()
                                    dgData.Item("ngayHOADONdebit", j2).Value = ds.Tables(0).Rows(j).Item("ngayHOADONdebit" & i).ToString()

                                    dgdStatement.Rows.Add(1)


                                    Try

                                        If osCustomers.Tables(0).Rows.Count > 0 Then
                                            dgdStatement.Item("customer", j2).Value = osCustomers.Tables(0).Rows(0).Item("company").ToString()
                                        End If

                                    Catch ex As Exception

                                    End Try
                                    dgdStatement.Item("ref", j2).Value = ds.Tables(0).Rows(j).Item("ref").ToString()
                                    dgdStatement.Item("master", j2).Value = ds.Tables(0).Rows(j).Item("mblmawb").ToString()
                                    dgdStatement.Item("house", j2).Value = ds.Tables(0).Rows(j).Item("hblhawb").ToString()
                                    dgdStatement.Item("vesselvoy", j2).Value = ds.Tables(0).Rows(j).Item("vessel").ToString() & "/" & ds.Tables(0).Rows(j).Item("voyage").ToString()
                                    dgdStatement.Item("etd", j2).Value = ds.Tables(0).Rows(j).Item("sailingDate").ToString()
                                    dgdStatement.Item("remarks", j2).Value = ds.Tables(0).Rows(j).Item("Itemsdebit" & i).ToString()
                                    dgdStatement.Item("debit", j2).Value = ds.Tables(0).Rows(j).Item("Pricetruocthuedebit" & i).ToString()
                                    dgdStatement.Item("tigiadebit_", j2).Value = ds.Tables(0).Rows(j).Item("tigiadebit" & i).ToString()
                                    dgdStatement.Item("tigiacredit_", j2).Value = ds.Tables(0).Rows(j).Item("tigiacredit" & i).ToString()
                                    dgdStatement.Item("Curr", j2).Value = ds.Tables(0).Rows(j).Item("CurrencyDebit" & i).ToString()
                                    dgdStatement.Item("datedebit", j2).Value = ds.Tables(0).Rows(j).Item("ngaydebit" & i).ToString()
                                    dgdStatement.Item("datehoadondebit", j2).Value = ds.Tables(0).Rows(j).Item("ngayhoadondebit" & i).ToString()
                                    str = "SELECT * "
                                    str += "FROM dalnorel_tamcongno "

                                    RecAddTo.Open(str, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                                    With RecAddTo
                                        .AddNew()
                                        .Fields("id").Value = uniqueidentifier.NewId
                                        Try
                                            .Fields("customer").Value = osCustomers.Tables(0).Rows(0).Item("company").ToString()
                                        Catch ex As Exception

                                        End Try

                                        .Fields("ref").Value = ds.Tables(0).Rows(j).Item("ref").ToString()
                                        .Fields("MBL").Value = ds.Tables(0).Rows(j).Item("mblmawb").ToString()
                                        .Fields("HBL").Value = ds.Tables(0).Rows(j).Item("hblhawb").ToString()
                                        .Fields("vessel").Value = ds.Tables(0).Rows(j).Item("vessel").ToString() & "/" & ds.Tables(0).Rows(j).Item("voyage").ToString()
                                        .Fields("ngay").Value = ds.Tables(0).Rows(j).Item("sailingDate").ToString()
                                        .Fields("remarks").Value = ds.Tables(0).Rows(j).Item("Itemsdebit" & i).ToString()
                                        .Fields("debit").Value = ds.Tables(0).Rows(j).Item("Pricetruocthuedebit" & i).ToString()
                                        .Fields("cur").Value = ds.Tables(0).Rows(j).Item("CurrencyDebit" & i).ToString()
                                        .Fields("baocao").Value = "N"
                                        .Fields("tigiadebit").Value = ds.Tables(0).Rows(j).Item("tigiadebit" & i).ToString()
                                        .Fields("Ngaydebit").Value = ds.Tables(0).Rows(j).Item("ngaydebit" & i).ToString()
                                        .Fields("Ngayhoadondebit").Value = ds.Tables(0).Rows(j).Item("ngayhoadondebit" & i).ToString()
                                        .Fields("remarksbc").Value = ds.Tables(0).Rows(j).Item("remarks").ToString()
                                        .Update()

                                    End With
                                    RecAddTo.Close()
                                    j2 = j2 + 1
                                End If
                            End If
                        End If

                    Next
                Next

                ' InsertAutoNumberToGrid runs before the totals row is appended, so the totals row
                ' is not yet in the grid at that call.
                InsertAutoNumberToGrid(dgData)
                Me.dgData.Refresh()
                ' The totals row goes in front of the placeholder, so RowCount - 2 is its index.
                ' With five slot rows RowCount is 7, iC is 5, and the sum loop runs i from 0 to 4.
                Me.dgData.Rows.Add(1)
                Dim sumUnitPriceDebit, sumTaxpricedebit, sumPricedebit As Double
                sumUnitPriceDebit = 0
                sumTaxpricedebit = 0
                sumPricedebit = 0

                Dim iC As Integer = Me.dgData.RowCount - 2
                dgData.Item("UnitPriceDebit", iC).Value = "Amount"
                ' Each cell is parsed with CDbl in its own Try. An empty or non-numeric cell
                ' throws and is skipped, so a blank amount counts as nothing instead of stopping
                ' the other sums. Grid column names match without regard to case, so pricedebit
                ' finds the Pricedebit column.
                For i = 0 To Me.dgData.Rows.Count - 3


                    Try
                        ' sumUnitPriceDebit adds up the Pricetruocthuedebit column. The
                        ' UnitPriceDebit cell of the totals row only carries the Amount label.
                        sumUnitPriceDebit = sumUnitPriceDebit + CDbl(dgData.Item("Pricetruocthuedebit", i).Value)
                    Catch ex As Exception

                    End Try

                    Try
                        sumTaxpricedebit = sumTaxpricedebit + CDbl(dgData.Item("taxpricedebit", i).Value)
                    Catch ex As Exception

                    End Try

                    Try
                        sumPricedebit = sumPricedebit + CDbl(dgData.Item("pricedebit", i).Value)
                    Catch ex As Exception

                    End Try

                Next
                ' FormatNumber rounds to two decimals and adds group separators from the current
                ' culture, so a sum of 1234.5 shows as 1,234.50 under an English culture.
                dgData.Item("Pricetruocthuedebit", iC).Value = FormatNumber(sumUnitPriceDebit, 2)
                dgData.Item("taxpricedebit", iC).Value = FormatNumber(sumTaxpricedebit, 2)
                dgData.Item("pricedebit", iC).Value = FormatNumber(sumPricedebit, 2)
                ' TongDebitUSDOB gets the unformatted sum of every debit row, whatever each row's
                ' CurrencyDebit says.
                Me.TongDebitUSDOB = sumUnitPriceDebit
            Else
                dgData.Rows.Clear()
            End If

            ' The credit pass restarts j2 for dgData2. len is the statement's Rows.Count minus
            ' one, the debit rows without the placeholder. With four debit rows len is 4, so index
            ' j2 + len = 4 is the row appended for the first credit slot.
            j2 = 0
            Dim len, i2 As Integer
            len = dgdStatement.Rows.Count - 1
            ' The credit pass walks the same ds rows as the debit pass. dgData2 is cleared here
            ' when shipments exist, or in the Else when none do.
            If ds.Tables(0).Rows.Count > 0 Then
                dgData2.Rows.Clear()
                For j = 0 To ds.Tables(0).Rows.Count - 1

                    For i = 1 To 20


                        ' Same used-slot rule as the debit pass, keyed on the numbered
                        ' Quantitycredit column.
                        If ds.Tables(0).Rows(j).Item("Quantitycredit" & i).ToString() <> "" Then
                            ' Date-range mode takes every used credit slot, whatever its customer.
                            If chkFromTo.Checked = True Then
                                Me.dgData2.Rows.Add(1)
                                dgData2.Item("bl_id2", j2).Value = ds.Tables(0).Rows(j).Item("blob_id").ToString()
                                osCustomers = New DataSet
                                ' Tag records the credit slot number, as in the debit grid.
                                dgData2.Rows(j2).Tag = i
                                Try

                                    If ds.Tables(0).Rows(j).Item("CustomerIDcredit" & i).ToString() <> "" Then
                                        strCustomers = " select * from customer where customer_id='" & Replace(ds.Tables(0).Rows(j).Item("CustomerIDcredit" & i).ToString(), "'", "''") & "'"
                                        osCustomers = ReadDataSet(strCustomers)
                                        If osCustomers.Tables(0).Rows.Count > 0 Then
                                            dgData2.Item("tenkhachhang2", j2).Value = osCustomers.Tables(0).Rows(0).Item("company").ToString()
                                        End If

                                    End If
                                Catch ex As Exception

                                End Try
                                ' Most credit grid columns carry a 2 suffix, but ngayCREDIT and
                                ' tigiacredit do not. These names have to match the columns
                                ' defined on dgData2.
                                dgData2.Item("billno2", j2).Value = ds.Tables(0).Rows(j).Item("mblmawb").ToString()
                                dgData2.Item("fileno2", j2).Value = ds.Tables(0).Rows(j).Item("ref").ToString()
                                dgData2.Item("billnophu2", j2).Value = ds.Tables(0).Rows(j).Item("hblhawb").ToString()
                                dgData2.Item("date_of_issue2", j2).Value = ds.Tables(0).Rows(j).Item("sailingDate").ToString()
                                dgData2.Item("salename2", j2).Value = ds.Tables(0).Rows(j).Item("salecode").ToString()
                                ' nocredit is a shipment-level field, so every credit row of one
                                ' shipment shows the same value.
                                dgData2.Item("creditno2", j2).Value = ds.Tables(0).Rows(j).Item("nocredit").ToString()
                                dgData2.Item("CustomerIDcredit2", j2).Value = ds.Tables(0).Rows(j).Item("CustomerIDcredit" & i).ToString()
                                dgData2.Item("Itemscredit2", j2).Value = ds.Tables(0).Rows(j).Item("Itemscredit" & i).ToString()
                                dgData2.Item("Currencycredit2", j2).Value = ds.Tables(0).Rows(j).Item("Currencycredit" & i).ToString()
                                dgData2.Item("CONTAINER_TYPEcredit2", j2).Value = ds.Tables(0).Rows(j).Item("CONTAINER_TYPEcredit" & i).ToString()
                                dgData2.Item("UnitPricecredit2", j2).Value = ds.Tables(0).Rows(j).Item("UnitPricecredit" & i).ToString()
                                dgData2.Item("Pricetruocthuecredit2", j2).Value = ds.Tables(0).Rows(j).Item("Pricetruocthuecredit" & i).ToString()
                                dgData2.Item("taxpricecredit2", j2).Value = ds.Tables(0).Rows(j).Item("taxpricecredit" & i).ToString()
                                dgData2.Item("Pricecredit2", j2).Value = ds.Tables(0).Rows(j).Item("Pricecredit" & i).ToString()
                                dgData2.Item("Notecredit2", j2).Value = ds.Tables(0).Rows(j).Item("Notecredit" & i).ToString()
                                dgData2.Item("Quantitycredit2", j2).Value = ds.Tables(0).Rows(j).Item("Quantitycredit" & i).ToString()
                                dgData2.Item("paycheckcredit2", j2).Value = ds.Tables(0).Rows(j).Item("paycheckcredit" & i).ToString()
                                dgData2.Item("ngayCREDIT", j2).Value = ds.Tables(0).Rows(j).Item("ngayCREDIT" & i).ToString()
                                dgData2.Item("tigiacredit", j2).Value = ds.Tables(0).Rows(j).Item("tigiacredit" & i).ToString()

                                ' Each taken credit slot also appends one statement row after the
                                ' debit rows. Like the debit rows, these are discarded when the
                                ' statement is rebuilt.
                                dgdStatement.Rows.Add(1)


                                Try

                                    If osCustomers.Tables(0).Rows.Count > 0 Then
                                        dgdStatement.Item("customer", j2 + len).Value = osCustomers.Tables(0).Rows(0).Item("company").ToString()
                                    End If

                                Catch ex As Exception

                                End Try
                                dgdStatement.Item("ref", j2).Value = ds.Tables(0).Rows(j).Item("ref").ToString()
                                dgdStatement.Item("master", j2 + len).Value = ds.Tables(0).Rows(j).Item("mblmawb").ToString()
                                dgdStatement.Item("house", j2 + len).Value = ds.Tables(0).Rows(j).Item("hblhawb").ToString()
                                dgdStatement.Item("vesselvoy", j2).Value = ds.Tables(0).Rows(j).Item("vessel").ToString() & "/" & ds.Tables(0).Rows(j).Item("voyage").ToString()
                                dgdStatement.Item("etd", j2 + len).Value = ds.Tables(0).Rows(j).Item("sailingDate").ToString()
                                dgdStatement.Item("remarks", j2 + len).Value = ds.Tables(0).Rows(j).Item("Itemscredit" & i).ToString()
                                dgdStatement.Item("credit", j2 + len).Value = ds.Tables(0).Rows(j).Item("Pricetruocthuecredit" & i).ToString()
                                dgdStatement.Item("Curr", j2 + len).Value = ds.Tables(0).Rows(j).Item("Currencycredit" & i).ToString()
                                dgdStatement.Item("datecredit", j2).Value = ds.Tables(0).Rows(j).Item("ngaycredit" & i).ToString()

                                str = "SELECT * "
                                str += "FROM dalnorel_tamcongno "

                                ' The credit insert fills credit, tigiacredit and Ngaycredit and
                                ' leaves the debit-side columns unset. Each ledger row this method
                                ' writes therefore holds one debit slot or one credit slot, never
                                ' both.
                                RecAddTo.Open(str, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                                With RecAddTo
                                    .AddNew()
                                    .Fields("id").Value = uniqueidentifier.NewId
                                    Try
                                        .Fields("customer").Value = osCustomers.Tables(0).Rows(0).Item("company").ToString()
                                    Catch ex As Exception

                                    End Try

                                    .Fields("ref").Value = ds.Tables(0).Rows(j).Item("ref").ToString()
                                    .Fields("MBL").Value = ds.Tables(0).Rows(j).Item("mblmawb").ToString()
                                    .Fields("HBL").Value = ds.Tables(0).Rows(j).Item("hblhawb").ToString()
                                    .Fields("vessel").Value = ds.Tables(0).Rows(j).Item("vessel").ToString() & "/" & ds.Tables(0).Rows(j).Item("voyage").ToString()
                                    .Fields("ngay").Value = ds.Tables(0).Rows(j).Item("sailingDate").ToString()
                                    ' DataRow lookups by column name fall back to a
                                    ' case-insensitive match, so ItemsCredit and tigiaCredit find
                                    ' the Itemscredit and tigiacredit columns of ds.
                                    .Fields("remarks").Value = ds.Tables(0).Rows(j).Item("ItemsCredit" & i).ToString()
                                    .Fields("credit").Value = ds.Tables(0).Rows(j).Item("PricetruocthueCredit" & i).ToString()
                                    .Fields("tigiacredit").Value = ds.Tables(0).Rows(j).Item("tigiaCredit" & i).ToString()
                                    .Fields("cur").Value = ds.Tables(0).Rows(j).Item("CurrencyCredit" & i).ToString()
                                    .Fields("Ngaycredit").Value = ds.Tables(0).Rows(j).Item("ngaycredit" & i).ToString()
                                    .Fields("baocao").Value = "N"
                                    .Fields("remarksbc").Value = ds.Tables(0).Rows(j).Item("remarks").ToString()

                                    .Update()

                                End With
                                RecAddTo.Close()
                                j2 = j2 + 1
                            Else
                                ' Outside date-range mode the credit slot must belong to the
                                ' customer FindValueID returns for the agency combo's text, the
                                ' same test as on the debit side.
                                If ds.Tables(0).Rows(j).Item("CustomerIDcredit" & i).ToString() = FindValueID(cboagencyname, cboagencyname.Text) Then
                                    ' Mirrors the date-range credit branch cell for cell and field
                                    ' for field, so both branches have to change together.
                                    Me.dgData2.Rows.Add(1)
                                    dgData2.Item("bl_id2", j2).Value = ds.Tables(0).Rows(j).Item("blob_id").ToString()
                                    osCustomers = New DataSet
                                    dgData2.Rows(j2).Tag = i
                                    Try

                                        If ds.Tables(0).Rows(j).Item("CustomerIDcredit" & i).ToString() <> "" Then
                                            strCustomers = " select * from customer where customer_id='" & Replace(ds.Tables(0).Rows(j).Item("CustomerIDcredit" & i).ToString(), "'", "''") & "'"
                                            osCustomers = ReadDataSet(strCustomers)
                                            If osCustomers.Tables(0).Rows.Count > 0 Then
                                                dgData2.Item("tenkhachhang2", j2).Value = osCustomers.Tables(0).Rows(0).Item("company").ToString()
                                            End If

                                        End If
                                    Catch ex As Exception

                                    End Try
                                    dgData2.Item("billno2", j2).Value = ds.Tables(0).Rows(j).Item("mblmawb").ToString()
                                    dgData2.Item("fileno2", j2).Value = ds.Tables(0).Rows(j).Item("ref").ToString()
                                    dgData2.Item("billnophu2", j2).Value = ds.Tables(0).Rows(j).Item("hblhawb").ToString()
                                    dgData2.Item("date_of_issue2", j2).Value = ds.Tables(0).Rows(j).Item("sailingDate").ToString()
                                    dgData2.Item("salename2", j2).Value = ds.Tables(0).Rows(j).Item("salecode").ToString()
                                    dgData2.Item("creditno2", j2).Value = ds.Tables(0).Rows(j).Item("nocredit").ToString()
                                    dgData2.Item("CustomerIDcredit2", j2).Value = ds.Tables(0).Rows(j).Item("CustomerIDcredit" & i).ToString()
                                    dgData2.Item("Itemscredit2", j2).Value = ds.Tables(0).Rows(j).Item("Itemscredit" & i).ToString()
                                    dgData2.Item("Currencycredit2", j2).Value = ds.Tables(0).Rows(j).Item("Currencycredit" & i).ToString()
                                    dgData2.Item("CONTAINER_TYPEcredit2", j2).Value = ds.Tables(0).Rows(j).Item("CONTAINER_TYPEcredit" & i).ToString()
                                    dgData2.Item("UnitPricecredit2", j2).Value = ds.Tables(0).Rows(j).Item("UnitPricecredit" & i).ToString()
                                    dgData2.Item("Pricetruocthuecredit2", j2).Value = ds.Tables(0).Rows(j).Item("Pricetruocthuecredit" & i).ToString()
                                    dgData2.Item("taxpricecredit2", j2).Value = ds.Tables(0).Rows(j).Item("taxpricecredit" & i).ToString()
                                    dgData2.Item("Pricecredit2", j2).Value = ds.Tables(0).Rows(j).Item("Pricecredit" & i).ToString()
                                    dgData2.Item("tigiacredit", j2).Value = ds.Tables(0).Rows(j).Item("tigiacredit" & i).ToString()
                                    dgData2.Item("Notecredit2", j2).Value = ds.Tables(0).Rows(j).Item("Notecredit" & i).ToString()
                                    dgData2.Item("Quantitycredit2", j2).Value = ds.Tables(0).Rows(j).Item("Quantitycredit" & i).ToString()
                                    dgData2.Item("paycheckcredit2", j2).Value = ds.Tables(0).Rows(j).Item("paycheckcredit" & i).ToString()
                                    dgData2.Item("ngayCREDIT", j2).Value = ds.Tables(0).Rows(j).Item("ngayCREDIT" & i).ToString()

                                    dgdStatement.Rows.Add(1)


                                    Try

                                        If osCustomers.Tables(0).Rows.Count > 0 Then
                                            dgdStatement.Item("customer", j2 + len).Value = osCustomers.Tables(0).Rows(0).Item("company").ToString()
                                        End If

                                    Catch ex As Exception

                                    End Try
                                    dgdStatement.Item("ref", j2).Value = ds.Tables(0).Rows(j).Item("ref").ToString()
                                    dgdStatement.Item("master", j2 + len).Value = ds.Tables(0).Rows(j).Item("mblmawb").ToString()
                                    dgdStatement.Item("house", j2 + len).Value = ds.Tables(0).Rows(j).Item("hblhawb").ToString()
                                    dgdStatement.Item("vesselvoy", j2).Value = ds.Tables(0).Rows(j).Item("vessel").ToString() & "/" & ds.Tables(0).Rows(j).Item("voyage").ToString()
                                    dgdStatement.Item("etd", j2 + len).Value = ds.Tables(0).Rows(j).Item("sailingDate").ToString()
                                    dgdStatement.Item("remarks", j2 + len).Value = ds.Tables(0).Rows(j).Item("Itemscredit" & i).ToString()
                                    dgdStatement.Item("credit", j2 + len).Value = ds.Tables(0).Rows(j).Item("Pricetruocthuecredit" & i).ToString()
                                    dgdStatement.Item("Curr", j2 + len).Value = ds.Tables(0).Rows(j).Item("Currencycredit" & i).ToString()
                                    dgdStatement.Item("datecredit", j2).Value = ds.Tables(0).Rows(j).Item("ngaycredit" & i).ToString()

                                    str = "SELECT * "
                                    str += "FROM dalnorel_tamcongno "

                                    ' Opened, given one row and closed per slot, like the other
                                    ' three insert blocks.
                                    RecAddTo.Open(str, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                                    With RecAddTo
                                        .AddNew()
                                        .Fields("id").Value = uniqueidentifier.NewId
                                        Try
                                            .Fields("customer").Value = osCustomers.Tables(0).Rows(0).Item("company").ToString()
                                        Catch ex As Exception

                                        End Try

                                        .Fields("ref").Value = ds.Tables(0).Rows(j).Item("ref").ToString()
                                        .Fields("MBL").Value = ds.Tables(0).Rows(j).Item("mblmawb").ToString()
                                        .Fields("HBL").Value = ds.Tables(0).Rows(j).Item("hblhawb").ToString()
                                        .Fields("vessel").Value = ds.Tables(0).Rows(j).Item("vessel").ToString() & "/" & ds.Tables(0).Rows(j).Item("voyage").ToString()
                                        .Fields("ngay").Value = ds.Tables(0).Rows(j).Item("sailingDate").ToString()
                                        .Fields("remarks").Value = ds.Tables(0).Rows(j).Item("ItemsCredit" & i).ToString()
                                        .Fields("credit").Value = ds.Tables(0).Rows(j).Item("PricetruocthueCredit" & i).ToString()
                                        .Fields("tigiacredit").Value = ds.Tables(0).Rows(j).Item("tigiaCredit" & i).ToString()
                                        .Fields("cur").Value = ds.Tables(0).Rows(j).Item("CurrencyCredit" & i).ToString()
                                        .Fields("baocao").Value = "N"
                                        .Fields("Ngaycredit").Value = ds.Tables(0).Rows(j).Item("ngaycredit" & i).ToString()
                                        .Fields("remarksbc").Value = ds.Tables(0).Rows(j).Item("remarks").ToString()

                                        .Update()

                                    End With
                                    RecAddTo.Close()
                                    j2 = j2 + 1
                                End If
                            End If
                        End If

                    Next
                Next

                ' As on the debit side, InsertAutoNumberToGrid is called before the totals row is
                ' appended.
                InsertAutoNumberToGrid(dgData2)
                Me.dgData2.Refresh()
                Me.dgData2.Rows.Add(1)
                Dim sumUnitPricecredit2, sumTaxpricecredit2, sumPricecredit2 As Double
                sumUnitPricecredit2 = 0
                sumTaxpricecredit2 = 0
                sumPricecredit2 = 0

                ' Same layout as the debit totals: RowCount - 2 is the totals row, and the loop
                ' stops before it and the placeholder.
                Dim iC As Integer = Me.dgData2.RowCount - 2
                dgData2.Item("UnitPricecredit2", iC).Value = "Amount"
                For i = 0 To Me.dgData2.Rows.Count - 3


                    Try
                        ' sumUnitPricecredit2 adds up Pricetruocthuecredit2. The UnitPricecredit2
                        ' cell of the totals row only carries the Amount label.
                        sumUnitPricecredit2 = sumUnitPricecredit2 + CDbl(dgData2.Item("Pricetruocthuecredit2", i).Value)
                    Catch ex As Exception

                    End Try

                    Try
                        sumTaxpricecredit2 = sumTaxpricecredit2 + CDbl(dgData2.Item("taxpricecredit2", i).Value)
                    Catch ex As Exception

                    End Try

                    Try
                        sumPricecredit2 = sumPricecredit2 + CDbl(dgData2.Item("pricecredit2", i).Value)
                    Catch ex As Exception

                    End Try

                Next
                dgData2.Item("Pricetruocthuecredit2", iC).Value = FormatNumber(sumUnitPricecredit2, 2)
                dgData2.Item("taxpricecredit2", iC).Value = FormatNumber(sumTaxpricecredit2, 2)
                dgData2.Item("pricecredit2", iC).Value = FormatNumber(sumPricecredit2, 2)
                ' TongCreditUSDOB is the unformatted sum over every credit row, whatever its
                ' currency.
                Me.TongCreditUSDOB = sumUnitPricecredit2
            Else
                dgData2.Rows.Clear()
            End If

            '__________________________INBOUND_______________________
            Call inbound()
            ' The slot-level statement rows are thrown away here. From now on the statement is
            ' built only from dalnorel_tamcongno.
            dgdStatement.Rows.Clear()
            Dim ds2 As DataSet = New DataSet
            Dim n As Integer = 0
            Dim ds3 As DataSet = New DataSet
            Dim str1 As String
            Dim intN, n1 As Integer
            Dim sumdebit, sumCredit, sumprofit, sumdebitVND, profitVND As Double
            sumdebit = 0
            profitVND = 0
            ' Returns one row per distinct customer, ref, mbl, hbl, ngay, tigiadebit and
            ' tigiacredit, with the four amount columns summed. Two debit slots of 100 and 50
            ' sharing all seven values give one row with debit 150. Rows come ordered by ref, then
            ' customer, newest date first.
            str1 = "select customer,ref,mbl,hbl,ngay, sum(convert(float,debit)) as debit,sum(convert(float,debitvnd)) as debitvnd,sum(convert(float,credit)) as credit,sum(convert(float,creditvnd)) as CreditVND,tigiadebit,tigiacredit  from dalnorel_tamcongno where userid ='" & Replace(strUserId, "'", "''") & "'  group by tigiadebit,tigiacredit,customer,ref,mbl,hbl,ngay order by ref,customer,convert(datetime,ngay) desc  "
            ds2 = ReadDataSet(str1)
            If ds2.Tables(0).Rows.Count > 0 Then
                For j = 0 To ds2.Tables(0).Rows.Count - 1

                    Me.dgdStatement.Rows.Add(1)
                    ' The detail lookup filters only on ref, mbl, hbl and userid, and only its
                    ' first row supplies the date cells and Remarks_Lo. With no ORDER BY, which
                    ' matching row comes first is up to the server.
                    str = "select * from dalnorel_tamcongno where ref='" & Replace(ds2.Tables(0).Rows(j).Item("ref").ToString(), "'", "''") & "' and mbl='" & Replace(ds2.Tables(0).Rows(j).Item("mbl").ToString(), "'", "''") & "' and hbl='" & Replace(ds2.Tables(0).Rows(j).Item("hbl").ToString(), "'", "''") & "' and userid='" & Replace(strUserId, "'", "''") & "' "
                    ds3 = ReadDataSet(str) ' load rs vao so du
                    If ds3.Tables(0).Rows.Count > 0 Then
                        Me.dgdStatement.Item("datedebit", n).Value = ds3.Tables(0).Rows(0).Item("ngaydebit").ToString()
                        dgdStatement.Item("datehoadondebit", n).Value = ds3.Tables(0).Rows(0).Item("ngayhoadondebit").ToString()
                        Me.dgdStatement.Item("Remarks_Lo", n).Value = ds3.Tables(0).Rows(0).Item("remarksbc").ToString()
                        Me.dgdStatement.Item("datecredit", n).Value = ds3.Tables(0).Rows(0).Item("ngaycredit").ToString()
                    End If
                    Dim ref As String = ds2.Tables(0).Rows(j).Item("ref").ToString()
                    Me.dgdStatement.Item("customer", n).Value = ds2.Tables(0).Rows(j).Item("customer").ToString()
                    ' The no cell is the month number followed directly by the year, so month 3
                    ' gives a leading 3 and month 11 a leading 11. CDate parses ngay with the
                    ' current culture, and text it cannot read throws into the outer Catch.
                    Me.dgdStatement.Item("no", n).Value = CDate(ds2.Tables(0).Rows(j).Item("ngay").ToString()).Month.ToString() & "" & CDate(ds2.Tables(0).Rows(j).Item("ngay").ToString()).Year.ToString()
                    Me.dgdStatement.Item("ref", n).Value = ds2.Tables(0).Rows(j).Item("ref").ToString()
                    Me.dgdStatement.Item("master", n).Value = ds2.Tables(0).Rows(j).Item("mbl").ToString()
                    Me.dgdStatement.Item("house", n).Value = ds2.Tables(0).Rows(j).Item("hbl").ToString()
                    Me.dgdStatement.Item("etd", n).Value = ds2.Tables(0).Rows(j).Item("ngay").ToString()

                    ' The ledger's amount columns default to '0' and an empty amount converts to 0,
                    ' so each sum reaches FormatNumber as a number.
                    Me.dgdStatement.Item("debit", n).Value = FormatNumber(ds2.Tables(0).Rows(j).Item("debit").ToString(), 2)
                    ' The outbound inserts never set debitvnd or creditvnd. Any nonzero VND sum
                    ' therefore comes from ledger rows not written by the two passes above.
                    Me.dgdStatement.Item("debitvnd", n).Value = FormatNumber(ds2.Tables(0).Rows(j).Item("debitvnd").ToString(), 2)
                    Try
                        ' Both rates share one Try. If either cannot be formatted, for example an
                        ' empty rate, both cells are set to 0, even a rate that had already
                        ' formatted.
                        Me.dgdStatement.Item("tigiadebit_", n).Value = FormatNumber(ds2.Tables(0).Rows(j).Item("tigiadebit").ToString(), 2)
                        Me.dgdStatement.Item("tigiacredit_", n).Value = FormatNumber(ds2.Tables(0).Rows(j).Item("tigiacredit").ToString(), 2)
                    Catch ex As Exception
                        Me.dgdStatement.Item("tigiadebit_", n).Value = 0
                        Me.dgdStatement.Item("tigiacredit_", n).Value = 0
                    End Try
                    Me.dgdStatement.Item("credit", n).Value = FormatNumber(ds2.Tables(0).Rows(j).Item("credit").ToString(), 2)
                    Me.dgdStatement.Item("creditvnd", n).Value = FormatNumber(ds2.Tables(0).Rows(j).Item("creditvnd").ToString(), 2)
                    ' The grouping query returns no currency column, so the Curr cell of a grouped
                    ' row is left blank.
                    Me.dgdStatement.Item("Curr", n).Value = ""

                    sumdebit = 0
                    profitVND = 0
                    ' n tracks the row just added, because the statement grid was cleared before
                    ' this loop and gains one row per group.
                    n = n + 1
                Next
            End If

            Dim ds4 As DataSet = New DataSet

            ' Profit is taken per ref, across all its sailing dates, as debit minus credit, in
            ' both the USD and VND columns.
            str1 = "select ref, sum(convert(float,debit)) as debit,sum(convert(float,debitvnd)) as debitvnd,sum(convert(float,credit)) as credit,sum(convert(float,creditvnd)) as creditvnd from dalnorel_tamcongno where userid ='" & Replace(strUserId, "'", "''") & "'  group by ref order by max(convert(datetime,ngay)) desc  "
            ds4 = ReadDataSet(str1)
            Dim row, B As Integer
            ' Makes one pass per ref from the per-ref grouping. Each search scans the statement
            ' grid from the top, so the work grows with the number of refs times the number of
            ' statement rows.
            For j = 0 To ds4.Tables(0).Rows.Count - 1
                sumdebit = 0
                profitVND = 0
                Dim b1 As Boolean
                ' Only the first statement row whose ref matches gets the profit, and the
                ' placeholder row is not searched. A ref with several sailing dates comes back as
                ' one group here, so that row gets the profit across all of its dates.
                For B = 0 To Me.dgdStatement.Rows.Count - 2
                    ' Every searched row got its ref from ToString in the rebuild loop, so Value
                    ' is never Nothing and the test is a plain string match.
                    If Me.dgdStatement.Item("ref", B).Value.ToString = ds4.Tables(0).Rows(j).Item("ref").ToString() Then
                        b1 = True
                        Exit For
                    Else
                        b1 = False
                    End If
                Next

                If b1 = True Then

                    ' FormatNumber returns text, and subtracting two such texts converts each back
                    ' to Double under the current culture. Debit 1500 and credit 1200.5 give
                    ' "1,500.00" - "1,200.50" = 299.5, shown as 299.50. sumdebit holds this USD
                    ' profit.
                    sumdebit = FormatNumber(ds4.Tables(0).Rows(j).Item("debit").ToString(), 2) - FormatNumber(ds4.Tables(0).Rows(j).Item("credit").ToString(), 2)
                    profitVND = FormatNumber(ds4.Tables(0).Rows(j).Item("debitvnd").ToString(), 2) - FormatNumber(ds4.Tables(0).Rows(j).Item("creditvnd").ToString(), 2)
                    Me.dgdStatement.Item("profit", B).Value = FormatNumber(sumdebit.ToString(), 2)
                    Me.dgdStatement.Item("profitvnd", B).Value = FormatNumber(profitVND.ToString(), 2)
                    ' Yellow marks the row that carries its ref's profit. The other rows of that
                    ' ref keep empty profit cells.
                    Me.dgdStatement.Rows(B).DefaultCellStyle.BackColor = Color.Yellow

                End If
                ' Visual Basic does not re-initialize a Dim inside a loop body on each pass. This
                ' reset keeps a True from one ref from carrying into the next when the search loop
                ' runs zero times.
                b1 = False
            Next

            ' dgdTotal is rebuilt from scratch on every run, at a coarser grouping than the
            ' statement.
            Me.dgdTotal.Rows.Clear()

            Dim ds5 As DataSet
            ds5 = New DataSet
            n = 0
            Dim strReport As String
            ' Grouped only by customer, ref and ngay, so rows that differ in mbl, hbl or rates are
            ' merged here. The ordering matches the statement query.
            strReport = "select customer,ref,ngay, sum(convert(float,debit)) as debit,sum(convert(float,debitvnd)) as debitvnd,sum(convert(float,credit)) as credit,sum(convert(float,creditvnd)) as creditvnd from dalnorel_tamcongno where userid ='" & Replace(strUserId, "'", "''") & "'  group by customer,ref,ngay order by ref,customer,convert(datetime,ngay) desc "

            ds5 = ReadDataSet(strReport)
            If ds5.Tables(0).Rows.Count > 0 Then
                For j = 0 To ds5.Tables(0).Rows.Count - 1
                    Me.dgdTotal.Rows.Add(1)
                    ' n restarted at 0 and dgdTotal was just cleared, so n is the index of the row
                    ' added for group j.
                    Me.dgdTotal.Item("customer_", n).Value = ds5.Tables(0).Rows(j).Item("customer").ToString()
                    Me.dgdTotal.Item("ref_", n).Value = ds5.Tables(0).Rows(j).Item("ref").ToString()
                    Me.dgdTotal.Item("debit_", n).Value = FormatNumber(ds5.Tables(0).Rows(j).Item("debit").ToString(), 2)

                    Me.dgdTotal.Item("debitvnd_", n).Value = FormatNumber(ds5.Tables(0).Rows(j).Item("debitvnd").ToString(), 2)

                    Me.dgdTotal.Item("credit_", n).Value = FormatNumber(ds5.Tables(0).Rows(j).Item("credit").ToString(), 2)
                    Me.dgdTotal.Item("creditvnd_", n).Value = FormatNumber(ds5.Tables(0).Rows(j).Item("creditvnd").ToString(), 2)
                    n = n + 1
                Next
            End If
            Dim sumCreditVND, sumdebitUSD, sumdebitVND1, sumcreditUSD1, sumprofitUSD, sumprofitVND As Double
            sumCreditVND = 0
            sumdebitUSD = 0
            sumdebitVND1 = 0
            sumcreditUSD1 = 0
            sumprofitUSD = 0
            sumprofitVND = 0
            ' The statement's totals row is appended in front of the placeholder. iC2 is its
            ' index, and the sum loop stops at the last grouped row.
            dgdStatement.Rows.Add(1)
            Dim iC2 As Integer = Me.dgdStatement.RowCount - 2
            dgdStatement.Item("remarks", iC2).Value = "Amount"
            ' Unset cells hold Nothing, which CDbl turns into 0, so rows without profit add
            ' nothing. Formatted text such as 1,234.50 parses back under the same culture, and
            ' text that does not parse is skipped by its own Try.
            For i = 0 To Me.dgdStatement.Rows.Count - 3
                Try
                    sumdebitUSD = sumdebitUSD + CDbl(dgdStatement.Item("debit", i).Value)
                Catch

                End Try

                Try
                    sumdebitVND1 = sumdebitVND1 + CDbl(dgdStatement.Item("debitvnd", i).Value)
                Catch

                End Try

                ' Each accumulator is written back to the column it summed: sumCreditVND totals
                ' credit and sumcreditUSD1 totals creditvnd.
                Try
                    sumCreditVND = sumCreditVND + CDbl(dgdStatement.Item("credit", i).Value)
                Catch

                End Try

                Try
                    sumcreditUSD1 = sumcreditUSD1 + CDbl(dgdStatement.Item("creditvnd", i).Value)
                Catch

                End Try
                Try
                    sumprofitUSD = sumprofitUSD + CDbl(dgdStatement.Item("profit", i).Value)
                Catch

                End Try
                Try
                    sumprofitVND = sumprofitVND + CDbl(dgdStatement.Item("profitvnd", i).Value)
                Catch

                End Try
            Next
            dgdStatement.Item("debit", iC2).Value = FormatNumber(sumdebitUSD, 2)
            dgdStatement.Item("debitvnd", iC2).Value = FormatNumber(sumdebitVND1, 2)
            dgdStatement.Item("credit", iC2).Value = FormatNumber(sumCreditVND, 2)
            dgdStatement.Item("creditvnd", iC2).Value = FormatNumber(sumcreditUSD1, 2)
            dgdStatement.Item("profit", iC2).Value = FormatNumber(sumprofitUSD, 2)
            dgdStatement.Item("profitvnd", iC2).Value = FormatNumber(sumprofitVND, 2)
            ' A red background with white text sets the totals row apart from the yellow profit
            ' rows.
            dgdStatement.Rows(iC2).DefaultCellStyle.BackColor = Color.Red
            dgdStatement.Rows(iC2).DefaultCellStyle.ForeColor = Color.White

            ' Here InsertAutoNumberToGrid is called after the statement's totals row exists, while
            ' for dgData and dgData2 it ran before theirs.
            Call InsertAutoNumberToGrid(dgdStatement)
            Call InsertAutoNumberToGrid(dgdTotal)
            ' The freeze inputs are parsed with CInt, so non-numeric text throws into the outer
            ' Catch. Freezing a DataGridView row also freezes every row above it, so entering 2
            ' with at least three rows keeps rows 0 to 2 in place while scrolling.
            If Me.txtFreezeRow.Text <> "" Then
                If Me.dgdStatement.Rows.Count > CInt(Me.txtFreezeRow.Text) Then
                    Me.dgdStatement.Rows(CInt(Me.txtFreezeRow.Text)).Frozen = True
                End If

            End If
            ' The column check works the same way, and a frozen column also freezes every column
            ' displayed to its left.
            If Me.txtFreezeCol.Text <> "" Then
                If Me.dgdStatement.Columns.Count > CInt(Me.txtFreezeCol.Text) Then
                    Me.dgdStatement.Columns(CInt(Me.txtFreezeCol.Text)).Frozen = True
                End If


            End If
        Catch ex As Exception
            ' Any failure in the build lands here and its message is shown through DisplayMessage.
            ' Grid rows and ledger rows written before the failure are kept, and the shared
            ' recordset is passed to CloseRecordset.
            DisplayMessage(True, Err.Description, "", 48)
            CloseRecordset(RecAddTo)

        End Try
    End Sub


End Class

' Builds a debit and credit statement for the shipments that sail in the chosen date range. The
' handler reads the logistics rows and expands each row's twenty numbered debit slots into dgData
' and its twenty credit slots into dgData2. For every filled slot it also appends a line to the
' dalnorel_tamcongno work table, which was first emptied of the current user's rows. That work
' table is then read back grouped to fill dgdStatement, where each ref gets one balance, and
' dgdTotal. dgData, dgData2 and dgdStatement each end with a totals row, and any error outside the
' inner Try blocks ends the handler with a single message.
Imports Microsoft.Office.Interop
Imports ADODB
Partial Public Class frmCheckPayLog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole load in a fixed order: delete this user's work lines, run the debit pass, run
    ''' the credit pass, then run the grouped queries. The statement, balance and total queries read
    ''' only what the two passes inserted, so they must come after both passes.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Set by the balance scan near the end: True once a statement row with the ref being
        ' balanced has been found.
        Dim wasexist As Boolean
        ' Index used by the balance scan. After Exit For it still points at the matching statement
        ' row, and that row receives the balance.
        Dim j1 As Integer
        Dim str, strCustomer, strRef, strsql As String
        ' One recordset serves every insert. It is opened and closed around each new record
        ' because ADO will not Open a recordset that is already open. The Catch at the end closes
        ' it if an error stops an insert halfway.
        Dim rs As New ADODB.Recordset
        ' Most errors end up in the Catch at the bottom. Lookups and conversions that are wrapped
        ' in their own Try blocks fail silently and leave their cell or field unset.
        Try
            Dim cm As New ADODB.Command
            Dim usd, usdi, vnd, vndi As Double
            cm.ActiveConnection = strconn
            ' Removing this user's earlier lines limits the work table to the current run. Without
            ' the delete, the grouped sums below would also count lines left by previous clicks.
            ' Doubling the quotes keeps the id inside the SQL string literal.
            cm.CommandText = "delete from dalnorel_tamcongno where userid='" & Replace(Variable.strUserId, "'", "''") & "' "

            ' Option 1 is adCmdText, so the text runs as a plain SQL statement. The affected-row
            ' count is not read.
            cm.Execute(, , 1)
            ' These running totals live at form level and are zeroed on every run. Of them, this
            ' handler assigns only TongDebitUSDOB and TongCreditUSDOB again.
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
            Me.dgdStatement.Rows.Clear()


            Dim outstanding, myCon, vndt1, usdt1 As Double
            Dim ds As New DataSet
            Dim dsB1usd As New DataSet
            Dim dsDebitCredit As New DataSet
            Dim dsobi As New DataSet
            Dim dsItems As New DataSet
            Dim i, j, number As Integer
            ' Without the date-range box, an agency must be chosen. An empty agency name clears
            ' the debit grid and returns before any query, after the work table has already been
            ' emptied for this user.
            If chkFromTo.Checked = False Then
                If cboagencyname.Text = "" Then
                    dgData.Rows.Clear()
                    Exit Sub
                End If
            Else


            End If
            Dim thanhtoan As String
            If chkThanhtoan.Checked = True Then
                thanhtoan = "TRUE"
            Else
                thanhtoan = "FALSE"
            End If
            ' Both branches build the same query, so the date range always applies. The agency
            ' filter, when used, is applied slot by slot in the loop rather than in SQL.
            ' Value.Date drops the picker's time, so each bound is midnight of its day. The
            ' yyyyMMdd invariant form is read the same way by SQL Server under any language
            ' setting.
            If chkFromTo.Checked = True Then
                str = " select * from logistics where  convert(datetime,SAILINGDATE) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and  '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and continued=1 order by convert(datetime,SAILINGDATE) "
            Else
                str = " select * from logistics where  convert(datetime,SAILINGDATE) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and  '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and continued=1 order by convert(datetime,SAILINGDATE) "
            End If
            Dim dsCustomer As New DataSet

            ' ds is read once and drives both the debit pass and the credit pass. Each logistics
            ' row carries up to twenty debit slots and twenty credit slots in numbered columns.
            ds = ReadDataSet(str)
            ' rowb1 is the next free row of dgData during the debit pass and of dgData2 during the
            ' credit pass. It advances only when a slot is written, so skipped slots leave no gaps
            ' in the grid.
            Dim rowb1 As Integer = 0
            If ds.Tables(0).Rows.Count > 0 Then
                Me.dgData.Rows.Clear()
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    ' Slot j maps to the columns that end in its number. For example, j = 3 reads
                    ' QuantityDebit3, CustomerIDdebit3, Pricetruocthuedebit3 and so on.
                    For j = 1 To 20

                        ' A slot counts as filled only when its quantity is non-empty. A DBNull
                        ' quantity also gives an empty string, so that slot is skipped together
                        ' with all its prices.
                        If ds.Tables(0).Rows(i)("QuantityDebit" & j).ToString = "" Then
                        Else

                            ' Date-range mode takes every filled slot whatever its customer. The
                            ' Else branch keeps only the slots billed to the agency chosen in
                            ' cboagencyname.
                            If chkFromTo.Checked = True Then
                                Me.dgData.Rows.Add(1)
                                ' dsCustomer is reset for each slot, so a slot with no customer id
                                ' cannot show the previous slot's company. With an empty DataSet,
                                ' Tables(0) throws, and the Try blocks below leave the customer
                                ' cell and field blank.
                                dsCustomer = New DataSet
                                Me.dgData.Item("bl_id", rowb1).Value = ds.Tables(0).Rows(i)("blob_id").ToString()
                                ' The Tag keeps the slot number, and bl_id keeps the logistics
                                ' key. Together they point back to the exact source columns of
                                ' this grid row.
                                Me.dgData.Rows(rowb1).Tag = j
                                Try
                                    If ds.Tables(0).Rows(i)("CustomerIDdebit" & j).ToString = "" Then
                                    Else
                                        ' Only the first matching customer row supplies the
                                        ' company name. If no row matches, the name stays blank
                                        ' but the slot is still listed.
                                        strCustomer = " select * from customer where customer_id='" & Replace(ds.Tables(0).Rows(i)("CustomerIDdebit" & j).ToString, "'", "''") & "'"
                                        dsCustomer = ReadDataSet(strCustomer)

                                        If dsCustomer.Tables(0).Rows.Count > 0 Then
                                            Me.dgData.Item("tenkhachhang", rowb1).Value = dsCustomer.Tables(0).Rows(0)("company").ToString

                                        End If
                                    End If
                                Catch ex As Exception

                                End Try
                                ' DataRow column lookup ignores case, so spellings such as
                                ' Quantitydebit and QuantityDebit, or ngayHOADONdebit and
                                ' ngayhoadondebit, reach the same column.
                                Me.dgData.Item("billno", rowb1).Value = ds.Tables(0).Rows(i)("mblmawb").ToString
                                Me.dgData.Item("fileno", rowb1).Value = ds.Tables(0).Rows(i)("ref").ToString
                                Me.dgData.Item("billnophu", rowb1).Value = ds.Tables(0).Rows(i)("hblhawb").ToString
                                Me.dgData.Item("date_of_issue", rowb1).Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                Me.dgData.Item("salename", rowb1).Value = ds.Tables(0).Rows(i)("salecode").ToString
                                Me.dgData.Item("debitno", rowb1).Value = ds.Tables(0).Rows(i)("nodebit").ToString
                                Me.dgData.Item("CustomerIDdebit", rowb1).Value = ds.Tables(0).Rows(i)("CustomerIDdebit" & j).ToString
                                Me.dgData.Item("Itemsdebit", rowb1).Value = ds.Tables(0).Rows(i)("Itemsdebit" & j).ToString
                                Me.dgData.Item("CurrencyDebit", rowb1).Value = ds.Tables(0).Rows(i)("CurrencyDebit" & j).ToString
                                Me.dgData.Item("CONTAINER_TYPEdebit", rowb1).Value = ds.Tables(0).Rows(i)("CONTAINER_TYPEdebit" & j).ToString
                                Me.dgData.Item("UnitPriceDebit", rowb1).Value = ds.Tables(0).Rows(i)("UnitPriceDebit" & j).ToString
                                Me.dgData.Item("Pricetruocthuedebit", rowb1).Value = ds.Tables(0).Rows(i)("Pricetruocthuedebit" & j).ToString
                                Me.dgData.Item("taxpricedebit", rowb1).Value = ds.Tables(0).Rows(i)("taxpricedebit" & j).ToString
                                Me.dgData.Item("Pricedebit", rowb1).Value = ds.Tables(0).Rows(i)("Pricedebit" & j).ToString
                                Me.dgData.Item("tigiadebit", rowb1).Value = ds.Tables(0).Rows(i)("tigiadebit" & j).ToString
                                Me.dgData.Item("Notedebit", rowb1).Value = ds.Tables(0).Rows(i)("Notedebit" & j).ToString
                                Me.dgData.Item("Quantitydebit", rowb1).Value = ds.Tables(0).Rows(i)("Quantitydebit" & j).ToString
                                Me.dgData.Item("paycheckdebit", rowb1).Value = ds.Tables(0).Rows(i)("paycheckdebit" & j).ToString
                                Me.dgData.Item("ngaydebit", rowb1).Value = ds.Tables(0).Rows(i)("ngaydebit" & j).ToString
                                Me.dgData.Item("ngayHOADONdebit", rowb1).Value = ds.Tables(0).Rows(i)("ngayHOADONdebit" & j).ToString
                                Me.dgdStatement.Rows.Add(1)
                                Try
                                    If dsCustomer.Tables(0).Rows.Count > 0 Then
                                        Me.dgdStatement.Item("customer", rowb1).Value = dsCustomer.Tables(0).Rows(0)("company").ToString

                                    End If
                                Catch ex As Exception

                                End Try
                                Me.dgdStatement.Item("ref", rowb1).Value = ds.Tables(0).Rows(i)("ref").ToString
                                Me.dgdStatement.Item("master", rowb1).Value = ds.Tables(0).Rows(i)("mblmawb").ToString
                                Me.dgdStatement.Item("house", rowb1).Value = ds.Tables(0).Rows(i)("hblhawb").ToString
                                Me.dgdStatement.Item("vesselvoy", rowb1).Value = ds.Tables(0).Rows(i)("vessel").ToString & "/" & ds.Tables(0).Rows(i)("voyage").ToString
                                Me.dgdStatement.Item("etd", rowb1).Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                Me.dgdStatement.Item("remarks", rowb1).Value = ds.Tables(0).Rows(i)("Itemsdebit" & j).ToString
                                Me.dgdStatement.Item("debit", rowb1).Value = ds.Tables(0).Rows(i)("Pricetruocthuedebit" & j).ToString
                                Me.dgdStatement.Item("tigiadebit_", rowb1).Value = ds.Tables(0).Rows(i)("tigiadebit" & j).ToString
                                Me.dgdStatement.Item("tigiacredit_", rowb1).Value = ds.Tables(0).Rows(i)("tigiacredit" & j).ToString
                                Me.dgdStatement.Item("Curr", rowb1).Value = ds.Tables(0).Rows(i)("CurrencyDebit" & j).ToString
                                Me.dgdStatement.Item("datedebit", rowb1).Value = ds.Tables(0).Rows(i)("ngaydebit" & j).ToString
                                Me.dgdStatement.Item("datehoadondebit", rowb1).Value = ds.Tables(0).Rows(i)("ngayhoadondebit" & j).ToString


                                strsql = "SELECT * "
                                strsql &= "FROM dalnorel_tamcongno "

                                ' A dynamic cursor with optimistic locking makes the recordset
                                ' updatable, so AddNew can append a record. Option 1 marks the
                                ' source as SQL text.
                                rs.Open(strsql, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                                With rs
                                    .AddNew()
                                    ' Each work-table line gets its own id from
                                    ' uniqueidentifier.NewId().
                                    .Fields("id").Value = uniqueidentifier.NewId()
                                    ' If the slot had no customer or no customer match, this
                                    ' throws. The customer field is then left unset, and the
                                    ' insert still goes ahead.
                                    Try
                                        .Fields("customer").Value = dsCustomer.Tables(0).Rows(0)("company").ToString
                                    Catch ex As Exception

                                    End Try
                                    .Fields("ref").Value = ds.Tables(0).Rows(i)("ref").ToString
                                    .Fields("MBL").Value = ds.Tables(0).Rows(i)("mblmawb").ToString
                                    .Fields("HBL").Value = ds.Tables(0).Rows(i)("hblhawb").ToString
                                    ' Vessel and voyage are joined with a slash, for example
                                    ' vessel A and voyage 12 give A/12.
                                    .Fields("vessel").Value = ds.Tables(0).Rows(i)("vessel").ToString & "/" & ds.Tables(0).Rows(i)("voyage").ToString
                                    ' The sailing date is stored as ngay. The grouped queries
                                    ' later group by it, sort on convert(datetime, ngay) and
                                    ' derive the statement's month and year column from it.
                                    .Fields("ngay").Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                    .Fields("remarks").Value = ds.Tables(0).Rows(i)("Itemsdebit" & j).ToString
                                    ' The debit amount is the pre-tax price of the slot, not the
                                    ' tax or gross price that dgData also shows.
                                    .Fields("debit").Value = ds.Tables(0).Rows(i)("Pricetruocthuedebit" & j).ToString
                                    .Fields("tigiadebit").Value = ds.Tables(0).Rows(i)("tigiadebit" & j).ToString
                                    .Fields("cur").Value = ds.Tables(0).Rows(i)("CurrencyDebit" & j).ToString
                                    ' Every line is inserted with baocao set to N.
                                    .Fields("baocao").Value = "N"
                                    .Fields("Ngaydebit").Value = ds.Tables(0).Rows(i)("ngaydebit" & j).ToString
                                    .Fields("Ngayhoadondebit").Value = ds.Tables(0).Rows(i)("ngayhoadondebit" & j).ToString
                                    ' remarksbc copies the remarks of the whole shipment. The
                                    ' statement later shows it in Remarks_Lo.
                                    .Fields("remarksbc").Value = ds.Tables(0).Rows(i)("remarks").ToString

                                    ' ADO requires the pending AddNew to be committed by Update
                                    ' before the recordset is closed.
                                    .Update()
                                End With
                                rs.Close()

                                ' Only a written slot advances rowb1, which keeps the grid rows
                                ' contiguous.
                                rowb1 += 1
                            Else
                                ' FindValueID is called again for every filled slot. The slot is
                                ' kept only when its customer id equals the value returned for the
                                ' selected agency name.
                                If ds.Tables(0).Rows(i)("CustomerIDdebit" & j).ToString = FindValueID(cboagencyname, cboagencyname.Text) Then
                                    Me.dgData.Rows.Add(1)
                                    ' This branch fills the same cells as the date-range branch.
                                    ' dsCustomer is not reset here; it is replaced by the customer
                                    ' lookup whenever the slot has a customer id.
                                    Me.dgData.Item("bl_id", rowb1).Value = ds.Tables(0).Rows(i)("blob_id").ToString()
                                    Me.dgData.Rows(rowb1).Tag = j
                                    Try
                                        If ds.Tables(0).Rows(i)("CustomerIDdebit" & j).ToString = "" Then
                                        Else
                                            strCustomer = " select * from customer where customer_id='" & Replace(ds.Tables(0).Rows(i)("CustomerIDdebit" & j).ToString, "'", "''") & "'"
                                            dsCustomer = ReadDataSet(strCustomer)

                                            If dsCustomer.Tables(0).Rows.Count > 0 Then
                                                Me.dgData.Item("tenkhachhang", rowb1).Value = dsCustomer.Tables(0).Rows(0)("company").ToString

                                            End If
                                        End If
                                    Catch ex As Exception

                                    End Try
                                    Me.dgData.Item("billno", rowb1).Value = ds.Tables(0).Rows(i)("mblmawb").ToString
                                    Me.dgData.Item("fileno", rowb1).Value = ds.Tables(0).Rows(i)("ref").ToString
                                    Me.dgData.Item("billnophu", rowb1).Value = ds.Tables(0).Rows(i)("hblhawb").ToString
                                    Me.dgData.Item("date_of_issue", rowb1).Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                    Me.dgData.Item("salename", rowb1).Value = ds.Tables(0).Rows(i)("salecode").ToString
                                    Me.dgData.Item("debitno", rowb1).Value = ds.Tables(0).Rows(i)("nodebit").ToString
                                    Me.dgData.Item("CustomerIDdebit", rowb1).Value = ds.Tables(0).Rows(i)("CustomerIDdebit" & j).ToString
                                    Me.dgData.Item("Itemsdebit", rowb1).Value = ds.Tables(0).Rows(i)("Itemsdebit" & j).ToString
                                    Me.dgData.Item("CurrencyDebit", rowb1).Value = ds.Tables(0).Rows(i)("CurrencyDebit" & j).ToString
                                    Me.dgData.Item("CONTAINER_TYPEdebit", rowb1).Value = ds.Tables(0).Rows(i)("CONTAINER_TYPEdebit" & j).ToString
                                    Me.dgData.Item("UnitPriceDebit", rowb1).Value = ds.Tables(0).Rows(i)("UnitPriceDebit" & j).ToString
                                    Me.dgData.Item("Pricetruocthuedebit", rowb1).Value = ds.Tables(0).Rows(i)("Pricetruocthuedebit" & j).ToString
                                    Me.dgData.Item("tigiadebit", rowb1).Value = ds.Tables(0).Rows(i)("tigiadebit" & j).ToString
                                    Me.dgData.Item("taxpricedebit", rowb1).Value = ds.Tables(0).Rows(i)("taxpricedebit" & j).ToString
                                    Me.dgData.Item("Pricedebit", rowb1).Value = ds.Tables(0).Rows(i)("Pricedebit" & j).ToString
                                    Me.dgData.Item("Notedebit", rowb1).Value = ds.Tables(0).Rows(i)("Notedebit" & j).ToString
                                    Me.dgData.Item("Quantitydebit", rowb1).Value = ds.Tables(0).Rows(i)("Quantitydebit" & j).ToString
                                    Me.dgData.Item("paycheckdebit", rowb1).Value = ds.Tables(0).Rows(i)("paycheckdebit" & j).ToString
                                    Me.dgData.Item("paycheckdebit", rowb1).Value = ds.Tables(0).Rows(i)("paycheckdebit" & j).ToString
                                    Me.dgData.Item("ngaydebit", rowb1).Value = ds.Tables(0).Rows(i)("ngaydebit" & j).ToString
                                    Me.dgData.Item("ngayHOADONdebit", rowb1).Value = ds.Tables(0).Rows(i)("ngayHOADONdebit" & j).ToString
                                    Me.dgdStatement.Rows.Add(1)
                                    Try
                                        If dsCustomer.Tables(0).Rows.Count > 0 Then
                                            Me.dgdStatement.Item("customer", rowb1).Value = dsCustomer.Tables(0).Rows(0)("company").ToString

                                        End If
                                    Catch ex As Exception

                                    End Try
                                    Me.dgdStatement.Item("ref", rowb1).Value = ds.Tables(0).Rows(i)("ref").ToString
                                    Me.dgdStatement.Item("master", rowb1).Value = ds.Tables(0).Rows(i)("mblmawb").ToString
                                    Me.dgdStatement.Item("house", rowb1).Value = ds.Tables(0).Rows(i)("hblhawb").ToString
                                    Me.dgdStatement.Item("vesselvoy", rowb1).Value = ds.Tables(0).Rows(i)("vessel").ToString & "/" & ds.Tables(0).Rows(i)("voyage").ToString
                                    Me.dgdStatement.Item("etd", rowb1).Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                    Me.dgdStatement.Item("remarks", rowb1).Value = ds.Tables(0).Rows(i)("Itemsdebit" & j).ToString
                                    Me.dgdStatement.Item("debit", rowb1).Value = ds.Tables(0).Rows(i)("Pricetruocthuedebit" & j).ToString
                                    Me.dgdStatement.Item("tigiadebit_", rowb1).Value = ds.Tables(0).Rows(i)("tigiadebit" & j).ToString
                                    Me.dgdStatement.Item("tigiacredit_", rowb1).Value = ds.Tables(0).Rows(i)("tigiacredit" & j).ToString
                                    Me.dgdStatement.Item("Curr", rowb1).Value = ds.Tables(0).Rows(i)("CurrencyDebit" & j).ToString
                                    Me.dgdStatement.Item("datedebit", rowb1).Value = ds.Tables(0).Rows(i)("ngaydebit" & j).ToString
                                    Me.dgdStatement.Item("datehoadondebit", rowb1).Value = ds.Tables(0).Rows(i)("ngayhoadondebit" & j).ToString

                                    strsql = "SELECT * "
                                    strsql &= "FROM dalnorel_tamcongno "

                                    ' This is the same insert as in the date-range branch. Any
                                    ' change to the work-table columns has to be repeated in all
                                    ' four insert blocks.
                                    rs.Open(strsql, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                                    With rs
                                        .AddNew()
                                        .Fields("id").Value = uniqueidentifier.NewId()
                                        Try
                                            .Fields("customer").Value = dsCustomer.Tables(0).Rows(0)("company").ToString
                                        Catch ex As Exception

                                        End Try
                                        .Fields("ref").Value = ds.Tables(0).Rows(i)("ref").ToString
                                        .Fields("MBL").Value = ds.Tables(0).Rows(i)("mblmawb").ToString
                                        .Fields("HBL").Value = ds.Tables(0).Rows(i)("hblhawb").ToString
                                        .Fields("vessel").Value = ds.Tables(0).Rows(i)("vessel").ToString & "/" & ds.Tables(0).Rows(i)("voyage").ToString
                                        .Fields("ngay").Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                        .Fields("remarks").Value = ds.Tables(0).Rows(i)("Itemsdebit" & j).ToString
                                        .Fields("debit").Value = ds.Tables(0).Rows(i)("Pricetruocthuedebit" & j).ToString
                                        .Fields("cur").Value = ds.Tables(0).Rows(i)("CurrencyDebit" & j).ToString
                                        .Fields("baocao").Value = "N"
                                        .Fields("tigiadebit").Value = ds.Tables(0).Rows(i)("tigiadebit" & j).ToString
                                        .Fields("Ngaydebit").Value = ds.Tables(0).Rows(i)("ngaydebit" & j).ToString
                                        .Fields("Ngayhoadondebit").Value = ds.Tables(0).Rows(i)("ngayhoadondebit" & j).ToString
                                        .Fields("remarksbc").Value = ds.Tables(0).Rows(i)("remarks").ToString
                                        .Update()
                                    End With
                                    rs.Close()
                                    rowb1 += 1
                                End If

                            End If
                        End If
                    Next
                Next

                ' InsertAutoNumberToGrid runs while the grid holds only slot rows. The totals row
                ' is appended after it.
                InsertAutoNumberToGrid(Me.dgData)
                Me.dgData.Refresh()
                ' Appends the totals row. RowCount - 2 addresses this row only when the grid keeps
                ' a trailing new-row placeholder after it, and the index arithmetic relies on
                ' that. The summing loop up to Count - 3 then covers exactly the slot rows.
                Me.dgData.Rows.Add(1)
                Dim volume As Double = 0
                Dim volume1 As Double = 0
                Dim volume2 As Double = 0

                number = Me.dgData.RowCount - 2
                Me.dgData.Item("UnitPriceDebit", number).Value = "Amount"
                ' Each sum has its own Try, so a non-numeric cell is skipped without dropping the
                ' other two sums. For example, pre-tax cells 100, abc and 50.5 give 150.5, shown
                ' as 150.50.
                For k = 0 To Me.dgData.Rows.Count - 3
                    Try
                        volume += CDbl(Me.dgData.Item("Pricetruocthuedebit", k).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        volume1 += CDbl(Me.dgData.Item("taxpricedebit", k).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        volume2 += CDbl(Me.dgData.Item("pricedebit", k).Value)
                    Catch ex As Exception

                    End Try


                Next
                ' FormatNumber with 2 digits rounds the value and adds the current culture's
                ' grouping. For example, 1234.5 becomes 1,234.50 under a culture that groups with
                ' commas.
                Me.dgData.Item("Pricetruocthuedebit", number).Value = FormatNumber(volume, 2)
                Me.dgData.Item("taxpricedebit", number).Value = FormatNumber(volume1, 2)
                Me.dgData.Item("pricedebit", number).Value = FormatNumber(volume2, 2)
                ' The pre-tax debit total is kept in TongDebitUSDOB as one figure across every
                ' currency listed in the grid.
                TongDebitUSDOB = volume
            Else
                ' When the date range holds no logistics rows, the debit grid is emptied and no
                ' totals row is added.
                dgData.Rows.Clear()
            End If
            ' rowb1 is reset so the credit pass fills dgData2 from row 0.
            rowb1 = 0

            ' row is the statement grid's row count minus one after the debit pass. The credit
            ' pass uses it as an offset when it writes statement cells.
            Dim row As Integer = Me.dgdStatement.Rows.Count - 1

            ' The credit pass repeats the debit pass over the Quantitycredit slots. It fills
            ' dgData2 and inserts credit lines into the same work table.
            If ds.Tables(0).Rows.Count > 0 Then
                Me.dgData2.Rows.Clear()
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    For j = 1 To 20
                        If ds.Tables(0).Rows(i)("Quantitycredit" & j).ToString = "" Then
                        Else
                            If chkFromTo.Checked = True Then


                                Me.dgData2.Rows.Add(1)
                                ' dsCustomer is reset for the same reason as in the debit pass: a
                                ' credit slot without a customer id must not show the previous
                                ' company.
                                dsCustomer = New DataSet
                                Me.dgData2.Item("bl_id2", rowb1).Value = ds.Tables(0).Rows(i)("blob_id").ToString()
                                ' The slot number in the Tag, together with bl_id2, locates the
                                ' source credit columns of this row.
                                Me.dgData2.Rows(rowb1).Tag = j
                                Try
                                    If ds.Tables(0).Rows(i)("CustomerIDcredit" & j).ToString = "" Then
                                    Else
                                        strCustomer = " select * from customer where customer_id='" & Replace(ds.Tables(0).Rows(i)("CustomerIDcredit" & j).ToString, "'", "''") & "'"
                                        dsCustomer = ReadDataSet(strCustomer)

                                        If dsCustomer.Tables(0).Rows.Count > 0 Then
                                            Me.dgData2.Item("tenkhachhang2", rowb1).Value = dsCustomer.Tables(0).Rows(0)("company").ToString
                                        End If
                                    End If
                                Catch ex As Exception

                                End Try
                                Me.dgData2.Item("billno2", rowb1).Value = ds.Tables(0).Rows(i)("mblmawb").ToString
                                Me.dgData2.Item("fileno2", rowb1).Value = ds.Tables(0).Rows(i)("ref").ToString
                                Me.dgData2.Item("billnophu2", rowb1).Value = ds.Tables(0).Rows(i)("hblhawb").ToString
                                Me.dgData2.Item("date_of_issue2", rowb1).Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                Me.dgData2.Item("salename2", rowb1).Value = ds.Tables(0).Rows(i)("salecode").ToString
                                ' The credit note number comes from nocredit, which belongs to the
                                ' logistics row, not to the slot. Every credit slot of one
                                ' shipment therefore shows the same number.
                                Me.dgData2.Item("creditno2", rowb1).Value = ds.Tables(0).Rows(i)("nocredit").ToString

                                Me.dgData2.Item("CustomerIDcredit2", rowb1).Value = ds.Tables(0).Rows(i)("CustomerIDcredit" & j).ToString
                                Me.dgData2.Item("Itemscredit2", rowb1).Value = ds.Tables(0).Rows(i)("Itemscredit" & j).ToString
                                Me.dgData2.Item("Currencycredit2", rowb1).Value = ds.Tables(0).Rows(i)("Currencycredit" & j).ToString
                                Me.dgData2.Item("CONTAINER_TYPEcredit2", rowb1).Value = ds.Tables(0).Rows(i)("CONTAINER_TYPEcredit" & j).ToString
                                Me.dgData2.Item("UnitPricecredit2", rowb1).Value = ds.Tables(0).Rows(i)("UnitPricecredit" & j).ToString
                                Me.dgData2.Item("Pricetruocthuecredit2", rowb1).Value = ds.Tables(0).Rows(i)("Pricetruocthuecredit" & j).ToString
                                Me.dgData2.Item("taxpricecredit2", rowb1).Value = ds.Tables(0).Rows(i)("taxpricecredit" & j).ToString
                                Me.dgData2.Item("Pricecredit2", rowb1).Value = ds.Tables(0).Rows(i)("Pricecredit" & j).ToString
                                Me.dgData2.Item("Notecredit2", rowb1).Value = ds.Tables(0).Rows(i)("Notecredit" & j).ToString
                                Me.dgData2.Item("Quantitycredit2", rowb1).Value = ds.Tables(0).Rows(i)("Quantitycredit" & j).ToString
                                Me.dgData2.Item("paycheckcredit2", rowb1).Value = ds.Tables(0).Rows(i)("paycheckcredit" & j).ToString
                                Me.dgData2.Item("ngayCREDIT", rowb1).Value = ds.Tables(0).Rows(i)("ngayCREDIT" & j).ToString
                                Me.dgData2.Item("tigiacredit", rowb1).Value = ds.Tables(0).Rows(i)("tigiacredit" & j).ToString
                                Me.dgdStatement.Rows.Add(1)
                                Try
                                    If dsCustomer.Tables(0).Rows.Count > 0 Then
                                        Me.dgdStatement.Item("customer", rowb1 + row).Value = dsCustomer.Tables(0).Rows(0)("company").ToString

                                    End If
                                Catch ex As Exception

                                End Try
                                Me.dgdStatement.Item("ref", rowb1).Value = ds.Tables(0).Rows(i)("ref").ToString
                                Me.dgdStatement.Item("master", rowb1 + row).Value = ds.Tables(0).Rows(i)("mblmawb").ToString
                                Me.dgdStatement.Item("house", rowb1 + row).Value = ds.Tables(0).Rows(i)("hblhawb").ToString
                                Me.dgdStatement.Item("vesselvoy", rowb1).Value = ds.Tables(0).Rows(i)("vessel").ToString & "/" & ds.Tables(0).Rows(i)("voyage").ToString
                                Me.dgdStatement.Item("etd", rowb1 + row).Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                Me.dgdStatement.Item("remarks", rowb1 + row).Value = ds.Tables(0).Rows(i)("Itemscredit" & j).ToString
                                Me.dgdStatement.Item("credit", rowb1 + row).Value = ds.Tables(0).Rows(i)("Pricetruocthuecredit" & j).ToString
                                Me.dgdStatement.Item("Curr", rowb1 + row).Value = ds.Tables(0).Rows(i)("Currencycredit" & j).ToString
                                Me.dgdStatement.Item("datecredit", rowb1).Value = ds.Tables(0).Rows(i)("ngaycredit" & j).ToString

                                strsql = "SELECT * "
                                strsql &= "FROM dalnorel_tamcongno "

                                ' The insert for a credit line uses the same updatable recordset
                                ' pattern, and the recordset is closed again before the next slot.
                                rs.Open(strsql, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                                With rs
                                    .AddNew()
                                    .Fields("id").Value = uniqueidentifier.NewId()
                                    Try
                                        .Fields("customer").Value = dsCustomer.Tables(0).Rows(0)("company").ToString
                                    Catch ex As Exception

                                    End Try
                                    .Fields("ref").Value = ds.Tables(0).Rows(i)("ref").ToString
                                    .Fields("MBL").Value = ds.Tables(0).Rows(i)("mblmawb").ToString
                                    .Fields("HBL").Value = ds.Tables(0).Rows(i)("hblhawb").ToString
                                    .Fields("vessel").Value = ds.Tables(0).Rows(i)("vessel").ToString & "/" & ds.Tables(0).Rows(i)("voyage").ToString
                                    .Fields("ngay").Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                    ' Credit lines fill remarks, credit, tigiacredit and
                                    ' Ngaycredit instead of the debit columns. The grouped queries
                                    ' later sum the debit and credit of the same ref side by side.
                                    .Fields("remarks").Value = ds.Tables(0).Rows(i)("ItemsCredit" & j).ToString
                                    .Fields("credit").Value = ds.Tables(0).Rows(i)("PricetruocthueCredit" & j).ToString
                                    .Fields("tigiacredit").Value = ds.Tables(0).Rows(i)("tigiaCredit" & j).ToString
                                    .Fields("cur").Value = ds.Tables(0).Rows(i)("CurrencyCredit" & j).ToString
                                    .Fields("Ngaycredit").Value = ds.Tables(0).Rows(i)("ngaycredit" & j).ToString
                                    ' Credit lines are also marked with baocao N, like debit
                                    ' lines.
                                    .Fields("baocao").Value = "N"
                                    .Fields("remarksbc").Value = ds.Tables(0).Rows(i)("remarks").ToString
                                    .Update()
                                End With
                                rs.Close()

                                rowb1 += 1
                            Else
                                ' The agency filter for credit compares the credit slot's own
                                ' customer id. A shipment can therefore appear in the credit grid
                                ' without appearing in the debit grid.
                                If ds.Tables(0).Rows(i)("CustomerIDcredit" & j).ToString = FindValueID(cboagencyname, cboagencyname.Text) Then

                                    Me.dgData2.Rows.Add(1)
                                    Me.dgData2.Item("bl_id2", rowb1).Value = ds.Tables(0).Rows(i)("blob_id").ToString()
                                    Me.dgData2.Rows(rowb1).Tag = j
                                    Try
                                        If ds.Tables(0).Rows(i)("CustomerIDcredit" & j).ToString = "" Then
                                        Else
                                            strCustomer = " select * from customer where customer_id='" & Replace(ds.Tables(0).Rows(i)("CustomerIDcredit" & j).ToString, "'", "''") & "'"
                                            dsCustomer = ReadDataSet(strCustomer)

                                            If dsCustomer.Tables(0).Rows.Count > 0 Then
                                                Me.dgData2.Item("tenkhachhang2", rowb1).Value = dsCustomer.Tables(0).Rows(0)("company").ToString
                                            End If
                                        End If
                                    Catch ex As Exception

                                    End Try
                                    Me.dgData2.Item("billno2", rowb1).Value = ds.Tables(0).Rows(i)("mblmawb").ToString
                                    Me.dgData2.Item("fileno2", rowb1).Value = ds.Tables(0).Rows(i)("ref").ToString
                                    Me.dgData2.Item("billnophu2", rowb1).Value = ds.Tables(0).Rows(i)("hblhawb").ToString
                                    Me.dgData2.Item("date_of_issue2", rowb1).Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                    Me.dgData2.Item("salename2", rowb1).Value = ds.Tables(0).Rows(i)("salecode").ToString
                                    Me.dgData2.Item("creditno2", rowb1).Value = ds.Tables(0).Rows(i)("nocredit").ToString

                                    Me.dgData2.Item("CustomerIDcredit2", rowb1).Value = ds.Tables(0).Rows(i)("CustomerIDcredit" & j).ToString
                                    Me.dgData2.Item("Itemscredit2", rowb1).Value = ds.Tables(0).Rows(i)("Itemscredit" & j).ToString
                                    Me.dgData2.Item("Currencycredit2", rowb1).Value = ds.Tables(0).Rows(i)("Currencycredit" & j).ToString
                                    Me.dgData2.Item("CONTAINER_TYPEcredit2", rowb1).Value = ds.Tables(0).Rows(i)("CONTAINER_TYPEcredit" & j).ToString
                                    Me.dgData2.Item("UnitPricecredit2", rowb1).Value = ds.Tables(0).Rows(i)("UnitPricecredit" & j).ToString
                                    Me.dgData2.Item("Pricetruocthuecredit2", rowb1).Value = ds.Tables(0).Rows(i)("Pricetruocthuecredit" & j).ToString
                                    Me.dgData2.Item("taxpricecredit2", rowb1).Value = ds.Tables(0).Rows(i)("taxpricecredit" & j).ToString
                                    Me.dgData2.Item("Pricecredit2", rowb1).Value = ds.Tables(0).Rows(i)("Pricecredit" & j).ToString
                                    Me.dgData2.Item("tigiacredit", rowb1).Value = ds.Tables(0).Rows(i)("tigiacredit" & j).ToString
                                    Me.dgData2.Item("Notecredit2", rowb1).Value = ds.Tables(0).Rows(i)("Notecredit" & j).ToString
                                    Me.dgData2.Item("Quantitycredit2", rowb1).Value = ds.Tables(0).Rows(i)("Quantitycredit" & j).ToString
                                    Me.dgData2.Item("paycheckcredit2", rowb1).Value = ds.Tables(0).Rows(i)("paycheckcredit" & j).ToString
                                    Me.dgData2.Item("ngayCREDIT", rowb1).Value = ds.Tables(0).Rows(i)("ngayCREDIT" & j).ToString


                                    Me.dgdStatement.Rows.Add(1)
                                    Try
                                        If dsCustomer.Tables(0).Rows.Count > 0 Then
                                            Me.dgdStatement.Item("customer", rowb1 + row).Value = dsCustomer.Tables(0).Rows(0)("company").ToString

                                        End If
                                    Catch ex As Exception

                                    End Try
                                    Me.dgdStatement.Item("ref", rowb1).Value = ds.Tables(0).Rows(i)("ref").ToString
                                    Me.dgdStatement.Item("master", rowb1 + row).Value = ds.Tables(0).Rows(i)("mblmawb").ToString
                                    Me.dgdStatement.Item("house", rowb1 + row).Value = ds.Tables(0).Rows(i)("hblhawb").ToString
                                    Me.dgdStatement.Item("vesselvoy", rowb1).Value = ds.Tables(0).Rows(i)("vessel").ToString & "/" & ds.Tables(0).Rows(i)("voyage").ToString

                                    Me.dgdStatement.Item("etd", rowb1 + row).Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                    Me.dgdStatement.Item("remarks", rowb1 + row).Value = ds.Tables(0).Rows(i)("Itemscredit" & j).ToString
                                    Me.dgdStatement.Item("credit", rowb1 + row).Value = ds.Tables(0).Rows(i)("Pricetruocthuecredit" & j).ToString
                                    Me.dgdStatement.Item("Curr", rowb1 + row).Value = ds.Tables(0).Rows(i)("Currencycredit" & j).ToString
                                    Me.dgdStatement.Item("datecredit", rowb1).Value = ds.Tables(0).Rows(i)("ngaycredit" & j).ToString

                                    strsql = "SELECT * "
                                    strsql &= "FROM dalnorel_tamcongno "

                                    ' This is the fourth copy of the work-table insert, here for a
                                    ' credit slot of the chosen agency.
                                    rs.Open(strsql, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                                    With rs
                                        .AddNew()
                                        .Fields("id").Value = uniqueidentifier.NewId()
                                        Try
                                            .Fields("customer").Value = dsCustomer.Tables(0).Rows(0)("company").ToString
                                        Catch ex As Exception

                                        End Try
                                        .Fields("ref").Value = ds.Tables(0).Rows(i)("ref").ToString
                                        .Fields("MBL").Value = ds.Tables(0).Rows(i)("mblmawb").ToString
                                        .Fields("HBL").Value = ds.Tables(0).Rows(i)("hblhawb").ToString
                                        .Fields("vessel").Value = ds.Tables(0).Rows(i)("vessel").ToString & "/" & ds.Tables(0).Rows(i)("voyage").ToString
                                        .Fields("ngay").Value = ds.Tables(0).Rows(i)("sailingDate").ToString
                                        .Fields("remarks").Value = ds.Tables(0).Rows(i)("ItemsCredit" & j).ToString
                                        .Fields("credit").Value = ds.Tables(0).Rows(i)("PricetruocthueCredit" & j).ToString
                                        .Fields("tigiacredit").Value = ds.Tables(0).Rows(i)("tigiaCredit" & j).ToString
                                        .Fields("cur").Value = ds.Tables(0).Rows(i)("CurrencyCredit" & j).ToString
                                        .Fields("baocao").Value = "N"
                                        .Fields("Ngaycredit").Value = ds.Tables(0).Rows(i)("ngaycredit" & j).ToString
                                        .Fields("remarksbc").Value = ds.Tables(0).Rows(i)("remarks").ToString
                                        .Update()
                                    End With
                                    rs.Close()
                                    rowb1 += 1

                                End If
                            End If
                        End If
                    Next
                Next
                ' The credit totals row is built the same way as the debit one: numbering first,
                ' then the totals row at RowCount - 2, then per-column sums that each have their
                ' own Try.
                InsertAutoNumberToGrid(Me.dgData2)
                Me.dgData2.Refresh()
                Me.dgData2.Rows.Add(1)
                Dim volume As Double = 0
                Dim volume1 As Double = 0
                Dim volume2 As Double = 0
                number = Me.dgData2.RowCount - 2
                Me.dgData2.Item("UnitPricecredit2", number).Value = "Amount"
                For k = 0 To Me.dgData2.Rows.Count - 3
                    Try
                        volume += CDbl(Me.dgData2.Item("Pricetruocthuecredit2", k).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        volume1 += CDbl(Me.dgData2.Item("taxpricecredit2", k).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        volume2 += CDbl(Me.dgData2.Item("pricecredit2", k).Value)
                    Catch ex As Exception

                    End Try


                Next
                ' The three credit totals are the pre-tax, tax and gross sums, each rounded to 2
                ' decimals for display.
                Me.dgData2.Item("Pricetruocthuecredit2", number).Value = FormatNumber(volume, 2)
                Me.dgData2.Item("taxpricecredit2", number).Value = FormatNumber(volume1, 2)
                Me.dgData2.Item("pricecredit2", number).Value = FormatNumber(volume2, 2)
                ' TongCreditUSDOB keeps the pre-tax credit sum, mixed currencies included.
                TongCreditUSDOB = volume
            Else
                ' No logistics rows means an empty credit grid and no totals row.
                dgData2.Rows.Clear()
            End If

            ' From here on, the statement grid is rebuilt from scratch out of the work table, so
            ' it shows what the two passes inserted for this user.
            Me.dgdStatement.Rows.Clear()

            Dim tongdebit, tongdebit_ As Double
            Dim row2 As Integer
            Dim dsSet As New DataSet
            Dim c As Integer = 0
            Dim dsstatement As New DataSet
            Dim tongthu, tongchi, tongthuvnd, tongchivnd As Double
            Dim kq As String

            Dim tongcredit, tongcredit_ As Double
            Dim dvnd, dusd As Double
            dusd = 0
            dvnd = 0

            ' Lines are grouped by customer, ref, mbl, hbl, ngay and both rates. Lines of one ref
            ' that differ in any of these, such as tigiadebit, become separate statement rows.
            ' Amounts are converted to float before they are summed. The order is ref, then
            ' customer, then newest date first, and this order decides which row of a ref comes
            ' first and later receives the balance.
            kq = "select customer,ref,mbl,hbl,ngay, sum(convert(float,debit)) as debit,sum(convert(float,debitvnd)) as debitvnd,sum(convert(float,credit)) as credit,sum(convert(float,creditvnd)) as CreditVND,tigiadebit,tigiacredit  from dalnorel_tamcongno where userid ='" & Replace(Variable.strUserId, "'", "''") & "'  group by tigiadebit,tigiacredit,customer,ref,mbl,hbl,ngay order by ref,customer,convert(datetime,ngay) desc  "
            dsSet = ReadDataSet(kq)

            If dsSet.Tables(0).Rows.Count > 0 Then
                For i1 As Integer = 0 To dsSet.Tables(0).Rows.Count - 1

                    ' One statement row is added per group, so c always equals i1.
                    Me.dgdStatement.Rows.Add(1)
                    Dim kq1 As String
                    ' The detail rows are matched by ref, mbl, hbl and this user's id. With no ORDER BY, the
                    ' server decides which matching row comes first and supplies the dates and the
                    ' remark.
                    kq1 = "select * from dalnorel_tamcongno where ref='" & Replace(dsSet.Tables(0).Rows(i1).Item("ref").ToString, "'", "''") & "' and mbl='" & Replace(dsSet.Tables(0).Rows(i1).Item("mbl").ToString, "'", "''") & "' and hbl='" & Replace(dsSet.Tables(0).Rows(i1).Item("hbl").ToString, "'", "''") & "' and userid='" & Replace(Variable.strUserId, "'", "''") & "' "
                    dsstatement = ReadDataSet(kq1)
                    If dsstatement.Tables(0).Rows.Count > 0 Then
                        ' The dates and Remarks_Lo come from the one detail row that is returned
                        ' first. All other cells are filled from the grouped row.
                        Me.dgdStatement.Item("datedebit", c).Value = dsstatement.Tables(0).Rows(0)("ngaydebit").ToString
                        Me.dgdStatement.Item("datehoadondebit", c).Value = dsstatement.Tables(0).Rows(0)("ngayhoadondebit").ToString
                        Me.dgdStatement.Item("Remarks_Lo", c).Value = dsstatement.Tables(0).Rows(0)("remarksbc").ToString
                        Me.dgdStatement.Item("datecredit", c).Value = dsstatement.Tables(0).Rows(0)("ngaycredit").ToString
                    End If

                    strRef = dsSet.Tables(0).Rows(i1).Item("ref").ToString
                    Me.dgdStatement.Item("customer", c).Value = dsSet.Tables(0).Rows(i1).Item("customer").ToString
                    ' The no column joins the month and the year with no separator: month 3 gives
                    ' 3 followed by the four-digit year, and month 12 gives 12 followed by it.
                    ' CType parses ngay with the current culture, and an unparseable date ends the
                    ' whole load in the outer Catch.
                    Me.dgdStatement.Item("no", c).Value = CType(dsSet.Tables(0).Rows(i1).Item("ngay").ToString, Date).Month.ToString & "" & CType(dsSet.Tables(0).Rows(i1).Item("ngay").ToString, Date).Year.ToString
                    Me.dgdStatement.Item("ref", c).Value = dsSet.Tables(0).Rows(i1).Item("ref").ToString
                    Me.dgdStatement.Item("master", c).Value = dsSet.Tables(0).Rows(i1).Item("mbl").ToString

                    Me.dgdStatement.Item("house", c).Value = dsSet.Tables(0).Rows(i1).Item("hbl").ToString
                    Me.dgdStatement.Item("etd", c).Value = dsSet.Tables(0).Rows(i1).Item("ngay").ToString
                    ' FormatNumber needs each sum to convert to a number. If a group's debit
                    ' values are all NULL, the sum is NULL and arrives here as an empty string.
                    ' That raises an error, which ends the handler in the outer Catch.
                    Me.dgdStatement.Item("debit", c).Value = FormatNumber(dsSet.Tables(0).Rows(i1).Item("debit").ToString, 2)
                    Me.dgdStatement.Item("debitvnd", c).Value = FormatNumber(dsSet.Tables(0).Rows(i1).Item("debitvnd").ToString, 2)
                    ' Only the rates have a fallback. If either rate cannot be formatted, for
                    ' example because it is empty, both rate cells are set to 0.
                    Try
                        Me.dgdStatement.Item("tigiadebit_", c).Value = FormatNumber(dsSet.Tables(0).Rows(i1).Item("tigiadebit").ToString, 2)
                        Me.dgdStatement.Item("tigiacredit_", c).Value = FormatNumber(dsSet.Tables(0).Rows(i1).Item("tigiacredit").ToString, 2)
                    Catch ex As Exception
                        Me.dgdStatement.Item("tigiadebit_", c).Value = 0
                        Me.dgdStatement.Item("tigiacredit_", c).Value = 0
                    End Try
                    Me.dgdStatement.Item("credit", c).Value = FormatNumber(dsSet.Tables(0).Rows(i1).Item("credit").ToString, 2)
                    Me.dgdStatement.Item("creditvnd", c).Value = FormatNumber(dsSet.Tables(0).Rows(i1).Item("creditvnd").ToString, 2)
                    ' Curr is blanked because the grouping does not include cur, so one statement
                    ' row can combine lines in different currencies.
                    Me.dgdStatement.Item("Curr", c).Value = ""
                    dusd = 0
                    dvnd = 0
                    c += 1


                Next i1

            End If
            Dim dsbalance As New DataSet
            Dim strbalance As String
            ' One balance per ref, across all its ngay values, computed as debit minus credit,
            ' both in USD and in VND.
            strbalance = "select ref, sum(convert(float,debit)) as debit,sum(convert(float,debitvnd)) as debitvnd,sum(convert(float,credit)) as credit,sum(convert(float,creditvnd)) as creditvnd from dalnorel_tamcongno where userid ='" & Replace(Variable.strUserId, "'", "''") & "'  group by ref order by max(convert(datetime,ngay)) desc  "
            ' The order by latest ngay only sets the order in which refs are balanced. Each ref is
            ' looked up by value in the grid, so the order does not change which row receives its
            ' balance.
            dsbalance = ReadDataSet(strbalance)


            For i1 As Integer = 0 To dsbalance.Tables(0).Rows.Count - 1
                dusd = 0
                dvnd = 0
                ' The scan stops before the last grid row, following the same placeholder
                ' assumption as the totals rows. If the grid has no rows, the loop does not run
                ' and wasexist stays False.
                For j1 = 0 To Me.dgdStatement.Rows.Count - 2

                    If Me.dgdStatement.Item("ref", j1).Value.ToString = dsbalance.Tables(0).Rows(i1).Item("ref").ToString Then

                        wasexist = True
                        Exit For
                    Else
                        wasexist = False
                    End If
                Next
                ' The balance goes only on the first statement row of the ref, which is then
                ' painted yellow. A ref with several ngay values comes back as one group, so that
                ' row gets the balance across all of them.
                If wasexist = True Then
                    ' Each side is rounded to 2 decimals by FormatNumber and parsed back with CDbl
                    ' before the subtraction. For example, debit 1500.456 and credit 1000 become
                    ' 1,500.46 and 1,000.00, so the balance is 500.46. Parsing the grouped text
                    ' back depends on the current culture's separators.
                    dusd = CDbl(FormatNumber(dsbalance.Tables(0).Rows(i1).Item("debit").ToString, 2)) - CDbl(FormatNumber(dsbalance.Tables(0).Rows(i1).Item("credit").ToString, 2))
                    dvnd = CDbl(FormatNumber(dsbalance.Tables(0).Rows(i1).Item("debitvnd").ToString, 2)) - CDbl(FormatNumber(dsbalance.Tables(0).Rows(i1).Item("creditvnd").ToString, 2))
                    Me.dgdStatement.Item("profit", j1).Value = FormatNumber(dusd.ToString, 2)
                    Me.dgdStatement.Item("profitvnd", j1).Value = FormatNumber(dvnd.ToString, 2)
                    ' Yellow marks the one row per ref that carries the balance, so it stands
                    ' apart from the other rows of that ref.
                    Me.dgdStatement.Rows(j1).DefaultCellStyle.BackColor = Color.Yellow
                End If

                ' Cleared for the next ref, so a ref that is not in the grid gets no balance.
                wasexist = False
            Next

            ' dgdTotal groups only by customer, ref and ngay. Lines that differ in MBL, HBL or
            ' rate are therefore merged here, unlike in the statement grid.
            Me.dgdTotal.Rows.Clear()

            Dim dsTotal As New DataSet
            Dim kqTotal As String
            Dim m As Integer = 0
            kqTotal = "select customer,ref,ngay, sum(convert(float,debit)) as debit,sum(convert(float,debitvnd)) as debitvnd,sum(convert(float,credit)) as credit,sum(convert(float,creditvnd)) as creditvnd from dalnorel_tamcongno where userid ='" & Replace(Variable.strUserId, "'", "''") & "'  group by customer,ref,ngay order by ref,customer,convert(datetime,ngay) desc "
            dsTotal = ReadDataSet(kqTotal)
            If dsTotal.Tables(0).Rows.Count > 0 Then
                For i = 0 To dsTotal.Tables(0).Rows.Count - 1
                    Me.dgdTotal.Rows.Add(1)
                    Me.dgdTotal.Item("customer_", m).Value = dsTotal.Tables(0).Rows(i).Item("customer").ToString
                    Me.dgdTotal.Item("ref_", m).Value = dsTotal.Tables(0).Rows(i).Item("ref").ToString

                    ' The same conversion rule applies as in the statement: a NULL sum reaching
                    ' FormatNumber stops the load in the outer Catch.
                    Me.dgdTotal.Item("debit_", m).Value = FormatNumber(dsTotal.Tables(0).Rows(i).Item("debit").ToString, 2)
                    Me.dgdTotal.Item("debitvnd_", m).Value = FormatNumber(dsTotal.Tables(0).Rows(i).Item("debitvnd").ToString, 2)

                    Me.dgdTotal.Item("credit_", m).Value = FormatNumber(dsTotal.Tables(0).Rows(i).Item("credit").ToString, 2)
                    Me.dgdTotal.Item("creditvnd_", m).Value = FormatNumber(dsTotal.Tables(0).Rows(i).Item("creditvnd").ToString, 2)

                    ' m counts the added total rows and stays equal to i, since each grouped row
                    ' adds exactly one grid row.
                    m += 1
                Next
            End If


            tongdebit = 0
            tongdebit_ = 0
            tongcredit = 0
            tongcredit_ = 0
            tongthu = 0
            tongthuvnd = 0
            Me.dgdStatement.Rows.Add(1)
            Dim j2 As Integer
            ' The statement totals row uses the same RowCount - 2 arithmetic as the detail grids.
            ' The loop below sums every row above it.
            j2 = dgdStatement.RowCount - 2
            Me.dgdStatement.Item("remarks", j2).Value = "Amount"
            ' The amount cells hold formatted text such as 1,500.46, which CDbl parses with the
            ' current culture. Only the first row of each ref has a profit value; the other rows
            ' convert from an unset cell to 0. The profit totals therefore add exactly one balance
            ' per ref.
            For k = 0 To dgdStatement.Rows.Count - 3
                Try
                    tongdebit += CDbl(Me.dgdStatement.Item("debit", k).Value)
                Catch ex As Exception

                End Try
                Try
                    tongdebit_ += CDbl(Me.dgdStatement.Item("debitvnd", k).Value)
                Catch ex As Exception

                End Try
                Try
                    tongcredit += CDbl(Me.dgdStatement.Item("credit", k).Value)
                Catch ex As Exception

                End Try
                Try
                    tongcredit_ += CDbl(Me.dgdStatement.Item("creditvnd", k).Value)
                Catch ex As Exception

                End Try
                Try
                    tongthu += CDbl(Me.dgdStatement.Item("profit", k).Value)
                Catch ex As Exception

                End Try
                Try
                    tongthuvnd += CDbl(Me.dgdStatement.Item("profitvnd", k).Value)
                Catch ex As Exception

                End Try

            Next
            ' All six totals are shown with 2 decimals. The debit and credit totals mix
            ' currencies, just as the grouped rows do.
            Me.dgdStatement.Item("debit", j2).Value = FormatNumber(tongdebit, 2)
            Me.dgdStatement.Item("debitvnd", j2).Value = FormatNumber(tongdebit_, 2)

            Me.dgdStatement.Item("credit", j2).Value = FormatNumber(tongcredit, 2)
            Me.dgdStatement.Item("creditvnd", j2).Value = FormatNumber(tongcredit_, 2)
            Me.dgdStatement.Item("profit", j2).Value = FormatNumber(tongthu, 2)
            Me.dgdStatement.Item("profitvnd", j2).Value = FormatNumber(tongthuvnd, 2)
            ' Red with white text marks the totals row, so it stands apart from the yellow balance
            ' rows.
            Me.dgdStatement.Rows(j2).DefaultCellStyle.BackColor = Color.Red

            Me.dgdStatement.Rows(j2).DefaultCellStyle.ForeColor = Color.White


            ' For dgdStatement, numbering runs after the totals row is in place. dgdTotal has no
            ' totals row.
            InsertAutoNumberToGrid(Me.dgdStatement)
            InsertAutoNumberToGrid(Me.dgdTotal)

            ' txtFreezeRow gives a row index. A DataGridView freezes that row together with every
            ' row above it, so 2 keeps rows 0 to 2 fixed while scrolling. The Count check skips
            ' indexes past the end. A non-numeric entry makes CInt throw, which lands in the outer
            ' Catch.
            If Me.txtFreezeRow.Text <> "" Then
                If Me.dgdStatement.Rows.Count > CInt(txtFreezeRow.Text) Then
                    Me.dgdStatement.Rows(CInt(txtFreezeRow.Text)).Frozen = True
                End If
            End If

            ' In the same way, a column index freezes that column and every column to its left. An
            ' index at or beyond the column count is ignored.
            If Me.txtFreezeCol.Text <> "" Then
                If Me.dgdStatement.Columns.Count > CInt(txtFreezeCol.Text) Then
                    Me.dgdStatement.Columns(CInt(txtFreezeCol.Text)).Frozen = True
                End If
            End If

        Catch ex As Exception
            ' Err.Description carries the message of the caught exception. Errors already absorbed
            ' by the inner Try blocks never reach this point.
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
            ' Closes the shared recordset in case the error came between an Open and its Close.
            CloseRecordset(rs)
        End Try
    End Sub

End Class

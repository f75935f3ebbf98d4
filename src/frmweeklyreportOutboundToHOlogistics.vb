''' <summary>
''' Builds a weekly outbound logistics report in DataGridView1 when Button1 is clicked; Button3
''' exports the filled grid and Button2 closes the form. Every figure comes from SQL text passed to
''' ReadDataSet, and only the first table of each returned DataSet is read. The upper block adds one
''' row for each shipment group (ALVARA FCL, other-carrier FCL, LCL), holding freight profit and
''' summed sokhoi, and then a subtotal row. The lower block lists freight for each podcode and
''' debitcredit pair, first for ALVARA and then for other carriers, and ends with a Total row. Rows
''' are appended in that fixed order, and each block's accumulators feed the totals row that follows
''' it.
''' </summary>
Public Class frmweeklyreportOutboundToHOlogistics

    ''' <summary>
    ''' Fills the grid in one pass, upper block first and port block second, and runs every query
    ''' again on each click. All queries share the same date range and the same cboChinhanh filter
    ''' rule. The upper block also filters on the FCL and LCL flags, while the port block filters on
    ''' carrier alone, so the two blocks cover the same shipments only where those conditions agree.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim SQLStr As String, sqlStrconst As String, sqlDetail As String
            Dim ds As New DataSet, dsConstInv As DataSet
            ' This is the starting packed ARGB value for shading the ALVARA port rows. The
            ' other-carrier section restarts the counter at -300.
            Dim count As Integer = -55281
            ' RowNumber is the grid index of the row being filled. It is recomputed after every
            ' Rows.Add, so no value carries over between sections.
            Dim RowNumber As Integer, row As Integer
            Dim sumweight, sumvolume, sumamount As Double
            Dim sumquantity As Integer
            Dim DateFrom As DateTime, DateTo As DateTime
            Dim SQL As String, SQLFreight As String
            Dim dsFreight As DataSet
            Dim ds20, ds40 As Integer
            Dim STRListContno As String
            Dim p As Integer
            Dim dsContainer As DataSet
            Dim strType As String
            Dim i4, i5 As Integer
            Dim sumkg, sumkhoi, samsonkien, AmountIncome, AmountExpense As Double
            ' Clearing first keeps repeated clicks from stacking reports. If a later step throws,
            ' the outer Catch shows the error and the rows added up to that point stay in the
            ' grid.
            DataGridView1.Rows.Clear()


            ' Running totals over the three upper sections. A section with no shipments adds
            ' nothing and writes no row, so the subtotal covers only the sections that produced a
            ' row.
            Dim totalsumamount As Double = 0
            Dim totalsumvolume As Double = 0
            Dim SQLStrPort As String

            '============================ ALVARA============================================'
            ' ============================ LCL=FALSE AND FCL=TRUE==============================
            If UCase(cboChinhanh.Text) = "ALL" Then
                ' "ALL" is matched case-insensitively. Any other text, including text typed into
                ' the box, becomes a substring match on ref, with quotes doubled. The dates are
                ' inserted as yyyyMMdd text. Because .Date drops the time, the upper
                ' bound is midnight at the start of the To day, and BETWEEN includes both ends.
                SQLStr = "select * from logistics where shippingline='ALVARA' and FCL='True' and convert(datetime,sailingdate) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' "
            End If

            If UCase(cboChinhanh.Text) <> "ALL" Then
                SQLStr = "select * from logistics where  shippingline='ALVARA' and FCL='True' and convert(datetime,sailingdate) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and ref like '%" & Replace(cboChinhanh.Text, "'", "''") & "%'"
            End If

            ' AmountIncome and AmountExpense hold one section's freight. They are zeroed here and
            ' again before each later section, so each section row shows only its own shipments.
            AmountIncome = 0
            AmountExpense = 0
            sumamount = 0
            SQL = ""
            dsContainer = New DataSet

            sumkg = 0
            samsonkien = 0
            sumkhoi = 0
            STRListContno = ""
            strType = ""
            ds20 = 0
            ds40 = 0
            ' ReadDataSet receives plain SQL text, and the code then indexes Tables(0) directly,
            ' so it relies on the returned DataSet holding at least one table even when no rows
            ' match.
            ds = ReadDataSet(SQLStr)
            row = 0
            ' With no matching shipment, no row is added for this section and neither total
            ' changes.
            If ds.Tables(0).Rows.Count > 0 Then
                DataGridView1.Rows.Add(1)
                ' Rows.Add places the new row before the grid's trailing new-row entry, so while
                ' that entry is shown the added row sits at RowCount - 2. Every row this method
                ' fills is found with the same rule.
                RowNumber = DataGridView1.RowCount - 2
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    dsFreight = New DataSet
                    ' Each shipment gets its own freight query, matching logisticsfreight rows
                    ' whose logisticsid equals the shipment's blob_id. Together with the container
                    ' query below, n shipments cost 2n extra round trips.
                    SQLFreight = "select * from logisticsfreight where logisticsid='" & ds.Tables(0).Rows(i)("blob_id").ToString & "'"
                    dsFreight = ReadDataSet(SQLFreight)
                    If dsFreight.Tables(0).Rows.Count > 0 Then
                        For j = 0 To dsFreight.Tables(0).Rows.Count - 1
                            ' Any debitcredit value other than Debit, including an empty one, is
                            ' counted as expense.
                            If dsFreight.Tables(0).Rows(j)("debitcredit").ToString = "Debit" Then
                                Try
                                    ' The column text is added to the Double through Visual
                                    ' Basic's implicit conversion. An empty value (DBNull
                                    ' included) or a non-numeric one throws, the empty Catch skips
                                    ' it, and that freight line counts as zero.
                                    AmountIncome += dsFreight.Tables(0).Rows(j)("pricetruocthue").ToString
                                Catch ex As Exception
                                End Try
                            Else
                                Try
                                    AmountExpense += dsFreight.Tables(0).Rows(j)("pricetruocthue").ToString
                                Catch ex As Exception
                                End Try
                            End If

                        Next
                    End If

                    '------------ vong lap lay khoi va kien cho cont ---------------'
                    SQL = "select * from containerlogistics where outboundid='" & ds.Tables(0).Rows(i)("blob_id").ToString & "'"
                    ' Containers are matched on outboundid equal to the same blob_id. A shipment
                    ' with no containers adds no volume.
                    dsContainer = ReadDataSet(SQL)
                    If dsContainer.Tables(0).Rows.Count > 0 Then
                        For j = 0 To dsContainer.Tables(0).Rows.Count - 1
                            Try
                                sumkg = sumkg + CDbl(dsContainer.Tables(0).Rows(j)("sokg").ToString)
                            Catch ex As Exception
                            End Try
                            Try
                                samsonkien = samsonkien + CDbl(dsContainer.Tables(0).Rows(j)("sokien").ToString)
                            Catch ex As Exception
                            End Try
                            Try
                                ' Of the sums in this loop, only sokhoi reaches the grid. CDbl
                                ' parses with the current culture, and any value it cannot parse
                                ' is skipped as zero.
                                sumkhoi = sumkhoi + CDbl(dsContainer.Tables(0).Rows(j)("sokhoi").ToString)
                            Catch ex As Exception
                            End Try
                            Try
                                STRListContno = STRListContno & dsContainer.Tables(0).Rows(j)("containerno").ToString & "/" & dsContainer.Tables(0).Rows(j)("seal").ToString & "/" & dsContainer.Tables(0).Rows(j)("containertype").ToString & "; "
                            Catch ex As Exception
                            End Try
                            strType = dsContainer.Tables(0).Rows(j)("type").ToString
                            If dsContainer.Tables(0).Rows(j)("containertype").ToString Like "*20*" Then
                                ds20 = ds20 + 1
                            Else
                                ds40 = ds40 + 1
                            End If
                        Next
                    End If
                Next


                DataGridView1.Item("Column1", RowNumber).Value = "陆运(公里)Trucking (km)(ALVARA)"
                ' Profit is income minus expense over the whole section. For example, Debit lines
                ' of 1200 and 300 and one Credit line of 500 give 1500 - 500 = 1000, shown with
                ' two decimals. A section with more expense than income shows a negative number.
                DataGridView1.Item("Column2", RowNumber).Value = FormatNumber(AmountIncome - AmountExpense, 2)
                ' Volume is shown with three decimals; for example, sokhoi values 12.5 and 3.25
                ' give 15.750.
                DataGridView1.Item("Column3", RowNumber).Value = FormatNumber(sumkhoi, 3)
                Try
                    ' The same profit and volume feed the subtotal row written after the LCL
                    ' section.
                    totalsumamount += (AmountIncome - AmountExpense)
                Catch ex As Exception
                End Try
                Try
                    totalsumvolume += (sumkhoi)
                Catch ex As Exception

                End Try

            End If
            '================================ FCL=TRUE OTHER CARRIERS=================================
            If UCase(cboChinhanh.Text) = "ALL" Then
                ' Same steps as the ALVARA section, but for every other shipping line with FCL set.
                SQLStr = "select * from logistics where shippingline<>'ALVARA' and FCL='True' and convert(datetime,sailingdate) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' "
            End If

            If UCase(cboChinhanh.Text) <> "ALL" Then
                SQLStr = "select * from logistics where  shippingline<>'ALVARA' and FCL='True' and convert(datetime,sailingdate) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and ref like '%" & Replace(cboChinhanh.Text, "'", "''") & "%'"
            End If

            ' Every accumulator is reset so this section's totals exclude the ALVARA figures.
            AmountIncome = 0
            AmountExpense = 0
            sumamount = 0
            SQL = ""
            sumkg = 0
            samsonkien = 0
            sumkhoi = 0
            STRListContno = ""
            strType = ""
            ds20 = 0
            ds40 = 0
            ' ds is overwritten with this section's shipments. The ALVARA figures were already
            ' written and added to the totals, so those rows are no longer needed.
            ds = ReadDataSet(SQLStr)
            row = 0
            If ds.Tables(0).Rows.Count > 0 Then
                DataGridView1.Rows.Add(1)
                RowNumber = DataGridView1.RowCount - 2
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    dsFreight = New DataSet
                    SQLFreight = "select * from logisticsfreight where logisticsid='" & ds.Tables(0).Rows(i)("blob_id").ToString & "'"
                    dsFreight = ReadDataSet(SQLFreight)
                    If dsFreight.Tables(0).Rows.Count > 0 Then
                        For j = 0 To dsFreight.Tables(0).Rows.Count - 1
                            If dsFreight.Tables(0).Rows(j)("debitcredit").ToString = "Debit" Then
                                Try
                                    AmountIncome += dsFreight.Tables(0).Rows(j)("pricetruocthue").ToString
                                Catch ex As Exception
                                End Try
                            Else
                                Try
                                    AmountExpense += dsFreight.Tables(0).Rows(j)("pricetruocthue").ToString
                                Catch ex As Exception
                                End Try
                            End If
                        Next
                    End If

                    '------------ vong lap lay khoi va kien cho cont ---------------'
                    SQL = "select * from containerlogistics where outboundid='" & ds.Tables(0).Rows(i)("blob_id").ToString & "'"
                    dsContainer = ReadDataSet(SQL)
                    If dsContainer.Tables(0).Rows.Count > 0 Then
                        For j = 0 To dsContainer.Tables(0).Rows.Count - 1
                            Try
                                sumkg = sumkg + CDbl(dsContainer.Tables(0).Rows(j)("sokg").ToString)
                            Catch ex As Exception
                            End Try
                            Try
                                samsonkien = samsonkien + CDbl(dsContainer.Tables(0).Rows(j)("sokien").ToString)
                            Catch ex As Exception
                            End Try
                            Try
                                sumkhoi = sumkhoi + CDbl(dsContainer.Tables(0).Rows(j)("sokhoi").ToString)
                            Catch ex As Exception
                            End Try
                            Try
                                STRListContno = STRListContno & dsContainer.Tables(0).Rows(j)("containerno").ToString & "/" & dsContainer.Tables(0).Rows(j)("seal").ToString & "/" & dsContainer.Tables(0).Rows(j)("containertype").ToString & "; "
                            Catch ex As Exception
                            End Try
                            strType = dsContainer.Tables(0).Rows(j)("type").ToString
                            If dsContainer.Tables(0).Rows(j)("containertype").ToString Like "*20*" Then
                                ds20 = ds20 + 1
                            Else
                                ds40 = ds40 + 1
                            End If
                        Next
                    End If

                Next
                ' Written into the row that was added because this section had shipments.
                ' RowNumber was set right after that Rows.Add, and the loop does not change it.
                DataGridView1.Item("Column1", RowNumber).Value = "陆运(公里)Trucking (km)(Other Carriers)"
                DataGridView1.Item("Column2", RowNumber).Value = FormatNumber(AmountIncome - AmountExpense, 2)
                DataGridView1.Item("Column3", RowNumber).Value = FormatNumber(sumkhoi, 3)
                Try
                    totalsumamount += (AmountIncome - AmountExpense)
                Catch ex As Exception
                End Try
                Try
                    totalsumvolume += (sumkhoi)
                Catch ex As Exception

                End Try
            End If


            '================================ LCL TRUE AND FCL=FALSE=================================
            If UCase(cboChinhanh.Text) = "ALL" Then
                ' This query has no shippingline or FCL condition, so a shipment with LCL='True'
                ' is counted here whatever its carrier. If its FCL is also 'True', it is counted
                ' in an FCL section above as well.
                SQLStr = "select * from logistics where  LCL='True' and convert(datetime,sailingdate) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' "
            End If

            If UCase(cboChinhanh.Text) <> "ALL" Then
                SQLStr = "select * from logistics where  LCL='True' and convert(datetime,sailingdate) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and ref like '%" & Replace(cboChinhanh.Text, "'", "''") & "%'"
            End If

            AmountIncome = 0
            AmountExpense = 0
            sumamount = 0
            SQL = ""
            sumkg = 0
            samsonkien = 0
            sumkhoi = 0
            STRListContno = ""
            strType = ""
            ds20 = 0
            ds40 = 0
            ds = ReadDataSet(SQLStr)
            row = 0
            If ds.Tables(0).Rows.Count > 0 Then
                DataGridView1.Rows.Add(1)
                RowNumber = DataGridView1.RowCount - 2
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    dsFreight = New DataSet
                    SQLFreight = "select * from logisticsfreight where logisticsid='" & ds.Tables(0).Rows(i)("blob_id").ToString & "'"
                    dsFreight = ReadDataSet(SQLFreight)
                    If dsFreight.Tables(0).Rows.Count > 0 Then
                        For j = 0 To dsFreight.Tables(0).Rows.Count - 1
                            If dsFreight.Tables(0).Rows(j)("debitcredit").ToString = "Debit" Then
                                Try
                                    AmountIncome += dsFreight.Tables(0).Rows(j)("pricetruocthue").ToString
                                Catch ex As Exception
                                End Try
                            Else
                                Try
                                    AmountExpense += dsFreight.Tables(0).Rows(j)("pricetruocthue").ToString
                                Catch ex As Exception
                                End Try
                            End If
                        Next
                    End If

                    '------------ vong lap lay khoi va kien cho cont ---------------'
                    SQL = "select * from containerlogistics where outboundid='" & ds.Tables(0).Rows(i)("blob_id").ToString & "'"
                    dsContainer = ReadDataSet(SQL)
                    If dsContainer.Tables(0).Rows.Count > 0 Then
                        For j = 0 To dsContainer.Tables(0).Rows.Count - 1
                            Try
                                sumkg = sumkg + CDbl(dsContainer.Tables(0).Rows(j)("sokg").ToString)
                            Catch ex As Exception
                            End Try
                            Try
                                samsonkien = samsonkien + CDbl(dsContainer.Tables(0).Rows(j)("sokien").ToString)
                            Catch ex As Exception
                            End Try
                            Try
                                sumkhoi = sumkhoi + CDbl(dsContainer.Tables(0).Rows(j)("sokhoi").ToString)
                            Catch ex As Exception
                            End Try
                            Try
                                STRListContno = STRListContno & dsContainer.Tables(0).Rows(j)("containerno").ToString & "/" & dsContainer.Tables(0).Rows(j)("seal").ToString & "/" & dsContainer.Tables(0).Rows(j)("containertype").ToString & "; "
                            Catch ex As Exception
                            End Try
                            strType = dsContainer.Tables(0).Rows(j)("type").ToString
                            If dsContainer.Tables(0).Rows(j)("containertype").ToString Like "*20*" Then
                                ds20 = ds20 + 1
                            Else
                                ds40 = ds40 + 1
                            End If
                        Next
                    End If

                Next


                ' Same layout as the FCL rows: label, profit, volume.
                DataGridView1.Item("Column1", RowNumber).Value = "出口拼箱(RT) Export LCL"
                DataGridView1.Item("Column2", RowNumber).Value = FormatNumber(AmountIncome - AmountExpense, 2)
                DataGridView1.Item("Column3", RowNumber).Value = FormatNumber(sumkhoi, 3)
                Try
                    totalsumamount += (AmountIncome - AmountExpense)
                Catch ex As Exception
                End Try
                Try
                    totalsumvolume += (sumkhoi)
                Catch ex As Exception

                End Try
            End If

            ' The subtotal row is added even when all three sections were empty, and in that case
            ' it shows 0.00 and 0.000.
            DataGridView1.Rows.Add(1)
            RowNumber = DataGridView1.RowCount - 2


            DataGridView1.Item("Column1", RowNumber).Value = "小计"
            DataGridView1.Item("Column2", RowNumber).Value = FormatNumber(totalsumamount.ToString, 2)
            DataGridView1.Item("Column3", RowNumber).Value = FormatNumber(totalsumvolume.ToString, 3)

            ' Three empty rows separate the upper block from the port block, so the first port row
            ' lands three rows below the subtotal.
            DataGridView1.Rows.Add(3)
            ' sumamountPort collects the Debit sums and sumPort collects all other sums, across
            ' both carrier sections, for the final Total.
            Dim sumweightport, sumPort, sumamountport As Double
            Dim checkbox As Boolean
            Dim ds2 As DataSet


            '================================BEGIN PODCODE================================================='

            '==============================ALVARA=============================='
            sumweightport = 0
            sumamountPort = 0
            sumPort = 0
            checkbox = True
            If UCase(cboChinhanh.Text) = "ALL" Then

                ' Returns one row for each podcode and debitcredit pair. The shippingline
                ' condition also drops freight lines with no matching logistics row, because their
                ' joined shippingline is NULL and fails both = and <>. No FCL or LCL condition
                ' applies in the port block.
                SQLStrPort = "select sum(pricetruocthue) as sumfreight,podcode,debitcredit from logisticsfreight left join logistics on logistics.blob_id=logisticsfreight.logisticsid where  shippingline='ALVARA' " & _
                           " and convert(datetime,sailingdate) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'  group by podcode,debitcredit order by podcode"
            End If
            If UCase(cboChinhanh.Text) <> "ALL" Then
                SQLStrPort = "select sum(pricetruocthue)  as sumfreight,podcode,debitcredit from logisticsfreight left join logistics on logistics.blob_id=logisticsfreight.logisticsid where  shippingline='ALVARA' " & _
                        " and convert(datetime,sailingdate) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and ref like '%" & Replace(cboChinhanh.Text, "'", "''") & "%' " & _
                        " group by podcode,debitcredit  order by podcode"
            End If


            Dim sumkg1port, sumsovan As Double
            sumkg1port = 0
            sumsovan = 0

            ' ds now holds the grouped port rows ordered by podcode only. A port's Debit and
            ' non-Debit rows are therefore adjacent, but their order relative to each other is not
            ' fixed.
            ds = ReadDataSet(SQLStrPort)

            If ds.Tables(0).Rows.Count > 0 Then
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    ' Each grouped result row gets its own grid row.
                    DataGridView1.Rows.Add(1)
                    RowNumber = DataGridView1.RowCount - 2
                    ' The shade counter drops by 100 on even rows and by 500 on odd ones. With all
                    ' three upper sections filled, the first port row is index 7 (rows 0 to 2,
                    ' subtotal 3, blanks 4 to 6), so count goes from -55281 to -55781, and row 8
                    ' then takes -55881.
                    If RowNumber Mod 2 = 0 Then
                        If RowNumber Mod 2 = 0 Then
                            count = count - 100
                        End If
                    ElseIf RowNumber Mod 2 <> 0 Then
                        count = count - 500
                    End If
                    DataGridView1.Rows.Item(RowNumber).DefaultCellStyle.BackColor = Color.FromArgb(count)
                    DataGridView1.Rows.Item(RowNumber).DefaultCellStyle.ForeColor = Color.Black

                    DataGridView1.Item("Column1", RowNumber).Value = "(box ALVARA)"

                    ' Debit sums are shown as positive values and added to sumamountPort. Any
                    ' other debitcredit value is shown with a leading minus and added to sumPort.
                    If ds.Tables(0).Rows(i)("debitcredit").ToString = "Debit" Then
                        ' FormatNumber converts the text to a number. An empty sumfreight, from a
                        ' group whose prices are all NULL, throws here and ends the build in the
                        ' outer Catch.
                        DataGridView1.Item("Column2", RowNumber).Value = FormatNumber(ds.Tables(0).Rows(i)("sumfreight").ToString, 2)

                        Try
                            sumamountPort = sumamountPort + CDbl(ds.Tables(0).Rows(i)("sumfreight").ToString)

                        Catch ex As Exception

                        End Try
                    Else
                        ' The minus sign is only text in the cell. The amount added to sumPort
                        ' stays positive and is subtracted once in the Total.
                        DataGridView1.Item("Column2", RowNumber).Value = "-" & FormatNumber(ds.Tables(0).Rows(i)("sumfreight").ToString, 2)
                        Try
                            sumPort = sumPort + CDbl(ds.Tables(0).Rows(i)("sumfreight").ToString)

                        Catch ex As Exception

                        End Try
                    End If
                    Try
                        ' Column4 is filled only in port rows; the upper block leaves it empty.
                        DataGridView1.Item("Column4", RowNumber).Value = ds.Tables(0).Rows(i)("podcode").ToString

                    Catch ex As Exception

                    End Try

                    ' For ordered rows (P1, Credit), (P1, Debit), (P2, Debit), the flag is True,
                    ' False, True, so the volume cell is filled on the first and third rows only.
                    ' Comparing with row i-1 works only because the query orders by podcode.
                    checkbox = (i = 0 OrElse ds.Tables(0).Rows(i)("podcode").ToString <> ds.Tables(0).Rows(i - 1)("podcode").ToString)
                    ds2 = New DataSet
                    If UCase(cboChinhanh.Text) = "ALL" Then
                        ' This sum ignores debitcredit, so the Debit row and the other row of the
                        ' same podcode get the same value. The flag, set only on a port's first
                        ' row, keeps a port's volume from being written or added twice.
                        SQLStr = "select sum(convert(float,sokhoi)) as sumkhoi from logistics left join containerlogistics on logistics.blob_id=containerlogistics.outboundid where shippingline='ALVARA' and podcode='" & Replace(ds.Tables(0).Rows(i)("podcode").ToString, "'", "''") _
                                & "'  and convert(datetime,sailingdate) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'  "
                    End If


                    If UCase(cboChinhanh.Text) <> "ALL" Then
                        SQLStr = "select sum(convert(float,sokhoi))  as sumkhoi from logistics left join containerlogistics on logistics.blob_id=containerlogistics.outboundid where shippingline='ALVARA' and podcode='" & Replace(ds.Tables(0).Rows(i)("podcode").ToString, "'", "''") _
                                & "'  and convert(datetime,sailingdate) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and ref like '%" & Replace(cboChinhanh.Text, "'", "''") & "%' "
                    End If
                    ' An aggregate query without GROUP BY returns exactly one row, so this check
                    ' passes whenever the query runs. When no containers match, sumkhoi is NULL
                    ' and its text is empty.
                    ds2 = ReadDataSet(SQLStr)
                    If ds2.Tables(0).Rows.Count > 0 Then
                        If checkbox = True Then
                            ' The cell gets the raw query text, not FormatNumber output, so port
                            ' volumes are not rounded. An empty sum leaves the cell blank, CDbl
                            ' then throws on the empty text, and nothing is added to sumsovan.
                            DataGridView1.Item("Column3", RowNumber).Value = ds2.Tables(0).Rows(0)("sumkhoi").ToString
                            Try
                                sumsovan = sumsovan + CDbl(ds2.Tables(0).Rows(0)("sumkhoi").ToString)
                            Catch ex As Exception
                            End Try
                        End If
                    End If
                Next

            End If


            '=========================================Other carrier================
            count = -300
            ' The row-shade counter is restarted for this section, and the volume flag is set on
            ' each row from the podcode.
            If UCase(cboChinhanh.Text) = "ALL" Then

                ' Every carrier other than ALVARA is grouped together here, so the same podcode
                ' used by two carriers still gives one row for each debitcredit value.
                SQLStrPort = "select sum(pricetruocthue) as sumfreight,podcode,debitcredit from logisticsfreight left join logistics on logistics.blob_id=logisticsfreight.logisticsid where  shippingline<>'ALVARA' " & _
                           " and convert(datetime,sailingdate) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'  group by podcode,debitcredit order by podcode"
            End If
            If UCase(cboChinhanh.Text) <> "ALL" Then
                SQLStrPort = "select sum(pricetruocthue)  as sumfreight,podcode,debitcredit from logisticsfreight left join logistics on logistics.blob_id=logisticsfreight.logisticsid where  shippingline<>'ALVARA' " & _
                        " and convert(datetime,sailingdate) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and ref like '%" & Replace(cboChinhanh.Text, "'", "''") & "%' " & _
                        " group by podcode,debitcredit order by podcode"
            End If
            ' ds is reused for the other-carrier port rows. sumamountPort, sumPort and sumsovan
            ' are not reset, so the Total covers both port sections.
            ds = ReadDataSet(SQLStrPort)

            If ds.Tables(0).Rows.Count > 0 Then
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    DataGridView1.Rows.Add(1)
                    RowNumber = DataGridView1.RowCount - 2
                    If RowNumber Mod 2 = 0 Then
                        If RowNumber Mod 2 = 0 Then
                            count = count - 100
                        End If
                    ElseIf RowNumber Mod 2 <> 0 Then
                        count = count - 500
                    End If
                    DataGridView1.Rows.Item(RowNumber).DefaultCellStyle.BackColor = Color.FromArgb(count)
                    DataGridView1.Rows.Item(RowNumber).DefaultCellStyle.ForeColor = Color.Black

                    ' Rows from every carrier other than ALVARA are labelled "LCL coload" whatever
                    ' their FCL or LCL flags.
                    DataGridView1.Item("Column1", RowNumber).Value = "LCL coload"

                    If ds.Tables(0).Rows(i)("debitcredit").ToString = "Debit" Then
                        DataGridView1.Item("Column2", RowNumber).Value = FormatNumber(ds.Tables(0).Rows(i)("sumfreight").ToString, 2)

                        Try
                            sumamountPort = sumamountPort + CDbl(ds.Tables(0).Rows(i)("sumfreight").ToString)

                        Catch ex As Exception

                        End Try
                    Else
                        DataGridView1.Item("Column2", RowNumber).Value = "-" & FormatNumber(ds.Tables(0).Rows(i)("sumfreight").ToString, 2)
                        Try
                            sumPort = sumPort + CDbl(ds.Tables(0).Rows(i)("sumfreight").ToString)

                        Catch ex As Exception

                        End Try
                    End If
                    Try
                        DataGridView1.Item("Column4", RowNumber).Value = ds.Tables(0).Rows(i)("podcode").ToString

                    Catch ex As Exception

                    End Try

                    ' Row i-1 comes from this section's ds, so the first other-carrier row always
                    ' gets its volume, even when its podcode matches the last ALVARA row.
                    checkbox = (i = 0 OrElse ds.Tables(0).Rows(i)("podcode").ToString <> ds.Tables(0).Rows(i - 1)("podcode").ToString)
                    ds2 = New DataSet
                    If UCase(cboChinhanh.Text) = "ALL" Then
                        SQLStr = "select sum(convert(float,sokhoi)) as sumkhoi from logistics left join containerlogistics on logistics.blob_id=containerlogistics.outboundid where shippingline<>'ALVARA' and podcode='" & Replace(ds.Tables(0).Rows(i)("podcode").ToString, "'", "''") _
                                & "'  and convert(datetime,sailingdate) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' "
                    End If


                    If UCase(cboChinhanh.Text) <> "ALL" Then
                        SQLStr = "select sum(convert(float,sokhoi))  as sumkhoi from logistics left join containerlogistics on logistics.blob_id=containerlogistics.outboundid where shippingline<>'ALVARA' and podcode='" & Replace(ds.Tables(0).Rows(i)("podcode").ToString, "'", "''") _
                                & "'  and convert(datetime,sailingdate) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and ref like '%" & Replace(cboChinhanh.Text, "'", "''") & "%' "
                    End If
                    ' The volume sum covers all non-ALVARA shipments to that podcode in the range,
                    ' which matches the grouping of the freight query above.
                    ds2 = ReadDataSet(SQLStr)
                    If ds2.Tables(0).Rows.Count > 0 Then
                        If checkbox = True Then
                            DataGridView1.Item("Column3", RowNumber).Value = ds2.Tables(0).Rows(0)("sumkhoi").ToString
                            Try
                                sumsovan = sumsovan + CDbl(ds2.Tables(0).Rows(0)("sumkhoi").ToString)
                            Catch ex As Exception
                            End Try
                        End If
                    End If
                Next

            End If
            ' The Total row is appended after both port sections, even when both returned no rows.
            DataGridView1.Rows.Add(1)
            RowNumber = DataGridView1.RowCount - 2


            DataGridView1.Item("Column1", RowNumber).Value = "Total"
            ' Net port freight: for example, Debit sums of 1000 and 250 and one Credit sum of 400
            ' give 1250 - 400 = 850.00.
            DataGridView1.Item("Column2", RowNumber).Value = FormatNumber(sumamountPort - sumPort, 2)
            ' This holds only the volumes written to the grid, because the flag skips the second
            ' row of each port.
            DataGridView1.Item("Column3", RowNumber).Value = FormatNumber(sumsovan.ToString, 3)
            ' Called once every row, including the Total, is in the grid.
            InsertAutoNumberToGrid(DataGridView1)

        Catch ex As Exception
            ' Any exception not caught inside the loops lands here. The grid keeps the rows
            ' written before it, and Err.Description carries the same message as ex.
            DisplayMessage(True, Err.Description, "", 48)
        End Try

    End Sub


    ''' <summary>
    ''' Closes the form; an error during closing is ignored.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            Try
                ' Nothing is exported when GridIsEmpty reports no data.
                If GridIsEmpty(DataGridView1) Then
                    Exit Sub
                End If
                ' Passes the grid and this form to ExportXls.ExportExecel, so Button1 must run
                ' first for the grid to hold a report.
                ExportXls.ExportExecel(DataGridView1, Me)
            Catch ex As Exception
                ' Export errors are reported through msgErr. The outer Try only guards against
                ' failures in that reporting step.
                MsgBox(msgErr(Me, ex.Message, ""))
            End Try
        Catch ex As Exception

        End Try
    End Sub
End Class

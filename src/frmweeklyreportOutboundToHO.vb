''' <summary>
''' Builds a weekly outbound summary in DataGridView1 from SQL run through Module_CSCL.ReadDataSet,
''' filtered by a sailing-date range from dtpFrom and dtpTo and, unless cboChinhanh reads "ALL", by
''' a substring match on ref. Button1_Click fills the grid in one pass: three section rows (FCL on
''' ALVARA, FCL on other carriers, and LCL) that net debit freight against other freight and sum
''' container volume, then label-only rows and a subtotal, then per-port LCL rows for ALVARA and for
''' other carriers, closed by a Total row. Local running totals carry figures from the earlier
''' sections into the subtotal and Total rows, so the order of the sections matters. Text from the
''' combo box and from earlier query results passes through SqlText before it goes into SQL, and
''' dates are sent as invariant yyyyMMdd strings. Button3 exports the filled grid and Button2 closes
''' the form.
''' </summary>
Public Class frmweeklyreportOutboundToHO

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a '...' literal in the concatenated
    ''' SQL below, e.g. O'Brien becomes O''Brien; it is applied to the branch text, blob_id and
    ''' podcode.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Rebuilds the whole report on each click: it clears the grid, appends rows top to bottom, and
    ''' finishes with numbering; any exception stops the build at that point and leaves the rows
    ''' added so far in the grid.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim sSQL As String
            Dim SQ1 As String
            Dim s As String
            Dim str As String
            Dim soshipment As Double
            Dim str1 As String
            Dim Ds As New DataSet
            Dim i, j, k, m, m1, m2, m3 As Integer
            Dim tongcuoc, tongcuocline As Double
            Dim tongcuocwailine As Double
            Dim sumkhoi As Double
            Dim rowColor As Integer = -55281
            Dim l As Boolean
            Dim tongsobooking, songaydaubling As Double
            Dim tongcuocchung As Double
            Dim str21, str22, si As String
            Dim celldate As String
            Dim Ds1 As DataSet
            Dim sSQL1 As String
            Dim soKg1 As Double
            Dim Ds2 As DataSet
            Dim sSQL2 As String
            Dim soKg2 As Double
            Dim Ds3 As DataSet
            Dim strphi As String
            Dim str2
            Dim str3
            Dim Ds4 As DataSet
            Dim sSQL3 As String
            Dim table1, table2, table3 As String
            Dim tongphailap As Double
            Dim tongdathu As Double
            Dim tongconno As Double
            Dim tongphaithu, tongphaichi As Double
            Dim tongcuocbird As Double
            Dim sophiashipment As Integer
            Dim songayquatung As Integer
            Dim tongngayquatung As Integer
            Dim room As Integer
            Dim mail As String
            Dim tongbird As Double
            Dim tongbird1 As Double

            '<><><><><><><><><><><><><><
            DataGridView1.Rows.Clear()
            ' tongcuocchung and tongsobooking collect across the three section blocks for the
            ' subtotal row; as local Doubles they start at zero on every click, and only
            ' tongcuocchung is set explicitly.
            tongcuocchung = 0
           

            '<><><><><><>FCL<><><><><><><>
            If UCase(cboChinhanh.Text) = "ALL" Then
                ' Dates are inserted as yyyyMMdd text and compared with sailingdate converted by
                ' the server. Both bounds are midnight of the chosen days and BETWEEN
                ' includes both ends.
                sSQL = "select * from outbound where shippingline='ALVARA' and FCL='True' and convert(datetime,sailingdate) between '" & dtpfrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' "
            End If
            ' The two Ifs are exclusive and UCase makes "all" behave like "ALL"; otherwise ref
            ' must contain the combo text anywhere, so "HN" matches any ref with HN inside it.
            If UCase(cboChinhanh.Text) <> "ALL" Then
                sSQL = "select * from outbound where  shippingline='ALVARA' and FCL='True' and convert(datetime,sailingdate) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpTo.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and ref like '%" & SqlText(cboChinhanh.Text) & "%'"
            End If

            ' Every per-section accumulator is zeroed before each block, so a section row shows
            ' only its own shipments and never carries totals over from the block before.
            tongcuoc = 0
            tongcuocline = 0
            tongcuocbird = 0
            str = ""
            Ds1 = New DataSet
            soKg1 = 0
            soshipment = 0
            sumkhoi = 0
            s = ""
            str1 = ""
            m = 0
            m1 = 0
            ' Only Tables(0) of the result is read, so each block depends on ReadDataSet returning
            ' at least one table even when no rows match.
            Ds = Module_CSCL.ReadDataSet(sSQL)
            tongngayquatung = 0
            If Ds.Tables(0).Rows.Count > 0 Then
                ' The section row is added only when shipments were found, so an empty section
                ' leaves no row at all; k = RowCount - 2 points at the row just added while the
                ' grid keeps its trailing new-row line, e.g. two data rows plus that line give
                ' RowCount 4 after Add and k = 2.
                DataGridView1.Rows.Add(1)
                k = DataGridView1.RowCount - 2
                For i = 0 To Ds.Tables(0).Rows.Count - 1
                    '<><><><><><><><><><><><><><><<><><><><><><><><><><><><
                    Dim Ds5 As New DataSet
                    Dim SQL5 As String
                    ' Freight lines are fetched per shipment by blob_id; a line marked exactly
                    ' "Debit" adds to tongcuoc and every other value, including empty, adds to
                    ' tongcuocline, so a shipment with debits 500 and 200 and one credit of 450
                    ' nets 250.
                    SQL5 = "select * from outboundfreight where outboundid='" & SqlText(Ds.Tables(0).Rows(i)("blob_id").ToString) & "'"
                    Ds5 = Module_CSCL.ReadDataSet(SQL5)
                    If Ds5.Tables(0).Rows.Count > 0 Then
                        For m3 = 0 To Ds5.Tables(0).Rows.Count - 1
                            If Ds5.Tables(0).Rows(m3)("debitcredit").ToString = "Debit" Then
                                Try
                                    ' An empty or non-numeric price makes CDbl throw, and the
                                    ' empty Catch skips that line, so it counts as zero rather
                                    ' than stopping the report.
                                    tongcuoc = tongcuoc + CDbl(Ds5.Tables(0).Rows(m3)("pricetruocthue").ToString)
                                Catch ex As Exception

                                End Try
                            Else
                                Try
                                    tongcuocline = tongcuocline + CDbl(Ds5.Tables(0).Rows(m3)("pricetruocthue").ToString)
                                Catch ex As Exception

                                End Try
                            End If
                        Next
                    End If
                    '<><><><><><><><><><><><><><><><><><><><><><><><><><><><>

                    str = "select * from containertype where outboundid='" & SqlText(Ds.Tables(0).Rows(i)("blob_id").ToString) & "'"
                    ' Container rows for the same shipment; only the sokhoi sum reaches the grid,
                    ' in Column3, and each field is parsed in its own Try so one bad value does
                    ' not drop the others.
                    Ds1 = Module_CSCL.ReadDataSet(str)
                    If Ds1.Tables(0).Rows.Count > 0 Then
                        For m3 = 0 To Ds1.Tables(0).Rows.Count - 1
                            '<<><><><><><><><><><><><><><><><><><><><><><
                            Try
                                soKg1 = soKg1 + CDbl(Ds1.Tables(0).Rows(m3)("sokg").ToString)

                            Catch ex As Exception

                            End Try
                            Try
                                soshipment = soshipment + CDbl(Ds1.Tables(0).Rows(m3)("sokien").ToString)

                            Catch ex As Exception

                            End Try
                            Try
                                sumkhoi = sumkhoi + CDbl(Ds1.Tables(0).Rows(m3)("sokhoi").ToString)

                            Catch ex As Exception

                            End Try
                            '<><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><<
                            Try
                                s = s & Ds1.Tables(0).Rows(m3)("containerno").ToString & "/" & Ds1.Tables(0).Rows(m3)("seal").ToString & "/" & Ds1.Tables(0).Rows(m3)("containertype").ToString & "; "
                            Catch ex As Exception

                            End Try
                            str1 = Ds1.Tables(0).Rows(m3)("type").ToString
                            ' Like "*20*" matches any container type that contains 20 anywhere,
                            ' e.g. "20GP" counts in m while "40HC" counts in m1.
                            If Ds1.Tables(0).Rows(m3)("containertype").ToString Like "*20*" Then
                                m = m + 1
                            Else
                                m1 = m1 + 1
                            End If

                        Next

                    End If

                Next
                DataGridView1.Item("Column1", k).Value = "内订舱Booking of ALVARA Line (TEU)"
                ' Column2 shows net freight to two decimals and Column3 the volume to three; with
                ' the 250 above and volumes 12.5 and 8.25 the row shows 250.00 and 20.750, using
                ' the current culture's separators.
                DataGridView1.Item("Column2", k).Value = FormatNumber(tongcuoc - tongcuocline, 2)
                DataGridView1.Item("Column3", k).Value = FormatNumber(sumkhoi, 3)
                Try
                    ' The section's net and volume are folded into the running totals that the
                    ' subtotal row prints after all three sections.
                    tongcuocchung = tongcuocchung + (tongcuoc - tongcuocline)
                Catch ex As Exception

                End Try
                Try
                    tongsobooking = tongsobooking + sumkhoi
                Catch ex As Exception

                End Try
            End If
            '<><><><><><><><><><><><><><><><><><><><><><><><><><><><><>

            If UCase(cboChinhanh.Text) = "ALL" Then
                ' Same block as the first, but shippingline<>'ALVARA'; under SQL comparison rules
                ' a row with NULL shippingline matches neither = nor <>, so it appears in neither
                ' FCL section.
                sSQL = "select * from outbound where shippingline<>'ALVARA' and FCL='True' and convert(datetime,sailingdate) between '" & dtpfrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' "
            End If
            If UCase(cboChinhanh.Text) <> "ALL" Then
                sSQL = "select * from outbound where  shippingline<>'ALVARA' and FCL='True' and convert(datetime,sailingdate) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpTo.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and ref like '%" & SqlText(cboChinhanh.Text) & "%'"
            End If

            tongcuoc = 0
            tongcuocline = 0
            tongcuocbird = 0
            str = ""
            soKg1 = 0
            soshipment = 0
            sumkhoi = 0
            s = ""
            str1 = ""
            m = 0
            m1 = 0
            Ds = Module_CSCL.ReadDataSet(sSQL)
            tongngayquatung = 0
            If Ds.Tables(0).Rows.Count > 0 Then
                DataGridView1.Rows.Add(1)
                k = DataGridView1.RowCount - 2
                For i = 0 To Ds.Tables(0).Rows.Count - 1
                    '<><><><><><><><><><><><><><><<><><><><><><><><><><><><
                    Dim Ds5 As New DataSet
                    Dim SQL5 As String
                    SQL5 = "select * from outboundfreight where outboundid='" & SqlText(Ds.Tables(0).Rows(i)("blob_id").ToString) & "'"
                    Ds5 = Module_CSCL.ReadDataSet(SQL5)
                    If Ds5.Tables(0).Rows.Count > 0 Then
                        For m3 = 0 To Ds5.Tables(0).Rows.Count - 1
                            If Ds5.Tables(0).Rows(m3)("debitcredit").ToString = "Debit" Then
                                Try
                                    tongcuoc = tongcuoc + CDbl(Ds5.Tables(0).Rows(m3)("pricetruocthue").ToString)
                                Catch ex As Exception

                                End Try
                            Else
                                Try
                                    tongcuocline = tongcuocline + CDbl(Ds5.Tables(0).Rows(m3)("pricetruocthue").ToString)
                                Catch ex As Exception

                                End Try
                            End If
                        Next
                    End If
                    '<><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><<

                    str = "select * from containertype where outboundid='" & SqlText(Ds.Tables(0).Rows(i)("blob_id").ToString) & "'"
                    Ds1 = Module_CSCL.ReadDataSet(str)
                    If Ds1.Tables(0).Rows.Count > 0 Then
                        For m3 = 0 To Ds1.Tables(0).Rows.Count - 1
                            '<<><><><><><><><><><><><><><><><><><><><><><
                            Try
                                soKg1 = soKg1 + CDbl(Ds1.Tables(0).Rows(m3)("sokg").ToString)

                            Catch ex As Exception

                            End Try
                            Try
                                soshipment = soshipment + CDbl(Ds1.Tables(0).Rows(m3)("sokien").ToString)

                            Catch ex As Exception

                            End Try
                            Try
                                sumkhoi = sumkhoi + CDbl(Ds1.Tables(0).Rows(m3)("sokhoi").ToString)

                            Catch ex As Exception

                            End Try
                            '<><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><<
                            Try
                                s = s & Ds1.Tables(0).Rows(m3)("containerno").ToString & "/" & Ds1.Tables(0).Rows(m3)("seal").ToString & "/" & Ds1.Tables(0).Rows(m3)("containertype").ToString & "; "
                            Catch ex As Exception

                            End Try
                            str1 = Ds1.Tables(0).Rows(m3)("type").ToString
                            If Ds1.Tables(0).Rows(m3)("containertype").ToString Like "*20*" Then
                                m = m + 1
                            Else
                                m1 = m1 + 1
                            End If
                            
                        Next
                     
                    End If
                   

                Next
                DataGridView1.Item("Column1", k).Value = "外订舱Booking of Other Carriers (TEU)"
                DataGridView1.Item("Column2", k).Value = FormatNumber(tongcuoc - tongcuocline, 2)
                DataGridView1.Item("Column3", k).Value = FormatNumber(sumkhoi, 3)
                Try
                    tongcuocchung = tongcuocchung + (tongcuoc - tongcuocline)
                Catch ex As Exception

                End Try
                Try
                    tongsobooking = tongsobooking + sumkhoi
                Catch ex As Exception

                End Try
            End If
            '<><><><><><><><><><><><><><><><><><><><><><><><><><><><><>

            If UCase(cboChinhanh.Text) = "ALL" Then
                ' The LCL block has no shippingline filter, so shipments on ALVARA and on other
                ' carriers are combined in this one row.
                sSQL = "select * from outbound where  LCL='True' and convert(datetime,sailingdate) between '" & dtpfrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' "
            End If
            If UCase(cboChinhanh.Text) <> "ALL" Then
                sSQL = "select * from outbound where  LCL='True' and convert(datetime,sailingdate) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpTo.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and ref like '%" & SqlText(cboChinhanh.Text) & "%'"
            End If

            tongcuoc = 0
            tongcuocline = 0
            tongcuocbird = 0
            str = ""
            soKg1 = 0
            soshipment = 0
            sumkhoi = 0
            s = ""
            str1 = ""
            m = 0
            m1 = 0
            Ds = Module_CSCL.ReadDataSet(sSQL)
            tongngayquatung = 0
            If Ds.Tables(0).Rows.Count > 0 Then
                DataGridView1.Rows.Add(1)
                k = DataGridView1.RowCount - 2
                For i = 0 To Ds.Tables(0).Rows.Count - 1
                    '<><><><><><><><><><><><><><><<><><><><><><><><><><><><
                    Dim Ds5 As New DataSet
                    Dim SQL5 As String
                    SQL5 = "select * from outboundfreight where outboundid='" & SqlText(Ds.Tables(0).Rows(i)("blob_id").ToString) & "'"
                    Ds5 = Module_CSCL.ReadDataSet(SQL5)
                    If Ds5.Tables(0).Rows.Count > 0 Then
                        For m3 = 0 To Ds5.Tables(0).Rows.Count - 1
                            If Ds5.Tables(0).Rows(m3)("debitcredit").ToString = "Debit" Then
                                Try
                                    tongcuoc = tongcuoc + CDbl(Ds5.Tables(0).Rows(m3)("pricetruocthue").ToString)
                                Catch ex As Exception

                                End Try
                            Else
                                Try
                                    tongcuocline = tongcuocline + CDbl(Ds5.Tables(0).Rows(m3)("pricetruocthue").ToString)
                                Catch ex As Exception

                                End Try
                            End If
                        Next
                    End If
                    '<><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><<

                    str = "select * from containertype where outboundid='" & SqlText(Ds.Tables(0).Rows(i)("blob_id").ToString) & "'"
                    Ds1 = Module_CSCL.ReadDataSet(str)
                    If Ds1.Tables(0).Rows.Count > 0 Then
                        For m3 = 0 To Ds1.Tables(0).Rows.Count - 1
                            '<<><><><><><><><><><><><><><><><><><><><><><
                            Try
                                soKg1 = soKg1 + CDbl(Ds1.Tables(0).Rows(m3)("sokg").ToString)

                            Catch ex As Exception

                            End Try
                            Try
                                soshipment = soshipment + CDbl(Ds1.Tables(0).Rows(m3)("sokien").ToString)

                            Catch ex As Exception

                            End Try
                            Try
                                sumkhoi = sumkhoi + CDbl(Ds1.Tables(0).Rows(m3)("sokhoi").ToString)

                            Catch ex As Exception

                            End Try
                            '<><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><<
                            Try
                                s = s & Ds1.Tables(0).Rows(m3)("containerno").ToString & "/" & Ds1.Tables(0).Rows(m3)("seal").ToString & "/" & Ds1.Tables(0).Rows(m3)("containertype").ToString & "; "
                            Catch ex As Exception

                            End Try
                            str1 = Ds1.Tables(0).Rows(m3)("type").ToString
                            If Ds1.Tables(0).Rows(m3)("containertype").ToString Like "*20*" Then
                                m = m + 1
                            Else
                                m1 = m1 + 1
                            End If

                        Next

                    End If
                   
                Next
                DataGridView1.Item("Column1", k).Value = "出口拼箱(RT) Export LCL"
                DataGridView1.Item("Column2", k).Value = FormatNumber(tongcuoc - tongcuocline, 2)
                DataGridView1.Item("Column3", k).Value = FormatNumber(sumkhoi, 3)
                Try
                    tongcuocchung = tongcuocchung + (tongcuoc - tongcuocline)
                Catch ex As Exception

                End Try
                Try
                    tongsobooking = tongsobooking + sumkhoi
                Catch ex As Exception

                End Try
            End If
            '<><><><><><><><><><><><><><><><><><><><><><><><><><><><><>
            DataGridView1.Rows.Add(1)
            k = DataGridView1.RowCount - 2
            DataGridView1.Item("Column1", k).Value = "进口拼箱Import LCL (RT)"
            DataGridView1.Rows.Add(1)
            k = DataGridView1.RowCount - 2
            DataGridView1.Item("Column1", k).Value = "项目物流(票) Project Logistics (shpmt)"
            DataGridView1.Rows.Add(1)
            k = DataGridView1.RowCount - 2
            DataGridView1.Item("Column1", k).Value = "物流配送(车) Logistics distribution"
            '----
            DataGridView1.Rows.Add(1)
            k = DataGridView1.RowCount - 2
            DataGridView1.Item("Column1", k).Value = "内贸(TEU)"
            '-----
            DataGridView1.Rows.Add(1)
            k = DataGridView1.RowCount - 2
            DataGridView1.Item("Column1", k).Value = "船代(艘次)"

            '<><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><
            DataGridView1.Rows.Add(1)
            k = DataGridView1.RowCount - 2
            DataGridView1.Item("Column1", k).Value = "散杂货(吨)"

            DataGridView1.Rows.Add(1)
            k = DataGridView1.RowCount - 2
            DataGridView1.Item("Column1", k).Value = "报关(票)Customs Brokerage (BILL)"

            DataGridView1.Rows.Add(1)
            k = DataGridView1.RowCount - 2
            DataGridView1.Item("Column1", k).Value = "陆运(公里)Trucking (km)"

            DataGridView1.Rows.Add(1)
            k = DataGridView1.RowCount - 2
            DataGridView1.Item("Column1", k).Value = "其他Others (BILL)"

            DataGridView1.Rows.Add(1)
            k = DataGridView1.RowCount - 2
            ' The subtotal lands in the last label row, so its values are the sum of only the
            ' three section rows above.
            DataGridView1.Item("Column1", k).Value = "小计"
            '<><><><><><><><><><><><><><><><><><><><><>

            DataGridView1.Item("Column2", k).Value = FormatNumber(tongcuocchung.ToString, 2)
            DataGridView1.Item("Column3", k).Value = FormatNumber(tongsobooking.ToString, 3)
            ' Three empty rows separate the subtotal from the per-port LCL rows that follow.
            DataGridView1.Rows.Add(3)

            '<><<><><><><>LCL xuat coload and tong booking<><><><><><><><><><><><><><><><><><><><><><><><><>
            tongbird = 0
            Dim tongbird2 As Double
            tongbird2 = 0
            ' For both per-port sections, tongbird2 collects Debit freight, tongbird1 all other
            ' freight and tongbird the volume; the Total row uses them, so the second section must
            ' not reset them.
            tongbird1 = 0
            l = True
            If UCase(cboChinhanh.Text) = "ALL" Then
                ' Groups freight by port and debit/credit, so one port can give two adjacent rows,
                ' one Debit and one not; ORDER BY podcode keeps a port's rows together but does
                ' not fix which of the two comes first.
                sSQL = "select sum(pricetruocthue) as sumfreight,podcode,debitcredit from outboundfreight left join outbound on outbound.blob_id=outboundfreight.outboundid where  shippingline='ALVARA' and LCL='True' and convert(datetime,sailingdate) between '" & dtpfrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'  group by podcode,debitcredit order by podcode"
            End If
            If UCase(cboChinhanh.Text) <> "ALL" Then
                sSQL = "select sum(pricetruocthue)  as sumfreight,podcode,debitcredit from outboundfreight left join outbound on outbound.blob_id=outboundfreight.outboundid where  shippingline='ALVARA' and LCL='True' and convert(datetime,sailingdate) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and ref like '%" & SqlText(cboChinhanh.Text) & "%'  group by podcode,debitcredit  order by podcode"
            End If

            tongbird1 = 0
            tongbird2 = 0
            Ds = Module_CSCL.ReadDataSet(sSQL)
            If Ds.Tables(0).Rows.Count > 0 Then

                For i = 0 To Ds.Tables(0).Rows.Count - 1
                    '<><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><>
                    DataGridView1.Rows.Add(1)
                    k = DataGridView1.RowCount - 2
                    ' The colour value drops by 100 on even row indexes and 500 on odd ones, so
                    ' from -55281 row 20 gets -55381 and row 21 then -55881, making each row
                    ' differ from its neighbour.
                    If k Mod 2 = 0 Then
                        If k Mod 2 = 0 Then
                            rowColor = rowColor - 100
                        End If

                    ElseIf (k Mod 2 <> 0) Then
                        rowColor = rowColor - 500
                    End If

                    DataGridView1.Rows(k).DefaultCellStyle.BackColor = Color.FromArgb(rowColor)
                    DataGridView1.Rows(k).DefaultCellStyle.ForeColor = Color.Black

                    DataGridView1.Item("Column1", k).Value = "Xuất LCL (box ALVARA)"
                    
                    ' Debit sums print as positive and add to tongbird2; any other sum prints with
                    ' a leading "-" and adds to tongbird1, so a port with Debit 1000 and Credit
                    ' 300 shows 1,000.00 and -300.00 and adds a net 700 to the Total.
                    If Ds.Tables(0).Rows(i)("debitcredit").ToString = "Debit" Then
                        DataGridView1.Item("Column2", k).Value = FormatNumber(Ds.Tables(0).Rows(i)("sumfreight").ToString, 2)
                        Try
                            tongbird2 = tongbird2 + CDbl(Ds.Tables(0).Rows(i)("sumfreight").ToString)
                        Catch ex As Exception

                        End Try
                    Else

                        DataGridView1.Item("Column2", k).Value = "-" & FormatNumber(Ds.Tables(0).Rows(i)("sumfreight").ToString, 2)
                        Try
                            tongbird1 = tongbird1 + CDbl(Ds.Tables(0).Rows(i)("sumfreight").ToString)
                        Catch ex As Exception

                        End Try
                    End If

                    Try
                        DataGridView1.Item("Column4", k).Value = Ds.Tables(0).Rows(i)("podcode").ToString
                    Catch ex As Exception

                    End Try
                 
                    '<><><><><>----
                    l = (i = 0 OrElse Ds.Tables(0).Rows(i)("podcode").ToString <> Ds.Tables(0).Rows(i - 1)("podcode").ToString)
                    Ds2 = New DataSet
                    If UCase(cboChinhanh.Text) = "ALL" Then
                        ' The port volume sums sokhoi converted to float over all containers of
                        ' matching shipments, with the same carrier, LCL, date and branch filters
                        ' as the freight query; it runs on every row but is written only when l is
                        ' True.
                        sSQL1 = "select sum(convert(float,sokhoi)) as sumkhoi from outbound left join containertype on outbound.blob_id=containertype.outboundid where shippingline='ALVARA' and podcode='" & SqlText(Ds.Tables(0).Rows(i)("podcode").ToString) & "' and LCL='True' and convert(datetime,sailingdate) between '" & dtpfrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'  "
                    End If
                    If UCase(cboChinhanh.Text) <> "ALL" Then
                        sSQL1 = "select sum(convert(float,sokhoi))  as sumkhoi from outbound left join containertype on outbound.blob_id=containertype.outboundid where shippingline='ALVARA' and podcode='" & SqlText(Ds.Tables(0).Rows(i)("podcode").ToString) & "' and LCL='True' and convert(datetime,sailingdate) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and ref like '%" & SqlText(cboChinhanh.Text) & "%' "
                    End If
                    Ds2 = Module_CSCL.ReadDataSet(sSQL1)
                    If Ds2.Tables(0).Rows.Count > 0 Then
                        ' l is set only on the first row of each port, found by comparing podcode
                        ' with the previous row, so the volume is written and summed once a port.
                        ' An aggregate without GROUP BY always returns one row, so the check above
                        ' always passes.
                        If l = True Then
                            ' Written as raw text without FormatNumber; a port whose shipments
                            ' have no container rows gets a NULL sum, which shows as an empty cell
                            ' and fails CDbl, so nothing is added to tongbird.
                            DataGridView1.Item("Column3", k).Value = Ds2.Tables(0).Rows(0)("sumkhoi").ToString
                            Try

                                tongbird = tongbird + CDbl(Ds2.Tables(0).Rows(0)("sumkhoi").ToString)
                            Catch ex As Exception

                            End Try
                        End If

                    End If
                Next
            End If
            '<><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><

            rowColor = -300
            If UCase(cboChinhanh.Text) = "ALL" Then
                ' Colour restarts from -300 for this block, which repeats the ALVARA block for
                ' shippingline<>'ALVARA' and labels its rows as coload.
                sSQL = "select sum(pricetruocthue) as sumfreight,podcode,debitcredit from outboundfreight left join outbound on outbound.blob_id=outboundfreight.outboundid where  shippingline<>'ALVARA' and LCL='True' and convert(datetime,sailingdate) between '" & dtpfrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'  group by podcode,debitcredit order by podcode"
            End If
            If UCase(cboChinhanh.Text) <> "ALL" Then
                sSQL = "select sum(pricetruocthue)  as sumfreight,podcode,debitcredit from outboundfreight left join outbound on outbound.blob_id=outboundfreight.outboundid where  shippingline<>'ALVARA' and LCL='True' and convert(datetime,sailingdate) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and ref like '%" & SqlText(cboChinhanh.Text) & "%'  group by podcode,debitcredit order by podcode"
            End If


            Ds = Module_CSCL.ReadDataSet(sSQL)
            If Ds.Tables(0).Rows.Count > 0 Then

                For i = 0 To Ds.Tables(0).Rows.Count - 1
                    '<><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><>
                    DataGridView1.Rows.Add(1)
                    k = DataGridView1.RowCount - 2
                    If k Mod 2 = 0 Then
                        If k Mod 2 = 0 Then
                            rowColor = rowColor - 100
                        End If

                    ElseIf (k Mod 2 <> 0) Then
                        rowColor = rowColor - 500
                    End If

                    DataGridView1.Rows(k).DefaultCellStyle.BackColor = Color.FromArgb(rowColor)
                    DataGridView1.Rows(k).DefaultCellStyle.ForeColor = Color.Black

                    DataGridView1.Item("Column1", k).Value = "Xuất LCL coload"

                    If Ds.Tables(0).Rows(i)("debitcredit").ToString = "Debit" Then
                        DataGridView1.Item("Column2", k).Value = FormatNumber(Ds.Tables(0).Rows(i)("sumfreight").ToString, 2)
                        Try
                            ' Adds into the same tongbird2 and tongbird1 as the ALVARA block, so
                            ' the Total row covers both carrier groups together.
                            tongbird2 = tongbird2 + CDbl(Ds.Tables(0).Rows(i)("sumfreight").ToString)
                        Catch ex As Exception

                        End Try
                    Else

                        DataGridView1.Item("Column2", k).Value = "-" & FormatNumber(Ds.Tables(0).Rows(i)("sumfreight").ToString, 2)
                        Try
                            tongbird1 = tongbird1 + CDbl(Ds.Tables(0).Rows(i)("sumfreight").ToString)
                        Catch ex As Exception

                        End Try
                    End If

                    Try
                        DataGridView1.Item("Column4", k).Value = Ds.Tables(0).Rows(i)("podcode").ToString
                    Catch ex As Exception

                    End Try

                    '<><><><><>
                    l = (i = 0 OrElse Ds.Tables(0).Rows(i)("podcode").ToString <> Ds.Tables(0).Rows(i - 1)("podcode").ToString)
                    Ds2 = New DataSet
                    If UCase(cboChinhanh.Text) = "ALL" Then
                        ' The volume query mirrors the ALVARA one with shippingline<>'ALVARA'; a
                        ' port present in both blocks has its volume counted once in each, because
                        ' each query only sees its own carrier group.
                        sSQL1 = "select sum(convert(float,sokhoi)) as sumkhoi from outbound left join containertype on outbound.blob_id=containertype.outboundid where shippingline<>'ALVARA' and podcode='" & SqlText(Ds.Tables(0).Rows(i)("podcode").ToString) & "' and LCL='True' and convert(datetime,sailingdate) between '" & dtpfrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' "

                    End If
                    If UCase(cboChinhanh.Text) <> "ALL" Then
                        sSQL1 = "select sum(convert(float,sokhoi))  as sumkhoi from outbound left join containertype on outbound.blob_id=containertype.outboundid where shippingline<>'ALVARA' and podcode='" & SqlText(Ds.Tables(0).Rows(i)("podcode").ToString) & "' and LCL='True' and convert(datetime,sailingdate) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and ref like '%" & SqlText(cboChinhanh.Text) & "%' "

                    End If
                    Ds2 = Module_CSCL.ReadDataSet(sSQL1)
                    If Ds2.Tables(0).Rows.Count > 0 Then
                        If l = True Then
                            DataGridView1.Item("Column3", k).Value = Ds2.Tables(0).Rows(0)("sumkhoi").ToString
                            Try
                                ' tongbird grows only on the first row of each port, so a port
                                ' with both a Debit and a Credit row adds its volume once, not
                                ' twice.
                                tongbird = tongbird + CDbl(Ds2.Tables(0).Rows(0)("sumkhoi").ToString)
                            Catch ex As Exception

                            End Try
                        End If

                    End If
                Next
            End If
            '<><><><><><><><><<><><><><><><><<><><><<><><><>
            DataGridView1.Rows.Add(1)
            ' The Total row is always added, even when both port queries return nothing, and then
            ' shows 0.00 and 0.000.
            k = DataGridView1.RowCount - 2
            DataGridView1.Item("Column1", k).Value = "Total"
            ' Net LCL freight across both port sections: with Debit 1000 and 400 and Credit 300
            ' and 100 the row shows 1,000.00.
            DataGridView1.Item("Column2", k).Value = FormatNumber(tongbird2 - tongbird1, 2)
            DataGridView1.Item("Column3", k).Value = FormatNumber(tongbird.ToString, 3)
            ' Called last so it sees every row the build added, including the spacer rows.
            Module_CSCL.InsertAutoNumberToGrid(DataGridView1)

            


        Catch ex As Exception

            ' Any failure above ends up here; the message uses Err.Description, which holds the
            ' same error that was caught, and the grid keeps whatever rows it had by then.
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form; the empty Catch means an error during closing is ignored.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Exports the grid only when GridIsEmpty reports data, handing both the grid and this form to
    ''' ExportExecel; an export error is shown through msgErr, and the outer empty Catch swallows
    ''' anything the message call itself throws.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            Try
                If GridIsEmpty(DataGridView1) Then Return
                ExportExecel(DataGridView1, Me)
            Catch ex As Exception
                MsgBox(msgErr(Me, ex.Message, ""))
            End Try
        Catch ex As Exception

        End Try

    End Sub
End Class

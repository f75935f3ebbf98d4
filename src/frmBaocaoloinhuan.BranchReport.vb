' Builds a profit report over a date range for one branch or for all branches, filling
' DataGridView1 with one row per job reference and DataGridView2 with totals per service type. The
' method all makes three passes of the same shape, over outbound, inbound and logistics jobs: it
' lists the distinct REF values whose datereport falls in the range, then for each REF reads the
' job's header rows, container rows and freight-charge lines joined to the charge table, and
' writes descriptive and money cells to a new grid row. Running sums live at method scope and are
' shared by the three passes, so each job zeroes them before it accumulates. After the passes it
' calls InsertAutoNumberToGrid and then SumReport, copies the per-service fields into
' DataGridView2, and writes a totals row in each grid. Any exception that no local Try handles
' ends the run at that point and is reported through DisplayMessage.
Option Explicit On 

Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Microsoft.Office
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.Globalization.CultureInfo
Imports Microsoft.VisualBasic.Compatibility.VB6
Partial Public Class frmBaocaoloinhuan
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Entry point for the report. It reads cboChinhanh, dtpFrom and dtpto and rewrites both grids.
    ''' It returns nothing: every result is left in grid cells, formatted as text by FormatNumber.
    ''' The totals steps later read those cells back with CDbl, so the display format and the
    ''' arithmetic depend on each other.
    ''' </summary>
    Sub all()
        ' The outer Try has an empty Catch, so anything thrown inside the inner Catch, such as by
        ' DisplayMessage itself, is swallowed and the method just returns.
        Try
            Try

                ' An empty branch box leaves before the grid is cleared, so the rows from the
                ' previous run stay on screen unchanged.
                If cboChinhanh.Text = "" Then Exit Sub
                Dim rowIndex As Integer
                Dim row1 As Integer
                Dim sqlOutbound As String
                Dim sqlInbound As String
                Dim sqlLogistics As String
                Dim ds As New DataSet
                Dim row As Integer = -&HFF01
                Dim dsOutbound As New DataSet
                Dim dsInbound As New DataSet
                Dim dsLogistics As New DataSet

                Dim tams As String
                Dim tamr As String
                Dim tamt As String

                ' These twelve sums are shared by all three passes. They are reset at the start of
                ' every job, and between resets they collect the charges of one job only. Only the
                ' VND-side sums (the notax and pricenotaxvnd names) are written to the money cells
                ' further down.
                Dim handlingoutband, collectOFoutband, collectservicechargeoutband As Double
                Dim handlingnotaxoutband, collectOFnotaxoutband, collectservicechargenotaxoutband As Double
                Dim pricetruocthuehandling, pricetruocthueOF, pricetruocthueservicecharge As Double
                Dim pricenotaxvndhandling, pricenotaxvndOF, pricenotaxvndservicecharge As Double

                ' Every run rebuilds DataGridView1 from an empty grid. Rows.Add and the
                ' RowCount-based row indices below rely on the grid starting with no job rows.
                DataGridView1.Rows.Clear()
                ' The match is case-insensitive, so "all", "All" and "ALL" all choose the
                ' unfiltered queries. Any other text goes to the branch filter below.
                If UCase(cboChinhanh.Text) = "ALL" Then

                    ' The dates are joined into the SQL as yyyyMMdd text, which the server reads
                    ' the same way whatever its date settings. Both bounds
                    ' are at midnight and BETWEEN is inclusive, so a datereport with a time later
                    ' on the end day falls outside the range.
                    sqlOutbound = "select DISTINCT REF from outbound where convert(datetime,datereport) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' "
                    sqlInbound = "select DISTINCT REF from inbound where convert(datetime,datereport) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' "
                    sqlLogistics = "select DISTINCT REF from logistics where convert(datetime,datereport) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' "

                End If

                ' This condition is the exact opposite of the one above, so exactly one set of
                ' three queries is built. The branch text is doubled on single quotes and wrapped
                ' in % wildcards, so it matches anywhere inside REF: a branch "HCM" keeps a REF
                ' such as "OFC-HCM-0012". LIKE still treats % or _ typed in the box as wildcards.
                If UCase(cboChinhanh.Text) <> "ALL" Then
                    sqlOutbound = "select DISTINCT REF from outbound where convert(datetime,datereport) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and ref like '%" & Replace(cboChinhanh.Text, "'", "''") & "%'"
                    sqlInbound = "select DISTINCT REF from inbound where convert(datetime,datereport) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'  and ref like '%" & Replace(cboChinhanh.Text, "'", "''") & "%'"
                    sqlLogistics = "select DISTINCT REF from logistics where convert(datetime,datereport) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'  and ref like '%" & Replace(cboChinhanh.Text, "'", "''") & "%'"
                End If

                ' The three lists are read before any grid row is added. Each later step uses
                ' Tables(0) of the returned DataSet, so every query result is treated as a single
                ' table.
                dsOutbound = ReadDataSet(sqlOutbound)
                dsInbound = ReadDataSet(sqlInbound)
                dsLogistics = ReadDataSet(sqlLogistics)

                ' These are zeroed again at the start of each job in every pass. This first reset
                ' only sets a known state before the outbound pass.
                handlingoutband = 0
                collectOFoutband = 0
                collectservicechargeoutband = 0
                handlingnotaxoutband = 0
                collectOFnotaxoutband = 0
                collectservicechargenotaxoutband = 0
                pricetruocthuehandling = 0
                pricetruocthueOF = 0
                pricetruocthueservicecharge = 0
                pricenotaxvndhandling = 0
                pricenotaxvndOF = 0
                pricenotaxvndservicecharge = 0

                ' Outbound pass: one grid row per distinct REF that passed the date and branch
                ' filter, in the order the server returns them.
                If dsOutbound.Tables(0).Rows.Count > 0 Then
                    For rowIndex = 0 To dsOutbound.Tables(0).Rows.Count - 1
                        row = row - 100
                        ' One row is added, and then RowCount - 2 is used to address it. That
                        ' index is the new row when the grid keeps its trailing new-row
                        ' placeholder after the added rows, so the placeholder is the last row and
                        ' the new job row sits just before it.
                        DataGridView1.Rows.Add(1)
                        row1 = DataGridView1.RowCount - 2
                        ' Unlike the list query, this lookup has no date condition. Every outbound
                        ' row sharing the REF is returned, including header rows whose datereport
                        ' is outside the range. The descriptive cells below take values from the
                        ' first returned row only.
                        Dim sqlOutbound1 As String = " select * from outbound where ref= '" & Replace(dsOutbound.Tables(0).Rows(rowIndex)("ref").ToString, "'", "''") & "' "
                        Dim dsOutbound1 As New DataSet
                        dsOutbound1 = ReadDataSet(sqlOutbound1)
                        'load số thông tin chi tiết của job
                        If dsOutbound1.Tables(0).Rows.Count > 0 Then
                            ' A one-based serial: the first job row, index 0, shows 1. Inbound and
                            ' logistics rows continue the same count because row1 keeps growing
                            ' across the passes.
                            DataGridView1.Item("Column1", row1).Value = row1 + 1
                            DataGridView1.Item("Column2", row1).Value = dsOutbound1.Tables(0).Rows(0)("ref").ToString
                            Try
                                ' Shipper text can hold several lines. Splitting on carriage
                                ' return keeps the first line, so "ABC CO\r\n12 LE LOI" shows "ABC
                                ' CO". A value with no carriage return is shown whole.
                                Dim words As String() = dsOutbound1.Tables(0).Rows(0)("shipper").ToString.Split(Chr(13))
                                DataGridView1.Item("Column3", row1).Value = words(0)
                            Catch ex As Exception

                            End Try

                            DataGridView1.Item("Column4", row1).Value = dsOutbound1.Tables(0).Rows(0)("agencyname").ToString
                            ' The air flag is compared with its text form, and a true Boolean
                            ' column gives "True". For air jobs Column5 and Column6 take the
                            ' master and house air numbers. For sea jobs Column5 takes mblcarrier,
                            ' and Column6 takes the value that air jobs show in Column5.
                            If dsOutbound1.Tables(0).Rows(0)("air").ToString = "True" Then
                                DataGridView1.Item("Column5", row1).Value = dsOutbound1.Tables(0).Rows(0)("mblmawb").ToString
                                DataGridView1.Item("Column6", row1).Value = dsOutbound1.Tables(0).Rows(0)("hblhawb").ToString
                            Else
                                DataGridView1.Item("Column5", row1).Value = dsOutbound1.Tables(0).Rows(0)("mblcarrier").ToString
                                DataGridView1.Item("Column6", row1).Value = dsOutbound1.Tables(0).Rows(0)("mblmawb").ToString

                            End If
                            ' Column12 joins up to three codes with "/ ". With itemALVARA "ILC01"
                            ' and itemALVARA1 "CUS02" it shows "ILC01/ CUS02". When itemALVARA is
                            ' empty the cell is never set here, so a lone itemALVARA1 "CUS02" is
                            ' appended to an empty value and shows "/ CUS02".
                            If dsOutbound1.Tables(0).Rows(0)("itemALVARA").ToString <> "" Then
                                DataGridView1.Item("Column12", row1).Value = dsOutbound1.Tables(0).Rows(0)("itemALVARA").ToString
                            End If

                            If dsOutbound1.Tables(0).Rows(0)("itemALVARA1").ToString <> "" Then
                                DataGridView1.Item("Column12", row1).Value += "/ " & dsOutbound1.Tables(0).Rows(0)("itemALVARA1").ToString
                            End If

                            If dsOutbound1.Tables(0).Rows(0)("itemALVARA2").ToString <> "" Then
                                DataGridView1.Item("Column12", row1).Value += "/ " & dsOutbound1.Tables(0).Rows(0)("itemALVARA2").ToString
                            End If
                            ' Each test below is independent and only itemALVARA is checked, so
                            ' the last match wins. A code containing both OFC and CUS ends as
                            ' "DICH VU THONG QUAN". With no match the cell stays empty. Reordering
                            ' these tests changes which name wins.
                            If UCase(dsOutbound1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*ILC*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "HANG LE NHAP"
                            End If
                            If UCase(dsOutbound1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*IFC*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "HANG CONT NHAP"
                            End If
                            If UCase(dsOutbound1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*OLC*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "HANG LE XUAT"
                            End If
                            If UCase(dsOutbound1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*OFC*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "HANG CONT XUAT"

                            End If
                            If UCase(dsOutbound1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*ICB*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "PHAT LENH HANG NHAP"
                            End If
                            If UCase(dsOutbound1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*TK*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "VAN TAI NOI BO"
                            End If
                            If UCase(dsOutbound1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CUS*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "DICH VU THONG QUAN"
                            End If
                            ' Two-letter patterns such as "*WH*" and "*TK*" match anywhere in the
                            ' uppercased code. So a code that holds those letters inside a longer
                            ' word also gets this name, unless a later test in the chain overrides
                            ' it.
                            If UCase(dsOutbound1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*WH*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "DICH VU KHO HANG"
                            End If
                            If UCase(dsOutbound1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CLD*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "HANG COLOAD"
                            End If
                            If UCase(dsOutbound1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CSL*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "HANG CONSOL TU DONG"
                            End If
                            If UCase(dsOutbound1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*NDC*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "SU DUNG TAU ALVARA"
                            End If
                            If UCase(dsOutbound1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*YDC*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "SU DUNG TAU KHAC"
                            End If

                            'ADD NỘI DUNG VÀO COLUMN 13 
                            DataGridView1.Item("Column13", row1).Value = dsOutbound1.Tables(0).Rows(0)("salecode").ToString
                            DataGridView1.Item("Column14", row1).Value = dsOutbound1.Tables(0).Rows(0)("ops").ToString
                            DataGridView1.Item("Column15", row1).Value = dsOutbound1.Tables(0).Rows(0)("userupdate").ToString

                            DataGridView1.Item("carrier", row1).Value = dsOutbound1.Tables(0).Rows(0)("shippingline").ToString
                            DataGridView1.Item("pol", row1).Value = dsOutbound1.Tables(0).Rows(0)("pol").ToString
                            DataGridView1.Item("pod", row1).Value = dsOutbound1.Tables(0).Rows(0)("pod").ToString
                        End If

                        'load số container
                        tams = ""
                        Dim dsConatinerType As New DataSet
                        ' The per-job counters and profit sums are declared inside the loop with
                        ' an initializer, so each REF starts them at zero. Without the "= 0" a Dim
                        ' inside a loop would keep its value from the previous job.
                        Dim clwght As Double = 0
                        Dim clpkgs As Double = 0
                        Dim cqty As Double = 0
                        Dim tamr1 As String = ""
                        Dim type As String = ""
                        Dim qty21 As Integer = 0
                        Dim qty41 As Integer = 0
                        Dim profitVND As Double = 0
                        Dim profitextraVND As Double = 0
                        Dim profitnotaxVND As Double = 0
                        Dim profitnotaxextraVND As Double = 0
                        ' The method-scope sums must be cleared here. Otherwise the handling,
                        ' freight and expense cells of one job would also include the charges of
                        ' every job written before it.
                        handlingoutband = 0
                        collectOFoutband = 0
                        collectservicechargeoutband = 0
                        handlingnotaxoutband = 0
                        collectOFnotaxoutband = 0
                        collectservicechargenotaxoutband = 0
                        pricetruocthuehandling = 0
                        pricetruocthueOF = 0
                        pricetruocthueservicecharge = 0
                        pricenotaxvndhandling = 0
                        pricenotaxvndOF = 0
                        pricenotaxvndservicecharge = 0

                        Dim dsOutboundfreight1 As New DataSet
                        ' This repeats the header query for the same REF. It is used to walk every
                        ' header row, because containers and charges hang off each row's blob_id.
                        ' A REF with two header rows therefore sums the containers and charges of
                        ' both into one grid row.
                        Dim sqlOutboundfreight1 As String = "select * from outbound where ref='" & Replace(dsOutbound.Tables(0).Rows(rowIndex)("ref").ToString, "'", "''") & "' "
                        dsOutboundfreight1 = ReadDataSet(sqlOutboundfreight1)
                        If dsOutboundfreight1.Tables(0).Rows.Count > 0 Then

                            For tamrowIndex As Integer = 0 To dsOutboundfreight1.Tables(0).Rows.Count - 1

                                ' Container rows for an outbound header are found by matching
                                ' containertype.outboundid to the header's blob_id, which is
                                ' quoted as text in the SQL.
                                tams = "select * from containertype where outboundid='" & Replace(dsOutboundfreight1.Tables(0).Rows(tamrowIndex)("blob_id").ToString, "'", "''") & "'"

                                dsConatinerType = ReadDataSet(tams)
                                If dsConatinerType.Tables(0).Rows.Count > 0 Then

                                    For tamrowIndexqty As Integer = 0 To dsConatinerType.Tables(0).Rows.Count - 1
                                        Try
                                            clwght = clwght + dsConatinerType.Tables(0).Rows(tamrowIndexqty)("sokg").ToString
                                        Catch ex As Exception

                                        End Try
                                        Try
                                            clpkgs = clpkgs + dsConatinerType.Tables(0).Rows(tamrowIndexqty)("sokien").ToString
                                        Catch ex As Exception

                                        End Try
                                        Try
                                            ' Each amount is added in its own Try with an empty
                                            ' Catch. A sokhoi that cannot be read as a number,
                                            ' including a blank one, is skipped, and the rest
                                            ' still counts: 1.5, blank and 2 give cqty 3.5. This
                                            ' total becomes the lcl cell for non-FCL jobs.
                                            cqty = cqty + dsConatinerType.Tables(0).Rows(tamrowIndexqty)("sokhoi").ToString
                                        Catch ex As Exception

                                        End Try

                                        Try
                                            tamr1 = tamr1 & dsConatinerType.Tables(0).Rows(tamrowIndexqty)("containerno").ToString & "/" & dsConatinerType.Tables(0).Rows(tamrowIndexqty)("seal").ToString & "/" & dsConatinerType.Tables(0).Rows(tamrowIndexqty)("containertype").ToString & "; "
                                        Catch ex As Exception

                                        End Try

                                        type = dsConatinerType.Tables(0).Rows(tamrowIndexqty)("type").ToString
                                        ' The "20" test runs first, so a type text holding both
                                        ' "20" and "40" counts as a 20-foot unit. "40HC" counts in
                                        ' qty41, and a type with neither, such as "45HC", counts
                                        ' in neither, although its volume still went into cqty.
                                        If dsConatinerType.Tables(0).Rows(tamrowIndexqty)("containertype").ToString Like "*20*" Then
                                            qty21 = qty21 + 1
                                        ElseIf dsConatinerType.Tables(0).Rows(tamrowIndexqty)("containertype").ToString Like "*40*" Then
                                            qty41 = qty41 + 1
                                        End If

                                    Next
                                End If
                                'load  chi phí

                                Dim sts As String = ""
                                Dim dslogi As New DataSet
                                Dim txtitem As String = ""
                                ' The left join keeps freight lines with no matching charge. Their
                                ' charge_code is then blank, so a USD or VND line of that kind falls
                                ' into the service-charge buckets.
                                sts = "select * from outboundfreight left join charge on outboundfreight.itemid =charge.charge_id  where outboundid='" & Replace(dsOutboundfreight1.Tables(0).Rows(tamrowIndex)("blob_id").ToString, "'", "''") & "' "

                                ' Charge lines are read once for each header row, so for one REF
                                ' the sums run across the charges of every header row found above.
                                dslogi = ReadDataSet(sts)
                                If dslogi.Tables(0).Rows.Count > 0 Then

                                    For j1 As Integer = 0 To dslogi.Tables(0).Rows.Count - 1
                                        ' Only lines whose currency is exactly USD or VND after
                                        ' trimming are counted. Every other currency is left out of
                                        ' all totals, including profit.
                                        If dslogi.Tables(0).Rows(j1)("currency").ToString.Trim = "USD" Or dslogi.Tables(0).Rows(j1)("currency").ToString.Trim = "VND" Then
                                            ' A VND line counts in the VND sums only: its pricetruocthue is
                                            ' in VND, not USD.
                                            Dim isUsd As Boolean = dslogi.Tables(0).Rows(j1)("currency").ToString.Trim = "USD"
                                            ' debitcredit is compared exactly, with case and
                                            ' without trimming. A line marked "debit" or "Debit "
                                            ' therefore lands in neither the Debit nor the Credit
                                            ' block and adds to no total.
                                            If dslogi.Tables(0).Rows(j1)("debitcredit").ToString = "Debit" Then
                                                ' These bucket tests are independent. A code holding
                                                ' both HANDLING and OF, such as "HANDLING OF DOCS",
                                                ' adds to both the handling and the collect-OF sums,
                                                ' while the profit sums below still add it only
                                                ' once.
                                                If UCase(dslogi.Tables(0).Rows(j1)("charge_code").ToString) Like "*HANDLING*" Then
                                                    If isUsd Then handlingoutband = handlingoutband + dslogi.Tables(0).Rows(j1)("pricetruocthue").ToString
                                                    ' pricenotaxvnd is converted from text to Double by
                                                    ' the addition. Text that cannot convert, such as an
                                                    ' empty cell, throws here. Nothing inside this loop
                                                    ' catches it, so the run stops with the grid only
                                                    ' partly filled, and the error is shown by the Catch
                                                    ' at the end.
                                                    handlingnotaxoutband = handlingnotaxoutband + dslogi.Tables(0).Rows(j1)("pricenotaxvnd").ToString
                                                End If
                                                ' Ocean freight is found by substring: any
                                                ' uppercased code holding "OF" or "O/F" counts. That
                                                ' includes "O/F CHARGE" and also longer words that
                                                ' contain those two letters.
                                                If UCase(dslogi.Tables(0).Rows(j1)("charge_code").ToString) Like "*OF*" Or UCase(dslogi.Tables(0).Rows(j1)("charge_code").ToString) Like "*O/F*" Then
                                                    If isUsd Then collectOFoutband = collectOFoutband + dslogi.Tables(0).Rows(j1)("pricetruocthue").ToString
                                                    collectOFnotaxoutband = collectOFnotaxoutband + dslogi.Tables(0).Rows(j1)("pricenotaxvnd").ToString
                                                End If
                                                ' Everything that is neither handling nor ocean
                                                ' freight counts as a service charge, so each USD or
                                                ' VND Debit line lands in at least one bucket.
                                                If UCase(dslogi.Tables(0).Rows(j1)("charge_code").ToString) Like "*OF*" = False And UCase(dslogi.Tables(0).Rows(j1)("charge_code").ToString) Like "*O/F*" = False And UCase(dslogi.Tables(0).Rows(j1)("charge_code").ToString) Like "*HANDLING*" = False Then
                                                    If isUsd Then collectservicechargeoutband = collectservicechargeoutband + dslogi.Tables(0).Rows(j1)("pricetruocthue").ToString
                                                    collectservicechargenotaxoutband = collectservicechargenotaxoutband + dslogi.Tables(0).Rows(j1)("pricenotaxvnd").ToString
                                                End If
                                                ' Every USD Debit line adds to both debit totals, a
                                                ' VND one to the VND total only, whatever its bucket.
                                                ' Example: Debit 500 handling and 300 O/F, with Credit
                                                ' 600 O/F, give Column9 800.00, Column10 600.00 and
                                                ' Column11 200.00.
                                                If isUsd Then profitVND = profitVND + dslogi.Tables(0).Rows(j1)("pricetruocthue").ToString
                                                profitnotaxVND = profitnotaxVND + dslogi.Tables(0).Rows(j1)("pricenotaxvnd").ToString
                                            End If
                                            ' The Credit side has only two buckets, ocean freight
                                            ' and everything else. A handling line on the Credit
                                            ' side therefore adds to the service-charge expense.
                                            If dslogi.Tables(0).Rows(j1)("debitcredit").ToString = "Credit" Then
                                                If UCase(dslogi.Tables(0).Rows(j1)("charge_code").ToString) Like "*OF*" Or UCase(dslogi.Tables(0).Rows(j1)("charge_code").ToString) Like "*O/F*" Then
                                                    If isUsd Then pricetruocthueOF = pricetruocthueOF + dslogi.Tables(0).Rows(j1)("pricetruocthue").ToString
                                                    pricenotaxvndOF = pricenotaxvndOF + dslogi.Tables(0).Rows(j1)("pricenotaxvnd").ToString
                                                End If
                                                ' A Credit line with code "THC" matches neither
                                                ' freight pattern, so it adds to
                                                ' pricenotaxvndservicecharge. A Credit line with
                                                ' "O/F" adds only to pricenotaxvndOF. Every USD or
                                                ' VND Credit line lands in exactly one of the two.
                                                If UCase(dslogi.Tables(0).Rows(j1)("charge_code").ToString) Like "*OF*" = False And UCase(dslogi.Tables(0).Rows(j1)("charge_code").ToString) Like "*O/F*" = False Then
                                                    If isUsd Then pricetruocthueservicecharge = pricetruocthueservicecharge + dslogi.Tables(0).Rows(j1)("pricetruocthue").ToString
                                                    pricenotaxvndservicecharge = pricenotaxvndservicecharge + dslogi.Tables(0).Rows(j1)("pricenotaxvnd").ToString

                                                End If

                                                ' Every counted Credit line adds to the credit
                                                ' totals whatever its bucket, just as every counted
                                                ' Debit line adds to profitVND and profitnotaxVND.
                                                ' The profit cells are the difference of these two
                                                ' totals.
                                                If isUsd Then profitextraVND = profitextraVND + dslogi.Tables(0).Rows(j1)("pricetruocthue").ToString
                                                profitnotaxextraVND = profitnotaxextraVND + dslogi.Tables(0).Rows(j1)("pricenotaxvnd").ToString

                                            End If
                                        End If
                                        txtitem = txtitem & dslogi.Tables(0).Rows(j1)("dvt").ToString & "; "
                                    Next


                                End If

                            Next

                            ' The FCL flag of the first header row decides the quantity display.
                            ' FCL jobs show the 20-foot and 40-foot counts in Column7 and Column8.
                            ' Other jobs show the summed volume in lcl and leave Column7 and
                            ' Column8 empty.
                            Try
                                'Outbound Fcl
                                If dsOutboundfreight1.Tables(0).Rows(0)("FCL").ToString = "True" Then
                                    DataGridView1.Item("Column7", row1).Value = qty21.ToString
                                    DataGridView1.Item("Column8", row1).Value = qty41.ToString
                                Else
                                    DataGridView1.Item("lcl", row1).Value = cqty.ToString
                                End If

                            Catch ex As Exception

                            End Try
                        End If

                        Try
                            ' The money cells show the VND sums with two decimals. FormatNumber
                            ' follows the current regional settings, so under a culture using ","
                            ' grouping and "." decimals, 1234567 shows as "1,234,567.00".
                            DataGridView1.Item("handling", row1).Value = FormatNumber((handlingnotaxoutband.ToString), 2)
                        Catch ex As Exception
                        End Try

                        Try
                            DataGridView1.Item("CollectOF", row1).Value = FormatNumber((collectOFnotaxoutband.ToString), 2)
                        Catch ex As Exception
                        End Try

                        Try
                            DataGridView1.Item("CollectServicecharge", row1).Value = FormatNumber((collectservicechargenotaxoutband.ToString), 2)
                        Catch ex As Exception
                        End Try

                        Try
                            DataGridView1.Item("ExpenseOF", row1).Value = FormatNumber((pricenotaxvndOF.ToString), 2)
                        Catch ex As Exception
                        End Try

                        Try
                            DataGridView1.Item("ExpenseServicecharge", row1).Value = FormatNumber((pricenotaxvndservicecharge.ToString), 2)
                        Catch ex As Exception
                        End Try

                        ' Column9 to Column11 come from the USD-only sums, with two decimals:
                        ' debit total, credit total and their difference.
                        DataGridView1.Item("Column9", row1).Value = FormatNumber((profitVND.ToString), 2)
                        DataGridView1.Item("Column10", row1).Value = FormatNumber((profitextraVND.ToString), 2)
                        DataGridView1.Item("Column11", row1).Value = FormatNumber((profitVND - profitextraVND).ToString, 2)

                        ' Column16 to Column18 hold the VND debit, credit and difference with no
                        ' decimals. Debit 12,000,000 and Credit 9,500,000 give Column18
                        ' "2,500,000". A job with no USD or VND lines shows 0 in all six profit
                        ' cells.
                        DataGridView1.Item("Column16", row1).Value = FormatNumber((profitnotaxVND.ToString), 0)

                        DataGridView1.Item("Column17", row1).Value = FormatNumber((profitnotaxextraVND.ToString), 0)

                        DataGridView1.Item("Column18", row1).Value = FormatNumber((profitnotaxVND - profitnotaxextraVND).ToString, 0)

                    Next
                End If
                ' Inbound pass, built like the outbound one. It uses the inbound tables, the mbl
                ' and hbl columns, and the blib_id key instead of blob_id.
                If dsInbound.Tables(0).Rows.Count > 0 Then
                    For rowIndex = 0 To dsInbound.Tables(0).Rows.Count - 1
                        row = row - 100
                        DataGridView1.Rows.Add(1)
                        row1 = DataGridView1.RowCount - 2
                        Dim sqlInbound1 As String = " select * from inbound where ref= '" & Replace(dsInbound.Tables(0).Rows(rowIndex)("ref").ToString, "'", "''") & "' "
                        Dim dsInbound1 As New DataSet
                        dsInbound1 = ReadDataSet(sqlInbound1)

                        'load số thông tin chi tiết của job
                        If dsInbound1.Tables(0).Rows.Count > 0 Then

                            DataGridView1.Item("Column1", row1).Value = row1 + 1
                            DataGridView1.Item("Column2", row1).Value = dsInbound1.Tables(0).Rows(0)("ref").ToString
                            Try
                                Dim words As String() = dsInbound1.Tables(0).Rows(0)("shipper").ToString.Split(Chr(13))
                                DataGridView1.Item("Column3", row1).Value = words(0)
                            Catch ex As Exception

                            End Try
                            DataGridView1.Item("Column4", row1).Value = dsInbound1.Tables(0).Rows(0)("agencyname").ToString
                            ' Both branches write mbl and hbl to the same columns, so for inbound
                            ' jobs the air flag does not change what is shown.
                            If dsInbound1.Tables(0).Rows(0)("air").ToString = "True" Then
                                DataGridView1.Item("Column5", row1).Value = dsInbound1.Tables(0).Rows(0)("mbl").ToString
                                DataGridView1.Item("Column6", row1).Value = dsInbound1.Tables(0).Rows(0)("hbl").ToString
                            Else
                                DataGridView1.Item("Column5", row1).Value = dsInbound1.Tables(0).Rows(0)("mbl").ToString
                                DataGridView1.Item("Column6", row1).Value = dsInbound1.Tables(0).Rows(0)("hbl").ToString


                            End If
                            ' Here Column12 is always set from itemALVARA first, so a missing
                            ' first code with itemALVARA1 "CUS02" shows "/ CUS02" after the empty
                            ' first part.
                            DataGridView1.Item("Column12", row1).Value = dsInbound1.Tables(0).Rows(0)("itemALVARA").ToString
                            If dsInbound1.Tables(0).Rows(0)("itemALVARA1").ToString <> "" Then
                                DataGridView1.Item("Column12", row1).Value += "/ " & dsInbound1.Tables(0).Rows(0)("itemALVARA1").ToString
                            End If
                            If dsInbound1.Tables(0).Rows(0)("itemALVARA2").ToString <> "" Then
                                DataGridView1.Item("Column12", row1).Value += "/ " & dsInbound1.Tables(0).Rows(0)("itemALVARA2").ToString
                            End If
                            If UCase(dsInbound1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*ILC*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "HANG LE NHAP"
                            End If
                            If UCase(dsInbound1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*IFC*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "HANG CONT NHAP"
                            End If
                            If UCase(dsInbound1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*OLC*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "HANG LE XUAT"
                            End If
                            If UCase(dsInbound1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*OFC*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "HANG CONT XUAT"

                            End If
                            If UCase(dsInbound1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*ICB*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "PHAT LENH HANG NHAP"
                            End If
                            If UCase(dsInbound1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*TK*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "VAN TAI NOI BO"
                            End If
                            If UCase(dsInbound1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CUS*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "DICH VU THONG QUAN"
                            End If
                            If UCase(dsInbound1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*WH*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "DICH VU KHO HANG"
                            End If
                            If UCase(dsInbound1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CLD*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "HANG COLOAD"
                            End If
                            If UCase(dsInbound1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CSL*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "HANG CONSOL TU DONG"
                            End If
                            If UCase(dsInbound1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*NDC*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "SU DUNG TAU ALVARA"
                            End If
                            If UCase(dsInbound1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*YDC*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "SU DUNG TAU KHAC"
                            End If
                            'ADD NỘI DUNG VÀO COLUMN 13 
                            DataGridView1.Item("Column13", row1).Value = dsInbound1.Tables(0).Rows(0)("salecode").ToString
                            DataGridView1.Item("Column14", row1).Value = dsInbound1.Tables(0).Rows(0)("ops").ToString
                            DataGridView1.Item("Column15", row1).Value = dsInbound1.Tables(0).Rows(0)("userupdate").ToString
                            DataGridView1.Item("carrier", row1).Value = dsInbound1.Tables(0).Rows(0)("shippingline").ToString
                            DataGridView1.Item("pol", row1).Value = dsInbound1.Tables(0).Rows(0)("pol").ToString
                            DataGridView1.Item("pod", row1).Value = dsInbound1.Tables(0).Rows(0)("pod").ToString

                        End If
                        ' The per-job state is rebuilt for each inbound REF, as in the outbound
                        ' pass. The method-scope sums are zeroed again, so inbound jobs never
                        ' carry outbound totals forward.
                        tamt = ""
                        Dim dsConatinerType As New DataSet
                        Dim clwght As Double = 0
                        Dim clpkgs As Double = 0
                        Dim cqty As Double = 0
                        tamr = ""
                        Dim type As String = ""
                        ' Separate counters for inbound 20-foot and 40-foot units. They start at
                        ' zero for every REF because of the initializers.
                        Dim qty211 As Integer = 0
                        Dim qty411 As Integer = 0
                        Dim profitVND As Double = 0
                        Dim profitextraVND As Double = 0
                        Dim profitnotaxVND As Double = 0
                        Dim profitnotaxextraVND As Double = 0
                        handlingoutband = 0
                        collectOFoutband = 0
                        collectservicechargeoutband = 0
                        handlingnotaxoutband = 0
                        collectOFnotaxoutband = 0
                        collectservicechargenotaxoutband = 0
                        pricetruocthuehandling = 0
                        pricetruocthueOF = 0
                        pricetruocthueservicecharge = 0
                        pricenotaxvndhandling = 0
                        pricenotaxvndOF = 0
                        pricenotaxvndservicecharge = 0
                        Dim dsInboundfreight1 As New DataSet
                        ' Like the outbound lookup, this has no date condition and returns every
                        ' inbound row with the REF. Each row's blib_id drives its container and
                        ' charge lookups.
                        Dim sqlInboundfreight1 As String = "select * from inbound where ref='" & Replace(dsInbound.Tables(0).Rows(rowIndex)("ref").ToString, "'", "''") & "' "
                        dsInboundfreight1 = ReadDataSet(sqlInboundfreight1)
                        If dsInboundfreight1.Tables(0).Rows.Count > 0 Then

                            For tamrowIndex As Integer = 0 To dsInboundfreight1.Tables(0).Rows.Count - 1

                                ' Inbound container rows come from containerrepair, matched on
                                ' inboundid against the header's blib_id.
                                tamt = "select * from containerrepair where inboundid='" & Replace(dsInboundfreight1.Tables(0).Rows(tamrowIndex)("blib_id").ToString, "'", "''") & "'"

                                dsConatinerType = ReadDataSet(tamt)
                                If dsConatinerType.Tables(0).Rows.Count > 0 Then

                                    For tamrowIndexqty As Integer = 0 To dsConatinerType.Tables(0).Rows.Count - 1
                                        Try
                                            clwght = clwght + dsConatinerType.Tables(0).Rows(tamrowIndexqty)("sokg").ToString
                                        Catch ex As Exception

                                        End Try
                                        Try
                                            clpkgs = clpkgs + dsConatinerType.Tables(0).Rows(tamrowIndexqty)("sokien").ToString
                                        Catch ex As Exception

                                        End Try
                                        Try
                                            cqty = cqty + dsConatinerType.Tables(0).Rows(tamrowIndexqty)("sokhoi").ToString
                                        Catch ex As Exception

                                        End Try

                                        Try
                                            tamr = tamr & dsConatinerType.Tables(0).Rows(tamrowIndexqty)("containerno").ToString & "/" & dsConatinerType.Tables(0).Rows(tamrowIndexqty)("seal").ToString & "/" & dsConatinerType.Tables(0).Rows(tamrowIndexqty)("containertype").ToString & "; "
                                        Catch ex As Exception

                                        End Try

                                        type = dsConatinerType.Tables(0).Rows(tamrowIndexqty)("type").ToString
                                        If dsConatinerType.Tables(0).Rows(tamrowIndexqty)("containertype").ToString Like "*20*" Then
                                            qty211 = qty211 + 1
                                        ElseIf dsConatinerType.Tables(0).Rows(tamrowIndexqty)("containertype").ToString Like "*40*" Then
                                            qty411 = qty411 + 1
                                        End If

                                    Next
                                End If
                                'load  chi phí

                                Dim sts As String = ""
                                Dim dslogi As New DataSet
                                Dim txtitem As String = ""
                                ' Inbound charge lines come from inboundfreight, keyed on
                                ' inboundid. The left join keeps lines with no charge match, whose
                                ' blank charge_code makes Debit lines service charges and Credit
                                ' lines service-charge expenses.
                                sts = "select * from inboundfreight left join charge on inboundfreight.itemid =charge.charge_id  where inboundid='" & Replace(dsInboundfreight1.Tables(0).Rows(tamrowIndex)("blib_id").ToString, "'", "''") & "' "

                                dslogi = ReadDataSet(sts)
                                If dslogi.Tables(0).Rows.Count > 0 Then

                                    For j1 As Integer = 0 To dslogi.Tables(0).Rows.Count - 1
                                        ' Same USD/VND, Debit/Credit and substring rules as the
                                        ' outbound charges, with the same failure on a blank
                                        ' amount.
                                        If dslogi.Tables(0).Rows(j1)("currency").ToString.Trim = "USD" Or dslogi.Tables(0).Rows(j1)("currency").ToString.Trim = "VND" Then
                                            ' A VND line counts in the VND sums only: its pricetruocthue is
                                            ' in VND, not USD.
                                            Dim isUsd As Boolean = dslogi.Tables(0).Rows(j1)("currency").ToString.Trim = "USD"
                                            If dslogi.Tables(0).Rows(j1)("debitcredit").ToString = "Debit" Then
                                                If UCase(dslogi.Tables(0).Rows(j1)("charge_code").ToString) Like "*HANDLING*" Then
                                                    If isUsd Then handlingoutband = handlingoutband + dslogi.Tables(0).Rows(j1)("pricetruocthue").ToString
                                                    handlingnotaxoutband = handlingnotaxoutband + dslogi.Tables(0).Rows(j1)("pricenotaxvnd").ToString
                                                End If
                                                If UCase(dslogi.Tables(0).Rows(j1)("charge_code").ToString) Like "*OF*" Or UCase(dslogi.Tables(0).Rows(j1)("charge_code").ToString) Like "*O/F*" Then
                                                    If isUsd Then collectOFoutband = collectOFoutband + dslogi.Tables(0).Rows(j1)("pricetruocthue").ToString
                                                    collectOFnotaxoutband = collectOFnotaxoutband + dslogi.Tables(0).Rows(j1)("pricenotaxvnd").ToString
                                                End If
                                                If UCase(dslogi.Tables(0).Rows(j1)("charge_code").ToString) Like "*OF*" = False And UCase(dslogi.Tables(0).Rows(j1)("charge_code").ToString) Like "*O/F*" = False And UCase(dslogi.Tables(0).Rows(j1)("charge_code").ToString) Like "*HANDLING*" = False Then
                                                    If isUsd Then collectservicechargeoutband = collectservicechargeoutband + dslogi.Tables(0).Rows(j1)("pricetruocthue").ToString
                                                    collectservicechargenotaxoutband = collectservicechargenotaxoutband + dslogi.Tables(0).Rows(j1)("pricenotaxvnd").ToString
                                                End If

                                                If isUsd Then profitVND = profitVND + dslogi.Tables(0).Rows(j1)("pricetruocthue").ToString
                                                profitnotaxVND = profitnotaxVND + dslogi.Tables(0).Rows(j1)("pricenotaxvnd").ToString
                                            End If
                                            If dslogi.Tables(0).Rows(j1)("debitcredit").ToString = "Credit" Then
                                                If UCase(dslogi.Tables(0).Rows(j1)("charge_code").ToString) Like "*OF*" Or UCase(dslogi.Tables(0).Rows(j1)("charge_code").ToString) Like "*O/F*" Then
                                                    If isUsd Then pricetruocthueOF = pricetruocthueOF + dslogi.Tables(0).Rows(j1)("pricetruocthue").ToString
                                                    pricenotaxvndOF = pricenotaxvndOF + dslogi.Tables(0).Rows(j1)("pricenotaxvnd").ToString
                                                End If
                                                If UCase(dslogi.Tables(0).Rows(j1)("charge_code").ToString) Like "*OF*" = False And UCase(dslogi.Tables(0).Rows(j1)("charge_code").ToString) Like "*O/F*" = False Then
                                                    If isUsd Then pricetruocthueservicecharge = pricetruocthueservicecharge + dslogi.Tables(0).Rows(j1)("pricetruocthue").ToString
                                                    pricenotaxvndservicecharge = pricenotaxvndservicecharge + dslogi.Tables(0).Rows(j1)("pricenotaxvnd").ToString

                                                End If

                                                If isUsd Then profitextraVND = profitextraVND + dslogi.Tables(0).Rows(j1)("pricetruocthue").ToString
                                                profitnotaxextraVND = profitnotaxextraVND + dslogi.Tables(0).Rows(j1)("pricenotaxvnd").ToString

                                            End If
                                        End If
                                        txtitem = txtitem & dslogi.Tables(0).Rows(j1)("dvt").ToString & "; "
                                    Next


                                End If

                            Next
                            Try
                                ' The FCL flag of the first inbound header row picks between
                                ' container counts and summed volume, as in the outbound pass.
                                If dsInboundfreight1.Tables(0).Rows(0)("FCL").ToString = "True" Then
                                    DataGridView1.Item("Column7", row1).Value = qty211.ToString
                                    DataGridView1.Item("Column8", row1).Value = qty411.ToString
                                Else
                                    DataGridView1.Item("lcl", row1).Value = cqty.ToString
                                End If

                            Catch ex As Exception

                            End Try

                        End If

                        Try
                            DataGridView1.Item("handling", row1).Value = FormatNumber((handlingnotaxoutband.ToString), 2)
                        Catch ex As Exception
                        End Try

                        Try
                            DataGridView1.Item("CollectOF", row1).Value = FormatNumber((collectOFnotaxoutband.ToString), 2)
                        Catch ex As Exception
                        End Try

                        Try
                            DataGridView1.Item("CollectServicecharge", row1).Value = FormatNumber((collectservicechargenotaxoutband.ToString), 2)
                        Catch ex As Exception
                        End Try

                        Try
                            DataGridView1.Item("ExpenseOF", row1).Value = FormatNumber((pricenotaxvndOF.ToString), 2)
                        Catch ex As Exception
                        End Try

                        Try
                            DataGridView1.Item("ExpenseServicecharge", row1).Value = FormatNumber((pricenotaxvndservicecharge.ToString), 2)
                        Catch ex As Exception
                        End Try

                        ' The inbound money and profit cells use the same columns and decimal
                        ' places as outbound rows, so the totals further down can add across all
                        ' passes.
                        DataGridView1.Item("Column9", row1).Value = FormatNumber((profitVND.ToString), 2)
                        DataGridView1.Item("Column10", row1).Value = FormatNumber((profitextraVND.ToString), 2)
                        DataGridView1.Item("Column11", row1).Value = FormatNumber((profitVND - profitextraVND).ToString, 2)

                        DataGridView1.Item("Column16", row1).Value = FormatNumber((profitnotaxVND.ToString), 0)

                        DataGridView1.Item("Column17", row1).Value = FormatNumber((profitnotaxextraVND.ToString), 0)

                        DataGridView1.Item("Column18", row1).Value = FormatNumber((profitnotaxVND - profitnotaxextraVND).ToString, 0)


                    Next
                End If

                ' Logistics pass, built like the outbound one: the same mblmawb, hblhawb and
                ' mblcarrier columns and the same blob_id key, but read from the logistics tables.
                If dsLogistics.Tables(0).Rows.Count > 0 Then
                    For rowIndex = 0 To dsLogistics.Tables(0).Rows.Count - 1
                        row = row - 100
                        DataGridView1.Rows.Add(1)
                        row1 = DataGridView1.RowCount - 2
                        Dim sqlLogistics1 As String = " select * from logistics where ref= '" & Replace(dsLogistics.Tables(0).Rows(rowIndex)("ref").ToString, "'", "''") & "' "
                        Dim dsLogistics1 As New DataSet
                        dsLogistics1 = ReadDataSet(sqlLogistics1)

                        'load số thông tin chi tiết của job
                        If dsLogistics1.Tables(0).Rows.Count > 0 Then

                            DataGridView1.Item("Column1", row1).Value = row1 + 1
                            DataGridView1.Item("Column2", row1).Value = dsLogistics1.Tables(0).Rows(0)("ref").ToString

                            Try
                                Dim words As String() = dsLogistics1.Tables(0).Rows(0)("shipper").ToString.Split(Chr(13))
                                DataGridView1.Item("Column3", row1).Value = words(0)
                            Catch ex As Exception

                            End Try
                            DataGridView1.Item("Column4", row1).Value = dsLogistics1.Tables(0).Rows(0)("agencyname").ToString
                            ' The logistics air rule matches the outbound one: air jobs show
                            ' master and house numbers, and other jobs show mblcarrier and then
                            ' mblmawb.
                            If dsLogistics1.Tables(0).Rows(0)("air").ToString = "True" Then
                                DataGridView1.Item("Column5", row1).Value = dsLogistics1.Tables(0).Rows(0)("mblmawb").ToString
                                DataGridView1.Item("Column6", row1).Value = dsLogistics1.Tables(0).Rows(0)("hblhawb").ToString
                            Else
                                DataGridView1.Item("Column5", row1).Value = dsLogistics1.Tables(0).Rows(0)("mblcarrier").ToString
                                DataGridView1.Item("Column6", row1).Value = dsLogistics1.Tables(0).Rows(0)("mblmawb").ToString


                            End If
                            ' As in the inbound pass, Column12 is set from itemALVARA whether or
                            ' not it is empty, before the optional extra codes are appended.
                            DataGridView1.Item("Column12", row1).Value = dsLogistics1.Tables(0).Rows(0)("itemALVARA").ToString
                            If dsLogistics1.Tables(0).Rows(0)("itemALVARA1").ToString <> "" Then
                                DataGridView1.Item("Column12", row1).Value += "/ " & dsLogistics1.Tables(0).Rows(0)("itemALVARA1").ToString
                            End If
                            If dsLogistics1.Tables(0).Rows(0)("itemALVARA2").ToString <> "" Then
                                DataGridView1.Item("Column12", row1).Value += "/ " & dsLogistics1.Tables(0).Rows(0)("itemALVARA2").ToString
                            End If
                            If UCase(dsLogistics1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*ILC*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "HANG LE NHAP"
                            End If
                            If UCase(dsLogistics1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*IFC*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "HANG CONT NHAP"
                            End If
                            If UCase(dsLogistics1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*OLC*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "HANG LE XUAT"
                            End If
                            If UCase(dsLogistics1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*OFC*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "HANG CONT XUAT"

                            End If
                            If UCase(dsLogistics1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*ICB*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "PHAT LENH HANG NHAP"
                            End If
                            If UCase(dsLogistics1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*TK*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "VAN TAI NOI BO"
                            End If
                            If UCase(dsLogistics1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CUS*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "DICH VU THONG QUAN"
                            End If
                            If UCase(dsLogistics1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*WH*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "DICH VU KHO HANG"
                            End If
                            If UCase(dsLogistics1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CLD*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "HANG COLOAD"
                            End If
                            If UCase(dsLogistics1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CSL*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "HANG CONSOL TU DONG"
                            End If
                            If UCase(dsLogistics1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*NDC*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "SU DUNG TAU ALVARA"
                            End If
                            If UCase(dsLogistics1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*YDC*" Then
                                DataGridView1.Item("ServiceName", row1).Value = "SU DUNG TAU KHAC"
                            End If
                            'ADD NỘI DUNG VÀO COLUMN 13 
                            DataGridView1.Item("Column13", row1).Value = dsLogistics1.Tables(0).Rows(0)("salecode").ToString
                            DataGridView1.Item("Column14", row1).Value = dsLogistics1.Tables(0).Rows(0)("ops").ToString
                            DataGridView1.Item("Column15", row1).Value = dsLogistics1.Tables(0).Rows(0)("userupdate").ToString
                            DataGridView1.Item("carrier", row1).Value = dsLogistics1.Tables(0).Rows(0)("shippingline").ToString
                            DataGridView1.Item("pol", row1).Value = dsLogistics1.Tables(0).Rows(0)("pol").ToString
                            DataGridView1.Item("pod", row1).Value = dsLogistics1.Tables(0).Rows(0)("pod").ToString

                        End If
                        'load số container

                        tamr = ""
                        Dim dsConatinerType As New DataSet
                        Dim clwght As Double = 0
                        Dim clpkgs As Double = 0
                        Dim cqty As Double = 0
                        Dim tamr1 As String = ""
                        Dim type As String = ""
                        Dim qty21 As Integer = 0
                        Dim qty41 As Integer = 0
                        Dim profitVND As Double = 0
                        Dim profitextraVND As Double = 0
                        Dim profitnotaxVND As Double = 0
                        Dim profitnotaxextraVND As Double = 0
                        handlingoutband = 0
                        collectOFoutband = 0
                        collectservicechargeoutband = 0
                        handlingnotaxoutband = 0
                        collectOFnotaxoutband = 0
                        collectservicechargenotaxoutband = 0
                        pricetruocthuehandling = 0
                        pricetruocthueOF = 0
                        pricetruocthueservicecharge = 0
                        pricenotaxvndhandling = 0
                        pricenotaxvndOF = 0
                        pricenotaxvndservicecharge = 0
                        Dim dsLogisticsfreight1 As New DataSet
                        Dim sqlLogisticsfreight1 As String = "select * from logistics where ref='" & Replace(dsLogistics.Tables(0).Rows(rowIndex)("ref").ToString, "'", "''") & "' "
                        dsLogisticsfreight1 = ReadDataSet(sqlLogisticsfreight1)
                        If dsLogisticsfreight1.Tables(0).Rows.Count > 0 Then
                            For tamrowIndex As Integer = 0 To dsLogisticsfreight1.Tables(0).Rows.Count - 1
                                ' Logistics containers are found in containerlogistics through a
                                ' column named outboundid, matched against the logistics header's
                                ' blob_id.
                                tamr = "select * from containerlogistics where outboundid='" & Replace(dsLogisticsfreight1.Tables(0).Rows(tamrowIndex)("blob_id").ToString, "'", "''") & "'"
                                dsConatinerType = ReadDataSet(tamr)
                                If dsConatinerType.Tables(0).Rows.Count > 0 Then
                                    For tamrowIndexqty As Integer = 0 To dsConatinerType.Tables(0).Rows.Count - 1
                                        Try
                                            clwght = clwght + dsConatinerType.Tables(0).Rows(tamrowIndexqty)("sokg").ToString
                                        Catch ex As Exception

                                        End Try
                                        Try
                                            clpkgs = clpkgs + dsConatinerType.Tables(0).Rows(tamrowIndexqty)("sokien").ToString
                                        Catch ex As Exception

                                        End Try
                                        Try
                                            cqty = cqty + dsConatinerType.Tables(0).Rows(tamrowIndexqty)("sokhoi").ToString
                                        Catch ex As Exception

                                        End Try

                                        Try
                                            tamr1 = tamr1 & dsConatinerType.Tables(0).Rows(tamrowIndexqty)("containerno").ToString & "/" & dsConatinerType.Tables(0).Rows(tamrowIndexqty)("seal").ToString & "/" & dsConatinerType.Tables(0).Rows(tamrowIndexqty)("containertype").ToString & "; "
                                        Catch ex As Exception

                                        End Try

                                        type = dsConatinerType.Tables(0).Rows(tamrowIndexqty)("type").ToString

                                        If dsConatinerType.Tables(0).Rows(tamrowIndexqty)("containertype").ToString Like "*20*" Then
                                            qty21 = qty21 + 1
                                        ElseIf dsConatinerType.Tables(0).Rows(tamrowIndexqty)("containertype").ToString Like "*40*" Then
                                            qty41 = qty41 + 1
                                        End If

                                    Next

                                End If
                                'load  chi phí
                                Dim sts As String = ""
                                Dim dslogi As New DataSet
                                Dim txtitem As String = ""
                                ' Logistics charge lines come from logisticsfreight, keyed on
                                ' logisticsid, with the same left join to charge as the other
                                ' passes.
                                sts = "select * from logisticsfreight left join charge on logisticsfreight.itemid =charge.charge_id  where logisticsid='" & Replace(dsLogisticsfreight1.Tables(0).Rows(tamrowIndex)("blob_id").ToString, "'", "''") & "' "
                                dslogi = ReadDataSet(sts)
                                If dslogi.Tables(0).Rows.Count > 0 Then
                                    For j1 As Integer = 0 To dslogi.Tables(0).Rows.Count - 1
                                        ' The same currency, Debit/Credit and substring rules as
                                        ' the outbound charges apply here. Only exact USD or VND
                                        ' lines count, and an unreadable amount stops the run.
                                        If dslogi.Tables(0).Rows(j1)("currency").ToString.Trim = "USD" Or dslogi.Tables(0).Rows(j1)("currency").ToString.Trim = "VND" Then
                                            ' A VND line counts in the VND sums only: its pricetruocthue is
                                            ' in VND, not USD.
                                            Dim isUsd As Boolean = dslogi.Tables(0).Rows(j1)("currency").ToString.Trim = "USD"
                                            If dslogi.Tables(0).Rows(j1)("debitcredit").ToString = "Debit" Then
                                                If UCase(dslogi.Tables(0).Rows(j1)("charge_code").ToString) Like "*HANDLING*" Then
                                                    If isUsd Then handlingoutband = handlingoutband + dslogi.Tables(0).Rows(j1)("pricetruocthue").ToString
                                                    handlingnotaxoutband = handlingnotaxoutband + dslogi.Tables(0).Rows(j1)("pricenotaxvnd").ToString
                                                End If
                                                If UCase(dslogi.Tables(0).Rows(j1)("charge_code").ToString) Like "*OF*" Or UCase(dslogi.Tables(0).Rows(j1)("charge_code").ToString) Like "*O/F*" Then
                                                    If isUsd Then collectOFoutband = collectOFoutband + dslogi.Tables(0).Rows(j1)("pricetruocthue").ToString
                                                    collectOFnotaxoutband = collectOFnotaxoutband + dslogi.Tables(0).Rows(j1)("pricenotaxvnd").ToString
                                                End If
                                                If UCase(dslogi.Tables(0).Rows(j1)("charge_code").ToString) Like "*OF*" = False And UCase(dslogi.Tables(0).Rows(j1)("charge_code").ToString) Like "*O/F*" = False And UCase(dslogi.Tables(0).Rows(j1)("charge_code").ToString) Like "*HANDLING*" = False Then
                                                    If isUsd Then collectservicechargeoutband = collectservicechargeoutband + dslogi.Tables(0).Rows(j1)("pricetruocthue").ToString
                                                    collectservicechargenotaxoutband = collectservicechargenotaxoutband + dslogi.Tables(0).Rows(j1)("pricenotaxvnd").ToString
                                                End If

                                                If isUsd Then profitVND = profitVND + dslogi.Tables(0).Rows(j1)("pricetruocthue").ToString
                                                profitnotaxVND = profitnotaxVND + dslogi.Tables(0).Rows(j1)("pricenotaxvnd").ToString
                                            End If
                                            If dslogi.Tables(0).Rows(j1)("debitcredit").ToString = "Credit" Then
                                                If UCase(dslogi.Tables(0).Rows(j1)("charge_code").ToString) Like "*OF*" Or UCase(dslogi.Tables(0).Rows(j1)("charge_code").ToString) Like "*O/F*" Then
                                                    If isUsd Then pricetruocthueOF = pricetruocthueOF + dslogi.Tables(0).Rows(j1)("pricetruocthue").ToString
                                                    pricenotaxvndOF = pricenotaxvndOF + dslogi.Tables(0).Rows(j1)("pricenotaxvnd").ToString
                                                End If
                                                If UCase(dslogi.Tables(0).Rows(j1)("charge_code").ToString) Like "*OF*" = False And UCase(dslogi.Tables(0).Rows(j1)("charge_code").ToString) Like "*O/F*" = False Then
                                                    If isUsd Then pricetruocthueservicecharge = pricetruocthueservicecharge + dslogi.Tables(0).Rows(j1)("pricetruocthue").ToString
                                                    pricenotaxvndservicecharge = pricenotaxvndservicecharge + dslogi.Tables(0).Rows(j1)("pricenotaxvnd").ToString

                                                End If

                                                If isUsd Then profitextraVND = profitextraVND + dslogi.Tables(0).Rows(j1)("pricetruocthue").ToString
                                                profitnotaxextraVND = profitnotaxextraVND + dslogi.Tables(0).Rows(j1)("pricenotaxvnd").ToString

                                            End If
                                        End If
                                        txtitem = txtitem & dslogi.Tables(0).Rows(j1)("dvt").ToString & "; "
                                    Next
                                End If
                            Next

                            Try
                                ' The FCL flag of the first logistics header row decides between
                                ' Column7/Column8 and lcl, as in the other passes.
                                If dsLogisticsfreight1.Tables(0).Rows(0)("FCL").ToString = "True" Then
                                    DataGridView1.Item("Column7", row1).Value = qty21.ToString
                                    DataGridView1.Item("Column8", row1).Value = qty41.ToString
                                Else
                                    DataGridView1.Item("lcl", row1).Value = cqty.ToString
                                End If

                            Catch ex As Exception

                            End Try
                        End If

                        Try
                            DataGridView1.Item("handling", row1).Value = FormatNumber((handlingnotaxoutband.ToString), 2)
                        Catch ex As Exception
                        End Try


                        Try
                            DataGridView1.Item("CollectOF", row1).Value = FormatNumber((collectOFnotaxoutband.ToString), 2)
                        Catch ex As Exception
                        End Try

                        Try
                            DataGridView1.Item("CollectServicecharge", row1).Value = FormatNumber((collectservicechargenotaxoutband.ToString), 2)
                        Catch ex As Exception
                        End Try

                        Try
                            DataGridView1.Item("ExpenseOF", row1).Value = FormatNumber((pricenotaxvndOF.ToString), 2)
                        Catch ex As Exception
                        End Try

                        Try
                            DataGridView1.Item("ExpenseServicecharge", row1).Value = FormatNumber((pricenotaxvndservicecharge.ToString), 2)
                        Catch ex As Exception
                        End Try

                        ' The logistics money and profit cells use the same layout, so each grid
                        ' row is formatted alike whichever pass wrote it.
                        DataGridView1.Item("Column9", row1).Value = FormatNumber((profitVND.ToString), 2)
                        DataGridView1.Item("Column10", row1).Value = FormatNumber((profitextraVND.ToString), 2)
                        DataGridView1.Item("Column11", row1).Value = FormatNumber((profitVND - profitextraVND).ToString, 2)
                        DataGridView1.Item("Column16", row1).Value = FormatNumber((profitnotaxVND.ToString), 0)
                        DataGridView1.Item("Column17", row1).Value = FormatNumber((profitnotaxextraVND.ToString), 0)
                        DataGridView1.Item("Column18", row1).Value = FormatNumber((profitnotaxVND - profitnotaxextraVND).ToString, 0)
                    Next
                End If
                ' These two calls run after all job rows exist and before DataGridView2 is filled.
                ' The summary block below reads the ILC, IFC and sibling fields directly, so it
                ' depends on SumReport having run first.
                InsertAutoNumberToGrid(DataGridView1)
                SumReport()
                ' Row 0 of DataGridView2 shows the ILC trio: debit, credit, their difference and
                ' the _SL value in others, all with no decimals. The subtraction converts the text
                ' of ILC_ back to a number, so ILC 5,000,000 and ILC_ 3,200,000 give profitVND
                ' "1,800,000".
                DataGridView2.Item("debitVND", 0).Value = FormatNumber(ILC.ToString, 0)
                DataGridView2.Item("creditVND", 0).Value = FormatNumber(ILC_.ToString, 0)
                DataGridView2.Item("profitVND", 0).Value = FormatNumber((ILC - ILC_.ToString), 0)
                DataGridView2.Item("others", 0).Value = FormatNumber(ILC_SL.ToString, 0)

                ' Rows 1 to 11 follow the same pattern, each taking the field trio named by the
                ' code at the same position in the ServiceName chain above. A maintainer adding a
                ' service code must keep that row order and that chain in step.
                DataGridView2.Item("debitVND", 1).Value = FormatNumber(IFC.ToString, 0)
                DataGridView2.Item("creditVND", 1).Value = FormatNumber(IFC_.ToString, 0)
                DataGridView2.Item("profitVND", 1).Value = FormatNumber((IFC - IFC_.ToString), 0)
                DataGridView2.Item("others", 1).Value = FormatNumber(IFC_SL.ToString, 0)

                DataGridView2.Item("debitVND", 2).Value = FormatNumber(OLC.ToString, 0)
                DataGridView2.Item("creditVND", 2).Value = FormatNumber(OLC_.ToString, 0)
                DataGridView2.Item("profitVND", 2).Value = FormatNumber((OLC - OLC_.ToString), 0)
                DataGridView2.Item("others", 2).Value = FormatNumber(OLC_SL.ToString, 0)

                DataGridView2.Item("debitVND", 3).Value = FormatNumber(OFC.ToString, 0)
                DataGridView2.Item("creditVND", 3).Value = FormatNumber(OFC_.ToString, 0)
                DataGridView2.Item("profitVND", 3).Value = FormatNumber((OFC - OFC_.ToString), 0)
                DataGridView2.Item("others", 3).Value = FormatNumber(OFC_SL.ToString, 0)

                DataGridView2.Item("debitVND", 4).Value = FormatNumber(ICB.ToString, 0)
                DataGridView2.Item("creditVND", 4).Value = FormatNumber(ICB_.ToString, 0)
                DataGridView2.Item("profitVND", 4).Value = FormatNumber((ICB - ICB_.ToString), 0)
                DataGridView2.Item("others", 4).Value = FormatNumber(ICB_SL.ToString, 0)
                DataGridView2.Item("debitVND", 5).Value = FormatNumber(TK.ToString, 0)
                DataGridView2.Item("creditVND", 5).Value = FormatNumber(TK_.ToString, 0)
                DataGridView2.Item("profitVND", 5).Value = FormatNumber((TK - TK_.ToString), 0)
                DataGridView2.Item("others", 5).Value = FormatNumber(TK_SL.ToString, 0)

                DataGridView2.Item("debitVND", 6).Value = FormatNumber(CUS.ToString, 0)
                DataGridView2.Item("creditVND", 6).Value = FormatNumber(CUS_.ToString, 0)
                DataGridView2.Item("profitVND", 6).Value = FormatNumber((CUS - CUS_.ToString), 0)
                DataGridView2.Item("others", 6).Value = FormatNumber(CUS_SL.ToString, 0)

                DataGridView2.Item("debitVND", 7).Value = FormatNumber(WH.ToString, 0)
                DataGridView2.Item("creditVND", 7).Value = FormatNumber(WH_.ToString, 0)
                DataGridView2.Item("profitVND", 7).Value = FormatNumber((WH - WH_.ToString), 0)
                DataGridView2.Item("others", 7).Value = FormatNumber(WH_SL.ToString, 0)

                DataGridView2.Item("debitVND", 8).Value = FormatNumber(CLD.ToString, 0)
                DataGridView2.Item("creditVND", 8).Value = FormatNumber(CLD_.ToString, 0)
                DataGridView2.Item("profitVND", 8).Value = FormatNumber((CLD - CLD_.ToString), 0)
                DataGridView2.Item("others", 8).Value = FormatNumber(CLD_SL.ToString, 0)

                DataGridView2.Item("debitVND", 9).Value = FormatNumber(CSL.ToString, 0)
                DataGridView2.Item("creditVND", 9).Value = FormatNumber(CSL_.ToString, 0)
                DataGridView2.Item("profitVND", 9).Value = FormatNumber((CSL - CSL_.ToString), 0)
                DataGridView2.Item("others", 9).Value = FormatNumber(CSL_SL.ToString, 0)

                DataGridView2.Item("debitVND", 10).Value = FormatNumber(NDC.ToString, 0)
                DataGridView2.Item("creditVND", 10).Value = FormatNumber(NDC_.ToString, 0)
                DataGridView2.Item("profitVND", 10).Value = FormatNumber((NDC - NDC_.ToString), 0)
                DataGridView2.Item("others", 10).Value = FormatNumber(NDC_SL.ToString, 0)
                DataGridView2.Item("debitVND", 11).Value = FormatNumber(YDC.ToString, 0)
                DataGridView2.Item("creditVND", 11).Value = FormatNumber(YDC_.ToString, 0)
                DataGridView2.Item("profitVND", 11).Value = FormatNumber((YDC - YDC_.ToString), 0)
                DataGridView2.Item("others", 11).Value = FormatNumber(YDC_SL.ToString, 0)

                ' Row 12 takes the other, other_ and other_SL fields in the same debit, credit,
                ' profit and others layout.
                DataGridView2.Item("debitVND", 12).Value = FormatNumber(other.ToString, 0)
                DataGridView2.Item("creditVND", 12).Value = FormatNumber(other_.ToString, 0)
                DataGridView2.Item("profitVND", 12).Value = FormatNumber((other - other_.ToString), 0)
                DataGridView2.Item("others", 12).Value = FormatNumber(other_SL.ToString, 0)

                ' Row 13 is the totals row. It is zeroed before the loop so that += starts from a
                ' number, not from a value left by an earlier run.
                DataGridView2.Item("debitVND", 13).Value = 0
                DataGridView2.Item("creditVND", 13).Value = 0
                DataGridView2.Item("profitVND", 13).Value = 0

                ' The loop adds each row's formatted cells back into row 13. CDbl reads text
                ' written by FormatNumber under the same regional settings, so "1,800,000" becomes
                ' 1800000. A cell that cannot convert is skipped by its own Try, and the others
                ' still add.
                For rowIndex = 0 To DataGridView2.RowCount - 2
                    Try
                        DataGridView2.Item("debitVND", 13).Value += CDbl(DataGridView2.Item("debitVND", rowIndex).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        DataGridView2.Item("creditVND", 13).Value += CDbl(DataGridView2.Item("creditVND", rowIndex).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        DataGridView2.Item("profitVND", 13).Value += CDbl(DataGridView2.Item("profitVND", rowIndex).Value)
                    Catch ex As Exception

                    End Try

                Next
                ' The totals are formatted only after the loop, because formatting them first
                ' would turn row 13 into text before the additions end.
                DataGridView2.Item("debitVND", 13).Value = FormatNumber(DataGridView2.Item("debitVND", 13).Value, 0)
                DataGridView2.Item("creditVND", 13).Value = FormatNumber(DataGridView2.Item("creditVND", 13).Value, 0)
                DataGridView2.Item("profitVND", 13).Value = FormatNumber(DataGridView2.Item("profitVND", 13).Value, 0)

                ' The totals row of DataGridView1 is the row just after the last job row written
                ' by the passes. Its cells are filled by += below.
                row1 = row1 + 1
                ' Eight money columns are summed down the grid, job rows first. Each addition has
                ' its own Try, so a cell that CDbl cannot read is left out of that column's total
                ' without stopping the others. Column11 and Column16 to Column18 are not totalled
                ' here.
                For rowIndex = 0 To DataGridView1.RowCount - 2
                    Try
                        DataGridView1.Item("handling", row1).Value += CDbl(DataGridView1.Item("handling", rowIndex).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        DataGridView1.Item("CollectOF", row1).Value += CDbl(DataGridView1.Item("CollectOF", rowIndex).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        DataGridView1.Item("CollectServicecharge", row1).Value += CDbl(DataGridView1.Item("CollectServicecharge", rowIndex).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        DataGridView1.Item("ExpenseOF", row1).Value += CDbl(DataGridView1.Item("ExpenseOF", rowIndex).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        DataGridView1.Item("ExpenseServicecharge", row1).Value += CDbl(DataGridView1.Item("ExpenseServicecharge", rowIndex).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        DataGridView1.Item("expenseothers", row1).Value += CDbl(DataGridView1.Item("expenseothers", rowIndex).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        DataGridView1.Item("Column9", row1).Value += CDbl(DataGridView1.Item("Column9", rowIndex).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        DataGridView1.Item("Column10", row1).Value += CDbl(DataGridView1.Item("Column10", rowIndex).Value)
                    Catch ex As Exception

                    End Try
                Next
                ' The grid totals are shown with no decimals, while the job rows above show two
                ' for the money and USD cells. For example, handling values 1,000.40 and 2,000.30
                ' add to 3000.7 and display as "3,001".
                Try
                    DataGridView1.Item("handling", row1).Value = FormatNumber(DataGridView1.Item("handling", row1).Value, 0)
                Catch ex As Exception

                End Try

                Try
                    DataGridView1.Item("CollectOF", row1).Value = FormatNumber(DataGridView1.Item("CollectOF", row1).Value, 0)
                Catch ex As Exception

                End Try
                Try
                    ' No digit count is passed here, so this total uses the default number of
                    ' decimals from the regional settings rather than the zero used by the
                    ' neighbouring totals.
                    DataGridView1.Item("CollectServicecharge", row1).Value = FormatNumber(DataGridView1.Item("CollectServicecharge", row1).Value)
                Catch ex As Exception

                End Try
                Try
                    DataGridView1.Item("ExpenseOF", row1).Value = FormatNumber(DataGridView1.Item("ExpenseOF", row1).Value, 0)
                Catch ex As Exception

                End Try
                Try
                    DataGridView1.Item("ExpenseServicecharge", row1).Value = FormatNumber(DataGridView1.Item("ExpenseServicecharge", row1).Value, 0)
                Catch ex As Exception

                End Try
                Try
                    DataGridView1.Item("expenseothers", row1).Value = FormatNumber(DataGridView1.Item("expenseothers", row1).Value, 0)
                Catch ex As Exception

                End Try
                Try
                    DataGridView1.Item("Column9", row1).Value = FormatNumber(DataGridView1.Item("Column9", row1).Value, 0)
                Catch ex As Exception

                End Try
                Try
                    DataGridView1.Item("Column10", row1).Value = FormatNumber(DataGridView1.Item("Column10", row1).Value, 0)
                Catch ex As Exception

                End Try

            Catch ex As Exception
                ' Any failure not handled locally, such as an amount that cannot convert in a
                ' charge loop, lands here. The run stops at that point, and the rows already added
                ' stay in the grid while later rows and the totals are not written.
                DisplayMessage(True, Err.Description, "", 48)
            End Try
        Catch ex As Exception
        End Try
    End Sub
End Class

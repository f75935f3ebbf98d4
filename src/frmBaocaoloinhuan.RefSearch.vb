' Fills a profit grid for the single reference typed in txtref, searching three job tables
' (outbound, inbound and logistics) and adding one colored row of DataGridView1 per distinct
' reference found in each. For every such row the handler copies header fields from the first job
' row, then walks every job row with that reference, adding up container details and freight lines
' split by Debit or Credit, by charge-name pattern and by USD or VND currency. The three sections
' share the row index, the color counter and most money accumulators, so each section zeroes the
' accumulators before every reference. After the three sections it calls InsertAutoNumberToGrid
' and SumReport, copies per-service values into rows 0 to 13 of DataGridView2 with a grand total
' in row 13, and writes column totals into the row after the last filled row of DataGridView1.
Imports Microsoft.VisualBasic.Compatibility.Data
Imports System.Security.Cryptography
Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class frmBaocaoloinhuan
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds both grids from scratch on each click. Work runs in a fixed order: outbound rows
    ''' first, then inbound, then logistics, then the DataGridView2 summary, then the DataGridView1
    ''' totals row. The totals step reuses up, the last row index left by whichever section ran
    ''' last, so it must run after all three sections.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        ' The outer Try catches anything thrown by the inner Catch block, including a failure
        ' inside DisplayMessage, and drops it without any report.
        Try
            ' Any exception not caught by one of the many small Try blocks below ends the whole
            ' rebuild here, leaving the grids partly filled.
            Try

                ' Only the branch combo is checked for text; an empty txtref still runs the
                ' queries, which then match only rows whose ref is empty.
                If cboChinhanh.Text = "" Then Exit Sub

                ' I, J, J6 and b serve as loop counters; A walks outbound references; up is the
                ' grid row being written; mau is the packed color value that steps down for each
                ' new row.
                Dim I, A, J, up, J6, mau As Integer
                Dim b As Integer
                ' ContanerSmall and ContanerBig count containers for the outbound and inbound
                ' sections; the versions ending in 1 do the same for the logistics section.
                Dim ContanerSmall, ContanerBig, ContanerSmall1, ContanerBig1 As Integer
                ' The Debit side uses three buckets: handling, FCLOC and feeexp hold USD amounts
                ' from pricetruocthue, while handling1, FCLOC1 and feeexp1 hold the VND amounts
                ' from pricenotaxvnd. On the Credit side, FCLOCbuy and handlingbuy are USD and
                ' feeimppbuy and sumhandlingbuy1 are VND.
                Dim handling, handling1, FCLOC, FCLOC1, feeexp, feeexp1 As Double
                Dim feeimpp, lclimp, FCLOCbuy, feeimppbuy, handlingbuy, sumhandlingbuy1 As Double
                Dim sotrongluongimpp, sokienimpp, sokhoiimpp As Double
                ' sumhandlingcols and sumhandlingexpense are USD Debit and Credit totals;
                ' sumhandlingbuy and sumhandlingexpense1 are the matching VND totals. The
                ' logistics section uses the versions ending in 4, 5 and 6 instead.
                Dim sumhandlingcols, sumhandlingexpense, sumhandlingbuy, sumhandlingexpense1 As Double
                Dim sotrongluongimpp1, sokienimpp1, sokhoiimpp1 As Double
                Dim sumhandlingcols4, sumhandlingexpense5, sumhandlingbuy4, sumhandlingexpense6 As Double
                Dim sql, sql1, sql2, sql3, sql6, sql7, sql35, sql66, sql77 As String
                Dim sqlhouseinside, sqlhouseinside1, sqlhouseinside3, sqlhouseinside7, sqllogistics7 As String
                Dim thongke, tenhangnhap, thongke1, tenhangnhap1, thongkedvt As String
                ' Ds2, Ds3 and Ds4 list the matching references; Ds1 and Ds7 hold header rows; Ds6
                ' holds outbound or logistics job rows; Ds5 holds detail rows, except in the
                ' inbound section where it holds the inbound job rows.
                Dim Ds, Ds1, Ds2, Ds3, Ds4, Ds5, Ds6, Ds7, dataContainer, dataFreight As DataSet

                Ds = New DataSet

                ' Starting value for the row colors; it is decremented by 100 before each row is
                ' added, across all three sections.
                mau = -65281

                Ds2 = New DataSet

                Ds3 = New System.Data.DataSet

                Ds4 = New System.Data.DataSet

                ' Clearing first stops a second click from appending to the rows left by the
                ' previous search.
                DataGridView1.Rows.Clear()


                ' Single quotes in the typed reference are doubled so the text stays inside the
                ' SQL string literal. Because of the DISTINCT on an equality filter, each of these
                ' three lists normally holds one row or none.
                sql = "select DISTINCT REF from outbound where  ref ='" & txtref.Text.Replace("'", "''") & "' "

                sql2 = "select DISTINCT REF from inbound where  ref ='" & txtref.Text.Replace("'", "''") & "' "

                sql3 = "select DISTINCT REF from logistics where  ref ='" & txtref.Text.Replace("'", "''") & "' "

                ' Tables(0) of each result is read without a check, so the code relies on
                ' ReadDataSet returning a DataSet with at least one table even when no row
                ' matches.
                Ds2 = ReadDataSet(sql)
                Ds3 = ReadDataSet(sql2)

                Ds4 = ReadDataSet(sql3)

                ' These zeroes matter only for the first reference; each section zeroes the same
                ' variables again before summing a reference.
                handling = 0
                FCLOC = 0
                feeexp = 0
                handling1 = 0
                FCLOC1 = 0
                feeexp1 = 0
                feeimpp = 0
                FCLOCbuy = 0
                handlingbuy = 0
                lclimp = 0
                feeimppbuy = 0
                sumhandlingbuy1 = 0

                ' Outbound section: one grid row per distinct outbound reference, with the header
                ' from the first outbound row and the sums over every outbound row that has that
                ' reference.
                If Ds2.Tables(0).Rows.Count > 0 Then
                    For A = 0 To Ds2.Tables(0).Rows.Count - 1

                        ' Each row steps the packed value down by 100 before Color.FromArgb reads
                        ' it, so the first row uses -65381 and the second -65481. The steps
                        ' continue through the inbound and logistics sections.
                        mau = mau - 100
                        DataGridView1.Rows.Add(1)
                        ' Rows.Add(1) appends one row. RowCount - 2 points at that row only while
                        ' the grid keeps its trailing new-row placeholder: after the first add
                        ' RowCount is 2 and up is 0.
                        up = DataGridView1.RowCount - 2



                        DataGridView1.Rows(up).DefaultCellStyle.BackColor = Color.FromArgb(mau)

                        DataGridView1.Rows(up).DefaultCellStyle.ForeColor = Color.Black


                        ' Only row 0 of this result feeds the displayed header fields; the same
                        ' query runs again below as sql6 to drive the sums over every row.
                        sql1 = " select * from outbound where ref= '" & Ds2.Tables(0).Rows(A)("ref").ToString.Replace("'", "''") & "' "
                        Ds1 = New DataSet
                        Ds1 = ReadDataSet(sql1)


                        ' When no header row comes back, the text cells, including the serial in
                        ' Column1, stay blank, but the money columns below are still written.
                        If Ds1.Tables(0).Rows.Count > 0 Then

                            ' The serial is one-based, taken from the row index, so the first row
                            ' shows 1.
                            DataGridView1("Column1", up).Value = up + 1
                            DataGridView1("Column2", up).Value = Ds1.Tables(0).Rows(0)("ref").ToString

                            Try

                                ' Only the text before the first carriage return of shipper is
                                ' shown. Split always returns at least one element, so h(0) exists
                                ' even for an empty shipper.
                                Dim h() As String = Ds1.Tables(0).Rows(0)("shipper").ToString.Split(CChar(vbCr))
                                DataGridView1("Column3", up).Value = h(0)

                            Catch ex As Exception

                            End Try

                            DataGridView1("Column4", up).Value = Ds1.Tables(0).Rows(0)("agencyname").ToString

                            ' The air flag is compared as text, so it matches only a value whose
                            ' ToString is exactly "True". Note that mblmawb lands in Column5 for
                            ' air jobs but in Column6 for the others.
                            If Ds1.Tables(0).Rows(0)("air").ToString = "True" Then
                                DataGridView1("Column5", up).Value = Ds1.Tables(0).Rows(0)("mblmawb").ToString
                                DataGridView1("Column6", up).Value = Ds1.Tables(0).Rows(0)("hblhawb").ToString

                            Else
                                DataGridView1("Column5", up).Value = Ds1.Tables(0).Rows(0)("mblcarrier").ToString
                                DataGridView1("Column6", up).Value = Ds1.Tables(0).Rows(0)("mblmawb").ToString
                            End If

                            ' Column12 joins the three codes with "/ " and skips empty ones. For
                            ' example, "OFC", "" and "CUS" give "OFC/ CUS". The += on the cell
                            ' concatenates because both sides hold strings.
                            DataGridView1("Column12", up).Value = Ds1.Tables(0).Rows(0)("itemALVARA").ToString()

                            If Not Ds1.Tables(0).Rows(0)("itemALVARA1").ToString() = "" Then DataGridView1("Column12", up).Value += "/ " + Ds1.Tables(0).Rows(0)("itemALVARA1").ToString()
                            If Not Ds1.Tables(0).Rows(0)("itemALVARA2").ToString() = "" Then DataGridView1("Column12", up).Value += "/ " + Ds1.Tables(0).Rows(0)("itemALVARA2").ToString()


                            ' ServiceName is taken from itemALVARA only, not from itemALVARA1 or
                            ' itemALVARA2. The tests are case-insensitive and all of them run, so
                            ' the last matching code wins. For example, "OFC-CUS" ends as DICH VU
                            ' THONG QUAN. The short patterns "*TK*" and "*WH*" match anywhere in
                            ' the code. If nothing matches, ServiceName stays empty.
                            If UCase(Ds1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*ILC*" Then DataGridView1("ServiceName", up).Value = "HANG LE NHAP"
                            If UCase(Ds1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*IFC*" Then DataGridView1("ServiceName", up).Value = "HANG CONT NHAP"
                            If UCase(Ds1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*OLC*" Then DataGridView1("ServiceName", up).Value = "HANG LE XUAT"
                            If UCase(Ds1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*OFC*" Then DataGridView1("ServiceName", up).Value = "HANG CONT XUAT"
                            If UCase(Ds1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*ICB*" Then DataGridView1("ServiceName", up).Value = "PHAT LENH HANG NHAP"
                            If UCase(Ds1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*TK*" Then DataGridView1("ServiceName", up).Value = "VAN TAI NOI BO"
                            If UCase(Ds1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CUS*" Then DataGridView1("ServiceName", up).Value = "DICH VU THONG QUAN"
                            If UCase(Ds1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*WH*" Then DataGridView1("ServiceName", up).Value = "DICH VU KHO HANG"
                            If UCase(Ds1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CLD*" Then DataGridView1("ServiceName", up).Value = "HANG COLOAD"
                            If UCase(Ds1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CSL*" Then DataGridView1("ServiceName", up).Value = "HANG CONSOL TU DONG"
                            If UCase(Ds1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*NDC*" Then DataGridView1("ServiceName", up).Value = "SU DUNG TAU ALVARA"
                            If UCase(Ds1.Tables(0).Rows(0)("itemALVARA").ToString) Like "*YDC*" Then DataGridView1("ServiceName", up).Value = "SU DUNG TAU KHAC"


                            ' Sale code, ops and the last updating user come from the same first
                            ' header row as the fields above.
                            DataGridView1("Column13", up).Value = Ds1.Tables(0).Rows(0)("salecode").ToString
                            DataGridView1("Column14", up).Value = Ds1.Tables(0).Rows(0)("ops").ToString
                            DataGridView1("Column15", up).Value = Ds1.Tables(0).Rows(0)("userupdate").ToString

                            DataGridView1("carrier", up).Value = Ds1.Tables(0).Rows(0)("shippingline").ToString

                            DataGridView1("pol", up).Value = Ds1.Tables(0).Rows(0)("pol").ToString
                            DataGridView1("pod", up).Value = Ds1.Tables(0).Rows(0)("pod").ToString

                        End If

                        ' Zeroing here stops the totals of one reference from carrying into the
                        ' next grid row. Every sum below is built only from rows that share this
                        ' reference.
                        sql7 = ""
                        Ds5 = New DataSet
                        sotrongluongimpp = 0
                        sokienimpp = 0
                        sokhoiimpp = 0
                        thongke = ""
                        tenhangnhap = ""
                        ContanerSmall = 0
                        ContanerBig = 0
                        sumhandlingcols = 0
                        sumhandlingexpense = 0
                        sumhandlingbuy = 0
                        sumhandlingexpense1 = 0
                        handling = 0
                        FCLOC = 0
                        feeexp = 0
                        handling1 = 0
                        FCLOC1 = 0
                        feeexp1 = 0
                        feeimpp = 0
                        FCLOCbuy = 0
                        handlingbuy = 0
                        lclimp = 0
                        feeimppbuy = 0
                        sumhandlingbuy1 = 0

                        Ds6 = New System.Data.DataSet
                        ' This re-reads the same outbound rows as sql1. Ds6 can hold several rows
                        ' with the same ref, and each one contributes its containers and freight
                        ' lines to this single grid row.
                        sql6 = "select * from outbound where ref='" & Ds2.Tables(0).Rows(A)("ref").ToString.Replace("'", "''") & "' "

                        Ds6 = ReadDataSet(sql6)

                        If Ds6.Tables(0).Rows.Count > 0 Then

                            For J = 0 To Ds6.Tables(0).Rows.Count - 1
                                ' Container rows are linked through outboundid to the job row's
                                ' blob_id, so each job row adds its own containers.
                                sql7 = "select * from containertype where outboundid='" & Ds6.Tables(0).Rows(J)("blob_id").ToString.Replace("'", "''") & "'"
                                Ds5 = ReadDataSet(sql7)

                                If Ds5.Tables(0).Rows.Count > 0 Then

                                    For I = 0 To Ds5.Tables(0).Rows.Count - 1

                                        Try
                                            ' Adding the field text to a Double makes VB convert
                                            ' the string to a number. An empty or non-numeric
                                            ' value, such as a null field whose ToString is "",
                                            ' throws, and this Try skips only that row's kilograms
                                            ' while the running sum keeps its value.
                                            sotrongluongimpp = sotrongluongimpp + Ds5.Tables(0).Rows(I)("sokg").ToString
                                        Catch ex As Exception

                                        End Try

                                        Try
                                            sokienimpp = sokienimpp + Ds5.Tables(0).Rows(I)("sokien").ToString
                                        Catch ex As Exception

                                        End Try
                                        Try
                                            sokhoiimpp = sokhoiimpp + Ds5.Tables(0).Rows(I)("sokhoi").ToString
                                        Catch ex As Exception

                                        End Try

                                        Try
                                            ' thongke builds text such as "C1/S1/40HC; " with one
                                            ' entry for each container row across all job rows of
                                            ' the reference.
                                            thongke = thongke + Ds5.Tables(0).Rows(I)("containerno").ToString + "/" + Ds5.Tables(0).Rows(I)("seal").ToString + "/" + Ds5.Tables(0).Rows(I)("containertype").ToString + "; "

                                        Catch ex As Exception

                                        End Try
                                        ' tenhangnhap is overwritten for each container row, so it
                                        ' ends with the type of the last container read.
                                        tenhangnhap = Ds5.Tables(0).Rows(I)("type").ToString()
                                        ' The "*20*" test runs first. "20GP" counts as small,
                                        ' "40HC" as big, a type that holds both digit pairs counts
                                        ' as small, and a type with neither, such as "45HC",
                                        ' counts in neither.
                                        If Ds5.Tables(0).Rows(I)("containertype").ToString Like "*20*" Then
                                            ContanerSmall = ContanerSmall + 1
                                        ElseIf Ds5.Tables(0).Rows(I)("containertype").ToString Like "*40*" Then
                                            ContanerBig = ContanerBig + 1
                                        End If

                                    Next
                                End If

                                sql7 = ""
                                Ds5 = New DataSet
                                thongkedvt = ""

                                ' The left join keeps freight lines that have no matching charge
                                ' row. Their charge text is then empty, which matches neither OF
                                ' nor HANDLING, so a Debit line of that kind falls into the third
                                ' bucket.
                                sql7 = "select * from outboundfreight left join charge on outboundfreight.itemid =charge.charge_id  where outboundid='" & Ds6.Tables(0).Rows(J)("blob_id").ToString.Replace("'", "''") & "' "

                                Ds5 = ReadDataSet(sql7)

                                If Ds5.Tables(0).Rows.Count > 0 Then


                                    For I = 0 To Ds5.Tables(0).Rows.Count - 1
                                        ' Only lines whose trimmed currency is USD or VND reach any
                                        ' sum. Lines in other currencies add nothing to this row's
                                        ' money columns.
                                        If Ds5.Tables(0).Rows(I)("currency").ToString.Trim = "USD" Or Ds5.Tables(0).Rows(I)("currency").ToString.Trim = "VND" Then
                                            ' A VND line counts in the VND sums only: its pricetruocthue is
                                            ' in VND, not USD.
                                            Dim isUsd As Boolean = Ds5.Tables(0).Rows(I)("currency").ToString.Trim = "USD"

                                            ' Debit and Credit are compared exactly, including
                                            ' case. A line with any other debitcredit value
                                            ' reaches no sum, although its dvt is still listed
                                            ' below.
                                            If Ds5.Tables(0).Rows(I)("debitcredit").ToString = "Debit" Then

                                                ' UCase plus uppercase patterns makes the name test
                                                ' case-insensitive. A name holding both words, such
                                                ' as "HANDLING OF DOCS", is added to both the
                                                ' handling and the FCLOC buckets.
                                                If UCase(Ds5.Tables(0).Rows(I)("charge").ToString) Like "*HANDLING*" Then
                                                    If isUsd Then handling = handling + Ds5.Tables(0).Rows(I)("pricetruocthue").ToString
                                                    handling1 = handling1 + Ds5.Tables(0).Rows(I)("pricenotaxvnd").ToString
                                                End If
                                                ' "*OF*" matches any name that contains the two
                                                ' letters, for example "OFFICE FEE". "O/F" needs its
                                                ' own pattern because the slash breaks up the
                                                ' letters.
                                                If UCase(Ds5.Tables(0).Rows(I)("charge").ToString) Like "*OF*" Or UCase(Ds5.Tables(0).Rows(I)("charge").ToString) Like "*O/F*" Then
                                                    If isUsd Then FCLOC = FCLOC + Ds5.Tables(0).Rows(I)("pricetruocthue").ToString
                                                    FCLOC1 = FCLOC1 + Ds5.Tables(0).Rows(I)("pricenotaxvnd").ToString
                                                End If
                                                ' Like binds tighter than Not, and Not tighter than
                                                ' And, so each term reads as Not (name Like
                                                ' pattern). A line lands here only when its name
                                                ' holds none of OF, O/F or HANDLING.
                                                If Not UCase(Ds5.Tables(0).Rows(I)("charge").ToString) Like "*OF*" And Not UCase(Ds5.Tables(0).Rows(I)("charge").ToString) Like "*O/F*" And Not UCase(Ds5.Tables(0).Rows(I)("charge").ToString) Like "*HANDLING*" Then
                                                    If isUsd Then feeexp = feeexp + Ds5.Tables(0).Rows(I)("pricetruocthue").ToString
                                                    feeexp1 = feeexp1 + Ds5.Tables(0).Rows(I)("pricenotaxvnd").ToString
                                                End If
                                                ' These totals take every Debit line once,
                                                ' whatever its bucket. They are not the sum of the
                                                ' three buckets when buckets overlap.
                                                If isUsd Then sumhandlingcols = sumhandlingcols + Ds5.Tables(0).Rows(I)("pricetruocthue").ToString
                                                sumhandlingbuy = sumhandlingbuy + Ds5.Tables(0).Rows(I)("pricenotaxvnd").ToString
                                            End If
                                            ' Credit lines have only two buckets. A Credit line
                                            ' whose name contains HANDLING, such as one for
                                            ' 1,000,000 VND, goes into neither bucket and reaches
                                            ' only the Credit totals below, so it shows in
                                            ' Column17 but in neither ExpenseOF nor
                                            ' ExpenseServicecharge.
                                            If Ds5.Tables(0).Rows(I)("debitcredit").ToString = "Credit" Then

                                                If UCase(Ds5.Tables(0).Rows(I)("charge").ToString) Like "*OF*" Or UCase(Ds5.Tables(0).Rows(I)("charge").ToString) Like "*O/F*" Then
                                                    If isUsd Then FCLOCbuy = FCLOCbuy + Ds5.Tables(0).Rows(I)("pricetruocthue").ToString
                                                    feeimppbuy = feeimppbuy + Ds5.Tables(0).Rows(I)("pricenotaxvnd").ToString
                                                End If
                                                If Not UCase(Ds5.Tables(0).Rows(I)("charge").ToString) Like "*OF*" And Not UCase(Ds5.Tables(0).Rows(I)("charge").ToString) Like "*O/F*" And Not UCase(Ds5.Tables(0).Rows(I)("charge").ToString) Like "*HANDLING*" Then
                                                    If isUsd Then handlingbuy = handlingbuy + Ds5.Tables(0).Rows(I)("pricetruocthue").ToString
                                                    sumhandlingbuy1 = sumhandlingbuy1 + Ds5.Tables(0).Rows(I)("pricenotaxvnd").ToString
                                                End If
                                                ' Every Credit line in USD or VND is counted here
                                                ' exactly once, whatever its bucket.
                                                If isUsd Then sumhandlingexpense = sumhandlingexpense + Ds5.Tables(0).Rows(I)("pricetruocthue").ToString
                                                sumhandlingexpense1 = sumhandlingexpense1 + Ds5.Tables(0).Rows(I)("pricenotaxvnd").ToString
                                            End If
                                        End If

                                        ' thongkedvt collects the dvt of every freight line,
                                        ' whatever its currency or side, and is cleared again for
                                        ' each job row.
                                        thongkedvt = thongkedvt + Ds5.Tables(0).Rows(I)("dvt").ToString + "; "


                                    Next
                                End If


                            Next
                            ' The FCL flag comes from the first outbound row only, even when later
                            ' rows differ. FCL rows show the container counts and leave lcl blank;
                            ' other rows show the summed sokhoi and leave Column7 and Column8
                            ' blank.
                            Try
                                If Ds6.Tables(0).Rows(0)("FCL").ToString = "True" Then
                                    DataGridView1("Column7", up).Value = ContanerSmall.ToString
                                    DataGridView1("Column8", up).Value = ContanerBig.ToString
                                Else
                                    DataGridView1("lcl", up).Value = sokhoiimpp.ToString


                                End If


                            Catch ex As Exception

                            End Try

                        End If

                        ' These five columns show the VND bucket sums at two decimals: handling1,
                        ' FCLOC1 and feeexp1 from Debit, and feeimppbuy and sumhandlingbuy1 from
                        ' Credit. They are written even when no outbound row was found, and then
                        ' show 0.00.
                        Try
                            DataGridView1("handling", up).Value = FormatNumber(handling1.ToString, 2)
                        Catch ex As Exception

                        End Try
                        Try
                            DataGridView1("CollectOF", up).Value = FormatNumber(FCLOC1.ToString, 2)
                        Catch ex As Exception

                        End Try
                        Try
                            DataGridView1("CollectServicecharge", up).Value = FormatNumber(feeexp1.ToString, 2)
                        Catch ex As Exception

                        End Try
                        Try
                            DataGridView1("ExpenseOF", up).Value = FormatNumber(feeimppbuy.ToString, 2)
                        Catch ex As Exception

                        End Try
                        Try
                            DataGridView1("ExpenseServicecharge", up).Value = FormatNumber(sumhandlingbuy1.ToString, 2)
                        Catch ex As Exception

                        End Try


                        ' The USD totals appear here. For example, Debit lines of 500 and 120 USD
                        ' and one Credit line of 450 USD show 620.00, 450.00 and 170.00.
                        ' FormatNumber converts the ToString text back to a number before
                        ' formatting it.
                        DataGridView1("Column9", up).Value = FormatNumber(sumhandlingcols.ToString, 2)
                        DataGridView1("Column10", up).Value = FormatNumber(sumhandlingexpense.ToString, 2)
                        DataGridView1("Column11", up).Value = FormatNumber((sumhandlingcols - sumhandlingexpense).ToString, 2)

                        ' The VND totals, with no decimals. For example, 15,000,000 Debit against
                        ' 9,000,000 Credit shows 6,000,000 in Column18. The separators follow the
                        ' current culture.
                        DataGridView1("Column16", up).Value = FormatNumber(sumhandlingbuy.ToString, 0)
                        DataGridView1("Column17", up).Value = FormatNumber(sumhandlingexpense1.ToString, 0)
                        DataGridView1("Column18", up).Value = FormatNumber((sumhandlingbuy - sumhandlingexpense1).ToString, 0)

                    Next
                End If


                ' Inbound section: the same row layout as the outbound section, but it reads the
                ' inbound, containerrepair and inboundfreight tables. J is the outer counter here
                ' because the inner loops use B and I.
                If Ds3.Tables(0).Rows.Count > 0 Then
                    For J = 0 To Ds3.Tables(0).Rows.Count - 1

                        mau = mau - 100
                        DataGridView1.Rows.Add(1)
                        up = DataGridView1.RowCount - 2

                        DataGridView1.Rows(up).DefaultCellStyle.BackColor = Color.FromArgb(mau)

                        DataGridView1.Rows(up).DefaultCellStyle.ForeColor = Color.Black


                        ' Only row 0 of this header query is displayed; the sums below walk every
                        ' inbound row with this reference.
                        sqlhouseinside1 = " select * from inbound where ref= '" & Ds3.Tables(0).Rows(J)("ref").ToString.Replace("'", "''") & "' "

                        Dim dataInbound As New DataSet
                        dataInbound = ReadDataSet(sqlhouseinside1)

                        If dataInbound.Tables(0).Rows.Count > 0 Then

                            DataGridView1("Column1", up).Value = up + 1
                            DataGridView1("Column2", up).Value = dataInbound.Tables(0).Rows(0)("ref").ToString
                            Try

                                Dim h() As String = dataInbound.Tables(0).Rows(0)("shipper").ToString.Split(CChar(vbCr))
                                DataGridView1("Column3", up).Value = h(0)
                            Catch ex As Exception

                            End Try


                            DataGridView1("Column4", up).Value = dataInbound.Tables(0).Rows(0)("agencyname").ToString
                            ' Both branches read mbl and hbl, so for inbound rows the air flag has
                            ' no effect on Column5 and Column6.
                            If dataInbound.Tables(0).Rows(0)("air").ToString = "True" Then
                                DataGridView1("Column5", up).Value = dataInbound.Tables(0).Rows(0)("mbl").ToString
                                DataGridView1("Column6", up).Value = dataInbound.Tables(0).Rows(0)("hbl").ToString
                            Else

                                DataGridView1("Column5", up).Value = dataInbound.Tables(0).Rows(0)("mbl").ToString
                                DataGridView1("Column6", up).Value = dataInbound.Tables(0).Rows(0)("hbl").ToString
                            End If

                            DataGridView1("Column12", up).Value = dataInbound.Tables(0).Rows(0)("itemALVARA").ToString()

                            If Not dataInbound.Tables(0).Rows(0)("itemALVARA1").ToString() = "" Then DataGridView1("Column12", up).Value += "/ " + dataInbound.Tables(0).Rows(0)("itemALVARA1").ToString()
                            If Not dataInbound.Tables(0).Rows(0)("itemALVARA2").ToString() = "" Then DataGridView1("Column12", up).Value += "/ " + dataInbound.Tables(0).Rows(0)("itemALVARA2").ToString()



                            If UCase(dataInbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*ILC*" Then DataGridView1("ServiceName", up).Value = "HANG LE NHAP"
                            If UCase(dataInbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*IFC*" Then DataGridView1("ServiceName", up).Value = "HANG CONT NHAP"
                            If UCase(dataInbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*OLC*" Then DataGridView1("ServiceName", up).Value = "HANG LE XUAT"
                            If UCase(dataInbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*OFC*" Then DataGridView1("ServiceName", up).Value = "HANG CONT XUAT"
                            If UCase(dataInbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*ICB*" Then DataGridView1("ServiceName", up).Value = "PHAT LENH HANG NHAP"
                            If UCase(dataInbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*TK*" Then DataGridView1("ServiceName", up).Value = "VAN TAI NOI BO"
                            If UCase(dataInbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CUS*" Then DataGridView1("ServiceName", up).Value = "DICH VU THONG QUAN"
                            If UCase(dataInbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*WH*" Then DataGridView1("ServiceName", up).Value = "DICH VU KHO HANG"
                            If UCase(dataInbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CLD*" Then DataGridView1("ServiceName", up).Value = "HANG COLOAD"
                            If UCase(dataInbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CSL*" Then DataGridView1("ServiceName", up).Value = "HANG CONSOL TU DONG"
                            If UCase(dataInbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*NDC*" Then DataGridView1("ServiceName", up).Value = "SU DUNG TAU ALVARA"
                            If UCase(dataInbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*YDC*" Then DataGridView1("ServiceName", up).Value = "SU DUNG TAU KHAC"

                            DataGridView1("Column13", up).Value = dataInbound.Tables(0).Rows(0)("salecode").ToString
                            DataGridView1("Column14", up).Value = dataInbound.Tables(0).Rows(0)("ops").ToString
                            DataGridView1("Column15", up).Value = dataInbound.Tables(0).Rows(0)("userupdate").ToString

                            DataGridView1("carrier", up).Value = dataInbound.Tables(0).Rows(0)("shippingline").ToString

                            DataGridView1("pol", up).Value = dataInbound.Tables(0).Rows(0)("pol").ToString
                            DataGridView1("pod", up).Value = dataInbound.Tables(0).Rows(0)("pod").ToString

                        End If

                        sqlhouseinside3 = ""
                        dataContainer = New DataSet

                        sotrongluongimpp = 0
                        sokienimpp = 0
                        sokhoiimpp = 0
                        thongke = ""
                        tenhangnhap = ""
                        ContanerSmall = 0
                        ContanerBig = 0
                        sumhandlingcols = 0
                        sumhandlingexpense = 0
                        sumhandlingbuy = 0
                        sumhandlingexpense1 = 0
                        handling = 0
                        FCLOC = 0
                        feeexp = 0
                        handling1 = 0
                        FCLOC1 = 0
                        feeexp1 = 0
                        feeimpp = 0
                        FCLOCbuy = 0
                        handlingbuy = 0
                        lclimp = 0
                        feeimppbuy = 0
                        sumhandlingbuy1 = 0

                        Ds5 = New System.Data.DataSet

                        ' In this section Ds5 holds the inbound job rows and stays unchanged
                        ' through the loop, because the details go into dataContainer and
                        ' dataFreight.
                        sqlhouseinside = "select * from inbound where ref='" & Ds3.Tables(0).Rows(J)("ref").ToString.Replace("'", "''") & "' "

                        Ds5 = ReadDataSet(sqlhouseinside)


                        If Ds5.Tables(0).Rows.Count > 0 Then
                            ' B is the same variable as the b declared above, since Visual Basic
                            ' names ignore case. Inbound rows link to their details through the
                            ' blib_id column.
                            For B = 0 To Ds5.Tables(0).Rows.Count - 1

                                ' Inbound containers are read from containerrepair, matched on
                                ' inboundid, and counted with the same 20 and 40 rules as outbound
                                ' containers.
                                sqlhouseinside3 = "select * from containerrepair where inboundid='" & Ds5.Tables(0).Rows(B)("blib_id").ToString.Replace("'", "''") & "'"
                                dataContainer = ReadDataSet(sqlhouseinside3)


                                If dataContainer.Tables(0).Rows.Count > 0 Then

                                    For I = 0 To dataContainer.Tables(0).Rows.Count - 1
                                        Try

                                            sotrongluongimpp = sotrongluongimpp + dataContainer.Tables(0).Rows(I)("sokg").ToString

                                        Catch ex As Exception

                                        End Try

                                        Try
                                            sokienimpp = sokienimpp + dataContainer.Tables(0).Rows(I)("sokien").ToString
                                        Catch ex As Exception

                                        End Try
                                        Try
                                            sokhoiimpp = sokhoiimpp + dataContainer.Tables(0).Rows(I)("sokhoi").ToString
                                        Catch ex As Exception

                                        End Try

                                        Try
                                            thongke = thongke + dataContainer.Tables(0).Rows(I)("containerno").ToString + "/" + dataContainer.Tables(0).Rows(I)("seal").ToString + "/" + dataContainer.Tables(0).Rows(I)("containertype").ToString + "; "

                                        Catch ex As Exception

                                        End Try


                                        tenhangnhap = dataContainer.Tables(0).Rows(I)("type").ToString()
                                        If dataContainer.Tables(0).Rows(I)("containertype").ToString Like "*20*" Then
                                            ContanerSmall = ContanerSmall + 1
                                        ElseIf dataContainer.Tables(0).Rows(I)("containertype").ToString Like "*40*" Then
                                            ContanerBig = ContanerBig + 1
                                        End If

                                    Next
                                End If

                                sqlhouseinside7 = ""
                                dataFreight = New DataSet
                                thongkedvt = ""

                                ' Inbound freight lines go through the same currency, side and
                                ' charge-name buckets as outbound lines, so the grid columns mean
                                ' the same thing across sections.
                                sqlhouseinside7 = "select * from inboundfreight left join charge on inboundfreight.itemid =charge.charge_id  where inboundid='" & Ds5.Tables(0).Rows(B)("blib_id").ToString.Replace("'", "''") & "' "

                                dataFreight = ReadDataSet(sqlhouseinside7)

                                If dataFreight.Tables(0).Rows.Count > 0 Then


                                    For I = 0 To dataFreight.Tables(0).Rows.Count - 1
                                        If dataFreight.Tables(0).Rows(I)("currency").ToString.Trim = "USD" Or dataFreight.Tables(0).Rows(I)("currency").ToString.Trim = "VND" Then
                                            ' A VND line counts in the VND sums only: its pricetruocthue is
                                            ' in VND, not USD.
                                            Dim isUsd As Boolean = dataFreight.Tables(0).Rows(I)("currency").ToString.Trim = "USD"

                                            If dataFreight.Tables(0).Rows(I)("debitcredit").ToString = "Debit" Then

                                                If UCase(dataFreight.Tables(0).Rows(I)("charge").ToString) Like "*HANDLING*" Then
                                                    If isUsd Then handling = handling + dataFreight.Tables(0).Rows(I)("pricetruocthue").ToString
                                                    handling1 = handling1 + dataFreight.Tables(0).Rows(I)("pricenotaxvnd").ToString
                                                End If
                                                If UCase(dataFreight.Tables(0).Rows(I)("charge").ToString) Like "*OF*" Or UCase(dataFreight.Tables(0).Rows(I)("charge").ToString) Like "*O/F*" Then
                                                    If isUsd Then FCLOC = FCLOC + dataFreight.Tables(0).Rows(I)("pricetruocthue").ToString
                                                    FCLOC1 = FCLOC1 + dataFreight.Tables(0).Rows(I)("pricenotaxvnd").ToString
                                                End If
                                                If Not UCase(dataFreight.Tables(0).Rows(I)("charge").ToString) Like "*OF*" And Not UCase(dataFreight.Tables(0).Rows(I)("charge").ToString) Like "*O/F*" And Not UCase(dataFreight.Tables(0).Rows(I)("charge").ToString) Like "*HANDLING*" Then
                                                    If isUsd Then feeexp = feeexp + dataFreight.Tables(0).Rows(I)("pricetruocthue").ToString
                                                    feeexp1 = feeexp1 + dataFreight.Tables(0).Rows(I)("pricenotaxvnd").ToString
                                                End If
                                                If isUsd Then sumhandlingcols = sumhandlingcols + dataFreight.Tables(0).Rows(I)("pricetruocthue").ToString
                                                sumhandlingbuy = sumhandlingbuy + dataFreight.Tables(0).Rows(I)("pricenotaxvnd").ToString
                                            End If
                                            If dataFreight.Tables(0).Rows(I)("debitcredit").ToString = "Credit" Then

                                                If UCase(dataFreight.Tables(0).Rows(I)("charge").ToString) Like "*OF*" Or UCase(dataFreight.Tables(0).Rows(I)("charge").ToString) Like "*O/F*" Then
                                                    If isUsd Then FCLOCbuy = FCLOCbuy + dataFreight.Tables(0).Rows(I)("pricetruocthue").ToString
                                                    feeimppbuy = feeimppbuy + dataFreight.Tables(0).Rows(I)("pricenotaxvnd").ToString
                                                End If
                                                If Not UCase(dataFreight.Tables(0).Rows(I)("charge").ToString) Like "*OF*" And Not UCase(dataFreight.Tables(0).Rows(I)("charge").ToString) Like "*O/F*" And Not UCase(dataFreight.Tables(0).Rows(I)("charge").ToString) Like "*HANDLING*" Then
                                                    If isUsd Then handlingbuy = handlingbuy + dataFreight.Tables(0).Rows(I)("pricetruocthue").ToString
                                                    sumhandlingbuy1 = sumhandlingbuy1 + dataFreight.Tables(0).Rows(I)("pricenotaxvnd").ToString
                                                End If
                                                If isUsd Then sumhandlingexpense = sumhandlingexpense + dataFreight.Tables(0).Rows(I)("pricetruocthue").ToString
                                                sumhandlingexpense1 = sumhandlingexpense1 + dataFreight.Tables(0).Rows(I)("pricenotaxvnd").ToString
                                            End If
                                        End If

                                        thongkedvt = thongkedvt + dataFreight.Tables(0).Rows(I)("dvt").ToString + "; "


                                    Next
                                End If

                            Next
                            Try
                                ' This reads the FCL flag from Ds5 row 0. That row is still an
                                ' inbound job row only because the loop above never puts detail
                                ' rows into Ds5.
                                If Ds5.Tables(0).Rows(0)("FCL").ToString = "True" Then
                                    DataGridView1("Column7", up).Value = ContanerSmall.ToString
                                    DataGridView1("Column8", up).Value = ContanerBig.ToString

                                Else
                                    DataGridView1("lcl", up).Value = sokhoiimpp.ToString


                                End If
                            Catch ex As Exception

                            End Try
                        End If
                        Try
                            DataGridView1("handling", up).Value = FormatNumber(handling1.ToString, 2)
                        Catch ex As Exception

                        End Try
                        Try
                            DataGridView1("CollectOF", up).Value = FormatNumber(FCLOC1.ToString, 2)
                        Catch ex As Exception

                        End Try
                        Try
                            DataGridView1("CollectServicecharge", up).Value = FormatNumber(feeexp1.ToString, 2)
                        Catch ex As Exception

                        End Try
                        Try
                            DataGridView1("ExpenseOF", up).Value = FormatNumber(feeimppbuy.ToString, 2)
                        Catch ex As Exception

                        End Try
                        Try
                            DataGridView1("ExpenseServicecharge", up).Value = FormatNumber(sumhandlingbuy1.ToString, 2)
                        Catch ex As Exception

                        End Try
                        ' The inbound totals are written to the same columns and in the same
                        ' formats as the outbound totals.
                        DataGridView1("Column9", up).Value = FormatNumber(sumhandlingcols.ToString, 2)
                        DataGridView1("Column10", up).Value = FormatNumber(sumhandlingexpense.ToString, 2)
                        DataGridView1("Column11", up).Value = FormatNumber((sumhandlingcols - sumhandlingexpense).ToString, 2)

                        DataGridView1("Column16", up).Value = FormatNumber(sumhandlingbuy.ToString, 0)
                        DataGridView1("Column17", up).Value = FormatNumber(sumhandlingexpense1.ToString, 0)
                        DataGridView1("Column18", up).Value = FormatNumber((sumhandlingbuy - sumhandlingexpense1).ToString, 0)
                    Next

                End If

                ' Logistics section: the same layout as the outbound section, with headers in Ds7,
                ' job rows in Ds6, and details from containerlogistics and logisticsfreight.
                If Ds4.Tables(0).Rows.Count > 0 Then
                    For J = 0 To Ds4.Tables(0).Rows.Count - 1

                        mau = mau - 100
                        DataGridView1.Rows.Add(1)
                        up = DataGridView1.RowCount - 2


                        DataGridView1.Rows(up).DefaultCellStyle.BackColor = Color.FromArgb(mau)

                        DataGridView1.Rows(up).DefaultCellStyle.ForeColor = Color.Black

                        ' The logistics header reads the same mblmawb, hblhawb and mblcarrier
                        ' fields as the outbound header, chosen by the air flag.
                        sql35 = " select * from logistics where ref= '" & Ds4.Tables(0).Rows(J)("ref").ToString.Replace("'", "''") & "' "
                        Ds7 = New DataSet

                        Ds7 = ReadDataSet(sql35)

                        If Ds7.Tables(0).Rows.Count > 0 Then

                            DataGridView1("Column1", up).Value = up + 1
                            DataGridView1("Column2", up).Value = Ds7.Tables(0).Rows(0)("ref").ToString
                            Try

                                Dim h() As String = Ds7.Tables(0).Rows(0)("shipper").ToString.Split(CChar(vbCr))
                                DataGridView1("Column3", up).Value = h(0)

                            Catch ex As Exception

                            End Try

                            DataGridView1("Column4", up).Value = Ds7.Tables(0).Rows(0)("agencyname").ToString

                            If Ds7.Tables(0).Rows(0)("air").ToString = "True" Then
                                DataGridView1("Column5", up).Value = Ds7.Tables(0).Rows(0)("mblmawb").ToString
                                DataGridView1("Column6", up).Value = Ds7.Tables(0).Rows(0)("hblhawb").ToString

                            Else
                                DataGridView1("Column5", up).Value = Ds7.Tables(0).Rows(0)("mblcarrier").ToString
                                DataGridView1("Column6", up).Value = Ds7.Tables(0).Rows(0)("mblmawb").ToString
                            End If

                            DataGridView1("Column12", up).Value = Ds7.Tables(0).Rows(0)("itemALVARA").ToString()

                            If Not Ds7.Tables(0).Rows(0)("itemALVARA1").ToString() = "" Then DataGridView1("Column12", up).Value += "/ " + Ds7.Tables(0).Rows(0)("itemALVARA1").ToString()
                            If Not Ds7.Tables(0).Rows(0)("itemALVARA2").ToString() = "" Then DataGridView1("Column12", up).Value += "/ " + Ds7.Tables(0).Rows(0)("itemALVARA2").ToString()

                            If UCase(Ds7.Tables(0).Rows(0)("itemALVARA").ToString) Like "*ILC*" Then DataGridView1("ServiceName", up).Value = "HANG LE NHAP"
                            If UCase(Ds7.Tables(0).Rows(0)("itemALVARA").ToString) Like "*IFC*" Then DataGridView1("ServiceName", up).Value = "HANG CONT NHAP"
                            If UCase(Ds7.Tables(0).Rows(0)("itemALVARA").ToString) Like "*OLC*" Then DataGridView1("ServiceName", up).Value = "HANG LE XUAT"
                            If UCase(Ds7.Tables(0).Rows(0)("itemALVARA").ToString) Like "*OFC*" Then DataGridView1("ServiceName", up).Value = "HANG CONT XUAT"
                            If UCase(Ds7.Tables(0).Rows(0)("itemALVARA").ToString) Like "*ICB*" Then DataGridView1("ServiceName", up).Value = "PHAT LENH HANG NHAP"
                            If UCase(Ds7.Tables(0).Rows(0)("itemALVARA").ToString) Like "*TK*" Then DataGridView1("ServiceName", up).Value = "VAN TAI NOI BO"
                            If UCase(Ds7.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CUS*" Then DataGridView1("ServiceName", up).Value = "DICH VU THONG QUAN"
                            If UCase(Ds7.Tables(0).Rows(0)("itemALVARA").ToString) Like "*WH*" Then DataGridView1("ServiceName", up).Value = "DICH VU KHO HANG"
                            If UCase(Ds7.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CLD*" Then DataGridView1("ServiceName", up).Value = "HANG COLOAD"
                            If UCase(Ds7.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CSL*" Then DataGridView1("ServiceName", up).Value = "HANG CONSOL TU DONG"
                            If UCase(Ds7.Tables(0).Rows(0)("itemALVARA").ToString) Like "*NDC*" Then DataGridView1("ServiceName", up).Value = "SU DUNG TAU ALVARA"
                            If UCase(Ds7.Tables(0).Rows(0)("itemALVARA").ToString) Like "*YDC*" Then DataGridView1("ServiceName", up).Value = "SU DUNG TAU KHAC"

                            DataGridView1("Column13", up).Value = Ds7.Tables(0).Rows(0)("salecode").ToString
                            DataGridView1("Column14", up).Value = Ds7.Tables(0).Rows(0)("ops").ToString
                            DataGridView1("Column15", up).Value = Ds7.Tables(0).Rows(0)("userupdate").ToString

                            DataGridView1("carrier", up).Value = Ds7.Tables(0).Rows(0)("shippingline").ToString

                            DataGridView1("pol", up).Value = Ds7.Tables(0).Rows(0)("pol").ToString
                            DataGridView1("pod", up).Value = Ds7.Tables(0).Rows(0)("pod").ToString

                        End If

                        ' The logistics section has its own weight, container and total variables
                        ' (those ending in 1, 4, 5 and 6) but shares the bucket variables, so
                        ' those are zeroed here as well.
                        sql77 = ""
                        Ds5 = New DataSet
                        sotrongluongimpp1 = 0
                        sokienimpp1 = 0
                        sokhoiimpp1 = 0
                        thongke1 = ""
                        tenhangnhap1 = ""
                        ContanerSmall1 = 0
                        ContanerBig1 = 0
                        sumhandlingcols4 = 0
                        sumhandlingexpense5 = 0
                        sumhandlingbuy4 = 0
                        sumhandlingexpense6 = 0
                        handling = 0
                        FCLOC = 0
                        feeexp = 0
                        handling1 = 0
                        FCLOC1 = 0
                        feeexp1 = 0
                        feeimpp = 0
                        FCLOCbuy = 0
                        handlingbuy = 0
                        lclimp = 0
                        feeimppbuy = 0
                        sumhandlingbuy1 = 0

                        Ds6 = New System.Data.DataSet

                        sql66 = "select * from logistics where ref='" & Ds4.Tables(0).Rows(J)("ref").ToString.Replace("'", "''") & "' "

                        Ds6 = ReadDataSet(sql66)

                        If Ds6.Tables(0).Rows.Count > 0 Then
                            For J6 = 0 To Ds6.Tables(0).Rows.Count - 1

                                ' Logistics containers are matched through a column named
                                ' outboundid against the logistics row's blob_id.
                                sql77 = "select * from containerlogistics where outboundid='" & Ds6.Tables(0).Rows(J6)("blob_id").ToString.Replace("'", "''") & "'"
                                Ds5 = ReadDataSet(sql77)


                                If Ds5.Tables(0).Rows.Count > 0 Then

                                    For I = 0 To Ds5.Tables(0).Rows.Count - 1

                                        Try
                                            sotrongluongimpp1 = sotrongluongimpp1 + Ds5.Tables(0).Rows(I)("sokg").ToString
                                        Catch ex As Exception

                                        End Try

                                        Try
                                            sokienimpp1 = sokienimpp1 + Ds5.Tables(0).Rows(I)("sokien").ToString
                                        Catch ex As Exception

                                        End Try
                                        Try
                                            sokhoiimpp1 = sokhoiimpp1 + Ds5.Tables(0).Rows(I)("sokhoi").ToString
                                        Catch ex As Exception

                                        End Try

                                        Try
                                            thongke1 = thongke1 + Ds5.Tables(0).Rows(I)("containerno").ToString + "/" + Ds5.Tables(0).Rows(I)("seal").ToString + "/" + Ds5.Tables(0).Rows(I)("containertype").ToString + "; "

                                        Catch ex As Exception

                                        End Try

                                        tenhangnhap1 = Ds5.Tables(0).Rows(I)("type").ToString()
                                        If Ds5.Tables(0).Rows(I)("containertype").ToString Like "*20*" Then
                                            ContanerSmall1 = ContanerSmall1 + 1
                                        ElseIf Ds5.Tables(0).Rows(I)("containertype").ToString Like "*40*" Then
                                            ContanerBig1 = ContanerBig1 + 1
                                        End If

                                    Next
                                End If

                                sqllogistics7 = ""
                                Ds5 = New DataSet
                                thongkedvt = ""

                                ' Logistics freight lines are matched on logisticsid and go
                                ' through the same bucket rules as the other sections.
                                sqllogistics7 = "select * from logisticsfreight left join charge on logisticsfreight.itemid =charge.charge_id  where logisticsid='" & Ds6.Tables(0).Rows(J6)("blob_id").ToString.Replace("'", "''") & "' "

                                Ds5 = ReadDataSet(sqllogistics7)

                                If Ds5.Tables(0).Rows.Count > 0 Then


                                    For I = 0 To Ds5.Tables(0).Rows.Count - 1
                                        If Ds5.Tables(0).Rows(I)("currency").ToString.Trim = "USD" Or Ds5.Tables(0).Rows(I)("currency").ToString.Trim = "VND" Then
                                            ' A VND line counts in the VND sums only: its pricetruocthue is
                                            ' in VND, not USD.
                                            Dim isUsd As Boolean = Ds5.Tables(0).Rows(I)("currency").ToString.Trim = "USD"

                                            If Ds5.Tables(0).Rows(I)("debitcredit").ToString = "Debit" Then

                                                If UCase(Ds5.Tables(0).Rows(I)("charge").ToString) Like "*HANDLING*" Then
                                                    If isUsd Then handling = handling + Ds5.Tables(0).Rows(I)("pricetruocthue").ToString
                                                    handling1 = handling1 + Ds5.Tables(0).Rows(I)("pricenotaxvnd").ToString
                                                End If
                                                If UCase(Ds5.Tables(0).Rows(I)("charge").ToString) Like "*OF*" Or UCase(Ds5.Tables(0).Rows(I)("charge").ToString) Like "*O/F*" Then
                                                    If isUsd Then FCLOC = FCLOC + Ds5.Tables(0).Rows(I)("pricetruocthue").ToString
                                                    FCLOC1 = FCLOC1 + Ds5.Tables(0).Rows(I)("pricenotaxvnd").ToString
                                                End If
                                                If Not UCase(Ds5.Tables(0).Rows(I)("charge").ToString) Like "*OF*" And Not UCase(Ds5.Tables(0).Rows(I)("charge").ToString) Like "*O/F*" And Not UCase(Ds5.Tables(0).Rows(I)("charge").ToString) Like "*HANDLING*" Then
                                                    If isUsd Then feeexp = feeexp + Ds5.Tables(0).Rows(I)("pricetruocthue").ToString
                                                    feeexp1 = feeexp1 + Ds5.Tables(0).Rows(I)("pricenotaxvnd").ToString
                                                End If
                                                ' The Debit totals for this section go into
                                                ' sumhandlingcols4 and sumhandlingbuy4 rather than
                                                ' the variables used by the outbound and inbound
                                                ' sections.
                                                If isUsd Then sumhandlingcols4 = sumhandlingcols4 + Ds5.Tables(0).Rows(I)("pricetruocthue").ToString
                                                sumhandlingbuy4 = sumhandlingbuy4 + Ds5.Tables(0).Rows(I)("pricenotaxvnd").ToString
                                            End If
                                            If Ds5.Tables(0).Rows(I)("debitcredit").ToString = "Credit" Then

                                                If UCase(Ds5.Tables(0).Rows(I)("charge").ToString) Like "*OF*" Or UCase(Ds5.Tables(0).Rows(I)("charge").ToString) Like "*O/F*" Then
                                                    If isUsd Then FCLOCbuy = FCLOCbuy + Ds5.Tables(0).Rows(I)("pricetruocthue").ToString
                                                    feeimppbuy = feeimppbuy + Ds5.Tables(0).Rows(I)("pricenotaxvnd").ToString
                                                End If
                                                If Not UCase(Ds5.Tables(0).Rows(I)("charge").ToString) Like "*OF*" And Not UCase(Ds5.Tables(0).Rows(I)("charge").ToString) Like "*O/F*" And Not UCase(Ds5.Tables(0).Rows(I)("charge").ToString) Like "*HANDLING*" Then
                                                    If isUsd Then handlingbuy = handlingbuy + Ds5.Tables(0).Rows(I)("pricetruocthue").ToString
                                                    sumhandlingbuy1 = sumhandlingbuy1 + Ds5.Tables(0).Rows(I)("pricenotaxvnd").ToString
                                                End If
                                                If isUsd Then sumhandlingexpense5 = sumhandlingexpense5 + Ds5.Tables(0).Rows(I)("pricetruocthue").ToString
                                                sumhandlingexpense6 = sumhandlingexpense6 + Ds5.Tables(0).Rows(I)("pricenotaxvnd").ToString
                                            End If
                                        End If

                                        thongkedvt = thongkedvt + Ds5.Tables(0).Rows(I)("dvt").ToString + "; "


                                    Next
                                End If

                            Next

                            Try

                                ' As in the outbound section, the FCL flag comes from the first
                                ' job row in Ds6, and the counts used are the logistics ones
                                ' ending in 1.
                                If Ds6.Tables(0).Rows(0)("FCL").ToString = "True" Then
                                    DataGridView1("Column7", up).Value = ContanerSmall1.ToString
                                    DataGridView1("Column8", up).Value = ContanerBig1.ToString
                                Else
                                    DataGridView1("lcl", up).Value = sokhoiimpp1.ToString


                                End If

                            Catch ex As Exception

                            End Try

                        End If

                        Try
                            DataGridView1("handling", up).Value = FormatNumber(handling1.ToString, 2)
                        Catch ex As Exception

                        End Try
                        Try
                            DataGridView1("CollectOF", up).Value = FormatNumber(FCLOC1.ToString, 2)
                        Catch ex As Exception

                        End Try
                        Try
                            DataGridView1("CollectServicecharge", up).Value = FormatNumber(feeexp1.ToString, 2)
                        Catch ex As Exception

                        End Try
                        Try
                            DataGridView1("ExpenseOF", up).Value = FormatNumber(feeimppbuy.ToString, 2)
                        Catch ex As Exception

                        End Try
                        Try
                            DataGridView1("ExpenseServicecharge", up).Value = FormatNumber(sumhandlingbuy1.ToString, 2)
                        Catch ex As Exception

                        End Try
                        ' Column9 to Column11 and Column16 to Column18 read the logistics totals
                        ' ending in 4, 5 and 6; the five bucket columns above read the shared
                        ' bucket variables.
                        DataGridView1("Column9", up).Value = FormatNumber(sumhandlingcols4.ToString, 2)
                        DataGridView1("Column10", up).Value = FormatNumber(sumhandlingexpense5.ToString, 2)
                        DataGridView1("Column11", up).Value = FormatNumber((sumhandlingcols4 - sumhandlingexpense5).ToString, 2)

                        DataGridView1("Column16", up).Value = FormatNumber(sumhandlingbuy4.ToString, 0)
                        DataGridView1("Column17", up).Value = FormatNumber(sumhandlingexpense6.ToString, 0)
                        DataGridView1("Column18", up).Value = FormatNumber((sumhandlingbuy4 - sumhandlingexpense6).ToString, 0)
                    Next

                End If


                ' Called once, after all three sections have added their rows.
                InsertAutoNumberToGrid(DataGridView1)

                ' The DataGridView2 values below are read right after this call returns; the
                ' handler itself never assigns those fields.
                SumReport()


                ' Rows 0 to 11 follow the order of the ServiceName tests above, from ILC to YDC;
                ' row 12 takes the other values and row 13 receives the grand total. DataGridView2
                ' must already have at least 14 rows.
                DataGridView2("debitVND", 0).Value = FormatNumber(ILC.ToString, 0)
                DataGridView2("creditVND", 0).Value = FormatNumber(ILC_.ToString, 0)
                ' .ToString binds to ILC_ alone, so this subtracts the text of ILC_ from ILC, and
                ' VB converts that text back to a number first. For example, 5,000,000 minus
                ' 3,200,000 shows 1,800,000.
                DataGridView2("profitVND", 0).Value = FormatNumber(ILC - ILC_.ToString, 0)
                DataGridView2("others", 0).Value = FormatNumber(ILC_SL.ToString, 0)

                DataGridView2("debitVND", 1).Value = FormatNumber(IFC.ToString, 0)
                DataGridView2("creditVND", 1).Value = FormatNumber(IFC_.ToString, 0)
                DataGridView2("profitVND", 1).Value = FormatNumber(IFC - IFC_.ToString, 0)
                DataGridView2("others", 1).Value = FormatNumber(IFC_SL.ToString, 0)


                DataGridView2("debitVND", 2).Value = FormatNumber(OLC.ToString, 0)
                DataGridView2("creditVND", 2).Value = FormatNumber(OLC_.ToString, 0)
                DataGridView2("profitVND", 2).Value = FormatNumber(OLC - OLC_.ToString, 0)
                DataGridView2("others", 2).Value = FormatNumber(OLC_SL.ToString, 0)

                DataGridView2("debitVND", 3).Value = FormatNumber(OFC.ToString, 0)
                DataGridView2("creditVND", 3).Value = FormatNumber(OFC_.ToString, 0)
                DataGridView2("profitVND", 3).Value = FormatNumber(OFC - OFC_.ToString, 0)
                DataGridView2("others", 3).Value = FormatNumber(OFC_SL.ToString, 0)

                DataGridView2("debitVND", 4).Value = FormatNumber(ICB.ToString, 0)
                DataGridView2("creditVND", 4).Value = FormatNumber(ICB_.ToString, 0)
                DataGridView2("profitVND", 4).Value = FormatNumber(ICB - ICB_.ToString, 0)
                DataGridView2("others", 4).Value = FormatNumber(ICB_SL.ToString, 0)

                DataGridView2("debitVND", 5).Value = FormatNumber(TK.ToString, 0)
                DataGridView2("creditVND", 5).Value = FormatNumber(TK_.ToString, 0)
                DataGridView2("profitVND", 5).Value = FormatNumber(TK - TK_.ToString, 0)
                DataGridView2("others", 5).Value = FormatNumber(TK_SL.ToString, 0)

                DataGridView2("debitVND", 6).Value = FormatNumber(CUS.ToString, 0)
                DataGridView2("creditVND", 6).Value = FormatNumber(CUS_.ToString, 0)
                DataGridView2("profitVND", 6).Value = FormatNumber(CUS - CUS_.ToString, 0)
                DataGridView2("others", 6).Value = FormatNumber(CUS_SL.ToString, 0)

                DataGridView2("debitVND", 7).Value = FormatNumber(WH.ToString, 0)
                DataGridView2("creditVND", 7).Value = FormatNumber(WH_.ToString, 0)
                DataGridView2("profitVND", 7).Value = FormatNumber(WH - WH_.ToString, 0)
                DataGridView2("others", 7).Value = FormatNumber(WH_SL.ToString, 0)

                DataGridView2("debitVND", 8).Value = FormatNumber(CLD.ToString, 0)
                DataGridView2("creditVND", 8).Value = FormatNumber(CLD_.ToString, 0)
                DataGridView2("profitVND", 8).Value = FormatNumber(CLD - CLD_.ToString, 0)
                DataGridView2("others", 8).Value = FormatNumber(CLD_SL.ToString, 0)

                DataGridView2("debitVND", 9).Value = FormatNumber(CSL.ToString, 0)
                DataGridView2("creditVND", 9).Value = FormatNumber(CSL_.ToString, 0)
                DataGridView2("profitVND", 9).Value = FormatNumber(CSL - CSL_.ToString, 0)
                DataGridView2("others", 9).Value = FormatNumber(CSL_SL.ToString, 0)

                DataGridView2("debitVND", 10).Value = FormatNumber(NDC.ToString, 0)
                DataGridView2("creditVND", 10).Value = FormatNumber(NDC_.ToString, 0)
                DataGridView2("profitVND", 10).Value = FormatNumber(NDC - NDC_.ToString, 0)
                DataGridView2("others", 10).Value = FormatNumber(NDC_SL.ToString, 0)

                DataGridView2("debitVND", 11).Value = FormatNumber(YDC.ToString, 0)
                DataGridView2("creditVND", 11).Value = FormatNumber(YDC_.ToString, 0)
                DataGridView2("profitVND", 11).Value = FormatNumber(YDC - YDC_.ToString, 0)
                DataGridView2("others", 11).Value = FormatNumber(YDC_SL.ToString, 0)

                ' Row 12 is filled from other, other_ and other_SL in the same pattern as the
                ' service rows.
                DataGridView2("debitVND", 12).Value = FormatNumber(other.ToString, 0)
                DataGridView2("creditVND", 12).Value = FormatNumber(other_.ToString, 0)
                DataGridView2("profitVND", 12).Value = FormatNumber(other - other_.ToString, 0)
                DataGridView2("others", 12).Value = FormatNumber(other_SL.ToString, 0)

                ' Row 13 starts at zero so that the loop below can add into it.
                DataGridView2("debitVND", 13).Value = 0
                DataGridView2("creditVND", 13).Value = 0
                DataGridView2("profitVND", 13).Value = 0
                For J = 0 To DataGridView2.RowCount - 2

                    Try
                        ' The cells already hold formatted text such as "1,800,000", and CDbl
                        ' parses it back using the current culture. A cell that cannot be parsed
                        ' throws and is skipped for that column only.
                        DataGridView2("debitVND", 13).Value += CDbl(DataGridView2("debitVND", J).Value)
                    Catch ex As Exception

                    End Try

                    Try
                        DataGridView2("creditVND", 13).Value += CDbl(DataGridView2("creditVND", J).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        DataGridView2("profitVND", 13).Value += CDbl(DataGridView2("profitVND", J).Value)
                    Catch ex As Exception

                    End Try

                Next
                ' The grand totals stay numbers while they are summed and become whole-number text
                ' only here.
                DataGridView2("debitVND", 13).Value = FormatNumber(DataGridView2("debitVND", 13).Value, 0)
                DataGridView2("creditVND", 13).Value = FormatNumber(DataGridView2("creditVND", 13).Value, 0)
                DataGridView2("profitVND", 13).Value = FormatNumber(DataGridView2("profitVND", 13).Value, 0)
                ' up still points at the last row written by the last section that added one, so
                ' the totals go into the next row down.
                up = up + 1

                ' With the trailing placeholder assumed, RowCount - 2 equals up, so the loop
                ' covers every filled row and not the totals row.
                For J = 0 To DataGridView1.RowCount - 2

                    Try
                        ' The totals cell starts empty, and Nothing in a late-bound addition
                        ' counts as zero. For example, "1,200.00" followed by "800.50" leaves
                        ' 2000.5 in the cell.
                        DataGridView1("handling", up).Value += CDbl(DataGridView1("handling", J).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        DataGridView1("CollectOF", up).Value += CDbl(DataGridView1("CollectOF", J).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        DataGridView1("CollectServicecharge", up).Value += CDbl(DataGridView1("CollectServicecharge", J).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        DataGridView1("ExpenseOF", up).Value += CDbl(DataGridView1("ExpenseOF", J).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        DataGridView1("ExpenseServicecharge", up).Value += CDbl(DataGridView1("ExpenseServicecharge", J).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        DataGridView1("Column9", up).Value += CDbl(DataGridView1("Column9", J).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        DataGridView1("Column10", up).Value += CDbl(DataGridView1("Column10", J).Value)
                    Catch ex As Exception

                    End Try
                Next

                ' The handling, CollectOF, ExpenseOF and ExpenseServicecharge totals are shown as
                ' whole numbers even though their row cells show two decimals; for example,
                ' 2000.75 appears as 2,001.
                Try
                    DataGridView1("handling", up).Value = FormatNumber(DataGridView1("handling", up).Value, 0)
                Catch ex As Exception

                End Try
                Try
                    DataGridView1("CollectOF", up).Value = FormatNumber(DataGridView1("CollectOF", up).Value, 0)
                Catch ex As Exception

                End Try
                Try
                    DataGridView1("CollectServicecharge", up).Value = FormatNumber(DataGridView1("CollectServicecharge", up).Value, -1)
                Catch ex As Exception

                End Try
                Try
                    DataGridView1("ExpenseOF", up).Value = FormatNumber(DataGridView1("ExpenseOF", up).Value, 0)
                Catch ex As Exception

                End Try
                Try
                    DataGridView1("ExpenseServicecharge", up).Value = FormatNumber(DataGridView1("ExpenseServicecharge", up).Value, 0)
                Catch ex As Exception

                End Try
                Try
                    ' Column9 and Column10 hold USD sums, so their totals keep two decimals like
                    ' the row cells.
                    DataGridView1("Column9", up).Value = FormatNumber(DataGridView1("Column9", up).Value, 2)
                Catch ex As Exception

                End Try
                Try
                    DataGridView1("Column10", up).Value = FormatNumber(DataGridView1("Column10", up).Value, 2)
                Catch ex As Exception

                End Try


            Catch ex As Exception
                ' Err.Description holds the message of the exception just caught, and it is passed
                ' with True to DisplayMessage. Rows added before the failure stay in the grid.
                DisplayMessage(True, Err.Description)


            End Try
        Catch ex As Exception

        End Try


    End Sub

End Class

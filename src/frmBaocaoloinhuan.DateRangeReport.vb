' Fills the profit report grids for the range picked in dtpFrom and dtpto by walking a chain of
' queries for each shipment ref: a distinct ref list, then every header row for that ref, then the
' container rows and freight lines keyed by each header row's id. Local sums are zeroed at the
' start of each ref, filled while its header rows are walked, and written as formatted text into
' the grid row whose index is held in n. After all passes, InsertAutoNumberToGrid and SumReport
' run before DataGridView2 and the totals row are filled, so those steps must stay last.
Imports excel = Microsoft.Office.Interop.Excel
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Globalization
Partial Public Class frmBaocaoloinhuan
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the profit report. Each checked section (outbound, inbound, logistics) adds one grid
    ''' row per ref from the date range. DataGridView2 then gets the totals per service category and
    ''' DataGridView1 a totals row. Money comes only from USD and VND freight lines (VND ones in
    ''' the VND columns only): debit lines count as revenue and credit lines as cost.
    ''' </summary>
    Public Sub iol()
        ' The outer Try catches anything thrown by the inner handler itself, DisplayMessage
        ' included, so the method never raises an exception to its caller.
        Try
            ' Any exception past this point jumps to the handler below. Examples are a missing
            ' grid column, a DataGridView2 row that does not exist, or a price that will not
            ' convert. Rows already written stay in the grids, and the remaining passes and totals
            ' are skipped.
            Try
                ' Every Double here starts at 0 by default and is zeroed again for each ref. A
                ' value therefore never carries from one grid row to the next, and the totals row
                ' is built from the grid cells, not from these variables.
                Dim i, n As Integer, dbl_DebitUSD, dbl_CreditUSD, dblOther_USD, dbl_Debit, dbl_Credit, dblOther, dblTong, dblOther_LOCALLIST1FCL, dblOther_LOCALLIST1LCL, dblTongUSD, dblOther_OCEANORDER1FCL, dblOther_OCEANORDER1LCL As Double
                Dim dsContainerType, ds, ds1, ds2, ds4 As DataSet
                Dim dblSale, dblProfit, TotalLCL, dbl_DebitUSD_CurrentMonth, dbl_CreditUSD_CurrentMonth, dblOther_TotalUSD_CurrentMonth, dblDemCont_CurrentMonth As Double
                Dim sqlContainerType, sqlInbound, strCont_lcl, strReport As String
                ' iSC20 and iSC40 count container rows per ref, split by the text of their
                ' containertype. They are shown only when the ref's first header row is FCL.
                Dim iSC20, iSC40 As Integer
                Dim arstr() As String
                Dim tm As Integer

                ' With no branch chosen, the method leaves before DataGridView1 is cleared. The
                ' grid then keeps whatever the previous run put there, and DataGridView2 is not
                ' touched either.
                If cboChinhanh.Text = "" Then Exit Sub
                ds = New DataSet
                tm = -65281
                ds1 = New DataSet
                ds2 = New DataSet
                ds4 = New DataSet
                ' Clearing here makes every run rebuild the grid from nothing. The passes then
                ' append in a fixed order (outbound, inbound, logistics), so the rows of each
                ' section stay together and the last row index ends in n.
                DataGridView1.Rows.Clear()
                'new select
                Dim sselect As String = "select DISTINCT REF from outbound where convert(datetime,datereport) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", CultureInfo.InvariantCulture) & "' "
                ' The outbound ref list is fetched whether or not the outbound box is checked;
                ' only its use below depends on chkoutbound. DISTINCT gives one grid row per ref
                ' even when several outbound rows share that ref.
                ds = ReadDataSet(sselect)
                ' This zeroing covers the state before the first ref only. Each ref zeroes the
                ' same sums again inside the loop, which is what keeps rows independent.
                dbl_DebitUSD = 0
                dbl_CreditUSD = 0
                dblOther_USD = 0
                dbl_Debit = 0
                dbl_Credit = 0
                dblOther = 0
                dblTong = 0
                dblOther_LOCALLIST1FCL = 0
                dblOther_LOCALLIST1LCL = 0
                dblTongUSD = 0
                dblOther_OCEANORDER1FCL = 0
                dblOther_OCEANORDER1LCL = 0

                '==================
                If chkoutbound.Checked = True Then
                    ' An empty ref list adds no rows for this section and leaves n where the
                    ' previous section left it.
                    If ds.Tables(0).Rows.Count > 0 Then
                        For i = 0 To ds.Tables(0).Rows.Count - 1
                            tm = tm - 100
                            ' Rows.Add(1) appends one row. RowCount - 2 then points at it while
                            ' the grid keeps its blank new row last. The totals step at the end
                            ' relies on the same layout when it writes to n + 1.
                            DataGridView1.Rows.Add(1)
                            n = DataGridView1.RowCount - 2
                            ' Only Rows(0) of this lookup feeds the text columns. If several
                            ' outbound rows share the ref, only the first one's header fields are
                            ' shown, though the containers and freight of all of them are summed
                            ' in the loop further down. Quotes in the ref are doubled so the SQL
                            ' literal stays closed.
                            Dim sqlshipper As String = " select * from outbound where ref= '" & ds.Tables(0).Rows(i)("ref").ToString.Replace("'", "''") & "' "

                            Dim DSOutbound As New DataSet
                            DSOutbound = ReadDataSet(sqlshipper)
                            ' If no outbound row matches the ref at the time of this read, the
                            ' grid row stays blank apart from the money columns. Those are still
                            ' written, as zeros, below.
                            If DSOutbound.Tables(0).Rows.Count > 0 Then
                                ' Column1 holds the grid position counted across all sections, so
                                ' the first inbound row follows on from the last outbound number
                                ' rather than restarting at 1.
                                DataGridView1.Item("Column1", n).Value = n + 1
                                DataGridView1.Item("Column2", n).Value = DSOutbound.Tables(0).Rows(0)("ref").ToString
                                Try
                                    ' A null shipper reads as empty text through ToString. Only
                                    ' the text before the first carriage return is shown, so a
                                    ' multi-line shipper block of name and address lines shows
                                    ' just its first line.
                                    Dim ShipperName As String = DSOutbound.Tables(0).Rows(0)("shipper").ToString()
                                    Dim delimiter() As Char = {vbCr} 'Chr(13)
                                    arstr = ShipperName.Split(delimiter)
                                    DataGridView1.Item("Column3", n).Value = arstr(0)
                                Catch ex As Exception

                                End Try

                                DataGridView1.Item("Column4", n).Value = DSOutbound.Tables(0).Rows(0)("agencyname").ToString
                                ' air is compared as text, so it must read exactly True; any other
                                ' value, null included, takes the sea branch. Air rows show
                                ' mblmawb and hblhawb, while sea rows show mblcarrier and then
                                ' mblmawb in the next column.
                                If DSOutbound.Tables(0).Rows(0)("air").ToString = "True" Then
                                    DataGridView1.Item("Column5", n).Value = DSOutbound.Tables(0).Rows(0)("mblmawb").ToString
                                    DataGridView1.Item("Column6", n).Value = DSOutbound.Tables(0).Rows(0)("hblhawb").ToString
                                Else
                                    DataGridView1.Item("Column5", n).Value = DSOutbound.Tables(0).Rows(0)("mblcarrier").ToString
                                    DataGridView1.Item("Column6", n).Value = DSOutbound.Tables(0).Rows(0)("mblmawb").ToString
                                End If
                                DataGridView1.Item("Column12", n).Value = DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString
                                ' Column12 joins the three item codes with "/ " and skips empty
                                ' ones. The codes OFC, empty and CUS give "OFC/ CUS". The += works
                                ' on the cell's Object value, and late binding joins two strings
                                ' as text.
                                If Not DSOutbound.Tables(0).Rows(0)("itemALVARA1").ToString = "" Then DataGridView1.Item("Column12", n).Value += "/ " & DSOutbound.Tables(0).Rows(0)("itemALVARA1").ToString
                                If Not DSOutbound.Tables(0).Rows(0)("itemALVARA2").ToString = "" Then DataGridView1.Item("Column12", n).Value += "/ " & DSOutbound.Tables(0).Rows(0)("itemALVARA2").ToString
                                ' ServiceName comes from itemALVARA alone, upper-cased and matched
                                ' as a substring. itemALVARA1 and itemALVARA2 play no part. The checks
                                ' run one after another, so the last match wins: "OFC-CUS" ends as
                                ' DICH VU THONG QUAN. A code matching none of them leaves
                                ' ServiceName unset. Keep this order the same in all three passes.
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*ILC*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "HANG LE NHAP"
                                End If
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*IFC*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "HANG CONT NHAP"
                                End If
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*OLC*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "HANG LE XUAT"
                                End If
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*OFC*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "HANG CONT XUAT"
                                End If
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*ICB*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "PHAT LENH HANG NHAP"
                                End If
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*TK*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "VAN TAI NOI BO"
                                End If
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CUS*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "DICH VU THONG QUAN"
                                End If
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*WH*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "DICH VU KHO HANG"
                                End If
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CLD*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "HANG COLOAD"
                                End If
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CSL*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "HANG CONSOL TU DONG"
                                End If
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*NDC*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "SU DUNG TAU ALVARA"
                                End If
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*YDC*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "SU DUNG TAU KHAC"
                                End If
                                ' The staff and route columns are copied straight from the first
                                ' header row. Nulls show as empty cells because ToString turns
                                ' DBNull into empty text.
                                DataGridView1.Item("Column13", n).Value = DSOutbound.Tables(0).Rows(0)("salecode").ToString
                                DataGridView1.Item("Column14", n).Value = DSOutbound.Tables(0).Rows(0)("ops").ToString
                                DataGridView1.Item("Column15", n).Value = DSOutbound.Tables(0).Rows(0)("userupdate").ToString
                                DataGridView1.Item("carrier", n).Value = DSOutbound.Tables(0).Rows(0)("shippingline").ToString
                                DataGridView1.Item("pol", n).Value = DSOutbound.Tables(0).Rows(0)("pol").ToString
                                DataGridView1.Item("pod", n).Value = DSOutbound.Tables(0).Rows(0)("pod").ToString
                            End If
                            ' Every per-ref sum is zeroed before the header rows for this ref are
                            ' walked. Without this, each grid row would also hold the totals of
                            ' every ref above it in the section, and the final totals row would
                            ' count them many times.
                            sqlContainerType = ""
                            dsContainerType = New DataSet
                            dblSale = 0
                            dblProfit = 0
                            TotalLCL = 0
                            'LCL & FCL - 20/20/ container
                            strCont_lcl = ""
                            strReport = ""
                            iSC20 = 0
                            iSC40 = 0
                            dbl_DebitUSD_CurrentMonth = 0
                            dblOther_TotalUSD_CurrentMonth = 0
                            dbl_CreditUSD_CurrentMonth = 0
                            dblDemCont_CurrentMonth = 0
                            dbl_DebitUSD = 0
                            dbl_CreditUSD = 0
                            dblOther_USD = 0
                            dbl_Debit = 0
                            dbl_Credit = 0
                            dblOther = 0
                            dblTong = 0
                            dblOther_LOCALLIST1FCL = 0
                            dblOther_LOCALLIST1LCL = 0
                            dblTongUSD = 0
                            dblOther_OCEANORDER1FCL = 0
                            dblOther_OCEANORDER1LCL = 0
                            Dim dsinb As New DataSet

                            ' This reads the ref's outbound rows again, and every one of them is
                            ' walked. A ref spread over several outbound rows therefore yields one
                            ' grid row with all their containers and freight added together.
                            sqlInbound = "select * from outbound where ref='" & ds.Tables(0).Rows(i)("ref").ToString.Replace("'", "''") & "' "
                            dsinb = ReadDataSet(sqlInbound)
                            If dsinb.Tables(0).Rows.Count > 0 Then
                                For b = 0 To dsinb.Tables(0).Rows.Count - 1
                                    ' Container rows link to the header through outboundid =
                                    ' blob_id. The quote doubling keeps an odd id from breaking
                                    ' the literal.
                                    sqlContainerType = "select * from containertype where outboundid='" & dsinb.Tables(0).Rows(b)("blob_id").ToString().Replace("'", "''") & "'"
                                    dsContainerType = ReadDataSet(sqlContainerType)
                                    If dsContainerType.Tables(0).Rows.Count > 0 Then
                                        For k = 0 To dsContainerType.Tables(0).Rows.Count - 1
                                            ' sokg, sokien and sokhoi arrive as text and are
                                            ' turned into numbers by late binding under the
                                            ' current culture. A null or non-numeric value throws
                                            ' inside its own Try, so only that one field is
                                            ' skipped. For example, sokhoi values of 2.5, null and
                                            ' 1.5 give TotalLCL 4.
                                            Try
                                                dblSale += dsContainerType.Tables(0).Rows(k)("sokg").ToString()
                                            Catch ex As Exception
                                            End Try
                                            Try
                                                dblProfit += dsContainerType.Tables(0).Rows(k)("sokien").ToString()
                                            Catch ex As Exception
                                            End Try
                                            Try
                                                TotalLCL += dsContainerType.Tables(0).Rows(k)("sokhoi").ToString()
                                            Catch ex As Exception
                                            End Try

                                            Try
                                                strCont_lcl = strCont_lcl & dsContainerType.Tables(0).Rows(k)("containerno").ToString & "/" & dsContainerType.Tables(0).Rows(k)("seal").ToString & "/" & dsContainerType.Tables(0).Rows(k)("containertype").ToString & "; "
                                            Catch ex As Exception
                                            End Try
                                            strReport = dsContainerType.Tables(0).Rows(k)("type").ToString
                                            ' The 20 test runs first, so a type holding both 20
                                            ' and 40 counts as a 20. A 40HC adds to iSC40, while a
                                            ' type such as 45HC adds to neither count even though
                                            ' it is still listed.
                                            If dsContainerType.Tables(0).Rows(k)("containertype").ToString Like "*20*" Then
                                                iSC20 = iSC20 + 1 'Container 20
                                            ElseIf dsContainerType.Tables(0).Rows(k)("containertype").ToString Like "*40*" Then
                                                iSC40 = iSC40 + 1
                                            End If
                                        Next
                                    End If
                                    '==============
                                    'tinh tai chinh
                                    Dim sqlfreightfinacial As String = ""
                                    Dim dsFreightFinancial As New DataSet
                                    Dim stritem As String = ""
                                    ' Each freight line is joined to its charge by itemid so that
                                    ' charge_code can be tested. The header link is outboundid =
                                    ' blob_id, the same key the container query uses.
                                    sqlfreightfinacial = "select * from outboundfreight left join charge on outboundfreight.itemid =charge.charge_id  where outboundid='" & dsinb.Tables(0).Rows(b)("blob_id").ToString().Replace("'", "''") & "' "
                                    dsFreightFinancial = ReadDataSet(sqlfreightfinacial)
                                    If dsFreightFinancial.Tables(0).Rows.Count > 0 Then
                                        For k = 0 To dsFreightFinancial.Tables(0).Rows.Count - 1
                                            ' Only lines whose trimmed currency is exactly "USD"
                                            ' or "VND" count. A line in any other currency, or
                                            ' written "usd", adds nothing to any column.
                                            If dsFreightFinancial.Tables(0).Rows(k)("currency").ToString.Trim = "USD" Or dsFreightFinancial.Tables(0).Rows(k)("currency").ToString.Trim = "VND" Then
                                                ' A VND line counts in the VND sums only: its pricetruocthue is
                                                ' in VND, not USD.
                                                Dim isUsd As Boolean = dsFreightFinancial.Tables(0).Rows(k)("currency").ToString.Trim = "USD"

                                                ' debitcredit is compared with exact case. A line
                                                ' marked debit in lower case, or any value other
                                                ' than Debit and Credit, passes the currency filter
                                                ' but adds to no sum.
                                                If dsFreightFinancial.Tables(0).Rows(k)("debitcredit").ToString = "Debit" Then
                                                    ' HANDLING, OF and O/F are plain substring tests on
                                                    ' the upper-cased code, so OF also matches codes
                                                    ' such as OFFICE or PROOF. For example, a USD
                                                    ' HANDLING line with pricetruocthue 50 and
                                                    ' pricenotaxvnd 1,200,000 adds 50 to dbl_DebitUSD
                                                    ' and 1,200,000 to dbl_Debit, which feeds the
                                                    ' handling column.
                                                    If UCase(dsFreightFinancial.Tables(0).Rows(k)("charge_code").ToString) Like "*HANDLING*" Then
                                                        ' A null pricetruocthue or pricenotaxvnd reads as
                                                        ' empty text, which cannot convert to Double. There
                                                        ' is no local Try here, unlike the container fields,
                                                        ' so such a line stops the whole report at the
                                                        ' handler.
                                                        If isUsd Then dbl_DebitUSD = dbl_DebitUSD + dsFreightFinancial.Tables(0).Rows(k)("pricetruocthue").ToString   'doanh thu truoc thue
                                                        dbl_Debit = dbl_Debit + dsFreightFinancial.Tables(0).Rows(k)("pricenotaxvnd").ToString    'doanh thu chua thue vnd
                                                    End If
                                                    ' For example, a VND debit line coded OF with
                                                    ' pricenotaxvnd 3,000,000 adds 3,000,000 to
                                                    ' dbl_Credit, which is shown as CollectOF, and
                                                    ' nothing to dbl_CreditUSD. Despite their names,
                                                    ' both sums hold debit lines only.
                                                    If UCase(dsFreightFinancial.Tables(0).Rows(k)("charge_code").ToString) Like "*OF*" Or UCase(dsFreightFinancial.Tables(0).Rows(k)("charge_code").ToString) Like "*O/F*" Then

                                                        If isUsd Then dbl_CreditUSD = dbl_CreditUSD + dsFreightFinancial.Tables(0).Rows(k)("pricetruocthue").ToString
                                                        dbl_Credit = dbl_Credit + dsFreightFinancial.Tables(0).Rows(k)("pricenotaxvnd").ToString
                                                    End If
                                                    ' A USD or VND debit line lands here only when its
                                                    ' code matches none of HANDLING, OF and O/F. Freight
                                                    ' lines with no charge row through the left join
                                                    ' read charge_code as "", so they fall into this
                                                    ' bucket too. A code holding both HANDLING and OF is
                                                    ' added to both buckets above and never here. In
                                                    ' that case handling + CollectOF +
                                                    ' CollectServicecharge comes out larger than
                                                    ' Column16 for the row.
                                                    If Not UCase(dsFreightFinancial.Tables(0).Rows(k)("charge_code").ToString) Like "*OF*" And Not UCase(dsFreightFinancial.Tables(0).Rows(k)("charge_code").ToString) Like "*O/F*" And Not UCase(dsFreightFinancial.Tables(0).Rows(k)("charge_code").ToString) Like "*HANDLING*" Then
                                                        ' For example, a USD debit line coded DOC with
                                                        ' pricetruocthue 10 and pricenotaxvnd 240,000 adds
                                                        ' 10 to dblOther_USD and 240,000 to dblOther for
                                                        ' CollectServicecharge. The two lines below then add
                                                        ' the same 10 and 240,000 again to the per-ref
                                                        ' revenue totals.
                                                        If isUsd Then dblOther_USD = dblOther_USD + dsFreightFinancial.Tables(0).Rows(k)("pricetruocthue").ToString
                                                        dblOther = dblOther + dsFreightFinancial.Tables(0).Rows(k)("pricenotaxvnd").ToString
                                                    End If
                                                    ' Every USD or VND debit line reaches these two
                                                    ' totals whatever its code. The first, for USD lines
                                                    ' only, feeds Column9 with the pre-tax USD price. The
                                                    ' second holds the VND pricenotaxvnd of debit lines
                                                    ' and feeds Column16, even though its name says
                                                    ' credit and USD.
                                                    If isUsd Then dbl_DebitUSD_CurrentMonth = dbl_DebitUSD_CurrentMonth + dsFreightFinancial.Tables(0).Rows(k)("pricetruocthue").ToString
                                                    dbl_CreditUSD_CurrentMonth = dbl_CreditUSD_CurrentMonth + dsFreightFinancial.Tables(0).Rows(k)("pricenotaxvnd").ToString
                                                End If
                                                ' A Credit line is cost. Its OF and non-OF tests are
                                                ' exact complements, so each credit line lands in
                                                ' exactly one of ExpenseOF or ExpenseServicecharge,
                                                ' and those two columns always add up to Column17
                                                ' for the row. HANDLING is not split out on this
                                                ' side.
                                                If dsFreightFinancial.Tables(0).Rows(k)("debitcredit").ToString = "Credit" Then

                                                    If UCase(dsFreightFinancial.Tables(0).Rows(k)("charge_code").ToString) Like "*OF*" Or UCase(dsFreightFinancial.Tables(0).Rows(k)("charge_code").ToString) Like "*O/F*" Then
                                                        ' For example, a USD credit line coded O/F with
                                                        ' pricetruocthue 30 and pricenotaxvnd 720,000 adds
                                                        ' 720,000 to the ExpenseOF sum. It also adds 30 to
                                                        ' the Column10 sum and 720,000 to the Column17 sum
                                                        ' just below.
                                                        If isUsd Then dblOther_LOCALLIST1FCL = dblOther_LOCALLIST1FCL + dsFreightFinancial.Tables(0).Rows(k)("pricetruocthue").ToString
                                                        dblOther_OCEANORDER1FCL = dblOther_OCEANORDER1FCL + dsFreightFinancial.Tables(0).Rows(k)("pricenotaxvnd").ToString
                                                    End If
                                                    If Not UCase(dsFreightFinancial.Tables(0).Rows(k)("charge_code").ToString) Like "*OF*" And Not UCase(dsFreightFinancial.Tables(0).Rows(k)("charge_code").ToString) Like "*O/F*" Then
                                                        ' A credit line coded HANDLING, or one with no
                                                        ' matching charge row and so an empty charge_code,
                                                        ' lands in this bucket and shows as
                                                        ' ExpenseServicecharge.
                                                        If isUsd Then dblOther_LOCALLIST1LCL = dblOther_LOCALLIST1LCL + dsFreightFinancial.Tables(0).Rows(k)("pricetruocthue").ToString
                                                        dblOther_OCEANORDER1LCL = dblOther_OCEANORDER1LCL + dsFreightFinancial.Tables(0).Rows(k)("pricenotaxvnd").ToString
                                                    End If

                                                    ' Every USD credit line feeds Column10 here, and the
                                                    ' pricenotaxvnd of every USD or VND credit line
                                                    ' feeds Column17, whatever its code.
                                                    If isUsd Then dblOther_TotalUSD_CurrentMonth = dblOther_TotalUSD_CurrentMonth + dsFreightFinancial.Tables(0).Rows(k)("pricetruocthue").ToString    'chi phi truoc thue
                                                    dblDemCont_CurrentMonth = dblDemCont_CurrentMonth + dsFreightFinancial.Tables(0).Rows(k)("pricenotaxvnd").ToString
                                                End If

                                            End If
                                            stritem = stritem & dsFreightFinancial.Tables(0).Rows(k)("dvt").ToString & "; "
                                        Next
                                    End If

                                Next
                                'lcl
                                'handle FCL - LCL
                                Try
                                    ' Only the first header row's FCL flag decides the layout.
                                    ' True writes the 20 and 40 counts, and anything else writes
                                    ' the summed volume to lcl, leaving the other columns empty.
                                    ' An error here is swallowed, and the money columns are still
                                    ' written.
                                    If dsinb.Tables(0).Rows(0)("FCL").ToString = "True" Then
                                        DataGridView1.Item("Column7", n).Value = iSC20.ToString
                                        DataGridView1.Item("Column8", n).Value = iSC40.ToString
                                    Else
                                        DataGridView1.Item("lcl", n).Value = TotalLCL.ToString
                                    End If
                                Catch ex As Exception
                                End Try
                            End If

                            Try
                                ' FormatNumber turns each sum into grouped text with two decimals.
                                ' The totals step at the end parses these strings back with CDbl,
                                ' so both steps must run under the same culture. For example,
                                ' 1200000 shows as 1,200,000.00 under an English culture.
                                DataGridView1.Item("handling", n).Value = FormatNumber(dbl_Debit.ToString(), 2)
                            Catch ex As Exception
                            End Try

                            Try
                                ' CollectOF shows the VND sum of debit lines coded OF or O/F. A
                                ' code also holding HANDLING is counted both here and in handling.
                                DataGridView1.Item("CollectOF", n).Value = FormatNumber(dbl_Credit.ToString(), 2)
                            Catch ex As Exception
                            End Try
                            Try
                                ' CollectServicecharge shows the VND sum of debit lines matching
                                ' none of the three codes, lines with an empty charge_code
                                ' included.
                                DataGridView1.Item("CollectServicecharge", n).Value = FormatNumber(dblOther.ToString(), 2)
                            Catch ex As Exception
                            End Try
                            Try
                                ' ExpenseOF and ExpenseServicecharge show VND credit sums.
                                ' Together they match Column17 because every credit line falls
                                ' into exactly one of them.
                                DataGridView1.Item("ExpenseOF", n).Value = FormatNumber(dblOther_OCEANORDER1FCL.ToString(), 2)
                            Catch ex As Exception
                            End Try
                            Try
                                DataGridView1.Item("ExpenseServicecharge", n).Value = FormatNumber(dblOther_OCEANORDER1LCL.ToString(), 2)
                            Catch ex As Exception
                            End Try
                            ' Column9 minus Column10 gives Column11, the USD margin of the ref.
                            ' For example, revenue 50 and cost 30 show as 20.00. Column11 gets no
                            ' entry in the totals row built at the end.
                            DataGridView1.Item("Column9", n).Value = FormatNumber(dbl_DebitUSD_CurrentMonth.ToString(), 2)
                            DataGridView1.Item("Column10", n).Value = FormatNumber(dblOther_TotalUSD_CurrentMonth.ToString(), 2)
                            DataGridView1.Item("Column11", n).Value = FormatNumber((dbl_DebitUSD_CurrentMonth - dblOther_TotalUSD_CurrentMonth).ToString(), 2)

                            ' The VND columns use no decimals. For example, debit lines of
                            ' 1,200,000 and 3,000,000 with one credit line of 2,500,000 give
                            ' Column16 4,200,000, Column17 2,500,000 and Column18 1,700,000.
                            DataGridView1.Item("Column16", n).Value = FormatNumber(dbl_CreditUSD_CurrentMonth.ToString(), 0)
                            DataGridView1.Item("Column17", n).Value = FormatNumber(dblDemCont_CurrentMonth.ToString(), 0)
                            DataGridView1.Item("Column18", n).Value = FormatNumber((dbl_CreditUSD_CurrentMonth - dblDemCont_CurrentMonth).ToString(), 0)
                        Next
                    End If
                End If

                ' The inbound pass uses the same layout as the outbound pass. It reads inbound for
                ' the header, containerrepair for containers and inboundfreight for charges, all
                ' keyed by blib_id. Each checked section appends one row per ref taken from its
                ' own table for the date range.
                If chkinbound.Checked = True Then
                    ' A fresh DataSet replaces the outbound ref list. The query names its bounds
                    ' @p0 and @p1 and hands the two midnight dates to ReadParams with it. Adding
                    ' the returned table makes it Tables(0), so the rest of the pass reads it the
                    ' same way as the outbound list.
                    ds = New DataSet
                    ds.Tables.Add(ReadParams("select DISTINCT REF from inbound where convert(datetime,datereport) between @p0 and @p1", dtpFrom.Value.Date, dtpto.Value.Date))
                    If ds.Tables(0).Rows.Count > 0 Then
                        For i = 0 To ds.Tables(0).Rows.Count - 1
                            ' As in the outbound pass, n is the index of the row just added.
                            ' Numbering continues from the last outbound row because the grid is
                            ' shared.
                            tm = tm - 100
                            DataGridView1.Rows.Add(1)
                            n = DataGridView1.RowCount - 2
                            ' Only the first inbound row of the ref supplies the text columns. Its
                            ' quotes are doubled before the ref is placed in the literal.
                            Dim sqlshipper As String = " select * from inbound where ref= '" & ds.Tables(0).Rows(i)("ref").ToString.Replace("'", "''") & "' "

                            Dim DSOutbound As New DataSet
                            DSOutbound = ReadDataSet(sqlshipper)
                            If DSOutbound.Tables(0).Rows.Count > 0 Then
                                DataGridView1.Item("Column1", n).Value = n + 1
                                DataGridView1.Item("Column2", n).Value = DSOutbound.Tables(0).Rows(0)("ref").ToString
                                Try
                                    Dim ShipperName As String = (DSOutbound.Tables(0).Rows(0)("shipper").ToString())
                                    Dim delimiter() As Char = {vbCr} 'Chr(13)
                                    arstr = ShipperName.Split(delimiter)
                                    DataGridView1.Item("Column3", n).Value = arstr(0)
                                Catch ex As Exception

                                End Try

                                DataGridView1.Item("Column4", n).Value = DSOutbound.Tables(0).Rows(0)("agencyname").ToString
                                ' Both branches show mbl and hbl, so for inbound refs the air flag
                                ' changes nothing in Column5 and Column6.
                                If DSOutbound.Tables(0).Rows(0)("air").ToString = "True" Then
                                    DataGridView1.Item("Column5", n).Value = DSOutbound.Tables(0).Rows(0)("mbl").ToString
                                    DataGridView1.Item("Column6", n).Value = DSOutbound.Tables(0).Rows(0)("hbl").ToString
                                Else
                                    DataGridView1.Item("Column5", n).Value = DSOutbound.Tables(0).Rows(0)("mbl").ToString
                                    DataGridView1.Item("Column6", n).Value = DSOutbound.Tables(0).Rows(0)("hbl").ToString
                                End If
                                DataGridView1.Item("Column12", n).Value = DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString
                                If Not DSOutbound.Tables(0).Rows(0)("itemALVARA1").ToString = "" Then DataGridView1.Item("Column12", n).Value += "/ " & DSOutbound.Tables(0).Rows(0)("itemALVARA1").ToString
                                If Not DSOutbound.Tables(0).Rows(0)("itemALVARA2").ToString = "" Then DataGridView1.Item("Column12", n).Value += "/ " & DSOutbound.Tables(0).Rows(0)("itemALVARA2").ToString
                                ' The service checks keep the outbound order, so a later match
                                ' still overrides an earlier one. A ref coded IFC-WH ends as DICH
                                ' VU KHO HANG because the WH test runs after the IFC test.
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*ILC*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "HANG LE NHAP"
                                End If
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*IFC*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "HANG CONT NHAP"
                                End If
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*OLC*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "HANG LE XUAT"
                                End If
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*OFC*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "HANG CONT XUAT"
                                End If
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*ICB*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "PHAT LENH HANG NHAP"
                                End If
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*TK*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "VAN TAI NOI BO"
                                End If
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CUS*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "DICH VU THONG QUAN"
                                End If
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*WH*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "DICH VU KHO HANG"
                                End If
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CLD*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "HANG COLOAD"
                                End If
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CSL*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "HANG CONSOL TU DONG"
                                End If
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*NDC*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "SU DUNG TAU ALVARA"
                                End If
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*YDC*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "SU DUNG TAU KHAC"
                                End If
                                DataGridView1.Item("Column13", n).Value = DSOutbound.Tables(0).Rows(0)("salecode").ToString
                                DataGridView1.Item("Column14", n).Value = DSOutbound.Tables(0).Rows(0)("ops").ToString
                                DataGridView1.Item("Column15", n).Value = DSOutbound.Tables(0).Rows(0)("userupdate").ToString
                                DataGridView1.Item("carrier", n).Value = DSOutbound.Tables(0).Rows(0)("shippingline").ToString
                                DataGridView1.Item("pol", n).Value = DSOutbound.Tables(0).Rows(0)("pol").ToString
                                DataGridView1.Item("pod", n).Value = DSOutbound.Tables(0).Rows(0)("pod").ToString
                            End If

                            ' This is the same per-ref reset as in the outbound pass. It must stay
                            ' ahead of the header loop, or one inbound row would carry the sums of
                            ' the ref before it.
                            sqlContainerType = ""
                            dsContainerType = New DataSet
                            dblSale = 0
                            dblProfit = 0
                            TotalLCL = 0
                            'LCL & FCL - 20/20/ container
                            strCont_lcl = ""
                            strReport = ""
                            iSC20 = 0
                            iSC40 = 0
                            dbl_DebitUSD_CurrentMonth = 0
                            dblOther_TotalUSD_CurrentMonth = 0
                            dbl_CreditUSD_CurrentMonth = 0
                            dblDemCont_CurrentMonth = 0
                            dbl_DebitUSD = 0
                            dbl_CreditUSD = 0
                            dblOther_USD = 0
                            dbl_Debit = 0
                            dbl_Credit = 0
                            dblOther = 0
                            dblTong = 0
                            dblOther_LOCALLIST1FCL = 0
                            dblOther_LOCALLIST1LCL = 0
                            dblTongUSD = 0
                            dblOther_OCEANORDER1FCL = 0
                            dblOther_OCEANORDER1LCL = 0
                            Dim dsinb As New DataSet

                            ' Inbound header rows carry their id in blib_id, not blob_id. Both the
                            ' container query and the freight query below key on that column.
                            sqlInbound = "select * from inbound where ref='" & ds.Tables(0).Rows(i)("ref").ToString.Replace("'", "''") & "' "
                            dsinb = ReadDataSet(sqlInbound)
                            If dsinb.Tables(0).Rows.Count > 0 Then
                                For b = 0 To dsinb.Tables(0).Rows.Count - 1
                                    ' Inbound containers come from containerrepair, matched by
                                    ' inboundid against the header's blib_id.
                                    sqlContainerType = "select * from containerrepair where inboundid='" & dsinb.Tables(0).Rows(b)("blib_id").ToString().Replace("'", "''") & "'"
                                    dsContainerType = ReadDataSet(sqlContainerType)
                                    If dsContainerType.Tables(0).Rows.Count > 0 Then
                                        For k = 0 To dsContainerType.Tables(0).Rows.Count - 1
                                            Try
                                                ' The same per-field Try applies here: an unreadable
                                                ' weight, piece count or volume skips only that one
                                                ' field of the container row.
                                                dblSale += dsContainerType.Tables(0).Rows(k)("sokg").ToString()
                                            Catch ex As Exception
                                            End Try
                                            Try
                                                dblProfit += dsContainerType.Tables(0).Rows(k)("sokien").ToString()
                                            Catch ex As Exception
                                            End Try
                                            Try
                                                TotalLCL += dsContainerType.Tables(0).Rows(k)("sokhoi").ToString()
                                            Catch ex As Exception
                                            End Try

                                            Try
                                                strCont_lcl = strCont_lcl & dsContainerType.Tables(0).Rows(k)("containerno").ToString & "/" & dsContainerType.Tables(0).Rows(k)("seal").ToString & "/" & dsContainerType.Tables(0).Rows(k)("containertype").ToString & "; "
                                            Catch ex As Exception
                                            End Try
                                            strReport = dsContainerType.Tables(0).Rows(k)("type").ToString
                                            ' The 20-before-40 order applies here too, and so does
                                            ' the count of only the container rows whose type text
                                            ' holds either number.
                                            If dsContainerType.Tables(0).Rows(k)("containertype").ToString Like "*20*" Then
                                                iSC20 = iSC20 + 1 'Container 20
                                            ElseIf dsContainerType.Tables(0).Rows(k)("containertype").ToString Like "*40*" Then
                                                iSC40 = iSC40 + 1
                                            End If
                                        Next
                                    End If
                                    '==============
                                    'tinh tai chinh

                                    Dim sqlfreightfinacial As String = ""
                                    Dim dsFreightFinancial As New DataSet
                                    Dim stritem As String = ""
                                    ' inboundfreight is joined to charge the same way, and its
                                    ' lines are matched by inboundid against blib_id.
                                    sqlfreightfinacial = "select * from inboundfreight left join charge on inboundfreight.itemid =charge.charge_id  where inboundid='" & dsinb.Tables(0).Rows(b)("blib_id").ToString().Replace("'", "''") & "' "
                                    dsFreightFinancial = ReadDataSet(sqlfreightfinacial)
                                    If dsFreightFinancial.Tables(0).Rows.Count > 0 Then
                                        For k = 0 To dsFreightFinancial.Tables(0).Rows.Count - 1
                                            ' The USD/VND filter and the debit/credit buckets
                                            ' follow the same rules as the outbound pass.
                                            If dsFreightFinancial.Tables(0).Rows(k)("currency").ToString.Trim = "USD" Or dsFreightFinancial.Tables(0).Rows(k)("currency").ToString.Trim = "VND" Then
                                                ' A VND line counts in the VND sums only: its pricetruocthue is
                                                ' in VND, not USD.
                                                Dim isUsd As Boolean = dsFreightFinancial.Tables(0).Rows(k)("currency").ToString.Trim = "USD"

                                                ' If a ref has two inbound header rows, the debit
                                                ' lines of both land in the same sums, because the
                                                ' reset runs once per ref above and not once per
                                                ' header row.
                                                If dsFreightFinancial.Tables(0).Rows(k)("debitcredit").ToString = "Debit" Then
                                                    If UCase(dsFreightFinancial.Tables(0).Rows(k)("charge_code").ToString) Like "*HANDLING*" Then
                                                        If isUsd Then dbl_DebitUSD = dbl_DebitUSD + dsFreightFinancial.Tables(0).Rows(k)("pricetruocthue").ToString   'doanh thu truoc thue
                                                        dbl_Debit = dbl_Debit + dsFreightFinancial.Tables(0).Rows(k)("pricenotaxvnd").ToString    'doanh thu chua thue vnd
                                                    End If
                                                    If UCase(dsFreightFinancial.Tables(0).Rows(k)("charge_code").ToString) Like "*OF*" Or UCase(dsFreightFinancial.Tables(0).Rows(k)("charge_code").ToString) Like "*O/F*" Then

                                                        If isUsd Then dbl_CreditUSD = dbl_CreditUSD + dsFreightFinancial.Tables(0).Rows(k)("pricetruocthue").ToString
                                                        dbl_Credit = dbl_Credit + dsFreightFinancial.Tables(0).Rows(k)("pricenotaxvnd").ToString
                                                    End If
                                                    If Not UCase(dsFreightFinancial.Tables(0).Rows(k)("charge_code").ToString) Like "*OF*" And Not UCase(dsFreightFinancial.Tables(0).Rows(k)("charge_code").ToString) Like "*O/F*" And Not UCase(dsFreightFinancial.Tables(0).Rows(k)("charge_code").ToString) Like "*HANDLING*" Then
                                                        If isUsd Then dblOther_USD = dblOther_USD + dsFreightFinancial.Tables(0).Rows(k)("pricetruocthue").ToString
                                                        dblOther = dblOther + dsFreightFinancial.Tables(0).Rows(k)("pricenotaxvnd").ToString
                                                    End If
                                                    If isUsd Then dbl_DebitUSD_CurrentMonth = dbl_DebitUSD_CurrentMonth + dsFreightFinancial.Tables(0).Rows(k)("pricetruocthue").ToString
                                                    dbl_CreditUSD_CurrentMonth = dbl_CreditUSD_CurrentMonth + dsFreightFinancial.Tables(0).Rows(k)("pricenotaxvnd").ToString
                                                End If
                                                ' Credit lines split by OF exactly as in the
                                                ' outbound pass, so ExpenseOF plus
                                                ' ExpenseServicecharge again equals Column17 for
                                                ' each inbound row.
                                                If dsFreightFinancial.Tables(0).Rows(k)("debitcredit").ToString = "Credit" Then

                                                    If UCase(dsFreightFinancial.Tables(0).Rows(k)("charge_code").ToString) Like "*OF*" Or UCase(dsFreightFinancial.Tables(0).Rows(k)("charge_code").ToString) Like "*O/F*" Then
                                                        If isUsd Then dblOther_LOCALLIST1FCL = dblOther_LOCALLIST1FCL + dsFreightFinancial.Tables(0).Rows(k)("pricetruocthue").ToString
                                                        dblOther_OCEANORDER1FCL = dblOther_OCEANORDER1FCL + dsFreightFinancial.Tables(0).Rows(k)("pricenotaxvnd").ToString
                                                    End If
                                                    If Not UCase(dsFreightFinancial.Tables(0).Rows(k)("charge_code").ToString) Like "*OF*" And Not UCase(dsFreightFinancial.Tables(0).Rows(k)("charge_code").ToString) Like "*O/F*" Then
                                                        If isUsd Then dblOther_LOCALLIST1LCL = dblOther_LOCALLIST1LCL + dsFreightFinancial.Tables(0).Rows(k)("pricetruocthue").ToString
                                                        dblOther_OCEANORDER1LCL = dblOther_OCEANORDER1LCL + dsFreightFinancial.Tables(0).Rows(k)("pricenotaxvnd").ToString
                                                    End If

                                                    If isUsd Then dblOther_TotalUSD_CurrentMonth = dblOther_TotalUSD_CurrentMonth + dsFreightFinancial.Tables(0).Rows(k)("pricetruocthue").ToString    'chi phi truoc thue
                                                    dblDemCont_CurrentMonth = dblDemCont_CurrentMonth + dsFreightFinancial.Tables(0).Rows(k)("pricenotaxvnd").ToString
                                                End If

                                            End If
                                            stritem = stritem & dsFreightFinancial.Tables(0).Rows(k)("dvt").ToString & "; "
                                        Next
                                    End If

                                Next
                                'lcl
                                'handle FCL - LCL
                                Try
                                    ' If the header rows of one ref disagree on FCL, the first
                                    ' row's flag is used. The counts and volume still include the
                                    ' containers of all of them.
                                    If dsinb.Tables(0).Rows(0)("FCL").ToString = "True" Then
                                        DataGridView1.Item("Column7", n).Value = iSC20.ToString
                                        DataGridView1.Item("Column8", n).Value = iSC40.ToString
                                    Else
                                        DataGridView1.Item("lcl", n).Value = TotalLCL.ToString
                                    End If
                                Catch ex As Exception
                                End Try
                            End If

                            ' The money cells for an inbound ref are written even when no inbound
                            ' header row matched, and then they show zeros.
                            Try
                                DataGridView1.Item("handling", n).Value = FormatNumber(dbl_Debit.ToString(), 2)
                            Catch ex As Exception
                            End Try

                            Try
                                DataGridView1.Item("CollectOF", n).Value = FormatNumber(dbl_Credit.ToString(), 2)
                            Catch ex As Exception
                            End Try
                            Try
                                DataGridView1.Item("CollectServicecharge", n).Value = FormatNumber(dblOther.ToString(), 2)
                            Catch ex As Exception
                            End Try
                            Try
                                DataGridView1.Item("ExpenseOF", n).Value = FormatNumber(dblOther_OCEANORDER1FCL.ToString(), 2)
                            Catch ex As Exception
                            End Try
                            Try
                                DataGridView1.Item("ExpenseServicecharge", n).Value = FormatNumber(dblOther_OCEANORDER1LCL.ToString(), 2)
                            Catch ex As Exception
                            End Try
                            ' The USD margin in Column11 and the VND margin in Column18 are
                            ' computed from the unformatted sums, so rounding in the displayed
                            ' columns does not affect them.
                            DataGridView1.Item("Column9", n).Value = FormatNumber(dbl_DebitUSD_CurrentMonth.ToString(), 2)
                            DataGridView1.Item("Column10", n).Value = FormatNumber(dblOther_TotalUSD_CurrentMonth.ToString(), 2)
                            DataGridView1.Item("Column11", n).Value = FormatNumber((dbl_DebitUSD_CurrentMonth - dblOther_TotalUSD_CurrentMonth).ToString(), 2)

                            DataGridView1.Item("Column16", n).Value = FormatNumber(dbl_CreditUSD_CurrentMonth.ToString(), 0)
                            DataGridView1.Item("Column17", n).Value = FormatNumber(dblDemCont_CurrentMonth.ToString(), 0)
                            DataGridView1.Item("Column18", n).Value = FormatNumber((dbl_CreditUSD_CurrentMonth - dblDemCont_CurrentMonth).ToString(), 0)
                        Next
                    End If
                End If
                'logistics

                If chkLogistics.Checked = True Then
                    ' The logistics ref list replaces ds the same way. A ref found in more than
                    ' one table gets one row per checked section, each row holding only that
                    ' table's figures.
                    ds = New DataSet
                    ds.Tables.Add(ReadParams("select DISTINCT REF from logistics where convert(datetime,datereport) between @p0 and @p1", dtpFrom.Value.Date, dtpto.Value.Date))
                    If ds.Tables(0).Rows.Count > 0 Then
                        For i = 0 To ds.Tables(0).Rows.Count - 1
                            ' n again tracks the newest row. After this pass it holds the last row
                            ' index used by the totals step.
                            tm = tm - 100
                            DataGridView1.Rows.Add(1)
                            n = DataGridView1.RowCount - 2
                            ' Only Rows(0) of the logistics lookup feeds the text columns for this
                            ' ref.
                            Dim sqlshipper As String = " select * from logistics where ref= '" & ds.Tables(0).Rows(i)("ref").ToString.Replace("'", "''") & "' "

                            Dim DSOutbound As New DataSet
                            DSOutbound = ReadDataSet(sqlshipper)
                            If DSOutbound.Tables(0).Rows.Count > 0 Then
                                DataGridView1.Item("Column1", n).Value = n + 1
                                DataGridView1.Item("Column2", n).Value = DSOutbound.Tables(0).Rows(0)("ref").ToString
                                Try
                                    Dim ShipperName As String = DSOutbound.Tables(0).Rows(0)("shipper").ToString()
                                    Dim delimiter() As Char = {vbCr} 'Chr(13)
                                    arstr = ShipperName.Split(delimiter)
                                    DataGridView1.Item("Column3", n).Value = arstr(0)
                                Catch ex As Exception

                                End Try

                                DataGridView1.Item("Column4", n).Value = DSOutbound.Tables(0).Rows(0)("agencyname").ToString
                                ' Logistics rows use the same air and sea column choice as
                                ' outbound: mblmawb and hblhawb for air, and mblcarrier then
                                ' mblmawb for sea.
                                If DSOutbound.Tables(0).Rows(0)("air").ToString = "True" Then
                                    DataGridView1.Item("Column5", n).Value = DSOutbound.Tables(0).Rows(0)("mblmawb").ToString
                                    DataGridView1.Item("Column6", n).Value = DSOutbound.Tables(0).Rows(0)("hblhawb").ToString
                                Else
                                    DataGridView1.Item("Column5", n).Value = DSOutbound.Tables(0).Rows(0)("mblcarrier").ToString
                                    DataGridView1.Item("Column6", n).Value = DSOutbound.Tables(0).Rows(0)("mblmawb").ToString
                                End If
                                DataGridView1.Item("Column12", n).Value = DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString
                                If Not DSOutbound.Tables(0).Rows(0)("itemALVARA1").ToString = "" Then DataGridView1.Item("Column12", n).Value += "/ " & DSOutbound.Tables(0).Rows(0)("itemALVARA1").ToString
                                If Not DSOutbound.Tables(0).Rows(0)("itemALVARA2").ToString = "" Then DataGridView1.Item("Column12", n).Value += "/ " & DSOutbound.Tables(0).Rows(0)("itemALVARA2").ToString
                                ' The same ordered substring checks set ServiceName, so a
                                ' logistics ref coded TK-CUS ends as DICH VU THONG QUAN.
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*ILC*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "HANG LE NHAP"
                                End If
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*IFC*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "HANG CONT NHAP"
                                End If
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*OLC*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "HANG LE XUAT"
                                End If
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*OFC*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "HANG CONT XUAT"
                                End If
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*ICB*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "PHAT LENH HANG NHAP"
                                End If
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*TK*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "VAN TAI NOI BO"
                                End If
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CUS*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "DICH VU THONG QUAN"
                                End If
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*WH*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "DICH VU KHO HANG"
                                End If
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CLD*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "HANG COLOAD"
                                End If
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CSL*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "HANG CONSOL TU DONG"
                                End If
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*NDC*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "SU DUNG TAU ALVARA"
                                End If
                                If UCase(DSOutbound.Tables(0).Rows(0)("itemALVARA").ToString) Like "*YDC*" Then
                                    DataGridView1.Item("ServiceName", n).Value = "SU DUNG TAU KHAC"
                                End If
                                DataGridView1.Item("Column13", n).Value = DSOutbound.Tables(0).Rows(0)("salecode").ToString
                                DataGridView1.Item("Column14", n).Value = DSOutbound.Tables(0).Rows(0)("ops").ToString
                                DataGridView1.Item("Column15", n).Value = DSOutbound.Tables(0).Rows(0)("userupdate").ToString
                                DataGridView1.Item("carrier", n).Value = DSOutbound.Tables(0).Rows(0)("shippingline").ToString
                                DataGridView1.Item("pol", n).Value = DSOutbound.Tables(0).Rows(0)("pol").ToString
                                DataGridView1.Item("pod", n).Value = DSOutbound.Tables(0).Rows(0)("pod").ToString
                            End If
                            ' Per-ref reset for logistics, needed for the same reason as in the
                            ' two passes above.
                            sqlContainerType = ""
                            dsContainerType = New DataSet
                            dblSale = 0
                            dblProfit = 0
                            TotalLCL = 0
                            'LCL & FCL - 20/20/ container
                            strCont_lcl = ""
                            strReport = ""
                            iSC20 = 0
                            iSC40 = 0
                            dbl_DebitUSD_CurrentMonth = 0
                            dblOther_TotalUSD_CurrentMonth = 0
                            dbl_CreditUSD_CurrentMonth = 0
                            dblDemCont_CurrentMonth = 0
                            dbl_DebitUSD = 0
                            dbl_CreditUSD = 0
                            dblOther_USD = 0
                            dbl_Debit = 0
                            dbl_Credit = 0
                            dblOther = 0
                            dblTong = 0
                            dblOther_LOCALLIST1FCL = 0
                            dblOther_LOCALLIST1LCL = 0
                            dblTongUSD = 0
                            dblOther_OCEANORDER1FCL = 0
                            dblOther_OCEANORDER1LCL = 0
                            Dim dsinb As New DataSet

                            ' Logistics header rows are keyed by blob_id. Every row sharing the
                            ' ref is walked and summed into the one grid row.
                            sqlInbound = "select * from logistics where ref='" & ds.Tables(0).Rows(i)("ref").ToString.Replace("'", "''") & "' "
                            dsinb = ReadDataSet(sqlInbound)
                            If dsinb.Tables(0).Rows.Count > 0 Then
                                For b = 0 To dsinb.Tables(0).Rows.Count - 1
                                    ' Logistics containers come from containerlogistics. Its link
                                    ' column is named outboundid, but it is matched against the
                                    ' logistics blob_id.
                                    sqlContainerType = "select * from containerlogistics where outboundid='" & dsinb.Tables(0).Rows(b)("blob_id").ToString().Replace("'", "''") & "'"
                                    dsContainerType = ReadDataSet(sqlContainerType)
                                    If dsContainerType.Tables(0).Rows.Count > 0 Then
                                        For k = 0 To dsContainerType.Tables(0).Rows.Count - 1
                                            Try
                                                dblSale += dsContainerType.Tables(0).Rows(k)("sokg").ToString()
                                            Catch ex As Exception
                                            End Try
                                            Try
                                                dblProfit += dsContainerType.Tables(0).Rows(k)("sokien").ToString()
                                            Catch ex As Exception
                                            End Try
                                            Try
                                                TotalLCL += dsContainerType.Tables(0).Rows(k)("sokhoi").ToString()
                                            Catch ex As Exception
                                            End Try

                                            Try
                                                strCont_lcl = strCont_lcl & dsContainerType.Tables(0).Rows(k)("containerno").ToString & "/" & dsContainerType.Tables(0).Rows(k)("seal").ToString & "/" & dsContainerType.Tables(0).Rows(k)("containertype").ToString & "; "
                                            Catch ex As Exception
                                            End Try
                                            strReport = dsContainerType.Tables(0).Rows(k)("type").ToString
                                            If dsContainerType.Tables(0).Rows(k)("containertype").ToString Like "*20*" Then
                                                iSC20 = iSC20 + 1 'Container 20
                                            ElseIf dsContainerType.Tables(0).Rows(k)("containertype").ToString Like "*40*" Then
                                                iSC40 = iSC40 + 1
                                            End If
                                        Next
                                    End If
                                    '==============
                                    'tinh tai chinh

                                    Dim sqlfreightfinacial As String = ""
                                    Dim dsFreightFinancial As New DataSet
                                    Dim stritem As String = ""
                                    ' logisticsfreight lines are matched by logisticsid against
                                    ' blob_id and joined to charge for their code.
                                    sqlfreightfinacial = "select * from logisticsfreight left join charge on logisticsfreight.itemid =charge.charge_id  where logisticsid='" & dsinb.Tables(0).Rows(b)("blob_id").ToString().Replace("'", "''") & "' "
                                    dsFreightFinancial = ReadDataSet(sqlfreightfinacial)
                                    If dsFreightFinancial.Tables(0).Rows.Count > 0 Then
                                        For k = 0 To dsFreightFinancial.Tables(0).Rows.Count - 1
                                            ' The same exact-text USD or VND filter applies: a
                                            ' trimmed currency of any other text adds nothing.
                                            If dsFreightFinancial.Tables(0).Rows(k)("currency").ToString.Trim = "USD" Or dsFreightFinancial.Tables(0).Rows(k)("currency").ToString.Trim = "VND" Then
                                                ' A VND line counts in the VND sums only: its pricetruocthue is
                                                ' in VND, not USD.
                                                Dim isUsd As Boolean = dsFreightFinancial.Tables(0).Rows(k)("currency").ToString.Trim = "USD"

                                                ' The debit and credit buckets match the outbound
                                                ' pass line for line, so the money columns of all
                                                ' three sections can be totalled together.
                                                If dsFreightFinancial.Tables(0).Rows(k)("debitcredit").ToString = "Debit" Then
                                                    If UCase(dsFreightFinancial.Tables(0).Rows(k)("charge_code").ToString) Like "*HANDLING*" Then
                                                        If isUsd Then dbl_DebitUSD = dbl_DebitUSD + dsFreightFinancial.Tables(0).Rows(k)("pricetruocthue").ToString   'doanh thu truoc thue
                                                        dbl_Debit = dbl_Debit + dsFreightFinancial.Tables(0).Rows(k)("pricenotaxvnd").ToString    'doanh thu chua thue vnd
                                                    End If
                                                    If UCase(dsFreightFinancial.Tables(0).Rows(k)("charge_code").ToString) Like "*OF*" Or UCase(dsFreightFinancial.Tables(0).Rows(k)("charge_code").ToString) Like "*O/F*" Then

                                                        If isUsd Then dbl_CreditUSD = dbl_CreditUSD + dsFreightFinancial.Tables(0).Rows(k)("pricetruocthue").ToString
                                                        dbl_Credit = dbl_Credit + dsFreightFinancial.Tables(0).Rows(k)("pricenotaxvnd").ToString
                                                    End If
                                                    If Not UCase(dsFreightFinancial.Tables(0).Rows(k)("charge_code").ToString) Like "*OF*" And Not UCase(dsFreightFinancial.Tables(0).Rows(k)("charge_code").ToString) Like "*O/F*" And Not UCase(dsFreightFinancial.Tables(0).Rows(k)("charge_code").ToString) Like "*HANDLING*" Then
                                                        If isUsd Then dblOther_USD = dblOther_USD + dsFreightFinancial.Tables(0).Rows(k)("pricetruocthue").ToString
                                                        dblOther = dblOther + dsFreightFinancial.Tables(0).Rows(k)("pricenotaxvnd").ToString
                                                    End If
                                                    If isUsd Then dbl_DebitUSD_CurrentMonth = dbl_DebitUSD_CurrentMonth + dsFreightFinancial.Tables(0).Rows(k)("pricetruocthue").ToString
                                                    dbl_CreditUSD_CurrentMonth = dbl_CreditUSD_CurrentMonth + dsFreightFinancial.Tables(0).Rows(k)("pricenotaxvnd").ToString
                                                End If
                                                If dsFreightFinancial.Tables(0).Rows(k)("debitcredit").ToString = "Credit" Then

                                                    If UCase(dsFreightFinancial.Tables(0).Rows(k)("charge_code").ToString) Like "*OF*" Or UCase(dsFreightFinancial.Tables(0).Rows(k)("charge_code").ToString) Like "*O/F*" Then
                                                        If isUsd Then dblOther_LOCALLIST1FCL = dblOther_LOCALLIST1FCL + dsFreightFinancial.Tables(0).Rows(k)("pricetruocthue").ToString
                                                        dblOther_OCEANORDER1FCL = dblOther_OCEANORDER1FCL + dsFreightFinancial.Tables(0).Rows(k)("pricenotaxvnd").ToString
                                                    End If
                                                    If Not UCase(dsFreightFinancial.Tables(0).Rows(k)("charge_code").ToString) Like "*OF*" And Not UCase(dsFreightFinancial.Tables(0).Rows(k)("charge_code").ToString) Like "*O/F*" Then
                                                        If isUsd Then dblOther_LOCALLIST1LCL = dblOther_LOCALLIST1LCL + dsFreightFinancial.Tables(0).Rows(k)("pricetruocthue").ToString
                                                        dblOther_OCEANORDER1LCL = dblOther_OCEANORDER1LCL + dsFreightFinancial.Tables(0).Rows(k)("pricenotaxvnd").ToString
                                                    End If

                                                    If isUsd Then dblOther_TotalUSD_CurrentMonth = dblOther_TotalUSD_CurrentMonth + dsFreightFinancial.Tables(0).Rows(k)("pricetruocthue").ToString    'chi phi truoc thue
                                                    dblDemCont_CurrentMonth = dblDemCont_CurrentMonth + dsFreightFinancial.Tables(0).Rows(k)("pricenotaxvnd").ToString
                                                End If

                                            End If
                                            stritem = stritem & dsFreightFinancial.Tables(0).Rows(k)("dvt").ToString & "; "
                                        Next
                                    End If

                                Next
                                'lcl
                                'handle FCL - LCL
                                Try
                                    ' The first logistics header row's FCL flag chooses between
                                    ' the container counts and the lcl volume.
                                    If dsinb.Tables(0).Rows(0)("FCL").ToString = "True" Then
                                        DataGridView1.Item("Column7", n).Value = iSC20.ToString
                                        DataGridView1.Item("Column8", n).Value = iSC40.ToString
                                    Else
                                        DataGridView1.Item("lcl", n).Value = TotalLCL.ToString
                                    End If
                                Catch ex As Exception
                                End Try
                            End If

                            ' The logistics money cells use the same formats: two decimals for the
                            ' handling, collect and expense columns and for the USD columns.
                            Try
                                DataGridView1.Item("handling", n).Value = FormatNumber(dbl_Debit.ToString(), 2)
                            Catch ex As Exception
                            End Try

                            Try
                                DataGridView1.Item("CollectOF", n).Value = FormatNumber(dbl_Credit.ToString(), 2)
                            Catch ex As Exception
                            End Try
                            Try
                                DataGridView1.Item("CollectServicecharge", n).Value = FormatNumber(dblOther.ToString(), 2)
                            Catch ex As Exception
                            End Try
                            Try
                                DataGridView1.Item("ExpenseOF", n).Value = FormatNumber(dblOther_OCEANORDER1FCL.ToString(), 2)
                            Catch ex As Exception
                            End Try
                            Try
                                DataGridView1.Item("ExpenseServicecharge", n).Value = FormatNumber(dblOther_OCEANORDER1LCL.ToString(), 2)
                            Catch ex As Exception
                            End Try
                            DataGridView1.Item("Column9", n).Value = FormatNumber(dbl_DebitUSD_CurrentMonth.ToString(), 2)
                            DataGridView1.Item("Column10", n).Value = FormatNumber(dblOther_TotalUSD_CurrentMonth.ToString(), 2)
                            DataGridView1.Item("Column11", n).Value = FormatNumber((dbl_DebitUSD_CurrentMonth - dblOther_TotalUSD_CurrentMonth).ToString(), 2)

                            ' The VND columns show no decimals. Their values are not carried into
                            ' the totals row.
                            DataGridView1.Item("Column16", n).Value = FormatNumber(dbl_CreditUSD_CurrentMonth.ToString(), 0)
                            DataGridView1.Item("Column17", n).Value = FormatNumber(dblDemCont_CurrentMonth.ToString(), 0)
                            DataGridView1.Item("Column18", n).Value = FormatNumber((dbl_CreditUSD_CurrentMonth - dblDemCont_CurrentMonth).ToString(), 0)
                        Next
                    End If
                End If
                'end logistics
                'continue calculate total
                Call InsertAutoNumberToGrid(DataGridView1)
                Call SumReport()

                ' DataGridView2 must already hold at least 14 rows, because nothing here adds rows
                ' to it. Rows 0 to 11 take the codes in the same order as the ServiceName checks,
                ' from ILC to YDC. Row 12 takes other, and row 13 gets the sums.
                DataGridView2.Item("debitVND", 0).Value = FormatNumber(ILC.ToString, 0)
                DataGridView2.Item("creditVND", 0).Value = FormatNumber(ILC_.ToString, 0)
                ' Profit is the debit value minus the credit value's text, which late binding
                ' turns back into a number. For example, 5,000,000 and 3,200,000 give 1,800,000,
                ' shown with no decimals.
                DataGridView2.Item("profitVND", 0).Value = FormatNumber(ILC - ILC_.ToString, 0)
                ' others shows the third value of each category with no decimals. It is left out
                ' of the row 13 sums below.
                DataGridView2.Item("others", 0).Value = FormatNumber(ILC_SL.ToString, 0)

                DataGridView2.Item("debitVND", 1).Value = FormatNumber(IFC.ToString, 0)
                DataGridView2.Item("creditVND", 1).Value = FormatNumber(IFC_.ToString, 0)
                DataGridView2.Item("profitVND", 1).Value = FormatNumber(IFC - IFC_.ToString, 0)
                DataGridView2.Item("others", 1).Value = FormatNumber(IFC_SL.ToString, 0)

                DataGridView2.Item("debitVND", 2).Value = FormatNumber(OLC.ToString, 0)
                DataGridView2.Item("creditVND", 2).Value = FormatNumber(OLC_.ToString, 0)
                DataGridView2.Item("profitVND", 2).Value = FormatNumber(OLC - OLC_.ToString, 0)
                DataGridView2.Item("others", 2).Value = FormatNumber(OLC_SL.ToString, 0)

                DataGridView2.Item("debitVND", 3).Value = FormatNumber(OFC.ToString, 0)
                DataGridView2.Item("creditVND", 3).Value = FormatNumber(OFC_.ToString, 0)
                DataGridView2.Item("profitVND", 3).Value = FormatNumber(OFC - OFC_.ToString, 0)
                DataGridView2.Item("others", 3).Value = FormatNumber(OFC_SL.ToString, 0)

                DataGridView2.Item("debitVND", 4).Value = FormatNumber(ICB.ToString, 0)
                DataGridView2.Item("creditVND", 4).Value = FormatNumber(ICB_.ToString, 0)
                DataGridView2.Item("profitVND", 4).Value = FormatNumber(ICB - ICB_.ToString, 0)
                DataGridView2.Item("others", 4).Value = FormatNumber(ICB_SL.ToString, 0)

                DataGridView2.Item("debitVND", 5).Value = FormatNumber(TK.ToString, 0)
                DataGridView2.Item("creditVND", 5).Value = FormatNumber(TK_.ToString, 0)
                DataGridView2.Item("profitVND", 5).Value = FormatNumber(TK - TK_.ToString, 0)
                DataGridView2.Item("others", 5).Value = FormatNumber(TK_SL.ToString, 0)

                DataGridView2.Item("debitVND", 6).Value = FormatNumber(CUS.ToString, 0)
                DataGridView2.Item("creditVND", 6).Value = FormatNumber(CUS_.ToString, 0)
                DataGridView2.Item("profitVND", 6).Value = FormatNumber(CUS - CUS_.ToString, 0)
                DataGridView2.Item("others", 6).Value = FormatNumber(CUS_SL.ToString, 0)

                DataGridView2.Item("debitVND", 7).Value = FormatNumber(WH.ToString, 0)
                DataGridView2.Item("creditVND", 7).Value = FormatNumber(WH_.ToString, 0)
                DataGridView2.Item("profitVND", 7).Value = FormatNumber(WH - WH_.ToString, 0)
                DataGridView2.Item("others", 7).Value = FormatNumber(WH_SL.ToString, 0)

                DataGridView2.Item("debitVND", 8).Value = FormatNumber(CLD.ToString, 0)
                DataGridView2.Item("creditVND", 8).Value = FormatNumber(CLD_.ToString, 0)
                DataGridView2.Item("profitVND", 8).Value = FormatNumber(CLD - CLD_.ToString, 0)
                DataGridView2.Item("others", 8).Value = FormatNumber(CLD_SL.ToString, 0)

                DataGridView2.Item("debitVND", 9).Value = FormatNumber(CSL.ToString, 0)
                DataGridView2.Item("creditVND", 9).Value = FormatNumber(CSL_.ToString, 0)
                DataGridView2.Item("profitVND", 9).Value = FormatNumber(CSL - CSL_.ToString, 0)
                DataGridView2.Item("others", 9).Value = FormatNumber(CSL_SL.ToString, 0)

                DataGridView2.Item("debitVND", 10).Value = FormatNumber(NDC.ToString, 0)
                DataGridView2.Item("creditVND", 10).Value = FormatNumber(NDC_.ToString, 0)
                DataGridView2.Item("profitVND", 10).Value = FormatNumber(NDC - NDC_.ToString, 0)
                DataGridView2.Item("others", 10).Value = FormatNumber(NDC_SL.ToString, 0)

                DataGridView2.Item("debitVND", 11).Value = FormatNumber(YDC.ToString, 0)
                DataGridView2.Item("creditVND", 11).Value = FormatNumber(YDC_.ToString, 0)
                DataGridView2.Item("profitVND", 11).Value = FormatNumber(YDC - YDC_.ToString, 0)
                DataGridView2.Item("others", 11).Value = FormatNumber(YDC_SL.ToString, 0)

                DataGridView2.Item("debitVND", 12).Value = FormatNumber(other.ToString, 0)
                DataGridView2.Item("creditVND", 12).Value = FormatNumber(other_.ToString, 0)
                DataGridView2.Item("profitVND", 12).Value = FormatNumber(other - other_.ToString, 0)
                DataGridView2.Item("others", 12).Value = FormatNumber(other_SL.ToString, 0)


                ' Row 13 is set to 0 first so that each += below starts from a number rather than
                ' from leftover text of an earlier run.
                DataGridView2.Item("debitVND", 13).Value = 0
                DataGridView2.Item("creditVND", 13).Value = 0
                DataGridView2.Item("profitVND", 13).Value = 0
                ' Each conversion has its own Try, so a blank or non-numeric cell in one column is
                ' skipped without losing the other two columns' sums for that row.
                For i = 0 To DataGridView2.RowCount - 2
                    Try
                        DataGridView2.Item("debitVND", 13).Value += CDbl(DataGridView2.Item("debitVND", i).Value)
                    Catch ex As Exception
                    End Try
                    Try
                        DataGridView2.Item("creditVND", 13).Value += CDbl(DataGridView2.Item("creditVND", i).Value)
                    Catch ex As Exception
                    End Try
                    Try
                        DataGridView2.Item("profitVND", 13).Value += CDbl(DataGridView2.Item("profitVND", i).Value)
                    Catch ex As Exception
                    End Try
                Next
                ' The sums are stored back as grouped text with no decimals, matching the
                ' per-category cells above them.
                DataGridView2.Item("debitVND", 13).Value = FormatNumber((DataGridView2.Item("debitVND", 13).Value), 0)
                DataGridView2.Item("creditVND", 13).Value = FormatNumber((DataGridView2.Item("creditVND", 13).Value), 0)
                DataGridView2.Item("profitVND", 13).Value = FormatNumber((DataGridView2.Item("profitVND", 13).Value), 0)

                ' n + 1 addresses the row just after the last ref row written by any pass, and
                ' that row receives the report totals.
                n = n + 1
                ' The loop reads each ref row's formatted text back with CDbl and adds it to the
                ' totals row. That row's empty Value starts as Nothing, which late binding treats
                ' as 0 on the first +=. Only eight columns are totalled, so Column11 and Columns
                ' 16 to 18 get no total.
                For i = 0 To DataGridView1.RowCount - 2
                    Try
                        DataGridView1.Item("handling", n).Value += CDbl(DataGridView1.Item("handling", i).Value)
                    Catch ex As Exception
                    End Try
                    Try
                        DataGridView1.Item("CollectOF", n).Value += CDbl(DataGridView1.Item("CollectOF", i).Value)
                    Catch ex As Exception
                    End Try
                    Try
                        DataGridView1.Item("CollectServicecharge", n).Value += CDbl(DataGridView1.Item("CollectServicecharge", i).Value)
                    Catch ex As Exception
                    End Try
                    Try
                        DataGridView1.Item("ExpenseOF", n).Value += CDbl(DataGridView1.Item("ExpenseOF", i).Value)
                    Catch ex As Exception
                    End Try
                    Try
                        DataGridView1.Item("ExpenseServicecharge", n).Value += CDbl(DataGridView1.Item("ExpenseServicecharge", i).Value)
                    Catch ex As Exception
                    End Try
                    Try
                        DataGridView1.Item("Expenseother", n).Value += CDbl(DataGridView1.Item("Expenseother", i).Value)
                    Catch ex As Exception
                    End Try
                    Try
                        DataGridView1.Item("Column9", n).Value += CDbl(DataGridView1.Item("Column9", i).Value)
                    Catch ex As Exception
                    End Try
                    Try
                        DataGridView1.Item("Column10", n).Value += CDbl(DataGridView1.Item("Column10", i).Value)
                    Catch ex As Exception
                    End Try
                Next
                ' Totals are shown with no decimals, including the USD Columns 9 and 10. For
                ' example, Column9 values of 20.50 and 10.25 total 30.75 and show as 31.
                Try
                    DataGridView1.Item("handling", n).Value = FormatNumber(DataGridView1.Item("handling", n).Value, 0)
                Catch ex As Exception
                End Try
                Try
                    DataGridView1.Item("CollectOF", n).Value = FormatNumber((DataGridView1.Item("CollectOF", n).Value), 0)
                Catch ex As Exception
                End Try
                Try
                    ' -1 asks FormatNumber for the regional default number of decimals, so this
                    ' one total may show decimals where its neighbours show none.
                    DataGridView1.Item("CollectServicecharge", n).Value = FormatNumber((DataGridView1.Item("CollectServicecharge", n).Value), -1)
                Catch ex As Exception
                End Try
                Try
                    DataGridView1.Item("ExpenseOF", n).Value = FormatNumber((DataGridView1.Item("ExpenseOF", n).Value), 0)
                Catch ex As Exception
                End Try
                Try
                    DataGridView1.Item("ExpenseServicecharge", n).Value = FormatNumber((DataGridView1.Item("ExpenseServicecharge", n).Value), 0)
                Catch ex As Exception
                End Try
                Try
                    DataGridView1.Item("Expenseother", n).Value = FormatNumber((DataGridView1.Item("Expenseother", n).Value), 0)
                Catch ex As Exception
                End Try
                Try
                    DataGridView1.Item("Column9", n).Value = FormatNumber((DataGridView1.Item("Column9", n).Value), 0)
                Catch ex As Exception
                End Try
                Try
                    DataGridView1.Item("Column10", n).Value = FormatNumber((DataGridView1.Item("Column10", n).Value), 0)
                Catch ex As Exception
                End Try
            Catch ex As Exception
                ' Err.Description carries the message of the exception that stopped the report.
                ' The grids keep whatever was written before it.
                DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
            End Try
        Catch ex As Exception
        End Try
    End Sub
End Class

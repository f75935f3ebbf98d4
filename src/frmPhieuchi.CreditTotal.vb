' Totals the credit amounts owed to the customer picked in cboKhachhang on one inbound bill,
' outbound bill or logistics record, and shows the sum as a VND amount. The click handler resolves
' the customer's ID with FindValueID and picks a table from loaiCus: 1 is Inbound, 3 is outbound
' and 4 is logistics. It then reads the first row flagged continued=1 for the ID held in billIBID,
' BillobID or logisticsID. Each numbered credit slot that names this customer and has a quantity
' adds its price, converted with the txtTigia rate when the slot is in USD. The handler depends on
' loaiCus and those ID fields being set beforehand, and writes its result into txtsotien and
' cboCurrency.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing
Imports System.Data
Imports ADODB
Partial Public Class frmPhieuchi
    ''' <summary>
    ''' Runs on each click of the get button and recomputes the total from zero, so txtsotien is
    ''' replaced rather than added to. The customer-name lookup runs before any early exit, so it
    ''' happens even when no total is produced.
    ''' </summary>
    Private Sub cmdget_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdget.Click
        ' ds holds only the customer lookup; rs, declared below, is reused for whichever bill or
        ' record table loaiCus selects.
        Dim ds As New DataSet
        Dim sql As String
        Dim id As String
        ' The customer ID comes from FindValueID applied to the trimmed combo text. Single quotes
        ' are doubled before the ID goes inside the SQL literal, so an apostrophe in the ID cannot
        ' close the string early.
        sql = " select * from customer where customer_id='" & Replace(FindValueID(cboKhachhang, cboKhachhang.Text.Trim), "'", "''") & "'"
        ' ReadDataSet returns the query result as a DataSet, and only its first table is read here
        ' and below.
        ds = ReadDataSet(sql)
        ' Only the first customer row is used; when no row matches, the English-name lookup is
        ' skipped.
        If ds.Tables(0).Rows.Count > 0 Then
            cboCustomer.Text = ds.Tables(0).Rows(0).Item("englishname").ToString()
        End If
        cboCustomer.Text = cboKhachhang.Text
        Dim rs As New DataSet
        ' The running total starts at zero, so a record with no matching slots, or a loaiCus value
        ' other than 1, 3 or 4, ends with txtsotien showing 0.
        Dim a As Double = 0
        ' When all three IDs are empty, no bill or record is selected, so the handler leaves
        ' without touching txtsotien or cboCurrency.
        If BillobID = "" And billIBID = "" And logisticsID = "" Then
            Exit Sub
        End If
        ' The test uses the untrimmed text, so a box holding only spaces gets past it, while every
        ' FindValueID call below receives the trimmed text.
        If cboKhachhang.Text = "" Then
            Exit Sub
        End If
        ' An empty rate is replaced with the USD rate of the voucher date (the CURRENCY table) and
        ' written back into the box. The rate is parsed only when a matching USD slot is reached,
        ' so an unparsable rate throws only in that case.
        If txtTigia.Text = "" Then txtTigia.Text = Module_CSCL.tigia("USD", dtpDate.Value.ToString)
        ' The three loaiCus blocks are separate If statements rather than an ElseIf chain, but
        ' loaiCus holds one value, so at most one of them runs. Value 1 reads the Inbound table
        ' keyed by billIBID.
        If loaiCus = 1 Then
            Dim sqlinbound As String
            ' Only rows flagged continued=1 count. billIBID is quote-escaped the same way as the
            ' customer ID.
            sqlinbound = " select * from Inbound where blib_id='" & Replace(billIBID, "'", "''") & "' and continued=1 "
            ' rs is overwritten with the Inbound result, so any earlier content is discarded.
            rs = ReadDataSet(sqlinbound)
            ' Only row 0 is read, so extra rows that share the bill ID are ignored; with no row,
            ' the total stays 0.
            If rs.Tables(0).Rows.Count > 0 Then
                ' Inbound has ten credit slots, each a group of CustomerIDcreditN,
                ' QuantitycreditN, CurrencycreditN and PricecreditN columns. A slot counts only
                ' when its customer ID text equals the selected customer's ID, and FindValueID is
                ' called again for every slot.
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit1").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    ' The quantity is only tested for being non-empty and is never multiplied in,
                    ' so the price alone is added. A slot with an empty quantity is skipped even
                    ' if it has a price. A filled quantity with an empty or non-numeric price
                    ' makes CDbl throw and aborts the click.
                    If rs.Tables(0).Rows(0).Item("Quantitycredit1").ToString <> "" Then
                        ' UCase makes the currency test case-insensitive, so "usd" and "Usd" are
                        ' converted as well.
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit1").ToString) = "USD" Then
                            ' Worked example: with txtTigia at 23000, slot 1 in USD at price 10
                            ' adds 10 × 23000 = 230000, and slot 2 in VND at price 50000 adds
                            ' 50000, so a becomes 280000. CDbl parses with the current culture, so
                            ' the decimal separators in prices and in the rate must follow the
                            ' machine's settings.
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit1").ToString) * CDbl(txtTigia.Text)
                        Else
                            ' Any currency other than USD, including a blank one, is added at face
                            ' value with no conversion.
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit1").ToString)
                        End If
                    End If
                End If
                ' Slot 2 follows slot 1's rules. The same customer can appear in several slots of
                ' one bill, and each matching slot is added, so a customer in slots 2 and 5
                ' receives both prices.
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit2").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit2").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit2").ToString) = "USD" Then
                            ' Every USD slot uses the same rate from txtTigia, so all conversions
                            ' in one click share a single rate.
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit2").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit2").ToString)
                        End If
                    End If
                End If
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit3").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit3").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit3").ToString) = "USD" Then
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit3").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit3").ToString)
                        End If
                    End If
                End If
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit4").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit4").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit4").ToString) = "USD" Then
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit4").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit4").ToString)
                        End If
                    End If
                End If
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit5").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit5").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit5").ToString) = "USD" Then
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit5").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit5").ToString)
                        End If
                    End If
                End If
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit6").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit6").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit6").ToString) = "USD" Then
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit6").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit6").ToString)
                        End If
                    End If
                End If
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit7").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit7").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit7").ToString) = "USD" Then
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit7").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit7").ToString)
                        End If
                    End If
                End If
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit8").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit8").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit8").ToString) = "USD" Then
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit8").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit8").ToString)
                        End If
                    End If
                End If
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit9").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit9").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit9").ToString) = "USD" Then
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit9").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit9").ToString)
                        End If
                    End If
                End If
                ' Slot 10 is the last one read for Inbound; a credit stored beyond it never enters
                ' the total.
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit10").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit10").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit10").ToString) = "USD" Then
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit10").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit10").ToString)
                        End If
                    End If
                End If
            End If
        End If
        ' Value 3 reads the outbound table keyed by BillobID, which is matched against the blob_id
        ' column. The same ten-slot rules apply.
        If loaiCus = 3 Then
            Dim sqlout As String
            ' As with Inbound, only rows with continued=1 qualify, and the ID is quote-escaped
            ' before it goes into the SQL literal.
            sqlout = " select * from outbound where blob_id='" & Replace(BillobID, "'", "''") & "' and continued=1 "
            rs = ReadDataSet(sqlout)
            ' Only row 0 of the outbound result is summed, so a missing bill leaves the total at
            ' 0.
            If rs.Tables(0).Rows.Count > 0 Then
                ' Outbound slot 1 counts only when its customer ID equals the selected customer
                ' and Quantitycredit1 is filled, exactly as on Inbound.
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit1").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit1").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit1").ToString) = "USD" Then
                            ' USD prices are multiplied by the rate, so a price of 12.5 at a rate
                            ' of 24000 adds 300000.
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit1").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit1").ToString)
                        End If
                    End If
                End If
                ' Slots are tested one after another and each match adds to a; the order does not
                ' change the sum.
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit2").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit2").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit2").ToString) = "USD" Then
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit2").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit2").ToString)
                        End If
                    End If
                End If
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit3").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit3").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit3").ToString) = "USD" Then
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit3").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit3").ToString)
                        End If
                    End If
                End If
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit4").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit4").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit4").ToString) = "USD" Then
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit4").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit4").ToString)
                        End If
                    End If
                End If
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit5").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit5").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit5").ToString) = "USD" Then
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit5").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit5").ToString)
                        End If
                    End If
                End If
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit6").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit6").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit6").ToString) = "USD" Then
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit6").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit6").ToString)
                        End If
                    End If
                End If
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit7").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit7").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit7").ToString) = "USD" Then
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit7").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit7").ToString)
                        End If
                    End If
                End If
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit8").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit8").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit8").ToString) = "USD" Then
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit8").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit8").ToString)
                        End If
                    End If
                End If
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit9").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit9").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit9").ToString) = "USD" Then
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit9").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit9").ToString)
                        End If
                    End If
                End If
                ' Slot 10 is the last slot read for outbound, the same limit as Inbound.
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit10").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit10").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit10").ToString) = "USD" Then
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit10").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit10").ToString)
                        End If
                    End If
                End If
            End If
        End If
        ' Value 4 reads the logistics table keyed by logisticsID. This table is summed over
        ' sixteen slots instead of ten.
        If loaiCus = 4 Then
            Dim sqllogis As String
            ' The logistics ID is escaped the same way and also filtered on continued=1.
            sqllogis = " select * from logistics where logistics_id='" & Replace(logisticsID, "'", "''") & "' and continued=1 "
            rs = ReadDataSet(sqllogis)
            ' Only row 0 is used, and an empty result leaves a at 0.
            If rs.Tables(0).Rows.Count > 0 Then
                ' The logistics slots 1 to 10 follow the same customer, quantity and currency
                ' tests as the other two tables.
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit1").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit1").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit1").ToString) = "USD" Then
                            ' A USD price here is converted with the same txtTigia rate as on the
                            ' bill tables.
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit1").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit1").ToString)
                        End If
                    End If
                End If
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit2").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit2").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit2").ToString) = "USD" Then
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit2").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit2").ToString)
                        End If
                    End If
                End If
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit3").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit3").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit3").ToString) = "USD" Then
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit3").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit3").ToString)
                        End If
                    End If
                End If
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit4").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit4").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit4").ToString) = "USD" Then
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit4").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit4").ToString)
                        End If
                    End If
                End If
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit5").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit5").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit5").ToString) = "USD" Then
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit5").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit5").ToString)
                        End If
                    End If
                End If
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit6").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit6").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit6").ToString) = "USD" Then
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit6").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit6").ToString)
                        End If
                    End If
                End If
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit7").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit7").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit7").ToString) = "USD" Then
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit7").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit7").ToString)
                        End If
                    End If
                End If
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit8").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit8").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit8").ToString) = "USD" Then
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit8").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit8").ToString)
                        End If
                    End If
                End If
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit9").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit9").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit9").ToString) = "USD" Then
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit9").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit9").ToString)
                        End If
                    End If
                End If
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit10").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit10").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit10").ToString) = "USD" Then
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit10").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit10").ToString)
                        End If
                    End If
                End If
                ' Slots 11 to 16 are read only for logistics; Inbound and outbound stop at slot
                ' 10.
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit11").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit11").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit11").ToString) = "USD" Then
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit11").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit11").ToString)
                        End If
                    End If
                End If
                ' Each extra logistics slot can add to the total for the same customer, so a
                ' record listing one customer in slots 3 and 12 adds both prices.
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit12").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit12").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit12").ToString) = "USD" Then
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit12").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit12").ToString)
                        End If
                    End If
                End If
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit13").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit13").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit13").ToString) = "USD" Then
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit13").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit13").ToString)
                        End If
                    End If
                End If
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit14").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit14").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit14").ToString) = "USD" Then
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit14").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit14").ToString)
                        End If
                    End If
                End If
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit15").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit15").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit15").ToString) = "USD" Then
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit15").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit15").ToString)
                        End If
                    End If
                End If
                ' Slot 16 is the last logistics slot read, so a credit beyond it never enters the
                ' total.
                If rs.Tables(0).Rows(0).Item("CustomerIDcredit16").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                    If rs.Tables(0).Rows(0).Item("Quantitycredit16").ToString <> "" Then
                        If UCase(rs.Tables(0).Rows(0).Item("Currencycredit16").ToString) = "USD" Then
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit16").ToString) * CDbl(txtTigia.Text)
                        Else
                            a += CDbl(rs.Tables(0).Rows(0).Item("Pricecredit16").ToString)
                        End If
                    End If
                End If
            End If
        End If


        If Not String.IsNullOrEmpty(id) Then txtnoidungthu.Text = id
        ' The Double is turned into text by implicit conversion with the current culture's
        ' formatting, without grouping separators, so 280000 is shown as "280000".
        txtsotien.Text = a
        ' The currency box is set to VND after the total is written, because USD slots were
        ' converted with the rate. Slots in any other currency were added unconverted.
        cboCurrency.Text = "VND"
    End Sub
End Class

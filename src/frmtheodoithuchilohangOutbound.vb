''' <summary>
''' Builds a per-shipment income and expense sheet in DataGridView1 for one outbound ref, and lets
''' the user export it or close the form. The expected order is: Load disables cboMBL, Button4 fills
''' it with refs sailing between dtpFrom and dtpto (limited by gDepartment), and Button1 reads the
''' chosen ref and writes the sheet. The sheet has a header block, one debit summary row per
''' matching outbound row, then one line per credit charge, followed by totals, gross profit and
''' signature rows. Button3 exports whatever the grid holds, and every handler shows or swallows its
''' own errors.
''' </summary>
Public Class frmtheodoithuchilohangOutbound
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim strSQL1 As String
            Dim ds As New DataSet
            Dim so As Integer
            ' Colour value for the per-bill summary rows, passed to Color.FromArgb as a packed
            ' ARGB integer.
            Dim size As Integer = -55281

            ' With no ref chosen the grid keeps its previous contents, because the method exits
            ' before Rows.Clear.
            If cboMBL.Text = "" Then Exit Sub
            DataGridView1.Rows.Clear()

            ' With a branch other than ALL, a row matches only if ref both equals the chosen ref
            ' and contains the branch text. A ref that lacks the branch text therefore gives no
            ' rows, and the method exits at the row-count check with an empty grid.
            If UCase(cboChinhanh.Text) = "ALL" Then
                strSQL1 = "select * from outbound where ref='" & cboMBL.Text.Replace("'", "''") & "' "
            End If
            If UCase(cboChinhanh.Text) <> "ALL" Then
                strSQL1 = "select * from outbound where  ref='" & cboMBL.Text.Replace("'", "''") & "' and ref like '%" & cboChinhanh.Text.Replace("'", "''") & "%'"
            End If

            ds = ReadDataSet(strSQL1)
            ' An empty result leaves the grid cleared but with no header, totals or signatures.
            If ds.Tables(0).Rows.Count = 0 Then Exit Sub
            ' The vnd/usd totals hold debit sums from the first section, and the truocthue totals
            ' hold credit sums from the second section. Gross profit is the difference between the
            ' two.
            Dim vndtotaltruocthue As Double = 0
            Dim vndtotal As Double = 0
            Dim usdtotaltruocthue As Double = 0
            Dim usdtotal As Double = 0
            Dim r As Integer
            ' Twelve blank rows are added for the header block. Row 0 stays empty and the labels
            ' fill rows 1 to 9.
            DataGridView1.Rows.Add(12)
            ' RowCount - 2 selects the row just added, as long as the grid keeps its empty new-row
            ' line last. Every later block repeats this Add-then-index pattern.
            r = DataGridView1.RowCount - 2

            DataGridView1.Item("Column4", 1).Value = "TỔNG HỢP THU CHI LÔ HÀNG"
            DataGridView1.Item("Column3", 2).Value = "ATTN :"
            DataGridView1.Item("Column3", 3).Value = "DATE :"
            DataGridView1.Item("Column3", 4).Value = "FILE REF :"
            DataGridView1.Item("Column3", 5).Value = "MB/L NO.:"
            DataGridView1.Item("Column3", 6).Value = "VOLUME :"
            DataGridView1.Item("Column3", 7).Value = "EXCHANGE RATE :"
            DataGridView1.Item("Column3", 8).Value = "TAX CODE OF ALVARA :"
            DataGridView1.Item("Column3", 9).Value = "COLLECT (NET PRICE):"

            DataGridView1.Item("Column4", 2).Value = "ACCOUNTING DEPARTMENT"
            ' The date from uniqueidentifier.Getdate is cut to its date part. The midnight time
            ' text is then removed, which only works when the current culture writes it as
            ' "12:00:00 AM".
            DataGridView1.Item("Column4", 3).Value = CDate(uniqueidentifier.Getdate()).Date.ToString.Replace("12:00:00 AM", "")
            ' File ref and volume are taken from the first outbound row, even when several rows
            ' share the ref.
            DataGridView1.Item("Column4", 4).Value = ds.Tables(0).Rows(0).Item("ref").ToString
            DataGridView1.Item("Column4", 5).Value = Me.cboMBL.Text
            DataGridView1.Item("Column4", 6).Value = ds.Tables(0).Rows(0).Item("saycontainer").ToString
            Dim loop1, loop2, loop3 As Integer
            loop2 = 0
            If ds.Tables(0).Rows.Count > 0 Then
                ' Each outbound row produces one summary row with its bill number, invoice dates,
                ' units, USD and VND debit totals, and rate.
                For loop1 = 0 To ds.Tables(0).Rows.Count - 1
                    DataGridView1.Rows.Add(1)
                    r = DataGridView1.RowCount - 2
                    DataGridView1.Rows(r).DefaultCellStyle.BackColor = Color.FromArgb(size)
                    DataGridView1.Rows(r).DefaultCellStyle.ForeColor = Color.White

                    ' loop2 rises in step with loop1, so the numbers run 1, 2, 3 across the
                    ' summary rows.
                    DataGridView1.Item("Column1", r).Value = loop2 + 1
                    DataGridView1.Item("Column2", r).Value = ds.Tables(0).Rows(loop1).Item("mblmawb").ToString
                    Dim strSQL11 As String = ""
                    Dim ds11 As New DataSet
                    Dim strtmp As String = ""
                    Dim vnddebit As Double = 0
                    Dim vndcredit As Double = 0
                    Dim usddebit As Double = 0
                    Dim usdcredit As Double = 0
                    Dim tigia1 As Double = 0
                    ' Gets every charge of this bill joined to its charge definition, with Debit
                    ' and Credit rows together.
                    strSQL11 = "select * from outboundfreight left join charge on outboundfreight.itemid =charge.charge_id  where outboundid='" & ds.Tables(0).Rows(loop1).Item("blob_id").ToString.Replace("'", "''") & "' "
                    ds11 = ReadDataSet(strSQL11)
                    If ds11.Tables(0).Rows.Count > 0 Then
                        For loop3 = 0 To ds11.Tables(0).Rows.Count - 1
                            ' Only USD-currency charges add to the USD totals. The VND amount of
                            ' every Debit charge is summed below, and charges in other currencies
                            ' still add their dates and units.
                            If ds11.Tables(0).Rows(loop3).Item("currency").ToString = "USD" Then
                                If ds11.Tables(0).Rows(loop3).Item("debitcredit").ToString = "Debit" Then
                                    ' The price text is converted to Double implicitly, each in
                                    ' its own Try. A null or empty price adds nothing.
                                    Try
                                        usddebit = usddebit + ds11.Tables(0).Rows(loop3).Item("pricetruocthue").ToString
                                    Catch ex As Exception

                                    End Try

                                End If
                                If ds11.Tables(0).Rows(loop3).Item("debitcredit").ToString = "Credit" Then
                                    Try
                                        usdcredit = usdcredit + ds11.Tables(0).Rows(loop3).Item("pricetruocthue").ToString
                                    Catch ex As Exception

                                    End Try
                                    Try
                                        vndcredit = vndcredit + ds11.Tables(0).Rows(loop3).Item("pricenotaxvnd").ToString
                                    Catch ex As Exception

                                    End Try

                                End If
                                ' The rate kept is the one from the last USD charge of this bill
                                ' whose rate converts. It resets to 0 for each bill.
                                Try
                                    tigia1 = ds11.Tables(0).Rows(loop3).Item("tigia").ToString
                                Catch ex As Exception

                                End Try

                            End If
                            ' DataRow column lookup ignores case, so "DebitCredit" reads the same
                            ' column as "debitcredit" above.
                            If ds11.Tables(0).Rows(loop3).Item("DebitCredit").ToString = "Debit" Then
                                Try
                                    vnddebit = vnddebit + ds11.Tables(0).Rows(loop3).Item("pricenotaxvnd").ToString
                                Catch ex As Exception

                                End Try
                                ' The invoice dates of the Debit charges are appended to the
                                ' bill's Column3 cell. Two debits give text like "d1; d2; ".
                                DataGridView1.Item("Column3", r).Value += ds11.Tables(0).Rows(loop3).Item("ngayhoadon").ToString & "; "
                            End If
                            ' The units of every charge are collected, whatever its currency or
                            ' side, and written to Column4 after the loop.
                            strtmp = strtmp & ds11.Tables(0).Rows(loop3).Item("dvt").ToString & "; "
                            ' The header's exchange-rate cell is rewritten on each charge, so it
                            ' ends up with the rate held after the last charge of the last bill
                            ' that has charges.
                            DataGridView1.Item("Column4", 7).Value = FormatNumber(tigia1.ToString, 0)

                        Next
                    End If
                    ' These cells are written even for a bill with no charges, which gives 0.00
                    ' amounts and an empty unit list.
                    DataGridView1.Item("Column4", r).Value = strtmp
                    DataGridView1.Item("Column5", r).Value = FormatNumber(usddebit.ToString, 2)
                    DataGridView1.Item("Column6", r).Value = FormatNumber(vnddebit.ToString, 2)
                    DataGridView1.Item("Column7", r).Value = FormatNumber(tigia1.ToString, 0)
                    ' Only debit amounts feed the first totals. For example, bills with USD debits
                    ' of 100 and 50 give a usdtotal of 150.
                    vndtotal = vndtotal + vnddebit
                    usdtotal = usdtotal + usddebit
                    loop2 = loop2 + 1

                Next loop1
            End If
            DataGridView1.Rows.Add(1)
            r = DataGridView1.RowCount - 2

            DataGridView1.Item("Column4", r).Value = "Total"
            DataGridView1.Item("Column5", r).Value = FormatNumber(usdtotal, 2)
            ' The VND total is shown with no decimals, while each per-bill VND cell above shows
            ' two.
            DataGridView1.Item("Column6", r).Value = FormatNumber(vndtotal, 0)
            DataGridView1.Rows(r).DefaultCellStyle.ForeColor = Color.Red
            DataGridView1.Rows.Add(1)
            r = DataGridView1.RowCount - 2
            DataGridView1.Item("Column2", r).Value = "EXPENSE (EXCLUDED TAX)"
            DataGridView1.Rows(r).DefaultCellStyle.BackColor = Color.FromArgb(0, 0, 0)
            DataGridView1.Rows(r).DefaultCellStyle.ForeColor = Color.White

            ' so numbers the expense lines continuously across all bills, rather than restarting
            ' for each bill.
            so = 0
            size = -25281
            If ds.Tables(0).Rows.Count > 0 Then
                For loop1 = 0 To ds.Tables(0).Rows.Count - 1
                    Dim strSQL11 As String = ""
                    Dim ds11 As New DataSet
                    Dim strtmp As String = ""
                    Dim vnddebit As Double = 0
                    Dim usddebit As Double = 0

                    Dim vndcredit As Double = 0
                    Dim usdcredit As Double = 0
                    Dim tigia1 As Double = 0
                    ' Only Credit charges are read here, and the customer join supplies the
                    ' company name shown in Column2.
                    strSQL11 = "select * from outboundfreight left join charge on outboundfreight.itemid =charge.charge_id left join customer on outboundfreight.customerid=customer.customer_id where outboundid='" & ds.Tables(0).Rows(loop1).Item("blob_id").ToString.Replace("'", "''") & "' and DebitCredit='Credit'"
                    ds11 = ReadDataSet(strSQL11)
                    If ds11.Tables(0).Rows.Count > 0 Then
                        ' Each credit charge gets its own row, so one bill can produce several
                        ' expense lines.
                        For loop3 = 0 To ds11.Tables(0).Rows.Count - 1
                            DataGridView1.Rows.Add(1)
                            r = DataGridView1.RowCount - 2
                            DataGridView1.Rows(r).DefaultCellStyle.BackColor = Color.FromArgb(0, 0, 255)
                            DataGridView1.Rows(r).DefaultCellStyle.ForeColor = Color.White
                            Dim ds22 As New DataSet
                            Dim strSQL22 As String
                            ' The tax invoice is looked up by bill number once per charge row. The
                            ' invoice number of the first match starts Column3, and the charge's
                            ' invoice date is appended after it.
                            strSQL22 = "select * from taxinvoice where billnumber='" & ds.Tables(0).Rows(loop1).Item("mblmawb").ToString.Replace("'", "''") & "'"
                            ds22 = ReadDataSet(strSQL22)
                            If ds22.Tables(0).Rows.Count > 0 Then
                                DataGridView1.Item("Column3", r).Value = ds22.Tables(0).Rows(0).Item("invoiceno").ToString
                            End If
                            DataGridView1.Item("Column1", r).Value = so + 1
                            DataGridView1.Item("Column2", r).Value = ds11.Tables(0).Rows(loop3).Item("company").ToString
                            ' When no tax invoice matches, Column3 starts empty and holds only the
                            ' date followed by ";".
                            DataGridView1.Item("Column3", r).Value += ds11.Tables(0).Rows(loop3).Item("ngayhoadon").ToString & ";"
                            DataGridView1.Item("Column4", r).Value = ds11.Tables(0).Rows(loop3).Item("charge_code").ToString
                            Try
                                ' FormatNumber throws on text that is not numeric. The Catch then
                                ' leaves the amount cell blank, and the row is still added.
                                DataGridView1.Item("Column5", r).Value = FormatNumber(ds11.Tables(0).Rows(loop3).Item("pricetruocthue").ToString, 2)
                            Catch ex As Exception

                            End Try
                            Try
                                DataGridView1.Item("Column6", r).Value = FormatNumber(ds11.Tables(0).Rows(loop3).Item("pricenotaxvnd").ToString, 0)
                            Catch ex As Exception

                            End Try
                            DataGridView1.Item("Column7", r).Value = ds11.Tables(0).Rows(loop3).Item("tigia").ToString
                            Try
                                ' No currency check is made here, so the USD expense total sums
                                ' pricetruocthue of every credit charge. The first section, by
                                ' contrast, counts only USD charges.
                                usdtotaltruocthue = usdtotaltruocthue + ds11.Tables(0).Rows(loop3).Item("pricetruocthue").ToString
                            Catch ex As Exception

                            End Try
                            Try
                                vndtotaltruocthue = vndtotaltruocthue + ds11.Tables(0).Rows(loop3).Item("pricenotaxvnd").ToString
                            Catch ex As Exception

                            End Try

                            so = so + 1
                        Next
                    End If
                Next loop1
            End If
            DataGridView1.Rows.Add(1)
            r = DataGridView1.RowCount - 2

            DataGridView1.Item("Column4", r).Value = "Total"
            DataGridView1.Item("Column5", r).Value = FormatNumber(usdtotaltruocthue, 2)
            DataGridView1.Item("Column6", r).Value = FormatNumber(vndtotaltruocthue, 0)
            DataGridView1.Rows(r).DefaultCellStyle.ForeColor = Color.Red
            DataGridView1.Rows.Add(1)
            r = DataGridView1.RowCount - 2
            DataGridView1.Item("Column4", r).Value = "GROSS PROFIT"
            ' Gross profit subtracts credit totals from debit totals. For example, a USD debit
            ' total of 150 and a credit total of 90 show 60.00.
            DataGridView1.Item("Column5", r).Value = FormatNumber(usdtotal - usdtotaltruocthue, 2)
            DataGridView1.Item("Column6", r).Value = FormatNumber(vndtotal - vndtotaltruocthue, 0)

            DataGridView1.Rows(r).DefaultCellStyle.ForeColor = Color.Red
            ' Adding two rows and indexing RowCount - 2 writes the titles on the second row, which
            ' leaves a blank row above them.
            DataGridView1.Rows.Add(2)
            r = DataGridView1.RowCount - 2
            DataGridView1.Item("Column2", r).Value = "REPORTED BY"
            DataGridView1.Item("Column3", r).Value = "CONFIRMED BY"
            DataGridView1.Item("Column5", r).Value = "VERIFIED BY"
            DataGridView1.Item("Column7", r).Value = "CHECKED BY"
            ' Four rows are added and the names go on the last one, leaving three blank rows
            ' between the titles and the names.
            DataGridView1.Rows.Add(4)
            r = DataGridView1.RowCount - 2
            ' The first signature column shows the name of the logged-in user, looked up from
            ' Variable.strUserId.
            DataGridView1.Item("Column2", r).Value = getUserName(Variable.strUserId)
            DataGridView1.Item("Column3", r).Value = "Tran Binh"
            DataGridView1.Item("Column5", r).Value = "Pham Quang"
            DataGridView1.Item("Column7", r).Value = "Vo Minh Tam"
            InsertAutoNumberToGrid(DataGridView1)
        Catch ex As Exception
            ' Any failure while building the sheet stops it where it is and shows Err.Description.
            ' Rows already written stay in the grid.
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try

            Me.Close()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            Try

                ' Nothing is exported while the grid has no data.
                If GridIsEmpty(DataGridView1) Then Exit Sub

                ' Exports the grid as it currently stands, so Button1 must have built the sheet
                ' first.
                Call ExportXls.ExportExecel(DataGridView1, Me)



            Catch ex As Exception
                MsgBox(msgErr(Me, ex.Message, ""))
            End Try
        Catch ex As Exception
        End Try
    End Sub


    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            Dim departCode As Integer
            Try
                ' The combo text and items are cleared before reloading, so refs from an earlier
                ' date range do not remain.
                cboMBL.Text = ""
                cboMBL.Items.Clear()
                ' Both display and value fields are "ref", so the combo shows and returns the ref
                ' itself.
                Dim itemName As String = "ref"
                Dim itemCode As String = "ref"
                Dim strSQL As String
                If gDepartment = "Sale" Then

                    ' The dates go in as yyyyMMdd, which the database reads in any culture.
                    ' Sale users see only refs where salecode is their own user id.
                    strSQL = "Select distinct ref,ref From outbound where convert(datetime,sailingdate) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and Continued=1 and salecode='" & Variable.strUserId.Replace("'", "''") & "'"
                    loadDataToObject(cboMBL, strSQL, itemName, itemCode)
                    cboMBL.Enabled = True

                ElseIf gDepartment = "SaleManager" Then
                    Dim ds As New DataSet
                    ' The base query lists continued refs sailing in the range. The sales-code
                    ' filter is appended below from the users this manager supervises.
                    strSQL = "Select distinct ref,ref From outbound where convert(datetime,sailingdate) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and Continued=1 "
                    Dim strSQL2 As String
                    strSQL2 = "select * from userlist where manager1='" & Variable.strUserId.Replace("'", "''") & "' "
                    ds = ReadDataSet(strSQL2)
                    If ds.Tables(0).Rows.Count > 0 Then
                        If ds.Tables(0).Rows.Count > 1 Then
                            ' With several staff the first adds "and (salecode = ..." and each
                            ' later one adds "or salecode = ...". For example, users u1 and u2
                            ' give "and (salecode = 'u1' or salecode = 'u2'", which is closed by
                            ' the ")" that follows.
                            For departCode = 0 To ds.Tables(0).Rows.Count - 1
                                If departCode = 0 Then
                                    strSQL = strSQL & " and (salecode = '" & ds.Tables(0).Rows(departCode).Item("usr").ToString.Replace("'", "''") & "'"
                                Else
                                    strSQL = strSQL & " or salecode = '" & ds.Tables(0).Rows(departCode).Item("usr").ToString.Replace("'", "''") & "'"
                                End If
                            Next
                        Else
                            ' With exactly one staff member the clause is a single opening "and
                            ' (salecode = ...".
                            For departCode = 0 To ds.Tables(0).Rows.Count - 1
                                strSQL = strSQL & " and (salecode = '" & ds.Tables(0).Rows(departCode).Item("usr").ToString.Replace("'", "''") & "'"
                            Next
                        End If
                    End If
                    strSQL = strSQL & ")"
                    loadDataToObject(cboMBL, strSQL, itemName, itemCode)
                    cboMBL.Enabled = True
                Else
                    ' Departments other than Sale and SaleManager see every continued ref sailing
                    ' in the range.
                    strSQL = "Select distinct ref,ref From outbound where convert(datetime,sailingdate) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and Continued=1 "
                    loadDataToObject(cboMBL, strSQL, itemName, itemCode)
                    cboMBL.Enabled = True

                End If
            Catch ex As Exception
                ' Query or load errors are shown through msgErr, and the outer Catch discards
                ' anything raised while showing them.
                MsgBox(msgErr(Me, ex.Message, ""))
            End Try

        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmtheodoithuchilohangOutbound_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The ref combo stays disabled until Button4 has loaded refs for a date range.
            Me.cboMBL.Enabled = False
        Catch ex As Exception
        End Try
    End Sub
End Class

''' <summary>
''' Builds a per-shipment income and expense sheet in DataGridView1 for one reference picked from
''' cboMBL, then lets the user export it. Button4 must run first: it fills cboMBL with references
''' whose ETA falls between the two date pickers, filtered by the user's department, and enables the
''' combo that the Load handler disables. Button1 then queries the inbound rows for that reference
''' and, for each one, its freight lines, writing a header block, one Debit summary row per house
''' bill, one row per Credit line, the totals, a gross-profit row and a signature block. Button3
''' exports whatever the grid holds, and Button2 closes the form.
''' </summary>
Public Class frmtheodoithuchilohang
    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a quoted SQL literal; for example
    ''' AB'C becomes AB''C. Each query on this form passes user or database text through it before
    ''' joining it into the SQL string.
    ''' </summary>
    Private Function SqlValue(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim mySql As String
            Dim ds As New DataSet
            Dim i, x, Y As Integer
            ' Packed ARGB integer handed to Color.FromArgb for the background of each
            ' per-house-bill row in the Debit section.
            Dim rowColor As Integer = -55281
            Dim tongusd, tongvnd As Double
            Dim usdsell, vndsell As Double
            ' Nothing is cleared or queried until a reference is picked, so the grid keeps its
            ' previous sheet.
            If cboMBL.Text = "" Then Exit Sub
            DataGridView1.Rows.Clear()

            ' With ALL, the match is on the exact ref alone; with any other branch text, the ref
            ' must also contain that text, so a branch that does not occur in the picked ref
            ' yields no rows.
            If UCase(cboChinhanh.Text) = "ALL" Then
                mySql = "select * from inbound where ref='" & SqlValue(cboMBL.Text) & "' "
            End If
            If UCase(cboChinhanh.Text) <> "ALL" Then
                mySql = "select * from inbound where  ref='" & SqlValue(cboMBL.Text) & "' and ref like '%" & SqlValue(cboChinhanh.Text) & "%'"
            End If

            ds = ReadDataSet(mySql)
            ' The grid has already been cleared at this point, so an unknown reference leaves it
            ' empty.
            If ds.Tables(0).Rows.Count = 0 Then Exit Sub

            '****************************** Luông Cash In****************************************
            tongvnd = 0
            tongusd = 0
            vndsell = 0
            usdsell = 0
            ' Reserves twelve rows for the header block written below; labels go into rows 1 to 9,
            ' and rows 0, 10 and 11 stay blank. Every later RowCount - 2 addresses the row just
            ' added, because the last row counted is the grid's new-row placeholder.
            DataGridView1.Rows.Add(12)
            Y = DataGridView1.RowCount - 2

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
            ' Converts Getdate to a date at midnight and strips the time text, which only
            ' disappears where the culture renders midnight as 12:00:00 AM.
            DataGridView1.Item("Column4", 3).Value = CDate(Getdate).Date.ToString.Replace("12:00:00 AM", "")
            ' File ref and volume come from the first inbound row only, even when the reference
            ' has several house bills.
            DataGridView1.Item("Column4", 4).Value = ds.Tables(0).Rows(0)("ref").ToString
            DataGridView1.Item("Column4", 5).Value = cboMBL.Text
            DataGridView1.Item("Column4", 6).Value = ds.Tables(0).Rows(0)("saycontainer").ToString
            ' j numbers the summary rows 1, 2, 3… in the order the inbound rows come back.
            Dim j As Integer = 0
            If ds.Tables(0).Rows.Count > 0 Then
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    DataGridView1.Rows.Add(1)
                    Y = DataGridView1.RowCount - 2
                    DataGridView1.Rows(Y).DefaultCellStyle.BackColor = Color.FromArgb(rowColor)
                    DataGridView1.Rows(Y).DefaultCellStyle.ForeColor = Color.White
                    DataGridView1.Item("Column1", Y).Value = j + 1
                    DataGridView1.Item("Column2", Y).Value = ds.Tables(0).Rows(i)("hbl").ToString
                    Dim mysql1 As String = ""
                    Dim ds1 As New DataSet
                    Dim detail As String = ""
                    Dim usdcost As Double = 0, vndcost As Double = 0
                    Dim usdsale As Double = 0, vndsale As Double = 0
                    Dim tigia As Double = 0

                    ' Fetches every freight line of this house bill, both Debit and Credit, with
                    ' its charge details; the cost and sale figures are reset to zero for each
                    ' house bill.
                    mysql1 = "select * from inboundfreight left join charge on inboundfreight.itemid =charge.charge_id  where inboundid='" & SqlValue(ds.Tables(0).Rows(i)("blib_id").ToString) & "' "
                    ds1 = ReadDataSet(mysql1)
                    If ds1.Tables(0).Rows.Count > 0 Then

                        For x = 0 To ds1.Tables(0).Rows.Count - 1
                            ' Example for one house bill: USD Debit lines of 100 and 50.5, plus a
                            ' VND Debit line whose pricenotaxvnd is 1,000,000, give usdcost 150.5.
                            ' vndcost is the sum of all three lines' pricenotaxvnd values.
                            If ds1.Tables(0).Rows(x)("currency").ToString = "USD" Then
                                If ds1.Tables(0).Rows(x)("debitcredit").ToString = "Debit" Then
                                    ' Adding a String to a Double converts it at run time, each
                                    ' in its own Try. An empty or non-numeric amount adds nothing.
                                    Try
                                        usdcost = usdcost + ds1.Tables(0).Rows(x)("pricetruocthue").ToString
                                    Catch ex As Exception

                                    End Try
                                End If
                                If ds1.Tables(0).Rows(x)("debitcredit").ToString = "Credit" Then
                                    Try
                                        usdsale = usdsale + ds1.Tables(0).Rows(x)("pricetruocthue").ToString
                                    Catch ex As Exception

                                    End Try
                                    Try
                                        vndsale = vndsale + ds1.Tables(0).Rows(x)("pricenotaxvnd").ToString
                                    Catch ex As Exception

                                    End Try
                                End If
                                ' tigia keeps the rate of the last USD line whose rate converts.
                                ' It stays 0 when a shipment has no USD lines.
                                Try
                                    tigia = ds1.Tables(0).Rows(x)("tigia").ToString
                                Catch ex As Exception

                                End Try
                            End If
                            If ds1.Tables(0).Rows(x)("DebitCredit").ToString = "Debit" Then
                                ' The VND amount of every Debit line counts, whatever its currency;
                                ' the USD column above takes USD lines only.
                                Try
                                    vndcost = vndcost + ds1.Tables(0).Rows(x)("pricenotaxvnd").ToString
                                Catch ex As Exception

                                End Try
                                ' Appends each Debit line's invoice date to the summary row's
                                ' Column3, separated by "; ". The first append starts from the
                                ' empty cell.
                                DataGridView1.Item("Column3", Y).Value += ds1.Tables(0).Rows(x)("ngayhoadon").ToString & "; "
                            End If

                            ' The unit text of every freight line, Debit or Credit, is collected
                            ' for the summary row's Column4.
                            detail = detail & ds1.Tables(0).Rows(x)("dvt").ToString & "; "
                            ' Rewritten on each freight line, so the header's exchange rate ends
                            ' up as the tigia held after the last line of the last house bill that
                            ' has lines. It can show 0 when that house bill has no USD line.
                            DataGridView1.Item("Column4", 7).Value = FormatNumber(tigia.ToString, 0)
                        Next
                    End If
                    DataGridView1.Item("Column4", Y).Value = detail
                    DataGridView1.Item("Column5", Y).Value = FormatNumber(usdcost.ToString, 2)
                    DataGridView1.Item("Column6", Y).Value = FormatNumber(vndcost.ToString, 2)
                    ' Shows this house bill's last converted USD rate, or 0 when it has no USD
                    ' line.
                    DataGridView1.Item("Column7", Y).Value = FormatNumber(tigia.ToString, 0)

                    ' Running Debit totals across house bills; they feed the first Total row and
                    ' the gross-profit row.
                    tongvnd = tongvnd + vndcost
                    tongusd = tongusd + usdcost
                    j = j + 1


                Next
            End If

            'Tong USD sell
            DataGridView1.Rows.Add(1)
            Y = DataGridView1.RowCount - 2
            DataGridView1.Item("Column4", Y).Value = "Total"
            ' The USD total keeps two decimals, while the VND total is rounded to whole units.
            DataGridView1.Item("Column5", Y).Value = FormatNumber(tongusd, 2)
            DataGridView1.Item("Column6", Y).Value = FormatNumber(tongvnd, 0)
            DataGridView1.Rows(Y).DefaultCellStyle.ForeColor = Color.Red
            '============================================================

            'Luong CashOut
            DataGridView1.Rows.Add(1)
            Y = DataGridView1.RowCount - 2
            DataGridView1.Item("Column2", Y).Value = "EXPENSE (EXCLUDED TAX)"
            DataGridView1.Rows(Y).DefaultCellStyle.BackColor = Color.FromArgb(0, 0, 0)
            DataGridView1.Rows(Y).DefaultCellStyle.ForeColor = Color.White
            Dim j1 As Integer = 0
            rowColor = -25281
            If ds.Tables(0).Rows.Count > 0 Then
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    Dim mysql1 As String = ""
                    Dim ds1 As New DataSet
                    Dim detail As String = ""
                    Dim usdcost As Double = 0, vndcost As Double = 0
                    Dim usdsale As Double = 0, vndsale As Double = 0
                    Dim tigia As Double = 0

                    ' Repeats the per-house-bill query but keeps only Credit lines and adds the
                    ' customer join, so each row can show the company name.
                    mysql1 = "select * from inboundfreight left join charge on inboundfreight.itemid =charge.charge_id left join customer on inboundfreight.customerid=customer.customer_id where inboundid='" & SqlValue(ds.Tables(0).Rows(i)("blib_id").ToString) & "' and DebitCredit='Credit'"
                    ds1 = ReadDataSet(mysql1)
                    If ds1.Tables(0).Rows.Count > 0 Then
                        For x = 0 To ds1.Tables(0).Rows.Count - 1

                            ' One grid row per Credit line, unlike the Debit section above, which
                            ' has one row per house bill.
                            DataGridView1.Rows.Add(1)
                            Y = DataGridView1.RowCount - 2
                            DataGridView1.Rows(Y).DefaultCellStyle.BackColor = Color.FromArgb(0, 0, 255)
                            DataGridView1.Rows(Y).DefaultCellStyle.ForeColor = Color.White
                            Dim dscheck As New DataSet
                            Dim sqlcheck As String
                            ' Looks up the tax invoice by house bill number. When one exists, its
                            ' invoice number replaces the invoice date written into Column3 just
                            ' below.
                            sqlcheck = "select * from taxinvoice where billnumber='" & SqlValue(ds.Tables(0).Rows(i)("hbl").ToString) & "'"
                            dscheck = ReadDataSet(sqlcheck)
                            DataGridView1.Item("Column3", Y).Value = ds1.Tables(0).Rows(x)("ngayhoadon").ToString
                            If dscheck.Tables(0).Rows.Count > 0 Then
                                DataGridView1.Item("Column3", Y).Value = dscheck.Tables(0).Rows(0)("invoiceno").ToString
                            End If
                            ' j1 keeps counting across house bills, so Credit rows are numbered 1,
                            ' 2, 3… for the whole reference.
                            DataGridView1.Item("Column1", Y).Value = j1 + 1
                            DataGridView1.Item("Column2", Y).Value = ds1.Tables(0).Rows(x)("company").ToString
                            DataGridView1.Item("Column4", Y).Value = ds1.Tables(0).Rows(x)("charge_code").ToString
                            ' FormatNumber throws on an empty or non-numeric amount; the catch
                            ' leaves that cell blank and lets the row continue.
                            Try
                                DataGridView1.Item("Column5", Y).Value = FormatNumber(ds1.Tables(0).Rows(x)("pricetruocthue").ToString, 2)
                            Catch ex As Exception

                            End Try
                            Try
                                DataGridView1.Item("Column6", Y).Value = FormatNumber(ds1.Tables(0).Rows(x)("pricenotaxvnd").ToString, 0)
                            Catch ex As Exception

                            End Try
                            ' The rate is shown as raw text, not formatted like the amounts.
                            DataGridView1.Item("Column7", Y).Value = ds1.Tables(0).Rows(x)("tigia").ToString
                            Try
                                ' Every Credit line's pricetruocthue is added to usdsell whatever
                                ' its currency, whereas the Debit section counts USD amounts from
                                ' USD lines only.
                                usdsell = usdsell + ds1.Tables(0).Rows(x)("pricetruocthue").ToString
                            Catch ex As Exception

                            End Try
                            Try
                                vndsell = vndsell + ds1.Tables(0).Rows(x)("pricenotaxvnd").ToString
                            Catch ex As Exception

                            End Try
                            j1 = j1 + 1
                        Next
                    End If
                Next
            End If

            'Tong USD sell
            DataGridView1.Rows.Add(1)
            Y = DataGridView1.RowCount - 2
            DataGridView1.Item("Column4", Y).Value = "Total"
            DataGridView1.Item("Column5", Y).Value = FormatNumber(usdsell, 2)
            DataGridView1.Item("Column6", Y).Value = FormatNumber(vndsell, 0)
            DataGridView1.Rows(Y).DefaultCellStyle.ForeColor = Color.Red

            'Tong cashin - cash out
            DataGridView1.Rows.Add(1)
            Y = DataGridView1.RowCount - 2
            DataGridView1.Item("Column4", Y).Value = "GROSS PROFIT"
            ' Example: Debit totals of 1,200 USD and 30,000,000 VND, with Credit totals of 900 USD
            ' and 22,000,000 VND, show 300.00 and 8,000,000.
            DataGridView1.Item("Column5", Y).Value = FormatNumber(tongusd - usdsell, 2)
            DataGridView1.Item("Column6", Y).Value = FormatNumber(tongvnd - vndsell, 0)
            DataGridView1.Rows(Y).DefaultCellStyle.ForeColor = Color.Red
            '================ KIEM tra =========================
            DataGridView1.Rows.Add(2)
            Y = DataGridView1.RowCount - 2
            DataGridView1.Item("Column2", Y).Value = "REPORTED BY"
            DataGridView1.Item("Column3", Y).Value = "CONFIRMED BY"
            DataGridView1.Item("Column5", Y).Value = "VERIFIED BY"
            DataGridView1.Item("Column7", Y).Value = "CHECKED BY"

            ' Adds four rows and fills only the last, leaving three blank rows for signatures
            ' between the headings and the names.
            DataGridView1.Rows.Add(4)
            Y = DataGridView1.RowCount - 2
            ' The reporter is the logged-in user; the other three columns hold fixed names.
            DataGridView1.Item("Column2", Y).Value = getUserName(strUserId)
            DataGridView1.Item("Column3", Y).Value = "Tran Bich"
            DataGridView1.Item("Column5", Y).Value = "Wang Jun"
            DataGridView1.Item("Column7", Y).Value = "Pham Van Duc"
            Call InsertAutoNumberToGrid(DataGridView1)
            '===================================================

        Catch ex As Exception
            ' Any failure shows its description, and the grid keeps whatever rows were written
            ' before the error.
            DisplayMessage(True, Err.Description, "", vbExclamation + vbOKOnly)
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
                ' Export is skipped when the grid has no rows besides the new-row placeholder.
                If GridIsEmpty(DataGridView1) Then Exit Sub
                Call ExportExecel(DataGridView1, Me)
            Catch ex As Exception
                MsgBox(msgErr(Me, ex.Message, ""))
            End Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            Try
                ' Clears the current choice before reloading, so a stale reference cannot be
                ' reported with new dates.
                cboMBL.Text = ""
                cboMBL.Items.Clear()
                Dim str As String
                ' ref is used both as the shown text and as the value of each combo item.
                Dim field As String = "ref"
                Dim value As String = "ref"
                Dim i As Integer
                Dim sql As String
                ' Sale users see only their own shipments, sale managers see their team's
                ' shipments, and every other department sees all continued shipments in the date
                ' range.
                If gDepartment = "Sale" Then
                    ' Both bounds are the picked dates at midnight, joined in as yyyyMMdd.
                    ' BETWEEN includes both ends. ref is used as both display
                    ' field and value.
                    sql = "Select distinct ref,ref From inbound where convert(datetime,eta) between '" & Me.dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & Me.dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and Continued=1 and salecode='" & SqlValue(strUserId) & "'"
                    loadDataToObject(cboMBL, sql, field, value)
                    cboMBL.Enabled = True
                ElseIf gDepartment = "SaleManager" Then
                    Dim ds As New DataSet
                    sql = "Select distinct ref,ref From inbound where convert(datetime,eta) between '" & Me.dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & Me.dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and Continued=1 "
                    ' The team is every user whose manager1 is the current user; their usr values
                    ' become the salecode terms.
                    str = "select * from userlist where manager1='" & SqlValue(strUserId) & "' "
                    ds = ReadDataSet(str)
                    If ds.Tables(0).Rows.Count > 0 Then
                        If ds.Tables(0).Rows.Count > 1 Then
                            For i = 0 To ds.Tables(0).Rows.Count - 1
                                If i = 0 Then
                                    ' Opens a parenthesised OR group so that the salecode
                                    ' alternatives do not split the date and Continued conditions
                                    ' already in the WHERE clause.
                                    sql = sql & " and (salecode = '" & SqlValue(ds.Tables(0).Rows(i)("usr").ToString) & "'"
                                Else
                                    sql = sql & " or salecode = '" & SqlValue(ds.Tables(0).Rows(i)("usr").ToString) & "'"
                                End If
                            Next
                        Else
                            ' A single team member gets the same opening term with no OR after it.
                            For i = 0 To ds.Tables(0).Rows.Count - 1
                                sql = sql & " and (salecode = '" & SqlValue(ds.Tables(0).Rows(i)("usr").ToString) & "'"
                            Next
                        End If
                    End If
                    ' Closes the group opened by the first salecode term.
                    sql = sql & ")"
                    loadDataToObject(cboMBL, sql, field, value)
                    cboMBL.Enabled = True
                Else
                    ' The date bounds are formatted with the invariant culture as yyyyMMdd, so the
                    ' SQL text does not depend on the machine's locale.
                    sql = "Select distinct ref,ref From inbound where convert(datetime,eta) between '" & Me.dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & Me.dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and Continued=1 "
                    loadDataToObject(cboMBL, sql, field, value)
                    cboMBL.Enabled = True
                End If

            Catch ex As Exception
                MsgBox(msgErr(Me, ex.Message, ""))
            End Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmtheodoithuchilohang_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Keeps the combo locked until Button4 has loaded references into it.
            cboMBL.Enabled = False
        Catch ex As Exception

        End Try
    End Sub
End Class

''' <summary>
''' Shows a customer statement of account with a running balance and aging totals. On load, the
''' customer combo is filled with continued customers. The search button builds a query from the
''' date range, the I/O/L job-type boxes and either one customer or all customers (chkfromTo). It
''' fills the grid row by row and keeps a cumulative balance, then sums row totals into one-month,
''' two-month and older buckets. The print button stores the chosen customer id in Variable.gSOAID
''' before opening frmPrintSOA. AmountText turns blank amounts into "0" so they can be used as
''' numbers.
''' </summary>
Public Class frmSOA


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Dim My30, My60, My90 As Double
            Dim SQLSerch As String
            Dim ds As New DataSet
            Dim i As Integer
            Dim RowColor As Integer
            Dim row As Integer
            Dim date30, date60 As String

            ' Passed to Color.FromArgb as a packed ARGB value. Each later row gets a value 100
            ' lower, so the row background shifts slightly from row to row.
            RowColor = &HFFFF00FF
            row = 0
            dgdView.Rows.Clear()
            ' Dates are written as yyyyMMdd with the invariant culture, so the literal reads the
            ' same whatever the machine's locale. BETWEEN includes both end days, and ngay is
            ' converted to datetime for both filtering and ordering. Each later branch replaces
            ' this string or exits before the query runs.
            SQLSerch = "select * from soa left join customer on soa.customerid=customer.customer_id where convert(datetime,ngay) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & _
            dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' order by convert(datetime,ngay),company"
            ' With no job type and no range option checked, the query is limited to one customer.
            ' If no customer is picked, the message is shown and the search stops without
            ' running a query.
            If chkI.Checked = False And chkO.Checked = False And chkL.Checked = False And chkfromTo.Checked = False Then
                If cboagencyname.Text = "" Then
                    General.DisplayMessage(True, "Xin chọn khách hàng .!", "", MsgBoxStyle.Exclamation)
                    Exit Sub
                Else
                    ' The id comes from FindValueID on the combo's text, with apostrophes doubled
                    ' before it is placed inside the quoted literal.
                    SQLSerch = "select * from soa left join customer on soa.customerid=customer.customer_id where customerid='" & _
                    Replace(FindValueID(cboagencyname, cboagencyname.Text), "'", "''") & "' and convert(datetime,ngay) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & _
                    dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'   order by convert(datetime,ngay) ,company "
                End If
            End If
            ' Range option alone: every customer in the date range, any job type.
            If chkI.Checked = False And chkO.Checked = False And chkL.Checked = False And chkfromTo.Checked = True Then
                SQLSerch = "select * from soa left join customer on soa.customerid=customer.customer_id where  convert(datetime,ngay) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & _
                    dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'   order by convert(datetime,ngay) ,company "
            End If

            ' With a job type checked, chkfromTo chooses between all customers and the selected
            ' one. The iol filter then narrows the rows to that type.
            If chkI.Checked = True Then
                If chkfromTo.Checked = True Then
                    SQLSerch = "select * from soa left join customer on soa.customerid=customer.customer_id where convert(datetime,ngay) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & _
                         dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and iol='I' order by convert(datetime,ngay), company "
                Else
                    SQLSerch = "select * from soa left join customer on soa.customerid=customer.customer_id where customerid='" & _
                        Replace(FindValueID(cboagencyname, cboagencyname.Text), "'", "''") & "' and convert(datetime,ngay) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & _
                        dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'  and iol='I' order by convert(datetime,ngay) ,company "
                End If
            ElseIf chkO.Checked = True Then
                If chkfromTo.Checked = True Then
                    SQLSerch = "select * from soa left join customer on soa.customerid=customer.customer_id where convert(datetime,ngay) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & _
                           dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and iol='O' order by convert(datetime,ngay) ,company "
                Else
                    SQLSerch = "select * from soa left join customer on soa.customerid=customer.customer_id where customerid='" & _
                       Replace(FindValueID(cboagencyname, cboagencyname.Text), "'", "''") & "' and convert(datetime,ngay) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & _
                       dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'  and iol='O' order by convert(datetime,ngay),company "
                End If

            ElseIf chkL.Checked = True Then
                If chkfromTo.Checked = True Then
                    SQLSerch = "select * from soa left join customer on soa.customerid=customer.customer_id where convert(datetime,ngay) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & _
                           dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and iol='L' order by convert(datetime,ngay) ,company "
                Else
                    SQLSerch = "select * from soa left join customer on soa.customerid=customer.customer_id where customerid='" & _
                      Replace(FindValueID(cboagencyname, cboagencyname.Text), "'", "''") & "' and convert(datetime,ngay) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & _
                      dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'  and iol='L' order by convert(datetime,ngay) ,company "
                End If

            End If
            ' MyBalance runs across all rows in query order, so the balance column is cumulative,
            ' not per customer.
            Dim MyBalance As Double = 0
            Dim Amountdebit As Double = 0
            Dim thuho As Double = 0

            ds = Module_CSCL.ReadDataSet(SQLSerch)
            If ds.Tables(0).Rows.Count > 0 Then
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    ' The grid was cleared above, so row always matches i.
                    dgdView.Rows.Add(1)
                    dgdView.Rows(row).DefaultCellStyle.BackColor = Color.FromArgb(RowColor)
                    dgdView.Rows(row).DefaultCellStyle.ForeColor = Color.Black
                    dgdView.Item("company", row).Value = ds.Tables(0).Rows(i).Item("company").ToString
                    dgdView.Item("ngay", row).Value = ds.Tables(0).Rows(i).Item("ngay").ToString
                    ' If the result has no mblhbl or CUR column, those two cells stay empty and
                    ' the row still loads.
                    Try
                        dgdView.Item("mbl", row).Value = ds.Tables(0).Rows(i).Item("mblhbl").ToString
                        dgdView.Item("CUR", row).Value = ds.Tables(0).Rows(i).Item("CUR").ToString
                    Catch ex As Exception

                    End Try

                    dgdView.Item("sochungtu", row).Value = ds.Tables(0).Rows(i).Item("sochungtu").ToString
                    ' The four amount columns show no decimals, while total and balance use two.
                    ' Blank or null amounts display as 0 through AmountText.
                    dgdView.Item("amountdebit", row).Value = FormatNumber(AmountText(ds.Tables(0).Rows(i).Item("amountdebit")), 0)

                    dgdView.Item("amountcredit", row).Value = FormatNumber(AmountText(ds.Tables(0).Rows(i).Item("amountcredit")), 0)
                    dgdView.Item("chiho", row).Value = FormatNumber(AmountText(ds.Tables(0).Rows(i).Item("chiho")), 0)
                    dgdView.Item("thuho", row).Value = FormatNumber(AmountText(ds.Tables(0).Rows(i).Item("thuho")), 0)
                    Try
                        ' Row total is (debit − credit) + (thuho − chiho). For example, debit 500,
                        ' credit 200, thuho 50 and chiho 20 give 300 + 30 = 330. A next row
                        ' totalling −100 takes the balance from 330 to 230.
                        Amountdebit = AmountText(ds.Tables(0).Rows(i).Item("amountdebit")) - AmountText(ds.Tables(0).Rows(i).Item("amountcredit"))
                    Catch ex As Exception

                    End Try
                    Try
                        thuho = AmountText(ds.Tables(0).Rows(i).Item("thuho")) - AmountText(ds.Tables(0).Rows(i).Item("chiho"))
                    Catch ex As Exception

                    End Try
                    dgdView.Item("total", row).Value = FormatNumber(Amountdebit + thuho, 2)
                    MyBalance = MyBalance + (Amountdebit + thuho)
                    Try
                        dgdView.Item("balance", row).Value = FormatNumber(MyBalance.ToString, 2)
                    Catch ex As Exception

                    End Try
                    RowColor = RowColor - 100
                    row = row + 1
                Next
            End If

            InsertAutoNumberToGrid(dgdView)
            Dim cm As String
            ' Today's date comes from uniqueidentifier.Getdate(). Replacing "12:00:00 AM" strips
            ' the midnight time text before CDate parses these strings again. AddMonths is used,
            ' so the buckets follow calendar months, not a fixed 30 days.
            cm = CDate(uniqueidentifier.Getdate()).Date.ToString.Replace("12:00:00 AM", "")
            date30 = CDate(uniqueidentifier.Getdate()).Date.AddMonths(-1).Date.ToString.Replace("12:00:00 AM", "")
            date60 = CDate(uniqueidentifier.Getdate()).Date.AddMonths(-2).Date.ToString.Replace("12:00:00 AM", "")
            For i = 0 To dgdView.Rows.Count - 1
                ' One-month bucket: from the same day last month through today, both ends
                ' included. The grid's ngay text is parsed again with CDate, so it must be in a
                ' form the current culture accepts.
                If CDate(dgdView.Item("ngay", i).Value).Date >= CDate(date30).Date AndAlso CDate(dgdView.Item("ngay", i).Value).Date <= CDate(cm).Date Then
                    Try
                        My30 += CDbl(dgdView.Item("total", i).Value)
                    Catch ex As Exception

                    End Try
                End If
                ' Two-month bucket: from two months ago up to the day before the one-month start,
                ' so no row is counted twice.
                If CDate(dgdView.Item("ngay", i).Value).Date >= CDate(date60).Date AndAlso CDate(dgdView.Item("ngay", i).Value).Date <= CDate(date30).Date.AddDays(-1) Then
                    Try
                        My60 += CDbl(dgdView.Item("total", i).Value)
                    Catch ex As Exception

                    End Try
                End If
                ' The "90 & over" bucket takes every row before the 60-day start, however old.
                ' Rows dated after today fall in no bucket.
                If CDate(dgdView.Item("ngay", i).Value).Date <= CDate(date60).Date.AddDays(-1) Then
                    Try
                        My90 += CDbl(dgdView.Item("total", i).Value)
                    Catch ex As Exception

                    End Try
                End If
                ' Rewritten on every pass, so after the last row these boxes hold the final sums.
                ' txtcurrent is the sum of the three buckets, which leaves out future-dated rows.
                Try
                    txt30.Text = FormatNumber(My30.ToString, 2)
                    txt60.Text = FormatNumber(My60.ToString, 2)
                    txt90Over.Text = FormatNumber(My90.ToString, 2)
                    txtcurrent.Text = FormatNumber(My30 + My60 + My90, 2)
                Catch ex As Exception

                End Try

            Next

        Catch ex As Exception
            ' Any failure in building, querying or filling stops the search with the exception's
            ' message. Rows already added stay in the grid.
            General.DisplayMessage(True, ex.Message, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>An amount the saving screen left empty (debit notes write no thuho, credit notes no
    ''' amountdebit) counts as 0.</summary>
    Private Function AmountText(ByVal value As Object) As String
        ' DBNull.ToString returns an empty string, so database nulls count as "0" as well. Callers
        ' rely on VB's implicit conversion of the returned string to Double.
        If value.ToString.Trim = "" Then Return "0"
        Return value.ToString
    End Function


    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Try
            ' Closes the form. Any error during close is ignored.
            Me.Close()
        Catch ex As Exception

        End Try

    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' Printing is for a single customer, so with the all-customers option checked it only
            ' asks for a customer and prints nothing.
            If chkfromTo.Checked = True Then
                General.DisplayMessage(True, "Xin chọn khách hàng để in.! ", "", MsgBoxStyle.Exclamation)
            Else
                ' The id is handed over through the shared Variable.gSOAID before frmPrintSOA is
                ' shown.
                Variable.gSOAID = Module_CSCL.FindValueID(cboagencyname, cboagencyname.Text)
                frmPrintSOA.Show()
            End If


        Catch ex As Exception

        End Try
    End Sub


    Private Sub frmSOA_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Fills the combo that FindValueID later reads. Customer_id is the value and Company
            ' the display text, limited to continued=1 customers and sorted by company.
            cboagencyname.Items.Clear()
            Dim valueMember As String = "Customer_id"
            Dim displayMember As String = "Company"
            Dim SQLSt As String

            SQLSt = "Select Customer_id,  company From customer  where continued=1 Order By company"
            ' Load errors are swallowed, leaving the combo empty. A search with no job type then
            ' stops at the "choose a customer" message.
            loadDataToObject_(cboagencyname, SQLSt, valueMember, displayMember)
        Catch ex As Exception

        End Try

    End Sub
End Class

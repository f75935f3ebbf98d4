''' <summary>
''' Builds and summarises a day-by-day cash statement for one bank account. Choosing a bank reads
''' its accountbank row, sets the date pickers, and fills the grid with one row per day: that day's
''' receipt total (phieuthu), payment total (phieuchi) and a running balance that starts from the
''' account's money value, followed by a totals row. Button1 then works only from the filled grid:
''' it reads the opening balance at From, sums receipts and payments from From to To, and takes the
''' closing balance as of To. Button3 exports the grid, and Button2 closes the form.
''' </summary>
Public Class frmbalance

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim count As Integer
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            TextBox4.Text = ""

            '--SoDu khai ki
            count = 0

            Dim first As Integer = 0
            ' Stops two rows short of the end, so the totals row, whose ngay cell holds text that
            ' CDate cannot parse, is never read.
            For i As Integer = 0 To dgdStatement.Rows.Count - 3
                Dim tid As Date = CDate(dgdStatement.Item("ngay", i).Value.ToString).Date
                ' The opening balance is the balance on the day before From: From's balance less
                ' its receipts plus its payments, so From may be the first row. If no row has
                ' From's date, the box stays empty.
                If tid = DateTimePicker1.Value.Date Then
                    ' Worked example: if From's row shows a balance of 1,200, receipts of 300 and
                    ' payments of 100, the opening balance is 1,200 - 300 + 100 = 1,000.
                    TextBox1.Text = FormatNumber(CDbl(dgdStatement.Item("balance", i).Value.ToString) - CDbl(dgdStatement.Item("tongthu", i).Value.ToString) + CDbl(dgdStatement.Item("tongchi", i).Value.ToString), 0)
                End If

                '--So Du Cuoi Ky
                Dim tid2 As Date = CDate(dgdStatement.Item("ngay", i).Value.ToString)
                ' Rows are in ascending date order, so the last matching row wins and the box
                ' shows the latest balance not after To. If To is earlier than every row, the box
                ' stays empty.
                If tid2.Date <= DateTimePicker2.Value.Date Then
                    TextBox4.Text = FormatNumber(dgdStatement.Item("balance", i).Value.ToString, 0)
                End If

                count = count + 1
            Next

            Dim rowID As Integer
            For i As Integer = 0 To dgdStatement.Rows.Count - 3
                Dim tid As Date = CDate(dgdStatement.Item("ngay", i).Value.ToString)
                If tid.Date = DateTimePicker1.Value.Date Then
                    rowID = i
                    Exit For
                End If
            Next

            Dim DebitThu As Double = 0
            Dim debitChi As Double = 0
            For i As Integer = 0 To dgdStatement.Rows.Count - 3
                Dim tid As Date = CDate(dgdStatement.Item("ngay", i).Value.ToString)
                ' Both ends of the range are inclusive, so the receipts and payments on From and
                ' To themselves are counted.
                If tid.Date >= DateTimePicker1.Value.Date And CDate(dgdStatement.Item("ngay", i).Value.ToString).Date <= DateTimePicker2.Value.Date Then
                    DebitThu = DebitThu + CDbl(dgdStatement.Item("tongthu", i).Value.ToString)
                    debitChi = debitChi + CDbl(dgdStatement.Item("tongchi", i).Value.ToString)
                End If
            Next
            TextBox2.Text = FormatNumber(DebitThu, 0)
            TextBox3.Text = FormatNumber(debitChi, 0)

        Catch ex As Exception
            ' A cell that cannot be parsed ends the whole calculation here. Boxes filled before
            ' the failure keep their values, and the rest stay cleared.
            General.DisplayMessage(True, Err.Description, "", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
        End Try
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            ' Exports the grid as it is currently shown, including the totals row.
            ExportXls.ExportExecel(dgdStatement, Me)
        Catch ex As Exception
            General.DisplayMessage(True, Err.Description, "", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
        End Try
    End Sub
    Private Sub cboBank_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBank.SelectedIndexChanged
        Try
            ' An empty bank name returns before any query is run, so the grid keeps its previous
            ' contents.
            If cboBank.Text = "" Then Exit Sub
            Dim ds As New DataSet
            Dim sql As String
            ' Single quotes are doubled so that the bank name stays inside one SQL string literal.
            sql = "select * from accountbank where bank='" & cboBank.Text.Replace("'", "''") & "'"
            ds = ReadDataSet(sql)
            If ds.Tables(0).Rows.Count > 0 Then
                ' From is set to the day before the account's first ngay, so the first built row
                ' has that earlier date and no transactions yet.
                DateTimePicker1.Value = CDate(ds.Tables(0).Rows(0)("ngay").ToString).Date.AddDays(-1)
                ' To is one day after the date from uniqueidentifier.Getdate. The row loop below
                ' leaves out the To date itself, so this extra day keeps that returned date in the
                ' statement.
                DateTimePicker2.Value = CDate(uniqueidentifier.Getdate()).Date.AddDays(1)
            End If


            Try
                sql = "select * from accountbank where bank='" & cboBank.Text.Replace("'", "''") & "' "
                ds = ReadDataSet(sql)
                ' Clearing the grid first lets m, which starts at 0, serve as the index of each
                ' newly added row.
                dgdStatement.Rows.Clear()
                If ds.Tables(0).Rows.Count > 0 Then

                    Dim TienDauKyDB As Double
                    Dim TongThua As Double
                    Dim TongChiSum As Double
                    Dim m As Integer
                    Try
                        ' m is still 0 here, so the starting balance comes from the first
                        ' accountbank row. A missing or non-numeric value starts the balance at 0.
                        TienDauKyDB = CDbl(ds.Tables(0).Rows(m)("money").ToString)
                    Catch ex As Exception
                        TienDauKyDB = 0
                    End Try

                    Dim d As Date
                    d = DateTimePicker1.Value.Date
                    ' Worked example: with From on day 0 and To on day 5, DateDelta is 5, and rows
                    ' are built for days 0 through 4.
                    Dim DateDelta As Integer = CInt(DateTimePicker2.Value.Date.ToOADate - DateTimePicker1.Value.Date.ToOADate)

                    For i As Integer = 0 To DateDelta - 1
                        dgdStatement.Rows.Add(1)
                        dgdStatement.Item("no", m).Value = (i + 1).ToString
                        Try
                            dgdStatement.Item("bank", m).Value = cboBank.Text
                        Catch ex As Exception

                        End Try

                        Try
                            ' The date is stored as text. Button1 converts it back with CDate.
                            dgdStatement.Item("ngay", m).Value = d.Date.ToString
                            Dim dsth As New DataSet
                            ' The yyyyMMdd invariant format keeps the date literal the same
                            ' whatever the machine's culture is. Only receipts whose continued
                            ' flag is 1 are counted.
                            Dim sqlTH As String = "select * from phieuthu where convert(datetime,ngay)='" & d.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and continued=1 and bank='" & cboBank.Text.Replace("'", "''") & "' "
                            dsth = ReadDataSet(sqlTH)
                            Dim tongth As Double = 0
                            If dsth.Tables(0).Rows.Count > 0 Then
                                For j As Integer = 0 To dsth.Tables(0).Rows.Count - 1
                                    ' A receipt or payment with no amount adds nothing.
                                    Try
                                        tongth = tongth + CDbl(dsth.Tables(0).Rows(j)("sotien").ToString)
                                    Catch ex As Exception

                                    End Try
                                Next
                            End If
                            ' If formatting fails, the cell shows 0 and neither the running total
                            ' nor the balance includes that day's receipts.
                            Try
                                dgdStatement.Item("tongthu", m).Value = FormatNumber(tongth.ToString, 0)
                                TongThua = TongThua + tongth
                                TienDauKyDB = TienDauKyDB + tongth
                            Catch ex As Exception
                                dgdStatement.Item("tongthu", m).Value = 0
                            End Try

                            Dim dsch As New DataSet
                            Dim sqlCH As String = "select * from phieuchi where convert(datetime,ngay)='" & d.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and continued=1 and bank='" & cboBank.Text.Replace("'", "''") & "' "
                            dsch = ReadDataSet(sqlCH)
                            Dim tongch As Double = 0
                            If dsch.Tables(0).Rows.Count > 0 Then
                                For j As Integer = 0 To dsch.Tables(0).Rows.Count - 1
                                    Try
                                        tongch = tongch + CDbl(dsch.Tables(0).Rows(j)("sotien").ToString)
                                    Catch ex As Exception

                                    End Try
                                Next
                            End If
                            Try
                                dgdStatement.Item("tongchi", m).Value = FormatNumber(tongch.ToString, 0)
                                TongChiSum = TongChiSum + tongch
                                ' Worked example: a starting money value of 1,000 with day
                                ' receipts of 300 and payments of 100 gives a balance of 1,200 on
                                ' that row. The next row starts from 1,200.
                                TienDauKyDB = TienDauKyDB - tongch
                            Catch ex As Exception
                                dgdStatement.Item("tongchi", m).Value = 0
                            End Try
                        Catch ex As Exception

                        End Try
                        d = d.AddDays(1)
                        ' The balance is written after d has moved on, but it holds the totals of
                        ' the row just built.
                        dgdStatement.Item("balance", m).Value = FormatNumber(TienDauKyDB.ToString, 0)


                        m = m + 1
                    Next

                    ' The extra row holds the totals for the whole range. m now points at it,
                    ' because the loop leaves m one past the last day row.
                    dgdStatement.Rows.Add(1)

                    Try
                        ' A digit count of -1 formats with the regional default number of
                        ' decimals, unlike the day rows, which use 0.
                        dgdStatement.Item("tongchi", m).Value = FormatNumber(TongChiSum, -1)
                    Catch ex As Exception
                    End Try
                    Try

                        dgdStatement.Item("tongthu", m).Value = FormatNumber(TongThua, -1)
                    Catch ex As Exception
                    End Try
                    dgdStatement.Item("ngay", m).Value = "Tổng cộng"

                End If
                InsertAutoNumberToGrid(dgdStatement)
            Catch ex As Exception
                General.DisplayMessage(True, Err.Description, "", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            End Try
        Catch ex As Exception
            General.DisplayMessage(True, Err.Description, "", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
        End Try

    End Sub
    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click

    End Sub
End Class

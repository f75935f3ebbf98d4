''' <summary>
''' Builds a receivables report in the grid dgData, listing each shipment's debit total, the
''' receipts recorded against its bill number, and the balance still owed. cmdOk_Click selects
''' shipments by a date range. Button1_Click selects them by a text search. Both run the same three
''' passes: outbound, then inbound, then logistics. Each pass writes a shaded header row per
''' shipment, one row per receipt, and a red Sub Total row. All queries go through ReadDataSet, with
''' text values passed through EscapeSql first. cmdexcel_Click exports whatever the grid currently
''' holds.
''' </summary>
Public Class frmCongnoPhieuthu

    ''' <summary>
    ''' Doubles every single quote so a value such as O'Neil stays inside the quoted SQL literal it
    ''' is joined into. Nothing is returned as Nothing, which VB's &amp; operator then joins as an
    ''' empty string.
    ''' </summary>
    Private Function EscapeSql(ByVal value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Fills the grid with shipments whose sailing date (outbound, logistics) or ETA (inbound)
    ''' falls in the picked range. Each shipment's debit lines are summed into tongdebit, then set
    ''' against its receipts.
    ''' </summary>
    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' Any exception ends the fill with a message and leaves whatever rows were already added.
        ' For example, a shipment whose summed price is NULL makes CDbl("") throw here.
        Try
            Dim i As Integer
            Dim total, totalall As Double
            Dim rowaddno As Integer

            Dim mysql As String

            Dim ds, dsphieuthu As New DataSet
            ' The starting shade is alpha FF, red FF, green 00, blue FF. Each header subtracts 100
            ' from this Integer, so blue goes 255, 155, 55, and the next step borrows into green,
            ' giving FFFEFFD3. The variable is not reset between passes, so the shading carries on
            ' from one section to the next.
            Dim rowColor As Integer = &HFFFF00FF
            'Outbound

            mysql = "select blob_id,mblmawb,sum(price) as tongdebit from outboundfreight left join outbound on outbound.blob_id=outboundfreight.outboundid where convert(datetime,sailingdate) between '" & dtpFromETD.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpToETD.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and debitcredit='Debit' group by blob_id,mblmawb "
            ' The dates are joined in as yyyyMMdd text, which the server reads the same way
            ' whatever its day/month order. BETWEEN includes both ends, and
            ' .Date puts each bound at midnight.
            ds = ReadDataSet(mysql)
            ' The grid is cleared only here, before the first pass. The inbound and logistics
            ' passes append below the outbound rows.
            dgData.Rows.Clear()
            If ds.Tables(0).Rows.Count > 0 Then
                For i = 0 To ds.Tables(0).Rows.Count - 1

                    dgData.Rows.Add(1)
                    total = 0
                    ' Rows.Add inserts above the grid's new-row placeholder, which stays last. So
                    ' the row just added sits at RowCount - 2. If the placeholder were turned off,
                    ' this index would point one row too high.
                    rowaddno = dgData.RowCount - 2
                    dgData.Rows(rowaddno).DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(rowColor)
                    dgData.Rows(rowaddno).DefaultCellStyle.ForeColor = Color.Black
                    ' The header number is the zero-based position of the shipment within this
                    ' pass, so it restarts at 0 in each section.
                    dgData("no", rowaddno).Value = i.ToString
                    dgData("hbl", rowaddno).Value = ds.Tables(0).Rows(i)("mblmawb").ToString
                    dgData("debit", rowaddno).Value = FormatNumber(ds.Tables(0).Rows(i)("tongdebit").ToString, 2)
                    ' The debit total is kept in totalall so the Sub Total row can subtract the
                    ' receipts from it after they are listed.
                    totalall = CDbl(ds.Tables(0).Rows(i)("tongdebit").ToString)
                    Dim dsref As New DataSet
                    Dim sqlref As String
                    ' Only the first outbound row with this bill number supplies the ref column.
                    ' If none matches, the cell stays empty.
                    sqlref = "select * from outbound where mblmawb ='" & EscapeSql(ds.Tables(0).Rows(i)("mblmawb").ToString) & "'"
                    dsref = ReadDataSet(sqlref)
                    If dsref.Tables(0).Rows.Count > 0 Then
                        dgData("ref", rowaddno).Value = dsref.Tables(0).Rows(0)("ref").ToString
                    End If

                    ' Steps the shade once per shipment, so the next header gets a slightly
                    ' different background.
                    rowColor = rowColor - 100
                    Dim sqlphieuthu As String
                    ' Receipts are matched by bill number alone, with continued=1. They are not
                    ' tied to blob_id.
                    sqlphieuthu = "select * from phieuthu where billno='" & EscapeSql(ds.Tables(0).Rows(i)("mblmawb").ToString) & "' and continued=1  "
                    dsphieuthu = ReadDataSet(sqlphieuthu)

                    ' Receipt rows begin directly below the header. rowaddno then always points at
                    ' the row the next Add will create.
                    rowaddno = rowaddno + 1

                    If dsphieuthu.Tables(0).Rows.Count > 0 Then
                        For j As Integer = 0 To dsphieuthu.Tables(0).Rows.Count - 1
                            ' Each Add inserts above the placeholder, at index rowaddno. The cells
                            ' written just after this land on that new row.
                            dgData.Rows.Add(1)
                            dgData("no", rowaddno).Value = j + 1
                            ' Each cell has its own Try, so a missing column or bad value blanks
                            ' only that cell and the remaining receipt fields still fill.
                            Try
                                dgData("invoiceno", rowaddno).Value = dsphieuthu.Tables(0).Rows(j)("sophieuthu").ToString
                            Catch ex As Exception
                            End Try
                            Try
                                dgData("dateinvoice", rowaddno).Value = dsphieuthu.Tables(0).Rows(j)("ngay").ToString
                            Catch ex As Exception
                            End Try
                            Try
                                ' FormatNumber and CDbl read the same text. When the amount is
                                ' NULL or not numeric, FormatNumber throws first. The cell stays
                                ' blank and the amount is left out of total.
                                dgData("sotien", rowaddno).Value = FormatNumber(dsphieuthu.Tables(0).Rows(j)("sotien").ToString, 2)
                                total = total + CDbl(dsphieuthu.Tables(0).Rows(j)("sotien").ToString)
                            Catch ex As Exception
                            End Try

                            rowaddno = rowaddno + 1
                        Next
                    End If
                    ' After the loop, rowaddno is one past the last receipt row, or one past the
                    ' header when there were no receipts. The Sub Total row is created there.
                    dgData.Rows.Add(1)
                    dgData("hbl", rowaddno).Value = "Sub Total"
                    dgData("debit", rowaddno).Value = FormatNumber(totalall, 2)
                    dgData("sotien", rowaddno).Value = FormatNumber(total, 2)
                    ' The balance is debit minus receipts. For example, a debit of 1,500 with
                    ' receipts of 1,000 and 200 shows 1,200.00 received and 300.00 outstanding. It
                    ' goes negative when receipts exceed the debit.
                    dgData("sotienphaithu", rowaddno).Value = FormatNumber(totalall - total, 2)
                    ' Red text marks the Sub Total row apart from the black header and the default
                    ' receipt rows.
                    dgData.Rows(rowaddno).DefaultCellStyle.ForeColor = Color.Red
                Next
            End If

            'Inbound
            mysql = "select blib_id,hbl,sum(price) as tongdebit from inboundfreight left join inbound on inbound.blib_id=inboundfreight.inboundid where convert(datetime,ETA) between '" & dtpFromETD.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpToETD.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and debitcredit='Debit' group by blib_id,hbl "
            ' The inbound pass filters on ETA and groups by hbl. Its results append below the
            ' outbound rows, because the grid is not cleared again.
            ds = ReadDataSet(mysql)
            If ds.Tables(0).Rows.Count > 0 Then
                For i = 0 To ds.Tables(0).Rows.Count - 1

                    dgData.Rows.Add(1)
                    total = 0
                    ' The same placeholder rule applies: the header just added sits one row above
                    ' the last row.
                    rowaddno = dgData.RowCount - 2
                    dgData.Rows(rowaddno).DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(rowColor)
                    dgData.Rows(rowaddno).DefaultCellStyle.ForeColor = Color.Black
                    ' The numbering restarts at 0 for the inbound section.
                    dgData("no", rowaddno).Value = i.ToString
                    dgData("hbl", rowaddno).Value = ds.Tables(0).Rows(i)("hbl").ToString
                    dgData("debit", rowaddno).Value = FormatNumber(ds.Tables(0).Rows(i)("tongdebit").ToString, 2)
                    Dim dsref As New DataSet
                    Dim sqlref As String
                    ' The ref column comes from the first inbound row whose hbl equals this
                    ' group's hbl.
                    sqlref = "select * from inbound where hbl ='" & EscapeSql(ds.Tables(0).Rows(i)("hbl").ToString) & "'"
                    dsref = ReadDataSet(sqlref)
                    If dsref.Tables(0).Rows.Count > 0 Then
                        dgData("ref", rowaddno).Value = dsref.Tables(0).Rows(0)("ref").ToString
                    End If
                    ' Here totalall is set after the ref lookup rather than before it. Only its
                    ' value at the Sub Total row matters.
                    totalall = CDbl(ds.Tables(0).Rows(i)("tongdebit").ToString)

                    ' The shade continues from where the outbound pass left it, so inbound headers
                    ' do not repeat outbound colours.
                    rowColor = rowColor - 100
                    Dim sqlphieuthu As String
                    ' Inbound receipts are looked up by the house bill number.
                    sqlphieuthu = "select * from phieuthu where billno='" & EscapeSql(ds.Tables(0).Rows(i)("hbl").ToString) & "'  and continued=1  "
                    dsphieuthu = ReadDataSet(sqlphieuthu)

                    rowaddno = rowaddno + 1

                    If dsphieuthu.Tables(0).Rows.Count > 0 Then
                        For j As Integer = 0 To dsphieuthu.Tables(0).Rows.Count - 1
                            dgData.Rows.Add(1)
                            dgData("no", rowaddno).Value = j + 1
                            Try
                                dgData("invoiceno", rowaddno).Value = dsphieuthu.Tables(0).Rows(j)("sophieuthu").ToString
                            Catch ex As Exception
                            End Try
                            Try
                                dgData("dateinvoice", rowaddno).Value = dsphieuthu.Tables(0).Rows(j)("ngay").ToString
                            Catch ex As Exception
                            End Try
                            Try
                                dgData("sotien", rowaddno).Value = FormatNumber(dsphieuthu.Tables(0).Rows(j)("sotien").ToString, 2)
                                total = total + CDbl(dsphieuthu.Tables(0).Rows(j)("sotien").ToString)
                            Catch ex As Exception
                            End Try

                            ' Advancing after each receipt keeps the Sub Total row directly below
                            ' the last receipt.
                            rowaddno = rowaddno + 1
                        Next
                    End If
                    dgData.Rows.Add(1)
                    dgData("hbl", rowaddno).Value = "Sub Total"
                    dgData("debit", rowaddno).Value = FormatNumber(totalall, 2)
                    dgData("sotien", rowaddno).Value = FormatNumber(total, 2)
                    ' For example, a debit of 800 with no receipts gives total 0, so 800.00 is
                    ' shown as still owed.
                    dgData("sotienphaithu", rowaddno).Value = FormatNumber(totalall - total, 2)
                    dgData.Rows(rowaddno).DefaultCellStyle.ForeColor = Color.Red
                Next
            End If
            'Logistics

            mysql = "select blob_id,ref,sum(price) as tongdebit from Logisticsfreight left join Logistics on Logistics.blob_id=Logisticsfreight.Logisticsid where convert(datetime,sailingdate) between '" & dtpFromETD.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpToETD.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and debitcredit='Debit' group by blob_id,ref "
            ' The logistics pass groups by ref. Ref serves as both the display key and the receipt
            ' bill number.
            ds = ReadDataSet(mysql)
            If ds.Tables(0).Rows.Count > 0 Then
                For i = 0 To ds.Tables(0).Rows.Count - 1

                    dgData.Rows.Add(1)
                    total = 0
                    rowaddno = dgData.RowCount - 2
                    dgData.Rows(rowaddno).DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(rowColor)
                    dgData.Rows(rowaddno).DefaultCellStyle.ForeColor = Color.Black
                    dgData("no", rowaddno).Value = i.ToString
                    ' For logistics, the hbl column shows the ref value, since this pass has no
                    ' separate bill number.
                    dgData("hbl", rowaddno).Value = ds.Tables(0).Rows(i)("ref").ToString
                    Dim dsref As New DataSet
                    Dim sqlref As String
                    sqlref = "select * from logistics where ref ='" & EscapeSql(ds.Tables(0).Rows(i)("ref").ToString) & "'"
                    dsref = ReadDataSet(sqlref)
                    If dsref.Tables(0).Rows.Count > 0 Then
                        ' The lookup matches on ref itself, so this cell repeats the ref already
                        ' shown in the hbl column whenever a row is found.
                        dgData("ref", rowaddno).Value = dsref.Tables(0).Rows(0)("ref").ToString
                    End If
                    ' The debit is written after the ref lookup here. This only changes the order
                    ' in which cells are set on the header row.
                    dgData("debit", rowaddno).Value = FormatNumber(ds.Tables(0).Rows(i)("tongdebit").ToString, 2)
                    totalall = CDbl(ds.Tables(0).Rows(i)("tongdebit").ToString)

                    rowColor = rowColor - 100
                    Dim sqlphieuthu As String
                    ' Logistics receipts are matched on ref, with continued=1.
                    sqlphieuthu = "select * from phieuthu where billno='" & EscapeSql(ds.Tables(0).Rows(i)("ref").ToString) & "'  and continued=1  "
                    dsphieuthu = ReadDataSet(sqlphieuthu)

                    rowaddno = rowaddno + 1

                    If dsphieuthu.Tables(0).Rows.Count > 0 Then
                        For j As Integer = 0 To dsphieuthu.Tables(0).Rows.Count - 1
                            dgData.Rows.Add(1)
                            dgData("no", rowaddno).Value = j + 1
                            Try
                                dgData("invoiceno", rowaddno).Value = dsphieuthu.Tables(0).Rows(j)("sophieuthu").ToString
                            Catch ex As Exception
                            End Try
                            Try
                                dgData("dateinvoice", rowaddno).Value = dsphieuthu.Tables(0).Rows(j)("ngay").ToString
                            Catch ex As Exception
                            End Try
                            Try
                                dgData("sotien", rowaddno).Value = FormatNumber(dsphieuthu.Tables(0).Rows(j)("sotien").ToString, 2)
                                total = total + CDbl(dsphieuthu.Tables(0).Rows(j)("sotien").ToString)
                            Catch ex As Exception
                            End Try

                            rowaddno = rowaddno + 1
                        Next
                    End If
                    ' The Sub Total row is added after the receipts, at the index left by the last
                    ' increment.
                    dgData.Rows.Add(1)
                    dgData("hbl", rowaddno).Value = "Sub Total"
                    dgData("debit", rowaddno).Value = FormatNumber(totalall, 2)
                    dgData("sotien", rowaddno).Value = FormatNumber(total, 2)
                    dgData("sotienphaithu", rowaddno).Value = FormatNumber(totalall - total, 2)
                    dgData.Rows(rowaddno).DefaultCellStyle.ForeColor = Color.Red
                Next
            End If
            ' Called once, after all three passes have written their rows.
            InsertAutoNumberToGrid(dgData)
        Catch ex As Exception
            ' Reached by any failure outside the per-cell Try blocks, such as a query error or an
            ' unreadable tongdebit. Rows added before the failure remain in the grid.
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub


    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Try
            ' Closes the form. Any exception raised while closing is swallowed.
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdexcel.Click
        Try
            ' Export is skipped when the grid has no rows besides the new-row placeholder.
            If GridIsEmpty(dgData) Then Exit Sub
            ' Hands the grid and this form to the shared export routine.
            ExportExecel(dgData, Me)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try

    End Sub
    Sub QueryAgency()

        ' Any runtime error in the body jumps to the label below and is shown as a message.
        On Error GoTo LoadAgency_err

        ' Exit Sub keeps normal flow from falling through into the error handler.
        Exit Sub
LoadAgency_err:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Sub GroupBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox3.Enter

    End Sub

    Private Sub frmBaocaotuanSale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Runs QueryAgency when the form loads. An exception here is ignored and the form
            ' still opens.
            QueryAgency()
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Builds the same three-section report as cmdOk_Click, but selects shipments by matching the
    ''' search text. The date pickers are ignored here.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim i As Integer
            Dim total, totalall As Double
            Dim rowaddno As Integer

            Dim mysql As String

            Dim ds, dsphieuthu As New DataSet
            Dim rowColor As Integer = &HFFFF00FF
            'Outbound

            mysql = "select blob_id,mblmawb,sum(price) as tongdebit from outboundfreight left join outbound on outbound.blob_id=outboundfreight.outboundid where (mblmawb like '%" & EscapeSql(txthbl.Text) & "%' or ref like '%" & EscapeSql(txthbl.Text) & "%') and debitcredit='Debit' group by blob_id,mblmawb "
            ' The search text goes inside LIKE '%...%'. A blank box therefore matches every
            ' non-null mblmawb or ref. Any % or _ typed by the user still acts as a wildcard,
            ' because EscapeSql handles only quotes.
            ds = ReadDataSet(mysql)
            ' The grid is cleared after the outbound query returns, so a failed query leaves the
            ' previous report visible.
            dgData.Rows.Clear()
            If ds.Tables(0).Rows.Count > 0 Then
                For i = 0 To ds.Tables(0).Rows.Count - 1

                    dgData.Rows.Add(1)
                    total = 0
                    ' Here the header row index again relies on the placeholder being the last
                    ' row.
                    rowaddno = dgData.RowCount - 2
                    dgData.Rows(rowaddno).DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(rowColor)
                    dgData.Rows(rowaddno).DefaultCellStyle.ForeColor = Color.Black
                    dgData("no", rowaddno).Value = i.ToString
                    dgData("hbl", rowaddno).Value = ds.Tables(0).Rows(i)("mblmawb").ToString
                    dgData("debit", rowaddno).Value = FormatNumber(ds.Tables(0).Rows(i)("tongdebit").ToString, 2)
                    ' Same role as in cmdOk_Click: the shipment's summed debit, kept for the Sub
                    ' Total row.
                    totalall = CDbl(ds.Tables(0).Rows(i)("tongdebit").ToString)
                    Dim dsref As New DataSet
                    Dim sqlref As String
                    sqlref = "select * from outbound where mblmawb ='" & EscapeSql(ds.Tables(0).Rows(i)("mblmawb").ToString) & "'"
                    dsref = ReadDataSet(sqlref)
                    If dsref.Tables(0).Rows.Count > 0 Then
                        dgData("ref", rowaddno).Value = dsref.Tables(0).Rows(0)("ref").ToString
                    End If

                    rowColor = rowColor - 100
                    Dim sqlphieuthu As String
                    ' Receipts are again joined by bill number only.
                    sqlphieuthu = "select * from phieuthu where billno='" & EscapeSql(ds.Tables(0).Rows(i)("mblmawb").ToString) & "'  and continued=1  "
                    dsphieuthu = ReadDataSet(sqlphieuthu)

                    rowaddno = rowaddno + 1

                    If dsphieuthu.Tables(0).Rows.Count > 0 Then
                        For j As Integer = 0 To dsphieuthu.Tables(0).Rows.Count - 1
                            dgData.Rows.Add(1)
                            dgData("no", rowaddno).Value = j + 1
                            Try
                                dgData("invoiceno", rowaddno).Value = dsphieuthu.Tables(0).Rows(j)("sophieuthu").ToString
                            Catch ex As Exception
                            End Try
                            Try
                                dgData("dateinvoice", rowaddno).Value = dsphieuthu.Tables(0).Rows(j)("ngay").ToString
                            Catch ex As Exception
                            End Try
                            Try
                                dgData("sotien", rowaddno).Value = FormatNumber(dsphieuthu.Tables(0).Rows(j)("sotien").ToString, 2)
                                ' A receipt whose amount cannot be converted is left out of the
                                ' running total.
                                total = total + CDbl(dsphieuthu.Tables(0).Rows(j)("sotien").ToString)
                            Catch ex As Exception
                            End Try

                            rowaddno = rowaddno + 1
                        Next
                    End If
                    dgData.Rows.Add(1)
                    dgData("hbl", rowaddno).Value = "Sub Total"
                    dgData("debit", rowaddno).Value = FormatNumber(totalall, 2)
                    dgData("sotien", rowaddno).Value = FormatNumber(total, 2)
                    ' The outstanding balance for the search result is computed exactly as in the
                    ' date-based report.
                    dgData("sotienphaithu", rowaddno).Value = FormatNumber(totalall - total, 2)
                    dgData.Rows(rowaddno).DefaultCellStyle.ForeColor = Color.Red
                Next
            End If

            'Inbound
            mysql = "select blib_id,hbl,sum(price) as tongdebit from inboundfreight left join inbound on inbound.blib_id=inboundfreight.inboundid where  (hbl like '%" & EscapeSql(txthbl.Text) & "%' or ref like '%" & EscapeSql(txthbl.Text) & "%') and debitcredit='Debit' group by blib_id,hbl "
            ' Inbound shipments match when either hbl or ref contains the search text.
            ds = ReadDataSet(mysql)
            If ds.Tables(0).Rows.Count > 0 Then
                For i = 0 To ds.Tables(0).Rows.Count - 1

                    dgData.Rows.Add(1)
                    total = 0
                    rowaddno = dgData.RowCount - 2
                    dgData.Rows(rowaddno).DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(rowColor)
                    dgData.Rows(rowaddno).DefaultCellStyle.ForeColor = Color.Black
                    dgData("no", rowaddno).Value = i.ToString
                    dgData("hbl", rowaddno).Value = ds.Tables(0).Rows(i)("hbl").ToString
                    dgData("debit", rowaddno).Value = FormatNumber(ds.Tables(0).Rows(i)("tongdebit").ToString, 2)
                    Dim dsref As New DataSet
                    Dim sqlref As String
                    sqlref = "select * from inbound where hbl ='" & EscapeSql(ds.Tables(0).Rows(i)("hbl").ToString) & "'"
                    dsref = ReadDataSet(sqlref)
                    If dsref.Tables(0).Rows.Count > 0 Then
                        dgData("ref", rowaddno).Value = dsref.Tables(0).Rows(0)("ref").ToString
                    End If
                    ' The debit is captured after the ref lookup. The order has no effect on the
                    ' Sub Total.
                    totalall = CDbl(ds.Tables(0).Rows(i)("tongdebit").ToString)

                    ' The shade carries on from the outbound search results.
                    rowColor = rowColor - 100
                    Dim sqlphieuthu As String
                    sqlphieuthu = "select * from phieuthu where billno='" & EscapeSql(ds.Tables(0).Rows(i)("hbl").ToString) & "'  and continued=1  "
                    dsphieuthu = ReadDataSet(sqlphieuthu)

                    rowaddno = rowaddno + 1

                    If dsphieuthu.Tables(0).Rows.Count > 0 Then
                        For j As Integer = 0 To dsphieuthu.Tables(0).Rows.Count - 1
                            dgData.Rows.Add(1)
                            dgData("no", rowaddno).Value = j + 1
                            Try
                                dgData("invoiceno", rowaddno).Value = dsphieuthu.Tables(0).Rows(j)("sophieuthu").ToString
                            Catch ex As Exception
                            End Try
                            Try
                                dgData("dateinvoice", rowaddno).Value = dsphieuthu.Tables(0).Rows(j)("ngay").ToString
                            Catch ex As Exception
                            End Try
                            Try
                                dgData("sotien", rowaddno).Value = FormatNumber(dsphieuthu.Tables(0).Rows(j)("sotien").ToString, 2)
                                total = total + CDbl(dsphieuthu.Tables(0).Rows(j)("sotien").ToString)
                            Catch ex As Exception
                            End Try

                            rowaddno = rowaddno + 1
                        Next
                    End If
                    dgData.Rows.Add(1)
                    dgData("hbl", rowaddno).Value = "Sub Total"
                    dgData("debit", rowaddno).Value = FormatNumber(totalall, 2)
                    dgData("sotien", rowaddno).Value = FormatNumber(total, 2)
                    dgData("sotienphaithu", rowaddno).Value = FormatNumber(totalall - total, 2)
                    dgData.Rows(rowaddno).DefaultCellStyle.ForeColor = Color.Red
                Next
            End If
            'Logistics

            mysql = "select blob_id,ref,sum(price) as tongdebit from Logisticsfreight left join Logistics on Logistics.blob_id=Logisticsfreight.Logisticsid where  (mblmawb like '%" & EscapeSql(txthbl.Text) & "%' or ref like '%" & EscapeSql(txthbl.Text) & "%') and debitcredit='Debit' group by blob_id,ref "
            ' Logistics shipments match on mblmawb or ref, but are still grouped and displayed by
            ' ref.
            ds = ReadDataSet(mysql)
            If ds.Tables(0).Rows.Count > 0 Then
                For i = 0 To ds.Tables(0).Rows.Count - 1

                    dgData.Rows.Add(1)
                    total = 0
                    rowaddno = dgData.RowCount - 2
                    dgData.Rows(rowaddno).DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(rowColor)
                    dgData.Rows(rowaddno).DefaultCellStyle.ForeColor = Color.Black
                    dgData("no", rowaddno).Value = i.ToString
                    ' The hbl column again shows ref for logistics rows.
                    dgData("hbl", rowaddno).Value = ds.Tables(0).Rows(i)("ref").ToString
                    Dim dsref As New DataSet
                    Dim sqlref As String
                    sqlref = "select * from logistics where ref ='" & EscapeSql(ds.Tables(0).Rows(i)("ref").ToString) & "'"
                    dsref = ReadDataSet(sqlref)
                    If dsref.Tables(0).Rows.Count > 0 Then
                        dgData("ref", rowaddno).Value = dsref.Tables(0).Rows(0)("ref").ToString
                    End If
                    dgData("debit", rowaddno).Value = FormatNumber(ds.Tables(0).Rows(i)("tongdebit").ToString, 2)
                    totalall = CDbl(ds.Tables(0).Rows(i)("tongdebit").ToString)

                    rowColor = rowColor - 100
                    Dim sqlphieuthu As String
                    ' Logistics receipts are matched on ref, with continued=1.
                    sqlphieuthu = "select * from phieuthu where billno='" & EscapeSql(ds.Tables(0).Rows(i)("ref").ToString) & "'  and continued=1  "
                    dsphieuthu = ReadDataSet(sqlphieuthu)

                    rowaddno = rowaddno + 1

                    If dsphieuthu.Tables(0).Rows.Count > 0 Then
                        For j As Integer = 0 To dsphieuthu.Tables(0).Rows.Count - 1
                            dgData.Rows.Add(1)
                            dgData("no", rowaddno).Value = j + 1
                            Try
                                dgData("invoiceno", rowaddno).Value = dsphieuthu.Tables(0).Rows(j)("sophieuthu").ToString
                            Catch ex As Exception
                            End Try
                            Try
                                dgData("dateinvoice", rowaddno).Value = dsphieuthu.Tables(0).Rows(j)("ngay").ToString
                            Catch ex As Exception
                            End Try
                            Try
                                dgData("sotien", rowaddno).Value = FormatNumber(dsphieuthu.Tables(0).Rows(j)("sotien").ToString, 2)
                                total = total + CDbl(dsphieuthu.Tables(0).Rows(j)("sotien").ToString)
                            Catch ex As Exception
                            End Try

                            rowaddno = rowaddno + 1
                        Next
                    End If
                    dgData.Rows.Add(1)
                    dgData("hbl", rowaddno).Value = "Sub Total"
                    dgData("debit", rowaddno).Value = FormatNumber(totalall, 2)
                    dgData("sotien", rowaddno).Value = FormatNumber(total, 2)
                    ' Gives each logistics group's Sub Total row its remaining balance.
                    dgData("sotienphaithu", rowaddno).Value = FormatNumber(totalall - total, 2)
                    dgData.Rows(rowaddno).DefaultCellStyle.ForeColor = Color.Red
                Next
            End If
            ' Runs once, after all three sections of search results are in the grid.
            InsertAutoNumberToGrid(dgData)
        Catch ex As Exception
            ' Shows the message for any failure not caught by the per-cell Try blocks. Rows filled
            ' before the failure remain.
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
End Class

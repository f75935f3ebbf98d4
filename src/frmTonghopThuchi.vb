''' <summary>
''' Builds a statement of receipt and payment records (the phieuthu and phieuchi tables) in the
''' dgdStatement grid, exports it to an Excel template, and keeps a per-bank, per-day balance in the
''' accountbank table. cmdOK matches receipt and payment rows to inbound and outbound shipments by
''' bill number and spreads each amount over income or expenditure columns by PTTT and currency.
''' Button1 lists all receipt and payment rows for one bank, then computes a closing balance from
''' the opening balance in txtsodu. DateTimePicker1 loads that opening balance from accountbank, and
''' Button2 stores txtducuoi as a new accountbank row. Every query keeps only rows with continued=1,
''' and both grid-filling paths end with a totals row.
''' </summary>
Public Class frmTonghopThuchi
#Region "Service function"
    ''' <summary>
    ''' Cleared at the start of each cmdOK click, then filled with the HBL of every active inbound
    ''' row.
    ''' </summary>
    Private list As New List(Of String)
    Private Sub dtpto_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpto.ValueChanged

    End Sub
    ''' <summary>
    ''' Fills cbocus with active customers ordered by company. Customer_id is passed as the value
    ''' field and company as the display text, so FindValueID in Button1 can map the chosen text
    ''' back to an id. Any error is shown in a message box and the combo is left as it is.
    ''' </summary>
    Sub QueryAgency()
        On Error GoTo L0
        cbocus.Items.Clear()
        Dim SQLName As String
        Dim comField, dispField As String
        comField = "Customer_id"
        dispField = "Company"
        SQLName = "Select Customer_id,  company From customer  where continued=1" & _
        " Order By company"
        loadDataToObject(cbocus, SQLName, comField, dispField)

        Exit Sub

L0:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Rebuilds the grid in four passes: inbound rows matched to phieuthu by HBL, outbound rows
    ''' matched to phieuthu by mblmawb, then the same two pairings against phieuchi. Each matching
    ''' record adds one grid row. A blank totals row is added last, so all receipt rows come before
    ''' all payment rows.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim ds, ds1 As New DataSet
        Dim i, j As Integer
        Dim m As Integer = 0
        list.Clear()


        Dim sql, sql1, sql2 As String
        Dim strthu, strchi As String
        sql = " select * from inbound where  continued=1"
        sql1 = " select * from Outbound where continued=1"
        Dim phieuthu As New DataSet
        Dim phieuchi As New DataSet

        ds = ReadDataSet(sql)
        ds1 = ReadDataSet(sql1)
        Dim taxinvoice As New DataSet
        Dim tong As Double = 0
        ' The date range applies only when chkFromTo is ticked; otherwise every active record with
        ' the bill number is included.
        m = ds.Tables(0).Rows.Count
        For i = 0 To ds.Tables(0).Rows.Count - 1

            list.Add(ds.Tables(0).Rows(i).Item("HBL").ToString)

        Next
        dgdStatement.Rows.Clear()
        If ds.Tables(0).Rows.Count > 0 Then
            For i = 0 To ds.Tables(0).Rows.Count - 1
                If chkFromTo.Checked = True Then
                    ' Dates are sent as yyyyMMdd text, and both bounds are inclusive. For example,
                    ' a From date of the 1st and a To date of the 31st keep records dated on
                    ' either end.
                    strthu = " select * from phieuthu where ngay >= '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and ngay <= '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and billno='" & SqlText(ds.Tables(0).Rows(i).Item("HBL").ToString) & "' and continued=1 "
                Else
                    strthu = " select * from phieuthu where billno='" & SqlText(ds.Tables(0).Rows(i).Item("HBL").ToString) & "' and continued=1 "

                End If
                phieuthu = ReadDataSet(strthu)

                If phieuthu.Tables(0).Rows.Count > 0 Then
                    For j = 0 To phieuthu.Tables(0).Rows.Count - 1

                        dgdStatement.Rows.Add(1) ' insert a blank row
                        ' Relies on the grid's trailing new-row line. An empty grid has RowCount
                        ' 1; after Rows.Add it is 2, so M2 = 0 is the row just added and not the
                        ' placeholder.
                        Dim M2 As Integer = dgdStatement.RowCount - 2
                        dgdStatement.Item("MBL", M2).Value = ds.Tables(0).Rows(i).Item("MBL").ToString
                        dgdStatement.Item("REFNUMBER", M2).Value = ds.Tables(0).Rows(i).Item("ref").ToString

                        ' The month comes from re-parsing the date's string form with CDate, so it
                        ' follows the current culture's date format.
                        dgdStatement.Item("month", M2).Value = CDate(phieuthu.Tables(0).Rows(j).Item("ngay").ToString).Month
                        dgdStatement.Item("hbl", M2).Value = phieuthu.Tables(0).Rows(j).Item("billno").ToString
                        dgdStatement.Item("RECEIPTNUMBER", M2).Value = phieuthu.Tables(0).Rows(j).Item("sophieuthu").ToString


                        ' Strips a midnight time part from the date text so only the date shows.
                        ' Values with any other time keep their time.
                        dgdStatement.Item("DATEOFISSUERECEIPT", M2).Value = phieuthu.Tables(0).Rows(j).Item("ngay").ToString.Replace("12:00:00 AM", "")
                        ' The remark column holds tigia shown with two decimals, not a free-text
                        ' note.
                        dgdStatement.Item("remark", M2).Value = FormatNumber(phieuthu.Tables(0).Rows(j).Item("tigia").ToString, 2)
                        sql2 = " select * from taxinvoice where phieuthu='" & SqlText(phieuthu.Tables(0).Rows(j).Item("sophieuthu").ToString) & "' and continued=1 "
                        taxinvoice = ReadDataSet(sql2)
                        ' Only the first matching taxinvoice row is used. With no match, the
                        ' invoice cell stays empty.
                        If taxinvoice.Tables(0).Rows.Count > 0 Then dgdStatement.Item("INVOICENUMBER", M2).Value = taxinvoice.Tables(0).Rows(0).Item("invoiceno").ToString

                        If phieuthu.Tables(0).Rows.Count > 0 Then
                            ' PTTT "CK" puts the amount in the bank USD column when currency is
                            ' "USD" and in the bank VND column for any other currency. "TM" always
                            ' goes to the cash VND column, whatever the currency. Any other PTTT
                            ' leaves every amount column empty, and such rows still add 0 to the
                            ' totals.
                            If phieuthu.Tables(0).Rows(j).Item("PTTT").ToString = "CK" Then
                                If phieuthu.Tables(0).Rows(j).Item("currency").ToString = "USD" Then
                                    dgdStatement.Item("incomebybankUSD", M2).Value = FormatNumber(phieuthu.Tables(0).Rows(j).Item("sotien").ToString, 2)


                                Else
                                    dgdStatement.Item("incomebybankVND", M2).Value = FormatNumber(phieuthu.Tables(0).Rows(j).Item("sotien").ToString, 2)

                                End If
                            End If
                            If phieuthu.Tables(0).Rows(j).Item("PTTT").ToString = "TM" Then
                                dgdStatement.Item("incomebycashVND", M2).Value = FormatNumber(phieuthu.Tables(0).Rows(j).Item("sotien").ToString, 2)

                            End If
                        Else

                        End If

                    Next
                End If
            Next
        End If

        ' Outbound records are matched on mblmawb, and that bill number also fills the MBL column.
        If ds1.Tables(0).Rows.Count > 0 Then
            For i = 0 To ds1.Tables(0).Rows.Count - 1
                If chkFromTo.Checked = True Then
                    ' BETWEEN is inclusive at both ends, so this filter keeps the same rows as the
                    ' >= / <= form used for inbound.
                    strthu = " select * from phieuthu where ngay between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and billno='" & SqlText(ds1.Tables(0).Rows(i).Item("mblmawb").ToString) & "' and continued=1 "
                Else
                    strthu = " select * from phieuthu where billno='" & SqlText(ds1.Tables(0).Rows(i).Item("mblmawb").ToString) & "' and continued=1 "
                End If
                phieuthu = ReadDataSet(strthu)
                If phieuthu.Tables(0).Rows.Count > 0 Then
                    For j = 0 To phieuthu.Tables(0).Rows.Count - 1
                        dgdStatement.Rows.Add(1) ' insert a blank row
                        Dim M2 As Integer = dgdStatement.RowCount - 2
                        dgdStatement.Item("MBL", M2).Value = ds1.Tables(0).Rows(i).Item("mblmawb").ToString
                        dgdStatement.Item("REFNUMBER", M2).Value = ds1.Tables(0).Rows(i).Item("ref").ToString
                        dgdStatement.Item("month", M2).Value = CDate(phieuthu.Tables(0).Rows(j).Item("ngay").ToString).Month
                        ' For outbound rows, the HBL column takes hblhawb from the shipment rather
                        ' than billno from the record.
                        dgdStatement.Item("hbl", M2).Value = ds1.Tables(0).Rows(i).Item("hblhawb").ToString
                        dgdStatement.Item("RECEIPTNUMBER", M2).Value = phieuthu.Tables(0).Rows(j).Item("sophieuthu").ToString
                        dgdStatement.Item("DATEOFISSUERECEIPT", M2).Value = phieuthu.Tables(0).Rows(j).Item("ngay").ToString.Replace("12:00:00 AM", "")
                        dgdStatement.Item("remark", M2).Value = FormatNumber(phieuthu.Tables(0).Rows(j).Item("tigia").ToString, 2)
                        sql2 = " select * from taxinvoice where phieuthu='" & SqlText(phieuthu.Tables(0).Rows(j).Item("sophieuthu").ToString) & "' and continued=1 "
                        taxinvoice = ReadDataSet(sql2)
                        If taxinvoice.Tables(0).Rows.Count > 0 Then dgdStatement.Item("INVOICENUMBER", M2).Value = taxinvoice.Tables(0).Rows(0).Item("invoiceno").ToString
                        If phieuthu.Tables(0).Rows.Count > 0 Then
                            If phieuthu.Tables(0).Rows(j).Item("PTTT").ToString = "CK" Then
                                If phieuthu.Tables(0).Rows(j).Item("currency").ToString = "USD" Then
                                    dgdStatement.Item("incomebybankUSD", M2).Value = FormatNumber(phieuthu.Tables(0).Rows(j).Item("sotien").ToString, 2)

                                Else
                                    dgdStatement.Item("incomebybankVND", M2).Value = FormatNumber(phieuthu.Tables(0).Rows(j).Item("sotien").ToString, 2)

                                End If
                            End If
                            If phieuthu.Tables(0).Rows(j).Item("PTTT").ToString = "TM" Then
                                dgdStatement.Item("incomebycashVND", M2).Value = FormatNumber(phieuthu.Tables(0).Rows(j).Item("sotien").ToString, 2)

                            End If
                        Else

                        End If
                    Next
                End If
            Next
        End If

        ' Payment pass for inbound shipments. Its rows feed the EXPENDITURE columns, and the
        ' receipt columns stay empty.
        If ds.Tables(0).Rows.Count > 0 Then
            For i = 0 To ds.Tables(0).Rows.Count - 1
                If chkFromTo.Checked = True Then
                    ' Unlike the phieuthu passes, these dates are joined in through their default
                    ' string form. That form follows the current culture and carries a time part.
                    strchi = " select * from phieuchi where ngay between '" & dtpFrom.Value.Date & "' and '" & dtpto.Value.Date & "' and billno='" & SqlText(ds.Tables(0).Rows(i).Item("HBL").ToString) & "' and continued=1 "

                Else
                    strchi = " select * from phieuchi where billno='" & SqlText(ds.Tables(0).Rows(i).Item("HBL").ToString) & "' and continued=1 "
                End If

                phieuchi = ReadDataSet(strchi)
                If phieuchi.Tables(0).Rows.Count > 0 Then
                    For j = 0 To phieuchi.Tables(0).Rows.Count - 1
                        dgdStatement.Rows.Add(1) ' insert a blank row
                        Dim M2 As Integer = dgdStatement.RowCount - 2
                        dgdStatement.Item("MBL", M2).Value = ds.Tables(0).Rows(i).Item("MBL").ToString
                        dgdStatement.Item("REFNUMBER", M2).Value = ds.Tables(0).Rows(i).Item("ref").ToString
                        dgdStatement.Item("month", M2).Value = CDate(phieuchi.Tables(0).Rows(j).Item("ngay").ToString).Month
                        dgdStatement.Item("hbl", M2).Value = phieuchi.Tables(0).Rows(j).Item("billno").ToString
                        ' The receipt-number column is reused to show sophieuchi.
                        dgdStatement.Item("RECEIPTNUMBER", M2).Value = phieuchi.Tables(0).Rows(j).Item("sophieuchi").ToString
                        dgdStatement.Item("DATEOFISSUERECEIPT", M2).Value = phieuchi.Tables(0).Rows(j).Item("ngay").ToString.Replace("12:00:00 AM", "")
                        dgdStatement.Item("remark", M2).Value = FormatNumber(phieuchi.Tables(0).Rows(j).Item("tigia").ToString, 2)
                        ' Payment rows take the invoice number from chungtu directly; no
                        ' taxinvoice lookup is made for them.
                        dgdStatement.Item("INVOICENUMBER", M2).Value = phieuchi.Tables(0).Rows(j).Item("chungtu").ToString

                        If phieuchi.Tables(0).Rows.Count > 0 Then
                            If phieuchi.Tables(0).Rows(j).Item("PTTT").ToString = "CK" Then
                                If phieuchi.Tables(0).Rows(j).Item("currency").ToString = "USD" Then
                                    dgdStatement.Item("EXPENDITUREbybankUSD", M2).Value = FormatNumber(phieuchi.Tables(0).Rows(j).Item("sotien").ToString, 2)

                                Else
                                    dgdStatement.Item("EXPENDITUREbybankVND", M2).Value = FormatNumber(phieuchi.Tables(0).Rows(j).Item("sotien").ToString, 2)

                                End If
                            End If
                            If phieuchi.Tables(0).Rows(j).Item("PTTT").ToString = "TM" Then
                                dgdStatement.Item("EXPENDITUREBYCASHVND", M2).Value = FormatNumber(phieuchi.Tables(0).Rows(j).Item("sotien").ToString, 2)

                            End If
                        Else

                        End If
                    Next
                End If

            Next
        End If


        ' Payment pass for outbound shipments, matched on mblmawb like the second receipt pass.
        If ds1.Tables(0).Rows.Count > 0 Then
            For i = 0 To ds1.Tables(0).Rows.Count - 1
                If chkFromTo.Checked = True Then
                    strchi = " select * from phieuchi where ngay between '" & dtpFrom.Value.Date & "' and '" & dtpto.Value.Date & "' and billno='" & SqlText(ds1.Tables(0).Rows(i).Item("mblmawb").ToString) & "' and continued=1 "
                Else
                    strchi = " select * from phieuchi where billno='" & SqlText(ds1.Tables(0).Rows(i).Item("mblmawb").ToString) & "' and continued=1 "
                End If

                phieuchi = ReadDataSet(strchi)
                If phieuchi.Tables(0).Rows.Count > 0 Then
                    For j = 0 To phieuchi.Tables(0).Rows.Count - 1
                        dgdStatement.Rows.Add(1) ' insert a blank row
                        Dim M2 As Integer = dgdStatement.RowCount - 2
                        dgdStatement.Item("MBL", M2).Value = ds1.Tables(0).Rows(i).Item("mblmawb").ToString
                        dgdStatement.Item("REFNUMBER", M2).Value = ds1.Tables(0).Rows(i).Item("ref").ToString
                        dgdStatement.Item("month", M2).Value = CDate(phieuchi.Tables(0).Rows(j).Item("ngay").ToString).Month
                        dgdStatement.Item("hbl", M2).Value = ds1.Tables(0).Rows(i).Item("hblhawb").ToString
                        dgdStatement.Item("RECEIPTNUMBER", M2).Value = phieuchi.Tables(0).Rows(j).Item("sophieuchi").ToString
                        dgdStatement.Item("DATEOFISSUERECEIPT", M2).Value = phieuchi.Tables(0).Rows(j).Item("ngay").ToString.Replace("12:00:00 AM", "")
                        dgdStatement.Item("remark", M2).Value = FormatNumber(phieuchi.Tables(0).Rows(j).Item("tigia").ToString, 2)
                        dgdStatement.Item("INVOICENUMBER", M2).Value = phieuchi.Tables(0).Rows(j).Item("chungtu").ToString

                        If phieuchi.Tables(0).Rows.Count > 0 Then
                            If phieuchi.Tables(0).Rows(j).Item("PTTT").ToString = "CK" Then
                                If phieuchi.Tables(0).Rows(j).Item("currency").ToString = "USD" Then
                                    dgdStatement.Item("EXPENDITUREbybankUSD", M2).Value = FormatNumber(phieuchi.Tables(0).Rows(j).Item("sotien").ToString, 2)

                                Else
                                    dgdStatement.Item("EXPENDITUREbybankVND", M2).Value = FormatNumber(phieuchi.Tables(0).Rows(j).Item("sotien").ToString, 2)

                                End If
                            End If
                            If phieuchi.Tables(0).Rows(j).Item("PTTT").ToString = "TM" Then
                                dgdStatement.Item("EXPENDITUREbycashVND", M2).Value = FormatNumber(phieuchi.Tables(0).Rows(j).Item("sotien").ToString, 2)

                            End If
                        Else

                        End If
                    Next
                End If

            Next
        End If

        InsertAutoNumberToGrid(dgdStatement)
        dgdStatement.Refresh()
        ' This extra row becomes the totals row. It is added after numbering, so it is left out of
        ' the auto numbering.
        dgdStatement.Rows.Add(1) ' insert a blank row
        Dim Total As Double = 0
        Dim Totalagency As Double = 0
        Dim TotalcusC As Double = 0
        Dim Totalcusd As Double = 0
        Dim tha As Double = 0
        Dim tho As Double = 0
        ' With the new-row placeholder last, the totals row sits at RowCount - 2.
        Dim M1 As Integer = dgdStatement.RowCount - 2

        ' Stops at Rows.Count - 3 to skip the totals row and the placeholder. For example, 5 data
        ' rows give Rows.Count 7, so the loop reads rows 0 to 4.
        For i = 0 To dgdStatement.Rows.Count - 3
            ' CDbl of an empty cell (Nothing) gives 0. Formatted text such as "1,234.50" is parsed
            ' back under the current culture.
            Total += CDbl(dgdStatement.Item("incomebycashVND", i).Value)
            Totalagency += CDbl(dgdStatement.Item("INCOMEBYBANKUSD", i).Value)
            TotalcusC += CDbl(dgdStatement.Item("INCOMEBYBANKVND", i).Value)

            Totalcusd += CDbl(dgdStatement.Item("EXPENDITUREbycashVND", i).Value)
            tha += CDbl(dgdStatement.Item("EXPENDITUREBYBANKUSD", i).Value)
            tho += CDbl(dgdStatement.Item("EXPENDITUREBYBANKVND", i).Value)
        Next
        ' Totals are written back as two-decimal text in the same columns they were summed from.
        dgdStatement.Item("incomebycashVND", M1).Value = FormatNumber(Total, 2)
        dgdStatement.Item("INCOMEBYBANKUSD", M1).Value = FormatNumber(Totalagency, 2)
        dgdStatement.Item("INCOMEBYBANKVND", M1).Value = FormatNumber(TotalcusC, 2)
        dgdStatement.Item("EXPENDITUREBYCASHVND", M1).Value = FormatNumber(Totalcusd, 2)
        dgdStatement.Item("EXPENDITUREBYBANKUSD", M1).Value = FormatNumber(tha, 2)
        dgdStatement.Item("EXPENDITUREBYBANKVND", M1).Value = FormatNumber(tho, 2)
        ' Labels the totals row in the description column; no data row fills that column on this
        ' path.
        dgdStatement.Item("DECRIPTION", M1).Value = "Total"
    End Sub

    ''' <summary>
    ''' Copies every grid row, including the totals row, into the first sheet of the thuchi.xls
    ''' template, then saves a copy under c:\. Excel is shown while it runs and is closed in the
    ''' Finally block.
    ''' </summary>
    Private Sub cmdBaocao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBaocao.Click
        Dim xlapp As Excel.Application
        Dim xlsheet As Excel.Worksheet
        Dim xlbook As Excel.Workbook
        Dim EofL As String
        Dim fldname() As String = {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", _
                                   "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", _
                                   "U", "V", "W", "X", "Y", "Z"}
        Dim i As Integer
        Dim iRow As Integer = 9
        Dim h As Integer = 3

        Dim k As Integer
        Dim tt As Integer = 3
        Dim j As Integer = 0
        Dim kh As String = ""
        Dim bl As String = ""
        Dim value As String = ""
        Dim total As New DataSet
        Dim m As Integer = 0
        Try
            ' Excel stays visible, so the user sees the template being filled.
            xlapp = New Excel.Application
            xlapp.Visible = True
            Dim qrd1 As New DataSet
            Dim sql, sql1 As String
            Dim cnt1 As Integer
            Dim wbk As Excel.Workbooks = xlapp.Workbooks
            ' The template is read from the application's startup path, so thuchi.xls has to be
            ' there.
            EofL = Option_Renamed.StartupPath & "\thuchi.xls"
            xlbook = wbk.Open(EofL)
            Dim wsheets As Excel.Sheets = xlbook.Worksheets
            xlsheet = wsheets(1)
            If xlsheet Is Nothing Then
                xlapp.Quit()
                Exit Sub
            End If
            ' Writing starts on sheet row 3, leaving the template's first two rows untouched.
            iRow = 9
            tt = 3
            'danh so
            Dim pre As Integer = tt
            cnt1 = 0
            Dim ty As String = ""
            Dim grt As String = ""
            Dim ad As New DataSet
            Dim [not] As Integer = 0
            Dim tk As Integer = 0
            Dim tg As String
            Dim note As New DataSet
            ' RowCount - 2 stops before the new-row placeholder but includes the totals row when
            ' one exists.
            For m = 0 To dgdStatement.RowCount - 2

                ' Trim turns the row number into text, so row 3 gives the cell address "a3".
                xlsheet.Range("a" & Trim(tt)).Value2 = dgdStatement.Item("month", m).Value
                xlsheet.Range("b" & Trim(tt)).Value2 = dgdStatement.Item("code", m).Value
                xlsheet.Range("c" & Trim(tt)).Value2 = dgdStatement.Item("REFNUMBER", m).Value
                xlsheet.Range("d" & Trim(tt)).Value2 = dgdStatement.Item("HBL", m).Value
                xlsheet.Range("e" & Trim(tt)).Value2 = dgdStatement.Item("MBL", m).Value
                xlsheet.Range("f" & Trim(tt)).Value2 = dgdStatement.Item("RECEIPTNUMBER", m).Value
                xlsheet.Range("g" & Trim(tt)).Value2 = dgdStatement.Item("INVOICENUMBER", m).Value
                xlsheet.Range("h" & Trim(tt)).Value2 = dgdStatement.Item("DATEOFISSUERECEIPT", m).Value
                ' DATEOFPAYMENT is never filled by this form's own code, so it goes out as it
                ' stands in the grid.
                xlsheet.Range("i" & Trim(tt)).Value2 = dgdStatement.Item("DATEOFPAYMENT", m).Value
                xlsheet.Range("j" & Trim(tt)).Value2 = dgdStatement.Item("DECRIPTION", m).Value
                ' amountthu and amountchi are filled only by Button1. After a cmdOK run, columns k
                ' and l come out empty, and the cmdOK income and expenditure columns are not
                ' exported.
                xlsheet.Range("k" & Trim(tt)).Value2 = dgdStatement.Item("amountthu", m).Value
                xlsheet.Range("l" & Trim(tt)).Value2 = dgdStatement.Item("amountchi", m).Value

                tt = tt + 1
            Next


            ' Saves the workbook in shared access mode.
            Dim style As Excel.XlSaveAsAccessMode = Excel.XlSaveAsAccessMode.xlShared
            ' The name carries the date and time down to the second. Example: an export on
            ' 17 Dec 2026 at 10:15:42 saves c:\thuchi 20261217101542.xls.
            EofL = "c:\thuchi " & Now.ToString("yyyyMMddHHmmss") & ".xls"
            ' The filled template is saved under the new timestamped name; the template file on
            ' disk is not overwritten.
            xlbook.SaveAs(EofL, , , , , , style)


        Catch ex As Exception
            ' Shows a general message asking to close Excel and retry, then the actual error text.
            MsgBox("Không xuất được file excel" & vbCrLf & " Tắt chương trình Excel nếu đang mở và chạy lại chừơng trình ")
            MsgBox(Err.Description)
        Finally
            ' Runs on success, on error and after the early exit above, so the Excel process is
            ' not left open.
            If xlapp IsNot Nothing Then xlapp.Quit()
        End Try
    End Sub
#End Region
    

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Matches the date pickers' enabled state to the checkbox before first use, then fills the
    ''' customer combo.
    ''' </summary>
    Private Sub frmBaocaoThue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If chkFromTo.Checked = True Then
            dtpFrom.Enabled = True
            dtpto.Enabled = True
        Else
            dtpFrom.Enabled = False
            dtpto.Enabled = False
        End If
        QueryAgency()
    End Sub

    ''' <summary>
    ''' Keeps the date pickers enabled only while the date range filter is ticked. The queries read
    ''' the checkbox itself, not the pickers' enabled state.
    ''' </summary>
    Private Sub chkFromTo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFromTo.CheckedChanged
        If chkFromTo.Checked = True Then
            dtpFrom.Enabled = True
            dtpto.Enabled = True
        Else
            dtpFrom.Enabled = False
            dtpto.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Lists every active receipt and then every payment record for the bank typed or picked in
    ''' cboBank. The list can be narrowed by date range and by customer. Amounts go to amountthu or
    ''' amountchi with no decimals. The closing balance is the opening balance in txtsodu plus
    ''' receipts minus payments.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim phieuthu As New DataSet
            Dim phieuchi As New DataSet
            dgdStatement.Rows.Clear()
            Dim str As String
            Dim i, j As Integer
            ' A bank is required; without one the grid stays cleared and nothing is queried.
            If cboBank.Text = "" Then
                DisplayMessage(True, "Bank ?", "", 48)
                Exit Sub
            End If
            ' The bank filter is a substring match on the trimmed text, so a short entry can match
            ' several banks.
            If chkFromTo.Checked = True Then
                If chkcus.Checked = True Then
                    ' The customer filter uses the id that FindValueID returns for the text in
                    ' cbocus.
                    str = " select * from phieuthu where ngay >= '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and ngay <= '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'  and continued=1 and bank like '%" & SqlText(cboBank.Text.Trim) & "%' and phieuthu.customer_id='" & SqlText(FindValueID(cbocus, cbocus.Text)) & "'  "

                Else
                    str = " select * from phieuthu where ngay >= '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and ngay <= '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'  and continued=1 and bank like '%" & SqlText(cboBank.Text.Trim) & "%'"

                End If

            Else
                If chkcus.Checked = True Then
                    str = " select * from phieuthu where  continued=1 and bank like '%" & SqlText(cboBank.Text.Trim) & "%' and phieuthu.customer_id='" & SqlText(FindValueID(cbocus, cbocus.Text)) & "' "

                Else
                    str = " select * from phieuthu where  continued=1 and bank like '%" & SqlText(cboBank.Text.Trim) & "%' "

                End If

            End If


            ' Any error in the queries or the row filling ends the whole run in the outer Catch,
            ' with the grid partly filled.
            phieuthu = ReadDataSet(str)
            If phieuthu.Tables(0).Rows.Count > 0 Then
                For i = 0 To phieuthu.Tables(0).Rows.Count - 1
                    dgdStatement.Rows.Add(1) ' insert a blank row

                    Dim M2 As Integer = dgdStatement.RowCount - 2

                    dgdStatement.Item("decription", M2).Value = phieuthu.Tables(0).Rows(i).Item("noidung").ToString
                    Dim ds As New DataSet
                    Dim strcus As String
                    ' The join repeats the customer once per matching record, so only the first
                    ' row's company name is used. With no customer match, Cus stays empty.
                    strcus = "select * from customer left join phieuthu on customer.customer_id=phieuthu.customer_id where customer.customer_id='" & SqlText(phieuthu.Tables(0).Rows(i).Item("Customer_ID").ToString) & "' "

                    ds = ReadDataSet(strcus)
                    If ds.Tables(0).Rows.Count > 0 Then dgdStatement.Item("Cus", M2).Value = ds.Tables(0).Rows(0).Item("company").ToString

                    ' Bank-report rows have no shipment, so MBL and REFNUMBER are cleared.
                    dgdStatement.Item("MBL", M2).Value = ""
                    dgdStatement.Item("REFNUMBER", M2).Value = ""
                    dgdStatement.Item("month", M2).Value = CDate(phieuthu.Tables(0).Rows(i).Item("ngay").ToString).Month
                    dgdStatement.Item("hbl", M2).Value = phieuthu.Tables(0).Rows(i).Item("billno").ToString
                    dgdStatement.Item("RECEIPTNUMBER", M2).Value = phieuthu.Tables(0).Rows(i).Item("sophieuthu").ToString
                    dgdStatement.Item("DATEOFISSUERECEIPT", M2).Value = phieuthu.Tables(0).Rows(i).Item("ngay").ToString.Replace("12:00:00 AM", "")
                    dgdStatement.Item("remark", M2).Value = FormatNumber(phieuthu.Tables(0).Rows(i).Item("tigia").ToString, 2)
                    dgdStatement.Item("INVOICENUMBER", M2).Value = phieuthu.Tables(0).Rows(i).Item("chungtu").ToString
                    ' The debit and credit account numbers (tkno, tkco) are copied into sotkno and
                    ' sotkco.
                    dgdStatement.Item("sotkno", M2).Value = phieuthu.Tables(0).Rows(i).Item("tkno").ToString
                    dgdStatement.Item("sotkco", M2).Value = phieuthu.Tables(0).Rows(i).Item("tkco").ToString
                    If phieuthu.Tables(0).Rows.Count > 0 Then
                        ' Amounts are shown with no decimals here, unlike the two decimals used by
                        ' cmdOK.
                        dgdStatement.Item("amountthu", M2).Value = FormatNumber(phieuthu.Tables(0).Rows(i).Item("sotien").ToString, 0)

                    End If
                Next
            End If
            Dim phieuchi1 As New DataSet
            Dim strchi As String
            If chkFromTo.Checked = True Then
                If chkcus.Checked = True Then

                    ' As in the cmdOK payment passes, these dates go in through their default
                    ' culture-dependent string form, not as yyyyMMdd.
                    strchi = " select * from phieuchi where ngay >= '" & dtpFrom.Value.Date & "' and ngay <= '" & dtpto.Value.Date & "' and continued=1  and bank like '%" & SqlText(cboBank.Text.Trim) & "%' and customer_id='" & SqlText(FindValueID(cbocus, cbocus.Text)) & "'  "

                Else

                    strchi = " select * from phieuchi where ngay >= '" & dtpFrom.Value.Date & "' and ngay <= '" & dtpto.Value.Date & "' and continued=1  and bank like '%" & SqlText(cboBank.Text.Trim) & "%' "
                End If

            Else
                If chkcus.Checked = True Then

                    strchi = " select * from phieuchi where continued=1  and bank like '%" & SqlText(cboBank.Text.Trim) & "%'  and customer_id='" & SqlText(FindValueID(cbocus, cbocus.Text)) & "' "
                Else
                    strchi = " select * from phieuchi where continued=1  and bank like '%" & SqlText(cboBank.Text.Trim) & "%' "
                End If

            End If
            phieuchi1 = ReadDataSet(strchi)
            If phieuchi1.Tables(0).Rows.Count > 0 Then

                For i = 0 To phieuchi1.Tables(0).Rows.Count - 1
                    dgdStatement.Rows.Add(1) ' insert a blank row

                    Dim M2 As Integer = dgdStatement.RowCount - 2

                    dgdStatement.Item("decription", M2).Value = phieuchi1.Tables(0).Rows(i).Item("noidung").ToString
                    Dim ds As New DataSet
                    Dim strcus As String
                    strcus = "select * from customer left join phieuchi on customer.customer_id=phieuchi.customer_id where customer.customer_id='" & SqlText(phieuchi1.Tables(0).Rows(i).Item("Customer_ID").ToString) & "' "

                    ds = ReadDataSet(strcus)
                    If ds.Tables(0).Rows.Count > 0 Then dgdStatement.Item("Cus", M2).Value = ds.Tables(0).Rows(0).Item("company").ToString

                    ' Only payment rows fill the Customer_ID column; receipt rows leave it empty.
                    dgdStatement.Item("Customer_ID", M2).Value = phieuchi1.Tables(0).Rows(i).Item("Customer_ID").ToString
                    dgdStatement.Item("MBL", M2).Value = ""
                    dgdStatement.Item("REFNUMBER", M2).Value = ""
                    dgdStatement.Item("month", M2).Value = CDate(phieuchi1.Tables(0).Rows(i).Item("ngay").ToString).Month
                    dgdStatement.Item("hbl", M2).Value = phieuchi1.Tables(0).Rows(i).Item("billno").ToString
                    dgdStatement.Item("RECEIPTNUMBER", M2).Value = phieuchi1.Tables(0).Rows(i).Item("sophieuchi").ToString
                    dgdStatement.Item("DATEOFISSUERECEIPT", M2).Value = phieuchi1.Tables(0).Rows(i).Item("ngay").ToString.Replace("12:00:00 AM", "")
                    dgdStatement.Item("remark", M2).Value = FormatNumber(phieuchi1.Tables(0).Rows(i).Item("tigia").ToString, 2)
                    dgdStatement.Item("INVOICENUMBER", M2).Value = phieuchi1.Tables(0).Rows(i).Item("chungtu").ToString
                    dgdStatement.Item("sotkno", M2).Value = phieuchi1.Tables(0).Rows(i).Item("tkno").ToString
                    dgdStatement.Item("sotkco", M2).Value = phieuchi1.Tables(0).Rows(i).Item("tkco").ToString

                    If phieuchi1.Tables(0).Rows.Count > 0 Then
                        dgdStatement.Item("amountchi", M2).Value = FormatNumber(phieuchi1.Tables(0).Rows(i).Item("sotien").ToString, 0)

                    End If
                Next
            End If


            ' Numbering runs before the extra row is added, so the blank last row is not numbered.
            InsertAutoNumberToGrid(dgdStatement)
            dgdStatement.Refresh()
            dgdStatement.Rows.Add(1) ' insert a blank row
            Dim Totalthu As Double = 0
            Dim Totalchi As Double = 0
            Dim Totalducu As Double = 0
            Dim Totalduden As Double = 0
            Dim Totalthua As Double = 0
            Dim Totalthano As Double = 0
            ' On this path the extra row receives no totals; the sums go to text boxes instead.
            Dim M1 As Integer = dgdStatement.RowCount - 2
            ' Same bound as in cmdOK: skips the extra row and the new-row placeholder, and empty
            ' cells count as 0.
            For i = 0 To dgdStatement.Rows.Count - 3
                Totalthu += CDbl(dgdStatement.Item("amountthu", i).Value)
                Totalchi += CDbl(dgdStatement.Item("amountchi", i).Value)

            Next
            txttongthu.Text = FormatNumber(Totalthu.ToString, 0)
            txttongchi.Text = FormatNumber(Totalchi.ToString, 0)
            Try
                ' If txtsodu is 1,000.00, receipts total 500 and payments 200, the closing balance
                ' is 1,300.00. Non-numeric or empty txtsodu text lands in the Catch and sets it to
                ' 0.
                txtducuoi.Text = FormatNumber(CDbl(txtsodu.Text) + Totalthu - Totalchi, 2)

            Catch ex As Exception
                txtducuoi.Text = 0

            End Try
            ' Reloads the opening balance only after the closing balance is computed, so a value
            ' it loads is not used until the next run.
            DateTimePicker1_ValueChanged(sender, e)

        Catch ex As Exception

            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Sub

    Private Sub cboBank_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBank.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Runs both when the date changes and when the picker loses focus, so the opening balance is
    ''' read again after typing a date.
    ''' </summary>
    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged, DateTimePicker1.Leave
        Try
            Dim ds As New DataSet
            Dim str As String
            ' Only an exact date match counts. If there is no row for this bank and day, the
            ' opening balance is set to 0; if the query fails, the balance is cleared and the error shown.
            str = "select * from accountbank where bank='" & SqlText(cboBank.Text.Trim) & "' and convert(datetime,ngay) ='" & DateTimePicker1.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'"
            ds = ReadDataSet(str)
            If ds.Tables(0).Rows.Count > 0 Then
                Try
                    ' Only the first matching row is used; a money value that fails formatting
                    ' also shows 0.
                    txtsodu.Text = FormatNumber(ds.Tables(0).Rows(0).Item("money").ToString, 2)
                Catch ex As Exception
                    txtsodu.Text = 0
                End Try
            Else
                txtsodu.Text = 0
            End If
        Catch ex As Exception
            ' The balance is cleared to empty rather than 0 here, so a later closing-balance
            ' calculation in Button1 falls back to 0.
            txtsodu.Text = ""
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Sub

    ''' <summary>
    ''' Stores txtducuoi as the balance of the chosen bank for the date in DateTimePicker2. When
    ''' DateTimePicker1 is later set to that same date, this stored value is read back as the
    ''' opening balance. Existing rows are never updated.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim recADO As New ADODB.Recordset
        Try
            Dim cnt As Integer
            cnt = 0
            Dim str As String
            
            ' The lookup matches bank on the untrimmed combo text, while the new row stores the
            ' trimmed text.
            str = "SELECT * FROM accountbank where bank='" & SqlText(cboBank.Text) & "' and convert(datetime,ngay)='" & DateTimePicker2.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'"
            With recADO
                ' A dynamic cursor with optimistic locking lets the same recordset insert a row
                ' when the lookup finds nothing.
                .Open(str, strConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)

                ' EOF right after opening means no row exists for this bank and date, so a new one
                ' is added.
                If .EOF Then
                    .AddNew()
                    ' The key comes from uniqueidentifier.NewId, and bank and bankname both take
                    ' the trimmed bank text.
                    .Fields("accountbankid").Value = uniqueidentifier.NewId()
                    .Fields("bank").Value = cboBank.Text.Trim
                    .Fields("bankname").Value = cboBank.Text.Trim
                    .Fields("ngay").Value = DateTimePicker2.Value.Date
                    ' The closing balance is written as the text box string, grouping separators
                    ' included, and the database converts it.
                    .Fields("money").Value = txtducuoi.Text.Trim
                    .Update()
                Else
                    ' When the bank already has a balance for that day, the existing amount is
                    ' shown and nothing is written.
                    DisplayMessage(True, "Số dư tài khoản này đã có : " & .Fields("money").Value.ToString, "", 48)


                End If
                ' Closed here on success; on failure the Catch closes it through CloseRecordset.
                .Close()
            End With
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", 48)
            CloseRecordset(recADO)
        End Try
    End Sub

    ''' <summary>
    ''' Doubles single quotes so a value fits inside a quoted SQL literal, for example a'b becomes
    ''' a''b. Nothing becomes an empty string.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function
End Class

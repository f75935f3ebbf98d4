''' <summary>
''' Lists one customer's tax invoices and exports them as a debt reconciliation sheet in Excel. On
''' load the customer box is filled with active customers. The first button queries invoices for the
''' chosen customer, paid state and cut-off date. For each invoice it looks up a job reference and
''' totals the detail amounts, then adds a grid row. The export button reads only that grid, so the
''' workbook reflects the most recent listing. It writes into a template and saves a timestamped
''' copy.
''' </summary>
Public Class frmDoichieuCongNoHoadon
    Sub Cus()
        Try
            Dim SQLSriptCusID, SQLSriptCusName, SQLScript As String
            Dim i As Integer
            cboCus.Items.Clear()
            SQLSriptCusID = "customer_id"
            SQLSriptCusName = "company"
            SQLScript = "select customer_id,company from customer where continued=1 order by company "
            ' Only customers with continued=1 are listed, sorted by company; the id and name
            ' column names tell loadDataToObject which fields back each item, so FindValueID can
            ' later map the shown text back to customer_id.
            loadDataToObject(cboCus, SQLScript, SQLSriptCusID, SQLSriptCusName)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Any error while loading customers is swallowed, so the form still opens with whatever the
    ''' box holds.
    ''' </summary>
    Private Sub frmDoichieuCongNoHoadon_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Cus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Try
            Me.Close()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            Dim Bill, SQL As String
            Dim rs As New DataSet
            Dim i As Integer
            Dim j As Integer
            Dim cong As New Integer
            ' The row back color starts from this ARGB value and drops by 100 per invoice, so
            ' consecutive rows get different shades.
            cong = -65281
            DataGridView1.Rows.Clear()
            ' The grid has just been cleared, so this index is one less than whatever row count
            ' Clear leaves; each added row is then written at Irows, which advances by one per
            ' invoice.
            Dim Irows As Integer = DataGridView1.RowCount - 1
            ' chiho :bang true thui
            Bill = "select * from taxinvoice left join customer on taxinvoice.Customer_ID=customer.customer_id" & _
                " where taxinvoice.Customer_ID='" & Replace(FindValueID(cboCus, cboCus.Text), "'", "''") & _
                "' and thanhtoan='" & chkpay.Checked & "' and convert(datetime,dateinvoice) < '" & DateTimePicker1.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' "
            ' The query keeps invoices of the customer that FindValueID resolves from the box
            ' text. The checkbox must match thanhtoan, inserted as the text True or False.
            ' dateinvoice must fall strictly before the picked day, formatted yyyyMMdd with the
            ' invariant culture so the text ignores PC settings.
            rs = ReadDataSet(Bill)
            If rs.Tables(0).Rows.Count > 0 Then
                For i = 0 To rs.Tables(0).Rows.Count - 1
                    DataGridView1.Rows.Add(1)
                    DataGridView1.Rows(Irows).DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(cong)
                    DataGridView1.Rows(Irows).DefaultCellStyle.ForeColor = Color.Black
                    DataGridView1("stt", Irows).Value = (i + 1).ToString
                    DataGridView1("sohd", Irows).Value = rs.Tables(0).Rows(i).Item("invoiceno").ToString
                    DataGridView1("sobill", Irows).Value = rs.Tables(0).Rows(i).Item("billnumber").ToString
                    Dim tbIndustrial As New DataSet
                    ' The job reference is looked up in outbound, then inbound, then logistics by
                    ' bill number; each hit overwrites sojob, so a logistics match wins over
                    ' inbound, which wins over outbound, and no match leaves the cell empty.
                    SQL = " select * from outbound where mblmawb='" & Replace(rs.Tables(0).Rows(i).Item("billnumber").ToString, "'", "''") & "' "
                    tbIndustrial = ReadDataSet(SQL)
                    If tbIndustrial.Tables(0).Rows.Count > 0 Then
                        DataGridView1("sojob", Irows).Value = tbIndustrial.Tables(0).Rows(0).Item("ref").ToString
                    End If
                    SQL = " select * from inbound where hbl='" & Replace(rs.Tables(0).Rows(i).Item("billnumber").ToString, "'", "''") & "' "
                    tbIndustrial = ReadDataSet(SQL)
                    If tbIndustrial.Tables(0).Rows.Count > 0 Then
                        DataGridView1("sojob", Irows).Value = tbIndustrial.Tables(0).Rows(0).Item("ref").ToString
                    End If
                    SQL = " select * from logistics where mblmawb='" & Replace(rs.Tables(0).Rows(i).Item("billnumber").ToString, "'", "''") & "' "
                    tbIndustrial = ReadDataSet(SQL)
                    If tbIndustrial.Tables(0).Rows.Count > 0 Then
                        DataGridView1("sojob", Irows).Value = tbIndustrial.Tables(0).Rows(0).Item("ref").ToString
                    End If
                    Try
                        ' The date is converted and its midnight time text removed; if dateinvoice
                        ' cannot be converted, the inner Catch leaves ngayhd blank and the row is
                        ' still added.
                        DataGridView1("ngayhd", Irows).Value = CDate(rs.Tables(0).Rows(i).Item("dateinvoice").ToString).Date.ToString.Replace("12:00:00 AM", "")
                    Catch ex As Exception

                    End Try
                    Dim tbcus As New DataSet
                    ' All taxdetail rows of this invoice are summed into Gtrahang, e.g. priceban
                    ' values 100000 and 50000 give 150000.
                    SQL = "select * from taxdetail where taxinvoiceid='" & Replace(rs.Tables(0).Rows(i).Item("taxinvoiceid").ToString, "'", "''") & "'"
                    tbcus = ReadDataSet(SQL)

                    Dim Gthu, Gtrahang As Double
                    Gthu = 0
                    Gtrahang = 0
                    For j = 0 To tbcus.Tables(0).Rows.Count - 1
                        ' priceban text is converted to Double here; a value that will not convert
                        ' throws, and the outer Catch ends the listing and shows the error, leaving
                        ' only the rows already added.
                        Gtrahang = Gtrahang + tbcus.Tables(0).Rows(j).Item("priceban").ToString
                    Next
                    ' The whole total goes to exactly one column: chiho when the invoice's chiho
                    ' field reads True, otherwise thanhtoan; FormatNumber with 0 shows 150000 as
                    ' 150,000 under a culture using comma grouping.
                    If rs.Tables(0).Rows(i).Item("chiho").ToString = "True" Then
                        DataGridView1("chiho", Irows).Value = FormatNumber(Gtrahang, 0)
                    Else
                        DataGridView1("thanhtoan", Irows).Value = FormatNumber(Gtrahang, 0)
                    End If
                    cong = cong - 100
                    Irows = Irows + 1
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Excel errors are reported by the inner Catch; the outer Try swallows anything else silently.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Try

            Dim DataChars() As String = {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", _
                                       "R", "S", "T", "U", "V", "W", "X", "Y", "Z"}
            Try
                Dim objExcel As New Excel.Application
                Dim tr As DataSet
                Dim nFile, s, Str, Outname, acc As String
                Dim table_Excel As Excel.Workbook
                Dim workbooks_Excel As Excel.Workbooks
                Dim sheets_Excel As Excel.Sheets
                Dim worksheet_Excel As Excel._Worksheet
                Dim celLStart As Excel.Range
                Dim curRowNumber As Integer
                Dim TongA, TongB As Double
                objExcel.Visible = False
                tr = New DataSet
                workbooks_Excel = objExcel.Workbooks
                ' The template must sit in the startup folder.
                s = Option_Renamed.StartupPath & "\BANGDOICHIEUCONGNO.xls"
                table_Excel = workbooks_Excel.Open(s)
                sheets_Excel = table_Excel.Worksheets
                ' If the first sheet is missing, Excel is quit and the export stops without
                ' saving.
                worksheet_Excel = sheets_Excel.Item(1)
                If worksheet_Excel Is Nothing Then
                    objExcel.Quit()
                    Exit Sub
                End If
                TongB = 0
                TongA = 0
                ' Data rows start at sheet row 18, below the heading text written into b15.
                curRowNumber = 18

                'cells

                worksheet_Excel.Range("b15").Value2 = " Sau khi kiểm tra và đối chiếu, tính tới thời điểm trước " & DateTimePicker1.Value.Date & " công nợ còn lại của bên B là:"
                If DataGridView1.Rows.Count > 0 Then
                    Dim S_Pack, S_Weight As String
                    ' The loop stops at Rows.Count - 2, so the grid's last row is never exported.
                    For j As Integer = 0 To DataGridView1.Rows.Count - 2
                        worksheet_Excel.Range("b" & curRowNumber).Value2 = DataGridView1("stt", j).Value
                        worksheet_Excel.Range("c" & curRowNumber).Value2 = DataGridView1("sojob", j).Value
                        worksheet_Excel.Range("d" & curRowNumber).Value2 = DataGridView1("ngayhd", j).Value
                        worksheet_Excel.Range("e" & curRowNumber).Value2 = DataGridView1("sohd", j).Value
                        worksheet_Excel.Range("f" & curRowNumber).Value2 = DataGridView1("sobill", j).Value
                        Try
                            worksheet_Excel.Range("g" & curRowNumber).Value2 = FormatNumber(DataGridView1("thanhtoan", j).Value, 0)
                        Catch ex As Exception
                        End Try
                        Try
                            worksheet_Excel.Range("h" & curRowNumber).Value2 = FormatNumber(DataGridView1("chiho", j).Value, 0)
                        Catch ex As Exception
                        End Try
                        ' Blank or non-numeric amount cells throw in CDbl and are skipped by the
                        ' empty Catch, so they add nothing to TongA or TongB.
                        Try
                            TongA = TongA + CDbl(DataGridView1("thanhtoan", j).Value)
                        Catch ex As Exception
                        End Try
                        Try
                            TongB = TongB + CDbl(DataGridView1("chiho", j).Value)
                        Catch ex As Exception
                        End Try
                        curRowNumber = curRowNumber + 1
                    Next

                End If

                ' The row after the data holds the column totals; the next row holds their sum in
                ' h, merged across g:h and aligned. For example, 150,000 in g and 20,000 in h give
                ' 170,000.
                worksheet_Excel.Range("h" & curRowNumber).Value2 = FormatNumber(TongB, 0)
                worksheet_Excel.Range("g" & curRowNumber).Value2 = FormatNumber(TongA, 0)
                worksheet_Excel.Range("f" & curRowNumber).Value2 = "Tổng"
                worksheet_Excel.Range("f" & curRowNumber + 1).Value2 = "Tổng cộng"
                worksheet_Excel.Range("h" & curRowNumber + 1).Value2 = FormatNumber(TongB + TongA, 0)
                worksheet_Excel.Range("g" & curRowNumber + 1, "h" & curRowNumber + 1).Merge()
                worksheet_Excel.Range("g" & curRowNumber + 1, "h" & curRowNumber + 1).HorizontalAlignment = 3

                ' The file name carries the full date and time down to the second.
                Outname = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\BangTheoDoiCongNo_" & Now.ToString("yyyyMMddHHmmss") & ".xlsx"
                ' Saving under a new name in My Documents leaves the template file itself
                ' unchanged.
                table_Excel.SaveAs(Outname, 51, Reflection.Missing.Value, Reflection.Missing.Value, Reflection.Missing.Value, Reflection.Missing.Value, Excel.XlSaveAsAccessMode.xlExclusive)
                DisplayMessage(True, "File name : " & Outname & " saved.", "", 48)
            Catch ex As Exception
                ' Any failure in opening, filling or saving shows a fixed Vietnamese message and
                ' then the error description.
                MsgBox("Không xuất được file excel" & vbNewLine & " Tắt chương trình Excel nếu đang mở và chạy lại chừơng trình ")
                MsgBox(Err.Description)
            Finally

            End Try
        Catch ex As Exception

        End Try

    End Sub
End Class

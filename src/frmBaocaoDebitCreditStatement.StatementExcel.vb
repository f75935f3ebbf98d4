' Fills an Excel statement-of-account template with the selected customer's details and the rows
' of the dgdGrid_Sum summary grid, then saves a copy. A click on cmdstatement calls SOA. SOA opens
' the template, reads the customer record, and writes the header cells. It then copies each grid
' row while keeping debit and credit totals, writes a balance line and a single aging figure below
' the rows, and saves the workbook to My Documents. The form controls cboagencyname, dtpFrom,
' dtpto and dgdGrid_Sum supply all inputs. The remaining handlers have empty bodies.
Imports System.IO
Imports System.Data.DataTable
Imports ADODB
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Partial Public Class frmBaocaoDebitCreditStatement
    Inherits System.Windows.Forms.Form

    Sub SOA()
        Dim xlApp As Excel.Application

        Try
            Dim letter() As String = {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"}
            ' Creates a new instance of Excel
            xlApp = New Excel.ApplicationClass
            ' Make the application visible to the end-user
            xlApp.Visible = True


            Dim dssoa As New DataSet
            Dim workBooks As Excel.Workbooks = xlApp.Workbooks
            ' The template is only opened here. SaveAs later writes to a new path, so SOA.xls on
            ' disk keeps its blank layout for the next export.
            Dim filepath = Option_Renamed.StartupPath & "\SOA.xls"
            Dim workbook As Excel._Workbook = workBooks.Open(filepath)
            Dim sheets As Excel.Sheets = workbook.Worksheets
            Dim worksheet As Excel._Worksheet = CType(sheets.Item(1), Excel._Worksheet)
            If worksheet Is Nothing Then
                xlApp.Quit()
                Exit Sub
            End If
            Dim dong As Integer
            Dim vung As Integer, sphieu As Integer, i As Integer
            Dim demdong As Integer
            'Tùy biến cell col row
            Dim col, rowtu, rowden As Integer
            col = 9
            rowtu = 11
            rowden = rowtu
            vung = 0
            ' The loop below runs to sphieu - 1, so with 5 grid rows sphieu is 4 and rows 0 to 3
            ' are exported. The grid's last row is not written.
            sphieu = dgdGrid_Sum.RowCount - 1
            i = 0
            Dim ngayin As String = ""
            Dim soso As String = ""

            Dim sql As String
            Dim dstp, sotp As Integer
            Dim MaKQKDext As String
            Dim sothap, sodv As Integer
            Dim sodon As Integer
            Dim nonguyente As Double
            Dim sc As Integer
            dssoa = New DataSet
           
            ' This check runs after Excel has started. Exit Sub inside Try still runs Finally, so
            ' Excel is quit without saving anything.
            If cboagencyname.Text = "" Then

                DisplayMessage(True, "Xin chọn Khách hàng để xuất SOA. !", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Dim ma As String, tenkh As String, diachi As String, masothue, Tel, fax, companycustomer, contactname, contactphone, contactmobile, issueinvoicename As String
            ' The customer id comes from FindValueID on the combo's displayed text. Only the first
            ' returned row is used.
            sql = " select * from customer where customer_id='" & FindValueID(cboagencyname, cboagencyname.Text) & "'"
            dssoa = ReadDataSet(sql)
            ' With no matching row, tenkh and the other fields stay Nothing. VB string
            ' concatenation treats Nothing as empty, so the labels below are written with blank
            ' values.
            If dssoa.Tables(0).Rows.Count > 0 Then
                tenkh = dssoa.Tables(0).Rows(0).Item("company").ToString
                diachi = dssoa.Tables(0).Rows(0).Item("address").ToString
                Tel = dssoa.Tables(0).Rows(0)("tel").ToString
                fax = dssoa.Tables(0).Rows(0)("fax").ToString
                masothue = dssoa.Tables(0).Rows(0)("taxcode").ToString

            End If
            worksheet.Range("b4").value2 = tenkh
            worksheet.Range("b5").value2 = "Add :" & diachi
            worksheet.Range("b6").value2 = "Tel: " & Tel & " " & "Fax: " & fax
            worksheet.Range("b7").value2 = "Taxcode :" & masothue
            ' The Replace strips a midnight time part from the default date text, leaving just the
            ' date.
            worksheet.Range("h4").value2 = getdate.ToString.Replace("12:00:00 AM", "")

            ' This is the statement span in whole days, for example 1 March to 31 March gives 30.
            worksheet.Range("h6").value2 = dtpto.Value.Date.ToOADate - dtpFrom.Value.Date.ToOADate
            worksheet.Range("h7").value2 = dtpFrom.Value.Date.ToString.Replace("12:00:00 AM", "") & "     " & dtpto.Value.Date.ToString.Replace("12:00:00 AM", "")
            Dim sum1usd As String
            Dim tongthanhtiendebit As Double
            Dim sumthuedebit As Double
            Dim tongtiendebit As Double
            Dim tongthanhtiencredit As Double
            Dim sumthuecredit As Double
            Dim tongtiencredit As Double
            ' rowtu starts at row 11 and advances once per grid row. After the loop it points to
            ' the first row below the data, and the footer rows are placed relative to it.
            For vung = 0 To sphieu - 1

                worksheet.Range("a" & rowtu).value2 = vung + 1
                worksheet.Range("d" & rowtu).value2 = dgdGrid_Sum.Item("THANHTIENDEBIT", vung).Value
                worksheet.Range("e" & rowtu).value2 = dgdGrid_Sum.Item("tienthuedebit", vung).Value
                worksheet.Range("f" & rowtu).value2 = dgdGrid_Sum.Item("tongtiendebit", vung).Value
                worksheet.Range("g" & rowtu).value2 = dgdGrid_Sum.Item("thanhtiencredit", vung).Value
                worksheet.Range("h" & rowtu).value2 = dgdGrid_Sum.Item("tienthuecredit", vung).Value
                worksheet.Range("i" & rowtu).value2 = dgdGrid_Sum.Item("tongtiencredit", vung).Value

                ' CDbl throws on a DBNull or non-numeric cell. The outer Catch then reports the
                ' failure and nothing is saved.
                tongthanhtiendebit += CDbl(dgdGrid_Sum.Item("THANHTIENDEBIT", vung).Value)
                sumthuedebit += CDbl(dgdGrid_Sum.Item("tienthuedebit", vung).Value)
                tongtiendebit += CDbl(dgdGrid_Sum.Item("tongtiendebit", vung).Value)
                tongthanhtiencredit += CDbl(dgdGrid_Sum.Item("THANHTIENcredit", vung).Value)
                sumthuecredit += CDbl(dgdGrid_Sum.Item("tienthuecredit", vung).Value)
                tongtiencredit += CDbl(dgdGrid_Sum.Item("tongtiencredit", vung).Value)

                rowtu = rowtu + 1
            Next
            Dim nonguyente1 As Double = 0
            Dim nguyente1 As Double = 0
            Dim namecompany As Double = 0
            Dim nguyente2Du As Double = 0
            Dim c1 As String = getOptionValue("companyname", "ALL", "All", "Name", "C")

            ' A positive balance means debits exceed credits. For example, 1,500,000 minus 400,000
            ' gives 1,100,000, shown as due to the company name from the options. A zero or
            ' negative balance takes the Else branch and names the customer with the absolute
            ' value.
            Dim sumno As Double = tongtiendebit - tongtiencredit
            If sumno > 0 Then
                ' FormatNumber rounds to two decimals and adds digit grouping from the current
                ' culture.
                worksheet.Range("c" & rowtu + 3).value2 = "Due to " & c1 & " : VND " & FormatNumber(sumno.ToString, 2) '2 so le
            Else
                worksheet.Range("c" & rowtu + 3).value2 = "Due to : " & tenkh & " : VND " & FormatNumber(Math.Abs(sumno).ToString, 2) '2 so le
            End If

            ' Bucket headers go five rows below the data, and the day count goes on the row under
            ' them.
            worksheet.Range("c" & rowtu + 5).value2 = "Từ 1-30"
            worksheet.Range("d" & rowtu + 5).value2 = "Từ 31-60"
            worksheet.Range("e" & rowtu + 5).value2 = "Từ 61-90"
            worksheet.Range("f" & rowtu + 5).value2 = "Over 90 days"
            ' Both dates are taken at midnight, so the span is a whole number of days and only one
            ' bucket below can match. A span of 0 days fills no bucket.
            If dtpto.Value.Date.ToOADate - dtpFrom.Value.Date.ToOADate >= 1 And dtpto.Value.Date.ToOADate - dtpFrom.Value.Date.ToOADate < 31 Then
                worksheet.Range("c" & rowtu + 6).value2 = dtpto.Value.Date.ToOADate - dtpFrom.Value.Date.ToOADate
            End If

            ' For example, a 45-day span fails the first test (not below 31), passes this one, and
            ' lands in column D. A 30-day span stays in column C.
            If dtpto.Value.Date.ToOADate - dtpFrom.Value.Date.ToOADate > 30 And dtpto.Value.Date.ToOADate - dtpFrom.Value.Date.ToOADate < 61 Then
                worksheet.Range("d" & rowtu + 6).value2 = dtpto.Value.Date.ToOADate - dtpFrom.Value.Date.ToOADate
            End If

            If dtpto.Value.Date.ToOADate - dtpFrom.Value.Date.ToOADate > 60 And dtpto.Value.Date.ToOADate - dtpFrom.Value.Date.ToOADate < 91 Then
                worksheet.Range("e" & rowtu + 6).value2 = dtpto.Value.Date.ToOADate - dtpFrom.Value.Date.ToOADate
            End If
            If dtpto.Value.Date.ToOADate - dtpFrom.Value.Date.ToOADate > 90 Then
                worksheet.Range("f" & rowtu + 6).value2 = dtpto.Value.Date.ToOADate - dtpFrom.Value.Date.ToOADate
            End If

            ' save file
            filepath = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & _
                        "SOA " & Now.ToString("yyyyMMddHHmmss") & ".xls"
            ' The date and time down to the second give each export its own file name.
            workbook.SaveAs(Filename:=filepath, AccessMode:=Excel.XlSaveAsAccessMode.xlShared)
        Catch ex As Exception
            ' Any failure in opening, filling or saving ends up here. The user is asked to close
            ' Excel and retry, then the error text is shown. Finally still quits Excel.
            MsgBox("Không xuất được file excel" & vbCrLf & " Tắt chương trình Excel nếu đang mở và chạy lại chừơng trình ")
            MsgBox(Err.Description)
            Exit Sub
        Finally
            ' Quitting in Finally also covers the early Exit Sub paths, so each call closes the
            ' Excel instance it started.
            If xlApp IsNot Nothing Then xlApp.Quit()
        End Try


    End Sub


    ''' <summary>
    ''' SOA handles its own exceptions. This Catch only sees errors that escape it, such as one
    ''' raised by Quit in SOA's Finally block.
    ''' </summary>
    Private Sub cmdstatement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdstatement.Click

        Try
            SOA()

        Catch ex As Exception

            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    ''' <summary>
    ''' This method has no Handles clause, and its body is empty, so clicking does nothing through
    ''' this code.
    ''' </summary>
    Private Sub cmdOKNgay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    ''' <summary>
    ''' Clicks on cell content in the outbound credit grid reach this handler, which takes no
    ''' action.
    ''' </summary>
    Private Sub dgdCreditGrid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdCreditGrid_outbound.CellContentClick

    End Sub

    Private Sub dgddebitGrid_outbound_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgddebitGrid_outbound.CellContentClick

    End Sub

    Private Sub txtsum1VND_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Although named for a USD sum, this handles text changes in txttongNguyenteOutDebit and does
    ''' nothing.
    ''' </summary>
    Private Sub txtsum1USD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttongNguyenteOutDebit.TextChanged

    End Sub

    Private Sub TabPage11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage11.Click

    End Sub

    
End Class

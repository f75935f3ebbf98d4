''' <summary>
''' Lists the visa records whose ngaycv date falls in the picked range and exports that list to a
''' spreadsheet. Button1 queries the database through ReadDataSet and fills DataGridView1 one row at
''' a time. Button2 reads from that grid, not the database, so it exports only what the last search
''' loaded. The grid is the only state the two handlers share. The export fills the first sheet of a
''' template workbook and saves it as a new timestamped file in the user's documents folder, and
''' Button3 closes the form.
''' </summary>
Public Class frmReportSoluongkhach

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim kq As Integer
            Dim dsvisa As New DataSet
            ' The grid is cleared first so that a repeated search replaces the earlier rows
            ' instead of adding to them.
            DataGridView1.Rows.Clear()
            ' Both ends of BETWEEN are included. The dates are joined as yyyyMMdd text, which
            ' the server reads the same way whatever its language.
            Dim sql As String = "select * from visa_visa where convert(datetime,ngaycv) between '" & dtpfrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpTo.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' "
            dsvisa = ReadDataSet(sql)
            If dsvisa.Tables(0).Rows.Count > 0 Then
                For i = 0 To dsvisa.Tables(0).Rows.Count - 1
                    DataGridView1.Rows.Add(1)
                    ' Subtracting 2 gives the index of the row just added, as long as the grid
                    ' keeps its blank new row last. For example, after the first Add, RowCount is
                    ' 2, so kq is 0 and stt shows 1.
                    kq = DataGridView1.RowCount - 2
                    DataGridView1.Item("stt", kq).Value = kq + 1
                    ' ToString turns a database null into an empty string, so a missing field
                    ' shows as a blank cell.
                    DataGridView1.Item("socv", kq).Value = dsvisa.Tables(0).Rows(i)("socv").ToString
                    DataGridView1.Item("ngay", kq).Value = dsvisa.Tables(0).Rows(i)("ngaycv").ToString
                    DataGridView1.Item("tenkhach", kq).Value = dsvisa.Tables(0).Rows(i)("hovaten").ToString
                    DataGridView1.Item("quoctich", kq).Value = dsvisa.Tables(0).Rows(i)("quoctichhiennay").ToString
                    DataGridView1.Item("sohochieu", kq).Value = dsvisa.Tables(0).Rows(i)("sohochieu").ToString
                    DataGridView1.Item("congty", kq).Value = dsvisa.Tables(0).Rows(i)("noilamviec").ToString
                    DataGridView1.Item("noinhanvisa", kq).Value = dsvisa.Tables(0).Rows(i)("noinhanthithuc").ToString
                    DataGridView1.Item("loaicv", kq).Value = dsvisa.Tables(0).Rows(i)("loaicv").ToString
                    DataGridView1.Item("dakt", kq).Value = dsvisa.Tables(0).Rows(i)("dakiemtra").ToString
                    DataGridView1.Item("ghichu", kq).Value = dsvisa.Tables(0).Rows(i)("ghichucv").ToString
                Next
            End If
            ' This call runs after the loop, and it also runs when no record matched.
            InsertAutoNumberToGrid(DataGridView1)
        Catch ex As Exception
            ' Any query or fill error appears as a message, and the rows added before the error
            ' stay in the grid.
            DisplayMessage(True, ex.Message, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Dim app As Excel.Application = Nothing 'Application 
            Try
                Dim n As String() = {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"} 'A->Z
                app = New Excel.Application() 'Object Application 
                app.Visible = False
                Dim filepath As String
                Dim ds As DataSet, ds1 As New DataSet
                Dim books As Excel.Workbooks
                books = app.Workbooks
                ' The template must sit beside the executable, and its layout decides what the
                ' filled columns mean.
                filepath = StartupPath & "\reportsoluongkhach.xls"
                Dim book As Excel._Workbook
                book = books.Open(filepath)
                Dim mySheets As Excel.Sheets
                mySheets = book.Worksheets
                Dim sheet As Excel._Worksheet

                'Load tựa
                sheet = mySheets.Item(1)
                ' If the sheet is missing, Excel quits and nothing is saved.
                If sheet Is Nothing Then
                    app.Quit()
                    Exit Sub
                End If
                ds = New DataSet
                ' Data rows start at sheet row 3, and row 1 gets the date-range title.
                Dim r As Integer = 3
                If DataGridView1.Rows.Count = 0 Then
                    app.Quit()
                    Exit Sub
                End If
                sheet.Range("a1").Value2 = "Từ : " & dtpfrom.Value.Date.ToString("dd/MM/yyyy") & " đến : " & dtpTo.Value.Date.ToString("dd/MM/yyyy")
                ' The loop ends at RowCount minus 2 so it skips the trailing new row, the same way
                ' the fill in Button1 indexes rows.
                For i = 0 To DataGridView1.RowCount - 2
                    sheet.Range("a" & r.ToString).Value2 = DataGridView1.Item("stt", i).Value
                    sheet.Range("b" & r.ToString).Value2 = DataGridView1.Item("socv", i).Value
                    Try
                        ' The grid holds the date as text. If it can't be read as a Date, column C
                        ' stays empty and the rest of the row is still written.
                        sheet.Range("c" & r.ToString).Value2 = CType(DataGridView1.Item("ngay", i).Value, Date).Date.ToString("dd/MM/yyyy")
                    Catch
                    End Try
                    sheet.Range("d" & r.ToString).Value2 = DataGridView1.Item("tenkhach", i).Value
                    sheet.Range("j" & r.ToString).Value2 = DataGridView1.Item("quoctich", i).Value
                    sheet.Range("k" & r.ToString).Value2 = DataGridView1.Item("sohochieu", i).Value
                    sheet.Range("l" & r.ToString).Value2 = DataGridView1.Item("congty", i).Value
                    sheet.Range("m" & r.ToString).Value2 = DataGridView1.Item("noinhanvisa", i).Value
                    sheet.Range("n" & r.ToString).Value2 = DataGridView1.Item("loaicv", i).Value
                    sheet.Range("o" & r.ToString).Value2 = DataGridView1.Item("dakt", i).Value
                    sheet.Range("p" & r.ToString).Value2 = DataGridView1.Item("ghichu", i).Value
                    r = r + 1
                Next

                ' The name carries the date and time down to the second.
                filepath = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\Report_So_Luong_Khach_" & Now.ToString("yyyyMMddHHmmss") & ".xlsx"
                ' SaveAs writes to the new path, so the template file on disk is left unchanged
                ' for the next export.
                book.SaveAs(filepath, 51, , , , , Excel.XlSaveAsAccessMode.xlExclusive)
                app.Quit()
                DisplayMessage(True, "File đã được lưu tại : " & filepath, "", MsgBoxStyle.Exclamation)
            Catch ex As Exception
                DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
                If app IsNot Nothing Then
                    ' Alerts are turned off before quitting so Excel doesn't ask to save the
                    ' half-filled workbook.
                    app.DisplayAlerts = False
                    app.Quit()
                End If
            End Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            ' Closing discards the grid contents, so a later export needs a new search.
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
End Class

' Loads joined visa_congvan and visa_chitietcongvan rows into DataGridView1 and exports them to
' Excel and, on request, to PDF. Button1 and Button2 each clear the grid and refill it with one
' query, filtered by a date range on ngaycongvan or on xinncden. Button4 reads whatever the grid
' holds at that moment, so one of those searches must run first or the workbook gets no data rows.
' The grid column names written in the fill loops are the same names the export reads back, so
' renaming a column means changing both places.
Imports Excel = Microsoft.Office.Interop.Excel

Public Class frmThongkeCongvan

    ''' <summary>
    ''' Searches by ngaycongvan, from DateTimePicker1 to DateTimePicker2. The picker dates are
    ''' joined straight into the SQL text. Any failure, whether from the query or from a missing
    ''' column, lands in the Catch and is shown with Err.Description.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim r As Integer
            Dim strSQL As String
            Dim ds As New DataSet


            ' Clearing first means each search replaces the earlier results instead of adding to
            ' them.
            DataGridView1.Rows.Clear()
            Dim i As Integer
            ' Dates are joined in as yyyyMMdd, which the server reads in any culture.
            ' BETWEEN includes both ends, but the upper bound is midnight
            ' of the chosen day, so a stored time later that day falls outside.
            strSQL = "select *,visa_chitietcongvan.GHICHU AS GHICHUCV from visa_congvan left join visa_chitietcongvan on visa_congvan.congvanid= visa_chitietcongvan.congvanid where convert(datetime,ngaycongvan) between '" & DateTimePicker1.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'" & " and '" & DateTimePicker2.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' "

            ' The left join keeps a visa_congvan row that has no detail rows, with its detail
            ' columns DBNull, and ToString turns those into empty text. A row with several detail
            ' rows appears once for each of them.
            ds = ReadDataSet(strSQL)
            ' When nothing matches, the loop is skipped and the grid stays empty apart from its
            ' new-record row.
            If ds.Tables(0).Rows.Count > 0 Then
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    DataGridView1.Rows.Add(1)
                    ' Rows.Add inserts before the grid's trailing new-record row, so the added row
                    ' sits at RowCount - 2. After the first add, RowCount is 2 and r is 0, which
                    ' gives stt 1.
                    r = DataGridView1.RowCount - 2
                    DataGridView1.Item("stt", r).Value = r + 1
                    DataGridView1.Item("socongvan", r).Value = ds.Tables(0).Rows(i).Item("socongvan").ToString()
                    DataGridView1.Item("ngaycongvan", r).Value = ds.Tables(0).Rows(i).Item("ngaycongvan").ToString()
                    DataGridView1.Item("tenkhach", r).Value = ds.Tables(0).Rows(i).Item("hovaten").ToString()
                    DataGridView1.Item("gioitinh", r).Value = ds.Tables(0).Rows(i).Item("gioitinh").ToString()
                    DataGridView1.Item("namsinh", r).Value = ds.Tables(0).Rows(i).Item("ngaysinh").ToString()
                    DataGridView1.Item("quoctich", r).Value = ds.Tables(0).Rows(i).Item("quoctichhiennay").ToString()
                    DataGridView1.Item("sohochieu", r).Value = ds.Tables(0).Rows(i).Item("sohochieu").ToString()
                    DataGridView1.Item("congty", r).Value = ds.Tables(0).Rows(i).Item("noilamviec").ToString()
                    DataGridView1.Item("noinhanvisa", r).Value = ds.Tables(0).Rows(i).Item("noinhanthithuc").ToString()
                    DataGridView1.Item("loaicv", r).Value = ds.Tables(0).Rows(i).Item("loaiCongvan").ToString()
                    DataGridView1.Item("trangthai", r).Value = ds.Tables(0).Rows(i).Item("trangthai").ToString()
                    DataGridView1.Item("dakiemtra", r).Value = ds.Tables(0).Rows(i).Item("dakiemtra").ToString()
                    ' Both joined tables may carry a GHICHU column, so the query aliases the
                    ' detail table's note as GHICHUCV. DataTable column lookup falls back to a
                    ' case-insensitive match, so "ghichuCV" finds it.
                    DataGridView1.Item("ghichu", r).Value = ds.Tables(0).Rows(i).Item("ghichuCV").ToString()
                    DataGridView1.Item("suco", r).Value = ds.Tables(0).Rows(i).Item("suco").ToString()
                    DataGridView1.Item("xinnctu", r).Value = ds.Tables(0).Rows(i).Item("xinnctu").ToString()
                    DataGridView1.Item("xinncden", r).Value = ds.Tables(0).Rows(i).Item("xinncden").ToString()

                Next
            End If
            InsertAutoNumberToGrid(DataGridView1)
        Catch ex As Exception
            ' Err.Description carries the message of the exception just caught.
            General.DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Sub

    ''' <summary>
    ''' Same fill as Button1, but it filters on xinncden, with DateTimePicker4 as the start and
    ''' DateTimePicker3 as the end. The same yyyyMMdd and midnight upper-bound rules hold here.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Dim r As Integer
            Dim strSQL As String
            Dim ds As New DataSet


            DataGridView1.Rows.Clear()
            Dim i As Integer
            ' xinncden is converted to datetime on the server for every row it checks, so its
            ' stored values must be convertible or the query fails and the Catch reports it.
            strSQL = "select *,visa_chitietcongvan.GHICHU AS GHICHUCV from visa_congvan left join visa_chitietcongvan on visa_congvan.congvanid= visa_chitietcongvan.congvanid where convert(datetime,xinncden) between '" & DateTimePicker4.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'" & " and '" & DateTimePicker3.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' "

            ds = ReadDataSet(strSQL)
            If ds.Tables(0).Rows.Count > 0 Then
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    DataGridView1.Rows.Add(1)
                    r = DataGridView1.RowCount - 2
                    DataGridView1.Item("stt", r).Value = r + 1
                    DataGridView1.Item("socongvan", r).Value = ds.Tables(0).Rows(i).Item("socongvan").ToString()
                    DataGridView1.Item("ngaycongvan", r).Value = ds.Tables(0).Rows(i).Item("ngaycongvan").ToString()
                    DataGridView1.Item("tenkhach", r).Value = ds.Tables(0).Rows(i).Item("hovaten").ToString()
                    DataGridView1.Item("gioitinh", r).Value = ds.Tables(0).Rows(i).Item("gioitinh").ToString()
                    DataGridView1.Item("namsinh", r).Value = ds.Tables(0).Rows(i).Item("ngaysinh").ToString()
                    DataGridView1.Item("quoctich", r).Value = ds.Tables(0).Rows(i).Item("quoctichhiennay").ToString()
                    DataGridView1.Item("sohochieu", r).Value = ds.Tables(0).Rows(i).Item("sohochieu").ToString()
                    DataGridView1.Item("congty", r).Value = ds.Tables(0).Rows(i).Item("noilamviec").ToString()
                    DataGridView1.Item("noinhanvisa", r).Value = ds.Tables(0).Rows(i).Item("noinhanthithuc").ToString()
                    DataGridView1.Item("loaicv", r).Value = ds.Tables(0).Rows(i).Item("loaiCongvan").ToString()
                    DataGridView1.Item("trangthai", r).Value = ds.Tables(0).Rows(i).Item("trangthai").ToString()
                    DataGridView1.Item("dakiemtra", r).Value = ds.Tables(0).Rows(i).Item("dakiemtra").ToString()
                    DataGridView1.Item("ghichu", r).Value = ds.Tables(0).Rows(i).Item("ghichuCV").ToString()
                    DataGridView1.Item("suco", r).Value = ds.Tables(0).Rows(i).Item("suco").ToString()
                    DataGridView1.Item("xinnctu", r).Value = ds.Tables(0).Rows(i).Item("xinnctu").ToString()
                    DataGridView1.Item("xinncden", r).Value = ds.Tables(0).Rows(i).Item("xinncden").ToString()

                Next

            End If
            InsertAutoNumberToGrid(DataGridView1)
        Catch ex As Exception
            General.DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Sub

    ''' <summary>
    ''' Any error while closing is swallowed.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes the grid into the template thongkecv.xls and saves a copy as .xlsx in My Documents.
    ''' If the user confirms, it also publishes a PDF from that copy. The nested Try blocks make the
    ''' inner Finally quit the hidden Excel instance on success and on error alike.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            Dim exApp As Excel.Application = Nothing
            Try
                Try
                    Dim chuoiSo() As String = {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"}
                    ' The hidden instance started here is the one the inner Finally quits.
                    exApp = New Excel.Application
                    Dim exBooks As Excel.Workbooks
                    Dim exBook As Excel._Workbook
                    Dim exSheets As Excel.Sheets
                    Dim exSheet As Excel._Worksheet
                    exApp.Visible = False
                    Dim ds As New DataSet
                    exBooks = exApp.Workbooks
                    Dim fileName As String = Option_Renamed.StartupPath & "\thongkecv.xls"
                    ' The template is only read. The filled workbook is saved under a new name and
                    ' closed without saving, so the template file keeps no rows.
                    exBook = exBooks.Open(fileName)
                    exSheets = exBook.Worksheets

                    ' The worksheet is looked up by name, so the template must have a sheet called
                    ' Sheet1. The Exit Sub that follows leaves from inside the Try, so the Finally
                    ' still quits Excel.
                    exSheet = exSheets("Sheet1")
                    ' Test null worksheet.
                    If exSheet Is Nothing Then Exit Sub
                    Dim trgased As DataSet = New DataSet()
                    Dim i As Integer
                    ' Data starts on sheet row 4, and rows 1 to 3 of the template are left as they
                    ' are.
                    i = 4
                    Dim iQuery As System.Text.StringBuilder = New System.Text.StringBuilder


                    If DataGridView1.Rows.Count > 0 Then
                        ' Stopping at Count - 2 skips the trailing new-record row. Three data rows
                        ' give a Count of 4, so n runs from 0 to 2 and fills sheet rows 4 to 6.
                        ' Columns e, f and j are left untouched, and xinnctu and xinncden are not
                        ' exported.
                        For n As Integer = 0 To DataGridView1.Rows.Count - 2
                            exSheet.Range("a" & i.ToString).Value2 = DataGridView1.Item("stt", n).Value.ToString
                            exSheet.Range("b" & i.ToString).Value2 = DataGridView1.Item("socongvan", n).Value.ToString
                            exSheet.Range("c" & i.ToString).Value2 = DataGridView1.Item("ngaycongvan", n).Value.ToString
                            exSheet.Range("d" & i.ToString).Value2 = DataGridView1.Item("tenkhach", n).Value.ToString

                            exSheet.Range("g" & i.ToString).Value2 = DataGridView1.Item("gioitinh", n).Value.ToString
                            exSheet.Range("h" & i.ToString).Value2 = DataGridView1.Item("namsinh", n).Value.ToString
                            exSheet.Range("i" & i.ToString).Value2 = DataGridView1.Item("quoctich", n).Value.ToString
                            exSheet.Range("k" & i.ToString).Value2 = DataGridView1.Item("sohochieu", n).Value.ToString
                            exSheet.Range("l" & i.ToString).Value2 = DataGridView1.Item("congty", n).Value.ToString
                            exSheet.Range("m" & i.ToString).Value2 = DataGridView1.Item("noinhanvisa", n).Value.ToString
                            exSheet.Range("n" & i.ToString).Value2 = DataGridView1.Item("loaicv", n).Value.ToString
                            exSheet.Range("o" & i.ToString).Value2 = DataGridView1.Item("trangthai", n).Value.ToString
                            exSheet.Range("p" & i.ToString).Value2 = DataGridView1.Item("dakiemtra", n).Value.ToString
                            exSheet.Range("q" & i.ToString).Value2 = DataGridView1.Item("ghichu", n).Value.ToString
                            exSheet.Range("r" & i.ToString).Value2 = DataGridView1.Item("suco", n).Value.ToString

                            ' Each grid row takes the next sheet row, so the grid order is kept.
                            i += 1
                        Next
                    End If

                    Dim strFileName As String = ""
                    strFileName = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
                    ' The name carries the date and time down to the second.
                    fileName = strFileName & "\Theodoi_form_cv_" & Now.ToString("yyyyMMddHHmmss") & ".xlsx"
                    ' File format 51 is Excel's xlOpenXMLWorkbook, which matches the .xlsx
                    ' extension. The file is saved with exclusive access.
                    exBook.SaveAs(fileName, 51, , , , , Excel.XlSaveAsAccessMode.xlExclusive)
                    ' Close(False) discards nothing that matters here, since SaveAs has already
                    ' written the file.
                    exBook.Close(False)
                    Dim openAfterFinish As String = String.Concat("File name : ", fileName, " saved. Export file .pdf ?")
                    ' The PDF step runs only when ConfirmMessage returns 1. Any other answer
                    ' leaves just the .xlsx.
                    If General.ConfirmMessage(True, openAfterFinish) = 1 Then
                        Dim xlsFileName As String = fileName
                        ' The PDF step uses a second, late-bound Excel instance, because the first
                        ' workbook is already closed. Its Finally quits this instance even when
                        ' the export throws, and the error then reaches the Catch that shows it.
                        Dim objPXL As Object = New Excel.Application
                        Try
                        objPXL.ScreenUpdating = False
                        Dim objWB As Microsoft.Office.Interop.Excel.Workbook
                        Dim TypeDoc As Excel.XlFixedFormatType = Excel.XlFixedFormatType.xlTypePDF
                        Dim Quality As Excel.XlFixedFormatQuality = Excel.XlFixedFormatQuality.xlQualityStandard
                        Dim isIgnorePrintAreas As Boolean = False
                        Dim Overwrite As Boolean = True
                        Dim isView As Boolean = True
                        Dim FromPage As Object = 1
                        Dim ToPage As Object = 2
                        ' This reopens the .xlsx that was just saved, so the PDF matches what was
                        ' written to the sheet.
                        objWB = objPXL.Workbooks.Open(xlsFileName, UpdateLinks:=False, ReadOnly:=False)
                        ' Replace turns Theodoi_form_cv_20261217101542.xlsx into Theodoi_form_cv_20261217101542.pdf,
                        ' keeping the dot; it replaces every "xlsx" in the path. Only pages 1 to 2
                        ' are published, and isView opens the PDF afterwards.
                        objWB.ExportAsFixedFormat(TypeDoc, xlsFileName.Replace("xlsx", "") & "pdf", Quality, Overwrite, isView, FromPage, ToPage, isIgnorePrintAreas)
                        objWB.Close(False)
                        Finally
                        objPXL.Quit()
                        End Try

                    End If
                Catch ex As Exception
                    ' Errors from opening, filling, saving or publishing are shown here. The empty
                    ' outer Catch blocks swallow anything raised beyond this point.
                    General.DisplayMessage(True, Err.Description, "", 48)
                Finally
                    If exApp IsNot Nothing Then
                        ' Turning alerts off before Quit keeps a save prompt from blocking the
                        ' shutdown of the hidden instance.
                        exApp.DisplayAlerts = False
                        exApp.Quit()
                    End If
                End Try
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try
    End Sub

End Class

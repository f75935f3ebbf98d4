' Loads three free-text lines for the record whose id is in gPrintCongvanID, lets the user edit
' them, and on Button5 writes them back to visa_congvan before filling an Excel template with one
' row per linked detail record. The load handler fills txtrow1, txtrow2 and cborow3. Button5_Click
' saves those same controls and then calls exportExcel, which copies them into the sheet, so the
' saved values and the exported values always match. exportExcel saves a timestamped .xlsx in My
' Documents and, if the user confirms, opens that file in a second Excel instance to publish it as
' a PDF.
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports General
Imports Utility
Public Class frmExportCongvan

    Private Sub frmExportCongvan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            GroupBox6.Visible = True
            Dim daloadall As DataSet = New DataSet
            ' Single quotes in the id are doubled so it stays inside the quoted literal. Only rows
            ' with continued=1 count, and only the first match fills the three controls; with no
            ' match the controls keep their current text.
            Dim strSql As String = "select * from visa_congvan where congvanid='" & Replace(gPrintCongvanID, "'", "''") & "'  and continued=1"
            daloadall = Module_CSCL.ReadDataSet(strSql)
            If daloadall.Tables(0).Rows.Count > 0 Then
                txtrow1.Text = daloadall.Tables(0).Rows(0).Item("row1").ToString
                txtrow2.Text = daloadall.Tables(0).Rows(0).Item("row2").ToString
                cborow3.Text = daloadall.Tables(0).Rows(0).Item("row3").ToString
            End If
        Catch ex As Exception
            ' A load failure disables Button5, so the save-and-export path cannot be started from
            ' this form afterwards.
            Button5.Enabled = False
            DisplayMessage(True, ex.Message, "", MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Public Sub exportExcel()
        Try
            Dim xlApp As Excel.Application = Nothing
            Dim xlBooks As Excel._Workbook = Nothing
            Try

                Dim cotList As String() = _
                {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", _
                 "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"}
                Dim iCreat As Integer
                xlApp = New Excel.Application()
                xlApp.Visible = False
                Dim daloadall As DataSet = New DataSet
                Dim xlBook As Excel.Workbooks = xlApp.Workbooks
                ' The template form_cv.xls must sit in StartupPath; if it is missing, Open throws
                ' and the catch below reports the error.
                Dim xlFile As String = StartupPath & "\form_cv.xls"
                xlBooks = xlBook.Open(xlFile)
                Dim xlSheets As Excel.Sheets = xlBooks.Worksheets
                Dim oSheet As Excel._Worksheet = CType(xlSheets.Item(1), Excel._Worksheet)
                If (oSheet Is Nothing) Then
                    xlApp.Quit()
                    ' Returning here still runs the Finally below, which closes the workbook and
                    ' quits Excel again.
                    Return
                End If
                Dim strSql As String
                daloadall = New DataSet
                ' Detail rows start at sheet row 18 and move down one row per record, so the third
                ' record lands in row 20.
                iCreat = 18
                Dim s As System.Text.StringBuilder = New System.Text.StringBuilder
                ' Although this is a left join, the WHERE clause filters on the detail table, so
                ' only header rows with at least one continued detail come back. Each row repeats
                ' the header columns, which is why row 0 later supplies the shared fields.
                strSql = "select * from visa_congvan left join visa_chitietcongvan on visa_congvan.congvanid=visa_chitietcongvan.congvanid " _
                & " where visa_chitietcongvan.congvanid='" & Replace(gPrintCongvanID, "'", "''") & "' and visa_chitietcongvan.continued=1 "
                daloadall = Module_CSCL.ReadDataSet(strSql)
                If daloadall.Tables(0).Rows.Count > 0 Then
                    For rowR As Integer = 0 To daloadall.Tables(0).Rows.Count - 1
                        ' The sequence number is padded to two digits: the 1st record gets "01"
                        ' and the 12th gets "12".
                        oSheet.Range("a" & iCreat.ToString).Value2 = IIf(rowR + 1 < 10, "0" & (rowR + 1).ToString, (rowR + 1).ToString)
                        oSheet.Range("b" & iCreat.ToString).Value2 = daloadall.Tables(0).Rows(rowR).Item("hovaten").ToString
                        oSheet.Range("e" & iCreat.ToString).Value2 = daloadall.Tables(0).Rows(rowR).Item("gioitinh").ToString
                        ' The birth date text is parsed with CDate under the current culture and
                        ' written as dd.MM.yyyy, so 5 March 1990 becomes "05.03.1990". An empty or
                        ' unparseable value throws, which aborts the whole export.
                        oSheet.Range("f" & iCreat.ToString).Value2 = _
                            IIf(CDate(daloadall.Tables(0).Rows(rowR).Item("ngaysinh").ToString).Day < 10, "0" & CDate(daloadall.Tables(0).Rows(rowR).Item("ngaysinh").ToString).Day.ToString, CDate(daloadall.Tables(0).Rows(rowR).Item("ngaysinh").ToString).Day.ToString) + _
                            "." + IIf(CDate(daloadall.Tables(0).Rows(rowR).Item("ngaysinh").ToString).Month < 10, "0" & CDate(daloadall.Tables(0).Rows(rowR).Item("ngaysinh").ToString).Month.ToString, CDate(daloadall.Tables(0).Rows(rowR).Item("ngaysinh").ToString).Month.ToString) + _
                            "." + CDate(daloadall.Tables(0).Rows(rowR).Item("ngaysinh").ToString).Year.ToString
                        oSheet.Range("g" & iCreat.ToString).Value2 = daloadall.Tables(0).Rows(rowR).Item("noisinh").ToString
                        oSheet.Range("h" & iCreat.ToString).Value2 = daloadall.Tables(0).Rows(rowR).Item("quoctichhiennay").ToString
                        oSheet.Range("i" & iCreat.ToString).Value2 = daloadall.Tables(0).Rows(rowR).Item("sohochieu").ToString
                        oSheet.Range("j" & iCreat.ToString).Value2 = daloadall.Tables(0).Rows(rowR).Item("nghenghiep").ToString
                        iCreat = iCreat + 1
                    Next
                End If
                ' If the query returned no rows, this indexing throws and the catch reports it, so
                ' no file is saved.
                oSheet.Range("d35").Value2 = daloadall.Tables(0).Rows(0).Item("noilamviec").ToString
                oSheet.Range("d37").Value2 = "Làm việc tại " & daloadall.Tables(0).Rows(0).Item("lamviectai").ToString
                oSheet.Range("f36").Value2 = daloadall.Tables(0).Rows(0).Item("giatrithithuc").ToString
                oSheet.Range("e38").Value2 = daloadall.Tables(0).Rows(0).Item("noilamviec").ToString
                ' The three edited lines go into e40 to e42, below the shared fields.
                oSheet.Range("e40").Value2 = txtrow1.Text
                oSheet.Range("e41").Value2 = txtrow2.Text
                oSheet.Range("e42").Value2 = cborow3.Text
                ' The file name carries the current date and time, e.g. form_cv_20240305140709.xlsx.
                xlFile = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\form_cv_" & Now.ToString("yyyyMMddHHmmss") & ".xlsx"
                ' Format code 51 is Excel's Open XML workbook type, which matches the .xlsx
                ' extension.
                xlBooks.SaveAs(xlFile, 51, , , , , Excel.XlSaveAsAccessMode.xlExclusive)
                Dim _frm As String
                _frm = "File name : " & xlFile & " saved. Export file .pdf ?"
                ' Only a return value of 1 from ConfirmMessage leads to the PDF step.
                If ConfirmMessage(True, _frm) = 1 Then
                    Dim _aPath As String
                    _aPath = xlFile
                    Dim objApp = New Microsoft.Office.Interop.Excel.Application
                    Try
                    objApp.ScreenUpdating = False
                    Dim xlFormat As Microsoft.Office.Interop.Excel.XlFixedFormatType = Microsoft.Office.Interop.Excel.XlFixedFormatType.xlTypePDF
                    Dim xlQuality As Microsoft.Office.Interop.Excel.XlFixedFormatQuality = Microsoft.Office.Interop.Excel.XlFixedFormatQuality.xlQualityStandard
                    Dim xlOpenAfterPublish As Boolean = False
                    Dim xlIncludeDocProps As Boolean = True
                    Dim xlIgnorePrintAreas As Boolean = True
                    ' Print areas are ignored, and only pages 1 to 2 are published.
                    Dim xlFromPage = 1
                    Dim xlToPage = 2
                    Dim objBook As Microsoft.Office.Interop.Excel.Workbook = objApp.Workbooks.Open(_aPath, UpdateLinks:=False, ReadOnly:=False)
                    ' The PDF path comes from dropping "xlsx" and appending "pdf", e.g.
                    ' form_cv_20240305140709.xlsx becomes form_cv_20240305140709.pdf.
                    objBook.ExportAsFixedFormat(xlFormat, "" & _aPath.Replace("xlsx", "") & "pdf", _
                    xlQuality, xlIncludeDocProps, xlIgnorePrintAreas, xlFromPage, _
                    xlToPage, xlOpenAfterPublish)
                    objBook.Close(False)
                    Finally
                        ' The second Excel instance is quit whether or not the PDF export
                        ' succeeds.
                        objApp.Quit()
                    End Try
                End If

            Catch ex1 As Exception
                ' This reports Err.Description, the VB error object's text for the same exception.
                DisplayMessage(True, Err.Description, "", MessageBoxIcon.Exclamation)
            Finally
                ' The nested Try makes sure xlApp.Quit still runs even if closing the workbook
                ' throws. Close(False) discards any changes made since the SaveAs.
                Try
                    If xlBooks IsNot Nothing Then xlBooks.Close(False)
                Finally
                    If xlApp IsNot Nothing Then xlApp.Quit()
                End Try
            End Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim rs As ADODB.Recordset = Nothing
        Try
            Dim strSql As String
            rs = New ADODB.Recordset
            strSql = "SELECT * "
            strSql = strSql & "FROM visa_congvan "
            strSql = strSql & "WHERE congvanid = '" & Replace(gPrintCongvanID, "'", "''") & "' AND congvanid <> '{00000000-0000-0000-0000-000000000000}' "
            ' A dynamic cursor with optimistic locking keeps the recordset updatable, so the field
            ' assignments below can be written back with Update.
            rs.Open(strSql, strconn, ADODB.CursorTypeEnum.adOpenDynamic, _
                    ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
            With rs
                ' The fields are set only when a matching row exists.
                If Not rs.EOF Then
                    .Fields("row1").Value = txtrow1.Text
                    .Fields("row2").Value = txtrow2.Text
                    .Fields("row3").Value = cborow3.Text
                End If
                .Update()
                DisplayMessage(True, "Các thông tin Row 1,2,3 được đã được thêm mới !", "", MessageBoxIcon.Exclamation)
            End With
            rs.Close()
            ' The export runs only after the save has completed; any exception earlier in this
            ' method skips it.
            exportExcel()
        Catch ex As Exception
            DisplayMessage(True, ex.Message, "", MessageBoxIcon.Exclamation)
        Finally
            ' The recordset is released through CloseRecordset on both the success and the failure
            ' path.
            If rs IsNot Nothing Then CloseRecordset(rs)
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
End Class

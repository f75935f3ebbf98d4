' Fills a Vietnamese visa form workbook and supports a small draggable panel on the outbound form.
' Choosing a name in cbohovaten copies that person's passport details from the pic and customer
' tables into the form fields. Button5 runs exportExcel, which opens the form_cv.xls template in a
' hidden Excel instance and writes one numbered line per selected grid row from visa_visa,
' starting at sheet row 18. It then fills footer cells from the last visa record read and three
' text inputs, saves a timestamped .xlsx copy in My Documents, and offers a PDF export. The
' GroupBox6 mouse handlers share X, Y and Mdown to drag that box.
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmOutbound

    Inherits System.Windows.Forms.Form

    Private Sub cbohovaten_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbohovaten.SelectedIndexChanged
        Try

            Dim ds As New DataSet
            ' Single quotes in the name are doubled so the text stays inside the SQL literal; the
            ' match is on surname only.
            Dim strSQL As String = "select * from pic left join customer on customer.customer_id=pic.customer_id where surname='" & Replace(cbohovaten.Text, "'", "''") & "' "
            ds = ReadDataSet(strSQL)
            ' When several people share a surname, only the first returned row is used; with no
            ' match the fields keep their previous values.
            If ds.Tables(0).Rows.Count > 0 Then
                txtsohochieu.Text = ds.Tables(0).Rows(0)("passportno").ToString
                txthovatenkhac.Text = ds.Tables(0).Rows(0)("givename").ToString
                cbogioitinh.Text = ds.Tables(0).Rows(0)("sex").ToString
                txtngaysinh.Text = ds.Tables(0).Rows(0)("dateofbirth").ToString
                txtnoisinh.Text = ds.Tables(0).Rows(0)("RegisteredDomicile").ToString
                cboquoctichhiennay.Text = ds.Tables(0).Rows(0)("nationality").ToString
                txtnoilamviec.Text = ds.Tables(0).Rows(0)("company").ToString
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            ' Any error that escapes exportExcel is ignored here, so a failed export shows no
            ' message from this handler.
            exportExcel()
        Catch ex As Exception
        End Try
    End Sub
    Sub exportExcel()
        Try
            Dim exceCelApp As Excel.Application
            Dim exeCellWorksheet As Excel.Worksheet
            Dim FILE_NAME As String
            Dim strName As String
            Dim strSQL As String
            Dim alpha(25) As String

            Try
                alpha(0) = "A"
                alpha(1) = "B"
                alpha(2) = "C"
                alpha(3) = "D"
                alpha(4) = "E"
                alpha(5) = "F"
                alpha(6) = "G"
                alpha(7) = "H"
                alpha(8) = "I"
                alpha(9) = "J"
                alpha(10) = "K"
                alpha(11) = "L"
                alpha(12) = "M"
                alpha(13) = "N"
                alpha(14) = "O"
                alpha(15) = "P"
                alpha(16) = "Q"
                alpha(17) = "R"
                alpha(18) = "S"
                alpha(19) = "T"
                alpha(20) = "U"
                alpha(21) = "V"
                alpha(22) = "W"
                alpha(23) = "X"
                alpha(24) = "Y"
                alpha(25) = "Z"
                'Create new instance of Excel application
                exceCelApp = New Excel.ApplicationClass
                ' Excel runs hidden, so the user sees no window while the workbook is built.
                exceCelApp.Visible = False

                Dim ds1 As New DataSet
                Dim exceCelBooks As Excel.Workbooks = exceCelApp.Workbooks
                Dim exceCellBook1 As Excel.Workbook
                Dim exceCelSheets As Excel.Sheets
                FILE_NAME = Option_Renamed.StartupPath & "\form_cv.xls"
                ' The template is only read: the result is written to a new file by SaveAs, so
                ' form_cv.xls itself stays unchanged.
                exceCellBook1 = exceCelBooks.Open(FILE_NAME)
                exceCelSheets = exceCellBook1.Worksheets
                exeCellWorksheet = exceCelSheets.Item(1)

                If exeCellWorksheet Is Nothing Then
                    exceCelApp.Quit()
                    Exit Sub
                End If
                Dim ds As New DataSet
                Dim row As Integer = 18
                ' With an empty grid the template is closed without saving and Excel quits before
                ' any cell is written.
                If DataGridView1.Rows.Count = 0 Then
                    exceCellBook1.Close(False)
                    exceCelApp.Quit()
                    Exit Sub
                End If
                Dim numberSelected As Integer = DataGridView1.Rows.GetRowCount(DataGridViewElementStates.Selected)
                If numberSelected > 0 Then
                    Dim stb As New System.Text.StringBuilder
                    For i As Integer = 0 To numberSelected - 1
                        ' Numbering follows the order of the SelectedRows collection, which need
                        ' not match the grid's display order.
                        strSQL = "select * from visa_visa where visaID='" & Replace(DataGridView1.SelectedRows(i).Cells("visaID").Value.ToString, "'", "''") & "' "
                        ds = ReadDataSet(strSQL)
                        If ds.Tables(0).Rows.Count > 0 Then
                            ' The counter is padded to two digits: the first row gets "01", the
                            ' tenth gets "10".
                            exeCellWorksheet.Range("a" & row.ToString).Value2 = IIf(i + 1 < 10, "0" & (i + 1).ToString, (i + 1).ToString)
                            exeCellWorksheet.Range("b" & row.ToString).Value2 = ds.Tables(0).Rows(0)("hovaten").ToString
                            exeCellWorksheet.Range("e" & row.ToString).Value2 = ds.Tables(0).Rows(0)("gioitinh").ToString
                            ' The birth date is written as day.month.year with day and month
                            ' padded, so 5 March 1990 becomes "05.03.1990".
                            exeCellWorksheet.Range("f" & row.ToString).Value2 = IIf(CDate(ds.Tables(0).Rows(0)("ngaysinh").ToString).Day < 10, "0" & CDate(ds.Tables(0).Rows(0)("ngaysinh").ToString).Day.ToString, CDate(ds.Tables(0).Rows(0)("ngaysinh").ToString).Day.ToString) + "." + IIf(CDate(ds.Tables(0).Rows(0)("ngaysinh").ToString).Month < 10, "0" & CDate(ds.Tables(0).Rows(0)("ngaysinh").ToString).Month.ToString, CDate(ds.Tables(0).Rows(0)("ngaysinh").ToString).Month.ToString) + "." + CDate(ds.Tables(0).Rows(0)("ngaysinh").ToString).Year.ToString
                            exeCellWorksheet.Range("g" & row.ToString).Value2 = ds.Tables(0).Rows(0)("noisinh").ToString
                            exeCellWorksheet.Range("h" & row.ToString).Value2 = ds.Tables(0).Rows(0)("quoctichhiennay").ToString
                            exeCellWorksheet.Range("i" & row.ToString).Value2 = ds.Tables(0).Rows(0)("sohochieu").ToString
                            exeCellWorksheet.Range("j" & row.ToString).Value2 = ds.Tables(0).Rows(0)("nghenghiep").ToString
                        End If
                        ' The sheet row advances even when a visaID finds no record, which leaves
                        ' a blank line; three selected rows fill rows 18, 19 and 20.
                        row = row + 1
                    Next
                End If

                ' These footer cells read from ds as left by the final loop pass, so they reflect
                ' the last selected visa. With nothing selected, ds has no table, this line
                ' throws, and the inner handler shows the error text.
                exeCellWorksheet.Range("d35").Value2 = ds.Tables(0).Rows(0)("noilamviec").ToString
                exeCellWorksheet.Range("d37").Value2 = "Làm việc tại "
                exeCellWorksheet.Range("f37").Value2 = ds.Tables(0).Rows(0)("lamviectai").ToString
                exeCellWorksheet.Range("f36").Value2 = ds.Tables(0).Rows(0)("giatrithithuc").ToString
                exeCellWorksheet.Range("e38").Value2 = ds.Tables(0).Rows(0)("noilamviec").ToString
                ' The last three footer cells come straight from the form inputs rather than the
                ' database.
                exeCellWorksheet.Range("e40").Value2 = txtrow1.Text
                exeCellWorksheet.Range("e41").Value2 = txtrow2.Text
                exeCellWorksheet.Range("e42").Value2 = cborow3.Text

                ' The name carries the date and time down to the second.
                Dim appPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\form_cv_" & Now.ToString("yyyyMMddHHmmss") & ".xlsx"

                ' The copy is saved with exclusive access under the timestamped name, and closing
                ' afterwards with False discards nothing, because everything has just been saved.
                exceCellBook1.SaveAs(appPath, 51, , , , , Excel.XlSaveAsAccessMode.xlExclusive)
                exceCellBook1.Close(False)
                exceCelApp.Quit()
                strName = "File name : " & appPath & " saved. Export file .pdf ?"
                ' The PDF step runs only when ConfirmMessage returns 1.
                If ConfirmMessage(True, strName) = 1 Then
                    FILE_NAME = appPath
                    ' A second, late-bound Excel instance is started for the conversion; the
                    ' Finally block quits it even if opening or exporting fails.
                    Dim xlApp As Object = New Microsoft.Office.Interop.Excel.Application
                    Try
                    xlApp.ScreenUpdating = False
                    Dim paperType As Microsoft.Office.Interop.Excel.XlFixedFormatType = Microsoft.Office.Interop.Excel.XlFixedFormatType.xlTypePDF
                    Dim paperQuality As Microsoft.Office.Interop.Excel.XlFixedFormatQuality = Microsoft.Office.Interop.Excel.XlFixedFormatQuality.xlQualityStandard
                    Dim ScreenReadOnly As Boolean = False
                    ' Passed by position to ExportAsFixedFormat, this value fills the
                    ' include-document-properties argument, and ScreenReadOnly fills the
                    ' open-after-publish argument.
                    Dim after As Boolean = True
                    ' Print areas defined in the workbook are ignored, so the whole sheet content
                    ' is exported.
                    Dim ignorePrintAreas As Boolean = True
                    Dim xlvalue1 As Object = 1
                    Dim xlvalue2 As Object = 2
                    Dim _xlWb As Microsoft.Office.Interop.Excel.Workbook
                    _xlWb = xlApp.Workbooks.Open(FILE_NAME, UpdateLinks:=False, ReadOnly:=False)
                    ' Every "xlsx" in the path is replaced, so "C:\Docs\form_cv_20261217101542.xlsx" becomes
                    ' "C:\Docs\form_cv_20261217101542.pdf". Only pages 1 to 2 are exported, and the PDF is not
                    ' opened afterwards.
                    _xlWb.ExportAsFixedFormat(paperType, FILE_NAME.Replace("xlsx", "") & "pdf", paperQuality, after, ignorePrintAreas, xlvalue1, xlvalue2, ScreenReadOnly)
                    _xlWb.Close(False)
                    Finally
                    xlApp.Quit()
                    End Try
                End If
            Catch eX As Exception
                ' Failures anywhere in the export are reported through DisplayMessage using the
                ' description in Err.
                DisplayMessage(True, Err.Description, "", vbExclamation)
            End Try
        Catch ex As Exception
        Finally
        End Try
    End Sub

    Private Sub Button3_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            ' Hides the GroupBox6 panel; it is not disposed.
            GroupBox6.Visible = False
        Catch ex As Exception
        Finally
        End Try
    End Sub

    Private Sub groupbox6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox6.MouseDown
        ' The press point is stored in GroupBox6's own coordinates so later moves can be measured
        ' against it.
        X = e.X
        Y = e.Y
        Mdown = True
    End Sub
    Private Sub groupbox6_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox6.MouseMove
        If Mdown Then
            ' The box moves by the pointer's offset from the press point: pressed at (10,5) and
            ' moved to (15,8), it shifts 5 right and 3 down.
            GroupBox6.Left = e.X - X + GroupBox6.Left
            GroupBox6.Top = e.Y - Y + GroupBox6.Top
        End If
    End Sub
    Private Sub groupbox6_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox6.MouseUp
        If Mdown Then
            ' The final offset is applied once more as the button is released, and Mdown is
            ' cleared so later moves no longer drag the box.
            Mdown = False
            GroupBox6.Left = e.X - X + GroupBox6.Left
            GroupBox6.Top = e.Y - Y + GroupBox6.Top
        End If
    End Sub


    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Try
            ' Copies the chosen pax value from the combo box into the text box.
            txtpax.Text = cbopax.Text
        Catch ex As Exception
        Finally
        End Try
    End Sub

    Private Sub cboquoctichhiennay_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboquoctichhiennay.SelectedIndexChanged

    End Sub
End Class

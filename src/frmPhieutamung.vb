' Fills an Excel template with one payment voucher, saves it as a time-stamped workbook in My
' Documents and exports its first page to PDF. The voucher ID comes from the global
' gPrintPhieuchiID, which the opening menu handler sets before showing this form. Button1 does all
' the work and Button2 closes the form. Two Excel instances are used in turn: the first fills and
' saves the workbook, the second reopens the saved file for the PDF export, and Finally quits
' both.
Imports Excel = Microsoft.Office.Interop.Excel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Public Class FrmPhieutamung
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Nothing is written if gPrintPhieuchiID is empty. That Exit Sub still passes through Finally,
    ''' where both Excel variables are still Nothing, so no Quit is attempted.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim xlApp As Microsoft.Office.Interop.Excel.Application
        Dim xlApp1 As Object = Nothing
        Try
            If (gPrintPhieuchiID = "") Then
                Exit Sub
            End If
            Dim alpha() As String = {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K",
                                     "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V",
                                     "W", "X", "Y", "Z"}
            xlApp = New Microsoft.Office.Interop.Excel.Application
            xlApp.Visible = False
            Dim i As Integer
            Dim pXlApp As Microsoft.Office.Interop.Excel.Workbook
            Dim ds, ds_detail As DataSet
            Dim str1, str As String
            ds_detail = New DataSet
            Dim _Files As Excel.Workbooks = xlApp.Workbooks
            ' The template phieutamung.xls must sit in the folder given by
            ' Option_Renamed.StartupPath. If Open throws, the Catch shows the messages and Finally
            ' quits xlApp.
            pXlApp = _Files.Open(Option_Renamed.StartupPath & "\phieutamung.xls")
            Dim Sheets As Excel.Sheets = pXlApp.Worksheets
            Dim Sheet As Excel.Worksheet = Sheets.Item(1) 'Select the first worksheet
            If Sheet Is Nothing Then
                xlApp.Quit()
                Exit Sub
            End If
            Dim chan, le As Double, row As Integer
            row = 14
            ds = New DataSet
            ' Single quotes in the ID are doubled so that the value stays inside the SQL string
            ' literal.
            str = "select * from phieuchi left join customer on phieuchi.customer_id=customer.customer_id where phieuchiid='" & gPrintPhieuchiID.Replace("'", "''") & "'"
            ds = ReadDataSet(str)
            If ds.Tables(0).Rows.Count > 0 Then
                ' i is never assigned, so it stays 0 and every cell is filled from the first
                ' returned row. CDate throws on an unparseable ngay, which sends the whole export
                ' to the Catch.
                Sheet.Range("d6").Value2 = CDate(ds.Tables(0).Rows(i).Item("ngay").ToString).Date
                Sheet.Range("b12").Value2 = ds.Tables(0).Rows(i).Item("company").ToString()
                Sheet.Range("d12").Value2 = ds.Tables(0).Rows(i).Item("address").ToString()
                Sheet.Range("b15").Value2 = ds.Tables(0).Rows(i).Item("noidung").ToString()
                Sheet.Range("b18").Value2 = ds.Tables(0).Rows(i).Item("sotien").ToString()
                Sheet.Range("c18").Value2 = ds.Tables(0).Rows(i).Item("currency").ToString()
                ' The amount is parsed with CDbl before each conversion, so a non-numeric sotien
                ' throws and stops the export before anything is saved.
                Sheet.Range("b21").Value2 = Convert.VNumberToWord(CDbl(ds.Tables(0).Rows(i).Item("sotien").ToString), "VND")
                Sheet.Range("b22").Value2 = Convert.ENumberToWord(CDbl(ds.Tables(0).Rows(i).Item("sotien").ToString), "VND")
                Sheet.Range("b24").Value2 = ds.Tables(0).Rows(i).Item("thoihanhoantamung").ToString()
                Sheet.Range("c30").Value2 = ds.Tables(0).Rows(i).Item("ngaydi").ToString()
                Sheet.Range("c31").Value2 = ds.Tables(0).Rows(i).Item("ngayve").ToString()
                ' One of the cells A33 to A37 gets an "x" only when mucdich equals one of these
                ' five strings character for character. Any other value leaves all five blank.
                If ds.Tables(0).Rows(i).Item("mucdich").ToString = "Airfare_ Ve may bay" Then
                    Sheet.Range("a33").Value2 = "x"
                End If
                If ds.Tables(0).Rows(i).Item("mucdich").ToString = "Hotel_ CP khach san" Then
                    Sheet.Range("a34").Value2 = "x"
                End If
                If ds.Tables(0).Rows(i).Item("mucdich").ToString = "Other travel exp_ CP cong tac khac" Then
                    Sheet.Range("a35").Value2 = "x"
                End If
                If ds.Tables(0).Rows(i).Item("mucdich").ToString = "Business Entertainment_ CP tiep khach" Then
                    Sheet.Range("a36").Value2 = "x"
                End If
                If ds.Tables(0).Rows(i).Item("mucdich").ToString = "Gift for customers_ Qua cho khach hang" Then
                    Sheet.Range("a37").Value2 = "x"
                End If

            End If

            ' The name carries the date and time down to the second.
            Dim strFile As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) & "\Phieutamung-" & Now.ToString("yyyyMMddHHmmss") & ".xlsx"
            ' The workbook is saved as .xlsx (xlOpenXMLWorkbook) even though the template is .xls,
            ' and Replace below relies on that extension.
            pXlApp.SaveAs(strFile, Excel.XlFileFormat.xlOpenXMLWorkbook, , , , , Excel.XlSaveAsAccessMode.xlExclusive)
            ' Closed here, so that the second instance can open the saved file.
            pXlApp.Close(False)
            Dim strFilename = strFile

            Dim wbkSource As Excel.Workbook
            xlApp1 = New Microsoft.Office.Interop.Excel.Application
            xlApp1.ScreenUpdating = False

            Dim _ExportFormat As Excel.XlFixedFormatType
            Dim _ExportQuality As Excel.XlFixedFormatQuality
            Dim _OpenAfterPublish As Boolean
            Dim _IncludeDocProps As Boolean
            Dim _IgnorePrintAreas As Boolean
            Dim _FromPage, _ToPage As Object

            _ExportFormat = Excel.XlFixedFormatType.xlTypePDF
            _ExportQuality = Excel.XlFixedFormatQuality.xlQualityStandard
            _IgnorePrintAreas = False
            _IncludeDocProps = True
            ' With this set to True, Excel opens the finished PDF in the default viewer once it
            ' has been written.
            _OpenAfterPublish = True
            _FromPage = 1
            ' Only the first page goes into the PDF. Replace turns "Phieutamung-20261217101542.xlsx" into
            ' "Phieutamung-20261217101542.pdf".
            _ToPage = 1

            'Open file that will be converted to pdf.
            wbkSource = xlApp1.Workbooks.Open(strFilename, UpdateLinks:=False, ReadOnly:=False)

            'Call export to pdf
            wbkSource.ExportAsFixedFormat(_ExportFormat, strFilename.Replace("xlsx", "") + ("pdf"), _
            _ExportQuality, _IncludeDocProps, _IgnorePrintAreas, _FromPage, _ToPage, _OpenAfterPublish)

            'Close this workbook without saving
            wbkSource.Close(False)
        Catch ex As Exception
            ' The Finally block then quits both Excel instances whether or not the export
            ' worked.
            MsgBox("Không xuất được file excel" & vbCrLf & " Tắt chương trình Excel nếu đang mở và chạy lại chừơng trình ")
            MsgBox(Err.Description)
        Finally
            If xlApp IsNot Nothing Then
                xlApp.Quit()
            End If
            If xlApp1 IsNot Nothing Then xlApp1.Quit()
        End Try

    End Sub

    ''' <summary>
    ''' Handles MyBase.Load, so it runs when FrmPhieutamung loads and shrinks the form to 500 by
    ''' 100.
    ''' </summary>
    Private Sub frmPrintBookingALVARA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Height = 100
            Me.Width = 500
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkHCM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chkhp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class

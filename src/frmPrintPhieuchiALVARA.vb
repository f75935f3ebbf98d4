Imports Microsoft.Office.Interop.Excel

Public Class frmPrintPhieuchiALVARA

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try

            Me.Close()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim xlsApp As Excel.Application
        Dim xlsBooks As Excel.Workbooks
        Dim xlsBook As Excel._Workbook
        Dim xlsSheets As Excel.Sheets
        Dim xlsSheet As Excel._Worksheet
        Dim iRow As Integer
        Dim ds As DataSet

        Dim cArrColumn() As String = {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", _
                                    "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"}


        Dim sTemplate As String
        Try
            ' With no voucher id selected, nothing is opened or written.
            If gPhieuchiSITCID = "" Then Exit Sub
            ' Mo file excel
            xlsApp = New Excel.Application                 'Khai bao bien doi tuong excel
            xlsApp.Visible = False

            Dim dsph As New DataSet

            xlsBooks = xlsApp.Workbooks               'Lay ra cac workbooks

            Dim FileTemplate As String
            ' HCM is checked by default, so cashloan.xls is the default template.
            If CHKHCM.Checked Then
                FileTemplate = Option_Renamed.StartupPath & "\cashloan.xls"
            Else
                FileTemplate = Option_Renamed.StartupPath & "\cashloanHPH.xls"
            End If


            ' Mo file template
            xlsBook = xlsBooks.Open(FileTemplate)          'Mo File Excel
            xlsSheets = xlsBook.Worksheets
            xlsSheet = xlsSheets(1)             'Lay ra sheet 1

            'Check xem sheet do co ton tai ?
            If xlsSheet Is Nothing Then                          'Neu sheet do null thi thoat
                xlsApp.Quit()
                Exit Sub
            End If

            Dim sotien As Double
            Dim soHK As Double
            Dim iRowBegin As Integer

            soHK = 0
            sotien = 0
            iRowBegin = 14

            ds = New DataSet
            ' Single quotes are doubled so the id stays inside the SQL string literal.
            sTemplate = "select * from phieuchi left join customer on phieuchi.customer_id=customer.customer_id where phieuchiid='" & gPhieuchiSITCID.Replace("'", "''") & "'"

            ds = ReadDataSet(sTemplate)
            ' With no matching row, the template is saved and exported unfilled.
            If ds.Tables(0).Rows.Count > 0 Then

                ' iRow is never assigned, so it stays 0 and only the first matching row fills the
                ' sheet.
                xlsSheet.Range("b4").Value2 = ds.Tables(0).Rows(iRow).Item("currency").ToString
                xlsSheet.Range("d3").Value2 = ds.Tables(0).Rows(iRow).Item("ngay").ToString
                xlsSheet.Range("b5").Value2 = ds.Tables(0).Rows(iRow).Item("sotien").ToString
                xlsSheet.Range("a8").Value2 = ds.Tables(0).Rows(iRow).Item("noidung").ToString

                Try
                    ' The words are in the currency written to b4, VND when there is none. If the
                    ' amount cannot be converted to words, b6 keeps its template content and the
                    ' voucher is still saved.
                    xlsSheet.Range("b6").Value2 = ENumberToWord(ds.Tables(0).Rows(iRow).Item("sotien").ToString, IIf(ds.Tables(0).Rows(iRow).Item("currency").ToString = "", "VND", ds.Tables(0).Rows(iRow).Item("currency").ToString))
                Catch ex As Exception
                End Try

            End If



            Dim FileName As String
            FileName = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\ALVARA\CashLoan-" & Now.ToString("yyyyMMddHHmmss") & ".xlsx"
            ' Format 51 is the .xlsx workbook format, matching the file extension.
            IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\ALVARA")
            xlsBook.SaveAs(FileName, 51)

            ' Export file excel to pdf 
            ' Only page 1 to 1 is exported. Replace strips every "xlsx" in the path, so
            ' "CashLoan-7.xlsx" becomes "CashLoan-7.pdf".
            xlsBook.ExportAsFixedFormat(XlFixedFormatType.xlTypePDF, FileName.Replace("xlsx", "") & "pdf", XlFixedFormatQuality.xlQualityStandard, True, True, 1, 1, False)
            xlsBook.Close(False)
        Catch ex As Exception
            MsgBox("Không xuất được file excel" + vbCrLf + " Tắt chương trình Excel nếu đang mở và chạy lại chừơng trình ")
            MsgBox(Err.Description)
        Finally
            ' xlsApp is still Nothing after the early exit above, hence the check.
            If xlsApp IsNot Nothing Then xlsApp.Quit()
        End Try
    End Sub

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

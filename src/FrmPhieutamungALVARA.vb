''' <summary>
''' Fills an Excel payment approval template with one voucher's data, then saves it as a timestamped
''' xlsx and exports a PDF of its first page. Button1 reads the voucher selected in gPrintPhieuchiID
''' and queries phieuchi joined with customer. It writes the fields into fixed cells of the
''' template's first sheet and saves the workbook under the Personal folder's ALVARA subfolder. It
''' then reopens that saved file in a second Excel instance to export the PDF. Button2 closes the
''' form, and the load handler shrinks the form to a small fixed size.
''' </summary>
Public Class FrmPhieutamungALVARA
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Me.Close()

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' The steps must run in order: the template is filled and saved as xlsx by the first Excel
    ''' instance before the second instance opens that saved file for the PDF export. Both instances
    ''' are quit in Finally on every path.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim xlApp As Excel.Application
        Dim xlAppn As Object = Nothing

        Try
            ' With no voucher selected the handler returns before any Excel instance is created,
            ' so Finally has nothing to quit.
            If gPrintPhieuchiID = "" Then Exit Sub
            Dim ColNumber() As String = {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"}
            Dim xlBooks As Excel.Workbooks
            Dim xlWBk As Excel._Workbook
            Dim xlSheets As Excel.Sheets
            Dim xlSht As Excel._Worksheet
            Dim strPath As String

            Dim rdr As Integer

            Dim dsPhieutamung As DataSet
            Dim sql As String
            xlApp = New Excel.ApplicationClass
            xlApp.Visible = False

            dsPhieutamung = New DataSet
            'Mở file Excell 
            xlBooks = xlApp.Workbooks
            ' The template is read from the application's startup folder. If it is missing, Open
            ' throws and the Catch block shows the error messages.
            strPath = StartupPath & "\paymentapproval.xls"
            xlWBk = xlBooks.Open(strPath)
            xlSheets = xlWBk.Worksheets
            ' The worksheets collection is 1-based, so index 1 is the first sheet of the template.
            xlSht = xlSheets(1)

            If xlSht Is Nothing Then
                xlApp.Quit()
                Exit Sub
            End If

            Dim totalgialoai As Double = 0
            Dim totalsotien As Double = 0

            Dim Row As Integer = 14



            Dim dsbooking As New DataSet
            ' Doubling each single quote keeps an apostrophe in the ID inside the SQL string
            ' literal instead of ending it.
            sql = "select * from phieuchi left join customer on phieuchi.customer_id=customer.customer_id where phieuchiid='" & gPrintPhieuchiID.Replace("'", "''") & "'"

            dsbooking = ReadDataSet(sql)

            ' rdr is never assigned, so it stays 0 and only the first matching row is written. If
            ' no row matches, these cells keep the template's contents, but the file is still
            ' saved and exported.
            If dsbooking.Tables(0).Rows.Count > 0 Then
                xlSht.Range("e4").Value2 = dsbooking.Tables(0).Rows(rdr).Item("ref").ToString
                xlSht.Range("e5").Value2 = dsbooking.Tables(0).Rows(rdr).Item("mblcarrier").ToString
                xlSht.Range("e6").Value2 = dsbooking.Tables(0).Rows(rdr).Item("billno").ToString
                xlSht.Range("e7").Value2 = dsbooking.Tables(0).Rows(rdr).Item("vesselvoy").ToString
                '--------
                xlSht.Range("a10").Value2 = dsbooking.Tables(0).Rows(rdr).Item("sophieuchi").ToString
                xlSht.Range("b10").Value2 = dsbooking.Tables(0).Rows(rdr).Item("noidung").ToString
                xlSht.Range("e10").Value2 = dsbooking.Tables(0).Rows(rdr).Item("currency").ToString
                xlSht.Range("f10").Value2 = dsbooking.Tables(0).Rows(rdr).Item("sotien").ToString
                xlSht.Range("i10").Value2 = dsbooking.Tables(0).Rows(rdr).Item("sophieuchi").ToString
                xlSht.Range("c12").Value2 = dsbooking.Tables(0).Rows(rdr).Item("company").ToString
                xlSht.Range("c13").Value2 = dsbooking.Tables(0).Rows(rdr).Item("sotaikhoan").ToString
                ' The amount in words is in the currency written to E10; a voucher with no currency
                ' is read as VND.
                xlSht.Range("f11").Value2 = ENumberToWord(dsbooking.Tables(0).Rows(rdr).Item("sotien").ToString, IIf(dsbooking.Tables(0).Rows(rdr).Item("currency").ToString = "", "VND", dsbooking.Tables(0).Rows(rdr).Item("currency").ToString))

                '----
                xlSht.Range("i19").Value2 = dsbooking.Tables(0).Rows(rdr).Item("olc").ToString
                xlSht.Range("i20").Value2 = dsbooking.Tables(0).Rows(rdr).Item("ofc").ToString
                xlSht.Range("i21").Value2 = dsbooking.Tables(0).Rows(rdr).Item("ozb").ToString
                xlSht.Range("i22").Value2 = dsbooking.Tables(0).Rows(rdr).Item("ifc").ToString
                xlSht.Range("i23").Value2 = dsbooking.Tables(0).Rows(rdr).Item("ilc").ToString
                xlSht.Range("i24").Value2 = dsbooking.Tables(0).Rows(rdr).Item("icb").ToString
                xlSht.Range("i25").Value2 = dsbooking.Tables(0).Rows(rdr).Item("cld").ToString
                xlSht.Range("i26").Value2 = dsbooking.Tables(0).Rows(rdr).Item("tk").ToString
                '---
                xlSht.Range("i29").Value2 = dsbooking.Tables(0).Rows(rdr).Item("ndc").ToString
                '---
                xlSht.Range("i30").Value2 = dsbooking.Tables(0).Rows(rdr).Item("ydc").ToString
                xlSht.Range("i31").Value2 = dsbooking.Tables(0).Rows(rdr).Item("nomi").ToString
                xlSht.Range("i32").Value2 = dsbooking.Tables(0).Rows(rdr).Item("sale").ToString
                ' I16 takes the name of the user running the program, looked up from strUserId,
                ' not a field from the voucher.
                xlSht.Range("i16").Value2 = getUserName(strUserId)

            End If

            '------------------Tao ten file-------------------------------------
            strPath = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\ALVARA\" & "PaymentApproval" & "-" & Now().ToString("yyyyMMddHHmmss") & ".xlsx"

            ' 51 is the Excel xlsx workbook format. The file name ends in the current date and time,
            ' so saving on 2024-01-02 at 10:15:07 gives "PaymentApproval-20240102101507.xlsx".
            IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\ALVARA")
            xlWBk.SaveAs(strPath, 51, , , , , Excel.XlSaveAsAccessMode.xlExclusive)

            Dim strflfile As String
            strflfile = strPath

            ' A separate Excel instance opens the saved xlsx for the export, so the PDF is built
            ' from the file as written to disk.
            xlAppn = New Microsoft.Office.Interop.Excel.Application
            xlAppn.ScreenUpdating = False

            'Bắt đầu in ra PDF các Sheet cần in
            Dim eType As Microsoft.Office.Interop.Excel.XlFixedFormatType = Microsoft.Office.Interop.Excel.XlFixedFormatType.xlTypePDF
            Dim eQuality As Microsoft.Office.Interop.Excel.XlFixedFormatQuality = Microsoft.Office.Interop.Excel.XlFixedFormatQuality.xlQualityStandard
            Dim objOpenAfterPublish As Boolean = False
            Dim objIncludeDocProps As Boolean = True
            ' Ignoring print areas means the export covers the sheet's content rather than a print
            ' area defined in the template.
            Dim objIgnorePrintAreas As Boolean = True
            ' From and To both set to 1 limit the PDF to the first page only.
            Dim objFrom As Object = 1
            Dim objTo As Object = 1

            'File excel này đang mở
            Dim xlWBkn As Microsoft.Office.Interop.Excel.Workbook = xlAppn.Workbooks.Open(strflfile, UpdateLinks:=False, [ReadOnly]:=False)

            ' For "PaymentApproval-20240102101507.xlsx", removing "xlsx" leaves
            ' "PaymentApproval-20240102101507." and appending "pdf" gives "PaymentApproval-20240102101507.pdf".
            xlWBkn.ExportAsFixedFormat(eType, strflfile.Replace("xlsx", "") & "pdf", eQuality, objIncludeDocProps, objIgnorePrintAreas, objFrom, objTo, objOpenAfterPublish)

            'sau khi đã in ra PDF rồi thì đóng thằng Excell lại, không lưu cũng được khỏi cần phải có lưu đâu. Quan trọng inRa PDF rồi đóng lại
            xlWBkn.Close(SaveChanges:=False)


            'Giải phóng bộ nhớ
            xlAppn.Quit()
        Catch ex As Exception
            ' Any failure while opening the template, reading the data, saving or exporting shows
            ' these two messages and leaves. The Finally block still runs after the Exit Sub.
            MsgBox("Không xuất được file excel" & vbCrLf & " Tắt chương trình Excel nếu đang mở và chạy lại chừơng trình ")
            MsgBox(Err.Description)
            Exit Sub
        Finally
            ' On success this is the only Quit for the first instance. The second instance was
            ' already quit in the Try block, so it gets a second Quit here, and an instance is
            ' only quit if it was created.
            If xlApp IsNot Nothing Then xlApp.Quit()
            If xlAppn IsNot Nothing Then xlAppn.Quit()
        End Try


    End Sub
    ''' <summary>
    ''' Although its name refers to another form, this handler runs on this form's own Load event
    ''' because of Handles MyBase.Load.
    ''' </summary>
    Private Sub frmPrintBookingALVARA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Height = 100
            Me.Width = 300
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkHCM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub chkhp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

End Class

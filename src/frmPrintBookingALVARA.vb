' Fills an Excel booking template from one containeroutboundnotify row joined to its customer,
' saves it as a timestamped .xlsx and, if the user agrees, exports a PDF that becomes the email
' attachment. The booking comes from gPrintBookingID, which is set outside this form. Button1
' fills both the recipient address box and the attachment path that cmdSent reads, so in normal
' use it runs first. Mail settings are kept per user in the class table: ButtonX2 writes the text
' boxes to it and ButtonX3 reads them back. The form opens at 500x100, grows to 900x600 to show
' the email group after a PDF is made, and Button3 shrinks it again.
Imports System.Text
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel

Friend Class frmPrintBookingALVARA
    ''' <summary>
    ''' Closes the form, and any exception raised while closing is ignored.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' objExcel fills the template, and oExcel is a second instance used only for the PDF
        ' export; the Finally block quits both, so neither stays running after an error.
        Dim objExcel As Excel.Application = Nothing
        Dim oExcel As Microsoft.Office.Interop.Excel.ApplicationClass = Nothing
        Try

            ' When no booking is selected, nothing is opened and no message is shown.
            If gPrintBookingID = "" Then Exit Sub

            Dim CharArray As String() = New String(25) {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"}

            objExcel = New Excel.ApplicationClass
            With objExcel
                .Visible = False
            End With

            Dim sNewFileName As String

            Dim ds As New DataSet
            '------------------------------------------------------
            Dim objWB As Excel.Workbooks = objExcel.Workbooks
            Dim objWorkSheets As Excel.Sheets
            Dim objSheet As Excel._Worksheet
            '--------------------------------------------------------------
            Dim ds2 As New DataSet
            Dim sSQL1 As String
            ' Quotes in the ID are doubled so it stays inside the SQL literal. The template choice
            ' reads Rows(0) directly, so an ID with no matching row throws and ends in the Catch
            ' message.
            sSQL1 = "select * from containeroutboundnotify left join customer on containeroutboundnotify.customer_id=customer.customer_id where containeroutboundnotifyid='" & Replace(gPrintBookingID, "'", "''") & "'"
            ds2 = ReadDataSet(sSQL1)
            'viet code doc file XLS
            Dim sFileName As String
            ' Four templates are chosen by chkHCM and by whether fcllcl is exactly "LCL"; any
            ' other value, including empty, picks the FCL variant. For example, chkHCM checked
            ' with fcllcl "LCL" opens bookingALVARA-Hochiminh.xls.
            sFileName = StartupPath & "\bookingALVARA-Haiphong.xls" 'File mau du lieu
            If chkHCM.Checked = True Then
                If ds2.Tables(0).Rows(0)("fcllcl").ToString = "LCL" Then
                    sFileName = StartupPath & "\bookingALVARA-Hochiminh.xls" 'File mau du lieu
                Else
                    sFileName = StartupPath & "\bookingALVARA-FCL-Hochiminh.xls" 'File mau du lieu
                End If
            Else
                If ds2.Tables(0).Rows(0)("fcllcl").ToString = "LCL" Then
                    sFileName = StartupPath & "\bookingALVARA-Haiphong.xls" 'File mau du lieu
                Else
                    sFileName = StartupPath & "\bookingALVARA-FCL-Haiphong.xls" 'File mau du lieu
                End If
            End If


            ' dap do du lieu+ dua ra danh sach
            Dim oBook As Excel.Workbook 'New Excel workbook  (va phai list ket qua o day)
            ' The template is opened from the startup folder, and only its first worksheet is
            ' filled.
            oBook = objWB.Open(sFileName)
            objWorkSheets = oBook.Worksheets
            objSheet = CType(objWorkSheets.Item(1), Excel._Worksheet)

            If objSheet Is Nothing Then
                objExcel.Quit()
                Exit Sub
            End If

            Dim nTotalPage As Double
            Dim nPageNo As Double
            nTotalPage = 0
            nPageNo = 0

            With objExcel
                .Visible = False
            End With
            '----------------------------------
            'Detail
            Dim j0 As Integer
            j0 = 18

            Dim ds0 As New DataSet
            Dim sSQL0 As String
            ' Runs the same query again; ds0 supplies the cell values and the file number used in
            ' the saved name.
            sSQL0 = "select * from containeroutboundnotify left join customer on containeroutboundnotify.customer_id=customer.customer_id where containeroutboundnotifyid='" & Replace(gPrintBookingID, "'", "''") & "'"
            ds0 = ReadDataSet(sSQL0)

            If ds0.Tables(0).Rows.Count > 0 Then
                ' Each address is a fixed position in the template layout, so moving a field in
                ' the .xls means changing its address here. Values are written as ToString text,
                ' so numbers and dates land as strings.
                objSheet.Range("i10").Value2 = ds0.Tables(0).Rows(0)("fileno").ToString
                objSheet.Range("i12").Value2 = ds0.Tables(0).Rows(0)("bookingdate").ToString
                objSheet.Range("b16").Value2 = ds0.Tables(0).Rows(0)("company").ToString
                objSheet.Range("c18").Value2 = ds0.Tables(0).Rows(0)("address").ToString
                objSheet.Range("c20").Value2 = ds0.Tables(0).Rows(0)("tel").ToString
                objSheet.Range("g20").Value2 = ds0.Tables(0).Rows(0)("fax").ToString
                objSheet.Range("d27").Value2 = ds0.Tables(0).Rows(0)("consignee").ToString
                objSheet.Range("d29").Value2 = ds0.Tables(0).Rows(0)("descriptionofgood").ToString
                ' Up to three quantity/type pairs share one cell. For example, quantity "2", type
                ' "40HC" and both other pairs empty gives "2 x 40HC" followed by only spaces.
                objSheet.Range("d31").Value2 = ds0.Tables(0).Rows(0)("quantity").ToString & " x " & ds0.Tables(0).Rows(0)("type").ToString & "    " & _
                ds0.Tables(0).Rows(0)("quantity1").ToString & "  " & ds0.Tables(0).Rows(0)("type1").ToString & "    " & _
                ds0.Tables(0).Rows(0)("quantity2").ToString & "  " & ds0.Tables(0).Rows(0)("type2").ToString
                objSheet.Range("i31").Value2 = ds0.Tables(0).Rows(0)("gw").ToString
                objSheet.Range("d33").Value2 = ds0.Tables(0).Rows(0)("volumn").ToString
                objSheet.Range("i33").Value2 = ds0.Tables(0).Rows(0)("pkgs").ToString
                objSheet.Range("d35").Value2 = ds0.Tables(0).Rows(0)("portofloading").ToString
                objSheet.Range("i35").Value2 = ds0.Tables(0).Rows(0)("portofunloading").ToString
                objSheet.Range("d37").Value2 = ds0.Tables(0).Rows(0)("placeofreceipt").ToString
                objSheet.Range("i37").Value2 = ds0.Tables(0).Rows(0)("delivery").ToString
                objSheet.Range("d39").Value2 = ds0.Tables(0).Rows(0)("carrier").ToString & " " & ds0.Tables(0).Rows(0)("voyno").ToString
                objSheet.Range("i39").Value2 = ds0.Tables(0).Rows(0)("etd").ToString
                objSheet.Range("i41").Value2 = ds0.Tables(0).Rows(0)("eta").ToString
                ' LCL bookings take the closing time from gio1/ampm1/dateclosing1 and all others
                ' from the second set. CDate throws on an empty or non-date value, which ends in
                ' the Catch.
                If ds0.Tables(0).Rows(0)("fcllcl").ToString = "LCL" Then
                    ' .Date sets the time to midnight; removing "12:00:00 AM" leaves only the date
                    ' when the culture prints midnight that way, and under other formats the time
                    ' text stays.
                    objSheet.Range("d43").Value2 = CStr(ds0.Tables(0).Rows(0)("gio1").ToString.Trim & " " & ds0.Tables(0).Rows(0)("ampm1").ToString.Trim & " " & _
                    CDate(ds0.Tables(0).Rows(0)("dateclosing1").ToString).Date.ToString.Replace("12:00:00 AM", ""))
                Else
                    objSheet.Range("d43").Value2 = CStr(ds0.Tables(0).Rows(0)("gio2").ToString.Trim & " " & ds0.Tables(0).Rows(0)("ampm2").ToString.Trim & " " & _
                    CDate(ds0.Tables(0).Rows(0)("dateclosing2").ToString).Date.ToString.Replace("12:00:00 AM", ""))
                End If
                objSheet.Range("d53").Value2 = ds0.Tables(0).Rows(0)("Deadlineforpayment").ToString
                objSheet.Range("d55").Value2 = ds0.Tables(0).Rows(0)("Deadfreightcondition").ToString
                objSheet.Range("d57").Value2 = ds0.Tables(0).Rows(0)("Othertermsconditions").ToString
                ' This address becomes the recipient that cmdSent checks before sending.
                txtemailnguoinhan.Text = ds0.Tables(0).Rows(0)("email").ToString
            End If


            ' The name combines fileno with a timestamp to the second, for example
            ' Booking-HP1_yyyyMMddHHmmss.xlsx. The ALVARA folder is not created here, so it must
            ' already exist.
            sNewFileName = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\ALVARA\" & "Booking-" & ds0.Tables(0).Rows(0)("fileno").ToString & "_" & Now.ToString("yyyyMMddHHmmss") & ".xlsx"
            ' 51 is the Excel Open XML workbook format, which matches the .xlsx extension.
            oBook.SaveAs(sNewFileName, 51, , , , , Excel.XlSaveAsAccessMode.xlExclusive)
            '_____________________________________________________________________________
            Dim Msg As String
            Msg = "File name : " & sNewFileName & " saved. .Email.?"

            ' Only a return of 1 goes on to the PDF; any other value leaves just the saved .xlsx.
            If ConfirmMessage(True, Msg) = 1 Then
                'File chuan da luu, doan code gui mail

                '============================================================================================================================================
                ' Converting the current workbook into a .PDF file
                Dim strFileToConvert As String = sNewFileName
                ' A separate Excel instance reopens the saved file, while objExcel still holds
                ' oBook open.
                oExcel = New Microsoft.Office.Interop.Excel.ApplicationClass
                'Hide the screen update otherwise you will see the workbook popping
                oExcel.GetType.InvokeMember("ScreenUpdating", System.Reflection.BindingFlags.SetProperty, Nothing, oExcel, New Object() {False})

                Dim oBooks As Microsoft.Office.Interop.Excel.Workbook
                Dim oFormat As XlFixedFormatType = XlFixedFormatType.xlTypePDF
                Dim oQuality As XlFixedFormatQuality
                oQuality = XlFixedFormatQuality.xlQualityStandard

                Dim bIncludeDocProp As Boolean
                Dim bOpenAfterPublish As Boolean
                Dim bIgnorePrintAreas As Boolean
                ' Both page bounds are 1, so only the first page is exported.
                Dim lFromPage As Object
                Dim lToPage As Object
                lFromPage = 1
                lToPage = 1
                bIgnorePrintAreas = False
                ' The finished PDF is opened in the default viewer.
                bOpenAfterPublish = True
                bIncludeDocProp = True

                ' Calls Workbooks.Open through reflection with the file name, UpdateLinks False
                ' and ReadOnly False.
                oBooks = oExcel.GetType.InvokeMember("Workbooks", System.Reflection.BindingFlags.GetProperty, Nothing, oExcel, Nothing).GetType.InvokeMember("Open", System.Reflection.BindingFlags.InvokeMethod, Nothing, oExcel.GetType.InvokeMember("Workbooks", System.Reflection.BindingFlags.GetProperty, Nothing, oExcel, Nothing), New Object() {strFileToConvert, False, False})
                ' The PDF path removes "xlsx" and appends "pdf"; the dot stays, so
                ' ...\Booking-HP1_ts.xlsx becomes ...\Booking-HP1_ts.pdf. Every "xlsx" in the path
                ' is removed, not just the extension.
                oBooks.ExportAsFixedFormat(oFormat, strFileToConvert.Replace("xlsx", "") & "pdf", oQuality, bIncludeDocProp, bOpenAfterPublish, lFromPage, lToPage, bIgnorePrintAreas)
                oBooks.Close(False)
                oExcel.Quit()
                oExcel = Nothing
                ' Enlarging the form shows GroupBox8, and the PDF path in txtSFileName becomes the
                ' attachment.
                Me.Height = 600
                Me.Width = 900
                txtSFileName.Text = strFileToConvert.Replace("xlsx", "") & "pdf"
                '============================================================================================================================================

                GroupBox8.Visible = True

            End If
            '----------------------------------------------------

        Catch ex As Exception
            ' Every failure gets the same fixed message, followed by the error's own description.
            MsgBox("Không xuất được file excel" & Chr(13) & " Tắt chương trình Excel nếu đang mở và chạy lại chừơng trình ")
            MsgBox(Err.Description)
        Finally
            ' After a successful export oExcel is already Nothing, so only objExcel is quit here.
            If oExcel IsNot Nothing Then oExcel.Quit()
            If objExcel IsNot Nothing Then objExcel.Quit()
        End Try
    End Sub


    ''' <summary>
    ''' Starts collapsed so the email controls in GroupBox8 stay out of view.
    ''' </summary>
    Private Sub frmPrintBookingALVARA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Height = 100
            Me.Width = 500
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Saves the mail settings for strUserId. When no row exists, a new one is added with a new
    ''' class_id; otherwise the first row returned is overwritten. Columns t1 to t8 take the eight
    ''' boxes in the order ButtonX3 reads them back.
    ''' </summary>
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Dim rs As New ADODB.Recordset
        Try
            Dim sSQL As String

            sSQL = "SELECT * "
            sSQL += "FROM class "
            sSQL += "WHERE username = '" & Replace(strUserId, "'", "''") & "' "

            ' A dynamic cursor with optimistic locking lets the row be edited and then written
            ' with Update.
            rs.Open(sSQL, strConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)

            With rs
                If .EOF Then
                    .AddNew()
                    .Fields("class_id").Value = UniqueIdentifier.NewId
                End If
                .Fields("t1").Value = txtname.Text.Trim
                .Fields("t2").Value = txtSubject.Text.Trim
                .Fields("t3").Value = txtKinhgui.Text.Trim
                .Fields("t4").Value = txtGiay.Text.Trim
                .Fields("t5").Value = txtemailnguoigui.Text.Trim
                .Fields("t6").Value = txtsmtp.Text.Trim
                .Fields("t7").Value = txtpass.Text.Trim
                .Fields("t8").Value = txtport.Text.Trim


                .Fields("username").Value = strUserId

                .Update()

            End With

            rs.Close()

        Catch ex As Exception
            ' The recordset is closed here on error and at rs.Close on success.
            DisplayMessage(True, ex.Message, "", 48)
            CloseRecordset(rs)
        End Try
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Try
            Try


                Dim ds As DataSet
                ds = New DataSet
                Dim Sql As String

                ' Copies the first matching row into the boxes; when there is no row, the boxes
                ' keep their current text.
                Sql = "select * from class where username='" & Replace(strUserId, "'", "''") & "'"
                ds = ReadDataSet(Sql)
                If ds.Tables(0).Rows.Count > 0 Then


                    txtname.Text = ds.Tables(0).Rows(0)("t1").ToString
                    txtSubject.Text = ds.Tables(0).Rows(0)("t2").ToString
                    txtKinhgui.Text = ds.Tables(0).Rows(0)("t3").ToString
                    txtGiay.Text = ds.Tables(0).Rows(0)("t4").ToString
                    txtemailnguoigui.Text = ds.Tables(0).Rows(0)("t5").ToString
                    txtsmtp.Text = ds.Tables(0).Rows(0)("t6").ToString
                    txtpass.Text = ds.Tables(0).Rows(0)("t7").ToString
                    txtport.Text = ds.Tables(0).Rows(0)("t8").ToString

                End If
            Catch ex As Exception
                DisplayMessage(True, ex.Message, "", 48)
            End Try

        Catch ex As Exception
        End Try
    End Sub
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Try
            ' A chosen file replaces the attachment path, while Cancel keeps the existing text;
            ' the prompt appears only if the box ends up empty.
            If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                txtSFileName.Text = OpenFileDialog1.FileName
            End If
            If txtSFileName.Text = "" Then
                DisplayMessage(True, "Please input file path.", "", 48)
                With txtSFileName
                    .Focus()
                End With
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Sends a single email for the current booking, attaching the file named in txtSFileName.
    ''' </summary>
    Private Sub cmdSent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSent.Click
        Try
            Dim i As Integer
            i = 0
            Dim senders As String

            ' Builds the sender in "Name <address>" form from the name box and the sender address
            ' box.
            senders = txtname.Text & " <" & txtemailnguoigui.Text.Trim & ">"

            Dim smtp, pass, port As String
            smtp = txtsmtp.Text.Trim
            pass = txtpass.Text.Trim
            port = txtport.Text.Trim
            '-------------------------
            Dim sStringBuilder As New StringBuilder

            Dim dsmatlab As New DataSet

            Dim sSQL3 As String
            ' This query only confirms that the booking row exists; when it does not, no mail is
            ' sent.
            sSQL3 = "select * from containeroutboundnotify where containeroutboundnotifyid='" & Replace(gPrintBookingID, "'", "''") & "'"
            dsmatlab = ReadDataSet(sSQL3)

            If dsmatlab.Tables(0).Rows.Count > 0 Then

                Dim body As String
                body = txtemailnguoinhan.Text
                Dim chude, noidung As String
                ' The body is the greeting box text, then a line break, then the message box text.
                noidung = txtKinhgui.Text & " " & chude & " " & vbCrLf & txtNoidungEmail.Text.ToString

                ' Nothing is sent while the recipient box is empty.
                If body <> "" Then
                    SendMailBookingALVARA(senders, body, "", "", txtSubject.Text, noidung, txtSFileName.Text)

                    ' A numeric txtGiay pauses the UI thread after sending, for example "2000"
                    ' waits two seconds. Non-numeric text skips the pause.
                    If IsNumeric(txtGiay.Text) Then Threading.Thread.Sleep(CInt(txtGiay.Text))
                End If

            End If
        Catch ex As Exception
            ' Any failure, including one from SendMailBookingALVARA, is reported with the error's
            ' description.
            DisplayMessage(True, Err.Description, "", 48)
        End Try

    End Sub

    ''' <summary>
    ''' Hides the email group and returns the form to its load size.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            GroupBox8.Visible = False
            Me.Height = 100
            Me.Width = 500
        Catch ex As Exception
        End Try
    End Sub

End Class

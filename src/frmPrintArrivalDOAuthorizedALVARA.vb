Imports ADODB
Imports Microsoft.Office.Interop.Excel
Public Class frmPrintArrivalDOAuthorizedALVARA
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ' Only closes the form; any error is swallowed.
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds the notice in a hidden Excel instance. Any error in the main Try shows a message and
    ''' stops before saving, and the Finally always quits the instance if it was created.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim xlsApp As Excel.Application
        Try

            ' With no shipment ID nothing is queried and Excel is never started.
            If gPrintArrivalDOAuthorizedID = "" Then
                Exit Sub
            End If
            Dim Words() As String = {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"}
            xlsApp = New Excel.ApplicationClass
            xlsApp.Visible = False
            Dim tmpDS1, tmpDS As DataSet
            Dim tmpStr As String
            tmpDS1 = New DataSet
            Dim xlsWB As Excel._Workbook
            Dim xlsWBs As Excel.Workbooks
            xlsWBs = xlsApp.Workbooks
            Dim template As String
            ' The two templates put the same data in different cells, so every address in each
            ' branch below must match its own template.
            If chkHCM.Checked Then
                template = StartupPath & "\thongbaohangdenhcm.xls"
            Else
                template = StartupPath & "\ARRIVALNOTICELCLsitc-haiphong.xls"
            End If
            ' The template is opened and later saved under a new name with SaveAs, so the file on
            ' disk is not overwritten.
            xlsWB = xlsWBs.Open(template)

            Dim xlsWSs As Excel.Sheets
            xlsWSs = xlsWB.Worksheets

            Dim xlsWS As Excel._Worksheet
            xlsWS = xlsWSs.Item(1)
            ' Without a first worksheet there is nothing to fill, so Excel is shut down and no
            ' file is produced.
            If xlsWS Is Nothing Then
                xlsApp.Quit()
                Exit Sub
            End If
            Dim tmpTotalAmount As Double = 0
            Dim tmpTax As Double = 0
            Dim StartRow As Integer = 31
            ' Charge lines are written from this row downward, one row per freight record: n
            ' records fill rows 32 to 31+n.
            StartRow = 32

            tmpDS = New DataSet()
            Dim sSQL As String
            ' Single quotes in the ID are doubled so the value stays inside the SQL string
            ' literal. The same pattern is used for every query in this form.
            sSQL = "select * from inbound where BLIB_ID='" & Replace(gPrintArrivalDOAuthorizedID, "'", "''") & "'"
            tmpDS = ReadDataSet(sSQL)
            ' The HCM layout starts here. The Else branch fills the other template's cells from
            ' the same columns plus importCy and bl_type.
            If chkHCM.Checked Then
                If tmpDS.Tables(0).Rows.Count > 0 Then

                    xlsWS.Range("b9").Value2 = ""
                    xlsWS.Range("f9").Value2 = tmpDS.Tables(0).Rows(0).Item("Ref").ToString
                    xlsWS.Range("a12").Value2 = tmpDS.Tables(0).Rows(0).Item("consignee").ToString

                    xlsWS.Range("e12").Value2 = "MBL : " & tmpDS.Tables(0).Rows(0).Item("mbl").ToString & vbLf & " HBL : " & tmpDS.Tables(0).Rows(0).Item("hbl").ToString
                    xlsWS.Range("a15").Value2 = tmpDS.Tables(0).Rows(0).Item("shipper").ToString

                    xlsWS.Range("e15").Value2 = tmpDS.Tables(0).Rows(0).Item("pol").ToString

                    xlsWS.Range("e17").Value2 = tmpDS.Tables(0).Rows(0).Item("pod").ToString
                    xlsWS.Range("a17").Value2 = tmpDS.Tables(0).Rows(0).Item("vessel").ToString
                    xlsWS.Range("C17").Value2 = tmpDS.Tables(0).Rows(0).Item("voyage").ToString


                    xlsWS.Range("e19").Value2 = tmpDS.Tables(0).Rows(0).Item("kho").ToString
                    ' The recipient address is shown on the form. cmdSent reads it again from the
                    ' database rather than from this box.
                    txtemailnguoinhan.Text = tmpDS.Tables(0).Rows(0).Item("email").ToString

                    Try
                        ' ETA is parsed and reduced to its date. The Replace removes a midnight
                        ' time where the culture's date string includes one. If ETA is empty or
                        ' not a date, the cell keeps its template value.
                        xlsWS.Range("a19").Value2 = CDate(tmpDS.Tables(0).Rows(0).Item("eta").ToString).Date().ToString.Replace("12:00:00 AM", "")
                    Catch ex As Exception
                    End Try


                    Dim tmpDS3 As DataSet
                    tmpDS3 = New DataSet
                    Dim tmpSQL3 As String = "select * from containerrepair where inboundid='" & Replace(gPrintArrivalDOAuthorizedID, "'", "''") & "'"
                    tmpDS3 = ReadDataSet(tmpSQL3)
                    Dim tmpstr1 As String
                    Dim tmpnum1, tmpnum2 As Double
                    tmpnum1 = 0
                    tmpnum2 = 0.0
                    Dim tmpnum3 As Double = 0.0
                    Dim str2 As String
                    ' Container rows give the list of numbers and totals for weight (sokg), volume
                    ' (sokhoi) and piece count (sokien).
                    If tmpDS3.Tables(0).Rows.Count > 0 Then
                        For i As Integer = 0 To tmpDS3.Tables(0).Rows.Count - 1
                            ' tmpstr1 starts as Nothing, which VB compares equal to "", so the
                            ' first container gets no leading line feed.
                            If tmpstr1 <> "" Then tmpstr1 &= vbLf
                            tmpstr1 &= tmpDS3.Tables(0).Rows(i).Item("containerno").ToString & "/" & tmpDS3.Tables(0).Rows(i).Item("containertype").ToString
                            Try
                                ' A row whose sokg is null or not numeric adds nothing to the
                                ' total instead of stopping the export. The same applies to sokhoi
                                ' and sokien below.
                                tmpnum1 += CDbl(tmpDS3.Tables(0).Rows(i).Item("sokg").ToString)
                            Catch ex5 As Exception
                            End Try
                            Try
                                tmpnum2 += CDbl(tmpDS3.Tables(0).Rows(i).Item("sokhoi").ToString)
                            Catch exx As Exception
                            End Try
                            Try
                                tmpnum3 += CDbl(tmpDS3.Tables(0).Rows(i).Item("sokien").ToString)
                            Catch exx As Exception
                            End Try

                            ' str2 also starts as Nothing, which AddPackageType treats as empty,
                            ' so the first row's type becomes the list.
                            str2 = AddPackageType(str2, tmpDS3.Tables(0).Rows(i).Item("type").ToString)

                        Next
                    End If

                    ' Three lines in one cell. For example, 5 pieces of types "CTNS, PLTS", 1234.5
                    ' kg and 2.25 m³ give "5 CTNS, PLTS", "1,234.500 KGS" and "2.250 CBM", with
                    ' separators following the current culture.
                    xlsWS.Range("e22").Value2 = (FormatNumber(tmpnum3.ToString, 0) & " " & str2 & vbLf & FormatNumber(tmpnum1.ToString, 3) & " KGS" & vbLf & FormatNumber(tmpnum2.ToString, 3) & " CBM")

                    xlsWS.Range("a23").Value2 = (tmpstr1)
                    ' The comparison is exact and case-sensitive, so only the value "LCL" adds the
                    ' part-of-container note.
                    If tmpDS.Tables(0).Rows(0).Item("lcl").ToString = "LCL" Then
                        xlsWS.Range("a22").Value2 = "( A PART OF CONT)"
                    Else
                        xlsWS.Range("a22").Value2 = ""
                    End If

                    xlsWS.Range("b22").Value2 = tmpDS.Tables(0).Rows(0).Item("description").ToString

                    Dim tmpDS1_1 As DataSet
                    tmpDS1_1 = New DataSet
                    Dim tmpSQL1_1 As String
                    ' Only freight lines flagged showarrival=1 are printed. The left join keeps a
                    ' line even when no charge row matches its itemid.
                    tmpSQL1_1 = "select * from inboundfreight left join charge on inboundfreight.itemid=charge.charge_id  where inboundid='" & Replace(gPrintArrivalDOAuthorizedID, "'", "''") & "' and showarrival=1 "
                    tmpDS1_1 = ReadDataSet(tmpSQL1_1)
                    If tmpDS1_1.Tables(0).Rows.Count > 0 Then
                        For i As Integer = 0 To tmpDS1_1.Tables(0).Rows.Count - 1
                            xlsWS.Range("a" & StartRow.ToString).Value2 = tmpDS1_1.Tables(0).Rows(i).Item("dvt").ToString
                            xlsWS.Range("b" & StartRow.ToString).Value2 = tmpDS1_1.Tables(0).Rows(i).Item("unitprice").ToString
                            xlsWS.Range("c" & StartRow.ToString).Value2 = tmpDS1_1.Tables(0).Rows(i).Item("quantity").ToString
                            ' Amount is quantity × unitprice. These conversions are not wrapped in
                            ' Try, so a non-numeric value ends the whole export in the outer
                            ' Catch.
                            xlsWS.Range("d" & StartRow.ToString).Value2 = CDbl(tmpDS1_1.Tables(0).Rows(i).Item("quantity").ToString) * CDbl(tmpDS1_1.Tables(0).Rows(i).Item("unitprice").ToString)

                            ' Tax is amount × taxprice / 100. For example, quantity 2, unitprice
                            ' 50 and taxprice 10 give 100 × 10 / 100 = 10.
                            xlsWS.Range("e" & StartRow.ToString).Value2 = CDbl(tmpDS1_1.Tables(0).Rows(i).Item("quantity").ToString) * CDbl(tmpDS1_1.Tables(0).Rows(i).Item("unitprice").ToString) * CDbl(tmpDS1_1.Tables(0).Rows(i).Item("taxprice").ToString) / 100
                            ' The total adds the computed tax to the stored pricetruocthue. In the
                            ' example above, pricetruocthue 100 gives 110.
                            xlsWS.Range("f" & StartRow.ToString).Value2 = CDbl(tmpDS1_1.Tables(0).Rows(i).Item("pricetruocthue").ToString) + CDbl(tmpDS1_1.Tables(0).Rows(i).Item("quantity").ToString) * CDbl(tmpDS1_1.Tables(0).Rows(i).Item("unitprice").ToString) * CDbl(tmpDS1_1.Tables(0).Rows(i).Item("taxprice").ToString) / 100
                            xlsWS.Range("g" & StartRow.ToString).Value2 = tmpDS1_1.Tables(0).Rows(i).Item("price").ToString
                            StartRow += 1
                        Next
                        ' The exchange rate comes from the first freight line only.
                        xlsWS.Range("g29").Value2 = tmpDS1_1.Tables(0).Rows(0).Item("tigia").ToString
                    End If
                End If
            Else
                If tmpDS.Tables(0).Rows.Count > 0 Then
                    xlsWS.Range("a47").Value2 = tmpDS.Tables(0).Rows(0).Item("importCy").ToString
                    xlsWS.Range("n7").Value2 = tmpDS.Tables(0).Rows(0).Item("Ref").ToString
                    xlsWS.Range("i9").Value2 = tmpDS.Tables(0).Rows(0).Item("consignee").ToString
                    ' MBL and HBL are split by a carriage return here, unlabeled, while the HCM
                    ' layout uses a line feed and "MBL :"/"HBL :" labels.
                    xlsWS.Range("m9").Value2 = tmpDS.Tables(0).Rows(0).Item("mbl").ToString & Chr(13) & tmpDS.Tables(0).Rows(0).Item("hbl").ToString
                    xlsWS.Range("i11").Value2 = tmpDS.Tables(0).Rows(0).Item("shipper").ToString
                    xlsWS.Range("m11").Value2 = tmpDS.Tables(0).Rows(0).Item("pol").ToString

                    xlsWS.Range("m13").Value2 = tmpDS.Tables(0).Rows(0).Item("pod").ToString
                    xlsWS.Range("i13").Value2 = tmpDS.Tables(0).Rows(0).Item("vessel").ToString
                    xlsWS.Range("k13").Value2 = tmpDS.Tables(0).Rows(0).Item("voyage").ToString

                    xlsWS.Range("m22").Value2 = tmpDS.Tables(0).Rows(0).Item("bl_type").ToString

                    txtemailnguoinhan.Text = tmpDS.Tables(0).Rows(0).Item("email").ToString

                    Try
                        xlsWS.Range("k14").Value2 = CDate(tmpDS.Tables(0).Rows(0).Item("eta").ToString).Date().ToString.Replace("12:00:00 AM", "")
                    Catch ex As Exception
                    End Try

                    xlsWS.Range("m15").Value2 = tmpDS.Tables(0).Rows(0).Item("kho").ToString

                    Dim tmpDS3 As DataSet
                    tmpDS3 = New DataSet
                    Dim tmpSQL3 As String = "select * from containerrepair where inboundid='" & Replace(gPrintArrivalDOAuthorizedID, "'", "''") & "'"
                    tmpDS3 = ReadDataSet(tmpSQL3)
                    Dim tmpstr1 As String
                    Dim tmpnum1, tmpnum2 As Double
                    tmpnum1 = 0
                    tmpnum2 = 0.0

                    Dim tmpnum3 As Double = 0.0
                    Dim str2 As String
                    If tmpDS3.Tables(0).Rows.Count > 0 Then

                        For i As Integer = 0 To tmpDS3.Tables(0).Rows.Count - 1
                            If tmpstr1 <> "" Then tmpstr1 &= vbLf
                            tmpstr1 &= tmpDS3.Tables(0).Rows(i).Item("containerno").ToString & "/" & tmpDS3.Tables(0).Rows(i).Item("containertype").ToString
                            Try
                                tmpnum1 += CDbl(tmpDS3.Tables(0).Rows(i).Item("sokg").ToString)
                            Catch ex5 As Exception
                            End Try
                            Try
                                tmpnum2 += CDbl(tmpDS3.Tables(0).Rows(i).Item("sokhoi").ToString)
                            Catch exx As Exception
                            End Try
                            Try
                                tmpnum3 += CDbl(tmpDS3.Tables(0).Rows(i).Item("sokien").ToString)
                            Catch exx As Exception
                            End Try

                            str2 = AddPackageType(str2, tmpDS3.Tables(0).Rows(i).Item("type").ToString)

                        Next
                    End If

                    xlsWS.Range("m17").Value2 = (FormatNumber(tmpnum3.ToString, 0) & " " & str2 & vbLf & FormatNumber(tmpnum1.ToString, 3) & " KGS" & vbLf & FormatNumber(tmpnum2.ToString, 3) & " CBM")

                    xlsWS.Range("i17").Value2 = (tmpstr1)
                    ' Same LCL test as the HCM layout, but the note goes to i18.
                    If tmpDS.Tables(0).Rows(0).Item("lcl").ToString = "LCL" Then
                        xlsWS.Range("i18").Value2 = "( A PART OF CONT)"
                    Else
                        xlsWS.Range("i18").Value2 = ""
                    End If
                    xlsWS.Range("j17").Value2 = tmpDS.Tables(0).Rows(0).Item("description").ToString

                    Try
                        ' The deadline is the day before ETA, so an ETA on the 10th prints the
                        ' 9th. An unparsable ETA leaves the cell unchanged.
                        xlsWS.Range("j18").Value2 = "DEADLINE:17H00 NGÀY: " & (CDate(tmpDS.Tables(0).Rows(0).Item("eta").ToString).Date().AddDays(-1).ToString.Replace("12:00:00 AM", ""))
                    Catch ex As Exception
                    End Try

                    Dim tmpDS1_1 As DataSet
                    tmpDS1_1 = New DataSet
                    Dim tmpSQL1_1 As String
                    tmpSQL1_1 = "select * from inboundfreight left join charge on inboundfreight.itemid=charge.charge_id  where inboundid='" & Replace(gPrintArrivalDOAuthorizedID, "'", "''") & "' and showarrival=1 "
                    tmpDS1_1 = ReadDataSet(tmpSQL1_1)
                    If tmpDS1_1.Tables(0).Rows.Count > 0 Then
                        For i As Integer = 0 To tmpDS1_1.Tables(0).Rows.Count - 1

                            ' Columns i to o hold the line in its original currency, and columns a
                            ' to g below repeat it converted to VND.
                            xlsWS.Range("i" & StartRow.ToString).Value2 = tmpDS1_1.Tables(0).Rows(i).Item("dvt").ToString
                            xlsWS.Range("j" & StartRow.ToString).Value2 = tmpDS1_1.Tables(0).Rows(i).Item("unitprice").ToString
                            xlsWS.Range("k" & StartRow.ToString).Value2 = tmpDS1_1.Tables(0).Rows(i).Item("currency").ToString & "/" & tmpDS1_1.Tables(0).Rows(i).Item("containertype").ToString

                            xlsWS.Range("l" & StartRow.ToString).Value2 = tmpDS1_1.Tables(0).Rows(i).Item("quantity").ToString
                            xlsWS.Range("m" & StartRow.ToString).Value2 = tmpDS1_1.Tables(0).Rows(i).Item("containertype").ToString
                            xlsWS.Range("n" & StartRow.ToString).Value2 = tmpDS1_1.Tables(0).Rows(i).Item("pricetruocthue").ToString
                            xlsWS.Range("o" & StartRow.ToString).Value2 = tmpDS1_1.Tables(0).Rows(i).Item("currency").ToString
                            xlsWS.Range("a" & StartRow.ToString).Value2 = tmpDS1_1.Tables(0).Rows(i).Item("charge").ToString
                            Try
                                ' Unit price in VND is unitprice × tigia, with tigia taken from
                                ' the first freight line for every row. For example, 50 × 23000 =
                                ' 1150000. If this fails, the cell is left blank and the line is
                                ' still written.
                                xlsWS.Range("b" & StartRow.ToString).Value2 = CDbl(tmpDS1_1.Tables(0).Rows(i).Item("unitprice").ToString) * CDbl(tmpDS1_1.Tables(0).Rows(0).Item("tigia").ToString)

                            Catch ex As Exception

                            End Try


                            xlsWS.Range("c" & StartRow.ToString).Value2 = "VND/" & tmpDS1_1.Tables(0).Rows(i).Item("containertype").ToString
                            xlsWS.Range("d" & StartRow.ToString).Value2 = tmpDS1_1.Tables(0).Rows(i).Item("quantity").ToString
                            xlsWS.Range("e" & StartRow.ToString).Value2 = tmpDS1_1.Tables(0).Rows(i).Item("containertype").ToString
                            xlsWS.Range("f" & StartRow.ToString).Value2 = tmpDS1_1.Tables(0).Rows(i).Item("pricenotaxvnd").ToString
                            xlsWS.Range("g" & StartRow.ToString).Value2 = "VND"

                            StartRow += 1
                        Next
                        xlsWS.Range("o45").Value2 = tmpDS1_1.Tables(0).Rows(0).Item("tigia").ToString
                    End If
                End If
            End If

            ' The name combines the shipment's ref with a to-the-second timestamp, so repeated
            ' exports do not collide. If the inbound query returned no rows, Rows(0) throws here,
            ' control goes to the Catch, and nothing is saved.
            tmpStr = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\ALVARA\ArrivalDOAuthorized-" & tmpDS.Tables(0).Rows(0).Item("ref").ToString & "_" & Now.ToString("yyyyMMddHHmmss") & ".xlsx"

            ' CreateDirectory does nothing if the folder already exists, so it runs on every
            ' export.
            IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\ALVARA")
            ' 51 is Excel's XlFileFormat value for an Open XML workbook, matching the .xlsx
            ' extension.
            xlsWB.SaveAs(tmpStr, 51)
            Dim tmpMsg As String
            tmpMsg = "File name : " & tmpStr & " saved. .Email.?"

            ' Only on OK is the PDF made and the email panel shown. Otherwise the .xlsx is the
            ' only output.
            If General.ConfirmMessage(True, tmpMsg) = Windows.Forms.DialogResult.OK Then

                ' A second, late-bound Excel instance reopens the saved file for PDF export. The
                ' hidden instance holding the template is quit by the outer Finally.
                Dim xlsApp1 As Object = New Microsoft.Office.Interop.Excel.Application
                xlsApp1.ScreenUpdating = False
                Dim outputFileName As String
                outputFileName = tmpStr
                Dim xlFixedType As XlFixedFormatType = XlFixedFormatType.xlTypePDF
                Dim xlFixedQuality As XlFixedFormatQuality = XlFixedFormatQuality.xlQualityStandard
                Dim includeDocProps As Boolean = False
                Dim ignorePrintAreas As Boolean = True
                Dim oTrue As Boolean = True
                Dim oStartPage As Object = 1
                ' Only pages 1 to 2 are exported. ignorePrintAreas set to True makes Excel
                ' disregard print areas set in the template.
                Dim oEndPage As Object = 2
                Dim xlsWbs1 As Microsoft.Office.Interop.Excel.Workbook

                Try
                    xlsWbs1 = xlsApp1.workbooks.open(outputFileName, UpdateLinks:=False, ReadOnly:=False)
                    ' The PDF sits beside the workbook with "xlsx" swapped for "pdf", so
                    ' "…\ALVARA\ArrivalDOAuthorized-R1_X.xlsx" becomes
                    ' "…\ALVARA\ArrivalDOAuthorized-R1_X.pdf".
                    xlsWbs1.ExportAsFixedFormat(xlFixedType, outputFileName.Replace("xlsx", "") + ("pdf"), xlFixedQuality, ignorePrintAreas, oTrue, oStartPage, oEndPage, includeDocProps)
                    xlsWbs1.Close(False)
                Finally
                    ' The Finally quits this instance even when opening or exporting fails. That
                    ' exception then reaches the outer Catch.
                    xlsApp1.Quit()
                End Try
                ' Enlarging the form reveals GroupBox8, the email panel. Button3 and the Load
                ' handler restore the compact 500×100 size.
                Me.Height = 600
                Me.Width = 900
                GroupBox8.Visible = True
                ' Prefills the attachment that cmdSent passes to the mail routine.
                txtSFileName.Text = outputFileName.Replace("xlsx", "") & "pdf"
            End If

        Catch ex As Exception
            ' The message asks the user to close any open Excel and retry. Exit Sub still runs the
            ' Finally, so the hidden instance is quit.
            MsgBox("Không xuất được file excel" & vbCrLf & " Tắt chương trình Excel nếu đang mở và chạy lại chương trình ")
            MsgBox(Err.Description)
            Exit Sub
        Finally
            If xlsApp IsNot Nothing Then
                xlsApp.Quit()
            End If
        End Try
    End Sub

    ''' <summary>Adds a package type to the list once: "CTNS" then "PLTS" then "CTNS" gives "CTNS, PLTS".</summary>
    Private Function AddPackageType(ByVal types As String, ByVal type As String) As String
        ' VB treats Nothing as equal to "", so a list that has not started yet returns the new
        ' type as is, even when that type is empty.
        If types = "" Then Return type
        ' Entries are matched exactly and case-sensitively against the ", "-separated list, so
        ' "ctns" would be added beside "CTNS".
        If type = "" OrElse Array.IndexOf(types.Split(New String() {", "}, StringSplitOptions.None), type) >= 0 Then Return types
        Return types & ", " & type
    End Function

    ''' <summary>
    ''' Saves the email settings for the current user. The row is updated if one exists, otherwise
    ''' it is created.
    ''' </summary>
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Dim rsTmp As New Recordset
        Try
            Dim tmpStr As String
            tmpStr = "SELECT * "
            tmpStr = tmpStr & "FROM class "
            tmpStr = tmpStr & "WHERE username = '" & Replace(strUserId, "'", "''") & "' "
            ' A dynamic cursor with optimistic locking lets the returned row be edited or a new
            ' one appended through the same recordset.
            rsTmp.Open(tmpStr, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
            With rsTmp
                ' No row for this user yet: one is added with a new class_id. Later saves find it
                ' by username and overwrite it.
                If .EOF Then
                    .AddNew()
                    .Fields("class_id").Value = uniqueidentifier.NewId()
                End If
                ' Column mapping t1 to t8 is name, subject, greeting, delay, sender address, SMTP
                ' host, password and port. ButtonX3 reads it back in the same order.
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
            rsTmp.Close()
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", 48)
            ' Close on the success path is skipped when an error occurs, so the recordset is
            ' released here instead.
            CloseRecordset(rsTmp)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the settings ButtonX2 stored. When the user has no row, the boxes keep their current
    ''' text.
    ''' </summary>
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Try
            Try
                Dim tmpDS As New DataSet
                Dim sSQL As String
                sSQL = "select * from class where username='" & Replace(strUserId, "'", "''") & "'"
                tmpDS = ReadDataSet(sSQL)
                If tmpDS.Tables(0).Rows.Count > 0 Then
                    txtname.Text = tmpDS.Tables(0).Rows(0).Item("t1").ToString
                    txtSubject.Text = tmpDS.Tables(0).Rows(0).Item("t2").ToString
                    txtKinhgui.Text = tmpDS.Tables(0).Rows(0).Item("t3").ToString
                    txtGiay.Text = tmpDS.Tables(0).Rows(0).Item("t4").ToString
                    txtemailnguoigui.Text = tmpDS.Tables(0).Rows(0).Item("t5").ToString
                    txtsmtp.Text = tmpDS.Tables(0).Rows(0).Item("t6").ToString
                    txtpass.Text = tmpDS.Tables(0).Rows(0).Item("t7").ToString
                    txtport.Text = tmpDS.Tables(0).Rows(0).Item("t8").ToString

                End If
            Catch ex As Exception
                DisplayMessage(True, ex.Message, "", 48)
            End Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Picks an attachment other than the exported PDF. If the dialog is cancelled and the box is
    ''' still empty, the user is prompted and focus moves to the box.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Try
            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtSFileName.Text = OpenFileDialog1.FileName

            End If
            If txtSFileName.Text = "" Then
                DisplayMessage(True, "Please input file path.", "", 48)
                txtSFileName.Focus()
                Exit Sub

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sends one message for the current shipment to the address stored on its inbound record.
    ''' </summary>
    Private Sub cmdSent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSent.Click
        Dim _strContent As String
        Dim ncount As Integer
        Try
            ncount = 0
            Dim tenfirst As String
            Dim emailfirst As String
            ' The sender is formatted as "Name <address>" and passed as both the first and second
            ' arguments of the mail call.
            tenfirst = txtname.Text & " <" & txtemailnguoigui.Text.Trim & ">"
            Dim tenthu As String
            Dim emailthu As String
            Dim fileattach As String
            Dim smtp As String
            Dim smtppass As String
            Dim smtpport As String
            smtp = txtsmtp.Text.Trim
            smtppass = txtpass.Text.Trim
            smtpport = txtport.Text.Trim
            Dim noidung As String
            Dim tmpSBody As New System.Text.StringBuilder
            Dim tmpDS As New DataSet
            Dim strSQL As String
            strSQL = "select * from inbound where blib_id='" & Replace(gPrintArrivalDOAuthorizedID, "'", "''") & "'"
            tmpDS = ReadDataSet(strSQL)
            If tmpDS.Tables(0).Rows.Count > 0 Then
                emailthu = tmpDS.Tables(0).Rows(0).Item("email").ToString
                tenthu = tmpDS.Tables(0).Rows(0).Item("consignee").ToString
                ' The body starts with the greeting from txtKinhgui, then the consignee name, then
                ' a new line and the typed content.
                noidung = txtKinhgui.Text & " " & tenthu & " " & vbCrLf & txtNoidungEmail.Text.ToString


                ' A shipment with no stored email is skipped silently, with no message to the
                ' user.
                If emailthu <> "" Then

                    Call SendMailMessageArrivalALVARA(tenfirst, tenfirst, emailthu, "", txtSubject.Text, noidung, txtSFileName.Text)

                    ' txtGiay is a pause in milliseconds after sending. A non-numeric value means
                    ' no pause.
                    If IsNumeric(txtGiay.Text) Then System.Threading.Thread.Sleep(CInt(txtGiay.Text))
                End If


            End If

        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the email panel and shrinks the form back to its compact size.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            GroupBox8.Visible = False
            Me.Height = 100
            Me.Width = 500
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdReviewHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReviewHTML.Click

    End Sub

    ''' <summary>
    ''' The form opens compact, with the email panel out of view until an export is confirmed.
    ''' </summary>
    Private Sub frmPrintArrivalDOAuthorizedALVARA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Height = 100
            Me.Width = 500
        Catch ex As Exception

        End Try
    End Sub
End Class

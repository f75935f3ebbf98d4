' Imports an Excel rate sheet into the express_rate table when Button1 is clicked. The handler
' starts a hidden Excel instance and opens the workbook and sheet named on the form. It walks the
' sheet rows of a main range, then each checked weight block P1 to P9. For each price column it
' looks up a zone in express_zone and writes a sell-price row, preceded by a cost-price row when
' chkCostSell is checked, through one reused ADODB Recordset. Sell prices are the sheet price
' times a factor chosen by weight bands typed on the form, and a Finally block quits Excel and
' kills the EXCEL process this import started.
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data
Imports System.IO
Imports System.Resources
Imports Microsoft.Office.Interop
Imports ADODB

Partial Public Class frmExpress_Rate_Express
   Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' Runs the whole import synchronously on the UI thread in this order: check the file box, start
   ''' Excel, open the sheet, size the progress bar, write the main rows, write the checked P1 to P9
   ''' blocks, then call saveTile. An exception not caught by an inner Try jumps to the outer Catch,
   ''' which reports it and skips the remaining blocks and saveTile. The Finally block shuts Excel
   ''' down on every exit from the Try, including the early Exit Sub when no sheet comes back.
   ''' </summary>
   Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

      ' Only an empty box is rejected here. A path made of spaces, or a file that does not exist,
      ' passes this test and fails later at Workbooks.Open, which lands in the outer Catch.
      If txtFileName.Text = "" Then
         MsgBox("nhấp Browser Chon file trước khi Ok.")
         ' Returns before any Excel process is started, so this path leaves nothing to clean up.
         Exit Sub
      End If

      Dim cnnxl As OleDb.OleDbConnection ' never opened; New OleDbConnection throws on Mono
      ' These interop references are assigned only inside the Try. xlApp stays Nothing if creating
      ' Excel fails, which is why the Finally block tests it before calling Quit.
      Dim xlApp As Excel.Application
      Dim xlWorkBook As Excel._Workbook
      Dim xlWorkSheet As Excel._Worksheet
      Dim xlWorkBooks As Excel.Workbooks
      ' The EXCEL processes this import starts. The Finally block kills no other, such as one the
      ' user has open.
      Dim psOwn As Process() = {}

      Try
         ' Snapshot of the EXCEL processes running before this import starts its own instance. It
         ' has to be taken before the ApplicationClass is created, or the new process would be
         ' counted among the others and never be killed.
         Dim psOthers As Process() = System.Diagnostics.Process.GetProcessesByName("EXCEL")
         ' Creating the ApplicationClass launches a new Excel process through COM automation.
         xlApp = New Excel.ApplicationClass
         ' Keeps the EXCEL processes that exist now but were not in the snapshot. Example: with
         ' processes 100 and 200 running before and 100, 200 and 300 after, psOwn holds only 300.
         ' A process the user starts during these few calls would also land in psOwn.
         psOwn = System.Diagnostics.Process.GetProcessesByName("EXCEL").Where(Function(p) Not psOthers.Any(Function(o) o.Id = p.Id)).ToArray()
         ' The instance stays hidden, so the workbook is read without showing an Excel window to
         ' the user.
         xlApp.Visible = False
         xlWorkBooks = xlApp.Workbooks
         Dim strFileName As String = txtFileName.Text
         ' Opens the file at the path typed in txtFileName. A missing or unreadable file raises an
         ' exception that the outer Catch reports, and Finally still quits the instance.
         xlWorkBook = xlWorkBooks.Open(strFileName)
         Dim xlsheets As Excel.Sheets = xlWorkBook.Worksheets
         ' The sheet is chosen by the trimmed text of txtSheetName, so a name typed with leading
         ' or trailing spaces still picks the same sheet.
         xlWorkSheet = xlsheets.Item(txtSheetName.Text.Trim)
         ' When no sheet comes back, Excel is quit here and Exit Sub leaves the Try. The Finally
         ' block still runs, so the process cleanup happens on this path too.
         If xlWorkSheet Is Nothing Then
            xlApp.Quit()
            Exit Sub
         End If

         ' One Recordset object is reused for every write in this method. Each write opens it,
         ' adds or edits a single row, calls Update and closes it, and it must be closed before
         ' the next Open.
         Dim RS As New ADODB.Recordset
         Dim row As Integer = 8
         Dim rowcolor As Integer = 0
         Dim recordCount As Integer = 0
         ' Implicit conversion from the text box. A blank or non-numeric first row throws here,
         ' before any row is written, and the outer Catch shows the error.
         Dim dRow As Integer = txtDRow.Text
         ' One past the last sheet row, so the main loop runs to dRowEnd - 1. Example: txtDRowEnd
         ' 30 gives dRowEnd 31; the loop covers rows dRow to 30, and row 30 is the one tagged
         ' CND-end.
         Dim dRowEnd As Integer = CDbl(txtDRowEnd.Text) + 1
         Dim strSQL As String
         Dim strsql1 As String
         Dim SQl As String
         Dim i As Integer
         Dim recno As Integer
         ' Sell price being built for the current row and zone. All branches share it, and it is
         ' reset to 0 before each sell row so the band checks can tell whether a band has matched
         ' yet.
         Dim priced As Double = 0
         Dim myDataSet As New DataSet
         ' Holds the zone id of the last lookup, or this empty id when no zone row was found.
         Dim ls_zoneid As String = "00000000-0000-0000-0000-000000000000"
         Dim ls_name As String
         Dim tempsql As String
         Dim ls_code As String
         Dim ls_type As String
         Dim ls_desc As String
         ' Maps a zero-based index to a sheet column letter, A to AG. The loops use indices 0 to
         ' 22 only: index 0 (A) holds the weight, index i from 1 to 22 (B to V) holds a price, and
         ' index i - 1 (A to U) is the zone code looked up for that price column. Example: prices
         ' in column C belong to the zone whose code is B.
         Dim xlscolumn(32) As String
         xlscolumn(0) = "A"
         xlscolumn(1) = "B"
         xlscolumn(2) = "C"
         xlscolumn(3) = "D"
         xlscolumn(4) = "E"
         xlscolumn(5) = "F"
         xlscolumn(6) = "G"
         xlscolumn(7) = "H"
         xlscolumn(8) = "I"
         xlscolumn(9) = "J"
         xlscolumn(10) = "K"
         xlscolumn(11) = "L"
         xlscolumn(12) = "M"
         xlscolumn(13) = "N"
         xlscolumn(14) = "O"
         xlscolumn(15) = "P"
         xlscolumn(16) = "Q"
         xlscolumn(17) = "R"
         xlscolumn(18) = "S"
         xlscolumn(19) = "T"
         xlscolumn(20) = "U"
         xlscolumn(21) = "V"
         xlscolumn(22) = "W"
         xlscolumn(23) = "X"
         xlscolumn(24) = "Y"
         xlscolumn(25) = "Z"
         xlscolumn(26) = "AA"
         xlscolumn(27) = "AB"
         xlscolumn(28) = "AC"
         xlscolumn(29) = "AD"
         xlscolumn(30) = "AE"
         xlscolumn(31) = "AF"
         xlscolumn(32) = "AG"
         ' Shown for the length of the import and hidden again after saveTile.
         GroupBox14.Visible = True

         ' Each box is added in its own Try, so a blank or non-numeric box is left out instead of
         ' ending the import. Example: txtDRowEnd 8, txtRowPerEnd1 50 and the rest blank give 58
         ' and a Maximum of 59.
         Dim tong As Integer
         Try
            ' The first box sets tong rather than adding to it. If this box is blank or not a
            ' number, tong keeps its default 0 and only the per-block end values are summed.
            tong = CDbl(txtDRowEnd.Text)
         Catch ex As Exception
         End Try
         Try
            tong = tong + txtRowPerEnd1.Text
         Catch ex As Exception
         End Try
         Try
            tong = tong + txtRowPerEnd2.Text
         Catch ex As Exception
         End Try
         Try
            tong = tong + txtRowPerEnd3.Text
         Catch ex As Exception
         End Try
         Try
            tong = tong + txtRowPerEnd4.Text
         Catch ex As Exception
         End Try
         Try
            tong = tong + txtRowPerEnd5.Text
         Catch ex As Exception
         End Try
         Try
            tong = tong + txtRowPerEnd6.Text
         Catch ex As Exception
         End Try
         Try
            tong = tong + txtRowPerEnd7.Text
         Catch ex As Exception
         End Try
         Try
            tong = tong + txtRowPerEnd8.Text
         Catch ex As Exception
         End Try
         Try
            tong = tong + txtRowPerEnd9.Text
         Catch ex As Exception
         End Try
         ' ProgressBar.Value must stay between Minimum and Maximum, or its setter throws. The
         ' loops set Value to the sheet row in the main pass and to the weight in the P blocks.
         ' With non-negative boxes, each of those is at most the box it comes from, and tong is
         ' the sum of those boxes, so Value stays within tong + 1.
         prbExport.Maximum = tong + 1
         ' Processes pending window messages once, so the group box shown above is painted before
         ' the long loop. The loops themselves do not call DoEvents.
         System.Windows.Forms.Application.DoEvents()
         ' Exactly "0" skips the main pass and, because the P1 to P9 blocks sit inside this Else,
         ' those blocks as well; saveTile and the completion message still run. Other spellings
         ' such as "00" do not match here and start the main pass at row 0.
         If txtDRow.Text = "0" Then
         Else
            ' Main pass, one sheet row at a time from dRow to the last row set by txtDRowEnd. Each
            ' row yields 22 zone entries, so 10 rows produce 220 sell rows, or 440 rows when cost
            ' rows are written too.
            For recno = dRow To dRowEnd - 1

               ' One pass per price column B to V. The zone for column xlscolumn(i) is looked up
               ' by the letter one to its left.
               For i = 1 To 22
                  prbExport.Value = recno
                  ' Zone lookup by column letter and the cboPwD value. Doubling single quotes
                  ' keeps a quote typed in the combo from ending the string literal. This query
                  ' runs once per row and column, so 10 rows cost 220 lookups.
                  SQl = "select * from express_zone where code='" + xlscolumn(i - 1).ToString + "' and pwd='" + cboPwD.Text.Replace("'", "''") + "'  "
                  ' Reads the first table of the returned DataSet; its first row, if any, supplies
                  ' the zone id.
                  myDataSet = ReadDataSet(SQl)
                  ' With no matching zone, ls_zoneid is the empty id, not an earlier column's zone.
                  If myDataSet.Tables(0).Rows.Count > 0 Then
                     ' If several zones share the same code and pwd, the first row returned is
                     ' used.
                     ls_zoneid = myDataSet.Tables(0).Rows(0)("id").ToString
                  Else
                     ls_zoneid = "00000000-0000-0000-0000-000000000000"
                  End If
                  ' Checked: writes a cost row with txtCode and the raw sheet price, then a sell
                  ' row with TXTCodegiaBan and the banded price. Unchecked: writes only the sell
                  ' row.
                  If chkCostSell.Checked = True Then
                     strsql1 = "SELECT * "
                     strsql1 = strsql1 & "FROM express_rate "
                     ' Opens express_rate as a text command (the final 1) with optimistic locking.
                     ' The query has no WHERE clause, and the code only appends to it with AddNew.
                     ' No existing row is matched, so running the same main range twice stores its
                     ' rows twice.
                     RS.Open(strsql1, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)

                     With RS
                        .AddNew()
                        ' A fresh id for each written row.
                        .Fields("id").Value = uniqueidentifier.NewId()
                        ' The zone id is stored in braced form. When no zone matched, the empty id
                        ' set above is written, so the row is kept rather than skipped.
                        .Fields("zoneid").Value = "{" & ls_zoneid & "}"
                        ' Cost rows carry txtCode trimmed and upper-cased, so " ab1 " is stored as
                        ' "AB1".
                        .Fields("code").Value = UCase(txtCode.Text.Trim)
                        .Fields("type").Value = cboType.Text.Trim
                        Try
                           ' Weight comes from column A of the same sheet row. An empty cell has
                           ' no Value, so ToString throws and the weight falls back to 0; text
                           ' that CDbl cannot parse falls back to 0 the same way.
                           .Fields("weight").Value = CDbl(xlWorkSheet.Range(xlscolumn(0) & recno).Value.ToString())
                        Catch ex As Exception
                           .Fields("weight").Value = CDbl("0")
                        End Try

                        Try
                           ' The cost price is the cell in this zone's column, rounded to two
                           ' decimals by FormatNumber and parsed back. Example: 12.3456 becomes
                           ' "12.35" and is stored as 12.35. An empty or non-numeric cell stores
                           ' 0.
                           .Fields("price").Value = CDbl(FormatNumber(xlWorkSheet.Range(xlscolumn(i) & recno).Value.ToString(), 2))
                        Catch ex As Exception
                           .Fields("price").Value = CDbl("0")
                        End Try
                        .Fields("curr").Value = cboCurr.Text
                        ' Only the date part of the picker is kept, so all rows of one run share
                        ' the same midnight timestamp.
                        .Fields("effdate").Value = Me.DateTimePicker1.Value.Date
                        ' Tags the row by the sheet-row range that holds it, tested in the order
                        ' AE, BD, CND; the first range containing the row wins. VB's And converts
                        ' both boxes of a tested pair, and CInt here has no Try, so a blank box
                        ' that gets tested throws into the outer Catch and stops the import after
                        ' earlier rows were stored. A row in none of the ranges gets no doc value
                        ' here.
                        If recno >= CInt(txtrowE.Text) And recno <= CInt(txtRowEEnd.Text) Then
                           .Fields("doc").Value = "AE"
                        ElseIf recno >= CInt(txtRowDoc.Text) And recno <= CInt(txtRowDocEnd.Text) Then
                           .Fields("doc").Value = "BD"
                        ElseIf recno >= CInt(txtRowNDoc.Text) And recno <= CInt(txtRowNDocEnd.Text) Then
                           .Fields("doc").Value = "CND"
                        End If
                        ' The last row of the main range overrides its range tag with CND-end,
                        ' even when that row lies in the AE or BD range.
                        If recno = dRowEnd - 1 Then
                           .Fields("doc").Value = "CND-end"
                        End If
                        ' Update stores the new cost row. RS is then closed so the sell row can
                        ' reopen it.
                        .Update()


                     End With
                     RS.Close()
                     ' Reset so the sell bands start from no match.
                     priced = 0
                     strsql1 = "SELECT * "
                     strsql1 = strsql1 & "FROM express_rate "
                     ' Second open for the sell row of the same sheet row and zone, again
                     ' append-only.
                     RS.Open(strsql1, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)

                     With RS
                        .AddNew()
                        .Fields("id").Value = uniqueidentifier.NewId()
                        .Fields("zoneid").Value = "{" & ls_zoneid & "}"
                        ' Sell rows carry TXTCodegiaBan, trimmed and upper-cased.
                        .Fields("code").Value = UCase(TXTCodegiaBan.Text.Trim)
                        .Fields("type").Value = cboType.Text.Trim

                        Try
                           ' Same weight read as for the cost row, with the same fallback to 0 for
                           ' an empty cell.
                           .Fields("weight").Value = CDbl(xlWorkSheet.Range(xlscolumn(0) & recno).Value.ToString())
                        Catch ex As Exception
                           .Fields("weight").Value = CDbl("0")
                        End Try
                        Try

                           ' AE band: applies only to rows inside the AE row range, and within
                           ' that range only to weights from txtfromE to txttoE. The row bounds
                           ' are compared as Double here, while the doc tag uses CInt on the same
                           ' boxes.
                           If recno >= CDbl(txtrowE.Text) And recno <= CDbl(txtRowEEnd.Text) Then
                              If CDbl(xlWorkSheet.Range(xlscolumn(0) & recno).Value.ToString()) >= CDbl(txtfromE.Text) And CDbl(xlWorkSheet.Range(xlscolumn(0) & recno).Value.ToString()) <= CDbl(txttoE.Text) Then
                                 Try
                                    ' The sell price is the sheet price times the value typed in
                                    ' the percent box, used as a plain factor. Example: cell 100
                                    ' and txtpercentE 1.15 give 115, while a box holding 15 gives
                                    ' 1500.
                                    priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & recno).Value.ToString()) * CDbl(txtpercentE.Text)
                                 Catch
                                    priced = 0
                                 End Try
                              End If
                           End If
                           Try
                              ' Band 0 is tried only while priced is still 0; the string "0" is
                              ' converted to a number for the comparison. So the first band
                              ' yielding a non-zero price wins, and a later band can still apply
                              ' when an earlier match produced 0. Example: weight 3, txtFrom 0,
                              ' txtTo 5, txtpercent 1.2 and cell 80 give 96, and bands 1 and 2 are
                              ' then skipped.
                              If CDbl(xlWorkSheet.Range(xlscolumn(0) & recno).Value.ToString()) >= CDbl(txtFrom.Text) And CDbl(xlWorkSheet.Range(xlscolumn(0) & recno).Value.ToString()) <= CDbl(txtTo.Text) And priced = "0" Then
                                 Try
                                    priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & recno).Value.ToString()) * CDbl(txtpercent.Text)
                                 Catch
                                    priced = 0
                                 End Try
                              End If
                           Catch

                           End Try
                           Try
                              ' Band 1 follows the same rule and is checked only if AE and band 0
                              ' left priced at 0. Example: weight 7, band 0 set to 0 to 5 and band
                              ' 1 to 5 to 10 at 1.1, with cell 80, give 88.
                              If CDbl(xlWorkSheet.Range(xlscolumn(0) & recno).Value.ToString()) >= CDbl(txtfrom1.Text) And CDbl(xlWorkSheet.Range(xlscolumn(0) & recno).Value.ToString()) <= CDbl(txtto1.Text) And priced = "0" Then
                                 Try
                                    priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & recno).Value.ToString()) * CDbl(txtpercent1.Text)
                                 Catch
                                    priced = 0
                                 End Try
                              End If
                           Catch

                           End Try
                           Try
                              ' Band 2 is the last chance. A weight outside all four bands leaves
                              ' priced at 0, and the sell row is stored with price 0.
                              If CDbl(xlWorkSheet.Range(xlscolumn(0) & recno).Value.ToString()) >= CDbl(txtfrom2.Text) And CDbl(xlWorkSheet.Range(xlscolumn(0) & recno).Value.ToString()) <= CDbl(txtto2.Text) And priced = "0" Then
                                 Try
                                    priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & recno).Value.ToString()) * CDbl(txtpercent2.Text)
                                 Catch
                                    priced = 0
                                 End Try
                              End If
                           Catch

                           End Try
                        Catch
                           ' Each band after AE has its own empty Catch, so a band with an empty
                           ' or unreadable box is skipped and an earlier band's price is kept. Only
                           ' a failure in the AE band lands here and resets priced to 0.
                           priced = 0
                        End Try
                        Try
                           ' priced is rounded to two decimals the same way as the cost price.
                           ' Example: 100 × 1.155 = 115.5 becomes "115.50" and is stored as 115.5.
                           .Fields("price").Value = CDbl(FormatNumber(priced, 2))
                        Catch
                           .Fields("price").Value = CDbl("0")
                        End Try
                        .Fields("curr").Value = cboCurr.Text
                        .Fields("effdate").Value = Me.DateTimePicker1.Value.Date
                        ' The sell row gets the same doc tag as its cost row, because it runs the
                        ' same range tests.
                        If recno >= CInt(txtrowE.Text) And recno <= CInt(txtRowEEnd.Text) Then
                           .Fields("doc").Value = "AE"
                        ElseIf recno >= CInt(txtRowDoc.Text) And recno <= CInt(txtRowDocEnd.Text) Then
                           .Fields("doc").Value = "BD"
                        ElseIf recno >= CInt(txtRowNDoc.Text) And recno <= CInt(txtRowNDocEnd.Text) Then
                           .Fields("doc").Value = "CND"
                        End If
                        If recno = dRowEnd - 1 Then
                           .Fields("doc").Value = "CND-end"
                        End If
                        ' Stores the sell row. After this, each column of the current row has one
                        ' sell row, plus one cost row when chkCostSell is checked.
                        .Update()
                     End With
                     RS.Close()

                  Else
                     ' Unchecked: only a sell row is written, priced the same way as in the
                     ' cost-and-sell branch.
                     priced = 0
                     strsql1 = "SELECT * "
                     strsql1 = strsql1 & "FROM express_rate "
                     ' Same append-only open as before; the sell row is added without looking for
                     ' an existing one.
                     RS.Open(strsql1, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)

                     With RS
                        .AddNew()
                        .Fields("id").Value = uniqueidentifier.NewId()
                        .Fields("zoneid").Value = "{" & ls_zoneid & "}"
                        ' The sell code alone identifies these rows; txtCode plays no part when
                        ' chkCostSell is off.
                        .Fields("code").Value = UCase(TXTCodegiaBan.Text.Trim)
                        .Fields("type").Value = cboType.Text.Trim
                        Try
                           ' Weight from column A, falling back to 0 when the cell is empty or not
                           ' a number.
                           .Fields("weight").Value = CDbl(xlWorkSheet.Range(xlscolumn(0) & recno).Value.ToString())
                        Catch ex As Exception
                           .Fields("weight").Value = CDbl("0")
                        End Try
                        Try

                           ' Same AE band and fall-through bands 0 to 2 as in the checked branch,
                           ' tested against the weight read from column A.
                           If recno >= CDbl(txtrowE.Text) And recno <= CDbl(txtRowEEnd.Text) Then
                              If CDbl(xlWorkSheet.Range(xlscolumn(0) & recno).Value.ToString()) >= CDbl(txtfromE.Text) And CDbl(xlWorkSheet.Range(xlscolumn(0) & recno).Value.ToString()) <= CDbl(txttoE.Text) Then
                                 Try
                                    priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & recno).Value.ToString()) * CDbl(txtpercentE.Text)
                                 Catch
                                    priced = 0
                                 End Try
                              End If
                           End If

                           Try
                              ' The first match with a non-zero price wins here too, because of
                              ' the priced = "0" test.
                              If CDbl(xlWorkSheet.Range(xlscolumn(0) & recno).Value.ToString()) >= CDbl(txtFrom.Text) And CDbl(xlWorkSheet.Range(xlscolumn(0) & recno).Value.ToString()) <= CDbl(txtTo.Text) And priced = "0" Then
                                 Try
                                    priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & recno).Value.ToString()) * CDbl(txtpercent.Text)
                                 Catch
                                    priced = 0
                                 End Try
                              End If
                           Catch

                           End Try
                           Try
                              If CDbl(xlWorkSheet.Range(xlscolumn(0) & recno).Value.ToString()) >= CDbl(txtfrom1.Text) And CDbl(xlWorkSheet.Range(xlscolumn(0) & recno).Value.ToString()) <= CDbl(txtto1.Text) And priced = "0" Then
                                 Try
                                    priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & recno).Value.ToString()) * CDbl(txtpercent1.Text)
                                 Catch
                                    priced = 0
                                 End Try
                              End If
                           Catch

                           End Try
                           Try
                              If CDbl(xlWorkSheet.Range(xlscolumn(0) & recno).Value.ToString()) >= CDbl(txtfrom2.Text) And CDbl(xlWorkSheet.Range(xlscolumn(0) & recno).Value.ToString()) <= CDbl(txtto2.Text) And priced = "0" Then
                                 Try
                                    priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & recno).Value.ToString()) * CDbl(txtpercent2.Text)
                                 Catch
                                    priced = 0
                                 End Try
                              End If
                           Catch

                           End Try
                        Catch
                           ' Example: a row inside the AE range whose column A cell is empty
                           ' throws at the weight read, so no later band is tried and price 0 is
                           ' stored.
                           priced = 0
                        End Try
                        Try
                           ' Rounded to two decimals before storing, as for the other rows.
                           .Fields("price").Value = CDbl(FormatNumber(priced, 2))
                        Catch
                           .Fields("price").Value = CDbl("0")
                        End Try
                        .Fields("curr").Value = cboCurr.Text
                        .Fields("effdate").Value = Me.DateTimePicker1.Value.Date
                        ' Tags as in the checked branch, and the last main row becomes CND-end.
                        If recno >= CInt(txtrowE.Text) And recno <= CInt(txtRowEEnd.Text) Then
                           .Fields("doc").Value = "AE"
                        ElseIf recno >= CInt(txtRowDoc.Text) And recno <= CInt(txtRowDocEnd.Text) Then
                           .Fields("doc").Value = "BD"
                        ElseIf recno >= CInt(txtRowNDoc.Text) And recno <= CInt(txtRowNDocEnd.Text) Then
                           .Fields("doc").Value = "CND"
                        End If
                        If recno = dRowEnd - 1 Then
                           .Fields("doc").Value = "CND-end"
                        End If
                        ' Stores the sell row. Rows saved earlier in this run stay stored even if
                        ' a later row fails.
                        .Update()
                     End With
                     RS.Close()
                  End If
               Next

            Next

            ' P1 block: instead of walking sheet rows, it walks a range of weights and takes all
            ' zone prices from one fixed sheet row. Rows are appended without checking for
            ' existing ones, unlike P2 to P9.
            If chk1.Checked = True Then
               ' DR and DRE are the first and last weight, and DCE is the sheet row that holds the
               ' prices. They are local to this block, so each P block reads its own boxes.
               Dim DR, DRE, DCE As Integer

               DR = 0
               DRE = 0
               Try
                  ' Each box is converted in its own Try, and a blank or non-numeric box leaves
                  ' the variable at 0. With both range boxes blank, the loop still runs once, for
                  ' weight 0.
                  DR = txtRowPer1.Text
               Catch ex As Exception
               End Try
               Try

                  DRE = txtRowPerEnd1.Text
               Catch ex As Exception
               End Try
               Try
                  ' A blank txtdongexcel1 leaves DCE at 0, so the cell references become B0 to V0.
                  ' Any exception reading them is caught, and price 0 is stored.
                  DCE = txtdongexcel1.Text
               Catch ex As Exception
               End Try

               ' Counts weights, not sheet rows. Example: DR 21, DRE 30 and DCE 45 write weights
               ' 21 to 30, each with the prices in B45 to V45, so 10 weights × 22 zones give 220
               ' sell rows. If DR is above DRE, the loop body does not run.
               For recno = DR To DRE
                  For i = 1 To 22
                     ' Here the bar shows the weight. tong includes txtRowPerEnd1, so the weight
                     ' stays within Maximum as long as the boxes are not negative.
                     prbExport.Value = recno
                     ' Same zone lookup as the main pass, repeated for each weight even though the
                     ' zone for a column is the same for every weight.
                     SQl = "select * from express_zone where code='" + xlscolumn(i - 1).ToString + "' and pwd='" + cboPwD.Text.Replace("'", "''") + "'  "
                     myDataSet = ReadDataSet(SQl)
                     If myDataSet.Tables(0).Rows.Count > 0 Then
                        ls_zoneid = myDataSet.Tables(0).Rows(0)("id").ToString
                     Else
                        ls_zoneid = "00000000-0000-0000-0000-000000000000"
                     End If
                     If chkCostSell.Checked = True Then
                        strsql1 = "SELECT * "
                        strsql1 = strsql1 & "FROM express_rate "
                        ' Append-only, like the main pass, so a second import of the same P1 range
                        ' adds another set of rows.
                        RS.Open(strsql1, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)

                        With RS
                           .AddNew()
                           .Fields("id").Value = uniqueidentifier.NewId()
                           .Fields("zoneid").Value = "{" & ls_zoneid & "}"
                           .Fields("code").Value = UCase(txtCode.Text.Trim)
                           .Fields("type").Value = cboType.Text.Trim
                           Try
                              ' The weight is the loop counter itself; the P blocks read nothing
                              ' from column A.
                              .Fields("weight").Value = recno
                           Catch ex As Exception
                              .Fields("weight").Value = CDbl("0")
                           End Try

                           Try
                              ' Price from row DCE of this zone's column, rounded to two decimals.
                              ' Example: with DCE 45 and i 3 the cell is D45, belonging to zone
                              ' code C, and 7.456 is stored as 7.46.
                              .Fields("price").Value = CDbl(FormatNumber(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString(), 2))
                           Catch ex As Exception
                              .Fields("price").Value = CDbl("0")
                           End Try
                           .Fields("curr").Value = cboCurr.Text
                           .Fields("effdate").Value = Me.DateTimePicker1.Value.Date
                           ' All P1 rows are tagged P1 except those for the last weight, which get
                           ' P1-end.
                           .Fields("doc").Value = "P1"
                           If recno = DRE Then
                              .Fields("doc").Value = "P1-end"
                           End If
                           .Update()


                        End With
                        RS.Close()
                        ' Cleared so that a weight outside bands 3 to 5 stores price 0 instead of
                        ' the previous zone's price.
                        priced = 0
                        strsql1 = "SELECT * "
                        strsql1 = strsql1 & "FROM express_rate "
                        RS.Open(strsql1, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)

                        With RS
                           .AddNew()
                           .Fields("id").Value = uniqueidentifier.NewId()
                           .Fields("zoneid").Value = "{" & ls_zoneid & "}"
                           .Fields("code").Value = UCase(TXTCodegiaBan.Text.Trim)
                           .Fields("type").Value = cboType.Text.Trim

                           Try
                              .Fields("weight").Value = recno
                           Catch ex As Exception
                              .Fields("weight").Value = CDbl("0")
                           End Try
                           Try
                              Try
                                 ' Band 3 tests the weight, which is the loop counter, not a sheet
                                 ' cell. Bands 3 to 5 have no priced = 0 guard, so a later
                                 ' matching band overwrites an earlier one and the last match
                                 ' wins. Example: weight 25, band 3 at 20 to 30 ×1.1 and band 4 at
                                 ' 25 to 40 ×1.2, with cell 100, give 120, not 110.
                                 If recno >= CDbl(txtfrom3.Text) And recno <= CDbl(txtto3.Text) Then
                                    Try
                                       priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString()) * CDbl(txtpercent3.Text)
                                    Catch
                                       priced = 0
                                    End Try
                                 End If
                              Catch

                              End Try
                              Try
                                 ' Band 4 overwrites band 3's result whenever the weight falls in
                                 ' both ranges.
                                 If recno >= CDbl(txtfrom4.Text) And recno <= CDbl(txtto4.Text) Then
                                    Try
                                       priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString()) * CDbl(txtpercent4.Text)
                                    Catch
                                       priced = 0
                                    End Try
                                 End If
                              Catch

                              End Try
                              Try
                                 ' Band 5 is tested last, so it wins over bands 3 and 4 where
                                 ' ranges overlap.
                                 If recno >= CDbl(txtfrom5.Text) And recno <= CDbl(txtto5.Text) Then
                                    Try
                                       priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString()) * CDbl(txtpercent5.Text)
                                    Catch
                                       priced = 0
                                    End Try
                                 End If
                              Catch

                              End Try
                           Catch
                              priced = 0
                           End Try

                           Try
                              ' Rounded to two decimals, as in the main pass.
                              .Fields("price").Value = CDbl(FormatNumber(priced, 2))
                           Catch
                              .Fields("price").Value = CDbl("0")
                           End Try
                           .Fields("curr").Value = cboCurr.Text
                           .Fields("effdate").Value = Me.DateTimePicker1.Value.Date
                           ' Same P1 and P1-end tagging as the cost row.
                           .Fields("doc").Value = "P1"
                           If recno = DRE Then
                              .Fields("doc").Value = "P1-end"
                           End If
                           .Update()
                        End With
                        RS.Close()

                     Else
                        ' Unchecked: one sell row per weight and zone, banded by 3 to 5 exactly as
                        ' in the cost-and-sell branch.
                        priced = 0
                        strsql1 = "SELECT * "
                        strsql1 = strsql1 & "FROM express_rate "
                        RS.Open(strsql1, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)

                        With RS
                           .AddNew()
                           .Fields("id").Value = uniqueidentifier.NewId()
                           .Fields("zoneid").Value = "{" & ls_zoneid & "}"
                           .Fields("code").Value = UCase(TXTCodegiaBan.Text.Trim)
                           .Fields("type").Value = cboType.Text.Trim
                           Try
                              .Fields("weight").Value = recno
                           Catch ex As Exception
                              .Fields("weight").Value = CDbl("0")
                           End Try
                           ' Each band has its own empty Catch, as in the branch above, so a band
                           ' with an unreadable box is skipped and an earlier band's price is kept.
                           Try
                              Try
                                 ' Band 3 for the sell-only path. A blank from or to box throws
                                 ' inside its own Try, and the band is skipped.
                                 If recno >= CDbl(txtfrom3.Text) And recno <= CDbl(txtto3.Text) Then
                                    Try
                                       priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString()) * CDbl(txtpercent3.Text)
                                    Catch
                                       priced = 0
                                    End Try
                                 End If
                              Catch

                              End Try
                              Try
                                 If recno >= CDbl(txtfrom4.Text) And recno <= CDbl(txtto4.Text) Then
                                    Try
                                       ' Band 4 result, replacing band 3's when both ranges
                                       ' contain the weight.
                                       priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString()) * CDbl(txtpercent4.Text)
                                    Catch
                                       priced = 0
                                    End Try
                                 End If
                              Catch

                              End Try
                              Try
                                 If recno >= CDbl(txtfrom5.Text) And recno <= CDbl(txtto5.Text) Then
                                    Try
                                       ' Band 5 result, the final word where ranges overlap.
                                       priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString()) * CDbl(txtpercent5.Text)
                                    Catch
                                       priced = 0
                                    End Try
                                 End If
                              Catch

                              End Try
                           Catch
                              priced = 0
                           End Try
                           Try
                              .Fields("price").Value = CDbl(FormatNumber(priced, 2))
                           Catch
                              .Fields("price").Value = CDbl("0")
                           End Try
                           .Fields("curr").Value = cboCurr.Text
                           .Fields("effdate").Value = Me.DateTimePicker1.Value.Date
                           ' P1 tagging; the end tag marks the rows for DRE.
                           .Fields("doc").Value = "P1"
                           If recno = DRE Then
                              .Fields("doc").Value = "P1-end"
                           End If
                           .Update()
                        End With
                        RS.Close()
                     End If
                  Next

               Next
            End If

            ' P2 block: weights txtRowPer2 to txtRowPerEnd2, with prices from sheet row
            ' txtdongexcel2. Sell prices use the same bands 3 to 5 as P1.
            If chk2.Checked = True Then
               Dim DR, DRE, DCE As Integer

               DR = 0
               DRE = 0
               Try
                  ' Blank boxes leave DR, DRE or DCE at 0, as in P1.
                  DR = txtRowPer2.Text
               Catch ex As Exception
               End Try
               Try

                  DRE = txtRowPerEnd2.Text
               Catch ex As Exception
               End Try
               Try
                  ' The sheet row whose prices apply to all weights of this block.
                  DCE = txtdongexcel2.Text
               Catch ex As Exception
               End Try

               For recno = DR To DRE
                  For i = 1 To 22
                     prbExport.Value = recno
                     SQl = "select * from express_zone where code='" + xlscolumn(i - 1).ToString + "' and pwd='" + cboPwD.Text.Replace("'", "''") + "'  "
                     myDataSet = ReadDataSet(SQl)
                     If myDataSet.Tables(0).Rows.Count > 0 Then
                        ls_zoneid = myDataSet.Tables(0).Rows(0)("id").ToString
                     Else
                        ls_zoneid = "00000000-0000-0000-0000-000000000000"
                     End If
                     If chkCostSell.Checked = True Then
                        strsql1 = "SELECT * "
                        strsql1 = strsql1 & "FROM express_rate "
                        SQl = strsql1
                        ' P2 to P9 look up an existing row by code, zone, weight and doc (with or
                        ' without its "-end" tag) before writing. Re-importing a matching row
                        ' therefore updates it in place instead of appending.
                        SQl = SQl + "WHERE code = '" & txtCode.Text.Replace("'", "''")
                        ' Matches on the zone found for this column and on the weight, written as
                        ' a quoted literal such as weight ='25'.
                        SQl = SQl + "' and zoneid='" & ls_zoneid
                        ' Both tags are searched, so a row that was the last weight in an earlier
                        ' run is found as well. Example: a run with DRE 30 tagged weight 30
                        ' P2-end. A new run with DRE 35 finds that row and retags it P2, and
                        ' weight 35 becomes the new P2-end.
                        SQl = SQl + "' and weight ='" & recno & "' AND doc IN ('P2','P2-end') "
                        RS.Open(SQl, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                        With RS
                           ' No match appends a row with a new id. On a match, the cursor sits on
                           ' the first matching row, which keeps its id while the other fields are
                           ' overwritten.
                           If .EOF Then
                              .AddNew()
                              .Fields("id").Value = uniqueidentifier.NewId()
                           End If
                           ' Zone, code and type are set on both new and matched rows.
                           .Fields("zoneid").Value = "{" & ls_zoneid & "}"
                           .Fields("code").Value = UCase(txtCode.Text.Trim)
                           .Fields("type").Value = cboType.Text.Trim
                           Try
                              .Fields("weight").Value = recno
                           Catch ex As Exception
                              .Fields("weight").Value = CDbl("0")
                           End Try

                           Try
                              ' Cost price from row DCE, as in P1.
                              .Fields("price").Value = CDbl(FormatNumber(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString(), 2))
                           Catch ex As Exception
                              .Fields("price").Value = CDbl("0")
                           End Try
                           .Fields("curr").Value = cboCurr.Text
                           .Fields("effdate").Value = Me.DateTimePicker1.Value.Date
                           ' The doc is reset on each write, which is how an old end tag is
                           ' cleared when the range grows.
                           .Fields("doc").Value = "P2"
                           If recno = DRE Then
                              .Fields("doc").Value = "P2-end"
                           End If
                           ' Update stores the new row or saves the edits to the matched one.
                           .Update()


                        End With
                        RS.Close()
                        priced = 0
                        strsql1 = "SELECT * "
                        strsql1 = strsql1 & "FROM express_rate "
                        SQl = strsql1
                        ' The sell row is looked up separately by TXTCodegiaBan, so cost and sell
                        ' rows of the same weight and zone stay apart by code.
                        SQl = SQl + "WHERE code = '" & TXTCodegiaBan.Text.Replace("'", "''")
                        SQl = SQl + "' and zoneid='" & ls_zoneid
                        SQl = SQl + "' and weight ='" & recno & "'  AND doc IN ('P2','P2-end')  "
                        RS.Open(SQl, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                        With RS
                           If .EOF Then
                              .AddNew()
                              .Fields("id").Value = uniqueidentifier.NewId()
                           End If

                           .Fields("zoneid").Value = "{" & ls_zoneid & "}"
                           .Fields("code").Value = UCase(TXTCodegiaBan.Text.Trim)
                           .Fields("type").Value = cboType.Text.Trim

                           Try
                              .Fields("weight").Value = recno
                           Catch ex As Exception
                              .Fields("weight").Value = CDbl("0")
                           End Try
                           Try
                              ' Bands 3 to 5 again, each with its own empty Catch, so a band with
                              ' an unreadable box is skipped and an earlier band's price is kept.
                              Try
                                 If recno >= CDbl(txtfrom3.Text) And recno <= CDbl(txtto3.Text) Then
                                    Try
                                       priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString()) * CDbl(txtpercent3.Text)
                                    Catch
                                       priced = 0
                                    End Try
                                 End If
                              Catch

                              End Try
                              ' Band 4 overwrites band 3 when both match, as in P1.
                              Try
                                 If recno >= CDbl(txtfrom4.Text) And recno <= CDbl(txtto4.Text) Then
                                    Try
                                       priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString()) * CDbl(txtpercent4.Text)
                                    Catch
                                       priced = 0
                                    End Try
                                 End If
                              Catch

                              End Try
                              Try
                                 If recno >= CDbl(txtfrom5.Text) And recno <= CDbl(txtto5.Text) Then
                                    Try
                                       priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString()) * CDbl(txtpercent5.Text)
                                    Catch
                                       priced = 0
                                    End Try
                                 End If
                              Catch

                              End Try
                           Catch
                              priced = 0
                           End Try
                           Try
                              ' Rounded to two decimals. A weight outside bands 3 to 5 stores 0,
                              ' because priced was cleared before the lookup.
                              .Fields("price").Value = CDbl(FormatNumber(priced, 2))
                           Catch
                              .Fields("price").Value = CDbl("0")
                           End Try
                           .Fields("curr").Value = cboCurr.Text
                           .Fields("effdate").Value = Me.DateTimePicker1.Value.Date
                           .Fields("doc").Value = "P2"
                           If recno = DRE Then
                              .Fields("doc").Value = "P2-end"
                           End If
                           .Update()
                        End With
                        RS.Close()


                     Else
                        ' Sell-only path for P2: one lookup and one write per weight and zone.
                        priced = 0
                        strsql1 = "SELECT * "
                        strsql1 = strsql1 & "FROM express_rate "
                        SQl = strsql1
                        ' Lookup by the sell code only; txtCode is not used on this path.
                        SQl = SQl + "WHERE code = '" & TXTCodegiaBan.Text.Replace("'", "''")
                        SQl = SQl + "' and zoneid='" & ls_zoneid
                        SQl = SQl + "' and weight ='" & recno & "'  AND doc IN ('P2','P2-end')  "
                        RS.Open(SQl, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                        With RS
                           ' As in the cost-and-sell branch, a missing row is appended and a found
                           ' row is edited in place.
                           If .EOF Then
                              .AddNew()
                              .Fields("id").Value = uniqueidentifier.NewId()
                           End If
                           .Fields("zoneid").Value = "{" & ls_zoneid & "}"
                           .Fields("code").Value = UCase(TXTCodegiaBan.Text.Trim)
                           .Fields("type").Value = cboType.Text.Trim

                           Try
                              .Fields("weight").Value = recno
                           Catch ex As Exception
                              .Fields("weight").Value = CDbl("0")
                           End Try
                           Try
                              Try
                                 If recno >= CDbl(txtfrom3.Text) And recno <= CDbl(txtto3.Text) Then
                                    Try
                                       priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString()) * CDbl(txtpercent3.Text)
                                    Catch
                                       priced = 0
                                    End Try
                                 End If
                              Catch

                              End Try
                              Try
                                 If recno >= CDbl(txtfrom4.Text) And recno <= CDbl(txtto4.Text) Then
                                    Try
                                       priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString()) * CDbl(txtpercent4.Text)
                                    Catch
                                       priced = 0
                                    End Try
                                 End If
                              Catch

                              End Try
                              Try
                                 If recno >= CDbl(txtfrom5.Text) And recno <= CDbl(txtto5.Text) Then
                                    Try
                                       priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString()) * CDbl(txtpercent5.Text)
                                    Catch
                                       priced = 0
                                    End Try
                                 End If
                              Catch

                              End Try
                           Catch
                              priced = 0
                           End Try
                           Try
                              .Fields("price").Value = CDbl(FormatNumber(priced, 2))
                           Catch
                              .Fields("price").Value = CDbl("0")
                           End Try
                           .Fields("curr").Value = cboCurr.Text
                           .Fields("effdate").Value = Me.DateTimePicker1.Value.Date
                           .Fields("doc").Value = "P2"
                           If recno = DRE Then
                              .Fields("doc").Value = "P2-end"
                           End If
                           ' Saves the P2 sell row, new or edited.
                           .Update()
                        End With
                        RS.Close()
                     End If
                  Next

               Next
            End If

            ' P3 block: same as P2, but with the third set of row boxes, doc tags P3 and P3-end,
            ' and sell bands 3 to 5.
            If chk3.Checked = True Then
               Dim DR, DRE, DCE As Integer

               DR = 0
               DRE = 0
               Try
                  DR = txtRowPer3.Text
               Catch ex As Exception
               End Try
               Try

                  DRE = txtRowPerEnd3.Text
               Catch ex As Exception
               End Try
               Try
                  ' txtdongexcel3 picks the sheet row whose prices apply to all weights in this
                  ' block.
                  DCE = txtdongexcel3.Text
               Catch ex As Exception
               End Try

               For recno = DR To DRE
                  For i = 1 To 22
                     prbExport.Value = recno
                     SQl = "select * from express_zone where code='" + xlscolumn(i - 1).ToString + "' and pwd='" + cboPwD.Text.Replace("'", "''") + "'  "
                     myDataSet = ReadDataSet(SQl)
                     If myDataSet.Tables(0).Rows.Count > 0 Then
                        ls_zoneid = myDataSet.Tables(0).Rows(0)("id").ToString
                     Else
                        ls_zoneid = "00000000-0000-0000-0000-000000000000"
                     End If
                     If chkCostSell.Checked = True Then
                        strsql1 = "SELECT * "
                        strsql1 = strsql1 & "FROM express_rate "
                        SQl = strsql1
                        SQl = SQl + "WHERE code = '" & txtCode.Text.Replace("'", "''")
                        SQl = SQl + "' and zoneid='" & ls_zoneid
                        ' Only P3 rows are candidates, so a P2 row with the same code, zone and
                        ' weight is left alone and a separate P3 row is written.
                        SQl = SQl + "' and weight ='" & recno & "' AND doc IN ('P3','P3-end') "
                        RS.Open(SQl, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                        With RS
                           If .EOF Then
                              .AddNew()
                              .Fields("id").Value = uniqueidentifier.NewId()
                           End If
                           .Fields("zoneid").Value = "{" & ls_zoneid & "}"
                           .Fields("code").Value = UCase(txtCode.Text.Trim)
                           .Fields("type").Value = cboType.Text.Trim
                           Try
                              .Fields("weight").Value = recno
                           Catch ex As Exception
                              .Fields("weight").Value = CDbl("0")
                           End Try

                           Try
                              ' Cost price from row DCE, rounded to two decimals, or 0 when the
                              ' cell cannot be read.
                              .Fields("price").Value = CDbl(FormatNumber(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString(), 2))
                           Catch ex As Exception
                              .Fields("price").Value = CDbl("0")
                           End Try
                           .Fields("curr").Value = cboCurr.Text
                           .Fields("effdate").Value = Me.DateTimePicker1.Value.Date
                           .Fields("doc").Value = "P3"
                           If recno = DRE Then
                              .Fields("doc").Value = "P3-end"
                           End If
                           .Update()


                        End With
                        RS.Close()
                        priced = 0
                        strsql1 = "SELECT * "
                        strsql1 = strsql1 & "FROM express_rate "
                        SQl = strsql1
                        SQl = SQl + "WHERE code = '" & TXTCodegiaBan.Text.Replace("'", "''")
                        SQl = SQl + "' and zoneid='" & ls_zoneid
                        ' Sell lookup for P3 by TXTCodegiaBan, zone and weight.
                        SQl = SQl + "' and weight ='" & recno & "'  AND doc IN ('P3','P3-end')  "
                        RS.Open(SQl, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                        With RS
                           If .EOF Then
                              .AddNew()
                              .Fields("id").Value = uniqueidentifier.NewId()
                           End If

                           .Fields("zoneid").Value = "{" & ls_zoneid & "}"
                           .Fields("code").Value = UCase(TXTCodegiaBan.Text.Trim)
                           .Fields("type").Value = cboType.Text.Trim

                           Try
                              .Fields("weight").Value = recno
                           Catch ex As Exception
                              .Fields("weight").Value = CDbl("0")
                           End Try
                           Try
                              Try
                                 ' Bands 3 to 5 again for P3, last match winning. P4 to P9 each
                                 ' switch to a single band of their own.
                                 If recno >= CDbl(txtfrom3.Text) And recno <= CDbl(txtto3.Text) Then
                                    Try
                                       priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString()) * CDbl(txtpercent3.Text)
                                    Catch
                                       priced = 0
                                    End Try
                                 End If
                              Catch

                              End Try
                              Try
                                 If recno >= CDbl(txtfrom4.Text) And recno <= CDbl(txtto4.Text) Then
                                    Try
                                       priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString()) * CDbl(txtpercent4.Text)
                                    Catch
                                       priced = 0
                                    End Try
                                 End If
                              Catch

                              End Try
                              Try
                                 If recno >= CDbl(txtfrom5.Text) And recno <= CDbl(txtto5.Text) Then
                                    Try
                                       priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString()) * CDbl(txtpercent5.Text)
                                    Catch
                                       priced = 0
                                    End Try
                                 End If
                              Catch

                              End Try
                           Catch
                              priced = 0
                           End Try
                           Try
                              .Fields("price").Value = CDbl(FormatNumber(priced, 2))
                           Catch
                              .Fields("price").Value = CDbl("0")
                           End Try
                           .Fields("curr").Value = cboCurr.Text
                           .Fields("effdate").Value = Me.DateTimePicker1.Value.Date
                           .Fields("doc").Value = "P3"
                           If recno = DRE Then
                              .Fields("doc").Value = "P3-end"
                           End If
                           .Update()
                        End With
                        RS.Close()


                     Else
                        ' Sell-only path for P3, with the same lookup and bands.
                        priced = 0
                        strsql1 = "SELECT * "
                        strsql1 = strsql1 & "FROM express_rate "
                        SQl = strsql1
                        SQl = SQl + "WHERE code = '" & TXTCodegiaBan.Text.Replace("'", "''")
                        SQl = SQl + "' and zoneid='" & ls_zoneid
                        SQl = SQl + "' and weight ='" & recno & "'  AND doc IN ('P3','P3-end')  "
                        RS.Open(SQl, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                        With RS
                           If .EOF Then
                              .AddNew()
                              .Fields("id").Value = uniqueidentifier.NewId()
                           End If
                           .Fields("zoneid").Value = "{" & ls_zoneid & "}"
                           .Fields("code").Value = UCase(TXTCodegiaBan.Text.Trim)
                           .Fields("type").Value = cboType.Text.Trim

                           Try
                              .Fields("weight").Value = recno
                           Catch ex As Exception
                              .Fields("weight").Value = CDbl("0")
                           End Try
                           Try
                              Try
                                 If recno >= CDbl(txtfrom3.Text) And recno <= CDbl(txtto3.Text) Then
                                    Try
                                       priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString()) * CDbl(txtpercent3.Text)
                                    Catch
                                       priced = 0
                                    End Try
                                 End If
                              Catch

                              End Try
                              Try
                                 If recno >= CDbl(txtfrom4.Text) And recno <= CDbl(txtto4.Text) Then
                                    Try
                                       priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString()) * CDbl(txtpercent4.Text)
                                    Catch
                                       priced = 0
                                    End Try
                                 End If
                              Catch

                              End Try
                              Try
                                 If recno >= CDbl(txtfrom5.Text) And recno <= CDbl(txtto5.Text) Then
                                    Try
                                       priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString()) * CDbl(txtpercent5.Text)
                                    Catch
                                       priced = 0
                                    End Try
                                 End If
                              Catch

                              End Try
                           Catch
                              priced = 0
                           End Try
                           Try
                              .Fields("price").Value = CDbl(FormatNumber(priced, 2))
                           Catch
                              .Fields("price").Value = CDbl("0")
                           End Try
                           .Fields("curr").Value = cboCurr.Text
                           .Fields("effdate").Value = Me.DateTimePicker1.Value.Date
                           ' P3 tagging, with P3-end on the rows for DRE.
                           .Fields("doc").Value = "P3"
                           If recno = DRE Then
                              .Fields("doc").Value = "P3-end"
                           End If
                           .Update()
                        End With
                        RS.Close()
                     End If
                  Next

               Next
            End If

            ' P4 block: fourth set of boxes, tags P4 and P4-end, and a single sell band, band 6.
            If chk4.Checked = True Then
               Dim DR, DRE, DCE As Integer

               DR = 0
               DRE = 0
               Try
                  DR = txtRowPer4.Text
               Catch ex As Exception
               End Try
               Try

                  DRE = txtRowPerEnd4.Text
               Catch ex As Exception
               End Try
               Try
                  ' Sheet row holding the P4 prices; blank leaves it 0, and the prices read as 0.
                  DCE = txtdongexcel4.Text
               Catch ex As Exception
               End Try

               For recno = DR To DRE
                  For i = 1 To 22
                     prbExport.Value = recno
                     SQl = "select * from express_zone where code='" + xlscolumn(i - 1).ToString + "' and pwd='" + cboPwD.Text.Replace("'", "''") + "'  "
                     myDataSet = ReadDataSet(SQl)
                     If myDataSet.Tables(0).Rows.Count > 0 Then
                        ls_zoneid = myDataSet.Tables(0).Rows(0)("id").ToString
                     Else
                        ls_zoneid = "00000000-0000-0000-0000-000000000000"
                     End If
                     If chkCostSell.Checked = True Then
                        strsql1 = "SELECT * "
                        strsql1 = strsql1 & "FROM express_rate "
                        SQl = strsql1
                        SQl = SQl + "WHERE code = '" & txtCode.Text.Replace("'", "''")
                        SQl = SQl + "' and zoneid='" & ls_zoneid
                        ' Lookup limited to P4 rows of this code, zone and weight.
                        SQl = SQl + "' and weight ='" & recno & "' AND doc IN ('P4','P4-end') "
                        RS.Open(SQl, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                        With RS
                           If .EOF Then
                              .AddNew()
                              .Fields("id").Value = uniqueidentifier.NewId()
                           End If
                           .Fields("zoneid").Value = "{" & ls_zoneid & "}"
                           .Fields("code").Value = UCase(txtCode.Text.Trim)
                           .Fields("type").Value = cboType.Text.Trim
                           Try
                              .Fields("weight").Value = recno
                           Catch ex As Exception
                              .Fields("weight").Value = CDbl("0")
                           End Try

                           Try
                              .Fields("price").Value = CDbl(FormatNumber(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString(), 2))
                           Catch ex As Exception
                              .Fields("price").Value = CDbl("0")
                           End Try
                           .Fields("curr").Value = cboCurr.Text
                           .Fields("effdate").Value = Me.DateTimePicker1.Value.Date
                           .Fields("doc").Value = "P4"
                           If recno = DRE Then
                              .Fields("doc").Value = "P4-end"
                           End If
                           .Update()


                        End With
                        RS.Close()
                        priced = 0
                        strsql1 = "SELECT * "
                        strsql1 = strsql1 & "FROM express_rate "
                        SQl = strsql1
                        SQl = SQl + "WHERE code = '" & TXTCodegiaBan.Text.Replace("'", "''")
                        SQl = SQl + "' and zoneid='" & ls_zoneid
                        SQl = SQl + "' and weight ='" & recno & "'  AND doc IN ('P4','P4-end')  "
                        RS.Open(SQl, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                        With RS
                           If .EOF Then
                              .AddNew()
                              .Fields("id").Value = uniqueidentifier.NewId()
                           End If

                           .Fields("zoneid").Value = "{" & ls_zoneid & "}"
                           .Fields("code").Value = UCase(TXTCodegiaBan.Text.Trim)
                           .Fields("type").Value = cboType.Text.Trim

                           Try
                              .Fields("weight").Value = recno
                           Catch ex As Exception
                              .Fields("weight").Value = CDbl("0")
                           End Try
                           Try
                              Try
                                 ' Only band 6 applies here. A weight inside txtfrom6 to txtto6
                                 ' gets the cell times txtpercent6, and any other weight keeps
                                 ' priced 0 and stores price 0. Example: band 6 at 0 to 50 ×1.3,
                                 ' cell 40 and weight 60 store 0.
                                 If recno >= CDbl(txtfrom6.Text) And recno <= CDbl(txtto6.Text) Then
                                    Try
                                       priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString()) * CDbl(txtpercent6.Text)
                                    Catch
                                       priced = 0
                                    End Try
                                 End If
                              Catch

                              End Try
                           Catch
                              ' With a single band, a failed test and an unmatched weight both end
                              ' with price 0.
                              priced = 0
                           End Try


                           Try
                              .Fields("price").Value = CDbl(FormatNumber(priced, 2))
                           Catch
                              .Fields("price").Value = CDbl("0")
                           End Try
                           .Fields("curr").Value = cboCurr.Text
                           .Fields("effdate").Value = Me.DateTimePicker1.Value.Date
                           .Fields("doc").Value = "P4"
                           If recno = DRE Then
                              .Fields("doc").Value = "P4-end"
                           End If
                           .Update()
                        End With
                        RS.Close()


                     Else
                        priced = 0
                        strsql1 = "SELECT * "
                        strsql1 = strsql1 & "FROM express_rate "
                        SQl = strsql1
                        SQl = SQl + "WHERE code = '" & TXTCodegiaBan.Text.Replace("'", "''")
                        SQl = SQl + "' and zoneid='" & ls_zoneid
                        SQl = SQl + "' and weight ='" & recno & "'  AND doc IN ('P4','P4-end')  "
                        RS.Open(SQl, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                        With RS
                           If .EOF Then
                              .AddNew()
                              .Fields("id").Value = uniqueidentifier.NewId()
                           End If
                           .Fields("zoneid").Value = "{" & ls_zoneid & "}"
                           .Fields("code").Value = UCase(TXTCodegiaBan.Text.Trim)
                           .Fields("type").Value = cboType.Text.Trim

                           Try
                              .Fields("weight").Value = recno
                           Catch ex As Exception
                              .Fields("weight").Value = CDbl("0")
                           End Try
                           Try
                              ' Sell-only path: the band 6 test sits directly in the outer Try, so
                              ' a blank from or to box sets priced to 0 through its Catch.
                              If recno >= CDbl(txtfrom6.Text) And recno <= CDbl(txtto6.Text) Then
                                 Try
                                    priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString()) * CDbl(txtpercent6.Text)
                                 Catch
                                    priced = 0
                                 End Try
                              End If
                           Catch
                              priced = 0
                           End Try
                           Try
                              .Fields("price").Value = CDbl(FormatNumber(priced, 2))
                           Catch
                              .Fields("price").Value = CDbl("0")
                           End Try
                           .Fields("curr").Value = cboCurr.Text
                           .Fields("effdate").Value = Me.DateTimePicker1.Value.Date
                           .Fields("doc").Value = "P4"
                           If recno = DRE Then
                              .Fields("doc").Value = "P4-end"
                           End If
                           .Update()
                        End With
                        RS.Close()
                     End If
                  Next

               Next
            End If
            ' P5 block: fifth set of boxes, tags P5 and P5-end, and sell band 7.
            If chk5.Checked = True Then
               Dim DR, DRE, DCE As Integer

               DR = 0
               DRE = 0
               Try
                  DR = txtRowPer5.Text
               Catch ex As Exception
               End Try
               Try

                  DRE = txtRowPerEnd5.Text
               Catch ex As Exception
               End Try
               Try
                  DCE = txtdongexcel5.Text
               Catch ex As Exception
               End Try

               For recno = DR To DRE
                  For i = 1 To 22
                     prbExport.Value = recno
                     SQl = "select * from express_zone where code='" + xlscolumn(i - 1).ToString + "' and pwd='" + cboPwD.Text.Replace("'", "''") + "'  "
                     myDataSet = ReadDataSet(SQl)
                     If myDataSet.Tables(0).Rows.Count > 0 Then
                        ls_zoneid = myDataSet.Tables(0).Rows(0)("id").ToString
                     Else
                        ls_zoneid = "00000000-0000-0000-0000-000000000000"
                     End If
                     If chkCostSell.Checked = True Then
                        strsql1 = "SELECT * "
                        strsql1 = strsql1 & "FROM express_rate "
                        SQl = strsql1
                        SQl = SQl + "WHERE code = '" & txtCode.Text.Replace("'", "''")
                        SQl = SQl + "' and zoneid='" & ls_zoneid
                        ' Lookup limited to P5 rows of this code, zone and weight.
                        SQl = SQl + "' and weight ='" & recno & "' AND doc IN ('P5','P5-end') "
                        RS.Open(SQl, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                        With RS
                           If .EOF Then
                              .AddNew()
                              .Fields("id").Value = uniqueidentifier.NewId()
                           End If
                           .Fields("zoneid").Value = "{" & ls_zoneid & "}"
                           .Fields("code").Value = UCase(txtCode.Text.Trim)
                           .Fields("type").Value = cboType.Text.Trim
                           Try
                              .Fields("weight").Value = recno
                           Catch ex As Exception
                              .Fields("weight").Value = CDbl("0")
                           End Try

                           Try
                              .Fields("price").Value = CDbl(FormatNumber(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString(), 2))
                           Catch ex As Exception
                              .Fields("price").Value = CDbl("0")
                           End Try
                           .Fields("curr").Value = cboCurr.Text
                           .Fields("effdate").Value = Me.DateTimePicker1.Value.Date
                           .Fields("doc").Value = "P5"
                           If recno = DRE Then
                              .Fields("doc").Value = "P5-end"
                           End If
                           .Update()


                        End With
                        RS.Close()
                        priced = 0
                        strsql1 = "SELECT * "
                        strsql1 = strsql1 & "FROM express_rate "
                        SQl = strsql1
                        SQl = SQl + "WHERE code = '" & TXTCodegiaBan.Text.Replace("'", "''")
                        SQl = SQl + "' and zoneid='" & ls_zoneid
                        SQl = SQl + "' and weight ='" & recno & "'  AND doc IN ('P5','P5-end')  "
                        RS.Open(SQl, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                        With RS
                           If .EOF Then
                              .AddNew()
                              .Fields("id").Value = uniqueidentifier.NewId()
                           End If
                           .Fields("zoneid").Value = "{" & ls_zoneid & "}"
                           .Fields("code").Value = UCase(TXTCodegiaBan.Text.Trim)
                           .Fields("type").Value = cboType.Text.Trim

                           Try
                              .Fields("weight").Value = recno
                           Catch ex As Exception
                              .Fields("weight").Value = CDbl("0")
                           End Try
                           Try
                              Try
                                 ' Band 7: a weight in txtfrom7 to txtto7 gives the cell times
                                 ' txtpercent7; any other weight gives 0.
                                 If recno >= CDbl(txtfrom7.Text) And recno <= CDbl(txtto7.Text) Then
                                    Try
                                       priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString()) * CDbl(txtpercent7.Text)
                                    Catch
                                       priced = 0
                                    End Try
                                 End If
                              Catch

                              End Try
                           Catch
                              priced = 0
                           End Try


                           Try
                              .Fields("price").Value = CDbl(FormatNumber(priced, 2))
                           Catch
                              .Fields("price").Value = CDbl("0")
                           End Try
                           .Fields("curr").Value = cboCurr.Text
                           .Fields("effdate").Value = Me.DateTimePicker1.Value.Date
                           .Fields("doc").Value = "P5"
                           If recno = DRE Then
                              .Fields("doc").Value = "P5-end"
                           End If
                           .Update()
                        End With
                        RS.Close()


                     Else
                        priced = 0
                        strsql1 = "SELECT * "
                        strsql1 = strsql1 & "FROM express_rate "
                        SQl = strsql1
                        SQl = SQl + "WHERE code = '" & TXTCodegiaBan.Text.Replace("'", "''")
                        SQl = SQl + "' and zoneid='" & ls_zoneid
                        SQl = SQl + "' and weight ='" & recno & "'  AND doc IN ('P5','P5-end')  "
                        RS.Open(SQl, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                        With RS
                           If .EOF Then
                              .AddNew()
                              .Fields("id").Value = uniqueidentifier.NewId()
                           End If
                           .Fields("zoneid").Value = "{" & ls_zoneid & "}"
                           .Fields("code").Value = UCase(TXTCodegiaBan.Text.Trim)
                           .Fields("type").Value = cboType.Text.Trim

                           Try
                              .Fields("weight").Value = recno
                           Catch ex As Exception
                              .Fields("weight").Value = CDbl("0")
                           End Try
                           Try
                              ' Sell-only band 7 test, with the same result as in the
                              ' cost-and-sell branch.
                              If recno >= CDbl(txtfrom7.Text) And recno <= CDbl(txtto7.Text) Then
                                 Try
                                    priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString()) * CDbl(txtpercent7.Text)
                                 Catch
                                    priced = 0
                                 End Try
                              End If
                           Catch
                              priced = 0
                           End Try
                           Try
                              .Fields("price").Value = CDbl(FormatNumber(priced, 2))
                           Catch
                              .Fields("price").Value = CDbl("0")
                           End Try
                           .Fields("curr").Value = cboCurr.Text
                           .Fields("effdate").Value = Me.DateTimePicker1.Value.Date
                           .Fields("doc").Value = "P5"
                           If recno = DRE Then
                              .Fields("doc").Value = "P5-end"
                           End If
                           .Update()
                        End With
                        RS.Close()
                     End If
                  Next

               Next
            End If
            ' P6 block: sixth set of boxes, tags P6 and P6-end, and sell band 8.
            If chk6.Checked = True Then
               Dim DR, DRE, DCE As Integer

               DR = 0
               DRE = 0
               Try
                  DR = txtRowPer6.Text
               Catch ex As Exception
               End Try
               Try

                  DRE = txtRowPerEnd6.Text
               Catch ex As Exception
               End Try
               Try
                  ' Sheet row holding the P6 prices.
                  DCE = txtdongexcel6.Text
               Catch ex As Exception
               End Try

               For recno = DR To DRE
                  For i = 1 To 22
                     prbExport.Value = recno
                     SQl = "select * from express_zone where code='" + xlscolumn(i - 1).ToString + "' and pwd='" + cboPwD.Text.Replace("'", "''") + "'  "
                     myDataSet = ReadDataSet(SQl)
                     If myDataSet.Tables(0).Rows.Count > 0 Then
                        ls_zoneid = myDataSet.Tables(0).Rows(0)("id").ToString
                     Else
                        ls_zoneid = "00000000-0000-0000-0000-000000000000"
                     End If
                     If chkCostSell.Checked = True Then
                        strsql1 = "SELECT * "
                        strsql1 = strsql1 & "FROM express_rate "
                        SQl = strsql1
                        SQl = SQl + "WHERE code = '" & txtCode.Text.Replace("'", "''")
                        SQl = SQl + "' and zoneid='" & ls_zoneid
                        ' Lookup limited to P6 rows of this code, zone and weight.
                        SQl = SQl + "' and weight ='" & recno & "' AND doc IN ('P6','P6-end') "
                        RS.Open(SQl, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                        With RS
                           If .EOF Then
                              .AddNew()
                              .Fields("id").Value = uniqueidentifier.NewId()
                           End If
                           .Fields("zoneid").Value = "{" & ls_zoneid & "}"
                           .Fields("code").Value = UCase(txtCode.Text.Trim)
                           .Fields("type").Value = cboType.Text.Trim
                           Try
                              .Fields("weight").Value = recno
                           Catch ex As Exception
                              .Fields("weight").Value = CDbl("0")
                           End Try

                           Try
                              .Fields("price").Value = CDbl(FormatNumber(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString(), 2))
                           Catch ex As Exception
                              .Fields("price").Value = CDbl("0")
                           End Try
                           .Fields("curr").Value = cboCurr.Text
                           .Fields("effdate").Value = Me.DateTimePicker1.Value.Date
                           .Fields("doc").Value = "P6"
                           If recno = DRE Then
                              .Fields("doc").Value = "P6-end"
                           End If
                           .Update()


                        End With
                        RS.Close()
                        priced = 0
                        strsql1 = "SELECT * "
                        strsql1 = strsql1 & "FROM express_rate "
                        SQl = strsql1
                        SQl = SQl + "WHERE code = '" & TXTCodegiaBan.Text.Replace("'", "''")
                        SQl = SQl + "' and zoneid='" & ls_zoneid
                        SQl = SQl + "' and weight ='" & recno & "'  AND doc IN ('P6','P6-end')  "
                        RS.Open(SQl, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                        With RS
                           If .EOF Then
                              .AddNew()
                              .Fields("id").Value = uniqueidentifier.NewId()
                           End If

                           .Fields("zoneid").Value = "{" & ls_zoneid & "}"
                           .Fields("code").Value = UCase(TXTCodegiaBan.Text.Trim)
                           .Fields("type").Value = cboType.Text.Trim

                           Try
                              .Fields("weight").Value = recno
                           Catch ex As Exception
                              .Fields("weight").Value = CDbl("0")
                           End Try
                           Try
                              Try
                                 ' Band 8 for P6 rows: a weight inside txtfrom8 to txtto8 gets the
                                 ' cell times txtpercent8.
                                 If recno >= CDbl(txtfrom8.Text) And recno <= CDbl(txtto8.Text) Then
                                    Try
                                       priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString()) * CDbl(txtpercent8.Text)
                                    Catch
                                       priced = 0
                                    End Try
                                 End If
                              Catch

                              End Try
                           Catch
                              priced = 0
                           End Try


                           Try
                              .Fields("price").Value = CDbl(FormatNumber(priced, 2))
                           Catch
                              .Fields("price").Value = CDbl("0")
                           End Try
                           .Fields("curr").Value = cboCurr.Text
                           .Fields("effdate").Value = Me.DateTimePicker1.Value.Date
                           .Fields("doc").Value = "P6"
                           If recno = DRE Then
                              .Fields("doc").Value = "P6-end"
                           End If
                           .Update()
                        End With
                        RS.Close()


                     Else
                        priced = 0
                        strsql1 = "SELECT * "
                        strsql1 = strsql1 & "FROM express_rate "
                        SQl = strsql1
                        SQl = SQl + "WHERE code = '" & TXTCodegiaBan.Text.Replace("'", "''")
                        SQl = SQl + "' and zoneid='" & ls_zoneid
                        SQl = SQl + "' and weight ='" & recno & "'  AND doc IN ('P6','P6-end')  "
                        RS.Open(SQl, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                        With RS
                           If .EOF Then
                              .AddNew()
                              .Fields("id").Value = uniqueidentifier.NewId()
                           End If
                           .Fields("zoneid").Value = "{" & ls_zoneid & "}"
                           .Fields("code").Value = UCase(TXTCodegiaBan.Text.Trim)
                           .Fields("type").Value = cboType.Text.Trim

                           Try
                              .Fields("weight").Value = recno
                           Catch ex As Exception
                              .Fields("weight").Value = CDbl("0")
                           End Try
                           Try
                              ' Sell-only band 8 test; a weight outside it stores 0.
                              If recno >= CDbl(txtfrom8.Text) And recno <= CDbl(txtto8.Text) Then
                                 Try
                                    priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString()) * CDbl(txtpercent8.Text)
                                 Catch
                                    priced = 0
                                 End Try
                              End If
                           Catch
                              priced = 0
                           End Try
                           Try
                              .Fields("price").Value = CDbl(FormatNumber(priced, 2))
                           Catch
                              .Fields("price").Value = CDbl("0")
                           End Try
                           .Fields("curr").Value = cboCurr.Text
                           .Fields("effdate").Value = Me.DateTimePicker1.Value.Date
                           .Fields("doc").Value = "P6"
                           If recno = DRE Then
                              .Fields("doc").Value = "P6-end"
                           End If
                           .Update()
                        End With
                        RS.Close()
                     End If
                  Next

               Next
            End If

            ' P7 block: seventh set of boxes, tags P7 and P7-end, and sell band 9.
            If chk7.Checked = True Then
               Dim DR, DRE, DCE As Integer

               DR = 0
               DRE = 0
               Try
                  DR = txtRowPer7.Text
               Catch ex As Exception
               End Try
               Try

                  DRE = txtRowPerEnd7.Text
               Catch ex As Exception
               End Try
               Try
                  DCE = txtdongexcel7.Text
               Catch ex As Exception
               End Try

               For recno = DR To DRE
                  For i = 1 To 22
                     prbExport.Value = recno
                     SQl = "select * from express_zone where code='" + xlscolumn(i - 1).ToString + "' and pwd='" + cboPwD.Text.Replace("'", "''") + "'  "
                     myDataSet = ReadDataSet(SQl)
                     If myDataSet.Tables(0).Rows.Count > 0 Then
                        ls_zoneid = myDataSet.Tables(0).Rows(0)("id").ToString
                     Else
                        ls_zoneid = "00000000-0000-0000-0000-000000000000"
                     End If
                     If chkCostSell.Checked = True Then
                        ' The cost lookup here asks for TOP 1, so at most one matching row comes
                        ' back. The other P lookups return all matches, but only the first is
                        ' edited.
                        strsql1 = "SELECT top 1 * "
                        strsql1 = strsql1 & "FROM express_rate "
                        SQl = strsql1
                        SQl = SQl + "WHERE code = '" & txtCode.Text.Replace("'", "''")
                        SQl = SQl + "' and zoneid='" & ls_zoneid
                        SQl = SQl + "' and weight ='" & recno & "' AND doc IN ('P7','P7-end') "
                        RS.Open(SQl, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                        With RS
                           If .EOF Then
                              .AddNew()
                              .Fields("id").Value = uniqueidentifier.NewId()
                           End If
                           .Fields("zoneid").Value = "{" & ls_zoneid & "}"
                           .Fields("code").Value = UCase(txtCode.Text.Trim)
                           .Fields("type").Value = cboType.Text.Trim
                           Try
                              .Fields("weight").Value = recno
                           Catch ex As Exception
                              .Fields("weight").Value = CDbl("0")
                           End Try

                           Try
                              .Fields("price").Value = CDbl(FormatNumber(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString(), 2))
                           Catch ex As Exception
                              .Fields("price").Value = CDbl("0")
                           End Try
                           .Fields("curr").Value = cboCurr.Text
                           .Fields("effdate").Value = Me.DateTimePicker1.Value.Date
                           .Fields("doc").Value = "P7"
                           If recno = DRE Then
                              .Fields("doc").Value = "P7-end"
                           End If
                           .Update()


                        End With
                        RS.Close()
                        priced = 0
                        strsql1 = "SELECT * "
                        strsql1 = strsql1 & "FROM express_rate "
                        SQl = strsql1
                        SQl = SQl + "WHERE code = '" & TXTCodegiaBan.Text.Replace("'", "''")
                        SQl = SQl + "' and zoneid='" & ls_zoneid
                        SQl = SQl + "' and weight ='" & recno & "'  AND doc IN ('P7','P7-end')  "
                        RS.Open(SQl, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                        With RS
                           If .EOF Then
                              .AddNew()
                              .Fields("id").Value = uniqueidentifier.NewId()
                           End If

                           .Fields("zoneid").Value = "{" & ls_zoneid & "}"
                           .Fields("code").Value = UCase(TXTCodegiaBan.Text.Trim)
                           .Fields("type").Value = cboType.Text.Trim

                           Try
                              .Fields("weight").Value = recno
                           Catch ex As Exception
                              .Fields("weight").Value = CDbl("0")
                           End Try
                           Try
                              Try
                                 ' Band 9 for P7 rows. Example: band 9 at 10 to 20 ×1.25, cell 64
                                 ' and weight 12 store 80.
                                 If recno >= CDbl(txtfrom9.Text) And recno <= CDbl(txtto9.Text) Then
                                    Try
                                       priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString()) * CDbl(txtpercent9.Text)
                                    Catch
                                       priced = 0
                                    End Try
                                 End If
                              Catch

                              End Try
                           Catch
                              priced = 0
                           End Try


                           Try
                              .Fields("price").Value = CDbl(FormatNumber(priced, 2))
                           Catch
                              .Fields("price").Value = CDbl("0")
                           End Try
                           .Fields("curr").Value = cboCurr.Text
                           .Fields("effdate").Value = Me.DateTimePicker1.Value.Date
                           .Fields("doc").Value = "P7"
                           If recno = DRE Then
                              .Fields("doc").Value = "P7-end"
                           End If
                           .Update()
                        End With
                        RS.Close()


                     Else
                        priced = 0
                        strsql1 = "SELECT * "
                        strsql1 = strsql1 & "FROM express_rate "
                        SQl = strsql1
                        SQl = SQl + "WHERE code = '" & TXTCodegiaBan.Text.Replace("'", "''")
                        SQl = SQl + "' and zoneid='" & ls_zoneid
                        SQl = SQl + "' and weight ='" & recno & "'  AND doc IN ('P7','P7-end')  "
                        RS.Open(SQl, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                        With RS
                           If .EOF Then
                              .AddNew()
                              .Fields("id").Value = uniqueidentifier.NewId()
                           End If
                           .Fields("zoneid").Value = "{" & ls_zoneid & "}"
                           .Fields("code").Value = UCase(TXTCodegiaBan.Text.Trim)
                           .Fields("type").Value = cboType.Text.Trim

                           Try
                              .Fields("weight").Value = recno
                           Catch ex As Exception
                              .Fields("weight").Value = CDbl("0")
                           End Try
                           Try
                              ' Sell-only band 9 test; a weight outside it stores 0.
                              If recno >= CDbl(txtfrom9.Text) And recno <= CDbl(txtto9.Text) Then
                                 Try
                                    priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString()) * CDbl(txtpercent9.Text)
                                 Catch
                                    priced = 0
                                 End Try
                              End If
                           Catch
                              priced = 0
                           End Try
                           Try
                              .Fields("price").Value = CDbl(FormatNumber(priced, 2))
                           Catch
                              .Fields("price").Value = CDbl("0")
                           End Try
                           .Fields("curr").Value = cboCurr.Text
                           .Fields("effdate").Value = Me.DateTimePicker1.Value.Date
                           .Fields("doc").Value = "P7"
                           If recno = DRE Then
                              .Fields("doc").Value = "P7-end"
                           End If
                           .Update()
                        End With
                        RS.Close()
                     End If
                  Next

               Next
            End If
            ' P8 block: eighth set of boxes, tags P8 and P8-end, and sell band 10.
            If chk8.Checked = True Then
               Dim DR, DRE, DCE As Integer

               DR = 0
               DRE = 0
               Try
                  DR = txtRowPer8.Text
               Catch ex As Exception
               End Try
               Try

                  DRE = txtRowPerEnd8.Text
               Catch ex As Exception
               End Try
               Try
                  DCE = txtdongexcel8.Text
               Catch ex As Exception
               End Try

               For recno = DR To DRE
                  For i = 1 To 22
                     prbExport.Value = recno
                     SQl = "select * from express_zone where code='" + xlscolumn(i - 1).ToString + "' and pwd='" + cboPwD.Text.Replace("'", "''") + "'  "
                     myDataSet = ReadDataSet(SQl)
                     If myDataSet.Tables(0).Rows.Count > 0 Then
                        ls_zoneid = myDataSet.Tables(0).Rows(0)("id").ToString
                     Else
                        ls_zoneid = "00000000-0000-0000-0000-000000000000"
                     End If
                     If chkCostSell.Checked = True Then
                        strsql1 = "SELECT * "
                        strsql1 = strsql1 & "FROM express_rate "
                        SQl = strsql1
                        SQl = SQl + "WHERE code = '" & txtCode.Text.Replace("'", "''")
                        SQl = SQl + "' and zoneid='" & ls_zoneid
                        ' Lookup limited to P8 rows of this code, zone and weight.
                        SQl = SQl + "' and weight ='" & recno & "' AND doc IN ('P8','P8-end') "
                        RS.Open(SQl, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                        With RS
                           If .EOF Then
                              .AddNew()
                              .Fields("id").Value = uniqueidentifier.NewId()
                           End If
                           .Fields("zoneid").Value = "{" & ls_zoneid & "}"
                           .Fields("code").Value = UCase(txtCode.Text.Trim)
                           .Fields("type").Value = cboType.Text.Trim
                           Try
                              .Fields("weight").Value = recno
                           Catch ex As Exception
                              .Fields("weight").Value = CDbl("0")
                           End Try

                           Try
                              .Fields("price").Value = CDbl(FormatNumber(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString(), 2))
                           Catch ex As Exception
                              .Fields("price").Value = CDbl("0")
                           End Try
                           .Fields("curr").Value = cboCurr.Text
                           .Fields("effdate").Value = Me.DateTimePicker1.Value.Date
                           .Fields("doc").Value = "P8"
                           If recno = DRE Then
                              .Fields("doc").Value = "P8-end"
                           End If
                           .Update()


                        End With
                        RS.Close()
                        priced = 0
                        strsql1 = "SELECT * "
                        strsql1 = strsql1 & "FROM express_rate "
                        SQl = strsql1
                        SQl = SQl + "WHERE code = '" & TXTCodegiaBan.Text.Replace("'", "''")
                        SQl = SQl + "' and zoneid='" & ls_zoneid
                        SQl = SQl + "' and weight ='" & recno & "'  AND doc IN ('P8','P8-end')  "
                        RS.Open(SQl, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                        With RS
                           If .EOF Then
                              .AddNew()
                              .Fields("id").Value = uniqueidentifier.NewId()
                           End If

                           .Fields("zoneid").Value = "{" & ls_zoneid & "}"
                           .Fields("code").Value = UCase(TXTCodegiaBan.Text.Trim)
                           .Fields("type").Value = cboType.Text.Trim

                           Try
                              .Fields("weight").Value = recno
                           Catch ex As Exception
                              .Fields("weight").Value = CDbl("0")
                           End Try
                           Try
                              Try
                                 ' Band 10 for P8 rows: a weight inside txtfrom10 to txtto10 gets
                                 ' the cell times txtpercent10.
                                 If recno >= CDbl(txtfrom10.Text) And recno <= CDbl(txtto10.Text) Then
                                    Try
                                       priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString()) * CDbl(txtpercent10.Text)
                                    Catch
                                       priced = 0
                                    End Try
                                 End If
                              Catch

                              End Try
                           Catch
                              priced = 0
                           End Try


                           Try
                              .Fields("price").Value = CDbl(FormatNumber(priced, 2))
                           Catch
                              .Fields("price").Value = CDbl("0")
                           End Try
                           .Fields("curr").Value = cboCurr.Text
                           .Fields("effdate").Value = Me.DateTimePicker1.Value.Date
                           .Fields("doc").Value = "P8"
                           If recno = DRE Then
                              .Fields("doc").Value = "P8-end"
                           End If
                           .Update()
                        End With
                        RS.Close()


                     Else
                        priced = 0
                        strsql1 = "SELECT * "
                        strsql1 = strsql1 & "FROM express_rate "
                        SQl = strsql1
                        SQl = SQl + "WHERE code = '" & TXTCodegiaBan.Text.Replace("'", "''")
                        SQl = SQl + "' and zoneid='" & ls_zoneid
                        SQl = SQl + "' and weight ='" & recno & "'  AND doc IN ('P8','P8-end')  "
                        RS.Open(SQl, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                        With RS
                           If .EOF Then
                              .AddNew()
                              .Fields("id").Value = uniqueidentifier.NewId()
                           End If
                           .Fields("zoneid").Value = "{" & ls_zoneid & "}"
                           .Fields("code").Value = UCase(TXTCodegiaBan.Text.Trim)
                           .Fields("type").Value = cboType.Text.Trim

                           Try
                              .Fields("weight").Value = recno
                           Catch ex As Exception
                              .Fields("weight").Value = CDbl("0")
                           End Try
                           Try
                              ' Sell-only band 10 test; a weight outside it stores 0.
                              If recno >= CDbl(txtfrom10.Text) And recno <= CDbl(txtto10.Text) Then
                                 Try
                                    priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString()) * CDbl(txtpercent10.Text)
                                 Catch
                                    priced = 0
                                 End Try
                              End If
                           Catch
                              priced = 0
                           End Try
                           Try
                              .Fields("price").Value = CDbl(FormatNumber(priced, 2))
                           Catch
                              .Fields("price").Value = CDbl("0")
                           End Try
                           .Fields("curr").Value = cboCurr.Text
                           .Fields("effdate").Value = Me.DateTimePicker1.Value.Date
                           .Fields("doc").Value = "P8"
                           If recno = DRE Then
                              .Fields("doc").Value = "P8-end"
                           End If
                           .Update()
                        End With
                        RS.Close()
                     End If
                  Next

               Next
            End If

            ' P9 block: ninth set of boxes, tags P9 and P9-end, and sell band 11. It is the last
            ' block before saveTile.
            If chk9.Checked = True Then
               Dim DR, DRE, DCE As Integer

               DR = 0
               DRE = 0
               Try
                  DR = txtRowPer9.Text
               Catch ex As Exception
               End Try
               Try

                  DRE = txtRowPerEnd9.Text
               Catch ex As Exception
               End Try
               Try
                  DCE = txtdongexcel9.Text
               Catch ex As Exception
               End Try

               For recno = DR To DRE
                  For i = 1 To 22
                     prbExport.Value = recno
                     SQl = "select * from express_zone where code='" + xlscolumn(i - 1).ToString + "' and pwd='" + cboPwD.Text.Replace("'", "''") + "'  "
                     myDataSet = ReadDataSet(SQl)
                     If myDataSet.Tables(0).Rows.Count > 0 Then
                        ls_zoneid = myDataSet.Tables(0).Rows(0)("id").ToString
                     Else
                        ls_zoneid = "00000000-0000-0000-0000-000000000000"
                     End If
                     If chkCostSell.Checked = True Then
                        strsql1 = "SELECT * "
                        strsql1 = strsql1 & "FROM express_rate "
                        SQl = strsql1
                        SQl = SQl + "WHERE code = '" & txtCode.Text.Replace("'", "''")
                        SQl = SQl + "' and zoneid='" & ls_zoneid
                        ' Lookup limited to P9 rows of this code, zone and weight.
                        SQl = SQl + "' and weight ='" & recno & "' AND doc IN ('P9','P9-end') "
                        RS.Open(SQl, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                        With RS
                           If .EOF Then
                              .AddNew()
                              .Fields("id").Value = uniqueidentifier.NewId()
                           End If
                           .Fields("zoneid").Value = "{" & ls_zoneid & "}"
                           .Fields("code").Value = UCase(txtCode.Text.Trim)
                           .Fields("type").Value = cboType.Text.Trim
                           Try
                              .Fields("weight").Value = recno
                           Catch ex As Exception
                              .Fields("weight").Value = CDbl("0")
                           End Try

                           Try
                              .Fields("price").Value = CDbl(FormatNumber(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString(), 2))
                           Catch ex As Exception
                              .Fields("price").Value = CDbl("0")
                           End Try
                           .Fields("curr").Value = cboCurr.Text
                           .Fields("effdate").Value = Me.DateTimePicker1.Value.Date
                           .Fields("doc").Value = "P9"
                           If recno = DRE Then
                              .Fields("doc").Value = "P9-end"
                           End If
                           .Update()


                        End With
                        RS.Close()
                        priced = 0
                        strsql1 = "SELECT * "
                        strsql1 = strsql1 & "FROM express_rate "
                        SQl = strsql1
                        SQl = SQl + "WHERE code = '" & TXTCodegiaBan.Text.Replace("'", "''")
                        SQl = SQl + "' and zoneid='" & ls_zoneid
                        SQl = SQl + "' and weight ='" & recno & "'  AND doc IN ('P9','P9-end')  "
                        RS.Open(SQl, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                        With RS
                           If .EOF Then
                              .AddNew()
                              .Fields("id").Value = uniqueidentifier.NewId()
                           End If

                           .Fields("zoneid").Value = "{" & ls_zoneid & "}"
                           .Fields("code").Value = UCase(TXTCodegiaBan.Text.Trim)
                           .Fields("type").Value = cboType.Text.Trim

                           Try
                              .Fields("weight").Value = recno
                           Catch ex As Exception
                              .Fields("weight").Value = CDbl("0")
                           End Try
                           Try
                              Try
                                 ' Band 11 for P9 rows: a weight inside txtfrom11 to txtto11 gets
                                 ' the cell times txtpercent11.
                                 If recno >= CDbl(txtfrom11.Text) And recno <= CDbl(txtto11.Text) Then
                                    Try
                                       priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString()) * CDbl(txtpercent11.Text)
                                    Catch
                                       priced = 0
                                    End Try
                                 End If
                              Catch

                              End Try
                           Catch
                              priced = 0
                           End Try


                           Try
                              .Fields("price").Value = CDbl(FormatNumber(priced, 2))
                           Catch
                              .Fields("price").Value = CDbl("0")
                           End Try
                           .Fields("curr").Value = cboCurr.Text
                           .Fields("effdate").Value = Me.DateTimePicker1.Value.Date
                           .Fields("doc").Value = "P9"
                           If recno = DRE Then
                              .Fields("doc").Value = "P9-end"
                           End If
                           .Update()
                        End With
                        RS.Close()


                     Else
                        priced = 0
                        strsql1 = "SELECT * "
                        strsql1 = strsql1 & "FROM express_rate "
                        SQl = strsql1
                        SQl = SQl + "WHERE code = '" & TXTCodegiaBan.Text.Replace("'", "''")
                        SQl = SQl + "' and zoneid='" & ls_zoneid
                        SQl = SQl + "' and weight ='" & recno & "'  AND doc IN ('P9','P9-end')  "
                        RS.Open(SQl, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                        With RS
                           If .EOF Then
                              .AddNew()
                              .Fields("id").Value = uniqueidentifier.NewId()
                           End If
                           .Fields("zoneid").Value = "{" & ls_zoneid & "}"
                           .Fields("code").Value = UCase(TXTCodegiaBan.Text.Trim)
                           .Fields("type").Value = cboType.Text.Trim

                           Try
                              .Fields("weight").Value = recno
                           Catch ex As Exception
                              .Fields("weight").Value = CDbl("0")
                           End Try
                           Try
                              ' Sell-only band 11 test; a weight outside it stores 0.
                              If recno >= CDbl(txtfrom11.Text) And recno <= CDbl(txtto11.Text) Then
                                 Try
                                    priced = CDbl(xlWorkSheet.Range(xlscolumn(i) & DCE).Value.ToString()) * CDbl(txtpercent11.Text)
                                 Catch
                                    priced = 0
                                 End Try
                              End If
                           Catch
                              priced = 0
                           End Try
                           Try
                              .Fields("price").Value = CDbl(FormatNumber(priced, 2))
                           Catch
                              .Fields("price").Value = CDbl("0")
                           End Try
                           .Fields("curr").Value = cboCurr.Text
                           .Fields("effdate").Value = Me.DateTimePicker1.Value.Date
                           .Fields("doc").Value = "P9"
                           If recno = DRE Then
                              .Fields("doc").Value = "P9-end"
                           End If
                           .Update()
                        End With
                        RS.Close()
                     End If
                  Next

               Next
            End If
         End If
         ' Reached only when all blocks finished without an exception reaching the outer Catch.
         Call saveTile()
         GroupBox14.Visible = False
         ' Shown after all rows were written and saveTile returned.
         DisplayMessage(True, "Import Complete.!", "", 48)
      Catch ex As Exception
         ' Err.Description carries the message of the caught exception. Rows stored by earlier
         ' Update calls remain, so a failure part-way leaves a partial import. Running again
         ' rewrites matching P2 to P9 rows, while main and P1 rows are appended again.
         DisplayMessage(True, Err.Description, "", 48)
      Finally
         ' Runs on every exit from the Try, including the sheet-not-found path, which has already
         ' called Quit once.
         If xlApp IsNot Nothing Then xlApp.Quit()
         xlApp = Nothing
         Dim ps As Process()

         ' After Quit, kills the first process named EXCEL that this import started and that still
         ' runs, if any.
         ps = System.Diagnostics.Process.GetProcessesByName("EXCEL").Where(Function(p) psOwn.Any(Function(o) o.Id = p.Id)).ToArray()
         If ps.Length > 0 Then
            ps(0).Kill()
         End If
         ' The null-conditional call does nothing while cnnxl is Nothing.
         cnnxl?.Close()
         cnnxl = Nothing

      End Try
   End Sub
End Class

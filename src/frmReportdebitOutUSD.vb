' Fills a per-client debit statement into one of several Excel templates and saves it as an .xlsx,
' with an optional PDF copy. PrintRpt reads the template name for the current gServiceID from
' visa_service, opens that .xls from StartupPath in a hidden Excel instance, and picks the sheet
' that matches the name. It then reads the Debit records for gServiceClientID and gServiceID
' between the two date pickers on frmOutbound. It writes the client header from the first record
' and lays out the records with the branch for that template, each branch keeping its own row and
' line counters. The file is saved through OpenDlg, ConfirmMessage decides the PDF export, and the
' Finally block quits the hidden instance. Loading the form runs PrintRpt straight away, so the
' globals and frmOutbound's pickers must hold their values before the form is shown.
Imports Microsoft.Office.Interop.Excel
Public Class frmReportdebitOutUSD
    Dim Vessel, VoyAge, CUR, sochungtu, ngay, customerid, amountdebit, amountcredit, chiho, total, MBLHBL As String

    ''' <summary>
    ''' Doubles single quotes so the value stays inside a quoted SQL string literal. Nothing becomes
    ''' an empty string.
    ''' </summary>
    Private Function SqlQuote(ByVal value As String) As String
        If value Is Nothing Then Return ""
        ' Example: O'Neil becomes O''Neil, which the database reads back as O'Neil inside the
        ' quotes.
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Each call works on its own: it opens its own hidden Excel, re-reads the service and debit
    ''' rows and writes a fresh file. Everything it builds lives in locals, so nothing carries over
    ''' between calls.
    ''' </summary>
    Public Sub PrintRpt()
        ' P is declared outside the Try so that Finally can reach it. If creating the Application
        ' fails, P stays Nothing and Finally skips Quit.
        Dim P As Excel.Application
        Try
            Dim chiphi() As String = {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"}
            Dim Sheets As Excel.Sheets
            P = New Excel.Application
            ' Visible False keeps the workbook out of sight while cells are filled, so the user
            ' sees only the dialogs.
            P.Visible = False
            Dim wB As Excel._Workbook
            Dim wBs As Excel.Workbooks
            Dim Path As String
            Dim wS As Excel._Worksheet

            Dim dtCommon As New DataSet
            wBs = P.Workbooks
            Dim dscommon As New DataSet
            Dim i As Integer

            Dim SQLreadvisa As String
            ' gServiceID passes through SqlQuote so that an apostrophe in the id stays inside the
            ' quoted literal.
            SQLreadvisa = "select * from visa_service where serviceid='" & SqlQuote(gServiceID) & "' "
            dscommon = ReadDataSet(SQLreadvisa)
            Dim filename As String
            ' Only the first matching service row is used. Any further rows with the same
            ' serviceid are ignored.
            If dscommon.Tables(0).Rows.Count > 0 Then
                filename = dscommon.Tables(0).Rows(0).Item("filename").ToString
            Else
                ' No service row means no template to open. Finally still quits the Excel instance
                ' started above.
                DisplayMessage(True, "File name.?", "", 48)
                Exit Sub
            End If
            ' An empty filename stops silently, without the message shown for a missing service
            ' row.
            If dscommon.Tables(0).Rows(0).Item("filename").ToString = "" Then Exit Sub
            ' The template must sit in StartupPath as filename plus ".xls".
            Path = Option_Renamed.StartupPath & "\" & filename & ".xls"

            ' Open throws if the template file is missing. The outer Catch then shows its message
            ' and Finally quits P.
            wB = wBs.Open(Path)
            ' Excel sheet indexes count from 1 in tab order, so Sheets(2) below means the second
            ' tab of the template.
            Sheets = wB.Worksheets
            ' Each template file is expected to hold its layout on a fixed sheet index, as mapped
            ' below. The name match is case-insensitive. A name outside this list leaves wS as
            ' Nothing and stops the report.
            If UCase(filename) = "INVOICE_VISALANDING" Then
                wS = Sheets(2)
            End If
            If UCase(filename) = "INVOICE_TRANSPORTATION" Then
                wS = Sheets(3)
            End If
            If UCase(filename) = "BOARDING_PASS" Then
                wS = Sheets(4)
            End If
            If UCase(filename) = "ADVANCEPAYMENTFORHOTELROOMS" Then
                wS = Sheets(5)
            End If
            If UCase(filename) = "ADVANCEPAYMENTFOROFFICESTUFF" Then
                wS = Sheets(6)
            End If
            If UCase(filename) = "ADVANCEPAYMENTFORPHONECALLS" Then
                wS = Sheets(7)
            End If
            If UCase(filename) = "ADVANCEPAYMENTFORTAXIFEES" Then
                wS = Sheets(8)
            End If
            If UCase(filename) = "ALL-IN-VISA" Then
                wS = Sheets(1)
            End If
            'group sheet hdkh
            If wS Is Nothing Then
                P.Quit()
                Exit Sub
            End If
            Dim amountavailable As Double = 0
            Dim pricetruocthue As Double = 0
            Dim intBatdau As Integer = 31
            ' Each vitrigach counter is the column A line number of one template. It moves only
            ' together with that template's row counter, so number and row stay in step.
            Dim vitrigach1 As Integer = 1
            Dim vitrigach2 As Integer = 1
            Dim vitrigach3 As Integer = 1
            Dim vitrigach4 As Integer = 1
            Dim vitrigach5 As Integer = 1
            Dim vitrigach6 As Integer = 1
            ' Transport rows start at 18. Each template has its own first data row: 15 for
            ' all-in-visa, 16 for visa landing and boarding pass, 17 for hotel, office, phone and
            ' taxi.
            intBatdau = 18
            ' The row counters and line numbers are separate per template. Only one branch runs
            ' per call, so office and phone can share dongsum3 and vitrigach1.
            Dim dongtong As Integer = 16
            Dim dongsum1 As Integer = 16
            Dim dongsum2 As Integer = 17
            Dim dongsum3 As Integer = 17
            Dim dongsum4 As Integer = 17
            Dim dongsum5 As Integer = 17
            Dim dongsum6 As Integer = 15
            Dim i1 As Integer = 0

            ' Only Debit records of the current service client and service are read, within the
            ' From/To dates of frmOutbound, both ends inclusive. The sort order here drives the
            ' row grouping in the loops below.
            SQLreadvisa = "select * from visa_debitcredit left join visa_serviceclient on visa_debitcredit.serviceclientID = visa_serviceclient.serviceclientID  " & _
                         " left join  customer on customer.customer_id=visa_serviceclient.clientid where visa_debitcredit.serviceclientID='" & SqlQuote(gServiceClientID) & "' and serviceid='" & SqlQuote(gServiceID) & "' and convert(datetime,ngayphatsinhphi) between '" & frmOutbound.dtpfromdebit.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & frmOutbound.dtptoDebit.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and debitcredit='Debit' ORDER BY PAX,NGAYPHATSINHPHI,NOTE"

            ' dscommon is reused, and from here on it holds the debit records. Their columns come
            ' from visa_debitcredit, visa_serviceclient and customer and are read by name with
            ' Item.
            dscommon = ReadDataSet(SQLreadvisa)
            ' Every branch writes the client header from the first record only. An empty result
            ' writes nothing but still saves the untouched template.
            If UCase(filename) = "ALL-IN-VISA" Then
                If dscommon.Tables(0).Rows.Count > 0 Then
                    ' Dates use the current culture's default format, including the time part.
                    wS.Range("A6").Value2 = "PERIOD " & frmOutbound.dtpfromdebit.Value.Date.ToString & "-" & frmOutbound.dtptoDebit.Value.Date.ToString

                    ' Every branch places the client header in the same cells, A8, A9, B10 and
                    ' B11. A template change to those cells therefore affects every report.
                    wS.Range("a8").Value2 = "Client Name : " & dscommon.Tables(0).Rows(0).Item("company").ToString
                    wS.Range("a9").Value2 = "Client Address : " & dscommon.Tables(0).Rows(0).Item("Address").ToString
                    wS.Range("b10").Value2 = dscommon.Tables(0).Rows(0).Item("EnglishName").ToString
                    wS.Range("b11").Value2 = dscommon.Tables(0).Rows(0).Item("addressTiengviet").ToString
                    ' Records are written in query order, so the PAX, date, note sort decides the
                    ' row order in this template too.
                    For i = 0 To dscommon.Tables(0).Rows.Count - 1
                        ' Each cell has its own Try, so a missing column or a failed write skips
                        ' only that cell, not the record.
                        Try
                            ' Example: three records fill rows 15, 16 and 17 with numbers 1, 2 and
                            ' 3 in column A.
                            wS.Range("a" & dongsum6.ToString).Value2 = i + 1

                        Catch ex As Exception

                        End Try
                        Try
                            ' Column B gets the date column as its ToString text. This branch
                            ' writes nothing to column D.
                            wS.Range("b" & dongsum6.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("ngayphatsinhphi").ToString
                        Catch ex As Exception

                        End Try


                        Try
                            wS.Range("c" & dongsum6.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("pax").ToString
                        Catch ex As Exception

                        End Try

                        Try
                            ' Note goes to column E, after pax in C.
                            wS.Range("e" & dongsum6.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("note").ToString
                        Catch ex As Exception

                        End Try
                        Try
                            ' Each record runs its own visa_charges query, so a report of n
                            ' records runs n extra lookups. The charge name tenphi then decides
                            ' which amount column is filled.
                            Dim dschucu As New DataSet
                            Dim sochucu, strchucu As String
                            strchucu = "select * from visa_charges where chargesid='" & SqlQuote(dscommon.Tables(0).Rows(i).Item("chargesid").ToString) & "' "
                            dschucu = ReadDataSet(strchucu)
                            If dschucu.Tables(0).Rows.Count > 0 Then

                                sochucu = dschucu.Tables(0).Rows(0).Item("tenphi").ToString

                            End If
                            ' The charge name picks the column. A name matching none of the cases,
                            ' or a charge with no row in visa_charges, writes no amount for that
                            ' record.
                            If UCase(sochucu) = "DIRECT COST (USD)" Then
                                ' Both the USD and the VND charge take their amount from
                                ' pricetruocthue. This branch does not read pricenotaxvnd.
                                wS.Range("F" & dongsum6.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("pricetruocthue").ToString
                            ElseIf UCase(sochucu) = "SERVICE CHARGE (VND)" Then
                                wS.Range("G" & dongsum6.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("pricetruocthue").ToString
                            End If

                        Catch ex As Exception

                        End Try
                        ' All-in-visa gives every record its own row, numbered by i + 1.
                        dongsum6 = dongsum6 + 1

                    Next

                    Try

                    Catch ex As Exception

                    End Try
                End If

            End If
            If UCase(filename) = "INVOICE_TRANSPORTATION" Then
                If dscommon.Tables(0).Rows.Count > 0 Then
                    ' Only the From date is used here. Its month is written as three invariant
                    ' English letters and upper-cased, so a From date in March gives MAR followed
                    ' by the year, whatever the To date is.
                    wS.Range("b13").Value2 = "Transportation & Ferry tickets in " & frmOutbound.dtpfromdebit.Value.ToString("MMM yyyy", System.Globalization.CultureInfo.InvariantCulture).ToUpper() & "  in Hochiminh & VungTau"

                    wS.Range("a8").Value2 = "Client Name : " & dscommon.Tables(0).Rows(0).Item("company").ToString
                    wS.Range("a9").Value2 = "Client Address : " & dscommon.Tables(0).Rows(0).Item("Address").ToString
                    wS.Range("b10").Value2 = dscommon.Tables(0).Rows(0).Item("EnglishName").ToString
                    wS.Range("b11").Value2 = dscommon.Tables(0).Rows(0).Item("addressTiengviet").ToString
                    ' intBatdau is this template's sheet row. It starts at 18 and advances only at
                    ' the grouping check at the end of each pass.
                    For i = 0 To dscommon.Tables(0).Rows.Count - 1

                        Try
                            ' This template puts the date in A, the note in B and the pax in C. On
                            ' a shared row each record rewrites these cells; date and pax are
                            ' equal across the group, so the note of the group's last record is
                            ' what remains.
                            wS.Range("a" & intBatdau.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("ngayphatsinhphi").ToString
                        Catch ex As Exception

                        End Try
                        Try
                            wS.Range("b" & intBatdau.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("note").ToString
                        Catch ex As Exception

                        End Try

                        Try
                            wS.Range("c" & intBatdau.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("pax").ToString
                        Catch ex As Exception

                        End Try

                        Try
                            Dim dschucu As New DataSet
                            Dim sochucu, strchucu As String
                            strchucu = "select * from visa_charges where chargesid='" & SqlQuote(dscommon.Tables(0).Rows(i).Item("chargesid").ToString) & "' "
                            dschucu = ReadDataSet(strchucu)
                            If dschucu.Tables(0).Rows.Count > 0 Then

                                sochucu = dschucu.Tables(0).Rows(0).Item("tenphi").ToString

                            End If
                            ' Transport splits car charges by location into columns D, E and F of
                            ' the shared row.
                            If UCase(sochucu) = "CAR(HCM)" Then
                                ' The amount goes in as the text of pricetruocthue. A charge name
                                ' outside the three cases leaves D to F empty for that record.
                                wS.Range("d" & intBatdau.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("pricetruocthue").ToString
                            ElseIf UCase(sochucu) = "CAR(VT)" Then
                                wS.Range("E" & intBatdau.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("pricetruocthue").ToString
                            ElseIf UCase(sochucu) = "CAR(PSL)" Then
                                wS.Range("F" & intBatdau.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("pricetruocthue").ToString
                            End If
                        Catch ex As Exception

                        End Try

                        ' On the last record, Rows(i + 1) is past the end of the table, so the
                        ' indexer throws, the empty Catch swallows it and intBatdau stays
                        ' unchanged. The loop ends right after, so the missing step has no effect
                        ' on the sheet. Each grouped template below behaves the same way.
                        Try
                            ' The query sorts by PAX, NGAYPHATSINHPHI, NOTE, so charges for the
                            ' same date and passenger arrive next to each other. Here the next
                            ' record is compared (trimmed, case-insensitive), and the sheet row
                            ' advances only when date or pax changes. Charges for one person on
                            ' one day therefore share a row, each in its own column. If the ORDER
                            ' BY changes, this grouping splits rows.
                            If UCase(dscommon.Tables(0).Rows(i).Item("ngayphatsinhphi").ToString.Trim) = UCase(dscommon.Tables(0).Rows(i + 1).Item("ngayphatsinhphi").ToString.Trim) And UCase(dscommon.Tables(0).Rows(i).Item("pax").ToString.Trim) = UCase(dscommon.Tables(0).Rows(i + 1).Item("pax").ToString.Trim) Then
                            Else
                                ' Example: sorted records (A, day 1), (A, day 1), (A, day 2), (B,
                                ' day 1) fill rows 18, 18, 19 and 20.
                                intBatdau = intBatdau + 1
                            End If
                        Catch ex As Exception

                        End Try

                    Next


                    Try

                    Catch ex As Exception

                    End Try
                End If

            End If

            If UCase(filename) = "INVOICE_VISALANDING" Then
                If dscommon.Tables(0).Rows.Count > 0 Then
                    ' The service description in B13 is fixed text and is not read from the
                    ' records.
                    wS.Range("b13").Value2 = " Arrangement of application for Vietnam visa- multiple visa & aisstance for landing visa at the Airport /Rig immigration Counter"
                    wS.Range("a8").Value2 = "Client Name : " & dscommon.Tables(0).Rows(0).Item("company").ToString
                    wS.Range("a9").Value2 = "Client Address : " & dscommon.Tables(0).Rows(0).Item("Address").ToString
                    wS.Range("b10").Value2 = dscommon.Tables(0).Rows(0).Item("EnglishName").ToString
                    wS.Range("b11").Value2 = dscommon.Tables(0).Rows(0).Item("addressTiengviet").ToString
                    ' dongtong starts at row 16 and vitrigach4 at 1. Both move only at the
                    ' grouping check at the end of each pass.
                    For i = 0 To dscommon.Tables(0).Rows.Count - 1

                        Try
                            ' Column A holds a running line number that increases only when the
                            ' sheet row advances.
                            wS.Range("a" & dongtong.ToString).Value2 = vitrigach4

                        Catch ex As Exception

                        End Try
                        Try
                            ' Date goes in B, pax in C, kindofservice in D, voano in E and note in
                            ' F. Pax and kindofservice are trimmed, and the others are written as
                            ' read.
                            wS.Range("b" & dongtong.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("ngayphatsinhphi").ToString
                        Catch ex As Exception

                        End Try

                        Try
                            wS.Range("c" & dongtong.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("pax").ToString.Trim
                        Catch ex As Exception

                        End Try
                        Try
                            wS.Range("d" & dongtong.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("kindofservice").ToString.Trim
                        Catch ex As Exception

                        End Try
                        Try
                            wS.Range("e" & dongtong.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("voano").ToString
                        Catch ex As Exception

                        End Try
                        Try
                            wS.Range("f" & dongtong.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("note").ToString
                        Catch ex As Exception

                        End Try
                        Try
                            Dim dschucu As New DataSet
                            Dim sochucu, strchucu As String
                            strchucu = "select * from visa_charges where chargesid='" & SqlQuote(dscommon.Tables(0).Rows(i).Item("chargesid").ToString) & "' "
                            dschucu = ReadDataSet(strchucu)
                            If dschucu.Tables(0).Rows.Count > 0 Then

                                sochucu = dschucu.Tables(0).Rows(0).Item("tenphi").ToString

                            End If
                            ' Visa landing puts each charge type in its own column: H, J, K and L.
                            If UCase(sochucu) = "SERVICE CHARGE FOR APPLYING VOA" Then
                                ' Amounts are the text of pricetruocthue. A name outside the four
                                ' cases writes no amount, but the record still fills columns A to
                                ' F.
                                wS.Range("H" & dongtong.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("pricetruocthue").ToString
                            ElseIf UCase(sochucu) = "SERVICE CHARGE FOR ASSISTANCE AT PORT" Then
                                wS.Range("j" & dongtong.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("pricetruocthue").ToString
                            ElseIf UCase(sochucu) = "DIRECT COST (VISA FEE)" Then
                                wS.Range("k" & dongtong.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("pricetruocthue").ToString
                            ElseIf UCase(sochucu) = "10% OF DIRECT COST" Then
                                wS.Range("L" & dongtong.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("pricetruocthue").ToString
                            End If
                        Catch ex As Exception

                        End Try

                        ' As in the transport branch, the last record's look at Rows(i + 1) throws
                        ' and is swallowed, which leaves dongtong as it was.
                        Try
                            ' Grouping key here is date, pax and voano. Records equal on all three
                            ' land on one row, with the line number in column A shared. A record
                            ' whose charge column is already filled on that row overwrites it.
                            If UCase(dscommon.Tables(0).Rows(i).Item("ngayphatsinhphi").ToString.Trim) = UCase(dscommon.Tables(0).Rows(i + 1).Item("ngayphatsinhphi").ToString.Trim) And UCase(dscommon.Tables(0).Rows(i).Item("pax").ToString.Trim) = UCase(dscommon.Tables(0).Rows(i + 1).Item("pax").ToString.Trim) And UCase(dscommon.Tables(0).Rows(i).Item("voano").ToString.Trim) = UCase(dscommon.Tables(0).Rows(i + 1).Item("voano").ToString.Trim) Then
                            Else
                                vitrigach4 = vitrigach4 + 1
                                dongtong = dongtong + 1
                            End If
                        Catch ex As Exception

                        End Try

                    Next


                    Try

                    Catch ex As Exception

                    End Try
                End If

            End If
            If UCase(filename) = "BOARDING_PASS" Then
                If dscommon.Tables(0).Rows.Count > 0 Then
                    ' As in the other templates, the B13 title is fixed text.
                    wS.Range("b13").Value2 = " Arrangement of application for Offshore Pass in ...."

                    wS.Range("a8").Value2 = "Client Name : " & dscommon.Tables(0).Rows(0).Item("company").ToString
                    wS.Range("a9").Value2 = "Client Address : " & dscommon.Tables(0).Rows(0).Item("Address").ToString
                    wS.Range("b10").Value2 = dscommon.Tables(0).Rows(0).Item("EnglishName").ToString
                    wS.Range("b11").Value2 = dscommon.Tables(0).Rows(0).Item("addressTiengviet").ToString
                    For i = 0 To dscommon.Tables(0).Rows.Count - 1

                        Try
                            ' vitrigach5 and dongsum1 both rise after every record, so the line
                            ' number equals the record's position. For example, the third record
                            ' sits on row 18 with number 3.
                            wS.Range("a" & dongsum1.ToString).Value2 = vitrigach5


                        Catch ex As Exception

                        End Try

                        Try
                            ' Pax in B and note in C are trimmed before writing.
                            wS.Range("b" & dongsum1.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("pax").ToString.Trim
                        Catch ex As Exception

                        End Try
                        Try
                            wS.Range("c" & dongsum1.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("note").ToString.Trim
                        Catch ex As Exception

                        End Try
                        Try
                            Dim dssotk As New DataSet
                            Dim strsotk As String
                            ' The company shown in column D is looked up per record, so each row
                            ' can show a different customer from the one in the header.
                            strsotk = "select * from customer where customer_id ='" & SqlQuote(dscommon.Tables(0).Rows(i).Item("customer_id").ToString) & "' "
                            dssotk = ReadDataSet(strsotk)
                            If dssotk.Tables(0).Rows.Count > 0 Then
                                ' If no customer row matches, D stays empty for that record and
                                ' the rest of the row is still written.
                                wS.Range("d" & dongsum1.ToString).Value2 = dssotk.Tables(0).Rows(0).Item("company").ToString
                            End If
                        Catch ex As Exception

                        End Try


                        Try
                            ' Date goes in E, after pax, note and company.
                            wS.Range("e" & dongsum1.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("ngayphatsinhphi").ToString
                        Catch ex As Exception

                        End Try

                        Try
                            Dim dschucu As New DataSet
                            Dim sochucu, strchucu As String
                            strchucu = "select * from visa_charges where chargesid='" & SqlQuote(dscommon.Tables(0).Rows(i).Item("chargesid").ToString) & "' "
                            dschucu = ReadDataSet(strchucu)
                            If dschucu.Tables(0).Rows.Count > 0 Then

                                sochucu = dschucu.Tables(0).Rows(0).Item("tenphi").ToString.Trim
                            End If
                            ' Boarding pass writes the price to F whatever the charge name is. It
                            ' gives one sheet row per record, with no grouping.
                            wS.Range("f" & dongsum1.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("pricetruocthue").ToString

                        Catch ex As Exception

                        End Try
                        vitrigach5 = vitrigach5 + 1
                        dongsum1 = dongsum1 + 1


                    Next


                    Try

                    Catch ex As Exception

                    End Try
                End If

            End If

            If UCase(filename) = "ADVANCEPAYMENTFORHOTELROOMS" Then
                If dscommon.Tables(0).Rows.Count > 0 Then
                    wS.Range("b13").Value2 = " Advance payment for Hotel rooms ...."
                    wS.Range("a8").Value2 = "Client Name : " & dscommon.Tables(0).Rows(0).Item("company").ToString
                    wS.Range("a9").Value2 = "Client Address : " & dscommon.Tables(0).Rows(0).Item("Address").ToString
                    wS.Range("b10").Value2 = dscommon.Tables(0).Rows(0).Item("EnglishName").ToString
                    wS.Range("b11").Value2 = dscommon.Tables(0).Rows(0).Item("addressTiengviet").ToString
                    ' dongsum2 starts at row 17 and vitrigach6 at 1. Both move only when pax or
                    ' note changes at the end of a pass.
                    For i = 0 To dscommon.Tables(0).Rows.Count - 1
                        ''dong1
                        Try
                            wS.Range("a" & dongsum2.ToString).Value2 = vitrigach6
                        Catch ex As Exception

                        End Try

                        Try
                            ' Pax in B and note in C are trimmed. On a merged row, each record
                            ' rewrites them with values that are equal after trimming and ignoring
                            ' case.
                            wS.Range("b" & dongsum2.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("pax").ToString.Trim
                        Catch ex As Exception

                        End Try
                        Try
                            wS.Range("c" & dongsum2.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("note").ToString.Trim
                        Catch ex As Exception

                        End Try

                        Try
                            Dim dssotk As New DataSet

                            Dim strsotk As String
                            strsotk = "select * from customer where customer_id ='" & SqlQuote(dscommon.Tables(0).Rows(i).Item("customer_id").ToString) & "' "
                            dssotk = ReadDataSet(strsotk)
                            If dssotk.Tables(0).Rows.Count > 0 Then
                            End If

                        Catch ex As Exception

                        End Try
                        Try
                        Catch ex As Exception

                        End Try

                        Try
                            Dim dschucu As New DataSet
                            Dim sochucu, strchucu As String
                            strchucu = "select * from visa_charges where chargesid='" & SqlQuote(dscommon.Tables(0).Rows(i).Item("chargesid").ToString) & "' "
                            dschucu = ReadDataSet(strchucu)
                            If dschucu.Tables(0).Rows.Count > 0 Then

                                sochucu = dschucu.Tables(0).Rows(0).Item("tenphi").ToString.Trim
                            End If

                            ' Hotel amounts use pricenotaxvnd, while the USD templates use
                            ' pricetruocthue.
                            If UCase(sochucu) = "ROOMS CHARGE" Then
                                ' Rooms charge goes to D and raising fee to F. The grouping
                                ' ignores the charge type, so both can land on one row.
                                wS.Range("d" & dongsum2.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("pricenotaxvnd").ToString
                            ElseIf UCase(sochucu) = "RAISING FEE" Then
                                wS.Range("F" & dongsum2.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("pricenotaxvnd").ToString
                            End If

                            wS.Range("I" & dongsum2.ToString).Value2 = wS.Range("h" & dongsum2.ToString).Value2 / dscommon.Tables(0).Rows(i).Item("TIGIA").ToString

                        Catch ex As Exception

                        End Try
                        Try
                            ' Hotel rows group by pax and note only, not by date. Two dates for
                            ' the same pax and note collapse onto one row when they are adjacent
                            ' in the sort.
                            If UCase(dscommon.Tables(0).Rows(i).Item("pax").ToString.Trim) = UCase(dscommon.Tables(0).Rows(i + 1).Item("pax").ToString.Trim) And UCase(dscommon.Tables(0).Rows(i).Item("NOTE").ToString.Trim) = UCase(dscommon.Tables(0).Rows(i + 1).Item("NOTE").ToString.Trim) Then
                            Else
                                vitrigach6 = vitrigach6 + 1
                                ' Example: sorted records with pax P and notes N1, N1, N2 put the
                                ' first two on row 17 with number 1 and the third on row 18 with
                                ' number 2.
                                dongsum2 = dongsum2 + 1
                            End If
                        Catch ex As Exception

                        End Try

                    Next


                    Try

                    Catch ex As Exception

                    End Try
                End If

            End If

            If UCase(filename) = "ADVANCEPAYMENTFOROFFICESTUFF" Then
                If dscommon.Tables(0).Rows.Count > 0 Then
                    wS.Range("b13").Value2 = " Advance payment for Office stuff ...."
                    wS.Range("a8").Value2 = "Client Name : " & dscommon.Tables(0).Rows(0).Item("company").ToString
                    wS.Range("a9").Value2 = "Client Address : " & dscommon.Tables(0).Rows(0).Item("Address").ToString
                    wS.Range("b10").Value2 = dscommon.Tables(0).Rows(0).Item("EnglishName").ToString
                    wS.Range("b11").Value2 = dscommon.Tables(0).Rows(0).Item("addressTiengviet").ToString
                    For i = 0 To dscommon.Tables(0).Rows.Count - 1
                        ''dong1
                        Try
                            wS.Range("a" & dongsum3.ToString).Value2 = vitrigach1


                        Catch ex As Exception

                        End Try

                        Try
                            wS.Range("b" & dongsum3.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("pax").ToString.Trim
                        Catch ex As Exception

                        End Try
                        Try
                            wS.Range("c" & dongsum3.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("note").ToString.Trim
                        Catch ex As Exception

                        End Try

                        Try
                            Dim dssotk As New DataSet

                            Dim strsotk As String
                            strsotk = "select * from customer where customer_id ='" & SqlQuote(dscommon.Tables(0).Rows(i).Item("customer_id").ToString) & "' "
                            dssotk = ReadDataSet(strsotk)
                            If dssotk.Tables(0).Rows.Count > 0 Then
                            End If

                        Catch ex As Exception

                        End Try
                        Try
                        Catch ex As Exception

                        End Try

                        Try
                            Dim dschucu As New DataSet
                            Dim sochucu, strchucu As String
                            strchucu = "select * from visa_charges where chargesid='" & SqlQuote(dscommon.Tables(0).Rows(i).Item("chargesid").ToString) & "' "
                            dschucu = ReadDataSet(strchucu)
                            If dschucu.Tables(0).Rows.Count > 0 Then

                                sochucu = dschucu.Tables(0).Rows(0).Item("tenphi").ToString.Trim
                            End If

                            ' Service charge (USD) is taken from pricetruocthue, while the VND
                            ' charges use pricenotaxvnd. The formulas below rely on that currency
                            ' split.
                            If UCase(sochucu) = "OFFICE STUFF" Then
                                wS.Range("d" & dongsum3.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("pricenotaxvnd").ToString
                            ElseIf UCase(sochucu) = "ADVANCE PAYMENT (VND)" Then
                                wS.Range("F" & dongsum3.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("pricenotaxvnd").ToString
                            ElseIf UCase(sochucu) = "SERVICE CHARGE (USD)" Then
                                wS.Range("G" & dongsum3.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("pricetruocthue").ToString
                            End If
                            ' Example: D=1000000, F=0, TIGIA=20000 and G=5 give (50 + 5) * 10 /
                            ' 100 = 5.5, which FormatNumber writes with two decimals.
                            wS.Range("H" & dongsum3.ToString).Value2 = FormatNumber((((wS.Range("D" & dongsum3.ToString).Value2 + wS.Range("F" & dongsum3.ToString).Value2) / dscommon.Tables(0).Rows(i).Item("TIGIA").ToString) + wS.Range("G" & dongsum3.ToString).Value2) * 10 / 100, 2)
                            wS.Range("I" & dongsum3.ToString).Value2 = FormatNumber((wS.Range("D" & dongsum3.ToString).Value2 + wS.Range("F" & dongsum3.ToString).Value2) / dscommon.Tables(0).Rows(i).Item("TIGIA").ToString + wS.Range("G" & dongsum3.ToString).Value2 + wS.Range("H" & dongsum3.ToString).Value2, 2)
                        Catch ex As Exception

                        End Try

                        Try
                            ' This uses the same pax-and-note key as the hotel branch. The lookup
                            ' past the last record is swallowed in the same way.
                            If UCase(dscommon.Tables(0).Rows(i).Item("pax").ToString.Trim) = UCase(dscommon.Tables(0).Rows(i + 1).Item("pax").ToString.Trim) And UCase(dscommon.Tables(0).Rows(i).Item("NOTE").ToString.Trim) = UCase(dscommon.Tables(0).Rows(i + 1).Item("NOTE").ToString.Trim) Then
                            Else
                                vitrigach1 = vitrigach1 + 1
                                dongsum3 = dongsum3 + 1
                            End If
                        Catch ex As Exception

                        End Try

                    Next


                    Try

                    Catch ex As Exception

                    End Try
                End If

            End If
            If UCase(filename) = "ADVANCEPAYMENTFORPHONECALLS" Then
                If dscommon.Tables(0).Rows.Count > 0 Then
                    wS.Range("b13").Value2 = " Advance payment for Phone calls ...."
                    wS.Range("a8").Value2 = "Client Name : " & dscommon.Tables(0).Rows(0).Item("company").ToString
                    wS.Range("a9").Value2 = "Client Address : " & dscommon.Tables(0).Rows(0).Item("Address").ToString
                    wS.Range("b10").Value2 = dscommon.Tables(0).Rows(0).Item("EnglishName").ToString
                    wS.Range("b11").Value2 = dscommon.Tables(0).Rows(0).Item("addressTiengviet").ToString
                    For i = 0 To dscommon.Tables(0).Rows.Count - 1
                        ''dong1
                        Try
                            wS.Range("a" & dongsum3.ToString).Value2 = vitrigach1

                        Catch ex As Exception

                        End Try

                        Try
                            wS.Range("b" & dongsum3.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("pax").ToString.Trim
                        Catch ex As Exception

                        End Try
                        Try
                            wS.Range("c" & dongsum3.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("note").ToString.Trim
                        Catch ex As Exception

                        End Try

                        Try
                            Dim dssotk As New DataSet

                            Dim strsotk As String
                            strsotk = "select * from customer where customer_id ='" & SqlQuote(dscommon.Tables(0).Rows(i).Item("customer_id").ToString) & "' "
                            dssotk = ReadDataSet(strsotk)
                            If dssotk.Tables(0).Rows.Count > 0 Then
                            End If

                        Catch ex As Exception

                        End Try
                        Try
                        Catch ex As Exception

                        End Try

                        Try
                            Dim dschucu As New DataSet
                            Dim sochucu, strchucu As String
                            strchucu = "select * from visa_charges where chargesid='" & SqlQuote(dscommon.Tables(0).Rows(i).Item("chargesid").ToString) & "' "
                            dschucu = ReadDataSet(strchucu)
                            If dschucu.Tables(0).Rows.Count > 0 Then

                                sochucu = dschucu.Tables(0).Rows(0).Item("tenphi").ToString.Trim
                            End If

                            ' Phone calls go to D and advance payment to F, both taken from
                            ' pricenotaxvnd. This branch writes no pricetruocthue amount.
                            If UCase(sochucu) = "PHONE CALLS (VND)" Then
                                wS.Range("d" & dongsum3.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("pricenotaxvnd").ToString
                            ElseIf UCase(sochucu) = "ADVANCE PAYMENT (VND)" Then
                                wS.Range("F" & dongsum3.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("pricenotaxvnd").ToString
                            End If
                            ' G is the tax on D plus F at the record's taxprice percent. Example:
                            ' D=100000, F=50000 and taxprice=10 give G=15000. A non-numeric
                            ' taxprice throws, and the rest of this Try is skipped for that
                            ' record.
                            wS.Range("g" & dongsum3.ToString).Value2 = (wS.Range("D" & dongsum3.ToString).Value2 + wS.Range("F" & dongsum3.ToString).Value2) * (dscommon.Tables(0).Rows(i).Item("taxprice").ToString / 100)
                            ' H totals D, F and G with two decimals, giving 165000 in that
                            ' example.
                            wS.Range("h" & dongsum3.ToString).Value2 = FormatNumber(wS.Range("D" & dongsum3.ToString).Value2 + wS.Range("F" & dongsum3.ToString).Value2 + wS.Range("g" & dongsum3.ToString).Value2, 2)
                            wS.Range("i" & dongsum3.ToString).Value2 = wS.Range("h" & dongsum3.ToString).Value2 / dscommon.Tables(0).Rows(i).Item("TIGIA").ToString

                        Catch ex As Exception

                        End Try

                        Try
                            ' This uses the same pax-and-note grouping and the same swallowed
                            ' lookup past the last record as the office branch.
                            If UCase(dscommon.Tables(0).Rows(i).Item("pax").ToString.Trim) = UCase(dscommon.Tables(0).Rows(i + 1).Item("pax").ToString.Trim) And UCase(dscommon.Tables(0).Rows(i).Item("NOTE").ToString.Trim) = UCase(dscommon.Tables(0).Rows(i + 1).Item("NOTE").ToString.Trim) Then
                            Else
                                vitrigach1 = vitrigach1 + 1
                                dongsum3 = dongsum3 + 1
                            End If
                        Catch ex As Exception

                        End Try

                    Next


                    Try

                    Catch ex As Exception

                    End Try
                End If

            End If
            If UCase(filename) = "ADVANCEPAYMENTFORTAXIFEES" Then
                If dscommon.Tables(0).Rows.Count > 0 Then
                    wS.Range("b13").Value2 = " Advance payment for taxi fees ...."
                    wS.Range("a8").Value2 = "Client Name : " & dscommon.Tables(0).Rows(0).Item("company").ToString
                    wS.Range("a9").Value2 = "Client Address : " & dscommon.Tables(0).Rows(0).Item("Address").ToString
                    wS.Range("b10").Value2 = dscommon.Tables(0).Rows(0).Item("EnglishName").ToString
                    wS.Range("b11").Value2 = dscommon.Tables(0).Rows(0).Item("addressTiengviet").ToString
                    For i = 0 To dscommon.Tables(0).Rows.Count - 1
                        ''dong1
                        Try
                            ' dongsum5 starts at row 17 and vitrigach2 at 1. They are separate
                            ' from every other template's counters.
                            wS.Range("a" & dongsum5.ToString).Value2 = vitrigach2

                        Catch ex As Exception

                        End Try

                        Try
                            wS.Range("b" & dongsum5.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("pax").ToString.Trim
                        Catch ex As Exception

                        End Try
                        Try
                            wS.Range("c" & dongsum5.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("note").ToString.Trim
                        Catch ex As Exception

                        End Try

                        Try
                            Dim dssotk As New DataSet

                            Dim strsotk As String
                            strsotk = "select * from customer where customer_id ='" & SqlQuote(dscommon.Tables(0).Rows(i).Item("customer_id").ToString) & "' "
                            dssotk = ReadDataSet(strsotk)
                            If dssotk.Tables(0).Rows.Count > 0 Then
                            End If

                        Catch ex As Exception

                        End Try
                        Try
                        Catch ex As Exception

                        End Try

                        Try
                            Dim dschucu As New DataSet
                            Dim sochucu, strchucu As String
                            strchucu = "select * from visa_charges where chargesid='" & SqlQuote(dscommon.Tables(0).Rows(i).Item("chargesid").ToString) & "' "
                            dschucu = ReadDataSet(strchucu)
                            If dschucu.Tables(0).Rows.Count > 0 Then

                                sochucu = dschucu.Tables(0).Rows(0).Item("tenphi").ToString.Trim
                            End If

                            ' Only a TAXI FEES record fills D and E, and only an ADVANCE PAYMENT
                            ' (VND) record fills G. A merged row therefore needs both kinds of
                            ' record to show both parts.
                            If UCase(sochucu) = "TAXI FEES" Then
                                wS.Range("d" & dongsum5.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("pricenotaxvnd").ToString
                                ' E is the taxi amount less discount. Example: D=200000,
                                ' discount=20000 gives E=180000. With G=0 and taxprice=10,
                                ' H=18000, I=198000.00 and J=I/TIGIA.
                                wS.Range("e" & dongsum5.ToString).Value2 = wS.Range("d" & dongsum5.ToString).Value2 - dscommon.Tables(0).Rows(i).Item("discount").ToString
                            ElseIf UCase(sochucu) = "ADVANCE PAYMENT (VND)" Then
                                ' Advance payment goes to G rather than D, so the discount is
                                ' never taken off it in H and I.
                                wS.Range("G" & dongsum5.ToString).Value2 = dscommon.Tables(0).Rows(i).Item("pricenotaxvnd").ToString
                            End If

                            ' H reads E, which only the TAXI FEES branch writes. For an ADVANCE
                            ' PAYMENT record, E keeps whatever the row already holds.
                            wS.Range("H" & dongsum5.ToString).Value2 = (wS.Range("E" & dongsum5.ToString).Value2 + wS.Range("g" & dongsum5.ToString).Value2) * (dscommon.Tables(0).Rows(i).Item("taxprice").ToString / 100)
                            wS.Range("I" & dongsum5.ToString).Value2 = FormatNumber(wS.Range("E" & dongsum5.ToString).Value2 + wS.Range("G" & dongsum5.ToString).Value2 + wS.Range("H" & dongsum5.ToString).Value2, 2)
                            wS.Range("J" & dongsum5.ToString).Value2 = wS.Range("I" & dongsum5.ToString).Value2 / dscommon.Tables(0).Rows(i).Item("TIGIA").ToString


                        Catch ex As Exception

                        End Try

                        Try
                            ' Rows group by trimmed, case-insensitive pax and note, as in the
                            ' other advance-payment templates.
                            If UCase(dscommon.Tables(0).Rows(i).Item("pax").ToString.Trim) = UCase(dscommon.Tables(0).Rows(i + 1).Item("pax").ToString.Trim) And UCase(dscommon.Tables(0).Rows(i).Item("NOTE").ToString.Trim) = UCase(dscommon.Tables(0).Rows(i + 1).Item("NOTE").ToString.Trim) Then
                            Else
                                vitrigach2 = vitrigach2 + 1
                                dongsum5 = dongsum5 + 1
                            End If
                        Catch ex As Exception

                        End Try

                    Next


                    Try

                    Catch ex As Exception

                    End Try
                End If

            End If


            Dim Exported As String
            '/* 1. Save copy to local machine */
            Path = OpenDlg(System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & filename & "_" & Now.ToString("yyyyMMddHHmmss") & ".xlsx")
            ' An empty dialog result falls back to the proposed default path instead of
            ' cancelling.
            If Path = "" Then Path = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & filename & "_" & Now.ToString("yyyyMMddHHmmss") & ".xlsx"
            ' FileFormat 51 is the Open XML workbook format, matching the .xlsx extension. The
            ' .xls template opened from StartupPath is never written back.
            wB.SaveAs(Path, FileFormat:=51, AccessMode:=Excel.XlSaveAsAccessMode.xlExclusive)


            Dim msgbox1 As String = "Convert to PDF file.?"

            ' Only a ConfirmMessage result of 1 triggers the PDF export. Otherwise only the .xlsx
            ' is kept.
            If ConfirmMessage(True, msgbox1) = 1 Then
                ''' 2.Save copy as PDF format
                Dim wrBook As Microsoft.Office.Interop.Excel.Workbook
                Dim ExcelApp As Object
                Dim xlFixedFormat As Microsoft.Office.Interop.Excel.XlFixedFormatType
                Dim xlFixedFormatQua As Microsoft.Office.Interop.Excel.XlFixedFormatQuality
                Dim IncludeDocProperties, IgnorePrintAreas As Boolean
                Dim localPath As String
                Dim PageTo, PageFrom As Object
                ' By position this fills OpenAfterPublish, so False leaves the PDF closed after
                ' export.
                Dim NumberOfPages As Boolean

                localPath = Path
                ' xlTypePDF with standard quality selects PDF output rather than XPS.
                xlFixedFormat = XlFixedFormatType.xlTypePDF
                xlFixedFormatQua = XlFixedFormatQuality.xlQualityStandard
                NumberOfPages = False
                IncludeDocProperties = True
                ' IgnorePrintAreas True makes the PDF ignore any print area the template sets.
                ' IncludeDocProperties True carries the workbook properties into the PDF.
                IgnorePrintAreas = True
                ' By position these two fill ExportAsFixedFormat's From and To arguments, not To
                ' and From.
                PageTo = 1 'Entering 1 doesn't matter, just entering to avoid "requires a value"
                PageFrom = 2
                ' i1 stays 0 throughout this method, so PageFrom always ends up omitted, exporting
                ' through the last page.
                If i1 > 1 Then
                    PageFrom = 2
                Else
                    PageFrom = System.Type.Missing
                End If

                ' A second Excel instance opens the workbook just saved to disk. The export
                ' therefore reflects the saved file, not the hidden instance P. It is closed
                ' without saving and quit here.
                ExcelApp = New Microsoft.Office.Interop.Excel.ApplicationClass
                Try
                    ExcelApp.ScreenUpdating = False

                    ' UpdateLinks False stops Excel from refreshing external links while it opens
                    ' the saved file for export.
                    wrBook = ExcelApp.Workbooks.Open(localPath, UpdateLinks:=False, ReadOnly:=False)
                    ' The PDF name is the saved path with every "xlsx" removed and "pdf" appended.
                    ' Example: "BOARDING_PASS_20261217101542.xlsx" becomes "BOARDING_PASS_20261217101542.pdf". A folder name
                    ' containing "xlsx" would also be altered.
                    wrBook.ExportAsFixedFormat(xlFixedFormat, localPath.Replace("xlsx", "") & "pdf", xlFixedFormatQua, IncludeDocProperties, IgnorePrintAreas, PageTo, PageFrom, NumberOfPages)
                    ' Close(False) discards any change held by the second instance, so the saved
                    ' .xlsx stays exactly as SaveAs wrote it.
                    wrBook.Close(False)
                Finally
                    ' Quit sits in a Finally, so the second instance ends even when Open or the
                    ' export throws. That exception then reaches the outer Catch.
                    ExcelApp.Quit()
                End Try
            End If

        Catch ex As Exception
            ' Any failure inside the Try lands here. The user is told to close any open Excel and
            ' retry, then shown the error text.
            MsgBox("Không xuất được file excel" & vbCrLf & " Tắt chương trình Excel nếu đang mở và chạy lại chương trình ")
            ' Err.Description holds the message of the exception caught here, so the user sees the
            ' underlying cause after the generic hint.
            MsgBox(Err.Description)
            Exit Sub
        Finally
            ' This runs on every exit from the Try, including the early Exit Sub paths, so the
            ' hidden Excel instance P is quit each time it was created.
            If P IsNot Nothing Then P.Quit()
        End Try
    End Sub

    ''' <summary>
    ''' Opening the form builds and saves the report at once. The form itself only offers Exit.
    ''' </summary>
    Private Sub frmRptArrival_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        PrintRpt()
    End Sub

    ''' <summary>
    ''' Calling PrintRpt again rebuilds the report from scratch, with a new hidden Excel instance,
    ''' fresh queries and a new save prompt.
    ''' </summary>
    Private Sub chkAttachDescription_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PrintRpt()
    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PrintRpt()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' The report has already been saved by the time Exit is pressed, so closing only
            ' dismisses the form. Any exception from Close is ignored.
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

End Class

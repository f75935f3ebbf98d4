' Builds an outbound shipment report in Excel for the shipments whose master-bill carrier contains
' the text typed in txtMBLCarrier. It opens the ReportOutbound.xls template from the startup
' folder and runs one query for the matching Outbound rows. For each row it writes one sheet row,
' adding lookups in the customer, phieuthu and phieuchi tables and sums over twenty numbered debit
' and credit slots. It then reads those cells back to write a totals row and saves a time-stamped
' copy in Documents. The Finally block closes Excel. The accumulators are shared by several column
' blocks, so the resets between blocks matter.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO

Imports excel = Microsoft.Office.Interop.Excel
Imports System.Runtime.InteropServices

Partial Public Class frmreportOutbound
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Drives Excel through COM for the whole export. Any exception, whether from Excel, the
    ''' database or a cell write outside the inner Try blocks, jumps to the message boxes, and
    ''' nothing is saved.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Declared outside the Try so that Finally can reach it. It stays Nothing if starting
        ' Excel fails.
        Dim xlapp As excel.Application
        Try

            Dim arrayColLetter() As String = {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"}

            ' Excel is made visible, so the user watches the sheet fill until Finally closes it.
            xlapp = New excel.ApplicationClass
            xlapp.Visible = True

            Dim j, iRow, workingRow, totalCustomers, totalRows, lastColumn As Integer
            Dim strDescription As String
            Dim dsCustomers, ds, ds1, ds2 As New DataSet
            Dim rowIndex As Integer

            Dim kythuat As Double = 0
            Dim sale As Double = 0
            Dim sum As Double = 0
            Dim strFilter As String
            Dim maxrowLoad As Integer
            Dim demcong As Integer
            Dim strOriginalFileName As String
            Dim xlWorkSheet1 As excel.Worksheet
            Dim xlWorkBooks As excel.Workbooks
            Dim xlWorkBook As excel.Workbook
            Dim xsheets As excel.Sheets
            Dim strQuery As String

            Dim strTenBC As String
            Dim r As Integer
            Dim i As Integer
            Dim strDate As String
            Dim strDate2, strDate3, strDate4 As String
            Dim intRow As Integer
            Dim strInvoiceDate As String
            Dim strInvoiceDate2, strInvoiceDate3, strInvoiceDate4 As String
            Dim rowtotal, a, b, c, d, f, g, h, k, l, m, n, o, p, count_pttt, tong_pttt, total_pttt As Double
            Dim tong_tongtien, i3, k3, o3, p3, q3, r3, s3, v3, w3, x3, y3, z3, aa3, ab3, ac3, ad3, ae3, af3, ag3, ah3 As Double
            Dim total As Double

            Dim numberofShipment As Integer
            Dim soshipment As Integer
            Dim usd As Double
            Dim strquerybank As String
            Dim vnd As Double
            xlWorkBooks = xlapp.Workbooks
            ' The template must sit in the application's startup folder. Open fails on a missing
            ' file and goes straight to the Catch.
            strOriginalFileName = Option_Renamed.StartupPath & "\ReportOutbound.xls"
            xlWorkBook = xlWorkBooks.Open(strOriginalFileName)
            xsheets = xlWorkBook.Worksheets
            ' Only the first worksheet is filled. Every column letter below refers to that sheet.
            xlWorkSheet1 = xsheets(1)

            If xlWorkSheet1 Is Nothing Then
                xlapp.Quit()
                Exit Sub
            End If
            maxrowLoad = 9
            demcong = 11
            rowIndex = demcong
            iRow = 0
            strTenBC = ""
            strDescription = ""
            ds2 = New DataSet
            ' Sheet rows start at 2, so j is always the row being written. iRow, set to 1 below,
            ' is the sequence number put in column A.
            workingRow = 9
            j = 2
            ds = New DataSet
            totalCustomers = 0
            iRow = 1
            vnd = 0
            usd = 0
            total = 0
            ds1 = New DataSet
            ' Single quotes in the user's text are doubled so the text stays inside the SQL
            ' literal. The % on both sides makes this a contains match, and only rows with
            ' continued=1 are read.
            strquerybank = "select * from Outbound where mblcarrier like '%" & txtMBLCarrier.Text.Replace("'", "''") & "%' and continued=1  "
            ds = Module_CALTEZA.ReadDataSet(strquerybank)

            ' With no matching rows no data row is written, yet the totals code below still runs
            ' and puts a Sum row of zeros at row 2.
            If ds.Tables(0).Rows.Count > 0 Then
                For row = 0 To ds.Tables(0).Rows.Count - 1
                    xlWorkSheet1.Range("a" & j).Value2 = iRow
                    xlWorkSheet1.Range("b" & j).Value2 = (ds.Tables(0).Rows(row)("salecode").ToString)
                    xlWorkSheet1.Range("c" & j).Value2 = (ds.Tables(0).Rows(row)("mblmawb").ToString) & ""
                    xlWorkSheet1.Range("d" & j).Value2 = (ds.Tables(0).Rows(row)("mblcarrier").ToString)
                    ' Looks up the debit customer by customerIDDebit1. Column E is written only
                    ' when a customer is found, otherwise the template's cell stays as it was.
                    strquerybank = " select * from customer where customer_id='" & ds.Tables(0).Rows(row)("customerIDDebit1").ToString.Replace("'", "''") & "'"
                    ds1 = Module_CALTEZA.ReadDataSet(strquerybank)
                    If ds1.Tables(0).Rows.Count > 0 Then xlWorkSheet1.Range("e" & j).Value2 = ds1.Tables(0).Rows(0)("company").ToString

                    xlWorkSheet1.Range("F" & j).Value2 = ds.Tables(0).Rows(row)("POL").ToString & "-" & ds.Tables(0).Rows(row)("POD").ToString
                    ' Builds a cargo summary from three quantity/type pairs plus weight and
                    ' volume. A quantity of "0" is dropped and its type kept, and a weight or
                    ' volume of "0" is dropped entirely. For example tongsoluong 2 with loai T
                    ' gives "2xT".
                    xlWorkSheet1.Range("g" & j).Value2 = IIf((ds.Tables(0).Rows(row)("tongsoluong").ToString = "0"), "", ds.Tables(0).Rows(row)("tongsoluong").ToString & "x") & "" & ds.Tables(0).Rows(row)("loai").ToString & " " & IIf((ds.Tables(0).Rows(row)("tongsoluong1").ToString = "0"), "", ds.Tables(0).Rows(row)("tongsoluong1").ToString & "x") & "" & ds.Tables(0).Rows(row)("loai1").ToString & " " & IIf((ds.Tables(0).Rows(row)("tongsoluong2").ToString = "0"), "", ds.Tables(0).Rows(row)("tongsoluong2").ToString & "x") & "" & ds.Tables(0).Rows(row)("loai2").ToString & " " & IIf((ds.Tables(0).Rows(row)("tongkg").ToString = "0"), "", ds.Tables(0).Rows(row)("tongkg").ToString & " KGS") & " " & IIf((ds.Tables(0).Rows(row)("tongkhoi").ToString = "0"), "", ds.Tables(0).Rows(row)("tongkhoi").ToString & " CBM")
                    xlWorkSheet1.Range("h" & j).Value2 = ds.Tables(0).Rows(row)("shippingline").ToString

                    a = 0
                    For i0 = 1 To 20

                        Try
                            a = a + CDbl(ds.Tables(0).Rows(row)("pricedebit" & i0.ToString).ToString)
                        Catch ex As Exception

                        End Try

                    Next
                    xlWorkSheet1.Range("i" & j).Value2 = "$" & FormatNumber(a, 0).ToString
                    ' BEGIN tien thu
                    Dim ds7 As New DataSet
                    ' The receipt is matched on the row's mblmawb. When several receipts match,
                    ' only the first returned row fills J to L.
                    Dim strscqueryds7 As String = " select * from phieuthu where billno='" & ds.Tables(0).Rows(row)("mblmawb").ToString.Replace("'", "''") & "' and continued=1 "
                    ds7 = ReadDataSet(strscqueryds7)
                    If ds7.Tables(0).Rows.Count > 0 Then
                        xlWorkSheet1.Range("j" & j).Value2 = ds7.Tables(0).Rows(0)("ngay").ToString
                        xlWorkSheet1.Range("k" & j).Value2 = ds7.Tables(0).Rows(0)("pttt").ToString
                        xlWorkSheet1.Range("l" & j).Value2 = ds7.Tables(0).Rows(0)("bank").ToString

                    End If
                    'END
                    tong_tongtien = 0
                    ' The credit total follows the same skip-on-failure rule as the debit total.
                    ' tong_tongtien keeps this value until column AR uses it below.
                    For a1 = 1 To 20

                        Try
                            tong_tongtien = tong_tongtien + CDbl(ds.Tables(0).Rows(row)("pricecredit" & a1.ToString).ToString)
                        Catch ex As Exception

                        End Try

                    Next
                    xlWorkSheet1.Range("m" & j).Value2 = "$" & FormatNumber(tong_tongtien, 0).ToString


                    Dim ds6 As New DataSet
                    ' Payments are looked up the same way as receipts, and again only the first
                    ' matching row fills N to P.
                    Dim strscqueryds6 As String = " select * from phieuchi where billno='" & ds.Tables(0).Rows(row)("mblmawb").ToString.Replace("'", "''") & "' and continued=1 "
                    ds6 = ReadDataSet(strscqueryds6)
                    If ds6.Tables(0).Rows.Count > 0 Then
                        xlWorkSheet1.Range("n" & j).Value2 = ds6.Tables(0).Rows(0)("ngay").ToString
                        xlWorkSheet1.Range("o" & j).Value2 = ds6.Tables(0).Rows(0)("pttt").ToString
                        xlWorkSheet1.Range("p" & j).Value2 = ds6.Tables(0).Rows(0)("bank").ToString

                    End If
                    'END

                    total_pttt = 0
                    ' Both accumulators are reused by four slot loops in turn, so they are zeroed
                    ' before each loop. Without that, a column would carry the previous loop's
                    ' amounts.
                    tong_pttt = 0
                    Dim ds12 As New DataSet
                    ' All eight date strings are cleared for each shipment, so a shipment with no
                    ' matching slot writes blanks, not the previous row's dates.
                    strDate = "" : strInvoiceDate = "" : strDate2 = "" : strInvoiceDate2 = ""
                    strDate3 = "" : strInvoiceDate3 = "" : strDate4 = "" : strInvoiceDate4 = ""
                    For i8 = 1 To 20
                        ' The item text is matched as a substring, so any debit item containing
                        ' O/F or A/F counts. A slot whose price does not parse is skipped as a
                        ' whole, together with its dates.
                        If ds.Tables(0).Rows(row)("itemsdebit" & i8.ToString).ToString Like "*O/F*" Or ds.Tables(0).Rows(row)("itemsdebit" & i8.ToString).ToString Like "*A/F*" Then

                            Try
                                total_pttt = total_pttt + CDbl(ds.Tables(0).Rows(row)("pricedebit" & i8.ToString).ToString)
                                ' Net before tax is price / (tax% / 100 + 1). For example, a price
                                ' of 110 with tax 10 gives 100 net, and column R gets 110 - 100 =
                                ' 10. A blank tax counts as zero. The date and invoice date written
                                ' to S and T come from the last matching slot.
                                tong_pttt = tong_pttt + (CDbl(ds.Tables(0).Rows(row)("pricedebit" & i8.ToString).ToString) / (TaxOrZero(ds.Tables(0).Rows(row)("taxpricedebit" & i8.ToString).ToString) / 100 + 1))
                                strDate = ds.Tables(0).Rows(row)("ngaydebit" & i8.ToString).ToString
                                strInvoiceDate = ds.Tables(0).Rows(row)("ngayhoadondebit" & i8.ToString).ToString
                            Catch ex As Exception

                            End Try

                        End If
                    Next
                    ' Q holds the debit net before tax and R the tax part, which is the gross
                    ' minus the net.
                    xlWorkSheet1.Range("q" & j).Value2 = FormatNumber(tong_pttt, 0).ToString
                    xlWorkSheet1.Range("r" & j).Value2 = FormatNumber(total_pttt - tong_pttt, 0).ToString

                    xlWorkSheet1.Range("s" & j).Value2 = strInvoiceDate
                    xlWorkSheet1.Range("t" & j).Value2 = strDate
                    ' Zeroed again because the credit loop below reuses the same two accumulators.
                    ' Without this, column U would include the debit amounts.
                    tong_pttt = 0
                    total_pttt = 0

                    For i4 = 1 To 20
                        ' Same O/F or A/F rule on the credit side. Only the net before tax is
                        ' written, together with the credit invoice date and date of the last
                        ' matching slot.
                        If ds.Tables(0).Rows(row)("itemsCredit" & i4.ToString).ToString Like "*O/F*" Or ds.Tables(0).Rows(row)("itemsCredit" & i4.ToString).ToString Like "*A/F*" Then

                            Try
                                total_pttt = total_pttt + CDbl(ds.Tables(0).Rows(row)("priceCredit" & i4.ToString).ToString)
                                tong_pttt = tong_pttt + (CDbl(ds.Tables(0).Rows(row)("priceCredit" & i4.ToString).ToString) / (TaxOrZero(ds.Tables(0).Rows(row)("taxpriceCredit" & i4.ToString).ToString) / 100 + 1))
                                strDate2 = ds.Tables(0).Rows(row)("ngayCredit" & i4.ToString).ToString
                                strInvoiceDate2 = ds.Tables(0).Rows(row)("ngayhoadonCredit" & i4.ToString).ToString
                            Catch ex As Exception

                            End Try

                        End If

                    Next
                    ' Only the credit net goes to U. total_pttt is summed in the loop above but
                    ' never written to the sheet.
                    xlWorkSheet1.Range("u" & j).Value2 = FormatNumber(tong_pttt, 0).ToString
                    xlWorkSheet1.Range("v" & j).Value2 = strInvoiceDate2
                    xlWorkSheet1.Range("w" & j).Value2 = strDate2
                    tong_pttt = 0
                    total_pttt = 0

                    kythuat = 0
                    For i2 = 1 To 20
                        ' A slot counts as taxed when its tax text is anything but "0". A blank
                        ' tax passes this test, but CDbl then throws and the slot is skipped. For
                        ' example price 220 with tax 10 adds 200 to X and 20 to Y.
                        If ds.Tables(0).Rows(row)("TAXPRICEDEBIT" & i2.ToString).ToString <> "0" Then

                            Try
                                tong_pttt = tong_pttt + (CDbl(ds.Tables(0).Rows(row)("pricedebit" & i2.ToString).ToString) / (CDbl(ds.Tables(0).Rows(row)("taxpricedebit" & i2.ToString).ToString) / 100 + 1))
                                total_pttt = total_pttt + CDbl(ds.Tables(0).Rows(row)("pricedebit" & i2.ToString).ToString)
                                strDate3 = ds.Tables(0).Rows(row)("ngaydebit" & i2.ToString).ToString
                                strInvoiceDate3 = ds.Tables(0).Rows(row)("ngayhoadondebit" & i2.ToString).ToString
                            Catch ex As Exception

                            End Try

                        End If

                    Next
                    ' X holds the net of taxed debit slots and Y their tax. Z and AA get the dates
                    ' of the last taxed slot that parsed.
                    xlWorkSheet1.Range("X" & j).Value2 = FormatNumber(tong_pttt, 0).ToString
                    xlWorkSheet1.Range("Y" & j).Value2 = FormatNumber(total_pttt - tong_pttt, 0).ToString
                    xlWorkSheet1.Range("Z" & j).Value2 = strInvoiceDate3
                    xlWorkSheet1.Range("AA" & j).Value2 = strDate3
                    tong_pttt = 0
                    total_pttt = 0
                    sale = 0
                    ' Same taxed-slot rule on the credit side, filling AB to AE.
                    For i1 = 1 To 20
                        If ds.Tables(0).Rows(row)("TAXPRICECredit" & i1.ToString).ToString <> "0" Then

                            Try
                                tong_pttt = tong_pttt + (CDbl(ds.Tables(0).Rows(row)("priceCredit" & i1.ToString).ToString) / (CDbl(ds.Tables(0).Rows(row)("taxpriceCredit" & i1.ToString).ToString) / 100 + 1))
                                total_pttt = total_pttt + CDbl(ds.Tables(0).Rows(row)("priceCredit" & i1.ToString).ToString)
                                strDate4 = ds.Tables(0).Rows(row)("ngayCredit" & i1.ToString).ToString
                                strInvoiceDate4 = ds.Tables(0).Rows(row)("ngayhoadonCredit" & i1.ToString).ToString
                            Catch ex As Exception

                            End Try

                        End If

                    Next
                    xlWorkSheet1.Range("AB" & j).Value2 = FormatNumber(tong_pttt, 0).ToString
                    xlWorkSheet1.Range("AC" & j).Value2 = FormatNumber(total_pttt - tong_pttt, 0).ToString
                    xlWorkSheet1.Range("AD" & j).Value2 = strInvoiceDate4
                    xlWorkSheet1.Range("AE" & j).Value2 = strDate4
                    ' COMCUS is copied as text. AG, below, needs both COMSALE and COMCONGTY to
                    ' parse, otherwise the cell is left untouched.
                    xlWorkSheet1.Range("AF" & j).Value2 = ds.Tables(0).Rows(row)("COMCUS").ToString

                    Try
                        xlWorkSheet1.Range("AG" & j).Value2 = CDbl(ds.Tables(0).Rows(row)("COMSALE").ToString) + CDbl(ds.Tables(0).Rows(row)("COMCONGTY").ToString)
                    Catch ex As Exception

                    End Try

                    xlWorkSheet1.Range("AH" & j).Value2 = ds.Tables(0).Rows(row)("COMSALE").ToString


                    ' When more than one debit item contains COMMISSION, the last one's dates win
                    ' in AI and AJ.
                    For commis = 1 To 20
                        If ds.Tables(0).Rows(row)("ITEMSDEBIT" & commis.ToString).ToString Like "*COMMISSION*" Then
                            xlWorkSheet1.Range("Ai" & j).Value2 = ds.Tables(0).Rows(row)("ngayDEBIT" & commis.ToString).ToString
                            xlWorkSheet1.Range("Aj" & j).Value2 = ds.Tables(0).Rows(row)("ngayhoadonDEBIT" & commis.ToString).ToString
                        End If
                    Next

                    ' Each credit item is tested against four substrings, and every matching
                    ' slot's price is added with + onto what the cell already holds. An item whose
                    ' text matches several words feeds several cells.
                    For Kythuatt = 1 To 20
                        If ds.Tables(0).Rows(row)("ITEMScredit" & Kythuatt.ToString).ToString Like "*PRICING*" Then
                            xlWorkSheet1.Range("AP" & j).Value2 = xlWorkSheet1.Range("AP" & j).Value2 + ds.Tables(0).Rows(row)("PRICEcredit" & Kythuatt.ToString).ToString
                        End If
                        If ds.Tables(0).Rows(row)("ITEMScredit" & Kythuatt.ToString).ToString Like "*HANDLING*" Then
                            xlWorkSheet1.Range("AQ" & j).Value2 = xlWorkSheet1.Range("AQ" & j).Value2 + ds.Tables(0).Rows(row)("PRICEcredit" & Kythuatt.ToString).ToString
                        End If
                        If ds.Tables(0).Rows(row)("ITEMScredit" & Kythuatt.ToString).ToString Like "*BANK*" Then
                            xlWorkSheet1.Range("AT" & j).Value2 = xlWorkSheet1.Range("AT" & j).Value2 + ds.Tables(0).Rows(row)("PRICEcredit" & Kythuatt.ToString).ToString
                        End If
                        If ds.Tables(0).Rows(row)("ITEMScredit" & Kythuatt.ToString).ToString Like "*OTHERS CHARGES*" Then
                            xlWorkSheet1.Range("AU" & j).Value2 = xlWorkSheet1.Range("AU" & j).Value2 + ds.Tables(0).Rows(row)("PRICEcredit" & Kythuatt.ToString).ToString
                        End If
                    Next


                    sum = 0
                    sale = 0
                    ' The tax amount per slot is quantity times unit price times tigia times tax /
                    ' 100. For example 2 × 50 × 1 × 10 / 100 = 10. A slot with any blank part
                    ' throws and is skipped.
                    For t3 = 0 To 20

                        Try
                            sum = sum + (ds.Tables(0).Rows(row)("quantityDEBIT" & t3.ToString).ToString * ds.Tables(0).Rows(row)("unitpriceDEBIT" & t3.ToString).ToString * ds.Tables(0).Rows(row)("tigiaDEBIT" & t3.ToString).ToString * ds.Tables(0).Rows(row)("TAXPRICEDEBIT" & t3.ToString).ToString / 100)
                        Catch ex As Exception

                        End Try

                        Try
                            sale = sale + (ds.Tables(0).Rows(row)("quantityCredit" & t3.ToString).ToString * ds.Tables(0).Rows(row)("unitpriceCredit" & t3.ToString).ToString * ds.Tables(0).Rows(row)("tigiaCredit" & t3.ToString).ToString * ds.Tables(0).Rows(row)("TAXPRICECredit" & t3.ToString).ToString / 100)
                        Catch ex As Exception

                        End Try

                    Next
                    ' Column AW is debit-side tax minus credit-side tax.
                    xlWorkSheet1.Range("AW" & j).Value2 = FormatNumber((sum - sale).ToString, 0)


                    xlWorkSheet1.Range("Ar" & j).Value2 = FormatNumber((a - tong_tongtien).ToString, 0)
                    Try
                        ' The "=" string is stored as a formula that uses the Table14 structured
                        ' references of the current row. This only works when the template has a
                        ' table of that name with these column headers. If Excel rejects the
                        ' formula, the Catch leaves the cell as it was.
                        xlWorkSheet1.Range("As" & j).Value2 = "=Table14[[#This Row],[D/ THU O/F BÁN]]-Table14[[#This Row],[CHI O/F MUA]]+Table14[[#This Row],[D/ THU LOCAL BÁN]]-Table14[[#This Row],[CHI LOCAL MUA]]-Table14[[#This Row],[H/ HỒNG KHÁCH]]-Table14[[#This Row],[TIÊN CHARGE]]-Table14[[#This Row],[DƯ/ THIẾU CHARGE THUẾ KHÁCH]]-Table14[[#This Row],[H/ HỒNG LINE]]-Table14[[#This Row],[TiỀN CHARGE]]-Table14[[#This Row],[DƯ/ THIẾU CHARGE THUẾ LINE]]-Table14[[#This Row],[PHÍ PRICING]]-Table14[[#This Row],[PHÍ HANDLE HÀNG]]-Table14[[#This Row],[PHÍ N/ HÀNG]]-Table14[[#This Row],[PHÍ KHÁC ( HQ/ KO HD )]]"

                    Catch ex As Exception

                    End Try
                    Try
                        xlWorkSheet1.Range("Av" & j).Value2 = "=Table14[[#This Row],[D/ THU O/F BÁN]]-Table14[[#This Row],[CHI O/F MUA]]+Table14[[#This Row],[D/ THU LOCAL BÁN]]-Table14[[#This Row],[CHI LOCAL MUA]]-Table14[[#This Row],[H/ HỒNG KHÁCH]]-Table14[[#This Row],[TIÊN CHARGE]]-Table14[[#This Row],[DƯ/ THIẾU CHARGE THUẾ KHÁCH]]-Table14[[#This Row],[H/ HỒNG LINE]]-Table14[[#This Row],[TiỀN CHARGE]]-Table14[[#This Row],[DƯ/ THIẾU CHARGE THUẾ LINE]]-Table14[[#This Row],[PHÍ PRICING]]-Table14[[#This Row],[PHÍ HANDLE HÀNG]]-Table14[[#This Row],[PHÍ N/ HÀNG]]-Table14[[#This Row],[PHÍ KHÁC ( HQ/ KO HD )]]"
                    Catch ex As Exception

                    End Try

                    ' The first label is written only when closefile's text is exactly False. Any
                    ' other value, including blank, gets the second label.
                    xlWorkSheet1.Range("Ax" & j).Value2() = IIf((ds.Tables(0).Rows(row)("closefile").ToString = "False"), "CHƯA XONG", "XONG")
                    ' Advancing j and iRow together keeps the sequence number and the sheet row
                    ' one apart.
                    j = j + 1
                    iRow = iRow + 1

                Next
            End If
            Dim tongnhieumon As Integer = 2

            tong_tongtien = 0
            total_pttt = 0
            ' Reads the just-written cells back from rows 2 to count + 1, which are exactly the
            ' data rows. The Double totals all start at zero by default.
            For g = 2 To ds.Tables(0).Rows.Count + 1
                tong_tongtien = tong_tongtien + xlWorkSheet1.Range("m" & g).Value
                count_pttt = count_pttt + xlWorkSheet1.Range("i" & g).Value
                total_pttt = total_pttt + xlWorkSheet1.Range("q" & g).Value
                rowtotal = rowtotal + xlWorkSheet1.Range("r" & g).Value
                ab3 = ab3 + xlWorkSheet1.Range("u" & g).Value
                v3 = v3 + xlWorkSheet1.Range("x" & g).Value
                w3 = w3 + xlWorkSheet1.Range("y" & g).Value
                i3 = i3 + xlWorkSheet1.Range("ab" & g).Value
                k3 = k3 + xlWorkSheet1.Range("ac" & g).Value
                x3 = x3 + xlWorkSheet1.Range("af" & g).Value
                y3 = y3 + xlWorkSheet1.Range("ag" & g).Value
                z3 = z3 + xlWorkSheet1.Range("ah" & g).Value
                aa3 = aa3 + xlWorkSheet1.Range("ak" & g).Value
                ac3 = ac3 + xlWorkSheet1.Range("al" & g).Value
                ad3 = ad3 + xlWorkSheet1.Range("am" & g).Value
                ae3 = ae3 + xlWorkSheet1.Range("ap" & g).Value
                af3 = af3 + xlWorkSheet1.Range("aq" & g).Value
                ag3 = ag3 + xlWorkSheet1.Range("ar" & g).Value
                ah3 = ah3 + xlWorkSheet1.Range("as" & g).Value
                o3 = o3 + xlWorkSheet1.Range("at" & g).Value
                p3 = p3 + xlWorkSheet1.Range("au" & g).Value
                q3 = q3 + xlWorkSheet1.Range("av" & g).Value
                s3 = s3 + xlWorkSheet1.Range("aw" & g).Value
            Next
            ' The totals row sits one below the last data row. For example three shipments fill
            ' rows 2 to 4, and the Sum row is row 5.
            totalRows = ds.Tables(0).Rows.Count + 2
            xlWorkSheet1.Range("h" & totalRows).Value2 = "Sum"
            xlWorkSheet1.Range("m" & totalRows).Value2 = tong_tongtien
            xlWorkSheet1.Range("i" & totalRows).Value2 = count_pttt
            xlWorkSheet1.Range("q" & totalRows).Value2 = total_pttt
            xlWorkSheet1.Range("r" & totalRows).Value2 = rowtotal

            xlWorkSheet1.Range("u" & totalRows).Value2 = FormatNumber(ab3, 0)
            xlWorkSheet1.Range("x" & totalRows).Value2 = FormatNumber(v3, 0)
            xlWorkSheet1.Range("y" & totalRows).Value2 = w3
            xlWorkSheet1.Range("ab" & totalRows).Value2 = FormatNumber(i3, 0)
            xlWorkSheet1.Range("ac" & totalRows).Value2 = FormatNumber(k3, 0)
            xlWorkSheet1.Range("af" & totalRows).Value2 = x3
            xlWorkSheet1.Range("ag" & totalRows).Value2 = y3
            xlWorkSheet1.Range("ah" & totalRows).Value2 = z3
            xlWorkSheet1.Range("ak" & totalRows).Value2 = aa3
            xlWorkSheet1.Range("al" & totalRows).Value2 = ac3
            xlWorkSheet1.Range("am" & totalRows).Value2 = ad3
            xlWorkSheet1.Range("ap" & totalRows).Value2 = ae3
            xlWorkSheet1.Range("aq" & totalRows).Value2 = af3
            xlWorkSheet1.Range("ar" & totalRows).Value2 = ag3
            xlWorkSheet1.Range("as" & totalRows).Value2 = ah3
            xlWorkSheet1.Range("at" & totalRows).Value2 = o3
            xlWorkSheet1.Range("au" & totalRows).Value2 = p3
            xlWorkSheet1.Range("av" & totalRows).Value2 = q3
            xlWorkSheet1.Range("aw" & totalRows).Value2 = FormatNumber(s3, 0)

            ' The saved file name is the user name plus the date and time down to the second, in
            ' the Documents folder.
            strOriginalFileName = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\ReportOutbound_" & strUserName.ToString & "_" & Now.ToString("yyyyMMddHHmmss") & ".xls"

            ' SaveAs writes the filled workbook under the new name, and the template file on disk
            ' is not changed. Exclusive access mode is asked for on the saved copy.
            xlWorkBook.SaveAs(strOriginalFileName, , , , , , excel.XlSaveAsAccessMode.xlExclusive)


        Catch ex As Exception
            ' The user first sees a fixed message and then the exception's description. In either
            ' case nothing has been saved.
            MsgBox("Không xuất được file excel" & vbNewLine & " Tắt chương trình Excel nếu đang mở và chạy lại chừơng trình ")
            MsgBox(Err.Description)
        Finally
            ' Runs after both a successful save and a failure, so Excel is always asked to quit
            ' where it was started.
            If xlapp IsNot Nothing Then xlapp.Quit()
        End Try

    End Sub
End Class

' Builds an outbound profit report for master bills whose number contains the text in txtBillNo,
' and saves it as an Excel file. It opens the ReportOutbound.xls template from the program folder
' and writes one row per matching Outbound record, starting at sheet row 2. Each row combines the
' record's own fields with lookups in customer, phieuthu and phieuchi, and with sums over up to
' twenty numbered debit and credit slots. A second pass reads those cells back and writes a totals
' row, so it must run after the row loop. The workbook is saved under a new timestamped name, and
' Excel is quit in the Finally block on every exit.
Imports VB = Microsoft.VisualBasic
Imports System.Data
Imports System.Data.SqlClient
Imports System.IO


Imports Microsoft.Office.Interop
Imports Microsoft.Office

Partial Public Class frmreportOutbound
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Most slot loops put their arithmetic in an empty Try. The slot text is converted to Double
    ''' implicitly, so a blank, non-numeric or absent column throws there and that slot is skipped
    ''' without stopping the export.
    ''' </summary>
    Private Sub cmdOKBill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOKBill.Click
        Dim strUnicode() As String = {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", _
                                                       "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"}
        Dim oExcel As Excel.Application
        Try
            ' The Excel instance is created here and made visible, so the user sees the template
            ' being filled. The Finally block at the end is the only place that closes it.
            oExcel = New Excel.ApplicationClass
            oExcel.Visible = True
            Dim strFileName As String
            Dim ds As New DataSet
            Dim oBooks As Excel.Workbooks
            Dim oBook As Excel._Workbook

            Dim oSheet As Excel._Worksheet

            Dim oSheets As Excel.Sheets
            oBooks = oExcel.Workbooks
            ' The template is opened from the folder in Option_Renamed.StartupPath. If the file is
            ' missing or locked, Open throws and control goes to the Catch that shows the error
            ' message.
            strFileName = Option_Renamed.StartupPath + "\ReportOutbound.xls"
            oBook = oBooks.Open(strFileName)
            oSheets = oBook.Worksheets
            ' Excel sheet indexes are one-based, so this is the template's first worksheet. Every
            ' cell written below goes to it.
            oSheet = oSheets(1)
            ' Exit Sub here still runs the Finally block, which calls Quit again on the same
            ' instance.
            If oSheet Is Nothing Then
                oExcel.Quit()
                Exit Sub
            End If

            Dim iRow, iCol As Integer
            iRow = 9
            iCol = 11
            Dim iDongtonghop As Integer = iCol
            Dim iFor As Integer = 0
            Dim strNoidung As String = ""
            Dim strItem As String = ""
            Dim dsItem As New DataSet
            Dim iDong As Integer = 9
            Dim iSheetRow As Integer = 2
            Dim ds1 As New DataSet
            Dim iSTTsang As Integer = 0
            Dim iSTT As Integer = 1
            Dim dMaster As Double = 0
            Dim dFreight As Double = 0
            Dim dProfit As Double = 0
            Dim dsCode As New DataSet

            Dim sSQL As String
            ' The pattern is LIKE '%text%', so any bill number containing the typed text matches,
            ' and an empty box matches every record with continued=1. Single quotes in the input
            ' are doubled so they stay inside the SQL literal.
            sSQL = "select * from Outbound where mblmawb like '%" & txtBillNo.Text.Replace("'", "''") & "%' and continued=1  "
            ds1 = ReadDataSet(sSQL)
            If ds1.Tables(0).Rows.Count > 0 Then
                ' One sheet row per record: iSheetRow starts at 2 and iSTT, the running number in
                ' column A, starts at 1. Both advance together at the bottom of the loop.
                For iSTTsang = 0 To ds1.Tables(0).Rows.Count - 1
                    oSheet.Range("a" & iSheetRow).Value2 = iSTT
                    oSheet.Range("b" & iSheetRow).Value2 = ds1.Tables(0).Rows(iSTTsang).Item("salecode").ToString

                    oSheet.Range("c" & iSheetRow).Value2 = ds1.Tables(0).Rows(iSTTsang).Item("mblmawb").ToString
                    oSheet.Range("d" & iSheetRow).Value2 = ds1.Tables(0).Rows(iSTTsang).Item("mblcarrier").ToString
                    ' The debit customer is looked up by customerIDDebit1. If no customer matches,
                    ' column E keeps whatever the template already holds.
                    sSQL = " select * from customer where customer_id='" & ds1.Tables(0).Rows(iSTTsang).Item("customerIDDebit1").ToString.Replace("'", "''") & "'"
                    dsCode = ReadDataSet(sSQL)
                    If dsCode.Tables(0).Rows.Count > 0 Then
                        oSheet.Range("e" & iSheetRow).Value2 = dsCode.Tables(0).Rows(0).Item("company").ToString
                    End If
                    ' Column F joins POL and POD with a hyphen, for example "HPH-LAX".
                    oSheet.Range("F" & iSheetRow).Value2 = ds1.Tables(0).Rows(iSTTsang).Item("POL").ToString & "-" & ds1.Tables(0).Rows(iSTTsang).Item("POD").ToString
                    ' Each count of "0" drops both the count and its "x", but its loai text is
                    ' still appended. Example: tongsoluong "2", loai "40HC", the other counts "0"
                    ' with blank types, tongkg "1500" and tongkhoi "0" give "2x40HC   1500 KGS ".
                    oSheet.Range("g" & iSheetRow).Value2 = IIf(ds1.Tables(0).Rows(iSTTsang).Item("tongsoluong").ToString = "0", "", ds1.Tables(0).Rows(iSTTsang).Item("tongsoluong").ToString & "x") & "" & ds1.Tables(0).Rows(iSTTsang).Item("loai").ToString & " " & _
                        IIf(ds1.Tables(0).Rows(iSTTsang).Item("tongsoluong1").ToString = "0", "", ds1.Tables(0).Rows(iSTTsang).Item("tongsoluong1").ToString & "x") & "" & ds1.Tables(0).Rows(iSTTsang).Item("loai1").ToString & " " & _
                        IIf(ds1.Tables(0).Rows(iSTTsang).Item("tongsoluong2").ToString = "0", "", ds1.Tables(0).Rows(iSTTsang).Item("tongsoluong2").ToString & "x") & "" & ds1.Tables(0).Rows(iSTTsang).Item("loai2").ToString & " " & _
                        IIf(ds1.Tables(0).Rows(iSTTsang).Item("tongkg").ToString = "0", "", ds1.Tables(0).Rows(iSTTsang).Item("tongkg").ToString & " KGS") & " " & _
                        IIf(ds1.Tables(0).Rows(iSTTsang).Item("tongkhoi").ToString = "0", "", ds1.Tables(0).Rows(iSTTsang).Item("tongkhoi").ToString & " CBM")
                    oSheet.Range("h" & iSheetRow).Value2 = ds1.Tables(0).Rows(iSTTsang).Item("shippingline").ToString
                    Dim iThu As Integer
                    Dim dBill As Double = 0
                    ' Sums pricedebit1 to pricedebit20 for column I. Example: slots of 1000 and
                    ' 234.4 give "$1,234". FormatNumber rounds to no decimals and groups digits by
                    ' the regional settings, so the cell receives text, not a number.
                    For iThu = 1 To 20
                        Try
                            dBill = dBill + ds1.Tables(0).Rows(iSTTsang).Item("pricedebit" & iThu.ToString).ToString
                        Catch ex As Exception
                        End Try
                    Next
                    oSheet.Range("i" & iSheetRow).Value2 = "$" & FormatNumber(dBill, 0).ToString
                    Dim dsThutien As New DataSet
                    ' Only the first receipt row for this exact bill number is used, even when
                    ' several rows match. If none match, columns J to L are left untouched.
                    sSQL = " select * from phieuthu where billno='" & ds1.Tables(0).Rows(iSTTsang).Item("mblmawb").ToString.Replace("'", "''") & "' and continued=1 "
                    dsThutien = ReadDataSet(sSQL)
                    If dsThutien.Tables(0).Rows.Count > 0 Then
                        oSheet.Range("j" & iSheetRow).Value2 = dsThutien.Tables(0).Rows(0).Item("ngay").ToString
                        oSheet.Range("k" & iSheetRow).Value2 = dsThutien.Tables(0).Rows(0).Item("pttt").ToString
                        oSheet.Range("l" & iSheetRow).Value2 = dsThutien.Tables(0).Rows(0).Item("bank").ToString
                    End If
                    Dim dchi As Double = 0
                    ' Mirrors the debit sum over pricecredit1 to pricecredit20 and writes the
                    ' result to column M.
                    For iThu = 1 To 20
                        Try
                            dchi = dchi + ds1.Tables(0).Rows(iSTTsang).Item("pricecredit" & iThu.ToString).ToString
                        Catch ex As Exception
                        End Try
                    Next
                    oSheet.Range("m" & iSheetRow).Value2 = "$" & FormatNumber(dchi, 0).ToString
                    Dim dsChi As New DataSet
                    ' Only the first payment row is used, and the same first-row rule as the
                    ' receipt lookup applies to columns N to P.
                    sSQL = " select * from phieuchi where billno='" & ds1.Tables(0).Rows(iSTTsang).Item("mblmawb").ToString.Replace("'", "''") & "' and continued=1 "
                    dsChi = ReadDataSet(sSQL)
                    If dsChi.Tables(0).Rows.Count > 0 Then
                        oSheet.Range("n" & iSheetRow).Value2 = dsChi.Tables(0).Rows(0).Item("ngay").ToString
                        oSheet.Range("o" & iSheetRow).Value2 = dsChi.Tables(0).Rows(0).Item("pttt").ToString
                        oSheet.Range("p" & iSheetRow).Value2 = dsChi.Tables(0).Rows(0).Item("bank").ToString
                    End If

                    Dim ddienOFchien As Double = 0
                    Dim ddienOFchuathue As Double = 0
                    Dim dsOF2 As New DataSet
                    Dim sNGAYdien As String = "", sNGAYHOADONdien As String = ""
                    For iThu = 1 To 20
                        ' Freight is any debit slot whose item contains O/F or A/F. The pre-tax
                        ' part is the gross divided by (1 + tax/100). Example: 1,100 at tax 10
                        ' gives 1,000 in Q and 100 in R. A blank tax counts as zero. The two dates
                        ' come from the last matching slot.
                        If ds1.Tables(0).Rows(iSTTsang).Item("itemsdebit" & iThu.ToString).ToString Like "*O/F*" Or ds1.Tables(0).Rows(iSTTsang).Item("itemsdebit" & iThu.ToString).ToString Like "*A/F*" Then
                            Try
                                ' The gross is added before the pre-tax step runs. If the tax text
                                ' fails to convert, the gross stays counted while the pre-tax part
                                ' and the dates are not, so column R then holds that whole slot.
                                ddienOFchien = ddienOFchien + ds1.Tables(0).Rows(iSTTsang).Item("pricedebit" & iThu.ToString).ToString
                                ddienOFchuathue = ddienOFchuathue + ((ds1.Tables(0).Rows(iSTTsang).Item("pricedebit" & iThu.ToString).ToString) / (TaxOrZero(ds1.Tables(0).Rows(iSTTsang).Item("taxpricedebit" & iThu.ToString).ToString) / 100 + 1))
                                sNGAYdien = ds1.Tables(0).Rows(iSTTsang).Item("ngaydebit" & iThu.ToString).ToString()
                                sNGAYHOADONdien = ds1.Tables(0).Rows(iSTTsang).Item("ngayhoadondebit" & iThu.ToString).ToString()
                            Catch ex As Exception
                            End Try
                        End If
                    Next
                    ' Q holds the pre-tax freight, and R holds gross minus pre-tax, which is the
                    ' tax part. S and T take the invoice date and the date from the last matching
                    ' slot.
                    oSheet.Range("q" & iSheetRow).Value2 = FormatNumber(ddienOFchuathue, 0).ToString
                    oSheet.Range("r" & iSheetRow).Value2 = FormatNumber(ddienOFchien - ddienOFchuathue, 0).ToString
                    oSheet.Range("s" & iSheetRow).Value2 = sNGAYHOADONdien
                    oSheet.Range("t" & iSheetRow).Value2 = sNGAYdien

                    Dim dTGhienOF As Double = 0
                    Dim dTGhienOFCHUA As Double = 0
                    Dim dsOF As New DataSet
                    Dim sNGAYtien As String = "", sNGAYNOTE As String = ""
                    For iThu = 1 To 20
                        ' The credit-side freight writes only the pre-tax amount and the last
                        ' matching slot's date and invoice date. No tax column is written for it.
                        If ds1.Tables(0).Rows(iSTTsang).Item("itemsCredit" & iThu.ToString).ToString Like "*O/F*" Or ds1.Tables(0).Rows(iSTTsang).Item("itemsCredit" & iThu.ToString).ToString Like "*A/F*" Then
                            Try
                                dTGhienOF = dTGhienOF + ds1.Tables(0).Rows(iSTTsang).Item("priceCredit" & iThu.ToString).ToString
                                ' Uses the same TaxOrZero rule as the debit side, so a blank
                                ' credit tax gives a pre-tax amount equal to the gross.
                                dTGhienOFCHUA = dTGhienOFCHUA + ((ds1.Tables(0).Rows(iSTTsang).Item("priceCredit" & iThu.ToString).ToString) / (TaxOrZero(ds1.Tables(0).Rows(iSTTsang).Item("taxpriceCredit" & iThu.ToString).ToString) / 100 + 1))
                                sNGAYtien = ds1.Tables(0).Rows(iSTTsang).Item("ngayCredit" & iThu.ToString).ToString()
                                sNGAYNOTE = ds1.Tables(0).Rows(iSTTsang).Item("ngayhoadonCredit" & iThu.ToString).ToString()
                            Catch ex As Exception
                            End Try
                        End If
                    Next
                    ' Columns U, V and W follow the same order as Q, S and T: pre-tax amount, then
                    ' invoice date, then date.
                    oSheet.Range("u" & iSheetRow).Value2 = FormatNumber(dTGhienOFCHUA, 0).ToString
                    oSheet.Range("v" & iSheetRow).Value2 = sNGAYNOTE
                    oSheet.Range("w" & iSheetRow).Value2 = sNGAYtien

                    Dim ddienLOCALOF As Double = 0
                    Dim ddienLOCALOFchuathue As Double = 0
                    Dim dsLOCALOF As New DataSet
                    Dim SNGAY As String = "", sNGAYHOADON As String = ""
                    For iThu = 1 To 20
                        ' Local charges are picked by tax rate, not by item name. Any slot whose
                        ' tax text is not "0" is included, including freight slots already counted
                        ' above. A blank tax fails the division first, so the slot is skipped whole.
                        If Not ds1.Tables(0).Rows(iSTTsang).Item("TAXPRICEDEBIT" & iThu.ToString).ToString = "0" Then
                            Try
                                ' The divisor here is the raw tax text, not TaxOrZero, so any slot
                                ' whose tax does not convert contributes nothing. Example: 1,100
                                ' at tax 10 adds 1,000 to X and 100 to Y.
                                ddienLOCALOFchuathue = ddienLOCALOFchuathue + ((ds1.Tables(0).Rows(iSTTsang).Item("pricedebit" & iThu.ToString).ToString) / ((ds1.Tables(0).Rows(iSTTsang).Item("taxpricedebit" & iThu.ToString).ToString) / 100 + 1))
                                ddienLOCALOF = ddienLOCALOF + ds1.Tables(0).Rows(iSTTsang).Item("pricedebit" & iThu.ToString).ToString
                                SNGAY = ds1.Tables(0).Rows(iSTTsang).Item("ngaydebit" & iThu.ToString).ToString()
                                sNGAYHOADON = ds1.Tables(0).Rows(iSTTsang).Item("ngayhoadondebit" & iThu.ToString).ToString()
                            Catch ex As Exception
                            End Try
                        End If
                    Next
                    ' X is the pre-tax total, and Y is the tax part found as gross minus pre-tax.
                    ' Z and AA take the invoice date and the date from the last slot that
                    ' converted.
                    oSheet.Range("X" & iSheetRow).Value2 = FormatNumber(ddienLOCALOFchuathue, 0).ToString
                    oSheet.Range("Y" & iSheetRow).Value2 = FormatNumber(ddienLOCALOF - ddienLOCALOFchuathue, 0).ToString
                    oSheet.Range("Z" & iSheetRow).Value2 = sNGAYHOADON
                    oSheet.Range("AA" & iSheetRow).Value2 = SNGAY

                    Dim dTGhien As Double = 0
                    Dim dTGhienchua As Double = 0
                    Dim dsLOCALOFtien As New DataSet
                    Dim sNGAYLOCAL As String = "", sNGAYHOADONLOCAL As String = ""
                    For iThu = 1 To 20
                        ' Credit-side mirror of the local debit block, writing to AB to AE. The
                        ' same selection applies: tax text not "0", and a tax that does not
                        ' convert skips the whole slot.
                        If Not ds1.Tables(0).Rows(iSTTsang).Item("TAXPRICECredit" & iThu.ToString).ToString = "0" Then
                            Try
                                dTGhienchua = dTGhienchua + ((ds1.Tables(0).Rows(iSTTsang).Item("priceCredit" & iThu.ToString).ToString) / ((ds1.Tables(0).Rows(iSTTsang).Item("taxpriceCredit" & iThu.ToString).ToString) / 100 + 1))
                                dTGhien = dTGhien + ds1.Tables(0).Rows(iSTTsang).Item("priceCredit" & iThu.ToString).ToString
                                sNGAYLOCAL = ds1.Tables(0).Rows(iSTTsang).Item("ngayCredit" & iThu.ToString).ToString()
                                sNGAYHOADONLOCAL = ds1.Tables(0).Rows(iSTTsang).Item("ngayhoadonCredit" & iThu.ToString).ToString()
                            Catch ex As Exception
                            End Try
                        End If
                    Next
                    oSheet.Range("ab" & iSheetRow).Value2 = FormatNumber(dTGhienchua, 0).ToString
                    oSheet.Range("ac" & iSheetRow).Value2 = FormatNumber(dTGhien - dTGhienchua, 0).ToString
                    oSheet.Range("ad" & iSheetRow).Value2 = sNGAYHOADONLOCAL
                    oSheet.Range("ae" & iSheetRow).Value2 = sNGAYLOCAL

                    oSheet.Range("AF" & iSheetRow).Value2 = ds1.Tables(0).Rows(iSTTsang).Item("COMCUS").ToString
                    Try
                        ' AG is COMSALE plus COMCONGTY. If either one fails CDbl, the assignment
                        ' throws and AG keeps its template value.
                        oSheet.Range("AG" & iSheetRow).Value2 = CDbl(ds1.Tables(0).Rows(iSTTsang).Item("COMSALE").ToString) + CDbl(ds1.Tables(0).Rows(iSTTsang).Item("COMCONGTY").ToString)
                    Catch ex As Exception

                    End Try

                    oSheet.Range("AH" & iSheetRow).Value2 = ds1.Tables(0).Rows(iSTTsang).Item("COMSALE").ToString
                    ' Each debit slot whose item contains COMMISSION overwrites AI and AJ, so the
                    ' last such slot's dates win. If none match, both cells are left as they were.
                    For iThu = 1 To 20
                        If ds1.Tables(0).Rows(iSTTsang).Item("ITEMSDEBIT" & iThu.ToString).ToString Like "*COMMISSION*" Then

                            oSheet.Range("Ai" & iSheetRow).Value2 = ds1.Tables(0).Rows(iSTTsang).Item("ngayDEBIT" & iThu.ToString).ToString
                            oSheet.Range("Aj" & iSheetRow).Value2 = ds1.Tables(0).Rows(iSTTsang).Item("ngayhoadonDEBIT" & iThu.ToString).ToString

                        End If
                    Next
                    ' Credit slots are matched by substring: PRICING goes to AP, HANDLING to AQ,
                    ' BANK to AT and OTHERS CHARGES to AU. Each amount is added onto the cell's
                    ' current value, so several matching slots add up, and one slot whose item
                    ' contains two of these words counts in both columns.
                    For iThuChi As Integer = 1 To 20
                        If ds1.Tables(0).Rows(iSTTsang).Item("ITEMScredit" & iThuChi.ToString).ToString Like "*PRICING*" Then
                            With oSheet.Range("AP" & iSheetRow)
                                .Value2 = .Value2 + ds1.Tables(0).Rows(iSTTsang).Item("PRICEcredit" & iThuChi.ToString).ToString

                            End With
                        End If
                        If ds1.Tables(0).Rows(iSTTsang).Item("ITEMScredit" & iThuChi.ToString).ToString Like "*HANDLING*" Then
                            With oSheet.Range("AQ" & iSheetRow)
                                .Value2 = .Value2 + ds1.Tables(0).Rows(iSTTsang).Item("PRICEcredit" & iThuChi.ToString).ToString
                            End With
                        End If
                        If ds1.Tables(0).Rows(iSTTsang).Item("ITEMScredit" & iThuChi.ToString).ToString Like "*BANK*" Then
                            With oSheet.Range("AT" & iSheetRow)
                                .Value2 = .Value2 + ds1.Tables(0).Rows(iSTTsang).Item("PRICEcredit" & iThuChi.ToString).ToString
                            End With
                        End If
                        If ds1.Tables(0).Rows(iSTTsang).Item("ITEMScredit" & iThuChi.ToString).ToString Like "*OTHERS CHARGES*" Then
                            With oSheet.Range("AU" & iSheetRow)
                                .Value2 = .Value2 + ds1.Tables(0).Rows(iSTTsang).Item("PRICEcredit" & iThuChi.ToString).ToString
                            End With
                        End If
                    Next
                    Dim thuDebit As Double = 0
                    Dim thuCredit As Double = 0
                    ' Tax amount per slot is quantity × unit price × exchange rate × tax/100.
                    ' Example: 2 × 100 × 1 × 10/100 = 20. AW gets debit tax minus credit tax.
                    For iThu = 0 To 20
                        Try
                            thuDebit = thuDebit + (ds1.Tables(0).Rows(iSTTsang).Item("quantityDEBIT" & iThu.ToString).ToString * ds1.Tables(0).Rows(iSTTsang).Item("unitpriceDEBIT" & iThu.ToString).ToString * ds1.Tables(0).Rows(iSTTsang).Item("tigiaDEBIT" & iThu.ToString).ToString * ds1.Tables(0).Rows(iSTTsang).Item("TAXPRICEDEBIT" & iThu.ToString).ToString / 100)
                        Catch ex As Exception
                        End Try
                        Try
                            thuCredit = thuCredit + (ds1.Tables(0).Rows(iSTTsang).Item("quantityCredit" & iThu.ToString).ToString * ds1.Tables(0).Rows(iSTTsang).Item("unitpriceCredit" & iThu.ToString).ToString * ds1.Tables(0).Rows(iSTTsang).Item("tigiaCredit" & iThu.ToString).ToString * ds1.Tables(0).Rows(iSTTsang).Item("TAXPRICECredit" & iThu.ToString).ToString / 100)
                        Catch ex As Exception
                        End Try

                    Next
                    ' AW receives debit tax minus credit tax as text with no decimals. Example: 20
                    ' − 5 gives "15".
                    oSheet.Range("AW" & iSheetRow).Value2 = FormatNumber((thuDebit - thuCredit).ToString, 0)

                    oSheet.Range("Ar" & iSheetRow).Value2 = FormatNumber((dBill - dchi).ToString, 0)
                    Try
                        ' AS and AV get the same formula, which uses structured references to the
                        ' current row of a table named Table14. The column names inside the
                        ' brackets must match that table's headers exactly. If Excel rejects the
                        ' formula, the Try leaves the cell as it was.
                        oSheet.Range("As" & iSheetRow).Value2 = "=Table14[[#This Row],[D/ THU O/F BÁN]]-Table14[[#This Row],[CHI O/F MUA]]+Table14[[#This Row],[D/ THU LOCAL BÁN]]-Table14[[#This Row],[CHI LOCAL MUA]]-Table14[[#This Row],[H/ HỒNG KHÁCH]]-Table14[[#This Row],[TIÊN CHARGE]]-Table14[[#This Row],[DƯ/ THIẾU CHARGE THUẾ KHÁCH]]-Table14[[#This Row],[H/ HỒNG LINE]]-Table14[[#This Row],[TiỀN CHARGE]]-Table14[[#This Row],[DƯ/ THIẾU CHARGE THUẾ LINE]]-Table14[[#This Row],[PHÍ PRICING]]-Table14[[#This Row],[PHÍ HANDLE HÀNG]]-Table14[[#This Row],[PHÍ N/ HÀNG]]-Table14[[#This Row],[PHÍ KHÁC ( HQ/ KO HD )]]"
                    Catch ex As Exception
                    End Try
                    Try
                        oSheet.Range("Av" & iSheetRow).Value2 = "=Table14[[#This Row],[D/ THU O/F BÁN]]-Table14[[#This Row],[CHI O/F MUA]]+Table14[[#This Row],[D/ THU LOCAL BÁN]]-Table14[[#This Row],[CHI LOCAL MUA]]-Table14[[#This Row],[H/ HỒNG KHÁCH]]-Table14[[#This Row],[TIÊN CHARGE]]-Table14[[#This Row],[DƯ/ THIẾU CHARGE THUẾ KHÁCH]]-Table14[[#This Row],[H/ HỒNG LINE]]-Table14[[#This Row],[TiỀN CHARGE]]-Table14[[#This Row],[DƯ/ THIẾU CHARGE THUẾ LINE]]-Table14[[#This Row],[PHÍ PRICING]]-Table14[[#This Row],[PHÍ HANDLE HÀNG]]-Table14[[#This Row],[PHÍ N/ HÀNG]]-Table14[[#This Row],[PHÍ KHÁC ( HQ/ KO HD )]]"
                    Catch ex As Exception
                    End Try
                    ' Only the exact text "False" gives the first label. True, blank or any other
                    ' value gives the second.
                    oSheet.Range("Ax" & iSheetRow).Value2 = IIf(ds1.Tables(0).Rows(iSTTsang).Item("closefile").ToString = "False", "CHƯA XONG", "XONG")
                    iSheetRow = iSheetRow + 1
                    iSTT = iSTT + 1
                Next
            End If
            Dim ddienOFdebit As Double
            Dim ddienOFcredit As Double
            Dim ddienLOCALdebit As Double
            Dim ddienLOCALcredit As Double
            Dim thuDebit2 As Double
            Dim thuCredit2 As Double
            Dim ddienLOCALXperf As Double
            Dim hhhongKHACH As Double
            Dim hhhongLINE As Double
            Dim chargeKHACH As Double
            Dim chargeLINE As Double
            Dim hhLINE As Double
            Dim PHIKHAC As Double
            Dim PRICING As Double
            Dim HANDLING As Double
            Dim BANK As Double
            Dim other As Double
            Dim tonghop As Double
            Dim tonghop2 As Double
            Dim tonghop3 As Double
            Dim other2 As Double
            Dim tonghop4 As Double
            Dim LOCAL As Double
            ' The totals pass reads back sheet rows 2 to count+1, the rows written above. AS and
            ' AV contribute the results of their formulas, and each accumulator is written back
            ' under the same column it was summed from.
            For iThu As Integer = 2 To ds1.Tables(0).Rows.Count + 1
                thuDebit2 = thuDebit2 + oSheet.Range("m" & iThu).Value
                thuCredit2 = thuCredit2 + oSheet.Range("i" & iThu).Value
                ddienOFdebit = ddienOFdebit + oSheet.Range("q" & iThu).Value
                ddienOFcredit = ddienOFcredit + oSheet.Range("r" & iThu).Value
                ddienLOCALdebit = ddienLOCALdebit + oSheet.Range("u" & iThu).Value
                ddienLOCALcredit = ddienLOCALcredit + oSheet.Range("x" & iThu).Value
                ddienLOCALXperf = ddienLOCALXperf + oSheet.Range("y" & iThu).Value
                hhhongKHACH = hhhongKHACH + oSheet.Range("ab" & iThu).Value
                hhhongLINE = hhhongLINE + oSheet.Range("ac" & iThu).Value
                chargeKHACH = chargeKHACH + oSheet.Range("af" & iThu).Value
                chargeLINE = chargeLINE + oSheet.Range("ag" & iThu).Value
                hhLINE = hhLINE + oSheet.Range("ah" & iThu).Value
                PHIKHAC = PHIKHAC + oSheet.Range("ak" & iThu).Value
                PRICING = PRICING + oSheet.Range("al" & iThu).Value
                HANDLING = HANDLING + oSheet.Range("am" & iThu).Value
                BANK = BANK + oSheet.Range("ap" & iThu).Value
                other = other + oSheet.Range("aq" & iThu).Value
                tonghop = tonghop + oSheet.Range("ar" & iThu).Value
                tonghop2 = tonghop2 + oSheet.Range("as" & iThu).Value
                tonghop3 = tonghop3 + oSheet.Range("at" & iThu).Value
                other2 = other2 + oSheet.Range("au" & iThu).Value
                tonghop4 = tonghop4 + oSheet.Range("av" & iThu).Value
                LOCAL = LOCAL + oSheet.Range("aw" & iThu).Value
            Next
            ' The totals row is the first row after the data. With no matching records, the loop
            ' above does not run and row 2 receives zeros along with the Sum label.
            Dim dongtonghop As Integer = ds1.Tables(0).Rows.Count + 2
            ' The label goes in column H, next to the amount columns that follow.
            oSheet.Range("h" & dongtonghop).Value2 = "Sum"
            oSheet.Range("m" & dongtonghop).Value2 = thuDebit2
            oSheet.Range("i" & dongtonghop).Value2 = thuCredit2
            oSheet.Range("q" & dongtonghop).Value2 = ddienOFdebit
            oSheet.Range("r" & dongtonghop).Value2 = ddienOFcredit
            ' U, X, AB, AC and AW totals are written through FormatNumber as rounded text, while
            ' the other totals are written as raw Double values.
            oSheet.Range("u" & dongtonghop).Value2 = FormatNumber(ddienLOCALdebit, 0)
            oSheet.Range("x" & dongtonghop).Value2 = FormatNumber(ddienLOCALcredit, 0)
            oSheet.Range("y" & dongtonghop).Value2 = ddienLOCALXperf
            oSheet.Range("ab" & dongtonghop).Value2 = FormatNumber(hhhongKHACH, 0)
            oSheet.Range("ac" & dongtonghop).Value2 = FormatNumber(hhhongLINE, 0)
            oSheet.Range("af" & dongtonghop).Value2 = chargeKHACH
            oSheet.Range("ag" & dongtonghop).Value2 = chargeLINE
            oSheet.Range("ah" & dongtonghop).Value2 = hhLINE
            oSheet.Range("ak" & dongtonghop).Value2 = PHIKHAC
            oSheet.Range("al" & dongtonghop).Value2 = PRICING
            oSheet.Range("am" & dongtonghop).Value2 = HANDLING
            oSheet.Range("ap" & dongtonghop).Value2 = BANK
            oSheet.Range("aq" & dongtonghop).Value2 = other
            oSheet.Range("ar" & dongtonghop).Value2 = tonghop
            oSheet.Range("as" & dongtonghop).Value2 = tonghop2
            oSheet.Range("at" & dongtonghop).Value2 = tonghop3
            oSheet.Range("au" & dongtonghop).Value2 = other2
            oSheet.Range("av" & dongtonghop).Value2 = tonghop4
            oSheet.Range("aw" & dongtonghop).Value2 = FormatNumber(LOCAL, 0)


            ' The file name carries the user name and the date and time down to the second.
            strFileName = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & "\ReportOutbound_" & _
strUserName.ToString & "_" & Now.ToString("yyyyMMddHHmmss") & ".xls"
            ' Saving under the new name leaves the template file on disk unchanged. Exclusive
            ' access mode is requested for the saved copy.
            oBook.SaveAs(strFileName, , , , , , Excel.XlSaveAsAccessMode.xlExclusive)

            Exit Sub
        Catch exp As Exception
            ' Any failure in the export, such as a locked template, a rejected cell write or a
            ' failed save, lands here. The fixed message is shown first, then the error's own
            ' description.
            MsgBox("Không xuất được file excel" & vbCrLf & " Tắt chương trình Excel nếu đang mở và chạy lại chừơng trình ")
            MsgBox(Err.Description)
            Exit Sub
        Finally
            ' Runs after a normal finish, after every Exit Sub and after the Catch. The Nothing
            ' check covers a failure in creating the Excel application itself.
            If oExcel IsNot Nothing Then oExcel.Quit()


        End Try


    End Sub

    ''' <summary>A tax field left blank counts as no tax.</summary>
    Private Function TaxOrZero(ByVal value As String) As Double
        ' Whitespace-only text also counts as zero, because it is trimmed before the check. Any
        ' other text goes to CDbl, for example " 10 " becomes 10, and non-numeric text throws to
        ' the caller's Try.
        If value.Trim() = "" Then Return 0
        Return CDbl(value)
    End Function
End Class

' Builds an outbound shipment report in Excel for the sailing-date range chosen on the form,
' optionally narrowed to one salesperson code. The query result is read once, and each record
' becomes one sheet row, starting at row 2 of the first sheet of the ReportOutbound.xls template.
' For each record the method looks up the customer, the first phieuthu and the first phieuchi row,
' and it folds the twenty numbered debit and credit slots into amounts, tax splits and dates.
' After the rows are written, it reads the numeric columns back from the sheet to fill a totals
' row directly below the data. It then saves a copy to the user's Personal folder, and the Finally
' block quits the Excel instance on success or failure.
Imports Microsoft.Office.Interop
Imports System.Data.SqlClient
Imports System.Data.SqlDbType
Imports System.Math
Partial Public Class frmreportOutbound
    Inherits System.Windows.Forms.Form
#Region "Declare Variable"
#End Region

#Region "Click OK"

    ''' <summary>
    ''' Runs the whole export synchronously on the click. The row counter colExcel and the serial
    ''' number so advance together once per record, and the totals pass depends on rows having been
    ''' written contiguously from row 2.
    ''' </summary>
    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' Declared outside the Try so the Finally block can reach it. If anything throws before
        ' the instance is created, it is still Nothing, and the Finally guard skips Quit.
        Dim ShowExcel As Excel.Application
        Try
            'Report By Excel
            Dim abc(25) As String
            abc(0) = "A"
            abc(1) = "B"
            abc(2) = "C"
            abc(3) = "D"
            abc(4) = "E"
            abc(5) = "F"
            abc(6) = "G"
            abc(7) = "H"
            abc(8) = "I"
            abc(9) = "J"
            abc(10) = "K"
            abc(11) = "L"
            abc(12) = "M"
            abc(13) = "N"
            abc(14) = "O"
            abc(15) = "P"
            abc(16) = "Q"
            abc(17) = "R"
            abc(18) = "S"
            abc(19) = "T"
            abc(20) = "U"
            abc(21) = "V"
            abc(22) = "W"
            abc(23) = "X"
            abc(24) = "Y"
            abc(25) = "Z"

            ' Creates the one Excel instance that every later call goes through and that Finally
            ' shuts down. Making it visible lets the user watch the sheet fill.
            ShowExcel = New Excel.Application
            ShowExcel.Visible = True
            Dim DsOutBound As New DataSet
            ' The template must sit next to the executable under StartupPath. If it is missing or
            ' locked, Open throws and control jumps to the Catch message boxes.
            Dim objbook As Excel.Workbook = ShowExcel.Workbooks.Open(StartupPath + "\ReportOutbound.xls")
            Dim objsheets As Excel.Sheets
            objsheets = objbook.Worksheets
            Dim objsheet As Excel._Worksheet = objsheets(1)
            Dim ETD As String
            ' Leaving through Return inside the Try still runs the Finally block.
            If objsheet Is Nothing Then
                ShowExcel.Quit()
                Return
            End If
            Dim col1, col2, col3 As Integer
            col1 = 9
            col2 = 11
            col3 = col2
            Dim i As Integer = 0
            Dim a, error_name As String
            error_name = ""
            ETD = ""
            Dim ds As New DataSet
            ' colExcel holds a sheet row number, not a column. It starts at 2, and the totals loop
            ' at the end assumes that same starting row.
            Dim RowExcel As Integer = 9
            Dim colExcel As Integer = 2
            Dim DataOutBound As New DataSet

            Dim Ordernumber As Integer = 0
            ' 1-based running number written to column A, so the first record gets 1.
            Dim so As Integer = 1
            Dim tongthu As Double = 0
            Dim tongchi As Double = 0
            Dim tongprofit As Double = 0
            Dim DataCus As New DataSet
            Dim strSo As String

            If chkSale.Checked = True Then
                ' Salesperson filter is a substring match on salecode; single quotes are doubled
                ' so the name stays inside the SQL literal. Dates are joined in as yyyyMMdd text,
                ' which the server reads whatever its language. Rows are ordered by ref with its
                ' first three characters removed.
                ETD = "select * from Outbound where salecode like '%" + txtsale.Text.Replace("'", "''") + "%' and convert(datetime,SailingDate) >= '" & dtpFromETD.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and convert(datetime,SailingDate) <= '" & dtpToETD.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and continued=1 order by stuff(ref,1,3,'') "
            Else
                ' Same query as the salesperson branch but without the salecode filter. Both
                ' branches keep only rows with continued=1 and use the same date bounds, which
                ' include both ends.
                ETD = "select * from Outbound where convert(datetime,SailingDate) >= '" & dtpFromETD.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and convert(datetime,SailingDate) <= '" & dtpToETD.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and continued=1 order by stuff(ref,1,3,'') "
            End If
            ' Only Tables(0) of the returned set is used. Its row count later drives the totals
            ' range and the position of the totals row.
            DsOutBound = ReadDataSet(ETD)
            ' With no matching rows nothing is written here, and the totals row lands on row 2.
            If DsOutBound.Tables(0).Rows.Count > 0 Then
                ' Each record fills columns A through AX on row colExcel. A value is never carried
                ' from one record to the next, because every accumulator is declared inside the
                ' loop body.
                For Ordernumber = 0 To DsOutBound.Tables(0).Rows.Count - 1 Step 1
                    objsheet.Range("a" & colExcel).Value2 = so
                    objsheet.Range("b" & colExcel).Value2 = DsOutBound.Tables(0).Rows(Ordernumber)("salecode").ToString()
                    objsheet.Range("c" & colExcel).Value2 = DsOutBound.Tables(0).Rows(Ordernumber)("mblmawb").ToString()
                    objsheet.Range("d" & colExcel).Value2 = DsOutBound.Tables(0).Rows(Ordernumber)("mblcarrier").ToString()
                    'Shipper 
                    Dim cuscode As String
                    Dim dscus As New DataSet
                    ' A separate query runs for every record, keyed on customerIDDebit1 with
                    ' quotes doubled. If no customer matches, column E keeps whatever the template
                    ' has there.
                    cuscode = " select * from customer where customer_id='" & (DsOutBound.Tables(0).Rows(Ordernumber)("customerIDDebit1").ToString().Replace("'", "''")) & "'"
                    dscus = ReadDataSet(cuscode)
                    If (dscus.Tables(0).Rows.Count > 0) Then
                        ' Only the first matching customer row is used.
                        objsheet.Range("e" & colExcel).Value2 = (dscus.Tables(0).Rows(0)("company").ToString())
                    End If
                    'POL-POD
                    objsheet.Range("F" & colExcel).Value2 = DsOutBound.Tables(0).Rows(Ordernumber)("POL").ToString() & "-" & DsOutBound.Tables(0).Rows(Ordernumber)("POD").ToString()
                    'GOOD DESCRIPTION
                    objsheet.Range("g" & colExcel).Value2 = IIf(DsOutBound.Tables(0).Rows(Ordernumber)("tongsoluong").ToString() = "0", "", DsOutBound.Tables(0).Rows(Ordernumber)("tongsoluong").ToString() & "x") + "" + DsOutBound.Tables(0).Rows(Ordernumber)("loai").ToString() + " " + IIf(DsOutBound.Tables(0).Rows(Ordernumber)("tongsoluong1").ToString() = "0", "", DsOutBound.Tables(0).Rows(Ordernumber)("tongsoluong1").ToString() & "x") + "" + DsOutBound.Tables(0).Rows(Ordernumber)("loai1").ToString() + " " + IIf(DsOutBound.Tables(0).Rows(Ordernumber)("tongsoluong2").ToString() = "0", "", DsOutBound.Tables(0).Rows(Ordernumber)("tongsoluong2").ToString() & "x") + "" + DsOutBound.Tables(0).Rows(Ordernumber)("loai2").ToString() + " " + IIf(DsOutBound.Tables(0).Rows(Ordernumber)("tongkg").ToString() = "0", "", DsOutBound.Tables(0).Rows(Ordernumber)("tongkg").ToString() & " KGS") + " " + IIf(DsOutBound.Tables(0).Rows(Ordernumber)("tongkhoi").ToString() = "0", "", DsOutBound.Tables(0).Rows(Ordernumber)("tongkhoi").ToString() & " CBM")
                    'Shipping Liness
                    objsheet.Range("h" & colExcel).Value2 = DsOutBound.Tables(0).Rows(Ordernumber)("shippingline").ToString()
                    'TongDu Thu
                    Dim pricedebit As Double = 0
                    ' Sums pricedebit1 through pricedebit20. A slot whose text will not convert to
                    ' Double, such as an empty value, throws and is dropped by the empty Catch, so
                    ' it adds nothing.
                    For i = 1 To 20 Step 1
                        Try
                            pricedebit = pricedebit + CType(DsOutBound.Tables(0).Rows(Ordernumber)("pricedebit" & i.ToString()).ToString(), Double)
                        Catch eror As Exception
                        End Try
                    Next
                    ' Written as text with a leading "$" and no decimals. For example, 1234.6
                    ' becomes "$1,235", with digit grouping taken from the regional settings.
                    objsheet.Range("i" & colExcel).Value2 = "$" + FormatNumber(pricedebit, 0)
                    'so phieu thu
                    Dim phieuthu As DataSet
                    Dim sqlphieuthu As String
                    phieuthu = New DataSet
                    ' Matched on billno equal to the record's mblmawb. Several receipts may match,
                    ' but only the first row fills columns J to L.
                    sqlphieuthu = " select * from phieuthu where billno='" & (DsOutBound.Tables(0).Rows(Ordernumber)("mblmawb").ToString().Replace("'", "''")) & "' and continued=1 "
                    phieuthu = ReadDataSet(sqlphieuthu)
                    If (phieuthu.Tables(0).Rows.Count > 0) Then
                        objsheet.Range("j" & colExcel).Value2 = phieuthu.Tables(0).Rows(0)("ngay").ToString()
                        objsheet.Range("k" & colExcel).Value2 = phieuthu.Tables(0).Rows(0)("pttt").ToString()
                        objsheet.Range("l" & colExcel).Value2 = phieuthu.Tables(0).Rows(0)("bank").ToString()
                    End If
                    'TongDu Chi
                    Dim credit As Double = 0
                    ' The same slot summing as the debit side, applied to pricecredit1 through
                    ' pricecredit20, with unconvertible slots skipped.
                    For i = 1 To 20 Step 1
                        Try
                            credit = credit + CType(DsOutBound.Tables(0).Rows(Ordernumber)("pricecredit" & i.ToString()).ToString(), Double)
                        Catch eror As Exception
                        End Try
                    Next
                    objsheet.Range("m" & colExcel).Value2 = "$" + FormatNumber(credit, 0)
                    'so phieu chi
                    Dim phieuchi As DataSet
                    Dim sqlphieuchi As String
                    phieuchi = New DataSet
                    ' Same lookup rule as phieuthu, against phieuchi. If nothing matches, columns
                    ' N to P are left as in the template.
                    sqlphieuchi = " select * from phieuchi where billno='" & (DsOutBound.Tables(0).Rows(Ordernumber)("mblmawb").ToString().Replace("'", "''")) & "' and continued=1 "
                    phieuchi = ReadDataSet(sqlphieuchi)
                    If (phieuchi.Tables(0).Rows.Count > 0) Then
                        objsheet.Range("n" & colExcel).Value2 = phieuchi.Tables(0).Rows(0)("ngay").ToString()
                        objsheet.Range("o" & colExcel).Value2 = phieuchi.Tables(0).Rows(0)("pttt").ToString()
                        objsheet.Range("p" & colExcel).Value2 = phieuchi.Tables(0).Rows(0)("bank").ToString()
                    End If
                    'thu o/f truoc thue
                    Dim TongthuTruocThueOF As Double = 0
                    Dim pricedebitTruoc As Double = 0
                    Dim ngaythuTruocThue As String = Nothing
                    Dim ngayhoadonthuTruocThue As String = Nothing
                    Dim Two_thu As New DataSet
                    For i = 1 To 20 Step 1
                        ' A slot qualifies when its item text contains "O/F" or "A/F". Like
                        ' compares case-sensitively under the default Option Compare Binary.
                        If ((DsOutBound.Tables(0).Rows(Ordernumber)("itemsdebit" & i.ToString()).ToString() Like "*O/F*") Or (DsOutBound.Tables(0).Rows(Ordernumber)("itemsdebit" & i.ToString()).ToString() Like "*A/F*")) Then
                            Try
                                pricedebitTruoc = pricedebitTruoc + CType(DsOutBound.Tables(0).Rows(Ordernumber)("pricedebit" & i.ToString()).ToString(), Double)
                                ' Pre-tax amount is price / (1 + tax/100), so 1100 at tax 10 gives
                                ' 1000 here and 100 in column R. A blank tax counts as zero.
                                TongthuTruocThueOF = TongthuTruocThueOF + CType(DsOutBound.Tables(0).Rows(Ordernumber)("pricedebit" & i.ToString()).ToString(), Double) / ((TaxOrZero(DsOutBound.Tables(0).Rows(Ordernumber)("taxpricedebit" & i.ToString()).ToString()) / 100) + 1)
                                ' The date fields are overwritten by each qualifying slot, so
                                ' columns S and T end up holding the dates of the last matching
                                ' slot.
                                ngaythuTruocThue = DsOutBound.Tables(0).Rows(Ordernumber)("ngaydebit" & i.ToString()).ToString()
                                ngayhoadonthuTruocThue = DsOutBound.Tables(0).Rows(Ordernumber)("ngayhoadondebit" & i.ToString()).ToString()
                            Catch ex As Exception
                            End Try

                        End If
                    Next
                    ' Q holds the pre-tax total of the qualifying slots, and R holds the gross
                    ' minus that pre-tax total, which is the tax part. Both are written as grouped
                    ' text with no decimals.
                    objsheet.Range("q" & colExcel).Value2 = FormatNumber(TongthuTruocThueOF, 0)
                    objsheet.Range("r" & colExcel).Value2 = FormatNumber(pricedebitTruoc - TongthuTruocThueOF, 0)

                    ' These stay Nothing when no slot qualified, which leaves the cells empty.
                    objsheet.Range("s" & colExcel).Value2 = ngayhoadonthuTruocThue
                    objsheet.Range("t" & colExcel).Value2 = ngaythuTruocThue

                    'chi o/f truoc thue
                    Dim TongchiTruocThueOF As Double = 0
                    Dim pricecreditTruoc As Double = 0
                    Dim ngaychiTruocThue As String = Nothing
                    Dim ngayhoadonchiTruocThue As String = Nothing
                    Dim Two_chi As New DataSet
                    For i = 1 To 20 Step 1
                        ' The same O/F and A/F selection, applied to the credit items. Unlike the
                        ' debit side, only the pre-tax total and the dates are written, with no
                        ' tax-difference column.
                        If ((DsOutBound.Tables(0).Rows(Ordernumber)("itemsCredit" & i.ToString()).ToString() Like "*O/F*") Or (DsOutBound.Tables(0).Rows(Ordernumber)("itemsCredit" & i.ToString()).ToString() Like "*A/F*")) Then
                            Try
                                pricecreditTruoc = pricecreditTruoc + CType(DsOutBound.Tables(0).Rows(Ordernumber)("priceCredit" & i.ToString()).ToString(), Double)
                                TongchiTruocThueOF = TongchiTruocThueOF + CType(DsOutBound.Tables(0).Rows(Ordernumber)("priceCredit" & i.ToString()).ToString(), Double) / ((TaxOrZero(DsOutBound.Tables(0).Rows(Ordernumber)("taxpriceCredit" & i.ToString()).ToString()) / 100) + 1)
                                ngaychiTruocThue = DsOutBound.Tables(0).Rows(Ordernumber)("ngayCredit" & i.ToString()).ToString()
                                ngayhoadonchiTruocThue = DsOutBound.Tables(0).Rows(Ordernumber)("ngayhoadonCredit" & i.ToString()).ToString()

                            Catch ex As Exception
                            End Try

                        End If
                    Next
                    ' U receives the pre-tax credit total, and V and W receive the dates of the
                    ' last qualifying credit slot.
                    objsheet.Range("u" & colExcel).Value2 = FormatNumber(TongchiTruocThueOF, 0)
                    objsheet.Range("v" & colExcel).Value2 = ngayhoadonchiTruocThue
                    objsheet.Range("w" & colExcel).Value2 = ngaychiTruocThue
                    'Tong Du Thu Thue (O/F)
                    Dim TongthuThueOF As Double = 0
                    Dim pricedebitThue As Double = 0
                    Dim ngaythuThue As String = Nothing
                    Dim ngayhoadonthuThue As String = Nothing
                    Dim Two_thuThue As New DataSet
                    For i = 1 To 20 Step 1
                        ' Slots are chosen by tax text other than exactly "0", whatever their item
                        ' name. A taxed O/F slot is therefore counted both in Q and here in X.
                        If (DsOutBound.Tables(0).Rows(Ordernumber)("TAXPRICEDEBIT" & i.ToString()).ToString() <> "0") Then
                            Try
                                ' The division comes first, so an empty tax text (which passes the
                                ' <> "0" test but fails conversion) skips the slot whole.
                                TongthuThueOF = TongthuThueOF + CType(DsOutBound.Tables(0).Rows(Ordernumber)("pricedebit" & i.ToString()).ToString(), Double) / ((CType(DsOutBound.Tables(0).Rows(Ordernumber)("taxpricedebit" & i.ToString()).ToString(), Double) / 100) + 1)
                                pricedebitThue = pricedebitThue + CType(DsOutBound.Tables(0).Rows(Ordernumber)("pricedebit" & i.ToString()).ToString(), Double)
                                ngaythuThue = DsOutBound.Tables(0).Rows(Ordernumber)("ngaydebit" & i.ToString()).ToString()
                                ngayhoadonthuThue = DsOutBound.Tables(0).Rows(Ordernumber)("ngayhoadondebit" & i.ToString()).ToString()
                            Catch ex As Exception
                            End Try
                        End If
                    Next
                    ' X is the pre-tax amount of the taxed slots, and Y is their gross minus that
                    ' amount. For example, slots 1100 at 10 and 500 at 0 give X 1,000 and Y 100,
                    ' because the untaxed slot is skipped.
                    objsheet.Range("X" & colExcel).Value2 = FormatNumber(TongthuThueOF, 0)
                    objsheet.Range("Y" & colExcel).Value2 = FormatNumber(pricedebitThue - TongthuThueOF, 0)
                    objsheet.Range("Z" & colExcel).Value2 = ngayhoadonthuThue
                    objsheet.Range("AA" & colExcel).Value2 = ngaythuThue
                    'chi thue
                    Dim TongchiThueOF As Double = 0
                    Dim pricecreditThue As Double = 0
                    Dim ngaychiThue As String = Nothing
                    Dim ngayhoadonchiThue As String = Nothing
                    Dim Two_chiThue As New DataSet
                    For i = 1 To 20 Step 1
                        ' Mirrors the taxed-debit pass for credit slots. AB holds the pre-tax
                        ' amount, AC the tax part, and AD and AE the dates of the last taxed slot.
                        If (DsOutBound.Tables(0).Rows(Ordernumber)("TAXPRICECredit" & i.ToString()).ToString() <> "0") Then
                            Try
                                TongchiThueOF = TongchiThueOF + CType(DsOutBound.Tables(0).Rows(Ordernumber)("priceCredit" & i.ToString()).ToString(), Double) / ((CType(DsOutBound.Tables(0).Rows(Ordernumber)("taxpriceCredit" & i.ToString()).ToString(), Double) / 100) + 1)
                                pricecreditThue = pricecreditThue + CType(DsOutBound.Tables(0).Rows(Ordernumber)("priceCredit" & i.ToString()).ToString(), Double)
                                ngaychiThue = DsOutBound.Tables(0).Rows(Ordernumber)("ngayCredit" & i.ToString()).ToString()
                                ngayhoadonchiThue = DsOutBound.Tables(0).Rows(Ordernumber)("ngayhoadonCredit" & i.ToString()).ToString()
                            Catch ex As Exception
                            End Try
                        End If
                    Next
                    objsheet.Range("ab" & colExcel).Value2 = FormatNumber(TongchiThueOF, 0)
                    objsheet.Range("ac" & colExcel).Value2 = FormatNumber(pricecreditThue - TongchiThueOF, 0)
                    objsheet.Range("ad" & colExcel).Value2 = ngayhoadonchiThue
                    objsheet.Range("ae" & colExcel).Value2 = ngaychiThue
                    'Huong hoa hong
                    'hongct
                    objsheet.Range("AF" & colExcel).Value2 = (DsOutBound.Tables(0).Rows(Ordernumber)("COMCUS").ToString())
                    ' AG is the numeric sum of COMSALE and COMCONGTY. If either value does not
                    ' convert, the cell is left untouched rather than the export stopping.
                    Try
                        objsheet.Range("AG" & colExcel).Value2 = CDbl(DsOutBound.Tables(0).Rows(Ordernumber)("COMSALE").ToString()) + CDbl(DsOutBound.Tables(0).Rows(Ordernumber)("COMCONGTY").ToString())
                    Catch ex As Exception
                    End Try
                    objsheet.Range("AH" & colExcel).Value2 = (DsOutBound.Tables(0).Rows(Ordernumber)("COMSALE").ToString())

                    'ngay o/f 
                    For i = 1 To 20 Step 1
                        ' Columns AI and AJ take the dates of the last debit slot whose item text
                        ' contains "COMMISSION".
                        If (DsOutBound.Tables(0).Rows(Ordernumber)("ITEMSDEBIT" & i.ToString()).ToString() Like "*COMMISSION*") Then
                            objsheet.Range("Ai" & colExcel).Value2 = DsOutBound.Tables(0).Rows(Ordernumber)("ngayDEBIT" & i.ToString()).ToString()
                            objsheet.Range("Aj" & colExcel).Value2 = DsOutBound.Tables(0).Rows(Ordernumber)("ngayhoadonDEBIT" & i.ToString()).ToString()

                        End If
                    Next

                    'ngay credit
                    For i = 1 To 20 Step 1
                        ' Each matching credit slot adds its PRICEcredit value into the cell's
                        ' current content. Several PRICING, HANDLING, BANK or OTHERS CHARGES slots
                        ' therefore pile up in AP, AQ, AT or AU.
                        If (DsOutBound.Tables(0).Rows(Ordernumber)("ITEMScredit" & i.ToString()).ToString() Like "*PRICING*") Then
                            objsheet.Range("AP" & colExcel).Value2 += CType(DsOutBound.Tables(0).Rows(Ordernumber)("PRICEcredit" & i.ToString()).ToString(), String)
                        End If
                        If (DsOutBound.Tables(0).Rows(Ordernumber)("ITEMScredit" & i.ToString()).ToString() Like "*HANDLING*") Then
                            objsheet.Range("AQ" & colExcel).Value2 += CType(DsOutBound.Tables(0).Rows(Ordernumber)("PRICEcredit" & i.ToString()).ToString(), String)
                        End If
                        If (DsOutBound.Tables(0).Rows(Ordernumber)("ITEMScredit" & i.ToString()).ToString() Like "*BANK*") Then
                            objsheet.Range("AT" & colExcel).Value2 += CType(DsOutBound.Tables(0).Rows(Ordernumber)("PRICEcredit" & i.ToString()).ToString(), String)
                        End If
                        If (DsOutBound.Tables(0).Rows(Ordernumber)("ITEMScredit" & i.ToString()).ToString() Like "*OTHERS CHARGES*") Then
                            objsheet.Range("AU" & colExcel).Value2 += CType(DsOutBound.Tables(0).Rows(Ordernumber)("PRICEcredit" & i.ToString()).ToString(), String)
                        End If
                    Next

                    'chenh tong thu tong chi 

                    Dim tt As Double = 0
                    Dim tc As Double = 0
                    'Tao bien luu so USD cua line
                    Dim UsdLine, UsdNonLine, pricetxt, ChiLine, ChiNonLine, priceC As Double
                    'Phan USD KO phai la line 
                    'Chenh tong thu tong chi, hien tai chi luu so usd
                    For ss = 0 To 20 Step 1
                        Try
                            ' Tax amount per slot is quantity × unit price × tigia × tax/100, e.g.
                            ' 2 × 50 × 1 × 10/100 = 10.
                            tt = tt + CType(DsOutBound.Tables(0).Rows(Ordernumber)("quantityDEBIT" & ss.ToString()).ToString(), Double) * CType(DsOutBound.Tables(0).Rows(Ordernumber)("unitpriceDEBIT" & ss.ToString()).ToString(), Double) * CType(DsOutBound.Tables(0).Rows(Ordernumber)("tigiaDEBIT" & ss.ToString()).ToString(), Double) * CType(DsOutBound.Tables(0).Rows(Ordernumber)("TAXPRICEDEBIT" & ss.ToString()).ToString(), Double) / 100
                        Catch ex As Exception
                        End Try
                        Try
                            tc = tc + CType(DsOutBound.Tables(0).Rows(Ordernumber)("quantityCredit" & ss.ToString()).ToString(), Double) * CType(DsOutBound.Tables(0).Rows(Ordernumber)("unitpriceCredit" & ss.ToString()).ToString(), Double) * CType(DsOutBound.Tables(0).Rows(Ordernumber)("tigiaCredit" & ss.ToString()).ToString(), Double) * CType(DsOutBound.Tables(0).Rows(Ordernumber)("TAXPRICECredit" & ss.ToString()).ToString(), Double) / 100

                        Catch ex As Exception
                        End Try
                    Next

                    ' AW is the debit tax minus the credit tax. For example, tt 10 and tc 4 give
                    ' "6".
                    objsheet.Range("AW" & colExcel).Value2 = FormatNumber((tt - tc).ToString(), 0)
                    ' AR is the full debit total minus the full credit total from the earlier slot
                    ' sums.
                    objsheet.Range("Ar" & colExcel).Value2 = FormatNumber((pricedebit - credit).ToString(), 0)
                    Try
                        ' Writing a string that begins with "=" makes Excel store a formula. The
                        ' formula only resolves if the template has a table named Table14 with
                        ' these exact headers. If Excel rejects it, the Catch skips the cell and
                        ' the export continues.
                        objsheet.Range("As" & colExcel).Value2 = "=Table14[[#This Row],[D/ THU O/F BÁN]]-Table14[[#This Row],[CHI O/F MUA]]+Table14[[#This Row],[D/ THU LOCAL BÁN]]-Table14[[#This Row],[CHI LOCAL MUA]]-Table14[[#This Row],[H/ HỒNG KHÁCH]]-Table14[[#This Row],[TIÊN CHARGE]]-Table14[[#This Row],[DƯ/ THIẾU CHARGE THUẾ KHÁCH]]-Table14[[#This Row],[H/ HỒNG LINE]]-Table14[[#This Row],[TiỀN CHARGE]]-Table14[[#This Row],[DƯ/ THIẾU CHARGE THUẾ LINE]]-Table14[[#This Row],[PHÍ PRICING]]-Table14[[#This Row],[PHÍ HANDLE HÀNG]]-Table14[[#This Row],[PHÍ N/ HÀNG]]-Table14[[#This Row],[PHÍ KHÁC ( HQ/ KO HD )]]"
                    Catch ex As Exception
                    End Try

                    Try
                        ' The same formula goes into AV, so AS and AV show the same value for each
                        ' row.
                        objsheet.Range("Av" & colExcel).Value2 = "=Table14[[#This Row],[D/ THU O/F BÁN]]-Table14[[#This Row],[CHI O/F MUA]]+Table14[[#This Row],[D/ THU LOCAL BÁN]]-Table14[[#This Row],[CHI LOCAL MUA]]-Table14[[#This Row],[H/ HỒNG KHÁCH]]-Table14[[#This Row],[TIÊN CHARGE]]-Table14[[#This Row],[DƯ/ THIẾU CHARGE THUẾ KHÁCH]]-Table14[[#This Row],[H/ HỒNG LINE]]-Table14[[#This Row],[TiỀN CHARGE]]-Table14[[#This Row],[DƯ/ THIẾU CHARGE THUẾ LINE]]-Table14[[#This Row],[PHÍ PRICING]]-Table14[[#This Row],[PHÍ HANDLE HÀNG]]-Table14[[#This Row],[PHÍ N/ HÀNG]]-Table14[[#This Row],[PHÍ KHÁC ( HQ/ KO HD )]]"
                    Catch ex As Exception
                    End Try

                    ' Only the exact text "False" selects the first label. "True", an empty value
                    ' or anything else selects the second.
                    objsheet.Range("Ax" & colExcel).Value2 = IIf((DsOutBound.Tables(0).Rows(Ordernumber)("closefile").ToString()) = "False", "CHƯA XONG", "XONG")

                    ' Moves to the next sheet row and the next serial number together.
                    colExcel = colExcel + 1
                    so = so + 1
                Next
            End If

            '     Fill List Report in Excel
            '   --------------------------------------
            Dim tongM, tongI, tongQ, tongR, tongU, tongX, tongY, tongAB, tongAC, tongAF, tongAG, tongAH, tongAK, tongAL, tongAM, tongAP, tongAQ, tongAR, tongAS, tongAT, tongAU, tongAV, tongAW As Double
            Dim row As Integer
            ' Rows 2 through Count+1 are exactly the rows the loop above wrote. Blank cells add as
            ' zero. AK, AL and AM are never written by this method, so their totals come from
            ' whatever the template holds in those rows.
            For row = 2 To DsOutBound.Tables(0).Rows.Count + 1 Step 1
                tongM = tongM + objsheet.Range("m" & row).Value
                tongI = tongI + objsheet.Range("i" & row).Value
                tongQ = tongQ + objsheet.Range("q" & row).Value
                tongR = tongR + objsheet.Range("r" & row).Value
                tongU = tongU + objsheet.Range("u" & row).Value
                tongX = tongX + objsheet.Range("x" & row).Value
                tongY = tongY + objsheet.Range("y" & row).Value
                tongAB = tongAB + objsheet.Range("ab" & row).Value
                tongAC = tongAC + objsheet.Range("ac" & row).Value
                tongAF = tongAF + objsheet.Range("af" & row).Value
                tongAG = tongAG + objsheet.Range("ag" & row).Value
                tongAH = tongAH + objsheet.Range("ah" & row).Value
                tongAK = tongAK + objsheet.Range("ak" & row).Value
                tongAL = tongAL + objsheet.Range("al" & row).Value
                tongAM = tongAM + objsheet.Range("am" & row).Value
                tongAP = tongAP + objsheet.Range("ap" & row).Value
                tongAQ = tongAQ + objsheet.Range("aq" & row).Value
                tongAR = tongAR + objsheet.Range("ar" & row).Value
                tongAS = tongAS + objsheet.Range("as" & row).Value
                tongAT = tongAT + objsheet.Range("at" & row).Value
                tongAU = tongAU + objsheet.Range("au" & row).Value
                tongAV = tongAV + objsheet.Range("av" & row).Value
                tongAW = tongAW + objsheet.Range("aw" & row).Value
            Next
            Dim sumrow As Integer
            ' The totals row sits right under the last data row. For example, three records occupy
            ' rows 2 to 4, so the totals go in row 5.
            sumrow = DsOutBound.Tables(0).Rows.Count + 2
            objsheet.Range("h" & sumrow).Value2 = "Sum"
            objsheet.Range("m" & sumrow).Value2 = tongM
            objsheet.Range("i" & sumrow).Value2 = tongI
            objsheet.Range("q" & sumrow).Value2 = tongQ
            objsheet.Range("r" & sumrow).Value2 = tongR
            ' U, X, AB, AC and AW totals are written as grouped text with no decimals. The other
            ' totals are written as raw numbers.
            objsheet.Range("u" & sumrow).Value2 = FormatNumber(tongU, 0)
            objsheet.Range("x" & sumrow).Value2 = FormatNumber(tongX, 0)
            objsheet.Range("y" & sumrow).Value2 = tongY
            objsheet.Range("ab" & sumrow).Value2 = FormatNumber(tongAB, 0)
            objsheet.Range("ac" & sumrow).Value2 = FormatNumber(tongAC, 0)
            objsheet.Range("af" & sumrow).Value2 = tongAF
            objsheet.Range("ag" & sumrow).Value2 = tongAG
            objsheet.Range("ah" & sumrow).Value2 = tongAH
            objsheet.Range("ak" & sumrow).Value2 = tongAK
            objsheet.Range("al" & sumrow).Value2 = tongAL
            objsheet.Range("am" & sumrow).Value2 = tongAM
            objsheet.Range("ap" & sumrow).Value2 = tongAP
            objsheet.Range("aq" & sumrow).Value2 = tongAQ
            objsheet.Range("ar" & sumrow).Value2 = tongAR
            objsheet.Range("as" & sumrow).Value2 = tongAS
            objsheet.Range("at" & sumrow).Value2 = tongAT
            objsheet.Range("au" & sumrow).Value2 = tongAU
            objsheet.Range("av" & sumrow).Value2 = tongAV
            objsheet.Range("aw" & sumrow).Value2 = FormatNumber(tongAW, 0)

            ' The file name ends with the date and time down to the second.
            objbook.SaveAs(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\ReportOutbound_" & strUserName.ToString() & "_" & Now.ToString("yyyyMMddHHmmss") & ".xls", , , , , , Excel.XlSaveAsAccessMode.xlExclusive)
        Catch ex As Exception
            ' Any failure inside the Try ends up here, including a missing template, a failed
            ' query or a failed save. The user sees the fixed text first.
            MsgBox("Không xuất được file excel" & vbCrLf & " Tắt chương trình Excel nếu đang mở và chạy lại chừơng trình ")
            ' Inside a Catch block, Err holds the exception just caught, so this shows its
            ' description.
            MsgBox(Err.Description)
        Finally
            ' Runs after both success and failure, including the early Return, so the Excel
            ' instance opened here is shut down each time the method ends. The saved copy stays on
            ' disk.
            If ShowExcel IsNot Nothing Then ShowExcel.Quit()
        End Try
    End Sub
#End Region

End Class

' Exports outbound shipments whose house bill contains the text in txtHBL into a copy of the
' ReportOutbound.xls template, one sheet row per shipment from row 2, then appends a totals row
' and saves the workbook in the user's Personal folder. Button1_Click_1 does all of it. It reads
' matching Outbound records with ReadDataSet, looks up each record's customer and its first
' phieuthu and phieuchi rows by mblmawb, and folds up to 20 numbered debit and credit charge slots
' into per-column figures. The totals pass reads back the cells the row loop wrote, so it must run
' after that loop. Excel is quit in the Finally block whether or not the save succeeds.
Imports Excel = Microsoft.Office.Interop.Excel
Partial Public Class frmreportOutbound
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes cells by fixed column letters, so the template's column layout and this method must
    ''' change together. Most per-slot conversions sit in their own empty Try blocks. A slot that
    ''' does not convert adds nothing, and the export goes on. Any other exception jumps to the
    ''' outer Catch, and nothing is saved.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim oExcel As Excel.Application
        Try
            Dim strColumsAlphabet() As String = New String() _
       {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", _
       "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"}
            ' A new Excel instance is made for each click and made visible while the sheet is
            ' filled. The Finally block quits it again, even after a successful save.
            oExcel = New Excel.Application
            oExcel.Visible = True
            Dim oBooks As Excel.Workbooks
            Dim oBook As Excel._Workbook
            Dim oSheets As Excel.Sheets
            Dim oSheet As Excel._Worksheet
            Dim oRng As Excel.Range
            'Create new instance of Excel application for 
            'each export procedure

            Dim dsOut As New DataSet


            oBooks = oExcel.Workbooks
            Dim filename As String
            ' The template is opened in place and never saved over, because SaveAs later writes
            ' the filled copy to a new path.
            filename = StartupPath & "\ReportOutbound.xls"
            oBook = oBooks.Open(filename)
            oSheets = oBook.Worksheets
            ' Interop collections are 1-based, so index 1 is the workbook's first worksheet.
            oSheet = CType(oSheets(1), Microsoft.Office.Interop.Excel._Worksheet)
            If oSheet Is Nothing Then
                oExcel.Quit()
                Exit Sub
            End If


            Dim index As Integer = 9
            Dim phattrienColum As Integer = 11
            Dim columcuoi As Integer = phattrienColum
            Dim sobl As Integer = 0
            Dim email_line As String = ""
            Dim Direct_Line As String = ""
            Dim ds As New DataSet
            Dim ttcode As Integer = 9
            ' vrow is the sheet row being written. Row 1 is left to the template's headings, so
            ' data starts at row 2, and the totals code later relies on this.
            Dim vrow As Integer = 2
            Dim dsOutbound As New DataSet
            Dim so As Integer = 0
            ' sott is the running number written to column A. It counts from 1 no matter which
            ' record order the query returns.
            Dim sott As Integer = 1
            Dim tongcont As Double = 0
            Dim tongkg, tongkhoi As Double
            tongkg = 0
            tongkhoi = 0
            Dim dscus = New DataSet
            ' support sum
            Dim sql_customer As String = "select * from Outbound where hblhawb like '%" & Me.txtHBL.Text.Replace("'", "''") & "%' and continued=1  "
            dsOutbound = ReadDataSet(sql_customer)
            ' With no matching records the row loop is skipped. The totals and the save still run,
            ' so the sum row lands at row 2 with zero totals.
            If dsOutbound.Tables(0).Rows.Count > 0 Then
                For so = 0 To dsOutbound.Tables(0).Rows.Count - 1
                    'take a value to import here
                    ' New row and value
                    oSheet.Range("a" & vrow).Value2 = sott
                    oSheet.Range("b" & vrow).Value2 = dsOutbound.Tables(0).Rows(so).Item("salecode").ToString
                    oSheet.Range("c" & vrow).Value2 = dsOutbound.Tables(0).Rows(so).Item("mblmawb").ToString
                    oSheet.Range("d" & vrow).Value2 = dsOutbound.Tables(0).Rows(so).Item("mblcarrier").ToString
                    ' Column E gets the company of the customer whose id equals customerIDDebit1.
                    ' If no customer matches, E keeps whatever the template has there.
                    Dim strcuexpDebit As String = " select * from customer where customer_id='" & dsOutbound.Tables(0).Rows(so).Item("customerIDDebit1").ToString.Replace("'", "''") & "'"
                    Dim dsexpCus = ReadDataSet(strcuexpDebit)
                    If dsexpCus.Tables(0).Rows.Count > 0 Then
                        oSheet.Range("e" & vrow).Value2 = dsexpCus.Tables(0).Rows(0).Item("company").ToString
                    End If
                    ' F joins the two ports with a hyphen. Two blank ports give just "-".
                    oSheet.Range("F" & vrow).Value2 = dsOutbound.Tables(0).Rows(so).Item("POL").ToString & "-" & dsOutbound.Tables(0).Rows(so).Item("POD").ToString


                    ' Builds the cargo text from three quantity/type pairs plus weight and volume.
                    ' A part whose text is exactly "0" is dropped. For example, tongsoluong 2,
                    ' loai "40HC", the other two quantities 0 with blank types, tongkg 1500 and
                    ' tongkhoi 0 give "2x40HC" followed by spaces and "1500 KGS". A blank quantity
                    ' is not "0", so it still prints "x".
                    oSheet.Range("g" & vrow).Value2 = IIf(dsOutbound.Tables(0).Rows(so).Item("tongsoluong").ToString = "0", "", dsOutbound.Tables(0).Rows(so).Item("tongsoluong").ToString & "x") + "" + _
                                                                               dsOutbound.Tables(0).Rows(so).Item("loai").ToString + " " + IIf(dsOutbound.Tables(0).Rows(so).Item("tongsoluong1").ToString = "0", "", dsOutbound.Tables(0).Rows(so).Item("tongsoluong1").ToString & "x") + "" + _
                                                                             dsOutbound.Tables(0).Rows(so).Item("loai1").ToString + " " + IIf(dsOutbound.Tables(0).Rows(so).Item("tongsoluong2").ToString = "0", "", dsOutbound.Tables(0).Rows(so).Item("tongsoluong2").ToString & "x") + "" + dsOutbound.Tables(0).Rows(so).Item("loai2").ToString + " " + _
                                                                            IIf(dsOutbound.Tables(0).Rows(so).Item("tongkg").ToString = "0", "", dsOutbound.Tables(0).Rows(so).Item("tongkg").ToString & " KGS") + " " + _
                                                                             IIf(dsOutbound.Tables(0).Rows(so).Item("tongkhoi").ToString = "0", "", dsOutbound.Tables(0).Rows(so).Item("tongkhoi").ToString & " CBM")
                    oSheet.Range("h" & vrow).Value2 = dsOutbound.Tables(0).Rows(so).Item("shippingline").ToString
                    Dim tongpricedebit As Double = 0
                    ' Sums pricedebit1 to pricedebit20. CDbl throws on blank or non-numeric text,
                    ' and the empty Catch skips that slot. For example, slots "100", "" and "50"
                    ' give 150.
                    For i2 As Integer = 1 To 20
                        Try
                            tongpricedebit = tongpricedebit + CDbl(dsOutbound.Tables(0).Rows(so).Item("pricedebit" & i2.ToString).ToString)
                        Catch ex As Exception
                        End Try
                    Next
                    ' Writes text such as "$1,250", because FormatNumber with 0 digits rounds and
                    ' inserts group separators, and "$" is prepended. The later difference in AR
                    ' uses tongpricedebit itself, not this cell.
                    oSheet.Range("i" & vrow).Value2 = "$" + FormatNumber(tongpricedebit, 0).ToString
                    ' update tab invoice
                    Dim dsthu As New DataSet
                    ' Receipts are matched on the master bill (mblmawb), not the house bill. Only
                    ' the first returned row fills J to L, so with several receipts the choice
                    ' depends on the database's row order.
                    Dim strthu As String = " select * from phieuthu where billno='" & dsOutbound.Tables(0).Rows(so).Item("mblmawb").ToString.Replace("'", "''") & "' and continued=1 "
                    dsthu = ReadDataSet(strthu)
                    If dsthu.Tables(0).Rows.Count > 0 Then
                        oSheet.Range("j" & vrow).Value2 = dsthu.Tables(0).Rows(0).Item("ngay").ToString
                        oSheet.Range("k" & vrow).Value2 = dsthu.Tables(0).Rows(0).Item("pttt").ToString
                        oSheet.Range("l" & vrow).Value2 = dsthu.Tables(0).Rows(0).Item("bank").ToString
                    End If
                    ' This is the credit counterpart of the debit sum. Its total goes to M and is
                    ' also used for AR.
                    Dim tongpricecredit As Double = 0
                    For i2 As Integer = 1 To 20
                        Try
                            tongpricecredit = tongpricecredit + CDbl(dsOutbound.Tables(0).Rows(so).Item("pricecredit" & i2.ToString).ToString)
                        Catch ex As Exception
                        End Try
                    Next
                    oSheet.Range("m" & vrow).Value2 = "$" + FormatNumber(tongpricecredit, 0).ToString
                    ' update tab invoice
                    Dim dschi As New DataSet
                    ' Payments are matched on mblmawb like the receipts above, and only the first
                    ' row fills N to P.
                    Dim strchi As String = " select * from phieuchi where billno='" & dsOutbound.Tables(0).Rows(so).Item("mblmawb").ToString.Replace("'", "''") & "' and continued=1 "
                    dschi = ReadDataSet(strchi)
                    If dschi.Tables(0).Rows.Count > 0 Then
                        oSheet.Range("n" & vrow).Value2 = dschi.Tables(0).Rows(0).Item("ngay").ToString
                        oSheet.Range("o" & vrow).Value2 = dschi.Tables(0).Rows(0).Item("pttt").ToString
                        oSheet.Range("p" & vrow).Value2 = dschi.Tables(0).Rows(0).Item("bank").ToString
                    End If
                    'tab of freight
                    ' thu o/f
                    Dim tthuof, tongthuof, taxthuof As Double
                    tthuof = 0
                    tongthuof = 0
                    Dim dsthuof As New DataSet
                    Dim ngaythuof As String = Nothing, billthuof As String = Nothing
                    ' Only debit slots whose item text contains "O/F" or "A/F" are counted. The
                    ' item test sits outside the Try, so an error reading an item column goes to
                    ' the outer Catch.
                    For sothu As Integer = 1 To 20

                        If dsOutbound.Tables(0).Rows(so).Item("itemsdebit" & sothu.ToString).ToString Like "*O/F*" Or dsOutbound.Tables(0).Rows(so).Item("itemsdebit" & sothu.ToString).ToString Like "*A/F*" Then
                            Try
                                tthuof = tthuof + CDbl(dsOutbound.Tables(0).Rows(so).Item("pricedebit" & sothu.ToString).ToString)
                                ' Each O/F or A/F debit slot is split into net and tax as price /
                                ' (tax / 100 + 1). For example, a price of 110 at 10 tax gives 100
                                ' net, and the remaining 10 goes to column R. The gross is added
                                ' before the net, so a slot whose non-blank tax does not parse still
                                ' counts in full toward R. A blank tax counts as zero.
                                tongthuof = tongthuof + CDbl(dsOutbound.Tables(0).Rows(so).Item("pricedebit" & sothu.ToString).ToString) / (TaxOrZero(dsOutbound.Tables(0).Rows(so).Item("taxpricedebit" & sothu.ToString).ToString) / 100 + 1)
                                ' The date and invoice-date strings are overwritten on each
                                ' matching slot, so S and T show the last matching slot, not the
                                ' first.
                                ngaythuof = dsOutbound.Tables(0).Rows(so).Item("ngaydebit" & sothu.ToString).ToString
                                billthuof = dsOutbound.Tables(0).Rows(so).Item("ngayhoadondebit" & sothu.ToString).ToString
                            Catch ex As Exception
                            End Try
                        End If
                    Next
                    ' Q is the net amount without tax. In the existing example of 110 at 10 tax, Q
                    ' gets 100.
                    oSheet.Range("q" & vrow).Value2 = FormatNumber(tongthuof, 0).ToString
                    ' R is the tax part, found as gross minus net, so it also takes in any
                    ' rounding. Both Q and R are written as formatted text.
                    oSheet.Range("r" & vrow).Value2 = FormatNumber(tthuof - tongthuof, 0).ToString
                    oSheet.Range("s" & vrow).Value2 = billthuof
                    oSheet.Range("t" & vrow).Value2 = ngaythuof
                    '' chi o/f
                    Dim tongchi, tongchiSale, tongchiof, ftongchiof, taxchiof As Double
                    tongchi = 0
                    tongchiof = 0
                    Dim dsChiof As New DataSet
                    Dim billchiof As String = Nothing, ngaychiof As String = Nothing
                    ' This mirrors the debit O/F loop for credit slots. Only the net total
                    ' tongchiof is written, to U, and no tax column is filled for this side.
                    For sothu As Integer = 1 To 20

                        If dsOutbound.Tables(0).Rows(so).Item("itemsCredit" & sothu.ToString).ToString Like "*O/F*" Or dsOutbound.Tables(0).Rows(so).Item("itemsCredit" & sothu.ToString).ToString Like "*A/F*" Then
                            Try
                                tongchi = tongchi + CDbl(dsOutbound.Tables(0).Rows(so).Item("priceCredit" & sothu.ToString).ToString)
                                ' Same net split as the debit side. For example, a credit price of
                                ' 220 at tax 10 adds 220 / 1.1 = 200 to U.
                                tongchiof = tongchiof + CDbl(dsOutbound.Tables(0).Rows(so).Item("priceCredit" & sothu.ToString).ToString) / (TaxOrZero(dsOutbound.Tables(0).Rows(so).Item("taxpriceCredit" & sothu.ToString).ToString) / 100 + 1)
                                ngaychiof = dsOutbound.Tables(0).Rows(so).Item("ngayCredit" & sothu.ToString).ToString
                                billchiof = dsOutbound.Tables(0).Rows(so).Item("ngayhoadonCredit" & sothu.ToString).ToString
                            Catch ex As Exception
                            End Try
                        End If

                    Next
                    ' V and W take the last matching credit slot's invoice date and date, as the
                    ' debit side does.
                    oSheet.Range("u" & vrow).Value2 = FormatNumber(tongchiof, 0).ToString
                    oSheet.Range("v" & vrow).Value2 = billchiof
                    oSheet.Range("w" & vrow).Value2 = ngaychiof

                    Dim tongthulocal, tongthulocalfixtax, taxthulocal, ftongthulocal As Double
                    tongthulocal = 0
                    tongthulocalfixtax = 0
                    Dim dsthulocal As New DataSet
                    Dim billthulocal As String = Nothing, ngaythulocal As String = Nothing
                    ' The local block picks slots by tax alone, so an O/F slot with non-zero tax
                    ' is counted here as well as in Q and R.
                    For sothu As Integer = 1 To 20

                        ' A slot is taken when its tax text is anything but "0". A blank tax
                        ' passes this test, but CDbl("") then throws before either sum is updated,
                        ' so the slot is skipped whole.
                        If dsOutbound.Tables(0).Rows(so).Item("TAXPRICEDEBIT" & sothu.ToString).ToString <> "0" Then
                            Try
                                ' The net is added before the gross. If either conversion fails,
                                ' neither total changes, so X and Y stay consistent. For example,
                                ' 220 at tax 10 gives 200 in X and 20 in Y.
                                tongthulocalfixtax = tongthulocalfixtax + CDbl(dsOutbound.Tables(0).Rows(so).Item("pricedebit" & sothu.ToString).ToString) / (CDbl(dsOutbound.Tables(0).Rows(so).Item("taxpricedebit" & sothu.ToString).ToString) / 100 + 1)
                                tongthulocal = tongthulocal + CDbl(dsOutbound.Tables(0).Rows(so).Item("pricedebit" & sothu.ToString).ToString)
                                ngaythulocal = dsOutbound.Tables(0).Rows(so).Item("ngaydebit" & sothu.ToString).ToString
                                billthulocal = dsOutbound.Tables(0).Rows(so).Item("ngayhoadondebit" & sothu.ToString).ToString
                            Catch ex As Exception
                            End Try
                        End If

                    Next
                    ' X holds the net of taxed debit slots and Y the tax, worked out as gross
                    ' minus net.
                    oSheet.Range("X" & vrow).Value2 = FormatNumber(tongthulocalfixtax, 0).ToString
                    oSheet.Range("Y" & vrow).Value2 = FormatNumber(tongthulocal - tongthulocalfixtax, 0).ToString
                    oSheet.Range("Z" & vrow).Value2 = billthulocal
                    oSheet.Range("AA" & vrow).Value2 = ngaythulocal
                    Dim tongchilocal, tongchilocalfixtax, taxchilocal, ftongchilocal, tongchiSalelocal As Double
                    tongchilocal = 0
                    tongchilocalfixtax = 0
                    Dim dschilocal As New DataSet
                    Dim billchilocal As String = Nothing, ngaychilocal As String = Nothing
                    ' Credit counterpart of the taxed-slot block, feeding AB (net), AC (tax), AD
                    ' and AE. Its skip rules are the same as on the debit side.
                    For sothu As Integer = 1 To 20

                        If dsOutbound.Tables(0).Rows(so).Item("TAXPRICECredit" & sothu.ToString).ToString <> "0" Then
                            Try
                                tongchilocalfixtax = tongchilocalfixtax + CDbl(dsOutbound.Tables(0).Rows(so).Item("priceCredit" & sothu.ToString).ToString) / (CDbl(dsOutbound.Tables(0).Rows(so).Item("taxpriceCredit" & sothu.ToString).ToString) / 100 + 1)
                                tongchilocal = tongchilocal + CDbl(dsOutbound.Tables(0).Rows(so).Item("priceCredit" & sothu.ToString).ToString)
                                ngaychilocal = dsOutbound.Tables(0).Rows(so).Item("ngayCredit" & sothu.ToString).ToString
                                billchilocal = dsOutbound.Tables(0).Rows(so).Item("ngayhoadonCredit" & sothu.ToString).ToString
                            Catch ex As Exception
                            End Try
                        End If
                    Next
                    oSheet.Range("ab" & vrow).Value2 = FormatNumber(tongchilocalfixtax, 0).ToString
                    oSheet.Range("ac" & vrow).Value2 = FormatNumber(tongchilocal - tongchilocalfixtax, 0).ToString
                    oSheet.Range("ad" & vrow).Value2 = billchilocal
                    oSheet.Range("ae" & vrow).Value2 = ngaychilocal
                    oSheet.Range("AF" & vrow).Value2 = dsOutbound.Tables(0).Rows(so).Item("COMCUS").ToString
                    ' AG gets COMSALE plus COMCONGTY only when both convert. If either fails, AG
                    ' keeps the template's content, while AF and AH are still written as raw text.
                    Try

                        oSheet.Range("AG" & vrow).Value2 = CDbl(dsOutbound.Tables(0).Rows(so).Item("COMSALE").ToString) + _
                                                        CDbl(dsOutbound.Tables(0).Rows(so).Item("COMCONGTY").ToString)
                    Catch ex As Exception
                    End Try

                    oSheet.Range("AH" & vrow).Value2 = dsOutbound.Tables(0).Rows(so).Item("COMSALE").ToString
                    ' Only dates are taken from debit slots whose item contains "COMMISSION". With
                    ' several matches, AI and AJ end up with the last one.
                    For i2 As Integer = 1 To 20
                        If dsOutbound.Tables(0).Rows(so).Item("ITEMSDEBIT" & i2.ToString).ToString Like "*COMMISSION*" Then
                            oSheet.Range("Ai" & vrow).Value2 = dsOutbound.Tables(0).Rows(so).Item("ngayDEBIT" & i2.ToString).ToString
                            oSheet.Range("Aj" & vrow).Value2 = dsOutbound.Tables(0).Rows(so).Item("ngayhoadonDEBIT" & i2.ToString).ToString
                        End If
                    Next

                    ' PHÍ PRICING 
                    Dim rngtongphi As Excel.Range


                    ' Credit charges are sorted into fee columns by item text: PRICING to AP,
                    ' HANDLING to AQ, BANK to AT and OTHERS CHARGES to AU. The tests are
                    ' independent, so an item holding two keywords lands in both columns.
                    For i2 As Integer = 1 To 20
                        If dsOutbound.Tables(0).Rows(so).Item("ITEMScredit" & i2.ToString).ToString Like "*PRICING*" Then
                            rngtongphi = oSheet.Range("AP" & vrow)
                            ' Reads the cell back and adds the slot's price to it, so several
                            ' matching slots in one record accumulate in the same cell.
                            rngtongphi.Value2 = rngtongphi.Value2 + dsOutbound.Tables(0).Rows(so).Item("PRICEcredit" & i2.ToString).ToString
                        End If
                        If dsOutbound.Tables(0).Rows(so).Item("ITEMScredit" & i2.ToString).ToString Like "*HANDLING*" Then
                            rngtongphi = oSheet.Range("AQ" & vrow)
                            rngtongphi.Value2 = rngtongphi.Value2 + dsOutbound.Tables(0).Rows(so).Item("PRICEcredit" & i2.ToString).ToString
                        End If

                        If dsOutbound.Tables(0).Rows(so).Item("ITEMScredit" & i2.ToString).ToString Like "*BANK*" Then
                            rngtongphi = oSheet.Range("AT" & vrow)
                            rngtongphi.Value2 = rngtongphi.Value2 + dsOutbound.Tables(0).Rows(so).Item("PRICEcredit" & i2.ToString).ToString
                        End If
                        If dsOutbound.Tables(0).Rows(so).Item("ITEMScredit" & i2.ToString).ToString Like "*OTHERS CHARGES*" Then
                            rngtongphi = oSheet.Range("AU" & vrow)
                            rngtongphi.Value2 = rngtongphi.Value2 + dsOutbound.Tables(0).Rows(so).Item("PRICEcredit" & i2.ToString).ToString
                        End If
                    Next

                    ' tinh tong line 
                    ' tab of line
                    Dim tlineof, tongtlineof As Double
                    tlineof = 0
                    tongtlineof = 0
                    ' Starts at slot 0 as well as 1 to 20. A slot that does not convert is skipped
                    ' by its own Try, so the debit and credit sides fail independently.
                    For i2 As Integer = 0 To 20
                        Try
                            ' The tax amount of a slot is quantity × unit price × rate (tigia) ×
                            ' tax / 100. For example, 2 × 100 × 1 × 10 / 100 = 20.
                            tlineof = tlineof + CDbl(dsOutbound.Tables(0).Rows(so).Item("quantityDEBIT" & i2.ToString).ToString) *
                            CDbl(dsOutbound.Tables(0).Rows(so).Item("unitpriceDEBIT" & i2.ToString).ToString) *
                            CDbl(dsOutbound.Tables(0).Rows(so).Item("tigiaDEBIT" & i2.ToString).ToString) * CDbl(dsOutbound.Tables(0).Rows(so).Item("TAXPRICEDEBIT" & i2.ToString).ToString) / 100
                        Catch ex As Exception
                        End Try
                        Try
                            tongtlineof = tongtlineof + CDbl(dsOutbound.Tables(0).Rows(so).Item("quantityCredit" & i2.ToString).ToString) *
                            CDbl(dsOutbound.Tables(0).Rows(so).Item("unitpriceCredit" & i2.ToString).ToString) *
                            CDbl(dsOutbound.Tables(0).Rows(so).Item("tigiaCredit" & i2.ToString).ToString) * CDbl(dsOutbound.Tables(0).Rows(so).Item("TAXPRICECredit" & i2.ToString).ToString) / 100
                        Catch ex As Exception
                        End Try
                    Next
                    ' AW is debit tax minus credit tax, rounded to whole units as formatted text.
                    oSheet.Range("AW" & vrow).Value2 = FormatNumber((tlineof - tongtlineof).ToString, 0)
                    oSheet.Range("Ar" & vrow).Value2 = FormatNumber((tongpricedebit - tongpricecredit).ToString, 0)

                    Try
                        ' Writes a structured-reference formula, so the template must hold a table
                        ' named Table14 with these exact column headers. If Excel rejects the
                        ' formula, the empty Catch leaves AS unset for that row.
                        oSheet.Range("As" & vrow).Value2 = "=Table14[[#This Row],[D/ THU O/F BÁN]]-Table14[[#This Row],[CHI O/F MUA]]+Table14[[#This Row],[D/ THU LOCAL BÁN]]-Table14[[#This Row],[CHI LOCAL MUA]]-Table14[[#This Row],[H/ HỒNG KHÁCH]]-Table14[[#This Row],[TIÊN CHARGE]]" & _
                            "-Table14[[#This Row],[DƯ/ THIẾU CHARGE THUẾ KHÁCH]]-Table14[[#This Row],[H/ HỒNG LINE]]-Table14[[#This Row],[TiỀN CHARGE]]-Table14[[#This Row],[DƯ/ THIẾU CHARGE THUẾ LINE]]-Table14[[#This Row],[PHÍ PRICING]]-Table14[[#This Row],[PHÍ HANDLE HÀNG]]-Table14[[#This Row],[PHÍ N/ HÀNG]]-Table14[[#This Row],[PHÍ KHÁC ( HQ/ KO HD )]]"
                    Catch ex As Exception
                    End Try
                    Try
                        ' AV gets the same formula as AS, so both cells show the same computed
                        ' result.
                        oSheet.Range("Av" & vrow).Value2 = "=Table14[[#This Row],[D/ THU O/F BÁN]]-Table14[[#This Row],[CHI O/F MUA]]+Table14[[#This Row],[D/ THU LOCAL BÁN]]-Table14[[#This Row],[CHI LOCAL MUA]]-Table14[[#This Row],[H/ HỒNG KHÁCH]]-Table14[[#This Row],[TIÊN CHARGE]]" & _
                            "-Table14[[#This Row],[DƯ/ THIẾU CHARGE THUẾ KHÁCH]]-Table14[[#This Row],[H/ HỒNG LINE]]-Table14[[#This Row],[TiỀN CHARGE]]-Table14[[#This Row],[DƯ/ THIẾU CHARGE THUẾ LINE]]-Table14[[#This Row],[PHÍ PRICING]]-Table14[[#This Row],[PHÍ HANDLE HÀNG]]-Table14[[#This Row],[PHÍ N/ HÀNG]]-Table14[[#This Row],[PHÍ KHÁC ( HQ/ KO HD )]]"
                    Catch ex As Exception
                    End Try
                    ' status
                    oSheet.Range("Ax" & vrow).Value2 = IIf(dsOutbound.Tables(0).Rows(so).Item("closefile").ToString = "False", "CHƯA XONG", "XONG")
                    'end
                    vrow = vrow + 1
                    sott = sott + 1
                Next
            End If
            ' sum
            Dim ghtphi, ghi, girongloi, A, TPHI, tpgldi, tpglden, tongfre, tongoc, tongrong, thuocthanhtoan, hdlocal, tongthuoc As Double
            Dim tongAL, tongAM, tongAP, tongAQ, tongAR, tongAS, tongAT, tongAU, tongAV, tongAW As Double
            Dim dong As Integer
            ' Goes over exactly the rows the loop filled, 2 to count + 1. Empty cells come back as
            ' Nothing and add zero.
            For dong = 2 To dsOutbound.Tables(0).Rows.Count + 1
                ghtphi = ghtphi + oSheet.Range("m" & dong).Value
                ghi = ghi + oSheet.Range("i" & dong).Value
                girongloi = girongloi + oSheet.Range("q" & dong).Value
                A = A + oSheet.Range("r" & dong).Value

                TPHI = TPHI + oSheet.Range("u" & dong).Value
                tpgldi = tpgldi + oSheet.Range("x" & dong).Value
                tpglden = tpglden + oSheet.Range("y" & dong).Value
                tongfre = tongfre + oSheet.Range("ab" & dong).Value


                tongoc = tongoc + oSheet.Range("ac" & dong).Value
                tongrong = tongrong + oSheet.Range("af" & dong).Value
                thuocthanhtoan = thuocthanhtoan + oSheet.Range("ag" & dong).Value
                hdlocal = hdlocal + oSheet.Range("ah" & dong).Value

                ' Columns AK, AL and AM are not written by the row loop, so their totals come from
                ' whatever the template already holds in those rows.
                tongthuoc = tongthuoc + oSheet.Range("ak" & dong).Value
                tongAL = tongAL + oSheet.Range("al" & dong).Value
                tongAM = tongAM + oSheet.Range("am" & dong).Value

                tongAP = tongAP + oSheet.Range("ap" & dong).Value
                tongAQ = tongAQ + oSheet.Range("aq" & dong).Value
                tongAR = tongAR + oSheet.Range("ar" & dong).Value
                tongAS = tongAS + oSheet.Range("as" & dong).Value
                tongAT = tongAT + oSheet.Range("at" & dong).Value

                tongAU = tongAU + oSheet.Range("au" & dong).Value
                tongAV = tongAV + oSheet.Range("av" & dong).Value
                tongAW = tongAW + oSheet.Range("aw" & dong).Value

            Next
            Dim vrowsum As Integer
            ' The sum row sits right below the last data row. For example, 5 records fill rows 2
            ' to 6, and the totals go on row 7.
            vrowsum = dsOutbound.Tables(0).Rows.Count + 2
            ' The "Sum" label goes in column H, just left of the first totalled column, I.
            oSheet.Range("h" & vrowsum).Value2 = "Sum"
            oSheet.Range("m" & vrowsum).Value2 = ghtphi
            oSheet.Range("i" & vrowsum).Value2 = ghi
            oSheet.Range("q" & vrowsum).Value2 = girongloi
            oSheet.Range("r" & vrowsum).Value2 = A
            ' Only U, X, AB, AC and AW totals pass through FormatNumber and become rounded text.
            ' The other totals are written as plain numbers.
            oSheet.Range("u" & vrowsum).Value2 = FormatNumber(TPHI, 0)
            oSheet.Range("x" & vrowsum).Value2 = FormatNumber(tpgldi, 0)
            oSheet.Range("y" & vrowsum).Value2 = tpglden
            oSheet.Range("ab" & vrowsum).Value2 = FormatNumber(tongfre, 0)
            oSheet.Range("ac" & vrowsum).Value2 = FormatNumber(tongoc, 0)
            oSheet.Range("af" & vrowsum).Value2 = tongrong

            oSheet.Range("ag" & vrowsum).Value2 = thuocthanhtoan
            oSheet.Range("ah" & vrowsum).Value2 = hdlocal
            oSheet.Range("ak" & vrowsum).Value2 = tongthuoc

            oSheet.Range("al" & vrowsum).Value2 = tongAL
            oSheet.Range("am" & vrowsum).Value2 = tongAM

            oSheet.Range("ap" & vrowsum).Value2 = tongAP
            oSheet.Range("aq" & vrowsum).Value2 = tongAQ
            oSheet.Range("ar" & vrowsum).Value2 = tongAR
            oSheet.Range("as" & vrowsum).Value2 = tongAS
            oSheet.Range("at" & vrowsum).Value2 = tongAT
            oSheet.Range("au" & vrowsum).Value2 = tongAU
            oSheet.Range("av" & vrowsum).Value2 = tongAV
            oSheet.Range("aw" & vrowsum).Value2 = FormatNumber(tongAW, 0)

            ' The file name ends with the date and time down to the second.
            filename = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & "\ReportOutbound_" & _
            Variable.strUserName.ToString & "_" & Now.ToString("yyyyMMddHHmmss") & ".xls"
            ' xlExclusive is passed as the access mode for the saved copy. The timestamped name
            ' keeps each export from overwriting an earlier one, except two exports by one user
            ' within the same second.
            oBook.SaveAs(filename, , , , , , Excel.XlSaveAsAccessMode.xlExclusive)

        Catch ex As Exception
            ' Reached for any exception not swallowed by the inner Try blocks, including a failed
            ' open or save. The Finally block still quits Excel afterwards.
            MsgBox("Không xuất được file excel" + vbCrLf & " Tắt chương trình Excel nếu đang mở và chạy lại chừơng trình ")

            ' A second box shows the error text from the VB Err object.
            MsgBox(Err.Description)

        Finally
            'cleanup
            If oExcel IsNot Nothing Then oExcel.Quit()

        End Try

    End Sub

End Class

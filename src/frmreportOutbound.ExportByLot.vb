' Fills an Excel outbound report for one lot. Button2_Click opens the ReportOutbound.xls template
' from the startup folder in a visible Excel instance and reads every continued Outbound record
' whose ref contains the lot text. It writes one sheet row per record, starting at row 2. For each
' record it looks up the customer company and the first matching receipt and payment rows, and
' folds the 20 numbered debit and credit slots into totals, freight and taxed nets, fees and
' dates. It then reads the written cells back to build a Sum row below them, saves a copy under My
' Documents and quits Excel in the Finally block.
Partial Public Class frmreportOutbound
    Inherits System.Windows.Forms.Form

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim i As Integer
        Dim xldapp As Excel.Application
        ' The Try covers the whole export, so any exception ends it through the Catch. Finally
        ' quits Excel on every path, including after a successful save, so the saved copy is the
        ' only lasting output.
        Try
            Dim xc() As String = {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"}
            xldapp = New Excel.Application

            ' Excel is shown while the rows are filled, so the user can watch the sheet being
            ' written.
            xldapp.Visible = True

            Dim xldSheet As Excel._Worksheet
            Dim infilePath As String

            Dim Sql As String
            Dim bRow As Integer
            Dim i1 As Integer

            Dim rows1 As Integer
            Dim rownumber As Integer
            Dim startrow As Integer
            Dim SMAWB As String
            Dim nav_Load As String
            Dim dsCus As System.Data.DataSet
            Dim sno As Integer

            Dim xlWorkBook As Excel._Workbook
            Dim xlWorkBooks As Excel.Workbooks

            Dim exl_Sheets As Excel.Sheets
            Dim sumcom As Double
            Dim sumtong, sumamount As Double
            Dim sql11 As String
            Dim temp2 As Integer
            Dim ds, dss As System.Data.DataSet
            Dim ngayhoadon, ngayhd, ngayIcom, note, ngaycv, ngayhdcv, ngaydv, ngayhddv As String

            ds = New System.Data.DataSet
            xlWorkBooks = xldapp.Workbooks
            ' Only the template is opened here. The result goes to a new file through SaveAs at
            ' the end, so the template on disk is not overwritten.
            infilePath = Option_Renamed.StartupPath & "\ReportOutbound.xls"
            xlWorkBook = xlWorkBooks.Open(infilePath)
            exl_Sheets = xlWorkBook.Worksheets
            xldSheet = exl_Sheets.Item(1)

            ' With no first worksheet there is nowhere to write, so Excel is closed before
            ' leaving. Finally would also call Quit on this path.
            If xldSheet Is Nothing Then
                xldapp.Quit()
                Exit Sub
            End If


            rows1 = 9
            rownumber = 11
            startrow = rownumber
            i1 = 0
            SMAWB = ""
            nav_Load = ""
            dsCus = New System.Data.DataSet
            bRow = 9
            ' i is the sheet row being written. Data starts at row 2, and i moves down one row per
            ' Outbound record, independent of rownumber.
            i = 2
            ds = New Data.DataSet
            rownumber = 0
            sno = 1
            sumcom = 0
            sumtong = 0
            sumamount = 0

            dss = New Data.DataSet
            ' The pattern matches any ref that contains the typed text, so an empty box matches
            ' every continued record with a non-null ref. Single quotes are doubled so a quote in
            ' the text stays inside the SQL string literal.
            Sql = "select * from Outbound where ref like '%" & Me.txtLot.Text.Replace("'", "''") & "%' and continued=1  "
            ds = ReadDataSet(Sql)
            If ds.Tables(0).Rows.Count > 0 Then
                For rownumber = 0 To ds.Tables(0).Rows.Count - 1
                    ngayhoadon = "" : ngayhd = "" : ngayIcom = "" : note = "" : ngaycv = "" : ngayhdcv = "" : ngaydv = "" : ngayhddv = ""
                    xldSheet.Range("a" & i).Value2 = sno
                    xldSheet.Range("b" & i).Value2 = ds.Tables(0).Rows(rownumber).Item("salecode").ToString
                    xldSheet.Range("c" & i).Value2 = ds.Tables(0).Rows(rownumber).Item("mblmawb").ToString
                    xldSheet.Range("d" & i).Value2 = ds.Tables(0).Rows(rownumber).Item("mblcarrier").ToString
                    ' The customer is found through customerIDDebit1. Only the first returned row
                    ' is used, and with no match column E is left as the template had it.
                    Sql = " select * from customer where customer_id='" & ds.Tables(0).Rows(rownumber).Item("customerIDDebit1").ToString.Replace("'", "''") & "'"
                    dss = ReadDataSet(Sql)

                    If dss.Tables(0).Rows.Count > 0 Then
                        xldSheet.Range("e" & i).Value2 = dss.Tables(0).Rows(0).Item("company").ToString
                    End If

                    xldSheet.Range("F" & i).Value2 = ds.Tables(0).Rows(rownumber).Item("POL").ToString & "-" & ds.Tables(0).Rows(rownumber).Item("POD").ToString
                    ' Builds one cargo text from three count/type pairs plus weight and volume. A
                    ' count of "0" drops its "Nx" prefix, but its type text is still appended. For
                    ' example, tongsoluong 2, loai 40HC, tongsoluong1 0, loai1 20GP, tongkg 500
                    ' and tongkhoi 0 give "2x40HC 20GP  500 KGS ". A zero weight or volume leaves
                    ' only its separating space.
                    xldSheet.Range("g" & i).Value2 = IIf(ds.Tables(0).Rows(rownumber).Item("tongsoluong").ToString = "0", "", ds.Tables(0).Rows(rownumber).Item("tongsoluong").ToString & "x") + "" + ds.Tables(0).Rows(rownumber).Item("loai").ToString + " " + IIf(ds.Tables(0).Rows(rownumber).Item("tongsoluong1").ToString = "0", "", ds.Tables(0).Rows(rownumber).Item("tongsoluong1").ToString & "x") + "" + ds.Tables(0).Rows(rownumber).Item("loai1").ToString + " " + IIf(ds.Tables(0).Rows(rownumber).Item("tongsoluong2").ToString = "0", "", ds.Tables(0).Rows(rownumber).Item("tongsoluong2").ToString & "x") + "" + ds.Tables(0).Rows(rownumber).Item("loai2").ToString + " " + IIf(ds.Tables(0).Rows(rownumber).Item("tongkg").ToString = "0", "", ds.Tables(0).Rows(rownumber).Item("tongkg").ToString & " KGS") + " " + IIf(ds.Tables(0).Rows(rownumber).Item("tongkhoi").ToString = "0", "", ds.Tables(0).Rows(rownumber).Item("tongkhoi").ToString & " CBM")
                    xldSheet.Range("h" & i).Value2 = ds.Tables(0).Rows(rownumber).Item("shippingline").ToString
                    Dim sopt As Double = 0
                    ' Sums pricedebit1 to pricedebit20. A slot that is blank or not numeric makes
                    ' CDbl throw, and the empty Catch skips it, so it adds nothing. For example,
                    ' 1000, 500 and a blank give 1500.
                    For i1 = 1 To 20
                        Try

                            sopt = sopt + CDbl(ds.Tables(0).Rows(rownumber).Item("pricedebit" & i1.ToString).ToString)
                        Catch ex As Exception

                        End Try

                    Next
                    ' FormatNumber rounds to whole units and adds group separators, so 1500.4
                    ' becomes "$1,500". The cell gets text, not a number.
                    xldSheet.Range("i" & i).Value2 = "$" & FormatNumber(sopt, 0).ToString
                    Dim dt = New System.Data.DataSet
                    ' The receipt is matched on the record's mblmawb. Only the first continued row
                    ' supplies the date, payment and bank columns J to L. With no match they stay
                    ' as the template had them.
                    sql11 = " select * from phieuthu where billno='" & ds.Tables(0).Rows(rownumber).Item("mblmawb").ToString.Replace("'", "''") & "' and continued=1 "
                    dt = ReadDataSet(sql11)
                    If dt.Tables(0).Rows.Count > 0 Then
                        xldSheet.Range("j" & i).Value2 = dt.Tables(0).Rows(0).Item("ngay").ToString
                        xldSheet.Range("k" & i).Value2 = dt.Tables(0).Rows(0).Item("pttt").ToString
                        xldSheet.Range("l" & i).Value2 = dt.Tables(0).Rows(0).Item("bank").ToString

                    End If
                    Dim sopc As Double = 0
                    ' This is the same summation as the debit loop, over pricecredit1 to
                    ' pricecredit20. The total goes to M, and it is also reused for column AR.
                    For i1 = 1 To 20
                        Try

                            sopc = sopc + CDbl(ds.Tables(0).Rows(rownumber).Item("pricecredit" & i1.ToString).ToString)
                        Catch ex As Exception

                        End Try

                    Next

                    xldSheet.Range("m" & i).Value2 = "$" & FormatNumber(sopc, 0).ToString

                    Dim dtpc = New System.Data.DataSet
                    ' Payments are matched the same way as receipts, by billno equal to mblmawb,
                    ' and feed columns N to P from the first row.
                    Dim Sql22 = " select * from phieuchi where billno='" & ds.Tables(0).Rows(rownumber).Item("mblmawb").ToString.Replace("'", "''") & "' and continued=1 "
                    dtpc = ReadDataSet(Sql22)
                    If dtpc.Tables(0).Rows.Count > 0 Then
                        xldSheet.Range("n" & i).Value2 = dtpc.Tables(0).Rows(0).Item("ngay").ToString
                        xldSheet.Range("o" & i).Value2 = dtpc.Tables(0).Rows(0).Item("pttt").ToString
                        xldSheet.Range("p" & i).Value2 = dtpc.Tables(0).Rows(0).Item("bank").ToString

                    End If

                    Dim containsD As Double = 0
                    Dim containsC As Double = 0
                    Dim dpril As New System.Data.DataSet
                    For i1 = 1 To 20
                        ' Only lines whose item text contains "O/F" or "A/F" count here. containsD
                        ' keeps the gross price and containsC removes tax as price / (tax/100 +
                        ' 1). For example, 110 at 10% gives 100 net, so R shows 10. A blank tax
                        ' counts as zero. When several slots match, the dates come from the last one.
                        If ds.Tables(0).Rows(rownumber).Item("itemsdebit" & i1.ToString).ToString Like "*O/F*" Or ds.Tables(0).Rows(rownumber).Item("itemsdebit" & i1.ToString).ToString Like "*A/F*" Then
                            Try
                                containsD = containsD + CDbl(ds.Tables(0).Rows(rownumber).Item("pricedebit" & i1.ToString).ToString)
                                containsC = containsC + CDbl(ds.Tables(0).Rows(rownumber).Item("pricedebit" & i1.ToString).ToString) / (TaxOrZero(ds.Tables(0).Rows(rownumber).Item("taxpricedebit" & i1.ToString).ToString) / 100 + 1)
                                ngayhoadon = ds.Tables(0).Rows(rownumber).Item("ngaydebit" & i1.ToString).ToString
                                ngayhd = ds.Tables(0).Rows(rownumber).Item("ngayhoadondebit" & i1.ToString).ToString
                            Catch ex As Exception
                            End Try
                        End If

                    Next

                    ' Q gets the net and R gets the tax part, both rounded separately. S receives
                    ' ngayhd, the invoice-date field, and T receives ngayhoadon, the slot date, so
                    ' the order differs from the variable names.
                    xldSheet.Range("q" & i).Value2 = FormatNumber(containsC, 0).ToString
                    xldSheet.Range("r" & i).Value2 = FormatNumber(containsD - containsC, 0).ToString
                    xldSheet.Range("s" & i).Value2 = ngayhd
                    xldSheet.Range("t" & i).Value2 = ngayhoadon



                    Dim containsC1 As Double = 0
                    Dim sumtong1 As Double = 0
                    Dim TKL = New System.Data.DataSet
                    For i1 = 1 To 20

                        ' This is the bought-side freight net, worked the same way as Q. The
                        ' invoice date and date come from the last matching slot.
                        If ds.Tables(0).Rows(rownumber).Item("itemsCredit" & i1.ToString).ToString Like "*O/F*" Or ds.Tables(0).Rows(rownumber).Item("itemsCredit" & i1.ToString).ToString Like "*A/F*" Then
                            Try
                                containsC1 = containsC1 + CDbl(ds.Tables(0).Rows(rownumber).Item("priceCredit" & i1.ToString).ToString)
                                sumtong1 = sumtong1 + CDbl(ds.Tables(0).Rows(rownumber).Item("priceCredit" & i1.ToString).ToString) / (TaxOrZero(ds.Tables(0).Rows(rownumber).Item("taxpriceCredit" & i1.ToString).ToString) / 100 + 1)
                                ngayIcom = ds.Tables(0).Rows(rownumber).Item("ngayCredit" & i1.ToString).ToString
                                note = ds.Tables(0).Rows(rownumber).Item("ngayhoadonCredit" & i1.ToString).ToString
                            Catch ex As Exception
                            End Try
                        End If


                    Next

                    ' Only the net freight cost is written. V gets the credit slot's invoice-date
                    ' field held in note, and W gets its date held in ngayIcom.
                    xldSheet.Range("u" & i).Value2 = FormatNumber(sumtong1, 0).ToString
                    xldSheet.Range("v" & i).Value2 = note
                    xldSheet.Range("w" & i).Value2 = ngayIcom

                    Dim containsC2 As Double = 0
                    Dim sumtong2 As Double = 0
                    Dim t1 = New System.Data.DataSet
                    ' Counts every debit slot whose tax text is not exactly "0", whatever its
                    ' item. A blank tax passes this test, but CDbl then throws and the slot is
                    ' skipped, so only numeric non-zero taxes add. For example, a price of 220 at
                    ' tax 10 gives 200 net in X and 20 tax in Y. The dates come from the last slot
                    ' that converted.
                    For i1 = 1 To 20

                        If ds.Tables(0).Rows(rownumber).Item("TAXPRICEDEBIT" & i1.ToString).ToString <> "0" Then
                            Try
                                sumtong2 = sumtong2 + CDbl(ds.Tables(0).Rows(rownumber).Item("pricedebit" & i1.ToString).ToString) / (CDbl(ds.Tables(0).Rows(rownumber).Item("taxpricedebit" & i1.ToString).ToString) / 100 + 1)
                                containsC2 = containsC2 + CDbl(ds.Tables(0).Rows(rownumber).Item("pricedebit" & i1.ToString).ToString)
                                ngaycv = ds.Tables(0).Rows(rownumber).Item("ngaydebit" & i1.ToString).ToString
                                ngayhdcv = ds.Tables(0).Rows(rownumber).Item("ngayhoadondebit" & i1.ToString).ToString
                            Catch ex As Exception
                            End Try

                        End If


                    Next

                    xldSheet.Range("X" & i).Value2 = FormatNumber(sumtong2, 0).ToString
                    xldSheet.Range("Y" & i).Value2 = FormatNumber(containsC2 - sumtong2, 0).ToString
                    xldSheet.Range("Z" & i).Value2 = ngayhdcv
                    xldSheet.Range("AA" & i).Value2 = ngaycv


                    Dim containsC3 As Double = 0
                    Dim sumtong3 As Double = 0
                    Dim ttt = New System.Data.DataSet
                    ' Mirrors the debit tax loop for the credit slots. AB gets the net, AC the tax
                    ' part, AD the invoice date and AE the date of the last taxed slot.
                    For i1 = 1 To 20

                        If ds.Tables(0).Rows(rownumber).Item("TAXPRICECredit" & i1.ToString).ToString <> "0" Then
                            Try
                                sumtong3 = sumtong3 + CDbl(ds.Tables(0).Rows(rownumber).Item("priceCredit" & i1.ToString).ToString) / (CDbl(ds.Tables(0).Rows(rownumber).Item("taxpriceCredit" & i1.ToString).ToString) / 100 + 1)
                                containsC3 = containsC3 + CDbl(ds.Tables(0).Rows(rownumber).Item("priceCredit" & i1.ToString).ToString)
                                ngaydv = ds.Tables(0).Rows(rownumber).Item("ngayCredit" & i1.ToString).ToString
                                ngayhddv = ds.Tables(0).Rows(rownumber).Item("ngayhoadonCredit" & i1.ToString).ToString
                            Catch ex As Exception

                            End Try


                        End If


                    Next

                    xldSheet.Range("ab" & i).Value2 = FormatNumber(sumtong3, 0).ToString
                    xldSheet.Range("ac" & i).Value2 = FormatNumber(containsC3 - sumtong3, 0).ToString
                    xldSheet.Range("ad" & i).Value2 = ngayhddv
                    xldSheet.Range("ae" & i).Value2 = ngaydv

                    xldSheet.Range("AF" & i).Value2 = ds.Tables(0).Rows(rownumber).Item("COMCUS").ToString
                    Try
                        ' AG is COMSALE plus COMCONGTY. If either field is not numeric, CDbl
                        ' throws and AG keeps its template value.
                        xldSheet.Range("AG" & i).Value2 = CDbl(ds.Tables(0).Rows(rownumber).Item("COMSALE").ToString) + CDbl(ds.Tables(0).Rows(rownumber).Item("COMCONGTY").ToString)
                    Catch ex As Exception
                    End Try
                    xldSheet.Range("AH" & i).Value2 = ds.Tables(0).Rows(rownumber).Item("COMSALE").ToString
                    ' Every debit slot whose item contains COMMISSION overwrites AI and AJ, so the
                    ' dates shown belong to the last matching slot.
                    For i1 = 1 To 20

                        If ds.Tables(0).Rows(rownumber).Item("ITEMSDEBIT" & i1.ToString).ToString Like "*COMMISSION*" Then


                            xldSheet.Range("Ai" & i).Value2 = ds.Tables(0).Rows(rownumber).Item("ngayDEBIT" & i1.ToString).ToString
                            xldSheet.Range("Aj" & i).Value2 = ds.Tables(0).Rows(rownumber).Item("ngayhoadonDEBIT" & i1.ToString).ToString

                        End If

                    Next

                    ' Credit slots are sorted into fee columns by item text: PRICING to AP,
                    ' HANDLING to AQ, BANK to AT and OTHERS CHARGES to AU. Each match is added
                    ' onto what the cell already holds, so several matching slots end up in one
                    ' cell. One slot can match more than one test.
                    For i1 = 1 To 20

                        If ds.Tables(0).Rows(rownumber).Item("ITEMScredit" & i1.ToString).ToString Like "*PRICING*" Then
                            xldSheet.Range("AP" & i).Value2 += ds.Tables(0).Rows(rownumber).Item("PRICEcredit" & i1.ToString).ToString


                        End If


                        If ds.Tables(0).Rows(rownumber).Item("ITEMScredit" & i1.ToString).ToString Like "*HANDLING*" Then
                            xldSheet.Range("AQ" & i).Value2 += ds.Tables(0).Rows(rownumber).Item("PRICEcredit" & i1.ToString).ToString

                        End If


                        If ds.Tables(0).Rows(rownumber).Item("ITEMScredit" & i1.ToString).ToString Like "*BANK*" Then
                            xldSheet.Range("AT" & i).Value2 += ds.Tables(0).Rows(rownumber).Item("PRICEcredit" & i1.ToString).ToString

                        End If

                        If ds.Tables(0).Rows(rownumber).Item("ITEMScredit" & i1.ToString).ToString Like "*OTHERS CHARGES*" Then
                            xldSheet.Range("AU" & i).Value2 += ds.Tables(0).Rows(rownumber).Item("PRICEcredit" & i1.ToString).ToString

                        End If

                    Next

                    Dim sdg As Double = 0
                    Dim ssp As Double = 0
                    ' Adds up the tax amount per slot as quantity × unitprice × tigia × tax / 100,
                    ' for debit into sdg and credit into ssp. For example, 2 × 50 × 23000 × 10 /
                    ' 100 gives 230000. Index 0 is tried as well. Any slot whose lookup or
                    ' conversion throws is skipped on its own side only.
                    For temp2 = 0 To 20
                        Try
                            sdg += CDbl(ds.Tables(0).Rows(rownumber).Item("quantityDEBIT" & temp2.ToString).ToString) * CDbl(ds.Tables(0).Rows(rownumber).Item("unitpriceDEBIT" & temp2.ToString).ToString) * CDbl(ds.Tables(0).Rows(rownumber).Item("tigiaDEBIT" & temp2.ToString).ToString) * CDbl(ds.Tables(0).Rows(rownumber).Item("TAXPRICEDEBIT" & temp2.ToString).ToString) / 100
                        Catch ex As Exception
                        End Try
                        Try
                            ssp += CDbl(ds.Tables(0).Rows(rownumber).Item("quantityCredit" & temp2.ToString).ToString) * CDbl(ds.Tables(0).Rows(rownumber).Item("unitpriceCredit" & temp2.ToString).ToString) * CDbl(ds.Tables(0).Rows(rownumber).Item("tigiaCredit" & temp2.ToString).ToString) * CDbl(ds.Tables(0).Rows(rownumber).Item("TAXPRICECredit" & temp2.ToString).ToString) / 100
                        Catch ex As Exception
                        End Try

                    Next
                    ' AW is the debit tax amount minus the credit tax amount, rounded to whole
                    ' units.
                    xldSheet.Range("AW" & i).Value2 = FormatNumber((sdg - ssp).ToString, 0)
                    ' AR is the debit total minus the credit total from the first two slot loops.
                    ' For example, 1500 − 1200 gives 300.
                    xldSheet.Range("Ar" & i).Value2 = FormatNumber((sopt - sopc).ToString, 0)

                    Try
                        ' AS and AV get the same structured-reference formula. It only works if
                        ' the sheet holds a table named Table14 with those exact column headers.
                        ' If Excel rejects the formula, the empty Catch leaves the cell untouched
                        ' and the export goes on.
                        xldSheet.Range("As" & i).Value2 = "=Table14[[#This Row],[D/ THU O/F BÁN]]-Table14[[#This Row],[CHI O/F MUA]]+Table14[[#This Row],[D/ THU LOCAL BÁN]]-Table14[[#This Row],[CHI LOCAL MUA]]-Table14[[#This Row],[H/ HỒNG KHÁCH]]-Table14[[#This Row],[TIÊN CHARGE]]-Table14[[#This Row],[DƯ/ THIẾU CHARGE THUẾ KHÁCH]]-Table14[[#This Row],[H/ HỒNG LINE]]-Table14[[#This Row],[TiỀN CHARGE]]-Table14[[#This Row],[DƯ/ THIẾU CHARGE THUẾ LINE]]-Table14[[#This Row],[PHÍ PRICING]]-Table14[[#This Row],[PHÍ HANDLE HÀNG]]-Table14[[#This Row],[PHÍ N/ HÀNG]]-Table14[[#This Row],[PHÍ KHÁC ( HQ/ KO HD )]]"
                    Catch ex As Exception
                    End Try
                    Try
                        xldSheet.Range("Av" & i).Value2 = "=Table14[[#This Row],[D/ THU O/F BÁN]]-Table14[[#This Row],[CHI O/F MUA]]+Table14[[#This Row],[D/ THU LOCAL BÁN]]-Table14[[#This Row],[CHI LOCAL MUA]]-Table14[[#This Row],[H/ HỒNG KHÁCH]]-Table14[[#This Row],[TIÊN CHARGE]]-Table14[[#This Row],[DƯ/ THIẾU CHARGE THUẾ KHÁCH]]-Table14[[#This Row],[H/ HỒNG LINE]]-Table14[[#This Row],[TiỀN CHARGE]]-Table14[[#This Row],[DƯ/ THIẾU CHARGE THUẾ LINE]]-Table14[[#This Row],[PHÍ PRICING]]-Table14[[#This Row],[PHÍ HANDLE HÀNG]]-Table14[[#This Row],[PHÍ N/ HÀNG]]-Table14[[#This Row],[PHÍ KHÁC ( HQ/ KO HD )]]"
                    Catch ex As Exception
                    End Try

                    ' Only the exact text "False" gives the first label. True, blank or a null
                    ' closefile all give the second.
                    xldSheet.Range("Ax" & i).Value2 = IIf(ds.Tables(0).Rows(rownumber).Item("closefile").ToString = "False", "CHƯA XONG", "XONG")
                    i = i + 1

                    sno = sno + 1
                Next
            End If
            Dim makq As Integer
            Dim sumpt, sumphongbi1, sumtongall, sumtonghh1, sumclgm, sumclg, sumclll, sumabh, sumhhltx, sumphkhach, sumclgtx, sumhhl, sumphbl, sumphpksh, sumphkhac, sumphph, sumphnh, sumphpricing, sumphbank, sumclphpks, sumphkhactt, sumlvhd, sumlggop As Double
            ' Reads back the written rows, 2 through count + 1, and sums selected columns by their
            ' cell values. This sum includes the AS and AV formula results and the template's AK,
            ' AL and AM cells. With no records the loop does not run and the Sum row gets zeros.
            For makq = 2 To ds.Tables(0).Rows.Count + 1

                sumpt = sumpt + xldSheet.Range("m" & makq).Value
                sumphongbi1 = sumphongbi1 + xldSheet.Range("i" & makq).Value
                sumtongall = sumtongall + xldSheet.Range("q" & makq).Value
                sumtonghh1 = sumtonghh1 + xldSheet.Range("r" & makq).Value
                sumclgm = sumclgm + xldSheet.Range("u" & makq).Value
                sumclg = sumclg + xldSheet.Range("x" & makq).Value
                sumclll = sumclll + xldSheet.Range("y" & makq).Value
                sumabh = sumabh + xldSheet.Range("ab" & makq).Value
                sumhhltx = sumhhltx + xldSheet.Range("ac" & makq).Value
                sumphkhach = sumphkhach + xldSheet.Range("af" & makq).Value
                sumclgtx = sumclgtx + xldSheet.Range("ag" & makq).Value
                sumhhl = sumhhl + xldSheet.Range("ah" & makq).Value
                sumphbl = sumphbl + xldSheet.Range("ak" & makq).Value
                sumphpksh = sumphpksh + xldSheet.Range("al" & makq).Value
                sumphkhac = sumphkhac + xldSheet.Range("am" & makq).Value
                sumphph = sumphph + xldSheet.Range("ap" & makq).Value
                sumphnh = sumphnh + xldSheet.Range("aq" & makq).Value
                sumphpricing = sumphpricing + xldSheet.Range("ar" & makq).Value
                sumphbank = sumphbank + xldSheet.Range("as" & makq).Value
                sumclphpks = sumclphpks + xldSheet.Range("at" & makq).Value
                sumphkhactt = sumphkhactt + xldSheet.Range("au" & makq).Value
                sumlvhd = sumlvhd + xldSheet.Range("av" & makq).Value
                sumlggop = sumlggop + xldSheet.Range("aw" & makq).Value
            Next
            Dim sumrow As Integer
            ' The Sum row sits directly below the last data row. For example, 3 records fill rows
            ' 2 to 4, so the Sum row is row 5.
            sumrow = ds.Tables(0).Rows.Count + 2
            xldSheet.Range("h" & sumrow).Value2 = "Sum"
            xldSheet.Range("m" & sumrow).Value2 = sumpt
            xldSheet.Range("i" & sumrow).Value2 = sumphongbi1
            xldSheet.Range("q" & sumrow).Value2 = sumtongall
            xldSheet.Range("r" & sumrow).Value2 = sumtonghh1
            ' Some totals go through FormatNumber and are written as rounded text. The others are
            ' written as plain Double values.
            xldSheet.Range("u" & sumrow).Value2 = FormatNumber(sumclgm, 0)
            xldSheet.Range("x" & sumrow).Value2 = FormatNumber(sumclg, 0)
            xldSheet.Range("y" & sumrow).Value2 = sumclll
            xldSheet.Range("ab" & sumrow).Value2 = FormatNumber(sumabh, 0)
            xldSheet.Range("ac" & sumrow).Value2 = FormatNumber(sumhhltx, 0)
            xldSheet.Range("af" & sumrow).Value2 = sumphkhach
            xldSheet.Range("ag" & sumrow).Value2 = sumclgtx
            xldSheet.Range("ah" & sumrow).Value2 = sumhhl
            xldSheet.Range("ak" & sumrow).Value2 = sumphbl
            xldSheet.Range("al" & sumrow).Value2 = sumphpksh
            xldSheet.Range("am" & sumrow).Value2 = sumphkhac
            xldSheet.Range("ap" & sumrow).Value2 = sumphph
            xldSheet.Range("aq" & sumrow).Value2 = sumphnh
            xldSheet.Range("ar" & sumrow).Value2 = sumphpricing
            xldSheet.Range("as" & sumrow).Value2 = sumphbank
            xldSheet.Range("at" & sumrow).Value2 = sumclphpks
            xldSheet.Range("au" & sumrow).Value2 = sumphkhactt
            xldSheet.Range("av" & sumrow).Value2 = sumlvhd
            xldSheet.Range("aw" & sumrow).Value2 = FormatNumber(sumlggop, 0)

            ' The file name ends with the date and time down to the second.
            xlWorkBook.SaveAs(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) + "\ReportOutbound" & "_" & Variable.strUserName.ToString & "_" & Now.ToString("yyyyMMddHHmmss") & ".xls", AccessMode:=Excel.XlSaveAsAccessMode.xlExclusive)

        Catch ex As Exception
            ' Any failure shows a fixed message, then a second box with Err.Description, and
            ' leaves. Finally still quits Excel, and nothing is saved.
            MsgBox("Không xuất được file excel" + vbCrLf & " Tắt chương trình Excel nếu đang mở và chạy lại chừơng trình ")
            MsgBox(Err.Description)
            Exit Sub
        Finally
            If xldapp IsNot Nothing Then
                xldapp.Quit()
            End If
        End Try
    End Sub


End Class

' Builds an export VAT invoice in a Crystal Reports layout and shows it in the form's viewer. It
' does all of this from the form's Load handler. The handler reads the invoice joined to its
' active detail rows, picks the draft or final .rpt from the startup folder, and writes header,
' customer, line-item and total text straight into named text objects of rptDocument. The line
' amounts are summed into tt, and that sum drives the VAT figure, the payable total and the amount
' in words, so the item slots must be filled before the totals. A separate ADODB read on strconn
' supplies the account number from the option table. Only after every field is set is the document
' handed to CrystalReportViewer1, and gTaxInvoiceID has to hold the invoice id before the form
' loads.
Imports ADODB
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmPrintVAT_Xuatkhau
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the export VAT invoice layout for gTaxInvoiceID: header fields, the customer block, up
    ''' to nine line items, totals with VAT, the amount in words and the company bank account, and
    ''' then shows it in the viewer. Any exception stops the fill and is only reported by message.
    ''' </summary>
    Private Sub frmPrintVAT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Everything from the first query to the viewer assignment runs inside this one Try. A
        ' failure at any step stops the fill there, skips the remaining fields and the viewer
        ' assignment, and raises a single message.
        Try
            ' Day, SaleName, CustomerName and the other TextObject locals are typed, so assigning
            ' a ReportObject to them narrows it and throws if the named layout object is not a
            ' text object. The Object locals further down skip that cast and fail later, at the
            ' late-bound Text assignment, if the object has no Text member.
            Dim Day As TextObject
            Dim Month As Object
            Dim Year As Object
            Dim SaleName As TextObject
            Dim CustomerName As TextObject
            Dim Address As TextObject
            Dim CustomerTaxCode As TextObject
            Dim PaymentMode As TextObject
            Dim TotalMoney As TextObject
            ' sVATArr holds the customer tax code, one character per element, and it is assigned
            ' only inside the customer block.
            Dim sVATArr() As Char
            ' sTax receives the numeric VAT percentage from the first detail row, not the VATShow
            ' text that is printed in txtvat.
            Dim sTax As Double
            Dim i As Integer
            Dim j As Integer
            Dim k As Integer
            Dim VAT As TextObject
            Dim stxt As TextObject
            Dim sSQL As String
            Dim sSQLCustomer As String
            Dim sReportName As String
            Dim sReportPath As String
            Dim txtTig As TextObject
            Dim tieuchi1 As TextObject
            Dim tudongy As TextObject

            ' tg carries the exchange rate as text into FormatNumber for the rate box. It starts
            ' as "1", so an invoice whose rows all read "1" prints that value.
            Dim tg As String
            Dim dstg As DataSet
            ' dl ends up holding the invoice joined to its active detail rows, one row per printed
            ' line in STT order, and every header field below also reads from its first row.
            Dim dl As New DataSet
            ' ds holds the single invoice-to-customer row, used only for the customer block and
            ' the tax-code characters.
            Dim ds As New DataSet

            ' Quotes in gTaxInvoiceID are doubled so the id stays inside the SQL string literal.
            ' ORDER BY STT fixes which detail row lands in which printed slot.
            sSQL = " select taxinvoice.*, taxdetail.* from taxinvoice left join taxdetail on taxinvoice.taxinvoiceid=taxdetail.taxinvoiceid " & _
                    "where taxinvoice.taxinvoiceid= '" & Replace(gTaxInvoiceID, "'", "''") & "' and taxdetail.continued=1 order by STT "

            ' Only Tables(0) of the returned DataSet is read, here and for the other queries; a
            ' result with no table at that index throws into the outer Catch.
            dl = ReadDataSet(sSQL)

            ' The condition taxdetail.continued = 1 drops invoices that have no active detail
            ' rows. For those, the form shows no report and no message.
            If dl.Tables(0).Rows.Count > 0 Then
                ' The draft checkbox picks the draft layout. Both .rpt files have to sit in the
                ' application's startup folder.
                If chkDraft.Checked Then
                    sReportName = "ReportVATr-xuatkhau"
                Else
                    sReportName = "ReportVAT-xuatkhau"
                End If
                ' Application.StartupPath has no trailing backslash, so one is added between the
                ' folder and the file name; for the draft the path ends in
                ' \ReportVATr-xuatkhau.rpt.
                sReportPath = Application.StartupPath & "\" & sReportName & ".rpt"
                ' Without the layout file the user is told the expected path and nothing else is
                ' loaded.
                If Not System.IO.File.Exists(sReportPath) Then
                    ' The message joins a fixed label, a line break and the full expected path, so
                    ' the user sees exactly which file was looked for.
                    DisplayMessage(True, "Không có file Report:" & vbCrLf & sReportPath, "", 48)
                    ' Leaving here also skips the customer query and rptDocument.Load, so nothing
                    ' is loaded into rptDocument on this call.
                    Exit Sub
                End If
                ' The layout must be loaded before any ReportObjects lookup. Every object below is
                ' found by name, and a name missing from the layout throws into the outer Catch,
                ' so no report is shown.
                rptDocument.Load(sReportPath)

                ' Left join on customer_id: an invoice with no matching customer still returns one
                ' row. DBNull.ToString gives "", so the name, address and tax code then print
                ' empty.
                sSQLCustomer = "select englishname,taxcode,address,sotaikhoan from taxinvoice left join customer on taxinvoice.customer_id=customer.customer_id where taxinvoice.taxinvoiceid= '" & Replace(gTaxInvoiceID, "'", "''") & "'"

                ' This second query runs only after the layout has loaded, and it filters on the
                ' same escaped gTaxInvoiceID as the first query.
                ds = ReadDataSet(sSQLCustomer)


                ' Customer fields are filled only when the invoice row exists; otherwise the
                ' layout's default text stays.
                If ds.Tables(0).Rows.Count > 0 Then
                    ' Setting Text on a layout object changes only the document loaded in memory;
                    ' the .rpt file on disk is not written.
                    CustomerName = rptDocument.ReportDefinition.ReportObjects.Item("txttenkhachhang")
                    CustomerName.Text = ds.Tables(0).Rows(0)("englishname").ToString
                    Address = rptDocument.ReportDefinition.ReportObjects.Item("txtdiachikhachhang")
                    Address.Text = ds.Tables(0).Rows(0)("address").ToString
                    ' Any failure finding or filling txtsotaikhoan is ignored, so a layout without
                    ' that object still prints the rest of the customer block.
                    Try
                        ' The customer's own sotaikhoan column is printed here, while the account
                        ' later written to txtstk comes from the option table, so the two account
                        ' numbers have different sources.
                        Dim address1 As Object = rptDocument.ReportDefinition.ReportObjects.Item("txtsotaikhoan")
                        address1.Text = ds.Tables(0).Rows(0)("sotaikhoan").ToString
                    Catch ex As Exception

                    End Try
                    ' The tax code is split into one character per report object n1, n2, and so
                    ' on. For example, "12345" fills n1 to n5 with "1" to "5". The layout needs at
                    ' least as many n objects as the code has characters. An empty code gives a
                    ' zero-length array, and the loops then touch nothing.
                    sVATArr = ds.Tables(0).Rows(0).Item("taxcode").ToString.ToCharArray
                    ' For a ten-character code the loop runs with i from 0 to 9 and writes n1 to
                    ' n10.
                    For i = 0 To sVATArr.Length - 1
                        ' In VB, & binds more loosely than +, so "n" & i + 1 means "n" & (i + 1);
                        ' for i = 0 the name is n1, not n01.
                        CustomerTaxCode = rptDocument.ReportDefinition.ReportObjects.Item("n" & i + 1)
                        ' Each character goes in as a one-character string, so a separator such as
                        ' a dash in the stored code takes an n slot of its own.
                        CustomerTaxCode.Text = sVATArr(i).ToString
                    Next
                End If

                ' Relies on sVATArr having been set above, so it needs the customer query to have
                ' returned a row. Only n1 up to the code's length are switched; any further n
                ' objects keep the layout's own setting.
                If chkShowMST.Checked Then
                    ' chkShowMST is read at this point only, so its state while the form loads
                    ' decides whether the characters print.
                    For i = 0 To sVATArr.Length - 1
                        ' EnableSuppress = False lets each character object print with the
                        ' character written above.
                        rptDocument.ReportDefinition.ReportObjects.Item("n" & i + 1).ObjectFormat.EnableSuppress = False
                    Next
                Else
                    For i = 0 To sVATArr.Length - 1
                        ' Suppressed objects still carry their characters; only their printing is
                        ' turned off.
                        rptDocument.ReportDefinition.ReportObjects.Item("n" & i + 1).ObjectFormat.EnableSuppress = True
                    Next

                End If

                ' txthinhthucthanhtoan receives the methodpayment text unchanged.
                PaymentMode = rptDocument.ReportDefinition.ReportObjects.Item("txthinhthucthanhtoan")
                ' Every detail row repeats the taxinvoice columns through the join, so
                ' invoice-level values are taken from the first row.
                PaymentMode.Text = dl.Tables(0).Rows(0)("methodpayment").ToString

                ' txtngay, txtthang and txtnam each parse dateinvoice again from the same
                ' first-row text. A value CDate cannot read fails at the day, and nothing after it
                ' is set.
                Day = rptDocument.ReportDefinition.ReportObjects.Item("txtngay")
                ' The midnight time text is stripped before CDate, which parses with the current
                ' culture. The integer Day is written to Text by implicit conversion.
                Day.Text = CDate(dl.Tables(0).Rows(0)("dateinvoice").ToString.Replace("12:00:00 AM", "")).Day

                stxt = rptDocument.ReportDefinition.ReportObjects.Item("txtbillno")
                stxt.Text = dl.Tables(0).Rows(0)("chungtu").ToString

                Month = rptDocument.ReportDefinition.ReportObjects.Item("txtthang")
                ' Month is declared as Object, so Text is set late-bound; the same applies to Year
                ' below.
                Month.Text = CDate(dl.Tables(0).Rows(0)("dateinvoice").ToString.Replace("12:00:00 AM", "")).Month

                Year = rptDocument.ReportDefinition.ReportObjects.Item("txtnam")
                ' Substring(2) drops the first two characters of the four-digit year text, so only
                ' its last two digits print.
                Year.Text = (CDate(dl.Tables(0).Rows(0)("dateinvoice").ToString.Replace("12:00:00 AM", ""))).Year.ToString.Substring(2)

                ' txtsohoadon gets invoiceno, while the chungtu value written to txtbillno is
                ' printed again in the description slot after the last item.
                VAT = rptDocument.ReportDefinition.ReportObjects.Item("txtsohoadon")
                VAT.Text = dl.Tables(0).Rows(0)("invoiceno").ToString

                tieuchi1 = rptDocument.ReportDefinition.ReportObjects.Item("txtvat")
                ' txtvat shows the VATShow text as stored. The VAT amount further down is computed
                ' from the separate VAT column, so the printed rate label and the computed tax
                ' follow different columns.
                tieuchi1.Text = dl.Tables(0).Rows(0)("VATShow").ToString

                ' This only switches whether the exchange-rate box is visible; its text is filled
                ' below either way.
                If chktigia.Checked = True Then
                    ' EnableSuppress = False shows the rate box. The box is looked up by name
                    ' twice, here and again below when its text is set.
                    rptDocument.ReportDefinition.ReportObjects.Item("txttigia").ObjectFormat.EnableSuppress = False
                Else
                    rptDocument.ReportDefinition.ReportObjects.Item("txttigia").ObjectFormat.EnableSuppress = True
                End If

                ' tg stays "1" unless some row's exchange text differs from "1". The test compares
                ' strings, so a rate stored as "1.0" also counts as different.
                tg = "1"
                For j = 0 To dl.Tables(0).Rows.Count - 1
                    ' ToString on a DBNull exchange gives "", which differs from "1", so a row
                    ' with no rate also counts as different.
                    If dl.Tables(0).Rows(j).Item("exchange").ToString <> "1" Then
                        tg = dl.Tables(0).Rows(0)("exchange").ToString
                    End If
                Next
                ' txttigia is fetched again here as a TextObject so that its Text is set through a
                ' typed reference.
                txtTig = rptDocument.ReportDefinition.ReportObjects.Item("txttigia")
                ' Formatted with two decimals, and grouping commas are then turned into dots to
                ' match the other amounts on the invoice.
                txtTig.Text = "TG : " & FormatNumber(tg, 2).Replace(",", ".")

                dstg = New DataSet
                Dim strTG As String
                Dim truocthue As Double
                Dim tax As Double
                Dim sauthue As Double

                truocthue = 0
                tax = 0
                sauthue = 0

                strTG = " select unitprice  * quantity * exchangeRate as Truocthue,Taxpriceban  as tax,unitprice * exchangeRate * quantity as Sauthue,currency,exchangeRate from taxinvoice left join taxdetail on taxinvoice.taxinvoiceid=taxdetail.taxinvoiceid  "
                strTG += "  where taxinvoice.taxinvoiceid= '" & Replace(gTaxInvoiceID, "'", "''") & "' and taxdetail.continued=1  "
                dstg = ReadDataSet(strTG)
                If dstg.Tables(0).Rows.Count > 0 Then
                    For k = 0 To dstg.Tables(0).Rows.Count - 1
                        truocthue = truocthue + FormatNumber(CDbl(dstg.Tables(0).Rows(k).Item("truocthue").ToString), 0)
                        tax = FormatNumber(CDbl(dstg.Tables(0).Rows(0).Item("tax").ToString), 0)
                        sauthue = sauthue + FormatNumber(CDbl(dstg.Tables(0).Rows(k).Item("sauthue").ToString), 0)
                    Next
                End If

                truocthue = Math.Round(truocthue)

                SaleName = rptDocument.ReportDefinition.ReportObjects.Item("txttenkh")
                ' Both signature names come from the first row of the invoice query.
                SaleName.Text = dl.Tables(0).Rows(0)("customersign").ToString

                tudongy = rptDocument.ReportDefinition.ReportObjects.Item("txtthutruong")
                tudongy.Text = dl.Tables(0).Rows(0).Item("directorsign").ToString

                Dim tt As Double
                Dim chung As Double
                Dim tongsl As Double
                Dim tongdg As Double
                Dim tongvat As Double
                ' Every name in a Dim list takes the type written at its end, so tt1 to tt9 are
                ' all Double and the slot variables on the next lines are all Object.
                Dim tt1, tt2, tt3, tt4, tt5, tt6, tt7, tt8, tt9 As Double
                ' Because the slot variables are Object, every Text assignment on them is
                ' late-bound, and the lower-case .text used in some statements resolves to the
                ' same Text property.
                Dim txtstt1, txtstt2, txtstt3, txtstt4, txtstt5, txtstt6, txtstt7, txtstt8, txtstt9 As Object
                Dim txtten1, txtten2, txtten3, txtten4, txtten5, txtten6, txtten7, txtten8, txtten9, txtten10 As Object
                Dim txtdvt1, txtdvt2, txtdvt3, txtdvt4, txtdvt5, txtdvt6, txtdvt7, txtdvt8, txtdvt9 As Object
                Dim txtsl1, txtsl2, txtsl3, txtsl4, txtsl5, txtsl6, txtsl7, txtsl8, txtsl9 As Object
                Dim txtdg1, txtdg2, txtdg3, txtdg4, txtdg5, txtdg6, txtdg7, txtdg8, txtdg9 As Object
                Dim txttt1, txttt2, txttt3, txttt4, txttt5, txttt6, txttt7, txttt8, txttt9 As Object

                chung = 0
                tongsl = 0
                tongdg = 0
                ' tt starts at zero and, once a branch has run, holds the sum of the rounded line
                ' amounts. It then feeds txtcongtien, the VAT amount, the payable total and the
                ' amount in words.
                tt = 0
                tongvat = 0

                ' Only counts of one to nine are laid out. Each count has its own branch that
                ' fills slots 1 to n in STT order. With ten or more rows no slot is filled, and
                ' after the warning the report is not shown.
                If dl.Tables(0).Rows.Count > 0 Then
                    ' The branches test the exact row count from 1 upward. The count cannot be 0
                    ' here, because the outer check already required at least one row.
                    If dl.Tables(0).Rows.Count = 1 Then
                        txtstt1 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt1")
                        txtstt1.Text = "1"

                        txtten1 = rptDocument.ReportDefinition.ReportObjects.Item("txtten1")
                        ' The item description for each slot is the clucidat column of its detail
                        ' row.
                        txtten1.Text = dl.Tables(0).Rows(0).Item("clucidat").ToString

                        txtdvt1 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt1")
                        ' Container type is shown in upper case.
                        txtdvt1.Text = UCase(dl.Tables(0).Rows(0).Item("Container_type").ToString)

                        txtsl1 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl1")
                        ' An empty quantity (DBNull gives "") makes the later CDbl(txtsl1.text)
                        ' throw into the outer Catch, so the slot's text is set but no report is
                        ' shown.
                        txtsl1.Text = dl.Tables(0).Rows(0).Item("quantity").ToString

                        txtdg1 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg1")
                        ' Every line's unit price is multiplied by the exchange rate of the first
                        ' row, in this branch and in all the others. For example, 12.5 × 23000
                        ' gives 287500, which prints as "287,500" and then, with commas changed to
                        ' dots, as "287.500".
                        txtdg1.Text = FormatNumber(CDbl(dl.Tables(0).Rows(0).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        ' The line amount multiplies the shown quantity (txtsl1.Text read back
                        ' through CDbl) by the converted unit price and keeps all decimals. Only
                        ' its display is rounded, to whole units.
                        tt1 = CDbl(dl.Tables(0).Rows(0).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl1.text)
                        ' The unit price and the line amount are rounded separately, so the
                        ' printed amount need not equal the printed price times the quantity. A
                        ' unit price of 1.25 at rate 3 prints as 4, and with quantity 3 the amount
                        ' 11.25 prints as 11, not 12.
                        txttt1 = rptDocument.ReportDefinition.ReportObjects.Item("txttt1")
                        ' tt1 goes through ToString before FormatNumber, which turns the text back
                        ' into a number under the current culture and formats it with no decimals.
                        txttt1.Text = FormatNumber(tt1.ToString, 0).Replace(",", ".")
                        ' tt adds each line after it is rounded to whole units, so the total
                        ' matches the printed lines rather than the exact sum. For example, two
                        ' lines of 100.4 each add up to 200, not round(200.8) = 201. FormatNumber
                        ' and CDbl both use the current culture, so the grouping separator they
                        ' write and read is the same.
                        tt = tt + CDbl(FormatNumber(tt1.ToString, 0))


                        ' The name slot just after the last item shows the first row's chungtu.
                        ' The layout therefore needs name slots up to txtten10 for the nine-row
                        ' case.
                        txtten2 = rptDocument.ReportDefinition.ReportObjects.Item("txtten2")
                        ' txtten2 is a description slot of the item table. In the one-row branch
                        ' it holds the document number, while in the longer branches the same
                        ' object holds the second item.
                        txtten2.text = dl.Tables(0).Rows(0).Item("chungtu").ToString

                    ElseIf dl.Tables(0).Rows.Count = 2 Then
                        ' Two rows: slots 1 and 2 are filled, and the document number goes to
                        ' txtten3.
                        txtstt1 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt1")
                        ' Row j of dl, in STT order, fills slot j + 1, so Rows(0) here is the item
                        ' with the lowest STT.
                        txtstt1.Text = "1"

                        txtten1 = rptDocument.ReportDefinition.ReportObjects.Item("txtten1")
                        txtten1.Text = dl.Tables(0).Rows(0).Item("clucidat").ToString

                        txtdvt1 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt1")
                        txtdvt1.Text = UCase(dl.Tables(0).Rows(0).Item("Container_type").ToString)

                        txtsl1 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl1")
                        txtsl1.Text = dl.Tables(0).Rows(0).Item("quantity").ToString

                        txtdg1 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg1")
                        txtdg1.Text = FormatNumber(CDbl(dl.Tables(0).Rows(0).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt1 = CDbl(dl.Tables(0).Rows(0).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl1.text)
                        txttt1 = rptDocument.ReportDefinition.ReportObjects.Item("txttt1")
                        txttt1.Text = FormatNumber(tt1.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt1.ToString, 0))


                        txtstt2 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt2")
                        txtstt2.Text = "2"

                        txtten2 = rptDocument.ReportDefinition.ReportObjects.Item("txtten2")
                        ' Rows(1) is the second detail row after ORDER BY STT.
                        txtten2.Text = dl.Tables(0).Rows(1).Item("clucidat").ToString

                        txtdvt2 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt2")
                        txtdvt2.Text = UCase(dl.Tables(0).Rows(1).Item("Container_type").ToString)

                        txtsl2 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl2")
                        txtsl2.Text = dl.Tables(0).Rows(1).Item("quantity").ToString

                        txtdg2 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg2")
                        txtdg2.Text = FormatNumber(CDbl(dl.Tables(0).Rows(1).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        ' The quantity is read back from txtsl2, which was filled a few statements
                        ' earlier. Moving this product above that assignment would multiply by the
                        ' layout's own text instead.
                        tt2 = CDbl(dl.Tables(0).Rows(1).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl2.text)
                        txttt2 = rptDocument.ReportDefinition.ReportObjects.Item("txttt2")
                        txttt2.Text = FormatNumber(tt2.ToString, 0).Replace(",", ".")
                        ' For example, line amounts 10.6 and 20.4 print as 11 and 20, and tt ends
                        ' at 31. With 10.6 and 20.6, tt is 11 + 21 = 32, against an exact sum of
                        ' 31.2.
                        tt = tt + CDbl(FormatNumber(tt2.ToString, 0))


                        txtten3 = rptDocument.ReportDefinition.ReportObjects.Item("txtten3")
                        txtten3.text = dl.Tables(0).Rows(0).Item("chungtu").ToString

                    ElseIf dl.Tables(0).Rows.Count = 3 Then
                        ' Three rows: slots 1 to 3 are filled, and the document number goes to
                        ' txtten4.
                        txtstt1 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt1")
                        txtstt1.Text = "1"

                        txtten1 = rptDocument.ReportDefinition.ReportObjects.Item("txtten1")
                        txtten1.Text = dl.Tables(0).Rows(0).Item("clucidat").ToString

                        txtdvt1 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt1")
                        txtdvt1.Text = UCase(dl.Tables(0).Rows(0).Item("Container_type").ToString)

                        txtsl1 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl1")
                        txtsl1.Text = dl.Tables(0).Rows(0).Item("quantity").ToString

                        txtdg1 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg1")
                        txtdg1.Text = FormatNumber(CDbl(dl.Tables(0).Rows(0).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt1 = CDbl(dl.Tables(0).Rows(0).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl1.text)
                        txttt1 = rptDocument.ReportDefinition.ReportObjects.Item("txttt1")
                        txttt1.Text = FormatNumber(tt1.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt1.ToString, 0))


                        txtstt2 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt2")
                        txtstt2.Text = "2"

                        txtten2 = rptDocument.ReportDefinition.ReportObjects.Item("txtten2")
                        ' Slot 2 in this branch fills the same objects as slot 2 in the two-row
                        ' branch; only the row count decides how many slots get written.
                        txtten2.Text = dl.Tables(0).Rows(1).Item("clucidat").ToString

                        txtdvt2 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt2")
                        txtdvt2.Text = UCase(dl.Tables(0).Rows(1).Item("Container_type").ToString)

                        txtsl2 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl2")
                        txtsl2.Text = dl.Tables(0).Rows(1).Item("quantity").ToString

                        txtdg2 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg2")
                        txtdg2.Text = FormatNumber(CDbl(dl.Tables(0).Rows(1).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt2 = CDbl(dl.Tables(0).Rows(1).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl2.text)
                        txttt2 = rptDocument.ReportDefinition.ReportObjects.Item("txttt2")
                        txttt2.Text = FormatNumber(tt2.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt2.ToString, 0))


                        txtstt3 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt3")
                        txtstt3.Text = "3"

                        txtten3 = rptDocument.ReportDefinition.ReportObjects.Item("txtten3")
                        txtten3.Text = dl.Tables(0).Rows(2).Item("clucidat").ToString

                        txtdvt3 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt3")
                        txtdvt3.Text = UCase(dl.Tables(0).Rows(2).Item("Container_type").ToString)

                        txtsl3 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl3")
                        txtsl3.Text = dl.Tables(0).Rows(2).Item("quantity").ToString

                        txtdg3 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg3")
                        txtdg3.Text = FormatNumber(CDbl(dl.Tables(0).Rows(2).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        ' tt3 reads txtsl3.text, so each slot's quantity object must already be
                        ' filled before its own product is taken. Each slot reads only its own
                        ' quantity.
                        tt3 = CDbl(dl.Tables(0).Rows(2).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl3.text)
                        txttt3 = rptDocument.ReportDefinition.ReportObjects.Item("txttt3")
                        txttt3.Text = FormatNumber(tt3.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt3.ToString, 0))


                        txtten4 = rptDocument.ReportDefinition.ReportObjects.Item("txtten4")
                        ' Objects for slots above the row count, such as txttt4 in this branch,
                        ' are not touched and keep the layout's text.
                        txtten4.text = dl.Tables(0).Rows(0).Item("chungtu").ToString

                    ElseIf dl.Tables(0).Rows.Count = 4 Then
                        ' Four rows: slots 1 to 4 are filled, and the document number goes to
                        ' txtten5.
                        txtstt1 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt1")
                        txtstt1.Text = "1"

                        txtten1 = rptDocument.ReportDefinition.ReportObjects.Item("txtten1")
                        txtten1.Text = dl.Tables(0).Rows(0).Item("clucidat").ToString

                        txtdvt1 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt1")
                        txtdvt1.Text = UCase(dl.Tables(0).Rows(0).Item("Container_type").ToString)

                        txtsl1 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl1")
                        txtsl1.Text = dl.Tables(0).Rows(0).Item("quantity").ToString

                        txtdg1 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg1")

                        ' In the four-row branch a conversion error here only leaves txtdg1 as
                        ' laid out. The same conversion on the next statement is not wrapped, so a
                        ' bad value still reaches the outer Catch.
                        Try
                            txtdg1.Text = FormatNumber(CDbl(dl.Tables(0).Rows(0).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")
                        Catch ex As Exception
                        End Try

                        tt1 = CDbl(dl.Tables(0).Rows(0).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl1.text)
                        txttt1 = rptDocument.ReportDefinition.ReportObjects.Item("txttt1")
                        txttt1.Text = FormatNumber(tt1.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt1.ToString, 0))


                        txtstt2 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt2")
                        txtstt2.Text = "2"

                        txtten2 = rptDocument.ReportDefinition.ReportObjects.Item("txtten2")
                        txtten2.Text = dl.Tables(0).Rows(1).Item("clucidat").ToString

                        txtdvt2 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt2")
                        txtdvt2.Text = UCase(dl.Tables(0).Rows(1).Item("Container_type").ToString)

                        txtsl2 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl2")
                        txtsl2.Text = dl.Tables(0).Rows(1).Item("quantity").ToString

                        txtdg2 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg2")
                        txtdg2.Text = FormatNumber(CDbl(dl.Tables(0).Rows(1).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt2 = CDbl(dl.Tables(0).Rows(1).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl2.text)
                        txttt2 = rptDocument.ReportDefinition.ReportObjects.Item("txttt2")
                        txttt2.Text = FormatNumber(tt2.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt2.ToString, 0))


                        txtstt3 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt3")
                        txtstt3.Text = "3"

                        txtten3 = rptDocument.ReportDefinition.ReportObjects.Item("txtten3")
                        txtten3.Text = dl.Tables(0).Rows(2).Item("clucidat").ToString

                        txtdvt3 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt3")
                        txtdvt3.Text = UCase(dl.Tables(0).Rows(2).Item("Container_type").ToString)

                        txtsl3 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl3")
                        txtsl3.Text = dl.Tables(0).Rows(2).Item("quantity").ToString

                        txtdg3 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg3")
                        txtdg3.Text = FormatNumber(CDbl(dl.Tables(0).Rows(2).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt3 = CDbl(dl.Tables(0).Rows(2).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl3.text)
                        txttt3 = rptDocument.ReportDefinition.ReportObjects.Item("txttt3")
                        txttt3.Text = FormatNumber(tt3.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt3.ToString, 0))


                        txtstt4 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt4")
                        txtstt4.Text = "4"

                        txtten4 = rptDocument.ReportDefinition.ReportObjects.Item("txtten4")
                        ' Rows(3) is the fourth and last item of a four-row invoice.
                        txtten4.Text = dl.Tables(0).Rows(3).Item("clucidat").ToString

                        txtdvt4 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt4")
                        txtdvt4.Text = UCase(dl.Tables(0).Rows(3).Item("Container_type").ToString)

                        txtsl4 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl4")
                        txtsl4.Text = dl.Tables(0).Rows(3).Item("quantity").ToString

                        txtdg4 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg4")
                        txtdg4.Text = FormatNumber(CDbl(dl.Tables(0).Rows(3).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt4 = CDbl(dl.Tables(0).Rows(3).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl4.text)
                        txttt4 = rptDocument.ReportDefinition.ReportObjects.Item("txttt4")
                        txttt4.Text = FormatNumber(tt4.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt4.ToString, 0))


                        txtten5 = rptDocument.ReportDefinition.ReportObjects.Item("txtten5")
                        txtten5.text = dl.Tables(0).Rows(0).Item("chungtu").ToString


                    ElseIf dl.Tables(0).Rows.Count = 5 Then
                        ' Five rows: slots 1 to 5 are filled, and the document number goes to
                        ' txtten6.
                        txtstt1 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt1")
                        ' The five-row branch, like the longer ones after it, has no local Try
                        ' around txtdg1, so a bad price in slot 1 goes straight to the outer
                        ' Catch.
                        txtstt1.Text = "1"

                        txtten1 = rptDocument.ReportDefinition.ReportObjects.Item("txtten1")
                        txtten1.Text = dl.Tables(0).Rows(0).Item("clucidat").ToString

                        txtdvt1 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt1")
                        txtdvt1.Text = UCase(dl.Tables(0).Rows(0).Item("Container_type").ToString)

                        txtsl1 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl1")
                        txtsl1.Text = dl.Tables(0).Rows(0).Item("quantity").ToString

                        txtdg1 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg1")
                        txtdg1.Text = FormatNumber(CDbl(dl.Tables(0).Rows(0).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt1 = CDbl(dl.Tables(0).Rows(0).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl1.text)
                        txttt1 = rptDocument.ReportDefinition.ReportObjects.Item("txttt1")
                        txttt1.Text = FormatNumber(tt1.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt1.ToString, 0))


                        txtstt2 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt2")
                        txtstt2.Text = "2"

                        txtten2 = rptDocument.ReportDefinition.ReportObjects.Item("txtten2")
                        txtten2.Text = dl.Tables(0).Rows(1).Item("clucidat").ToString

                        txtdvt2 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt2")
                        txtdvt2.Text = UCase(dl.Tables(0).Rows(1).Item("Container_type").ToString)

                        txtsl2 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl2")
                        txtsl2.Text = dl.Tables(0).Rows(1).Item("quantity").ToString

                        txtdg2 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg2")
                        txtdg2.Text = FormatNumber(CDbl(dl.Tables(0).Rows(1).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt2 = CDbl(dl.Tables(0).Rows(1).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl2.text)
                        txttt2 = rptDocument.ReportDefinition.ReportObjects.Item("txttt2")
                        txttt2.Text = FormatNumber(tt2.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt2.ToString, 0))


                        txtstt3 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt3")
                        txtstt3.Text = "3"

                        txtten3 = rptDocument.ReportDefinition.ReportObjects.Item("txtten3")
                        txtten3.Text = dl.Tables(0).Rows(2).Item("clucidat").ToString

                        txtdvt3 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt3")
                        txtdvt3.Text = UCase(dl.Tables(0).Rows(2).Item("Container_type").ToString)

                        txtsl3 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl3")
                        txtsl3.Text = dl.Tables(0).Rows(2).Item("quantity").ToString

                        txtdg3 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg3")
                        txtdg3.Text = FormatNumber(CDbl(dl.Tables(0).Rows(2).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt3 = CDbl(dl.Tables(0).Rows(2).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl3.text)
                        txttt3 = rptDocument.ReportDefinition.ReportObjects.Item("txttt3")
                        txttt3.Text = FormatNumber(tt3.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt3.ToString, 0))


                        txtstt4 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt4")
                        txtstt4.Text = "4"

                        txtten4 = rptDocument.ReportDefinition.ReportObjects.Item("txtten4")
                        txtten4.Text = dl.Tables(0).Rows(3).Item("clucidat").ToString

                        txtdvt4 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt4")
                        txtdvt4.Text = UCase(dl.Tables(0).Rows(3).Item("Container_type").ToString)

                        txtsl4 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl4")
                        txtsl4.Text = dl.Tables(0).Rows(3).Item("quantity").ToString

                        txtdg4 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg4")
                        txtdg4.Text = FormatNumber(CDbl(dl.Tables(0).Rows(3).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt4 = CDbl(dl.Tables(0).Rows(3).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl4.text)
                        txttt4 = rptDocument.ReportDefinition.ReportObjects.Item("txttt4")
                        txttt4.Text = FormatNumber(tt4.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt4.ToString, 0))


                        txtstt5 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt5")
                        txtstt5.Text = "5"

                        txtten5 = rptDocument.ReportDefinition.ReportObjects.Item("txtten5")
                        ' Rows(4) is the last item of a five-row invoice.
                        txtten5.Text = dl.Tables(0).Rows(4).Item("clucidat").ToString

                        txtdvt5 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt5")
                        txtdvt5.Text = UCase(dl.Tables(0).Rows(4).Item("Container_type").ToString)

                        txtsl5 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl5")
                        txtsl5.Text = dl.Tables(0).Rows(4).Item("quantity").ToString

                        txtdg5 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg5")
                        txtdg5.Text = FormatNumber(CDbl(dl.Tables(0).Rows(4).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt5 = CDbl(dl.Tables(0).Rows(4).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl5.text)
                        txttt5 = rptDocument.ReportDefinition.ReportObjects.Item("txttt5")
                        txttt5.Text = FormatNumber(tt5.ToString, 0).Replace(",", ".")
                        ' After slot 5, tt holds the rounded sum of all five lines.
                        tt = tt + CDbl(FormatNumber(tt5.ToString, 0))


                        txtten6 = rptDocument.ReportDefinition.ReportObjects.Item("txtten6")
                        txtten6.text = dl.Tables(0).Rows(0).Item("chungtu").ToString
                    ElseIf dl.Tables(0).Rows.Count = 6 Then
                        ' Six rows: slots 1 to 6 are filled, and the document number goes to
                        ' txtten7.
                        txtstt1 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt1")
                        txtstt1.Text = "1"

                        txtten1 = rptDocument.ReportDefinition.ReportObjects.Item("txtten1")
                        txtten1.Text = dl.Tables(0).Rows(0).Item("clucidat").ToString

                        txtdvt1 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt1")
                        txtdvt1.Text = UCase(dl.Tables(0).Rows(0).Item("Container_type").ToString)

                        txtsl1 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl1")
                        txtsl1.Text = dl.Tables(0).Rows(0).Item("quantity").ToString

                        txtdg1 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg1")
                        txtdg1.Text = FormatNumber(CDbl(dl.Tables(0).Rows(0).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt1 = CDbl(dl.Tables(0).Rows(0).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl1.text)
                        txttt1 = rptDocument.ReportDefinition.ReportObjects.Item("txttt1")
                        txttt1.Text = FormatNumber(tt1.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt1.ToString, 0))


                        txtstt2 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt2")
                        txtstt2.Text = "2"

                        txtten2 = rptDocument.ReportDefinition.ReportObjects.Item("txtten2")
                        txtten2.Text = dl.Tables(0).Rows(1).Item("clucidat").ToString

                        txtdvt2 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt2")
                        txtdvt2.Text = UCase(dl.Tables(0).Rows(1).Item("Container_type").ToString)

                        txtsl2 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl2")
                        txtsl2.Text = dl.Tables(0).Rows(1).Item("quantity").ToString

                        txtdg2 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg2")
                        txtdg2.Text = FormatNumber(CDbl(dl.Tables(0).Rows(1).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt2 = CDbl(dl.Tables(0).Rows(1).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl2.text)
                        txttt2 = rptDocument.ReportDefinition.ReportObjects.Item("txttt2")
                        txttt2.Text = FormatNumber(tt2.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt2.ToString, 0))


                        txtstt3 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt3")
                        txtstt3.Text = "3"

                        txtten3 = rptDocument.ReportDefinition.ReportObjects.Item("txtten3")
                        txtten3.Text = dl.Tables(0).Rows(2).Item("clucidat").ToString

                        txtdvt3 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt3")
                        txtdvt3.Text = UCase(dl.Tables(0).Rows(2).Item("Container_type").ToString)

                        txtsl3 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl3")
                        txtsl3.Text = dl.Tables(0).Rows(2).Item("quantity").ToString

                        txtdg3 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg3")
                        txtdg3.Text = FormatNumber(CDbl(dl.Tables(0).Rows(2).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt3 = CDbl(dl.Tables(0).Rows(2).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl3.text)
                        txttt3 = rptDocument.ReportDefinition.ReportObjects.Item("txttt3")
                        txttt3.Text = FormatNumber(tt3.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt3.ToString, 0))


                        txtstt4 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt4")
                        txtstt4.Text = "4"

                        txtten4 = rptDocument.ReportDefinition.ReportObjects.Item("txtten4")
                        txtten4.Text = dl.Tables(0).Rows(3).Item("clucidat").ToString

                        txtdvt4 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt4")
                        txtdvt4.Text = UCase(dl.Tables(0).Rows(3).Item("Container_type").ToString)

                        txtsl4 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl4")
                        txtsl4.Text = dl.Tables(0).Rows(3).Item("quantity").ToString

                        txtdg4 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg4")
                        txtdg4.Text = FormatNumber(CDbl(dl.Tables(0).Rows(3).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt4 = CDbl(dl.Tables(0).Rows(3).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl4.text)
                        txttt4 = rptDocument.ReportDefinition.ReportObjects.Item("txttt4")
                        txttt4.Text = FormatNumber(tt4.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt4.ToString, 0))

                        txtstt5 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt5")
                        txtstt5.Text = "5"

                        txtten5 = rptDocument.ReportDefinition.ReportObjects.Item("txtten5")
                        txtten5.Text = dl.Tables(0).Rows(4).Item("clucidat").ToString

                        txtdvt5 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt5")
                        txtdvt5.Text = UCase(dl.Tables(0).Rows(4).Item("Container_type").ToString)

                        txtsl5 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl5")
                        txtsl5.Text = dl.Tables(0).Rows(4).Item("quantity").ToString

                        txtdg5 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg5")
                        txtdg5.Text = FormatNumber(CDbl(dl.Tables(0).Rows(4).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt5 = CDbl(dl.Tables(0).Rows(4).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl5.text)
                        txttt5 = rptDocument.ReportDefinition.ReportObjects.Item("txttt5")
                        txttt5.Text = FormatNumber(tt5.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt5.ToString, 0))


                        ' From the sixth slot on, the number comes from the row's stt column.
                        ' Slots 1 to 5 use fixed literals instead.
                        txtstt6 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt6")
                        txtstt6.Text = dl.Tables(0).Rows(5).Item("stt").ToString

                        txtten6 = rptDocument.ReportDefinition.ReportObjects.Item("txtten6")
                        ' Row 5 is the sixth item, and its stt text goes to txtstt6 just above. A
                        ' gap or a repeat in the stored STT values therefore shows in this column
                        ' but not in slots 1 to 5.
                        txtten6.Text = dl.Tables(0).Rows(5).Item("clucidat").ToString

                        txtdvt6 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt6")
                        txtdvt6.Text = UCase(dl.Tables(0).Rows(5).Item("Container_type").ToString)

                        txtsl6 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl6")
                        txtsl6.Text = dl.Tables(0).Rows(5).Item("quantity").ToString

                        txtdg6 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg6")
                        txtdg6.Text = FormatNumber(CDbl(dl.Tables(0).Rows(5).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt6 = CDbl(dl.Tables(0).Rows(5).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl6.text)
                        txttt6 = rptDocument.ReportDefinition.ReportObjects.Item("txttt6")
                        txttt6.Text = FormatNumber(tt6.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt6.ToString, 0))


                        txtten7 = rptDocument.ReportDefinition.ReportObjects.Item("txtten7")
                        txtten7.text = dl.Tables(0).Rows(0).Item("chungtu").ToString

                    ElseIf dl.Tables(0).Rows.Count = 7 Then
                        ' Seven rows: slots 1 to 7 are filled, and the document number goes to
                        ' txtten8.
                        txtstt1 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt1")
                        txtstt1.Text = "1"

                        txtten1 = rptDocument.ReportDefinition.ReportObjects.Item("txtten1")
                        txtten1.Text = dl.Tables(0).Rows(0).Item("clucidat").ToString

                        txtdvt1 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt1")
                        txtdvt1.Text = UCase(dl.Tables(0).Rows(0).Item("Container_type").ToString)

                        txtsl1 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl1")
                        txtsl1.Text = dl.Tables(0).Rows(0).Item("quantity").ToString

                        txtdg1 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg1")
                        txtdg1.Text = FormatNumber(CDbl(dl.Tables(0).Rows(0).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt1 = CDbl(dl.Tables(0).Rows(0).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl1.text)
                        txttt1 = rptDocument.ReportDefinition.ReportObjects.Item("txttt1")
                        txttt1.Text = FormatNumber(tt1.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt1.ToString, 0))


                        txtstt2 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt2")
                        txtstt2.Text = "2"

                        txtten2 = rptDocument.ReportDefinition.ReportObjects.Item("txtten2")
                        txtten2.Text = dl.Tables(0).Rows(1).Item("clucidat").ToString

                        txtdvt2 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt2")
                        txtdvt2.Text = UCase(dl.Tables(0).Rows(1).Item("Container_type").ToString)

                        txtsl2 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl2")
                        txtsl2.Text = dl.Tables(0).Rows(1).Item("quantity").ToString

                        txtdg2 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg2")
                        txtdg2.Text = FormatNumber(CDbl(dl.Tables(0).Rows(1).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt2 = CDbl(dl.Tables(0).Rows(1).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl2.text)
                        txttt2 = rptDocument.ReportDefinition.ReportObjects.Item("txttt2")
                        txttt2.Text = FormatNumber(tt2.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt2.ToString, 0))


                        txtstt3 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt3")
                        txtstt3.Text = "3"

                        txtten3 = rptDocument.ReportDefinition.ReportObjects.Item("txtten3")
                        txtten3.Text = dl.Tables(0).Rows(2).Item("clucidat").ToString

                        txtdvt3 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt3")
                        txtdvt3.Text = UCase(dl.Tables(0).Rows(2).Item("Container_type").ToString)

                        txtsl3 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl3")
                        txtsl3.Text = dl.Tables(0).Rows(2).Item("quantity").ToString

                        txtdg3 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg3")
                        txtdg3.Text = FormatNumber(CDbl(dl.Tables(0).Rows(2).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt3 = CDbl(dl.Tables(0).Rows(2).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl3.text)
                        txttt3 = rptDocument.ReportDefinition.ReportObjects.Item("txttt3")
                        txttt3.Text = FormatNumber(tt3.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt3.ToString, 0))


                        txtstt4 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt4")
                        txtstt4.Text = "4"

                        txtten4 = rptDocument.ReportDefinition.ReportObjects.Item("txtten4")
                        txtten4.Text = dl.Tables(0).Rows(3).Item("clucidat").ToString

                        txtdvt4 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt4")
                        txtdvt4.Text = UCase(dl.Tables(0).Rows(3).Item("Container_type").ToString)

                        txtsl4 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl4")
                        txtsl4.Text = dl.Tables(0).Rows(3).Item("quantity").ToString

                        txtdg4 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg4")
                        txtdg4.Text = FormatNumber(CDbl(dl.Tables(0).Rows(3).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt4 = CDbl(dl.Tables(0).Rows(3).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl4.text)
                        txttt4 = rptDocument.ReportDefinition.ReportObjects.Item("txttt4")
                        txttt4.Text = FormatNumber(tt4.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt4.ToString, 0))


                        txtstt5 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt5")
                        txtstt5.Text = "5"

                        txtten5 = rptDocument.ReportDefinition.ReportObjects.Item("txtten5")
                        txtten5.Text = dl.Tables(0).Rows(4).Item("clucidat").ToString

                        txtdvt5 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt5")
                        txtdvt5.Text = UCase(dl.Tables(0).Rows(4).Item("Container_type").ToString)

                        txtsl5 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl5")
                        txtsl5.Text = dl.Tables(0).Rows(4).Item("quantity").ToString

                        txtdg5 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg5")
                        txtdg5.Text = FormatNumber(CDbl(dl.Tables(0).Rows(4).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt5 = CDbl(dl.Tables(0).Rows(4).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl5.text)
                        txttt5 = rptDocument.ReportDefinition.ReportObjects.Item("txttt5")
                        txttt5.Text = FormatNumber(tt5.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt5.ToString, 0))


                        txtstt6 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt6")
                        txtstt6.Text = dl.Tables(0).Rows(5).Item("stt").ToString

                        txtten6 = rptDocument.ReportDefinition.ReportObjects.Item("txtten6")
                        txtten6.Text = dl.Tables(0).Rows(5).Item("clucidat").ToString

                        txtdvt6 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt6")
                        txtdvt6.Text = UCase(dl.Tables(0).Rows(5).Item("Container_type").ToString)

                        txtsl6 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl6")
                        txtsl6.Text = dl.Tables(0).Rows(5).Item("quantity").ToString

                        txtdg6 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg6")
                        txtdg6.Text = FormatNumber(CDbl(dl.Tables(0).Rows(5).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt6 = CDbl(dl.Tables(0).Rows(5).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl6.text)
                        txttt6 = rptDocument.ReportDefinition.ReportObjects.Item("txttt6")
                        txttt6.Text = FormatNumber(tt6.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt6.ToString, 0))


                        txtstt7 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt7")
                        ' txtstt7 shows the stt of Rows(6) in the same way. For an invoice whose
                        ' STT values run from 1 to 7, the number column reads 1 to 7, and the
                        ' literal and stored numbers look alike.
                        txtstt7.Text = dl.Tables(0).Rows(6).Item("stt").ToString

                        txtten7 = rptDocument.ReportDefinition.ReportObjects.Item("txtten7")
                        txtten7.Text = dl.Tables(0).Rows(6).Item("clucidat").ToString

                        txtdvt7 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt7")
                        txtdvt7.Text = UCase(dl.Tables(0).Rows(6).Item("Container_type").ToString)

                        txtsl7 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl7")
                        txtsl7.Text = dl.Tables(0).Rows(6).Item("quantity").ToString

                        txtdg7 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg7")
                        txtdg7.Text = FormatNumber(CDbl(dl.Tables(0).Rows(6).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt7 = CDbl(dl.Tables(0).Rows(6).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl7.text)
                        txttt7 = rptDocument.ReportDefinition.ReportObjects.Item("txttt7")
                        txttt7.Text = FormatNumber(tt7.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt7.ToString, 0))


                        txtten8 = rptDocument.ReportDefinition.ReportObjects.Item("txtten8")
                        txtten8.text = dl.Tables(0).Rows(0).Item("chungtu").ToString
                    ElseIf dl.Tables(0).Rows.Count = 8 Then
                        ' Eight rows: slots 1 to 8 are filled, and the document number goes to
                        ' txtten9.
                        txtstt1 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt1")
                        txtstt1.Text = "1"

                        txtten1 = rptDocument.ReportDefinition.ReportObjects.Item("txtten1")
                        txtten1.Text = dl.Tables(0).Rows(0).Item("clucidat").ToString

                        txtdvt1 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt1")
                        txtdvt1.Text = UCase(dl.Tables(0).Rows(0).Item("Container_type").ToString)

                        txtsl1 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl1")
                        txtsl1.Text = dl.Tables(0).Rows(0).Item("quantity").ToString

                        txtdg1 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg1")
                        txtdg1.Text = FormatNumber(CDbl(dl.Tables(0).Rows(0).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt1 = CDbl(dl.Tables(0).Rows(0).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl1.text)
                        txttt1 = rptDocument.ReportDefinition.ReportObjects.Item("txttt1")
                        txttt1.Text = FormatNumber(tt1.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt1.ToString, 0))


                        txtstt2 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt2")
                        txtstt2.Text = "2"

                        txtten2 = rptDocument.ReportDefinition.ReportObjects.Item("txtten2")
                        txtten2.Text = dl.Tables(0).Rows(1).Item("clucidat").ToString

                        txtdvt2 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt2")
                        txtdvt2.Text = UCase(dl.Tables(0).Rows(1).Item("Container_type").ToString)

                        txtsl2 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl2")
                        txtsl2.Text = dl.Tables(0).Rows(1).Item("quantity").ToString

                        txtdg2 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg2")
                        txtdg2.Text = FormatNumber(CDbl(dl.Tables(0).Rows(1).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt2 = CDbl(dl.Tables(0).Rows(1).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl2.text)
                        txttt2 = rptDocument.ReportDefinition.ReportObjects.Item("txttt2")
                        txttt2.Text = FormatNumber(tt2.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt2.ToString, 0))


                        txtstt3 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt3")
                        txtstt3.Text = "3"

                        txtten3 = rptDocument.ReportDefinition.ReportObjects.Item("txtten3")
                        txtten3.Text = dl.Tables(0).Rows(2).Item("clucidat").ToString

                        txtdvt3 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt3")
                        txtdvt3.Text = UCase(dl.Tables(0).Rows(2).Item("Container_type").ToString)

                        txtsl3 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl3")
                        txtsl3.Text = dl.Tables(0).Rows(2).Item("quantity").ToString

                        txtdg3 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg3")
                        txtdg3.Text = FormatNumber(CDbl(dl.Tables(0).Rows(2).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt3 = CDbl(dl.Tables(0).Rows(2).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl3.text)
                        txttt3 = rptDocument.ReportDefinition.ReportObjects.Item("txttt3")
                        txttt3.Text = FormatNumber(tt3.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt3.ToString, 0))


                        txtstt4 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt4")
                        txtstt4.Text = "4"

                        txtten4 = rptDocument.ReportDefinition.ReportObjects.Item("txtten4")
                        txtten4.Text = dl.Tables(0).Rows(3).Item("clucidat").ToString

                        txtdvt4 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt4")
                        txtdvt4.Text = UCase(dl.Tables(0).Rows(3).Item("Container_type").ToString)

                        txtsl4 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl4")
                        txtsl4.Text = dl.Tables(0).Rows(3).Item("quantity").ToString

                        txtdg4 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg4")
                        txtdg4.Text = FormatNumber(CDbl(dl.Tables(0).Rows(3).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt4 = CDbl(dl.Tables(0).Rows(3).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl4.text)
                        txttt4 = rptDocument.ReportDefinition.ReportObjects.Item("txttt4")
                        txttt4.Text = FormatNumber(tt4.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt4.ToString, 0))


                        txtstt5 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt5")
                        txtstt5.Text = "5"

                        txtten5 = rptDocument.ReportDefinition.ReportObjects.Item("txtten5")
                        txtten5.Text = dl.Tables(0).Rows(4).Item("clucidat").ToString

                        txtdvt5 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt5")
                        txtdvt5.Text = UCase(dl.Tables(0).Rows(4).Item("Container_type").ToString)

                        txtsl5 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl5")
                        txtsl5.Text = dl.Tables(0).Rows(4).Item("quantity").ToString

                        txtdg5 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg5")
                        txtdg5.Text = FormatNumber(CDbl(dl.Tables(0).Rows(4).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt5 = CDbl(dl.Tables(0).Rows(4).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl5.text)
                        txttt5 = rptDocument.ReportDefinition.ReportObjects.Item("txttt5")
                        txttt5.Text = FormatNumber(tt5.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt5.ToString, 0))


                        txtstt6 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt6")
                        txtstt6.Text = dl.Tables(0).Rows(5).Item("stt").ToString

                        txtten6 = rptDocument.ReportDefinition.ReportObjects.Item("txtten6")
                        txtten6.Text = dl.Tables(0).Rows(5).Item("clucidat").ToString

                        txtdvt6 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt6")
                        txtdvt6.Text = UCase(dl.Tables(0).Rows(5).Item("Container_type").ToString)

                        txtsl6 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl6")
                        txtsl6.Text = dl.Tables(0).Rows(5).Item("quantity").ToString

                        txtdg6 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg6")
                        txtdg6.Text = FormatNumber(CDbl(dl.Tables(0).Rows(5).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt6 = CDbl(dl.Tables(0).Rows(5).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl6.text)
                        txttt6 = rptDocument.ReportDefinition.ReportObjects.Item("txttt6")
                        txttt6.Text = FormatNumber(tt6.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt6.ToString, 0))

                        txtstt7 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt7")
                        txtstt7.Text = dl.Tables(0).Rows(6).Item("stt").ToString

                        txtten7 = rptDocument.ReportDefinition.ReportObjects.Item("txtten7")
                        txtten7.Text = dl.Tables(0).Rows(6).Item("clucidat").ToString

                        txtdvt7 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt7")
                        txtdvt7.Text = UCase(dl.Tables(0).Rows(6).Item("Container_type").ToString)

                        txtsl7 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl7")
                        txtsl7.Text = dl.Tables(0).Rows(6).Item("quantity").ToString

                        txtdg7 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg7")
                        txtdg7.Text = FormatNumber(CDbl(dl.Tables(0).Rows(6).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt7 = CDbl(dl.Tables(0).Rows(6).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl7.text)
                        txttt7 = rptDocument.ReportDefinition.ReportObjects.Item("txttt7")
                        txttt7.Text = FormatNumber(tt7.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt7.ToString, 0))


                        txtstt8 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt8")
                        ' txtstt8 shows the stt of the eighth row.
                        txtstt8.Text = dl.Tables(0).Rows(7).Item("stt").ToString

                        txtten8 = rptDocument.ReportDefinition.ReportObjects.Item("txtten8")
                        txtten8.Text = dl.Tables(0).Rows(7).Item("clucidat").ToString

                        txtdvt8 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt8")
                        txtdvt8.Text = UCase(dl.Tables(0).Rows(7).Item("Container_type").ToString)

                        txtsl8 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl8")
                        txtsl8.Text = dl.Tables(0).Rows(7).Item("quantity").ToString

                        txtdg8 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg8")
                        txtdg8.Text = FormatNumber(CDbl(dl.Tables(0).Rows(7).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt8 = CDbl(dl.Tables(0).Rows(7).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl8.text)
                        txttt8 = rptDocument.ReportDefinition.ReportObjects.Item("txttt8")
                        txttt8.Text = FormatNumber(tt8.ToString, 0).Replace(",", ".")
                        ' tt now includes all eight rounded line amounts.
                        tt = tt + CDbl(FormatNumber(tt8.ToString, 0))


                        txtten9 = rptDocument.ReportDefinition.ReportObjects.Item("txtten9")
                        txtten9.text = dl.Tables(0).Rows(0).Item("chungtu").ToString
                    ElseIf dl.Tables(0).Rows.Count = 9 Then
                        ' Nine rows: slots 1 to 9 are filled, and the document number goes to
                        ' txtten10.
                        txtstt1 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt1")
                        ' The nine-row branch is the longest one. It writes slots 1 to 9 and then
                        ' uses txtten10, the one name slot in this code without a matching stt,
                        ' dvt, sl, dg or tt object.
                        txtstt1.Text = "1"

                        txtten1 = rptDocument.ReportDefinition.ReportObjects.Item("txtten1")
                        txtten1.Text = dl.Tables(0).Rows(0).Item("clucidat").ToString

                        txtdvt1 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt1")
                        txtdvt1.Text = UCase(dl.Tables(0).Rows(0).Item("Container_type").ToString)

                        txtsl1 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl1")
                        txtsl1.Text = dl.Tables(0).Rows(0).Item("quantity").ToString

                        txtdg1 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg1")
                        txtdg1.Text = FormatNumber(CDbl(dl.Tables(0).Rows(0).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt1 = CDbl(dl.Tables(0).Rows(0).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl1.text)
                        txttt1 = rptDocument.ReportDefinition.ReportObjects.Item("txttt1")
                        txttt1.Text = FormatNumber(tt1.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt1.ToString, 0))


                        txtstt2 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt2")
                        txtstt2.Text = "2"

                        txtten2 = rptDocument.ReportDefinition.ReportObjects.Item("txtten2")
                        txtten2.Text = dl.Tables(0).Rows(1).Item("clucidat").ToString

                        txtdvt2 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt2")
                        txtdvt2.Text = UCase(dl.Tables(0).Rows(1).Item("Container_type").ToString)

                        txtsl2 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl2")
                        txtsl2.Text = dl.Tables(0).Rows(1).Item("quantity").ToString

                        txtdg2 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg2")
                        txtdg2.Text = FormatNumber(CDbl(dl.Tables(0).Rows(1).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt2 = CDbl(dl.Tables(0).Rows(1).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl2.text)
                        txttt2 = rptDocument.ReportDefinition.ReportObjects.Item("txttt2")
                        txttt2.Text = FormatNumber(tt2.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt2.ToString, 0))


                        txtstt3 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt3")
                        txtstt3.Text = "3"

                        txtten3 = rptDocument.ReportDefinition.ReportObjects.Item("txtten3")
                        txtten3.Text = dl.Tables(0).Rows(2).Item("clucidat").ToString

                        txtdvt3 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt3")
                        txtdvt3.Text = UCase(dl.Tables(0).Rows(2).Item("Container_type").ToString)

                        txtsl3 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl3")
                        txtsl3.Text = dl.Tables(0).Rows(2).Item("quantity").ToString

                        txtdg3 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg3")
                        txtdg3.Text = FormatNumber(CDbl(dl.Tables(0).Rows(2).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt3 = CDbl(dl.Tables(0).Rows(2).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl3.text)
                        txttt3 = rptDocument.ReportDefinition.ReportObjects.Item("txttt3")
                        txttt3.Text = FormatNumber(tt3.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt3.ToString, 0))


                        txtstt4 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt4")
                        txtstt4.Text = "4"

                        txtten4 = rptDocument.ReportDefinition.ReportObjects.Item("txtten4")
                        txtten4.Text = dl.Tables(0).Rows(3).Item("clucidat").ToString

                        txtdvt4 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt4")
                        txtdvt4.Text = UCase(dl.Tables(0).Rows(3).Item("Container_type").ToString)

                        txtsl4 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl4")
                        txtsl4.Text = dl.Tables(0).Rows(3).Item("quantity").ToString

                        txtdg4 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg4")
                        txtdg4.Text = FormatNumber(CDbl(dl.Tables(0).Rows(3).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt4 = CDbl(dl.Tables(0).Rows(3).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl4.text)
                        txttt4 = rptDocument.ReportDefinition.ReportObjects.Item("txttt4")
                        txttt4.Text = FormatNumber(tt4.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt4.ToString, 0))


                        txtstt5 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt5")
                        txtstt5.Text = "5"

                        txtten5 = rptDocument.ReportDefinition.ReportObjects.Item("txtten5")
                        txtten5.Text = dl.Tables(0).Rows(4).Item("clucidat").ToString

                        txtdvt5 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt5")
                        txtdvt5.Text = UCase(dl.Tables(0).Rows(4).Item("Container_type").ToString)

                        txtsl5 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl5")
                        txtsl5.Text = dl.Tables(0).Rows(4).Item("quantity").ToString

                        txtdg5 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg5")
                        txtdg5.Text = FormatNumber(CDbl(dl.Tables(0).Rows(4).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt5 = CDbl(dl.Tables(0).Rows(4).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl5.text)
                        txttt5 = rptDocument.ReportDefinition.ReportObjects.Item("txttt5")
                        txttt5.Text = FormatNumber(tt5.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt5.ToString, 0))


                        txtstt6 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt6")
                        txtstt6.Text = dl.Tables(0).Rows(5).Item("stt").ToString

                        txtten6 = rptDocument.ReportDefinition.ReportObjects.Item("txtten6")
                        txtten6.Text = dl.Tables(0).Rows(5).Item("clucidat").ToString

                        txtdvt6 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt6")
                        txtdvt6.Text = UCase(dl.Tables(0).Rows(5).Item("Container_type").ToString)

                        txtsl6 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl6")
                        txtsl6.Text = dl.Tables(0).Rows(5).Item("quantity").ToString

                        txtdg6 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg6")
                        txtdg6.Text = FormatNumber(CDbl(dl.Tables(0).Rows(5).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt6 = CDbl(dl.Tables(0).Rows(5).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl6.text)
                        txttt6 = rptDocument.ReportDefinition.ReportObjects.Item("txttt6")
                        txttt6.Text = FormatNumber(tt6.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt6.ToString, 0))

                        txtstt7 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt7")
                        txtstt7.Text = dl.Tables(0).Rows(6).Item("stt").ToString

                        txtten7 = rptDocument.ReportDefinition.ReportObjects.Item("txtten7")
                        txtten7.Text = dl.Tables(0).Rows(6).Item("clucidat").ToString

                        txtdvt7 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt7")
                        txtdvt7.Text = UCase(dl.Tables(0).Rows(6).Item("Container_type").ToString)

                        txtsl7 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl7")
                        txtsl7.Text = dl.Tables(0).Rows(6).Item("quantity").ToString

                        txtdg7 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg7")
                        txtdg7.Text = FormatNumber(CDbl(dl.Tables(0).Rows(6).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt7 = CDbl(dl.Tables(0).Rows(6).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl7.text)
                        txttt7 = rptDocument.ReportDefinition.ReportObjects.Item("txttt7")
                        txttt7.Text = FormatNumber(tt7.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt7.ToString, 0))


                        txtstt8 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt8")
                        txtstt8.Text = dl.Tables(0).Rows(7).Item("stt").ToString

                        txtten8 = rptDocument.ReportDefinition.ReportObjects.Item("txtten8")
                        txtten8.Text = dl.Tables(0).Rows(7).Item("clucidat").ToString

                        txtdvt8 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt8")
                        txtdvt8.Text = UCase(dl.Tables(0).Rows(7).Item("Container_type").ToString)

                        txtsl8 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl8")
                        txtsl8.Text = dl.Tables(0).Rows(7).Item("quantity").ToString

                        txtdg8 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg8")
                        txtdg8.Text = FormatNumber(CDbl(dl.Tables(0).Rows(7).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt8 = CDbl(dl.Tables(0).Rows(7).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl8.text)
                        txttt8 = rptDocument.ReportDefinition.ReportObjects.Item("txttt8")
                        txttt8.Text = FormatNumber(tt8.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt8.ToString, 0))


                        txtstt9 = rptDocument.ReportDefinition.ReportObjects.Item("txtstt9")
                        ' Rows(8) is the ninth item, and its stt goes to txtstt9.
                        txtstt9.Text = dl.Tables(0).Rows(8).Item("stt").ToString

                        txtten9 = rptDocument.ReportDefinition.ReportObjects.Item("txtten9")
                        txtten9.Text = dl.Tables(0).Rows(8).Item("clucidat").ToString

                        txtdvt9 = rptDocument.ReportDefinition.ReportObjects.Item("txtdvt9")
                        txtdvt9.Text = UCase(dl.Tables(0).Rows(8).Item("Container_type").ToString)

                        txtsl9 = rptDocument.ReportDefinition.ReportObjects.Item("txtsl9")
                        txtsl9.Text = dl.Tables(0).Rows(8).Item("quantity").ToString

                        txtdg9 = rptDocument.ReportDefinition.ReportObjects.Item("txtdg9")
                        txtdg9.Text = FormatNumber(CDbl(dl.Tables(0).Rows(8).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString), 0).Replace(",", ".")

                        tt9 = CDbl(dl.Tables(0).Rows(8).Item("unitprice").ToString) * CDbl(dl.Tables(0).Rows(0).Item("exchange").ToString) * CDbl(txtsl9.text)
                        txttt9 = rptDocument.ReportDefinition.ReportObjects.Item("txttt9")
                        txttt9.Text = FormatNumber(tt9.ToString, 0).Replace(",", ".")
                        tt = tt + CDbl(FormatNumber(tt9.ToString, 0))


                        txtten10 = rptDocument.ReportDefinition.ReportObjects.Item("txtten10")
                        ' txtten10 is written only in this branch.
                        txtten10.text = dl.Tables(0).Rows(0).Item("chungtu").ToString
                    Else
                        ' Reached for ten or more detail rows; after the message the report
                        ' is not shown.
                        DisplayMessage(True, "Xin kiểm tra lại chi tiết hóa đơn.!", "", 48)
                        ' By this point the header, customer and rate fields are already set on
                        ' rptDocument, but the viewer assignment at the end is skipped.
                        Exit Sub
                    End If
                End If

                ' txtcongtien prints the pre-VAT total tt.
                TotalMoney = rptDocument.ReportDefinition.ReportObjects.Item("txtcongtien")
                ' tt is already a sum of whole numbers, so the rounding here does not change it.
                TotalMoney.Text = FormatNumber(Math.Round(tt), 0).Replace(",", ".")

                ' The VAT column is read as text and goes through CDbl. An empty VAT value gives
                ' "", and CDbl then throws into the outer Catch.
                sTax = CDbl(dl.Tables(0).Rows(0).Item("VAT").ToString)
                ' VAT is read from the first row as a percentage of tt. Math.Round rounds halves
                ' to even. For example, tt = 1,000,000 at 10 gives 100,000, but tt = 25 at 10
                ' gives 2.5 and rounds to 2.
                Dim VatMoney As Double = Math.Round(tt * sTax / 100) ' tien thue

                Dim tailavat As TextObject
                ' txtthuevat prints VatMoney grouped with dots, as the other amounts are.
                tailavat = rptDocument.ReportDefinition.ReportObjects.Item("txtthuevat")
                ' The third FormatNumber argument asks for a leading zero on values below one.
                ' With no decimals shown, it makes no visible difference.
                tailavat.Text = FormatNumber(VatMoney, 0, True).ToString.Replace(",", ".")

                Dim tongtienthanhtoan As TextObject
                ' txtTongcongtienthanhtoan holds the payable total.
                tongtienthanhtoan = rptDocument.ReportDefinition.ReportObjects.Item("txtTongcongtienthanhtoan")
                ' The payable total is the rounded VAT plus tt. For example, 1,000,000 + 100,000
                ' prints as "1.100.000".
                tongtienthanhtoan.Text = FormatNumber(CStr(Math.Round(VatMoney + tt)).ToString, 0, True).Replace(",", ".")

                Dim ChuSo As TextObject
                ' txtTienchu gets the text that VNumberToWord returns for the rounded total with
                ' the unit text "VND".
                ChuSo = rptDocument.ReportDefinition.ReportObjects.Item("txtTienchu")
                ' The words use the same rounded sum as the numeric total, so the figures and the
                ' words agree.
                ChuSo.Text = VNumberToWord(Math.Round(VatMoney + tt), "VND")

                ' The company account number is read through ADODB on strconn, separately from the
                ' ReadDataSet queries above. Only the first matching option row is used.
                Dim datakhotaikhoan As New ADODB.Recordset
                ' sotaikhoan starts empty, so txtstk always receives a string, even when no option
                ' row matches.
                Dim sotaikhoan As String = ""
                Dim strkhotaikhoant As String
                strkhotaikhoant = "SELECT * "
                ' The table name option is in brackets so that it is read as an identifier rather
                ' than the SQL keyword OPTION.
                strkhotaikhoant = strkhotaikhoant & "FROM [option] "
                ' Only rows for frmVAT with OptionCode STK and Continued = 1 qualify. The filter
                ' uses fixed literals, so no user value enters this query.
                strkhotaikhoant = strkhotaikhoant + "WHERE frmName = 'frmVAT' and OptionCode='STK' And Continued=1 "

                ' The recordset is opened as command text against strconn with a dynamic cursor
                ' and optimistic locking; the code only reads from it.
                datakhotaikhoan.Open(strkhotaikhoant, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)

                ' Right after Open, .EOF tells whether any row matched, and only the current,
                ' first row is read.
                With datakhotaikhoan
                    ' With no active STK option row the account stays "", and txtstk prints empty.
                    If Not .EOF Then sotaikhoan = .Fields("optionvalue").Value.ToString
                End With
                ' The recordset is closed before the report is shown; only the copied string is
                ' used afterwards.
                datakhotaikhoan.Close()

                ' Late-bound Object, so Text is set without a TextObject cast.
                Dim objStk As Object = rptDocument.ReportDefinition.ReportObjects.Item("txtstk")
                ' txtstk prints the account text exactly as stored in optionvalue.
                objStk.Text = sotaikhoan


                ' The viewer gets the document only after every field is set. An exception
                ' anywhere above skips this, so a partly filled invoice is never shown.
                CrystalReportViewer1.ReportSource = rptDocument
                ' Show makes the viewer control visible once its ReportSource holds the filled
                ' document.
                CrystalReportViewer1.Show()

            Else

            End If
        Catch ex As Exception
            ' Every failure in the fill, including missing layout objects and bad numbers or
            ' dates, ends here as a message. No report is shown.
            DisplayMessage(True, ex.Message, "", 48)
        End Try
    End Sub


End Class

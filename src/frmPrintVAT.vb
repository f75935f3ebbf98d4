' Fills a Crystal Reports VAT invoice for the invoice id held in gTaxInvoiceID and shows it in the
' form's viewer when the form loads. The load handler reads the invoice joined with its active
' detail lines, loads a draft or final template from the program folder, and writes customer,
' tax-code, date, payment and line values into text objects it finds by name in the report
' definition. Line amounts are converted at the first row's exchange value, rounded for print and
' summed, and the subtotal, VAT, grand total and amount in words all come from that one sum. A
' value from the option table fills one last box before the finished document is given to the
' viewer. The steps depend on order: the template is loaded before any object lookup, and each
' quantity box is written before its text is read back into a line amount.
Option Strict Off
Option Explicit On
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmPrintVAT
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' On load, builds and shows the VAT invoice for gTaxInvoiceID. It picks the draft or final
	''' template, fills the customer block, tax-code boxes, date parts, up to nine detail lines and
	''' the totals, then hands the document to the viewer. Any exception is caught once at the end
	''' and shown as a message.
	''' </summary>
	Private Sub frmPrintVAT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Boxes written before a failure keep their new text inside rptDocument, but the viewer is
        ' not given the document in that call. The next successful load therefore starts from a
        ' freshly loaded template rather than from the half-filled one.
        Try
        ' rsTKNH holds the invoice columns repeated on each active detail row. It drives the
        ' detail slots, the day, month and year boxes, the exchange value, the VAT rate and the
        ' signature boxes, and its row count chooses which branch fills the lines further down.
        Dim rsTKNH As New DataSet
        ' rs0 receives the separate customer lookup. Only its first row is ever read, and only
        ' inside the block that checks it has rows.
        Dim rs0 As New DataSet
        Dim sSql As String
        ' rpt holds just the template name, ReportVATr or ReportVAT, without folder or extension.
        ' The full path is built from it right after the choice is made.
        Dim rpt As String
        ' Despite its g prefix, gReportPath is a local variable here. It is assigned once from rpt
        ' and then used for both the existence check and the load, so the file that is checked is
        ' the file that is loaded.
        Dim gReportPath As String
        ' The detail filter continued=1 sits in the WHERE clause, so an invoice with no active
        ' detail rows returns nothing and the form shows no report. Rows come back ordered by STT,
        ' and row i fills report slot i + 1. Single quotes in the id are doubled so it stays
        ' inside the SQL string literal.
        sSql = " select taxinvoice.*, taxdetail.* from taxinvoice left join taxdetail on taxinvoice.taxinvoiceid=taxdetail.taxinvoiceid where taxinvoice.taxinvoiceid= '" & Replace(gTaxInvoiceID, "'", "''") & "' and taxdetail.continued=1 order by STT "
        ' ReadDataSet runs the query and returns a DataSet whose first table is read straight
        ' away. The code below therefore relies on it returning at least one table, even when the
        ' query matches no rows.
        rsTKNH = ReadDataSet(sSql)
        ' With no active detail rows the method ends here silently. There is no message, and the
        ' viewer is not given a report.
        If rsTKNH.Tables(0).Rows.Count > 0 Then
            ' The draft checkbox picks the ReportVATr template. Otherwise the final ReportVAT
            ' template is used. Both are looked up beside the executable.
            If chkDraft.Checked = True Then
                ' A ticked draft box selects the name ending in r. The choice affects only which
                ' file is loaded, so every object name used later has to exist in both templates,
                ' or the draft and final prints will fail at different points.
                rpt = "ReportVATr"
            Else
                rpt = "ReportVAT"
            End If
            ' The path is the startup folder, a backslash and the name with .rpt added. With the
            ' draft box unticked this gives ReportVAT.rpt in the folder the executable started
            ' from, whatever the current working directory is.
            gReportPath = Application.StartupPath + "\" + rpt + ".rpt"
            ' A missing template file stops here with a message before Load is called, so the
            ' viewer keeps whatever it showed before.
            If Not File.Exists(gReportPath) Then
                ' The message text is followed by a new line and the full path that was checked,
                ' so the user can see exactly which file the form looked for. The exclamation
                ' style marks it as a warning rather than an error.
                DisplayMessage(True, "Không có file Report:" & vbNewLine & gReportPath, "", MsgBoxStyle.Exclamation)
                ' Exit Sub inside the Try leaves at once. The Catch does not run, and neither the
                ' customer lookup nor the viewer assignment happens.
                Exit Sub
            End If

            ' The template has to be loaded before any ReportObjects lookup below. Every object
            ' name used later is looked up in this loaded definition.
            rptDocument.Load(gReportPath)
            ' The name and address boxes use typed TextObject variables, so their Text member is
            ' bound when the code is compiled. The Object variables further down are bound only at
            ' run time.
            Dim txtTenKH As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim txtdiachi As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim sSql0 As String
            ' vTaxCode holds the tax code split into separate characters. Its length drives both
            ' the box-filling loop and the show or hide loops below, so all three loops touch the
            ' same set of boxes.
            Dim vTaxCode As Char()
            ' i is shared by the tax-code loops and the exchange loop. Each For statement starts
            ' it again at zero, so no value carries over from one loop to the next.
            Dim i As Integer
            ' The left join keeps the invoice row even with no matching customer. The name,
            ' address and tax code then come back null, and ToString turns them into empty text.
            sSql0 = "select englishname,taxcode,address from taxinvoice left join customer on taxinvoice.customer_id=customer.customer_id where taxinvoice.taxinvoiceid= '" & Replace(gTaxInvoiceID, "'", "''") & "'"
            ' The customer query returns one row for each taxinvoice row that matches the id. Only
            ' the first row is read, so a repeated id would still show a single customer.
            rs0 = ReadDataSet(sSql0)
            ' When no taxinvoice row matches the id, this block is skipped and the customer name,
            ' address and tax-code boxes keep whatever text the template holds.
            If rs0.Tables(0).Rows.Count > 0 Then
                ' ReportObjects returns a general report object, and Option Strict Off lets it be
                ' assigned to a TextObject variable. If the named object is not a text object, the
                ' cast fails at run time and the outer Catch shows the error.
                txtTenKH = rptDocument.ReportDefinition.ReportObjects("txttenkhachhang")
                txtTenKH.Text = rs0.Tables(0).Rows(0)("englishname").ToString
                ' The address box follows the same pattern as the name box. It is looked up by its
                ' fixed name in the loaded definition and cast to TextObject in the same way.
                txtdiachi = rptDocument.ReportDefinition.ReportObjects("txtdiachikhachhang")
                txtdiachi.Text = rs0.Tables(0).Rows(0)("address").ToString
                ' The tax code is split into single characters, one per box n1, n2 and so on. A
                ' ten-character code fills n1 to n10, so the template needs at least as many "n"
                ' objects as the longest code. An empty tax code, including a missing customer
                ' whose columns come back null, fills no boxes.
                vTaxCode = rs0.Tables(0).Rows(0)("taxcode").ToString.ToCharArray
                ' For a code of length n the loop touches exactly n boxes, n1 to nn. For an empty
                ' code the range is 0 To -1, so the body never runs.
                For i = 0 To vTaxCode.Length - 1
                    Dim txtMST As CrystalDecisions.CrystalReports.Engine.TextObject
                    ' Addition binds tighter than "&", so i + 1 is worked out before the join. The
                    ' first character goes to object "n1", not "n0".
                    txtMST = rptDocument.ReportDefinition.ReportObjects("n" & i + 1)
                    ' Each character is written as a one-character string. A code 12345 puts 1 in
                    ' n1, 2 in n2 and so on, up to 5 in n5.
                    txtMST.Text = vTaxCode(i).ToString
                Next
            End If
            ' Showing or hiding uses the tax-code length from the customer lookup above. Only the
            ' boxes that received a character change visibility, and any further "n" boxes keep
            ' the template's setting.
            If chkShowMST.Checked = True Then
                ' With the box ticked, suppression is switched off on each box that received a
                ' character, so those characters print.
                For i = 0 To vTaxCode.Length - 1
                    rptDocument.ReportDefinition.ReportObjects("n" & i + 1).ObjectFormat.EnableSuppress = False
                Next
            Else
                ' With the box unticked, the same boxes are suppressed. Their characters are still
                ' set but do not print, so ticking the box again and reloading shows them without
                ' any other change.
                For i = 0 To vTaxCode.Length - 1
                    rptDocument.ReportDefinition.ReportObjects("n" & i + 1).ObjectFormat.EnableSuppress = True
                Next

            End If

            ' These objects and the Object-typed variables below are late-bound under Option
            ' Strict Off, so Text is resolved at run time. Integer parts such as Day and Month are
            ' turned into text on assignment.
            Dim txtHTTT, txttigia, txtNgay, txtBillNo, txtveg As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim lThang, lNam As Object
            Dim txtSoHoaDon As CrystalDecisions.CrystalReports.Engine.TextObject
            ' The payment method is read from row 0 only, like the other header values that
            ' follow. A different value on a later detail row is never shown.
            txtHTTT = rptDocument.ReportDefinition.ReportObjects("txthinhthucthanhtoan")
            txtHTTT.Text = rsTKNH.Tables(0).Rows(0)("methodpayment").ToString
            ' The day box is handled through a typed TextObject. Its Integer day value becomes
            ' text on assignment.
            txtNgay = rptDocument.ReportDefinition.ReportObjects("txtngay")
            ' The midnight time text is removed from the date string before CDate parses it back.
            ' The date is printed and re-parsed under the same current culture, so day and month
            ' keep their order. If the culture does not print "AM", nothing is removed and CDate
            ' still parses the full date and time. The same pattern gives the month and year
            ' below.
            txtNgay.Text = CDate(rsTKNH.Tables(0).Rows(0)("dateinvoice").ToString.Replace("12:00:00 AM", "")).Day
            ' The bill-number box takes the chungtu column as text, with no formatting. A null
            ' value gives an empty box.
            txtBillNo = rptDocument.ReportDefinition.ReportObjects("txtbillno")
            txtBillNo.Text = rsTKNH.Tables(0).Rows(0)("chungtu").ToString

            ' The txtBillNo variable is reused for the vessel and voyage box. The bill-number
            ' object keeps the text it already received.
            txtBillNo = rptDocument.ReportDefinition.ReportObjects("txtVESSELVOY")
            ' Only the first row's VESSELVOY value is printed, in the box named txtVESSELVOY.
            txtBillNo.Text = rsTKNH.Tables(0).Rows(0)("VESSELVOY").ToString

            ' lThang and lNam are Object, so the Text set here goes through late binding rather
            ' than a typed TextObject.
            lThang = (rptDocument.ReportDefinition.ReportObjects("txtthang"))
            ' Month is an Integer from 1 to 12 and becomes text on assignment, so the first month
            ' prints as 1 with no leading zero. The day box above behaves the same way, so a ninth
            ' day prints as 9.
            lThang.Text = CDate(rsTKNH.Tables(0).Rows(0)("dateinvoice").ToString.Replace("12:00:00 AM", "")).Month
            lNam = (rptDocument.ReportDefinition.ReportObjects("txtnam"))
            ' Year is converted to text explicitly. The date string is parsed a third time here,
            ' once for each of the three date boxes, and each parse follows the same culture
            ' rules.
            lNam.Text = CDate(rsTKNH.Tables(0).Rows(0)("dateinvoice").ToString.Replace("12:00:00 AM", "")).Year.ToString
            txtSoHoaDon = rptDocument.ReportDefinition.ReportObjects("txtsohoadon")
            ' The invoice number is copied from row 0 exactly as stored, with no padding and no
            ' number formatting.
            txtSoHoaDon.Text = rsTKNH.Tables(0).Rows(0)("invoiceno").ToString

            Dim txtVat As CrystalDecisions.CrystalReports.Engine.TextObject
            txtVat = rptDocument.ReportDefinition.ReportObjects("txtvat")
            ' VATShow goes into the box exactly as stored. It gets no number formatting and no
            ' comma-to-point change, so its own characters print unchanged.
            txtVat.Text = rsTKNH.Tables(0).Rows(0)("VATShow").ToString

            ' The checkbox only controls whether the exchange-rate box is visible. Its text is
            ' filled below either way.
            If chktigia.Checked = True Then
                rptDocument.ReportDefinition.ReportObjects("txttigia").ObjectFormat.EnableSuppress = False
            Else
                rptDocument.ReportDefinition.ReportObjects("txttigia").ObjectFormat.EnableSuppress = True

            End If
            Dim ti As Integer
            Dim tigia As String
            ' tigia stays a string throughout. It becomes a number only when FormatNumber reads it
            ' for the exchange box.
            tigia = "1"
            ' If any row's exchange text is not exactly "1", the first row's rate is used. Because
            ' every other case leaves "1", the rate shown always equals the first row's value when
            ' that row holds "1" or when any row differs. The comparison is on text, so "1.00"
            ' counts as different from "1".
            For i = 0 To rsTKNH.Tables(0).Rows.Count - 1
                If rsTKNH.Tables(0).Rows(i)("exchange").ToString <> "1" Then
                    tigia = rsTKNH.Tables(0).Rows(0)("exchange").ToString
                End If
            Next
            ' As an example, with tigia holding 23450 in a culture that groups with commas,
            ' FormatNumber gives 23,450.00 and the replace below turns it into TG : 23.450.00.
            Dim txtTi As CrystalDecisions.CrystalReports.Engine.TextObject
            txtTi = rptDocument.ReportDefinition.ReportObjects("txttigia")
            ' The rate prints with two decimals after "TG : ", and every comma in the culture's
            ' formatting becomes a point.
            txtTi.Text = "TG : " & FormatNumber(tigia, 2).Replace(",", ".")
            ' txtstk is declared as Object here but filled only near the end, from the option
            ' table, through late binding.
            Dim tiente, txtstk As Object
            Dim heso As CrystalDecisions.CrystalReports.Engine.TextObject
            ' rs1 receives a second read of the same active detail rows, with the amounts worked
            ' out by the database instead of in this code.
            Dim rs1 As New DataSet
            Dim s1 As String
            Dim vat, dathu, tthu As Double
            dathu = 0
            tthu = 0
            vat = 0
            ' The second query works out each row's amount in SQL as unit price times quantity
            ' times exchangeRate and returns it under two aliases, Truocthue and Sauthue, with
            ' Taxpriceban returned as tax. It reads the detail row's exchangeRate column, while
            ' the printed lines use the exchange column.
            s1 = " select unitprice  * quantity * exchangeRate as Truocthue,Taxpriceban  as tax,unitprice * exchangeRate * quantity as Sauthue,currency,exchangeRate from taxinvoice left join taxdetail on taxinvoice.taxinvoiceid=taxdetail.taxinvoiceid  "
            ' The same id escaping and the same continued=1 filter as the first query keep this
            ' read over the same detail rows. There is no ORDER BY, so the database chooses the
            ' row order.
            s1 = s1 & "  where taxinvoice.taxinvoiceid= '" & Replace(gTaxInvoiceID, "'", "''") & "' and taxdetail.continued=1  "
            rs1 = ReadDataSet(s1)
            ' With no rows, the loop is skipped and the three accumulators stay at zero.
            If rs1.Tables(0).Rows.Count > 0 Then
                For i = 0 To rs1.Tables(0).Rows.Count - 1
                    ' Each amount is rounded to whole units by FormatNumber and read back by CDbl
                    ' under the same culture before it is added, so a row worth 1000.6 adds as
                    ' 1001.
                    dathu = dathu + CDbl(FormatNumber(CDbl(rs1.Tables(0).Rows(i)("truocthue").ToString), 0))
                    vat = CDbl(FormatNumber(CDbl(rs1.Tables(0).Rows(0)("tax").ToString), 0))
                    tthu = tthu + CDbl(FormatNumber(CDbl(rs1.Tables(0).Rows(i)("sauthue").ToString), 0))
                Next
            End If
            dathu = System.Math.Round(CDbl(dathu))
            Dim TienChu As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim TenKH As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim ThuTruong As CrystalDecisions.CrystalReports.Engine.TextObject
            ' txttenkh is a different box from the txttenkhachhang box filled earlier. This one
            ' takes the customersign column from the invoice row, not from the customer table.
            TenKH = rptDocument.ReportDefinition.ReportObjects("txttenkh")
            TenKH.Text = rsTKNH.Tables(0).Rows(0)("customersign").ToString
            ' The txtthutruong box takes directorsign from row 0 in the same way. A null value
            ' prints as an empty box.
            ThuTruong = rptDocument.ReportDefinition.ReportObjects("txtthutruong")
            ThuTruong.Text = rsTKNH.Tables(0).Rows(0)("directorsign").ToString

            Dim ttmay As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim txtTongcongtien, txtThuevat, txtTongtien, txtTienChu As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim treu, tilea, tilecs, tieva As Double
            treu = 0
            tilea = 0
            tilecs = 0
            ' The line totals are summed again from zero here. Only the amounts added in the
            ' branches below make up the subtotal, VAT and grand total.
            tthu = 0
            tieva = 0
            ' Each branch below handles one exact count of detail rows, from one to nine. For rows
            ' 1 to N it fills txtsttN, txttenN, txtdvtN, txtslN, txtdgN, txtcurN and txtttN. Slots
            ' above N keep whatever text the template holds. The template must contain every
            ' object name used by the branch that runs.
            If rsTKNH.Tables(0).Rows.Count > 0 Then
                ' Each branch repeats the same per-slot steps. A change to how one column prints
                ' has to be made in every branch that fills that slot, which for slot 1 means nine
                ' copies.
                If rsTKNH.Tables(0).Rows.Count = 1 Then
                    Dim stt1, stt2 As Object
                    ' One detail row: fills slot 1 and leaves only picture1 visible.
                    stt1 = rptDocument.ReportDefinition.ReportObjects("txtstt1")
                    ' The line number is fixed text and is not read from the STT column that
                    ' orders the rows. Numbering therefore always runs 1, 2, 3 in result order,
                    ' even when STT values skip.
                    stt1.Text = "1"
                    Dim Ten1 As Object
                    Ten1 = rptDocument.ReportDefinition.ReportObjects("txtten1")
                    ' The clucidat column of row 0 fills the txtten box of slot 1. A null value
                    ' prints as an empty box.
                    Ten1.Text = rsTKNH.Tables(0).Rows(0)("clucidat").ToString

                    Dim dvt1, sl1, dg1 As Object
                    Dim cur1 As Object
                    dvt1 = rptDocument.ReportDefinition.ReportObjects("txtdvt1")
                    ' UCase upper-cases the container type before printing, so 20gp prints as
                    ' 20GP. An empty or null value stays empty.
                    dvt1.Text = UCase(rsTKNH.Tables(0).Rows(0)("Container_type").ToString)
                    sl1 = rptDocument.ReportDefinition.ReportObjects("txtsl1")
                    ' The quantity's decimal point is turned into a comma before display. The CDbl
                    ' call on this text below reads that comma as the decimal separator only under
                    ' a culture that uses one, so a fractional quantity's amount depends on the
                    ' current culture.
                    sl1.Text = rsTKNH.Tables(0).Rows(0)("quantity").ToString.Replace(".", ",")
                    ' The unit-price box is looked up here but filled only after the currency box.
                    dg1 = rptDocument.ReportDefinition.ReportObjects("txtdg1")
                    cur1 = rptDocument.ReportDefinition.ReportObjects("txtcur1")
                    ' Amounts on the printed lines are already converted with the exchange rate,
                    ' so the currency column always reads VND.
                    cur1.Text = ("VND")
                    ' The unit price prints in VND as unit price times exchange rate, rounded to
                    ' whole units. FormatNumber groups digits in the current culture and the
                    ' commas are then turned into points. For example, 120 × 23450 = 2,814,000
                    ' prints as "2.814.000".
                    dg1.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(0)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt1 As Double
                    Dim tt As Object
                    ' The line amount is unit price times exchange rate times quantity. The
                    ' quantity is read back from the text just put into sl1, so it goes through
                    ' the comma conversion above. For example, 120 × 23450 × 2 gives 5,628,000.
                    tt1 = CDbl(rsTKNH.Tables(0).Rows(0)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl1.Text)
                    ' The amount box for slot 1 is looked up after tt1 is known, so the value
                    ' written is the one just worked out.
                    tt = rptDocument.ReportDefinition.ReportObjects("txttt1")
                    ' tt1 is turned into text, parsed back by FormatNumber under the current
                    ' culture and rounded to whole units, so 5,628,000.4 prints as 5.628.000.
                    tt.Text = FormatNumber(tt1.ToString, 0).Replace(",", ".")
                    ' The running total adds each line's amount as rounded for print, not the raw
                    ' product, so the subtotal always equals the sum of the printed line amounts.
                    ' For example, two lines of 1000.4 print as 1.000 each and add up to 2000,
                    ' where the raw sum would round to 2001.
                    tthu = tthu + CDbl(FormatNumber(tt1.ToString, 0))
                    ' For one to eight lines, exactly one of picture1 to picture8 stays visible,
                    ' the one whose number matches the line count. All the others are suppressed.
                    rptDocument.ReportDefinition.ReportObjects("picture1").ObjectFormat.EnableSuppress = False
                    ' picture1 is turned on just above. These calls turn the other seven off, so a
                    ' one-line invoice shows picture1 alone, whatever visibility the template was
                    ' saved with.
                    rptDocument.ReportDefinition.ReportObjects("picture2").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture3").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture4").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture5").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture6").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture7").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture8").ObjectFormat.EnableSuppress = True

                ElseIf rsTKNH.Tables(0).Rows.Count = 2 Then
                    ' Two detail rows: fills slots 1 and 2 and leaves only picture2 visible.
                    Dim stt1, stt2 As Object
                    ' Slot 1 is filled exactly as in the one-line branch, from row 0 and into the
                    ' same seven boxes.
                    stt1 = rptDocument.ReportDefinition.ReportObjects("txtstt1")
                    stt1.Text = "1"
                    Dim Ten1 As Object
                    Ten1 = rptDocument.ReportDefinition.ReportObjects("txtten1")
                    Ten1.Text = rsTKNH.Tables(0).Rows(0)("clucidat").ToString

                    Dim dvt1, sl1, dg1 As Object
                    Dim cur1 As Object
                    dvt1 = rptDocument.ReportDefinition.ReportObjects("txtdvt1")
                    dvt1.Text = UCase(rsTKNH.Tables(0).Rows(0)("Container_type").ToString)
                    sl1 = rptDocument.ReportDefinition.ReportObjects("txtsl1")
                    ' The first quantity gets the point-to-comma change here too, because the
                    ' amount below reads it back from the sl1 text.
                    sl1.Text = rsTKNH.Tables(0).Rows(0)("quantity").ToString.Replace(".", ",")
                    dg1 = rptDocument.ReportDefinition.ReportObjects("txtdg1")
                    cur1 = rptDocument.ReportDefinition.ReportObjects("txtcur1")
                    cur1.Text = ("VND")
                    ' The unit-price box uses row 0 for both price and exchange value, as slot 1
                    ' does in every branch.
                    dg1.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(0)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt1 As Double
                    Dim tt As Object
                    tt1 = CDbl(rsTKNH.Tables(0).Rows(0)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl1.Text)
                    tt = rptDocument.ReportDefinition.ReportObjects("txttt1")
                    tt.Text = FormatNumber(tt1.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt1.ToString, 0))

                    ' Slot 2 reads row 1 of the result, the second active detail row in STT order.
                    ' Its line number is the fixed text 2.
                    stt2 = rptDocument.ReportDefinition.ReportObjects("txtstt2")
                    stt2.Text = "2"

                    Dim dvt2, sl2, dg2 As Object
                    Dim Ten2 As Object
                    Dim cur2 As Object
                    Ten2 = rptDocument.ReportDefinition.ReportObjects("txtten2")
                    ' Row 1's clucidat value goes into txtten2. Later rows are not involved.
                    Ten2.Text = rsTKNH.Tables(0).Rows(1)("clucidat").ToString

                    dvt2 = rptDocument.ReportDefinition.ReportObjects("txtdvt2")
                    dvt2.Text = UCase(rsTKNH.Tables(0).Rows(1)("Container_type").ToString)
                    sl2 = rptDocument.ReportDefinition.ReportObjects("txtsl2")
                    ' Row 1's quantity gets the same change. sl2 is written before the product
                    ' below reads it back.
                    sl2.Text = rsTKNH.Tables(0).Rows(1)("quantity").ToString.Replace(".", ",")
                    dg2 = rptDocument.ReportDefinition.ReportObjects("txtdg2")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur2")
                    cur2.Text = ("VND")
                    ' From the second line on, the unit price and amount still use the first row's
                    ' exchange rate. Every line on one invoice is converted at that single rate,
                    ' whatever the later rows hold in exchange.
                    dg2.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(1)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt2 As Double
                    Dim tt22 As Object
                    ' For example, row 1 with unit price 50 and quantity 3, at a first-row
                    ' exchange value of 23450, gives 50 × 23450 × 3 = 3,517,500, which prints as
                    ' 3.517.500.
                    tt2 = CDbl(rsTKNH.Tables(0).Rows(1)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl2.Text)
                    tt22 = rptDocument.ReportDefinition.ReportObjects("txttt2")
                    tt22.Text = FormatNumber(tt2.ToString, 0).Replace(",", ".")
                    ' After two slots tthu holds both rounded amounts, for example 5,628,000 +
                    ' 3,517,500 = 9,145,500.
                    tthu = tthu + CDbl(FormatNumber(tt2.ToString, 0))


                    ' For two lines picture1 is suppressed and picture2 is turned on, the reverse
                    ' of the one-line case. The other six stay suppressed.
                    rptDocument.ReportDefinition.ReportObjects("picture1").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture2").ObjectFormat.EnableSuppress = False
                    rptDocument.ReportDefinition.ReportObjects("picture3").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture4").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture5").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture6").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture7").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture8").ObjectFormat.EnableSuppress = True

                ElseIf rsTKNH.Tables(0).Rows.Count = 3 Then
                    ' Three detail rows: fills slots 1 to 3 and leaves only picture3 visible.
                    Dim stt1, stt2 As Object
                    ' Slots 1 and 2 repeat the two-line branch step for step. Only the third slot
                    ' and the picture settings differ.
                    stt1 = rptDocument.ReportDefinition.ReportObjects("txtstt1")
                    stt1.Text = "1"
                    Dim Ten1 As Object
                    Ten1 = rptDocument.ReportDefinition.ReportObjects("txtten1")
                    Ten1.Text = rsTKNH.Tables(0).Rows(0)("clucidat").ToString

                    Dim dvt1, sl1, dg1 As Object
                    Dim cur1 As Object
                    dvt1 = rptDocument.ReportDefinition.ReportObjects("txtdvt1")
                    dvt1.Text = UCase(rsTKNH.Tables(0).Rows(0)("Container_type").ToString)
                    sl1 = rptDocument.ReportDefinition.ReportObjects("txtsl1")
                    sl1.Text = rsTKNH.Tables(0).Rows(0)("quantity").ToString.Replace(".", ",")
                    dg1 = rptDocument.ReportDefinition.ReportObjects("txtdg1")
                    cur1 = rptDocument.ReportDefinition.ReportObjects("txtcur1")
                    cur1.Text = ("VND")
                    dg1.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(0)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt1 As Double
                    Dim tt As Object
                    tt1 = CDbl(rsTKNH.Tables(0).Rows(0)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl1.Text)
                    tt = rptDocument.ReportDefinition.ReportObjects("txttt1")
                    tt.Text = FormatNumber(tt1.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt1.ToString, 0))

                    stt2 = rptDocument.ReportDefinition.ReportObjects("txtstt2")
                    stt2.Text = "2"

                    Dim dvt2, sl2, dg2 As Object
                    Dim Ten2 As Object
                    Dim cur2 As Object
                    Ten2 = rptDocument.ReportDefinition.ReportObjects("txtten2")
                    Ten2.Text = rsTKNH.Tables(0).Rows(1)("clucidat").ToString

                    dvt2 = rptDocument.ReportDefinition.ReportObjects("txtdvt2")
                    dvt2.Text = UCase(rsTKNH.Tables(0).Rows(1)("Container_type").ToString)
                    sl2 = rptDocument.ReportDefinition.ReportObjects("txtsl2")
                    sl2.Text = rsTKNH.Tables(0).Rows(1)("quantity").ToString.Replace(".", ",")
                    dg2 = rptDocument.ReportDefinition.ReportObjects("txtdg2")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur2")
                    cur2.Text = ("VND")
                    dg2.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(1)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt2 As Double
                    Dim tt22 As Object
                    tt2 = CDbl(rsTKNH.Tables(0).Rows(1)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl2.Text)
                    tt22 = rptDocument.ReportDefinition.ReportObjects("txttt2")
                    tt22.Text = FormatNumber(tt2.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt2.ToString, 0))


                    ' Slot 3 reads row 2, the third active detail row, and writes its line number
                    ' as 3.
                    Dim stt3 As Object
                    stt3 = rptDocument.ReportDefinition.ReportObjects("txtstt3")
                    stt3.Text = "3"
                    Dim Ten3 As Object

                    Ten3 = rptDocument.ReportDefinition.ReportObjects("txtten3")
                    Ten3.Text = rsTKNH.Tables(0).Rows(2)("clucidat").ToString

                    Dim dvt3, sl3, dg3 As Object
                    dvt3 = rptDocument.ReportDefinition.ReportObjects("txtdvt3")
                    dvt3.Text = UCase(rsTKNH.Tables(0).Rows(2)("Container_type").ToString)
                    sl3 = rptDocument.ReportDefinition.ReportObjects("txtsl3")
                    ' Row 2's quantity gets the same point-to-comma change before it is read back
                    ' into tt3.
                    sl3.Text = rsTKNH.Tables(0).Rows(2)("quantity").ToString.Replace(".", ",")
                    dg3 = rptDocument.ReportDefinition.ReportObjects("txtdg3")
                    ' cur2 is reused for each later slot. Each assignment points it at the next
                    ' currency object before its text is set, and the earlier objects keep their
                    ' text.
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur3")
                    cur2.Text = ("VND")
                    dg3.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(2)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt3 As Double
                    Dim tt23 As Object
                    ' The product reads sl3.Text, so the quantity box for this slot has to be
                    ' written a few steps earlier. Moving this line above that write would make it
                    ' read the template's own text instead of the row's quantity.
                    tt3 = CDbl(rsTKNH.Tables(0).Rows(2)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl3.Text)
                    tt23 = rptDocument.ReportDefinition.ReportObjects("txttt3")
                    tt23.Text = FormatNumber(tt3.ToString, 0).Replace(",", ".")
                    ' With three lines, tthu sums three rounded amounts, each taken from the same
                    ' formatting used for its printed box.
                    tthu = tthu + CDbl(FormatNumber(tt3.ToString, 0))
                    rptDocument.ReportDefinition.ReportObjects("picture1").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture2").ObjectFormat.EnableSuppress = True
                    ' picture3 is the one left visible for a three-line invoice.
                    rptDocument.ReportDefinition.ReportObjects("picture3").ObjectFormat.EnableSuppress = False
                    rptDocument.ReportDefinition.ReportObjects("picture4").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture5").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture6").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture7").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture8").ObjectFormat.EnableSuppress = True

                ElseIf rsTKNH.Tables(0).Rows.Count = 4 Then
                    ' Four detail rows: fills slots 1 to 4 and leaves only picture4 visible.
                    Dim stt1, stt2 As Object
                    ' The four-line branch starts with the same slot 1 and slot 2 steps as the
                    ' shorter branches, beginning here with row 0.
                    stt1 = rptDocument.ReportDefinition.ReportObjects("txtstt1")

                    stt1.Text = "1"
                    Dim Ten1 As Object
                    Ten1 = rptDocument.ReportDefinition.ReportObjects("txtten1")
                    Ten1.Text = rsTKNH.Tables(0).Rows(0)("clucidat").ToString

                    Dim dvt1, sl1, dg1 As Object
                    Dim cur1 As Object
                    dvt1 = rptDocument.ReportDefinition.ReportObjects("txtdvt1")
                    dvt1.Text = UCase(rsTKNH.Tables(0).Rows(0)("Container_type").ToString)
                    sl1 = rptDocument.ReportDefinition.ReportObjects("txtsl1")
                    sl1.Text = rsTKNH.Tables(0).Rows(0)("quantity").ToString.Replace(".", ",")
                    dg1 = rptDocument.ReportDefinition.ReportObjects("txtdg1")
                    cur1 = rptDocument.ReportDefinition.ReportObjects("txtcur1")
                    cur1.Text = ("VND")
                    Try
                        dg1.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(0)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Catch ex As Exception

                    End Try
                    Dim tt1 As Double
                    Dim tt As Object
                    tt1 = CDbl(rsTKNH.Tables(0).Rows(0)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl1.Text)
                    tt = rptDocument.ReportDefinition.ReportObjects("txttt1")
                    tt.Text = FormatNumber(tt1.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt1.ToString, 0))

                    ' Slot 2 again reads row 1, with its unit price converted at row 0's exchange
                    ' value.
                    stt2 = rptDocument.ReportDefinition.ReportObjects("txtstt2")
                    stt2.Text = "2"

                    Dim dvt2, sl2, dg2 As Object
                    Dim Ten2 As Object
                    Dim cur2 As Object
                    Ten2 = rptDocument.ReportDefinition.ReportObjects("txtten2")
                    Ten2.Text = rsTKNH.Tables(0).Rows(1)("clucidat").ToString

                    dvt2 = rptDocument.ReportDefinition.ReportObjects("txtdvt2")
                    dvt2.Text = UCase(rsTKNH.Tables(0).Rows(1)("Container_type").ToString)
                    sl2 = rptDocument.ReportDefinition.ReportObjects("txtsl2")
                    sl2.Text = rsTKNH.Tables(0).Rows(1)("quantity").ToString.Replace(".", ",")
                    dg2 = rptDocument.ReportDefinition.ReportObjects("txtdg2")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur2")
                    cur2.Text = ("VND")
                    dg2.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(1)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt2 As Double
                    Dim tt22 As Object
                    tt2 = CDbl(rsTKNH.Tables(0).Rows(1)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl2.Text)
                    tt22 = rptDocument.ReportDefinition.ReportObjects("txttt2")
                    tt22.Text = FormatNumber(tt2.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt2.ToString, 0))


                    ' Slot 3 reads row 2 and points cur2 at txtcur3 for its currency box, as in
                    ' the three-line branch.
                    Dim stt3 As Object
                    stt3 = rptDocument.ReportDefinition.ReportObjects("txtstt3")
                    stt3.Text = "3"
                    Dim Ten3 As Object

                    Ten3 = rptDocument.ReportDefinition.ReportObjects("txtten3")
                    Ten3.Text = rsTKNH.Tables(0).Rows(2)("clucidat").ToString

                    Dim dvt3, sl3, dg3 As Object
                    dvt3 = rptDocument.ReportDefinition.ReportObjects("txtdvt3")
                    dvt3.Text = UCase(rsTKNH.Tables(0).Rows(2)("Container_type").ToString)
                    sl3 = rptDocument.ReportDefinition.ReportObjects("txtsl3")
                    sl3.Text = rsTKNH.Tables(0).Rows(2)("quantity").ToString.Replace(".", ",")
                    dg3 = rptDocument.ReportDefinition.ReportObjects("txtdg3")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur3")
                    cur2.Text = ("VND")
                    dg3.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(2)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt3 As Double
                    Dim tt23 As Object
                    tt3 = CDbl(rsTKNH.Tables(0).Rows(2)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl3.Text)
                    tt23 = rptDocument.ReportDefinition.ReportObjects("txttt3")
                    tt23.Text = FormatNumber(tt3.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt3.ToString, 0))

                    ' Slot 4 reads row 3, the last row of a four-row result, and its line number
                    ' is the fixed text 4.
                    Dim stt4 As Object
                    stt4 = rptDocument.ReportDefinition.ReportObjects("txtstt4")
                    stt4.Text = "4"
                    Dim Ten4 As Object

                    Ten4 = rptDocument.ReportDefinition.ReportObjects("txtten4")
                    Ten4.Text = rsTKNH.Tables(0).Rows(3)("clucidat").ToString

                    Dim dvt4, sl4, dg4 As Object
                    dvt4 = rptDocument.ReportDefinition.ReportObjects("txtdvt4")
                    dvt4.Text = UCase(rsTKNH.Tables(0).Rows(3)("Container_type").ToString)
                    sl4 = rptDocument.ReportDefinition.ReportObjects("txtsl4")
                    ' Row 3's quantity is rewritten with a comma before it is read back for tt4.
                    sl4.Text = rsTKNH.Tables(0).Rows(3)("quantity").ToString.Replace(".", ",")
                    dg4 = rptDocument.ReportDefinition.ReportObjects("txtdg4")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur4")
                    cur2.Text = ("VND")
                    dg4.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(3)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt4 As Double
                    Dim tt24 As Object
                    ' As an example, unit price 10, quantity 4 and a first-row exchange value of
                    ' 23450 give 10 × 23450 × 4 = 938,000 for slot 4, printed as 938.000.
                    tt4 = CDbl(rsTKNH.Tables(0).Rows(3)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl4.Text)
                    tt24 = rptDocument.ReportDefinition.ReportObjects("txttt4")
                    tt24.Text = FormatNumber(tt4.ToString, 0).Replace(",", ".")
                    ' tthu now holds the four rounded line amounts that make up the subtotal.
                    tthu = tthu + CDbl(FormatNumber(tt4.ToString, 0))
                    rptDocument.ReportDefinition.ReportObjects("picture1").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture2").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture3").ObjectFormat.EnableSuppress = True
                    ' Only picture4 is left visible for four lines.
                    rptDocument.ReportDefinition.ReportObjects("picture4").ObjectFormat.EnableSuppress = False
                    rptDocument.ReportDefinition.ReportObjects("picture5").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture6").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture7").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture8").ObjectFormat.EnableSuppress = True
                ElseIf rsTKNH.Tables(0).Rows.Count = 5 Then
                    ' Five detail rows: fills slots 1 to 5 and leaves only picture5 visible.
                    Dim stt1, stt2 As Object
                    ' The five-line branch begins with the same slot 1 steps, reading row 0.
                    stt1 = rptDocument.ReportDefinition.ReportObjects("txtstt1")
                    stt1.Text = "1"
                    Dim Ten1 As Object
                    Ten1 = rptDocument.ReportDefinition.ReportObjects("txtten1")
                    Ten1.Text = rsTKNH.Tables(0).Rows(0)("clucidat").ToString

                    Dim dvt1, sl1, dg1 As Object
                    Dim cur1 As Object
                    dvt1 = rptDocument.ReportDefinition.ReportObjects("txtdvt1")
                    dvt1.Text = UCase(rsTKNH.Tables(0).Rows(0)("Container_type").ToString)
                    sl1 = rptDocument.ReportDefinition.ReportObjects("txtsl1")
                    sl1.Text = rsTKNH.Tables(0).Rows(0)("quantity").ToString.Replace(".", ",")
                    dg1 = rptDocument.ReportDefinition.ReportObjects("txtdg1")
                    cur1 = rptDocument.ReportDefinition.ReportObjects("txtcur1")
                    cur1.Text = ("VND")
                    dg1.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(0)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt1 As Double
                    Dim tt As Object
                    tt1 = CDbl(rsTKNH.Tables(0).Rows(0)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl1.Text)
                    tt = rptDocument.ReportDefinition.ReportObjects("txttt1")
                    tt.Text = FormatNumber(tt1.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt1.ToString, 0))

                    ' Slot 2 reads row 1 as before, with the fixed line number 2.
                    stt2 = rptDocument.ReportDefinition.ReportObjects("txtstt2")
                    stt2.Text = "2"

                    Dim dvt2, sl2, dg2 As Object
                    Dim Ten2 As Object
                    Dim cur2 As Object
                    Ten2 = rptDocument.ReportDefinition.ReportObjects("txtten2")
                    Ten2.Text = rsTKNH.Tables(0).Rows(1)("clucidat").ToString

                    dvt2 = rptDocument.ReportDefinition.ReportObjects("txtdvt2")
                    dvt2.Text = UCase(rsTKNH.Tables(0).Rows(1)("Container_type").ToString)
                    sl2 = rptDocument.ReportDefinition.ReportObjects("txtsl2")
                    sl2.Text = rsTKNH.Tables(0).Rows(1)("quantity").ToString.Replace(".", ",")
                    dg2 = rptDocument.ReportDefinition.ReportObjects("txtdg2")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur2")
                    cur2.Text = ("VND")
                    dg2.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(1)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt2 As Double
                    Dim tt22 As Object
                    tt2 = CDbl(rsTKNH.Tables(0).Rows(1)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl2.Text)
                    tt22 = rptDocument.ReportDefinition.ReportObjects("txttt2")
                    tt22.Text = FormatNumber(tt2.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt2.ToString, 0))


                    ' Slot 3 reads row 2, converted at row 0's exchange value.
                    Dim stt3 As Object
                    stt3 = rptDocument.ReportDefinition.ReportObjects("txtstt3")
                    stt3.Text = "3"
                    Dim Ten3 As Object

                    Ten3 = rptDocument.ReportDefinition.ReportObjects("txtten3")
                    Ten3.Text = rsTKNH.Tables(0).Rows(2)("clucidat").ToString

                    Dim dvt3, sl3, dg3 As Object
                    dvt3 = rptDocument.ReportDefinition.ReportObjects("txtdvt3")
                    dvt3.Text = UCase(rsTKNH.Tables(0).Rows(2)("Container_type").ToString)
                    sl3 = rptDocument.ReportDefinition.ReportObjects("txtsl3")
                    sl3.Text = rsTKNH.Tables(0).Rows(2)("quantity").ToString.Replace(".", ",")
                    dg3 = rptDocument.ReportDefinition.ReportObjects("txtdg3")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur3")
                    cur2.Text = ("VND")
                    dg3.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(2)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt3 As Double
                    Dim tt23 As Object
                    tt3 = CDbl(rsTKNH.Tables(0).Rows(2)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl3.Text)
                    tt23 = rptDocument.ReportDefinition.ReportObjects("txttt3")
                    tt23.Text = FormatNumber(tt3.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt3.ToString, 0))


                    ' Slot 4 reads row 3, converted in the same way.
                    Dim stt4 As Object
                    stt4 = rptDocument.ReportDefinition.ReportObjects("txtstt4")
                    stt4.Text = "4"
                    Dim Ten4 As Object

                    Ten4 = rptDocument.ReportDefinition.ReportObjects("txtten4")
                    Ten4.Text = rsTKNH.Tables(0).Rows(3)("clucidat").ToString

                    Dim dvt4, sl4, dg4 As Object
                    dvt4 = rptDocument.ReportDefinition.ReportObjects("txtdvt4")
                    dvt4.Text = UCase(rsTKNH.Tables(0).Rows(3)("Container_type").ToString)
                    sl4 = rptDocument.ReportDefinition.ReportObjects("txtsl4")
                    sl4.Text = rsTKNH.Tables(0).Rows(3)("quantity").ToString.Replace(".", ",")
                    dg4 = rptDocument.ReportDefinition.ReportObjects("txtdg4")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur4")
                    cur2.Text = ("VND")
                    dg4.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(3)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt4 As Double
                    Dim tt24 As Object
                    tt4 = CDbl(rsTKNH.Tables(0).Rows(3)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl4.Text)
                    tt24 = rptDocument.ReportDefinition.ReportObjects("txttt4")
                    tt24.Text = FormatNumber(tt4.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt4.ToString, 0))

                    ' Slot 5 reads row 4, the last row of a five-row result. Rows(4) is the fifth
                    ' row because row indexes start at zero.
                    Dim stt5 As Object
                    stt5 = rptDocument.ReportDefinition.ReportObjects("txtstt5")
                    stt5.Text = "5"
                    Dim Ten5 As Object

                    Ten5 = rptDocument.ReportDefinition.ReportObjects("txtten5")
                    Ten5.Text = rsTKNH.Tables(0).Rows(4)("clucidat").ToString

                    Dim dvt5, sl5, dg5 As Object
                    dvt5 = rptDocument.ReportDefinition.ReportObjects("txtdvt5")
                    dvt5.Text = UCase(rsTKNH.Tables(0).Rows(4)("Container_type").ToString)

                    sl5 = rptDocument.ReportDefinition.ReportObjects("txtsl5")
                    ' Row 4's quantity gets the comma change before tt5 reads it back.
                    sl5.Text = rsTKNH.Tables(0).Rows(4)("quantity").ToString.Replace(".", ",")
                    dg5 = rptDocument.ReportDefinition.ReportObjects("txtdg5")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur5")
                    cur2.Text = ("VND")
                    dg5.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(4)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt5 As Double
                    Dim tt25 As Object
                    ' The slot 5 amount uses row 4's unit price with row 0's exchange value. For
                    ' example, 200 × 23450 × 1 = 4,690,000, printed as 4.690.000.
                    tt5 = CDbl(rsTKNH.Tables(0).Rows(4)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl5.Text)
                    tt25 = rptDocument.ReportDefinition.ReportObjects("txttt5")
                    tt25.Text = FormatNumber(tt5.ToString, 0).Replace(",", ".")
                    ' tthu now sums five rounded amounts, one for each filled slot.
                    tthu = tthu + CDbl(FormatNumber(tt5.ToString, 0))
                    rptDocument.ReportDefinition.ReportObjects("picture1").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture2").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture3").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture4").ObjectFormat.EnableSuppress = True
                    ' picture5 is the visible one for five lines.
                    rptDocument.ReportDefinition.ReportObjects("picture5").ObjectFormat.EnableSuppress = False
                    rptDocument.ReportDefinition.ReportObjects("picture6").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture7").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture8").ObjectFormat.EnableSuppress = True

                ElseIf rsTKNH.Tables(0).Rows.Count = 6 Then
                    ' Six detail rows: fills slots 1 to 6 and leaves only picture6 visible.
                    Dim stt1, stt2 As Object
                    ' The six-line branch starts again from slot 1 and row 0, with the same steps
                    ' as the shorter branches.
                    stt1 = rptDocument.ReportDefinition.ReportObjects("txtstt1")
                    stt1.Text = "1"
                    Dim Ten1 As Object
                    Ten1 = rptDocument.ReportDefinition.ReportObjects("txtten1")
                    Ten1.Text = rsTKNH.Tables(0).Rows(0)("clucidat").ToString

                    Dim dvt1, sl1, dg1 As Object
                    Dim cur1 As Object
                    dvt1 = rptDocument.ReportDefinition.ReportObjects("txtdvt1")
                    dvt1.Text = UCase(rsTKNH.Tables(0).Rows(0)("Container_type").ToString)
                    sl1 = rptDocument.ReportDefinition.ReportObjects("txtsl1")
                    sl1.Text = rsTKNH.Tables(0).Rows(0)("quantity").ToString.Replace(".", ",")
                    dg1 = rptDocument.ReportDefinition.ReportObjects("txtdg1")
                    cur1 = rptDocument.ReportDefinition.ReportObjects("txtcur1")
                    cur1.Text = ("VND")
                    dg1.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(0)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt1 As Double
                    Dim tt As Object
                    tt1 = CDbl(rsTKNH.Tables(0).Rows(0)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl1.Text)
                    tt = rptDocument.ReportDefinition.ReportObjects("txttt1")
                    tt.Text = FormatNumber(tt1.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt1.ToString, 0))

                    ' Slot 2 reads row 1 in this branch too.
                    stt2 = rptDocument.ReportDefinition.ReportObjects("txtstt2")
                    stt2.Text = "2"

                    Dim dvt2, sl2, dg2 As Object
                    Dim Ten2 As Object
                    Dim cur2 As Object
                    Ten2 = rptDocument.ReportDefinition.ReportObjects("txtten2")
                    Ten2.Text = rsTKNH.Tables(0).Rows(1)("clucidat").ToString

                    dvt2 = rptDocument.ReportDefinition.ReportObjects("txtdvt2")
                    dvt2.Text = UCase(rsTKNH.Tables(0).Rows(1)("Container_type").ToString)
                    sl2 = rptDocument.ReportDefinition.ReportObjects("txtsl2")
                    sl2.Text = rsTKNH.Tables(0).Rows(1)("quantity").ToString.Replace(".", ",")
                    dg2 = rptDocument.ReportDefinition.ReportObjects("txtdg2")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur2")
                    cur2.Text = ("VND")
                    dg2.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(1)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt2 As Double
                    Dim tt22 As Object
                    tt2 = CDbl(rsTKNH.Tables(0).Rows(1)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl2.Text)
                    tt22 = rptDocument.ReportDefinition.ReportObjects("txttt2")
                    tt22.Text = FormatNumber(tt2.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt2.ToString, 0))


                    ' Slot 3 reads row 2.
                    Dim stt3 As Object
                    stt3 = rptDocument.ReportDefinition.ReportObjects("txtstt3")
                    stt3.Text = "3"
                    Dim Ten3 As Object

                    Ten3 = rptDocument.ReportDefinition.ReportObjects("txtten3")
                    Ten3.Text = rsTKNH.Tables(0).Rows(2)("clucidat").ToString

                    Dim dvt3, sl3, dg3 As Object
                    dvt3 = rptDocument.ReportDefinition.ReportObjects("txtdvt3")
                    dvt3.Text = UCase(rsTKNH.Tables(0).Rows(2)("Container_type").ToString)
                    sl3 = rptDocument.ReportDefinition.ReportObjects("txtsl3")
                    sl3.Text = rsTKNH.Tables(0).Rows(2)("quantity").ToString.Replace(".", ",")
                    dg3 = rptDocument.ReportDefinition.ReportObjects("txtdg3")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur3")
                    cur2.Text = ("VND")
                    dg3.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(2)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt3 As Double
                    Dim tt23 As Object
                    tt3 = CDbl(rsTKNH.Tables(0).Rows(2)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl3.Text)
                    tt23 = rptDocument.ReportDefinition.ReportObjects("txttt3")
                    tt23.Text = FormatNumber(tt3.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt3.ToString, 0))

                    ' Slot 4 reads row 3.
                    Dim stt4 As Object
                    stt4 = rptDocument.ReportDefinition.ReportObjects("txtstt4")
                    stt4.Text = "4"
                    Dim Ten4 As Object

                    Ten4 = rptDocument.ReportDefinition.ReportObjects("txtten4")
                    Ten4.Text = rsTKNH.Tables(0).Rows(3)("clucidat").ToString

                    Dim dvt4, sl4, dg4 As Object
                    dvt4 = rptDocument.ReportDefinition.ReportObjects("txtdvt4")
                    dvt4.Text = UCase(rsTKNH.Tables(0).Rows(3)("Container_type").ToString)
                    sl4 = rptDocument.ReportDefinition.ReportObjects("txtsl4")
                    sl4.Text = rsTKNH.Tables(0).Rows(3)("quantity").ToString.Replace(".", ",")
                    dg4 = rptDocument.ReportDefinition.ReportObjects("txtdg4")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur4")
                    cur2.Text = ("VND")
                    dg4.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(3)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt4 As Double
                    Dim tt24 As Object
                    tt4 = CDbl(rsTKNH.Tables(0).Rows(3)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl4.Text)
                    tt24 = rptDocument.ReportDefinition.ReportObjects("txttt4")
                    tt24.Text = FormatNumber(tt4.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt4.ToString, 0))

                    ' Slot 5 reads row 4, which in this branch is not the last row.
                    Dim stt5 As Object
                    stt5 = rptDocument.ReportDefinition.ReportObjects("txtstt5")
                    stt5.Text = "5"
                    Dim Ten5 As Object

                    Ten5 = rptDocument.ReportDefinition.ReportObjects("txtten5")
                    Ten5.Text = rsTKNH.Tables(0).Rows(4)("clucidat").ToString

                    Dim dvt5, sl5, dg5 As Object
                    dvt5 = rptDocument.ReportDefinition.ReportObjects("txtdvt5")
                    dvt5.Text = UCase(rsTKNH.Tables(0).Rows(4)("Container_type").ToString)
                    sl5 = rptDocument.ReportDefinition.ReportObjects("txtsl5")
                    sl5.Text = rsTKNH.Tables(0).Rows(4)("quantity").ToString.Replace(".", ",")
                    dg5 = rptDocument.ReportDefinition.ReportObjects("txtdg5")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur5")
                    cur2.Text = ("VND")
                    dg5.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(4)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt5 As Double
                    Dim tt25 As Object
                    tt5 = CDbl(rsTKNH.Tables(0).Rows(4)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl5.Text)
                    tt25 = rptDocument.ReportDefinition.ReportObjects("txttt5")
                    tt25.Text = FormatNumber(tt5.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt5.ToString, 0))

                    ' Slot 6 reads row 5, the last row of a six-row result, and writes the fixed
                    ' line number 6.
                    Dim stt6 As Object
                    stt6 = rptDocument.ReportDefinition.ReportObjects("txtstt6")
                    stt6.Text = "6"
                    Dim Ten6 As Object

                    Ten6 = rptDocument.ReportDefinition.ReportObjects("txtten6")
                    Ten6.Text = rsTKNH.Tables(0).Rows(5)("clucidat").ToString

                    Dim dvt6, sl6, dg6 As Object
                    dvt6 = rptDocument.ReportDefinition.ReportObjects("txtdvt6")
                    dvt6.Text = UCase(rsTKNH.Tables(0).Rows(5)("Container_type").ToString)
                    sl6 = rptDocument.ReportDefinition.ReportObjects("txtsl6")
                    ' Row 5's quantity gets the comma change before tt6 reads it back.
                    sl6.Text = rsTKNH.Tables(0).Rows(5)("quantity").ToString.Replace(".", ",")
                    dg6 = rptDocument.ReportDefinition.ReportObjects("txtdg6")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur6")
                    cur2.Text = ("VND")
                    dg6.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(5)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt6 As Double
                    Dim tt26 As Object
                    ' tt6 is row 5's unit price times row 0's exchange value times the quantity in
                    ' sl6.
                    tt6 = CDbl(rsTKNH.Tables(0).Rows(5)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl6.Text)
                    tt26 = rptDocument.ReportDefinition.ReportObjects("txttt6")
                    tt26.Text = FormatNumber(tt6.ToString, 0).Replace(",", ".")
                    ' tthu now holds six rounded amounts.
                    tthu = tthu + CDbl(FormatNumber(tt6.ToString, 0))
                    rptDocument.ReportDefinition.ReportObjects("picture1").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture2").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture3").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture4").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture5").ObjectFormat.EnableSuppress = True
                    ' picture6 stays visible for six lines.
                    rptDocument.ReportDefinition.ReportObjects("picture6").ObjectFormat.EnableSuppress = False
                    rptDocument.ReportDefinition.ReportObjects("picture7").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture8").ObjectFormat.EnableSuppress = True

                ElseIf rsTKNH.Tables(0).Rows.Count = 7 Then
                    ' Seven detail rows: fills slots 1 to 7 and leaves only picture7 visible.
                    Dim stt1, stt2 As Object
                    ' The seven-line branch repeats slots 1 to 6 before it adds slot 7.
                    stt1 = rptDocument.ReportDefinition.ReportObjects("txtstt1")
                    stt1.Text = "1"
                    Dim Ten1 As Object
                    Ten1 = rptDocument.ReportDefinition.ReportObjects("txtten1")
                    Ten1.Text = rsTKNH.Tables(0).Rows(0)("clucidat").ToString

                    Dim dvt1, sl1, dg1 As Object
                    Dim cur1 As Object
                    dvt1 = rptDocument.ReportDefinition.ReportObjects("txtdvt1")
                    dvt1.Text = UCase(rsTKNH.Tables(0).Rows(0)("Container_type").ToString)
                    sl1 = rptDocument.ReportDefinition.ReportObjects("txtsl1")
                    sl1.Text = rsTKNH.Tables(0).Rows(0)("quantity").ToString.Replace(".", ",")
                    dg1 = rptDocument.ReportDefinition.ReportObjects("txtdg1")
                    cur1 = rptDocument.ReportDefinition.ReportObjects("txtcur1")
                    cur1.Text = ("VND")
                    dg1.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(0)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt1 As Double
                    Dim tt As Object
                    tt1 = CDbl(rsTKNH.Tables(0).Rows(0)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl1.Text)
                    tt = rptDocument.ReportDefinition.ReportObjects("txttt1")
                    tt.Text = FormatNumber(tt1.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt1.ToString, 0))

                    stt2 = rptDocument.ReportDefinition.ReportObjects("txtstt2")
                    stt2.Text = "2"

                    Dim dvt2, sl2, dg2 As Object
                    Dim Ten2 As Object
                    Dim cur2 As Object
                    Ten2 = rptDocument.ReportDefinition.ReportObjects("txtten2")
                    Ten2.Text = rsTKNH.Tables(0).Rows(1)("clucidat").ToString

                    dvt2 = rptDocument.ReportDefinition.ReportObjects("txtdvt2")
                    dvt2.Text = UCase(rsTKNH.Tables(0).Rows(1)("Container_type").ToString)
                    sl2 = rptDocument.ReportDefinition.ReportObjects("txtsl2")
                    sl2.Text = rsTKNH.Tables(0).Rows(1)("quantity").ToString.Replace(".", ",")
                    dg2 = rptDocument.ReportDefinition.ReportObjects("txtdg2")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur2")
                    cur2.Text = ("VND")
                    dg2.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(1)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt2 As Double
                    Dim tt22 As Object
                    tt2 = CDbl(rsTKNH.Tables(0).Rows(1)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl2.Text)
                    tt22 = rptDocument.ReportDefinition.ReportObjects("txttt2")
                    tt22.Text = FormatNumber(tt2.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt2.ToString, 0))


                    Dim stt3 As Object
                    stt3 = rptDocument.ReportDefinition.ReportObjects("txtstt3")
                    stt3.Text = "3"
                    Dim Ten3 As Object

                    Ten3 = rptDocument.ReportDefinition.ReportObjects("txtten3")
                    Ten3.Text = rsTKNH.Tables(0).Rows(2)("clucidat").ToString

                    Dim dvt3, sl3, dg3 As Object
                    dvt3 = rptDocument.ReportDefinition.ReportObjects("txtdvt3")
                    dvt3.Text = UCase(rsTKNH.Tables(0).Rows(2)("Container_type").ToString)
                    sl3 = rptDocument.ReportDefinition.ReportObjects("txtsl3")
                    sl3.Text = rsTKNH.Tables(0).Rows(2)("quantity").ToString
                    dg3 = rptDocument.ReportDefinition.ReportObjects("txtdg3")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur3")
                    cur2.Text = ("VND")
                    dg3.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(2)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt3 As Double
                    Dim tt23 As Object
                    tt3 = CDbl(rsTKNH.Tables(0).Rows(2)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl3.Text)
                    tt23 = rptDocument.ReportDefinition.ReportObjects("txttt3")
                    tt23.Text = FormatNumber(tt3.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt3.ToString, 0))

                    Dim stt4 As Object
                    stt4 = rptDocument.ReportDefinition.ReportObjects("txtstt4")
                    stt4.Text = "4"
                    Dim Ten4 As Object

                    Ten4 = rptDocument.ReportDefinition.ReportObjects("txtten4")
                    Ten4.Text = rsTKNH.Tables(0).Rows(3)("clucidat").ToString

                    Dim dvt4, sl4, dg4 As Object
                    dvt4 = rptDocument.ReportDefinition.ReportObjects("txtdvt4")
                    dvt4.Text = UCase(rsTKNH.Tables(0).Rows(3)("Container_type").ToString)
                    sl4 = rptDocument.ReportDefinition.ReportObjects("txtsl4")
                    sl4.Text = rsTKNH.Tables(0).Rows(3)("quantity").ToString.Replace(".", ",")
                    dg4 = rptDocument.ReportDefinition.ReportObjects("txtdg4")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur4")
                    cur2.Text = ("VND")
                    dg4.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(3)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt4 As Double
                    Dim tt24 As Object
                    tt4 = CDbl(rsTKNH.Tables(0).Rows(3)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl4.Text)
                    tt24 = rptDocument.ReportDefinition.ReportObjects("txttt4")
                    tt24.Text = FormatNumber(tt4.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt4.ToString, 0))

                    Dim stt5 As Object
                    stt5 = rptDocument.ReportDefinition.ReportObjects("txtstt5")
                    stt5.Text = "5"
                    Dim Ten5 As Object

                    Ten5 = rptDocument.ReportDefinition.ReportObjects("txtten5")
                    Ten5.Text = rsTKNH.Tables(0).Rows(4)("clucidat").ToString

                    Dim dvt5, sl5, dg5 As Object
                    dvt5 = rptDocument.ReportDefinition.ReportObjects("txtdvt5")
                    dvt5.Text = UCase(rsTKNH.Tables(0).Rows(4)("Container_type").ToString)
                    sl5 = rptDocument.ReportDefinition.ReportObjects("txtsl5")
                    sl5.Text = rsTKNH.Tables(0).Rows(4)("quantity").ToString.Replace(".", ",")
                    dg5 = rptDocument.ReportDefinition.ReportObjects("txtdg5")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur5")
                    cur2.Text = ("VND")
                    dg5.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(4)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt5 As Double
                    Dim tt25 As Object
                    tt5 = CDbl(rsTKNH.Tables(0).Rows(4)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl5.Text)
                    tt25 = rptDocument.ReportDefinition.ReportObjects("txttt5")
                    tt25.Text = FormatNumber(tt5.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt5.ToString, 0))

                    Dim stt6 As Object
                    stt6 = rptDocument.ReportDefinition.ReportObjects("txtstt6")
                    stt6.Text = "6"
                    Dim Ten6 As Object

                    Ten6 = rptDocument.ReportDefinition.ReportObjects("txtten6")
                    Ten6.Text = rsTKNH.Tables(0).Rows(5)("clucidat").ToString

                    Dim dvt6, sl6, dg6 As Object
                    dvt6 = rptDocument.ReportDefinition.ReportObjects("txtdvt6")
                    dvt6.Text = UCase(rsTKNH.Tables(0).Rows(5)("Container_type").ToString)
                    sl6 = rptDocument.ReportDefinition.ReportObjects("txtsl6")
                    sl6.Text = rsTKNH.Tables(0).Rows(5)("quantity").ToString.Replace(".", ",")
                    dg6 = rptDocument.ReportDefinition.ReportObjects("txtdg6")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur6")
                    cur2.Text = ("VND")
                    dg6.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(5)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt6 As Double
                    Dim tt26 As Object
                    tt6 = CDbl(rsTKNH.Tables(0).Rows(5)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl6.Text)
                    tt26 = rptDocument.ReportDefinition.ReportObjects("txttt6")
                    tt26.Text = FormatNumber(tt6.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt6.ToString, 0))

                    ' Slot 7 reads row 6, the last of seven rows, and writes the fixed line number
                    ' 7.
                    Dim stt7 As Object
                    stt7 = rptDocument.ReportDefinition.ReportObjects("txtstt7")
                    stt7.Text = "7"
                    Dim Ten7 As Object

                    Ten7 = rptDocument.ReportDefinition.ReportObjects("txtten7")
                    Ten7.Text = rsTKNH.Tables(0).Rows(6)("clucidat").ToString

                    Dim dvt7, sl7, dg7 As Object
                    dvt7 = rptDocument.ReportDefinition.ReportObjects("txtdvt7")
                    dvt7.Text = UCase(rsTKNH.Tables(0).Rows(6)("Container_type").ToString)
                    sl7 = rptDocument.ReportDefinition.ReportObjects("txtsl7")
                    ' Row 6's quantity gets the comma change before tt7 reads it back.
                    sl7.Text = rsTKNH.Tables(0).Rows(6)("quantity").ToString.Replace(".", ",")
                    dg7 = rptDocument.ReportDefinition.ReportObjects("txtdg7")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur7")
                    cur2.Text = ("VND")
                    dg7.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(6)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt7 As Double
                    Dim tt27 As Object
                    ' tt7 combines row 6's unit price, row 0's exchange value and the sl7
                    ' quantity.
                    tt7 = CDbl(rsTKNH.Tables(0).Rows(6)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl7.Text)
                    tt27 = rptDocument.ReportDefinition.ReportObjects("txttt7")
                    tt27.Text = FormatNumber(tt7.ToString, 0).Replace(",", ".")
                    ' tthu now holds seven rounded amounts.
                    tthu = tthu + CDbl(FormatNumber(tt7.ToString, 0))
                    rptDocument.ReportDefinition.ReportObjects("picture1").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture2").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture3").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture4").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture5").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture6").ObjectFormat.EnableSuppress = True
                    ' picture7 stays visible for seven lines.
                    rptDocument.ReportDefinition.ReportObjects("picture7").ObjectFormat.EnableSuppress = False
                    rptDocument.ReportDefinition.ReportObjects("picture8").ObjectFormat.EnableSuppress = True

                ElseIf rsTKNH.Tables(0).Rows.Count = 8 Then
                    ' Eight detail rows: fills slots 1 to 8 and leaves only picture8 visible.
                    Dim stt1, stt2 As Object
                    ' The eight-line branch fills slots 1 to 7 as the seven-line branch does, then
                    ' adds slot 8.
                    stt1 = rptDocument.ReportDefinition.ReportObjects("txtstt1")
                    stt1.Text = "1"
                    Dim Ten1 As Object
                    Ten1 = rptDocument.ReportDefinition.ReportObjects("txtten1")
                    Ten1.Text = rsTKNH.Tables(0).Rows(0)("clucidat").ToString

                    Dim dvt1, sl1, dg1 As Object
                    Dim cur1 As Object
                    dvt1 = rptDocument.ReportDefinition.ReportObjects("txtdvt1")
                    dvt1.Text = UCase(rsTKNH.Tables(0).Rows(0)("Container_type").ToString)
                    sl1 = rptDocument.ReportDefinition.ReportObjects("txtsl1")
                    sl1.Text = rsTKNH.Tables(0).Rows(0)("quantity").ToString.Replace(".", ",")
                    dg1 = rptDocument.ReportDefinition.ReportObjects("txtdg1")
                    cur1 = rptDocument.ReportDefinition.ReportObjects("txtcur1")
                    cur1.Text = ("VND")
                    dg1.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(0)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt1 As Double
                    Dim tt As Object
                    tt1 = CDbl(rsTKNH.Tables(0).Rows(0)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl1.Text)
                    tt = rptDocument.ReportDefinition.ReportObjects("txttt1")
                    tt.Text = FormatNumber(tt1.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt1.ToString, 0))

                    stt2 = rptDocument.ReportDefinition.ReportObjects("txtstt2")
                    stt2.Text = "2"

                    Dim dvt2, sl2, dg2 As Object
                    Dim Ten2 As Object
                    Dim cur2 As Object
                    Ten2 = rptDocument.ReportDefinition.ReportObjects("txtten2")
                    Ten2.Text = rsTKNH.Tables(0).Rows(1)("clucidat").ToString

                    dvt2 = rptDocument.ReportDefinition.ReportObjects("txtdvt2")
                    dvt2.Text = UCase(rsTKNH.Tables(0).Rows(1)("Container_type").ToString)
                    sl2 = rptDocument.ReportDefinition.ReportObjects("txtsl2")
                    sl2.Text = rsTKNH.Tables(0).Rows(1)("quantity").ToString.Replace(".", ",")
                    dg2 = rptDocument.ReportDefinition.ReportObjects("txtdg2")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur2")
                    cur2.Text = ("VND")
                    dg2.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(1)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt2 As Double
                    Dim tt22 As Object
                    tt2 = CDbl(rsTKNH.Tables(0).Rows(1)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl2.Text)
                    tt22 = rptDocument.ReportDefinition.ReportObjects("txttt2")
                    tt22.Text = FormatNumber(tt2.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt2.ToString, 0))


                    Dim stt3 As Object
                    stt3 = rptDocument.ReportDefinition.ReportObjects("txtstt3")
                    stt3.Text = "3"
                    Dim Ten3 As Object

                    Ten3 = rptDocument.ReportDefinition.ReportObjects("txtten3")
                    Ten3.Text = rsTKNH.Tables(0).Rows(2)("clucidat").ToString
                    Dim dvt3, sl3, dg3 As Object
                    dvt3 = rptDocument.ReportDefinition.ReportObjects("txtdvt3")
                    dvt3.Text = UCase(rsTKNH.Tables(0).Rows(2)("Container_type").ToString)
                    sl3 = rptDocument.ReportDefinition.ReportObjects("txtsl3")
                    sl3.Text = rsTKNH.Tables(0).Rows(2)("quantity").ToString.Replace(".", ",")
                    dg3 = rptDocument.ReportDefinition.ReportObjects("txtdg3")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur3")
                    cur2.Text = ("VND")
                    dg3.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(2)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt3 As Double
                    Dim tt23 As Object
                    tt3 = CDbl(rsTKNH.Tables(0).Rows(2)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl3.Text)
                    tt23 = rptDocument.ReportDefinition.ReportObjects("txttt3")
                    tt23.Text = FormatNumber(tt3.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt3.ToString, 0))

                    Dim stt4 As Object
                    stt4 = rptDocument.ReportDefinition.ReportObjects("txtstt4")
                    stt4.Text = "4"
                    Dim Ten4 As Object

                    Ten4 = rptDocument.ReportDefinition.ReportObjects("txtten4")
                    Ten4.Text = rsTKNH.Tables(0).Rows(3)("clucidat").ToString

                    Dim dvt4, sl4, dg4 As Object
                    dvt4 = rptDocument.ReportDefinition.ReportObjects("txtdvt4")
                    dvt4.Text = UCase(rsTKNH.Tables(0).Rows(3)("Container_type").ToString)
                    sl4 = rptDocument.ReportDefinition.ReportObjects("txtsl4")
                    sl4.Text = rsTKNH.Tables(0).Rows(3)("quantity").ToString.Replace(".", ",")
                    dg4 = rptDocument.ReportDefinition.ReportObjects("txtdg4")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur4")
                    cur2.Text = ("VND")
                    dg4.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(3)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt4 As Double
                    Dim tt24 As Object
                    tt4 = CDbl(rsTKNH.Tables(0).Rows(3)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl4.Text)
                    tt24 = rptDocument.ReportDefinition.ReportObjects("txttt4")
                    tt24.Text = FormatNumber(tt4.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt4.ToString, 0))

                    Dim stt5 As Object
                    stt5 = rptDocument.ReportDefinition.ReportObjects("txtstt5")
                    stt5.Text = "5"
                    Dim Ten5 As Object

                    Ten5 = rptDocument.ReportDefinition.ReportObjects("txtten5")
                    Ten5.Text = rsTKNH.Tables(0).Rows(4)("clucidat").ToString

                    Dim dvt5, sl5, dg5 As Object
                    dvt5 = rptDocument.ReportDefinition.ReportObjects("txtdvt5")
                    dvt5.Text = UCase(rsTKNH.Tables(0).Rows(4)("Container_type").ToString)
                    sl5 = rptDocument.ReportDefinition.ReportObjects("txtsl5")
                    sl5.Text = rsTKNH.Tables(0).Rows(4)("quantity").ToString.Replace(".", ",")
                    dg5 = rptDocument.ReportDefinition.ReportObjects("txtdg5")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur5")
                    cur2.Text = ("VND")
                    dg5.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(4)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt5 As Double
                    Dim tt25 As Object
                    tt5 = CDbl(rsTKNH.Tables(0).Rows(4)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl5.Text)
                    tt25 = rptDocument.ReportDefinition.ReportObjects("txttt5")
                    tt25.Text = FormatNumber(tt5.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt5.ToString, 0))

                    Dim stt6 As Object
                    stt6 = rptDocument.ReportDefinition.ReportObjects("txtstt6")
                    stt6.Text = "6"
                    Dim Ten6 As Object

                    Ten6 = rptDocument.ReportDefinition.ReportObjects("txtten6")
                    Ten6.Text = rsTKNH.Tables(0).Rows(5)("clucidat").ToString

                    Dim dvt6, sl6, dg6 As Object
                    dvt6 = rptDocument.ReportDefinition.ReportObjects("txtdvt6")
                    dvt6.Text = UCase(rsTKNH.Tables(0).Rows(5)("Container_type").ToString)
                    sl6 = rptDocument.ReportDefinition.ReportObjects("txtsl6")
                    sl6.Text = rsTKNH.Tables(0).Rows(5)("quantity").ToString.Replace(".", ",")
                    dg6 = rptDocument.ReportDefinition.ReportObjects("txtdg6")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur6")
                    cur2.Text = ("VND")
                    dg6.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(5)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt6 As Double
                    Dim tt26 As Object
                    tt6 = CDbl(rsTKNH.Tables(0).Rows(5)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl6.Text)
                    tt26 = rptDocument.ReportDefinition.ReportObjects("txttt6")
                    tt26.Text = FormatNumber(tt6.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt6.ToString, 0))

                    Dim stt7 As Object
                    stt7 = rptDocument.ReportDefinition.ReportObjects("txtstt7")
                    stt7.Text = "7"
                    Dim Ten7 As Object

                    Ten7 = rptDocument.ReportDefinition.ReportObjects("txtten7")
                    Ten7.Text = rsTKNH.Tables(0).Rows(6)("clucidat").ToString

                    Dim dvt7, sl7, dg7 As Object
                    dvt7 = rptDocument.ReportDefinition.ReportObjects("txtdvt7")
                    dvt7.Text = UCase(rsTKNH.Tables(0).Rows(6)("Container_type").ToString)
                    sl7 = rptDocument.ReportDefinition.ReportObjects("txtsl7")
                    sl7.Text = rsTKNH.Tables(0).Rows(6)("quantity").ToString.Replace(".", ",")
                    dg7 = rptDocument.ReportDefinition.ReportObjects("txtdg7")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur7")
                    cur2.Text = ("VND")
                    dg7.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(6)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt7 As Double
                    Dim tt27 As Object
                    tt7 = CDbl(rsTKNH.Tables(0).Rows(6)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl7.Text)
                    tt27 = rptDocument.ReportDefinition.ReportObjects("txttt7")
                    tt27.Text = FormatNumber(tt7.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt7.ToString, 0))

                    ' Slot 8 reads row 7, the last of eight rows, and writes the fixed line number
                    ' 8.
                    Dim stt8 As Object
                    stt8 = rptDocument.ReportDefinition.ReportObjects("txtstt8")
                    stt8.Text = "8"
                    Dim Ten8 As Object

                    Ten8 = rptDocument.ReportDefinition.ReportObjects("txtten8")
                    Ten8.Text = rsTKNH.Tables(0).Rows(7)("clucidat").ToString

                    Dim dvt8, sl8, dg8 As Object
                    dvt8 = rptDocument.ReportDefinition.ReportObjects("txtdvt8")
                    dvt8.Text = UCase(rsTKNH.Tables(0).Rows(7)("Container_type").ToString)
                    sl8 = rptDocument.ReportDefinition.ReportObjects("txtsl8")
                    ' Row 7's quantity gets the comma change before tt8 reads it back.
                    sl8.Text = rsTKNH.Tables(0).Rows(7)("quantity").ToString.Replace(".", ",")
                    dg8 = rptDocument.ReportDefinition.ReportObjects("txtdg8")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur8")
                    cur2.Text = ("VND")
                    dg8.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(7)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt8 As Double
                    Dim tt28 As Object
                    ' tt8 combines row 7's unit price with row 0's exchange value and the sl8
                    ' quantity.
                    tt8 = CDbl(rsTKNH.Tables(0).Rows(7)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl8.Text)
                    tt28 = rptDocument.ReportDefinition.ReportObjects("txttt8")
                    tt28.Text = FormatNumber(tt8.ToString, 0).Replace(",", ".")
                    ' tthu now holds eight rounded amounts.
                    tthu = tthu + CDbl(FormatNumber(tt8.ToString, 0))
                    rptDocument.ReportDefinition.ReportObjects("picture1").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture2").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture3").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture4").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture5").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture6").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture7").ObjectFormat.EnableSuppress = True
                    ' picture8 stays visible for eight lines, the highest count that keeps a
                    ' picture shown.
                    rptDocument.ReportDefinition.ReportObjects("picture8").ObjectFormat.EnableSuppress = False


                ElseIf rsTKNH.Tables(0).Rows.Count = 9 Then
                    ' Nine detail rows: fills slots 1 to 9, the most this form lays out, and
                    ' suppresses every picture object.
                    Dim stt1, stt2 As Object
                    ' The nine-line branch repeats every earlier slot and adds slot 9, so the
                    ' template also needs txtstt9, txtten9, txtdvt9, txtsl9, txtdg9, txtcur9 and
                    ' txttt9.
                    stt1 = rptDocument.ReportDefinition.ReportObjects("txtstt1")
                    stt1.Text = "1"
                    Dim Ten1 As Object
                    Ten1 = rptDocument.ReportDefinition.ReportObjects("txtten1")
                    Ten1.Text = rsTKNH.Tables(0).Rows(0)("clucidat").ToString

                    Dim dvt1, sl1, dg1 As Object
                    Dim cur1 As Object
                    dvt1 = rptDocument.ReportDefinition.ReportObjects("txtdvt1")
                    dvt1.Text = UCase(rsTKNH.Tables(0).Rows(0)("Container_type").ToString)
                    sl1 = rptDocument.ReportDefinition.ReportObjects("txtsl1")
                    sl1.Text = rsTKNH.Tables(0).Rows(0)("quantity").ToString.Replace(".", ",")
                    dg1 = rptDocument.ReportDefinition.ReportObjects("txtdg1")
                    cur1 = rptDocument.ReportDefinition.ReportObjects("txtcur1")
                    cur1.Text = ("VND")
                    dg1.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(0)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt1 As Double
                    Dim tt As Object
                    tt1 = CDbl(rsTKNH.Tables(0).Rows(0)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl1.Text)
                    tt = rptDocument.ReportDefinition.ReportObjects("txttt1")
                    tt.Text = FormatNumber(tt1.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt1.ToString, 0))

                    stt2 = rptDocument.ReportDefinition.ReportObjects("txtstt2")
                    stt2.Text = "2"

                    Dim dvt2, sl2, dg2 As Object
                    Dim Ten2 As Object
                    Dim cur2 As Object
                    Ten2 = rptDocument.ReportDefinition.ReportObjects("txtten2")
                    Ten2.Text = rsTKNH.Tables(0).Rows(1)("clucidat").ToString

                    dvt2 = rptDocument.ReportDefinition.ReportObjects("txtdvt2")
                    dvt2.Text = UCase(rsTKNH.Tables(0).Rows(1)("Container_type").ToString)
                    sl2 = rptDocument.ReportDefinition.ReportObjects("txtsl2")
                    sl2.Text = rsTKNH.Tables(0).Rows(1)("quantity").ToString.Replace(".", ",")
                    dg2 = rptDocument.ReportDefinition.ReportObjects("txtdg2")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur2")
                    cur2.Text = ("VND")
                    dg2.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(1)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt2 As Double
                    Dim tt22 As Object
                    tt2 = CDbl(rsTKNH.Tables(0).Rows(1)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl2.Text)
                    tt22 = rptDocument.ReportDefinition.ReportObjects("txttt2")
                    tt22.Text = FormatNumber(tt2.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt2.ToString, 0))


                    Dim stt3 As Object
                    stt3 = rptDocument.ReportDefinition.ReportObjects("txtstt3")
                    stt3.Text = "3"
                    Dim Ten3 As Object

                    Ten3 = rptDocument.ReportDefinition.ReportObjects("txtten3")
                    Ten3.Text = rsTKNH.Tables(0).Rows(2)("clucidat").ToString

                    Dim dvt3, sl3, dg3 As Object
                    dvt3 = rptDocument.ReportDefinition.ReportObjects("txtdvt3")
                    dvt3.Text = UCase(rsTKNH.Tables(0).Rows(2)("Container_type").ToString)
                    sl3 = rptDocument.ReportDefinition.ReportObjects("txtsl3")
                    sl3.Text = rsTKNH.Tables(0).Rows(2)("quantity").ToString.Replace(".", ",")
                    dg3 = rptDocument.ReportDefinition.ReportObjects("txtdg3")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur3")
                    cur2.Text = ("VND")
                    dg3.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(2)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt3 As Double
                    Dim tt23 As Object
                    tt3 = CDbl(rsTKNH.Tables(0).Rows(2)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl3.Text)
                    tt23 = rptDocument.ReportDefinition.ReportObjects("txttt3")
                    tt23.Text = FormatNumber(tt3.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt3.ToString, 0))

                    Dim stt4 As Object
                    stt4 = rptDocument.ReportDefinition.ReportObjects("txtstt4")
                    stt4.Text = "4"
                    Dim Ten4 As Object

                    Ten4 = rptDocument.ReportDefinition.ReportObjects("txtten4")
                    Ten4.Text = rsTKNH.Tables(0).Rows(3)("clucidat").ToString

                    Dim dvt4, sl4, dg4 As Object
                    dvt4 = rptDocument.ReportDefinition.ReportObjects("txtdvt4")
                    dvt4.Text = UCase(rsTKNH.Tables(0).Rows(3)("Container_type").ToString)
                    sl4 = rptDocument.ReportDefinition.ReportObjects("txtsl4")
                    sl4.Text = rsTKNH.Tables(0).Rows(3)("quantity").ToString.Replace(".", ",")
                    dg4 = rptDocument.ReportDefinition.ReportObjects("txtdg4")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur4")
                    cur2.Text = ("VND")
                    dg4.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(3)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt4 As Double
                    Dim tt24 As Object
                    tt4 = CDbl(rsTKNH.Tables(0).Rows(3)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl4.Text)
                    tt24 = rptDocument.ReportDefinition.ReportObjects("txttt4")
                    tt24.Text = FormatNumber(tt4.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt4.ToString, 0))

                    Dim stt5 As Object
                    stt5 = rptDocument.ReportDefinition.ReportObjects("txtstt5")
                    stt5.Text = "5"
                    Dim Ten5 As Object

                    Ten5 = rptDocument.ReportDefinition.ReportObjects("txtten5")
                    Ten5.Text = rsTKNH.Tables(0).Rows(4)("clucidat").ToString

                    Dim dvt5, sl5, dg5 As Object
                    dvt5 = rptDocument.ReportDefinition.ReportObjects("txtdvt5")
                    dvt5.Text = UCase(rsTKNH.Tables(0).Rows(4)("Container_type").ToString)
                    sl5 = rptDocument.ReportDefinition.ReportObjects("txtsl5")
                    sl5.Text = rsTKNH.Tables(0).Rows(4)("quantity").ToString.Replace(".", ",")
                    dg5 = rptDocument.ReportDefinition.ReportObjects("txtdg5")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur5")
                    cur2.Text = ("VND")
                    dg5.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(4)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt5 As Double
                    Dim tt25 As Object
                    tt5 = CDbl(rsTKNH.Tables(0).Rows(4)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl5.Text)
                    tt25 = rptDocument.ReportDefinition.ReportObjects("txttt5")
                    tt25.Text = FormatNumber(tt5.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt5.ToString, 0))

                    Dim stt6 As Object
                    stt6 = rptDocument.ReportDefinition.ReportObjects("txtstt6")
                    stt6.Text = "6"
                    Dim Ten6 As Object

                    Ten6 = rptDocument.ReportDefinition.ReportObjects("txtten6")
                    Ten6.Text = rsTKNH.Tables(0).Rows(5)("clucidat").ToString

                    Dim dvt6, sl6, dg6 As Object
                    dvt6 = rptDocument.ReportDefinition.ReportObjects("txtdvt6")
                    dvt6.Text = UCase(rsTKNH.Tables(0).Rows(5)("Container_type").ToString)
                    sl6 = rptDocument.ReportDefinition.ReportObjects("txtsl6")
                    sl6.Text = rsTKNH.Tables(0).Rows(5)("quantity").ToString.Replace(".", ",")
                    dg6 = rptDocument.ReportDefinition.ReportObjects("txtdg6")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur6")
                    cur2.Text = ("VND")
                    dg6.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(5)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt6 As Double
                    Dim tt26 As Object
                    tt6 = CDbl(rsTKNH.Tables(0).Rows(5)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl6.Text)
                    tt26 = rptDocument.ReportDefinition.ReportObjects("txttt6")
                    tt26.Text = FormatNumber(tt6.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt6.ToString, 0))

                    Dim stt7 As Object
                    stt7 = rptDocument.ReportDefinition.ReportObjects("txtstt7")
                    stt7.Text = "7"
                    Dim Ten7 As Object

                    Ten7 = rptDocument.ReportDefinition.ReportObjects("txtten7")
                    Ten7.Text = rsTKNH.Tables(0).Rows(6)("clucidat").ToString

                    Dim dvt7, sl7, dg7 As Object
                    dvt7 = rptDocument.ReportDefinition.ReportObjects("txtdvt7")
                    dvt7.Text = UCase(rsTKNH.Tables(0).Rows(6)("Container_type").ToString)
                    sl7 = rptDocument.ReportDefinition.ReportObjects("txtsl7")
                    sl7.Text = rsTKNH.Tables(0).Rows(6)("quantity").ToString.Replace(".", ",")
                    dg7 = rptDocument.ReportDefinition.ReportObjects("txtdg7")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur7")
                    cur2.Text = ("VND")
                    dg7.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(6)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt7 As Double
                    Dim tt27 As Object
                    tt7 = CDbl(rsTKNH.Tables(0).Rows(6)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl7.Text)
                    tt27 = rptDocument.ReportDefinition.ReportObjects("txttt7")
                    tt27.Text = FormatNumber(tt7.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt7.ToString, 0))

                    Dim stt8 As Object
                    stt8 = rptDocument.ReportDefinition.ReportObjects("txtstt8")
                    stt8.Text = "8"
                    Dim Ten8 As Object

                    Ten8 = rptDocument.ReportDefinition.ReportObjects("txtten8")
                    Ten8.Text = rsTKNH.Tables(0).Rows(7)("clucidat").ToString

                    Dim dvt8, sl8, dg8 As Object
                    dvt8 = rptDocument.ReportDefinition.ReportObjects("txtdvt8")
                    dvt8.Text = UCase(rsTKNH.Tables(0).Rows(7)("Container_type").ToString)
                    sl8 = rptDocument.ReportDefinition.ReportObjects("txtsl8")
                    sl8.Text = rsTKNH.Tables(0).Rows(7)("quantity").ToString.Replace(".", ",")
                    dg8 = rptDocument.ReportDefinition.ReportObjects("txtdg8")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur8")
                    cur2.Text = ("VND")
                    dg8.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(7)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt8 As Double
                    Dim tt28 As Object
                    tt8 = CDbl(rsTKNH.Tables(0).Rows(7)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl8.Text)
                    tt28 = rptDocument.ReportDefinition.ReportObjects("txttt8")
                    tt28.Text = FormatNumber(tt8.ToString, 0).Replace(",", ".")
                    tthu = tthu + CDbl(FormatNumber(tt8.ToString, 0))

                    ' Slot 9 reads row 8, the highest row index any branch reads.
                    Dim stt9 As Object
                    stt9 = rptDocument.ReportDefinition.ReportObjects("txtstt9")
                    stt9.Text = "9"
                    Dim Ten9 As Object

                    Ten9 = rptDocument.ReportDefinition.ReportObjects("txtten9")
                    Ten9.Text = rsTKNH.Tables(0).Rows(8)("clucidat").ToString

                    Dim dvt9, sl9, dg9 As Object
                    dvt9 = rptDocument.ReportDefinition.ReportObjects("txtdvt9")
                    dvt9.Text = UCase(rsTKNH.Tables(0).Rows(8)("Container_type").ToString)
                    sl9 = rptDocument.ReportDefinition.ReportObjects("txtsl9")
                    ' Row 8's quantity gets the comma change before tt9 reads it back.
                    sl9.Text = rsTKNH.Tables(0).Rows(8)("quantity").ToString.Replace(".", ",")
                    dg9 = rptDocument.ReportDefinition.ReportObjects("txtdg9")
                    cur2 = rptDocument.ReportDefinition.ReportObjects("txtcur9")
                    cur2.Text = ("VND")
                    dg9.Text = FormatNumber(CDbl(rsTKNH.Tables(0).Rows(8)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString), 0).Replace(",", ".")
                    Dim tt9 As Double
                    Dim tt29 As Object
                    ' tt9 combines row 8's unit price with row 0's exchange value and the sl9
                    ' quantity.
                    tt9 = CDbl(rsTKNH.Tables(0).Rows(8)("unitprice").ToString) * CDbl(rsTKNH.Tables(0).Rows(0)("exchange").ToString) * CDbl(sl9.Text)
                    tt29 = rptDocument.ReportDefinition.ReportObjects("txttt9")
                    tt29.Text = FormatNumber(tt9.ToString, 0).Replace(",", ".")
                    ' After this, tthu holds all nine rounded amounts.
                    tthu = tthu + CDbl(FormatNumber(tt9.ToString, 0))
                    ' With nine lines every picture object is suppressed. None of picture1 to
                    ' picture8 stays visible for this count.
                    rptDocument.ReportDefinition.ReportObjects("picture1").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture2").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture3").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture4").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture5").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture6").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture7").ObjectFormat.EnableSuppress = True
                    rptDocument.ReportDefinition.ReportObjects("picture8").ObjectFormat.EnableSuppress = True
                Else
                    ' Only a count above nine reaches here, since an empty result never enters
                    ' this block. No lines are added, so after the warning the report is not
                    ' shown.
                    DisplayMessage(True, "Xin kiểm tra lại chi tiết hóa đơn.!", "", MsgBoxStyle.Exclamation)
                    ' The header boxes already written stay in rptDocument, but the totals, the
                    ' option lookup and the viewer assignment never run.
                    Exit Sub
                End If
            End If
            ' The subtotal box is written only after a branch has added every printed line into
            ' tthu.
            txtTongcongtien = rptDocument.ReportDefinition.ReportObjects("txtcongtien")
            ' tthu is already a sum of whole numbers, so this rounding only guards against
            ' floating-point residue before the subtotal is formatted.
            txtTongcongtien.Text = FormatNumber(Math.Round(tthu), 0).Replace(",", ".")
            ' The calculation uses the numeric VAT column, but the rate text on the invoice comes
            ' from VATShow. The two columns have to agree or the printed rate and the printed tax
            ' will differ. A non-numeric or empty VAT value makes CDbl throw, and the outer Catch
            ' reports it.
            Dim tg As Double = CDbl(rsTKNH.Tables(0).Rows(0)("VAT").ToString)
            ' VAT is the percentage from the first detail row applied to the whole subtotal,
            ' rounded once with Math.Round. Math.Round rounds halves to the even neighbour, so
            ' 1,234,565 at 10 gives 123,456.5, which rounds to 123,456. At 10 percent, a 5,628,000
            ' subtotal gives 562,800.
            vat = Math.Round(tthu * CDbl(tg) / 100)
            ' txtthuevat receives the VAT that was just rounded, so the printed tax matches the
            ' value added into the grand total.
            txtThuevat = rptDocument.ReportDefinition.ReportObjects("txtthuevat")
            ' TriState.True keeps a leading zero for values under one. The result is a whole
            ' number with commas turned into points.
            txtThuevat.Text = FormatNumber(vat, 0, TriState.True, TriState.UseDefault, TriState.UseDefault).ToString.Replace(",", ".")
            ' The grand-total box is looked up by its fixed name before its text is worked out.
            txtTongtien = rptDocument.ReportDefinition.ReportObjects("txtTongcongtienthanhtoan")
            ' The grand total is the rounded sum of VAT and subtotal, for example 562,800 +
            ' 5,628,000 = 6,190,800. It goes through CStr and back through FormatNumber in the
            ' same culture, so the digits do not change. The commas again become points.
            txtTongtien.Text = FormatNumber(CStr(Math.Round(vat + tthu)).ToString, 0, TriState.True, TriState.UseDefault, TriState.UseDefault).Replace(",", ".")
            ' VNumberToWord receives the rounded total and the currency code VND, and its result
            ' is written into txtTienchu.
            txtTienChu = rptDocument.ReportDefinition.ReportObjects("txtTienchu")
            ' The amount in words is built from the same rounded sum as the printed grand total,
            ' so the figure and the words agree.
            txtTienChu.Text = VNumberToWord(Math.Round(vat + tthu), "VND")

            ' Rs2 is an ADO recordset opened on strconn. It is separate from the DataSet reads
            ' above.
            Dim Rs2 As New ADODB.Recordset
            ' sSTK starts empty, so when no option row matches, the txtstk box is set to blank
            ' text instead of keeping the template's text.
            Dim sSTK As String = ""
            Dim SearchStrings As String
            Dim rs_Searchs As ADODB.Recordset

            ' The brackets let option stand as a table name rather than being read as a keyword.
            SearchStrings = "SELECT * "
            SearchStrings = SearchStrings & "FROM [option] "
            ' The filter values are literals in the string, so nothing from the invoice enters
            ' this query.
            SearchStrings = SearchStrings & "WHERE frmName = 'frmVAT' and OptionCode='STK' And Continued=1 "

            ' The final argument 1 is ADO's adCmdText, so the string runs as plain SQL. The query
            ' reads the option row for this form with code STK that is still active.
            Rs2.Open(SearchStrings, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
            ' rs_Searchs refers to the same recordset object as Rs2, so reading through it reads
            ' Rs2's current row.
            rs_Searchs = Rs2

            ' Only the first matching option row is used. With no match, sSTK stays empty and the
            ' txtstk box prints blank.
            If Not Rs2.EOF Then
                ' The value comes from the current row, which right after opening is the first
                ' match. ToString turns a DBNull value into empty text.
                sSTK = rs_Searchs.Fields("optionvalue").Value.ToString
            End If

            ' Setting rs_Searchs to Nothing drops only that reference. Rs2 still holds the
            ' recordset for the Close call.
            rs_Searchs = Nothing
            ' The recordset is closed once its value has been copied into sSTK.
            Rs2.Close()

            ' txtstk is late-bound, and the option value is written into the STK box.
            txtstk = rptDocument.ReportDefinition.ReportObjects("txtstk")
            ' The text goes through late binding because txtstk is declared as Object.
            txtstk.Text = sSTK

            ' The viewer receives the report only after every field has been filled. A failure
            ' earlier in the method leaves the viewer unchanged.
            CrystalReportViewer1.ReportSource = rptDocument
            ' Show makes the viewer visible once its ReportSource has been set.
            CrystalReportViewer1.Show()
        End If

        Catch ex As Exception
            ' Any failure in the lookups, conversions or report objects shows its message here,
            ' and no report is handed to the viewer.
            DisplayMessage(True, ex.Message, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

End Class

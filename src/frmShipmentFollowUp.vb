' Builds a shipment follow-up report in DataGridView1 from the date range, the branch text and
' whichever of the three shipment kinds is checked. Button1 first picks one SQL query over the
' outbound, inbound or logistics table and reads its result through ReadDataSet. It then adds one
' grid row per shipment and fills that row from the results of further lookups. Each lookup is
' keyed by a field of the shipment row and is summed or joined into local variables before being
' written into fixed named columns. All state lives inside one click: the grid, the row index
' Count and the colour counter intColor. Every value joined into SQL text first goes through
' SqlText.
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports Microsoft.Office

''' <summary>
''' The form shows one grid row per shipment of the chosen kind. Each row is filled by up to ten
''' further queries against the shipment's freight, containers, receipts, payments, invoices and
''' milestones.
''' </summary>
Public Class frmShipmentFollowUp


    Private Sub chkoutbound_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkoutbound.CheckedChanged
        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkinbound_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkinbound.CheckedChanged
        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkLogistics_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLogistics.CheckedChanged
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The three blocks below share one shape: add a row, fill the shipment's own fields, then run
    ''' the lookups in a fixed order and write each result as soon as it is ready. They differ in
    ''' the tables and key fields they use, as the block comments note. All lookups run one after
    ''' another inside this click handler on the UI thread, so the form does not respond until the
    ''' last shipment has been filled or an error reaches the outer Catch.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Count holds the grid index of the row being filled. Every cell write in the loops uses
        ' it, so it has to be set right after each Rows.Add and before any cell of that row is
        ' touched.
        Dim strSql As String, Count As Integer
        Try
            ' This empty DataSet is replaced by the query result before anything reads it. All
            ' three blocks read only its first table.
            Dim d As DataSet = New DataSet
            ' This is an ARGB value (alpha FF, red FF, green 00, blue FF). Each shipment lowers it
            ' by 100 before use, and the borrow carries across bytes. Row 1 gets &HFFFF009B, row 2
            ' &HFFFF0037, and row 3 &HFFFEFFD3, so neighbouring rows get visibly different
            ' colours. The count runs across the whole result, not per branch or per day.
            Dim intColor As Integer = &HFFFF00FF
            ' The grid is cleared first, so the previous results are gone even if the new search
            ' fails part way through.
            DataGridView1.Rows.Clear()
            ' The two outer Ifs test the same condition with opposite results, so exactly one of
            ' them runs. Inside it the checked kind picks the table, and its statement differs
            ' from its siblings only in the table name and the date column.
            If UCase(cboChinhanh.Text) = "ALL" Then
                If chkoutbound.Checked Then
                    ' The dates are joined into the SQL as yyyyMMdd text, which the server reads
                    ' the same way whatever its date setting.
                    ' Both ends are midnight and BETWEEN includes both, so a value on the last day
                    ' counts only if its time part is midnight. If From is later than To, no rows
                    ' come back. Outbound filters on sailingdate, while inbound and logistics
                    ' filter on eta.
                    strSql = "select * from outbound where convert(datetime,sailingdate) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' "
                End If
                ' The inbound rows selected here must carry blib_id and hbl, because the inbound
                ' block keys its lookups on those two fields rather than on blob_id and mblmawb.
                If chkinbound.Checked Then
                    strSql = "select * from inbound where convert(datetime,eta) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' "
                End If
                ' The logistics rows must carry blob_id for the freight, container and milestone
                ' lookups and ref for the receipt, invoice and payment lookups.
                If chkLogistics.Checked Then
                    strSql = "select * from logistics where convert(datetime,eta) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' "
                End If
            End If
            If UCase(cboChinhanh.Text) <> "ALL" Then
                If chkoutbound.Checked Then
                    ' The branch is matched as a substring of ref, so HCM selects any ref that
                    ' contains HCM anywhere. The combo accepts typed text, and UCase makes all,
                    ' All and ALL equivalent. Any other typed text is used as the filter as it
                    ' stands.
                    strSql = "select * from outbound where convert(datetime,sailingdate) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and ref like '%" & SqlText(cboChinhanh.Text) & "%'"
                End If
                If chkinbound.Checked Then
                    strSql = "select * from inbound where convert(datetime,eta) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'  and ref like '%" & SqlText(cboChinhanh.Text) & "%'"
                End If
                If chkLogistics.Checked Then
                    strSql = "select * from logistics where convert(datetime,eta) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'  and ref like '%" & SqlText(cboChinhanh.Text) & "%'"
                End If
            End If
            ' If ReadDataSet throws, control goes straight to the outer Catch and the grid stays
            ' cleared. Every block reads d.Tables(0), so the result has to contain a table even
            ' when no shipment matches.
            d = ReadDataSet(strSql)
            ' The three RadioButtons share the form as their container, so exactly one is checked
            ' (outbound starts checked). That means exactly one query above set strSql and exactly
            ' one of the three blocks below runs.
            If chkoutbound.Checked Then
                ' When the search finds nothing, only the grid's empty new-row line remains. The
                ' numbering at the end still runs.
                If d.Tables(0).Rows.Count > 0 Then
                    Dim i As Integer = 0
                    ' i walks the shipment rows in the order the server returned them. The query
                    ' has no ORDER BY, so the grid order is up to the database, not the ref or the
                    ' date.
                    For i = 0 To d.Tables(0).Rows.Count - 1
                        ' The colour steps down before the row is added, so even the first row
                        ' does not use the starting value.
                        intColor = intColor - 100
                        ' BackColor and ForeColor in the two styling lines below are the form's
                        ' own properties. They are used only to reach the shared Color.FromArgb
                        ' method and Color.Black, so the form's colours do not change. Only the
                        ' row's DefaultCellStyle is set.
                        DataGridView1.Rows.Add(1)
                        ' Rows.Add(1) puts the new row just above the grid's empty new-row line,
                        ' which is always last because AllowUserToAddRows keeps its default of
                        ' True. So the added row sits at RowCount - 2: after the first add
                        ' RowCount is 2 and the index is 0. If the new-row line were turned off,
                        ' this index would point at the previous row, and on the first shipment it
                        ' would be -1 and throw.
                        Count = DataGridView1.RowCount - 2
                        'Tô màu vết dòng lập
                        DataGridView1.Rows.Item(Count).DefaultCellStyle.BackColor = BackColor.FromArgb(intColor)
                        ' Text is forced to black because the background colour changes from row
                        ' to row.
                        DataGridView1.Rows.Item(Count).DefaultCellStyle.ForeColor = ForeColor.Black

                        ' ref, bl_type and consignee are copied through ToString, so a DBNull
                        ' field shows as an empty cell. A column missing from the result throws
                        ' instead and ends the search at this shipment.
                        DataGridView1.Item("Column1", Count).Value = d.Tables(0).Rows(i).Item("ref").ToString
                        DataGridView1.Item("Column2", Count).Value = d.Tables(0).Rows(i).Item("bl_type").ToString
                        DataGridView1.Item("Column3", Count).Value = d.Tables(0).Rows(i).Item("consignee").ToString
                        ' When shipper is empty, no customer query runs and Columns 4 to 7 stay
                        ' empty for this row.
                        Dim dtcominfo As New DataSet
                        ' Only the first customer whose company contains the shipper text is used.
                        ' The query has no ORDER BY, so when several companies match, the database
                        ' decides which one that is. If none match, the shipper text itself is
                        ' split into the detail columns below.
                        If (d.Tables(0).Rows(i).Item("shipper").ToString <> "") Then
                            ' LIKE '%...%' needs the whole shipper text to appear inside company.
                            ' A shipper that holds several lines therefore matches only a company
                            ' value containing all of those lines, line breaks included. Otherwise
                            ' the text falls through to the split below. This query runs once per
                            ' shipment that has a shipper, so a result of 200 shipments can cost
                            ' up to 200 customer searches on top of the other lookups.
                            Dim strSqlcomapnyinfo As String = "select * from customer where company like '%" & SqlText(d.Tables(0).Rows(i).Item("shipper").ToString) & "%'"
                            dtcominfo = ReadDataSet(strSqlcomapnyinfo)
                            If dtcominfo.Tables(0).Rows.Count > 0 Then
                                DataGridView1.Item("Column4", Count).Value = dtcominfo.Tables(0).Rows(0).Item("company").ToString
                                DataGridView1.Item("Column5", Count).Value = dtcominfo.Tables(0).Rows(0).Item("address").ToString
                                DataGridView1.Item("Column6", Count).Value = dtcominfo.Tables(0).Rows(0).Item("tel").ToString
                                DataGridView1.Item("Column7", Count).Value = dtcominfo.Tables(0).Rows(0).Item("fax").ToString
                            Else

                                Dim mystring As String = d.Tables(0).Rows(i).Item("shipper").ToString
                                Dim separator As Char() = {ControlChars.Cr}
                                ' The text is split on carriage return alone. For "ABC Co" &
                                ' vbCrLf & "12 Street" & vbCrLf & "Ward 3" & vbCrLf & "Tel 123",
                                ' Infos holds four parts, and the last three each begin with the
                                ' line-feed character left behind by the CrLf. Column4 gets "ABC
                                ' Co", Column5 gets parts two and three joined by a space, and
                                ' Column6 gets the fourth part. Infos(4) does not exist, so
                                ' Column7 stays empty.
                                Dim Infos As String() = mystring.Split(separator)
                                Try
                                    ' Split never returns an empty array, so Infos(0) always
                                    ' exists. For a shipper text with no carriage return it is the
                                    ' whole text, and the later cells all stay empty.
                                    DataGridView1.Item("Column4", Count).Value = Infos(0).ToString

                                Catch ex As Exception

                                End Try
                                Try
                                    ' Both address parts are read in one expression, so if the
                                    ' shipper has exactly two lines, Infos(2) throws and is
                                    ' swallowed here. Column5 then stays empty even though the
                                    ' second line exists.
                                    DataGridView1.Item("Column5", Count).Value = Infos(1) & " " & Infos(2)
                                Catch ex As Exception

                                End Try

                                Try
                                    ' The phone cell needs at least four lines. With three or
                                    ' fewer, the index throws inside this Try and Column6 stays
                                    ' empty.
                                    DataGridView1.Item("Column6", Count).Value = Infos(3)
                                Catch ex As Exception

                                End Try
                                Try
                                    ' The fax cell takes the fifth line. Lines after the fifth are
                                    ' not shown in any column.
                                    DataGridView1.Item("Column7", Count).Value = Infos(4)
                                Catch ex As Exception

                                End Try


                            End If

                        End If
                        ' This cell joins the master bill and tkhq with a slash, so "MB1" and
                        ' "TK9" show as "MB1/TK9" and two empty fields show as "/". It is not
                        ' inside an inner Try, so a missing field here ends the search at this
                        ' shipment.
                        DataGridView1.Item("Column8", Count).Value = d.Tables(0).Rows(i).Item("mblmawb").ToString & "/" & d.Tables(0).Rows(i).Item("tkhq").ToString
                        Dim strs As String = ""
                        Dim dt As New DataSet
                        ' These totals and texts are declared inside the shipment loop, so each
                        ' shipment starts from zero and never includes another shipment's
                        ' containers.
                        Dim sokg As Double = 0
                        Dim sokien As Double = 0
                        Dim sokhoi As Double = 0
                        Dim containerno As String = ""
                        Dim kieu As String = ""
                        ' Outbound containers are keyed by blob_id in the outboundid column.
                        ' Inbound uses blib_id instead.
                        strs = "select * from containertype where outboundid='" & SqlText(d.Tables(0).Rows(i).Item("blob_id").ToString) & "'"
                        dt = ReadDataSet(strs)
                        ' With no container rows the totals stay zero and kieu stays empty, which
                        ' gives the zero text shown in Column9 below.
                        If dt.Tables(0).Rows.Count > 0 Then
                            Dim n As Integer = 0
                            For n = 0 To dt.Tables(0).Rows.Count - 1
                                ' Each quantity is parsed in its own Try. An empty or non-numeric
                                ' value adds nothing to that total, but the row's other quantities
                                ' and its container text still count. CDbl reads the text in the
                                ' current culture.
                                Try
                                    sokg += CDbl(dt.Tables(0).Rows(n).Item("sokg").ToString)
                                Catch ex As Exception

                                End Try
                                Try
                                    sokien += CDbl(dt.Tables(0).Rows(n).Item("sokien").ToString)
                                Catch ex As Exception

                                End Try
                                Try
                                    sokhoi += CDbl(dt.Tables(0).Rows(n).Item("sokhoi").ToString)
                                Catch ex As Exception

                                End Try

                                Try
                                    ' Each container adds "number/seal/type; ", so two containers
                                    ' give "C1/S1/T1; C2/S2/T2; " and the text always ends in ";
                                    ' ". A DBNull field adds an empty part, for example "C1//T1;
                                    ' ".
                                    containerno += dt.Tables(0).Rows(n).Item("containerno").ToString & "/" & dt.Tables(0).Rows(n).Item("seal").ToString & "/" & dt.Tables(0).Rows(n).Item("containertype").ToString & "; "
                                Catch ex As Exception

                                End Try

                                ' Only the last container row's type is kept. If the rows use
                                ' different units, the counts are summed together but labelled
                                ' with the last type.
                                kieu = dt.Tables(0).Rows(n).Item("type").ToString
                            Next
                        End If
                        ' For example, 12 pieces of type PKGS, 1234.5 kg and 2.25 CBM show as "12
                        ' PKGS/1,234.500 Kgs/2.250 CBM", using the current culture's separators.
                        ' With no container rows this reads "0 /0.000 Kgs/0.000 CBM".
                        DataGridView1.Item("Column9", Count).Value = FormatNumber(sokien.ToString, 0) & " " & kieu & "/" & FormatNumber(sokg.ToString, 3) & " Kgs/" & FormatNumber(sokhoi.ToString, 3) & " CBM"
                        ' Columns 10 to 12 hold the same three figures as Column9, one per cell,
                        ' with the same units and decimals. sokien.ToString is converted back to a
                        ' number by FormatNumber under the same culture, so 12 still shows as
                        ' "12".
                        DataGridView1.Item("Column10", Count).Value = FormatNumber(sokien.ToString, 0) & " " & kieu
                        DataGridView1.Item("Column11", Count).Value = FormatNumber(sokg.ToString, 3) & " Kgs"
                        DataGridView1.Item("Column12", Count).Value = FormatNumber(sokhoi.ToString, 3) & " CBM"
                        DataGridView1.Item("Column13", Count).Value = containerno

                        ' For outbound, importCy goes into the XUẤT KHO column and Column14 is
                        ' never set. For inbound, both warehouse columns come from the milestone
                        ' rows instead.
                        DataGridView1.Item("Column15", Count).Value = d.Tables(0).Rows(i).Item("importCy").ToString
                        ' These five fields are copied as text with no lookup. A DBNull value
                        ' shows as an empty cell, and each one reads the shipment row already in
                        ' d.
                        DataGridView1.Item("Column16", Count).Value = d.Tables(0).Rows(i).Item("shippingline").ToString
                        DataGridView1.Item("Column17", Count).Value = d.Tables(0).Rows(i).Item("agencyname").ToString
                        DataGridView1.Item("Column19", Count).Value = d.Tables(0).Rows(i).Item("vessel").ToString
                        DataGridView1.Item("Column20", Count).Value = d.Tables(0).Rows(i).Item("voyage").ToString
                        DataGridView1.Item("Column21", Count).Value = d.Tables(0).Rows(i).Item("description").ToString
                        Try
                            ' Both dates are inside one Try. If either sailingdate or eta is empty
                            ' or can't be parsed, the whole cell stays empty.
                            DataGridView1.Item("Column22", Count).Value = CDate(d.Tables(0).Rows(i).Item("sailingdate").ToString).Date & "/" & CDate(d.Tables(0).Rows(i).Item("eta").ToString).Date
                        Catch ex As Exception

                        End Try
                        Dim s As String = "", dta As New DataSet
                        Dim DVT As String = ""

                        ' Only Debit freight rows are read here, and the filter sits in the SQL.
                        ' The later freight queries read every row and sort Debit from Credit in
                        ' code. Two Debit charges whose dvt values are A and B give "A; B; ".
                        s = "select * from outboundfreight left join charge on outboundfreight.itemid =charge.charge_id  where outboundid='" & SqlText(d.Tables(0).Rows(i).Item("blob_id").ToString) & "' and debitcredit='Debit' "
                        dta = ReadDataSet(s)
                        If dta.Tables(0).Rows.Count > 0 Then
                            Dim n As Integer = 0
                            For n = 0 To dta.Tables(0).Rows.Count - 1
                                ' A charge row with no matching charge record adds an empty entry
                                ' followed by "; ".
                                DVT = DVT & dta.Tables(0).Rows(n).Item("dvt").ToString & "; "
                            Next
                        End If

                        DataGridView1.Item("Column23", Count).Value = DVT
                        Dim s1 As String = "", dtb As New DataSet
                        Dim company As String = "", snm As String = "", congnoGiaiTrinh As String = ""
                        Dim phaitra As Double = 0
                        Dim thucTraVND As Double = 0
                        ' Each freight row is sorted by debitcredit. Debit rows add their customer
                        ' name and invoice date to Columns 24 and 25 and their amount to Column26.
                        ' Credit rows add their amount to Column42. The join is a left join, so a
                        ' row with no customer still adds an empty entry, for example "A; ; B; ".
                        s1 = "select * from outboundfreight left join customer on outboundfreight.customerid =customer.customer_id  where outboundid='" & SqlText(d.Tables(0).Rows(i).Item("blob_id").ToString) & "'"
                        ' A left join keeps freight rows that have no customer, so every freight
                        ' row for the shipment is counted, with its company read as empty when no
                        ' customer matches.
                        dtb = ReadDataSet(s1)
                        If dtb.Tables(0).Rows.Count > 0 Then
                            Dim n As Integer = 0
                            For n = 0 To dtb.Tables(0).Rows.Count - 1
                                If dtb.Tables(0).Rows(n).Item("debitcredit").ToString = "Debit" Then
                                    company = company & dtb.Tables(0).Rows(n).Item("company").ToString & "; "
                                    snm = snm & dtb.Tables(0).Rows(n).Item("ngayhoadon").ToString & "; "
                                    Try
                                        ' pricenotaxvnd is summed as it stands for Column26, with
                                        ' no division by tigia. The converted figure is used only
                                        ' in the profit calculation further down.
                                        phaitra += CDbl(dtb.Tables(0).Rows(n).Item("pricenotaxvnd").ToString)
                                    Catch ex As Exception

                                    End Try

                                End If
                                If dtb.Tables(0).Rows(n).Item("debitcredit").ToString = "Credit" Then
                                    congnoGiaiTrinh = congnoGiaiTrinh & dtb.Tables(0).Rows(n).Item("company").ToString & "; "
                                    Try
                                        thucTraVND = thucTraVND + CDbl(dtb.Tables(0).Rows(n).Item("pricenotaxvnd").ToString)
                                    Catch ex As Exception

                                    End Try


                                End If
                            Next
                        End If

                        DataGridView1.Item("Column24", Count).Value = company
                        DataGridView1.Item("Column25", Count).Value = snm
                        ' The amount is rounded to whole VND, so 1234567.6 shows as 1,234,568.
                        ' Column27 is always VND because every amount summed here is the
                        ' pricenotaxvnd field.
                        DataGridView1.Item("Column26", Count).Value = FormatNumber(phaitra, 0)
                        DataGridView1.Item("Column27", Count).Value = "VND"

                        Dim ss As String = "", dtt As New DataSet
                        ' PhieuThu and snng are reset for each shipment because they are declared
                        ' inside the loop.
                        Dim PhieuThu As Double = 0
                        Dim snng As String = ""
                        ' Outbound receipts are matched on the master bill number. Inbound uses
                        ' hbl and logistics uses ref, so the same receipt table is searched by a
                        ' different key in each block.
                        ss = " select * from phieuthu where billno='" & SqlText(d.Tables(0).Rows(i).Item("mblmawb").ToString) & "' "
                        dtt = ReadDataSet(ss)
                        If dtt.Tables(0).Rows.Count > 0 Then
                            Dim n As Integer = 0
                            For n = 0 To dtt.Tables(0).Rows.Count - 1
                                Try
                                    ' A receipt whose sotien is null or not a number gives text
                                    ' that CDbl cannot read, so it adds nothing to Column29. Its
                                    ' date is read in a separate Try and still appears in
                                    ' Column28.
                                    PhieuThu += CDbl(dtt.Tables(0).Rows(n).Item("sotien").ToString)
                                Catch ex As Exception

                                End Try
                                Try

                                    snng += dtt.Tables(0).Rows(n).Item("ngay").ToString
                                Catch ex As Exception

                                End Try

                            Next
                        End If
                        ' Receipt dates are joined with no separator. Removing "12:00:00 AM" only
                        ' takes out the time when dates convert to text in that US-style form.
                        ' Under other cultures the time text stays in the cell.
                        DataGridView1.Item("Column28", Count).Value = snng.Replace("12:00:00 AM", "")
                        ' The receipt total is rounded to whole units, so receipts of 1,000,000.4
                        ' and 500,000.4 add up to 1,500,000.8 and show as 1,500,001.
                        DataGridView1.Item("Column29", Count).Value = FormatNumber(PhieuThu, 0)
                        Dim sss As String = "", dtti As New DataSet
                        Dim ngayhoadon As String = ""
                        ' Invoices are matched on the same master bill number as receipts. Only
                        ' their dates are read, and no invoice amount is used.
                        sss = " select * from taxinvoice where billnumber='" & SqlText(d.Tables(0).Rows(i).Item("mblmawb").ToString) & "' "
                        dtti = ReadDataSet(sss)
                        If dtti.Tables(0).Rows.Count > 0 Then
                            Dim n As Integer = 0
                            For n = 0 To dtti.Tables(0).Rows.Count - 1
                                Try
                                    ' Invoice dates are run together with no separator. Two
                                    ' invoices therefore put two date texts side by side in
                                    ' Column30 once the midnight time text has been removed.
                                    ngayhoadon &= dtti.Tables(0).Rows(n).Item("dateinvoice").ToString
                                Catch ex As Exception

                                End Try

                            Next
                        End If
                        DataGridView1.Item("Column30", Count).Value = ngayhoadon.Replace("12:00:00 AM", "")
                        Dim sTheoDoi As String = ""
                        Dim dtlohang As New DataSet
                        ' Each milestone row has a label in items and its value in remarks. The
                        ' loop maps seven labels to seven columns, and a row with any other label
                        ' is ignored.
                        sTheoDoi = "select * from theodoilohang where outboundid='" & SqlText(d.Tables(0).Rows(i).Item("blob_id").ToString) & "'"
                        dtlohang = ReadDataSet(sTheoDoi)
                        If dtlohang.Tables(0).Rows.Count > 0 Then
                            Dim n As Integer = 0
                            For n = 0 To dtlohang.Tables(0).Rows.Count - 1
                                ' Item names are compared in upper case against fixed unaccented
                                ' labels. A later row with the same item overwrites the earlier
                                ' value, and an item with no row leaves its column empty.
                                If UCase(dtlohang.Tables(0).Rows(n).Item("items").ToString) = "NGAY KH NHAN HOA DON" Then

                                    DataGridView1.Item("Column31", Count).Value = dtlohang.Tables(0).Rows(n).Item("remarks").ToString
                                End If
                                If UCase(dtlohang.Tables(0).Rows(n).Item("items").ToString) = "NGAY PHAT LENH" Then

                                    DataGridView1.Item("Column32", Count).Value = dtlohang.Tables(0).Rows(n).Item("remarks").ToString
                                End If
                                If UCase(dtlohang.Tables(0).Rows(n).Item("items").ToString) = "NGUOI LIEN LAC" Then

                                    DataGridView1.Item("Column33", Count).Value = dtlohang.Tables(0).Rows(n).Item("remarks").ToString
                                End If
                                If UCase(dtlohang.Tables(0).Rows(n).Item("items").ToString) = "EMAIL LIEN LAC" Then

                                    DataGridView1.Item("Column34", Count).Value = dtlohang.Tables(0).Rows(n).Item("remarks").ToString
                                End If
                                If UCase(dtlohang.Tables(0).Rows(n).Item("items").ToString) = "NGAY MO FILE" Then

                                    DataGridView1.Item("Column35", Count).Value = dtlohang.Tables(0).Rows(n).Item("remarks").ToString
                                End If
                                If UCase(dtlohang.Tables(0).Rows(n).Item("items").ToString) = "NGAY DONG FILE" Then

                                    DataGridView1.Item("Column36", Count).Value = dtlohang.Tables(0).Rows(n).Item("remarks").ToString
                                End If
                                ' This label fills Column44, which sits outside the run of Columns
                                ' 31 to 36 used by the other milestone labels.
                                If UCase(dtlohang.Tables(0).Rows(n).Item("items").ToString) = "NGAY DUA CHUNG TU CHO KHACH HANG" Then

                                    DataGridView1.Item("Column44", Count).Value = dtlohang.Tables(0).Rows(n).Item("remarks").ToString
                                End If
                            Next
                        End If
                        ' This DataSet and the totals below are separate from the Column26 and
                        ' Column42 sums. Those sums use raw pricenotaxvnd, while these divide each
                        ' row by its own rate.
                        Dim dtDU As New dataset
                        Dim LN As Double = 0
                        Dim thucTra As Double = 0
                        Dim dvt1 As String = ""
                        ' Profit per shipment is the Debit rows minus the Credit rows, each
                        ' pricenotaxvnd divided by its own tigia. For example, Debit 2,300,000 at
                        ' 23,000 gives 100, Credit 1,150,000 at 23,000 gives 50, and Column38
                        ' shows 50. Each conversion is in its own Try. An empty or non-numeric
                        ' price or rate adds nothing to the profit.
                        Dim sDU As String = "select * from outboundfreight left join charge on outboundfreight.itemid=charge.charge_id where outboundid='" & SqlText(d.Tables(0).Rows(i).Item("blob_id").ToString) & "'  "
                        ' VB identifiers are case-insensitive, so sdu here is the sDU declared on
                        ' the line above and dataset is the DataSet type.
                        dtDU = ReadDataSet(sdu)
                        If dtDU.Tables(0).Rows.Count > 0 Then
                            Dim n As Integer = 0
                            For n = 0 To dtDU.Tables(0).Rows.Count - 1
                                If dtDU.Tables(0).Rows(n).Item("debitcredit").ToString = "Debit" Then
                                    Try
                                        ' A tigia of zero does not throw. Double division gives
                                        ' infinity, or NaN when the price is also zero, and that
                                        ' value is carried into LN. The Try here catches only text
                                        ' that CDbl cannot read.
                                        LN = LN + CDbl(dtDU.Tables(0).Rows(n).Item("pricenotaxvnd").ToString) / CDbl(dtDU.Tables(0).Rows(n).Item("tigia").ToString)
                                    Catch ex As Exception

                                    End Try
                                End If
                                If dtDU.Tables(0).Rows(n).Item("debitcredit").ToString = "Credit" Then
                                    Try
                                        thucTra = thucTra + CDbl(dtDU.Tables(0).Rows(n).Item("pricenotaxvnd").ToString) / CDbl(dtDU.Tables(0).Rows(n).Item("tigia").ToString)
                                    Catch ex As Exception

                                    End Try
                                    ' Only Credit charge names are collected here, for Column40.
                                    ' Debit charge names were already collected into Column23.
                                    dvt1 = dvt1 & dtDU.Tables(0).Rows(n).Item("dvt").ToString & "; "
                                End If
                            Next
                        End If
                        Try
                            ' The difference is rounded to whole units of the converted amount, so
                            ' 50.4 shows as 50. The Try covers only the formatting and the cell
                            ' write, because both totals are already computed.
                            DataGridView1.Item("Column38", Count).Value = FormatNumber(LN - thucTra, 0)
                        Catch ex As Exception

                        End Try

                        Dim dt1 As New DataSet
                        Dim phaitra1 As String = ""
                        ' This runs the same freight and customer join as above, but only to list
                        ' the Credit companies for Column39.
                        Dim sPai As String = "select * from outboundfreight left join customer on outboundfreight.customerid=customer.customer_id where outboundid='" & SqlText(d.Tables(0).Rows(i).Item("blob_id").ToString) & "'  "
                        dt1 = ReadDataSet(sPai)
                        If dt1.Tables(0).Rows.Count > 0 Then
                            Dim n As Integer = 0
                            For n = 0 To dt1.Tables(0).Rows.Count - 1
                                If dt1.Tables(0).Rows(n).Item("debitcredit").ToString = "Credit" Then
                                    ' Credit companies are joined as "X; Y; " in freight row
                                    ' order. A Credit row with no customer adds "; ".
                                    phaitra1 = phaitra1 & dt1.Tables(0).Rows(n).Item("company").ToString & "; "

                                End If
                            Next
                        End If
                        Try
                            DataGridView1.Item("Column39", Count).Value = phaitra1
                        Catch ex As Exception

                        End Try
                        Try
                            DataGridView1.Item("Column40", Count).Value = dvt1
                        Catch ex As Exception

                        End Try

                        Dim ss1 As String = "", dtt1 As New DataSet
                        Dim PhieuChi As Double = 0
                        ' sp collects payment dates and spc collects payment voucher numbers. Both
                        ' are declared inside the loop, so each shipment starts empty.
                        Dim sp As String = "", spc As String = ""
                        ' Payment vouchers are matched on the master bill number. Their amounts
                        ' are summed into Column46, while their dates and voucher numbers are
                        ' joined with no separator into Columns 45 and 41.
                        ss1 = " select * from phieuchi where billno='" & SqlText(d.Tables(0).Rows(i).Item("mblmawb").ToString) & "' "
                        dtt1 = ReadDataSet(ss1)
                        If dtt1.Tables(0).Rows.Count > 0 Then
                            Dim n As Integer = 0
                            For n = 0 To dtt1.Tables(0).Rows.Count - 1
                                Try
                                    ' A payment whose sotien cannot be read adds nothing to
                                    ' Column46, but its date and voucher number are still read by
                                    ' the two Trys below.
                                    PhieuChi += CDbl(dtt1.Tables(0).Rows(n).Item("sotien").ToString)
                                Catch ex As Exception

                                End Try
                                Try
                                    sp += dtt1.Tables(0).Rows(n).Item("ngay").ToString
                                Catch ex As Exception

                                End Try
                                Try
                                    spc += dtt1.Tables(0).Rows(n).Item("soPhieuchi").ToString
                                Catch ex As Exception

                                End Try
                            Next
                        End If
                        Try
                            ' Voucher numbers are joined with no separator, so vouchers PC1 and
                            ' PC2 show as "PC1PC2".
                            DataGridView1.Item("Column41", Count).Value = spc
                        Catch ex As Exception

                        End Try
                        ' If any cell in this group fails, the cells after it in the same group
                        ' are left empty for this row. The search itself goes on with the next
                        ' shipment.
                        Try
                            DataGridView1.Item("Column42", Count).Value = FormatNumber(thucTraVND, 0)
                            DataGridView1.Item("Column43", Count).Value = "VND"
                            DataGridView1.Item("Column45", Count).Value = sp
                            DataGridView1.Item("Column46", Count).Value = FormatNumber(PhieuChi, 0)
                            Try
                                ' The inner Try keeps a missing or unreadable userupdate field
                                ' from reaching the Try around the group. It is the last write of
                                ' the row, so nothing after it depends on its result.
                                DataGridView1.Item("Column61", Count).Value = d.Tables(0).Rows(i).Item("userupdate").ToString
                            Catch ex As Exception
                            End Try
                        Catch ex As Exception

                        End Try

                    Next
                End If
            End If

            ' The inbound block keys everything by blib_id and uses hbl in place of mblmawb for
            ' the bill, receipt, invoice and payment lookups.
            If chkinbound.Checked Then
                If d.Tables(0).Rows.Count > 0 Then
                    Dim i As Integer = 0
                    ' This loop mirrors the outbound loop step for step. The rows still take their
                    ' colours from intColor, which has not been stepped yet in this click because
                    ' only one block runs.
                    For i = 0 To d.Tables(0).Rows.Count - 1
                        intColor = intColor - 100
                        DataGridView1.Rows.Add(1)
                        Count = DataGridView1.RowCount - 2
                        'Tô màu vết dòng lập
                        DataGridView1.Rows.Item(Count).DefaultCellStyle.BackColor = BackColor.FromArgb(intColor)
                        ' As in the outbound block, ForeColor.Black is Color.Black reached through
                        ' the form's ForeColor property, so the form's own colour is left as it
                        ' is.
                        DataGridView1.Rows.Item(Count).DefaultCellStyle.ForeColor = ForeColor.Black

                        DataGridView1.Item("Column1", Count).Value = d.Tables(0).Rows(i).Item("ref").ToString
                        DataGridView1.Item("Column2", Count).Value = d.Tables(0).Rows(i).Item("bl_type").ToString
                        DataGridView1.Item("Column3", Count).Value = d.Tables(0).Rows(i).Item("consignee").ToString
                        Dim dtcominfoa As New DataSet
                        ' The customer search and the carriage-return split work as in the
                        ' outbound block, on the inbound row's shipper field.
                        If (d.Tables(0).Rows(i).Item("shipper").ToString <> "") Then
                            Dim strSqlcomapnyinfo As String = "select * from customer where company like '%" & SqlText(d.Tables(0).Rows(i).Item("shipper").ToString) & "%'"
                            dtcominfoa = ReadDataSet(strSqlcomapnyinfo)
                            If dtcominfoa.Tables(0).Rows.Count > 0 Then
                                DataGridView1.Item("Column4", Count).Value = dtcominfoa.Tables(0).Rows(0).Item("company").ToString
                                DataGridView1.Item("Column5", Count).Value = dtcominfoa.Tables(0).Rows(0).Item("address").ToString
                                DataGridView1.Item("Column6", Count).Value = dtcominfoa.Tables(0).Rows(0).Item("tel").ToString
                                DataGridView1.Item("Column7", Count).Value = dtcominfoa.Tables(0).Rows(0).Item("fax").ToString
                            Else

                                Dim mystring As String = d.Tables(0).Rows(i).Item("shipper").ToString
                                Dim separator As Char() = {ControlChars.Cr}
                                Dim Infos As String() = mystring.Split(separator)
                                Try
                                    DataGridView1.Item("Column4", Count).Value = Infos(0).ToString

                                Catch ex As Exception

                                End Try
                                Try
                                    DataGridView1.Item("Column5", Count).Value = Infos(1) & " " & Infos(2)
                                Catch ex As Exception

                                End Try

                                Try
                                    DataGridView1.Item("Column6", Count).Value = Infos(3)
                                Catch ex As Exception

                                End Try
                                Try
                                    DataGridView1.Item("Column7", Count).Value = Infos(4)
                                Catch ex As Exception

                                End Try


                            End If

                        End If
                        Try
                            ' Unlike outbound and logistics, this cell is set inside a Try, so a
                            ' missing hbl or tkhq field leaves it empty instead of ending the
                            ' search.
                            DataGridView1.Item("Column8", Count).Value = d.Tables(0).Rows(i).Item("hbl").ToString & "/" & d.Tables(0).Rows(i).Item("tkhq").ToString
                        Catch ex As Exception

                        End Try

                        Dim strs As String = ""
                        Dim dt As New DataSet
                        Dim sokg As Double = 0
                        Dim sokien As Double = 0
                        Dim sokhoi As Double = 0
                        Dim containerno As String = ""
                        Dim kieu As String = ""
                        ' Inbound containers come from containerREPAIR, matched on INboundid.
                        strs = "select * from containerREPAIR where INboundid='" & SqlText(d.Tables(0).Rows(i).Item("blib_id").ToString) & "'"
                        dt = ReadDataSet(strs)
                        If dt.Tables(0).Rows.Count > 0 Then
                            Dim n As Integer = 0
                            For n = 0 To dt.Tables(0).Rows.Count - 1
                                Try
                                    ' The inbound container quantities are parsed the same way as
                                    ' outbound. Each quantity sits in its own Try, so one
                                    ' unreadable field does not lose the others.
                                    sokg += CDbl(dt.Tables(0).Rows(n).Item("sokg").ToString)
                                Catch ex As Exception

                                End Try
                                Try
                                    sokien += CDbl(dt.Tables(0).Rows(n).Item("sokien").ToString)
                                Catch ex As Exception

                                End Try
                                Try
                                    sokhoi += CDbl(dt.Tables(0).Rows(n).Item("sokhoi").ToString)
                                Catch ex As Exception

                                End Try

                                Try
                                    containerno += dt.Tables(0).Rows(n).Item("containerno").ToString & "/" & dt.Tables(0).Rows(n).Item("seal").ToString & "/" & dt.Tables(0).Rows(n).Item("containertype").ToString & "; "
                                Catch ex As Exception

                                End Try

                                kieu = dt.Tables(0).Rows(n).Item("type").ToString
                            Next
                        End If
                        DataGridView1.Item("Column9", Count).Value = FormatNumber(sokien.ToString, 0) & " " & kieu & "/" & FormatNumber(sokg.ToString, 3) & " Kgs/" & FormatNumber(sokhoi.ToString, 3) & " CBM"
                        DataGridView1.Item("Column10", Count).Value = FormatNumber(sokien.ToString, 0) & " " & kieu

                        DataGridView1.Item("Column11", Count).Value = FormatNumber(sokg.ToString, 3) & " Kgs"
                        DataGridView1.Item("Column12", Count).Value = FormatNumber(sokhoi.ToString, 3) & " CBM"
                        DataGridView1.Item("Column13", Count).Value = containerno
                        ' Inbound does not copy importCy into Column15. That column and Column14
                        ' are filled from the NHAP KHO and XUAT KHO milestone rows below.
                        DataGridView1.Item("Column16", Count).Value = d.Tables(0).Rows(i).Item("shippingline").ToString
                        DataGridView1.Item("Column17", Count).Value = d.Tables(0).Rows(i).Item("agencyname").ToString
                        DataGridView1.Item("Column19", Count).Value = d.Tables(0).Rows(i).Item("vessel").ToString
                        DataGridView1.Item("Column20", Count).Value = d.Tables(0).Rows(i).Item("voyage").ToString
                        DataGridView1.Item("Column21", Count).Value = d.Tables(0).Rows(i).Item("description").ToString
                        Try
                            ' The inbound rows are chosen by eta, but this cell reads sailingdate
                            ' as well, so the row must carry both fields for Column22 to be
                            ' filled.
                            DataGridView1.Item("Column22", Count).Value = CDate(d.Tables(0).Rows(i).Item("sailingdate").ToString).Date & "/" & CDate(d.Tables(0).Rows(i).Item("eta").ToString).Date
                        Catch ex As Exception

                        End Try
                        Dim sd1 As String = "", dta1 As New DataSet
                        Dim DVT1 As String = ""

                        ' This is the inbound form of the outbound Debit charge list, keyed by
                        ' inboundid. Its dvt values fill Column23 in the same "A; B; " form.
                        sd1 = "select * from inboundfreight left join charge on inboundfreight.itemid =charge.charge_id  where inboundid='" & SqlText(d.Tables(0).Rows(i).Item("blib_id").ToString) & "' and debitcredit='Debit' "
                        dta1 = ReadDataSet(sd1)
                        If dta1.Tables(0).Rows.Count > 0 Then
                            Dim n As Integer = 0
                            For n = 0 To dta1.Tables(0).Rows.Count - 1
                                DVT1 = DVT1 & dta1.Tables(0).Rows(n).Item("dvt").ToString & "; "
                            Next
                        End If
                        DataGridView1.Item("Column23", Count).Value = DVT1
                        Dim sd2 As String = "", dta2 As New DataSet
                        Dim company1 As String = "", snm1 As String = "", conggiaitrinh As String = ""
                        Dim phaitra2 As Double = 0
                        Dim thucTraVND2 As Double = 0
                        ' Debit and Credit rows are sorted in code as in the outbound block. Debit
                        ' rows feed Columns 24 to 26, and Credit rows feed the VND total written
                        ' to Column42.
                        sd2 = "select * from inboundfreight left join customer on inboundfreight.customerid =customer.customer_id  where inboundid='" & SqlText(d.Tables(0).Rows(i).Item("blib_id").ToString) & "'  "
                        dta2 = ReadDataSet(sd2)
                        If dta2.Tables(0).Rows.Count > 0 Then
                            Dim n As Integer = 0
                            For n = 0 To dta2.Tables(0).Rows.Count - 1
                                If dta2.Tables(0).Rows(n).Item("debitcredit").ToString = "Debit" Then
                                    company1 = company1 & dta2.Tables(0).Rows(n).Item("company").ToString & "; "
                                    snm1 = snm1 & dta2.Tables(0).Rows(n).Item("ngayhoadon").ToString & "; "
                                    Try
                                        phaitra2 += CDbl(dta2.Tables(0).Rows(n).Item("pricenotaxvnd").ToString)
                                    Catch ex As Exception

                                    End Try

                                End If
                                If dta2.Tables(0).Rows(n).Item("debitcredit").ToString = "Credit" Then
                                    conggiaitrinh = conggiaitrinh & dta2.Tables(0).Rows(n).Item("company").ToString & "; "
                                    Try
                                        thucTraVND2 = thucTraVND2 + CDbl(dta2.Tables(0).Rows(n).Item("pricenotaxvnd").ToString)
                                    Catch ex As Exception

                                    End Try

                                End If
                            Next
                        End If
                        DataGridView1.Item("Column24", Count).Value = company1
                        DataGridView1.Item("Column25", Count).Value = snm1
                        DataGridView1.Item("Column26", Count).Value = FormatNumber(phaitra2, 0)
                        DataGridView1.Item("Column27", Count).Value = "VND"

                        Dim ss2 As String = "", dtt2 As New DataSet
                        Dim PhieuThu1 As Double = 0
                        Dim snng As String = ""
                        ' This reads hbl outside any inner Try. If the inbound row has no hbl
                        ' field, the failure goes to the outer handler here and ends the search at
                        ' this shipment, even though Column8 was left empty without one.
                        ss2 = " select * from phieuthu where billno='" & SqlText(d.Tables(0).Rows(i).Item("hbl").ToString) & "' "
                        dtt2 = ReadDataSet(ss2)
                        If dtt2.Tables(0).Rows.Count > 0 Then
                            Dim n As Integer = 0
                            For n = 0 To dtt2.Tables(0).Rows.Count - 1
                                Try
                                    PhieuThu1 += CDbl(dtt2.Tables(0).Rows(n).Item("sotien").ToString)
                                Catch ex As Exception

                                End Try
                                Try
                                    snng += dtt2.Tables(0).Rows(n).Item("ngay").ToString
                                Catch ex As Exception

                                End Try
                            Next
                        End If
                        DataGridView1.Item("Column28", Count).Value = snng.Replace("12:00:00 AM", "")
                        DataGridView1.Item("Column29", Count).Value = FormatNumber(PhieuThu1, 0)
                        Dim ss3 As String = "", dtt3 As New DataSet
                        Dim ngayhoadon1 As String = ""
                        ' Inbound invoices are looked up by hbl as well, so receipts, invoices and
                        ' payments all share the same key for one inbound shipment.
                        ss3 = " select * from taxinvoice where billnumber='" & SqlText(d.Tables(0).Rows(i).Item("hbl").ToString) & "' "
                        dtt3 = ReadDataSet(ss3)
                        If dtt3.Tables(0).Rows.Count > 0 Then
                            Dim n As Integer = 0
                            For n = 0 To dtt3.Tables(0).Rows.Count - 1
                                Try
                                    ngayhoadon1 &= dtt3.Tables(0).Rows(n).Item("dateinvoice").ToString
                                Catch ex As Exception

                                End Try

                            Next
                        End If
                        DataGridView1.Item("Column30", Count).Value = ngayhoadon1.Replace("12:00:00 AM", "")
                        Dim s2 As String = ""
                        Dim dtp As New DataSet
                        ' The inbound milestone table is keyed by inboundid. It uses the same
                        ' seven labels as outbound plus the two warehouse labels handled at the
                        ' end of the loop.
                        s2 = "select * from theodoilohanginbound where inboundid='" & SqlText(d.Tables(0).Rows(i).Item("blib_id").ToString) & "'"
                        dtp = ReadDataSet(s2)
                        If dtp.Tables(0).Rows.Count > 0 Then
                            Dim n As Integer = 0
                            For n = 0 To dtp.Tables(0).Rows.Count - 1
                                If UCase(dtp.Tables(0).Rows(n).Item("items").ToString) = "NGAY KH NHAN HOA DON" Then
                                    DataGridView1.Item("Column31", Count).Value = dtp.Tables(0).Rows(n).Item("remarks").ToString
                                End If
                                If UCase(dtp.Tables(0).Rows(n).Item("items").ToString) = "NGAY PHAT LENH" Then
                                    DataGridView1.Item("Column32", Count).Value = dtp.Tables(0).Rows(n).Item("remarks").ToString
                                End If
                                If UCase(dtp.Tables(0).Rows(n).Item("items").ToString) = "NGUOI LIEN LAC" Then
                                    DataGridView1.Item("Column33", Count).Value = dtp.Tables(0).Rows(n).Item("remarks").ToString
                                End If
                                If UCase(dtp.Tables(0).Rows(n).Item("items").ToString) = "EMAIL LIEN LAC" Then
                                    DataGridView1.Item("Column34", Count).Value = dtp.Tables(0).Rows(n).Item("remarks").ToString
                                End If
                                If UCase(dtp.Tables(0).Rows(n).Item("items").ToString) = "NGAY MO FILE" Then
                                    DataGridView1.Item("Column35", Count).Value = dtp.Tables(0).Rows(n).Item("remarks").ToString
                                End If
                                If UCase(dtp.Tables(0).Rows(n).Item("items").ToString) = "NGAY DONG FILE" Then
                                    DataGridView1.Item("Column36", Count).Value = dtp.Tables(0).Rows(n).Item("remarks").ToString
                                End If
                                If UCase(dtp.Tables(0).Rows(n).Item("items").ToString) = "NGAY DUA CHUNG TU CHO KHACH HANG" Then
                                    DataGridView1.Item("Column44", Count).Value = dtp.Tables(0).Rows(n).Item("remarks").ToString
                                End If
                                ' Only the inbound milestone table supplies the warehouse in and
                                ' warehouse out columns.
                                If UCase(dtp.Tables(0).Rows(n).Item("items").ToString) = "NHAP KHO" Then
                                    DataGridView1.Item("Column14", Count).Value = dtp.Tables(0).Rows(n).Item("remarks").ToString
                                End If
                                If UCase(dtp.Tables(0).Rows(n).Item("items").ToString) = "XUAT KHO" Then
                                    ' When several XUAT KHO rows exist, the last one read wins, as
                                    ' with every other label.
                                    DataGridView1.Item("Column15", Count).Value = dtp.Tables(0).Rows(n).Item("remarks").ToString
                                End If
                            Next
                        End If

                        ' These are fresh locals for this block. Because the blocks never run
                        ' together, the names matching the outbound block share no values with it.
                        Dim dtDU As New dataset
                        Dim LN As Double = 0
                        Dim thucTra2 As Double = 0
                        Dim dvt2 As String = ""
                        ' Profit uses the same Debit minus Credit formula, with each amount
                        ' divided by its own tigia, as the outbound block above. An unparsable
                        ' value adds nothing in the same way.
                        Dim sDU As String = "select * from inboundfreight left join charge on inboundfreight.itemid=charge.charge_id where inboundid='" & SqlText(d.Tables(0).Rows(i).Item("blib_id").ToString) & "'  "
                        dtDU = ReadDataSet(sDU)
                        If dtDU.Tables(0).Rows.Count > 0 Then
                            Dim n As Integer = 0
                            For n = 0 To dtDU.Tables(0).Rows.Count - 1
                                If dtDU.Tables(0).Rows(n).Item("debitcredit").ToString = "Debit" Then
                                    Try
                                        LN = LN + CDbl(dtDU.Tables(0).Rows(n).Item("pricenotaxvnd").ToString) / CDbl(dtDU.Tables(0).Rows(n).Item("tigia").ToString)
                                    Catch ex As Exception

                                    End Try
                                End If
                                If dtDU.Tables(0).Rows(n).Item("debitcredit").ToString = "Credit" Then
                                    Try
                                        thucTra2 = thucTra2 + CDbl(dtDU.Tables(0).Rows(n).Item("pricenotaxvnd").ToString) / CDbl(dtDU.Tables(0).Rows(n).Item("tigia").ToString)
                                    Catch ex As Exception

                                    End Try
                                    dvt2 = dvt2 & dtDU.Tables(0).Rows(n).Item("dvt").ToString & "; "
                                End If
                            Next
                        End If
                        Try
                            DataGridView1.Item("Column38", Count).Value = FormatNumber(LN - thucTra2, 0)
                        Catch ex As Exception

                        End Try

                        Dim dt1 As New DataSet
                        Dim phaitra1 As String = ""
                        ' The Credit companies for Column39 come from a second read of the same
                        ' join used for Column24. The earlier rows are not reused, so this is one
                        ' extra query per shipment.
                        Dim sPai As String = "select * from inboundfreight left join customer on inboundfreight.customerid=customer.customer_id where inboundid='" & SqlText(d.Tables(0).Rows(i).Item("blib_id").ToString) & "'  "
                        dt1 = ReadDataSet(sPai)
                        If dt1.Tables(0).Rows.Count > 0 Then
                            Dim n As Integer = 0
                            For n = 0 To dt1.Tables(0).Rows.Count - 1
                                If dt1.Tables(0).Rows(n).Item("debitcredit").ToString = "Credit" Then
                                    phaitra1 = phaitra1 & dt1.Tables(0).Rows(n).Item("company").ToString & "; "

                                End If
                            Next
                        End If
                        Try
                            DataGridView1.Item("Column39", Count).Value = phaitra1
                        Catch ex As Exception

                        End Try
                        Try
                            DataGridView1.Item("Column40", Count).Value = dvt2
                        Catch ex As Exception

                        End Try

                        Dim ss5 As String = "", dtt5 As New DataSet
                        Dim PhieuChi4 As Double = 0
                        Dim spp4 As String = "", spc4 As String = ""
                        ' Payments are matched on hbl, the same key as the inbound receipts and
                        ' invoices.
                        ss5 = " select * from phieuchi where billno='" & SqlText(d.Tables(0).Rows(i).Item("hbl").ToString) & "' "
                        dtt5 = ReadDataSet(ss5)
                        If dtt5.Tables(0).Rows.Count > 0 Then
                            Dim n As Integer = 0
                            For n = 0 To dtt5.Tables(0).Rows.Count - 1
                                Try
                                    PhieuChi4 += CDbl(dtt5.Tables(0).Rows(n).Item("sotien").ToString)
                                Catch ex As Exception

                                End Try
                                Try
                                    spp4 += dtt5.Tables(0).Rows(n).Item("ngay").ToString
                                Catch ex As Exception

                                End Try
                                Try
                                    spc4 += dtt5.Tables(0).Rows(n).Item("soPhieuchi").ToString
                                Catch ex As Exception

                                End Try

                            Next
                        End If
                        Try
                            ' The voucher numbers are joined with no separator, as in the outbound
                            ' block.
                            DataGridView1.Item("Column41", Count).Value = spc4
                        Catch ex As Exception

                        End Try
                        Try
                            ' The payment group is wrapped in one Try as in outbound, so a failure
                            ' in an earlier cell of the group leaves the later cells empty.
                            DataGridView1.Item("Column42", Count).Value = FormatNumber(thucTraVND2, 0)
                            DataGridView1.Item("Column43", Count).Value = "VND"
                            DataGridView1.Item("Column45", Count).Value = spp4
                            DataGridView1.Item("Column46", Count).Value = FormatNumber(PhieuChi4, 0)
                            Try
                                DataGridView1.Item("Column61", Count).Value = d.Tables(0).Rows(i).Item("userupdate").ToString
                            Catch ex As Exception

                            End Try
                        Catch ex As Exception

                        End Try
                    Next
                End If
            End If


            ' The logistics block reads blob_id like outbound. Its freight and milestone tables
            ' are keyed by logisticsid, but its containers are keyed by outboundid.
            If chkLogistics.Checked Then
                If d.Tables(0).Rows.Count > 0 Then
                    Dim i As Integer = 0
                    For i = 0 To d.Tables(0).Rows.Count - 1
                        intColor = intColor - 100
                        DataGridView1.Rows.Add(1)
                        ' Count is recomputed after each add, with the same rule as the other two
                        ' blocks: the new row sits just above the empty new-row line.
                        Count = DataGridView1.RowCount - 2
                        'Tô màu vết dòng lập
                        DataGridView1.Rows.Item(Count).DefaultCellStyle.BackColor = BackColor.FromArgb(intColor)
                        DataGridView1.Rows.Item(Count).DefaultCellStyle.ForeColor = ForeColor.Black

                        DataGridView1.Item("Column1", Count).Value = d.Tables(0).Rows(i).Item("ref").ToString
                        DataGridView1.Item("Column2", Count).Value = d.Tables(0).Rows(i).Item("bl_type").ToString
                        DataGridView1.Item("Column3", Count).Value = d.Tables(0).Rows(i).Item("consignee").ToString
                        Dim dtcominfo As New DataSet
                        ' The customer search and shipper split match the other two blocks. Here
                        ' they read the logistics row's shipper field.
                        If (d.Tables(0).Rows(i).Item("shipper").ToString <> "") Then
                            Dim strSqlcomapnyinfo As String = "select * from customer where company like '%" & SqlText(d.Tables(0).Rows(i).Item("shipper").ToString) & "%'"
                            dtcominfo = ReadDataSet(strSqlcomapnyinfo)
                            If dtcominfo.Tables(0).Rows.Count > 0 Then
                                DataGridView1.Item("Column4", Count).Value = dtcominfo.Tables(0).Rows(0).Item("company").ToString
                                DataGridView1.Item("Column5", Count).Value = dtcominfo.Tables(0).Rows(0).Item("address").ToString
                                DataGridView1.Item("Column6", Count).Value = dtcominfo.Tables(0).Rows(0).Item("tel").ToString
                                DataGridView1.Item("Column7", Count).Value = dtcominfo.Tables(0).Rows(0).Item("fax").ToString
                            Else

                                Dim mystring As String = d.Tables(0).Rows(i).Item("shipper").ToString
                                Dim separator As Char() = {ControlChars.Cr}
                                Dim Infos As String() = mystring.Split(separator)
                                Try
                                    DataGridView1.Item("Column4", Count).Value = Infos(0).ToString

                                Catch ex As Exception

                                End Try
                                Try
                                    DataGridView1.Item("Column5", Count).Value = Infos(1) & " " & Infos(2)
                                Catch ex As Exception

                                End Try

                                Try
                                    DataGridView1.Item("Column6", Count).Value = Infos(3)
                                Catch ex As Exception

                                End Try
                                Try
                                    DataGridView1.Item("Column7", Count).Value = Infos(4)
                                Catch ex As Exception

                                End Try


                            End If

                        End If
                        ' Logistics reads mblmawb for Column8 just as outbound does, outside any
                        ' inner Try. Its receipt, invoice and payment lookups still use ref.
                        DataGridView1.Item("Column8", Count).Value = d.Tables(0).Rows(i).Item("mblmawb").ToString & "/" & d.Tables(0).Rows(i).Item("tkhq").ToString
                        Dim s As String = ""
                        Dim dt As New DataSet
                        Dim sokg As Double = 0
                        Dim sokien As Double = 0
                        Dim sokhoi As Double = 0
                        Dim containerno As String = ""
                        Dim kieu As String = ""
                        ' Logistics containers are matched on the outboundid column of
                        ' containerlogistics, using the logistics row's blob_id.
                        s = "select * from containerlogistics where outboundid='" & SqlText(d.Tables(0).Rows(i).Item("blob_id").ToString) & "'"
                        dt = ReadDataSet(s)
                        If dt.Tables(0).Rows.Count > 0 Then
                            Dim n As Integer = 0
                            For n = 0 To dt.Tables(0).Rows.Count - 1
                                Try
                                    ' Logistics container quantities are parsed one field at a
                                    ' time, so an unreadable kg value still lets pieces and volume
                                    ' add up.
                                    sokg += CDbl(dt.Tables(0).Rows(n).Item("sokg").ToString)
                                Catch ex As Exception

                                End Try
                                Try
                                    sokien += CDbl(dt.Tables(0).Rows(n).Item("sokien").ToString)
                                Catch ex As Exception

                                End Try
                                Try
                                    sokhoi += CDbl(dt.Tables(0).Rows(n).Item("sokhoi").ToString)
                                Catch ex As Exception

                                End Try

                                Try
                                    containerno += dt.Tables(0).Rows(n).Item("containerno").ToString & "/" & dt.Tables(0).Rows(n).Item("seal").ToString & "/" & dt.Tables(0).Rows(n).Item("containertype").ToString & "; "
                                Catch ex As Exception

                                End Try
                                kieu = dt.Tables(0).Rows(n).Item("type").ToString
                            Next
                        End If
                        DataGridView1.Item("Column9", Count).Value = FormatNumber(sokien.ToString, 0) & " " & kieu & "/" & FormatNumber(sokg.ToString, 3) & " Kgs/" & FormatNumber(sokhoi.ToString, 3) & " CBM"
                        DataGridView1.Item("Column10", Count).Value = FormatNumber(sokien.ToString, 0) & " " & kieu
                        DataGridView1.Item("Column11", Count).Value = FormatNumber(sokg.ToString, 3) & " Kgs"
                        DataGridView1.Item("Column12", Count).Value = FormatNumber(sokhoi.ToString, 3) & " CBM"
                        DataGridView1.Item("Column13", Count).Value = containerno
                        ' Logistics fills Column15 from importCy as outbound does. Its milestone
                        ' table has no warehouse labels, so Column14 gets no value for logistics
                        ' rows.
                        DataGridView1.Item("Column15", Count).Value = d.Tables(0).Rows(i).Item("importCy").ToString
                        DataGridView1.Item("Column16", Count).Value = d.Tables(0).Rows(i).Item("shippingline").ToString
                        DataGridView1.Item("Column17", Count).Value = d.Tables(0).Rows(i).Item("agencyname").ToString
                        DataGridView1.Item("Column19", Count).Value = d.Tables(0).Rows(i).Item("vessel").ToString
                        DataGridView1.Item("Column20", Count).Value = d.Tables(0).Rows(i).Item("voyage").ToString
                        DataGridView1.Item("Column21", Count).Value = d.Tables(0).Rows(i).Item("description").ToString
                        Try
                            DataGridView1.Item("Column22", Count).Value = CDate(d.Tables(0).Rows(i).Item("sailingdate").ToString).Date & "/" & CDate(d.Tables(0).Rows(i).Item("eta").ToString).Date
                        Catch ex As Exception

                        End Try
                        Dim sd1 As String = "", dta1 As New DataSet
                        Dim DVT1 As String = ""

                        ' The Debit charge names for logistics are keyed by logisticsid, with the
                        ' filter in the SQL as in the other two blocks.
                        sd1 = "select * from logisticsfreight left join charge on logisticsfreight.itemid =charge.charge_id  where logisticsid='" & SqlText(d.Tables(0).Rows(i).Item("blob_id").ToString) & "' and debitcredit='Debit' "
                        dta1 = ReadDataSet(sd1)
                        If dta1.Tables(0).Rows.Count > 0 Then
                            Dim n As Integer = 0
                            For n = 0 To dta1.Tables(0).Rows.Count - 1
                                DVT1 = DVT1 & dta1.Tables(0).Rows(n).Item("dvt").ToString & "; "
                            Next
                        End If
                        DataGridView1.Item("Column23", Count).Value = DVT1
                        Dim sd2 As String = "", dta2 As New DataSet
                        Dim company1 As String = "", snm1 As String = "", conggiaitrinh As String = ""
                        Dim phaitra2 As Double = 0
                        Dim thucTraVND3 As Double = 0
                        ' This logistics freight join sorts Debit from Credit in code, feeding
                        ' Columns 24 to 26 and the Column42 VND total.
                        sd2 = "select * from logisticsfreight left join customer on logisticsfreight.customerid =customer.customer_id  where logisticsid='" & SqlText(d.Tables(0).Rows(i).Item("blob_id").ToString) & "'"
                        dta2 = ReadDataSet(sd2)
                        If dta2.Tables(0).Rows.Count > 0 Then
                            Dim n As Integer = 0
                            For n = 0 To dta2.Tables(0).Rows.Count - 1
                                If dta2.Tables(0).Rows(n).Item("debitcredit").ToString = "Debit" Then
                                    company1 = company1 & dta2.Tables(0).Rows(n).Item("company").ToString & "; "
                                    snm1 = snm1 & dta2.Tables(0).Rows(n).Item("ngayhoadon").ToString & "; "
                                    Try
                                        phaitra2 += CDbl(dta2.Tables(0).Rows(n).Item("pricenotaxvnd").ToString)
                                    Catch ex As Exception

                                    End Try

                                End If
                                If dta2.Tables(0).Rows(n).Item("debitcredit").ToString = "Credit" Then
                                    conggiaitrinh = conggiaitrinh & dta2.Tables(0).Rows(n).Item("company").ToString & "; "
                                    Try
                                        thucTraVND3 = thucTraVND3 + CDbl(dta2.Tables(0).Rows(n).Item("pricenotaxvnd").ToString)
                                    Catch ex As Exception

                                    End Try

                                End If
                            Next
                        End If
                        DataGridView1.Item("Column24", Count).Value = company1
                        DataGridView1.Item("Column25", Count).Value = snm1
                        DataGridView1.Item("Column26", Count).Value = FormatNumber(phaitra2, 0)
                        DataGridView1.Item("Column27", Count).Value = "VND"

                        Dim ss2 As String = "", dtt2 As New DataSet
                        Dim PhieuThu1 As Double = 0
                        Dim snng As String = ""
                        ' Logistics receipts, invoices and payments are matched on ref, not on the
                        ' bill number used by the other two blocks.
                        ss2 = " select * from phieuthu where billno='" & SqlText(d.Tables(0).Rows(i).Item("ref").ToString) & "' "
                        dtt2 = ReadDataSet(ss2)
                        If dtt2.Tables(0).Rows.Count > 0 Then
                            Dim n As Integer = 0
                            For n = 0 To dtt2.Tables(0).Rows.Count - 1
                                Try
                                    ' A receipt whose amount cannot be read adds nothing to
                                    ' Column29 but still contributes its date to Column28.
                                    PhieuThu1 += CDbl(dtt2.Tables(0).Rows(n).Item("sotien").ToString)

                                Catch ex As Exception

                                End Try
                                Try
                                    snng += dtt2.Tables(0).Rows(n).Item("ngay").ToString
                                Catch ex As Exception

                                End Try
                            Next
                        End If
                        DataGridView1.Item("Column28", Count).Value = snng.Replace("12:00:00 AM", "")
                        DataGridView1.Item("Column29", Count).Value = FormatNumber(PhieuThu1, 0)
                        Dim ss3 As String = "", dtt3 As New DataSet
                        Dim ngayhoadon1 As String = ""
                        ' The invoice dates for a logistics shipment are found by ref. Invoices
                        ' filed under the master bill number are not picked up by this block.
                        ss3 = " select * from taxinvoice where billnumber='" & SqlText(d.Tables(0).Rows(i).Item("ref").ToString) & "' "
                        dtt3 = ReadDataSet(ss3)
                        If dtt3.Tables(0).Rows.Count > 0 Then
                            Dim n As Integer = 0
                            For n = 0 To dtt3.Tables(0).Rows.Count - 1
                                Try
                                    ngayhoadon1 &= dtt3.Tables(0).Rows(n).Item("dateinvoice").ToString
                                Catch ex As Exception

                                End Try

                            Next
                        End If
                        DataGridView1.Item("Column30", Count).Value = ngayhoadon1.Replace("12:00:00 AM", "")
                        Dim s2 As String = ""
                        Dim dtp As New DataSet
                        ' The logistics milestone table is keyed by logisticsid. The loop checks
                        ' the seven shared labels and no warehouse labels.
                        s2 = "select * from theodoilohanglogistics where logisticsid='" & SqlText(d.Tables(0).Rows(i).Item("blob_id").ToString) & "'"
                        dtp = ReadDataSet(s2)
                        If dtp.Tables(0).Rows.Count > 0 Then
                            Dim n As Integer = 0
                            For n = 0 To dtp.Tables(0).Rows.Count - 1
                                If UCase(dtp.Tables(0).Rows(n).Item("items").ToString) = "NGAY KH NHAN HOA DON" Then
                                    DataGridView1.Item("Column31", Count).Value = dtp.Tables(0).Rows(n).Item("remarks").ToString
                                End If
                                If UCase(dtp.Tables(0).Rows(n).Item("items").ToString) = "NGAY PHAT LENH" Then
                                    DataGridView1.Item("Column32", Count).Value = dtp.Tables(0).Rows(n).Item("remarks").ToString
                                End If
                                If UCase(dtp.Tables(0).Rows(n).Item("items").ToString) = "NGUOI LIEN LAC" Then
                                    DataGridView1.Item("Column33", Count).Value = dtp.Tables(0).Rows(n).Item("remarks").ToString
                                End If
                                If UCase(dtp.Tables(0).Rows(n).Item("items").ToString) = "EMAIL LIEN LAC" Then
                                    DataGridView1.Item("Column34", Count).Value = dtp.Tables(0).Rows(n).Item("remarks").ToString
                                End If
                                If UCase(dtp.Tables(0).Rows(n).Item("items").ToString) = "NGAY MO FILE" Then
                                    DataGridView1.Item("Column35", Count).Value = dtp.Tables(0).Rows(n).Item("remarks").ToString
                                End If
                                If UCase(dtp.Tables(0).Rows(n).Item("items").ToString) = "NGAY DONG FILE" Then
                                    DataGridView1.Item("Column36", Count).Value = dtp.Tables(0).Rows(n).Item("remarks").ToString
                                End If
                                If UCase(dtp.Tables(0).Rows(n).Item("items").ToString) = "NGAY DUA CHUNG TU CHO KHACH HANG" Then
                                    DataGridView1.Item("Column44", Count).Value = dtp.Tables(0).Rows(n).Item("remarks").ToString
                                End If
                            Next
                        End If

                        Dim dtDU As New dataset
                        Dim LN As Double = 0
                        Dim thucTra3 As Double = 0
                        Dim dvt2 As String = ""
                        ' This uses the same profit formula as the outbound block. An empty or
                        ' non-numeric price or rate adds nothing there.
                        Dim sDU As String = "select * from logisticsfreight left join charge on logisticsfreight.itemid=charge.charge_id where logisticsid='" & SqlText(d.Tables(0).Rows(i).Item("blob_id").ToString) & "'  "
                        dtDU = ReadDataSet(sDU)
                        If dtDU.Tables(0).Rows.Count > 0 Then
                            Dim n As Integer = 0
                            For n = 0 To dtDU.Tables(0).Rows.Count - 1
                                If dtDU.Tables(0).Rows(n).Item("debitcredit").ToString = "Debit" Then
                                    Try
                                        ' As in the other blocks, a zero tigia gives infinity or
                                        ' NaN instead of throwing, and that value is carried into
                                        ' the profit.
                                        LN = LN + CDbl(dtDU.Tables(0).Rows(n).Item("pricenotaxvnd").ToString) / CDbl(dtDU.Tables(0).Rows(n).Item("tigia").ToString)
                                    Catch ex As Exception

                                    End Try
                                End If
                                If dtDU.Tables(0).Rows(n).Item("debitcredit").ToString = "Credit" Then
                                    Try
                                        thucTra3 = thucTra3 + CDbl(dtDU.Tables(0).Rows(n).Item("pricenotaxvnd").ToString) / CDbl(dtDU.Tables(0).Rows(n).Item("tigia").ToString)
                                    Catch ex As Exception

                                    End Try
                                    dvt2 = dvt2 & dtDU.Tables(0).Rows(n).Item("dvt").ToString & "; "
                                End If
                            Next
                        End If
                        Try
                            ' The logistics profit is rounded to whole units like the other
                            ' blocks, so a difference of 12.6 shows as 13.
                            DataGridView1.Item("Column38", Count).Value = FormatNumber(LN - thucTra3, 0)
                        Catch ex As Exception

                        End Try

                        Dim dt1 As New DataSet
                        Dim phaitra1 As String = ""
                        ' This is a second read of the logistics freight and customer join, used
                        ' only to list the Credit companies for Column39.
                        Dim sPai As String = "select * from logisticsfreight left join customer on logisticsfreight.customerid=customer.customer_id where logisticsid='" & SqlText(d.Tables(0).Rows(i).Item("blob_id").ToString) & "'  "
                        dt1 = ReadDataSet(sPai)
                        If dt1.Tables(0).Rows.Count > 0 Then
                            Dim n As Integer = 0
                            For n = 0 To dt1.Tables(0).Rows.Count - 1
                                If dt1.Tables(0).Rows(n).Item("debitcredit").ToString = "Credit" Then
                                    phaitra1 = phaitra1 & dt1.Tables(0).Rows(n).Item("company").ToString & "; "

                                End If
                            Next
                        End If
                        Try
                            DataGridView1.Item("Column39", Count).Value = phaitra1
                        Catch ex As Exception

                        End Try
                        Try
                            DataGridView1.Item("Column40", Count).Value = dvt2
                        Catch ex As Exception

                        End Try

                        Dim ss5 As String = "", dtt5 As New DataSet
                        Dim PhieuChi4 As Double = 0
                        Dim spp4 As String = "", spc4 As String = ""
                        ' Logistics payments are matched on ref, the same key as its receipts and
                        ' invoices.
                        ss5 = " select * from phieuchi where billno='" & SqlText(d.Tables(0).Rows(i).Item("ref").ToString) & "' "
                        dtt5 = ReadDataSet(ss5)
                        If dtt5.Tables(0).Rows.Count > 0 Then
                            Dim n As Integer = 0
                            For n = 0 To dtt5.Tables(0).Rows.Count - 1
                                Try
                                    PhieuChi4 += CDbl(dtt5.Tables(0).Rows(n).Item("sotien").ToString)
                                Catch ex As Exception

                                End Try
                                Try
                                    spp4 += dtt5.Tables(0).Rows(n).Item("ngay").ToString
                                Catch ex As Exception

                                End Try
                                Try
                                    ' Voucher numbers are run together with no separator, so three
                                    ' vouchers show as one unbroken text.
                                    spc4 += dtt5.Tables(0).Rows(n).Item("soPhieuchi").ToString
                                Catch ex As Exception

                                End Try

                            Next
                        End If
                        Try
                            DataGridView1.Item("Column41", Count).Value = spc4
                        Catch ex As Exception

                        End Try
                        Try
                            ' The VND Credit total is rounded to whole units before display, so
                            ' 999.5 shows as 1,000 under the usual rounding of FormatNumber.
                            DataGridView1.Item("Column42", Count).Value = FormatNumber(thucTraVND3, 0)
                            DataGridView1.Item("Column43", Count).Value = "VND"
                            DataGridView1.Item("Column45", Count).Value = spp4
                            DataGridView1.Item("Column46", Count).Value = FormatNumber(PhieuChi4, 0)
                            Try
                                ' The updating user is read inside its own Try, so a logistics row
                                ' without userupdate leaves only this cell empty.
                                DataGridView1.Item("Column61", Count).Value = d.Tables(0).Rows(i).Item("userupdate").ToString
                            Catch ex As Exception

                            End Try
                        Catch ex As Exception

                        End Try
                    Next
                End If
            End If
            ' This runs only after every row has been filled. If an exception leaves the loop
            ' early, the catch below runs instead and the rows are left unnumbered.
            InsertAutoNumberToGrid(DataGridView1)

        Catch ex As Exception
            ' Any error that escapes the inner Try blocks stops the search at the current
            ' shipment. Rows already added, including the partly filled current one, stay in the
            ' grid.
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ' Nothing in this class saves the grid, so closing the form discards the current
            ' search results.
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Try
            Try

            Catch ex As Exception
                MsgBox(msgErr(Me, ex.Message, ""))
            End Try
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' This doubles each single quote so the value stays inside a '...' SQL literal: it's becomes
    ''' it''s. Percent and underscore pass through unchanged, so inside a LIKE pattern they still
    ''' act as wildcards. Every caller passes a ToString result or the combo text, so value is never
    ''' Nothing here.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        ' Replace returns a new string and leaves value unchanged. Text with no quote comes back
        ' equal, and each quote doubles, so two quotes in a row become four.
        Return value.Replace("'", "''")
    End Function

End Class

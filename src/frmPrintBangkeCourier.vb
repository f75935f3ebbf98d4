' Builds two Crystal Reports documents from SQL Server data and shows them in
' CrystalReportViewer1: a courier listing for one customer over a date range, and a debit note for
' one outbound shipment. The Query routines fill DataTables held in form fields. The print
' routines read row 0 of those tables into named text objects of an .rpt file loaded from the
' application folder. Keys come from globals such as gCourierCusID, gOutboundID and
' gOutboundCusID, and dates, consignee and orientation come from other forms' controls, so all
' must be set before printing. Loading the form, Refresh and the description checkbox all rebuild
' through PrintRpt.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO

''' <summary>
''' Form that owns CrystalReportViewer1 and the checkboxes chkHBL and chkAttachDescription. Its
''' Public tables and DataSets are filled by the Query routines below and stay alive between runs,
''' so a later PrintRpt call reuses the same DataSet objects.
''' </summary>
Public Class frmPrintBangkeCourier


    ''' <summary>
    ''' Vessel name that CheckLCLCargo matches other bills against; it is put into that SQL with
    ''' single quotes doubled.
    ''' </summary>
    Private Vessel As String
    ''' <summary>
    ''' Voyage paired with Vessel in CheckLCLCargo's filter, quoted the same way.
    ''' </summary>
    Private VoyAge As String

    ''' <summary>
    ''' Customer row read by QueryCustomerInfo. PrintRpt reads customer_code, company, address,
    ''' phuphicourier, hancongno and Remarks_sale from row 0, and PrintRpt_tigia reads shipper and
    ''' notify from the same row.
    ''' </summary>
    Public oTableCustomerInfo As DataTable
    ''' <summary>
    ''' Outbound row loaded by QueryRemark; PrintRpt_tigia takes ETA and CY_CFS_ITEM from its row 0.
    ''' </summary>
    Public oTableremarks As DataTable
    ''' <summary>
    ''' Lives as long as the form, so every Fill into it lands in the same BillOfLadingList table;
    ''' QueryCustomerInfo clears that table first so rows do not pile up across runs.
    ''' </summary>
    Public dsCustomerInfo As New DataSet

    ''' <summary>
    ''' Filled by QueryBillOfLading; PrintRpt_tigia reads REF, the MBL and HBL columns, Vessel,
    ''' VoyAge, the port columns, NODEBIT, BL_TYPE and DESCRIPTION from row 0.
    ''' </summary>
    Public oTableBillOfLading As DataTable
    ''' <summary>
    ''' Shared across calls like dsCustomerInfo, which is why QueryBillOfLading clears the previous
    ''' table before filling again.
    ''' </summary>
    Public dsBillOfLading As New DataSet


    ''' <summary>
    ''' Outbound row loaded by QueryCargo. PrintRpt_tigia reads its numbered sokien, sokg, sokhoi,
    ''' containerno and seal columns 1 to 9 from row 0, and derives jj and korder from its row
    ''' count.
    ''' </summary>
    Public oTableCargoInfo As DataTable
    Public dsCargoInfo As New DataSet


    ''' <summary>
    ''' When a caller sets this to 1, both print routines apply the global margins gTopM, gBottomM,
    ''' gLeftM and gRightM; any other value keeps the margins stored in the .rpt file.
    ''' </summary>
    Public flag As Integer

    Private oTableCountContainerType As New DataTable

    Const strBillOfLadingSelect = "SELECT BillOfLadingIB.BLIB_Id as BillOfLadingId,BillOfLadingIB.BLIB_NO ," & _
                                  "  Vessel as OCeanVessel,VoyAge,POR,REF," & _
                                 " PoL,DEST,ICDPort, PoD, Del," & _
                                 " DESCRIPTIONFORSHIPPER, DESCRIPTIONOFGOODS,MARKS,CY_CFS_ITEM, BL_TYPE "
    Const strCargo = "Select Container.CONTAINER_NO,Seal,Container.CTN_SIZE_TYPE,Amount,Kind,RECEIVEDATE,Note,Meas,MeasUnit,GROSSWEIGHT,GROSSUNIT "
    Const strCustomerInfo = "Select Shipper, " & _
                             "    Consignee,  " & _
                             " Notify  "
#Region "QUERY"

    ''' <summary>
    ''' Returns a SELECT of the customer row whose customer_id equals gCourierCusID and whose
    ''' Continued flag is 1. Single quotes in the key are doubled, so a key AB'C is sent as 'AB''C'.
    ''' The code after L0 runs only when an error is raised before the Return, and it hands back the
    ''' partial SELECT built up to that point.
    ''' </summary>
    Private Function MakeQueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo L0
        Dim strSelect As String = " select * "
        strSelect &= " FROM customer "
        strSelect &= " "
        strSelect &= " "
        strSelect &= "WHERE "
        Return strSelect & " customer_id= '" & Replace(gCourierCusID, "'", "''") & "' And Continued=1"
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strSelect
    End Function
    ''' <summary>
    ''' Runs the customer SELECT on a new connection made from strconnDG and leaves the result in
    ''' oTableCustomerInfo. On any error the connection is closed if it exists, msgErr's text is
    ''' shown, and the table keeps whatever state it had reached when the error occurred.
    ''' </summary>
    Private Sub QueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0

        Dim conn As New SqlClient.SqlConnection(strconnDG)
        Dim objBillOfLadingList As New DataSet
        Dim strSQLSelect As String
        ' An Optional String can still be passed Nothing explicitly; this branch turns that into
        ' an empty criterion with index 1 before building the query.
        If IsNothing(argCriteria) Then
            strSQLSelect = MakeQueryCustomerInfo("", 1)
        Else : strSQLSelect = MakeQueryCustomerInfo(argCriteria, index)
        End If
        Dim dadOrder As New SqlClient.SqlCommand(strSQLSelect, conn)
        Dim adapter As New SqlClient.SqlDataAdapter(dadOrder)
        ' The wait cursor covers the blocking open and fill; it is set back to the default only on
        ' the normal path just before the connection closes.
        Cursor = Cursors.WaitCursor
        conn.Open()

        ' Because dsCustomerInfo is a form field, each Fill adds to the same table. Clearing it
        ' first means a second run holds one copy of the customer row, not two, and Rows(0) is the
        ' freshly read row rather than the one from the previous run.
        If Not IsNothing(oTableCustomerInfo) Then oTableCustomerInfo.Clear()
        adapter.Fill(dsCustomerInfo, "BillOfLadingList")
        ' After the first call Tables(0) is the same DataTable object that was cleared above, so
        ' the field keeps pointing at the live table.
        oTableCustomerInfo = dsCustomerInfo.Tables(0)
        Cursor = Cursors.Default
        conn.Close()
        Exit Sub
L0:
        ' The IsNothing guard covers an error raised while constructing the connection itself;
        ' closing a connection that never opened does nothing.
        If Not IsNothing(conn) Then conn.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Function MakeQueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo L0

        Return MakeQueryBillOfLading
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return MakeQueryBillOfLading
    End Function
    ''' <summary>
    ''' Same open, clear, fill and close sequence as QueryCustomerInfo, but the query text comes
    ''' from MakeQueryBillOfLading and the result lands in dsBillOfLading and oTableBillOfLading.
    ''' </summary>
    Private Sub QueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0

        Dim conn As New SqlClient.SqlConnection(strconnDG)
        Dim objBillOfLadingList As New DataSet
        Dim strSQLSelect As String
        If IsNothing(argCriteria) Then
            strSQLSelect = MakeQueryBillOfLading("", 1)
        Else : strSQLSelect = MakeQueryBillOfLading(argCriteria, index)
        End If
        Dim dadOrder As New SqlClient.SqlCommand(strSQLSelect, conn)
        Dim adapter As New SqlClient.SqlDataAdapter(dadOrder)
        Cursor = Cursors.WaitCursor
        conn.Open()

        ' Clearing before Fill keeps repeated runs from accumulating rows in the shared
        ' dsBillOfLading table, so row 0 is always the newest read.
        If Not IsNothing(oTableBillOfLading) Then oTableBillOfLading.Clear()
        adapter.Fill(dsBillOfLading, "BillOfLadingList")
        oTableBillOfLading = dsBillOfLading.Tables(0)
        Cursor = Cursors.Default
        conn.Close()
        Exit Sub
L0:
        If Not IsNothing(conn) Then conn.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Selects the Outbound row whose BLOB_ID equals gOutboundID, with quotes doubled. A non-empty
    ''' argCriteria is appended straight after the closing parenthesis with no separator, so it must
    ''' begin with a space and a connector, for example ' AND Continued=1'.
    ''' </summary>
    Private Function MakeQueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo L0
        Dim strSelect As String = " select * from Outbound "
        strSelect &= "WHERE (BLOB_ID = '" & Replace(gOutboundID, "'", "''") & "') "
        ' VB And evaluates both operands, and VB string comparison treats Nothing as equal to an
        ' empty string, so a Nothing criterion also falls through to the plain SELECT without
        ' raising.
        If (Not IsNothing(argCriteria)) And argCriteria <> "" Then
            Return strSelect & argCriteria
        Else
            Return strSelect
        End If
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strSelect
    End Function


    ''' <summary>
    ''' Loads the outbound cargo row into dsCargoInfo and oTableCargoInfo through MakeQueryCargo,
    ''' with the same connection, cursor and error handling as QueryCustomerInfo.
    ''' </summary>
    Private Sub QueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0

        Dim conn As New SqlClient.SqlConnection(strconnDG)
        Dim objBillOfLadingList As New DataSet
        Dim strSQLSelect As String
        If IsNothing(argCriteria) Then
            strSQLSelect = MakeQueryCargo("", 1)
        Else : strSQLSelect = MakeQueryCargo(argCriteria, index)
        End If
        Dim dadOrder As New SqlClient.SqlCommand(strSQLSelect, conn)
        Dim adapter As New SqlClient.SqlDataAdapter(dadOrder)
        Cursor = Cursors.WaitCursor
        conn.Open()

        ' dsCargoInfo is a form field, so the old table is emptied before Fill appends the new
        ' row; otherwise row 0 would still be the row from an earlier run.
        If Not IsNothing(oTableCargoInfo) Then oTableCargoInfo.Clear()
        adapter.Fill(dsCargoInfo, "BillOfLadingList")
        oTableCargoInfo = dsCargoInfo.Tables(0)
        Cursor = Cursors.Default
        conn.Close()
        Exit Sub
L0:
        If Not IsNothing(conn) Then conn.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Builds its own SELECT instead of using a Make function: the Outbound row for gOutboundID
    ''' limited to Continued=1, with quotes doubled.
    ''' </summary>
    Private Sub QueryRemark(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0

        Dim conn As New SqlClient.SqlConnection(strconnDG)
        Dim objBillOfLadingList As New DataSet
        Dim strSQLSelect As String
        strSQLSelect = "SELECT * "
        strSQLSelect &= "FROM Outbound "
        strSQLSelect &= "WHERE BLOB_id = '" & Replace(gOutboundID, "'", "''") & "' And Continued=1"

        Dim dadOrder As New SqlClient.SqlCommand(strSQLSelect, conn)
        Dim adapter As New SqlClient.SqlDataAdapter(dadOrder)
        Cursor = Cursors.WaitCursor
        conn.Open()

        If Not IsNothing(oTableremarks) Then oTableremarks.Clear()
        ' Unlike the other Query routines this fills a DataSet created inside the call, so each
        ' run yields a new table and the Clear above only empties the table left by the previous
        ' run.
        adapter.Fill(objBillOfLadingList, "remarks")
        oTableremarks = objBillOfLadingList.Tables(0)
        Cursor = Cursors.Default
        conn.Close()
        Exit Sub
L0:
        If Not IsNothing(conn) Then conn.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Public Sub QueryCountContainer()
        Try
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try


    End Sub
    ''' <summary>
    ''' Returns True when a continued cargo line on a different bill of lading with the same Vessel
    ''' and VoyAge sits in a container that also carries continued cargo of bill gBillNoInBound, and
    ''' that bill has no Freight_Charge_IB rows. TOP 1 keeps the result to at most one row, so only
    ''' whether any row exists matters.
    ''' </summary>
    Public Function CheckLCLCargo() As Boolean
        Try
            Dim strSQLSelect As String
            strSQLSelect = "select Top 1 Container_No "
            strSQLSelect &= " From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strSQLSelect &= " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID)"
            strSQLSelect &= " Where Vessel='" & Replace(Vessel, "'", "''") & "' And VoyAge='" & Replace(VoyAge, "'", "''") & "' And CargoIB.Continued=1 And BLIB_NO <>'" & Replace(gBillNoInBound, "'", "''") & "'"

            ' The IN subquery lists every container holding continued cargo of the current bill;
            ' the outer query then looks for those container numbers under a different BLIB_NO.
            strSQLSelect &= " And Container_No In "
            strSQLSelect &= "(Select Container_No From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strSQLSelect &= " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID)" & " Where BLIB_NO='" & Replace(gBillNoInBound, "'", "''") & "' And CargoIB.continued=1) "

            ' The scalar count must be 0, so any freight charge recorded for the current bill
            ' makes the query return no rows and the function False. The WHERE filter on BLIB_No
            ' drops the unmatched rows the LEFT JOIN would otherwise keep.
            strSQLSelect &= " And (select count(*) from (Freight_Charge_IB LEFT JOIN BillOfLadingIB On Freight_Charge_IB.BLIB_ID=BillOfLadingIB.BLIB_ID) Where BLIB_No='" & Replace(gBillNoInBound, "'", "''") & "')=0"

            Dim objData As New DataTable
            objData = ReadTable(strSQLSelect)
            ' On an exception the Catch shows a message and the function ends without a Return,
            ' which in VB yields the Boolean default False.
            If objData.Rows.Count = 0 Then
                Return False
            Else : Return True
            End If
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", 48)

        End Try


    End Function
#End Region

    ''' <summary>
    ''' Builds the courier listing for customer gCourierCusID. It loads the customer row, reads the
    ''' printable courierdocument rows for the date range on frmCourierDocumnet, picks a template
    ''' sized to the row count, writes one numbered set of text objects per row plus the footer
    ''' totals, and shows the result. Any exception closes this form and then shows the error text.
    ''' </summary>
    Public Sub PrintRpt()

        Try
            Dim dsInvoiceCourier As New DataSet

            ' Fills oTableCustomerInfo first; the header block below reads its row 0 and counts
            ' its rows.
            QueryCustomerInfo("", 1, Nothing)

            Dim rptInvoice As New ReportDocument
            ' Only rows flagged checkprint='1' are listed. Both bounds are parsed from the text
            ' boxes with CDate under the current culture and re-emitted as invariant yyyyMMdd, a
            ' form SQL Server reads the same way under any language setting. BETWEEN includes both
            ' end values, and rows come back ordered by the converted ngayps.
            Dim strSQL As String = "select * from courierdocument " _
            & "where checkprint='1' and KHACHHANGID='" & Replace(gCourierCusID, "'", "''") & "' AND convert(datetime,ngayps) between '" & CDate(frmCourierDocumnet.TextBox2.Text).Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & CDate(frmCourierDocumnet.TextBox3.Text).Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' order by convert(datetime,ngayps) "


            Dim FilePath As String, ReportName As String
            dsInvoiceCourier = ReadDataSet(strSQL)
            ' Template is chosen by row count: up to 20 rows uses ReportbangkeCourier, 21 to 34
            ' uses ReportbangkeCourier34, 35 to 60 uses ReportbangkeCourier60. For example 25 rows
            ' gives ReportbangkeCourier34. Each template must hold numbered text objects for every
            ' row it receives, because the loop below looks them up by name.
            If dsInvoiceCourier.Tables(0).Rows.Count <= 20 Then
                ReportName = "ReportbangkeCourier"
            ElseIf dsInvoiceCourier.Tables(0).Rows.Count > 20 And dsInvoiceCourier.Tables(0).Rows.Count <= 34 Then
                ReportName = "ReportbangkeCourier34"
            ElseIf dsInvoiceCourier.Tables(0).Rows.Count > 34 And dsInvoiceCourier.Tables(0).Rows.Count <= 60 Then
                ReportName = "ReportbangkeCourier60"
            End If


            ' Templates are read from the application's startup folder with an .rpt extension; a
            ' missing file is reported with its full path and the routine stops before loading
            ' anything.
            FilePath = Application.StartupPath & "\" & ReportName & ".rpt"

            If Not File.Exists(FilePath) Then
                DisplayMessage(True, "Không có file Report:" & vbCrLf & FilePath, "", 48)
                Exit Sub
            End If

            rptInvoice.Load(FilePath)

            Dim txtngay As TextObject = CType(rptInvoice.ReportDefinition.ReportObjects("txtngay"), TextObject)
            ' The date from Getdate is cut to its day and formatted with the current culture; the
            ' Replace strips the time text only when that culture renders midnight exactly as
            ' 12:00:00 AM, and otherwise the time stays visible.
            txtngay.Text = CDate(Getdate).Date.ToString.Replace("12:00:00 AM", "")

            Dim txtphicourier As Double = 0
            Dim fuelSurcharge As Double


            ' The customer block is filled only when a customer row was found; with none, these
            ' objects keep the template's own text.
            If oTableCustomerInfo.Rows.Count > 0 Then

                Dim txtcodecus As TextObject = CType(rptInvoice.ReportDefinition.ReportObjects("txtcodecus"), TextObject)
                txtcodecus.Text = oTableCustomerInfo.Rows(0)("customer_code").ToString

                Dim Consignee_1 As TextObject = CType(rptInvoice.ReportDefinition.ReportObjects("Consignee_1"), TextObject)

                ' Company and address are joined with a CR and then split on CR, giving one piece
                ' per line of both fields. A CRLF line break leaves an LF at the start of the next
                ' piece, which the loop below turns into a space.
                Dim Customer_Name() As String = Split(oTableCustomerInfo.Rows(0)("company").ToString + vbCr + oTableCustomerInfo.Rows(0)("address").ToString, vbCr)

                Dim sLine As String
                ' Each piece is padded with one space per step from its own length up to
                ' Consignee_1.Width \ 10, and pieces are joined with no line break. With a width
                ' of 5000 the limit is 500, so a 30-character piece gets 471 spaces and a piece
                ' longer than 500 gets none. The spaces are the only separation between pieces.
                For i As Integer = 0 To Customer_Name.Length - 1
                    sLine = sLine & Customer_Name(i).Replace(vbLf, " ")
                    For j As Integer = Customer_Name(i).Length To Consignee_1.Width \ 10
                        sLine = sLine & " "
                    Next
                Next

                Consignee_1.Text = sLine

                ' The fee column arrives as text and converts on assignment to Double; an empty or
                ' non-numeric value raises, and the Catch sets 0 instead.
                Try
                    txtphicourier = oTableCustomerInfo.Rows(0)("phuphicourier").ToString
                Catch ex As Exception
                    txtphicourier = 0
                End Try

                ' Declared As Object, so .text is resolved at run time; an error here is caught by
                ' the outer Catch, which closes the form.
                Dim txtpaymentterm As Object = rptInvoice.ReportDefinition.ReportObjects("txtpaymentterm")
                txtpaymentterm.text = oTableCustomerInfo.Rows(0)("hancongno").ToString()


                Dim txtghichu As Object = rptInvoice.ReportDefinition.ReportObjects("txtghichu")
                txtghichu.text = "Note : " & oTableCustomerInfo.Rows(0)("Remarks_sale").ToString()

            End If
            ' i1 is the 1-based suffix of the per-row text objects, so data row 0 goes to date1,
            ' hawb1 and so on; it advances once per row at the end of the loop.
            Dim i1 As Int32 = 1

            ' Footer accumulators: totalvnd sums each line's rounded amounts, and ThuedichvuVND
            ' sums each line's rounded amount times its vatPhanTramDebit value.
            Dim totalvnd As Double = 0
            Dim TongthuethueGTGTVND As Double = 0
            Dim ThuedichvuVND As Double = 0

            ' Rows are walked in the ORDER BY sequence of the query, so the numbered slots run in
            ' ascending ngayps order.
            If dsInvoiceCourier.Tables(0).Rows.Count > 0 Then
                For i As Int32 = 0 To dsInvoiceCourier.Tables(0).Rows.Count - 1

                    Dim d As Object = rptInvoice.ReportDefinition.ReportObjects("date" & i1.ToString)
                    d.text = dsInvoiceCourier.Tables(0).Rows(i)("ngayps").ToString()

                    Dim HAWB As Object = rptInvoice.ReportDefinition.ReportObjects("hawb" & i1.ToString)
                    HAWB.text = dsInvoiceCourier.Tables(0).Rows(i)("hawb").ToString()

                    Dim ORG As Object = rptInvoice.ReportDefinition.ReportObjects("org" & i1.ToString)
                    ORG.text = dsInvoiceCourier.Tables(0).Rows(i)("noidi").ToString()

                    Dim DES As Object = rptInvoice.ReportDefinition.ReportObjects("des" & i1.ToString)
                    DES.text = dsInvoiceCourier.Tables(0).Rows(i)("noiden").ToString()

                    Dim items As Object = rptInvoice.ReportDefinition.ReportObjects("items" & i1.ToString)
                    items.text = dsInvoiceCourier.Tables(0).Rows(i)("sokien").ToString()


                    ' Chargeable weight is the larger of trongluongcan and trongluongdo, each read
                    ' as text and taken as 0 when it does not convert. With 3.5 and 5.2 the line
                    ' shows 5.20; equal values give that same value.
                    Dim Chargeable As Double = 0
                    Dim w As Double
                    Dim w1 As Double
                    Try
                        w = dsInvoiceCourier.Tables(0).Rows(i)("trongluongcan").ToString()
                    Catch ex As Exception
                        w = 0
                    End Try
                    Try
                        w1 = dsInvoiceCourier.Tables(0).Rows(i)("trongluongdo").ToString()
                    Catch ex As Exception
                        w1 = 0
                    End Try
                    If w1 >= w Then
                        Chargeable = w1
                    Else : Chargeable = w
                    End If
                    Dim w2 As Object = rptInvoice.ReportDefinition.ReportObjects("w" & i1.ToString)
                    w2.text = FormatNumber(Chargeable, 2)


                    Dim d1 As Object = rptInvoice.ReportDefinition.ReportObjects("d" & i1.ToString)
                    d1.text = dsInvoiceCourier.Tables(0).Rows(i)("mahang").ToString()

                    ' Each money cell multiplies the row's amount by what tigia returns for USD
                    ' with an empty second argument only when cur is USD; other currencies print
                    ' as stored. FormatNumber with 0 digits shows whole units. A conversion
                    ' failure leaves the cell with its template text because the Catch is empty.
                    Dim pp As Object = rptInvoice.ReportDefinition.ReportObjects("pp" & i1.ToString)
                    Try
                        If dsInvoiceCourier.Tables(0).Rows(i)("cur").ToString() = "USD" Then
                            pp.text = FormatNumber(CDbl(dsInvoiceCourier.Tables(0).Rows(i)("phuphidebit").ToString()) * tigia("USD", ""), 0)
                        Else
                            pp.text = FormatNumber(CDbl(dsInvoiceCourier.Tables(0).Rows(i)("phuphidebit").ToString()), 0)
                        End If
                    Catch ex As Exception

                    End Try


                    Dim st As Object = rptInvoice.ReportDefinition.ReportObjects("st" & i1.ToString)

                    Try
                        If dsInvoiceCourier.Tables(0).Rows(i)("cur").ToString() = "USD" Then
                            st.text = FormatNumber(CDbl(dsInvoiceCourier.Tables(0).Rows(i)("cuocdebit").ToString()) * tigia("USD", ""), 0)
                        Else
                            st.text = FormatNumber(CDbl(dsInvoiceCourier.Tables(0).Rows(i)("cuocdebit").ToString()), 0)
                        End If

                    Catch ex As Exception

                    End Try

                    ' The line amount adds cuocdebit and phuphidebit, converted the same way,
                    ' before rounding once. So 100.6 and 50.6 show as 101 and 51 in the part cells
                    ' but as 151 here.
                    Dim a As Object = rptInvoice.ReportDefinition.ReportObjects("a" & i1.ToString)

                    Try
                        If dsInvoiceCourier.Tables(0).Rows(i)("cur").ToString() = "USD" Then

                            a.text = FormatNumber(CDbl(dsInvoiceCourier.Tables(0).Rows(i)("cuocdebit").ToString()) * tigia("USD", "") + CDbl(dsInvoiceCourier.Tables(0).Rows(i)("phuphidebit").ToString()) * tigia("USD", ""), 0)
                        Else
                            a.text = FormatNumber(CDbl(dsInvoiceCourier.Tables(0).Rows(i)("cuocdebit").ToString()) + CDbl(dsInvoiceCourier.Tables(0).Rows(i)("phuphidebit").ToString()), 0)
                        End If

                    Catch ex As Exception

                    End Try

                    ' totalvnd instead rounds each part first, through FormatNumber and then CDbl,
                    ' which reads the grouped text back under the current culture. With 100.6 and
                    ' 50.6 it adds 101 and 51, giving 152 where the line cell shows 151, so the
                    ' footer follows the part cells rather than the line cells.
                    Try
                        If dsInvoiceCourier.Tables(0).Rows(i)("cur").ToString() = "USD" Then
                            totalvnd = totalvnd + CDbl(FormatNumber(CDbl(dsInvoiceCourier.Tables(0).Rows(i)("cuocdebit").ToString()) * tigia("USD", ""), 0)) + CDbl(FormatNumber(CDbl(dsInvoiceCourier.Tables(0).Rows(i)("phuphidebit").ToString()) * tigia("USD", ""), 0))
                        Else
                            totalvnd = totalvnd + CDbl(FormatNumber(CDbl(dsInvoiceCourier.Tables(0).Rows(i)("cuocdebit").ToString()), 0)) + CDbl(FormatNumber(CDbl(dsInvoiceCourier.Tables(0).Rows(i)("phuphidebit").ToString()), 0))
                        End If

                    Catch ex As Exception

                    End Try

                    Try

                    Catch ex As Exception

                    End Try

                    ' Tax for the line is the same rounded pair times vatPhanTramDebit, used as
                    ' stored with no division by 100: the pair 152 with a stored 0.1 adds 15.2,
                    ' with a stored 10 adds 1520. A row whose cur, amounts or rate do not convert
                    ' adds nothing here.
                    Try
                        If dsInvoiceCourier.Tables(0).Rows(i)("cur").ToString() = "USD" Then
                            ThuedichvuVND = ThuedichvuVND + (CDbl(FormatNumber(CDbl(dsInvoiceCourier.Tables(0).Rows(i)("cuocdebit").ToString()) * tigia("USD", ""), 0)) + CDbl(FormatNumber(CDbl(dsInvoiceCourier.Tables(0).Rows(i)("phuphidebit").ToString()) * tigia("USD", ""), 0))) * CDbl(dsInvoiceCourier.Tables(0).Rows(i)("vatPhanTramDebit").ToString())
                        Else
                            ThuedichvuVND = ThuedichvuVND + (CDbl(FormatNumber(CDbl(dsInvoiceCourier.Tables(0).Rows(i)("cuocdebit").ToString()), 0)) + CDbl(FormatNumber(CDbl(dsInvoiceCourier.Tables(0).Rows(i)("phuphidebit").ToString()), 0))) * CDbl(dsInvoiceCourier.Tables(0).Rows(i)("vatPhanTramDebit").ToString())
                        End If

                    Catch ex As Exception

                    End Try
                    Try

                    Catch ex As Exception

                    End Try


                    i1 = i1 + 1
                Next
            End If

            ' Footer values are written as whole-number text: TXTtongcongvnd holds fuelSurcharge
            ' plus totalvnd, and TXTvat holds the sum of the two tax accumulators.
            Dim thuephidichvu As Object = rptInvoice.ReportDefinition.ReportObjects("TXTFuelSurcharge")
            thuephidichvu.text = FormatNumber(fuelSurcharge, 0)

            Dim Totalthuephidichvu As Object = rptInvoice.ReportDefinition.ReportObjects("TXTtongcongvnd")
            Try
                Totalthuephidichvu.text = FormatNumber(fuelSurcharge + totalvnd, 0)
            Catch ex As Exception

            End Try

            Dim TXTvat As Object = rptInvoice.ReportDefinition.ReportObjects("TXTvat")
            Try
                TXTvat.text = FormatNumber(ThuedichvuVND + TongthuethueGTGTVND, 0)
            Catch ex As Exception

            End Try

            ' The grand total re-reads the two footer texts rather than the Doubles, so it adds
            ' already rounded figures: a subtotal of 152 and tax of 15.2 shown as 15 give 167. If
            ' CDbl cannot read either text, this cell keeps its template text.
            Dim TXTtongvnd1 As Object = rptInvoice.ReportDefinition.ReportObjects("TXTtongvnd")
            Try
                TXTtongvnd1.text = FormatNumber(CDbl(TXTvat.text) + CDbl(Totalthuephidichvu.text), 0)
            Catch ex As Exception

            End Try

            ' Words are written only for a positive grand total; at zero or below, or when the
            ' text does not convert, txtsayVND keeps its template text.
            Dim txtsayVND As Object = rptInvoice.ReportDefinition.ReportObjects("txtsayVND")
            Try
                If CDbl(TXTtongvnd1.text) > 0 Then
                    txtsayVND.Text = VNumberToWord(CDbl(TXTtongvnd1.text), "VND")

                End If
            Catch ex As Exception

            End Try
            ' The report is bound to the viewer before margins and orientation are set; the
            ' Refresh calls at the end run after those settings are in place.
            ShowReport(CrystalReportViewer1, rptInvoice)

            If flag = 1 Then
                Dim margins As Object = rptInvoice.PrintOptions.PageMargins
                With margins
                    .topMargin = gTopM
                    .bottomMargin = gBottomM
                    .leftMargin = gLeftM
                    .rightMargin = gRightM
                End With
                rptInvoice.PrintOptions.ApplyPageMargins(margins)
            End If


            ' Orientation follows the portrait menu item on frmMain: checked gives Portrait,
            ' anything else Landscape.
            If frmMain.mnuReportOrientationPortrait.Checked = True Then
                rptInvoice.PrintOptions.PaperOrientation = PaperOrientation.Portrait
            Else
                rptInvoice.PrintOptions.PaperOrientation = PaperOrientation.Landscape
            End If


            rptInvoice.Refresh()
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.Show()
        Catch ex As Exception
            ' The form is closed first and the error text shown afterwards, so the message appears
            ' after this form has already closed.
            Me.Close()
            MsgBox(msgErr(Me, Err.Description, ""))
        End Try

    End Sub

    ''' <summary>
    ''' Builds the ReportDebit note for shipment gOutboundID. It runs the four Query routines, fills
    ''' header, cargo, remark and up to ten charge lines, totals the charges in three currency
    ''' buckets and binds the document to the viewer. Any runtime error jumps to L0, which closes
    ''' the form and shows msgErr's text.
    ''' </summary>
    Public Sub PrintRpt_tigia()


        On Error GoTo L0
        ' All four tables are loaded before any field is written, because each block below reads
        ' row 0 of its table.
        QueryBillOfLading("", 1, Nothing)
        QueryCargo("", 1, Nothing)
        QueryCustomerInfo("", 1, Nothing)
        QueryRemark("", 1, Nothing)

        Dim i As Integer
        Dim jj As Integer
        Dim korder As Integer

        ' jj is the last row index capped at 16 and korder the rows beyond that: 20 rows give jj
        ' 16 and korder 3, 5 rows give 4 and 0, and an empty table gives -1 and 0. IIf evaluates
        ' both branches before choosing.
        jj = CInt(IIf(oTableCargoInfo.Rows.Count - 1 > 16, 16, oTableCargoInfo.Rows.Count - 1))
        korder = oTableCargoInfo.Rows.Count - 1 - jj


        Dim d As New ReportDocument

        Dim ReportName As String = "ReportDebit"


        Dim FilePath As String = Application.StartupPath & "\" & ReportName & ".rpt"

        If Not File.Exists(FilePath) Then
            DisplayMessage(True, "Không có file Report:" & vbCrLf & FilePath, "", 48)
            Exit Sub
        End If

        d.Load(FilePath)
        ' BL_NO shows the global gBillNoInBound directly, not a column from the loaded bill row.
        Dim BL_NO As TextObject = CType(d.ReportDefinition.ReportObjects("BL_NO"), TextObject)
        BL_NO.Text = gBillNoInBound


        Dim txtngay As TextObject = CType(d.ReportDefinition.ReportObjects("txtngay"), TextObject)
        txtngay.Text = "Date :  " & CDate(Getdate).Date.ToString.Replace("12:00:00 AM", "")


        If oTableCustomerInfo.Rows.Count > 0 Then
            ' Shipper and notify show only the first CR-separated line of their columns; VB Split
            ' on an empty string yields one empty element, so index 0 is present even for blank
            ' data.
            Dim shipper_1 As TextObject = CType(d.ReportDefinition.ReportObjects("shipper_1"), TextObject)

            Dim Shipper_Name() As String = Split(oTableCustomerInfo.Rows(0)("shipper").ToString, vbCr)
            shipper_1.Text = Shipper_Name(0)


            Dim Consignee_1 As TextObject = CType(d.ReportDefinition.ReportObjects("Consignee_1"), TextObject)

            ' Consignee comes from the text of frmOutbound's cboCusDebitIn combo box, not from the
            ' customer row, so that form's default instance must hold the intended choice.
            Consignee_1.Text = frmOutbound.cboCusDebitIn.Text


            Dim notify_1 As TextObject = CType(d.ReportDefinition.ReportObjects("notify_1"), TextObject)

            Dim notify_Name() As String = Split(oTableCustomerInfo.Rows(0)("notify").ToString, vbCr)

            notify_1.Text = notify_Name(0)

        End If

        If oTableBillOfLading.Rows.Count > 0 Then

            Dim TXTREF As TextObject = CType(d.ReportDefinition.ReportObjects("REF"), TextObject)
            TXTREF.Text = oTableBillOfLading.Rows(0)("REF").ToString()

            Dim txtmbl As TextObject = CType(d.ReportDefinition.ReportObjects("txtmbl"), TextObject)
            txtmbl.Text = oTableBillOfLading.Rows(0)("mblcarrier").ToString()

            ' The HBL cell starts with mblmawb and is replaced by hblhawb whenever that is
            ' non-blank after trimming: mblmawb X1 with hblhawb H9 prints H9, while a blank
            ' hblhawb keeps X1. chkHBL then decides whether the object is suppressed at all.
            Dim txthbl As TextObject = CType(d.ReportDefinition.ReportObjects("txthbl"), TextObject)
            txthbl.Text = oTableBillOfLading.Rows(0)("mblmawb").ToString()
            If oTableBillOfLading.Rows(0)("hblhawb").ToString().Trim <> "" Then
                txthbl.Text = oTableBillOfLading.Rows(0)("hblhawb").ToString()
            End If
            If chkHBL.Checked = False Then
                d.ReportDefinition.ReportObjects("txthbl").ObjectFormat.EnableSuppress = True
            Else : d.ReportDefinition.ReportObjects("txthbl").ObjectFormat.EnableSuppress = False
            End If


            ' Vessel and voyage are joined with two spaces into one line.
            Dim OceanVessel As TextObject = CType(d.ReportDefinition.ReportObjects("OceanVessel"), TextObject)
            OceanVessel.Text = oTableBillOfLading.Rows(0)("Vessel").ToString() & "  " & oTableBillOfLading.Rows(0)("VoyAge").ToString()


            Dim POL As TextObject = CType(d.ReportDefinition.ReportObjects("POL"), TextObject)
            POL.Text = oTableBillOfLading.Rows(0)("POL").ToString()

            Dim POD As TextObject = CType(d.ReportDefinition.ReportObjects("POD"), TextObject)
            POD.Text = oTableBillOfLading.Rows(0)("POD").ToString()


            Dim DEL As TextObject = CType(d.ReportDefinition.ReportObjects("DEL"), TextObject)
            DEL.Text = oTableBillOfLading.Rows(0)("DEL").ToString()

            Dim DEST As TextObject = CType(d.ReportDefinition.ReportObjects("DEST"), TextObject)
            DEST.Text = oTableBillOfLading.Rows(0)("DEST").ToString()

            Dim txticdPort As TextObject = CType(d.ReportDefinition.ReportObjects("txticdPort"), TextObject)
            txticdPort.Text = oTableBillOfLading.Rows(0)("importCY").ToString()

            Dim txtrefno As TextObject = CType(d.ReportDefinition.ReportObjects("txtrefno"), TextObject)
            txtrefno.Text = oTableBillOfLading.Rows(0)("NODEBIT").ToString()


            Dim TXTBLtYPE As TextObject = CType(d.ReportDefinition.ReportObjects("TXTBLtYPE"), TextObject)
            TXTBLtYPE.Text = oTableBillOfLading.Rows(0)("BL_TYPE").ToString()

            'Description of goods
            Dim strDescription As String = oTableBillOfLading.Rows(0)("DESCRIPTION").ToString()

            ' DESCRIPTION is split on CR into lines; strDescription is then reused as the output
            ' buffer, so it is emptied before padding starts.
            Dim Description() As String = Split(strDescription, vbCr)
            QueryCountContainer()

            strDescription = ""

            Dim Description1 As TextObject

            Description1 = CType(d.ReportDefinition.ReportObjects("Description"), TextObject)
            ' With chkAttachDescription checked, the main Description object gets the now-empty
            ' buffer and the padded text goes to the Description1 object instead; unchecked, all
            ' of it goes to Description.
            If chkAttachDescription.Checked = True Then
                Description1.Text = strDescription
                strDescription = ""
                Description1 = CType(d.ReportDefinition.ReportObjects("Description1"), TextObject)
            End If

            ' Each line is followed by five spaces per step from its length up to the target
            ' object's Width \ 50, with no line break added and any LF from CRLF pairs kept. With
            ' a width of 6000 the limit is 120, so a 20-character line gets 101 steps, 505 spaces;
            ' a line longer than 120 gets none.
            For i = 0 To Description.Length - 1
                strDescription = strDescription & Description(i)

                For j As Integer = Description(i).Length To Description1.Width \ 50

                    strDescription = strDescription & "     "

                Next
            Next

            Description1.Text = strDescription
        End If

        ' Package, gross and measure totals add columns 1 to 9 of the first cargo row, skipping
        ' any whose text is empty, which includes DBNull. Each non-empty text converts to Double
        ' as it is added: sokien1 3, sokien2 empty and sokien3 2 give 5 packages. A non-numeric
        ' value raises and ends the routine at L0.
        If oTableCargoInfo.Rows.Count > 0 Then
            Dim Container As TextObject = CType(d.ReportDefinition.ReportObjects("Container"), TextObject)
            Dim sLineContainerNo As String = ""
            Dim Meas_, Gross, PKGS As Double
            Meas_ = 0
            Gross = 0
            PKGS = 0

            Dim Meas_lcl As Double
            Meas_lcl = 0
            Dim Gross_lcl As Double
            Gross_lcl = 0
            Dim PKGS_lcl As Double
            PKGS_lcl = 0

            For i1 As Integer = 1 To 9
                If oTableCargoInfo.Rows(0)("sokien" & i1.ToString()).ToString <> "" Then
                    PKGS = PKGS + oTableCargoInfo.Rows(0)("sokien" & i1.ToString()).ToString
                End If
                If oTableCargoInfo.Rows(0)("sokg" & i1.ToString()).ToString <> "" Then

                    Gross = Gross + oTableCargoInfo.Rows(0)("sokg" & i1.ToString()).ToString
                End If
                If oTableCargoInfo.Rows(0)("sokhoi" & i1.ToString()).ToString <> "" Then
                    Meas_ = Meas_ + oTableCargoInfo.Rows(0)("sokhoi" & i1.ToString()).ToString
                End If
            Next
            Dim amount As TextObject = CType(d.ReportDefinition.ReportObjects("txtamount"), TextObject)
            ' Totals print with Double.ToString under the current culture, unrounded, after fixed
            ' English labels.
            amount.Text = "No. Of Pkgs : " & PKGS.ToString

            Dim Gross_ As TextObject = CType(d.ReportDefinition.ReportObjects("Gross"), TextObject)
            Gross_.Text = "Gross Weight : " & Gross.ToString

            Dim CBM_ As TextObject = CType(d.ReportDefinition.ReportObjects("CBM"), TextObject)
            CBM_.Text = "Meas : " & Meas_.ToString


            ' All nine container and seal pairs are joined with single spaces whether filled or
            ' not, so empty slots leave runs of spaces between values.
            sLineContainerNo = oTableCargoInfo.Rows(0)("containerno1").ToString & " " & _
                oTableCargoInfo.Rows(0)("seal1").ToString & " " & _
                oTableCargoInfo.Rows(0)("containerno2").ToString & " " & _
                oTableCargoInfo.Rows(0)("seal2").ToString & " " & _
                oTableCargoInfo.Rows(0)("containerno3").ToString & " " & _
                oTableCargoInfo.Rows(0)("seal3").ToString & " " & _
                oTableCargoInfo.Rows(0)("containerno4").ToString & " " & _
                oTableCargoInfo.Rows(0)("seal4").ToString & " " & _
                oTableCargoInfo.Rows(0)("containerno5").ToString & " " & _
                oTableCargoInfo.Rows(0)("seal5").ToString & " " & _
                oTableCargoInfo.Rows(0)("containerno6").ToString & " " & _
                oTableCargoInfo.Rows(0)("seal6").ToString & " " & _
                oTableCargoInfo.Rows(0)("containerno7").ToString & " " & _
                oTableCargoInfo.Rows(0)("seal7").ToString & " " & _
                oTableCargoInfo.Rows(0)("containerno8").ToString & " " & _
                oTableCargoInfo.Rows(0)("seal8").ToString & " " & _
                oTableCargoInfo.Rows(0)("containerno9").ToString & " " & _
                oTableCargoInfo.Rows(0)("seal9").ToString

            Container.Text = sLineContainerNo
        End If

        ' ETA is parsed with CDate under the current culture; Arrival shows that date converted
        ' back to text, and txtngaynhanlenh shows the following day plus a fixed time note. An
        ' empty or unparseable ETA raises and ends at L0.
        If oTableremarks.Rows.Count > 0 Then

            Dim Arrival As TextObject = CType(d.ReportDefinition.ReportObjects("Arrival"), TextObject)
            Arrival.Text = CDate(oTableremarks.Rows(0)("ETA").ToString())

            Dim txtngaynhanlenh As TextObject = CType(d.ReportDefinition.ReportObjects("txtngaynhanlenh"), TextObject)
            txtngaynhanlenh.Text = CDate(oTableremarks.Rows(0)("ETA").ToString()).AddDays(1) & " affer 08h30"


            Dim Payment As TextObject = CType(d.ReportDefinition.ReportObjects("Payment"), TextObject)
            Payment.Text = oTableremarks.Rows(0)("CY_CFS_ITEM").ToString()

        End If

        ' txtphi's template text is reformatted near the end of the routine; the reference is
        ' taken here and used after the charge lines.
        Dim txtphi As Object = d.ReportDefinition.ReportObjects("txtphi")

        Dim dsOutbound As New DataSet
        Dim strSQLSelect As String

        ' Re-reads the Outbound row for gOutboundID, this time without the Continued filter, as
        ' the source of the ten charge slots and of sailingdate.
        strSQLSelect = " " & _
        " select * from outbound " & _
        " where blob_id='" & Replace(gOutboundID, "'", "''") & "' "
        dsOutbound = ReadDataSet(strSQLSelect)

        Dim tongphi As Double = 0
        Dim tonggoc As Double = 0
        Dim tongphinuocngoai As Double = 0
        Dim dvtphinuocngoai As String = ""
        ' phinuocngoaiVND adds up the other-currency slots in VND; manyCur is set when they are in
        ' more than one currency.
        Dim phinuocngoaiVND As Double = 0
        Dim manyCur As Boolean = False
        Dim dsPhi As New DataSet
        Dim k As Integer = 1
        If dsOutbound.Tables(0).Rows.Count > 0 Then


            ' A slot prints only when its quantity text is non-empty and its CustomerIDDebit
            ' matches gOutboundCusID; other slots are skipped and count toward no total. Slots 2
            ' to 10 below repeat this block with their own column numbers.
            If dsOutbound.Tables(0).Rows(0)("quantityDebit1").ToString <> "" And dsOutbound.Tables(0).Rows(0)("CustomerIDDebit1").ToString = gOutboundCusID Then
                Dim txtitemdebit1 As Object = d.ReportDefinition.ReportObjects("txtitem" & k)
                txtitemdebit1.text = dsOutbound.Tables(0).Rows(0)("itemsDebit1").ToString

                ' The item text is matched as a substring of charge names with LIKE, and the first
                ' returned row's charge_code replaces it; with no ORDER BY, which of several
                ' matches comes first is left to the database. With no match the original item
                ' text stays.
                strSQLSelect = " select * from charge where charge like  N'%" & Replace(dsOutbound.Tables(0).Rows(0)("itemsDebit1").ToString, "'", "''") & "%' "
                dsPhi = ReadDataSet(strSQLSelect)
                If dsPhi.Tables(0).Rows.Count > 0 Then

                    txtitemdebit1.text = dsPhi.Tables(0).Rows(0)("charge_code").ToString


                Else
                    txtitemdebit1.text = dsOutbound.Tables(0).Rows(0)("itemsDebit1").ToString
                End If

                Dim txtcurdebit1 As Object = d.ReportDefinition.ReportObjects("txtcur" & k)
                txtcurdebit1.text = dsOutbound.Tables(0).Rows(0)("currencyDebit1").ToString

                ' Unit, quantity, unit price and pre-tax price print as stored, the numbers with
                ' two decimals.
                Dim txtunitDebit1 As Object = d.ReportDefinition.ReportObjects("txtunit" & k)
                txtunitDebit1.text = dsOutbound.Tables(0).Rows(0)("container_typeDebit1").ToString

                Dim txtquantityDebit1 As Object = d.ReportDefinition.ReportObjects("txtquantity" & k)
                txtquantityDebit1.text = FormatNumber(dsOutbound.Tables(0).Rows(0)("QuantityDebit1").ToString, 2)

                Dim txtUnitpriceDebit1 As Object = d.ReportDefinition.ReportObjects("txtUnitprice" & k)
                txtUnitpriceDebit1.text = FormatNumber(dsOutbound.Tables(0).Rows(0)("UnitpriceDebit1").ToString, 2)

                Dim txtpriceDebit1 As Object = d.ReportDefinition.ReportObjects("txtprice" & k)
                txtpriceDebit1.text = FormatNumber(dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit1").ToString, 2)

                ' The VND cell multiplies the pre-tax price by what tigia returns for the slot's
                ' currency and the row's sailingdate. The formatted text is later read back with
                ' CDbl into phinuocngoaiVND, so that sum adds two-decimal figures.
                Dim txtpricevndDebit1 As Object = d.ReportDefinition.ReportObjects("txtpricevnd" & k)
                txtpricevndDebit1.text = FormatNumber(CDbl(dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit1").ToString) * tigia(dsOutbound.Tables(0).Rows(0)("CurrencyDebit1").ToString, dsOutbound.Tables(0).Rows(0)("sailingdate").ToString), 2)

                ' Amounts are bucketed by currency code: USD into tonggoc, VND into tongphi, and
                ' any other code into tongphinuocngoai. dvtphinuocngoai keeps the code of the last
                ' slot that reached the third bucket, and that code labels the whole third sum; slots
                ' in more than one such code are totalled in VND further down.
                If dsOutbound.Tables(0).Rows(0)("currencyDebit1").ToString = "USD" Then
                    tonggoc = tonggoc + dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit1").ToString
                Else
                    If dsOutbound.Tables(0).Rows(0)("currencyDebit1").ToString = "VND" Then
                        tongphi = tongphi + dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit1").ToString
                    Else
                        ' manyCur turns on once a third-bucket code differs from the one stored by
                        ' an earlier slot; the first such slot only records its code.
                        If dvtphinuocngoai <> "" And dvtphinuocngoai <> dsOutbound.Tables(0).Rows(0)("currencyDebit1").ToString Then manyCur = True
                        tongphinuocngoai = tongphinuocngoai + dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit1").ToString
                        phinuocngoaiVND = phinuocngoaiVND + CDbl(txtpricevndDebit1.Text)
                        dvtphinuocngoai = dsOutbound.Tables(0).Rows(0)("currencyDebit1").ToString
                    End If
                End If
                k = k + 1
            End If

            ' Slot 2 follows the same rules as slot 1 and writes to whatever line number k has
            ' reached.
            If dsOutbound.Tables(0).Rows(0)("quantityDebit2").ToString <> "" And dsOutbound.Tables(0).Rows(0)("CustomerIDDebit2").ToString = gOutboundCusID Then
                Dim txtitemdebit2 As Object = d.ReportDefinition.ReportObjects("txtitem" & k)
                txtitemdebit2.text = dsOutbound.Tables(0).Rows(0)("itemsDebit2").ToString

                strSQLSelect = " select * from charge where charge like  N'%" & Replace(dsOutbound.Tables(0).Rows(0)("itemsDebit2").ToString, "'", "''") & "%' "
                dsPhi = ReadDataSet(strSQLSelect)
                If dsPhi.Tables(0).Rows.Count > 0 Then

                    txtitemdebit2.text = dsPhi.Tables(0).Rows(0)("charge_code").ToString


                Else
                    txtitemdebit2.text = dsOutbound.Tables(0).Rows(0)("itemsDebit2").ToString
                End If

                Dim txtcurDebit2 As Object = d.ReportDefinition.ReportObjects("txtcur" & k)
                txtcurDebit2.text = dsOutbound.Tables(0).Rows(0)("currencyDebit2").ToString

                Dim txtunitDebit2 As Object = d.ReportDefinition.ReportObjects("txtunit" & k)
                txtunitDebit2.text = dsOutbound.Tables(0).Rows(0)("container_typeDebit2").ToString

                Dim txtquantityDebit2 As Object = d.ReportDefinition.ReportObjects("txtquantity" & k)
                txtquantityDebit2.text = FormatNumber(dsOutbound.Tables(0).Rows(0)("QuantityDebit2").ToString, 2)

                Dim txtUnitpriceDebit2 As Object = d.ReportDefinition.ReportObjects("txtUnitprice" & k)
                txtUnitpriceDebit2.text = FormatNumber(dsOutbound.Tables(0).Rows(0)("UnitpriceDebit2").ToString, 2)

                Dim txtpriceDebit2 As Object = d.ReportDefinition.ReportObjects("txtprice" & k)
                txtpriceDebit2.text = FormatNumber(dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit2").ToString, 2)

                Dim txtpricevndDebit2 As Object = d.ReportDefinition.ReportObjects("txtpricevnd" & k)
                txtpricevndDebit2.text = FormatNumber(CDbl(dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit2").ToString) * tigia(dsOutbound.Tables(0).Rows(0)("CurrencyDebit2").ToString, dsOutbound.Tables(0).Rows(0)("sailingdate").ToString), 2)

                If dsOutbound.Tables(0).Rows(0)("currencyDebit2").ToString = "USD" Then
                    tonggoc = tonggoc + dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit2").ToString
                Else
                    If dsOutbound.Tables(0).Rows(0)("currencyDebit2").ToString = "VND" Then
                        tongphi = tongphi + dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit2").ToString
                    Else
                        If dvtphinuocngoai <> "" And dvtphinuocngoai <> dsOutbound.Tables(0).Rows(0)("currencyDebit2").ToString Then manyCur = True
                        tongphinuocngoai = tongphinuocngoai + dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit2").ToString
                        phinuocngoaiVND = phinuocngoaiVND + CDbl(txtpricevndDebit2.Text)
                        dvtphinuocngoai = dsOutbound.Tables(0).Rows(0)("currencyDebit2").ToString
                    End If
                End If
                k = k + 1

            End If
            If dsOutbound.Tables(0).Rows(0)("quantityDebit3").ToString <> "" And dsOutbound.Tables(0).Rows(0)("CustomerIDDebit3").ToString = gOutboundCusID Then
                Dim txtitemDebit3 As Object = d.ReportDefinition.ReportObjects("txtitem" & k)
                txtitemDebit3.text = dsOutbound.Tables(0).Rows(0)("itemsDebit3").ToString

                strSQLSelect = " select * from charge where charge like  N'%" & Replace(dsOutbound.Tables(0).Rows(0)("itemsDebit3").ToString, "'", "''") & "%' "
                dsPhi = ReadDataSet(strSQLSelect)
                If dsPhi.Tables(0).Rows.Count > 0 Then

                    txtitemDebit3.text = dsPhi.Tables(0).Rows(0)("charge_code").ToString


                Else
                    txtitemDebit3.text = dsOutbound.Tables(0).Rows(0)("itemsDebit3").ToString
                End If

                Dim txtcurDebit3 As Object = d.ReportDefinition.ReportObjects("txtcur" & k)
                txtcurDebit3.text = dsOutbound.Tables(0).Rows(0)("currencyDebit3").ToString

                Dim txtunitDebit3 As Object = d.ReportDefinition.ReportObjects("txtunit" & k)
                txtunitDebit3.text = dsOutbound.Tables(0).Rows(0)("container_typeDebit3").ToString

                Dim txtquantityDebit3 As Object = d.ReportDefinition.ReportObjects("txtquantity" & k)
                txtquantityDebit3.text = FormatNumber(dsOutbound.Tables(0).Rows(0)("QuantityDebit3").ToString, 2)

                Dim txtUnitpriceDebit3 As Object = d.ReportDefinition.ReportObjects("txtUnitprice" & k)
                txtUnitpriceDebit3.text = FormatNumber(dsOutbound.Tables(0).Rows(0)("UnitpriceDebit3").ToString, 2)

                Dim txtpriceDebit3 As Object = d.ReportDefinition.ReportObjects("txtprice" & k)
                txtpriceDebit3.text = FormatNumber(dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit3").ToString, 2)

                Dim txtpricevndDebit3 As Object = d.ReportDefinition.ReportObjects("txtpricevnd" & k)
                txtpricevndDebit3.text = FormatNumber(CDbl(dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit3").ToString) * tigia(dsOutbound.Tables(0).Rows(0)("CurrencyDebit3").ToString, dsOutbound.Tables(0).Rows(0)("sailingdate").ToString), 2)

                If dsOutbound.Tables(0).Rows(0)("currencyDebit3").ToString = "USD" Then
                    tonggoc = tonggoc + dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit3").ToString
                Else
                    If dsOutbound.Tables(0).Rows(0)("currencyDebit3").ToString = "VND" Then
                        tongphi = tongphi + dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit3").ToString
                    Else
                        If dvtphinuocngoai <> "" And dvtphinuocngoai <> dsOutbound.Tables(0).Rows(0)("currencyDebit3").ToString Then manyCur = True
                        tongphinuocngoai = tongphinuocngoai + dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit3").ToString
                        phinuocngoaiVND = phinuocngoaiVND + CDbl(txtpricevndDebit3.Text)
                        dvtphinuocngoai = dsOutbound.Tables(0).Rows(0)("currencyDebit3").ToString
                    End If
                End If


                k = k + 1

            End If
            If dsOutbound.Tables(0).Rows(0)("quantityDebit4").ToString <> "" And dsOutbound.Tables(0).Rows(0)("CustomerIDDebit4").ToString = gOutboundCusID Then
                Dim txtitemDebit4 As Object = d.ReportDefinition.ReportObjects("txtitem" & k)
                txtitemDebit4.text = dsOutbound.Tables(0).Rows(0)("itemsDebit4").ToString

                strSQLSelect = " select * from charge where charge like  N'%" & Replace(dsOutbound.Tables(0).Rows(0)("itemsDebit4").ToString, "'", "''") & "%' "
                dsPhi = ReadDataSet(strSQLSelect)
                If dsPhi.Tables(0).Rows.Count > 0 Then

                    txtitemDebit4.text = dsPhi.Tables(0).Rows(0)("charge_code").ToString


                Else
                    txtitemDebit4.text = dsOutbound.Tables(0).Rows(0)("itemsDebit4").ToString
                End If

                Dim txtcurDebit4 As Object = d.ReportDefinition.ReportObjects("txtcur" & k)
                txtcurDebit4.text = dsOutbound.Tables(0).Rows(0)("currencyDebit4").ToString

                Dim txtunitDebit4 As Object = d.ReportDefinition.ReportObjects("txtunit" & k)
                txtunitDebit4.text = dsOutbound.Tables(0).Rows(0)("container_typeDebit4").ToString

                Dim txtquantityDebit4 As Object = d.ReportDefinition.ReportObjects("txtquantity" & k)
                txtquantityDebit4.text = FormatNumber(dsOutbound.Tables(0).Rows(0)("QuantityDebit4").ToString, 2)

                Dim txtUnitpriceDebit4 As Object = d.ReportDefinition.ReportObjects("txtUnitprice" & k)
                txtUnitpriceDebit4.text = FormatNumber(dsOutbound.Tables(0).Rows(0)("UnitpriceDebit4").ToString, 2)

                Dim txtpriceDebit4 As Object = d.ReportDefinition.ReportObjects("txtprice" & k)
                txtpriceDebit4.text = FormatNumber(dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit4").ToString, 2)

                Dim txtpricevndDebit4 As Object = d.ReportDefinition.ReportObjects("txtpricevnd" & k)
                txtpricevndDebit4.text = FormatNumber(CDbl(dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit4").ToString) * tigia(dsOutbound.Tables(0).Rows(0)("CurrencyDebit4").ToString, dsOutbound.Tables(0).Rows(0)("sailingdate").ToString), 2)

                If dsOutbound.Tables(0).Rows(0)("currencyDebit4").ToString = "USD" Then
                    tonggoc = tonggoc + dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit4").ToString
                Else
                    If dsOutbound.Tables(0).Rows(0)("currencyDebit4").ToString = "VND" Then
                        tongphi = tongphi + dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit4").ToString
                    Else
                        If dvtphinuocngoai <> "" And dvtphinuocngoai <> dsOutbound.Tables(0).Rows(0)("currencyDebit4").ToString Then manyCur = True
                        tongphinuocngoai = tongphinuocngoai + dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit4").ToString
                        phinuocngoaiVND = phinuocngoaiVND + CDbl(txtpricevndDebit4.Text)
                        dvtphinuocngoai = dsOutbound.Tables(0).Rows(0)("currencyDebit4").ToString
                    End If
                End If


                k = k + 1

            End If
            If dsOutbound.Tables(0).Rows(0)("quantityDebit5").ToString <> "" And dsOutbound.Tables(0).Rows(0)("CustomerIDDebit5").ToString = gOutboundCusID Then
                Dim txtitemdebit5 As Object = d.ReportDefinition.ReportObjects("txtitem" & k)
                txtitemdebit5.text = dsOutbound.Tables(0).Rows(0)("itemsDebit5").ToString

                strSQLSelect = " select * from charge where charge like  N'%" & Replace(dsOutbound.Tables(0).Rows(0)("itemsDebit5").ToString, "'", "''") & "%' "
                dsPhi = ReadDataSet(strSQLSelect)
                If dsPhi.Tables(0).Rows.Count > 0 Then

                    txtitemdebit5.text = dsPhi.Tables(0).Rows(0)("charge_code").ToString


                Else
                    txtitemdebit5.text = dsOutbound.Tables(0).Rows(0)("itemsDebit5").ToString
                End If

                Dim txtcurdebit5 As Object = d.ReportDefinition.ReportObjects("txtcur" & k)
                txtcurdebit5.text = dsOutbound.Tables(0).Rows(0)("currencyDebit5").ToString

                Dim txtunitDebit5 As Object = d.ReportDefinition.ReportObjects("txtunit" & k)
                txtunitDebit5.text = dsOutbound.Tables(0).Rows(0)("container_typeDebit5").ToString

                Dim txtquantityDebit5 As Object = d.ReportDefinition.ReportObjects("txtquantity" & k)
                txtquantityDebit5.text = FormatNumber(dsOutbound.Tables(0).Rows(0)("QuantityDebit5").ToString, 2)

                Dim txtUnitpriceDebit5 As Object = d.ReportDefinition.ReportObjects("txtUnitprice" & k)
                txtUnitpriceDebit5.text = FormatNumber(dsOutbound.Tables(0).Rows(0)("UnitpriceDebit5").ToString, 2)

                Dim txtpriceDebit5 As Object = d.ReportDefinition.ReportObjects("txtprice" & k)
                txtpriceDebit5.text = FormatNumber(dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit5").ToString, 2)

                Dim txtpricevndDebit5 As Object = d.ReportDefinition.ReportObjects("txtpricevnd" & k)
                txtpricevndDebit5.text = FormatNumber(CDbl(dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit5").ToString) * tigia(dsOutbound.Tables(0).Rows(0)("CurrencyDebit5").ToString, dsOutbound.Tables(0).Rows(0)("sailingdate").ToString), 2)

                If dsOutbound.Tables(0).Rows(0)("currencyDebit5").ToString = "USD" Then
                    tonggoc = tonggoc + dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit5").ToString
                Else
                    If dsOutbound.Tables(0).Rows(0)("currencyDebit5").ToString = "VND" Then
                        tongphi = tongphi + dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit5").ToString
                    Else
                        If dvtphinuocngoai <> "" And dvtphinuocngoai <> dsOutbound.Tables(0).Rows(0)("currencyDebit5").ToString Then manyCur = True
                        tongphinuocngoai = tongphinuocngoai + dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit5").ToString
                        phinuocngoaiVND = phinuocngoaiVND + CDbl(txtpricevndDebit5.Text)
                        dvtphinuocngoai = dsOutbound.Tables(0).Rows(0)("currencyDebit5").ToString
                    End If
                End If


                k = k + 1

            End If
            If dsOutbound.Tables(0).Rows(0)("quantityDebit6").ToString <> "" And dsOutbound.Tables(0).Rows(0)("CustomerIDDebit6").ToString = gOutboundCusID Then
                Dim txtitemDebit6 As Object = d.ReportDefinition.ReportObjects("txtitem" & k)
                txtitemDebit6.text = dsOutbound.Tables(0).Rows(0)("itemsDebit6").ToString

                strSQLSelect = " select * from charge where charge like  N'%" & Replace(dsOutbound.Tables(0).Rows(0)("itemsDebit6").ToString, "'", "''") & "%' "
                dsPhi = ReadDataSet(strSQLSelect)
                If dsPhi.Tables(0).Rows.Count > 0 Then

                    txtitemDebit6.text = dsPhi.Tables(0).Rows(0)("charge_code").ToString


                Else
                    txtitemDebit6.text = dsOutbound.Tables(0).Rows(0)("itemsDebit6").ToString
                End If

                Dim txtcurDebit6 As Object = d.ReportDefinition.ReportObjects("txtcur" & k)
                txtcurDebit6.text = dsOutbound.Tables(0).Rows(0)("currencyDebit6").ToString

                Dim txtunitDebit6 As Object = d.ReportDefinition.ReportObjects("txtunit" & k)
                txtunitDebit6.text = dsOutbound.Tables(0).Rows(0)("container_typeDebit6").ToString

                Dim txtquantityDebit6 As Object = d.ReportDefinition.ReportObjects("txtquantity" & k)
                txtquantityDebit6.text = FormatNumber(dsOutbound.Tables(0).Rows(0)("QuantityDebit6").ToString, 2)

                Dim txtUnitpriceDebit6 As Object = d.ReportDefinition.ReportObjects("txtUnitprice" & k)
                txtUnitpriceDebit6.text = FormatNumber(dsOutbound.Tables(0).Rows(0)("UnitpriceDebit6").ToString, 2)

                Dim txtpriceDebit6 As Object = d.ReportDefinition.ReportObjects("txtprice" & k)
                txtpriceDebit6.text = FormatNumber(dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit6").ToString, 2)

                Dim txtpricevndDebit6 As Object = d.ReportDefinition.ReportObjects("txtpricevnd" & k)
                txtpricevndDebit6.text = FormatNumber(CDbl(dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit6").ToString) * tigia(dsOutbound.Tables(0).Rows(0)("CurrencyDebit6").ToString, dsOutbound.Tables(0).Rows(0)("sailingdate").ToString), 2)

                If dsOutbound.Tables(0).Rows(0)("currencyDebit6").ToString = "USD" Then
                    tonggoc = tonggoc + dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit6").ToString
                Else
                    If dsOutbound.Tables(0).Rows(0)("currencyDebit6").ToString = "VND" Then
                        tongphi = tongphi + dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit6").ToString
                    Else
                        If dvtphinuocngoai <> "" And dvtphinuocngoai <> dsOutbound.Tables(0).Rows(0)("currencyDebit6").ToString Then manyCur = True
                        tongphinuocngoai = tongphinuocngoai + dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit6").ToString
                        phinuocngoaiVND = phinuocngoaiVND + CDbl(txtpricevndDebit6.Text)
                        dvtphinuocngoai = dsOutbound.Tables(0).Rows(0)("currencyDebit6").ToString
                    End If
                End If


                k = k + 1

            End If
            If dsOutbound.Tables(0).Rows(0)("quantityDebit7").ToString <> "" And dsOutbound.Tables(0).Rows(0)("CustomerIDDebit7").ToString = gOutboundCusID Then
                Dim txtitemDebit7 As Object = d.ReportDefinition.ReportObjects("txtitem" & k)
                txtitemDebit7.text = dsOutbound.Tables(0).Rows(0)("itemsDebit7").ToString

                strSQLSelect = " select * from charge where charge like  N'%" & Replace(dsOutbound.Tables(0).Rows(0)("itemsDebit7").ToString, "'", "''") & "%' "
                dsPhi = ReadDataSet(strSQLSelect)
                If dsPhi.Tables(0).Rows.Count > 0 Then

                    txtitemDebit7.text = dsPhi.Tables(0).Rows(0)("charge_code").ToString


                Else
                    txtitemDebit7.text = dsOutbound.Tables(0).Rows(0)("itemsDebit7").ToString
                End If

                Dim txtcurDebit7 As Object = d.ReportDefinition.ReportObjects("txtcur" & k)
                txtcurDebit7.text = dsOutbound.Tables(0).Rows(0)("currencyDebit7").ToString

                Dim txtunitDebit7 As Object = d.ReportDefinition.ReportObjects("txtunit" & k)
                txtunitDebit7.text = dsOutbound.Tables(0).Rows(0)("container_typeDebit7").ToString

                Dim txtquantityDebit7 As Object = d.ReportDefinition.ReportObjects("txtquantity" & k)
                txtquantityDebit7.text = FormatNumber(dsOutbound.Tables(0).Rows(0)("QuantityDebit7").ToString, 2)

                Dim txtUnitpriceDebit7 As Object = d.ReportDefinition.ReportObjects("txtUnitprice" & k)
                txtUnitpriceDebit7.text = FormatNumber(dsOutbound.Tables(0).Rows(0)("UnitpriceDebit7").ToString, 2)

                Dim txtpriceDebit7 As Object = d.ReportDefinition.ReportObjects("txtprice" & k)
                txtpriceDebit7.text = FormatNumber(dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit7").ToString, 2)

                Dim txtpricevndDebit7 As Object = d.ReportDefinition.ReportObjects("txtpricevnd" & k)
                txtpricevndDebit7.text = FormatNumber(CDbl(dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit7").ToString) * tigia(dsOutbound.Tables(0).Rows(0)("CurrencyDebit7").ToString, dsOutbound.Tables(0).Rows(0)("sailingdate").ToString), 2)

                If dsOutbound.Tables(0).Rows(0)("currencyDebit7").ToString = "USD" Then
                    tonggoc = tonggoc + dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit7").ToString
                Else
                    If dsOutbound.Tables(0).Rows(0)("currencyDebit7").ToString = "VND" Then
                        tongphi = tongphi + dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit7").ToString
                    Else
                        If dvtphinuocngoai <> "" And dvtphinuocngoai <> dsOutbound.Tables(0).Rows(0)("currencyDebit7").ToString Then manyCur = True
                        tongphinuocngoai = tongphinuocngoai + dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit7").ToString
                        phinuocngoaiVND = phinuocngoaiVND + CDbl(txtpricevndDebit7.Text)
                        dvtphinuocngoai = dsOutbound.Tables(0).Rows(0)("currencyDebit7").ToString
                    End If
                End If


                k = k + 1

            End If
            If dsOutbound.Tables(0).Rows(0)("quantityDebit8").ToString <> "" And dsOutbound.Tables(0).Rows(0)("CustomerIDDebit8").ToString = gOutboundCusID Then
                Dim txtitemDebit8 As Object = d.ReportDefinition.ReportObjects("txtitem" & k)
                txtitemDebit8.text = dsOutbound.Tables(0).Rows(0)("itemsDebit8").ToString

                strSQLSelect = " select * from charge where charge like  N'%" & Replace(dsOutbound.Tables(0).Rows(0)("itemsDebit8").ToString, "'", "''") & "%' "
                dsPhi = ReadDataSet(strSQLSelect)
                If dsPhi.Tables(0).Rows.Count > 0 Then

                    txtitemDebit8.text = dsPhi.Tables(0).Rows(0)("charge_code").ToString


                Else
                    txtitemDebit8.text = dsOutbound.Tables(0).Rows(0)("itemsDebit8").ToString
                End If

                Dim txtcurDebit8 As Object = d.ReportDefinition.ReportObjects("txtcur" & k)
                txtcurDebit8.text = dsOutbound.Tables(0).Rows(0)("currencyDebit8").ToString

                Dim txtunitDebit8 As Object = d.ReportDefinition.ReportObjects("txtunit" & k)
                txtunitDebit8.text = dsOutbound.Tables(0).Rows(0)("container_typeDebit8").ToString

                Dim txtquantityDebit8 As Object = d.ReportDefinition.ReportObjects("txtquantity" & k)
                txtquantityDebit8.text = FormatNumber(dsOutbound.Tables(0).Rows(0)("QuantityDebit8").ToString, 2)

                Dim txtUnitpriceDebit8 As Object = d.ReportDefinition.ReportObjects("txtUnitprice" & k)
                txtUnitpriceDebit8.text = FormatNumber(dsOutbound.Tables(0).Rows(0)("UnitpriceDebit8").ToString, 2)

                Dim txtpriceDebit8 As Object = d.ReportDefinition.ReportObjects("txtprice" & k)
                txtpriceDebit8.text = FormatNumber(dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit8").ToString, 2)

                Dim txtpricevndDebit8 As Object = d.ReportDefinition.ReportObjects("txtpricevnd" & k)
                txtpricevndDebit8.text = FormatNumber(CDbl(dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit8").ToString) * tigia(dsOutbound.Tables(0).Rows(0)("CurrencyDebit8").ToString, dsOutbound.Tables(0).Rows(0)("sailingdate").ToString), 2)

                If dsOutbound.Tables(0).Rows(0)("currencyDebit8").ToString = "USD" Then
                    tonggoc = tonggoc + dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit8").ToString
                Else
                    If dsOutbound.Tables(0).Rows(0)("currencyDebit8").ToString = "VND" Then
                        tongphi = tongphi + dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit8").ToString
                    Else
                        If dvtphinuocngoai <> "" And dvtphinuocngoai <> dsOutbound.Tables(0).Rows(0)("currencyDebit8").ToString Then manyCur = True
                        tongphinuocngoai = tongphinuocngoai + dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit8").ToString
                        phinuocngoaiVND = phinuocngoaiVND + CDbl(txtpricevndDebit8.Text)
                        dvtphinuocngoai = dsOutbound.Tables(0).Rows(0)("currencyDebit8").ToString
                    End If
                End If

                k = k + 1

            End If
            If dsOutbound.Tables(0).Rows(0)("quantityDebit9").ToString <> "" And dsOutbound.Tables(0).Rows(0)("CustomerIDDebit9").ToString = gOutboundCusID Then
                Dim txtitemDebit9 As Object = d.ReportDefinition.ReportObjects("txtitem" & k)
                txtitemDebit9.text = dsOutbound.Tables(0).Rows(0)("itemsDebit9").ToString

                strSQLSelect = " select * from charge where charge like  N'%" & Replace(dsOutbound.Tables(0).Rows(0)("itemsDebit9").ToString, "'", "''") & "%' "
                dsPhi = ReadDataSet(strSQLSelect)
                If dsPhi.Tables(0).Rows.Count > 0 Then

                    txtitemDebit9.text = dsPhi.Tables(0).Rows(0)("charge_code").ToString


                Else
                    txtitemDebit9.text = dsOutbound.Tables(0).Rows(0)("itemsDebit9").ToString
                End If

                Dim txtcurDebit9 As Object = d.ReportDefinition.ReportObjects("txtcur" & k)
                txtcurDebit9.text = dsOutbound.Tables(0).Rows(0)("currencyDebit9").ToString

                Dim txtunitDebit9 As Object = d.ReportDefinition.ReportObjects("txtunit" & k)
                txtunitDebit9.text = dsOutbound.Tables(0).Rows(0)("container_typeDebit9").ToString

                Dim txtquantityDebit9 As Object = d.ReportDefinition.ReportObjects("txtquantity" & k)
                txtquantityDebit9.text = FormatNumber(dsOutbound.Tables(0).Rows(0)("QuantityDebit9").ToString, 2)

                Dim txtUnitpriceDebit9 As Object = d.ReportDefinition.ReportObjects("txtUnitprice" & k)
                txtUnitpriceDebit9.text = FormatNumber(dsOutbound.Tables(0).Rows(0)("UnitpriceDebit9").ToString, 2)

                Dim txtpriceDebit9 As Object = d.ReportDefinition.ReportObjects("txtprice" & k)
                txtpriceDebit9.text = FormatNumber(dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit9").ToString, 2)

                Dim txtpricevndDebit9 As Object = d.ReportDefinition.ReportObjects("txtpricevnd" & k)
                txtpricevndDebit9.text = FormatNumber(CDbl(dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit9").ToString) * tigia(dsOutbound.Tables(0).Rows(0)("CurrencyDebit9").ToString, dsOutbound.Tables(0).Rows(0)("sailingdate").ToString), 2)

                If dsOutbound.Tables(0).Rows(0)("currencyDebit9").ToString = "USD" Then
                    tonggoc = tonggoc + dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit9").ToString
                Else
                    If dsOutbound.Tables(0).Rows(0)("currencyDebit9").ToString = "VND" Then
                        tongphi = tongphi + dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit9").ToString
                    Else
                        If dvtphinuocngoai <> "" And dvtphinuocngoai <> dsOutbound.Tables(0).Rows(0)("currencyDebit9").ToString Then manyCur = True
                        tongphinuocngoai = tongphinuocngoai + dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit9").ToString
                        phinuocngoaiVND = phinuocngoaiVND + CDbl(txtpricevndDebit9.Text)
                        dvtphinuocngoai = dsOutbound.Tables(0).Rows(0)("currencyDebit9").ToString
                    End If
                End If


                k = k + 1

            End If
            ' Slot 10 is the last one read, so at most ten charge lines are written and k ends at
            ' one past the number of printed slots.
            If dsOutbound.Tables(0).Rows(0)("quantityDebit10").ToString <> "" And dsOutbound.Tables(0).Rows(0)("CustomerIDDebit10").ToString = gOutboundCusID Then
                Dim txtitemDebit10 As Object = d.ReportDefinition.ReportObjects("txtitem" & k)
                txtitemDebit10.text = dsOutbound.Tables(0).Rows(0)("itemsDebit10").ToString

                strSQLSelect = " select * from charge where charge like  N'%" & Replace(dsOutbound.Tables(0).Rows(0)("itemsDebit10").ToString, "'", "''") & "%' "
                dsPhi = ReadDataSet(strSQLSelect)
                If dsPhi.Tables(0).Rows.Count > 0 Then

                    txtitemDebit10.text = dsPhi.Tables(0).Rows(0)("charge_code").ToString


                Else
                    txtitemDebit10.text = dsOutbound.Tables(0).Rows(0)("itemsDebit10").ToString
                End If

                Dim txtcurDebit10 As Object = d.ReportDefinition.ReportObjects("txtcur" & k)
                txtcurDebit10.text = dsOutbound.Tables(0).Rows(0)("currencyDebit10").ToString

                Dim txtunitDebit10 As Object = d.ReportDefinition.ReportObjects("txtunit" & k)
                txtunitDebit10.text = dsOutbound.Tables(0).Rows(0)("container_typeDebit10").ToString

                Dim txtquantityDebit10 As Object = d.ReportDefinition.ReportObjects("txtquantity" & k)

                txtquantityDebit10.text = FormatNumber(dsOutbound.Tables(0).Rows(0)("QuantityDebit10").ToString, 2)

                Dim txtUnitpriceDebit10 As Object = d.ReportDefinition.ReportObjects("txtUnitprice" & k)
                txtUnitpriceDebit10.text = FormatNumber(dsOutbound.Tables(0).Rows(0)("UnitpriceDebit10").ToString, 2)

                Dim txtpriceDebit10 As Object = d.ReportDefinition.ReportObjects("txtprice" & k)
                txtpriceDebit10.text = FormatNumber(dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit10").ToString, 2)

                Dim txtpricevndDebit10 As Object = d.ReportDefinition.ReportObjects("txtpricevnd" & k)
                txtpricevndDebit10.text = FormatNumber(CDbl(dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit10").ToString) * tigia(dsOutbound.Tables(0).Rows(0)("CurrencyDebit10").ToString, dsOutbound.Tables(0).Rows(0)("sailingdate").ToString), 2)

                If dsOutbound.Tables(0).Rows(0)("currencyDebit10").ToString = "USD" Then
                    tonggoc = tonggoc + dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit10").ToString
                Else
                    If dsOutbound.Tables(0).Rows(0)("currencyDebit10").ToString = "VND" Then
                        tongphi = tongphi + dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit10").ToString
                    Else
                        If dvtphinuocngoai <> "" And dvtphinuocngoai <> dsOutbound.Tables(0).Rows(0)("currencyDebit10").ToString Then manyCur = True
                        tongphinuocngoai = tongphinuocngoai + dsOutbound.Tables(0).Rows(0)("pricetruocthueDebit10").ToString
                        phinuocngoaiVND = phinuocngoaiVND + CDbl(txtpricevndDebit10.Text)
                        dvtphinuocngoai = dsOutbound.Tables(0).Rows(0)("currencyDebit10").ToString
                    End If
                End If


                k = k + 1

            End If

        End If
        ' Amounts in different other currencies are not added together: their total is then the
        ' sum of their VND amounts, labelled VND.
        If manyCur Then
            tongphinuocngoai = phinuocngoaiVND
            dvtphinuocngoai = "VND"
        End If

        Dim txtsayusd As Object = d.ReportDefinition.ReportObjects("txtsayusd")
        Dim txtsayVND As Object = d.ReportDefinition.ReportObjects("txtsayVND")
        Dim totalUSDVND As Object = d.ReportDefinition.ReportObjects("totalUSDVND")
        Dim totalUSDVND1 As Object = d.ReportDefinition.ReportObjects("totalUSDVND1")


        ' The first total line lists the three buckets in their own units: VND from tongphi, USD
        ' from tonggoc, and the third bucket labelled with dvtphinuocngoai, which is empty when no
        ' slot used another code and VND when several did.
        totalUSDVND.text = "Total Amount:   VND " & FormatNumber(tongphi, 2) & "  USD " & FormatNumber(tonggoc, 2) & "  " & dvtphinuocngoai & " " & FormatNumber(tongphinuocngoai, 2)

        ' The sub total line converts each bucket with tigia at the row's sailingdate; when
        ' manyCur relabelled the third bucket as VND, that sum goes through tigia for VND.
        totalUSDVND1.text = "Sub Total:   VND " & FormatNumber(tongphi, 2) & "  VND " & FormatNumber(tonggoc * tigia("USD", dsOutbound.Tables(0).Rows(0)("sailingdate").ToString), 2) & "  VND " & FormatNumber(tongphinuocngoai * tigia(dvtphinuocngoai, dsOutbound.Tables(0).Rows(0)("sailingdate").ToString), 2)

        ' tien is tongphi plus the two converted buckets. If tigia returned 25000 for USD, 500000
        ' VND plus 100 USD would give 3,000,000 before any third bucket; tongcong shows it rounded
        ' to whole units.
        Dim tien As Double = tongphi + tonggoc * tigia("USD", dsOutbound.Tables(0).Rows(0)("sailingdate").ToString) + tongphinuocngoai * tigia(dvtphinuocngoai, dsOutbound.Tables(0).Rows(0)("sailingdate").ToString)
        Dim tongcong As Object = d.ReportDefinition.ReportObjects("tongcong")
        tongcong.text = FormatNumber(tien, 0).ToString

        ' txtsayusd receives the VND wording of tien, the same figure shown in tongcong.
        txtsayusd.text = VNumberToWord(CDbl(tien), "VND")

        Dim kLine As String

        ' txtphi's current text is split on CR, LF characters are removed, and each line is padded
        ' with single spaces up to txtphi.Width \ 10; with a width of 4000 a 25-character line
        ' gets 376 spaces. kLine starts as Nothing, which VB concatenation treats as empty.
        Dim InvoiceRemarks() As String = Split(txtphi.text, vbCr)

        For i = 0 To InvoiceRemarks.Length - 1
            kLine = kLine & InvoiceRemarks(i).Replace(vbLf, "")
            For j As Integer = InvoiceRemarks(i).Length To txtphi.Width \ 10
                kLine = kLine & " "
            Next
        Next

        txtphi.Text = kLine


        ' The print date comes from dtpPrintdate on frmInBoundRemarks and is split into three
        ' plain numbers, so the fifth month prints as 5 with no leading zero.
        Dim theDatePrint As Date = frmInBoundRemarks.dtpPrintdate.Value

        Dim Day As TextObject = CType(d.ReportDefinition.ReportObjects("Day"), TextObject)
        Day.Text = theDatePrint.Day

        Dim Month As TextObject = CType(d.ReportDefinition.ReportObjects("Month"), TextObject)
        Month.Text = theDatePrint.Month

        Dim Year As TextObject = CType(d.ReportDefinition.ReportObjects("Year"), TextObject)


        Year.Text = theDatePrint.Year


        ' Unlike PrintRpt, which goes through ShowReport, this routine binds the document directly
        ' through ReportSource.
        CrystalReportViewer1.ReportSource = d

        ' Same margin rule as PrintRpt: only flag 1 applies the global margins, and orientation
        ' again follows frmMain's portrait menu item.
        If flag = 1 Then
            Dim margins As Object = d.PrintOptions.PageMargins
            With margins
                .topMargin = gTopM
                .bottomMargin = gBottomM
                .leftMargin = gLeftM
                .rightMargin = gRightM
            End With
            d.PrintOptions.ApplyPageMargins(margins)
        End If

        If frmMain.mnuReportOrientationPortrait.Checked = True Then
            d.PrintOptions.PaperOrientation = PaperOrientation.Portrait
        Else
            d.PrintOptions.PaperOrientation = PaperOrientation.Landscape
        End If

        d.Refresh()
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.Show()
        ' Exit Sub keeps the normal path from running into the L0 error block below.
        Exit Sub
L0:
        Me.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' On load the form hides itself when frmInBoundRemarks reports more than one bill; PrintRpt
    ''' runs in both cases and fills the viewer.
    ''' </summary>
    Private Sub frmRptArrival_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        If frmInBoundRemarks.CountBill > 1 Then Me.Hide()
        PrintRpt()
    End Sub

    Private Sub cmdprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ComboBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Toggling the checkbox rebuilds through PrintRpt, which re-runs the customer and
    ''' courierdocument queries and loads a new ReportDocument, so each run starts from the
    ''' template.
    ''' </summary>
    Private Sub chkAttachDescription_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAttachDescription.CheckedChanged
        PrintRpt()
    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub

    ''' <summary>
    ''' Refresh re-runs PrintRpt, picking up any change to the date boxes on frmCourierDocumnet or
    ''' to the customer data since the last build.
    ''' </summary>
    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        PrintRpt()
    End Sub
End Class

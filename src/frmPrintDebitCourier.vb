' Builds Crystal Reports debit documents in memory and shows them in CrystalReportViewer1: a
' courier statement for one customer over a date range, and a note for one shipment that lists
' charge slots in several currencies. Four Query methods each open their own SqlConnection, fill a
' form-level table (customer, bill of lading, Outbound cargo or Outbound remarks) and close the
' connection again, and the print routines then read row 0 of those tables. Which records are read
' depends on globals such as gCourierCusID, gOutboundID, gOutboundCusID and gBillNoInBound. It
' also depends on controls of frmCourierDocumnet, frmOutbound, frmInBoundRemarks and frmMain, and
' all of these must hold values before a print routine runs. Each routine loads an .rpt from the
' startup folder and writes text into its objects by name. It then sets margins when flag is 1 and
' the orientation from the main menu, and refreshes the viewer.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.Office.Interop

''' <summary>
''' Shows courier debit notes in the Crystal viewer. PrintRpt builds the date-range statement for
''' one customer and runs on load, on refresh and when the description box changes. PrintRpt_tigia
''' builds the per-shipment note with charges in several currencies.
''' </summary>
Public Class frmPrintDebitCourier
    ''' <summary>
    ''' Vessel and VoyAge identify the sailing that CheckLCLCargo searches. The query matches other
    ''' bills on exactly these two values, with single quotes doubled.
    ''' </summary>
    Dim Vessel As String
    Dim VoyAge As String
    ''' <summary>
    ''' Filled by QueryCustomerInfo and read only at row 0 by both print routines, which check
    ''' Rows.Count first. It stays Nothing until the first customer query reaches its Fill.
    ''' </summary>
    Public oTableCustomerInfo As DataTable
    ''' <summary>
    ''' Replaced on each QueryRemark call by the table of a new local DataSet. PrintRpt_tigia reads
    ''' ETA and CY_CFS_ITEM from its first row.
    ''' </summary>
    Public oTableremarks As DataTable
    ''' <summary>
    ''' This DataSet lives as long as the form, so the table named BillOfLadingList is created by
    ''' the first Fill and reused by later ones. QueryCustomerInfo empties it through
    ''' oTableCustomerInfo before each fill.
    ''' </summary>
    Public dsCustomerInfo As New DataSet
    Public oTableBillOfLading As DataTable
    ''' <summary>
    ''' Same arrangement as dsCustomerInfo, used by QueryBillOfLading. The table name
    ''' BillOfLadingList recurs across the three form-level DataSets, but each DataSet holds its own
    ''' table under that name.
    ''' </summary>
    Public dsBillOfLading As New DataSet
    Public oTableCargoInfo As DataTable
    ''' <summary>
    ''' Used by QueryCargo. PrintRpt_tigia reads the package, weight, volume, container and seal
    ''' slots 1 to 9 from the first row of its table.
    ''' </summary>
    Public dsCargoInfo As New DataSet
    ''' <summary>
    ''' Read by both print routines: when it equals 1, they replace the report's page margins with
    ''' gTopM, gBottomM, gLeftM and gRightM. Because it is Public, it can be set on the form object
    ''' before Load runs PrintRpt.
    ''' </summary>
    Public flag As Integer
    Private oTableCountContainerType As New DataTable
    Private Const strBillOfLadingSelect As String = "SELECT BillOfLadingIB.BLIB_Id as BillOfLadingId,BillOfLadingIB.BLIB_NO ,  Vessel as OCeanVessel,VoyAge,POR,REF, PoL,DEST,ICDPort, PoD, Del, DESCRIPTIONFORSHIPPER, DESCRIPTIONOFGOODS,MARKS,CY_CFS_ITEM, BL_TYPE "
    Private Const strCargo As String = "Select Container.CONTAINER_NO,Seal,Container.CTN_SIZE_TYPE,Amount,Kind,RECEIVEDATE,Note,Meas,MeasUnit,GROSSWEIGHT,GROSSUNIT "
    Private Const strCustomerInfo As String = "Select Shipper,     Consignee,   Notify  "
    ''' <summary>
    ''' Both arguments are ignored. The query always selects the active customer gCourierCusID, with
    ''' single quotes doubled.
    ''' </summary>
    Private Function MakeQueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        ' On any error the handler shows a message and leaves through PROC_EXIT, so the function
        ' then returns Nothing instead of a query.
        On Error GoTo PROC_ERR
        Dim strQuery As String = " select * "
        strQuery &= " FROM customer "
        strQuery &= "  "
        strQuery &= "  "
        strQuery &= "WHERE "
        ' The WHERE clause is finished and returned here, so the lines below run only on the error
        ' path. A customer ID with no Continued=1 row gives an empty table, and PrintRpt then
        ' leaves the customer fields as the report file holds them.
        Return strQuery & " customer_id= '" & Replace(gCourierCusID, "'", "''") & "' And Continued=1"
PROC_EXIT:
        Exit Function
PROC_ERR:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
        GoTo PROC_EXIT
    End Function
    ''' <summary>
    ''' Runs the customer query on a new SqlConnection and leaves the result in oTableCustomerInfo.
    ''' argCriteria and index are passed on to MakeQueryCustomerInfo, which builds the same text
    ''' whatever they hold.
    ''' </summary>
    Private Sub QueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo PROC_ERR
        Dim strQuery As String
        Dim oConn As New SqlClient.SqlConnection(strconnDG)
        Dim oDataset As New DataSet
        ' IsNothing is True only for Nothing, so callers that pass "" take the second branch. Here
        ' both branches produce the same query.
        If IsNothing(argCriteria) Then
            strQuery = MakeQueryCustomerInfo()
        Else
            strQuery = MakeQueryCustomerInfo(argCriteria, index)
        End If
        Dim oCommand As New SqlClient.SqlCommand(strQuery, oConn)
        Dim oDataAdapter As New SqlClient.SqlDataAdapter(oCommand)
        Me.Cursor = Cursors.WaitCursor
        ' The connection opens before the old rows are cleared. If Open fails, control jumps to
        ' PROC_ERR and the previous customer rows remain in the table for the caller.
        oConn.Open()
        ' dsCustomerInfo lives on the form and Fill appends to its table, so the old rows are
        ' cleared first to keep one set per call.
        If Not IsNothing(oTableCustomerInfo) Then
            oTableCustomerInfo.Clear()
        End If

        oDataAdapter.Fill(dsCustomerInfo, "BillOfLadingList")
        ' Tables(0) is the BillOfLadingList table, the only table this DataSet is filled with, so
        ' the field and the DataSet keep pointing at the same object between calls.
        oTableCustomerInfo = dsCustomerInfo.Tables(0)
        Me.Cursor = Cursors.Default

PROC_EXIT:
        ' PROC_ERR jumps back here, so the connection is closed on both the normal and the error
        ' path. Calling Close on a connection that never opened is allowed.
        If oConn IsNot Nothing Then oConn.Close()
        Exit Sub
PROC_ERR:
        ' The error is reported and not raised again, so the caller carries on with whatever the
        ' table holds at that point.
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
        GoTo PROC_EXIT
    End Sub
    Private Function MakeQueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo PROC_ERR
PROC_EXIT:
        Exit Function
PROC_ERR:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
        GoTo PROC_EXIT
    End Function
    ''' <summary>
    ''' Fills oTableBillOfLading with the text MakeQueryBillOfLading returns, using the same
    ''' connect, clear, fill and close steps as QueryCustomerInfo. PrintRpt_tigia reads REF, the MBL
    ''' and HBL numbers, vessel, ports, DESCRIPTION and other fields from its first row.
    ''' </summary>
    Private Sub QueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo PROC_ERR
        Dim strQuery As String
        Dim oConn As New SqlClient.SqlConnection(strconnDG)
        Dim oDataset As New DataSet
        If IsNothing(argCriteria) Then
            strQuery = MakeQueryBillOfLading()
        Else
            strQuery = MakeQueryBillOfLading(argCriteria, index)
        End If
        Dim oCommand As New SqlClient.SqlCommand(strQuery, oConn)
        Dim oDataAdapter As New SqlClient.SqlDataAdapter(oCommand)
        Me.Cursor = Cursors.WaitCursor
        oConn.Open()
        ' Same as for the customer table: the form-level dataset is cleared first so rows do not
        ' pile up across calls.
        If Not IsNothing(oTableBillOfLading) Then
            oTableBillOfLading.Clear()
        End If

        ' Fill writes into the form-level dsBillOfLading, so oTableBillOfLading and the DataSet's
        ' first table stay one object between calls.
        oDataAdapter.Fill(dsBillOfLading, "BillOfLadingList")
        oTableBillOfLading = dsBillOfLading.Tables(0)
        Me.Cursor = Cursors.Default

PROC_EXIT:
        If oConn IsNot Nothing Then oConn.Close()
        Exit Sub
PROC_ERR:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
        GoTo PROC_EXIT
    End Sub
    ''' <summary>
    ''' Returns a select over Outbound for the rows whose BLOB_ID is gOutboundID, with single quotes
    ''' doubled. index plays no part in the text.
    ''' </summary>
    Private Function MakeQueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo PROC_ERR
        Dim strQuery As String = " select * from Outbound "
        ' The BLOB_ID condition comes first so any extra criteria follow it. VB's And below
        ' evaluates both sides, and a Nothing string compares equal to "", so both Nothing and ""
        ' return this text unchanged.
        strQuery = strQuery & "WHERE (BLOB_ID = '" & Replace(gOutboundID, "'", "''") & "') "
        ' argCriteria is appended as is after the BLOB_ID condition, so it must begin with its own
        ' connector such as " AND ".
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            Return strQuery & argCriteria
        Else
            Return strQuery
        End If
PROC_EXIT:
        Exit Function
PROC_ERR:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
        GoTo PROC_EXIT
    End Function
    ''' <summary>
    ''' Loads the Outbound row for gOutboundID into oTableCargoInfo with no Continued filter, while
    ''' QueryRemark reads the same table with Continued=1.
    ''' </summary>
    Private Sub QueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo PROC_ERR
        Dim strQuery As String
        Dim oConn As New SqlClient.SqlConnection(strconnDG)
        Dim oDataset As New DataSet
        ' The shown callers pass "", so MakeQueryCargo receives an empty argCriteria and returns
        ' the bare BLOB_ID query.
        If IsNothing(argCriteria) Then
            strQuery = MakeQueryCargo()
        Else
            strQuery = MakeQueryCargo(argCriteria, index)
        End If
        Dim oCommand As New SqlClient.SqlCommand(strQuery, oConn)
        Dim oDataAdapter As New SqlClient.SqlDataAdapter(oCommand)
        Me.Cursor = Cursors.WaitCursor
        ' SqlDataAdapter.Fill would open a closed connection by itself. Opening it first keeps it
        ' open until PROC_EXIT closes it.
        oConn.Open()
        ' Same as for the customer table: the form-level dataset is cleared first so rows do not
        ' pile up across calls.
        If Not IsNothing(oTableCargoInfo) Then
            oTableCargoInfo.Clear()
        End If

        ' The cargo rows go into the form-level dsCargoInfo under the same table name the other
        ' two Query methods use, each in its own DataSet.
        oDataAdapter.Fill(dsCargoInfo, "BillOfLadingList")
        oTableCargoInfo = dsCargoInfo.Tables(0)
        Me.Cursor = Cursors.Default

PROC_EXIT:
        If oConn IsNot Nothing Then oConn.Close()
        Exit Sub
PROC_ERR:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
        GoTo PROC_EXIT
    End Sub
    ''' <summary>
    ''' Reads the Outbound row for gOutboundID into oTableremarks, but only if it still has
    ''' Continued=1. A row whose Continued is not 1 therefore reaches oTableCargoInfo but not this
    ''' table, and PrintRpt_tigia then leaves the arrival, pickup and payment objects as the report
    ''' file holds them.
    ''' </summary>
    Private Sub QueryRemark(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo PROC_ERR
        Dim strQuery As String
        Dim oConn As New SqlClient.SqlConnection(strconnDG)
        Dim oDataset As New DataSet
        strQuery = "SELECT * "

        strQuery &= "FROM Outbound "


        ' gOutboundID has its single quotes doubled before it is placed inside the literal.
        strQuery &= "WHERE BLOB_id = '" & Replace(gOutboundID, "'", "''") & "' And Continued=1"

        ' The command and adapter are built on the unopened connection, and nothing runs against
        ' the server until Fill.
        Dim oCommand As New SqlClient.SqlCommand(strQuery, oConn)
        Dim oDataAdapter As New SqlClient.SqlDataAdapter(oCommand)
        Me.Cursor = Cursors.WaitCursor
        oConn.Open()
        ' Clearing the previous table empties it for any other reference that still holds it. The
        ' field then points at the new table that the Fill below builds.
        If Not IsNothing(oTableremarks) Then
            oTableremarks.Clear()
        End If

        ' This fills a new local DataSet, so each call gets a fresh table.
        oDataAdapter.Fill(oDataset, "remarks")
        oTableremarks = oDataset.Tables(0)
        Me.Cursor = Cursors.Default

PROC_EXIT:
        ' As in the other Query methods, the error handler comes back here so the connection is
        ' closed.
        If oConn IsNot Nothing Then oConn.Close()
        Exit Sub
PROC_ERR:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
        GoTo PROC_EXIT
    End Sub
    Sub QueryCountContainer()

        Try

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when another bill on the same Vessel and VoyAge shares a container with
    ''' gBillNoInBound, and gBillNoInBound itself has no Freight_Charge_IB rows. A failed query
    ''' shows a message and returns False.
    ''' </summary>
    Function CheckLCLCargo() As Boolean
        Try
            Dim strQuery As String
            ' Top 1 is enough, since the result depends only on whether any row exists.
            strQuery = "select Top 1 Container_No "
            strQuery &= " From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strQuery &= " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID)"
            ' Candidates are containers on bills of the same Vessel and VoyAge other than
            ' gBillNoInBound, whose cargo link has CargoIB.Continued=1.
            strQuery &= " Where Vessel='" & Replace(Vessel, "'", "''") & "' And VoyAge='" & Replace(VoyAge, "'", "''") & "' And CargoIB.Continued=1 And BLIB_NO <>'" & Replace(gBillNoInBound, "'", "''") & "'"
            ' The IN list holds the containers of gBillNoInBound itself. A candidate survives only
            ' if the same container number appears on both bills.
            strQuery &= " And Container_No In "
            strQuery &= "(Select Container_No From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strQuery &= " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID) Where BLIB_NO='" & Replace(gBillNoInBound, "'", "''") & "' And CargoIB.continued=1) "
            ' This count does not depend on the outer row, so it keeps either every candidate or
            ' none. The WHERE tests BLIB_No from the joined bill table, so only freight rows that
            ' match a bill count. Example: two Freight_Charge_IB rows for gBillNoInBound give a
            ' count of 2, the query returns nothing, and the function returns False.
            strQuery &= " And (select count(*) from (Freight_Charge_IB LEFT JOIN BillOfLadingIB On Freight_Charge_IB.BLIB_ID=BillOfLadingIB.BLIB_ID) Where BLIB_No='" & Replace(gBillNoInBound, "'", "''") & "')=0"
            Dim oTable As New DataTable
            ' ReadTable runs the text and returns its rows. The New DataTable on the line above is
            ' replaced by that result.
            oTable = ReadTable(strQuery)
            ' No row means that no other bill on the sailing shares a container with this bill, or
            ' that the bill already has freight rows.
            If oTable.Rows.Count = 0 Then Return False
            Return True
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Builds the courier statement for gCourierCusID over the dates typed on frmCourierDocumnet.
    ''' It fills the customer header, one line per document, totals in USD and VND and amounts in
    ''' words, then sets margins and orientation. Any exception closes this form and shows the
    ''' message.
    ''' </summary>
    Sub PrintRpt()
        Try
            Dim ds As New DataSet
            ' The customer query runs first because the header block reads oTableCustomerInfo.
            ' QueryCustomerInfo shows its own errors, so they do not reach the Catch here.
            Call QueryCustomerInfo("", 1, 0)
            Dim r As CrystalDecisions.CrystalReports.Engine.ReportDocument
            Dim strrpt As String
            r = New ReportDocument
            Dim sqlstr, reportPath As String
            ' KHACHHANGID is matched against the same gCourierCusID that the customer query used,
            ' so the header and the lines describe one customer. CDate reads TextBox2 and TextBox3
            ' in the current culture, so a date that will not parse throws and the form closes.
            sqlstr = "select * from courierdocument where checkprint='1' and KHACHHANGID='" & Replace(gCourierCusID, "'", "''") & "' "
            ' Only documents with checkprint '1' for the selected customer are listed, with ngayps
            ' between the two dates inclusive. They are sorted by ngayps as a date rather than as
            ' text. The dates go into the SQL as yyyyMMdd, which the server reads in any culture.
            sqlstr &= "AND convert(datetime,ngayps) between '" & CDate(frmCourierDocumnet.TextBox2.Text).Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & CDate(frmCourierDocumnet.TextBox3.Text).Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' order by convert(datetime,ngayps) "
            ' ds.Tables(0) is read below without a check, so ReadDataSet must return at least one
            ' table even when no document matches.
            ds = ReadDataSet(sqlstr)
            ' The template is picked by row count because each row is written into its own
            ' numbered objects. Up to 20 rows use ReportDebitCourier, 21 to 34 use
            ' ReportDebitCourier34, and 35 to 60 use ReportDebitCourier60. Each template must hold
            ' date1, hawb1, org1 and the rest up to its upper bound.
            If ds.Tables(0).Rows.Count <= 20 Then
                strrpt = "ReportDebitCourier"
            Else
                If ds.Tables(0).Rows.Count > 20 And ds.Tables(0).Rows.Count <= 34 Then
                    strrpt = "ReportDebitCourier34"
                Else
                    If ds.Tables(0).Rows.Count > 34 And ds.Tables(0).Rows.Count <= 60 Then
                        strrpt = "ReportDebitCourier60"


                    End If
                End If
            End If


            ' With more than 60 rows no branch above assigns strrpt. It then concatenates as an
            ' empty string, and the check below looks for a file named .rpt in the startup folder.
            reportPath = Application.StartupPath & "\" & strrpt & ".rpt"
            ' The .rpt must sit in Application.StartupPath. If it is absent, the user sees the
            ' full path and the viewer keeps whatever it showed before.
            If Not System.IO.File.Exists(reportPath) Then
                DisplayMessage(True, "Không có file Report:" & vbCrLf & reportPath, "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            ' Each call creates a new ReportDocument and loads the file from disk again, so every
            ' run starts from the file's own texts.
            r.Load(reportPath)

            ' phuphi is the customer's own fuel surcharge and only feeds the TXtphuphi text. The
            ' totals below use each document's phuphidebit instead.
            Dim phuphi As Double

            With r

                Dim textdate As CrystalDecisions.CrystalReports.Engine.TextObject
                ' Report objects are looked up by name, so every name used below must exist in the
                ' loaded file. A missing one throws and ends in the Catch that closes the form.
                textdate = .ReportDefinition.ReportObjects.Item("txtngay")
                ' Removing "12:00:00 AM" strips the time only where the culture writes midnight
                ' that way. Other cultures keep their time text.
                textdate.Text = CDate(uniqueidentifier.Getdate()).Date.ToString.Replace("12:00:00 AM", "")

                phuphi = 0

                ' Customer fields are filled only when the customer query found a row. Otherwise
                ' the template's text stays.
                If oTableCustomerInfo.Rows.Count > 0 Then
                    Dim textBL As CrystalDecisions.CrystalReports.Engine.TextObject

                    ' customer_code goes to txtcodecus. Every column read from the customer row
                    ' must exist in the customer table, or the lookup throws.
                    textBL = r.ReportDefinition.ReportObjects.Item("txtcodecus")
                    textBL.Text = oTableCustomerInfo.Rows(0)("customer_code").ToString

                    Dim ClascusText As CrystalDecisions.CrystalReports.Engine.TextObject

                    ' Although the object is named Consignee_1, this block prints the customer's
                    ' company and address.
                    ClascusText = .ReportDefinition.ReportObjects.Item("Consignee_1")

                    ' The array gets one entry per carriage-return line. The vbCr joining company
                    ' and address makes the address start in an entry of its own.
                    Dim arrListConsignee() As String
                    Dim ClasCus As String = ""

                    ' Company and address become one list of lines split on carriage returns.
                    ' Stray line feeds become spaces so they do not break a line a second time.
                    arrListConsignee = Split(oTableCustomerInfo.Rows(0)("company").ToString & vbCr & oTableCustomerInfo.Rows(0)("address").ToString, vbCr)
                    ' Each length is taken before the line feeds become spaces, and the
                    ' replacement keeps the count because one character replaces one. A line
                    ' longer than Width \ 10 characters gets no padding.
                    For i As Integer = 0 To arrListConsignee.Length - 1
                        ClasCus = ClasCus & arrListConsignee(i).Replace(vbLf, " ")
                        ' Each line is padded with spaces up to Width \ 10 characters so that, as
                        ' the text object wraps, the next source line starts on a new row.
                        ' Example: a width of 3000 pads a 40-character line with 261 spaces.
                        For spaces As Integer = arrListConsignee(i).Length To ClascusText.Width \ 10
                            ClasCus = ClasCus & " "
                        Next
                    Next i
                    ClascusText.Text = ClasCus

                    Try
                        ' A missing or non-numeric surcharge prints as 0 and does not stop the
                        ' report.
                        phuphi = oTableCustomerInfo.Rows(0)("phuphicourier").ToString
                    Catch ex As Exception
                        phuphi = 0
                    End Try
                    ' TXtphuphi and the later objects are held as Object, so .text is resolved at
                    ' run time and a wrong property name fails only when the line runs.
                    Dim txtphuphi As Object = .ReportDefinition.ReportObjects("TXtphuphi")
                    txtphuphi.text = "Fuel Surcharge is : " & phuphi.ToString

                    Dim txtpaymentterm As Object = .ReportDefinition.ReportObjects("txtpaymentterm")
                    ' hancongno fills the payment term and Remarks_sale the note line, both as
                    ' stored text.
                    txtpaymentterm.text = oTableCustomerInfo.Rows(0)("hancongno").ToString
                    Dim txtghichu As Object = .ReportDefinition.ReportObjects("txtghichu")
                    txtghichu.text = "Note : " & oTableCustomerInfo.Rows(0)("Remarks_sale").ToString

                End If


                ' ct numbers the report objects from 1 and moves on once per data row, so data row
                ' i is written into the objects suffixed i + 1, in query order.
                Dim ct As Integer = 1
                ' Four running sums start at 0: tong for freight cuocdebit, tongphuphi for
                ' phuphidebit, tongvat for freight VAT and phuPhicong for surcharge VAT. With no
                ' documents they all stay 0, and every total prints 0.00.
                Dim tong As Double = 0
                Dim tongphuphi As Double = 0
                Dim tongvat As Double = 0
                Dim phuPhicong As Double = 0
                If ds.Tables(0).Rows.Count > 0 Then
                    For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                        ' Some object prefixes are short: w takes the charged weight, d the mahang
                        ' code and a the freight.
                        Dim date1 As Object = .ReportDefinition.ReportObjects("date" & ct.ToString)
                        Dim hawb As Object = .ReportDefinition.ReportObjects("hawb" & ct.ToString)
                        Dim org As Object = .ReportDefinition.ReportObjects("org" & ct.ToString)
                        Dim des As Object = .ReportDefinition.ReportObjects("des" & ct.ToString)
                        Dim items As Object = .ReportDefinition.ReportObjects("items" & ct.ToString)
                        Dim w As Object = .ReportDefinition.ReportObjects("w" & ct.ToString)
                        Dim unit As Object = .ReportDefinition.ReportObjects("d" & ct.ToString)
                        Dim amount As Object = .ReportDefinition.ReportObjects("a" & ct.ToString)
                        ' ngayps prints as stored, while the query compares and sorts it after
                        ' converting it to datetime.
                        date1.text = ds.Tables(0).Rows(i)("ngayps").ToString
                        ' hawb, noidi and noiden go into the hawb, org and des objects as stored
                        ' text, and sokien goes into items unformatted.
                        hawb.text = ds.Tables(0).Rows(i)("hawb").ToString
                        org.text = ds.Tables(0).Rows(i)("noidi").ToString
                        des.text = ds.Tables(0).Rows(i)("noiden").ToString
                        items.text = ds.Tables(0).Rows(i)("sokien").ToString
                        Dim trongluong, trongluongQD As Double
                        Dim ktcbang As Double
                        ktcbang = 0
                        Try
                            ' The cell goes through ToString and an implicit conversion to Double,
                            ' so a blank or DBNull cell throws and is caught as 0.
                            trongluong = ds.Tables(0).Rows(i)("trongluongcan").ToString
                        Catch ex As Exception
                            trongluong = 0
                        End Try

                        Try
                            trongluongQD = ds.Tables(0).Rows(i)("trongluongdo").ToString
                        Catch ex As Exception
                            trongluongQD = 0
                        End Try
                        ' The charged weight is the larger of the two weights, and a tie takes
                        ' trongluongdo. Example: trongluongcan 12.5 and trongluongdo 18 print as
                        ' 18.00, while 20 and 18 print as 20.00. A weight that will not convert
                        ' counts as 0, so a blank one falls back to the other.
                        If trongluongQD >= trongluong Then
                            ktcbang = trongluongQD
                        Else
                            ktcbang = trongluong
                        End If
                        w.text = FormatNumber(ktcbang, 2)
                        unit.text = ds.Tables(0).Rows(i)("mahang").ToString
                        ' The freight text prints as stored and unformatted, while the totals use
                        ' its numeric value.
                        amount.text = ds.Tables(0).Rows(i)("cuocdebit").ToString
                        Try
                            ' Each sum sits in its own Try, so a row with an empty or non-numeric
                            ' amount is skipped for that sum alone while its text still prints.
                            tong = tong + ds.Tables(0).Rows(i)("cuocdebit").ToString
                        Catch ex As Exception

                        End Try

                        Try
                            ' The per-document surcharge has no column on the line. It only adds
                            ' to TXTFuelSurcharge and the totals.
                            tongphuphi = tongphuphi + ds.Tables(0).Rows(i)("phuphidebit").ToString
                        Catch ex As Exception

                        End Try
                        Try
                            ' VAT per row is the freight times vatPhanTramDebit as stored, with no
                            ' division by 100. Example: freight 100 with 0.1 adds 10. A row whose
                            ' charge or rate will not convert is left out of this total only, and
                            ' the other totals still take it.
                            tongvat = tongvat + ds.Tables(0).Rows(i)("cuocdebit").ToString * ds.Tables(0).Rows(i)("vatPhanTramDebit").ToString
                        Catch ex As Exception

                        End Try
                        Try
                            ' Same rule for the fuel surcharge: phuphidebit 20 with 0.1 adds 2 to
                            ' the surcharge VAT.
                            phuPhicong = phuPhicong + ds.Tables(0).Rows(i)("phuphidebit").ToString * ds.Tables(0).Rows(i)("vatPhanTramDebit").ToString
                        Catch ex As Exception

                        End Try
                        ' ct rises once per row whether or not any sum failed, so the report lines
                        ' stay in step with the data rows.
                        ct = ct + 1
                    Next
                End If


                Dim TXTFuelSurcharge As Object = .ReportDefinition.ReportObjects("TXTFuelSurcharge")
                ' The surcharges for the whole range print together in TXTFuelSurcharge with two
                ' decimals.
                TXTFuelSurcharge.text = FormatNumber(tongphuphi, 2)
                Dim TXTtongcongusd As Object = .ReportDefinition.ReportObjects("TXTtongcongusd")
                Try
                    ' TXTtongcongusd is freight plus surcharge before VAT. The grand totals below
                    ' parse this text back rather than using tong and tongphuphi.
                    TXTtongcongusd.text = FormatNumber(tongphuphi + tong, 2)
                Catch ex As Exception

                End Try

                Dim TXTvat As Object = .ReportDefinition.ReportObjects("TXTvat")
                Try
                    ' The VAT on freight and the VAT on surcharge are shown as one figure.
                    ' Example: freight VAT 100 and surcharge VAT 5 print 105.00.
                    TXTvat.text = FormatNumber(tongvat + phuPhicong, 2)
                Catch ex As Exception

                End Try

                Dim TXTtongusd As Object = .ReportDefinition.ReportObjects("TXTtongusd")
                Try
                    ' The USD grand total is read back from the formatted texts, so CDbl must
                    ' parse what FormatNumber wrote in the same culture. Example: freight plus
                    ' fuel 1,050.00 and VAT 105.00 give 1,155.00.
                    TXTtongusd.text = FormatNumber(CDbl(TXTvat.text) + CDbl(TXTtongcongusd.text), 2)
                Catch ex As Exception

                End Try

                'vnd
                Dim tigiaUSD As Double = tigia("USD", "")

                Dim txtshowvnd As Object = .ReportDefinition.ReportObjects("txtshowvnd")
                ' After the label this prints the USD rate itself, rounded to a whole number.
                txtshowvnd.text = "Total in VND : " & FormatNumber(tigiaUSD.ToString, 0)
                Dim txttotalvnd As Object = .ReportDefinition.ReportObjects("txttotalvnd")
                Try
                    ' All VND figures use the single rate from tigia("USD", ""). Example: 1,050.00
                    ' USD at 25,000 gives 26,250,000.00.
                    txttotalvnd.text = FormatNumber(CDbl(TXTtongcongusd.text) * tigiaUSD, 2)
                Catch ex As Exception

                End Try

                ' Example: a VAT text of 105.00 at a rate of 25,000 gives 2,625,000.00.
                Dim txtvatvnd As Object = .ReportDefinition.ReportObjects("txtvatvnd")
                Try
                    txtvatvnd.text = FormatNumber(CDbl(TXTvat.text) * tigiaUSD, 2)
                Catch ex As Exception

                End Try

                Dim txttongvnd As Object = .ReportDefinition.ReportObjects("txttongvnd")
                Try
                    ' The VND grand total is the sum of the two VND texts, again parsed back from
                    ' their formatted form.
                    txttongvnd.text = FormatNumber(CDbl(txttotalvnd.text) + CDbl(txtvatvnd.text), 2)
                Catch ex As Exception

                End Try

                Dim txtsayVND As Object = .ReportDefinition.ReportObjects("txtsayVND")
                Dim txtsayUSD As Object = .ReportDefinition.ReportObjects("txtsayUSD")
                Try
                    ' Words are written only for a positive total. A zero total, or text that will
                    ' not parse, leaves the template's own text in place.
                    If CDbl(TXTtongusd.text) > 0 Then
                        ' ENumberToWord receives the formatted text with its separators, not the
                        ' Double.
                        txtsayUSD.text = Convert.ENumberToWord(TXTtongusd.text, "USD")
                    End If
                Catch ex As Exception

                End Try
                ' The VND words have their own Try, so a failure here leaves the USD words already
                ' written in place.
                Try
                    If CDbl(txttongvnd.text) > 0 Then
                        txtsayVND.Text = Convert.VNumberToWord(txttongvnd.text, "VND")
                    End If
                Catch ex As Exception

                End Try


            End With

            ' ShowReport receives r now. The margin and orientation changes below are made on the
            ' same object before r.Refresh and the viewer refresh.
            ShowReport(CrystalReportViewer1, r)
            ' Stored margins apply only when flag is 1. Otherwise the template's own margins stay.
            If flag = 1 Then
                ' PageMargins is read out, edited and written back through ApplyPageMargins, and
                ' the edits take effect only with that call.
                Dim margins As PageMargins = r.PrintOptions.PageMargins
                With margins
                    .topMargin = gTopM
                    .bottomMargin = gBottomM
                    .leftMargin = gLeftM
                    .rightMargin = gRightM
                End With
                r.PrintOptions.ApplyPageMargins(margins)
            End If
            ' Orientation follows the main menu choice each time the report is built.
            If frmMain.mnuReportOrientationPortrait.Checked Then
                r.PrintOptions.PaperOrientation = PaperOrientation.Portrait
            Else
                r.PrintOptions.PaperOrientation = PaperOrientation.Landscape
            End If

            ' The report is refreshed first and the viewer afterwards, so the viewer redraws with
            ' the texts, margins and orientation set above.
            r.Refresh()

            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.Show()

        Catch ex As Exception
            ' On any failure the form is closed before the message is shown.
            Me.Close()
            MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the debit note for one shipment from ReportDebit.rpt. The four Query methods load
    ''' bill, cargo, customer and remarks, and the header and cargo texts are filled. Up to ten
    ''' charge slots of the Outbound row are then listed with totals per currency and in VND, and
    ''' the print date from frmInBoundRemarks goes in at the end.
    ''' </summary>
    Sub PrintRpt_tigia()
        ' On Error sends any failure, such as a missing report object or a blank number, to
        ' PROC_ERR. That handler closes the form, and the remaining steps are skipped.
        On Error GoTo PROC_ERR
        ' All four tables are loaded before anything is written. The header, bill, cargo and
        ' remarks blocks each check their table's Rows.Count before reading row 0.
        QueryBillOfLading("", 1, 0)
        QueryCargo("", 1, 0)
        Call QueryCustomerInfo("", 1, 0)
        Call QueryRemark("", 1, 0)
        ' X is the last cargo index capped at 16, and CountSecond is what lies past it. 20 rows
        ' give X 16 and CountSecond 3, 5 rows give 4 and 0, and no rows give -1 and 0.
        Dim X As Integer = IIf(oTableCargoInfo.Rows.Count - 1 > 16, 16, oTableCargoInfo.Rows.Count - 1)
        Dim CountSecond As Integer = oTableCargoInfo.Rows.Count - 1 - X

        Dim oReport As New ReportDocument
        Dim ReportName As String = "ReportDebit"
        Dim reportPath As String = Application.StartupPath & "\" & ReportName & ".rpt"

        If Not System.IO.File.Exists(reportPath) Then
            DisplayMessage(True, "Không có file Report:" & vbCrLf & reportPath, "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        oReport.Load(reportPath)

        Dim textBL As CrystalDecisions.CrystalReports.Engine.TextObject

        textBL = oReport.ReportDefinition.ReportObjects.Item("BL_NO")
        ' gBillNoInBound goes into BL_NO as is.
        textBL.Text = gBillNoInBound

        Dim textdate As CrystalDecisions.CrystalReports.Engine.TextObject
        textdate = oReport.ReportDefinition.ReportObjects.Item("txtngay")
        ' The date is the same text as in PrintRpt, with a "Date :" prefix.
        textdate.Text = "Date :  " & CDate(uniqueidentifier.Getdate()).Date.ToString.Replace("12:00:00 AM", "")

        If oTableCustomerInfo.Rows.Count > 0 Then
            ' Shipper
            Dim ClascusText As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim arrListInfo() As String
            ClascusText = oReport.ReportDefinition.ReportObjects.Item("shipper_1")
            ' Only the shipper's first line, up to the first carriage return, is printed.
            arrListInfo = Split(oTableCustomerInfo.Rows(0)("shipper").ToString, vbCr)
            ClascusText.Text = arrListInfo(0)

            ' consignee
            ClascusText = oReport.ReportDefinition.ReportObjects.Item("Consignee_1")
            ' The consignee comes from the debit customer chosen on frmOutbound, not from the
            ' customer query.
            ClascusText.Text = frmOutbound.cboCusDebitIn.Text

            'notify
            ClascusText = oReport.ReportDefinition.ReportObjects.Item("notify_1")
            ' Only the first line of notify is printed.
            arrListInfo = Split(oTableCustomerInfo.Rows(0)("notify").ToString, vbCr)
            ClascusText.Text = arrListInfo(0)
        End If

        If oTableBillOfLading.Rows.Count > 0 Then
            Dim textREF As CrystalDecisions.CrystalReports.Engine.TextObject
            textREF = oReport.ReportDefinition.ReportObjects.Item("REF")
            textREF.Text = oTableBillOfLading.Rows(0)("REF").ToString
            Dim textMBL As CrystalDecisions.CrystalReports.Engine.TextObject

            textMBL = oReport.ReportDefinition.ReportObjects("txtmbl")
            ' mblcarrier is shown in txtmbl.
            textMBL.Text = oTableBillOfLading.Rows(0)("mblcarrier").ToString
            Dim textHBL As CrystalDecisions.CrystalReports.Engine.TextObject

            textHBL = oReport.ReportDefinition.ReportObjects("txthbl")
            ' mblmawb is the default, and a non-blank hblhawb replaces it. The object shows only
            ' when chkHBL is ticked.
            textHBL.Text = oTableBillOfLading.Rows(0)("mblmawb").ToString
            If oTableBillOfLading.Rows(0)("hblhawb").ToString.Trim <> "" Then
                textHBL.Text = oTableBillOfLading.Rows(0)("hblhawb").ToString
            End If
            If chkHBL.Checked = False Then
                oReport.ReportDefinition.ReportObjects("txthbl").ObjectFormat.EnableSuppress = True
            Else : oReport.ReportDefinition.ReportObjects("txthbl").ObjectFormat.EnableSuppress = False
            End If
            Dim textOceanVoy As CrystalDecisions.CrystalReports.Engine.TextObject
            textOceanVoy = oReport.ReportDefinition.ReportObjects("OceanVessel")
            ' Vessel and VoyAge are printed in one object, separated by two spaces.
            textOceanVoy.Text = oTableBillOfLading.Rows(0)("Vessel").ToString & "  " & oTableBillOfLading.Rows(0)("VoyAge").ToString
            Dim textPorPol As CrystalDecisions.CrystalReports.Engine.TextObject
            textPorPol = oReport.ReportDefinition.ReportObjects("POL")
            ' POL, POD, DEL and DEST each fill the object of the same name with the stored text.
            textPorPol.Text = oTableBillOfLading.Rows(0)("POL").ToString
            Dim textPod As CrystalDecisions.CrystalReports.Engine.TextObject
            textPod = oReport.ReportDefinition.ReportObjects("POD")
            textPod.Text = oTableBillOfLading.Rows(0)("POD").ToString
            Dim textDEL As CrystalDecisions.CrystalReports.Engine.TextObject
            textDEL = oReport.ReportDefinition.ReportObjects("DEL")
            textDEL.Text = oTableBillOfLading.Rows(0)("DEL").ToString
            Dim textDEST As CrystalDecisions.CrystalReports.Engine.TextObject
            textDEST = oReport.ReportDefinition.ReportObjects("DEST")
            textDEST.Text = oTableBillOfLading.Rows(0)("DEST").ToString
            Dim textICD As CrystalDecisions.CrystalReports.Engine.TextObject
            textICD = oReport.ReportDefinition.ReportObjects("txticdPort")
            ' The importCY column fills the object named txticdPort, and NODEBIT fills txtrefno
            ' below.
            textICD.Text = oTableBillOfLading.Rows(0)("importCY").ToString
            Dim textNoCreadit As CrystalDecisions.CrystalReports.Engine.TextObject
            textNoCreadit = oReport.ReportDefinition.ReportObjects("txtrefno")
            textNoCreadit.Text = oTableBillOfLading.Rows(0)("NODEBIT").ToString
            Dim textBLType As CrystalDecisions.CrystalReports.Engine.TextObject
            textBLType = oReport.ReportDefinition.ReportObjects("TXTBLtYPE")
            textBLType.Text = oTableBillOfLading.Rows(0)("BL_TYPE").ToString
            ' Description
            Dim text As CrystalDecisions.CrystalReports.Engine.TextObject
            ' The description is split on carriage returns only. Line feeds stay inside each piece
            ' and count toward its length.
            Dim strDescription As String = oTableBillOfLading.Rows(0)("DESCRIPTION").ToString
            Dim arrListInfo() As String
            arrListInfo = Split(strDescription, vbCr)
            Call QueryCountContainer()
            ' strDescription is emptied so it can be rebuilt from the split lines.
            strDescription = ""
            text = oReport.ReportDefinition.ReportObjects.Item("Description")
            ' With chkAttachDescription ticked, the Description object is blanked and the text
            ' goes to Description1.
            If chkAttachDescription.Checked Then
                text.Text = strDescription
                strDescription = ""
                text = oReport.ReportDefinition.ReportObjects.Item("Description1")
            End If
            ' Example: a Width of 2000 gives a bound of 40, so a 30-character line gets 11 steps
            ' of five spaces, 55 in all. A line longer than 40 characters gets none.
            For j As Integer = 0 To arrListInfo.Length - 1
                strDescription = strDescription & arrListInfo(j)
                ' Here the padding adds five spaces per step up to Width \ 50, so that each
                ' description line lands on its own row.
                For spaces As Integer = arrListInfo(j).Length To text.Width \ 50
                    strDescription = strDescription & "     "
                Next spaces
            Next j
            text.Text = strDescription
        End If

        ' Every cargo figure comes from the first row of the cargo table only.
        If oTableCargoInfo.Rows.Count > 0 Then
            Dim strContainer As String = ""
            Dim tish As Double = 0
            Dim tiskg As Double = 0
            Dim tiskhoi As Double = 0
            Dim SoKien As Double = 0
            Dim SoKg As Double = 0
            Dim SoKhoi As Double = 0
            ' Packages, weight and volume are summed over the nine slots of the first cargo row,
            ' and blank slots are skipped. Example: sokg1 1200 and sokg2 800 print "Gross Weight :
            ' 2000".
            For j As Integer = 1 To 9
                ' A slot that is not blank but will not convert to a number throws, and On Error
                ' then closes the form.
                If oTableCargoInfo.Rows(0)("sokien" & j).ToString <> "" Then
                    SoKien = SoKien + oTableCargoInfo.Rows(0)("sokien" & j).ToString
                End If
                If oTableCargoInfo.Rows(0)("sokg" & j).ToString <> "" Then
                    SoKg = SoKg + oTableCargoInfo.Rows(0)("sokg" & j).ToString
                End If
                If oTableCargoInfo.Rows(0)("sokhoi" & j).ToString <> "" Then
                    SoKhoi = SoKhoi + oTableCargoInfo.Rows(0)("sokhoi" & j).ToString
                End If
            Next
            Dim txtamount As CrystalDecisions.CrystalReports.Engine.TextObject
            txtamount = oReport.ReportDefinition.ReportObjects("txtamount")
            ' The totals print with default Double formatting and no separators, so 2000 prints as
            ' 2000 and 12.5 as 12.5.
            txtamount.Text = "No. Of Pkgs : " & SoKien.ToString

            Dim txtGrs As CrystalDecisions.CrystalReports.Engine.TextObject
            txtGrs = oReport.ReportDefinition.ReportObjects("Gross")
            txtGrs.Text = "Gross Weight : " & SoKg.ToString

            Dim txtCBM As CrystalDecisions.CrystalReports.Engine.TextObject
            txtCBM = oReport.ReportDefinition.ReportObjects("CBM")
            txtCBM.Text = "Meas : " & SoKhoi.ToString

            ' The nine container and seal pairs are joined with single spaces, so empty pairs
            ' leave runs of spaces.
            strContainer = oTableCargoInfo.Rows(0)("containerno1").ToString & " " & oTableCargoInfo.Rows(0)("seal1").ToString & " " _
            & oTableCargoInfo.Rows(0)("containerno2").ToString & " " & oTableCargoInfo.Rows(0)("seal2").ToString & " " _
                        & oTableCargoInfo.Rows(0)("containerno3").ToString & " " & oTableCargoInfo.Rows(0)("seal3").ToString & " " _
                        & oTableCargoInfo.Rows(0)("containerno4").ToString & " " & oTableCargoInfo.Rows(0)("seal4").ToString & " " _
                        & oTableCargoInfo.Rows(0)("containerno5").ToString & " " & oTableCargoInfo.Rows(0)("seal5").ToString & " " _
                        & oTableCargoInfo.Rows(0)("containerno6").ToString & " " & oTableCargoInfo.Rows(0)("seal6").ToString & " " _
                        & oTableCargoInfo.Rows(0)("containerno7").ToString & " " & oTableCargoInfo.Rows(0)("seal7").ToString & " " _
                        & oTableCargoInfo.Rows(0)("containerno8").ToString & " " & oTableCargoInfo.Rows(0)("seal8").ToString & " " _
                        & oTableCargoInfo.Rows(0)("containerno9").ToString & " " & oTableCargoInfo.Rows(0)("seal9").ToString
            Dim txtContainer As CrystalDecisions.CrystalReports.Engine.TextObject
            txtContainer = oReport.ReportDefinition.ReportObjects("Container")
            txtContainer.Text = strContainer
        End If

        ' Arrival, pickup and payment are filled only when an Outbound row with Continued=1
        ' exists.
        If oTableremarks.Rows.Count > 0 Then
            Dim textArrival As CrystalDecisions.CrystalReports.Engine.TextObject
            textArrival = oReport.ReportDefinition.ReportObjects("Arrival")
            ' ETA goes through CDate, so a blank or unreadable ETA ends in PROC_ERR. The resulting
            ' Date becomes text again in the current culture's format.
            textArrival.Text = CDate(oTableremarks.Rows(0)("ETA").ToString)
            Dim textdemday As CrystalDecisions.CrystalReports.Engine.TextObject
            textdemday = oReport.ReportDefinition.ReportObjects("txtngaynhanlenh")
            ' The pickup text is the ETA plus one day.
            textdemday.Text = CDate(oTableremarks.Rows(0)("ETA").ToString).AddDays(1) & " affer 08h30"
            Dim textPayment As CrystalDecisions.CrystalReports.Engine.TextObject
            textPayment = oReport.ReportDefinition.ReportObjects("Payment")
            ' CY_CFS_ITEM is printed in the Payment object.
            textPayment.Text = oTableremarks.Rows(0)("CY_CFS_ITEM").ToString
        End If

        ' txtphi is looked up here and filled near the end.
        Dim txtphi As Object = oReport.ReportDefinition.ReportObjects("txtphi")
        'declear variables
        Dim ds As New DataSet
        ' The charge slots are read from the Outbound row for gOutboundID, this time without the
        ' Continued filter.
        Dim sqlstr As String = " select * from outbound  where blob_id='" & Replace(gOutboundID, "'", "''") & "' "
        ' Only row 0 is used. All ten slots and sailingdate come from it.
        ds = ReadDataSet(sqlstr)
        Dim tongcongvnd, tongcongusd, tonggoc As Double
        tongcongvnd = 0
        tongcongusd = 0
        tonggoc = 0
        ' Holds the currency of the latest printed slot that is neither USD nor VND. It stays ""
        ' when no such slot prints.
        Dim currencynotidetify As String = ""
        ' gocVND adds up the other-currency slots in VND; manyCur is set when they are in more
        ' than one currency.
        Dim gocVND As Double = 0
        Dim manyCur As Boolean = False
        Dim ds1 As New DataSet
        Dim sqlstr1 As String
        Dim i As Integer = 1
        If ds.Tables(0).Rows.Count > 0 Then
            ' Each of the ten debit slots prints only when its quantity is filled and its
            ' CustomerIDDebit matches gOutboundCusID. i moves on only for a printed slot, so
            ' printed lines pack into txtitem1, txtitem2 and so on with no gaps. The template must
            ' therefore hold ten rows of objects.
            If ds.Tables(0).Rows(0)("quantityDebit1").ToString <> "" And ds.Tables(0).Rows(0)("CustomerIDDebit1").ToString = gOutboundCusID Then
                Dim txtitem As Object = oReport.ReportDefinition.ReportObjects("txtitem" & i.ToString)
                txtitem.Text = ds.Tables(0).Rows(0)("itemsDebit1").ToString
                ' The item is shown as the charge_code of the first charge whose name contains the
                ' item text. With no match, the item text itself stays. In LIKE, a % or _ inside
                ' the item text acts as a wildcard.
                sqlstr1 = " select * from charge where charge like  N'%" & Replace(ds.Tables(0).Rows(0)("itemsDebit1").ToString, "'", "''") & "%' "
                ds1 = ReadDataSet(sqlstr1)
                If ds1.Tables(0).Rows.Count > 0 Then
                    txtitem.Text = ds1.Tables(0).Rows(0)("charge_code").ToString
                Else
                    txtitem.Text = ds.Tables(0).Rows(0)("itemsDebit1").ToString
                End If

                Dim txtcur As Object = oReport.ReportDefinition.ReportObjects("txtcur" & i.ToString)
                ' The currency and the unit from container_typeDebit print as stored.
                txtcur.text = ds.Tables(0).Rows(0)("currencyDebit1").ToString
                Dim txtunit As Object = oReport.ReportDefinition.ReportObjects("txtunit" & i.ToString)
                txtunit.text = ds.Tables(0).Rows(0)("container_typeDebit1").ToString
                Dim txtquantity As Object = oReport.ReportDefinition.ReportObjects("txtquantity" & i.ToString)
                ' Quantity, unit price and pre-tax price print with two decimals. Quantity was
                ' checked for blank above, but a blank unit price or price makes FormatNumber
                ' throw and ends the note in PROC_ERR.
                txtquantity.text = FormatNumber(ds.Tables(0).Rows(0)("QuantityDebit1").ToString, 2)
                Dim txtUnitprice As Object = oReport.ReportDefinition.ReportObjects("txtUnitprice" & i.ToString)
                txtUnitprice.text = FormatNumber(ds.Tables(0).Rows(0)("UnitpriceDebit1").ToString, 2)
                Dim TXTPRICE As Object = oReport.ReportDefinition.ReportObjects("txtprice" & i.ToString)
                TXTPRICE.text = FormatNumber(ds.Tables(0).Rows(0)("pricetruocthueDebit1").ToString, 2)
                Dim TXTpricevnd As Object = oReport.ReportDefinition.ReportObjects("txtpricevnd" & i.ToString)
                ' The VND column is the pre-tax price times the rate for that slot's currency on
                ' the sailing date. Example: 100 USD at 25,000 gives 2,500,000.00.
                TXTpricevnd.text = FormatNumber(ds.Tables(0).Rows(0)("pricetruocthueDebit1").ToString * tigia(ds.Tables(0).Rows(0)("CurrencyDebit1").ToString, ds.Tables(0).Rows(0)("sailingdate").ToString), 2)
                ' USD and VND go into their own totals. Every other currency adds into tonggoc,
                ' which is labelled with the currency of the last such slot; slots in more than
                ' one such currency are totalled in VND further down.
                If ds.Tables(0).Rows(0)("currencyDebit1").ToString = "USD" Then
                    tongcongusd = tongcongusd + ds.Tables(0).Rows(0)("pricetruocthueDebit1").ToString
                Else
                    If ds.Tables(0).Rows(0)("currencyDebit1").ToString = "VND" Then
                        tongcongvnd = tongcongvnd + ds.Tables(0).Rows(0)("pricetruocthueDebit1").ToString
                    Else
                        ' manyCur turns True once a second, different other currency appears, and
                        ' it stays True. Example: EUR followed by EUR keeps it False with tonggoc
                        ' in EUR, while EUR followed by SGD sets it.
                        If currencynotidetify <> "" And currencynotidetify <> ds.Tables(0).Rows(0)("currencyDebit1").ToString Then manyCur = True
                        tonggoc = tonggoc + ds.Tables(0).Rows(0)("pricetruocthueDebit1").ToString
                        ' gocVND reads back the text just written, so it adds the figure rounded
                        ' to two decimals.
                        gocVND = gocVND + CDbl(TXTpricevnd.Text)
                        currencynotidetify = ds.Tables(0).Rows(0)("currencyDebit1").ToString
                    End If
                End If
                i = i + 1
            End If
            ' Slot 2 takes the same steps as slot 1. If slot 1 did not print, this slot lands in
            ' txtitem1.
            If ds.Tables(0).Rows(0)("quantityDebit2").ToString <> "" And ds.Tables(0).Rows(0)("CustomerIDDebit2").ToString = gOutboundCusID Then
                Dim txtitem As Object = oReport.ReportDefinition.ReportObjects("txtitem" & i.ToString)
                txtitem.Text = ds.Tables(0).Rows(0)("itemsDebit2").ToString
                sqlstr1 = " select * from charge where charge like  N'%" & Replace(ds.Tables(0).Rows(0)("itemsDebit2").ToString, "'", "''") & "%' "
                ds1 = ReadDataSet(sqlstr1)
                If ds1.Tables(0).Rows.Count > 0 Then
                    txtitem.text = ds1.Tables(0).Rows(0)("charge_code").ToString
                Else
                    txtitem.text = ds.Tables(0).Rows(0)("itemsDebit2").ToString
                End If

                Dim txtcur As Object = oReport.ReportDefinition.ReportObjects("txtcur" & i.ToString)
                txtcur.text = ds.Tables(0).Rows(0)("currencyDebit2").ToString
                Dim txtunit As Object = oReport.ReportDefinition.ReportObjects("txtunit" & i.ToString)
                txtunit.text = ds.Tables(0).Rows(0)("container_typeDebit2").ToString
                Dim txtquantity As Object = oReport.ReportDefinition.ReportObjects("txtquantity" & i.ToString)
                txtquantity.text = FormatNumber(ds.Tables(0).Rows(0)("QuantityDebit2").ToString, 2)
                Dim txtUnitprice As Object = oReport.ReportDefinition.ReportObjects("txtUnitprice" & i.ToString)
                txtUnitprice.text = FormatNumber(ds.Tables(0).Rows(0)("UnitpriceDebit2").ToString, 2)
                Dim TXTPRICE As Object = oReport.ReportDefinition.ReportObjects("txtprice" & i.ToString)
                TXTPRICE.text = FormatNumber(ds.Tables(0).Rows(0)("pricetruocthueDebit2").ToString, 2)
                Dim TXTpricevnd As Object = oReport.ReportDefinition.ReportObjects("txtpricevnd" & i.ToString)
                TXTpricevnd.text = FormatNumber(ds.Tables(0).Rows(0)("pricetruocthueDebit2").ToString * tigia(ds.Tables(0).Rows(0)("CurrencyDebit2").ToString, ds.Tables(0).Rows(0)("sailingdate").ToString), 2)
                If ds.Tables(0).Rows(0)("currencyDebit2").ToString = "USD" Then
                    tongcongusd = tongcongusd + ds.Tables(0).Rows(0)("pricetruocthueDebit2").ToString
                Else
                    If ds.Tables(0).Rows(0)("currencyDebit2").ToString = "VND" Then
                        tongcongvnd = tongcongvnd + ds.Tables(0).Rows(0)("pricetruocthueDebit2").ToString
                    Else
                        If currencynotidetify <> "" And currencynotidetify <> ds.Tables(0).Rows(0)("currencyDebit2").ToString Then manyCur = True
                        tonggoc = tonggoc + ds.Tables(0).Rows(0)("pricetruocthueDebit2").ToString
                        gocVND = gocVND + CDbl(TXTpricevnd.Text)
                        currencynotidetify = ds.Tables(0).Rows(0)("currencyDebit2").ToString
                    End If
                End If
                i = i + 1
            End If
            ' For slot 3, i is 1 plus the number of earlier slots that printed, so it is 1, 2 or
            ' 3.
            If ds.Tables(0).Rows(0)("quantityDebit3").ToString <> "" And ds.Tables(0).Rows(0)("CustomerIDDebit3").ToString = gOutboundCusID Then
                Dim txtitem As Object = oReport.ReportDefinition.ReportObjects("txtitem" & i.ToString)
                txtitem.Text = ds.Tables(0).Rows(0)("itemsDebit3").ToString
                sqlstr1 = " select * from charge where charge like  N'%" & Replace(ds.Tables(0).Rows(0)("itemsDebit3").ToString, "'", "''") & "%' "
                ds1 = ReadDataSet(sqlstr1)
                If ds1.Tables(0).Rows.Count > 0 Then
                    txtitem.text = ds1.Tables(0).Rows(0)("charge_code").ToString
                Else
                    txtitem.text = ds.Tables(0).Rows(0)("itemsDebit3").ToString
                End If

                Dim txtcur As Object = oReport.ReportDefinition.ReportObjects("txtcur" & i.ToString)
                txtcur.text = ds.Tables(0).Rows(0)("currencyDebit3").ToString
                Dim txtunit As Object = oReport.ReportDefinition.ReportObjects("txtunit" & i.ToString)
                txtunit.text = ds.Tables(0).Rows(0)("container_typeDebit3").ToString
                Dim txtquantity As Object = oReport.ReportDefinition.ReportObjects("txtquantity" & i.ToString)
                txtquantity.text = FormatNumber(ds.Tables(0).Rows(0)("QuantityDebit3").ToString, 2)
                Dim txtUnitprice As Object = oReport.ReportDefinition.ReportObjects("txtUnitprice" & i.ToString)
                txtUnitprice.text = FormatNumber(ds.Tables(0).Rows(0)("UnitpriceDebit3").ToString, 2)
                Dim TXTPRICE As Object = oReport.ReportDefinition.ReportObjects("txtprice" & i.ToString)
                TXTPRICE.text = FormatNumber(ds.Tables(0).Rows(0)("pricetruocthueDebit3").ToString, 2)
                Dim TXTpricevnd As Object = oReport.ReportDefinition.ReportObjects("txtpricevnd" & i.ToString)
                TXTpricevnd.text = FormatNumber(ds.Tables(0).Rows(0)("pricetruocthueDebit3").ToString * tigia(ds.Tables(0).Rows(0)("CurrencyDebit3").ToString, ds.Tables(0).Rows(0)("sailingdate").ToString), 2)
                If ds.Tables(0).Rows(0)("currencyDebit3").ToString = "USD" Then
                    tongcongusd = tongcongusd + ds.Tables(0).Rows(0)("pricetruocthueDebit3").ToString
                Else
                    If ds.Tables(0).Rows(0)("currencyDebit3").ToString = "VND" Then
                        tongcongvnd = tongcongvnd + ds.Tables(0).Rows(0)("pricetruocthueDebit3").ToString
                    Else
                        If currencynotidetify <> "" And currencynotidetify <> ds.Tables(0).Rows(0)("currencyDebit3").ToString Then manyCur = True
                        tonggoc = tonggoc + ds.Tables(0).Rows(0)("pricetruocthueDebit3").ToString
                        gocVND = gocVND + CDbl(TXTpricevnd.Text)
                        currencynotidetify = ds.Tables(0).Rows(0)("currencyDebit3").ToString
                    End If
                End If
                i = i + 1
            End If
            ' Slot 4: each printed slot runs its own charge lookup, so a note with all ten slots
            ' printed makes ten extra queries.
            If ds.Tables(0).Rows(0)("quantityDebit4").ToString <> "" And ds.Tables(0).Rows(0)("CustomerIDDebit4").ToString = gOutboundCusID Then
                Dim txtitem As Object = oReport.ReportDefinition.ReportObjects("txtitem" & i.ToString)
                txtitem.Text = ds.Tables(0).Rows(0)("itemsDebit4").ToString
                sqlstr1 = " select * from charge where charge like  N'%" & Replace(ds.Tables(0).Rows(0)("itemsDebit4").ToString, "'", "''") & "%' "
                ds1 = ReadDataSet(sqlstr1)
                If ds1.Tables(0).Rows.Count > 0 Then
                    txtitem.text = ds1.Tables(0).Rows(0)("charge_code").ToString
                Else
                    txtitem.text = ds.Tables(0).Rows(0)("itemsDebit4").ToString
                End If

                Dim txtcur As Object = oReport.ReportDefinition.ReportObjects("txtcur" & i.ToString)
                txtcur.text = ds.Tables(0).Rows(0)("currencyDebit4").ToString
                Dim txtunit As Object = oReport.ReportDefinition.ReportObjects("txtunit" & i.ToString)
                txtunit.text = ds.Tables(0).Rows(0)("container_typeDebit4").ToString
                Dim txtquantity As Object = oReport.ReportDefinition.ReportObjects("txtquantity" & i.ToString)
                txtquantity.text = FormatNumber(ds.Tables(0).Rows(0)("QuantityDebit4").ToString, 2)
                Dim txtUnitprice As Object = oReport.ReportDefinition.ReportObjects("txtUnitprice" & i.ToString)
                txtUnitprice.text = FormatNumber(ds.Tables(0).Rows(0)("UnitpriceDebit4").ToString, 2)
                Dim TXTPRICE As Object = oReport.ReportDefinition.ReportObjects("txtprice" & i.ToString)
                TXTPRICE.text = FormatNumber(ds.Tables(0).Rows(0)("pricetruocthueDebit4").ToString, 2)
                Dim TXTpricevnd As Object = oReport.ReportDefinition.ReportObjects("txtpricevnd" & i.ToString)
                TXTpricevnd.text = FormatNumber(ds.Tables(0).Rows(0)("pricetruocthueDebit4").ToString * tigia(ds.Tables(0).Rows(0)("CurrencyDebit4").ToString, ds.Tables(0).Rows(0)("sailingdate").ToString), 2)
                If ds.Tables(0).Rows(0)("currencyDebit4").ToString = "USD" Then
                    tongcongusd = tongcongusd + ds.Tables(0).Rows(0)("pricetruocthueDebit4").ToString
                Else
                    If ds.Tables(0).Rows(0)("currencyDebit4").ToString = "VND" Then
                        tongcongvnd = tongcongvnd + ds.Tables(0).Rows(0)("pricetruocthueDebit4").ToString
                    Else
                        If currencynotidetify <> "" And currencynotidetify <> ds.Tables(0).Rows(0)("currencyDebit4").ToString Then manyCur = True
                        tonggoc = tonggoc + ds.Tables(0).Rows(0)("pricetruocthueDebit4").ToString
                        gocVND = gocVND + CDbl(TXTpricevnd.Text)
                        currencynotidetify = ds.Tables(0).Rows(0)("currencyDebit4").ToString
                    End If
                End If
                i = i + 1
            End If
            ' Slot 5: a slot whose CustomerIDDebit differs from gOutboundCusID is left off this
            ' note and adds to no total.
            If ds.Tables(0).Rows(0)("quantityDebit5").ToString <> "" And ds.Tables(0).Rows(0)("CustomerIDDebit5").ToString = gOutboundCusID Then
                Dim txtitem As Object = oReport.ReportDefinition.ReportObjects("txtitem" & i.ToString)
                txtitem.Text = ds.Tables(0).Rows(0)("itemsDebit5").ToString
                sqlstr1 = " select * from charge where charge like  N'%" & Replace(ds.Tables(0).Rows(0)("itemsDebit5").ToString, "'", "''") & "%' "
                ds1 = ReadDataSet(sqlstr1)
                If ds1.Tables(0).Rows.Count > 0 Then
                    txtitem.text = ds1.Tables(0).Rows(0)("charge_code").ToString
                Else
                    txtitem.text = ds.Tables(0).Rows(0)("itemsDebit5").ToString
                End If

                Dim txtcur As Object = oReport.ReportDefinition.ReportObjects("txtcur" & i.ToString)
                txtcur.text = ds.Tables(0).Rows(0)("currencyDebit5").ToString
                Dim txtunit As Object = oReport.ReportDefinition.ReportObjects("txtunit" & i.ToString)
                txtunit.text = ds.Tables(0).Rows(0)("container_typeDebit5").ToString
                Dim txtquantity As Object = oReport.ReportDefinition.ReportObjects("txtquantity" & i.ToString)
                txtquantity.text = FormatNumber(ds.Tables(0).Rows(0)("QuantityDebit5").ToString, 2)
                Dim txtUnitprice As Object = oReport.ReportDefinition.ReportObjects("txtUnitprice" & i.ToString)
                txtUnitprice.text = FormatNumber(ds.Tables(0).Rows(0)("UnitpriceDebit5").ToString, 2)
                Dim TXTPRICE As Object = oReport.ReportDefinition.ReportObjects("txtprice" & i.ToString)
                TXTPRICE.text = FormatNumber(ds.Tables(0).Rows(0)("pricetruocthueDebit5").ToString, 2)
                Dim TXTpricevnd As Object = oReport.ReportDefinition.ReportObjects("txtpricevnd" & i.ToString)
                TXTpricevnd.text = FormatNumber(ds.Tables(0).Rows(0)("pricetruocthueDebit5").ToString * tigia(ds.Tables(0).Rows(0)("CurrencyDebit5").ToString, ds.Tables(0).Rows(0)("sailingdate").ToString), 2)
                If ds.Tables(0).Rows(0)("currencyDebit5").ToString = "USD" Then
                    tongcongusd = tongcongusd + ds.Tables(0).Rows(0)("pricetruocthueDebit5").ToString
                Else
                    If ds.Tables(0).Rows(0)("currencyDebit5").ToString = "VND" Then
                        tongcongvnd = tongcongvnd + ds.Tables(0).Rows(0)("pricetruocthueDebit5").ToString
                    Else
                        If currencynotidetify <> "" And currencynotidetify <> ds.Tables(0).Rows(0)("currencyDebit5").ToString Then manyCur = True
                        tonggoc = tonggoc + ds.Tables(0).Rows(0)("pricetruocthueDebit5").ToString
                        gocVND = gocVND + CDbl(TXTpricevnd.Text)
                        currencynotidetify = ds.Tables(0).Rows(0)("currencyDebit5").ToString
                    End If
                End If
                i = i + 1
            End If
            ' Slot 6: the VND column multiplies by tigia for the slot's own currency, so a VND
            ' slot is also multiplied by tigia("VND", sailingdate).
            If ds.Tables(0).Rows(0)("quantityDebit6").ToString <> "" And ds.Tables(0).Rows(0)("CustomerIDDebit6").ToString = gOutboundCusID Then
                Dim txtitem As Object = oReport.ReportDefinition.ReportObjects("txtitem" & i.ToString)
                txtitem.Text = ds.Tables(0).Rows(0)("itemsDebit6").ToString
                sqlstr1 = " select * from charge where charge like  N'%" & Replace(ds.Tables(0).Rows(0)("itemsDebit6").ToString, "'", "''") & "%' "
                ds1 = ReadDataSet(sqlstr1)
                If ds1.Tables(0).Rows.Count > 0 Then
                    txtitem.text = ds1.Tables(0).Rows(0)("charge_code").ToString
                Else
                    txtitem.text = ds.Tables(0).Rows(0)("itemsDebit6").ToString
                End If

                Dim txtcur As Object = oReport.ReportDefinition.ReportObjects("txtcur" & i.ToString)
                txtcur.text = ds.Tables(0).Rows(0)("currencyDebit6").ToString
                Dim txtunit As Object = oReport.ReportDefinition.ReportObjects("txtunit" & i.ToString)
                txtunit.text = ds.Tables(0).Rows(0)("container_typeDebit6").ToString
                Dim txtquantity As Object = oReport.ReportDefinition.ReportObjects("txtquantity" & i.ToString)
                txtquantity.text = FormatNumber(ds.Tables(0).Rows(0)("QuantityDebit6").ToString, 2)
                Dim txtUnitprice As Object = oReport.ReportDefinition.ReportObjects("txtUnitprice" & i.ToString)
                txtUnitprice.text = FormatNumber(ds.Tables(0).Rows(0)("UnitpriceDebit6").ToString, 2)
                Dim TXTPRICE As Object = oReport.ReportDefinition.ReportObjects("txtprice" & i.ToString)
                TXTPRICE.text = FormatNumber(ds.Tables(0).Rows(0)("pricetruocthueDebit6").ToString, 2)
                Dim TXTpricevnd As Object = oReport.ReportDefinition.ReportObjects("txtpricevnd" & i.ToString)
                TXTpricevnd.text = FormatNumber(ds.Tables(0).Rows(0)("pricetruocthueDebit6").ToString * tigia(ds.Tables(0).Rows(0)("CurrencyDebit6").ToString, ds.Tables(0).Rows(0)("sailingdate").ToString), 2)
                If ds.Tables(0).Rows(0)("currencyDebit6").ToString = "USD" Then
                    tongcongusd = tongcongusd + ds.Tables(0).Rows(0)("pricetruocthueDebit6").ToString
                Else
                    If ds.Tables(0).Rows(0)("currencyDebit6").ToString = "VND" Then
                        tongcongvnd = tongcongvnd + ds.Tables(0).Rows(0)("pricetruocthueDebit6").ToString
                    Else
                        If currencynotidetify <> "" And currencynotidetify <> ds.Tables(0).Rows(0)("currencyDebit6").ToString Then manyCur = True
                        tonggoc = tonggoc + ds.Tables(0).Rows(0)("pricetruocthueDebit6").ToString
                        gocVND = gocVND + CDbl(TXTpricevnd.Text)
                        currencynotidetify = ds.Tables(0).Rows(0)("currencyDebit6").ToString
                    End If
                End If
                i = i + 1
            End If
            ' Slot 7: a DBNull quantity gives "" through ToString, so it is skipped just like a
            ' blank one.
            If ds.Tables(0).Rows(0)("quantityDebit7").ToString <> "" And ds.Tables(0).Rows(0)("CustomerIDDebit7").ToString = gOutboundCusID Then
                Dim txtitem As Object = oReport.ReportDefinition.ReportObjects("txtitem" & i.ToString)
                txtitem.Text = ds.Tables(0).Rows(0)("itemsDebit7").ToString
                sqlstr1 = " select * from charge where charge like  N'%" & Replace(ds.Tables(0).Rows(0)("itemsDebit7").ToString, "'", "''") & "%' "
                ds1 = ReadDataSet(sqlstr1)
                If ds1.Tables(0).Rows.Count > 0 Then
                    txtitem.text = ds1.Tables(0).Rows(0)("charge_code").ToString
                Else
                    txtitem.text = ds.Tables(0).Rows(0)("itemsDebit7").ToString
                End If

                Dim txtcur As Object = oReport.ReportDefinition.ReportObjects("txtcur" & i.ToString)
                txtcur.text = ds.Tables(0).Rows(0)("currencyDebit7").ToString
                Dim txtunit As Object = oReport.ReportDefinition.ReportObjects("txtunit" & i.ToString)
                txtunit.text = ds.Tables(0).Rows(0)("container_typeDebit7").ToString
                Dim txtquantity As Object = oReport.ReportDefinition.ReportObjects("txtquantity" & i.ToString)
                txtquantity.text = FormatNumber(ds.Tables(0).Rows(0)("QuantityDebit7").ToString, 2)
                Dim txtUnitprice As Object = oReport.ReportDefinition.ReportObjects("txtUnitprice" & i.ToString)
                txtUnitprice.text = FormatNumber(ds.Tables(0).Rows(0)("UnitpriceDebit7").ToString, 2)
                Dim TXTPRICE As Object = oReport.ReportDefinition.ReportObjects("txtprice" & i.ToString)
                TXTPRICE.text = FormatNumber(ds.Tables(0).Rows(0)("pricetruocthueDebit7").ToString, 2)
                Dim TXTpricevnd As Object = oReport.ReportDefinition.ReportObjects("txtpricevnd" & i.ToString)
                TXTpricevnd.text = FormatNumber(ds.Tables(0).Rows(0)("pricetruocthueDebit7").ToString * tigia(ds.Tables(0).Rows(0)("CurrencyDebit7").ToString, ds.Tables(0).Rows(0)("sailingdate").ToString), 2)
                If ds.Tables(0).Rows(0)("currencyDebit7").ToString = "USD" Then
                    tongcongusd = tongcongusd + ds.Tables(0).Rows(0)("pricetruocthueDebit7").ToString
                Else
                    If ds.Tables(0).Rows(0)("currencyDebit7").ToString = "VND" Then
                        tongcongvnd = tongcongvnd + ds.Tables(0).Rows(0)("pricetruocthueDebit7").ToString
                    Else
                        If currencynotidetify <> "" And currencynotidetify <> ds.Tables(0).Rows(0)("currencyDebit7").ToString Then manyCur = True
                        tonggoc = tonggoc + ds.Tables(0).Rows(0)("pricetruocthueDebit7").ToString
                        gocVND = gocVND + CDbl(TXTpricevnd.Text)
                        currencynotidetify = ds.Tables(0).Rows(0)("currencyDebit7").ToString
                    End If
                End If
                i = i + 1
            End If
            ' Slot 8: tongcongusd and tongcongvnd add the pre-tax price in the slot's own
            ' currency, not its VND column.
            If ds.Tables(0).Rows(0)("quantityDebit8").ToString <> "" And ds.Tables(0).Rows(0)("CustomerIDDebit8").ToString = gOutboundCusID Then
                Dim txtitem As Object = oReport.ReportDefinition.ReportObjects("txtitem" & i.ToString)
                txtitem.Text = ds.Tables(0).Rows(0)("itemsDebit8").ToString
                sqlstr1 = " select * from charge where charge like  N'%" & Replace(ds.Tables(0).Rows(0)("itemsDebit8").ToString, "'", "''") & "%' "
                ds1 = ReadDataSet(sqlstr1)
                If ds1.Tables(0).Rows.Count > 0 Then
                    txtitem.text = ds1.Tables(0).Rows(0)("charge_code").ToString
                Else
                    txtitem.text = ds.Tables(0).Rows(0)("itemsDebit8").ToString
                End If

                Dim txtcur As Object = oReport.ReportDefinition.ReportObjects("txtcur" & i.ToString)
                txtcur.text = ds.Tables(0).Rows(0)("currencyDebit8").ToString
                Dim txtunit As Object = oReport.ReportDefinition.ReportObjects("txtunit" & i.ToString)
                txtunit.text = ds.Tables(0).Rows(0)("container_typeDebit8").ToString
                Dim txtquantity As Object = oReport.ReportDefinition.ReportObjects("txtquantity" & i.ToString)
                txtquantity.text = FormatNumber(ds.Tables(0).Rows(0)("QuantityDebit8").ToString, 2)
                Dim txtUnitprice As Object = oReport.ReportDefinition.ReportObjects("txtUnitprice" & i.ToString)
                txtUnitprice.text = FormatNumber(ds.Tables(0).Rows(0)("UnitpriceDebit8").ToString, 2)
                Dim TXTPRICE As Object = oReport.ReportDefinition.ReportObjects("txtprice" & i.ToString)
                TXTPRICE.text = FormatNumber(ds.Tables(0).Rows(0)("pricetruocthueDebit8").ToString, 2)
                Dim TXTpricevnd As Object = oReport.ReportDefinition.ReportObjects("txtpricevnd" & i.ToString)
                TXTpricevnd.text = FormatNumber(ds.Tables(0).Rows(0)("pricetruocthueDebit8").ToString * tigia(ds.Tables(0).Rows(0)("CurrencyDebit8").ToString, ds.Tables(0).Rows(0)("sailingdate").ToString), 2)
                If ds.Tables(0).Rows(0)("currencyDebit8").ToString = "USD" Then
                    tongcongusd = tongcongusd + ds.Tables(0).Rows(0)("pricetruocthueDebit8").ToString
                Else
                    If ds.Tables(0).Rows(0)("currencyDebit8").ToString = "VND" Then
                        tongcongvnd = tongcongvnd + ds.Tables(0).Rows(0)("pricetruocthueDebit8").ToString
                    Else
                        If currencynotidetify <> "" And currencynotidetify <> ds.Tables(0).Rows(0)("currencyDebit8").ToString Then manyCur = True
                        tonggoc = tonggoc + ds.Tables(0).Rows(0)("pricetruocthueDebit8").ToString
                        gocVND = gocVND + CDbl(TXTpricevnd.Text)
                        currencynotidetify = ds.Tables(0).Rows(0)("currencyDebit8").ToString
                    End If
                End If
                i = i + 1
            End If
            ' Slot 9: each slot's lookup overwrites ds1, which is read only inside that slot.
            If ds.Tables(0).Rows(0)("quantityDebit9").ToString <> "" And ds.Tables(0).Rows(0)("CustomerIDDebit9").ToString = gOutboundCusID Then
                Dim txtitem As Object = oReport.ReportDefinition.ReportObjects("txtitem" & i.ToString)
                txtitem.Text = ds.Tables(0).Rows(0)("itemsDebit9").ToString
                sqlstr1 = " select * from charge where charge like  N'%" & Replace(ds.Tables(0).Rows(0)("itemsDebit9").ToString, "'", "''") & "%' "
                ds1 = ReadDataSet(sqlstr1)
                If ds1.Tables(0).Rows.Count > 0 Then
                    txtitem.text = ds1.Tables(0).Rows(0)("charge_code").ToString
                Else
                    txtitem.text = ds.Tables(0).Rows(0)("itemsDebit9").ToString
                End If

                Dim txtcur As Object = oReport.ReportDefinition.ReportObjects("txtcur" & i.ToString)
                txtcur.text = ds.Tables(0).Rows(0)("currencyDebit9").ToString
                Dim txtunit As Object = oReport.ReportDefinition.ReportObjects("txtunit" & i.ToString)
                txtunit.text = ds.Tables(0).Rows(0)("container_typeDebit9").ToString
                Dim txtquantity As Object = oReport.ReportDefinition.ReportObjects("txtquantity" & i.ToString)
                txtquantity.text = FormatNumber(ds.Tables(0).Rows(0)("QuantityDebit9").ToString, 2)
                Dim txtUnitprice As Object = oReport.ReportDefinition.ReportObjects("txtUnitprice" & i.ToString)
                txtUnitprice.text = FormatNumber(ds.Tables(0).Rows(0)("UnitpriceDebit9").ToString, 2)
                Dim TXTPRICE As Object = oReport.ReportDefinition.ReportObjects("txtprice" & i.ToString)
                TXTPRICE.text = FormatNumber(ds.Tables(0).Rows(0)("pricetruocthueDebit9").ToString, 2)
                Dim TXTpricevnd As Object = oReport.ReportDefinition.ReportObjects("txtpricevnd" & i.ToString)
                TXTpricevnd.text = FormatNumber(ds.Tables(0).Rows(0)("pricetruocthueDebit9").ToString * tigia(ds.Tables(0).Rows(0)("CurrencyDebit9").ToString, ds.Tables(0).Rows(0)("sailingdate").ToString), 2)
                If ds.Tables(0).Rows(0)("currencyDebit9").ToString = "USD" Then
                    tongcongusd = tongcongusd + ds.Tables(0).Rows(0)("pricetruocthueDebit9").ToString
                Else
                    If ds.Tables(0).Rows(0)("currencyDebit9").ToString = "VND" Then
                        tongcongvnd = tongcongvnd + ds.Tables(0).Rows(0)("pricetruocthueDebit9").ToString
                    Else
                        If currencynotidetify <> "" And currencynotidetify <> ds.Tables(0).Rows(0)("currencyDebit9").ToString Then manyCur = True
                        tonggoc = tonggoc + ds.Tables(0).Rows(0)("pricetruocthueDebit9").ToString
                        gocVND = gocVND + CDbl(TXTpricevnd.Text)
                        currencynotidetify = ds.Tables(0).Rows(0)("currencyDebit9").ToString
                    End If
                End If
                i = i + 1
            End If
            ' Slot 10 is the last. txtitem10 and the other objects ending in 10 are needed only
            ' when all ten slots print.
            If ds.Tables(0).Rows(0)("quantityDebit10").ToString <> "" And ds.Tables(0).Rows(0)("CustomerIDDebit10").ToString = gOutboundCusID Then
                Dim txtitem As Object = oReport.ReportDefinition.ReportObjects("txtitem" & i.ToString)
                txtitem.Text = ds.Tables(0).Rows(0)("itemsDebit10").ToString
                sqlstr1 = " select * from charge where charge like  N'%" & Replace(ds.Tables(0).Rows(0)("itemsDebit10").ToString, "'", "''") & "%' "
                ds1 = ReadDataSet(sqlstr1)
                If ds1.Tables(0).Rows.Count > 0 Then
                    txtitem.text = ds1.Tables(0).Rows(0)("charge_code").ToString
                Else
                    txtitem.text = ds.Tables(0).Rows(0)("itemsDebit10").ToString
                End If

                Dim txtcur As Object = oReport.ReportDefinition.ReportObjects("txtcur" & i.ToString)
                txtcur.text = ds.Tables(0).Rows(0)("currencyDebit10").ToString
                Dim txtunit As Object = oReport.ReportDefinition.ReportObjects("txtunit" & i.ToString)
                txtunit.text = ds.Tables(0).Rows(0)("container_typeDebit10").ToString
                Dim txtquantity As Object = oReport.ReportDefinition.ReportObjects("txtquantity" & i.ToString)
                txtquantity.text = FormatNumber(ds.Tables(0).Rows(0)("QuantityDebit10").ToString, 2)
                Dim txtUnitprice As Object = oReport.ReportDefinition.ReportObjects("txtUnitprice" & i.ToString)
                txtUnitprice.text = FormatNumber(ds.Tables(0).Rows(0)("UnitpriceDebit10").ToString, 2)
                Dim TXTPRICE As Object = oReport.ReportDefinition.ReportObjects("txtprice" & i.ToString)
                TXTPRICE.text = FormatNumber(ds.Tables(0).Rows(0)("pricetruocthueDebit10").ToString, 2)
                Dim TXTpricevnd As Object = oReport.ReportDefinition.ReportObjects("txtpricevnd" & i.ToString)
                TXTpricevnd.text = FormatNumber(ds.Tables(0).Rows(0)("pricetruocthueDebit10").ToString * tigia(ds.Tables(0).Rows(0)("CurrencyDebit10").ToString, ds.Tables(0).Rows(0)("sailingdate").ToString), 2)
                If ds.Tables(0).Rows(0)("currencyDebit10").ToString = "USD" Then
                    tongcongusd = tongcongusd + ds.Tables(0).Rows(0)("pricetruocthueDebit10").ToString
                Else
                    If ds.Tables(0).Rows(0)("currencyDebit10").ToString = "VND" Then
                        tongcongvnd = tongcongvnd + ds.Tables(0).Rows(0)("pricetruocthueDebit10").ToString
                    Else
                        If currencynotidetify <> "" And currencynotidetify <> ds.Tables(0).Rows(0)("currencyDebit10").ToString Then manyCur = True
                        tonggoc = tonggoc + ds.Tables(0).Rows(0)("pricetruocthueDebit10").ToString
                        gocVND = gocVND + CDbl(TXTpricevnd.Text)
                        currencynotidetify = ds.Tables(0).Rows(0)("currencyDebit10").ToString
                    End If
                End If
                i = i + 1
            End If

        End If
        ' Amounts in different other currencies are not added together: their total is then the
        ' sum of their VND amounts, labelled VND.
        If manyCur Then
            ' Example: EUR slots worth 2,700,000.00 VND and an SGD slot worth 1,650,000.00 VND
            ' give tonggoc 4,350,000.00, labelled VND.
            tonggoc = gocVND
            ' With the label VND, the later tigia(currencynotidetify, ...) calls ask for the VND
            ' rate to convert tonggoc.
            currencynotidetify = "VND"
        End If
        ' From here on, row 0 of ds is read directly. A missing Outbound row raises an error that
        ' PROC_ERR handles by closing the form.
        Dim txtsayusd As Object = oReport.ReportDefinition.ReportObjects("txtsayusd")
        Dim txtsayvnd As Object = oReport.ReportDefinition.ReportObjects("txtsayVND")
        Dim txtUSD As Object = oReport.ReportDefinition.ReportObjects("totalUSDVND")
        ' Each bucket is shown in its own currency with two decimals.
        txtUSD.Text = "Total Amount:   VND " & FormatNumber(tongcongvnd, 2) & "  USD " & FormatNumber(tongcongusd, 2) & "  " & currencynotidetify & " " & FormatNumber(tonggoc, 2)
        Dim txtUSD1 As Object = oReport.ReportDefinition.ReportObjects("totalUSDVND1")
        ' The subtotal line converts USD and the other currency with the rates for sailingdate.
        txtUSD1.Text = "Sub Total:   VND " & FormatNumber(tongcongvnd, 2) & "  VND " & FormatNumber(tongcongusd * tigia("USD", ds.Tables(0).Rows(0)("sailingdate").ToString), 2) & "  VND " & FormatNumber(tonggoc * tigia(currencynotidetify, ds.Tables(0).Rows(0)("sailingdate").ToString), 2)
        ' The VND total takes the USD and the other currency's rates for sailingdate, as above.
        ' Example: 500,000 VND plus 100 USD at 25,000 gives 3,000,000.
        Dim tongcong As Double = tongcongvnd + tongcongusd * tigia("USD", ds.Tables(0).Rows(0)("sailingdate").ToString) + tonggoc * (tigia(currencynotidetify, ds.Tables(0).Rows(0)("sailingdate").ToString))
        Dim vND1 As Object = oReport.ReportDefinition.ReportObjects("tongcong")
        ' The total is shown with no decimals.
        vND1.Text = FormatNumber(tongcong, 0).ToString
        ' The VND amount in words goes into the object named txtsayusd.
        txtsayusd.text = Convert.VNumberToWord(tongcong, "VND")
        Dim arrListPhi() As String
        Dim Pdv As String
        Dim strPhi As String
        arrListPhi = Split(Pdv, vbCr)
        For i = 0 To arrListPhi.Length - 1
            strPhi = strPhi & arrListPhi(i).Replace(vbLf, "")
            For spaces As Integer = arrListPhi(i).Length To txtphi.Width \ 10
                strPhi = strPhi & " "
            Next spaces
        Next i
        txtphi.Text = strPhi
        ' Day, month and year come from the print date on frmInBoundRemarks and go into three
        ' separate objects.
        Dim ngayin As Date = frmInBoundRemarks.dtpPrintdate.Value
        Dim txtDay As CrystalDecisions.CrystalReports.Engine.TextObject
        txtDay = oReport.ReportDefinition.ReportObjects.Item("Day")
        ' Each part is a plain number, so 5 March prints Day 5 and Month 3 with no leading zeros.
        txtDay.Text = ngayin.Day

        Dim txtmonth As CrystalDecisions.CrystalReports.Engine.TextObject
        txtmonth = oReport.ReportDefinition.ReportObjects.Item("Month")
        txtmonth.Text = ngayin.Month

        Dim txtyear As CrystalDecisions.CrystalReports.Engine.TextObject
        txtyear = oReport.ReportDefinition.ReportObjects.Item("Year")
        txtyear.Text = ngayin.Year

        ' The viewer receives oReport through ReportSource directly, while PrintRpt goes through
        ' ShowReport.
        CrystalReportViewer1.ReportSource = oReport
        ' Margins and orientation follow the same flag and menu rules as in PrintRpt.
        If flag = 1 Then
            Dim margins As PageMargins = oReport.PrintOptions.PageMargins
            With margins
                .topMargin = gTopM
                .bottomMargin = gBottomM
                .leftMargin = gLeftM
                .rightMargin = gRightM
            End With
            oReport.PrintOptions.ApplyPageMargins(margins)
        End If
        If frmMain.mnuReportOrientationPortrait.Checked Then
            oReport.PrintOptions.PaperOrientation = PaperOrientation.Portrait

        Else
            oReport.PrintOptions.PaperOrientation = PaperOrientation.Landscape

        End If
        ' The report is refreshed before the viewer, so the viewer draws the texts, margins and
        ' orientation set above.
        oReport.Refresh()
        Me.CrystalReportViewer1.Refresh()
        Me.CrystalReportViewer1.Show()

PROC_EXIT:
        Exit Sub
PROC_ERR:
        ' On any failure the form is closed before the message is shown.
        Me.Close()
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
        GoTo PROC_EXIT
    End Sub

    ''' <summary>
    ''' Load builds the courier statement through PrintRpt. None of this form's handlers run
    ''' PrintRpt_tigia.
    ''' </summary>
    Private Sub frmRptArrival_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With more than one bill the form is hidden, but the report is still built.
        If frmInBoundRemarks.CountBill > 1 Then
            Me.Hide()
        End If
        Call PrintRpt()
    End Sub

    Private Sub cmdprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ComboBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub chkAttachDescription_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAttachDescription.CheckedChanged
        ' This rebuilds the courier statement from scratch, re-reading the customer and the
        ' documents.
        Call PrintRpt()
    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        ' This rebuilds the courier statement from scratch, so date or customer changes on the
        ' calling forms show up.
        Call PrintRpt()
    End Sub
End Class

' Builds a debit note for one shipment in a Crystal Reports viewer and can save that note's totals
' as a soa row. PrintRpt runs on Load and on Refresh. It refills four form-level tables through
' the Query methods, all keyed on gLogisticsID, copies their first rows into named text objects of
' a .rpt layout, then lists and sums the Debit charge lines billed to gLogisticsCusID. Along the
' way it leaves the note number, date, customer and amounts in form-level string fields, which
' Button1_Click later writes through an ADODB Recordset, so a save carries the figures of the most
' recent PrintRpt run. PrintRpt_tigia fills a different layout from the outbound table's ten flat
' charge column sets and converts each line with the rate tigia returns for the sailing date.
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports ADODB

''' <summary>
''' Debit note screen for shipment gLogisticsID and customer gLogisticsCusID. The report is built on
''' Load and again on Refresh. Save to SOA writes the figures from the latest build.
''' </summary>
Public Class frmReportDebitLogNguyenTe
    ''' <summary>
    ''' CheckLCLCargo matches other bills on these two values exactly as they stand when it runs;
    ''' PrintRpt and PrintRpt_tigia print vessel and voyage from the bill row instead and do not
    ''' read these fields.
    ''' </summary>
    Dim Vessel, VoyAge As String
    ''' <summary>
    ''' After QueryCustomerInfo this points at the first table of dsCustomerInfo. Both print methods
    ''' read the shipper and notify text from its first row, and skip the whole party block when it
    ''' has no rows.
    ''' </summary>
    Public oTableCustomerInfo As DataTable
    ''' <summary>
    ''' QueryRemark replaces this reference on each call with a table from a new DataSet. The print
    ''' methods read sailingdate, ETA and CY_CFS_ITEM from its first row only when at least one row
    ''' exists.
    ''' </summary>
    Public oTableremarks As DataTable
    ''' <summary>
    ''' This DataSet is created once with the form and reused by every QueryCustomerInfo call.
    ''' Because Fill appends rows into an existing table of the same name, the stale rows have to be
    ''' cleared first.
    ''' </summary>
    Public dsCustomerInfo As DataSet = New DataSet
    ''' <summary>
    ''' Set by QueryBillOfLading to the first table of dsBillOfLading. PrintRpt reads its first row
    ''' for flags, references, ports, description and the note number kept for Button1_Click.
    ''' </summary>
    Public oTableBillOfLading As DataTable
    ''' <summary>
    ''' Lives as long as the form, so each QueryBillOfLading call clears the table it already holds
    ''' before filling it again.
    ''' </summary>
    Public dsBillOfLading As DataSet = New DataSet
    ''' <summary>
    ''' Set by QueryCargo. PrintRpt sums every row of it, while PrintRpt_tigia reads only the
    ''' numbered columns of its first row.
    ''' </summary>
    Public oTableCargoInfo As DataTable
    ''' <summary>
    ''' Reused across runs like the other form-level DataSets, with the old rows cleared before each
    ''' refill.
    ''' </summary>
    Public dsCargoInfo As DataSet = New DataSet
    ''' <summary>
    ''' When flag is 1, both print methods replace the .rpt page margins with the four margin values
    ''' of Option_Renamed; any other value, including the default 0, keeps the layout's own margins.
    ''' Being Public, it can be set on the form before Load runs PrintRpt.
    ''' </summary>
    Public flag As Integer
    Dim oTableCountContainerType As DataTable = New DataTable
    Private Const strBillOfLadingSelect As String = "SELECT BillOfLadingIB.BLIB_Id as BillOfLadingId,BillOfLadingIB.BLIB_NO ,  Vessel as OCeanVessel,VoyAge,POR,REF, PoL,DEST,ICDPort, PoD, Del, DESCRIPTIONFORSHIPPER, DESCRIPTIONOFGOODS,MARKS,CY_CFS_ITEM, BL_TYPE "
    Private Const strCargo As String = "Select Container.CONTAINER_NO,Seal,Container.CTN_SIZE_TYPE,Amount,Kind,RECEIVEDATE,Note,Meas,MeasUnit,GROSSWEIGHT,GROSSUNIT "
    ''' <summary>
    ''' MakeQueryCustomerInfo puts this column list in front of its FROM and WHERE parts. The print
    ''' methods read shipper and notify from the result; the consignee shown comes from the customer
    ''' table instead.
    ''' </summary>
    Private Const strCustomerInfo As String = "Select Shipper,     Consignee,   Notify  "
    ''' <summary>
    ''' From here to cur, the fields hold one debit note as strings. PrintRpt fills them and
    ''' Button1_Click writes them into soa columns of the same names, so they describe whatever the
    ''' last PrintRpt run produced.
    ''' </summary>
    Dim sochungtu As String
    Dim ngay As String
    Dim customerid As String
    Dim amountdebit As String
    Dim amountcredit As String
    ''' <summary>
    ''' PrintRpt sets chiho to 0 and nothing else in this class changes it, so once PrintRpt has run
    ''' the soa row gets 0 in that column.
    ''' </summary>
    Dim chiho As String
    Dim THUHO As String
    Dim total As String
    Dim mblhbl As String
    ''' <summary>
    ''' PrintRpt does not reset cur at its start, so a run that lists no charge lines keeps the
    ''' currency left over from the previous run, and Button1_Click saves that value.
    ''' </summary>
    Dim cur As String
    ''' <summary>
    ''' Builds the customer-info query for the current gLogisticsID. argCriteria and index are
    ''' accepted but do not enter the SQL, so both branches of QueryCustomerInfo get the same text.
    ''' </summary>
    Private Function MakeQueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler
        Dim strSQL As String
        strSQL = strCustomerInfo
        strSQL = strSQL & " FROM logistics "
        strSQL = strSQL & "  "
        strSQL = strSQL & "  "
        ' The key is placed in quotes after any single quote in it is doubled, so an id such as
        ' a'b becomes 'a''b'. Only rows with Continued=1 count, so an inactive shipment returns no
        ' rows and the party fields keep their design text.
        strSQL = strSQL & "WHERE "
        ' Returning here keeps the handler below from running on success.
        Return strSQL & " BLOB_ID= " & "'" & Replace(gLogisticsID, "'", "''") & "'" & " And Continued=1"
' Reached only through On Error. It shows the message and returns whatever SQL was built up to
' that point, which the caller still runs.
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strSQL
    End Function
    ''' <summary>
    ''' Fills the form-level dsCustomerInfo. Fill adds to an existing table, so the previous rows
    ''' are cleared first to keep a Refresh from holding two copies.
    ''' </summary>
    Private Sub QueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler

        ' Each call opens its own connection. It is closed right after Fill on success, or in the
        ' handler below when any step fails.
        Dim cnCustomerInfo As New SqlConnection(strconnDG)
        Dim dscustomer As New DataSet
        Dim strSQL As String
        ' The default argument is "", not Nothing, so callers without arguments take the Else
        ' branch. Both branches build the same SQL, because MakeQueryCustomerInfo ignores its
        ' arguments.
        If IsNothing(argCriteria) Then
            strSQL = MakeQueryCustomerInfo()
        Else
            strSQL = MakeQueryCustomerInfo(argCriteria, index)
        End If
        Dim cmCustomerInfo As New SqlCommand(strSQL, cnCustomerInfo)
        Dim adCustomerInfo As New SqlDataAdapter(cmCustomerInfo)
        Me.Cursor = Cursors.WaitCursor
        cnCustomerInfo.Open()

        ' Clearing the table that dsCustomerInfo still holds keeps exactly one copy of the rows
        ' after the Fill below.
        If Not IsNothing(oTableCustomerInfo) Then
            oTableCustomerInfo.Clear()
        End If
        ' Each Query method fills a table named BillOfLadingList, but each into its own DataSet,
        ' so Tables(0) below is always the table just filled here.
        adCustomerInfo.Fill(dsCustomerInfo, "BillOfLadingList")
        cnCustomerInfo.Close()
        ' The first Fill creates the table, and later Fills reuse the same table object, so
        ' oTableCustomerInfo keeps pointing at the same DataTable across runs.
        oTableCustomerInfo = dsCustomerInfo.Tables(0)
        Me.Cursor = Cursors.Default
        Exit Sub
ErrorHandler:
        ' The guard covers a failure while the connection itself is being created. Calling Close
        ' on a connection that is not open has no effect.
        If Not IsNothing(cnCustomerInfo) Then cnCustomerInfo.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Selects every column of the logistics row whose BLOB_ID equals gLogisticsID. PrintRpt reads
    ''' the shipment type flags, references, ports, description, NODEBIT, ref and mblmawb from the
    ''' first row of the result.
    ''' </summary>
    Private Function MakeQueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler
        Dim strSQL As String
        strSQL = " select * from logistics "
        ' The shipment id is quoted with its single quotes doubled, the same quoting used by every
        ' query in this class that is built from gLogisticsID.
        strSQL = strSQL & " WHERE (BLOB_ID = '" & Replace(gLogisticsID, "'", "''") & "') "
        strSQL = strSQL & "  "
        ' VB's And evaluates both sides, but comparing Nothing with "" does not raise; VB treats
        ' Nothing as equal to "" here, so a Nothing argument also lands in the Else branch.
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            ' The criteria are appended after the closing parenthesis, so they must start with
            ' their own connector, such as " AND ...".
            Return MakeQueryBillOfLading("", 1) & argCriteria
        Else
            Return strSQL
        End If

ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strSQL
    End Function
    ''' <summary>
    ''' Fills the form-level dsBillOfLading with the logistics row for gLogisticsID and points
    ''' oTableBillOfLading at it. Both print methods call it before reading the bill fields.
    ''' </summary>
    Private Sub QueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler
        Dim cnBillOfLadingInfo As New SqlConnection(strconnDG)
        Dim dsBillOfLadingInfo As New DataSet
        Dim strSQL As String
        ' Callers pass no arguments, so argCriteria is "" and the Else branch runs.
        ' MakeQueryBillOfLading then returns the plain query without extra criteria.
        If IsNothing(argCriteria) Then
            strSQL = MakeQueryBillOfLading()
        Else
            strSQL = MakeQueryBillOfLading(argCriteria, index)
        End If
        Dim cmBillOfLadingInfo As New SqlCommand(strSQL, cnBillOfLadingInfo)
        Dim adBillOfLadingInfo As New SqlDataAdapter(cmBillOfLadingInfo)
        Me.Cursor = Cursors.WaitCursor
        cnBillOfLadingInfo.Open()

        ' Same reason as for the customer table: dsBillOfLading lives across runs, so the old rows
        ' go before the new Fill.
        If Not IsNothing(oTableBillOfLading) Then
            oTableBillOfLading.Clear()
        End If
        ' Fill appends into the BillOfLadingList table of dsBillOfLading, which was emptied just
        ' above when it already existed.
        adBillOfLadingInfo.Fill(dsBillOfLading, "BillOfLadingList")
        cnBillOfLadingInfo.Close()

        ' On a first run whose query fails, this line is not reached, so oTableBillOfLading stays
        ' Nothing and the first read in a print method raises into that method's handler.
        oTableBillOfLading = dsBillOfLading.Tables(0)
        Me.Cursor = Cursors.Default
        Exit Sub

ErrorHandler:
        If Not IsNothing(cnBillOfLadingInfo) Then cnBillOfLadingInfo.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Cargo rows link to the shipment through outboundID equal to gLogisticsID.
    ''' </summary>
    Private Function MakeQueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String

        On Error GoTo ErrorHandler
        Dim strSQL As String
        ' Every column is selected. PrintRpt reads sokien, sokg, sokhoi, containerno, seal and
        ' type from each row, while PrintRpt_tigia reads sokien1 to sokien9, sokg1 to sokg9,
        ' sokhoi1 to sokhoi9 and containerno1/seal1 to containerno9/seal9 from the first row.
        strSQL = " select * from containerLogistics "
        strSQL = strSQL & "WHERE (outboundID = '" & Replace(gLogisticsID, "'", "''") & "') "
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            ' As with the bill query, the criteria follow the closing parenthesis and need their
            ' own leading connector.
            Return strSQL & argCriteria
        Else
            Return strSQL
        End If
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strSQL
    End Function
    ''' <summary>
    ''' Refills dsCargoInfo with the containerLogistics rows of the shipment and points
    ''' oTableCargoInfo at them. With no rows the table is empty, not Nothing, and the print methods
    ''' skip their cargo blocks.
    ''' </summary>
    Private Sub QueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler
        Dim cnCargoes As New SqlConnection(strconnDG)
        Dim dsCargoes As New DataSet
        Dim strSQL As String
        ' As in the other Query methods, the default "" means the Else branch runs and
        ' MakeQueryCargo returns the query without extra criteria.
        If IsNothing(argCriteria) Then
            strSQL = MakeQueryCargo()
        Else
            strSQL = MakeQueryCargo(argCriteria, index)
        End If
        Dim cmCargoes As New SqlCommand(strSQL, cnCargoes)
        Dim adCargoes As New SqlDataAdapter(cmCargoes)

        Me.Cursor = Cursors.WaitCursor
        cnCargoes.Open()

        ' dsCargoInfo also lives across runs, so the old rows are cleared before the new Fill.
        If Not IsNothing(oTableCargoInfo) Then
            oTableCargoInfo.Clear()
        End If

        ' The rows go into the form-level dsCargoInfo, whose old rows were cleared just above, so
        ' after a Refresh the table holds only the current cargo rows.
        adCargoes.Fill(dsCargoInfo, "BillOfLadingList")
        cnCargoes.Close()

        oTableCargoInfo = dsCargoInfo.Tables(0)
        Me.Cursor = Cursors.Default

        Exit Sub
ErrorHandler:
        If Not IsNothing(cnCargoes) Then cnCargoes.Close()
        MsgBox(msgErr(Me, Err.Description, ""))


    End Sub
    ''' <summary>
    ''' A new DataSet is used on each call, so rows never carry over between runs.
    ''' </summary>
    Private Sub QueryRemark(Optional ByVal argCriteria As String = "", _
            Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler
        Dim cnremarks As New SqlConnection(strconnDG)
        Dim dsremarks As New DataSet
        Dim strSQL As String

        strSQL = "SELECT * "
        strSQL = strSQL & "FROM logistics "
        ' Same logistics row and Continued=1 filter as the customer query. When the shipment is
        ' inactive, no remark row comes back and the sailing, ETA and payment objects keep their
        ' design text.
        strSQL = strSQL & "WHERE BLOB_id = " & "'" & Replace(gLogisticsID, "'", "''") & "'" & " And Continued=1"


        Dim cmremarks As New SqlCommand(strSQL, cnremarks)
        Dim adremarks As New SqlDataAdapter(cmremarks)
        Me.Cursor = Cursors.WaitCursor
        cnremarks.Open()

        ' Clearing empties the table from the previous call before the reference moves to the new
        ' table filled below.
        If Not IsNothing(oTableremarks) Then
            oTableremarks.Clear()
        End If
        adremarks.Fill(dsremarks, "remarks")
        cnremarks.Close()
        ' The table filled here belongs to dsremarks, which is local, so each call leaves
        ' oTableremarks pointing at a fresh table.
        oTableremarks = dsremarks.Tables(0)
        Me.Cursor = Cursors.Default
        Exit Sub
ErrorHandler:
        If Not IsNothing(cnremarks) Then cnremarks.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Public Sub QueryCountContainer()
        Try

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when at least one active container on gBillNoInBound also carries cargo of a
    ''' different bill on the same Vessel and VoyAge, and gBillNoInBound has no Freight_Charge_IB
    ''' rows. On an exception the message is shown and the function returns False, the Boolean
    ''' default.
    ''' </summary>
    Public Function CheckLCLCargo() As Boolean
        Try
            Dim strCheckLCL As String
            ' Top 1 is enough, since the caller only needs to know whether any row exists, not how
            ' many.
            strCheckLCL = "select Top 1 Container_No "
            ' Each cargo row is joined to its bill, for the bill number, vessel and voyage, and to
            ' its container, for the container number.
            strCheckLCL = strCheckLCL & " From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strCheckLCL = strCheckLCL & " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID)"
            ' Candidate rows are active cargo of other bills on the same vessel and voyage. Vessel
            ' and VoyAge are the form fields, with quotes doubled like the other keys.
            strCheckLCL = strCheckLCL & " Where Vessel='" & Replace(Vessel, "'", "''") & "' And VoyAge='" & Replace(VoyAge, "'", "''") & "'" & " And CargoIB.Continued=1 And BLIB_NO <>'" & Replace(Option_Renamed.gBillNoInBound, "'", "''") & "'"

            ' The IN subquery narrows the candidates to containers that also carry active cargo of
            ' gBillNoInBound. So a match means a container shared between gBillNoInBound and
            ' another bill on the same sailing.
            strCheckLCL = strCheckLCL & " And Container_No In "
            strCheckLCL = strCheckLCL & "(Select Container_No From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strCheckLCL = strCheckLCL & " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID) Where BLIB_NO='" & Replace(Option_Renamed.gBillNoInBound, "'", "''") & "' And CargoIB.continued=1) "

            ' This scalar subquery counts the freight charge rows whose bill number is
            ' gBillNoInBound. Because the outer row must satisfy count = 0, a single such charge
            ' row removes every candidate and the function returns False.
            strCheckLCL = strCheckLCL & " And (select count(*) from (Freight_Charge_IB LEFT JOIN BillOfLadingIB On Freight_Charge_IB.BLIB_ID=BillOfLadingIB.BLIB_ID) Where BLIB_No='" & Replace(Option_Renamed.gBillNoInBound, "'", "''") & "')=0"

            Dim dtCheckLCL As New DataTable
            ' ReadTable runs the finished text and returns its rows as a DataTable.
            dtCheckLCL = ReadTable(strCheckLCL)
            ' No row means no shared container, or charges already exist, and the answer is False;
            ' the single Top 1 row makes it True.
            If dtCheckLCL.Rows.Count = 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Function
    ''' <summary>
    ''' Rebuilds the whole debit note: reset the note fields, refill the four tables, load
    ''' ReportDebit_logNguyente.rpt, fill header, party, shipment and cargo objects, list the Debit
    ''' charge lines with their totals, keep the note values for Button1_Click, pad the free-text
    ''' blocks, then apply margins, print-date parts and orientation and show the viewer. Any
    ''' exception in the outer Try closes the form.
    ''' </summary>
    Public Sub PrintRpt()
        Try
            ' These fields feed Button1_Click. Resetting them here means each run starts with zero
            ' amounts and no note number, not the previous run's values.
            sochungtu = ""
            ngay = ""
            customerid = "{00000000-0000-0000-0000-000000000000}"
            amountdebit = 0
            amountcredit = 0
            chiho = 0
            THUHO = 0
            total = 0
            ' These four calls must finish before any table is read. Each shows its own message on
            ' failure and carries on, so a later read of a table that never got filled raises into
            ' the outer Catch.
            QueryBillOfLading()
            QueryCargo()
            QueryCustomerInfo()
            QueryRemark()
            Dim i As Integer
            Dim kienhang, trongluong, thetich, demsokienhang As Double
            kienhang = 0

            trongluong = 0
            thetich = 0
            demsokienhang = 0
            Dim socont As Integer
            ' socont caps the cargo row count minus one at 16, and demsokienhang is whatever
            ' exceeds that cap. Example: 20 cargo rows give socont 16 and demsokienhang 3. No rows
            ' give -1 and 0.
            socont = IIf(oTableCargoInfo.Rows.Count - 1 > 16, 16, oTableCargoInfo.Rows.Count - 1)

            demsokienhang = oTableCargoInfo.Rows.Count - 1 - (socont)

            Dim str, str1, str2 As String
            Dim rpt As New ReportDocument
            Dim reportPath As String
            Dim reportName As String
            Dim stPcontacto As String

            ' The name is joined with the startup folder and .rpt, so the layout file has to ship
            ' next to the executable under exactly this name.
            reportName = "ReportDebit_logNguyente"
            ' The .rpt file is looked up in the startup folder. If it is missing, the method shows
            ' a message and returns without touching the viewer.
            reportPath = Application.StartupPath & "\" & reportName & ".rpt"

            If Not System.IO.File.Exists(reportPath) Then
                DisplayMessage(True, "Không có file Report:" & vbCrLf & reportPath, "", 48)
                Exit Sub
            End If
            ' Every ReportObjects lookup below names an object that must exist in this layout. A
            ' missing name ends in an exception, and the outer Catch closes the form.
            rpt.Load(reportPath)
            Dim txtbl As TextObject
            Dim txthbl As TextObject
            Dim txtngay As TextObject
            Dim txtpol As TextObject
            Dim txtpod As TextObject
            Dim txtdel As TextObject
            Dim txtoceanvessel As TextObject
            Dim descriptionofgoods As TextObject
            Dim containerNo As TextObject
            Dim txticdPort As TextObject
            Dim txt1, txtquantity, txtUnitprice, txtprice As TextObject

            ' BL_NO shows gBillNoInBound, not a column of the logistics row read below.
            txtbl = rpt.ReportDefinition.ReportObjects("BL_NO")
            txtbl.Text = gBillNoInBound
            txtngay = rpt.ReportDefinition.ReportObjects("txtngay")
            ' Removing "12:00:00 AM" strips the time only where the culture prints midnight that
            ' way. In other cultures the time part stays.
            txtngay.Text = "Date :  " & CDate(uniqueidentifier.Getdate()).Date.ToString().Replace("12:00:00 AM", "")
            ' Only the first customer-info row is used. With no rows, the shipper, consignee,
            ' address, attention, tax code and notify objects all keep their design text.
            If oTableCustomerInfo.Rows.Count > 0 Then
                Dim shp As TextObject = rpt.ReportDefinition.ReportObjects("shipper_1")
                ' Split always returns at least one element, so index 0 exists even when the
                ' shipper is empty. Only the first line prints.
                Dim spt0() As String = Split(oTableCustomerInfo.Rows(0).Item("shipper").ToString, vbCr)
                shp.Text = spt0(0)
                Dim cnee As TextObject = rpt.ReportDefinition.ReportObjects("Consignee_1")
                ' txtadd, txtattn and txtmst are held as Object, so their Text is set through late
                ' binding rather than through the TextObject type.
                Dim txtadd As Object = rpt.ReportDefinition.ReportObjects("txtadd")
                Dim txtattn As Object = rpt.ReportDefinition.ReportObjects("txtattn")
                Dim txtmst As Object = rpt.ReportDefinition.ReportObjects("txtmst")
                Dim dsKH As DataSet = New DataSet
                ' Consignee, address, attention and tax code come from the customer selected in
                ' frmLogistics.cboCusDebitIn, not from the shipment row. When no active customer
                ' matches, those objects keep the report's design text.
                Dim strCodeKH As String = "select * from customer where customer_id='" & Replace(FindValueID(frmLogistics.cboCusDebitIn, frmLogistics.cboCusDebitIn.Text), "'", "''") & "' and continued=1 "
                ' ReadDataSet returns the result with its rows in Tables(0), which is checked for
                ' rows before any field is read.
                dsKH = ReadDataSet(strCodeKH)
                If dsKH.Tables(0).Rows.Count > 0 Then
                    cnee.Text = dsKH.Tables(0).Rows(0).Item("company").ToString
                    txtadd.Text = dsKH.Tables(0).Rows(0).Item("address").ToString
                    txtattn.Text = dsKH.Tables(0).Rows(0).Item("attn").ToString
                    txtmst.Text = dsKH.Tables(0).Rows(0).Item("taxcode").ToString
                End If

                Dim notify As TextObject = rpt.ReportDefinition.ReportObjects("notify_1")
                str2 = oTableCustomerInfo.Rows(0).Item("notify").ToString
                ' Like the shipper, the notify text keeps only what comes before the first
                ' carriage return; Split always returns at least one piece, so index 0 exists even
                ' for an empty value.
                Dim spt2 As String() = Split(str2, vbCr)
                notify.Text = spt2(0)

            End If
            ' The four flags are tested in a fixed order and each match overwrites txtshipment.
            ' When several flags are set, the last one wins: Consol over LCL, LCL over FCL, FCL
            ' over Air. Each flag is compared with the text "True", which is how a Boolean column
            ' prints.
            If oTableBillOfLading.Rows.Count > 0 Then
                If oTableBillOfLading.Rows(0).Item("air").ToString = "True" Then
                    Dim index As TextObject = rpt.ReportDefinition.ReportObjects("txtshipment")
                    index.Text = "Air"
                End If
                If oTableBillOfLading.Rows(0).Item("fcl").ToString = "True" Then
                    Dim index As TextObject = rpt.ReportDefinition.ReportObjects("txtshipment")
                    index.Text = "FCL"
                End If
                If oTableBillOfLading.Rows(0).Item("lcl").ToString = "True" Then
                    Dim index As TextObject = rpt.ReportDefinition.ReportObjects("txtshipment")
                    index.Text = "LCL"
                End If
                If oTableBillOfLading.Rows(0).Item("consol").ToString = "True" Then
                    Dim index As TextObject = rpt.ReportDefinition.ReportObjects("txtshipment")
                    index.Text = "Consol"
                End If


                ' From here on, several object names differ from the column that feeds them:
                ' txtkindofgoods gets paidreceived, txtservicecontract gets ShipperRef and TXTPO
                ' gets OnboardDate. Renaming either side breaks the mapping silently.
                Dim txtpo As TextObject = rpt.ReportDefinition.ReportObjects("txtkindofgoods")
                txtpo.Text = oTableBillOfLading.Rows(0).Item("paidreceived").ToString

                Dim txtsc As TextObject = rpt.ReportDefinition.ReportObjects("txtservicecontract")
                txtsc.Text = oTableBillOfLading.Rows(0).Item("ShipperRef").ToString

                Dim txtref As TextObject = rpt.ReportDefinition.ReportObjects("REF")
                txtref.Text = oTableBillOfLading.Rows(0).Item("REF").ToString

                ' TXTTKHQ shows the TKHQ column as ToString prints it, with no formatting.
                Dim txtTKHQ As TextObject = rpt.ReportDefinition.ReportObjects("TXTTKHQ")
                txtTKHQ.Text = oTableBillOfLading.Rows(0).Item("TKHQ").ToString

                ' OnboardDate is shown exactly as ToString renders the stored value, so its format
                ' follows the column type and the current culture.
                Dim txtOnboard As TextObject = rpt.ReportDefinition.ReportObjects("TXTPO")
                txtOnboard.Text = oTableBillOfLading.Rows(0).Item("OnboardDate").ToString

                ' txtmbl takes mblcarrier, while txthbl below starts from mblmawb; these are two
                ' different columns.
                Dim txtmbl As TextObject = rpt.ReportDefinition.ReportObjects("txtmbl")
                txtmbl.Text = oTableBillOfLading.Rows(0).Item("mblcarrier").ToString

                ' txthbl starts from mblmawb, the same column that is later kept in mblhbl for the
                ' soa row.
                txthbl = rpt.ReportDefinition.ReportObjects("txthbl")

                txthbl.Text = oTableBillOfLading.Rows(0).Item("mblmawb").ToString
                ' The HBL object shows mblmawb unless hblhawb is non-blank. It stays hidden unless
                ' chkHBL is ticked.
                If oTableBillOfLading.Rows(0).Item("hblhawb").ToString.Trim <> "" Then
                    txthbl.Text = oTableBillOfLading.Rows(0).Item("hblhawb").ToString
                End If


                If chkHBL.Checked = False Then
                    rpt.ReportDefinition.ReportObjects("txthbl").ObjectFormat.EnableSuppress = True
                Else
                    rpt.ReportDefinition.ReportObjects("txthbl").ObjectFormat.EnableSuppress = False
                End If

                ' Vessel and voyage share one object, separated by two spaces.
                txtoceanvessel = rpt.ReportDefinition.ReportObjects("OceanVessel")
                txtoceanvessel.Text = oTableBillOfLading.Rows(0).Item("Vessel").ToString + "  " + oTableBillOfLading.Rows(0).Item("VoyAge").ToString

                txtpol = rpt.ReportDefinition.ReportObjects("POL")
                txtpol.Text = oTableBillOfLading.Rows(0).Item("POL").ToString

                txtpod = rpt.ReportDefinition.ReportObjects("POD")
                txtpod.Text = oTableBillOfLading.Rows(0).Item("POD").ToString

                txtdel = rpt.ReportDefinition.ReportObjects("DEL")
                txtdel.Text = oTableBillOfLading.Rows(0).Item("DEL").ToString

                ' DEST and txticdPort come straight from the bill row; txticdPort shows the
                ' importCY column.
                Dim dest As TextObject = rpt.ReportDefinition.ReportObjects("DEST")
                dest.Text = oTableBillOfLading.Rows(0).Item("DEST").ToString

                txticdPort = rpt.ReportDefinition.ReportObjects("txticdPort")
                txticdPort.Text = oTableBillOfLading.Rows(0).Item("importCY").ToString

                Dim txtNODEBIT As TextObject = rpt.ReportDefinition.ReportObjects("txtrefno")
                ' txtrefno shows NODEBIT even when it is empty, while the note number kept for
                ' saving falls back to ref in that case.
                txtNODEBIT.Text = oTableBillOfLading.Rows(0).Item("NODEBIT").ToString

                Dim txtBLType As TextObject = rpt.ReportDefinition.ReportObjects("TXTBLtYPE")
                txtBLType.Text = oTableBillOfLading.Rows(0).Item("BL_TYPE").ToString
                ' str holds the raw description here and is reused below for the padded commodity
                ' text.
                str = oTableBillOfLading.Rows(0).Item("DESCRIPTION").ToString

                ' Splitting on vbCr alone leaves the vbLf of a CR LF pair at the start of the next
                ' piece, and that character stays in the joined text.
                Dim spt As String() = Split(str, vbCr)

                QueryCountContainer()


                ' str is emptied so it can collect the padded pieces.
                str = ""
                Dim cmdt As TextObject = rpt.ReportDefinition.ReportObjects("txtcommodity")
                For i = 0 To spt.Length - 1 Step 1
                    str = str & spt(i)
                    ' The source lines are joined with no break between them. Padding in steps of
                    ' five spaces, from the line's length up to Width \ 50, pushes the next line
                    ' onto a new wrap. Example: a Width of 7200 gives 144, so a 40-character line
                    ' gets 105 groups of five spaces. A line at or beyond that length gets no
                    ' padding.
                    For k As Integer = spt(i).Length To cmdt.Width \ 50 Step 1
                        str = str + "     "
                    Next
                Next
                ' The joined, padded text goes into the commodity object in one assignment.
                cmdt.Text = str

            End If

            ' With no cargo rows, the container, amount, gross, CBM and kgavailable objects keep
            ' their design text.
            If oTableCargoInfo.Rows.Count > 0 Then
                Dim strContainer As String = ""
                Dim tongkien As Double = 0
                Dim tongcbm As Double = 0
                Dim tongkg As Double = 0
                Dim sokien, sokg, sokhoi As Double
                sokien = 0
                sokg = 0
                sokhoi = 0

                ' Blank values are skipped, and values that fail numeric conversion are dropped by
                ' the empty Catch. A bad row therefore lowers the total instead of stopping the
                ' print.
                For i = 0 To oTableCargoInfo.Rows.Count - 1 Step 1
                    If oTableCargoInfo.Rows(i).Item("sokien").ToString <> "" Then
                        Try
                            ' Adding the column text to a Double makes VB convert that text using
                            ' the current culture's number format.
                            sokien = sokien + oTableCargoInfo.Rows(i).Item("sokien").ToString

                        Catch ex As Exception
                        End Try
                    End If
                    If oTableCargoInfo.Rows(i).Item("sokg").ToString <> "" Then
                        Try

                            ' Weight is converted and summed the same way as the piece count, with
                            ' the same empty Catch for values that cannot be converted.
                            sokg = sokg + oTableCargoInfo.Rows(i).Item("sokg").ToString
                        Catch ex As Exception
                        End Try
                    End If
                    If oTableCargoInfo.Rows(i).Item("sokhoi").ToString <> "" Then
                        Try
                            ' Volume follows the same pattern; the three sums are independent, so
                            ' one bad column does not affect the other two.
                            sokhoi = sokhoi + oTableCargoInfo.Rows(i).Item("sokhoi").ToString

                        Catch ex As Exception
                        End Try
                    End If
                    ' Each container adds "number/seal - ", which leaves a trailing " - ".
                    strContainer = strContainer & oTableCargoInfo.Rows(i).Item("containerno").ToString & "/" & oTableCargoInfo.Rows(i).Item("seal").ToString & " - "
                Next
                Dim container As TextObject = rpt.ReportDefinition.ReportObjects("Container")
                ' Example with two rows: C1/S1 - C2/S2 - , including the trailing separator.
                container.Text = strContainer

                Dim amount As TextObject = rpt.ReportDefinition.ReportObjects("txtamount")
                ' The package type comes from the first cargo row only.
                amount.Text = sokien.ToString & " " & oTableCargoInfo.Rows(0).Item("type").ToString & " / "

                Dim gross As TextObject = rpt.ReportDefinition.ReportObjects("Gross")
                ' FormatNumber rounds to two decimals with grouping, so a sum of 1234.567 prints
                ' as 1,234.57 KGS / in a culture using commas and points.
                gross.Text = FormatNumber(sokg.ToString, 2) & " KGS / "
                Dim cbm As TextObject = rpt.ReportDefinition.ReportObjects("CBM")
                ' Volume uses three decimals, so 12.3456 prints as 12.346 CBM.
                cbm.Text = FormatNumber(sokhoi.ToString, 3) & " CBM"
                Try
                    ' This value is read from the bill row, not from cargo. Any failure here,
                    ' including a missing bill row, leaves txtKgAvailable as designed.
                    If oTableBillOfLading.Rows(0).Item("kgavailable").ToString <> "" Then
                        Dim KgAvailable As TextObject = rpt.ReportDefinition.ReportObjects("txtKgAvailable")
                        KgAvailable.Text = "" & FormatNumber(oTableBillOfLading.Rows(0).Item("kgavailable").ToString, 2) & " KGS"
                    End If
                Catch ex As Exception
                End Try
            End If
            ' When a remarks row exists, the DEL object set from the bill above is overwritten
            ' with the ETA date. CDate raises on a blank sailingdate or ETA, and the outer Catch
            ' then closes the form.
            If oTableremarks.Rows.Count > 0 Then
                Dim Arrival As TextObject = rpt.ReportDefinition.ReportObjects("Arrival")
                ' Assigning the Date to Text uses VB's default conversion, which prints the date
                ' alone when the time part is midnight and adds the time otherwise.
                Arrival.Text = CDate(oTableremarks.Rows(0).Item("sailingdate").ToString)

                Dim txteta As TextObject = rpt.ReportDefinition.ReportObjects("DEL")
                txteta.Text = CDate(oTableremarks.Rows(0).Item("ETA").ToString)

                Dim ngaynhanlenh As TextObject = rpt.ReportDefinition.ReportObjects("txtngaynhanlenh")
                ' The collection date is ETA plus one day, in the default date string.
                ngaynhanlenh.Text = CDate(oTableremarks.Rows(0).Item("ETA").ToString).AddDays(1) & " affer 08h30"

                Dim Payment As TextObject = rpt.ReportDefinition.ReportObjects("Payment")
                ' Payment shows CY_CFS_ITEM from the same remark row.
                Payment.Text = oTableremarks.Rows(0).Item("CY_CFS_ITEM").ToString

            End If

            Dim phi As Object = rpt.ReportDefinition.ReportObjects("txtphi")
            Dim ds As DataSet
            ds = New DataSet
            Dim strSql1 As String
            strSql1 = " select * from logistics  where blob_id='" & Replace(gLogisticsID, "'", "''") & "' "
            ds = ReadDataSet(strSql1)
            Dim total_phi_USD, total_phi_VND, total_phi_EURO, phi_VND, phi_USD, phi_EURO, total_phi, tongcong, tong, tongVND, thanhtien As Double
            total_phi_USD = 0
            total_phi_VND = 0
            total_phi_EURO = 0
            phi_VND = 0
            phi_EURO = 0
            phi_USD = 0
            total_phi = 0
            tongcong = 0
            tong = 0
            tongVND = 0
            thanhtien = 0
            Dim curr As String
            curr = ""
            Dim ds1 As DataSet = New DataSet
            Dim str3 As String
            ' j numbers the report slots from 1 while charge rows are listed. The padding loops
            ' further down reuse j as their counter.
            Dim j As Integer = 1
            Dim ds2 As DataSet = New DataSet
            ' Only Debit lines of this shipment that are billed to gLogisticsCusID are listed.
            ' Save to SOA records the same customer id, so the saved amounts belong to the lines
            ' printed here.
            Dim str5 As String = "select * from logisticsfreight left join customer on logisticsfreight.customerid=customer.customer_id left join charge on logisticsfreight.itemid=charge.charge_id where logisticsid='" & Replace(gLogisticsID, "'", "''") & "' and customerid='" & Replace(gLogisticsCusID, "'", "''") & "' and debitcredit='Debit'"
            ds2 = ReadDataSet(str5)
            ' With no matching charge lines, both sums stay 0, the slot objects keep their design
            ' text and the totals print as 0.
            If ds2.Tables(0).Rows.Count > 0 Then
                For i = 0 To ds2.Tables(0).Rows.Count - 1 Step 1
                    ' Slot j starts at 1 and advances once per charge row, so the report needs
                    ' txtstt, txtitem and the matching price objects numbered up to the row count.
                    Dim stt As Object = rpt.ReportDefinition.ReportObjects("txtstt" & j)
                    ' stt shows i + 1, which equals j because both advance once per row.
                    stt.Text = (i + 1).ToString
                    Dim item As Object = rpt.ReportDefinition.ReportObjects("txtitem" & j)
                    ' txtitem shows the dvt column of the joined row.
                    item.Text = ds2.Tables(0).Rows(i).Item("dvt").ToString
                    ' cur is overwritten on every row, so after the loop it holds the currency of
                    ' the last listed row, and that value is what Button1_Click saves as CUR.
                    cur = ds2.Tables(0).Rows(i).Item("currency").ToString
                    ' Rows with os = "True" fill the underscore-suffixed objects and add to
                    ' total_phi_USD, which prints as txtthuho. All other rows fill the plain
                    ' objects and add to tong, which prints as txtcongty. Both kinds share the
                    ' counter j, so each slot number is filled in only one of the two column sets.
                    If ds2.Tables(0).Rows(i).Item("os").ToString = "True" Then


                        Dim txtthanhtien As Object = rpt.ReportDefinition.ReportObjects("txtthanhtien_" & j)
                        ' The pre-tax price shows with no decimals, so 10.6 prints as 11.
                        txtthanhtien.Text = FormatNumber(ds2.Tables(0).Rows(i).Item("pricetruocthue").ToString, 0)
                        Dim txttienthue As Object = rpt.ReportDefinition.ReportObjects("txttienthue_" & j)
                        ' Tax is computed from the base already rounded to whole units, and each
                        ' line total is read back from its formatted text, so the totals add
                        ' rounded lines. Example: a base of 10.6 at taxprice 10 shows 11, the tax
                        ' is 11 × 10 / 100 = 1.1, and the line total rounds 10.6 + 1.1 to 12. CDbl
                        ' reads the grouped text back in the current culture.
                        txttienthue.Text = FormatNumber(CDbl(ds2.Tables(0).Rows(i).Item("pricetruocthue").ToString), 0) * CDbl(ds2.Tables(0).Rows(i).Item("taxprice").ToString) / 100
                        Dim txttong As Object = rpt.ReportDefinition.ReportObjects("txttong_" & j)
                        txttong.Text = FormatNumber(CDbl(ds2.Tables(0).Rows(i).Item("pricetruocthue").ToString) + CDbl(txttienthue.Text), 0)
                        ' The on-behalf sum adds the line totals of every os row, whatever its
                        ' currency column says.
                        total_phi_USD = total_phi_USD + CDbl(txttong.text)

                    Else


                        ' Same three steps as the os branch, on the objects without the
                        ' underscore.
                        Dim txtthanhtien As Object = rpt.ReportDefinition.ReportObjects("txtthanhtien" & j)
                        txtthanhtien.Text = FormatNumber(ds2.Tables(0).Rows(i).Item("pricetruocthue").ToString, 0)
                        Dim txttienthue As Object = rpt.ReportDefinition.ReportObjects("txttienthue" & j)
                        txttienthue.Text = FormatNumber(CDbl(ds2.Tables(0).Rows(i).Item("pricetruocthue").ToString), 0) * CDbl(ds2.Tables(0).Rows(i).Item("taxprice").ToString) / 100
                        Dim txttong As Object = rpt.ReportDefinition.ReportObjects("txttong" & j)
                        txttong.Text = FormatNumber(CDbl(ds2.Tables(0).Rows(i).Item("pricetruocthue").ToString) + CDbl(txttienthue.Text), 0)
                        ' tong collects the rounded line totals of every row whose os value is not
                        ' the text True, including rows where os is empty.
                        tong = tong + CDbl(txttong.text)

                    End If
                    ' After the loop, j is one more than the number of listed rows.
                    j = j + 1
                Next
            End If


            ' The amount in words covers both company charges and on-behalf charges, stated in
            ' USD.
            Dim sayusd As Object = rpt.ReportDefinition.ReportObjects("txtsayusd")
            Dim sayVND As Object = rpt.ReportDefinition.ReportObjects("txtsayVND")
            Dim ctyUSD As Object = rpt.ReportDefinition.ReportObjects("txtcongty")
            Dim thuhoUSD As Object = rpt.ReportDefinition.ReportObjects("txtthuho")
            ' Both subtotals print with no decimals and with grouping, so 1100000 shows as
            ' 1,100,000 where commas group thousands.
            ctyUSD.text = FormatNumber(tong.ToString, 0)
            thuhoUSD.text = FormatNumber(total_phi_USD.ToString, 0)
            Dim totalUSDVN As Object = rpt.ReportDefinition.ReportObjects("totalUSDVND")
            ' The grand total adds the two unrounded sums; with 1,100,000 and 250,000 it shows
            ' 1,350,000.
            totalUSDVN.Text = FormatNumber(tong + total_phi_USD, 0)
            sayVND.Text = ENumberToWord((tong + total_phi_USD), "USD")

            ' The note number and MBL are kept for Save to SOA. The number falls back to ref when
            ' NODEBIT is empty. With no bill row the exception is swallowed and sochungtu stays
            ' "".
            ngay = uniqueidentifier.Getdate().Date.ToShortDateString
            Try
                ' With no bill row, Rows(0) raises, the empty Catch below swallows it, and
                ' sochungtu stays the "" set at the start of the method.
                sochungtu = oTableBillOfLading.Rows(0).Item("NODEBIT").ToString
                If sochungtu = "" Then

                    sochungtu = oTableBillOfLading.Rows(0).Item("ref").ToString

                End If

                Try
                    ' mblhbl is not reset at the start of PrintRpt, so when this read fails the
                    ' previous run's value is what gets saved.
                    mblhbl = oTableBillOfLading.Rows(0).Item("mblmawb").ToString

                Catch ex As Exception

                End Try
            Catch ex As Exception

            End Try

            ' This is the same customer the charge query filtered on.
            customerid = gLogisticsCusID
            Try
                ' amountdebit holds the company subtotal as plain text without grouping, for
                ' example 1100000, not the 1,100,000 shown on the report.
                amountdebit = tong.ToString

            Catch ex As Exception
                amountdebit = 0
            End Try
            Try
                ' THUHO holds the on-behalf subtotal in the same plain form, and it is parsed back
                ' with CDbl just below.
                THUHO = total_phi_USD.ToString

            Catch ex As Exception
                THUHO = 0
            End Try
            ' THUHO is parsed back to a number, so total is amountdebit plus THUHO. Example:
            ' 1100000 and 250000 give "1350000", with no grouping.
            total = (tong + CDbl(THUHO)).ToString

            Dim dong1, dong2, dong3 As String
            Dim spt1() As String = Split(str1, vbCr)
            Dim spt11() As String

            ' Each piece of str1, split on carriage returns, loses its line feeds and gets spaces
            ' from its length up to phi.Width \ 10, the same wrap-filling scheme used for the
            ' account text below.
            For i = 0 To spt1.Length - 1 Step 1
                dong1 += spt1(i).Replace(Chr(10), "")

                For j = spt1(i).Length To phi.Width \ 10 Step 1
                    dong1 += " "

                Next
            Next
            ' The padded block goes into txtphi in one assignment.
            phi.Text = dong1

            Dim taikhoan As String
            ' The bank account text is chosen by the cbotk entry. Line feeds become two spaces,
            ' and each line is padded with spaces up to Width \ 10 characters. Example: a Width of
            ' 2880 gives 288, so a 30-character line gets 259 spaces. j is reused here as a
            ' counter after the charge slots are filled.
            taikhoan = getOptionValue("debit", "debit", "debit", cbotk.Text, "C")
            ' taikhoan1 is held as Object, so its Width is read through late binding in the loop
            ' below.
            Dim taikhoan1 As Object = rpt.ReportDefinition.ReportObjects("txttaikhoan")
            Dim sptTK As String() = Split(taikhoan, vbCr)
            For i = 0 To sptTK.Length - 1 Step 1
                dong2 += sptTK(i).Replace(Chr(10), "  ")
                For j = sptTK(i).Length To taikhoan1.Width \ 10 Step 1
                    dong2 += " "
                Next
            Next
            ' The padded account text replaces whatever the layout held in txttaikhoan.
            taikhoan1.Text = dong2

            ' When flag = 1, the margins stored in Option_Renamed replace the report's own
            ' margins. Otherwise the .rpt margins apply.
            If flag = 1 Then
                ' The four margin values are written onto the value read from PageMargins, then
                ' passed to ApplyPageMargins, which is what puts them on the report.
                Dim footerMargins As Object
                footerMargins = rpt.PrintOptions.PageMargins
                footerMargins.topMargin = Option_Renamed.gTopM
                footerMargins.bottomMargin = Option_Renamed.gBottomM
                footerMargins.leftMargin = Option_Renamed.gLeftM
                footerMargins.rightMargin = Option_Renamed.gRightM
                rpt.PrintOptions.ApplyPageMargins(footerMargins)
            End If


            ' Day, Month and Year print from frmInBoundRemarks.dtpPrintdate, not from the date
            ' shown in txtngay.
            Dim value As Date = frmInBoundRemarks.dtpPrintdate.Value
            Dim textObj As TextObject
            textObj = rpt.ReportDefinition.ReportObjects("Day")
            ' Day, Month and Year get plain numbers without leading zeros: a print date of 5 March
            ' prints 5 and 3.
            textObj.Text = value.Day
            textObj = rpt.ReportDefinition.ReportObjects("Month")
            textObj.Text = value.Month
            textObj = rpt.ReportDefinition.ReportObjects("Year")
            textObj.Text = value.Year

            ' ShowReport receives the report before the orientation is chosen below, and the
            ' Refresh calls that follow redraw it with the final settings.
            ShowReport(CrystalReportViewer1, rpt)
            ' Orientation follows frmMain's Portrait menu check at the moment of each build, so a
            ' change there takes effect on the next Refresh.
            If frmMain.mnuReportOrientationPortrait.Checked = True Then
                rpt.PrintOptions.PaperOrientation = PaperOrientation.Portrait
            Else
                rpt.PrintOptions.PaperOrientation = PaperOrientation.Landscape
            End If
            rpt.Refresh()
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.Show()
        Catch ex As Exception
            ' The form is closed first and the error message shows afterwards, through msgErr.
            Me.Close()
            MsgBox(msgErr(Me, Err.Description, ""))
        End Try
    End Sub
    ''' <summary>
    ''' This variant uses ReportDebit.rpt and reads charges from the outbound row's ten flat column
    ''' sets, Debit1 to Debit10. Each line is converted to VND with tigia at the sailing date.
    ''' </summary>
    Public Sub PrintRpt_tigia()
        ' Unlike PrintRpt, this method uses one On Error handler for everything. Any failure,
        ' including an unconvertible charge value, jumps to the end, where the form is closed.
        On Error GoTo ErrorHandler
        ' This method does not reset or set the note fields, so a Button1_Click after it saves the
        ' values left by the last PrintRpt run.
        QueryBillOfLading()
        QueryCargo()
        QueryCustomerInfo()
        QueryRemark()
        Dim i As Integer
        Dim kienhang, trongluong, thetich, demsokienhang As Double
        kienhang = 0

        trongluong = 0
        thetich = 0
        demsokienhang = 0
        Dim socont As Integer
        socont = IIf(oTableCargoInfo.Rows.Count - 1 > 16, 16, oTableCargoInfo.Rows.Count - 1)

        demsokienhang = oTableCargoInfo.Rows.Count - 1 - (socont)

        Dim str, str1, str2 As String
        Dim rpt As New ReportDocument
        Dim reportPath As String
        Dim reportName As String
        Dim stPcontacto As String

        ' This variant loads ReportDebit.rpt, whose object names differ in places from the
        ' PrintRpt layout, for example Description instead of txtcommodity.
        reportName = "ReportDebit"
        reportPath = Application.StartupPath & "\" & reportName & ".rpt"

        If Not System.IO.File.Exists(reportPath) Then
            DisplayMessage(True, "Không có file Report:" & vbCrLf & reportPath, "", 48)
            Exit Sub
        End If
        rpt.Load(reportPath)
        Dim txtbl As TextObject
        Dim txthbl As TextObject
        Dim txtngay As TextObject
        Dim txtpol As TextObject
        Dim txtpod As TextObject
        Dim txtdel As TextObject
        Dim txtoceanvessel As TextObject
        Dim descriptionofgoods As TextObject
        Dim containerNo As TextObject
        Dim txticdPort As TextObject
        Dim txt1, txtquantity, txtUnitprice, txtprice As TextObject

        txtbl = rpt.ReportDefinition.ReportObjects("BL_NO")
        txtbl.Text = gBillNoInBound
        txtngay = rpt.ReportDefinition.ReportObjects("txtngay")
        txtngay.Text = "Date :  " & CDate(uniqueidentifier.Getdate()).Date.ToString().Replace("12:00:00 AM", "")
        If oTableCustomerInfo.Rows.Count > 0 Then
            Dim shp As TextObject = rpt.ReportDefinition.ReportObjects("shipper_1")
            Dim spt0() As String = Split(oTableCustomerInfo.Rows(0).Item("shipper").ToString, vbCr)

            ' Only the first line of the shipper text prints, as in PrintRpt.
            shp.Text = spt0(0)

            Dim cnee As TextObject = rpt.ReportDefinition.ReportObjects("Consignee_1")
            ' Consignee shows the text of frmOutbound.cboCusDebitIn as it stands, with no customer
            ' lookup, and no address, attention or tax code objects are filled.
            cnee.Text = frmOutbound.cboCusDebitIn.Text

            Dim notify As TextObject = rpt.ReportDefinition.ReportObjects("notify_1")
            str2 = oTableCustomerInfo.Rows(0).Item("notify").ToString
            Dim spt2 As String() = Split(str2, vbCr)
            notify.Text = spt2(0)

        End If
        ' The bill block sets the same reference, HBL, vessel, port and type objects as PrintRpt,
        ' without the shipment type flags or the TKHQ and onboard fields.
        If oTableBillOfLading.Rows.Count > 0 Then
            Dim txtref As TextObject = rpt.ReportDefinition.ReportObjects("REF")
            txtref.Text = oTableBillOfLading.Rows(0).Item("REF").ToString

            Dim txtmbl As TextObject = rpt.ReportDefinition.ReportObjects("txtmbl")
            txtmbl.Text = oTableBillOfLading.Rows(0).Item("mblcarrier").ToString

            txthbl = rpt.ReportDefinition.ReportObjects("txthbl")

            txthbl.Text = oTableBillOfLading.Rows(0).Item("mblmawb").ToString
            If oTableBillOfLading.Rows(0).Item("hblhawb").ToString.Trim <> "" Then
                txthbl.Text = oTableBillOfLading.Rows(0).Item("hblhawb").ToString
            End If


            ' The HBL object is hidden or shown by chkHBL exactly as in PrintRpt.
            If chkHBL.Checked = False Then
                rpt.ReportDefinition.ReportObjects("txthbl").ObjectFormat.EnableSuppress = True
            Else
                rpt.ReportDefinition.ReportObjects("txthbl").ObjectFormat.EnableSuppress = False
            End If

            txtoceanvessel = rpt.ReportDefinition.ReportObjects("OceanVessel")
            txtoceanvessel.Text = oTableBillOfLading.Rows(0).Item("Vessel").ToString + "  " + oTableBillOfLading.Rows(0).Item("VoyAge").ToString

            txtpol = rpt.ReportDefinition.ReportObjects("POL")
            txtpol.Text = oTableBillOfLading.Rows(0).Item("POL").ToString

            txtpod = rpt.ReportDefinition.ReportObjects("POD")
            txtpod.Text = oTableBillOfLading.Rows(0).Item("POD").ToString

            txtdel = rpt.ReportDefinition.ReportObjects("DEL")
            txtdel.Text = oTableBillOfLading.Rows(0).Item("DEL").ToString

            Dim dest As TextObject = rpt.ReportDefinition.ReportObjects("DEST")
            dest.Text = oTableBillOfLading.Rows(0).Item("DEST").ToString

            txticdPort = rpt.ReportDefinition.ReportObjects("txticdPort")
            txticdPort.Text = oTableBillOfLading.Rows(0).Item("importCY").ToString

            Dim txtNODEBIT As TextObject = rpt.ReportDefinition.ReportObjects("txtrefno")
            txtNODEBIT.Text = oTableBillOfLading.Rows(0).Item("NODEBIT").ToString

            Dim txtBLType As TextObject = rpt.ReportDefinition.ReportObjects("TXTBLtYPE")
            txtBLType.Text = oTableBillOfLading.Rows(0).Item("BL_TYPE").ToString
            str = oTableBillOfLading.Rows(0).Item("DESCRIPTION").ToString

            Dim spt As String() = Split(str, vbCr)

            QueryCountContainer()


            str = ""
            ' The Description object replaces txtcommodity here. Width \ 50 still sets the padding
            ' limit, so a Width of 6000 allows pieces up to 120 characters before padding stops.
            Dim cmdt As TextObject = rpt.ReportDefinition.ReportObjects("Description")
            For i = 0 To spt.Length - 1 Step 1
                str = str & spt(i)
                For k As Integer = spt(i).Length To cmdt.Width \ 50 Step 1
                    str = str + "     "
                Next
            Next
            cmdt.Text = str

        End If

        ' With no cargo row, the package, weight, volume and container objects keep their design
        ' text.
        If oTableCargoInfo.Rows.Count > 0 Then

            Dim tongkien As Double = 0
            Dim tongcbm As Double = 0
            Dim tongkg As Double = 0
            Dim sokien, sokg, sokhoi As Double
            sokien = 0
            sokg = 0
            sokhoi = 0
            Dim container1 As String = ""


            ' Totals come from sokien1 to sokien9, sokg1 to sokg9 and sokhoi1 to sokhoi9 of the
            ' first cargo row only. These additions have no guard, so a non-numeric value jumps to
            ' ErrorHandler and closes the form.
            For i = 1 To 9
                If oTableCargoInfo.Rows(0).Item("sokien" & i).ToString <> "" Then

                    ' Each numbered column is added to the Double as text, so VB converts it with
                    ' the current culture.
                    sokien = sokien + oTableCargoInfo.Rows(0).Item("sokien" & i).ToString
                End If
                If oTableCargoInfo.Rows(0).Item("sokg" & i).ToString <> "" Then
                    sokg = sokg + oTableCargoInfo.Rows(0).Item("sokg" & i).ToString
                End If
                If oTableCargoInfo.Rows(0).Item("sokhoi" & i).ToString <> "" Then
                    sokhoi = sokhoi + oTableCargoInfo.Rows(0).Item("sokhoi" & i).ToString
                End If
            Next

            Dim amount As TextObject = rpt.ReportDefinition.ReportObjects("txtamount")
            ' These totals print with fixed prefixes and no number formatting, so 1234.5 prints as
            ' 1234.5.
            amount.Text = "No. Of Pkgs : " & sokien.ToString
            Dim gross As TextObject = rpt.ReportDefinition.ReportObjects("Gross")
            gross.Text = "Gross Weight : " & sokg.ToString
            Dim cbm As TextObject = rpt.ReportDefinition.ReportObjects("CBM")
            cbm.Text = "Meas : " & sokhoi.ToString



            ' Nine container/seal pairs are joined by single spaces. Empty pairs still add their
            ' spaces.
            container1 = oTableCargoInfo.Rows(0).Item("containerno1").ToString & " " & oTableCargoInfo.Rows(0).Item("seal1").ToString & " " & oTableCargoInfo.Rows(0).Item("containerno2").ToString & " " & oTableCargoInfo.Rows(0).Item("seal2").ToString _
            & " " & oTableCargoInfo.Rows(0).Item("containerno3").ToString & " " & oTableCargoInfo.Rows(0).Item("seal3").ToString _
            & " " & oTableCargoInfo.Rows(0).Item("containerno4").ToString & " " & oTableCargoInfo.Rows(0).Item("seal4").ToString _
            & " " & oTableCargoInfo.Rows(0).Item("containerno5").ToString & " " & oTableCargoInfo.Rows(0).Item("seal5").ToString _
            & " " & oTableCargoInfo.Rows(0).Item("containerno6").ToString & " " & oTableCargoInfo.Rows(0).Item("seal6").ToString _
            & " " & oTableCargoInfo.Rows(0).Item("containerno7").ToString & " " & oTableCargoInfo.Rows(0).Item("seal7").ToString _
            & " " & oTableCargoInfo.Rows(0).Item("containerno8").ToString & " " & oTableCargoInfo.Rows(0).Item("seal8").ToString _
            & " " & oTableCargoInfo.Rows(0).Item("containerno9").ToString & " " & oTableCargoInfo.Rows(0).Item("seal9").ToString

            ' The single spaces between every container and seal pair remain even when some pairs
            ' are empty.
            Dim container As TextObject = rpt.ReportDefinition.ReportObjects("Container")
            container.Text = container1



        End If
        ' A remark row supplies the DEL, collection-date and payment objects; without one they
        ' keep their design text.
        If oTableremarks.Rows.Count > 0 Then

            ' DEL is overwritten here with the sailing date, where PrintRpt uses ETA.
            Dim txteta As TextObject = rpt.ReportDefinition.ReportObjects("DEL")
            txteta.Text = CDate(oTableremarks.Rows(0).Item("SAILINGDATE").ToString)

            Dim ngaynhanlenh As TextObject = rpt.ReportDefinition.ReportObjects("txtngaynhanlenh")
            ' Same ETA plus one day text as in PrintRpt; this layout has no Arrival object.
            ngaynhanlenh.Text = CDate(oTableremarks.Rows(0).Item("ETA").ToString).AddDays(1) & " affer 08h30"

            Dim Payment As TextObject = rpt.ReportDefinition.ReportObjects("Payment")
            Payment.Text = oTableremarks.Rows(0).Item("CY_CFS_ITEM").ToString

        End If
        Dim phi As Object = rpt.ReportDefinition.ReportObjects("txtphi")

        Dim ds As DataSet
        ds = New DataSet
        Dim strSql1 As String
        ' Charges come from the outbound table, not logistics, under the same gLogisticsID key.
        strSql1 = " select * from outbound  where blob_id='" & Replace(gLogisticsID, "'", "''") & "' "
        ' Only Tables(0).Rows(0) of this result is read below, once for each of the ten slots.
        ds = ReadDataSet(strSql1)
        Dim total_phi_USD, total_phi_VND, total_phi_EURO, phi_VND, phi_USD, phi_EURO, total_phi, tongcong, tong, tongVND As Double
        total_phi_USD = 0
        total_phi_VND = 0
        total_phi_EURO = 0
        phi_VND = 0
        phi_EURO = 0
        phi_USD = 0
        total_phi = 0
        tongcong = 0
        tong = 0
        tongVND = 0
        Dim curr As String
        curr = ""
        Dim ds1 As DataSet = New DataSet
        Dim str3 As String
        ' j counts printed slots, not source slots, so the numbered report objects are filled in
        ' from 1 with no gaps.
        Dim j As Integer = 1
        ' With no outbound row no charge lines print, and the Rows(0) reads in the totals below
        ' raise into ErrorHandler.
        If ds.Tables(0).Rows.Count > 0 Then

            ' A slot is used only when its quantity is filled and its customer matches
            ' gLogisticsCusID. j packs the used slots together, so Debit3 may print in slot 1.
            If ds.Tables(0).Rows(0).Item("quantityDebit1").ToString <> "" And ds.Tables(0).Rows(0).Item("CustomerIDDebit1").ToString = gLogisticsCusID Then
                ' item starts with the raw item text and is then replaced by the charge lookup
                ' result when one exists.
                Dim item As Object = rpt.ReportDefinition.ReportObjects("txtitem" & j)
                item.Text = ds.Tables(0).Rows(0).Item("itemsDebit1").ToString
                ' LIKE with % on both sides takes the first charge whose name contains the item
                ' text. A % or _ inside the item acts as a wildcard. With no match, the raw item
                ' text stays.
                str3 = " select * from charge where charge like  N'%" & Replace(ds.Tables(0).Rows(0).Item("itemsDebit1").ToString, "'", "''") & "%' "
                ' ds1 is replaced by each lookup, and only its first row is read.
                ds1 = ReadDataSet(str3)
                If ds1.Tables(0).Rows.Count > 0 Then
                    item.Text = ds1.Tables(0).Rows(0).Item("charge_code").ToString
                Else
                    item.Text = ds.Tables(0).Rows(0).Item("itemsDebit1").ToString

                End If
                ' The currency code prints next to the line as stored, and it also decides which
                ' of the three sums the price joins below.
                Dim curr1 As Object = rpt.ReportDefinition.ReportObjects("txtcur" & j)
                curr1.Text = ds.Tables(0).Rows(0).Item("currencyDebit1").ToString
                Dim unit As Object = rpt.ReportDefinition.ReportObjects("txtunit" & j)
                unit.Text = ds.Tables(0).Rows(0).Item("container_typeDebit1").ToString
                Dim quantity As Object = rpt.ReportDefinition.ReportObjects("txtquantity" & j)
                ' FormatNumber with two places: a quantity of 3 shows as 3.00, and 1500 as
                ' 1,500.00 where commas group thousands.
                quantity.Text = FormatNumber(ds.Tables(0).Rows(0).Item("QuantityDebit1").ToString, 2)

                Dim UnitPrice As Object = rpt.ReportDefinition.ReportObjects("txtUnitprice" & j)
                UnitPrice.Text = FormatNumber(ds.Tables(0).Rows(0).Item("UnitpriceDebit1").ToString, 2)

                Dim price As Object = rpt.ReportDefinition.ReportObjects("txtprice" & j)
                price.Text = FormatNumber(ds.Tables(0).Rows(0).Item("pricetruocthueDebit1").ToString, 2)

                Dim txtpricevnd As Object = rpt.ReportDefinition.ReportObjects("txtpricevnd" & j)

                ' Example: 100.00 USD at a tigia of 23,000 prints 2,300,000.00.
                txtpricevnd.Text = FormatNumber(CDbl(ds.Tables(0).Rows(0).Item("pricetruocthueDebit1").ToString) * tigia(ds.Tables(0).Rows(0).Item("CurrencyDebit1").ToString, ds.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                ' USD and VND each keep their own total. Every other currency adds into
                ' total_phi_EURO, and curr keeps the code of the last such line, which labels and
                ' converts that whole sum.
                If ds.Tables(0).Rows(0).Item("currencyDebit1").ToString = "USD" Then
                    ' The USD branch adds the column text directly, which VB converts to Double,
                    ' while the other two branches use CDbl; for numeric text both give the same
                    ' sum.
                    total_phi_USD = total_phi_USD + ds.Tables(0).Rows(0).Item("pricetruocthueDebit1").ToString
                Else
                    If ds.Tables(0).Rows(0).Item("currencyDebit1").ToString = "VND" Then

                        total_phi_VND = total_phi_VND + CDbl(ds.Tables(0).Rows(0).Item("pricetruocthueDebit1").ToString)

                    Else
                        total_phi_EURO = total_phi_EURO + CDbl(ds.Tables(0).Rows(0).Item("pricetruocthueDebit1").ToString)
                        curr = ds.Tables(0).Rows(0).Item("currencyDebit1").ToString
                    End If
                End If
                ' j moves on only when this slot printed, so the next used slot takes the
                ' following report line.
                j = j + 1
            End If

            ' Slot 2 repeats slot 1's steps on the Debit2 columns. If slot 1 was skipped, j is
            ' still 1 and Debit2 prints on the first report line.
            If ds.Tables(0).Rows(0).Item("quantityDebit2").ToString <> "" And ds.Tables(0).Rows(0).Item("CustomerIDDebit2").ToString = gLogisticsCusID Then
                Dim item As Object = rpt.ReportDefinition.ReportObjects("txtitem" & j)
                item.Text = ds.Tables(0).Rows(0).Item("itemsDebit2").ToString
                str3 = " select * from charge where charge like  N'%" & Replace(ds.Tables(0).Rows(0).Item("itemsDebit2").ToString, "'", "''") & "%' "
                ds1 = ReadDataSet(str3)
                If ds1.Tables(0).Rows.Count > 0 Then
                    item.Text = ds1.Tables(0).Rows(0).Item("charge_code").ToString
                Else
                    item.Text = ds.Tables(0).Rows(0).Item("itemsDebit2").ToString

                End If
                Dim curr1 As Object = rpt.ReportDefinition.ReportObjects("txtcur" & j)
                curr1.Text = ds.Tables(0).Rows(0).Item("currencyDebit2").ToString
                Dim unit As Object = rpt.ReportDefinition.ReportObjects("txtunit" & j)
                unit.Text = ds.Tables(0).Rows(0).Item("container_typeDebit2").ToString
                Dim quantity As Object = rpt.ReportDefinition.ReportObjects("txtquantity" & j)
                quantity.Text = FormatNumber(ds.Tables(0).Rows(0).Item("QuantityDebit2").ToString, 2)

                Dim UnitPrice As Object = rpt.ReportDefinition.ReportObjects("txtUnitprice" & j)
                UnitPrice.Text = FormatNumber(ds.Tables(0).Rows(0).Item("UnitpriceDebit2").ToString, 2)

                Dim price As Object = rpt.ReportDefinition.ReportObjects("txtprice" & j)
                price.Text = FormatNumber(ds.Tables(0).Rows(0).Item("pricetruocthueDebit2").ToString, 2)

                Dim txtpricevnd As Object = rpt.ReportDefinition.ReportObjects("txtpricevnd" & j)

                txtpricevnd.Text = FormatNumber(CDbl(ds.Tables(0).Rows(0).Item("pricetruocthueDebit2").ToString) * tigia(ds.Tables(0).Rows(0).Item("CurrencyDebit2").ToString, ds.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                If ds.Tables(0).Rows(0).Item("currencyDebit2").ToString = "USD" Then
                    total_phi_USD = total_phi_USD + ds.Tables(0).Rows(0).Item("pricetruocthueDebit2").ToString
                Else
                    If ds.Tables(0).Rows(0).Item("currencyDebit2").ToString = "VND" Then

                        total_phi_VND = total_phi_VND + CDbl(ds.Tables(0).Rows(0).Item("pricetruocthueDebit2").ToString)

                    Else
                        total_phi_EURO = total_phi_EURO + CDbl(ds.Tables(0).Rows(0).Item("pricetruocthueDebit2").ToString)
                        curr = ds.Tables(0).Rows(0).Item("currencyDebit2").ToString
                    End If
                End If

                j = j + 1
            End If


            If ds.Tables(0).Rows(0).Item("quantityDebit3").ToString <> "" And ds.Tables(0).Rows(0).Item("CustomerIDDebit3").ToString = gLogisticsCusID Then
                Dim item As Object = rpt.ReportDefinition.ReportObjects("txtitem" & j)
                item.Text = ds.Tables(0).Rows(0).Item("itemsDebit3").ToString
                str3 = " select * from charge where charge like  N'%" & Replace(ds.Tables(0).Rows(0).Item("itemsDebit3").ToString, "'", "''") & "%' "
                ds1 = ReadDataSet(str3)
                If ds1.Tables(0).Rows.Count > 0 Then
                    item.Text = ds1.Tables(0).Rows(0).Item("charge_code").ToString
                Else
                    item.Text = ds.Tables(0).Rows(0).Item("itemsDebit3").ToString

                End If
                Dim curr1 As Object = rpt.ReportDefinition.ReportObjects("txtcur" & j)
                curr1.Text = ds.Tables(0).Rows(0).Item("currencyDebit3").ToString
                Dim unit As Object = rpt.ReportDefinition.ReportObjects("txtunit" & j)
                unit.Text = ds.Tables(0).Rows(0).Item("container_typeDebit3").ToString
                Dim quantity As Object = rpt.ReportDefinition.ReportObjects("txtquantity" & j)
                quantity.Text = FormatNumber(ds.Tables(0).Rows(0).Item("QuantityDebit3").ToString, 2)

                Dim UnitPrice As Object = rpt.ReportDefinition.ReportObjects("txtUnitprice" & j)
                UnitPrice.Text = FormatNumber(ds.Tables(0).Rows(0).Item("UnitpriceDebit3").ToString, 2)

                Dim price As Object = rpt.ReportDefinition.ReportObjects("txtprice" & j)
                price.Text = FormatNumber(ds.Tables(0).Rows(0).Item("pricetruocthueDebit3").ToString, 2)

                Dim txtpricevnd As Object = rpt.ReportDefinition.ReportObjects("txtpricevnd" & j)

                txtpricevnd.Text = FormatNumber(CDbl(ds.Tables(0).Rows(0).Item("pricetruocthueDebit3").ToString) * tigia(ds.Tables(0).Rows(0).Item("CurrencyDebit3").ToString, ds.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                If ds.Tables(0).Rows(0).Item("currencyDebit3").ToString = "USD" Then
                    total_phi_USD = total_phi_USD + ds.Tables(0).Rows(0).Item("pricetruocthueDebit3").ToString
                Else
                    If ds.Tables(0).Rows(0).Item("currencyDebit3").ToString = "VND" Then

                        total_phi_VND = total_phi_VND + CDbl(ds.Tables(0).Rows(0).Item("pricetruocthueDebit3").ToString)


                    Else
                        total_phi_EURO = total_phi_EURO + CDbl(ds.Tables(0).Rows(0).Item("pricetruocthueDebit3").ToString)
                        curr = ds.Tables(0).Rows(0).Item("currencyDebit3").ToString
                    End If
                End If
                j = j + 1
            End If

            ' Slot 4 uses the Debit4 columns; the customer test compares the text of
            ' CustomerIDDebit4 with gLogisticsCusID exactly, so a different letter case or added
            ' braces make it skip.
            If ds.Tables(0).Rows(0).Item("quantityDebit4").ToString <> "" And ds.Tables(0).Rows(0).Item("CustomerIDDebit4").ToString = gLogisticsCusID Then
                Dim item As Object = rpt.ReportDefinition.ReportObjects("txtitem" & j)
                item.Text = ds.Tables(0).Rows(0).Item("itemsDebit4").ToString
                str3 = " select * from charge where charge like  N'%" & Replace(ds.Tables(0).Rows(0).Item("itemsDebit4").ToString, "'", "''") & "%' "
                ds1 = ReadDataSet(str3)
                If ds1.Tables(0).Rows.Count > 0 Then
                    item.Text = ds1.Tables(0).Rows(0).Item("charge_code").ToString
                Else
                    item.Text = ds.Tables(0).Rows(0).Item("itemsDebit4").ToString

                End If
                Dim curr1 As Object = rpt.ReportDefinition.ReportObjects("txtcur" & j)
                curr1.Text = ds.Tables(0).Rows(0).Item("currencyDebit4").ToString
                Dim unit As Object = rpt.ReportDefinition.ReportObjects("txtunit" & j)
                unit.Text = ds.Tables(0).Rows(0).Item("container_typeDebit4").ToString
                Dim quantity As Object = rpt.ReportDefinition.ReportObjects("txtquantity" & j)
                quantity.Text = FormatNumber(ds.Tables(0).Rows(0).Item("QuantityDebit4").ToString, 2)

                Dim UnitPrice As Object = rpt.ReportDefinition.ReportObjects("txtUnitprice" & j)
                UnitPrice.Text = FormatNumber(ds.Tables(0).Rows(0).Item("UnitpriceDebit4").ToString, 2)

                Dim price As Object = rpt.ReportDefinition.ReportObjects("txtprice" & j)
                price.Text = FormatNumber(ds.Tables(0).Rows(0).Item("pricetruocthueDebit4").ToString, 2)

                Dim txtpricevnd As Object = rpt.ReportDefinition.ReportObjects("txtpricevnd" & j)

                txtpricevnd.Text = FormatNumber(CDbl(ds.Tables(0).Rows(0).Item("pricetruocthueDebit4").ToString) * tigia(ds.Tables(0).Rows(0).Item("CurrencyDebit4").ToString, ds.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                If ds.Tables(0).Rows(0).Item("currencyDebit4").ToString = "USD" Then
                    total_phi_USD = total_phi_USD + ds.Tables(0).Rows(0).Item("pricetruocthueDebit4").ToString
                Else
                    If ds.Tables(0).Rows(0).Item("currencyDebit4").ToString = "VND" Then

                        total_phi_VND = total_phi_VND + CDbl(ds.Tables(0).Rows(0).Item("pricetruocthueDebit4").ToString)

                    Else
                        total_phi_EURO = total_phi_EURO + CDbl(ds.Tables(0).Rows(0).Item("pricetruocthueDebit4").ToString)
                        curr = ds.Tables(0).Rows(0).Item("currencyDebit4").ToString
                    End If
                End If
                j = j + 1
            End If

            ' Slot 5 uses the Debit5 columns, with the same filled-quantity and matching-customer
            ' conditions.
            If ds.Tables(0).Rows(0).Item("quantityDebit5").ToString <> "" And ds.Tables(0).Rows(0).Item("CustomerIDDebit5").ToString = gLogisticsCusID Then
                Dim item As Object = rpt.ReportDefinition.ReportObjects("txtitem" & j)
                item.Text = ds.Tables(0).Rows(0).Item("itemsDebit5").ToString
                str3 = " select * from charge where charge like  N'%" & Replace(ds.Tables(0).Rows(0).Item("itemsDebit5").ToString, "'", "''") & "%' "
                ds1 = ReadDataSet(str3)
                If ds1.Tables(0).Rows.Count > 0 Then
                    item.Text = ds1.Tables(0).Rows(0).Item("charge_code").ToString
                Else
                    item.Text = ds.Tables(0).Rows(0).Item("itemsDebit5").ToString

                End If
                Dim curr1 As Object = rpt.ReportDefinition.ReportObjects("txtcur" & j)
                curr1.Text = ds.Tables(0).Rows(0).Item("currencyDebit5").ToString
                Dim unit As Object = rpt.ReportDefinition.ReportObjects("txtunit" & j)
                unit.Text = ds.Tables(0).Rows(0).Item("container_typeDebit5").ToString
                Dim quantity As Object = rpt.ReportDefinition.ReportObjects("txtquantity" & j)
                quantity.Text = FormatNumber(ds.Tables(0).Rows(0).Item("QuantityDebit5").ToString, 2)

                Dim UnitPrice As Object = rpt.ReportDefinition.ReportObjects("txtUnitprice" & j)
                UnitPrice.Text = FormatNumber(ds.Tables(0).Rows(0).Item("UnitpriceDebit5").ToString, 2)

                Dim price As Object = rpt.ReportDefinition.ReportObjects("txtprice" & j)
                price.Text = FormatNumber(ds.Tables(0).Rows(0).Item("pricetruocthueDebit5").ToString, 2)

                Dim txtpricevnd As Object = rpt.ReportDefinition.ReportObjects("txtpricevnd" & j)

                txtpricevnd.Text = FormatNumber(CDbl(ds.Tables(0).Rows(0).Item("pricetruocthueDebit5").ToString) * tigia(ds.Tables(0).Rows(0).Item("CurrencyDebit5").ToString, ds.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                If ds.Tables(0).Rows(0).Item("currencyDebit5").ToString = "USD" Then
                    total_phi_USD = total_phi_USD + ds.Tables(0).Rows(0).Item("pricetruocthueDebit5").ToString
                Else
                    If ds.Tables(0).Rows(0).Item("currencyDebit5").ToString = "VND" Then

                        total_phi_VND = total_phi_VND + CDbl(ds.Tables(0).Rows(0).Item("pricetruocthueDebit5").ToString)

                    Else
                        total_phi_EURO = total_phi_EURO + CDbl(ds.Tables(0).Rows(0).Item("pricetruocthueDebit5").ToString)
                        curr = ds.Tables(0).Rows(0).Item("currencyDebit5").ToString
                    End If
                End If
                j = j + 1

            End If
            ' Slot 6 uses the Debit6 columns; a non-numeric price here raises in CDbl and jumps to
            ' ErrorHandler.
            If ds.Tables(0).Rows(0).Item("quantityDebit6").ToString <> "" And ds.Tables(0).Rows(0).Item("CustomerIDDebit6").ToString = gLogisticsCusID Then
                Dim item As Object = rpt.ReportDefinition.ReportObjects("txtitem" & j)
                item.Text = ds.Tables(0).Rows(0).Item("itemsDebit6").ToString
                str3 = " select * from charge where charge like  N'%" & Replace(ds.Tables(0).Rows(0).Item("itemsDebit6").ToString, "'", "''") & "%' "
                ds1 = ReadDataSet(str3)
                If ds1.Tables(0).Rows.Count > 0 Then
                    item.Text = ds1.Tables(0).Rows(0).Item("charge_code").ToString
                Else
                    item.Text = ds.Tables(0).Rows(0).Item("itemsDebit6").ToString

                End If
                Dim curr1 As Object = rpt.ReportDefinition.ReportObjects("txtcur" & j)
                curr1.Text = ds.Tables(0).Rows(0).Item("currencyDebit6").ToString
                Dim unit As Object = rpt.ReportDefinition.ReportObjects("txtunit" & j)
                unit.Text = ds.Tables(0).Rows(0).Item("container_typeDebit6").ToString
                Dim quantity As Object = rpt.ReportDefinition.ReportObjects("txtquantity" & j)
                quantity.Text = FormatNumber(ds.Tables(0).Rows(0).Item("QuantityDebit6").ToString, 2)

                Dim UnitPrice As Object = rpt.ReportDefinition.ReportObjects("txtUnitprice" & j)
                UnitPrice.Text = FormatNumber(ds.Tables(0).Rows(0).Item("UnitpriceDebit6").ToString, 2)

                Dim price As Object = rpt.ReportDefinition.ReportObjects("txtprice" & j)
                price.Text = FormatNumber(ds.Tables(0).Rows(0).Item("pricetruocthueDebit6").ToString, 2)

                Dim txtpricevnd As Object = rpt.ReportDefinition.ReportObjects("txtpricevnd" & j)

                txtpricevnd.Text = FormatNumber(CDbl(ds.Tables(0).Rows(0).Item("pricetruocthueDebit6").ToString) * tigia(ds.Tables(0).Rows(0).Item("CurrencyDebit6").ToString, ds.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                If ds.Tables(0).Rows(0).Item("currencyDebit6").ToString = "USD" Then
                    total_phi_USD = total_phi_USD + ds.Tables(0).Rows(0).Item("pricetruocthueDebit6").ToString
                Else
                    If ds.Tables(0).Rows(0).Item("currencyDebit6").ToString = "VND" Then

                        total_phi_VND = total_phi_VND + CDbl(ds.Tables(0).Rows(0).Item("pricetruocthueDebit6").ToString)

                    Else
                        total_phi_EURO = total_phi_EURO + CDbl(ds.Tables(0).Rows(0).Item("pricetruocthueDebit6").ToString)
                        curr = ds.Tables(0).Rows(0).Item("currencyDebit6").ToString
                    End If
                End If
                j = j + 1
            End If

            ' Slot 7 uses the Debit7 columns. The rate for its converted price comes from its own
            ' currency and the row's sailingdate.
            If ds.Tables(0).Rows(0).Item("quantityDebit7").ToString <> "" And ds.Tables(0).Rows(0).Item("CustomerIDDebit7").ToString = gLogisticsCusID Then
                Dim item As Object = rpt.ReportDefinition.ReportObjects("txtitem" & j)
                item.Text = ds.Tables(0).Rows(0).Item("itemsDebit7").ToString
                str3 = " select * from charge where charge like  N'%" & Replace(ds.Tables(0).Rows(0).Item("itemsDebit7").ToString, "'", "''") & "%' "
                ds1 = ReadDataSet(str3)
                If ds1.Tables(0).Rows.Count > 0 Then
                    item.Text = ds1.Tables(0).Rows(0).Item("charge_code").ToString
                Else
                    item.Text = ds.Tables(0).Rows(0).Item("itemsDebit7").ToString

                End If
                Dim curr1 As Object = rpt.ReportDefinition.ReportObjects("txtcur" & j)
                curr1.Text = ds.Tables(0).Rows(0).Item("currencyDebit7").ToString
                Dim unit As Object = rpt.ReportDefinition.ReportObjects("txtunit" & j)
                unit.Text = ds.Tables(0).Rows(0).Item("container_typeDebit7").ToString
                Dim quantity As Object = rpt.ReportDefinition.ReportObjects("txtquantity" & j)
                quantity.Text = FormatNumber(ds.Tables(0).Rows(0).Item("QuantityDebit7").ToString, 2)

                Dim UnitPrice As Object = rpt.ReportDefinition.ReportObjects("txtUnitprice" & j)
                UnitPrice.Text = FormatNumber(ds.Tables(0).Rows(0).Item("UnitpriceDebit7").ToString, 2)

                Dim price As Object = rpt.ReportDefinition.ReportObjects("txtprice" & j)
                price.Text = FormatNumber(ds.Tables(0).Rows(0).Item("pricetruocthueDebit7").ToString, 2)

                Dim txtpricevnd As Object = rpt.ReportDefinition.ReportObjects("txtpricevnd" & j)

                txtpricevnd.Text = FormatNumber(CDbl(ds.Tables(0).Rows(0).Item("pricetruocthueDebit7").ToString) * tigia(ds.Tables(0).Rows(0).Item("CurrencyDebit7").ToString, ds.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                If ds.Tables(0).Rows(0).Item("currencyDebit7").ToString = "USD" Then
                    total_phi_USD = total_phi_USD + ds.Tables(0).Rows(0).Item("pricetruocthueDebit7").ToString
                Else
                    If ds.Tables(0).Rows(0).Item("currencyDebit7").ToString = "VND" Then

                        total_phi_VND = total_phi_VND + CDbl(ds.Tables(0).Rows(0).Item("pricetruocthueDebit7").ToString)

                    Else
                        total_phi_EURO = total_phi_EURO + CDbl(ds.Tables(0).Rows(0).Item("pricetruocthueDebit7").ToString)
                        curr = ds.Tables(0).Rows(0).Item("currencyDebit7").ToString
                    End If
                End If
                j = j + 1
            End If
            ' Slot 8 uses the Debit8 columns; a currency other than USD or VND here also
            ' overwrites curr.
            If ds.Tables(0).Rows(0).Item("quantityDebit8").ToString <> "" And ds.Tables(0).Rows(0).Item("CustomerIDDebit8").ToString = gLogisticsCusID Then
                Dim item As Object = rpt.ReportDefinition.ReportObjects("txtitem" & j)
                item.Text = ds.Tables(0).Rows(0).Item("itemsDebit8").ToString
                str3 = " select * from charge where charge like  N'%" & Replace(ds.Tables(0).Rows(0).Item("itemsDebit8").ToString, "'", "''") & "%' "
                ds1 = ReadDataSet(str3)
                If ds1.Tables(0).Rows.Count > 0 Then
                    item.Text = ds1.Tables(0).Rows(0).Item("charge_code").ToString
                Else
                    item.Text = ds.Tables(0).Rows(0).Item("itemsDebit8").ToString

                End If
                Dim curr1 As Object = rpt.ReportDefinition.ReportObjects("txtcur" & j)
                curr1.Text = ds.Tables(0).Rows(0).Item("currencyDebit8").ToString
                Dim unit As Object = rpt.ReportDefinition.ReportObjects("txtunit" & j)
                unit.Text = ds.Tables(0).Rows(0).Item("container_typeDebit8").ToString
                Dim quantity As Object = rpt.ReportDefinition.ReportObjects("txtquantity" & j)
                quantity.Text = FormatNumber(ds.Tables(0).Rows(0).Item("QuantityDebit8").ToString, 2)

                Dim UnitPrice As Object = rpt.ReportDefinition.ReportObjects("txtUnitprice" & j)
                UnitPrice.Text = FormatNumber(ds.Tables(0).Rows(0).Item("UnitpriceDebit8").ToString, 2)

                Dim price As Object = rpt.ReportDefinition.ReportObjects("txtprice" & j)
                price.Text = FormatNumber(ds.Tables(0).Rows(0).Item("pricetruocthueDebit8").ToString, 2)

                Dim txtpricevnd As Object = rpt.ReportDefinition.ReportObjects("txtpricevnd" & j)

                txtpricevnd.Text = FormatNumber(CDbl(ds.Tables(0).Rows(0).Item("pricetruocthueDebit8").ToString) * tigia(ds.Tables(0).Rows(0).Item("CurrencyDebit8").ToString, ds.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                If ds.Tables(0).Rows(0).Item("currencyDebit8").ToString = "USD" Then
                    total_phi_USD = total_phi_USD + ds.Tables(0).Rows(0).Item("pricetruocthueDebit8").ToString
                Else
                    If ds.Tables(0).Rows(0).Item("currencyDebit8").ToString = "VND" Then

                        total_phi_VND = total_phi_VND + CDbl(ds.Tables(0).Rows(0).Item("pricetruocthueDebit8").ToString)

                    Else
                        total_phi_EURO = total_phi_EURO + CDbl(ds.Tables(0).Rows(0).Item("pricetruocthueDebit8").ToString)
                        curr = ds.Tables(0).Rows(0).Item("currencyDebit8").ToString
                    End If
                End If
                j = j + 1
            End If

            ' Slot 9 uses the Debit9 columns, with the same lookup of the charge code by a
            ' contains match.
            If ds.Tables(0).Rows(0).Item("quantityDebit9").ToString <> "" And ds.Tables(0).Rows(0).Item("CustomerIDDebit9").ToString = gLogisticsCusID Then
                Dim item As Object = rpt.ReportDefinition.ReportObjects("txtitem" & j)
                item.Text = ds.Tables(0).Rows(0).Item("itemsDebit9").ToString
                str3 = " select * from charge where charge like  N'%" & Replace(ds.Tables(0).Rows(0).Item("itemsDebit9").ToString, "'", "''") & "%' "
                ds1 = ReadDataSet(str3)
                If ds1.Tables(0).Rows.Count > 0 Then
                    item.Text = ds1.Tables(0).Rows(0).Item("charge_code").ToString
                Else
                    item.Text = ds.Tables(0).Rows(0).Item("itemsDebit9").ToString

                End If
                Dim curr1 As Object = rpt.ReportDefinition.ReportObjects("txtcur" & j)
                curr1.Text = ds.Tables(0).Rows(0).Item("currencyDebit9").ToString
                Dim unit As Object = rpt.ReportDefinition.ReportObjects("txtunit" & j)
                unit.Text = ds.Tables(0).Rows(0).Item("container_typeDebit9").ToString
                Dim quantity As Object = rpt.ReportDefinition.ReportObjects("txtquantity" & j)
                quantity.Text = FormatNumber(ds.Tables(0).Rows(0).Item("QuantityDebit9").ToString, 2)

                Dim UnitPrice As Object = rpt.ReportDefinition.ReportObjects("txtUnitprice" & j)
                UnitPrice.Text = FormatNumber(ds.Tables(0).Rows(0).Item("UnitpriceDebit9").ToString, 2)

                Dim price As Object = rpt.ReportDefinition.ReportObjects("txtprice" & j)
                price.Text = FormatNumber(ds.Tables(0).Rows(0).Item("pricetruocthueDebit9").ToString, 2)

                Dim txtpricevnd As Object = rpt.ReportDefinition.ReportObjects("txtpricevnd" & j)

                txtpricevnd.Text = FormatNumber(CDbl(ds.Tables(0).Rows(0).Item("pricetruocthueDebit9").ToString) * tigia(ds.Tables(0).Rows(0).Item("CurrencyDebit9").ToString, ds.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                If ds.Tables(0).Rows(0).Item("currencyDebit9").ToString = "USD" Then
                    total_phi_USD = total_phi_USD + ds.Tables(0).Rows(0).Item("pricetruocthueDebit9").ToString
                Else
                    If ds.Tables(0).Rows(0).Item("currencyDebit9").ToString = "VND" Then

                        total_phi_VND = total_phi_VND + CDbl(ds.Tables(0).Rows(0).Item("pricetruocthueDebit9").ToString)

                    Else
                        total_phi_EURO = total_phi_EURO + CDbl(ds.Tables(0).Rows(0).Item("pricetruocthueDebit9").ToString)
                        curr = ds.Tables(0).Rows(0).Item("currencyDebit9").ToString
                    End If
                End If
                j = j + 1
            End If

            ' Slot 10 is the last one. With all ten used, j ends at 11, so the layout needs
            ' numbered objects up to 10.
            If ds.Tables(0).Rows(0).Item("quantityDebit10").ToString <> "" And ds.Tables(0).Rows(0).Item("CustomerIDDebit10").ToString = gLogisticsCusID Then
                Dim item As Object = rpt.ReportDefinition.ReportObjects("txtitem" & j)
                item.Text = ds.Tables(0).Rows(0).Item("itemsDebit10").ToString
                str3 = " select * from charge where charge like  N'%" & Replace(ds.Tables(0).Rows(0).Item("itemsDebit10").ToString, "'", "''") & "%' "
                ds1 = ReadDataSet(str3)
                If ds1.Tables(0).Rows.Count > 0 Then
                    item.Text = ds1.Tables(0).Rows(0).Item("charge_code").ToString
                Else
                    item.Text = ds.Tables(0).Rows(0).Item("itemsDebit10").ToString

                End If
                Dim curr1 As Object = rpt.ReportDefinition.ReportObjects("txtcur" & j)
                curr1.Text = ds.Tables(0).Rows(0).Item("currencyDebit10").ToString
                Dim unit As Object = rpt.ReportDefinition.ReportObjects("txtunit" & j)
                unit.Text = ds.Tables(0).Rows(0).Item("container_typeDebit10").ToString
                Dim quantity As Object = rpt.ReportDefinition.ReportObjects("txtquantity" & j)
                quantity.Text = FormatNumber(ds.Tables(0).Rows(0).Item("QuantityDebit10").ToString, 2)

                Dim UnitPrice As Object = rpt.ReportDefinition.ReportObjects("txtUnitprice" & j)
                UnitPrice.Text = FormatNumber(ds.Tables(0).Rows(0).Item("UnitpriceDebit10").ToString, 2)

                Dim price As Object = rpt.ReportDefinition.ReportObjects("txtprice" & j)
                price.Text = FormatNumber(ds.Tables(0).Rows(0).Item("pricetruocthueDebit10").ToString, 2)

                Dim txtpricevnd As Object = rpt.ReportDefinition.ReportObjects("txtpricevnd" & j)

                txtpricevnd.Text = FormatNumber(CDbl(ds.Tables(0).Rows(0).Item("pricetruocthueDebit10").ToString) * tigia(ds.Tables(0).Rows(0).Item("CurrencyDebit10").ToString, ds.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                If ds.Tables(0).Rows(0).Item("currencyDebit10").ToString = "USD" Then
                    total_phi_USD = total_phi_USD + ds.Tables(0).Rows(0).Item("pricetruocthueDebit10").ToString
                Else
                    If ds.Tables(0).Rows(0).Item("currencyDebit10").ToString = "VND" Then

                        total_phi_VND = total_phi_VND + CDbl(ds.Tables(0).Rows(0).Item("pricetruocthueDebit10").ToString)

                    Else
                        total_phi_EURO = total_phi_EURO + CDbl(ds.Tables(0).Rows(0).Item("pricetruocthueDebit10").ToString)
                        curr = ds.Tables(0).Rows(0).Item("currencyDebit10").ToString
                    End If
                End If
                ' After this step, j is one more than the number of printed charge lines.
                j = j + 1
            End If

        End If
        ' sayusd is filled at the end with the words for the VND grand total.
        Dim sayusd As Object = rpt.ReportDefinition.ReportObjects("txtsayusd")
        Dim sayVND As Object = rpt.ReportDefinition.ReportObjects("txtsayVND")
        Dim totalVND As Object = rpt.ReportDefinition.ReportObjects("totalUSDVND")
        ' The three sums appear side by side in their own currencies, and curr labels the third.
        ' With no other currency, curr is empty and the text ends with three spaces and 0.00, for
        ' example VND 500,000.00  USD 100.00   0.00.
        totalVND.Text = "Total Amount:   VND " & FormatNumber(total_phi_VND, 2) & "  USD " & FormatNumber(total_phi_USD, 2) & "  " & curr & " " & FormatNumber(total_phi_EURO, 2)
        Dim totalVND1 As Object = rpt.ReportDefinition.ReportObjects("totalUSDVND1")
        ' Each currency total is converted at the sailingdate rate, and VND passes through
        ' unchanged. Example: VND 500,000 and USD 100 at 23,000 show 500,000.00 and 2,300,000.00.
        totalVND1.Text = "Sub Total:   VND " & FormatNumber(total_phi_VND, 2) & "  VND " & FormatNumber(total_phi_USD * tigia("USD", ds.Tables(0).Rows(0).Item("sailingdate").ToString), 2) & "  VND " & FormatNumber(total_phi_EURO * tigia(curr, ds.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

        ' The USD part and the other-currency part of the grand total both use the sailingdate
        ' rate.
        tongcong = total_phi_VND + total_phi_USD * tigia("USD", ds.Tables(0).Rows(0).Item("sailingdate").ToString) + (total_phi_EURO * tigia(curr, ds.Tables(0).Rows(0).Item("sailingdate").ToString))
        ' Continuing the example, VND 500,000 and USD 100 at 23,000 give a grand total of
        ' 2,800,000.
        Dim tongtien As Object = rpt.ReportDefinition.ReportObjects("tongcong")

        ' The grand total prints rounded to whole units, with grouping.
        tongtien.Text = FormatNumber(tongcong, 0).ToString
        ' The amount in words is the VND grand total.
        sayusd.text = VNumberToWord(tongcong, "VND")
        Dim dong As String
        Dim dong1 As String
        ' str1 is declared at the start of this method and split here on carriage returns, feeding
        ' the txtphi block as in PrintRpt.
        Dim spt1() As String = Split(str1, vbCr)

        ' Each piece loses its line feeds and gets spaces from its length up to phi.Width \ 10, so
        ' a Width of 2880 pads a 30-character piece with 259 spaces.
        For i = 0 To spt1.Length - 1 Step 1
            dong += spt1(i).Replace(Chr(10), "")
            For j = spt1(i).Length To phi.Width \ 10 Step 1
                dong += " "
            Next
        Next
        ' The padded block goes into txtphi.
        phi.Text = dong

        ' As in PrintRpt, the Day, Month and Year objects come from
        ' frmInBoundRemarks.dtpPrintdate, not from the date in txtngay.
        Dim value As Date = frmInBoundRemarks.dtpPrintdate.Value
        Dim textObj As TextObject
        textObj = rpt.ReportDefinition.ReportObjects("Day")
        textObj.Text = value.Day
        textObj = rpt.ReportDefinition.ReportObjects("Month")
        textObj.Text = value.Month
        textObj = rpt.ReportDefinition.ReportObjects("Year")
        textObj.Text = value.Year

        ' Here the report goes straight to the viewer's ReportSource, and margins and orientation
        ' are then set on the same ReportDocument before the refreshes.
        CrystalReportViewer1.ReportSource = rpt
        ' Same margin override as in PrintRpt, controlled by flag.
        If flag = 1 Then
            Dim footerMargins As Object
            footerMargins = rpt.PrintOptions.PageMargins
            footerMargins.topMargin = Option_Renamed.gTopM
            footerMargins.bottomMargin = Option_Renamed.gBottomM
            footerMargins.leftMargin = Option_Renamed.gLeftM
            footerMargins.rightMargin = Option_Renamed.gRightM
            rpt.PrintOptions.ApplyPageMargins(footerMargins)
        End If
        ' Orientation follows frmMain's Portrait menu check, as in PrintRpt.
        If frmMain.mnuReportOrientationPortrait.Checked = True Then
            rpt.PrintOptions.PaperOrientation = PaperOrientation.Portrait
        Else
            rpt.PrintOptions.PaperOrientation = PaperOrientation.Landscape
        End If
        rpt.Refresh()
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.Show()
        Exit Sub
' Reached on any error after On Error was set, including failed lookups of report objects and
' failed conversions in the charge slots.
ErrorHandler:
        ' The form closes before the message shows, the same order as in PrintRpt's Catch.
        Me.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Sub frmRptArrival_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When frmInBoundRemarks.CountBill is above 1, the form hides itself before the report is
        ' built.
        If frmInBoundRemarks.CountBill > 1 Then
            Me.Hide()
        End If
        ' PrintRpt runs on Load whether or not the form was hidden; no handler in this class calls
        ' PrintRpt_tigia.
        PrintRpt()
    End Sub
    Private Sub cmdprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ComboBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub

    ''' <summary>
    ''' Rebuilds the whole report, picking up changes to chkHBL and cbotk.
    ''' </summary>
    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        ' The Query methods refill the form-level tables, so the rebuilt note follows the database
        ' as it is at the time of the click.
        PrintRpt()

    End Sub

    ''' <summary>
    ''' Saves the values stored by the last PrintRpt run. If the shipment changes without a Refresh,
    ''' the previous note's figures are written.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' mrs is declared outside the Try so the Catch can still reach it and close it.
        Dim mrs As Recordset
        Try
            Dim str As String
            ' A new Recordset is created on each click, so nothing is kept between saves.
            mrs = New Recordset
            ' A row that matches this note number and customer is updated in place. Otherwise a
            ' new row is added with a fresh soaid. Errors are shown in a message, and the
            ' confirmation appears only when the save worked.
            str = " select * from soa WHERE sochungtu='" & Replace(sochungtu, "'", "''") & "' and customerid='" & Replace(customerid, "'", "''") & "'"
            ' A dynamic cursor with optimistic locking lets AddNew and Update write back through
            ' this same Recordset.
            mrs.Open(str, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)

            With mrs
                ' EOF right after Open means no soa row matched this note number and customer.
                If .EOF Then
                    .AddNew()
                    ' Only a new row gets a soaid from uniqueidentifier.NewId; an existing row
                    ' keeps its id.
                    .Fields("soaid").Value = uniqueidentifier.NewId()
                End If
                ' The stored id is the value PrintRpt copied from gLogisticsCusID, wrapped in
                ' braces.
                .Fields("customerid").Value = "{" & customerid & "}"
                ' ngay is the short date string PrintRpt produced, written as text into the field.
                .Fields("ngay").Value = ngay
                .Fields("sochungtu").Value = sochungtu
                ' amountdebit is the unformatted company subtotal, so the field receives text such
                ' as 1100000.
                .Fields("amountdebit").Value = amountdebit
                ' A failure writing mblhbl is swallowed, so the other fields still save.
                Try
                    .Fields("mblhbl").Value = mblhbl

                Catch ex As Exception

                End Try
                ' CUR is the currency of the last charge row listed by the latest PrintRpt.
                .Fields("CUR").Value = cur
                ' THUho gets the unformatted on-behalf subtotal, and total the sum of both
                ' subtotals, as plain text.
                .Fields("THUho").Value = THUHO
                .Fields("chiho").Value = chiho
                .Fields("total").Value = total
                ' iol is L on every row this form writes.
                .Fields("iol").Value = "L"

                ' Update writes either the new row or the changes to the row that was found.
                .Update()
            End With
            mrs.Close()

            ' The confirmation shows only when Update and Close both succeeded.
            DisplayMessage(True, "Complete.!(SOA)", "", 48)
        Catch ex As Exception
            ' This handler shows ex.Message, while the rest of the class passes Err.Description to
            ' msgErr.
            MsgBox(msgErr(Me, ex.Message, ""))
            ' CloseRecordset runs only on failure; on success, mrs was already closed above.
            CloseRecordset(mrs)
        End Try
    End Sub
End Class

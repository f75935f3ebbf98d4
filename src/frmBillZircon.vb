' Builds and shows Crystal Reports documents for one outbound record, chosen by the global
' gOutboundID. Each print routine first runs four queries against the Outbound table, which set
' the public DataTables. It then loads a .rpt template from the application folder, writes row
' values into named text objects, and gives the document to CrystalReportViewer1. PrintRpt runs on
' load and refresh and fills a bill with up to nine container slots. PRINTREPORT fills arrival or
' delivery-order layouts. Both also read settings from frmInBoundRemarks, frmMain and global
' margin values.
Imports System.Data
Imports System.Data.SqlClient

Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Public Class frmBillZircon
    ''' <summary>
    ''' Vessel and VoyAge are inserted as quoted literals into the CheckLCLCargo query, with single
    ''' quotes doubled. They must hold the current voyage before that check runs, because the query
    ''' compares bills only within that vessel and voyage.
    ''' </summary>
    Dim Vessel As String
    Dim VoyAge As String
    ''' <summary>
    ''' Each public table is replaced by its matching Query routine and then read by the print
    ''' routines. Only the first row of the customer, bill and remarks tables is printed. The
    ''' DataSets live as long as the form, so every print refills the same named table inside them.
    ''' </summary>
    Public oTableCustomerInfo As DataTable
    Public oTableremarks As DataTable
    Public dsCustomerInfo As New DataSet
    Public oTableBillOfLading As DataTable
    Public dsBillOfLading As New DataSet
    Public oTableCargoInfo As DataTable
    Public dsCargoInfo As New DataSet
    ''' <summary>
    ''' In PRINTREPORT, flag 0 loads the delivery order template and any other value loads an
    ''' arrival template. When flag equals 1, both print routines also apply the global page
    ''' margins, and PRINTREPORT fills the REF and status objects.
    ''' </summary>
    Public flag As Integer
    Private oTableCountContainerType As New DataTable
#Region "Query Customer Info "
    Private Const strBillOfLadingSelect As String = "SELECT BillOfLadingIB.BLIB_Id as BillOfLadingId,BillOfLadingIB.BLIB_NO ,  Vessel as OCeanVessel,VoyAge,POR,REF, PoL,DEST,ICDPort, PoD, Del, DESCRIPTIONFORSHIPPER, DESCRIPTIONOFGOODS,MARKS,CY_CFS_ITEM, BL_TYPE "
#End Region
#Region "Query BILL"
    Private Const strCustomerInfo As String = "Select Shipper,     Consignee,   Notify  "
#End Region
#Region "Query CARGO"
    Private Const strCargo As String = "Select Container.CONTAINER_NO,Seal,Container.CTN_SIZE_TYPE,Amount,Kind,RECEIVEDATE,Note,Meas,MeasUnit,GROSSWEIGHT,GROSSUNIT "

#End Region

#Region " Query CustomerInfo "
    Private Function MakeQueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler

        Dim strQuery As String
        strQuery = strCustomerInfo
        strQuery = strQuery & " FROM Outbound "
        strQuery = strQuery & "  "
        strQuery = strQuery & "  "
        strQuery = strQuery & "WHERE "
        strQuery = strQuery & " BLOB_ID= @OutboundID And Continued=1"
        Return strQuery
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strQuery
    End Function

    ''' <summary>
    ''' Runs the customer query on a new connection from strconnDG and leaves the result in
    ''' oTableCustomerInfo, which both print routines read through row 0. The wait cursor is shown
    ''' while the connection is open.
    ''' </summary>
    Private Sub QueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler
        ' Put the control mouse in the startus of  "WaittingCursor"
        '/// Create the connection object

        Dim sqlconnection As New SqlClient.SqlConnection(strconnDG)
        Dim dsListereturn As New DataSet
        Dim sqlstrQuery As String
        If IsNothing(argCriteria) Then
            sqlstrQuery = MakeQueryCustomerInfo("", 1)
        Else : sqlstrQuery = MakeQueryCustomerInfo(argCriteria, index)
        End If
        Dim sqlCommand As New SqlCommand(sqlstrQuery, sqlconnection)
        ' A null gOutboundID is bound as an empty string through If(x, ""), so the parameter has a
        ' value instead of being left unset.
        sqlCommand.Parameters.AddWithValue("@OutboundID", If(gOutboundID, ""))
        Dim sqlAdapter As New SqlDataAdapter(sqlCommand)

        Me.Cursor = Cursors.WaitCursor
        sqlconnection.Open()
        ' Fill adds rows to an existing table of the same name, and dsCustomerInfo keeps that
        ' table between calls. Clearing it first stops a second print from appending a second copy
        ' of the rows.
        If Not IsNothing(oTableCustomerInfo) Then oTableCustomerInfo.Clear()
        ' Fill the DataTable of DataSet
        sqlAdapter.Fill(dsCustomerInfo, "BillOfLadingList")
        ' Sign dtBillOfLading data to dataview
        oTableCustomerInfo = dsCustomerInfo.Tables(0)
        'Set the cursor to default status       
        Me.Cursor = Cursors.Default
        sqlconnection.Close()
        Exit Sub ' Exit the sub program if no error occurs
' The handler closes the connection and reports the error. oTableCustomerInfo then keeps what it
' held before, which may be Nothing on the first call.
ErrorHandler:
        sqlconnection.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
#End Region
#Region " Query oTableBillOfLading "
    Private Function MakeQueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler
        Dim strQuery As String
        strQuery = " select * from outbound "
        strQuery = strQuery & " WHERE (BLoB_ID = @OutboundID) "
        strQuery = strQuery & "  "

        ' And evaluates both sides. A Nothing string compares equal to "" in Visual Basic, so a
        ' null criteria takes the plain path without raising an error.
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            strQuery = MakeQueryBillOfLading() & argCriteria
            Return strQuery
        End If
        Return strQuery
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strQuery
    End Function
    ''' <summary>
    ''' Follows the same steps as QueryCustomerInfo and fills oTableBillOfLading with all Outbound
    ''' columns. Both print routines read vessel, ports, descriptions and bill fields from its first
    ''' row.
    ''' </summary>
    Private Sub QueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler
        ' Put the control mouse in the startus of  "WaittingCursor"
        '/// Create the connection object

        Dim sqlconnection As New SqlClient.SqlConnection(strconnDG)
        Dim dsListereturn As New DataSet
        Dim sqlstrQuery As String
        ' Both branches end in MakeQueryBillOfLading; the Nothing case only swaps in the defaults.
        If IsNothing(argCriteria) Then
            sqlstrQuery = MakeQueryBillOfLading("", 1)
        Else : sqlstrQuery = MakeQueryBillOfLading(argCriteria, index)
        End If
        Dim sqlCommand As New SqlCommand(sqlstrQuery, sqlconnection)
        sqlCommand.Parameters.AddWithValue("@OutboundID", If(gOutboundID, ""))
        Dim sqlAdapter As New SqlDataAdapter(sqlCommand)

        Me.Cursor = Cursors.WaitCursor
        sqlconnection.Open()
        ' Clearing before Fill stops rows from piling up in the shared dsBillOfLading table across
        ' prints.
        If Not IsNothing(oTableBillOfLading) Then oTableBillOfLading.Clear()
        ' Fill the DataTable of DataSet
        sqlAdapter.Fill(dsBillOfLading, "BillOfLadingList")
        ' Sign dtBillOfLading data to dataview
        oTableBillOfLading = dsBillOfLading.Tables(0)
        'Set the cursor to default status       
        Me.Cursor = Cursors.Default
        sqlconnection.Close()
        Exit Sub ' Exit the sub program if no error occurs
ErrorHandler:
        sqlconnection.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
#End Region
#Region "Query oTableCargoInfo by BillOfLadingID"
    ''' <summary>
    ''' Returns the same full-row Outbound query as the bill query, with optional criteria appended
    ''' directly after the WHERE condition. PrintRpt reads the numbered slot columns such as
    ''' containerno1 to containerno9 from this row. PRINTREPORT reads per-row columns such as
    ''' Container_No and GrossWeight.
    ''' </summary>
    Private Function MakeQueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler
        Dim strQuery As String
        strQuery = " select * from Outbound "
        strQuery = strQuery & "WHERE (BLOB_ID = @OutboundID) "
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            strQuery = strQuery & argCriteria
            Return strQuery
        End If

        Return strQuery
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strQuery
    End Function

    ''' <summary>
    ''' Fills oTableCargoInfo. PRINTREPORT treats each row as one container, so the row count there
    ''' decides the template and whether an attach list is built.
    ''' </summary>
    Private Sub QueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler

        '/// Create the connection object

        Dim sqlconnection As New SqlClient.SqlConnection(strconnDG)
        Dim dsListereturn As New DataSet
        Dim sqlstrQuery As String
        If IsNothing(argCriteria) Then
            sqlstrQuery = MakeQueryCargo("", 1)
        Else : sqlstrQuery = MakeQueryCargo(argCriteria, index)
        End If
        Dim sqlCommand As New SqlCommand(sqlstrQuery, sqlconnection)
        sqlCommand.Parameters.AddWithValue("@OutboundID", If(gOutboundID, ""))
        Dim sqlAdapter As New SqlDataAdapter(sqlCommand)

        Me.Cursor = Cursors.WaitCursor
        sqlconnection.Open()
        ' As with the other tables, clearing before Fill keeps the row count equal to what the
        ' query returned. PRINTREPORT depends on that count.
        If Not IsNothing(oTableCargoInfo) Then oTableCargoInfo.Clear()
        ' Fill the DataTable of DataSet
        sqlAdapter.Fill(dsCargoInfo, "BillOfLadingList")
        ' Sign dtBillOfLading data to dataview
        oTableCargoInfo = dsCargoInfo.Tables(0)
        'Set the cursor to default status       
        Me.Cursor = Cursors.Default
        sqlconnection.Close()
        Exit Sub ' Exit the sub program if no error occurs
ErrorHandler:
        sqlconnection.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
#End Region
#Region "Query remarks by DATE In"
    ''' <summary>
    ''' Loads the remarks row into a new local DataSet on each call. The previous table is cleared
    ''' and then replaced by a new object rather than refilled. PRINTREPORT reads ArrivalDate,
    ''' Demurage and Prepaid_Collect from it, and PrintRpt only checks its row count.
    ''' </summary>
    Private Sub QueryRemark(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler
        '/// Create the connection object
        Dim sqlconnection As New SqlClient.SqlConnection(strconnDG)
        Dim dsListereturn As New DataSet
        ' Create string of query
        Dim sqlstrQuery As String
        sqlstrQuery = "SELECT * "
        sqlstrQuery = sqlstrQuery & "FROM Outbound "
        ' The row must have Continued=1, the same filter as the customer query.
        sqlstrQuery = sqlstrQuery & "WHERE BLOB_id = @OutboundID And Continued=1"

        Dim sqlCommand As New SqlCommand(sqlstrQuery, sqlconnection)
        sqlCommand.Parameters.AddWithValue("@OutboundID", If(gOutboundID, ""))
        Dim sqlAdapter As New SqlDataAdapter(sqlCommand)

        Me.Cursor = Cursors.WaitCursor
        sqlconnection.Open()
        If Not IsNothing(oTableremarks) Then oTableremarks.Clear()
        ' Fill the DataTable of DataSet
        sqlAdapter.Fill(dsListereturn, "remarks")
        ' Sign dtBillOfLading data to dataview
        oTableremarks = dsListereturn.Tables(0)
        'Set the cursor to default status       
        Me.Cursor = Cursors.Default
        sqlconnection.Close()
        Exit Sub
ErrorHandler:
        sqlconnection.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
#End Region
    Sub QueryCountContainer()
        Try
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when at least one container of the current bill (gBillNoInBound, continued
    ''' cargo rows) also appears on a different bill of the same Vessel and VoyAge, and the current
    ''' bill has no Freight_Charge_IB rows. Example: a container shared with another bill plus zero
    ''' charge rows gives one row and True. A single charge row makes the count 1 and the result
    ''' False.
    ''' </summary>
    Function CheckLCLCargo() As Boolean
        Try
            Dim strSQL As String
            strSQL = "select Top 1 Container_No "
            strSQL = strSQL & " From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strSQL = strSQL & " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID)"

            ' Values are inserted as literals, and Replace doubles each single quote. A value such
            ' as AB'C becomes AB''C and stays inside its quotes.
            strSQL = strSQL & " Where Vessel='" & Replace(Vessel, "'", "''") & "' And VoyAge='" & Replace(VoyAge, "'", "''") & "' And CargoIB.Continued=1 And BLIB_NO <>'" & Replace(gBillNoInBound, "'", "''") & "'"

            ' The IN subquery lists the containers on continued cargo rows of the current bill.
            ' The outer query keeps only containers of other bills that are also in that list.
            strSQL = strSQL & " And Container_No In "
            strSQL = strSQL & "(Select Container_No From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strSQL = strSQL & " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID) Where BLIB_NO='" & Replace(gBillNoInBound, "'", "''") & "' And CargoIB.continued=1) "
            ' The scalar subquery counts freight charge rows joined to this bill number, and the
            ' outer rows survive only when that count is 0.
            strSQL = strSQL & " And (select count(*) from (Freight_Charge_IB LEFT JOIN BillOfLadingIB On Freight_Charge_IB.BLIB_ID=BillOfLadingIB.BLIB_ID) Where BLIB_No='" & Replace(gBillNoInBound, "'", "''") & "')=0"

            Dim dt As New DataTable
            dt = ReadTable(strSQL)
            ' Top 1 caps the result at one row, so any row at all means a match.
            If dt.Rows.Count = 0 Then Return False
            Return True
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Function
    ''' <summary>
    ''' Builds an arrival notice or delivery order from the four queried tables. The query calls
    ''' must come first, because every later step reads the tables they set. Each text object named
    ''' below must exist in the loaded template. A missing name makes the lookup fail, and the
    ''' handler at the end shows the error.
    ''' </summary>
    Public Sub PRINTREPORT()

        On Error GoTo ErrorHandler
        QueryBillOfLading()
        QueryCargo()

        QueryCustomerInfo()
        QueryRemark()
        Dim rprt As Object = New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim CountRowForReport As Integer
        ' CountRowForReport is the last cargo index printed inline, capped at 19 (twenty
        ' containers). CountAttach is the number of rows past it. Example: 25 rows give 19 and 5,
        ' so the attach layout is used. 12 rows give 11 and 0, and an empty table gives -1 and 0.
        CountRowForReport = IIf((oTableCargoInfo.Rows.Count - 1) > 19, 19, oTableCargoInfo.Rows.Count - 1)
        Dim CountAttach As Integer = oTableCargoInfo.Rows.Count - 1 - CountRowForReport
        Dim Day As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim Month As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim Year As CrystalDecisions.CrystalReports.Engine.TextObject

        ' With flag 0 the delivery order template is used whatever the container count. Otherwise,
        ' the arrival template depends on CountAttach.
        If flag = 0 Then
            Dim path As String
            Dim nameReport As String
            rprt = New CrystalDecisions.CrystalReports.Engine.ReportDocument
            nameReport = "ReportDeliveryOrderData"
            path = Application.StartupPath & "\" & nameReport & ".rpt"
            ' A missing template stops printing after a message showing the full path that was
            ' looked for beside the executable.
            If Not IO.File.Exists(path) Then
                DisplayMessage(True, "Không có file Report:" & vbCrLf & path, "", 48)
                Exit Sub
            End If
            rprt.Load(path)

        Else

            Dim path As String
            Dim nameReport As String
            If CountAttach > 0 Then
                nameReport = "ReportArrival20"
            Else
                nameReport = "ReportArrival"
            End If

            ' ReportArrival20 is the layout with the attach-list objects, such as BL_NO1,
            ' ToTalAttachContainer and ContainerAttach, that the attach branch fills.
            path = Application.StartupPath & "\" & nameReport & ".rpt"
            If Not IO.File.Exists(path) Then
                DisplayMessage(True, "Không có file Report:" & vbCrLf & path, "", 48)
                Exit Sub
            End If
            rprt.Load(path)

        End If
        Dim txtBill_No As CrystalDecisions.CrystalReports.Engine.TextObject
        ' BL_NO takes gBillNoInBound, not a value from the queried tables.
        txtBill_No = rprt.ReportDefinition.ReportObjects("BL_NO")
        txtBill_No.Text = gBillNoInBound
        If oTableCustomerInfo.Rows.Count > 0 Then

            Dim strShipper As String
            Dim strConsignee As String
            Dim strNotify As String

            Dim txtShippper As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim txtConsignee As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim txtNotify As CrystalDecisions.CrystalReports.Engine.TextObject
            ' The layout must have Shipper_1 to Shipper_6, Consignee_1 to Consignee_6 and Notify_1
            ' to Notify_6. Line i of the row's Shipper, Consignee and Notify text fills the objects
            ' numbered i, and an object past the text's last line is left blank.
            For i As Integer = 1 To 6
                ' LF is removed before splitting on CR, so CRLF line ends become single
                ' separators. For example, "ABC" CRLF "DEF" gives "ABC" and "DEF".
                ' ElementAtOrDefault yields Nothing past the last line, and & "" turns that into
                ' an empty string for the text object.
                strShipper = Split(oTableCustomerInfo.Rows(0)("Shipper").ToString.Replace(vbLf, ""), vbCr).ElementAtOrDefault(i - 1) & ""
                txtShippper = rprt.ReportDefinition.ReportObjects("Shipper_" & i)
                txtShippper.Text = strShipper
                strConsignee = Split(oTableCustomerInfo.Rows(0)("Consignee").ToString.Replace(vbLf, ""), vbCr).ElementAtOrDefault(i - 1) & ""
                txtConsignee = rprt.ReportDefinition.ReportObjects("Consignee_" & i)
                txtConsignee.Text = strConsignee
                strNotify = Split(oTableCustomerInfo.Rows(0)("Notify").ToString.Replace(vbLf, ""), vbCr).ElementAtOrDefault(i - 1) & ""
                txtNotify = rprt.ReportDefinition.ReportObjects("Notify_" & i)
                txtNotify.Text = strNotify
            Next
        End If

        If oTableBillOfLading.Rows.Count > 0 Then

            Dim txtREF As CrystalDecisions.CrystalReports.Engine.TextObject
            ' REF and TXTSTATUSSEND are looked up only when flag is 1. The status text is copied
            ' from ComboBox1 on frmInBoundRemarks.
            If flag = 1 Then
                txtREF = rprt.ReportDefinition.ReportObjects("REF")
                txtREF.Text = oTableBillOfLading.Rows(0)("REF").ToString

                Dim TxtStatus As CrystalDecisions.CrystalReports.Engine.TextObject
                TxtStatus = rprt.ReportDefinition.ReportObjects("TXTSTATUSSEND")
                TxtStatus.Text = frmInBoundRemarks.ComboBox1.Text

            End If
            Dim txtOceanVesselName As CrystalDecisions.CrystalReports.Engine.TextObject
            txtOceanVesselName = rprt.ReportDefinition.ReportObjects("OceanVessel")
            ' The vessel and port columns are read as they stand. A DBNull value becomes an empty
            ' string through ToString.
            txtOceanVesselName.Text = oTableBillOfLading.Rows(0)("OCeanVessel").ToString
            Dim txtVoyNo As CrystalDecisions.CrystalReports.Engine.TextObject
            txtVoyNo = rprt.ReportDefinition.ReportObjects("VoyNo")
            txtVoyNo.Text = oTableBillOfLading.Rows(0)("VoyAge").ToString
            Dim txtPOR As CrystalDecisions.CrystalReports.Engine.TextObject
            txtPOR = rprt.ReportDefinition.ReportObjects("POR")
            txtPOR.Text = oTableBillOfLading.Rows(0)("POR").ToString
            Dim txtPOL As CrystalDecisions.CrystalReports.Engine.TextObject
            txtPOL = rprt.ReportDefinition.ReportObjects("POL")
            txtPOL.Text = oTableBillOfLading.Rows(0)("POL").ToString
            Dim txtPOD As CrystalDecisions.CrystalReports.Engine.TextObject
            txtPOD = rprt.ReportDefinition.ReportObjects("POD")
            txtPOD.Text = oTableBillOfLading.Rows(0)("POD").ToString
            Dim txtDel As CrystalDecisions.CrystalReports.Engine.TextObject
            txtDel = rprt.ReportDefinition.ReportObjects("DEL")
            txtDel.Text = oTableBillOfLading.Rows(0)("DEL").ToString
            Dim txtDest As CrystalDecisions.CrystalReports.Engine.TextObject
            txtDest = rprt.ReportDefinition.ReportObjects("DEST")
            txtDest.Text = oTableBillOfLading.Rows(0)("DEST").ToString
            Dim txtcy_cfs As CrystalDecisions.CrystalReports.Engine.TextObject
            txtcy_cfs = rprt.ReportDefinition.ReportObjects("CY_CFS")
            txtcy_cfs.Text = oTableBillOfLading.Rows(0)("CY_CFS_ITEM").ToString

            Dim txtShipment As CrystalDecisions.CrystalReports.Engine.TextObject
            txtShipment = rprt.ReportDefinition.ReportObjects("Shipment")
            ' The column is read under the name shipemt. DataRow lookup ignores case but not
            ' spelling, so the Outbound column must use that spelling.
            txtShipment.Text = oTableBillOfLading.Rows(0)("shipemt").ToString

            Dim txticdPort As CrystalDecisions.CrystalReports.Engine.TextObject
            txticdPort = rprt.ReportDefinition.ReportObjects("txticdPort")
            txticdPort.Text = oTableBillOfLading.Rows(0)("ICDPort").ToString
            Dim txtDescription As CrystalDecisions.CrystalReports.Engine.TextObject
            txtDescription = rprt.ReportDefinition.ReportObjects("Description")
            Dim strDescriptionF As String
            strDescriptionF = oTableBillOfLading.Rows(0)("DESCRIPTIONOFGOODS").ToString
            Dim ArrDescriptionF As String()
            ArrDescriptionF = Split(strDescriptionF, vbCr)
            QueryCountContainer()
            strDescriptionF = ""
            ' When CheckLCLCargo finds containers shared with another bill, the description starts
            ' with a "Part Of Containers" label padded with spaces before the goods lines.
            If CheckLCLCargo() Then strDescriptionF = " Part Of Containers                                                      "
            For i As Integer = 0 To ArrDescriptionF.Length - 1
                strDescriptionF = strDescriptionF & ArrDescriptionF(i)
                ' Each line is followed by blocks of five spaces, one per j from the line length
                ' up to Width \ 50. Example: Width 5000 gives 100, so a 40-character line gets 61
                ' blocks (305 spaces). A 100-character line still gets one block, and a longer
                ' line gets none.
                For j As Integer = ArrDescriptionF(i).Length To txtDescription.Width \ 50
                    strDescriptionF = strDescriptionF & "     "
                Next
            Next
            txtDescription.Text = strDescriptionF
        End If
        ' Cargo rows feed either the attach list or the inline Container object, chosen by
        ' CountAttach, and the Gross and CBM totals are computed in both cases.
        If oTableCargoInfo.Rows.Count > 0 Then
            Dim i As Integer
            Dim strContainerAttach As String
            Dim CamountAttach As Double
            Dim CamountCBM As Double

            Dim strkind, strMeasUnit As String
            strContainerAttach = ""
            CamountCBM = 0
            CamountAttach = 0
            ' With more than twenty cargo rows, every container goes into the ContainerAttach
            ' object, not only those past the twentieth. The Container header then reads "Attach
            ' List". A message box tells the user before the report is shown.
            If CountAttach > 0 Then
                Dim strPart As String = ""

                MsgBox("This bill has attach list! ")
                Dim TxtBillNo As CrystalDecisions.CrystalReports.Engine.TextObject
                TxtBillNo = rprt.ReportDefinition.ReportObjects("BL_NO1")
                TxtBillNo.Text = gBillNoInBound
                Dim TXtTotalattach As CrystalDecisions.CrystalReports.Engine.TextObject
                TXtTotalattach = rprt.ReportDefinition.ReportObjects("ToTalAttachContainer")
                ' The total counts all cargo rows. For example, 25 rows print "Total : 25
                ' Containers".
                TXtTotalattach.Text = "Total : " & oTableCargoInfo.Rows.Count & " Containers"
                For i = 0 To oTableCargoInfo.Rows.Count - 1
                    ' i <= 8 covers entries 1 to 9, which get a leading zero so numbers stay two
                    ' digits: index 0 prints "(01)" and index 9 prints "(10)".
                    If i <= 8 Then
                        strPart &= "(0"
                    Else
                        strPart &= "("
                    End If
                    strPart &= i + 1 & ")   " & oTableCargoInfo.Rows(i)("Container_No").ToString.Trim
                    strPart &= "                  " & oTableCargoInfo.Rows(i)("CTN_SIZE_TYPE").ToString.Trim & "                  "
                    strPart &= oTableCargoInfo.Rows(i)("Seal").ToString.Trim & "                                                                "
                    ' A blank GrossWeight or Meas counts as 0. IIf evaluates both branches, so the
                    ' column is read either way. A non-blank value is converted to Double when
                    ' added. GrossWeight is summed into CamountCBM for the Gross object, and Meas
                    ' into CamountAttach for the CBM object.
                    CamountCBM += IIf(oTableCargoInfo.Rows(i)("GrossWeight").ToString.Trim.Length > 0, oTableCargoInfo.Rows(i)("GrossWeight"), 0)
                    CamountAttach += IIf(oTableCargoInfo.Rows(i)("Meas").ToString.Trim.Length > 0, oTableCargoInfo.Rows(i)("Meas"), 0)
                    ' The unit strings are overwritten on each row, so the totals carry the units
                    ' of the last container.
                    strkind = oTableCargoInfo.Rows(i)("GrossUnit").ToString
                    strMeasUnit = oTableCargoInfo.Rows(i)("measUnit").ToString
                Next
                Dim txtcontainerAttach As CrystalDecisions.CrystalReports.Engine.TextObject
                txtcontainerAttach = rprt.ReportDefinition.ReportObjects("ContainerAttach")
                txtcontainerAttach.Text = strPart
                Dim txtcontainerAttachTitle As CrystalDecisions.CrystalReports.Engine.TextObject
                txtcontainerAttachTitle = rprt.ReportDefinition.ReportObjects("Container")
                txtcontainerAttachTitle.Text = "Attach List"


                Dim txtGross As CrystalDecisions.CrystalReports.Engine.TextObject
                txtGross = rprt.ReportDefinition.ReportObjects("Gross")
                ' FormatNumber rounds to two decimals with the current culture's grouping. A total
                ' of 1234.5 with unit KGS prints as 1,234.50KGS under an en-US culture.
                txtGross.Text = FormatNumber(CamountCBM, 2) & strkind
                Dim txtcbm As CrystalDecisions.CrystalReports.Engine.TextObject
                txtcbm = rprt.ReportDefinition.ReportObjects("CBM")
                txtcbm.Text = FormatNumber(CamountAttach, 2) & strMeasUnit
            Else
                ' Without an attach list, CountRowForReport is the last index, so this loop covers
                ' every row. Each container is written as number /size type /seal.
                For index As Integer = 0 To CountRowForReport
                    CamountCBM += IIf(oTableCargoInfo.Rows(index)("GrossWeight").ToString.Trim.Length > 0, oTableCargoInfo.Rows(index)("GrossWeight"), 0)
                    CamountAttach += IIf(oTableCargoInfo.Rows(index)("Meas").ToString.Trim.Length > 0, oTableCargoInfo.Rows(index)("Meas"), 0)
                    strContainerAttach = strContainerAttach & oTableCargoInfo.Rows(index)("CONTAINER_NO").ToString & " /" & _
                                        oTableCargoInfo.Rows(index)("CTN_SIZE_TYPE").ToString & " /" & _
                                        oTableCargoInfo.Rows(index)("Seal").ToString
                    ' A long run of spaces follows each container entry and separates it from the
                    ' next inside the single Container object.
                    strContainerAttach = strContainerAttach & "                                                                                                   "
                Next
                Dim txtGross As CrystalDecisions.CrystalReports.Engine.TextObject
                txtGross = rprt.ReportDefinition.ReportObjects("Gross")
                txtGross.Text = FormatNumber(CamountCBM, 2) & strkind
                Dim txtcbm As CrystalDecisions.CrystalReports.Engine.TextObject
                txtcbm = rprt.ReportDefinition.ReportObjects("CBM")
                txtcbm.Text = FormatNumber(CamountAttach, 2) & strMeasUnit
                Dim txtcontainerAttach As CrystalDecisions.CrystalReports.Engine.TextObject
                txtcontainerAttach = rprt.ReportDefinition.ReportObjects("Container")
                txtcontainerAttach.Text = strContainerAttach
            End If


        End If
        ' The remarks table is read directly. If QueryRemark failed before setting it, the
        ' reference error is reported by the handler at the end.
        If oTableremarks.Rows.Count > 0 Then
            Dim txtArrivalDate As CrystalDecisions.CrystalReports.Engine.TextObject
            txtArrivalDate = rprt.ReportDefinition.ReportObjects("Arrival")
            ' ArrivalDate goes through CDate, so a blank or non-date value raises an error that
            ' the handler reports.
            txtArrivalDate.Text = CDate(oTableremarks.Rows(0)("ArrivalDate").ToString)

            If frmInBoundRemarks.chkPrint.Checked Then
                Dim txtDem As CrystalDecisions.CrystalReports.Engine.TextObject
                txtDem = rprt.ReportDefinition.ReportObjects("Demurage")
                ' Demurage is printed only when chkPrint on frmInBoundRemarks is checked, and it
                ' also passes through CDate.
                txtDem.Text = CDate(oTableremarks.Rows(0)("Demurage").ToString)

            End If

            Dim txtPayment As CrystalDecisions.CrystalReports.Engine.TextObject
            txtPayment = rprt.ReportDefinition.ReportObjects("Payment")
            txtPayment.Text = oTableremarks.Rows(0)("Prepaid_Collect").ToString
            ' Payment joins Prepaid_Collect and BL_TYPE with " - ". When the bill table is empty,
            ' the text ends with the separator.
            txtPayment.Text &= "  -  " & IIf(oTableBillOfLading.Rows.Count > 0, oTableBillOfLading.Rows(0)("BL_TYPE").ToString, "")
        End If
        Dim dtprint As Date
        ' The print date comes from the remarks form and is split across three objects. For
        ' example, 5 March sets Day to 5 and Month to 3, with no zero padding.
        dtprint = frmInBoundRemarks.dtpPrintdate.Value
        Day = rprt.ReportDefinition.ReportObjects("Day")
        Day.Text = dtprint.Day
        Month = rprt.ReportDefinition.ReportObjects("Month")
        Month.Text = dtprint.Month
        Year = rprt.ReportDefinition.ReportObjects("Year")
        Year.Text = dtprint.Year
        CrystalReportViewer1.ReportSource = rprt
        ' The global gTopM, gBottomM, gLeftM and gRightM margins apply only when flag is 1.
        ' PageMargins is read, edited and passed back through ApplyPageMargins, because that call
        ' is how the document takes the new values.
        If flag = 1 Then
            Dim mysetting As Object
            mysetting = rprt.PrintOptions.PageMargins
            mysetting.topMargin = gTopM
            mysetting.bottomMargin = gBottomM
            mysetting.leftMargin = gLeftM
            mysetting.rightMargin = gRightM
            rprt.PrintOptions.ApplyPageMargins(mysetting)
        End If
        ' Orientation follows the portrait menu item on frmMain, and an unchecked item means
        ' landscape.
        If frmMain.mnuReportOrientationPortrait.Checked Then
            rprt.PrintOptions.PaperOrientation = PaperOrientation.Portrait
        Else
            rprt.PrintOptions.PaperOrientation = PaperOrientation.Landscape
        End If
        ' Both the document and the viewer are refreshed after all text, margin and orientation
        ' changes, so the shown pages reflect them.
        rprt.Refresh()
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.Show()
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Builds the bill from the same four queries and shows it in CrystalReportViewer1. This
    ''' routine runs when the form loads and on cmdRefresh. chkDraft picks the draft or original
    ''' template. chkMother decides whether the vessel fills the ocean vessel or the pre-carriage
    ''' objects. Any error closes the form before the message is shown.
    ''' </summary>
    Public Sub PrintRpt()
        On Error GoTo ErrorHandler
        QueryBillOfLading()
        QueryCargo()
        QueryCustomerInfo()
        QueryRemark()
        Dim rprt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim i As Integer
        Dim path As String
        Dim nameReport As String

        If chkDraft.Checked Then
            nameReport = "rptmASTERBILLzircon"
        Else
            nameReport = "rptmASTERBILLzirconoriginal"
        End If

        path = Application.StartupPath & "\" & nameReport & ".rpt"
        If Not IO.File.Exists(path) Then
            DisplayMessage(True, "Không có file Report:" & vbCrLf & path, "", 48)
            Exit Sub
        End If
        rprt.Load(path)
        ' Customer text is printed only when the customer query returned a row; otherwise the
        ' three objects keep their template text.
        If oTableCustomerInfo.Rows.Count > 0 Then

            Dim arrShipper(), arrConsignee(), arrNotify() As String
            Dim strShipper, strConsignee, strNotify As String
            Dim txtShippper As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim txtConsignee As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim txtNotify As CrystalDecisions.CrystalReports.Engine.TextObject
            ' Shipper text is written as one string into shipper_1. Lines are split on CR, LF is
            ' replaced by a space, and each line gets one space per j from its length up to Width
            ' \ 10. Example: Width 3000 gives 300, so a 30-character line gets 271 spaces.
            txtShippper = rprt.ReportDefinition.ReportObjects("shipper_1")
            arrShipper = Split(oTableCustomerInfo.Rows(0)("shipper").ToString, vbCr)
            For i = 0 To arrShipper.Length - 1
                strShipper = strShipper & arrShipper(i).Replace(vbLf, " ")
                For j As Integer = arrShipper(i).Length To txtShippper.Width \ 10
                    strShipper = strShipper & " "
                Next
            Next
            txtShippper.Text = strShipper

            txtConsignee = rprt.ReportDefinition.ReportObjects("Consignee_1")
            arrConsignee = Split(oTableCustomerInfo.Rows(0)("Consignee").ToString, vbCr)
            For i = 0 To arrConsignee.Length - 1
                ' Consignee replaces LF with two spaces rather than one. The padding is counted
                ' from the length before the replacement, so each consignee line after the first
                ' is one character longer than a shipper line of the same text.
                strConsignee = strConsignee & arrConsignee(i).Replace(vbLf, "  ")
                For j As Integer = arrConsignee(i).Length To txtConsignee.Width \ 10
                    strConsignee = strConsignee & " "
                Next
            Next
            txtConsignee.Text = strConsignee
            txtNotify = rprt.ReportDefinition.ReportObjects("notify_1")
            arrNotify = Split(oTableCustomerInfo.Rows(0)("notify").ToString, vbCr)
            For i = 0 To arrNotify.Length - 1
                strNotify = strNotify & arrNotify(i).Replace(vbLf, " ")
                For j As Integer = arrNotify(i).Length To txtNotify.Width \ 10
                    strNotify = strNotify & " "
                Next
            Next
            txtNotify.Text = strNotify
        End If
    
        If oTableBillOfLading.Rows.Count > 0 Then
            Dim txtREF As CrystalDecisions.CrystalReports.Engine.TextObject
            ' The billNo object takes the mblmawb column, not gBillNoInBound as in PRINTREPORT.
            txtREF = rprt.ReportDefinition.ReportObjects("billNo")

            txtREF.Text = oTableBillOfLading.Rows(0)("mblmawb").ToString

            ' A non-blank prepaid value shows the prepaid object and hides collect; otherwise
            ' collect is shown. Both texts are still written below, so only suppression decides
            ' which one appears.
            If oTableBillOfLading.Rows(0)("prepaid").ToString.Trim <> "" Then
                rprt.ReportDefinition.ReportObjects("prepaid").ObjectFormat.EnableSuppress = False
                rprt.ReportDefinition.ReportObjects("collect").ObjectFormat.EnableSuppress = True
            Else
                rprt.ReportDefinition.ReportObjects("prepaid").ObjectFormat.EnableSuppress = True
                rprt.ReportDefinition.ReportObjects("collect").ObjectFormat.EnableSuppress = False
            End If

            Dim txtprepaid As CrystalDecisions.CrystalReports.Engine.TextObject
            txtprepaid = rprt.ReportDefinition.ReportObjects("prepaid")
            txtprepaid.Text = oTableBillOfLading.Rows(0)("prepaid").ToString

            Dim txtcollect As CrystalDecisions.CrystalReports.Engine.TextObject
            txtcollect = rprt.ReportDefinition.ReportObjects("collect")
            txtcollect.Text = oTableBillOfLading.Rows(0)("collect").ToString


            Dim txtpreightCharges1 As CrystalDecisions.CrystalReports.Engine.TextObject
            txtpreightCharges1 = rprt.ReportDefinition.ReportObjects("PreightCharges1")
            txtpreightCharges1.Text = oTableBillOfLading.Rows(0)("FreightAmount").ToString

            Dim txtPlaceandDate As CrystalDecisions.CrystalReports.Engine.TextObject
            txtPlaceandDate = rprt.ReportDefinition.ReportObjects("PlaceAndDate")
            txtPlaceandDate.Text = oTableBillOfLading.Rows(0)("placeanddate").ToString

            ' Checked, the vessel and voyage fill OceanVesselName and VoyNo. Unchecked, they fill
            ' the Pre_Vessel and Pre_VoyNo objects instead, and the other pair keeps its template
            ' text.
            If chkMother.Checked Then
                Dim txtOceanVesselName As CrystalDecisions.CrystalReports.Engine.TextObject
                txtOceanVesselName = rprt.ReportDefinition.ReportObjects("OceanVesselName")
                txtOceanVesselName.Text = oTableBillOfLading.Rows(0)("Vessel").ToString
                Dim txtVoyNo As CrystalDecisions.CrystalReports.Engine.TextObject
                txtVoyNo = rprt.ReportDefinition.ReportObjects("VoyNo")
                txtVoyNo.Text = oTableBillOfLading.Rows(0)("VoyAge").ToString
            Else
                Dim txtOceanVesselName As CrystalDecisions.CrystalReports.Engine.TextObject
                txtOceanVesselName = rprt.ReportDefinition.ReportObjects("Pre_Vessel")
                txtOceanVesselName.Text = oTableBillOfLading.Rows(0)("Vessel").ToString
                Dim txtVoyNo As CrystalDecisions.CrystalReports.Engine.TextObject
                txtVoyNo = rprt.ReportDefinition.ReportObjects("Pre_VoyNo")
                txtVoyNo.Text = oTableBillOfLading.Rows(0)("VoyAge").ToString
            End If

            Dim txtremarks As CrystalDecisions.CrystalReports.Engine.TextObject
            txtremarks = rprt.ReportDefinition.ReportObjects("txtremarks")
            txtremarks.Text = oTableBillOfLading.Rows(0)("saycontainer").ToString

            Dim txtsur As CrystalDecisions.CrystalReports.Engine.TextObject
            txtsur = rprt.ReportDefinition.ReportObjects("txtsur")
            ' txtsur takes the text of cboBillType on this form, not a table column.
            txtsur.Text = cboBillType.Text

            Dim txtplaceOfReceipt As CrystalDecisions.CrystalReports.Engine.TextObject
            txtplaceOfReceipt = rprt.ReportDefinition.ReportObjects("PlaceOfReceipt")
            txtplaceOfReceipt.Text = oTableBillOfLading.Rows(0)("POr").ToString

            Dim txtPortOfLoadding As CrystalDecisions.CrystalReports.Engine.TextObject
            txtPortOfLoadding = rprt.ReportDefinition.ReportObjects("PortOfLoading")
            txtPortOfLoadding.Text = oTableBillOfLading.Rows(0)("POL").ToString

            Dim txtPortOfDischrage As CrystalDecisions.CrystalReports.Engine.TextObject
            txtPortOfDischrage = rprt.ReportDefinition.ReportObjects("PortOfDischarge")
            txtPortOfDischrage.Text = oTableBillOfLading.Rows(0)("POD").ToString

            Dim txtPlaceOfDelivery As CrystalDecisions.CrystalReports.Engine.TextObject
            txtPlaceOfDelivery = rprt.ReportDefinition.ReportObjects("PlaceOfDelivery")
            txtPlaceOfDelivery.Text = oTableBillOfLading.Rows(0)("DEL").ToString

            Dim txtcy_cfs As CrystalDecisions.CrystalReports.Engine.TextObject
            txtcy_cfs = rprt.ReportDefinition.ReportObjects("CY_CFS")
            txtcy_cfs.Text = oTableBillOfLading.Rows(0)("CY_CFS_ITEM").ToString


            Dim txtagencyname As CrystalDecisions.CrystalReports.Engine.TextObject
            txtagencyname = rprt.ReportDefinition.ReportObjects("agencyname")
            Dim arrAgencyName As String()
            Dim strAgencyName As String

            ' Agency name lines use the same split, LF-to-space and Width \ 10 padding as the
            ' shipper block.
            arrAgencyName = Split(oTableBillOfLading.Rows(0)("agencyname").ToString, vbCr)
            For i = 0 To arrAgencyName.Length - 1
                strAgencyName = strAgencyName & arrAgencyName(i).Replace(vbLf, " ")
                For j As Integer = arrAgencyName(i).Length To txtagencyname.Width \ 10
                    strAgencyName = strAgencyName & " "
                Next
            Next
            txtagencyname.Text = strAgencyName


            Dim txtDescription As CrystalDecisions.CrystalReports.Engine.TextObject

            Dim strDescriptionF As String
            Dim sShippingmarks As String
            strDescriptionF = oTableBillOfLading.Rows(0)("DESCRIPTION").ToString
            sShippingmarks = oTableBillOfLading.Rows(0)("ShippingMarks").ToString
            Dim arrDesCriptionF As String()
            arrDesCriptionF = Split(strDescriptionF, vbCr)
            QueryCountContainer()

            Dim txtMarks As CrystalDecisions.CrystalReports.Engine.TextObject
            txtDescription = rprt.ReportDefinition.ReportObjects("Description1")
            txtMarks = rprt.ReportDefinition.ReportObjects("ShippingMarks")

            Dim arrDesCriptionMarks As String()
            arrDesCriptionMarks = Split(sShippingmarks, vbCr)
            Dim strMarks, strDescriptionDe As String

            ' Shipping marks use the same padding as the shipper block, with LF replaced by a
            ' space.
            For i = 0 To arrDesCriptionMarks.Length - 1
                strMarks = strMarks & arrDesCriptionMarks(i).Replace(vbLf, " ")
                For j As Integer = arrDesCriptionMarks(i).Length To txtMarks.Width \ 10
                    strMarks = strMarks & " "
                Next
            Next
            txtMarks.Text = strMarks
            Dim arrDescriptionDe As String()
            arrDescriptionDe = Split(strDescriptionF, vbCr)
            For i = 0 To arrDescriptionDe.Length - 1
                ' Description lines are joined without replacing LF, so any LF left after
                ' splitting on CR stays in the printed text.
                strDescriptionDe = strDescriptionDe & arrDescriptionDe(i)
                For j As Integer = arrDescriptionDe(i).Length To txtDescription.Width \ 10
                    strDescriptionDe = strDescriptionDe & " "
                Next
            Next
            txtDescription.Text = strDescriptionDe
        End If
        If oTableCargoInfo.Rows.Count > 0 Then

            Dim rpgross As String
            Dim Camountt, CamountCbm, crpGross As Double
            Dim CountB As Integer = 1
            rpgross = ""

            CamountCbm = 0
            Camountt = 0
            crpGross = 0
            ' This repeats the outer row-count test; the slot code below reads only row 0.
            If oTableCargoInfo.Rows.Count > 0 Then
                ' The nine container slots are numbered columns of the single Outbound row
                ' (containerno, seal, sokien, sokg and sokhoi, 1 to 9), not rows of the table.
                ' Each block reads the columns of its own slot and writes the report objects
                ' numbered CountB, which advances only when a slot is printed, so an empty slot
                ' leaves no gap in the printed lines.
                If oTableCargoInfo.Rows(0)("containerno1").ToString <> "" Then
                    Dim txtcontainerno_1 As Object

                    ' CountB is still 1 in this block, so the column names built from CountB are
                    ' the slot 1 columns.
                    txtcontainerno_1 = rprt.ReportDefinition.ReportObjects("containerno" & CountB)
                    txtcontainerno_1.Text = oTableCargoInfo.Rows(0)("containerno" & CountB).ToString & _
                                                        "    " & oTableCargoInfo.Rows(0)("seal" & CountB).ToString
                    If oTableCargoInfo.Rows(0)("sokien" & CountB).ToString <> "" Then
                        Dim txtamount_1 As Object
                        txtamount_1 = rprt.ReportDefinition.ReportObjects("amount" & CountB)
                        txtamount_1.Text = oTableCargoInfo.Rows(0)("sokien" & CountB).ToString & _
                                                         " " & oTableCargoInfo.Rows(0)("pkgs").ToString
                    End If
                    If oTableCargoInfo.Rows(0)("sokg" & CountB).ToString <> "" Then
                        Dim txtgross_1 As Object
                        txtgross_1 = rprt.ReportDefinition.ReportObjects("gross" & CountB)
                        txtgross_1.Text = oTableCargoInfo.Rows(0)("sokg" & CountB).ToString & _
                                                         " KGS"
                    End If
                    If oTableCargoInfo.Rows(0)("sokhoi" & CountB).ToString <> "" Then

                        Dim txtmeas_1 As Object
                        txtmeas_1 = rprt.ReportDefinition.ReportObjects("meas" & CountB)
                        txtmeas_1.Text = oTableCargoInfo.Rows(0)("sokhoi" & CountB).ToString & _
                                                         " CBM"
                    End If
                    If oTableCargoInfo.Rows(0)("sokien" & CountB).ToString <> "" Then
                        ' sokien is a string added to a Double, so Visual Basic converts it. A
                        ' non-numeric value raises an error, and the form closes through the
                        ' handler.
                        Camountt = Camountt + oTableCargoInfo.Rows(0)("sokien" & CountB).ToString
                    End If
                    CountB = CountB + 1
                End If

                ' From slot 2 on, the columns are named with the slot number, while the report
                ' objects use CountB. The data therefore moves up to the next free printed line.
                If oTableCargoInfo.Rows(0)("containerno2").ToString <> "" Then

                    Dim txtcontainerno_1 As Object

                    txtcontainerno_1 = rprt.ReportDefinition.ReportObjects("containerno" & CountB)
                    txtcontainerno_1.Text = oTableCargoInfo.Rows(0)("containerno2").ToString & _
                                                        "    " & oTableCargoInfo.Rows(0)("seal2").ToString
                    If oTableCargoInfo.Rows(0)("sokien2").ToString <> "" Then
                        Dim txtamount_1 As Object
                        txtamount_1 = rprt.ReportDefinition.ReportObjects("amount" & CountB)
                        txtamount_1.Text = oTableCargoInfo.Rows(0)("sokien2").ToString & _
                                                 " " & oTableCargoInfo.Rows(0)("pkgs").ToString

                    End If
                    If oTableCargoInfo.Rows(0)("sokg2").ToString <> "" Then
                        Dim txtgross_1 As Object
                        txtgross_1 = rprt.ReportDefinition.ReportObjects("gross" & CountB)
                        txtgross_1.Text = oTableCargoInfo.Rows(0)("sokg2").ToString & _
                                               " KGS"
                    End If
                    If oTableCargoInfo.Rows(0)("sokhoi2").ToString <> "" Then
                        Dim txtmeas_1 As Object
                        txtmeas_1 = rprt.ReportDefinition.ReportObjects("meas" & CountB)
                        txtmeas_1.Text = oTableCargoInfo.Rows(0)("sokhoi2").ToString & _
                                                        " CBM"

                    End If
                    If oTableCargoInfo.Rows(0)("sokien2").ToString <> "" Then
                        Camountt = Camountt + oTableCargoInfo.Rows(0)("sokien2").ToString
                    End If
                    CountB = CountB + 1
                End If

                If oTableCargoInfo.Rows(0)("containerno3").ToString <> "" Then

                    Dim txtcontainerno_1 As Object

                    txtcontainerno_1 = rprt.ReportDefinition.ReportObjects("containerno" & CountB)
                    ' Slot 3 separates the container number from the seal with five spaces, one
                    ' more than the other slots.
                    txtcontainerno_1.Text = oTableCargoInfo.Rows(0)("containerno3").ToString & _
                                                        "     " & oTableCargoInfo.Rows(0)("seal3").ToString
                    If oTableCargoInfo.Rows(0)("sokien3").ToString <> "" Then
                        Dim txtamount_1 As Object
                        txtamount_1 = rprt.ReportDefinition.ReportObjects("amount" & CountB)
                        txtamount_1.Text = oTableCargoInfo.Rows(0)("sokien3").ToString & _
                                                         " " & oTableCargoInfo.Rows(0)("pkgs").ToString

                    End If
                    If oTableCargoInfo.Rows(0)("sokg3").ToString <> "" Then

                        Dim txtgross_1 As Object
                        txtgross_1 = rprt.ReportDefinition.ReportObjects("gross" & CountB)
                        txtgross_1.Text = oTableCargoInfo.Rows(0)("sokg3").ToString & _
                                               " KGS"
                    End If
                    If oTableCargoInfo.Rows(0)("sokhoi3").ToString <> "" Then

                        Dim txtmeas_1 As Object
                        txtmeas_1 = rprt.ReportDefinition.ReportObjects("meas" & CountB)
                        txtmeas_1.Text = oTableCargoInfo.Rows(0)("sokhoi3").ToString & _
                                                    " CBM"
                    End If
                    If oTableCargoInfo.Rows(0)("sokien3").ToString <> "" Then
                        Camountt = Camountt + oTableCargoInfo.Rows(0)("sokien3").ToString
                    End If
                    CountB = CountB + 1
                End If


                If oTableCargoInfo.Rows(0)("containerno4").ToString <> "" Then

                    Dim txtcontainerno_1 As Object

                    txtcontainerno_1 = rprt.ReportDefinition.ReportObjects("containerno" & CountB)
                    txtcontainerno_1.Text = oTableCargoInfo.Rows(0)("containerno4").ToString & _
                                                        "    " & oTableCargoInfo.Rows(0)("seal4").ToString
                    If oTableCargoInfo.Rows(0)("sokien4").ToString <> "" Then
                        Dim txtamount_1 As Object
                        txtamount_1 = rprt.ReportDefinition.ReportObjects("amount" & CountB)
                        txtamount_1.Text = oTableCargoInfo.Rows(0)("sokien4").ToString & _
                                                         " " & oTableCargoInfo.Rows(0)("pkgs").ToString

                    End If
                    If oTableCargoInfo.Rows(0)("sokg4").ToString <> "" Then
                        Dim txtgross_1 As Object
                        txtgross_1 = rprt.ReportDefinition.ReportObjects("gross" & CountB)
                        txtgross_1.Text = oTableCargoInfo.Rows(0)("sokg4").ToString & _
                                               " KGS"
                    End If
                    If oTableCargoInfo.Rows(0)("sokhoi4").ToString <> "" Then
                        Dim txtmeas_1 As Object
                        txtmeas_1 = rprt.ReportDefinition.ReportObjects("meas" & CountB)
                        txtmeas_1.Text = oTableCargoInfo.Rows(0)("sokhoi4").ToString & _
                                                          " CBM"

                    End If
                    If oTableCargoInfo.Rows(0)("sokien4").ToString <> "" Then
                        Camountt = Camountt + oTableCargoInfo.Rows(0)("sokien4").ToString
                    End If
                    CountB = CountB + 1
                End If

                If oTableCargoInfo.Rows(0)("containerno5").ToString <> "" Then

                    Dim txtcontainerno_1 As Object

                    txtcontainerno_1 = rprt.ReportDefinition.ReportObjects("containerno" & CountB)
                    txtcontainerno_1.Text = oTableCargoInfo.Rows(0)("containerno5").ToString & _
                                                        "    " & oTableCargoInfo.Rows(0)("seal5").ToString
                    If oTableCargoInfo.Rows(0)("sokien5").ToString <> "" Then
                        Dim txtamount_1 As Object
                        txtamount_1 = rprt.ReportDefinition.ReportObjects("amount" & CountB)
                        txtamount_1.Text = oTableCargoInfo.Rows(0)("sokien5").ToString & _
                                               " " & oTableCargoInfo.Rows(0)("pkgs").ToString

                    End If
                    If oTableCargoInfo.Rows(0)("sokg5").ToString <> "" Then
                        Dim txtgross_1 As Object
                        txtgross_1 = rprt.ReportDefinition.ReportObjects("gross" & CountB)
                        txtgross_1.Text = oTableCargoInfo.Rows(0)("sokg5").ToString & _
                                               " KGS"
                    End If
                    If oTableCargoInfo.Rows(0)("sokhoi5").ToString <> "" Then
                        Dim txtmeas_1 As Object
                        txtmeas_1 = rprt.ReportDefinition.ReportObjects("meas" & CountB)
                        txtmeas_1.Text = oTableCargoInfo.Rows(0)("sokhoi5").ToString & _
                                                       " CBM"
                    End If
                    If oTableCargoInfo.Rows(0)("sokien5").ToString <> "" Then
                        Camountt = Camountt + oTableCargoInfo.Rows(0)("sokien5").ToString
                    End If
                    CountB = CountB + 1
                End If
                If oTableCargoInfo.Rows(0)("containerno6").ToString <> "" Then

                    Dim txtcontainerno_1 As Object

                    txtcontainerno_1 = rprt.ReportDefinition.ReportObjects("containerno" & CountB)
                    txtcontainerno_1.Text = oTableCargoInfo.Rows(0)("containerno6").ToString & _
                                                        "    " & oTableCargoInfo.Rows(0)("seal6").ToString
                    If oTableCargoInfo.Rows(0)("sokien6").ToString <> "" Then
                        Dim txtamount_1 As Object
                        txtamount_1 = rprt.ReportDefinition.ReportObjects("amount" & CountB)
                        txtamount_1.Text = oTableCargoInfo.Rows(0)("sokien6").ToString & _
                                               " " & oTableCargoInfo.Rows(0)("pkgs").ToString

                    End If
                    If oTableCargoInfo.Rows(0)("sokg6").ToString <> "" Then
                        Dim txtgross_1 As Object
                        txtgross_1 = rprt.ReportDefinition.ReportObjects("gross" & CountB)
                        txtgross_1.Text = oTableCargoInfo.Rows(0)("sokg6").ToString & _
                                               " KGS"
                    End If
                    If oTableCargoInfo.Rows(0)("sokhoi6").ToString <> "" Then
                        Dim txtmeas_1 As Object
                        txtmeas_1 = rprt.ReportDefinition.ReportObjects("meas" & CountB)
                        txtmeas_1.Text = oTableCargoInfo.Rows(0)("sokhoi6").ToString & _
                                                       " CBM"
                    End If
                    If oTableCargoInfo.Rows(0)("sokien6").ToString <> "" Then
                        Camountt = Camountt + oTableCargoInfo.Rows(0)("sokien6").ToString
                    End If
                    CountB = CountB + 1
                End If

                If oTableCargoInfo.Rows(0)("containerno7").ToString <> "" Then

                    Dim txtcontainerno_1 As Object

                    txtcontainerno_1 = rprt.ReportDefinition.ReportObjects("containerno" & CountB)
                    txtcontainerno_1.Text = oTableCargoInfo.Rows(0)("containerno7").ToString & _
                                                        "    " & oTableCargoInfo.Rows(0)("seal7").ToString
                    If oTableCargoInfo.Rows(0)("sokien7").ToString <> "" Then
                        Dim txtamount_1 As Object
                        txtamount_1 = rprt.ReportDefinition.ReportObjects("amount" & CountB)
                        txtamount_1.Text = oTableCargoInfo.Rows(0)("sokien7").ToString & _
                                               " " & oTableCargoInfo.Rows(0)("pkgs").ToString

                    End If
                    If oTableCargoInfo.Rows(0)("sokg7").ToString <> "" Then
                        Dim txtgross_1 As Object
                        txtgross_1 = rprt.ReportDefinition.ReportObjects("gross" & CountB)
                        txtgross_1.Text = oTableCargoInfo.Rows(0)("sokg7").ToString & _
                                               " KGS"
                    End If
                    If oTableCargoInfo.Rows(0)("sokhoi7").ToString <> "" Then
                        Dim txtmeas_1 As Object
                        txtmeas_1 = rprt.ReportDefinition.ReportObjects("meas" & CountB)
                        txtmeas_1.Text = oTableCargoInfo.Rows(0)("sokhoi7").ToString & _
                                                       " CBM"
                    End If
                    If oTableCargoInfo.Rows(0)("sokien7").ToString <> "" Then
                        Camountt = Camountt + oTableCargoInfo.Rows(0)("sokien7").ToString
                    End If
                    CountB = CountB + 1
                End If
                If oTableCargoInfo.Rows(0)("containerno8").ToString <> "" Then

                    Dim txtcontainerno_1 As Object

                    txtcontainerno_1 = rprt.ReportDefinition.ReportObjects("containerno" & CountB)
                    txtcontainerno_1.Text = oTableCargoInfo.Rows(0)("containerno8").ToString & _
                                                        "    " & oTableCargoInfo.Rows(0)("seal8").ToString
                    If oTableCargoInfo.Rows(0)("sokien8").ToString <> "" Then
                        Dim txtamount_1 As Object
                        txtamount_1 = rprt.ReportDefinition.ReportObjects("amount" & CountB)
                        txtamount_1.Text = oTableCargoInfo.Rows(0)("sokien8").ToString & _
                                               " " & oTableCargoInfo.Rows(0)("pkgs").ToString

                    End If
                    If oTableCargoInfo.Rows(0)("sokg8").ToString <> "" Then
                        Dim txtgross_1 As Object
                        txtgross_1 = rprt.ReportDefinition.ReportObjects("gross" & CountB)
                        txtgross_1.Text = oTableCargoInfo.Rows(0)("sokg8").ToString & _
                                               " KGS"
                    End If
                    If oTableCargoInfo.Rows(0)("sokhoi8").ToString <> "" Then
                        Dim txtmeas_1 As Object
                        txtmeas_1 = rprt.ReportDefinition.ReportObjects("meas" & CountB)
                        txtmeas_1.Text = oTableCargoInfo.Rows(0)("sokhoi8").ToString & _
                                                       " CBM"
                    End If
                    If oTableCargoInfo.Rows(0)("sokien8").ToString <> "" Then
                        Camountt = Camountt + oTableCargoInfo.Rows(0)("sokien8").ToString
                    End If
                    CountB = CountB + 1
                End If
                If oTableCargoInfo.Rows(0)("containerno9").ToString <> "" Then

                    Dim txtcontainerno_1 As Object

                    txtcontainerno_1 = rprt.ReportDefinition.ReportObjects("containerno" & CountB)
                    txtcontainerno_1.Text = oTableCargoInfo.Rows(0)("containerno9").ToString & _
                                                        "    " & oTableCargoInfo.Rows(0)("seal9").ToString
                    If oTableCargoInfo.Rows(0)("sokien9").ToString <> "" Then
                        Dim txtamount_1 As Object
                        txtamount_1 = rprt.ReportDefinition.ReportObjects("amount" & CountB)
                        txtamount_1.Text = oTableCargoInfo.Rows(0)("sokien9").ToString & _
                                               " " & oTableCargoInfo.Rows(0)("pkgs").ToString

                    End If
                    If oTableCargoInfo.Rows(0)("sokg9").ToString <> "" Then
                        Dim txtgross_1 As Object
                        txtgross_1 = rprt.ReportDefinition.ReportObjects("gross" & CountB)
                        txtgross_1.Text = oTableCargoInfo.Rows(0)("sokg9").ToString & _
                                               " KGS"
                    End If
                    If oTableCargoInfo.Rows(0)("sokhoi9").ToString <> "" Then
                        Dim txtmeas_1 As Object
                        txtmeas_1 = rprt.ReportDefinition.ReportObjects("meas" & CountB)
                        txtmeas_1.Text = oTableCargoInfo.Rows(0)("sokhoi9").ToString & _
                                                       " CBM"
                    End If
                    If oTableCargoInfo.Rows(0)("sokien9").ToString <> "" Then
                        Camountt = Camountt + oTableCargoInfo.Rows(0)("sokien9").ToString
                    End If
                    CountB = CountB + 1
                End If
                Dim txttotalPackge As Object
                txttotalPackge = rprt.ReportDefinition.ReportObjects("totalp")
                txttotalPackge.Text = FormatNumber(Camountt.ToString, 2) & " " & oTableCargoInfo.Rows(0)("pkgs").ToString
            End If
        End If
     
        If oTableremarks.Rows.Count > 0 Then

        End If
        ' Unchecked chkViewCBM suppresses Meas1 to Meas9 whether or not they were filled. i runs
        ' from 0 to 8, so the names use i + 1.
        If Not chkViewCBM.Checked Then
            For i = 0 To 8
                rprt.ReportDefinition.ReportObjects("Meas" & i + 1).ObjectFormat.EnableSuppress = True
            Next
        End If

        ShowReport(CrystalReportViewer1, rprt)
        ' Margins are applied only for flag 1, as in PRINTREPORT, after ShowReport has been given
        ' the document.
        If flag = 1 Then
            Dim mysetting As Object
            mysetting = rprt.PrintOptions.PageMargins
            mysetting.topMargin = gTopM
            mysetting.bottomMargin = gBottomM
            mysetting.leftMargin = gLeftM
            mysetting.rightMargin = gRightM
            rprt.PrintOptions.ApplyPageMargins(mysetting)
        End If
       
        ' Orientation follows the same frmMain menu item as in PRINTREPORT.
        If frmMain.mnuReportOrientationPortrait.Checked Then
            rprt.PrintOptions.PaperOrientation = PaperOrientation.Portrait
        Else
            rprt.PrintOptions.PaperOrientation = PaperOrientation.Landscape
        End If
        rprt.Refresh()
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.Show()
        Exit Sub
ErrorHandler:
        ' The form is closed before the message box. An error in any step, including a missing
        ' report object, therefore ends with no viewer shown.
        Me.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub frmRptArrival_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When frmInBoundRemarks reports more than one bill, the form is hidden, but the report is
        ' still built.
        If frmInBoundRemarks.CountBill > 1 Then Me.Hide()
        PrintRpt()
    End Sub

    Private Sub cmdprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ComboBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chkAttachDescription_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Rebuilds the whole report, which reruns all four queries and reloads the template.
        PrintRpt()

    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        ' Refresh rebuilds from scratch, so any change to chkDraft, chkMother, chkViewCBM or
        ' cboBillType takes effect only through this call.
        PrintRpt()
    End Sub

    Private Sub cmdRefresh_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click

    End Sub
End Class

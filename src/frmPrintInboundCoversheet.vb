' Builds and shows Crystal Reports documents for one inbound bill, chosen by the globals
' gInboundID and gBillNoInBound, in CrystalReportViewer1. Four query routines each open a
' connection, fill a form-level DataSet or table, and leave the result in a public table field.
' PrintRpt and PRINTREPORT run all four first and then copy values from row 0 of those tables into
' named text objects of a .rpt file loaded from the startup folder, so the queries must finish
' before any field is written. PrintRpt fills the coversheet layout and runs on load, on
' cmdRefresh and when chkAttachDescription changes. PRINTREPORT picks one of three layouts from
' flag and the container count. Both read print date and other UI state from frmInBoundRemarks and
' the orientation from frmMain.
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Public Class frmPrintInboundCoversheet
    Dim Vessel, VoyAge As String
    ''' <summary>
    ''' After the queries run, oTableCustomerInfo refers to table 0 of dsCustomerInfo, while
    ''' oTableremarks refers to a table from a new local DataSet created on each QueryRemark call.
    ''' </summary>
    Public oTableCustomerInfo, oTableremarks As DataTable
    ''' <summary>
    ''' Kept for the life of the form. Fill adds rows into its "BillOfLadingList" table on every
    ''' call, so QueryCustomerInfo must clear that table first or rows from earlier prints would
    ''' pile up.
    ''' </summary>
    Public dsCustomerInfo As New DataSet
    Public oTableBillOfLading As DataTable
    Public dsBillOfLading As New DataSet
    Public oTableCargoInfo As DataTable
    Public dsCargoInfo As New DataSet
    ''' <summary>
    ''' In PRINTREPORT, 0 loads ReportDeliveryOrderData and any other value loads an arrival layout.
    ''' Both print routines apply the global page margins only when it equals 1.
    ''' </summary>
    Public flag As Integer
    Dim oTableCountContainerType As New DataTable

#Region "Properties"

    Private Const strBillOfLadingSelect As String = "SELECT BillOfLadingIB.BLIB_Id as BillOfLadingId,BillOfLadingIB.BLIB_NO ,  Vessel as OCeanVessel,VoyAge,POR,REF, PoL,DEST,ICDPort, PoD, Del, DESCRIPTIONFORSHIPPER, DESCRIPTIONOFGOODS,MARKS,CY_CFS_ITEM, BL_TYPE "
    Private Const strCargo As String = "Select Container.CONTAINER_NO,Seal,Container.CTN_SIZE_TYPE,Amount,Kind,RECEIVEDATE,Note,Meas,MeasUnit,GROSSWEIGHT,GROSSUNIT "
    ''' <summary>
    ''' Column prefix that MakeQueryCustomerInfo completes with FROM and WHERE clauses.
    ''' </summary>
    Private Const strCustomerInfo As String = "Select Shipper,     Consignee,   Notify  "
#End Region

#Region "Query"

    Private Function MakeQueryCustomerInfo( _
        Optional ByVal argCriteria As String = "", _
        Optional ByVal index As Integer = 1) As String

        ' Any error while building the string shows a message and the function returns Nothing.
        On Error GoTo Err

        MakeQueryCustomerInfo = strCustomerInfo
        MakeQueryCustomerInfo = MakeQueryCustomerInfo & " FROM inbound "
        MakeQueryCustomerInfo = MakeQueryCustomerInfo & "  "
        MakeQueryCustomerInfo = MakeQueryCustomerInfo & "  "
        MakeQueryCustomerInfo = MakeQueryCustomerInfo & "WHERE "
        MakeQueryCustomerInfo = MakeQueryCustomerInfo & " BLIB_ID= @InboundID And Continued=1"
        Exit Function
Err:
        MsgBox(msgErr(Me, Err.Description, ""))
        Exit Function
    End Function
    ''' <summary>
    ''' Runs the customer query for the current gInboundID and leaves the rows in
    ''' oTableCustomerInfo; PrintRpt and PRINTREPORT then read row 0 of it. The other parameters
    ''' only reach the builder, which ignores them.
    ''' </summary>
    Private Sub QueryCustomerInfo( _
        Optional ByVal argCriteria As String = "", _
        Optional ByVal index As Integer = 1, _
        Optional ByVal location As Integer = 0)

        On Error GoTo Err

        Dim ocnnDong As New SqlClient.SqlConnection(strconnDG)
        Dim odsSum As New DataSet
        Dim ocmmSum As SqlClient.SqlCommand

        Dim odadSum As SqlClient.SqlDataAdapter
        Dim SqlSelect As String
        ' Both branches end in the same builder call. A Nothing argument is routed to the default
        ' arguments instead.
        If IsNothing(argCriteria) Then
            SqlSelect = MakeQueryCustomerInfo("", 1)
        Else
            SqlSelect = MakeQueryCustomerInfo(argCriteria, index)
        End If
        ocmmSum = New SqlClient.SqlCommand(SqlSelect, ocnnDong)
        ' If(...) gives the parameter an empty string when the global is Nothing, so the command
        ' always carries a value for @InboundID.
        ocmmSum.Parameters.AddWithValue("@InboundID", If(gInboundID, ""))
        odadSum = New SqlClient.SqlDataAdapter(ocmmSum)
        'Mở kết nối
        Me.Cursor = Cursors.WaitCursor
        ocnnDong.Open()
        ' Clearing empties the same DataTable that Fill writes into, because after the first call
        ' Tables(0) is the "BillOfLadingList" table. Without this, every refresh would repeat the
        ' rows.
        If Not IsNothing(oTableCustomerInfo) Then
            oTableCustomerInfo.Clear()
        End If
        odadSum.Fill(dsCustomerInfo, "BillOfLadingList")
        ocnnDong.Close()
        ' dsCustomerInfo only ever holds the table that Fill created, so index 0 is that table.
        oTableCustomerInfo = dsCustomerInfo.Tables(0)
        Me.Cursor = Cursors.Default
        Exit Sub
Err:
        ' The connection is closed on failure too; the table keeps whatever state it had reached.
        If Not IsNothing(ocnnDong) Then ocnnDong.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Function MakeQueryBillOfLading( _
        Optional ByVal argCriteria As String = "", _
        Optional ByVal index As Integer = 1) As String

        On Error GoTo Err

        MakeQueryBillOfLading = " select * from inbound "
        MakeQueryBillOfLading = MakeQueryBillOfLading & " WHERE (BLIB_ID = @InboundID) "
        MakeQueryBillOfLading = MakeQueryBillOfLading & "  "

        ' In VB a Nothing string compares equal to "", so both operands of the non-short-circuit
        ' And evaluate safely even for Nothing.
        If Not IsNothing(argCriteria) And Not argCriteria = "" Then
            ' Calling the function with arguments recurses once. With empty criteria the inner
            ' call takes the Else branch and returns the base text, which is then joined to
            ' argCriteria.
            MakeQueryBillOfLading = MakeQueryBillOfLading("", 1) & argCriteria
        Else
            Return MakeQueryBillOfLading
        End If

        Exit Function
Err:
        MsgBox(msgErr(Me, Err.Description, ""))
        Exit Function
    End Function
    ''' <summary>
    ''' Same flow as QueryCustomerInfo, but with the all-column inbound query. The rows land in
    ''' oTableBillOfLading, which both print routines read for vessel, ports, description and
    ''' charges fields.
    ''' </summary>
    Private Sub QueryBillOfLading( _
        Optional ByVal argCriteria As String = "", _
        Optional ByVal index As Integer = 1, _
        Optional ByVal location As Integer = 0)

        On Error GoTo Err

        Dim ocnnDong As New SqlClient.SqlConnection(strconnDG)
        Dim odsSum As New DataSet
        Dim ocmmSum As SqlClient.SqlCommand

        Dim odadSum As SqlClient.SqlDataAdapter
        Dim SqlSelect As String
        If IsNothing(argCriteria) Then
            SqlSelect = MakeQueryBillOfLading("", 1)
        Else
            SqlSelect = MakeQueryBillOfLading(argCriteria, index)
        End If
        ocmmSum = New SqlClient.SqlCommand(SqlSelect, ocnnDong)
        ocmmSum.Parameters.AddWithValue("@InboundID", If(gInboundID, ""))
        odadSum = New SqlClient.SqlDataAdapter(ocmmSum)
        'Mở kết nối
        Me.Cursor = Cursors.WaitCursor
        ocnnDong.Open()
        If Not IsNothing(oTableBillOfLading) Then
            oTableBillOfLading.Clear()
        End If
        ' Fill appends into dsBillOfLading's table, which the Clear above has emptied.
        odadSum.Fill(dsBillOfLading, "BillOfLadingList")
        ocnnDong.Close()
        oTableBillOfLading = dsBillOfLading.Tables(0)
        Me.Cursor = Cursors.Default
        Exit Sub
Err:
        If Not IsNothing(ocnnDong) Then ocnnDong.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Function MakeQueryCargo( _
        Optional ByVal argCriteria As String = "", _
        Optional ByVal index As Integer = 1) As String

        On Error GoTo Err
        MakeQueryCargo = " select * from containerrepair "
        MakeQueryCargo = MakeQueryCargo & "WHERE (inboundid = @InboundID) "

        If Not IsNothing(argCriteria) And Not argCriteria = "" Then
            MakeQueryCargo = MakeQueryCargo & argCriteria
        Else
            Return MakeQueryCargo
        End If

        Exit Function
Err:
        MsgBox(msgErr(Me, Err.Description, ""))
        Exit Function
    End Function
    ''' <summary>
    ''' Loads the container rows for the current bill into oTableCargoInfo. PRINTREPORT's row count
    ''' decides the layout and the attach list, and PrintRpt sums quantities from these rows.
    ''' </summary>
    Private Sub QueryCargo( _
        Optional ByVal argCriteria As String = "", _
        Optional ByVal index As Integer = 1, _
        Optional ByVal location As Integer = 0)

        On Error GoTo Err

        Dim ocnnDong As New SqlClient.SqlConnection(strconnDG)
        Dim odsSum As New DataSet
        Dim ocmmSum As SqlClient.SqlCommand

        Dim odadSum As SqlClient.SqlDataAdapter
        Dim SqlSelect As String
        If IsNothing(argCriteria) Then
            SqlSelect = MakeQueryCargo("", 1)
        Else
            SqlSelect = MakeQueryCargo(argCriteria, index)
        End If
        ocmmSum = New SqlClient.SqlCommand(SqlSelect, ocnnDong)
        ocmmSum.Parameters.AddWithValue("@InboundID", If(gInboundID, ""))
        odadSum = New SqlClient.SqlDataAdapter(ocmmSum)
        'Mở kết nối
        Me.Cursor = Cursors.WaitCursor
        ocnnDong.Open()
        If Not IsNothing(oTableCargoInfo) Then
            oTableCargoInfo.Clear()
        End If
        odadSum.Fill(dsCargoInfo, "BillOfLadingList")
        ocnnDong.Close()
        oTableCargoInfo = dsCargoInfo.Tables(0)
        Me.Cursor = Cursors.Default
        Exit Sub
Err:
        If Not IsNothing(ocnnDong) Then ocnnDong.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Loads all inbound columns for the bill with Continued=1 into oTableremarks. The print
    ''' routines take dates, payment and CY/CFS text from row 0.
    ''' </summary>
    Private Sub QueryRemark( _
      Optional ByVal argCriteria As String = "", _
      Optional ByVal index As Integer = 1, _
      Optional ByVal location As Integer = 0)

        On Error GoTo Err

        Dim ocnnDong As New SqlClient.SqlConnection(strconnDG)
        Dim odsSum As New DataSet
        Dim ocmmSum As SqlClient.SqlCommand
        Dim Sqlselect As String
        Dim odadSum As SqlClient.SqlDataAdapter
        Sqlselect = "SELECT * "
        Sqlselect = Sqlselect & "FROM inbound "
        Sqlselect = Sqlselect & "WHERE BLIB_id = @InboundID And Continued=1"

        ocmmSum = New SqlClient.SqlCommand(Sqlselect, ocnnDong)
        ocmmSum.Parameters.AddWithValue("@InboundID", If(gInboundID, ""))
        odadSum = New SqlClient.SqlDataAdapter(ocmmSum)
        'Mở kết nối
        Me.Cursor = Cursors.WaitCursor
        ocnnDong.Open()
        ' The old remarks table is emptied before the field is pointed at the new one filled
        ' below.
        If Not IsNothing(oTableremarks) Then
            oTableremarks.Clear()
        End If
        ' Fill here targets the local odsSum, so each call produces a fresh table rather than
        ' appending to a shared one.
        odadSum.Fill(odsSum, "remarks")
        ocnnDong.Close()
        oTableremarks = odsSum.Tables(0)
        Me.Cursor = Cursors.Default
        Exit Sub
Err:
        If Not IsNothing(ocnnDong) Then ocnnDong.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

#End Region

#Region "Process Data"
    Public Sub QueryCountContainer()
        Try

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when another bill on the same vessel and voyage holds an active cargo row
    ''' for a container that this bill also uses, and this bill has no Freight_Charge_IB rows. TOP 1
    ''' keeps the result to at most one row, since only emptiness is tested. On any exception it
    ''' shows a message and returns False, the Boolean default.
    ''' </summary>
    Public Function CheckLCLCargo() As Boolean
        Try
            Dim SqlSelect As String
            SqlSelect = "select Top 1 Container_No "
            SqlSelect = SqlSelect & " From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            SqlSelect = SqlSelect & " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID)"
            SqlSelect = SqlSelect & " Where Vessel=@Vessel And VoyAge=@VoyAge And CargoIB.Continued=1 And BLIB_NO <>@BillNo"
            ' The IN subquery lists the containers on active cargo rows of this bill. The outer
            ' query then looks for the same container numbers on other bill numbers.
            SqlSelect = SqlSelect & " And Container_No In "
            SqlSelect = SqlSelect & "(Select Container_No From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            SqlSelect = SqlSelect & " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID) Where BLIB_NO=@BillNo And CargoIB.continued=1) "
            ' This count does not depend on the outer row, so it filters all rows or none: a
            ' single freight charge on this bill makes the result empty.
            SqlSelect = SqlSelect & " And (select count(*) from (Freight_Charge_IB LEFT JOIN BillOfLadingIB On Freight_Charge_IB.BLIB_ID=BillOfLadingIB.BLIB_ID) Where BLIB_No=@BillNo)=0"
            Dim otbObj As New DataTable
            Using ocnnLCL As New SqlClient.SqlConnection(strconnDG)
                Using ocmmLCL As New SqlClient.SqlCommand(SqlSelect, ocnnLCL)
                    ocmmLCL.Parameters.AddWithValue("@Vessel", If(Vessel, ""))
                    ocmmLCL.Parameters.AddWithValue("@VoyAge", If(VoyAge, ""))
                    ocmmLCL.Parameters.AddWithValue("@BillNo", If(gBillNoInBound, ""))
                    Using odadLCL As New SqlClient.SqlDataAdapter(ocmmLCL)
                        odadLCL.Fill(otbObj)
                    End Using
                End Using
            End Using
            ' No matching row means the bill does not share a container under these rules.
            If otbObj.Rows.Count = 0 Then Return False
            Return True
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Function
    ''' <summary>
    ''' Queries all four tables, loads a layout chosen from flag and the container count, writes
    ''' bill, party, cargo, remark and date fields, then shows the document in the viewer. Any
    ''' error, including a report object name missing from the loaded .rpt, jumps to the handler,
    ''' which shows a message and leaves the viewer as it was.
    ''' </summary>
    Public Sub PRINTREPORT()
        On Error GoTo Err
        QueryBillOfLading("", 1, 0)
        QueryCargo("", 1, 0)
        QueryCustomerInfo("", 1, 0)
        QueryRemark("", 1, 0)

        Dim ReportDocument1 = New CrystalDecisions.CrystalReports.Engine.ReportDocument
        ' This is the index of the last container listed inline, capped at 19 so that at most 20
        ' rows are listed. With 25 rows it is 19; with 5 rows it is 4; with 0 rows it is -1.
        Dim NumberItemOnRPT As Integer = IIf(oTableCargoInfo.Rows.Count - 1 > 19, 19, oTableCargoInfo.Rows.Count - 1)
        Dim ReportName As String
        ' This is the count of rows beyond the 20 inline ones. With 25 rows it is 24 - 19 = 5;
        ' with 20 rows or fewer it is 0, and that count picks the attach-list layout and branch
        ' below.
        Dim intNumberAttachCont As Integer = oTableCargoInfo.Rows.Count - 1 - NumberItemOnRPT

        ' flag 0 always uses the delivery order layout. Otherwise ReportArrival20 is used only
        ' when more than 20 containers exist.
        If flag = 0 Then
            ReportDocument1 = New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ReportName = "ReportDeliveryOrderData"
            Dim LocationReportFile As String = Application.StartupPath & "\" & ReportName & ".rpt"
            ' When the .rpt is absent, a message shows the full path and the sub returns before
            ' anything is bound to the viewer.
            If Not System.IO.File.Exists(LocationReportFile) Then
                DisplayMessage(True, "Không có file Report:" & vbCrLf & LocationReportFile, "", 48)
                Exit Sub
            End If

            ReportDocument1.Load(LocationReportFile)

        Else
            If intNumberAttachCont > 0 Then
                ReportName = "ReportArrival20"
            Else
                ReportName = "ReportArrival"
            End If

            Dim LocationReportFile As String = Application.StartupPath & "\" & ReportName & ".rpt"
            If Not System.IO.File.Exists(LocationReportFile) Then
                DisplayMessage(True, "Không có file Report:" & vbCrLf & LocationReportFile, "", 48)
                Exit Sub
            End If

            ReportDocument1.Load(LocationReportFile)
        End If


        ' Each ReportObjects lookup is by name. A name missing from the loaded layout raises an
        ' error and ends the print through the handler.
        Dim txtBlNo = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("BL_NO"), CrystalDecisions.CrystalReports.Engine.TextObject)
        txtBlNo.Text = gBillNoInBound

        If oTableCustomerInfo.Rows.Count > 0 Then
            'Shipper

            Dim txtShipper As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim strShipper As String
            Dim intCountCustomer As Integer
            ' Fills six fixed rows per party. Each block has its LF characters removed and is
            ' split on CR. ElementAtOrDefault gives Nothing past the end, and & "" turns that into
            ' an empty string. For example, a shipper of "A" CRLF "B" sets Shipper_1 to A and
            ' Shipper_2 to B, and blanks Shipper_3 to Shipper_6. Lines after the sixth are
            ' dropped.
            For intCountCustomer = 1 To 6

                strShipper = Split(oTableCustomerInfo.Rows(0)("Shipper").ToString.Replace(vbLf, ""), vbCr).ElementAtOrDefault(intCountCustomer - 1) & ""
                ' Cosignee
                Dim txtCosignee As CrystalDecisions.CrystalReports.Engine.TextObject
                Dim strCosignee As String
                strCosignee = Split(oTableCustomerInfo.Rows(0)("Consignee").ToString.Replace(vbLf, ""), vbCr).ElementAtOrDefault(intCountCustomer - 1) & ""
                ' NotifyTo
                Dim txtNotify As CrystalDecisions.CrystalReports.Engine.TextObject
                Dim strNotify As String
                strNotify = Split(oTableCustomerInfo.Rows(0)("Notify").ToString.Replace(vbLf, ""), vbCr).ElementAtOrDefault(intCountCustomer - 1) & ""

                txtShipper = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("Shipper_" & intCountCustomer), CrystalDecisions.CrystalReports.Engine.TextObject)
                txtShipper.Text = strShipper

                txtCosignee = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("Consignee_" & intCountCustomer), CrystalDecisions.CrystalReports.Engine.TextObject)
                txtCosignee.Text = strCosignee

                txtNotify = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("Notify_" & intCountCustomer), CrystalDecisions.CrystalReports.Engine.TextObject)
                txtNotify.Text = strNotify
            Next
        End If

        If oTableBillOfLading.Rows.Count > 0 Then
            ' Only the arrival layouts receive REF and the status text taken from
            ' frmInBoundRemarks.ComboBox1.
            If flag = 1 Then

                Dim TxtREF = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("REF"), CrystalDecisions.CrystalReports.Engine.TextObject)
                TxtREF.Text = oTableBillOfLading.Rows(0)("REF").ToString

                Dim txtStatusSend = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("TXTSTATUSSEND"), CrystalDecisions.CrystalReports.Engine.TextObject)
                txtStatusSend.Text = frmInBoundRemarks.ComboBox1.Text
            End If
            Dim TxtVesselVoy = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("OceanVessel"), CrystalDecisions.CrystalReports.Engine.TextObject)
            TxtVesselVoy.Text = oTableBillOfLading.Rows(0)("OCeanVessel").ToString

            Dim TxtVoyNo = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("VoyNo"), CrystalDecisions.CrystalReports.Engine.TextObject)
            TxtVoyNo.Text = oTableBillOfLading.Rows(0)("VoyAge").ToString

            Dim txtPOR = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("POR"), CrystalDecisions.CrystalReports.Engine.TextObject)
            txtPOR.Text = oTableBillOfLading.Rows(0)("POR").ToString

            Dim txtPoL = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("POL"), CrystalDecisions.CrystalReports.Engine.TextObject)
            txtPoL.Text = oTableBillOfLading.Rows(0)("POL").ToString

            Dim txtPod = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("POD"), CrystalDecisions.CrystalReports.Engine.TextObject)
            txtPod.Text = oTableBillOfLading.Rows(0)("POD").ToString

            Dim txtxDelivery = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("DEL"), CrystalDecisions.CrystalReports.Engine.TextObject)
            txtxDelivery.Text = oTableBillOfLading.Rows(0)("DEL").ToString

            Dim txtxDestination = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("DEST"), CrystalDecisions.CrystalReports.Engine.TextObject)
            txtxDestination.Text = oTableBillOfLading.Rows(0)("DEST").ToString

            Dim txtCy_CFSItem = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("CY_CFS"), CrystalDecisions.CrystalReports.Engine.TextObject)
            txtCy_CFSItem.Text = oTableBillOfLading.Rows(0)("CY_CFS_ITEM").ToString

            Dim txtShipemnt = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("Shipment"), CrystalDecisions.CrystalReports.Engine.TextObject)
            txtShipemnt.Text = oTableBillOfLading.Rows(0)("shipemt").ToString

            Dim TxticdPort = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("txticdPort"), CrystalDecisions.CrystalReports.Engine.TextObject)
            TxticdPort.Text = oTableBillOfLading.Rows(0)("ICDPort").ToString

            Dim txtDescription = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("Description"), CrystalDecisions.CrystalReports.Engine.TextObject)

            Dim strTemp As String = oTableBillOfLading.Rows(0)("DESCRIPTIONOFGOODS").ToString
            ' Lines are split on CR only, so any LF from CRLF stays at the start of the following
            ' element.
            Dim arrS() As String = Strings.Split(strTemp, vbCr)
            QueryCountContainer()
            strTemp = ""
            ' The prefix plus 54 spaces is placed before the goods description only for bills that
            ' CheckLCLCargo reports as sharing containers.
            If CheckLCLCargo() Then strTemp = " Part Of Containers" & Space(54)
            For i As Integer = 0 To arrS.Length - 1
                strTemp = strTemp & arrS(i)
                ' Pads each line with five spaces per step, from its length up to Width \ 50. For
                ' example, with a Width of 5000 the limit is 100, so a 30-character line gets 71 ×
                ' 5 = 355 spaces. A line longer than 100 characters gets none.
                For j As Integer = arrS(i).Length To txtDescription.Width \ 50
                    strTemp = strTemp & Space(5)
                Next
            Next
            txtDescription.Text = strTemp
        End If

        If oTableCargoInfo.Rows.Count > 0 Then
            Dim strCont As String = ""
            Dim doubGrossWeight As Double = 0
            Dim doubMeas As Double = 0
            Dim strGrossWeight As String = ""
            Dim strMeasUnit = ""

            ' More than 20 containers: every container goes into the ContainerAttach object, and
            ' the main Container field only reads "Attach List".
            If intNumberAttachCont > 0 Then
                Dim strAttachContainer = ""
                MsgBox("This bill has attach list! ")
                Dim txtBlNo1 = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("BL_NO1"), CrystalDecisions.CrystalReports.Engine.TextObject)
                txtBlNo1.Text = gBillNoInBound
                Dim txtTotalAttachCont As CrystalDecisions.CrystalReports.Engine.TextObject = ReportDocument1.ReportDefinition.ReportObjects("ToTalAttachContainer")
                ' The total uses the full row count, not just the 20 that would fit inline.
                txtTotalAttachCont.Text = "Total : " & oTableCargoInfo.Rows.Count & " Containers"
                Dim inti As Integer
                For inti = 0 To oTableCargoInfo.Rows.Count - 1
                    ' Keeps the numbers two digits wide, giving (01) through (09) and then (10)
                    ' onward.
                    If inti <= 8 Then
                        strAttachContainer = strAttachContainer & "(0"
                    Else
                        strAttachContainer = strAttachContainer & "("
                    End If
                    strAttachContainer = strAttachContainer & (inti + 1) & ")" & Space(3) & oTableCargoInfo.Rows(inti)("Container_No").ToString.Trim
                    strAttachContainer = strAttachContainer & Space(18) & oTableCargoInfo.Rows(inti)("CTN_SIZE_TYPE").ToString.Trim & Space(18)
                    strAttachContainer = strAttachContainer & oTableCargoInfo.Rows(inti)("Seal").ToString.Trim & Space(64)
                    ' A blank weight or measure counts as 0; any other value is added through
                    ' late-bound conversion, so a non-numeric value raises and ends the print. The
                    ' unit strings are overwritten on every row, so the last row's units are
                    ' printed.
                    doubGrossWeight = doubGrossWeight + IIf(oTableCargoInfo.Rows(inti)("GrossWeight").ToString.Trim.Length > 0, oTableCargoInfo.Rows(inti)("GrossWeight"), 0)
                    doubMeas = doubMeas + IIf(oTableCargoInfo.Rows(inti)("Meas").ToString.Trim.Length > 0, oTableCargoInfo.Rows(inti)("Meas"), 0)
                    strGrossWeight = oTableCargoInfo.Rows(inti)("GrossUnit").ToString
                    strMeasUnit = oTableCargoInfo.Rows(inti)("measUnit").ToString
                Next

                Dim txtAttachCNT1 = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("ContainerAttach"), CrystalDecisions.CrystalReports.Engine.TextObject)
                txtAttachCNT1.Text = strAttachContainer
                Dim txtAttach = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("Container"), CrystalDecisions.CrystalReports.Engine.TextObject)
                txtAttach.Text = "Attach List"
                Dim txtGross1 = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("Gross"), CrystalDecisions.CrystalReports.Engine.TextObject)
                ' Two decimals with the current culture's separators, with the unit joined without
                ' a space. Under en-US, a total of 12345.5 with unit KGS gives 12,345.50KGS.
                txtGross1.Text = FormatNumber(doubGrossWeight, 2) & strGrossWeight
                Dim txtCBM1 = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("CBM"), CrystalDecisions.CrystalReports.Engine.TextObject)
                txtCBM1.Text = FormatNumber(doubMeas, 2) & strMeasUnit
            Else
                Dim inti As Integer
                ' In this branch at most 20 rows exist, so the loop covers every row. The Count
                ' check above stops it from starting on an empty table.
                For inti = 0 To NumberItemOnRPT
                    doubGrossWeight = doubGrossWeight + IIf(oTableCargoInfo.Rows(inti)("GrossWeight").ToString.Trim.Length > 0, oTableCargoInfo.Rows(inti)("GrossWeight"), 0)
                    doubMeas = doubMeas + IIf(oTableCargoInfo.Rows(inti)("Meas").ToString.Trim.Length > 0, oTableCargoInfo.Rows(inti)("Meas"), 0)
                    strCont = strCont & oTableCargoInfo.Rows(inti)("CONTAINER_NO").ToString & " /" & oTableCargoInfo.Rows(inti)("CTN_SIZE_TYPE").ToString & " /" & oTableCargoInfo.Rows(inti)("Seal").ToString
                    strGrossWeight = oTableCargoInfo.Rows(inti)("GrossUnit").ToString
                    strMeasUnit = oTableCargoInfo.Rows(inti)("measUnit").ToString
                    ' Entries are only separated by 99 spaces after each "number /type /seal"
                    ' entry.
                    strCont = strCont & Space(99)
                Next

                Dim txtGross = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("Gross"), CrystalDecisions.CrystalReports.Engine.TextObject)
                txtGross.Text = FormatNumber(doubGrossWeight, 2) & strGrossWeight

                Dim txtCBM = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("CBM"), CrystalDecisions.CrystalReports.Engine.TextObject)
                txtCBM.Text = FormatNumber(doubMeas, 2) & strMeasUnit


                Dim txtContainer = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("Container"), CrystalDecisions.CrystalReports.Engine.TextObject)
                txtContainer.Text = strCont
            End If
        End If
        ' ArrivalDate, and Demurage when chkPrint is checked, are parsed with CDate and rewritten
        ' in the current culture's date format. An empty or non-date value raises and ends the
        ' print.
        If oTableremarks.Rows.Count > 0 Then
            Dim txtArrival = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("Arrival"), CrystalDecisions.CrystalReports.Engine.TextObject)
            txtArrival.Text = CStr(CDate(oTableremarks.Rows(0)("ArrivalDate").ToString))
            If frmInBoundRemarks.chkPrint.Checked Then
                Dim txtDemurage = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("Demurage"), CrystalDecisions.CrystalReports.Engine.TextObject)
                txtDemurage.Text = CStr(CDate(oTableremarks.Rows(0)("Demurage").ToString))
            End If
            Dim txtPayment = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("Payment"), CrystalDecisions.CrystalReports.Engine.TextObject)
            txtPayment.Text = oTableremarks.Rows(0)("Prepaid_Collect").ToString
            ' The bill type follows the payment term after " - ".
            txtPayment.Text = txtPayment.Text & "  -  " & IIf(oTableBillOfLading.Rows.Count > 0, oTableBillOfLading.Rows(0)("BL_TYPE").ToString, "")
        End If


        ' Day, month and year are written as plain numbers without leading zeros, so the 5th of
        ' month 3 prints as 5 and 3.
        Dim objDate As Date = frmInBoundRemarks.dtpPrintdate.Value
        Dim txtRptDay = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("Day"), CrystalDecisions.CrystalReports.Engine.TextObject)
        txtRptDay.Text = objDate.Day

        Dim txtRptMonth = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("Month"), CrystalDecisions.CrystalReports.Engine.TextObject)
        txtRptMonth.Text = objDate.Month
        Dim txtRptYear = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("Year"), CrystalDecisions.CrystalReports.Engine.TextObject)
        txtRptYear.Text = objDate.Year

        ' The viewer gets the document before the margins and orientation are set, so the Refresh
        ' calls below are what show those settings.
        CrystalReportViewer1.ReportSource = ReportDocument1

        If flag = 1 Then
            Dim PageMargins = ReportDocument1.PrintOptions.PageMargins

            PageMargins.topMargin = gTopM
            PageMargins.bottomMargin = gBottomM
            PageMargins.leftMargin = gLeftM
            PageMargins.rightMargin = gRightM
            ' The edited margins take effect on the document only through ApplyPageMargins.
            ReportDocument1.PrintOptions.ApplyPageMargins(PageMargins)
        End If

        ' The orientation follows the check state of a menu item on frmMain.
        If frmMain.mnuReportOrientationPortrait.Checked Then

            ReportDocument1.PrintOptions.PaperOrientation = PaperOrientation.Portrait
        Else
            ReportDocument1.PrintOptions.PaperOrientation = PaperOrientation.Landscape
        End If
        ReportDocument1.Refresh()
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.Show()
        Exit Sub

Err:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Builds the inbound coversheet from ReportInboundCoversheet.rpt: bill and party fields,
    ''' padded multi-line texts, cargo totals, dates, and the list of debit charges from a separate
    ''' query. Any exception closes this form and then shows the error message.
    ''' </summary>
    Public Sub PrintRpt()
        Try

            QueryBillOfLading("", 1, 0)
            QueryCargo("", 1, 0)
            QueryCustomerInfo("", 1, 0)
            QueryRemark("", 1, 0)

            Dim ReportDocument1 = New CrystalDecisions.CrystalReports.Engine.ReportDocument
            Dim ReportName As String

            ReportName = "ReportInboundCoversheet"


            Dim LocationReportFile As String = Application.StartupPath & "\" & ReportName & ".rpt"
            If Not System.IO.File.Exists(LocationReportFile) Then
                DisplayMessage(True, "Không có file Report:" & vbCrLf & LocationReportFile, "", 48)
                Exit Sub
            End If

            ReportDocument1.Load(LocationReportFile)

            Dim txtBlNo = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("BL_NO"), CrystalDecisions.CrystalReports.Engine.TextObject)
            txtBlNo.Text = gBillNoInBound

            Dim txtngayluu = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("txtngay"), CrystalDecisions.CrystalReports.Engine.TextObject)
            ' Shows the date part from uniqueidentifier.Getdate() after the "Ngày " prefix. Under
            ' en-US, Date.ToString ends in " 12:00:00 AM", which Replace strips, leaving a
            ' trailing space; other cultures keep their own time text.
            txtngayluu.Text = "Ngày " & CDate(uniqueidentifier.Getdate()).Date.ToString.Replace("12:00:00 AM", "")

            If oTableCustomerInfo.Rows.Count > 0 Then

                Dim txtShipperS As CrystalDecisions.CrystalReports.Engine.TextObject = ReportDocument1.ReportDefinition.ReportObjects("shipper_1")
                ' Strings.Split returns one element even for an empty string, so index 0 exists
                ' whenever the table has a row. Only the first CR-separated line of shipper and
                ' notify is printed.
                Dim arrShipper() As String = Strings.Split(oTableCustomerInfo.Rows(0)("shipper").ToString, vbCr)
                txtShipperS.Text = arrShipper(0)

                Dim txtConsigneeS As CrystalDecisions.CrystalReports.Engine.TextObject = ReportDocument1.ReportDefinition.ReportObjects("Consignee_1")
                Dim arrConsignee() As String = Strings.Split(oTableCustomerInfo.Rows(0)("Consignee").ToString, vbCr)
                Dim strTemp As String = ""
                Dim i As Integer
                ' Each consignee line has its LF turned into two spaces and is padded with one
                ' space per step from its original length up to Width \ 10. For example, with a
                ' Width of 3000 the limit is 300, so a 40-character line gets 261 spaces.
                For i = 0 To arrConsignee.Length - 1
                    strTemp = strTemp & arrConsignee(i).Replace(vbLf, "  ")
                    For j As Integer = arrConsignee(i).Length To txtConsigneeS.Width \ 10
                        strTemp = strTemp & " "
                    Next
                Next
                txtConsigneeS.Text = strTemp

                Dim txtNotifyS As CrystalDecisions.CrystalReports.Engine.TextObject = ReportDocument1.ReportDefinition.ReportObjects("notify_1")
                Dim arrNotify() As String = Strings.Split(oTableCustomerInfo.Rows(0)("notify").ToString, vbCr)
                txtNotifyS.Text = arrNotify(0)
            End If

            If oTableBillOfLading.Rows.Count > 0 Then
                Dim TxtREF As CrystalDecisions.CrystalReports.Engine.TextObject = ReportDocument1.ReportDefinition.ReportObjects("REF")
                TxtREF.Text = oTableBillOfLading.Rows(0)("REF").ToString
                Dim TxtMBL As CrystalDecisions.CrystalReports.Engine.TextObject = ReportDocument1.ReportDefinition.ReportObjects("txtmbl")
                TxtMBL.Text = oTableBillOfLading.Rows(0)("mbl").ToString

                Dim TxtHBL As CrystalDecisions.CrystalReports.Engine.TextObject = ReportDocument1.ReportDefinition.ReportObjects("txthbl")
                TxtHBL.Text = oTableBillOfLading.Rows(0)("hbl").ToString

                Dim TxtVesselVoy As CrystalDecisions.CrystalReports.Engine.TextObject = ReportDocument1.ReportDefinition.ReportObjects("OceanVessel")
                TxtVesselVoy.Text = oTableBillOfLading.Rows(0)("Vessel").ToString & "  " & oTableBillOfLading.Rows(0)("VoyAge").ToString

                Dim txtPoL As CrystalDecisions.CrystalReports.Engine.TextObject = ReportDocument1.ReportDefinition.ReportObjects("POL")
                txtPoL.Text = oTableBillOfLading.Rows(0)("POL").ToString

                Dim txtPod As CrystalDecisions.CrystalReports.Engine.TextObject = ReportDocument1.ReportDefinition.ReportObjects("POD")
                txtPod.Text = oTableBillOfLading.Rows(0)("POD").ToString

                Dim txtxDelivery As CrystalDecisions.CrystalReports.Engine.TextObject = ReportDocument1.ReportDefinition.ReportObjects("DEL")
                txtxDelivery.Text = oTableBillOfLading.Rows(0)("DEL").ToString

                Dim txtxDestination As CrystalDecisions.CrystalReports.Engine.TextObject = ReportDocument1.ReportDefinition.ReportObjects("DEST")
                txtxDestination.Text = oTableBillOfLading.Rows(0)("DEST").ToString

                Dim TxticdPort As CrystalDecisions.CrystalReports.Engine.TextObject = ReportDocument1.ReportDefinition.ReportObjects("txticdPort")
                ' The ICD port field and txtTERMINAL below both show the importCY column.
                TxticdPort.Text = oTableBillOfLading.Rows(0)("importCY").ToString

                Dim txtrefno As CrystalDecisions.CrystalReports.Engine.TextObject = ReportDocument1.ReportDefinition.ReportObjects("txtrefno")
                txtrefno.Text = oTableBillOfLading.Rows(0)("ref").ToString

                Dim txtTYPE As CrystalDecisions.CrystalReports.Engine.TextObject = ReportDocument1.ReportDefinition.ReportObjects("TXTBLtYPE")
                txtTYPE.Text = oTableBillOfLading.Rows(0)("BL_TYPE").ToString


                ' Declared as Object, so the later Width and Text uses on this object are resolved
                ' late-bound at run time.
                Dim txtAgency As Object = ReportDocument1.ReportDefinition.ReportObjects("txtAGENCY")
                Dim strAgencyName As String = ""
                Dim arrAgency() As String = Strings.Split(oTableBillOfLading.Rows(0)("AGENCYNAME").ToString, vbCr)
                Dim j As Integer
                For j = 0 To arrAgency.Length - 1
                    strAgencyName = strAgencyName & arrAgency(j).Replace(vbLf, "  ")
                    ' This uses the same padding rule as the consignee block, with the limit taken
                    ' from this object's own Width.
                    For i As Integer = arrAgency(j).Length To txtAgency.Width \ 10
                        strAgencyName = strAgencyName & " "
                    Next
                Next
                txtAgency.Text = strAgencyName

                Dim txtCarrier As Object = ReportDocument1.ReportDefinition.ReportObjects("txtCARRIER")
                txtCarrier.Text = oTableBillOfLading.Rows(0)("SHIPPINGLINE").ToString

                Dim txtNote As Object = ReportDocument1.ReportDefinition.ReportObjects("txtNOTE")
                txtNote.Text = oTableBillOfLading.Rows(0)("remarks").ToString


                Dim txtsalename As Object = ReportDocument1.ReportDefinition.ReportObjects("txtsalename")
                txtsalename.Text = oTableBillOfLading.Rows(0)("salecode").ToString


                Dim txtPPCC As Object = ReportDocument1.ReportDefinition.ReportObjects("txtPPCC")
                txtPPCC.Text = oTableBillOfLading.Rows(0)("paidreceived").ToString

                Dim txtTerminal As Object = ReportDocument1.ReportDefinition.ReportObjects("txtTERMINAL")
                txtTerminal.Text = oTableBillOfLading.Rows(0)("importCy").ToString


                Dim strTemp As String = oTableBillOfLading.Rows(0)("DESCRIPTION").ToString
                Dim arrS() As String = Strings.Split(strTemp, vbCr)
                QueryCountContainer()
                strTemp = ""
                Dim txtDescription = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("Description"), CrystalDecisions.CrystalReports.Engine.TextObject)
                ' The description block pads its lines the same way as the agency block, reusing
                ' the outer j as the loop counter.
                Dim arrS1() As String = Strings.Split(oTableBillOfLading.Rows(0)("DESCRIPTION").ToString, vbCr)
                For i As Integer = 0 To arrS1.Length - 1
                    strTemp = strTemp & arrS1(i).Replace(vbLf, "  ")
                    For j = arrS1(i).Length To txtDescription.Width \ 10
                        strTemp = strTemp & " "
                    Next
                Next
                txtDescription.Text = strTemp

            End If

            If oTableCargoInfo.Rows.Count > 0 Then
                Dim strCont As String = ""
                Dim doubGrossWeight As Double = 0
                Dim doubMeas As Double = 0
                Dim doubSokien As Double = 0
                Dim doubSokhoi As Double = 0
                Dim doubSoKG As Double = 0
                ' Totals the three quantity columns across all container rows. A value that CDbl
                ' cannot convert is skipped by the empty Catch. For example, "2", "", "x" and
                ' "3.5" add up to 5.5.
                For inti As Integer = 0 To oTableCargoInfo.Rows.Count - 1
                    If oTableCargoInfo.Rows(inti)("sokien").ToString <> "" Then
                        Try
                            doubSokien += CDbl(oTableCargoInfo.Rows(inti)("sokien").ToString)
                        Catch ex As Exception

                        End Try
                    End If
                    If oTableCargoInfo.Rows(inti)("sokg").ToString <> "" Then
                        Try
                            doubSoKG += CDbl(oTableCargoInfo.Rows(inti)("sokg").ToString)
                        Catch ex As Exception

                        End Try
                    End If
                    If oTableCargoInfo.Rows(inti)("sokhoi").ToString <> "" Then
                        Try
                            doubSokhoi += CDbl(oTableCargoInfo.Rows(inti)("sokhoi").ToString)
                        Catch ex As Exception

                        End Try
                    End If

                    ' Each container adds "number/seal - ", so the text always ends with a
                    ' trailing separator.
                    strCont = strCont & oTableCargoInfo.Rows(inti)("containerno").ToString & "/" & oTableCargoInfo.Rows(inti)("seal").ToString & " - "
                Next

                Dim txtContainer = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("Container"), CrystalDecisions.CrystalReports.Engine.TextObject)
                txtContainer.Text = strCont

                Dim txtAmount = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("txtamount"), CrystalDecisions.CrystalReports.Engine.TextObject)
                ' The package type comes from the first container row only, even when the rows
                ' carry different types.
                txtAmount.Text = doubSokien.ToString & " " & oTableCargoInfo.Rows(0)("type").ToString & " / "

                Dim txtGross = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("Gross"), CrystalDecisions.CrystalReports.Engine.TextObject)
                txtGross.Text = FormatNumber(doubSoKG.ToString, 2) & " KGS / "

                Dim txtCBM = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("CBM"), CrystalDecisions.CrystalReports.Engine.TextObject)
                ' The measure shows three decimals and the weight two, each with a fixed unit
                ' text.
                txtCBM.Text = FormatNumber(doubSokhoi.ToString, 3) & " CBM"


                ' Any failure here leaves txtKgAvailable as the layout defines it.
                Try
                    If oTableBillOfLading.Rows(0)("kgavailable").ToString <> "" Then

                        Dim txtKgAvailable = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("txtKgAvailable"), CrystalDecisions.CrystalReports.Engine.TextObject)
                        txtKgAvailable.Text = "" & FormatNumber(oTableBillOfLading.Rows(0)("kgavailable").ToString, 2) & " KGS"
                    End If
                Catch ex As Exception

                End Try

                Dim strTempAttach As String = ""

                ' strCont has no CR unless a container or seal value contains one, so this usually
                ' pads a single element. The result replaces the text set above.
                Dim arrContainer() As String = Strings.Split(strCont, vbCr)
                Dim k As Integer
                For k = 0 To arrContainer.Length - 1
                    strTempAttach = strTempAttach & arrContainer(k).Replace(vbLf, "  ")
                    For j As Integer = arrContainer(k).Length To txtContainer.Width \ 10
                        strTempAttach = strTempAttach & " "
                    Next
                Next
                txtContainer.Text = strTempAttach


            End If
            If oTableremarks.Rows.Count > 0 Then


                ' The ETA check also covers SAILINGDATE, so whenever ETA is filled SAILINGDATE
                ' must hold a parseable date too. txtngaynhanlenh gets ETA plus one day.
                If oTableremarks.Rows(0)("ETA").ToString <> "" Then

                    Dim txtArrival = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("Arrival"), CrystalDecisions.CrystalReports.Engine.TextObject)
                    txtArrival.Text = CStr(CDate(oTableremarks.Rows(0)("ETA").ToString))

                    txtArrival = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("TXTETD"), CrystalDecisions.CrystalReports.Engine.TextObject)
                    txtArrival.Text = CStr(CDate(oTableremarks.Rows(0)("SAILINGDATE").ToString))

                    Dim txtNgaynhanlenh = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("txtngaynhanlenh"), CrystalDecisions.CrystalReports.Engine.TextObject)
                    txtNgaynhanlenh.Text = CDate(oTableremarks.Rows(0)("ETA").ToString).AddDays(1)

                End If
                Dim txtPayment = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("Payment"), CrystalDecisions.CrystalReports.Engine.TextObject)
                ' The payment field here shows the CY/CFS value from the remarks row, not the
                ' prepaid/collect term.
                txtPayment.Text = oTableremarks.Rows(0)("CY_CFS_ITEM").ToString
            End If

            Dim txtPhi As Object
            txtPhi = ReportDocument1.ReportDefinition.ReportObjects("txtphi")
            Dim strphi As String = ""
            Dim dstphi As New DataSet
            ' Joins each debit freight line of this inbound to the charge table for its name.
            Dim sqlphi As String = " select * from inboundfreight left join charge on inboundfreight.itemid=charge.charge_id " & _
            " where inboundid=@InboundID and debitcredit='Debit'"
            Using ocnnPhi As New SqlClient.SqlConnection(strconnDG)
                Using ocmmPhi As New SqlClient.SqlCommand(sqlphi, ocnnPhi)
                    ocmmPhi.Parameters.AddWithValue("@InboundID", If(gInboundID, ""))
                    Using odadPhi As New SqlClient.SqlDataAdapter(ocmmPhi)
                        odadPhi.Fill(dstphi)
                    End Using
                End Using
            End Using
            Dim intphi As Double = 0
            Dim itemphi As Double = 0

            Dim dstDong As New DataSet
            Dim intIndex As Integer = 1
            ' One line per debit charge: its name, then its currency and amount before tax.
            Dim strRows As String = ""
            For Each rowPhi As DataRow In dstphi.Tables(0).Rows
                strRows = strRows & IIf(strRows = "", "", vbCr) & rowPhi("charge").ToString & ": " & rowPhi("currency").ToString & " " & rowPhi("pricetruocthue").ToString
            Next
            ' Each charge line is padded like the other text blocks. With no debit rows, the split
            ' yields one empty item, so txtphi receives padding only.
            For Each ItemString As String In Strings.Split(strRows, vbCr)
                strphi = strphi & ItemString.Replace(vbLf, "")
                For k As Integer = ItemString.Length To txtPhi.Width \ 10
                    strphi = strphi & " "
                Next
            Next
            txtPhi.Text = strphi

            Dim objDate As Date = frmInBoundRemarks.dtpPrintdate.Value

            Dim txtRptDay = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("Day"), CrystalDecisions.CrystalReports.Engine.TextObject)
            txtRptDay.Text = objDate.Day
            Dim txtRptMonth = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("Month"), CrystalDecisions.CrystalReports.Engine.TextObject)
            txtRptMonth.Text = objDate.Month
            Dim txtRptYear = DirectCast(ReportDocument1.ReportDefinition.ReportObjects("Year"), CrystalDecisions.CrystalReports.Engine.TextObject)
            txtRptYear.Text = objDate.Year


            CrystalReportViewer1.ReportSource = ReportDocument1

            ' This applies the same flag-driven margin and orientation rules as PRINTREPORT.
            If flag = 1 Then
                Dim PageMargins = ReportDocument1.PrintOptions.PageMargins

                PageMargins.topMargin = gTopM
                PageMargins.bottomMargin = gBottomM
                PageMargins.leftMargin = gLeftM
                PageMargins.rightMargin = gRightM
                ReportDocument1.PrintOptions.ApplyPageMargins(PageMargins)
            End If

            If frmMain.mnuReportOrientationPortrait.Checked Then

                ReportDocument1.PrintOptions.PaperOrientation = PaperOrientation.Portrait
            Else
                ReportDocument1.PrintOptions.PaperOrientation = PaperOrientation.Landscape
            End If
            ReportDocument1.Refresh()
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.Show()

        Catch ex As Exception
            ' The form is closed before the message appears, so a failed coversheet never stays on
            ' screen half filled.
            Me.Close()
            MsgBox(msgErr(Me, Err.Description, ""))
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' When frmInBoundRemarks.CountBill is above 1, the form is hidden, but the coversheet is still
    ''' built and bound.
    ''' </summary>
    Private Sub frmRptArrival_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If frmInBoundRemarks.CountBill > 1 Then
            Me.Hide()
        End If
        PrintRpt()
    End Sub

    Private Sub cmdprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ComboBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Each toggle rebuilds the whole coversheet, re-running all four queries and the charge query.
    ''' </summary>
    Private Sub chkAttachDescription_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAttachDescription.CheckedChanged
        PrintRpt()
    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub

    ''' <summary>
    ''' This re-queries the database, so the refreshed sheet shows current data for the same
    ''' gInboundID.
    ''' </summary>
    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        PrintRpt()
    End Sub
End Class

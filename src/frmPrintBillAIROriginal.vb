' Builds a Crystal Reports document and shows it in CrystalReportViewer1, taking its data from the
' row that gOutboundID selects in the table named by BillTable. Four query routines each run a
' parameterised SELECT against that table and fill a form-level DataTable with customer, bill,
' cargo or remark data. PrintRpt and PRINTREPORT run all four queries first, then load a .rpt
' template and write column values into its text objects by name. PRINTREPORT stores the vessel
' and voyage it reads, and CheckLCLCargo needs those fields, so the check must run after they are
' set. Controls on frmInBoundRemarks and frmMain, global margin values and flag decide the
' template, the optional fields, the margins and the paper orientation.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.IO

''' <summary>
''' Fills an air waybill template from the BillTable row chosen by gOutboundID. Load and Refresh
''' build through PrintRpt, while PRINTREPORT fills the delivery order or arrival templates instead.
''' </summary>
Public Class frmPrintBillAIROriginal
    ''' <summary>
    ''' Filled by PRINTREPORT from the bill row just before it calls CheckLCLCargo, which builds its
    ''' vessel filter from this value. Until PRINTREPORT has run, it is Nothing.
    ''' </summary>
    Dim Vessel As String
    Dim VoyAge As String
    ''' <summary>
    ''' Holds Shipper, Consignee and Notify for the selected bill. It is rebuilt by
    ''' QueryCustomerInfo on each report build, and the report routines read only row 0.
    ''' </summary>
    Public oTableCustomerInfo As DataTable
    Public oTableremarks As DataTable
    Public dsCustomerInfo As New DataSet
    Public oTableBillOfLading As DataTable
    Public dsBillOfLading As New DataSet
    Public oTableCargoInfo As DataTable
    Public dsCargoInfo As New DataSet
    ''' <summary>
    ''' Chooses PRINTREPORT's template: 0 gives the delivery order, any other value gives an arrival
    ''' template. Both report routines apply the global page margins only when it is 1, and
    ''' PRINTREPORT fills REF and TXTSTATUSSEND only when it is 1.
    ''' </summary>
    Public flag As Integer
    ''' <summary>The table of the bill gOutboundID names: Outbound, or Logistics when the logistics screen prints its shipment.</summary>
    Public BillTable As String = "Outbound"
    Private oTableCountContainerType As New DataTable       'Noi dung cua table nay la hang lay ve trong courable hang, du lieu nay de tru di nhung hang bi detach
    Const strBillOfLadingSelect As String = "SELECT BillOfLadingIB.BLIB_Id as BillOfLadingId,BillOfLadingIB.BLIB_NO ,  Vessel as OCeanVessel,VoyAge,POR,REF, PoL,DEST,ICDPort, PoD, Del, DESCRIPTIONFORSHIPPER, DESCRIPTIONOFGOODS,MARKS,CY_CFS_ITEM, BL_TYPE "
    Const strCargo As String = "Select Container.CONTAINER_NO,Seal,Container.CTN_SIZE_TYPE,Amount,Kind,RECEIVEDATE,Note,Meas,MeasUnit,GROSSWEIGHT,GROSSUNIT "
    Const strCustomerInfo As String = "Select Shipper,     Consignee,   Notify  "

    ''' <summary>
    ''' Returns the customer query for the selected bill, limited to rows with Continued=1. The
    ''' criteria and index arguments do not change the text it builds.
    ''' </summary>
    Private Function MakeQueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo L0
        Dim strSQL As String

        strSQL = strCustomerInfo
        ' The table name is joined in as text because a SQL parameter can only carry a value, not
        ' a table name. Whatever BillTable holds therefore goes straight into the statement.
        strSQL = strSQL & " FROM " & BillTable & " "
        strSQL = strSQL & "  "
        strSQL = strSQL & "  "
        strSQL = strSQL & "WHERE "
        strSQL = strSQL & " BLOB_ID= @OutboundID And Continued=1"
        Return strSQL
' Reached only on a runtime error, because the normal path returns before this label. It reports
' the error and returns whatever strSQL held at that moment.
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strSQL
    End Function
    Private Sub QueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)

        On Error GoTo L0
        Dim objConn As New SqlConnection(strconnDG)
        Dim dSet As New DataSet
        Dim objCmd As SqlCommand
        Dim objDataAdapter As SqlDataAdapter
        Dim strSQL As String

        ' A Nothing argument falls back to the default query. The default "" gives the same text,
        ' because MakeQueryCustomerInfo does not use its argument.
        If IsNothing(argCriteria) Then
            strSQL = MakeQueryCustomerInfo("", 1)
        Else
            strSQL = MakeQueryCustomerInfo(argCriteria, index)
        End If

        objCmd = New SqlCommand(strSQL, objConn)
        ' Prefixing "" turns gOutboundID into a string, so a Nothing ID is sent as an empty string
        ' and matches no row.
        objCmd.Parameters.AddWithValue("@OutboundID", "" & gOutboundID)
        objDataAdapter = New SqlDataAdapter(objCmd)
        Me.Cursor = Cursors.WaitCursor
        objConn.Open()

        ' Load dataset:
        If Not IsNothing(oTableCustomerInfo) Then
            oTableCustomerInfo.Clear()
        End If
        ' On any error the handler closes the connection and shows the message. It does not
        ' restore the cursor, so the wait cursor set above stays in place.
        objDataAdapter.Fill(dsCustomerInfo, "BillOfLadingList")
        ' Create data table:
        oTableCustomerInfo = dsCustomerInfo.Tables(0)

        Me.Cursor = Cursors.Default
        objConn.Close()
        Exit Sub
L0:
        objConn.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Returns the full row of the selected bill. Non-empty criteria text is appended after the
    ''' WHERE clause, so it must start with a connector such as " AND ...".
    ''' </summary>
    Private Function MakeQueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo L0
        Dim strSQL As String
        strSQL = " select * from " & BillTable & " "
        strSQL = strSQL & " WHERE (BLoB_ID = @OutboundID) "
        strSQL = strSQL & "  "

        ' For non-empty criteria, the function calls itself once with an empty argument to get the
        ' base query and then appends the criteria. For example, " AND x=1" gives the base SELECT
        ' followed by " AND x=1".
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            Return MakeQueryBillOfLading("", 1) & argCriteria
        Else
            Return strSQL
        End If
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strSQL
    End Function
    ''' <summary>
    ''' Follows the same pattern as QueryCustomerInfo, this time into dsBillOfLading. PrintRpt and
    ''' PRINTREPORT read their header, route and charge fields from row 0 of the result.
    ''' </summary>
    Private Sub QueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)

        On Error GoTo L0
        Dim objConn As New SqlConnection(strconnDG)
        Dim dSet As New DataSet
        Dim objCmd As SqlCommand
        Dim objDataAdapter As SqlDataAdapter
        Dim strSQL As String

        If IsNothing(argCriteria) Then
            strSQL = MakeQueryBillOfLading("", 1)
        Else
            strSQL = MakeQueryBillOfLading(argCriteria, index)
        End If

        objCmd = New SqlCommand(strSQL, objConn)
        objCmd.Parameters.AddWithValue("@OutboundID", "" & gOutboundID)
        objDataAdapter = New SqlDataAdapter(objCmd)
        Me.Cursor = Cursors.WaitCursor
        objConn.Open()

        ' Load dataset:
        If Not IsNothing(oTableBillOfLading) Then
            oTableBillOfLading.Clear()
        End If
        objDataAdapter.Fill(dsBillOfLading, "BillOfLadingList")
        ' Create data table:
        oTableBillOfLading = dsBillOfLading.Tables(0)

        Me.Cursor = Cursors.Default
        objConn.Close()

        Exit Sub
L0:
        objConn.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Builds the same SELECT * as the bill query, with no Continued filter. Each row of BillTable
    ''' that shares the BLOB_ID therefore counts as one cargo line in PRINTREPORT.
    ''' </summary>
    Private Function MakeQueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo L0

        Dim strSQL As String
        strSQL = " select * from " & BillTable & " "
        strSQL = strSQL & "WHERE (BLOB_ID = @OutboundID) "

        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            Return strSQL & argCriteria
        Else
            Return strSQL
        End If

L0:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strSQL

    End Function
    ''' <summary>
    ''' Loads the cargo rows into the form-level dsCargoInfo, clearing earlier rows first.
    ''' PRINTREPORT uses the row count to choose its template and to decide whether an attach list
    ''' is needed.
    ''' </summary>
    Private Sub QueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0
        Dim objConn As New SqlConnection(strconnDG)
        Dim dSet As New DataSet
        Dim objCmd As SqlCommand
        Dim objDataAdapter As SqlDataAdapter
        Dim strSQL As String

        If IsNothing(argCriteria) Then
            strSQL = MakeQueryCargo("", 1)
        Else
            strSQL = MakeQueryCargo(argCriteria, index)
        End If

        objCmd = New SqlCommand(strSQL, objConn)
        objCmd.Parameters.AddWithValue("@OutboundID", "" & gOutboundID)
        objDataAdapter = New SqlDataAdapter(objCmd)
        Me.Cursor = Cursors.WaitCursor
        objConn.Open()

        ' Load dataset:
        If Not IsNothing(oTableCargoInfo) Then
            oTableCargoInfo.Clear()
        End If
        objDataAdapter.Fill(dsCargoInfo, "BillOfLadingList")
        ' Create data table:
        oTableCargoInfo = dsCargoInfo.Tables(0)

        Me.Cursor = Cursors.Default
        objConn.Close()

        Exit Sub
L0:
        objConn.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Loads the selected bill's rows that have Continued=1. PRINTREPORT reads ArrivalDate,
    ''' Demurage and Prepaid_Collect from them.
    ''' </summary>
    Private Sub QueryRemark(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)

        On Error GoTo L0
        Dim objConn As New SqlConnection(strconnDG)
        Dim dSet As New DataSet
        Dim objCmd As SqlCommand
        Dim objDataAdapter As SqlDataAdapter
        Dim strSQL As String
        strSQL = "SELECT * "
        strSQL = strSQL & "FROM " & BillTable & " "
        strSQL = strSQL & "WHERE BLOB_id = @OutboundID And Continued=1"

        objCmd = New SqlCommand(strSQL, objConn)
        objCmd.Parameters.AddWithValue("@OutboundID", "" & gOutboundID)
        objDataAdapter = New SqlDataAdapter(objCmd)
        Me.Cursor = Cursors.WaitCursor
        objConn.Open()
        ' Load dataset:
        If Not IsNothing(oTableremarks) Then
            oTableremarks.Clear()
        End If
        ' dSet is local to this call, so each call produces a new table. The Clear above empties
        ' the previous table object before oTableremarks is repointed to the new one.
        objDataAdapter.Fill(dSet, "remarks")
        ' Create data table:
        oTableremarks = dSet.Tables(0)
        Me.Cursor = Cursors.Default
        objConn.Close()

        Exit Sub
L0:
        objConn.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Sub QueryCountContainer()
        Try

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when at least one container on this inbound bill also appears, as continued
    ''' cargo, on a different bill with the same vessel and voyage, and this bill has no
    ''' freight-charge rows. For example, if bill B1 carries container C1, bill B2 with the same
    ''' vessel and voyage also carries C1, and B1 has no charges, the result is True. If an
    ''' exception is caught, the function returns its default value, False.
    ''' </summary>
    Function CheckLCLCargo() As Boolean
        Dim oTable As DataTable             'Noi chua hang trong DSo
        Dim strSQL As String
        Try
            ' Only the existence of a match matters, so Top 1 is enough to stop the query at the
            ' first shared container.
            strSQL = "select Top 1 Container_No "
            strSQL = strSQL & " From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strSQL = strSQL & " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID)"
            ' Quotes in the vessel, voyage and bill number are doubled so each can sit inside its SQL string literal.
            strSQL = strSQL & " Where Vessel='" & Replace(Vessel, "'", "''") & "' And VoyAge='" & Replace(VoyAge, "'", "''") & "' And CargoIB.Continued=1 And BLIB_NO <>'" & Replace(gBillNoInBound, "'", "''") & "'"
            strSQL = strSQL & " And Container_No In "
            'Container_NO cung dang chuyen o bill khac
            strSQL = strSQL & "(Select Container_No From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strSQL = strSQL & " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID) Where BLIB_NO='" & Replace(gBillNoInBound, "'", "''") & "' And CargoIB.continued=1) "
            ' A freight-charge count of 0 for this bill number is required for a match. Any charge
            ' row therefore makes the function return False, even when containers are shared.
            strSQL = strSQL & " And (select count(*) from (Freight_Charge_IB LEFT JOIN BillOfLadingIB On Freight_Charge_IB.BLIB_ID=BillOfLadingIB.BLIB_ID) Where BLIB_No='" & Replace(gBillNoInBound, "'", "''") & "')=0"

            oTable = New DataTable
            oTable = ReadTable(strSQL)
            'Neu co it nhat 1 container trong bill do chuyen o bill khac thi return true
            If oTable.Rows.Count = 0 Then
                CheckLCLCargo = False
            Else
                CheckLCLCargo = True
            End If
        Catch Ex As Exception
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Function
    ''' <summary>
    ''' Builds the delivery order or arrival report and fills it from the four tables. It also
    ''' prepares the cargo block, either as an inline container list or as an attach list when there
    ''' are more than twenty containers.
    ''' </summary>
    Sub PRINTREPORT()
        On Error GoTo L0
        ' All four tables must be loaded before any field is written, because the rest of this
        ' routine reads them without further checks.
        QueryBillOfLading()
        QueryCargo()
        QueryCustomerInfo()
        QueryRemark()

        Dim oReport = New CrystalDecisions.CrystalReports.Engine.ReportDocument
        'Kiem tra coi neu ma khai bao container la lon hon 19 thi se bao la dung file so 2
        Dim CountContainerPrint As Integer = IIf(oTableCargoInfo.Rows.Count - 1 > 19, 19, oTableCargoInfo.Rows.Count - 1)
        Dim CountLessContainer As Integer = oTableCargoInfo.Rows.Count - 1 - CountContainerPrint
        Dim sFileName, RptName As String

        ' When flag is 0, the delivery order template is used whatever the container count. Other
        ' flag values choose between the two arrival templates according to CountLessContainer.
        If flag = 0 Then
            oReport = New CrystalDecisions.CrystalReports.Engine.ReportDocument
            RptName = "ReportDeliveryOrderData"
            sFileName = Application.StartupPath & "\" & RptName & ".rpt"

            ' If the template file is missing, the routine shows the expected path and stops
            ' before any field is filled.
            If Not File.Exists(sFileName) Then
                DisplayMessage(True, "Không có file Report:" & vbCrLf & sFileName, "", 48)
                Exit Sub
            End If
            'Load Report Definition
            oReport.Load(sFileName)
        Else

            ' More than 20 cargo rows select the template that has an attach-list area. The cargo
            ' section below fills that area under the same condition.
            If CountLessContainer > 0 Then
                RptName = "ReportArrival20"
            Else
                RptName = "ReportArrival"
            End If
            sFileName = Application.StartupPath & "\" & RptName & ".rpt"
            If Not File.Exists(sFileName) Then
                DisplayMessage(True, "Không có file Report:" & vbCrLf & sFileName, "", 48)
                Exit Sub
            End If
            'Load Report Definition
            oReport.Load(sFileName)
        End If
        'bill No
        Dim oFieldBill_No As CrystalDecisions.CrystalReports.Engine.TextObject = oReport.ReportDefinition.ReportObjects("BL_NO")
        ' The bill number comes from the global gBillNoInBound, not from the queried row.
        ' CheckLCLCargo also matches on this global.
        oFieldBill_No.Text = gBillNoInBound
        'print customer Info
        Dim oFieldCustomerName As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim oFieldCustomerAddress As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim oFieldNotify As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim strCustomerName, strCustomerAddress, strnotify As String

        If oTableCustomerInfo.Rows.Count > 0 Then
            Dim nIndex As Integer
            For nIndex = 1 To 6
                ' Line feeds are removed and the text is split on carriage returns. Line nIndex-1
                ' goes into text object N, and ElementAtOrDefault plus "" turns a missing line
                ' into an empty string. As a result, only the first six lines of Shipper,
                ' Consignee and Notify are printed.
                strCustomerName = Split(oTableCustomerInfo.Rows(0)("Shipper").ToString.Replace(vbLf, ""), vbCr).ElementAtOrDefault(nIndex - 1) & ""
                oFieldNotify = oReport.ReportDefinition.ReportObjects("Shipper_" & nIndex)
                oFieldNotify.Text = strCustomerName

                strCustomerAddress = Split(oTableCustomerInfo.Rows(0)("Consignee").ToString.Replace(vbLf, ""), vbCr).ElementAtOrDefault(nIndex - 1) & ""
                oFieldCustomerAddress = oReport.ReportDefinition.ReportObjects("Consignee_" & nIndex)
                oFieldCustomerAddress.Text = strCustomerAddress

                strnotify = Split(oTableCustomerInfo.Rows(0)("Notify").ToString.Replace(vbLf, ""), vbCr).ElementAtOrDefault(nIndex - 1) & ""
                oFieldCustomerName = oReport.ReportDefinition.ReportObjects("Notify_" & nIndex)
                oFieldCustomerName.Text = strnotify
            Next
        End If

        'print Bill Of lading Info
        If oTableBillOfLading.Rows.Count > 0 Then
            Dim oFieldDEL, oFieldDEST, oFieldShipemt, oFieldPOD, oFieldPOL As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim oFieldICDPort, oFieldDescription As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim CY_CFS, OceanVessel, VoyNo, strContainerType As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim strPOR, strTEXastatusend As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim strDescription As String
            Dim FieldCounterTotalContainer As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim strCounterTotalContainer As String

            ' REF and the status text from frmInBoundRemarks.ComboBox1 are written only when flag
            ' is 1, because that template carries those objects.
            If flag = 1 Then
                Dim strREF As CrystalDecisions.CrystalReports.Engine.TextObject
                strREF = oReport.ReportDefinition.ReportObjects("REF")
                strREF.Text = oTableBillOfLading.Rows(0)("REF").ToString
                strTEXastatusend = oReport.ReportDefinition.ReportObjects("TXTSTATUSSEND")
                strTEXastatusend.Text = frmInBoundRemarks.ComboBox1.Text
            End If
            OceanVessel = oReport.ReportDefinition.ReportObjects("OceanVessel")
            OceanVessel.Text = oTableBillOfLading.Rows(0)("OCeanVessel").ToString
            VoyNo = oReport.ReportDefinition.ReportObjects("VoyNo")
            VoyNo.Text = oTableBillOfLading.Rows(0)("VoyAge").ToString
            ' These values are stored in form fields so that CheckLCLCargo, called a few lines
            ' below, can filter on the vessel and voyage of this bill.
            Vessel = OceanVessel.Text
            VoyAge = VoyNo.Text
            'print PLACE OF RECEIPT info
            strPOR = oReport.ReportDefinition.ReportObjects("POR")
            strPOR.Text = oTableBillOfLading.Rows(0)("POR").ToString
            'pring Port of Loading
            oFieldPOL = oReport.ReportDefinition.ReportObjects("POL")
            oFieldPOL.Text = oTableBillOfLading.Rows(0)("POL").ToString
            'pring Port of Discharge
            oFieldPOD = oReport.ReportDefinition.ReportObjects("POD")
            oFieldPOD.Text = oTableBillOfLading.Rows(0)("POD").ToString
            'print Del Info
            oFieldDEL = oReport.ReportDefinition.ReportObjects("DEL")
            oFieldDEL.Text = oTableBillOfLading.Rows(0)("DEL").ToString
            'print Dest Info
            oFieldDEST = oReport.ReportDefinition.ReportObjects("DEST")
            oFieldDEST.Text = oTableBillOfLading.Rows(0)("DEST").ToString
            'print CY_CFS info
            oFieldDEST = oReport.ReportDefinition.ReportObjects("CY_CFS")
            oFieldDEST.Text = oTableBillOfLading.Rows(0)("CY_CFS_ITEM").ToString

            Dim txtshipment As CrystalDecisions.CrystalReports.Engine.TextObject
            txtshipment = oReport.ReportDefinition.ReportObjects("Shipment")
            txtshipment.Text = oTableBillOfLading.Rows(0)("shipemt").ToString
            'print ICD Info
            oFieldICDPort = oReport.ReportDefinition.ReportObjects("txticdPort")
            oFieldICDPort.Text = oTableBillOfLading.Rows(0)("ICDPort").ToString
            'Print DESCRIPTION OF GOODS (selected Bill)
            oFieldDescription = oReport.ReportDefinition.ReportObjects("Description")
            'Gioi han ky tu dong
            Dim ArridescrLines() As String
            strDescription = oTableBillOfLading.Rows(0)("DESCRIPTIONOFGOODS").ToString
            ' The description is split on carriage returns. Each piece is later padded with spaces
            ' rather than rejoined with line breaks.
            ArridescrLines = Split(strDescription, Chr(13))
            QueryCountContainer()
            strDescription = ""
            ' When CheckLCLCargo returns True, the description starts with a padded "Part Of
            ' Containers" line ahead of the goods text.
            If CheckLCLCargo() Then
                strDescription = " Part Of Containers                                                      "
            End If

            Dim nIndexDe As Integer
            For nIndexDe = 0 To ArridescrLines.Length - 1
                strDescription = strDescription & ArridescrLines(nIndexDe)
                Dim nLength As Integer = ArridescrLines(nIndexDe).Length
                Dim j As Integer
                ' After each source line, the loop appends five spaces for each step from the line
                ' length up to Width \ 50. The padding pushes the next line further along the
                ' wrapped field, in place of the line break removed by the split. For example,
                ' with Width \ 50 = 40, a 10-character line gets 31 × 5 = 155 spaces, and a line
                ' over 40 characters gets none.
                For j = nLength To (oFieldDescription.Width \ 50)
                    strDescription = strDescription & "     "
                Next
            Next
            oFieldDescription.Text = strDescription

        End If

        'print Cargo Info
        If oTableCargoInfo.Rows.Count > 0 Then
            Dim strContainer, GrossUnitName, MeansUnitName As String
            Dim GrossValue, MeasValue As Double
            Dim FieldGrooseValue, FieldMeasValue As CrystalDecisions.CrystalReports.Engine.TextObject
            strContainer = ""
            GrossValue = 0
            MeasValue = 0
            ' With more than 20 rows, every container goes into ContainerAttach and the Container
            ' field simply reads "Attach List". With 20 rows or fewer, the Container field lists
            ' the containers inline.
            If CountLessContainer > 0 Then
                Dim strContainerAttach As String = ""
                MsgBox("This bill has attach list! ")
                Dim txtcontainerattach As CrystalDecisions.CrystalReports.Engine.TextObject = oReport.ReportDefinition.ReportObjects("BL_NO1")
                txtcontainerattach.Text = gBillNoInBound
                Dim fieldtotalcontainer As CrystalDecisions.CrystalReports.Engine.TextObject = oReport.ReportDefinition.ReportObjects("ToTalAttachContainer")
                fieldtotalcontainer.Text = "Total : " & oTableCargoInfo.Rows.Count & " Containers"
                Dim i As Integer
                For i = 0 To oTableCargoInfo.Rows.Count - 1
                    'Bo di cho khoang trong => RO nhung hoa don huy chi can bo di khoang trong la dc
                    If i <= 8 Then
                        strContainerAttach = strContainerAttach & "(0"
                    Else
                        strContainerAttach = strContainerAttach & "("
                    End If

                    strContainerAttach = strContainerAttach & i + 1 & ")   " & oTableCargoInfo.Rows(i)("Container_No").ToString.Trim
                    strContainerAttach = strContainerAttach & "                  " & oTableCargoInfo.Rows(i)("CTN_SIZE_TYPE").ToString.Trim & "                  "
                    strContainerAttach = strContainerAttach & oTableCargoInfo.Rows(i)("Seal").ToString.Trim & "                                                                "

                    ' A blank weight or measurement adds 0. Otherwise the raw column value is
                    ' added to the Double through late-bound conversion, so a non-numeric value
                    ' raises an error and jumps to L0. For example, weights of 1200 and blank give
                    ' 1200, printed by FormatNumber with two decimals.
                    GrossValue = GrossValue + IIf(oTableCargoInfo.Rows(i)("GrossWeight").ToString.Trim.Length > 0, oTableCargoInfo.Rows(i)("GrossWeight"), 0)
                    MeasValue = MeasValue + IIf(oTableCargoInfo.Rows(i)("Meas").ToString.Trim.Length > 0, oTableCargoInfo.Rows(i)("Meas"), 0)
                    ' The unit names are overwritten on every row, so the printed unit is the last
                    ' row's value, even if earlier rows used another unit.
                    GrossUnitName = oTableCargoInfo.Rows(i)("GrossUnit").ToString
                    MeansUnitName = oTableCargoInfo.Rows(i)("measUnit").ToString
                Next
                Dim txtAttach As CrystalDecisions.CrystalReports.Engine.TextObject = oReport.ReportDefinition.ReportObjects("ContainerAttach")
                txtAttach.Text = strContainerAttach
                Dim txtAttachNo As CrystalDecisions.CrystalReports.Engine.TextObject = oReport.ReportDefinition.ReportObjects("Container")
                txtAttachNo.Text = "Attach List"
                FieldGrooseValue = oReport.ReportDefinition.ReportObjects("Gross")
                FieldGrooseValue.Text = FormatNumber(GrossValue, 2) & GrossUnitName
                FieldMeasValue = oReport.ReportDefinition.ReportObjects("CBM")
                FieldMeasValue.Text = FormatNumber(MeasValue, 2) & MeansUnitName
            Else
                Dim i As Integer
                ' This loop runs from 0 to CountContainerPrint, which in this branch is the last
                ' row. Each container becomes "number /size type /seal" followed by a long run of
                ' spaces that puts the next container on a new wrapped row.
                For i = 0 To CountContainerPrint
                    GrossValue = GrossValue + IIf(oTableCargoInfo.Rows(i)("GrossWeight").ToString.Trim.Length > 0, oTableCargoInfo.Rows(i)("GrossWeight"), 0)
                    MeasValue = MeasValue + IIf(oTableCargoInfo.Rows(i)("Meas").ToString.Trim.Length > 0, oTableCargoInfo.Rows(i)("Meas"), 0)
                    strContainer = strContainer & oTableCargoInfo.Rows(i)("CONTAINER_NO").ToString & " /" & oTableCargoInfo.Rows(i)("CTN_SIZE_TYPE").ToString & " /" & oTableCargoInfo.Rows(i)("Seal").ToString
                    GrossUnitName = oTableCargoInfo.Rows(i)("GrossUnit").ToString
                    MeansUnitName = oTableCargoInfo.Rows(i)("measUnit").ToString
                    strContainer = strContainer & "                                                                                                   "
                Next
                FieldGrooseValue = oReport.ReportDefinition.ReportObjects("Gross")
                FieldGrooseValue.Text = FormatNumber(GrossValue, 2) & GrossUnitName
                FieldMeasValue = oReport.ReportDefinition.ReportObjects("CBM")
                FieldMeasValue.Text = FormatNumber(MeasValue, 2) & MeansUnitName
                Dim FieldContainerNo As CrystalDecisions.CrystalReports.Engine.TextObject
                FieldContainerNo = oReport.ReportDefinition.ReportObjects("Container")
                FieldContainerNo.Text = strContainer
            End If

        End If
        ' If ArrivalDate or Demurage cannot be parsed by CDate, control jumps to L0. In that case
        ' the report is never assigned to the viewer.
        If oTableremarks.Rows.Count > 0 Then
            Dim ARRIVAL, Demurage, payment As CrystalDecisions.CrystalReports.Engine.TextObject
            ARRIVAL = oReport.ReportDefinition.ReportObjects("Arrival")
            ARRIVAL.Text = CDate(oTableremarks.Rows(0)("ArrivalDate").ToString)
            ' The demurage date is printed only when the print checkbox on frmInBoundRemarks is
            ' ticked. Otherwise the template's own text stays in place.
            If frmInBoundRemarks.chkPrint.Checked = True Then
                Demurage = oReport.ReportDefinition.ReportObjects("Demurage")
                Demurage.Text = CDate(oTableremarks.Rows(0)("Demurage").ToString)
            End If
            payment = oReport.ReportDefinition.ReportObjects("Payment")
            payment.Text = oTableremarks.Rows(0)("Prepaid_Collect").ToString
            ' The BL_TYPE suffix is added only when a bill row exists, so with no bill row the
            ' payment text ends with "  -  ".
            payment.Text &= "  -  " & IIf(oTableBillOfLading.Rows.Count > 0, oTableBillOfLading.Rows(0)("BL_TYPE").ToString, "")
        End If
        'print date place
        Dim txtDay, txtmonth, txtYear As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim dtmCurentTime As Date
        ' The print date comes from frmInBoundRemarks. Its integer parts are written as text
        ' without padding, so the fifth of the month prints as 5, not 05.
        dtmCurentTime = frmInBoundRemarks.dtpPrintdate.Value
        txtDay = oReport.ReportDefinition.ReportObjects("Day")
        txtDay.Text = dtmCurentTime.Day
        txtmonth = oReport.ReportDefinition.ReportObjects("Month")
        txtmonth.Text = dtmCurentTime.Month
        txtYear = oReport.ReportDefinition.ReportObjects("Year")
        txtYear.Text = dtmCurentTime.Year

        ' The viewer receives the document before the margins and orientation are set. The Refresh
        ' calls below make it show those print options.
        CrystalReportViewer1.ReportSource = oReport
        ' The global margin values replace the template's margins only when flag is 1.
        If flag = 1 Then
            Dim pm = oReport.PrintOptions.PageMargins
            'Set new page margins for the report.
            pm.topMargin = gTopM
            pm.bottomMargin = gBottomM
            pm.leftMargin = gLeftM
            pm.rightMargin = gRightM
            'Apply new page margins to the report.
            oReport.PrintOptions.ApplyPageMargins(pm)
        End If
        ' The orientation follows the portrait menu item on frmMain. When that item is unchecked,
        ' landscape is used.
        If frmMain.mnuReportOrientationPortrait.Checked Then
            oReport.PrintOptions.PaperOrientation = PaperOrientation.Portrait
        Else
            oReport.PrintOptions.PaperOrientation = PaperOrientation.Landscape
        End If
        oReport.Refresh()
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.Show()
        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Builds the air waybill. It loads the draft or original template, sets which weight objects
    ''' are visible, pads the multi-line party, agency, handling and nature texts, and copies the
    ''' bill row's air-freight columns into their named objects.
    ''' </summary>
    Sub PrintRpt()
        On Error GoTo L0
        ' Runs the same four queries as PRINTREPORT, so a rebuild started from Refresh re-reads
        ' the current row from the database.
        QueryBillOfLading()
        QueryCargo()
        QueryCustomerInfo()
        QueryRemark()
        Dim oReport As New CrystalDecisions.CrystalReports.Engine.ReportDocument

        'chỗ này là chỗ check bill draft, nếu in draft thì in bill mẫu, Có chữ draft, còn không thì thôi
        Dim sFileName, RptName As String
        ' The string accumulators declared here start as Nothing on each call, and appending to
        ' Nothing gives the appended text. Each build therefore starts its texts fresh.
        Dim AddressLines() As String
        Dim TelAddress As Integer
        Dim Address As String
        Dim ConsigneeLines() As String
        Dim Consignee As String
        Dim description As String
        Dim strairAgentName As String
        Dim handling As String
        Dim txtnature1 As String
        ' The draft checkbox chooses the template with the "_hinh" suffix. Both templates must
        ' exist under the application start-up folder.
        If chkDraft.Checked Then
            RptName = "rptAirOriginal_hinh"
        Else
            RptName = "rptAirOriginal"
        End If
        sFileName = Application.StartupPath & "\" & RptName & ".rpt"
        If Not File.Exists(sFileName) Then
            DisplayMessage(True, "Không có file Report:" & vbCrLf & sFileName, "", 48)
            Exit Sub
        End If
        'Load Report Definition
        oReport.Load(sFileName)
        If chkDraft.Checked = True Then
            oReport.ReportDefinition.ReportObjects("txtGW").ObjectFormat.EnableSuppress = False
            oReport.ReportDefinition.ReportObjects("txtAirChargeAbleWeight").ObjectFormat.EnableSuppress = False
        Else
            oReport.ReportDefinition.ReportObjects("txtGW").ObjectFormat.EnableSuppress = True
            oReport.ReportDefinition.ReportObjects("txtAirChargeAbleWeight").ObjectFormat.EnableSuppress = True
        End If
        'Trong khóa chọn AirChargeAbleWeight
        If chkShowSoKgs.Checked = True Then
            oReport.ReportDefinition.ReportObjects("txtGW").ObjectFormat.EnableSuppress = False
            oReport.ReportDefinition.ReportObjects("txtAirChargeAbleWeight").ObjectFormat.EnableSuppress = False

        Else
            oReport.ReportDefinition.ReportObjects("txtGW").ObjectFormat.EnableSuppress = True
            oReport.ReportDefinition.ReportObjects("txtAirChargeAbleWeight").ObjectFormat.EnableSuppress = True
        End If
        ' chkShowKGS controls the template objects text2 and text3 together.
        If chkShowKGS.Checked = True Then
            oReport.ReportDefinition.ReportObjects("text2").ObjectFormat.EnableSuppress = False
            oReport.ReportDefinition.ReportObjects("text3").ObjectFormat.EnableSuppress = False
        Else
            oReport.ReportDefinition.ReportObjects("text2").ObjectFormat.EnableSuppress = True
            oReport.ReportDefinition.ReportObjects("text3").ObjectFormat.EnableSuppress = True
        End If

        'print customer Info
        Dim oFieldCustomerInfo As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim oFieldConsignee As CrystalDecisions.CrystalReports.Engine.TextObject

        If oTableCustomerInfo.Rows.Count > 0 Then

            oFieldCustomerInfo = oReport.ReportDefinition.ReportObjects("shipper_1")
            Dim i, j As Integer
            ' The shipper text is split on carriage returns and each remaining line feed becomes a
            ' space. All lines go into the single object shipper_1, each padded with single spaces
            ' up to Width \ 10. For example, with Width \ 10 = 300, a 25-character line gets 276
            ' spaces.
            AddressLines = Split(oTableCustomerInfo.Rows(0)("shipper").ToString, Chr(13), -1)
            For i = 0 To AddressLines.Length - 1
                Address = Address & AddressLines(i).Replace(Chr(10), " ")
                Dim nLength As Integer = AddressLines(i).Length
                For j = nLength To (oFieldCustomerInfo.Width \ 10)
                    Address = Address & " "
                Next
            Next
            oFieldCustomerInfo.Text = Address
            '''''''''Consignee
            oFieldConsignee = oReport.ReportDefinition.ReportObjects("Consignee_1")
            ' The consignee text is padded in the same way as the shipper. Here a line feed
            ' becomes two spaces, so a piece ending in a line feed comes out one character longer
            ' than the nLength used to pad it.
            ConsigneeLines = Split(oTableCustomerInfo.Rows(0)("Consignee").ToString, Chr(13), -1)
            For i = 0 To ConsigneeLines.Length - 1
                Consignee = Consignee & ConsigneeLines(i).Replace(Chr(10), "  ")
                Dim nLength As Integer = ConsigneeLines(i).Length
                For j = nLength To (oFieldConsignee.Width \ 10)
                    Consignee = Consignee & " "
                Next
            Next
            oFieldConsignee.Text = Consignee
        End If

        ' Every value below is read from row 0 of the bill table. When no row exists, all of these
        ' objects keep the template's own text.
        If oTableBillOfLading.Rows.Count > 0 Then
            Dim fieldmawb, fieldHAWB As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim txtmblmawb, txthblhawb, txtairIssuingCarrier, txtCarrier, TXTTHEM5DONG, txtairAgentIATA, txtairAccountNo, txtAirportDeparture, txtRefNumber As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim txtairto1, txtairby2, txtairto2End, txtairFlightDate1, txtairFlightDate2 As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim txtairby3, txtairby1, txtairto3, txtairby2End, txtAirotherPC As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim txtValue, txtValue1, txtWTPPD, txtWTVal_Colled, txtWTColled, txtFreightRate As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim txtNatureGoodChr, txtValueofWeight, txtValueofWeight1, txtPPDtotalFreight As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim txtColtotalFreight, txtPCprepaidtotalFreight, txtPCCollectotalFreight, txtgrandtotal As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim txtgrandtotal1, txtExecuteOn, txtplace, txtOcDate As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim txtblD, txtblD1, txtblD2, txtblD3, txtlocationDate, txtCharge, txtDestinationFreight As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim txtAdditionalInfor, txtHandling1, txtHandling2, txtHandling3, txtHandling4, txtHandling5, txtHandling6, txtHandling7, txtHandling8 As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim txtSCI1, txtSCI2, txtSCI3, txtSCI4, txtSCI5, txtSCI6, txtSCI7, txtSCI8, txtCur, txtCurrency, txtRateClass, txtCharges As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim txtGW1, txtGW2, txtGW3, txtGW4, txtGW5, txtbalance As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim txtPrePay, txtValue3, txtWTPPD2, txtCollect, txtColl As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim txtNothingFollow, txtConsolidateShipment, txthandlingInfo As CrystalDecisions.CrystalReports.Engine.TextObject

            Dim txtagent, txtcountry, txtenteredBy, txtdatee As CrystalDecisions.CrystalReports.Engine.TextObject

            Dim txtSCI, txtRateCharges, txtTotal, txtTotalCollect, txtTotalPrepaid, txtTotal1 As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim txtConcurrent, txtNature, txtVCollect, txtVPrepaid, txtTaxCollect, txtTaxPrepaid, txtTotalAgentCollect, txtTotalAgentPrepaid As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim txtTotalCarrierCollect, txtTotalCarrierPrepaid, txtHisAgent, txtDatePlace, txtChargesDest, txtCurrRates As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim txtwcPrepaid, txtWCCollect As CrystalDecisions.CrystalReports.Engine.TextObject

            fieldmawb = oReport.ReportDefinition.ReportObjects("mblmawb")
            fieldmawb.Text = oTableBillOfLading.Rows(0)("mblmawb").ToString

            fieldHAWB = oReport.ReportDefinition.ReportObjects("hblhawb")
            fieldHAWB.Text = oTableBillOfLading.Rows(0)("hblhawb").ToString

            txtairIssuingCarrier = oReport.ReportDefinition.ReportObjects("txtairIssuingCarrier")
            txtairIssuingCarrier.Text = oTableBillOfLading.Rows(0)("airIssuingCarrier").ToString

            txtCarrier = oReport.ReportDefinition.ReportObjects("agencyName")
            Dim ArridescrLines As String()
            Dim agencyName As String = oTableBillOfLading.Rows(0)("agencyname").ToString
            Dim nIndexDe As Integer
            ArridescrLines = Split(agencyName, Chr(13))
            ' The agency name is padded to Width \ 10 of the agencyName object, in the same way as
            ' the shipper. This keeps each source line on its own wrapped row.
            For nIndexDe = 0 To ArridescrLines.Length - 1
                strairAgentName = strairAgentName & ArridescrLines(nIndexDe).Replace(Chr(10), " ")
                Dim nLength As Integer = ArridescrLines(nIndexDe).Length
                Dim j As Integer
                For j = nLength To (txtCarrier.Width \ 10)
                    strairAgentName = strairAgentName & " "
                Next
            Next
            txtCarrier.Text = strairAgentName
            ' TXTTHEM5DONG takes its text from this form's ComboBox1, not from the database.
            TXTTHEM5DONG = oReport.ReportDefinition.ReportObjects("TXTTHEM5DONG")
            TXTTHEM5DONG.Text = ComboBox1.Text

            txtairAgentIATA = oReport.ReportDefinition.ReportObjects("txtairAgentIATA")
            txtairAgentIATA.Text = oTableBillOfLading.Rows(0)("airAgentIATACode").ToString

            txtairAccountNo = oReport.ReportDefinition.ReportObjects("txtairAccountNo")
            txtairAccountNo.Text = oTableBillOfLading.Rows(0)("airAccountNo").ToString

            txtAirportDeparture = oReport.ReportDefinition.ReportObjects("txtAirportDeparture")
            txtAirportDeparture.Text = oTableBillOfLading.Rows(0)("AirportDeparture").ToString

            txtRefNumber = oReport.ReportDefinition.ReportObjects("txtRefNumber")
            txtRefNumber.Text = oTableBillOfLading.Rows(0)("RefNumber").ToString

            txtairto1 = oReport.ReportDefinition.ReportObjects("txtairTo1")
            txtairto1.Text = oTableBillOfLading.Rows(0)("airTo1").ToString

            txtairby2 = oReport.ReportDefinition.ReportObjects("txtairByFirstCarrier")
            txtairby2.Text = oTableBillOfLading.Rows(0)("airByFirstCarrier").ToString

            txtairto2End = oReport.ReportDefinition.ReportObjects("txtairto2")
            txtairto2End.Text = oTableBillOfLading.Rows(0)("airto2").ToString

            txtairby1 = oReport.ReportDefinition.ReportObjects("txtairby1")
            txtairby1.Text = oTableBillOfLading.Rows(0)("airby1").ToString

            txtairto3 = oReport.ReportDefinition.ReportObjects("txtairto3")
            txtairto3.Text = oTableBillOfLading.Rows(0)("airto3").ToString

            txtairby2End = oReport.ReportDefinition.ReportObjects("txtairby2")
            txtairby2End.Text = oTableBillOfLading.Rows(0)("airby2").ToString

            txtcurrency = oReport.ReportDefinition.ReportObjects("txtCurrency")
            txtcurrency.Text = oTableBillOfLading.Rows(0)("Currency").ToString

            txtRateClass = oReport.ReportDefinition.ReportObjects("txtairCHGSCode")
            txtRateClass.Text = oTableBillOfLading.Rows(0)("airCHGSCode").ToString

            txtValue = oReport.ReportDefinition.ReportObjects("txtairPPD")
            txtValue.Text = oTableBillOfLading.Rows(0)("PPD1").ToString

            txtWTColled = oReport.ReportDefinition.ReportObjects("txtairColl")
            txtWTColled.Text = oTableBillOfLading.Rows(0)("Coll1").ToString

            txtValue1 = oReport.ReportDefinition.ReportObjects("txtairOtherPDD")
            txtValue1.Text = oTableBillOfLading.Rows(0)("ppd2").ToString

            txtWTVal_Colled = oReport.ReportDefinition.ReportObjects("txtairOtherColl")
            txtWTVal_Colled.Text = oTableBillOfLading.Rows(0)("coll2").ToString

            txtNatureGoodChr = oReport.ReportDefinition.ReportObjects("txtairDeclaredCarriage")
            txtNatureGoodChr.Text = oTableBillOfLading.Rows(0)("airDecCarrier").ToString

            txtValueofWeight = oReport.ReportDefinition.ReportObjects("txtairDeclaredCustoms")
            txtValueofWeight.Text = oTableBillOfLading.Rows(0)("airDecCus").ToString

            txtAirotherPC = oReport.ReportDefinition.ReportObjects("txtAirportDes")
            txtAirotherPC.Text = oTableBillOfLading.Rows(0)("AirportDes").ToString

            txtairFlightDate1 = oReport.ReportDefinition.ReportObjects("txtairflightdate1")
            ' Each flight object combines the flight column FVn and the date column FDn with a
            ' single space.
            txtairFlightDate1.Text = oTableBillOfLading.Rows(0)("FV1").ToString & " " & oTableBillOfLading.Rows(0)("FD1").ToString

            txtairFlightDate2 = oReport.ReportDefinition.ReportObjects("txtairflightdate2")
            txtairFlightDate2.Text = oTableBillOfLading.Rows(0)("FV2").ToString & " " & oTableBillOfLading.Rows(0)("FD2").ToString

            txtValueofWeight1 = oReport.ReportDefinition.ReportObjects("txtairAmountInsurance")
            txtValueofWeight1.Text = oTableBillOfLading.Rows(0)("airAmountofInsurance").ToString

            txthandlingInfo = oReport.ReportDefinition.ReportObjects("txtHandling")
            ' The raw Handling text set here is replaced below by the padded version built from
            ' the same column.
            txthandlingInfo.Text = oTableBillOfLading.Rows(0)("Handling").ToString
            Dim ArridescrLines1 As String()
            ArridescrLines1 = Split(oTableBillOfLading.Rows(0)("handling").ToString, Chr(13))
            Dim nIndexHandling As Integer
            For nIndexHandling = 0 To ArridescrLines1.Length - 1
                handling = handling & ArridescrLines1(nIndexHandling).Replace(Chr(10), " ")
                Dim nLength As Integer = ArridescrLines1(nIndexHandling).Length
                Dim k As Integer
                For k = nLength To (txthandlingInfo.Width \ 10)
                    handling = handling & " "
                Next
            Next
            txthandlingInfo.Text = handling
            txtSCI = oReport.ReportDefinition.ReportObjects("txtairSCI")
            txtSCI.Text = oTableBillOfLading.Rows(0)("airSCI").ToString

            ' txtRCP and txtRCP1 both receive RCP, and txtTotal and txtTotal1 both receive Total,
            ' so each value appears in two places on the form.
            txtNothingFollow = oReport.ReportDefinition.ReportObjects("txtRCP")
            txtNothingFollow.Text = oTableBillOfLading.Rows(0)("RCP").ToString

            txtNothingFollow = oReport.ReportDefinition.ReportObjects("txtRCP1")
            txtNothingFollow.Text = oTableBillOfLading.Rows(0)("RCP").ToString

            txtGW5 = oReport.ReportDefinition.ReportObjects("txtGW")
            txtGW5.Text = oTableBillOfLading.Rows(0)("GW").ToString

            txtColl = oReport.ReportDefinition.ReportObjects("txtCommodity")
            txtColl.Text = oTableBillOfLading.Rows(0)("Commondity").ToString

            txtFreightRate = oReport.ReportDefinition.ReportObjects("txtAirChargeAbleWeight")
            txtFreightRate.Text = oTableBillOfLading.Rows(0)("AirChargeAbleWeight").ToString

            txtcharges = oReport.ReportDefinition.ReportObjects("txtRateCharge")
            txtcharges.Text = oTableBillOfLading.Rows(0)("RateCharge").ToString

            txtTotal1 = oReport.ReportDefinition.ReportObjects("txtTotal")
            txtTotal1.Text = oTableBillOfLading.Rows(0)("Total").ToString

            txtTotal = oReport.ReportDefinition.ReportObjects("txtTotal1")
            txtTotal.Text = oTableBillOfLading.Rows(0)("Total").ToString

            ' The variable is pointed at a second object here. The object filled earlier with
            ' AirportDes keeps its text.
            txtAirotherPC = oReport.ReportDefinition.ReportObjects("txtAirotherPC")
            txtAirotherPC.Text = oTableBillOfLading.Rows(0)("AirotherPC").ToString

            txtWCCollect = oReport.ReportDefinition.ReportObjects("txtWCCollect")
            txtWCCollect.Text = oTableBillOfLading.Rows(0)("WCCollect").ToString


            txtwcPrepaid = oReport.ReportDefinition.ReportObjects("txtWCPrepaid")
            txtwcPrepaid.Text = oTableBillOfLading.Rows(0)("wcPrepaid").ToString


            txtVCollect = oReport.ReportDefinition.ReportObjects("txtvCollect")
            txtVCollect.Text = oTableBillOfLading.Rows(0)("vCollect").ToString

            txtVPrepaid = oReport.ReportDefinition.ReportObjects("txtvPrepaid")
            txtVPrepaid.Text = oTableBillOfLading.Rows(0)("vPrepaid").ToString


            txtTaxCollect = oReport.ReportDefinition.ReportObjects("txtTaxCollect")
            txtTaxCollect.Text = oTableBillOfLading.Rows(0)("TaxCollect").ToString


            txtTaxPrepaid = oReport.ReportDefinition.ReportObjects("txtTaxPrepaid")
            txtTaxPrepaid.Text = oTableBillOfLading.Rows(0)("TaxPrepaid").ToString


            txtTotalAgentCollect = oReport.ReportDefinition.ReportObjects("txtTotalAgentCollect")
            txtTotalAgentCollect.Text = oTableBillOfLading.Rows(0)("TotalAgentCollect").ToString


            txtTotalAgentPrepaid = oReport.ReportDefinition.ReportObjects("txtTotalAgentPrepaid")
            txtTotalAgentPrepaid.Text = oTableBillOfLading.Rows(0)("TotalAgentPrepaid").ToString


            txtTotalCarrierCollect = oReport.ReportDefinition.ReportObjects("txtTotalCarrierCollect")
            txtTotalCarrierCollect.Text = oTableBillOfLading.Rows(0)("TotalCarrierCollect").ToString


            txtTotalCarrierPrepaid = oReport.ReportDefinition.ReportObjects("txtTotalCarrierPrepaid")
            txtTotalCarrierPrepaid.Text = oTableBillOfLading.Rows(0)("TotalCarrierPrepaid").ToString


            txtHisAgent = oReport.ReportDefinition.ReportObjects("txtHisAgent")
            txtHisAgent.Text = oTableBillOfLading.Rows(0)("HisAgent").ToString


            txtNature = oReport.ReportDefinition.ReportObjects("txtNature")
            txtNature.Text = oTableBillOfLading.Rows(0)("Nature").ToString

            Dim ArridescrLines2 As String()
            ' The raw Nature text written just above is then replaced by the padded version, built
            ' the same way as the handling text.
            ArridescrLines2 = Split(oTableBillOfLading.Rows(0)("Nature").ToString, Chr(13))
            Dim k1 As Integer
            For k1 = 0 To ArridescrLines2.Length - 1
                txtnature1 = txtnature1 & ArridescrLines2(k1).Replace(Chr(10), " ")
                Dim nLength As Integer = ArridescrLines2(k1).Length
                Dim j1 As Integer
                For j1 = nLength To (txtNature.Width \ 10)
                    txtnature1 = txtnature1 & " "
                Next
            Next
            txtNature.Text = txtnature1

            txtTotalCollect = oReport.ReportDefinition.ReportObjects("txtTotalCollect")
            txtTotalCollect.Text = oTableBillOfLading.Rows(0)("TotalCollect").ToString

            txtTotalPrepaid = oReport.ReportDefinition.ReportObjects("txtTotalPrepaid")
            txtTotalPrepaid.Text = oTableBillOfLading.Rows(0)("TotalPrepaid").ToString

            txtDatePlace = oReport.ReportDefinition.ReportObjects("txtDatePlace")
            txtDatePlace.Text = oTableBillOfLading.Rows(0)("DatePlace").ToString


            txtChargesDest = oReport.ReportDefinition.ReportObjects("txtChargesDest")
            txtChargesDest.Text = oTableBillOfLading.Rows(0)("ChargesDest").ToString


            txtCurrRates = oReport.ReportDefinition.ReportObjects("txtCurrRates")
            txtCurrRates.Text = oTableBillOfLading.Rows(0)("CurrRates").ToString

        End If

        ' The margin and orientation settings below are applied after the viewer has been given
        ' the document, and the Refresh calls show the result.
        ShowReport(CrystalReportViewer1, oReport)
        If flag = 1 Then
            Dim pm = oReport.PrintOptions.PageMargins
            'Set new page margins for the report.
            pm.topMargin = gTopM
            pm.bottomMargin = gBottomM
            pm.leftMargin = gLeftM
            pm.rightMargin = gRightM
            'Apply new page margins to the report.
            oReport.PrintOptions.ApplyPageMargins(pm)
        End If
        If frmMain.mnuReportOrientationPortrait.Checked Then
            oReport.PrintOptions.PaperOrientation = PaperOrientation.Portrait
        Else
            oReport.PrintOptions.PaperOrientation = PaperOrientation.Landscape
        End If


        oReport.Refresh()

        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.Show()
        Exit Sub
L0:
        ' The error handler closes the form before it shows the error message.
        Me.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Builds the air waybill as soon as the form loads. When frmInBoundRemarks reports more than
    ''' one bill, the form is hidden first, but the report is still built.
    ''' </summary>
    Private Sub frmRptArrival_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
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

    Private Sub chkAttachDescription_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Rebuilds the whole report from fresh queries.
        PrintRpt()
    End Sub

    ''' <summary>
    ''' Refresh re-runs PrintRpt, so the data is re-read and the checkbox settings and ComboBox1
    ''' text in force at that moment are applied.
    ''' </summary>
    Private Sub cmdRefresh_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        PrintRpt()
    End Sub
End Class

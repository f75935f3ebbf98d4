' A Windows Forms window that loads one outbound bill of lading and fills a Crystal Reports
' document with it, then shows that document in CrystalReportViewer1. Four query routines each run
' one parameterised SELECT keyed on the global gOutboundID and store the result in a public
' DataTable field: bill of lading, cargo, customer info and remarks. Both report builders run
' those four queries first and then copy column values into named text objects of a .rpt file
' loaded from the application folder. PrintRpt builds the house bill and runs when the form loads
' or Refresh is clicked. PRINTREPORT builds the arrival or delivery order report, chosen by flag,
' and also reads controls on frmInBoundRemarks and frmMain.
Imports System.Data.SqlClient
Imports System.IO
Public Class frmPrintBillTramsmodal
    ''' <summary>
    ''' Set by PRINTREPORT from the first bill of lading row, together with VoyAge, just before
    ''' CheckLCLCargo is called, because CheckLCLCargo puts both values into its SQL text.
    ''' </summary>
    Dim Vessel As String
    Dim VoyAge As String
    ''' <summary>
    ''' Holds the Shipper, Consignee and Notify columns from QueryCustomerInfo. Both report builders
    ''' read only row 0 and skip that section when the table has no rows.
    ''' </summary>
    Public oTableCustomerInfo As DataTable
    ''' <summary>
    ''' Filled by QueryRemark with every column of the continued Outbound row. PRINTREPORT reads
    ''' ArrivalDate, Demurage and Prepaid_Collect from row 0.
    ''' </summary>
    Public oTableremarks As DataTable
    ''' <summary>
    ''' Kept across calls, so each QueryCustomerInfo fills the same DataSet. The old table is
    ''' cleared first so rows from an earlier bill do not pile up in Tables(0).
    ''' </summary>
    Public dsCustomerInfo As New DataSet()
    Public oTableBillOfLading As DataTable
    Public dsBillOfLading As New DataSet()
    Public oTableCargoInfo As DataTable
    Public dsCargoInfo As New DataSet()
    ''' <summary>
    ''' Picks the report layout and options. In PRINTREPORT, 0 loads ReportDeliveryOrderData and any
    ''' other value loads an arrival layout. Only 1 adds the REF and status fields and applies the
    ''' global page margins in both builders.
    ''' </summary>
    Public flag As Integer
    Dim oTableCountContainerType As New DataTable

    '=================== All Select Strings of the Form =======================
    Private Const strBillOfLadingSelect As String = "SELECT BillOfLadingIB.BLIB_Id as BillOfLadingId,BillOfLadingIB.BLIB_NO ,  " & _
            "Vessel as OCeanVessel,VoyAge,POR,REF, " & _
                        "PoL,DEST,ICDPort, " & _
            "PoD, Del, " & _
            "DESCRIPTIONFORSHIPPER, DESCRIPTIONOFGOODS,MARKS,CY_CFS_ITEM, BL_TYPE "

    Private Const strCargo As String = "Select Container.CONTAINER_NO,Seal,Container.CTN_SIZE_TYPE,Amount,Kind,RECEIVEDATE,Note,Meas,MeasUnit,GROSSWEIGHT,GROSSUNIT "

    ''' <summary>
    ''' Column list for MakeQueryCustomerInfo, which appends the FROM and WHERE parts to it.
    ''' </summary>
    Private Const strCustomerInfo As String = "Select Shipper, " & _
    "    Consignee,   " & _
    "Notify  "


#Region "Make Query for Customer Info Part"
    Private Function MakeQueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo L0
        '======================================================================
        Dim strSQL As String = strCustomerInfo
        '======================================================================
        strSQL += " FROM Outbound "

        '======================================================================
        strSQL += " " & vbCrLf
        strSQL += " " & vbCrLf
        strSQL += "WHERE "
        ' Continued=1 keeps only outbound rows flagged as continued. QueryRemark uses the same
        ' filter, so both tables describe the same rows.
        strSQL += " BLOB_ID= @OutboundID And Continued=1"

        Return strSQL
' Reached only if building the string fails. The error is shown and whatever text was built so far
' is returned, so the caller may still run a partial query.
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strSQL
    End Function

    ''' <summary>
    ''' Runs the customer info query and points oTableCustomerInfo at the result. The index and
    ''' location arguments do not change the SQL, because MakeQueryCustomerInfo ignores them. The
    ''' connection is opened just before the fill and closed right after it.
    ''' </summary>
    Private Sub QueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0
        Dim con As New SqlConnection(strconnDG)
        Dim ds As New DataSet()
        Dim sql As String
        ' A Nothing criteria is replaced by the defaults. The result is the same either way here,
        ' because the builder ignores its arguments.
        If IsNothing(argCriteria) Then
            sql = MakeQueryCustomerInfo("", 1)
        Else
            sql = MakeQueryCustomerInfo(argCriteria, index)
        End If
        Dim cmd As New SqlCommand(sql, con)
        ' When gOutboundID is Nothing, the If operator sends "" instead. The WHERE clause then
        ' matches no row with a real id, and the table comes back empty rather than the command
        ' failing for a missing value.
        cmd.Parameters.AddWithValue("@OutboundID", If(gOutboundID, ""))
        Dim da As New SqlDataAdapter(cmd)

        '==========================================================================
        Cursor = Cursors.WaitCursor
        con.Open()

        ' Clears the rows of the table already held in the shared DataSet before it is filled
        ' again.
        If (Not IsNothing(oTableCustomerInfo)) Then
            oTableCustomerInfo.Clear()
        End If
        ' Fill adds the rows to the table named BillOfLadingList inside dsCustomerInfo. Tables(0)
        ' is that table, because nothing else is ever added to this DataSet.
        da.Fill(dsCustomerInfo, "BillOfLadingList")
        oTableCustomerInfo = dsCustomerInfo.Tables(0)
        con.Close()
        Cursor = Cursors.Default
        Exit Sub
L0:
        ' An error in any step jumps here. The connection is closed before the error message, so a
        ' failed query does not leave it open.
        If con IsNot Nothing Then con.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
#End Region

#Region "Make Query for BillOfLading"
    Private Function MakeQueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo L0

        Dim strSQL As String
        strSQL = " select * from outbound "
        strSQL += " WHERE (BLoB_ID = @OutboundID) "

        strSQL += "  "

        ' VB's And evaluates both sides, but comparing Nothing with "" is True in VB, so a Nothing
        ' criteria gets no suffix and causes no exception. The recursive call with "" returns the
        ' plain base query, and the criteria is added to it.
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            Return MakeQueryBillOfLading("") & argCriteria
        End If
        Return strSQL
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strSQL
    End Function
    ''' <summary>
    ''' Fills oTableBillOfLading through dsBillOfLading in the same way QueryCustomerInfo does. Both
    ''' report builders read row 0 of this table for vessel, voyage, ports, totals and the FCL flag.
    ''' </summary>
    Private Sub QueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0
        Dim con As New SqlConnection(strconnDG)
        Dim ds As New DataSet()
        Dim sql As String
        If IsNothing(argCriteria) Then
            sql = MakeQueryBillOfLading("")
        Else
            sql = MakeQueryBillOfLading(argCriteria, index)
        End If
        Dim cmd As New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@OutboundID", If(gOutboundID, ""))
        Dim da As New SqlDataAdapter(cmd)
        '==========================================================================
        Cursor = Cursors.WaitCursor
        '==========================================================================
        con.Open()
        If (Not IsNothing(oTableBillOfLading)) Then
            oTableBillOfLading.Clear()
        End If
        ' The table keeps the name BillOfLadingList even though this DataSet is used only for bill
        ' of lading rows. The name matters only inside this DataSet.
        da.Fill(dsBillOfLading, "BillOfLadingList")
        oTableBillOfLading = dsBillOfLading.Tables(0)
        con.Close()

        Cursor = Cursors.Default
        Exit Sub
L0:
        If con IsNot Nothing Then con.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

#End Region

#Region "Make Query for Cargo Info  "

    ''' <summary>
    ''' Same pattern as MakeQueryBillOfLading, but it reads the containertype table, whose
    ''' outboundid column links its rows to the bill. Each returned row is one cargo line that the
    ''' report builders total and list.
    ''' </summary>
    Private Function MakeQueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo L0

        Dim strSQL As String
        strSQL = " select * from containertype "
        strSQL += "WHERE (outboundid = @OutboundID) "

        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            Return MakeQueryCargo("") & argCriteria
        End If
        Return strSQL
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strSQL
    End Function
    ''' <summary>
    ''' Fills oTableCargoInfo from containertype for the current gOutboundID. The row count drives
    ''' the attach list choice in PRINTREPORT and the container total in PrintRpt.
    ''' </summary>
    Private Sub QueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0

        Dim con As New SqlConnection(strconnDG)
        Dim ds As New DataSet()
        Dim sql As String
        If IsNothing(argCriteria) Then
            sql = MakeQueryCargo("")
        Else
            sql = MakeQueryCargo(argCriteria, index)
        End If
        Dim cmd As New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@OutboundID", If(gOutboundID, ""))
        Dim da As New SqlDataAdapter(cmd)
        '========================================================================== 
        Cursor = Cursors.WaitCursor


        con.Open()

        If (Not IsNothing(oTableCargoInfo)) Then
            oTableCargoInfo.Clear()
        End If

        ' Cargo rows go into the shared dsCargoInfo. They were cleared above, so the row count
        ' reflects only the current outbound id.
        da.Fill(dsCargoInfo, "BillOfLadingList")
        oTableCargoInfo = dsCargoInfo.Tables(0)
        con.Close()
        Cursor = Cursors.Default
        Exit Sub
L0:
        If con IsNot Nothing Then con.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
#End Region

#Region "Query Remark"
    ''' <summary>
    ''' Loads the continued Outbound row into oTableremarks. Unlike the other three queries, it
    ''' fills a new local DataSet on every call, so the field always points at a new table rather
    ''' than a reused one.
    ''' </summary>
    Private Sub QueryRemark(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0

        Dim con As New SqlConnection(strconnDG)
        Dim ds As New DataSet()

        Dim strSQL As String = "SELECT * "
        strSQL += " FROM Outbound "
        strSQL += "WHERE BLOB_id = @OutboundID And Continued=1"

        Dim cmd As New SqlCommand(strSQL, con)
        cmd.Parameters.AddWithValue("@OutboundID", If(gOutboundID, ""))
        Dim da As New SqlDataAdapter(cmd)

        Cursor = Cursors.WaitCursor

        con.Open()

        If (Not IsNothing(oTableremarks)) Then
            oTableremarks.Clear()
        End If

        ' Because ds is local, clearing the old oTableremarks above does not touch this new table.
        ' Tables(0) is always the remarks table just filled.
        da.Fill(ds, "remarks")
        oTableremarks = ds.Tables(0)
        con.Close()

        Cursor = Cursors.Default
        Exit Sub
L0:
        If con IsNot Nothing Then con.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
#End Region


    Public Sub QueryCountContainer()
        Try

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when another bill on the same Vessel and VoyAge shares a container with bill
    ''' gBillNoInBound, both with continued cargo, and gBillNoInBound has no Freight_Charge_IB rows.
    ''' Vessel and VoyAge must be set before the call.
    ''' </summary>
    Public Function CheckLCLCargo() As Boolean
        Try
            Dim strSQL As String
            strSQL = "select Top 1 Container_No "
            strSQL &= " From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strSQL &= " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID)"
            ' Single quotes in the values are doubled before they are placed in the literal. For
            ' example, a vessel named O'Neil becomes 'O''Neil'.
            strSQL = strSQL & " Where Vessel='" & Replace(Vessel, "'", "''") & "' And VoyAge='" & Replace(VoyAge, "'", "''") & "' And CargoIB.Continued=1 And BLIB_NO <>'" & Replace(gBillNoInBound, "'", "''") & "'"
            strSQL &= " And Container_No In "
            strSQL &= "(Select Container_No From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strSQL &= " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID) Where BLIB_NO='" & Replace(gBillNoInBound, "'", "''") & "' And CargoIB.continued=1) "
            ' The subquery counts freight charge rows for this bill number. Only a count of zero
            ' lets rows through, so any freight charge makes the result False.
            strSQL &= " And (select count(*) from (Freight_Charge_IB LEFT JOIN BillOfLadingIB On Freight_Charge_IB.BLIB_ID=BillOfLadingIB.BLIB_ID) Where BLIB_No='" & Replace(gBillNoInBound, "'", "''") & "')=0"

            Dim oTable As New DataTable
            oTable = ReadTable(strSQL)
            ' Top 1 limits the result to at most one row. Any row at all means a shared container
            ' was found.
            If oTable.Rows.Count() = 0 Then
                Return False
            End If
            Return True
        Catch ex As Exception
            ' On an exception the message is shown and the function ends without a Return, so the
            ' caller gets the Boolean default of False.
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Function

    ''' <summary>
    ''' Builds the arrival or delivery order report. It runs the four queries, loads the .rpt file
    ''' chosen by flag and the cargo count, fills the named text objects in a fixed order and hands
    ''' the document to the viewer. Any missing report object or column jumps to L0 and stops the
    ''' build there.
    ''' </summary>
    Public Sub PRINTREPORT()
        On Error GoTo L0

        ' The empty arguments take the defaults, so each query runs its base SELECT keyed only on
        ' gOutboundID.
        QueryBillOfLading(, , )
        QueryCargo(, , )
        QueryCustomerInfo(, , )
        QueryRemark(, , )
        Dim RpDoc As Object = New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim nLine As Integer

        ' nLine is the last cargo row index shown inline, capped at 19, so at most 20 rows. For
        ' example, 25 rows gives 19; 5 rows gives 4; 0 rows gives -1.
        nLine = IIf((oTableCargoInfo.Rows.Count - 1) > 19, 19, oTableCargoInfo.Rows.Count - 1)
        ' Counts the rows past the first 20. With 25 rows this is 25-1-19 = 5, which selects the
        ' 20-row layout and the attach list. Any count up to 20 gives 0, and so does an empty
        ' table (0-1-(-1)).
        Dim nRemainRow As Integer = oTableCargoInfo.Rows.Count - 1 - nLine

        ' Flag 0 creates a new ReportDocument, replacing the one made above, and always uses
        ' ReportDeliveryOrderData whatever the cargo count.
        If flag = 0 Then
            RpDoc = New CrystalDecisions.CrystalReports.Engine.ReportDocument
            Dim ReportName As String = "ReportDeliveryOrderData"



            Dim RptFileName As String
            ' Report files are looked up next to the executable. If the file is missing, a message
            ' names the full path and the build stops before anything is filled.
            RptFileName = Application.StartupPath & "\" & ReportName & ".rpt"
            If Not System.IO.File.Exists(RptFileName) Then
                DisplayMessage(True, "Không có file Report:" & vbNewLine & RptFileName, "", 48)
                Exit Sub
            End If

            RpDoc.Load(RptFileName)

        Else
            Dim ReportName As String
            ' Other flag values pick ReportArrival20 when more than 20 cargo rows exist. In that
            ' case the cargo section below writes an attach list instead of an inline container
            ' list.
            If nRemainRow > 0 Then
                ReportName = "ReportArrival20"
            Else
                ReportName = "ReportArrival"
            End If



            Dim RptFileName As String
            RptFileName = Application.StartupPath & "\" & ReportName & ".rpt"
            If Not System.IO.File.Exists(RptFileName) Then
                DisplayMessage(True, "Không có file Report:" & vbNewLine & RptFileName, "", 48)
                Exit Sub
            End If

            RpDoc.Load(RptFileName)
        End If

        Dim objBLNo As CrystalDecisions.CrystalReports.Engine.TextObject
        ' ReportObjects is indexed by object name. The cast to TextObject means every name used
        ' below must exist in the loaded layout as a text object.
        objBLNo = RpDoc.ReportDefinition.ReportObjects("BL_NO")
        objBLNo.Text = gBillNoInBound
        'Shipper, Consignee, Notify 
        If oTableCustomerInfo.Rows.Count > 0 Then
            ' Expects report objects Shipper_1 to Shipper_6, Consignee_1 to Consignee_6 and
            ' Notify_1 to Notify_6, filled with line i of the Shipper, Consignee and Notify text
            ' (blank past its last line). A missing object raises an error that jumps to L0.
            For i As Integer = 1 To 6
                Dim strShipper As String
                ' Line feeds are removed and the text is split on carriage returns.
                ' ElementAtOrDefault returns Nothing past the last line, and appending "" turns
                ' that into an empty string. For example, "A" & CrLf & "B" gives "A" for _1, "B"
                ' for _2 and "" for _3 to _6.
                strShipper = Split(oTableCustomerInfo.Rows(0)("Shipper").ToString.Replace(vbLf, ""), vbCr).ElementAtOrDefault(i - 1) & ""
                Dim objShipper As CrystalDecisions.CrystalReports.Engine.TextObject
                objShipper = RpDoc.ReportDefinition.ReportObjects("Shipper_" & i)
                objShipper.Text = strShipper

                Dim strConsignee As String
                strConsignee = Split(oTableCustomerInfo.Rows(0)("Consignee").ToString.Replace(vbLf, ""), vbCr).ElementAtOrDefault(i - 1) & ""
                Dim objConsignee As CrystalDecisions.CrystalReports.Engine.TextObject
                objConsignee = RpDoc.ReportDefinition.ReportObjects("Consignee_" & i)
                objConsignee.Text = strConsignee

                Dim strNotify As String
                strNotify = Split(oTableCustomerInfo.Rows(0)("Notify").ToString.Replace(vbLf, ""), vbCr).ElementAtOrDefault(i - 1) & ""
                Dim objNotify As CrystalDecisions.CrystalReports.Engine.TextObject
                objNotify = RpDoc.ReportDefinition.ReportObjects("Notify_" & i)
                objNotify.Text = strNotify
            Next
        End If

        If oTableBillOfLading.Rows.Count > 0 Then
            ' REF and TXTSTATUSSEND are set only when flag is 1, so only arrival layouts need
            ' these objects. The status text is read live from the combo box on frmInBoundRemarks.
            If flag = 1 Then

                Dim objREF As CrystalDecisions.CrystalReports.Engine.TextObject
                objREF = RpDoc.ReportDefinition.ReportObjects("REF")
                objREF.Text = oTableBillOfLading.Rows(0)("REF").ToString

                Dim objcombo As CrystalDecisions.CrystalReports.Engine.TextObject
                objcombo = RpDoc.ReportDefinition.ReportObjects("TXTSTATUSSEND")
                objcombo.Text = My.Forms.frmInBoundRemarks.ComboBox1.Text
            End If

            Dim objOceanVessel As CrystalDecisions.CrystalReports.Engine.TextObject
            objOceanVessel = RpDoc.ReportDefinition.ReportObjects("OceanVessel")
            objOceanVessel.Text = oTableBillOfLading.Rows(0)("OCeanVessel").ToString

            Dim objVoyNo As CrystalDecisions.CrystalReports.Engine.TextObject
            objVoyNo = RpDoc.ReportDefinition.ReportObjects("VoyNo")
            objVoyNo.Text = oTableBillOfLading.Rows(0)("VoyAge").ToString

            Dim objPafcl As CrystalDecisions.CrystalReports.Engine.TextObject
            objPafcl = RpDoc.ReportDefinition.ReportObjects("POR")
            objPafcl.Text = oTableBillOfLading.Rows(0)("POR").ToString

            Dim objPOL As CrystalDecisions.CrystalReports.Engine.TextObject
            objPOL = RpDoc.ReportDefinition.ReportObjects("POL")
            objPOL.Text = oTableBillOfLading.Rows(0)("POL").ToString

            Dim objPOD As CrystalDecisions.CrystalReports.Engine.TextObject
            objPOD = RpDoc.ReportDefinition.ReportObjects("POD")
            objPOD.Text = oTableBillOfLading.Rows(0)("POD").ToString

            Dim objDel As CrystalDecisions.CrystalReports.Engine.TextObject
            objDel = RpDoc.ReportDefinition.ReportObjects("DEL")
            objDel.Text = oTableBillOfLading.Rows(0)("DEL").ToString

            Dim objDEST As CrystalDecisions.CrystalReports.Engine.TextObject
            objDEST = RpDoc.ReportDefinition.ReportObjects("DEST")
            objDEST.Text = oTableBillOfLading.Rows(0)("DEST").ToString

            Dim objCY_CFS As CrystalDecisions.CrystalReports.Engine.TextObject
            objCY_CFS = RpDoc.ReportDefinition.ReportObjects("CY_CFS")
            objCY_CFS.Text = oTableBillOfLading.Rows(0)("CY_CFS_ITEM").ToString

            Dim objShipment As CrystalDecisions.CrystalReports.Engine.TextObject
            objShipment = RpDoc.ReportDefinition.ReportObjects("Shipment")
            ' The column name here is spelled shipemt. SELECT * returns the outbound columns under
            ' their table names, so this read matches the column only if it has exactly that name.
            objShipment.Text = oTableBillOfLading.Rows(0)("shipemt").ToString

            Dim objICDPOD As CrystalDecisions.CrystalReports.Engine.TextObject
            objICDPOD = RpDoc.ReportDefinition.ReportObjects("txticdPort")
            objICDPOD.Text = oTableBillOfLading.Rows(0)("ICDPort").ToString

            Dim objDes As CrystalDecisions.CrystalReports.Engine.TextObject
            objDes = RpDoc.ReportDefinition.ReportObjects("Description")
            Dim ArrsDes As String()
            Dim strtmp As String = oTableBillOfLading.Rows(0)("DESCRIPTIONOFGOODS").ToString
            ' Unlike the customer fields, the description is split on the full CR+LF pair
            ' (vbNewLine). A line break that is only CR or only LF stays inside its line.
            ArrsDes = Split(strtmp, vbNewLine)
            QueryCountContainer()
            strtmp = ""
            ' These fields must be set before CheckLCLCargo, which puts them into its query. They
            ' are assigned only here, inside the branch that has a bill of lading row.
            Vessel = oTableBillOfLading.Rows(0)("OCeanVessel").ToString
            VoyAge = oTableBillOfLading.Rows(0)("VoyAge").ToString
            ' When CheckLCLCargo finds a shared container, the description starts with "Part Of
            ' Containers" followed by a run of spaces, and the goods lines are appended after it.
            If CheckLCLCargo() Then
                '=============Check LCL Cargo=========================
                '=============Add "Part of Containers"================
                strtmp = " Part Of Containers                                                      "
                '=================================================
            End If
            ' The line breaks are not kept. After each line, five-space blocks are appended, one
            ' for every value from the line's length up to Width\50. For example, Width 5000 gives
            ' 100, and a 40-character line gets 61 blocks, or 305 spaces. A line longer than the
            ' limit gets none.
            For i As Integer = 0 To ArrsDes.Length - 1
                strtmp &= ArrsDes(i)
                For j As Integer = ArrsDes(i).Length To objDes.Width \ 50
                    strtmp &= "     "
                Next
            Next
            objDes.Text = strtmp
        End If

        If oTableCargoInfo.Rows.Count > 0 Then
            Dim strCont As String = ""

            Dim sokg As Double = 0
            Dim soKhoi As Double = 0

            Dim UnitGross As String
            Dim MeasUnit As String


            ' More than 20 cargo rows: the notice box appears, the Container field reads "Attach
            ' List", and every row, not only the first 20, is written to ContainerAttach with its
            ' own totals.
            If nRemainRow > 0 Then
                Dim str1 As String
                str1 = ""
                Dim objToTalAttachContainer As CrystalDecisions.CrystalReports.Engine.TextObject
                MsgBox("This bill has attach list! ")
                Dim BLno1 As CrystalDecisions.CrystalReports.Engine.TextObject
                BLno1 = RpDoc.ReportDefinition.ReportObjects("BL_NO1")
                BLno1.Text = gBillNoInBound
                objToTalAttachContainer = RpDoc.ReportDefinition.ReportObjects("ToTalAttachContainer")
                objToTalAttachContainer.Text = "Total : " & oTableCargoInfo.Rows.Count & " Containers"

                For i As Integer = 0 To oTableCargoInfo.Rows.Count - 1
                    ' Numbers are padded to two digits. Index 0 to 8 gives "(01)" to "(09)", and
                    ' index 9 onward gives "(10)" and up. Container number, size type and seal
                    ' follow, joined by fixed runs of spaces.
                    If i > 8 Then
                        str1 &= "("
                    Else
                        str1 &= "(0"
                    End If
                    str1 &= i + 1 & ")   " & oTableCargoInfo.Rows(i)("Container_No").ToString.Trim()
                    str1 &= "                  " & oTableCargoInfo.Rows(i)("CTN_SIZE_TYPE").ToString.Trim() & "                  "
                    str1 &= oTableCargoInfo.Rows(i)("Seal").ToString.Trim() & "                                                                "
                    ' A blank GrossWeight or Meas counts as 0. A non-blank value is added through
                    ' implicit conversion of the raw cell to Double, so non-numeric text raises an
                    ' error and jumps to L0.
                    sokg += IIf(oTableCargoInfo.Rows(i)("GrossWeight").ToString.Trim.Length > 0, oTableCargoInfo.Rows(i)("GrossWeight"), 0)
                    soKhoi += IIf(oTableCargoInfo.Rows(i)("Meas").ToString.Trim.Length > 0, oTableCargoInfo.Rows(i)("Meas"), 0)
                    ' The unit strings are overwritten on each row, so the totals carry the units
                    ' of the last cargo row.
                    UnitGross = oTableCargoInfo.Rows(i)("GrossUnit").ToString
                    MeasUnit = oTableCargoInfo.Rows(i)("measUnit").ToString
                Next
                Dim objContainerAtt As CrystalDecisions.CrystalReports.Engine.TextObject
                objContainerAtt = RpDoc.ReportDefinition.ReportObjects("ContainerAttach")
                objContainerAtt.Text = str1

                Dim objConatiner As CrystalDecisions.CrystalReports.Engine.TextObject
                objConatiner = RpDoc.ReportDefinition.ReportObjects("Container")
                objConatiner.Text = "Attach List"

                Dim objGross As CrystalDecisions.CrystalReports.Engine.TextObject
                objGross = RpDoc.ReportDefinition.ReportObjects("Gross")
                ' FormatNumber gives two decimals with the current culture's grouping, and the
                ' unit is appended with no space. For example, 12345.6 with unit KGS becomes
                ' "12,345.60KGS" under a culture that groups thousands with commas.
                objGross.Text = FormatNumber(sokg, 2) & UnitGross
                Dim objCBM As CrystalDecisions.CrystalReports.Engine.TextObject
                objCBM = RpDoc.ReportDefinition.ReportObjects("CBM")
                objCBM.Text = FormatNumber(soKhoi, 2) & MeasUnit
            Else
                ' In this branch nRemainRow is 0, so nLine is the last row index and every row is
                ' listed inline. Each row is written as "CONTAINER_NO /CTN_SIZE_TYPE /Seal"
                ' followed by a long run of spaces in place of a line break.
                For i As Integer = 0 To nLine
                    UnitGross = oTableCargoInfo.Rows(i)("GrossUnit").ToString
                    MeasUnit = oTableCargoInfo.Rows(i)("measUnit").ToString
                    sokg += IIf(oTableCargoInfo.Rows(i)("GrossWeight").ToString.Trim.Length > 0, oTableCargoInfo.Rows(i)("GrossWeight"), 0)
                    soKhoi += IIf(oTableCargoInfo.Rows(i)("Meas").ToString.Trim.Length > 0, oTableCargoInfo.Rows(i)("Meas"), 0)
                    strCont &= oTableCargoInfo.Rows(i)("CONTAINER_NO").ToString & " /" & oTableCargoInfo.Rows(i)("CTN_SIZE_TYPE").ToString & " /" & oTableCargoInfo.Rows(i)("Seal").ToString
                    strCont &= "                                                                                                   "
                Next
                Dim objGross As CrystalDecisions.CrystalReports.Engine.TextObject
                objGross = RpDoc.ReportDefinition.ReportObjects("Gross")
                objGross.Text = FormatNumber(sokg, 2) & UnitGross

                Dim objCBM As CrystalDecisions.CrystalReports.Engine.TextObject
                objCBM = RpDoc.ReportDefinition.ReportObjects("CBM")
                objCBM.Text = FormatNumber(soKhoi, 2) & MeasUnit

                Dim objConatiner As CrystalDecisions.CrystalReports.Engine.TextObject
                objConatiner = RpDoc.ReportDefinition.ReportObjects("Container")
                objConatiner.Text = strCont
            End If
        End If

        ' The arrival date and payment fields are filled only when the remarks query returned a
        ' row.
        If oTableremarks.Rows.Count > 0 Then
            Dim objArrivalDate As CrystalDecisions.CrystalReports.Engine.TextObject
            objArrivalDate = RpDoc.ReportDefinition.ReportObjects("Arrival")
            ' The cell is converted through its text: CDate parses it, and ToString writes it back
            ' in the current culture's default date format. An empty or unparseable value raises
            ' an error and jumps to L0.
            objArrivalDate.Text = CDate(oTableremarks.Rows(0)("ArrivalDate").ToString).ToString

            ' Demurage is printed only while chkPrint is ticked on frmInBoundRemarks. Otherwise
            ' the layout's own text for that object is left as it is.
            If My.Forms.frmInBoundRemarks.chkPrint.Checked = True Then
                Dim objDemurageDate As CrystalDecisions.CrystalReports.Engine.TextObject
                objDemurageDate = RpDoc.ReportDefinition.ReportObjects("Demurage")
                objDemurageDate.Text = CDate(oTableremarks.Rows(0)("Demurage").ToString).ToString
            End If

            Dim objPrepair_Collect As CrystalDecisions.CrystalReports.Engine.TextObject
            objPrepair_Collect = RpDoc.ReportDefinition.ReportObjects("Payment")
            objPrepair_Collect.Text = oTableremarks.Rows(0)("Prepaid_Collect").ToString
            ' The payment line joins Prepaid_Collect and BL_TYPE with "  -  ". IIf evaluates both
            ' of its branches before choosing one.
            objPrepair_Collect.Text &= "  -  " & IIf(oTableBillOfLading.Rows.Count > 0, oTableBillOfLading.Rows(0)("BL_TYPE").ToString, "")
        End If

        Dim CorrectionDate As Date

        ' The printed date comes from the date picker on frmInBoundRemarks, not from the bill
        ' data.
        CorrectionDate = My.Forms.frmInBoundRemarks.dtpPrintdate.Value

        Dim objDay As CrystalDecisions.CrystalReports.Engine.TextObject
        objDay = RpDoc.ReportDefinition.ReportObjects("Day")
        ' Day, Month and Year are whole numbers converted to text without padding. For example, 5
        ' March gives "5" and "3".
        objDay.Text = CorrectionDate.Day

        Dim objMonth As CrystalDecisions.CrystalReports.Engine.TextObject
        objMonth = RpDoc.ReportDefinition.ReportObjects("Month")
        objMonth.Text = CorrectionDate.Month

        Dim objYear As CrystalDecisions.CrystalReports.Engine.TextObject
        objYear = RpDoc.ReportDefinition.ReportObjects("Year")
        objYear.Text = CorrectionDate.Year


        ' The viewer gets the document before margins, orientation and the refresh are set, and it
        ' shows the document after the Refresh calls below.
        CrystalReportViewer1.ReportSource = RpDoc

        ' Only flag 1 applies the global margins gTopM, gBottomM, gLeftM and gRightM. Other flags
        ' keep the margins stored in the .rpt file.
        If flag = 1 Then
            'Apply PageMargins          
            Dim Margins As Object = RpDoc.PrintOptions.PageMargins()
            With Margins
                .topMargin = gTopM
                .bottomMargin = gBottomM
                .leftMargin = gLeftM
                .rightMargin = gRightM
            End With
            RpDoc.PrintOptions.ApplyPageMargins(Margins)
        End If
        ' Orientation follows the Portrait menu item on frmMain: checked means portrait, anything
        ' else landscape.
        If My.Forms.frmMain.mnuReportOrientationPortrait.Checked = True Then
            RpDoc.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
        Else
            RpDoc.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
        End If

        ' RpDoc.Refresh on a ReportDocument discards its cached data and settings. The viewer is
        ' then refreshed and shown so the new document is displayed.
        RpDoc.Refresh()
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.Show()

        Exit Sub
' Every failure in PRINTREPORT ends here, including a missing report object or column name, with
' one message box. Fields set before the failure stay set, and the viewer is not updated.
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Builds the house bill report. The layout file is chosen by chkDraft and the FCL column, and
    ''' the bill, customer and cargo data are written into padded text blocks. The check boxes
    ''' decide which blocks stay visible. Any exception not caught by the inner Try blocks closes
    ''' the form.
    ''' </summary>
    Public Sub PrintRpt()
        Try
            ' The index and location arguments are passed explicitly but do not change the SQL
            ' that any of the four queries runs.
            QueryBillOfLading(, 1, 0)
            QueryCargo(, 1, 0)
            QueryCustomerInfo(, 1, 0)
            QueryRemark(, 1, 0)

            Dim RpDoc1 As New CrystalDecisions.CrystalReports.Engine.ReportDocument()

            Dim ReportName As String
            Dim RptFileName As String

            ' A ticked Draft box selects the file names containing "_hinh_". FCL decides between
            ' the FCL and LCL variants, giving four possible .rpt files.
            If chkDraft.Checked = True Then
                ' UCase makes the test case-insensitive, so "True" and "TRUE" both select FCL. If
                ' the bill query returned no rows, Rows(0) throws and the outer Catch closes the
                ' form.
                If (UCase(oTableBillOfLading.Rows(0)("FCL").ToString) = "TRUE") Then
                    ReportName = "rptHouseBillData_hinh_attachlist_Transmodal"
                Else
                    ReportName = "rptHouseBillData_hinh_LCL_attachlist_Transmodal"
                End If
            Else
                If (UCase(oTableBillOfLading.Rows(0)("FCL").ToString) = "TRUE") Then
                    ReportName = "rptHouseBillData_attachlist_Transmodal"
                Else
                    ReportName = "rptHouseBillData_LCL_attachlist_Transmodal"
                End If
            End If

            '=====================================================================
            '=========Gan dia chi doc den file Report=============================

            RptFileName = Application.StartupPath & "\" & ReportName & ".rpt"
            ' A missing .rpt file shows its full path and returns without touching the viewer.
            If Not System.IO.File.Exists(RptFileName) Then
                DisplayMessage(True, "Không có file Report:" & vbNewLine & RptFileName, "", 48)
                Exit Sub
            End If

            RpDoc1.Load(RptFileName)


            Dim obj As CrystalDecisions.CrystalReports.Engine.TextObject


            'Shipper, Consignee, Notify 
            If oTableCustomerInfo.Rows.Count > 0 Then
                Dim strtmpShipper As String
                ' Only shipper_1 is filled here. Each line is split on CR, any LF inside it
                ' becomes a space, and spaces are appended from the line's length up to Width\10.
                ' For example, Width 2000 gives 200, and a 35-character line gets 166 spaces.
                obj = RpDoc1.ReportDefinition.ReportObjects("shipper_1")

                Dim Arrs() As String
                Arrs = Split(oTableCustomerInfo.Rows(0)("shipper").ToString, vbCr)
                For i As Integer = 0 To Arrs.Length - 1
                    strtmpShipper &= Arrs(i).Replace(vbLf, " ")
                    For k As Integer = Arrs(i).Length To obj.Width \ 10
                        strtmpShipper &= " "
                    Next
                Next
                obj.Text = strtmpShipper


                Dim strConsignee As String
                obj = RpDoc1.ReportDefinition.ReportObjects("Consignee_1")

                Dim ArrConsignee() As String
                ArrConsignee = Split(oTableCustomerInfo.Rows(0)("Consignee").ToString, vbCr)
                For i As Integer = 0 To ArrConsignee.Length - 1
                    strConsignee &= ArrConsignee(i).Replace(vbLf, "  ")
                    For j As Integer = ArrConsignee(i).Length To obj.Width \ 10
                        strConsignee &= " "
                    Next
                Next
                obj.Text = strConsignee

                Dim strNotify As String
                obj = RpDoc1.ReportDefinition.ReportObjects("notify_1")

                Dim arrnotify() As String
                arrnotify = Split(oTableCustomerInfo.Rows(0)("notify").ToString, vbCr)
                For i As Integer = 0 To arrnotify.Length - 1
                    strNotify &= arrnotify(i).Replace(vbLf, " ")
                    For k As Integer = arrnotify(i).Length To obj.Width \ 10
                        strNotify &= " "
                    Next
                Next
                obj.Text = strNotify
            End If

            If oTableBillOfLading.Rows.Count > 0 Then
                ' A totals field is written only when its column is neither empty nor the text
                ' "0". Otherwise the layout's own text stays. The package count is joined with the
                ' pkgs unit, weight with KGS and volume with CBM.
                If oTableBillOfLading.Rows(0)("tongkien").ToString = "" Or oTableBillOfLading.Rows(0)("tongkien").ToString = "0" Then
                Else
                    Dim objtotolacket As CrystalDecisions.CrystalReports.Engine.TextObject
                    objtotolacket = RpDoc1.ReportDefinition.ReportObjects("totalp")
                    objtotolacket.Text = oTableBillOfLading.Rows(0)("tongkien").ToString + " " + oTableBillOfLading.Rows(0)("pkgs").ToString
                End If

                If oTableBillOfLading.Rows(0)("tongkg").ToString = "" Or oTableBillOfLading.Rows(0)("tongkg").ToString = "0" Then
                Else
                    Dim total As CrystalDecisions.CrystalReports.Engine.TextObject
                    total = RpDoc1.ReportDefinition.ReportObjects("totalg")
                    total.Text = oTableBillOfLading.Rows(0)("tongkg").ToString + "  " + "KGS"
                End If

                If oTableBillOfLading.Rows(0)("tongkhoi").ToString = "" Or oTableBillOfLading.Rows(0)("tongkhoi").ToString = "0" Then
                Else
                    Dim total As CrystalDecisions.CrystalReports.Engine.TextObject
                    total = RpDoc1.ReportDefinition.ReportObjects("totalc")
                    total.Text = oTableBillOfLading.Rows(0)("tongkhoi").ToString + " " + "CBM"
                End If

                Dim objFREIGHPAYABLEAT As CrystalDecisions.CrystalReports.Engine.TextObject
                objFREIGHPAYABLEAT = RpDoc1.ReportDefinition.ReportObjects("PAYABLEAT")
                objFREIGHPAYABLEAT.Text = oTableBillOfLading.Rows(0)("FreightPayableAt").ToString

                Dim objPoduct As CrystalDecisions.CrystalReports.Engine.TextObject
                objPoduct = RpDoc1.ReportDefinition.ReportObjects("billNo")
                objPoduct.Text = oTableBillOfLading.Rows(0)("mblmawb").ToString

                Dim objFreightCharge As CrystalDecisions.CrystalReports.Engine.TextObject
                objFreightCharge = RpDoc1.ReportDefinition.ReportObjects("PreightCharges1")
                objFreightCharge.Text = oTableBillOfLading.Rows(0)("FreightAmount").ToString

                Dim objpre As CrystalDecisions.CrystalReports.Engine.TextObject
                objpre = RpDoc1.ReportDefinition.ReportObjects("prepaid")
                objpre.Text = oTableBillOfLading.Rows(0)("prepaid").ToString

                Dim objcollect As CrystalDecisions.CrystalReports.Engine.TextObject
                objcollect = RpDoc1.ReportDefinition.ReportObjects("collect")
                objcollect.Text = oTableBillOfLading.Rows(0)("collect").ToString

                Dim objbillNo1 As CrystalDecisions.CrystalReports.Engine.TextObject
                objbillNo1 = RpDoc1.ReportDefinition.ReportObjects("billNo1")
                objbillNo1.Text = oTableBillOfLading.Rows(0)("mblmawb").ToString


                ' OnboardDate is first written as plain text and then replaced below by its padded
                ' form, so only the padded text is shown.
                Dim objloaddate As CrystalDecisions.CrystalReports.Engine.TextObject
                objloaddate = RpDoc1.ReportDefinition.ReportObjects("loaddate")
                objloaddate.Text = oTableBillOfLading.Rows(0)("OnboardDate").ToString

                Dim strtmpDate As String = ""
                Dim ArrsDate() As String
                ArrsDate = Split(oTableBillOfLading.Rows(0)("OnboardDate").ToString, vbCr)
                For i As Integer = 0 To ArrsDate.Length - 1
                    strtmpDate &= ArrsDate(i).Replace(vbLf, " ")
                    For k As Integer = ArrsDate(i).Length To objloaddate.Width \ 10
                        strtmpDate &= " "
                    Next
                Next
                objloaddate.Text = strtmpDate

                Dim objPlaceaadDate As CrystalDecisions.CrystalReports.Engine.TextObject
                objPlaceaadDate = RpDoc1.ReportDefinition.ReportObjects("placeanddate")
                objPlaceaadDate.Text = oTableBillOfLading.Rows(0)("placeanddate").ToString

                ' chkMother chooses where the vessel and voyage appear: ticked, they go to
                ' OceanVesselName and VoyNo; not ticked, to Pre_Vessel and Pre_VoyNo. The unused
                ' pair keeps the layout's text.
                If chkMother.Checked = True Then
                    Dim ObjOceanVessel As CrystalDecisions.CrystalReports.Engine.TextObject
                    ObjOceanVessel = RpDoc1.ReportDefinition.ReportObjects("OceanVesselName")
                    ObjOceanVessel.Text = oTableBillOfLading.Rows(0)("Vessel").ToString
                    Dim ObjPreVoy As CrystalDecisions.CrystalReports.Engine.TextObject
                    ObjPreVoy = RpDoc1.ReportDefinition.ReportObjects("VoyNo")
                    ObjPreVoy.Text = oTableBillOfLading.Rows(0)("VoyAge").ToString
                Else
                    Dim ObjPreVesel As CrystalDecisions.CrystalReports.Engine.TextObject
                    ObjPreVesel = RpDoc1.ReportDefinition.ReportObjects("Pre_Vessel")
                    ObjPreVesel.Text = oTableBillOfLading.Rows(0)("Vessel").ToString

                    Dim ObjPreVoy As CrystalDecisions.CrystalReports.Engine.TextObject
                    ObjPreVoy = RpDoc1.ReportDefinition.ReportObjects("Pre_VoyNo")
                    ObjPreVoy.Text = oTableBillOfLading.Rows(0)("VoyAge").ToString
                End If
                'Total 1 container
                Dim objCBMpackages As CrystalDecisions.CrystalReports.Engine.TextObject
                objCBMpackages = RpDoc1.ReportDefinition.ReportObjects("totalcontainer")
                objCBMpackages.Text = oTableBillOfLading.Rows(0)("saycontainer").ToString

                Dim txtsuresult As CrystalDecisions.CrystalReports.Engine.TextObject
                txtsuresult = RpDoc1.ReportDefinition.ReportObjects("txtsur")
                ' The txtsur field shows whatever text the bill type combo box holds when the
                ' report is built, not a value from the database.
                txtsuresult.Text = cboBillType.Text


                'Movement
                'Place of Receipt
                Dim objPlaceOfReceipt As CrystalDecisions.CrystalReports.Engine.TextObject
                objPlaceOfReceipt = RpDoc1.ReportDefinition.ReportObjects("PlaceOfReceipt")
                objPlaceOfReceipt.Text = oTableBillOfLading.Rows(0)("POr").ToString
                'Port of Loading
                Dim objPortOfLoading As CrystalDecisions.CrystalReports.Engine.TextObject
                objPortOfLoading = RpDoc1.ReportDefinition.ReportObjects("PortOfLoading")
                objPortOfLoading.Text = oTableBillOfLading.Rows(0)("POL").ToString
                'Port ofDischarge
                Dim objPortOfDischarge As CrystalDecisions.CrystalReports.Engine.TextObject
                objPortOfDischarge = RpDoc1.ReportDefinition.ReportObjects("PortOfDischarge")
                objPortOfDischarge.Text = oTableBillOfLading.Rows(0)("POD").ToString
                'Place Of Delivery
                Dim objPlaceOfDelivery As CrystalDecisions.CrystalReports.Engine.TextObject
                objPlaceOfDelivery = RpDoc1.ReportDefinition.ReportObjects("PlaceOfDelivery")
                objPlaceOfDelivery.Text = oTableBillOfLading.Rows(0)("DEL").ToString
                'Final Destination
                If chkDest.Checked = True Then
                    ' FinalDestination is filled only when chkDest is ticked.
                    Dim objFinalDestination As CrystalDecisions.CrystalReports.Engine.TextObject
                    objFinalDestination = RpDoc1.ReportDefinition.ReportObjects("FinalDestination")
                    objFinalDestination.Text = oTableBillOfLading.Rows(0)("DEST").ToString
                End If

                'CY/CFS
                Dim objCYFCS As CrystalDecisions.CrystalReports.Engine.TextObject
                objCYFCS = RpDoc1.ReportDefinition.ReportObjects("CY_CFS")
                objCYFCS.Text = oTableBillOfLading.Rows(0)("CY_CFS_ITEM").ToString
                'Agency
                Dim object22 As CrystalDecisions.CrystalReports.Engine.TextObject
                object22 = RpDoc1.ReportDefinition.ReportObjects("agencyname")
                Dim StrAgency As String
                Dim ArrAgency() As String
                Dim strtmp As String = oTableBillOfLading.Rows(0)("agencyname").ToString
                ' The agency text is padded line by line, like the shipper, to Width\10 of the
                ' agencyname object.
                ArrAgency = Split(strtmp, vbCr)
                For i As Integer = 0 To ArrAgency.Length - 1
                    StrAgency &= ArrAgency(i).Replace(vbLf, " ")
                    For j As Integer = ArrAgency(i).Length To object22.Width \ 10
                        StrAgency &= " "
                    Next
                Next
                object22.Text = StrAgency
                'Number of original bills
                Dim objNoFoOrigineBL As CrystalDecisions.CrystalReports.Engine.TextObject
                objNoFoOrigineBL = RpDoc1.ReportDefinition.ReportObjects("NoOfOrigineBL")
                objNoFoOrigineBL.Text = oTableBillOfLading.Rows(0)("numberoforiginal").ToString

                Dim strtmp1 As String
                Dim strmark As String

                ' DESCRIPTION and ShippingMarks each feed two kinds of field. Their padded text
                ' goes to Description1 and ShippingMarks, and the check boxes below can move
                ' either one into the shared attach list field.
                strtmp1 = oTableBillOfLading.Rows(0)("DESCRIPTION").ToString

                strmark = oTableBillOfLading.Rows(0)("ShippingMarks").ToString

                Dim Objdescription1 As CrystalDecisions.CrystalReports.Engine.TextObject
                Objdescription1 = RpDoc1.ReportDefinition.ReportObjects("Description1")

                Dim Arrs() As String = Split(strtmp1, vbCr)

                Dim objmark As CrystalDecisions.CrystalReports.Engine.TextObject
                objmark = RpDoc1.ReportDefinition.ReportObjects("ShippingMarks")

                Dim strtmpMark As String
                Dim Arrs2() As String = Split(strmark, vbCr)
                For i As Integer = 0 To Arrs2.Length - 1
                    strtmpMark &= Arrs2(i).Replace(vbLf, " ")
                    For k As Integer = Arrs2(i).Length To objmark.Width \ 10
                        strtmpMark &= " "
                    Next
                Next
                objmark.Text = strtmpMark

                Dim strtmpDes As String

                ' This padded description keeps any LF characters. It is overwritten inside the
                ' Try below, so the text that stays comes from that block.
                Dim ArrsDes() As String = Split(strtmp1, vbCr)
                For i As Integer = 0 To ArrsDes.Length - 1
                    strtmpDes &= ArrsDes(i)
                    For k As Integer = ArrsDes(i).Length To Objdescription1.Width \ 10
                        strtmpDes &= " "
                    Next
                Next
                Objdescription1.Text = strtmpDes

                ' Errors in this block are swallowed. If txtAttactlist is missing from the layout,
                ' the steps after the failing line are skipped silently and the rest of the report
                ' is still built.
                Try
                    Objdescription1.Text = strtmp1.ToString

                    Dim txtSpace As Object

                    Dim xx As String
                    xx = ""
                    Dim arrs1() As String = Split(strtmp1, vbCr)
                    For i As Integer = 0 To arrs1.Length - 1
                        xx &= arrs1(i).Replace(vbLf, " ")
                        For j As Integer = arrs1(i).Length To Objdescription1.Width \ 10
                            xx &= " "
                        Next
                    Next
                    ' Final Description1 text: LF becomes a space and each line is padded to
                    ' Width\10 of Description1. This replaces both earlier assignments.
                    Objdescription1.Text = xx
                    ' Moving the description to the attach list field hides Description1. If both
                    ' attach boxes are ticked, the shipping marks are written second and replace
                    ' the description in txtAttactlist.
                    If chkAttachDesc.Checked = True Then
                        txtSpace = RpDoc1.ReportDefinition.ReportObjects("txtAttactlist")
                        txtSpace.Text = Objdescription1.Text
                        RpDoc1.ReportDefinition.ReportObjects("description1").ObjectFormat.EnableSuppress = True
                    End If


                    If chkAttachShippingMarks.Checked = True Then
                        txtSpace = RpDoc1.ReportDefinition.ReportObjects("txtAttactlist")
                        txtSpace.Text = objmark.Text
                        RpDoc1.ReportDefinition.ReportObjects("ShippingMarks").ObjectFormat.EnableSuppress = True
                    End If

                Catch ex As Exception
                End Try

            End If

            'Find through detail table
            If oTableCargoInfo.Rows.Count > 0 Then
                Dim strtmp As String = ""
                Dim sokg As Double = 0
                Dim soKhoi As Double = 0
                Dim soKien As Double = 0
                Dim z As Integer = 1
                Dim type1 As String = ""
                Dim seal As String = ""
                Dim sokg1 As String = ""
                Dim sokhoi1 As String = ""
                ' The four inline cargo objects are fetched by name once, as late-bound Objects.
                ' Their Width and Text are then used through late binding.
                Dim objContainerNo As Object = RpDoc1.ReportDefinition.ReportObjects("containerno1")
                Dim objAmount As Object = RpDoc1.ReportDefinition.ReportObjects("amount1")
                Dim objGross As Object = RpDoc1.ReportDefinition.ReportObjects("gross1")
                Dim objMeas As Object = RpDoc1.ReportDefinition.ReportObjects("meas1")
                '============================
                If oTableCargoInfo.Rows.Count > 0 Then
                    For i As Integer = 0 To oTableCargoInfo.Rows.Count - 1
                        ' Each column of the cargo rows grows its own list, one CR-ended line per
                        ' row, and rows with an empty value are skipped. The variable named seal
                        ' collects package counts with their type, not seals.
                        If oTableCargoInfo.Rows(i)("containerno").ToString <> "" Then
                            type1 &= oTableCargoInfo.Rows(i)("containerno").ToString & "/" & oTableCargoInfo.Rows(i)("seal").ToString & "                     " & vbCr
                        End If
                        If oTableCargoInfo.Rows(i)("sokien").ToString <> "" Then
                            seal &= oTableCargoInfo.Rows(i)("sokien").ToString & " " & oTableCargoInfo.Rows(i)("type").ToString & vbCr
                        End If

                        If oTableCargoInfo.Rows(i)("sokg").ToString <> "" Then
                            ' Per-row weights are shown with 2 decimals and volumes with 3. CDbl
                            ' on the same text adds them to the totals, so a non-numeric value
                            ' throws into the outer Catch and closes the form.
                            sokg1 &= FormatNumber(oTableCargoInfo.Rows(i)("sokg").ToString, 2) & " " & "KGS" & vbCr
                            sokg += CDbl(oTableCargoInfo.Rows(i)("sokg").ToString)
                        End If

                        If oTableCargoInfo.Rows(i)("sokhoi").ToString <> "" Then
                            sokhoi1 &= FormatNumber(oTableCargoInfo.Rows(i)("sokhoi").ToString, 3) & " " & "CBM" & vbCr
                            soKhoi += CDbl(oTableCargoInfo.Rows(i)("sokhoi").ToString)
                        End If
                        If oTableCargoInfo.Rows(i)("sokien").ToString <> "" Then
                            soKien += CDbl(oTableCargoInfo.Rows(i)("sokien").ToString)
                        End If
                    Next
                End If


                Dim objContainerNoAtt As Object = RpDoc1.ReportDefinition.ReportObjects("containernoAtt") ' Nam trong cac session cua bill lade
                Dim objAmountAtt As Object = RpDoc1.ReportDefinition.ReportObjects("AmountAtt")
                Dim objGrossAtt As Object = RpDoc1.ReportDefinition.ReportObjects("GrossAtt")
                Dim objMeasAtt As Object = RpDoc1.ReportDefinition.ReportObjects("MeasAtt")

                ' The test here compares FCL with "True" exactly, unlike the UCase test above. FCL
                ' bills get "TOTAL : n CONTAINERS", where n is the row count; all others get only
                ' "TOTAL : ".
                If oTableBillOfLading.Rows(0)("FCL").ToString = "True" Then
                    type1 &= vbCr & "----------------------------" & vbCr
                    type1 &= "TOTAL : " & oTableCargoInfo.Rows.Count.ToString & " CONTAINERS"
                Else
                    type1 &= vbCr & "----------------------------" & vbCr
                    type1 &= "TOTAL : "
                End If


                ' Each block is padded line by line to Width\22 of its inline object, and the same
                ' text goes to both the inline and the attach version. For example, Width 2200
                ' gives 100, so a 12-character line gets 89 spaces.
                Dim ArrContainerType() As String = Split(type1, vbCr)
                For i As Integer = 0 To ArrContainerType.Length - 1
                    strtmp &= ArrContainerType(i).Replace(vbLf, " ")
                    For j As Integer = ArrContainerType(i).Length To objContainerNo.Width \ 22 ' chieu rong cua vungkhung trong report
                        strtmp &= " "
                    Next
                Next
                objContainerNo.Text = strtmp
                objContainerNoAtt.text = strtmp

                strtmp = ""

                seal &= vbCr & "----------------" & vbCr
                ' The package total has 0 decimals and takes its unit type from the first cargo
                ' row only. For example, sums of 10 and 5 with type CTNS give "15 CTNS".
                seal &= FormatNumber(soKien.ToString, 0).ToString & " " & oTableCargoInfo.Rows(0)("type").ToString
                Dim Arrs() As String = Split(seal, vbCr)


                For i As Integer = 0 To Arrs.Length - 1
                    strtmp &= Arrs(i).Replace(vbLf, " ")
                    For j As Integer = Arrs(i).Length To objAmount.Width \ 22 ' chieu rong cua vungkhung trong report
                        strtmp &= " "
                    Next
                Next

                objAmount.Text = strtmp
                objAmountAtt.text = strtmp
                strtmp = ""

                sokg1 &= vbCr & "----------------" & vbCr

                ' The weight total is formatted with two decimals and the volume total with three.
                ' For example, 1200.5 kg becomes "1,200.50 KGS" under a culture that groups
                ' thousands with commas.
                sokg1 &= FormatNumber(sokg.ToString, 2).ToString & " " & "KGS"
                Arrs = Split(sokg1, vbCr)

                For i As Integer = 0 To Arrs.Length - 1
                    strtmp &= Arrs(i).Replace(vbLf, " ")
                    For j As Integer = Arrs(i).Length To objGross.Width \ 22 ' chieu rong cua vungkhung trong report
                        strtmp &= " "
                    Next
                Next

                objGross.Text = strtmp
                objGrossAtt.text = strtmp
                strtmp = ""

                sokhoi1 &= vbCr & "-------------" & vbCr
                sokhoi1 &= FormatNumber(soKhoi.ToString, 3).ToString & " " & "CBM"

                Arrs = Split(sokhoi1, vbCr)

                For i As Integer = 0 To Arrs.Length - 1
                    strtmp &= Arrs(i).Replace(vbLf, " ")
                    For j As Integer = Arrs(i).Length To objMeas.Width \ 22 ' chieu rong cua vungkhung trong report
                        strtmp &= " "
                    Next
                Next

                objMeas.Text = strtmp
                objMeasAtt.text = strtmp

                ' chkContainer chooses which copy of the cargo blocks shows: the Att objects when
                ' ticked, the inline 1-suffixed objects otherwise. The other set is suppressed.
                ' chkViewCBM then decides whether the volume field of the shown set is visible.
                If chkContainer.Checked = True Then

                    RpDoc1.ReportDefinition.ReportObjects("containerno1").ObjectFormat.EnableSuppress = True
                    RpDoc1.ReportDefinition.ReportObjects("amount1").ObjectFormat.EnableSuppress = True
                    RpDoc1.ReportDefinition.ReportObjects("Meas1").ObjectFormat.EnableSuppress = True
                    RpDoc1.ReportDefinition.ReportObjects("gross1").ObjectFormat.EnableSuppress = True
                    RpDoc1.ReportDefinition.ReportObjects("containernoatt").ObjectFormat.EnableSuppress = False
                    RpDoc1.ReportDefinition.ReportObjects("amountatt").ObjectFormat.EnableSuppress = False
                    RpDoc1.ReportDefinition.ReportObjects("grossatt").ObjectFormat.EnableSuppress = False
                    If chkViewCBM.Checked = True Then
                        RpDoc1.ReportDefinition.ReportObjects("Measatt").ObjectFormat.EnableSuppress = False
                    Else
                        RpDoc1.ReportDefinition.ReportObjects("Measatt").ObjectFormat.EnableSuppress = True
                    End If
                Else
                    RpDoc1.ReportDefinition.ReportObjects("Meas1").ObjectFormat.EnableSuppress = False
                    RpDoc1.ReportDefinition.ReportObjects("containerno1").ObjectFormat.EnableSuppress = False
                    RpDoc1.ReportDefinition.ReportObjects("amount1").ObjectFormat.EnableSuppress = False
                    RpDoc1.ReportDefinition.ReportObjects("gross1").ObjectFormat.EnableSuppress = False
                    RpDoc1.ReportDefinition.ReportObjects("Measatt").ObjectFormat.EnableSuppress = True
                    RpDoc1.ReportDefinition.ReportObjects("containernoatt").ObjectFormat.EnableSuppress = True
                    RpDoc1.ReportDefinition.ReportObjects("amountatt").ObjectFormat.EnableSuppress = True
                    RpDoc1.ReportDefinition.ReportObjects("grossatt").ObjectFormat.EnableSuppress = True
                    If chkViewCBM.Checked = True Then
                        RpDoc1.ReportDefinition.ReportObjects("Meas1").ObjectFormat.EnableSuppress = False
                    Else
                        RpDoc1.ReportDefinition.ReportObjects("Meas1").ObjectFormat.EnableSuppress = True
                    End If
                End If

            End If

            If oTableremarks.Rows.Count > 0 Then

            End If

            Try
                ' The attach list text is padded to Width\10 of txtattachlist. This Try swallows
                ' its errors, so a missing object or column leaves the field as it was and the
                ' report is still shown.
                If chkAttachlist.Checked = True Then
                    Dim txtSpace As Object
                    txtSpace = RpDoc1.ReportDefinition.ReportObjects("txtattachlist")
                    txtSpace.Text = oTableBillOfLading.Rows(0)("attachlist").ToString

                    Dim xx As String
                    xx = ""
                    Dim arrs() As String = Split(oTableBillOfLading.Rows(0)("attachlist").ToString, vbCr)
                    For i As Integer = 0 To arrs.Length - 1
                        xx &= arrs(i).Replace(vbLf, " ")
                        For j As Integer = arrs(i).Length To txtSpace.Width \ 10
                            xx &= " "
                        Next
                    Next
                    txtSpace.Text = xx
                End If
            Catch ex As Exception
            End Try

            If chkViewCBM.Checked = False Then
                ' With CBM display off, Meas1 to Meas9 are all suppressed. The name is built from
                ' i+1, so i=0 gives Meas1 and i=8 gives Meas9. This also overrides any earlier
                ' setting for Meas1.
                For i As Integer = 0 To 8
                    RpDoc1.ReportDefinition.ReportObjects("Meas" & i + 1).ObjectFormat.EnableSuppress = True
                Next
            End If
            If chkDraft.Checked = False Then

            End If


            ' The document is handed to the viewer first. Margins and orientation are then set on
            ' the same object and take effect on the refresh below.
            ShowReport(CrystalReportViewer1, RpDoc1)
            'Apply PageMargins          
            If flag = 1 Then
                ' Same margin rule as PRINTREPORT: only flag 1 replaces the layout's margins with
                ' the global values.
                Dim Margins As Object = RpDoc1.PrintOptions.PageMargins
                With Margins
                    .topMargin = gTopM
                    .bottomMargin = gBottomM
                    .leftMargin = gLeftM
                    .rightMargin = gRightM
                End With
                RpDoc1.PrintOptions.ApplyPageMargins(Margins)
            End If
            If My.Forms.frmMain.mnuReportOrientationPortrait.Checked = True Then
                RpDoc1.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
            Else
                RpDoc1.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
            End If
            RpDoc1.Refresh()
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.Show()
        Catch ex As Exception
            ' Any failure that reaches here, such as a missing column, a missing report object or
            ' a non-numeric amount, closes the form and then reports the error.
            Me.Close()
            MsgBox(msgErr(Me, Err.Description, ""))
            Exit Sub
        End Try
    End Sub


    '=================================================================================================='
    Private Sub frmRptArrival_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When frmInBoundRemarks reports more than one bill, the form is hidden, but PrintRpt
        ' still builds the report for the current gOutboundID.
        If My.Forms.frmInBoundRemarks.CountBill > 1 Then
            Me.Hide()
        End If
        ' Loading the form always builds the house bill through PrintRpt. PRINTREPORT runs only
        ' when it is called from outside.
        PrintRpt()



    End Sub

    Private Sub cmdprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub


    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub ComboBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub chkAttachDescription_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


        ' Rebuilds the whole report, rerunning all four queries, so a changed check box is
        ' reflected in a fresh document.
        PrintRpt()
    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        ' Refresh rebuilds the report from the database, picking up edits to the bill and any
        ' change to the check boxes.
        PrintRpt()
    End Sub

    Private Sub cmdRefresh_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click

    End Sub

    Private Sub chkViewCBM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkViewCBM.CheckedChanged

    End Sub
End Class

' Builds a Crystal Reports bill of lading for the Outbound row whose BLOB_ID equals the global
' gOutboundID and shows it in CrystalReportViewer1. Four query methods each bind gOutboundID as
' @OutboundID and load that row into a form-level DataTable. PrintRpt, and in the same way
' PRINTREPORT with other templates, then loads an .rpt file from the startup folder and writes its
' text objects by name from row 0 of those tables, the option check boxes and controls on
' frmInBoundRemarks and frmMain. The queries must run before any field is written, because every
' field read assumes the tables are filled. Errors are routed through msgErr or DisplayMessage
' into message boxes.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
''' <summary>
''' Form that shows the DALBEREN bill of lading for the outbound record gOutboundID. The Load handler
''' builds the report at once, and Refresh rebuilds it from the database using the current state of
''' the option boxes.
''' </summary>
Public Class frmBillDALBEREN
    ''' <summary>
    ''' Vessel and VoyAge are used only inside CheckLCLCargo's filter text, where their single
    ''' quotes are doubled before being placed in SQL literals.
    ''' </summary>
    Private Vessel, VoyAge As String
    ''' <summary>
    ''' The public tables are filled by the Query* methods below and then read by PrintRpt and
    ''' PRINTREPORT. Each DataSet field lives as long as the form and is refilled on every rebuild.
    ''' </summary>
    Public oTableCustomerInfo As DataTable
    Public oTableremarks As DataTable
    Public dsCustomerInfo As New DataSet
    Public oTableBillOfLading As DataTable
    Public dsBillOfLading As New DataSet
    Public oTableCargoInfo As DataTable
    Public dsCargoInfo As New DataSet
    ''' <summary>
    ''' Read by PRINTREPORT to pick a template: 0 gives the delivery-order template and any other
    ''' value gives an arrival template. In both builders, 1 also applies the global margins gTopM,
    ''' gBottomM, gLeftM and gRightM before display.
    ''' </summary>
    Public flag As Integer
    Private oTableCountContainerType As New DataTable

    Private Const strBillOfLadingSelect = "SELECT BillOfLadingIB.BLIB_Id as BillOfLadingId,BillOfLadingIB.BLIB_NO ,  Vessel as OCeanVessel,VoyAge,POR,REF, PoL,DEST,ICDPort, PoD, Del, DESCRIPTIONFORSHIPPER, DESCRIPTIONOFGOODS,MARKS,CY_CFS_ITEM, BL_TYPE "
    Private Const strCargo = "Select Container.CONTAINER_NO,Seal,Container.CTN_SIZE_TYPE,Amount,Kind,RECEIVEDATE,Note,Meas,MeasUnit,GROSSWEIGHT,GROSSUNIT "
    ''' <summary>
    ''' Column list that MakeQueryCustomerInfo extends with FROM and WHERE; PrintRpt and PRINTREPORT
    ''' read these three names from row 0.
    ''' </summary>
    Private Const strCustomerInfo = "Select Shipper,     Consignee,   Notify  "
    Private Function MakeQueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo L0
        MakeQueryCustomerInfo = strCustomerInfo

        MakeQueryCustomerInfo = MakeQueryCustomerInfo & " FROM Outbound "
        MakeQueryCustomerInfo = MakeQueryCustomerInfo & "  "
        MakeQueryCustomerInfo = MakeQueryCustomerInfo & "  "
        MakeQueryCustomerInfo = MakeQueryCustomerInfo & "WHERE "
        ' Continued=1 restricts the result; when the row does not have that flag, the table comes
        ' back empty and both builders skip the shipper, consignee and notify fields.
        MakeQueryCustomerInfo = MakeQueryCustomerInfo & " BLOB_ID= @OutboundID" & " And Continued=1"
        Exit Function
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Function

    ''' <summary>
    ''' Runs the customer query against strconnDG and leaves the result in oTableCustomerInfo.
    ''' PrintRpt and PRINTREPORT call it before reading the party fields.
    ''' </summary>
    Private Sub QueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0
        Dim oConn As New SqlConnection(strconnDG)
        Dim ds As New DataSet
        Dim sSQL As String
        ' Callers in this file pass no argument, so argCriteria is its default "" rather than
        ' Nothing and the Else branch runs; with "" the builder returns its base query unchanged.
        If IsNothing(argCriteria) Then
            sSQL = MakeQueryCustomerInfo()
        Else
            sSQL = MakeQueryCustomerInfo(argCriteria, index)
        End If
        Dim oCommand As New SqlCommand(sSQL, oConn)
        ' Concatenating with "" turns gOutboundID into a string, so the parameter is sent as text
        ' even when the global holds a number.
        oCommand.Parameters.AddWithValue("@OutboundID", gOutboundID & "")
        Dim oAdapter As New SqlDataAdapter(oCommand)
        Me.Cursor = Cursors.WaitCursor
        oConn.Open()
        ' Fill appends to an existing table named BillOfLadingList in dsCustomerInfo, so without
        ' this Clear every Refresh would add another copy of the row and row 0 could be stale. On
        ' the first call the field is still Nothing and the step is skipped.
        If Not IsNothing(oTableCustomerInfo) Then
            oTableCustomerInfo.Clear()
        End If
        oAdapter.Fill(dsCustomerInfo, "BillOfLadingList")
        oConn.Close()
        ' After the first call this is the same table object that was just cleared and refilled,
        ' because the DataSet keeps a single table.
        oTableCustomerInfo = dsCustomerInfo.Tables(0)
        Me.Cursor = Cursors.Default
        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Builds SELECT * for the Outbound row so that every column later read by name (mblmawb,
    ''' FreightAmount, agencyname and others) is present. Unlike the customer query, it has no
    ''' Continued filter.
    ''' </summary>
    Private Function MakeQueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        ' Create select statement to query from table BillOfLading
        On Error GoTo L0
        MakeQueryBillOfLading = " select * from outbound "
        MakeQueryBillOfLading = MakeQueryBillOfLading & " WHERE " & "(BLoB_ID = @OutboundID) "
        MakeQueryBillOfLading = MakeQueryBillOfLading & "  "
        ' VB's And evaluates both sides, but comparing Nothing with "" is False because VB treats
        ' Nothing as an empty string here, so Nothing and "" both leave the base query as it is.
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            ' Calling the builder again with "" yields the base text, to which argCriteria is
            ' appended as given. It must therefore carry its own leading keyword, for example "
            ' AND Continued=1".
            Return MakeQueryBillOfLading("") & argCriteria
        End If
        Exit Function
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Function

    ''' <summary>
    ''' Same pattern as QueryCustomerInfo, but it uses the SELECT * query, keeps dsBillOfLading and
    ''' exposes oTableBillOfLading.
    ''' </summary>
    Private Sub QueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0
        Dim oConn As New SqlConnection(strconnDG)
        Dim ds As New DataSet
        Dim sSQL As String
        If IsNothing(argCriteria) Then
            sSQL = MakeQueryBillOfLading()
        Else
            sSQL = MakeQueryBillOfLading(argCriteria, index)
        End If
        Dim oCommand As New SqlCommand(sSQL, oConn)
        oCommand.Parameters.AddWithValue("@OutboundID", gOutboundID & "")
        Dim oAdapter As New SqlDataAdapter(oCommand)
        Me.Cursor = Cursors.WaitCursor
        oConn.Open()
        If Not IsNothing(oTableBillOfLading) Then
            oTableBillOfLading.Clear()
        End If
        ' The table name is only a key inside dsBillOfLading; each DataSet here holds exactly one
        ' table, which is read back as Tables(0).
        oAdapter.Fill(dsBillOfLading, "BillOfLadingList")
        oConn.Close()
        oTableBillOfLading = dsBillOfLading.Tables(0)
        Me.Cursor = Cursors.Default
        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Same query as MakeQueryBillOfLading. PRINTREPORT treats each returned row as one container,
    ''' while PrintRpt reads the numbered container columns of row 0.
    ''' </summary>
    Private Function MakeQueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo L0
        MakeQueryCargo = " select * from Outbound "
        MakeQueryCargo = MakeQueryCargo & "WHERE " & "(BLOB_ID = @OutboundID) "
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            ' Inside a VB function, the bare name without parentheses is the function's own return
            ' variable, so this returns the base text plus argCriteria, as the recursive form in
            ' MakeQueryBillOfLading does.
            Return MakeQueryCargo & argCriteria
        End If
        Exit Function
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Function

    ''' <summary>
    ''' Fills oTableCargoInfo through dsCargoInfo, with the same Clear-then-Fill step that stops
    ''' rows from piling up across Refreshes.
    ''' </summary>
    Private Sub QueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0
        Dim oConn As New SqlConnection(strconnDG)
        Dim ds As New DataSet
        Dim sSQL As String
        If IsNothing(argCriteria) Then
            sSQL = MakeQueryCargo()
        Else
            sSQL = MakeQueryCargo(argCriteria, index)
        End If
        Dim oCommand As New SqlCommand(sSQL, oConn)
        oCommand.Parameters.AddWithValue("@OutboundID", gOutboundID & "")
        Dim oAdapter As New SqlDataAdapter(oCommand)
        Me.Cursor = Cursors.WaitCursor
        oConn.Open()
        If Not IsNothing(oTableCargoInfo) Then
            oTableCargoInfo.Clear()
        End If
        oAdapter.Fill(dsCargoInfo, "BillOfLadingList")
        oConn.Close()
        oTableCargoInfo = dsCargoInfo.Tables(0)
        Me.Cursor = Cursors.Default
        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Loads the Outbound row with Continued=1 into oTableremarks. PRINTREPORT reads ArrivalDate,
    ''' Demurage and Prepaid_Collect from it; PrintRpt only queries it.
    ''' </summary>
    Private Sub QueryRemark(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0
        Dim oConn As New SqlConnection(strconnDG)
        Dim ds As New DataSet
        Dim sSQL As String
        sSQL = "SELECT * "
        sSQL = sSQL & "FROM Outbound "
        sSQL = sSQL & "WHERE BLOB_id = @OutboundID And Continued=1"
        Dim oCommand As New SqlCommand(sSQL, oConn)
        oCommand.Parameters.AddWithValue("@OutboundID", gOutboundID & "")
        Dim oAdapter As New SqlDataAdapter(oCommand)
        Me.Cursor = Cursors.WaitCursor
        oConn.Open()
        ' Unlike the other three queries, this one fills a new local DataSet each time, so
        ' oTableremarks is replaced by a fresh table. The Clear only empties the previous table
        ' object.
        If Not IsNothing(oTableremarks) Then
            oTableremarks.Clear()
        End If
        oAdapter.Fill(ds, "remarks")
        oConn.Close()
        oTableremarks = ds.Tables(0)
        Me.Cursor = Cursors.Default
        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Public Sub QueryCountContainer()
        Try

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when some container on bill gBillNoInBound, with a CargoIB row that has
    ''' Continued=1, also appears on another bill with Continued=1 for the same Vessel and VoyAge,
    ''' and the bill has no rows in Freight_Charge_IB. PRINTREPORT uses the result to prefix the
    ''' goods description.
    ''' </summary>
    Public Function CheckLCLCargo() As Boolean
        Try
            Dim strSQL As String
            strSQL = "select Top 1 Container_No "
            strSQL = strSQL & " From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strSQL = strSQL & " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID)"
            ' Each value is embedded as a SQL literal with its single quotes doubled, so a name
            ' such as O'Neil becomes O''Neil inside the quotes.
            strSQL = strSQL & " Where Vessel=" & "'" & Replace(Vessel, "'", "''") & "'" & " And VoyAge=" & "'" & Replace(VoyAge, "'", "''") & "' And CargoIB.Continued=1 And BLIB_NO <>'" & Replace(gBillNoInBound, "'", "''") & "'"
            strSQL = strSQL & " And Container_No In "
            strSQL = strSQL & "(Select Container_No From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            ' The IN subquery lists the bill's own active containers, and the outer query looks
            ' for those numbers under any other bill number.
            strSQL = strSQL & " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID) Where BLIB_NO='" & Replace(gBillNoInBound, "'", "''") & "' And CargoIB.continued=1) "
            ' The scalar count must be zero, so any freight-charge row joined to this bill number
            ' makes the whole query return nothing and the function return False.
            strSQL = strSQL & " And (select count(*) from (Freight_Charge_IB LEFT JOIN BillOfLadingIB On Freight_Charge_IB.BLIB_ID=BillOfLadingIB.BLIB_ID) Where BLIB_No='" & Replace(gBillNoInBound, "'", "''") & "')=0"
            Dim TblCountBillNo As New DataTable
            TblCountBillNo = ReadTable(strSQL)
            ' Top 1 means one shared container is enough for True.
            If TblCountBillNo.Rows.Count = 0 Then Return False
            Return True
        Catch ex As Exception
            ' After the message, the function reaches End Function without a Return, so a failed
            ' query yields the Boolean default False.
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Function
    ''' <summary>
    ''' Alternative builder that uses the ReportDeliveryOrderData or ReportArrival templates. It
    ''' refreshes all four tables first, then fills fields by name through late binding on an
    ''' Object-typed document. A lookup of a name the template lacks jumps to L0.
    ''' </summary>
    Public Sub PRINTREPORT()
        On Error GoTo L0
        QueryBillOfLading()
        QueryCargo()
        QueryCustomerInfo()
        QueryRemark()
        Dim rptDoc As Object = New ReportDocument
        Dim RptName As String
        Dim strFileName As String
        ' chkCont is the last row index that prints inline, capped at 19, and numCont counts the
        ' rows beyond it. With 25 rows, chkCont=19 and numCont=5, which triggers the attach list;
        ' with 20 rows, chkCont=19 and numCont=0; with 0 rows, chkCont=-1 and numCont=0.
        Dim chkCont As Integer = IIf(oTableCargoInfo.Rows.Count - 1 > 19, 19, oTableCargoInfo.Rows.Count - 1)
        Dim numCont As Integer = (oTableCargoInfo.Rows.Count - 1) - chkCont
        ' flag=0 always uses ReportDeliveryOrderData, even when there are more than 20 containers.
        ' In that case the attach-list objects below must still exist in that template.
        If flag = 0 Then
            rptDoc = New ReportDocument
            RptName = "ReportDeliveryOrderData"
            strFileName = Application.StartupPath & "\" & RptName & ".rpt"
            If Not IO.File.Exists(strFileName) Then
                DisplayMessage(True, "Không có file Report:" & vbNewLine & strFileName, "", 48)
                Exit Sub
            End If
            rptDoc.Load(strFileName)
        Else
            Dim RptNameCont As String
            ' More than 20 cargo rows switch to ReportArrival20, which must contain the BL_NO1,
            ' ToTalAttachContainer and ContainerAttach objects.
            If numCont > 0 Then
                RptName = "ReportArrival20"

            Else
                RptName = "ReportArrival"
            End If
            RptNameCont = Application.StartupPath & "\" & RptName & ".rpt"
            If Not IO.File.Exists(RptNameCont) Then
                DisplayMessage(True, "Không có file Report:" & vbNewLine & RptNameCont, "", 48)
                Exit Sub
            End If
            rptDoc.Load(RptNameCont)
        End If


        ' -------------------------------------------------
        ' Export data from  temp table on report
        ' -------------------------------------------------
        Dim txtBLNo As TextObject
        ' The bill number comes from the global gBillNoInBound, not from the queried row.
        txtBLNo = rptDoc.ReportDefinition.ReportObjects("BL_NO")
        txtBLNo.Text = gBillNoInBound
        Dim txtShipper, txtConsignee, txtNotify As TextObject
        Dim strShipper, strConsignee, strNotify As String
        If oTableCustomerInfo.Rows.Count > 0 Then
            Dim j As Integer
            ' Each party text has its LF characters removed and is split on CR, and line j goes to
            ' object Shipper_j, Consignee_j or Notify_j. For "A" CR LF "B", Shipper_1 gets A,
            ' Shipper_2 gets B and Shipper_3 to Shipper_6 get "", because ElementAtOrDefault
            ' returns Nothing past the end and & "" turns that into an empty string. Lines after
            ' the sixth are dropped.
            For j = 1 To 6
                strShipper = Split(oTableCustomerInfo.Rows(0)("Shipper").ToString.Replace(vbLf, ""), vbCr).ElementAtOrDefault(j - 1) & ""


                txtShipper = rptDoc.ReportDefinition.ReportObjects("Shipper_" & j)
                txtShipper.Text = strShipper
                strConsignee = Split(oTableCustomerInfo.Rows(0)("Consignee").ToString.Replace(vbLf, ""), vbCr).ElementAtOrDefault(j - 1) & ""
                txtConsignee = rptDoc.ReportDefinition.ReportObjects("Consignee_" & j)
                txtConsignee.Text = strConsignee

                strNotify = Split(oTableCustomerInfo.Rows(0)("Notify").ToString.Replace(vbLf, ""), vbCr).ElementAtOrDefault(j - 1) & ""
                txtNotify = rptDoc.ReportDefinition.ReportObjects("Notify_" & j)
                txtNotify.Text = strNotify
            Next
        End If

        If oTableBillOfLading.Rows.Count > 0 Then
            Dim txtREF, txtSurrender As TextObject
            ' REF and the surrender status are written only for flag=1. The status text is taken
            ' from ComboBox1 on frmInBoundRemarks.
            If flag = 1 Then
                txtREF = rptDoc.ReportDefinition.ReportObjects("REF")
                txtREF.Text = oTableBillOfLading.Rows(0)("REF").ToString
                txtSurrender = rptDoc.ReportDefinition.ReportObjects("TXTSTATUSSEND")
                txtSurrender.Text = frmInBoundRemarks.ComboBox1.Text

            End If
            Dim txtOceanVessel, txtVoyNo, txtPOR, TxtCY_CFS_ITEM As TextObject
            txtOceanVessel = rptDoc.ReportDefinition.ReportObjects("OceanVessel")
            txtOceanVessel.Text = oTableBillOfLading.Rows(0)("OCeanVessel").ToString
            txtVoyNo = rptDoc.ReportDefinition.ReportObjects("VoyNo")
            txtVoyNo.Text = oTableBillOfLading.Rows(0)("VoyAge").ToString
            Dim txtPOL, TxtPOD, TxtDEL, TxtDEST, txticdPort As TextObject
            txtPOR = rptDoc.ReportDefinition.ReportObjects("POR")
            txtPOR.Text = oTableBillOfLading.Rows(0)("POR").ToString
            txtPOL = rptDoc.ReportDefinition.ReportObjects("POL")
            txtPOL.Text = oTableBillOfLading.Rows(0)("POL").ToString
            TxtPOD = rptDoc.ReportDefinition.ReportObjects("POD")
            TxtPOD.Text = oTableBillOfLading.Rows(0)("POD").ToString
            TxtDEL = rptDoc.ReportDefinition.ReportObjects("DEL")
            TxtDEL.Text = oTableBillOfLading.Rows(0)("DEL").ToString
            TxtDEST = rptDoc.ReportDefinition.ReportObjects("DEST")
            TxtDEST.Text = oTableBillOfLading.Rows(0)("DEST").ToString
            TxtCY_CFS_ITEM = rptDoc.ReportDefinition.ReportObjects("CY_CFS")
            TxtCY_CFS_ITEM.Text = oTableBillOfLading.Rows(0)("CY_CFS_ITEM").ToString

            Dim txtshipment As TextObject
            txtshipment = rptDoc.ReportDefinition.ReportObjects("Shipment")
            ' The column is read as "shipemt"; if the table has no column by that name, the
            ' indexer raises an error and PRINTREPORT ends in L0.
            txtshipment.Text = oTableBillOfLading.Rows(0)("shipemt").ToString

            txticdPort = rptDoc.ReportDefinition.ReportObjects("txticdPort")
            txticdPort.Text = oTableBillOfLading.Rows(0)("ICDPort").ToString
            Dim txtShippingMarks, TxtDescriptionOfGoods As TextObject
            txtShippingMarks = rptDoc.ReportDefinition.ReportObjects("Description")

            Dim strArr As String() 'Khai bao mang
            Dim str As String
            ' Splitting on CR alone leaves each following piece starting with LF, which here is
            ' passed through to the report unchanged.
            strArr = Split(oTableBillOfLading.Rows(0)("DESCRIPTIONOFGOODS").ToString, vbCr)
            QueryCountContainer()
            str = ""
            ' A container shared with another bill on the same voyage, with no freight charges
            ' (see CheckLCLCargo), puts "Part Of Containers" plus padding in front of the
            ' description.
            If CheckLCLCargo() = True Then str = " Part Of Containers                                                      "
            For i As Integer = 0 To strArr.Length - 1
                str = str & strArr(i)
                ' Each line is followed by one five-space group per step from its length up to
                ' Width\50. For a width of 5000, Width\50 is 100, so a 30-character line gets 71
                ' groups (355 spaces), while a line of 101 or more characters gets none.
                For j As Integer = strArr(i).Length To (txtShippingMarks.Width \ 50)
                    str = str & "     "
                Next
            Next
            txtShippingMarks.Text = str

        End If

        If oTableCargoInfo.Rows.Count > 0 Then
            Dim txtGross, txtCBM, txtContainer As TextObject
            Dim str, strCBMUnit, strGrossUnit As String
            Dim TotalGross, TotalCBM As Double
            str = ""
            TotalGross = 0
            TotalCBM = 0
            ' Attach-list mode lists every cargo row in ContainerAttach, sets the main Container
            ' field to "Attach List" and still totals gross weight and measurement over all rows.
            If numCont > 0 Then
                Dim strAttach As String
                Dim txtBLNo1, txtTotalAttach, txtContainerAttach As TextObject
                strAttach = ""
                MsgBox("This bill has attach list! ")
                txtBLNo1 = rptDoc.ReportDefinition.ReportObjects("BL_NO1")
                txtBLNo1.Text = gBillNoInBound
                txtTotalAttach = rptDoc.ReportDefinition.ReportObjects("ToTalAttachContainer")
                txtTotalAttach.Text = "Total : " & oTableCargoInfo.Rows.Count & " Containers"
                For i As Integer = 0 To oTableCargoInfo.Rows.Count - 1
                    ' Indexes 0 to 8 print as (01) to (09), giving every number two digits; from
                    ' index 9 onward, numbering continues as (10), (11) and so on.
                    If Not (i > 8) Then
                        strAttach = strAttach & "(0"
                    Else
                        strAttach = strAttach & "("
                    End If
                    strAttach = strAttach & (i + 1) & ")   " & oTableCargoInfo.Rows(i)("Container_No").ToString.Trim
                    strAttach = strAttach & "                  " & oTableCargoInfo.Rows(i)("CTN_SIZE_TYPE").ToString.Trim & "                  "
                    strAttach = strAttach & oTableCargoInfo.Rows(i)("Seal").ToString.Trim & "                                                                "
                    ' Blank values count as 0. IIf evaluates both branches, and the non-blank
                    ' value is added through late-bound conversion, so text that is not numeric
                    ' raises an error into L0. For example, 1200.5 plus a blank plus 800 gives
                    ' 2,000.50.
                    TotalGross = TotalGross + IIf(oTableCargoInfo.Rows(i)("GrossWeight").ToString.Trim.Length > 0, oTableCargoInfo.Rows(i)("GrossWeight"), 0)
                    TotalCBM = TotalCBM + IIf(oTableCargoInfo.Rows(i)("Meas").ToString.Trim.Length > 0, oTableCargoInfo.Rows(i)("Meas"), 0)
                    ' The unit strings are overwritten on every row, so the last row's GrossUnit
                    ' and measUnit label the total.
                    strGrossUnit = oTableCargoInfo.Rows(i)("GrossUnit").ToString
                    strCBMUnit = oTableCargoInfo.Rows(i)("measUnit").ToString
                Next
                txtContainerAttach = rptDoc.ReportDefinition.ReportObjects("ContainerAttach")
                txtContainerAttach.Text = strAttach
                txtContainer = rptDoc.ReportDefinition.ReportObjects("Container")
                txtContainer.Text = "Attach List"
                txtGross = rptDoc.ReportDefinition.ReportObjects("Gross")
                txtGross.Text = FormatNumber(TotalGross, 2) & strGrossUnit
                txtCBM = rptDoc.ReportDefinition.ReportObjects("CBM")
                txtCBM.Text = FormatNumber(TotalCBM, 2) & strCBMUnit
            Else
                ' Here numCont is 0, so chkCont equals Rows.Count-1 and every row prints as
                ' "container /size /seal", each followed by a long run of spaces.
                For i As Integer = 0 To chkCont
                    TotalGross = TotalGross + IIf(oTableCargoInfo.Rows(i)("GrossWeight").ToString.Trim.Length > 0, oTableCargoInfo.Rows(i)("GrossWeight"), 0)
                    TotalCBM = TotalCBM + IIf(oTableCargoInfo.Rows(i)("Meas").ToString.Trim.Length > 0, oTableCargoInfo.Rows(i)("Meas"), 0)
                    str = str & oTableCargoInfo.Rows(i)("CONTAINER_NO").ToString & " /" & oTableCargoInfo.Rows(i)("CTN_SIZE_TYPE").ToString & " /" & oTableCargoInfo.Rows(i)("Seal").ToString
                    strGrossUnit = oTableCargoInfo.Rows(i)("GrossUnit").ToString
                    strCBMUnit = oTableCargoInfo.Rows(i)("measUnit").ToString
                    str = str & "                                                                                                   "
                Next
                txtGross = rptDoc.ReportDefinition.ReportObjects("Gross")
                txtGross.Text = FormatNumber(TotalGross, 2) & strGrossUnit
                txtCBM = rptDoc.ReportDefinition.ReportObjects("CBM")
                txtCBM.Text = FormatNumber(TotalCBM, 2) & strCBMUnit
                txtContainer = rptDoc.ReportDefinition.ReportObjects("Container")
                txtContainer.Text = str
            End If

        End If

        ' The remarks table comes from the Continued=1 query, so these fields stay at their
        ' template text when the row is not continued.
        If oTableremarks.Rows.Count > 0 Then
            ' -------------------------------------------------
            ' Export data from  temp table on report
            ' -------------------------------------------------
            Dim txtArrivalDate, txtDemurage, txtPayment As TextObject
            txtArrivalDate = rptDoc.ReportDefinition.ReportObjects("Arrival")
            ' ArrivalDate is parsed with CDate and turned back into text in the current culture's
            ' short date format; a blank or unparseable value raises an error into L0.
            txtArrivalDate.Text = CStr(CDate(oTableremarks.Rows(0)("ArrivalDate").ToString))
            ' The demurrage date prints only when chkPrint on frmInBoundRemarks is ticked.
            If frmInBoundRemarks.chkPrint.Checked Then
                txtDemurage = rptDoc.ReportDefinition.ReportObjects("Demurage")
                txtDemurage.Text = CStr(CDate(oTableremarks.Rows(0)("Demurage").ToString))
            End If
            txtPayment = rptDoc.ReportDefinition.ReportObjects("Payment")
            txtPayment.Text = oTableremarks.Rows(0)("Prepaid_Collect").ToString
            ' Payment reads as Prepaid_Collect, then "  -  ", then BL_TYPE from the bill table, or
            ' nothing after the dash when that table is empty.
            txtPayment.Text &= "  -  " & IIf(oTableBillOfLading.Rows.Count > 0, oTableBillOfLading.Rows(0)("BL_TYPE").ToString, "")
        End If
        ' The print date comes from frmInBoundRemarks and is split into three objects without zero
        ' padding, so 5 March prints Day=5 and Month=3.
        Dim PrintDate As Date = frmInBoundRemarks.dtpPrintdate.Value
        Dim txtDay, txtMonth, txtYear As TextObject
        txtDay = rptDoc.ReportDefinition.ReportObjects("Day")
        txtDay.Text = CStr(PrintDate.Day)
        txtMonth = rptDoc.ReportDefinition.ReportObjects("Month")
        txtMonth.Text = CStr(PrintDate.Month)
        txtYear = rptDoc.ReportDefinition.ReportObjects("Year")
        txtYear.Text = CStr(PrintDate.Year)

        ' The viewer is bound before margins and orientation are set; both changes act on the same
        ' document object, so the viewer shows them after the Refresh calls below.
        CrystalReportViewer1.ReportSource = rptDoc
        Dim MarginV As Object
        ' PageMargins is a structure, so the copy read here is edited and then passed back through
        ' ApplyPageMargins so that the new values take effect.
        If flag = 1 Then
            MarginV = rptDoc.PrintOptions.PageMargins
            MarginV.topMargin = gTopM
            MarginV.bottomMargin = gBottomM
            MarginV.leftMargin = gLeftM
            MarginV.rightMargin = gRightM
            rptDoc.PrintOptions.ApplyPageMargins(MarginV)
        End If
        ' Orientation follows the portrait menu item on frmMain; any unchecked state gives
        ' landscape.
        If frmMain.mnuReportOrientationPortrait.Checked = True Then
            rptDoc.PrintOptions.PaperOrientation = PaperOrientation.Portrait
        Else
            rptDoc.PrintOptions.PaperOrientation = PaperOrientation.Landscape
        End If

        ' Both the document and the viewer are refreshed so the field texts set above appear on
        ' screen.
        rptDoc.Refresh()

        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.Show()
        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' When frmInBoundRemarks reports more than one bill, the form is hidden, but PrintRpt still
    ''' builds the report into the viewer.
    ''' </summary>
    Private Sub frmRptArrival_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If frmInBoundRemarks.CountBill > 1 Then
            Me.Hide()
        End If

        PrintRpt()
    End Sub

    Private Sub cmdprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ComboBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' Rebuilds the whole report with PrintRpt, so the check box states are read afresh.
    ''' </summary>
    Private Sub chkAttachDescription_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        PrintRpt()
    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub

    ''' <summary>
    ''' Refresh reruns PrintRpt, which re-queries the database and replaces the viewer's document.
    ''' </summary>
    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        PrintRpt()
    End Sub
    ''' <summary>
    ''' Builds the bill from rptDALBEREN.rpt. It re-reads all four tables on every call, so each
    ''' Refresh shows current database values and the current option settings.
    ''' </summary>
    Public Sub PrintRpt()
        ' Any runtime error, including a report object name that the template lacks, jumps to L0,
        ' which closes the form.
        On Error GoTo L0

        ' The four queries must run before the template is filled; each one clears and reloads its
        ' table so row 0 reflects the current database row.
        Me.QueryBillOfLading()
        Me.QueryCargo()
        Me.QueryCustomerInfo()
        Me.QueryRemark()
        ' Every name looked up in ReportObjects below must exist in rptDALBEREN.rpt. A missing one
        ' raises an error that lands in L0 and closes the form.
        Dim rptDoc As New Global.CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim RptName As String
        RptName = "rptDALBEREN"
        Dim strFileName As String = Application.StartupPath & "\" & RptName & ".rpt"

        ' A missing template shows a message and returns without closing the form; the viewer
        ' keeps whatever document it had.
        If Not IO.File.Exists(strFileName) Then
            DisplayMessage(True, "Không có file Report:" & vbNewLine & strFileName, "", 48)
            Exit Sub
        End If
        rptDoc.Load(strFileName)
        'Export data from  temp table on report

        If oTableCustomerInfo.Rows.Count > 0 Then
            'Shipper
            Dim txtShipper As CrystalDecisions.CrystalReports.Engine.TextObject
            txtShipper = CType(rptDoc.ReportDefinition.ReportObjects("shipper_1"), Global.CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim substr As String = ""
            Dim strShipper As String()
            ' Each CR-separated line of Shipper goes into the single object shipper_1. The LF left
            ' at the start of each following line becomes a space, and padding is added so each
            ' original line takes up roughly one row of the object's width.
            strShipper = Split(oTableCustomerInfo.Rows(0)("shipper").ToString, vbCr)
            For i As Integer = 0 To strShipper.Length - 1
                substr = substr & strShipper(i).Replace(vbLf, " ")
                ' The loop runs from the line's length to Width\10, adding one space per step. For
                ' a width of 3000, Width\10 is 300, so a 40-character line gets 261 spaces; a line
                ' longer than 300 characters gets none.
                For j As Integer = strShipper(i).Length To (txtShipper.Width \ 10)
                    substr = substr & " "
                Next
            Next
            txtShipper.Text = substr
            'Consignee
            Dim txtConsignee As CrystalDecisions.CrystalReports.Engine.TextObject
            txtConsignee = CType(rptDoc.ReportDefinition.ReportObjects("Consignee_1"), Global.CrystalDecisions.CrystalReports.Engine.TextObject)
            substr = ""
            Dim strConsignee As String()
            strConsignee = Split(oTableCustomerInfo.Rows(0)("Consignee").ToString, vbCr)
            For i As Integer = 0 To strConsignee.Length - 1
                ' Consignee replaces LF with two spaces, while the padding count is based on the
                ' length before replacement, so each following line ends one character longer than
                ' in the shipper block.
                substr = substr & strConsignee(i).Replace(vbLf, "  ")
                For j As Integer = strConsignee(i).Length To (txtConsignee.Width \ 10)
                    substr = substr & " "
                Next
            Next
            txtConsignee.Text = substr
            'Notify
            Dim txtNotify As CrystalDecisions.CrystalReports.Engine.TextObject
            txtNotify = CType(rptDoc.ReportDefinition.ReportObjects("notify_1"), Global.CrystalDecisions.CrystalReports.Engine.TextObject)
            substr = ""
            Dim strNotify As String()
            strNotify = Split(oTableCustomerInfo.Rows(0)("notify").ToString, vbCr)
            For i As Integer = 0 To strNotify.Length - 1
                substr = substr & strNotify(i).Replace(vbLf, " ")
                For j As Integer = strNotify(i).Length To (txtNotify.Width \ 10)
                    substr = substr & " "
                Next
            Next
            txtNotify.Text = substr
        End If

        If oTableBillOfLading.Rows.Count > 0 Then
            Dim txtBillNo As CrystalDecisions.CrystalReports.Engine.TextObject
            ' The bill number printed here comes from the row's mblmawb column, unlike
            ' PRINTREPORT, which uses gBillNoInBound.
            txtBillNo = CType(rptDoc.ReportDefinition.ReportObjects("billNo"), Global.CrystalDecisions.CrystalReports.Engine.TextObject)
            txtBillNo.Text = oTableBillOfLading.Rows(0)("mblmawb").ToString

            Dim txtPreightdeclaretion, txtPrepaid, txtCollect, txtempty, txtEscription, txtOnboard, txtSayContainer, txtdateissue As TextObject
            Dim ShippingMarks As String
            ' These freight, date and count fields are copied as plain text, with no formatting
            ' applied.
            txtPreightdeclaretion = CType(rptDoc.ReportDefinition.ReportObjects("PreightCharges1"), Global.CrystalDecisions.CrystalReports.Engine.TextObject)

            txtPreightdeclaretion.Text = oTableBillOfLading.Rows(0)("FreightAmount").ToString
            txtPrepaid = CType(rptDoc.ReportDefinition.ReportObjects("prepaid"), Global.CrystalDecisions.CrystalReports.Engine.TextObject)
            txtPrepaid.Text = oTableBillOfLading.Rows(0)("prepaid").ToString
            txtCollect = CType(rptDoc.ReportDefinition.ReportObjects("collect"), Global.CrystalDecisions.CrystalReports.Engine.TextObject)
            txtCollect.Text = oTableBillOfLading.Rows(0)("collect").ToString
            txtOnboard = CType(rptDoc.ReportDefinition.ReportObjects("loaddate"), Global.CrystalDecisions.CrystalReports.Engine.TextObject)
            txtOnboard.Text = oTableBillOfLading.Rows(0)("onboardDate").ToString

            txtSayContainer = CType(rptDoc.ReportDefinition.ReportObjects("totalcontainer"), Global.CrystalDecisions.CrystalReports.Engine.TextObject)
            txtSayContainer.Text = oTableBillOfLading.Rows(0)("saycontainer").ToString
            txtdateissue = CType(rptDoc.ReportDefinition.ReportObjects("dateofissue"), Global.CrystalDecisions.CrystalReports.Engine.TextObject)
            txtdateissue.Text = oTableBillOfLading.Rows(0)("placeanddate").ToString
            Dim txtVessel As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim txtvoyno As CrystalDecisions.CrystalReports.Engine.TextObject


            ' chkMother decides which pair of objects gets the vessel and voyage: OceanVesselName
            ' and VoyNo when ticked, Pre_Vessel and Pre_VoyNo otherwise. The pair not chosen keeps
            ' its template text.
            If chkMother.Checked Then
                txtVessel = CType(rptDoc.ReportDefinition.ReportObjects("OceanVesselName"), Global.CrystalDecisions.CrystalReports.Engine.TextObject)
                txtVessel.Text = oTableBillOfLading.Rows(0)("Vessel").ToString
                txtvoyno = CType(rptDoc.ReportDefinition.ReportObjects("VoyNo"), Global.CrystalDecisions.CrystalReports.Engine.TextObject)

                txtvoyno.Text = oTableBillOfLading.Rows(0)("VoyAge").ToString
            Else
                txtVessel = CType(rptDoc.ReportDefinition.ReportObjects("Pre_Vessel"), Global.CrystalDecisions.CrystalReports.Engine.TextObject)
                txtVessel.Text = oTableBillOfLading.Rows(0)("Vessel").ToString
                txtvoyno = CType(rptDoc.ReportDefinition.ReportObjects("Pre_VoyNo"), Global.CrystalDecisions.CrystalReports.Engine.TextObject)

                txtvoyno.Text = oTableBillOfLading.Rows(0)("VoyAge").ToString
            End If

            Dim txtsur As CrystalDecisions.CrystalReports.Engine.TextObject
            txtsur = CType(rptDoc.ReportDefinition.ReportObjects("txtsur"), Global.CrystalDecisions.CrystalReports.Engine.TextObject)

            ' The bill-type text is taken straight from cboBillType on this form, not from the
            ' database.
            txtsur.Text = cboBillType.Text

            Dim txtPlaceOfReceipt As CrystalDecisions.CrystalReports.Engine.TextObject
            txtPlaceOfReceipt = CType(rptDoc.ReportDefinition.ReportObjects("PlaceOfReceipt"), Global.CrystalDecisions.CrystalReports.Engine.TextObject)

            txtPlaceOfReceipt.Text = oTableBillOfLading.Rows(0)("POr").ToString
            Dim txtPortLoading As CrystalDecisions.CrystalReports.Engine.TextObject
            txtPortLoading = CType(rptDoc.ReportDefinition.ReportObjects("PortOfLoading"), Global.CrystalDecisions.CrystalReports.Engine.TextObject)
            txtPortLoading.Text = oTableBillOfLading.Rows(0)("POL").ToString
            Dim txtPortDis As CrystalDecisions.CrystalReports.Engine.TextObject
            txtPortDis = CType(rptDoc.ReportDefinition.ReportObjects("PortOfDischarge"), Global.CrystalDecisions.CrystalReports.Engine.TextObject)
            txtPortDis.Text = oTableBillOfLading.Rows(0)("POD").ToString
            Dim txtPlaceDel As CrystalDecisions.CrystalReports.Engine.TextObject
            txtPlaceDel = CType(rptDoc.ReportDefinition.ReportObjects("PlaceOfDelivery"), Global.CrystalDecisions.CrystalReports.Engine.TextObject)
            txtPlaceDel.Text = oTableBillOfLading.Rows(0)("DEL").ToString
            ' The final destination prints only when chkDest is ticked; otherwise the object keeps
            ' its template text.
            If chkDest.Checked Then
                Dim txtDest As CrystalDecisions.CrystalReports.Engine.TextObject
                txtDest = CType(rptDoc.ReportDefinition.ReportObjects("FinalDestination"), Global.CrystalDecisions.CrystalReports.Engine.TextObject)
                txtDest.Text = oTableBillOfLading.Rows(0)("DEST").ToString
            End If
            Dim txtCY_CFS As CrystalDecisions.CrystalReports.Engine.TextObject
            txtCY_CFS = CType(rptDoc.ReportDefinition.ReportObjects("CY_CFS"), Global.CrystalDecisions.CrystalReports.Engine.TextObject)
            txtCY_CFS.Text = oTableBillOfLading.Rows(0)("CY_CFS_ITEM").ToString


            Dim txtAgencyName As CrystalDecisions.CrystalReports.Engine.TextObject
            txtAgencyName = CType(rptDoc.ReportDefinition.ReportObjects("agencyname"), Global.CrystalDecisions.CrystalReports.Engine.TextObject)

            Dim substr As String = ""
            Dim str() As String
            ' The agency name uses the same split, LF-to-space and padding scheme as the party
            ' blocks, based on the agencyname object's width.
            str = Split(oTableBillOfLading.Rows(0)("agencyname").ToString, vbCr)
            For i As Integer = 0 To str.Length - 1
                substr = substr & str(i).Replace(vbLf, " ")
                For j As Integer = str(i).Length To (txtAgencyName.Width \ 10)
                    substr = substr & " "
                Next
            Next

            txtAgencyName.Text = substr

            Dim txtnumberoforigianal As CrystalDecisions.CrystalReports.Engine.TextObject
            txtnumberoforigianal = CType(rptDoc.ReportDefinition.ReportObjects("numberoforiginal"), Global.CrystalDecisions.CrystalReports.Engine.TextObject)
            txtnumberoforigianal.Text = oTableBillOfLading.Rows(0)("numberoforiginal").ToString()
            ' chkDraft controls the picture1 overlay: ticked shows it, unticked suppresses it.
            If chkDraft.Checked Then
                rptDoc.ReportDefinition.ReportObjects("picture1").ObjectFormat.EnableSuppress = False
            Else
                rptDoc.ReportDefinition.ReportObjects("picture1").ObjectFormat.EnableSuppress = True
            End If
            Dim str2() As String
            Dim strDescriptionOfGood, strMarks As String
            ' Goods come from the DESCRIPTION column and marks from ShippingMarks; both are split
            ' on CR, and the marks are padded like the party blocks.
            strDescriptionOfGood = oTableBillOfLading.Rows(0)("DESCRIPTION").ToString()
            strMarks = oTableBillOfLading.Rows(0)("ShippingMarks").ToString
            str2 = Split(strDescriptionOfGood, vbCr)
            QueryCountContainer()
            Dim txtDescriptionOfGood, CtxShippingMark As CrystalDecisions.CrystalReports.Engine.TextObject
            txtDescriptionOfGood = CType(rptDoc.ReportDefinition.ReportObjects("Description1"), Global.CrystalDecisions.CrystalReports.Engine.TextObject)
            CtxShippingMark = CType(rptDoc.ReportDefinition.ReportObjects("ShippingMarks"), Global.CrystalDecisions.CrystalReports.Engine.TextObject)
            substr = ""
            Dim str3() As String

            str3 = Split(strMarks, vbCr)
            For i As Integer = 0 To str3.Length - 1
                substr = substr & str3(i).Replace(vbLf, " ")
                For j As Integer = str3(i).Length To (CtxShippingMark.Width \ 10)
                    substr = substr & " "
                Next
            Next
            CtxShippingMark.Text = substr
            Dim substrA As String = ""
            ' Description lines are padded the same way but without replacing LF, so the line
            ' breaks inside the source text stay in the output.
            For j As Integer = 0 To str2.Length - 1
                substrA = substrA & str2(j)
                For i As Integer = str2(j).Length To (txtDescriptionOfGood.Width \ 10)
                    substrA = substrA & " "
                Next
            Next
            txtDescriptionOfGood.Text = substrA

        End If
        'Detail
        If oTableCargoInfo.Rows.Count > 0 Then
            Dim txtSub As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim substr As String = ""
            Dim GrossT As Double = 0
            Dim MeasT As Double = 0
            Dim TotalContainer As Double = 0
            ' i starts at 1 and rises only when a container column is non-empty, so report slots
            ' are filled without gaps.
            Dim i As Integer = 1
            If oTableCargoInfo.Rows.Count > 0 Then
                ' Container data comes from numbered columns of row 0 (containerno1 to
                ' containerno9, with seal, sokien, sokg and sokhoi carrying the same suffix), not
                ' from separate rows, so at most nine containers print. i counts the slots filled
                ' so far and supplies the report object suffix; each block reads the columns of its
                ' own slot.
                If oTableCargoInfo.Rows(0)("containerno1").ToString() <> "" Then
                    ' Worked case: if containerno1 is empty while containerno2 and containerno3
                    ' hold values, i is still 1 when block 2 runs, so container 2 goes to
                    ' containerno1, amount1, gross1 and meas1, and container 3 goes to slot 2.
                    Dim txtContainerNo As Object = rptDoc.ReportDefinition.ReportObjects("containerno" & CStr(i))
                    txtContainerNo.Text = oTableCargoInfo.Rows(0)("containerno" & CStr(i)).ToString() & "    " & oTableCargoInfo.Rows(0)("seal" & CStr(i)).ToString()
                    If oTableCargoInfo.Rows(0)("sokien" & CStr(i)).ToString() <> "" Then
                        Dim txtGross As Object = rptDoc.ReportDefinition.ReportObjects("amount" & CStr(i))
                        txtGross.Text = (oTableCargoInfo.Rows(0)("sokien" & i).ToString()) & " " & oTableCargoInfo.Rows(0)("pkgs").ToString
                    End If
                    If oTableCargoInfo.Rows(0)("sokg" & CStr(i)).ToString() <> "" Then
                        Dim txtGross As Object = rptDoc.ReportDefinition.ReportObjects("gross" & CStr(i))
                        txtGross.Text = oTableCargoInfo.Rows(0)("sokg" & CStr(i)).ToString() & " KGS"
                    End If
                    If oTableCargoInfo.Rows(0)("sokhoi" & CStr(i)).ToString() <> "" Then
                        Dim txtMeas As Object = rptDoc.ReportDefinition.ReportObjects("meas" & CStr(i))
                        txtMeas.Text = oTableCargoInfo.Rows(0)("sokhoi" & CStr(i)).ToString() & " CBM"
                    End If
                    ' TotalContainer sums the sokien values, converted from text to Double; a
                    ' non-numeric value raises an error into L0. For example, sokien1="10" and
                    ' sokien3="5" give 15.
                    If oTableCargoInfo.Rows(0)("sokien" & CStr(i)).ToString() <> "" Then TotalContainer = TotalContainer + (oTableCargoInfo.Rows(0)("sokien" & CStr(i)).ToString())
                    i = i + 1
                End If
                If oTableCargoInfo.Rows(0)("containerno2").ToString() <> "" Then
                    Dim txtContainerNo As Object = rptDoc.ReportDefinition.ReportObjects("containerno" & CStr(i))
                    txtContainerNo.Text = oTableCargoInfo.Rows(0)("containerno2").ToString() & "    " & oTableCargoInfo.Rows(0)("seal2").ToString()
                    If oTableCargoInfo.Rows(0)("sokien2").ToString() <> "" Then
                        Dim txtGross As Object = rptDoc.ReportDefinition.ReportObjects("amount" & CStr(i))
                        txtGross.Text = oTableCargoInfo.Rows(0)("sokien2").ToString() & " " & oTableCargoInfo.Rows(0)("pkgs").ToString
                    End If
                    If oTableCargoInfo.Rows(0)("sokg2").ToString() <> "" Then
                        Dim txtGross As Object = rptDoc.ReportDefinition.ReportObjects("gross" & CStr(i))
                        txtGross.Text = oTableCargoInfo.Rows(0)("sokg2").ToString() & " KGS"
                    End If
                    If oTableCargoInfo.Rows(0)("sokhoi2").ToString() <> "" Then
                        Dim txtMeas As Object = rptDoc.ReportDefinition.ReportObjects("meas" & CStr(i))
                        txtMeas.Text = oTableCargoInfo.Rows(0)("sokhoi2").ToString() & " CBM"
                    End If
                    If oTableCargoInfo.Rows(0)("sokien2").ToString() <> "" Then TotalContainer = TotalContainer + (oTableCargoInfo.Rows(0)("sokien2").ToString())
                    i = i + 1
                End If
                If oTableCargoInfo.Rows(0)("containerno3").ToString() <> "" Then
                    Dim txtContainerNo As Object = rptDoc.ReportDefinition.ReportObjects("containerno" & CStr(i))
                    txtContainerNo.Text = oTableCargoInfo.Rows(0)("containerno3").ToString() & "     " & oTableCargoInfo.Rows(0)("seal3").ToString()
                    If oTableCargoInfo.Rows(0)("sokien3").ToString() <> "" Then
                        Dim txtGross As Object = rptDoc.ReportDefinition.ReportObjects("amount" & CStr(i))
                        txtGross.Text = oTableCargoInfo.Rows(0)("sokien3").ToString() & " " & oTableCargoInfo.Rows(0)("pkgs").ToString
                    End If
                    If oTableCargoInfo.Rows(0)("sokg3").ToString() <> "" Then
                        Dim txtGross As Object = rptDoc.ReportDefinition.ReportObjects("gross" & CStr(i))
                        txtGross.Text = oTableCargoInfo.Rows(0)("sokg3").ToString() & " KGS"
                    End If
                    If oTableCargoInfo.Rows(0)("sokhoi3").ToString() <> "" Then
                        Dim txtMeas As Object = rptDoc.ReportDefinition.ReportObjects("meas" & CStr(i))
                        txtMeas.Text = oTableCargoInfo.Rows(0)("sokhoi3").ToString() & " CBM"
                    End If
                    If oTableCargoInfo.Rows(0)("sokien3").ToString() <> "" Then TotalContainer = TotalContainer + (oTableCargoInfo.Rows(0)("sokien3").ToString())
                    i = i + 1
                End If
                If oTableCargoInfo.Rows(0)("containerno4").ToString() <> "" Then
                    Dim txtContainerNo As Object = rptDoc.ReportDefinition.ReportObjects("containerno" & CStr(i))
                    txtContainerNo.Text = oTableCargoInfo.Rows(0)("containerno4").ToString() & "    " & oTableCargoInfo.Rows(0)("seal4").ToString()
                    If oTableCargoInfo.Rows(0)("sokien4").ToString() <> "" Then
                        Dim txtGross As Object = rptDoc.ReportDefinition.ReportObjects("amount" & CStr(i))
                        txtGross.Text = oTableCargoInfo.Rows(0)("sokien4").ToString() & " " & oTableCargoInfo.Rows(0)("pkgs").ToString
                    End If
                    If oTableCargoInfo.Rows(0)("sokg4").ToString() <> "" Then
                        Dim txtGross As Object = rptDoc.ReportDefinition.ReportObjects("gross" & CStr(i))
                        txtGross.Text = oTableCargoInfo.Rows(0)("sokg4").ToString() & " KGS"
                    End If
                    If oTableCargoInfo.Rows(0)("sokhoi4").ToString() <> "" Then
                        Dim txtMeas As Object = rptDoc.ReportDefinition.ReportObjects("meas" & CStr(i))
                        txtMeas.Text = oTableCargoInfo.Rows(0)("sokhoi4").ToString() & " CBM"
                    End If
                    If oTableCargoInfo.Rows(0)("sokien4").ToString() <> "" Then TotalContainer = TotalContainer + (oTableCargoInfo.Rows(0)("sokien4").ToString())
                    i = i + 1
                End If
                If oTableCargoInfo.Rows(0)("containerno5").ToString() <> "" Then
                    Dim txtContainerNo As Object = rptDoc.ReportDefinition.ReportObjects("containerno" & CStr(i))
                    txtContainerNo.Text = oTableCargoInfo.Rows(0)("containerno5").ToString() & "    " & oTableCargoInfo.Rows(0)("seal5").ToString()
                    If oTableCargoInfo.Rows(0)("sokien5").ToString() <> "" Then
                        Dim txtGross As Object = rptDoc.ReportDefinition.ReportObjects("amount" & CStr(i))
                        txtGross.Text = oTableCargoInfo.Rows(0)("sokien5").ToString() & " " & oTableCargoInfo.Rows(0)("pkgs").ToString
                    End If
                    If oTableCargoInfo.Rows(0)("sokg5").ToString() <> "" Then
                        Dim txtGross As Object = rptDoc.ReportDefinition.ReportObjects("gross" & CStr(i))
                        txtGross.Text = oTableCargoInfo.Rows(0)("sokg5").ToString() & " KGS"
                    End If
                    If oTableCargoInfo.Rows(0)("sokhoi5").ToString() <> "" Then
                        Dim txtMeas As Object = rptDoc.ReportDefinition.ReportObjects("meas" & CStr(i))
                        txtMeas.Text = oTableCargoInfo.Rows(0)("sokhoi5").ToString() & " CBM"
                    End If
                    If oTableCargoInfo.Rows(0)("sokien5").ToString() <> "" Then TotalContainer = TotalContainer + (oTableCargoInfo.Rows(0)("sokien5").ToString())
                    i = i + 1
                End If
                If oTableCargoInfo.Rows(0)("containerno6").ToString() <> "" Then
                    Dim txtContainerNo As Object = rptDoc.ReportDefinition.ReportObjects("containerno" & CStr(i))
                    txtContainerNo.Text = oTableCargoInfo.Rows(0)("containerno6").ToString() & "    " & oTableCargoInfo.Rows(0)("seal6").ToString()
                    If oTableCargoInfo.Rows(0)("sokien6").ToString() <> "" Then
                        Dim txtGross As Object = rptDoc.ReportDefinition.ReportObjects("amount" & CStr(i))
                        txtGross.Text = oTableCargoInfo.Rows(0)("sokien6").ToString() & " " & oTableCargoInfo.Rows(0)("pkgs").ToString
                    End If
                    If oTableCargoInfo.Rows(0)("sokg6").ToString() <> "" Then
                        Dim txtGross As Object = rptDoc.ReportDefinition.ReportObjects("gross" & CStr(i))
                        txtGross.Text = oTableCargoInfo.Rows(0)("sokg6").ToString() & " KGS"
                    End If
                    If oTableCargoInfo.Rows(0)("sokhoi6").ToString() <> "" Then
                        Dim txtMeas As Object = rptDoc.ReportDefinition.ReportObjects("meas" & CStr(i))
                        txtMeas.Text = oTableCargoInfo.Rows(0)("sokhoi6").ToString() & " CBM"
                    End If
                    If oTableCargoInfo.Rows(0)("sokien6").ToString() <> "" Then TotalContainer = TotalContainer + (oTableCargoInfo.Rows(0)("sokien6").ToString())
                    i = i + 1
                End If
                If oTableCargoInfo.Rows(0)("containerno7").ToString() <> "" Then
                    Dim txtContainerNo As Object = rptDoc.ReportDefinition.ReportObjects("containerno" & CStr(i))
                    txtContainerNo.Text = oTableCargoInfo.Rows(0)("containerno7").ToString() & "    " & oTableCargoInfo.Rows(0)("seal7").ToString()
                    If oTableCargoInfo.Rows(0)("sokien7").ToString() <> "" Then
                        Dim txtGross As Object = rptDoc.ReportDefinition.ReportObjects("amount" & CStr(i))
                        txtGross.Text = oTableCargoInfo.Rows(0)("sokien7").ToString() & " " & oTableCargoInfo.Rows(0)("pkgs").ToString
                    End If
                    If oTableCargoInfo.Rows(0)("sokg7").ToString() <> "" Then
                        Dim txtGross As Object = rptDoc.ReportDefinition.ReportObjects("gross" & CStr(i))
                        txtGross.Text = oTableCargoInfo.Rows(0)("sokg7").ToString() & " KGS"
                    End If
                    If oTableCargoInfo.Rows(0)("sokhoi7").ToString() <> "" Then
                        Dim txtMeas As Object = rptDoc.ReportDefinition.ReportObjects("meas" & CStr(i))
                        txtMeas.Text = oTableCargoInfo.Rows(0)("sokhoi7").ToString() & " CBM"
                    End If
                    If oTableCargoInfo.Rows(0)("sokien7").ToString() <> "" Then TotalContainer = TotalContainer + (oTableCargoInfo.Rows(0)("sokien7").ToString())
                    i = i + 1
                End If
                If oTableCargoInfo.Rows(0)("containerno8").ToString() <> "" Then
                    Dim txtContainerNo As Object = rptDoc.ReportDefinition.ReportObjects("containerno" & CStr(i))
                    txtContainerNo.Text = oTableCargoInfo.Rows(0)("containerno8").ToString() & "    " & oTableCargoInfo.Rows(0)("seal8").ToString()
                    If oTableCargoInfo.Rows(0)("sokien8").ToString() <> "" Then
                        Dim txtGross As Object = rptDoc.ReportDefinition.ReportObjects("amount" & CStr(i))
                        txtGross.Text = oTableCargoInfo.Rows(0)("sokien8").ToString() & " " & oTableCargoInfo.Rows(0)("pkgs").ToString
                    End If
                    If oTableCargoInfo.Rows(0)("sokg8").ToString() <> "" Then
                        Dim txtGross As Object = rptDoc.ReportDefinition.ReportObjects("gross" & CStr(i))
                        txtGross.Text = oTableCargoInfo.Rows(0)("sokg8").ToString() & " KGS"
                    End If
                    If oTableCargoInfo.Rows(0)("sokhoi8").ToString() <> "" Then
                        Dim txtMeas As Object = rptDoc.ReportDefinition.ReportObjects("meas" & CStr(i))
                        txtMeas.Text = oTableCargoInfo.Rows(0)("sokhoi8").ToString() & " CBM"
                    End If
                    If oTableCargoInfo.Rows(0)("sokien8").ToString() <> "" Then TotalContainer = TotalContainer + (oTableCargoInfo.Rows(0)("sokien8").ToString())
                    i = i + 1
                End If
                If oTableCargoInfo.Rows(0)("containerno9").ToString() <> "" Then
                    Dim txtContainerNo As Object = rptDoc.ReportDefinition.ReportObjects("containerno" & CStr(i))
                    txtContainerNo.Text = oTableCargoInfo.Rows(0)("containerno9").ToString() & "    " & oTableCargoInfo.Rows(0)("seal9").ToString()
                    If oTableCargoInfo.Rows(0)("sokien9").ToString() <> "" Then
                        Dim txtGross As Object = rptDoc.ReportDefinition.ReportObjects("amount" & CStr(i))
                        txtGross.Text = oTableCargoInfo.Rows(0)("sokien9").ToString() & " " & oTableCargoInfo.Rows(0)("pkgs").ToString
                    End If
                    If oTableCargoInfo.Rows(0)("sokg9").ToString() <> "" Then
                        Dim txtGross As Object = rptDoc.ReportDefinition.ReportObjects("gross" & CStr(i))
                        txtGross.Text = oTableCargoInfo.Rows(0)("sokg9").ToString() & " KGS"
                    End If
                    If oTableCargoInfo.Rows(0)("sokhoi9").ToString() <> "" Then
                        Dim txtMeas As Object = rptDoc.ReportDefinition.ReportObjects("meas" & CStr(i))
                        txtMeas.Text = oTableCargoInfo.Rows(0)("sokhoi9").ToString() & " CBM"
                    End If
                    If oTableCargoInfo.Rows(0)("sokien9").ToString() <> "" Then TotalContainer = TotalContainer + (oTableCargoInfo.Rows(0)("sokien9").ToString())
                    i = i + 1
                End If
                ' totalp shows the summed sokien value followed by the pkgs column from row 0, for
                ' example "15 CARTONS".
                Dim TotalP As Object = rptDoc.ReportDefinition.ReportObjects("totalp")
                TotalP.Text = TotalContainer.ToString() & " " & oTableCargoInfo.Rows(0)("pkgs").ToString()
            End If

        End If
        If oTableremarks.Rows.Count > 0 Then

        End If


        ' With chkViewCBM unticked, all nine objects Meas1 to Meas9 are suppressed, whether or not
        ' a slot was filled.
        If chkViewCBM.Checked = False Then
            For chkMea As Integer = 0 To 8
                rptDoc.ReportDefinition.ReportObjects("Meas" & (chkMea + 1)).ObjectFormat.EnableSuppress = True

            Next
        End If
        ' Every rebuild creates a new ReportDocument. The old one is detached from the viewer
        ' first and then closed and disposed, so repeated Refreshes do not keep loaded documents
        ' open and the viewer never points at a disposed one.
        Dim oldDoc As Object = CrystalReportViewer1.ReportSource
        CrystalReportViewer1.ReportSource = rptDoc
        If TypeOf oldDoc Is ReportDocument Then
            CType(oldDoc, ReportDocument).Close()
            CType(oldDoc, ReportDocument).Dispose()
        End If
        Dim MarginV As Object
        ' Margins are applied only when flag is 1, using the same read, edit and apply sequence as
        ' PRINTREPORT.
        If flag = 1 Then
            MarginV = rptDoc.PrintOptions.PageMargins
            MarginV.topMargin = gTopM
            MarginV.bottomMargin = gBottomM
            MarginV.leftMargin = gLeftM
            MarginV.rightMargin = gRightM
            rptDoc.PrintOptions.ApplyPageMargins(CType(MarginV, PageMargins))
        End If
        If frmMain.mnuReportOrientationPortrait.Checked = True Then
            rptDoc.PrintOptions.PaperOrientation = PaperOrientation.Portrait
        Else
            rptDoc.PrintOptions.PaperOrientation = PaperOrientation.Landscape
        End If

        ' The document is refreshed after the margins and orientation are set, and the viewer
        ' after that, so the display reflects the final settings.
        rptDoc.Refresh()

        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.Show()
        Exit Sub
L0:
        ' The form is closed before the error text is shown, so after any failure the user sees
        ' only the message.
        Me.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub cmdRefresh_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click

    End Sub
End Class

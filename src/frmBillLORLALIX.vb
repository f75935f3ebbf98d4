' Builds and shows Crystal Reports documents for the outbound record whose BLOB_ID equals the
' global gOutboundID. Four query routines each fill a form-level table from that record: the bill
' data, the cargo, the Continued=1 party row and the Continued=1 remark row. Both report builders
' run all four before they touch a layout. PrintRpt runs on form load and on refresh, and writes
' row 0's fields into named text objects of rptLORLALIX. PRINTREPORT does the same for layouts
' chosen by flag and by cargo row count. Both finish the same way: page margins when flag is 1,
' orientation from the main form's menu, then CrystalReportViewer1 shows the result.
Imports System.Data.SqlClient
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
''' <summary>
''' The query results are public tables, so they stay readable after a query routine returns. Each
''' routine points its table field at the table it just filled, and both builders read from those
''' fields.
''' </summary>
Public Class frmBillLORLALIX
    ''' <summary>
    ''' Vessel and VoyAge are quoted into the CheckLCLCargo query, so that only bills on the same
    ''' vessel and voyage are matched.
    ''' </summary>
    Dim Vessel As String
    Dim VoyAge As String
    ''' <summary>
    ''' After QueryCustomerInfo this points at table 0 of dsCustomerInfo. Only row 0's Shipper,
    ''' Consignee and Notify columns are read from it.
    ''' </summary>
    Public oTableCustomerInfo As DataTable
    ''' <summary>
    ''' QueryRemark replaces this on every call with the table of a new DataSet. Row 0 supplies the
    ''' arrival, demurrage and payment text in PRINTREPORT.
    ''' </summary>
    Public oTableremarks As DataTable
    ''' <summary>
    ''' Created once with the form and reused by every QueryCustomerInfo call, which is why its
    ''' table is cleared before each Fill.
    ''' </summary>
    Public dsCustomerInfo As New DataSet
    ''' <summary>
    ''' Row 0 of this table supplies the vessel, voyage, ports, descriptions, charges and dates that
    ''' both builders print.
    ''' </summary>
    Public oTableBillOfLading As DataTable
    Public dsBillOfLading As New DataSet
    ''' <summary>
    ''' PRINTREPORT treats each row of this table as one container. PrintRpt reads only row 0 and
    ''' its numbered slot columns.
    ''' </summary>
    Public oTableCargoInfo As DataTable
    Public dsCargoInfo As New DataSet
    ''' <summary>
    ''' A value of 0 makes PRINTREPORT load ReportDeliveryOrderData, and any other value picks an
    ''' arrival layout. A value of exactly 1 also makes both builders apply the global page margins
    ''' and makes PRINTREPORT fill REF and TXTSTATUSSEND.
    ''' </summary>
    Public flag As Integer

    Private oTableCountContainerType As New DataTable

    Private Const strBillOfLadingSelect = "SELECT BillOfLadingIB.BLIB_Id as BillOfLadingId,BillOfLadingIB.BLIB_NO ,  Vessel as OCeanVessel,VoyAge,POR,REF, PoL,DEST,ICDPort, PoD, Del, DESCRIPTIONFORSHIPPER, DESCRIPTIONOFGOODS,MARKS,CY_CFS_ITEM, BL_TYPE "
    Private Const strCargo = "Select Container.CONTAINER_NO,Seal,Container.CTN_SIZE_TYPE,Amount,Kind,RECEIVEDATE,Note,Meas,MeasUnit,GROSSWEIGHT,GROSSUNIT "
    ''' <summary>
    ''' MakeQueryCustomerInfo extends this column list with FROM and WHERE. These three text columns
    ''' are what the builders split into lines.
    ''' </summary>
    Private Const strCustomerInfo = "Select Shipper,     Consignee,   Notify  "

    Private Function MakeQueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo Err_Renamed
        MakeQueryCustomerInfo = strCustomerInfo
        MakeQueryCustomerInfo &= " FROM Outbound "
        MakeQueryCustomerInfo = MakeQueryCustomerInfo & " " & " "
        MakeQueryCustomerInfo = MakeQueryCustomerInfo & " " & " "
        MakeQueryCustomerInfo = MakeQueryCustomerInfo & "WHERE "
        ' Continued=1 limits the result to flagged rows. With no such row the table comes back
        ' empty, and the builders skip every party field.
        MakeQueryCustomerInfo = MakeQueryCustomerInfo & " " & "BLOB_ID= @OutboundID And Continued=1"
        Exit Function

Err_Renamed:
        MsgBox(msgErr(Me, Err.Description))
    End Function

    ''' <summary>
    ''' Runs the party query for gOutboundID and leaves the rows in oTableCustomerInfo. Both
    ''' builders call it before they read that table.
    ''' </summary>
    Private Sub QueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo Err_Renamed
        Dim MyConnection As New SqlConnection(strconnDG)

        Dim DsInbound As DataSet
        Dim strSQL As String

        Dim MyCommand As SqlCommand
        Dim objDtAdap As SqlDataAdapter
        Dim Temp As Integer
        Dim intCount As Integer
        Dim intFrom As Integer
        Dim intTo As Integer

        'Create a adapter for searching info
        DsInbound = New DataSet

        ' Both branches call MakeQueryCustomerInfo. argCriteria is Nothing only when a caller
        ' passes Nothing explicitly, because the optional default is an empty string.
        If IsNothing(argCriteria) Then
            strSQL = MakeQueryCustomerInfo()
        Else
            strSQL = MakeQueryCustomerInfo(argCriteria, index)
        End If

        MyCommand = New SqlCommand(strSQL, MyConnection)
        ' Concatenating with an empty string turns gOutboundID into a string, with Nothing
        ' becoming empty. AddWithValue therefore sends a string parameter whichever type the
        ' global holds.
        MyCommand.Parameters.AddWithValue("@OutboundID", "" & gOutboundID)
        objDtAdap = New SqlDataAdapter(MyCommand)

        Cursor = Cursors.WaitCursor
        ' The connection is opened by hand and closed straight after Fill, so it is held only for
        ' this one read.
        MyConnection.Open()
        ' dsCustomerInfo lives as long as the form, and a Fill into its existing BillOfLadingList
        ' table adds rows to the old ones. Clearing first keeps row 0 on the current record. On
        ' the first call the field is still Nothing and nothing is cleared.
        If Not IsNothing(oTableCustomerInfo) Then oTableCustomerInfo.Clear()
        objDtAdap.Fill(dsCustomerInfo, "BillOfLadingList")
        MyConnection.Close()
        ' Fill creates only BillOfLadingList in this DataSet, so Tables(0) is that table.
        oTableCustomerInfo = dsCustomerInfo.Tables(0)

        Cursor = Cursors.Default
        Exit Sub

Err_Renamed:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    '=========================================================
    Private Function MakeQueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo Err_Renamed
        MakeQueryBillOfLading = " select * from outbound "
        MakeQueryBillOfLading &= " WHERE (BLoB_ID = @OutboundID) "
        MakeQueryBillOfLading &= "  "
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            ' The empty-argument call re-enters this function with the default empty criteria,
            ' which takes the Else branch and returns the base text; argCriteria is then added to
            ' it. Example: criteria "AND Continued=1" gives the base WHERE clause followed by that
            ' condition. The trailing spaces of the base text keep the two apart.
            Return MakeQueryBillOfLading() & argCriteria
        Else
            Return MakeQueryBillOfLading

        End If
' Reached only after an error. The message is shown and the function returns Nothing.
Err_Renamed:
        MsgBox(msgErr(Me, Err.Description))
    End Function

    ''' <summary>
    ''' Follows the same flow as QueryCustomerInfo, but selects all columns and applies no Continued
    ''' filter. The builders read vessel, ports, descriptions and charges from row 0 of the result.
    ''' </summary>
    Private Sub QueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)

        On Error GoTo Err_Renamed
        Dim MyConnection As New SqlConnection(strconnDG)
        Dim DsInbound As DataSet
        Dim strSQL As String

        Dim MyCommand As SqlCommand
        Dim objDtAdap As SqlDataAdapter

        'Create a adapter for searching info
        DsInbound = New DataSet

        If IsNothing(argCriteria) Then
            strSQL = MakeQueryBillOfLading()
        Else
            strSQL = MakeQueryBillOfLading(argCriteria, index)
        End If

        MyCommand = New SqlCommand(strSQL, MyConnection)
        MyCommand.Parameters.AddWithValue("@OutboundID", "" & gOutboundID)
        objDtAdap = New SqlDataAdapter(MyCommand)

        Cursor = Cursors.WaitCursor
        MyConnection.Open()
        ' dsBillOfLading is reused for the life of the form. Clearing its table stops a second
        ' Fill from stacking a new copy of the record under the old one.
        If Not IsNothing(oTableBillOfLading) Then oTableBillOfLading.Clear()
        objDtAdap.Fill(dsBillOfLading, "BillOfLadingList")
        MyConnection.Close()

        ' Row 0 of this table is the record both builders print. When it is empty, both builders
        ' skip their bill sections.
        oTableBillOfLading = dsBillOfLading.Tables(0)

        Cursor = Cursors.Default
        Exit Sub

Err_Renamed:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    '=======================Cargo=================================
    Private Function MakeQueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo Err_Renamed
        MakeQueryCargo = " select * from Outbound "
        MakeQueryCargo = MakeQueryCargo & "WHERE (BLOB_ID = @OutboundID) "
        ' Criteria are appended only when present. The default empty string returns the base text
        ' unchanged.
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            Return MakeQueryCargo & argCriteria
        Else
            Return MakeQueryCargo
        End If


' Reached only after an error. The message is shown and the function returns Nothing.
Err_Renamed:
        MsgBox(msgErr(Me, Err.Description))
    End Function
    ''' <summary>
    ''' Fills oTableCargoInfo for gOutboundID. PRINTREPORT reads its row count to decide between the
    ''' inline container list and the attach list.
    ''' </summary>
    Private Sub QueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo Err_Renamed
        Dim MyConnection As New SqlConnection(strconnDG)
        Dim DsInbound As DataSet
        Dim strSQL As String

        Dim MyCommand As SqlCommand
        Dim objDtAdap As SqlDataAdapter

        'Create a adapter for searching info
        DsInbound = New DataSet

        If IsNothing(argCriteria) Then
            strSQL = MakeQueryCargo()
        Else
            strSQL = MakeQueryCargo(argCriteria, index)
        End If


        MyCommand = New SqlCommand(strSQL, MyConnection)
        MyCommand.Parameters.AddWithValue("@OutboundID", "" & gOutboundID)

        objDtAdap = New SqlDataAdapter(MyCommand)

        Cursor = Cursors.WaitCursor
        MyConnection.Open()
        ' dsCargoInfo lives with the form, so the old rows are cleared before Fill; otherwise the
        ' row count that drives the attach-list decision would grow with every print.
        If Not IsNothing(oTableCargoInfo) Then oTableCargoInfo.Clear()
        objDtAdap.Fill(dsCargoInfo, "BillOfLadingList")
        MyConnection.Close()

        oTableCargoInfo = dsCargoInfo.Tables(0)

        Cursor = Cursors.Default
        Exit Sub

Err_Renamed:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Writes its SQL inline rather than through a builder. The filter matches the party query,
    ''' BLOB_id plus Continued=1, but every column is returned.
    ''' </summary>
    Private Sub QueryRemark(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo Err_Renamed
        Dim MyConnection As New SqlConnection(strconnDG)
        Dim DsInbound As New DataSet
        Dim strSQL As String

        Dim MyCommand As SqlCommand
        Dim objDtAdap As SqlDataAdapter

        strSQL = "SELECT * "
        strSQL = strSQL & "FROM Outbound "
        strSQL = strSQL & "WHERE BLOB_id = @OutboundID And Continued=1"
        MyCommand = New SqlCommand(strSQL, MyConnection)
        MyCommand.Parameters.AddWithValue("@OutboundID", "" & gOutboundID)
        objDtAdap = New SqlDataAdapter(MyCommand)
        Cursor = Cursors.WaitCursor
        MyConnection.Open()
        If Not IsNothing(oTableremarks) Then oTableremarks.Clear()
        ' The table is named remarks inside a DataSet created on this call. It is the only table
        ' there, so Tables(0) below is that table.
        objDtAdap.Fill(DsInbound, "remarks")
        MyConnection.Close()
        oTableremarks = DsInbound.Tables(0)
        Cursor = Cursors.Default
        Exit Sub

Err_Renamed:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Sub QueryCountContainer()
        Try

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when at least one container on the current bill (gBillNoInBound, Continued=1
    ''' cargo) also appears on a different bill with the same Vessel and VoyAge, and the current
    ''' bill has no Freight_Charge_IB rows. PRINTREPORT uses a True result to put a
    ''' part-of-containers note before the goods description.
    ''' </summary>
    Public Function CheckLCLCargo() As Boolean
        Try
            Dim sSQL As String
            Dim oTable As New DataTable
            sSQL = "select Top 1 Container_No "
            sSQL &= " From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            sSQL &= " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID)"
            ' Single quotes in each value are doubled before it is quoted into the SQL, so a value
            ' such as AB'C stays one string literal.
            sSQL &= " Where Vessel='" & Replace(Vessel, "'", "''") & "' And VoyAge='" & Replace(VoyAge, "'", "''") & "' And CargoIB.Continued=1 And BLIB_NO <>'" & Replace(gBillNoInBound, "'", "''") & "'"
            ' The IN subquery lists the container numbers on the current bill. The outer query
            ' looks for those same numbers on the other bills of this vessel and voyage.
            sSQL &= " And Container_No In "
            sSQL &= "(Select Container_No From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            sSQL &= " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID) Where BLIB_NO='" & Replace(gBillNoInBound, "'", "''") & "' And CargoIB.continued=1) "
            ' This count subquery does not depend on the outer row. When the bill has any freight
            ' charge row, the query returns nothing and the result is False.
            sSQL &= " And (select count(*) from (Freight_Charge_IB LEFT JOIN BillOfLadingIB On Freight_Charge_IB.BLIB_ID=BillOfLadingIB.BLIB_ID) Where BLIB_No='" & Replace(gBillNoInBound, "'", "''") & "')=0"
            oTable = ReadTable(sSQL)
            ' Top 1 limits the result to at most one row, so the test only asks whether any match
            ' exists.
            If oTable.Rows.Count = 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            ' After an error the message is shown and the function ends without reaching a Return,
            ' so it gives False.
            DisplayMessage(True, Err.Description)
        End Try
    End Function
    ''' <summary>
    ''' Builds a delivery order or arrival notice. It refreshes all four tables, loads a layout from
    ''' the startup folder and fills text objects from row 0 of each table and from every cargo row,
    ''' then shows the result in the viewer. A missing report object, a missing column or a bad date
    ''' jumps to the handler at the end, which shows the error.
    ''' </summary>
    Sub PRINTREPORT()
        On Error GoTo Err_Renamed
        QueryBillOfLading("", 1, 0)
        QueryCargo("", 1, 0)
        QueryCustomerInfo("", 1, 0)
        QueryRemark("", 1, 0)
        ' Declared as Object, so every member access on the document below is late bound.
        Dim myReportDocument As Object = New CrystalDecisions.CrystalReports.Engine.ReportDocument
        ' Last cargo index that fits inline, capped at 19. With 25 rows it is 19, with 10 rows it
        ' is 9, and with no rows it is -1.
        Dim TotalContainerPerPage As Integer = IIf(oTableCargoInfo.Rows.Count - 1 > 19, 19, oTableCargoInfo.Rows.Count - 1)
        ' Number of rows past index 19. With 25 rows it is 24-19=5, so the attach layout is used.
        ' With 20 rows it is 19-19=0, so all 20 print inline. With 21 rows it is 1.
        Dim TotalContainerAttach As Integer = oTableCargoInfo.Rows.Count - 1 - TotalContainerPerPage
        Dim strReportFileName As String
        Dim myReportFilePath As String, myReportFilePathAttach As String
        Dim rBL_NO As CrystalDecisions.CrystalReports.Engine.TextObject
        If flag = 0 Then
            myReportDocument = New CrystalDecisions.CrystalReports.Engine.ReportDocument
            strReportFileName = "ReportDeliveryOrderData"
            ' Layouts are looked up by file name beside the executable. A missing file shows a
            ' message and ends the routine before anything is shown.
            myReportFilePath = Application.StartupPath & "\" & strReportFileName & ".rpt"
            If System.IO.File.Exists(myReportFilePath) = False Then
                DisplayMessage(True, "Không có file Report:" & vbCrLf & myReportFilePath, "")
                Exit Sub
            End If
            myReportDocument.Load(myReportFilePath)
        Else
            ' The attach-list arrival layout is chosen whenever there are more than twenty cargo
            ' rows. The flag-0 layout is the same for any count, but the cargo section below still
            ' switches on TotalContainerAttach.
            If TotalContainerAttach > 0 Then

                strReportFileName = "ReportArrival20"
            Else
                strReportFileName = "ReportArrival"
            End If
            myReportFilePathAttach = Application.StartupPath & "\" & strReportFileName & ".rpt"
            If System.IO.File.Exists(myReportFilePathAttach) = False Then
                DisplayMessage(True, "Không có file Report:" & vbCrLf & myReportFilePathAttach, "")
                Exit Sub
            End If
            myReportDocument.Load(myReportFilePathAttach)
        End If
        ' Every layout must have a BL_NO text object. It receives the global bill number, not a
        ' table value.
        rBL_NO = myReportDocument.ReportDefinition.ReportObjects("BL_NO")
        rBL_NO.Text = gBillNoInBound
        Dim Cnt As Integer
        Dim tmp As String
        Dim tmpvalue As String
        If (oTableCustomerInfo.Rows.Count > 0) Then
            ' Line Cnt of row 0's Shipper, Consignee and Notify text (blank past its last line)
            ' goes to the text objects Shipper_, Consignee_ and Notify_ numbered Cnt, 1 to 6, which
            ' the layout must have.
            For Cnt = 1 To 6
                ' LF is removed before the split, so CRLF line breaks split cleanly on CR alone.
                tmp = Split(oTableCustomerInfo.Rows(0).Item("Shipper").ToString.Replace(vbLf, ""), vbCr).ElementAtOrDefault(Cnt - 1) & ""
                Dim rShipper As CrystalDecisions.CrystalReports.Engine.TextObject
                rShipper = myReportDocument.ReportDefinition.ReportObjects("Shipper_" & Cnt)
                rShipper.Text = tmp
                tmpvalue = Split(oTableCustomerInfo.Rows(0).Item("Consignee").ToString.Replace(vbLf, ""), vbCr).ElementAtOrDefault(Cnt - 1) & ""
                Dim rConsignee As CrystalDecisions.CrystalReports.Engine.TextObject
                rConsignee = myReportDocument.ReportDefinition.ReportObjects("Consignee_" & Cnt)
                rConsignee.Text = tmpvalue

                Dim tmptemp As String
                tmptemp = Split(oTableCustomerInfo.Rows(0).Item("Notify").ToString.Replace(vbLf, ""), vbCr).ElementAtOrDefault(Cnt - 1) & ""
                Dim rNotify As CrystalDecisions.CrystalReports.Engine.TextObject
                rNotify = myReportDocument.ReportDefinition.ReportObjects("Notify_" & Cnt)
                rNotify.Text = tmptemp
            Next
        End If
        If oTableBillOfLading.Rows.Count > 0 Then
            ' REF and the status text are filled only when flag is 1. TXTSTATUSSEND takes the text
            ' of ComboBox1 on frmInBoundRemarks.
            If flag = 1 Then


                Dim txtrefs As CrystalDecisions.CrystalReports.Engine.TextObject
                txtrefs = myReportDocument.ReportDefinition.ReportObjects("REF")
                txtrefs.Text = oTableBillOfLading.Rows(0).Item("REF").ToString
                Dim txtsc As CrystalDecisions.CrystalReports.Engine.TextObject
                txtsc = myReportDocument.ReportDefinition.ReportObjects("TXTSTATUSSEND")
                txtsc.Text = frmInBoundRemarks.ComboBox1.Text
            End If
            Dim OCeanVessel As CrystalDecisions.CrystalReports.Engine.TextObject
            OCeanVessel = myReportDocument.ReportDefinition.ReportObjects("OceanVessel")
            OCeanVessel.Text = oTableBillOfLading.Rows(0).Item("OCeanVessel").ToString

            Dim VoyNo As CrystalDecisions.CrystalReports.Engine.TextObject
            VoyNo = myReportDocument.ReportDefinition.ReportObjects("VoyNo")
            VoyNo.Text = oTableBillOfLading.Rows(0).Item("VoyAge").ToString

            Dim POR As CrystalDecisions.CrystalReports.Engine.TextObject
            POR = myReportDocument.ReportDefinition.ReportObjects("POR")
            POR.Text = oTableBillOfLading.Rows(0).Item("POR").ToString

            Dim POL As CrystalDecisions.CrystalReports.Engine.TextObject
            POL = myReportDocument.ReportDefinition.ReportObjects("POL")
            POL.Text = oTableBillOfLading.Rows(0).Item("POL").ToString

            Dim POD As CrystalDecisions.CrystalReports.Engine.TextObject
            POD = myReportDocument.ReportDefinition.ReportObjects("POD")
            POD.Text = oTableBillOfLading.Rows(0).Item("POD").ToString

            Dim DEL As CrystalDecisions.CrystalReports.Engine.TextObject
            DEL = myReportDocument.ReportDefinition.ReportObjects("DEL")
            DEL.Text = oTableBillOfLading.Rows(0).Item("DEL").ToString

            Dim DEst As CrystalDecisions.CrystalReports.Engine.TextObject
            DEst = myReportDocument.ReportDefinition.ReportObjects("DEST")
            DEst.Text = oTableBillOfLading.Rows(0).Item("DEST").ToString

            Dim cyctfs As CrystalDecisions.CrystalReports.Engine.TextObject
            cyctfs = myReportDocument.ReportDefinition.ReportObjects("CY_CFS")
            cyctfs.Text = oTableBillOfLading.Rows(0).Item("CY_CFS_ITEM").ToString


            Dim txtShip As CrystalDecisions.CrystalReports.Engine.TextObject
            txtShip = myReportDocument.ReportDefinition.ReportObjects("Shipment")
            txtShip.Text = oTableBillOfLading.Rows(0).Item("shipemt").ToString

            Dim txticd As CrystalDecisions.CrystalReports.Engine.TextObject
            txticd = myReportDocument.ReportDefinition.ReportObjects("txticdPort")
            txticd.Text = oTableBillOfLading.Rows(0).Item("ICDPort").ToString
            Dim Description As CrystalDecisions.CrystalReports.Engine.TextObject

            Description = myReportDocument.ReportDefinition.ReportObjects("Description")
            Dim TMPDATA As String = oTableBillOfLading.Rows(0).Item("DESCRIPTIONOFGOODS").ToString
            ' Splitting on CR drops the CR. Any LF after it stays at the start of the next piece.
            Dim Atmp() As String = Split(TMPDATA, vbCr)
            Dim i As Integer

            Call QueryCountContainer()
            TMPDATA = ""
            ' CheckLCLCargo runs its own query here, so the note depends on the database at print
            ' time. The note carries its own run of trailing spaces before the goods lines follow.
            If CheckLCLCargo() Then
                TMPDATA = " Part Of Containers                                                      "
            End If


            ' Each line is followed by five spaces for each step from its length up to
            ' Description.Width \ 50, so shorter lines get more padding. Example: a width of 5000
            ' gives 100, so a 30-character line gets 71 steps, which is 355 spaces. A line longer
            ' than 100 characters gets none.
            For i = 0 To Atmp.Length - 1
                TMPDATA = TMPDATA & Atmp(i)
                For a = Atmp(i).Length To (Description.Width \ 50)
                    TMPDATA = TMPDATA & "     "
                Next
            Next
            Description.Text = TMPDATA
        End If
        If oTableCargoInfo.Rows.Count > 0 Then
            Dim tmpdesp1 As String = ""
            Dim tmplink As String
            Dim tt1 As String
            Dim tt2 As String
            Dim gros As String
            Dim tmpmeas As Double = 0
            Dim tmpgross As Double = 0
            Dim j As Integer

            ' Attach branch: every container goes into the ContainerAttach list and the main
            ' Container field only points to it.
            If TotalContainerAttach > 0 Then
                tmplink = ""
                ' The user is told with a message box before the layout is filled.
                MsgBox("This bill has attach list! ")
                Dim Qty As CrystalDecisions.CrystalReports.Engine.TextObject
                Qty = myReportDocument.ReportDefinition.ReportObjects("BL_NO1")
                Qty.Text = gBillNoInBound
                Dim Container1 As CrystalDecisions.CrystalReports.Engine.TextObject
                Container1 = myReportDocument.ReportDefinition.ReportObjects("ToTalAttachContainer")
                ' The total counts every cargo row, not only the rows past the inline limit.
                Container1.Text = "Total : " & oTableCargoInfo.Rows.Count & " Containers"
                For j = 0 To oTableCargoInfo.Rows.Count - 1


                    ' Numbers below ten get a leading zero: j=0 gives (01), j=8 gives (09) and j=9
                    ' gives (10).
                    If j <= 8 Then
                        tmplink = tmplink & "(0"
                    Else
                        tmplink = tmplink & "("
                    End If
                    ' Each entry holds the container number, size/type and seal, separated by
                    ' fixed runs of spaces, then a long run of spaces before the next entry.
                    tmplink = tmplink & j + 1 & ")   " & oTableCargoInfo.Rows(j).Item("Container_No").ToString.Trim
                    tmplink = tmplink & "                  " & oTableCargoInfo.Rows(j).Item("CTN_SIZE_TYPE").ToString.Trim & "                  "
                    tmplink = tmplink & oTableCargoInfo.Rows(j).Item("Seal").ToString.Trim & "                                                                "
                    ' IIf evaluates both branches. A blank value adds 0 and anything else adds the
                    ' column value, so 1200.5 and a blank give a total of 1200.5.
                    tmpgross = tmpgross + IIf(oTableCargoInfo.Rows(j).Item("GrossWeight").ToString.Trim.Length > 0, oTableCargoInfo.Rows(j).Item("GrossWeight"), 0)
                    tmpmeas = tmpmeas + IIf(oTableCargoInfo.Rows(j).Item("Meas").ToString.Trim.Length > 0, oTableCargoInfo.Rows(j).Item("Meas"), 0)
                    ' The units are overwritten on every row, so the totals carry the units of the
                    ' last row.
                    tt2 = oTableCargoInfo.Rows(j).Item("GrossUnit").ToString
                    tt1 = oTableCargoInfo.Rows(j).Item("measUnit").ToString
                Next

                Dim rContainer1 As CrystalDecisions.CrystalReports.Engine.TextObject
                rContainer1 = myReportDocument.ReportDefinition.ReportObjects("ContainerAttach")
                rContainer1.Text = tmplink


                Dim Container As CrystalDecisions.CrystalReports.Engine.TextObject
                Container = myReportDocument.ReportDefinition.ReportObjects("Container")
                Container.Text = "Attach List"


                Dim grossa As CrystalDecisions.CrystalReports.Engine.TextObject
                grossa = myReportDocument.ReportDefinition.ReportObjects("Gross")
                ' Two decimal places followed by the unit text. Under a culture with comma
                ' grouping, 12345.6 shows as 12,345.60.
                grossa.Text = FormatNumber(tmpgross, 2) & tt2

                Dim meas As CrystalDecisions.CrystalReports.Engine.TextObject
                meas = myReportDocument.ReportDefinition.ReportObjects("CBM")
                meas.Text = FormatNumber(tmpmeas, 2) & tt1

            Else
                ' Inline path. Indexes 0 through TotalContainerPerPage cover every row, because
                ' this branch runs only when no row is left over for an attachment.
                For j = 0 To TotalContainerPerPage

                    tmpgross = tmpgross + IIf(oTableCargoInfo.Rows(j).Item("GrossWeight").ToString.Trim.Length > 0, oTableCargoInfo.Rows(j).Item("GrossWeight"), 0)
                    tmpmeas = tmpmeas + IIf(oTableCargoInfo.Rows(j).Item("Meas").ToString.Trim.Length > 0, oTableCargoInfo.Rows(j).Item("Meas"), 0)
                    ' Each entry is container number, size/type and seal joined by " /", followed
                    ' by a long run of spaces that separates it from the next entry.
                    tmpdesp1 = tmpdesp1 & oTableCargoInfo.Rows(j).Item("CONTAINER_NO").ToString & " /" & oTableCargoInfo.Rows(j).Item("CTN_SIZE_TYPE").ToString & " /" & oTableCargoInfo.Rows(j).Item("Seal").ToString
                    tmpdesp1 = tmpdesp1 & "                                                                                                   "
                Next
                Dim grossa As CrystalDecisions.CrystalReports.Engine.TextObject
                grossa = myReportDocument.ReportDefinition.ReportObjects("Gross")
                ' tt2 and tt1 are assigned only in the attach branch, so on this path nothing
                ' follows the formatted number.
                grossa.Text = FormatNumber(tmpgross, 2) & tt2

                Dim meas As CrystalDecisions.CrystalReports.Engine.TextObject
                meas = myReportDocument.ReportDefinition.ReportObjects("CBM")
                meas.Text = FormatNumber(tmpmeas, 2) & tt1
                Dim Container As CrystalDecisions.CrystalReports.Engine.TextObject
                Container = myReportDocument.ReportDefinition.ReportObjects("Container")
                Container.Text = tmpdesp1
            End If
        End If
        If oTableremarks.Rows.Count > 0 Then
            Dim Arrival As CrystalDecisions.CrystalReports.Engine.TextObject
            Arrival = myReportDocument.ReportDefinition.ReportObjects("Arrival")
            ' CDate parses the stored text, and assigning the date back to Text turns it into a
            ' string in the current culture's date format. An unparsable value raises an error and
            ' the handler ends the routine.
            Arrival.Text = CDate(oTableremarks.Rows(0).Item("ArrivalDate").ToString)

            ' The demurrage date prints only when chkPrint on frmInBoundRemarks is checked.
            ' Otherwise the layout's own text remains.
            If frmInBoundRemarks.chkPrint.Checked = True Then
                Dim demurage As CrystalDecisions.CrystalReports.Engine.TextObject
                demurage = myReportDocument.ReportDefinition.ReportObjects("Demurage")
                demurage.Text = CDate(oTableremarks.Rows(0).Item("Demurage").ToString)
            End If


            Dim txtpayment As CrystalDecisions.CrystalReports.Engine.TextObject
            txtpayment = myReportDocument.ReportDefinition.ReportObjects("Payment")
            txtpayment.Text = oTableremarks.Rows(0).Item("Prepaid_Collect").ToString
            ' BL_TYPE is added after a dash. The IIf condition picks an empty string when the bill
            ' table has no rows.
            txtpayment.Text &= "  -  " & IIf(oTableBillOfLading.Rows.Count > 0, oTableBillOfLading.Rows(0).Item("BL_TYPE").ToString, "")

        End If
        ' The print date comes from dtpPrintdate on frmInBoundRemarks and is split across three
        ' text objects. Each part is an integer turned into text with no padding, so March prints
        ' as 3.
        Dim DatetTM As DateTime = frmInBoundRemarks.dtpPrintdate.Value
        Dim Day As CrystalDecisions.CrystalReports.Engine.TextObject
        Day = myReportDocument.ReportDefinition.ReportObjects("Day")
        Day.Text = DatetTM.Day

        Dim Month As CrystalDecisions.CrystalReports.Engine.TextObject
        Month = myReportDocument.ReportDefinition.ReportObjects("Month")
        Month.Text = DatetTM.Month

        Dim Year As CrystalDecisions.CrystalReports.Engine.TextObject
        Year = myReportDocument.ReportDefinition.ReportObjects("Year")
        Year.Text = DatetTM.Year

        '--------set report
        CrystalReportViewer1.ReportSource = myReportDocument

        ' Margins come from the globals gTopM, gBottomM, gLeftM and gRightM and are applied only
        ' when flag is 1. Any other value keeps the layout's own margins.
        If flag = 1 Then
            'padding
            Dim myPageMargins As Object
            ' The current margins are read and edited, then ApplyPageMargins writes the edited
            ' values back to the document.
            myPageMargins = myReportDocument.PrintOptions.PageMargins
            myPageMargins.topMargin = gTopM
            myPageMargins.bottomMargin = gBottomM
            myPageMargins.leftMargin = gLeftM
            myPageMargins.rightMargin = gRightM
            myReportDocument.PrintOptions.ApplyPageMargins(myPageMargins)
        End If
        'end padding
        'Orientation

        If frmMain.mnuReportOrientationPortrait.Checked = True Then
            ' Orientation follows the portrait menu item on frmMain. When it is unchecked the
            ' document is set to landscape.
            myReportDocument.PrintOptions.PaperOrientation = PaperOrientation.Portrait
        Else
            myReportDocument.PrintOptions.PaperOrientation = PaperOrientation.Landscape
        End If
        'Orientation
        '-----------------------
        myReportDocument.Refresh()
        ' The document is refreshed first and the viewer after it, so the view is rebuilt from the
        ' texts and print options set above.
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.Show()
        Exit Sub
Err_Renamed:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' This builds the rptLORLALIX layout from four reads of the outbound row selected by
    ''' gOutboundID. Every ReportObjects name used below must exist in that .rpt, or the lookup
    ''' fails and the error handler closes the form.
    ''' </summary>
    Public Sub PrintRpt()
        ' Refreshes the four shared tables before the layout reads them. Each query routine
        ' handles its own errors, so this routine carries on once they return.
        On Error GoTo Err_Renamed
        QueryBillOfLading("", 1, 0)
        QueryCargo("", 1, 0)
        QueryCustomerInfo("", 1, 0)
        QueryRemark("", 1, 0)

        Dim myReportDocument As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        ' The layout name is fixed here. Unlike PRINTREPORT, flag does not choose the layout, and
        ' flag only affects the margins.
        Dim strReportFileName = "rptLORLALIX"
        Dim myReportFilePath As String = Application.StartupPath & "\" & strReportFileName & ".rpt"
        If System.IO.File.Exists(myReportFilePath) = False Then
            DisplayMessage(True, "Không có file Report:" & vbCrLf & myReportFilePath, "")
            Exit Sub
        End If
        myReportDocument.Load(myReportFilePath)
        Dim Cnt As Integer
        If oTableCustomerInfo.Rows.Count > 0 Then
            Dim rShipper As CrystalDecisions.CrystalReports.Engine.TextObject
            ' All shipper lines go into the single object shipper_1, and that object's width sets
            ' the padding below.
            rShipper = myReportDocument.ReportDefinition.ReportObjects("shipper_1")
            Dim TMPDATA, TMPDATA1, TMPDATA2 As String
            Dim Atmp() As String = Split(oTableCustomerInfo.Rows(0).Item("shipper").ToString, vbCr)
            For Cnt = 0 To Atmp.Length - 1

                ' Any LF left after a CR becomes a space. TMPDATA1 starts as Nothing, and
                ' concatenation treats it as an empty string.
                TMPDATA1 = TMPDATA1 & Atmp(Cnt).Replace(vbLf, " ")
                ' Each line gets one space for each step from its length up to Width \ 10.
                ' Example: a width of 2880 gives 288, so a 40-character line gets 249 spaces. A
                ' line longer than 288 characters gets none.
                For z = Atmp(Cnt).Length To rShipper.Width \ 10
                    TMPDATA1 = TMPDATA1 & " "
                Next
            Next
            rShipper.Text = TMPDATA1


            Dim rConsignee As CrystalDecisions.CrystalReports.Engine.TextObject
            rConsignee = myReportDocument.ReportDefinition.ReportObjects("Consignee_1")
            Atmp = Split(oTableCustomerInfo.Rows(0).Item("Consignee").ToString, vbCr)
            For Cnt = 0 To Atmp.Length - 1
                ' Consignee lines turn LF into two spaces, while the shipper and notify lines use
                ' one.
                TMPDATA = TMPDATA & Atmp(Cnt).Replace(vbLf, "  ")
                For z = Atmp(Cnt).Length To rConsignee.Width \ 10
                    TMPDATA = TMPDATA & " "
                Next
            Next
            rConsignee.Text = TMPDATA

            Dim rNotify As CrystalDecisions.CrystalReports.Engine.TextObject
            rNotify = myReportDocument.ReportDefinition.ReportObjects("notify_1")
            Atmp = Split(oTableCustomerInfo.Rows(0).Item("notify").ToString, vbCr)
            For Cnt = 0 To Atmp.Length - 1
                TMPDATA2 = TMPDATA2 & Atmp(Cnt).Replace(vbLf, " ")
                For z = Atmp(Cnt).Length To rNotify.Width \ 10
                    TMPDATA2 = TMPDATA2 & " "
                Next
            Next
            rNotify.Text = TMPDATA2

        End If
        Dim CNT1 As Integer
        If oTableBillOfLading.Rows.Count > 0 Then
            Dim rBillNo As CrystalDecisions.CrystalReports.Engine.TextObject
            rBillNo = myReportDocument.ReportDefinition.ReportObjects("billNo")
            ' The bill number field shows the mblmawb column, not the global bill number that
            ' PRINTREPORT uses.
            rBillNo.Text = oTableBillOfLading.Rows(0).Item("mblmawb").ToString

            Dim txtFCAmout As CrystalDecisions.CrystalReports.Engine.TextObject
            txtFCAmout = myReportDocument.ReportDefinition.ReportObjects("PreightCharges1")
            ' The PreightCharges1 object must exist in the layout under that exact name. It
            ' receives the FreightAmount column as stored, with no number formatting.
            txtFCAmout.Text = oTableBillOfLading.Rows(0).Item("FreightAmount").ToString

            Dim txtp As CrystalDecisions.CrystalReports.Engine.TextObject
            txtp = myReportDocument.ReportDefinition.ReportObjects("prepaid")
            txtp.Text = oTableBillOfLading.Rows(0).Item("prepaid").ToString

            Dim txtcol As CrystalDecisions.CrystalReports.Engine.TextObject
            txtcol = myReportDocument.ReportDefinition.ReportObjects("collect")
            txtcol.Text = oTableBillOfLading.Rows(0).Item("collect").ToString

            Dim loaddate1 As CrystalDecisions.CrystalReports.Engine.TextObject
            loaddate1 = myReportDocument.ReportDefinition.ReportObjects("loaddate")
            loaddate1.Text = oTableBillOfLading.Rows(0).Item("onboardDate").ToString

            Dim dateofissue As CrystalDecisions.CrystalReports.Engine.TextObject
            dateofissue = myReportDocument.ReportDefinition.ReportObjects("dateofissue")
            dateofissue.Text = oTableBillOfLading.Rows(0).Item("placeanddate").ToString

            ' chkMother decides which pair of objects gets the vessel and voyage: OceanVesselName
            ' and VoyNo when checked, Pre_Vessel and Pre_VoyNo otherwise. The pair that is not
            ' chosen keeps the layout's own text.
            If chkMother.Checked Then
                Dim rVessel As CrystalDecisions.CrystalReports.Engine.TextObject
                rVessel = myReportDocument.ReportDefinition.ReportObjects("OceanVesselName")
                rVessel.Text = oTableBillOfLading.Rows(0).Item("Vessel").ToString
                Dim rvoy As CrystalDecisions.CrystalReports.Engine.TextObject
                rvoy = myReportDocument.ReportDefinition.ReportObjects("VoyNo")
                rvoy.Text = oTableBillOfLading.Rows(0).Item("VoyAge").ToString
            Else
                Dim rpreVessel As CrystalDecisions.CrystalReports.Engine.TextObject
                rpreVessel = myReportDocument.ReportDefinition.ReportObjects("Pre_Vessel")
                rpreVessel.Text = oTableBillOfLading.Rows(0).Item("Vessel").ToString
                Dim rpreVoy As CrystalDecisions.CrystalReports.Engine.TextObject
                rpreVoy = myReportDocument.ReportDefinition.ReportObjects("Pre_VoyNo")
                rpreVoy.Text = oTableBillOfLading.Rows(0).Item("VoyAge").ToString
            End If
            Dim rsurecd As CrystalDecisions.CrystalReports.Engine.TextObject
            rsurecd = myReportDocument.ReportDefinition.ReportObjects("txtsur")
            ' txtsur shows the text of cboBillType on this form, not a table value.
            rsurecd.Text = cboBillType.Text

            Dim rport As CrystalDecisions.CrystalReports.Engine.TextObject
            rport = myReportDocument.ReportDefinition.ReportObjects("PlaceOfReceipt")
            rport.Text = oTableBillOfLading.Rows(0).Item("POr").ToString
            Dim rPOL As CrystalDecisions.CrystalReports.Engine.TextObject
            rPOL = myReportDocument.ReportDefinition.ReportObjects("PortOfLoading")
            rPOL.Text = oTableBillOfLading.Rows(0).Item("POL").ToString
            Dim rPOD As CrystalDecisions.CrystalReports.Engine.TextObject
            rPOD = myReportDocument.ReportDefinition.ReportObjects("PortOfDischarge")
            rPOD.Text = oTableBillOfLading.Rows(0).Item("POD").ToString
            Dim rDEL As CrystalDecisions.CrystalReports.Engine.TextObject
            rDEL = myReportDocument.ReportDefinition.ReportObjects("PlaceOfDelivery")
            rDEL.Text = oTableBillOfLading.Rows(0).Item("DEL").ToString
            ' FinalDestination is filled only when chkDest is checked.
            If chkDest.Checked Then
                Dim rdestination As CrystalDecisions.CrystalReports.Engine.TextObject
                rdestination = myReportDocument.ReportDefinition.ReportObjects("FinalDestination")
                rdestination.Text = oTableBillOfLading.Rows(0).Item("DEST").ToString
            End If
            Dim rCY_CFS As CrystalDecisions.CrystalReports.Engine.TextObject
            rCY_CFS = myReportDocument.ReportDefinition.ReportObjects("CY_CFS")
            rCY_CFS.Text = oTableBillOfLading.Rows(0).Item("CY_CFS_ITEM").ToString

            Dim Txtagency As CrystalDecisions.CrystalReports.Engine.TextObject
            Txtagency = myReportDocument.ReportDefinition.ReportObjects("agencyname")
            Dim Atmp() As String = Split(oTableBillOfLading.Rows(0).Item("agencyname").ToString, vbCr)
            Dim TMPDATA3 As String
            ' The agency name is padded with the same Width \ 10 rule as the party blocks, using
            ' this object's own width.
            For k = 0 To Atmp.Length - 1

                TMPDATA3 = TMPDATA3 & Atmp(k).Replace(vbLf, " ")
                For p = Atmp(k).Length To Txtagency.Width \ 10
                    TMPDATA3 = TMPDATA3 & " "
                Next
            Next
            Txtagency.Text = TMPDATA3
            '-------------------draft
            If chkDraft.Checked = True Then
                ' The picture1 object is shown on drafts and suppressed otherwise, so the layout
                ' must contain an object with that name.
                myReportDocument.ReportDefinition.ReportObjects("picture1").ObjectFormat.EnableSuppress = False
            Else
                myReportDocument.ReportDefinition.ReportObjects("picture1").ObjectFormat.EnableSuppress = True
            End If

            ' TMPDATA holds DESCRIPTION and tmpmark holds ShippingMarks. Atmp is split several
            ' times below, and each split replaces the previous one before it is used.
            Dim TMPDATA As String = oTableBillOfLading.Rows(0).Item("DESCRIPTION").ToString
            Dim tmpmark As String = oTableBillOfLading.Rows(0).Item("ShippingMarks").ToString
            Dim TMPMARKS As String
            Dim TMPDESC As String
            Atmp = Split(TMPDATA, vbCr)

            Call QueryCountContainer()

            Dim Description As CrystalDecisions.CrystalReports.Engine.TextObject
            Description = myReportDocument.ReportDefinition.ReportObjects("Description1")

            Dim Marks As CrystalDecisions.CrystalReports.Engine.TextObject
            Marks = myReportDocument.ReportDefinition.ReportObjects("ShippingMarks")

            Atmp = Split(tmpmark, vbCr)
            For k = 0 To Atmp.Length - 1

                ' Marks lines turn LF into a space and are padded to Marks.Width \ 10 in the same
                ' way as the party blocks.
                TMPMARKS = TMPMARKS & Atmp(k).Replace(vbLf, " ")
                For p = Atmp(k).Length To Marks.Width \ 10
                    TMPMARKS = TMPMARKS & " "
                Next
            Next
            Marks.Text = TMPMARKS

            Atmp = Split(TMPDATA, vbCr)
            For i = 0 To Atmp.Length - 1
                TMPDESC = TMPDESC & Atmp(i)
                ' Description lines keep any LF left after the CR, unlike the marks. They are
                ' padded to Description.Width \ 10.
                For a = Atmp(i).Length To (Description.Width \ 10)
                    TMPDESC = TMPDESC & " "
                Next
            Next
            Description.Text = TMPDESC

        End If
        If oTableCargoInfo.Rows.Count > 0 Then

            Dim tmpdesp As String = ""
            Dim Gross As Double = 0
            Dim Mes As Double = 0
            Dim totalpackages As Double = 0
            Dim countindex As Integer = 1

            If oTableCargoInfo.Rows.Count > 0 Then
                ' Up to nine fixed container slots are read from row 0 only. countindex starts at
                ' 1 and rises by one for each slot that is printed. It picks the report objects
                ' (containernoN, amountN, grossN, measN); each block reads the columns of its own
                ' slot.
                If oTableCargoInfo.Rows(0).Item("containerno1").ToString <> "" Then
                    Dim rcontainerno1 As Object
                    rcontainerno1 = myReportDocument.ReportDefinition.ReportObjects("containerno" & countindex)
                    ' For slot 1, countindex is still 1, so reading the columns by countindex
                    ' gives the slot-1 columns.
                    rcontainerno1.Text = oTableCargoInfo.Rows(0).Item("containerno" & countindex).ToString & "    " & oTableCargoInfo.Rows(0).Item("seal" & countindex).ToString

                    ' The package count prints with row 0's pkgs text, so 10 and CTNS give "10
                    ' CTNS".
                    If oTableCargoInfo.Rows(0).Item("sokien" & countindex).ToString <> "" Then
                        Dim ramount1 As Object
                        ramount1 = myReportDocument.ReportDefinition.ReportObjects("amount" & countindex)
                        ramount1.Text = oTableCargoInfo.Rows(0).Item("sokien" & countindex).ToString & " " & oTableCargoInfo.Rows(0).Item("pkgs").ToString
                    End If
                    ' The " KGS" and " CBM" suffixes are fixed text added to the raw column
                    ' values, with no number formatting.
                    If oTableCargoInfo.Rows(0).Item("sokg" & countindex).ToString <> "" Then
                        Dim rgross1 As Object
                        rgross1 = myReportDocument.ReportDefinition.ReportObjects("gross" & countindex)
                        rgross1.Text = oTableCargoInfo.Rows(0).Item("sokg" & countindex).ToString & " KGS"
                    End If
                    If oTableCargoInfo.Rows(0).Item("sokhoi" & countindex).ToString <> "" Then
                        Dim rmeas1 As Object
                        rmeas1 = myReportDocument.ReportDefinition.ReportObjects("meas" & countindex)
                        rmeas1.Text = oTableCargoInfo.Rows(0).Item("sokhoi" & countindex).ToString & " CBM"
                    End If
                    If oTableCargoInfo.Rows(0).Item("sokien" & countindex).ToString <> "" Then
                        ' CDbl needs numeric text. A non-numeric sokien value raises an error, and
                        ' the handler closes the form.
                        totalpackages = totalpackages + CDbl(oTableCargoInfo.Rows(0).Item("sokien" & countindex).ToString)
                    End If
                    countindex = countindex + 1
                End If
                ' Example: with containerno1 blank and containerno2 filled, countindex is still 1
                ' here, so slot 2 fills containerno1, amount1, gross1 and meas1.
                If oTableCargoInfo.Rows(0).Item("containerno2").ToString <> "" Then
                    Dim rcontainerno1 As Object
                    rcontainerno1 = myReportDocument.ReportDefinition.ReportObjects("containerno" & countindex)
                    rcontainerno1.Text = oTableCargoInfo.Rows(0).Item("containerno2").ToString & "    " & oTableCargoInfo.Rows(0).Item("seal2").ToString

                    If oTableCargoInfo.Rows(0).Item("sokien2").ToString <> "" Then
                        Dim ramount1 As Object
                        ramount1 = myReportDocument.ReportDefinition.ReportObjects("amount" & countindex)
                        ramount1.Text = oTableCargoInfo.Rows(0).Item("sokien2").ToString & " " & oTableCargoInfo.Rows(0).Item("pkgs").ToString
                    End If
                    If oTableCargoInfo.Rows(0).Item("sokg2").ToString <> "" Then
                        Dim rgross1 As Object
                        rgross1 = myReportDocument.ReportDefinition.ReportObjects("gross" & countindex)
                        rgross1.Text = oTableCargoInfo.Rows(0).Item("sokg2").ToString & " KGS"
                    End If
                    If oTableCargoInfo.Rows(0).Item("sokhoi2").ToString <> "" Then
                        Dim rmeas1 As Object
                        rmeas1 = myReportDocument.ReportDefinition.ReportObjects("meas" & countindex)
                        rmeas1.Text = oTableCargoInfo.Rows(0).Item("sokhoi2").ToString & " CBM"
                    End If
                    If oTableCargoInfo.Rows(0).Item("sokien2").ToString <> "" Then
                        totalpackages = totalpackages + CDbl(oTableCargoInfo.Rows(0).Item("sokien2").ToString)
                    End If
                    countindex = countindex + 1

                End If
                ' Slot 3 puts five spaces before the seal, while the other slots use four.
                If oTableCargoInfo.Rows(0).Item("containerno3").ToString <> "" Then
                    Dim rcontainerno1 As Object
                    rcontainerno1 = myReportDocument.ReportDefinition.ReportObjects("containerno" & countindex)
                    rcontainerno1.Text = oTableCargoInfo.Rows(0).Item("containerno3").ToString & "     " & oTableCargoInfo.Rows(0).Item("seal3").ToString

                    If oTableCargoInfo.Rows(0).Item("sokien3").ToString <> "" Then
                        Dim ramount1 As Object
                        ramount1 = myReportDocument.ReportDefinition.ReportObjects("amount" & countindex)
                        ramount1.Text = oTableCargoInfo.Rows(0).Item("sokien3").ToString & " " & oTableCargoInfo.Rows(0).Item("pkgs").ToString
                    End If
                    If oTableCargoInfo.Rows(0).Item("sokg3").ToString <> "" Then
                        Dim rgross1 As Object
                        rgross1 = myReportDocument.ReportDefinition.ReportObjects("gross" & countindex)
                        rgross1.Text = oTableCargoInfo.Rows(0).Item("sokg3").ToString & " KGS"
                    End If
                    If oTableCargoInfo.Rows(0).Item("sokhoi3").ToString <> "" Then
                        Dim rmeas1 As Object
                        rmeas1 = myReportDocument.ReportDefinition.ReportObjects("meas" & countindex)
                        rmeas1.Text = oTableCargoInfo.Rows(0).Item("sokhoi3").ToString & " CBM"
                    End If
                    If oTableCargoInfo.Rows(0).Item("sokien3").ToString <> "" Then
                        totalpackages = totalpackages + CDbl(oTableCargoInfo.Rows(0).Item("sokien3").ToString)
                    End If
                    countindex = countindex + 1

                End If
                ' From this slot on, the blocks repeat the slot-2 pattern with their own column
                ' numbers. Only the target objects follow countindex.
                If oTableCargoInfo.Rows(0).Item("containerno4").ToString <> "" Then
                    Dim rcontainerno1 As Object
                    rcontainerno1 = myReportDocument.ReportDefinition.ReportObjects("containerno" & countindex)
                    rcontainerno1.Text = oTableCargoInfo.Rows(0).Item("containerno4").ToString & "    " & oTableCargoInfo.Rows(0).Item("seal4").ToString

                    If oTableCargoInfo.Rows(0).Item("sokien4").ToString <> "" Then
                        Dim ramount1 As Object
                        ramount1 = myReportDocument.ReportDefinition.ReportObjects("amount" & countindex)
                        ramount1.Text = oTableCargoInfo.Rows(0).Item("sokien4").ToString & " " & oTableCargoInfo.Rows(0).Item("pkgs").ToString
                    End If
                    If oTableCargoInfo.Rows(0).Item("sokg4").ToString <> "" Then
                        Dim rgross1 As Object
                        rgross1 = myReportDocument.ReportDefinition.ReportObjects("gross" & countindex)
                        rgross1.Text = oTableCargoInfo.Rows(0).Item("sokg4").ToString & " KGS"
                    End If
                    If oTableCargoInfo.Rows(0).Item("sokhoi4").ToString <> "" Then
                        Dim rmeas1 As Object
                        rmeas1 = myReportDocument.ReportDefinition.ReportObjects("meas" & countindex)
                        rmeas1.Text = oTableCargoInfo.Rows(0).Item("sokhoi4").ToString & " CBM"
                    End If
                    If oTableCargoInfo.Rows(0).Item("sokien4").ToString <> "" Then
                        totalpackages = totalpackages + CDbl(oTableCargoInfo.Rows(0).Item("sokien4").ToString)
                    End If
                    countindex = countindex + 1

                End If
                If oTableCargoInfo.Rows(0).Item("containerno5").ToString <> "" Then
                    Dim rcontainerno1 As Object
                    rcontainerno1 = myReportDocument.ReportDefinition.ReportObjects("containerno" & countindex)
                    rcontainerno1.Text = oTableCargoInfo.Rows(0).Item("containerno5").ToString & "    " & oTableCargoInfo.Rows(0).Item("seal5").ToString

                    If oTableCargoInfo.Rows(0).Item("sokien5").ToString <> "" Then
                        Dim ramount1 As Object
                        ramount1 = myReportDocument.ReportDefinition.ReportObjects("amount" & countindex)
                        ramount1.Text = oTableCargoInfo.Rows(0).Item("sokien5").ToString & " " & oTableCargoInfo.Rows(0).Item("pkgs").ToString
                    End If
                    If oTableCargoInfo.Rows(0).Item("sokg5").ToString <> "" Then
                        Dim rgross1 As Object
                        rgross1 = myReportDocument.ReportDefinition.ReportObjects("gross" & countindex)
                        rgross1.Text = oTableCargoInfo.Rows(0).Item("sokg5").ToString & " KGS"
                    End If
                    If oTableCargoInfo.Rows(0).Item("sokhoi5").ToString <> "" Then
                        Dim rmeas1 As Object
                        rmeas1 = myReportDocument.ReportDefinition.ReportObjects("meas" & countindex)
                        rmeas1.Text = oTableCargoInfo.Rows(0).Item("sokhoi5").ToString & " CBM"
                    End If
                    If oTableCargoInfo.Rows(0).Item("sokien5").ToString <> "" Then
                        totalpackages = totalpackages + CDbl(oTableCargoInfo.Rows(0).Item("sokien5").ToString)
                    End If
                    countindex = countindex + 1

                End If
                If oTableCargoInfo.Rows(0).Item("containerno6").ToString <> "" Then
                    Dim rcontainerno1 As Object
                    rcontainerno1 = myReportDocument.ReportDefinition.ReportObjects("containerno" & countindex)
                    rcontainerno1.Text = oTableCargoInfo.Rows(0).Item("containerno6").ToString & "    " & oTableCargoInfo.Rows(0).Item("seal6").ToString

                    If oTableCargoInfo.Rows(0).Item("sokien6").ToString <> "" Then
                        Dim ramount1 As Object
                        ramount1 = myReportDocument.ReportDefinition.ReportObjects("amount" & countindex)
                        ramount1.Text = oTableCargoInfo.Rows(0).Item("sokien6").ToString & " " & oTableCargoInfo.Rows(0).Item("pkgs").ToString
                    End If
                    If oTableCargoInfo.Rows(0).Item("sokg6").ToString <> "" Then
                        Dim rgross1 As Object
                        rgross1 = myReportDocument.ReportDefinition.ReportObjects("gross" & countindex)
                        rgross1.Text = oTableCargoInfo.Rows(0).Item("sokg6").ToString & " KGS"
                    End If
                    If oTableCargoInfo.Rows(0).Item("sokhoi6").ToString <> "" Then
                        Dim rmeas1 As Object
                        rmeas1 = myReportDocument.ReportDefinition.ReportObjects("meas" & countindex)
                        rmeas1.Text = oTableCargoInfo.Rows(0).Item("sokhoi6").ToString & " CBM"
                    End If
                    If oTableCargoInfo.Rows(0).Item("sokien6").ToString <> "" Then
                        totalpackages = totalpackages + CDbl(oTableCargoInfo.Rows(0).Item("sokien6").ToString)
                    End If
                    countindex = countindex + 1

                End If
                If oTableCargoInfo.Rows(0).Item("containerno7").ToString <> "" Then
                    Dim rcontainerno1 As Object
                    rcontainerno1 = myReportDocument.ReportDefinition.ReportObjects("containerno" & countindex)
                    rcontainerno1.Text = oTableCargoInfo.Rows(0).Item("containerno7").ToString & "    " & oTableCargoInfo.Rows(0).Item("seal7").ToString

                    If oTableCargoInfo.Rows(0).Item("sokien7").ToString <> "" Then
                        Dim ramount1 As Object
                        ramount1 = myReportDocument.ReportDefinition.ReportObjects("amount" & countindex)
                        ramount1.Text = oTableCargoInfo.Rows(0).Item("sokien7").ToString & " " & oTableCargoInfo.Rows(0).Item("pkgs").ToString
                    End If
                    If oTableCargoInfo.Rows(0).Item("sokg7").ToString <> "" Then
                        Dim rgross1 As Object
                        rgross1 = myReportDocument.ReportDefinition.ReportObjects("gross" & countindex)
                        rgross1.Text = oTableCargoInfo.Rows(0).Item("sokg7").ToString & " KGS"
                    End If
                    If oTableCargoInfo.Rows(0).Item("sokhoi7").ToString <> "" Then
                        Dim rmeas1 As Object
                        rmeas1 = myReportDocument.ReportDefinition.ReportObjects("meas" & countindex)
                        rmeas1.Text = oTableCargoInfo.Rows(0).Item("sokhoi7").ToString & " CBM"
                    End If
                    If oTableCargoInfo.Rows(0).Item("sokien7").ToString <> "" Then
                        totalpackages = totalpackages + CDbl(oTableCargoInfo.Rows(0).Item("sokien7").ToString)
                    End If
                    countindex = countindex + 1

                End If
                If oTableCargoInfo.Rows(0).Item("containerno8").ToString <> "" Then
                    Dim rcontainerno1 As Object
                    rcontainerno1 = myReportDocument.ReportDefinition.ReportObjects("containerno" & countindex)
                    rcontainerno1.Text = oTableCargoInfo.Rows(0).Item("containerno8").ToString & "    " & oTableCargoInfo.Rows(0).Item("seal8").ToString

                    If oTableCargoInfo.Rows(0).Item("sokien8").ToString <> "" Then
                        Dim ramount1 As Object
                        ramount1 = myReportDocument.ReportDefinition.ReportObjects("amount" & countindex)
                        ramount1.Text = oTableCargoInfo.Rows(0).Item("sokien8").ToString & " " & oTableCargoInfo.Rows(0).Item("pkgs").ToString
                    End If
                    If oTableCargoInfo.Rows(0).Item("sokg8").ToString <> "" Then
                        Dim rgross1 As Object
                        rgross1 = myReportDocument.ReportDefinition.ReportObjects("gross" & countindex)
                        rgross1.Text = oTableCargoInfo.Rows(0).Item("sokg8").ToString & " KGS"
                    End If
                    If oTableCargoInfo.Rows(0).Item("sokhoi8").ToString <> "" Then
                        Dim rmeas1 As Object
                        rmeas1 = myReportDocument.ReportDefinition.ReportObjects("meas" & countindex)
                        rmeas1.Text = oTableCargoInfo.Rows(0).Item("sokhoi8").ToString & " CBM"
                    End If
                    If oTableCargoInfo.Rows(0).Item("sokien8").ToString <> "" Then
                        totalpackages = totalpackages + CDbl(oTableCargoInfo.Rows(0).Item("sokien8").ToString)
                    End If
                    countindex = countindex + 1

                End If
                ' Slot 9 is the last slot read. After this block countindex is one more than the
                ' number of printed slots, and any objects above that keep the layout's text.
                If oTableCargoInfo.Rows(0).Item("containerno9").ToString <> "" Then
                    Dim rcontainerno1 As Object
                    rcontainerno1 = myReportDocument.ReportDefinition.ReportObjects("containerno" & countindex)
                    rcontainerno1.Text = oTableCargoInfo.Rows(0).Item("containerno9").ToString & "    " & oTableCargoInfo.Rows(0).Item("seal9").ToString

                    If oTableCargoInfo.Rows(0).Item("sokien9").ToString <> "" Then
                        Dim ramount1 As Object
                        ramount1 = myReportDocument.ReportDefinition.ReportObjects("amount" & countindex)
                        ramount1.Text = oTableCargoInfo.Rows(0).Item("sokien9").ToString & " " & oTableCargoInfo.Rows(0).Item("pkgs").ToString
                    End If
                    If oTableCargoInfo.Rows(0).Item("sokg9").ToString <> "" Then
                        Dim rgross1 As Object
                        rgross1 = myReportDocument.ReportDefinition.ReportObjects("gross" & countindex)
                        rgross1.Text = oTableCargoInfo.Rows(0).Item("sokg9").ToString & " KGS"
                    End If
                    If oTableCargoInfo.Rows(0).Item("sokhoi9").ToString <> "" Then
                        Dim rmeas1 As Object
                        rmeas1 = myReportDocument.ReportDefinition.ReportObjects("meas" & countindex)
                        rmeas1.Text = oTableCargoInfo.Rows(0).Item("sokhoi9").ToString & " CBM"
                    End If
                    If oTableCargoInfo.Rows(0).Item("sokien9").ToString <> "" Then
                        totalpackages = totalpackages + CDbl(oTableCargoInfo.Rows(0).Item("sokien9").ToString)
                    End If
                    countindex = countindex + 1
                End If
                ' totalp shows the summed package counts of the printed slots with row 0's pkgs
                ' text, so 5 and 7 give "12 CTNS". With no counts it shows 0 and the unit.
                Dim ramount As Object
                ramount = myReportDocument.ReportDefinition.ReportObjects("totalp")
                ramount.Text = totalpackages.ToString & " " & oTableCargoInfo.Rows(0).Item("pkgs").ToString

            End If
        End If

        If oTableremarks.Rows.Count > 0 Then

        End If
        ' With chkViewCBM unchecked, all nine Meas objects are hidden, whether or not a slot
        ' filled them.
        If chkViewCBM.Checked = False Then
            Dim i As Integer
            For i = 0 To 8
                myReportDocument.ReportDefinition.ReportObjects("Meas" & i + 1).ObjectFormat.EnableSuppress = True
            Next
        End If
        '--------set report
        ShowReport(CrystalReportViewer1, myReportDocument)
        ' ShowReport receives the document first. The margins and orientation set afterwards are
        ' followed by the refreshes at the end of the routine.
        If flag = 1 Then
            'padding
            Dim myPageMargins As Object
            myPageMargins = myReportDocument.PrintOptions.PageMargins
            myPageMargins.topMargin = gTopM
            myPageMargins.bottomMargin = gBottomM
            myPageMargins.leftMargin = gLeftM
            myPageMargins.rightMargin = gRightM
            myReportDocument.PrintOptions.ApplyPageMargins(myPageMargins)
        End If
        'end padding
        'Orientation
        If frmMain.mnuReportOrientationPortrait.Checked = True Then
            ' Orientation follows the portrait menu item on frmMain. When it is unchecked the
            ' document is set to landscape.
            myReportDocument.PrintOptions.PaperOrientation = PaperOrientation.Portrait
        Else
            myReportDocument.PrintOptions.PaperOrientation = PaperOrientation.Landscape
        End If
        'Orientation
        '-----------------------
        myReportDocument.Refresh()
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.Show()
        Exit Sub
Err_Renamed:
        ' The form closes before the message box appears, so the error is reported after the
        ' viewer is gone.
        Close()
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Sub frmRptArrival_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When frmInBoundRemarks reports more than one bill, this form is hidden, but the report
        ' is still built by the call below.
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

    Private Sub chkAttachDescription_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Rebuilds the whole report, running all four queries again.
        Call PrintRpt()
    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles CrystalReportViewer1.Load

    End Sub

    ''' <summary>
    ''' This handler and cmdRefresh_Click_1 both handle cmdRefresh.Click, so one click runs both.
    ''' Only this one rebuilds the report, rerunning every query.
    ''' </summary>
    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        Call PrintRpt()
    End Sub

    ''' <summary>
    ''' Runs on the same click as cmdRefresh_Click and adds no work of its own.
    ''' </summary>
    Private Sub cmdRefresh_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click

    End Sub
End Class

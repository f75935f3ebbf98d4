' Builds and shows Crystal Reports printouts for one outbound bill on this form's viewer.
' QueryCustomerInfo, QueryBillOfLading, QueryCargo and QueryRemark each read Outbound rows for the
' global gOutboundID into the public DataTables. PrintRpt and PRINTREPORT call all four queries
' first, then load a .rpt file from the application folder and copy row 0's values into the
' layout's named text objects. PrintRpt runs on load and on Refresh and fills the rptunited layout
' with up to nine container slots. PRINTREPORT picks one of three layouts from flag and the
' container count. Both then apply page margins when flag is 1 and take the paper orientation from
' the main form's menu.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient

Public Class frmBillUnited
    ''' <summary>
    ''' Vessel and VoyAge are the vessel and voyage text that CheckLCLCargo matches other bills
    ''' against. They are written into its SQL with their apostrophes doubled.
    ''' </summary>
    Dim Vessel As String
    Dim VoyAge As String

    ''' <summary>
    ''' The four tables hold whatever each query returned last. The report builders read their row
    ''' 0, so the matching Query sub has to run before any report code reads them.
    ''' </summary>
    Public oTableCustomerInfo As DataTable
    Public oTableremarks As DataTable
    ''' <summary>
    ''' These datasets outlive a single query, so each one's BillOfLadingList table is reused from
    ''' run to run. The Query subs clear that table before filling it again.
    ''' </summary>
    Public dsCustomerInfo As New DataSet

    Public oTableBillOfLading As DataTable
    Public dsBillOfLading As New DataSet

    Public oTableCargoInfo As DataTable
    Public dsCargoInfo As New DataSet

    ''' <summary>
    ''' flag chooses the report. In PRINTREPORT, 0 gives the delivery-order layout and any other
    ''' value gives an arrival layout. Both builders apply the global page margins only when flag is
    ''' exactly 1.
    ''' </summary>
    Public flag As Integer

    Dim oTableCountContainerType As New DataTable

    Const strBillOfLadingSelect As String = "SELECT BillOfLadingIB.BLIB_Id as BillOfLadingId,BillOfLadingIB.BLIB_NO ,  Vessel as OCeanVessel,VoyAge,POR,REF, PoL,DEST,ICDPort, PoD, Del, DESCRIPTIONFORSHIPPER, DESCRIPTIONOFGOODS,MARKS,CY_CFS_ITEM, BL_TYPE "
    Const strCargo As String = "Select Container.CONTAINER_NO,Seal,Container.CTN_SIZE_TYPE,Amount,Kind,RECEIVEDATE,Note,Meas,MeasUnit,GROSSWEIGHT,GROSSUNIT "
    ''' <summary>
    ''' Start of the customer select. MakeQueryCustomerInfo appends the FROM and WHERE parts to it.
    ''' </summary>
    Const strCustomerInfo As String = "Select Shipper,     Consignee,   Notify  "

    Private Function MakeQueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler

        Dim query As String
        Dim strcriteria As String
        Dim location As Integer

        MakeQueryCustomerInfo = strCustomerInfo
        MakeQueryCustomerInfo = MakeQueryCustomerInfo & " FROM Outbound "
        MakeQueryCustomerInfo = MakeQueryCustomerInfo & "  "
        MakeQueryCustomerInfo = MakeQueryCustomerInfo & "  "
        MakeQueryCustomerInfo = MakeQueryCustomerInfo & "WHERE "
        MakeQueryCustomerInfo = MakeQueryCustomerInfo & " BLOB_ID= @BLOB_ID And Continued=1"

        Exit Function

ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Function



    Private Sub QueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler

        Dim cnn As SqlConnection
        Dim cmd As SqlCommand
        Dim adapter As SqlDataAdapter


        cnn = New SqlConnection(strconnDG)

        Dim cms As String
        Dim ds As New DataSet

        ' The Optional default is "", so this branch runs only when a caller passes Nothing
        ' explicitly. Every call in this form passes "".
        If IsNothing(argCriteria) Then
            cms = MakeQueryCustomerInfo("", 1)
        Else
            cms = MakeQueryCustomerInfo(argCriteria, index)
        End If

        cmd = New SqlCommand(cms, cnn)
        cmd.Parameters.AddWithValue("@BLOB_ID", gOutboundID & "")
        adapter = New SqlDataAdapter(cmd)

        Me.Cursor = Cursors.WaitCursor
        cnn.Open()

        ' Fill adds rows to an existing table of the same name, and oTableCustomerInfo is that
        ' same table from the last run. Clearing it first keeps rows from piling up, so a second
        ' run still yields one row per match.
        If Not IsNothing(oTableCustomerInfo) Then oTableCustomerInfo.Clear()

        ' cnn is opened explicitly above, so Fill leaves it open and the Close below ends it.
        adapter.Fill(dsCustomerInfo, "BillOfLadingList")
        oTableCustomerInfo = dsCustomerInfo.Tables(0)
        Me.Cursor = Cursors.Default
        cnn.Close()

        Exit Sub

ErrorHandler:
        If Not IsNothing(cnn) Then cnn.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Function MakeQueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler

        Dim query As String
        Dim strcriteria As String
        Dim location As Integer
        query = " select * from outbound "
        query = query & " WHERE (BLoB_ID = @BLOB_ID) "
        query = query & "  "
        ' And does not short-circuit, so argCriteria <> "" is evaluated even when argCriteria is
        ' Nothing. VB string comparison treats Nothing as empty, so that case goes to the Else
        ' branch without an error.
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            MakeQueryBillOfLading = MakeQueryBillOfLading("", 1) & argCriteria
        Else
            MakeQueryBillOfLading = query
        End If
        Exit Function

ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        ' On an error the caller still gets the base query as it stood when the failure happened.
        MakeQueryBillOfLading = query
    End Function


    ''' <summary>
    ''' Same pattern as QueryCustomerInfo, filling dsBillOfLading. Row 0 of the result supplies
    ''' every bill-level field in both report builders. Any column name they read that Outbound
    ''' lacks raises an error into their handlers.
    ''' </summary>
    Private Sub QueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler

        Dim cnn As SqlConnection
        Dim cmd As SqlCommand
        Dim adapter As SqlDataAdapter


        cnn = New SqlConnection(strconnDG)

        Dim cms As String
        Dim ds As New DataSet

        If IsNothing(argCriteria) Then
            cms = MakeQueryBillOfLading("", 1)
        Else
            cms = MakeQueryBillOfLading(argCriteria, index)
        End If

        cmd = New SqlCommand(cms, cnn)
        cmd.Parameters.AddWithValue("@BLOB_ID", gOutboundID & "")
        adapter = New SqlDataAdapter(cmd)

        Me.Cursor = Cursors.WaitCursor
        cnn.Open()

        ' Cleared for the same reason as the customer table: Fill would otherwise add this run's
        ' rows to the reused table.
        If Not IsNothing(oTableBillOfLading) Then oTableBillOfLading.Clear()

        adapter.Fill(dsBillOfLading, "BillOfLadingList")
        oTableBillOfLading = dsBillOfLading.Tables(0)

        Me.Cursor = Cursors.Default
        cnn.Close()

        Exit Sub

ErrorHandler:
        If Not IsNothing(cnn) Then cnn.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ' Cargo info
    Private Function MakeQueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        ' Builds the same base select as MakeQueryBillOfLading, but directly, and appends a
        ' non-empty argCriteria the same way. On an error it returns the base text.
        On Error GoTo ErrorHandler

        Dim query As String
        Dim strcriteria As String
        Dim location As Integer
        query = " select * from Outbound "
        query = query & "WHERE (BLOB_ID = @BLOB_ID) "

        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            MakeQueryCargo = query & argCriteria
        Else
            MakeQueryCargo = query
        End If
        Exit Function

ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        MakeQueryCargo = query
    End Function


    ''' <summary>
    ''' Fills dsCargoInfo and sets oTableCargoInfo. PrintRpt reads only row 0, using its numbered
    ''' containernoN, sealN, sokienN, sokgN and sokhoiN columns. PRINTREPORT walks every row through
    ''' the CONTAINER_NO, Seal, GrossWeight and Meas columns.
    ''' </summary>
    Private Sub QueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler

        Dim cnn As SqlConnection
        Dim cmd As SqlCommand
        Dim adapter As SqlDataAdapter

        cnn = New SqlConnection(strconnDG)

        Dim cms As String
        Dim ds As New DataSet

        If IsNothing(argCriteria) Then
            cms = MakeQueryCargo("", 1)
        Else
            cms = MakeQueryCargo(argCriteria, index)
        End If

        cmd = New SqlCommand(cms, cnn)
        cmd.Parameters.AddWithValue("@BLOB_ID", gOutboundID & "")
        adapter = New SqlDataAdapter(cmd)

        Me.Cursor = Cursors.WaitCursor
        cnn.Open()

        If Not IsNothing(oTableCargoInfo) Then oTableCargoInfo.Clear()

        adapter.Fill(dsCargoInfo, "BillOfLadingList")
        oTableCargoInfo = dsCargoInfo.Tables(0)

        Me.Cursor = Cursors.Default
        cnn.Close()

        Exit Sub

ErrorHandler:
        If Not IsNothing(cnn) Then cnn.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub


    ''' <summary>
    ''' Unlike the other queries, this fills a new local DataSet on each call, so oTableremarks is
    ''' replaced by a fresh table instead of being refilled. Only the bill's rows with Continued = 1
    ''' are returned.
    ''' </summary>
    Private Sub QueryRemark(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler

        Dim cnn As SqlConnection
        Dim cmd As SqlCommand
        Dim adapter As SqlDataAdapter

        cnn = New SqlConnection(strconnDG)
        Dim ds As New DataSet

        Dim cms As String = "SELECT * "
        cms = cms & "FROM Outbound "
        cms = cms & "WHERE BLOB_id = @BLOB_ID And Continued=1"

        cmd = New SqlCommand(cms, cnn)
        cmd.Parameters.AddWithValue("@BLOB_ID", gOutboundID & "")
        adapter = New SqlDataAdapter(cmd)

        Me.Cursor = Cursors.WaitCursor
        cnn.Open()

        If Not IsNothing(oTableremarks) Then oTableremarks.Clear()

        adapter.Fill(ds, "remarks")
        oTableremarks = ds.Tables(0)

        Me.Cursor = Cursors.Default
        cnn.Close()

        Exit Sub

ErrorHandler:
        If Not IsNothing(cnn) Then cnn.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub


    Sub QueryCountContainer()
        Try
            Exit Sub

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub
    ''' <summary>
    ''' Returns True when a container with continued cargo on bill gBillNoInBound also has continued
    ''' cargo on a different bill of the same Vessel and VoyAge, and no Freight_Charge_IB row is
    ''' linked to gBillNoInBound. On an exception it shows the message and falls through to the
    ''' Function's default value, False.
    ''' </summary>
    Function CheckLCLCargo() As Boolean
        Try


            Dim strSelect As String = "select Top 1 Container_No "
            strSelect = strSelect & " From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strSelect = strSelect & " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID)"
            ' Each value is quoted with its apostrophes doubled so the literal stays closed. A
            ' vessel named Sea'Star becomes 'Sea''Star'.
            strSelect = strSelect & " Where Vessel='" & Replace(Vessel, "'", "''") & "' And VoyAge='" & Replace(VoyAge, "'", "''") & "' And CargoIB.Continued=1 And BLIB_NO <>'" & Replace(gBillNoInBound, "'", "''") & "'"
            strSelect = strSelect & " And Container_No In "
            strSelect = strSelect & "(Select Container_No From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strSelect = strSelect & " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID) Where BLIB_NO='" & Replace(gBillNoInBound, "'", "''") & "' And CargoIB.continued=1) "
            ' The count subquery doesn't depend on the outer row, so it acts as a switch for the
            ' whole query: one freight-charge row for the bill makes the result empty.
            strSelect = strSelect & " And (select count(*) from (Freight_Charge_IB LEFT JOIN BillOfLadingIB On Freight_Charge_IB.BLIB_ID=BillOfLadingIB.BLIB_ID)" & _
                                " Where BLIB_No='" & Replace(gBillNoInBound, "'", "''") & "')=0"

            Dim tblTemp As New DataTable
            tblTemp = ReadTable(strSelect)
            ' Only whether a row came back matters. The container number itself is never read.
            If tblTemp.Rows.Count = 0 Then Return False
            Return True


        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)

        End Try
    End Function
    ''' <summary>
    ''' Reloads all four tables, picks a layout, then writes values into that layout's named text
    ''' objects. Every object name used must exist in the chosen .rpt. Looking up a missing name
    ''' raises an error, the handler shows it, and the viewer keeps its previous source because
    ''' ReportSource is assigned only near the end. rpt is typed Object, so the report calls are
    ''' resolved at run time.
    ''' </summary>
    Sub PRINTREPORT()
        On Error GoTo ErrorHandler

        QueryBillOfLading("", 1, 0)
        QueryCargo("", 1, 0)
        QueryCustomerInfo("", 1, 0)
        QueryRemark("", 1, 0)

        Dim rpt As Object = New ReportDocument
        ' EndCntr is the last row index listed on the main page, capped at 19, which is 20
        ' containers. iAttdCount counts the rows beyond that and is never negative. With 25 cargo
        ' rows EndCntr is 19 and iAttdCount 5. With 12 rows they are 11 and 0. With no rows
        ' EndCntr is -1 and iAttdCount 0.
        Dim EndCntr As Integer = IIf(oTableCargoInfo.Rows.Count - 1 > 19, 19, oTableCargoInfo.Rows.Count - 1)
        Dim iAttdCount As Integer = oTableCargoInfo.Rows.Count - 1 - EndCntr
        ' flag 0 always uses the delivery-order layout. Any other flag chooses ReportArrival20
        ' when there are more than 20 containers and ReportArrival otherwise.
        If flag = 0 Then
            rpt = New ReportDocument()
            Dim StrRptName As String = "ReportDeliveryOrderData"
            Dim strReportPath3 As String = Application.StartupPath & "\" & StrRptName & ".rpt"

            ' A missing layout file shows its full path and ends the sub before any field is set.
            If Not System.IO.File.Exists(strReportPath3) Then
                DisplayMessage(True, "Không có file Report:" & vbCrLf & strReportPath3, "", MsgBoxStyle.Exclamation)
                Exit Sub
            Else

                rpt.Load(strReportPath3)
            End If

        Else

            Dim StrRptName As String
            If iAttdCount > 0 Then
                StrRptName = "ReportArrival20"
            Else
                StrRptName = "ReportArrival"
            End If
            Dim strReportPath As String = Application.StartupPath & "\" & StrRptName & ".rpt"

            If Not System.IO.File.Exists(strReportPath) Then
                DisplayMessage(True, "Không có file Report:" & vbCrLf & strReportPath, "", MsgBoxStyle.Exclamation)
                Exit Sub
            Else
                rpt.Load(strReportPath)
            End If

        End If

        Dim txtType As CrystalDecisions.CrystalReports.Engine.TextObject
        ' The bill number comes from the global gBillNoInBound, not from the queried row.
        txtType = rpt.ReportDefinition.ReportObjects("BL_NO")
        txtType.Text = gBillNoInBound

        Dim ObjText As CrystalDecisions.CrystalReports.Engine.TextObject

        If oTableCustomerInfo.Rows.Count > 0 Then
            ' Line j of row 0's Shipper, Consignee and Notify text (blank past its last line) goes
            ' to the report objects Shipper_j, Consignee_j and Notify_j, 1 to 6, which must exist.
            ' A single missing name raises an error into the handler.
            For j As Integer = 1 To 6
                ' LF is dropped before splitting on CR, so a CRLF break becomes one split. Text
                ' that uses only LF breaks collapses into a single line. ElementAtOrDefault
                ' returns Nothing past the end, and & "" turns that into an empty string. Lines
                ' after the sixth are not shown.
                Dim psInfoShipper As String = Split(oTableCustomerInfo.Rows(0)("Shipper").ToString.Replace(vbLf, ""), vbCr).ElementAtOrDefault(j - 1) & ""

                ObjText = rpt.ReportDefinition.ReportObjects("Shipper_" & j)
                ObjText.Text = psInfoShipper


                Dim psInfoConsignee As String = Split(oTableCustomerInfo.Rows(0)("Consignee").ToString.Replace(vbLf, ""), vbCr).ElementAtOrDefault(j - 1) & ""

                ObjText = rpt.ReportDefinition.ReportObjects("Consignee_" & j)
                ObjText.Text = psInfoConsignee


                Dim psInfoNotify As String = Split(oTableCustomerInfo.Rows(0)("Notify").ToString.Replace(vbLf, ""), vbCr).ElementAtOrDefault(j - 1) & ""

                ObjText = rpt.ReportDefinition.ReportObjects("Notify_" & j)
                ObjText.Text = psInfoNotify

            Next
        End If

        If oTableBillOfLading.Rows.Count > 0 Then
            ' REF and the status text are written only when flag is 1. TXTSTATUSSEND copies the
            ' remarks form's ComboBox1 as it reads at print time.
            If flag = 1 Then


                ObjText = rpt.ReportDefinition.ReportObjects("REF")
                ObjText.Text = oTableBillOfLading.Rows(0)("REF").ToString

                ObjText = rpt.ReportDefinition.ReportObjects("TXTSTATUSSEND")
                ObjText.Text = frmInBoundRemarks.ComboBox1.Text


            End If
            ObjText = rpt.ReportDefinition.ReportObjects("OceanVessel")
            ObjText.Text = oTableBillOfLading.Rows(0)("OCeanVessel").ToString

            ObjText = rpt.ReportDefinition.ReportObjects("VoyNo")
            ObjText.Text = oTableBillOfLading.Rows(0)("VoyAge").ToString

            ObjText = rpt.ReportDefinition.ReportObjects("POR")
            ObjText.Text = oTableBillOfLading.Rows(0)("POR").ToString


            ObjText = rpt.ReportDefinition.ReportObjects("POL")
            ObjText.Text = oTableBillOfLading.Rows(0)("POL").ToString


            ObjText = rpt.ReportDefinition.ReportObjects("POD")
            ObjText.Text = oTableBillOfLading.Rows(0)("POD").ToString


            ObjText = rpt.ReportDefinition.ReportObjects("DEL")
            ObjText.Text = oTableBillOfLading.Rows(0)("DEL").ToString


            ObjText = rpt.ReportDefinition.ReportObjects("DEST")
            ObjText.Text = oTableBillOfLading.Rows(0)("DEST").ToString


            ObjText = rpt.ReportDefinition.ReportObjects("CY_CFS")
            ObjText.Text = oTableBillOfLading.Rows(0)("CY_CFS_ITEM").ToString

            ObjText = rpt.ReportDefinition.ReportObjects("Shipment")
            ' The column is read under the name shipemt. If the Outbound select has no column by
            ' that name, the row lookup raises an error into the handler.
            ObjText.Text = oTableBillOfLading.Rows(0)("shipemt").ToString

            ObjText = rpt.ReportDefinition.ReportObjects("txticdPort")
            ObjText.Text = oTableBillOfLading.Rows(0)("ICDPort").ToString


            ObjText = rpt.ReportDefinition.ReportObjects("Description")

            ' The goods description is split on CR. Any LF stays at the start of the piece that
            ' follows it.
            Dim arrDescription As String = oTableBillOfLading.Rows(0)("DESCRIPTIONOFGOODS").ToString
            Dim arrDesc() As String = Split(arrDescription, vbCr)

            QueryCountContainer()
            arrDescription = ""

            ' When CheckLCLCargo is True, the description opens with a Part Of Containers label
            ' followed by a run of spaces.
            If CheckLCLCargo() Then arrDescription = " Part Of Containers                                                      "

            ' Each piece gets five-space groups, one for every j from its length up to Width \ 50.
            ' With Width 5000, a 30-character piece gets 71 groups (355 spaces), and a piece of
            ' 100 or more characters gets none.
            For i As Integer = 0 To arrDesc.Length - 1
                arrDescription = arrDescription & arrDesc(i)
                ' The bound is the object's width divided by 50, so a wider Description object
                ' gets more padding after each short line.
                For j As Integer = arrDesc(i).Length To CType(ObjText, ReportObject).Width \ 50
                    arrDescription = arrDescription & "     "
                Next
            Next

            ObjText.Text = arrDescription

        End If



        ' Cargo totals and the container list are written only when the bill has cargo rows.
        ' Otherwise Gross, CBM and Container keep their layout text.
        If oTableCargoInfo.Rows.Count > 0 Then

            Dim prStrcontainer As String = ""
            Dim prGross As Double = 0
            Dim prMeas As Double = 0
            Dim strGrossUnit As String
            Dim strCBMunit As String



            ' With more than 20 containers, every row goes to the attach-list objects, not just
            ' the first 20, and the main Container field shows only Attach List. The chosen layout
            ' must contain BL_NO1, ToTalAttachContainer and ContainerAttach.
            If iAttdCount > 0 Then

                Dim prstr As String = ""
                MsgBox("This bill has attach list! ")

                ObjText = rpt.ReportDefinition.ReportObjects("BL_NO1")
                ObjText.Text = gBillNoInBound

                ObjText = rpt.ReportDefinition.ReportObjects("ToTalAttachContainer")

                ObjText.Text = "Total : " & oTableCargoInfo.Rows.Count & " Containers"

                For i As Integer = 0 To oTableCargoInfo.Rows.Count - 1
                    ' Indexes 0 to 8 get a leading zero so numbers keep two digits: i = 8 prints
                    ' (09) and i = 9 prints (10).
                    If i <= 8 Then
                        prstr = prstr & "(0"
                    Else
                        prstr = prstr & "("
                    End If
                    prstr = prstr & i + 1 & ")" & "   " & oTableCargoInfo.Rows(i)("Container_No").ToString.Trim

                    prstr = prstr & "                  " & oTableCargoInfo.Rows(i)("CTN_SIZE_TYPE").ToString.Trim & "                  "

                    prstr = prstr & oTableCargoInfo.Rows(i)("Seal").ToString.Trim & "                                                                "

                    ' A blank or DBNull weight gives empty text and counts as 0. Any other value
                    ' is added to the Double sum, so it must convert to a number. Both unit texts
                    ' end up holding the values of the last row read.
                    prGross = prGross + IIf(oTableCargoInfo.Rows(i)("GrossWeight").ToString.Trim.Length > 0, oTableCargoInfo.Rows(i)("GrossWeight"), 0)

                    prMeas = prMeas + IIf(oTableCargoInfo.Rows(i)("Meas").ToString.Trim.Length > 0, oTableCargoInfo.Rows(i)("Meas"), 0)

                    strGrossUnit = oTableCargoInfo.Rows(i)("GrossUnit").ToString
                    strCBMunit = oTableCargoInfo.Rows(i)("measUnit").ToString
                Next

                ObjText = rpt.ReportDefinition.ReportObjects("ContainerAttach")
                ObjText.Text = prstr


                ObjText = rpt.ReportDefinition.ReportObjects("Container")
                ObjText.Text = "Attach List"


                ObjText = rpt.ReportDefinition.ReportObjects("Gross")
                ' Two decimals, then the unit appended with no space. In a culture that groups
                ' with commas, 1234.5 with KGS prints as 1,234.50KGS.
                ObjText.Text = FormatNumber(prGross, 2) & strGrossUnit


                ObjText = rpt.ReportDefinition.ReportObjects("CBM")
                ObjText.Text = FormatNumber(prMeas, 2) & strCBMunit

            Else

                ' Here iAttdCount is 0, so EndCntr is the last row index and every container is
                ' listed. Each entry is number /type /seal followed by a long run of spaces that
                ' separates it from the next.
                For i As Integer = 0 To EndCntr
                    prGross = prGross + IIf(oTableCargoInfo.Rows(i)("GrossWeight").ToString.Trim.Length > 0, oTableCargoInfo.Rows(i)("GrossWeight"), 0)

                    prMeas = prMeas + IIf(oTableCargoInfo.Rows(i)("Meas").ToString.Trim.Length > 0, oTableCargoInfo.Rows(i)("Meas"), 0)

                    strGrossUnit = oTableCargoInfo.Rows(i)("GrossUnit").ToString
                    strCBMunit = oTableCargoInfo.Rows(i)("measUnit").ToString


                    prStrcontainer = prStrcontainer & oTableCargoInfo.Rows(i)("CONTAINER_NO").ToString & " /" & oTableCargoInfo.Rows(i)("CTN_SIZE_TYPE").ToString & " /" & oTableCargoInfo.Rows(i)("Seal").ToString

                    prStrcontainer = prStrcontainer & "                                                                                                   "
                Next

                ObjText = rpt.ReportDefinition.ReportObjects("Gross")
                ObjText.Text = FormatNumber(prGross, 2) & strGrossUnit

                ObjText = rpt.ReportDefinition.ReportObjects("CBM")
                ObjText.Text = FormatNumber(prMeas, 2) & strCBMunit

                ObjText = rpt.ReportDefinition.ReportObjects("Container")
                ObjText.Text = prStrcontainer
            End If
        End If


        ' The arrival and demurrage dates are parsed with CDate from the column text, so they must
        ' be text the current culture reads as a date. A blank value raises an error into the
        ' handler. The parsed Date is turned back into text in the culture's date format when
        ' assigned.
        If oTableremarks.Rows.Count > 0 Then

            ObjText = rpt.ReportDefinition.ReportObjects("Arrival")
            ObjText.Text = CDate(oTableremarks.Rows(0)("ArrivalDate").ToString)
            ' Demurrage is printed only when the remarks form's chkPrint box is checked.
            If frmInBoundRemarks.chkPrint.Checked = True Then
                ObjText = rpt.ReportDefinition.ReportObjects("Demurage")
                ObjText.Text = CDate(oTableremarks.Rows(0)("Demurage").ToString)

            End If

            ObjText = rpt.ReportDefinition.ReportObjects("Payment")
            ' Payment reads as the Prepaid_Collect value, then two spaces, a dash and two spaces,
            ' then the bill row's BL_TYPE.
            ObjText.Text = oTableremarks.Rows(0)("Prepaid_Collect").ToString
            ObjText.Text &= "  -  " & IIf(oTableBillOfLading.Rows.Count > 0, oTableBillOfLading.Rows(0)("BL_TYPE").ToString, "")
        End If


        Dim _Date As Date
        ' The print date comes from the remarks form's date picker. Day, month and year go to
        ' separate objects as plain numbers, so 7 March prints as 7 and 3 with no leading zeros.
        _Date = CDate(frmInBoundRemarks.dtpPrintdate.Value)

        Dim Obj As CrystalDecisions.CrystalReports.Engine.TextObject

        Obj = rpt.ReportDefinition.ReportObjects("Day")
        Obj.Text = _Date.Day


        Obj = rpt.ReportDefinition.ReportObjects("Month")
        Obj.Text = _Date.Month


        Obj = rpt.ReportDefinition.ReportObjects("Year")
        Obj.Text = _Date.Year

        ' The source is set before the margins and orientation change. rpt and the viewer are
        ' refreshed only after those options are in place.
        CrystalReportViewer1.ReportSource = rpt

        If flag = 1 Then


            ' The margins come from the globals gTopM, gBottomM, gLeftM and gRightM.
            Dim MarginProperty = rpt.PrintOptions.PageMargins

            MarginProperty.topMargin = gTopM
            MarginProperty.bottomMargin = gBottomM
            MarginProperty.leftMargin = gLeftM
            MarginProperty.rightMargin = gRightM

            rpt.PrintOptions.ApplyPageMargins(MarginProperty)
        End If


        ' Orientation follows the Portrait item on the main form's menu. When it is unchecked, the
        ' report prints landscape.
        If frmMain.mnuReportOrientationPortrait.Checked = True Then
            rpt.PrintOptions.PaperOrientation = PaperOrientation.Portrait
        Else
            rpt.PrintOptions.PaperOrientation = PaperOrientation.Landscape
        End If

        rpt.Refresh()
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.Show()

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub


    ''' <summary>
    ''' Builds the rptunited bill layout that the form shows on load and on Refresh. It reloads all
    ''' four tables, then copies customer, bill and container values, plus values controlled by this
    ''' form's check boxes, into named text objects. Every report object and data column named here
    ''' must exist. Any failure closes the form before the error message appears.
    ''' </summary>
    Sub PrintRpt()
        On Error GoTo ErrorHandler


        QueryBillOfLading("", 1, 0)
        QueryCargo("", 1, 0)
        QueryCustomerInfo("", 1, 0)
        QueryRemark("", 1, 0)

        ' These string accumulators start as Nothing. VB's & treats Nothing as an empty string, so
        ' the first concatenation onto each one works.
        Dim str As String
        Dim k As Integer
        Dim SHIP As String
        Dim CNEE As String
        Dim NOTI As String
        Dim DELIVERER As String
        Dim SMARK As String
        Dim DESCRIPTION1 As String

        Dim rpt As New ReportDocument
        Dim StrRptName As String = "rptunited"
        Dim strReportPath3 As String = Application.StartupPath & "\" & StrRptName & ".rpt"

        If Not System.IO.File.Exists(strReportPath3) Then
            DisplayMessage(True, "Không có file Report:" & vbCrLf & strReportPath3, "", MsgBoxStyle.Exclamation)
            Exit Sub
        Else

            rpt.Load(strReportPath3)
        End If


        If oTableCustomerInfo.Rows.Count > 0 Then

            Dim ObjShipper As CrystalDecisions.CrystalReports.Engine.TextObject
            ObjShipper = rpt.ReportDefinition.ReportObjects("shipper_1")
            ' Each CR-separated shipper line shorter than Width \ 10 + 1 characters is padded with
            ' single spaces up to that length. With Width 3000 the target is 301, so a
            ' 40-character line gets 261 spaces. A line at or past the target is left as it is.
            ' Each LF is replaced by one space, which keeps the measured length.
            Dim arrShipper() As String = Split(oTableCustomerInfo.Rows(0)("shipper").ToString, vbCr)

            For i As Integer = 0 To arrShipper.Length - 1
                SHIP = SHIP & arrShipper(i).Replace(vbLf, " ")

                For j As Integer = arrShipper(i).Length To CType(ObjShipper, ReportObject).Width \ 10
                    SHIP = SHIP & " "
                Next
            Next

            ObjShipper.Text = SHIP

            Dim ObjConsignee As CrystalDecisions.CrystalReports.Engine.TextObject
            ObjConsignee = rpt.ReportDefinition.ReportObjects("Consignee_1")
            Dim arrConsignee() As String = Split(oTableCustomerInfo.Rows(0)("Consignee").ToString, vbCr)

            For i As Integer = 0 To arrConsignee.Length - 1
                ' In the consignee text each LF becomes two spaces, so a line that starts with LF
                ' ends up one character longer than the length used for padding.
                CNEE = CNEE & arrConsignee(i).Replace(vbLf, "  ")

                For j As Integer = arrConsignee(i).Length To CType(ObjConsignee, ReportObject).Width \ 10
                    CNEE = CNEE & " "
                Next
            Next

            ObjConsignee.Text = CNEE


            Dim ObjNotify As CrystalDecisions.CrystalReports.Engine.TextObject
            ObjNotify = rpt.ReportDefinition.ReportObjects("notify_1")
            Dim arrNotify() As String = Split(oTableCustomerInfo.Rows(0)("notify").ToString, vbCr)

            For i As Integer = 0 To arrNotify.Length - 1
                NOTI = NOTI & arrNotify(i).Replace(vbLf, " ")

                For j As Integer = arrNotify(i).Length To CType(ObjNotify, ReportObject).Width \ 10
                    NOTI = NOTI & " "
                Next
            Next
            ObjNotify.Text = NOTI
        End If

        If oTableBillOfLading.Rows.Count > 0 Then
            Dim txtType As CrystalDecisions.CrystalReports.Engine.TextObject
            txtType = rpt.ReportDefinition.ReportObjects("billNo")
            ' billNo shows the mblmawb column, not gBillNoInBound as PRINTREPORT does.
            txtType.Text = oTableBillOfLading.Rows(0)("mblmawb").ToString

            Dim txtpre As CrystalDecisions.CrystalReports.Engine.TextObject
            txtpre = rpt.ReportDefinition.ReportObjects("PreightCharges1")
            txtpre.Text = oTableBillOfLading.Rows(0)("FreightAmount").ToString

            Dim txtprecollect As CrystalDecisions.CrystalReports.Engine.TextObject
            txtprecollect = rpt.ReportDefinition.ReportObjects("prepaid")
            txtprecollect.Text = oTableBillOfLading.Rows(0)("prepaid").ToString

            Dim txtcollect As CrystalDecisions.CrystalReports.Engine.TextObject
            txtcollect = rpt.ReportDefinition.ReportObjects("collect")
            txtcollect.Text = oTableBillOfLading.Rows(0)("collect").ToString

            Dim txtloaddate As CrystalDecisions.CrystalReports.Engine.TextObject
            txtloaddate = rpt.ReportDefinition.ReportObjects("loaddate")
            txtloaddate.Text = oTableBillOfLading.Rows(0)("onboardDate").ToString

            Dim txttotal As CrystalDecisions.CrystalReports.Engine.TextObject
            txttotal = rpt.ReportDefinition.ReportObjects("totalcontainer")
            txttotal.Text = oTableBillOfLading.Rows(0)("saycontainer").ToString

            Dim txtdate As CrystalDecisions.CrystalReports.Engine.TextObject
            txtdate = rpt.ReportDefinition.ReportObjects("dateofissue")
            txtdate.Text = oTableBillOfLading.Rows(0)("placeanddate").ToString


            ' When chkMother is checked, the vessel and voyage go to OceanVesselName and VoyNo.
            ' When it is unchecked, the same values go to Pre_Vessel and Pre_VoyNo, and the first
            ' pair keeps its layout text.
            If chkMother.Checked = True Then

                Dim txtvessel As CrystalDecisions.CrystalReports.Engine.TextObject
                txtvessel = rpt.ReportDefinition.ReportObjects("OceanVesselName")
                txtvessel.Text = oTableBillOfLading.Rows(0)("Vessel").ToString


                Dim txtvoy As CrystalDecisions.CrystalReports.Engine.TextObject
                txtvoy = rpt.ReportDefinition.ReportObjects("VoyNo")
                txtvoy.Text = oTableBillOfLading.Rows(0)("VoyAge").ToString

            Else

                Dim txtvessel As CrystalDecisions.CrystalReports.Engine.TextObject
                txtvessel = rpt.ReportDefinition.ReportObjects("Pre_Vessel")
                txtvessel.Text = oTableBillOfLading.Rows(0)("Vessel").ToString


                Dim txtvoy As CrystalDecisions.CrystalReports.Engine.TextObject
                txtvoy = rpt.ReportDefinition.ReportObjects("Pre_VoyNo")
                txtvoy.Text = oTableBillOfLading.Rows(0)("VoyAge").ToString


            End If

            Dim txtsurr As CrystalDecisions.CrystalReports.Engine.TextObject
            txtsurr = rpt.ReportDefinition.ReportObjects("txtsur")
            ' The bill type printed is this form's cboBillType text, not the BL_TYPE column.
            txtsurr.Text = cboBillType.Text

            Dim txtplacer As CrystalDecisions.CrystalReports.Engine.TextObject
            txtplacer = rpt.ReportDefinition.ReportObjects("PlaceOfReceipt")
            txtplacer.Text = oTableBillOfLading.Rows(0)("POr").ToString

            Dim txtloading As CrystalDecisions.CrystalReports.Engine.TextObject
            txtloading = rpt.ReportDefinition.ReportObjects("PortOfLoading")
            txtloading.Text = oTableBillOfLading.Rows(0)("POL").ToString

            Dim txtdischa As CrystalDecisions.CrystalReports.Engine.TextObject
            txtdischa = rpt.ReportDefinition.ReportObjects("PortOfDischarge")
            txtdischa.Text = oTableBillOfLading.Rows(0)("POD").ToString


            Dim txtdelivery As CrystalDecisions.CrystalReports.Engine.TextObject
            txtdelivery = rpt.ReportDefinition.ReportObjects("PlaceOfDelivery")
            txtdelivery.Text = oTableBillOfLading.Rows(0)("DEL").ToString

            ' FinalDestination is written only when chkDest is checked. Otherwise it keeps what
            ' the layout holds.
            If chkDest.Checked = True Then
                Dim txtFINAL As CrystalDecisions.CrystalReports.Engine.TextObject
                txtFINAL = rpt.ReportDefinition.ReportObjects("FinalDestination")
                txtFINAL.Text = oTableBillOfLading.Rows(0)("DEST").ToString
            End If

            Dim txtcy_cfs As CrystalDecisions.CrystalReports.Engine.TextObject
            txtcy_cfs = rpt.ReportDefinition.ReportObjects("CY_CFS")
            txtcy_cfs.Text = oTableBillOfLading.Rows(0)("CY_CFS_ITEM").ToString


            Dim ObjNotify2 As CrystalDecisions.CrystalReports.Engine.TextObject
            ObjNotify2 = rpt.ReportDefinition.ReportObjects("agencyname")
            ' The agency name is padded line by line under the same Width \ 10 rule as the shipper
            ' block.
            Dim arragency() As String = Split(oTableBillOfLading.Rows(0)("agencyname").ToString, vbCr)

            For i As Integer = 0 To arragency.Length - 1
                DELIVERER = DELIVERER & arragency(i).Replace(vbLf, " ")

                For j As Integer = arragency(i).Length To CType(ObjNotify2, ReportObject).Width \ 10
                    DELIVERER = DELIVERER & " "
                Next
            Next
            ObjNotify2.Text = DELIVERER


            ' picture1 is shown when chkDraft is checked and hidden otherwise. The 0 and 1
            ' assigned to EnableSuppress convert to False and True.
            If chkDraft.Checked = True Then
                rpt.ReportDefinition.ReportObjects("picture1").ObjectFormat.EnableSuppress = 0
            Else
                rpt.ReportDefinition.ReportObjects("picture1").ObjectFormat.EnableSuppress = 1
            End If


            ' The bill row's DESCRIPTION and ShippingMarks columns feed the Description1 and
            ' ShippingMarks objects.
            Dim arrDescri As String = oTableBillOfLading.Rows(0)("DESCRIPTION").ToString
            Dim arrMarks As String = oTableBillOfLading.Rows(0)("ShippingMarks").ToString
            Dim arrDesc() As String = Split(arrDescri, vbCr)
            QueryCountContainer()

            Dim txtdescription As CrystalDecisions.CrystalReports.Engine.TextObject
            txtdescription = rpt.ReportDefinition.ReportObjects("Description1")

            Dim txtsmark As CrystalDecisions.CrystalReports.Engine.TextObject
            txtsmark = rpt.ReportDefinition.ReportObjects("ShippingMarks")
            Dim arrMark() As String = Split(arrMarks, vbCr)

            ' The shipping marks are padded like the shipper block, with each LF turned into a
            ' space.
            For i As Integer = 0 To arrMark.Length - 1
                SMARK = SMARK & arrMark(i).Replace(vbLf, " ")

                For j As Integer = arrMark(i).Length To CType(txtsmark, ReportObject).Width \ 10
                    SMARK = SMARK & " "
                Next
            Next
            txtsmark.Text = SMARK


            ' Description lines are padded the same way, but their LF characters stay in the text.
            Dim arrDesc1() As String = Split(arrDescri, vbCr)
            For k = 0 To arrDesc1.Length - 1
                DESCRIPTION1 = DESCRIPTION1 & arrDesc1(k)

                For j As Integer = arrDesc1(k).Length To CType(txtdescription, ReportObject).Width \ 10
                    DESCRIPTION1 = DESCRIPTION1 & " "
                Next
            Next

            txtdescription.Text = DESCRIPTION1
        End If


        If oTableCargoInfo.Rows.Count > 0 Then
            Dim prStrcontainer As String = ""

            ' ObjText is typed Object, so .Text is set at run time on whatever ReportObjects
            ' returns.
            Dim ObjText As Object
            Dim strCBM, strGross As Double
            Dim prTotal As Double

            strCBM = 0
            strGross = 0
            prTotal = 0
            Dim pos As Integer

            ' pos counts the container slots already written, and it addresses the report
            ' objects. It advances only after a filled slot. The data is read from the tested
            ' containernoN slot's columns and written to report row pos.
            pos = 1
            If oTableCargoInfo.Rows.Count > 0 Then

                ' With containerno1 and containerno3 filled and containerno2 blank, slot 1 goes to
                ' report row 1, slot 2 is skipped and slot 3 goes to row 2. pos then stands at 3.
                If oTableCargoInfo.Rows(0)("containerno1").ToString <> "" Then

                    ObjText = rpt.ReportDefinition.ReportObjects("containerno" & pos)

                    ' The number and seal share one object, separated by spaces. In this first
                    ' block pos is still 1, so the column names built from pos are the slot-1
                    ' names.
                    ObjText.Text = oTableCargoInfo.Rows(0)("containerno" & pos).ToString & "    " & oTableCargoInfo.Rows(0)("seal" & pos).ToString

                    If oTableCargoInfo.Rows(0)("sokien" & pos).ToString <> "" Then


                        ObjText = rpt.ReportDefinition.ReportObjects("amount" & pos)
                        ObjText.Text = oTableCargoInfo.Rows(0)("sokien" & pos).ToString & " " & oTableCargoInfo.Rows(0)("pkgs").ToString
                    End If

                    If oTableCargoInfo.Rows(0)("sokg" & pos).ToString <> "" Then

                        ObjText = rpt.ReportDefinition.ReportObjects("gross" & pos)
                        ObjText.Text = oTableCargoInfo.Rows(0)("sokg" & pos).ToString & " KGS"

                    End If

                    If oTableCargoInfo.Rows(0)("sokhoi" & pos).ToString <> "" Then


                        ObjText = rpt.ReportDefinition.ReportObjects("meas" & pos)
                        ObjText.Text = oTableCargoInfo.Rows(0)("sokhoi" & pos).ToString & " CBM"
                    End If

                    If oTableCargoInfo.Rows(0)("sokien" & pos).ToString <> "" Then
                        ' The package count's text is converted to Double by the addition. A
                        ' non-numeric value raises an error into the handler, which closes the
                        ' form.
                        prTotal = prTotal + oTableCargoInfo.Rows(0)("sokien" & pos).ToString
                    End If
                    pos = pos + 1

                End If
                ' Slots 2 to 9 repeat slot 1's steps with fixed column suffixes. Only the report
                ' row number comes from pos.
                If oTableCargoInfo.Rows(0)("containerno2").ToString <> "" Then

                    ObjText = rpt.ReportDefinition.ReportObjects("containerno" & pos)

                    ObjText.Text = oTableCargoInfo.Rows(0)("containerno2").ToString & "    " & oTableCargoInfo.Rows(0)("seal2").ToString

                    If oTableCargoInfo.Rows(0)("sokien2").ToString <> "" Then


                        ObjText = rpt.ReportDefinition.ReportObjects("amount" & pos)
                        ObjText.Text = oTableCargoInfo.Rows(0)("sokien2").ToString & " " & oTableCargoInfo.Rows(0)("pkgs").ToString
                    End If

                    If oTableCargoInfo.Rows(0)("sokg2").ToString <> "" Then

                        ObjText = rpt.ReportDefinition.ReportObjects("gross" & pos)
                        ObjText.Text = oTableCargoInfo.Rows(0)("sokg2").ToString & " KGS"

                    End If

                    If oTableCargoInfo.Rows(0)("sokhoi2").ToString <> "" Then


                        ObjText = rpt.ReportDefinition.ReportObjects("meas" & pos)
                        ObjText.Text = oTableCargoInfo.Rows(0)("sokhoi2").ToString & " CBM"
                    End If

                    If oTableCargoInfo.Rows(0)("sokien2").ToString <> "" Then
                        prTotal = prTotal + oTableCargoInfo.Rows(0)("sokien2").ToString
                    End If
                    pos = pos + 1

                End If
                If oTableCargoInfo.Rows(0)("containerno3").ToString <> "" Then

                    ObjText = rpt.ReportDefinition.ReportObjects("containerno" & pos)

                    ObjText.Text = oTableCargoInfo.Rows(0)("containerno3").ToString & "     " & oTableCargoInfo.Rows(0)("seal3").ToString

                    If oTableCargoInfo.Rows(0)("sokien3").ToString <> "" Then


                        ObjText = rpt.ReportDefinition.ReportObjects("amount" & pos)
                        ObjText.Text = oTableCargoInfo.Rows(0)("sokien3").ToString & " " & oTableCargoInfo.Rows(0)("pkgs").ToString
                    End If

                    If oTableCargoInfo.Rows(0)("sokg3").ToString <> "" Then

                        ObjText = rpt.ReportDefinition.ReportObjects("gross" & pos)
                        ObjText.Text = oTableCargoInfo.Rows(0)("sokg3").ToString & " KGS"

                    End If

                    If oTableCargoInfo.Rows(0)("sokhoi3").ToString <> "" Then


                        ObjText = rpt.ReportDefinition.ReportObjects("meas" & pos)
                        ObjText.Text = oTableCargoInfo.Rows(0)("sokhoi3").ToString & " CBM"
                    End If

                    If oTableCargoInfo.Rows(0)("sokien3").ToString <> "" Then
                        prTotal = prTotal + oTableCargoInfo.Rows(0)("sokien3").ToString
                    End If
                    pos = pos + 1

                End If
                If oTableCargoInfo.Rows(0)("containerno4").ToString <> "" Then

                    ObjText = rpt.ReportDefinition.ReportObjects("containerno" & pos)

                    ObjText.Text = oTableCargoInfo.Rows(0)("containerno4").ToString & "    " & oTableCargoInfo.Rows(0)("seal4").ToString

                    If oTableCargoInfo.Rows(0)("sokien4").ToString <> "" Then


                        ObjText = rpt.ReportDefinition.ReportObjects("amount" & pos)
                        ObjText.Text = oTableCargoInfo.Rows(0)("sokien4").ToString & " " & oTableCargoInfo.Rows(0)("pkgs").ToString
                    End If

                    If oTableCargoInfo.Rows(0)("sokg4").ToString <> "" Then

                        ObjText = rpt.ReportDefinition.ReportObjects("gross" & pos)
                        ObjText.Text = oTableCargoInfo.Rows(0)("sokg4").ToString & " KGS"

                    End If

                    If oTableCargoInfo.Rows(0)("sokhoi4").ToString <> "" Then


                        ObjText = rpt.ReportDefinition.ReportObjects("meas" & pos)
                        ObjText.Text = oTableCargoInfo.Rows(0)("sokhoi4").ToString & " CBM"
                    End If

                    If oTableCargoInfo.Rows(0)("sokien4").ToString <> "" Then
                        prTotal = prTotal + oTableCargoInfo.Rows(0)("sokien4").ToString
                    End If
                    pos = pos + 1

                End If
                If oTableCargoInfo.Rows(0)("containerno5").ToString <> "" Then

                    ObjText = rpt.ReportDefinition.ReportObjects("containerno" & pos)

                    ObjText.Text = oTableCargoInfo.Rows(0)("containerno5").ToString & "    " & oTableCargoInfo.Rows(0)("seal5").ToString

                    If oTableCargoInfo.Rows(0)("sokien5").ToString <> "" Then


                        ObjText = rpt.ReportDefinition.ReportObjects("amount" & pos)
                        ObjText.Text = oTableCargoInfo.Rows(0)("sokien5").ToString & " " & oTableCargoInfo.Rows(0)("pkgs").ToString
                    End If

                    If oTableCargoInfo.Rows(0)("sokg5").ToString <> "" Then

                        ObjText = rpt.ReportDefinition.ReportObjects("gross" & pos)
                        ObjText.Text = oTableCargoInfo.Rows(0)("sokg5").ToString & " KGS"

                    End If

                    If oTableCargoInfo.Rows(0)("sokhoi5").ToString <> "" Then


                        ObjText = rpt.ReportDefinition.ReportObjects("meas" & pos)
                        ObjText.Text = oTableCargoInfo.Rows(0)("sokhoi5").ToString & " CBM"
                    End If

                    If oTableCargoInfo.Rows(0)("sokien5").ToString <> "" Then
                        prTotal = prTotal + oTableCargoInfo.Rows(0)("sokien5").ToString
                    End If
                    pos = pos + 1

                End If

                If oTableCargoInfo.Rows(0)("containerno6").ToString <> "" Then

                    ObjText = rpt.ReportDefinition.ReportObjects("containerno" & pos)

                    ObjText.Text = oTableCargoInfo.Rows(0)("containerno6").ToString & "    " & oTableCargoInfo.Rows(0)("seal6").ToString

                    If oTableCargoInfo.Rows(0)("sokien6").ToString <> "" Then


                        ObjText = rpt.ReportDefinition.ReportObjects("amount" & pos)
                        ObjText.Text = oTableCargoInfo.Rows(0)("sokien6").ToString & " " & oTableCargoInfo.Rows(0)("pkgs").ToString
                    End If

                    If oTableCargoInfo.Rows(0)("sokg6").ToString <> "" Then

                        ObjText = rpt.ReportDefinition.ReportObjects("gross" & pos)
                        ObjText.Text = oTableCargoInfo.Rows(0)("sokg6").ToString & " KGS"

                    End If

                    If oTableCargoInfo.Rows(0)("sokhoi6").ToString <> "" Then


                        ObjText = rpt.ReportDefinition.ReportObjects("meas" & pos)
                        ObjText.Text = oTableCargoInfo.Rows(0)("sokhoi6").ToString & " CBM"
                    End If

                    If oTableCargoInfo.Rows(0)("sokien6").ToString <> "" Then
                        prTotal = prTotal + oTableCargoInfo.Rows(0)("sokien6").ToString
                    End If
                    pos = pos + 1

                End If
                If oTableCargoInfo.Rows(0)("containerno7").ToString <> "" Then

                    ObjText = rpt.ReportDefinition.ReportObjects("containerno" & pos)

                    ObjText.Text = oTableCargoInfo.Rows(0)("containerno7").ToString & "    " & oTableCargoInfo.Rows(0)("seal7").ToString

                    If oTableCargoInfo.Rows(0)("sokien7").ToString <> "" Then


                        ObjText = rpt.ReportDefinition.ReportObjects("amount" & pos)
                        ObjText.Text = oTableCargoInfo.Rows(0)("sokien7").ToString & " " & oTableCargoInfo.Rows(0)("pkgs").ToString
                    End If

                    If oTableCargoInfo.Rows(0)("sokg7").ToString <> "" Then

                        ObjText = rpt.ReportDefinition.ReportObjects("gross" & pos)
                        ObjText.Text = oTableCargoInfo.Rows(0)("sokg7").ToString & " KGS"

                    End If

                    If oTableCargoInfo.Rows(0)("sokhoi7").ToString <> "" Then


                        ObjText = rpt.ReportDefinition.ReportObjects("meas" & pos)
                        ObjText.Text = oTableCargoInfo.Rows(0)("sokhoi7").ToString & " CBM"
                    End If

                    If oTableCargoInfo.Rows(0)("sokien7").ToString <> "" Then
                        prTotal = prTotal + oTableCargoInfo.Rows(0)("sokien7").ToString
                    End If
                    pos = pos + 1

                End If
                If oTableCargoInfo.Rows(0)("containerno8").ToString <> "" Then

                    ObjText = rpt.ReportDefinition.ReportObjects("containerno" & pos)

                    ObjText.Text = oTableCargoInfo.Rows(0)("containerno8").ToString & "    " & oTableCargoInfo.Rows(0)("seal8").ToString

                    If oTableCargoInfo.Rows(0)("sokien8").ToString <> "" Then


                        ObjText = rpt.ReportDefinition.ReportObjects("amount" & pos)
                        ObjText.Text = oTableCargoInfo.Rows(0)("sokien8").ToString & " " & oTableCargoInfo.Rows(0)("pkgs").ToString
                    End If

                    If oTableCargoInfo.Rows(0)("sokg8").ToString <> "" Then

                        ObjText = rpt.ReportDefinition.ReportObjects("gross" & pos)
                        ObjText.Text = oTableCargoInfo.Rows(0)("sokg8").ToString & " KGS"

                    End If

                    If oTableCargoInfo.Rows(0)("sokhoi8").ToString <> "" Then


                        ObjText = rpt.ReportDefinition.ReportObjects("meas" & pos)
                        ObjText.Text = oTableCargoInfo.Rows(0)("sokhoi8").ToString & " CBM"
                    End If

                    If oTableCargoInfo.Rows(0)("sokien8").ToString <> "" Then
                        prTotal = prTotal + oTableCargoInfo.Rows(0)("sokien8").ToString
                    End If
                    pos = pos + 1

                End If
                If oTableCargoInfo.Rows(0)("containerno9").ToString <> "" Then

                    ObjText = rpt.ReportDefinition.ReportObjects("containerno" & pos)

                    ObjText.Text = oTableCargoInfo.Rows(0)("containerno9").ToString & "    " & oTableCargoInfo.Rows(0)("seal9").ToString

                    If oTableCargoInfo.Rows(0)("sokien9").ToString <> "" Then


                        ObjText = rpt.ReportDefinition.ReportObjects("amount" & pos)
                        ObjText.Text = oTableCargoInfo.Rows(0)("sokien9").ToString & " " & oTableCargoInfo.Rows(0)("pkgs").ToString
                    End If

                    If oTableCargoInfo.Rows(0)("sokg9").ToString <> "" Then

                        ObjText = rpt.ReportDefinition.ReportObjects("gross" & pos)
                        ObjText.Text = oTableCargoInfo.Rows(0)("sokg9").ToString & " KGS"

                    End If

                    If oTableCargoInfo.Rows(0)("sokhoi9").ToString <> "" Then


                        ObjText = rpt.ReportDefinition.ReportObjects("meas" & pos)
                        ObjText.Text = oTableCargoInfo.Rows(0)("sokhoi9").ToString & " CBM"
                    End If

                    If oTableCargoInfo.Rows(0)("sokien9").ToString <> "" Then
                        prTotal = prTotal + oTableCargoInfo.Rows(0)("sokien9").ToString
                    End If
                    pos = pos + 1

                End If
                ' totalp adds up the package counts of the filled slots. Counts of 10 and 5 give
                ' 15, followed by row 0's pkgs text.
                ObjText = rpt.ReportDefinition.ReportObjects("totalp")
                ObjText.Text = prTotal.ToString & " " & oTableCargoInfo.Rows(0)("pkgs").ToString

            End If
        End If

        If oTableremarks.Rows.Count > 0 Then

        End If


        If chkViewCBM.Checked = False Then

            ' When chkViewCBM is unchecked, Meas1 to Meas9 are all hidden, including report rows
            ' that no slot filled.
            For k = 0 To 8
                rpt.ReportDefinition.ReportObjects("Meas" & (k + 1)).ObjectFormat.EnableSuppress = 1
            Next
        End If


        ' ShowReport receives rpt before the margins and orientation are set. The refreshes at the
        ' end come after those changes.
        ShowReport(CrystalReportViewer1, rpt)

        If flag = 1 Then


            ' The page margins are copied from the global g values and applied only when flag is
            ' 1.
            Dim MarginProperty As Object = rpt.PrintOptions.PageMargins

            MarginProperty.topMargin = gTopM
            MarginProperty.bottomMargin = gBottomM
            MarginProperty.leftMargin = gLeftM
            MarginProperty.rightMargin = gRightM
            rpt.PrintOptions.ApplyPageMargins(CType(MarginProperty, PageMargins))

        End If


        If frmMain.mnuReportOrientationPortrait.Checked = True Then
            rpt.PrintOptions.PaperOrientation = PaperOrientation.Portrait
        Else
            rpt.PrintOptions.PaperOrientation = PaperOrientation.Landscape
        End If

        rpt.Refresh()
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.Show()

        Exit Sub
ErrorHandler:
        ' Errors close the form first and then show the message.
        Me.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub


    Private Sub frmRptArrival_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When the remarks form counts more than one bill, this form is hidden, but the report is
        ' still built below.
        If frmInBoundRemarks.CountBill > 1 Then
            Me.Hide()

        End If

        PrintRpt()
    End Sub

    Private Sub cmdprint_Click(ByVal sender As Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ComboBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chkAttachDescription_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Rebuilds the whole report, re-reading every table.
        PrintRpt()
    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click

        ' Refresh re-reads all four tables from the database and rebuilds the report from the
        ' layout file.
        PrintRpt()

    End Sub

    Private Sub cmdRefresh_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click

    End Sub

End Class

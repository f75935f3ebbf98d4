' Builds and shows Crystal Reports bill documents for the outbound record identified by
' gOutboundID. Four query routines each load one part of that record into form-level tables: the
' bill header, the cargo rows, the shipper, consignee and notify text, and the remarks row.
' PRINTREPORT and PrintRpt run all four queries first, because every later step reads those tables
' directly. Each printer loads a .rpt template from the application folder and writes text into
' named text objects. It hides optional objects according to the form's check boxes, then sets
' margins and orientation before the report goes to CrystalReportViewer1. Multi-line database text
' is flattened by padding each line with spaces, sized from the target object's width.
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Public Class frmPrintBillTramsmodalCargo
    ''' <summary>
    ''' Vessel and voyage of the current bill. PRINTREPORT copies them from the bill row just before
    ''' calling CheckLCLCargo, which quotes them into its SQL.
    ''' </summary>
    Private Vessel As String
    Private VoyAge As String
    ''' <summary>
    ''' Each oTable* field points at the first table of its data set after the matching query runs.
    ''' The printers read row 0 of these tables, so the queries must run first.
    ''' </summary>
    Public oTableCustomerInfo As DataTable
    Public oTableremarks As DataTable
    Public dsCustomerInfo As DataSet = New DataSet
    Public oTableBillOfLading As DataTable
    Public dsBillOfLading As DataSet = New DataSet
    Public oTableCargoInfo As DataTable
    Public dsCargoInfo As DataSet = New DataSet
    ''' <summary>
    ''' Set by the caller before printing. In PRINTREPORT, 0 selects the delivery order template and
    ''' any other value an arrival template. In both printers, 1 also applies the global page
    ''' margins, and in PRINTREPORT it adds REF and status text.
    ''' </summary>
    Public flag As Integer
    Private oTableCountContainerType As New DataTable
    Private Const strBillOfLadingSelect As String = "SELECT BillOfLadingIB.BLIB_Id as BillOfLadingId,BillOfLadingIB.BLIB_NO , " & _
                                                    " Vessel as OCeanVessel,VoyAge,POR,REF, PoL,DEST,ICDPort," & _
                                                    " PoD, Del, DESCRIPTIONFORSHIPPER, DESCRIPTIONOFGOODS,MARKS,CY_CFS_ITEM, BL_TYPE "
    Private Const strCargo As String = "Select Container.CONTAINER_NO,Seal,Container.CTN_SIZE_TYPE,Amount,Kind,RECEIVEDATE,Note,Meas,MeasUnit,GROSSWEIGHT,GROSSUNIT "
    ''' <summary>
    ''' Holds only the column list; MakeQueryCustomerInfo appends the FROM and WHERE parts.
    ''' </summary>
    Private Const strCustomerInfo As String = "Select Shipper, " & _
                                              "    Consignee,   Notify  "

    Private Function MakeQueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler
        MakeQueryCustomerInfo = strCustomerInfo
        MakeQueryCustomerInfo &= " FROM Outbound "
        MakeQueryCustomerInfo &= "  "
        MakeQueryCustomerInfo &= "  "
        MakeQueryCustomerInfo &= "WHERE "
        ' Rows without Continued=1 are excluded. If none qualify, the table comes back empty and
        ' both printers leave the Shipper, Consignee and Notify objects at their template text.
        MakeQueryCustomerInfo &= " BLOB_ID= @OutboundID And Continued=1"

        Exit Function
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Function


    ''' <summary>
    ''' Runs the customer query with gOutboundID bound as a parameter and leaves the result in
    ''' oTableCustomerInfo. On an error, the connection is closed and the message shown. If the
    ''' error came after the Clear, oTableCustomerInfo is left empty.
    ''' </summary>
    Private Sub QueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler
        Dim strSQL As String
        Dim Conn As New SqlConnection(strconnDG)
        Dim oDs As DataSet = New DataSet
        Dim cmd As SqlCommand
        If IsNothing(argCriteria) Then
            strSQL = MakeQueryCustomerInfo("", 1)
        Else
            strSQL = MakeQueryCustomerInfo(argCriteria, index)
        End If
        cmd = New SqlCommand(strSQL, Conn)
        ' Concatenating with an empty string sends gOutboundID as text, whatever type the global
        ' holds.
        cmd.Parameters.AddWithValue("@OutboundID", "" & gOutboundID)
        Dim oda As SqlDataAdapter = New SqlDataAdapter(cmd)
        Cursor = Cursors.WaitCursor
        Conn.Open()

        ' dsCustomerInfo lives as long as the form, and Fill adds rows to its existing
        ' BillOfLadingList table. Emptying the old table first stops a second print from showing
        ' the previous rows next to the new ones.
        If Not IsNothing(oTableCustomerInfo) Then
            oTableCustomerInfo.Clear()
        End If
        oda.Fill(dsCustomerInfo, "BillOfLadingList")
        ' The data set only ever receives the BillOfLadingList table, so Tables(0) is the table
        ' just filled.
        oTableCustomerInfo = dsCustomerInfo.Tables(0)

        Conn.Close()
        Cursor = Cursors.Default
        Exit Sub

ErrorHandler:
        Conn.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub


    Private Function MakeQueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler
        MakeQueryBillOfLading = " select * from outbound "
        MakeQueryBillOfLading &= " WHERE (BLoB_ID = @OutboundID) "
        MakeQueryBillOfLading &= "  "

        ' The inner call passes "", which fails this test, so it returns the base text without
        ' recursing again. In VB, comparing Nothing with "" gives True, so Nothing is treated like
        ' an empty criterion.
        If Not IsNothing(argCriteria) And Not argCriteria = "" Then
            MakeQueryBillOfLading = MakeQueryBillOfLading("", 1) & argCriteria
        End If

        Exit Function
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Function
    ''' <summary>
    ''' Follows the same steps as QueryCustomerInfo: bind gOutboundID, empty the old table, fill
    ''' dsBillOfLading, then point oTableBillOfLading at its first table. Both printers treat
    ''' Rows(0) of this table as the bill header.
    ''' </summary>
    Private Sub QueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler
        Dim strSQL As String
        Dim Conn As New SqlConnection(strconnDG)
        Dim oDs As DataSet = New DataSet
        Dim cmd As SqlCommand

        If IsNothing(argCriteria) Then
            strSQL = MakeQueryBillOfLading("", 1)
        Else
            strSQL = MakeQueryBillOfLading(argCriteria, index)
        End If

        cmd = New SqlCommand(strSQL, Conn)
        cmd.Parameters.AddWithValue("@OutboundID", "" & gOutboundID)
        Dim oda As SqlDataAdapter = New SqlDataAdapter(cmd)
        Cursor = Cursors.WaitCursor

        Conn.Open()
        If Not IsNothing(oTableBillOfLading) Then
            oTableBillOfLading.Clear()
        End If
        oda.Fill(dsBillOfLading, "BillOfLadingList")

        oTableBillOfLading = dsBillOfLading.Tables(0)

        Conn.Close()
        Cursor = Cursors.Default
        Exit Sub

ErrorHandler:
        ' Closing the connection here as well as on the success path releases it whichever step
        ' failed. Close on a connection that never opened does nothing.
        Conn.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Function MakeQueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler
        MakeQueryCargo = " select * from containertype "
        MakeQueryCargo &= "WHERE (outboundid = @OutboundID) "


        If Not IsNothing(argCriteria) And Not argCriteria = "" Then
            MakeQueryCargo = MakeQueryCargo & argCriteria
        End If

        Exit Function
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Function


    ''' <summary>
    ''' Fills dsCargoInfo and oTableCargoInfo with the cargo rows. No ORDER BY is added, so the
    ''' printers list containers in the order the server returns them.
    ''' </summary>
    Private Sub QueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler
        Dim strSQL As String
        Dim Conn As New SqlConnection(strconnDG)
        Dim oDs As DataSet = New DataSet
        Dim cmd As SqlCommand

        If IsNothing(argCriteria) Then
            strSQL = MakeQueryCargo("", 1)
        Else
            strSQL = MakeQueryCargo(argCriteria, index)
        End If

        cmd = New SqlCommand(strSQL, Conn)
        cmd.Parameters.AddWithValue("@OutboundID", "" & gOutboundID)
        Dim oda As SqlDataAdapter = New SqlDataAdapter(cmd)
        Cursor = Cursors.WaitCursor

        Conn.Open()
        If Not IsNothing(oTableCargoInfo) Then
            oTableCargoInfo.Clear()
        End If
        oda.Fill(dsCargoInfo, "BillOfLadingList")

        oTableCargoInfo = dsCargoInfo.Tables(0)
        Conn.Close()
        Cursor = Cursors.Default
        Exit Sub

ErrorHandler:
        Conn.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Reads the Outbound row with Continued=1 into oTableremarks for the arrival date, the
    ''' Demurage date and the payment text used by PRINTREPORT. Unlike the other queries, it fills a
    ''' new local DataSet each time, so the new table never holds old rows. Clearing the previous
    ''' table only empties the object the field pointed at before.
    ''' </summary>
    Private Sub QueryRemark(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler
        Dim strSQL As String
        Dim Conn As New SqlConnection(strconnDG)
        Dim oDs As DataSet = New DataSet
        Dim cmd As SqlCommand

        strSQL = "SELECT * "
        strSQL &= "FROM Outbound "
        strSQL &= "WHERE BLOB_id = @OutboundID And Continued=1"


        cmd = New SqlCommand(strSQL, Conn)
        cmd.Parameters.AddWithValue("@OutboundID", "" & gOutboundID)
        Dim oda As SqlDataAdapter = New SqlDataAdapter(cmd)
        Cursor = Cursors.WaitCursor

        Conn.Open()
        If Not IsNothing(oTableremarks) Then
            oTableremarks.Clear()
        End If
        oda.Fill(oDs, "remarks")

        oTableremarks = oDs.Tables(0)
        Conn.Close()
        Cursor = Cursors.Default
        Exit Sub

ErrorHandler:
        Conn.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Sub QueryCountContainer()
        Try

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when at least one container on bill gBillNoInBound (cargo with Continued=1)
    ''' also appears on a different bill of the same Vessel and VoyAge, and the bill has no
    ''' Freight_Charge_IB rows. PRINTREPORT then prefixes the goods description with "Part Of
    ''' Containers". Vessel and VoyAge must be set before the call. On an error, the message is
    ''' shown and the function ends without a Return, so it yields False.
    ''' </summary>
    Function CheckLCLCargo() As Boolean
        Try
            Dim strSql As String
            ''Kiem tra list container cua bill nay co thuoc bill nay ko?
            strSql = "select Top 1 Container_No "
            strSql &= " From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strSql &= " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID)"
            ' Single quotes are doubled in each value quoted into the SQL text, so a vessel name
            ' containing an apostrophe stays one literal.
            strSql &= " Where Vessel='" & Replace(Vessel, "'", "''") & "' And VoyAge='" & Replace(VoyAge, "'", "''") & "' And CargoIB.Continued=1 And BLIB_NO <>'" & Replace(gBillNoInBound, "'", "''") & "'"
            strSql &= " And Container_No In "
            strSql &= "(Select Container_No From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strSql &= " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID) Where BLIB_NO='" & Replace(gBillNoInBound, "'", "''") & "' And CargoIB.continued=1) "
            ' The last condition counts Freight_Charge_IB rows joined to this bill number. Any
            ' such row makes the whole WHERE false, so no row is returned and the function gives
            ' False.
            strSql &= " And (select count(*) from (Freight_Charge_IB LEFT JOIN BillOfLadingIB On Freight_Charge_IB.BLIB_ID=BillOfLadingIB.BLIB_ID) Where BLIB_No='" & Replace(gBillNoInBound, "'", "''") & "')=0"
            Dim table As New DataTable
            table = ReadTable(strSql)
            ' Top 1 limits the result to one row at most; a single row is enough to show that a
            ' container is shared.
            If table.Rows.Count = 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Function

    ''' <summary>
    ''' Prints the delivery order or arrival notice. It reruns all four queries and picks a template
    ''' from flag and the cargo row count. It then fills the header, customer, description,
    ''' container, remark and print-date objects, sets margins and orientation, and attaches the
    ''' document to CrystalReportViewer1. Any error, such as a template lacking one of the named
    ''' objects or a column the row lacks, jumps to the handler, which shows the message and stops.
    ''' </summary>
    Public Sub PRINTREPORT()
        On Error GoTo ErrorHandler

        QueryBillOfLading()
        QueryCargo()
        QueryCustomerInfo()
        QueryRemark()

        Dim oRpt As Object = New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim iTemp As Integer
        ' iTemp is the last cargo index printed in the main box, capped at 19 so that at most
        ' twenty containers go there. With 25 rows it is 19, with 12 rows it is 11, and with no
        ' rows it is -1.
        iTemp = IIf((oTableCargoInfo.Rows.Count - 1) > 19, 19, oTableCargoInfo.Rows.Count - 1)

        Dim iTotalAtt As Integer
        ' iTotalAtt counts the rows beyond the first twenty. For example, 25 rows give 25-1-19 =
        ' 5, while 20 or fewer rows give 0. A positive value selects ReportArrival20 below and the
        ' attach-list branch for the containers.
        iTotalAtt = oTableCargoInfo.Rows.Count - 1 - iTemp

        ' With flag 0, the delivery order template is used. If its file is missing, the path is
        ' shown and the sub returns without printing.
        If flag = 0 Then
            oRpt = New CrystalDecisions.CrystalReports.Engine.ReportDocument
            Dim sReportName As String = "ReportDeliveryOrderData"
            Dim sPathReport As String
            sPathReport = Application.StartupPath & "\" & sReportName & ".rpt"
            If Not System.IO.File.Exists(sPathReport) Then
                DisplayMessage(True, "Không có file Report:" & vbCrLf & sPathReport, "", 48)
                Exit Sub
            End If
            oRpt.Load(sPathReport)
        Else
            Dim sReportName As String
            ' ReportArrival20 must carry the BL_NO1, ToTalAttachContainer and ContainerAttach
            ' objects that the attach-list branch writes later.
            If iTotalAtt > 0 Then
                sReportName = "ReportArrival20"
            Else
                sReportName = "ReportArrival"
            End If

            Dim sPathReport As String
            sPathReport = Application.StartupPath & "\" & sReportName & ".rpt"
            If Not System.IO.File.Exists(sPathReport) Then
                DisplayMessage(True, "Không có file Report:" & vbCrLf & sPathReport, "", 48)
                Exit Sub
            End If
            oRpt.Load(sPathReport)
        End If

        ' Every template chosen above needs a text object named BL_NO. A missing name ends the
        ' print in the error handler.
        CType(oRpt.ReportDefinition.ReportObjects("BL_NO"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = gBillNoInBound

        '----- Customerinfo = Shipper ----------
        Dim i As Integer = 1
        Dim sShipper As String
        Dim sConsignee As String
        Dim sNotify As String
        Dim sPortOfDischarge As String
        If oTableCustomerInfo.Rows.Count > 0 Then
            ' i runs from 1 to 6, putting line i of the Shipper, Consignee and Notify text (blank
            ' past its last line) into text objects Shipper_1 to Shipper_6, Consignee_1 to 6 and
            ' Notify_1 to 6, so the template must have all eighteen.
            While i < 7
                ' vbLf is removed before splitting on vbCr, so a CR LF pair counts as one break.
                ' For "A" CR LF "B", the pieces are "A" and "B": Shipper_1 gets A, Shipper_2 gets
                ' B, and Shipper_3 to 6 get empty text. ElementAtOrDefault gives Nothing past the
                ' end, and & "" turns that into an empty string. Lines after the sixth are
                ' dropped.
                sShipper = Split(oTableCustomerInfo.Rows(0)("Shipper").ToString.Replace(vbLf, ""), vbCr).ElementAtOrDefault(i - 1) & ""   'strShipper1 là đối tượng công ty nhập
                CType(oRpt.ReportDefinition.ReportObjects("Shipper_" & i), CrystalDecisions.CrystalReports.Engine.TextObject).Text = sShipper

                sConsignee = Split(oTableCustomerInfo.Rows(0)("Consignee").ToString.Replace(vbLf, ""), vbCr).ElementAtOrDefault(i - 1) & ""   'strConsignee1 là đối tượng công ty xuất
                CType(oRpt.ReportDefinition.ReportObjects("Consignee_" & i), CrystalDecisions.CrystalReports.Engine.TextObject).Text = sConsignee

                sNotify = Split(oTableCustomerInfo.Rows(0)("Notify").ToString.Replace(vbLf, ""), vbCr).ElementAtOrDefault(i - 1) & ""   'strNotify1 là đối tượng công ty xuất
                CType(oRpt.ReportDefinition.ReportObjects("Notify_" & i), CrystalDecisions.CrystalReports.Engine.TextObject).Text = sNotify

                i = i + 1
            End While
        End If

        '------ In Billinfonormal---------
        If oTableBillOfLading.Rows.Count > 0 Then

            ' These two objects are written only for flag 1, so the other templates need not
            ' contain REF or TXTSTATUSSEND. The status text is whatever ComboBox1 on
            ' frmInBoundRemarks shows.
            If flag = 1 Then

                CType(oRpt.ReportDefinition.ReportObjects("REF"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = oTableBillOfLading.Rows(0).Item("REF").ToString

                'Review house lưu evp ở bên này
                CType(oRpt.ReportDefinition.ReportObjects("TXTSTATUSSEND"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = frmInBoundRemarks.ComboBox1.Text
            End If
            ' Columns are read by name from the Outbound row returned by SELECT *. A name the
            ' table lacks raises an error that ends the print in the handler.
            CType(oRpt.ReportDefinition.ReportObjects("OceanVessel"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = oTableBillOfLading.Rows(0).Item("OCeanVessel").ToString
            CType(oRpt.ReportDefinition.ReportObjects("VoyNo"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = oTableBillOfLading.Rows(0).Item("VoyAge").ToString

            CType(oRpt.ReportDefinition.ReportObjects("POR"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = oTableBillOfLading.Rows(0).Item("POR").ToString
            CType(oRpt.ReportDefinition.ReportObjects("POL"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = oTableBillOfLading.Rows(0).Item("POL").ToString
            CType(oRpt.ReportDefinition.ReportObjects("POD"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = oTableBillOfLading.Rows(0).Item("POD").ToString
            CType(oRpt.ReportDefinition.ReportObjects("DEL"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = oTableBillOfLading.Rows(0).Item("DEL").ToString
            CType(oRpt.ReportDefinition.ReportObjects("DEST"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = oTableBillOfLading.Rows(0).Item("DEST").ToString
            CType(oRpt.ReportDefinition.ReportObjects("CY_CFS"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = oTableBillOfLading.Rows(0).Item("CY_CFS_ITEM").ToString


            CType(oRpt.ReportDefinition.ReportObjects("Shipment"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = _
            oTableBillOfLading.Rows(0).Item("shipemt").ToString

            CType(oRpt.ReportDefinition.ReportObjects("txticdPort"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = oTableBillOfLading.Rows(0).Item("ICDPort").ToString


            With CType(oRpt.ReportDefinition.ReportObjects("Description"), CrystalDecisions.CrystalReports.Engine.TextObject)
                'Lấy giá trị của desciption xuống
                sPortOfDischarge = oTableBillOfLading.Rows(0).Item("DESCRIPTIONOFGOODS").ToString()

                Dim delims() As String
                Dim s As String
                ' Splitting only on vbCr leaves any vbLf at the start of the next piece, and here
                ' those characters stay in the text.
                delims = Split(sPortOfDischarge, vbCr, -1)
                QueryCountContainer()

                s = ""
                ' These fields must be set before CheckLCLCargo runs, because it builds its SQL
                ' from them.
                Vessel = oTableBillOfLading.Rows(0).Item("OCeanVessel").ToString
                VoyAge = oTableBillOfLading.Rows(0).Item("VoyAge").ToString
                If CheckLCLCargo() Then
                    ' The prefix carries its own trailing spaces, like the padded description
                    ' lines that follow it.
                    s = " Part Of Containers                                                      "
                End If
                Dim r As Integer = 0
                Dim repeat_magic As Integer = 0
                For r = 0 To delims.Length - 1
                    s = s & delims(r)
                    ' Each line gets five spaces for every step from its length up to Width \ 50.
                    ' With a Width of 5000, the bound is 100: a 30-character line gets 71 passes,
                    ' or 355 spaces. A line of exactly 100 characters gets one pass, and a longer
                    ' line gets none.
                    For repeat_magic = delims(r).Length To .Width \ 50
                        s = s & "     "

                    Next
                Next
                .Text = s
            End With
        End If

        ' Nothing is written to the cargo objects when there are no cargo rows, so they keep their
        ' template text.
        If oTableCargoInfo.Rows.Count > 0 Then

            Dim sCont As String = ""
            Dim TotalGross As Double = 0
            Dim TotalMeas As Double = 0
            Dim sCurGross As String
            Dim sCurMeas As String
            '-----If nhieu hon 20 Container---------
            If iTotalAtt > 0 Then
                ' More than twenty containers: every row goes into the ContainerAttach list, the
                ' main Container box just says "Attach List", and the totals cover all rows. The
                ' message box holds up the print until the user closes it.
                Dim sContNo As String = ""
                MsgBox("This bill has attach list! ")
                CType(oRpt.ReportDefinition.ReportObjects("BL_NO1"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = gBillNoInBound
                CType(oRpt.ReportDefinition.ReportObjects("ToTalAttachContainer"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = "Total : " & oTableCargoInfo.Rows.Count & " Containers"
                For n As Integer = 0 To oTableCargoInfo.Rows.Count - 1
                    ' n<=8 covers row numbers 1 to 9, giving two-digit labels. For example, n=0
                    ' prints (01), n=8 prints (09) and n=9 prints (10).
                    If n <= 8 Then
                        sContNo = sContNo & "(0"
                    Else
                        sContNo = sContNo & "("
                    End If
                    sContNo = sContNo & n + 1 & ")   " & oTableCargoInfo.Rows(n).Item("Container_No").ToString.Trim
                    sContNo = sContNo & "                  " & oTableCargoInfo.Rows(n).Item("CTN_SIZE_TYPE").ToString.Trim & "                  "
                    sContNo = sContNo & oTableCargoInfo.Rows(n).Item("Seal").ToString.Trim & "                                                                "
                    ' A blank GrossWeight (empty text, or DBNull, whose ToString is empty) counts
                    ' as 0. Any other value is converted to Double by the addition. Meas is
                    ' handled the same way on the next line.
                    TotalGross = TotalGross + IIf(oTableCargoInfo.Rows(n).Item("GrossWeight").ToString.Trim.Length > 0, oTableCargoInfo.Rows(n).Item("GrossWeight"), 0)
                    TotalMeas = TotalMeas + IIf(oTableCargoInfo.Rows(n).Item("Meas").ToString.Trim.Length > 0, oTableCargoInfo.Rows(n).Item("Meas"), 0)

                    ' The unit printed after each total comes from the last row, because each pass
                    ' overwrites it.
                    sCurGross = oTableCargoInfo.Rows(n).Item("GrossUnit").ToString
                    sCurMeas = oTableCargoInfo.Rows(n).Item("measUnit").ToString
                Next
                CType(oRpt.ReportDefinition.ReportObjects("ContainerAttach"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = sContNo
                CType(oRpt.ReportDefinition.ReportObjects("Container"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = "Attach List"
                ' FormatNumber with 2 digits prints two decimals in the current culture's format,
                ' with the unit directly after and no space. For example, 1500.5 with unit KGS
                ' gives 1,500.50KGS in an English culture.
                CType(oRpt.ReportDefinition.ReportObjects("Gross"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FormatNumber(TotalGross, 2) & sCurGross
                CType(oRpt.ReportDefinition.ReportObjects("CBM"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FormatNumber(TotalMeas, 2) & sCurMeas
            Else
                ' Here iTotalAtt is 0, so iTemp equals Rows.Count - 1 and the loop covers every
                ' row, twenty at most.
                For n As Integer = 0 To iTemp
                    TotalGross = TotalGross + IIf(oTableCargoInfo.Rows(n).Item("GrossWeight").ToString.Trim.Length > 0, oTableCargoInfo.Rows(n).Item("GrossWeight"), 0)
                    TotalMeas = TotalMeas + IIf(oTableCargoInfo.Rows(n).Item("Meas").ToString.Trim.Length > 0, oTableCargoInfo.Rows(n).Item("Meas"), 0)

                    ' Each container is written as number /size type /seal, followed by a long run
                    ' of spaces that separates it from the next entry in the Container object.
                    sCont = sCont & oTableCargoInfo.Rows(n).Item("CONTAINER_NO").ToString & " /" & oTableCargoInfo.Rows(n).Item("CTN_SIZE_TYPE").ToString & " /" & oTableCargoInfo.Rows(n).Item("Seal").ToString
                    sCurGross = oTableCargoInfo.Rows(n).Item("GrossUnit").ToString
                    sCurMeas = oTableCargoInfo.Rows(n).Item("measUnit").ToString
                    sCont = sCont & "                                                                                                   "
                Next
                CType(oRpt.ReportDefinition.ReportObjects("Gross"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FormatNumber(TotalGross, 2) & sCurGross
                CType(oRpt.ReportDefinition.ReportObjects("CBM"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FormatNumber(TotalMeas, 2) & sCurMeas
                CType(oRpt.ReportDefinition.ReportObjects("Container"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = sCont
            End If
        End If

        ' CDate turns the stored text into a date, which is then assigned to Text in the current
        ' culture's date format. An empty or unparsable ArrivalDate raises an error that ends the
        ' print in the handler.
        If oTableremarks.Rows.Count > 0 Then
            CType(oRpt.ReportDefinition.ReportObjects("Arrival"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = _
                CDate(oTableremarks.Rows(0).Item("ArrivalDate").ToString())
            ' Demurage is written only when chkPrint on frmInBoundRemarks is ticked; otherwise
            ' that object keeps its template text.
            If frmInBoundRemarks.chkPrint.Checked Then
                CType(oRpt.ReportDefinition.ReportObjects("Demurage"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = _
                    CDate(oTableremarks.Rows(0).Item("Demurage").ToString())
            End If

            ' Payment reads as the Prepaid_Collect value, then "  -  ", then BL_TYPE from the bill
            ' row.
            With CType(oRpt.ReportDefinition.ReportObjects("Payment"), CrystalDecisions.CrystalReports.Engine.TextObject)
                .Text = oTableremarks.Rows(0).Item("Prepaid_Collect").ToString
                .Text &= "  -  " & IIf(oTableBillOfLading.Rows.Count > 0, oTableBillOfLading.Rows(0).Item("BL_TYPE").ToString, "")
            End With
        End If

        '-- print date ----------------
        Dim _date As Date

        ' The print date from dtpPrintdate on frmInBoundRemarks is split into three objects as
        ' plain numbers, so the fifth of March prints Day 5 and Month 3 with no leading zeros.
        _date = frmInBoundRemarks.dtpPrintdate.Value
        CType(oRpt.ReportDefinition.ReportObjects("Day"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = _date.Day
        CType(oRpt.ReportDefinition.ReportObjects("Month"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = _date.Month
        CType(oRpt.ReportDefinition.ReportObjects("Year"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = _date.Year
        '-------end date-----------------------------------------

        'Load file report vào crystal viewer what you see is what you get
        CrystalReportViewer1.ReportSource = oRpt

        Dim nocopy As Object

        ' Only flag 1 applies custom margins. The four global values are written into the margins
        ' object read from PrintOptions and then passed to ApplyPageMargins. Other flag values
        ' keep the template's margins.
        If flag = 1 Then
            nocopy = oRpt.PrintOptions.PageMargins
            nocopy.topMargin = gTopM
            nocopy.bottomMargin = gBottomM
            nocopy.leftMargin = gLeftM
            nocopy.rightMargin = gRightM

            oRpt.PrintOptions.ApplyPageMargins(nocopy)
        End If

        ' Orientation follows the Portrait menu item on frmMain; when it is unchecked, the page is
        ' Landscape.
        If frmMain.mnuReportOrientationPortrait.Checked Then
            oRpt.PrintOptions.PaperOrientation = PaperOrientation.Portrait
        Else
            oRpt.PrintOptions.PaperOrientation = PaperOrientation.Landscape
        End If
        oRpt.Refresh()

        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.Show()

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Prints the house bill. It reruns the four queries and picks one of four templates from
    ''' chkDraft and the FCL column. It then fills the customer, freight, vessel, port, description,
    ''' shipping mark and cargo objects, and sets which of them are visible from the form's check
    ''' boxes. Any error in the outer block closes the form and then shows the message. Errors
    ''' inside the description and attach-list blocks are caught and ignored, so the rest of the
    ''' report still prints.
    ''' </summary>
    Public Sub PrintRpt()
        Try

            QueryBillOfLading()
            QueryCargo()
            QueryCustomerInfo()
            QueryRemark()

            Dim oRpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument

            Dim sReportName As String
            If chkDraft.Checked Then
                ' FCL is compared in upper case, so True, true or TRUE all pick the FCL template,
                ' and any other text, including empty, picks the LCL one. chkDraft selects the
                ' _hinh variant of either. Rows(0) is read without a count check, so a missing
                ' bill row ends in the Catch, which closes the form.
                If UCase(oTableBillOfLading.Rows(0).Item("FCL").ToString) = "TRUE" Then
                    sReportName = "rptHouseBillData_hinh_attachlist_Transmodal_Cargo"
                Else
                    sReportName = "rptHouseBillData_hinh_LCL_attachlist_Transmodal_Cargo"
                End If

            Else
                If UCase(oTableBillOfLading.Rows(0).Item("FCL").ToString) = "TRUE" Then
                    sReportName = "rptHouseBillData_attachlist_Transmodal_Cargo"
                Else
                    sReportName = "rptHouseBillData_LCL_attachlist_Transmodal_Cargo"
                End If
            End If
            Dim sPathReport As String
            sPathReport = Application.StartupPath & "\" & sReportName & ".rpt"
            If Not System.IO.File.Exists(sPathReport) Then
                DisplayMessage(True, "Không có file Report:" & vbCrLf & sPathReport, "", 48)
                Exit Sub
            End If
            oRpt.Load(sPathReport)

            If oTableCustomerInfo.Rows.Count > 0 Then

                With CType(oRpt.ReportDefinition.ReportObjects("shipper_1"), CrystalDecisions.CrystalReports.Engine.TextObject)
                    Dim delims() As String
                    Dim s As String

                    ' Each source line is padded with single spaces up to Width \ 10. With a Width
                    ' of 3000, the bound is 300, so a 40-character line gets 261 spaces. Any vbLf
                    ' left at the start of a piece becomes a space. s starts as Nothing, which &
                    ' treats as an empty string.
                    delims = Split(oTableCustomerInfo.Rows(0).Item("shipper").ToString(), vbCr)

                    For x As Integer = 0 To delims.Length - 1

                        s = s & delims(x).Replace(vbLf, " ")

                        For y As Integer = delims(x).Length To .Width \ 10
                            s = s & " "
                        Next y

                    Next

                    .Text = s
                End With
                With CType(oRpt.ReportDefinition.ReportObjects("Consignee_1"), CrystalDecisions.CrystalReports.Engine.TextObject)
                    Dim delims() As String
                    Dim s As String

                    delims = Split(oTableCustomerInfo.Rows(0).Item("Consignee").ToString(), vbCr)

                    For x As Integer = 0 To delims.Length - 1

                        ' Consignee differs from Shipper and Notify only in turning each vbLf into
                        ' two spaces instead of one.
                        s = s & delims(x).Replace(vbLf, "  ")

                        For y As Integer = delims(x).Length To .Width \ 10
                            s = s & " "
                        Next y

                    Next

                    .Text = s
                End With
                'Notify
                With CType(oRpt.ReportDefinition.ReportObjects("notify_1"), CrystalDecisions.CrystalReports.Engine.TextObject)
                    Dim delims() As String
                    Dim s As String

                    delims = Split(oTableCustomerInfo.Rows(0).Item("notify").ToString(), vbCr)

                    For x As Integer = 0 To delims.Length - 1
                        s = s & delims(x).Replace(vbLf, " ")
                        For y As Integer = delims(x).Length To .Width \ 10
                            s = s & " "
                        Next y

                    Next

                    .Text = s
                End With
            End If


            If oTableBillOfLading.Rows.Count > 0 Then


                ' A tongkien value that is empty or exactly "0" leaves totalp at its template
                ' text. Any other value, such as "12" with pkgs "CARTONS", prints as "12 CARTONS".
                ' Text such as "0.00" does not equal "0", so it still prints.
                If oTableBillOfLading.Rows(0)("tongkien").ToString = "" Or oTableBillOfLading.Rows(0)("tongkien").ToString = "0" Then
                Else : CType(oRpt.ReportDefinition.ReportObjects("totalp"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = _
                    oTableBillOfLading.Rows(0)("tongkien").ToString & " " & oTableBillOfLading.Rows(0)("pkgs").ToString
                End If

                ' tongkg and tongkhoi follow the same rule. For example, "2500" prints as "2500
                ' KGS" with two spaces, and a tongkhoi of "18.5" prints as "18.5 CBM".
                If oTableBillOfLading.Rows(0)("tongkg").ToString = "" Or oTableBillOfLading.Rows(0)("tongkg").ToString = "0" Then
                Else : CType(oRpt.ReportDefinition.ReportObjects("totalg"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = _
                    oTableBillOfLading.Rows(0)("tongkg").ToString & "  KGS"
                End If
                If oTableBillOfLading.Rows(0)("tongkhoi").ToString = "" Or oTableBillOfLading.Rows(0)("tongkhoi").ToString = "0" Then
                Else : CType(oRpt.ReportDefinition.ReportObjects("totalc"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = _
                    oTableBillOfLading.Rows(0)("tongkhoi").ToString & " CBM"
                End If

                CType(oRpt.ReportDefinition.ReportObjects("PAYABLEAT"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = _
                oTableBillOfLading.Rows(0)("FreightPayableAt").ToString
                ' billNo and billNo1 both show the mblmawb column.
                CType(oRpt.ReportDefinition.ReportObjects("billNo"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = _
                oTableBillOfLading.Rows(0)("mblmawb").ToString

                CType(oRpt.ReportDefinition.ReportObjects("PreightCharges1"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = _
                    oTableBillOfLading.Rows(0)("FreightAmount").ToString

                CType(oRpt.ReportDefinition.ReportObjects("prepaid"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = _
                oTableBillOfLading.Rows(0)("prepaid").ToString

                CType(oRpt.ReportDefinition.ReportObjects("collect"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = _
                oTableBillOfLading.Rows(0)("collect").ToString

                CType(oRpt.ReportDefinition.ReportObjects("billNo1"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = _
                oTableBillOfLading.Rows(0)("mblmawb").ToString

                With CType(oRpt.ReportDefinition.ReportObjects("loaddate"), CrystalDecisions.CrystalReports.Engine.TextObject)
                    Dim delims() As String
                    Dim s As String = ""
                    ' This raw OnboardDate is replaced a few lines below by the padded version, so
                    ' only the padded text remains.
                    .Text = oTableBillOfLading.Rows(0)("OnboardDate").ToString
                    delims = Split(oTableBillOfLading.Rows(0)("OnboardDate").ToString(), vbCr)

                    For x As Integer = 0 To delims.Length - 1
                        s = s & delims(x).Replace(vbLf, " ")
                        For y As Integer = delims(x).Length To .Width \ 10
                            s = s & " "
                        Next y

                    Next

                    .Text = s
                End With

                CType(oRpt.ReportDefinition.ReportObjects("placeanddate"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = _
                oTableBillOfLading.Rows(0)("placeanddate").ToString

                ' chkMother decides where Vessel and VoyAge go: to OceanVesselName and VoyNo when
                ' ticked, or to Pre_Vessel and Pre_VoyNo otherwise. The pair not chosen keeps its
                ' template text.
                If chkMother.Checked Then
                    CType(oRpt.ReportDefinition.ReportObjects("OceanVesselName"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = _
                        oTableBillOfLading.Rows(0)("Vessel").ToString
                    CType(oRpt.ReportDefinition.ReportObjects("VoyNo"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = _
                        oTableBillOfLading.Rows(0)("VoyAge").ToString
                Else
                    CType(oRpt.ReportDefinition.ReportObjects("Pre_Vessel"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = _
                        oTableBillOfLading.Rows(0)("Vessel").ToString
                    CType(oRpt.ReportDefinition.ReportObjects("Pre_VoyNo"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = _
                        oTableBillOfLading.Rows(0)("VoyAge").ToString

                End If
                CType(oRpt.ReportDefinition.ReportObjects("totalcontainer"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = _
                    oTableBillOfLading.Rows(0)("saycontainer").ToString

                'ORIGIN   ;SURRENDERED ,;SEAWAY
                CType(oRpt.ReportDefinition.ReportObjects("txtsur"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = _
                cboBillType.Text
                'end surrender word

                CType(oRpt.ReportDefinition.ReportObjects("PlaceOfReceipt"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = _
                oTableBillOfLading.Rows(0)("POr").ToString
                CType(oRpt.ReportDefinition.ReportObjects("PortOfLoading"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = _
                oTableBillOfLading.Rows(0)("POL").ToString
                CType(oRpt.ReportDefinition.ReportObjects("PortOfDischarge"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = _
                oTableBillOfLading.Rows(0)("POD").ToString

                CType(oRpt.ReportDefinition.ReportObjects("PlaceOfDelivery"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = _
                oTableBillOfLading.Rows(0)("DEL").ToString
                ' FinalDestination gets DEST only when chkDest is ticked.
                If chkDest.Checked Then
                    CType(oRpt.ReportDefinition.ReportObjects("FinalDestination"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = _
                    oTableBillOfLading.Rows(0)("DEST").ToString
                End If

                CType(oRpt.ReportDefinition.ReportObjects("CY_CFS"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = _
                oTableBillOfLading.Rows(0)("CY_CFS_ITEM").ToString

                With CType(oRpt.ReportDefinition.ReportObjects("agencyname"), CrystalDecisions.CrystalReports.Engine.TextObject)
                    Dim delims() As String
                    Dim s As String

                    delims = Split(oTableBillOfLading.Rows(0)("agencyname").ToString(), vbCr)

                    For x As Integer = 0 To delims.Length - 1

                        s = s & delims(x).Replace(vbLf, " ")

                        For y As Integer = delims(x).Length To .Width \ 10
                            s = s & " "
                        Next y

                    Next

                    .Text = s
                End With


                'Number of originals comes from Invoice
                CType(oRpt.ReportDefinition.ReportObjects("NoOfOrigineBL"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = _
                    oTableBillOfLading.Rows(0)("numberoforiginal").ToString

                Dim sPortOfDischarge As String
                Dim sShipmark As String

                ' sPortOfDischarge holds the DESCRIPTION column here, which feeds Description1.
                sPortOfDischarge = oTableBillOfLading.Rows(0).Item("DESCRIPTION").ToString()
                sShipmark = oTableBillOfLading.Rows(0).Item("ShippingMarks").ToString()

                Dim si As String
                ' The With blocks are nested: the inner one fills ShippingMarks, and after its End
                ' With the outer block targets Description1 again.
                With CType(oRpt.ReportDefinition.ReportObjects("Description1"), CrystalDecisions.CrystalReports.Engine.TextObject)
                    Dim rule() As String

                    With CType(oRpt.ReportDefinition.ReportObjects("ShippingMarks"), CrystalDecisions.CrystalReports.Engine.TextObject)
                        Dim zx As String
                        Dim abc() As String

                        abc = Split(sShipmark, vbCr, -1)

                        For d As Integer = 0 To abc.Length - 1
                            zx = zx & abc(d).Replace(vbLf, " ")
                            For h As Integer = abc(d).Length To .Width \ 10
                                zx = zx & " "
                            Next
                        Next
                        .Text = zx
                    End With

                    ' This first pass keeps vbLf characters. Inside the Try below, the text is set
                    ' raw and then replaced by a pass that turns vbLf into spaces, so that last
                    ' version is what prints unless an error stops it first.
                    rule = Split(sPortOfDischarge, vbCr, -1)
                    For x As Integer = 0 To rule.Length - 1
                        si = si & rule(x)
                        For y As Integer = rule(x).Length To .Width \ 10
                            si = si & " "
                        Next
                    Next
                    .Text = si
                    Try
                        .Text = sPortOfDischarge

                        Dim s As String = ""

                        Dim delims() As String = Split(sPortOfDischarge, vbCr)

                        For x As Integer = 0 To delims.Length - 1
                            s = s & delims(x).Replace(vbLf, " ")

                            For y As Integer = delims(x).Length To .Width \ 10
                                s = s & " "
                            Next
                        Next
                        .Text = s


                        ' With chkAttachDesc ticked, the description moves to txtAttactlist and
                        ' Description1 is hidden. chkAttachShippingMarks does the same for the
                        ' shipping marks. Because it runs second, ticking both leaves
                        ' txtAttactlist holding the marks.
                        If chkAttachDesc.Checked Then
                            Dim txt As Object
                            txt = oRpt.ReportDefinition.ReportObjects("txtAttactlist")
                            txt.Text = .Text
                            oRpt.ReportDefinition.ReportObjects("description1").ObjectFormat.EnableSuppress = True

                        End If
                        If chkAttachShippingMarks.Checked Then
                            Dim txt As Object
                            txt = oRpt.ReportDefinition.ReportObjects("txtAttactlist")
                            txt.Text = CType(oRpt.ReportDefinition.ReportObjects("ShippingMarks"), CrystalDecisions.CrystalReports.Engine.TextObject).Text
                            oRpt.ReportDefinition.ReportObjects("ShippingMarks").ObjectFormat.EnableSuppress = True
                        End If
                    Catch ex As Exception

                    Finally

                    End Try
                End With
            End If

            If oTableCargoInfo.Rows.Count > 0 Then

                Dim sCont As String = ""
                Dim TotalGross As Double = 0
                Dim TotalMeas As Double = 0
                Dim TotalAmount As Double = 0
                Dim icount As Integer = 1

                Dim sAmount As String = ""
                Dim sWeight As String = ""
                Dim sMeas As String = ""

                ' These references are late-bound Objects, so Width and Text can be read and set
                ' without casting to TextObject.
                Dim obContaNo As Object = oRpt.ReportDefinition.ReportObjects("containerno1")
                Dim obAmount As Object = oRpt.ReportDefinition.ReportObjects("amount1")
                Dim obGross As Object = oRpt.ReportDefinition.ReportObjects("gross1")
                Dim obMeas As Object = oRpt.ReportDefinition.ReportObjects("meas1")

                If oTableCargoInfo.Rows.Count > 0 Then
                    For r As Integer = 0 To oTableCargoInfo.Rows.Count - 1
                        ' A row with empty text in one column adds nothing to that column's list,
                        ' but it still counts toward the FCL container total below. Each list
                        ' entry ends in vbCr, which the padding pass later splits on.
                        If oTableCargoInfo.Rows(r).Item("containerno").ToString <> "" Then
                            sCont = sCont & oTableCargoInfo.Rows(r).Item("containerno").ToString & "/" & oTableCargoInfo.Rows(r).Item("seal").ToString & "                     " & vbCr

                        End If

                        If oTableCargoInfo.Rows(r).Item("sokien").ToString <> "" Then
                            sAmount = sAmount & oTableCargoInfo.Rows(r).Item("sokien").ToString & " " & oTableCargoInfo.Rows(r).Item("type").ToString & vbCr

                        End If

                        If oTableCargoInfo.Rows(r).Item("sokg").ToString <> "" Then
                            ' Weights are formatted with two decimals and volumes with three. In
                            ' an English culture, 1200.5 lists as 1,200.50 KGS and 18.5 lists as
                            ' 18.500 CBM.
                            sWeight = sWeight & FormatNumber(oTableCargoInfo.Rows(r).Item("sokg").ToString, 2) & " KGS" & vbCr
                            ' The text is converted to Double by the addition. Non-numeric text
                            ' raises an error that ends the print in the outer Catch.
                            TotalGross = TotalGross + oTableCargoInfo.Rows(r).Item("sokg").ToString
                        End If
                        If oTableCargoInfo.Rows(r).Item("sokhoi").ToString <> "" Then
                            sMeas = sMeas & FormatNumber(oTableCargoInfo.Rows(r).Item("sokhoi").ToString, 3) & " CBM" & vbCr
                            TotalMeas = TotalMeas + oTableCargoInfo.Rows(r).Item("sokhoi").ToString
                        End If

                        If oTableCargoInfo.Rows(r).Item("sokien").ToString <> "" Then
                            TotalAmount = TotalAmount + oTableCargoInfo.Rows(r).Item("sokien").ToString
                        End If
                    Next

                End If

                Dim obContaNoATT As Object = oRpt.ReportDefinition.ReportObjects("containernoAtt")
                Dim obAmountATT As Object = oRpt.ReportDefinition.ReportObjects("AmountAtt")
                Dim obGrossATT As Object = oRpt.ReportDefinition.ReportObjects("GrossAtt")
                Dim obMeasATT As Object = oRpt.ReportDefinition.ReportObjects("MeasAtt")

                ' Here FCL must be exactly "True". In that case the footer gives the cargo row
                ' count, so 3 rows produce "TOTAL : 3 CONTAINERS"; otherwise the footer stops at
                ' "TOTAL : ". Each entry already ends in vbCr, so the extra vbCr leaves a blank
                ' line before the dashes.
                If oTableBillOfLading.Rows(0)("FCL").ToString = "True" Then
                    sCont = sCont & vbCr & "----------------------------" & vbCr
                    sCont = sCont & "TOTAL : " & oTableCargoInfo.Rows.Count.ToString & " CONTAINERS"
                Else
                    sCont = sCont & vbCr & "----------------------------" & vbCr
                    sCont = sCont & "TOTAL : "
                End If


                Dim arr As String()
                arr = Split(sCont, vbCr)
                Dim x As Integer
                Dim y As Integer
                Dim rs As String
                ' In this block, padding is bounded by Width \ 22. With a Width of 4400 the bound
                ' is 200, so a 30-character line gets 171 spaces.
                For x = 0 To arr.Length - 1
                    rs = rs & arr(x).Replace(vbLf, " ")
                    For y = arr(x).Length To obContaNo.Width \ 22
                        rs = rs & " "
                    Next
                Next
                obContaNo.Text = rs
                ' The main object and its attach-list twin receive identical text; the
                ' chkContainer section below decides which one is visible.
                obContaNoATT.text = rs
                rs = ""

                sAmount = sAmount & vbCr & "----------------" & vbCr
                ' The amount total is printed with no decimals and followed by the type of the
                ' first cargo row only.
                sAmount = sAmount & FormatNumber(TotalAmount.ToString, 0).ToString & " " & oTableCargoInfo.Rows(0)("type").ToString

                arr = Split(sAmount, vbCr)
                For x = 0 To arr.Length - 1
                    rs = rs & arr(x).Replace(vbLf, " ")
                    For y = arr(x).Length To obAmount.Width \ 22
                        rs = rs & " "
                    Next
                Next
                obAmount.Text = rs
                obAmountATT.text = rs

                rs = ""

                sWeight = sWeight & vbCr & "----------------" & vbCr
                sWeight = sWeight & FormatNumber(TotalGross.ToString, 2).ToString & " KGS"

                arr = Split(sWeight, vbCr)
                For x = 0 To arr.Length - 1
                    rs = rs & arr(x).Replace(vbLf, " ")
                    For y = arr(x).Length To obGross.Width \ 22
                        rs = rs & " "
                    Next
                Next
                obGross.Text = rs
                obGrossATT.text = rs

                rs = ""

                sMeas = sMeas & vbCr & "-------------" & vbCr
                sMeas = sMeas & FormatNumber(TotalMeas.ToString, 3).ToString & " CBM"

                arr = Split(sMeas, vbCr)
                For x = 0 To arr.Length - 1
                    rs = rs & arr(x).Replace(vbLf, " ")
                    For y = arr(x).Length To obMeas.Width \ 22
                        rs = rs & " "
                    Next
                Next
                obMeas.Text = rs
                obMeasATT.text = rs

                ' Ticking chkContainer shows the attach-list set (containernoatt, amountatt,
                ' grossatt) and hides the main set; unticking it does the reverse. In both cases,
                ' the visible measure object appears only when chkViewCBM is ticked.
                If chkContainer.Checked Then
                    oRpt.ReportDefinition.ReportObjects("containerno1").ObjectFormat.EnableSuppress = True
                    oRpt.ReportDefinition.ReportObjects("amount1").ObjectFormat.EnableSuppress = True
                    oRpt.ReportDefinition.ReportObjects("Meas1").ObjectFormat.EnableSuppress = True
                    oRpt.ReportDefinition.ReportObjects("gross1").ObjectFormat.EnableSuppress = True

                    oRpt.ReportDefinition.ReportObjects("containernoatt").ObjectFormat.EnableSuppress = False
                    oRpt.ReportDefinition.ReportObjects("amountatt").ObjectFormat.EnableSuppress = False
                    oRpt.ReportDefinition.ReportObjects("grossatt").ObjectFormat.EnableSuppress = False
                    If chkViewCBM.Checked Then
                        oRpt.ReportDefinition.ReportObjects("Measatt").ObjectFormat.EnableSuppress = False
                    Else
                        oRpt.ReportDefinition.ReportObjects("Measatt").ObjectFormat.EnableSuppress = True
                    End If

                Else

                    ' Meas1 is first shown and then set again from chkViewCBM a few lines below,
                    ' so the check box decides in the end.
                    oRpt.ReportDefinition.ReportObjects("Meas1").ObjectFormat.EnableSuppress = False
                    oRpt.ReportDefinition.ReportObjects("containerno1").ObjectFormat.EnableSuppress = False
                    oRpt.ReportDefinition.ReportObjects("amount1").ObjectFormat.EnableSuppress = False
                    oRpt.ReportDefinition.ReportObjects("gross1").ObjectFormat.EnableSuppress = False

                    oRpt.ReportDefinition.ReportObjects("Measatt").ObjectFormat.EnableSuppress = True
                    oRpt.ReportDefinition.ReportObjects("containernoatt").ObjectFormat.EnableSuppress = True
                    oRpt.ReportDefinition.ReportObjects("amountatt").ObjectFormat.EnableSuppress = True
                    oRpt.ReportDefinition.ReportObjects("grossatt").ObjectFormat.EnableSuppress = True
                    If chkViewCBM.Checked Then
                        oRpt.ReportDefinition.ReportObjects("Meas1").ObjectFormat.EnableSuppress = False
                    Else
                        oRpt.ReportDefinition.ReportObjects("Meas1").ObjectFormat.EnableSuppress = True
                    End If
                End If

            End If

            If oTableremarks.Rows.Count > 0 Then
            End If

            Try
                ' The attachlist column is padded like the other fields and goes into
                ' txtattachlist. Any error in this block, such as a template without that object,
                ' is ignored.
                If chkAttachlist.Checked Then
                    Dim txt As Object
                    txt = oRpt.ReportDefinition.ReportObjects("txtattachlist")
                    txt.Text = oTableBillOfLading.Rows(0)("attachlist").ToString

                    Dim s As String = ""
                    Dim delims() As String

                    delims = Split(oTableBillOfLading.Rows(0)("attachlist").ToString(), vbCr)

                    For x As Integer = 0 To delims.Length - 1
                        s = s & delims(x).Replace(vbLf, " ")

                        For y As Integer = delims(x).Length To txt.Width \ 10
                            s = s & " "
                        Next

                    Next
                    txt.Text = s

                End If
            Catch ex As Exception

            Finally

            End Try

            ' With chkViewCBM unticked, Meas1 through Meas9 are hidden (i from 0 to 8 gives
            ' suffixes 1 to 9). The template must have all nine, or the missing one raises an
            ' error into the outer Catch.
            If chkViewCBM.Checked = False Then
                Dim i As Integer
                For i = 0 To 8
                    oRpt.ReportDefinition.ReportObjects("Meas" & i + 1).ObjectFormat.EnableSuppress = True
                Next

            End If


            If Not chkDraft.Checked Then
            End If

            'Load file report vào crystal viewer 
            ShowReport(CrystalReportViewer1, oRpt)

            Dim nocopy As Object
            ' The margin handling matches PRINTREPORT and applies to flag 1 only.
            If flag = 1 Then
                nocopy = oRpt.PrintOptions.PageMargins
                nocopy.topMargin = gTopM
                nocopy.bottomMargin = gBottomM
                nocopy.leftMargin = gLeftM
                nocopy.rightMargin = gRightM

                oRpt.PrintOptions.ApplyPageMargins(CType(nocopy, PageMargins))
            End If

            If frmMain.mnuReportOrientationPortrait.Checked Then
                oRpt.PrintOptions.PaperOrientation = PaperOrientation.Portrait
            Else
                oRpt.PrintOptions.PaperOrientation = PaperOrientation.Landscape
            End If
            oRpt.Refresh()

            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.Show()
        Catch ex As Exception
            Me.Close()
            MsgBox(msgErr(Me, Err.Description, ""))
        End Try
    End Sub

    ''' <summary>
    ''' The form is hidden when frmInBoundRemarks.CountBill is above 1. PrintRpt runs in either
    ''' case.
    ''' </summary>
    Private Sub frmRptArrival_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If frmInBoundRemarks.CountBill > 1 Then 'Neu ko print tung bill thi Hidden form nay
            Me.Hide()
        End If
        PrintRpt()

    End Sub

    Private Sub frmPrintBillTramsmodalCargo_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ShowReport(CrystalReportViewer1, Nothing)
    End Sub

    Private Sub cmdprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ComboBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub chkAttachDescription_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PrintRpt()
    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub

    ''' <summary>
    ''' Rebuilds the whole report and reruns all four queries, so changes to the check boxes show up
    ''' on the next refresh.
    ''' </summary>
    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        PrintRpt()
    End Sub

    ''' <summary>
    ''' This handler is also wired to cmdRefresh.Click and runs alongside cmdRefresh_Click; its body
    ''' is empty, so the rebuild comes from the other handler.
    ''' </summary>
    Private Sub cmdRefresh_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click

    End Sub

    ''' <summary>
    ''' Ticking chkViewCBM has no immediate effect; the CBM objects are shown or hidden the next
    ''' time PrintRpt runs.
    ''' </summary>
    Private Sub chkViewCBM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkViewCBM.CheckedChanged

    End Sub
End Class

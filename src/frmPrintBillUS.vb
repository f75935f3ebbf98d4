' Builds bill documents for the outbound record named by the shared gOutboundID and shows them in
' the embedded Crystal Reports viewer. Four query routines each pair with a SQL builder, open
' their own connection, and load a form-level table: bill, cargo, customer parties and remarks.
' PrintRpt runs on form load and on refresh, and fills one of four house-bill templates.
' PRINTREPORT fills a delivery-order or arrival template chosen by the public flag field. Both
' report routines must run the queries first, because later steps read row zero of those tables
' and write into text objects looked up by name in the loaded .rpt file. Option Strict Off lets
' Object-typed report objects take late-bound .Text assignments and lets numbers, dates and
' database values convert implicitly.
Option Strict Off
Option Explicit On
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Public Class frmPrintBillUS
    ''' <summary>
    ''' Set by PRINTREPORT from row zero of the bill table just before CheckLCLCargo, which uses
    ''' both values in its vessel and voyage filter.
    ''' </summary>
    Dim Vessel As String
    Dim VoyAge As String
    ''' <summary>
    ''' After QueryCustomerInfo this points at the first table of dsCustomerInfo. The report
    ''' routines read only row zero's Shipper, Consignee and Notify columns from it.
    ''' </summary>
    Public oTableCustomerInfo As DataTable 'C Shipper,Consignee,notify
    ''' <summary>
    ''' Replaced on every QueryRemark call by a table from a new local DataSet. The three tables
    ''' below instead keep their DataSets for the life of the form.
    ''' </summary>
    Public oTableremarks As DataTable 'Remarks 
    ''' <summary>
    ''' Kept for the life of the form and filled again on every query. The table inside it is the
    ''' one oTableCustomerInfo clears, so refreshes replace its rows.
    ''' </summary>
    Public dsCustomerInfo As New DataSet
    Public oTableBillOfLading As DataTable
    Public dsBillOfLading As New DataSet
    Public oTableCargoInfo As DataTable
    Public dsCargoInfo As New DataSet
    ''' <summary>
    ''' 0 makes PRINTREPORT load the delivery-order template, and any other value loads an arrival
    ''' template. A value of 1 also applies the global page margins in both print routines and fills
    ''' REF and TXTSTATUSSEND in PRINTREPORT.
    ''' </summary>
    Public flag As Integer

    Dim oTableCountContainerType As New DataTable  'Table for contain query count container and Type
    Private Const strBillOfLadingSelect As String = "SELECT BillOfLadingIB.BLIB_Id as BillOfLadingId," & _
    "BillOfLadingIB.BLIB_NO , " & _
    " Vessel as OCeanVessel,VoyAge,POR,REF, PoL,DEST,ICDPort, PoD, Del, DESCRIPTIONFORSHIPPER, DESCRIPTIONOFGOODS,MARKS,CY_CFS_ITEM, BL_TYPE "

    Private Const strCargo As String = "Select Container.CONTAINER_NO,Seal,Container.CTN_SIZE_TYPE,Amount,Kind," & _
    "RECEIVEDATE,Note,Meas,MeasUnit,GROSSWEIGHT,GROSSUNIT "
    ''' <summary>
    ''' Column list used by MakeQueryCustomerInfo. The print routines read these three columns by
    ''' name from row zero of the result.
    ''' </summary>
    Private Const strCustomerInfo As String = "Select Shipper,     Consignee,   Notify  "

    ''' <summary>
    ''' Returns a select of Shipper, Consignee and Notify from Outbound for the current gOutboundID,
    ''' limited to rows with Continued = 1. Single quotes in the id are doubled, so an id written
    ''' O'1 appears in the literal as 'O''1'.
    ''' </summary>
    Private Function MakeQueryCustomerInfo(Optional ByVal argCriteria As String = "", _
        Optional ByVal index As Integer = 1) As String
        On Error GoTo L0
        Dim strsql As String
        strsql = strCustomerInfo
        strsql &= " FROM Outbound "
        strsql &= "  "
        strsql &= "  "
        strsql &= "WHERE "
        ' The normal path returns here, so the L0 handler below runs only when building the string
        ' raises an error.
        Return strsql & " BLOB_ID= '" & Replace(gOutboundID, "'", "''") & "' And Continued=1"

L0:
        ' Reports the error, then returns the part of the statement built before the failure.
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strsql

    End Function
    ''' <summary>
    ''' Runs MakeQueryCustomerInfo's statement and loads the rows into dsCustomerInfo under the
    ''' table name BillOfLadingList. oTableCustomerInfo then points at that table for the print
    ''' routines.
    ''' </summary>
    Private Sub QueryCustomerInfo(Optional ByVal argCriteria As String = "", _
      Optional ByVal index As Integer = 1, _
      Optional ByVal location As Integer = 0)
        On Error GoTo L0

        Dim cnDB As SqlClient.SqlConnection = New SqlClient.SqlConnection(strconnDG)
        Dim dsCustomer As New DataSet
        Dim strSql As String
        ' An explicit Nothing falls back to empty criteria and index 1. The optional defaults have
        ' the same values, so a call with no arguments builds the same statement by either path.
        If IsNothing(argCriteria) Then
            strSql = MakeQueryCustomerInfo("", 1)
        Else
            strSql = MakeQueryCustomerInfo(argCriteria, index)
        End If

        Dim cmdCustomerInfo As SqlClient.SqlCommand = New SqlClient.SqlCommand(strSql, cnDB)
        Dim daCustomerInfo As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(cmdCustomerInfo)
        Cursor = Cursors.WaitCursor

        ' The connection is opened here and released with Dispose, on the success path and in the
        ' L0 handler alike.
        cnDB.Open()

        'Reset oTableCustomerInfo     
        If Not IsNothing(oTableCustomerInfo) Then
            ' oTableCustomerInfo is the same DataTable that Fill writes into below, because the
            ' name and DataSet match. Clearing it first makes each run replace the earlier rows
            ' instead of adding to them.
            oTableCustomerInfo.Clear()
        End If

        daCustomerInfo.Fill(dsCustomerInfo, "BillOfLadingList")
        ' dsCustomerInfo holds only the BillOfLadingList table created by the first Fill, so
        ' Tables(0) is that table.
        oTableCustomerInfo = dsCustomerInfo.Tables(0)

        Cursor = Cursors.Default
        cnDB.Dispose()
        Exit Sub
L0:
        ' On a failed open or fill, the connection is disposed and the error shown. The caller
        ' then carries on with whatever oTableCustomerInfo holds at that point.
        If Not IsNothing(cnDB) Then cnDB.Dispose()
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub
    ''' <summary>
    ''' Selects every Outbound column for the current gOutboundID. Non-empty criteria are added by
    ''' calling this function once more with empty criteria and appending the text. For example, "
    ''' AND X=1" yields the base statement followed by that clause, so criteria must begin with
    ''' their own connector.
    ''' </summary>
    Private Function MakeQueryBillOfLading(Optional ByVal argCriteria As String = "", _
    Optional ByVal index As Integer = 1) As String
        On Error GoTo L0
        Dim strsql As String

        strsql = " select * from outbound "
        strsql += " WHERE (BLoB_ID = '" & Replace(gOutboundID, "'", "''") & "') "
        strsql += "  "
        ' And evaluates both sides. In VB, Nothing compares equal to "", so Nothing and empty
        ' criteria both return the base statement.
        If Not IsNothing(argCriteria) And _
                        Not argCriteria = "" Then
            Return MakeQueryBillOfLading("", 1) & argCriteria
        Else
            Return strsql
        End If
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strsql

    End Function
    ''' <summary>
    ''' Loads the full Outbound row for the current id into dsBillOfLading and points
    ''' oTableBillOfLading at it. Both print routines read many named columns from row zero,
    ''' including FCL, tongkien, mblmawb and attachlist.
    ''' </summary>
    Private Sub QueryBillOfLading(Optional ByVal argCriteria As String = "", _
      Optional ByVal index As Integer = 1, _
      Optional ByVal location As Integer = 0)
        On Error GoTo L0

        Dim cnDB As SqlClient.SqlConnection = New SqlClient.SqlConnection(strconnDG)
        Dim dsBill As New DataSet

        Dim strSql As String
        ' Nothing is turned into empty criteria, so the statement is the plain select for
        ' gOutboundID.
        If IsNothing(argCriteria) Then
            strSql = MakeQueryBillOfLading("", 1)
        Else
            strSql = MakeQueryBillOfLading(argCriteria, index)
        End If
        Dim cmdBillOfLading As SqlClient.SqlCommand = New SqlClient.SqlCommand(strSql, cnDB)
        Dim daBillOfLading As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(cmdBillOfLading)
        Cursor = Cursors.WaitCursor

        cnDB.Open()

        'Reset oTableBillOfLading   
        If Not IsNothing(oTableBillOfLading) Then
            ' This is the same table Fill writes into, so clearing it keeps a refresh from showing
            ' the old bill row beside the new one.
            oTableBillOfLading.Clear()
        End If

        daBillOfLading.Fill(dsBillOfLading, "BillOfLadingList")
        ' dsBillOfLading holds only the table named BillOfLadingList, so index 0 is the table just
        ' filled.
        oTableBillOfLading = dsBillOfLading.Tables(0)

        Cursor = Cursors.Default
        cnDB.Dispose()
        Exit Sub
L0:
        ' The connection is released even when opening or filling fails, and the error text is
        ' shown through msgErr.
        If Not IsNothing(cnDB) Then cnDB.Dispose()
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    ''' <summary>
    ''' Selects all containertype rows whose outboundid matches gOutboundID. Any criteria are
    ''' appended straight after the closing parenthesis of the WHERE clause. PrintRpt reads
    ''' containerno, seal, sokien, type, sokg and sokhoi from these rows. PRINTREPORT reads
    ''' Container_No, CTN_SIZE_TYPE, Seal, GrossWeight, Meas, GrossUnit and measUnit.
    ''' </summary>
    Private Function MakeQueryCargo(Optional ByVal argCriteria As String = "", _
        Optional ByVal index As Integer = 1) As String
        On Error GoTo L0
        Dim strsql As String

        strsql = " select * from containertype "
        strsql &= "WHERE (outboundid = '" & Replace(gOutboundID, "'", "''") & "') "
        If Not IsNothing(argCriteria) And _
                        Not argCriteria = "" Then
            Return strsql & argCriteria
        Else
            Return strsql
        End If
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strsql

    End Function
    ''' <summary>
    ''' Fills dsCargoInfo with the cargo rows for the current outbound id and exposes them as
    ''' oTableCargoInfo. Row count and order drive the container lists and totals in both print
    ''' routines.
    ''' </summary>
    Private Sub QueryCargo(Optional ByVal argCriteria As String = "", _
     Optional ByVal index As Integer = 1, _
     Optional ByVal location As Integer = 0)
        On Error GoTo L0

        Dim cnDB As SqlClient.SqlConnection = New SqlClient.SqlConnection(strconnDG)
        Dim dsCargo As New DataSet
        Dim strSql As String
        If IsNothing(argCriteria) Then
            strSql = MakeQueryCargo("", 1)
        Else
            strSql = MakeQueryCargo(argCriteria, index)
        End If

        Dim cmdCargoInfo As SqlClient.SqlCommand = New SqlClient.SqlCommand(strSql, cnDB)
        Dim daCargoInfo As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(cmdCargoInfo)
        Cursor = Cursors.WaitCursor

        cnDB.Open()

        'Reset oTableCargoInfo   
        If Not IsNothing(oTableCargoInfo) Then
            ' This is the same table the Fill below writes into, so clearing it keeps container
            ' rows from an earlier refresh out of the totals.
            oTableCargoInfo.Clear()
        End If

        daCargoInfo.Fill(dsCargoInfo, "BillOfLadingList")
        oTableCargoInfo = dsCargoInfo.Tables(0)

        Cursor = Cursors.Default
        cnDB.Dispose()
        Exit Sub
L0:
        If Not IsNothing(cnDB) Then cnDB.Dispose()
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    ''' <summary>
    ''' Loads the Outbound rows with Continued = 1 for the current id into a DataSet created on each
    ''' call. oTableremarks is the only reference kept to that DataSet after the call.
    ''' </summary>
    Private Sub QueryRemark(Optional ByVal argCriteria As String = "", _
      Optional ByVal index As Integer = 1, _
      Optional ByVal location As Integer = 0)
        On Error GoTo L0

        Dim cnDB As SqlClient.SqlConnection = New SqlClient.SqlConnection(strconnDG)
        Dim dsIBRemark As New DataSet
        Dim strSql As String
        strSql = "SELECT * "
        strSql &= "FROM Outbound "
        strSql = strSql & "WHERE BLOB_id = '" & Replace(gOutboundID, "'", "''") & "' And Continued=1"

        Dim cmdIBRemark As SqlClient.SqlCommand = New SqlClient.SqlCommand(strSql, cnDB)
        Dim daIBRemark As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(cmdIBRemark)
        Cursor = Cursors.WaitCursor

        cnDB.Open()

        'Reset oTableRemarks     
        If Not IsNothing(oTableremarks) Then
            ' The table cleared here belongs to the previous call's DataSet. The Fill below writes
            ' into a new one, so this step does not affect the new rows.
            oTableremarks.Clear()
        End If

        daIBRemark.Fill(dsIBRemark, "remarks")
        oTableremarks = dsIBRemark.Tables(0)

        Cursor = Cursors.Default
        cnDB.Dispose()
        Exit Sub
L0:
        If Not IsNothing(cnDB) Then cnDB.Dispose()
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub
    Sub QueryCountContainer()
        Try
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try


    End Sub

    ''' <summary>
    ''' Returns True when another bill on the same vessel and voyage, with a continued cargo row,
    ''' shares a container number with bill gBillNoInBound, and that bill has no Freight_Charge_IB
    ''' rows. Top 1 is enough because only existence matters. If an exception is caught, the message
    ''' is shown and the function ends without a Return, which yields False.
    ''' </summary>
    Public Function CheckLCLCargo() As Boolean
        Dim strSQL As String
        Dim oTable As DataTable
        Try
            strSQL = "select Top 1 Container_No "
            strSQL = strSQL & " From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strSQL = strSQL & " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID)"
            ' The outer query takes continued cargo rows on other bills of the same vessel and
            ' voyage. Quotes in the three values are doubled before they go into the literals.
            strSQL = strSQL & " Where Vessel='" & Replace(Vessel, "'", "''") & "' And VoyAge='" & Replace(VoyAge, "'", "''") & "' And CargoIB.Continued=1 And BLIB_NO <>'" & Replace(gBillNoInBound, "'", "''") & "'"
            strSQL = strSQL & " And Container_No In "
            strSQL = strSQL & "(Select Container_No From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            ' The inner list holds the container numbers that bill gBillNoInBound itself carries
            ' on continued cargo rows. A match means a container is shared between bills.
            strSQL = strSQL & " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID) Where BLIB_NO='" & Replace(gBillNoInBound, "'", "''") & "' And CargoIB.continued=1) "
            ' This count does not depend on the outer row. One freight charge recorded against the
            ' bill empties the whole result, and the function then returns False.
            strSQL = strSQL & " And (select count(*) from (Freight_Charge_IB LEFT JOIN BillOfLadingIB On Freight_Charge_IB.BLIB_ID=BillOfLadingIB.BLIB_ID) Where BLIB_No='" & Replace(gBillNoInBound, "'", "''") & "')=0"
            oTable = New DataTable
            oTable = ReadTable(strSQL)
            ' No row means no shared container, or a freight charge exists.
            If oTable.Rows.Count = 0 Then
                Return False
            End If
            Return True
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Function


    ''' <summary>
    ''' Fills a delivery-order or arrival report from the four query tables and shows it in
    ''' CrystalReportViewer1. The queries run first because every later step reads those tables.
    ''' </summary>
    Sub PRINTREPORT()
        On Error GoTo L0
        QueryBillOfLading()
        QueryCargo()
        QueryCustomerInfo()
        QueryRemark()

        Dim crpt As New ReportDocument
        Dim i As Integer
        Dim ReportName As String, OpenReport As String
        Dim SubTotalPage As Integer
        Dim ctnSUBTOTAL, GRSWSUBTOTAL, MEASSUBTOTAL As Double

        Dim txtDay As TextObject
        Dim txtMonth As TextObject
        Dim txtYear As TextObject
        Dim DateSign As DateTime

        ' Index of the last cargo row listed on the main page, capped at 19 so at most 20 rows
        ' fit. For example, 25 rows give 19, 5 rows give 4, and an empty table gives -1.
        SubTotalPage = IIf((oTableCargoInfo.Rows.Count - 1 > 19), 19, oTableCargoInfo.Rows.Count - 1)

        Dim tra As Integer
        ' Counts the rows beyond the first 20. 25 rows give 24 - 19 = 5, while 20 rows give 0 and
        ' 5 rows give 4 - 4 = 0. Only a bill with more than 20 containers gets a positive value,
        ' which selects ReportArrival20 and the attach-list branch below.
        tra = oTableCargoInfo.Rows.Count - 1 - SubTotalPage
        ' With flag 0 the delivery-order template is used whatever the container count. Otherwise
        ' the count picks the arrival template with or without an attach list.
        If flag = 0 Then
            crpt = New ReportDocument
            ReportName = "ReportDeliveryOrderData"
            OpenReport = Application.StartupPath & "\" & ReportName & ".rpt"
            ' Templates are looked up beside the executable. A missing file shows the path and
            ' leaves before any report object is touched.
            If Not System.IO.File.Exists(OpenReport) Then
                DisplayMessage(True, "Không có file Report:" & vbCrLf & OpenReport, "", 48)
                Exit Sub
            End If
            crpt.Load(OpenReport)
        Else
            If tra > 0 Then
                ReportName = "ReportArrival20"
            Else
                ReportName = "ReportArrival"
            End If

            OpenReport = Application.StartupPath & "\" & ReportName & ".rpt"
            If Not System.IO.File.Exists(OpenReport) Then
                DisplayMessage(True, "Không có file Report:" & vbCrLf & OpenReport, "", 48)
                Exit Sub

            End If
            crpt.Load(OpenReport)

        End If

        ' Report objects are found by name. A name missing from the loaded template raises an
        ' error, which ends the routine at L0.
        Dim txtbillno As TextObject = crpt.ReportDefinition.ReportObjects("BL_NO")
        txtbillno.Text = gBillNoInBound


        Dim Shipper As TextObject
        Dim Consignee As TextObject
        Dim Notify As TextObject
        Dim ContactPerson As String
        Dim i1 As Integer
        If oTableCustomerInfo.Rows.Count > 0 Then
            For i1 = 1 To 6
                ContactPerson = Split(oTableCustomerInfo.Rows(0)("Shipper").ToString.Replace(vbLf, ""), vbCr).ElementAtOrDefault(i1 - 1) & ""

                Shipper = crpt.ReportDefinition.ReportObjects("Shipper_" & i1)

                Shipper.Text = ContactPerson

                ContactPerson = Split(oTableCustomerInfo.Rows(0)("Consignee").ToString.Replace(vbLf, ""), vbCr).ElementAtOrDefault(i1 - 1) & ""

                Consignee = crpt.ReportDefinition.ReportObjects("Consignee_" & i1)

                Consignee.Text = ContactPerson

                ContactPerson = Split(oTableCustomerInfo.Rows(0)("Notify").ToString.Replace(vbLf, ""), vbCr).ElementAtOrDefault(i1 - 1) & ""

                Notify = crpt.ReportDefinition.ReportObjects("Notify_" & i1)

                Notify.Text = ContactPerson
            Next
        End If

        Dim txtMarkInBill As TextObject
        Dim strMarkInBill As String
        If oTableBillOfLading.Rows.Count > 0 Then
            ' Only the flag 1 layout receives the REF column and the status text from the ComboBox
            ' on frmInBoundRemarks.
            If flag = 1 Then
                txtMarkInBill = crpt.ReportDefinition.ReportObjects("REF")
                txtMarkInBill.Text = oTableBillOfLading.Rows(0)("REF").ToString()

                Dim ComboBox1 As TextObject = crpt.ReportDefinition.ReportObjects("TXTSTATUSSEND")
                ComboBox1.Text = frmInBoundRemarks.ComboBox1.Text

            End If

            txtMarkInBill = crpt.ReportDefinition.ReportObjects("OceanVessel")
            txtMarkInBill.Text = oTableBillOfLading.Rows(0)("OCeanVessel").ToString()

            txtMarkInBill = crpt.ReportDefinition.ReportObjects("VoyNo")
            txtMarkInBill.Text = oTableBillOfLading.Rows(0)("VoyAge").ToString()

            txtMarkInBill = crpt.ReportDefinition.ReportObjects("POR")
            txtMarkInBill.Text = oTableBillOfLading.Rows(0)("POR").ToString()

            txtMarkInBill = crpt.ReportDefinition.ReportObjects("POL")
            txtMarkInBill.Text = oTableBillOfLading.Rows(0)("POL").ToString()

            txtMarkInBill = crpt.ReportDefinition.ReportObjects("POD")
            txtMarkInBill.Text = oTableBillOfLading.Rows(0)("POD").ToString()

            txtMarkInBill = crpt.ReportDefinition.ReportObjects("DEL")
            txtMarkInBill.Text = oTableBillOfLading.Rows(0)("DEL").ToString()

            txtMarkInBill = crpt.ReportDefinition.ReportObjects("DEST")
            txtMarkInBill.Text = oTableBillOfLading.Rows(0)("DEST").ToString()

            txtMarkInBill = crpt.ReportDefinition.ReportObjects("CY_CFS")
            txtMarkInBill.Text = oTableBillOfLading.Rows(0)("CY_CFS_ITEM").ToString()

            txtMarkInBill = crpt.ReportDefinition.ReportObjects("Shipment")
            ' The column is read under the name shipemt as it stands. A different name in the
            ' Outbound table would raise and end the routine at L0.
            txtMarkInBill.Text = oTableBillOfLading.Rows(0)("shipemt").ToString()

            txtMarkInBill = crpt.ReportDefinition.ReportObjects("txticdPort")
            txtMarkInBill.Text = oTableBillOfLading.Rows(0)("ICDPort").ToString()


            txtMarkInBill = crpt.ReportDefinition.ReportObjects("Description")
            Dim s1 As String
            s1 = oTableBillOfLading.Rows(0)("DESCRIPTIONOFGOODS").ToString()
            Dim sArr1() As String

            ' The description is split at carriage returns so each line can be padded separately
            ' below.
            sArr1 = Split(s1, Chr(13))
            QueryCountContainer()
            ' Vessel and VoyAge must be set before CheckLCLCargo runs, because that query filters
            ' on them.
            Vessel = oTableBillOfLading.Rows(0)("OCeanVessel").ToString()
            VoyAge = oTableBillOfLading.Rows(0)("VoyAge").ToString()
            s1 = ""
            ' When a container is shared with another bill, the description starts with a fixed
            ' label padded with spaces to the following text.
            If CheckLCLCargo() Then
                s1 = " Part Of Containers                                                      "
            End If


            Dim index As Integer
            Dim number As Integer

            ' Lines are joined without separators, and blocks of spaces stand in for line breaks.
            ' Each line gets one block of five spaces for every step from its length up to Width \
            ' 50. With Width 5000 the limit is 100: a 30-character line gets 71 blocks, a
            ' 100-character line gets one, and longer lines get none.
            For index = 0 To sArr1.Length - 1
                s1 = s1 + sArr1(index)

                For number = sArr1(index).Length To txtMarkInBill.Width \ 50
                    s1 = s1 + "     "
                Next

            Next
            txtMarkInBill.Text = s1

        End If


        If oTableCargoInfo.Rows.Count > 0 Then
            Dim chuoi As String = ""
            ' Both totals start at zero here. The attach-list branch adds every cargo row, and the
            ' other branch adds rows 0 to SubTotalPage.
            ctnSUBTOTAL = 0
            MEASSUBTOTAL = 0
            Dim check_t As String

            Dim Strunit, S1 As String
            ' Taken only when there are more than 20 containers. The full list then goes to
            ' ContainerAttach, and the main Container object shows "Attach List".
            If tra > 0 Then

                S1 = ""
                ' The message box appears before the report is shown, so the user must dismiss it
                ' first.
                MsgBox("This bill has attach list! ")
                Dim Txtbillno1 As TextObject = crpt.ReportDefinition.ReportObjects("BL_NO1")
                Txtbillno1.Text = gBillNoInBound
                Dim txtToTalAttachContainer As TextObject
                txtToTalAttachContainer = crpt.ReportDefinition.ReportObjects("ToTalAttachContainer")
                txtToTalAttachContainer.Text = "Total : " & oTableCargoInfo.Rows.Count & " Containers"

                For i = 0 To oTableCargoInfo.Rows.Count - 1
                    ' Adds a leading zero to the first nine entries only. i = 0 gives "(01)", i =
                    ' 8 gives "(09)", and i = 9 gives "(10)".
                    If i > 8 Then
                        S1 = S1 & "("
                    Else
                        S1 = S1 & "(0"
                    End If
                    S1 = S1 & i + 1 & ")" & "   " & oTableCargoInfo.Rows(i)("Container_No").ToString().Trim
                    S1 = S1 & "                  " & oTableCargoInfo.Rows(i)("CTN_SIZE_TYPE").ToString().Trim & "                  "
                    S1 = S1 & oTableCargoInfo.Rows(i)("Seal").ToString().Trim & "                                                                "
                    ' IIf evaluates both branches. A blank GrossWeight adds 0, and any other value
                    ' is converted implicitly and added. A non-numeric value would raise and end
                    ' the routine at L0.
                    ctnSUBTOTAL = ctnSUBTOTAL + IIf(oTableCargoInfo.Rows(i)("GrossWeight").ToString().Trim.Length > 0, oTableCargoInfo.Rows(i)("GrossWeight"), 0)
                    MEASSUBTOTAL = MEASSUBTOTAL + IIf(oTableCargoInfo.Rows(i)("Meas").ToString().Trim.Length > 0, oTableCargoInfo.Rows(i)("Meas"), 0)
                    ' Strunit and check_t are overwritten on each row, so the units shown after
                    ' the totals come from the last cargo row.
                    Strunit = oTableCargoInfo.Rows(i)("GrossUnit").ToString()

                    check_t = oTableCargoInfo.Rows(i)("measUnit").ToString()


                Next

                Dim txtContainer As TextObject = crpt.ReportDefinition.ReportObjects("ContainerAttach")
                txtContainer.Text = S1
                Dim txtW As TextObject = crpt.ReportDefinition.ReportObjects("Container")
                txtW.Text = "Attach List"
                Dim txtGross As TextObject = crpt.ReportDefinition.ReportObjects("Gross")
                ' FormatNumber with 2 decimals then the unit text, e.g. a sum of 12345.5 with unit
                ' KGS gives 12,345.50KGS under the current culture's separators.
                txtGross.Text = FormatNumber(ctnSUBTOTAL, 2) & Strunit
                Dim txtMeas As TextObject = crpt.ReportDefinition.ReportObjects("CBM")

                txtMeas.Text = FormatNumber(MEASSUBTOTAL, 2) & check_t


            Else

                ' Here tra is 0, so SubTotalPage equals the last row index and every cargo row is
                ' listed on the main page.
                For i = 0 To SubTotalPage
                    ctnSUBTOTAL = ctnSUBTOTAL + IIf(oTableCargoInfo.Rows(i)("GrossWeight").ToString().Trim.Length > 0, oTableCargoInfo.Rows(i)("GrossWeight"), 0)
                    MEASSUBTOTAL = MEASSUBTOTAL + IIf(oTableCargoInfo.Rows(i)("Meas").ToString().Trim.Length > 0, oTableCargoInfo.Rows(i)("Meas"), 0)

                    ' Each entry reads container / size type / seal. The long run of spaces added
                    ' after it acts as the separator between entries in the Container text object.
                    chuoi = chuoi & oTableCargoInfo.Rows(i)("CONTAINER_NO").ToString & " /" & oTableCargoInfo.Rows(i)("CTN_SIZE_TYPE").ToString + " /" + oTableCargoInfo.Rows(i)("Seal").ToString
                    Strunit = oTableCargoInfo.Rows(i)("GrossUnit").ToString()
                    check_t = oTableCargoInfo.Rows(i)("measUnit").ToString()
                    chuoi = chuoi & "                                                                                                   "

                Next

                Dim txtGross As TextObject = crpt.ReportDefinition.ReportObjects("Gross")
                txtGross.Text = FormatNumber(ctnSUBTOTAL, 2) & Strunit
                Dim txtMeas As TextObject = crpt.ReportDefinition.ReportObjects("CBM")
                txtMeas.Text = FormatNumber(MEASSUBTOTAL, 2) & check_t
                Dim txtContainer As TextObject = crpt.ReportDefinition.ReportObjects("Container")
                txtContainer.Text = chuoi

            End If


        End If

        If oTableremarks.Rows.Count > 0 Then

            Dim Txtarrival As TextObject = crpt.ReportDefinition.ReportObjects("Arrival")
            ' The ArrivalDate text goes through CDate and back to text, so it prints in the
            ' current culture's date format. Empty or non-date text raises and ends the routine at
            ' L0.
            Txtarrival.Text = CDate(oTableremarks.Rows(0)("ArrivalDate").ToString())

            ' The demurrage date is filled only when chkPrint on frmInBoundRemarks is checked.
            ' Otherwise the template's own content stays.
            If frmInBoundRemarks.chkPrint.Checked Then
                Dim Txtdemu As TextObject = crpt.ReportDefinition.ReportObjects("Demurage")
                Txtdemu.Text = CDate(oTableremarks.Rows(0)("Demurage").ToString())
            End If

            Dim Txtpayment As TextObject = crpt.ReportDefinition.ReportObjects("Payment")
            Txtpayment.Text = oTableremarks.Rows(0)("Prepaid_Collect").ToString()
            ' Payment reads as the Prepaid_Collect value, two spaces, a dash, two spaces, then
            ' BL_TYPE. Values A and B give "A  -  B".
            Txtpayment.Text &= "  -  " & IIf(oTableBillOfLading.Rows.Count > 0, oTableBillOfLading.Rows(0)("BL_TYPE").ToString(), "")

        End If

        ' The signing date comes from dtpPrintdate on frmInBoundRemarks. Day, month and year go to
        ' separate objects as plain numbers, so the 5th prints as 5 with no leading zero.
        DateSign = frmInBoundRemarks.dtpPrintdate.Value
        'textobject on report
        txtDay = crpt.ReportDefinition.ReportObjects("Day")
        txtDay.Text = DateSign.Day

        txtMonth = crpt.ReportDefinition.ReportObjects("Month")
        txtMonth.Text = DateSign.Month

        txtYear = crpt.ReportDefinition.ReportObjects("Year")
        txtYear.Text = DateSign.Year

        CrystalReportViewer1.ReportSource = crpt
        ' Margins and orientation are applied after the report is assigned to the viewer, and the
        ' Refresh calls below redraw it with these settings.
        If flag = 1 Then
            Dim margins = crpt.PrintOptions.PageMargins
            ' gTopM, gBottomM, gLeftM and gRightM are global values, so the same margins apply to
            ' every flag 1 print.
            margins.topMargin = gTopM
            margins.bottomMargin = gBottomM
            margins.leftMargin = gLeftM
            margins.rightMargin = gRightM
            crpt.PrintOptions.ApplyPageMargins(margins)
        End If


        ' Orientation follows the portrait menu item on frmMain. Unchecked means landscape.
        If frmMain.mnuReportOrientationPortrait.Checked Then
            crpt.PrintOptions.PaperOrientation = PaperOrientation.Portrait
        Else
            crpt.PrintOptions.PaperOrientation = PaperOrientation.Landscape
        End If
        crpt.Refresh()

        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.Show()
        '
        Exit Sub
L0:
        ' Any error in the routine, including a template object name that does not resolve, ends
        ' here with a message. The viewer then keeps what it showed before.
        MsgBox(msgErr(Me, Err.Description, ""))
        Exit Sub

    End Sub

    ''' <summary>
    ''' Fills the house-bill template chosen by chkDraft and the bill's FCL column and shows it in
    ''' the viewer. Checkboxes on this form decide which fields are filled, which objects are hidden
    ''' and whether lists move to attach-list objects.
    ''' </summary>
    Sub PrintRpt()
        Try
            QueryBillOfLading()
            QueryCargo()
            QueryCustomerInfo()


            QueryRemark()
            Dim crpt As New ReportDocument

            Dim i As Integer
            Dim count As Integer
            Dim ReportName As String, OpenReport As String
            ' The string builders start as Nothing, and & treats Nothing as an empty string, so
            ' each list grows from empty on every PrintRpt call.
            Dim S1, s2, s3, s4, s5, s6, s8 As String
            Dim s9, s10, s11, s13 As String
            Dim zze, zzr, SubTotalPage As Integer
            Dim zz1, zz2 As Integer
            Dim arrnotify() As String

            If chkDraft.Checked Then
                ' FCL is compared after UCase, so "True" and "TRUE" both choose the FCL template,
                ' and any other value chooses the LCL one. Row zero is read before any row count
                ' is checked.
                If UCase(oTableBillOfLading.Rows(0)("FCL").ToString()) = "TRUE" Then
                    ReportName = "rptHouseBillData_hinh_attachlist_Transmodal_Cargo"
                Else
                    ReportName = "rptHouseBillData_hinh_LCL_attachlist_Transmodal_Cargo"
                End If
            Else
                If UCase(oTableBillOfLading.Rows(0)("FCL").ToString()) = "TRUE" Then
                    ReportName = "rptHouseBillData_attachlist_Transmodal_Cargo"
                Else
                    ReportName = "rptHouseBillData_LCL_attachlist_Transmodal_Cargo"
                End If

            End If


            OpenReport = Application.StartupPath & "\" & ReportName & ".rpt"
            'Check report file
            If Not System.IO.File.Exists(OpenReport) Then
                DisplayMessage(True, "Không có file Report:" & vbCrLf & OpenReport, "", 48)
                Exit Sub
            End If
            crpt.Load(OpenReport)

            Dim ContactCount As Integer
            If oTableCustomerInfo.Rows.Count > 0 Then

                'Shipper
                Dim txtShipper As TextObject = crpt.ReportDefinition.ReportObjects("shipper_1")
                ' The shipper text is split at carriage returns, and leftover line feeds become
                ' one space. Each line is then padded with single spaces from its length up to
                ' Width \ 10. With Width 3000 the limit is 300, so a 40-character line gets 261
                ' spaces and the next line starts on a new row of the object.
                Dim arrShipper() As String = Split(oTableCustomerInfo.Rows(0)("shipper").ToString(), Chr(13))
                For i = 0 To arrShipper.Length - 1
                    S1 &= arrShipper(i).Replace(Chr(10), " ")
                    For zz1 = arrShipper(i).Length To txtShipper.Width \ 10
                        S1 &= " "
                    Next

                Next

                txtShipper.Text = S1

                'Consignee
                Dim txtConsignee As TextObject = crpt.ReportDefinition.ReportObjects("Consignee_1")


                Dim arrConsign() As String = Split(oTableCustomerInfo.Rows(0)("Consignee").ToString(), Chr(13))
                For i = 0 To arrConsign.Length - 1

                    ' Consignee line feeds become two spaces, unlike the single space used for
                    ' shipper and notify.
                    s2 &= arrConsign(i).Replace(Chr(10), "  ")

                    For zz1 = arrConsign(i).Length To txtConsignee.Width \ 10
                        s2 &= " "
                    Next

                Next

                txtConsignee.Text = s2

                'Notify
                Dim txtNotify As TextObject = crpt.ReportDefinition.ReportObjects("notify_1")

                arrnotify = Split(oTableCustomerInfo.Rows(0)("notify").ToString(), Chr(13))
                For i = 0 To arrnotify.Length - 1
                    s3 &= arrnotify(i).Replace(Chr(10), " ")
                    For zz1 = arrnotify(i).Length To txtNotify.Width \ 10
                        s3 &= " "
                    Next

                Next
                txtNotify.Text = s3

            End If

            If oTableBillOfLading.Rows.Count > 0 Then
                ' Package, weight and volume totals are written only when the column is neither
                ' empty nor the text "0". A value such as "0.00" is still printed, and a skipped
                ' object keeps the template's own content.
                If oTableBillOfLading.Rows(0)("tongkien").ToString = "" Or _
               oTableBillOfLading.Rows(0)("tongkien").ToString = "0" Then

                Else
                    'Total of packages
                    Dim txtTotalp As TextObject
                    txtTotalp = crpt.ReportDefinition.ReportObjects("totalp")
                    txtTotalp.Text = oTableBillOfLading.Rows(0)("tongkien").ToString & " " & oTableBillOfLading.Rows(0)("pkgs").ToString
                End If


                If oTableBillOfLading.Rows(0)("tongkg").ToString = "" Or _
                oTableBillOfLading.Rows(0)("tongkg").ToString = "0" Then

                Else
                    'Total of gross weight
                    Dim txtTotalG As TextObject

                    txtTotalG = crpt.ReportDefinition.ReportObjects("totalg")
                    ' tongkg is printed as stored, followed by two spaces and KGS. It is not
                    ' reformatted.
                    txtTotalG.Text = oTableBillOfLading.Rows(0)("tongkg").ToString & "  KGS"
                End If

                If oTableBillOfLading.Rows(0)("tongkhoi").ToString = "" Or _
                oTableBillOfLading.Rows(0)("tongkhoi").ToString = "0" Then

                Else
                    Dim txtC As TextObject
                    txtC = crpt.ReportDefinition.ReportObjects("totalc")
                    txtC.Text = oTableBillOfLading.Rows(0)("tongkhoi").ToString & " CBM"

                End If


                Dim txtPayable As TextObject
                txtPayable = crpt.ReportDefinition.ReportObjects("PAYABLEAT")
                txtPayable.Text = oTableBillOfLading.Rows(0)("FreightPayableAt").ToString()


                Dim txtBillNo As TextObject
                'Bill number

                txtBillNo = crpt.ReportDefinition.ReportObjects("billNo")
                ' mblmawb fills both billNo and billNo1, so the bill number appears in two places
                ' on the form.
                txtBillNo.Text = oTableBillOfLading.Rows(0)("mblmawb").ToString()


                Dim txtFreighCharge As TextObject
                txtFreighCharge = crpt.ReportDefinition.ReportObjects("PreightCharges1")
                txtFreighCharge.Text = oTableBillOfLading.Rows(0)("FreightAmount").ToString()

                Dim txtPrepaid As TextObject
                txtPrepaid = crpt.ReportDefinition.ReportObjects("prepaid")
                txtPrepaid.Text = oTableBillOfLading.Rows(0)("prepaid").ToString()

                Dim txtCollect As TextObject
                txtCollect = crpt.ReportDefinition.ReportObjects("collect")
                txtCollect.Text = oTableBillOfLading.Rows(0)("collect").ToString()

                Dim txtphieu As TextObject
                txtphieu = crpt.ReportDefinition.ReportObjects("billNo1")
                txtphieu.Text = oTableBillOfLading.Rows(0)("mblmawb").ToString()

                Dim txtDate As TextObject
                txtDate = crpt.ReportDefinition.ReportObjects("loaddate")
                txtDate.Text = oTableBillOfLading.Rows(0)("OnboardDate").ToString()
                s3 = ""
                ' loaddate is first set to the raw OnboardDate and then replaced by the padded
                ' version built here. The padded text is what prints.
                arrnotify = Split(oTableBillOfLading.Rows(0)("OnboardDate").ToString(), Chr(13))
                For i = 0 To arrnotify.Length - 1
                    s3 &= arrnotify(i).Replace(Chr(10), " ")
                    For zz1 = arrnotify(i).Length To txtDate.Width \ 10
                        s3 &= " "
                    Next

                Next
                txtDate.Text = s3



                Dim txtplace As TextObject
                txtplace = crpt.ReportDefinition.ReportObjects("placeanddate")
                txtplace.Text = oTableBillOfLading.Rows(0)("placeanddate").ToString()

                ' References
                If chkMother.Checked Then
                    Dim txtOceanVessel As TextObject
                    txtOceanVessel = crpt.ReportDefinition.ReportObjects("OceanVesselName")
                    txtOceanVessel.Text = oTableBillOfLading.Rows(0)("Vessel").ToString()

                    Dim txtVoy As TextObject
                    txtVoy = crpt.ReportDefinition.ReportObjects("VoyNo")
                    txtVoy.Text = oTableBillOfLading.Rows(0)("VoyAge").ToString()

                Else
                    Dim txtOceanVessel As TextObject
                    txtOceanVessel = crpt.ReportDefinition.ReportObjects("Pre_Vessel")
                    txtOceanVessel.Text = oTableBillOfLading.Rows(0)("Vessel").ToString()

                    Dim txtVoy As TextObject
                    txtVoy = crpt.ReportDefinition.ReportObjects("Pre_VoyNo")
                    txtVoy.Text = oTableBillOfLading.Rows(0)("VoyAge").ToString()
                End If
                '
                Dim txttotalctn As TextObject
                txttotalctn = crpt.ReportDefinition.ReportObjects("totalcontainer")
                txttotalctn.Text = oTableBillOfLading.Rows(0)("saycontainer").ToString()

                Dim txtSur As TextObject
                txtSur = crpt.ReportDefinition.ReportObjects("txtsur")
                ' txtsur shows whatever cboBillType on this form currently displays.
                txtSur.Text = cboBillType.Text

                Dim txtReceipt As TextObject
                txtReceipt = crpt.ReportDefinition.ReportObjects("PlaceOfReceipt")

                txtReceipt.Text = oTableBillOfLading.Rows(0)("POr").ToString()

                Dim txtLoading As TextObject
                txtLoading = crpt.ReportDefinition.ReportObjects("PortOfLoading")
                txtLoading.Text = oTableBillOfLading.Rows(0)("POL").ToString()


                Dim txtDischarge As TextObject
                txtDischarge = crpt.ReportDefinition.ReportObjects("PortOfDischarge")
                txtDischarge.Text = oTableBillOfLading.Rows(0)("POD").ToString()


                Dim txtPlaceOfDelivery As TextObject
                txtPlaceOfDelivery = crpt.ReportDefinition.ReportObjects("PlaceOfDelivery")
                txtPlaceOfDelivery.Text = oTableBillOfLading.Rows(0)("DEL").ToString()

                ' FinalDestination is filled only when chkDest is checked. Otherwise the
                ' template's content stays.
                If chkDest.Checked Then
                    Dim txtDest As TextObject
                    txtDest = crpt.ReportDefinition.ReportObjects("FinalDestination")
                    txtDest.Text = oTableBillOfLading.Rows(0)("DEST").ToString()
                End If

                Dim txtCyCFS As TextObject
                txtCyCFS = crpt.ReportDefinition.ReportObjects("CY_CFS")
                txtCyCFS.Text = oTableBillOfLading.Rows(0)("CY_CFS_ITEM").ToString()


                Dim txtService As TextObject
                txtService = crpt.ReportDefinition.ReportObjects("agencyname")

                arrnotify = Split(oTableBillOfLading.Rows(0)("agencyname").ToString, Chr(13))
                For i = 0 To arrnotify.Length - 1
                    s4 &= arrnotify(i).Replace(Chr(10), " ")
                    For zz1 = arrnotify(i).Length To txtService.Width \ 10
                        s4 &= " "
                    Next

                Next
                txtService.Text = s4


                Dim txttotalCOntainer As TextObject = crpt.ReportDefinition.ReportObjects("NoOfOrigineBL")
                txttotalCOntainer.Text = oTableBillOfLading.Rows(0)("numberoforiginal").ToString()


                Dim strDesc As String
                Dim strMarks As String

                ' DESCRIPTION and ShippingMarks fill Description1 and ShippingMarks. Each is split
                ' at carriage returns and padded to Width \ 10 like the party blocks.
                strDesc = oTableBillOfLading.Rows(0)("DESCRIPTION").ToString()

                strMarks = oTableBillOfLading.Rows(0)("ShippingMarks").ToString()

                Dim sArr1() As String
                Dim Desc As TextObject
                Dim txtshippingmark As TextObject
                Desc = crpt.ReportDefinition.ReportObjects("Description1")

                txtshippingmark = crpt.ReportDefinition.ReportObjects("ShippingMarks")

                sArr1 = Split(strMarks, Chr(13))


                For zz1 = 0 To sArr1.Length - 1
                    s8 = s8 & sArr1(zz1).Replace(Chr(10), " ")
                    For zze = sArr1(zz1).Length To txtshippingmark.Width \ 10
                        s8 &= " "
                    Next
                Next
                txtshippingmark.Text = s8

                sArr1 = Split(strDesc, Chr(13))

                For zz1 = 0 To sArr1.Length - 1
                    ' This first pass keeps line feeds inside the description lines. The Try block
                    ' below rebuilds the text with line feeds replaced by spaces and overwrites
                    ' it.
                    s5 = s5 & sArr1(zz1)
                    For zze = sArr1(zz1).Length To Desc.Width \ 10
                        s5 &= " "
                    Next

                Next
                Desc.Text = s5


                ' Errors inside this block, such as a missing txtAttactlist object, are caught and
                ' ignored. The fields set before the failure stay as they are, and the routine
                ' goes on to the cargo lists.
                Try
                    Desc.Text = strDesc

                    s3 = ""
                    Dim arrnotify1() As String = Split(strDesc, Chr(13))
                    For i = 0 To arrnotify1.Length - 1
                        s3 &= arrnotify1(i).Replace(Chr(10), " ")
                        For zz1 = arrnotify1(i).Length To Desc.Width \ 10
                            s3 &= " "
                        Next

                    Next
                    Desc.Text = s3
                    ' With chkAttachDesc checked, the padded description moves to txtAttactlist
                    ' and Description1 is hidden. If chkAttachShippingMarks is also checked, the
                    ' marks run second and overwrite the description in that object.
                    If chkAttachDesc.Checked = True Then
                        Dim txtattacklist As Object
                        txtattacklist = crpt.ReportDefinition.ReportObjects("txtAttactlist")
                        txtattacklist.Text = Desc.Text
                        crpt.ReportDefinition.ReportObjects("description1").ObjectFormat.EnableSuppress = True
                    End If

                    If chkAttachShippingMarks.Checked = True Then
                        Dim txtattacklist As Object
                        txtattacklist = crpt.ReportDefinition.ReportObjects("txtAttactlist")
                        txtattacklist.Text = txtshippingmark.Text
                        crpt.ReportDefinition.ReportObjects("ShippingMarks").ObjectFormat.EnableSuppress = True
                    End If
                Catch ex As Exception

                End Try
            End If
            ' Builds four parallel column texts, container/seal, packages, gross weight and
            ' measurement, plus their totals. Each text goes to both a main object and an
            ' attach-list object, and the checkboxes decide which set is visible.
            If oTableCargoInfo.Rows.Count > 0 Then
                Dim s12 As String = ""
                Dim SumCtn, multiCTN, totveg As Double
                totveg = 0
                Dim TotalCBM As Double
                TotalCBM = 0
                count = 1
                Dim txtCargo As TextObject
                Dim txtMeas As TextObject
                Dim txtGross As TextObject
                Dim txtAmount As TextObject
                Dim txtContainerNoAtt As Object
                Dim txtCBMAtt As Object
                Dim txtGrossAtt As Object
                Dim txtMeasAtt As Object
                Dim CtnNoList As String = ""
                Dim amountList As String = ""
                Dim grossList As String = ""
                Dim measList As String = ""

                txtCargo = crpt.ReportDefinition.ReportObjects("containerno1")
                txtAmount = crpt.ReportDefinition.ReportObjects("amount1")
                txtGross = crpt.ReportDefinition.ReportObjects("gross1")
                txtMeas = crpt.ReportDefinition.ReportObjects("meas1")

                If oTableCargoInfo.Rows.Count > 0 Then
                    For ContactCount = 0 To oTableCargoInfo.Rows.Count - 1
                        ' A row with a blank field adds no line to that column and nothing to its
                        ' total. Rows with some fields blank can therefore leave the four columns
                        ' misaligned row by row.
                        If Not oTableCargoInfo.Rows(ContactCount)("containerno").ToString = "" Then
                            CtnNoList = CtnNoList & oTableCargoInfo.Rows(ContactCount)("containerno").ToString & "/" & oTableCargoInfo.Rows(ContactCount)("seal").ToString & "                     " & vbCr
                        End If

                        If Not oTableCargoInfo.Rows(ContactCount)("sokien").ToString = "" Then
                            amountList = amountList & oTableCargoInfo.Rows(ContactCount)("sokien").ToString & " " & oTableCargoInfo.Rows(ContactCount)("type").ToString & vbCr
                        End If

                        If Not oTableCargoInfo.Rows(ContactCount)("sokg").ToString = "" Then
                            grossList = grossList & FormatNumber(oTableCargoInfo.Rows(ContactCount)("sokg").ToString, 2) & " KGS" & vbCr
                            SumCtn = SumCtn + CDbl(oTableCargoInfo.Rows(ContactCount)("sokg").ToString)
                        End If
                        If Not oTableCargoInfo.Rows(ContactCount)("sokhoi").ToString = "" Then

                            measList = measList & FormatNumber(oTableCargoInfo.Rows(ContactCount)("sokhoi").ToString, 3) & " CBM" & vbCr
                            ' The sokhoi text is converted implicitly to Double when added.
                            ' Non-numeric text raises, and the outer Catch closes the form.
                            TotalCBM = TotalCBM + oTableCargoInfo.Rows(ContactCount)("sokhoi").ToString
                        End If

                        If Not oTableCargoInfo.Rows(ContactCount)("sokien").ToString = "" Then
                            totveg = totveg + oTableCargoInfo.Rows(ContactCount)("sokien").ToString
                        End If
                    Next

                End If
                txtContainerNoAtt = crpt.ReportDefinition.ReportObjects("containernoAtt")
                txtCBMAtt = crpt.ReportDefinition.ReportObjects("AmountAtt")
                txtGrossAtt = crpt.ReportDefinition.ReportObjects("GrossAtt")
                txtMeasAtt = crpt.ReportDefinition.ReportObjects("MeasAtt")


                ' Here FCL is compared case-sensitively to "True". For FCL bills the footer gives
                ' the row count, e.g. 3 rows print TOTAL : 3 CONTAINERS. Otherwise the footer ends
                ' after "TOTAL : ".
                If oTableBillOfLading.Rows(0)("FCL").ToString() = "True" Then
                    CtnNoList = CtnNoList & vbCr & "----------------------------" & vbCr & "TOTAL : " & oTableCargoInfo.Rows.Count.ToString & " CONTAINERS"
                Else
                    CtnNoList = CtnNoList & vbCr & "----------------------------" & vbCr & "TOTAL : "
                End If
                ' Container lines are padded to Width \ 22 instead of \ 10, so these narrower
                ' columns get fewer spaces per line. A width of 2200 allows lines up to 100
                ' characters before padding stops.
                Dim arrnotify1() As String = Split(CtnNoList, Chr(13))

                For i = 0 To arrnotify1.Length - 1
                    s11 &= arrnotify1(i).Replace(Chr(10), " ")
                    For zz1 = arrnotify1(i).Length To txtCargo.Width \ 22
                        s11 &= " "
                    Next
                Next
                txtCargo.Text = s11
                txtContainerNoAtt.text = s11
                s11 = ""

                ' The package total is shown with no decimals, followed by the type of the first
                ' cargo row. The -2 arguments are TriState.UseDefault for leading zero,
                ' parentheses and digit grouping.
                amountList = amountList & vbCr & "----------------" & vbCr & _
                FormatNumber(totveg.ToString, 0, -2, -2, -2).ToString & " " & oTableCargoInfo.Rows(0)("type").ToString
                arrnotify1 = Split(amountList, Chr(13))

                For i = 0 To arrnotify1.Length - 1
                    s11 &= arrnotify1(i).Replace(Chr(10), " ")
                    For zz1 = arrnotify1(i).Length To txtAmount.Width \ 22
                        s11 &= " "
                    Next

                Next
                txtAmount.Text = s11
                txtCBMAtt.text = s11
                s11 = ""

                ' The gross total uses 2 decimals and KGS. The measurement total below uses 3
                ' decimals and CBM, matching the per-row formats.
                grossList = grossList & vbCr & "----------------" & vbCr & _
                 FormatNumber(SumCtn.ToString, 2, -2, -2, -2).ToString & " KGS"
                arrnotify1 = Split(grossList, Chr(13))

                For i = 0 To arrnotify1.Length - 1
                    s11 &= arrnotify1(i).Replace(Chr(10), " ")
                    For zz1 = arrnotify1(i).Length To txtGross.Width \ 22
                        s11 &= " "
                    Next

                Next

                txtGross.Text = s11
                txtGrossAtt.text = s11
                s11 = ""
                measList = measList & vbCr & "-------------" & vbCr & _
                 FormatNumber(TotalCBM.ToString, 3, -2, -2, -2).ToString & " CBM"

                arrnotify1 = Split(measList, Chr(13))

                For i = 0 To arrnotify1.Length - 1
                    s11 &= arrnotify1(i).Replace(Chr(10), " ")
                    For zz1 = arrnotify1(i).Length To txtMeas.Width \ 22
                        s11 &= " "
                    Next

                Next

                txtMeas.Text = s11
                txtMeasAtt.text = s11
                ' chkContainer shows the attach-list copies and hides the main container, package,
                ' weight and measurement objects. Unchecked reverses this. In both cases
                ' chkViewCBM decides whether the visible measurement object is shown.
                If chkContainer.Checked = True Then

                    crpt.ReportDefinition.ReportObjects("containerno1").ObjectFormat.EnableSuppress = True
                    crpt.ReportDefinition.ReportObjects("amount1").ObjectFormat.EnableSuppress = True
                    crpt.ReportDefinition.ReportObjects("Meas1").ObjectFormat.EnableSuppress = True
                    crpt.ReportDefinition.ReportObjects("gross1").ObjectFormat.EnableSuppress = True
                    crpt.ReportDefinition.ReportObjects("containernoatt").ObjectFormat.EnableSuppress = False
                    crpt.ReportDefinition.ReportObjects("amountatt").ObjectFormat.EnableSuppress = False
                    crpt.ReportDefinition.ReportObjects("grossatt").ObjectFormat.EnableSuppress = False

                    If chkViewCBM.Checked = True Then
                        crpt.ReportDefinition.ReportObjects("Measatt").ObjectFormat.EnableSuppress = False

                    Else
                        crpt.ReportDefinition.ReportObjects("Measatt").ObjectFormat.EnableSuppress = True
                    End If

                Else
                    crpt.ReportDefinition.ReportObjects("Meas1").ObjectFormat.EnableSuppress = False
                    crpt.ReportDefinition.ReportObjects("containerno1").ObjectFormat.EnableSuppress = False
                    crpt.ReportDefinition.ReportObjects("amount1").ObjectFormat.EnableSuppress = False
                    crpt.ReportDefinition.ReportObjects("gross1").ObjectFormat.EnableSuppress = False

                    crpt.ReportDefinition.ReportObjects("Measatt").ObjectFormat.EnableSuppress = True
                    crpt.ReportDefinition.ReportObjects("containernoatt").ObjectFormat.EnableSuppress = True
                    crpt.ReportDefinition.ReportObjects("amountatt").ObjectFormat.EnableSuppress = True
                    crpt.ReportDefinition.ReportObjects("grossatt").ObjectFormat.EnableSuppress = True

                    If chkViewCBM.Checked = True Then
                        crpt.ReportDefinition.ReportObjects("Meas1").ObjectFormat.EnableSuppress = False

                    Else
                        crpt.ReportDefinition.ReportObjects("Meas1").ObjectFormat.EnableSuppress = True
                    End If
                End If
            End If
            If oTableremarks.Rows.Count > 0 Then

            End If
            Try
                ' With chkAttachlist checked, the bill's attachlist text is padded and written to
                ' txtattachlist. A failure here is ignored and the rest of the report is still
                ' shown.
                If chkAttachlist.Checked Then
                    Dim txtAttachList As Object
                    Dim check As String
                    txtAttachList = crpt.ReportDefinition.ReportObjects("txtattachlist")
                    txtAttachList.Text = oTableBillOfLading.Rows(0)("attachlist").ToString

                    s3 = ""
                    Dim arrnotify1() As String = Split(oTableBillOfLading.Rows(0)("attachlist").ToString, Chr(13))
                    For i = 0 To arrnotify1.Length - 1
                        s3 &= arrnotify1(i).Replace(Chr(10), " ")
                        For zz1 = arrnotify1(i).Length To txtAttachList.Width \ 10
                            s3 &= " "
                        Next

                    Next
                    txtAttachList.Text = s3
                End If
            Catch ex As Exception

            End Try


            ' When CBM is not to be shown, objects Meas1 to Meas9 are hidden, with i running 0 to
            ' 8. Every one of those names must exist in the template, or the error reaches the
            ' outer Catch.
            If chkViewCBM.Checked = False Then
                For i = 0 To 8
                    crpt.ReportDefinition.ReportObjects("Meas" & i + 1).ObjectFormat.EnableSuppress = True
                Next

            End If


            ' The report goes to the viewer through ShowReport. Margins and orientation are then
            ' applied, followed by Refresh, so the viewer redraws with those print options.
            ShowReport(CrystalReportViewer1, crpt)
            If flag = 1 Then
                Dim margins = crpt.PrintOptions.PageMargins
                margins.topMargin = gTopM
                margins.bottomMargin = gBottomM
                margins.leftMargin = gLeftM
                margins.rightMargin = gRightM
                crpt.PrintOptions.ApplyPageMargins(margins)
            End If

            If frmMain.mnuReportOrientationPortrait.Checked Then
                crpt.PrintOptions.PaperOrientation = PaperOrientation.Portrait
            Else
                crpt.PrintOptions.PaperOrientation = PaperOrientation.Landscape
            End If
            crpt.Refresh()
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.Show()

            Exit Sub


        Catch ex As Exception
            ' On any unhandled error the form closes first and the message is shown afterwards.
            Me.Close()
            MsgBox(msgErr(Me, Err.Description, ""))
        End Try
    End Sub
    ''' <summary>
    ''' When frmInBoundRemarks reports more than one bill, the form hides itself before building.
    ''' The report is still built and bound to the viewer.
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

    Private Sub chkAttachDescription_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PrintRpt()
    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub

    ''' <summary>
    ''' Refresh reruns all four queries and rebuilds the whole report, so database changes and the
    ''' current checkbox states are picked up together.
    ''' </summary>
    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        PrintRpt()
    End Sub

    Private Sub cmdRefresh_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click

    End Sub

    Private Sub chkViewCBM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkViewCBM.CheckedChanged

    End Sub
End Class

' Builds and shows a Crystal Reports cost sheet for the logistics shipment identified by
' gLogisticsID, and saves its totals to the soa table. PrintRpt first runs the query helpers, and
' each one fills a form-level DataTable with SQL built from gLogisticsID with its single quotes
' doubled. PrintRpt then loads ReportCreditChiphilamhang.rpt from the startup folder and copies
' bill, cargo, customer and date values into named text objects. Next it reads the Credit freight
' rows into numbered report rows and bucket totals. It leaves sochungtu, ngay, customerid,
' amountcredit, chiho and total in fields, which Button1_Click writes to soa, so a save reflects
' the most recent report run.
Imports System.Data.SqlClient
Public Class frmReportLogChiPhiLamHang

    ''' <summary>
    ''' Vessel and VoyAge are used only as filters in the query that CheckLCLCargo builds.
    ''' </summary>
    Dim Vessel As String
    Dim VoyAge As String
    ''' <summary>
    ''' After the first query, oTableCustomerInfo, oTableBillOfLading and oTableCargoInfo are the
    ''' same objects as Tables(0) of their DataSets. Clearing the DataTable therefore empties the
    ''' table that the next Fill appends to, so rows do not pile up across reruns.
    ''' </summary>
    Public oTableCustomerInfo As DataTable
    ''' <summary>
    ''' QueryRemark replaces oTableremarks with a table from a new local DataSet on every call, so
    ''' clearing it only empties the previous run's table.
    ''' </summary>
    Public oTableremarks As DataTable
    Public dsCustomerInfo As New DataSet
    Public oTableBillOfLading As DataTable
    Public dsBillOfLading As New DataSet
    Public oTableCargoInfo As DataTable
    Public dsCargoInfo As New DataSet
    ''' <summary>
    ''' When flag is 1, PrintRpt applies the global margins gTopM, gBottomM, gLeftM and gRightM to
    ''' the report before showing it.
    ''' </summary>
    Public flag As Integer
    Private oTableCountContainerType As New DataTable
    Private Const strBillOfLadingSelect As String = "SELECT BillOfLadingIB.BLIB_Id as BillOfLadingId,BillOfLadingIB.BLIB_NO ,  Vessel as OCeanVessel,VoyAge,POR,REF, PoL,DEST,ICDPort, PoD, Del, DESCRIPTIONFORSHIPPER, DESCRIPTIONOFGOODS,MARKS,CY_CFS_ITEM, BL_TYPE "
    Private Const strCargo As String = "Select Container.CONTAINER_NO,Seal,Container.CTN_SIZE_TYPE,Amount,Kind,RECEIVEDATE,Note,Meas,MeasUnit,GROSSWEIGHT,GROSSUNIT "
    ''' <summary>
    ''' This column list is the SELECT prefix for MakeQueryCustomerInfo, which appends FROM and
    ''' WHERE to it.
    ''' </summary>
    Private Const strCustomerInfo As String = "Select Shipper,     Consignee,   Notify  "
    ''' <summary>
    ''' The fields from sochungtu to mblhbl carry values from PrintRpt to Button1_Click. They are
    ''' Strings, so numeric assignments such as amountdebit = 0 store the text "0". Within this
    ''' class, thuho is only ever set to 0.
    ''' </summary>
    Private sochungtu As String
    Private ngay As String
    Private customerid As String
    Private amountdebit As String
    Private amountcredit As String
    Private chiho As String
    Private thuho As String
    Private total As String
    Private mblhbl As String




    ''' <summary>
    ''' Both parameters are ignored, and the result depends only on gLogisticsID. Doubling the
    ''' quotes turns an ID such as A'B into the literal 'A''B'. The Continued=1 filter keeps only
    ''' rows flagged as continued.
    ''' </summary>
    Private Function MakeQueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo Err
        Dim strEnd As String
        strEnd = strCustomerInfo
        strEnd = strEnd + " FROM logistics "
        strEnd = strEnd + "  "
        strEnd = strEnd + "  "
        strEnd = strEnd + "WHERE "
        strEnd = strEnd + " BLoB_ID= '" & Replace(gLogisticsID, "'", "''") & "' And Continued=1"

        Return strEnd

' On an error, the message is shown and whatever part of strEnd was built so far is returned.
Err:
        MsgBox(msgErr(Me, Err.Description))
        Return strEnd

    End Function
    ''' <summary>
    ''' Builds the SQL, opens the connection, clears the old table, fills and closes, then publishes
    ''' Tables(0) as oTableCustomerInfo. Both branches produce the same SQL, because
    ''' MakeQueryCustomerInfo ignores its arguments.
    ''' </summary>
    Private Sub QueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo Err
        Dim cnnDB As New SqlConnection(strconnDG)
        Dim daConsignee As SqlDataAdapter
        Dim oCommand As SqlCommand
        Dim odsConsignee As New DataSet

        Dim strSQL As String
        If IsNothing(argCriteria) Then
            strSQL = MakeQueryCustomerInfo("", 1)

        Else
            strSQL = MakeQueryCustomerInfo(argCriteria, index)
        End If
        oCommand = New SqlCommand(strSQL, cnnDB)
        daConsignee = New SqlDataAdapter(oCommand)
        Me.Cursor = Cursors.WaitCursor
        cnnDB.Open()
        ' On the first call the table is Nothing, so nothing is cleared. On later calls this
        ' empties dsCustomerInfo's only table before Fill appends to it.
        If Not IsNothing(oTableCustomerInfo) Then oTableCustomerInfo.Clear()
        ' The connection was opened explicitly, so Fill leaves it open and the Close below is what
        ' releases it.
        daConsignee.Fill(dsCustomerInfo, "BillOfLadingList")
        cnnDB.Close()
        oTableCustomerInfo = dsCustomerInfo.Tables(0)
        Me.Cursor = Cursors.Default
        Exit Sub
Err:
        ' cnnDB is created in its declaration, so it is never Nothing here and Close always runs
        ' on the error path.
        If Not IsNothing(cnnDB) Then cnnDB.Close()
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Selects every logistics column for gLogisticsID. A non-empty argCriteria is appended after
    ''' the closing parenthesis of the WHERE, so it must begin with a connector such as " AND x=1"
    ''' or " ORDER BY ...". Comparing a Nothing string with "" counts as equal in VB, so a Nothing
    ''' argCriteria takes the plain path without throwing.
    ''' </summary>
    Private Function MakeQueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo Err
        Dim strEnd As String
        strEnd = " select * from logistics "
        strEnd = strEnd + " WHERE (BLoB_ID = '" & Replace(gLogisticsID, "'", "''") & "') "
        strEnd = strEnd + "  "
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            ' The recursive call with "" returns the base query, and the criteria text is appended
            ' to it unchanged.
            Return MakeQueryBillOfLading("", 1) & argCriteria
        End If
        Return strEnd

Err:

        MsgBox(msgErr(Me, Err.Description))
        Return strEnd
    End Function
    ''' <summary>
    ''' Follows the same open, clear, fill, close and publish sequence as QueryCustomerInfo, and
    ''' fills the bill-of-lading table that PrintRpt reads through oTableBillOfLading.
    ''' </summary>
    Private Sub QueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo Err
        Dim cnnDB As New SqlConnection(strconnDG)
        Dim daConsignee As SqlDataAdapter
        Dim oCommand As SqlCommand
        Dim odsConsignee As New DataSet

        Dim strSQL As String
        Dim oTransaction As SqlTransaction
        If IsNothing(argCriteria) Then
            strSQL = MakeQueryBillOfLading("", 1)

        Else
            strSQL = MakeQueryBillOfLading(argCriteria, index)
        End If
        oCommand = New SqlCommand(strSQL, cnnDB)
        daConsignee = New SqlDataAdapter(oCommand)
        Me.Cursor = Cursors.WaitCursor
        cnnDB.Open()
        If Not IsNothing(oTableBillOfLading) Then oTableBillOfLading.Clear()
        ' Rows go into a table named BillOfLadingList inside dsBillOfLading, separate from the
        ' same-named table in the other DataSets.
        daConsignee.Fill(dsBillOfLading, "BillOfLadingList")
        cnnDB.Close()
        oTableBillOfLading = dsBillOfLading.Tables(0)
        Me.Cursor = Cursors.Default
        Exit Sub
Err:
        If Not IsNothing(cnnDB) Then cnnDB.Close()
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Selects the containerlogistics rows whose outboundID equals gLogisticsID. A non-empty
    ''' argCriteria is appended directly after the WHERE clause.
    ''' </summary>
    Private Function MakeQueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo Err

        Dim strEnd As String
        strEnd = " select * from containerlogistics "
        strEnd = strEnd + "WHERE (outboundID = '" & Replace(gLogisticsID, "'", "''") & "') "

        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            Return strEnd & argCriteria
        End If
        Return strEnd

Err:
        MsgBox(msgErr(Me, Err.Description))
        Return strEnd
    End Function
    ''' <summary>
    ''' Fills oTableCargoInfo from dsCargoInfo. Each row found becomes one container line in
    ''' PrintRpt's cargo totals.
    ''' </summary>
    Private Sub QueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo Err
        Dim cnnDB As New SqlConnection(strconnDG)
        Dim daConsignee As SqlDataAdapter
        Dim oCommand As SqlCommand
        Dim odsConsignee As New DataSet
        Dim strSQL As String
        If IsNothing(argCriteria) Then
            strSQL = MakeQueryCargo("", 1)

        Else
            strSQL = MakeQueryCargo(argCriteria, index)
        End If
        oCommand = New SqlCommand(strSQL, cnnDB)
        daConsignee = New SqlDataAdapter(oCommand)
        Me.Cursor = Cursors.WaitCursor
        cnnDB.Open()
        If Not IsNothing(oTableCargoInfo) Then oTableCargoInfo.Clear()
        daConsignee.Fill(dsCargoInfo, "BillOfLadingList")
        cnnDB.Close()
        oTableCargoInfo = dsCargoInfo.Tables(0)
        Me.Cursor = Cursors.Default
        Exit Sub
Err:
        If Not IsNothing(cnnDB) Then cnnDB.Close()
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Reads the same logistics row as QueryCustomerInfo (BLoB_ID plus Continued=1), but with all
    ''' columns. PrintRpt reads its dates and its CY_CFS_ITEM from this table.
    ''' </summary>
    Private Sub QueryRemark(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo Err
        Dim cnnDB As New SqlConnection(strconnDG)
        Dim da As SqlDataAdapter
        Dim oCommand As SqlCommand
        Dim odsConsignee As New DataSet
        Dim strmakesql As String
        strmakesql = "SELECT * "
        strmakesql = strmakesql + "FROM logistics "
        strmakesql = strmakesql + "WHERE BLoB_ID = '" & Replace(gLogisticsID, "'", "''") & "' And Continued=1"


        oCommand = New SqlCommand(strmakesql, cnnDB)
        da = New SqlDataAdapter(oCommand)
        Me.Cursor = Cursors.WaitCursor
        cnnDB.Open()
        If Not IsNothing(oTableremarks) Then oTableremarks.Clear()
        da.Fill(odsConsignee, "remarks")
        cnnDB.Close()
        oTableremarks = odsConsignee.Tables(0)
        Me.Cursor = Cursors.Default
        Exit Sub
Err:
        If Not IsNothing(cnnDB) Then cnnDB.Close()
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    Sub QueryCountContainer()
        Try

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when another bill on the same Vessel and VoyAge, with a BLIB_NO different
    ''' from gBillNoInBound, shares a continued container with gBillNoInBound, and gBillNoInBound
    ''' has no Freight_Charge_IB rows. Top 1 is enough because only existence matters. If an
    ''' exception occurs, a message is shown and the Boolean default, False, is returned.
    ''' </summary>
    Public Function CheckLCLCargo() As Boolean

        Try
            Dim SQLCheckLCL As String

            SQLCheckLCL = "select Top 1 Container_No "
            SQLCheckLCL = SQLCheckLCL & " From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            SQLCheckLCL = SQLCheckLCL & " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID)"
            SQLCheckLCL = SQLCheckLCL & " Where Vessel='" & Replace(Vessel, "'", "''") & "' And VoyAge='" & Replace(VoyAge, "'", "''") & "' And CargoIB.Continued=1 And BLIB_NO <>'" & Replace(gBillNoInBound, "'", "''") & "'"

            ' The IN subquery lists the containers carried by gBillNoInBound's own continued cargo
            ' rows, so only containers shared with that bill match.
            SQLCheckLCL = SQLCheckLCL & " And Container_No In "
            SQLCheckLCL = SQLCheckLCL & "(Select Container_No From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            SQLCheckLCL = SQLCheckLCL & " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID) Where BLIB_NO='" & Replace(gBillNoInBound, "'", "''") & "' And CargoIB.continued=1) "

            ' The count filters on BLIB_No, so it counts only the freight rows joined to that
            ' bill. A result of 0 means the bill has no freight charges yet.
            SQLCheckLCL = SQLCheckLCL & " And (select count(*) from (Freight_Charge_IB LEFT JOIN BillOfLadingIB On Freight_Charge_IB.BLIB_ID=BillOfLadingIB.BLIB_ID) Where BLIB_No='" & Replace(gBillNoInBound, "'", "''") & "')=0"
            Dim SQLCheckLCLtbl As New DataTable
            SQLCheckLCLtbl = ReadTable(SQLCheckLCL)
            If SQLCheckLCLtbl.Rows.Count = 0 Then
                CheckLCLCargo = False
            Else
                CheckLCLCargo = True
            End If

        Catch ex As Exception
            DisplayMessage(True, Err.Description)
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds the whole report on every call: it resets the save fields, requeries all tables,
    ''' fills the text objects, totals the freight rows and shows the result. Any exception that
    ''' reaches the outer Catch closes the form.
    ''' </summary>
    Public Sub PrintRpt()
        Try
            Dim strMarks As String
            Dim strDesc As String
            Dim Step1 As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim objtemp
            Dim i As Integer
            Dim s() As String, j As Integer
            Dim DesArr() As String
            Dim temp As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim mblhawb As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim iMax As Integer
            Dim iRows As Integer
            Dim textObj As CrystalDecisions.CrystalReports.Engine.TextObject
            ' The save fields are reset first, so figures from an earlier run never carry into
            ' this one. The numeric zeros are stored as the text "0".
            sochungtu = ""
            ngay = ""
            customerid = "{00000000-0000-0000-0000-000000000000}"
            amountdebit = 0
            amountcredit = 0
            chiho = 0
            thuho = 0
            total = 0

            ' The queries must run before any table is read. Each helper catches its own errors
            ' and only shows a message, so a failed query can leave a table Nothing and make the
            ' next access throw into the outer Catch.
            QueryBillOfLading("", 1, 0)
            QueryCargo("", 1)
            QueryCustomerInfo("", 1, 0)
            QueryRemark("", 1, 0)
            ' iMax caps the last cargo index at 16. With 20 rows, Count-1 is 19, so iMax is 16 and
            ' iRows is 3. With 5 rows, iMax is 4 and iRows is 0. An empty table gives iMax -1 and
            ' iRows 0.
            iMax = IIf(oTableCargoInfo.Rows.Count - 1 > 16, 16, oTableCargoInfo.Rows.Count - 1)
            iRows = oTableCargoInfo.Rows.Count - 1 - iMax


            Dim rptDoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            Dim objMoveTo
            Dim sttCont As Integer
            Dim MarksAir As String
            Dim strtemp As String
            Dim strl As Integer
            Dim strin As Integer
            Dim ocoulumnCont As Object
            Dim stt As Integer
            Dim reportPath As String
            Dim columnIndex As Integer
            Dim strCont As String
            Dim arr() As String
            Dim jj As Integer
            Dim wd As Integer, nplace As Integer, ar As Integer, objfreight
            Dim k As Integer
            Dim dscurrency As DataSet
            Dim dsFreight As DataSet
            Dim dsck As DataSet
            Dim buy As Double
            Dim sell As Double
            Dim currency As String
            Dim prepaid As String
            Dim Collect As String
            Dim stritem As String
            Dim strMeasUnit As String
            Dim strMeasUnitValue As String
            Dim ocontainer As Object
            Dim amountcont As String
            Dim otext As Object
            Dim ObjKg As Object
            Dim ObjCbm As Object
            Dim burd As String
            Dim oC15 As Object
            Dim oC40 As Object
            Dim oSampKgs As Object
            Dim oSampCbm As Object
            Dim NOTvat As Double
            Dim vat As Double
            Dim inv As Double
            Dim temp1 As Object
            Dim temp2 As Object
            Dim temp3 As Object
            Dim temp4 As Object
            Dim temp5 As Object
            Dim temp6 As Object
            Dim temp7 As Object
            Dim temp8 As Object
            Dim temp9 As Object
            Dim k1 As Integer, l As String
            Dim dspaid As DataSet
            Dim sokt As String

            ' The .rpt must sit beside the executable. If it is missing, a message is shown and
            ' the method returns before anything is bound to the viewer.
            reportPath = System.Windows.Forms.Application.StartupPath + "\" + "ReportCreditChiphilamhang" + ".rpt"
            If System.IO.File.Exists(reportPath) = False Then
                DisplayMessage(True, "Không có file Report:" & vbNewLine & reportPath)
                Exit Sub
            End If
            rptDoc.Load(reportPath)

            ' Every name passed to ReportObjects from here on must exist in the .rpt layout.
            Step1 = CType(rptDoc.ReportDefinition.ReportObjects("BL_NO"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Step1.Text = gBillNoInBound
            temp = CType(rptDoc.ReportDefinition.ReportObjects("txtngay"), CrystalDecisions.CrystalReports.Engine.TextObject)
            ' Only the date part is kept. The Replace removes the midnight text only in cultures
            ' whose default date-time format prints "12:00:00 AM", so in other cultures the time
            ' text stays.
            temp.Text = CDate(uniqueidentifier.Getdate()).Date.ToString.Replace("12:00:00 AM", "")
            ' objtemp is an untyped Object, so its .text member is resolved late, at runtime.
            objtemp = rptdoc.reportdefinition.reportobjects("txtnguoidenghi")
            objtemp.text = strusername.ToString
            objtemp = rptDoc.ReportDefinition.ReportObjects("TEXT53")
            objtemp.text = strusername.ToString
            objtemp = rptDoc.ReportDefinition.ReportObjects("txtbophan")
            objtemp.text = "Log"
            If oTableCustomerInfo.Rows.Count > 0 Then
                textObj = rptDoc.ReportDefinition.ReportObjects("shipper_1")

                ' Only the first line of the shipper text before a carriage return is shown.
                ' Splitting an empty string gives one empty element, so arr(0) is always present.
                arr = Split(oTableCustomerInfo.Rows(0).Item("shipper").ToString, vbCr, , CompareMethod.Binary)
                textObj.Text = arr(0)
                textObj = rptDoc.ReportDefinition.ReportObjects("Consignee_1")
                textObj = rptDoc.ReportDefinition.ReportObjects("notify_1")
                arr = Split(oTableCustomerInfo.Rows(0).Item("notify").ToString, vbCr, , CompareMethod.Binary)
                textObj.Text = arr(0)
            End If
            ' Each Item name must be a column returned by the select * on logistics. An unknown
            ' name throws and reaches the outer Catch.
            If oTableBillOfLading.Rows.Count > 0 Then
                temp = rptDoc.ReportDefinition.ReportObjects("txtshipment")
                temp.Text = oTableBillOfLading.Rows(0).Item("saycontainer").ToString
                temp = rptDoc.ReportDefinition.ReportObjects("txtTKHQ")
                temp.Text = oTableBillOfLading.Rows(0).Item("tkhq").ToString
                temp = rptDoc.ReportDefinition.ReportObjects("txtcustomdate")
                temp.Text = oTableBillOfLading.Rows(0).Item("sentZALRIDORDate").ToString
                temp = rptDoc.ReportDefinition.ReportObjects("txtsale")
                temp.Text = oTableBillOfLading.Rows(0).Item("salecode").ToString
                temp = rptDoc.ReportDefinition.ReportObjects("txtkindofgoods")
                temp.Text = oTableBillOfLading.Rows(0).Item("paidreceived").ToString
                temp = rptDoc.ReportDefinition.ReportObjects("txtservicecontract")
                temp.Text = oTableBillOfLading.Rows(0).Item("ShipperRef").ToString
                temp = rptDoc.ReportDefinition.ReportObjects("REF")
                temp.Text = oTableBillOfLading.Rows(0).Item("REF").ToString
                temp = rptDoc.ReportDefinition.ReportObjects("TXTTKHQ")
                temp.Text = oTableBillOfLading.Rows(0).Item("TKHQ").ToString
                temp = rptDoc.ReportDefinition.ReportObjects("TXTPO")
                temp.Text = oTableBillOfLading.Rows(0).Item("OnboardDate").ToString
                temp = rptDoc.ReportDefinition.ReportObjects("txtmbl")
                temp.Text = oTableBillOfLading.Rows(0).Item("mblcarrier").ToString
                ' txthbl shows mblmawb unless hblhawb has non-blank text. For example, with
                ' hblhawb "  " the mblmawb value stays, and with hblhawb "H1" it shows H1.
                mblhawb = rptDoc.ReportDefinition.ReportObjects("txthbl")
                mblhawb.Text = oTableBillOfLading.Rows(0).Item("mblmawb").ToString
                If oTableBillOfLading.Rows(0).Item("hblhawb").ToString.Trim <> "" Then mblhawb.Text = oTableBillOfLading.Rows(0).Item("hblhawb").ToString

                textObj = rptDoc.ReportDefinition.ReportObjects("OceanVessel")
                ' Vessel and voyage go on the first line. The line break and the remarks text in
                ' parentheses follow the padding spaces.
                textObj.Text = oTableBillOfLading.Rows(0).Item("Vessel").ToString & "  " & oTableBillOfLading.Rows(0).Item("VoyAge").ToString & "                 (" & vbLf & vbCr & oTableBillOfLading.Rows(0).Item("remarks").ToString & ")"

                textObj = rptDoc.ReportDefinition.ReportObjects("POL")
                textObj.Text = oTableBillOfLading.Rows(0).Item("POL").ToString
                textObj = rptDoc.ReportDefinition.ReportObjects("POD")
                textObj.Text = oTableBillOfLading.Rows(0).Item("POD").ToString
                textObj = rptDoc.ReportDefinition.ReportObjects("DEL")
                textObj.Text = oTableBillOfLading.Rows(0).Item("DEL").ToString
                textObj = rptDoc.ReportDefinition.ReportObjects("DEST")
                textObj.Text = oTableBillOfLading.Rows(0).Item("DEST").ToString
                textObj = rptDoc.ReportDefinition.ReportObjects("txticdPort")
                textObj.Text = oTableBillOfLading.Rows(0).Item("importCY").ToString
                textObj = rptDoc.ReportDefinition.ReportObjects("txtrefno")
                textObj.Text = oTableBillOfLading.Rows(0).Item("ref").ToString
                textObj = rptDoc.ReportDefinition.ReportObjects("TXTBLtYPE")
                textObj.Text = oTableBillOfLading.Rows(0).Item("BL_TYPE").ToString
                strDesc = oTableBillOfLading.Rows(0).Item("DESCRIPTION").ToString
                ' Splitting on vbCr alone leaves the vbLf of a CRLF pair at the start of each
                ' later piece, and this loop keeps it.
                DesArr = Split(strDesc, vbCr, , CompareMethod.Binary)
                QueryCountContainer()
                strDesc = ""
                objfreight = rptdoc.reportdefinition.reportobjects("txtcommodity")
                ' When the box is checked, txtcommodity is set to the empty strDesc and the
                ' description goes to Description1. When it is unchecked, the description goes to
                ' txtcommodity.
                If chkAttachDescription.Checked Then
                    objfreight.text = strDesc
                    strDesc = ""
                    objfreight = rptdoc.reportdefinition.reportobjects("Description1")
                End If

                ' Each line is followed by blocks of five spaces, from its length up to Width\50.
                ' With Width 5000, nplace is 100, so a 30-character line gets 71 blocks (355
                ' spaces). A line longer than nplace gets none.
                For j = 0 To DesArr.Length - 1
                    strDesc = strDesc & DesArr(j)

                    wd = DesArr(j).Length
                    nplace = (objfreight.Width) \ 50
                    For k = wd To nplace
                        strDesc = strDesc + "     "
                    Next
                Next
                objfreight.text = strDesc

            End If
            ' The cargo totals skip blank cells, and the empty Catch blocks drop values that CDbl
            ' cannot parse, so such a row adds nothing to the sum.
            If oTableCargoInfo.Rows.Count > 0 Then
                Dim CtnNo As String
                Dim txtTotalCont As CrystalDecisions.CrystalReports.Engine.TextObject
                Dim txtTotalPackage As CrystalDecisions.CrystalReports.Engine.TextObject
                Dim txtTotalVol As CrystalDecisions.CrystalReports.Engine.TextObject
                Dim txtTotalGross As CrystalDecisions.CrystalReports.Engine.TextObject
                CtnNo = ""
                Dim TotalCont As Double
                Dim TotalPackage As Double
                Dim TotalVol As Double
                Dim TotalGross As Double
                TotalGross = 0
                TotalCont = 0
                TotalPackage = 0
                TotalVol = 0

                For columnIndex = 0 To oTableCargoInfo.Rows.Count - 1

                    If oTableCargoInfo.Rows(columnIndex).Item("sokien").ToString <> "" Then
                        Try
                            TotalCont = TotalCont + CDbl(oTableCargoInfo.Rows(columnIndex).Item("sokien").ToString)
                        Catch ex As Exception

                        End Try
                    End If
                    If oTableCargoInfo.Rows(columnIndex).Item("sokg").ToString <> "" Then
                        Try
                            TotalGross = TotalGross + CDbl(oTableCargoInfo.Rows(columnIndex).Item("sokg").ToString)
                        Catch ex As Exception

                        End Try
                    End If
                    If oTableCargoInfo.Rows(columnIndex).Item("sokhoi").ToString <> "" Then
                        Try
                            TotalVol = TotalVol + CDbl(oTableCargoInfo.Rows(columnIndex).Item("sokhoi").ToString)
                        Catch ex As Exception

                        End Try

                    End If
                    ' Every container adds "container/seal - ", trailing separator included. Two
                    ' rows give "C1/S1 - C2/S2 - ".
                    CtnNo = CtnNo & oTableCargoInfo.Rows(columnIndex).Item("containerno").ToString & "/" & oTableCargoInfo.Rows(columnIndex).Item("seal").ToString & " - "
                Next
                txtTotalVol = rptDoc.ReportDefinition.ReportObjects("txtcont")
                txtTotalVol.Text = CtnNo
                txtTotalPackage = rptDoc.ReportDefinition.ReportObjects("txtamount")
                ' The package count is labelled with the type from the first cargo row only. A
                ' count of 3 with type PKGS gives "3 PKGS / ".
                txtTotalPackage.Text = TotalCont.ToString & " " & oTableCargoInfo.Rows(0).Item("type").ToString & " / "
                txtTotalGross = rptDoc.ReportDefinition.ReportObjects("Gross")
                ' FormatNumber applies the current culture's grouping with two decimals, so 1234.5
                ' becomes "1,234.50 KGS / " under an en-US culture. CBM below uses three decimals.
                txtTotalGross.Text = FormatNumber(TotalGross.ToString(), 2) & " KGS / "
                txtTotalVol = rptDoc.ReportDefinition.ReportObjects("CBM")
                txtTotalVol.Text = FormatNumber(TotalVol.ToString(), 3) & " CBM"


                ' kgavailable is written only when it is non-blank. A value that cannot be
                ' formatted is ignored, and the template text stays.
                Try
                    If oTableBillOfLading.Rows(0).Item("kgavailable").ToString <> "" Then
                        ObjKg = rptDoc.ReportDefinition.ReportObjects("txtKgAvailable")
                        ObjKg.Text = "" & FormatNumber(oTableBillOfLading.Rows(0).Item("kgavailable").ToString, 2) & " KGS"
                    End If
                Catch ex As Exception

                End Try

            End If
            ' sailingdate and ETA must hold text that CDate can parse. An empty or NULL value
            ' makes CDate throw, and the outer handler then closes the form.
            If oTableremarks.Rows.Count > 0 Then
                textObj = rptDoc.ReportDefinition.ReportObjects("Arrival")
                textObj.Text = CDate(oTableremarks.Rows(0).Item("sailingdate").ToString)
                ' DEL was already set from the bill's DEL column, and here it is replaced with the
                ' ETA date.
                textObj = rptDoc.ReportDefinition.ReportObjects("DEL")
                textObj.Text = CDate(oTableremarks.Rows(0).Item("ETA").ToString)
                textObj = rptDoc.ReportDefinition.ReportObjects("txtngaynhanlenh")
                ' The order date is the day after ETA. An ETA on the 10th shows the 11th, followed
                ' by the fixed suffix text.
                textObj.Text = CDate(oTableremarks.Rows(0).Item("ETA").ToString).AddDays(1) & " affer 08h30"
                textObj = rptDoc.ReportDefinition.ReportObjects("Payment")
                textObj.Text = oTableremarks.Rows(0).Item("CY_CFS_ITEM").ToString
            End If

            '----------------------------------Freight------------------------------------------
            objfreight = rptdoc.reportdefinition.reportobjects("txtphi")
            Dim dsoutbound As New DataSet
            Dim sqloutbound As String
            sqloutbound = " select * from logistics  where blob_id='" & Replace(gLogisticsID, "'", "''") & "' "
            dsoutbound = ReadDataSet(sqloutbound)
            Dim totaloutbound As Double
            totaloutbound = 0
            Dim totalinbound As Double
            totalinbound = 0
            Dim totalcredit As Double
            totalcredit = 0
            Dim totaldebit As Double
            totaldebit = 0
            Dim dspaymentplace As New DataSet
            Dim sqlpayment As String
            Dim stt1 As Integer = 1
            Dim dssotien As New DataSet
            Dim sqlsotien As String
            ' Reads only the Credit freight rows of this shipment. The left join keeps freight
            ' rows that have no charge match, and their charge column is then empty.
            sqlsotien = "select * from logisticsfreight left join charge on logisticsfreight.itemid=charge.charge_id where logisticsid='" & Replace(gLogisticsID, "'", "''") & "'  and debitcredit='Credit'"
            dssotien = ReadDataSet(sqlsotien)
            Dim tonginvat As Double = 0
            Dim tongcashvat As Double = 0
            Dim tonginvnotvat As Double = 0
            Dim tongcashnotvat As Double = 0
            Dim tongcashbank As Double = 0
            Dim tongcard As Double = 0
            Dim tongbank As Double = 0
            Dim tongcash As Double = 0
            Dim objtemp1
            ' Row n uses objects suffixed with n, such as txtstt1, txtitem1 and txtinvno1, with
            ' stt1 counting up from 1. Four freight rows therefore need every suffixed object for
            ' 1 to 4 in the .rpt.
            If dssotien.Tables(0).Rows.Count > 0 Then
                For i = 0 To dssotien.Tables(0).Rows.Count - 1
                    objtemp1 = rptDoc.ReportDefinition.ReportObjects("txtstt" & stt1)
                    objtemp1.text = stt1.ToString
                    objtemp = rptDoc.ReportDefinition.ReportObjects("txtitem" & stt1)
                    objtemp.text = dssotien.Tables(0).Rows(i).Item("charge").ToString()
                    ' currency is overwritten on each row, so txtcur shows the currency of the
                    ' last row.
                    currency = dssotien.Tables(0).Rows(i).Item("currency").ToString()
                    objtemp = rptDoc.ReportDefinition.ReportObjects("txtinvno" & stt1)
                    objtemp.text = dssotien.Tables(0).Rows(i).Item("ngayhoadon").ToString()
                    objtemp = rptdoc.reportdefinition.reportobjects("txtdate" & stt1)
                    objtemp.text = dssotien.Tables(0).Rows(i).Item("ngay").ToString()
                    ' A Boolean column's ToString gives "True" in every culture, so these string
                    ' tests follow the stored bit. An os row goes to the card bucket (tongcard) if
                    ' bank is set, otherwise to tongcashbank, and its price is also added to
                    ' totaldebit.
                    If dssotien.Tables(0).Rows(i).Item("os").ToString() = "True" Then
                        If dssotien.Tables(0).Rows(i).Item("bank").ToString() = "True" Then
                            temp = rptDoc.ReportDefinition.ReportObjects("txtbankamount" & stt1)
                            temp.text = FormatNumber(dssotien.Tables(0).Rows(i).Item("price").ToString(), 0)
                            Try
                                tongcard = tongcard + CDbl(dssotien.Tables(0).Rows(i).Item("price").ToString())
                            Catch ex As Exception

                            End Try
                        Else
                            temp = rptDoc.ReportDefinition.ReportObjects("txtcashAmount" & stt1)
                            temp.text = FormatNumber(dssotien.Tables(0).Rows(i).Item("price").ToString(), 0)
                            Try
                                tongcashbank = tongcashbank + CDbl(dssotien.Tables(0).Rows(i).Item("price").ToString())
                            Catch ex As Exception

                            End Try
                        End If
                        ' This CDbl is outside any Try, so a non-numeric price aborts the whole
                        ' report through the outer Catch.
                        totaldebit = totaldebit + CDbl(dssotien.Tables(0).Rows(i).Item("price").ToString())


                        Dim dsnameitem As New DataSet
                        Dim sqlnameitem As String
                        ' One customer lookup runs per os row. The company name is written only
                        ' when the customerid matches a customer row.
                        sqlnameitem = "select * from customer where customer_id='" & Replace(dssotien.Tables(0).Rows(i).Item("customerid").ToString(), "'", "''") & "' "
                        dsnameitem = ReadDataSet(sqlnameitem)
                        objtemp1 = rptDoc.ReportDefinition.ReportObjects("txtname" & stt1)
                        If dsnameitem.Tables(0).Rows.Count > 0 Then
                            objtemp1.text = dsnameitem.Tables(0).Rows(0).Item("company").ToString()
                        End If
                    Else
                        ' A row without os falls into one of four buckets, by bank and by whether
                        ' taxprice is exactly the text "0". Bank with zero tax goes to
                        ' tongcashnotvat, bank with tax to tonginvnotvat, no bank with zero tax to
                        ' tongcashvat, and no bank with tax to tonginvat.
                        If dssotien.Tables(0).Rows(i).Item("bank").ToString() = "True" Then
                            If dssotien.Tables(0).Rows(i).Item("taxprice").ToString() = "0" Then
                                temp = rptDoc.ReportDefinition.ReportObjects("txtTruckingAmtbank" & stt1)
                                temp.text = FormatNumber(dssotien.Tables(0).Rows(i).Item("price").ToString(), 0)
                                Try
                                    tongcashnotvat = tongcashnotvat + CDbl(dssotien.Tables(0).Rows(i).Item("price").ToString())
                                Catch ex As Exception

                                End Try
                            Else
                                temp = rptDoc.ReportDefinition.ReportObjects("txtInvAmtbank" & stt1)
                                temp.text = FormatNumber(dssotien.Tables(0).Rows(i).Item("price").ToString(), 0)
                                Try
                                    tonginvnotvat = tonginvnotvat + CDbl(dssotien.Tables(0).Rows(i).Item("price").ToString())
                                Catch ex As Exception

                                End Try
                                Try
                                    ' VAT is price times taxprice percent, so a price of 1,000,000
                                    ' at a taxprice of 10 adds 100,000. vat is a local Double, so
                                    ' it starts at 0 on every run.
                                    vat = vat + CDbl(dssotien.Tables(0).Rows(i).Item("price").ToString()) * (CDbl(dssotien.Tables(0).Rows(i).Item("taxprice").ToString()) / 100)
                                Catch ex As Exception

                                End Try
                            End If
                        Else
                            If dssotien.Tables(0).Rows(i).Item("taxprice").ToString() = "0" Then
                                temp = rptDoc.ReportDefinition.ReportObjects("txtTruckingAmt" & stt1)
                                temp.text = FormatNumber(dssotien.Tables(0).Rows(i).Item("price").ToString(), 0)
                                Try
                                    tongcashvat = tongcashvat + CDbl(dssotien.Tables(0).Rows(i).Item("price").ToString())
                                Catch ex As Exception

                                End Try
                            Else
                                temp = rptDoc.ReportDefinition.ReportObjects("txtInvAmt" & stt1)
                                temp.text = FormatNumber(dssotien.Tables(0).Rows(i).Item("price").ToString(), 0)
                                Try
                                    tonginvat = tonginvat + CDbl(dssotien.Tables(0).Rows(i).Item("price").ToString())
                                Catch ex As Exception

                                End Try
                                Try
                                    vat = vat + CDbl(dssotien.Tables(0).Rows(i).Item("price").ToString()) * (CDbl(dssotien.Tables(0).Rows(i).Item("taxprice").ToString()) / 100)
                                Catch ex As Exception

                                End Try
                            End If
                        End If
                        ' Only non-os prices add to totalcredit, which becomes amountcredit.
                        totalcredit = totalcredit + CDbl(dssotien.Tables(0).Rows(i).Item("price").ToString())

                    End If
                    ' Every row, whatever its branch, also fills txttotalamount and adds to
                    ' tongcash.
                    temp = rptDoc.ReportDefinition.ReportObjects("txttotalamount" & stt1)
                    temp.text = FormatNumber(dssotien.Tables(0).Rows(i).Item("price").ToString(), 0)
                    Try
                        tongcash = tongcash + CDbl(dssotien.Tables(0).Rows(i).Item("price").ToString())
                    Catch ex As Exception

                    End Try
                    stt1 = stt1 + 1
                Next
            End If


            ' The six buckets and tongcash are written to txttong1 to txttong6 and txttong8. No
            ' bucket is written to txttong7.
            temp = rptDoc.ReportDefinition.ReportObjects("txttong1")
            temp.text = FormatNumber(tonginvat, 0)
            temp = rptDoc.ReportDefinition.ReportObjects("txttong2")
            temp.text = FormatNumber(tongcashvat, 0)
            temp = rptDoc.ReportDefinition.ReportObjects("txttong3")
            temp.text = FormatNumber(tonginvnotvat, 0)
            temp = rptDoc.ReportDefinition.ReportObjects("txttong4")
            temp.text = FormatNumber(tongcashnotvat, 0)
            temp = rptDoc.ReportDefinition.ReportObjects("txttong5")
            temp.text = FormatNumber(tongcashbank, 0)
            temp = rptDoc.ReportDefinition.ReportObjects("txttong6")
            temp.text = FormatNumber(tongcard, 0)
            temp = rptDoc.ReportDefinition.ReportObjects("txttong8")
            temp.text = FormatNumber(tongcash, 0)

            temp = rptDoc.ReportDefinition.ReportObjects("txtcur")
            temp.text = currency
            temp4 = rptDoc.ReportDefinition.ReportObjects("txttongvat")
            temp4.text = FormatNumber(vat, 0)
            temp5 = rptDoc.ReportDefinition.ReportObjects("txttongnotvat")
            ' The pre-VAT figure is the taxed amounts minus VAT. With tonginvat 1,100,000,
            ' tonginvnotvat 0 and vat 100,000, it shows 1,000,000.
            temp5.text = FormatNumber(tonginvat + tonginvnotvat - vat, 0)

            temp6 = rptDoc.ReportDefinition.ReportObjects("TXTtotaltruckingAmt")
            temp6.text = FormatNumber(tongcashvat + tongcashnotvat, 0)
            temp7 = rptDoc.ReportDefinition.ReportObjects("txtcashonhand")
            ' Cash on hand is the non-bank buckets: tongcashvat and tonginvat, plus the os
            ' non-bank amount in tongcashbank. Bank transfer below sums the bank buckets:
            ' tonginvnotvat, tongcashnotvat and tongcard.
            temp7.text = FormatNumber(tongcashvat + tonginvat + tongcashbank, 0)
            Dim objtemp2 As Object = rptDoc.ReportDefinition.ReportObjects("txtbanktransfer")
            objtemp2.text = FormatNumber(tonginvnotvat + tongcashnotvat + tongcard, 0)
            Dim objtemp3 As Object = rptDoc.ReportDefinition.ReportObjects("txttotal")
            ' Every completed row has a numeric price and lands in exactly one of these six
            ' buckets, so txttotal equals txttong8.
            objtemp3.text = FormatNumber(tongcashvat + tonginvat + tongcashbank + tonginvnotvat + tongcashnotvat + tongcard, 0)

            ' ngay is saved to soa in the short date pattern, with no time text in any culture.
            ngay = uniqueidentifier.Getdate().Date.ToShortDateString
            Try
                ' The voucher number is NOcredit, or ref when NOcredit is empty. If the bill table
                ' has no rows, the exception is swallowed and sochungtu stays "".
                sochungtu = oTableBillOfLading.Rows(0).Item("NOcredit").ToString
                If sochungtu = "" Then sochungtu = oTableBillOfLading.Rows(0).Item("ref").ToString
                Try
                    ' mblhbl becomes "mblcarrier/mblmawb". It is not reset at the start of
                    ' PrintRpt, so it holds the value from the last successful run.
                    mblhbl = oTableBillOfLading.Rows(0).Item("mblcarrier").ToString & "/" & oTableBillOfLading.Rows(0).Item("mblmawb").ToString
                Catch ex As Exception

                End Try
            Catch ex As Exception

            End Try
            customerid = gLogisticsCusID
            Try
                ' amountcredit is the non-os credit sum and chiho is the os sum, each stored as
                ' text.
                amountcredit = totalcredit.ToString
            Catch ex As Exception
                amountcredit = 0
            End Try
            Try
                chiho = totaldebit.ToString
            Catch ex As Exception
                chiho = 0
            End Try
            ' Adding a Double and a String converts the string to Double, so a totalcredit of 500
            ' plus a chiho of "200" makes total "700".
            total = totalcredit + chiho
            Dim ocoulumn As Object
            Dim strArrival As String
            Dim Coulumn As Object
            Dim marksline() As String
            marksline = Split(strMarks, vbCr, , CompareMethod.Binary)
            Dim iFont As Integer

            ' Each marks line has its vbLf removed and is padded with one space per step from its
            ' length up to Width\10. The result replaces the text of objfreight, which now refers
            ' to txtphi.
            For j = 0 To marksline.Length - 1
                strArrival = strArrival + marksline(j).Replace(vbLf, "")
                wd = marksline(j).Length
                nplace = objfreight.Width \ 10
                For k1 = wd To nplace
                    strArrival = strArrival + " "
                Next
            Next
            objfreight.Text = strArrival
            ' The viewer is bound first. Margins and orientation are applied to the same
            ' ReportDocument afterwards, and the report and viewer are refreshed last.
            ShowReport(CrystalReportViewer1, rptDoc)

            If flag = 1 Then
                Dim pageMargins As CrystalDecisions.Shared.PageMargins
                pageMargins = rptDoc.PrintOptions.PageMargins
                pageMargins.topMargin = gTopM
                pageMargins.bottomMargin = gBottomM
                pageMargins.leftMargin = gLeftM
                pageMargins.rightMargin = gRightM
                rptDoc.PrintOptions.ApplyPageMargins(pageMargins)
            End If
            ' Paper orientation follows the Portrait menu check on the main form and defaults to
            ' Landscape.
            If frmMain.mnuReportOrientationPortrait.Checked = True Then
                rptDoc.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
            Else
                rptDoc.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
            End If
            rptDoc.Refresh()
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.Show()

        Catch ex As Exception
            ' The form is closed before the error message is shown.
            Me.Close()
            MsgBox(msgErr(Me, Err.Description))
        End Try
    End Sub
    ''' <summary>
    ''' When frmInBoundRemarks.CountBill is above 1, the form is hidden, but the report is still
    ''' built.
    ''' </summary>
    Private Sub frmRptArrival_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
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
    ''' Toggling the checkbox reruns every query and rebuilds the whole report, not just the
    ''' description objects.
    ''' </summary>
    Private Sub chkAttachDescription_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAttachDescription.CheckedChanged
        PrintRpt()
    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        PrintRpt()
    End Sub

    ''' <summary>
    ''' Passing Nothing detaches the report document from the viewer when the form closes.
    ''' </summary>
    Private Sub frmReportLogChiPhiLamHang_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ShowReport(CrystalReportViewer1, Nothing)
    End Sub

    ''' <summary>
    ''' This saves the figures left by the last PrintRpt run. An existing soa row with the same
    ''' sochungtu and customerid is overwritten; otherwise a new row is added with a fresh soaid.
    ''' Saving twice therefore does not add a second row. An error is shown in a message, and the
    ''' completion message appears only when Update went through.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim rs As ADODB.Recordset
            Try
                rs = New ADODB.Recordset

                ' The match uses the sochungtu and customerid left by the last PrintRpt run, with
                ' quotes doubled.
                Dim sentence As String = " select * from soa WHERE sochungtu='" & Replace(sochungtu, "'", "''") & "' and customerid='" & Replace(customerid, "'", "''") & "'"
                ' A dynamic cursor with optimistic locking lets the fields be edited in place and
                ' written back by Update.
                rs.Open(sentence, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
                With rs
                    ' If nothing matches, a new row with a new soaid is added. Otherwise the
                    ' current matched row is updated.
                    If rs.EOF Then
                        .AddNew()
                        .Fields("soaid").Value = uniqueidentifier.NewId()
                    End If
                    ' The stored customerid is the held value wrapped in curly braces.
                    .Fields("customerid").Value = "{" & customerid & "}"
                    .Fields("ngay").Value = ngay
                    .Fields("sochungtu").Value = sochungtu
                    Try
                        ' The mblhbl assignment is wrapped in its own Try, so a failure on that
                        ' field does not stop the rest of the save.
                        .Fields("mblhbl").Value = mblhbl
                    Catch ex As Exception

                    End Try
                    .Fields("amountcredit").Value = amountcredit
                    .Fields("chiho").Value = chiho
                    .Fields("thuho").Value = thuho
                    .Fields("total").Value = total
                    ' iol is always set to "L" for rows written from this form.
                    .Fields("iol").Value = "L"
                    .Update()
                End With
                rs.Close()
                DisplayMessage(True, "Complete.!(SOA)")
            Catch ex As Exception
                MsgBox(msgErr(Me, ex.Message))
                ' On failure the recordset is handed to CloseRecordset after the message, and
                ' "Complete" is not shown.
                CloseRecordset(rs)
            End Try
        Catch ex As Exception

        End Try
    End Sub

End Class

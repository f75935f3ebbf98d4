''' <summary>
''' Loads one inbound bill of lading from SQL Server into form-level DataTables, fills a Crystal
''' Reports label template with it and shows the result in the form's viewer. Form load and the
''' Refresh button both call PrintRpt, which runs QueryBillOfLading, QueryCargo, QueryCustomerInfo
''' and QueryRemark in turn. Each of these builds its SQL text, binds a global id or bill number as
''' a parameter, fills its DataTable and points the matching public field at it. QueryBillOfLading
''' also caches Vessel and VoyAge, which CheckLCLCargo needs, so it must run before CheckLCLCargo.
''' Database errors are reported in message boxes and are not raised to the caller.
''' </summary>
Public Class frmFormLableIB
    ''' <summary>
    ''' Vessel and VoyAge are set only by QueryBillOfLading, from the first returned row. If the
    ''' query finds no row they keep their earlier values, and they stay Nothing if no row has ever
    ''' been found.
    ''' </summary>
    Private Vessel As String 'biến chứa tên tàu khi export báo cáo As Excel
    Private VoyAge As String 'Biến chứa chuyến tàu khi export báo cáo As Excel

    ''' <summary>
    ''' After QueryCustomerInfo this refers to Tables(0) of dsCustomerInfo, with the Shipper,
    ''' Consignee and Notify columns.
    ''' </summary>
    Public oTableCustomerInfo As DataTable
    Public oTableremarks As DataTable
    ''' <summary>
    ''' The form creates the DataSet once and reuses it on every refresh, so each Query sub clears
    ''' the old rows before filling again.
    ''' </summary>
    Public dsCustomerInfo As New DataSet
    Public oTableBillOfLading As DataTable
    Public dsBillOfLading As New DataSet
    Public oTableCargoInfo As DataTable
    Public dsCargoInfo As New DataSet
    Public flag As Integer
    ''' <summary>
    ''' Filled by QueryCountContainer with one row per Container_Type, holding the number of cargo
    ''' rows of that type in Num.
    ''' </summary>
    Private oTableCountContainerType As New DataTable
    '--------------------------------------------------------------------
    ' Many queries
    '--------------------------------------------------------------------
    Private Const strBillOfLadingSelect As String = "SELECT BillOfLadingIB.BLIB_Id as BillOfLadingId,BillOfLadingIB.BLIB_NO " & _
                                                    ",  Vessel as OCeanVessel,VoyAge,POR,REF, PoL,DEST,ICDPort, PoD, Del, " & _
                                                    "DESCRIPTIONFORSHIPPER, DESCRIPTIONOFGOODS,MARKS,CY_CFS_ITEM, BL_TYPE "
    ''' <summary>
    ''' Column list only. MakeQueryCargo adds a left join to Container, so cargo rows with no
    ''' matching container still come back, with null container columns.
    ''' </summary>
    Private Const strCargo As String = "Select Container.CONTAINER_NO,Seal,Container.CTN_SIZE_TYPE,Amount,Kind," & _
                                       "RECEIVEDATE,Note,Meas,MeasUnit,GROSSWEIGHT,GROSSUNIT "
    ''' <summary>
    ''' Column list only. MakeQueryCustomerInfo adds FROM and WHERE.
    ''' </summary>
    Private Const strCustomerInfo As String = "Select Shipper, " & _
                                              "   Consignee,  " & _
                                              " Notify  "

    Private Function MakeQueryCustomerInfo(Optional ByVal argCriteria As String = "", _
                                              Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrHandler
        MakeQueryCustomerInfo = strCustomerInfo
        MakeQueryCustomerInfo = MakeQueryCustomerInfo & " FROM BillOfLadingIB "
        MakeQueryCustomerInfo = MakeQueryCustomerInfo & "  "
        MakeQueryCustomerInfo = MakeQueryCustomerInfo & "  "

        MakeQueryCustomerInfo = MakeQueryCustomerInfo & "WHERE "

        ' The id itself is not in the text. QueryCustomerInfo binds @BLIB_ID from gFormLabelIB.
        MakeQueryCustomerInfo = MakeQueryCustomerInfo & "BillOfLadingIB.BLIB_ID= @BLIB_ID" & " And BillOfLadingIB.Continued=1"


        Exit Function
ErrHandler:
        ' After the message the function returns whatever text had been built so far, which may be
        ' Nothing.
        MsgBox(msgErr(Me, Err.Description, ""))
    End Function

    ''' <summary>
    ''' Binds gFormLabelIB, fills dsCustomerInfo's "BillOfLadingList" table and points
    ''' oTableCustomerInfo at it. PrintRpt reads only row 0.
    ''' </summary>
    Private Sub QueryCustomerInfo(Optional ByVal argCriteria As String = "", _
                                       Optional ByVal index As Integer = 1, _
                                       Optional ByVal location As Integer = 0)
        On Error GoTo ErrHandler

        Dim oDBEngine As New SqlClient.SqlConnection(strconnDG)
        Dim ds As New DataSet
        Dim sqlDataCommand As SqlClient.SqlCommand
        Dim oSQLDataAdapter As SqlClient.SqlDataAdapter
        Dim sqlQuerySource As String

        If IsNothing(argCriteria) Then
            sqlQuerySource = MakeQueryCustomerInfo("", 1)
        Else
            sqlQuerySource = MakeQueryCustomerInfo(argCriteria, index)
        End If

        sqlDataCommand = New SqlClient.SqlCommand(sqlQuerySource, oDBEngine)
        ' Concatenating with "" turns a Nothing global into an empty string, so the parameter is
        ' always sent as text.
        sqlDataCommand.Parameters.AddWithValue("@BLIB_ID", "" & gFormLabelIB)
        oSQLDataAdapter = New SqlClient.SqlDataAdapter(sqlDataCommand)

        Me.Cursor = Cursors.WaitCursor
        oDBEngine.Open()

        If Not IsNothing(oTableCustomerInfo) Then
            ' Fill adds rows to the existing "BillOfLadingList" table in the reused DataSet.
            ' Without this Clear, a second PrintRpt would see the rows twice.
            oTableCustomerInfo.Clear()
        End If
        oSQLDataAdapter.Fill(dsCustomerInfo, "BillOfLadingList")
        oTableCustomerInfo = dsCustomerInfo.Tables(0)

        Me.Cursor = Cursors.Default
        oDBEngine.Close()

        Exit Sub

' The error is not rethrown, so PrintRpt carries on. If the table was never filled, its later Rows
' access fails and drops into PrintRpt's own handler.
ErrHandler:
        oDBEngine.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Function MakeQueryBillOfLading(Optional ByVal argCriteria As String = "", _
                                        Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrHandler

        MakeQueryBillOfLading = strBillOfLadingSelect
        MakeQueryBillOfLading = MakeQueryBillOfLading & " ,ref,mbl,hbl FROM  BillOfLadingIB "
        MakeQueryBillOfLading = MakeQueryBillOfLading & " WHERE (BillOfLadingIB.BLIB_ID = @BLIB_ID) "
        MakeQueryBillOfLading = MakeQueryBillOfLading & "And ("
        'Main criteria
        MakeQueryBillOfLading = MakeQueryBillOfLading & "BillOfLadingIB.Continued = 1 "
        MakeQueryBillOfLading = MakeQueryBillOfLading & ") "

        ' VB's And does not short-circuit, but a Nothing string compares equal to "", so Nothing
        ' also takes the Else branch. The inner call passes "" and therefore builds only the base
        ' text, so the recursion stops after one level.
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            MakeQueryBillOfLading = MakeQueryBillOfLading("", 1) & argCriteria
        Else
            MakeQueryBillOfLading = MakeQueryBillOfLading
        End If

        Exit Function
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Function

    ''' <summary>
    ''' Same pattern as QueryCustomerInfo, but it also caches Vessel and VoyAge for CheckLCLCargo.
    ''' </summary>
    Private Sub QueryBillOfLading(Optional ByVal argCriteria As String = "", _
                                   Optional ByVal index As Integer = 1, _
                                   Optional ByVal location As Integer = 0)
        On Error GoTo ErrHandler
        Dim oDBEngine As New SqlClient.SqlConnection(strconnDG)
        Dim ds As New DataSet
        Dim sqlDataCommand As SqlClient.SqlCommand
        Dim oSQLDataAdapter As SqlClient.SqlDataAdapter
        Dim sqlQuerySource As String

        If IsNothing(argCriteria) Then
            sqlQuerySource = MakeQueryBillOfLading("", 1)
        Else
            sqlQuerySource = MakeQueryBillOfLading(argCriteria, index)
        End If

        sqlDataCommand = New SqlClient.SqlCommand(sqlQuerySource, oDBEngine)
        sqlDataCommand.Parameters.AddWithValue("@BLIB_ID", "" & gFormLabelIB)
        oSQLDataAdapter = New SqlClient.SqlDataAdapter(sqlDataCommand)

        Me.Cursor = Cursors.WaitCursor
        oDBEngine.Open()

        If Not IsNothing(oTableBillOfLading) Then
            oTableBillOfLading.Clear()
        End If


        oSQLDataAdapter.Fill(dsBillOfLading, "BillOfLadingList")
        oTableBillOfLading = dsBillOfLading.Tables(0)
        If (oTableBillOfLading.Rows.Count > 0) Then
            ' The select aliases this column as OCeanVessel. DataTable falls back to a
            ' case-insensitive name match, so "OceanVessel" still finds it.
            Vessel = oTableBillOfLading.Rows(0).Item("OceanVessel").ToString
            VoyAge = oTableBillOfLading.Rows(0).Item("VoyAge").ToString
        End If

        Me.Cursor = Cursors.Default
        oDBEngine.Close()
        Exit Sub
ErrHandler:
        oDBEngine.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Cargo lines of the bill that have Continued = 1, in CARGOIB.STT order. Any argCriteria is
    ''' appended after ORDER BY, so it must be text that is valid there, such as extra sort keys
    ''' starting with a comma.
    ''' </summary>
    Private Function MakeQueryCargo(Optional ByVal argCriteria As String = "", _
                                        Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrHandler
        MakeQueryCargo = strCargo
        MakeQueryCargo = MakeQueryCargo & " FROM (CargoIB left join Container on CargoIB.CTN_ID=Container.CTN_ID )"
        MakeQueryCargo = MakeQueryCargo & "WHERE (CargoIB.BLIB_ID = @BLIB_ID) "
        MakeQueryCargo = MakeQueryCargo & "And ("
        'Main criteria
        MakeQueryCargo = MakeQueryCargo & "CargoIB.Continued = 1 "
        MakeQueryCargo = MakeQueryCargo & ") Order By CARGOIB.STT"

        If IsNothing(argCriteria) = False And argCriteria <> "" Then
            MakeQueryCargo = MakeQueryCargo & argCriteria
        Else
            MakeQueryCargo = MakeQueryCargo
        End If

        Exit Function
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Function

    ''' <summary>
    ''' Fills dsCargoInfo with the cargo lines in STT order. PrintRpt derives its row split from the
    ''' size of this table.
    ''' </summary>
    Private Sub QueryCargo(Optional ByVal argCriteria As String = "", _
                                 Optional ByVal index As Integer = 1, _
                                 Optional ByVal location As Integer = 0)
        On Error GoTo ErrHandler

        Dim oDBEngine As New SqlClient.SqlConnection(strconnDG)
        Dim ds As New DataSet
        Dim sqlDataCommand As SqlClient.SqlCommand
        Dim oSQLDataAdapter As SqlClient.SqlDataAdapter
        Dim sqlQuerySource As String

        If IsNothing(argCriteria) Then
            sqlQuerySource = MakeQueryCargo("", 1)
        Else
            sqlQuerySource = MakeQueryCargo(argCriteria, index)
        End If

        sqlDataCommand = New SqlClient.SqlCommand(sqlQuerySource, oDBEngine)
        sqlDataCommand.Parameters.AddWithValue("@BLIB_ID", "" & gFormLabelIB)

        oSQLDataAdapter = New SqlClient.SqlDataAdapter(sqlDataCommand)

        Me.Cursor = Cursors.WaitCursor
        oDBEngine.Open()

        If Not IsNothing(oTableCargoInfo) Then
            oTableCargoInfo.Clear()
        End If


        oSQLDataAdapter.Fill(dsCargoInfo, "BillOfLadingList")
        oTableCargoInfo = dsCargoInfo.Tables(0)

        Me.Cursor = Cursors.Default
        oDBEngine.Close()

        Exit Sub
ErrHandler:
        oDBEngine.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Unlike the other Query subs, this one filters by bill number (gBillNoInBound) rather than by
    ''' id. It also fills a new local DataSet on each call, so oTableremarks ends up as a fresh
    ''' table and the Clear only empties the previous one.
    ''' </summary>
    Private Sub QueryRemark(Optional ByVal argCriteria As String = "", _
                                Optional ByVal index As Integer = 1, _
                                Optional ByVal location As Integer = 0)
        On Error GoTo ErrHandler
        Dim oDBEngine As New SqlClient.SqlConnection(strconnDG)
        Dim ds As New DataSet
        Dim sqlDataCommand As SqlClient.SqlCommand
        Dim oSQLDataAdapter As SqlClient.SqlDataAdapter
        Dim sqlQuerySource As String
        sqlQuerySource = "SELECT * "
        sqlQuerySource = sqlQuerySource & "FROM INBOUNDREMARKS "
        sqlQuerySource = sqlQuerySource & "WHERE BLIB_NO = @BLIB_NO" & " And Continued=1"

        sqlDataCommand = New SqlClient.SqlCommand(sqlQuerySource, oDBEngine)
        sqlDataCommand.Parameters.AddWithValue("@BLIB_NO", "" & gBillNoInBound)
        oSQLDataAdapter = New SqlClient.SqlDataAdapter(sqlDataCommand)
        Me.Cursor = Cursors.WaitCursor
        oDBEngine.Open()

        If Not IsNothing(oTableremarks) Then
            oTableremarks.Clear()
        End If
        oSQLDataAdapter.Fill(ds, "remarks")
        oTableremarks = ds.Tables(0)
        Me.Cursor = Cursors.Default
        oDBEngine.Close()
        Exit Sub
ErrHandler:
        oDBEngine.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Counts the bill's Continued = 1 cargo rows per Container_Type. The bill id comes from
    ''' gBillInboundID, not from gFormLabelIB.
    ''' </summary>
    Public Sub QueryCountContainer()
        Dim oQueryEngine As SqlClient.SqlConnection
        Try
            Dim sqlDataCommand As SqlClient.SqlCommand
            Dim oSQLDataAdapter As SqlClient.SqlDataAdapter
            Dim sqlQuerySource As String
            sqlQuerySource = " Select Container_Type,Count(Container_type) as Num From CargoIB"
            sqlQuerySource = sqlQuerySource & " Where BLIB_ID=@BLIB_ID And Continued=1 Group By Container_type"
            oQueryEngine = New SqlClient.SqlConnection(strconnDG)
            oQueryEngine.Open()
            sqlDataCommand = New SqlClient.SqlCommand(sqlQuerySource, oQueryEngine)
            sqlDataCommand.Parameters.AddWithValue("@BLIB_ID", "" & gBillInboundID)
            oSQLDataAdapter = New SqlClient.SqlDataAdapter(sqlDataCommand)
            ' The same DataTable instance is refilled on every call, and Fill would otherwise
            ' append to the old counts.
            If oTableCountContainerType.Rows.Count > 0 Then
                oTableCountContainerType.Rows.Clear()
            End If
            oSQLDataAdapter.Fill(oTableCountContainerType)
            oQueryEngine.Close()
        Catch ex As Exception
            ' If the failure happened before the connection was created, oQueryEngine is still
            ' Nothing, hence the check.
            If Not IsNothing(oQueryEngine) Then oQueryEngine.Close()
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when ReadTable finds at least one container number that belongs both to the
    ''' current bill (gBillNoInBound) and to another bill on the same Vessel and VoyAge, while the
    ''' current bill has no Freight_Charge_IB rows. Vessel and VoyAge come from the last
    ''' QueryBillOfLading call.
    ''' </summary>
    Function CheckLCLCargo() As Boolean
        'Nếu trong chuyến tàu mà có 2 B/L cùng chứa chung một container và vừa có B/L nhận hàng tại CY vừa có B/L nhận hàng tại Cfs
        'mà không có phí F thì return true
        Dim oTable As DataTable
        Dim strSQL As String
        ' Doubling single quotes keeps the value inside its SQL string literal, so O'K is embedded
        ' as 'O''K'.
        Dim strBillNo As String = Replace("" & gBillNoInBound, "'", "''")
        Try
            strSQL = "select Top 1 Container_No "
            strSQL = strSQL & " From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strSQL = strSQL & " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID)"
            strSQL = strSQL & " Where Vessel='" & Replace("" & Vessel, "'", "''") & "' And VoyAge='" & Replace("" & VoyAge, "'", "''") & "' And CargoIB.Continued=1 And BLIB_NO <>'" & strBillNo & "'"
            strSQL = strSQL & " And Container_No In "
            strSQL = strSQL & "(Select Container_No From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strSQL = strSQL & " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID) Where BLIB_NO='" & strBillNo & "' And CargoIB.continued=1) "
            ' This count subquery must be zero, meaning no freight charge row joins to this bill
            ' number.
            strSQL = strSQL & " And " & _
                             "(select count(*) from (Freight_Charge_IB LEFT JOIN BillOfLadingIB " & _
                             "On Freight_Charge_IB.BLIB_ID=BillOfLadingIB.BLIB_ID) Where BLIB_No='" & strBillNo & "')=0"
            oTable = New DataTable
            oTable = ReadTable(strSQL)
            ' Top 1 limits the result to at most one row, so the count is either 0 or 1.
            If oTable.Rows.Count = 0 Then
                Return False
            Else : Return True
            End If
        Catch ex As Exception
            ' After the message, control leaves Try without a Return, so the function yields the
            ' Boolean default, False.
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Function
    Public Sub PrintRpt()
        On Error GoTo ErrHandler
        ' The four queries run first because every later step reads their tables. If any table is
        ' still Nothing, the next Rows access jumps to ErrHandler.
        QueryBillOfLading("", 1, 0)
        QueryCargo("", 1, 0)
        QueryCustomerInfo("", 1, 0)
        QueryRemark("", 1, 0)

        ' iCountRow is a last index capped at 16, and iCountRowNext is what remains after it. With
        ' 20 cargo rows, Count-1 is 19, so iCountRow is 16 and iCountRowNext is 3. With 10 rows
        ' they are 9 and 0. With no rows they are -1 and 0.
        Dim iCountRow As Integer = IIf(oTableCargoInfo.Rows.Count - 1 > 16, 16, oTableCargoInfo.Rows.Count - 1)
        Dim iCountRowNext As Integer = oTableCargoInfo.Rows.Count - 1 - iCountRow
        Dim cryReportDocument As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim ssubTitleValue As String
        Dim ssSubAdressValue As String
        Dim Arr1() As String
        Dim Arr2() As String
        Dim i As Integer
        Dim j As Integer
        Dim x As Integer
        Dim y As Integer

        Dim sReportTmpl As String = "RptFormLabel"

        ' The template must sit next to the executable as RptFormLabel.rpt. If it is missing, the
        ' sub stops before anything is loaded.
        Dim strFullpath As String = Application.StartupPath & "\" & sReportTmpl & ".rpt"

        If Not System.IO.File.Exists(strFullpath) Then
            DisplayMessage(True, "Không có file Report:" & vbCrLf & strFullpath, "", 48)
            Exit Sub
        End If

        cryReportDocument.Load(strFullpath)

        ' Do we have any data to export?
        If oTableCustomerInfo.Rows.Count > 0 Then
            ' Splits the shipper text on vbCr, strips the vbLf left at the start of each later
            ' piece and right-pads every piece with spaces. The loop runs from the piece's length,
            ' measured before stripping, up to Width \ 10 inclusive. With Width 2000 and the piece
            ' "ABC", that adds 200 - 3 + 1 = 198 spaces.
            With CType(cryReportDocument.ReportDefinition.ReportObjects("shipper_1"), CrystalDecisions.CrystalReports.Engine.TextObject)
                Arr1 = Split(oTableCustomerInfo.Rows(0).Item("shipper").ToString, vbCr)

                For i = 0 To Arr1.Length - 1

                    ssubTitleValue = ssubTitleValue + Arr1(i).Replace(vbLf, "")
                    For j = Arr1(i).Length To .Width \ 10
                        ssubTitleValue = ssubTitleValue + " "
                    Next

                Next
                .Text = ssubTitleValue

            End With

            ' Same padding as for the shipper, using the Consignee_1 object's own Width.
            With CType(cryReportDocument.ReportDefinition.ReportObjects("Consignee_1"), CrystalDecisions.CrystalReports.Engine.TextObject)
                Arr2 = Split(oTableCustomerInfo.Rows(0).Item("Consignee").ToString, vbCr)

                For x = 0 To Arr2.Length - 1

                    ssSubAdressValue = ssSubAdressValue + Arr2(x).Replace(vbLf, "")
                    For y = Arr2(x).Length To .Width \ 10
                        ssSubAdressValue = ssSubAdressValue + " "
                    Next

                Next
                .Text = ssSubAdressValue
            End With
        End If

        If oTableBillOfLading.Rows.Count > 0 Then

        End If
        If oTableCargoInfo.Rows.Count > 0 Then
            If iCountRowNext > 0 Then

            Else

            End If
        End If
        If oTableremarks.Rows.Count > 0 Then

        End If

        cryReportDocument.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
        ' Paper is always A4. Orientation follows the portrait menu item on frmMain, and any other
        ' state gives landscape.
        If frmMain.mnuReportOrientationPortrait.Checked = True Then
            cryReportDocument.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
        Else
            cryReportDocument.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
        End If
        cryReportDocument.Refresh()

        ShowReport(CrystalReportViewer1, cryReportDocument)
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.Show()
        Exit Sub
' Any failure in the queries or in report setup ends here with a message, and no report is shown.
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Sub frmRptArrival_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With more than one bill counted on frmInBoundRemarks, the form hides itself but still
        ' runs PrintRpt.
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
    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load
    End Sub

    ''' <summary>
    ''' Reruns the full query-and-print sequence. The Clear calls in the Query subs keep rows from
    ''' doubling on each refresh.
    ''' </summary>
    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        PrintRpt()
    End Sub
End Class

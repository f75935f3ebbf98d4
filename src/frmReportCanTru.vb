''' <summary>
''' Loads one outbound shipment's bill-of-lading, cargo, customer and remark rows plus its freight
''' lines, writes them into the ReportCantru Crystal Reports template, and shows the result in
''' CrystalReportViewer1. The shipment is chosen by the shared Variable.gOutboundID, and the freight
''' lines also by Variable.gOutboundCusID; each query embeds these as quoted literals with single
''' quotes doubled. PrintRpt drives everything: it first runs the four Query* loaders, which fill
''' the public DataTable fields, then reads those tables to set named text objects. It also totals
''' debit and credit freight and prints the net balance with its payee. The form's Load, the
''' description check box and the refresh button each rerun PrintRpt from scratch.
''' </summary>
Public Class frmReportCanTru
    Dim Vessel As String
    Dim VoyAge As String

    ''' <summary>
    ''' After the matching Query* call, each public table field points at Tables(0) of its DataSet;
    ''' PrintRpt reads row 0 or loops over every row.
    ''' </summary>
    Public oTableCustomerInfo As DataTable
    Public oTableremarks As DataTable
    ''' <summary>
    ''' These DataSets live as long as the form, so every reload fills the same table again; the
    ''' Query* subs clear it first so rows do not pile up.
    ''' </summary>
    Public dsCustomerInfo As New DataSet
    Public oTableBillOfLading As DataTable
    Public dsBillOfLading As New DataSet
    Public oTableCargoInfo As DataTable
    Public dsCargoInfo As New DataSet
    ''' <summary>
    ''' When 1, PrintRpt applies the global gTopM, gBottomM, gLeftM and gRightM margins to the
    ''' report; any other value keeps the template's own margins.
    ''' </summary>
    Public flag As Integer
    Dim oTableCountContainerType As New DataTable
    Private Const strBillOfLadingSelect As String = "SELECT BillOfLadingIB.BLIB_Id as BillOfLadingId,BillOfLadingIB.BLIB_NO " & _
    ",  Vessel as OCeanVessel,VoyAge,POR,REF, PoL,DEST,ICDPort, PoD, Del, DESCRIPTIONFORSHIPPER, DESCRIPTIONOFGOODS" & _
    ",MARKS,CY_CFS_ITEM, BL_TYPE "

    Private Const strCargo As String = "Select Container.CONTAINER_NO,Seal,Container.CTN_SIZE_TYPE,Amount,Kind,RECEIVEDATE,Note,Meas,MeasUnit,GROSSWEIGHT,GROSSUNIT "
    Private Const strCustomerInfo As String = "Select Shipper, " & _
    "    Consignee,   Notify  "
    ''' <summary>
    ''' Builds the customer query: shipper, consignee and notify from the outbound row whose BLoB_ID
    ''' matches gOutboundID and whose Continued flag is 1. Neither parameter changes the SQL text.
    ''' </summary>
    Private Function MakeQueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ham_loi
        Dim Query As String = strCustomerInfo
        Query = Query + " FROM outbound "
        Query = Query + "  "
        Query = Query + "  "
        Query = Query + "WHERE "
        ' Apostrophes in the ID are doubled, so AB'1 becomes 'AB''1' inside the literal. Returning
        ' here skips the ham_loi block, which runs only when a statement above raises an error.
        Return Query + " BLoB_ID= '" + Replace(Variable.gOutboundID, "'", "''") + "' And Continued=1"
ham_loi:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return Query
    End Function

    ''' <summary>
    ''' Runs MakeQueryCustomerInfo and loads its rows into dsCustomerInfo, leaving
    ''' oTableCustomerInfo on the filled table. On any error the cursor is restored, the connection
    ''' closed and a message shown, and oTableCustomerInfo is not reassigned.
    ''' </summary>
    Private Sub QueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)

        On Error GoTo ham_loi

        Dim conn As New SqlClient.SqlConnection(strconnDG)
        Dim oDataSet As New DataSet

        Dim strQuery As String
        Dim Command As SqlClient.SqlCommand
        Dim dataAdapter As SqlClient.SqlDataAdapter

        ' Both branches yield the same SQL, because MakeQueryCustomerInfo ignores its arguments.
        If IsNothing(argCriteria) Then
            strQuery = MakeQueryCustomerInfo("", 1)
            Command = New SqlClient.SqlCommand(strQuery, conn)
            dataAdapter = New SqlClient.SqlDataAdapter(Command)
        Else
            strQuery = MakeQueryCustomerInfo(argCriteria, index)
            Command = New SqlClient.SqlCommand(strQuery, conn)
            dataAdapter = New SqlClient.SqlDataAdapter(Command)
        End If

        Me.Cursor = Cursors.WaitCursor
        conn.Open()
        ' Fill adds rows to an existing table of the same name, so without this Clear a second
        ' PrintRpt would show each customer row twice. On the first call the field is Nothing and
        ' the clear is skipped.
        If Not IsNothing(oTableCustomerInfo) Then oTableCustomerInfo.Clear()
        dataAdapter.Fill(dsCustomerInfo, "BillOfLadingList")
        ' Tables(0) is the BillOfLadingList table created by the first Fill, the only table this
        ' DataSet is given here.
        oTableCustomerInfo = dsCustomerInfo.Tables(0)
        conn.Close()
        Me.Cursor = Cursors.Default
        Exit Sub
ham_loi:
        Me.Cursor = Cursors.Default
        If Not conn Is Nothing Then conn.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    '''''''''''''''''''''''''''''''''''''''BillOfLading'''''''''''''''''''''''''''
    Private Function MakeQueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        ' Selects every outbound column for gOutboundID; PrintRpt later reads mblmawb, hblhawb,
        ' Vessel, VoyAge, POL, POD and NODEBIT from row 0.
        On Error GoTo ham_loi
        Dim Query As String = " select * from OUTbound "
        Query = Query + " WHERE (BLOB_ID = '" + Replace(Variable.gOutboundID, "'", "''") + "') "
        Query = Query + "  "

        ' The And does not short-circuit, but in VB a Nothing string compares equal to "", so
        ' Nothing and "" both take the Else path and get the bare query.
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            ' The call with no arguments returns the bare WHERE query, and the criteria are
            ' appended as is, so they must begin with their own connector such as " AND ...".
            Return MakeQueryBillOfLading() + argCriteria
        Else
            Return Query
        End If
ham_loi:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return Query
    End Function

    Private Sub QueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)

        On Error GoTo ham_loi

        Dim conn As New SqlClient.SqlConnection(strconnDG)
        Dim oDataSet As New DataSet

        Dim strQuery As String
        Dim Command As SqlClient.SqlCommand
        Dim dataAdapter As SqlClient.SqlDataAdapter

        If IsNothing(argCriteria) Then
            strQuery = MakeQueryBillOfLading("", 1)
            Command = New SqlClient.SqlCommand(strQuery, conn)
            dataAdapter = New SqlClient.SqlDataAdapter(Command)
        Else
            strQuery = MakeQueryBillOfLading(argCriteria, index)
            Command = New SqlClient.SqlCommand(strQuery, conn)
            dataAdapter = New SqlClient.SqlDataAdapter(Command)
        End If

        Me.Cursor = Cursors.WaitCursor
        conn.Open()

        ' Cleared before refilling for the same reason as in QueryCustomerInfo: Fill adds rows to
        ' the existing BillOfLadingList table.
        If Not IsNothing(oTableBillOfLading) Then oTableBillOfLading.Clear()
        dataAdapter.Fill(dsBillOfLading, "BillOfLadingList")
        oTableBillOfLading = dsBillOfLading.Tables(0)
        conn.Close()
        Me.Cursor = Cursors.Default
        Exit Sub
ham_loi:
        Me.Cursor = Cursors.Default
        If Not conn Is Nothing Then conn.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    '''''''''''''''''''''cargo
    Private Function MakeQueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ham_loi
        ' Reads the containertype rows linked by outboundid; PrintRpt totals their sokien, sokg
        ' and sokhoi columns.
        Dim Query As String = " select * from containertype "
        Query = Query + " WHERE (outboundid = '" + Replace(Variable.gOutboundID, "'", "''") + "') "
        ' Non-empty criteria go straight after the closing parenthesis, so they need a leading AND
        ' or OR to form valid SQL.
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            Return Query + argCriteria
        Else
            Return Query
        End If
ham_loi:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return Query
    End Function

    Private Sub QueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)

        On Error GoTo ham_loi

        Dim conn As New SqlClient.SqlConnection(strconnDG)
        Dim oDataSet As New DataSet

        Dim strQuery As String
        Dim Command As SqlClient.SqlCommand
        Dim dataAdapter As SqlClient.SqlDataAdapter

        If IsNothing(argCriteria) Then
            strQuery = MakeQueryCargo("", 1)
            Command = New SqlClient.SqlCommand(strQuery, conn)
            dataAdapter = New SqlClient.SqlDataAdapter(Command)
        Else
            strQuery = MakeQueryCargo(argCriteria, index)
            Command = New SqlClient.SqlCommand(strQuery, conn)
            dataAdapter = New SqlClient.SqlDataAdapter(Command)
        End If

        Me.Cursor = Cursors.WaitCursor
        conn.Open()

        ' dsCargoInfo also names its table BillOfLadingList; the name matters only inside this
        ' DataSet, and the Clear keeps repeated loads from duplicating cargo rows and inflating
        ' the totals.
        If Not IsNothing(oTableCargoInfo) Then oTableCargoInfo.Clear()
        dataAdapter.Fill(dsCargoInfo, "BillOfLadingList")
        oTableCargoInfo = dsCargoInfo.Tables(0)
        conn.Close()

        Me.Cursor = Cursors.Default
        Exit Sub
ham_loi:
        Me.Cursor = Cursors.Default
        If Not conn Is Nothing Then conn.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''''''''''''''''''''remark
    Private Sub QueryRemark(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)

        ' Loads the same continued outbound row as QueryCustomerInfo but with all columns;
        ' PrintRpt takes ETA and CY_CFS_ITEM from it.
        On Error GoTo ham_loi

        Dim conn As New SqlClient.SqlConnection(strconnDG)
        Dim oDataSet As New DataSet

        Dim strQuery As String
        Dim Command As SqlClient.SqlCommand
        Dim dataAdapter As SqlClient.SqlDataAdapter
        strQuery = "SELECT * "
        strQuery = strQuery + "FROM outbound "
        strQuery = strQuery + "WHERE BLoB_id = '" + Replace(Variable.gOutboundID, "'", "''") + "' And Continued=1"
        Command = New SqlClient.SqlCommand(strQuery, conn)
        dataAdapter = New SqlClient.SqlDataAdapter(Command)

        Me.Cursor = Cursors.WaitCursor
        conn.Open()

        If Not IsNothing(oTableremarks) Then oTableremarks.Clear()
        ' This DataSet is local and new on each call, so Fill starts from an empty set and
        ' oTableremarks is replaced by a fresh table rather than refilled.
        dataAdapter.Fill(oDataSet, "remarks")
        oTableremarks = oDataSet.Tables(0)
        conn.Close()
        Me.Cursor = Cursors.Default
        Exit Sub
ham_loi:
        Me.Cursor = Cursors.Default
        If Not conn Is Nothing Then conn.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    'Query count container 
    Public Sub QueryCountContainer()
        Try
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    'Checked cargo is LCL or not
    Function CheckLCLCargo() As Boolean
        ' Returns True only when a container holding continued cargo of bill gBillNoInBound also
        ' holds continued cargo of a different bill on the same Vessel and VoyAge, and
        ' gBillNoInBound has no Freight_Charge_IB rows. On an error a message is shown and the
        ' function returns False, the Boolean default.
        Try
            Dim Sql As String
            Sql = "select Top 1 Container_No "
            Sql = Sql & " From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            Sql = Sql & " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID)"
            Sql = Sql & " Where Vessel='" & Replace(Vessel, "'", "''") & "' And VoyAge='" & Replace(VoyAge, "'", "''") & "' And CargoIB.Continued=1 And BLIB_NO <>'" & Replace(gBillNoInBound, "'", "''") & "'"
            Sql = Sql & " And Container_No In "
            Sql = Sql & "(Select Container_No From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            Sql = Sql & " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID) Where BLIB_NO='" & Replace(gBillNoInBound, "'", "''") & "' And CargoIB.continued=1) "
            Sql = Sql & " And (select count(*) from (Freight_Charge_IB LEFT JOIN BillOfLadingIB On Freight_Charge_IB.BLIB_ID=BillOfLadingIB.BLIB_ID) Where BLIB_No='" & Replace(gBillNoInBound, "'", "''") & "')=0"

            Dim dtselectedCriteria As New DataTable
            dtselectedCriteria = ReadTable(Sql)
            ' TOP 1 limits the result to one row, so the test is only whether any matching
            ' container exists.
            If dtselectedCriteria.Rows.Count() = 0 Then
                CheckLCLCargo = False
                Exit Function
            Else
                CheckLCLCargo = True
            End If
        Catch ex As Exception
            General.DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Function
    'Printing report
    Public Sub PrintRpt()
        Try

            Dim TextTemp, txtcnee, txtngay, txtmbl, txthbl, txtOceanVessel, txtpol, txtpod As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim txtamounts, Gross, CBM, txtArrival, txtpayment, txtday, txtMonth, txtyears As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim txtitem, txtcur, txtunit, txtquantity, txtunitprice, txtamount, txtsayusd, txtsayvnd, totalUSDVND, txtUSD, margins As Object

            Dim txtrefno As CrystalDecisions.CrystalReports.Engine.TextObject

            Dim cntrcount As Integer
            ' These four loads must finish before any table is read below. If one fails, it shows
            ' its own message, and a table still Nothing throws on first use into the Catch, which
            ' closes the form.
            QueryBillOfLading("", 1, 0)
            QueryCargo("", 1, 0)
            QueryCustomerInfo("", 1, 0)
            QueryRemark("", 1, 0)
            ' cntrcount is the last cargo row index capped at 16, and m is the rows beyond it: 20
            ' rows give 19, capped to 16, so m = 3; with no rows cntrcount is -1 and m is 0.
            cntrcount = IIf(oTableCargoInfo.Rows.Count() - 1 > 16, 16, oTableCargoInfo.Rows.Count() - 1)
            Dim m As Integer = oTableCargoInfo.Rows.Count() - 1 - cntrcount
            Dim oRpt As CrystalDecisions.CrystalReports.Engine.ReportDocument
            oRpt = New CrystalDecisions.CrystalReports.Engine.ReportDocument
            Dim sReportName As String = "ReportCantru"
            ' The template is read as ReportCantru.rpt from the executable's folder; if it is
            ' absent, the user is told and nothing is shown.
            Dim sReportFile As String = Application.StartupPath & "\" & sReportName & ".rpt"
            If System.IO.File.Exists(sReportFile) = False Then
                General.DisplayMessage(True, "Không có file Report:" & vbNewLine & sReportFile, "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            oRpt.Load(sReportFile)

            ' Each name passed to ReportObjects.Item must exist in the template, otherwise the
            ' lookup throws and the outer Catch closes the form.
            TextTemp = oRpt.ReportDefinition.ReportObjects.Item("BL_NO")
            TextTemp.Text = gBillNoInBound

            txtngay = oRpt.ReportDefinition.ReportObjects.Item("txtngay")
            ' Only the date part is wanted: the midnight text "12:00:00 AM" that ToString adds
            ' under cultures using that format is removed, while other time formats keep their
            ' time text.
            txtngay.Text = "Date:   " & CDate(uniqueidentifier.Getdate()).Date.ToString.Replace("12:00:00 AM", "")
            If oTableCustomerInfo.Rows.Count > 0 Then
                txtcnee = oRpt.ReportDefinition.ReportObjects.Item("Consignee_1")


            End If
            If oTableBillOfLading.Rows.Count > 0 Then
                txtmbl = oRpt.ReportDefinition.ReportObjects.Item("txtmbl")
                ' All these fields come from the first outbound row; if the query returned no row,
                ' the objects keep their template text.
                txtmbl.Text = oTableBillOfLading.Rows(0).Item("mblmawb").ToString

                txthbl = oRpt.ReportDefinition.ReportObjects.Item("txthbl")
                txthbl.Text = oTableBillOfLading.Rows(0).Item("hblhawb").ToString

                txtOceanVessel = oRpt.ReportDefinition.ReportObjects.Item("OceanVessel")
                txtOceanVessel.Text = oTableBillOfLading.Rows(0).Item("Vessel").ToString + "  " + oTableBillOfLading.Rows(0).Item("VoyAge").ToString

                txtpol = oRpt.ReportDefinition.ReportObjects.Item("POL")
                txtpol.Text = oTableBillOfLading.Rows(0).Item("POL").ToString

                txtpod = oRpt.ReportDefinition.ReportObjects.Item("POD")
                txtpod.Text = oTableBillOfLading.Rows(0).Item("POD").ToString
                ' Reference No
                txtrefno = oRpt.ReportDefinition.ReportObjects.Item("txtrefno")
                txtrefno.Text = oTableBillOfLading.Rows(0).Item("NODEBIT").ToString
            End If
            If oTableCargoInfo.Rows.Count > 0 Then
                Dim txtinbound As String, kien, kg, kh, sokien, sokg, sokhoi As Double
                Dim j As Integer
                txtinbound = ""
                kien = 0
                kg = 0
                kh = 0
                sokien = 0
                sokg = 0
                sokhoi = 0
                ' Each value is parsed separately, so a null, empty or non-numeric cell counts as
                ' 0 without losing the others: sokien values 3, empty and 2 total 5.
                For j = 0 To oTableCargoInfo.Rows.Count() - 1
                    Try
                        kien = CDbl(oTableCargoInfo.Rows(j)("sokien").ToString())
                    Catch ex As Exception
                        kien = 0
                    End Try
                    Try
                        kg = CDbl(oTableCargoInfo.Rows(j)("sokg").ToString())
                    Catch ex As Exception
                        kg = 0
                    End Try
                    Try
                        kh = CDbl(oTableCargoInfo.Rows(j)("sokhoi").ToString())
                    Catch ex As Exception
                        kh = 0
                    End Try
                    sokien = sokien + kien
                    sokg = sokg + kg
                    sokhoi = sokhoi + kh
                Next
                ' The totals use default Double formatting, so 12.5 prints as 12.5 and 12 as 12,
                ' unlike the three-decimal freight amounts.
                txtamounts = oRpt.ReportDefinition.ReportObjects.Item("txtamount")
                txtamounts.Text = "No. Of Pkgs : " & sokien.ToString

                Gross = oRpt.ReportDefinition.ReportObjects.Item("Gross")
                Gross.Text = "Gross Weight : " & sokg.ToString

                CBM = oRpt.ReportDefinition.ReportObjects.Item("CBM")
                CBM.Text = "Meas : " & sokhoi.ToString

            End If

            If oTableremarks.Rows.Count > 0 Then
                txtArrival = oRpt.ReportDefinition.ReportObjects.Item("Arrival")
                ' An empty or unparsable ETA makes CDate throw, which aborts the whole report
                ' through the outer Catch; a valid date shows in the current culture's general
                ' format.
                txtArrival.Text = CDate(oTableremarks.Rows(0).Item("ETA").ToString())
                txtpayment = oRpt.ReportDefinition.ReportObjects.Item("Payment")
                txtpayment.Text = oTableremarks.Rows(0).Item("CY_CFS_ITEM").ToString
            End If
            Dim i As Integer
            Dim oOutBoundFreight As New DataSet
            Dim sql, sql1 As String
            ' Freight lines are selected by both the outbound ID and gOutboundCusID, so only that
            ' customer's charges are listed and totalled.
            sql = " select * from outboundfreight " _
                  & " where outboundid='" & Replace(Variable.gOutboundID, "'", "''") & "'" _
                  & " and customerid='" & Replace(Variable.gOutboundCusID, "'", "''") & "'"
            oOutBoundFreight = ReadDataSet(sql)

            Dim tongcong_USD, tongcong_VND, tongcong_can_tru, tongcong_USD_CRE, tongcong_VND_CRE, tongcong_can_tru_chu As Double


            tongcong_USD_CRE = 0
            tongcong_VND_CRE = 0
            tongcong_USD = 0
            tongcong_VND = 0
            Dim oCharge As New DataSet
            ' x is the 1-based slot that maps each freight row to template objects such as txtcur1
            ' and txtcur2; the template needs a slot for every row, since only the item lookup
            ' below tolerates a failure.
            Dim x As Integer = 1
            If oOutBoundFreight.Tables(0).Rows.Count > 0 Then
                For i = 0 To oOutBoundFreight.Tables(0).Rows.Count - 1
                    sql1 = "select * from charge where charge_id='" + Replace(oOutBoundFreight.Tables(0).Rows(i).Item("itemid").ToString, "'", "''") + "' "
                    oCharge = ReadDataSet(sql1)
                    ' A missing charge row or txtitem object is ignored and leaves that slot's
                    ' item text unchanged, while the rest of the line is still filled.
                    Try
                        txtitem = oRpt.ReportDefinition.ReportObjects.Item("txtitem" & CStr(x))
                        txtitem.Text = oCharge.Tables(0).Rows(0).Item("charge").ToString
                    Catch

                    End Try

                    txtcur = oRpt.ReportDefinition.ReportObjects.Item("txtcur" & CStr(x))
                    txtcur.Text = oOutBoundFreight.Tables(0).Rows(i).Item("currency").ToString
                    txtunit = oRpt.ReportDefinition.ReportObjects.Item("txtunit" & CStr(x))
                    txtunit.Text = oOutBoundFreight.Tables(0).Rows(i).Item("containertype").ToString
                    txtquantity = oRpt.ReportDefinition.ReportObjects.Item("txtquantity" & CStr(x))
                    txtquantity.Text = oOutBoundFreight.Tables(0).Rows(i).Item("quantity").ToString
                    txtunitprice = oRpt.ReportDefinition.ReportObjects.Item("txtUnitprice" & CStr(x))
                    ' Unit price shows with zero decimals and the amount with three, both from
                    ' pricetruocthue, so the amount keeps fractions that the unit column rounds
                    ' away.
                    txtunitprice.Text = FormatNumber(oOutBoundFreight.Tables(0).Rows(i).Item("pricetruocthue").ToString, 0)
                    ' Only the exact text Debit counts as a debit; any other value, including an
                    ' empty one, goes to the credit column txtamountCRE and the credit total.
                    If oOutBoundFreight.Tables(0).Rows(i).Item("debitcredit").ToString = "Debit" Then
                        txtamount = oRpt.ReportDefinition.ReportObjects.Item("txtamount" & CStr(x))
                        txtamount.Text = FormatNumber(oOutBoundFreight.Tables(0).Rows(i).Item("pricetruocthue").ToString, 3)
                        tongcong_USD = tongcong_USD + CDbl(oOutBoundFreight.Tables(0).Rows(i).Item("pricetruocthue").ToString)
                    Else
                        txtamount = oRpt.ReportDefinition.ReportObjects.Item("txtamountCRE" & CStr(x))
                        txtamount.Text = FormatNumber(oOutBoundFreight.Tables(0).Rows(i).Item("pricetruocthue").ToString, 3)
                        tongcong_USD_CRE = tongcong_USD_CRE + CDbl(oOutBoundFreight.Tables(0).Rows(i).Item("pricetruocthue").ToString)

                    End If
                    x = x + 1

                Next
            End If

            txtsayusd = oRpt.ReportDefinition.ReportObjects.Item("txtsayusd")
            txtsayvnd = oRpt.ReportDefinition.ReportObjects.Item("txtsayVND")

            totalUSDVND = oRpt.ReportDefinition.ReportObjects.Item("totalUSDVND")
            ' Both totals are written even with no freight rows, in which case each reads 0.000.
            totalUSDVND.Text = "Total (Debit +):  " & FormatNumber(tongcong_USD, 3) & "    Total (Credit -):  " & FormatNumber(tongcong_USD_CRE, 3)

            tongcong_can_tru = 0
            tongcong_can_tru_chu = 0
            ' Net balance is debit minus credit: debits of 120 and credits of 165.5 give -45.5, so
            ' the consignee branch is used; a positive result uses the fixed payee text.
            tongcong_can_tru = tongcong_USD - tongcong_USD_CRE
            ' A zero balance leaves txtUSD with its template text. A nonzero balance means at
            ' least one freight row was added, so Rows(0) below, whose currency labels the amount,
            ' always exists.
            If tongcong_can_tru <> 0 Then
                txtUSD = oRpt.ReportDefinition.ReportObjects.Item("txtUSD")
                If tongcong_can_tru > 0 Then
                    txtUSD.text = "Pay to  Harborline " & oOutBoundFreight.Tables(0).Rows(0).Item("currency").ToString & " " & FormatNumber(tongcong_can_tru.ToString, 3)
                Else
                    ' The minus sign is stripped so the amount reads as positive: -45.5 becomes
                    ' 45.500. txtcnee is assigned only when customer rows exist, and it carries
                    ' the Consignee_1 text from the template.
                    ' Without customer rows the payee name is left blank.
                    Dim cneeName As String = ""
                    If Not txtcnee Is Nothing Then cneeName = txtcnee.Text
                    txtUSD.text = "Pay to " & cneeName & " :  " & oOutBoundFreight.Tables(0).Rows(0).Item("currency").ToString & " " & FormatNumber(tongcong_can_tru.ToString.Replace("-", ""), 3)
                End If
            End If


            ' The print date comes from the date picker on the default instance of
            ' frmInBoundRemarks, not from the server date used for txtngay; day, month and year
            ' fill separate fields as plain numbers.
            Dim defecttime = frmInBoundRemarks.dtpPrintdate.Value
            txtday = oRpt.ReportDefinition.ReportObjects.Item("Day")
            txtday.Text = defecttime.Day


            txtMonth = oRpt.ReportDefinition.ReportObjects.Item("Month")
            txtMonth.Text = defecttime.Month
            txtyears = oRpt.ReportDefinition.ReportObjects.Item("Year")
            txtyears.Text = defecttime.Year
            CrystalReportViewer1.ReportSource = oRpt
            If flag = 1 Then
                ' margins is late-bound, and the global values take effect only once passed back
                ' through ApplyPageMargins.
                margins = oRpt.PrintOptions.PageMargins
                With margins
                    .topMargin = gTopM
                    .bottomMargin = gBottomM
                    .leftMargin = gLeftM
                    .rightMargin = gRightM
                End With
                oRpt.PrintOptions.ApplyPageMargins(CType(margins, CrystalDecisions.Shared.PageMargins))
            End If
            ' Orientation follows the current check state of the main form's portrait menu item on
            ' every render.
            If frmMain.mnuReportOrientationPortrait.Checked = True Then
                oRpt.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
            Else
                oRpt.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
            End If
            oRpt.Refresh()
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.Show()
        Catch ex As Exception
            ' Any exception in the steps above closes this form before the message appears, so a
            ' partly filled report is not left on screen.
            Me.Close()
            MsgBox(msgErr(Me, Err.Description, ""))
        End Try
    End Sub

    Private Sub frmRptArrival_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With more than one bill counted, the form is hidden, but the report is still built and
        ' assigned to the viewer.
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

    Private Sub chkAttachDescription_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAttachDescription.CheckedChanged

        ' Toggling the check box rebuilds the report from fresh queries; the Clear calls in the
        ' loaders keep the reloaded tables from doubling.
        PrintRpt()
    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        ' Refresh reruns the full query-and-fill sequence, picking up database changes and the
        ' current print date, margins flag and orientation.
        PrintRpt()
    End Sub
End Class

' Builds a debit note for one inbound bill of lading in a Crystal Reports viewer, and can save the
' note's totals as a row of the soa table. Each Query method runs a parameterised SELECT keyed on
' gInboundID and leaves its rows in a public DataTable field. PrintRpt calls all four, loads
' ReportDebitnguyente.rpt from the program folder, copies values into named text objects, lists
' the inbound debit charge rows and writes the totals. PrintRpt also leaves sochungtu, ngay,
' customerid, amountdebit, chiho, total, mblhbl and CUR in fields that Button1_Click writes to
' soa, so a save reflects the last completed run. Form load, the description check box and
' cmdRefresh each run PrintRpt again with a freshly loaded report. PrintRpt_tigia is a variant
' that fills ReportDebit.rpt from the outbound record named by gOutboundID, using ten fixed charge
' slots and a total for each currency.
Imports ADODB ' This is needed for any Recordset operation

Public Class frmReportDebitNguyente
    ''' <summary>
    ''' Vessel and VoyAge are read only by the SQL text of CheckLCLCargo. CUR is a class field, so
    ''' its value outlives a PrintRpt run. Button1_Click stores it in soa and substitutes VND when
    ''' it is empty.
    ''' </summary>
    Dim Vessel, VoyAge, CUR As String
    ''' <summary>
    ''' After their first query, oTableCustomerInfo, oTableBillOfLading and oTableCargoInfo each
    ''' point at table 0 of the matching DataSet field, so later queries refill the same table
    ''' objects. oTableremarks is given a new table on each QueryRemark call.
    ''' </summary>
    Public oTableCustomerInfo As DataTable
    Public oTableremarks As DataTable
    Public dsCustomerInfo As New DataSet()

    Public oTableBillOfLading As DataTable
    Public dsBillOfLading As New DataSet()

    Public oTableCargoInfo As DataTable
    Public dsCargoInfo As New DataSet()


    ''' <summary>
    ''' Public and read only by PrintRpt and PrintRpt_tigia. Both test it for the value 1 before
    ''' copying gTopM, gBottomM, gLeftM and gRightM into the report's page margins. Any other value
    ''' leaves the margins stored in the .rpt file.
    ''' </summary>
    Public flag As Integer
    Dim oTableCountContainerType As New DataTable
    Private Const strBillOfLadingSelect As String = "SELECT BillOfLadingIB.BLIB_Id as BillOfLadingId,BillOfLadingIB.BLIB_NO ,  Vessel as OCeanVessel,VoyAge,POR,REF, PoL,DEST,ICDPort, PoD, Del, DESCRIPTIONFORSHIPPER, DESCRIPTIONOFGOODS,MARKS,CY_CFS_ITEM, BL_TYPE "

    Private Const strCargo As String = "Select Container.CONTAINER_NO,Seal,Container.CTN_SIZE_TYPE,Amount,Kind,RECEIVEDATE,Note,Meas,MeasUnit,GROSSWEIGHT,GROSSUNIT "
    ''' <summary>
    ''' Column list for MakeQueryCustomerInfo. PrintRpt and PrintRpt_tigia later read shipper,
    ''' Consignee and notify from row 0 of the result under these names, so renaming a column here
    ''' breaks those lookups.
    ''' </summary>
    Private Const strCustomerInfo As String = "Select Shipper,     Consignee,   Notify  "
    ''' <summary>
    ''' These are state that PrintRpt passes to Button1_Click. PrintRpt resets most of them at its
    ''' start and assigns them near its end, and the save button writes whatever they hold at click
    ''' time. mblhbl is not in the reset list, so it keeps its value from an earlier run until a
    ''' bill row is read again.
    ''' </summary>
    Dim sochungtu, ngay, customerid, amountdebit, amountcredit, chiho, total, mblhbl As String

    Private Function MakeQueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrHandler
        MakeQueryCustomerInfo = strCustomerInfo
        MakeQueryCustomerInfo = MakeQueryCustomerInfo & " FROM inbound "
        MakeQueryCustomerInfo = MakeQueryCustomerInfo & "  "
        MakeQueryCustomerInfo = MakeQueryCustomerInfo & "  "
        MakeQueryCustomerInfo = MakeQueryCustomerInfo & "WHERE "
        MakeQueryCustomerInfo = MakeQueryCustomerInfo & " BLiB_ID= @InboundID And Continued=1"
        Exit Function
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Function
    ''' <summary>
    ''' Fills dsCustomerInfo through a SqlDataAdapter and points oTableCustomerInfo at its first
    ''' table. index and location are passed along or ignored and do not change the query. The
    ''' connection is opened and closed inside the call, and a failure closes it and shows msgErr's
    ''' text instead of raising.
    ''' </summary>
    Private Sub QueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrHandler
        Dim s As String

        Dim oConnect As New SqlClient.SqlConnection(strconnDG)
        Dim oCommand As SqlClient.SqlCommand
        Dim oAdapter As SqlClient.SqlDataAdapter
        Dim dsBillOfLading As DataSet = New DataSet()

        ' argCriteria defaults to "", so the first branch runs only when a caller passes Nothing
        ' explicitly. Both branches produce the same text, because MakeQueryCustomerInfo ignores
        ' its arguments.
        If IsNothing(argCriteria) Then
            s = MakeQueryCustomerInfo()
        Else
            s = MakeQueryCustomerInfo(argCriteria, index)
        End If

        oCommand = New SqlClient.SqlCommand(s, oConnect)
        ' If(gInboundID, "") substitutes an empty string when gInboundID is Nothing. The command
        ' still runs, and the WHERE clause then compares BLiB_ID with an empty string instead of
        ' failing on a missing parameter value.
        oCommand.Parameters.AddWithValue("@InboundID", If(gInboundID, ""))
        oAdapter = New SqlClient.SqlDataAdapter(oCommand)

        Me.Cursor = Cursors.WaitCursor
        oConnect.Open()
        ' Fill appends rows to an existing table when no primary key is defined. Clearing the
        ' table from the previous call first keeps a refill from doubling the rows. On the first
        ' call the field is still Nothing, so nothing is cleared.
        If Not IsNothing(oTableCustomerInfo) Then
            oTableCustomerInfo.Clear()
        End If
        ' The fill goes into the class-level dsCustomerInfo, not the local DataSet declared above.
        ' The table name BillOfLadingList is reused across calls, so Tables(0) stays the same
        ' object on later runs.
        oAdapter.Fill(dsCustomerInfo, "BillOfLadingList")
        oTableCustomerInfo = dsCustomerInfo.Tables(0)
        Me.Cursor = Cursors.Default
        oConnect.Close()

        Exit Sub
' Reached for any runtime error after On Error. The connection is closed here so a failed fill
' does not leave it open, and the error text is shown with msgErr. The method then returns
' normally with whatever the table held.
ErrHandler:
        oConnect.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Function MakeQueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrHandler
        MakeQueryBillOfLading = " select * from inbound "
        MakeQueryBillOfLading = MakeQueryBillOfLading & " WHERE (BLib_ID = @InboundID) "
        MakeQueryBillOfLading = MakeQueryBillOfLading & "  "

        ' And does not short-circuit, but the test is still sound when argCriteria is Nothing,
        ' because VB compares Nothing as an empty string, so Nothing <> "" is False. The function
        ' name with an argument list is a recursive call, and passing "" makes that call take the
        ' Else path and return only the base text.
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            MakeQueryBillOfLading = MakeQueryBillOfLading("") & argCriteria
        Else
            MakeQueryBillOfLading = MakeQueryBillOfLading


        End If

        Exit Function
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Function
    ''' <summary>
    ''' Same pattern as QueryCustomerInfo, but the result goes to dsBillOfLading and
    ''' oTableBillOfLading. PrintRpt and PrintRpt_tigia read row 0 for REF, mbl, hbl, Vessel, POL
    ''' and the other bill fields.
    ''' </summary>
    Private Sub QueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrHandler
        Dim s As String

        Dim oConnect As New SqlClient.SqlConnection(strconnDG)
        Dim oCommand As SqlClient.SqlCommand
        Dim oAdapter As SqlClient.SqlDataAdapter
        Dim ds As DataSet = New DataSet()

        If IsNothing(argCriteria) Then
            s = MakeQueryBillOfLading()
        Else
            s = MakeQueryBillOfLading(argCriteria, index)
        End If

        oCommand = New SqlClient.SqlCommand(s, oConnect)
        oCommand.Parameters.AddWithValue("@InboundID", If(gInboundID, ""))
        oAdapter = New SqlClient.SqlDataAdapter(oCommand)

        Me.Cursor = Cursors.WaitCursor
        oConnect.Open()
        If Not IsNothing(oTableBillOfLading) Then
            oTableBillOfLading.Clear()
        End If
        ' Fills the class field dsBillOfLading. The local ds above is a separate object and
        ' receives nothing. Clearing oTableBillOfLading before this line keeps repeated runs from
        ' stacking rows.
        oAdapter.Fill(dsBillOfLading, "BillOfLadingList")
        oTableBillOfLading = dsBillOfLading.Tables(0)
        Me.Cursor = Cursors.Default
        oConnect.Close()

        Exit Sub
ErrHandler:
        oConnect.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Function MakeQueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrHandler
        MakeQueryCargo = " select * from containerrepair "
        MakeQueryCargo = MakeQueryCargo & "WHERE (inboundid = @InboundID) "

        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            MakeQueryCargo = MakeQueryCargo & argCriteria
        Else
            MakeQueryCargo = MakeQueryCargo

        End If

        Exit Function
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Function
    ''' <summary>
    ''' Fills dsCargoInfo and points oTableCargoInfo at its first table, using the same open, clear,
    ''' fill and close order as the other Query methods. The local DataSet named dsBillOfLading only
    ''' shadows the class field of that name inside this method.
    ''' </summary>
    Private Sub QueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrHandler
        Dim s As String

        Dim oConnect As New SqlClient.SqlConnection(strconnDG)
        Dim oCommand As SqlClient.SqlCommand
        Dim oAdapter As SqlClient.SqlDataAdapter
        Dim dsBillOfLading As DataSet = New DataSet()

        If IsNothing(argCriteria) Then
            s = MakeQueryCargo()
        Else
            s = MakeQueryCargo(argCriteria, index)
        End If

        oCommand = New SqlClient.SqlCommand(s, oConnect)
        oCommand.Parameters.AddWithValue("@InboundID", If(gInboundID, ""))
        oAdapter = New SqlClient.SqlDataAdapter(oCommand)

        Me.Cursor = Cursors.WaitCursor
        oConnect.Open()
        If Not IsNothing(oTableCargoInfo) Then
            oTableCargoInfo.Clear()
        End If
        ' The cargo rows go into the class-level dsCargoInfo. PrintRpt iterates all of them, while
        ' PrintRpt_tigia reads only row 0.
        oAdapter.Fill(dsCargoInfo, "BillOfLadingList")
        oTableCargoInfo = dsCargoInfo.Tables(0)
        Me.Cursor = Cursors.Default
        oConnect.Close()

        Exit Sub
ErrHandler:
        oConnect.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Builds its SQL inline and selects the same inbound row as the customer query, restricted to
    ''' Continued=1, with every column. The Fill target is a DataSet local to this call, so each run
    ''' gives oTableremarks a new table. The Clear above then empties only the previous run's table.
    ''' </summary>
    Private Sub QueryRemark(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrHandler
        Dim strSQL As String

        Dim oConnect As New SqlClient.SqlConnection(strconnDG)
        Dim oCommand As SqlClient.SqlCommand
        Dim oAdapter As SqlClient.SqlDataAdapter
        Dim ds As DataSet = New DataSet()

        strSQL = "SELECT * "
        strSQL = strSQL & "FROM inbound "
        strSQL = strSQL & "WHERE BLiB_id = @InboundID And Continued=1"

        oCommand = New SqlClient.SqlCommand(strSQL, oConnect)
        oCommand.Parameters.AddWithValue("@InboundID", If(gInboundID, ""))
        oAdapter = New SqlClient.SqlDataAdapter(oCommand)

        Me.Cursor = Cursors.WaitCursor
        oConnect.Open()
        ' Clearing matters only for code that still holds the old table, because the new fill goes
        ' into a different DataSet.
        If Not IsNothing(oTableremarks) Then
            oTableremarks.Clear()
        End If
        oAdapter.Fill(ds, "remarks")
        oTableremarks = ds.Tables(0)
        Me.Cursor = Cursors.Default
        oConnect.Close()

        Exit Sub
ErrHandler:
        oConnect.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Its Try block contains no statements, so the calls from PrintRpt and PrintRpt_tigia read no
    ''' data and change no state.
    ''' </summary>
    Public Sub QueryCountContainer()
        Try

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub
    ''' <summary>
    ''' Returns True when another bill on the same Vessel and VoyAge shares a container number with
    ''' bill gBillNoInBound, both with continued cargo rows, and when gBillNoInBound has no
    ''' Freight_Charge_IB rows. Otherwise it returns False.
    ''' </summary>
    Public Function CheckLCLCargo() As Boolean
        Try
            Dim strSQL As String
            strSQL = "select Top 1 Container_No "
            strSQL &= " From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strSQL &= " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID)"
            ' String values are wrapped in quotes after SqlText doubles their apostrophes. The
            ' outer query looks at cargo of bills other than gBillNoInBound on this vessel and
            ' voyage.
            strSQL &= " Where Vessel='" & SqlText(Vessel) & "' And VoyAge='" & SqlText(VoyAge) & "' And CargoIB.Continued=1 And BLIB_NO <>'" & SqlText(gBillNoInBound) & "'"
            strSQL &= " And Container_No In "
            strSQL &= "(Select Container_No From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            ' The subquery lists the container numbers on gBillNoInBound's continued cargo rows,
            ' so the outer row qualifies only when its container also appears on this bill.
            strSQL &= " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID) Where BLIB_NO='" & SqlText(gBillNoInBound) & "' And CargoIB.continued=1) "
            ' The count over Freight_Charge_IB joined to BillOfLadingIB must be 0. A bill that
            ' already has freight charges therefore returns no rows, even when it shares
            ' containers.
            strSQL &= " And (select count(*) from (Freight_Charge_IB LEFT JOIN BillOfLadingIB On Freight_Charge_IB.BLIB_ID=BillOfLadingIB.BLIB_ID) Where BLIB_No='" & SqlText(gBillNoInBound) & "')=0"

            Dim oTable As New DataTable
            oTable = ReadTable(strSQL)
            ' Top 1 limits the result to one row, so any match gives True and no match gives
            ' False.
            If (oTable.Rows.Count = 0) Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            ' After the message the function reaches End Function without a Return, and VB then
            ' returns the default Boolean value, False.
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Function
    ''' <summary>
    ''' Main report builder. It refreshes the four tables, loads the .rpt file, fills text objects
    ''' section by section and binds the document to CrystalReportViewer1. Any exception in the
    ''' outer Try closes the form and then shows msgErr's text. Several inner Try blocks swallow
    ''' errors so that optional report objects or columns can be missing.
    ''' </summary>
    Public Sub PrintRpt()
        Try
            sochungtu = ""
            ngay = ""
            ' These are starting values for the fields that Button1_Click saves. customerid,
            ' amountdebit and total are replaced near the end of a run that gets that far, and
            ' chiho keeps its start value. The numeric literals are stored as the text "0" because
            ' the fields are strings.
            customerid = "{00000000-0000-0000-0000-000000000000}"
            amountdebit = 0
            amountcredit = 0
            chiho = 0
            total = 0


            ' The tables must be refreshed before anything below reads them. The order among the
            ' four calls does not matter, because each reads only gInboundID. A query that fails
            ' shows its own message and leaves the previous rows cleared, so the Rows.Count checks
            ' below then skip that section.
            QueryBillOfLading()
            QueryCargo()
            QueryCustomerInfo()
            QueryRemark()

            Dim strAValue As String
            Dim arrSegment() As String
            Dim vesselname, voyage As String
            Dim forwarder, invoiceno, invoicedate, podeta As String
            Dim cy, cfs, strConno, strSeal As String
            Dim strSource As String
            Dim strSource1 As String
            Dim oTxtPOL, oTxtPOD As CrystalDecisions.CrystalReports.Engine.TextObject

            ' IIf caps the value at 16. With 20 cargo rows, nCargoRow is 16 and nRow is 3. With 5
            ' rows they are 4 and 0, and with no rows they are -1 and 0.
            Dim nCargoRow As Integer = IIf(oTableCargoInfo.Rows.Count - 1 > 16, 16, oTableCargoInfo.Rows.Count - 1)
            Dim nRow As Integer = oTableCargoInfo.Rows.Count - 1 - nCargoRow
            Dim rs As ADODB.Recordset
            'Khai bao bien Report
            Dim crReportDocument As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            Dim strPathFileReport As String
            Dim strNameReport As String = "ReportDebitnguyente"
            ' The template is looked up next to the executable, as ReportDebitnguyente.rpt in
            ' Application.StartupPath.
            strPathFileReport = Application.StartupPath & "\" & strNameReport & ".rpt"
            'Kiem tra File BaoCao
            If Not System.IO.File.Exists(strPathFileReport) Then
                ' A missing template shows the path and leaves the Sub before anything is bound.
                ' The viewer keeps its previous report, or none on the first run.
                DisplayMessage(True, "Không có file Report:" & vbCrLf & strPathFileReport, "", 48)
                Exit Sub
            End If
            'Nap file Bao caoLog
            crReportDocument.Load(strPathFileReport)

            ' Every report object fetched below by name must exist in the template. Outside the
            ' inner Try blocks, a missing name throws and ends the run in the outer Catch, which
            ' closes the form.
            Dim oTxt As CrystalDecisions.CrystalReports.Engine.TextObject
            'Cac thong tin dua vao Rpt
            oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("BL_NO")
            oTxt.Text = gBillNoInBound
            oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("txtngay")
            ' Getdate's value is cut to its date and turned into text. Replace removes the
            ' midnight time text that DateTime.ToString appends under a culture whose time format
            ' gives "12:00:00 AM". Under other cultures the time part remains in the label.
            oTxt.Text = "Date :  " & CDate(Getdate()).Date.ToString.Replace("12:00:00 AM", "")

            ' The whole party section is skipped when the customer query returned no row, which
            ' leaves the template's text in shipper_1, Consignee_1 and notify_1.
            If oTableCustomerInfo.Rows.Count > 0 Then
                oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("shipper_1")
                Dim arrshipper() As String
                ' Only the first line of shipper is shown. VB's Split returns a one-element array
                ' for an empty string, so index 0 exists even when the column is blank or null.
                arrshipper = Split(oTableCustomerInfo.Rows(0).Item("shipper").ToString, vbCr)
                oTxt.Text = arrshipper(0)

                oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("Consignee_1")
                Dim arr() As String
                arr = Split(oTableCustomerInfo.Rows(0).Item("Consignee").ToString, vbCr)


                ' Each consignee line has any line feeds turned into two spaces and is then padded
                ' with spaces, so the next line starts after the padding when the text object
                ' wraps. strAValue is still Nothing here, and concatenating with Nothing acts as
                ' an empty string.
                For i As Integer = 0 To arr.Length - 1
                    strAValue = strAValue & arr(i).Replace(vbLf, "  ")
                    ' Padding runs from the line's length up to Width \ 10. With a width of 2000
                    ' the bound is 200, so a 35-character line gets 166 spaces (j from 35 to 200).
                    ' A line longer than 200 characters gets no padding.
                    For j As Integer = arr(i).Length To oTxt.Width \ 10
                        strAValue = strAValue + " "
                    Next
                Next
                oTxt.Text = strAValue

                oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("notify_1")
                Dim arr1() As String
                arr1 = Split(oTableCustomerInfo.Rows(0).Item("notify").ToString, vbCr)
                oTxt.Text = arr1(0)
            End If
            'Move cusomer Base on Inbound
            Try
                Dim dsCus As New DataSet
                Dim strcus As String
                ' Looks up the customer chosen in frmInbound.cboCusDebitIn through FindValueID and
                ' reads that customer's record. The enclosing Try has an empty Catch, so a failed
                ' lookup or a missing txtcus object leaves txtcus with its template text and the
                ' run continues.
                strcus = "select * from customer where customer_id ='" & SqlText(FindValueID(frmInbound.cboCusDebitIn, frmInbound.cboCusDebitIn.Text.Trim)) & "' "
                dsCus = ReadDataSet(strcus)
                strAValue = ""

                ' txtcus gets two logical lines, company and Addresstiengviet, joined with vbCr.
                ' It then goes through the same split and pad as the consignee, with the Width \
                ' 10 bound.
                If dsCus.Tables(0).Rows.Count > 0 Then
                    Dim customer_Replace
                    customer_Replace = crReportDocument.ReportDefinition.ReportObjects.Item("txtcus")
                    Dim arrcustomer() As String
                    Dim customer As String
                    customer = dsCus.Tables(0).Rows(0).Item("company").ToString & vbCr & dsCus.Tables(0).Rows(0).Item("Addresstiengviet").ToString
                    arrcustomer = Split(customer, vbCr)

                    For i As Integer = 0 To arrcustomer.Length - 1
                        strAValue = strAValue & arrcustomer(i).Replace(vbLf, "  ")
                        For j As Integer = arrcustomer(i).Length To customer_Replace.Width \ 10
                            strAValue = strAValue + " "
                        Next
                    Next
                    customer_Replace.Text = strAValue
                End If
            Catch ex As Exception
            End Try
            'Replace Info on PrintInbound
            If oTableBillOfLading.Rows.Count > 0 Then

                ' Everything in this block reads row 0 only. Extra bill rows for the same inbound
                ' id are ignored.
                oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("REF")
                oTxt.Text = oTableBillOfLading.Rows(0).Item("REF").ToString

                oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("txtmbl")
                oTxt.Text = oTableBillOfLading.Rows(0).Item("mbl").ToString

                oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("txthbl")
                oTxt.Text = oTableBillOfLading.Rows(0).Item("hbl").ToString
                ' hbl is assigned above, and this second assignment only repeats it when the
                ' trimmed value is non-blank, so the displayed text is the same either way.
                ' Whether txthbl prints at all depends on chkHBL below.
                If (oTableBillOfLading.Rows(0).Item("hbl").ToString.Trim <> "") Then
                    oTxt.Text = oTableBillOfLading.Rows(0).Item("hbl").ToString
                End If
                ' An unchecked chkHBL suppresses txthbl at render time. The text is still set, so
                ' checking the box and refreshing shows it without a new query.
                If (chkHBL.Checked = False) Then

                    crReportDocument.ReportDefinition.ReportObjects("txthbl").ObjectFormat.EnableSuppress = True
                Else
                    crReportDocument.ReportDefinition.ReportObjects("txthbl").ObjectFormat.EnableSuppress = False
                End If


                oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("OceanVessel")
                ' Vessel and VoyAge are joined with two spaces into the single OceanVessel object.
                oTxt.Text = oTableBillOfLading.Rows(0).Item("Vessel").ToString & "  " & oTableBillOfLading.Rows(0).Item("VoyAge").ToString


                oTxtPOL = crReportDocument.ReportDefinition.ReportObjects.Item("POL")
                oTxtPOL.Text = oTableBillOfLading.Rows(0).Item("POL").ToString

                oTxtPOD = crReportDocument.ReportDefinition.ReportObjects.Item("POD")
                oTxtPOD.Text = oTableBillOfLading.Rows(0).Item("POD").ToString

                oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("DEL")
                oTxt.Text = oTableBillOfLading.Rows(0).Item("DEL").ToString

                oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("DEST")
                oTxt.Text = oTableBillOfLading.Rows(0).Item("DEST").ToString


                ' txticdPort shows the importCY column, not ICDPort.
                oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("txticdPort")
                oTxt.Text = oTableBillOfLading.Rows(0).Item("importCY").ToString


                oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("txtrefno")
                ' txtrefno shows NODEBIT, the same column that becomes sochungtu further down,
                ' where REF is used when NODEBIT is empty.
                oTxt.Text = oTableBillOfLading.Rows(0).Item("NODEBIT").ToString
                oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("TXTBLtYPE")
                oTxt.Text = oTableBillOfLading.Rows(0).Item("BL_TYPE").ToString

                ' The Try lets a template without txtchargeable, or a table without kgavailable,
                ' skip this field without ending the run.
                Try
                    Dim txtchargeable = crReportDocument.ReportDefinition.ReportObjects.Item("txtchargeable")
                    txtchargeable.Text = oTableBillOfLading.Rows(0).Item("kgavailable").ToString
                Catch ex As Exception
                End Try

                Dim chuoi As String
                Dim arrDesc() As String
                ' DESCRIPTION is split on vbCr into lines before the output box is chosen. chuoi
                ' is then cleared and rebuilt from those lines.
                chuoi = oTableBillOfLading.Rows(0).Item("DESCRIPTION").ToString
                arrDesc = Split(chuoi, vbCr)
                QueryCountContainer()
                chuoi = ""
                oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("Description")
                ' With chkAttachDescription checked, Description is blanked and the padded text
                ' goes to Description1. Otherwise it goes to Description and Description1 keeps
                ' its template text.
                If chkAttachDescription.Checked = True Then
                    oTxt.Text = chuoi
                    chuoi = ""
                    oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("Description1")
                End If

                For iDesc As Integer = 0 To arrDesc.Length - 1
                    chuoi = chuoi & arrDesc(iDesc)
                    ' Description uses Width \ 50 and adds five spaces per pass. With a width of
                    ' 2000 the bound is 40, so a 12-character line gets 29 passes, or 145 spaces.
                    For j As Integer = arrDesc(iDesc).Length To oTxt.Width \ 50
                        chuoi = chuoi + "     "
                    Next
                Next
                oTxt.Text = chuoi

            End If

            'Cargo
            If oTableCargoInfo.Rows.Count > 0 Then
                Dim lng As Integer
                Dim ctr As String
                ctr = ""
                ' gr, met, amountwork, count, lng, int and chargecode are declared for this block
                ' but play no part in what is shown. amountctn, fee and ctn hold the package
                ' count, weight and measure sums.
                Dim gr, met, amountctn, amountwork, ctn, count, fee As Double
                Dim int As Integer
                gr = 0
                met = 0
                amountctn = 0
                amountwork = 0
                fee = 0
                ctn = 0
                Dim chargecode As String
                Dim strSql As String
                'go hang
                For i As Integer = 0 To oTableCargoInfo.Rows.Count - 1


                    Try
                        ' When CDbl can't read a value, including an empty or null column, the
                        ' row is skipped and the running total is kept. For sokien
                        ' values 5, empty, 3, amountctn ends at 8.
                        amountctn = amountctn + CDbl(oTableCargoInfo.Rows(i).Item("sokien").ToString)
                    Catch
                    End Try
                    Try
                        fee = fee + CDbl(oTableCargoInfo.Rows(i).Item("sokg").ToString)
                    Catch
                    End Try
                    Try
                        ctn = ctn + CDbl(oTableCargoInfo.Rows(i).Item("sokhoi").ToString)
                    Catch
                    End Try


                    Try
                        ' Each row adds "ContainerNo / Containertype; ", so two rows give "A / 20;
                        ' B / 40; " with a trailing separator. A row missing either column is
                        ' skipped by the Try.
                        ctr = ctr & oTableCargoInfo.Rows(i).Item("ContainerNo").ToString & " / " & oTableCargoInfo.Rows(i).Item("Containertype").ToString & "; "
                    Catch
                    End Try

                Next
                ' The oversea layout shows bare numbers. The other layout adds labels such as "No.
                ' Of Pkgs : ". In both, FormatNumber with 3 gives three decimals, so 1234.5 kg
                ' shows as 1,234.500 under a culture that uses comma grouping.
                If chkoversea.Checked = True Then
                    oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("txtamount")
                    oTxt.Text = amountctn.ToString
                    oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("Gross")
                    oTxt.Text = FormatNumber(fee.ToString, 3)
                    oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("CBM")
                    oTxt.Text = FormatNumber(ctn.ToString, 3)
                Else
                    oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("txtamount")
                    oTxt.Text = "No. Of Pkgs : " & amountctn.ToString
                    oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("Gross")
                    oTxt.Text = "Gross Weight : " & FormatNumber(fee.ToString, 3)
                    oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("CBM")
                    oTxt.Text = "Meas : " & FormatNumber(ctn.ToString, 3)
                End If

                ' The Container object gets the whole list on one line. Its wrapping is left to
                ' the text object.
                oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("Container")
                oTxt.Text = ctr
            End If
            'Remark
            If oTableremarks.Rows.Count > 0 Then
                ' CDate throws on an empty or unreadable sailingdate or ETA, and that exception
                ' reaches the outer Catch, which closes the form.
                If chkoversea.Checked = False Then
                    oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("Arrival")
                    ' The Date from CDate is turned into text by implicit conversion under the
                    ' current culture, including any time part.
                    oTxt.Text = CDate(oTableremarks.Rows(0).Item("sailingdate").ToString)
                    oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("txtngaynhanlenh")
                    ' The pickup line is ETA plus one day, followed by the fixed text " affer
                    ' 08h30". ETA of the 10th gives the 11th.
                    oTxt.Text = CDate(oTableremarks.Rows(0).Item("ETA").ToString).AddDays(1) & " affer 08h30"
                Else
                    oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("Arrival")
                    ' In the oversea layout, Arrival and txtngaynhanlenh are fetched but not set.
                    ' The dates are appended to POD (sailingdate as ETD) and POL (ETA) instead.
                    ' oTxtPOD and oTxtPOL are assigned only in the bill block, so with no bill row
                    ' they are Nothing and this line throws into the outer Catch.
                    oTxtPOD.Text = oTxtPOD.Text & " - ETD : " & CDate(oTableremarks.Rows(0).Item("sailingdate").ToString)
                    oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("txtngaynhanlenh")
                    oTxtPOL.Text = oTxtPOL.Text & " - ETA : " & CDate(oTableremarks.Rows(0).Item("ETA").ToString)
                End If

                ' Payment shows CY_CFS_ITEM from the remarks row, which is the same inbound row as
                ' the customer query.
                oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("Payment")
                oTxt.Text = oTableremarks.Rows(0).Item("CY_CFS_ITEM").ToString

            End If
            Dim txtphi = crReportDocument.ReportDefinition.ReportObjects("txtphi")
            Dim dsInbound As New DataSet
            Dim strInbound As String
            strInbound = " select * from inbound  where blib_id='" & SqlText(gInboundID) & "' "
            dsInbound = ReadDataSet(strInbound)
            Dim requestUSD, requestVND, requestKHAC As Double
            requestUSD = 0
            requestVND = 0
            requestKHAC = 0

            Dim dscharge As New DataSet
            Dim strcharge As String
            Dim START As Integer = 1
            'Bindata

            Dim dsmembersearch As New DataSet
            Dim strmemsearch As String
            ' Selects the debit lines of inboundfreight for this inbound id and for customer
            ' gInboundCusID, joined to customer and charge for display columns such as dvt. Rows
            ' for other customers, or credit rows, do not appear on this note.
            strmemsearch = "select * from inboundfreight left join customer on inboundfreight.customerid=customer.customer_id left join charge on inboundfreight.itemid=charge.charge_id where inboundid='" & SqlText(gInboundID) & "' and customerid='" & SqlText(gInboundCusID) & "' and debitcredit='Debit'"

            dsmembersearch = ReadDataSet(strmemsearch)
            Dim tgia As Double
            tgia = 0
            Dim manyCur As Boolean = False
            ' With no matching rows the charge table stays empty, both sums stay 0, and CUR keeps
            ' its earlier value, as noted below.
            If (dsmembersearch.Tables(0).Rows.Count > 0) Then
                For i As Integer = 0 To dsmembersearch.Tables(0).Rows.Count - 1
                    ' START numbers the report rows from 1, so result row i goes to txtitem(i+1)
                    ' and the matching txtcur, txtquantity, txtUnitprice, txtprice, txttigia,
                    ' txtvat and txtpricevnd objects. ReportObjects.Item throws for a missing
                    ' name, so more charge rows than numbered objects in the template end the run
                    ' in the outer Catch.
                    Dim txtTem = crReportDocument.ReportDefinition.ReportObjects.Item("txtitem" & START)
                    ' In the oversea layout a failure reading dvt leaves txtitem with its template
                    ' text. In the other layout the same failure reaches the outer Catch.
                    If chkoversea.Checked = True Then
                        Try
                            txtTem.Text = START.ToString & "/" & dsmembersearch.Tables(0).Rows(i).Item("dvt").ToString
                        Catch

                        End Try
                    Else
                        txtTem.Text = START.ToString & "/" & dsmembersearch.Tables(0).Rows(i).Item("dvt").ToString
                    End If
                    Dim name = crReportDocument.ReportDefinition.ReportObjects.Item("txtcur" & START)
                    name.Text = dsmembersearch.Tables(0).Rows(i).Item("currency").ToString
                    ' CUR ends up as the currency of the charge rows, and the due-to line and the
                    ' amount in words use it for the whole total. Rows in more than one currency
                    ' set manyCur, and the total is then taken in VND. CUR is a field that PrintRpt
                    ' does not reset. With no charge rows it keeps the previous run's currency,
                    ' and it is empty on the first run.
                    If i > 0 And CUR <> dsmembersearch.Tables(0).Rows(i).Item("currency").ToString Then manyCur = True
                    CUR = dsmembersearch.Tables(0).Rows(i).Item("currency").ToString

                    Dim quantity = crReportDocument.ReportDefinition.ReportObjects.Item("txtquantity" & START)
                    quantity.Text = FormatNumber(dsmembersearch.Tables(0).Rows(i).Item("Quantity").ToString, 2)

                    Dim unitprice = crReportDocument.ReportDefinition.ReportObjects.Item("txtUnitprice" & START)
                    unitprice.Text = FormatNumber(dsmembersearch.Tables(0).Rows(i).Item("unitprice").ToString, 2)
                    Dim price = crReportDocument.ReportDefinition.ReportObjects.Item("txtprice" & START)
                    ' CDbl throws on an empty or non-numeric pricetruocthue or price, and the
                    ' outer Catch then closes the form. FormatNumber with 2 rounds to two decimals
                    ' for display.
                    price.Text = FormatNumber(CDbl(dsmembersearch.Tables(0).Rows(i).Item("pricetruocthue").ToString), 2)
                    Dim tigiaitem = crReportDocument.ReportDefinition.ReportObjects.Item("txttigia" & START)
                    tigiaitem.Text = FormatNumber(dsmembersearch.Tables(0).Rows(i).Item("tigia").ToString)
                    'vat du lieu
                    Dim vat = crReportDocument.ReportDefinition.ReportObjects.Item("txtvat" & START)
                    vat.Text = dsmembersearch.Tables(0).Rows(i).Item("taxprice").ToString

                    Dim pricevnd = crReportDocument.ReportDefinition.ReportObjects.Item("txtpricevnd" & START)
                    ' txtpricevnd is rounded to whole units by FormatNumber with 0, so 1234.6
                    ' shows as 1,235.
                    pricevnd.Text = FormatNumber(CDbl(dsmembersearch.Tables(0).Rows(i).Item("price").ToString), 0)


                    ' Both sums are parsed back from the formatted text. requestUSD therefore adds
                    ' the rounded txtpricevnd values and requestVND the two-decimal txtprice
                    ' values, so 10.456 shown as 10.46 adds 10.46. CDbl reads the group separators
                    ' that FormatNumber inserted under the same culture.
                    requestUSD = requestUSD + CDbl(pricevnd.Text)
                    requestVND = requestVND + CDbl(price.Text)
                    START = START + 1
                Next
            End If
            ' Amounts in different currencies are not added together: the total is then the sum
            ' of txtpricevnd, in VND.
            If manyCur Then
                requestVND = requestUSD
                CUR = "VND"
            End If
            Dim txtsayusd = crReportDocument.ReportDefinition.ReportObjects.Item("txtsayusd")
            Dim txtsayvnd = crReportDocument.ReportDefinition.ReportObjects.Item("txtsayVND")
            '------------------------------Display Total Amount----------------------------------------------------------
            Dim txttotal = crReportDocument.ReportDefinition.ReportObjects.Item("totalUSDVND")

            ' The total and the due-to line both use the sum of txtprice, or of txtpricevnd when
            ' the rows are in more than one currency.
            txttotal.Text = FormatNumber(requestVND, 2)


            Dim duetotal
            duetotal = crReportDocument.ReportDefinition.ReportObjects("txtDUETO")

            ' The due-to line pairs CUR with requestVND. With a single currency this is the
            ' txtprice sum in that currency. Prices of 10 and 20 USD, for example, give "USD
            ' 30.00".
            duetotal.TEXT = "TOTAL AMOUNT DUE TO OCEANIC LINES :  " & CUR & " " & FormatNumber(requestVND, 2).ToString

            '-----------Display the amount due in words---------------------------------
            If (requestVND > 0) Then
                ' The amount in words is written only for a positive total. A zero total leaves
                ' txtsayVND with its template text, and txtsayusd is fetched but not set in this
                ' method.
                txtsayvnd.Text = Convert.ENumberToWord(requestVND, CUR)
            End If

            'show TaiKhoan
            strAValue = Getoptionvalue("debit", "debit", "debit", cbotk.Text, "C")
            ' The account text comes from Getoptionvalue for the account chosen in cbotk.
            Dim txttaikhoan = crReportDocument.ReportDefinition.ReportObjects.Item("txttaikhoan")
            ' The account text is split on vbCr and padded line by line against txttaikhoan's
            ' Width \ 10, the same way as the consignee. strSource starts as Nothing, which
            ' concatenates as empty.
            arrSegment = Split(strAValue, vbCr)

            For iSegment As Integer = 0 To arrSegment.Length - 1
                strSource = strSource & arrSegment(iSegment).Replace(vbLf, "  ")
                For j As Integer = arrSegment(iSegment).Length To txttaikhoan.Width \ 10
                    strSource = strSource + " "
                Next
            Next

            txttaikhoan.Text = strSource
            Dim arrDesc1() As String
            arrDesc1 = Split(vesselname, vbCr)

            For iDesc As Integer = 0 To arrDesc1.Length - 1
                strSource1 = strSource1 & arrDesc1(iDesc).Replace(vbLf, "")
                For j As Integer = arrDesc1(iDesc).Length To txtphi.Width \ 10
                    strSource1 = strSource1 + " "
                Next
            Next
            txtphi.Text = strSource1

            ' ngay is stored as a short date string of today's Getdate value. Button1_Click writes
            ' it unchanged into soa.
            ngay = Getdate().Date.ToShortDateString
            Try
                Dim txtduedate = crReportDocument.ReportDefinition.ReportObjects.Item("txtduedate")
                ' The due date is Getdate plus seven days. The Try lets a template without
                ' txtduedate go on without it.
                txtduedate.text = "Due date : " & CDate(Getdate()).AddDays(7).Date
            Catch ex As Exception
            End Try
            Try
                ' sochungtu takes NODEBIT and falls back to ref when NODEBIT is empty. With no
                ' bill row, Rows(0) throws, the Catch keeps sochungtu at the "" set at the start,
                ' and mblhbl keeps its previous value.
                sochungtu = oTableBillOfLading.Rows(0).Item("NODEBIT").ToString
                If sochungtu = "" Then
                    sochungtu = oTableBillOfLading.Rows(0).Item("ref").ToString
                End If
                Try
                    mblhbl = oTableBillOfLading.Rows(0).Item("hbl").ToString
                Catch

                End Try
            Catch ex As Exception
            End Try

            ' The saved customer is gInboundCusID, the same id that filtered the charge rows
            ' above. It is not the customer picked in frmInbound's combo for txtcus.
            customerid = gInboundCusID
            Try
                ' amountdebit and total hold the same requestVND text, such as "30" for a 30.00
                ' total. chiho stays at the "0" set at the start.
                amountdebit = requestVND.ToString
            Catch
                amountdebit = 0
            End Try
            total = requestVND.ToString

            Dim text20 = crReportDocument.ReportDefinition.ReportObjects.Item("text20")
            ' The preparer line uses getUserName for strUserId.
            text20.text = "PREPARED BY: " & getUserName(strUserId)
            Dim dType As Date
            ' The print date comes from frmInBoundRemarks.dtpPrintdate. Day, Month and Year get
            ' plain integers, so the 5th shows as "5" and not "05".
            dType = frmInBoundRemarks.dtpPrintdate.Value
            Dim PrintDay As CrystalDecisions.CrystalReports.Engine.TextObject = crReportDocument.ReportDefinition.ReportObjects.Item("Day")
            PrintDay.Text = dType.Day
            Dim PrintMonth As CrystalDecisions.CrystalReports.Engine.TextObject = crReportDocument.ReportDefinition.ReportObjects.Item("Month")
            PrintMonth.Text = dType.Month
            Dim PrintYear As CrystalDecisions.CrystalReports.Engine.TextObject = crReportDocument.ReportDefinition.ReportObjects.Item("Year")
            PrintYear.Text = dType.Year
            ' The viewer is bound to the filled document before the print options are set. The
            ' Refresh calls below then redraw it with those options.
            CrystalReportViewer1.ReportSource = crReportDocument


            If (flag = 1) Then
                Dim margin
                margin = crReportDocument.PrintOptions.PageMargins
                margin.topMargin = gTopM
                margin.bottomMargin = gBottomM
                margin.leftMargin = gLeftM
                margin.rightMargin = gRightM
            End If
            ' Orientation follows the Portrait menu check on frmMain. When that item is unchecked
            ' the report prints in landscape.
            If frmMain.mnuReportOrientationPortrait.Checked = True Then
                crReportDocument.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
            Else
                crReportDocument.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
            End If

            crReportDocument.Refresh()
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.Show()
        Catch ex As Exception
            ' The form is closed before the message is shown. A failure anywhere in the outer Try
            ' therefore ends with no viewer and one msgErr box.
            Me.Close()
            MsgBox(msgErr(Me, Err.Description, ""))

        End Try
    End Sub
    ''' <summary>
    ''' Fills ReportDebit.rpt with the same header, bill, cargo and remark sections as PrintRpt,
    ''' with some columns and layouts changed. Charges come from ten Debit slots of the outbound row
    ''' named by gOutboundID. Errors jump to ErrHandler through On Error, which closes the form. The
    ''' method sets none of the fields Button1_Click saves, so a save still uses what the last
    ''' PrintRpt left.
    ''' </summary>
    Public Sub PrintRpt_tigia()

        On Error GoTo ErrHandler

        ' The four tables are still keyed on gInboundID, while the charge section below reads the
        ' outbound record by gOutboundID. Both globals must be set for the sections to describe
        ' the same shipment.
        QueryBillOfLading()
        QueryCargo()
        QueryCustomerInfo()
        QueryRemark()
        Dim strAValue As String

        Dim arrSegment() As String
        Dim vesselname, voyage As String

        Dim forwarder, invoiceno, invoicedate, podeta As String
        Dim cy, cfs, strConno, strSeal As String


        Dim strAValue1 As String
        Dim strSource1 As String
        Dim strSource As String
        Dim strSource2 As String


        Dim nCargoRow As Integer = IIf(oTableCargoInfo.Rows.Count - 1 > 16, 16, oTableCargoInfo.Rows.Count - 1)
        Dim nRow As Integer = oTableCargoInfo.Rows.Count - 1 - nCargoRow
        Dim rs As ADODB.Recordset
        'Khai bao bien Report
        Dim crReportDocument As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim strPathFileReport As String
        ' Uses the ReportDebit template, which must contain the slot objects txtunitN,
        ' totalUSDVND1 and tongcong used below.
        Dim strNameReport As String = "ReportDebit"

        strPathFileReport = Application.StartupPath & "\" & strNameReport & ".rpt"
        'Kiem tra File BaoCao
        If Not System.IO.File.Exists(strPathFileReport) Then
            DisplayMessage(True, "Không có file Report:" & vbCrLf & strPathFileReport, "", 48)
            Exit Sub
        End If
        'Nap file Bao caoLog
        crReportDocument.Load(strPathFileReport)

        Dim oTxt As CrystalDecisions.CrystalReports.Engine.TextObject
        'Cac thong tin dua vao Rpt
        oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("BL_NO")
        oTxt.Text = gBillNoInBound
        oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("txtngay")
        ' The date label is built the same way as in PrintRpt, with the midnight time text removed
        ' only under cultures that format it as "12:00:00 AM".
        oTxt.Text = "Date :  " & CDate(Getdate()).Date.ToString.Replace("12:00:00 AM", "")

        If oTableCustomerInfo.Rows.Count > 0 Then
            oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("shipper_1")
            Dim arrshipper() As String
            arrshipper = Split(oTableCustomerInfo.Rows(0).Item("shipper").ToString, vbCr)
            oTxt.Text = arrshipper(0)


            oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("Consignee_1")
            ' Consignee_1 shows the text of frmOutbound.cboCusDebitIn, not the inbound Consignee
            ' column. notify_1 gets the first line of notify, and Split again guarantees element 0
            ' exists.
            oTxt.Text = frmOutbound.cboCusDebitIn.Text
            Dim arr() As String
            arr = Split(oTableCustomerInfo.Rows(0).Item("notify").ToString, vbCr)
            oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("notify_1")
            oTxt.Text = arr(0)
        End If
        'Replace Info on PrintInbound
        If oTableBillOfLading.Rows.Count > 0 Then

            oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("REF")
            oTxt.Text = oTableBillOfLading.Rows(0).Item("REF").ToString

            oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("txtmbl")
            ' This variant reads mblcarrier for txtmbl and mblmawb for txthbl, instead of
            ' PrintRpt's mbl and hbl columns.
            oTxt.Text = oTableBillOfLading.Rows(0).Item("mblcarrier").ToString

            oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("txthbl")
            oTxt.Text = oTableBillOfLading.Rows(0).Item("mblmawb").ToString
            ' A non-blank hblhawb replaces mblmawb in txthbl. If mblmawb is "A" and hblhawb is
            ' blank, "A" stays.
            If (oTableBillOfLading.Rows(0).Item("hblhawb").ToString.Trim <> "") Then

                oTxt.Text = oTableBillOfLading.Rows(0).Item("hblhawb").ToString
            End If
            If (chkHBL.Checked = False) Then

                crReportDocument.ReportDefinition.ReportObjects("txthbl").ObjectFormat.EnableSuppress = True
            Else
                crReportDocument.ReportDefinition.ReportObjects("txthbl").ObjectFormat.EnableSuppress = False
            End If


            oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("OceanVessel")
            oTxt.Text = oTableBillOfLading.Rows(0).Item("Vessel").ToString & "  " & oTableBillOfLading.Rows(0).Item("VoyAge").ToString


            oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("POL")
            oTxt.Text = oTableBillOfLading.Rows(0).Item("POL").ToString

            oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("POD")
            oTxt.Text = oTableBillOfLading.Rows(0).Item("POD").ToString

            oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("DEL")
            oTxt.Text = oTableBillOfLading.Rows(0).Item("DEL").ToString

            oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("DEST")
            oTxt.Text = oTableBillOfLading.Rows(0).Item("DEST").ToString

            oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("txticdPort")
            oTxt.Text = oTableBillOfLading.Rows(0).Item("importCY").ToString


            oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("txtrefno")
            oTxt.Text = oTableBillOfLading.Rows(0).Item("NODEBIT").ToString
            oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("TXTBLtYPE")
            oTxt.Text = oTableBillOfLading.Rows(0).Item("BL_TYPE").ToString

            Dim chuoi As String
            Dim arrDesc() As String
            chuoi = oTableBillOfLading.Rows(0).Item("DESCRIPTION").ToString
            arrDesc = Split(chuoi, vbCr)

            QueryCountContainer()
            chuoi = ""
            oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("Description")
            ' As in PrintRpt, a checked chkAttachDescription blanks Description and sends the
            ' padded text to Description1, with the same Width \ 50 bound and five spaces per
            ' pass.
            If chkAttachDescription.Checked = True Then
                oTxt.Text = chuoi
                chuoi = ""
                oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("Description1")
            End If

            For iDesc As Integer = 0 To arrDesc.Length - 1
                chuoi = chuoi & arrDesc(iDesc)
                For j As Integer = arrDesc(iDesc).Length To oTxt.Width \ 50
                    chuoi = chuoi + "     "
                Next
            Next
            oTxt.Text = chuoi

        End If

        'Cargo
        If oTableCargoInfo.Rows.Count > 0 Then
            Dim lng As Integer
            Dim ctr As String
            ctr = ""
            Dim gr, met, amountctn, amountwork, ctn, count, fee As Double
            Dim int As Integer
            gr = 0
            met = 0
            amountctn = 0
            amountwork = 0
            fee = 0
            ctn = 0
            Dim chargecode As String
            Dim strSql As String
            'go hang
            For i As Integer = 1 To 9

                ' Reads numbered columns sokien1 to sokien9, sokg1 to sokg9 and sokhoi1 to sokhoi9
                ' from the first cargo row only. Empty values are skipped. sokien values of "5",
                ' "" and "2" in slots 1 to 3 give 7. Non-numeric text, or a missing numbered
                ' column, jumps to ErrHandler.
                If oTableCargoInfo.Rows(0).Item("sokien" & i).ToString <> "" Then
                    amountctn = amountctn + CDbl(oTableCargoInfo.Rows(0).Item("sokien" & i).ToString)

                End If
                If oTableCargoInfo.Rows(0).Item("sokg" & i).ToString <> "" Then
                    fee = fee + CDbl(oTableCargoInfo.Rows(0).Item("sokg" & i).ToString)
                End If
                If oTableCargoInfo.Rows(0).Item("sokhoi" & i).ToString <> "" Then
                    ctn = ctn + CDbl(oTableCargoInfo.Rows(0).Item("sokhoi" & i).ToString)
                End If

            Next

            ' The sums are shown with ToString and no fixed decimals, so 12.5 shows as "12.5",
            ' unlike PrintRpt's three-decimal FormatNumber.
            oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("txtamount")
            oTxt.Text = "No. Of Pkgs : " & amountctn.ToString
            oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("Gross")
            oTxt.Text = "Gross Weight : " & fee.ToString
            oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("CBM")
            oTxt.Text = "Meas : " & ctn.ToString


            ' The nine containerno and seal pairs are joined with single spaces in slot order.
            ' Empty slots leave runs of spaces, so two filled slots followed by seven empty ones
            ' end with fourteen trailing spaces.
            strAValue = oTableCargoInfo.Rows(0).Item("containerno1").ToString & " " & oTableCargoInfo.Rows(0).Item("seal1").ToString & " " _
            & oTableCargoInfo.Rows(0).Item("containerno2").ToString & " " & oTableCargoInfo.Rows(0).Item("seal2").ToString & " " _
             & oTableCargoInfo.Rows(0).Item("containerno3").ToString & " " & oTableCargoInfo.Rows(0).Item("seal3").ToString & " " _
             & oTableCargoInfo.Rows(0).Item("containerno4").ToString & " " & oTableCargoInfo.Rows(0).Item("seal4").ToString & " " _
             & oTableCargoInfo.Rows(0).Item("containerno5").ToString & " " & oTableCargoInfo.Rows(0).Item("seal5").ToString & " " _
             & oTableCargoInfo.Rows(0).Item("containerno6").ToString & " " & oTableCargoInfo.Rows(0).Item("seal6").ToString & " " _
             & oTableCargoInfo.Rows(0).Item("containerno7").ToString & " " & oTableCargoInfo.Rows(0).Item("seal7").ToString & " " _
             & oTableCargoInfo.Rows(0).Item("containerno8").ToString & " " & oTableCargoInfo.Rows(0).Item("seal8").ToString & " " _
             & oTableCargoInfo.Rows(0).Item("containerno9").ToString & " " & oTableCargoInfo.Rows(0).Item("seal9").ToString

            oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("Container")

            oTxt.Text = strAValue


        End If
        'Remark
        If oTableremarks.Rows.Count > 0 Then
            oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("Arrival")

            ' Arrival shows ETA here, where PrintRpt shows sailingdate. txtngaynhanlenh again adds
            ' one day and the fixed suffix.
            oTxt.Text = CDate(oTableremarks.Rows(0).Item("ETA").ToString)

            oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("txtngaynhanlenh")
            oTxt.Text = CDate(oTableremarks.Rows(0).Item("ETA").ToString).AddDays(1) & " affer 08h30"


            oTxt = crReportDocument.ReportDefinition.ReportObjects.Item("Payment")
            oTxt.Text = oTableremarks.Rows(0).Item("CY_CFS_ITEM").ToString

        End If
        Dim txtphi = crReportDocument.ReportDefinition.ReportObjects("txtphi")
        Dim dsOutbound As New DataSet
        Dim strOutbound As String
        ' The outbound row supplies the ten charge slots and the sailingdate passed to every tigia
        ' call. If no row matches, the slot block is skipped and the totals stay 0.
        strOutbound = " select * from outbound  where blob_id='" & SqlText(gOutboundID) & "' "
        dsOutbound = ReadDataSet(strOutbound)
        Dim requestUSD, requestVND, requestKHAC As Double
        requestUSD = 0
        requestVND = 0
        requestKHAC = 0
        ' dvgt holds the currency of the last slot that is neither USD nor VND. It stays "" when
        ' no such slot is shown, and the total line then prints an empty label before 0.00.
        Dim dvgt As String
        dvgt = ""
        ' khacVND adds up the other-currency slots in VND; manyCur is set when they are in more
        ' than one currency.
        Dim khacVND As Double = 0
        Dim manyCur As Boolean = False

        Dim dscharge As New DataSet
        Dim strcharge As String
        Dim START As Integer = 1
        'Bindata
        If dsOutbound.Tables(0).Rows.Count > 0 Then
            ' A slot is shown only when quantityDebitN is not empty and CustomerIDDebitN equals
            ' gOutboundCusID. Slots billed to another customer are left off this note and out of
            ' the totals.
            If dsOutbound.Tables(0).Rows(0).Item("quantityDebit1").ToString <> "" And dsOutbound.Tables(0).Rows(0).Item("CustomerIDDebit1").ToString = gOutboundCusID Then
                Dim txtTem = crReportDocument.ReportDefinition.ReportObjects.Item("txtitem" & START)
                txtTem.Text = dsOutbound.Tables(0).Rows(0).Item("itemsDebit1").ToString
                ' The charge name is matched with LIKE and wildcards on both sides, so an item
                ' text found inside several charge names matches them all. Row 0 of that unordered
                ' result supplies charge_code, and with no match the item text is kept.
                strcharge = " select * from charge where charge like  N'%" & SqlText(dsOutbound.Tables(0).Rows(0).Item("itemsDebit1").ToString) & "%' "
                dscharge = ReadDataSet(strcharge)
                If dscharge.Tables(0).Rows.Count > 0 Then
                    txtTem.Text = dscharge.Tables(0).Rows(0).Item("charge_code").ToString
                Else
                    txtTem.Text = dsOutbound.Tables(0).Rows(0).Item("itemsDebit1").ToString
                End If

                Dim name = crReportDocument.ReportDefinition.ReportObjects.Item("txtcur" & START)
                name.Text = dsOutbound.Tables(0).Rows(0).Item("currencyDebit1").ToString

                Dim dvt = crReportDocument.ReportDefinition.ReportObjects.Item("txtunit" & START)
                dvt.Text = dsOutbound.Tables(0).Rows(0).Item("container_typeDebit1").ToString

                Dim quantity = crReportDocument.ReportDefinition.ReportObjects.Item("txtquantity" & START)
                quantity.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("QuantityDebit1").ToString, 2)

                Dim unitprice = crReportDocument.ReportDefinition.ReportObjects.Item("txtUnitprice" & START)
                unitprice.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("UnitpriceDebit1").ToString, 2)
                Dim price = crReportDocument.ReportDefinition.ReportObjects.Item("txtprice" & START)
                price.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit1").ToString, 2)

                Dim pricevnd = crReportDocument.ReportDefinition.ReportObjects.Item("txtpricevnd" & START)
                ' The VND amount is pricetruocthueDebit1 times the value tigia returns for the
                ' slot's currency and the outbound sailingdate. The string operand is converted
                ' implicitly, so an empty price jumps to ErrHandler. A price of 10 and a tigia
                ' value of 3 give 30.00.
                pricevnd.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit1").ToString * tigia(dsOutbound.Tables(0).Rows(0).Item("CurrencyDebit1").ToString, dsOutbound.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                ' USD and VND slots add their raw pricetruocthue to requestUSD or requestVND.
                ' Other currencies add it to requestKHAC and their VND amount to khacVND. A slot
                ' whose currency is empty also goes to the other-currency branch.
                If dsOutbound.Tables(0).Rows(0).Item("currencyDebit1").ToString = "USD" Then
                    requestUSD = requestUSD + dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit1").ToString
                ElseIf dsOutbound.Tables(0).Rows(0).Item("currencyDebit1").ToString = "VND" Then
                    requestVND = requestVND + dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit1").ToString
                Else
                    ' The test compares with the previous other currency only, and the first one
                    ' never sets the flag because dvgt is still "". EUR, EUR leaves manyCur False,
                    ' while EUR, JPY sets it at the second slot.
                    If dvgt <> "" And dvgt <> dsOutbound.Tables(0).Rows(0).Item("currencyDebit1").ToString Then manyCur = True
                    requestKHAC = requestKHAC + dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit1").ToString
                    khacVND = khacVND + CDbl(pricevnd.Text)

                    ' Every currency other than USD and VND is summed into requestKHAC, and dvgt
                    ' keeps the last such currency. 10 EUR in slot 2 and 5 JPY in slot 5 are
                    ' totalled in VND further down, from their VND amounts, labelled VND.
                    dvgt = dsOutbound.Tables(0).Rows(0).Item("currencyDebit1").ToString
                End If
                ' START counts shown slots, not slot numbers, so report rows stay packed. If slots
                ' 1 and 3 match and slot 2 belongs to another customer, slot 3 fills txtitem2 and
                ' its neighbours.
                START = START + 1
            End If
            ' Slot 2 repeats slot 1's steps with the Debit2 columns. A missing numbered report
            ' object or column raises an error here too, which jumps to ErrHandler.
            If dsOutbound.Tables(0).Rows(0).Item("quantityDebit2").ToString <> "" And dsOutbound.Tables(0).Rows(0).Item("CustomerIDDebit2").ToString = gOutboundCusID Then
                Dim txtTem = crReportDocument.ReportDefinition.ReportObjects.Item("txtitem" & START)
                txtTem.Text = dsOutbound.Tables(0).Rows(0).Item("itemsDebit2").ToString
                strcharge = " select * from charge where charge like  N'%" & SqlText(dsOutbound.Tables(0).Rows(0).Item("itemsDebit2").ToString) & "%' "
                dscharge = ReadDataSet(strcharge)
                If dscharge.Tables(0).Rows.Count > 0 Then
                    txtTem.Text = dscharge.Tables(0).Rows(0).Item("charge_code").ToString
                Else
                    txtTem.Text = dsOutbound.Tables(0).Rows(0).Item("itemsDebit2").ToString
                End If

                Dim name = crReportDocument.ReportDefinition.ReportObjects.Item("txtcur" & START)
                name.Text = dsOutbound.Tables(0).Rows(0).Item("currencyDebit2").ToString

                Dim dvt = crReportDocument.ReportDefinition.ReportObjects.Item("txtunit" & START)
                dvt.Text = dsOutbound.Tables(0).Rows(0).Item("container_typeDebit2").ToString

                Dim quantity = crReportDocument.ReportDefinition.ReportObjects.Item("txtquantity" & START)
                quantity.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("QuantityDebit2").ToString, 2)

                Dim unitprice = crReportDocument.ReportDefinition.ReportObjects.Item("txtUnitprice" & START)
                unitprice.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("UnitpriceDebit2").ToString, 2)
                Dim price = crReportDocument.ReportDefinition.ReportObjects.Item("txtprice" & START)
                price.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit2").ToString, 2)

                Dim pricevnd = crReportDocument.ReportDefinition.ReportObjects.Item("txtpricevnd" & START)
                pricevnd.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit2").ToString * tigia(dsOutbound.Tables(0).Rows(0).Item("CurrencyDebit2").ToString, dsOutbound.Tables(0).Rows(0).Item("sailingdate").ToString), 2)
                If dsOutbound.Tables(0).Rows(0).Item("currencyDebit2").ToString = "USD" Then
                    requestUSD = requestUSD + dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit2").ToString
                ElseIf dsOutbound.Tables(0).Rows(0).Item("currencyDebit2").ToString = "VND" Then
                    requestVND = requestVND + dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit2").ToString
                Else

                    If dvgt <> "" And dvgt <> dsOutbound.Tables(0).Rows(0).Item("currencyDebit2").ToString Then manyCur = True
                    requestKHAC = requestKHAC + dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit2").ToString
                    khacVND = khacVND + CDbl(pricevnd.Text)
                    dvgt = dsOutbound.Tables(0).Rows(0).Item("currencyDebit2").ToString
                End If
                START = START + 1
            End If
            If dsOutbound.Tables(0).Rows(0).Item("quantityDebit3").ToString <> "" And dsOutbound.Tables(0).Rows(0).Item("CustomerIDDebit3").ToString = gOutboundCusID Then
                Dim txtTem = crReportDocument.ReportDefinition.ReportObjects.Item("txtitem" & START)
                txtTem.Text = dsOutbound.Tables(0).Rows(0).Item("itemsDebit3").ToString
                strcharge = " select * from charge where charge like  N'%" & SqlText(dsOutbound.Tables(0).Rows(0).Item("itemsDebit3").ToString) & "%' "
                dscharge = ReadDataSet(strcharge)
                If dscharge.Tables(0).Rows.Count > 0 Then
                    txtTem.Text = dscharge.Tables(0).Rows(0).Item("charge_code").ToString
                Else
                    txtTem.Text = dsOutbound.Tables(0).Rows(0).Item("itemsDebit3").ToString
                End If

                Dim name = crReportDocument.ReportDefinition.ReportObjects.Item("txtcur" & START)
                name.Text = dsOutbound.Tables(0).Rows(0).Item("currencyDebit3").ToString

                Dim dvt = crReportDocument.ReportDefinition.ReportObjects.Item("txtunit" & START)
                dvt.Text = dsOutbound.Tables(0).Rows(0).Item("container_typeDebit3").ToString

                Dim quantity = crReportDocument.ReportDefinition.ReportObjects.Item("txtquantity" & START)
                quantity.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("QuantityDebit3").ToString, 2)

                Dim unitprice = crReportDocument.ReportDefinition.ReportObjects.Item("txtUnitprice" & START)
                unitprice.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("UnitpriceDebit3").ToString, 2)
                Dim price = crReportDocument.ReportDefinition.ReportObjects.Item("txtprice" & START)
                price.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit3").ToString, 2)

                Dim pricevnd = crReportDocument.ReportDefinition.ReportObjects.Item("txtpricevnd" & START)
                pricevnd.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit3").ToString * tigia(dsOutbound.Tables(0).Rows(0).Item("CurrencyDebit3").ToString, dsOutbound.Tables(0).Rows(0).Item("sailingdate").ToString), 2)
                If dsOutbound.Tables(0).Rows(0).Item("currencyDebit3").ToString = "USD" Then
                    requestUSD = requestUSD + dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit3").ToString
                ElseIf dsOutbound.Tables(0).Rows(0).Item("currencyDebit3").ToString = "VND" Then
                    requestVND = requestVND + dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit3").ToString
                Else

                    If dvgt <> "" And dvgt <> dsOutbound.Tables(0).Rows(0).Item("currencyDebit3").ToString Then manyCur = True
                    requestKHAC = requestKHAC + dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit3").ToString
                    khacVND = khacVND + CDbl(pricevnd.Text)
                    dvgt = dsOutbound.Tables(0).Rows(0).Item("currencyDebit3").ToString
                End If
                START = START + 1
            End If
            ' Slot 4 follows the same rule. Its charge lookup is a separate query, so each shown
            ' slot costs one extra round trip through ReadDataSet.
            If dsOutbound.Tables(0).Rows(0).Item("quantityDebit4").ToString <> "" And dsOutbound.Tables(0).Rows(0).Item("CustomerIDDebit4").ToString = gOutboundCusID Then
                Dim txtTem = crReportDocument.ReportDefinition.ReportObjects.Item("txtitem" & START)
                txtTem.Text = dsOutbound.Tables(0).Rows(0).Item("itemsDebit4").ToString
                strcharge = " select * from charge where charge like  N'%" & SqlText(dsOutbound.Tables(0).Rows(0).Item("itemsDebit4").ToString) & "%' "
                dscharge = ReadDataSet(strcharge)
                If dscharge.Tables(0).Rows.Count > 0 Then
                    txtTem.Text = dscharge.Tables(0).Rows(0).Item("charge_code").ToString
                Else
                    txtTem.Text = dsOutbound.Tables(0).Rows(0).Item("itemsDebit4").ToString
                End If

                Dim name = crReportDocument.ReportDefinition.ReportObjects.Item("txtcur" & START)
                name.Text = dsOutbound.Tables(0).Rows(0).Item("currencyDebit4").ToString

                Dim dvt = crReportDocument.ReportDefinition.ReportObjects.Item("txtunit" & START)
                dvt.Text = dsOutbound.Tables(0).Rows(0).Item("container_typeDebit4").ToString

                Dim quantity = crReportDocument.ReportDefinition.ReportObjects.Item("txtquantity" & START)
                quantity.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("QuantityDebit4").ToString, 2)

                Dim unitprice = crReportDocument.ReportDefinition.ReportObjects.Item("txtUnitprice" & START)
                unitprice.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("UnitpriceDebit4").ToString, 2)
                Dim price = crReportDocument.ReportDefinition.ReportObjects.Item("txtprice" & START)
                price.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit4").ToString, 2)

                Dim pricevnd = crReportDocument.ReportDefinition.ReportObjects.Item("txtpricevnd" & START)
                pricevnd.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit4").ToString * tigia(dsOutbound.Tables(0).Rows(0).Item("CurrencyDebit4").ToString, dsOutbound.Tables(0).Rows(0).Item("sailingdate").ToString), 2)
                If dsOutbound.Tables(0).Rows(0).Item("currencyDebit4").ToString = "USD" Then
                    requestUSD = requestUSD + dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit4").ToString
                ElseIf dsOutbound.Tables(0).Rows(0).Item("currencyDebit4").ToString = "VND" Then
                    requestVND = requestVND + dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit4").ToString
                Else
                    If dvgt <> "" And dvgt <> dsOutbound.Tables(0).Rows(0).Item("currencyDebit4").ToString Then manyCur = True
                    requestKHAC = requestKHAC + dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit4").ToString
                    khacVND = khacVND + CDbl(pricevnd.Text)
                    dvgt = dsOutbound.Tables(0).Rows(0).Item("currencyDebit4").ToString
                End If
                START = START + 1
            End If
            If dsOutbound.Tables(0).Rows(0).Item("quantityDebit5").ToString <> "" And dsOutbound.Tables(0).Rows(0).Item("CustomerIDDebit5").ToString = gOutboundCusID Then
                Dim txtTem = crReportDocument.ReportDefinition.ReportObjects.Item("txtitem" & START)
                txtTem.Text = dsOutbound.Tables(0).Rows(0).Item("itemsDebit5").ToString
                strcharge = " select * from charge where charge like  N'%" & SqlText(dsOutbound.Tables(0).Rows(0).Item("itemsDebit5").ToString) & "%' "
                dscharge = ReadDataSet(strcharge)
                If dscharge.Tables(0).Rows.Count > 0 Then
                    txtTem.Text = dscharge.Tables(0).Rows(0).Item("charge_code").ToString
                Else
                    txtTem.Text = dsOutbound.Tables(0).Rows(0).Item("itemsDebit5").ToString
                End If

                Dim name = crReportDocument.ReportDefinition.ReportObjects.Item("txtcur" & START)
                name.Text = dsOutbound.Tables(0).Rows(0).Item("currencyDebit5").ToString

                Dim dvt = crReportDocument.ReportDefinition.ReportObjects.Item("txtunit" & START)
                dvt.Text = dsOutbound.Tables(0).Rows(0).Item("container_typeDebit5").ToString

                Dim quantity = crReportDocument.ReportDefinition.ReportObjects.Item("txtquantity" & START)
                quantity.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("QuantityDebit5").ToString, 2)

                Dim unitprice = crReportDocument.ReportDefinition.ReportObjects.Item("txtUnitprice" & START)
                unitprice.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("UnitpriceDebit5").ToString, 2)
                Dim price = crReportDocument.ReportDefinition.ReportObjects.Item("txtprice" & START)
                price.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit5").ToString, 2)

                Dim pricevnd = crReportDocument.ReportDefinition.ReportObjects.Item("txtpricevnd" & START)
                pricevnd.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit5").ToString * tigia(dsOutbound.Tables(0).Rows(0).Item("CurrencyDebit5").ToString, dsOutbound.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                If dsOutbound.Tables(0).Rows(0).Item("currencyDebit5").ToString = "USD" Then
                    requestUSD = requestUSD + dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit5").ToString
                ElseIf dsOutbound.Tables(0).Rows(0).Item("currencyDebit5").ToString = "VND" Then
                    requestVND = requestVND + dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit5").ToString
                Else

                    If dvgt <> "" And dvgt <> dsOutbound.Tables(0).Rows(0).Item("currencyDebit5").ToString Then manyCur = True
                    requestKHAC = requestKHAC + dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit5").ToString
                    khacVND = khacVND + CDbl(pricevnd.Text)
                    dvgt = dsOutbound.Tables(0).Rows(0).Item("currencyDebit5").ToString
                End If
                START = START + 1
            End If
            If dsOutbound.Tables(0).Rows(0).Item("quantityDebit6").ToString <> "" And dsOutbound.Tables(0).Rows(0).Item("CustomerIDDebit6").ToString = gOutboundCusID Then
                Dim txtTem = crReportDocument.ReportDefinition.ReportObjects.Item("txtitem" & START)
                txtTem.Text = dsOutbound.Tables(0).Rows(0).Item("itemsDebit6").ToString
                strcharge = " select * from charge where charge like  N'%" & SqlText(dsOutbound.Tables(0).Rows(0).Item("itemsDebit6").ToString) & "%' "
                dscharge = ReadDataSet(strcharge)
                If dscharge.Tables(0).Rows.Count > 0 Then
                    txtTem.Text = dscharge.Tables(0).Rows(0).Item("charge_code").ToString
                Else
                    txtTem.Text = dsOutbound.Tables(0).Rows(0).Item("itemsDebit6").ToString
                End If

                Dim name = crReportDocument.ReportDefinition.ReportObjects.Item("txtcur" & START)
                name.Text = dsOutbound.Tables(0).Rows(0).Item("currencyDebit6").ToString

                Dim dvt = crReportDocument.ReportDefinition.ReportObjects.Item("txtunit" & START)
                dvt.Text = dsOutbound.Tables(0).Rows(0).Item("container_typeDebit6").ToString

                Dim quantity = crReportDocument.ReportDefinition.ReportObjects.Item("txtquantity" & START)
                quantity.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("QuantityDebit6").ToString, 2)

                Dim unitprice = crReportDocument.ReportDefinition.ReportObjects.Item("txtUnitprice" & START)
                unitprice.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("UnitpriceDebit6").ToString, 2)
                Dim price = crReportDocument.ReportDefinition.ReportObjects.Item("txtprice" & START)
                price.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit6").ToString, 2)

                Dim pricevnd = crReportDocument.ReportDefinition.ReportObjects.Item("txtpricevnd" & START)
                pricevnd.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit6").ToString * tigia(dsOutbound.Tables(0).Rows(0).Item("CurrencyDebit6").ToString, dsOutbound.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                If dsOutbound.Tables(0).Rows(0).Item("currencyDebit6").ToString = "USD" Then
                    requestUSD = requestUSD + dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit6").ToString
                ElseIf dsOutbound.Tables(0).Rows(0).Item("currencyDebit6").ToString = "VND" Then
                    requestVND = requestVND + dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit6").ToString
                Else
                    If dvgt <> "" And dvgt <> dsOutbound.Tables(0).Rows(0).Item("currencyDebit6").ToString Then manyCur = True
                    requestKHAC = requestKHAC + dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit6").ToString
                    khacVND = khacVND + CDbl(pricevnd.Text)
                    dvgt = dsOutbound.Tables(0).Rows(0).Item("currencyDebit6").ToString
                End If
                START = START + 1
            End If
            ' Slot 7 uses the same routing by currency. A VND slot adds its raw price once to
            ' requestVND and leaves khacVND untouched.
            If dsOutbound.Tables(0).Rows(0).Item("quantityDebit7").ToString <> "" And dsOutbound.Tables(0).Rows(0).Item("CustomerIDDebit7").ToString = gOutboundCusID Then
                Dim txtTem = crReportDocument.ReportDefinition.ReportObjects.Item("txtitem" & START)
                txtTem.Text = dsOutbound.Tables(0).Rows(0).Item("itemsDebit7").ToString
                strcharge = " select * from charge where charge like  N'%" & SqlText(dsOutbound.Tables(0).Rows(0).Item("itemsDebit7").ToString) & "%' "
                dscharge = ReadDataSet(strcharge)
                If dscharge.Tables(0).Rows.Count > 0 Then
                    txtTem.Text = dscharge.Tables(0).Rows(0).Item("charge_code").ToString
                Else
                    txtTem.Text = dsOutbound.Tables(0).Rows(0).Item("itemsDebit7").ToString
                End If

                Dim name = crReportDocument.ReportDefinition.ReportObjects.Item("txtcur" & START)
                name.Text = dsOutbound.Tables(0).Rows(0).Item("currencyDebit7").ToString

                Dim dvt = crReportDocument.ReportDefinition.ReportObjects.Item("txtunit" & START)
                dvt.Text = dsOutbound.Tables(0).Rows(0).Item("container_typeDebit7").ToString

                Dim quantity = crReportDocument.ReportDefinition.ReportObjects.Item("txtquantity" & START)
                quantity.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("QuantityDebit7").ToString, 2)

                Dim unitprice = crReportDocument.ReportDefinition.ReportObjects.Item("txtUnitprice" & START)
                unitprice.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("UnitpriceDebit7").ToString, 2)
                Dim price = crReportDocument.ReportDefinition.ReportObjects.Item("txtprice" & START)
                price.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit7").ToString, 2)

                Dim pricevnd = crReportDocument.ReportDefinition.ReportObjects.Item("txtpricevnd" & START)
                pricevnd.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit7").ToString * tigia(dsOutbound.Tables(0).Rows(0).Item("CurrencyDebit7").ToString, dsOutbound.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                If dsOutbound.Tables(0).Rows(0).Item("currencyDebit7").ToString = "USD" Then
                    requestUSD = requestUSD + dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit7").ToString
                ElseIf dsOutbound.Tables(0).Rows(0).Item("currencyDebit7").ToString = "VND" Then
                    requestVND = requestVND + dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit7").ToString
                Else
                    If dvgt <> "" And dvgt <> dsOutbound.Tables(0).Rows(0).Item("currencyDebit7").ToString Then manyCur = True
                    requestKHAC = requestKHAC + dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit7").ToString
                    khacVND = khacVND + CDbl(pricevnd.Text)
                    dvgt = dsOutbound.Tables(0).Rows(0).Item("currencyDebit7").ToString
                End If
                START = START + 1
            End If
            If dsOutbound.Tables(0).Rows(0).Item("quantityDebit8").ToString <> "" And dsOutbound.Tables(0).Rows(0).Item("CustomerIDDebit8").ToString = gOutboundCusID Then
                Dim txtTem = crReportDocument.ReportDefinition.ReportObjects.Item("txtitem" & START)
                txtTem.Text = dsOutbound.Tables(0).Rows(0).Item("itemsDebit8").ToString
                strcharge = " select * from charge where charge like  N'%" & SqlText(dsOutbound.Tables(0).Rows(0).Item("itemsDebit8").ToString) & "%' "
                dscharge = ReadDataSet(strcharge)
                If dscharge.Tables(0).Rows.Count > 0 Then
                    txtTem.Text = dscharge.Tables(0).Rows(0).Item("charge_code").ToString
                Else
                    txtTem.Text = dsOutbound.Tables(0).Rows(0).Item("itemsDebit8").ToString
                End If

                Dim name = crReportDocument.ReportDefinition.ReportObjects.Item("txtcur" & START)
                name.Text = dsOutbound.Tables(0).Rows(0).Item("currencyDebit8").ToString

                Dim dvt = crReportDocument.ReportDefinition.ReportObjects.Item("txtunit" & START)
                dvt.Text = dsOutbound.Tables(0).Rows(0).Item("container_typeDebit8").ToString

                Dim quantity = crReportDocument.ReportDefinition.ReportObjects.Item("txtquantity" & START)
                quantity.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("QuantityDebit8").ToString, 2)

                Dim unitprice = crReportDocument.ReportDefinition.ReportObjects.Item("txtUnitprice" & START)
                unitprice.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("UnitpriceDebit8").ToString, 2)
                Dim price = crReportDocument.ReportDefinition.ReportObjects.Item("txtprice" & START)
                price.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit8").ToString, 2)

                Dim pricevnd = crReportDocument.ReportDefinition.ReportObjects.Item("txtpricevnd" & START)
                pricevnd.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit8").ToString * tigia(dsOutbound.Tables(0).Rows(0).Item("CurrencyDebit8").ToString, dsOutbound.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                If dsOutbound.Tables(0).Rows(0).Item("currencyDebit8").ToString = "USD" Then
                    requestUSD = requestUSD + dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit8").ToString
                ElseIf dsOutbound.Tables(0).Rows(0).Item("currencyDebit8").ToString = "VND" Then
                    requestVND = requestVND + dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit8").ToString
                Else
                    If dvgt <> "" And dvgt <> dsOutbound.Tables(0).Rows(0).Item("currencyDebit8").ToString Then manyCur = True
                    requestKHAC = requestKHAC + dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit8").ToString
                    khacVND = khacVND + CDbl(pricevnd.Text)
                    dvgt = dsOutbound.Tables(0).Rows(0).Item("currencyDebit8").ToString
                End If
                START = START + 1
            End If
            If dsOutbound.Tables(0).Rows(0).Item("quantityDebit9").ToString <> "" And dsOutbound.Tables(0).Rows(0).Item("CustomerIDDebit9").ToString = gOutboundCusID Then
                Dim txtTem = crReportDocument.ReportDefinition.ReportObjects.Item("txtitem" & START)
                txtTem.Text = dsOutbound.Tables(0).Rows(0).Item("itemsDebit9").ToString
                strcharge = " select * from charge where charge like  N'%" & SqlText(dsOutbound.Tables(0).Rows(0).Item("itemsDebit9").ToString) & "%' "
                dscharge = ReadDataSet(strcharge)
                If dscharge.Tables(0).Rows.Count > 0 Then
                    txtTem.Text = dscharge.Tables(0).Rows(0).Item("charge_code").ToString
                Else
                    txtTem.Text = dsOutbound.Tables(0).Rows(0).Item("itemsDebit9").ToString
                End If

                Dim name = crReportDocument.ReportDefinition.ReportObjects.Item("txtcur" & START)
                name.Text = dsOutbound.Tables(0).Rows(0).Item("currencyDebit9").ToString

                Dim dvt = crReportDocument.ReportDefinition.ReportObjects.Item("txtunit" & START)
                dvt.Text = dsOutbound.Tables(0).Rows(0).Item("container_typeDebit9").ToString

                Dim quantity = crReportDocument.ReportDefinition.ReportObjects.Item("txtquantity" & START)
                quantity.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("QuantityDebit9").ToString, 2)

                Dim unitprice = crReportDocument.ReportDefinition.ReportObjects.Item("txtUnitprice" & START)
                unitprice.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("UnitpriceDebit9").ToString, 2)
                Dim price = crReportDocument.ReportDefinition.ReportObjects.Item("txtprice" & START)
                price.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit9").ToString, 2)

                Dim pricevnd = crReportDocument.ReportDefinition.ReportObjects.Item("txtpricevnd" & START)
                pricevnd.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit9").ToString * tigia(dsOutbound.Tables(0).Rows(0).Item("CurrencyDebit9").ToString, dsOutbound.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                If dsOutbound.Tables(0).Rows(0).Item("currencyDebit9").ToString = "USD" Then
                    requestUSD = requestUSD + dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit9").ToString
                ElseIf dsOutbound.Tables(0).Rows(0).Item("currencyDebit9").ToString = "VND" Then
                    requestVND = requestVND + dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit9").ToString
                Else
                    If dvgt <> "" And dvgt <> dsOutbound.Tables(0).Rows(0).Item("currencyDebit9").ToString Then manyCur = True
                    requestKHAC = requestKHAC + dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit9").ToString
                    khacVND = khacVND + CDbl(pricevnd.Text)
                    dvgt = dsOutbound.Tables(0).Rows(0).Item("currencyDebit9").ToString
                End If
                START = START + 1
            End If
            ' Slot 10 is the last. When all ten match, START ends at 11 and the template must hold
            ' the numbered objects from 1 to 10.
            If dsOutbound.Tables(0).Rows(0).Item("quantityDebit10").ToString <> "" And dsOutbound.Tables(0).Rows(0).Item("CustomerIDDebit10").ToString = gOutboundCusID Then
                Dim txtTem = crReportDocument.ReportDefinition.ReportObjects.Item("txtitem" & START)
                txtTem.Text = dsOutbound.Tables(0).Rows(0).Item("itemsDebit10").ToString
                strcharge = " select * from charge where charge like  N'%" & SqlText(dsOutbound.Tables(0).Rows(0).Item("itemsDebit10").ToString) & "%' "
                dscharge = ReadDataSet(strcharge)
                If dscharge.Tables(0).Rows.Count > 0 Then
                    txtTem.Text = dscharge.Tables(0).Rows(0).Item("charge_code").ToString
                Else
                    txtTem.Text = dsOutbound.Tables(0).Rows(0).Item("itemsDebit10").ToString
                End If

                Dim name = crReportDocument.ReportDefinition.ReportObjects.Item("txtcur" & START)
                name.Text = dsOutbound.Tables(0).Rows(0).Item("currencyDebit10").ToString

                Dim dvt = crReportDocument.ReportDefinition.ReportObjects.Item("txtunit" & START)
                dvt.Text = dsOutbound.Tables(0).Rows(0).Item("container_typeDebit10").ToString

                Dim quantity = crReportDocument.ReportDefinition.ReportObjects.Item("txtquantity" & START)
                quantity.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("QuantityDebit10").ToString, 2)

                Dim unitprice = crReportDocument.ReportDefinition.ReportObjects.Item("txtUnitprice" & START)
                unitprice.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("UnitpriceDebit10").ToString, 2)
                Dim price = crReportDocument.ReportDefinition.ReportObjects.Item("txtprice" & START)
                price.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit10").ToString, 2)

                Dim pricevnd = crReportDocument.ReportDefinition.ReportObjects.Item("txtpricevnd" & START)
                pricevnd.Text = FormatNumber(dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit10").ToString * tigia(dsOutbound.Tables(0).Rows(0).Item("CurrencyDebit10").ToString, dsOutbound.Tables(0).Rows(0).Item("sailingdate").ToString), 2)
                If dsOutbound.Tables(0).Rows(0).Item("currencyDebit10").ToString = "USD" Then
                    requestUSD = requestUSD + dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit10").ToString
                ElseIf dsOutbound.Tables(0).Rows(0).Item("currencyDebit10").ToString = "VND" Then
                    requestVND = requestVND + dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit10").ToString
                Else
                    If dvgt <> "" And dvgt <> dsOutbound.Tables(0).Rows(0).Item("currencyDebit10").ToString Then manyCur = True
                    requestKHAC = requestKHAC + dsOutbound.Tables(0).Rows(0).Item("pricetruocthueDebit10").ToString
                    khacVND = khacVND + CDbl(pricevnd.Text)
                    dvgt = dsOutbound.Tables(0).Rows(0).Item("currencyDebit10").ToString
                End If
                START = START + 1
            End If
        End If
        ' Amounts in different other currencies are not added together: their total is then the
        ' sum of their VND amounts, labelled VND.
        If manyCur Then
            requestKHAC = khacVND
            dvgt = "VND"
        End If
        Dim txtsayusd = crReportDocument.ReportDefinition.ReportObjects.Item("txtsayusd")
        Dim txtsayvnd = crReportDocument.ReportDefinition.ReportObjects.Item("txtsayVND")
        '------------------------------Display Total Amount----------------------------------------------------------
        Dim txttotal = crReportDocument.ReportDefinition.ReportObjects.Item("totalUSDVND")

        ' The total line lists the three sums in their own currencies. 100 VND, 10 USD and no
        ' other currency print as "VND 100.00 USD 10.00" followed by an empty label and 0.00.
        txttotal.Text = "Total Amount:  " & " VND " & FormatNumber(requestVND, 2) & "  USD " & FormatNumber(requestUSD, 2) & "  " & dvgt & " " & FormatNumber(requestKHAC, 2)

        Dim Subtotal = crReportDocument.ReportDefinition.ReportObjects.Item("totalUSDVND1")
        ' Row 0 of dsOutbound is read here only when it exists. With no outbound row the Sub Total
        ' keeps its template text.
        If dsOutbound.Tables(0).Rows.Count > 0 Then
            ' The sub total restates each part in VND: requestVND as it is, requestUSD times tigia
            ' for USD, and requestKHAC times tigia for dvgt, all at the outbound sailingdate. When
            ' manyCur was set, requestKHAC is already the VND sum and dvgt is "VND".
            Subtotal.Text = "Sub Total:  " & " VND " & FormatNumber(requestVND, 2) & "  VND " & FormatNumber(requestUSD * tigia("USD", dsOutbound.Tables(0).Rows(0).Item("sailingdate").ToString), 2) & "  VND " & FormatNumber(requestKHAC * tigia(dvgt, dsOutbound.Tables(0).Rows(0).Item("sailingdate").ToString), 2)
        End If


        Dim phaithu As Double
        ' The USD part is converted at the sailingdate rate, as in Sub Total above, so the two
        ' lines agree. With no outbound row phaithu stays 0.
        If dsOutbound.Tables(0).Rows.Count > 0 Then
            phaithu = requestVND + requestUSD * tigia("USD", dsOutbound.Tables(0).Rows(0).Item("sailingdate").ToString) + requestKHAC * tigia(dvgt, dsOutbound.Tables(0).Rows(0).Item("sailingdate").ToString)
        End If
        Dim duetotal
        duetotal = crReportDocument.ReportDefinition.ReportObjects("tongcong")
        ' tongcong shows phaithu rounded to whole units. With 100 VND, 10 USD, a USD tigia value
        ' of 3 and no other currency, phaithu is 130 and prints as 130.
        duetotal.Text = FormatNumber(phaithu, 0).ToString

        '-----------Display the amount due in words---------------------------------

        txtsayusd.text = Convert.VNumberToWord(phaithu, "VND")

        Dim arrSegment1() As String

        Dim arrDesc1() As String

        arrDesc1 = Split(vesselname, vbCr)

        For iDesc As Integer = 0 To arrDesc1.Length - 1
            strSource2 = strSource2 & arrDesc1(iDesc).Replace(vbLf, "")
            For j As Integer = arrDesc1(iDesc).Length To txtphi.Width \ 10
                strSource2 = strSource2 + " "
            Next
        Next
        txtphi.Text = strSource2


        Dim dType As Date
        ' The print date fields are filled from frmInBoundRemarks.dtpPrintdate, as in PrintRpt,
        ' with day and month shown without leading zeros.
        dType = frmInBoundRemarks.dtpPrintdate.Value
        Dim PrintDay As CrystalDecisions.CrystalReports.Engine.TextObject = crReportDocument.ReportDefinition.ReportObjects.Item("Day")
        PrintDay.Text = dType.Day
        Dim PrintMonth As CrystalDecisions.CrystalReports.Engine.TextObject = crReportDocument.ReportDefinition.ReportObjects.Item("Month")
        PrintMonth.Text = dType.Month
        Dim PrintYear As CrystalDecisions.CrystalReports.Engine.TextObject = crReportDocument.ReportDefinition.ReportObjects.Item("Year")
        PrintYear.Text = dType.Year
        ' Binding, margins, orientation and refresh follow the same order as in PrintRpt, so the
        ' two report variants print with the same options.
        CrystalReportViewer1.ReportSource = crReportDocument

        If (flag = 1) Then
            Dim margin
            margin = crReportDocument.PrintOptions.PageMargins
            margin.topMargin = gTopM
            margin.bottomMargin = gBottomM
            margin.leftMargin = gLeftM
            margin.rightMargin = gRightM
        End If
        If frmMain.mnuReportOrientationPortrait.Checked = True Then
            crReportDocument.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
        Else
            crReportDocument.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
        End If
        crReportDocument.Refresh()
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.Show()
        Exit Sub

ErrHandler:

        ' Any runtime error after On Error lands here. The form closes first and the message
        ' follows, so a failed slot leaves no partial report on screen.
        Me.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' On load the oversea box is renamed and hidden, so its designer state picks the layout in
    ''' PrintRpt and the user cannot change it. The report is then built at once. PrintRpt_tigia is
    ''' not called from here.
    ''' </summary>
    Private Sub frmRptArrival_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        chkoversea.Text = "Oversea"
        chkoversea.Visible = False
        ' If PrintRpt fails, its Catch closes the form while it is still loading.
        PrintRpt()


    End Sub
    Private Sub cmdprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ComboBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Toggling the box rebuilds the whole report. The four queries run again and a new
    ''' ReportDocument is loaded, so changes in the database since the last run also appear.
    ''' </summary>
    Private Sub chkAttachDescription_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAttachDescription.CheckedChanged
        PrintRpt()
    End Sub


    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub

    ''' <summary>
    ''' A refresh is a full PrintRpt run. It also reassigns the fields Button1_Click saves, so
    ''' clicking refresh before saving brings the saved totals up to date.
    ''' </summary>
    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click

        PrintRpt()
    End Sub


    ''' <summary>
    ''' Saves the last PrintRpt results as one soa row, matched on sochungtu and customerid. It
    ''' updates the existing row or adds a new one with a NewId key. It uses the ADODB connection
    ''' string strconn, not strconnDG. Any failure shows ex.Message and hands the recordset to
    ''' CloseRecordset.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim rs As ADODB.Recordset = Nothing
        Try
            Dim strsql As String
            rs = New ADODB.Recordset
            ' Both values are quoted after SqlText doubles their apostrophes. When a previous bill
            ' row was missing, sochungtu is "" and the lookup then matches rows with an empty
            ' sochungtu.
            strsql = " select * from soa WHERE sochungtu='" & SqlText(sochungtu) & "' and customerid='" & SqlText(customerid) & "'"
            ' A dynamic cursor with optimistic locking lets the code edit the current row, or a
            ' newly added one, and then write it back with Update.
            rs.Open(strsql, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
            With rs
                ' EOF right after opening means no row matched, so a new row is added and keyed.
                ' Otherwise the fields below overwrite the first matching row.
                If .EOF Then
                    .AddNew()
                    .Fields("soaid").Value = NewId()
                End If
                .Fields("customerid").Value = "{" & customerid & "}"
                .Fields("ngay").Value = ngay
                .Fields("sochungtu").Value = sochungtu
                Try
                    .Fields("mblhbl").Value = mblhbl
                Catch ex As Exception
                End Try
                .Fields("amountdebit").Value = amountdebit
                ' An empty or Nothing CUR is stored as VND. This happens on the first run of the
                ' form when there were no charge rows.
                .Fields("CUR").Value = If(String.IsNullOrEmpty(CUR), "VND", CUR)

                .Fields("chiho").Value = chiho

                .Fields("total").Value = total
                ' The iol column is set to the fixed value "I" on every save from this form.
                .Fields("iol").Value = "I"
                ' Update writes the new or changed row. A constraint or type error raised here
                ' goes to the Catch, and the completion message is skipped.
                .Update()

            End With
            rs.Close()
            ' Any error skips this message, and the Catch shows the error instead.
            DisplayMessage(True, "Complete.!(SOA)", "", 48)
        Catch ex As Exception
            ' Shows the exception's own message, then closes the recordset through CloseRecordset.
            ' rs starts as Nothing, so this also covers a failure before the recordset was
            ' created.
            MsgBox(msgErr(Me, ex.Message, ""))
            CloseRecordset(rs)
        End Try
    End Sub

    ''' <summary>
    ''' Prepares a value for a quoted SQL literal by doubling each apostrophe. Nothing becomes "",
    ''' so the built text always has a value between the quotes.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        ' O'Neil becomes O''Neil, which the database reads back as O'Neil inside the quotes.
        Return value.Replace("'", "''")
    End Function
End Class

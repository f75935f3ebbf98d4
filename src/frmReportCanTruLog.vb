' Builds and shows a Crystal Reports statement for the logistics record whose ID is in the global
' gLogisticsID, netting its debit freight charges against its credit charges. PrintRpt drives
' everything. It first runs four queries that refill form-level tables (bill of lading, cargo,
' customer info, remarks). It then loads ReportCantru.rpt from the application folder and copies
' values from those tables into named text objects. Next it lists the freight rows for
' gLogisticsCusID with their totals and the net amount to pay, and finally applies print options
' and shows the report in the viewer. Form load, the refresh button and the checkbox each rebuild
' the whole report from the database.
Imports System.Data.SqlClient
Public Class frmReportCanTruLog
    ''' <summary>
    ''' Read only by CheckLCLCargo, where each value is quote-escaped into its SQL filter.
    ''' </summary>
    Dim Vessel As String
    Dim VoyAge As String
    ''' <summary>
    ''' Each dataset below is refilled under the table name "BillOfLadingList" by its Query method,
    ''' and the matching oTable field is then pointed at Tables(0) of that dataset.
    ''' </summary>
    Public dsCustomerInfo As New DataSet
    Public oTableCustomerInfo As DataTable
    Public dsBillOfLading As New DataSet
    Public oTableBillOfLading As DataTable
    Public dsCargoInfo As New DataSet
    Public oTableCargoInfo As DataTable
    ''' <summary>
    ''' When 1, PrintRpt applies the global page margins to the report's print options.
    ''' </summary>
    Public flag As Integer
    
    Private oTableCountContainerType As New DataTable
    Public oTableremarks As DataTable
    Private Const strBillOfLadingSelect As String = "SELECT BillOfLadingIB.BLIB_Id as BillOfLadingId,BillOfLadingIB.BLIB_NO ,  Vessel as OCeanVessel,VoyAge,POR,REF, PoL,DEST,ICDPort, PoD, Del, DESCRIPTIONFORSHIPPER, DESCRIPTIONOFGOODS,MARKS,CY_CFS_ITEM, BL_TYPE "
    Private Const strCargo As String = "Select Container.CONTAINER_NO,Seal,Container.CTN_SIZE_TYPE,Amount,Kind,RECEIVEDATE,Note,Meas,MeasUnit,GROSSWEIGHT,GROSSUNIT "
    Private Const strCustomerInfo As String = "Select Shipper,     Consignee,   Notify  "


    ''' <summary>
    ''' Both parameters are ignored; the filter always comes from gLogisticsID and keeps only rows
    ''' with Continued=1.
    ''' </summary>
    Private Function MakeQueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo L0
        Dim strSQL As String
        strSQL = strCustomerInfo
        strSQL = strSQL + " FROM logistics "
        strSQL = strSQL + "  "
        strSQL = strSQL + "  "
        strSQL = strSQL + "WHERE "
        ' Doubling single quotes keeps an ID containing an apostrophe inside the SQL literal, so
        ' O'Neil is sent as 'O''Neil'.
        strSQL = strSQL + " BLOB_ID= '" & Replace(gLogisticsID, "'", "''") & "' And Continued=1"

        Return strSQL
L0:
        ' If building the string fails, the user sees the error and the caller still receives
        ' whatever text had been assembled so far.
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strSQL
    End Function

    ''' <summary>
    ''' Fills dsCustomerInfo with the Shipper, Consignee and Notify columns for the current
    ''' logistics record; location is not used.
    ''' </summary>
    Private Sub QueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0
        Dim strSQL As String
        Dim oConn As New SqlConnection(strconnDG)
        Dim oAdapter As SqlDataAdapter
        Dim oCommand As SqlCommand
        Dim oDataset As New DataSet

        If IsNothing(argCriteria) Then
            strSQL = MakeQueryCustomerInfo("", 1)
        Else
            strSQL = MakeQueryCustomerInfo(argCriteria, index)
        End If
        oCommand = New SqlCommand(strSQL, oConn)
        oAdapter = New SqlDataAdapter(oCommand)
        Me.Cursor = Cursors.WaitCursor
        oConn.Open()
        ' SqlDataAdapter.Fill appends to an existing table of the same name, so the old rows are
        ' cleared first. Without this, each rerun of PrintRpt would add duplicate rows.
        If Not IsNothing(oTableCustomerInfo) Then
            oTableCustomerInfo.Clear()
        End If
        oAdapter.Fill(dsCustomerInfo, "BillOfLadingList")
        oConn.Close()
        ' Tables(0) is the "BillOfLadingList" table, because this dataset is only ever filled
        ' under that one name.
        oTableCustomerInfo = dsCustomerInfo.Tables(0)
        Me.Cursor = Cursors.Default
        Exit Sub

L0:
        ' Any failure closes the connection and reports the error. The table is left as it was
        ' after the clear, possibly empty.
        oConn.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Returns all columns of the logistics row for gLogisticsID; PrintRpt reads mblmawb, hblhawb,
    ''' Vessel, VoyAge, POL, POD, NODEBIT and kgavailable from its first row.
    ''' </summary>
    Private Function MakeQueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo L0
        Dim strSQL As String
        strSQL = " select * from logistics " 'dùng cho bảng master
        strSQL = strSQL & " WHERE (BLOB_ID = '" & Replace(gLogisticsID, "'", "''") & "') "
        strSQL = strSQL & "  "
        ' VB treats a Nothing string as equal to "", so a Nothing argCriteria takes the same path
        ' as an empty one.
        If Not IsNothing(argCriteria) And (argCriteria <> "") Then
            ' The extra criteria are appended after the closing parenthesis, so they must start
            ' with their own connector. For example, " AND x=1" yields "... WHERE (BLOB_ID =
            ' '...')   AND x=1".
            Return Me.MakeQueryBillOfLading("", 1) + argCriteria
        End If

        Return strSQL

L0:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strSQL
    End Function

    ''' <summary>
    ''' Same refill pattern as QueryCustomerInfo, but for dsBillOfLading and oTableBillOfLading.
    ''' </summary>
    Private Sub QueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0
        Dim strSQL As String
        Dim oConn As New SqlConnection(strconnDG)
        Dim oAdapter As SqlDataAdapter
        Dim oCommand As SqlCommand
        Dim oDataset As New DataSet

        If IsNothing(argCriteria) Then
            strSQL = MakeQueryBillOfLading("", 1)
        Else
            strSQL = MakeQueryBillOfLading(argCriteria, index)
        End If
        oCommand = New SqlCommand(strSQL, oConn)
        oAdapter = New SqlDataAdapter(oCommand)
        Me.Cursor = Cursors.WaitCursor
        oConn.Open()
        If Not IsNothing(Me.oTableBillOfLading) Then
            Me.oTableBillOfLading.Clear()
        End If
        oAdapter.Fill(Me.dsBillOfLading, "BillOfLadingList")
        oConn.Close()
        Me.oTableBillOfLading = Me.dsBillOfLading.Tables(0)
        Me.Cursor = Cursors.Default
        Exit Sub

L0:
        oConn.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Cargo rows come from containerlogistics and are matched on outboundID rather than BLOB_ID,
    ''' using the same gLogisticsID value.
    ''' </summary>
    Private Function MakeQueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo L0
        Dim strSQL As String
        strSQL = " select * from containerlogistics "
        strSQL = strSQL & "WHERE (outboundID = '" & Replace(gLogisticsID, "'", "''") & "') "
        If Not IsNothing(argCriteria) And (argCriteria <> "") Then
            Return strSQL + argCriteria
        End If

        Return strSQL

L0:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strSQL
    End Function
    ''' <summary>
    ''' Refills dsCargoInfo. PrintRpt sums its sokien, sokg and sokhoi columns and joins its
    ''' containerno and seal values.
    ''' </summary>
    Private Sub QueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0
        Dim strSQL As String
        Dim oConn As New SqlConnection(strconnDG)
        Dim oAdapter As SqlDataAdapter
        Dim oCommand As SqlCommand
        Dim oDataset As New DataSet

        If IsNothing(argCriteria) Then
            strSQL = MakeQueryCargo("", 1)
        Else
            strSQL = MakeQueryCargo(argCriteria, index)
        End If
        oCommand = New SqlCommand(strSQL, oConn)
        oAdapter = New SqlDataAdapter(oCommand)
        Me.Cursor = Cursors.WaitCursor
        oConn.Open()
        If Not IsNothing(Me.oTableCargoInfo) Then
            Me.oTableCargoInfo.Clear()
        End If
        oAdapter.Fill(Me.dsCargoInfo, "BillOfLadingList")
        oConn.Close()
        Me.oTableCargoInfo = Me.dsCargoInfo.Tables(0)
        Me.Cursor = Cursors.Default
        Exit Sub

L0:
        oConn.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Uses a fresh local DataSet on each call, so oTableremarks ends up pointing at a new table.
    ''' The clear only empties the table returned by the previous call.
    ''' </summary>
    Private Sub QueryRemark(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0
        Dim strSQL As String
        Dim oConn As New SqlConnection(strconnDG)
        Dim oAdapter As SqlDataAdapter
        Dim oCommand As SqlCommand
        Dim oDataset As New DataSet
        strSQL = "SELECT * "
        strSQL = strSQL & "FROM logistics "
        ' Same logistics row and Continued=1 filter as the customer-info query; PrintRpt reads ETA
        ' and CY_CFS_ITEM from it.
        strSQL = strSQL & "WHERE BLOB_id = '" & Replace(gLogisticsID, "'", "''") & "' And Continued=1"
        oCommand = New SqlCommand(strSQL, oConn)
        oAdapter = New SqlDataAdapter(oCommand)
        Me.Cursor = Cursors.WaitCursor
        oConn.Open()
        If Not IsNothing(Me.oTableremarks) Then
            Me.oTableremarks.Clear()
        End If
        oAdapter.Fill(oDataset, "remarks")
        oConn.Close()
        oTableremarks = oDataset.Tables(0)
        Me.Cursor = Cursors.Default
        Exit Sub

L0:
        oConn.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Sub QueryCountContainer()
        Try

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when another bill on the same Vessel and VoyAge shares at least one active
    ''' container with the bill gBillNoInBound, and that bill has no Freight_Charge_IB rows.
    ''' Otherwise it returns False.
    ''' </summary>
    Function CheckLCLCargo() As Boolean
        Dim Sql As String
        Try
            Sql = "select Top 1 Container_No "
            Sql = Sql & " From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            Sql = Sql & " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID)"
            Sql = Sql & " Where Vessel='" & Replace(Vessel, "'", "''") & "' And VoyAge='" & Replace(VoyAge, "'", "''") & "' And CargoIB.Continued=1 And BLIB_NO <>'" & Replace(gBillNoInBound, "'", "''") & "'"
            Sql = Sql & " And Container_No In "
            Sql = Sql & "(Select Container_No From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            Sql = Sql & " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID) Where BLIB_NO='" & Replace(gBillNoInBound, "'", "''") & "' And CargoIB.continued=1) "
            ' The count subquery equals zero only when no freight charge is linked to
            ' gBillNoInBound, so any existing charge makes the whole query return no rows.
            Sql = Sql & " And (select count(*) from (Freight_Charge_IB LEFT JOIN BillOfLadingIB On Freight_Charge_IB.BLIB_ID=BillOfLadingIB.BLIB_ID) Where BLIB_No='" & Replace(gBillNoInBound, "'", "''") & "')=0"
            Dim otableCheckLCL As New DataTable
            otableCheckLCL = ReadTable(Sql)
            If otableCheckLCL.Rows.Count = 0 Then
                Return False
            End If
            Return True
        Catch ex As Exception
            ' After the message the function ends without a Return, so VB yields the Boolean
            ' default False.
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Function
    ''' <summary>
    ''' Query results are loaded first because every block below reads the form-level tables those
    ''' queries set. Any exception in this method closes the form and shows the error.
    ''' </summary>
    Sub PrintRpt()
        Dim Reportname As String
        Dim data As DataSet
        Dim a As Integer
        Dim strSQL As String
        Dim dateprint As Date
        Dim i As Integer = 0
        Dim strsay As String
        Dim cash As DataView
        Dim dvCreditorDebitor As DataView
        Dim otableCreditor As DataTable
        Dim otableCreditor_Debit As DataTable
        Dim newcash As DataView
        Dim oTableContainer As DataTable
        Dim booIsLCL As Boolean
        Dim intCountContainer As Integer
        Dim Consignee As CrystalDecisions.CrystalReports.Engine.TextObject = Nothing
        Try
            QueryBillOfLading("", 1, 0)
            QueryCargo("", 1, 0)
            QueryCustomerInfo("", 1, 0)
            QueryRemark("", 1, 0)
            Dim max As Integer = IIf(oTableCargoInfo.Rows.Count - 1 > 16, 16, oTableCargoInfo.Rows.Count - 1)
            Dim min As Integer = oTableCargoInfo.Rows.Count - 1 - max
            Dim rptBL As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            Dim Rep As String = "ReportCantru"
            Reportname = Application.StartupPath & "\" & Rep & ".rpt"
            ' A missing report file stops the build with a message naming the expected path,
            ' before any report object is touched.
            If Not System.IO.File.Exists(Reportname) Then
                DisplayMessage(True, "Không có file Report:" & vbCrLf & Reportname, "", 48)
                Exit Sub
            End If
            rptBL.Load(Reportname)
            Dim BL_NO As CrystalDecisions.CrystalReports.Engine.TextObject = rptBL.ReportDefinition.ReportObjects("BL_NO")
            BL_NO.Text = gBillNoInBound
            Dim lblDay As CrystalDecisions.CrystalReports.Engine.TextObject = rptBL.ReportDefinition.ReportObjects("txtngay")
            ' The Replace strips the time part only when the current culture renders midnight as
            ' "12:00:00 AM"; in other formats the time text remains.
            lblDay.Text = "Date:   " & CDate(Getdate()).Date.ToString.Replace("12:00:00 AM", "")
            If oTableCustomerInfo.Rows.Count > 0 Then
                ' The consignee text comes from the combo box on the frmLogistics form, not from
                ' the query. It is set only when the customer-info query returned at least one
                ' row.
                Consignee = rptBL.ReportDefinition.ReportObjects("Consignee_1")
                Consignee.Text = frmLogistics.cboCantruDeCre.Text


            End If
            ' Only the first bill-of-lading row is used; with no rows, these text objects keep
            ' their design-time text.
            If oTableBillOfLading.Rows.Count > 0 Then
                Dim MBL As CrystalDecisions.CrystalReports.Engine.TextObject = rptBL.ReportDefinition.ReportObjects("txtmbl")
                MBL.Text = CStr(oTableBillOfLading.Rows(0)("mblmawb").ToString)

                Dim HBL As CrystalDecisions.CrystalReports.Engine.TextObject = rptBL.ReportDefinition.ReportObjects("txthbl")
                HBL.Text = CStr(oTableBillOfLading.Rows(0)("hblhawb").ToString)

                Dim OceanVessel As CrystalDecisions.CrystalReports.Engine.TextObject = rptBL.ReportDefinition.ReportObjects("OceanVessel")
                OceanVessel.Text = CStr(oTableBillOfLading.Rows(0)("Vessel").ToString) + "  " + CStr(oTableBillOfLading.Rows(0)("VoyAge").ToString)

                Dim POL As CrystalDecisions.CrystalReports.Engine.TextObject = rptBL.ReportDefinition.ReportObjects("POL")
                POL.Text = CStr(oTableBillOfLading.Rows(0)("POL").ToString)

                Dim POD As CrystalDecisions.CrystalReports.Engine.TextObject = rptBL.ReportDefinition.ReportObjects("POD")
                POD.Text = CStr(oTableBillOfLading.Rows(0)("POD").ToString)
                Dim txtrefno As CrystalDecisions.CrystalReports.Engine.TextObject = rptBL.ReportDefinition.ReportObjects("txtrefno")
                txtrefno.Text = CStr(oTableBillOfLading.Rows(0)("NODEBIT").ToString)

            End If 'pol,pod,oceanvessel

            If oTableCargoInfo.Rows.Count > 0 Then
                Dim cont As String = ""
                Dim sum As Double = 0
                Dim sokg As Double = 0
                Dim sokhoi As Double = 0
                Dim sokien As Double = 0
                Dim sum1 As Double = 0
                Dim sum2 As Double = 0
                ' Totals are accumulated over every cargo row. Each string is converted to Double
                ' by the implicit conversion in +=, and a value that does not convert is skipped
                ' by its own Try rather than aborting the report.
                For a = 0 To oTableCargoInfo.Rows.Count - 1
                    If oTableCargoInfo.Rows(a)("sokien").ToString <> "" Then
                        Try
                            sokien += oTableCargoInfo.Rows(a)("sokien").ToString
                        Catch ex As Exception
                        End Try
                    End If
                    If oTableCargoInfo.Rows(a)("sokg").ToString <> "" Then
                        Try
                            sokg += oTableCargoInfo.Rows(a)("sokg").ToString
                        Catch ex As Exception
                        End Try
                    End If

                    If oTableCargoInfo.Rows(a)("sokhoi").ToString <> "" Then
                        Try
                            sokhoi += oTableCargoInfo.Rows(a)("sokhoi").ToString
                        Catch ex As Exception
                        End Try
                    End If
                    ' Each row adds "container/seal - ", so two rows give "C1/S1 - C2/S2 - ",
                    ' including the trailing separator.
                    cont = cont + oTableCargoInfo.Rows(a)("containerno").ToString + "/" + oTableCargoInfo.Rows(a)("seal").ToString + " - "
                Next
                Dim Container As CrystalDecisions.CrystalReports.Engine.TextObject = rptBL.ReportDefinition.ReportObjects("Container")
                Container.Text = cont
                Dim txtamount As CrystalDecisions.CrystalReports.Engine.TextObject = rptBL.ReportDefinition.ReportObjects("txtamount")
                ' The unit label is taken from the first cargo row only, even when later rows have
                ' a different type.
                txtamount.Text = sokien.ToString + " " + oTableCargoInfo.Rows(0)("type").ToString + " / "
                Dim Gross As CrystalDecisions.CrystalReports.Engine.TextObject = rptBL.ReportDefinition.ReportObjects("Gross")
                ' FormatNumber uses the current culture with fixed decimals, so 1234.5 kg prints
                ' as "1,234.50 KGS / " in an en-US culture. Volume uses three decimals instead.
                Gross.Text = FormatNumber(sokg.ToString, 2) + " KGS / "
                Dim CBM As CrystalDecisions.CrystalReports.Engine.TextObject = rptBL.ReportDefinition.ReportObjects("CBM")
                CBM.Text = FormatNumber(sokhoi.ToString, 3) + " CBM"

                ' Guarded separately so a missing kgavailable column or report object leaves this
                ' field blank without losing the cargo totals above.
                Try
                    If oTableBillOfLading.Rows(0)("kgavailable").ToString <> "" Then
                        Dim txtKgAvailable As CrystalDecisions.CrystalReports.Engine.TextObject = rptBL.ReportDefinition.ReportObjects("txtKgAvailable")
                        txtKgAvailable.Text = "" + FormatNumber(oTableBillOfLading.Rows(0)("kgavailable").ToString, 2) + " KGS"
                    End If
                Catch ex As Exception

                End Try


            End If
            If oTableremarks.Rows.Count > 0 Then
                Dim Arrival As CrystalDecisions.CrystalReports.Engine.TextObject = rptBL.ReportDefinition.ReportObjects("Arrival")
                ' CDate parses ETA and the result is turned back into text when assigned, so the
                ' displayed format follows the current culture.
                Arrival.Text = CDate(oTableremarks.Rows(0)("ETA").ToString)

                Dim Payment As CrystalDecisions.CrystalReports.Engine.TextObject = rptBL.ReportDefinition.ReportObjects("Payment")
                Payment.Text = CStr(oTableremarks.Rows(0)("CY_CFS_ITEM").ToString)

            End If


            Dim txtphi As Object = rptBL.ReportDefinition.ReportObjects("txtphi")
            Dim ods As New DataSet
            ' Freight rows are filtered by both the logistics ID and the customer ID in
            ' gLogisticsCusID, each quote-escaped.
            strSQL = " select * from logisticsfreight  where logisticsid='" & Replace(gLogisticsID, "'", "''") & "' and customerid='" & Replace(gLogisticsCusID, "'", "''") & "'"
            ods = ReadDataSet(strSQL)
            Dim tongdebit As Double = 0
            Dim tongcredit As Double = 0
            Dim SUbtotal As Double = 0
            Dim tongtotal As Double = 0
            Dim sumdebit As Double = 0
            Dim sumcredit As Double = 0
            Dim dschargeallname As New DataSet
            Dim stt As Integer = 1
            Dim n As Integer
            If ods.Tables(0).Rows.Count > 0 Then

                ' Row n fills the report objects numbered stt, starting at 1, so the report needs
                ' a txtitem, txtcur, txtunit, txtquantity, txtUnitprice and txtamount/txtamountCRE
                ' object for each row listed.
                For n = 0 To ods.Tables(0).Rows.Count - 1

                    ' The charge name is looked up per row by itemid. If no charge row matches,
                    ' the inner Try leaves that item's name blank.
                    strSQL = "select * from charge where charge_id='" & Replace(ods.Tables(0).Rows(n)("itemid").ToString, "'", "''") & "' "
                    dschargeallname = ReadDataSet(strSQL)
                    Try
                        Dim txtitem As Object = rptBL.ReportDefinition.ReportObjects("txtitem" & stt)
                        txtitem.Text = dschargeallname.Tables(0).Rows(0)("charge").ToString
                    Catch ex As Exception
                    End Try
                    Dim txtcur As Object = rptBL.ReportDefinition.ReportObjects("txtcur" & stt)
                    txtcur.Text = ods.Tables(0).Rows(n)("currency").ToString
                    Dim txtunit As Object = rptBL.ReportDefinition.ReportObjects("txtunit" & stt)
                    txtunit.Text = ods.Tables(0).Rows(n)("containertype").ToString
                    Dim txtquantity As Object = rptBL.ReportDefinition.ReportObjects("txtquantity" & stt)
                    txtquantity.Text = ods.Tables(0).Rows(n)("quantity").ToString

                    Dim txtUnitprice As Object = rptBL.ReportDefinition.ReportObjects("txtUnitprice" & stt)
                    ' The unit price is shown with no decimals, while the debit or credit amount
                    ' below shows the same pricetruocthue value with three.
                    txtUnitprice.Text = FormatNumber(ods.Tables(0).Rows(n)("pricetruocthue").ToString, 0)

                    ' Only the exact text "Debit" counts as a debit; every other debitcredit value
                    ' is placed in the credit column and added to tongcredit.
                    If ods.Tables(0).Rows(n)("debitcredit").ToString = "Debit" Then
                        Dim txtamount As Object = rptBL.ReportDefinition.ReportObjects("txtamount" & stt)
                        txtamount.Text = FormatNumber(ods.Tables(0).Rows(n)("pricetruocthue").ToString, 3)
                        tongdebit += ods.Tables(0).Rows(n)("pricetruocthue").ToString
                    Else
                        Dim txtamount As Object = rptBL.ReportDefinition.ReportObjects("txtamountCRE" & stt)
                        txtamount.Text = FormatNumber(ods.Tables(0).Rows(n)("pricetruocthue").ToString, 3)
                        tongcredit += ods.Tables(0).Rows(n)("pricetruocthue").ToString
                    End If

                    stt = stt + 1
                Next
            End If
            Dim txtsayusd As Object = rptBL.ReportDefinition.ReportObjects("txtsayusd")
            Dim txtsayVND As Object = rptBL.ReportDefinition.ReportObjects("txtsayVND")
            Dim totalUSDVND As Object = rptBL.ReportDefinition.ReportObjects("totalUSDVND")
            totalUSDVND.Text = "Total (Debit +):  " & FormatNumber(tongdebit, 3) & "    Total (Credit -):  " & FormatNumber(tongcredit, 3)
            Dim trucandebit As Double = 0
            Dim cancredit As Double = 0

            ' The net is debit minus credit. For example, debit 800 and credit 500 give 300,
            ' payable to the fixed payee with the first freight row's currency. Debit 500 and
            ' credit 800 give -300, which is shown as 300 payable to the consignee.
            trucandebit = tongdebit - tongcredit
            If trucandebit <> 0 Then
                Dim txtUSD As Object = rptBL.ReportDefinition.ReportObjects("txtUSD")
                If trucandebit > 0 Then
                    ' A nonzero net can only come from at least one freight row, so Rows(0) exists
                    ' here.
                    txtUSD.text = "Pay to  ALVARA " + ods.Tables(0).Rows(0)("currency").ToString + " " + FormatNumber(trucandebit.ToString, 3)
                Else
                    ' The minus sign is removed from the text before formatting, and the currency
                    ' is the literal USD rather than a row value. This branch uses the Consignee
                    ' object set above.
                    txtUSD.text = "Pay to " + Consignee.Text + " :  " + "USD" + " " + FormatNumber(trucandebit.ToString.Replace("-", ""), 3)
                End If
            End If

            ' Each line loses its line feed and is padded with spaces up to txtphi.Width \ 10
            ' characters. For a width of 2000 and a 50-character line, j runs from 50 to 200,
            ' adding 151 spaces.
            Dim arr As String() = Split(strsay, Chr(13), -1)
            Dim en As String = ""
            For i = 0 To arr.Length - 1
                en = en & arr(i).Replace(Chr(10), "")
                For j As Integer = arr(i).Length To txtphi.Width \ 10
                    en = en & " "
                Next
            Next
            txtphi.Text = en
            ' The print date is read from the dtpPrintdate picker on the frmInBoundRemarks form
            ' and split into separate day, month and year objects.
            dateprint = frmInBoundRemarks.dtpPrintdate.Value
            Dim Day As CrystalDecisions.CrystalReports.Engine.TextObject = rptBL.ReportDefinition.ReportObjects("Day")
            Day.Text = dateprint.Day
            Dim Month As CrystalDecisions.CrystalReports.Engine.TextObject = rptBL.ReportDefinition.ReportObjects("Month")
            Month.Text = dateprint.Month
            Dim Year As CrystalDecisions.CrystalReports.Engine.TextObject = rptBL.ReportDefinition.ReportObjects("Year")
            Year.Text = dateprint.Year


            ' Margins and orientation are applied after the report is handed to the viewer, and
            ' the refresh calls below then redraw it with those settings.
            ShowReport(CrystalReportViewer1, rptBL)
            If flag = 1 Then
                Dim objPageMargin As Object = rptBL.PrintOptions.PageMargins
                ' The margins come from the globals gTopM, gBottomM, gLeftM and gRightM.
                objPageMargin.topMargin = gTopM
                objPageMargin.bottomMargin = gBottomM
                objPageMargin.leftMargin = gLeftM
                objPageMargin.rightMargin = gRightM
            End If
            ' Orientation follows the Portrait menu check on the main form; anything else means
            ' landscape.
            If frmMain.mnuReportOrientationPortrait.Checked Then
                rptBL.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
            Else
                rptBL.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
            End If


            rptBL.Refresh()
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.Show()


        Catch ex As Exception
            ' The form is closed before the message is shown, so an error during load or refresh
            ' leaves no half-built report on screen.
            Me.Close()
            MsgBox(msgErr(Me, Err.Description, ""))
        End Try
    End Sub

    ''' <summary>
    ''' Building the report on load means the form shows data as soon as it opens.
    ''' </summary>
    Private Sub frmRptArrival_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PrintRpt()
    End Sub


    Private Sub cmdprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ComboBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Any change of the checkbox rebuilds the report, rerunning all queries and reloading the
    ''' report file.
    ''' </summary>
    Private Sub chkAttachDescription_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAttachDescription.CheckedChanged
        PrintRpt()
    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub

    ''' <summary>
    ''' Rebuilds the report from current database data and the current values of the global IDs.
    ''' </summary>
    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        PrintRpt()
    End Sub
End Class

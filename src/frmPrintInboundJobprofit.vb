' Builds and shows two Crystal Reports for one inbound shipment: a job-profit sheet from PrintRpt
' and a debit note with currency conversion from PrintRpt_tigia. PrintRpt runs on load, on Refresh
' and whenever the attach-description box changes. Both routines first call QueryBillOfLading,
' QueryCargo, QueryCustomerInfo and QueryRemark, which fill form-level DataTables with rows
' matched on gInboundID. They then copy values, mostly from row 0 of those tables, into named text
' objects of an .rpt file loaded from the application folder. PrintRpt also totals the inbound
' freight debit and credit rows into income, expense and profit, and stores a document number,
' date and customer id in form fields that Button1_Click later writes to the soa table through
' ADODB.
Imports System.Data.SqlClient
Imports ADODB
Imports CrystalDecisions.CrystalReports.Engine
Public Class frmPrintInboundJobprofit
    ''' <summary>
    ''' Vessel and VoyAge are read only by CheckLCLCargo, which compares them with BillOfLadingIB
    ''' columns after doubling any single quotes.
    ''' </summary>
    Private Vessel As String
    Private VoyAge As String
    ''' <summary>
    ''' After the first QueryCustomerInfo call this is dsCustomerInfo.Tables(0), the same table
    ''' later fills write into, so each call clears and refills it rather than building a new one.
    ''' </summary>
    Public oTableCustomerInfo As DataTable
    ''' <summary>
    ''' Set by QueryRemark to the table of a new local DataSet on every call. Both print routines
    ''' read sailingdate, ETA and CY_CFS_ITEM from its first row.
    ''' </summary>
    Public oTableremarks As DataTable
    ''' <summary>
    ''' Lives as long as the form so repeated QueryCustomerInfo calls keep filling one
    ''' BillOfLadingList table instead of adding a second one.
    ''' </summary>
    Public dsCustomerInfo As New DataSet
    ''' <summary>
    ''' Holds the inbound row for gInboundID. Both reports take REF, Vessel, VoyAge, POL, POD, DEL,
    ''' DEST, DESCRIPTION and NODEBIT from its first row, and PrintRpt also takes the soa document
    ''' number from it.
    ''' </summary>
    Public oTableBillOfLading As DataTable
    Public dsBillOfLading As New DataSet
    ''' <summary>
    ''' Holds the containerrepair rows for gInboundID. PrintRpt sums its sokien, sokg and sokhoi
    ''' columns over every row, while PrintRpt_tigia reads only the numbered columns of the first
    ''' row.
    ''' </summary>
    Public oTableCargoInfo As DataTable

    Public dsCargoInfo As New DataSet
    ''' <summary>
    ''' When flag is 1, both print routines replace the report's stored margins with gTopM,
    ''' gBottomM, gLeftM and gRightM. With any other value the margins saved in the .rpt stay.
    ''' </summary>
    Public flag As Integer
    Private oTableCountContainerType As New DataTable
    Const strBillOfLadingSelect As String = "SELECT BillOfLadingIB.BLIB_Id as BillOfLadingId,BillOfLadingIB.BLIB_NO , " & _
                                           " Vessel as OCeanVessel,VoyAge,POR,REF, PoL,DEST,ICDPort, PoD, Del, DESCRIPTIONFORSHIPPER, DESCRIPTIONOFGOODS,MARKS,CY_CFS_ITEM, BL_TYPE "
    Const strCargo As String = "Select Container.CONTAINER_NO,Seal,Container.CTN_SIZE_TYPE,Amount,Kind,RECEIVEDATE,Note,Meas,MeasUnit,GROSSWEIGHT,GROSSUNIT "
    ''' <summary>
    ''' Column list for MakeQueryCustomerInfo. PrintRpt reads shipper, Consignee and notify from the
    ''' resulting table by these names.
    ''' </summary>
    Const strCustomerInfo As String = "Select Shipper,     Consignee,   Notify  "
    '================================  
    Private Function MakeQueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo L0
        Dim Query As String

        Query = strCustomerInfo
        Query = Query & " FROM inbound "
        Query = Query & "  "
        Query = Query & "  "
        Query = Query & "WHERE "
        Return Query & " BLiB_ID= @InboundID And Continued=1"
' Reached only when building the string raises, because the normal path returns on the line above.
' The message is shown and whatever Query held by then is returned.
L0:
        MsgBox(msgErr(Me, Err.Description))
        Return Query
    End Function

    Private Sub QueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0

        Dim Connect As New SqlConnection(strconnDG)
        Dim ds As New DataSet

        Dim Query As String
        If IsNothing(argCriteria) Then
            Query = MakeQueryCustomerInfo()
        Else
            Query = MakeQueryCustomerInfo(argCriteria, index)
        End If

        Dim Command As New SqlCommand(Query, Connect)
        ' If(gInboundID, "") sends an empty string in place of Nothing, so the parameter always
        ' carries a value when the command runs.
        Command.Parameters.AddWithValue("@InboundID", If(gInboundID, ""))
        Dim DataAdapter As New SqlDataAdapter(Command)
        Me.Cursor = Cursors.WaitCursor
        Connect.Open()
        ' On the first run oTableCustomerInfo is Nothing and is skipped. Later it is the very
        ' table Fill targets by name, so emptying it first makes Fill replace the rows instead of
        ' appending a second copy after them.
        If IsNothing(oTableCustomerInfo) = False Then
            oTableCustomerInfo.Clear()
        End If
        DataAdapter.Fill(dsCustomerInfo, "BillOfLadingList")
        Connect.Close()
        ' Tables(0) is the BillOfLadingList table just filled, since no other code shown here adds
        ' a table to dsCustomerInfo.
        oTableCustomerInfo = dsCustomerInfo.Tables(0)
        Me.Cursor = Cursors.Default

        Return
L0:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    '===================================================
    Private Function MakeQueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo L0
        Dim Query As String
        Query = " select * from inbound "
        Query = Query & " WHERE (BLib_ID = @InboundID) "
        Query = Query & "  "
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            Return MakeQueryBillOfLading("", 1) & argCriteria
        End If

        Return Query
L0:
        MsgBox(msgErr(Me, Err.Description))
        Return Query
    End Function

    Private Sub QueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0

        Dim Connect As New SqlConnection(strconnDG)
        Dim ds As New DataSet
        Dim Query As String
        If IsNothing(argCriteria) Then
            Query = MakeQueryBillOfLading()
        Else
            Query = MakeQueryBillOfLading(argCriteria, index)
        End If

        Dim Command As New SqlCommand(Query, Connect)
        Command.Parameters.AddWithValue("@InboundID", If(gInboundID, ""))
        Dim DataAdapter As New SqlDataAdapter(Command)
        Me.Cursor = Cursors.WaitCursor
        Connect.Open()
        ' This is the table filled by the previous call, and Fill writes into it again by name, so
        ' clearing it keeps a refresh from doubling the bill rows.
        If IsNothing(oTableBillOfLading) = False Then
            oTableBillOfLading.Clear()
        End If
        DataAdapter.Fill(dsBillOfLading, "BillOfLadingList")
        Connect.Close()
        oTableBillOfLading = dsBillOfLading.Tables(0)
        Me.Cursor = Cursors.Default

        Return
L0:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    '==========================================
    Private Function MakeQueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo L0

        Dim Query As String
        Query = " select * from containerrepair "
        Query = Query & "WHERE (inboundid = @InboundID) "
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            Return Query & argCriteria
        End If

        Return Query

L0:
        MsgBox(msgErr(Me, Err.Description))
        Return Query
    End Function

    ''' <summary>
    ''' Fills dsCargoInfo and oTableCargoInfo with the cargo rows for gInboundID. The two reports
    ''' read different column layouts from this one table: PrintRpt reads sokien, sokg, sokhoi,
    ''' ContainerNo and Containertype, and PrintRpt_tigia reads the numbered sokien1..9, sokg1..9,
    ''' sokhoi1..9, containerno1..9 and seal1..9 columns.
    ''' </summary>
    Private Sub QueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)

        On Error GoTo L0

        Dim Connect As New SqlConnection(strconnDG)
        Dim ds As New DataSet

        Dim Query As String
        If IsNothing(argCriteria) Then
            Query = MakeQueryCargo()
        Else
            Query = MakeQueryCargo(argCriteria, index)

        End If

        Dim Command As New SqlCommand(Query, Connect)
        Command.Parameters.AddWithValue("@InboundID", If(gInboundID, ""))
        Dim DataAdapter As New SqlDataAdapter(Command)
        Me.Cursor = Cursors.WaitCursor
        Connect.Open()
        ' Clearing the previous result before Fill keeps the cargo totals in PrintRpt from
        ' counting the same rows twice after a refresh.
        If IsNothing(oTableCargoInfo) = False Then
            oTableCargoInfo.Clear()
        End If
        DataAdapter.Fill(dsCargoInfo, "BillOfLadingList")
        Connect.Close()
        oTableCargoInfo = dsCargoInfo.Tables(0)
        Me.Cursor = Cursors.Default
        Return
L0:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    '==========================================
    Private Sub QueryRemark(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0

        Dim Connect As New SqlConnection(strconnDG)
        Dim ds As New DataSet
        Dim Query As String

        Query = "SELECT * "
        Query = Query & "FROM inbound "
        Query = Query & "WHERE BLiB_id = @InboundID And Continued=1"

        Dim Command As New SqlCommand(Query, Connect)
        Command.Parameters.AddWithValue("@InboundID", If(gInboundID, ""))
        Dim DataAdapter As New SqlDataAdapter(Command)
        Me.Cursor = Cursors.WaitCursor
        Connect.Open()
        If IsNothing(oTableremarks) = False Then
            oTableremarks.Clear()
        End If
        DataAdapter.Fill(ds, "remarks")
        Connect.Close()
        oTableremarks = ds.Tables(0)
        Me.Cursor = Cursors.Default
        Return
L0:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    '==========================================
    Sub QueryCountContainer()
        Try
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    '============================================================
    Function CheckLCLCargo() As Boolean
        Try

            Dim SQL As String
            SQL = "select Top 1 Container_No "
            SQL = SQL & " From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            SQL = SQL & " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID)"
            ' Vessel, VoyAge and gBillNoInBound go into the text as quoted literals with single
            ' quotes doubled, so a value such as AB'C is sent as 'AB''C' and stays one literal.
            SQL = SQL & " Where Vessel='" & Replace(Vessel, "'", "''") & "' And VoyAge='" & Replace(VoyAge, "'", "''") & "' And CargoIB.Continued=1 And BLIB_NO <>'" & Replace(gBillNoInBound, "'", "''") & "'"
            SQL = SQL & " And Container_No In "
            SQL = SQL & "(Select Container_No From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            SQL = SQL & " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID) Where BLIB_NO='" & Replace(gBillNoInBound, "'", "''") & "' And CargoIB.continued=1) "

            SQL = SQL & " And (select count(*) from (Freight_Charge_IB LEFT JOIN BillOfLadingIB On Freight_Charge_IB.BLIB_ID=BillOfLadingIB.BLIB_ID) Where BLIB_No='" & Replace(gBillNoInBound, "'", "''") & "')=0"
            Dim oTable As New DataTable
            oTable = ReadTable(SQL)
            ' No row means either that no container is shared with another bill of the voyage or
            ' that this bill already has freight charges. Both give False.
            If oTable.Rows.Count = 0 Then
                CheckLCLCargo = False
                Exit Function
            Else
                CheckLCLCargo = True
            End If

        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", 48)
            Exit Function
        End Try

    End Function
    '============================================================
    Public Sub PrintRpt()
        Try
            ' These form fields are what Button1_Click writes into soa. Resetting them at the
            ' start means a run that fails before the capture step leaves these values, not the
            ' previous bill's. amountdebit, amountcredit, chiho and total are String fields, so
            ' the 0 is stored as "0".
            sochungtu = ""
            ngay = ""
            customerid = "{00000000-0000-0000-0000-000000000000}"
            amountdebit = 0
            amountcredit = 0
            chiho = 0
            total = 0

            ' An error inside one of these routines is reported by that routine's own handler and
            ' does not stop PrintRpt. The blocks below then work with whatever the affected table
            ' holds.
            QueryBillOfLading()
            QueryCargo()
            QueryCustomerInfo()

            QueryRemark()
            Dim CountItem As Integer
            Dim CountBill As Integer

            CountBill = IIf(oTableCargoInfo.Rows.Count - 1 > 16, 16, oTableCargoInfo.Rows.Count - 1)
            CountItem = oTableCargoInfo.Rows.Count - 1 - CountBill
            Dim rpt As New ReportDocument
            Dim strReportName As String

            strReportName = "ReportJobProfit"
            Dim strReportPath As String
            ' The report file is expected beside the executable, e.g. C:\App\ReportJobProfit.rpt
            ' when Application.StartupPath is C:\App. If it is missing, the user is shown the full
            ' path and the method returns before the viewer gets anything.
            strReportPath = Application.StartupPath & "\" & strReportName & ".rpt"

            If Not System.IO.File.Exists(strReportPath) Then
                DisplayMessage(True, "Không có file Report:" & Chr(13) & Chr(10) & strReportPath, "", 48)
                Exit Sub
            End If
            rpt.Load(strReportPath)

            Dim textFrom As TextObject
            textFrom = rpt.ReportDefinition.ReportObjects.Item("BL_NO")
            textFrom.Text = gBillNoInBound
            Dim textngay As TextObject
            textngay = rpt.ReportDefinition.ReportObjects.Item("txtngay")
            ' Getdate is converted with CDate and cut to its date part, and ToString then prints a
            ' midnight time. Replace removes that time only where the culture renders it as
            ' 12:00:00 AM; a culture that prints 00:00:00 keeps it in the text.
            textngay.Text = "Date :  " & CDate(Getdate).Date.ToString.Replace("12:00:00 AM", "")

            ' Only the first customer row is used, and Shipper and Notify print just the text
            ' before their first carriage return. Split on an empty value returns one empty
            ' element, so index 0 exists even when the column is blank.
            If oTableCustomerInfo.Rows.Count > 0 Then
                Dim txtshipper_1 As TextObject
                Dim Shipper() As String
                txtshipper_1 = rpt.ReportDefinition.ReportObjects.Item("shipper_1")
                Shipper = Split(oTableCustomerInfo.Rows(0)("shipper").ToString, Chr(13), -1)
                txtshipper_1.Text = Shipper(0)
                'consignee
                Dim txtConsignee_1 As TextObject
                Dim Consignee As String
                Dim Consignee1() As String
                Dim i As Integer
                Dim j As Integer
                txtConsignee_1 = rpt.ReportDefinition.ReportObjects.Item("Consignee_1")
                Consignee1 = Split(oTableCustomerInfo.Rows(0)("Consignee").ToString, Chr(13), -1)
                ' Each carriage-return line of Consignee is kept, with its line feed replaced by
                ' two spaces, and padded from its own length up to Width \ 10. That adds Width \
                ' 10 - length + 1 spaces, and the length still counts the line feed. For Width
                ' 3000 and a 40-character line that is 300 - 40 + 1 = 261 spaces, while a line
                ' longer than the bound gets none. Consignee starts as Nothing, which string
                ' concatenation treats as empty.
                For i = 0 To Consignee1.Length - 1
                    Consignee += Consignee1(i).Replace(Chr(10), "  ")
                    For j = Consignee1(i).Length To (txtConsignee_1.Width \ 10)
                        Consignee += " "
                    Next
                Next
                txtConsignee_1.Text = Consignee
                'notify_1
                Dim txtnotify_1 As TextObject
                Dim Notifys(), Notify As String
                txtnotify_1 = rpt.ReportDefinition.ReportObjects.Item("notify_1")
                Notifys = Split(oTableCustomerInfo.Rows(0)("notify").ToString, Chr(13), -1)
                txtnotify_1.Text = Notifys(0)


            End If

            ' txtPOL and txtPOD are declared outside the bill block because the remarks step
            ' further down appends ETD and ETA to their text. They are assigned only when the bill
            ' table has a row.
            Dim txtPOL As TextObject
            Dim txtPOD As TextObject
            If oTableBillOfLading.Rows.Count > 0 Then
                Dim txtref As TextObject
                txtref = rpt.ReportDefinition.ReportObjects.Item("REF")
                txtref.Text = oTableBillOfLading.Rows(0)("REF").ToString
                Dim txtmbl As TextObject
                txtmbl = rpt.ReportDefinition.ReportObjects.Item("txtmbl")
                txtmbl.Text = oTableBillOfLading.Rows(0)("mbl").ToString
                Dim txthbl As TextObject
                txthbl = rpt.ReportDefinition.ReportObjects.Item("txthbl")
                txthbl.Text = oTableBillOfLading.Rows(0)("hbl").ToString
                ' chkHBL decides only whether txthbl prints: its text is set from hbl whether or
                ' not the box is checked, and the unchecked case suppresses the object.
                If oTableBillOfLading.Rows(0)("hbl").ToString.Trim <> "" Then
                    txthbl.Text = oTableBillOfLading.Rows(0)("hbl").ToString
                End If
                If chkHBL.Checked = False Then
                    rpt.ReportDefinition.ReportObjects.Item("txthbl").ObjectFormat.EnableSuppress = True
                Else
                    rpt.ReportDefinition.ReportObjects.Item("txthbl").ObjectFormat.EnableSuppress = False
                End If


                Dim OceanVessel As TextObject
                OceanVessel = rpt.ReportDefinition.ReportObjects.Item("OceanVessel")
                ' Vessel and voyage share one object, joined by two spaces, e.g. ALPHA and 012
                ' print as ALPHA  012.
                OceanVessel.Text = oTableBillOfLading.Rows(0)("Vessel").ToString & "  " & oTableBillOfLading.Rows(0)("VoyAge").ToString
                txtPOL = rpt.ReportDefinition.ReportObjects.Item("POL")
                txtPOL.Text = oTableBillOfLading.Rows(0)("POL").ToString
                txtPOD = rpt.ReportDefinition.ReportObjects.Item("POD")
                txtPOD.Text = oTableBillOfLading.Rows(0)("POD").ToString
                Dim txtDel As TextObject
                txtDel = rpt.ReportDefinition.ReportObjects.Item("DEL")
                txtDel.Text = oTableBillOfLading.Rows(0)("DEL").ToString

                Dim txtdest As TextObject
                txtdest = rpt.ReportDefinition.ReportObjects.Item("DEST")
                txtdest.Text = oTableBillOfLading.Rows(0)("DEST").ToString

                Dim txticdPort As TextObject
                txticdPort = rpt.ReportDefinition.ReportObjects.Item("txticdPort")
                txticdPort.Text = oTableBillOfLading.Rows(0)("importCY").ToString

                Dim txtrefno As TextObject
                txtrefno = rpt.ReportDefinition.ReportObjects.Item("txtrefno")
                txtrefno.Text = oTableBillOfLading.Rows(0)("NODEBIT").ToString

                Dim TXTBLtYPE As TextObject
                TXTBLtYPE = rpt.ReportDefinition.ReportObjects.Item("TXTBLtYPE")
                TXTBLtYPE.Text = oTableBillOfLading.Rows(0)("BL_TYPE").ToString
                ' txtsale and txtchargeable are typed as Object, so Text is set late-bound. A
                ' missing report object or missing column raises an exception that the empty Catch
                ' drops, and the rest of the report still fills. The sale code prints inside
                ' parentheses, e.g. ( Sale : S01).
                Try
                    Dim txtsale As Object = rpt.ReportDefinition.ReportObjects.Item("txtsale")
                    txtsale.Text = "( Sale : " & oTableBillOfLading.Rows(0)("salecode").ToString & ")"
                Catch ex As Exception

                End Try
                Try
                    Dim txtchargeable As Object = rpt.ReportDefinition.ReportObjects.Item("txtchargeable")
                    txtchargeable.Text = oTableBillOfLading.Rows(0)("kgavailable").ToString
                Catch ex As Exception

                End Try
                'string Description
                Dim strdescription, Description() As String
                ' The pieces in Description drive the padding loop below, which is why
                ' strdescription can be emptied and reused as the output buffer once the split is
                ' done.
                strdescription = oTableBillOfLading.Rows(0)("DESCRIPTION").ToString
                Description = Split(strdescription, Chr(13), -1)


                QueryCountContainer()

                Dim txtDescription As TextObject
                strdescription = ""
                txtDescription = rpt.ReportDefinition.ReportObjects.Item("Description")
                ' When chkAttachDescription is checked, the main Description object is blanked,
                ' because strdescription was just emptied, and the padded text goes into
                ' Description1 instead. When it is unchecked, the text goes into Description and
                ' Description1 keeps its design-time text. The padding width below comes from
                ' whichever object was chosen.
                If chkAttachDescription.Checked = True Then
                    txtDescription.Text = strdescription
                    strdescription = ""
                    txtDescription = rpt.ReportDefinition.ReportObjects.Item("Description1")
                End If
                ' Each line gets five spaces per step from its length up to Width \ 50, i.e. 5 *
                ' (Width \ 50 - length + 1) spaces. With Width 5000 and a 30-character line: 100 -
                ' 30 + 1 = 71 steps, or 355 spaces. Unlike the consignee loop, line feeds stay in
                ' the text.
                For i As Integer = 0 To Description.Length - 1
                    strdescription += Description(i)
                    For j As Integer = Description(i).Length To (txtDescription.Width \ 50)
                        strdescription += "     "
                    Next
                Next

                txtDescription.Text = strdescription

            End If


            'thanh tien
            If oTableCargoInfo.Rows.Count > 0 Then
                ' ContainerList starts as Nothing and gains one "ContainerNo / Containertype; "
                ' entry per row, e.g. two rows give ABCU1234567 / 40HC; XYZU7654321 / 20GP; with
                ' the separator kept at the end. A row that raises while being read is skipped by
                ' its Try.
                Dim Containertype As String
                Containertype = ""
                Dim ContainerList As String

                Dim sokg As Double
                Dim sokien As Double
                Dim sokhoi As Double
                Dim i As Integer
                sokien = 0
                sokg = 0
                sokhoi = 0

                ' The totals run over every cargo row. A cell that CDbl cannot parse, including an
                ' empty one, adds nothing to that running total, and later rows add from there.
                For i = 0 To oTableCargoInfo.Rows.Count - 1
                    Try
                        sokien = sokien + CDbl(oTableCargoInfo.Rows(i)("sokien").ToString)
                    Catch ex As Exception
                    End Try
                    Try
                        sokg = sokg + CDbl(oTableCargoInfo.Rows(i)("sokg").ToString)
                    Catch ex As Exception
                    End Try
                    Try
                        sokhoi = sokhoi + CDbl(oTableCargoInfo.Rows(i)("sokhoi").ToString)
                    Catch ex As Exception
                    End Try
                    Try
                        ContainerList = ContainerList & oTableCargoInfo.Rows(i)("ContainerNo").ToString() & " / " & oTableCargoInfo.Rows(i)("Containertype").ToString & "; "
                    Catch ex As Exception

                    End Try
                Next
                ' Pieces print with Double.ToString, while weight and volume go through
                ' FormatNumber with three decimals, so a weight of 1234.5 shows as 1,234.500 under
                ' a culture that groups with commas.
                Dim txtamount As TextObject
                txtamount = rpt.ReportDefinition.ReportObjects.Item("txtamount")
                txtamount.Text = sokien.ToString
                Dim txtsokg As TextObject
                txtsokg = rpt.ReportDefinition.ReportObjects.Item("Gross")
                txtsokg.Text = FormatNumber(sokg.ToString, 3)
                Dim txtsokhoi As TextObject
                txtsokhoi = rpt.ReportDefinition.ReportObjects.Item("CBM")
                txtsokhoi.Text = FormatNumber(sokhoi.ToString, 3)

                '=============================
                Dim txtKind As TextObject
                txtKind = rpt.ReportDefinition.ReportObjects.Item("Container")
                txtKind.Text = ContainerList

            End If

            ' ETD and ETA come from the first remarks row and are appended to the POL and POD text
            ' set in the bill block, e.g. HCM becomes HCM - ETD : followed by the converted date.
            ' CDate raises on an empty or unreadable value, and that exception ends PrintRpt
            ' through the outer Catch.
            If oTableremarks.Rows.Count > 0 Then
                Dim txtArival As TextObject
                txtArival = rpt.ReportDefinition.ReportObjects.Item("Arrival")
                txtPOL.Text &= " - ETD : " & CDate(oTableremarks.Rows(0)("sailingdate").ToString)

                Dim txtngaynhanlenh As TextObject
                txtngaynhanlenh = rpt.ReportDefinition.ReportObjects.Item("txtngaynhanlenh")
                txtPOD.Text &= " - ETA : " & CDate(oTableremarks.Rows(0)("ETA").ToString)

                Dim txtbooking As TextObject
                txtbooking = rpt.ReportDefinition.ReportObjects.Item("Payment")
                txtbooking.Text = oTableremarks.Rows(0)("CY_CFS_ITEM").ToString
            End If

            Dim txtphi As Object = rpt.ReportDefinition.ReportObjects.Item("txtphi")
            'lấy doanh thu và chi phí.
            Dim ds As New DataSet

            Dim Sql As String
            Dim dscal As New DataSet
            Dim dscex As New DataSet
            ' Income is the sum of pricenotaxvnd over the inboundfreight rows for gInboundID whose
            ' debitcredit is Debit. The left joins to customer and charge add columns without
            ' dropping any inboundfreight row. gInboundID is embedded with quotes doubled.
            Sql = "select * from inboundfreight left join customer on inboundfreight.customerid=customer.customer_id left join charge on inboundfreight.itemid=charge.charge_id where inboundid='" & Replace(gInboundID, "'", "''") & "' and debitcredit='Debit'"

            Dim i1 As Integer


            dscal = ReadDataSet(Sql)
            Dim sumar As Double
            sumar = 0
            If dscal.Tables(0).Rows.Count > 0 Then
                For i1 = 0 To dscal.Tables(0).Rows.Count - 1
                    ' Adding the cell's string to a Double makes Visual Basic convert the string
                    ' to a number. An empty pricenotaxvnd cannot be converted and raises, which
                    ' ends in the outer Catch.
                    sumar = sumar + dscal.Tables(0).Rows(i1)("pricenotaxvnd").ToString

                Next
            End If

            Dim sqlexp As String

            ' Same query as the income one except that it keeps the Credit rows. Their
            ' pricenotaxvnd values become the expense.
            sqlexp = "select * from inboundfreight left join customer on inboundfreight.customerid=customer.customer_id left join charge on inboundfreight.itemid=charge.charge_id where inboundid='" & Replace(gInboundID, "'", "''") & "' and debitcredit='Credit'"

            Dim j1 As Integer

            dscex = ReadDataSet(sqlexp)

            ' sumexp starts at 0, the default for a Double local, so a job with no credit rows
            ' prints an expense of 0.
            Dim sumexp As Double

            If dscex.Tables(0).Rows.Count > 0 Then

                For j1 = 0 To dscex.Tables(0).Rows.Count - 1
                    sumexp = sumexp + dscex.Tables(0).Rows(j1)("pricenotaxvnd").ToString
                Next
            End If


            Dim txtincome As Object = rpt.ReportDefinition.ReportObjects.Item("txtincome")
            ' A digits argument of -1 makes FormatNumber use the regional default number of
            ' decimal places, and the expense and profit lines below use the same setting.
            txtincome.text = FormatNumber(sumar, -1)

            Dim txtexpense As Object = rpt.ReportDefinition.ReportObjects.Item("txtexpense")
            txtexpense.text = FormatNumber(sumexp, -1)

            Dim profit As Double
            ' Profit is income minus expense: debits of 1,200,000 and 300,000 against credits of
            ' 900,000 give 1,500,000 - 900,000 = 600,000, and a larger expense gives a negative
            ' profit.
            profit = sumar - sumexp
            Dim txtprofit As Object = rpt.ReportDefinition.ReportObjects.Item("txtprofit")
            txtprofit.text = FormatNumber(profit, -1)

            ' ngay, sochungtu and customerid are captured here for Button1_Click. sochungtu takes
            ' NODEBIT and falls back to ref when NODEBIT is empty. If the bill table has no row,
            ' the Try drops the error and sochungtu stays empty from the reset.
            ngay = Getdate.Date.ToShortDateString
            Try
                sochungtu = oTableBillOfLading.Rows(0)("NODEBIT").ToString
                If sochungtu = "" Then sochungtu = oTableBillOfLading.Rows(0)("ref").ToString
            Catch
            End Try
            ' Button1_Click stores this value wrapped in braces.
            customerid = gInboundCusID

            ' Day, month and year come from the date picker on frmInBoundRemarks, not from
            ' Getdate, so they can differ from the date line printed at the top.
            Dim oDate As Date = frmInBoundRemarks.dtpPrintdate.Value
            Dim txtDate As TextObject
            txtDate = rpt.ReportDefinition.ReportObjects.Item("Day")
            txtDate.Text = oDate.Day
            Dim txtmonth As TextObject
            txtmonth = rpt.ReportDefinition.ReportObjects.Item("Month")
            txtmonth.Text = oDate.Month
            Dim txtyear As TextObject
            txtyear = rpt.ReportDefinition.ReportObjects.Item("Year")
            txtyear.Text = oDate.Year
            ' ShowReport receives the viewer and the report before margins and orientation are
            ' changed. The refresh calls at the end of the method come after those changes.
            ShowReport(Me.CrystalReportViewer1, rpt)
            If flag = 1 Then
                Dim margins As CrystalDecisions.Shared.PageMargins = rpt.PrintOptions.PageMargins
                With margins
                    .topMargin = gTopM
                    .bottomMargin = gBottomM
                    .leftMargin = gLeftM
                    .rightMargin = gRightM
                End With
                rpt.PrintOptions.ApplyPageMargins(margins)
            End If
            ' Orientation follows the Portrait menu item on frmMain: when it is checked the report
            ' prints portrait, otherwise landscape.
            If frmMain.mnuReportOrientationPortrait.Checked = True Then

                rpt.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait


            Else
                rpt.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
            End If


            rpt.Refresh()
            CrystalReportViewer1.Refresh()

            CrystalReportViewer1.Show()
        Catch ex As Exception
            ' The form is closed before the message box is shown.
            Me.Close()
            MsgBox(msgErr(Me, Err.Description))
        End Try
    End Sub
    'Tỉ giá
    Public Sub PrintRpt_tigia()
        On Error GoTo L0

        QueryBillOfLading()
        QueryCargo()
        QueryCustomerInfo()

        QueryRemark()
        Dim CountItem As Integer
        Dim CountBill As Integer

        CountBill = IIf(oTableCargoInfo.Rows.Count - 1 > 16, 16, oTableCargoInfo.Rows.Count - 1)
        CountItem = oTableCargoInfo.Rows.Count - 1 - CountBill
        Dim rpt As New ReportDocument
        Dim strReportName As String

        strReportName = "ReportDebit"
        Dim strReportPath As String
        strReportPath = Application.StartupPath & "\" & strReportName & ".rpt"

        If Not System.IO.File.Exists(strReportPath) Then
            DisplayMessage(True, "Không có file Report:" & Chr(13) & Chr(10) & strReportPath, "", 48)
            Exit Sub
        End If
        rpt.Load(strReportPath)

        Dim textFrom As TextObject
        textFrom = rpt.ReportDefinition.ReportObjects.Item("BL_NO")
        textFrom.Text = gBillNoInBound
        Dim textngay As TextObject
        textngay = rpt.ReportDefinition.ReportObjects.Item("txtngay")
        textngay.Text = "Date :  " & CDate(Getdate).Date.ToString.Replace("12:00:00 AM", "")

        If oTableCustomerInfo.Rows.Count > 0 Then
            Dim txtshipper_1 As TextObject
            Dim Shipper() As String
            txtshipper_1 = rpt.ReportDefinition.ReportObjects.Item("shipper_1")
            Shipper = Split(oTableCustomerInfo.Rows(0)("shipper").ToString, Chr(13), -1)
            txtshipper_1.Text = Shipper(0)
            'consignee
            Dim txtConsignee_1 As TextObject
            txtConsignee_1 = rpt.ReportDefinition.ReportObjects.Item("Consignee_1")
            ' The consignee slot shows the current text of cboCusDebitIn on frmOutbound, not the
            ' Consignee column.
            txtConsignee_1.Text = frmOutbound.cboCusDebitIn.Text

            'notify_1
            Dim txtnotify_1 As TextObject
            Dim Notifys(), Notify As String
            txtnotify_1 = rpt.ReportDefinition.ReportObjects.Item("notify_1")
            Notifys = Split(oTableCustomerInfo.Rows(0)("notify").ToString, Chr(13), -1)
            txtnotify_1.Text = Notifys(0)


        End If

        If oTableBillOfLading.Rows.Count > 0 Then
            Dim txtref As TextObject
            txtref = rpt.ReportDefinition.ReportObjects.Item("REF")
            txtref.Text = oTableBillOfLading.Rows(0)("REF").ToString
            Dim txtmbl As TextObject
            txtmbl = rpt.ReportDefinition.ReportObjects.Item("txtmbl")
            ' txthbl shows hblhawb when that column is not blank and mblmawb otherwise. PrintRpt
            ' reads mbl and hbl for the same objects instead.
            txtmbl.Text = oTableBillOfLading.Rows(0)("mblcarrier").ToString
            Dim txthbl As TextObject
            txthbl = rpt.ReportDefinition.ReportObjects.Item("txthbl")
            txthbl.Text = oTableBillOfLading.Rows(0)("mblmawb").ToString
            If oTableBillOfLading.Rows(0)("hblhawb").ToString.Trim <> "" Then
                txthbl.Text = oTableBillOfLading.Rows(0)("hblhawb").ToString
            End If
            If chkHBL.Checked = False Then
                rpt.ReportDefinition.ReportObjects.Item("txthbl").ObjectFormat.EnableSuppress = True
            Else
                rpt.ReportDefinition.ReportObjects.Item("txthbl").ObjectFormat.EnableSuppress = False
            End If


            Dim OceanVessel As TextObject
            OceanVessel = rpt.ReportDefinition.ReportObjects.Item("OceanVessel")
            OceanVessel.Text = oTableBillOfLading.Rows(0)("Vessel").ToString & "  " & oTableBillOfLading.Rows(0)("VoyAge").ToString
            Dim txtPOL As TextObject
            txtPOL = rpt.ReportDefinition.ReportObjects.Item("POL")
            txtPOL.Text = oTableBillOfLading.Rows(0)("POL").ToString
            Dim txtPOD As TextObject
            txtPOD = rpt.ReportDefinition.ReportObjects.Item("POD")
            txtPOD.Text = oTableBillOfLading.Rows(0)("POD").ToString
            Dim txtDel As TextObject
            txtDel = rpt.ReportDefinition.ReportObjects.Item("DEL")
            txtDel.Text = oTableBillOfLading.Rows(0)("DEL").ToString

            Dim txtdest As TextObject
            txtdest = rpt.ReportDefinition.ReportObjects.Item("DEST")
            txtdest.Text = oTableBillOfLading.Rows(0)("DEST").ToString

            Dim txticdPort As TextObject
            txticdPort = rpt.ReportDefinition.ReportObjects.Item("txticdPort")
            txticdPort.Text = oTableBillOfLading.Rows(0)("importCY").ToString

            Dim txtrefno As TextObject
            txtrefno = rpt.ReportDefinition.ReportObjects.Item("txtrefno")
            txtrefno.Text = oTableBillOfLading.Rows(0)("NODEBIT").ToString

            Dim TXTBLtYPE As TextObject
            TXTBLtYPE = rpt.ReportDefinition.ReportObjects.Item("TXTBLtYPE")
            TXTBLtYPE.Text = oTableBillOfLading.Rows(0)("BL_TYPE").ToString
            'string Description
            Dim strdescription, Description() As String
            strdescription = oTableBillOfLading.Rows(0)("DESCRIPTION").ToString
            Description = Split(strdescription, Chr(13), -1)


            QueryCountContainer()

            Dim txtDescription As TextObject
            strdescription = ""
            txtDescription = rpt.ReportDefinition.ReportObjects.Item("Description")
            If chkAttachDescription.Checked = True Then
                txtDescription.Text = strdescription
                strdescription = ""
                txtDescription = rpt.ReportDefinition.ReportObjects.Item("Description1")
            End If
            For i As Integer = 0 To Description.Length - 1
                strdescription += Description(i)
                For j As Integer = Description(i).Length To (txtDescription.Width \ 50)
                    strdescription += "     "
                Next
            Next

            txtDescription.Text = strdescription

        End If



        ' Pieces, weight and volume are summed over the numbered columns 1 to 9 of the first cargo
        ' row only. Blank cells are skipped, but a non-blank cell that CDbl cannot parse jumps to
        ' L0. For sokien1 = 10, sokien2 = 5 and the rest blank, the report shows No. Of Pkgs : 15.
        If oTableCargoInfo.Rows.Count > 0 Then
            'So kien
            Dim ContainerNo As String = ""
            Dim sogrosswtnhap As Double = 0
            Dim sogrosswtxuat As Double = 0
            Dim sogrosswtcont As Double = 0
            Dim sokien1 As Double = 0
            Dim sokg As Double = 0
            Dim sokhoi As Double = 0

            For i As Integer = 1 To 9

                If oTableCargoInfo.Rows(0)("sokien" & i).ToString <> "" Then
                    sokien1 += CDbl(oTableCargoInfo.Rows(0)("sokien" & i).ToString)
                End If
                If oTableCargoInfo.Rows(0)("sokg" & i).ToString <> "" Then
                    sokg += CDbl(oTableCargoInfo.Rows(0)("sokg" & i).ToString)
                End If
                If oTableCargoInfo.Rows(0)("sokhoi" & i).ToString <> "" Then
                    sokhoi += CDbl(oTableCargoInfo.Rows(0)("sokhoi" & i).ToString)
                End If

            Next

            Dim txtamount As TextObject
            txtamount = rpt.ReportDefinition.ReportObjects.Item("txtamount")
            txtamount.Text = "No. Of Pkgs : " & sokien1.ToString
            Dim txtsokg As TextObject
            txtsokg = rpt.ReportDefinition.ReportObjects.Item("Gross")
            txtsokg.Text = "Gross Weight : " & sokg.ToString

            Dim txtsokhoi As TextObject
            txtsokhoi = rpt.ReportDefinition.ReportObjects.Item("CBM")
            txtsokhoi.Text = "Meas : " & sokhoi.ToString
            '=============================
            'ContainerNo1
            ContainerNo = oTableCargoInfo.Rows(0)("containerno1").ToString & " " & oTableCargoInfo.Rows(0)("seal1").ToString & " " & oTableCargoInfo.Rows(0)("containerno2").ToString & " " & oTableCargoInfo.Rows(0)("seal2").ToString & " " & oTableCargoInfo.Rows(0)("containerno3").ToString & " " & oTableCargoInfo.Rows(0)("seal3").ToString & " " & oTableCargoInfo.Rows(0)("containerno4").ToString & " " & oTableCargoInfo.Rows(0)("seal4").ToString & " " & oTableCargoInfo.Rows(0)("containerno5").ToString & " " & oTableCargoInfo.Rows(0)("seal5").ToString & " " & oTableCargoInfo.Rows(0)("containerno6").ToString & " " & oTableCargoInfo.Rows(0)("seal6").ToString & " " & oTableCargoInfo.Rows(0)("containerno7").ToString & " " & oTableCargoInfo.Rows(0)("seal7").ToString & " " & oTableCargoInfo.Rows(0)("containerno8").ToString & " " & oTableCargoInfo.Rows(0)("seal8").ToString & " " & oTableCargoInfo.Rows(0)("containerno9").ToString & " " & oTableCargoInfo.Rows(0)("seal9").ToString

            Dim txtKind As TextObject
            txtKind = rpt.ReportDefinition.ReportObjects.Item("Container")
            txtKind.Text = ContainerNo

        End If

        If oTableremarks.Rows.Count > 0 Then
            Dim txtArival As TextObject
            txtArival = rpt.ReportDefinition.ReportObjects.Item("Arrival")
            ' Arrival shows ETA converted by CDate and back to text. txtngaynhanlenh shows the day
            ' after ETA with the text " affer 08h30" appended.
            txtArival.Text = CDate(oTableremarks.Rows(0)("ETA").ToString)

            Dim txtngaynhanlenh As TextObject
            txtngaynhanlenh = rpt.ReportDefinition.ReportObjects.Item("txtngaynhanlenh")
            txtngaynhanlenh.Text = CDate(oTableremarks.Rows(0)("ETA").ToString).AddDays(1) & " affer 08h30"

            Dim txtbooking As TextObject
            txtbooking = rpt.ReportDefinition.ReportObjects.Item("Payment")
            txtbooking.Text = oTableremarks.Rows(0)("CY_CFS_ITEM").ToString
        End If

        'Item
        Dim txtphi As Object = rpt.ReportDefinition.ReportObjects.Item("txtphi")
        'lấy doanh thu và chi phí.
        Dim ds As New DataSet

        Dim SQL As String
        ' The charge slots come from the outbound row whose blob_id equals gOutboundID, not from
        ' the inbound tables read above. The id is embedded with quotes doubled.
        SQL = " select * from outbound  where blob_id='" & Replace(gOutboundID, "'", "''") & "' "
        ds = ReadDataSet(SQL)
        Dim tongthanhtienVND, thanhtienUSD, thanhtienkhac As Double
        tongthanhtienVND = 0
        thanhtienUSD = 0
        thanhtienkhac = 0
        Dim loaitiennhap As String = ""
        ' khacVND adds up the other-currency slots in VND; manyCur is set when they are in more
        ' than one currency.
        Dim khacVND As Double = 0
        Dim manyCur As Boolean = False
        Dim ds1 As New DataSet
        Dim a As Integer
        a = 1
        ' The ten slot blocks below differ only in the slot number. A slot prints only when its
        ' quantity is not blank and its CustomerIDDebit equals gOutboundCusID, so charges for
        ' another customer on the same outbound row are left out of this note.
        If ds.Tables(0).Rows.Count > 0 Then
            If ds.Tables(0).Rows(0)("quantityDebit1").ToString <> "" And ds.Tables(0).Rows(0)("CustomerIDDebit1").ToString = gOutboundCusID Then
                Dim txtitem As Object
                txtitem = rpt.ReportDefinition.ReportObjects.Item("txtitem" & a)
                txtitem.Text = ds.Tables(0).Rows(0)("itemsDebit1").ToString
                ' The slot's item text is matched with LIKE against the charge column. When any
                ' row contains it, the charge_code of the first returned row replaces the item
                ' text; otherwise the item text stays. The item is embedded with quotes doubled.
                SQL = " select * from charge where charge like  N'%" & Replace(ds.Tables(0).Rows(0)("itemsDebit1").ToString, "'", "''") & "%' "
                ds1 = ReadDataSet(SQL)
                If ds1.Tables(0).Rows.Count > 0 Then
                    txtitem.Text = ds1.Tables(0).Rows(0)("charge_code").ToString
                Else
                    txtitem.Text = ds.Tables(0).Rows(0)("itemsDebit1").ToString

                End If
                'cur
                Dim txtcur As Object
                txtcur = rpt.ReportDefinition.ReportObjects.Item("txtcur" & a)
                txtcur.Text = ds.Tables(0).Rows(0)("currencyDebit1").ToString

                Dim txtunit As Object
                txtunit = rpt.ReportDefinition.ReportObjects.Item("txtunit" & a)
                txtunit.Text = ds.Tables(0).Rows(0)("container_typeDebit1").ToString
                'quantity
                Dim txtquantiy As Object
                txtquantiy = rpt.ReportDefinition.ReportObjects.Item("txtquantity" & a)
                txtquantiy.Text = FormatNumber(ds.Tables(0).Rows(0)("QuantityDebit1").ToString, 2)
                'unitprice
                Dim txtunitprice As Object
                txtunitprice = rpt.ReportDefinition.ReportObjects.Item("txtUnitprice" & a)
                txtunitprice.Text = FormatNumber(ds.Tables(0).Rows(0)("UnitpriceDebit1").ToString, 2)
                'thanhtien
                Dim txtTHANHTIEN As Object
                txtTHANHTIEN = rpt.ReportDefinition.ReportObjects.Item("txtprice" & a)
                txtTHANHTIEN.Text = FormatNumber(ds.Tables(0).Rows(0)("pricetruocthueDebit1").ToString, 2)
                'theo vnd
                Dim txtVND As Object
                txtVND = rpt.ReportDefinition.ReportObjects.Item("txtpricevnd" & a)
                ' The VND column is the pre-tax price times tigia for the slot's currency at
                ' sailingdate, rounded to two decimals by FormatNumber: a price of 100 at a rate
                ' of 25,000 shows 2,500,000.00.
                txtVND.Text = FormatNumber(CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit1").ToString) * tigia(ds.Tables(0).Rows(0)("CurrencyDebit1").ToString, ds.Tables(0).Rows(0)("sailingdate").ToString), 2)
                'tinh tong tien
                If ds.Tables(0).Rows(0)("currencyDebit1").ToString = "USD" Then
                    thanhtienUSD = thanhtienUSD + CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit1").ToString)
                Else
                    If ds.Tables(0).Rows(0)("currencyDebit1").ToString = "VND" Then
                        tongthanhtienVND = tongthanhtienVND + CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit1").ToString)
                    Else
                        ' manyCur turns True as soon as a slot's other currency differs from the
                        ' one recorded before it. The first other-currency slot only records its
                        ' code.
                        If loaitiennhap <> "" And loaitiennhap <> ds.Tables(0).Rows(0)("currencyDebit1").ToString Then manyCur = True
                        thanhtienkhac = thanhtienkhac + CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit1").ToString)
                        khacVND = khacVND + CDbl(txtVND.Text)
                        ' loaitiennhap ends as the code of the last qualifying slot whose currency
                        ' is neither USD nor VND. That one code labels the whole thanhtienkhac sum
                        ' and picks its rate further down, unless the slots are in more than one
                        ' such currency: the sum is then khacVND, labelled VND.
                        loaitiennhap = ds.Tables(0).Rows(0)("currencyDebit1").ToString
                    End If
                End If
                'tang so item
                a = a + 1
            End If

            ' Slot 2 runs the same steps with the Debit2 columns. Its line number is 2 only if
            ' slot 1 printed, otherwise 1.
            If ds.Tables(0).Rows(0)("quantityDebit2").ToString <> "" And ds.Tables(0).Rows(0)("CustomerIDDebit2").ToString = gOutboundCusID Then
                Dim txtitem As Object
                txtitem = rpt.ReportDefinition.ReportObjects.Item("txtitem" & a)
                txtitem.Text = ds.Tables(0).Rows(0)("itemsDebit2").ToString
                SQL = " select * from charge where charge like  N'%" & Replace(ds.Tables(0).Rows(0)("itemsDebit2").ToString, "'", "''") & "%' "
                ds1 = ReadDataSet(SQL)
                If ds1.Tables(0).Rows.Count > 0 Then
                    txtitem.Text = ds1.Tables(0).Rows(0)("charge_code").ToString
                Else
                    txtitem.Text = ds.Tables(0).Rows(0)("itemsDebit2").ToString
                End If
                'cur
                Dim txtcur As Object
                txtcur = rpt.ReportDefinition.ReportObjects.Item("txtcur" & a)
                txtcur.Text = ds.Tables(0).Rows(0)("currencyDebit2").ToString

                Dim txtunit As Object
                txtunit = rpt.ReportDefinition.ReportObjects.Item("txtunit" & a)
                txtunit.Text = ds.Tables(0).Rows(0)("container_typeDebit2").ToString
                'quantity
                Dim txtquantiy As Object
                txtquantiy = rpt.ReportDefinition.ReportObjects.Item("txtquantity" & a)
                txtquantiy.Text = FormatNumber(ds.Tables(0).Rows(0)("QuantityDebit2").ToString, 2)
                'unitprice
                Dim txtunitprice As Object
                txtunitprice = rpt.ReportDefinition.ReportObjects.Item("txtUnitprice" & a)
                txtunitprice.Text = FormatNumber(ds.Tables(0).Rows(0)("UnitpriceDebit2").ToString, 2)
                'thanhtien
                Dim txtTHANHTIEN As Object
                txtTHANHTIEN = rpt.ReportDefinition.ReportObjects.Item("txtprice" & a)
                txtTHANHTIEN.Text = FormatNumber(ds.Tables(0).Rows(0)("pricetruocthueDebit2").ToString, 2)
                'theo vnd
                Dim txtVND As Object
                txtVND = rpt.ReportDefinition.ReportObjects.Item("txtpricevnd" & a)
                txtVND.Text = FormatNumber(CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit2").ToString) * tigia(ds.Tables(0).Rows(0)("CurrencyDebit2").ToString, ds.Tables(0).Rows(0)("sailingdate").ToString), 2)
                'tinh tong tien
                If ds.Tables(0).Rows(0)("currencyDebit2").ToString = "USD" Then
                    thanhtienUSD = thanhtienUSD + CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit2").ToString)
                Else
                    If ds.Tables(0).Rows(0)("currencyDebit2").ToString = "VND" Then
                        tongthanhtienVND = tongthanhtienVND + CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit2").ToString)
                    Else
                        If loaitiennhap <> "" And loaitiennhap <> ds.Tables(0).Rows(0)("currencyDebit2").ToString Then manyCur = True
                        thanhtienkhac = thanhtienkhac + CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit2").ToString)
                        khacVND = khacVND + CDbl(txtVND.Text)
                        loaitiennhap = ds.Tables(0).Rows(0)("currencyDebit2").ToString
                    End If

                End If
                'tang so item
                a = a + 1
            End If
            If ds.Tables(0).Rows(0)("quantityDebit3").ToString <> "" And ds.Tables(0).Rows(0)("CustomerIDDebit3").ToString = gOutboundCusID Then
                Dim txtitem As Object
                txtitem = rpt.ReportDefinition.ReportObjects.Item("txtitem" & a)
                txtitem.Text = ds.Tables(0).Rows(0)("itemsDebit3").ToString
                SQL = " select * from charge where charge like  N'%" & Replace(ds.Tables(0).Rows(0)("itemsDebit3").ToString, "'", "''") & "%' "
                ds1 = ReadDataSet(SQL)
                If ds1.Tables(0).Rows.Count > 0 Then
                    txtitem.Text = ds1.Tables(0).Rows(0)("charge_code").ToString
                Else
                    txtitem.Text = ds.Tables(0).Rows(0)("itemsDebit3").ToString
                End If
                'cur
                Dim txtcur As Object
                txtcur = rpt.ReportDefinition.ReportObjects.Item("txtcur" & a)
                txtcur.Text = ds.Tables(0).Rows(0)("currencyDebit3").ToString

                Dim txtunit As Object
                txtunit = rpt.ReportDefinition.ReportObjects.Item("txtunit" & a)
                txtunit.Text = ds.Tables(0).Rows(0)("container_typeDebit3").ToString
                'quantity
                Dim txtquantiy As Object
                txtquantiy = rpt.ReportDefinition.ReportObjects.Item("txtquantity" & a)
                txtquantiy.Text = FormatNumber(ds.Tables(0).Rows(0)("QuantityDebit3").ToString, 2)
                'unitprice
                Dim txtunitprice As Object
                txtunitprice = rpt.ReportDefinition.ReportObjects.Item("txtUnitprice" & a)
                txtunitprice.Text = FormatNumber(ds.Tables(0).Rows(0)("UnitpriceDebit3").ToString, 2)
                'thanhtien
                Dim txtTHANHTIEN As Object
                txtTHANHTIEN = rpt.ReportDefinition.ReportObjects.Item("txtprice" & a)
                txtTHANHTIEN.Text = FormatNumber(ds.Tables(0).Rows(0)("pricetruocthueDebit3").ToString, 2)
                'theo vnd
                Dim txtVND As Object
                txtVND = rpt.ReportDefinition.ReportObjects.Item("txtpricevnd" & a)
                txtVND.Text = FormatNumber(CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit3").ToString) * tigia(ds.Tables(0).Rows(0)("CurrencyDebit3").ToString, ds.Tables(0).Rows(0)("sailingdate").ToString), 2)
                'tinh tong tien
                If ds.Tables(0).Rows(0)("currencyDebit3").ToString = "USD" Then
                    thanhtienUSD = thanhtienUSD + CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit3").ToString)
                Else
                    If ds.Tables(0).Rows(0)("currencyDebit3").ToString = "VND" Then
                        tongthanhtienVND = tongthanhtienVND + CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit3").ToString)
                    Else
                        If loaitiennhap <> "" And loaitiennhap <> ds.Tables(0).Rows(0)("currencyDebit3").ToString Then manyCur = True
                        thanhtienkhac = thanhtienkhac + CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit3").ToString)
                        khacVND = khacVND + CDbl(txtVND.Text)
                        loaitiennhap = ds.Tables(0).Rows(0)("currencyDebit3").ToString
                    End If

                End If
                'tang so item
                a = a + 1
            End If
            If ds.Tables(0).Rows(0)("quantityDebit4").ToString <> "" And ds.Tables(0).Rows(0)("CustomerIDDebit4").ToString = gOutboundCusID Then
                Dim txtitem As Object
                txtitem = rpt.ReportDefinition.ReportObjects.Item("txtitem" & a)
                txtitem.Text = ds.Tables(0).Rows(0)("itemsDebit4").ToString
                SQL = " select * from charge where charge like  N'%" & Replace(ds.Tables(0).Rows(0)("itemsDebit4").ToString, "'", "''") & "%' "
                ds1 = ReadDataSet(SQL)
                If ds1.Tables(0).Rows.Count > 0 Then
                    txtitem.Text = ds1.Tables(0).Rows(0)("charge_code").ToString
                Else
                    txtitem.Text = ds.Tables(0).Rows(0)("itemsDebit4").ToString
                End If
                'cur
                Dim txtcur As Object
                txtcur = rpt.ReportDefinition.ReportObjects.Item("txtcur" & a)
                txtcur.Text = ds.Tables(0).Rows(0)("currencyDebit4").ToString

                Dim txtunit As Object
                txtunit = rpt.ReportDefinition.ReportObjects.Item("txtunit" & a)
                txtunit.Text = ds.Tables(0).Rows(0)("container_typeDebit4").ToString
                'quantity
                Dim txtquantiy As Object
                txtquantiy = rpt.ReportDefinition.ReportObjects.Item("txtquantity" & a)
                txtquantiy.Text = FormatNumber(ds.Tables(0).Rows(0)("QuantityDebit4").ToString, 2)
                'unitprice
                Dim txtunitprice As Object
                txtunitprice = rpt.ReportDefinition.ReportObjects.Item("txtUnitprice" & a)
                txtunitprice.Text = FormatNumber(ds.Tables(0).Rows(0)("UnitpriceDebit4").ToString, 2)
                'thanhtien
                Dim txtTHANHTIEN As Object
                txtTHANHTIEN = rpt.ReportDefinition.ReportObjects.Item("txtprice" & a)
                txtTHANHTIEN.Text = FormatNumber(ds.Tables(0).Rows(0)("pricetruocthueDebit4").ToString, 2)
                'theo vnd
                Dim txtVND As Object
                txtVND = rpt.ReportDefinition.ReportObjects.Item("txtpricevnd" & a)
                txtVND.Text = FormatNumber(CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit4").ToString) * tigia(ds.Tables(0).Rows(0)("CurrencyDebit4").ToString, ds.Tables(0).Rows(0)("sailingdate").ToString), 2)
                'tinh tong tien
                If ds.Tables(0).Rows(0)("currencyDebit4").ToString = "USD" Then
                    thanhtienUSD = thanhtienUSD + CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit4").ToString)
                Else
                    If ds.Tables(0).Rows(0)("currencyDebit4").ToString = "VND" Then
                        tongthanhtienVND = tongthanhtienVND + CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit4").ToString)
                    Else
                        If loaitiennhap <> "" And loaitiennhap <> ds.Tables(0).Rows(0)("currencyDebit4").ToString Then manyCur = True
                        thanhtienkhac = thanhtienkhac + CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit4").ToString)
                        khacVND = khacVND + CDbl(txtVND.Text)
                        loaitiennhap = ds.Tables(0).Rows(0)("currencyDebit4").ToString
                    End If

                End If
                'tang so item
                a = a + 1
            End If
            If ds.Tables(0).Rows(0)("quantityDebit5").ToString <> "" And ds.Tables(0).Rows(0)("CustomerIDDebit5").ToString = gOutboundCusID Then
                Dim txtitem As Object
                txtitem = rpt.ReportDefinition.ReportObjects.Item("txtitem" & a)
                txtitem.Text = ds.Tables(0).Rows(0)("itemsDebit5").ToString
                SQL = " select * from charge where charge like  N'%" & Replace(ds.Tables(0).Rows(0)("itemsDebit5").ToString, "'", "''") & "%' "
                ds1 = ReadDataSet(SQL)
                If ds1.Tables(0).Rows.Count > 0 Then
                    txtitem.Text = ds1.Tables(0).Rows(0)("charge_code").ToString
                Else
                    txtitem.Text = ds.Tables(0).Rows(0)("itemsDebit5").ToString
                End If
                'cur
                Dim txtcur As Object
                txtcur = rpt.ReportDefinition.ReportObjects.Item("txtcur" & a)
                txtcur.Text = ds.Tables(0).Rows(0)("currencyDebit5").ToString

                Dim txtunit As Object
                txtunit = rpt.ReportDefinition.ReportObjects.Item("txtunit" & a)
                txtunit.Text = ds.Tables(0).Rows(0)("container_typeDebit5").ToString
                'quantity
                Dim txtquantiy As Object
                txtquantiy = rpt.ReportDefinition.ReportObjects.Item("txtquantity" & a)
                txtquantiy.Text = FormatNumber(ds.Tables(0).Rows(0)("QuantityDebit5").ToString, 2)
                'unitprice
                Dim txtunitprice As Object
                txtunitprice = rpt.ReportDefinition.ReportObjects.Item("txtUnitprice" & a)
                txtunitprice.Text = FormatNumber(ds.Tables(0).Rows(0)("UnitpriceDebit5").ToString, 2)
                'thanhtien
                Dim txtTHANHTIEN As Object
                txtTHANHTIEN = rpt.ReportDefinition.ReportObjects.Item("txtprice" & a)
                txtTHANHTIEN.Text = FormatNumber(ds.Tables(0).Rows(0)("pricetruocthueDebit5").ToString, 2)
                'theo vnd
                Dim txtVND As Object
                txtVND = rpt.ReportDefinition.ReportObjects.Item("txtpricevnd" & a)
                txtVND.Text = FormatNumber(CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit5").ToString) * tigia(ds.Tables(0).Rows(0)("CurrencyDebit5").ToString, ds.Tables(0).Rows(0)("sailingdate").ToString), 2)
                'tinh tong tien
                If ds.Tables(0).Rows(0)("currencyDebit5").ToString = "USD" Then
                    thanhtienUSD = thanhtienUSD + CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit5").ToString)
                Else
                    If ds.Tables(0).Rows(0)("currencyDebit5").ToString = "VND" Then
                        tongthanhtienVND = tongthanhtienVND + CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit5").ToString)
                    Else
                        If loaitiennhap <> "" And loaitiennhap <> ds.Tables(0).Rows(0)("currencyDebit5").ToString Then manyCur = True
                        thanhtienkhac = thanhtienkhac + CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit5").ToString)
                        khacVND = khacVND + CDbl(txtVND.Text)
                        loaitiennhap = ds.Tables(0).Rows(0)("currencyDebit5").ToString
                    End If

                End If
                'tang so item
                a = a + 1
            End If
            If ds.Tables(0).Rows(0)("quantityDebit6").ToString <> "" And ds.Tables(0).Rows(0)("CustomerIDDebit6").ToString = gOutboundCusID Then
                Dim txtitem As Object
                txtitem = rpt.ReportDefinition.ReportObjects.Item("txtitem" & a)
                txtitem.Text = ds.Tables(0).Rows(0)("itemsDebit6").ToString
                SQL = " select * from charge where charge like  N'%" & Replace(ds.Tables(0).Rows(0)("itemsDebit6").ToString, "'", "''") & "%' "
                ds1 = ReadDataSet(SQL)
                If ds1.Tables(0).Rows.Count > 0 Then
                    txtitem.Text = ds1.Tables(0).Rows(0)("charge_code").ToString
                Else
                    txtitem.Text = ds.Tables(0).Rows(0)("itemsDebit6").ToString
                End If
                'cur
                Dim txtcur As Object
                txtcur = rpt.ReportDefinition.ReportObjects.Item("txtcur" & a)
                txtcur.Text = ds.Tables(0).Rows(0)("currencyDebit6").ToString

                Dim txtunit As Object
                txtunit = rpt.ReportDefinition.ReportObjects.Item("txtunit" & a)
                txtunit.Text = ds.Tables(0).Rows(0)("container_typeDebit6").ToString
                'quantity
                Dim txtquantiy As Object
                txtquantiy = rpt.ReportDefinition.ReportObjects.Item("txtquantity" & a)
                txtquantiy.Text = FormatNumber(ds.Tables(0).Rows(0)("QuantityDebit6").ToString, 2)
                'unitprice
                Dim txtunitprice As Object
                txtunitprice = rpt.ReportDefinition.ReportObjects.Item("txtUnitprice" & a)
                txtunitprice.Text = FormatNumber(ds.Tables(0).Rows(0)("UnitpriceDebit6").ToString, 2)
                'thanhtien
                Dim txtTHANHTIEN As Object
                txtTHANHTIEN = rpt.ReportDefinition.ReportObjects.Item("txtprice" & a)
                txtTHANHTIEN.Text = FormatNumber(ds.Tables(0).Rows(0)("pricetruocthueDebit6").ToString, 2)
                'theo vnd
                Dim txtVND As Object
                txtVND = rpt.ReportDefinition.ReportObjects.Item("txtpricevnd" & a)
                txtVND.Text = FormatNumber(CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit6").ToString) * tigia(ds.Tables(0).Rows(0)("CurrencyDebit6").ToString, ds.Tables(0).Rows(0)("sailingdate").ToString), 2)
                'tinh tong tien
                If ds.Tables(0).Rows(0)("currencyDebit6").ToString = "USD" Then
                    thanhtienUSD = thanhtienUSD + CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit6").ToString)
                Else
                    If ds.Tables(0).Rows(0)("currencyDebit6").ToString = "VND" Then
                        tongthanhtienVND = tongthanhtienVND + CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit6").ToString)
                    Else
                        If loaitiennhap <> "" And loaitiennhap <> ds.Tables(0).Rows(0)("currencyDebit6").ToString Then manyCur = True
                        thanhtienkhac = thanhtienkhac + CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit6").ToString)
                        khacVND = khacVND + CDbl(txtVND.Text)
                        loaitiennhap = ds.Tables(0).Rows(0)("currencyDebit6").ToString
                    End If

                End If
                'tang so item
                a = a + 1
            End If
            If ds.Tables(0).Rows(0)("quantityDebit7").ToString <> "" And ds.Tables(0).Rows(0)("CustomerIDDebit7").ToString = gOutboundCusID Then
                Dim txtitem As Object
                txtitem = rpt.ReportDefinition.ReportObjects.Item("txtitem" & a)
                txtitem.Text = ds.Tables(0).Rows(0)("itemsDebit7").ToString
                SQL = " select * from charge where charge like  N'%" & Replace(ds.Tables(0).Rows(0)("itemsDebit7").ToString, "'", "''") & "%' "
                ds1 = ReadDataSet(SQL)
                If ds1.Tables(0).Rows.Count > 0 Then
                    txtitem.Text = ds1.Tables(0).Rows(0)("charge_code").ToString
                Else
                    txtitem.Text = ds.Tables(0).Rows(0)("itemsDebit7").ToString
                End If
                'cur
                Dim txtcur As Object
                txtcur = rpt.ReportDefinition.ReportObjects.Item("txtcur" & a)
                txtcur.Text = ds.Tables(0).Rows(0)("currencyDebit7").ToString

                Dim txtunit As Object
                txtunit = rpt.ReportDefinition.ReportObjects.Item("txtunit" & a)
                txtunit.Text = ds.Tables(0).Rows(0)("container_typeDebit7").ToString
                'quantity
                Dim txtquantiy As Object
                txtquantiy = rpt.ReportDefinition.ReportObjects.Item("txtquantity" & a)
                txtquantiy.Text = FormatNumber(ds.Tables(0).Rows(0)("QuantityDebit7").ToString, 2)
                'unitprice
                Dim txtunitprice As Object
                txtunitprice = rpt.ReportDefinition.ReportObjects.Item("txtUnitprice" & a)
                txtunitprice.Text = FormatNumber(ds.Tables(0).Rows(0)("UnitpriceDebit7").ToString, 2)
                'thanhtien
                Dim txtTHANHTIEN As Object
                txtTHANHTIEN = rpt.ReportDefinition.ReportObjects.Item("txtprice" & a)
                txtTHANHTIEN.Text = FormatNumber(ds.Tables(0).Rows(0)("pricetruocthueDebit7").ToString, 2)
                'theo vnd
                Dim txtVND As Object
                txtVND = rpt.ReportDefinition.ReportObjects.Item("txtpricevnd" & a)
                txtVND.Text = FormatNumber(CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit7").ToString) * tigia(ds.Tables(0).Rows(0)("CurrencyDebit7").ToString, ds.Tables(0).Rows(0)("sailingdate").ToString), 2)
                'tinh tong tien
                If ds.Tables(0).Rows(0)("currencyDebit7").ToString = "USD" Then
                    thanhtienUSD = thanhtienUSD + CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit7").ToString)
                Else
                    If ds.Tables(0).Rows(0)("currencyDebit7").ToString = "VND" Then
                        tongthanhtienVND = tongthanhtienVND + CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit7").ToString)
                    Else
                        If loaitiennhap <> "" And loaitiennhap <> ds.Tables(0).Rows(0)("currencyDebit7").ToString Then manyCur = True
                        thanhtienkhac = thanhtienkhac + CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit7").ToString)
                        khacVND = khacVND + CDbl(txtVND.Text)
                        loaitiennhap = ds.Tables(0).Rows(0)("currencyDebit7").ToString
                    End If

                End If
                'tang so item
                a = a + 1
            End If
            If ds.Tables(0).Rows(0)("quantityDebit8").ToString <> "" And ds.Tables(0).Rows(0)("CustomerIDDebit8").ToString = gOutboundCusID Then
                Dim txtitem As Object
                txtitem = rpt.ReportDefinition.ReportObjects.Item("txtitem" & a)
                txtitem.Text = ds.Tables(0).Rows(0)("itemsDebit8").ToString
                SQL = " select * from charge where charge like  N'%" & Replace(ds.Tables(0).Rows(0)("itemsDebit8").ToString, "'", "''") & "%' "
                ds1 = ReadDataSet(SQL)
                If ds1.Tables(0).Rows.Count > 0 Then
                    txtitem.Text = ds1.Tables(0).Rows(0)("charge_code").ToString
                Else
                    txtitem.Text = ds.Tables(0).Rows(0)("itemsDebit8").ToString
                End If
                'cur
                Dim txtcur As Object
                txtcur = rpt.ReportDefinition.ReportObjects.Item("txtcur" & a)
                txtcur.Text = ds.Tables(0).Rows(0)("currencyDebit8").ToString

                Dim txtunit As Object
                txtunit = rpt.ReportDefinition.ReportObjects.Item("txtunit" & a)
                txtunit.Text = ds.Tables(0).Rows(0)("container_typeDebit8").ToString
                'quantity
                Dim txtquantiy As Object
                txtquantiy = rpt.ReportDefinition.ReportObjects.Item("txtquantity" & a)
                txtquantiy.Text = FormatNumber(ds.Tables(0).Rows(0)("QuantityDebit8").ToString, 2)
                'unitprice
                Dim txtunitprice As Object
                txtunitprice = rpt.ReportDefinition.ReportObjects.Item("txtUnitprice" & a)
                txtunitprice.Text = FormatNumber(ds.Tables(0).Rows(0)("UnitpriceDebit8").ToString, 2)
                'thanhtien
                Dim txtTHANHTIEN As Object
                txtTHANHTIEN = rpt.ReportDefinition.ReportObjects.Item("txtprice" & a)
                txtTHANHTIEN.Text = FormatNumber(ds.Tables(0).Rows(0)("pricetruocthueDebit8").ToString, 2)
                'theo vnd
                Dim txtVND As Object
                txtVND = rpt.ReportDefinition.ReportObjects.Item("txtpricevnd" & a)
                txtVND.Text = FormatNumber(CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit8").ToString) * tigia(ds.Tables(0).Rows(0)("CurrencyDebit8").ToString, ds.Tables(0).Rows(0)("sailingdate").ToString), 2)
                'tinh tong tien
                If ds.Tables(0).Rows(0)("currencyDebit8").ToString = "USD" Then
                    thanhtienUSD = thanhtienUSD + CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit8").ToString)
                Else
                    If ds.Tables(0).Rows(0)("currencyDebit8").ToString = "VND" Then
                        tongthanhtienVND = tongthanhtienVND + CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit8").ToString)
                    Else
                        If loaitiennhap <> "" And loaitiennhap <> ds.Tables(0).Rows(0)("currencyDebit8").ToString Then manyCur = True
                        thanhtienkhac = thanhtienkhac + CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit8").ToString)
                        khacVND = khacVND + CDbl(txtVND.Text)
                        loaitiennhap = ds.Tables(0).Rows(0)("currencyDebit8").ToString
                    End If

                End If
                'tang so item
                a = a + 1
            End If
            If ds.Tables(0).Rows(0)("quantityDebit9").ToString <> "" And ds.Tables(0).Rows(0)("CustomerIDDebit9").ToString = gOutboundCusID Then
                Dim txtitem As Object
                txtitem = rpt.ReportDefinition.ReportObjects.Item("txtitem" & a)
                txtitem.Text = ds.Tables(0).Rows(0)("itemsDebit9").ToString
                SQL = " select * from charge where charge like  N'%" & Replace(ds.Tables(0).Rows(0)("itemsDebit9").ToString, "'", "''") & "%' "
                ds1 = ReadDataSet(SQL)
                If ds1.Tables(0).Rows.Count > 0 Then
                    txtitem.Text = ds1.Tables(0).Rows(0)("charge_code").ToString
                Else
                    txtitem.Text = ds.Tables(0).Rows(0)("itemsDebit9").ToString
                End If
                'cur
                Dim txtcur As Object
                txtcur = rpt.ReportDefinition.ReportObjects.Item("txtcur" & a)
                txtcur.Text = ds.Tables(0).Rows(0)("currencyDebit9").ToString

                Dim txtunit As Object
                txtunit = rpt.ReportDefinition.ReportObjects.Item("txtunit" & a)
                txtunit.Text = ds.Tables(0).Rows(0)("container_typeDebit9").ToString
                'quantity
                Dim txtquantiy As Object
                txtquantiy = rpt.ReportDefinition.ReportObjects.Item("txtquantity" & a)
                txtquantiy.Text = FormatNumber(ds.Tables(0).Rows(0)("QuantityDebit9").ToString, 2)
                'unitprice
                Dim txtunitprice As Object
                txtunitprice = rpt.ReportDefinition.ReportObjects.Item("txtUnitprice" & a)
                txtunitprice.Text = FormatNumber(ds.Tables(0).Rows(0)("UnitpriceDebit9").ToString, 2)
                'thanhtien
                Dim txtTHANHTIEN As Object
                txtTHANHTIEN = rpt.ReportDefinition.ReportObjects.Item("txtprice" & a)
                txtTHANHTIEN.Text = FormatNumber(ds.Tables(0).Rows(0)("pricetruocthueDebit9").ToString, 2)
                'theo vnd
                Dim txtVND As Object
                txtVND = rpt.ReportDefinition.ReportObjects.Item("txtpricevnd" & a)
                txtVND.Text = FormatNumber(CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit9").ToString) * tigia(ds.Tables(0).Rows(0)("CurrencyDebit9").ToString, ds.Tables(0).Rows(0)("sailingdate").ToString), 2)
                'tinh tong tien
                If ds.Tables(0).Rows(0)("currencyDebit9").ToString = "USD" Then
                    thanhtienUSD = thanhtienUSD + CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit9").ToString)
                Else
                    If ds.Tables(0).Rows(0)("currencyDebit9").ToString = "VND" Then
                        tongthanhtienVND = tongthanhtienVND + CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit9").ToString)
                    Else
                        If loaitiennhap <> "" And loaitiennhap <> ds.Tables(0).Rows(0)("currencyDebit9").ToString Then manyCur = True
                        thanhtienkhac = thanhtienkhac + CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit9").ToString)
                        khacVND = khacVND + CDbl(txtVND.Text)
                        loaitiennhap = ds.Tables(0).Rows(0)("currencyDebit9").ToString
                    End If

                End If
                'tang so item
                a = a + 1
            End If
            ' Slot 10 is the last slot read. The report needs numbered objects up to the count of
            ' slots that actually qualify.
            If ds.Tables(0).Rows(0)("quantityDebit10").ToString <> "" And ds.Tables(0).Rows(0)("CustomerIDDebit10").ToString = gOutboundCusID Then
                Dim txtitem As Object
                txtitem = rpt.ReportDefinition.ReportObjects.Item("txtitem" & a)
                txtitem.Text = ds.Tables(0).Rows(0)("itemsDebit10").ToString
                SQL = " select * from charge where charge like  N'%" & Replace(ds.Tables(0).Rows(0)("itemsDebit10").ToString, "'", "''") & "%' "
                ds1 = ReadDataSet(SQL)
                If ds1.Tables(0).Rows.Count > 0 Then
                    txtitem.Text = ds1.Tables(0).Rows(0)("charge_code").ToString
                Else
                    txtitem.Text = ds.Tables(0).Rows(0)("itemsDebit10").ToString
                End If
                'cur
                Dim txtcur As Object
                txtcur = rpt.ReportDefinition.ReportObjects.Item("txtcur" & a)
                txtcur.Text = ds.Tables(0).Rows(0)("currencyDebit10").ToString

                Dim txtunit As Object
                txtunit = rpt.ReportDefinition.ReportObjects.Item("txtunit" & a)
                txtunit.Text = ds.Tables(0).Rows(0)("container_typeDebit10").ToString
                'quantity
                Dim txtquantiy As Object
                txtquantiy = rpt.ReportDefinition.ReportObjects.Item("txtquantity" & a)
                txtquantiy.Text = FormatNumber(ds.Tables(0).Rows(0)("QuantityDebit10").ToString, 2)
                'unitprice
                Dim txtunitprice As Object
                txtunitprice = rpt.ReportDefinition.ReportObjects.Item("txtUnitprice" & a)
                txtunitprice.Text = FormatNumber(ds.Tables(0).Rows(0)("UnitpriceDebit10").ToString, 2)
                'thanhtien
                Dim txtTHANHTIEN As Object
                txtTHANHTIEN = rpt.ReportDefinition.ReportObjects.Item("txtprice" & a)
                txtTHANHTIEN.Text = FormatNumber(ds.Tables(0).Rows(0)("pricetruocthueDebit10").ToString, 2)
                'theo vnd
                Dim txtVND As Object
                txtVND = rpt.ReportDefinition.ReportObjects.Item("txtpricevnd" & a)
                txtVND.Text = FormatNumber(CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit10").ToString) * tigia(ds.Tables(0).Rows(0)("CurrencyDebit10").ToString, ds.Tables(0).Rows(0)("sailingdate").ToString), 2)
                'tinh tong tien
                If ds.Tables(0).Rows(0)("currencyDebit10").ToString = "USD" Then
                    thanhtienUSD = thanhtienUSD + CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit10").ToString)
                Else
                    If ds.Tables(0).Rows(0)("currencyDebit10").ToString = "VND" Then
                        tongthanhtienVND = tongthanhtienVND + CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit10").ToString)
                    Else
                        If loaitiennhap <> "" And loaitiennhap <> ds.Tables(0).Rows(0)("currencyDebit10").ToString Then manyCur = True
                        thanhtienkhac = thanhtienkhac + CDbl(ds.Tables(0).Rows(0)("pricetruocthueDebit10").ToString)
                        khacVND = khacVND + CDbl(txtVND.Text)
                        loaitiennhap = ds.Tables(0).Rows(0)("currencyDebit10").ToString
                    End If
                End If
                'tang so item
                a = a + 1
            End If
        End If
        ' Amounts in different other currencies are not added together: their total is then the
        ' sum of their VND amounts, labelled VND.
        If manyCur Then
            ' Example: 100 in one other currency shown as 2,600,000.00 VND and 50 in a second
            ' shown as 1,600,000.00 VND set manyCur, so thanhtienkhac becomes 4,200,000 and prints
            ' after the label VND.
            thanhtienkhac = khacVND
            loaitiennhap = "VND"
        End If

        Dim txtsayusd, txtsayVND As TextObject
        txtsayusd = rpt.ReportDefinition.ReportObjects.Item("txtsayusd")
        txtsayVND = rpt.ReportDefinition.ReportObjects.Item("txtsayVND")
        Dim totalUSDVND As Object = rpt.ReportDefinition.ReportObjects.Item("totalUSDVND")
        ' Prints the three sums in their own currencies. The third label is loaitiennhap, which
        ' stays empty when no other-currency slot printed, e.g. Total Amount:   VND 1,000,000.00
        ' USD 100.00   0.00.
        totalUSDVND.Text = "Total Amount:   VND " & FormatNumber(tongthanhtienVND, 2) & "  USD " & FormatNumber(thanhtienUSD, 2) & "  " & loaitiennhap & " " & FormatNumber(thanhtienkhac, 2)
        Dim totalUSDVND1 As Object = rpt.ReportDefinition.ReportObjects.Item("totalUSDVND1")
        ' Converts the USD sum and the third sum with tigia at the sailingdate of the first
        ' outbound row, read again here. If the outbound query returned no row, this line raises
        ' and L0 closes the form.
        totalUSDVND1.Text = "Sub Total:   VND " & FormatNumber(tongthanhtienVND, 2) & "  VND " & FormatNumber(thanhtienUSD * tigia("USD", ds.Tables(0).Rows(0)("sailingdate").ToString), 2) & "  VND " & FormatNumber(thanhtienkhac * tigia(loaitiennhap, ds.Tables(0).Rows(0)("sailingdate").ToString), 2)

        Dim tongcong As Double
        ' tongcong is the VND sum plus the USD sum times the USD rate plus the third sum times the
        ' rate for loaitiennhap. With VND 1,000,000, USD 100 at a rate of 25,000 and no
        ' other-currency slot: 1,000,000 + 2,500,000 + 0 = 3,500,000, printed with no decimals as
        ' 3,500,000.
        tongcong = tongthanhtienVND + (thanhtienUSD * tigia("USD", ds.Tables(0).Rows(0)("sailingdate").ToString) + thanhtienkhac * tigia(loaitiennhap, ds.Tables(0).Rows(0)("sailingdate").ToString))
        Dim txttongcong As TextObject
        txttongcong = rpt.ReportDefinition.ReportObjects.Item("tongcong")
        txttongcong.Text = FormatNumber(tongcong, 0).ToString
        ' txtsayusd gets tongcong passed through Convert.VNumberToWord with the label VND. That
        ' Convert belongs to the project, since the framework's Convert class has no such method.
        txtsayusd.text = Convert.VNumberToWord(tongcong, "VND")
        'ngay
        Dim strReceipt() As String
        ' txtphi's own design-time text is re-laid out: each carriage-return line loses its line
        ' feeds and is padded with spaces up to Width \ 10. A 20-character line in an object 2000
        ' wide gains 200 - 20 + 1 = 181 spaces.
        strReceipt = Split(txtphi.Text, Chr(13), -1)
        Dim k As Integer
        Dim strReceipt1 As String
        For k = 0 To strReceipt.Length - 1
            strReceipt1 += strReceipt(k).Replace(Chr(10), "")
            For j As Integer = strReceipt(k).Length To (txtphi.Width \ 10)
                strReceipt1 += " "
            Next
        Next
        txtphi.text = strReceipt1
        'ngay
        Dim oDate As Date = frmInBoundRemarks.dtpPrintdate.Value
        Dim txtDate As TextObject
        txtDate = rpt.ReportDefinition.ReportObjects.Item("Day")
        txtDate.Text = oDate.Day
        Dim txtmonth As TextObject
        txtmonth = rpt.ReportDefinition.ReportObjects.Item("Month")
        txtmonth.Text = oDate.Month
        Dim txtyear As TextObject
        txtyear = rpt.ReportDefinition.ReportObjects.Item("Year")
        txtyear.Text = oDate.Year
        ' Here the report goes straight into ReportSource instead of through ShowReport. Margins
        ' and orientation follow the same rules as in PrintRpt.
        Me.CrystalReportViewer1.ReportSource = rpt
        If flag = 1 Then
            Dim margins As CrystalDecisions.Shared.PageMargins = rpt.PrintOptions.PageMargins
            With margins
                .topMargin = gTopM
                .bottomMargin = gBottomM
                .leftMargin = gLeftM
                .rightMargin = gRightM
            End With
            rpt.PrintOptions.ApplyPageMargins(margins)
        End If
        If frmMain.mnuReportOrientationPortrait.Checked = True Then

            rpt.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait


        Else
            rpt.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
        End If


        rpt.Refresh()
        CrystalReportViewer1.Refresh()

        CrystalReportViewer1.Show()

        Exit Sub
' Every error in this routine ends here, including one inside a slot block. The form closes first
' and the message appears after it.
L0:
        Me.Close()
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    '======================================
    Private Sub frmRptArrival_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        chkoversea.Text = "Oversea"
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
    ''' Toggling the box rebuilds the whole report and re-runs every query, because PrintRpt is
    ''' where the target description object is chosen.
    ''' </summary>
    Private Sub chkAttachDescription_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAttachDescription.CheckedChanged
        PrintRpt()
    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub

    ''' <summary>
    ''' Refresh re-reads all tables and rebuilds the job-profit report, which also recaptures the
    ''' values Button1_Click will save.
    ''' </summary>
    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        PrintRpt()
    End Sub
    ''' <summary>
    ''' sochungtu, ngay and customerid are set by PrintRpt and read by Button1_Click. amountdebit,
    ''' amountcredit, chiho and total are set to "0" by PrintRpt's reset and not changed afterwards
    ''' in this code.
    ''' </summary>
    Dim sochungtu As String
    Dim ngay As String
    Dim customerid As String
    Dim amountdebit As String
    Dim amountcredit As String
    Dim chiho As String
    Dim total As String


    ''' <summary>
    ''' Saves an soa record for the last job printed by PrintRpt. It opens the rows matching
    ''' sochungtu and customerid through ADODB with a dynamic, optimistic cursor. When none match,
    ''' it adds a row with a new soaid from NewId; otherwise it overwrites the current, first
    ''' matching row. Running it twice for the same bill updates the existing row instead of adding
    ''' another.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim rs As New ADODB.Recordset
        Try

            Dim query As String
            ' Both values are embedded as quoted literals with single quotes doubled.
            query = " select * from soa WHERE sochungtu='" & Replace(sochungtu, "'", "''") & "' and customerid='" & Replace(customerid, "'", "''") & "'"

            ' The recordset uses strconn, while the query routines above use strconnDG.
            rs.Open(query, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
            With rs
                If rs.EOF Then
                    .AddNew()
                    .Fields("soaid").Value = NewId()
                End If
                ' The stored customerid is wrapped in braces, e.g. a value of 1234 is saved as
                ' {1234}.
                .Fields("customerid").Value = "{" & customerid & "}"
                .Fields("ngay").Value = ngay
                .Fields("sochungtu").Value = sochungtu
                .Fields("amountdebit").Value = amountdebit
                .Fields("chiho").Value = chiho
                .Fields("total").Value = total
                .Fields("iol").Value = "I"
                ' Failures are caught and reported with a message; only a successful Update
                ' shows "Complete.!(SOA)".
                .Update()
            End With


            rs.Close()
            DisplayMessage(True, "Complete.!(SOA)", "", 48)
        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description))
            ' The Close inside the Try is skipped when an earlier step raises, so the recordset is
            ' handed to CloseRecordset here.
            CloseRecordset(rs)
        End Try
    End Sub
End Class

' Builds and shows Crystal Reports for the outbound shipment whose id is held in the global
' gOutboundID: a job-profit sheet from ReportJobProfit.rpt (PrintRpt) and a debit note from
' ReportDebit.rpt (PrintRpt_tigia). Each print routine first runs the Query* loaders, which take
' SQL text from the MakeQuery* builders and fill form-level tables, and then copies values from
' row 0 of those tables into named text objects of the loaded report before handing it to
' CrystalReportViewer1. Load, Refresh and the description checkbox rebuild the report through
' PrintRpt. PrintRpt also leaves a document number, date and customer id in form fields that
' Button1_Click writes to the soa table. An error that reaches either print routine's own handler
' closes the form and then shows a message.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource

Imports VB = Microsoft.VisualBasic
Imports ADODB


Public Class frmPrintOutboundJobprofit
    ''' <summary>
    ''' Vessel and VoyAge feed only the vessel and voyage filter in CheckLCLCargo, where each one
    ''' has its single quotes doubled before it goes into the SQL text.
    ''' </summary>
    Dim Vessel As String
    Dim VoyAge As String
    ''' <summary>
    ''' After its Query* routine runs, each oTable* field points at Tables(0) of a DataSet. The ds*
    ''' sets are fields that live as long as the form, so repeated prints refill the same DataTable.
    ''' oTableremarks is the exception and gets a fresh table on every call. The print routines read
    ''' row 0 of these tables, except the cargo loop in PrintRpt, which walks every row.
    ''' </summary>
    Public oTableCustomerInfo As DataTable
    Public oTableremarks As DataTable
    Public dsCustomerInfo As New DataSet
    Public oTableBillOfLading As DataTable
    Public dsBillOfLading As New DataSet
    Public oTableCargoInfo As DataTable
    Public dsCargoInfo As New DataSet
    ''' <summary>
    ''' When flag is 1, both print routines copy the global margins gTopM, gBottomM, gLeftM and
    ''' gRightM into the report before showing it. Any other value, including the default 0, keeps
    ''' the margins stored in the .rpt file.
    ''' </summary>
    Public flag As Integer
    Private oTableCountContainerType As New DataTable
    Const strBillOfLadingSelect As String = "SELECT BillOfLadingIB.BLIB_Id as BillOfLadingId,BillOfLadingIB.BLIB_NO ,  Vessel as OCeanVessel,VoyAge,POR,REF, PoL,DEST,ICDPort, PoD, Del, DESCRIPTIONFORSHIPPER, DESCRIPTIONOFGOODS,MARKS,CY_CFS_ITEM, BL_TYPE "
    Const strCargo As String = "Select Container.CONTAINER_NO,Seal,Container.CTN_SIZE_TYPE,Amount,Kind,RECEIVEDATE,Note,Meas,MeasUnit,GROSSWEIGHT,GROSSUNIT "
    ''' <summary>
    ''' This is the column list that MakeQueryCustomerInfo starts from. The FROM and WHERE parts are
    ''' appended there, so the columns named here are the ones PrintRpt reads as shipper, Consignee
    ''' and notify.
    ''' </summary>
    Const strCustomerInfo As String = "Select Shipper,     Consignee,   Notify  "

    '-----------QueryCustomerInfo
    Private Function MakeQueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        ' Builds the customer query for the current gOutboundID, restricted to rows with
        ' Continued=1. Single quotes in the id are doubled, so an id of O'1 ends up as 'O''1'
        ' inside the literal. The ErrorHandler label sits after the Return, so it runs only when a
        ' statement raises an error, and it then returns whatever part of the text had been built.
        On Error GoTo ErrorHandler
        Dim str As String = strCustomerInfo
        str = str + " FROM outbound "
        str = str + "  "
        str = str + "  "
        str = str + "WHERE "

        Return str & " BLoB_ID= '" & Replace(gOutboundID, "'", "''") & "' And Continued=1"
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return str
    End Function
    ''' <summary>
    ''' Runs the customer query and leaves its rows in oTableCustomerInfo for PrintRpt and
    ''' PrintRpt_tigia. The connection is opened only for the Fill and closed straight after it.
    ''' Failures are caught here and never reach the caller, which then reads whatever the table
    ''' holds.
    ''' </summary>
    Private Sub QueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler
        Dim cnDatabase As New SqlConnection(strconnDG)
        Dim dadBranchs As SqlDataAdapter
        Dim cmd As SqlCommand
        Dim ds As New DataSet

        Dim strsql As String
        ' argCriteria defaults to an empty string, so the first branch runs only when a caller
        ' passes Nothing explicitly. Both branches end in the same query text.
        If IsNothing(argCriteria) Then
            strsql = MakeQueryCustomerInfo()
        Else
            strsql = MakeQueryCustomerInfo(argCriteria, index)
        End If
        cmd = New SqlCommand(strsql, cnDatabase)
        dadBranchs = New SqlDataAdapter(cmd)

        Cursor = Cursors.WaitCursor
        cnDatabase.Open()
        ' Fill adds rows to the BillOfLadingList table already held by dsCustomerInfo, and after
        ' the first call that is the same table oTableCustomerInfo points at. Clearing it first
        ' stops rows from piling up when Refresh or the checkbox rebuilds the report. Without the
        ' Clear, a second print would find the customer row twice.
        If Not IsNothing(oTableCustomerInfo) Then oTableCustomerInfo.Clear()
        dadBranchs.Fill(dsCustomerInfo, "BillOfLadingList")
        oTableCustomerInfo = dsCustomerInfo.Tables(0)
        cnDatabase.Close()
        Cursor = Cursors.Default
        Exit Sub
' On failure the connection is closed and msgErr's text is shown. The table keeps whatever it held
' at that point, which may be nothing if the Clear had already run, and the print routine goes on
' to read it.
ErrorHandler:
        If Not IsNothing(cnDatabase) Then cnDatabase.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    '----------QueryBillOfLading
    Private Function MakeQueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        ' Selects every outbound column for gOutboundID. A non-empty argCriteria is added by
        ' calling this function again with an empty criteria and appending the text after the
        ' closing parenthesis. The second call takes the plain Return, so the recursion stops
        ' after one level. The criteria must carry its own operator: " AND x=1" produces "...
        ' (BLob_ID = 'id')   AND x=1".
        On Error GoTo ErrorHandler
        Dim str As String = " select * from outbound "
        str = str & " WHERE (BLob_ID = '" & Replace(gOutboundID, "'", "''") & "') "
        str = str + "  "
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            Return MakeQueryBillOfLading("", 1) & argCriteria
        End If
        Return str
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return str
    End Function
    ''' <summary>
    ''' Loads the full outbound row into oTableBillOfLading. REF, air, mblmawb, hblhawb, mblcarrier,
    ''' the port columns, importCY, NODEBIT, BL_TYPE, salecode, kgavailable and DESCRIPTION are all
    ''' read from row 0 of this table by the print routines.
    ''' </summary>
    Private Sub QueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler
        Dim cnDatabase As New SqlConnection(strconnDG)
        Dim dadBranchs As SqlDataAdapter
        Dim cmd As SqlCommand
        Dim ds As New DataSet

        Dim strsql As String
        If IsNothing(argCriteria) Then
            strsql = MakeQueryBillOfLading()
        Else
            strsql = MakeQueryBillOfLading(argCriteria, index)
        End If
        cmd = New SqlCommand(strsql, cnDatabase)
        dadBranchs = New SqlDataAdapter(cmd)

        Cursor = Cursors.WaitCursor
        cnDatabase.Open()
        ' This Clear has the same purpose as in QueryCustomerInfo. dsBillOfLading keeps its table
        ' between calls, so clearing it first keeps one row per matching outbound record across
        ' repeated prints.
        If Not IsNothing(oTableBillOfLading) Then oTableBillOfLading.Clear()
        dadBranchs.Fill(dsBillOfLading, "BillOfLadingList")
        oTableBillOfLading = dsBillOfLading.Tables(0)
        cnDatabase.Close()
        Cursor = Cursors.Default
        Exit Sub
ErrorHandler:
        If Not IsNothing(cnDatabase) Then cnDatabase.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    '-----------Query Cargo 
    Private Function MakeQueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler
        ' Reads the containertype rows whose outboundid equals gOutboundID. Unlike
        ' MakeQueryBillOfLading, this function appends a non-empty criteria straight after the
        ' WHERE clause, which already ends in a space. For example, "AND x=1" gives
        ' "...(outboundid = 'id') AND x=1".
        Dim str As String = " select * from containertype "
        str = str & "WHERE (outboundid = '" & Replace(gOutboundID, "'", "''") & "') "
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            Return str & argCriteria
        End If
        Return str
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return str
    End Function
    ''' <summary>
    ''' Fills oTableCargoInfo with one row per containertype record for the shipment. PrintRpt
    ''' totals the sokien, sokg and sokhoi columns over all rows. PrintRpt_tigia reads only row 0
    ''' and its numbered columns sokien1..sokien9 and containerno1..containerno9.
    ''' </summary>
    Private Sub QueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler
        Dim cnDatabase As New SqlConnection(strconnDG)
        Dim dadBranchs As SqlDataAdapter
        Dim cmd As SqlCommand
        Dim ds As New DataSet

        Dim strsql As String
        If IsNothing(argCriteria) Then
            strsql = MakeQueryCargo()
        Else
            strsql = MakeQueryCargo(argCriteria, index)
        End If
        cmd = New SqlCommand(strsql, cnDatabase)
        dadBranchs = New SqlDataAdapter(cmd)

        Cursor = Cursors.WaitCursor
        cnDatabase.Open()
        If Not IsNothing(oTableCargoInfo) Then oTableCargoInfo.Clear()
        dadBranchs.Fill(dsCargoInfo, "BillOfLadingList")
        oTableCargoInfo = dsCargoInfo.Tables(0)
        cnDatabase.Close()
        Cursor = Cursors.Default
        Exit Sub
ErrorHandler:
        If Not IsNothing(cnDatabase) Then cnDatabase.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub


    ''' <summary>
    ''' Loads the same Continued=1 outbound row as QueryCustomerInfo, but with every column. It
    ''' fills a DataSet local to this call, so each run gives oTableremarks a new table and the
    ''' Clear only empties the previous one. The print routines take sailingdate, ETA and
    ''' CY_CFS_ITEM from this table.
    ''' </summary>
    Private Sub QueryRemark(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler
        Dim cnDatabase As New SqlConnection(strconnDG)
        Dim dadBranchs As SqlDataAdapter
        Dim cmd As SqlCommand
        Dim ds As New DataSet
        Dim strsql As String = "SELECT * "
        strsql = strsql + "FROM outbound "
        strsql = strsql & "WHERE BLoB_id = '" & Replace(gOutboundID, "'", "''") & "' And Continued=1"
        cmd = New SqlCommand(strsql, cnDatabase)
        dadBranchs = New SqlDataAdapter(cmd)
        Cursor = Cursors.WaitCursor
        cnDatabase.Open()
        If Not IsNothing(oTableremarks) Then oTableremarks.Clear()
        dadBranchs.Fill(ds, "remarks")
        oTableremarks = ds.Tables(0)
        cnDatabase.Close()
        Cursor = Cursors.Default
        Exit Sub
ErrorHandler:
        If Not IsNothing(cnDatabase) Then cnDatabase.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub


    Public Sub QueryCountContainer()
        Try


        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub
    ''' <summary>
    ''' Returns True when a container on the bill numbered Option_Renamed.gBillNoInBound also
    ''' appears, in Continued=1 cargo, on a different bill of the vessel and voyage held in Vessel
    ''' and VoyAge. The final subquery adds one more condition: the current bill must have no
    ''' Freight_Charge_IB rows at all, otherwise nothing is returned. TOP 1 is enough because only
    ''' the presence of a row is tested.
    ''' </summary>
    Public Function CheckLCLCargo() As Boolean
        Try
            Dim strSQL As String = "select Top 1 Container_No "
            'Kiểm tra hàng LCL khác BL# đang mở, đã in cùng vessel có trùng số cont từ bill này và bill tồn tại.
            strSQL = strSQL & " From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strSQL += " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID)"
            strSQL = strSQL & " Where Vessel='" & Replace(Vessel, "'", "''") & "' And VoyAge='" & Replace(VoyAge, "'", "''") & "' And CargoIB.Continued=1 And BLIB_NO <>'" & Replace(Option_Renamed.gBillNoInBound, "'", "''") & "'"
            strSQL = strSQL & " And Container_No In "
            strSQL = strSQL & "(Select Container_No From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strSQL += " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID) Where BLIB_NO='" & Replace(Option_Renamed.gBillNoInBound, "'", "''") & "' And CargoIB.continued=1) "
            strSQL = strSQL & " And (select count(*) from (Freight_Charge_IB LEFT JOIN BillOfLadingIB On Freight_Charge_IB.BLIB_ID=BillOfLadingIB.BLIB_ID) Where BLIB_No='" & Replace(Option_Renamed.gBillNoInBound, "'", "''") & "')=0"

            Dim tb As New DataTable
            tb = ReadTable(strSQL)
            ' An exception inside the Try shows a message and leaves the Catch without a Return.
            ' The function then yields False, the default Boolean value, so to a caller a failed
            ' query looks the same as "no shared container".
            If tb.Rows.Count = 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Builds the job-profit report in this order: reset the SOA fields, load the four tables, open
    ''' the layout, fill the header, customer, bill, cargo and schedule boxes, and sum income and
    ''' expense from outboundfreight. It then stores the SOA values, sets the print date, applies
    ''' margins and orientation, and shows the report. Each block that reads row 0 is guarded by a
    ''' Rows.Count test, except the remarks block, which also relies on the POL and POD objects
    ''' picked up inside the bill block.
    ''' </summary>
    Public Sub PrintRpt()
        Try
            Dim strtb As String
            Dim strContainer As String
            Dim tmpPOL As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim tmpPOD As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim DAY As Integer
            Dim MONTH As Integer
            Dim YEAR As Integer
            ' These form fields are reset on every run and refilled near the end, and
            ' Button1_Click saves whatever the last run left. amountdebit, amountcredit, chiho and
            ' total are String fields, so the 0 assigned here is stored as the text "0" and stays
            ' that way through PrintRpt.
            sochungtu = ""
            ngay = ""
            customerid = "{00000000-0000-0000-0000-000000000000}"
            amountdebit = 0
            amountcredit = 0
            chiho = 0
            total = 0
            ' All four loads must finish before any table is read below. Each loader traps its own
            ' errors. A table that was never loaded is still Nothing, so the first Rows access on
            ' it throws into the Catch at the end, which closes the form.
            QueryBillOfLading()
            QueryCargo()
            QueryCustomerInfo()
            QueryRemark()


            Dim i As Integer, j As Integer

            Dim ii As Integer = IIf(oTableCargoInfo.Rows.Count - 1 > 16, 16, oTableCargoInfo.Rows.Count - 1)
            Dim itemcong As Integer = oTableCargoInfo.Rows.Count - 1 - ii
            Dim RptBOL As New CrystalDecisions.CrystalReports.Engine.ReportDocument

            Dim tongtien As Double


            '---------------------end oBillOfLading -------------
            Dim NameRpt As String = "ReportJobProfit"
            ' The layout is looked up in the folder of the running executable. If
            ' ReportJobProfit.rpt is missing, a message naming the full path is shown and the
            ' routine returns before the viewer gets a source. Every later ReportObjects("name")
            ' lookup assumes that name exists in this layout.
            Dim strPath As String = Application.StartupPath & "\" & NameRpt & ".rpt"
            If System.IO.File.Exists(strPath) = False Then
                DisplayMessage(True, "Không có file Report:" & vbCrLf & strPath, "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            RptBOL.Load(strPath)

            Dim title As CrystalDecisions.CrystalReports.Engine.TextObject
            title = RptBOL.ReportDefinition.ReportObjects("BL_NO")
            ' The bill number shown in the title comes from the global gBillNoInBound rather than
            ' from any loaded table.
            title.Text = gBillNoInBound

            '------------------- Date : 
            Dim datehientai As CrystalDecisions.CrystalReports.Engine.TextObject
            datehientai = RptBOL.ReportDefinition.ReportObjects("txtngay")
            ' Date keeps the midnight time, and the culture's default ToString prints it. Removing
            ' the exact text "12:00:00 AM" leaves only the date on cultures that format midnight
            ' that way. On cultures with a different time format, the time text stays.
            datehientai.Text = "Date :  " & CDate(Getdate).Date.ToString.Replace("12:00:00 AM", "")

            'Customer Info
            '------------------------
            If oTableCustomerInfo.Rows.Count > 0 Then
                ' 1. Shippper
                Dim tmpShipper As CrystalDecisions.CrystalReports.Engine.TextObject
                tmpShipper = RptBOL.ReportDefinition.ReportObjects("shipper_1")
                Dim strShipper() As String
                ' Only the text before the first carriage return of the shipper value is shown.
                ' Splitting an empty value still gives a one-element array holding an empty
                ' string, so index 0 always exists and a blank shipper prints as blank.
                strShipper = Split(oTableCustomerInfo.Rows(0)("shipper").ToString, vbCr)
                tmpShipper.Text = strShipper(0)
                ' 2. Consignee
                Dim tmpConsignee As CrystalDecisions.CrystalReports.Engine.TextObject
                tmpConsignee = RptBOL.ReportDefinition.ReportObjects("Consignee_1")
                Dim strConsignee() As String
                strConsignee = Split(oTableCustomerInfo.Rows(0)("Consignee").ToString, vbCr)

                ' Every consignee line is kept. Line feeds inside a line become two spaces, and
                ' each line is then padded with single spaces up to the box Width (in twips)
                ' divided by 10. For example, a box 2880 twips wide gives a limit of 288, so a
                ' 40-character line gets 249 spaces. A line longer than the limit gets none,
                ' because the inner loop runs zero times.
                For i = 0 To strConsignee.Length - 1
                    strtb = strtb & strConsignee(i).Replace(Chr(10), Space(2))

                    For j = strConsignee(i).Length To tmpConsignee.Width \ 10
                        strtb = strtb & Space(1)
                    Next
                Next
                tmpConsignee.Text = strtb
                ' 3. Notify
                Dim tmpNotify As CrystalDecisions.CrystalReports.Engine.TextObject
                tmpNotify = RptBOL.ReportDefinition.ReportObjects("notify_1")
                Dim strNotify() As String
                strNotify = Split(oTableCustomerInfo.Rows(0)("notify").ToString, vbCr)
                ' Like the shipper, notify shows only its first carriage-return-separated line;
                ' the remaining lines of the stored value are dropped.
                tmpNotify.Text = strNotify(0)


            End If
            '-----------------
            If oTableBillOfLading.Rows.Count > 0 Then
                'REF
                Dim tmpRef As CrystalDecisions.CrystalReports.Engine.TextObject
                tmpRef = RptBOL.ReportDefinition.ReportObjects("REF")
                tmpRef.Text = oTableBillOfLading.Rows(0)("REF").ToString
                Dim tmpmbl As CrystalDecisions.CrystalReports.Engine.TextObject
                ' Boolean True converts to the text "True", so only a row flagged air takes the
                ' first branch. That branch shows mblmawb as MBL and hblhawb as HBL. A False or
                ' DBNull air value takes the second branch, which shows mblcarrier as MBL and
                ' mblmawb as HBL.
                If oTableBillOfLading.Rows(0)("air").ToString() = "True" Then

                    tmpmbl = RptBOL.ReportDefinition.ReportObjects("txtmbl")
                    tmpmbl.Text = oTableBillOfLading.Rows(0)("mblmawb").ToString
                    Dim tmphbl As CrystalDecisions.CrystalReports.Engine.TextObject
                    tmphbl = RptBOL.ReportDefinition.ReportObjects("txthbl")
                    tmphbl.Text = oTableBillOfLading.Rows(0)("hblhawb").ToString
                Else
                    tmpmbl = RptBOL.ReportDefinition.ReportObjects("txtmbl")
                    tmpmbl.Text = oTableBillOfLading.Rows(0)("mblcarrier").ToString
                    Dim tmphbl As CrystalDecisions.CrystalReports.Engine.TextObject
                    tmphbl = RptBOL.ReportDefinition.ReportObjects("txthbl")
                    tmphbl.Text = oTableBillOfLading.Rows(0)("mblmawb").ToString
                End If

                ' The HBL text is always filled, but it prints only while chkHBL is ticked. Each
                ' rebuild sets the suppress flag both ways, so the output follows the checkbox's
                ' state at print time.
                If chkHBL.Checked = False Then


                    RptBOL.ReportDefinition.ReportObjects("txthbl").ObjectFormat.EnableSuppress = True

                Else

                    RptBOL.ReportDefinition.ReportObjects("txthbl").ObjectFormat.EnableSuppress = False

                End If
                'OceanVessel
                Dim tmpOceanVessel As CrystalDecisions.CrystalReports.Engine.TextObject
                tmpOceanVessel = RptBOL.ReportDefinition.ReportObjects("OceanVessel")
                ' Vessel and voyage share one box, joined by two spaces: vessel "A" with voyage
                ' "12" prints as "A  12".
                tmpOceanVessel.Text = oTableBillOfLading.Rows(0)("Vessel").ToString & "  " & oTableBillOfLading.Rows(0)("VoyAge").ToString

                'POL
                tmpPOL = RptBOL.ReportDefinition.ReportObjects("POL")
                tmpPOL.Text = oTableBillOfLading.Rows(0)("POL").ToString
                'POD
                tmpPOD = RptBOL.ReportDefinition.ReportObjects("POD")
                tmpPOD.Text = oTableBillOfLading.Rows(0)("POD").ToString

                'DEL
                Dim tmpDEL As CrystalDecisions.CrystalReports.Engine.TextObject
                tmpDEL = RptBOL.ReportDefinition.ReportObjects("DEL")
                tmpDEL.Text = oTableBillOfLading.Rows(0)("DEL").ToString
                'DEST
                Dim tmpDEST As CrystalDecisions.CrystalReports.Engine.TextObject
                tmpDEST = RptBOL.ReportDefinition.ReportObjects("DEST")
                tmpDEST.Text = oTableBillOfLading.Rows(0)("DEST").ToString
                Dim txticdPort As CrystalDecisions.CrystalReports.Engine.TextObject
                txticdPort = RptBOL.ReportDefinition.ReportObjects("txticdPort")
                ' The ICD port box is filled from importCY and the reference-number box from
                ' NODEBIT. NODEBIT is read again near the end as the SOA document number.
                txticdPort.Text = oTableBillOfLading.Rows(0)("importCY").ToString
                Dim txtrefno As CrystalDecisions.CrystalReports.Engine.TextObject
                txtrefno = RptBOL.ReportDefinition.ReportObjects("txtrefno")
                txtrefno.Text = oTableBillOfLading.Rows(0)("NODEBIT").ToString
                '---------------BL_type
                Dim BL_TYPE As CrystalDecisions.CrystalReports.Engine.TextObject
                BL_TYPE = RptBOL.ReportDefinition.ReportObjects("TXTBLtYPE")
                BL_TYPE.Text = oTableBillOfLading.Rows(0)("BL_TYPE").ToString

                ' txtsale and txtchargeable are reached late-bound through Object. If the layout
                ' lacks either object, or the row lacks salecode or kgavailable, the empty Catch
                ' skips just that box and the rest of the report still builds.
                Try
                    Dim tmpsale As Object = RptBOL.ReportDefinition.ReportObjects("txtsale")
                    tmpsale.Text = "( Sale : " & oTableBillOfLading.Rows(0)("salecode").ToString & ")"
                Catch ex As Exception

                End Try
                Try
                    Dim txtchargeable As Object = RptBOL.ReportDefinition.ReportObjects("txtchargeable")
                    txtchargeable.Text = oTableBillOfLading.Rows(0)("kgavailable").ToString
                Catch ex As Exception

                End Try
                Dim temp As String
                Dim arr() As String


                temp = oTableBillOfLading.Rows(0)("DESCRIPTION").ToString
                ' The goods description is split on carriage returns. Each part is later laid out
                ' on its own padded stretch of the description box.
                arr = Split(temp, vbCr)

                Call QueryCountContainer()
                temp = ""
                ' 13. Description
                Dim tmpDescription As CrystalDecisions.CrystalReports.Engine.TextObject
                tmpDescription = RptBOL.ReportDefinition.ReportObjects("Description")
                ' With chkAttachDescription ticked, the main Description box is emptied, because
                ' temp is still "" at this point. The padded goods text then goes into
                ' Description1 instead. With the box unticked, it goes into Description.
                If chkAttachDescription.Checked Then
                    tmpDescription.Text = temp
                    temp = ""
                    tmpDescription = RptBOL.ReportDefinition.ReportObjects("Description1")
                End If

                For i = 0 To arr.Length - 1
                    temp = temp & arr(i)

                    ' Each description line is padded with five spaces per step, counting from the
                    ' line length up to Width\50. For a 7200-twip box the limit is 144, so a
                    ' 44-character line gets 101 steps and 505 spaces. Line feeds are not replaced
                    ' here, unlike the consignee text.
                    For j = arr(i).Length To tmpDescription.Width \ 50
                        temp = temp & Space(5)
                    Next
                Next
                tmpDescription.Text = temp

            End If


            '-----------END 1----------------
            If oTableCargoInfo.Rows.Count > 0 Then

                Dim tmpCont As String = ""
                'Container 
                Dim tmpContainer As CrystalDecisions.CrystalReports.Engine.TextObject
                ' Kien
                Dim ctnKien As Double = 0
                Dim ctnKG As Double = 0
                Dim ctnCBM As Double = 0
                Dim thanhtien As Double = 0
                Dim thanhtienkg As Double = 0
                Dim thanhtienkhoi As Double = 0
                Dim tmpDescription As CrystalDecisions.CrystalReports.Engine.TextObject
                ' Each total converts the cell text to Double. A blank cell (DBNull prints as "")
                ' or a non-numeric one throws, and the Catch leaves that cell out of the running
                ' total, keeping the rows already added. A missing ContainerNo or Containertype column
                ' only leaves that row out of the container list.
                For i = 0 To oTableCargoInfo.Rows.Count - 1
                    Try
                        thanhtien += oTableCargoInfo.Rows(i)("sokien").ToString
                    Catch
                    End Try
                    Try
                        thanhtienkg += oTableCargoInfo.Rows(i)("sokg").ToString
                    Catch
                    End Try
                    Try
                        thanhtienkhoi += oTableCargoInfo.Rows(i)("sokhoi").ToString
                    Catch
                    End Try
                    Try
                        ' Each row adds "number / type; ". Two rows A/20GP and B/40HC therefore
                        ' give "A / 20GP; B / 40HC; ", with a trailing separator. strContainer
                        ' starts as Nothing, which concatenates as an empty string.
                        strContainer = strContainer & oTableCargoInfo.Rows(i)("ContainerNo").ToString & " / " & oTableCargoInfo.Rows(i)("Containertype").ToString & "; "
                    Catch
                    End Try
                Next

                tmpDescription = RptBOL.ReportDefinition.ReportObjects("txtamount")
                ' The package count prints as the plain Double text, so 12 stays "12" and 12.5
                ' shows as "12.5". Gross weight and measurement go through FormatNumber with three
                ' decimals, so 1234.5 becomes "1,234.500" on a culture that groups with commas.
                tmpDescription.Text = thanhtien.ToString
                tmpContainer = RptBOL.ReportDefinition.ReportObjects("Gross")
                tmpContainer.Text = FormatNumber(thanhtienkg.ToString, 3)
                tmpContainer = RptBOL.ReportDefinition.ReportObjects("CBM")
                tmpContainer.Text = FormatNumber(thanhtienkhoi.ToString, 3)

                tmpContainer = RptBOL.ReportDefinition.ReportObjects("Container")
                tmpContainer.Text = strContainer
            End If
            ' tmpPOL and tmpPOD are assigned only inside the bill-of-lading block above, so
            ' appending ETD and ETA here depends on that block having run with a bill row present.
            If oTableremarks.Rows.Count > 0 Then
                Dim txtETD As CrystalDecisions.CrystalReports.Engine.TextObject
                txtETD = RptBOL.ReportDefinition.ReportObjects("Arrival")
                ' The ETD and ETA dates are appended to the existing POL and POD text rather than
                ' replacing it. CDate on an empty or unparsable sailingdate or ETA throws into the
                ' outer Catch, and the form closes.
                tmpPOL.Text &= " - ETD : " & CDate(oTableremarks.Rows(0)("sailingdate").ToString)
                Dim txtETA As CrystalDecisions.CrystalReports.Engine.TextObject
                txtETA = RptBOL.ReportDefinition.ReportObjects("txtngaynhanlenh")
                tmpPOD.Text &= " - ETA : " & CDate(oTableremarks.Rows(0)("ETA").ToString)
                Dim txtPayment As CrystalDecisions.CrystalReports.Engine.TextObject
                txtPayment = RptBOL.ReportDefinition.ReportObjects("Payment")
                ' The payment box shows CY_CFS_ITEM from the remarks row. This is the same
                ' outbound record that the bill block reads.
                txtPayment.Text = oTableremarks.Rows(0)("CY_CFS_ITEM").ToString
            End If


            Dim cout As Object
            cout = RptBOL.ReportDefinition.ReportObjects("txtphi")
            Dim dsPhi As New DataSet
            Dim amountcredit1, amountdebit1, total1, ti, sotien1 As Double
            Dim income, expense As Double
            Dim currencydebit As String
            amountdebit1 = 0
            amountcredit1 = 0
            Dim str As String
            Dim dscurrency As New DataSet
            Dim i1 As Integer = 1
            Dim dsdebit As New DataSet
            Dim dscredit As New DataSet

            ' This query fetches the Debit rows of outboundfreight for the shipment, with customer
            ' and charge left-joined, and each row's pricenotaxvnd is added to income. The text is
            ' converted to Double implicitly, so an empty or non-numeric value throws into the
            ' outer Catch and closes the form.
            str = "select * from outboundfreight left join customer on outboundfreight.customerid=customer.customer_id left join charge on outboundfreight.itemid=charge.charge_id where outboundid='" & Replace(gOutboundID, "'", "''") & "' and debitcredit='Debit'"

            dsdebit = ReadDataSet(str)
            sotien1 = 0
            If (dsdebit.Tables(0).Rows.Count > 0) Then
                For i = 0 To dsdebit.Tables(0).Rows.Count - 1
                    income = income + dsdebit.Tables(0).Rows(i).Item("pricenotaxvnd").ToString
                Next
            End If

            ' The same query with debitcredit='Credit' gives the expense side. Rows with any other
            ' debitcredit value are counted in neither total.
            str = "select * from outboundfreight left join customer on outboundfreight.customerid=customer.customer_id left join charge on outboundfreight.itemid=charge.charge_id where outboundid='" & Replace(gOutboundID, "'", "''") & "' and debitcredit='Credit'"
            dscredit = ReadDataSet(str)
            If (dscredit.Tables(0).Rows.Count > 0) Then
                For i = 0 To dscredit.Tables(0).Rows.Count - 1
                    expense = expense + dscredit.Tables(0).Rows(i).Item("pricenotaxvnd").ToString
                Next
            End If


            cout = RptBOL.ReportDefinition.ReportObjects("txtincome")
            ' FormatNumber is called here without a digits argument, so the number of decimals
            ' comes from the regional settings.
            cout.text = FormatNumber(income)
            cout = RptBOL.ReportDefinition.ReportObjects("txtexpense")
            cout.text = FormatNumber(expense)

            ' Profit is income minus expense in VND, without tax. For example, income 5,000,000
            ' and expense 3,200,000 print a profit of 1,800,000, and a larger expense gives a
            ' negative figure.
            total1 = income - expense


            cout = RptBOL.ReportDefinition.ReportObjects("txtprofit")
            cout.text = FormatNumber(total1)

            ' ngay takes the short date of Getdate. NODEBIT is used as the document number, with
            ' ref as the fallback when NODEBIT is blank. The empty Catch covers a bill table with
            ' no rows and leaves sochungtu as the empty string set at the start.
            ngay = Getdate.Date.ToShortDateString
            Try
                sochungtu = oTableBillOfLading.Rows(0)("NODEBIT").ToString
                If sochungtu = "" Then
                    sochungtu = oTableBillOfLading.Rows(0)("ref").ToString
                End If

            Catch
            End Try

            ' The SOA customer is the global gInboundCusID, not a value read from the loaded
            ' tables.
            customerid = gInboundCusID

            ' The printed day, month and year come from the date picker on frmInBoundRemarks, not
            ' from Getdate. The integers are converted to text on assignment.
            Dim month1 As Date = frmInBoundRemarks.dtpPrintdate.Value
            Dim dayp, monthp, yearp As CrystalDecisions.CrystalReports.Engine.TextObject
            dayp = RptBOL.ReportDefinition.ReportObjects("Day")
            dayp.Text = month1.Day
            monthp = RptBOL.ReportDefinition.ReportObjects("Month")
            monthp.Text = month1.Month
            yearp = RptBOL.ReportDefinition.ReportObjects("Year")
            yearp.Text = month1.Year

            ' The viewer gets the report before the margin and orientation changes. Both changes
            ' act on the same ReportDocument object, and the Refresh calls that follow make them
            ' show.
            CrystalReportViewer1.ReportSource = RptBOL
            If flag = 1 Then
                ' The current page margins are read into an Object, all four members are
                ' overwritten from the globals, and the result is applied back through
                ' ApplyPageMargins.
                Dim margins As Object = RptBOL.PrintOptions.PageMargins
                margins.topMargin = gTopM
                margins.bottomMargin = gBottomM
                margins.leftMargin = gLeftM
                margins.rightMargin = gRightM
                RptBOL.PrintOptions.ApplyPageMargins(margins)
            End If
            ' Orientation follows the portrait menu item on frmMain. Any state other than checked,
            ' including unchecked, selects landscape.
            If frmMain.mnuReportOrientationPortrait.Checked Then
                RptBOL.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
            Else
                RptBOL.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
            End If
            RptBOL.Refresh()
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.Show()
        Catch
            ' The form is closed before the message box appears, so the message is shown after the
            ' window has gone.
            Me.Close()
            MsgBox(msgErr(Me, Err.Description, ""))
        End Try
    End Sub

    ''' <summary>
    ''' Builds the debit note from ReportDebit.rpt. The header and bill boxes are filled much as in
    ''' PrintRpt, and cargo totals come from the numbered columns of the first cargo row. Up to ten
    ''' charge slots from the outbound row are listed, and the amounts are totalled by currency and
    ''' in VND. Every runtime error jumps to ErrorHandler, which closes the form. Nothing in this
    ''' form's own handlers calls this routine.
    ''' </summary>
    Public Sub PrintRpt_tigia()
        On Error GoTo ErrorHandler
        QueryBillOfLading()
        QueryCargo()
        QueryCustomerInfo()
        QueryRemark()
        Dim ii As Integer = IIf(oTableCargoInfo.Rows.Count - 1 > 16, 16, oTableCargoInfo.Rows.Count - 1)
        Dim itemcong As Integer = oTableCargoInfo.Rows.Count - 1 - ii
        '---------------------end oBillOfLading -------------
        Dim RptBOL As New CrystalDecisions.CrystalReports.Engine.ReportDocument

        Dim NameRpt As String = "ReportDebit"

        Dim strPath As String = Application.StartupPath & "\" & NameRpt & ".rpt"
        If System.IO.File.Exists(strPath) = False Then
            DisplayMessage(True, "Không có file Report:" & vbCrLf & strPath, "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        RptBOL.Load(strPath)

        Dim title As CrystalDecisions.CrystalReports.Engine.TextObject
        title = RptBOL.ReportDefinition.ReportObjects("BL_NO")
        title.Text = gBillNoInBound

        '------------------- Date : 
        Dim datehientai As CrystalDecisions.CrystalReports.Engine.TextObject
        datehientai = RptBOL.ReportDefinition.ReportObjects("txtngay")
        datehientai.Text = "Date :  " & CDate(Getdate).Date.ToString.Replace("12:00:00 AM", "")

        'Customer Info
        '------------------------
        If oTableCustomerInfo.Rows.Count > 0 Then
            ' 1. Shippper
            Dim tmpShipper As CrystalDecisions.CrystalReports.Engine.TextObject
            tmpShipper = RptBOL.ReportDefinition.ReportObjects("shipper_1")
            Dim strShipper() As String
            strShipper = Split(oTableCustomerInfo.Rows(0)("shipper").ToString, vbCr)
            tmpShipper.Text = strShipper(0)
            ' 2. Consignee
            Dim tmpConsignee As CrystalDecisions.CrystalReports.Engine.TextObject
            tmpConsignee = RptBOL.ReportDefinition.ReportObjects("Consignee_1")
            ' In the debit note, the consignee box shows the text currently in frmOutbound's
            ' cboCusDebitIn combo box instead of the stored consignee.
            tmpConsignee.Text = frmOutbound.cboCusDebitIn.Text

            ' 3. Notify
            Dim tmpNotify As CrystalDecisions.CrystalReports.Engine.TextObject
            tmpNotify = RptBOL.ReportDefinition.ReportObjects("notify_1")
            Dim strNotify() As String
            strNotify = Split(oTableCustomerInfo.Rows(0)("notify").ToString, vbCr)
            tmpNotify.Text = strNotify(0)
        End If
        '-----------------
        If oTableBillOfLading.Rows.Count > 0 Then
            'REF
            Dim tmpRef As CrystalDecisions.CrystalReports.Engine.TextObject
            tmpRef = RptBOL.ReportDefinition.ReportObjects("REF")
            tmpRef.Text = oTableBillOfLading.Rows(0)("REF").ToString
            'MBLMAWB
            Dim tmpmbl As CrystalDecisions.CrystalReports.Engine.TextObject
            tmpmbl = RptBOL.ReportDefinition.ReportObjects("txtmbl")
            tmpmbl.Text = oTableBillOfLading.Rows(0)("mblcarrier").ToString
            'hblhawb
            Dim tmphbl As CrystalDecisions.CrystalReports.Engine.TextObject
            tmphbl = RptBOL.ReportDefinition.ReportObjects("txthbl")
            ' HBL shows mblmawb by default and is replaced by hblhawb whenever that value is not
            ' blank after trimming. Unlike PrintRpt, the air flag is not consulted here.
            tmphbl.Text = oTableBillOfLading.Rows(0)("mblmawb").ToString
            If oTableBillOfLading.Rows(0)("hblhawb").ToString.Trim <> "" Then
                tmphbl.Text = oTableBillOfLading.Rows(0)("hblhawb").ToString

            End If
            If chkHBL.Checked = False Then


                RptBOL.ReportDefinition.ReportObjects("txthbl").ObjectFormat.EnableSuppress = True

            Else

                RptBOL.ReportDefinition.ReportObjects("txthbl").ObjectFormat.EnableSuppress = False

            End If

            'OceanVessel
            Dim tmpOceanVessel As CrystalDecisions.CrystalReports.Engine.TextObject
            tmpOceanVessel = RptBOL.ReportDefinition.ReportObjects("OceanVessel")
            tmpOceanVessel.Text = oTableBillOfLading.Rows(0)("Vessel").ToString & "  " & oTableBillOfLading.Rows(0)("VoyAge").ToString

            'POL
            Dim tmpPOL As CrystalDecisions.CrystalReports.Engine.TextObject
            tmpPOL = RptBOL.ReportDefinition.ReportObjects("POL")
            tmpPOL.Text = oTableBillOfLading.Rows(0)("POL").ToString
            'POD
            Dim tmpPOD As CrystalDecisions.CrystalReports.Engine.TextObject
            tmpPOD = RptBOL.ReportDefinition.ReportObjects("POD")
            tmpPOD.Text = oTableBillOfLading.Rows(0)("POD").ToString

            'DEL
            Dim tmpDEL As CrystalDecisions.CrystalReports.Engine.TextObject
            tmpDEL = RptBOL.ReportDefinition.ReportObjects("DEL")
            tmpDEL.Text = oTableBillOfLading.Rows(0)("DEL").ToString
            'DEST
            Dim tmpDEST As CrystalDecisions.CrystalReports.Engine.TextObject
            tmpDEST = RptBOL.ReportDefinition.ReportObjects("DEST")
            tmpDEST.Text = oTableBillOfLading.Rows(0)("DEST").ToString
            Dim txticdPort As CrystalDecisions.CrystalReports.Engine.TextObject
            txticdPort = RptBOL.ReportDefinition.ReportObjects("txticdPort")
            txticdPort.Text = oTableBillOfLading.Rows(0)("importCY").ToString
            Dim txtrefno As CrystalDecisions.CrystalReports.Engine.TextObject
            txtrefno = RptBOL.ReportDefinition.ReportObjects("txtrefno")
            txtrefno.Text = oTableBillOfLading.Rows(0)("NODEBIT").ToString
            '---------------BL_type
            Dim BL_TYPE As CrystalDecisions.CrystalReports.Engine.TextObject
            BL_TYPE = RptBOL.ReportDefinition.ReportObjects("TXTBLtYPE")
            BL_TYPE.Text = oTableBillOfLading.Rows(0)("BL_TYPE").ToString

            Dim temp As String
            Dim arr() As String
            temp = oTableBillOfLading.Rows(0)("DESCRIPTION").ToString
            arr = Split(temp, vbCr)

            Call QueryCountContainer()
            temp = ""
            ' 13. Description
            Dim tmpDescription As CrystalDecisions.CrystalReports.Engine.TextObject
            tmpDescription = RptBOL.ReportDefinition.ReportObjects("Description")
            If chkAttachDescription.Checked Then
                tmpDescription.Text = temp
                temp = ""
                tmpDescription = RptBOL.ReportDefinition.ReportObjects("Description1")
            End If

            For i As Integer = 0 To arr.Length - 1
                temp = temp & arr(i)

                For k As Integer = arr(i).Length To tmpDescription.Width \ 50
                    temp = temp & Space(5)
                Next
            Next
            tmpDescription.Text = temp

        End If


        '-----------END 1----------------
        If oTableCargoInfo.Rows.Count > 0 Then

            Dim tmpCont As String = ""
            'Container 
            Dim tmpContainer As CrystalDecisions.CrystalReports.Engine.TextObject
            ' Kien
            Dim ctnKien As Double = 0
            Dim ctnKG As Double = 0
            Dim ctnCBM As Double = 0
            Dim thanhtien As Double = 0
            Dim thanhtienkg As Double = 0
            Dim thanhtienkhoi As Double = 0
            For i As Integer = 1 To 9
                ' Only row 0 is read. Blank slots are skipped, and the others are converted
                ' implicitly and added. For example, sokien1 "10", sokien2 "" and sokien3 "5",
                ' with the rest blank, give 15 packages. A missing column or non-numeric text
                ' raises an error and closes the form.
                If oTableCargoInfo.Rows(0).Item("sokien" & i).ToString = "" Then Else thanhtien = thanhtien + oTableCargoInfo.Rows(0).Item("sokien" & i).ToString
                If oTableCargoInfo.Rows(0).Item("sokg" & i).ToString = "" Then Else thanhtienkg = thanhtienkg + oTableCargoInfo.Rows(0).Item("sokg" & i).ToString
                If oTableCargoInfo.Rows(0).Item("sokhoi" & i).ToString = "" Then Else thanhtienkhoi = thanhtienkhoi + oTableCargoInfo.Rows(0).Item("sokhoi" & i).ToString
            Next
            Dim tmpDescription As CrystalDecisions.CrystalReports.Engine.TextObject
            tmpDescription = RptBOL.ReportDefinition.ReportObjects("txtamount")
            tmpDescription.Text = "No. Of Pkgs : " & thanhtien.ToString
            tmpContainer = RptBOL.ReportDefinition.ReportObjects("Gross")
            tmpContainer.Text = "Gross Weight : " & thanhtienkg.ToString
            tmpContainer = RptBOL.ReportDefinition.ReportObjects("CBM")
            tmpContainer.Text = "Meas : " & thanhtienkhoi.ToString

            ' The nine container/seal pairs are joined with single spaces. Blank pairs still add
            ' their separators, so a shipment with only containerno1 "C1" and seal1 "S1" prints
            ' "C1 S1" followed by 16 spaces.
            tmpCont = oTableCargoInfo.Rows(0)("containerno1").ToString & " " & oTableCargoInfo.Rows(0)("seal1").ToString & " " & oTableCargoInfo.Rows(0)("containerno2").ToString & " " & oTableCargoInfo.Rows(0)("seal2").ToString & " " & oTableCargoInfo.Rows(0)("containerno3").ToString & " " & oTableCargoInfo.Rows(0)("seal3").ToString & " " & oTableCargoInfo.Rows(0)("containerno4").ToString & " " & oTableCargoInfo.Rows(0)("seal4").ToString & " " & oTableCargoInfo.Rows(0)("containerno5").ToString & " " & oTableCargoInfo.Rows(0)("seal5").ToString & " " & oTableCargoInfo.Rows(0)("containerno6").ToString & " " & oTableCargoInfo.Rows(0)("seal6").ToString & " " & oTableCargoInfo.Rows(0)("containerno7").ToString & " " & oTableCargoInfo.Rows(0)("seal7").ToString & " " & oTableCargoInfo.Rows(0)("containerno8").ToString & " " & oTableCargoInfo.Rows(0)("seal8").ToString & " " & oTableCargoInfo.Rows(0)("containerno9").ToString & " " & oTableCargoInfo.Rows(0)("seal9").ToString
            tmpContainer = RptBOL.ReportDefinition.ReportObjects("Container")
            tmpContainer.Text = tmpCont
        End If
        If oTableremarks.Rows.Count > 0 Then
            Dim txtETD As CrystalDecisions.CrystalReports.Engine.TextObject
            txtETD = RptBOL.ReportDefinition.ReportObjects("Arrival")
            ' The Arrival box shows the ETA date. The box below shows ETA plus one day followed by
            ' " affer 08h30". A blank ETA makes CDate throw and closes the form.
            txtETD.Text = CDate(oTableremarks.Rows(0)("ETA").ToString)
            Dim txtETA As CrystalDecisions.CrystalReports.Engine.TextObject

            txtETA = RptBOL.ReportDefinition.ReportObjects("txtngaynhanlenh")
            txtETA.Text = CDate(oTableremarks.Rows(0)("ETA").ToString).AddDays(1) & " affer 08h30"

            Dim txtPayment As CrystalDecisions.CrystalReports.Engine.TextObject
            txtPayment = RptBOL.ReportDefinition.ReportObjects("Payment")
            txtPayment.Text = oTableremarks.Rows(0)("CY_CFS_ITEM").ToString
        End If


        Dim cout As Object
        Dim tmpPhi As Object
        tmpPhi = RptBOL.ReportDefinition.ReportObjects("txtphi")
        Dim USDdu, VNDdu As Double
        Dim tgcy, str, str1 As String
        Dim dsdebit As New DataSet
        ' The charge lines come from one outbound row holding ten numbered slot column groups:
        ' quantityDebitN, CustomerIDDebitN, itemsDebitN, currencyDebitN, container_typeDebitN,
        ' UnitpriceDebitN and pricetruocthueDebitN. Every slot is converted with that row's
        ' sailingdate.
        str = " select * from outbound  where blob_id='" & Replace(gOutboundID, "'", "''") & "' "
        dsdebit = ReadDataSet(str)
        VNDdu = 0
        USDdu = 0
        Dim ngoaite As Double = 0
        tgcy = ""
        ' ngoaiteVND adds up the other-currency slots in VND; manyCur is set when they are in more
        ' than one currency.
        Dim ngoaiteVND As Double = 0
        Dim manyCur As Boolean = False
        Dim ds As New DataSet
        Dim j As Integer = 1
        If dsdebit.Tables(0).Rows.Count > 0 Then

            ' A slot is printed only when its quantity is not blank and its customer id equals
            ' gOutboundCusID. j counts only printed slots, so the report lines stay contiguous. If
            ' only slots 2 and 5 qualify, they land in txtitem1 and txtitem2.
            If dsdebit.Tables(0).Rows(0).Item("quantityDebit1").ToString() <> "" And dsdebit.Tables(0).Rows(0).Item("CustomerIDDebit1").ToString = gOutboundCusID Then
                Dim tmpitem As Object
                tmpitem = RptBOL.ReportDefinition.ReportObjects("txtitem" & j)
                tmpitem.Text = dsdebit.Tables(0).Rows(0).Item("itemsDebit1").ToString()
                ' The item name is matched against charge with LIKE '%name%'. The first row
                ' returned supplies charge_code, and with no match the name itself is shown. Any %
                ' or _ inside a name acts as a LIKE wildcard.
                str1 = " select * from charge where charge like  N'%" & Replace(dsdebit.Tables(0).Rows(0).Item("itemsDebit1").ToString(), "'", "''") & "%' "
                ds = ReadDataSet(str1)

                If ds.Tables(0).Rows.Count > 0 Then
                    tmpitem.Text = ds.Tables(0).Rows(0).Item("charge_code").ToString()
                Else
                    tmpitem.Text = dsdebit.Tables(0).Rows(0).Item("itemsDebit1").ToString()
                End If

                cout = RptBOL.ReportDefinition.ReportObjects("txtcur" & j)
                cout.Text = dsdebit.Tables(0).Rows(0).Item("currencyDebit1").ToString()
                cout = RptBOL.ReportDefinition.ReportObjects("txtunit" & j)
                cout.Text = dsdebit.Tables(0).Rows(0).Item("container_typeDebit1").ToString()
                cout = RptBOL.ReportDefinition.ReportObjects("txtquantity" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("QuantityDebit1").ToString(), 2)
                cout = RptBOL.ReportDefinition.ReportObjects("txtUnitprice" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("UnitpriceDebit1").ToString(), 2)
                cout = RptBOL.ReportDefinition.ReportObjects("txtprice" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit1").ToString(), 2)
                cout = RptBOL.ReportDefinition.ReportObjects("txtpricevnd" & j)
                ' The VND column is the pre-tax price times the rate that tigia returns for the
                ' slot currency and the sailingdate. If tigia returned 25000 for a price of 100,
                ' the box would show 2,500,000.00.
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit1").ToString() * tigia(dsdebit.Tables(0).Rows(0).Item("CurrencyDebit1").ToString(), dsdebit.Tables(0).Rows(0).Item("sailingdate").ToString()), 2)
                ' Each slot amount goes into one of three buckets. Exactly "USD" and exactly "VND"
                ' have their own totals. Every other code shares ngoaite, and tgcy keeps the last
                ' such code seen; slots in more than one such code are totalled in VND further down.
                If dsdebit.Tables(0).Rows(0).Item("currencyDebit1").ToString() = "USD" Then
                    USDdu = USDdu + dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit1").ToString()
                Else
                    If dsdebit.Tables(0).Rows(0).Item("currencyDebit1").ToString() = "VND" Then
                        VNDdu = VNDdu + dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit1").ToString()
                    Else
                        If tgcy <> "" And tgcy <> dsdebit.Tables(0).Rows(0).Item("currencyDebit1").ToString() Then manyCur = True
                        ngoaite = ngoaite + dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit1").ToString()
                        ' cout still points at txtpricevnd here, because that was its last
                        ' assignment, so this reads back the VND amount just formatted. If the
                        ' txtpricevnd lines moved below this point, a different box's text would
                        ' be added.
                        ngoaiteVND = ngoaiteVND + CDbl(cout.Text)
                        tgcy = dsdebit.Tables(0).Rows(0).Item("currencyDebit1").ToString()
                    End If
                End If
                j = j + 1
            End If
            If dsdebit.Tables(0).Rows(0).Item("quantityDebit2").ToString() <> "" And dsdebit.Tables(0).Rows(0).Item("CustomerIDDebit2").ToString = gOutboundCusID Then
                Dim tmpitem As Object
                tmpitem = RptBOL.ReportDefinition.ReportObjects("txtitem" & j)
                tmpitem.Text = dsdebit.Tables(0).Rows(0).Item("itemsDebit2").ToString()
                str1 = " select * from charge where charge like  N'%" & Replace(dsdebit.Tables(0).Rows(0).Item("itemsDebit2").ToString(), "'", "''") & "%' "
                ds = ReadDataSet(str1)

                If ds.Tables(0).Rows.Count > 0 Then
                    tmpitem.Text = ds.Tables(0).Rows(0).Item("charge_code").ToString()
                Else
                    tmpitem.Text = dsdebit.Tables(0).Rows(0).Item("itemsDebit2").ToString()
                End If
                cout = RptBOL.ReportDefinition.ReportObjects("txtcur" & j)
                cout.Text = dsdebit.Tables(0).Rows(0).Item("currencyDebit2").ToString()
                cout = RptBOL.ReportDefinition.ReportObjects("txtunit" & j)
                cout.Text = dsdebit.Tables(0).Rows(0).Item("container_typeDebit2").ToString()
                cout = RptBOL.ReportDefinition.ReportObjects("txtquantity" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("QuantityDebit2").ToString(), 2)
                cout = RptBOL.ReportDefinition.ReportObjects("txtUnitprice" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("UnitpriceDebit2").ToString(), 2)
                cout = RptBOL.ReportDefinition.ReportObjects("txtprice" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit2").ToString(), 2)
                cout = RptBOL.ReportDefinition.ReportObjects("txtpricevnd" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit2").ToString() * tigia(dsdebit.Tables(0).Rows(0).Item("CurrencyDebit2").ToString(), dsdebit.Tables(0).Rows(0).Item("sailingdate").ToString()), 2)
                If dsdebit.Tables(0).Rows(0).Item("currencyDebit2").ToString() = "USD" Then
                    USDdu = USDdu + dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit2").ToString()
                Else
                    If dsdebit.Tables(0).Rows(0).Item("currencyDebit2").ToString() = "VND" Then
                        VNDdu = VNDdu + dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit2").ToString()
                    Else
                        If tgcy <> "" And tgcy <> dsdebit.Tables(0).Rows(0).Item("currencyDebit2").ToString() Then manyCur = True
                        ngoaite = ngoaite + dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit2").ToString()
                        ngoaiteVND = ngoaiteVND + CDbl(cout.Text)
                        tgcy = dsdebit.Tables(0).Rows(0).Item("currencyDebit2").ToString()
                    End If
                End If
                j = j + 1
            End If
            If dsdebit.Tables(0).Rows(0).Item("quantityDebit3").ToString() <> "" And dsdebit.Tables(0).Rows(0).Item("CustomerIDDebit3").ToString = gOutboundCusID Then
                Dim tmpitem As Object
                tmpitem = RptBOL.ReportDefinition.ReportObjects("txtitem" & j)
                tmpitem.Text = dsdebit.Tables(0).Rows(0).Item("itemsDebit3").ToString()
                str1 = " select * from charge where charge like  N'%" & Replace(dsdebit.Tables(0).Rows(0).Item("itemsDebit3").ToString(), "'", "''") & "%' "
                ds = ReadDataSet(str1)

                If ds.Tables(0).Rows.Count > 0 Then
                    tmpitem.Text = ds.Tables(0).Rows(0).Item("charge_code").ToString()
                Else
                    tmpitem.Text = dsdebit.Tables(0).Rows(0).Item("itemsDebit3").ToString()
                End If
                cout = RptBOL.ReportDefinition.ReportObjects("txtcur" & j)
                cout.Text = dsdebit.Tables(0).Rows(0).Item("currencyDebit3").ToString()
                cout = RptBOL.ReportDefinition.ReportObjects("txtunit" & j)
                cout.Text = dsdebit.Tables(0).Rows(0).Item("container_typeDebit3").ToString()
                cout = RptBOL.ReportDefinition.ReportObjects("txtquantity" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("QuantityDebit3").ToString(), 2)
                cout = RptBOL.ReportDefinition.ReportObjects("txtUnitprice" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("UnitpriceDebit3").ToString(), 2)
                cout = RptBOL.ReportDefinition.ReportObjects("txtprice" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit3").ToString(), 2)
                cout = RptBOL.ReportDefinition.ReportObjects("txtpricevnd" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit3").ToString() * tigia(dsdebit.Tables(0).Rows(0).Item("CurrencyDebit3").ToString(), dsdebit.Tables(0).Rows(0).Item("sailingdate").ToString()), 2)
                If dsdebit.Tables(0).Rows(0).Item("currencyDebit3").ToString() = "USD" Then
                    USDdu = USDdu + dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit3").ToString()
                Else
                    If dsdebit.Tables(0).Rows(0).Item("currencyDebit3").ToString() = "VND" Then
                        VNDdu = VNDdu + dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit3").ToString()
                    Else
                        If tgcy <> "" And tgcy <> dsdebit.Tables(0).Rows(0).Item("currencyDebit3").ToString() Then manyCur = True
                        ngoaite = ngoaite + dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit3").ToString()
                        ngoaiteVND = ngoaiteVND + CDbl(cout.Text)
                        tgcy = dsdebit.Tables(0).Rows(0).Item("currencyDebit3").ToString()
                    End If
                End If
                j = j + 1
            End If
            If dsdebit.Tables(0).Rows(0).Item("quantityDebit4").ToString() <> "" And dsdebit.Tables(0).Rows(0).Item("CustomerIDDebit4").ToString = gOutboundCusID Then
                Dim tmpitem As Object
                tmpitem = RptBOL.ReportDefinition.ReportObjects("txtitem" & j)
                tmpitem.Text = dsdebit.Tables(0).Rows(0).Item("itemsDebit4").ToString()
                str1 = " select * from charge where charge like  N'%" & Replace(dsdebit.Tables(0).Rows(0).Item("itemsDebit4").ToString(), "'", "''") & "%' "
                ds = ReadDataSet(str1)

                If ds.Tables(0).Rows.Count > 0 Then
                    tmpitem.Text = ds.Tables(0).Rows(0).Item("charge_code").ToString()
                Else
                    tmpitem.Text = dsdebit.Tables(0).Rows(0).Item("itemsDebit4").ToString()
                End If
                ' Slot 4 writes the currency through its own tmpcur variable. cout is still
                ' reassigned to txtpricevnd further down, so the CDbl(cout.Text) in this slot
                ' reads the VND amount, as in the others.
                Dim tmpcur As Object
                tmpcur = RptBOL.ReportDefinition.ReportObjects("txtcur" & j)
                tmpcur.Text = dsdebit.Tables(0).Rows(0).Item("currencyDebit4").ToString()
                cout = RptBOL.ReportDefinition.ReportObjects("txtunit" & j)
                cout.Text = dsdebit.Tables(0).Rows(0).Item("container_typeDebit4").ToString()
                cout = RptBOL.ReportDefinition.ReportObjects("txtquantity" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("QuantityDebit4").ToString(), 2)
                cout = RptBOL.ReportDefinition.ReportObjects("txtUnitprice" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("UnitpriceDebit4").ToString(), 2)
                cout = RptBOL.ReportDefinition.ReportObjects("txtprice" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit4").ToString(), 2)
                cout = RptBOL.ReportDefinition.ReportObjects("txtpricevnd" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit4").ToString() * tigia(dsdebit.Tables(0).Rows(0).Item("CurrencyDebit4").ToString(), dsdebit.Tables(0).Rows(0).Item("sailingdate").ToString()), 2)
                If dsdebit.Tables(0).Rows(0).Item("currencyDebit4").ToString() = "USD" Then
                    USDdu = USDdu + dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit4").ToString()
                Else
                    If dsdebit.Tables(0).Rows(0).Item("currencyDebit4").ToString() = "VND" Then
                        VNDdu = VNDdu + dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit4").ToString()
                    Else
                        If tgcy <> "" And tgcy <> dsdebit.Tables(0).Rows(0).Item("currencyDebit4").ToString() Then manyCur = True
                        ngoaite = ngoaite + dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit4").ToString()
                        ngoaiteVND = ngoaiteVND + CDbl(cout.Text)
                        tgcy = dsdebit.Tables(0).Rows(0).Item("currencyDebit4").ToString()
                    End If
                End If
                j = j + 1
            End If
            If dsdebit.Tables(0).Rows(0).Item("quantityDebit5").ToString() <> "" And dsdebit.Tables(0).Rows(0).Item("CustomerIDDebit5").ToString = gOutboundCusID Then
                Dim tmpitem As Object
                tmpitem = RptBOL.ReportDefinition.ReportObjects("txtitem" & j)
                tmpitem.Text = dsdebit.Tables(0).Rows(0).Item("itemsDebit5").ToString()
                str1 = " select * from charge where charge like  N'%" & Replace(dsdebit.Tables(0).Rows(0).Item("itemsDebit5").ToString(), "'", "''") & "%' "
                ds = ReadDataSet(str1)

                If ds.Tables(0).Rows.Count > 0 Then
                    tmpitem.Text = ds.Tables(0).Rows(0).Item("charge_code").ToString()
                Else
                    tmpitem.Text = dsdebit.Tables(0).Rows(0).Item("itemsDebit5").ToString()
                End If
                cout = RptBOL.ReportDefinition.ReportObjects("txtcur" & j)
                cout.Text = dsdebit.Tables(0).Rows(0).Item("currencyDebit5").ToString()
                cout = RptBOL.ReportDefinition.ReportObjects("txtunit" & j)
                cout.Text = dsdebit.Tables(0).Rows(0).Item("container_typeDebit5").ToString()
                cout = RptBOL.ReportDefinition.ReportObjects("txtquantity" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("QuantityDebit5").ToString(), 2)
                cout = RptBOL.ReportDefinition.ReportObjects("txtUnitprice" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("UnitpriceDebit5").ToString(), 2)
                cout = RptBOL.ReportDefinition.ReportObjects("txtprice" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit5").ToString(), 2)
                cout = RptBOL.ReportDefinition.ReportObjects("txtpricevnd" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit5").ToString() * tigia(dsdebit.Tables(0).Rows(0).Item("CurrencyDebit5").ToString(), dsdebit.Tables(0).Rows(0).Item("sailingdate").ToString()), 2)
                If dsdebit.Tables(0).Rows(0).Item("currencyDebit5").ToString() = "USD" Then
                    USDdu = USDdu + dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit5").ToString()
                Else
                    If dsdebit.Tables(0).Rows(0).Item("currencyDebit5").ToString() = "VND" Then
                        VNDdu = VNDdu + dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit5").ToString()
                    Else
                        If tgcy <> "" And tgcy <> dsdebit.Tables(0).Rows(0).Item("currencyDebit5").ToString() Then manyCur = True
                        ngoaite = ngoaite + dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit5").ToString()
                        ngoaiteVND = ngoaiteVND + CDbl(cout.Text)
                        tgcy = dsdebit.Tables(0).Rows(0).Item("currencyDebit5").ToString()
                    End If
                End If
                j = j + 1
            End If
            If dsdebit.Tables(0).Rows(0).Item("quantityDebit6").ToString() <> "" And dsdebit.Tables(0).Rows(0).Item("CustomerIDDebit6").ToString = gOutboundCusID Then
                Dim tmpitem As Object
                tmpitem = RptBOL.ReportDefinition.ReportObjects("txtitem" & j)
                tmpitem.Text = dsdebit.Tables(0).Rows(0).Item("itemsDebit6").ToString()
                str1 = " select * from charge where charge like  N'%" & Replace(dsdebit.Tables(0).Rows(0).Item("itemsDebit6").ToString(), "'", "''") & "%' "
                ds = ReadDataSet(str1)

                If ds.Tables(0).Rows.Count > 0 Then
                    tmpitem.Text = ds.Tables(0).Rows(0).Item("charge_code").ToString()
                Else
                    tmpitem.Text = dsdebit.Tables(0).Rows(0).Item("itemsDebit6").ToString()
                End If
                cout = RptBOL.ReportDefinition.ReportObjects("txtcur" & j)
                cout.Text = dsdebit.Tables(0).Rows(0).Item("currencyDebit6").ToString()
                cout = RptBOL.ReportDefinition.ReportObjects("txtunit" & j)
                cout.Text = dsdebit.Tables(0).Rows(0).Item("container_typeDebit6").ToString()
                cout = RptBOL.ReportDefinition.ReportObjects("txtquantity" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("QuantityDebit6").ToString(), 2)
                cout = RptBOL.ReportDefinition.ReportObjects("txtUnitprice" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("UnitpriceDebit6").ToString(), 2)
                cout = RptBOL.ReportDefinition.ReportObjects("txtprice" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit6").ToString(), 2)
                cout = RptBOL.ReportDefinition.ReportObjects("txtpricevnd" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit6").ToString() * tigia(dsdebit.Tables(0).Rows(0).Item("CurrencyDebit6").ToString(), dsdebit.Tables(0).Rows(0).Item("sailingdate").ToString()), 2)
                If dsdebit.Tables(0).Rows(0).Item("currencyDebit6").ToString() = "USD" Then
                    USDdu = USDdu + dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit6").ToString()
                Else
                    If dsdebit.Tables(0).Rows(0).Item("currencyDebit6").ToString() = "VND" Then
                        VNDdu = VNDdu + dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit6").ToString()
                    Else
                        If tgcy <> "" And tgcy <> dsdebit.Tables(0).Rows(0).Item("currencyDebit6").ToString() Then manyCur = True
                        ngoaite = ngoaite + dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit6").ToString()
                        ngoaiteVND = ngoaiteVND + CDbl(cout.Text)
                        tgcy = dsdebit.Tables(0).Rows(0).Item("currencyDebit6").ToString()
                    End If
                End If
                j = j + 1
            End If
            If dsdebit.Tables(0).Rows(0).Item("quantityDebit7").ToString() <> "" And dsdebit.Tables(0).Rows(0).Item("CustomerIDDebit7").ToString = gOutboundCusID Then
                Dim tmpitem As Object
                tmpitem = RptBOL.ReportDefinition.ReportObjects("txtitem" & j)
                tmpitem.Text = dsdebit.Tables(0).Rows(0).Item("itemsDebit7").ToString()
                str1 = " select * from charge where charge like  N'%" & Replace(dsdebit.Tables(0).Rows(0).Item("itemsDebit7").ToString(), "'", "''") & "%' "
                ds = ReadDataSet(str1)

                If ds.Tables(0).Rows.Count > 0 Then
                    tmpitem.Text = ds.Tables(0).Rows(0).Item("charge_code").ToString()
                Else
                    tmpitem.Text = dsdebit.Tables(0).Rows(0).Item("itemsDebit7").ToString()
                End If
                cout = RptBOL.ReportDefinition.ReportObjects("txtcur" & j)
                cout.Text = dsdebit.Tables(0).Rows(0).Item("currencyDebit7").ToString()
                cout = RptBOL.ReportDefinition.ReportObjects("txtunit" & j)
                cout.Text = dsdebit.Tables(0).Rows(0).Item("container_typeDebit7").ToString()
                cout = RptBOL.ReportDefinition.ReportObjects("txtquantity" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("QuantityDebit7").ToString(), 2)
                cout = RptBOL.ReportDefinition.ReportObjects("txtUnitprice" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("UnitpriceDebit7").ToString(), 2)
                cout = RptBOL.ReportDefinition.ReportObjects("txtprice" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit7").ToString(), 2)
                cout = RptBOL.ReportDefinition.ReportObjects("txtpricevnd" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit7").ToString() * tigia(dsdebit.Tables(0).Rows(0).Item("CurrencyDebit7").ToString(), dsdebit.Tables(0).Rows(0).Item("sailingdate").ToString()), 2)
                If dsdebit.Tables(0).Rows(0).Item("currencyDebit7").ToString() = "USD" Then
                    USDdu = USDdu + dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit7").ToString()
                Else
                    If dsdebit.Tables(0).Rows(0).Item("currencyDebit7").ToString() = "VND" Then
                        VNDdu = VNDdu + dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit7").ToString()
                    Else
                        If tgcy <> "" And tgcy <> dsdebit.Tables(0).Rows(0).Item("currencyDebit7").ToString() Then manyCur = True
                        ngoaite = ngoaite + dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit7").ToString()
                        ngoaiteVND = ngoaiteVND + CDbl(cout.Text)
                        tgcy = dsdebit.Tables(0).Rows(0).Item("currencyDebit7").ToString()
                    End If
                End If
                j = j + 1
            End If
            If dsdebit.Tables(0).Rows(0).Item("quantityDebit8").ToString() <> "" And dsdebit.Tables(0).Rows(0).Item("CustomerIDDebit8").ToString = gOutboundCusID Then
                Dim tmpitem As Object
                tmpitem = RptBOL.ReportDefinition.ReportObjects("txtitem" & j)
                tmpitem.Text = dsdebit.Tables(0).Rows(0).Item("itemsDebit8").ToString()
                str1 = " select * from charge where charge like  N'%" & Replace(dsdebit.Tables(0).Rows(0).Item("itemsDebit8").ToString(), "'", "''") & "%' "
                ds = ReadDataSet(str1)

                If ds.Tables(0).Rows.Count > 0 Then
                    tmpitem.Text = ds.Tables(0).Rows(0).Item("charge_code").ToString()
                Else
                    tmpitem.Text = dsdebit.Tables(0).Rows(0).Item("itemsDebit8").ToString()
                End If
                cout = RptBOL.ReportDefinition.ReportObjects("txtcur" & j)
                cout.Text = dsdebit.Tables(0).Rows(0).Item("currencyDebit8").ToString()
                cout = RptBOL.ReportDefinition.ReportObjects("txtunit" & j)
                cout.Text = dsdebit.Tables(0).Rows(0).Item("container_typeDebit8").ToString()
                cout = RptBOL.ReportDefinition.ReportObjects("txtquantity" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("QuantityDebit8").ToString(), 2)
                cout = RptBOL.ReportDefinition.ReportObjects("txtUnitprice" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("UnitpriceDebit8").ToString(), 2)
                cout = RptBOL.ReportDefinition.ReportObjects("txtprice" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit8").ToString(), 2)
                cout = RptBOL.ReportDefinition.ReportObjects("txtpricevnd" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit8").ToString() * tigia(dsdebit.Tables(0).Rows(0).Item("CurrencyDebit8").ToString(), dsdebit.Tables(0).Rows(0).Item("sailingdate").ToString()), 2)
                If dsdebit.Tables(0).Rows(0).Item("currencyDebit8").ToString() = "USD" Then
                    USDdu = USDdu + dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit8").ToString()
                Else
                    If dsdebit.Tables(0).Rows(0).Item("currencyDebit8").ToString() = "VND" Then
                        VNDdu = VNDdu + dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit8").ToString()
                    Else
                        If tgcy <> "" And tgcy <> dsdebit.Tables(0).Rows(0).Item("currencyDebit8").ToString() Then manyCur = True
                        ngoaite = ngoaite + dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit8").ToString()
                        ngoaiteVND = ngoaiteVND + CDbl(cout.Text)
                        tgcy = dsdebit.Tables(0).Rows(0).Item("currencyDebit8").ToString()
                    End If
                End If
                j = j + 1
            End If
            If dsdebit.Tables(0).Rows(0).Item("quantityDebit9").ToString() <> "" And dsdebit.Tables(0).Rows(0).Item("CustomerIDDebit9").ToString = gOutboundCusID Then
                Dim tmpitem As Object
                tmpitem = RptBOL.ReportDefinition.ReportObjects("txtitem" & j)
                tmpitem.Text = dsdebit.Tables(0).Rows(0).Item("itemsDebit9").ToString()
                str1 = " select * from charge where charge like  N'%" & Replace(dsdebit.Tables(0).Rows(0).Item("itemsDebit9").ToString(), "'", "''") & "%' "
                ds = ReadDataSet(str1)

                If ds.Tables(0).Rows.Count > 0 Then
                    tmpitem.Text = ds.Tables(0).Rows(0).Item("charge_code").ToString()
                Else
                    tmpitem.Text = dsdebit.Tables(0).Rows(0).Item("itemsDebit9").ToString()
                End If
                cout = RptBOL.ReportDefinition.ReportObjects("txtcur" & j)
                cout.Text = dsdebit.Tables(0).Rows(0).Item("currencyDebit9").ToString()
                cout = RptBOL.ReportDefinition.ReportObjects("txtunit" & j)
                cout.Text = dsdebit.Tables(0).Rows(0).Item("container_typeDebit9").ToString()
                cout = RptBOL.ReportDefinition.ReportObjects("txtquantity" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("QuantityDebit9").ToString(), 2)
                cout = RptBOL.ReportDefinition.ReportObjects("txtUnitprice" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("UnitpriceDebit9").ToString(), 2)
                cout = RptBOL.ReportDefinition.ReportObjects("txtprice" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit9").ToString(), 2)
                cout = RptBOL.ReportDefinition.ReportObjects("txtpricevnd" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit9").ToString() * tigia(dsdebit.Tables(0).Rows(0).Item("CurrencyDebit9").ToString(), dsdebit.Tables(0).Rows(0).Item("sailingdate").ToString()), 2)
                If dsdebit.Tables(0).Rows(0).Item("currencyDebit9").ToString() = "USD" Then
                    USDdu = USDdu + dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit9").ToString()
                Else
                    If dsdebit.Tables(0).Rows(0).Item("currencyDebit9").ToString() = "VND" Then
                        VNDdu = VNDdu + dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit9").ToString()
                    Else
                        If tgcy <> "" And tgcy <> dsdebit.Tables(0).Rows(0).Item("currencyDebit9").ToString() Then manyCur = True
                        ngoaite = ngoaite + dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit9").ToString()
                        ngoaiteVND = ngoaiteVND + CDbl(cout.Text)
                        tgcy = dsdebit.Tables(0).Rows(0).Item("currencyDebit9").ToString()
                    End If
                End If
                j = j + 1
            End If
            ' With all ten slots qualifying, j runs through 1 to 10. The layout therefore needs
            ' txtitem, txtcur, txtunit, txtquantity, txtUnitprice, txtprice and txtpricevnd
            ' objects numbered up to 10, or the lookup fails and the form closes.
            If dsdebit.Tables(0).Rows(0).Item("quantityDebit10").ToString() <> "" And dsdebit.Tables(0).Rows(0).Item("CustomerIDDebit10").ToString = gOutboundCusID Then
                Dim tmpitem As Object
                tmpitem = RptBOL.ReportDefinition.ReportObjects("txtitem" & j)
                tmpitem.Text = dsdebit.Tables(0).Rows(0).Item("itemsDebit10").ToString()
                str1 = " select * from charge where charge like  N'%" & Replace(dsdebit.Tables(0).Rows(0).Item("itemsDebit10").ToString(), "'", "''") & "%' "
                ds = ReadDataSet(str1)

                If ds.Tables(0).Rows.Count > 0 Then
                    tmpitem.Text = ds.Tables(0).Rows(0).Item("charge_code").ToString()
                Else
                    tmpitem.Text = dsdebit.Tables(0).Rows(0).Item("itemsDebit10").ToString()
                End If
                cout = RptBOL.ReportDefinition.ReportObjects("txtcur" & j)
                cout.Text = dsdebit.Tables(0).Rows(0).Item("currencyDebit10").ToString()
                cout = RptBOL.ReportDefinition.ReportObjects("txtunit" & j)
                cout.Text = dsdebit.Tables(0).Rows(0).Item("container_typeDebit10").ToString()
                cout = RptBOL.ReportDefinition.ReportObjects("txtquantity" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("QuantityDebit10").ToString(), 2)
                cout = RptBOL.ReportDefinition.ReportObjects("txtUnitprice" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("UnitpriceDebit10").ToString(), 2)
                cout = RptBOL.ReportDefinition.ReportObjects("txtprice" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit10").ToString(), 2)
                cout = RptBOL.ReportDefinition.ReportObjects("txtpricevnd" & j)
                cout.Text = FormatNumber(dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit10").ToString() * tigia(dsdebit.Tables(0).Rows(0).Item("CurrencyDebit10").ToString(), dsdebit.Tables(0).Rows(0).Item("sailingdate").ToString()), 2)
                If dsdebit.Tables(0).Rows(0).Item("currencyDebit10").ToString() = "USD" Then
                    USDdu = USDdu + dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit10").ToString()
                Else
                    If dsdebit.Tables(0).Rows(0).Item("currencyDebit10").ToString() = "VND" Then
                        VNDdu = VNDdu + dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit10").ToString()
                    Else
                        If tgcy <> "" And tgcy <> dsdebit.Tables(0).Rows(0).Item("currencyDebit10").ToString() Then manyCur = True
                        ngoaite = ngoaite + dsdebit.Tables(0).Rows(0).Item("pricetruocthueDebit10").ToString()
                        ngoaiteVND = ngoaiteVND + CDbl(cout.Text)
                        tgcy = dsdebit.Tables(0).Rows(0).Item("currencyDebit10").ToString()
                    End If
                End If
                j = j + 1
            End If
        End If
        ' Amounts in different other currencies are not added together: their total is then the
        ' sum of their VND amounts, labelled VND.
        If manyCur Then
            ngoaite = ngoaiteVND
            tgcy = "VND"
        End If

        Dim tmpsayiten As Object
        tmpsayiten = RptBOL.ReportDefinition.ReportObjects("txtsayusd")
        Dim tmpsayvnd As Object
        tmpsayvnd = RptBOL.ReportDefinition.ReportObjects("txtsayVND")

        Dim cout2 As Object
        cout2 = RptBOL.ReportDefinition.ReportObjects("totalUSDVND")
        ' The Total Amount line lists each bucket in its own currency. For example, VND 500,000,
        ' USD 120 and EUR 50 print as "Total Amount:   VND 500,000.00  USD 120.00  EUR 50.00".
        ' With no other-currency slot, the line ends in a blank code and 0.00.
        cout2.Text = "Total Amount:   VND " & FormatNumber(VNDdu, 2) & "  USD " & FormatNumber(USDdu, 2) & "  " & tgcy & " " & FormatNumber(ngoaite, 2)
        Dim cout3 As Object
        cout3 = RptBOL.ReportDefinition.ReportObjects("totalUSDVND1")
        ' The Sub Total line shows each bucket converted to VND at the sailingdate rate. It reads
        ' row 0 of dsdebit outside the row-count check above, so an outbound query with no row
        ' raises an error here and closes the form.
        cout3.Text = "Sub Total:   VND " & FormatNumber(VNDdu, 2) & "  VND " & FormatNumber((USDdu * tigia("USD", dsdebit.Tables(0).Rows(0).Item("sailingdate").ToString)), 2) & "  VND " & FormatNumber((ngoaite * tigia(tgcy, dsdebit.Tables(0).Rows(0).Item("sailingdate").ToString)), 2)
        Dim tongdu As Double
        ' The grand total is VND plus USD times its rate plus the other bucket times tigia for
        ' tgcy. For example, 500,000 + 120 × 25,000 + 0 gives 3,500,000. With no other-currency
        ' slot, ngoaite is 0, so that last term adds 0 whatever tigia returns for an empty code.
        tongdu = VNDdu + (USDdu * tigia("USD", dsdebit.Tables(0).Rows(0).Item("sailingdate").ToString)) + (ngoaite * tigia(tgcy, dsdebit.Tables(0).Rows(0).Item("sailingdate").ToString))
        cout = RptBOL.ReportDefinition.ReportObjects("tongcong")
        ' The grand total is shown with no decimals: 3,500,000.4 prints as "3,500,000". The words
        ' text below is built from the unrounded value.
        cout.Text = FormatNumber(tongdu, 0).ToString
        ' txtsayusd receives the words form of tongdu produced by Convert.VNumberToWord with the
        ' currency code "VND".
        tmpsayiten.text = Convert.VNumberToWord(tongdu, "VND")
        Dim strsay As String
        Dim str2 As String()
        str2 = Split(strsay, vbCr)
        Dim strtb As String
        For i As Integer = 0 To str2.Length - 1
            strtb = strtb & str2(i).Replace(Chr(10), "")
            For k As Integer = str2(i).Length To tmpPhi.Width \ 10
                strtb = strtb & " "
            Next

        Next
        tmpPhi.Text = strtb

        Dim day, month, year As Integer
        '-------------Box Remark  ------------
        Dim month1 As Date = frmInBoundRemarks.dtpPrintdate.Value
        Dim dayp, monthp, yearp As CrystalDecisions.CrystalReports.Engine.TextObject
        dayp = RptBOL.ReportDefinition.ReportObjects("Day")
        ' As in PrintRpt, the day, month and year boxes come from the print-date picker on
        ' frmInBoundRemarks.
        dayp.Text = month1.Day
        monthp = RptBOL.ReportDefinition.ReportObjects("Month")
        monthp.Text = month1.Month
        yearp = RptBOL.ReportDefinition.ReportObjects("Year")
        yearp.Text = month1.Year

        CrystalReportViewer1.ReportSource = RptBOL
        If flag = 1 Then
            Dim margins As Object = RptBOL.PrintOptions.PageMargins
            margins.topMargin = gTopM
            margins.bottomMargin = gBottomM
            margins.leftMargin = gLeftM
            margins.rightMargin = gRightM
            RptBOL.PrintOptions.ApplyPageMargins(margins)
        End If
        If frmMain.mnuReportOrientationPortrait.Checked Then
            RptBOL.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
        Else
            RptBOL.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
        End If
        RptBOL.Refresh()

        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.Show()
        Exit Sub
' Reached on any runtime error after the On Error statement. The form closes first and the error
' text is shown afterwards; the viewer keeps whatever source it had.
ErrorHandler:
        Me.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Sets the Oversea checkbox caption and builds the job-profit report as soon as the form
    ''' loads. When frmInBoundRemarks counts more than one bill, the form hides itself before
    ''' PrintRpt runs.
    ''' </summary>
    Private Sub frmRptArrival_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.chkoversea.Text = "Oversea"
        If frmInBoundRemarks.CountBill > 1 Then Me.Hide()
        PrintRpt()

    End Sub

    Private Sub cmdprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ComboBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Ticking or unticking the box rebuilds the whole job-profit report, re-querying every table,
    ''' so the goods text moves between the Description and Description1 boxes.
    ''' </summary>
    Private Sub chkAttachDescription_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAttachDescription.CheckedChanged
        Call PrintRpt()
    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub

    ''' <summary>
    ''' Refresh reruns PrintRpt from the start. This reloads every table and resets the SOA fields,
    ''' which picks up edits saved since the last print.
    ''' </summary>
    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        Call PrintRpt()
    End Sub
    ''' <summary>
    ''' These fields carry values from the last PrintRpt run to Button1_Click. They are all Strings,
    ''' so the numeric zeros assigned in PrintRpt arrive as the text "0".
    ''' </summary>
    Dim sochungtu As String
    Dim ngay As String
    Dim customerid As String
    Dim amountdebit As String
    Dim amountcredit As String
    Dim chiho As String
    Dim total As String
    ''' <summary>
    ''' This saves one SOA entry keyed by sochungtu and customerid. A matching row is overwritten;
    ''' otherwise a new row with a fresh soaid is added. A failed save shows the error message.
    ''' Button1 is hidden in the designer.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim rs As New Recordset
            Dim str As String


            ' The soa row is located by document number and customer id. The recordset opens on
            ' strconn through ADO, not on the strconnDG connection that the SqlClient loaders use.
            str = " select * from soa WHERE sochungtu='" & Replace(sochungtu, "'", "''") & "' and customerid='" & Replace(customerid, "'", "''") & "'"
            rs.Open(str, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
            With rs
                If rs.EOF Then
                    .AddNew()
                    .Fields("soaid").Value = NewId()
                End If

                ' The customer id is written wrapped in braces, so a field holding abc is stored
                ' as "{abc}". ngay, sochungtu, amountdebit, chiho and total are written as the
                ' text PrintRpt left in them.
                .Fields("customerid").Value = "{" & customerid & "}"
                .Fields("ngay").Value = ngay
                .Fields("sochungtu").Value = sochungtu
                .Fields("amountdebit").Value = amountdebit
                .Fields("chiho").Value = chiho
                .Fields("total").Value = total
                ' iol is always set to "I" for rows saved here. With an optimistic lock, Update
                ' writes the new or changed row back when it is called.
                .Fields("iol").Value = "I"
                .Update()
            End With
            rs.Close()

            DisplayMessage(True, "Complete.!(SOA)", "", MsgBoxStyle.Exclamation)
        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description, ""))
        End Try

    End Sub
End Class

' Builds Crystal Reports output for the logistics job selected by gLogisticsID. PrintRpt loads
' ReportJobProfit and PrintRpt_tigia loads ReportDebit. Both first run four query helpers that
' refill the bill, cargo, customer and remark tables, then copy row 0 of those tables into named
' text objects of the loaded report and hand the report to CrystalReportViewer1. PrintRpt totals
' the job's Debit and Credit freight lines into income, expense and profit, and it resets and
' refills the private SOA fields that Button1_Click later writes to the soa table. PrintRpt_tigia
' lays out up to ten numbered charge slots from one outbound row and totals them per currency.
' Load, the refresh button and the description checkbox each rebuild the report by calling
' PrintRpt.
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
''' <summary>
''' Shows one logistics job, keyed by gLogisticsID, as a Crystal report with income, expense and
''' profit. It can also print a debit note or save the result to soa.
''' </summary>
Public Class frmPrintLogisticsJobprofit
    ''' <summary>
    ''' Read only by CheckLCLCargo, which puts Vessel and VoyAge into its WHERE clause with any
    ''' apostrophe doubled.
    ''' </summary>
    Dim Vessel As String
    Dim VoyAge As String
    ''' <summary>
    ''' Points at Tables(0) of dsCustomerInfo after each QueryCustomerInfo. The report code reads
    ''' only row 0, and only after checking that Rows.Count is above zero.
    ''' </summary>
    Public oTableCustomerInfo As DataTable
    ''' <summary>
    ''' Replaced by a new table on every QueryRemark call. PrintRpt and PrintRpt_tigia read
    ''' sailingdate, ETA and CY_CFS_ITEM from its first row.
    ''' </summary>
    Public oTableremarks As DataTable
    ''' <summary>
    ''' Created once per form and kept between refreshes. Fill writes into its "BillOfLadingList"
    ''' table, so that table must be cleared before each Fill.
    ''' </summary>
    Public dsCustomerInfo As New DataSet
    ''' <summary>
    ''' Holds the full logistics row for the job. Both report builders take REF, NODEBIT,
    ''' DESCRIPTION and the carrier fields from row 0.
    ''' </summary>
    Public oTableBillOfLading As DataTable
    ''' <summary>
    ''' Lives for the life of the form, like dsCustomerInfo, and gets the same clear-then-fill
    ''' treatment in QueryBillOfLading.
    ''' </summary>
    Public dsBillOfLading As New DataSet
    ''' <summary>
    ''' Holds the containerlogistics rows for the job. PrintRpt sums over every row, while
    ''' PrintRpt_tigia reads only the numbered columns of row 0.
    ''' </summary>
    Public oTableCargoInfo As DataTable
    ''' <summary>
    ''' Kept across refreshes. QueryCargo clears the old table before Fill adds the new rows.
    ''' </summary>
    Public dsCargoInfo As New DataSet
    ''' <summary>
    ''' Set flag to 1 before printing to apply the global margins gTopM, gBottomM, gLeftM and
    ''' gRightM.
    ''' </summary>
    Public flag As Integer
    Dim oTableCountContainerType As New DataTable
    Const strBillOfLadingSelect As String = _
           "SELECT BillOfLadingIB.BLIB_Id as BillOfLadingId,BillOfLadingIB.BLIB_NO ,  Vessel as OCeanVessel,VoyAge,POR,REF, PoL,DEST,ICDPort, PoD, Del, " & _
           "DESCRIPTIONFORSHIPPER, DESCRIPTIONOFGOODS,MARKS,CY_CFS_ITEM, BL_TYPE "
    Const strCargo As String = _
          "Select Container.CONTAINER_NO,Seal,Container.CTN_SIZE_TYPE,Amount,Kind,RECEIVEDATE,Note,Meas,MeasUnit,GROSSWEIGHT,GROSSUNIT "
    ''' <summary>
    ''' Only the three party columns are selected; MakeQueryCustomerInfo appends FROM and WHERE.
    ''' </summary>
    Const strCustomerInfo As String = _
      "Select Shipper,     Consignee,   Notify  "
    ''' <summary>
    ''' These hold the values Button1_Click writes to soa; PrintRpt sets them.
    ''' </summary>
    Private sochungtu, ngay, customerid, amountdebit, amountcredit, chiho, total As String
    ''' <summary>
    ''' The SQL text depends only on gLogisticsID; argCriteria and index do not change it. For
    ''' example, gLogisticsID "A'B" gives ...WHERE  BLoB_ID= 'A''B' And Continued=1.
    ''' </summary>
    Private Function MakeQueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String

        ' Any runtime error jumps to L0. L0 shows the message and still returns whatever strSelect
        ' held at that point.
        On Error GoTo L0
        Dim strSelect As String
        strSelect = strCustomerInfo

        ' The three party columns come from the same logistics table that QueryBillOfLading and
        ' QueryRemark read, so all three queries see one job row.
        strSelect = strSelect & " FROM logistics "

        strSelect = strSelect & "  "

        strSelect = strSelect & "  "
        ' The two empty concatenations before this step only add spaces. The WHERE keyword is
        ' followed directly by the single key condition.
        strSelect = strSelect & "WHERE "

        ' Doubling apostrophes keeps gLogisticsID inside the quoted literal. Only rows with
        ' Continued=1 are returned.
        strSelect = strSelect & " BLoB_ID= '" & Replace(gLogisticsID, "'", "''") & "' And Continued=1"

        ' Returning here keeps the normal path from running into the L0 handler below.
        Return strSelect
' Reached only on error. The caller gets back a partly built or empty query and then runs it
' anyway.
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strSelect
    End Function
    ''' <summary>
    ''' Builds the SQL, opens a SqlConnection on strconnDG, clears the old table, fills
    ''' dsCustomerInfo and repoints oTableCustomerInfo. location is never read, and index only
    ''' reaches MakeQueryCustomerInfo.
    ''' </summary>
    Private Sub QueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)

        On Error GoTo L0
        Dim cn As New SqlConnection(strconnDG)
        Dim cm As SqlCommand
        Dim da As SqlDataAdapter
        Dim ds As New DataSet
        Dim strSql As String

        ' An Optional String argument defaults to "", so this branch runs only when a caller
        ' passes Nothing explicitly. Both branches produce the same text.
        If IsNothing(argCriteria) Then
            strSql = MakeQueryCustomerInfo("", 1)
        Else
            strSql = MakeQueryCustomerInfo(argCriteria, index)
        End If

        ' The command and the adapter share cn. The adapter uses the open connection and does not
        ' open its own.
        cm = New SqlCommand(strSql, cn)
        da = New SqlDataAdapter(cm)

        ' Open Connection
        Me.Cursor = Cursors.WaitCursor
        ' Because the connection is opened here and not by the adapter, Fill leaves it open
        ' afterwards. The explicit Close below is what releases it.
        cn.Open()

        ' Clear Table and fill Data
        If Not IsNothing(oTableCustomerInfo) Then oTableCustomerInfo.Clear()

        ' Fill adds rows into the existing "BillOfLadingList" table of the shared DataSet.
        ' Clearing the previous table first is what stops a refresh from doubling the rows.
        da.Fill(dsCustomerInfo, "BillOfLadingList")
        ' Tables(0) is the table Fill just wrote to, as long as no other table was added to
        ' dsCustomerInfo first.
        oTableCustomerInfo = dsCustomerInfo.Tables(0)
        ' On error, L0 runs instead, so the close and the cursor reset here are skipped on that
        ' path.
        cn.Close()
        Me.Cursor = Cursors.Default

        ' Keeps the success path from falling into the L0 message.
        Exit Sub
L0:
        ' msgErr builds the text from the form and the error description. The sub then ends with
        ' the table in whatever state Fill left it.
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Selects every column of the logistics row for gLogisticsID, which is why PrintRpt can read
    ''' REF, NODEBIT, mblcarrier, hblhawb and DESCRIPTION from it. With argCriteria " AND
    ''' Continued=1", the text ends with ')   AND Continued=1'.
    ''' </summary>
    Private Function MakeQueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String

        On Error GoTo L0
        Dim strSelect As String
        ' select * is used so that every column PrintRpt and PrintRpt_tigia look up by name is
        ' present. A column missing from the table raises only when it is read.
        strSelect = " select * from logistics "
        ' The key is wrapped in parentheses, so any appended criteria start after the closing
        ' parenthesis.
        strSelect = strSelect & " WHERE (BLob_ID = '" & Replace(gLogisticsID, "'", "''") & "') "
        strSelect = strSelect & "  "
        ' check the type of argCriteria
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            ' argCriteria is appended right after the closing parenthesis of the WHERE clause, so
            ' it must begin with a connector such as " AND ". The recursive call passes "" and so
            ' ends after one level.
            Return MakeQueryBillOfLading("", 1) & argCriteria
        Else
            Return strSelect
        End If

' Error path only. strSelect may already hold the complete base query, and it is returned
' unchanged.
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strSelect
    End Function

    ''' <summary>
    ''' Same pattern as QueryCustomerInfo, but against the full logistics row. All three report
    ''' paths call it before they read oTableBillOfLading.
    ''' </summary>
    Private Sub QueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)

        On Error GoTo L0
        Dim cn As New SqlConnection(strconnDG)
        Dim cm As SqlCommand
        Dim da As SqlDataAdapter
        Dim ds As New DataSet

        Dim strSql As String

        If IsNothing(argCriteria) Then
            strSql = MakeQueryBillOfLading("", 1)
        Else
            strSql = MakeQueryBillOfLading(argCriteria, index)
        End If
        ' strSql is the text from MakeQueryBillOfLading, with any extra criteria already appended.
        cm = New SqlCommand(strSql, cn)
        da = New SqlDataAdapter(cm)

        ' Open Connection
        Me.Cursor = Cursors.WaitCursor
        cn.Open()

        ' Clear Table and fill Data
        If Not IsNothing(oTableBillOfLading) Then oTableBillOfLading.Clear()

        ' Same as the customer query: the table is cleared before Fill so repeated refreshes do
        ' not stack rows.
        da.Fill(dsBillOfLading, "BillOfLadingList")
        ' After Fill, oTableBillOfLading again points at the refilled table in dsBillOfLading.
        oTableBillOfLading = dsBillOfLading.Tables(0)
        cn.Close()
        Me.Cursor = Cursors.Default

        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Reads containerlogistics by its outboundid column, compared with gLogisticsID. Cargo rows
    ''' are therefore keyed to the same job id as the logistics row.
    ''' </summary>
    Private Function MakeQueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String

        On Error GoTo L0

        Dim strSelect As String
        ' select * is needed because PrintRpt reads sokien/sokg/sokhoi/ContainerNo/Containertype
        ' and PrintRpt_tigia reads the numbered containerno1..9, seal1..9 and sokien1..9 columns.
        strSelect = " select * from containerlogistics "
        strSelect = strSelect & "WHERE (outboundid = '" & Replace(gLogisticsID, "'", "''") & "') "
        ' check the type of argCriteria
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            ' argCriteria is appended as is after the WHERE group and must start with its own
            ' connector, for example " AND ...".
            Return strSelect & argCriteria
        Else
            Return strSelect
        End If

L0:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strSelect
    End Function

    ''' <summary>
    ''' Same clear-then-fill sequence against dsCargoInfo. PrintRpt computes its capped count right
    ''' after this, so the table must exist once this returns.
    ''' </summary>
    Private Sub QueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)

        On Error GoTo L0
        Dim cn As New SqlConnection(strconnDG)
        Dim cm As SqlCommand
        Dim da As SqlDataAdapter
        Dim ds As New DataSet

        Dim strSql As String

        If IsNothing(argCriteria) Then
            strSql = MakeQueryCargo("", 1)
        Else
            strSql = MakeQueryCargo(argCriteria, index)
        End If

        cm = New SqlCommand(strSql, cn)
        da = New SqlDataAdapter(cm)

        ' Open Connection
        Me.Cursor = Cursors.WaitCursor
        cn.Open()

        ' Clear Table and fill Data
        If Not IsNothing(oTableCargoInfo) Then oTableCargoInfo.Clear()

        ' Cleared before Fill for the same reason; dsCargoInfo keeps its table between calls.
        da.Fill(dsCargoInfo, "BillOfLadingList")
        ' If Fill failed on the very first call, oTableCargoInfo stays Nothing, and PrintRpt's
        ' count step then raises into its Catch.
        oTableCargoInfo = dsCargoInfo.Tables(0)
        cn.Close()
        Me.Cursor = Cursors.Default

        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Uses the same filter as MakeQueryCustomerInfo, including Continued=1, but selects every
    ''' column. The result goes into a local DataSet instead of a shared one.
    ''' </summary>
    Private Sub QueryRemark(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)

        On Error GoTo L0
        Dim cn As New SqlConnection(strconnDG)
        Dim cm As SqlCommand
        Dim da As SqlDataAdapter
        Dim ds As New DataSet

        Dim strSql As String

        ' select * covers sailingdate, ETA and CY_CFS_ITEM, the three columns the report builders
        ' read from this table.
        strSql = "SELECT * "
        strSql = strSql & "FROM logistics "
        ' The doubled apostrophes keep the key inside its quotes, the same as in the other query
        ' builders.
        strSql = strSql & "WHERE BLoB_id = '" & Replace(gLogisticsID, "'", "''") & "' And Continued=1"
        cm = New SqlCommand(strSql, cn)
        da = New SqlDataAdapter(cm)

        ' Open Connection
        Me.Cursor = Cursors.WaitCursor
        cn.Open()

        ' Clear Table and fill Data
        If Not IsNothing(oTableremarks) Then oTableremarks.Clear()

        ' This fills a fresh local DataSet, so oTableremarks is replaced on every call rather than
        ' refilled.
        da.Fill(ds, "remarks")
        ' oTableremarks now refers to the local DataSet's table, which replaces the table it held
        ' before.
        oTableremarks = ds.Tables(0)
        cn.Close()
        Me.Cursor = Cursors.Default

        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Public Sub QueryCountContainer()
        Try
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' This returns True only when another bill on the same Vessel and VoyAge shares a container
    ''' with gBillNoInBound, and gBillNoInBound has no Freight_Charge_IB rows. After an exception
    ''' the function falls through and returns False.
    ''' </summary>
    Function CheckLCLCargo() As Boolean
        ' Any failure in building or running the query goes to the Catch. The function then ends
        ' without a Return, so the caller gets False.
        Try
            Dim strQuery As String
            ' Top 1 is enough because only whether a row exists matters, not which container it
            ' is.
            strQuery = "select Top 1 Container_No "
            ' CargoIb links containers to bills. Both joins must match for a row to count.
            strQuery = strQuery & " From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strQuery = strQuery & " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID)"
            ' Selects cargo on the same Vessel and VoyAge that belongs to any bill other than
            ' gBillNoInBound, with only Continued=1 cargo rows included.
            strQuery = strQuery & " Where Vessel='" & Replace(Vessel, "'", "''") & "' And VoyAge='" & Replace(VoyAge, "'", "''") & "' And CargoIB.Continued=1 And BLIB_NO <>'" & Replace(gBillNoInBound, "'", "''") & "'"
            ' The container must also be one that gBillNoInBound itself carries, so both bills
            ' share that container number.
            strQuery = strQuery & " And Container_No In "
            strQuery = strQuery & "(Select Container_No From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strQuery = strQuery & " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID) Where BLIB_NO='" & Replace(gBillNoInBound, "'", "''") & "' And CargoIB.continued=1) "
            ' The correlated count must be zero. If any Freight_Charge_IB row joins to
            ' gBillNoInBound, no row is returned and the result is False.
            strQuery = strQuery & " And (select count(*) from (Freight_Charge_IB LEFT JOIN BillOfLadingIB On Freight_Charge_IB.BLIB_ID=BillOfLadingIB.BLIB_ID) Where BLIB_No='" & Replace(gBillNoInBound, "'", "''") & "')=0"
            Dim tblBillCheck As DataTable
            tblBillCheck = New DataTable
            ' ReadTable's result replaces the empty DataTable created just before it.
            tblBillCheck = ReadTable(strQuery)
            ' No matching row means no other bill shares a container under the conditions above.
            If tblBillCheck.Rows.Count = 0 Then
                Return False
            End If
            Return True
        Catch ex As Exception
            ' After the message the Try ends and so does the function, which then returns its
            ' default value.
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Function
    ''' <summary>
    ''' Builds the job profit report. It resets the SOA fields, reloads the bill, cargo, customer
    ''' and remark tables, then fills ReportJobProfit and shows it.
    ''' </summary>
    Public Sub PrintRpt()
        ' Every failure in the build, including a missing report object or a bad number, lands in
        ' the single Catch at the end. Only the txtsale and txtchargeable steps and the per-row
        ' cargo steps catch their own errors.
        Try
            ' sochungtu and ngay are cleared at the start of every build, so a failed build leaves
            ' them blank rather than stale.
            sochungtu = ""
            ngay = ""
            ' These fields are Strings, so the numeric zeros are stored as "0". Button1_Click
            ' saves whatever the last PrintRpt left here.
            customerid = "{00000000-0000-0000-0000-000000000000}"
            amountdebit = 0
            amountcredit = 0
            chiho = 0
            total = 0
            ' All four tables are reloaded before any report object is set. The report therefore
            ' always reflects the current gLogisticsID, even after a refresh.
            QueryBillOfLading("", 1, 0)
            QueryCargo("", 1, 0)
            QueryCustomerInfo("", 1, 0)
            QueryRemark("", 1, 0)
            Dim icount As Integer
            Dim icotruncargo As Integer
            ' The count is capped at 16. With 20 cargo rows, icount = 16 and icotruncargo = 3.
            ' With no rows, icount = -1 and icotruncargo = 0.
            icount = CInt(IIf(oTableCargoInfo.Rows.Count - 1 > 16, 16, oTableCargoInfo.Rows.Count - 1))
            icotruncargo = oTableCargoInfo.Rows.Count - 1 - icount
            ' A new ReportDocument is created on each call, and the previous one is simply no
            ' longer referenced by this method.
            Dim myReport As New ReportDocument
            Dim BL_NO As CrystalDecisions.CrystalReports.Engine.TextObject
            ''------------------------------------------
            Dim txtngay As CrystalDecisions.CrystalReports.Engine.TextObject
            ''------------------------------------------
            Dim shipper_1 As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim Consignee_1 As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim notify_1 As CrystalDecisions.CrystalReports.Engine.TextObject
            ''------------------------------------------
            Dim ref As TextObject
            Dim txtmbl As TextObject
            Dim OCeanVessel As TextObject
            Dim txthbl As TextObject
            Dim Description As TextObject
            Dim POL As TextObject
            Dim POD As TextObject
            Dim DEL As TextObject
            Dim Arrival As TextObject
            Dim Day As TextObject
            Dim DEST As TextObject
            Dim Month As TextObject
            Dim Year As TextObject
            Dim TXTBLtYPE As TextObject
            Dim txticdPort As TextObject
            Dim Container As TextObject
            Dim txtamount As TextObject
            Dim Gross As TextObject
            Dim CBM As TextObject
            Dim Payment As TextObject
            Dim txtngaynhanlenh As TextObject
            Dim txtrefno As TextObject

            Dim Description1 As TextObject
            Dim strReportFile As String
            '-----------------------------------------
            Dim fObj As CrystalDecisions.CrystalReports.Engine.FieldObject
            ' BLTO starts as Nothing. VB string concatenation treats it as empty, so the first +=
            ' simply takes the first consignee line.
            Dim BLTO As String, Forwarder As CrystalDecisions.CrystalReports.Engine.TextObject
            '------------------------------------------
            strReportFile = "ReportJobProfit"
            ' The report file is looked up beside the executable. If it is missing, a message is
            ' shown and the viewer keeps its previous report.
            strReportFile = Application.StartupPath & "\" & strReportFile & ".rpt"
            If Not System.IO.File.Exists(strReportFile) Then
                DisplayMessage(True, "Không có file Report:" & vbCrLf & strReportFile, "", 48)
                Exit Sub
            End If
            ' Load reads the .rpt layout. Every ReportObjects name used below must exist in it.
            myReport.Load(strReportFile)
            ' If the named object is not in the loaded report, this lookup fails and the Catch
            ' closes the form.
            BL_NO = myReport.ReportDefinition.ReportObjects("BL_NO")
            ' The bill number comes from the global gBillNoInBound and not from the logistics row
            ' just queried.
            BL_NO.Text = gBillNoInBound
            ''------------------------------------
            txtngay = myReport.ReportDefinition.ReportObjects("txtngay")
            ' Replace strips the time only when the current culture prints midnight as "12:00:00
            ' AM". Under other cultures the time text stays in the output.
            txtngay.Text = "Date :  " & CDate(Getdate).Date.ToString.Replace("12:00:00 AM", "")
            ''------------------------------------
            If oTableCustomerInfo.Rows.Count > 0 Then
                ' The three party objects are looked up only when a customer row exists. Otherwise
                ' they keep the text saved in the .rpt file.
                shipper_1 = myReport.ReportDefinition.ReportObjects("shipper_1")
                ' Only the first CR-separated line of the shipper is shown; the rest is dropped.
                Dim idong() As String = Split(oTableCustomerInfo.Rows(0)("shipper").ToString, Chr(13))
                shipper_1.Text = idong(0)
                Consignee_1 = myReport.ReportDefinition.ReportObjects("Consignee_1")
                ' Unlike shipper and notify, every CR-separated consignee line is kept.
                Dim dong() As String = Split(oTableCustomerInfo.Rows(0)("Consignee").ToString, Chr(13))
                ' Each consignee line has its line feed turned into two spaces and is then padded
                ' with spaces up to Width \ 10. This makes the next line start on a new row of the
                ' fixed-width text object.
                For i As Integer = 0 To dong.Length - 1
                    BLTO += dong(i).Replace(Chr(10), "  ")
                    ' Width is in twips. For a 2000-twip object the bound is 200, so a
                    ' 30-character line gets 171 spaces (k from 30 to 200).
                    For k As Integer = dong(i).Length To Consignee_1.Width \ 10
                        BLTO += " "
                    Next
                Next
                ' The whole padded string goes into one object. The padding, not real line breaks,
                ' controls where each consignee line wraps.
                Consignee_1.Text = BLTO
                notify_1 = myReport.ReportDefinition.ReportObjects("notify_1")
                Dim dongren() As String = Split(oTableCustomerInfo.Rows(0)("notify").ToString, Chr(13))
                ' Only the first line of notify is shown.
                notify_1.Text = dongren(0)
            End If
            ''KETTHUC''-----------------------------------------------------------
            If oTableBillOfLading.Rows.Count > 0 Then

                ' Each bill field below is copied from row 0. A DBNull value becomes an empty
                ' string through ToString.
                ref = myReport.ReportDefinition.ReportObjects("REF")
                ref.Text = oTableBillOfLading.Rows(0)("REF").ToString
                txtmbl = myReport.ReportDefinition.ReportObjects("txtmbl")
                ' txtmbl shows the mblcarrier column.
                txtmbl.Text = oTableBillOfLading.Rows(0)("mblcarrier").ToString

                txthbl = myReport.ReportDefinition.ReportObjects("txthbl")
                txthbl.Text = oTableBillOfLading.Rows(0)("mblmawb").ToString
                ' For example, mblmawb "M1" with hblhawb "  " trims to blank, so M1 stays, while
                ' hblhawb "H7" prints H7 instead.
                If oTableBillOfLading.Rows(0)("hblhawb").ToString.Trim <> "" Then txthbl.Text = oTableBillOfLading.Rows(0)("hblhawb").ToString
                ' Unchecking HBL hides the txthbl object but keeps its text set.
                If chkHBL.Checked = False Then
                    ' The object is looked up again by name here, so the setting applies to the
                    ' same txthbl object filled above.
                    myReport.ReportDefinition.ReportObjects("txthbl").ObjectFormat.EnableSuppress = True
                Else
                    myReport.ReportDefinition.ReportObjects("txthbl").ObjectFormat.EnableSuppress = False
                End If

                OCeanVessel = myReport.ReportDefinition.ReportObjects("OceanVessel")
                ' Vessel and voyage share one object, separated by two spaces. For example,
                ' "ALPHA" and "012E" give "ALPHA  012E".
                OCeanVessel.Text = oTableBillOfLading.Rows(0)("Vessel").ToString & "  " & oTableBillOfLading.Rows(0)("VoyAge").ToString

                POL = myReport.ReportDefinition.ReportObjects("POL")
                ' The POL text is extended later with the ETD when a remarks row exists, so this
                ' value is only the first part.
                POL.Text = oTableBillOfLading.Rows(0)("POL").ToString

                POD = myReport.ReportDefinition.ReportObjects("POD")
                ' POD also gets the ETA appended further down, but only if oTableremarks has rows.
                POD.Text = oTableBillOfLading.Rows(0)("POD").ToString
                DEL = myReport.ReportDefinition.ReportObjects("DEL")
                DEL.Text = oTableBillOfLading.Rows(0)("DEL").ToString

                DEST = myReport.ReportDefinition.ReportObjects("DEST")
                DEST.Text = oTableBillOfLading.Rows(0)("DEST").ToString

                txticdPort = myReport.ReportDefinition.ReportObjects("txticdPort")
                ' The ICD port object is filled from the importCY column rather than ICDPort.
                txticdPort.Text = oTableBillOfLading.Rows(0)("importCY").ToString

                txtrefno = myReport.ReportDefinition.ReportObjects("txtrefno")
                ' NODEBIT appears here and also becomes sochungtu near the end of the build, so
                ' the printed ref no and the saved SOA number normally match.
                txtrefno.Text = oTableBillOfLading.Rows(0)("NODEBIT").ToString


                TXTBLtYPE = myReport.ReportDefinition.ReportObjects("TXTBLtYPE")
                ' BL_TYPE goes through as stored, with no mapping.
                TXTBLtYPE.Text = oTableBillOfLading.Rows(0)("BL_TYPE").ToString

                ' If the report has no txtsale object or the row has no salecode column, the
                ' exception is swallowed and the rest of the report still builds.
                Try
                    ' Declared As Object, so .Text is resolved at run time. This lets the lookup
                    ' fail into the local Catch instead of needing a typed cast.
                    Dim txtsale As Object
                    txtsale = myReport.ReportDefinition.ReportObjects("txtsale")
                    ' For example, salecode "S01" prints "( Sale : S01)".
                    txtsale.Text = "( Sale : " & oTableBillOfLading.Rows(0)("salecode").ToString & ")"
                Catch ex As Exception
                End Try

                ' Same tolerance for a missing txtchargeable object or kgavailable column.
                Try
                    Dim txtchargeable As Object
                    txtchargeable = myReport.ReportDefinition.ReportObjects("txtchargeable")
                    ' kgavailable is copied as raw text, with no number formatting.
                    txtchargeable.Text = oTableBillOfLading.Rows(0)("kgavailable").ToString
                Catch ex As Exception
                End Try

                Dim text As String
                ' DESCRIPTION is split on CR only. Any LF that follows each CR stays at the start
                ' of the next piece.
                text = oTableBillOfLading.Rows(0)("DESCRIPTION").ToString
                Dim Data() As String
                Data = Split(text, Chr(13))
                QueryCountContainer()
                ' text is reused as the output buffer once the source lines are in Data.
                text = ""
                Description = myReport.ReportDefinition.ReportObjects("Description")
                ' With Attach Description checked, the Description object is blanked and the
                ' padded lines go into Description1 instead.
                If chkAttachDescription.Checked Then
                    Description.Text = text
                    text = ""
                    ' From here on, Description refers to the Description1 object, so the padding
                    ' width and the final text both use Description1.
                    Description = myReport.ReportDefinition.ReportObjects("Description1")
                End If
                ' Each line is padded in blocks of five spaces from its length up to Width \ 50.
                ' At 5000 twips the bound is 100, so a 40-character line gets 61 blocks, or 305
                ' spaces. Line feeds after each CR stay inside the text.
                For k As Integer = 0 To Data.Length - 1
                    text += Data(k)
                    For imsd As Integer = Data(k).Length To Description.Width \ 50
                        text += "     "
                    Next
                Next
                ' Without the attach option, the padded text lands in the Description object
                ' itself.
                Description.Text = text
            End If
            ''-----------""
            If oTableCargoInfo.Rows.Count > 0 Then
                ' di collects the container list text for all cargo rows.
                Dim di As String
                di = ""
                Dim sokien, sokg, sokhoi, tongkien, tongkg, tongkhoi As Double

                sokien = 0 : sokg = 0 : sokhoi = 0 : tongkien = 0 : tongkg = 0 : tongkhoi = 0

                ' Totals sum every cargo row. A blank or non-numeric value is skipped; if the
                ' column is missing, that running total resets to 0.
                For i As Integer = 0 To oTableCargoInfo.Rows.Count - 1
                    ' TryParse sets so to 0 when it fails, but the If skips the addition in that
                    ' case, so a failed parse adds nothing.
                    Dim so As Double
                    Try
                        ' For example, sokien values "3", "" and "x" over three rows give tongkien
                        ' = 3.
                        If Double.TryParse(oTableCargoInfo.Rows(i)("sokien").ToString, so) Then tongkien = tongkien + so
                    Catch ex As Exception
                        tongkien = 0
                    End Try
                    Try
                        If Double.TryParse(oTableCargoInfo.Rows(i)("sokg").ToString, so) Then tongkg = tongkg + so
                    Catch ex As Exception
                        tongkg = 0
                    End Try
                    Try
                        If Double.TryParse(oTableCargoInfo.Rows(i)("sokhoi").ToString, so) Then tongkhoi = tongkhoi + so
                    Catch ex As Exception
                        tongkhoi = 0
                    End Try

                    ' A row without ContainerNo or Containertype raises here. The local Catch
                    ' drops only that row's text, and the loop continues.
                    Try
                        ' Each container adds "No / type; ", so the list always ends with "; "
                        ' when any row is present.
                        di = di & oTableCargoInfo.Rows(i)("ContainerNo").ToString & " / " & oTableCargoInfo.Rows(i)("Containertype").ToString & "; "
                    Catch ex As Exception

                    End Try
                Next
                '-----------------------------
                txtamount = myReport.ReportDefinition.ReportObjects("txtamount")
                ' The package count is printed with Double.ToString and no grouping, so 1200
                ' prints as "1200".
                txtamount.Text = tongkien.ToString
                '--------------------------------
                Gross = myReport.ReportDefinition.ReportObjects("Gross")
                ' tongkg is turned into text and then formatted to three decimals. Under a culture
                ' with comma grouping, 1234.5 prints as "1,234.500".
                Gross.Text = FormatNumber(tongkg.ToString, 3)
                '--------------------------------
                CBM = myReport.ReportDefinition.ReportObjects("CBM")
                CBM.Text = FormatNumber(tongkhoi.ToString, 3)
                'Container
                Container = myReport.ReportDefinition.ReportObjects("Container")
                ' di is written even when every row failed to add text, in which case the object
                ' is cleared.
                Container.Text = di
            End If

            ''-----------------------------
            If oTableremarks.Rows.Count > 0 Then

                Arrival = myReport.ReportDefinition.ReportObjects("Arrival")
                ' POL gains the sailingdate labelled ETD, and POD gains the ETA. A blank date
                ' makes CDate raise, and the outer Catch closes the form.
                POL.Text &= " - ETD : " & CDate(oTableremarks.Rows(0)("sailingdate").ToString)


                txtngaynhanlenh = myReport.ReportDefinition.ReportObjects("txtngaynhanlenh")
                POD.Text &= " - ETA : " & CDate(oTableremarks.Rows(0)("ETA").ToString)

                Payment = myReport.ReportDefinition.ReportObjects("Payment")
                ' Payment shows CY_CFS_ITEM from the remarks row.
                Payment.Text = oTableremarks.Rows(0)("CY_CFS_ITEM").ToString
            End If
            '---------------------------------------------
            Dim TXTPhi As Object
            TXTPhi = myReport.ReportDefinition.ReportObjects("txtphi")
            Dim dscost As New DataSet

            Dim strcost As String

            Dim dscredit As New DataSet
            Dim linecount As Integer = 1
            Dim dskhachhang As New DataSet
            Dim dskhachhang1 As New DataSet

            Dim strschar As String

            Dim dongtigiatien, ldongt, tigiatruocngay, stienturoi As Double

            ' Income is the sum over this job's Debit freight lines. The left joins keep a freight
            ' line even when its customer or charge row is missing.
            strschar = "select * from logisticsfreight left join customer on logisticsfreight.customerid=customer.customer_id left join charge on logisticsfreight.itemid=charge.charge_id where logisticsid='" & Replace(gLogisticsID, "'", "''") & "' and debitcredit='Debit'"
            ' ReadDataSet runs the query. The code assumes the result always has a Tables(0), even
            ' when no freight line matches.
            dskhachhang = ReadDataSet(strschar)
            ldongt = 0
            dongtigiatien = 0

            ' With no Debit lines the loop is skipped and income stays 0.
            If dskhachhang.Tables(0).Rows.Count > 0 Then
                For i As Integer = 0 To dskhachhang.Tables(0).Rows.Count - 1
                    ' Each pricenotaxvnd value is converted from text to Double. A blank or
                    ' non-numeric value raises, and the outer Catch closes the form.
                    ldongt = ldongt + dskhachhang.Tables(0).Rows(i)("pricenotaxvnd").ToString
                Next
            End If

            ' tigiatruocngay is reused here as the running Credit (expense) total.
            tigiatruocngay = 0
            stienturoi = 0

            ' Expense is the same sum over the job's Credit freight lines.
            strcost = "select * from logisticsfreight left join customer on logisticsfreight.customerid=customer.customer_id left join charge on logisticsfreight.itemid=charge.charge_id where logisticsid='" & Replace(gLogisticsID, "'", "''") & "' and debitcredit='Credit'"
            ' This uses the same joins and job filter as the income query, with only the
            ' debitcredit value changed.
            dscost = ReadDataSet(strcost)

            If dscost.Tables(0).Rows.Count > 0 Then
                For i As Integer = 0 To dscost.Tables(0).Rows.Count - 1
                    ' Each value is converted to Double when added, for example "1500000" adds
                    ' 1,500,000. A blank or non-numeric value raises into the outer Catch.
                    tigiatruocngay = tigiatruocngay + dscost.Tables(0).Rows(i)("pricenotaxvnd").ToString
                Next
            End If

            ' TXTPhi is retargeted three times, to txtincome, txtexpense and txtprofit in turn.
            TXTPhi = myReport.ReportDefinition.ReportObjects("txtincome")
            ' FormatNumber takes TriState.True (-1) as the digits-after-decimal count. -1 means
            ' the regional settings decide how many decimals are shown.
            TXTPhi.Text = FormatNumber(ldongt, TriState.True)
            TXTPhi = myReport.ReportDefinition.ReportObjects("txtexpense")
            ' Expense uses the same formatting as income, so both show the regional number of
            ' decimals.
            TXTPhi.Text = FormatNumber(tigiatruocngay, TriState.True)

            Dim Ldiff As Double
            ' Profit is income minus expense, both in VND before tax. For example, 12,000,000 −
            ' 9,500,000 = 2,500,000. A negative result prints as a loss.
            Ldiff = ldongt - tigiatruocngay
            TXTPhi = myReport.ReportDefinition.ReportObjects("txtprofit")
            ' Profit uses the same format. A loss keeps its minus sign in whatever style
            ' FormatNumber uses for negatives.
            TXTPhi.Text = FormatNumber(Ldiff, TriState.True)

            ' ToShortDateString follows the current culture, and that culture-dependent text is
            ' what Button1_Click saves to soa.ngay.
            ngay = Getdate.Date.ToShortDateString
            Try
                ' The document number is NODEBIT, or ref when NODEBIT is blank. With no bill row
                ' the exception is swallowed and sochungtu stays "".
                sochungtu = oTableBillOfLading.Rows(0)("NODEBIT").ToString
                If sochungtu = "" Then sochungtu = oTableBillOfLading.Rows(0)("ref").ToString
            Catch ex As Exception
            End Try

            ' customerid now holds gInboundCusID as set elsewhere, replacing the value assigned at
            ' the start of this build.
            customerid = gInboundCusID
            Dim printdate As Date

            ' The print date is read from the default instance of frmInBoundRemarks, so that
            ' form's picker must hold the wanted date.
            printdate = frmInBoundRemarks.dtpPrintdate.Value
            Day = myReport.ReportDefinition.ReportObjects("Day")
            ' printdate.Day is an Integer put into a text property, so it becomes plain digits
            ' with no leading zero, for example 5 becomes "5".
            Day.Text = printdate.Day
            '--------------------------------
            Month = myReport.ReportDefinition.ReportObjects("Month")
            ' The month is also a bare number, for example 3 and not "03".
            Month.Text = printdate.Month

            Year = myReport.ReportDefinition.ReportObjects("Year")
            ' The year is printed as four digits from Date.Year.
            Year.Text = printdate.Year

            ' ShowReport receives the viewer and the filled document. The margin and orientation
            ' steps below still change the document after it is handed over.
            ShowReport(CrystalReportViewer1, myReport)
            ' Global margins apply only when flag = 1; otherwise the margins saved in the report
            ' file are kept.
            If flag = 1 Then
                Dim pageMargin As Object
                pageMargin = myReport.PrintOptions.PageMargins
                pageMargin.topMargin = gTopM
                pageMargin.bottomMargin = gBottomM
                pageMargin.leftMargin = gLeftM
                pageMargin.rightMargin = gRightM
                ' ApplyPageMargins takes the edited margin values from the global margin settings.
                myReport.PrintOptions.ApplyPageMargins(pageMargin)
            End If

            ' Orientation follows the main menu's Portrait item each time the report is built.
            If frmMain.mnuReportOrientationPortrait.Checked Then
                myReport.PrintOptions.PaperOrientation = PaperOrientation.Portrait
            Else
                myReport.PrintOptions.PaperOrientation = PaperOrientation.Landscape
            End If
            ' The document and then the viewer are refreshed so the margin and orientation changes
            ' appear in the displayed report.
            myReport.Refresh()
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.Show()
        Catch ex As Exception
            ' The form closes before the message box appears. Err.Description holds the
            ' exception's message because a VB Catch also sets the Err object.
            Me.Close()
            MsgBox(msgErr(Me, Err.Description, ""))
        End Try
    End Sub
    ''' <summary>
    ''' Builds the debit note from ReportDebit. Charges come from the outbound record of gOutboundID
    ''' rather than from the logistics freight lines PrintRpt uses.
    ''' </summary>
    Public Sub PrintRpt_tigia()
        ' Unlike PrintRpt there are no local Try blocks, so any missing report object or column
        ' jumps straight to L0 and ends the build.
        On Error GoTo L0
        ' The SOA fields are not reset here, so Button1_Click still saves what the last PrintRpt
        ' left.
        QueryBillOfLading("", 1, 0)
        QueryCargo("", 1, 0)
        QueryCustomerInfo("", 1, 0)
        QueryRemark("", 1, 0)
        Dim icount As Integer
        Dim icotruncargo As Integer
        ' This uses the same 16-row cap as PrintRpt.
        icount = CInt(IIf(oTableCargoInfo.Rows.Count - 1 > 16, 16, oTableCargoInfo.Rows.Count - 1))
        icotruncargo = oTableCargoInfo.Rows.Count - 1 - icount
        Dim myReport As New ReportDocument
        Dim BL_NO As CrystalDecisions.CrystalReports.Engine.TextObject
        ''------------------------------------------
        Dim txtngay As CrystalDecisions.CrystalReports.Engine.TextObject
        ''------------------------------------------
        Dim shipper_1 As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim Consignee_1 As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim notify_1 As CrystalDecisions.CrystalReports.Engine.TextObject
        ''------------------------------------------
        Dim ref As TextObject
        Dim txtmbl As TextObject
        Dim OCeanVessel As TextObject
        Dim txthbl As TextObject
        Dim Description As TextObject
        Dim POL As TextObject
        Dim POD As TextObject
        Dim DEL As TextObject
        Dim Arrival As TextObject
        Dim Day As TextObject
        Dim DEST As TextObject
        Dim Month As TextObject
        Dim Year As TextObject
        Dim TXTBLtYPE As TextObject
        Dim txticdPort As TextObject
        Dim Container As TextObject
        Dim txtamount As TextObject
        Dim Gross As TextObject
        Dim CBM As TextObject
        Dim Payment As TextObject
        Dim txtngaynhanlenh As TextObject
        Dim txtrefno As TextObject

        Dim Description1 As TextObject
        Dim strReportFile As String
        '-----------------------------------------
        Dim fObj As CrystalDecisions.CrystalReports.Engine.FieldObject
        ' Here BLTO is declared as a TextObject, unlike the String in PrintRpt. It is not assigned
        ' in this method.
        Dim BLTO, Forwarder As CrystalDecisions.CrystalReports.Engine.TextObject
        '------------------------------------------
        CrystalReportViewer1.DisplayGroupTree = False
        ' The debit note has its own layout file, also looked up next to the executable.
        strReportFile = "ReportDebit"
        strReportFile = Application.StartupPath & "\" & strReportFile & ".rpt"
        If Not System.IO.File.Exists(strReportFile) Then
            DisplayMessage(True, "Không có file Report:" & vbCrLf & strReportFile, "", 48)
            Exit Sub
        End If
        myReport.Load(strReportFile)
        BL_NO = myReport.ReportDefinition.ReportObjects("BL_NO")
        ' The bill number comes from gBillNoInBound, the same as in the job profit report.
        BL_NO.Text = gBillNoInBound
        ''------------------------------------
        txtngay = myReport.ReportDefinition.ReportObjects("txtngay")
        ' The date line is built the same way as in PrintRpt, so the same culture dependence
        ' applies.
        txtngay.Text = "Date :  " & CDate(Getdate).Date.ToString.Replace("12:00:00 AM", "")
        ''------------------------------------
        If oTableCustomerInfo.Rows.Count > 0 Then
            shipper_1 = myReport.ReportDefinition.ReportObjects("shipper_1")
            Dim idong() As String = Split(oTableCustomerInfo.Rows(0)("shipper").ToString, Chr(13))
            ' As in PrintRpt, only the first CR-separated line of the shipper is printed.
            shipper_1.Text = idong(0)
            Consignee_1 = myReport.ReportDefinition.ReportObjects("Consignee_1")
            ' The consignee is taken from the debit customer chosen on frmOutbound, not from the
            ' logistics row.
            Consignee_1.Text = frmOutbound.cboCusDebitIn.Text
            notify_1 = myReport.ReportDefinition.ReportObjects("notify_1")
            Dim dongren() As String = Split(oTableCustomerInfo.Rows(0)("notify").ToString, Chr(13))
            ' Only the first line of notify is printed, the same as in PrintRpt.
            notify_1.Text = dongren(0)
        End If
        ''KETTHUC''-----------------------------------------------------------
        If oTableBillOfLading.Rows.Count > 0 Then

            ref = myReport.ReportDefinition.ReportObjects("REF")
            ' From here the bill fields are filled exactly as in PrintRpt, except that the txtsale
            ' and txtchargeable objects are not touched.
            ref.Text = oTableBillOfLading.Rows(0)("REF").ToString
            txtmbl = myReport.ReportDefinition.ReportObjects("txtmbl")
            txtmbl.Text = oTableBillOfLading.Rows(0)("mblcarrier").ToString

            txthbl = myReport.ReportDefinition.ReportObjects("txthbl")
            txthbl.Text = oTableBillOfLading.Rows(0)("mblmawb").ToString
            ' A non-blank hblhawb replaces the mblmawb text.
            If oTableBillOfLading.Rows(0)("hblhawb").ToString.Trim <> "" Then txthbl.Text = oTableBillOfLading.Rows(0)("hblhawb").ToString
            If chkHBL.Checked = False Then
                myReport.ReportDefinition.ReportObjects("txthbl").ObjectFormat.EnableSuppress = True
            Else
                myReport.ReportDefinition.ReportObjects("txthbl").ObjectFormat.EnableSuppress = False
            End If

            OCeanVessel = myReport.ReportDefinition.ReportObjects("OceanVessel")
            ' Vessel and voyage are joined by two spaces, the same as in the job profit report.
            OCeanVessel.Text = oTableBillOfLading.Rows(0)("Vessel").ToString & "  " & oTableBillOfLading.Rows(0)("VoyAge").ToString

            POL = myReport.ReportDefinition.ReportObjects("POL")
            POL.Text = oTableBillOfLading.Rows(0)("POL").ToString

            POD = myReport.ReportDefinition.ReportObjects("POD")
            POD.Text = oTableBillOfLading.Rows(0)("POD").ToString
            DEL = myReport.ReportDefinition.ReportObjects("DEL")
            DEL.Text = oTableBillOfLading.Rows(0)("DEL").ToString

            DEST = myReport.ReportDefinition.ReportObjects("DEST")
            DEST.Text = oTableBillOfLading.Rows(0)("DEST").ToString

            txticdPort = myReport.ReportDefinition.ReportObjects("txticdPort")
            txticdPort.Text = oTableBillOfLading.Rows(0)("importCY").ToString

            txtrefno = myReport.ReportDefinition.ReportObjects("txtrefno")
            txtrefno.Text = oTableBillOfLading.Rows(0)("NODEBIT").ToString


            TXTBLtYPE = myReport.ReportDefinition.ReportObjects("TXTBLtYPE")
            TXTBLtYPE.Text = oTableBillOfLading.Rows(0)("BL_TYPE").ToString

            Dim text As String
            ' DESCRIPTION is split on CR, and each piece is padded the same way as in PrintRpt.
            text = oTableBillOfLading.Rows(0)("DESCRIPTION").ToString
            Dim Data() As String
            Data = Split(text, Chr(13))
            QueryCountContainer()
            text = ""
            Description = myReport.ReportDefinition.ReportObjects("Description")
            ' The attach option works here as in PrintRpt: Description is cleared and the text
            ' moves to Description1.
            If chkAttachDescription.Checked Then
                Description.Text = text
                text = ""
                Description = myReport.ReportDefinition.ReportObjects("Description1")
            End If
            For k As Integer = 0 To Data.Length - 1
                text += Data(k)
                ' For a 3000-twip object the bound is 60, so a 10-character line gets 51 blocks of
                ' five spaces.
                For imsd As Integer = Data(k).Length To Description.Width \ 50
                    text += "     "
                Next
            Next
            Description.Text = text
        End If
        ''-----------""
        If oTableCargoInfo.Rows.Count > 0 Then
            Dim di As String
            di = ""
            Dim sokien, sokg, sokhoi, tongkien, tongkg, tongkhoi As Double

            sokien = 0 : sokg = 0 : sokhoi = 0 : tongkien = 0 : tongkg = 0 : tongkhoi = 0

            ' Unlike PrintRpt, this reads the numbered columns sokien1..9, sokg1..9 and sokhoi1..9
            ' from the first cargo row only. Blank values are skipped, while a non-numeric one
            ' raises and goes to L0.
            For k As Integer = 1 To 9
                If oTableCargoInfo.Rows(0)("sokien" & k).ToString <> "" Then
                    ' For example, sokien1 "2", sokien2 "" and sokien3 "5" give tongkien = 7. Each
                    ' value is converted from text to Double as it is added.
                    tongkien = tongkien + oTableCargoInfo.Rows(0)("sokien" & k).ToString
                End If
                If oTableCargoInfo.Rows(0)("sokg" & k).ToString <> "" Then
                    tongkg = tongkg + oTableCargoInfo.Rows(0)("sokg" & k).ToString
                End If
                If oTableCargoInfo.Rows(0)("sokhoi" & k).ToString <> "" Then
                    tongkhoi = tongkhoi + oTableCargoInfo.Rows(0)("sokhoi" & k).ToString
                End If
            Next
            '-----------------------------
            txtamount = myReport.ReportDefinition.ReportObjects("txtamount")
            ' With tongkien = 7 this prints "No. Of Pkgs : 7".
            txtamount.Text = "No. Of Pkgs : " & tongkien.ToString
            '--------------------------------
            Gross = myReport.ReportDefinition.ReportObjects("Gross")
            ' Unlike PrintRpt, the weight is not passed through FormatNumber, so 1234.5 prints as
            ' "1234.5".
            Gross.Text = "Gross Weight : " & tongkg.ToString
            '--------------------------------
            CBM = myReport.ReportDefinition.ReportObjects("CBM")
            ' The measure is also printed unformatted, after the "Meas : " label.
            CBM.Text = "Meas : " & tongkhoi.ToString
            'Container
            di = oTableCargoInfo.Rows(0)("containerno1").ToString & " " & oTableCargoInfo.Rows(0)("seal1").ToString & " " & _
                 oTableCargoInfo.Rows(0)("containerno2").ToString & " " & oTableCargoInfo.Rows(0)("seal2").ToString & " " & _
                 oTableCargoInfo.Rows(0)("containerno3").ToString & " " & oTableCargoInfo.Rows(0)("seal3").ToString & " " & _
                 oTableCargoInfo.Rows(0)("containerno4").ToString & " " & oTableCargoInfo.Rows(0)("seal4").ToString & " " & _
                 oTableCargoInfo.Rows(0)("containerno5").ToString & " " & oTableCargoInfo.Rows(0)("seal5").ToString & " " & _
                 oTableCargoInfo.Rows(0)("containerno6").ToString & " " & oTableCargoInfo.Rows(0)("seal6").ToString & " " & _
                 oTableCargoInfo.Rows(0)("containerno7").ToString & " " & oTableCargoInfo.Rows(0)("seal7").ToString & " " & _
                 oTableCargoInfo.Rows(0)("containerno8").ToString & " " & oTableCargoInfo.Rows(0)("seal8").ToString & " " & _
                 oTableCargoInfo.Rows(0)("containerno9").ToString & " " & oTableCargoInfo.Rows(0)("seal9").ToString
            ' di joins all nine containerno/seal pairs with single spaces, and empty pairs keep
            ' their separators. With only pair 1 set, the text is "C1 S1" followed by 16 spaces.
            Container = myReport.ReportDefinition.ReportObjects("Container")
            Container.Text = di
        End If

        ''-----------------------------
        If oTableremarks.Rows.Count > 0 Then

            Arrival = myReport.ReportDefinition.ReportObjects("Arrival")
            ' Arrival shows the ETA. A blank ETA makes CDate raise, and control goes to L0.
            Arrival.Text = CDate(oTableremarks.Rows(0)("ETA").ToString)

            txtngaynhanlenh = myReport.ReportDefinition.ReportObjects("txtngaynhanlenh")
            ' The pickup line is the ETA plus one day.
            txtngaynhanlenh.Text = CDate(oTableremarks.Rows(0)("ETA").ToString).AddDays(1) & " affer 08h30"

            Payment = myReport.ReportDefinition.ReportObjects("Payment")
            ' CY_CFS_ITEM fills Payment here as in PrintRpt.
            Payment.Text = oTableremarks.Rows(0)("CY_CFS_ITEM").ToString
        End If
        '---------------------------------------------
        Dim TXTPhi As Object
        ' TXTPhi keeps this txtphi object until the end, where it receives the padded explanation
        ' text.
        TXTPhi = myReport.ReportDefinition.ReportObjects("txtphi")
        Dim dscost As New DataSet
        ' Debit charges are read from the single outbound row whose blob_id is gOutboundID.
        Dim strcost As String = " select * from outbound  where blob_id='" & Replace(gOutboundID, "'", "''") & "' "
        ' The outbound query result must contain Tables(0). The charge blocks below read only its
        ' first row.
        dscost = ReadDataSet(strcost)
        ''lay2 tongtien
        Dim tongdong, tongusd, tyle As Double
        Dim currencytyle As String
        tongdong = 0 : tongusd = 0 : tyle = 0 : currencytyle = ""
        ' tyleVND adds up the other-currency charges in VND; manyCur is set when they are in more
        ' than one currency.
        Dim tyleVND As Double = 0
        Dim manyCur As Boolean = False
        Dim dscharge As New DataSet
        Dim strcharge As String
        ' i is the report slot and only advances when a charge qualifies, so qualifying charges
        ' fill txtitem1, txtitem2 and onward without gaps. If only charges 2 and 5 qualify, they
        ' land in slots 1 and 2. The report must hold one set of
        ' txtitem/txtcur/txtunit/txtquantity/txtUnitprice/txtprice/txtpricevnd objects per slot,
        ' up to 10.
        Dim i As Integer = 1
        ' With no outbound row, none of the ten charge blocks run, and every report slot keeps its
        ' layout text.
        If dscost.Tables(0).Rows.Count > 0 Then
            ' A charge slot is printed only when its quantity is not blank and its
            ' CustomerIDDebitN text equals gOutboundCusID exactly. The compare is an ordinary
            ' string compare, so case and brace differences exclude the charge.
            If dscost.Tables(0).Rows(0)("quantityDebit1").ToString <> "" And dscost.Tables(0).Rows(0)("CustomerIDDebit1").ToString = gOutboundCusID Then
                Dim txtitem As Object
                txtitem = myReport.ReportDefinition.ReportObjects("txtitem" & i)
                ' The raw item name is written first and then replaced by the charge_code lookup
                ' or set again to the same name.
                txtitem.Text = dscost.Tables(0).Rows(0)("itemsDebit1").ToString
                ' The name is matched with LIKE '%name%', so the first charge row containing it
                ' supplies charge_code. With no ORDER BY, which row comes first among several
                ' matches is up to the server. A % or _ in the name acts as a wildcard. With no
                ' match, the raw item name is printed instead.
                strcharge = " select * from charge where charge like  N'%" & Replace(dscost.Tables(0).Rows(0)("itemsDebit1").ToString, "'", "''") & "%' "
                dscharge = ReadDataSet(strcharge)
                If dscharge.Tables(0).Rows.Count > 0 Then
                    txtitem.Text = dscharge.Tables(0).Rows(0)("charge_code").ToString
                Else
                    txtitem.Text = dscost.Tables(0).Rows(0)("itemsDebit1").ToString
                End If
                Dim txtitemcurrency As Object
                txtitemcurrency = myReport.ReportDefinition.ReportObjects("txtcur" & i)
                ' The currency object shows currencyDebit1 as stored. The same code decides the
                ' total bucket below.
                txtitemcurrency.Text = dscost.Tables(0).Rows(0)("currencyDebit1").ToString

                Dim txtitemunit As Object
                txtitemunit = myReport.ReportDefinition.ReportObjects("txtunit" & i)
                ' The unit column is filled from container_typeDebit1.
                txtitemunit.Text = dscost.Tables(0).Rows(0)("container_typeDebit1").ToString

                Dim txtitemquantity As Object
                txtitemquantity = myReport.ReportDefinition.ReportObjects("txtquantity" & i)
                ' FormatNumber turns the text into a number with two decimals, so "3" prints as
                ' "3.00". A blank quantity cannot get here because of the entry check.
                txtitemquantity.Text = FormatNumber(dscost.Tables(0).Rows(0)("QuantityDebit1").ToString, 2)

                Dim txtitemUnitprice As Object
                txtitemUnitprice = myReport.ReportDefinition.ReportObjects("txtUnitprice" & i)
                txtitemUnitprice.Text = FormatNumber(dscost.Tables(0).Rows(0)("UnitpriceDebit1").ToString, 2)

                Dim txtitemprice As Object
                txtitemprice = myReport.ReportDefinition.ReportObjects("txtprice" & i)
                txtitemprice.Text = FormatNumber(dscost.Tables(0).Rows(0)("pricetruocthueDebit1").ToString, 2)

                Dim txtitempricevnd As Object
                txtitempricevnd = myReport.ReportDefinition.ReportObjects("txtpricevnd" & i)
                ' The VND column is the pre-tax price times tigia for that currency at the
                ' outbound sailingdate. For example, if tigia gives 23,000 for USD, then 100.00
                ' USD prints as 2,300,000.00. A blank price makes CDbl raise, and control goes to
                ' L0, which closes the form.
                txtitempricevnd.Text = FormatNumber(CDbl(dscost.Tables(0).Rows(0)("pricetruocthueDebit1").ToString) * tigia(dscost.Tables(0).Rows(0)("CurrencyDebit1").ToString, dscost.Tables(0).Rows(0)("sailingdate").ToString), 2)

                ''tinhtoanusdvndlinhphi
                If dscost.Tables(0).Rows(0)("currencyDebit1").ToString = "USD" Then
                    tongusd = tongusd + dscost.Tables(0).Rows(0)("pricetruocthueDebit1").ToString
                Else
                    If dscost.Tables(0).Rows(0)("currencyDebit1").ToString = "VND" Then
                        tongdong = tongdong + dscost.Tables(0).Rows(0)("pricetruocthueDebit1").ToString
                    Else
                        ' manyCur becomes True only when a second, different other currency
                        ' appears. For example, EUR then EUR leaves it False, while EUR then JPY
                        ' sets it.
                        If currencytyle <> "" And currencytyle <> dscost.Tables(0).Rows(0)("currencyDebit1").ToString Then manyCur = True
                        ' tyle adds the raw pre-tax amount in that foreign currency, whatever the
                        ' currency is.
                        tyle = tyle + dscost.Tables(0).Rows(0)("pricetruocthueDebit1").ToString
                        ' The VND amount is read back from the formatted text, so it carries the
                        ' two-decimal rounding applied by FormatNumber.
                        tyleVND = tyleVND + CDbl(txtitempricevnd.Text)
                        currencytyle = dscost.Tables(0).Rows(0)("currencyDebit1").ToString
                    End If

                End If
                ' The slot advances only after a charge is printed, so the next qualifying charge
                ' fills the next report slot.
                i = i + 1
            End If
            ''''''2
            If dscost.Tables(0).Rows(0)("quantityDebit2").ToString <> "" And dscost.Tables(0).Rows(0)("CustomerIDDebit2").ToString = gOutboundCusID Then
                Dim txtitem As Object
                txtitem = myReport.ReportDefinition.ReportObjects("txtitem" & i)
                txtitem.Text = dscost.Tables(0).Rows(0)("itemsDebit2").ToString
                strcharge = " select * from charge where charge like  N'%" & Replace(dscost.Tables(0).Rows(0)("itemsDebit2").ToString, "'", "''") & "%' "
                dscharge = ReadDataSet(strcharge)
                If dscharge.Tables(0).Rows.Count > 0 Then
                    txtitem.Text = dscharge.Tables(0).Rows(0)("charge_code").ToString
                Else
                    txtitem.Text = dscost.Tables(0).Rows(0)("itemsDebit2").ToString
                End If
                Dim txtitemcurrency As Object
                txtitemcurrency = myReport.ReportDefinition.ReportObjects("txtcur" & i)
                txtitemcurrency.Text = dscost.Tables(0).Rows(0)("currencyDebit2").ToString

                Dim txtitemunit As Object
                txtitemunit = myReport.ReportDefinition.ReportObjects("txtunit" & i)
                txtitemunit.Text = dscost.Tables(0).Rows(0)("container_typeDebit2").ToString

                Dim txtitemquantity As Object
                txtitemquantity = myReport.ReportDefinition.ReportObjects("txtquantity" & i)
                txtitemquantity.Text = FormatNumber(dscost.Tables(0).Rows(0)("QuantityDebit2").ToString, 2)

                Dim txtitemUnitprice As Object
                txtitemUnitprice = myReport.ReportDefinition.ReportObjects("txtUnitprice" & i)
                txtitemUnitprice.Text = FormatNumber(dscost.Tables(0).Rows(0)("UnitpriceDebit2").ToString, 2)

                Dim txtitemprice As Object
                txtitemprice = myReport.ReportDefinition.ReportObjects("txtprice" & i)
                txtitemprice.Text = FormatNumber(dscost.Tables(0).Rows(0)("pricetruocthueDebit2").ToString, 2)

                Dim txtitempricevnd As Object
                txtitempricevnd = myReport.ReportDefinition.ReportObjects("txtpricevnd" & i)
                txtitempricevnd.Text = FormatNumber(CDbl(dscost.Tables(0).Rows(0)("pricetruocthueDebit2").ToString) * tigia(dscost.Tables(0).Rows(0)("CurrencyDebit2").ToString, dscost.Tables(0).Rows(0)("sailingdate").ToString), 2)

                ''tinhtoanusdvndlinhphi
                If dscost.Tables(0).Rows(0)("currencyDebit2").ToString = "USD" Then
                    tongusd = tongusd + dscost.Tables(0).Rows(0)("pricetruocthueDebit2").ToString
                Else
                    If dscost.Tables(0).Rows(0)("currencyDebit2").ToString = "VND" Then
                        tongdong = tongdong + dscost.Tables(0).Rows(0)("pricetruocthueDebit2").ToString
                    Else
                        If currencytyle <> "" And currencytyle <> dscost.Tables(0).Rows(0)("currencyDebit2").ToString Then manyCur = True
                        tyle = tyle + dscost.Tables(0).Rows(0)("pricetruocthueDebit2").ToString
                        tyleVND = tyleVND + CDbl(txtitempricevnd.Text)
                        currencytyle = dscost.Tables(0).Rows(0)("currencyDebit2").ToString
                    End If

                End If

                i = i + 1
            End If


            ' Charge 3 repeats the block with the ...Debit3 columns and can land in slot 1, 2 or
            ' 3.
            If dscost.Tables(0).Rows(0)("quantityDebit3").ToString <> "" And dscost.Tables(0).Rows(0)("CustomerIDDebit3").ToString = gOutboundCusID Then
                Dim txtitem As Object
                txtitem = myReport.ReportDefinition.ReportObjects("txtitem" & i)
                txtitem.Text = dscost.Tables(0).Rows(0)("itemsDebit3").ToString
                strcharge = " select * from charge where charge like  N'%" & Replace(dscost.Tables(0).Rows(0)("itemsDebit3").ToString, "'", "''") & "%' "
                dscharge = ReadDataSet(strcharge)
                If dscharge.Tables(0).Rows.Count > 0 Then
                    txtitem.Text = dscharge.Tables(0).Rows(0)("charge_code").ToString
                Else
                    txtitem.Text = dscost.Tables(0).Rows(0)("itemsDebit3").ToString
                End If
                Dim txtitemcurrency As Object
                txtitemcurrency = myReport.ReportDefinition.ReportObjects("txtcur" & i)
                txtitemcurrency.Text = dscost.Tables(0).Rows(0)("currencyDebit3").ToString

                Dim txtitemunit As Object
                txtitemunit = myReport.ReportDefinition.ReportObjects("txtunit" & i)
                txtitemunit.Text = dscost.Tables(0).Rows(0)("container_typeDebit3").ToString

                Dim txtitemquantity As Object
                txtitemquantity = myReport.ReportDefinition.ReportObjects("txtquantity" & i)
                txtitemquantity.Text = FormatNumber(dscost.Tables(0).Rows(0)("QuantityDebit3").ToString, 2)

                Dim txtitemUnitprice As Object
                txtitemUnitprice = myReport.ReportDefinition.ReportObjects("txtUnitprice" & i)
                txtitemUnitprice.Text = FormatNumber(dscost.Tables(0).Rows(0)("UnitpriceDebit3").ToString, 2)

                Dim txtitemprice As Object
                txtitemprice = myReport.ReportDefinition.ReportObjects("txtprice" & i)
                txtitemprice.Text = FormatNumber(dscost.Tables(0).Rows(0)("pricetruocthueDebit3").ToString, 2)

                Dim txtitempricevnd As Object
                txtitempricevnd = myReport.ReportDefinition.ReportObjects("txtpricevnd" & i)
                txtitempricevnd.Text = FormatNumber(CDbl(dscost.Tables(0).Rows(0)("pricetruocthueDebit3").ToString) * tigia(dscost.Tables(0).Rows(0)("CurrencyDebit3").ToString, dscost.Tables(0).Rows(0)("sailingdate").ToString), 2)

                ''tinhtoanusdvndlinhphi
                If dscost.Tables(0).Rows(0)("currencyDebit3").ToString = "USD" Then
                    tongusd = tongusd + dscost.Tables(0).Rows(0)("pricetruocthueDebit3").ToString
                Else
                    If dscost.Tables(0).Rows(0)("currencyDebit3").ToString = "VND" Then
                        tongdong = tongdong + dscost.Tables(0).Rows(0)("pricetruocthueDebit3").ToString
                    Else
                        If currencytyle <> "" And currencytyle <> dscost.Tables(0).Rows(0)("currencyDebit3").ToString Then manyCur = True
                        tyle = tyle + dscost.Tables(0).Rows(0)("pricetruocthueDebit3").ToString
                        tyleVND = tyleVND + CDbl(txtitempricevnd.Text)
                        currencytyle = dscost.Tables(0).Rows(0)("currencyDebit3").ToString
                    End If

                End If

                i = i + 1
            End If

            ' Charge 4 uses the ...Debit4 columns. Its slot is one more than the number of earlier
            ' charges that qualified.
            If dscost.Tables(0).Rows(0)("quantityDebit4").ToString <> "" And dscost.Tables(0).Rows(0)("CustomerIDDebit4").ToString = gOutboundCusID Then
                Dim txtitem As Object
                txtitem = myReport.ReportDefinition.ReportObjects("txtitem" & i)
                txtitem.Text = dscost.Tables(0).Rows(0)("itemsDebit4").ToString
                strcharge = " select * from charge where charge like  N'%" & Replace(dscost.Tables(0).Rows(0)("itemsDebit4").ToString, "'", "''") & "%' "
                dscharge = ReadDataSet(strcharge)
                If dscharge.Tables(0).Rows.Count > 0 Then
                    txtitem.Text = dscharge.Tables(0).Rows(0)("charge_code").ToString
                Else
                    txtitem.Text = dscost.Tables(0).Rows(0)("itemsDebit4").ToString
                End If
                Dim txtitemcurrency As Object
                txtitemcurrency = myReport.ReportDefinition.ReportObjects("txtcur" & i)
                txtitemcurrency.Text = dscost.Tables(0).Rows(0)("currencyDebit4").ToString

                Dim txtitemunit As Object
                txtitemunit = myReport.ReportDefinition.ReportObjects("txtunit" & i)
                txtitemunit.Text = dscost.Tables(0).Rows(0)("container_typeDebit4").ToString

                Dim txtitemquantity As Object
                txtitemquantity = myReport.ReportDefinition.ReportObjects("txtquantity" & i)
                txtitemquantity.Text = FormatNumber(dscost.Tables(0).Rows(0)("QuantityDebit4").ToString, 2)

                Dim txtitemUnitprice As Object
                txtitemUnitprice = myReport.ReportDefinition.ReportObjects("txtUnitprice" & i)
                txtitemUnitprice.Text = FormatNumber(dscost.Tables(0).Rows(0)("UnitpriceDebit4").ToString, 2)

                Dim txtitemprice As Object
                txtitemprice = myReport.ReportDefinition.ReportObjects("txtprice" & i)
                txtitemprice.Text = FormatNumber(dscost.Tables(0).Rows(0)("pricetruocthueDebit4").ToString, 2)

                Dim txtitempricevnd As Object
                txtitempricevnd = myReport.ReportDefinition.ReportObjects("txtpricevnd" & i)
                txtitempricevnd.Text = FormatNumber(CDbl(dscost.Tables(0).Rows(0)("pricetruocthueDebit4").ToString) * tigia(dscost.Tables(0).Rows(0)("CurrencyDebit4").ToString, dscost.Tables(0).Rows(0)("sailingdate").ToString), 2)

                ''tinhtoanusdvndlinhphi
                If dscost.Tables(0).Rows(0)("currencyDebit4").ToString = "USD" Then
                    tongusd = tongusd + dscost.Tables(0).Rows(0)("pricetruocthueDebit4").ToString
                Else
                    If dscost.Tables(0).Rows(0)("currencyDebit4").ToString = "VND" Then
                        tongdong = tongdong + dscost.Tables(0).Rows(0)("pricetruocthueDebit4").ToString
                    Else
                        If currencytyle <> "" And currencytyle <> dscost.Tables(0).Rows(0)("currencyDebit4").ToString Then manyCur = True
                        tyle = tyle + dscost.Tables(0).Rows(0)("pricetruocthueDebit4").ToString
                        tyleVND = tyleVND + CDbl(txtitempricevnd.Text)
                        currencytyle = dscost.Tables(0).Rows(0)("currencyDebit4").ToString
                    End If

                End If

                i = i + 1
            End If


            ' Charge 5 uses the ...Debit5 columns and can land in any slot from 1 to 5.
            If dscost.Tables(0).Rows(0)("quantityDebit5").ToString <> "" And dscost.Tables(0).Rows(0)("CustomerIDDebit5").ToString = gOutboundCusID Then
                Dim txtitem As Object
                txtitem = myReport.ReportDefinition.ReportObjects("txtitem" & i)
                txtitem.Text = dscost.Tables(0).Rows(0)("itemsDebit5").ToString
                strcharge = " select * from charge where charge like  N'%" & Replace(dscost.Tables(0).Rows(0)("itemsDebit5").ToString, "'", "''") & "%' "
                dscharge = ReadDataSet(strcharge)
                If dscharge.Tables(0).Rows.Count > 0 Then
                    txtitem.Text = dscharge.Tables(0).Rows(0)("charge_code").ToString
                Else
                    txtitem.Text = dscost.Tables(0).Rows(0)("itemsDebit5").ToString
                End If
                Dim txtitemcurrency As Object
                txtitemcurrency = myReport.ReportDefinition.ReportObjects("txtcur" & i)
                txtitemcurrency.Text = dscost.Tables(0).Rows(0)("currencyDebit5").ToString

                Dim txtitemunit As Object
                txtitemunit = myReport.ReportDefinition.ReportObjects("txtunit" & i)
                txtitemunit.Text = dscost.Tables(0).Rows(0)("container_typeDebit5").ToString

                Dim txtitemquantity As Object
                txtitemquantity = myReport.ReportDefinition.ReportObjects("txtquantity" & i)
                txtitemquantity.Text = FormatNumber(dscost.Tables(0).Rows(0)("QuantityDebit5").ToString, 2)

                Dim txtitemUnitprice As Object
                txtitemUnitprice = myReport.ReportDefinition.ReportObjects("txtUnitprice" & i)
                txtitemUnitprice.Text = FormatNumber(dscost.Tables(0).Rows(0)("UnitpriceDebit5").ToString, 2)

                Dim txtitemprice As Object
                txtitemprice = myReport.ReportDefinition.ReportObjects("txtprice" & i)
                txtitemprice.Text = FormatNumber(dscost.Tables(0).Rows(0)("pricetruocthueDebit5").ToString, 2)

                Dim txtitempricevnd As Object
                txtitempricevnd = myReport.ReportDefinition.ReportObjects("txtpricevnd" & i)
                txtitempricevnd.Text = FormatNumber(CDbl(dscost.Tables(0).Rows(0)("pricetruocthueDebit5").ToString) * tigia(dscost.Tables(0).Rows(0)("CurrencyDebit5").ToString, dscost.Tables(0).Rows(0)("sailingdate").ToString), 2)

                ''tinhtoanusdvndlinhphi
                If dscost.Tables(0).Rows(0)("currencyDebit5").ToString = "USD" Then
                    tongusd = tongusd + dscost.Tables(0).Rows(0)("pricetruocthueDebit5").ToString
                Else
                    If dscost.Tables(0).Rows(0)("currencyDebit5").ToString = "VND" Then
                        tongdong = tongdong + dscost.Tables(0).Rows(0)("pricetruocthueDebit5").ToString
                    Else
                        If currencytyle <> "" And currencytyle <> dscost.Tables(0).Rows(0)("currencyDebit5").ToString Then manyCur = True
                        tyle = tyle + dscost.Tables(0).Rows(0)("pricetruocthueDebit5").ToString
                        tyleVND = tyleVND + CDbl(txtitempricevnd.Text)
                        currencytyle = dscost.Tables(0).Rows(0)("currencyDebit5").ToString
                    End If

                End If

                i = i + 1
            End If


            ' Charge 6 uses the ...Debit6 columns. The same customer check means charges billed to
            ' another customer leave no gap.
            If dscost.Tables(0).Rows(0)("quantityDebit6").ToString <> "" And dscost.Tables(0).Rows(0)("CustomerIDDebit6").ToString = gOutboundCusID Then
                Dim txtitem As Object
                txtitem = myReport.ReportDefinition.ReportObjects("txtitem" & i)
                txtitem.Text = dscost.Tables(0).Rows(0)("itemsDebit6").ToString
                strcharge = " select * from charge where charge like  N'%" & Replace(dscost.Tables(0).Rows(0)("itemsDebit6").ToString, "'", "''") & "%' "
                dscharge = ReadDataSet(strcharge)
                If dscharge.Tables(0).Rows.Count > 0 Then
                    txtitem.Text = dscharge.Tables(0).Rows(0)("charge_code").ToString
                Else
                    txtitem.Text = dscost.Tables(0).Rows(0)("itemsDebit6").ToString
                End If
                Dim txtitemcurrency As Object
                txtitemcurrency = myReport.ReportDefinition.ReportObjects("txtcur" & i)
                txtitemcurrency.Text = dscost.Tables(0).Rows(0)("currencyDebit6").ToString

                Dim txtitemunit As Object
                txtitemunit = myReport.ReportDefinition.ReportObjects("txtunit" & i)
                txtitemunit.Text = dscost.Tables(0).Rows(0)("container_typeDebit6").ToString

                Dim txtitemquantity As Object
                txtitemquantity = myReport.ReportDefinition.ReportObjects("txtquantity" & i)
                txtitemquantity.Text = FormatNumber(dscost.Tables(0).Rows(0)("QuantityDebit6").ToString, 2)

                Dim txtitemUnitprice As Object
                txtitemUnitprice = myReport.ReportDefinition.ReportObjects("txtUnitprice" & i)
                txtitemUnitprice.Text = FormatNumber(dscost.Tables(0).Rows(0)("UnitpriceDebit6").ToString, 2)

                Dim txtitemprice As Object
                txtitemprice = myReport.ReportDefinition.ReportObjects("txtprice" & i)
                txtitemprice.Text = FormatNumber(dscost.Tables(0).Rows(0)("pricetruocthueDebit6").ToString, 2)

                Dim txtitempricevnd As Object
                txtitempricevnd = myReport.ReportDefinition.ReportObjects("txtpricevnd" & i)
                txtitempricevnd.Text = FormatNumber(CDbl(dscost.Tables(0).Rows(0)("pricetruocthueDebit6").ToString) * tigia(dscost.Tables(0).Rows(0)("CurrencyDebit6").ToString, dscost.Tables(0).Rows(0)("sailingdate").ToString), 2)

                ''tinhtoanusdvndlinhphi
                If dscost.Tables(0).Rows(0)("currencyDebit6").ToString = "USD" Then
                    tongusd = tongusd + dscost.Tables(0).Rows(0)("pricetruocthueDebit6").ToString
                Else
                    If dscost.Tables(0).Rows(0)("currencyDebit6").ToString = "VND" Then
                        tongdong = tongdong + dscost.Tables(0).Rows(0)("pricetruocthueDebit6").ToString
                    Else
                        If currencytyle <> "" And currencytyle <> dscost.Tables(0).Rows(0)("currencyDebit6").ToString Then manyCur = True
                        tyle = tyle + dscost.Tables(0).Rows(0)("pricetruocthueDebit6").ToString
                        tyleVND = tyleVND + CDbl(txtitempricevnd.Text)
                        currencytyle = dscost.Tables(0).Rows(0)("currencyDebit6").ToString
                    End If

                End If

                i = i + 1
            End If


            ' Charge 7 uses the ...Debit7 columns and lands in slot 7 only if all six earlier
            ' charges qualified.
            If dscost.Tables(0).Rows(0)("quantityDebit7").ToString <> "" And dscost.Tables(0).Rows(0)("CustomerIDDebit7").ToString = gOutboundCusID Then
                Dim txtitem As Object
                txtitem = myReport.ReportDefinition.ReportObjects("txtitem" & i)
                txtitem.Text = dscost.Tables(0).Rows(0)("itemsDebit7").ToString
                strcharge = " select * from charge where charge like  N'%" & Replace(dscost.Tables(0).Rows(0)("itemsDebit7").ToString, "'", "''") & "%' "
                dscharge = ReadDataSet(strcharge)
                If dscharge.Tables(0).Rows.Count > 0 Then
                    txtitem.Text = dscharge.Tables(0).Rows(0)("charge_code").ToString
                Else
                    txtitem.Text = dscost.Tables(0).Rows(0)("itemsDebit7").ToString
                End If
                Dim txtitemcurrency As Object
                txtitemcurrency = myReport.ReportDefinition.ReportObjects("txtcur" & i)
                txtitemcurrency.Text = dscost.Tables(0).Rows(0)("currencyDebit7").ToString

                Dim txtitemunit As Object
                txtitemunit = myReport.ReportDefinition.ReportObjects("txtunit" & i)
                txtitemunit.Text = dscost.Tables(0).Rows(0)("container_typeDebit7").ToString

                Dim txtitemquantity As Object
                txtitemquantity = myReport.ReportDefinition.ReportObjects("txtquantity" & i)
                txtitemquantity.Text = FormatNumber(dscost.Tables(0).Rows(0)("QuantityDebit7").ToString, 2)

                Dim txtitemUnitprice As Object
                txtitemUnitprice = myReport.ReportDefinition.ReportObjects("txtUnitprice" & i)
                txtitemUnitprice.Text = FormatNumber(dscost.Tables(0).Rows(0)("UnitpriceDebit7").ToString, 2)

                Dim txtitemprice As Object
                txtitemprice = myReport.ReportDefinition.ReportObjects("txtprice" & i)
                txtitemprice.Text = FormatNumber(dscost.Tables(0).Rows(0)("pricetruocthueDebit7").ToString, 2)

                Dim txtitempricevnd As Object
                txtitempricevnd = myReport.ReportDefinition.ReportObjects("txtpricevnd" & i)
                txtitempricevnd.Text = FormatNumber(CDbl(dscost.Tables(0).Rows(0)("pricetruocthueDebit7").ToString) * tigia(dscost.Tables(0).Rows(0)("CurrencyDebit7").ToString, dscost.Tables(0).Rows(0)("sailingdate").ToString), 2)

                ''tinhtoanusdvndlinhphi
                If dscost.Tables(0).Rows(0)("currencyDebit7").ToString = "USD" Then
                    tongusd = tongusd + dscost.Tables(0).Rows(0)("pricetruocthueDebit7").ToString
                Else
                    If dscost.Tables(0).Rows(0)("currencyDebit7").ToString = "VND" Then
                        tongdong = tongdong + dscost.Tables(0).Rows(0)("pricetruocthueDebit7").ToString
                    Else
                        If currencytyle <> "" And currencytyle <> dscost.Tables(0).Rows(0)("currencyDebit7").ToString Then manyCur = True
                        tyle = tyle + dscost.Tables(0).Rows(0)("pricetruocthueDebit7").ToString
                        tyleVND = tyleVND + CDbl(txtitempricevnd.Text)
                        currencytyle = dscost.Tables(0).Rows(0)("currencyDebit7").ToString
                    End If

                End If

                i = i + 1
            End If


            ' Charge 8 uses the ...Debit8 columns and adds to the same three currency buckets.
            If dscost.Tables(0).Rows(0)("quantityDebit8").ToString <> "" And dscost.Tables(0).Rows(0)("CustomerIDDebit8").ToString = gOutboundCusID Then
                Dim txtitem As Object
                txtitem = myReport.ReportDefinition.ReportObjects("txtitem" & i)
                txtitem.Text = dscost.Tables(0).Rows(0)("itemsDebit8").ToString
                strcharge = " select * from charge where charge like  N'%" & Replace(dscost.Tables(0).Rows(0)("itemsDebit8").ToString, "'", "''") & "%' "
                dscharge = ReadDataSet(strcharge)
                If dscharge.Tables(0).Rows.Count > 0 Then
                    txtitem.Text = dscharge.Tables(0).Rows(0)("charge_code").ToString
                Else
                    txtitem.Text = dscost.Tables(0).Rows(0)("itemsDebit8").ToString
                End If
                Dim txtitemcurrency As Object
                txtitemcurrency = myReport.ReportDefinition.ReportObjects("txtcur" & i)
                txtitemcurrency.Text = dscost.Tables(0).Rows(0)("currencyDebit8").ToString

                Dim txtitemunit As Object
                txtitemunit = myReport.ReportDefinition.ReportObjects("txtunit" & i)
                txtitemunit.Text = dscost.Tables(0).Rows(0)("container_typeDebit8").ToString

                Dim txtitemquantity As Object
                txtitemquantity = myReport.ReportDefinition.ReportObjects("txtquantity" & i)
                txtitemquantity.Text = FormatNumber(dscost.Tables(0).Rows(0)("QuantityDebit8").ToString, 2)

                Dim txtitemUnitprice As Object
                txtitemUnitprice = myReport.ReportDefinition.ReportObjects("txtUnitprice" & i)
                txtitemUnitprice.Text = FormatNumber(dscost.Tables(0).Rows(0)("UnitpriceDebit8").ToString, 2)

                Dim txtitemprice As Object
                txtitemprice = myReport.ReportDefinition.ReportObjects("txtprice" & i)
                txtitemprice.Text = FormatNumber(dscost.Tables(0).Rows(0)("pricetruocthueDebit8").ToString, 2)

                Dim txtitempricevnd As Object
                txtitempricevnd = myReport.ReportDefinition.ReportObjects("txtpricevnd" & i)
                txtitempricevnd.Text = FormatNumber(CDbl(dscost.Tables(0).Rows(0)("pricetruocthueDebit8").ToString) * tigia(dscost.Tables(0).Rows(0)("CurrencyDebit8").ToString, dscost.Tables(0).Rows(0)("sailingdate").ToString), 2)

                ''tinhtoanusdvndlinhphi
                If dscost.Tables(0).Rows(0)("currencyDebit8").ToString = "USD" Then
                    tongusd = tongusd + dscost.Tables(0).Rows(0)("pricetruocthueDebit8").ToString
                Else
                    If dscost.Tables(0).Rows(0)("currencyDebit8").ToString = "VND" Then
                        tongdong = tongdong + dscost.Tables(0).Rows(0)("pricetruocthueDebit8").ToString
                    Else
                        If currencytyle <> "" And currencytyle <> dscost.Tables(0).Rows(0)("currencyDebit8").ToString Then manyCur = True
                        tyle = tyle + dscost.Tables(0).Rows(0)("pricetruocthueDebit8").ToString
                        tyleVND = tyleVND + CDbl(txtitempricevnd.Text)
                        currencytyle = dscost.Tables(0).Rows(0)("currencyDebit8").ToString
                    End If

                End If

                i = i + 1
            End If


            ' Charge 9 uses the ...Debit9 columns, with the same LIKE lookup for its code.
            If dscost.Tables(0).Rows(0)("quantityDebit9").ToString <> "" And dscost.Tables(0).Rows(0)("CustomerIDDebit9").ToString = gOutboundCusID Then
                Dim txtitem As Object
                txtitem = myReport.ReportDefinition.ReportObjects("txtitem" & i)
                txtitem.Text = dscost.Tables(0).Rows(0)("itemsDebit9").ToString
                strcharge = " select * from charge where charge like  N'%" & Replace(dscost.Tables(0).Rows(0)("itemsDebit9").ToString, "'", "''") & "%' "
                dscharge = ReadDataSet(strcharge)
                If dscharge.Tables(0).Rows.Count > 0 Then
                    txtitem.Text = dscharge.Tables(0).Rows(0)("charge_code").ToString
                Else
                    txtitem.Text = dscost.Tables(0).Rows(0)("itemsDebit9").ToString
                End If
                Dim txtitemcurrency As Object
                txtitemcurrency = myReport.ReportDefinition.ReportObjects("txtcur" & i)
                txtitemcurrency.Text = dscost.Tables(0).Rows(0)("currencyDebit9").ToString

                Dim txtitemunit As Object
                txtitemunit = myReport.ReportDefinition.ReportObjects("txtunit" & i)
                txtitemunit.Text = dscost.Tables(0).Rows(0)("container_typeDebit9").ToString

                Dim txtitemquantity As Object
                txtitemquantity = myReport.ReportDefinition.ReportObjects("txtquantity" & i)
                txtitemquantity.Text = FormatNumber(dscost.Tables(0).Rows(0)("QuantityDebit9").ToString, 2)

                Dim txtitemUnitprice As Object
                txtitemUnitprice = myReport.ReportDefinition.ReportObjects("txtUnitprice" & i)
                txtitemUnitprice.Text = FormatNumber(dscost.Tables(0).Rows(0)("UnitpriceDebit9").ToString, 2)

                Dim txtitemprice As Object
                txtitemprice = myReport.ReportDefinition.ReportObjects("txtprice" & i)
                txtitemprice.Text = FormatNumber(dscost.Tables(0).Rows(0)("pricetruocthueDebit9").ToString, 2)

                Dim txtitempricevnd As Object
                txtitempricevnd = myReport.ReportDefinition.ReportObjects("txtpricevnd" & i)
                txtitempricevnd.Text = FormatNumber(CDbl(dscost.Tables(0).Rows(0)("pricetruocthueDebit9").ToString) * tigia(dscost.Tables(0).Rows(0)("CurrencyDebit9").ToString, dscost.Tables(0).Rows(0)("sailingdate").ToString), 2)

                ''tinhtoanusdvndlinhphi
                If dscost.Tables(0).Rows(0)("currencyDebit9").ToString = "USD" Then
                    tongusd = tongusd + dscost.Tables(0).Rows(0)("pricetruocthueDebit9").ToString
                Else
                    If dscost.Tables(0).Rows(0)("currencyDebit9").ToString = "VND" Then
                        tongdong = tongdong + dscost.Tables(0).Rows(0)("pricetruocthueDebit9").ToString
                    Else
                        If currencytyle <> "" And currencytyle <> dscost.Tables(0).Rows(0)("currencyDebit9").ToString Then manyCur = True
                        tyle = tyle + dscost.Tables(0).Rows(0)("pricetruocthueDebit9").ToString
                        tyleVND = tyleVND + CDbl(txtitempricevnd.Text)
                        currencytyle = dscost.Tables(0).Rows(0)("currencyDebit9").ToString
                    End If

                End If

                i = i + 1
            End If

            ' Charge 10 uses the ...Debit10 columns, and its slot can be anywhere from 1 to 10.
            If dscost.Tables(0).Rows(0)("quantityDebit10").ToString <> "" And dscost.Tables(0).Rows(0)("CustomerIDDebit10").ToString = gOutboundCusID Then
                Dim txtitem As Object
                txtitem = myReport.ReportDefinition.ReportObjects("txtitem" & i)
                txtitem.Text = dscost.Tables(0).Rows(0)("itemsDebit10").ToString
                strcharge = " select * from charge where charge like  N'%" & Replace(dscost.Tables(0).Rows(0)("itemsDebit10").ToString, "'", "''") & "%' "
                dscharge = ReadDataSet(strcharge)
                If dscharge.Tables(0).Rows.Count > 0 Then
                    txtitem.Text = dscharge.Tables(0).Rows(0)("charge_code").ToString
                Else
                    txtitem.Text = dscost.Tables(0).Rows(0)("itemsDebit10").ToString
                End If
                Dim txtitemcurrency As Object
                txtitemcurrency = myReport.ReportDefinition.ReportObjects("txtcur" & i)
                txtitemcurrency.Text = dscost.Tables(0).Rows(0)("currencyDebit10").ToString

                Dim txtitemunit As Object
                txtitemunit = myReport.ReportDefinition.ReportObjects("txtunit" & i)
                txtitemunit.Text = dscost.Tables(0).Rows(0)("container_typeDebit10").ToString

                Dim txtitemquantity As Object
                txtitemquantity = myReport.ReportDefinition.ReportObjects("txtquantity" & i)
                txtitemquantity.Text = FormatNumber(dscost.Tables(0).Rows(0)("QuantityDebit10").ToString, 2)

                Dim txtitemUnitprice As Object
                txtitemUnitprice = myReport.ReportDefinition.ReportObjects("txtUnitprice" & i)
                txtitemUnitprice.Text = FormatNumber(dscost.Tables(0).Rows(0)("UnitpriceDebit10").ToString, 2)

                Dim txtitemprice As Object
                txtitemprice = myReport.ReportDefinition.ReportObjects("txtprice" & i)
                txtitemprice.Text = FormatNumber(dscost.Tables(0).Rows(0)("pricetruocthueDebit10").ToString, 2)

                Dim txtitempricevnd As Object
                txtitempricevnd = myReport.ReportDefinition.ReportObjects("txtpricevnd" & i)
                txtitempricevnd.Text = FormatNumber(CDbl(dscost.Tables(0).Rows(0)("pricetruocthueDebit10").ToString) * tigia(dscost.Tables(0).Rows(0)("CurrencyDebit10").ToString, dscost.Tables(0).Rows(0)("sailingdate").ToString), 2)

                ''tinhtoanusdvndlinhphi
                If dscost.Tables(0).Rows(0)("currencyDebit10").ToString = "USD" Then
                    tongusd = tongusd + dscost.Tables(0).Rows(0)("pricetruocthueDebit10").ToString
                Else
                    If dscost.Tables(0).Rows(0)("currencyDebit10").ToString = "VND" Then
                        tongdong = tongdong + dscost.Tables(0).Rows(0)("pricetruocthueDebit10").ToString
                    Else
                        If currencytyle <> "" And currencytyle <> dscost.Tables(0).Rows(0)("currencyDebit10").ToString Then manyCur = True
                        tyle = tyle + dscost.Tables(0).Rows(0)("pricetruocthueDebit10").ToString
                        tyleVND = tyleVND + CDbl(txtitempricevnd.Text)
                        currencytyle = dscost.Tables(0).Rows(0)("currencyDebit10").ToString
                    End If

                End If

                ' After the tenth qualifying charge, i reaches 11. It is not read again after this
                ' point.
                i = i + 1
            End If

        End If
        ' Amounts in different other currencies are not added together: their total is then the
        ' sum of their VND amounts, labelled VND.
        If manyCur Then
            ' tyle now holds the sum of the converted VND amounts, so the conversion below
            ' multiplies it by the VND rate from tigia.
            tyle = tyleVND
            currencytyle = "VND"
        End If
        Dim txtsayusd As Object
        ' txtsayusd receives the amount in words near the end of the method.
        txtsayusd = myReport.ReportDefinition.ReportObjects("txtsayusd")
        Dim txtsayvnd As Object
        txtsayvnd = myReport.ReportDefinition.ReportObjects("txtsayVND")

        ''tthientongtien
        Dim totalUSDVND, totalUSDVND1 As Object
        totalUSDVND = myReport.ReportDefinition.ReportObjects("totalUSDVND")
        ' For example, VND 500,000, USD 100 and EUR 50 print "Total Amount:   VND 500,000.00  USD
        ' 100.00  EUR 50.00".
        totalUSDVND.Text = "Total Amount:   VND " & FormatNumber(tongdong, 2) & "  USD " & FormatNumber(tongusd, 2) & "  " & currencytyle & " " & FormatNumber(tyle, 2)
        totalUSDVND1 = myReport.ReportDefinition.ReportObjects("totalUSDVND1")
        ' Sub Total restates each bucket in VND at the sailingdate rate. This reads dscost row 0
        ' without a row check, so with no outbound row the error jumps to L0, which closes the
        ' form.
        totalUSDVND1.Text = "Sub Total:   VND " & FormatNumber(tongdong, 2) & "  VND " & FormatNumber(tongusd * tigia("USD", dscost.Tables(0).Rows(0)("sailingdate").ToString), 2) & "  VND " & FormatNumber(tyle * tigia(currencytyle, dscost.Tables(0).Rows(0)("sailingdate").ToString), 2)

        Dim tongcong As Double
        ' The grand total converts USD at the sailingdate rate, the same as the Sub Total line
        ' above, so the VND parts shown there add up to this figure. Example: 100 USD at 23,000
        ' plus 500,000 VND gives 2,800,000.
        tongcong = tongdong + tongusd * tigia("USD", dscost.Tables(0).Rows(0)("sailingdate").ToString) + tyle * tigia(currencytyle, dscost.Tables(0).Rows(0)("sailingdate").ToString)
        Dim ltongcong As Object
        ' tongcong is the single VND figure shown in the total box.
        ltongcong = myReport.ReportDefinition.ReportObjects("tongcong")

        ' The figure is rounded to whole units, but the words on the next line are built from the
        ' unrounded tongcong.
        ltongcong.Text = FormatNumber(tongcong, 0).ToString
        ' The words are built for the VND grand total, even though the target object is named
        ' txtsayusd.
        txtsayusd.text = Convert.VNumberToWord(tongcong, "VND")
        ''

        Dim text1 As String
        Dim ldiengiaithuong As String
        Dim dongtiengiong() As String

        dongtiengiong = Split(text1, Chr(13))

        ' Each CR-separated piece loses its line feeds and is padded with spaces up to
        ' TXTPhi.Width \ 10, the same padding rule as the consignee block in PrintRpt.
        For j As Integer = 0 To dongtiengiong.Length - 1
            ldiengiaithuong += dongtiengiong(j).Replace(Chr(10), "")
            For k As Integer = dongtiengiong(j).Length To TXTPhi.Width \ 10
                ldiengiaithuong += " "
            Next
        Next
        ' The padded text replaces whatever the txtphi object showed in the layout.
        TXTPhi.Text = ldiengiaithuong

        ''ngay thangnam

        Day = myReport.ReportDefinition.ReportObjects("Day")
        Dim printdate As Date
        ' The date comes from the frmInBoundRemarks picker, the same source that PrintRpt uses.
        printdate = frmInBoundRemarks.dtpPrintdate.Value
        Day.Text = printdate.Day
        '--------------------------------
        Month = myReport.ReportDefinition.ReportObjects("Month")
        Month.Text = printdate.Month

        Year = myReport.ReportDefinition.ReportObjects("Year")
        Year.Text = printdate.Year

        ' The viewer's ReportSource is set directly here, while PrintRpt goes through ShowReport.
        CrystalReportViewer1.ReportSource = myReport
        If flag = 1 Then
            Dim pageMargin As Object
            pageMargin = myReport.PrintOptions.PageMargins
            pageMargin.topMargin = gTopM
            pageMargin.bottomMargin = gBottomM
            pageMargin.leftMargin = gLeftM
            pageMargin.rightMargin = gRightM
            myReport.PrintOptions.ApplyPageMargins(pageMargin)
        End If

        If frmMain.mnuReportOrientationPortrait.Checked Then
            myReport.PrintOptions.PaperOrientation = PaperOrientation.Portrait
        Else
            myReport.PrintOptions.PaperOrientation = PaperOrientation.Landscape
        End If
        myReport.Refresh()
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.Show()
        ' Exit Sub keeps the normal path from reaching the L0 error handler.
        Exit Sub
L0:
        ' Any error in the debit note, including a missing row or a bad number, closes the form
        ' before the message is shown.
        Me.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' When frmInBoundRemarks.CountBill is above 1 the form is hidden, but the report is still
    ''' built.
    ''' </summary>
    Private Sub frmRptArrival_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The checkbox caption is set in code on every load.
        chkoversea.Text = "Oversea"
        If frmInBoundRemarks.CountBill > 1 Then Me.Hide()
        ' The report is built during Load, so the first display already shows data for the current
        ' gLogisticsID.
        PrintRpt()
    End Sub

    Private Sub cmdprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ComboBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Toggling the option reruns every query and rebuilds the whole report.
    ''' </summary>
    Private Sub chkAttachDescription_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAttachDescription.CheckedChanged
        PrintRpt()
    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        ' A refresh reruns all four queries and resets the SOA fields before building the report
        ' again.
        PrintRpt()
    End Sub

    Private Sub frmPrintLogisticsJobprofit_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' When the form closes, ShowReport is called with Nothing for the viewer's report.
        ShowReport(CrystalReportViewer1, Nothing)
    End Sub

    ''' <summary>
    ''' Upserts one soa row keyed on sochungtu and customerid. A new row gets a new soaid; an
    ''' existing one is overwritten. Any error is reported and the recordset closed, and the
    ''' completion message appears only on success.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' rsCreate starts as Nothing so that the Catch can pass it to CloseRecordset even when the
        ' failure happens before the recordset is created.
        Dim rsCreate As ADODB.Recordset = Nothing
        Try
            Dim strquery As String
            rsCreate = New ADODB.Recordset

            ' The match uses the stored sochungtu and customerid exactly as PrintRpt left them,
            ' with apostrophes doubled.
            strquery = " select * from soa WHERE sochungtu='" & Replace(sochungtu, "'", "''") & "' and customerid='" & Replace(customerid, "'", "''") & "'"

            ' A dynamic cursor with optimistic locking makes the recordset updatable, which AddNew
            ' and Update below need.
            rsCreate.Open(strquery, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)

            With rsCreate

                ' EOF right after Open means no soa row matched, so a new row is added. Otherwise
                ' the first matching row is edited in place.
                If .EOF Then
                    .AddNew()
                    ' soaid is set only for new rows, so an existing row keeps its key.
                    .Fields("soaid").Value = uniqueidentifier.NewId
                End If

                ' customerid is written with braces added around it. For example, ABC is stored as
                ' {ABC}.
                .Fields("customerid").Value = "{" & customerid & "}"
                ' ngay is the short date text from the last PrintRpt, or empty if that build
                ' failed before reaching it.
                .Fields("ngay").Value = ngay
                .Fields("sochungtu").Value = sochungtu
                ' amountdebit, chiho and total hold the text that PrintRpt assigned at its start.
                .Fields("amountdebit").Value = amountdebit
                .Fields("chiho").Value = chiho
                .Fields("total").Value = total
                ' iol is always written as "I" here.
                .Fields("iol").Value = "I"

                ' Update commits either the new row or the changes to the existing row.
                .Update()
            End With
            rsCreate.Close()
            ' Reached only when Open and Update both succeed.
            DisplayMessage(True, "Complete.!(SOA)", "", 48)
        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description, ""))
            ' CloseRecordset receives the recordset even when it was never opened, or is Nothing.
            CloseRecordset(rsCreate)
        End Try

    End Sub
End Class

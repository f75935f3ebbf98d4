' Builds a debit report for the inbound record in gInboundID from ReportDebit.rpt beside the
' program, shows it in CrystalReportViewer1, and can save its totals to the soa table. PrintRpt
' runs the four Query methods into form-level tables, then fills named report objects, numbered
' charge slots from inboundfreight rows, and print options. It also leaves sochungtu, ngay,
' customerid, amountdebit, chiho, total and mblhbl in fields that Button1_Click writes as one soa
' row. PrintRpt_tigia fills the same layout with charges from the outbound record in gOutboundID.
' The form runs PrintRpt on load, on Refresh and when chkAttachDescription changes.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Windows.Forms
Imports CrystalDecisions.Shared
Public Class frmReportDebitusd
    Dim Vessel As String
    Dim VoyAge As String
    ''' <summary>
    ''' PrintRpt sets this to the currency of each charge row as the slots are filled, so after the
    ''' loop it holds the last row's currency and labels the USD figure in totalUSDVND. It is not
    ''' reset at the start of a run, so a run with no charge rows keeps the previous run's value.
    ''' </summary>
    Dim CUR As String

    ''' <summary>
    ''' QueryCustomerInfo fills this as the first table of dsCustomerInfo, and PrintRpt reads the
    ''' Shipper, Consignee and Notify columns of row 0. After the first run this field and the
    ''' dataset's table are the same object.
    ''' </summary>
    Public oTableCustomerInfo As DataTable
    ''' <summary>
    ''' QueryRemark replaces this on every run with the table of a fresh DataSet. PrintRpt reads
    ''' sailingdate, ETA and CY_CFS_ITEM from its first row.
    ''' </summary>
    Public oTableremarks As DataTable
    ''' <summary>
    ''' Lives as long as the form, so each QueryCustomerInfo call fills the same table named
    ''' BillOfLadingList instead of creating a new one.
    ''' </summary>
    Public dsCustomerInfo As New DataSet
    ''' <summary>
    ''' QueryBillOfLading fills this with every column of the matching inbound row. The report
    ''' builders read only row 0, for example REF, mbl, hbl, Vessel, POL, POD, NODEBIT and
    ''' DESCRIPTION.
    ''' </summary>
    Public oTableBillOfLading As DataTable
    Public dsBillOfLading As New DataSet
    ''' <summary>
    ''' QueryCargo fills this with the containerrepair rows of the inbound record. PrintRpt sums
    ''' sokien, sokg and sokhoi over all rows, while PrintRpt_tigia reads numbered columns from row
    ''' 0 only.
    ''' </summary>
    Public oTableCargoInfo As DataTable
    Public dsCargoInfo As New DataSet
    ''' <summary>
    ''' Both report builders check this after the report is attached to the viewer. Only the value 1
    ''' makes them copy gTopM, gBottomM, gLeftM and gRightM into the page margins; any other value
    ''' leaves the margins stored in the report file.
    ''' </summary>
    Public flag As Integer
    Private oTableCountContainerType As New DataTable
    Const strBillOfLadingSelect As String = "SELECT BillOfLadingIB.BLIB_Id as BillOfLadingId,BillOfLadingIB.BLIB_NO ,  " & _
                                                                    "Vessel as OCeanVessel,VoyAge,POR,REF, PoL,DEST,ICDPort, PoD, Del, " & _
                                                                    "DESCRIPTIONFORSHIPPER, DESCRIPTIONOFGOODS,MARKS,CY_CFS_ITEM, BL_TYPE "


    Const strCargo As String = "Select Container.CONTAINER_NO,Seal,Container.CTN_SIZE_TYPE,Amount,Kind,RECEIVEDATE,Note,Meas,MeasUnit,GROSSWEIGHT,GROSSUNIT "

    Const strCustomerInfo As String = "Select Shipper,     Consignee,   Notify  "


    ''' <summary>
    ''' sochungtu, ngay, customerid, amountdebit, chiho and total are the values Button1_Click
    ''' writes to the soa table. PrintRpt resets them at its start and sets them near its end, so
    ''' they hold the last run's results. amountdebit, chiho and total are Strings, so the numeric
    ''' zeros assigned to them are stored as the text "0".
    ''' </summary>
    Private sochungtu As String
    Dim ngay As String
    Dim customerid As String
    Dim amountdebit As String
    Dim amountcredit As String
    Dim chiho As String
    Dim total As String


    ''' <summary>
    ''' PrintRpt sets this to mbl and hbl joined by a slash, for example "M1/H1", and Button1_Click
    ''' writes it to the soa row. PrintRpt does not reset it at its start, so if reading those
    ''' columns fails it keeps the earlier value.
    ''' </summary>
    Dim mblhbl As String
   
#Region "Bill Of Lading - ShipperInfo"
    ''' <summary>
    ''' Returns the Shipper, Consignee and Notify columns of the inbound rows whose BLiB_ID equals
    ''' gInboundID and whose Continued flag is 1. The text depends only on gInboundID; argCriteria
    ''' and index do not change it. Single quotes in the id are doubled so that the value stays
    ''' inside its quoted literal.
    ''' </summary>
    Private Function MakeQueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler
        Dim strSql As String

        strSql = strCustomerInfo
        strSql += " FROM inbound "
        strSql += "  "
     
        strSql += "  "
        strSql += "WHERE "
        Return strSql & " BLiB_ID= '" & Replace(gInboundID, "'", "''") & "' And Continued=1"
        Exit Function

' Only string concatenation runs above, so this path shows the error text and returns whatever
' part of the SQL had been built.
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
        Return strSql
    End Function
    ''' <summary>
    ''' Runs the customer query and leaves the result in oTableCustomerInfo. The connection is
    ''' opened here and closed right after Fill. On an error the handler closes it and shows a
    ''' message, and oTableCustomerInfo stays as it was, or empty if the Clear had already run.
    ''' </summary>
    Private Sub QueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional _
                                   ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler

        Dim strSQL As String

        Dim sqlConn As New SqlConnection(strconnDG)
        Dim sqlCmd As SqlCommand
        Dim sqlReader As SqlDataReader
        Dim sqlDa As SqlDataAdapter
        Dim sqlDs As New DataSet

        If IsNothing(argCriteria) Then
            strSQL = MakeQueryCustomerInfo("", 1)
        Else
            strSQL = MakeQueryCustomerInfo(argCriteria, index)
        End If

        sqlCmd = New SqlCommand(strSQL, sqlConn)
        sqlDa = New SqlDataAdapter(sqlCmd)

        Me.Cursor = Cursors.WaitCursor
        sqlConn.Open()

        ' The field points at dsCustomerInfo's table from the previous run, and Fill adds rows to
        ' an existing table of the same name instead of replacing them. Without this Clear, every
        ' PrintRpt run would add another copy of the rows, and row 0 would stay the first run's
        ' data.
        If Not IsNothing(oTableCustomerInfo) Then oTableCustomerInfo.Clear()


        sqlDa.Fill(dsCustomerInfo, "BillOfLadingList")
        sqlConn.Close()
        oTableCustomerInfo = dsCustomerInfo.Tables(0)
        Me.Cursor = Cursors.Default

        Exit Sub
ErrorHandler:
        If sqlConn IsNot Nothing Then sqlConn.Close()
        MsgBox(msgErr(Me, Err.Description))
    End Sub
#End Region

#Region "Bill Of Lading "
    ''' <summary>
    ''' Returns every inbound column for BLib_ID = gInboundID. A non-empty argCriteria is appended
    ''' straight after the WHERE clause's closing parenthesis, so it must begin with its own
    ''' operator, for example " AND Continued=1". The recursive call with no arguments supplies the
    ''' base text. Nothing and "" both take the else path, because VB treats Nothing as equal to "".
    ''' </summary>
    Private Function MakeQueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler
        Dim strSql As String
        strSql = " select * from inbound "
        strSql = strSql & " WHERE (BLib_ID = '" & Replace(gInboundID, "'", "''") & "') "
        strSql += "  "
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            Return MakeQueryBillOfLading() & argCriteria
        Else
            Return strSql
        End If
        Exit Function
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
        Return strSql
    End Function
    ''' <summary>
    ''' Follows the same connection and refill pattern as QueryCustomerInfo, storing the inbound row
    ''' in oTableBillOfLading through dsBillOfLading.
    ''' </summary>
    Private Sub QueryBillOfLading(Optional ByVal argCriteria As String = "", Optional _
                                   ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler

        Dim strSQL As String

        Dim sqlConn As New SqlConnection(strconnDG)
        Dim sqlCmd As SqlCommand
        Dim sqlReader As SqlDataReader
        Dim sqlDa As SqlDataAdapter
        Dim sqlDs As New DataSet

        If IsNothing(argCriteria) Then
            strSQL = MakeQueryBillOfLading("", 1)
        Else
            strSQL = MakeQueryBillOfLading(argCriteria, index)
        End If

        sqlCmd = New SqlCommand(strSQL, sqlConn)
        sqlDa = New SqlDataAdapter(sqlCmd)

        Me.Cursor = Cursors.WaitCursor
        sqlConn.Open()

        ' This Clear has the same reason as in QueryCustomerInfo: Fill would otherwise append to
        ' the table kept in dsBillOfLading, and row 0 would remain the first run's row.
        If Not IsNothing(oTableBillOfLading) Then oTableBillOfLading.Clear()

        sqlDa.Fill(dsBillOfLading, "BillOfLadingList")
        sqlConn.Close()
        oTableBillOfLading = dsBillOfLading.Tables(0)
        Me.Cursor = Cursors.Default

        Exit Sub
ErrorHandler:
        If sqlConn IsNot Nothing Then sqlConn.Close()
        MsgBox(msgErr(Me, Err.Description))
    End Sub
#End Region

#Region "Cargo"
    ''' <summary>
    ''' Returns every containerrepair column for the rows whose inboundid equals gInboundID. A
    ''' non-empty argCriteria is appended directly to the WHERE clause, so it needs its own leading
    ''' operator.
    ''' </summary>
    Private Function MakeQueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler
        Dim strSql As String
        strSql = " select * from containerrepair "
        strSql = strSql & "WHERE (inboundid = '" & Replace(gInboundID, "'", "''") & "') "
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            Return strSql & argCriteria
        Else
            Return strSql
        End If
        Exit Function
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
        Return strSql
    End Function
    ''' <summary>
    ''' Fills oTableCargoInfo through dsCargoInfo in the same order: open, clear, fill, close. No
    ''' matching rows gives an empty table, and PrintRpt then skips its cargo block through the
    ''' Rows.Count test.
    ''' </summary>
    Private Sub QueryCargo(Optional ByVal argCriteria As String = "", Optional _
                                   ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler

        Dim strSQL As String

        Dim sqlConn As New SqlConnection(strconnDG)
        Dim sqlCmd As SqlCommand
        Dim sqlReader As SqlDataReader
        Dim sqlDa As SqlDataAdapter
        Dim sqlDs As New DataSet

        If IsNothing(argCriteria) Then
            strSQL = MakeQueryCargo("", 1)
        Else
            strSQL = MakeQueryCargo(argCriteria, index)
        End If

        sqlCmd = New SqlCommand(strSQL, sqlConn)
        sqlDa = New SqlDataAdapter(sqlCmd)

        Me.Cursor = Cursors.WaitCursor
        sqlConn.Open()

        ' Without this Clear, the cargo sums in PrintRpt would count the rows of earlier runs
        ' again. With three rows, a second run would sum six.
        If Not IsNothing(oTableCargoInfo) Then oTableCargoInfo.Clear()

        sqlDa.Fill(dsCargoInfo, "BillOfLadingList")
        sqlConn.Close()
        oTableCargoInfo = dsCargoInfo.Tables(0)
        Me.Cursor = Cursors.Default

        Exit Sub
ErrorHandler:
        If sqlConn IsNot Nothing Then sqlConn.Close()
        MsgBox(msgErr(Me, Err.Description))
    End Sub
#End Region

    ''' <summary>
    ''' This method builds its SQL inline and fills a new local DataSet each time, so oTableremarks
    ''' ends up pointing at a fresh table. The Clear only empties the previous run's table before
    ''' the field is replaced. Only inbound rows with Continued=1 are read; when no row matches, the
    ''' table is empty and PrintRpt skips its remarks block.
    ''' </summary>
    Private Sub QueryRemark(Optional ByVal argCriteria As String = "", Optional _
                                   ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler
        Dim strSQL As String

        Dim sqlConn As New SqlConnection(strconnDG)
        Dim sqlCmd As SqlCommand
        Dim sqlReader As SqlDataReader
        Dim sqlDa As SqlDataAdapter
        Dim sqlDs As New DataSet

        strSQL = "SELECT * "
        strSQL &= "FROM inbound "
        strSQL &= "WHERE BLiB_id = '" & Replace(gInboundID, "'", "''") & "' And Continued=1"

        sqlCmd = New SqlCommand(strSQL, sqlConn)
        sqlDa = New SqlDataAdapter(sqlCmd)

        Me.Cursor = Cursors.WaitCursor
        sqlConn.Open()
        If Not IsNothing(oTableremarks) Then oTableremarks.Clear()

        sqlDa.Fill(sqlDs, "remarks")
        sqlConn.Close()
        oTableremarks = sqlDs.Tables(0)
        Me.Cursor = Cursors.Default

        Exit Sub
ErrorHandler:
        If sqlConn IsNot Nothing Then sqlConn.Close()
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    Sub QueryCountContainer()
        Try

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when another bill (a BLIB_NO other than gBillNoInBound) on the same Vessel and
    ''' VoyAge has continued cargo in a container that also carries continued cargo of the current
    ''' bill, and the current bill has no Freight_Charge_IB rows. Top 1 is enough because only
    ''' whether any row comes back matters. On an exception it shows the message and, having no
    ''' Return on that path, yields False.
    ''' </summary>
    Function CheckLCLCargo() As Boolean
        Try
            Dim sSQL, sSQL1 As String
            sSQL = "select Top 1 Container_No "
            sSQL += " From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            sSQL += " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID)"
            ' The outer join finds the cargo rows of other bills on this voyage. The IN subquery
            ' limits them to container numbers used by the current bill's continued cargo.
            ' Example: if bills A (current) and B both list container C1 on the voyage, a row for
            ' B's C1 is returned.
            sSQL += " Where Vessel='" & Replace(Vessel, "'", "''") & "' And VoyAge='" & Replace(VoyAge, "'", "''") & "' And CargoIB.Continued=1 And BLIB_NO <>'" & Replace(gBillNoInBound, "'", "''") & "'"
            sSQL += " And Container_No In "
            sSQL += "(Select Container_No From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            sSQL += " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID) Where BLIB_NO='" & Replace(gBillNoInBound, "'", "''") & "' And CargoIB.continued=1) "
            ' Counts the Freight_Charge_IB rows joined to the current bill number. A single charge
            ' row makes the count non-zero, the query returns nothing, and the result is False.
            sSQL += " And (select count(*) from (Freight_Charge_IB LEFT JOIN BillOfLadingIB On Freight_Charge_IB.BLIB_ID=BillOfLadingIB.BLIB_ID) Where BLIB_No='" & Replace(gBillNoInBound, "'", "''") & "')=0"
            Dim dt1 As New DataTable
            dt1 = ReadTable(sSQL)
            If dt1.Rows.Count = 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            DisplayMessage(True, Err.Description, , MsgBoxStyle.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds the whole report from the database on each call: the four queries, the report file
    ''' load, the text objects, the charge slots, the totals in figures and in words, the print
    ''' options, and the SOA fields read by Button1_Click. Any exception not swallowed by an inner
    ''' Try reaches the final Catch, which closes the form before showing the error.
    ''' </summary>
    Sub PrintRpt()
        Try
            ' These SOA values are reset first. A run that fails before setting them then leaves
            ' zeros and an empty sochungtu rather than the previous record's values.
            sochungtu = ""
            ngay = ""
            customerid = "{00000000-0000-0000-0000-000000000000}"
            amountdebit = 0
            amountcredit = 0
            chiho = 0

            total = 0
            'bo cu
            ''new 
            QueryBillOfLading()
            ' All four queries run before any report object is filled, because the code below
            ' reads the four tables directly. A failed query only shows a message. If its table
            ' was never filled, the first Rows access throws and the final Catch closes the form.
            QueryCargo()
            QueryCustomerInfo()
            QueryRemark()
            ''new
            Dim dt As Integer = IIf(oTableCargoInfo.Rows.Count - 1 > 16, 16, oTableCargoInfo.Rows.Count - 1)
            Dim dt2 As Integer = oTableCargoInfo.Rows.Count - 1 - dt
            Dim oReport As New ReportDocument

            Dim sFileName As String = "ReportDebit"
            ' The layout is looked up by name in the folder of the running program. If it is
            ' missing, a message shows the full path and the sub returns before the viewer's
            ' ReportSource changes.
            Dim sFilePath As String = Application.StartupPath & "\" & sFileName & ".rpt"
            If Not System.IO.File.Exists(sFilePath) Then
                DisplayMessage(False, "Không có file Report:" & vbCrLf & sFilePath)
                Exit Sub
            End If
           
            ' Every later ReportObjects lookup uses a name defined in this file, such as BL_NO,
            ' txtngay or the numbered charge slots. Renaming an object in the layout means
            ' changing the matching string here.
            oReport.Load(sFilePath)
            'BL_NO
            Dim l As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim sSumContainer As CrystalDecisions.CrystalReports.Engine.TextObject
            l = oReport.ReportDefinition.ReportObjects("BL_NO")
            ' BL_NO shows the global gBillNoInBound, not a column from the inbound query.
            l.Text = gBillNoInBound
            Dim klkhai As CrystalDecisions.CrystalReports.Engine.TextObject
            klkhai = oReport.ReportDefinition.ReportObjects("txtngay")

            ' Date drops the time, and ToString then writes midnight in the current culture's
            ' format. The Replace removes the time only where midnight prints as "12:00:00 AM", as
            ' under en-US, and leaves the date with a trailing space. Under cultures that print
            ' midnight another way, the time stays in the text.
            klkhai.Text = "Date :  " & CDate(Getdate()).Date.ToString.Replace("12:00:00 AM", "")
            '****customerinfo
            Dim shipper As String
            Dim list() As String
            ' Shipper and notify show only the text before the first carriage return, while the
            ' consignee keeps all its lines. With no customer row this block is skipped, and those
            ' objects keep the text stored in the report file.
            If oTableCustomerInfo.Rows.Count > 0 Then

                Dim cmeas As String
                Dim st As CrystalDecisions.CrystalReports.Engine.TextObject
                st = oReport.ReportDefinition.ReportObjects("shipper_1")
                Dim arrShipper() As String
                ' A value of "Name" & vbCrLf & "Street" yields "Name" here. The vbLf stays with
                ' the second element, which is not shown.
                arrShipper = Split(oTableCustomerInfo.Rows(0).Item("shipper").ToString, vbCr)
                st.Text = arrShipper(0)


                Dim sCS As CrystalDecisions.CrystalReports.Engine.TextObject
                sCS = oReport.ReportDefinition.ReportObjects("Consignee_1")

                list = Split(oTableCustomerInfo.Rows(0).Item("Consignee").ToString, vbCr)
                For j As Integer = 0 To list.Length - 1
                    ' Consignee lines are split on vbCr. The vbLf that follows each break in a
                    ' vbCrLf value is replaced by two spaces, not removed, so every later line
                    ' starts with those spaces.
                    shipper += list(j).Replace(vbLf, "  ")

                    Dim t2 As Integer = list(j).Length
                    ' Each line is padded with spaces from its own length up to Width \ 10,
                    ' inclusive, so the lines come out at roughly equal width and the text object
                    ' wraps them onto separate rows. Example: with Width 2000 the limit is 200, so
                    ' a 30-character line gets 171 spaces, and a line of 201 characters or more
                    ' gets none.
                    For t1 As Integer = t2 To sCS.Width \ 10

                        shipper += " "
                    Next
                Next
                sCS.Text = shipper

                Dim sNT As CrystalDecisions.CrystalReports.Engine.TextObject
                sNT = oReport.ReportDefinition.ReportObjects("notify_1")

                Dim arrNotify() As String
                arrNotify = Split(oTableCustomerInfo.Rows(0).Item("notify").ToString, vbCr)
                sNT.Text = arrNotify(0)

            End If
            Try
                Dim ds As New DataSet
                Dim ssql As String
                ' The customer is the one chosen in frmInbound.cboCusDebitIn: FindValueID turns
                ' its trimmed text into an id, which is matched against customer_id. This reads
                ' the default instance of frmInbound, so that form's current selection decides
                ' what prints. Any error in the block, including a missing txtcus object, is
                ' swallowed, and txtcus keeps its layout text.
                ssql = "select * from customer where customer_id ='" & Replace(FindValueID(frmInbound.cboCusDebitIn, frmInbound.cboCusDebitIn.Text.Trim()), "'", "''") & "' "
                ds = ReadDataSet(ssql)
                shipper = ""
                If ds.Tables(0).Rows.Count > 0 Then

                    Dim shoper As Object = oReport.ReportDefinition.ReportObjects("txtcus")
                    ' Company and Addresstiengviet are joined with vbCr, so the padding loop below
                    ' puts them on separate rows of txtcus, each padded to Width \ 10 like the
                    ' consignee.
                    Dim sScomment As String = ds.Tables(0).Rows(0)("company").ToString & vbCr & ds.Tables(0).Rows(0)("Addresstiengviet").ToString
                    list = Split(sScomment, vbCr)
                    For j As Integer = 0 To list.Length - 1
                        shipper += list(j).Replace(vbLf, "  ")
                        Dim t2 As Integer = list(j).Length
                        For t1 As Integer = t2 To shoper.Width \ 10

                            shipper += " "
                        Next
                    Next

                    shoper.Text = shipper

                End If
            Catch
            End Try
            Dim sarrivalExportDate As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim sdestination As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim spoldate As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim sdel As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim spod1 As CrystalDecisions.CrystalReports.Engine.TextObject
            ' All bill of lading fields come from row 0 of the inbound query. With no row this
            ' block is skipped, and the port and description objects keep their layout text. sdel
            ' and spod1 are declared outside this block so that the remarks section can append to
            ' them.
            If oTableBillOfLading.Rows.Count > 0 Then
                sdestination = oReport.ReportDefinition.ReportObjects("REF")
                sdestination.Text = oTableBillOfLading.Rows(0).Item("REF").ToString()
                'shbl
                spoldate = oReport.ReportDefinition.ReportObjects("txtmbl")
                spoldate.Text = oTableBillOfLading.Rows(0).Item("mbl").ToString()
                Dim spol As CrystalDecisions.CrystalReports.Engine.TextObject
                spol = oReport.ReportDefinition.ReportObjects("txthbl")
                spol.Text = oTableBillOfLading.Rows(0).Item("hbl").ToString()
                If oTableBillOfLading.Rows(0).Item("hbl").ToString().Trim() <> "" Then
                    spol.Text = oTableBillOfLading.Rows(0).Item("hbl").ToString()
                End If
                ' When chkHBL is unchecked, txthbl is hidden through EnableSuppress. Its text is
                ' set either way, so toggling the box only changes visibility.
                If chkHBL.Checked = False Then
                    oReport.ReportDefinition.ReportObjects("txthbl").ObjectFormat.EnableSuppress = True
                Else
                    oReport.ReportDefinition.ReportObjects("txthbl").ObjectFormat.EnableSuppress = False
                End If
               
                Dim spod As CrystalDecisions.CrystalReports.Engine.TextObject
                spod = oReport.ReportDefinition.ReportObjects("OceanVessel")
                ' Vessel and voyage share the OceanVessel object, separated by two spaces, for
                ' example "V1  001".
                spod.Text = oTableBillOfLading.Rows(0).Item("Vessel").ToString & "  " & oTableBillOfLading.Rows(0).Item("VoyAge").ToString

                ' sdel holds the POL object and spod1 the POD object. When chkoversea is checked,
                ' the remarks section appends " - ETA : " and the ETA to POL, and " - ETD : " and
                ' the sailingdate to POD.
                sdel = oReport.ReportDefinition.ReportObjects("POL")
                sdel.Text = oTableBillOfLading.Rows(0).Item("POL").ToString

                spod1 = oReport.ReportDefinition.ReportObjects("POD")
                spod1.Text = oTableBillOfLading.Rows(0).Item("POD").ToString

                Dim sdel1 As CrystalDecisions.CrystalReports.Engine.TextObject
                sdel1 = oReport.ReportDefinition.ReportObjects("DEL")
                sdel1.Text = oTableBillOfLading.Rows(0).Item("DEL").ToString

                Dim sdest As CrystalDecisions.CrystalReports.Engine.TextObject
                sdest = oReport.ReportDefinition.ReportObjects("DEST")
                sdest.Text = oTableBillOfLading.Rows(0).Item("DEST").ToString

                Dim sicdPort As CrystalDecisions.CrystalReports.Engine.TextObject
                sicdPort = oReport.ReportDefinition.ReportObjects("txticdPort")
                sicdPort.Text = oTableBillOfLading.Rows(0).Item("importCY").ToString

                Dim stxtRefnumber As CrystalDecisions.CrystalReports.Engine.TextObject
                stxtRefnumber = oReport.ReportDefinition.ReportObjects("txtrefno")
                ' txtrefno shows NODEBIT. The same column later becomes sochungtu for the soa row,
                ' falling back to ref when it is blank.
                stxtRefnumber.Text = oTableBillOfLading.Rows(0).Item("NODEBIT").ToString

                Dim sBltType As CrystalDecisions.CrystalReports.Engine.TextObject
                sBltType = oReport.ReportDefinition.ReportObjects("TXTBLtYPE")
                sBltType.Text = oTableBillOfLading.Rows(0).Item("BL_TYPE").ToString

                ' stxtChargeable is late-bound through Object. A missing txtchargeable object or
                ' kgavailable column raises an error that the empty Catch swallows, and the rest
                ' of the report is unaffected.
                Try
                    Dim stxtChargeable As Object = oReport.ReportDefinition.ReportObjects("txtchargeable")
                    stxtChargeable.Text = oTableBillOfLading.Rows(0).Item("kgavailable").ToString
                    'shiper in hĐ
                    'Shipper   in hd
                    'chargeable kg trên hĐ
                Catch ex As Exception
                End Try

                Dim description As String = oTableBillOfLading.Rows(0).Item("DESCRIPTION").ToString()
                ' DESCRIPTION is split on vbCr, and the parts are joined again without the vbCr,
                ' each padded so that the object wraps at its width. The vbLf of a vbCrLf pair
                ' stays at the start of the next part.
                Dim description_arr() As String = Split(description, vbCr)

                QueryCountContainer()

                description = ""

                Dim sDescription As CrystalDecisions.CrystalReports.Engine.TextObject
                sDescription = oReport.ReportDefinition.ReportObjects("Description")

                ' When chkAttachDescription is checked, Description is set to the text just
                ' cleared, so it is blanked, and the padded text goes to Description1 instead.
                ' When it is unchecked, the text goes to Description and Description1 keeps its
                ' layout text. Toggling the box reruns PrintRpt through its CheckedChanged
                ' handler.
                If chkAttachDescription.Checked Then
                    sDescription.Text = description
                    description = ""
                    sDescription = oReport.ReportDefinition.ReportObjects("Description1")
                End If

                For j As Integer = 0 To description_arr.Length - 1
                    description += description_arr(j)
                    Dim sleng As Integer = description_arr(j).Length

                    ' This padding adds five spaces per step up to Width \ 50. Example: Width 5000
                    ' gives 100, so a 40-character line gets 61 steps, which is 305 spaces; a line
                    ' of 101 characters or more gets none.
                    For k As Integer = sleng To sDescription.Width \ 50
                        description += "     "
                    Next
                Next

                sDescription.Text = description
            End If
            ' The totals cover every containerrepair row of this inbound record. With no cargo
            ' rows the whole block is skipped, and txtamount, Gross, CBM and Container keep their
            ' layout text.
            If oTableCargoInfo.Rows.Count > 0 Then
                Dim sContainer As String = ""
                Dim countpk As Double = 0
                Dim counkg As Double = 0
                Dim counkhoi As Double = 0
                Dim kien As Double = 0
                Dim kg As Double = 0
                Dim khoi As Double = 0

                ' Each column of a row is read in its own Try block, so a bad value in one column
                ' loses only that value, not the row's other columns.
                For j As Integer = 0 To oTableCargoInfo.Rows.Count - 1
                    Try
                        ' The String value is converted to Double on +=. A blank or null value
                        ' does not convert, and the Catch then skips the row and keeps the running
                        ' total. The same applies to kg and khoi below.
                        kien += oTableCargoInfo.Rows(j).Item("sokien").ToString()
                    Catch
                    End Try
                    Try
                        kg += oTableCargoInfo.Rows(j).Item("sokg").ToString()
                    Catch
                    End Try
                    Try
                        khoi += oTableCargoInfo.Rows(j).Item("sokhoi").ToString()
                    Catch
                    End Try

                    Try
                        ' Each row adds "ContainerNo / Containertype; ", so two rows give "C1 /
                        ' T1; C2 / T2; " with a trailing separator. A row whose columns cannot be
                        ' read adds nothing.
                        sContainer += oTableCargoInfo.Rows(j).Item("ContainerNo").ToString() & " / " & oTableCargoInfo.Rows(j).Item("Containertype").ToString() & "; "
                    Catch
                    End Try


                Next

                ' chkoversea only changes the labels. Checked writes bare numbers; unchecked adds
                ' the prefixes "No. Of Pkgs : ", "Gross Weight : " and "Meas : ". The Load handler
                ' hides the checkbox, so it cannot be changed on this form.
                If chkoversea.Checked Then
                    Dim stxtamountcontainer As CrystalDecisions.CrystalReports.Engine.TextObject
                    stxtamountcontainer = oReport.ReportDefinition.ReportObjects("txtamount")
                    stxtamountcontainer.Text = kien.ToString()


                    Dim sActualGrossWeight As CrystalDecisions.CrystalReports.Engine.TextObject
                    sActualGrossWeight = oReport.ReportDefinition.ReportObjects("Gross")
                    ' FormatNumber with 3 decimals follows the regional settings for grouping, so
                    ' a kg total of 1234.5 shows as "1,234.500" under en-US. kien is written with
                    ' Double.ToString and has no fixed decimals.
                    sActualGrossWeight.Text = FormatNumber(kg.ToString(), 3)


                    Dim sMeas As CrystalDecisions.CrystalReports.Engine.TextObject
                    sMeas = oReport.ReportDefinition.ReportObjects("CBM")
                    sMeas.Text = FormatNumber(khoi.ToString(), 3)
                Else
                    'txtamountcontainer string
                    Dim stxtamountcontainer As CrystalDecisions.CrystalReports.Engine.TextObject
                    stxtamountcontainer = oReport.ReportDefinition.ReportObjects("txtamount")
                    stxtamountcontainer.Text = "No. Of Pkgs : " & kien.ToString()


                    Dim sActualGrossWeight As CrystalDecisions.CrystalReports.Engine.TextObject
                    sActualGrossWeight = oReport.ReportDefinition.ReportObjects("Gross")
                    sActualGrossWeight.Text = "Gross Weight : " & FormatNumber(kg.ToString(), 3)


                    Dim sMeas As CrystalDecisions.CrystalReports.Engine.TextObject
                    sMeas = oReport.ReportDefinition.ReportObjects("CBM")
                    sMeas.Text = "Meas : " & FormatNumber(khoi.ToString(), 3)
                End If
                Dim sContainernumber As CrystalDecisions.CrystalReports.Engine.TextObject
                sContainernumber = oReport.ReportDefinition.ReportObjects("Container")
                sContainernumber.Text = sContainer
            End If

            ''importand info 
            If oTableremarks.Rows.Count > 0 Then
                If Not chkoversea.Checked Then
                    sarrivalExportDate = oReport.ReportDefinition.ReportObjects("Arrival")
                    ' CDate parses the text with the current culture, and the Date is turned back
                    ' into text on assignment, so the format shown follows the machine's settings.
                    sarrivalExportDate.Text = CDate(oTableremarks.Rows(0).Item("sailingdate").ToString())

                    'goi busy
                    Dim spol1 As CrystalDecisions.CrystalReports.Engine.TextObject
                    spol1 = oReport.ReportDefinition.ReportObjects("txtngaynhanlenh")
                    ' Concatenating a Date uses CStr, which drops a midnight time. An ETA with no
                    ' time part therefore gives the next day's date followed by " affer 08h30".
                    spol1.Text = CDate(oTableremarks.Rows(0).Item("ETA").ToString()).AddDays(1) & " affer 08h30"
                Else

                    sarrivalExportDate = oReport.ReportDefinition.ReportObjects("Arrival")
                    ' In the oversea case the dates are appended to the POD and POL objects filled
                    ' earlier, and Arrival and txtngaynhanlenh keep their layout text.
                    spod1.Text &= " - ETD : " & CDate(oTableremarks.Rows(0).Item("sailingdate").ToString())
                    spoldate = oReport.ReportDefinition.ReportObjects("txtngaynhanlenh")
                    sdel.Text &= " - ETA : " & CDate(oTableremarks.Rows(0).Item("ETA").ToString())

                End If

                'paymnet
                Dim sfdgh As CrystalDecisions.CrystalReports.Engine.TextObject
                ' Payment shows CY_CFS_ITEM from the remarks row in both cases.
                sfdgh = oReport.ReportDefinition.ReportObjects("Payment")
                sfdgh.Text = oTableremarks.Rows(0).Item("CY_CFS_ITEM").ToString()
            End If
            '**** Price
            Dim stxtphi As Object
            stxtphi = oReport.ReportDefinition.ReportObjects("txtphi")

            Dim sql As String
            Dim dschargeinfo As New DataSet
            Dim sTongUSD As Double
            Dim sTongVND As Double
            Dim sTongOther As Double
            sql = " select * from inbound  where blib_id='" & Replace(gInboundID, "'", "''") & "' "
           
            dschargeinfo = ReadDataSet(sql)
            sTongVND = 0
            sTongUSD = 0
            Dim i As Integer
            Dim dsagency As New DataSet
            i = 1
            Dim dsinvoice As New DataSet
            ' The charge lines are the inboundfreight rows of this inbound record whose customerid
            ' equals gInboundCusID and whose debitcredit is 'Debit'. Each is joined to its
            ' customer row (for maincode) and its charge row. There is no ORDER BY, so the slot
            ' order is whatever order the database returns.
            Dim chargeinfo As String = "select * from inboundfreight left join customer on inboundfreight.customerid=customer.customer_id left join charge on inboundfreight.itemid=charge.charge_id where inboundid='" & Replace(gInboundID, "'", "''") & "' and customerid='" & Replace(gInboundCusID, "'", "''") & "' and debitcredit='Debit'"
            dsinvoice = ReadDataSet(chargeinfo)
            Dim sTongOth As Double = 0
            ' The test reads only the first row's maincode, upper-cased and matched with Like
            ' "*AGENT*", so "Sub Agent" matches. Both branches fill the slots with the same steps.
            ' With no rows neither loop runs, and the totals stay 0.
            If dsinvoice.Tables(0).Rows.Count > 0 AndAlso UCase(dsinvoice.Tables(0).Rows(0).Item("maincode").ToString) Like "*AGENT*" Then
                If dsinvoice.Tables(0).Rows.Count > 0 Then

                    For m As Integer = 0 To dsinvoice.Tables(0).Rows.Count - 1

                        ' Row m fills the slot objects whose names end in i. i starts at 1 and
                        ' rises by one per row, so the third row writes txtitem3, txtcur3,
                        ' txtunit3 and so on.
                        Dim item As Object = oReport.ReportDefinition.ReportObjects("txtitem" & i)
                        If chkoversea.Checked Then
                            Try
                                ' The item text is the slot number, a slash and dvt, so the second
                                ' row starts with "2/". A failure here is ignored only when
                                ' chkoversea is checked; otherwise it goes to the final Catch.
                                item.Text = i.ToString & "/" & dsinvoice.Tables(0).Rows(m).Item("dvt").ToString
                            Catch
                            End Try
                        Else
                            item.Text = i.ToString & "/" & dsinvoice.Tables(0).Rows(m).Item("dvt").ToString
                        End If

                        Dim str As Object
                        str = oReport.ReportDefinition.ReportObjects("txtcur" & i)

                        str.Text = dsinvoice.Tables(0).Rows(m).Item("currency").ToString

                        ' CUR is overwritten on every row, so after the loop it names the last
                        ' row's currency.
                        CUR = dsinvoice.Tables(0).Rows(m).Item("currency").ToString

                        Dim dvt As Object = oReport.ReportDefinition.ReportObjects("txtunit" & i)

                        dvt.Text = dsinvoice.Tables(0).Rows(m).Item("containertype").ToString

                        Dim str1 As Object
                        str1 = oReport.ReportDefinition.ReportObjects("txtquantity" & i)
                        str1.Text = FormatNumber(dsinvoice.Tables(0).Rows(m).Item("Quantity").ToString, 2)
                        Dim str5 As Object = oReport.ReportDefinition.ReportObjects("txtUnitprice" & i)
                        str5.Text = FormatNumber(dsinvoice.Tables(0).Rows(m).Item("unitprice").ToString, 2)


                        ' txtprice gets pricetruocthue converted with CDbl and shown with two
                        ' decimals. CDbl on a blank value throws, and the run ends in the final
                        ' Catch.
                        Dim str2 As Object = oReport.ReportDefinition.ReportObjects("txtprice" & i)

                        'truoc thue
                        str2.Text = FormatNumber(CDbl(dsinvoice.Tables(0).Rows(m).Item("pricetruocthue").ToString), 2)

                        'gia tri voi thue

                        Dim ztigia As Object = oReport.ReportDefinition.ReportObjects("txttigia" & i)
                        ' A NumDigitsAfterDecimal of -1 tells FormatNumber to use the regional
                        ' default number of decimals for tigia.
                        ztigia.Text = FormatNumber(dsinvoice.Tables(0).Rows(m).Item("tigia").ToString, -1)


                        Dim zvat As Object = oReport.ReportDefinition.ReportObjects("txtvat" & i)
                        zvat.Text = dsinvoice.Tables(0).Rows(m).Item("taxprice").ToString
                        'VND
                        Dim str3 As Object = oReport.ReportDefinition.ReportObjects("txtpricevnd" & i)
                        ' price is shown rounded to a whole number. The VND total below is summed
                        ' from this rounded form.
                        str3.Text = FormatNumber(CDbl(dsinvoice.Tables(0).Rows(m).Item("price").ToString), 0)

                        ' The totals are summed from the formatted texts, so they use the rounded
                        ' figures. Two rows with price 1000.6 and 2000.6 show "1,001" and "2,001"
                        ' and add 3002 to sTongVND, not 3001.2. sTongUSD adds the pricetruocthue
                        ' of every row, whatever its currency.
                        sTongUSD += CDbl(str2.Text)
                        sTongVND += CDbl(str3.Text)

                        i = i + 1
                    Next
                End If

            Else
                ' This branch runs the same slot-filling steps as the one above, for charge lists
                ' whose first row's maincode does not contain AGENT.
                If dsinvoice.Tables(0).Rows.Count > 0 Then

                    For m As Integer = 0 To dsinvoice.Tables(0).Rows.Count - 1

                        Dim item As Object = oReport.ReportDefinition.ReportObjects("txtitem" & i)
                        If chkoversea.Checked Then
                            Try
                                item.Text = i.ToString & "/" & dsinvoice.Tables(0).Rows(m).Item("dvt").ToString
                            Catch
                            End Try
                        Else
                            item.Text = i.ToString & "/" & dsinvoice.Tables(0).Rows(m).Item("dvt").ToString
                        End If

                        Dim str As Object
                        str = oReport.ReportDefinition.ReportObjects("txtcur" & i)

                        str.Text = dsinvoice.Tables(0).Rows(m).Item("currency").ToString

                        CUR = dsinvoice.Tables(0).Rows(m).Item("currency").ToString

                        Dim dvt As Object = oReport.ReportDefinition.ReportObjects("txtunit" & i)

                        dvt.Text = dsinvoice.Tables(0).Rows(m).Item("containertype").ToString

                        Dim str1 As Object
                        str1 = oReport.ReportDefinition.ReportObjects("txtquantity" & i)
                        str1.Text = FormatNumber(dsinvoice.Tables(0).Rows(m).Item("Quantity").ToString, 2)
                        Dim str5 As Object = oReport.ReportDefinition.ReportObjects("txtUnitprice" & i)
                        str5.Text = FormatNumber(dsinvoice.Tables(0).Rows(m).Item("unitprice").ToString, 2)


                        Dim str2 As Object = oReport.ReportDefinition.ReportObjects("txtprice" & i)

                        'truoc thue
                        str2.Text = FormatNumber(CDbl(dsinvoice.Tables(0).Rows(m).Item("pricetruocthue").ToString), 2)

                        'gia tri voi thue

                        Dim ztigia As Object = oReport.ReportDefinition.ReportObjects("txttigia" & i)
                        ztigia.Text = FormatNumber(dsinvoice.Tables(0).Rows(m).Item("tigia").ToString, -1)


                        Dim zvat As Object = oReport.ReportDefinition.ReportObjects("txtvat" & i)
                        zvat.Text = dsinvoice.Tables(0).Rows(m).Item("taxprice").ToString
                        'VND
                        Dim str3 As Object = oReport.ReportDefinition.ReportObjects("txtpricevnd" & i)
                        str3.Text = FormatNumber(CDbl(dsinvoice.Tables(0).Rows(m).Item("price").ToString), 0)

                        sTongUSD += CDbl(str2.Text)
                        sTongVND += CDbl(str3.Text)

                        i = i + 1
                    Next
                End If
            End If
            Dim sayUSD As Object = oReport.ReportDefinition.ReportObjects("txtsayusd")
            Dim sayVND As Object = oReport.ReportDefinition.ReportObjects("txtsayVND")
            Dim totalUSDVND As Object = oReport.ReportDefinition.ReportObjects("totalUSDVND")
            ' Example: CUR "USD", sTongUSD 20 and sTongVND 3002 give "Total   USD 20.00    ;   VND
            ' 3,002" under en-US settings.
            totalUSDVND.Text = "Total   " & CUR & " " & FormatNumber(sTongUSD, 2) & "    ;   VND " & FormatNumber(sTongVND, 0)
            'tong cong
            Dim sothanhtien As Double
            'Vietnamese               
            If sTongVND > 0 Then
                ' The amounts in words are written only for positive totals. With a zero total,
                ' txtsayVND and txtsayusd keep their layout text.
                sayVND.Text = Convert.VNumberToWord(sTongVND, "VND")
            End If

            'english
            If sTongUSD > 0 Then
                ' The English words are built from sTongUSD and always labelled USD, whatever CUR
                ' the total line shows.
                sayUSD.Text = Convert.ENumberToWord(sTongUSD, "USD")
            End If

            Dim tktam As String
            ' The text for txttaikhoan comes from getOptionValue keyed by the current text of
            ' cbotk. It is padded line by line into the object, the same way as the consignee.
            tktam = getOptionValue("debit", "debit", "debit", cbotk.Text, "C")

            Dim tk As Object
            tk = oReport.ReportDefinition.ReportObjects("txttaikhoan")
            Dim arr1() As String
            arr1 = Split(tktam, vbCr)
            Dim tentk As String
            ' tentk starts as Nothing, which VB concatenation treats as an empty string, so the
            ' first += needs no starting value.
            For j As Integer = 0 To arr1.Length - 1
                tentk += arr1(j).Replace(vbLf, "  ")

                Dim t2 As Integer = arr1(j).Length
                For t1 As Integer = t2 To tk.Width \ 10

                    tentk += " "
                Next
            Next
            tk.Text = tentk


            Dim diachi As String
            Dim diachi1 As String
            Dim arr() As String
            arr = Split(diachi, vbCr)
            For j As Integer = 0 To arr.Length - 1
                diachi1 += arr(j).Replace(vbLf, "")

                Dim t2 As Integer = arr(j).Length
                For t1 As Integer = t2 To stxtphi.Width \ 10

                    diachi1 += " "
                Next
            Next
            stxtphi.Text = diachi1

            ' ngay is today's date as text, in the short date pattern (no time part). It is not
            ' the print date picked on frmInBoundRemarks.
            Me.ngay = Getdate().Date.ToShortDateString
            Try

                Dim duedate As Object = oReport.ReportDefinition.ReportObjects("txtduedate")
                ' The due date is today plus seven days, taken from Getdate and turned into text
                ' by CStr without a time part. Failures here are ignored.
                duedate.text = "Due date : " & (CDate(Getdate()).AddDays(7)).Date
            Catch
            End Try
            Try
                ' sochungtu, the key of the soa row, is NODEBIT, or ref when NODEBIT is blank. If
                ' there is no bill row, the error is swallowed and sochungtu stays as it was reset
                ' at the start of the run.
                sochungtu = oTableBillOfLading.Rows(0).Item("NODEBIT").ToString
                If sochungtu = "" Then
                    sochungtu = oTableBillOfLading.Rows(0).Item("ref").ToString
                End If

                Try
                    ' mblhbl is built in its own Try, so a failure here still keeps the sochungtu
                    ' value just read.
                    mblhbl = oTableBillOfLading.Rows(0).Item("mbl").ToString & "/" & oTableBillOfLading.Rows(0).Item("hbl").ToString

                Catch
                End Try

            Catch
            End Try

            ' The customerid for the soa row is gInboundCusID, the same id the charge query
            ' filtered on.
            customerid = gInboundCusID
            ''update soa
            Try

                ' sTongOth is set to 0 where it is declared and not changed afterwards, so
                ' amountdebit is sTongVND as text. The Catch would set it to 0.
                Me.amountdebit = (sTongVND + sTongOth).ToString

            Catch
                amountdebit = 0
            End Try
            ' chiho was set to 0 at the start, so total equals amountdebit. A VND total of 3002
            ' gives "3002" in both fields.
            Me.total = (sTongVND + sTongOth + CDbl(chiho)).ToString

            Dim ngaypic As Date
            ' The print date comes from dtpPrintdate on the default instance of frmInBoundRemarks,
            ' not from today's date.
            ngaypic = frmInBoundRemarks.dtpPrintdate.Value

            Dim sPicDay As CrystalDecisions.CrystalReports.Engine.TextObject
            sPicDay = oReport.ReportDefinition.ReportObjects("Day")
            ' Day, Month and Year are Integers turned into text without zero padding, so the fifth
            ' of a month prints as "5".
            sPicDay.Text = ngaypic.Day

            Dim sPicMonth As CrystalDecisions.CrystalReports.Engine.TextObject
            sPicMonth = oReport.ReportDefinition.ReportObjects("Month")
            sPicMonth.Text = ngaypic.Month

            Dim sPicYear As CrystalDecisions.CrystalReports.Engine.TextObject
            sPicYear = oReport.ReportDefinition.ReportObjects("Year")
            sPicYear.Text = ngaypic.Year

            CrystalReportViewer1.ReportSource = oReport

            If flag = 1 Then
                Dim PaperPageMargin As Object
                PaperPageMargin = oReport.PrintOptions.PageMargins
                PaperPageMargin.topMargin = gTopM
                PaperPageMargin.bottomMargin = gBottomM
                PaperPageMargin.leftMargin = gLeftM
                PaperPageMargin.rightMargin = gRightM
            End If

            ' The orientation follows the Portrait menu item of the default frmMain instance. When
            ' that item is unchecked, the report prints Landscape.
            If frmMain.mnuReportOrientationPortrait.Checked Then
                oReport.PrintOptions.PaperOrientation = PaperOrientation.Portrait
            Else
                oReport.PrintOptions.PaperOrientation = PaperOrientation.Landscape
            End If

            oReport.Refresh()
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.Show()

            Exit Sub
        Catch ex As Exception
            ' Me.Close runs before MsgBox, so the form is already closing when the error text
            ' appears. Err.Description is passed to msgErr together with this form.
            Me.Close()
            MsgBox(msgErr(Me, Err.Description))
        End Try
    End Sub
    ''' <summary>
    ''' Fills the same ReportDebit layout. The header and cargo still come from the inbound queries
    ''' keyed by gInboundID, while the charge lines come from the outbound record in gOutboundID. It
    ''' reads mblcarrier, mblmawb and hblhawb for the bill numbers, nine numbered cargo columns from
    ''' the first cargo row, and up to ten numbered Debit groups, converting amounts with tigia at
    ''' the record's sailingdate. It leaves the SOA fields untouched. Any error jumps to
    ''' ErrorHandler, which closes the form.
    ''' </summary>
    Sub PrintRpt_tigia()
        On Error GoTo ErrorHandler

        'new 
        QueryBillOfLading()
        QueryCargo()
        QueryCustomerInfo()
        QueryRemark()
        ''new
        Dim dt As Integer = IIf(oTableCargoInfo.Rows.Count - 1 > 16, 16, oTableCargoInfo.Rows.Count - 1)
        Dim dt2 As Integer = oTableCargoInfo.Rows.Count - 1 - dt
        Dim oReport As New ReportDocument

        Dim sFileName As String = "ReportDebit"
        Dim sFilePath As String = Application.StartupPath & "\" & sFileName & ".rpt"
        If Not System.IO.File.Exists(sFilePath) Then
            DisplayMessage(False, "Không có file Report:" & vbCrLf & sFilePath)
            Exit Sub
        End If
        oReport.Load(sFilePath)
        'BL_NO
        Dim l As CrystalDecisions.CrystalReports.Engine.TextObject
        l = oReport.ReportDefinition.ReportObjects("BL_NO")
        ' As in PrintRpt, the bill number shown is gBillNoInBound.
        l.Text = gBillNoInBound
        Dim klkhai As CrystalDecisions.CrystalReports.Engine.TextObject
        klkhai = oReport.ReportDefinition.ReportObjects("txtngay")

        klkhai.Text = "Date :  " & CDate(Getdate()).Date.ToString.Replace("12:00:00 AM", "")
        '****customerinfo
        Dim shipper As String
        If oTableCustomerInfo.Rows.Count > 0 Then
            Dim st As CrystalDecisions.CrystalReports.Engine.TextObject
            st = oReport.ReportDefinition.ReportObjects("shipper_1")
            Dim arrShipper() As String
            arrShipper = Split(oTableCustomerInfo.Rows(0).Item("shipper").ToString, vbCr)
            st.Text = arrShipper(0)
            Dim sCS As CrystalDecisions.CrystalReports.Engine.TextObject
            sCS = oReport.ReportDefinition.ReportObjects("Consignee_1")
            ' Consignee_1 shows the text of frmOutbound.cboCusDebitIn, not the inbound Consignee
            ' column. Only the first lines of Shipper and Notify come from the query.
            sCS.Text = frmOutbound.cboCusDebitIn.Text
            Dim sNT As CrystalDecisions.CrystalReports.Engine.TextObject
            sNT = oReport.ReportDefinition.ReportObjects("notify_1")
            Dim arr1() As String
            arr1 = Split(oTableCustomerInfo.Rows(0).Item("notify").ToString, vbCr)
            sNT.Text = arr1(0)


        End If

        Dim sarrivalExportDate As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim sdestination As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim spoldate As CrystalDecisions.CrystalReports.Engine.TextObject
        If oTableBillOfLading.Rows.Count > 0 Then
            sdestination = oReport.ReportDefinition.ReportObjects("REF")
            sdestination.Text = oTableBillOfLading.Rows(0).Item("REF").ToString()
            'shbl
            spoldate = oReport.ReportDefinition.ReportObjects("txtmbl")
            ' txtmbl shows mblcarrier here, where PrintRpt uses the mbl column.
            spoldate.Text = oTableBillOfLading.Rows(0).Item("mblcarrier").ToString()
            Dim spol As CrystalDecisions.CrystalReports.Engine.TextObject
            spol = oReport.ReportDefinition.ReportObjects("txthbl")
            ' txthbl starts with mblmawb and is replaced by hblhawb when hblhawb is not blank, so
            ' a row with both set shows hblhawb.
            spol.Text = oTableBillOfLading.Rows(0).Item("mblmawb").ToString()
            If oTableBillOfLading.Rows(0).Item("hblhawb").ToString().Trim() <> "" Then
                spol.Text = oTableBillOfLading.Rows(0).Item("hblhawb").ToString()
            End If
            If chkHBL.Checked = False Then
                oReport.ReportDefinition.ReportObjects("txthbl").ObjectFormat.EnableSuppress = True
            Else
                oReport.ReportDefinition.ReportObjects("txthbl").ObjectFormat.EnableSuppress = False
            End If

            'vessel
            Dim spod As CrystalDecisions.CrystalReports.Engine.TextObject
            spod = oReport.ReportDefinition.ReportObjects("OceanVessel")
            spod.Text = oTableBillOfLading.Rows(0).Item("Vessel").ToString & "  " & oTableBillOfLading.Rows(0).Item("VoyAge").ToString

            Dim sdel As CrystalDecisions.CrystalReports.Engine.TextObject
            sdel = oReport.ReportDefinition.ReportObjects("POL")
            sdel.Text = oTableBillOfLading.Rows(0).Item("POL").ToString

            Dim spod1 As CrystalDecisions.CrystalReports.Engine.TextObject
            spod1 = oReport.ReportDefinition.ReportObjects("POD")
            spod1.Text = oTableBillOfLading.Rows(0).Item("POD").ToString

            Dim sdel1 As CrystalDecisions.CrystalReports.Engine.TextObject
            sdel1 = oReport.ReportDefinition.ReportObjects("DEL")
            sdel1.Text = oTableBillOfLading.Rows(0).Item("DEL").ToString

            Dim sdest As CrystalDecisions.CrystalReports.Engine.TextObject
            sdest = oReport.ReportDefinition.ReportObjects("DEST")
            sdest.Text = oTableBillOfLading.Rows(0).Item("DEST").ToString

            Dim sicdPort As CrystalDecisions.CrystalReports.Engine.TextObject
            sicdPort = oReport.ReportDefinition.ReportObjects("txticdPort")
            sicdPort.Text = oTableBillOfLading.Rows(0).Item("importCY").ToString

            Dim stxtRefnumber As CrystalDecisions.CrystalReports.Engine.TextObject
            stxtRefnumber = oReport.ReportDefinition.ReportObjects("txtrefno")
            stxtRefnumber.Text = oTableBillOfLading.Rows(0).Item("NODEBIT").ToString

            Dim sBltType As CrystalDecisions.CrystalReports.Engine.TextObject
            sBltType = oReport.ReportDefinition.ReportObjects("TXTBLtYPE")
            sBltType.Text = oTableBillOfLading.Rows(0).Item("BL_TYPE").ToString

            Dim description As String = oTableBillOfLading.Rows(0).Item("DESCRIPTION").ToString()
            Dim description_arr() As String = Split(description, vbCr)

            QueryCountContainer()

            description = ""

            Dim sDescription As CrystalDecisions.CrystalReports.Engine.TextObject
            sDescription = oReport.ReportDefinition.ReportObjects("Description")

            If chkAttachDescription.Checked Then
                sDescription.Text = description
                description = ""
                sDescription = oReport.ReportDefinition.ReportObjects("Description1")
            End If

            For j As Integer = 0 To description_arr.Length - 1
                description += description_arr(j)
                Dim sleng As Integer = description_arr(j).Length

                For k As Integer = sleng To sDescription.Width \ 50
                    description += "     "
                Next
            Next

            sDescription.Text = description
        End If
        If oTableCargoInfo.Rows.Count > 0 Then
            Dim sContainer As String = ""
            Dim countpk As Double = 0
            Dim counkg As Double = 0
            Dim counkhoi As Double = 0
            Dim kien As Double = 0
            Dim kg As Double = 0
            Dim khoi As Double = 0
            ' Only row 0 of the cargo table is read, through the columns sokien1 to sokien9, sokg1
            ' to sokg9 and sokhoi1 to sokhoi9. Blank values are skipped, but a non-numeric value
            ' raises an error that goes to ErrorHandler. Example: sokien1 "2" and sokien3 "5" give
            ' 7 packages.
            For n As Integer = 1 To 9
                If oTableCargoInfo.Rows(0).Item("sokien" & n).ToString() <> "" Then
                    kien += oTableCargoInfo.Rows(0).Item("sokien" & n).ToString()
                End If
                If oTableCargoInfo.Rows(0).Item("sokg" & n).ToString() <> "" Then
                    kg += oTableCargoInfo.Rows(0).Item("sokg" & n).ToString()
                End If
                If oTableCargoInfo.Rows(0).Item("sokhoi" & n).ToString() <> "" Then
                    khoi += oTableCargoInfo.Rows(0).Item("sokhoi" & n).ToString()
                End If
            Next
            'txtamountcontainer string
            Dim stxtamountcontainer As CrystalDecisions.CrystalReports.Engine.TextObject
            stxtamountcontainer = oReport.ReportDefinition.ReportObjects("txtamount")
            stxtamountcontainer.Text = "No. Of Pkgs : " & kien.ToString()
            Dim sActualGrossWeight As CrystalDecisions.CrystalReports.Engine.TextObject
            sActualGrossWeight = oReport.ReportDefinition.ReportObjects("Gross")
            ' These totals are written with Double.ToString, with no grouping or fixed decimals,
            ' so 1234.5 shows as "1234.5" under en-US.
            sActualGrossWeight.Text = "Gross Weight : " & kg.ToString()

            Dim sMeas As CrystalDecisions.CrystalReports.Engine.TextObject
            sMeas = oReport.ReportDefinition.ReportObjects("CBM")
            sMeas.Text = "Meas : " & khoi.ToString()

            ' The nine container and seal pairs are joined with single spaces, and blank pairs
            ' still add their spaces. With only container 1 set, the text is "C1 S1" followed by
            ' sixteen spaces.
            sContainer = oTableCargoInfo.Rows(0).Item("containerno1").ToString() & " " & oTableCargoInfo.Rows(0).Item("seal1").ToString() & " " & _
                                      oTableCargoInfo.Rows(0).Item("containerno2").ToString() & " " & oTableCargoInfo.Rows(0).Item("seal2").ToString() & " " & _
                                           oTableCargoInfo.Rows(0).Item("containerno3").ToString() & " " & oTableCargoInfo.Rows(0).Item("seal3").ToString() & " " & _
                                           oTableCargoInfo.Rows(0).Item("containerno4").ToString() & " " & oTableCargoInfo.Rows(0).Item("seal4").ToString() & " " & _
                                            oTableCargoInfo.Rows(0).Item("containerno5").ToString() & " " & oTableCargoInfo.Rows(0).Item("seal5").ToString() & " " & _
                                                  oTableCargoInfo.Rows(0).Item("containerno6").ToString() & " " & oTableCargoInfo.Rows(0).Item("seal6").ToString() & " " & _
                                                  oTableCargoInfo.Rows(0).Item("containerno7").ToString() & " " & oTableCargoInfo.Rows(0).Item("seal7").ToString() & " " & _
                                           oTableCargoInfo.Rows(0).Item("containerno8").ToString() & " " & oTableCargoInfo.Rows(0).Item("seal8").ToString() & " " & _
                                                oTableCargoInfo.Rows(0).Item("containerno9").ToString() & " " & oTableCargoInfo.Rows(0).Item("seal9").ToString()

            Dim sContainernumber As CrystalDecisions.CrystalReports.Engine.TextObject
            sContainernumber = oReport.ReportDefinition.ReportObjects("Container")
            sContainernumber.Text = sContainer
        End If

        ''importand info 
        If oTableremarks.Rows.Count > 0 Then
            sarrivalExportDate = oReport.ReportDefinition.ReportObjects("Arrival")
            ' Here Arrival shows ETA, where PrintRpt shows sailingdate. txtngaynhanlenh is the day
            ' after ETA with the same suffix.
            sarrivalExportDate.Text = CDate(oTableremarks.Rows(0).Item("ETA").ToString())

            'goi busy
            Dim spol1 As CrystalDecisions.CrystalReports.Engine.TextObject
            spol1 = oReport.ReportDefinition.ReportObjects("txtngaynhanlenh")
            spol1.Text = CDate(oTableremarks.Rows(0).Item("ETA").ToString()).AddDays(1) & " affer 08h30"

            'paymnet
            Dim sfdgh As CrystalDecisions.CrystalReports.Engine.TextObject
            sfdgh = oReport.ReportDefinition.ReportObjects("Payment")
            sfdgh.Text = oTableremarks.Rows(0).Item("CY_CFS_ITEM").ToString()
        End If
        '**** Price
        Dim stxtphi As Object
        stxtphi = oReport.ReportDefinition.ReportObjects("txtphi")

        Dim sql As String
        Dim dschargeinfo As New DataSet


        Dim sTong As Double
        Dim sTongUSD As Double
        Dim sTongVND As Double
        Dim sTongOther As Double
        Dim Curother As String
        sTongOther = 0
        sTongVND = 0
        sTongUSD = 0
        ' dschargeinfo holds the outbound row whose columns carry the ten charge groups and the
        ' sailingdate that every conversion below uses.
        sql = " select * from outbound  where blob_id='" & Replace(gOutboundID, "'", "''") & "' "
        dschargeinfo = ReadDataSet(sql)
        sTongVND = 0
        sTongUSD = 0
        Curother = ""
        Dim i As Integer

        Dim dsa As New DataSet
        i = 1
        ' With no outbound row none of the groups run. The Sub Total line further down still reads
        ' Rows(0), and that error sends the run to ErrorHandler.
        If dschargeinfo.Tables(0).Rows.Count > 0 Then
            ' A group is printed only when its quantity is not blank and its CustomerIDDebit
            ' matches gOutboundCusID. Slots are numbered by i, so skipped groups leave no gaps: if
            ' only groups 1 and 3 qualify, they fill slots 1 and 2.
            If dschargeinfo.Tables(0).Rows(0).Item("quantityDebit1").ToString() <> "" And dschargeinfo.Tables(0).Rows(0).Item("CustomerIDDebit1").ToString = gOutboundCusID Then

                Dim item1 As Object = oReport.ReportDefinition.ReportObjects("txtitem" & i)
                item1.Text = dschargeinfo.Tables(0).Rows(0).Item("itemsDebit1").ToString
                ' The slot shows the charge_code of the first row returned whose charge contains
                ' itemsDebit1. Only quotes are escaped, so % or _ in the item text act as LIKE
                ' wildcards. With no match, the item text itself stays.
                Dim ssql As String = " select * from charge where charge like  N'%" & Replace(dschargeinfo.Tables(0).Rows(0).Item("itemsDebit1").ToString, "'", "''") & "%' "
                dsa = ReadDataSet(ssql)
                If dsa.Tables(0).Rows.Count > 0 Then
                    item1.Text = dsa.Tables(0).Rows(0).Item("charge_code").ToString

                Else
                    item1.Text = dschargeinfo.Tables(0).Rows(0).Item("itemsDebit1").ToString

                End If

                Dim str0 As Object
                str0 = oReport.ReportDefinition.ReportObjects("txtcur" & i)

                str0.Text = dschargeinfo.Tables(0).Rows(0).Item("currencyDebit1").ToString
                Dim dvt1 As Object = oReport.ReportDefinition.ReportObjects("txtunit" & i)

                dvt1.Text = dschargeinfo.Tables(0).Rows(0).Item("container_typeDebit1").ToString
                Dim str6 As Object
                str6 = oReport.ReportDefinition.ReportObjects("txtquantity" & i)
                ' Quantity and unit price are shown with two decimals. FormatNumber converts the
                ' text and throws on a non-numeric value, which ends the run in ErrorHandler.
                str6.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("QuantityDebit1").ToString, 2)
                Dim str5_1 As Object
                str5_1 = oReport.ReportDefinition.ReportObjects("txtUnitprice" & i)
                str5_1.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("UnitpriceDebit1").ToString, 2)
                Dim str2_1 As Object
                str2_1 = oReport.ReportDefinition.ReportObjects("txtprice" & i)

                'truoc thue
                str2_1.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit1").ToString, 2)

                'gia tri voi thue
                Dim str3_1 As Object
                str3_1 = oReport.ReportDefinition.ReportObjects("txtpricevnd" & i)

                ' txtpricevnd is the pre-tax amount multiplied by tigia for the group's currency
                ' at sailingdate, shown with two decimals. The string on the left of * is
                ' converted to Double.
                str3_1.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit1").ToString * tigia(dschargeinfo.Tables(0).Rows(0).Item("CurrencyDebit1").ToString, dschargeinfo.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                ' Each amount goes to the USD, VND or other total by an exact currency match. For
                ' any other currency, Curother takes this group's code, so two different other
                ' currencies are summed together under the last one's code.
                If dschargeinfo.Tables(0).Rows(0).Item("currencyDebit1").ToString = "USD" Then
                    sTongUSD += dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit1").ToString
                ElseIf dschargeinfo.Tables(0).Rows(0).Item("currencyDebit1").ToString = "VND" Then
                    sTongVND += dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit1").ToString
                Else
                    sTongOther += dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit1").ToString
                    Curother = dschargeinfo.Tables(0).Rows(0).Item("currencyDebit1").ToString
                End If
                ' i advances only for printed groups, which keeps the slots contiguous.
                i = i + 1

            End If

            ' Group 2 repeats group 1's steps on the Debit2 columns. It writes slot 2 when group 1
            ' printed, and slot 1 otherwise.
            If dschargeinfo.Tables(0).Rows(0).Item("quantityDebit2").ToString() <> "" And dschargeinfo.Tables(0).Rows(0).Item("CustomerIDDebit2").ToString = gOutboundCusID Then

                Dim item2 As Object = oReport.ReportDefinition.ReportObjects("txtitem" & i)
                item2.Text = dschargeinfo.Tables(0).Rows(0).Item("itemsDebit2").ToString
                Dim ssql As String = " select * from charge where charge like  N'%" & Replace(dschargeinfo.Tables(0).Rows(0).Item("itemsDebit2").ToString, "'", "''") & "%' "
                dsa = ReadDataSet(ssql)
                If dsa.Tables(0).Rows.Count > 0 Then
                    item2.Text = dsa.Tables(0).Rows(0).Item("charge_code").ToString

                Else
                    item2.Text = dschargeinfo.Tables(0).Rows(0).Item("itemsDebit2").ToString

                End If

                Dim str1 As Object
                str1 = oReport.ReportDefinition.ReportObjects("txtcur" & i)

                str1.Text = dschargeinfo.Tables(0).Rows(0).Item("currencyDebit2").ToString
                Dim dvt2 As Object = oReport.ReportDefinition.ReportObjects("txtunit" & i)

                dvt2.Text = dschargeinfo.Tables(0).Rows(0).Item("container_typeDebit2").ToString
                Dim str7 As Object
                str7 = oReport.ReportDefinition.ReportObjects("txtquantity" & i)
                str7.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("QuantityDebit2").ToString, 2)
                Dim str5_2 As Object
                str5_2 = oReport.ReportDefinition.ReportObjects("txtUnitprice" & i)
                str5_2.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("UnitpriceDebit2").ToString, 2)
                Dim str2_2 As Object
                str2_2 = oReport.ReportDefinition.ReportObjects("txtprice" & i)

                'truoc thue
                str2_2.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit2").ToString, 2)

                'gia tri voi thue
                Dim str3_2 As Object
                str3_2 = oReport.ReportDefinition.ReportObjects("txtpricevnd" & i)

                str3_2.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit2").ToString * tigia(dschargeinfo.Tables(0).Rows(0).Item("CurrencyDebit2").ToString, dschargeinfo.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                If dschargeinfo.Tables(0).Rows(0).Item("currencyDebit2").ToString = "USD" Then
                    sTongUSD += dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit2").ToString
                ElseIf dschargeinfo.Tables(0).Rows(0).Item("currencyDebit2").ToString = "VND" Then
                    sTongVND += dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit2").ToString
                Else
                    sTongOther += dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit2").ToString
                    Curother = dschargeinfo.Tables(0).Rows(0).Item("currencyDebit2").ToString
                End If
                i = i + 1

            End If

            ' Group 3 uses the Debit3 columns. Its slot number is one more than the count of
            ' earlier groups that printed.
            If dschargeinfo.Tables(0).Rows(0).Item("quantityDebit3").ToString() <> "" And dschargeinfo.Tables(0).Rows(0).Item("CustomerIDDebit3").ToString = gOutboundCusID Then

                Dim item3 As Object = oReport.ReportDefinition.ReportObjects("txtitem" & i)
                item3.Text = dschargeinfo.Tables(0).Rows(0).Item("itemsDebit3").ToString
                Dim ssql As String = " select * from charge where charge like  N'%" & Replace(dschargeinfo.Tables(0).Rows(0).Item("itemsDebit3").ToString, "'", "''") & "%' "
                dsa = ReadDataSet(ssql)
                If dsa.Tables(0).Rows.Count > 0 Then
                    item3.Text = dsa.Tables(0).Rows(0).Item("charge_code").ToString

                Else
                    item3.Text = dschargeinfo.Tables(0).Rows(0).Item("itemsDebit3").ToString

                End If

                Dim str2 As Object
                str2 = oReport.ReportDefinition.ReportObjects("txtcur" & i)

                str2.Text = dschargeinfo.Tables(0).Rows(0).Item("currencyDebit3").ToString
                Dim dvt3 As Object = oReport.ReportDefinition.ReportObjects("txtunit" & i)

                dvt3.Text = dschargeinfo.Tables(0).Rows(0).Item("container_typeDebit3").ToString
                Dim str8 As Object
                str8 = oReport.ReportDefinition.ReportObjects("txtquantity" & i)
                str8.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("QuantityDebit3").ToString, 2)
                Dim str5_3 As Object
                str5_3 = oReport.ReportDefinition.ReportObjects("txtUnitprice" & i)
                str5_3.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("UnitpriceDebit3").ToString, 2)
                Dim str2_3 As Object
                str2_3 = oReport.ReportDefinition.ReportObjects("txtprice" & i)

                'truoc thue
                str2_3.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit3").ToString, 2)

                'gia tri voi thue
                Dim str3_3 As Object
                str3_3 = oReport.ReportDefinition.ReportObjects("txtpricevnd" & i)

                str3_3.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit3").ToString * tigia(dschargeinfo.Tables(0).Rows(0).Item("CurrencyDebit3").ToString, dschargeinfo.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                If dschargeinfo.Tables(0).Rows(0).Item("currencyDebit3").ToString = "USD" Then
                    sTongUSD += dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit3").ToString
                ElseIf dschargeinfo.Tables(0).Rows(0).Item("currencyDebit3").ToString = "VND" Then
                    sTongVND += dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit3").ToString
                Else
                    sTongOther += dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit3").ToString
                    Curother = dschargeinfo.Tables(0).Rows(0).Item("currencyDebit3").ToString
                End If
                i = i + 1

            End If

            ' Group 4 takes the same path on the Debit4 columns.
            If dschargeinfo.Tables(0).Rows(0).Item("quantityDebit4").ToString() <> "" And dschargeinfo.Tables(0).Rows(0).Item("CustomerIDDebit4").ToString = gOutboundCusID Then

                Dim item4 As Object = oReport.ReportDefinition.ReportObjects("txtitem" & i)
                item4.Text = dschargeinfo.Tables(0).Rows(0).Item("itemsDebit4").ToString
                Dim ssql As String = " select * from charge where charge like  N'%" & Replace(dschargeinfo.Tables(0).Rows(0).Item("itemsDebit4").ToString, "'", "''") & "%' "
                dsa = ReadDataSet(ssql)
                If dsa.Tables(0).Rows.Count > 0 Then
                    item4.Text = dsa.Tables(0).Rows(0).Item("charge_code").ToString

                Else
                    item4.Text = dschargeinfo.Tables(0).Rows(0).Item("itemsDebit4").ToString

                End If

                Dim str5 As Object
                str5 = oReport.ReportDefinition.ReportObjects("txtcur" & i)

                str5.Text = dschargeinfo.Tables(0).Rows(0).Item("currencyDebit4").ToString
                Dim dvt5 As Object = oReport.ReportDefinition.ReportObjects("txtunit" & i)

                dvt5.Text = dschargeinfo.Tables(0).Rows(0).Item("container_typeDebit4").ToString
                Dim str6_4 As Object
                str6_4 = oReport.ReportDefinition.ReportObjects("txtquantity" & i)
                str6_4.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("QuantityDebit4").ToString, 2)

                Dim str5_4 As Object
                str5_4 = oReport.ReportDefinition.ReportObjects("txtUnitprice" & i)
                str5_4.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("UnitpriceDebit4").ToString, 2)

                Dim str2_4 As Object
                str2_4 = oReport.ReportDefinition.ReportObjects("txtprice" & i)

                'truoc thue
                str2_4.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit4").ToString, 2)

                'gia tri voi thue
                Dim str3_4 As Object
                str3_4 = oReport.ReportDefinition.ReportObjects("txtpricevnd" & i)

                str3_4.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit4").ToString * tigia(dschargeinfo.Tables(0).Rows(0).Item("CurrencyDebit4").ToString, dschargeinfo.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                If dschargeinfo.Tables(0).Rows(0).Item("currencyDebit4").ToString = "USD" Then
                    sTongUSD += dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit4").ToString
                ElseIf dschargeinfo.Tables(0).Rows(0).Item("currencyDebit4").ToString = "VND" Then
                    sTongVND += dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit4").ToString
                Else
                    sTongOther += dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit4").ToString
                    Curother = dschargeinfo.Tables(0).Rows(0).Item("currencyDebit4").ToString
                End If
                i = i + 1

            End If

            ' Group 5 repeats the steps on the Debit5 columns, including the charge_code lookup by
            ' LIKE.
            If dschargeinfo.Tables(0).Rows(0).Item("quantityDebit5").ToString() <> "" And dschargeinfo.Tables(0).Rows(0).Item("CustomerIDDebit5").ToString = gOutboundCusID Then

                Dim item5 As Object = oReport.ReportDefinition.ReportObjects("txtitem" & i)
                item5.Text = dschargeinfo.Tables(0).Rows(0).Item("itemsDebit5").ToString
                Dim ssql As String = " select * from charge where charge like  N'%" & Replace(dschargeinfo.Tables(0).Rows(0).Item("itemsDebit5").ToString, "'", "''") & "%' "
                dsa = ReadDataSet(ssql)
                If dsa.Tables(0).Rows.Count > 0 Then
                    item5.Text = dsa.Tables(0).Rows(0).Item("charge_code").ToString

                Else
                    item5.Text = dschargeinfo.Tables(0).Rows(0).Item("itemsDebit5").ToString

                End If

                Dim str3 As Object
                str3 = oReport.ReportDefinition.ReportObjects("txtcur" & i)

                str3.Text = dschargeinfo.Tables(0).Rows(0).Item("currencyDebit5").ToString
                Dim dvt6 As Object = oReport.ReportDefinition.ReportObjects("txtunit" & i)

                dvt6.Text = dschargeinfo.Tables(0).Rows(0).Item("container_typeDebit5").ToString
                Dim str9 As Object
                str9 = oReport.ReportDefinition.ReportObjects("txtquantity" & i)
                str9.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("QuantityDebit5").ToString, 2)
                Dim str5_5 As Object
                str5_5 = oReport.ReportDefinition.ReportObjects("txtUnitprice" & i)
                str5_5.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("UnitpriceDebit5").ToString, 2)
                Dim str2_5 As Object
                str2_5 = oReport.ReportDefinition.ReportObjects("txtprice" & i)

                'truoc thue
                str2_5.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit5").ToString, 2)

                'gia tri voi thue
                Dim str3_5 As Object
                str3_5 = oReport.ReportDefinition.ReportObjects("txtpricevnd" & i)

                str3_5.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit5").ToString * tigia(dschargeinfo.Tables(0).Rows(0).Item("CurrencyDebit5").ToString, dschargeinfo.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                If dschargeinfo.Tables(0).Rows(0).Item("currencyDebit5").ToString = "USD" Then
                    sTongUSD += dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit5").ToString
                ElseIf dschargeinfo.Tables(0).Rows(0).Item("currencyDebit5").ToString = "VND" Then
                    sTongVND += dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit5").ToString
                Else
                    sTongOther += dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit5").ToString
                    Curother = dschargeinfo.Tables(0).Rows(0).Item("currencyDebit5").ToString
                End If
                i = i + 1

            End If

            ' Group 6 repeats the steps on the Debit6 columns.
            If dschargeinfo.Tables(0).Rows(0).Item("quantityDebit6").ToString() <> "" And dschargeinfo.Tables(0).Rows(0).Item("CustomerIDDebit6").ToString = gOutboundCusID Then

                Dim item6 As Object = oReport.ReportDefinition.ReportObjects("txtitem" & i)
                item6.Text = dschargeinfo.Tables(0).Rows(0).Item("itemsDebit6").ToString
                Dim ssql As String = " select * from charge where charge like  N'%" & Replace(dschargeinfo.Tables(0).Rows(0).Item("itemsDebit6").ToString, "'", "''") & "%' "
                dsa = ReadDataSet(ssql)
                If dsa.Tables(0).Rows.Count > 0 Then
                    item6.Text = dsa.Tables(0).Rows(0).Item("charge_code").ToString

                Else
                    item6.Text = dschargeinfo.Tables(0).Rows(0).Item("itemsDebit6").ToString

                End If

                Dim str4 As Object
                str4 = oReport.ReportDefinition.ReportObjects("txtcur" & i)

                str4.Text = dschargeinfo.Tables(0).Rows(0).Item("currencyDebit6").ToString
                Dim dvt7 As Object = oReport.ReportDefinition.ReportObjects("txtunit" & i)

                dvt7.Text = dschargeinfo.Tables(0).Rows(0).Item("container_typeDebit6").ToString
                Dim str10 As Object
                str10 = oReport.ReportDefinition.ReportObjects("txtquantity" & i)
                str10.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("QuantityDebit6").ToString, 2)
                Dim str5_6 As Object
                str5_6 = oReport.ReportDefinition.ReportObjects("txtUnitprice" & i)
                str5_6.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("UnitpriceDebit6").ToString, 2)
                Dim str2_6 As Object
                str2_6 = oReport.ReportDefinition.ReportObjects("txtprice" & i)

                'truoc thue
                str2_6.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit6").ToString, 2)

                'gia tri voi thue
                Dim str3_6 As Object
                str3_6 = oReport.ReportDefinition.ReportObjects("txtpricevnd" & i)

                str3_6.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit6").ToString * tigia(dschargeinfo.Tables(0).Rows(0).Item("CurrencyDebit6").ToString, dschargeinfo.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                If dschargeinfo.Tables(0).Rows(0).Item("currencyDebit6").ToString = "USD" Then
                    sTongUSD += dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit6").ToString
                ElseIf dschargeinfo.Tables(0).Rows(0).Item("currencyDebit6").ToString = "VND" Then
                    sTongVND += dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit6").ToString
                Else
                    sTongOther += dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit6").ToString
                    Curother = dschargeinfo.Tables(0).Rows(0).Item("currencyDebit6").ToString
                End If
                i = i + 1

            End If

            ' Group 7 repeats the steps on the Debit7 columns.
            If dschargeinfo.Tables(0).Rows(0).Item("quantityDebit7").ToString() <> "" And dschargeinfo.Tables(0).Rows(0).Item("CustomerIDDebit7").ToString = gOutboundCusID Then

                Dim item7 As Object = oReport.ReportDefinition.ReportObjects("txtitem" & i)
                item7.Text = dschargeinfo.Tables(0).Rows(0).Item("itemsDebit7").ToString
                Dim ssql As String = " select * from charge where charge like  N'%" & Replace(dschargeinfo.Tables(0).Rows(0).Item("itemsDebit7").ToString, "'", "''") & "%' "
                dsa = ReadDataSet(ssql)
                If dsa.Tables(0).Rows.Count > 0 Then
                    item7.Text = dsa.Tables(0).Rows(0).Item("charge_code").ToString

                Else
                    item7.Text = dschargeinfo.Tables(0).Rows(0).Item("itemsDebit7").ToString

                End If

                Dim str6 As Object
                str6 = oReport.ReportDefinition.ReportObjects("txtcur" & i)

                str6.Text = dschargeinfo.Tables(0).Rows(0).Item("currencyDebit7").ToString
                Dim dvt8 As Object = oReport.ReportDefinition.ReportObjects("txtunit" & i)

                dvt8.Text = dschargeinfo.Tables(0).Rows(0).Item("container_typeDebit7").ToString
                Dim str11 As Object
                str11 = oReport.ReportDefinition.ReportObjects("txtquantity" & i)
                str11.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("QuantityDebit7").ToString, 2)
                Dim str5_7 As Object
                str5_7 = oReport.ReportDefinition.ReportObjects("txtUnitprice" & i)
                str5_7.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("UnitpriceDebit7").ToString, 2)
                Dim str2_7 As Object
                str2_7 = oReport.ReportDefinition.ReportObjects("txtprice" & i)

                'truoc thue
                str2_7.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit7").ToString, 2)

                'gia tri voi thue
                Dim str3_7 As Object
                str3_7 = oReport.ReportDefinition.ReportObjects("txtpricevnd" & i)

                str3_7.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit7").ToString * tigia(dschargeinfo.Tables(0).Rows(0).Item("CurrencyDebit7").ToString, dschargeinfo.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                If dschargeinfo.Tables(0).Rows(0).Item("currencyDebit7").ToString = "USD" Then
                    sTongUSD += dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit7").ToString
                ElseIf dschargeinfo.Tables(0).Rows(0).Item("currencyDebit7").ToString = "VND" Then
                    sTongVND += dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit7").ToString
                Else
                    sTongOther += dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit7").ToString
                    Curother = dschargeinfo.Tables(0).Rows(0).Item("currencyDebit7").ToString
                End If
                i = i + 1

            End If

            ' Group 8 repeats the steps on the Debit8 columns.
            If dschargeinfo.Tables(0).Rows(0).Item("quantityDebit8").ToString() <> "" And dschargeinfo.Tables(0).Rows(0).Item("CustomerIDDebit8").ToString = gOutboundCusID Then

                Dim item8 As Object = oReport.ReportDefinition.ReportObjects("txtitem" & i)
                item8.Text = dschargeinfo.Tables(0).Rows(0).Item("itemsDebit8").ToString
                Dim ssql As String = " select * from charge where charge like  N'%" & Replace(dschargeinfo.Tables(0).Rows(0).Item("itemsDebit8").ToString, "'", "''") & "%' "
                dsa = ReadDataSet(ssql)
                If dsa.Tables(0).Rows.Count > 0 Then
                    item8.Text = dsa.Tables(0).Rows(0).Item("charge_code").ToString

                Else
                    item8.Text = dschargeinfo.Tables(0).Rows(0).Item("itemsDebit8").ToString

                End If

                Dim str8 As Object
                str8 = oReport.ReportDefinition.ReportObjects("txtcur" & i)

                str8.Text = dschargeinfo.Tables(0).Rows(0).Item("currencyDebit8").ToString
                Dim dvt9 As Object = oReport.ReportDefinition.ReportObjects("txtunit" & i)

                dvt9.Text = dschargeinfo.Tables(0).Rows(0).Item("container_typeDebit8").ToString
                Dim str13 As Object
                str13 = oReport.ReportDefinition.ReportObjects("txtquantity" & i)
                str13.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("QuantityDebit8").ToString, 2)
                Dim str5_8 As Object
                str5_8 = oReport.ReportDefinition.ReportObjects("txtUnitprice" & i)
                str5_8.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("UnitpriceDebit8").ToString, 2)
                Dim str2_8 As Object
                str2_8 = oReport.ReportDefinition.ReportObjects("txtprice" & i)

                'truoc thue
                str2_8.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit8").ToString, 2)

                'gia tri voi thue
                Dim str3_8 As Object
                str3_8 = oReport.ReportDefinition.ReportObjects("txtpricevnd" & i)

                str3_8.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit8").ToString * tigia(dschargeinfo.Tables(0).Rows(0).Item("CurrencyDebit8").ToString, dschargeinfo.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                If dschargeinfo.Tables(0).Rows(0).Item("currencyDebit8").ToString = "USD" Then
                    sTongUSD += dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit8").ToString
                ElseIf dschargeinfo.Tables(0).Rows(0).Item("currencyDebit8").ToString = "VND" Then
                    sTongVND += dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit8").ToString
                Else
                    sTongOther += dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit8").ToString
                    Curother = dschargeinfo.Tables(0).Rows(0).Item("currencyDebit8").ToString
                End If
                i = i + 1

            End If

            ' Group 9 repeats the steps on the Debit9 columns.
            If dschargeinfo.Tables(0).Rows(0).Item("quantityDebit9").ToString() <> "" And dschargeinfo.Tables(0).Rows(0).Item("CustomerIDDebit9").ToString = gOutboundCusID Then

                Dim item9 As Object = oReport.ReportDefinition.ReportObjects("txtitem" & i)
                item9.Text = dschargeinfo.Tables(0).Rows(0).Item("itemsDebit9").ToString
                Dim ssql As String = " select * from charge where charge like  N'%" & Replace(dschargeinfo.Tables(0).Rows(0).Item("itemsDebit9").ToString, "'", "''") & "%' "
                dsa = ReadDataSet(ssql)
                If dsa.Tables(0).Rows.Count > 0 Then
                    item9.Text = dsa.Tables(0).Rows(0).Item("charge_code").ToString

                Else
                    item9.Text = dschargeinfo.Tables(0).Rows(0).Item("itemsDebit9").ToString

                End If

                Dim str7 As Object
                str7 = oReport.ReportDefinition.ReportObjects("txtcur" & i)

                str7.Text = dschargeinfo.Tables(0).Rows(0).Item("currencyDebit9").ToString
                Dim dvt10 As Object = oReport.ReportDefinition.ReportObjects("txtunit" & i)

                dvt10.Text = dschargeinfo.Tables(0).Rows(0).Item("container_typeDebit9").ToString
                Dim str12 As Object
                str12 = oReport.ReportDefinition.ReportObjects("txtquantity" & i)
                str12.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("QuantityDebit9").ToString, 2)
                Dim str5_9 As Object
                str5_9 = oReport.ReportDefinition.ReportObjects("txtUnitprice" & i)
                str5_9.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("UnitpriceDebit9").ToString, 2)
                Dim str2_9 As Object
                str2_9 = oReport.ReportDefinition.ReportObjects("txtprice" & i)

                'truoc thue
                str2_9.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit9").ToString, 2)

                'gia tri voi thue
                Dim str3_9 As Object
                str3_9 = oReport.ReportDefinition.ReportObjects("txtpricevnd" & i)

                str3_9.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit9").ToString * tigia(dschargeinfo.Tables(0).Rows(0).Item("CurrencyDebit9").ToString, dschargeinfo.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                If dschargeinfo.Tables(0).Rows(0).Item("currencyDebit9").ToString = "USD" Then
                    sTongUSD += dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit9").ToString
                ElseIf dschargeinfo.Tables(0).Rows(0).Item("currencyDebit9").ToString = "VND" Then
                    sTongVND += dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit9").ToString
                Else
                    sTongOther += dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit9").ToString
                    Curother = dschargeinfo.Tables(0).Rows(0).Item("currencyDebit9").ToString
                End If
                i = i + 1

            End If

            ' Group 10 is the last group. When all ten qualify, the slots run from txtitem1 to
            ' txtitem10.
            If dschargeinfo.Tables(0).Rows(0).Item("quantityDebit10").ToString() <> "" And dschargeinfo.Tables(0).Rows(0).Item("CustomerIDDebit10").ToString = gOutboundCusID Then

                Dim item10 As Object = oReport.ReportDefinition.ReportObjects("txtitem" & i)
                item10.Text = dschargeinfo.Tables(0).Rows(0).Item("itemsDebit10").ToString
                Dim ssql As String = " select * from charge where charge like  N'%" & Replace(dschargeinfo.Tables(0).Rows(0).Item("itemsDebit10").ToString, "'", "''") & "%' "
                dsa = ReadDataSet(ssql)
                If dsa.Tables(0).Rows.Count > 0 Then
                    item10.Text = dsa.Tables(0).Rows(0).Item("charge_code").ToString

                Else
                    item10.Text = dschargeinfo.Tables(0).Rows(0).Item("itemsDebit10").ToString

                End If

                Dim str9 As Object
                str9 = oReport.ReportDefinition.ReportObjects("txtcur" & i)

                str9.Text = dschargeinfo.Tables(0).Rows(0).Item("currencyDebit10").ToString
                Dim dvt11 As Object = oReport.ReportDefinition.ReportObjects("txtunit" & i)

                dvt11.Text = dschargeinfo.Tables(0).Rows(0).Item("container_typeDebit10").ToString
                Dim str14 As Object
                str14 = oReport.ReportDefinition.ReportObjects("txtquantity" & i)
                str14.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("QuantityDebit10").ToString, 2)
                Dim str5_10 As Object
                str5_10 = oReport.ReportDefinition.ReportObjects("txtUnitprice" & i)
                str5_10.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("UnitpriceDebit10").ToString, 2)
                Dim str2_10 As Object
                str2_10 = oReport.ReportDefinition.ReportObjects("txtprice" & i)

                'truoc thue
                str2_10.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit10").ToString, 2)

                'gia tri voi thue
                Dim str3_10 As Object
                str3_10 = oReport.ReportDefinition.ReportObjects("txtpricevnd" & i)

                str3_10.Text = FormatNumber(dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit10").ToString * tigia(dschargeinfo.Tables(0).Rows(0).Item("CurrencyDebit10").ToString, dschargeinfo.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                If dschargeinfo.Tables(0).Rows(0).Item("currencyDebit10").ToString = "USD" Then
                    sTongUSD += dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit10").ToString
                ElseIf dschargeinfo.Tables(0).Rows(0).Item("currencyDebit10").ToString = "VND" Then
                    sTongVND += dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit10").ToString
                Else
                    sTongOther += dschargeinfo.Tables(0).Rows(0).Item("pricetruocthueDebit10").ToString
                    Curother = dschargeinfo.Tables(0).Rows(0).Item("currencyDebit10").ToString
                End If
                i = i + 1

            End If

        End If

        Dim sayUSD As Object = oReport.ReportDefinition.ReportObjects("txtsayusd")
        Dim sayVND As Object = oReport.ReportDefinition.ReportObjects("txtsayVND")
        Dim totalUSDVND As Object = oReport.ReportDefinition.ReportObjects("totalUSDVND")
        Dim totalUSDVND1 As Object = oReport.ReportDefinition.ReportObjects("totalUSDVND1")
        Dim tongcong As Object = oReport.ReportDefinition.ReportObjects("tongcong")
        ' The total line lists each currency in its own units. VND 500000 and USD 20 with no other
        ' currency give "Total Amount:   VND 500,000.00  USD 20.00   0.00" under en-US; with no
        ' other currency only the spacing is left before the last figure.
        totalUSDVND.Text = "Total Amount:   VND " & FormatNumber(sTongVND, 2) & "  USD " & FormatNumber(sTongUSD, 2) & "  " & Curother & " " & FormatNumber(sTongOther, 2)

        ' The Sub Total line converts each part to VND with tigia at sailingdate. USD 20 with a
        ' tigia result of 100 gives "VND 2,000.00" in the middle position.
        totalUSDVND1.Text = "Sub Total:   VND " & FormatNumber(sTongVND, 2) & "  VND " & FormatNumber(sTongUSD * tigia("USD", dschargeinfo.Tables(0).Rows(0).Item("sailingdate").ToString), 2) & "  VND " & FormatNumber(sTongOther * tigia(Curother, dschargeinfo.Tables(0).Rows(0).Item("sailingdate").ToString), 2)
        ' The USD part is converted at the sailingdate rate, as in the Sub Total line above, so
        ' tongcong is the sum of the three Sub Total amounts.
        Dim tong As Double = (sTongVND) + (sTongUSD) * tigia("USD", dschargeinfo.Tables(0).Rows(0).Item("sailingdate").ToString) + sTongOther * tigia(Curother, dschargeinfo.Tables(0).Rows(0).Item("sailingdate").ToString)
        ' tongcong shows tong rounded to a whole number with grouping, so 502000.4 prints as
        ' "502,000".
        tongcong.Text = FormatNumber(tong, 0).ToString
        ' The words for tong, in the VND form, go into txtsayusd. This sub does not write
        ' txtsayVND, so it keeps its layout text.
        sayUSD.Text = Convert.VNumberToWord(tong, "VND")

        Dim arr() As String
        arr = Split(shipper, vbCr)

        Dim shipper1 As String
        Dim cmeas As String
        For j As Integer = 0 To arr.Length - 1
            shipper1 += arr(j).Replace(vbLf, "")

            Dim t2 As Integer = arr(j).Length
            For t1 As Integer = t2 To stxtphi.Width \ 10

                shipper1 += " "
            Next
        Next
        stxtphi.Text = shipper1





        Dim ngaypic As Date
        ' As in PrintRpt, the Day, Month and Year objects come from the print date on
        ' frmInBoundRemarks, even for this outbound report.
        ngaypic = frmInBoundRemarks.dtpPrintdate.Value

        Dim sPicDay As CrystalDecisions.CrystalReports.Engine.TextObject
        sPicDay = oReport.ReportDefinition.ReportObjects("Day")
        sPicDay.Text = ngaypic.Day

        Dim sPicMonth As CrystalDecisions.CrystalReports.Engine.TextObject
        sPicMonth = oReport.ReportDefinition.ReportObjects("Month")
        sPicMonth.Text = ngaypic.Month

        Dim sPicYear As CrystalDecisions.CrystalReports.Engine.TextObject
        sPicYear = oReport.ReportDefinition.ReportObjects("Year")
        sPicYear.Text = ngaypic.Year

        CrystalReportViewer1.ReportSource = oReport

        ' The margin rule is the same as in PrintRpt: only flag = 1 applies the global margins.
        If flag = 1 Then
            Dim PaperPageMargin As Object
            PaperPageMargin = oReport.PrintOptions.PageMargins
            PaperPageMargin.topMargin = gTopM
            PaperPageMargin.bottomMargin = gBottomM
            PaperPageMargin.leftMargin = gLeftM
            PaperPageMargin.rightMargin = gRightM
        End If

        If frmMain.mnuReportOrientationPortrait.Checked Then
            oReport.PrintOptions.PaperOrientation = PaperOrientation.Portrait
        Else
            oReport.PrintOptions.PaperOrientation = PaperOrientation.Landscape
        End If

        oReport.Refresh()
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.Show()

        Exit Sub

' Every error in the sub lands here. The form closes first and the message follows, so the partly
' filled report is not left on screen.
ErrorHandler:
        Me.Close()
        MsgBox(msgErr(Me, Err.Description))
    End Sub


    ''' <summary>
    ''' Sets up chkoversea and builds the report at once, so gInboundID and the other globals read
    ''' by PrintRpt must already be set when the form opens.
    ''' </summary>
    Private Sub frmRptArrival_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        chkoversea.Text = "Oversea"
        chkoversea.Visible = False
        PrintRpt()
    End Sub

    Private Sub cmdprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

       
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ComboBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    ''' <summary>
    ''' Every toggle rebuilds the whole report and reruns all queries, because the object that
    ''' receives the description is chosen inside PrintRpt.
    ''' </summary>
    Private Sub chkAttachDescription_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAttachDescription.CheckedChanged
        PrintRpt()
    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub

    ''' <summary>
    ''' Refresh reruns the full build, including all four queries and the report file load.
    ''' </summary>
    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        Call PrintRpt()
    End Sub

    ''' <summary>
    ''' Writes the values that the last PrintRpt run left in the SOA fields. Data that changed after
    ''' that run reaches the SOA only after Refresh. An error is shown in a message, and the
    ''' "Complete" message appears only when the row was written.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The recordset is created outside the Try so that the Catch can still close it.
        Dim ADO As New ADODB.Recordset
        Try

            Dim sql As String

            ' The soa row is found by the sochungtu and customerid from the last PrintRpt run,
            ' with quotes in both doubled.
            sql = " select * from soa WHERE sochungtu='" & Replace(sochungtu, "'", "''") & "' and customerid='" & Replace(customerid, "'", "''") & "'"
            ' In ADO, 2 is adOpenDynamic, 3 is adLockOptimistic and 1 is adCmdText, which gives an
            ' updatable recordset over the query text. It connects through strconn, not the
            ' strconnDG used by the Query methods.
            ADO.Open(sql, strconn, 2, 3, 1)


            With ADO

                ' With no match, a new row gets a NewId soaid. With one or more matches, the
                ' fields of the first row are overwritten, so saving the same document twice
                ' updates the row instead of adding another.
                If .EOF Then
                    .AddNew()
                    .Fields("soaid").Value = NewId()
                    
                End If
                ' The stored customerid is wrapped in braces, so an id X is written as {X}.
                .Fields("customerid").Value = "{" + customerid + "}"
                .Fields("ngay").Value = ngay
                .Fields("sochungtu").Value = sochungtu
                Try
                    ' mblhbl is written in its own Try, so a failure on that field alone does not
                    ' stop the save.
                    .Fields("mblhbl").Value = mblhbl
                Catch ex As Exception
                End Try


             
                .Fields("amountdebit").Value = amountdebit
                ' CUR is always stored as "VND" here, whatever currency the CUR field named. iol
                ' is "I" for every row this form writes.
                .Fields("CUR").Value = "VND"
                .Fields("chiho").Value = chiho
                .Fields("total").Value = total
                .Fields("iol").Value = "I"
                ' Update writes the new or changed row. If any step before Close fails, the Catch
                ' shows the message and closes the recordset through CloseRecordset.
                .Update()
            End With
           
            ADO.Close()
            DisplayMessage(False, "Complete.!(SOA)")


        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
            CloseRecordset(ADO)
        End Try


    End Sub
End Class

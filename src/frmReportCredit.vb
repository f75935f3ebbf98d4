' Builds the ReportCredit Crystal Reports template for the current inbound bill, shows it in
' CrystalReportViewer1, and writes a summary row to the soa table. PrintRpt is the main path. It
' resets the summary fields, runs the four Query methods that fill the shared DataTables by
' gInboundID, writes bill, party, cargo, arrival and charge values into named text objects, and
' totals the credit charge rows. The form's Load, the Refresh button and the attach-description
' check box each rerun PrintRpt, so every rebuild re-reads the database. Button1_Click saves the
' values PrintRpt leaves in sochungtu, ngay, customerid, amountcredit, total and CUR, and it also
' runs when the form closes unless the last PrintRpt failed. PrintRpt_tigia fills the same
' template from one Outbound row with ten numbered credit slots, scaled through tigia.
Imports DOC = System.Console
Imports System.IO
Imports System.Data.DataTable
Imports System.Data.SqlClient
Imports ADODB
''' <summary>
''' The Query methods fill the DataSet and DataTable fields, and PrintRpt and PrintRpt_tigia then
''' read them, so the queries must always run first in each build.
''' </summary>
Public Class frmReportCredit
    ''' <summary>
    ''' CheckLCLCargo filters on Vessel and VoyAge. CUR holds the currency of the last credit row
    ''' that PrintRpt printed, and Button1_Click saves it. PrintRpt_tigia declares its own local CUR
    ''' objects, which hide this field, so that method never changes it.
    ''' </summary>
    Dim Vessel, VoyAge, CUR As String

    ''' <summary>
    ''' After each query, every oTable field points at Tables(0) of its DataSet. A later query of
    ''' the same kind clears and refills that same DataTable object instead of making a new one,
    ''' except for oTableremarks.
    ''' </summary>
    Public oTableCustomerInfo As DataTable
    Public oTableremarks As DataTable
    Public dsCustomerInfo As New DataSet

    Public oTableBillOfLading As DataTable
    Public dsBillOfLading As New DataSet

    Public oTableCargoInfo As DataTable
    Public dsCargoInfo As New DataSet

    ''' <summary>
    ''' When flag is 1, both report builders copy the global gTopM, gBottomM, gLeftM and gRightM
    ''' values into the report's page margins. Any other value leaves the template's own margins in
    ''' place.
    ''' </summary>
    Public flag As Integer
    Private oTableCountContainerType As New DataTable

    Private Const strBillOfLadingSelect As String = "SELECT BillOfLadingIB.BLIB_Id as BillOfLadingId,BillOfLadingIB.BLIB_NO ,  Vessel as OCeanVessel,VoyAge,POR,REF, PoL,DEST,ICDPort, PoD, Del, DESCRIPTIONFORSHIPPER, DESCRIPTIONOFGOODS,MARKS,CY_CFS_ITEM, BL_TYPE "

    Private Const strCargo As String = "Select Container.CONTAINER_NO,Seal,Container.CTN_SIZE_TYPE,Amount,Kind,RECEIVEDATE,Note,Meas,MeasUnit,GROSSWEIGHT,GROSSUNIT "

    ''' <summary>
    ''' MakeQueryCustomerInfo completes this select list with the FROM and WHERE parts, so these
    ''' three column names are the ones PrintRpt later reads from oTableCustomerInfo.
    ''' </summary>
    Private Const strCustomerInfo As String = "Select Shipper,     Consignee,   Notify  "

    ''' <summary>
    ''' These are Strings even where they hold amounts: assigning 0 or a Double stores its text, for
    ''' example amountcredit = 0 stores "0". PrintRpt sets them and Button1_Click writes them to
    ''' soa, so they must stay valid between a build and the save on close.
    ''' </summary>
    Dim sochungtu, ngay, customerid, amountdebit, amountcredit, chiho, total, mblhbl As String
    ' Set when the last PrintRpt build ended in its Catch; the FormClosed save is then skipped.
    Dim reportFailed As Boolean

    Private Function MakeQueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo L0
        Dim mSQLQuery As String
        mSQLQuery = strCustomerInfo
        mSQLQuery = mSQLQuery & " FROM inbound "
        mSQLQuery = mSQLQuery & "  "
        mSQLQuery = mSQLQuery & "  "
        mSQLQuery = mSQLQuery & "WHERE "
        ' On success the method returns here, so the handler below runs only after an error. The
        ' two blank appends above add spaces only.
        Return mSQLQuery & " BLiB_ID= @InboundID" & " And Continued=1"
' On error the user sees the message and gets back whatever part of the query was already built.
' The caller then runs that partial text and reaches its own error handler.
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return mSQLQuery
    End Function

    ''' <summary>
    ''' Fills dsCustomerInfo for the current gInboundID and repoints oTableCustomerInfo at its first
    ''' table. Errors are reported by message box and never passed on, so PrintRpt carries on with
    ''' whatever rows the table holds.
    ''' </summary>
    Private Sub QueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0

        Dim mConnect As New SqlConnection(strconnDG)
        Dim sqlDataAdapter As SqlDataAdapter
        Dim sqlCommand As SqlCommand
        Dim ds As New DataSet
        Dim mSQLQuery As String

        ' With the default argument of "" this test is False, so the second branch runs. Both
        ' branches produce the same text, because MakeQueryCustomerInfo ignores its arguments.
        If IsNothing(argCriteria) Then
            mSQLQuery = MakeQueryCustomerInfo()
        Else
            mSQLQuery = MakeQueryCustomerInfo(argCriteria, index)
        End If

        sqlCommand = New SqlCommand(mSQLQuery, mConnect)
        ' The id is sent as a command parameter, not pasted into the SQL text. When gInboundID is
        ' Nothing, an empty string is bound in its place.
        sqlCommand.Parameters.AddWithValue("@InboundID", If(gInboundID, ""))
        sqlDataAdapter = New SqlDataAdapter(sqlCommand)

        Me.Cursor = Cursors.WaitCursor
        mConnect.Open()

        ' Fill appends rows to an existing table of the same name. The previous rows are therefore
        ' cleared first, or a second build would show the old customer row as row 0 and the new
        ' one after it. On the first call the field is still Nothing and nothing is cleared.
        If Not IsNothing(oTableCustomerInfo) Then
            oTableCustomerInfo.Clear()
        End If

        ' The rows land in the table named BillOfLadingList, which is Tables(0) of dsCustomerInfo
        ' because it is the only table ever added to this DataSet.
        sqlDataAdapter.Fill(dsCustomerInfo, "BillOfLadingList")
        mConnect.Close()

        oTableCustomerInfo = dsCustomerInfo.Tables(0)

        Me.Cursor = Cursors.Default
        Exit Sub
' If Fill fails after the Clear above, oTableCustomerInfo stays empty, and PrintRpt then skips the
' customer section because it sees zero rows.
L0:
        If Not IsNothing(mConnect) Then mConnect.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Function MakeQueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo L0

        Dim mSQLQuery As String = " select * from inbound "
        mSQLQuery &= " WHERE (BLiB_ID = @InboundID) "

        mSQLQuery &= "  "

        ' The And operator evaluates both sides. This is harmless, because comparing Nothing with
        ' "" gives False in Visual Basic rather than raising an error.
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            ' The recursive call with no arguments returns the base query, and argCriteria is
            ' appended right after it. A caller must therefore start the criteria with its own
            ' connector, such as " AND x=1", which gives "... (BLiB_ID = @InboundID)   AND x=1".
            Return MakeQueryBillOfLading() & argCriteria
        Else
            Return mSQLQuery
        End If
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return mSQLQuery
    End Function

    ''' <summary>
    ''' Same flow as QueryCustomerInfo, but it fills dsBillOfLading through MakeQueryBillOfLading
    ''' and repoints oTableBillOfLading. PrintRpt reads row 0 of that table for the bill, vessel and
    ''' port fields and for sochungtu.
    ''' </summary>
    Private Sub QueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0

        Dim mConnect As New SqlConnection(strconnDG)
        Dim sqlDataAdapter As SqlDataAdapter
        Dim sqlCommand As SqlCommand
        Dim ds As New DataSet
        Dim mSQLQuery As String

        If IsNothing(argCriteria) Then
            mSQLQuery = MakeQueryBillOfLading()
        Else
            mSQLQuery = MakeQueryBillOfLading(argCriteria, index)
        End If

        sqlCommand = New SqlCommand(mSQLQuery, mConnect)
        sqlCommand.Parameters.AddWithValue("@InboundID", If(gInboundID, ""))
        sqlDataAdapter = New SqlDataAdapter(sqlCommand)

        Me.Cursor = Cursors.WaitCursor
        mConnect.Open()

        ' Clearing before Fill keeps row 0 equal to the current bill on rebuilds. Otherwise the
        ' rows of earlier builds would stay ahead of the new ones.
        If Not IsNothing(oTableBillOfLading) Then
            oTableBillOfLading.Clear()
        End If

        sqlDataAdapter.Fill(dsBillOfLading, "BillOfLadingList")
        mConnect.Close()

        oTableBillOfLading = dsBillOfLading.Tables(0)

        Me.Cursor = Cursors.Default
        Exit Sub
L0:
        If Not IsNothing(mConnect) Then mConnect.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Function MakeQueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo L0

        Dim mSQLQuery As String
        mSQLQuery = " select * from containerrepair "
        mSQLQuery = mSQLQuery & "WHERE (inboundid = @InboundID) "

        ' Same test as in MakeQueryBillOfLading: a non-empty argCriteria is appended, and anything
        ' else returns the base query.
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            Return mSQLQuery & argCriteria
        Else
            Return mSQLQuery
        End If
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return mSQLQuery

    End Function

    ''' <summary>
    ''' Fills dsCargoInfo with the cargo rows for the bill and repoints oTableCargoInfo. PrintRpt
    ''' totals the sokien, sokg and sokhoi columns across all of these rows.
    ''' </summary>
    Private Sub QueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0

        Dim mConnect As New SqlConnection(strconnDG)
        Dim sqlDataAdapter As SqlDataAdapter
        Dim sqlCommand As SqlCommand
        Dim ds As New DataSet
        Dim mSQLQuery As String

        If IsNothing(argCriteria) Then
            mSQLQuery = MakeQueryCargo()
        Else
            mSQLQuery = MakeQueryCargo(argCriteria, index)
        End If

        sqlCommand = New SqlCommand(mSQLQuery, mConnect)
        sqlCommand.Parameters.AddWithValue("@InboundID", If(gInboundID, ""))
        sqlDataAdapter = New SqlDataAdapter(sqlCommand)

        Me.Cursor = Cursors.WaitCursor
        mConnect.Open()

        If Not IsNothing(oTableCargoInfo) Then
            oTableCargoInfo.Clear()
        End If

        ' The Clear above must come before this Fill. Otherwise the cargo rows from the previous
        ' build are counted again in the package, weight and volume sums.
        sqlDataAdapter.Fill(dsCargoInfo, "BillOfLadingList")
        mConnect.Close()

        oTableCargoInfo = dsCargoInfo.Tables(0)

        Me.Cursor = Cursors.Default
        Exit Sub
L0:
        If Not IsNothing(mConnect) Then mConnect.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Uses the same WHERE clause as the customer query but selects every column, because PrintRpt
    ''' reads ETA and CY_CFS_ITEM from it. A new local DataSet is filled on each call, so
    ''' oTableremarks becomes a different table object every time.
    ''' </summary>
    Private Sub QueryRemark(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0

        Dim mConnect As New SqlConnection(strconnDG)
        Dim sqlDataAdapter As SqlDataAdapter
        Dim sqlCommand As SqlCommand
        Dim ds As New DataSet
        Dim mSQLQuery As String
        mSQLQuery = "SELECT * "
        mSQLQuery = mSQLQuery & "FROM inbound "
        mSQLQuery = mSQLQuery & "WHERE BLiB_id = @InboundID" & " And Continued=1"
        sqlCommand = New SqlCommand(mSQLQuery, mConnect)
        sqlCommand.Parameters.AddWithValue("@InboundID", If(gInboundID, ""))
        sqlDataAdapter = New SqlDataAdapter(sqlCommand)
        Me.Cursor = Cursors.WaitCursor
        mConnect.Open()
        ' The old table is emptied before the field is repointed at the new one. Any other
        ' reference still held to the old table then sees no rows.
        If Not IsNothing(oTableremarks) Then
            oTableremarks.Clear()
        End If
        sqlDataAdapter.Fill(ds, "remarks")
        mConnect.Close()
        oTableremarks = ds.Tables(0)
        Me.Cursor = Cursors.Default
        Exit Sub
L0:
        If Not IsNothing(mConnect) Then mConnect.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Sub QueryCountContainer()
        Try

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when some other bill on the same Vessel and VoyAge shares a container
    ''' number with gBillNoInBound in continued cargo rows, and gBillNoInBound has no
    ''' Freight_Charge_IB rows. Top 1 stops the search at the first such container.
    ''' </summary>
    Function CheckLCLCargo() As Boolean

        Try
            Dim strSQL As String
            ' Check BillOfLading LCL Cargo
            strSQL = "select Top 1 Container_No "
            strSQL &= " From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strSQL &= " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID)"
            ' Each value is quoted into the SQL text with every single quote doubled. For example,
            ' a vessel named O'Hara becomes 'O''Hara' in the filter.
            strSQL &= " Where Vessel='" & Replace(Vessel, "'", "''") & "' And VoyAge='" & Replace(VoyAge, "'", "''") & "' And CargoIB.Continued=1 And BLIB_NO <>'" & Replace(gBillNoInBound, "'", "''") & "'"

            ' The subquery collects the continued container numbers of the current bill. The outer
            ' query keeps only rows of other bills whose Container_No is in that list.
            strSQL &= " And Container_No In "
            strSQL &= "(Select Container_No From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strSQL &= " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID) "
            strSQL &= "Where BLIB_NO='" & Replace(gBillNoInBound, "'", "''") & "' And CargoIB.continued=1) "
            ' This count must be 0 for any row to come back, so a bill that already has a freight
            ' charge row always yields False.
            strSQL &= " And (select count(*) from (Freight_Charge_IB LEFT JOIN BillOfLadingIB On Freight_Charge_IB.BLIB_ID=BillOfLadingIB.BLIB_ID) Where BLIB_No='" & Replace(gBillNoInBound, "'", "''") & "')=0"
            Dim dtTemp As New DataTable
            dtTemp = ReadTable(strSQL)
            ' Only whether a row exists matters here. The container number that is returned is not
            ' read.
            If dtTemp.Rows.Count = 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            ' After the message the function ends without a Return, so a failed check yields the
            ' Boolean default, False.
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds the whole report from the database. Any exception inside the outer Try ends the
    ''' build, sets reportFailed and closes the form. Inner Try blocks let some sections fail
    ''' quietly and keep going.
    ''' </summary>
    Public Sub PrintRpt()
        Try
            ' Every summary field is reset first, so a build that fails early cannot leave the
            ' previous bill's values in place for the save on close.
            reportFailed = False
            sochungtu = ""
            ngay = ""
            customerid = "{00000000-0000-0000-0000-000000000000}"
            amountdebit = 0
            amountcredit = 0
            chiho = 0
            total = 0
            ' All four queries must finish before any section below reads the tables. They run in
            ' this order, and each one reports its own errors without throwing.
            QueryBillOfLading()
            QueryCargo()
            QueryCustomerInfo()
            QueryRemark()

            Dim dr As Integer
            ' dr is the last cargo row index capped at 16, and r counts the rows past that cap.
            ' With 20 rows dr is 16 and r is 3. With 5 rows dr is 4 and r is 0. With no rows dr is
            ' -1 and r is 0. If an earlier query never set oTableCargoInfo, this line throws and
            ' the Catch below takes over.
            dr = IIf(oTableCargoInfo.Rows.Count - 1 > 16, 16, oTableCargoInfo.Rows.Count - 1)
            Dim r As Integer = oTableCargoInfo.Rows.Count - 1 - dr

            '**************************************************************
            Dim rptDocument As New CrystalDecisions.CrystalReports.Engine.ReportDocument

            Const rptHBL As String = "ReportCredit"
            ' The template is loaded from the application's start folder, for example
            ' C:\App\ReportCredit.rpt when the program runs from C:\App.
            Dim sPath As String = Application.StartupPath & "\" & rptHBL & ".rpt"
            ' A missing template ends the build after a message, through Return rather than the
            ' Catch. reportFailed therefore stays False, and a later close still saves the values
            ' reset above.
            If (Not System.IO.File.Exists(sPath)) Then
                DisplayMessage(True, "Không có file Report:" & vbNewLine & sPath, "", 48)
                Return
            End If
            rptDocument.Load(sPath)

            Dim txtNoBHL As CrystalDecisions.CrystalReports.Engine.TextObject
            ' Each text object is found by its name in the template. Renaming an object in the
            ' .rpt file breaks the matching line here.
            txtNoBHL = rptDocument.ReportDefinition.ReportObjects("BL_NO")
            txtNoBHL.Text = gBillNoInBound


            Dim txtdate As CrystalDecisions.CrystalReports.Engine.TextObject
            txtdate = rptDocument.ReportDefinition.ReportObjects("txtngay")
            ' The short date pattern prints the date without any time text, in every culture.
            txtdate.Text = "Date :  " & Getdate().Date.ToShortDateString


            ' This section is filled only when the customer query returned a row. Otherwise the
            ' template's own text stays in these objects.
            With oTableCustomerInfo
                If .Rows.Count > 0 Then
                    'customer info
                    Dim txtshipper As CrystalDecisions.CrystalReports.Engine.TextObject
                    txtshipper = rptDocument.ReportDefinition.ReportObjects("shipper_1")
                    ' Only the text before the first carriage return is printed. "ABC Ltd" &
                    ' vbCrLf & "1 Street" prints "ABC Ltd". An empty value splits to a single
                    ' empty element, so index 0 always exists.
                    Dim sp_customer_namev_a() As String = Split(oTableCustomerInfo.Rows(0).Item("shipper").ToString, Chr(13))
                    txtshipper.Text = sp_customer_namev_a(0)

                    Dim txtconsignee As CrystalDecisions.CrystalReports.Engine.TextObject
                    txtconsignee = rptDocument.ReportDefinition.ReportObjects("Consignee_1")
                    ' The consignee is not taken from the query. It is read from the credit
                    ' customer combo box on frmInbound, so that form's current text decides what
                    ' prints.
                    txtconsignee.Text = frmInbound.cboCusCreditIn.Text

                    Dim txtnotify As CrystalDecisions.CrystalReports.Engine.TextObject
                    txtnotify = rptDocument.ReportDefinition.ReportObjects("notify_1")
                    Dim sp_customer_namenot_a() As String = Split(oTableCustomerInfo.Rows(0).Item("notify").ToString, Chr(13))
                    txtnotify.Text = sp_customer_namenot_a(0)
                    '***************************************************************************
                End If
            End With


            Try
                Dim dts As New DataSet
                ' The customer row is looked up by the id that FindValueID returns for the combo
                ' box's trimmed text. Single quotes in the id are doubled before it goes into the
                ' SQL text.
                Dim strCus As String = "select * from customer where customer_id ='" & Replace(FindValueID(frmInbound.cboCusCreditIn, frmInbound.cboCusCreditIn.Text.Trim), "'", "''") & "' "
                dts = ReadDataSet(strCus)
                Dim addr As String = ""
                If dts.Tables(0).Rows.Count > 0 Then
                    Dim textcoms As Object
                    textcoms = rptDocument.ReportDefinition.ReportObjects("txtcus")
                    ' company and Addresstiengviet are joined with a carriage return, so the split
                    ' below turns them into separate lines, with the company first.
                    Dim addrcomvn As String = dts.Tables(0).Rows(0).Item("company").ToString & Chr(13) & dts.Tables(0).Rows(0).Item("Addresstiengviet").ToString
                    Dim sp_customer_namev_a() As String = Split(addrcomvn, Chr(13))
                    ' A line feed left inside a line is replaced by two spaces. Each line is then
                    ' padded with spaces so that separate source lines do not run together in the
                    ' one text object.
                    For i As Integer = 0 To sp_customer_namev_a.Length - 1
                        addr &= sp_customer_namev_a(i).Replace(Chr(10), "  ")
                        ' The loop adds one space for each value from the line length up to Width
                        ' \ 10. With a width of 3000 twips and a 40-character line, that is 300 -
                        ' 40 + 1 = 261 spaces. A line of 300 characters or more gets no padding.
                        For p As Integer = sp_customer_namev_a(i).Length To textcoms.Width \ 10
                            addr &= " "
                        Next
                    Next
                    textcoms.Text = addr
                End If

            Catch ex As Exception

            End Try


            ' This section is filled only when the bill query returned a row. It reads row 0 only.
            With oTableBillOfLading
                If .Rows.Count > 0 Then
                    Dim txtmbl As CrystalDecisions.CrystalReports.Engine.TextObject
                    txtmbl = rptDocument.ReportDefinition.ReportObjects("txtmbl")
                    txtmbl.Text = oTableBillOfLading.Rows(0).Item("mbl").ToString

                    Dim txthbl As CrystalDecisions.CrystalReports.Engine.TextObject
                    txthbl = rptDocument.ReportDefinition.ReportObjects("txthbl")
                    txthbl.Text = oTableBillOfLading.Rows(0).Item("hbl").ToString
                    If oTableBillOfLading.Rows(0).Item("hbl").ToString.Trim <> "" Then
                        txthbl.Text = oTableBillOfLading.Rows(0).Item("hbl").ToString
                    End If

                    ' The txthbl text is always set, but chkHBL decides whether the report shows
                    ' it: unchecked hides the object, checked shows it.
                    If chkHBL.Checked = False Then
                        rptDocument.ReportDefinition.ReportObjects("txthbl").ObjectFormat.EnableSuppress = True
                    Else
                        rptDocument.ReportDefinition.ReportObjects("txthbl").ObjectFormat.EnableSuppress = False
                    End If

                    Dim OceanVessel As CrystalDecisions.CrystalReports.Engine.TextObject
                    OceanVessel = rptDocument.ReportDefinition.ReportObjects("OceanVessel")
                    ' Vessel and voyage share one text object, separated by two spaces. For
                    ' example, "SEA STAR" and "012N" print as "SEA STAR  012N".
                    OceanVessel.Text = oTableBillOfLading.Rows(0).Item("Vessel").ToString & "  " & oTableBillOfLading.Rows(0).Item("VoyAge").ToString

                    Dim txtpol As CrystalDecisions.CrystalReports.Engine.TextObject
                    txtpol = rptDocument.ReportDefinition.ReportObjects("POL")
                    txtpol.Text = oTableBillOfLading.Rows(0).Item("POL").ToString

                    Dim txtpod As CrystalDecisions.CrystalReports.Engine.TextObject
                    txtpod = rptDocument.ReportDefinition.ReportObjects("POD")
                    txtpod.Text = oTableBillOfLading.Rows(0).Item("POD").ToString

                    Dim text As CrystalDecisions.CrystalReports.Engine.TextObject
                    text = rptDocument.ReportDefinition.ReportObjects("txticdPort")
                    ' The txticdPort object shows the importCY column, not the ICDPort column that
                    ' the unused select constant lists.
                    text.Text = oTableBillOfLading.Rows(0).Item("importCY").ToString


                    Dim TXTREF As CrystalDecisions.CrystalReports.Engine.TextObject
                    TXTREF = rptDocument.ReportDefinition.ReportObjects("txtrefno")
                    TXTREF.Text = oTableBillOfLading.Rows(0).Item("NOcredit").ToString

                    Dim TXTBLtYPE As CrystalDecisions.CrystalReports.Engine.TextObject
                    TXTBLtYPE = rptDocument.ReportDefinition.ReportObjects("TXTBLtYPE")
                    TXTBLtYPE.Text = oTableBillOfLading.Rows(0).Item("BL_TYPE").ToString

                    Dim strDescriptionFordesc As String = oTableBillOfLading.Rows(0).Item("DESCRIPTION").ToString
                    ' The description is split on carriage returns only. After a CRLF split, each
                    ' later line keeps its leading line feed, which counts in the padding length
                    ' below.
                    Dim sp_customer_namev_a() As String = Split(strDescriptionFordesc, Chr(13))

                    QueryCountContainer()
                    '********************************************************************************************
                    strDescriptionFordesc = ""
                    '********************************************************************************************
                    Dim itemDescription As CrystalDecisions.CrystalReports.Engine.TextObject
                    itemDescription = rptDocument.ReportDefinition.ReportObjects("Description")
                    ' When chkAttachDescription is checked, Description is blanked and the padded
                    ' text goes to Description1 instead. Unchecked, it goes to Description.
                    If chkAttachDescription.Checked = True Then
                        itemDescription.Text = strDescriptionFordesc
                        strDescriptionFordesc = ""
                        itemDescription = rptDocument.ReportDefinition.ReportObjects("Description1")
                    End If
                    ' Each line is padded with five spaces per step, from its length up to Width \
                    ' 50. With a width of 5000 twips and a 40-character line, there are 61 steps,
                    ' so 305 spaces.
                    For i As Integer = 0 To sp_customer_namev_a.Length - 1
                        strDescriptionFordesc &= sp_customer_namev_a(i)
                        For p As Integer = sp_customer_namev_a(i).Length To itemDescription.Width \ 50
                            strDescriptionFordesc &= "     "
                        Next
                    Next
                    itemDescription.Text = strDescriptionFordesc

                End If
            End With

            ' The cargo totals are shown only when at least one cargo row exists. Otherwise the
            ' template text for package count, weight and volume stays.
            With oTableCargoInfo
                If .Rows.Count > 0 Then
                    Dim strContainer As String = ""
                    Dim gross, giaVND, sumPkg, volume As Double
                    Dim txtpkg, txtgross, txtVolume As CrystalDecisions.CrystalReports.Engine.TextObject
                    gross = 0
                    giaVND = 0
                    volume = 0
                    sumPkg = 0
                    ' The three columns are summed over every cargo row. Each text value is
                    ' converted to Double by implicit conversion, so "2.5" and "1.25" give 3.75.
                    For i As Integer = 0 To oTableCargoInfo.Rows.Count - 1
                        Try
                            ' An empty value is skipped. A value that fails to convert sets the
                            ' running sum back to 0 and the loop continues, so the figure then
                            ' counts only the rows after it. The weight and volume sums below
                            ' behave the same way.
                            If oTableCargoInfo.Rows(i).Item("sokien").ToString <> "" Then sumPkg += oTableCargoInfo.Rows(i).Item("sokien").ToString
                        Catch
                            sumPkg = 0
                        End Try
                        Try
                            If oTableCargoInfo.Rows(i).Item("sokg").ToString <> "" Then gross += oTableCargoInfo.Rows(i).Item("sokg").ToString
                        Catch
                            gross = 0
                        End Try
                        Try
                            If oTableCargoInfo.Rows(i).Item("sokhoi").ToString <> "" Then volume += oTableCargoInfo.Rows(i).Item("sokhoi").ToString
                        Catch
                            volume = 0
                        End Try
                    Next

                    '**********************
                    txtpkg = rptDocument.ReportDefinition.ReportObjects("txtamount")
                    ' The package sum is printed with Double.ToString and no fixed decimals, so 12
                    ' prints as "12" and 12.5 as "12.5".
                    txtpkg.Text = "No. Of Pkgs : " & sumPkg.ToString
                    '**************
                    txtgross = rptDocument.ReportDefinition.ReportObjects("Gross")
                    ' Weight and volume are shown with three decimals and regional digit grouping.
                    ' For example, 1234.5 prints as "1,234.500" under a US-English culture.
                    txtgross.Text = "Gross Weight : " & FormatNumber(gross.ToString, 3)
                    '***********************
                    txtVolume = rptDocument.ReportDefinition.ReportObjects("CBM")
                    txtVolume.Text = "Meas : " & FormatNumber(volume.ToString, 3)

                End If
            End With

            'remarks
            With oTableremarks
                ' ETA must parse as a date. An empty or unreadable ETA makes CDate throw, which
                ' ends the whole build through the outer Catch.
                If .Rows.Count > 0 Then
                    Dim txtarrdate As CrystalDecisions.CrystalReports.Engine.TextObject
                    txtarrdate = rptDocument.ReportDefinition.ReportObjects("Arrival")
                    ' The Date is turned back into text in the current culture's format, time part
                    ' included, when it is assigned to Text.
                    txtarrdate.Text = CDate(oTableremarks.Rows(0).Item("ETA").ToString)
                    '*****************************************************************************
                    txtarrdate = rptDocument.ReportDefinition.ReportObjects("txtngaynhanlenh")
                    ' The second date is ETA plus one day, followed by fixed text. An ETA of 10
                    ' March prints the 11 March date and then " affer 08h30".
                    txtarrdate.Text = CDate(oTableremarks.Rows(0).Item("ETA").ToString).AddDays(1) & " affer 08h30"
                    '*****************************************************************************

                    Dim txtpaymentdesc As CrystalDecisions.CrystalReports.Engine.TextObject
                    txtpaymentdesc = rptDocument.ReportDefinition.ReportObjects("Payment")
                    txtpaymentdesc.Text = oTableremarks.Rows(0).Item("CY_CFS_ITEM").ToString
                End If
            End With
            Dim ttle As Object
            ' txtphi is bound late as Object, so its Width and Text members are looked up at run
            ' time.
            ttle = rptDocument.ReportDefinition.ReportObjects("txtphi")
            Dim TT_OF_VAT As Object
            Dim ds As New DataSet
            Dim str As String = " select * from inbound  where blib_id='" & Replace(gInboundID, "'", "''") & "' "
            ds = ReadDataSet(str)
            Dim tongtt As Double = 0
            Dim totaUSD As Double = 0

            Dim ds2 As New DataSet
            Dim INT As Integer
            INT = 1
            Dim dsa As New DataSet
            ' Only Credit rows of inboundfreight for this bill and for gInboundCusID are printed.
            ' The customer and charge tables are joined in with LEFT JOIN, so a row without a
            ' match in them still prints.
            Dim strr As String = "select * from inboundfreight left join customer on inboundfreight.customerid=customer.customer_id left join charge on inboundfreight.itemid=charge.charge_id where inboundid='" & Replace(gInboundID, "'", "''") & "' and customerid='" & Replace(gInboundCusID, "'", "''") & "' and debitcredit='Credit'"
            dsa = ReadDataSet(strr)
            Dim totaVND As Double = 0

            If dsa.Tables(0).Rows.Count > 0 Then
                ' Rows fill numbered template objects in order: row h goes to txtitem(h+1),
                ' txtcur(h+1) and so on. The template needs one set of objects for each row the
                ' query can return.
                For h As Integer = 0 To dsa.Tables(0).Rows.Count - 1

                    Dim STT As Object
                    STT = rptDocument.ReportDefinition.ReportObjects("txtitem" & INT)
                    ' When chkoversea is checked, a failure while writing the item text is ignored
                    ' and the row goes on. When unchecked, the same failure ends the build through
                    ' the outer Catch.
                    If chkoversea.Checked Then
                        Try
                            STT.Text = INT.ToString & "/" & dsa.Tables(0).Rows(h).Item("dvt").ToString
                        Catch ex As Exception

                        End Try

                    Else
                        STT.Text = INT.ToString & "/" & dsa.Tables(0).Rows(h).Item("dvt").ToString
                    End If

                    Dim txtcur As Object
                    txtcur = rptDocument.ReportDefinition.ReportObjects("txtcur" & INT)
                    txtcur.Text = dsa.Tables(0).Rows(h).Item("currency").ToString
                    ' CUR is overwritten on each row, so after the loop it holds the currency of
                    ' the last row. Button1_Click saves that value.
                    CUR = dsa.Tables(0).Rows(h).Item("currency").ToString

                    Dim TXTUNIT As Object
                    TXTUNIT = rptDocument.ReportDefinition.ReportObjects("txtquantity" & INT)
                    TXTUNIT.Text = FormatNumber(dsa.Tables(0).Rows(h).Item("Quantity").ToString, 2)

                    Dim txtQuantity As Object
                    txtQuantity = rptDocument.ReportDefinition.ReportObjects("txtUnitprice" & INT)
                    txtQuantity.Text = FormatNumber(dsa.Tables(0).Rows(h).Item("unitprice").ToString, 2)


                    Dim txtitem As Object
                    txtitem = rptDocument.ReportDefinition.ReportObjects("txtprice" & INT)
                    ' pricetruocthue goes through CDbl first, so an empty value raises an error
                    ' here and ends the build.
                    txtitem.Text = FormatNumber(CDbl(dsa.Tables(0).Rows(h).Item("pricetruocthue").ToString), 2)

                    Dim txtpricevat As Object
                    txtpricevat = rptDocument.ReportDefinition.ReportObjects("txttigia" & INT)
                    ' A digits argument of -1 makes FormatNumber use the regional number of
                    ' decimals instead of a fixed count.
                    txtpricevat.Text = FormatNumber(dsa.Tables(0).Rows(h).Item("tigia").ToString, -1)

                    Dim txtvat As Object
                    txtvat = rptDocument.ReportDefinition.ReportObjects("txtvat" & INT)
                    txtvat.Text = dsa.Tables(0).Rows(h).Item("taxprice").ToString

                    Dim txtpricevnd As Object
                    txtpricevnd = rptDocument.ReportDefinition.ReportObjects("txtpricevnd" & INT)
                    ' The price is rounded to a whole number for display. For example, 1234567.6
                    ' shows as "1,234,568" under a US-English culture.
                    txtpricevnd.Text = FormatNumber(CDbl(dsa.Tables(0).Rows(h).Item("price").ToString), 0)
                    ' The running total adds the displayed text back as a number, so tongtt is the
                    ' sum of the rounded amounts. For example, 100.4 and 100.4 add up to 200, not
                    ' 200.8.
                    tongtt += txtpricevnd.Text
                    INT += 1
                Next
            End If


            '*********************************************
            Dim txtsay As Object
            Dim txtsayv As Object
            TT_OF_VAT = rptDocument.ReportDefinition.ReportObjects("txtsayusd")
            txtsay = rptDocument.ReportDefinition.ReportObjects("txtsayVND")
            txtsayv = rptDocument.ReportDefinition.ReportObjects("totalUSDVND")
            ' The printed total uses two decimals, but it is the sum of already-rounded amounts,
            ' so the decimals are always zero.
            txtsayv.Text = "Total   VND " & FormatNumber(tongtt, 2)

            If totaUSD > 0 Then
                TT_OF_VAT.text = Convert.ENumberToWord(totaUSD, "USD")
            End If
            ' The amount in words is written only for a positive total. With no credit rows,
            ' txtsayVND keeps its template text.
            If tongtt > 0 Then
                txtsay.Text = Convert.VNumberToWord(tongtt, "VND")
            End If
            ' ngay keeps only the date part, in the short date pattern of the current culture, as
            ' it will be saved to soa.
            ngay = Getdate().Date.ToShortDateString
            Try
                ' sochungtu falls back to the ref column when NOcredit is empty. With no bill row,
                ' Rows(0) throws and the surrounding empty Catch leaves sochungtu as "", the value
                ' set at the start.
                sochungtu = oTableBillOfLading.Rows(0).Item("NOcredit").ToString
                If sochungtu = "" Then
                    sochungtu = oTableBillOfLading.Rows(0).Item("ref").ToString
                End If
                Try
                    ' mblhbl joins the two numbers with a slash. For example, "M1" and "H7" give
                    ' "M1/H7". An error here leaves the value from the previous build.
                    mblhbl = oTableBillOfLading.Rows(0).Item("mbl").ToString & "/" & oTableBillOfLading.Rows(0).Item("hbl").ToString
                Catch ex As Exception

                End Try
            Catch
            End Try
            ' Button1_Click uses this as its soa key together with sochungtu, so the saved row
            ' belongs to gInboundCusID rather than the customer chosen in the combo box.
            customerid = gInboundCusID
            Try
                ' The sum is stored as text. For example, a tongtt of 1500000 stores "1500000".
                amountcredit = (tongtt + totaVND).ToString
            Catch
                amountcredit = 0
            End Try

            ' chiho still holds "0" from the reset, so CDbl gives 0. total then has the same value
            ' as amountcredit, for example "1500000".
            total = (tongtt + totaVND + CDbl(chiho)).ToString

            Dim Vat As String
            Dim g_citi As String
            Dim sp_customer_name() As String = Split(Vat, Chr(13))
            For b_1 As Integer = 0 To sp_customer_name.Length - 1
                g_citi &= sp_customer_name(b_1).Replace(Chr(10), "")
                For p As Integer = sp_customer_name(b_1).Length To ttle.Width \ 10
                    g_citi &= " "
                Next
            Next
            ttle.Text = g_citi


            ' The day, month and year come from the print date picker on frmInBoundRemarks, not
            ' from Getdate.
            Dim d As DateTime = frmInBoundRemarks.dtpPrintdate.Value
            'day  
            Dim txtday As CrystalDecisions.CrystalReports.Engine.TextObject
            txtday = rptDocument.ReportDefinition.ReportObjects("Day")
            ' Each part is an Integer assigned to Text and converted implicitly. 5 March prints
            ' "5" and "3", with no leading zeros.
            txtday.Text = d.Day

            'month
            Dim txtmonth As CrystalDecisions.CrystalReports.Engine.TextObject
            txtmonth = rptDocument.ReportDefinition.ReportObjects("Month")
            txtmonth.Text = d.Month
            'year
            Dim txtyear As CrystalDecisions.CrystalReports.Engine.TextObject
            txtyear = rptDocument.ReportDefinition.ReportObjects("Year")
            txtyear.Text = d.Year

            ' The report is handed to the viewer before the margins and orientation are set. The
            ' Refresh calls below make the viewer show it with those print options.
            ShowReport(CrystalReportViewer1, rptDocument)


            Dim rptMarginOption As Object
            ' Margins change only when flag is 1. Orientation is always set from the portrait menu
            ' item on frmMain: checked gives Portrait, and anything else gives Landscape.
            If flag = 1 Then
                rptMarginOption = rptDocument.PrintOptions.PageMargins
                rptMarginOption.topMargin = gTopM
                rptMarginOption.bottomMargin = gBottomM
                rptMarginOption.leftMargin = gLeftM
                rptMarginOption.rightMargin = gRightM
            End If
            If frmMain.mnuReportOrientationPortrait.Checked = True Then
                rptDocument.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
            Else
                rptDocument.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
            End If


            ' Refreshing the document and then the viewer redraws the report with the text objects
            ' and print options set above.
            rptDocument.Refresh()
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.Show()

        Catch ex As Exception
            ' Me.Close runs before the message box. reportFailed makes the FormClosed handler skip
            ' its SOA save, so the reset or partly set values are not written.
            reportFailed = True
            Me.Close()
            MsgBox(msgErr(Me, Err.Description, ""))
        End Try
    End Sub
    Private Sub frmReportCredit_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Closing the form runs the Save to SOA handler unless the last PrintRpt build failed,
            ' so a close writes the values left by the last report build. Any error there is
            ' swallowed, because the close has to go ahead either way.
            If Not reportFailed Then Button1_Click(sender, e)
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' The report is always built on load. When frmInBoundRemarks.CountBill is above 1, the form is
    ''' hidden first, so the build and the close-time save still happen without the form being
    ''' shown.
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

    ''' <summary>
    ''' Changing the check box rebuilds the whole report, queries included, so the description moves
    ''' between Description and Description1.
    ''' </summary>
    Private Sub chkAttachDescription_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAttachDescription.CheckedChanged
        PrintRpt()
    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub

    ''' <summary>
    ''' A refresh re-reads all four tables and the freight rows, so edits saved elsewhere since the
    ''' last build appear.
    ''' </summary>
    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        PrintRpt()
    End Sub
    ''' <summary>
    ''' Builds the same template from Outbound data. It uses On Error instead of Try, so any failure
    ''' jumps to L0, shows a message and closes the form. Unlike PrintRpt, it does not reset the
    ''' summary fields or set reportFailed.
    ''' </summary>
    Sub PrintRpt_tigia()
        On Error GoTo L0
        QueryBillOfLading()
        QueryCargo()
        QueryCustomerInfo()
        QueryRemark()

        Dim dr As Integer
        dr = IIf(oTableCargoInfo.Rows.Count - 1 > 16, 16, oTableCargoInfo.Rows.Count - 1)
        Dim r As Integer = oTableCargoInfo.Rows.Count - 1 - dr

        '**************************************************************
        Dim rptDocument As New CrystalDecisions.CrystalReports.Engine.ReportDocument

        Const rptBL As String = "ReportCredit"
        Dim sPath As String = Application.StartupPath & "\" & rptBL & ".rpt"
        If (Not System.IO.File.Exists(sPath)) Then
            DisplayMessage(True, "Không có file Report:" & vbNewLine & sPath, "", 48)
            Return
        End If
        rptDocument.Load(sPath)

        Dim txtNoBHL As CrystalDecisions.CrystalReports.Engine.TextObject
        txtNoBHL = rptDocument.ReportDefinition.ReportObjects("BL_NO")
        txtNoBHL.Text = gBillNoInBound

        '**************************
        Dim txtdate As CrystalDecisions.CrystalReports.Engine.TextObject
        txtdate = rptDocument.ReportDefinition.ReportObjects("txtngay")
        ' Date.ToString on a midnight value ends with its time text. Replace removes it only when
        ' that text is exactly "12:00:00 AM", as under a US-English culture, so other cultures
        ' still print a time.
        txtdate.Text = "Date :  " & CDate(Getdate()).Date.ToString.Replace("12:00:00 AM", "")


        With oTableCustomerInfo
            If .Rows.Count > 0 Then
                'customer info
                Dim txtshipper As CrystalDecisions.CrystalReports.Engine.TextObject
                txtshipper = rptDocument.ReportDefinition.ReportObjects("shipper_1")
                Dim sp_customer_namev_a() As String = Split(oTableCustomerInfo.Rows(0).Item("shipper").ToString, Chr(13))
                txtshipper.Text = sp_customer_namev_a(0)

                Dim txtconsignee As CrystalDecisions.CrystalReports.Engine.TextObject
                txtconsignee = rptDocument.ReportDefinition.ReportObjects("Consignee_1")
                ' In this method the consignee comes from frmOutbound's combo box, not
                ' frmInbound's.
                txtconsignee.Text = frmOutbound.cboCusCreditIn.Text

                Dim txtnotify As CrystalDecisions.CrystalReports.Engine.TextObject
                txtnotify = rptDocument.ReportDefinition.ReportObjects("notify_1")
                Dim sp_customer_namenot_a() As String = Split(oTableCustomerInfo.Rows(0).Item("notify").ToString, Chr(13))
                txtnotify.Text = sp_customer_namenot_a(0)
                '***************************************************************************
            End If
        End With
        With oTableBillOfLading
            If .Rows.Count > 0 Then
                Dim txtmbl As CrystalDecisions.CrystalReports.Engine.TextObject
                txtmbl = rptDocument.ReportDefinition.ReportObjects("txtmbl")
                ' The mblcarrier column fills the txtmbl object here, in place of the mbl column
                ' PrintRpt uses.
                txtmbl.Text = oTableBillOfLading.Rows(0).Item("mblcarrier").ToString

                Dim txthbl As CrystalDecisions.CrystalReports.Engine.TextObject
                txthbl = rptDocument.ReportDefinition.ReportObjects("txthbl")
                ' txthbl starts with mblmawb and is replaced by hblhawb when hblhawb is not blank.
                ' For example, "M1" with a blank hblhawb prints "M1", and with "H7" it prints
                ' "H7".
                txthbl.Text = oTableBillOfLading.Rows(0).Item("mblmawb").ToString
                If oTableBillOfLading.Rows(0).Item("hblhawb").ToString.Trim <> "" Then
                    txthbl.Text = oTableBillOfLading.Rows(0).Item("hblhawb").ToString
                End If
                If chkHBL.Checked = False Then
                    rptDocument.ReportDefinition.ReportObjects("txthbl").ObjectFormat.EnableSuppress = True
                Else
                    rptDocument.ReportDefinition.ReportObjects("txthbl").ObjectFormat.EnableSuppress = False
                End If


                Dim OceanVessel As CrystalDecisions.CrystalReports.Engine.TextObject
                OceanVessel = rptDocument.ReportDefinition.ReportObjects("OceanVessel")
                OceanVessel.Text = oTableBillOfLading.Rows(0).Item("Vessel").ToString & "  " & oTableBillOfLading.Rows(0).Item("VoyAge").ToString

                Dim txtpol As CrystalDecisions.CrystalReports.Engine.TextObject
                txtpol = rptDocument.ReportDefinition.ReportObjects("POL")
                txtpol.Text = oTableBillOfLading.Rows(0).Item("POL").ToString

                Dim txtpod As CrystalDecisions.CrystalReports.Engine.TextObject
                txtpod = rptDocument.ReportDefinition.ReportObjects("POD")
                txtpod.Text = oTableBillOfLading.Rows(0).Item("POD").ToString

                Dim text As CrystalDecisions.CrystalReports.Engine.TextObject
                text = rptDocument.ReportDefinition.ReportObjects("txticdPort")
                text.Text = oTableBillOfLading.Rows(0).Item("importCY").ToString


                Dim TXTREF As CrystalDecisions.CrystalReports.Engine.TextObject
                TXTREF = rptDocument.ReportDefinition.ReportObjects("txtrefno")
                TXTREF.Text = oTableBillOfLading.Rows(0).Item("NOcredit").ToString


                Dim TXTBLtYPE As CrystalDecisions.CrystalReports.Engine.TextObject
                TXTBLtYPE = rptDocument.ReportDefinition.ReportObjects("TXTBLtYPE")
                TXTBLtYPE.Text = oTableBillOfLading.Rows(0).Item("BL_TYPE").ToString

                Dim strDescriptionFordesc As String = oTableBillOfLading.Rows(0).Item("DESCRIPTION").ToString
                Dim sp_customer_namev_a() As String = Split(strDescriptionFordesc, Chr(13))

                QueryCountContainer()
                '********************************************************************************************
                strDescriptionFordesc = ""
                '********************************************************************************************
                Dim itemDescription As CrystalDecisions.CrystalReports.Engine.TextObject
                itemDescription = rptDocument.ReportDefinition.ReportObjects("Description")
                If chkAttachDescription.Checked = True Then
                    itemDescription.Text = strDescriptionFordesc
                    strDescriptionFordesc = ""
                    itemDescription = rptDocument.ReportDefinition.ReportObjects("Description1")
                End If
                For i As Integer = 0 To sp_customer_namev_a.Length - 1
                    strDescriptionFordesc &= sp_customer_namev_a(i)
                    For p As Integer = sp_customer_namev_a(i).Length To itemDescription.Width \ 50
                        strDescriptionFordesc &= "     "
                    Next
                Next
                itemDescription.Text = strDescriptionFordesc
            End If
        End With

        If oTableCargoInfo.Rows.Count > 0 Then
            Dim strContainer As String = ""
            Dim gross, giaVND, sumPkg, volume As Double
            Dim txtpkg, txtgross, txtVolume As CrystalDecisions.CrystalReports.Engine.TextObject
            gross = 0
            giaVND = 0
            volume = 0
            sumPkg = 0
            ' This path reads nine numbered columns from cargo row 0 only. It has no per-value
            ' Try, so one unconvertible value jumps to L0 instead of resetting a sum.
            For i As Integer = 1 To 9

                If oTableCargoInfo.Rows(0).Item("sokien" & i).ToString <> "" Then
                    sumPkg += oTableCargoInfo.Rows(0).Item("sokien" & i).ToString
                End If
                If oTableCargoInfo.Rows(0).Item("sokg" & i).ToString <> "" Then
                    gross += oTableCargoInfo.Rows(0).Item("sokg" & i).ToString
                End If
                If oTableCargoInfo.Rows(0).Item("sokhoi" & i).ToString <> "" Then
                    volume += oTableCargoInfo.Rows(0).Item("sokhoi" & i).ToString
                End If
            Next

            '**********************
            txtpkg = rptDocument.ReportDefinition.ReportObjects("txtamount")
            txtpkg.Text = "No. Of Pkgs : " & sumPkg.ToString
            '****************
            txtgross = rptDocument.ReportDefinition.ReportObjects("Gross")
            ' Weight and volume are printed with plain ToString here, without the three fixed
            ' decimals that PrintRpt uses.
            txtgross.Text = "Gross Weight : " & gross.ToString
            '*****************
            txtVolume = rptDocument.ReportDefinition.ReportObjects("CBM")
            txtVolume.Text = "Meas : " & volume.ToString

            'Container
            Dim txtContainer As CrystalDecisions.CrystalReports.Engine.TextObject
            ' Nine container and seal pairs are joined with single spaces. An empty column still
            ' adds its space, so missing containers show as runs of spaces.
            strContainer = oTableCargoInfo.Rows(0).Item("containerno1").ToString _
                         & " " & oTableCargoInfo.Rows(0).Item("seal1").ToString _
                         & " " & oTableCargoInfo.Rows(0).Item("containerno2").ToString _
                         & " " & oTableCargoInfo.Rows(0).Item("seal2").ToString _
                         & " " & oTableCargoInfo.Rows(0).Item("containerno3").ToString _
                         & " " & oTableCargoInfo.Rows(0).Item("seal3").ToString _
                         & " " & oTableCargoInfo.Rows(0).Item("containerno4").ToString _
                         & " " & oTableCargoInfo.Rows(0).Item("seal4").ToString _
                         & " " & oTableCargoInfo.Rows(0).Item("containerno5").ToString _
                         & " " & oTableCargoInfo.Rows(0).Item("seal5").ToString _
                         & " " & oTableCargoInfo.Rows(0).Item("containerno6").ToString _
                         & " " & oTableCargoInfo.Rows(0).Item("seal6").ToString _
                         & " " & oTableCargoInfo.Rows(0).Item("containerno7").ToString _
                         & " " & oTableCargoInfo.Rows(0).Item("seal7").ToString _
                         & " " & oTableCargoInfo.Rows(0).Item("containerno8").ToString _
                         & " " & oTableCargoInfo.Rows(0).Item("seal8").ToString _
                         & " " & oTableCargoInfo.Rows(0).Item("containerno9").ToString _
                         & " " & oTableCargoInfo.Rows(0).Item("seal9").ToString
            txtContainer = rptDocument.ReportDefinition.ReportObjects("Container")
            txtContainer.Text = strContainer

        End If

        'remarks
        With oTableremarks
            If .Rows.Count > 0 Then
                Dim txtarrdate As CrystalDecisions.CrystalReports.Engine.TextObject
                txtarrdate = rptDocument.ReportDefinition.ReportObjects("Arrival")
                txtarrdate.Text = CDate(oTableremarks.Rows(0).Item("ETA").ToString)
                '*****************************************************************************
                txtarrdate = rptDocument.ReportDefinition.ReportObjects("txtngaynhanlenh")
                txtarrdate.Text = CDate(oTableremarks.Rows(0).Item("ETA").ToString).AddDays(1) & " affer 08h30"
                '*****************************************************************************

                Dim txtpaymentdesc As CrystalDecisions.CrystalReports.Engine.TextObject
                txtpaymentdesc = rptDocument.ReportDefinition.ReportObjects("Payment")
                txtpaymentdesc.Text = oTableremarks.Rows(0).Item("CY_CFS_ITEM").ToString
            End If
        End With
        Dim ttle As Object
        ttle = rptDocument.ReportDefinition.ReportObjects("txtphi")
        Dim TT_OF_VAT As Object
        Dim ds As New DataSet
        ' Only row 0 of this Outbound query is used. It holds every credit slot side by side in
        ' columns numbered 1 to 10.
        Dim str As String = " select * from Outbound  where blob_id='" & Replace(gOutboundID, "'", "''") & "' "
        ds = ReadDataSet(str)
        Dim totaVND As Double = 0
        Dim totaUSD As Double = 0
        Dim totaltemp As Double = 0
        Dim curtotal As String = ""
        Dim INT As Integer
        INT = 1
        ' With no Outbound row, no slot is printed. The total lines further on still read Rows(0),
        ' which raises an error there and jumps to L0.
        If ds.Tables(0).Rows.Count > 0 Then
            ' A slot prints only when its quantity is not empty and its CustomerIDCredit matches
            ' gOutboundCusID. Slots billed to other customers are skipped.
            If ds.Tables(0).Rows(0).Item("quantityCredit1").ToString <> "" And ds.Tables(0).Rows(0).Item("CustomerIDCredit1").ToString = gOutboundCusID Then

                Dim STT As Object
                STT = rptDocument.ReportDefinition.ReportObjects("txtitem" & INT)
                STT.Text = ds.Tables(0).Rows(0).Item("itemsCredit1").ToString

                ' This local CUR hides the class field, so the slot currency only goes to the
                ' report and never reaches the soa save.
                Dim CUR As Object
                CUR = rptDocument.ReportDefinition.ReportObjects("txtcur" & INT)
                CUR.Text = ds.Tables(0).Rows(0).Item("currencyCredit1").ToString

                Dim txtunit As Object
                txtunit = rptDocument.ReportDefinition.ReportObjects("txtunit" & INT)
                txtunit.Text = ds.Tables(0).Rows(0).Item("container_typeCredit1").ToString

                Dim txtqty As Object
                txtqty = rptDocument.ReportDefinition.ReportObjects("txtquantity" & INT)
                txtqty.Text = ds.Tables(0).Rows(0).Item("quantityCredit1").ToString

                Dim txtQuantity As Object
                txtQuantity = rptDocument.ReportDefinition.ReportObjects("txtUnitprice" & INT)
                txtQuantity.Text = FormatNumber(ds.Tables(0).Rows(0).Item("Unitpricecredit1").ToString, 2)


                Dim txtitem As Object
                txtitem = rptDocument.ReportDefinition.ReportObjects("txtprice" & INT)
                txtitem.Text = FormatNumber(ds.Tables(0).Rows(0).Item("pricetruocthueCredit1").ToString, 2)

                Dim txtpricevnd As Object
                txtpricevnd = rptDocument.ReportDefinition.ReportObjects("txtpricevnd" & INT)
                ' The VND column shows the slot's pricetruocthue times tigia of the slot currency
                ' and sailingdate, with two decimals.
                txtpricevnd.Text = FormatNumber(CDbl(ds.Tables(0).Rows(0).Item("pricetruocthuecredit1").ToString) * tigia(ds.Tables(0).Rows(0).Item("Currencycredit1").ToString, ds.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                ' Each slot amount goes into one of three totals by currency code: USD, VND, or a
                ' pooled other bucket. The codes are compared as exact, case-sensitive strings.
                If ds.Tables(0).Rows(0).Item("currencycredit1").ToString = "USD" Then
                    totaUSD += ds.Tables(0).Rows(0).Item("pricetruocthuecredit1").ToString
                Else
                    If ds.Tables(0).Rows(0).Item("currencycredit1").ToString = "VND" Then
                        totaVND += ds.Tables(0).Rows(0).Item("pricetruocthuecredit1").ToString
                    Else
                        ' totaltemp pools the amounts of every currency other than USD and VND,
                        ' while curtotal keeps only the last such currency. The sub-total and
                        ' grand total later multiply the whole pool by that one currency's tigia.
                        totaltemp += ds.Tables(0).Rows(0).Item("pricetruocthuecredit1").ToString
                        curtotal = ds.Tables(0).Rows(0).Item("currencycredit1").ToString
                    End If
                End If

                ' INT advances only for printed slots, so output rows stay packed. If only slots 1
                ' and 3 match, they print as report rows 1 and 2.
                INT += 1
            End If
            If ds.Tables(0).Rows(0).Item("quantityCredit2").ToString <> "" And ds.Tables(0).Rows(0).Item("CustomerIDCredit2").ToString = gOutboundCusID Then

                Dim STT As Object
                STT = rptDocument.ReportDefinition.ReportObjects("txtitem" & INT)
                STT.Text = ds.Tables(0).Rows(0).Item("itemsCredit2").ToString

                Dim CUR As Object
                CUR = rptDocument.ReportDefinition.ReportObjects("txtcur" & INT)
                CUR.Text = ds.Tables(0).Rows(0).Item("currencyCredit2").ToString

                Dim txtunit As Object
                txtunit = rptDocument.ReportDefinition.ReportObjects("txtunit" & INT)
                txtunit.Text = ds.Tables(0).Rows(0).Item("container_typeCredit2").ToString

                Dim txtqty As Object
                txtqty = rptDocument.ReportDefinition.ReportObjects("txtquantity" & INT)
                txtqty.Text = ds.Tables(0).Rows(0).Item("quantityCredit2").ToString

                Dim txtQuantity As Object
                txtQuantity = rptDocument.ReportDefinition.ReportObjects("txtUnitprice" & INT)
                txtQuantity.Text = FormatNumber(ds.Tables(0).Rows(0).Item("Unitpricecredit2").ToString, 2)


                Dim txtitem As Object
                txtitem = rptDocument.ReportDefinition.ReportObjects("txtprice" & INT)
                txtitem.Text = FormatNumber(ds.Tables(0).Rows(0).Item("pricetruocthueCredit2").ToString, 2)

                Dim txtpricevnd As Object
                txtpricevnd = rptDocument.ReportDefinition.ReportObjects("txtpricevnd" & INT)
                txtpricevnd.Text = FormatNumber(CDbl(ds.Tables(0).Rows(0).Item("pricetruocthuecredit2").ToString) * tigia(ds.Tables(0).Rows(0).Item("Currencycredit2").ToString, ds.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                If ds.Tables(0).Rows(0).Item("currencycredit2").ToString = "USD" Then
                    totaUSD += ds.Tables(0).Rows(0).Item("pricetruocthuecredit2").ToString
                Else
                    If ds.Tables(0).Rows(0).Item("currencycredit2").ToString = "VND" Then
                        totaVND += ds.Tables(0).Rows(0).Item("pricetruocthuecredit2").ToString
                    Else
                        totaltemp += ds.Tables(0).Rows(0).Item("pricetruocthuecredit2").ToString
                        curtotal = ds.Tables(0).Rows(0).Item("currencycredit2").ToString
                    End If
                End If

                INT += 1
            End If
            If ds.Tables(0).Rows(0).Item("quantityCredit3").ToString <> "" And ds.Tables(0).Rows(0).Item("CustomerIDCredit3").ToString = gOutboundCusID Then

                Dim STT As Object
                STT = rptDocument.ReportDefinition.ReportObjects("txtitem" & INT)
                STT.Text = ds.Tables(0).Rows(0).Item("itemsCredit3").ToString

                Dim CUR As Object
                CUR = rptDocument.ReportDefinition.ReportObjects("txtcur" & INT)
                CUR.Text = ds.Tables(0).Rows(0).Item("currencyCredit3").ToString

                Dim txtunit As Object
                txtunit = rptDocument.ReportDefinition.ReportObjects("txtunit" & INT)
                txtunit.Text = ds.Tables(0).Rows(0).Item("container_typeCredit3").ToString

                Dim txtqty As Object
                txtqty = rptDocument.ReportDefinition.ReportObjects("txtquantity" & INT)
                txtqty.Text = ds.Tables(0).Rows(0).Item("quantityCredit3").ToString

                Dim txtQuantity As Object
                txtQuantity = rptDocument.ReportDefinition.ReportObjects("txtUnitprice" & INT)
                txtQuantity.Text = FormatNumber(ds.Tables(0).Rows(0).Item("Unitpricecredit3").ToString, 2)


                Dim txtitem As Object
                txtitem = rptDocument.ReportDefinition.ReportObjects("txtprice" & INT)
                txtitem.Text = FormatNumber(ds.Tables(0).Rows(0).Item("pricetruocthueCredit3").ToString, 2)

                Dim txtpricevnd As Object
                txtpricevnd = rptDocument.ReportDefinition.ReportObjects("txtpricevnd" & INT)
                txtpricevnd.Text = FormatNumber(CDbl(ds.Tables(0).Rows(0).Item("pricetruocthuecredit3").ToString) * tigia(ds.Tables(0).Rows(0).Item("Currencycredit3").ToString, ds.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                If ds.Tables(0).Rows(0).Item("currencycredit3").ToString = "USD" Then
                    totaUSD += ds.Tables(0).Rows(0).Item("pricetruocthuecredit3").ToString
                Else
                    If ds.Tables(0).Rows(0).Item("currencycredit3").ToString = "VND" Then
                        totaVND += ds.Tables(0).Rows(0).Item("pricetruocthuecredit3").ToString
                    Else
                        totaltemp += ds.Tables(0).Rows(0).Item("pricetruocthuecredit3").ToString
                        curtotal = ds.Tables(0).Rows(0).Item("currencycredit3").ToString
                    End If
                End If

                INT += 1
            End If
            If ds.Tables(0).Rows(0).Item("quantityCredit4").ToString <> "" And ds.Tables(0).Rows(0).Item("CustomerIDCredit4").ToString = gOutboundCusID Then

                Dim STT As Object
                STT = rptDocument.ReportDefinition.ReportObjects("txtitem" & INT)
                STT.Text = ds.Tables(0).Rows(0).Item("itemsCredit4").ToString

                Dim CUR As Object
                CUR = rptDocument.ReportDefinition.ReportObjects("txtcur" & INT)
                CUR.Text = ds.Tables(0).Rows(0).Item("currencyCredit4").ToString

                Dim txtunit As Object
                txtunit = rptDocument.ReportDefinition.ReportObjects("txtunit" & INT)
                txtunit.Text = ds.Tables(0).Rows(0).Item("container_typeCredit4").ToString

                Dim txtqty As Object
                txtqty = rptDocument.ReportDefinition.ReportObjects("txtquantity" & INT)
                txtqty.Text = ds.Tables(0).Rows(0).Item("quantityCredit4").ToString

                Dim txtQuantity As Object
                txtQuantity = rptDocument.ReportDefinition.ReportObjects("txtUnitprice" & INT)
                txtQuantity.Text = FormatNumber(ds.Tables(0).Rows(0).Item("Unitpricecredit4").ToString, 2)


                Dim txtitem As Object
                txtitem = rptDocument.ReportDefinition.ReportObjects("txtprice" & INT)
                txtitem.Text = FormatNumber(ds.Tables(0).Rows(0).Item("pricetruocthueCredit4").ToString, 2)

                Dim txtpricevnd As Object
                txtpricevnd = rptDocument.ReportDefinition.ReportObjects("txtpricevnd" & INT)
                txtpricevnd.Text = FormatNumber(CDbl(ds.Tables(0).Rows(0).Item("pricetruocthuecredit4").ToString) * tigia(ds.Tables(0).Rows(0).Item("Currencycredit4").ToString, ds.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                If ds.Tables(0).Rows(0).Item("currencycredit4").ToString = "USD" Then
                    totaUSD += ds.Tables(0).Rows(0).Item("pricetruocthuecredit4").ToString
                Else
                    If ds.Tables(0).Rows(0).Item("currencycredit4").ToString = "VND" Then
                        totaVND += ds.Tables(0).Rows(0).Item("pricetruocthuecredit4").ToString
                    Else
                        totaltemp += ds.Tables(0).Rows(0).Item("pricetruocthuecredit4").ToString
                        curtotal = ds.Tables(0).Rows(0).Item("currencycredit4").ToString
                    End If
                End If

                INT += 1
            End If
            If ds.Tables(0).Rows(0).Item("quantityCredit5").ToString <> "" And ds.Tables(0).Rows(0).Item("CustomerIDCredit5").ToString = gOutboundCusID Then

                Dim STT As Object
                STT = rptDocument.ReportDefinition.ReportObjects("txtitem" & INT)
                STT.Text = ds.Tables(0).Rows(0).Item("itemsCredit5").ToString

                Dim CUR As Object
                CUR = rptDocument.ReportDefinition.ReportObjects("txtcur" & INT)
                CUR.Text = ds.Tables(0).Rows(0).Item("currencyCredit5").ToString

                Dim txtunit As Object
                txtunit = rptDocument.ReportDefinition.ReportObjects("txtunit" & INT)
                txtunit.Text = ds.Tables(0).Rows(0).Item("container_typeCredit5").ToString

                Dim txtqty As Object
                txtqty = rptDocument.ReportDefinition.ReportObjects("txtquantity" & INT)
                txtqty.Text = ds.Tables(0).Rows(0).Item("quantityCredit5").ToString

                Dim txtQuantity As Object
                txtQuantity = rptDocument.ReportDefinition.ReportObjects("txtUnitprice" & INT)
                txtQuantity.Text = FormatNumber(ds.Tables(0).Rows(0).Item("Unitpricecredit5").ToString, 2)


                Dim txtitem As Object
                txtitem = rptDocument.ReportDefinition.ReportObjects("txtprice" & INT)
                txtitem.Text = FormatNumber(ds.Tables(0).Rows(0).Item("pricetruocthueCredit5").ToString, 2)

                Dim txtpricevnd As Object
                txtpricevnd = rptDocument.ReportDefinition.ReportObjects("txtpricevnd" & INT)
                txtpricevnd.Text = FormatNumber(CDbl(ds.Tables(0).Rows(0).Item("pricetruocthuecredit5").ToString) * tigia(ds.Tables(0).Rows(0).Item("Currencycredit5").ToString, ds.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                If ds.Tables(0).Rows(0).Item("currencycredit5").ToString = "USD" Then
                    totaUSD += ds.Tables(0).Rows(0).Item("pricetruocthuecredit5").ToString
                Else
                    If ds.Tables(0).Rows(0).Item("currencycredit5").ToString = "VND" Then
                        totaVND += ds.Tables(0).Rows(0).Item("pricetruocthuecredit5").ToString
                    Else
                        totaltemp += ds.Tables(0).Rows(0).Item("pricetruocthuecredit5").ToString
                        curtotal = ds.Tables(0).Rows(0).Item("currencycredit5").ToString
                    End If
                End If

                INT += 1
            End If
            If ds.Tables(0).Rows(0).Item("quantityCredit6").ToString <> "" And ds.Tables(0).Rows(0).Item("CustomerIDCredit6").ToString = gOutboundCusID Then

                Dim STT As Object
                STT = rptDocument.ReportDefinition.ReportObjects("txtitem" & INT)
                STT.Text = ds.Tables(0).Rows(0).Item("itemsCredit6").ToString

                Dim CUR As Object
                CUR = rptDocument.ReportDefinition.ReportObjects("txtcur" & INT)
                CUR.Text = ds.Tables(0).Rows(0).Item("currencyCredit6").ToString

                Dim txtunit As Object
                txtunit = rptDocument.ReportDefinition.ReportObjects("txtunit" & INT)
                txtunit.Text = ds.Tables(0).Rows(0).Item("container_typeCredit6").ToString

                Dim txtqty As Object
                txtqty = rptDocument.ReportDefinition.ReportObjects("txtquantity" & INT)
                txtqty.Text = ds.Tables(0).Rows(0).Item("quantityCredit6").ToString

                Dim txtQuantity As Object
                txtQuantity = rptDocument.ReportDefinition.ReportObjects("txtUnitprice" & INT)
                txtQuantity.Text = FormatNumber(ds.Tables(0).Rows(0).Item("Unitpricecredit6").ToString, 2)


                Dim txtitem As Object
                txtitem = rptDocument.ReportDefinition.ReportObjects("txtprice" & INT)
                txtitem.Text = FormatNumber(ds.Tables(0).Rows(0).Item("pricetruocthueCredit6").ToString, 2)

                Dim txtpricevnd As Object
                txtpricevnd = rptDocument.ReportDefinition.ReportObjects("txtpricevnd" & INT)
                txtpricevnd.Text = FormatNumber(CDbl(ds.Tables(0).Rows(0).Item("pricetruocthuecredit6").ToString) * tigia(ds.Tables(0).Rows(0).Item("Currencycredit6").ToString, ds.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                If ds.Tables(0).Rows(0).Item("currencycredit6").ToString = "USD" Then
                    totaUSD += ds.Tables(0).Rows(0).Item("pricetruocthuecredit6").ToString
                Else
                    If ds.Tables(0).Rows(0).Item("currencycredit6").ToString = "VND" Then
                        totaVND += ds.Tables(0).Rows(0).Item("pricetruocthuecredit6").ToString
                    Else
                        totaltemp += ds.Tables(0).Rows(0).Item("pricetruocthuecredit6").ToString
                        curtotal = ds.Tables(0).Rows(0).Item("currencycredit6").ToString
                    End If
                End If

                INT += 1
            End If
            If ds.Tables(0).Rows(0).Item("quantityCredit7").ToString <> "" And ds.Tables(0).Rows(0).Item("CustomerIDCredit7").ToString = gOutboundCusID Then

                Dim STT As Object
                STT = rptDocument.ReportDefinition.ReportObjects("txtitem" & INT)
                STT.Text = ds.Tables(0).Rows(0).Item("itemsCredit7").ToString

                Dim CUR As Object
                CUR = rptDocument.ReportDefinition.ReportObjects("txtcur" & INT)
                CUR.Text = ds.Tables(0).Rows(0).Item("currencyCredit7").ToString

                Dim txtunit As Object
                txtunit = rptDocument.ReportDefinition.ReportObjects("txtunit" & INT)
                txtunit.Text = ds.Tables(0).Rows(0).Item("container_typeCredit7").ToString

                Dim txtqty As Object
                txtqty = rptDocument.ReportDefinition.ReportObjects("txtquantity" & INT)
                txtqty.Text = ds.Tables(0).Rows(0).Item("quantityCredit7").ToString

                Dim txtQuantity As Object
                txtQuantity = rptDocument.ReportDefinition.ReportObjects("txtUnitprice" & INT)
                txtQuantity.Text = FormatNumber(ds.Tables(0).Rows(0).Item("Unitpricecredit7").ToString, 2)


                Dim txtitem As Object
                txtitem = rptDocument.ReportDefinition.ReportObjects("txtprice" & INT)
                txtitem.Text = FormatNumber(ds.Tables(0).Rows(0).Item("pricetruocthueCredit7").ToString, 2)

                Dim txtpricevnd As Object
                txtpricevnd = rptDocument.ReportDefinition.ReportObjects("txtpricevnd" & INT)
                txtpricevnd.Text = FormatNumber(CDbl(ds.Tables(0).Rows(0).Item("pricetruocthuecredit7").ToString) * tigia(ds.Tables(0).Rows(0).Item("Currencycredit7").ToString, ds.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                If ds.Tables(0).Rows(0).Item("currencycredit7").ToString = "USD" Then
                    totaUSD += ds.Tables(0).Rows(0).Item("pricetruocthuecredit7").ToString
                Else
                    If ds.Tables(0).Rows(0).Item("currencycredit7").ToString = "VND" Then
                        totaVND += ds.Tables(0).Rows(0).Item("pricetruocthuecredit7").ToString
                    Else
                        totaltemp += ds.Tables(0).Rows(0).Item("pricetruocthuecredit7").ToString
                        curtotal = ds.Tables(0).Rows(0).Item("currencycredit7").ToString
                    End If
                End If

                INT += 1
            End If
            If ds.Tables(0).Rows(0).Item("quantityCredit8").ToString <> "" And ds.Tables(0).Rows(0).Item("CustomerIDCredit8").ToString = gOutboundCusID Then

                Dim STT As Object
                STT = rptDocument.ReportDefinition.ReportObjects("txtitem" & INT)
                STT.Text = ds.Tables(0).Rows(0).Item("itemsCredit8").ToString

                Dim CUR As Object
                CUR = rptDocument.ReportDefinition.ReportObjects("txtcur" & INT)
                CUR.Text = ds.Tables(0).Rows(0).Item("currencyCredit8").ToString

                Dim txtunit As Object
                txtunit = rptDocument.ReportDefinition.ReportObjects("txtunit" & INT)
                txtunit.Text = ds.Tables(0).Rows(0).Item("container_typeCredit8").ToString

                Dim txtqty As Object
                txtqty = rptDocument.ReportDefinition.ReportObjects("txtquantity" & INT)
                txtqty.Text = ds.Tables(0).Rows(0).Item("quantityCredit8").ToString

                Dim txtQuantity As Object
                txtQuantity = rptDocument.ReportDefinition.ReportObjects("txtUnitprice" & INT)
                txtQuantity.Text = FormatNumber(ds.Tables(0).Rows(0).Item("Unitpricecredit8").ToString, 2)


                Dim txtitem As Object
                txtitem = rptDocument.ReportDefinition.ReportObjects("txtprice" & INT)
                txtitem.Text = FormatNumber(ds.Tables(0).Rows(0).Item("pricetruocthueCredit8").ToString, 2)

                Dim txtpricevnd As Object
                txtpricevnd = rptDocument.ReportDefinition.ReportObjects("txtpricevnd" & INT)
                txtpricevnd.Text = FormatNumber(CDbl(ds.Tables(0).Rows(0).Item("pricetruocthuecredit8").ToString) * tigia(ds.Tables(0).Rows(0).Item("Currencycredit8").ToString, ds.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                If ds.Tables(0).Rows(0).Item("currencycredit8").ToString = "USD" Then
                    totaUSD += ds.Tables(0).Rows(0).Item("pricetruocthuecredit8").ToString
                Else
                    If ds.Tables(0).Rows(0).Item("currencycredit8").ToString = "VND" Then
                        totaVND += ds.Tables(0).Rows(0).Item("pricetruocthuecredit8").ToString
                    Else
                        totaltemp += ds.Tables(0).Rows(0).Item("pricetruocthuecredit8").ToString
                        curtotal = ds.Tables(0).Rows(0).Item("currencycredit8").ToString
                    End If
                End If

                INT += 1
            End If
            If ds.Tables(0).Rows(0).Item("quantityCredit9").ToString <> "" And ds.Tables(0).Rows(0).Item("CustomerIDCredit9").ToString = gOutboundCusID Then

                Dim STT As Object
                STT = rptDocument.ReportDefinition.ReportObjects("txtitem" & INT)
                STT.Text = ds.Tables(0).Rows(0).Item("itemsCredit9").ToString

                Dim CUR As Object
                CUR = rptDocument.ReportDefinition.ReportObjects("txtcur" & INT)
                CUR.Text = ds.Tables(0).Rows(0).Item("currencyCredit9").ToString

                Dim txtunit As Object
                txtunit = rptDocument.ReportDefinition.ReportObjects("txtunit" & INT)
                txtunit.Text = ds.Tables(0).Rows(0).Item("container_typeCredit9").ToString

                Dim txtqty As Object
                txtqty = rptDocument.ReportDefinition.ReportObjects("txtquantity" & INT)
                txtqty.Text = ds.Tables(0).Rows(0).Item("quantityCredit9").ToString

                Dim txtQuantity As Object
                txtQuantity = rptDocument.ReportDefinition.ReportObjects("txtUnitprice" & INT)
                txtQuantity.Text = FormatNumber(ds.Tables(0).Rows(0).Item("Unitpricecredit9").ToString, 2)


                Dim txtitem As Object
                txtitem = rptDocument.ReportDefinition.ReportObjects("txtprice" & INT)
                txtitem.Text = FormatNumber(ds.Tables(0).Rows(0).Item("pricetruocthueCredit9").ToString, 2)

                Dim txtpricevnd As Object
                txtpricevnd = rptDocument.ReportDefinition.ReportObjects("txtpricevnd" & INT)
                txtpricevnd.Text = FormatNumber(CDbl(ds.Tables(0).Rows(0).Item("pricetruocthuecredit9").ToString) * tigia(ds.Tables(0).Rows(0).Item("Currencycredit9").ToString, ds.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                If ds.Tables(0).Rows(0).Item("currencycredit9").ToString = "USD" Then
                    totaUSD += ds.Tables(0).Rows(0).Item("pricetruocthuecredit9").ToString
                Else
                    If ds.Tables(0).Rows(0).Item("currencycredit9").ToString = "VND" Then
                        totaVND += ds.Tables(0).Rows(0).Item("pricetruocthuecredit9").ToString
                    Else
                        totaltemp += ds.Tables(0).Rows(0).Item("pricetruocthuecredit9").ToString
                        curtotal = ds.Tables(0).Rows(0).Item("currencycredit9").ToString
                    End If
                End If

                INT += 1
            End If

            ' Slot 10 is the last one read. A matching eleventh charge has no column and cannot
            ' print.
            If ds.Tables(0).Rows(0).Item("quantityCredit10").ToString <> "" And ds.Tables(0).Rows(0).Item("CustomerIDCredit10").ToString = gOutboundCusID Then

                Dim STT As Object
                STT = rptDocument.ReportDefinition.ReportObjects("txtitem" & INT)
                STT.Text = ds.Tables(0).Rows(0).Item("itemsCredit10").ToString

                Dim CUR As Object
                CUR = rptDocument.ReportDefinition.ReportObjects("txtcur" & INT)
                CUR.Text = ds.Tables(0).Rows(0).Item("currencyCredit10").ToString

                Dim txtunit As Object
                txtunit = rptDocument.ReportDefinition.ReportObjects("txtunit" & INT)
                txtunit.Text = ds.Tables(0).Rows(0).Item("container_typeCredit10").ToString

                Dim txtqty As Object
                txtqty = rptDocument.ReportDefinition.ReportObjects("txtquantity" & INT)
                txtqty.Text = ds.Tables(0).Rows(0).Item("quantityCredit10").ToString

                Dim txtQuantity As Object
                txtQuantity = rptDocument.ReportDefinition.ReportObjects("txtUnitprice" & INT)
                txtQuantity.Text = FormatNumber(ds.Tables(0).Rows(0).Item("Unitpricecredit10").ToString, 2)


                Dim txtitem As Object
                txtitem = rptDocument.ReportDefinition.ReportObjects("txtprice" & INT)
                txtitem.Text = FormatNumber(ds.Tables(0).Rows(0).Item("pricetruocthueCredit10").ToString, 2)

                Dim txtpricevnd As Object
                txtpricevnd = rptDocument.ReportDefinition.ReportObjects("txtpricevnd" & INT)
                txtpricevnd.Text = FormatNumber(CDbl(ds.Tables(0).Rows(0).Item("pricetruocthuecredit10").ToString) * tigia(ds.Tables(0).Rows(0).Item("Currencycredit10").ToString, ds.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                If ds.Tables(0).Rows(0).Item("currencycredit10").ToString = "USD" Then
                    totaUSD += ds.Tables(0).Rows(0).Item("pricetruocthuecredit10").ToString
                Else
                    If ds.Tables(0).Rows(0).Item("currencycredit10").ToString = "VND" Then
                        totaVND += ds.Tables(0).Rows(0).Item("pricetruocthuecredit10").ToString
                    Else
                        totaltemp += ds.Tables(0).Rows(0).Item("pricetruocthuecredit10").ToString
                        curtotal = ds.Tables(0).Rows(0).Item("currencycredit10").ToString
                    End If
                End If

                INT += 1
            End If
        End If


        '*********************************************
        Dim txtsay As Object
        Dim txtsayv As Object
        txtsay = rptDocument.ReportDefinition.ReportObjects("txtsayVND")
        txtsayv = rptDocument.ReportDefinition.ReportObjects("txtsayusd")
        txtsayv = rptDocument.ReportDefinition.ReportObjects("totalUSDVND")
        ' The total line lists the raw sums per bucket. For example, VND 1000000, USD 100 and no
        ' other currency prints "Total Amount:   VND 1,000,000.00  USD 100.00   0.00".
        txtsayv.Text = "Total Amount:   VND " & FormatNumber(totaVND, 2) & "  USD " & FormatNumber(totaUSD, 2) & "  " & curtotal & " " & FormatNumber(totaltemp, 2)

        Dim totalAMount As Object
        totalAMount = rptDocument.ReportDefinition.ReportObjects("totalUSDVND1")
        ' Each bucket is shown again after multiplying by tigia for its currency at the sailing
        ' date. VND is shown unscaled.
        totalAMount.Text = "Sub Total:   VND " & FormatNumber(totaVND, 2) & "  VND " & FormatNumber(totaUSD * tigia("USD", ds.Tables(0).Rows(0).Item("sailingdate").ToString), 2) & "  VND " & FormatNumber(totaltemp * tigia(curtotal, ds.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

        Dim tong As Double
        ' tong adds VND to the scaled USD and other-currency pools. For example, VND 1,000,000
        ' plus USD 100 with tigia 23,000 gives 3,300,000.
        tong = totaVND + (totaUSD * tigia("USD", ds.Tables(0).Rows(0).Item("sailingdate").ToString)) + (totaltemp * tigia(curtotal, ds.Tables(0).Rows(0).Item("sailingdate").ToString))

        Dim totaltotal As Object
        totaltotal = rptDocument.ReportDefinition.ReportObjects("tongcong")
        ' The grand total prints with no decimals. The same tong value goes to
        ' Convert.VNumberToWord for txtsayVND.
        totaltotal.Text = FormatNumber(CDbl(tong), 0).ToString
        txtsay.text = Convert.VNumberToWord(tong, "VND")
        Dim Vat As String
        Dim sp_customer_name() As String = Split(Vat, Chr(13))

        Dim g As String
        For b_1 As Integer = 0 To sp_customer_name.Length - 1
            g &= sp_customer_name(b_1).Replace(Chr(10), "")
            For p As Integer = sp_customer_name(b_1).Length To ttle.Width \ 10
                g &= " "
            Next
        Next
        ttle.Text = g

        ' As in PrintRpt, the day, month and year come from frmInBoundRemarks' date picker, even
        ' though this path reads Outbound data.
        Dim d As DateTime = frmInBoundRemarks.dtpPrintdate.Value
        'day  
        Dim txtday As CrystalDecisions.CrystalReports.Engine.TextObject
        txtday = rptDocument.ReportDefinition.ReportObjects("Day")
        txtday.Text = d.Day

        'month
        Dim txtmonth As CrystalDecisions.CrystalReports.Engine.TextObject
        txtmonth = rptDocument.ReportDefinition.ReportObjects("Month")
        txtmonth.Text = d.Month
        'year
        Dim txtyear As CrystalDecisions.CrystalReports.Engine.TextObject
        txtyear = rptDocument.ReportDefinition.ReportObjects("Year")
        txtyear.Text = d.Year

        ' This method binds the document to the viewer directly instead of calling ShowReport as
        ' PrintRpt does.
        CrystalReportViewer1.ReportSource = rptDocument


        Dim rptMarginOption As Object
        If flag = 1 Then
            rptMarginOption = rptDocument.PrintOptions.PageMargins
            rptMarginOption.topMargin = gTopM
            rptMarginOption.bottomMargin = gBottomM
            rptMarginOption.leftMargin = gLeftM
            rptMarginOption.rightMargin = gRightM
        End If
        If frmMain.mnuReportOrientationPortrait.Checked = True Then
            rptDocument.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
        Else
            rptDocument.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
        End If


        rptDocument.Refresh()
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.Show()

        Exit Sub
' The reportFailed flag is left as the last PrintRpt set it, so that value decides whether the
' close-time save runs after a failure here.
L0:
        ' The form closes first, which fires the FormClosed SOA save, and only then is the error
        ' shown.
        Me.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub


    ''' <summary>
    ''' Writes one soa row for the sochungtu and customerid pair: it updates the matching row, or
    ''' adds one when none exists. FormClosed also calls it, so a close saves whatever the last
    ''' build left in the fields.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim rs As ADODB.Recordset = Nothing
        Try
            rs = New ADODB.Recordset
            Dim ConString As String
            ' Both key values are quoted into the SQL text with single quotes doubled. The row is
            ' opened through strconn, a different connection string from the strconnDG used by the
            ' Query methods.
            ConString = " select * from soa WHERE sochungtu='" + Replace(sochungtu, "'", "''") + "' and customerid='" + Replace(customerid, "'", "''") + "'"
            ' A dynamic cursor with optimistic locking lets the recordset be edited in place and
            ' written with Update.
            rs.Open(ConString, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
            With rs
                ' No matching row means a new one is added with a fresh soaid. Otherwise the
                ' existing row is overwritten, so running the save again for the same key updates
                ' that row rather than adding another.
                If rs.EOF Then
                    rs.AddNew()
                    rs.Fields("soaid").Value = uniqueidentifier.NewId
                End If
                ' The customer id is written wrapped in braces. For example, an id of abc is
                ' stored as "{abc}".
                rs.Fields("customerid").Value = "{" + customerid + "}"
                rs.Fields("ngay").Value = ngay
                rs.Fields("sochungtu").Value = sochungtu
                ' A failure to set mblhbl is ignored, so the other fields are still saved.
                Try
                    rs.Fields("mblhbl").Value = mblhbl
                Catch ex As Exception

                End Try
                rs.Fields("amountcredit").Value = amountcredit
                rs.Fields("CUR").Value = CUR

                rs.Fields("chiho").Value = chiho
                rs.Fields("total").Value = total
                ' Every row written here gets iol set to "I".
                rs.Fields("iol").Value = "I"
                ' Update writes the new or changed row. The message below appears only after it
                ' succeeds, and that includes saves run from FormClosed.
                rs.Update()

            End With
            rs.Close()
            DisplayMessage(True, "Complete.!(SOA)", "", 48)
        Catch ex As Exception
            ' Any failure closes the recordset through CloseRecordset and shows no message, so a
            ' failed save is silent.
            CloseRecordset(rs)
        End Try
    End Sub


End Class

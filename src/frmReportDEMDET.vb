' Builds and shows a Crystal Reports document of demurrage and detention charges for one inbound
' bill of lading. On load, the form reads the .rpt file and runs the Query methods. Those methods
' fill form-level DataTables using the bill id in gBillInboundID or the bill number in
' gBillNoInBound, and Load copies their values into named text objects of the report. It then
' groups the rows selected in frmDEMInBound.dgdDet by from date, to date and container type. Each
' group goes into numbered report fields and into ExcelArr, and the report gets page margins and
' orientation before it is handed to CrystalReportViewer1.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Environment
Public Class frmReportDEMDET
    ''' <summary>
    ''' Holds one group of selected grid rows. Load merges rows with equal FromDate, ToDate and Type
    ''' into one Dem by adding up CountContainer and Price, while DayNo, Kind and Remarks stay as
    ''' taken from the row that opened the group.
    ''' </summary>
    Public Structure Dem
        Dim FromDate As DateTime
        Dim ToDate As DateTime
        Dim Type As String
        Dim CountContainer As Double
        Dim DayNo As Double
        Dim Price As Double
        Dim Kind As String
        Dim Remarks As Object
    End Structure
    ''' <summary>
    ''' Every member is a String, so a value of this shape holds its fields already turned into
    ''' text.
    ''' </summary>
    Public Structure printDEM
        Dim STT As String
        Dim Vessel As String
        Dim fromdate As String
        Dim todate As String
        Dim Days As String
        Dim qtt As String
        Dim type As String
        Dim amount As String
        Dim kind As String
    End Structure
    ''' <summary>
    ''' Vessel name joined with voyage, set by getVessel and written into every txtvessel field of
    ''' the report.
    ''' </summary>
    Dim vessel As String
    ''' <summary>
    ''' Load sizes this to two rows per charge group plus one closing total row, and writes columns
    ''' 0 to 7 only.
    ''' </summary>
    Public ExcelArr(,) As String
    ''' <summary>
    ''' Next free row in ExcelArr. Load resets it to 0 and steps it by 2 per group, so after the
    ''' loop it points at the total row.
    ''' </summary>
    Public ExcelRow As Integer
    Public gprintDEM() As printDEM
    ''' <summary>
    ''' Each oTable field points at the table its Query method last filled; Load reads them right
    ''' after the four queries run.
    ''' </summary>
    Public oTableCustomerInfo As DataTable
    Public oTableremarks As DataTable
    Public dsCustomerInfo As New DataSet
    Public oTableBillOfLading As DataTable
    Public dsBillOfLading As New DataSet
    ''' <summary>
    ''' Starts as an empty table and is replaced by the table ReadTable returns each time
    ''' QueryDEMBILL runs; Load reads DeMurrageDate from its first row.
    ''' </summary>
    Private oTableDemBill As New DataTable
    Public oTableCargoInfo As DataTable
    Public dsCargoInfo As New DataSet
    Public flag As Integer
    ''' <summary>
    ''' Reused across QueryCountContainer calls, which clear its rows before each fill.
    ''' </summary>
    Private oTableCountContainerType As New DataTable
    ''' <summary>
    ''' Load appends one text block per charge group and nothing in this class clears it, so it
    ''' keeps any text it held before Load runs.
    ''' </summary>
    Public strDemDet As String
    ''' <summary>
    ''' Only read in this class, into the TotalDEMDET report field.
    ''' </summary>
    Public DTotal As Double
    ''' <summary>
    ''' Column list only; MakeQueryBillOfLading adds the FROM and WHERE parts, and the OCeanVessel
    ''' and VoyAge aliases are the names Load reads back.
    ''' </summary>
    Private Const strBillOfLadingSelect = "SELECT BillOfLadingIB.BLIB_Id as BillOfLadingId,BillOfLadingIB.BLIB_NO ,  Vessel as OCeanVessel,VoyAge,POR,REF, PoL,DEST,ICDPort,ETA, PoD, Del, DESCRIPTIONFORSHIPPER, DESCRIPTIONOFGOODS,MARKS,CY_CFS_ITEM, BL_TYPE "
    Private Const strCargo As String = "Select Container.CONTAINER_NO,Seal,Container.CTN_SIZE_TYPE,Amount,Kind,RECEIVEDATE,Note,Meas,MeasUnit,GROSSWEIGHT,GROSSUNIT "
    ''' <summary>
    ''' Six lines each of shipper, consignee and notify text; Load maps column Shipper_n,
    ''' Consignee_n and Notify_n to the report object of the same name for n from 1 to 6.
    ''' </summary>
    Private Const strCustomerInfo = "Select Shipper.Shipper_1, Shipper.Shipper_2 , Shipper.Shipper_3,Shipper.Shipper_4,Shipper.Shipper_5 , Shipper.Shipper_6 , Consignee.Consignee_1, Consignee.Consignee_2 , Consignee.Consignee_3,Consignee.Consignee_4,Consignee.Consignee_5 , Consignee.Consignee_6 , Notify.Notify_1 , Notify.Notify_2, Notify.Notify_3,Notify.Notify_4,Notify.Notify_5, Notify.Notify_6  "
    ''' <summary>
    ''' Load reuses stt1 and the text objects ending in 1 below for every charge group, fetching the
    ''' report object for group kk + 1 into them on each pass.
    ''' </summary>
    Public stt1 As Object
    Public stt2 As Object
    Public stt3 As Object
    Public stt4 As Object
    Public stt5 As Object
    Public stt6 As Object
    Public stt7 As Object
    Public stt8 As Object
    Public stt9 As Object
    Public stt10 As Object
    Public txtVessel1 As TextObject
    Public txtVessel2 As TextObject
    Public txtVessel3 As TextObject
    Public txtVessel4 As TextObject
    Public txtVessel5 As TextObject
    Public txtVessel6 As TextObject
    Public txtVessel7 As TextObject
    Public txtVessel8 As TextObject
    Public txtVessel9 As TextObject
    Public txtVessel10 As TextObject

    Public txtfromdate1 As TextObject
    Public txtfromdate2 As TextObject
    Public txtfromdate3 As TextObject
    Public txtfromdate4 As TextObject
    Public txtfromdate5 As TextObject
    Public txtfromdate6 As TextObject
    Public txtfromdate7 As TextObject
    Public txtfromdate8 As TextObject
    Public txtfromdate9 As TextObject
    Public txtfromdate10 As TextObject

    Public txttodate1 As TextObject
    Public txttodate2 As TextObject
    Public txttodate3 As TextObject
    Public txttodate4 As TextObject
    Public txttodate5 As TextObject
    Public txttodate6 As TextObject
    Public txttodate7 As TextObject
    Public txttodate8 As TextObject
    Public txttodate9 As TextObject
    Public txttodate10 As TextObject

    Public txtdays1 As TextObject
    Public txtdays2 As TextObject
    Public txtdays3 As TextObject
    Public txtdays4 As TextObject
    Public txtdays5 As TextObject
    Public txtdays6 As TextObject
    Public txtdays7 As TextObject
    Public txtdays8 As TextObject
    Public txtdays9 As TextObject
    Public txtdays10 As TextObject

    Public txtqtt1 As TextObject
    Public txtqtt2 As TextObject
    Public txtqtt3 As TextObject
    Public txtqtt4 As TextObject
    Public txtqtt5 As TextObject
    Public txtqtt6 As TextObject
    Public txtqtt7 As TextObject
    Public txtqtt8 As TextObject
    Public txtqtt9 As TextObject
    Public txtqtt10 As TextObject

    Public txttype1 As TextObject
    Public txttype2 As TextObject
    Public txttype3 As TextObject
    Public txttype4 As TextObject
    Public txttype5 As TextObject
    Public txttype6 As TextObject
    Public txttype7 As TextObject
    Public txttype8 As TextObject
    Public txttype9 As TextObject
    Public txttype10 As TextObject

    Public txtamount1 As TextObject
    Public txtamount2 As TextObject
    Public txtamount3 As TextObject
    Public txtamount4 As TextObject
    Public txtamount5 As TextObject
    Public txtamount6 As TextObject
    Public txtamount7 As TextObject
    Public txtamount8 As TextObject
    Public txtamount9 As TextObject
    Public txtamount10 As TextObject

    Public txtkind1 As TextObject
    Public txtkind2 As TextObject
    Public txtkind3 As TextObject
    Public txtkind4 As TextObject
    Public txtkind5 As TextObject
    Public txtkind6 As TextObject
    Public txtkind7 As TextObject
    Public txtkind8 As TextObject
    Public txtkind9 As TextObject
    Public txtkind10 As TextObject

    '------------------------------------------------
    Private Function MakeQueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        ' Builds the customer-info query by appending three LEFT JOINs to strCustomerInfo, so a
        ' bill with no shipper, consignee or notify row still returns one row with NULL columns.
        ' Both parameters are ignored, and the filter comes only from gBillInboundID with single
        ' quotes doubled. If building the string raises, the handler shows the error and returns
        ' whatever was built so far.
        On Error GoTo Err_Handler
        Dim strQuery As String
        strQuery = strCustomerInfo
        strQuery = strQuery & " FROM (((BillOfLadingIB LEFT JOIN Shipper On BillOfLadingIB.Shipper_ID=Shipper.Shipper_ID) "
        strQuery = strQuery & " LEFT JOIN Consignee On Consignee.Consignee_ID=BillOfLadingIB.Consignee_ID) "
        strQuery = strQuery & " LEFT JOIN Notify On Notify.Notify_ID=BillOfLadingIB.Notify_ID) "


        strQuery = strQuery & "WHERE "
        ' Returning here keeps normal flow from falling through into Err_Handler below, which
        ' would otherwise show an error box on every call.
        Return strQuery & "BillOfLadingIB.BLIB_ID= '" & Replace(gBillInboundID, "'", "''") & "' And BillOfLadingIB.Continued=1"
Err_Handler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strQuery
    End Function
    ''' <summary>
    ''' Reads vessel + voyage as one string for the bill number in gBillNoInBound. With no matching
    ''' row, Rows(0) raises, the message is shown and vessel keeps its earlier value. Under SQL
    ''' Server's default null handling, a NULL in either column makes V NULL, and ToString on DBNull
    ''' gives an empty string.
    ''' </summary>
    Public Sub getVessel()

        Try
            Dim mytb As New DataTable
            Dim strSQL As String = "select vessel + voyage as V from billofladingib where BLIB_NO='" & gBillNoInBound.Trim.Replace("'", "''") & "' And Continued=1"
            mytb = ReadTable(strSQL)


            ' The alias is V but the lookup uses v; DataTable column lookup falls back to a
            ' case-insensitive match, so the column is still found.
            vessel = mytb.Rows(0).Item("v").ToString
        Catch ex As Exception

            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)

        End Try

    End Sub
    Public Sub prt()

    End Sub
    '---------------------------------------------

    '----------------------------------------------------------

    Private Function MakeQueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        ' Builds the bill-of-lading query filtered by gBillInboundID and Continued = 1; index is
        ' ignored. A non-empty argCriteria is appended after a fresh call with no criteria, which
        ' returns the same base query, so the recursion stops after one level.
        On Error GoTo Err_Handler
        Dim strQuery As String
        strQuery = strBillOfLadingSelect
        strQuery = strQuery & " FROM  BillOfLadingIB "
        strQuery = strQuery & " WHERE (BillOfLadingIB.BLIB_ID = '" & Replace(gBillInboundID, "'", "''") & "') "
        strQuery = strQuery & "And ("
        strQuery = strQuery & "BillOfLadingIB.Continued = 1 "
        strQuery = strQuery & ") "
        ' And does not short-circuit, but VB treats Nothing as equal to "" without raising, so a
        ' Nothing argument also takes the Else branch.
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            Return MakeQueryBillOfLading() & argCriteria
        Else
            Return strQuery
        End If
Err_Handler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strQuery

    End Function
    '------------------------------------------------------
    Private Sub QueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        ' Runs the bill-of-lading query and exposes the result as oTableBillOfLading. argCriteria
        ' defaults to "", so the IsNothing branch runs only when a caller passes Nothing
        ' explicitly.
        On Error GoTo Err_Handler

        Dim cnnBillOfLadingList As SqlClient.SqlConnection
        Dim dtaBillOfLadingList As SqlClient.SqlDataAdapter
        Dim cmdBillOfLadingList As SqlClient.SqlCommand
        Dim dstBillOfLadingList As New DataSet
        Dim strQuery As String

        cnnBillOfLadingList = New SqlClient.SqlConnection(strconnDG)
        If IsNothing(argCriteria) Then
            strQuery = MakeQueryBillOfLading()
        Else
            strQuery = MakeQueryBillOfLading(argCriteria, index)
        End If

        cmdBillOfLadingList = New SqlClient.SqlCommand(strQuery, cnnBillOfLadingList)
        dtaBillOfLadingList = New SqlClient.SqlDataAdapter(cmdBillOfLadingList)

        Me.Cursor = Cursors.WaitCursor
        cnnBillOfLadingList.Open()
        ' Fill appends into the BillOfLadingList table of dsBillOfLading, which after the first
        ' call is this same object, so clearing it first keeps repeated calls from piling up
        ' duplicate rows.
        If Not IsNothing(oTableBillOfLading) Then oTableBillOfLading.Clear()

        ' Because the connection was opened above, Fill leaves it open and the Close below is what
        ' releases it.
        dtaBillOfLadingList.Fill(dsBillOfLading, "BillOfLadingList")
        cnnBillOfLadingList.Close()
        oTableBillOfLading = dsBillOfLading.Tables(0)
        Me.Cursor = Cursors.Default

        Exit Sub
Err_Handler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    'Phần Cargo
    Private Function MakeQueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        ' Builds the cargo query for gBillInboundID from CargoIB rows with Continued = 1. The rows
        ' are left-joined to Container, so a cargo row without a container still appears with NULL
        ' container columns. The ORDER BY on CTN_SIZE_TYPE keeps containers of the same size and
        ' type together in the lists Load builds, and a non-empty argCriteria is appended after
        ' it.
        On Error GoTo Err_Handler
        Dim strQuery As String
        strQuery = strCargo
        strQuery = strQuery & " FROM (CargoIB left join Container on CargoIB.CTN_ID=Container.CTN_ID )"
        strQuery = strQuery & "WHERE (CargoIB.BLIB_ID = '" & Replace(gBillInboundID, "'", "''") & "') "
        strQuery = strQuery & "And ("
        strQuery = strQuery & "CargoIB.Continued = 1 "
        strQuery = strQuery & ") Order By Container.CTN_SIZE_TYPE"
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            Return strQuery & argCriteria
        Else
            Return strQuery
        End If
Err_Handler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strQuery
    End Function
    '------------------------------------------------------
    Private Sub QueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        ' Same pattern as QueryBillOfLading but filling dsCargoInfo. The table name
        ' BillOfLadingList is reused here but lives in a different DataSet, so it does not collide
        ' with the bill-of-lading rows.
        On Error GoTo Err_Handler

        Dim cnnCargoInfoList As SqlClient.SqlConnection
        Dim dtaCargoInfoList As SqlClient.SqlDataAdapter
        Dim cmdCargoInfoList As SqlClient.SqlCommand
        Dim dstCargoInfoList As New DataSet
        Dim strQuery As String

        cnnCargoInfoList = New SqlClient.SqlConnection(strconnDG)
        If IsNothing(argCriteria) Then
            strQuery = MakeQueryCargo()
        Else
            strQuery = MakeQueryCargo(argCriteria, index)
        End If

        cmdCargoInfoList = New SqlClient.SqlCommand(strQuery, cnnCargoInfoList)
        dtaCargoInfoList = New SqlClient.SqlDataAdapter(cmdCargoInfoList)

        Me.Cursor = Cursors.WaitCursor
        cnnCargoInfoList.Open()
        If Not IsNothing(oTableCargoInfo) Then oTableCargoInfo.Clear()

        dtaCargoInfoList.Fill(dsCargoInfo, "BillOfLadingList")
        cnnCargoInfoList.Close()
        oTableCargoInfo = dsCargoInfo.Tables(0)
        Me.Cursor = Cursors.Default

        Exit Sub
Err_Handler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    'Remark
    Private Sub QueryRemark(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        ' Loads INBOUNDREMARKS rows for the bill number in gBillNoInBound. Unlike the other Query
        ' methods, it fills a new local DataSet on each call, so oTableremarks is replaced by a
        ' new table and the Clear only empties the previous one.
        On Error GoTo Err_Handler

        Dim cnnremarksList As SqlClient.SqlConnection
        Dim dtaremarksList As SqlClient.SqlDataAdapter
        Dim cmdremarksList As SqlClient.SqlCommand
        Dim dstremarksList As New DataSet
        Dim strQuery As String

        cnnremarksList = New SqlClient.SqlConnection(strconnDG)
        strQuery = "SELECT * "
        strQuery = strQuery & "FROM INBOUNDREMARKS "
        strQuery = strQuery & "WHERE BLIB_NO = '" & Replace(gBillNoInBound, "'", "''") & "' And Continued=1"

        cmdremarksList = New SqlClient.SqlCommand(strQuery, cnnremarksList)
        dtaremarksList = New SqlClient.SqlDataAdapter(cmdremarksList)

        Me.Cursor = Cursors.WaitCursor
        cnnremarksList.Open()
        If Not IsNothing(oTableremarks) Then oTableremarks.Clear()

        dtaremarksList.Fill(dstremarksList, "remarks")
        cnnremarksList.Close()
        oTableremarks = dstremarksList.Tables(0)
        Me.Cursor = Cursors.Default

        Exit Sub
Err_Handler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Counts CargoIB rows per Container_type for gBillInboundID, one result row per type with the
    ''' count in Num. For example, three rows of type A and one of type B give two result rows, 3
    ''' and 1. Existing rows are cleared first because Fill adds to the same table object.
    ''' </summary>
    Public Sub QueryCountContainer()
        Try
            Dim strQueryCount As String
            strQueryCount = " Select Container_Type,Count(Container_type) as Num From CargoIB"
            strQueryCount = strQueryCount & " Where BLIB_ID='" & Replace(gBillInboundID, "'", "''") & "' And Continued=1 Group By Container_type"
            Dim cnnCCQ As New SqlClient.SqlConnection(strconnDG)
            cnnCCQ.Open()
            Dim cmdCCQ As New SqlClient.SqlCommand(strQueryCount, cnnCCQ)
            Dim DataAdapter As New SqlClient.SqlDataAdapter(cmdCCQ)
            If oTableCountContainerType.Rows.Count > 0 Then oTableCountContainerType.Rows.Clear()
            DataAdapter.Fill(oTableCountContainerType)
            cnnCCQ.Close()

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Reads DEMBILL rows for the trimmed bill number: the old table's rows are cleared, then the
    ''' reference is replaced by ReadTable's result. If ReadTable fails, the message is shown and
    ''' oTableDemBill keeps its old, now emptied, table.
    ''' </summary>
    Public Sub QueryDEMBILL()
        Try

            Dim strsql As String = "Select * from DEMBILL  Where  dembill.Continued=1 And dembill.BLIB_NO='" & gBillNoInBound.Trim.Replace("'", "''") & "'"
            If oTableDemBill.Rows.Count > 0 Then oTableDemBill.Rows.Clear()
            oTableDemBill = ReadTable(strsql)
        Catch ex As Exception

            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)

        End Try

    End Sub

    ''' <summary>
    ''' Same pattern as QueryBillOfLading, filling dsCustomerInfo from MakeQueryCustomerInfo.
    ''' </summary>
    Private Sub QueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo Err_Handler

        Dim cnnCustomerInfoList As SqlClient.SqlConnection
        Dim dtaCustomerInfoList As SqlClient.SqlDataAdapter
        Dim cmdCustomerInfoList As SqlClient.SqlCommand
        Dim dstCustomerInfoList As New DataSet
        Dim strQuery As String

        cnnCustomerInfoList = New SqlClient.SqlConnection(strconnDG)
        If IsNothing(argCriteria) Then
            strQuery = MakeQueryCustomerInfo()
        Else
            strQuery = MakeQueryCustomerInfo(argCriteria, index)
        End If

        cmdCustomerInfoList = New SqlClient.SqlCommand(strQuery, cnnCustomerInfoList)
        dtaCustomerInfoList = New SqlClient.SqlDataAdapter(cmdCustomerInfoList)

        Me.Cursor = Cursors.WaitCursor
        cnnCustomerInfoList.Open()
        If Not IsNothing(oTableCustomerInfo) Then oTableCustomerInfo.Clear()

        dtaCustomerInfoList.Fill(dsCustomerInfo, "BillOfLadingList")
        cnnCustomerInfoList.Close()
        oTableCustomerInfo = dsCustomerInfo.Tables(0)
        Me.Cursor = Cursors.Default

        Exit Sub
Err_Handler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' One report document per form instance; Load fills its text objects and then gives it to the
    ''' viewer.
    ''' </summary>
    Public rptDoCument As New ReportDocument
    ''' <summary>
    ''' Every report object is looked up by name, so the .rpt must contain each name used here plus
    ''' one numbered set of fields per charge group. A missing name or any other runtime error jumps
    ''' to Err_Handler, which shows the message and skips the rest of the load.
    ''' </summary>
    Private Sub frmReportDEMDET_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo Err_Handler
        Dim txtBL As TextObject
        Dim myTotal As Double = 0
        Dim i As Integer = 0
        Dim tt As Double
        Dim dr As Integer
        ' New Dem(10) gives indexes 0 to 10, so at most 11 distinct charge groups fit. A twelfth
        ' group makes i 11, and the index error ends the load through Err_Handler.
        Dim ThongTin() As Dem = New Dem(10) {}
        Dim TextDay As TextObject
        Dim TextMonth As TextObject
        Dim TextYear As TextObject
        Dim strReport As String


        strReport = "ReportDEMDET_new"

        ' The report file is expected beside the executable, named ReportDEMDET_new.rpt.
        Dim strFile As String = System.Windows.Forms.Application.StartupPath & "\" & strReport & ".rpt"
        If Not IO.File.Exists(strFile) Then
            DisplayMessage(True, "Không có file Report:" & vbCrLf & strFile, "", MsgBoxStyle.Exclamation)
            Me.Close()
            Return

        End If

        rptDoCument.Load(strFile)

        ' All four tables must be filled before the fields below read them. If a query fails
        ' before its table is assigned, the field stays Nothing, and the Rows.Count checks below
        ' raise and send control to Err_Handler.
        QueryBillOfLading()
        QueryCargo()
        QueryCustomerInfo()
        QueryRemark()

        txtBL = rptDoCument.ReportDefinition.ReportObjects("BL_NO")
        txtBL.Text = gBillNoInBound

        ' Only the first row is read; each column suffix 1 to 6 matches a report object of the
        ' same name.
        If oTableCustomerInfo.Rows.Count > 0 Then
            For jj As Integer = 1 To 6
                Dim ShipperName As String = oTableCustomerInfo.Rows(0)("Shipper_" & jj).ToString()
                Dim txtShipper As TextObject = rptDoCument.ReportDefinition.ReportObjects("Shipper_" & jj)
                txtShipper.Text = ShipperName

                Dim ConsigneeName As String = oTableCustomerInfo.Rows(0)("Consignee_" & jj).ToString()
                Dim txtConsignee As TextObject = rptDoCument.ReportDefinition.ReportObjects("Consignee_" & jj)
                txtConsignee.Text = ConsigneeName

                Dim NotifyName As String = oTableCustomerInfo.Rows(0)("Notify_" & jj).ToString()
                Dim txtNotify As TextObject = rptDoCument.ReportDefinition.ReportObjects("Notify_" & jj)
                txtNotify.Text = NotifyName
            Next
        End If

        ' oceanvessel-ETA

        If oTableBillOfLading.Rows.Count > 0 Then

            Dim txtOceanVessel As TextObject
            txtOceanVessel = rptDoCument.ReportDefinition.ReportObjects("OceanVessel")
            ' Vessel and voyage are joined with " - " here, while getVessel joins them with no
            ' separator.
            txtOceanVessel.Text = oTableBillOfLading.Rows(0)("OCeanVessel").ToString() & " - " & oTableBillOfLading.Rows(0)("VoyAge").ToString()

            ' QueryDEMBILL runs only when the bill row exists; otherwise the Demurage field keeps
            ' the text it has in the .rpt.
            QueryDEMBILL()
            If oTableDemBill.Rows.Count > 0 Then
                Dim txtDemurage As TextObject
                txtDemurage = rptDoCument.ReportDefinition.ReportObjects("Demurage")
                ' The value is cast to Date and then turned back into text by VB's default
                ' Date-to-String conversion, so a DBNull here raises and ends the load through
                ' Err_Handler.
                txtDemurage.Text = CType(oTableDemBill.Rows(0).Item("DeMurrageDate"), Date)
            End If

            Dim txtArrival As TextObject
            txtArrival = rptDoCument.ReportDefinition.ReportObjects("Arrival")
            txtArrival.Text = CType(oTableBillOfLading.Rows(0).Item("ETA"), Date)

        End If


        '-------------------------------------------------------------
        If oTableCargoInfo.Rows.Count > 0 Then
            Dim ContainerCount As String = ""
            Dim txtContainer1 As TextObject
            Dim txtGW As Double = 0
            Dim txtMeas As Double = 0
            ' MaxLine is the last row index to list inline. With 10 rows it is 9, and with 30 rows
            ' it is capped at 24.
            Dim MaxLine As Integer = Microsoft.VisualBasic.IIf(oTableCargoInfo.Rows.Count - 1 > 24, 24, oTableCargoInfo.Rows.Count - 1) 'Max 25 Items in This Form 
            ' AttachLine counts rows beyond the first 25: 30 rows give 30 - 1 - 24 = 5, while 25
            ' or fewer give 0 and take the inline branch.
            Dim AttachLine As Integer = oTableCargoInfo.Rows.Count - 1 - MaxLine 'How Many Attach Line If have?
            Dim attachString As String
            If AttachLine > 0 Then
                attachString = ""
                MsgBox("This bill has attach container ")

                Dim txtTitleAttach As TextObject
                txtTitleAttach = rptDoCument.ReportDefinition.ReportObjects("attachTitle")
                txtTitleAttach.Text = "Attach Container"

                Dim txtAttachBLNO As TextObject
                txtAttachBLNO = rptDoCument.ReportDefinition.ReportObjects("BL_NO1")
                txtAttachBLNO.Text = gBillNoInBound

                Dim txtAttachToTal As TextObject
                txtAttachToTal = rptDoCument.ReportDefinition.ReportObjects("ToTalAttachContainer")
                txtAttachToTal.Text = "ToTal :" & oTableCargoInfo.Rows.Count

                ' The attach branch lists every row, not only those past the 25th, and the
                ' Container field then shows only "Attach List". Each entry is a number,
                ' container, size/type and seal separated by slashes, followed by a run of spaces
                ' instead of a line break.
                For iii As Integer = 0 To oTableCargoInfo.Rows.Count - 1
                    attachString = attachString & iii + 1 & ")  " & oTableCargoInfo.Rows(iii).Item("Container_No").ToString().Trim
                    attachString = attachString & " / " & oTableCargoInfo.Rows(iii).Item("CTN_SIZE_TYPE").ToString().Trim & " / "
                    attachString = attachString & oTableCargoInfo.Rows(iii).Item("Seal").ToString().Trim & "                                                                "
                    ' IIf evaluates both branches; a blank GrossWeight or Meas counts as 0, and
                    ' any other value is added as it stands.
                    txtGW = txtGW + IIf(oTableCargoInfo.Rows(iii).Item("GrossWeight").ToString().Trim.Length > 0, oTableCargoInfo.Rows(iii).Item("GrossWeight"), 0)
                    txtMeas = txtMeas + IIf(oTableCargoInfo.Rows(iii).Item("Meas").ToString().Trim.Length > 0, oTableCargoInfo.Rows(iii).Item("Meas"), 0)
                Next
                Dim txtContainerAttach As TextObject
                txtContainerAttach = rptDoCument.ReportDefinition.ReportObjects("ContainerAttach")
                txtContainerAttach.Text = attachString

                txtContainer1 = rptDoCument.ReportDefinition.ReportObjects("Container")
                txtContainer1.Text = "Attach List"

            Else
                ' In the inline branch, entries are container / size-type / seal with no
                ' numbering, each followed by a long run of spaces.
                For iii As Integer = 0 To MaxLine
                    txtGW = txtGW + IIf(oTableCargoInfo.Rows(iii).Item("GrossWeight").ToString().Trim.Length > 0, oTableCargoInfo.Rows(iii).Item("GrossWeight"), 0)
                    txtMeas = txtMeas + IIf(oTableCargoInfo.Rows(iii).Item("Meas").ToString().Trim.Length > 0, oTableCargoInfo.Rows(iii).Item("Meas"), 0)
                    ContainerCount = ContainerCount & oTableCargoInfo.Rows(iii).Item("CONTAINER_NO").ToString() & " /" & oTableCargoInfo.Rows(iii).Item("CTN_SIZE_TYPE").ToString() & " /" & oTableCargoInfo.Rows(iii).Item("Seal").ToString
                    ContainerCount = ContainerCount & "                                                                                                   "
                Next
                txtContainer1 = rptDoCument.ReportDefinition.ReportObjects("Container")
                txtContainer1.Text = ContainerCount
            End If
        End If

        '------------------------------------------DEMDET-------------------------------
        Dim txtDEMDET As TextObject
        ' Set from strDemDet as it stands now; the charge loop further down appends to strDemDet
        ' only after this assignment.
        txtDEMDET = rptDoCument.ReportDefinition.ReportObjects("DEMDET")
        txtDEMDET.Text = strDemDet
        Dim txtDEMDET2 As TextObject
        ' TotalDEMDET shows DTotal, while the charge loop writes its own running total to the
        ' object named totaldemdet on each pass.
        txtDEMDET2 = rptDoCument.ReportDefinition.ReportObjects("TotalDEMDET")
        txtDEMDET2.Text = " Total = " & DTotal & " (USD)"
        '--------------------------------------------------------------------

        Dim mDate As Date = Now
        ' Day, month and year of the current date go into three separate fields as plain numbers,
        ' so the 5th of month 3 prints as 5 and 3 with no leading zeros.
        TextDay = rptDoCument.ReportDefinition.ReportObjects("Day")
        TextDay.Text = mDate.Day

        TextMonth = rptDoCument.ReportDefinition.ReportObjects("Month")
        TextMonth.Text = mDate.Month

        TextYear = rptDoCument.ReportDefinition.ReportObjects("Year")
        TextYear.Text = mDate.Year

        '---------------------------------------------- Demurage --------------------------------------------------------------
        '-------Lấy ra số dòng đã chọn trong Grid--------
        Dim SelectedDemRowCount As Integer = frmDEMInBound.dgdDet.Rows.GetRowCount(DataGridViewElementStates.Selected)
        ' With no selected grid row, the method ends here, before the report is given to the
        ' viewer and before margins and orientation are applied.
        If SelectedDemRowCount = 0 Then Exit Sub
        tt = 0
        Dim dr1 As Integer
        Dim ChangeStr As String = ""
        If SelectedDemRowCount > 0 Then
            ' The first selected row seeds group 0, and dr = 1 makes the grouping loop start at
            ' the second selected row.
            dr1 = frmDEMInBound.dgdDet.SelectedRows(0).Index
            dr = 1
            ThongTin(0).FromDate = frmDEMInBound.dgdDet.Item("FromDatedet", dr1).Value
            ThongTin(0).ToDate = frmDEMInBound.dgdDet.Item("ToDatedet", dr1).Value
            ThongTin(0).Type = frmDEMInBound.dgdDet.Item("Container_typedet", dr1).Value
            ThongTin(0).CountContainer = frmDEMInBound.dgdDet.Item("NumberOfContainerdet", dr1).Value
            ThongTin(0).DayNo = frmDEMInBound.dgdDet.Item("NumberOfdaydet", dr1).Value
            ThongTin(0).Price = frmDEMInBound.dgdDet.Item("Pricedet", dr1).Value
            ThongTin(0).Kind = frmDEMInBound.dgdDet.Item("Kind", dr1).Value
            ThongTin(0).Remarks = frmDEMInBound.dgdDet.Item("Remarks", dr1).Value

            myTotal = ThongTin(0).Price

        End If

        ' Found carries the result of the scan over ThongTin for one grid row and is set back to
        ' False after each row that matched.
        Dim Found As Boolean = False
        Dim iTotal As Double = 0
        ' Each remaining selected row is matched on FromDate, ToDate and trimmed
        ' Container_typedet. Example: rows (same dates, type A, 2 containers, 100), (same dates,
        ' type A, 1 container, 50) and (same dates, type B, 1 container, 80) end as slot 0 with 3
        ' containers and 150, and slot 1 with 1 container and 80, with i = 1.
        For iT As Integer = dr To SelectedDemRowCount - 1 'duyet so dong da chon trong luoi
            dr1 = frmDEMInBound.dgdDet.SelectedRows(iT).Index
            ' The scan also covers unused slots, whose FromDate is the default Date, so a grid
            ' date later than that default never matches them.
            For iTotalGrid As Integer = 0 To ThongTin.Length - 1
                'Kiem tra from date
                If CDate(frmDEMInBound.dgdDet.Item("FromDatedet", dr1).Value) = ThongTin(iTotalGrid).FromDate Then
                    'kiem tra todate
                    If CDate(frmDEMInBound.dgdDet.Item("ToDatedet", dr1).Value) = ThongTin(iTotalGrid).ToDate Then
                        'kiem tra loai cont
                        If frmDEMInBound.dgdDet.Item("Container_typedet", dr1).Value.ToString.Trim = ThongTin(iTotalGrid).Type Then
                            ' A row that matches an existing group adds its NumberOfContainerdet and
                            ' its own price, as a new group takes NumberOfContainerdet from the grid.
                            ' Seeding with 2 containers at 100 and then a matching row of 1 container
                            ' at 100 gives CountContainer 3 and Price 200.
                            ThongTin(iTotalGrid).CountContainer += CDbl(frmDEMInBound.dgdDet.Item("NumberOfContainerdet", dr1).Value)
                            ThongTin(iTotalGrid).Price = ThongTin(iTotalGrid).Price + CDbl(frmDEMInBound.dgdDet.Item("PriceDet", dr1).Value)
                            Found = True
                        End If
                    End If
                End If
            Next
            ' A row with no matching group opens the next slot i, so i ends as the index of the
            ' last group and the number of groups is i + 1.
            If Found = False Then 'Khong tim thay thi insert vao
                i = i + 1
                ThongTin(i).FromDate = frmDEMInBound.dgdDet.Item("FromDatedet", dr1).Value
                ThongTin(i).ToDate = frmDEMInBound.dgdDet.Item("ToDatedet", dr1).Value
                ThongTin(i).Type = frmDEMInBound.dgdDet.Item("Container_typedet", dr1).Value
                ThongTin(i).CountContainer = frmDEMInBound.dgdDet.Item("NumberOfContainerdet", dr1).Value
                ThongTin(i).DayNo = frmDEMInBound.dgdDet.Item("NumberOfdaydet", dr1).Value
                ThongTin(i).Price = frmDEMInBound.dgdDet.Item("Pricedet", dr1).Value
                ThongTin(i).Kind = frmDEMInBound.dgdDet.Item("Kind", dr1).Value
                ThongTin(i).Remarks = frmDEMInBound.dgdDet.Item("Remarks", dr1).Value

            Else
                Found = False
            End If

        Next
        Found = False
        ' Two rows per group plus one total row: i = 1 gives ReDim(4, 8), rows 0 to 4, with the
        ' groups in rows 0-1 and 2-3 and the total in row 4.
        ReDim ExcelArr(i * 2 + 2, 8)
        ExcelRow = 0
        ' Reset so that the loop below sums each merged group's Price exactly once.
        myTotal = 0
        ' Looked up once, so every txtvessel field gets the same vessel string.
        getVessel()
        '-----------------------
        For kk As Integer = 0 To i 'Hau toan bo du lieu len luoi
            ' Each group adds two text segments padded with runs of spaces, with the dates in VB's
            ' default Date-to-String form.
            strDemDet = strDemDet & "DEM & DET FROM     " & ThongTin(kk).FromDate & "      To     " & ThongTin(kk).ToDate & "     Tiền                                                  "
            strDemDet = strDemDet & ThongTin(kk).CountContainer & "     X     " & ThongTin(kk).Type & "          X          " & ThongTin(kk).DayNo & " Day(s)                    =" & ThongTin(kk).Price & "  USD                                            "
            myTotal += ThongTin(kk).Price
            'Day Vao Report
            stt1 = rptDoCument.ReportDefinition.ReportObjects("txtstt" & kk + 1)

            ' Group kk fills the report objects whose names end in kk + 1, such as txtstt1 for
            ' group 0.
            stt1.Text = kk + 1
            txtVessel1 = rptDoCument.ReportDefinition.ReportObjects("txtvessel" & kk + 1)

            txtVessel1.Text = vessel
            txtfromdate1 = rptDoCument.ReportDefinition.ReportObjects("txtfromdate" & kk + 1)
            txtfromdate1.Text = ThongTin(kk).FromDate.ToString()
            txttodate1 = rptDoCument.ReportDefinition.ReportObjects("txttodate" & kk + 1)
            txttodate1.Text = ThongTin(kk).ToDate.ToString()
            txtdays1 = rptDoCument.ReportDefinition.ReportObjects("txtdays" & kk + 1)
            txtdays1.Text = ThongTin(kk).DayNo.ToString()

            txtqtt1 = rptDoCument.ReportDefinition.ReportObjects("txtqtt" & kk + 1)
            txtqtt1.Text = ThongTin(kk).CountContainer.ToString()
            txttype1 = rptDoCument.ReportDefinition.ReportObjects("txttype" & kk + 1)
            txttype1.Text = ThongTin(kk).Type.ToString()
            txtkind1 = rptDoCument.ReportDefinition.ReportObjects("txtkind" & kk + 1)
            txtkind1.Text = ThongTin(kk).Kind.ToString()

            txtamount1 = rptDoCument.ReportDefinition.ReportObjects("txtamount" & kk + 1)
            txtamount1.Text = ThongTin(kk).Price.ToString()
            Dim txttotal As TextObject
            txttotal = rptDoCument.ReportDefinition.ReportObjects("totaldemdet")
            ' Rewritten on every pass with the running total, so the last pass leaves the sum of
            ' all groups; for the example groups above it reads 150 and then 230.
            txttotal.Text = "Total : " & myTotal.ToString & " (USD)" 'Total Text

            ' The first row of a group holds the label and the two dates in columns 1 to 6, with
            ' column 0 left empty. The next row holds count, type, days and price in columns 0 to
            ' 7.
            ExcelArr(ExcelRow, 1) = "PHÍ LƯU CONT TỪ "
            ExcelArr(ExcelRow, 2) = ""
            ExcelArr(ExcelRow, 3) = ""
            ExcelArr(ExcelRow, 4) = ThongTin(kk).FromDate
            ExcelArr(ExcelRow, 5) = " ĐẾN "
            ExcelArr(ExcelRow, 6) = ThongTin(kk).ToDate
            ExcelArr(ExcelRow, 7) = ""
            ExcelArr(ExcelRow + 1, 0) = ThongTin(kk).CountContainer
            ExcelArr(ExcelRow + 1, 1) = "X"
            ExcelArr(ExcelRow + 1, 2) = ThongTin(kk).Type
            ExcelArr(ExcelRow + 1, 3) = "X"
            ExcelArr(ExcelRow + 1, 4) = ThongTin(kk).DayNo
            ExcelArr(ExcelRow + 1, 5) = "DAY(S)"
            ExcelArr(ExcelRow + 1, 6) = " = "
            ExcelArr(ExcelRow + 1, 7) = ThongTin(kk).Price & " USD"
            ExcelRow += 2
        Next
        ' After the loop, ExcelRow is 2 * (i + 1), the last row the ReDim made room for.
        ExcelArr(ExcelRow, 6) = " TOTAL "
        ExcelArr(ExcelRow, 7) = myTotal & "  USD"
        '----------------------------------
        CrystalReportViewer1.ReportSource = rptDoCument
        ' PageMargins is held as Object, so the margin properties are set late-bound, and the
        ' modified margins are then passed back through ApplyPageMargins.
        Dim pageMagins As Object = rptDoCument.PrintOptions.PageMargins
        pageMagins.topMargin = gTopM
        pageMagins.bottomMargin = gBottomM
        pageMagins.leftMargin = gLeftM
        pageMagins.rightMargin = gRightM
        rptDoCument.PrintOptions.ApplyPageMargins(pageMagins)
        ' Orientation follows the portrait menu item on frmMain; when it is not checked, the
        ' report prints landscape.
        If frmMain.mnuReportOrientationPortrait.Checked = True Then
            rptDoCument.PrintOptions.PaperOrientation = PaperOrientation.Portrait
        Else
            rptDoCument.PrintOptions.PaperOrientation = PaperOrientation.Landscape
        End If
        rptDoCument.Refresh()
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.Show()
        Exit Sub
Err_Handler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub
End Class

' Builds and shows an export cargo manifest for one bill of lading in a Crystal Reports viewer. On
' load, the form runs parameterized SQL queries into its public DataTable fields, each keyed by
' the global bill id gBillOfLadingRpt, and then copies their values into named text objects of a
' report file loaded from the startup folder. The MakeQuery functions only return SQL text; the
' Query methods open a connection, fill a table and replace the matching field, so every query
' must run before the form-load code reads its table. More than 19 cargo rows, more than 15
' charges, or a second or third notify party move the overflow data into an attachment section of
' the report instead of the fixed page slots.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Data
Public Class frmRptExportCargoManiFest
    ''' <summary>
    ''' Each table field points at the first table of its paired DataSet once the matching Query
    ''' method has run. The DataSets live as long as the form and Fill adds rows to a table that
    ''' already exists, so the Query methods clear the old table before filling it again.
    ''' </summary>
    Public oTableBillOfLading As DataTable
    Public dsBillOfLading As New DataSet
    Public oTableCargoInfo As DataTable
    Public dsCargoInfo As New DataSet
    Public oTableCustomerInfo As DataTable
    Public dsCustomerInfo As New DataSet
    Public oTableCargoMarks As DataTable
    Public dsCargoMarks As New DataSet
    Public oTableCargoDescription As DataTable
    Public dsCargoDescription As New DataSet
    ''' <summary>
    ''' Created by the form-load code, then filled by QueryCharge with the freight charges followed
    ''' by the price-bill charges, in that order.
    ''' </summary>
    Public oTableFreightCharge As DataTable
    Public dsFreightCharge As New DataSet
    ''' <summary>
    ''' Filled by QueryUnit with one row per container size type and the count of cargo rows of that
    ''' type.
    ''' </summary>
    Public oTableUnit As DataTable
    Public oTablePrice As DataTable
    ''' <summary>
    ''' Select list for MakeQueryFreightCharge. The aliases Item, ContainerType and UnitPrice,
    ''' together with BL_ID, PAYABLE_AT_ID, PREPAID_COLLECT and POP, are the columns the charge
    ''' placement in the form-load code reads by name.
    ''' </summary>
    Private Const strFreightCharge As String = "Select DISTINCT BL_ID,Charge.Charge_Code as Item,FREIGHT_CHARGE_Master.CURRENCY as CURRENCY,PAYABLE_AT_ID, FREIGHT_CHARGE_Master.Container_Type as ContainerType,Quantity, FREIGHT_CHARGE_Master.PREPAID_COLLECT,POP, FREIGHT_CHARGE_Master.AMOUNT as UnitPrice  "
    ''' <summary>
    ''' Select list for MakeQueryCustomerInfo. The remarks of shipper, consignee and notify are
    ''' aliased sr, cr and nr, and each prints as the sixth line of its party's block.
    ''' </summary>
    Private Const strCustomerInfo As String = "Select Shipper.Shipper_1, Shipper.Shipper_2 , Shipper.Shipper_3,Shipper.Shipper_4,Shipper.Shipper_5 , Shipper.Shipper_6 ,shipper.remarks as sr, Consignee.Consignee_1, Consignee.Consignee_2 , Consignee.Consignee_3,Consignee.Consignee_4,Consignee.Consignee_5 , Consignee.Consignee_6 ,consignee.remarks as cr, Notify.Notify_1 , Notify.Notify_2, Notify.Notify_3,Notify.Notify_4,Notify.Notify_5, Notify.Notify_6 , notify.remarks as nr "
    ''' <summary>
    ''' Select list for MakeQueryBillOfLading. BillOfLadingId and PORT_OF_LOADING_ID serve
    ''' FindBillLoadingPort, and the aliases Port_From, Port_To, SailingDate, Clause and FClause are
    ''' the names the form-load code reads.
    ''' </summary>
    Private Const strBillOfLadingSelect As String = "SELECT BillOfLading.BL_Id as BillOfLadingId,BillOfLading.BL_NO , Vessel.Vessel As Pre_Vessel,SailingSchedule.VoyNo as Pre_VoyNo, Billoflading.ServiceContract As ServiceContract, billoflading.load_date as SailingDate,PLACE_OF_RECEIPT_NAME, BL_CY_CFS_ITEM As Clause,PLACE_OF_RECEIPT_CODE,PLACE_OF_RECEIPT_CODE,Port_Of_Discharge_CODE,Place_Of_Delivery_CODE,PLACE_OF_DESTINATION_CODE,PORT_OF_LOADING_ID,Port_Of_Loading_Code,Port_Of_Loading_Name,PLACE_OF_DESTINATION_NAME, Port_Of_Discharge_Name, Place_Of_Delivery_Name, PLACE_OF_DESTINATION_NAME, DESCRIPTIONFORSHIPPER, REVENUETON, ToTalContainer,PreightCharges,EXCHANGE_RATE, BL_TYPE, PrepaidAt,PREPAID_OR_COLLECT As FClause, SCAC_CODE,CANVASSERCODE, PAYABLE_AT, TRANSFER_PORT1,TRANSFER_PORT2,TRANSFER_PORT3,TRANSFER_PORT4,PLACE_OF_BL_ISSUE_NAME,Port_Of_Loading_Code as Port_From,PLACE_OF_DESTINATION_CODE as Port_To,DATE_OF_ISSUE, TOTALPREPAID_IN, NO_OF_ORIGINAL_BL, NO_OF_COPY_BL "
    ''' <summary>
    ''' Select list for MakeQueryCargo. The form-load code reads CONTAINER_NO, SealNo,
    ''' CTN_SIZE_TYPE, Amount, Kind, Gross, UNIT_GROSS, CARGO_RECEVING_DATE, Note,
    ''' CTN_CARGO_MEASUREMENT, Vent and TEMPERATURE_SETTING by these names.
    ''' </summary>
    Private Const strCargo As String = "Select Container.CONTAINER_NO,Seal.SealNo,Container.CTN_SIZE_TYPE,Amount,Kind,Cargo.Vent,CARGO_GROSS_WEIGHT,UNIT_GROSS,Gross,CARGO_RECEVING_DATE,Note,CTN_CARGO_MEASUREMENT, ReeferDegree,TEMPERATURE_SETTING "

#Region "HAM QUERY"


    Private Function MakeQueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler

        Dim SQLstr As String

        SQLstr = strBillOfLadingSelect
        SQLstr &= " FROM (((BillOfLading left join ContainerOutboundNotify on BillOfLading.ContainerOutboundNotifyid=ContainerOutboundNotify.ContainerOutboundNotifyid )"
        SQLstr &= "left join SailingSchedule on ContainerOutBoundNotify.SailingScheduleID=SailingSchedule.SailingScheduleID ) "
        SQLstr &= " left join Vessel on Vessel.Vessel_ID=SailingSchedule.Vessel_Id) "
        SQLstr &= "WHERE (BillOfLading.BL_ID = @BL_ID) "
        SQLstr &= "And ("
        SQLstr &= "BillOfLading.Continued = 1 "
        SQLstr &= ") "

        ' A non-empty argCriteria is appended after the closing parenthesis of the WHERE clause,
        ' so it must bring its own operator. For example, " And BL_NO='X'" yields the base query
        ' followed directly by that text.
        If IsNothing(argCriteria) = False And argCriteria <> "" Then
            Return MakeQueryBillOfLading("", 1) & argCriteria
        Else
            Return SQLstr
        End If

' On an error, the text from msgErr is shown in a message box and whatever SQL was built up to
' that point is returned.
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return SQLstr
    End Function
    ''' <summary>
    ''' Returns the SQL for the container lines of the bill: each Continued cargo row with its
    ''' container number, size type and seal. Left joins keep a cargo row that has no container or
    ''' seal, with those columns empty. Ordering by container size type fixes the order in which the
    ''' form-load code fills the numbered container slots and numbers the attachment list. Any
    ''' argCriteria is appended after the ORDER BY clause.
    ''' </summary>
    Private Function MakeQueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler

        Dim SQLstr As String

        SQLstr = strCargo
        SQLstr &= " FROM ((Cargo left join Container on Cargo.CTN_ID=Container.CTN_ID )"
        SQLstr &= "left join Seal on Cargo.Seal_ID=Seal.Seal_ID ) "
        SQLstr &= "WHERE (Cargo.BL_ID = @BL_ID) "
        SQLstr &= "And ("
        SQLstr &= "Cargo.Continued = 1 "
        SQLstr &= ") Order By Container.CTN_SIZE_TYPE"
        If IsNothing(argCriteria) = False And argCriteria <> "" Then
            Return MakeQueryCargo("", 1) & argCriteria
        Else
            Return SQLstr
        End If

ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return SQLstr
    End Function

    ''' <summary>
    ''' Returns the SQL for the freight charges of the bill, with the charge code taken from Charge
    ''' as Item. DISTINCT drops rows that match in every selected column, so two identical charge
    ''' lines on one bill appear once. argCriteria is appended directly after the WHERE clause.
    ''' </summary>
    Private Function MakeQueryFreightCharge(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler

        Dim SQLstr As String

        SQLstr = strFreightCharge
        SQLstr &= " FROM (FREIGHT_CHARGE_Master left join Charge on Charge.Charge_ID=FREIGHT_CHARGE_Master.Charge_ID) "
        SQLstr &= "WHERE (FREIGHT_CHARGE_Master.BL_ID = @BL_ID) "
        SQLstr &= "And ("
        SQLstr &= "FREIGHT_CHARGE_Master.Continued = 1 "
        SQLstr &= ") "


        If IsNothing(argCriteria) = False And argCriteria <> "" Then
            Return SQLstr & argCriteria
        Else
            Return SQLstr
        End If

ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return SQLstr
    End Function

    ''' <summary>
    ''' Returns the SQL for the shipper, consignee and notify blocks of the bill, each party joined
    ''' to BillOfLading by its own id. Left joins keep the row when a party is missing; that party's
    ''' columns then come back as DBNull and print as empty text after ToString.
    ''' </summary>
    Private Function MakeQueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler

        Dim SQLstr As String
        SQLstr = strCustomerInfo
        SQLstr &= " FROM (((BillOfLading LEFT JOIN Shipper On BillOfLading.Shipper_ID=Shipper.Shipper_ID) "
        SQLstr &= " LEFT JOIN Consignee On Consignee.Consignee_ID=BillOfLading.Consignee_ID) "
        SQLstr &= " LEFT JOIN Notify On Notify.Notify_ID=BillOfLading.Notify_ID) "
        SQLstr &= "WHERE "
        SQLstr &= "BillOfLading.BL_ID= @BL_ID And BillOfLading.Continued=1"
        Return SQLstr

ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return SQLstr
    End Function
#End Region
#Region " QUERY METHODS "

    'Bill Of Lading Info
    Sub QueryCargoMarks(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        ' Loads the shipping-marks text of the bill into dsCargoMarks and points oTableCargoMarks
        ' at its first table. The old table is cleared first; without this, a second call would
        ' list the marks twice. On failure, the connection is closed and the message is shown. On
        ' a first call the field then stays Nothing, and the form-load code fails when it reads
        ' it.
        On Error GoTo ErrorHandler
        Dim DB As New SqlConnection(strconnDG)
        Dim ds As New DataSet
        Dim sSQL As String
        sSQL = "Select MARKS from CARGO_MARKS Where BL_ID=@BL_ID"
        Dim cm As New SqlCommand(sSQL, DB)
        cm.Parameters.AddWithValue("@BL_ID", gBillOfLadingRpt & "")
        Dim da As New SqlDataAdapter(cm)
        Me.Cursor = Cursors.WaitCursor
        DB.Open()
        If Not IsNothing(oTableCargoMarks) Then
            oTableCargoMarks.Clear()
        End If
        da.Fill(dsCargoMarks, "CargoMarks")
        DB.Close()
        oTableCargoMarks = dsCargoMarks.Tables(0)
        Me.Cursor = Cursors.Default

        Exit Sub
ErrorHandler:
        If Not IsNothing(DB) Then DB.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Counts the Continued cargo rows of the bill per container size type, giving one row per type
    ''' with the columns type and Num. For example, three rows of type A and one of type B give (A,
    ''' 3) and (B, 1). A new local DataSet is filled on each call, so oTableUnit is replaced rather
    ''' than added to.
    ''' </summary>
    Sub QueryUnit(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler
        Dim DB As New SqlConnection(strconnDG)
        Dim ds As New DataSet
        Dim sSQL As String
        sSQL = "select CTN_SIZE_TYPE as type,Count(CTN_SIZE_TYPE) as Num from (container LEFT JOIN Cargo on Cargo.CTN_ID=Container.CTN_ID) where Cargo.BL_ID=@BL_ID And Cargo.Continued=1 Group by CTN_SIZE_TYPE"
        Dim cm As New SqlCommand(sSQL, DB)
        cm.Parameters.AddWithValue("@BL_ID", gBillOfLadingRpt & "")
        Dim da As New SqlDataAdapter(cm)
        Me.Cursor = Cursors.WaitCursor
        DB.Open()
        If Not IsNothing(oTableUnit) Then
            oTableUnit.Clear()
        End If
        da.Fill(ds, "CargoMarks")
        DB.Close()
        oTableUnit = ds.Tables(0)
        Me.Cursor = Cursors.Default

        Exit Sub
ErrorHandler:
        If Not IsNothing(DB) Then DB.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Loads the description rows of the bill into dsCargoDescription, clearing the earlier table
    ''' for the same reason as QueryCargoMarks. This query does not filter on Continued. The
    ''' form-load code uses only the Description of the first row.
    ''' </summary>
    Sub QueryCargoDescription(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler
        Dim DB As New SqlConnection(strconnDG)
        Dim ds As New DataSet
        Dim sSQL As String
        sSQL = "Select Description from CARGO_DESCRIPTION Where BL_ID=@BL_ID "
        Dim cm As New SqlCommand(sSQL, DB)
        cm.Parameters.AddWithValue("@BL_ID", gBillOfLadingRpt & "")
        Dim da As New SqlDataAdapter(cm)
        Me.Cursor = Cursors.WaitCursor
        DB.Open()
        If Not IsNothing(oTableCargoDescription) Then
            oTableCargoDescription.Clear()
        End If
        da.Fill(dsCargoDescription, "CargoDesc")
        DB.Close()
        oTableCargoDescription = dsCargoDescription.Tables(0)
        Me.Cursor = Cursors.Default

        Exit Sub
ErrorHandler:
        If Not IsNothing(DB) Then DB.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    'Charges
    Sub QueryPriceBill(ByRef oTable As DataTable)
        ' Appends the price-bill charges of the bill to the table it is given, without clearing
        ' it. QueryCharge calls it right after loading the freight charges, so both sets end up in
        ' one list with the freight charges first. Constant columns fit the rows to the charge
        ' layout: ContainerType is the text B/L and POP is empty. BL_ID and PAYABLE_AT_ID are not
        ' selected, so those cells stay DBNull in the appended rows.
        On Error GoTo errorHandler
        Dim DB As New SqlConnection(strconnDG)
        Dim ds As New DataSet
        Dim sSQL As String
        sSQL = "Select Charge_Code as Item, Currency,ContainerType='B/L',Quantity,UnitPrice,Prepaid_collect,POP='' from (PRICEBILLMASTER LEFT JOIN CHARGE On PRICEBILLMASTER.CHARGE_ID=CHARGE.CHARGE_ID)"
        sSQL &= " Where PRICEBILLMASTER.BL_ID=@BL_ID And PRICEBILLMASTER.Continued=1"
        Dim cm As New SqlCommand(sSQL, DB)
        cm.Parameters.AddWithValue("@BL_ID", gBillOfLadingRpt & "")
        Dim da As New SqlDataAdapter(cm)
        Me.Cursor = Cursors.WaitCursor
        DB.Open()
        da.Fill(oTable)
        DB.Close()
        Me.Cursor = Cursors.Default
        Exit Sub
errorHandler:
        If Not IsNothing(DB) Then DB.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Fills the caller's table with the freight charges of the bill and then appends the
    ''' price-bill charges through QueryPriceBill. The table must already exist, which is why the
    ''' form-load code creates oTableFreightCharge before the call. The Clear keeps repeated calls
    ''' from doubling the rows.
    ''' </summary>
    Private Sub QueryCharge(ByRef oTable As DataTable, Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler

        Dim DB As New SqlConnection(strconnDG)
        Dim ds As New DataSet
        Dim sSQL As String

        If IsNothing(argCriteria) Then
            sSQL = MakeQueryFreightCharge("", 1)
        Else
            sSQL = MakeQueryFreightCharge(argCriteria, index)
        End If


        Dim cm As New SqlCommand(sSQL, DB)
        cm.Parameters.AddWithValue("@BL_ID", gBillOfLadingRpt & "")
        Dim da As New SqlDataAdapter(cm)
        Me.Cursor = Cursors.WaitCursor
        DB.Open()
        If Not IsNothing(oTable) Then
            oTable.Clear()
        End If
        da.Fill(oTable)
        DB.Close()
        QueryPriceBill(oTable)
        Me.Cursor = Cursors.Default
        Exit Sub

ErrorHandler:
        If Not IsNothing(DB) Then DB.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Loads the container lines into dsCargoInfo and points oTableCargoInfo at them. The row order
    ''' set by MakeQueryCargo decides both the slot suffixes (Container1, Seal1 and so on) and the
    ''' numbering in the attachment list. The table is cleared before Fill because dsCargoInfo keeps
    ''' it between calls.
    ''' </summary>
    Private Sub QueryCargo(Optional ByVal argCriteria As String = "", _
                                Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler

        Dim DB As New SqlConnection(strconnDG)
        Dim ds As New DataSet
        Dim sSQL As String

        ' IsNothing only catches an explicit Nothing. The default "" takes the Else branch, which
        ' builds the same base SQL.
        If IsNothing(argCriteria) Then
            sSQL = MakeQueryCargo("", 1)
        Else
            sSQL = MakeQueryCargo(argCriteria, index)
        End If


        Dim cm As New SqlCommand(sSQL, DB)
        cm.Parameters.AddWithValue("@BL_ID", gBillOfLadingRpt & "")
        Dim da As New SqlDataAdapter(cm)
        Me.Cursor = Cursors.WaitCursor
        DB.Open()
        If Not IsNothing(oTableCargoInfo) Then
            oTableCargoInfo.Clear()
        End If
        da.Fill(dsCargoInfo, "BillOfLadingList")
        DB.Close()
        oTableCargoInfo = dsCargoInfo.Tables(0)
        Me.Cursor = Cursors.Default
        Exit Sub

ErrorHandler:
        If Not IsNothing(DB) Then DB.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Loads the header row of the bill into dsBillOfLading. This is the table FindBillLoadingPort
    ''' searches and the form-load code reads at row 0. It applies the same BL_ID and Continued
    ''' filters to BillOfLading as the customer query, so when the customer query returns a row, a
    ''' header row exists too.
    ''' </summary>
    Private Sub QueryBillOfLading(Optional ByVal argCriteria As String = "", _
                                Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler

        Dim DB As New SqlConnection(strconnDG)
        Dim ds As New DataSet
        Dim sSQL As String

        If IsNothing(argCriteria) Then
            sSQL = MakeQueryBillOfLading("", 1)
        Else
            sSQL = MakeQueryBillOfLading(argCriteria, index)
        End If


        Dim cm As New SqlCommand(sSQL, DB)
        cm.Parameters.AddWithValue("@BL_ID", gBillOfLadingRpt & "")
        Dim da As New SqlDataAdapter(cm)
        Me.Cursor = Cursors.WaitCursor
        DB.Open()
        If Not IsNothing(oTableBillOfLading) Then
            oTableBillOfLading.Clear()
        End If
        da.Fill(dsBillOfLading, "BillOfLadingList")
        DB.Close()
        oTableBillOfLading = dsBillOfLading.Tables(0)
        Me.Cursor = Cursors.Default
        Exit Sub

ErrorHandler:
        If Not IsNothing(DB) Then DB.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    'Customer Info
    Private Sub QueryCustomerInfo(Optional ByVal argCriteria As String = "", _
            Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        ' Loads the party blocks into dsCustomerInfo. The form-load code writes the whole header
        ' section only when this table has a row, so an empty result leaves every header field at
        ' its designed text.
        On Error GoTo ErrorHandler

        Dim DB As New SqlConnection(strconnDG)
        Dim ds As New DataSet
        Dim sSQL As String

        If IsNothing(argCriteria) Then
            sSQL = MakeQueryCustomerInfo("", 1)
        Else
            sSQL = MakeQueryCustomerInfo(argCriteria, index)
        End If


        Dim cm As New SqlCommand(sSQL, DB)
        cm.Parameters.AddWithValue("@BL_ID", gBillOfLadingRpt & "")
        Dim da As New SqlDataAdapter(cm)
        Me.Cursor = Cursors.WaitCursor
        DB.Open()
        If Not IsNothing(oTableCustomerInfo) Then
            oTableCustomerInfo.Clear()
        End If
        da.Fill(dsCustomerInfo, "BillOfLadingList")
        DB.Close()
        oTableCustomerInfo = dsCustomerInfo.Tables(0)
        Me.Cursor = Cursors.Default
        Exit Sub

ErrorHandler:
        If Not IsNothing(DB) Then DB.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
#End Region
#Region " NOTIFY METHODs "
    ''' <summary>
    ''' Reads at most one notify party for the bill into dt, which must already exist. The party is
    ''' joined through the BillOfLading column named by NotifyID, which is inserted into the SQL
    ''' text as a column name; the form-load code passes Notify2_ID and Notify3_ID. When no party
    ''' row qualifies, dt stays empty, and that is how the form-load code decides whether to print
    ''' the block. The Finally block closes and disposes the connection, command and adapter whether
    ''' or not Fill fails.
    ''' </summary>
    Sub QueryNotify(ByRef dt As DataTable, ByVal NotifyID As String)
        Dim sSQL As String
        sSQL = " Select top 1 Notify.Notify_1 ,Notify.Notify_2, Notify.Notify_3,Notify.Notify_4,Notify.Notify_5,Notify.Notify_6,remarks "
        sSQL &= " From (BillOfLading LEFT JOIN Notify On BillOfLading." & NotifyID & "=Notify.Notify_ID) "
        sSQL &= " Where BillofLading.Continued=1 And BL_ID=@BL_ID And Notify.Notify_ID<>'{00000000-0000-0000-0000-000000000000}'"
        Dim DB As New SqlClient.SqlConnection(strconnDG)
        Dim cm As New SqlClient.SqlCommand(sSQL, DB)
        cm.Parameters.AddWithValue("@BL_ID", gBillOfLadingRpt & "")
        Dim da As New SqlClient.SqlDataAdapter(cm)

        Try
            ' Existing rows are removed first, so a reused table holds only this bill's party.
            If dt.Rows.Count > 0 Then dt.Rows.Clear()
            da.Fill(dt)
        Catch ex As Exception
            General.DisplayMessage(True, Err.Description, "", 48)
        Finally
            DB.Close()
            DB.Dispose()
            cm.Dispose()
            da.Dispose()
            DB = Nothing
            cm = Nothing
            da = Nothing
        End Try
    End Sub

#End Region
#Region "HAM ADD FINDLOADING"
    ''' <summary>
    ''' Returns the PORT_OF_LOADING_ID of the first header row whose BillOfLadingId text equals
    ''' BL_ID, or "" when no row matches. QueryBillOfLading must have run first. The charge
    ''' placement compares this value with a charge's PAYABLE_AT_ID. For a price-bill row, BL_ID is
    ''' DBNull and its ToString is "", so only a header row whose id text is also empty would match.
    ''' If the table is Nothing, the error is shown and the function returns Nothing.
    ''' </summary>
    Function FindBillLoadingPort(ByVal BL_ID As String) As String
        Try
            Dim i As Integer
            For i = 0 To oTableBillOfLading.Rows.Count - 1
                If oTableBillOfLading.Rows(i).Item("BillOfLadingId").ToString = BL_ID Then
                    FindBillLoadingPort = oTableBillOfLading.Rows(i).Item("PORT_OF_LOADING_ID").ToString
                    Exit Function
                End If
            Next
            FindBillLoadingPort = ""
        Catch ex As Exception
            General.DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Loads the report file, runs every query, copies header, cargo and charge values into the
    ''' report's text objects by name, and shows the result in CrystalReportViewer1 in landscape
    ''' with the global margins. Every ReportObjects name used here must exist in the .rpt file. A
    ''' missing name raises an error, the handler at the end shows it, and the viewer is never
    ''' shown.
    ''' </summary>
    Private Sub frmRptExportCargoManiFest_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo errorHandler

        Dim crReportDocument As New ReportDocument

        Dim ReportFileName As String = "ReportHX-ExportCargo"

        ' The report is looked up next to the executable. When it is absent, the user sees the
        ' path in a message and the form stays without a report.
        Dim sReportPath As String = Application.StartupPath & "\" & ReportFileName & ".rpt"
        If System.IO.File.Exists(sReportPath) = False Then
            General.DisplayMessage(True, "Không có file Report:" & vbCrLf & sReportPath, "", 48)
            Exit Sub
        Else
            crReportDocument.Load(sReportPath)
        End If

        ' All queries run before any field is written, because later steps read several tables
        ' together; for example, charge placement calls FindBillLoadingPort on the header table.
        ' The charge table has to exist before QueryCharge fills it.
        oTableFreightCharge = New DataTable
        QueryCustomerInfo()
        QueryBillOfLading()
        QueryCargo()
        QueryCharge(oTableFreightCharge)
        QueryCargoMarks()
        QueryUnit()
        QueryCargoDescription()

        ' The header section is written only when the customer query found the bill, and then
        ' every read uses row 0. Each party's sixth line shows its remarks column (sr, cr or nr),
        ' not a sixth address column.
        If oTableCustomerInfo.Rows.Count > 0 Then
            Dim Shipper_1 As TextObject
            Dim Shipper_2 As TextObject
            Dim Shipper_3 As TextObject
            Dim Shipper_4 As TextObject
            Dim Shipper_5 As TextObject
            Dim Shipper_6 As TextObject
            Dim Consignee_1 As TextObject
            Dim Consignee_2 As TextObject
            Dim Consignee_3 As TextObject
            Dim Consignee_4 As TextObject
            Dim Consignee_5 As TextObject
            Dim Consignee_6 As TextObject

            Shipper_1 = crReportDocument.ReportDefinition.ReportObjects("Shipper_1")
            Shipper_1.Text = oTableCustomerInfo.Rows(0)("Shipper_1").ToString
            Shipper_2 = crReportDocument.ReportDefinition.ReportObjects("Shipper_2")
            Shipper_2.Text = oTableCustomerInfo.Rows(0)("Shipper_2").ToString
            Shipper_3 = crReportDocument.ReportDefinition.ReportObjects("Shipper_3")
            Shipper_3.Text = oTableCustomerInfo.Rows(0)("Shipper_3").ToString
            Shipper_4 = crReportDocument.ReportDefinition.ReportObjects("Shipper_4")
            Shipper_4.Text = oTableCustomerInfo.Rows(0)("Shipper_4").ToString
            Shipper_5 = crReportDocument.ReportDefinition.ReportObjects("Shipper_5")
            Shipper_5.Text = oTableCustomerInfo.Rows(0)("Shipper_5").ToString
            Shipper_6 = crReportDocument.ReportDefinition.ReportObjects("Shipper_6")
            Shipper_6.Text = oTableCustomerInfo.Rows(0)("sr").ToString
            Consignee_1 = crReportDocument.ReportDefinition.ReportObjects("Consignee_1")
            Consignee_1.Text = oTableCustomerInfo.Rows(0)("Consignee_1").ToString
            Consignee_2 = crReportDocument.ReportDefinition.ReportObjects("Consignee_2")
            Consignee_2.Text = oTableCustomerInfo.Rows(0)("Consignee_2").ToString
            Consignee_3 = crReportDocument.ReportDefinition.ReportObjects("Consignee_3")
            Consignee_3.Text = oTableCustomerInfo.Rows(0)("Consignee_3").ToString
            Consignee_4 = crReportDocument.ReportDefinition.ReportObjects("Consignee_4")
            Consignee_4.Text = oTableCustomerInfo.Rows(0)("Consignee_4").ToString
            Consignee_5 = crReportDocument.ReportDefinition.ReportObjects("Consignee_5")
            Consignee_5.Text = oTableCustomerInfo.Rows(0)("Consignee_5").ToString
            Consignee_6 = crReportDocument.ReportDefinition.ReportObjects("Consignee_6")
            Consignee_6.Text = oTableCustomerInfo.Rows(0)("cr").ToString

            Dim Notify_1 As TextObject
            Dim Notify_2 As TextObject
            Dim Notify_3 As TextObject
            Dim Notify_4 As TextObject
            Dim Notify_5 As TextObject
            Dim Notify_6 As TextObject

            Notify_1 = crReportDocument.ReportDefinition.ReportObjects("Notify_1")
            Notify_1.Text = oTableCustomerInfo.Rows(0)("Notify_1").ToString
            Notify_2 = crReportDocument.ReportDefinition.ReportObjects("Notify_2")
            Notify_2.Text = oTableCustomerInfo.Rows(0)("Notify_2").ToString
            Notify_3 = crReportDocument.ReportDefinition.ReportObjects("Notify_3")
            Notify_3.Text = oTableCustomerInfo.Rows(0)("Notify_3").ToString
            Notify_4 = crReportDocument.ReportDefinition.ReportObjects("Notify_4")
            Notify_4.Text = oTableCustomerInfo.Rows(0)("Notify_4").ToString
            Notify_5 = crReportDocument.ReportDefinition.ReportObjects("Notify_5")
            Notify_5.Text = oTableCustomerInfo.Rows(0)("Notify_5").ToString
            Notify_6 = crReportDocument.ReportDefinition.ReportObjects("Notify_6")
            Notify_6.Text = oTableCustomerInfo.Rows(0)("nr").ToString

            Dim ServiceContract As TextObject
            ServiceContract = crReportDocument.ReportDefinition.ReportObjects("ServiceContract")
            ServiceContract.Text = oTableBillOfLading.Rows(0)("ServiceContract").ToString

            Dim SailingDate As TextObject
            SailingDate = crReportDocument.ReportDefinition.ReportObjects("SailingDate")
            ' An empty load_date leaves the field's designed text unchanged instead of failing in
            ' FormatDateTime.
            If oTableBillOfLading.Rows(0)("SailingDate").ToString <> "" Then
                ' The value is converted back from its text, so the short date follows the
                ' machine's regional settings.
                SailingDate.Text = FormatDateTime(oTableBillOfLading.Rows(0)("SailingDate").ToString, DateFormat.ShortDate)
            End If

            Dim Clause As TextObject
            Clause = crReportDocument.ReportDefinition.ReportObjects("Clause")
            Clause.Text = oTableBillOfLading.Rows(0)("Clause").ToString

            Dim BLTYPE As TextObject
            BLTYPE = crReportDocument.ReportDefinition.ReportObjects("BLTYPE")
            BLTYPE.Text = oTableBillOfLading.Rows(0)("BL_TYPE").ToString

            Dim SCAC As TextObject
            SCAC = crReportDocument.ReportDefinition.ReportObjects("SCACCode")
            SCAC.Text = oTableBillOfLading.Rows(0)("SCAC_CODE").ToString

            Dim F_CLAUSE As TextObject
            F_CLAUSE = crReportDocument.ReportDefinition.ReportObjects("FClause")
            F_CLAUSE.Text = oTableBillOfLading.Rows(0)("FClause").ToString


            Dim CANVASSERCODE As TextObject
            CANVASSERCODE = crReportDocument.ReportDefinition.ReportObjects("CANVASSERCODE")
            CANVASSERCODE.Text = oTableBillOfLading.Rows(0)("CANVASSERCODE").ToString

            ' REFDegree and Vent take values from the cargo rows in order. Each non-empty value
            ' overwrites the previous one, and the loop stops as soon as both have been seen.
            ' Example: row 0 has temperature 5 and no vent, and row 1 has temperature -18 and vent
            ' 30. REFDegree ends as -18, Vent as 30, and row 2 is never read. A column that is
            ' empty in every row leaves its field at the designed text.
            If oTableCargoInfo.Rows.Count > 0 Then
                Dim REFDegree As TextObject
                Dim Vent As TextObject
                Dim flg_REFDegree As Boolean
                Dim flg_Vent As Boolean

                flg_REFDegree = False
                flg_Vent = False
                Dim i As Integer
                For i = 0 To oTableCargoInfo.Rows.Count - 1
                    If oTableCargoInfo.Rows(i)("TEMPERATURE_SETTING").ToString() <> "" Then
                        REFDegree = crReportDocument.ReportDefinition.ReportObjects("REFDegree")
                        REFDegree.Text = oTableCargoInfo.Rows(i)("TEMPERATURE_SETTING").ToString()
                        flg_REFDegree = True
                    End If
                    If oTableCargoInfo.Rows(i)("Vent").ToString() <> "" Then
                        Vent = crReportDocument.ReportDefinition.ReportObjects("Vent")
                        Vent.Text = oTableCargoInfo.Rows(i)("Vent").ToString()
                        flg_Vent = True
                    End If
                    If flg_REFDegree And flg_Vent Then
                        Exit For
                    End If
                Next
            End If

            Dim PortFrom As TextObject
            PortFrom = crReportDocument.ReportDefinition.ReportObjects("PortFrom")
            PortFrom.Text = oTableBillOfLading.Rows(0)("Port_From").ToString

            Dim PortTo As TextObject
            PortTo = crReportDocument.ReportDefinition.ReportObjects("PortTo")
            PortTo.Text = oTableBillOfLading.Rows(0)("Port_To").ToString

            Dim BillNo As TextObject
            BillNo = crReportDocument.ReportDefinition.ReportObjects("BL_NO")
            BillNo.Text = oTableBillOfLading.Rows(0)("BL_NO")
            Dim VesselVoy As TextObject
            VesselVoy = crReportDocument.ReportDefinition.ReportObjects("Vessel_VoyNo")
            ' Vessel and voyage are joined by a spaced dash. Without a sailing schedule both sides
            ' are empty and only the dash prints.
            VesselVoy.Text = oTableBillOfLading.Rows(0)("Pre_Vessel").ToString & "  -  " & oTableBillOfLading.Rows(0)("Pre_VoyNo").ToString

            Dim POR As TextObject
            POR = crReportDocument.ReportDefinition.ReportObjects("POR")
            ' Each location field prints the name, a spaced dash and the code; a name N with code
            ' C prints "N  -  C".
            POR.Text = oTableBillOfLading.Rows(0)("PLACE_OF_RECEIPT_NAME").ToString
            POR.Text += "  -  " & oTableBillOfLading.Rows(0)("PLACE_OF_RECEIPT_CODE").ToString

            Dim POL As TextObject
            POL = crReportDocument.ReportDefinition.ReportObjects("POL")
            POL.Text = oTableBillOfLading.Rows(0)("Port_Of_Loading_Name").ToString
            POL.Text += "  -  " & oTableBillOfLading.Rows(0)("Port_Of_Loading_Code").ToString

            Dim POD As TextObject
            POD = crReportDocument.ReportDefinition.ReportObjects("POD")
            POD.Text = oTableBillOfLading.Rows(0)("Port_Of_Discharge_Name").ToString
            POD.Text += "  -  " & oTableBillOfLading.Rows(0)("Port_Of_Discharge_Code").ToString

            Dim DEL As TextObject
            DEL = crReportDocument.ReportDefinition.ReportObjects("DEL")
            DEL.Text = oTableBillOfLading.Rows(0)("Place_Of_Delivery_Name").ToString
            DEL.Text += "  -  " & oTableBillOfLading.Rows(0)("Place_Of_Delivery_Code").ToString

            Dim DEST As TextObject
            DEST = crReportDocument.ReportDefinition.ReportObjects("DEST")
            DEST.Text = oTableBillOfLading.Rows(0)("PLACE_OF_DESTINATION_NAME").ToString
            DEST.Text += "  -  " & oTableBillOfLading.Rows(0)("PLACE_OF_DESTINATION_CODE").ToString

            Dim VIA1 As TextObject
            VIA1 = crReportDocument.ReportDefinition.ReportObjects("VIA1")
            VIA1.Text = oTableBillOfLading.Rows(0)("TRANSFER_PORT1").ToString

            Dim VIA2 As TextObject
            VIA2 = crReportDocument.ReportDefinition.ReportObjects("VIA2")
            VIA2.Text = oTableBillOfLading.Rows(0)("TRANSFER_PORT2").ToString

            Dim VIA3 As TextObject
            VIA3 = crReportDocument.ReportDefinition.ReportObjects("VIA3")
            VIA3.Text = oTableBillOfLading.Rows(0)("TRANSFER_PORT3").ToString

            Dim VIA4 As TextObject
            VIA4 = crReportDocument.ReportDefinition.ReportObjects("VIA4")
            VIA4.Text = oTableBillOfLading.Rows(0)("TRANSFER_PORT4").ToString

            Dim REFH As TextObject
            REFH = crReportDocument.ReportDefinition.ReportObjects("ShipperREFH")
            ' When Shipper_H or Shipper_C is non-empty, its last two characters are dropped before
            ' printing, so a 10-character value prints its first 8. The length guard skips empty
            ' values, because Strings.Left needs a length of zero or more.
            If Shipper_H.Length > 0 Then Shipper_H = Strings.Left(Shipper_H, Shipper_H.Length - 2)
            REFH.Text = Shipper_H


            Dim REFC As TextObject
            REFC = crReportDocument.ReportDefinition.ReportObjects("ShipperREFC")
            If Shipper_C.Length > 0 Then Shipper_C = Strings.Left(Shipper_C, Shipper_C.Length - 2)
            REFC.Text = Shipper_C


        End If

        Dim Sum As String
        Sum = ""
        Dim Description1 As TextObject
        ' The first description row is split on carriage returns, and each piece is padded with
        ' spaces up to Description1.Width \ 10 characters in place of the line break. Example: a
        ' width of 3000 gives a limit of 300, so a 20-character piece gets 281 spaces (t runs from
        ' 20 to 300), while a piece of 300 characters or more gets none. Description1 is looked up
        ' even when there is no description.
        Description1 = crReportDocument.ReportDefinition.ReportObjects("Description1")
        If oTableCargoDescription.Rows.Count > 0 Then

            Sum = oTableCargoDescription.Rows(0)("Description").ToString
            Dim sText() As String
            sText = Split(Sum, vbCr)
            Sum = ""
            Dim i As Integer
            For i = 0 To sText.Length - 1
                Sum = Sum & sText(i)
                Dim t As Integer
                For t = sText(i).Length To Description1.Width \ 10
                    Sum = Sum & " "
                Next
            Next
        End If

        'Đếm số dòng có thể chứa cho Freightcharges
        Dim fAmount, fGross, fMeas As Double
        Dim MaxLinesSoure As Integer
        Dim Lines, DelCondLines As Integer
        DelCondLines = 19
        ' Up to 19 cargo rows fit the page slots, and Lines is the overflow. With 25 rows,
        ' MaxLinesSoure is 19 and Lines is 6, which sends all cargo to the attachment. With 10
        ' rows, Lines is -9 and the numbered slots are used.
        MaxLinesSoure = CType(IIf(oTableCargoInfo.Rows.Count > DelCondLines, DelCondLines, oTableCargoInfo.Rows.Count), Integer)

        Lines = oTableCargoInfo.Rows.Count - DelCondLines ' Dong Cargoinfo thua ra

        Dim TitleNotify2 As TextObject
        Dim TitleNotify3 As TextObject

        ' Every attachment title and field is blanked first, so its designed text does not print
        ' when the page slots suffice. The attachment branch refills only what it needs.
        TitleNotify2 = crReportDocument.ReportDefinition.ReportObjects("TitleNotify2")
        Dim TitleNotify3_1 As TextObject
        TitleNotify2.Text = ""
        TitleNotify3 = crReportDocument.ReportDefinition.ReportObjects("TitleNotify3")
        TitleNotify3.Text = ""

        Dim i2 As Integer
        ' AttachNotify2_1 to AttachNotify2_6 and AttachNotify3_1 to AttachNotify3_6 must all exist
        ' in the report.
        For i2 = 1 To 6
            TitleNotify3_1 = crReportDocument.ReportDefinition.ReportObjects("AttachNotify2_" & i2)
            TitleNotify3_1.Text = ""
            TitleNotify3_1 = crReportDocument.ReportDefinition.ReportObjects("AttachNotify3_" & i2)
            TitleNotify3_1.Text = ""
        Next

        Dim BillAttach As TextObject
        BillAttach = crReportDocument.ReportDefinition.ReportObjects("BillAttach")
        BillAttach.Text = ""

        Dim AmountAttach As TextObject
        AmountAttach = crReportDocument.ReportDefinition.ReportObjects("AmountAttach")
        AmountAttach.Text = ""

        Dim GrossAttach As TextObject
        GrossAttach = crReportDocument.ReportDefinition.ReportObjects("GrossAttach")
        GrossAttach.Text = ""

        Dim MeasAttach As TextObject
        MeasAttach = crReportDocument.ReportDefinition.ReportObjects("MeasAttach")
        MeasAttach.Text = ""

        Dim DescAttach As TextObject
        DescAttach = crReportDocument.ReportDefinition.ReportObjects("DescAttach")
        DescAttach.Text = ""

        'Kiem tra xem bat dau vao phan attach bao nhieu
        Dim TitleDesc As TextObject
        TitleDesc = crReportDocument.ReportDefinition.ReportObjects("TitleDesc")
        TitleDesc.Text = ""

        Dim TitleAmount As TextObject
        TitleAmount = crReportDocument.ReportDefinition.ReportObjects("TitleAmount")
        TitleAmount.Text = ""

        Dim TitleGross As TextObject
        TitleGross = crReportDocument.ReportDefinition.ReportObjects("TitleGross")
        TitleGross.Text = ""

        Dim TitleMeas As TextObject
        TitleMeas = crReportDocument.ReportDefinition.ReportObjects("TitleMeas")
        TitleMeas.Text = ""

        Dim TitleContainer As TextObject
        TitleContainer = crReportDocument.ReportDefinition.ReportObjects("TitleContainer")
        TitleContainer.Text = ""

        Dim TotalContainerNo As TextObject
        TotalContainerNo = crReportDocument.ReportDefinition.ReportObjects("TotalContainerNo")
        TotalContainerNo.Text = ""

        Dim Notify2 As New DataTable
        Dim Notify3 As New DataTable
        ' A second or third notify party is read from its own id column of the bill. If either is
        ' present, the attachment branch below runs.
        QueryNotify(Notify2, "Notify2_ID")
        QueryNotify(Notify3, "Notify3_ID")

        ' The page has 15 charge slots, suffixed 1 to 15, for Item, CURRENCY, CargoConType, UNIT,
        ' Price, the payment columns and ToTal. The charge loop stops at the same count.
        Dim MaxLinesDetail As Integer = 15 '  Insert detail into freightcharge

        'Phan Detail
        Dim SumTotal As Double
        ' SumTotal adds every charge amount, on the page and in the attachment. POPCTotal and
        ' POPPTotal collect only the collect amounts and the loading-port prepaid amounts placed
        ' on the page.
        SumTotal = 0

        Dim PayablePort As String = ""
        Dim POPCTotal As Double
        POPCTotal = 0
        Dim POPPTotal As Double
        POPPTotal = 0
        Dim k As Integer
        Dim k_dis As Integer = 0
        Dim CountOfCharge As Integer = 0

        Dim TotalRecordOFCharge As Integer
        TotalRecordOFCharge = oTableFreightCharge.Rows.Count
        Dim CountOfDetail As Integer
        CountOfDetail = 0


        ' Charges fill slots 1 to 15 in table order, using the suffix k + 1. The check at the top
        ' leaves rows from index 15 on for the attachment list.
        For k = 0 To oTableFreightCharge.Rows.Count - 1
            If CountOfDetail = 15 Then
                Exit For
            End If
            Dim Item As TextObject
            Item = crReportDocument.ReportDefinition.ReportObjects("Item" & k + 1)
            Item.Text = oTableFreightCharge.Rows(k)("Item").ToString.Trim

            ' PayablePort ends up holding the last non-empty POP among the page rows.
            If oTableFreightCharge.Rows(k)("POP").ToString <> "" Then PayablePort = oTableFreightCharge.Rows(k)("POP").ToString()

            Dim Currency As TextObject
            Currency = crReportDocument.ReportDefinition.ReportObjects("CURRENCY" & k + 1)
            Currency.Text = oTableFreightCharge.Rows(k)("CURRENCY").ToString.Trim

            Dim CargoConType As TextObject
            CargoConType = crReportDocument.ReportDefinition.ReportObjects("CargoConType" & k + 1)
            CargoConType.Text = oTableFreightCharge.Rows(k)("ContainerType").ToString.Trim

            Dim Unit As TextObject
            Unit = crReportDocument.ReportDefinition.ReportObjects("UNIT" & k + 1)
            Dim truth As Integer
            truth = 0
            ' The quantity stays as text in Unit.Text and is multiplied with UnitPrice through
            ' late binding. For example, 150 times "2" gives 300, printed as 300.00. A non-numeric
            ' or empty quantity raises an error that ends the load in its handler.
            Unit.Text = oTableFreightCharge.Rows(k)("Quantity").ToString.Trim

            Dim PRICE As TextObject
            PRICE = crReportDocument.ReportDefinition.ReportObjects("Price" & k + 1)

            PRICE.Text = FormatNumber(oTableFreightCharge.Rows(k)("UnitPrice"), 2) 'UnitPrice
            ' Each amount goes to exactly one payment column. POP.O goes to POPO and COLLECT goes
            ' to PortTo. PREPAID with a PAYABLE_AT_ID other than the bill's loading port goes to
            ' POPO. Everything else, including prepaid at the loading port and blank values, goes
            ' to PortFrom. The tests ignore case and surrounding spaces.
            If UCase(oTableFreightCharge.Rows(k)("PREPAID_COLLECT").ToString).Trim = "POP.O" Then
                Dim POPO As TextObject
                POPO = crReportDocument.ReportDefinition.ReportObjects("POPO" & k + 1)
                POPO.Text = FormatNumber(oTableFreightCharge.Rows(k)("UnitPrice") * Unit.Text, 2)
            Else
                If UCase(oTableFreightCharge.Rows(k)("PREPAID_COLLECT").ToString).Trim = "COLLECT" Then
                    Dim PortTo1 As TextObject
                    PortTo1 = crReportDocument.ReportDefinition.ReportObjects("PortTo" & k + 1)
                    PortTo1.Text = FormatNumber((oTableFreightCharge.Rows(k)("UnitPrice") * Unit.Text), 2)
                    POPCTotal += FormatNumber(PortTo1.Text)
                Else
                    ' The test reads as (payable-at = loading port) = False, so this branch is
                    ' taken when the two ids differ. And evaluates both sides, so
                    ' FindBillLoadingPort runs for every row that reaches this test.
                    If UCase(oTableFreightCharge.Rows(k)("PREPAID_COLLECT").ToString).Trim = "PREPAID" And UCase(oTableFreightCharge.Rows(k)("PAYABLE_AT_ID").ToString).Trim = UCase(FindBillLoadingPort(oTableFreightCharge.Rows(k)("BL_ID").ToString).Trim) = False Then
                        Dim POPO As TextObject
                        POPO = crReportDocument.ReportDefinition.ReportObjects("POPO" & k + 1)
                        POPO.Text = FormatNumber((oTableFreightCharge.Rows(k)("UnitPrice") * Unit.Text), 2)
                    Else
                        Dim PortFrom As TextObject
                        PortFrom = crReportDocument.ReportDefinition.ReportObjects("PortFrom" & k + 1)
                        PortFrom.Text = FormatNumber((oTableFreightCharge.Rows(k)("UnitPrice") * Unit.Text), 2)
                        POPPTotal += FormatNumber(PortFrom.Text)
                    End If
                End If
            End If


            Dim ToTal As TextObject
            ToTal = crReportDocument.ReportDefinition.ReportObjects("ToTal" & k + 1)

            ' The row total repeats the same product. SumTotal adds back the formatted text, so
            ' page amounts are summed as rounded to two decimals.
            ToTal.Text = FormatNumber((oTableFreightCharge.Rows(k)("UnitPrice") * Unit.Text), 2)
            SumTotal += FormatNumber(ToTal.Text)

            CountOfCharge += 1
            CountOfDetail += 1

        Next
        Dim payable As String = ""
        Dim AttItem As TextObject
        AttItem = crReportDocument.ReportDefinition.ReportObjects("AttItem")
        Dim AttCur As TextObject
        AttCur = crReportDocument.ReportDefinition.ReportObjects("AttCur")
        Dim AttType As TextObject
        AttType = crReportDocument.ReportDefinition.ReportObjects("AttType")
        Dim AttUPrice As TextObject
        AttUPrice = crReportDocument.ReportDefinition.ReportObjects("AttUPrice")
        Dim AttU As TextObject
        AttU = crReportDocument.ReportDefinition.ReportObjects("AttU")
        Dim AttPOPO As TextObject
        AttPOPO = crReportDocument.ReportDefinition.ReportObjects("AttPOPO")
        Dim AttPOPC As TextObject
        AttPOPC = crReportDocument.ReportDefinition.ReportObjects("AttPOPC")
        Dim AttPOPP As TextObject
        AttPOPP = crReportDocument.ReportDefinition.ReportObjects("AttPOPP")
        Dim AtttOTAL As TextObject
        AtttOTAL = crReportDocument.ReportDefinition.ReportObjects("AtttOTAL")


        ' The attachment charge headers get text only when all 15 page slots are used. Otherwise
        ' they start empty, and if the attachment branch runs they receive only the grand total.
        If CountOfDetail = 15 Then
            AttItem.Text = "Item            "
            AttCur.Text = "Currency      "
            AttType.Text = "Type        "
            AttUPrice.Text = "Unit Price        "
            AttU.Text = "Unit       "
            AttPOPO.Text = "POP.O   "
            AttPOPC.Text = "POP.C   "
            AttPOPP.Text = "POP.P       "
            AtttOTAL.Text = "Total  "
        Else
            AttItem.Text = ""
            AttCur.Text = ""
            AttType.Text = ""
            AttUPrice.Text = ""
            AttU.Text = ""
            AttPOPO.Text = ""
            AttPOPC.Text = ""
            AttPOPP.Text = ""
            AtttOTAL.Text = ""
        End If


        ' The attachment branch runs when there are more than 19 cargo rows, a second or third
        ' notify party, or more than 15 charges. In this branch, every cargo row is listed in the
        ' attachment and the numbered container slots keep their designed text; otherwise the
        ' cargo fills the page slots.
        If Lines > 0 Or Notify2.Rows.Count > 0 Or Notify3.Rows.Count > 0 Or TotalRecordOFCharge > MaxLinesDetail Then
            Dim k_int As Integer
            ' Charges not placed on the page, from index CountOfDetail on, become padded text
            ' columns; with 18 charges, rows 15 to 17 land here. Each row adds one entry to each
            ' of AttPOPO, AttPOPC and AttPOPP: the amount in the column picked by the page rules
            ' and a dot in the other two, so each column keeps one entry per charge.
            For k_int = CountOfDetail To oTableFreightCharge.Rows.Count - 1
                Dim AttQty As String = oTableFreightCharge.Rows(k_int)("Quantity").ToString.Trim
                AttItem.Text += (oTableFreightCharge.Rows(k_int)("Item").ToString.Trim & "              ")
                AttCur.Text += (oTableFreightCharge.Rows(k_int)("CURRENCY").ToString.Trim & "              ")
                AttType.Text += (oTableFreightCharge.Rows(k_int)("ContainerType").ToString.Trim & "              ")
                AttUPrice.Text += (oTableFreightCharge.Rows(k_int)("UnitPrice").ToString.Trim & "              ")
                AttU.Text += (oTableFreightCharge.Rows(k_int)("Quantity").ToString.Trim & "              ")

                If UCase(oTableFreightCharge.Rows(k_int)("PREPAID_COLLECT").ToString).Trim = "POP.O" Then
                    AttPOPO.Text += FormatNumber(oTableFreightCharge.Rows(k_int)("UnitPrice") * AttQty, 2) & "                                  "
                    AttPOPC.Text += ".                 "
                    AttPOPP.Text += ".                                  "
                Else
                    If UCase(oTableFreightCharge.Rows(k_int)("PREPAID_COLLECT").ToString).Trim = "COLLECT" Then
                        AttPOPC.Text += FormatNumber((oTableFreightCharge.Rows(k_int)("UnitPrice") * AttQty), 2) & "                                  "
                        AttPOPO.Text += ".                                  "
                        AttPOPP.Text += ".                                  "
                    Else
                        If UCase(oTableFreightCharge.Rows(k_int)("PREPAID_COLLECT").ToString).Trim = "PREPAID" And UCase(oTableFreightCharge.Rows(k_int)("PAYABLE_AT_ID").ToString).Trim = UCase(FindBillLoadingPort(oTableFreightCharge.Rows(k_int)("BL_ID").ToString).Trim) = False Then
                            AttPOPO.Text += FormatNumber((oTableFreightCharge.Rows(k_int)("UnitPrice") * AttQty), 2) & "                                  "
                            AttPOPC.Text += ".                                  "
                            AttPOPP.Text += ".                                  "
                        Else
                            AttPOPP.Text += FormatNumber((oTableFreightCharge.Rows(k_int)("UnitPrice") * AttQty), 2) & "                                  "
                            AttPOPC.Text += ".                                  "
                            AttPOPO.Text += ".                                  "
                        End If
                    End If
                End If
                ' The unrounded product is added to SumTotal. The grand total of all charges, page
                ' and attachment, becomes the last entry of AtttOTAL.
                SumTotal += oTableFreightCharge.Rows(k_int)("UnitPrice") * AttQty
                AtttOTAL.Text += FormatNumber(oTableFreightCharge.Rows(k_int)("UnitPrice") * AttQty, 2) & "                 "
            Next
            AtttOTAL.Text += FormatNumber(SumTotal, 2)

            If Notify2.Rows.Count > 0 Then
                TitleNotify2.Text = "Notify 2"
                For k_dis = 1 To 5
                    TitleNotify3_1 = crReportDocument.ReportDefinition.ReportObjects("AttachNotify2_" & k_dis)
                    TitleNotify3_1.Text = Notify2.Rows(0)("Notify_" & k_dis).ToString()
                Next
                TitleNotify3_1 = crReportDocument.ReportDefinition.ReportObjects("AttachNotify2_6")
                TitleNotify3_1.Text = Notify2.Rows(0)("remarks").ToString()
            End If
            If Notify3.Rows.Count > 0 Then
                TitleNotify3.Text = "Notify 3"
                For k_dis = 1 To 5
                    TitleNotify3_1 = crReportDocument.ReportDefinition.ReportObjects("AttachNotify3_" & k_dis)
                    TitleNotify3_1.Text = Notify3.Rows(0)("Notify_" & k_dis).ToString()
                Next
                TitleNotify3_1 = crReportDocument.ReportDefinition.ReportObjects("AttachNotify3_6")
                TitleNotify3_1.Text = Notify3.Rows(0)("remarks").ToString()
            End If

            ' This message appears on every load that takes the attachment branch, before the
            ' report is shown.
            MsgBox("This bill has Attach Container")
            Dim AttachContainer As TextObject
            AttachContainer = crReportDocument.ReportDefinition.ReportObjects("AttachContainer")
            Dim AttachStringContainer As String
            AttachStringContainer = ""
            Dim i_int As Integer
            Dim AttachStringAmount As String = ""
            Dim AttachStringMeas As String = ""
            Dim AttachStringGross As String = ""

            ' The attachment title carries the bill number from the global gBillNoRpt.
            BillAttach.Text = "Attach List From Bii Of Lading : " & gBillNoRpt

            ' The padded description goes into the attachment here, and Description1 is left at
            ' its designed text.
            DescAttach.Text = Sum & payable

            AmountAttach = crReportDocument.ReportDefinition.ReportObjects("AmountAttach")
            GrossAttach = crReportDocument.ReportDefinition.ReportObjects("GrossAttach")
            MeasAttach = crReportDocument.ReportDefinition.ReportObjects("MeasAttach")

            TitleAmount.Text = "Amount "
            TitleGross.Text = "Gross "
            TitleMeas.Text = "Measurement "
            TitleDesc.Text = "Description"
            TitleContainer.Text = "ContainerNo / Seal / Type "


            ' The count covers all cargo rows, since this branch lists every container; 25 rows
            ' print "ToTal : 25 Containers".
            TotalContainerNo.Text = "ToTal : " & oTableCargoInfo.Rows.Count & " Containers"

            ' Each cargo row becomes a numbered entry "n) container / seal / type" followed by
            ' padding. Amount with kind, gross with its unit, and measurement build parallel
            ' padded strings. The three totals add FormatString's value of each raw column.
            For i_int = 0 To oTableCargoInfo.Rows.Count - 1
                AttachStringContainer = AttachStringContainer & (i_int + 1) & ") " & oTableCargoInfo.Rows(i_int)("Container_No").ToString.Trim
                AttachStringContainer = AttachStringContainer + " / " & oTableCargoInfo.Rows(i_int)("SealNo").ToString.Trim
                AttachStringContainer = AttachStringContainer + " / " & oTableCargoInfo.Rows(i_int)("CTN_SIZE_TYPE").ToString.Trim & "                             "

                AttachStringAmount = AttachStringAmount & oTableCargoInfo.Rows(i_int)("Amount").ToString.Trim
                AttachStringAmount = AttachStringAmount & " " & oTableCargoInfo.Rows(i_int)("Kind").ToString.Trim & "                           "

                AttachStringGross = AttachStringGross & oTableCargoInfo.Rows(i_int)("Gross").ToString()
                AttachStringGross = AttachStringGross & " " & oTableCargoInfo.Rows(i_int)("Unit_Gross").ToString() & "                            "

                AttachStringMeas = AttachStringMeas & FormatString(oTableCargoInfo.Rows(i_int)("CTN_CARGO_MEASUREMENT")) & "                                "
                fAmount += FormatString(oTableCargoInfo.Rows(i_int)("Amount"))
                fGross += FormatString(oTableCargoInfo.Rows(i_int)("Gross"))
                fMeas += FormatString(oTableCargoInfo.Rows(i_int)("CTN_CARGO_MEASUREMENT"))

            Next
            AttachContainer.Text = AttachStringContainer
            AmountAttach.Text = AttachStringAmount
            GrossAttach.Text = AttachStringGross
            MeasAttach.Text = AttachStringMeas

            'Xu ly chi tiet shipping marks_ Phần Attach
            If oTableCargoMarks.Rows.Count > 0 Then
                ' The marks go below the container list after a dotted separator. Each
                ' carriage-return piece is followed by AttachContainer.Width \ 10 + 1 spaces, so a
                ' width of 2000 adds 201 spaces per piece.
                Dim sMark() As String
                Dim Space As String
                sMark = Split(oTableCargoMarks.Rows(0)("Marks").ToString, vbCr)
                Space = ".............................                                           "
                Dim i As Integer
                Dim j As Integer
                For i = 0 To sMark.Length - 1
                    Space += sMark(i)
                    For j = 0 To AttachContainer.Width \ 10
                        Space += " "
                    Next
                Next
                AttachContainer.Text += Space
            End If
        Else
            Dim i_no_k As Integer
            ' With at most 19 cargo rows, row n fills the slots suffixed n + 1. The slots
            ' Container, Seal, ContainerType, Kg, Kind, Gross, ReceiDate, Note and CMB must exist
            ' up to the largest row count printed.
            For i_no_k = 0 To oTableCargoInfo.Rows.Count - 1

                Dim ContainerNo As TextObject
                ContainerNo = crReportDocument.ReportDefinition.ReportObjects("Container" & i_no_k + 1)
                ContainerNo.Text = oTableCargoInfo.Rows(i_no_k)("CONTAINER_NO").ToString

                Dim Seal As TextObject
                Seal = crReportDocument.ReportDefinition.ReportObjects("Seal" & i_no_k + 1)
                Seal.Text = oTableCargoInfo.Rows(i_no_k)("SealNo").ToString

                Dim ContainerType As TextObject
                ContainerType = crReportDocument.ReportDefinition.ReportObjects("ContainerType" & i_no_k + 1)
                ContainerType.Text = oTableCargoInfo.Rows(i_no_k)("CTN_SIZE_TYPE").ToString

                Dim Kg As TextObject
                Kg = crReportDocument.ReportDefinition.ReportObjects("Kg" & i_no_k + 1)
                ' Kg and Gross show FormatString's value rounded to two decimals, and fAmount and
                ' fGross add those rounded values back. CMB is added as FormatString returns it.
                Kg.Text = FormatNumber(FormatString(oTableCargoInfo.Rows(i_no_k)("Amount")), 2)
                fAmount += FormatNumber(Kg.Text)

                Dim Kind As TextObject
                Kind = crReportDocument.ReportDefinition.ReportObjects("Kind" & i_no_k + 1)
                Kind.Text = oTableCargoInfo.Rows(i_no_k)("Kind").ToString

                Dim Gross As TextObject
                Gross = crReportDocument.ReportDefinition.ReportObjects("Gross" & i_no_k + 1)
                Gross.Text = FormatNumber(FormatString(oTableCargoInfo.Rows(i_no_k)("Gross")), 2)
                fGross += FormatNumber(Gross.Text)

                Dim ReceiDate As TextObject
                ReceiDate = crReportDocument.ReportDefinition.ReportObjects("ReceiDate" & i_no_k + 1)
                ' An empty receiving date leaves the slot's designed text instead of reaching
                ' FormatDateTime.
                If oTableCargoInfo.Rows(i_no_k)("CARGO_RECEVING_DATE").ToString <> "" Then
                    ReceiDate.Text = FormatDateTime(oTableCargoInfo.Rows(i_no_k)("CARGO_RECEVING_DATE").ToString, DateFormat.ShortDate)
                End If

                Dim Note As TextObject
                Note = crReportDocument.ReportDefinition.ReportObjects("Note" & i_no_k + 1)
                Note.Text = oTableCargoInfo.Rows(i_no_k)("Note").ToString

                Dim CMB As TextObject
                CMB = crReportDocument.ReportDefinition.ReportObjects("CMB" & i_no_k + 1)
                CMB.Text = FormatString(oTableCargoInfo.Rows(i_no_k)("CTN_CARGO_MEASUREMENT"))
                fMeas += FormatNumber(CMB.Text)

            Next
            ' On the page, the padded description goes to Description1.
            Description1.Text = Sum
            ' The marks use the same padding as the attachment version but go into ShippingMarks
            ' without the dotted separator. Without a marks row, the field keeps its designed
            ' text.
            If oTableCargoMarks.Rows.Count > 0 Then
                Dim ShippingMarks As TextObject
                ShippingMarks = crReportDocument.ReportDefinition.ReportObjects("ShippingMarks")
                Dim sMark() As String
                Dim Space As String
                sMark = Split(oTableCargoMarks.Rows(0)("Marks").ToString, vbCr)
                Space = ""
                Dim i As Integer
                Dim j As Integer
                For i = 0 To sMark.Length - 1
                    Space += sMark(i)
                    For j = 0 To ShippingMarks.Width \ 10
                        Space += " "
                    Next
                Next
                ShippingMarks.Text = Space
            End If
        End If

        ' fMeas, fAmount and fGross sum every cargo row, in the page or the attachment branch.
        Dim TOTALCBM As TextObject
        ' TOTALCBM is rounded to two decimals, while the kilogram and gross totals are passed
        ' through FormatString.
        TOTALCBM = crReportDocument.ReportDefinition.ReportObjects("TOTALCBM")
        TOTALCBM.Text = FormatNumber(fMeas, 2)

        Dim ToTalKg As TextObject
        ToTalKg = crReportDocument.ReportDefinition.ReportObjects("ToTalKg")
        ToTalKg.Text = FormatString(fAmount)

        Dim TotalGW As TextObject
        TotalGW = crReportDocument.ReportDefinition.ReportObjects("TotalGW")
        TotalGW.Text = FormatString(fGross)

        CrystalReportViewer1.Refresh()
        ' The viewer gets the document after every text object has been set.
        CrystalReportViewer1.ReportSource = crReportDocument
        Dim PageMargin As Object

        ' Margins come from the globals gTopM, gBottomM, gLeftM and gRightM and are applied
        ' through ApplyPageMargins. PageMargin is declared As Object, so its member names are
        ' resolved only at run time.
        PageMargin = crReportDocument.PrintOptions.PageMargins
        PageMargin.topMargin = gTopM
        PageMargin.bottomMargin = gBottomM
        PageMargin.leftMargin = gLeftM
        PageMargin.rightMargin = gRightM
        crReportDocument.PrintOptions.ApplyPageMargins(PageMargin)
        crReportDocument.PrintOptions.PaperOrientation = PaperOrientation.Landscape
        crReportDocument.Refresh()

        CrystalReportViewer1.Show()

        Exit Sub
errorHandler:
        ' Any error while loading, querying or filling the report lands here. The message from
        ' msgErr is shown, and the rest of the setup, including showing the viewer, is skipped.
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

End Class

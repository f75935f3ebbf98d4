' Builds and shows a Crystal Reports freight note for one house bill of lading, identified by the
' global gBillOfLadingHouseRpt. On load the form reads the report file from the application folder
' and resets OtableFreight to a single empty table. QueryBill then fills otable with the bill's
' vessel, voyage and port details, and QueryFreight fills OtableFreight's table with grouped ocean
' freight charges, which is bound as the report data. Header text objects are set from otable's
' first row and from controls on other open forms, and margins and orientation come from globals
' and the main menu. The other query routines fill or return their own tables from the same
' connection string and show errors through DisplayMessage or MsgBox instead of raising them.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class frmRptFreightNoteOutbound_House
#Region "Báo Giá"
    ''' <summary>
    ''' Holds the header rows set by QueryBill; Load reads only the first row, and the field stays
    ''' Nothing if QueryBill fails before assigning it.
    ''' </summary>
    Dim otable As DataTable
    ''' <summary>
    ''' Replaced on each QueryPriceBill call after the old table is emptied, so any other reference
    ''' to the old table also sees no rows.
    ''' </summary>
    Dim OtablePrice As DataTable
    ''' <summary>
    ''' Its first table is the report's data source; QueryFreight fills Tables(0) in place instead
    ''' of replacing it, so that table must exist first.
    ''' </summary>
    Dim OtableFreight As New DataSet
    Sub QueryPriceBill()
        ' Any error jumps to the handler, which shows the message and closes the connection;
        ' OtablePrice keeps what it held, possibly already emptied.
        On Error GoTo Err_Renamed
        Dim ocnn As New SqlConnection(strconnDG)
        Dim objRpt As New DataSet
        'select charge name 
        Dim ssql As String = "Select Currency,UnitPrice,Quantity,Charge_Code From PriceBillMaster " _
                            & " LEFT JOIN Charge On Charge.Charge_ID=PriceBillMaster.Charge_ID " _
                            & "Where PriceBillMaster.BLH_ID=@BLH_ID" _
                            & " And PriceBillMaster.Continued=1 And PriceBillMaster.PrePaid_Collect=@PrePaid_Collect"
        Dim cmd As New SqlCommand(ssql, ocnn)
        ' The If operator substitutes an empty string when the global is Nothing, so the parameter
        ' always carries a value.
        cmd.Parameters.AddWithValue("@BLH_ID", If(gBillOfLadingHouseRpt, ""))
        ' The side is the Text of the applicable check box, chkPrepaid's when it is checked and
        ' chkCollect's otherwise, so stored PrePaid_Collect values must match those captions.
        cmd.Parameters.AddWithValue("@PrePaid_Collect", IIf(frmListBaseHouse_Cargo.chkPrepaid.Checked, frmListBaseHouse_Cargo.chkPrepaid.Text, frmListBaseHouse_Cargo.chkCollect.Text))
        Dim da As New SqlDataAdapter(cmd)
        Me.Cursor = Cursors.WaitCursor
        ocnn.Open()
        If Not IsNothing(OtablePrice) Then
            OtablePrice.Clear()
        End If
        da.Fill(objRpt, "PriceBill")
        ' Points the field at the freshly filled table rather than copying rows into the old one.
        OtablePrice = objRpt.Tables(0)
        Cursor = Cursors.Default
        ocnn.Close()

        Exit Sub
Err_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
        If ocnn IsNot Nothing Then ocnn.Close()
    End Sub
    Sub QueryBill()
        On Error GoTo Err_Renamed
        Dim ocnn As New SqlConnection(strconnDG)
        Dim objRpt As New DataSet
        'select charge name 
        Dim ssql As String = "Select BLH_NO,Vessel.VESSEL,SailingSchedule.VoyNo as VoyNo,SailingSchedule.ETD as ETD ,PORT_OF_DISCHARGE_NAME as POD,PORT_OF_LOADING_NAME as POL ,SailingSchedule.VoyNo as VoyAge,PLACE_OF_DESTINATION_NAME as Dest  "
        ' Only bills with Continued=1 are read; the left joins keep the bill when it has no
        ' notify, schedule or vessel row, leaving nulls that Load prints as empty text through
        ' ToString.
        ssql &= "from (((BillOfLading_House LEFT JOIN ContainerOutboundNotify On BillOfLading_House.ContainerOutboundNotifyID=ContainerOutboundNotify.ContainerOutboundNotifyID)"
        ssql &= " LEFT JOIN SailingSchedule On SailingSchedule.SailingScheduleID=ContainerOutboundNotify.SailingScheduleID) "

        ssql &= " LEFT JOIN Vessel On Sailingschedule.Vessel_Id=Vessel.Vessel_ID )"
        ssql &= "Where BLH_ID=@BLH_ID And BillOfLading_House.Continued=1"
        Dim cmd As New SqlCommand(ssql, ocnn)
        cmd.Parameters.AddWithValue("@BLH_ID", If(gBillOfLadingHouseRpt, ""))
        Dim da As New SqlDataAdapter(cmd)
        Me.Cursor = Cursors.WaitCursor
        ocnn.Open()
        If Not IsNothing(otable) Then
            otable.Clear()
        End If
        da.Fill(objRpt, "CargoDesc")
        otable = objRpt.Tables(0)
        Cursor = Cursors.Default
        ocnn.Close()
        Exit Sub
Err_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
        If ocnn IsNot Nothing Then ocnn.Close()
    End Sub
    Sub QueryFreight()
        On Error GoTo Err_Renamed
        Dim ocnn As New SqlConnection(strconnDG)
        Dim ssql As String
        'select charge name 
        ssql = "select Items='Ocean Freight',Container_Type,Freight_Charge_Master.CURRENCY,sum(unitpricesale*EXCHANGE) as Amount,Sum(Quantity*unitpricesale*EXCHANGE) as Total,QUANTITY as Unit "
        ' Amount sums unitpricesale times the currency's EXCHANGE, and Total also multiplies by
        ' Quantity, per container type, currency and quantity; two charges of 100 and 50 with
        ' EXCHANGE 1 and Quantity 2 give Amount 150, Total 300, Unit 2. The inner join drops
        ' charges whose currency has no CURRENCY row.
        ssql &= " from (Freight_Charge_Master LEFT JOIN Charge On Charge.CHARGE_ID=Freight_Charge_Master.CHARGE_ID) INNER JOIN CURRENCY ON Freight_Charge_Master.CURRENCY=CURRENCY.CURRENCY "
        ssql &= " where Freight_Charge_Master.Continued=1 And PrePaid_Collect=@PrePaid_Collect"
        ' LIKE matches any charge code containing OCB or ODB; charges without a Charge row have a
        ' null code and fail this test.
        ssql &= " And BLH_ID=@BLH_ID And (Charge.Charge_Code LIKE '%OCB%' Or Charge.Charge_Code LIKE '%ODB%') "
        ssql &= "Group by Container_Type,Freight_Charge_Master.CURRENCY,Quantity "
        Dim cmd As New SqlCommand(ssql, ocnn)
        ' Here the prepaid or collect choice is read from frmListBaseMaster's check boxes, not
        ' frmListBaseHouse_Cargo's.
        cmd.Parameters.AddWithValue("@PrePaid_Collect", IIf(frmListBaseMaster.chkPrepaid.Checked, frmListBaseMaster.chkPrepaid.Text, frmListBaseMaster.chkCollect.Text))
        cmd.Parameters.AddWithValue("@BLH_ID", If(gBillOfLadingHouseRpt, ""))
        Dim da As New SqlDataAdapter(cmd)
        Me.Cursor = Cursors.WaitCursor
        ocnn.Open()
        ' Requires a table at index 0, which Load adds; clearing it before Fill keeps rows from an
        ' earlier call from piling up, since Fill appends to an existing table.
        If Not IsNothing(OtableFreight.Tables(0)) Then
            OtableFreight.Tables(0).Clear()
        End If
        da.Fill(OtableFreight.Tables(0))
        Dim i As Integer
        ' Column 2 is CURRENCY, after Items and Container_Type; each row's label is overwritten
        ' with "USD" after its amounts were already multiplied by the exchange rate.
        For i = 0 To OtableFreight.Tables(0).Rows.Count - 1
            OtableFreight.Tables(0).Rows(i).Item(2) = "USD"
        Next

        Cursor = Cursors.Default
        ocnn.Close()
        Exit Sub
Err_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
        If ocnn IsNot Nothing Then ocnn.Close()
    End Sub
    ''' <summary>
    ''' Returns a new table of the remaining charges for the same bill and side; on success the
    ''' Return leaves before the handler, and on error the function returns Nothing after the
    ''' message.
    ''' </summary>
    Function QueryPrice() As DataTable
        On Error GoTo Err_Renamed
        Dim ocnn As New SqlConnection(strconnDG)
        Dim ssql As String
        Dim objRpt As New DataSet
        'select charge name 
        ssql = "select Container_Type,Freight_Charge_Master.CURRENCY,sum(unitpricesale*EXCHANGE) as Amount,Sum(Quantity*unitpricesale*EXCHANGE) as Total,QUANTITY as Unit ,Charge_Code "
        ssql &= " from (Freight_Charge_Master LEFT JOIN Charge On Charge.CHARGE_ID=Freight_Charge_Master.CHARGE_ID) INNER JOIN CURRENCY ON Freight_Charge_Master.CURRENCY=CURRENCY.CURRENCY "
        ssql &= " where Freight_Charge_Master.Continued=1 And PrePaid_Collect=@PrePaid_Collect"
        ' The exact <> tests exclude only the codes OCB and ODB, unlike QueryFreight's substring
        ' match, and rows with a null code also fail them; grouping adds Charge_Code so each
        ' charge gets its own row.
        ssql &= " And BLH_ID=@BLH_ID And Charge.Charge_Code <> 'OCB' and  Charge.Charge_Code <> 'ODB' "
        ssql &= "Group by Container_Type,Freight_Charge_Master.CURRENCY,Quantity,Charge_Code "
        Dim cmd As New SqlCommand(ssql, ocnn)
        cmd.Parameters.AddWithValue("@PrePaid_Collect", IIf(frmListBaseMaster.chkPrepaid.Checked, frmListBaseMaster.chkPrepaid.Text, frmListBaseMaster.chkCollect.Text))
        cmd.Parameters.AddWithValue("@BLH_ID", If(gBillOfLadingHouseRpt, ""))
        Dim da As New SqlDataAdapter(cmd)
        Dim priceTable As New DataTable
        ' The connection is not opened here; SqlDataAdapter.Fill opens a closed connection and
        ' closes it again itself.
        da.Fill(priceTable)
        Return priceTable
Err_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
    End Function
    ''' <summary>
    ''' Clears the caller's table, then points the ByRef argument at a new table of all active
    ''' FREIGHT_CHARGE_Master rows for the bill, so the caller's variable ends up referring to a
    ''' different object.
    ''' </summary>
    Sub QueryCargo(ByRef dt As DataTable)
        On Error GoTo Err_Renamed
        Dim ocnn As New SqlConnection(strconnDG)
        Dim objRpt As New DataSet
        'select charge name 
        Dim ssql As String = "Select * from FREIGHT_CHARGE_Master Where BLH_ID=@BLH_ID"
        ssql &= " And Continued=1"
        Dim cmd As New SqlCommand(ssql, ocnn)
        cmd.Parameters.AddWithValue("@BLH_ID", If(gBillOfLadingHouseRpt, ""))
        Dim da As New SqlDataAdapter(cmd)
        Me.Cursor = Cursors.WaitCursor
        ocnn.Open()
        If Not IsNothing(dt) Then
            dt.Clear()
        End If
        da.Fill(objRpt, "CargoDesc")
        dt = objRpt.Tables(0)
        Cursor = Cursors.Default
        ocnn.Close()
        Exit Sub
Err_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
        If ocnn IsNot Nothing Then ocnn.Close()
    End Sub
    ''' <summary>
    ''' Shared by every QueryCurr call and cleared before each fill.
    ''' </summary>
    Dim dscurr As New DataSet
    ''' <summary>
    ''' Returns the EXCHANGE of the first row for the given currency; with no matching row, Rows(0)
    ''' raises an error, the message box shows, and the function returns 0, the default Double.
    ''' </summary>
    Function QueryCurr(ByVal curr As String) As Double
        Try
            ' Using closes the connection also when the Return or an error leaves the block.
            Using ocnn As New SqlConnection(strconnDG)
                ocnn.Open()
                Dim ssql As String
                ssql = " select exchange "
                ssql &= " From currency "
                ssql &= " Where currency=@currency"
                Dim cmd As New SqlCommand(ssql, ocnn)
                cmd.Parameters.AddWithValue("@currency", If(curr, ""))
                Dim da As New SqlDataAdapter(cmd)
                dscurr.Clear()
                da.Fill(dscurr)
                Return dscurr.Tables(0).Rows(0).Item("exchange")
            End Using
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Function
    ''' <summary>
    ''' Any error here shows its message and skips every remaining step, so the viewer may be left
    ''' without a report.
    ''' </summary>
    Private Sub frmRptfreightNote_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo Err_Renamed
        Dim obj As New ReportDocument
        Dim gstrReportName As String = "ReportFreightNoteOutbound_House"
        ' The report is looked up by a fixed name beside the executable; if the file is absent the
        ' form shows the path and stays empty.
        Dim appPath As String = Application.StartupPath & "\" & gstrReportName & ".rpt"
        If Not System.IO.File.Exists(appPath) Then
            DisplayMessage(True, "Không có file Report:" & vbCrLf & appPath, "", 48)
            Exit Sub
        End If
        obj.Load(appPath)
        ' Leaves exactly one empty table at index 0 for QueryFreight; QueryBill must also run
        ' before otable is read below.
        OtableFreight.Tables.Clear()
        OtableFreight.Tables.Add()
        QueryBill()
        QueryFreight()
        obj.SetDataSource(OtableFreight.Tables(0))

        Dim r As CrystalDecisions.CrystalReports.Engine.TextObject
        r = obj.ReportDefinition.ReportObjects("MESSRS")
        Dim messrsText As String = frmListBaseHouse_Cargo.txtMessrs.Text
        Dim delim As String = vbCr
        Dim i As Integer, j As Integer
        ' Splitting on vbCr alone drops the carriage returns; with CR LF text each later piece
        ' still starts with its line feed, which counts toward its length.
        Dim lines As String() = Split(messrsText, delim)
        messrsText = ""
        For i = 0 To lines.Length - 1
            messrsText &= lines(i)
            ' Pads each piece to r.Width \ 10 plus one characters: for a width of 3000, a
            ' 20-character piece gets 281 spaces to reach 301, while a piece longer than 300 gets
            ' none.
            For j = lines(i).Length To r.Width \ 10
                messrsText &= " "
            Next j
        Next i
        r.Text = messrsText

        Dim t1 As CrystalDecisions.CrystalReports.Engine.TextObject
        t1 = obj.ReportDefinition.ReportObjects("TAX")
        t1.Text = frmListBaseMaster.txtTaxCode.Text

        ' With no row, these text objects keep what the report file defines.
        If otable.Rows.Count > 0 Then
            Dim t15 As CrystalDecisions.CrystalReports.Engine.TextObject
            t15 = obj.ReportDefinition.ReportObjects("BL_NO")
            t15.Text = otable.Rows(0).Item("BLH_NO").ToString()
            ' Whatever GetMasterNumber returns for the number is appended directly, without a
            ' separator.
            t15.Text &= GetMasterNumber(otable.Rows(0).Item("BLH_NO").ToString())

            Dim t2 As CrystalDecisions.CrystalReports.Engine.TextObject
            t2 = obj.ReportDefinition.ReportObjects("vessel")
            ' A null ETD leaves the date part of this field empty.
            t2.Text = otable.Rows(0).Item("vessel").ToString() & " / " & otable.Rows(0).Item("VoyNo").ToString() & " / " & If(IsDBNull(otable.Rows(0).Item("ETD")), "", CStr(CDate(otable.Rows(0).Item("ETD").ToString()).Date))
            Dim t3 As CrystalDecisions.CrystalReports.Engine.TextObject
            t3 = obj.ReportDefinition.ReportObjects("POL")
            t3.Text = otable.Rows(0).Item("POL").ToString()
            Dim t6 As CrystalDecisions.CrystalReports.Engine.TextObject
            t6 = obj.ReportDefinition.ReportObjects("POD")
            t6.Text = otable.Rows(0).Item("POD").ToString()
            Dim t8 As CrystalDecisions.CrystalReports.Engine.TextObject
            t8 = obj.ReportDefinition.ReportObjects("Dest")
            ' The column is aliased Dest in QueryBill; DataRow lookup by name ignores case, so
            ' "DEST" finds it.
            t8.Text = otable.Rows(0).Item("DEST").ToString()
        End If
        Dim j1 As Double = 0
        Dim tableprice As New DataTable

        Dim txtDate As CrystalDecisions.CrystalReports.Engine.TextObject
        txtDate = obj.ReportDefinition.ReportObjects("Date")
        ' Today's date is turned into text in the current culture's format.
        txtDate.Text = Now.Date
        ' The returned option value is printed unchanged in txtbillfee.
        Dim billfee As String = getOptionValue("frmRptFreightNoteOutbound", "OB", "2", "billfee", "N")

        Dim t11 As CrystalDecisions.CrystalReports.Engine.TextObject
        t11 = obj.ReportDefinition.ReportObjects("txtbillfee")
        t11.Text = billfee

        ' PageMargins is held as Object, so its fields are set late bound from the global margins
        ' before being applied.
        Dim oMargins As Object
        oMargins = obj.PrintOptions.PageMargins
        oMargins.topMargin = gTopM
        oMargins.bottomMargin = gBottomM
        oMargins.leftMargin = gLeftM
        oMargins.rightMargin = gRightM
        obj.PrintOptions.ApplyPageMargins(oMargins)
        ' Orientation follows the check state of the main form's portrait menu item.
        If frmMain.mnuReportOrientationPortrait.Checked = True Then
            obj.PrintOptions.PaperOrientation = PaperOrientation.Portrait

        Else
            obj.PrintOptions.PaperOrientation = PaperOrientation.Landscape
        End If
        obj.Refresh()
        CrystalReportViewer1.ReportSource = obj
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.Show()

        Exit Sub
Err_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub
    Private Sub frmRptfreightNote_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' On close the viewer is passed to ShowReport together with Nothing.
        ShowReport(CrystalReportViewer1, Nothing)
    End Sub
#End Region
End Class

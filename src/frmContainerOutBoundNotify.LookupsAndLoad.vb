' Supports the container outbound notify form: it checks the form before saving, fills its lookup
' combo boxes from the database, sets up the form on load and flips a booking's approval. Each
' Query routine builds a SELECT that returns a value column and a display column, and passes the
' target control and both column names to loadDataToObject. The load handler calls these fillers
' one after another and reads the saved filter and profile. CheckData depends on the shared
' mStatus and mContainerOutboundNotifyId. ApproveContainerOutboundNotify uses the shared
' rsContainerOutboundNotifyList recordset and redraws the grid with mFilter.
Option Strict Off
Option Explicit On
Imports ADODB
Partial Public Class frmContainerOutBoundNotify
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Windows Form Designer generated code "
#End Region

    ''' <summary>
    ''' Returns False when the booking number is empty, when a duplicate is found in Add mode, when
    ''' WeekOfYear gives 0, or when no sale is chosen. Blank company, carrier, port, tranship and
    ''' destination fields only add text to the warning and leave the result True. For example, a
    ''' filled booking and sale with a blank company shows a warning but still returns True.
    ''' </summary>
    Private Function CheckData() As Boolean
        On Error GoTo ErrHandler
        Dim blnRes As Boolean 'Dung de kiem nhap du lieu
        Dim s_Err As String
        Dim sqlSelect As String
        Dim bookingnoStr As String
        blnRes = True 'Ban dau la Ok
        s_Err = ""
        ' An empty booking number shows its own message at once and the checks go on, so the user
        ' can get a second message from the combined warning below.
        If txtBookingNo.Text = "" Then
            blnRes = False
            DisplayMessage(True, "The code not allow NULL value", "", 48)
        End If

        ' The duplicate lookup runs only while mStatus is "Add".
        If mStatus = "Add" Then
            Dim rs As New ADODB.Recordset
            bookingnoStr = txtBookingNo.Text
            sqlSelect = "SELECT * "
            sqlSelect = sqlSelect & "FROM ContainerOutBoundNotify "
            ' Only active rows (Continued=1) count, and the row with the current id is left out. A
            ' match on either the booking number or the trimmed file number is a duplicate. The
            ' booking number is compared as plain text, so % and _ are ordinary characters.
            sqlSelect = sqlSelect & "WHERE (BookingNo = '" & Replace(bookingnoStr, "'", "''") & "' or fileno='" & Replace(txtfileno.Text.Trim, "'", "''") & "') And Continued=1 And ContainerOutboundNotifyID <> '" & mContainerOutboundNotifyId & "'"
            rs.Open(sqlSelect, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
            ' Reading EOF is enough, because any returned row means a duplicate. The later field
            ' checks are then skipped.
            If Not rs.EOF Then
                blnRes = False
                rs.Close()
                DisplayMessage(True, "This Booking number or File No. had already in database, please check again!", "", 48)
                ' CheckData is never assigned before this exit, so the function returns False, the
                ' Boolean default.
                Exit Function
            End If
            rs.Close()
        End If

        If WeekOfYear() = 0 Then
            blnRes = False
            s_Err = s_Err & "The Booking date is invalid. Please check again."
        End If

        If Len(cbosale.Text) = 0 Then
            blnRes = False
            s_Err = s_Err & "The Sale Name is invalid. Please check again."
        End If

        ' Unlike the checks above, this one and the ones after it leave blnRes unchanged.
        If Len(cboCompany.Text) = 0 Then
            s_Err = s_Err & "The Company Name is invalid. Please check again."
        End If
        If cboOceanVessel.Text = "" Then
        End If
        If cboVessel.Text = "" Then
            s_Err = s_Err & "The Carrier is invalid. Please check again."
        End If
        If cboPortOfLoading.Text = "" Then
            s_Err = s_Err & "The Port of Loading is invalid. Please check again."
        End If
        If cbotranship.Text = "" Then
            s_Err = s_Err & "The Tranship port is invalid. Please check again."
        End If
        If cboOceanVessel.Text = "" Then

        End If
        If cboPortOfUnLoading.Text = "" Then
            s_Err = s_Err & "The Port of Discharge is invalid. Please check again."
        End If
        If cboDestination.Text = "" Then
            s_Err = s_Err & "The Final Destination is invalid. Please check again."
        End If
        ' The messages are joined with no separator and shown together in one warning.
        If s_Err <> "" Then
            DisplayMessage(True, s_Err, "", 48)
        End If
        CheckData = blnRes
        Exit Function
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        CheckData = False
    End Function
    Private Function CheckDataEDI() As Boolean
        On Error GoTo ErrHandler
        Exit Function
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Function
    ''' <summary>
    ''' Fills whichever combo is passed in with active ports, keyed by Port_Code and sorted by port
    ''' name in descending order. The shown text joins name and code, so port "Alpha" with code
    ''' "AAA" appears as "Alpha-AAA".
    ''' </summary>
    Sub QueryPort(ByRef combo As Object)
        On Error GoTo ErrHandler
        Dim str_val As String = "Port_Code"
        Dim sqlStr As String
        Dim str_disp As String = "Port"
        sqlStr = "Select Port_Code,Port + '-' + Port_Code as Port From Port where Continued=1 Order By Port desc"
        loadDataToObject(combo, sqlStr, str_val, str_disp)

        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Lists active terminals keyed and sorted, descending, by Code, and shows TerminalName.
    ''' </summary>
    Sub QueryICD(ByRef combo As Object)
        On Error GoTo ErrHandler
        Dim str_val As String = "Code"
        Dim sqlStr As String
        Dim str_disp As String = "TerminalName"
        sqlStr = "Select Code,TerminalName From Terminal where Continued=1 Order By Code desc"
        loadDataToObject(combo, sqlStr, str_val, str_disp)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Fills cboCompany with active customers keyed by Customer_ID and sorted by company name in
    ''' descending order.
    ''' </summary>
    Sub QueryCustomer()
        On Error GoTo ErrHandler
        Dim str_val As String = "Customer_ID"
        Dim sqlStr As String
        Dim str_disp As String = "Company"
        sqlStr = "Select Customer_ID,Company From Customer where Continued=1 Order By Company desc"
        loadDataToObject(cboCompany, sqlStr, str_val, str_disp)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Value and display are the same column, so the selected value is the commodity text itself.
    ''' </summary>
    Sub QueryCommondity()
        On Error GoTo ErrHandler
        Dim str_val As String = "Commondity"
        Dim sqlStr As String
        Dim str_disp As String = "Commondity"
        sqlStr = "Select Commondity,Commondity From Commondity where Continued=1 Order By Commondity desc"
        loadDataToObject(cboCommondity, sqlStr, str_val, str_disp)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Sub QueryShipperRefNo()

    End Sub
    Sub QueryVVIPCode()
        On Error GoTo ErrHandler

        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Carriers come from the notify table itself, with DISTINCT and no Continued filter, so only
    ''' carriers already used on a notification are offered.
    ''' </summary>
    Sub QueryVessel()
        On Error GoTo ErrHandler
        Dim str_val As String = "carrier"
        Dim sqlStr As String
        Dim str_disp As String = "carrier"
        sqlStr = "Select distinct carrier  "
        sqlStr = sqlStr & " From containeroutboundnotify order by carrier "
        loadDataToObject(cboVessel, sqlStr, str_val, str_disp)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' The distinct voyage numbers go into txtPreVoyNo, which is passed to loadDataToObject like
    ''' the combo boxes.
    ''' </summary>
    Sub QueryVoy()
        On Error GoTo ErrHandler
        Dim str_val As String = "voyno"
        Dim sqlStr As String
        Dim str_disp As String = "voyno"
        sqlStr = "Select distinct voyno  "
        sqlStr = sqlStr & " From containeroutboundnotify order by voyno "
        loadDataToObject(txtPreVoyNo, sqlStr, str_val, str_disp)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Depends on dtpLeavingDate, so it must run after the leaving date is set. It replaces
    ''' whatever QueryVessel put in cboVessel with schedules for that date.
    ''' </summary>
    Sub QueryVesselEdit()
        On Error GoTo ErrHandler
        Dim str_val As String = "SailingScheduleID"
        Dim sqlStr As String
        Dim str_disp As String = "value"

        sqlStr = "Select SailingScheduleID,Vessel + '-' + voyNo as value "
        ' The date goes into the SQL as text in the yyyyMMdd format, and only schedules
        ' whose ETD equals that date are listed. The values here are SailingScheduleID, while
        ' QueryVessel fills the same combo with carrier names.
        sqlStr = sqlStr & " From SailingSchedule,vessel where SailingSchedule.Vessel_ID=Vessel.Vessel_ID and  SailingSchedule.Continued=1  and ETD='" & dtpLeavingDate.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' Order By Vessel_Code desc"
        loadDataToObject(cboVessel, sqlStr, str_val, str_disp)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Shows SaleCode but sorts by SaleName, so the codes in the list may not be in alphabetical
    ''' order.
    ''' </summary>
    Sub QuerySale()
        On Error GoTo ErrHandler
        Dim str_val As String = "Sale_ID"
        Dim sqlStr As String
        Dim str_disp As String = "SaleCode"
        sqlStr = "Select Sale_ID,SaleCode From Sale where    Continued=1 Order By SaleName ASC"
        loadDataToObject(cbosale, sqlStr, str_val, str_disp)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Lists the active contact names for one customer. Apostrophes in cusid are doubled before
    ''' they go into the SQL. Value and display are both PIC, so the selected value is the contact
    ''' name and not the customer id.
    ''' </summary>
    Sub QueryPresentative(ByVal cusid As String)
        On Error GoTo ErrHandler
        Dim str_val As String = "PIC"
        Dim sqlStr As String
        Dim str_disp As String = "PIC"
        sqlStr = "Select Customer_ID,PIC From PIC where Customer_ID='" & Replace(cusid, "'", "''") & "' and Continued=1 Order By PIC"
        loadDataToObject(cboRepresentative, sqlStr, str_val, str_disp)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' The display column joins code and name as "code - name", and the list is sorted by code.
    ''' </summary>
    Sub QueryMarket()
        On Error GoTo ErrHandler
        Dim str_val As String = "Market_ID"
        Dim sqlStr As String
        Dim str_disp As String = "_Market"
        sqlStr = "Select market_ID, MarketCode +' - '+ Market as _Market From Market where Continued=1 Order By MarketCode"
        loadDataToObject(cboMarket, sqlStr, str_val, str_disp)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' No Continued filter is applied here, so every shipping line row is listed.
    ''' </summary>
    Sub QueryShippingline()
        On Error GoTo ErrHandler
        Dim str_val As String = "shippinglineid"
        Dim sqlStr As String
        Dim str_disp As String = "shippingline"
        sqlStr = "Select shippinglineid, shippingline From shippingline  Order By shippingline"
        loadDataToObject(cboshippingline, sqlStr, str_val, str_disp)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Sub cmdFind_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFind.Click
        On Error GoTo ErrHandler
        Dim sKey As String

        sKey = MakeFilter(txtContainerOutboundNotify.Text, " ")
        ' Searches only when there is search text and cboFind resolves to a column; otherwise the
        ' click does nothing.
        If txtContainerOutboundNotify.Text.Trim <> "" And FindValueID(cboFind, cboFind.Text.Trim) <> "" Then
            FindCombo(txtContainerOutboundNotify.Text.Trim, FindValueID(cboFind, cboFind.Text.Trim), dgdContianerOutboundNotify)
        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Lists active mother-vessel schedules as "vessel-number" and sorts them by that joined text.
    ''' </summary>
    Sub QueryOceVessel()
        On Error GoTo ErrHandler
        Dim str_val As String = "MotherSailingScheduleID"
        Dim sqlStr As String
        Dim str_disp As String = "value"
        sqlStr = "Select MotherSailingScheduleID,Vessel + '-' + MotherVesselNo as value "
        sqlStr = sqlStr & " From MotherSailingSchedule,vessel where MotherSailingSchedule.MotherVesselID=Vessel.Vessel_ID and  MotherSailingSchedule.Continued=1 Order By value "

        loadDataToObject(cboOceanVessel, sqlStr, str_val, str_disp)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Function GetCountContainerManagerment() As Boolean
        Try

        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", 48)

        End Try
    End Function
    Sub ADDEMPTYICD()

    End Sub
    Private Sub frmContainerOutBoundNotify_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrHandler
        Me.dtpLeavingDate.Enabled = True
        SetDefaultGrid(dgdContianerOutboundNotify, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        SetDefaultGrid(dgdSplitContainer, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        ' mStatus starts as "Normal", so CheckData skips its duplicate query until the status
        ' becomes "Add".
        mStatus = "Normal"
        blnUpdated = False
        Me.GroupBox4.Enabled = False
        Wait = 0
        mContainerOutboundNotifyId = "{00000000-0000-0000-0000-000000000000}"
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        fraUpdate.Visible = False

        fraReportSplitBooking.Visible = False

        grpDelayBooking.Visible = False
        LoadComboFind(cboFind, dgdContianerOutboundNotify)

        Me.chkCheckOrder.Checked = False

        QuerySale()

        ' The empty-container place combo is filled from terminals, not from ports.
        Me.QueryICD(Me.cboEmptyContainerPlace)

        loadService()

        QueryMarket()
        QueryShippingline()
        QueryShipperRefNo()
        QueryVVIPCode()
        ' obj is a late-bound handle that is reused for each port combo, which Option Strict Off
        ' allows. A combo is filled only when it has no items, so items already there are never
        ' loaded twice.
        Dim obj As New Object
        obj = cboPortOfUnLoading
        If obj.Items.Count = 0 Then
            QueryPort(obj)
        End If
        obj = cboDestination
        If obj.Items.Count = 0 Then
            QueryPort(obj)
        End If
        obj = cbotranship
        If obj.Items.Count = 0 Then
            QueryPort(obj)
        End If
        ' At load, cboVessel holds carrier names; QueryVesselEdit later swaps them for schedule
        ' ids.
        QueryVessel()

        QueryVoy()

        obj = cboPortOfLoading
        If cboPortOfLoading.Items.Count = 0 Then
            QueryPort(obj)
        End If
        QueryOceVessel()
        queryBookingPerson()

        QueryCustomer()
        QueryCommondity()

        'goi du lieu toil userSetting
        mFilter = objUserSetting.GetCParm("frmContainerOutBoundNotify.mFilter")
        ' The saved form profile is applied for every profile except CALTEZA_IOB.
        If gOptCurProfile <> "CALTEZA_IOB" Then
            objProfile.Profile(gOptCurProfile, Me.Name, "Get")
        End If

        'color

        dtp = False
        ' The form is sized from the main form. For example, a main form 1000 high and 800 wide
        ' gives 900 by 680.
        Me.Height = CType(Variable.ctrFrmMain.Height * 0.9, Short)
        Me.Width = CType(Variable.ctrFrmMain.Width * 0.85, Short)
        Me.Cursor = System.Windows.Forms.Cursors.Default

        'end color
        screenbkH = frmMain.Height
        screenbkV = frmMain.Width

        ReFormat()
        Me.BackColor = gMaunen
        Me.tbcCongTy.BackColor = gMauFra
        Me.tbcContainer.BackColor = gMauFra
        Me.tbcGhiChu.BackColor = gMauFra
        Dim ds As System.Data.DataSet
        Dim strSW As String
        ds = New System.Data.DataSet
        strSW = "select optionvalue from [Option] where optioncode='EmailServer' "
        ds = ReadDataSet(strSW)


        If ds.Tables(0).Rows.Count > 0 Then


        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Sub frmContainerOutBoundNotify_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        On Error GoTo ErrHandler

        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Sub frmListVVIP_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo ErrHandler
        ' Closing the form goes through the cancel button's handler, using the same sender and
        ' arguments.
        cmdCancel_Click(eventSender, eventArgs)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' COUNT on a column skips NULLs and there is no Continued filter, so 3 rows with one NULL code
    ''' give 2.
    ''' </summary>
    Function CodeContainerOutboundNotify() As Integer
        Dim rs As New ADODB.Recordset
        rs.Open("select Count(ContainerOutboundNotify_Code) as CountNo from ContainerOutboundNotify", strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
        CodeContainerOutboundNotify = rs.Fields("CountNo").Value
        rs.Close()
    End Function
    Public Sub smnuAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub
    'them du lieu 
    Sub insert()


        ' Clears the entry controls for a new record. The dates, sale, shipping line and service
        ' fields are left unchanged.
        cboVessel.Text = ""
        cboOceanVessel.Text = ""
        cbotranship.Text = ""
        cboPortOfLoading.Text = ""
        cboCompany.Text = ""
        cboRepresentative.Text = ""
        cboCommondity.Text = ""

        cboPortOfUnLoading.Text = ""
        cboDestination.Text = ""
        cboMarket.Text = ""


        txtPreVoyNo.Text = ""
        txtFeederCapacity.Text = ""
        txtFeederSlot.Text = ""
        txtVIA2.Text = ""

        txtVia3.Text = ""
        txtvia4.Text = ""

        txtBookingNo.Text = ""
        txtServiceContract.Text = ""
        txtServiceFeeder.Text = ""

        txtTruckCompany.Text = ""
        txtReceiptContainer.Text = ""

        txtCold.Text = ""
        txtVentilation.Text = ""
        txtSpencialEquipment.Text = ""
        chkLoCalcargo.Checked = False
        chkEmptyMoving.Checked = False
        chkSOC.Checked = False
        chkTranSiteCargo.Checked = False

        chkFOBCargo.Checked = False
        chkSlotExchange.Checked = False

        txtMWL.Text = ""
        txtMWMP.Text = ""

        cboEmptyContainerPlace.Text = ""
        txtPackingWay.Text = ""
        txtCustomsLiquidate.Text = ""
        txtReturnPlace.Text = ""
        txtgio1.Text = ""
        txtgio2.Text = ""
        txtPaymentTerm.Text = ""

    End Sub


    ''' <summary>
    ''' Flips the Approve flag of the selected grid row. This needs both an Editable cell value of
    ''' true and the "Approve" right on mnuCustomerService. Either way, the grid is then reloaded
    ''' with mFilter at the same row.
    ''' </summary>
    Sub ApproveContainerOutboundNotify()
        On Error GoTo ErrHandler
        Dim CurrItem As Integer
        Dim sqlUpdate As String
        Dim AppValue As Boolean

        ' When the table is empty, CurrItem stays 0.
        If oTable.Rows.Count > 0 Then
            CurrItem = dgdContianerOutboundNotify.CurrentRow.Index
        End If

        If Not dgdContianerOutboundNotify("Editable", CurrItem).Value Or Not UserRightForm.UserRight("mnuCustomerService", "Approve") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
            ' When the request is refused, the grid is reloaded here and again after the If block.
            QueryContainerOutboundNotify(mFilter, 1, CurrItem)
        Else
            sqlUpdate = "Select * from ContainerOutboundNotify where ContainerOutBoundNotifyId= '" & Replace(dgdContianerOutboundNotify("ContainerOutBoundNotifyId", CurrItem).Value.ToString, "'", "''") & "'"
            rsContainerOutboundNotifyList.Open(sqlUpdate, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)

            ' The stored value is inverted, so True becomes False and False becomes True. Update
            ' with a field name and a value writes it back through the open recordset.
            AppValue = Not rsContainerOutboundNotifyList.Fields("Approve").Value
            rsContainerOutboundNotifyList.Update("Approve", AppValue)
            rsContainerOutboundNotifyList.Close()
        End If
        QueryContainerOutboundNotify(mFilter, 1, CurrItem)

        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

End Class

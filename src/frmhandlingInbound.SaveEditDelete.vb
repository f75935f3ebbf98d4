' Keeps the list of inbound freight and charge rows stored in handlingInbound, showing them in
' dgdPort and editing them in the fraUpdate frame. The form-level mStatus field drives the flow:
' "Normal" is browsing, and Add or Edit hide the grid behind the frame, disable the menu and set
' mHandlingInboundId before cmdOK_Click saves. cmdOK_Click writes through an ADODB recordset on
' strconn, then calls QueryPort, which refills the grid through SqlClient on strconnDG using
' mFilter and reselects the saved row. Deleting only sets continued to 0, and approving toggles
' Approve. Both are refused for rows that are approved or not editable, or for users without the
' matching right.
Option Strict Off
Option Explicit On
Imports ADODB
Partial Public Class frmhandlingInbound
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Checks the Debit and Credit amounts, then inserts or updates one handlingInbound row from
    ''' the frame's controls, and finally returns the form to browse mode. Any error jumps to
    ''' err_trap, which shows the message and closes the recordset but leaves mStatus, the frame and
    ''' the disabled menu as they were, so the user can correct the input and press OK again.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        On Error GoTo err_trap
        Dim curRow As Integer
        Dim mrsMain As New ADODB.Recordset
        curRow = 0
        'Check:
        If txtpricecredit.Text.Trim.Length = 0 Then txtpricecredit.Text = 0
        If txtPrice.Text.Trim.Length = 0 Then txtPrice.Text = 0
        If txttax.Text.Trim.Length = 0 Then txttax.Text = 0
        ' This compares values, so "0.00" also counts as empty. One of Debit or Credit must be
        ' non-zero, and not both: "5" and "0" passes, "5" and "5" is refused, "0" and "0" is
        ' refused.
        If Val(txtpricecredit.Text) <> 0 And Val(txtPrice.Text) <> 0 Then
            DisplayMessage(True, "Chỉ được nhập 1 loại Debit hay Credit cùng 1 thời điểm.", "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Val(txtpricecredit.Text) = 0 And Val(txtPrice.Text) = 0 Then
            DisplayMessage(True, "Kiểm tra lại số liệu Price.", "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The current grid row is captured before the save so that QueryPort can reselect it
        ' afterwards; in Add mode curRow stays 0, and QueryPort ignores that location.
        If mStatus = "Edit" Then curRow = dgdPort.CurrentRow.Index
        If mStatus = "Add" Or mStatus = "Edit" Then
            'Update to database
            Dim strSQL As String
            Dim strShipmentId As String
            strSQL = "SELECT * "
            strSQL = strSQL & "FROM handlingInbound "
            ' smnuAdd_Click sets mHandlingInboundId to the same id this clause excludes, so Add
            ' finds no row and falls into AddNew below. Only live rows (continued=1) can be
            ' matched for update.
            strSQL = strSQL & "WHERE handlingInboundid = '" & Replace(mHandlingInboundId, "'", "''") & "' AND handlingInboundid <> '{00000000-0000-0000-0000-000000000000}' and continued=1 "
            mrsMain.Open(strSQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
            With mrsMain
                ' No matching row means a new record is created with a fresh id; an existing row
                ' has every field listed below overwritten.
                If .EOF Then
                    .AddNew()
                    .Fields("handlingInboundid").Value = uniqueidentifier.NewId()
                End If
                strShipmentId = .Fields("handlingInboundid").Value
                ' The id found for the selected combo text is wrapped in braces, the same {…} form
                ' this file uses when it compares handlingInboundid values.
                .Fields("blib_id").Value = "{" & FindValueID(cbobillmaster, cbobillmaster.Text) & "}"
                .Fields("agencyname").Value = cboagencyname.Text
                .Fields("customerid").Value = "{" & FindValueID(cboagencyname, cboagencyname.Text) & "}"
                .Fields("unit").Value = txtUnit.Text
                .Fields("quantity").Value = txtQuantity.Text
                .Fields("no").Value = txtNo.Text
                .Fields("ngay").Value = txtngay.Text
                .Fields("priceDebittruocthue").Value = txtPriceDebitTruocthue.Text
                .Fields("taxpriceDebit").Value = txtTaxPricedebit.Text
                .Fields("priceDebit").Value = txtPrice.Text
                .Fields("priceCredittruocthue").Value = txtPriceCreditTruocThue.Text
                .Fields("taxpricecredit").Value = txtTaxPriceCredit.Text
                .Fields("priceCredit").Value = txtpricecredit.Text
                .Fields("currency").Value = cbocurr.Text
                ' Both remark fields are stored trimmed and upper-cased, whatever the user typed.
                .Fields("remarks").Value = UCase(Trim(txtremarks.Text))
                .Fields("remarkscredit").Value = UCase(Trim(txtremarksCredit.Text))
                .Fields("charge_code").Value = cbocharge.Text
                .Fields("thanhtoan").Value = chkPayment.Checked
                .Fields("checkprint").Value = chkprint.Checked
                .Fields("chungtu").Value = txtDoc.Text
                .Fields("ngaythanhtoan").Value = txtDate.Text
                .Fields("soptpc").Value = txtSoPTPC.Text
                ' The new or changed row is written only here; if this fails, control goes to
                ' err_trap before any of the browse-mode steps below run.
                .Update()
            End With
            mrsMain.Close()
            ' Back to browse mode: the grid is re-enabled and the frame hidden, then the grid is
            ' reloaded with the current filter and the row that was edited is selected again.
            ' blnUpdated records that data changed.
            dgdPort.Enabled = True
            fraUpdate.Visible = False
            ReFormat()
            SetMenu(True)
            QueryPort(mFilter, 1, curRow)
            mStatus = "Normal"
            blnUpdated = True
            cmdOK.Enabled = False
        End If
        ' Runs even when validation passed but mStatus was neither Add nor Edit, so the title
        ' always matches the current status.
        reText(mStatus)
        Exit Sub
err_trap:
        MsgBox(msgErr(Me, Err.Description, ""))
        CloseRecordset(mrsMain)
    End Sub
    ''' <summary>
    ''' Fills the bill-of-lading combo; each item's value is blib_id and its text is the combined
    ''' bill number and house bill text.
    ''' </summary>
    Public Sub QueryBillmaster()
        On Error GoTo err_trap
        cbobillmaster.Items.Clear()
        Dim _ValueMember, _DisplayMember, _sql As String
        _ValueMember = "blib_id"
        _DisplayMember = "hbl"
        ' The display text is blib_no, two spaces and hbl, aliased as hbl. MakeQueryPort builds
        ' the same expression, so the grid's hbl column shows the same text as the combo.
        _sql = "Select blib_id, blib_no+ '  ' + hbl as hbl From billofladingib where continued=1 Order By hbl"
        loadDataToObject_(cbobillmaster, _sql, _ValueMember, _DisplayMember)
        Exit Sub
err_trap:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Public Sub QueryCurr()
        On Error GoTo err_trap
        Dim _valueMember, _displayMember, _sql As String
        _valueMember = "currencyid"
        _displayMember = "currency"
        _sql = "Select currencyid, currency From currency  where continued=1 Order By currency"
        loadDataToObject(cbocurr, _sql, _valueMember, _displayMember)
        Exit Sub
err_trap:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Fills the agency combo with live customers; cmdOK_Click stores both the chosen company text
    ''' and its looked-up Customer_id.
    ''' </summary>
    Public Sub QueryAgency()
        On Error GoTo err_trap
        Dim _ValueMember, _DisplayMember, _sql As String
        cboagencyname.Items.Clear()
        _ValueMember = "Customer_id"
        _DisplayMember = "Company"
        _sql = "Select Customer_id,  company From customer  where continued=1 Order By company"
        loadDataToObject_(cboagencyname, _sql, _ValueMember, _DisplayMember)
        Exit Sub
err_trap:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Sets up the form: formats both grids and loads the find and lookup combos. It restores a
    ''' saved profile unless gOptCurProfile holds the one value that is excluded, then sizes the
    ''' form against ctrFrmMain. This method does not call QueryPort.
    ''' </summary>
    Private Sub frmListPort_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo err_trap
        mStatus = "Normal"
        blnUpdated = False
        'Set datagrid properties
        SetDefaultGrid(dgdPort, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        SetDefaultGrid(dgdNumber, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        frmCommissionInbound = "{00000000-0000-0000-0000-000000000000}"
        Me.Cursor = Cursors.WaitCursor
        fraUpdate.Visible = False

        LoadComboFind(cboFind, dgdPort)
        QueryAgency()
        QueryBillmaster()
        QueryCurr()
        QueryCombo()
        ' The stored profile for this form is read only when the current profile differs from the
        ' string tested here.
        If gOptCurProfile <> "CALTEZA_IOB" Then
            objProfile.Profile(gOptCurProfile, Me.Name, "Get")
        End If
        UpdateFrame()

        ' The form takes 90% of the main container's height and 85% of its width; a 1000-by-800
        ' container gives a 900-high, 680-wide form.
        Me.Height = CShort(ctrFrmMain.Height * 0.9)
        Me.Width = CShort(ctrFrmMain.Width * 0.85)
        Me.Cursor = Cursors.Default
        ReFormat()
        Me.BackColor = gMaunen
        fraUpdate.BackColor = gMauFra
        Exit Sub
err_trap:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub frmListPort_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        On Error GoTo err_trap
        Exit Sub
err_trap:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Closing the form goes through cmdCancel_Click, the same path as the Cancel button.
    ''' </summary>
    Private Sub frmListCommodity_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo err_trap
        cmdCancel_Click(eventSender, eventArgs)
        Exit Sub
err_trap:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    'Make SQL Port

    Private Function MakeQueryPortNumber(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo err_trap
        MakeQueryPortNumber = " select "
        MakeQueryPortNumber = MakeQueryPortNumber & " distinct No from handlingInbound "
        MakeQueryPortNumber = MakeQueryPortNumber & "WHERE  "
        MakeQueryPortNumber = MakeQueryPortNumber & ""
        MakeQueryPortNumber = MakeQueryPortNumber & " handlingInbound.Continued = 1 "
        If Not IsNothing(argCriteria) And argCriteria.Trim <> "" Then
            Return MakeQueryPortNumber & argCriteria & " order by No "
        Else
            Return MakeQueryPortNumber & " order by No "
        End If
        Exit Function
err_trap:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return MakeQueryPortNumber
    End Function

    ''' <summary>
    ''' Builds the grid query by putting strCarrierSelect in front and strCarrierOrder1 at the end.
    ''' The query joins each charge row to its bill of lading by blib_id, and the left join keeps
    ''' rows that have no matching bill.
    ''' </summary>
    Private Function MakeQueryPort(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo err_trap
        MakeQueryPort = strCarrierSelect
        MakeQueryPort = MakeQueryPort & " handlingInboundid,handlingInbound.blib_id,blib_no+ '  ' + hbl as hbl,unit,charge_code,no,ngay,quantity,checkprint,billofladingib.blib_no as blib_no , ref,handlingInbound.agencyname,priceDebittruocthue,taxpricedebit,pricedebit,pricecredittruocthue,taxpricecredit,pricecredit,handlingInbound.tax as tax ,handlingInbound.currency as currency ,handlingInbound.remarks,handlingInbound.remarkscredit,thanhtoan,chungtu,ngaythanhtoan,soptpc,handlingInbound.userid,handlingInbound.updatetime,handlingInbound.approve,handlingInbound.editable,handlingInbound.continued FROM (handlingInbound left join billofladingib on handlingInbound.blib_id=billofladingib.blib_id )  "
        ' SQL gives AND precedence over OR, so this reads as: placeholder id, OR (live AND some
        ' price non-zero AND any appended criteria). The placeholder row therefore passes whatever
        ' filter is appended.
        MakeQueryPort = MakeQueryPort & "WHERE (handlingInboundid = '{00000000-0000-0000-0000-000000000000}') "
        MakeQueryPort = MakeQueryPort & "OR ("
        MakeQueryPort = MakeQueryPort & " handlingInbound.Continued = 1 "
        ' A row whose Debit and Credit are both zero is hidden; cmdOK_Click refuses to save such a
        ' row.
        MakeQueryPort = MakeQueryPort & ") and (pricecredit<>'0' or pricedebit <>'0') "
        If Not IsNothing(argCriteria) And argCriteria.Trim <> "" Then
            MakeQueryPort = MakeQueryPort & argCriteria
        End If
        Return MakeQueryPort & strCarrierOrder1
        Exit Function
err_trap:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return MakeQueryPort
    End Function
    'Make Code
    Public Function CodePort() As Integer
        Dim CountNo As Integer
        Dim rsMail As New ADODB.Recordset
        rsMail.Open("select Count(Port_Code) as CountNo from Port", strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
        CountNo = rsMail.Fields("CountNo").Value
        rsMail.Close()
        Return CountNo
    End Function
    ''' <summary>
    ''' Add is allowed only while browsing and only with the Add right. It opens the frame with
    ''' default amounts, USD currency and cleared payment fields; fields not set here keep whatever
    ''' they last showed.
    ''' </summary>
    Public Sub smnuAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuAdd.Click
        On Error GoTo err_trap
        If mStatus = "Normal" And UserRightForm.UserRight("frmhandlingInbound", "Add") Then
            dgdPort.Enabled = False
            fraUpdate.Visible = True
            ReFormat()
            SetMenu(False)
            ' This id cannot match the WHERE clause in cmdOK_Click, so saving will insert a new
            ' row.
            mHandlingInboundId = "{00000000-0000-0000-0000-000000000000}"
            mStatus = "Add"
            reText(mStatus)
            txttax.Text = "0"
            txtPrice.Text = "0"
            txtpricecredit.Text = "0"
            cbocurr.Text = "USD"
            txtremarks.Text = ""
            chkPayment.Checked = False
            txtSoPTPC.Text = ""
            txtDate.Text = ""
            txtDoc.Text = ""
            chkprint.Checked = False
            cmdOK.Enabled = True
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Pgải Đựơc Cầp Quyền"), "", MsgBoxStyle.Exclamation)
        End If

        Exit Sub
err_trap:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Toggles the Approve flag of the current grid row, then reloads the grid with that row still
    ''' selected. A row whose Editable value is False is refused, and so is a user without the
    ''' Approve right; a null Editable counts as editable.
    ''' </summary>
    Public Sub ApprovePort()
        On Error GoTo err_trap

        'Update approved status
        Dim rowindex As Integer
        Dim Approved As Boolean
        Dim strSelect As String
        rowindex = dgdPort.CurrentRow.Index
        If (Not IsDBNull(dgdPort.Item("Editable", rowindex).Value) AndAlso Not dgdPort.Item("Editable", rowindex).Value) Or Not UserRightForm.UserRight("frmhandlingInbound", "Approve") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Phải Đựơc Cầp Quyền"), "", MsgBoxStyle.Exclamation)
            QueryPort(mFilter, 1, rowindex)
        Else
            ' rsPortList is a recordset kept by the form rather than declared here; err_trap
            ' closes it if the open or the update fails.
            strSelect = "Select * from handlingInbound where handlingInboundid= '" & dgdPort.Item("handlingInboundid", rowindex).Value.ToString.Replace("'", "''") & "'"
            rsPortList.Open(strSelect, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)

            ' This toggles approval: an approved row becomes unapproved and the other way round; a
            ' null Approve counts as unapproved. Update(field, value) writes and saves in one call.
            Approved = IsDBNull(rsPortList.Fields("Approve").Value) OrElse Not rsPortList.Fields("Approve").Value
            rsPortList.Update("Approve", Approved)
            rsPortList.Close()
        End If
        QueryPort(mFilter, 1, rowindex)
        Exit Sub
err_trap:
        MsgBox(msgErr(Me, Err.Description, ""))
        CloseRecordset(rsPortList)
    End Sub
    ''' <summary>
    ''' Soft-deletes the grid row at index by setting continued to 0, which hides it from every
    ''' query in this file. The checks run in this order: approved row, non-editable row, missing
    ''' Delete right, then user confirmation; a Nothing or null flag counts as allowed. The grid is
    ''' not reloaded here, and blnUpdated is set only when the delete goes through.
    ''' </summary>
    Public Sub DeleteRow(ByVal index As Integer)
        On Error GoTo err_trap
        Dim rndom As New ADODB.Recordset
        If IsNothing(dgdPort.Item("Approve", index).Value) = False AndAlso IsDBNull(dgdPort.Item("Approve", index).Value) = False Then
            If dgdPort.Item("Approve", index).Value Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If
        If IsNothing(dgdPort.Item("Editable", index).Value) = False AndAlso IsDBNull(dgdPort.Item("Editable", index).Value) = False Then
            If Not dgdPort.Item("Editable", index).Value Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If
        If UserRightForm.UserRight("frmhandlingInbound", "Delete") = False Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        'Ask confirmation before deleting
        Dim mQuestion As String
        mQuestion = "Delete the Agency : " & dgdPort.Item("AgencyName", index).Value.ToString
        ' Only an Ok answer goes on to the delete; any other answer leaves the row untouched.
        If ConfirmMessage(True, mQuestion) <> MsgBoxResult.Ok Then Exit Sub
        'Update to database
        Dim strSelect As String
        strSelect = "Select * from handlingInbound where handlingInboundid= '" & dgdPort.Item("handlingInboundid", index).Value.ToString.Replace("'", "''") & "'"
        rndom.Open(strSelect, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
        rndom.Fields("continued").Value = 0
        rndom.Update()
        rndom.Requery()
        rndom.Close()
        blnUpdated = True
        Exit Sub
err_trap:
        MsgBox(msgErr(Me, Err.Description, ""))
        CloseRecordset(rndom)
    End Sub
    Public Sub smnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Opens the frame to edit the current row. It needs Normal status, a row that is not approved
    ''' and is editable (null values count as allowed), and the Edit right; otherwise the user sees
    ''' a message.
    ''' </summary>
    Public Sub smnuEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuEdit.Click
        On Error GoTo err_trap
        cmdOK.Enabled = True
        If dgdPort.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim intRowIndex As Integer
        Dim blnApproved As Boolean
        Dim blnEditable As Boolean
        intRowIndex = dgdPort.CurrentRow.Index
        If intRowIndex >= 0 Then
            ' A null Approve or Editable value is treated as allowed, as in DeleteRow.
            blnApproved = Not IsDBNull(dgdPort.Item("Approve", intRowIndex).Value) AndAlso dgdPort.Item("Approve", intRowIndex).Value
            blnEditable = IsDBNull(dgdPort.Item("Editable", intRowIndex).Value) OrElse dgdPort.Item("Editable", intRowIndex).Value
            If mStatus = "Normal" And blnApproved = False And blnEditable = True And UserRightForm.UserRight("frmhandlingInbound", "Edit") Then
                dgdPort.Height = 306
                dgdPort.Enabled = False
                fraUpdate.Visible = True
                ReFormat()
                SetMenu(False)
                ' The row id is kept as text so that cmdOK_Click can find this exact record again
                ' when saving.
                mHandlingInboundId = dgdPort.Item("handlingInboundid", intRowIndex).Value.ToString
                mStatus = "Edit"
                reText(mStatus)
                ' RefreshData gets the grid row index to fill the frame for editing.
                RefreshData(intRowIndex)
            Else
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
            End If
        End If
        Exit Sub
err_trap:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Sets the window title for the given status; any other status leaves the title unchanged. The
    ''' parameter has the same name as the form's mStatus field and hides it within this method.
    ''' </summary>
    Public Sub reText(ByVal mStatus As String)

        Select Case mStatus
            Case "Normal"
                Me.Text = "Freight & Charges (Inbound) "
            Case "Edit"
                Me.Text = "Freight & Charges (Inbound) -> Edit."
            Case "Add"
                Me.Text = "Freight & Charges (Inbound) -> Add."

        End Select
    End Sub
    Public Sub smnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuExit.Click
        On Error GoTo err_trap
        Me.Close()
        Exit Sub
err_trap:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Rebuilds dgdPort from MakeQueryPort, using a SqlClient connection on strconnDG rather than
    ''' the ADODB strconn used for writes. The filled table is also kept in oTable, and a "No data"
    ''' message is shown when the result is empty. A Nothing criteria is replaced by an empty one.
    ''' </summary>
    Private Sub QueryPort(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo err_trap

        Dim cnDataGrid As New SqlClient.SqlConnection(strconnDG)
        Dim adDataGrid As SqlClient.SqlDataAdapter
        Dim cmdDataGrid As SqlClient.SqlCommand
        Dim dsDataGrid As New DataSet
        Dim strSQL As String
        If IsNothing(argCriteria) Then
            strSQL = MakeQueryPort("", 1)
        Else
            strSQL = MakeQueryPort(argCriteria, index)
        End If

        cmdDataGrid = New SqlClient.SqlCommand(strSQL, cnDataGrid)
        adDataGrid = New SqlClient.SqlDataAdapter(cmdDataGrid)

        Me.Cursor = Cursors.WaitCursor

        cnDataGrid.Open()
        adDataGrid.Fill(dsDataGrid, "PortList")
        cnDataGrid.Close()
        oTable = dsDataGrid.Tables(0)
        dgdPort.DataSource = dsDataGrid.Tables("PortList")

        If dgdPort.Enabled = False Then dgdPort.Enabled = True
        Me.Cursor = Cursors.Default

        If dgdPort.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), "", MsgBoxStyle.Exclamation)
        End If
        InsertAutoNumberToGrid(dgdPort)

        ' Reselects a row only when location is between 1 and the row count minus one: with 12
        ' rows, location 5 selects row 5's Charge_Code cell, while 0 or 12 leave the grid's
        ' default selection.
        If location > 0 And location < dgdPort.RowCount Then
            dgdPort.CurrentCell = dgdPort.Item("Charge_Code", location)
        End If
        Exit Sub
err_trap:
        ' The connection is closed on failure so that an error during Fill does not leave it open.
        If cnDataGrid IsNot Nothing Then cnDataGrid.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Does the same as QueryPort for dgdNumber with the distinct No list, but reselects no row. It
    ''' also replaces oTable, so oTable holds whichever of the two grids was filled last.
    ''' </summary>
    Private Sub QueryPortNumber(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo err_trap

        Dim cnDataGrid As New SqlClient.SqlConnection(strconnDG)
        Dim adDataGrid As SqlClient.SqlDataAdapter
        Dim cmdDataGrid As SqlClient.SqlCommand
        Dim dsDataGrid As New DataSet
        Dim strSQL As String
        If IsNothing(argCriteria) Then
            strSQL = MakeQueryPortNumber("", 1)
        Else
            strSQL = MakeQueryPortNumber(argCriteria, index)
        End If

        cmdDataGrid = New SqlClient.SqlCommand(strSQL, cnDataGrid)
        adDataGrid = New SqlClient.SqlDataAdapter(cmdDataGrid)

        Me.Cursor = Cursors.WaitCursor

        cnDataGrid.Open()
        adDataGrid.Fill(dsDataGrid, "PortList")
        cnDataGrid.Close()
        oTable = dsDataGrid.Tables(0)
        dgdNumber.DataSource = dsDataGrid.Tables("PortList")

        If dgdNumber.Enabled = False Then dgdNumber.Enabled = True
        Me.Cursor = Cursors.Default

        If dgdNumber.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), "", MsgBoxStyle.Exclamation)
        End If
        InsertAutoNumberToGrid(dgdNumber)
        Exit Sub
err_trap:
        If cnDataGrid IsNot Nothing Then cnDataGrid.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Enables or disables the whole menu strip. Add and Edit pass False so that no other menu
    ''' command can start while the frame is open, and the save path passes True again.
    ''' </summary>
    Private Sub SetMenu(ByRef argVisible As Boolean)
        On Error GoTo err_trap
        MenuStrip.Enabled = argVisible
        Exit Sub
err_trap:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub UpdateFrame()
        On Error GoTo err_trap

        Exit Sub
err_trap:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

End Class

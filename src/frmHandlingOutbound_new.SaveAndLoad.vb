' Handles the outbound handling-charge form: it loads lookup lists, shows the charge grid, and
' adds, edits, approves and soft-deletes rows in the handlingOutbound table. Menu handlers move
' mStatus from "Normal" to "Add" or "Edit", disable the grid and menu, and show fraUpdate.
' cmdOK_Click then writes the fields through an ADODB recordset, reloads the grid with QueryPort
' and returns mStatus to "Normal". Reads for display go through SqlClient with strconnDG into
' DataGridViews, while writes use ADODB with strConn. Rows with continued=0 count as deleted and
' are hidden by the grid queries.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports ADODB
Partial Public Class frmHandlingOutbound_new
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the update frame into handlingOutbound. It first normalizes empty amount boxes and
    ''' rejects entries where debit and credit are both nonzero or both zero. It then opens the row
    ''' for mHandlingOutboundId, inserts a new row when none matches, copies each control into its
    ''' column and calls Update. On success it hides the frame, re-enables the grid and menu,
    ''' reloads the grid on the previous row, and returns to "Normal".
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        On Error GoTo ErrorHandler
        Dim rsPort As New ADODB.Recordset
        Dim mIndex As Integer


        Dim mSQL As String
        mIndex = 0
        ' Empty boxes become "0", so the Val checks below and the stored price columns see a
        ' number rather than an empty string.
        If txtpricecredit.Text.Trim.Length = 0 Then txtpricecredit.Text = 0
        If txtPrice.Text.Trim.Length = 0 Then txtPrice.Text = 0
        If txttax.Text.Trim.Length = 0 Then txttax.Text = 0
        ' Exactly one of debit and credit must be nonzero. The test compares values, so "0.00"
        ' or "00" also counts as zero.
        If Val(txtpricecredit.Text) <> 0 And Val(txtPrice.Text) <> 0 Then
            DisplayMessage(True, "Chỉ được nhập 1 loại Debit hay Credit cùng 1 thời điểm.", "", 48)
            Exit Sub
        ElseIf Val(txtpricecredit.Text) = 0 And Val(txtPrice.Text) = 0 Then
            DisplayMessage(True, "Kiểm tra lại số liệu Price.", "", 48)
            Exit Sub
        End If
        ' The current grid row is remembered before the reload so QueryPort can put the cursor
        ' back on it; in Add mode mIndex stays 0, which QueryPort treats as no reselection.
        If mStatus = "Edit" Then
            mIndex = dgdPort.CurrentRow.Index
        End If
        If (mStatus = "Add" Or mStatus = "Edit") Then
            Dim mHandlingInboundID As String
            mSQL = "SELECT * "
            mSQL = mSQL & "FROM handlingOutbound "
            ' In Add mode mHandlingOutboundId holds the same all-zero literal this filter
            ' excludes, so the query returns no row and the branch below inserts one. A row with
            ' continued=0 is not found either and would be inserted under a new id.
            mSQL = mSQL & "WHERE handlingOutboundid = '" & Replace(mHandlingOutboundId, "'", "''") & "' AND handlingOutboundid <> '{00000000-0000-0000-0000-000000000000}' and continued=1 "
            ' The arguments are ADODB's adOpenDynamic, adLockOptimistic and adCmdText, so the row
            ' can be changed and written back through this same recordset.
            rsPort.Open(mSQL, strConn, 2, 3, 1)

            With rsPort
                If rsPort.EOF Then
                    .AddNew()
                    .Fields("handlingOutboundid").Value = NewId()
                End If
                mHandlingInboundID = .Fields("handlingOutboundid").Value

                ' The id found for the selected combo text is wrapped in braces, matching the
                ' braced form used for ids elsewhere in this code.
                .Fields("bl_id").Value = "{" & FindValueID(cbobillmaster, cbobillmaster.Text) & "}"
                .Fields("agencyname").Value = cboagencyname.Text
                .Fields("customerid").Value = "{" & FindValueID(cboagencyname, cboagencyname.Text) & "}"
                .Fields("unit").Value = txtUnit.Text
                .Fields("quantity").Value = txtQuantity.Text
                .Fields("ngay").Value = txtngay.Text
                .Fields("no").Value = txtNo.Text
                .Fields("priceDebittruocthue").Value = txtPriceDebitTruocthue.Text
                .Fields("taxpriceDebit").Value = txtTaxPricedebit.Text
                .Fields("priceDebit").Value = txtPrice.Text
                .Fields("priceCredittruocthue").Value = txtPriceCreditTruocThue.Text
                .Fields("taxpricecredit").Value = txtTaxPriceCredit.Text
                .Fields("priceCredit").Value = txtpricecredit.Text

                .Fields("currency").Value = cbocurr.Text
                ' Both remark fields are trimmed and upper-cased before storing, so the saved text
                ' can differ from what was typed.
                .Fields("remarks").Value = UCase(Trim(txtremarks.Text))
                .Fields("remarkscredit").Value = UCase(Trim(txtremarksCredit.Text))
                .Fields("charge_code").Value = cbocharge.Text
                ' Check-box states are stored as Boolean values in thanhtoan and checkprint.
                .Fields("thanhtoan").Value = chkPayment.Checked
                .Fields("checkprint").Value = chkprint.Checked
                .Fields("chungtu").Value = txtDoc.Text
                .Fields("ngaythanhtoan").Value = txtDate.Text
                .Fields("soptpc").Value = txtSoPTPC.Text
                ' If Update raises an error, the handler shows a message and closes the recordset.
                ' mStatus stays "Add" or "Edit" and the update frame stays open, so the user can
                ' correct the entry and retry.
                .Update()

            End With
            rsPort.Close()
            dgdPort.Enabled = True
            fraUpdate.Visible = False

            ReFormat()
            SetMenu(True)
            ' QueryPort rebinds the grid with the stored row and moves the current cell back to
            ' row mIndex.
            QueryPort(mFilter, 1, mIndex)
            mStatus = "Normal"
            blnUpdated = True

            cmdOK.Enabled = False
        End If
        ' Runs on every successful path, including when mStatus was neither Add nor Edit, so the
        ' title matches the current status.
        reText(mStatus)
        Exit Sub
' CloseRecordset is given the recordset whether or not it was opened before the error.
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        CloseRecordset(rsPort)
    End Sub


    ''' <summary>
    ''' Fills cbobillmaster with house bill numbers of active bills, keyed by blh_id; cmdOK_Click
    ''' looks up the id of the chosen text from this combo through FindValueID and stores it as
    ''' bl_id.
    ''' </summary>
    Sub QueryBillmaster()
        On Error GoTo ErrorHandler

        cbobillmaster.Items.Clear()
        Dim Idcol As String
        Idcol = "blh_id"
        Dim Displaycol As String
        Displaycol = "blh_no"
        Dim strQuery As String

        strQuery = "Select blh_id, blh_no From billoflading_house where continued=1 Order By blh_no"
        loadDataToObject_(cbobillmaster, strQuery, Idcol, Displaycol)
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Loads currencies into cbocurr; unlike the other two lookups it does not clear the list
    ''' first, and it calls loadDataToObject rather than loadDataToObject_.
    ''' </summary>
    Sub QueryCurr()
        On Error GoTo ErrorHandler

        Dim Idcol As String
        Idcol = "currencyid"
        Dim Displaycol As String
        Displaycol = "currency"
        Dim strQuery As String

        strQuery = "Select currencyid, currency From currency  where continued=1 Order By currency"
        loadDataToObject(cbocurr, strQuery, Idcol, Displaycol)
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Loads active customers into cboagencyname; cmdOK_Click stores both the displayed company
    ''' text as agencyname and its looked-up id as customerid.
    ''' </summary>
    Sub QueryAgency()
        On Error GoTo ErrorHandler

        cboagencyname.Items.Clear()
        Dim Idcol As String
        Idcol = "Customer_id"
        Dim Displaycol As String
        Displaycol = "Company"
        Dim strQuery As String

        strQuery = "Select Customer_id,  company From customer  where continued=1 Order By company"
        loadDataToObject_(cboagencyname, strQuery, Idcol, Displaycol)
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Startup order: both grids are styled first, then the three lookups and QueryCombo fill the
    ''' combos before a stored profile is applied. The form is sized against ctrFrmMain last,
    ''' followed by colours.
    ''' </summary>
    Private Sub frmListPort_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrorHandler

        mStatus = "Normal"
        blnUpdated = False
        SetDefaultGrid(dgdPort, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        SetDefaultGrid(dgdNumber, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        frmCommissionOutbound = "{00000000-0000-0000-0000-000000000000}"
        Me.Cursor = Cursors.WaitCursor
        fraUpdate.Visible = False
        QueryAgency()
        QueryBillmaster()
        QueryCurr()
        QueryCombo()
        ' The stored form profile is applied for every profile except "CALTEZA_IOB".
        If gOptCurProfile <> "CALTEZA_IOB" Then
            objProfile.Profile(gOptCurProfile, Me.Name, "Get")
        End If

        UpdateFrame()

        ' Sizes the form as a fraction of ctrFrmMain; a main height of 800 gives CShort(720) =
        ' 720, and a main width of 1000 gives 850.
        Me.Height = CShort(ctrFrmMain.Height * 0.9)

        Me.Width = CShort(ctrFrmMain.Width * 0.85)
        Me.Cursor = Cursors.Default
        ReFormat()
        Me.BackColor = gMaunen
        fraUpdate.BackColor = gMauFra

        Exit Sub

ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub frmListPort_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        On Error GoTo ErrorHandler

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Closing the form runs the cancel handler, so any pending Add or Edit is handled the same way
    ''' as pressing Cancel.
    ''' </summary>
    Private Sub frmListCommodity_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo ErrorHandler

        cmdCancel_Click(eventSender, eventArgs)
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub



    ''' <summary>
    ''' Builds the query for the distinct No values shown in dgdNumber. argCriteria is appended
    ''' right after the continued filter with no connector, so it must carry its own leading AND,
    ''' for example " AND unit='BOX'".
    ''' </summary>
    Private Function MakeQueryPortNumber(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler

        MakeQueryPortNumber = " select distinct No from handlingoutbound where continued=1  "

        If Not IsNothing(argCriteria) And argCriteria.Trim <> "" Then
            MakeQueryPortNumber = MakeQueryPortNumber & argCriteria
        End If

        Return MakeQueryPortNumber & " order by No "
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Function

    ''' <summary>
    ''' Builds the grid query from strCarrierSelect, the column list joined to billoflading_house,
    ''' and strCarrierOrder1. AND binds tighter than OR, so the WHERE reads id = all-zero literal OR
    ''' (continued = 1 AND a price is nonzero AND argCriteria). With criteria " and unit='BOX'", the
    ''' all-zero row is still returned whatever its unit, continued or price values.
    ''' </summary>
    Private Function MakeQueryPort(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler

        MakeQueryPort = strCarrierSelect
        MakeQueryPort = MakeQueryPort & " handlingoutboundid,handlingoutbound.bl_id,blh_no, NVOCC_MASTER_BL_NO as HBL,unit,charge_code,no,ngay,quantity,checkprint,billoflading_house.blh_no as blh_no ,handlingoutbound.agencyname,priceDebittruocthue,taxpricedebit,pricedebit,pricecredittruocthue,taxpricecredit,pricecredit,handlingoutbound.tax as tax ,handlingoutbound.currency as currency ,handlingoutbound.remarks,handlingoutbound.remarkscredit,thanhtoan,chungtu,ngaythanhtoan,soptpc,handlingoutbound.userid,handlingoutbound.updatetime,handlingoutbound.approve,handlingoutbound.editable,handlingoutbound.continued FROM (handlingoutbound left join billoflading_house on handlingoutbound.bl_id=billoflading_house.blh_id )  "
        MakeQueryPort = MakeQueryPort & "WHERE (handlingoutboundid = '{00000000-0000-0000-0000-000000000000}') "
        MakeQueryPort = MakeQueryPort & "OR ("

        MakeQueryPort = MakeQueryPort & " handlingoutbound.Continued = 1 "

        ' The price columns are compared with the string '0' rather than a number.
        MakeQueryPort = MakeQueryPort & ") and (pricecredit<>'0' or pricedebit <>'0') "

        If Not IsNothing(argCriteria) And argCriteria.Trim <> "" Then
            MakeQueryPort = MakeQueryPort & argCriteria
        End If

        Return MakeQueryPort & strCarrierOrder1

ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Function
    ''' <summary>
    ''' Returns the number of rows in Port with a non-null Port_Code, since COUNT of a column skips
    ''' nulls.
    ''' </summary>
    Function CodePort() As Integer
        Dim lCode As Integer
        Dim obj As New ADODB.Recordset
        obj.Open("select Count(Port_Code) as CountNo from Port", strConn, 2, 3, 1)
        lCode = obj.Fields("CountNo").Value
        obj.Close()
        Return lCode
    End Function
    ''' <summary>
    ''' Enters Add mode only from "Normal" and only with the Add right; otherwise it shows the
    ''' rights message, including when the form is already in Add or Edit.
    ''' </summary>
    Public Sub smnuAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuAdd.Click

        On Error GoTo ErrorHandler

        ' Add, Approve, Delete and Edit rights are looked up under the form key
        ' "frmhandlingOutbound".
        If mStatus = "Normal" And UserRightForm.UserRight("frmhandlingOutbound", "Add") Then
            dgdPort.Enabled = False
            fraUpdate.Visible = True
            ReFormat()
            SetMenu(False)
            ' This is the literal that cmdOK_Click's lookup excludes, so the next save inserts a
            ' new row.
            mHandlingOutboundId = "{00000000-0000-0000-0000-000000000000}"
            mStatus = "Add"
            reText(mStatus)
            ' Amounts start at "0" and the currency at "USD"; agency, bill, charge, unit and
            ' quantity keep whatever the frame last showed.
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
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Pgải Đựơc Cầp Quyền"), "", 48)
        End If
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Toggles the Approve flag of the current row. The action is refused when the row's Editable
    ''' cell is false or the user lacks the Approve right; in both cases the grid is reloaded on the
    ''' same row afterwards.
    ''' </summary>
    Public Sub ApprovePort()
        On Error GoTo ErrorHandler
        Dim ApproveStatus As Boolean
        Dim intIndex As Integer
        Dim strPortID As String
        intIndex = dgdPort.CurrentRow.Index
        If (Not dgdPort("Editable", intIndex).Value) Or (Not UserRightForm.UserRight("frmhandlingOutbound", "Approve")) Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Phải Đựơc Cầp Quyền"), "", 48)
            QueryPort(mFilter, 1, intIndex)
        Else
            Dim mSQL As String
            strPortID = dgdPort("handlingoutboundid", intIndex).Value.ToString

            mSQL = "Select * from handlingoutbound where handlingoutboundid= '" & Replace(strPortID, "'", "''") & "'"


            ' rsPortList is the form-level recordset, not a local one, so the error handler closes
            ' it to leave it ready for the next call.
            rsPortList.Open(mSQL, strConn, 2, 3, 1)



            ' Reads the current value and writes its negation with Update(field, value), so
            ' repeated calls flip the flag back and forth.
            ApproveStatus = Not rsPortList.Fields("Approve").Value

            rsPortList.Update("Approve", ApproveStatus)

            rsPortList.Close()
        End If

        QueryPort(mFilter, 1, intIndex)
        Exit Sub

ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        CloseRecordset(rsPortList)

    End Sub

    ''' <summary>
    ''' Soft-deletes the grid row at index by setting continued to 0. Three gates run first, in
    ''' order: approved rows are refused, rows marked not editable are refused, and users without
    ''' the Delete right are refused. The grid is not reloaded here; blnUpdated records the change.
    ''' </summary>
    Public Sub DeleteRow(ByVal index As Integer)
        On Error GoTo ErrorHandler

        Dim strPortID As String
        Dim strmess As String

        ' This local recordset hides the form-level rsPortList used by ApprovePort.
        Dim rsPortList As New Recordset
        ' A cell value of Nothing or null skips this check and does not block the delete.
        If Not IsNothing(dgdPort("Approve", index).Value) AndAlso Not IsDBNull(dgdPort("Approve", index).Value) Then
            If dgdPort("Approve", index).Value = True Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
                Exit Sub
            End If
        End If

        If Not IsNothing(dgdPort("Editable", index).Value) AndAlso Not IsDBNull(dgdPort("Editable", index).Value) Then
            If Not dgdPort("Editable", index).Value Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
                Exit Sub
            End If
        End If

        If Not UserRightForm.UserRight("frmhandlingOutbound", "Delete") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
            Exit Sub
        End If
        strmess = "Delete the Agency : " & dgdPort("AgencyName", index).Value.ToString

        ' Only an Ok answer proceeds; any other answer exits without changes.
        If ConfirmMessage(True, strmess) = MsgBoxResult.Ok Then
            Dim mSQL As String

            strPortID = dgdPort("handlingoutboundid", index).Value.ToString

            mSQL = "Select * from handlingoutbound where handlingoutboundid= '" & Replace(strPortID, "'", "''") & "'"


            rsPortList.Open(mSQL, strConn, 2, 3, 1)
            ' Setting continued to 0 keeps the row in the table but removes it from
            ' MakeQueryPort's filtered branch, MakeQueryPortNumber and the lookup in cmdOK_Click.
            rsPortList.Fields("continued").Value = 0

            rsPortList.Update()
            rsPortList.Requery()

            rsPortList.Close()

            blnUpdated = True

        End If

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        CloseRecordset(rsPortList)
    End Sub

    Public Sub smnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Enters Edit mode for the current row only when the form is "Normal", the row is not
    ''' approved, it is editable, and the user has the Edit right; otherwise it shows the rights
    ''' message.
    ''' </summary>
    Public Sub smnuEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuEdit.Click
        On Error GoTo ErrorHandler

        Dim ApprovedStatus, EditableStatus As Boolean
        Dim intIndex As Integer
        cmdOK.Enabled = True

        If dgdPort.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", 48)
            Exit Sub

        End If

        intIndex = dgdPort.CurrentRow.Index

        If intIndex < 0 Then Exit Sub

        ' The cells are converted to Boolean under Option Strict Off; a null cell raises a
        ' conversion error that the handler reports.
        ApprovedStatus = dgdPort("Approve", intIndex).Value
        EditableStatus = dgdPort("Editable", intIndex).Value


        If mStatus = "Normal" And Not ApprovedStatus And EditableStatus And UserRightForm.UserRight("frmhandlingOutbound", "Edit") Then
            dgdPort.Height = 306
            dgdPort.Enabled = False
            fraUpdate.Visible = True

            ReFormat()
            SetMenu(False)

            ' Stored so cmdOK_Click reopens this exact row by its id.
            mHandlingOutboundId = dgdPort("handlingoutboundid", intIndex).Value.ToString
            mStatus = "Edit"
            reText(mStatus)
            RefreshData(intIndex)

        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
        End If

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Sets the window title from the status; any other value leaves the title unchanged.
    ''' </summary>
    Sub reText(ByVal mStatus As String)
        Select Case mStatus
            Case "Normal"
                Text = "Freight & Charges (Outbound) "
            Case "Edit"
                Text = "Freight & Charges (Outbound) -> Edit."
            Case "Add"
                Text = "Freight & Charges (Outbound) -> Add."

        End Select

    End Sub
    Public Sub smnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuExit.Click
        On Error GoTo ErrorHandler

        Me.Close()

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Rebuilds dgdPort from MakeQueryPort using SqlClient and strconnDG. The filled table is kept
    ''' in oTable, numbered through InsertAutoNumberToGrid, and the current cell is moved to column
    ''' Charge_Code of row location. location must lie between 1 and RowCount - 1: with 5 rows, 4
    ''' selects the last row, while 0 or 5 leave the selection where the bind put it.
    ''' </summary>
    Private Sub QueryPort(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler

        Dim objCnn As New SqlConnection(strconnDG)
        Dim objDataSet As New DataSet
        Dim objDataCmd As SqlCommand

        Dim objAdapter As SqlDataAdapter

        Dim strQuery As String

        ' A Nothing criteria is replaced by an empty one before MakeQueryPort.
        If IsNothing(argCriteria) Then
            strQuery = MakeQueryPort("", 1)
        Else
            strQuery = MakeQueryPort(argCriteria, index)
        End If

        objDataCmd = New SqlCommand(strQuery, objCnn)
        objAdapter = New SqlDataAdapter(objDataCmd)

        Me.Cursor = Cursors.WaitCursor
        objCnn.Open()
        objAdapter.Fill(objDataSet, "PortList")
        objCnn.Close()
        oTable = objDataSet.Tables(0)
        dgdPort.DataSource = objDataSet.Tables("PortList")
        ' Re-enables the grid that Add and Edit disabled.
        If dgdPort.Enabled = False Then
            dgdPort.Enabled = True
        End If
        Me.Cursor = Cursors.Default
        If dgdPort.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), "", 48)

        End If

        InsertAutoNumberToGrid(dgdPort)

        If location > 0 And location < dgdPort.RowCount Then
            dgdPort.CurrentCell = dgdPort.Item("Charge_Code", location)
        End If

        Exit Sub
ErrorHandler:
        ' Closes the connection when Fill or Open fails, since the normal Close was skipped.
        If objCnn IsNot Nothing Then objCnn.Close()
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub
    ''' <summary>
    ''' Follows the same flow as QueryPort but fills dgdNumber from MakeQueryPortNumber, with no
    ''' reselection; it also overwrites oTable, so oTable holds the result of whichever of the two
    ''' ran last.
    ''' </summary>
    Private Sub QueryPortnumber(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler

        Dim objCnn As New SqlConnection(strconnDG)
        Dim objDataSet As New DataSet
        Dim objDataCmd As SqlCommand


        Dim objAdapter As SqlDataAdapter

        Dim strQuery As String

        If IsNothing(argCriteria) Then
            strQuery = MakeQueryPortNumber("", 1)
        Else
            strQuery = MakeQueryPortNumber(argCriteria, index)
        End If

        objDataCmd = New SqlCommand(strQuery, objCnn)
        objAdapter = New SqlDataAdapter(objDataCmd)

        Me.Cursor = Cursors.WaitCursor
        objCnn.Open()
        objAdapter.Fill(objDataSet, "PortList")
        objCnn.Close()
        oTable = objDataSet.Tables(0)
        dgdNumber.DataSource = objDataSet.Tables("PortList")
        If dgdNumber.Enabled = False Then
            dgdNumber.Enabled = True
        End If
        Me.Cursor = Cursors.Default
        If dgdNumber.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), "", 48)

        End If
        InsertAutoNumberToGrid(dgdNumber)

        Exit Sub
ErrorHandler:
        If objCnn IsNot Nothing Then objCnn.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Enables or disables the whole menu strip; Add and Edit pass False so no other menu command
    ''' can start while the update frame is open, and cmdOK_Click passes True.
    ''' </summary>
    Private Sub SetMenu(ByRef argVisible As Boolean)
        On Error GoTo ErrorHandler

        MenuStrip.Enabled = argVisible
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Has no statements beyond the error trap; Load still calls it after the profile is applied.
    ''' </summary>
    Private Sub UpdateFrame()
        On Error GoTo ErrorHandler

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
End Class

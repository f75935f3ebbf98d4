' Maintains commission (outbound) records in the Commissionoutbound table through one Windows
' form: a grid lists the rows and a hidden edit frame serves both adding and editing. mStatus
' drives the flow: the Add or Edit menu moves it from "Normal" to "Add" or "Edit", disables the
' grid and menu and fills the frame; cmdOK then writes the record through an ADODB recordset,
' while cmdCancel or closing the form returns to "Normal". Listing goes through QueryPort, which
' builds its SQL with MakeQueryPort and binds a SqlClient DataSet to dgdPort. After each save,
' approval or delete it reapplies the last search filter kept in mFilter. Deletes only clear the
' continued flag, and Approve is toggled by clicking the grid's Approve cell; edit and delete are
' refused for approved rows, and all three for rows whose Editable is false or when the user lacks
' the right.
Imports ADODB
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Excel = Microsoft.Office.Interop.Excel
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Public Class frmCommissionOutbound
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared recordset used only by ApprovePort, which opens and closes it on each call; its error
    ''' path closes it so the next approval can reopen it.
    ''' </summary>
    Private rsPortList As ADODB.Recordset = New ADODB.Recordset
    ''' <summary>
    ''' Current mode: "Normal", "Add" or "Edit". cmdOK saves only in Add or Edit, and the Add and
    ''' Edit menus act only from Normal.
    ''' </summary>
    Private mStatus As String
    ''' <summary>
    ''' Criteria last returned by the search form. QueryPort is re-run with it after save, approve
    ''' and delete, so the grid keeps the same filter; it stays empty until a search is made.
    ''' </summary>
    Private mFilter As String
    ''' <summary>
    ''' Set to True after any save or soft delete, and reset to False when the form loads.
    ''' </summary>
    Public blnUpdated As Boolean
    ''' <summary>
    ''' Id of the record the edit frame writes to. Add and form load set it to the fixed id that
    ''' cmdOK's lookup excludes, so saving inserts a new row; Edit sets it to the selected row's id.
    ''' </summary>
    Public mCommissionOutboundId As String
    ''' <summary>
    ''' Last table loaded by QueryPort, the same table the grid is bound to.
    ''' </summary>
    Public oTable As DataTable
    Public ds As New DataSet
    ''' <summary>
    ''' MakeQueryPort starts its SQL with this and ends it with strCarrierOrder1, so the list is
    ''' newest first by updatetime.
    ''' </summary>
    Private Const strCarrierSelect As String = "SELECT  "
    Private Const strCarrierOrder1 As String = " ORDER BY updatetime  desc"

    ''' <summary>
    ''' Fills cbocharge with continued charge codes and refills cbocurr from every Currency row,
    ''' with no continued filter. Form load calls it after QueryCurr, so its clear replaces
    ''' QueryCurr's list; the first currency is then selected when any exist.
    ''' </summary>
    Public Sub QueryCombo()
        '*********************************
        'Purpose: Select All Data Charge_Card
        Dim strKeyName As String
        Dim strSQL As String
        Dim objDatasetCharge As DataSet
        Dim strValueName As String
        Dim i As Integer
        Try
            strKeyName = "Charge_ID"
            strValueName = "Charge_Code"
            strSQL = "Select * From Charge where Continued=1 Order By Charge_Code asc"
            loadDataToObject(cbocharge, strSQL, strKeyName, strValueName)
            strSQL = "Select Currency  from Currency"
            objDatasetCharge = New DataSet
            objDatasetCharge = ReadDataSet(strSQL)
            cbocurr.Items.Clear()
            For i = 0 To objDatasetCharge.Tables(0).Rows.Count - 1
                cbocurr.Items.Add(objDatasetCharge.Tables(0).Rows(i)("Currency"))
            Next

            ' Guards SelectedIndex = 0, which would throw on an empty list.
            If cbocurr.Items.Count > 0 Then
                cbocurr.SelectedIndex = 0
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Function CheckData() As Boolean
        'Purpose: Check Data before Add and Update Data
        '*********************************

        On Error GoTo ErrorHandler
        Exit Function
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Function

    ''' <summary>
    ''' Leaves Add or Edit without saving: hides the frame, lets ReFormat give the grid the freed
    ''' height, re-enables menu and grid and restores the title. Nothing in the database changes,
    ''' and the field values stay in the controls until the next Add or Edit overwrites them.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        '*********************************
        'Purpose: Cancel Select Form
        On Error GoTo ErrorHandler
        fraUpdate.Visible = False
        ReFormat()
        SetMenu(True)
        mStatus = "Normal"
        reText(mStatus)
        dgdPort.Enabled = True

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Searches only when the text box is non-empty and FindValueID returns a non-empty value for
    ''' the text in cboFind; that value and the text are passed to FindCombo with the grid.
    ''' </summary>
    Private Sub cmdFind_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFind.Click
        '*********************************
        'Purpose: Find Selected Form
        On Error GoTo ErrorHandler
        Dim strFilter As String

        strFilter = General.MakeFilter(txtPort.Text, " ")
        If txtPort.Text.Trim <> "" And FindValueID(cboFind, cboFind.Text.Trim) <> "" Then
            FindCombo(txtPort.Text.Trim, FindValueID(cboFind, cboFind.Text.Trim), dgdPort)
        End If
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Saves the edit frame into Commissionoutbound with one ADODB recordset. The lookup matches
    ''' mCommissionOutboundId among continued rows and never the fixed id, so in Add mode it comes
    ''' back empty and a row is inserted with a new id. In Edit mode the selected row is updated; if
    ''' that row was soft-deleted meanwhile, the lookup is also empty and a new row is inserted
    ''' instead.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        '*********************************
        'Purpose: Process Data When User Click
        Dim mIndex As Integer
        Dim mPortId As String
        Dim rsTemp As New ADODB.Recordset
        On Error GoTo ErrorHandler
        mIndex = 0

        ' Kept so QueryPort can be given the edited row's position when the grid is reloaded; Add
        ' uses 0.
        If mStatus = "Edit" Then
            mIndex = dgdPort.CurrentRow.Index
        End If

        If mStatus = "Add" Or mStatus = "Edit" Then
            Dim strSQL As String
            strSQL = "SELECT * "
            strSQL = strSQL & "FROM Commissionoutbound "
            strSQL = strSQL & "WHERE Commissionoutboundid = '" & (mCommissionOutboundId) & "' AND Commissionoutboundid <> '{00000000-0000-0000-0000-000000000000}' and continued=1 "

            ' Dynamic, optimistic cursor so the fields can be assigned and written back with
            ' Update.
            rsTemp.Open(strSQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            With rsTemp

                If .EOF Then
                    .AddNew()
                    .Fields("Commissionoutboundid").Value = uniqueidentifier.NewId()
                End If
                ' Read after the optional AddNew, so it holds either the new or the existing id.
                mPortId = .Fields("Commissionoutboundid").Value
                ' Combo boxes are saved by their typed or displayed text, so bl_no, Receiver,
                ' currency and charge_code hold numbers, names and codes, not the ID columns the
                ' combos were loaded with.
                .Fields("bl_no").Value = cbobillmaster.Text
                .Fields("fileno").Value = txtfileno.Text
                .Fields("Receiver").Value = cboReceiver.Text
                ' Price and tax go in as the text box strings, so the column type decides whether
                ' a non-numeric entry fails at Update; such a failure goes to the error handler
                ' and leaves the frame open.
                .Fields("price").Value = txtPrice.Text
                .Fields("tax").Value = txttax.Text
                .Fields("currency").Value = cbocurr.Text
                ' Remarks are the only field trimmed and upper-cased before saving.
                .Fields("remarks").Value = UCase(Trim(txtremarks.Text))
                .Fields("charge_code").Value = cbocharge.Text
                .Fields("chungtu").Value = txtDoc.Text
                ' The payment detail fields below are saved even when this box is clear and their
                ' boxes are disabled.
                .Fields("thanhtoan").Value = chkPayment.Checked
                .Fields("ngaythanhtoan").Value = txtDate.Text
                .Fields("soptpc").Value = txtSoPTPC.Text
                .Update()
            End With
            rsTemp.Close()

            ' After a successful save: restore the list layout, reload with the current filter,
            ' then return to Normal.
            dgdPort.Enabled = True
            fraUpdate.Visible = False
            ReFormat()
            SetMenu(True)
            QueryPort(mFilter, 1, mIndex)
            mStatus = "Normal"
            blnUpdated = True

        End If

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        ' Releases the recordset when an error left it open.
        CloseRecordset(rsTemp)
    End Sub
    ''' <summary>
    ''' Loads master bill numbers and then house bill numbers into the same combo, clearing it only
    ''' once before both loads, so either kind can be entered as bl_no.
    ''' </summary>
    Sub QueryBillmaster()
        On Error GoTo ErrorHandler
        Dim strKeyName As String
        Dim strSQL As String
        Dim strValueName As String
        cbobillmaster.Items.Clear()

        strKeyName = "bl_id"
        strValueName = "bl_no"
        strSQL = "Select bl_id, bl_no From billoflading where continued=1 Order By bl_no"
        loadDataToObject_(cbobillmaster, strSQL, strKeyName, strValueName)


        strKeyName = "blh_id"
        strValueName = "blh_no"
        strSQL = "Select blh_id, blh_no From billoflading_house where continued=1 Order By blh_no"
        loadDataToObject_(cbobillmaster, strSQL, strKeyName, strValueName)

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Loads continued currencies into cbocurr; on form load QueryCombo runs afterwards and
    ''' rebuilds the same list.
    ''' </summary>
    Sub QueryCurr()
        '*********************************
        'Purpose: Select All Data Charge_Card
        On Error GoTo ErrorHandler
        Dim strKeyName As String
        Dim strSQL As String
        Dim strValueName As String


        strKeyName = "currencyid"
        strValueName = "currency"
        strSQL = "Select currencyid, currency From currency  where continued=1 Order By currency"
        loadDataToObject(cbocurr, strSQL, strKeyName, strValueName)

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Fills cboReceiver with continued customer company names in name order; the saved Receiver is
    ''' the chosen company text.
    ''' </summary>
    Sub QueryREceiver()
        '*********************************
        'Purpose: Select All Data Charge_Card
        On Error GoTo ErrorHandler
        Dim strKeyName As String
        Dim strSQL As String
        Dim strValueName As String
        cboReceiver.Items.Clear()

        strKeyName = "Customer_ID"
        strValueName = "Company"
        strSQL = "Select Customer_ID,Company From Customer where Continued=1 Order By Company asc"
        loadDataToObject_(cboReceiver, strSQL, strKeyName, strValueName)

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Set-up order: status and fixed id first, then the lookup combos, then profile and sizing,
    ''' then ReFormat with the frame hidden. Load itself does not call QueryPort, so the grid gets
    ''' its rows only when a search, save, approve or delete reloads it.
    ''' </summary>
    Private Sub frmListPort_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        '*********************************
        'Purpose: Initialize Variable When Form Loading
        On Error GoTo ErrorHandler

        mStatus = "Normal"
        blnUpdated = False
        SetDefaultGrid(dgdPort, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        mCommissionOutboundId = "{00000000-0000-0000-0000-000000000000}"

        Me.Cursor = Cursors.WaitCursor

        fraUpdate.Visible = False

        LoadComboFind(cboFind, dgdPort)
        QueryREceiver()
        QueryBillmaster()
        QueryCurr()

        QueryCombo()

        ' The stored profile is applied for every profile name except this one.
        If Not gOptCurProfile = "CALTEZA_IOB" Then
            objProfile.Profile(gOptCurProfile, Me.Name, "Get")
        End If
        UpdateFrame()
        ' These sizes from ctrFrmMain are replaced by ReFormat at the end of load, which sizes the
        ' form from frmMain unless it is minimized.
        Me.Height = CShort(ctrFrmMain.Height * 0.9)
        Me.Width = CShort(ctrFrmMain.Width * 0.85)

        Me.Cursor = Cursors.Default
        ReFormat()

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub frmListPort_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        '*********************************
        'Purpose: Process Data When Resize Form
        On Error GoTo ErrorHandler

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub frmListCommodity_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        '*********************************
        'Purpose: Unload Form and Release Variable
        On Error GoTo ErrorHandler

        ' Closing the form runs the Cancel path, so an unsaved Add or Edit is discarded, not
        ' saved.
        cmdCancel_Click(eventSender, eventArgs)

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Builds the list SQL: the columns, then WHERE (fixed id) OR (Continued = 1), then argCriteria
    ''' appended verbatim, then ORDER BY updatetime desc. argCriteria must start with its own
    ''' connector such as AND. Because AND binds tighter than OR, a filter " AND x" yields A OR (B
    ''' AND x), so a row with the fixed id is listed whatever the filter.
    ''' </summary>
    Private Function MakeQueryPort(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        '*********************************
        'Purpose: Query Partner Table
        On Error GoTo ErrorHandler
        Dim strSQL As String
        strSQL = strCarrierSelect
        strSQL = strSQL & " CommissionOutboundID,bl_no,fileno,charge_code ,price,tax ,currency ,Receiver,chungtu,remarks,thanhtoan,ngaythanhtoan,soptpc,userid,updatetime,approve,editable,continued FROM Commissionoutbound "
        strSQL = strSQL & " WHERE (CommissionOutboundid = '{00000000-0000-0000-0000-000000000000}') "

        strSQL = strSQL & "OR ("
        strSQL = strSQL & " Continued = 1 "
        strSQL = strSQL & ") "

        ' QueryPort replaces a Nothing criteria with "" before calling, so the Trim here gets a
        ' string on those calls.
        If Not IsNothing(argCriteria) And Not argCriteria.Trim = "" Then
            strSQL = strSQL & argCriteria
        End If
        Return strSQL & strCarrierOrder1
' On error the partly built SQL is returned without the order clause.
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strSQL
    End Function

    ''' <summary>
    ''' Returns how many Port rows have a non-null Port_Code, since COUNT of a column skips nulls.
    ''' An open or read error propagates to the caller.
    ''' </summary>
    Function CodePort() As Integer
        '*********************************
        'Purpose: Computer Code Auto For City
        Dim strSQL As String
        Dim rst As New ADODB.Recordset
        rst.Open("select Count(Port_Code) as CountNo from Port", strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        CodePort = rst.Fields("CountNo").Value
        rst.Close()

    End Function

    ''' <summary>
    ''' Enters Add mode only from Normal and with the Add right; otherwise it shows the access
    ''' message. The fixed id makes cmdOK insert, and the fields get defaults: empty text, zero
    ''' price and tax, USD, payment unchecked.
    ''' </summary>
    Public Sub smnuAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuAdd.Click
        '*********************************
        'Purpose: Process When User Click Add on Menu
        On Error GoTo ErrorHandler

        If mStatus = "Normal" And UserRightForm.UserRight("frmCommissionOutbound", "Add") Then
            dgdPort.Enabled = False

            fraUpdate.Visible = True
            ReFormat()
            SetMenu(False)

            mCommissionOutboundId = "{00000000-0000-0000-0000-000000000000}"

            mStatus = "Add"
            reText(mStatus)

            cboReceiver.Text = ""
            cbobillmaster.Text = ""
            txttax.Text = "0"
            txtPrice.Text = "0"
            txtfileno.Text = ""
            cbocurr.Text = "USD"
            txtremarks.Text = ""
            cbocharge.Text = ""
            chkPayment.Checked = False
            txtSoPTPC.Text = ""
            txtDate.Text = ""
            txtDoc.Text = ""
        Else
            General.DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Pgải Đựơc Cầp Quyền"), "", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        End If
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Toggles Approve on the current grid row in the database, then reloads the grid at that
    ''' position. It is refused when the row's Editable is false or the user lacks the Approve
    ''' right; a null Editable does not block it. Examples: null or False becomes True, True becomes
    ''' False.
    ''' </summary>
    Public Sub ApprovePort()
        '*********************************
        'Purpose: Approve Carrier Data
        On Error GoTo ErrorHandler

        Dim strSQL As String
        Dim blnApprove As Boolean
        Dim mIndex As Integer
        ' Throws to the handler when the grid has no current row; the cell-click caller returns
        ' early for an empty grid.
        mIndex = dgdPort.CurrentRow.Index
        If (Not IsDBNull(dgdPort.Item("Editable", mIndex).Value) AndAlso Not dgdPort.Item("Editable", mIndex).Value) Or Not UserRightForm.UserRight("frmCommissionOutbound", "Approve") Then
            General.DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Phải Đựơc Cầp Quyền"), "", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            QueryPort(mFilter, 1, mIndex)
        Else
            ' The row is re-read by id, so the toggle starts from the database value, not the grid
            ' cell.
            strSQL = "Select * from Commissionoutbound where Commissionoutboundid= '" & dgdPort.Item("Commissionoutboundid", mIndex).Value.ToString() & "'"

            rsPortList.Open(strSQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' A null Approve counts as unapproved.
            blnApprove = IsDBNull(rsPortList.Fields("Approve").Value) OrElse Not rsPortList.Fields("Approve").Value
            ' Writes the single field and commits it in one Update call.
            rsPortList.Update("Approve", blnApprove)
            rsPortList.Close()
        End If
        ' Reload so the grid shows the new Approve value; in the refused branch this is a second
        ' reload.
        QueryPort(mFilter, 1, mIndex)
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        CloseRecordset(rsPortList)
    End Sub

    ''' <summary>
    ''' Soft-deletes one grid row by setting continued = 0 after three checks, each of which shows
    ''' the access message and stops: approved rows, rows with Editable false, and users without the
    ''' Delete right. A null or missing Approve or Editable does not block. Each row asks for its
    ''' own confirmation, and only a result of 1 proceeds. The grid is not reloaded here, so the
    ''' caller's row indices stay valid across its loop.
    ''' </summary>
    Public Sub DeleteRow(ByVal index As Integer)
        '*********************************
        'Purpose: Del data
        On Error GoTo ErrorHandler
        Dim strSQL As String
        Dim rsTemp As New ADODB.Recordset
        If Not IsNothing(dgdPort.Item("Approve", index).Value) AndAlso Not IsDBNull(dgdPort.Item("Approve", index).Value) Then
            If (dgdPort.Item("Approve", index).Value) Then
                General.DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                Exit Sub
            End If
        End If
        If Not IsNothing(dgdPort.Item("Editable", index).Value) AndAlso Not IsDBNull(dgdPort.Item("Editable", index).Value) Then
            If Not (dgdPort.Item("Editable", index).Value) Then
                General.DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                Exit Sub
            End If
        End If
        If Not UserRightForm.UserRight("frmCommissionOutbound", "Delete") Then
            General.DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)

        Else
            Dim Strmess As String
            Strmess = "Delete the Commission : " & dgdPort.Item("bl_no", index).Value.ToString()
            If General.ConfirmMessage(True, Strmess) = 1 Then

                strSQL = "Select * from Commissionoutbound where Commissionoutboundid= '" & dgdPort.Item("Commissionoutboundid", index).Value.ToString() & "'"

                rsTemp.Open(strSQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                ' MakeQueryPort lists only Continued = 1 rows, so the row drops out of the grid at
                ' the next reload while staying in the table.
                rsTemp.Fields("continued").Value = 0
                rsTemp.Update()
                rsTemp.Requery()
                rsTemp.Close()
                blnUpdated = True
            End If

        End If
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Public Sub smnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Enters Edit mode for the current row only from Normal, when the row is not approved, is
    ''' editable and the user has the Edit right; RefreshData then fills the frame from the grid
    ''' row.
    ''' </summary>
    Public Sub smnuEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuEdit.Click
        '*********************************
        'Purpose: Edit Data 
        On Error GoTo ErrorHandler
        If dgdPort.RowCount = 0 Then
            General.DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub
        End If


        Dim blnApprove As Boolean
        Dim blnEdit As Boolean
        Dim mIndex As Integer
        mIndex = dgdPort.CurrentRow.Index
        If Not mIndex < 0 Then
            ' A null Approve or Editable value is treated as allowed, as in DeleteRow.
            blnApprove = Not IsDBNull(dgdPort.Item("Approve", mIndex).Value) AndAlso dgdPort.Item("Approve", mIndex).Value
            blnEdit = IsDBNull(dgdPort.Item("Editable", mIndex).Value) OrElse dgdPort.Item("Editable", mIndex).Value

            If mStatus = "Normal" And Not blnApprove And blnEdit And UserRightForm.UserRight("frmCommissionOutbound", "Edit") Then
                ' ReFormat just below recomputes the grid height from the visible frame,
                ' overriding this value unless the form is minimized.
                dgdPort.Height = 306
                dgdPort.Enabled = False

                fraUpdate.Visible = True
                ReFormat()
                SetMenu(False)

                ' Stored so cmdOK updates this row rather than inserting.
                mCommissionOutboundId = dgdPort.Item("Commissionoutboundid", mIndex).Value.ToString
                mStatus = "Edit"
                reText(mStatus)
                RefreshData(mIndex)
            Else
                General.DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            End If
        End If
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Sets the window caption from the mode; any other value leaves the caption unchanged. The
    ''' parameter shadows the mStatus field.
    ''' </summary>
    Sub reText(ByVal mStatus As String)
        If mStatus = "Normal" Then
            Me.Text = "Commission (Outbound) "
        ElseIf mStatus = "Edit" Then
            Me.Text = "Commission (Outbound) -> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "Commission (Outbound) -> Add."
        End If
    End Sub

    Public Sub smnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuExit.Click
        '*********************************
        'Purpose: Hide Form
        On Error GoTo ErrorHandler

        Me.Close()

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Reloads the grid: builds SQL with MakeQueryPort, fills a fresh DataSet table named PortList
    ''' through SqlClient on strconnDG, binds it to dgdPort and keeps it in oTable. Each call
    ''' replaces the previous binding. Afterwards the grid is enabled, an empty result shows a
    ''' message, and InsertAutoNumberToGrid renumbers the rows.
    ''' </summary>
    Private Sub QueryPort(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        '*********************************
        'Purpose: Query Partner Table
        On Error GoTo ErrorHandler
        Dim mycn As New SqlConnection(strconnDG)
        Dim dsPartner As New DataSet
        Dim strsql As String
        Dim mycmd As SqlCommand
        Dim myda As SqlDataAdapter

        If IsNothing(argCriteria) Then
            strsql = MakeQueryPort("", 1)
        Else
            strsql = MakeQueryPort(argCriteria, index)
        End If


        mycmd = New SqlCommand(strsql, mycn)
        myda = New SqlDataAdapter(mycmd)

        Me.Cursor = Cursors.WaitCursor
        mycn.Open()
        myda.Fill(dsPartner, "PortList")
        mycn.Close()

        oTable = dsPartner.Tables(0)
        dgdPort.DataSource = dsPartner.Tables("PortList")

        If Not Me.dgdPort.Enabled Then
            dgdPort.Enabled = True
        End If

        Me.Cursor = Cursors.Default

        If dgdPort.RowCount = 0 Then
            General.DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), "", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        End If

        InsertAutoNumberToGrid(dgdPort)

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        ' Closing is harmless if the error came before Open; the cursor left busy is restored.
        If Not mycn Is Nothing Then mycn.Close()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Enables or disables the whole menu strip, keeping menu commands out of reach while the edit
    ''' frame is open.
    ''' </summary>
    Private Sub SetMenu(ByRef argVisible As Boolean)
        '*********************************
        'Purpose: Switch Menu Option
        On Error GoTo ErrorHandler
        MenuStrip.Enabled = argVisible
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub UpdateFrame()
        '*********************************
        'Purpose: Update Frame
        On Error GoTo ErrorHandler
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Fits the form below frmMain's menu and toolbar and sizes the grid to leave room for the edit
    ''' frame when it is visible, then docks the frame under the grid and right-aligns the OK and
    ''' Cancel buttons. Example: a form wider than 610 and 700 high, with a visible frame 200 high,
    ''' gets a grid height of 700 - 60 - (200 + 35) = 405; with the frame hidden it is 700 - 60 - 40
    ''' = 600.
    ''' </summary>
    Private Sub ReFormat()
        '*********************************
        'Purpose: Reformat Form
        On Error GoTo ErrorHandler
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub

        Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18
        Me.Left = 0
        Me.Height = frmMain.Height - 10 - Me.Top
        Me.Width = frmMain.Width - 10
        If Me.Width > 610 Then
            dgdPort.Height = (Me.Height - 60) - IIf(fraUpdate.Visible, fraUpdate.Height + 35, 40)
        Else
            dgdPort.Height = (Me.Height - 110) - IIf(fraUpdate.Visible, fraUpdate.Height + 5, 40)
        End If
        fraUpdate.Top = dgdPort.Height + dgdPort.Top
        ' The search box spans all but 300 of the form width, and the Find button sits 10 to its
        ' right.
        txtPort.Width = Me.Width - 300
        cmdCancel.Left = fraUpdate.Width - cmdCancel.Width - 10
        cmdOK.Left = cmdCancel.Left - cmdOK.Width - 10
        cmdFind.Left = txtPort.Left + txtPort.Width + 10
        Exit Sub
ErrorHandler:

        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub dgdPort_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        '*********************************
        'Purpose: Select Data When Cell Click
        On Error GoTo ErrorHandler
        Exit Sub

ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Renumbers the rows after a header click; it has no Handles clause, and
    ''' dgdPort_ColumnHeaderMouseClick1 is the handler bound to the event.
    ''' </summary>
    Private Sub dgdPort_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        On Error GoTo ErrorHandler
        InsertAutoNumberToGrid(dgdPort)
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Sub dgdPort_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    ''' <summary>
    ''' Keeps cboFind on a valid find column: text that matches no item exactly is replaced by the
    ''' first item's Value. The list must hold at least one item, since SelectedIndex = 0 fails on
    ''' an empty list and this handler has no error trap.
    ''' </summary>
    Private Sub cboFind_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFind.TextChanged
        If Me.cboFind.FindStringExact(Me.cboFind.Text) = -1 Then
            Me.cboFind.SelectedIndex = 0
            Me.cboFind.Text = CType(Me.cboFind.SelectedItem, PDSAListItemString).Value
        End If
    End Sub

    ''' <summary>
    ''' Copies the grid row at index into the edit frame, converting each cell to text. It then sets
    ''' the payment checkbox with CBool on the cell's text ("True" or "False") and enables the
    ''' payment detail boxes to match. An error at any field jumps to the message, leaving the
    ''' fields after it as they were.
    ''' </summary>
    Private Sub RefreshData(ByVal index As Integer)
        On Error GoTo ErrorHandler
        cbobillmaster.Text = dgdPort.Item("bl_no", index).Value.ToString()
        txtfileno.Text = dgdPort.Item("fileno", index).Value.ToString()

        cboReceiver.Text = dgdPort.Item("receiver", index).Value.ToString()
        txttax.Text = dgdPort.Item("tax", index).Value.ToString()
        txtPrice.Text = dgdPort.Item("price", index).Value.ToString()
        cbocurr.Text = dgdPort.Item("currency", index).Value.ToString()
        cbocharge.Text = dgdPort.Item("charge_code", index).Value.ToString()
        txtDoc.Text = dgdPort.Item("chungtuthanhtoan", index).Value.ToString()
        txtremarks.Text = dgdPort.Item("remarks", index).Value.ToString()
        txtDate.Text = dgdPort.Item("ngaythanhtoan", index).Value.ToString()
        txtSoPTPC.Text = dgdPort.Item("soptpc", index).Value.ToString()
        chkPayment.Checked = CBool(dgdPort.Item("checkthanhtoan", index).Value.ToString())
        If chkPayment.Checked = True Then
            ShowPay(True)
        Else
            ShowPay(False)
        End If
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub frmListPort_Move(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Move

    End Sub

    ''' <summary>
    ''' Stores this form's name in gNameForm and shows frmFilter modally (style 1). Unless it
    ''' reports "Cancel", its strQuery becomes mFilter and the grid reloads with it, prefixed by
    ''' spaces so it follows MakeQueryPort's closing parenthesis.
    ''' </summary>
    Private Sub smnuSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuSearch.Click
        Try
            gNameForm = Me.Name
            VB6.ShowForm(frmFilter, 1, Me)
            If frmFilter.strQuery <> "Cancel" Then
                mFilter = frmFilter.strQuery
                QueryPort(" " & " " & mFilter, 1, 0)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    ''' <summary>
    ''' The menu is disabled during the export and re-enabled on both success and failure; an empty
    ''' grid exports nothing.
    ''' </summary>
    Private Sub smnuExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExportExcel.Click
        Try
            If dgdPort.RowCount > 0 Then
                SetMenu(False)
                ExportExecel(dgdPort, Me)
                SetMenu(True)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
            SetMenu(True)
        End Try
    End Sub
    Private Sub smnuSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub txtPort_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPort.KeyDown
        Try
            ' Enter in the search box runs the Find button's handler.
            If e.KeyCode = Keys.Enter Then
                cmdFind.PerformClick()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub txtPortCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub UpdateOrverWToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '*********************************
        'Purpose: Update to each selected port
        On Error GoTo ErrorHandler

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub


    ''' <summary>
    ''' With a selected row, calls SearchCombo and then closes the form.
    ''' </summary>
    Private Sub SelectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If dgdPort.SelectedRows.Count > 0 Then
            Dim i As Integer
            i = dgdPort.CurrentRow.Index
            SearchCombo()
            Me.Close()
        End If
    End Sub

    Public Sub QueryShippingline()

    End Sub

    Private Sub cboService_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' True only when the whole string is one or more digits; an empty string, a sign, a decimal
    ''' point or spaces give False. In .NET, \d also matches non-ASCII Unicode digits, and $ also
    ''' accepts one trailing newline.
    ''' </summary>
    Public Shared Function CheckNumber(ByVal number As String) As Boolean
        Return System.Text.RegularExpressions.Regex.IsMatch(number, "^\d+$")
    End Function

    ''' <summary>
    ''' A click in the Approve column toggles approval through ApprovePort. Header clicks give a
    ''' column index below 0 and are ignored; an empty grid is also ignored because ApprovePort
    ''' needs a current row.
    ''' </summary>
    Private Sub dgdPort_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdPort.CellContentClick
        '*********************************
        'Purpose: Select Data When Cell Click
        On Error GoTo ErrorHandler
        If dgdPort.RowCount = 0 Then
            Exit Sub
        End If
        Dim mIndex As Integer
        Dim intCol, intRow As Integer

        mIndex = dgdPort.CurrentRow.Index
        intCol = e.ColumnIndex
        intRow = e.RowIndex
        If intCol < 0 Then
            Exit Sub
        End If
        If UCase(dgdPort.Columns(intCol).Name) = "APPROVE" And dgdPort.CurrentCellAddress.Y = mIndex Then
            ApprovePort()
        End If
        Exit Sub

ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Sorting by a header reorders the rows, so the row numbers are rewritten.
    ''' </summary>
    Private Sub dgdPort_ColumnHeaderMouseClick1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdPort.ColumnHeaderMouseClick
        InsertAutoNumberToGrid(dgdPort)
    End Sub

    ''' <summary>
    ''' On leaving the bill combo, looks up the file number of the continued master bill with that
    ''' bl_no through its containerOutboundNotify row and puts it in txtfileno, or clears it when
    ''' none is found; with several matches the first row is used. Single quotes are doubled to fit
    ''' inside the quoted SQL literal. A house bill number finds nothing unless it is also a master
    ''' bl_no. Errors are ignored and leave txtfileno unchanged.
    ''' </summary>
    Private Sub cbobillmaster_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbobillmaster.Leave
        Dim strFileNo As String
        Try
            If cbobillmaster.Text = "" Then
                Exit Sub
            End If
            Dim objData As New DataSet
            Dim strSQL As String
            strSQL = " select fileno from containerOutboundNotify where containerOutboundNotifyid in (select containerOutboundNotifyid " & _
                      " from billoflading where bl_no ='" & Replace(cbobillmaster.Text.Trim, "'", "''") & "' and billoflading.continued=1) "
            objData = ReadDataSet(strSQL)
            If objData.Tables(0).Rows.Count > 0 Then
                strFileNo = objData.Tables(0).Rows(0).Item("fileno").ToString.Trim
            Else
                strFileNo = ""
            End If

            txtfileno.Text = strFileNo
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cbobillmaster_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbobillmaster.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Runs DeleteRow for every selected row, each with its own checks and confirmation, then
    ''' reloads once with the current filter. Example: three selected rows give three prompts and
    ''' one reload; rows refused or declined stay listed.
    ''' </summary>
    Private Sub smnudelete_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnudelete.Click
        '*********************************
        'Purpose: Process When User Click Delete on Menu
        Dim i As Integer
        Dim intLines As Integer
        intLines = dgdPort.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If intLines > 0 Then
            Dim strLines As New System.Text.StringBuilder
            For i = 0 To intLines - 1
                DeleteRow(dgdPort.SelectedRows(i).Index)
            Next
        End If

        QueryPort(mFilter, 1, 0)
    End Sub

    Private Sub fraUpdate_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fraUpdate.Enter

    End Sub
    ''' <summary>
    ''' Enables the payment document, date and number boxes only when payment is marked; their text
    ''' is kept while disabled and is still saved.
    ''' </summary>
    Sub ShowPay(ByVal b As Boolean)
        txtSoPTPC.Enabled = b
        txtDoc.Enabled = b
        txtDate.Enabled = b
    End Sub

    ''' <summary>
    ''' This handler and the CheckStateChanged handler both run on each toggle; the second call to
    ''' ShowPay with the same value changes nothing further.
    ''' </summary>
    Private Sub chkPayment_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPayment.CheckedChanged
        If chkPayment.Checked = True Then
            ShowPay(True)
        Else
            ShowPay(False)
        End If
    End Sub

    Private Sub chkPayment_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPayment.CheckStateChanged
        If chkPayment.Checked = True Then
            ShowPay(True)
        Else
            ShowPay(False)
        End If
    End Sub
End Class

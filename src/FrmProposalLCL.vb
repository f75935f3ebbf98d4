' Lists the live rows of Express_proposal_dtdLCL in dgdCharge, edits them through the fraUpdate
' panel, hides rows by setting continued to 0, toggles their Approve flag, and fills an Excel
' template from chosen rows. Load fills the combo boxes, queries the grid and sizes the form. Add
' and Edit switch mStatus, disable the grid and menu and show the panel, and Edit also copies the
' current row into the controls through RefreshData. cmdOK writes the controls back with an ADODB
' recordset and returns to "Normal", while cmdCancel returns without writing. The mode string,
' m_id, blnUpdated and the shared rsChargeList recordset tie these handlers together.
Imports System.Data.SqlClient
Imports System.Text
Imports ADODB

Public Class frmProposalLCL
    Dim ChargeLanh As Boolean = False
    Dim index As Integer = 0
    Dim rsChargeList As New ADODB.Recordset
    ''' <summary>
    ''' mStatus holds "Normal", "Add" or "Edit". The Add and Edit menu handlers open the panel only
    ''' from "Normal", and cmdOK saves only in the other two modes. mFilter is never assigned in
    ''' this class, so on load it is Nothing, and QueryCharge then builds the query without
    ''' criteria.
    ''' </summary>
    Dim mStatus, mFilter As String
    ''' <summary>
    ''' Reset on load and set to True after a save in cmdOK or a confirmed hide in DeleteRow. It is
    ''' public, so other code can read it.
    ''' </summary>
    Public blnUpdated As Boolean
    ''' <summary>
    ''' Id of the row that cmdOK saves. Edit sets it from the grid, and Add resets it. cmdOK uses it
    ''' both to leave this row out of the duplicate check and to find the row to update.
    ''' </summary>
    Public m_id As String
    ''' <summary>
    ''' QueryCharge and cmdOK each declare a local ds that shadows this field.
    ''' </summary>
    Public ds As New DataSet
    Private Const strChargeSelect As String = "SELECT Charge_ID, Charge_CODE, Charge , Approve, Continued, Editable, UserId, Updatetime "

    Private Const strChargeOrder1 As String = " ORDER BY Charge_CODE  "
    Private Const strChargeOrder2 As String = " ORDER BY UpdateTime Desc "

    Private Function CheckData() As Boolean
        On Error GoTo ErrorHandler

        Exit Function
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
    End Function

    Private Sub cmdFind_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        On Error GoTo ErrorHandler


        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
    End Sub


    ''' <summary>
    ''' Combo boxes are loaded before the grid query, so the editing controls already hold their
    ''' lists when the panel first opens.
    ''' </summary>
    Private Sub frmListCharge_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try

            Call loadcbo()

            ' Starting in "Normal" is what lets the Add and Edit menu handlers open the panel.
            mStatus = "Normal"
            blnUpdated = False
            SetDefaultGrid(dgdCharge, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)

            m_id = "{00000000-0000-0000-0000-000000000000}"
            Cursor = Cursors.WaitCursor

            ' The panel is hidden before ReFormat runs, so the grid gets the taller of the two
            ' heights computed there.
            fraUpdate.Visible = False
            QueryCharge(mFilter, 1, 0)

            ' Profile settings are loaded for every profile except "CALTEZA_IOB".
            If gOptCurProfile <> "CALTEZA_IOB" Then
                objProfile.Profile(gOptCurProfile, Me.Name, "Get")
            End If

            UpdateFrame()


            ' These sizes last only until ReFormat below. Unless the form is minimized, ReFormat
            ' sets Height and Width again from frmMain.
            Me.Height = CShort(Variable.ctrFrmMain.Height * 0.9)
            Me.Width = CShort(Variable.ctrFrmMain.Width * 0.85)

            Cursor = Cursors.Default
            ReFormat()
            ' A failure while setting the colours is swallowed here, so it never reaches the outer
            ' handler's message box.
            Try
                Me.BackColor = gMaunen
                fraUpdate.BackColor = gMauFra
            Catch ex As Exception

            End Try
        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
        End Try
    End Sub

    Private Sub frmListCharge_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error GoTo ErrorHandler
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
    End Sub


    Private Sub frmListCommodity_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo ErrorHandler
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
    End Sub
    ''' <summary>
    ''' Each combo is cleared before loading. cboPOL and cbopoD share one query, and the sale list
    ''' uses salecode as both the id and the shown text. cmdOK later maps cboCustomer.Text back to
    ''' an id through FindValueID.
    ''' </summary>
    Sub loadcbo()
        Dim Str, colid, colName As String
        cboCustomer.Items.Clear()
        colid = "customer_id"
        colName = "company"
        Str = "Select customer_id,company From customer where Continued=1 order by company"
        loadDataToObject(cboCustomer, Str, colid, colName)

        colid = "port_id"
        colName = "port"
        cbopoD.Items.Clear()
        cboPOL.Items.Clear()
        Str = "Select  port_id,port From port where Continued=1 order by port  "
        loadDataToObject(cboPOL, Str, colid, colName)
        loadDataToObject(cbopoD, Str, colid, colName)

        colid = "salecode"
        colName = "salecode"
        cbosale.Items.Clear()
        Str = "Select  salecode,salecode From sale  order by salecode  "
        loadDataToObject(cbosale, Str, colid, colName)

    End Sub

    ''' <summary>
    ''' Builds the list query: every proposal column plus the customer's company through a left
    ''' join, so proposals without a matching customer still appear with an empty company. Criteria
    ''' text is appended as given after the closing bracket, so it must begin with its own
    ''' connector. Because SQL binds AND tighter than OR, text such as " AND pol='X'" gives "(ID =
    ''' ...) OR (Continued = 1) AND pol='X'" and narrows only the Continued branch.
    ''' </summary>
    Private Function MakeQueryCharge(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler
        Dim strtmpSQL As String = " select Express_proposal_dtdLCL.*,company "
        strtmpSQL = strtmpSQL + "  From Express_proposal_dtdLCL left join customer on customer.customer_id=Express_proposal_dtdLCL.customerid "
        strtmpSQL = strtmpSQL & " WHERE (ID = '{00000000-0000-0000-0000-000000000000}') "
        strtmpSQL = strtmpSQL & "OR ("
        strtmpSQL = strtmpSQL & " Express_proposal_dtdLCL.Continued = 1 "
        strtmpSQL = strtmpSQL & ") "
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            strtmpSQL = strtmpSQL & argCriteria
        End If
        ' Rows come back sorted by the pod column.
        Return strtmpSQL & " order by pod "

' On an error the caller gets back whatever SQL had been built so far.
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
        Return strtmpSQL
    End Function

    ''' <summary>
    ''' Returns the number of non-null Charge_CODE values in Charge, because COUNT of a column skips
    ''' NULLs. It opens and closes its own recordset on each call and has no handler, so errors
    ''' reach the caller.
    ''' </summary>
    Public Function CodeCharge() As Integer
        Dim rsCheck As New ADODB.Recordset
        CodeCharge = 0
        rsCheck.Open("select Count(Charge_CODE) as CountNo from Charge", strConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
        CodeCharge = rsCheck.Fields("CountNo").Value
        rsCheck.Close()
    End Function
    ''' <summary>
    ''' Opens the panel for a new row only from "Normal" and with the Add right. If either test
    ''' fails, the same access message is shown, even when the only problem is that another edit is
    ''' open.
    ''' </summary>
    Sub smnuAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuAdd.Click
        On Error GoTo ErrorHandler
        If mStatus = "Normal" And UserRightForm.UserRight("frmProposalLCL", "Add") Then
            fraUpdate.Visible = True
            ' The integer 0 converts to False, so the grid is disabled until a reload or Cancel
            ' turns it back on.
            dgdCharge.Enabled = 0
            ReFormat()
            ' The menu stays off while the panel is open, so no other action can start until OK or
            ' Cancel.
            SetMenu(False)
            m_id = "{00000000-0000-0000-0000-000000000000}"
            mStatus = "Add"
            reText(mStatus)
        Else
            ' The English text is shown when gLang is "E"; any other value gets the Vietnamese
            ' text.
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
        End If
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
    End Sub
    ''' <summary>
    ''' Flips the Approve flag of the grid's current row. This needs the row to be Editable and the
    ''' user to hold the "Delete" right, not an approve right. The row is read again by id with the
    ''' shared recordset, so the stored value, not the grid cell, is the one negated. For example, a
    ''' stored False is written back as True.
    ''' </summary>
    Public Sub ApproveCharge()
        On Error GoTo ErrorHandler
        Dim bln As Boolean
        Dim strtmpSQL As String
        Dim index As Integer = dgdCharge.CurrentRow.Index
        ' Or does not short-circuit, so UserRight is called even when the row is not editable. A
        ' DBNull Editable value fails the Boolean conversion and goes to the handler.
        If Not dgdCharge.Item("Editable", index).Value Or Not UserRightForm.UserRight("frmProposalLCL", "Delete") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
            QueryCharge(, 1, index)
        Else
            strtmpSQL = "Select * from Express_proposal_dtdLCL where id= '" & dgdCharge.Item("id", index).Value.ToString & "'"
            rsChargeList.Open(strtmpSQL, strConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
            bln = Not rsChargeList.Fields("Approve").Value
            rsChargeList.Update("Approve", bln)
            rsChargeList.Close()
        End If
        ' Both branches end with a reload at location 0, so the current row is not selected again
        ' after a toggle.
        QueryCharge(, 1, 0)
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
        ' Closes the shared recordset after a failure so that the next Open on it can succeed.
        CloseRecordset(rsChargeList)
    End Sub
    ''' <summary>
    ''' Hides one grid row after three checks, in this order: approved rows are refused,
    ''' non-editable rows are refused, and users without the Delete right are refused. Each refusal
    ''' shows the same message. The row is not removed; continued is set to 0, and the list query
    ''' shows only Continued = 1 rows. This method does not reload the grid, so the callers' loops
    ''' over SelectedRows keep valid indexes until they reload once at the end.
    ''' </summary>
    Public Sub DeleteRow(ByVal index As Integer)
        On Error GoTo ErrorHandler
        Dim strtmpSQL As String
        Dim rsRS As New ADODB.Recordset
        Dim bln As Boolean
        If Not IsNothing(dgdCharge.Item("Approve", index)) Then
            If dgdCharge.Item("Approve", index).Value Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
                Exit Sub
            End If
        End If
        If Not IsNothing(dgdCharge.Item("Editable", index)) Then
            If Not dgdCharge.Item("Editable", index).Value Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
                Exit Sub
            End If
        End If
        If Not UserRightForm.UserRight("frmProposalLCL", "Delete") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
            Exit Sub
        End If
        Dim strMessage As String = "Delete the Charge: " + dgdCharge.Item("proposalNo", index).Value.ToString
        ' The user confirms each row on its own. Selecting three rows gives three prompts, and
        ' cancelling one skips only that row.
        If ConfirmMessage(True, strMessage) <> MsgBoxResult.Ok Then Exit Sub
        strtmpSQL = "Select * from Express_Proposal_DTDLCL where ID= '" & dgdCharge.Item("ID", index).Value.ToString & "'"
        rsChargeList.Open(strtmpSQL, strConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
        rsChargeList.Fields("continued").Value = 0
        rsChargeList.Update()
        rsChargeList.Requery()
        rsChargeList.Close()
        ' Set only after a confirmed and written change, so refused or cancelled rows leave the
        ' flag as it was.
        blnUpdated = True
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
        CloseRecordset(rsChargeList)
    End Sub
    ''' <summary>
    ''' Deletes every selected row through DeleteRow, which handles its own errors, and then reloads
    ''' the list even when nothing was selected.
    ''' </summary>
    Sub smnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuDelete.Click
        Dim rowCount As Integer = dgdCharge.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If rowCount > 0 Then
            Dim sb As New StringBuilder
            For i As Integer = 0 To rowCount - 1
                DeleteRow(dgdCharge.SelectedRows(i).Index)
            Next i
        End If
        QueryCharge(, 1, 0)
    End Sub
    ''' <summary>
    ''' Opens the panel for the current row only when the mode is "Normal", the row is not approved,
    ''' it is Editable, and the user holds the Edit right. A DBNull Approve or Editable value fails
    ''' the Boolean conversion and ends in the error message.
    ''' </summary>
    Sub smnuEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuEdit.Click
        On Error GoTo ErrorHandler
        If dgdCharge.Rows.Count = 0 Then
            Exit Sub
        End If

        Dim index As Integer
        Dim bln As Boolean
        Dim blnEditable As Boolean

        index = dgdCharge.CurrentRow.Index
        If index < 0 Then Exit Sub

        bln = dgdCharge("Approve", index).Value
        blnEditable = dgdCharge("Editable", index).Value
        If mStatus = "Normal" And Not bln And blnEditable And UserRightForm.UserRight("frmProposalLCL", "Edit") Then
            ' This fixed height is replaced a few lines down, when ReFormat computes the grid
            ' height again, unless the form is minimized.
            dgdCharge.Height = 306
            dgdCharge.Enabled = False
            fraUpdate.Visible = True
            ReFormat()
            SetMenu(False)
            m_id = dgdCharge("ID", index).Value.ToString
            mStatus = "Edit"
            reText(mStatus)
            ' Copies the row into the controls after m_id and the mode are set, so a failure in
            ' the copy still leaves the form in "Edit" with the panel open.
            RefreshData(index)
        Else
            DisplayMessage(True, IIf(gLang = "E", IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "Bạn cần được cấp quyền."), "", 48)
        End If


        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
    End Sub
    ''' <summary>
    ''' The parameter shadows the field of the same name. Any value other than the three known modes
    ''' leaves the caption unchanged.
    ''' </summary>
    Sub reText(ByVal mStatus As String)
        If mStatus = "Normal" Then
            Me.Text = "Proposal LCL"
        ElseIf mStatus = "Edit" Then
            Me.Text = "Proposal LCL  -> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "Proposal LCL -> Add."
        End If
    End Sub
    Sub smnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuExit.Click
        On Error GoTo ErrorHandler
        Me.Close()
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
    End Sub


    ''' <summary>
    ''' Reloads dgdCharge from MakeQueryCharge's SQL through ReadDataSet and binds table 0 of the
    ''' result. A Nothing criteria falls back to the query without a filter. The grid is enabled
    ''' again on every successful reload, which is how a grid disabled by Add or Edit comes back.
    ''' The connection is disposed on both the normal and the error path.
    ''' </summary>
    Private Sub QueryCharge(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler
        Dim strtmpSQL As String

        Dim SqlConn As New SqlConnection(strconnDG)
        Dim ds As New DataSet
        If IsNothing(argCriteria) Then
            strtmpSQL = MakeQueryCharge("", 1)
        Else
            strtmpSQL = MakeQueryCharge(argCriteria, index)
        End If

        SqlConn.Open()
        Dim cmd As New SqlCommand(strtmpSQL, SqlConn)
        Dim da As New SqlDataAdapter(cmd)
        Cursor = Cursors.WaitCursor
        ds = ReadDataSet(strtmpSQL)
        dgdCharge.DataSource = ds.Tables(0)
        If dgdCharge.Enabled = False Then dgdCharge.Enabled = True

        Cursor = Cursors.Default
        ' An empty result still binds, so the grid is cleared before the "No data" message
        ' appears.
        If dgdCharge.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), "", 48)

        End If
        ' A row is selected only when 0 < location < row count. With 10 rows, location 3 selects
        ' row 3 and moves the current cell to column 2 of that row. Location 0 or 10 selects
        ' nothing.
        If (location > 0) And (location < dgdCharge.Rows.Count) And dgdCharge.Rows.Count > 0 Then
            dgdCharge.Rows(location).Selected = True
            Me.dgdCharge.CurrentCell = Me.dgdCharge.Rows(location).Cells(2)
        End If
        ' Numbering runs after binding and selection, on the rows just loaded.
        InsertAutoNumberToGrid(dgdCharge)

        SqlConn.Dispose()
        Exit Sub
ErrorHandler:
        If SqlConn IsNot Nothing Then SqlConn.Dispose()
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
    End Sub
    ''' <summary>
    ''' Enables or disables the whole menu strip at once. It is False while the panel is open and
    ''' True after OK or Cancel.
    ''' </summary>
    Private Sub SetMenu(ByRef argVisible As Boolean)
        On Error GoTo ErrorHandler
        MenuStrip.Enabled = argVisible
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
    End Sub
    Private Sub UpdateFrame()
        On Error GoTo ErrorHandler

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
    End Sub


    ''' <summary>
    ''' Places the form under frmMain's menu and toolbar and fits it to frmMain. It then sizes the
    ''' grid and puts the panel 40 pixels below the grid. While the form is minimized, nothing is
    ''' changed.
    ''' </summary>
    Private Sub ReFormat()
        On Error GoTo ErrorHandler
        If WindowState = FormWindowState.Minimized Then
            Exit Sub
        End If
        Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18
        Me.Left = 0
        Me.Height = frmMain.Height - 10 - Me.Top
        Me.Width = frmMain.Width - 8
        dgdCharge.Width = Me.Width - 50
        ' Worked case: Width 800 and Height 600 with the panel hidden give a grid height of
        ' 600-60-80 = 460. With the panel shown and 200 high, the grid is 600-60-345 = 195. At a
        ' width of 610 or less with the panel hidden, the grid is 600-90-80 = 430.
        If Me.Width > 610 Then
            dgdCharge.Height = Me.Height - 60 - IIf(fraUpdate.Visible, fraUpdate.Height + 145, 80)
        Else
            dgdCharge.Height = Me.Height - 90 - IIf(fraUpdate.Visible, fraUpdate.Height + 115, 80)
        End If

        fraUpdate.Width = Me.Width - 50
        fraUpdate.Top = dgdCharge.Height + dgdCharge.Top + 40
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
    End Sub
    ''' <summary>
    ''' A content click in column index 32 of the current row toggles approval through
    ''' ApproveCharge. Clicks in other columns, on row headers, or on an empty grid do nothing.
    ''' </summary>
    Private Sub dgdPayableAt_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdCharge.CellContentClick
        On Error GoTo ErrorHandler
        If dgdCharge.Rows.Count = 0 Then
            Exit Sub
        End If
        ' This sets the class-level index field, which the local index variables in other methods
        ' shadow.
        index = dgdCharge.CurrentRow.Index
        Dim columnIndex As Integer = e.ColumnIndex
        Dim rowIndex As Integer = e.RowIndex
        If columnIndex < 0 Then
            Exit Sub
        End If
        If dgdCharge.CurrentCellAddress.X = 32 And dgdCharge.CurrentCellAddress.Y = index Then
            ApproveCharge()

        End If

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
    End Sub
    Private Sub dgdPayableAt_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdCharge.ColumnHeaderMouseClick
    End Sub

    ''' <summary>
    ''' The Delete key runs the same loop as the Delete menu, and the grid is reloaded after the
    ''' loop.
    ''' </summary>
    Private Sub dgdPayableAt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgdCharge.KeyDown
        Dim rowCount As Integer = dgdCharge.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If CType(e, System.Windows.Forms.KeyEventArgs).KeyCode = Keys.Delete Then
            If rowCount > 0 Then
                Dim sb As New StringBuilder
                For i As Integer = 0 To rowCount - 1
                    DeleteRow(dgdCharge.SelectedRows(i).Index)
                Next i
            End If
            QueryCharge(, 1, 0)
        End If

    End Sub

    Private Sub cboFind_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub


    Private Sub cboFind_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Copies one grid row into the panel controls. DBNull cells turn into empty text through
    ''' ToString. The two date pickers take the cell's text, so an empty or unparsable date jumps to
    ''' the handler and leaves the later controls with their old values.
    ''' </summary>
    Private Sub RefreshData(ByVal index As Integer)
        On Error GoTo ErrorHandler

        txtserviceCode.Text = dgdCharge("servicecode", index).Value.ToString
        txtproposalno.Text = dgdCharge("proposalno", index).Value.ToString
        dtpdate.Value = dgdCharge("_date", index).Value.ToString
        dtpeffdate.Value = dgdCharge("effdate", index).Value.ToString
        cboCustomer.Text = dgdCharge("company", index).Value.ToString
        cboPOL.Text = dgdCharge("pol", index).Value.ToString
        cbopoD.Text = dgdCharge("pod", index).Value.ToString
        txtMin.Text = dgdCharge("min", index).Value.ToString
        txt1cbm.Text = dgdCharge("_1cbm", index).Value.ToString
        txtNote.Text = dgdCharge("note", index).Value.ToString
        txtValidity.Text = dgdCharge("Validity", index).Value.ToString
        cbosale.Text = dgdCharge("sale", index).Value.ToString
        txttransittime.Text = dgdCharge("transittime", index).Value.ToString

        txtVolume2.Text = dgdCharge("_2volume", index).Value.ToString
        txtUpto2.Text = dgdCharge("_2upto", index).Value.ToString
        txtadd2.Text = dgdCharge("_2add", index).Value.ToString
        txtTHC2.Text = dgdCharge("_2thc", index).Value.ToString
        txtCFS2.Text = dgdCharge("_2cfs", index).Value.ToString
        txtebs.Text = dgdCharge("_2ebs", index).Value.ToString
        txtcustomsfee2.Text = dgdCharge("_2customsfee", index).Value.ToString

        txtVolume3.Text = dgdCharge("_3volume", index).Value.ToString
        txtupto3.Text = dgdCharge("_3upto", index).Value.ToString
        txtadd3.Text = dgdCharge("_3add", index).Value.ToString
        txtTHC3.Text = dgdCharge("_3thc", index).Value.ToString
        txtcfs3.Text = dgdCharge("_3cfs", index).Value.ToString
        txtcic3.Text = dgdCharge("_3cic", index).Value.ToString
        txthandling.Text = dgdCharge("handling", index).Value.ToString
        txtdo.Text = dgdCharge("_do", index).Value.ToString
        txtCustomsFee.Text = dgdCharge("customsfee", index).Value.ToString
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
    End Sub

    Private Sub frmListCharge_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move

    End Sub

    Private Sub fraUpdate_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        cmdCancel.Visible = fraUpdate.Visible
        cmdOK.Visible = fraUpdate.Visible
    End Sub


    ''' <summary>
    ''' Saves the panel in "Add" or "Edit" mode. First it refuses a proposal number already used by
    ''' another live row. Then it updates the row found by m_id, or adds a new one, and returns the
    ''' form to "Normal".
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error GoTo ErrorHandler
        Dim strtmpSQL As String
        Dim rsRS As New ADODB.Recordset
        Dim recordId As String
        Dim index As Integer
        Dim ds As New DataSet
        If mStatus = "Add" Or mStatus = "Edit" Then
            ' Add and Edit check for a duplicate among continued rows other than the one saved.
            ' Single quotes are doubled so the number can sit inside the SQL literal.
            strtmpSQL = "select * from Express_proposal_dtdLCL where proposalno='" & Replace(txtproposalno.Text.Trim, "'", "''") & "' and continued=1 "
            ' The id is passed as a parameter. In "Edit", m_id is the row's own id, so saving
            ' without changing the number passes the check.
            If ReadParams(strtmpSQL & "and id<>@p0", m_id).Rows.Count > 0 Then
                DisplayMessage(True, "Proposal No. đã có trong hệ thống.!", "", 48)
                Exit Sub
            End If
        End If
        If mStatus = "Add" Or mStatus = "Edit" Then
            strtmpSQL = "SELECT * "
            strtmpSQL = strtmpSQL + "FROM Express_proposal_dtdLCL "
            strtmpSQL = strtmpSQL + "WHERE id='" & m_id & "'" + " and continued=1 "

            ' Only a row that is still live can match. If the edited row has had continued set to
            ' 0 in the meantime, the lookup is empty and a new row is added.
            rsRS.Open(strtmpSQL, strConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)

            With rsRS
                If .EOF Then
                    .AddNew()
                    ' New rows get their id from uniqueidentifier.NewId() before any other field
                    ' is set.
                    .Fields("id").Value = uniqueidentifier.NewId()
                End If
                recordId = .Fields("id").Value
                ' FindValueID maps the shown company back to its customer id, and the braces are
                ' added around that result before it is stored.
                .Fields("customerid").Value = "{" & Module_CALTEZA.FindValueID(cboCustomer, cboCustomer.Text) & "}"
                .Fields("servicecode").Value = Trim(txtserviceCode.Text)
                .Fields("proposalno").Value = Trim(txtproposalno.Text)
                .Fields("date").Value = dtpdate.Value.Date
                .Fields("effdate").Value = dtpeffdate.Value.Date
                .Fields("pol").Value = Trim(cboPOL.Text)
                .Fields("pod").Value = Trim(cbopoD.Text)
                .Fields("min").Value = Trim(txtMin.Text)
                .Fields("1cbm").Value = Trim(txt1cbm.Text)
                .Fields("NOTE").Value = Trim(txtNote.Text)
                .Fields("VALIDITY").Value = Trim(txtValidity.Text)
                .Fields("transittime").Value = Trim(txttransittime.Text)


                .Fields("2-volume").Value = Trim(txtVolume2.Text)
                .Fields("2-upto").Value = Trim(txtUpto2.Text)
                .Fields("2-add").Value = Trim(txtadd2.Text)
                .Fields("2-thc").Value = Trim(txtTHC2.Text)
                .Fields("2-cfs").Value = Trim(txtCFS2.Text)
                .Fields("2-ebs").Value = Trim(txtebs.Text)
                .Fields("2-customsfee").Value = Trim(txtcustomsfee2.Text)

                .Fields("3-volume").Value = Trim(txtVolume3.Text)
                .Fields("3-upto").Value = Trim(txtupto3.Text)
                .Fields("3-add").Value = Trim(txtadd3.Text)
                .Fields("3-thc").Value = Trim(txtTHC3.Text)
                .Fields("3-cfs").Value = Trim(txtcfs3.Text)
                .Fields("3-cic").Value = Trim(txtcic3.Text)

                .Fields("handling").Value = Trim(txthandling.Text)
                .Fields("do").Value = Trim(txtdo.Text)
                .Fields("customsFee").Value = Trim(txtCustomsFee.Text)
                .Fields("sale").Value = Trim(cbosale.Text)

                ' Writes the added or changed row in one Update, after every field has been set.
                .Update()
            End With
            rsRS.Close()
            dgdCharge.Enabled = True
            ' The local index is never assigned here, so it is 0. That fails the location > 0
            ' test, and the reload selects no row.
            QueryCharge(, 15, index)
            fraUpdate.Visible = False
            ReFormat()
            SetMenu(True)
            mStatus = "Normal"
            blnUpdated = True
            reText(mStatus)
        End If
        Exit Sub
' An error skips the lines that restore the mode, so the panel stays open in "Add" or "Edit" and
' the user can correct the input and press OK again.
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
        CloseRecordset(rsRS)
    End Sub

    ''' <summary>
    ''' Discards the panel's values without writing them. The grid is not reloaded, so it still
    ''' shows what it held before Add or Edit.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error GoTo ErrorHandler
        fraUpdate.Visible = False
        ReFormat()
        SetMenu(True)
        mStatus = "Normal"
        reText(mStatus)
        dgdCharge.Enabled = True
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
    End Sub

    Private Sub cboFind_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub txtChargeCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Runs one export per selected row. Each call opens its own Excel instance and saves its own
    ''' file, and the list is reloaded afterwards.
    ''' </summary>
    Private Sub ExportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportToolStripMenuItem.Click
        Dim rowCount As Integer = dgdCharge.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If rowCount > 0 Then
            Dim sb As New StringBuilder
            For i As Integer = 0 To rowCount - 1
                export(dgdCharge.Item("id", dgdCharge.SelectedRows(i).Index).Value.ToString, dgdCharge.Item("customerid", dgdCharge.SelectedRows(i).Index).Value.ToString, dgdCharge.Item("sale", dgdCharge.SelectedRows(i).Index).Value.ToString)
            Next i
        End If
        QueryCharge(, 1, 0)
    End Sub
    ''' <summary>
    ''' Opens proposal.xls from the startup folder in a visible Excel instance and fills the "dtd
    ''' lcl" sheet. It writes the customer block from customer, the sales block from userlist, and
    ''' the rate block from the saved proposal row. It then saves the filled workbook under a new
    ''' name in My Documents and leaves Excel open.
    ''' </summary>
    Sub export(ByVal id As String, ByVal cusid As String, ByVal sale As String)
        Try
            Dim alphabet() As String = New String(25) {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", _
                "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"}
            Dim applex As New Excel.ApplicationClass
            applex.Visible = True
            Dim i, M As Integer
            Dim ds, dscus, dssale As DataSet

            Dim Workbooksx As Excel.Workbooks = applex.Workbooks
            Dim Filename As String = Option_Renamed.StartupPath + "\proposal.xls"
            Dim Workbookx As Excel.Workbook = Workbooksx.Open(Filename)
            Dim sheetsx As Excel.Sheets = Workbookx.Worksheets
            Dim sheetx As Excel.Worksheet = sheetsx("dtd lcl")
            If sheetx Is Nothing Then
                applex.Quit()
                Exit Sub
            End If
            Dim intline As Integer = 9
            Dim j As Integer = 11
            Dim c As Integer = 25
            dscus = New DataSet
            Dim strtmpSQL, strcus, strsale As String
            Dim k, stt As Integer
            k = 0
            strcus = " select * from customer where customer_id='" & cusid & "'"
            dscus = ReadDataSet(strcus)
            ' Each of the three lookups writes its cells only when it finds a row. A missing
            ' customer, salesperson or live proposal leaves those template cells as they were.
            If dscus.Tables(0).Rows.Count > 0 Then
                sheetx.Range("b8").Value2 = dscus.Tables(0).Rows(0).Item("ATTN").ToString
                sheetx.Range("b9").Value2 = dscus.Tables(0).Rows(0).Item("company").ToString
                sheetx.Range("j15").Value2 = dscus.Tables(0).Rows(0).Item("customer_code").ToString
                sheetx.Range("b11").Value2 = dscus.Tables(0).Rows(0).Item("email").ToString
                sheetx.Range("b12").Value2 = dscus.Tables(0).Rows(0).Item("address").ToString
                sheetx.Range("b14").Value2 = dscus.Tables(0).Rows(0).Item("tel").ToString
                sheetx.Range("f14").Value2 = dscus.Tables(0).Rows(0).Item("fax").ToString
            End If
            dssale = New DataSet
            ' The salesperson is matched on usr, with single quotes doubled. Both j10 and j11
            ' receive the sale code itself.
            strsale = " select * from userlist where usr='" & Replace(sale, "'", "''") & "'"
            dssale = ReadDataSet(strsale)
            If dssale.Tables(0).Rows.Count > 0 Then
                sheetx.Range("j10").Value2 = sale.ToString
                sheetx.Range("j11").Value2 = sale.ToString
                sheetx.Range("j12").Value2 = dssale.Tables(0).Rows(0).Item("mobile").ToString
                sheetx.Range("j13").Value2 = dssale.Tables(0).Rows(0).Item("email").ToString
            End If
            Dim strid As String
            ds = New DataSet
            ' The proposal is read again from the database, so the workbook holds the saved
            ' values, not any unsaved panel input.
            strtmpSQL = "select * from Express_Proposal_DTDlcl where id='" & id & "' and continued=1"
            ds = ReadDataSet(strtmpSQL)
            If ds.Tables(0).Rows.Count > 0 Then
                sheetx.Range("b15").Value2 = ds.Tables(0).Rows(0).Item("servicecode").ToString
                sheetx.Range("j8").Value2 = ds.Tables(0).Rows(0).Item("proposalno").ToString
                sheetx.Range("j9").Value2 = ds.Tables(0).Rows(0).Item("date").ToString
                sheetx.Range("j14").Value2 = ds.Tables(0).Rows(0).Item("effdate").ToString
                sheetx.Range("a19").Value2 = ds.Tables(0).Rows(0).Item("POL").ToString
                sheetx.Range("d19").Value2 = ds.Tables(0).Rows(0).Item("POD").ToString
                ' The min value is written to both c19 and i19.
                sheetx.Range("c19").Value2 = ds.Tables(0).Rows(0).Item("min").ToString
                sheetx.Range("i19").Value2 = ds.Tables(0).Rows(0).Item("min").ToString
                sheetx.Range("k19").Value2 = ds.Tables(0).Rows(0).Item("1cbm").ToString
                sheetx.Range("f20").Value2 = ds.Tables(0).Rows(0).Item("note").ToString
                sheetx.Range("f21").Value2 = ds.Tables(0).Rows(0).Item("validity").ToString
                sheetx.Range("f22").Value2 = ds.Tables(0).Rows(0).Item("transittime").ToString


                sheetx.Range("j25").Value2 = ds.Tables(0).Rows(0).Item("2-volume").ToString
                sheetx.Range("j27").Value2 = ds.Tables(0).Rows(0).Item("2-upto").ToString
                sheetx.Range("j28").Value2 = ds.Tables(0).Rows(0).Item("2-add").ToString
                sheetx.Range("j31").Value2 = ds.Tables(0).Rows(0).Item("2-thc").ToString
                sheetx.Range("j32").Value2 = ds.Tables(0).Rows(0).Item("2-cfs").ToString
                sheetx.Range("j33").Value2 = ds.Tables(0).Rows(0).Item("2-ebs").ToString
                sheetx.Range("j37").Value2 = ds.Tables(0).Rows(0).Item("2-customsfee").ToString

                sheetx.Range("j42").Value2 = ds.Tables(0).Rows(0).Item("3-volume").ToString
                sheetx.Range("j44").Value2 = ds.Tables(0).Rows(0).Item("3-upto").ToString
                sheetx.Range("j45").Value2 = ds.Tables(0).Rows(0).Item("3-add").ToString
                sheetx.Range("j48").Value2 = ds.Tables(0).Rows(0).Item("3-thc").ToString
                sheetx.Range("j49").Value2 = ds.Tables(0).Rows(0).Item("3-cfs").ToString
                sheetx.Range("j50").Value2 = ds.Tables(0).Rows(0).Item("3-cic").ToString

                sheetx.Range("j54").Value2 = ds.Tables(0).Rows(0).Item("handling").ToString
                sheetx.Range("j55").Value2 = ds.Tables(0).Rows(0).Item("do").ToString
                sheetx.Range("j56").Value2 = ds.Tables(0).Rows(0).Item("customsfee").ToString

            End If
            ' The name takes the current date and time down to the millisecond, so each export
            ' gets its own file.
            Filename = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\ProposalLCL " & Now.ToString("yyyyMMddHHmmssfff") & ".xls"
            ' SaveAs writes the filled copy under the new name in shared access mode, so the
            ' proposal.xls template on disk is left as it was loaded.
            Workbookx.SaveAs(Filename:=Filename, AccessMode:=Excel.XlSaveAsAccessMode.xlShared)
        Catch ex As Exception
            ' A failure at any step shows the message. Cells already filled stay in the workbook
            ' that is still open and visible.
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Sub
End Class

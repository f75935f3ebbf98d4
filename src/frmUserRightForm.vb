' Maintains per-user form access rights: a grid lists active rights rows, filtered either by one
' user or by one form (optionally narrowed by department), and a panel below it adds or edits a
' single row. Menu handlers set the mode in mStatus and fill the panel. cmdOK_Click then checks
' the input with CheckData and writes through an ADO recordset. Every reload goes through
' QueryUserRightForm, which builds its SQL from the current search controls. Combo contents come
' from the QueryDepartment, QueryUser, QueryForm, QuerySForm and QueryFormLoad loaders. Deleting
' only sets Discontinued to 1, so a later Add for the same user and form revives that row instead
' of inserting a second one.
Option Strict Off
Option Explicit On
Imports ADODB
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class frmUserRightForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Panel mode: "Add" or "Edit" while the panel is open, "Normal" after load or cancel, and ""
    ''' after OK. CheckData, cmdOK_Click and QueryForm branch on it.
    ''' </summary>
    Dim mStatus As String
    ''' <summary>
    ''' Key of the row cmdOK_Click will update. Add sets it to the all-zero id; Edit takes it from
    ''' the grid; CheckData may replace it with the id of a discontinued row for the same user and
    ''' form.
    ''' </summary>
    Public mOldUserRightFormId As String

    ''' <summary>
    ''' Table last bound to the grid by QueryUserRightForm. cmdOK_Click reads its binding position,
    ''' and smnuEdit_Click checks its row count.
    ''' </summary>
    Public oTable As DataTable
    Const strUserRightSelect As String = "SELECT UserRightForm.UserRightFormId, UserRightForm.Usr, UserList.Name as UserName, UserRightForm.FormId, Formlist.Name as FormName, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UserRightForm.Discontinued,UserRightForm.Editable,UserRightForm.UserId,UserRightForm.UpdateTime FROM UserRightForm INNER JOIN UserList ON UserRightForm.Usr = UserList.Usr INNER JOIN FormList ON UserRightForm.FormId = FormList.FormId "
    Const strUserRightCriteria As String = " WHERE UserRightForm.Discontinued = 0 "
    Const strUserSelect As String = "SELECT Usr, Name FROM UserList "
    Const strUserOrder As String = "ORDER BY Usr "
    ''' <summary>
    ''' The WHERE clause is already open, so QueryForm appends further conditions starting with AND.
    ''' </summary>
    Const strFormSelect As String = "SELECT  FormId, Name FROM FormList WHERE (Current_User = 'DBO' OR FormId NOT IN ('frmUserRightData','frmUserRightForm')) "
    Const strFormOrder As String = "ORDER BY Name "
    'khi load form thi bo nhung form nay, tranh truong hop nhay accept
    'cua form user right form va user right data
    Private Function CheckData() As Boolean
        On Error GoTo ErrLabel
        Dim rs As New ADODB.Recordset
        CheckData = True
        Dim strErrMsg As String
        strErrMsg = ""
        Dim tmpId As String
        If mStatus = "Add" Then
            If UserRightForm.URFFind(FindValueID(dbcUser, dbcUser.Text), FindValueID(dbcFormId, dbcFormId.Text), True, tmpId) Then
                If UserRightForm.URFDiscontinued(FindValueID(dbcUser, dbcUser.Text), FindValueID(dbcFormId, dbcFormId.Text)) Then
                    mOldUserRightFormId = tmpId
                Else
                    CheckData = False
                    strErrMsg = "Cấp quyền (" & dbcUser.Text & "," & dbcFormId.Text & ") đã có "
                End If
            End If
        End If

        ' Both combos must hold text that exactly matches a list entry, because cmdOK_Click casts
        ' SelectedItem to read the ID and needs a real selection.
        If dbcFormId.FindStringExact(dbcFormId.Text) = -1 Then
            CheckData = False
            strErrMsg = strErrMsg & IIf(gLang = "E", "The form is invalid. ", "Loại chứng từ bất hợp lệ. ")
        End If
        If dbcUser.FindStringExact(dbcUser.Text) = -1 Then
            CheckData = False
            strErrMsg = strErrMsg & IIf(gLang = "E", "The user is invalid. ", "Người sử dụng bất hợp lệ. ")
        End If
        If strErrMsg <> "" Then
            DisplayMessage(True, (strErrMsg), "", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
        End If
        Exit Function
ErrLabel:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Function

    Private Sub chkDepartment_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkDepartment.CheckedChanged
        ' Department filtering applies only while the box is checked, so the combo's enabled state
        ' and background follow it, and the user lists are rebuilt for the new state.
        dbcDepartment.Enabled = chkDepartment.Checked
        dbcDepartment.BackColor = System.Drawing.ColorTranslator.FromOle(IIf(chkDepartment.Checked, &H80000005, &H80000004))
        QueryUser()
    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        On Error GoTo ErrLabel
        ' Hides the panel and restores the menu without touching the database; ReFormat then gives
        ' the grid back the panel's height.
        fraUserRightForm.Visible = False
        mStatus = "Normal"
        SetMenu(True)
        ReFormat()
        Exit Sub
ErrLabel:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        On Error GoTo ErrLabel
        Dim rs As New ADODB.Recordset
        Dim strSQL As String
        Dim tmpLocation As Integer
        ' Grid position is saved before the write, because QueryUserRightForm rebinds the grid and
        ' would otherwise lose the current row.
        tmpLocation = Me.BindingContext(oTable).Position
        ' And does not short-circuit in VB, so CheckData runs (and shows its messages) even
        ' outside Add/Edit. Whether or not the save runs, the code after End If still closes the
        ' panel.
        If CheckData() And (mStatus = "Add" Or mStatus = "Edit") Then
            ' Dynamic, optimistic cursor so the single matched row can be edited in place. The
            ' WHERE excludes the all-zero id that smnuAdd_Click sets, so a plain Add always finds
            ' EOF and inserts.
            strSQL = "SELECT UserRightFormId,Usr,FormId,UrAdd,UrEdit,UrDelete,UrView,UrApprove,UrExecute,UrPrint,Editable,Discontinued" _
                   & " FROM UserRightForm WHERE UserRightFormId = '" & Replace(mOldUserRightFormId, "'", "''") & "'" _
                   & " AND UserRightFormId <> '{00000000-0000-0000-0000-000000000000}' "
            rs.Open(strSQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)

            With rs
                If .EOF Then
                    ' New row: a fresh key from uniqueidentifier.NewId, marked Editable. Existing
                    ' rows keep their key and Editable value.
                    .AddNew()
                    .Fields.Item("UserRightFormId").Value = uniqueidentifier.NewId
                    .Fields.Item("Editable").Value = True
                End If
                .Fields.Item("Usr").Value = CType(dbcUser.SelectedItem, PDSAListItemString).ID
                .Fields.Item("FormId").Value = CType(dbcFormId.SelectedItem, PDSAListItemString).ID
                .Fields.Item("URAdd").Value = chkAdd.Checked
                .Fields.Item("UREdit").Value = chkEdit.Checked
                .Fields.Item("URDelete").Value = chkDelete.Checked
                .Fields.Item("URView").Value = chkView.Checked
                .Fields.Item("URExecute").Value = chkExecute.Checked
                .Fields.Item("URApprove").Value = chkApprove.Checked
                ' Writing 0 here also reactivates a row that DeleteRow had discontinued and
                ' CheckData chose to reuse.
                .Fields.Item("Discontinued").Value = 0
                .Update()
            End With
            rs.Close()
            ' Reloads the grid at the saved position, then the edit form list, so in Add mode the
            ' form just granted drops out of dbcFormId.
            QueryUserRightForm(tmpLocation)
            QueryForm()
        End If
        fraUserRightForm.Visible = False
        mStatus = ""
        SetMenu(True)
        ReFormat()
        Exit Sub
ErrLabel:
        MsgBox(msgErr(Me, Err.Description, ""))
        CloseRecordset(rs)
    End Sub

    Private Sub dbcDepartment_textChange(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles dbcDepartment.TextChanged
        On Error GoTo ErrLabel
        ' Users are reloaded only once the typed text matches a department exactly, not on every
        ' partial keystroke.
        If dbcDepartment.FindStringExact(dbcDepartment.Text) <> -1 Then
            QueryUser()
        End If
        Exit Sub
ErrLabel:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub dbcDepartment_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles dbcDepartment.Leave
        On Error GoTo ErrLabel
        ' On leaving with unmatched text, FindBetter_new searches the Name column of the same
        ' department query and replaces the text. If that still matches nothing, focus returns to
        ' the combo.
        If dbcDepartment.FindStringExact(dbcDepartment.Text) = -1 Then
            dbcDepartment.Text = FindBetter_new("Name", "SELECT * FROM Department", dbcDepartment.Text)
            If dbcDepartment.FindStringExact(dbcDepartment.Text) = -1 Then
                DisplayMessage(True, ("The Department code is invalid. Please check and correct it."), "", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                dbcDepartment.Focus()
            End If
        End If
        Exit Sub
ErrLabel:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub dbcFormId_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles dbcFormId.Leave
        On Error GoTo ErrLabel
        ' Uses the same form query as the lists, so a suggestion cannot pick a form the list
        ' itself hides.
        Dim lstrSQL As String = strFormSelect
        If dbcFormId.FindStringExact(dbcFormId.Text) = -1 Then
            dbcFormId.Text = FindBetter_new("Name", lstrSQL, dbcFormId.Text)
            If dbcFormId.FindStringExact(dbcFormId.Text) = -1 Then
                DisplayMessage(True, IIf(gLang = "E", "The form is invalid. Please check and correct it.", "Sai tên Form, bạn cần nhập lại."), "", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                dbcFormId.Focus()
            End If
        End If
        Exit Sub
ErrLabel:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub dbcUser_textChange(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles dbcUser.TextChanged
        On Error GoTo ErrLabel
        Exit Sub
ErrLabel:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub dbcUser_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles dbcUser.Leave
        On Error GoTo ErrLabel
        If dbcUser.FindStringExact(dbcUser.Text) = -1 Then
            ' The suggestion query is rebuilt through MakeQueryUser, so it honours the current
            ' department filter just like the user lists.
            dbcUser.Text = FindBetter_new("Name", MakeQueryUser(), dbcUser.Text)
            If dbcUser.FindStringExact(dbcUser.Text) = -1 Then
                DisplayMessage(True, IIf(gLang = "E", "The userid is invalid. Please check and correct it.", "Sai người dùng, bạn cần nhập lại."), "", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                dbcUser.Focus()
            End If
        End If
        Exit Sub
ErrLabel:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub dbcSFormId_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles dbcSFormId.Leave
        On Error GoTo ErrLabel
        Dim lstrSQL As String = strFormSelect
        If dbcSFormId.FindStringExact(dbcSFormId.Text) = -1 Then
            dbcSFormId.Text = FindBetter_new("Name", lstrSQL, dbcSFormId.Text)
            If dbcSFormId.FindStringExact(dbcSFormId.Text) = -1 Then
                DisplayMessage(True, IIf(gLang = "E", "The form is invalid. Please check and correct it.", "Sai tên Form, bạn cần nhập lại."), "", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                dbcSFormId.Focus()
            End If
        End If
        Exit Sub
ErrLabel:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub dbcSUser_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles dbcSUser.Leave
        On Error GoTo ErrLabel
        If dbcSUser.FindStringExact(dbcSUser.Text) = -1 Then
            dbcSUser.Text = FindBetter_new("Name", MakeQueryUser(), dbcSUser.Text)
            If dbcSUser.FindStringExact(dbcSUser.Text) = -1 Then
                DisplayMessage(True, IIf(gLang = "E", "The userid is invalid. Please check and correct it.", "Sai người dùng, bạn cần nhập lại."), "", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                dbcSUser.Focus()
            End If
        End If
        Exit Sub
ErrLabel:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub frmUserRightForm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrLabel
        mStatus = "Normal"
        ' Steps must run in this order: departments first, because the user lists are filtered by
        ' the chosen department, and users and forms before any rights query, because
        ' MakeQueryUserRightForm reads the search combos.
        SetDefaultGrid(dgdUserRight, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        Me.Cursor = Cursors.WaitCursor

        QueryDepartment()
        dbcDepartment.Text = FindIDValue(dbcDepartment, objUserSetting.GetCParm("frmUserRightForm.dbcDepartment"))
        ' Only a DBO login sees the department checkbox; for everyone else it stays checked and
        ' hidden, so their user lists are always department-filtered.
        chkDepartment.Visible = UCase$(strUserId) = "DBO"
        chkDepartment.Checked = True
        ' The handler is called directly because setting Checked to a value it already holds
        ' raises no CheckedChanged event, and the user combos would stay empty.
        chkDepartment_CheckedChanged(eventSender, eventArgs)
        ' Saved search choices are stored as ids and mapped back to display text; FormClosed
        ' writes them.
        dbcSUser.Text = FindIDValue(dbcSUser, objUserSetting.GetCParm("frmUserRightForm.dbcSUser"))
        QuerySForm()
        QueryFormLoad()
        If gOptCurProfile <> "CALTEZA_IOB" Then
            objProfile.Profile(gOptCurProfile, Me.Name, "Get")
        End If
        ' Called with optUser as sender, so it acts only if optUser is already checked; that puts
        ' the form into by-user mode and loads the grid.
        optUser_CheckedChanged(Me.optUser, New System.EventArgs())
        Me.Cursor = Cursors.Default
        smnuLoad_Click(Me.smnuLoad, New System.EventArgs())

        ' The size is first set as a share of the main form, then ReFormat recomputes it from
        ' frmMain.
        Me.Height = VB6.TwipsToPixelsY(CShort(ctrFrmMain.Height * 0.8))
        Me.Width = VB6.TwipsToPixelsX(CShort(ctrFrmMain.Width * 0.85))
        ReFormat()
        Me.BackColor = gMaunen
        Exit Sub
ErrLabel:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub frmUserRightForm_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error GoTo ErrLabel
        Exit Sub
ErrLabel:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub frmUserRightForm_FormClosed(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        On Error GoTo ErrLabel
        ' Each line casts a combo's SelectedItem to read its ID. If a combo has no selection, the
        ' exception jumps to ErrLabel and the remaining settings, including the column widths, are
        ' not saved.
        objUserSetting.SetCParm("frmUserRightForm.dbcDepartment", CType(dbcDepartment.SelectedItem, PDSAListItemString).ID)
        objUserSetting.SetCParm("frmUserRightForm.dbcSFormId", CType(dbcSFormId.SelectedItem, PDSAListItemString).ID)
        objUserSetting.SetCParm("frmUserRightForm.dbcSUser", CType(dbcSUser.SelectedItem, PDSAListItemString).ID)
        objUserSetting.SaveDataGridColumnWidth(dgdUserRight.Name, Me.Name)
        Exit Sub

ErrLabel:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub optForm_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optForm.CheckedChanged
        ' Checking one option unchecks the other, which raises this event again on the control
        ' being unchecked. The Checked test keeps that second call from querying, so each switch
        ' runs one grid reload.
        If eventSender.Checked Then
            On Error GoTo ErrLabel
            optUser.Checked = Not optForm.Checked
            dbcSUser.Visible = False
            dbcSFormId.Visible = True
            QueryUserRightForm()

            Exit Sub
ErrLabel:
            MsgBox(msgErr(Me, Err.Description, ""))
        End If
    End Sub

    Private Sub optUser_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optUser.CheckedChanged
        If eventSender.Checked Then
            On Error GoTo ErrLabel
            Me.optForm.Checked = Not optUser.Checked
            dbcSUser.Visible = True
            dbcSFormId.Visible = False
            QueryUserRightForm()

            Exit Sub
ErrLabel:
            MsgBox(msgErr(Me, Err.Description, ""))
        End If
    End Sub

    Public Sub smnuAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuAdd.Click
        On Error GoTo ErrLabel
        ' gIsCALTEZAAdmin skips the UserRight check.
        If gIsCALTEZAAdmin Or UserRight("frmUserRightForm", "Add") Then
            mStatus = "Add"
            fraUserRightForm.Visible = True

            fraUserRightForm.Text = IIf(gLang = "E", "Adding", "Thêm:")
            Me.reText(mStatus)
            SetMenu(False)
            ' The all-zero id never matches in cmdOK_Click's select, which makes the save insert,
            ' unless CheckData swaps in a discontinued row's id.
            mOldUserRightFormId = "{00000000-0000-0000-0000-000000000000}"

            ' Copies the search user into the panel only when it is a valid list entry, so the
            ' user need not be chosen twice.
            If dbcSUser.FindStringExact(dbcSUser.Text) <> -1 Then
                dbcUser.Text = dbcSUser.Text
            End If

            ' Must come after dbcUser is set: in Add mode QueryForm reloads dbcFormId with only
            ' the forms this user has no active right for.
            QueryForm()
            If Me.optForm.Checked And dbcSFormId.FindStringExact(dbcSFormId.Text) <> -1 Then
                dbcFormId.Text = dbcSFormId.Text
            End If
            ReFormat()
            dbcFormId.Focus()

        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
        End If
        Exit Sub

ErrLabel:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub
    ''' <summary>
    ''' Sets the window caption for the given mode; any other value leaves the caption unchanged.
    ''' Only smnuAdd_Click calls it here.
    ''' </summary>
    Public Sub reText(ByVal mStatus As String)
        If mStatus = "Normal" Then
            Me.Text = "User Right Form "
        ElseIf mStatus = "Edit" Then
            Me.Text = "User Right Form -> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "User Right Form -> Add."
        End If
    End Sub
    Public Sub smnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuDelete.Click
        Dim i As Integer, index As Integer
        ' DeleteRow is called once per selected row, each with its own rights check and
        ' confirmation, and the grid is reloaded once at the end. Rows already handled only change
        ' colour until then.
        i = dgdUserRight.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If i > 0 Then
            Dim idxString As New System.Text.StringBuilder
            For index = 0 To i - 1
                Call DeleteRow(dgdUserRight.SelectedRows(index).Index)
            Next
        End If
        QueryUserRightForm()
    End Sub
    ''' <summary>
    ''' Soft delete: asks for confirmation, then sets Discontinued to 1 on the active row with the
    ''' same Usr and FormId as grid row index. Both values are read from the grid before the reload,
    ''' so the index must still refer to the bound data.
    ''' </summary>
    Public Sub DeleteRow(ByVal index As Integer)
        On Error GoTo ErrLabel
        Dim rs As New ADODB.Recordset
        Dim strSelect As String, strMsg As String
        ' Checked per row, so refusing rights shows the message once for each selected row.
        If Not gIsCALTEZAAdmin And Not UserRight("frmUserRightForm", "Delete") Then
            DisplayMessage(True, IIf(gLang = "E", IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "Bạn cần được cấp quyền."), "", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Exit Sub
        End If
            ' Both the confirmation text and the query keys come from hidden grid columns
            ' (FormName, Usr, FormId) that MakeQueryUserRightForm always selects.
            strMsg = IIf(gLang = "E", "Delete the right: ", "Bạn muốn hủy: ") & dgdUserRight.Item("FormName", index).Value.ToString.Trim
            If ConfirmMessage(True, strMsg) = vbOK Then
                strSelect = "SELECT UserRightForm.UserRightFormId, UserRightForm.Usr, UserList.Name as UserName, UserRightForm.FormId, Formlist.Name as FormName, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UserRightForm.Discontinued,UserRightForm.Editable,UserRightForm.UserId,UserRightForm.UpdateTime FROM UserRightForm INNER JOIN UserList ON UserRightForm.Usr = UserList.Usr INNER JOIN FormList ON UserRightForm.FormId = FormList.FormId  WHERE UserRightForm.Discontinued = 0 "
                strSelect += "and UserRightForm.Usr = '" & Replace(dgdUserRight.Item("Usr", index).Value.ToString.Trim, "'", "''") & "' "
                strSelect += "and UserRightForm.FormId = '" & Replace(dgdUserRight.Item("FormId", index).Value.ToString.Trim, "'", "''") & "' "
                rs.Open(strSelect, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
                ' Recordset.Update with a field name and a value changes the current row, which is
                ' the first active match for that user and form.
                rs.Update("Discontinued", 1)
                ' White text marks the row as deleted until QueryUserRightForm reloads the grid
                ' and the row drops out under the Discontinued = 0 filter.
                dgdUserRight.Rows.Item(index).DefaultCellStyle.ForeColor = System.Drawing.Color.White
                dgdUserRight.Rows.Item(index).DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
                rs.Close()
            End If

        Exit Sub

ErrLabel:
        MsgBox(msgErr(Me, Err.Description, ""))
        CloseRecordset(rs)

    End Sub

    Public Sub smnuEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuEdit.Click
        On Error GoTo ErrLabel
        ' An empty grid has no CurrentRow, so the method returns before anything reads it.
        If dgdUserRight.RowCount = 0 Then Exit Sub
        Dim currRow As Integer = dgdUserRight.CurrentRow.Index
        If gIsCALTEZAAdmin Or UserRight("frmUserRightForm", "Edit") Then
            mStatus = "Edit"
            fraUserRightForm.Visible = True

            fraUserRightForm.Text = IIf(gLang = "E", "Editting", "Chỉnh sửa :")
            SetMenu(False)

            If oTable.Rows.Count > 0 Then
                ' Keeps the key so cmdOK_Click updates this row in place instead of inserting.
                mOldUserRightFormId = dgdUserRight.Item("UserRightFormId", currRow).Value.ToString
                dbcUser.Text = FindIDValue(dbcUser, dgdUserRight.Item("Usr", currRow).Value.ToString.Trim)
                ' The form list is reloaded only when the row's form differs from the one now
                ' selected. In Edit mode QueryForm falls through to QueryFormLoad, which lists
                ' every form, so the row's form is always present.
                If FindValueID(dbcFormId, dbcFormId.Text) <> dgdUserRight.Item("FormId", currRow).Value.ToString.Trim Then
                    QueryForm()
                End If

                dbcFormId.Text = dgdUserRight.Item("FormName", currRow).Value.ToString.Trim
                ' Null right flags load as unchecked, so saving an edited row writes False rather
                ' than Null to those columns.
                chkAdd.Checked = IIf(IsDBNull(dgdUserRight.Item("URAdd", currRow).Value), False, dgdUserRight.Item("URAdd", currRow).Value)
                chkDelete.Checked = IIf(IsDBNull(dgdUserRight.Item("URDelete", currRow).Value), False, dgdUserRight.Item("URDelete", currRow).Value)
                chkView.Checked = IIf(IsDBNull(dgdUserRight.Item("URView", currRow).Value), False, dgdUserRight.Item("URView", currRow).Value)
                chkEdit.Checked = IIf(IsDBNull(dgdUserRight.Item("UREdit", currRow).Value), False, dgdUserRight.Item("UREdit", currRow).Value)
                chkExecute.Checked = IIf(IsDBNull(dgdUserRight.Item("URExecute", currRow).Value), False, dgdUserRight.Item("URExecute", currRow).Value)
                chkApprove.Checked = IIf(IsDBNull(dgdUserRight.Item("URApprove", currRow).Value), False, dgdUserRight.Item("URApprove", currRow).Value)
            End If
            ReFormat()
            dbcFormId.Focus()

        Else
            DisplayMessage(True, IIf(gLang = "E", IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "Bạn cần được cấp quyền."), "", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
        End If

        Exit Sub
ErrLabel:
        MsgBox(msgErr(Me, Err.Description, ""))
        ReFormat()
    End Sub

    Public Sub smnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuExit.Click

        On Error GoTo ErrLabel
        Me.Close()
        Exit Sub
ErrLabel:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Public Sub smnuLoad_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuLoad.Click
        On Error GoTo ErrLabel

        QueryUserRightForm()
        Exit Sub
ErrLabel:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub SetMenu(ByRef argVisible As Boolean)
        On Error GoTo ErrLabel
        ' Disabled while the panel is open, so menu actions cannot change mStatus or
        ' mOldUserRightFormId in the middle of an edit.
        Me.MenuStrip.Enabled = argVisible
        Exit Sub
ErrLabel:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Builds the active-user query for both user combos and the Leave suggestion lookups. With
    ''' department filtering on, it matches by prefix on the department code (code "SA" matches "SA"
    ''' and "SA01") and adds the DBO user when the current SQL user is DBO.
    ''' </summary>
    Private Function MakeQueryUser() As String
        On Error GoTo ErrLabel

        MakeQueryUser = strUserSelect
        MakeQueryUser += "WHERE Discontinued = 0 "
        If chkDepartment.Checked Then
            MakeQueryUser = MakeQueryUser & "AND (Department LIKE '" & Replace(Trim$(FindValueID(dbcDepartment, dbcDepartment.Text)), "'", "''") & "%' OR (Usr = 'DBO' AND User_Name()= 'DBO')) "
        End If
        MakeQueryUser = MakeQueryUser & strUserOrder
        Exit Function
ErrLabel:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Function

    ''' <summary>
    ''' Builds the grid query from the search mode. By-user mode filters on Usr. By-form mode
    ''' filters on FormId and, if department filtering is on, on an exact department match. An
    ''' unmatched combo still adds a filter, on the all-zero id, so the grid is never widened to
    ''' every row.
    ''' </summary>
    Private Function MakeQueryUserRightForm(Optional ByVal argCriteria As String = "") As String
        On Error GoTo ErrLabel

        MakeQueryUserRightForm = "SELECT UserRightForm.UserRightFormId, UserRightForm.Usr, UserList.Name as UserName, UserRightForm.FormId, Formlist.Name as FormName, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UserRightForm.Discontinued,UserRightForm.Editable,UserRightForm.UserId,UserRightForm.UpdateTime FROM UserRightForm INNER JOIN UserList ON UserRightForm.Usr = UserList.Usr INNER JOIN FormList ON UserRightForm.FormId = FormList.FormId  WHERE UserRightForm.Discontinued = 0 "
        If optUser.Checked = True Then
            If dbcSUser.FindStringExact(dbcSUser.Text) <> -1 Then
                MakeQueryUserRightForm += "and UserRightForm.Usr = '" & Replace(FindValueID(dbcSUser, dbcSUser.Text), "'", "''") & "' "
            Else
                MakeQueryUserRightForm += "and UserRightForm.Usr = '{00000000-0000-0000-0000-000000000000}' "
            End If
        End If

        If optForm.Checked = True Then
            If chkDepartment.Checked Then
                ' Exact equality here, unlike the prefix LIKE in MakeQueryUser, so the by-form
                ' grid can show fewer users than the user combos list.
                MakeQueryUserRightForm += "and UserList.Department = '" & Replace(Trim$(FindValueID(dbcDepartment, dbcDepartment.Text)), "'", "''") & "' "
            End If
            If dbcSFormId.FindStringExact(dbcSFormId.Text) <> -1 Then
                MakeQueryUserRightForm += "and UserRightForm.FormId = '" & Replace(FindValueID(dbcSFormId, dbcSFormId.Text), "'", "''") & "' "
            Else
                MakeQueryUserRightForm += "and UserRightForm.FormId = '{00000000-0000-0000-0000-000000000000}' "
            End If
        End If
        Exit Function
ErrLabel:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Function

    Private Sub QueryDepartment()
        Dim GridKeyval As String
        Dim GridListval As String
        On Error GoTo ErrLabel
        '  -------------------------------------  ComboBox Department  --------------------------------------------------------------
        GridKeyval = "Code"
        GridListval = "Name"
        ' Department list: Code as the key, Name as the shown text. FindValueID and FindIDValue
        ' convert between the two.
        loadDataToObject(dbcDepartment, "SELECT * FROM Department", GridKeyval, GridListval)

        Exit Sub
ErrLabel:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' The Static variables keep their values between calls, but every caller here leaves argAnyway
    ''' True, so a reload happens whenever dbcUser holds a valid user. In Add mode it lists only
    ''' forms the user has no active right for. Any other mode loads the full list.
    ''' </summary>
    Private Sub QueryForm(Optional ByVal argAnyway As Boolean = True)
        Static tDepartmentId As String
        Static tFormId As String
        Static gstrKeyField As String
        Static gstrListField As String
        On Error GoTo ErrLabel
        gstrKeyField = "FormId"
        gstrListField = "Name"

        Dim tmpResult As String
        If dbcUser.FindStringExact(dbcUser.Text) <> -1 And (tFormId <> FindValueID(dbcUser, dbcUser.Text) _
                Or tDepartmentId <> tmpResult Or argAnyway) Then
            ' By-form mode leaves the panel's form list untouched.
            If optForm.Checked Then Exit Sub
            If mStatus = "Add" Then
                tFormId = FindValueID(dbcUser, dbcUser.Text)
                Me.Cursor = Cursors.WaitCursor
                Dim strSelect As String
                strSelect = strFormSelect
                ' Example: the user has active rights for forms A and B, and dbcFormId shows B.
                ' The list becomes every visible form except A, with B kept by the OR so the
                ' current choice stays valid.
                strSelect += "AND (FormId NOT IN "
                strSelect += "         ("
                strSelect += "         SELECT FormID "
                strSelect += "         FROM UserRightForm "
                strSelect += "         WHERE Usr = '" & Replace(tFormId, "'", "''") & "' "
                strSelect += "         AND Discontinued = 0"
                strSelect += "         ) "
                If dbcFormId.FindStringExact(dbcFormId.Text) <> -1 Then
                    strSelect += "     OR FormId = '" & Replace(FindValueID(dbcFormId, dbcFormId.Text), "'", "''") & "' "
                End If
                strSelect += "    ) "
                strSelect += strFormOrder
                loadDataToObject(dbcFormId, strSelect, gstrKeyField, gstrListField)
                If dbcFormId.Text = "" Then
                    dbcFormId.SelectedIndex = 1
                End If
                tmpResult = If(dbcUser.FindStringExact(dbcUser.Text) <> -1 And dbcFormId.FindStringExact(dbcFormId.Text) <> -1, FindValueID(dbcFormId, dbcFormId.Text), "")
                tDepartmentId = tmpResult
                Me.Cursor = Cursors.Default
            Else
                QueryFormLoad()
            End If
        End If
        Exit Sub
       

ErrLabel:
        ' Any error here, including an empty result when every form is already granted, shows this
        ' one fixed message instead of the error text.
        DisplayMessage(True, "Form đã hết", "", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)

    End Sub

    ''' <summary>
    ''' Fills the search form combo with the same forms as strFormSelect, then restores the form id
    ''' saved at the last close.
    ''' </summary>
    Private Sub QuerySForm()
        On Error GoTo ErrLabel
        Dim gstrKeyField As String = "FormId"
        Dim strSQL As String = ""
        Dim gstrListField As String = "Name"
        Me.Cursor = Cursors.WaitCursor
        strSQL = "SELECT  FormId, Name FROM FormList WHERE (Current_User = 'DBO' OR FormId NOT IN ('frmUserRightData','frmUserRightForm')) ORDER BY Name "
        loadDataToObject(dbcSFormId, strSQL, gstrKeyField, gstrListField)
        dbcSFormId.Text = FindIDValue(dbcSFormId, objUserSetting.GetCParm("frmUserRightForm.dbcSFormId"))
        Me.Cursor = Cursors.Default
        Exit Sub
ErrLabel:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Fills the panel's form combo with every form visible to the current login, with no per-user
    ''' exclusion. Edit mode and the initial load use it.
    ''' </summary>
    Private Sub QueryFormLoad()
        On Error GoTo ErrLabel
        Dim gstrKeyField As String = "FormId"
        Dim strSQL As String = ""
        Dim gstrListField As String = "Name"
        Me.Cursor = Cursors.WaitCursor
        strSQL = "SELECT  FormId, Name FROM FormList WHERE (Current_User = 'DBO' OR FormId NOT IN ('frmUserRightData','frmUserRightForm')) ORDER BY Name "
        loadDataToObject(dbcFormId, strSQL, gstrKeyField, gstrListField)
        Me.Cursor = Cursors.Default
        Exit Sub
ErrLabel:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' The Static fields hold the department text and checkbox state from the last load. Both user
    ''' combos are reloaded only when one of them has changed, so repeated TextChanged calls for the
    ''' same department cost nothing.
    ''' </summary>
    Private Sub QueryUser()
        Static tDepartmentUserId As String
        Static tUserId As Boolean
        Static gstrUserKeyField As String
        Static gstrUserListField As String
        On Error GoTo ErrLabel
        gstrUserKeyField = "Usr"
        gstrUserListField = "Name"

        If dbcDepartment.FindStringExact(dbcDepartment.Text) <> -1 And _
            (dbcDepartment.Text <> tDepartmentUserId Or chkDepartment.Checked <> tUserId) Then
            tDepartmentUserId = dbcDepartment.Text
            tUserId = chkDepartment.Checked
            loadDataToObject(dbcSUser, MakeQueryUser, gstrUserKeyField, gstrUserListField)
            loadDataToObject(dbcUser, MakeQueryUser, gstrUserKeyField, gstrUserListField)
            ' With no selected entry the combo shows "..." and is disabled, so no user can be
            ' picked when the department has none.
            If dbcUser.SelectedIndex < 0 Then dbcUser.Text = "..." : dbcUser.Enabled = False Else dbcUser.Enabled = True
            If dbcSUser.SelectedIndex < 0 Then dbcSUser.Text = "..." : dbcSUser.Enabled = False Else dbcSUser.Enabled = True
        End If
        Exit Sub
ErrLabel:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Runs the grid query over SqlClient on strconnDG (the ADO writes use strconn) and rebinds the
    ''' grid to a new DataSet. location is the row to reselect: only values from 1 up to one less
    ''' than the row count take effect, so 0 leaves the default selection.
    ''' </summary>
    Private Sub QueryUserRightForm(Optional ByVal location As Integer = 0)
        On Error GoTo ErrLabel
        Dim objCmd As SqlClient.SqlCommand
        Dim objConnect As SqlClient.SqlConnection
        Dim objDa As SqlClient.SqlDataAdapter
        Dim objDs As DataSet
        Dim strSQL As String
        strSQL = MakeQueryUserRightForm()
        objDs = New DataSet()
        objConnect = New SqlClient.SqlConnection(strconnDG)
        objCmd = New SqlClient.SqlCommand(strSQL, objConnect)
        objDa = New SqlClient.SqlDataAdapter(objCmd)
        Me.Cursor = Cursors.WaitCursor
        objConnect.Open()
        objDa.Fill(objDs, "UserRightList")
        objConnect.Close()

        ' oTable and the grid's DataSource are the same table, the only one in the DataSet.
        oTable = objDs.Tables(0)

        dgdUserRight.DataSource = objDs.Tables.Item("UserRightList")
        If location > 0 And location < dgdUserRight.Rows.Count And dgdUserRight.Rows.Count > 0 Then
            dgdUserRight.Rows.Item(location).Selected = True
            dgdUserRight.CurrentCell = dgdUserRight.Rows.Item(location).Cells(5)
        End If
        Me.Cursor = Cursors.Default
        ' Row numbers and column visibility must be reapplied after each rebind, since the grid
        ' gets a new DataSource every time.
        InsertAutoNumberToGrid(dgdUserRight)
        UpdateFrame()

        Exit Sub
ErrLabel:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Sub ReFormat()

        On Error GoTo ErrLabel

        ' A minimized window has no usable size, so layout is skipped until it is restored.
        If Me.WindowState = System.Windows.Forms.FormWindowState.Minimized Then Exit Sub

        ' The form fills the main window below its menu and toolbar.
        Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18
        Me.Left = 0
        Me.Height = frmMain.Height - 10 - Me.Top
        Me.Width = frmMain.Width - 8

        dgdUserRight.Width = Me.Width - 20
        ' The grid shrinks by the panel height plus 70 while the panel is shown, and by 95
        ' otherwise. Example: form height 600 with a visible 150-pixel panel gives 600 − 60 − 220
        ' = 320.
        dgdUserRight.Height = Me.Height - 60 - IIf(fraUserRightForm.Visible = True, fraUserRightForm.Height + 70, 95)
        fraUserRightForm.Width = Me.Width - 20
        fraUserRightForm.Top = dgdUserRight.Height + dgdUserRight.Top

        dbcDepartment.Width = fraUserRightForm.Width - dbcDepartment.Left - 10
        dbcSFormId.Width = fraUserRightForm.Width - dbcSFormId.Left - 10
        dbcSUser.Width = fraUserRightForm.Width - dbcSUser.Left - 10

        ' Buttons are right-aligned: Cancel 10 pixels from the panel edge, OK 10 pixels left of
        ' Cancel. fraRights is aligned to the right the same way, and dbcUser and dbcFormId
        ' stretch up to fraRights and OK.
        cmdCancel.Left = fraUserRightForm.Width - cmdCancel.Width - 10
        cmdOK.Left = cmdCancel.Left - cmdOK.Width - 10

        fraRights.Left = fraUserRightForm.Width - fraRights.Width - 10

        dbcUser.Width = fraRights.Left - dbcUser.Left - 10
        dbcFormId.Width = cmdOK.Left - dbcFormId.Left - 10


        Exit Sub
ErrLabel:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    Private Sub chkAdd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAdd.CheckedChanged

    End Sub

    Private Sub UpdateFrame()
        On Error GoTo ErrLabel
        ' Runs only when rows exist: it shows the readable columns and hides the key and flag
        ' columns that DeleteRow and smnuEdit_Click still read by name.
        If dgdUserRight.Rows.Count > 0 Then

            dgdUserRight.Columns("UserName").Visible = True
            dgdUserRight.Columns("Formname").Visible = True
            dgdUserRight.Columns("URAdd").Visible = True
            dgdUserRight.Columns("UREdit").Visible = True
            dgdUserRight.Columns("URDelete").Visible = True
            dgdUserRight.Columns("URView").Visible = True
            dgdUserRight.Columns("URExecute").Visible = True
            dgdUserRight.Columns("URApprove").Visible = True
            dgdUserRight.Columns("UserId").Visible = True
            dgdUserRight.Columns("Updatetime").Visible = True

            dgdUserRight.Columns("UserRightFormId").Visible = False
            dgdUserRight.Columns("Usr").Visible = False
            dgdUserRight.Columns("FormId").Visible = False
            dgdUserRight.Columns("Discontinued").Visible = False
            dgdUserRight.Columns("Editable").Visible = False

        End If

        Exit Sub
ErrLabel:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Every text change in the search form combo reloads the grid, including changes made in code
    ''' when the combo is filled or restored.
    ''' </summary>
    Private Sub dbcSFormId_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dbcSFormId.TextChanged
        On Error GoTo ErrLabel
        QueryUserRightForm()
        Exit Sub
ErrLabel:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Same as for the form combo: every text change in the search user combo, typed or set in
    ''' code, reloads the grid.
    ''' </summary>
    Private Sub dbcSUser_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dbcSUser.TextChanged
        On Error GoTo ErrLabel
        QueryUserRightForm()
        Exit Sub
ErrLabel:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub frmUserRightForm_Move(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Move

    End Sub

    Private Sub dgdUserRight_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdUserRight.CellContentClick

    End Sub

    Private Sub dgdUserRight_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdUserRight.ColumnHeaderMouseClick
        ' Clicking a header sorts the bound grid, so the row numbers are written again to match
        ' the new order.
        InsertAutoNumberToGrid(dgdUserRight)
    End Sub
End Class

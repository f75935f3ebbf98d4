' Lists rows of the Charge table in a grid and lets the user search, add, edit, toggle approval
' and soft-delete them. Reads go through QueryCharge, which builds SQL with MakeQueryCharge, fills
' a DataSet through SqlClient on strconnDG and binds it to dgdForm; writes go through ADODB
' recordsets opened on strconn. The mode string mStatus ("Normal", "Add", "Edit") is shared state:
' Add and Edit are entered only from Normal, show fraUpdate and disable the grid and menu, and
' cmdOK_Click or cmdCancel_Click return to Normal. The search field, extra filter, code text and
' column-visibility menu checks are read from objUserSetting at load and written back when the
' form closes.
Option Strict Off

Option Explicit On

Imports ADODB
Imports System.Data.SqlClient

Public Class frmListCharge
    Dim ChargeLanh As Boolean = False
    ''' <summary>
    ''' Row index of the current grid row, refreshed on every content click and compared against the
    ''' current cell before approval is toggled.
    ''' </summary>
    Dim index As Integer = 0
    ''' <summary>
    ''' Shared by ApproveCharge and DeleteRow, each of which opens and closes it within one call;
    ''' their error handlers close it through CloseRecordset.
    ''' </summary>
    Dim rsChargeList As New ADODB.Recordset
    ''' <summary>
    ''' mStatus is the edit mode; mFilter is extra SQL text appended after any search criterion and
    ''' persisted between sessions.
    ''' </summary>
    Dim mStatus, mFilter As String
    ''' <summary>
    ''' Set True after a successful save in cmdOK_Click or a confirmed delete in DeleteRow.
    ''' </summary>
    Public blnUpdated As Boolean
    ''' <summary>
    ''' Charge_ID of the row being edited; in Add mode it holds the same GUID literal that the WHERE
    ''' clause in cmdOK_Click excludes, so that lookup finds no row and a new record is added.
    ''' </summary>
    Public mCharge_ID As String
    ''' <summary>
    ''' First table of the most recent QueryCharge fill; cmdOK_Click reads its row count to decide
    ''' whether a current grid row exists.
    ''' </summary>
    Public oTable As System.Data.DataTable
    Public ds As New System.Data.DataSet

    ''' <summary>
    ''' UpdateFrame and the grid handlers address the bound columns by these names, and
    ''' ApproveCharge relies on Approve being the fourth selected column.
    ''' </summary>
    Const strFormSelect As String = "SELECT charge_id, charge_code, charge, Approve, Editable, continued, userid, updatetime "
    Const strFormOrder1 As String = " ORDER BY formid  Desc "

    ''' <summary>
    ''' Returns True unless, in Add mode, the code is empty or a continued Charge already uses it;
    ''' each failure shows its own message, and in Edit mode no check runs. Any runtime error also
    ''' returns False.
    ''' </summary>
    Private Function CheckData() As Boolean
        On Error GoTo ErrorHandler
        CheckData = True
        Dim strTemp As String = ""
        Dim strSQL As String

        If mStatus = "Add" Then
            If mStatus = "Add" Then
                If txtform.Text = "" Then
                    CheckData = False
                    DisplayMessage(True, IIf(gLang = "E", "The code not allow NULL value", "Mã Không Đựơc để Rỗng"), , vbExclamation + vbOKOnly)
                End If
                Dim rs As New ADODB.Recordset
                strSQL = "SELECT * "
                strSQL = strSQL & "FROM Charge "
                ' Doubling single quotes keeps the typed code inside the SQL literal, e.g. A'B
                ' becomes 'A''B'. Only rows with Continued=1 count, so codes of rows soft-deleted
                ' by DeleteRow can be reused.
                strSQL = strSQL & "WHERE Charge_CODE = '" & Replace(txtform.Text, "'", "''") & "' And Continued=1"
                rs.Open(strSQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
                If Not rs.EOF Then
                    CheckData = False
                    DisplayMessage(True, IIf(gLang = "E", "This code had already in database", "Mã Này Đã Có Trong Cơ Sở Dữ Liệu"), , vbExclamation + vbOKOnly)
                End If
                rs.Close()
            End If
        End If
        If strTemp <> "" Then DisplayMessage(True, strTemp, , vbExclamation + vbOKOnly)

        Exit Function
ErrorHandler:
        CheckData = False
        MsgBox(msgErr(Me, Err.Description))
    End Function

    ''' <summary>
    ''' Runs a search on the field named in cboFind; any other combo text runs no query. An empty
    ''' search box reloads with mFilter alone.
    ''' </summary>
    Private Sub cmdFind_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFind.Click
        On Error GoTo ErrorHandler
        ' MakeFilter output is quote-doubled so it sits inside the LIKE literal built below.
        Dim strCriteria As String = Replace(MakeFilter(txtCharge.Text, " "), "'", "''")
        Dim strText As String = ""

        If txtCharge.Text <> "" Then
            strText = cboFind.Text
            Select Case strText
                Case "Charge Code"
                    ' The criterion starts with AND so it joins onto the WHERE clause built by
                    ' MakeQueryCharge.
                    QueryCharge("AND ( Charge_CODE LIKE '" & strCriteria & "') " & mFilter)
                Case "Charge"
                    QueryCharge("AND (Charge LIKE '" & strCriteria & "')" & mFilter)
                    UpdateFrame()
            End Select
        Else
            QueryCharge(mFilter)
        End If
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' Puts the form in Normal mode, fills cboFind with its two field names, restores saved
    ''' settings, loads the grid, then sizes the form.
    ''' </summary>
    Private Sub frmListCharge_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrorHandler
        mStatus = "Normal"
        blnUpdated = False
        SetDefaultGrid(dgdForm, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)

        mCharge_ID = "{00000000-0000-0000-0000-000000000000}"
        Me.Cursor = Cursors.WaitCursor
        fraUpdate.Visible = False
        cboFind.Items.Clear()
        Dim cboItem As New PDSAListItemString
        cboItem.Value = IIf(gLang = "E", "Charge Code", "Charge Code")
        cboFind.Items.Add(cboItem)
        cboItem = New PDSAListItemString
        cboItem.Value = IIf(gLang = "E", "Charge", "Charge")
        cboFind.Items.Add(cboItem)
        cboFind.Text = objUserSetting.GetCParm("frmListCharge.cboFind", "Charge")

        Me.mFilter = objUserSetting.GetCParm("frmListCharge.mFilter")
        Me.txtform.Text = objUserSetting.GetCParm("frmListCharge.txtChargeCODE")

        ' The load-time search always matches on Charge_CODE, whatever field cboFind names.
        If Me.txtCharge.Text <> "" Then
            QueryCharge("AND Charge_CODE LIKE '" & Replace(MakeFilter(Me.txtCharge.Text, " "), "'", "''") & "' " & mFilter)
        Else
            QueryCharge(mFilter)
        End If

        ' The stored profile is applied for every profile name except one.
        If gOptCurProfile <> "CALTEZA_IOB" Then
            objProfile.Profile(gOptCurProfile, Me.Name, "Get")
        End If

        ' Restore last user setting
        smnuDisplayApprove.Checked = objUserSetting.GetBParm("frmListCharge.smnuDisplayAPPROVE")
        ' The menu checks are restored after QueryCharge has already applied column visibility, so
        ' UpdateFrame is called again below to apply them.
        smnuDisplayCharge.Checked = objUserSetting.GetBParm("frmListCharge.smnuDisplayCharge")
        smnuDisplayUserId.Checked = objUserSetting.GetBParm("frmListCharge.smnuDisplayUserId")
        smnuDisplayUpdateTime.Checked = objUserSetting.GetBParm("frmListCharge.smnuDisplayUpdateTime")

        UpdateFrame()

        ' ReFormat, called after this, recomputes size and position from frmMain, so these values
        ' remain only while the form is minimized.
        Me.Height = CShort(ctrFrmMain.Height * 0.9)
        Me.Width = CShort(ctrFrmMain.Width * 0.85)

        Me.Cursor = Cursors.Default
        ReFormat()
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Sub frmListCharge_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error GoTo ErrorHandler
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' Saves the search, editor text, filter and column-visibility settings that Load reads back on
    ''' the next opening.
    ''' </summary>
    Private Sub frmListCommodity_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo ErrorHandler
        objUserSetting.SetCParm("frmListCharge.cboFind", cboFind.Text)
        objUserSetting.SetCParm("frmListCharge.txtCharge", txtCharge.Text)
        objUserSetting.SetCParm("frmListCharge.txtChargeCODE", txtform.Text)
        objUserSetting.SetCParm("frmListCharge.txtChargeValue", txtName.Text)
        objUserSetting.SetCParm("frmListCharge.mFilter", mFilter)
        objUserSetting.SetBParm("frmListCharge.smnuDisplayCharge", smnuDisplayCharge.Checked)
        objUserSetting.SetBParm("frmListCharge.smnuDisplayApprove", smnuDisplayApprove.Checked)
        objUserSetting.SetBParm("frmListCharge.smnuDisplayUserId", smnuDisplayUserId.Checked)
        objUserSetting.SetBParm("frmListCharge.smnuDisplayUpdateTime", smnuDisplayUpdateTime.Checked)
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' Builds the grid query: the base matches the all-zero-id row or any continued row, then
    ''' argCriteria is appended as written. The index parameter does not affect the text.
    ''' </summary>
    Private Function MakeQueryCharge(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler

        MakeQueryCharge = strFormSelect
        MakeQueryCharge = MakeQueryCharge & "From Charge"
        MakeQueryCharge = MakeQueryCharge & " WHERE (Charge_ID = '{00000000-0000-0000-0000-000000000000}') "
        MakeQueryCharge = MakeQueryCharge & "OR ("
        MakeQueryCharge = MakeQueryCharge & "Continued = 1 "
        MakeQueryCharge = MakeQueryCharge & ") "
        ' Nothing and empty criteria both leave the base query unchanged. An appended AND binds
        ' tighter than the preceding OR, so WHERE (id) OR (Continued = 1) AND (code LIKE 'x%')
        ' filters only the continued rows.
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            MakeQueryCharge = MakeQueryCharge & argCriteria
        End If

        Exit Function
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Function

    ''' <summary>
    ''' COUNT on a column skips NULL codes but includes discontinued rows, since no Continued filter
    ''' is applied.
    ''' </summary>
    Public Function CodeCharge() As Integer
        Dim rs As New ADODB.Recordset
        rs.Open("select Count(Charge_CODE) as CountNo from Charge", strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
        Dim cou As Integer
        cou = rs.Fields("CountNo").Value
        rs.Close()
        Return cou
    End Function

    ''' <summary>
    ''' Opens the editor for a new row only in Normal mode with the Add right; the code box is
    ''' enabled because a code is written only on Add.
    ''' </summary>
    Public Sub smnuAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuAdd.Click
        On Error GoTo L0

        If mStatus = "Normal" And UserRight("frmListCharge", "Add") Then
            txtform.Enabled = True
            fraUpdate.Visible = True
            dgdForm.Enabled = False
            ReFormat()
            SetMenu(False)

            ' Resetting the id makes cmdOK_Click insert instead of update.
            mCharge_ID = "{00000000-0000-0000-0000-000000000000}"
            mStatus = "Add"
            reText(mStatus)
            txtform.Text = txtform.Text
        Else
            ' This message is also shown when the form is already in Add or Edit mode.
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), , vbExclamation + vbOKOnly)
        End If
        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' Flips the Approve flag of the current grid row in the database, then reloads the grid.
    ''' </summary>
    Public Sub ApproveCharge()
        On Error GoTo ErrorHandler
        Dim strSQL As String
        Dim iRow As Integer
        Dim blnState As Boolean

        iRow = dgdForm.CurrentRow.Index

        ' Refused when the row is not Editable or the user lacks the Approve right.
        If Not dgdForm("Editable", iRow).Value Or Not UserRight("frmListCharge", "Approve") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), , vbExclamation + vbOKOnly)
            QueryCharge("", 1, iRow)
        Else
            strSQL = "Select * from Charge where Charge_ID= '" & dgdForm("Charge_ID", iRow).Value.ToString & "'"
            rsChargeList.Open(strSQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
            ' The new value comes from the stored row, not the grid cell, so the toggle follows
            ' the database state.
            blnState = Not rsChargeList.Fields("Approve").Value
            rsChargeList.Update("Approve", blnState)
            rsChargeList.Close()
        End If

        ' Reloads with no location, so no row is reselected after the toggle.
        QueryCharge()
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
        CloseRecordset(rsChargeList)
    End Sub

    ''' <summary>
    ''' Soft-deletes one grid row by setting continued to 0. The checks run in order: rows whose
    ''' UserId is DBO, approved rows, non-editable rows, the Delete right, then a confirmation
    ''' prompt; any refusal exits without writing.
    ''' </summary>
    Public Sub DeleteRow(ByVal index As Integer)
        On Error GoTo ErrorHandler
        Dim strSQL, strTemp As String
        Dim rs As New ADODB.Recordset
        Dim blnStatus As Boolean

        strSQL = "Select * from Charge WHERE Charge_ID = '" & dgdForm("Charge_ID", index).Value.ToString & "' And UserId='DBO'"
        rs.Open(strSQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
        ' EOF here means the row is not a DBO row and may go on to the remaining checks.
        blnStatus = rs.EOF
        rs.Close()
        If Not blnStatus Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, The Charge can not be removed.", "Không Thể Thực Hiện Tác Vụ Này"), , vbExclamation + vbOKOnly)
            Exit Sub
        End If

        If Not IsNothing(dgdForm("Approve", index)) Then
            If dgdForm("Approve", index).Value Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), , vbExclamation + vbOKOnly)
                Exit Sub
            End If
        End If
        If Not IsNothing(dgdForm("Editable", index)) Then
            If Not dgdForm("Editable", index).Value Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), , vbExclamation + vbOKOnly)
                Exit Sub
            End If
        End If

        If Not UserRight("frmListCharge", "Delete") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), , vbExclamation + vbOKOnly)
            Exit Sub
        Else
            strTemp = "Delete the Charge: " & dgdForm("Charge_Code", index).Value.ToString
            If ConfirmMessage(True, strTemp) = vbOK Then
                strSQL = "Select * from Charge where Charge_ID= '" & dgdForm("Charge_ID", index).Value.ToString & "'"
                rsChargeList.Open(strSQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
                rsChargeList("continued").Value = 0
                rsChargeList.Update()
                rsChargeList.Requery()
                ' White text marks the row as deleted until the next reload; smnuEdit_Click
                ' refuses rows drawn in white.
                dgdForm.Rows(index).DefaultCellStyle.ForeColor = Color.White
                dgdForm.Rows(index).DefaultCellStyle.SelectionForeColor = Color.Blue
                rsChargeList.Close()
                blnUpdated = True
            End If
        End If
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
        CloseRecordset(rsChargeList)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Deletes each selected row, then reloads once; the grid is not rebound inside the loop, so
    ''' the selected indices stay valid throughout.
    ''' </summary>
    Public Sub smnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuDelete.Click
        Dim intTotalRows As Integer = dgdForm.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If intTotalRows > 0 Then
            Dim strLocation As New Text.StringBuilder
            Dim intRow As Integer

            For intRow = 0 To intTotalRows - 1
                DeleteRow(dgdForm.SelectedRows.Item(intRow).Index)
            Next
        End If
        ' Rows set to continued 0 drop out of the reload because the base query keeps only
        ' continued rows.
        QueryCharge()
    End Sub

    ''' <summary>
    ''' Each display toggle flips its own check, and UpdateFrame applies the new column visibility
    ''' at once.
    ''' </summary>
    Private Sub smnuDisplayCharge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayCharge.Click
        smnuDisplayCharge.Checked = Not smnuDisplayCharge.Checked
        UpdateFrame()
    End Sub
    Private Sub smnuDisplayApprove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayApprove.Click
        smnuDisplayApprove.Checked = Not smnuDisplayApprove.Checked
        UpdateFrame()
    End Sub
    Private Sub smnuDisplayUserId_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayUserId.Click
        smnuDisplayUserId.Checked = Not smnuDisplayUserId.Checked
        UpdateFrame()
    End Sub
    Private Sub smnuDisplayUpdateTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayUpdateTime.Click
        smnuDisplayUpdateTime.Checked = Not smnuDisplayUpdateTime.Checked
        UpdateFrame()
    End Sub

    ''' <summary>
    ''' Opens the editor for the current row only in Normal mode, when the row is not approved, is
    ''' Editable, was not deleted this session and the user has the Edit right.
    ''' </summary>
    Public Sub smnuEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuEdit.Click
        On Error GoTo L0
        If Me.dgdForm.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim iRow As Integer = Me.dgdForm.CurrentRow.Index
        Dim blnApprove, blnEditable As Boolean

        If iRow < 0 Then Exit Sub

        blnApprove = dgdForm("Approve", iRow).Value
        blnEditable = dgdForm("Editable", iRow).Value
        If mStatus = "Normal" And Not blnApprove And blnEditable And UserRight("frmListCharge", "Edit") And Not (Me.dgdForm.Rows.Item(iRow).DefaultCellStyle.ForeColor = Color.White) Then
            ' This height is recomputed by ReFormat two lines later.
            dgdForm.Height = 306
            dgdForm.Enabled = False
            ' The code box is locked because cmdOK_Click writes Charge_CODE only outside Edit
            ' mode.
            txtform.Enabled = False
            fraUpdate.Visible = True
            ReFormat()
            SetMenu(False)
            ' Keeping the row's id makes cmdOK_Click find and update this record.
            mCharge_ID = dgdForm("Charge_ID", iRow).Value.ToString
            mStatus = "Edit"
            reText(mStatus)
            RefreshData(iRow)
        Else
            DisplayMessage(True, IIf(gLang = "E", IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "Bạn cần được cấp quyền."), , vbExclamation + vbOKOnly)
        End If
        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description))
    End Sub


    ''' <summary>
    ''' The parameter shadows the mStatus field; an unrecognised status leaves the caption
    ''' unchanged.
    ''' </summary>
    Public Sub reText(ByVal mStatus As String)

        If mStatus = "Normal" Then
            Me.Text = "List Charge"
        ElseIf mStatus = "Edit" Then
            Me.Text = "Charge  -> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "Charge -> Add."
        End If
    End Sub
    Public Sub smnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuExit.Click
        On Error GoTo L0
        ' Close form
        Me.Close()

        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' Export runs only when the grid has rows.
    ''' </summary>
    Private Sub smnuExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExportExcel.Click
        Try
            If dgdForm.RowCount > 0 Then ExportExecel(dgdForm, Me)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    ''' <summary>
    ''' Builds the query, fills a new DataSet, binds it to dgdForm and reapplies column visibility.
    ''' A location from 1 to the row count minus 1 selects that row and focuses its third cell; 0
    ''' selects nothing, e.g. location 5 with 3 rows is ignored.
    ''' </summary>
    Private Sub QueryCharge(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler
        Dim strQuery As String
        Dim sqlconAse As New SqlConnection(strconnDG)
        Dim dsCharge As New DataSet
        Dim SqlComm As SqlCommand
        Dim sqlDA As SqlDataAdapter

        ' Nothing criteria build the base query; otherwise the text is appended as given.
        If IsNothing(argCriteria) Then
            strQuery = MakeQueryCharge()
        Else
            strQuery = MakeQueryCharge(argCriteria, index)
        End If
        sqlconAse.Open()
        ' Create command & dataset
        SqlComm = New SqlCommand(strQuery, sqlconAse)
        sqlDA = New SqlDataAdapter(SqlComm)
        ' Fill data into grid
        Me.Cursor = Cursors.WaitCursor
        sqlDA.Fill(dsCharge, "ChargeList")
        ' The connection is closed right after the fill; the error path disposes it instead.
        sqlconAse.Close()

        oTable = dsCharge.Tables(0)

        dgdForm.DataSource = dsCharge.Tables("ChargeList")
        UpdateFrame()
        If Not dgdForm.Enabled Then dgdForm.Enabled = True

        Me.Cursor = Cursors.Default

        If oTable.Rows.Count > 0 Then
            ' The tooltip on the code header shows the loaded row count.
            dgdForm.Columns("Charge_CODE").ToolTipText = "Hiện có:" & dgdForm.RowCount & " Charge."
        End If

        If dgdForm.RowCount = 0 Then DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), , 48)

        'select location pos on init enviroment
        If location > 0 And location < dgdForm.Rows.Count And dgdForm.Rows.Count > 0 Then
            dgdForm.Rows(location).Selected = True
            dgdForm.CurrentCell = dgdForm.Rows(location).Cells(2)
        End If
        Exit Sub
ErrorHandler:
        Me.Cursor = Cursors.Default
        If Not IsNothing(sqlconAse) Then sqlconAse.Dispose()
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' Disables or enables the whole menu strip, so no menu action can change mStatus while the
    ''' editor is open.
    ''' </summary>
    Private Sub SetMenu(ByRef argVisible As Boolean)
        On Error GoTo ErrorHandler
        MenuStrip.Enabled = argVisible
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Id, Editable and Continued columns are always hidden; the others follow their menu checks.
    ''' It must run after binding, because the columns come from the DataSource, and a missing
    ''' column name raises the error shown below.
    ''' </summary>
    Private Sub UpdateFrame()
        On Error GoTo ErrorHandler

        dgdForm.Columns("Charge_ID").Visible = False
        dgdForm.Columns("Charge").Visible = smnuDisplayCharge.Checked

        dgdForm.Columns("Editable").Visible = False
        dgdForm.Columns("Continued").Visible = False
        dgdForm.Columns("Approve").Visible = smnuDisplayApprove.Checked

        dgdForm.Columns("UserId").Visible = smnuDisplayUserId.Checked
        dgdForm.Columns("UpdateTime").Visible = smnuDisplayUpdateTime.Checked

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' Fits the form under frmMain's menu and toolbar and stacks the grid above fraUpdate. For
    ''' example, with width 1000, height 700 and a visible 100-high fraUpdate, the grid gets (700 -
    ''' 60) - 135 = 505.
    ''' </summary>
    Private Sub ReFormat()
        On Error GoTo ErrorHandler

        ' Position the form
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub

        Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18

        Me.Left = 0
        Me.Height = (frmMain.Height) - 10 - Me.Top
        Me.Width = (frmMain.Width) - 8
        dgdForm.Width = Me.Width - 30

        If Me.Width > 610 Then
            dgdForm.Height = (Me.Height - 60) - IIf(fraUpdate.Visible, fraUpdate.Height + 35, 40)
        Else
            dgdForm.Height = (Me.Height - 110) - IIf(fraUpdate.Visible, fraUpdate.Height + 5, 40)
        End If
        fraUpdate.Width = Me.Width - 30
        ' The editor frame sits directly below the grid.
        fraUpdate.Top = dgdForm.Height + dgdForm.Top


        ' cac control trong fraUpdate khong hien thi duoc day du
        ' vi the phai thay doi kich thuoc o day
        txtCharge.Width = Me.Width - 300
        ' Cancel is right-aligned in the frame, with OK to its left.
        cmdCancel.Left = fraUpdate.Width - cmdCancel.Width - 10
        cmdOK.Left = cmdCancel.Left - cmdOK.Width - 10
        cmdFind.Left = txtCharge.Left + txtCharge.Width + 10
        txtCharge.Width = Me.Width - 297

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' A click in the fourth column, which holds Approve given the SELECT order, toggles approval
    ''' of the current row.
    ''' </summary>
    Private Sub dgdPayableAt_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdForm.CellContentClick
        On Error GoTo ErrorHandler

        If dgdForm.Rows.Count = 0 Then
            Exit Sub 'bo qua luon
        End If
        index = dgdForm.CurrentRow.Index

        Dim colIndex As Integer
        Dim rowIndex As Integer
        colIndex = e.ColumnIndex
        rowIndex = e.RowIndex
        ' A negative column index means the click was on the row header, which is ignored.
        If colIndex < 0 Then
            Exit Sub
        End If
        If dgdForm.CurrentCellAddress.X = 3 And dgdForm.CurrentCellAddress.Y = index Then
            ApproveCharge()
        End If
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Sub dgdPayableAt_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdForm.ColumnHeaderMouseClick

    End Sub

    ''' <summary>
    ''' The Delete key does the same as the Delete menu item; the grid reloads even when no row is
    ''' selected.
    ''' </summary>
    Private Sub dgdPayableAt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgdForm.KeyDown
        Dim intTotalRows As Integer = dgdForm.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If e.KeyCode = Keys.Delete Then
            If intTotalRows > 0 Then
                Dim strLocation As New Text.StringBuilder
                Dim intRow As Integer

                For intRow = 0 To intTotalRows - 1
                    DeleteRow(dgdForm.SelectedRows.Item(intRow).Index)
                Next
            End If
            QueryCharge()

        End If
    End Sub

    Private Sub cboFind_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboFind.MouseClick

    End Sub

    ''' <summary>
    ''' Text not matching an item resets to the first item, so cmdFind_Click sees a known field
    ''' name. Setting Text re-raises this event, which then finds an exact match and stops.
    ''' </summary>
    Private Sub cboFind_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFind.TextChanged

        If cboFind.FindStringExact(cboFind.Text) = -1 Then
            cboFind.SelectedIndex = 0
            cboFind.Text = DirectCast(cboFind.SelectedItem, PDSAListItemString).Value
        End If

    End Sub

    ''' <summary>
    ''' Copies the code and name of a grid row into the editor boxes.
    ''' </summary>
    Private Sub RefreshData(ByVal index As Integer)
        On Error GoTo ErrorHandler

        txtform.Text = dgdForm("Charge_CODE", index).Value.ToString
        txtName.Text = dgdForm("Charge", index).Value.ToString
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub


    Private Sub frmListCharge_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move

    End Sub

    ''' <summary>
    ''' OK and Cancel are shown only while the editor frame is visible.
    ''' </summary>
    Private Sub fraUpdate_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles fraUpdate.VisibleChanged
        cmdCancel.Visible = fraUpdate.Visible
        cmdOK.Visible = fraUpdate.Visible
    End Sub

    ''' <summary>
    ''' Validates, then opens the row whose id is mCharge_ID; if none is found a new row with a
    ''' fresh id is added. Code is written only in Add mode, the name is trimmed and upper-cased,
    ''' and Continued is set to 1. The grid is then reloaded and the form returns to Normal mode.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim iRow As Integer
        On Error GoTo L0
        Dim rs As New ADODB.Recordset
        Dim strSQL As String
        Dim strKey As String
        ' With an empty table iRow stays 0, so the reload selects no row.
        If oTable.Rows.Count > 0 Then
            iRow = dgdForm.CurrentRow.Index
        End If
        ' And is not short-circuit, so CheckData runs even when mStatus is neither Add nor Edit.
        If CheckData() And (mStatus = "Add" Or mStatus = "Edit") Then
            strSQL = "SELECT * "
            strSQL = strSQL & "FROM Charge "
            strSQL = strSQL & "WHERE Charge_ID = '" & mCharge_ID & "' AND Charge_ID <> '{00000000-0000-0000-0000-000000000000}' "
            rs.Open(strSQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
            With rs
                If rs.EOF Then
                    .AddNew()
                    .Fields("Charge_ID").Value = uniqueidentifier.NewId
                End If
                strKey = .Fields("Charge_ID").Value
                If mStatus <> "Edit" Then
                    .Fields("Charge_CODE").Value = (txtform.Text)
                End If
                .Fields("Charge").Value = UCase(Trim(txtName.Text))
                .Fields("Continued").Value = 1
                .Update()
            End With
            'cleanup
            rs.Close()
            Me.dgdForm.Enabled = True
            ' Refresh grid
            If mStatus = "Edit" Then
                ' Reloading with iRow reselects the row that was current before the save.
                QueryCharge("", 1, iRow)
            Else
                QueryCharge("", 15, iRow)
            End If
            fraUpdate.Visible = False
            ReFormat()
            SetMenu(True)

            mStatus = "Normal"
            reText(mStatus)
            blnUpdated = True
        End If
        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description))
        CloseRecordset(rs)
    End Sub

    ''' <summary>
    ''' Closes the editor without writing to the database; the typed text stays in the boxes.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error GoTo ErrorHandler

        fraUpdate.Visible = False
        ReFormat()
        SetMenu(True)
        mStatus = "Normal"
        reText(mStatus)
        dgdForm.Enabled = True
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Sub cboFind_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFind.SelectedIndexChanged

    End Sub
End Class

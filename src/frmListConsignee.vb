' Lists, adds, edits, approves and soft-deletes consignee records in a grid form over the
' Consignee table, using ADO recordsets for writes and a SqlDataAdapter for reads. The field
' mStatus holds "Normal", "Add" or "Edit". The New and Change Detail menu items move it out of
' "Normal" and show the fraUpdate panel, and cmdOK_Click or cmdCancel_Click return it to "Normal".
' Every refresh goes through QueryConsignee, which gets its SQL from MakeQueryConsignee and
' rebinds the grid. Find, filter and the display menu states are restored from user settings on
' load and saved on close.
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.Compatibility.VB6
Public Class frmListConsignee
    ''' <summary>
    ''' Shared recordset used by ApproveConsignee and DeleteRow; each opens and closes it within one
    ''' call, and their error handlers close it so the next Open does not fail on an open recordset.
    ''' </summary>
    Dim rsConsigneeList As New ADODB.Recordset
    ''' <summary>
    ''' mStatus drives the form's mode ("Normal", "Add", "Edit"). mFilter keeps the last criteria
    ''' text from the filter form, so refreshes after approve or delete reapply it, and it is saved
    ''' across sessions.
    ''' </summary>
    Dim mStatus, mFilter As String
    ''' <summary>
    ''' Set to True after a successful save or delete so a caller of this form can tell whether data
    ''' changed.
    ''' </summary>
    Public blnUpdated As Boolean

    ''' <summary>
    ''' Id of the record being edited. It is set to the all-zero id in Add mode, so the lookup in
    ''' cmdOK_Click finds no row and inserts a new one.
    ''' </summary>
    Public mConsigneeId As String
    ''' <summary>
    ''' Holds the table from the most recent QueryConsignee fill; the row-count tooltip reads from
    ''' it.
    ''' </summary>
    Public oTable As DataTable
    Public ds As New DataSet

    ''' <summary>
    ''' Shared select list. ATTN is aliased to PersonInCharge, and MakeQueryConsignee appends a
    ''' NumOfTransaction subquery and the FROM and WHERE parts.
    ''' </summary>
    Const strConsigneeSelect = "SELECT Consignee_Id, Consignee_Code, Consignee_1 , Consignee_2 , Consignee_3 , " & _
                                "Consignee_4 , Consignee_5 , Consignee_6 , Tax, Email, Website, Remarks, ATTN as PersonInCharge, " & _
                                "Approve, Continued, Editable, UserId, Updatetime "
    Const strConsigneeOrder1 As String = " ORDER BY Consignee_Code  Desc "
    ''' <summary>
    ''' Used only in Add mode, so the most recently updated rows come first.
    ''' </summary>
    Const strConsigneeOrder2 As String = " ORDER BY UpdateTime Desc "
    ''' <summary>
    ''' Validates the edit panel before saving. The only rule is a non-empty name; on failure it
    ''' shows the collected messages and returns False, and cmdOK_Click then exits without saving.
    ''' </summary>
    Private Function CheckData() As Boolean
        On Error GoTo ErrCheck_Renamed
        Dim strMsg, ID As String
        CheckData = True
        strMsg = ""
        If mStatus = "Add" Then ID = "{00000000-0000-0000-0000-000000000000}"
        If Len(TxtName.Text) = 0 Then
            CheckData = False
            strMsg = strMsg & "The Name is invalid. Please check again."
        End If
        ' All failed rules are appended to strMsg so the user sees them in a single message.
        If strMsg <> "" Then DisplayMessage(True, strMsg, "", 48)
        Exit Function
ErrCheck_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
    End Function

    ''' <summary>
    ''' Leaves Add or Edit mode without saving: hides the panel, re-lays out the form, re-enables
    ''' the menu and grid, and restores the title. FormClosed also calls it to reset state.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        On Error GoTo ErrCancel_Renamed
        fraUpdate.Visible = False
        Call ReFormat()
        SetMenu(True)
        mStatus = "Normal"
        reText(mStatus)
        dgdConsignee.Enabled = True
        Exit Sub
ErrCancel_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub


    ''' <summary>
    ''' Searches the grid for the typed text in the column selected in cboFind.
    ''' </summary>
    Private Sub cmdFind_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFind.Click
        On Error GoTo ErrFind_Renamed
        Dim s As String

        s = MakeFilter(txtConsignee.Text, " ")
        ' The search runs only when there is text and the combo text maps to a known column id;
        ' otherwise nothing happens.
        If txtConsignee.Text.Trim() <> "" And FindValueID(cboFind, cboFind.Text.Trim()) <> "" Then
            FindCombo(txtConsignee.Text.Trim(), FindValueID(cboFind, cboFind.Text.Trim()), dgdConsignee)
        End If
        Exit Sub
ErrFind_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

    ''' <summary>
    ''' Saves the edit panel. It opens the record by mConsigneeId, or adds a new one when none
    ''' matches, writes the text fields, then requeries the grid filtered to the saved code and
    ''' leaves edit mode.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        On Error GoTo ErrOK_Renamed

        Dim index As Integer
        Dim strId1, strID, strSQL As String
        Dim rs As New ADODB.Recordset

        ' index stays 0 in Add mode. QueryConsignee reselects only for location > 0 in Edit mode,
        ' so a new row is not reselected.
        index = 0
        If mStatus = "Edit" Then
            index = dgdConsignee.CurrentRow.Index
        End If

        If CheckData() Then
            If mStatus = "Add" Or mStatus = "Edit" Then
                strSQL = "SELECT * "
                strSQL = strSQL & "FROM Consignee "
                ' Excluding the all-zero id means Add mode, where mConsigneeId is that id, always
                ' reaches EOF and inserts.
                strSQL = strSQL & "WHERE Consignee_Id = '" & mConsigneeId & "' AND Consignee_Id <> '{00000000-0000-0000-0000-000000000000}' "
                rs.Open(strSQL, strConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                With rs
                    ' New record: it gets a fresh id from uniqueidentifier.NewId before the other
                    ' fields are set.
                    If .EOF Then
                        .AddNew()
                        .Fields("Consignee_Id").Value = uniqueidentifier.NewId
                    End If
                    strID = .Fields("Consignee_Id").Value
                    ' In Edit mode the code is kept as stored; only in Add mode is txtCode, filled
                    ' by CodeConsignee, written.
                    If mStatus = "Edit" Then
                    Else
                        .Fields("Consignee_Code").Value = txtCode.Text.Trim()
                    End If
                    ' Every text field is trimmed and stored in upper case, so lowercase input
                    ' such as "acme co" is saved as "ACME CO".
                    .Fields("Consignee_1").Value = UCase(Trim(TxtName.Text))
                    .Fields("Consignee_2").Value = UCase(Trim(txtName1.Text))
                    .Fields("Consignee_3").Value = UCase(Trim(txtName2.Text))
                    .Fields("Consignee_4").Value = UCase(Trim(txtName3.Text))
                    .Fields("Consignee_5").Value = UCase(Trim(txtName4.Text))
                    .Fields("Consignee_6").Value = UCase(Trim(txtName5.Text))
                    .Fields("ATTN").Value = UCase(Trim(txtPersonInCharge.Text))
                    .Fields("Website").Value = UCase(Trim(txtWebsite.Text))
                    .Fields("Email").Value = UCase(Trim(txtEmail.Text))
                    .Fields("Tax").Value = UCase(Trim(txtTax.Text))
                    .Fields("Remarks").Value = UCase(Trim(txtRemarks.Text))
                    .Update()
                End With
                rs.Close()
                dgdConsignee.Enabled = True
                ' Both branches filter by the saved code. The call happens while mStatus is still
                ' "Edit", which QueryConsignee needs in order to reselect the edited row at index.
                If mStatus = "Edit" Then
                    QueryConsignee(" and Consignee_Code='" & txtCode.Text.Trim().Replace("'", "''") & "' ", 1, index)
                Else
                    QueryConsignee(" and Consignee_Code='" & txtCode.Text.Trim().Replace("'", "''") & "' ", 1, index)
                End If
            End If
        Else
            Exit Sub
        End If

        ' Reached only after a successful save, or when mStatus is neither Add nor Edit; it
        ' returns the form to Normal mode.
        fraUpdate.Visible = False
        Call ReFormat()
        SetMenu(True)
        mStatus = "Normal"
        reText(mStatus)
        blnUpdated = True

        Exit Sub
ErrOK_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
        CloseRecordset(rs)
    End Sub


    ''' <summary>
    ''' Initialises the form in Normal mode, styles the grid, fills the find combo and restores the
    ''' saved find column, filter and edit-panel texts from user settings.
    ''' </summary>
    Private Sub frmListConsignee_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrLoad_Renamed

        mStatus = "Normal"
        blnUpdated = False
        mConsigneeId = "{00000000-0000-0000-0000-000000000000}"

        Me.Cursor = Cursors.WaitCursor
        fraUpdate.Visible = False

        SetDefaultGrid(dgdConsignee, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        LoadComboFind(cboFind, dgdConsignee)

        ' Defaults the find column to "NAME" when no setting is stored.
        cboFind.Text = objUserSetting.GetCParm("frmListConsignee.cboFind", "NAME")
        mFilter = objUserSetting.GetCParm("frmListConsignee.mFilter")
        txtCode.Text = objUserSetting.GetCParm("frmListConsignee.txtCODE")
        TxtName.Text = objUserSetting.GetCParm("frmListConsignee.txtName")
        txtName1.Text = objUserSetting.GetCParm("frmListConsignee.txtNAME1")
        txtName2.Text = objUserSetting.GetCParm("frmListConsignee.txtNAME2")
        txtName3.Text = objUserSetting.GetCParm("frmListConsignee.txtNAME3")
        txtName4.Text = objUserSetting.GetCParm("frmListConsignee.txtNAME4")
        txtName5.Text = objUserSetting.GetCParm("frmListConsignee.txtNAME5")
        txtTax.Text = objUserSetting.GetCParm("frmListConsignee.txtTAX")
        txtEmail.Text = objUserSetting.GetCParm("frmListConsignee.txtEmail")
        txtWebsite.Text = objUserSetting.GetCParm("frmListConsignee.txtWEBSITE")
        txtRemarks.Text = objUserSetting.GetCParm("frmListConsignee.txtRemarks")
        txtPersonInCharge.Text = objUserSetting.GetCParm("frmListConsignee.txtPERSONINCHARGE")

        ' Loads the form profile for every current profile except one named value.
        If gOptCurProfile <> "CALTEZA_IOB" Then objProfile.Profile(gOptCurProfile, Me.Name, "Get")
        Call UpdateFrame()
        ' These sizes are provisional. ReFormat runs last and, unless the form is minimised,
        ' resets position and size from frmMain.
        Me.Height = CShort(ctrFrmMain.Height * 0.9)
        Me.Width = CShort(ctrFrmMain.Width * 0.85)
        Me.Cursor = Cursors.Default
        ReFormat()
        Exit Sub
ErrLoad_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

    Private Sub frmListConsignee_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        On Error GoTo ErrResize_Renamed

        Exit Sub
ErrResize_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

    ''' <summary>
    ''' Persists the find column, search text, edit-panel texts, filter and every display-menu check
    ''' state, then resets the form through cmdCancel_Click.
    ''' </summary>
    Private Sub frmListCommodity_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        On Error GoTo ErrFromClosed_Renamed
        objUserSetting.SetCParm("frmListConsignee.cboFind", cboFind.Text)
        objUserSetting.SetCParm("frmListConsignee.txtConsignee", txtConsignee.Text)
        objUserSetting.SetCParm("frmListConsignee.txtCODE", txtCode.Text)
        objUserSetting.SetCParm("frmListConsignee.txtNAME", TxtName.Text)
        objUserSetting.SetCParm("frmListConsignee.txtNAME1", txtName1.Text)
        objUserSetting.SetCParm("frmListConsignee.txtNAME2", txtName2.Text)
        objUserSetting.SetCParm("frmListConsignee.txtNAME3", txtName3.Text)
        objUserSetting.SetCParm("frmListConsignee.txtNAME4", txtName4.Text)
        objUserSetting.SetCParm("frmListConsignee.txtNAME5", txtName5.Text)
        objUserSetting.SetCParm("frmListConsignee.mFilter", mFilter)
        objUserSetting.SetCParm("frmListConsignee.txtTAX", txtTax.Text)
        objUserSetting.SetCParm("frmListConsignee.txtEMAIL", txtEmail.Text)
        objUserSetting.SetCParm("frmListConsignee.txtWEBSITE", txtWebsite.Text)
        objUserSetting.SetCParm("frmListConsignee.txtREMARKS", txtRemarks.Text)
        objUserSetting.SetCParm("frmListConsignee.txtPERSONINCHARGE", txtPersonInCharge.Text)
        objUserSetting.SetBParm("frmListConsignee.smnuDisplayName", smnuDisplayName.Checked)
        objUserSetting.SetBParm("frmListConsignee.smnuDisplayCode", smnuDisplayCode.Checked)
        objUserSetting.SetBParm("frmListConsignee.smnuDisplayNumOfTransaction", smnuDisplayNumOfTransaction.Checked)
        objUserSetting.SetBParm("frmListConsignee.smnuDisplayEmail", smnuDisplayEmail.Checked)
        objUserSetting.SetBParm("frmListConsignee.smnuDisplayWebsite", smnuDisplayWebsite.Checked)
        objUserSetting.SetBParm("frmListConsignee.smnuDisplayApprove", smnuDisplayApprove.Checked)
        objUserSetting.SetBParm("frmListConsignee.smnuDisplayRemarks", smnuDisplayRemarks.Checked)
        objUserSetting.SetBParm("frmListConsignee.smnuDisplayTax", smnuDisplayTax.Checked)
        objUserSetting.SetBParm("frmListConsignee.smnuDisplayPersonInCharge", smnuDisplayPersonInCharge.Checked)

        objUserSetting.SetBParm("frmListConsignee.smnuDisplayUserId", smnuDisplayUserId.Checked)
        objUserSetting.SetBParm("frmListConsignee.smnuDisplayUpdateTime", smnuDisplayUpdateTime.Checked)

        ' Leaves Add or Edit mode, so closing mid-edit does not keep the panel state or a disabled
        ' menu.
        cmdCancel_Click(eventSender, eventArgs)

        Exit Sub
ErrFromClosed_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

    ''' <summary>
    ''' Builds the list query. Rows with Continued = 1 are returned, plus the all-zero-id row, and
    ''' argCriteria is appended as raw SQL, normally starting with " and ".
    ''' </summary>
    Private Function MakeQueryConsignee(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrMake_Renamed
        Dim mQuery As String

        mQuery = strConsigneeSelect
        mQuery = mQuery & ", (SELECT count(*) FROM BillOfLading  WHERE Consignee.Consignee_Id = BillOfLading.Consignee_Id) AS NumOfTransaction "
        mQuery = mQuery & " FROM Consignee "
        ' SQL gives AND precedence over OR, so "id = zero OR (Continued = 1) and X" reads as "id =
        ' zero OR (Continued = 1 and X)". The all-zero-id row matches whatever criteria follow.
        mQuery = mQuery & "WHERE (Consignee_Id = '{00000000-0000-0000-0000-000000000000}') "
        mQuery = mQuery & "OR ("
        mQuery = mQuery & "Continued = 1 "
        mQuery = mQuery & ") "
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            mQuery = mQuery & argCriteria
        End If

        ' Only Add mode adds an ORDER BY (newest update first); other modes use the server's
        ' default order.
        If mStatus = "Add" Then
            MakeQueryConsignee = mQuery & strConsigneeOrder2
        Else
            MakeQueryConsignee = mQuery
        End If
        Exit Function
ErrMake_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
        Exit Function
    End Function
    ''' <summary>
    ''' Generates the next consignee code. It reads a number from the Consignee_Code of the
    ''' all-zero-id row, adds 1, pads the result to a "C"-prefixed code in txtCode and writes the
    ''' new number back to that row.
    ''' </summary>
    Public Function CodeConsignee() As Integer
        Dim rs As New ADODB.Recordset
        Dim Ma_the1 As String
        Dim newCode As String
        Dim Code As Integer
        Dim i As Integer
        Try
            newCode = "C"

            Try
                Dim tableMaxID As New DataTable
                Dim SQLMaxID As String = "Select Consignee_CODE From Consignee Where Consignee_ID='{00000000-0000-0000-0000-000000000000}'"
                tableMaxID = ReadTable(SQLMaxID)
                ' The stored text is converted implicitly for the addition: a stored "41" gives
                ' Code = 42. If the row is missing, Rows(0) throws, the inner Catch reports it and
                ' the function exits before any write.
                Code = (tableMaxID.Rows(0).Item(0).ToString()) + 1
                i = Code.ToString().Length

                ' Adds zeros while i is at most 6. For Code = 42, i runs from 2 to 6, adding five
                ' zeros, which gives "C0000042". A seven-digit code gets no zeros.
                Do While i <= 6
                    newCode = newCode & "0"
                    i = i + 1
                Loop
                newCode = newCode & Code
            Catch ex As Exception
                DisplayMessage(True, Err.Description, "", 48)
                Exit Function
            End Try

            ' The counter row is updated as soon as a code is generated, before the user saves.
            ' Cancelling the add does not roll the number back.
            Ma_the1 = "select* from Consignee Where Consignee_ID='{00000000-0000-0000-0000-000000000000}'"
            rs.Open(Ma_the1, strConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            rs.Fields("Consignee_Code").Value = Code
            rs.Update()
            rs.Close()
            Me.txtCode.Text = newCode
        Catch ex As Exception
            DisplayMessage(True, ex.Message, "", 48)
            CloseRecordset(rs)
        End Try


    End Function
    Public Sub smnuAdd_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs)
    End Sub

    ''' <summary>
    ''' Toggles the Approve flag of the grid's current record in the database. The grid refresh is
    ''' left to the caller, dgdConsignee_CellContentClick.
    ''' </summary>
    Public Sub ApproveConsignee()
        On Error GoTo ErrApprove_Renamed
        Dim blnAppr As Boolean
        Dim strSQL As String
        Dim I As Integer
        I = dgdConsignee.CurrentRow.Index
        ' Refuses when the row is not Editable or the user lacks the Approve right on this form.
        If Not dgdConsignee.Item("Editable", I).Value Or Not UserRightForm.UserRight("frmListConsignee", "Approve") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
            Exit Sub
        End If
        strSQL = "Select * from Consignee where Consignee_Id= '" & dgdConsignee.Item("Consignee_Id", I).Value.ToString & "'"
        rsConsigneeList.Open(strSQL, strConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' Reads the stored value rather than the grid cell, so the toggle reflects the database
        ' even if the grid is stale.
        blnAppr = Not (rsConsigneeList.Fields("Approve").Value)

        rsConsigneeList.Update("Approve", blnAppr)
        rsConsigneeList.Close()

        Exit Sub
ErrApprove_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
        CloseRecordset(rsConsigneeList)
    End Sub

    ''' <summary>
    ''' Soft-deletes the record shown at the given grid row after a series of checks. Each failed
    ''' check shows a message and exits; the final step is a confirmation prompt.
    ''' </summary>
    Public Sub DeleteRow(ByVal index As Integer)
        On Error GoTo ErrDel_Renamed
        Dim blnTrue, tmpapp As Boolean
        Dim strSQL As String
        Dim rs As New ADODB.Recordset
        Dim strmsg As String

        ' The first check counts BillOfLading rows that reference this consignee; only a count of
        ' 0 allows deletion.
        strSQL = "Select count(*) cnt from BillOfLading WHERE Consignee_Id = '" & dgdConsignee.Item("Consignee_ID", index).Value.ToString & "'  "
        rs.Open(strSQL, strConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        blnTrue = rs.Fields("cnt").Value = 0

        rs.Close()
        ' tmpapp is True when no row with this id has UserId 'DBO'. Such records are refused
        ' before any other check.
        strSQL = "Select * from Consignee WHERE Consignee_Id = '" & dgdConsignee.Item("Consignee_Id", index).Value.ToString & "' And UserId='DBO' "
        rs.Open(strSQL, strConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        tmpapp = rs.EOF
        rs.Close()

        ' The ownership result is checked before the transaction result, so a record that fails
        ' both shows the ownership message.
        If Not (tmpapp) Then
            DisplayMessage(True, "Sorry, The Consignee can not be removed.", "", 48)
            Exit Sub
        End If

        If Not (blnTrue) Then
            DisplayMessage(True, "The Consignee can not be removed. There are transactions that relate to this customer.", "", 48)
            Exit Sub
        End If
        ' Approved rows and rows not marked Editable are refused with the access message, as is a
        ' user without the Delete right.
        If Not IsNothing(dgdConsignee.Item("Approve", index)) Then
            If dgdConsignee.Item("Approve", index).Value Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
                Exit Sub
            End If
        End If
        If Not IsNothing(dgdConsignee.Item("Editable", index)) Then
            If Not (dgdConsignee.Item("Editable", index).Value) Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
                Exit Sub
            End If
        End If
        If Not (UserRightForm.UserRight("frmListConsignee", "Delete")) Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
            Exit Sub
        End If
        strmsg = "Delete the Consignee: " & dgdConsignee.Item("Consignee1", index).Value.ToString
        ' Proceeds only when ConfirmMessage returns 1.
        If ConfirmMessage(True, strmsg) = 1 Then
            strSQL = "Select * from Consignee where Consignee_Id= '" & dgdConsignee.Item("Consignee_Id", index).Value.ToString & "'"
            rsConsigneeList.Open(strSQL, strConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' Clearing Continued hides the record from later queries, because MakeQueryConsignee
            ' selects only Continued = 1 apart from the all-zero-id row.
            rsConsigneeList.Fields("continued").Value = 0
            rsConsigneeList.Update()
            rsConsigneeList.Requery()

            ' Until the next refresh the row is painted white. ChangeDetailToolStripMenuItem_Click
            ' uses this colour to refuse editing a row already deleted.
            dgdConsignee.Rows(index).DefaultCellStyle.ForeColor = Color.White
            dgdConsignee.Rows(index).DefaultCellStyle.SelectionForeColor = Color.Blue

            rsConsigneeList.Close()
            blnUpdated = True
        End If
        Exit Sub
ErrDel_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
        CloseRecordset(rs)
        CloseRecordset(rsConsigneeList)
    End Sub

    Public Sub smnuDelete_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs)
    End Sub

    ''' <summary>
    ''' Each display-menu handler only flips its Checked state and calls UpdateFrame; the states are
    ''' saved on close.
    ''' </summary>
    Public Sub smnuDisplayName_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles smnuDisplayName.Click
        smnuDisplayName.Checked = Not smnuDisplayName.Checked
        Call UpdateFrame()
    End Sub
    Public Sub smnuDisplayApprove_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles smnuDisplayApprove.Click
        smnuDisplayApprove.Checked = Not smnuDisplayApprove.Checked
        Call UpdateFrame()
    End Sub
    Public Sub smnuDisplayWebsite_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles smnuDisplayWebsite.Click
        smnuDisplayWebsite.Checked = Not smnuDisplayWebsite.Checked
        Call UpdateFrame()
    End Sub

    Public Sub smnuDisplayEmail_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles smnuDisplayEmail.Click
        smnuDisplayEmail.Checked = Not smnuDisplayEmail.Checked
        Call UpdateFrame()
    End Sub

    Public Sub smnuDisplayreMarks_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles smnuDisplayRemarks.Click
        smnuDisplayRemarks.Checked = Not smnuDisplayRemarks.Checked
        Call UpdateFrame()
    End Sub
    Public Sub smnuDisplayUpdateTime_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles smnuDisplayUpdateTime.Click
        smnuDisplayUpdateTime.Checked = Not smnuDisplayUpdateTime.Checked
        Call UpdateFrame()
    End Sub
    Public Sub smnuDisplayUserId_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles smnuDisplayUserId.Click
        smnuDisplayUserId.Checked = Not smnuDisplayUserId.Checked
        Call UpdateFrame()
    End Sub

    Public Sub smnuEdit_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles smnuEdit.Click
    End Sub
    ''' <summary>
    ''' Sets the window title for the given mode; other mode values leave the title unchanged.
    ''' </summary>
    Public Sub reText(ByVal mStatus As String)
        If mStatus = "Normal" Then
            Me.Text = "Consignee "
        ElseIf mStatus = "Edit" Then
            Me.Text = "Consignee -> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "Consignee -> Add."
        End If
    End Sub

    Public Sub smnuExit_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs)
    End Sub

    ''' <summary>
    ''' Runs the list query on a new SqlConnection, binds the result to the grid, reports an empty
    ''' result, and in Edit mode reselects the row at location.
    ''' </summary>
    Private Sub QueryConsignee(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrQuery_Renamed
        Dim objCmd As New SqlCommand
        Dim objDa As SqlDataAdapter
        Dim strSQL As String

        Dim objConn As New SqlConnection(strconnDG)
        Dim dsReport As New DataSet

        ' A Nothing criteria builds the unfiltered query; anything else, even an empty string, is
        ' passed through with index.
        If IsNothing(argCriteria) Then
            strSQL = MakeQueryConsignee()
        Else
            strSQL = MakeQueryConsignee(argCriteria, index)
        End If

        objCmd = New SqlCommand(strSQL, objConn)
        objDa = New SqlDataAdapter(objCmd)

        Me.Cursor = Cursors.WaitCursor
        ' The connection is opened only for the Fill and closed right after. The error handler
        ' disposes it if anything fails.
        objConn.Open()
        objDa.Fill(dsReport, "ConsigneeList")
        objConn.Close()

        ' The new DataSet replaces the grid's source on every call, so earlier row colours such as
        ' the white on deleted rows are lost.
        oTable = dsReport.Tables(0)
        dgdConsignee.DataSource = dsReport.Tables("ConsigneeList")
        If Not dgdConsignee.Enabled Then dgdConsignee.Enabled = True
        Me.Cursor = Cursors.Default

        ' The tooltip on the Consignee_Code column shows the number of rows now listed.
        If oTable.Rows.Count > 0 Then dgdConsignee.Columns("Consignee_Code").ToolTipText = "Hiện có:" & dgdConsignee.RowCount & " Consignees."
        ' When no rows come back, the user sees "No data." for gLang = "E", or the other
        ' language's text otherwise.
        If dgdConsignee.RowCount = 0 Then DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), "", 48)
        ' Reselection needs location inside 1 to Rows.Count - 1 and Edit mode. Location 0 and
        ' calls from Normal mode leave the default selection.
        If location > 0 And location < dgdConsignee.Rows.Count And dgdConsignee.Rows.Count > 0 Then
            If mStatus = "Edit" Then
                dgdConsignee.Rows(location).Selected = True
                dgdConsignee.CurrentCell = dgdConsignee.Rows(location).Cells(1)
            End If
        End If

        ' Row numbers are filled in after binding, because a new data source replaces the grid's
        ' rows.
        Call InsertAutoNumberToGrid(dgdConsignee)
        Exit Sub
ErrQuery_Renamed:
        Me.Cursor = Cursors.Default
        DisplayMessage(True, Err.Description, "", 48)
        If objConn IsNot Nothing Then objConn.Dispose()
    End Sub

    ''' <summary>
    ''' Enables or disables the whole menu strip; it is disabled while the edit panel is open so no
    ''' second action can start.
    ''' </summary>
    Private Sub SetMenu(ByRef argVisible As Boolean)
        On Error GoTo ErrSetMenu_Renamed
        MenuStrip.Enabled = argVisible
        Exit Sub
ErrSetMenu_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

    Private Sub UpdateFrame()
        On Error GoTo ErrUpdate_Renamed
        Exit Sub
ErrUpdate_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub
    ''' <summary>
    ''' Lays the form out below frmMain's menu and toolbar and sizes the grid and edit panel from
    ''' the form size. Nothing is changed while the form is minimised.
    ''' </summary>
    Private Sub ReFormat()
        On Error GoTo ErrReformat
        If Me.WindowState = FormWindowState.Minimized Then
        Else
            ' With a menu height of 24 and a toolbar height of 25, Top = 67. A frmMain height of
            ' 800 then gives Height = 800 - 10 - 67 = 723.
            Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18
            Left = 0
            Height = frmMain.Height - 10 - Top
            Width = frmMain.Width - 8
            dgdConsignee.Width = Width - 20

            ' Above 610 pixels wide, the grid takes Height - 100 when the panel is hidden (623 for
            ' 723), or Height - 95 - the panel height when it is shown. At 610 or less the margins
            ' are larger (Height - 150 when hidden).
            If Width > 610 Then dgdConsignee.Height = IIf(fraUpdate.Visible, Me.Height - 60 - (fraUpdate.Height + 35), Me.Height - 60 - 40)
            If Width <= 610 Then dgdConsignee.Height = IIf(fraUpdate.Visible, Me.Height - 110 - (fraUpdate.Height + 5), Me.Height - 110 - 40)
            fraUpdate.Width = Width - 30
            ' The panel sits directly under the grid, so the grid height must be set first.
            fraUpdate.Top = dgdConsignee.Height + dgdConsignee.Top

            txtConsignee.Width = Width - 300
            txtRemarks.Width = fraUpdate.Width - txtRemarks.Left - 10
            cmdCancel.Left = fraUpdate.Width - cmdCancel.Width - 10
            cmdOK.Left = cmdCancel.Left - cmdOK.Width - 10
            cmdFind.Left = txtConsignee.Left + txtConsignee.Width + 10
            txtConsignee.Width = Width - 297

        End If
        Exit Sub
ErrReformat:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub
    ''' <summary>
    ''' Clicking content in the Approve column of the current row toggles approval and reloads the
    ''' list with the saved filter.
    ''' </summary>
    Private Sub dgdConsignee_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdConsignee.CellContentClick
        Dim I, colIndex As Integer
        Dim strAdd As String
        Dim dgr As DataGridViewRow
        ' CurrentRow is read before the error handler is set, so a click with no current row
        ' raises an unhandled error rather than showing the message.
        I = dgdConsignee.CurrentRow.Index
        On Error GoTo ErrGrid_Renamed
        If dgdConsignee.RowCount = 0 Then Exit Sub
        colIndex = e.ColumnIndex
        Dim rowIndex As Integer = e.RowIndex
        If colIndex < 0 Then Exit Sub
        If colIndex < 0 Then Exit Sub

        ' Requiring the clicked cell to be on the current row keeps ApproveConsignee, which reads
        ' CurrentRow, acting on the clicked record.
        If dgdConsignee.Columns(colIndex).Name = "Approve" And dgdConsignee.CurrentCellAddress.Y = I Then
            ApproveConsignee()
            QueryConsignee(mFilter, 1, I)
        End If

        Exit Sub
ErrGrid_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

    Private Sub dgdConsignee_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdConsignee.CellContentDoubleClick
    End Sub

    ''' <summary>
    ''' Sorting by a header reorders the rows, so the row numbers are rewritten.
    ''' </summary>
    Private Sub dgdConsignee_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdConsignee.ColumnHeaderMouseClick
        On Error GoTo ErrorHandler
        InsertAutoNumberToGrid(dgdConsignee)
        Exit Sub
ErrorHandler:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

    ''' <summary>
    ''' The Delete key runs DeleteRow for each selected row, then reloads the list with the saved
    ''' filter.
    ''' </summary>
    Private Sub dgdCommodity_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgdConsignee.KeyDown
        Dim i, lngRow As Integer
        Dim strSQL, strMsg As String
        Dim sb As New System.Text.StringBuilder
        Dim row As DataGridViewRow

        lngRow = dgdConsignee.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If e.KeyCode = Keys.Delete Then
            If lngRow > 0 Then
                For i = 0 To lngRow - 1
                    DeleteRow(dgdConsignee.SelectedRows(i).Index)
                Next
            End If
            ' The reload happens even when nothing is selected; location 0 means no row is
            ' reselected.
            QueryConsignee(" " & mFilter, 1, 0)
        End If
    End Sub
    Private Sub dgdCommodity_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgdConsignee.MouseUp
    End Sub

    Private Sub dbcDetail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Text that matches no item exactly is replaced by the first item's value, so cboFind always
    ''' names a known column.
    ''' </summary>
    Private Sub cboFind_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFind.TextChanged
        If cboFind.FindStringExact(cboFind.Text) = -1 Then
            cboFind.SelectedIndex = 0
            cboFind.Text = CType(cboFind.SelectedItem, PDSAListItemString).Value
        End If
    End Sub
    Private Sub smnuDisplayCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayCode.Click
        smnuDisplayCode.Checked = Not smnuDisplayCode.Checked
        Call UpdateFrame()
    End Sub

    ''' <summary>
    ''' Copies the grid row at index into the edit panel's text boxes, for Edit mode.
    ''' </summary>
    Private Sub RefreshData(ByVal index As Integer)
        On Error GoTo ErrorHandler
        txtCode.Text = dgdConsignee.Item("Consignee_Code", index).Value.ToString
        TxtName.Text = dgdConsignee.Item("Consignee1", index).Value.ToString
        txtName1.Text = dgdConsignee.Item("Consignee2", index).Value.ToString
        txtName2.Text = dgdConsignee.Item("Consignee3", index).Value.ToString
        txtName3.Text = dgdConsignee.Item("Consignee4", index).Value.ToString
        txtName4.Text = dgdConsignee.Item("Consignee5", index).Value.ToString
        txtName5.Text = dgdConsignee.Item("Consignee_6", index).Value.ToString

        txtPersonInCharge.Text = dgdConsignee.Item("PERSONINCHARGE", index).Value.ToString
        txtTax.Text = dgdConsignee.Item("Tax", index).Value.ToString
        txtWebsite.Text = dgdConsignee.Item("Website", index).Value.ToString
        txtEmail.Text = dgdConsignee.Item("Email", index).Value.ToString
        txtRemarks.Text = dgdConsignee.Item("Remarks", index).Value.ToString
        Exit Sub
ErrorHandler:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub
    Private Sub smnuDisplayNumOfTransaction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayNumOfTransaction.Click
        smnuDisplayNumOfTransaction.Checked = Not smnuDisplayNumOfTransaction.Checked
        Call UpdateFrame()
    End Sub

    Private Sub frmListConsignee_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
    End Sub
    Private Sub smnuDisplayTax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayTax.Click
        smnuDisplayTax.Checked = Not smnuDisplayTax.Checked
        Call UpdateFrame()
    End Sub

    Private Sub smnuDisplayPersonInCharge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayPersonInCharge.Click
        smnuDisplayPersonInCharge.Checked = Not smnuDisplayPersonInCharge.Checked
        Call UpdateFrame()
    End Sub

    Private Sub smnuSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuSearch.Click

    End Sub

    ''' <summary>
    ''' The menu is disabled during the export and re-enabled on success or error, so no other
    ''' action starts mid-export.
    ''' </summary>
    Private Sub smnuExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExportExcel.Click
        Try
            If dgdConsignee.RowCount > 0 Then
                SetMenu(False)
                ExportXls.ExportExecel(dgdConsignee, Me)
                SetMenu(True)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
            SetMenu(True)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the current row's id through gSearchID, calls SearchCombo, then closes the form.
    ''' Nothing happens without a selected row.
    ''' </summary>
    Private Sub smnuSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuSelect.Click
        Dim index As Integer
        If dgdConsignee.SelectedRows.Count > 0 Then
            index = dgdConsignee.CurrentRow.Index
            gSearchID = dgdConsignee.Item("Consignee_Id", index).Value.ToString
            Call SearchCombo()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Enter in the search box runs the same path as the Find button.
    ''' </summary>
    Private Sub txtConsignee_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtConsignee.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then cmdFind.PerformClick()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enters Add mode when the form is in Normal mode and the user has the Add right; otherwise
    ''' shows the access message.
    ''' </summary>
    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        On Error GoTo ErrAdd_Renamed
        If mStatus = "Normal" And UserRightForm.UserRight("frmListConsignee", "Add") Then
            fraUpdate.Visible = True
            ReFormat()
            SetMenu(False)
            mConsigneeId = "{00000000-0000-0000-0000-000000000000}"
            mStatus = "Add"
            reText(mStatus)
            ' Generates and shows the next code. This also updates the counter row straight away.
            Call CodeConsignee()
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
        End If
        Exit Sub
ErrAdd_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

    ''' <summary>
    ''' Shows the shared filter form. Unless it returns "Cancel", its query text becomes mFilter and
    ''' the list is reloaded with it.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Try
            gNameForm = Me.Name
            ' gNameForm tells the filter form which form opened it.
            ShowForm(frmFilter, 1, Me)
            If frmFilter.strQuery <> "Cancel" Then
                mFilter = frmFilter.strQuery
                QueryConsignee("  " & mFilter, 1)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        On Error GoTo ErrExit_Renamed
        Me.Close()
        Exit Sub
ErrExit_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

    ''' <summary>
    ''' Same deletion path as the Delete key: DeleteRow for each selected row, then a reload with
    ''' the saved filter.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        Dim i, lngRow As Integer
        Dim strSQL, strMsg As String
        Dim sb As New System.Text.StringBuilder
        Dim row As DataGridViewRow

        lngRow = dgdConsignee.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If lngRow > 0 Then
            For i = 0 To lngRow - 1
                DeleteRow(dgdConsignee.SelectedRows(i).Index)
            Next
        End If
        QueryConsignee(" " & mFilter, 1, 0)
    End Sub

    ''' <summary>
    ''' Enters Edit mode for the current row and copies its values into the edit panel.
    ''' </summary>
    Private Sub ChangeDetailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeDetailToolStripMenuItem.Click
        On Error GoTo ErrUpdate_Renamed
        Dim lngRow As Integer
        Dim blnApp, blnEdit As Boolean
        If dgdConsignee.Rows.Count = 0 Then Exit Sub
        lngRow = dgdConsignee.CurrentRow.Index
        If lngRow < 0 Then Exit Sub
        blnApp = dgdConsignee.Item("Approve", lngRow).Value
        blnEdit = dgdConsignee.Item("Editable", lngRow).Value
        ' Editing needs Normal mode, an unapproved and Editable row, the Edit right, and a row not
        ' painted white by DeleteRow; otherwise the access message is shown.
        If (mStatus = "Normal") And Not blnApp And blnEdit And (UserRightForm.UserRight("frmListConsignee", "Edit")) And (dgdConsignee.Rows(lngRow).DefaultCellStyle.ForeColor <> Color.White) Then
            ' This fixed height is overwritten by the ReFormat call below once the panel is
            ' visible.
            dgdConsignee.Height = 306
            dgdConsignee.Enabled = False
            fraUpdate.Visible = True
            ReFormat()
            SetMenu(False)
            mConsigneeId = dgdConsignee.Item("Consignee_id", lngRow).Value.ToString
            mStatus = "Edit"
            reText(mStatus)
            RefreshData(lngRow)
        Else
            DisplayMessage(True, IIf(gLang = "E", IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "Bạn cần được cấp quyền."), "", 48)
        End If
        Exit Sub
ErrUpdate_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub
    Private Sub TxtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtName.TextChanged

    End Sub

    Private Sub txtName1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName1.TextChanged

    End Sub

    Private Sub txtName2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName2.TextChanged

    End Sub

    Private Sub txtName3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName3.TextChanged

    End Sub

    ''' <summary>
    ''' Spreads cleaned remarks text over the name lines. Double spaces are collapsed once and line
    ''' breaks become spaces; the name lines are cleared, then filled in order while the text is at
    ''' least 100 characters long.
    ''' </summary>
    Private Sub cmdFilter_Click(sender As System.Object, e As System.EventArgs) Handles cmdFilter.Click
        Try
            ' Replace works in one pass, so three spaces become two, not one.
            txtRemarks.Text = txtRemarks.Text.Trim().Replace("  ", " ")
            txtRemarks.Text = txtRemarks.Text.Trim().Replace(vbLf, " ")
            txtRemarks.Text = txtRemarks.Text.Trim().Replace(vbCr, " ")

            TxtName.Text = ""
            txtName1.Text = ""
            txtName2.Text = ""
            txtName3.Text = ""
            txtName4.Text = ""

            Dim PhuThem As String
            Dim temp As String = txtRemarks.Text
            ' Text under 100 characters goes into TxtName as a whole, and remarks are cleared. A
            ' 60-character remark ends up entirely in TxtName.
            If temp.Length < 100 Then
                TxtName.Text = temp
                txtRemarks.Text = ""
                Exit Sub
            End If
            ' Each following block repeats the length test on temp and fills the next name line in
            ' the same way.
            TxtName.Text = SplitLenght35(temp)

            If temp.Length < 100 Then
                txtName1.Text = temp
                txtRemarks.Text = ""
                Exit Sub
            End If
            txtName1.Text = SplitLenght35(temp)

            If temp.Length < 100 Then
                txtName2.Text = temp
                txtRemarks.Text = ""
                Exit Sub
            End If
            txtName2.Text = SplitLenght35(temp)

            If temp.Length < 100 Then
                txtName3.Text = temp
                txtRemarks.Text = ""
                Exit Sub
            End If
            txtName3.Text = SplitLenght35(temp)

            If temp.Length < 100 Then
                txtName4.Text = temp
                txtRemarks.Text = ""
                Exit Sub
            End If
            txtName4.Text = SplitLenght35(temp)

            ' Reached only when text remains after txtName4 is filled.
            If temp = "" Then
                Exit Sub
            End If

            PhuThem = temp
            If temp <> "" Then
                ' When txtName4 is 97 characters or longer, the characters past the first 97 go
                ' into PhuThem before txtName4 is cut to 97 characters and marked with "**".
                If txtName4.Text.Length >= 97 Then
                    ' The count taken is 2 - (100 - length): 1 character for a 99-character line,
                    ' 2 for 100, and none for 98.
                    PhuThem = Strings.Right(txtName4.Text, 2 - (100 - txtName4.Text.Length))
                    txtName4.Text = Strings.Left(txtName4.Text, 97) & "**"
                Else
                    txtName4.Text = Strings.Left(txtName4.Text, 97) & "**"
                    PhuThem = ""
                End If
                ' The remaining text, prefixed with "**" and any characters cut from txtName4,
                ' goes back into txtRemarks.
                PhuThem = "**" & PhuThem & temp
            End If
            txtRemarks.Text = PhuThem
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Sub

    ''' <summary>
    ''' Filters the list to rows where any of Consignee_1 to Consignee_5 contains the typed text.
    ''' Single quotes are doubled so they stay inside the LIKE pattern.
    ''' </summary>
    Private Sub cmdOkFilter_Click(sender As System.Object, e As System.EventArgs) Handles cmdOkFilter.Click
        Dim strText As String = txtTextFilter.Text.Trim().Replace("'", "''")
        QueryConsignee(" and (consignee_1 like '%" & strText & "%' or  consignee_2 like '%" _
                         & strText & "%' or consignee_3 like '%" & strText & "%' or consignee_4 like '%" _
                         & strText & "%' or consignee_5 like '%" & strText & "%')", 1, 0)
        grpFilter.Visible = False
    End Sub

    Private Sub cmdCancelFilter_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancelFilter.Click
        grpFilter.Visible = False
    End Sub

    ''' <summary>
    ''' Shows the quick-filter group above the other controls; its OK and Cancel buttons hide it
    ''' again.
    ''' </summary>
    Private Sub FilterToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FilterToolStripMenuItem.Click
        grpFilter.Visible = True
        grpFilter.BringToFront()
    End Sub

    Private Sub txtName4_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtName4.TextChanged

    End Sub
End Class

' Windows Forms screen that lists Notify records in dgdNotify and lets the user add, edit,
' approve, soft-delete, search, filter and export them. The grid is filled by QueryNotify, which
' runs the SQL built by MakeQueryNotify through a SqlDataAdapter on strconnDG. Single-record
' writes (save, approve toggle, delete flag and the code counter) go through ADODB recordsets on
' strconn. The shared mode string mStatus ("Normal", "Add", "Edit") decides which actions may
' start and how queries are ordered, and mNotifyId carries the record under edit into cmdOK_Click.
' Text boxes, the filter and the display-menu checks are restored from objUserSetting on load and
' written back on close.
Partial Public Class frmListNotify
    ''' <summary>
    ''' Recordset shared by ApproveNotify and DeleteRow. Each one opens and closes it within a
    ''' single call, and their error paths close it with CloseRecordset so the next Open does not
    ''' find it already open.
    ''' </summary>
    Dim rsNotifyList As New ADODB.Recordset
    ''' <summary>
    ''' Mode flag. Only "Normal", "Add" and "Edit" are compared. It gates the New and Change detail
    ''' menus, makes MakeQueryNotify sort newest first in Add mode, and lets QueryNotify reselect a
    ''' row only in Edit mode.
    ''' </summary>
    Dim mStatus As String
    ''' <summary>
    ''' Extra SQL criteria text returned by frmFilter. It is appended verbatim after the WHERE
    ''' clause on reloads and is kept between sessions through objUserSetting.
    ''' </summary>
    Dim mFilter As String
    ''' <summary>
    ''' Set True after a successful save or soft delete. It is public so code holding the form can
    ''' tell whether the list changed.
    ''' </summary>
    Public blnUpdated As Boolean
    ''' <summary>
    ''' Id of the record being saved. While adding it holds the reserved Id, so the lookup in
    ''' cmdOK_Click finds no row and inserts a new one.
    ''' </summary>
    Public mNotifyId As String

    ''' <summary>
    ''' Table last loaded by QueryNotify. The grid is bound to this same table object, so
    ''' ApproveNotify can read the current row position from the BindingContext of oTable.
    ''' </summary>
    Public oTable As DataTable
    ''' <summary>
    ''' QueryNotify fills a local DataSet of the same name, so the grid is not bound to this
    ''' instance.
    ''' </summary>
    Public ds As New DataSet

    ''' <summary>
    ''' ATTN is aliased as PersonInCharge so the grid shows it under that column name. Callers add
    ''' the FROM, WHERE and ORDER BY parts after this column list.
    ''' </summary>
    Private Const strNotifySelect As String = "SELECT Notify_Id, Notify_Code, Notify_1 , Notify_2 , Notify_3 , Notify_4 , Notify_5 , Notify_6 , Tax, Email, Website, Remarks, ATTN as PersonInCharge, Approve, Continued, Editable, UserId, Updatetime "
    Private Const strNotifyOrder1 As String = " ORDER BY Notify_Code  Desc "
    ''' <summary>
    ''' Newest-updated first. MakeQueryNotify appends this only while mStatus is "Add".
    ''' </summary>
    Private Const strNotifyOrder2 As String = " ORDER BY UpdateTime Desc "
#Region "Check data"
    ''' <summary>
    ''' Validates the edit frame before cmdOK_Click writes anything. All messages are collected into
    ''' one string and shown once. The result is False only when TxtName is empty. If an error
    ''' occurs, its description is shown and the current MyReturn is returned, which is True unless
    ''' a check had already failed.
    ''' </summary>
    Private Function CheckData() As Boolean
        On Error GoTo Err_Renamed
        Dim MyReturn As Boolean
        Dim Msg, tmp As String
        MyReturn = True
        Msg = ""
        If mStatus = "Add" Then
            tmp = "{00000000-0000-0000-0000-000000000000}"
        End If
        '****************************************************************************
        'check name has entered
        '*****************************************************************************
        If Len(TxtName.Text) = 0 Then
            ' Only the raw length is checked, so a name made only of spaces passes here even
            ' though cmdOK_Click trims it before storing.
            MyReturn = False
            Msg = Msg & "The Name is invalid. Please check again."
        End If
        '********************************************************************
        'Display Error
        '********************************************************************
        If Msg <> "" Then
            DisplayMessage(True, Msg, "", 48)
        End If
        ' False makes cmdOK_Click exit with the edit frame still open, so the user can correct the
        ' entry.
        CheckData = MyReturn
        Exit Function
Err_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
        CheckData = MyReturn
    End Function
#End Region
#Region "    cmdCancel_Click"
    ''' <summary>
    ''' Leaves Add or Edit mode without saving. The frame is hidden before ReFormat because ReFormat
    ''' sizes the grid from fraUpdate.Visible. The grid and the menu are enabled again because
    ''' Change detail and New disabled them. FormClosed and a failed CodeNotify also call this.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        On Error GoTo Err_Renamed
        fraUpdate.Visible = False
        ReFormat()
        SetMenu(True)
        mStatus = "Normal"
        reText(mStatus)
        dgdNotify.Enabled = True
        Exit Sub
Err_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub
#End Region
#Region "    cmdFind_Click"
    Private Sub cmdFind_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFind.Click
        On Error GoTo Err_Renamed
        Dim Criteria As String
        Criteria = MakeFilter(txtNotify.Text, " ")
        ' Searches only when there is search text and cboFind resolves to a column id. FindCombo
        ' gets the trimmed text, that id and the grid.
        If txtNotify.Text <> "" And FindValueID(cboFind, cboFind.Text.Trim) <> "" Then FindCombo(txtNotify.Text.Trim, FindValueID(cboFind, cboFind.Text.Trim), dgdNotify)
        Exit Sub
Err_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub
#End Region
#Region "  CmdOk code"
    ''' <summary>
    ''' Saves the edit frame. CheckData must pass first. The Notify row is then opened by mNotifyId,
    ''' or a new one is created, and the fields are written. Next the grid is reloaded, and only
    ''' after that is the form reset to Normal. On any error the recordset is closed and a message
    ''' is shown, while the frame and mStatus are left as they were.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        On Error GoTo Err_Renamed
        Dim tmpNotify_Id, Msg As String
        Dim strSQL As String
        Dim rsADD As ADODB.Recordset
        Dim i As Integer
        rsADD = New ADODB.Recordset
        i = 0
        If mStatus = "Edit" Then
            ' Remembers the grid row so QueryNotify can reselect it after the reload. This works
            ' only because mStatus is still "Edit" when QueryNotify runs.
            i = Me.dgdNotify.CurrentRow.Index
        End If
        If CheckData() = True Then
            If mStatus = "Add" Or mStatus = "Edit" Then
                strSQL = "SELECT * "
                strSQL &= "FROM Notify "
                ' The second condition means the reserved counter row is never opened here. In Add
                ' mode mNotifyId is that reserved Id, so the query returns no row and EOF leads to
                ' AddNew.
                strSQL &= "WHERE Notify_Id = '" & mNotifyId & "' AND Notify_Id <> '{00000000-0000-0000-0000-000000000000}' "
                rsADD.Open(strSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                With rsADD
                    If rsADD.EOF Then
                        .AddNew()
                        ' A fresh Id from uniqueidentifier.NewId is given only to rows created by
                        ' AddNew.
                        .Fields("Notify_Id").Value = uniqueidentifier.NewId
                    End If
                    tmpNotify_Id = .Fields("Notify_Id").Value
                    ' The code is written only on insert. An edited record keeps its stored
                    ' Notify_Code even if txtCode was changed.
                    If mStatus = "Edit" Then
                    Else
                        .Fields("Notify_Code").Value = txtCode.Text.Trim
                    End If
                    ' Every text value is trimmed and uppercased before storing, so " abc ltd " is
                    ' saved as "ABC LTD".
                    .Fields("Notify_1").Value = UCase(Trim(TxtName.Text))
                    .Fields("Notify_2").Value = UCase(Trim(txtName1.Text))
                    .Fields("Notify_3").Value = UCase(Trim(txtName2.Text))
                    .Fields("Notify_4").Value = UCase(Trim(txtName3.Text))
                    .Fields("Notify_5").Value = UCase(Trim(txtName4.Text))
                    .Fields("Notify_6").Value = UCase(Trim(txtName5.Text))
                    .Fields("ATTN").Value = UCase(Trim(txtPersonInCharge.Text))
                    .Fields("Website").Value = UCase(Trim(txtWebsite.Text))
                    .Fields("Email").Value = UCase(Trim(txtEmail.Text))
                    .Fields("Tax").Value = UCase(Trim(txtTax.Text))
                    .Fields("Remarks").Value = UCase(Trim(txtRemarks.Text))

                    .Update()
                End With
                rsADD.Close()
                dgdNotify.Enabled = True
                If mStatus = "Edit" Then
                    ' Reloads the grid filtered to the saved code, with single quotes doubled so
                    ' they cannot end the SQL literal. The i passed here is 0 in Add mode, and
                    ' QueryNotify ignores 0.
                    QueryNotify(" and Notify_Code='" & txtCode.Text.Trim.Replace("'", "''") & "' ", 1, i)
                Else
                    QueryNotify(" and Notify_Code='" & txtCode.Text.Trim.Replace("'", "''") & "' ", 1, i)
                End If
            End If
        Else
            Exit Sub
        End If
        ' Reached after a save attempt that raised no error. The frame is hidden before ReFormat
        ' so the grid regains full height, then the menu and caption go back to Normal.
        fraUpdate.Visible = False
        ReFormat()
        SetMenu(True)
        mStatus = "Normal"
        reText(mStatus)
        blnUpdated = True
        Exit Sub
Err_Renamed:
        CloseRecordset(rsADD)
        DisplayMessage(True, "The Code :" & txtCode.Text & " have been added.", "", 48)
    End Sub
#End Region
#Region "    frmListCommodity_Load"
    ''' <summary>
    ''' Sets the starting state (Normal mode, reserved Id, no updates) and prepares the find combo
    ''' and grid style. It restores cboFind, mFilter and the edit boxes from saved settings and
    ''' applies the stored profile unless one particular profile is active. Finally it sizes the
    ''' form against the main window.
    ''' </summary>
    Private Sub frmListNotify_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo Err_Renamed
        mStatus = "Normal"
        blnUpdated = False
        mNotifyId = "{00000000-0000-0000-0000-000000000000}"
        Cursor = Cursors.WaitCursor
        fraUpdate.Visible = False
        LoadComboFind(cboFind, dgdNotify)
        SetDefaultGrid(Me.dgdNotify, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        ' "NAME" is passed as the second argument of GetCParm for the find column.
        cboFind.Text = objUserSetting.GetCParm("frmListNotify.cboFind", "NAME")
        mFilter = objUserSetting.GetCParm("frmListNotify.mFilter")
        txtCode.Text = objUserSetting.GetCParm("frmListNotify.txtCODE")
        TxtName.Text = objUserSetting.GetCParm("frmListNotify.txtName")
        txtName1.Text = objUserSetting.GetCParm("frmListNotify.txtNAME1")
        txtName2.Text = objUserSetting.GetCParm("frmListNotify.txtNAME2")
        txtName3.Text = objUserSetting.GetCParm("frmListNotify.txtNAME3")
        txtName4.Text = objUserSetting.GetCParm("frmListNotify.txtNAME4")
        txtName5.Text = objUserSetting.GetCParm("frmListNotify.txtNAME5")
        txtTax.Text = objUserSetting.GetCParm("frmListNotify.txtTAX")
        txtEmail.Text = objUserSetting.GetCParm("frmListNotify.txtEmail")
        txtWebsite.Text = objUserSetting.GetCParm("frmListNotify.txtWEBSITE")
        txtRemarks.Text = objUserSetting.GetCParm("frmListNotify.txtRemarks")
        txtPersonInCharge.Text = objUserSetting.GetCParm("frmListNotify.txtPERSONINCHARGE")
        If gOptCurProfile <> "CALTEZA_IOB" Then
            ' Load the saved profile
            objProfile.Profile(gOptCurProfile, Me.Name, "Get")
        End If
        UpdateFrame()
        ' Starts at 90% of ctrFrmMain's height and 85% of its width; for example, 1000 by 800
        ' gives 900 by 680. CShort limits each value to 32767. ReFormat below then replaces both
        ' sizes from frmMain unless the form is minimized.
        Me.Height = CShort(ctrFrmMain.Height * 0.9)
        Me.Width = CShort(ctrFrmMain.Width * 0.85)
        Cursor = Cursors.Default
        ReFormat()
        Exit Sub
Err_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub
#End Region
#Region "    Form_Resize"
    Private Sub frmListNotify_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error GoTo Err_Renamed
        Exit Sub
Err_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub
#End Region
#Region "frmListCommodity_FormClosed"
    ''' <summary>
    ''' Saves the search field, edit boxes, filter and every display-menu check on close. Then it
    ''' calls cmdCancel_Click, so an unsaved add or edit is dropped. Because the boxes are saved
    ''' first, their unsaved text comes back on the next load.
    ''' </summary>
    Private Sub frmListCommodity_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo Err_Renamed
        objUserSetting.SetCParm("frmListNotify.cboFind", cboFind.Text)
        objUserSetting.SetCParm("frmListNotify.txtNotify", txtNotify.Text)
        objUserSetting.SetCParm("frmListNotify.txtCODE", txtCode.Text)
        objUserSetting.SetCParm("frmListNotify.txtNAME", TxtName.Text)
        objUserSetting.SetCParm("frmListNotify.txtNAME1", txtName1.Text)
        objUserSetting.SetCParm("frmListNotify.txtNAME2", txtName2.Text)
        objUserSetting.SetCParm("frmListNotify.txtNAME3", txtName3.Text)
        objUserSetting.SetCParm("frmListNotify.txtNAME4", txtName4.Text)
        objUserSetting.SetCParm("frmListNotify.txtNAME5", txtName5.Text)
        objUserSetting.SetCParm("frmListNotify.mFilter", mFilter)
        objUserSetting.SetCParm("frmListNotify.txtTAX", txtTax.Text)
        objUserSetting.SetCParm("frmListNotify.txtEMAIL", txtEmail.Text)
        objUserSetting.SetCParm("frmListNotify.txtWEBSITE", txtWebsite.Text)
        objUserSetting.SetCParm("frmListNotify.txtREMARKS", txtRemarks.Text)
        objUserSetting.SetCParm("frmListNotify.txtPERSONINCHARGE", txtPersonInCharge.Text)
        objUserSetting.SetBParm("frmListNotify.smnuDisplayName", smnuDisplayName.Checked)
        objUserSetting.SetBParm("frmListNotify.smnuDisplayCode", smnuDisplayCode.Checked)
        objUserSetting.SetBParm("frmListNotify.smnuDisplayNumOfTransaction", smnuDisplayNumOfTransaction.Checked)
        objUserSetting.SetBParm("frmListNotify.smnuDisplayEmail", smnuDisplayEmail.Checked)
        objUserSetting.SetBParm("frmListNotify.smnuDisplayWebsite", smnuDisplayWebsite.Checked)
        objUserSetting.SetBParm("frmListNotify.smnuDisplayApprove", smnuDisplayApprove.Checked)
        objUserSetting.SetBParm("frmListNotify.smnuDisplayRemarks", smnuDisplayRemarks.Checked)
        objUserSetting.SetBParm("frmListNotify.smnuDisplayTax", smnuDisplayTax.Checked)
        objUserSetting.SetBParm("frmListNotify.smnuDisplayPersonInCharge", smnuDisplayPersonInCharge.Checked)
        objUserSetting.SetBParm("frmListNotify.smnuDisplayUserId", smnuDisplayUserId.Checked)
        objUserSetting.SetBParm("frmListNotify.smnuDisplayUpdateTime", smnuDisplayUpdateTime.Checked)
        cmdCancel_Click(eventSender, eventArgs)
        Exit Sub
Err_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub
#End Region
#Region "    QueryNotify"
    ''' <summary>
    ''' Builds the list query from the column list plus a per-row transaction count. Only rows with
    ''' Continued = 1 and the reserved row are selected, and any criteria are appended afterwards.
    ''' In Add mode newest-updated rows come first; otherwise no ORDER BY is added. If an error
    ''' occurs, the SQL built so far is returned.
    ''' </summary>
    Private Function MakeQueryNotify(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo Err_Renamed
        Dim strSQL As String
        strSQL = strNotifySelect
        ' Counts the BillOfLading rows that point at each Notify. DeleteRow uses the same count to
        ' refuse deleting a record that is still in use.
        strSQL &= ", (SELECT count(*) FROM BillOfLading  WHERE Notify.Notify_Id = BillOfLading.Notify_Id) AS NumOfTransaction "
        strSQL &= " FROM Notify "
        strSQL &= "WHERE (Notify_Id = '{00000000-0000-0000-0000-000000000000}') "
        strSQL &= "OR ("
        strSQL &= "Continued = 1 "
        strSQL &= ") "
        ' Criteria are appended raw, so callers start them with " and ". Since AND binds tighter
        ' than OR, " and Notify_Code='N0000042'" gives (reserved row) OR (Continued = 1 AND code
        ' matches). The reserved row is therefore always listed, and rows flagged Continued = 0
        ' never are.
        strSQL &= argCriteria

        If mStatus = "Add" Then
            Return strSQL & strNotifyOrder2
        Else
            Return strSQL
        End If
Err_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
        Return strSQL
    End Function

#End Region
#Region "    CodeNotify"
    ''' <summary>
    ''' Allocates the next Notify code. It reads the counter from Notify_Code of the reserved row,
    ''' adds 1, writes the number back, and shows it in txtCode with an "N" prefix and zero padding.
    ''' The counter is advanced as soon as New is chosen, so cancelling that add skips the number.
    ''' </summary>
    Public Function CodeNotify() As Integer
        Dim i, tmp As Integer
        Dim strSQL, tmpsave As String
        Dim tmpNotifyCode As New System.Data.DataTable
        Dim sSQl As String
        Dim RsNotify As New ADODB.Recordset
        Try
            tmpsave = "N"
            ' If the reserved row is missing or its code is not numeric, the inner Catch shows the
            ' error, cancels Add mode and returns before anything is written.
            Try
                sSQl = "Select Notify_CODE From Notify Where Notify_ID='{00000000-0000-0000-0000-000000000000}'"
                tmpNotifyCode = ReadTable(sSQl)
                tmp = CInt(CDbl(tmpNotifyCode.Rows(0)(0).ToString) + 1)
                ' The loop runs from the digit count up to 6, adding 7 minus the digit count
                ' zeros. For example, stored 41 becomes 42, which has 2 digits, so 5 zeros are
                ' added and the result is "N0000042".
                For i = tmp.ToString.Length To 6
                    tmpsave = tmpsave & "0"
                Next i
                tmpsave = tmpsave & tmp
            Catch ex As Exception
                DisplayMessage(True, Err.Description, "", 48)
                If mStatus = "Add" Then cmdCancel_Click(Me, EventArgs.Empty)
                Exit Function
            End Try
            strSQL = "select* from Notify Where Notify_ID='{00000000-0000-0000-0000-000000000000}'"
            RsNotify.Open(strSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' The counter row stores the plain number (42), not the padded text.
            RsNotify.Fields("Notify_Code").Value = tmp
            RsNotify.Update()
            RsNotify.Close()
            txtCode.Text = tmpsave
        Catch ex As Exception
            CloseRecordset(RsNotify)
            DisplayMessage(True, ex.Message, "", 48)
            If mStatus = "Add" Then cmdCancel_Click(Me, EventArgs.Empty)
        End Try
    End Function
#End Region
#Region "    mnuAdd"
    Public Sub smnuAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub
#End Region
#Region "ApproveNotify"
    ''' <summary>
    ''' Flips the Approve flag of the grid's current record in the database. It is refused, with a
    ''' message, unless the row is marked Editable and the user holds the Approve right. The value
    ''' is read from the stored record rather than the grid, so the toggle starts from the saved
    ''' value. The grid shows the change only after the caller reloads it.
    ''' </summary>
    Public Sub ApproveNotify()
        On Error GoTo Err_Renamed
        Dim strSQL As String
        Dim Status As Boolean
        Dim index As Integer = Me.BindingContext.Item(oTable).Position
        If Not dgdNotify.Item("Editable", index).Value Or Not UserRightForm.UserRight("frmListNotify", "Approve") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
            Exit Sub
        End If
        strSQL = "Select * from Notify where Notify_Id= " & "'" & dgdNotify.Item("Notify_id", index).Value.ToString & "'"
        rsNotifyList.Open(strSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' ADO's Update with a field name and value sets the field and saves the record in one
        ' call.
        Status = Not rsNotifyList.Fields("Approve").Value
        rsNotifyList.Update("Approve", Status)
        rsNotifyList.Close()
        Exit Sub
Err_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
        CloseRecordset(rsNotifyList)
    End Sub
#End Region
#Region "    DeleteRow"
    ''' <summary>
    ''' Soft-deletes one grid row by setting continued to 0 in the database, so MakeQueryNotify
    ''' stops listing it. The checks run in this order: transactions, owner, approved, editable,
    ''' Delete right, and finally a confirmation. The first check that fails shows its message and
    ''' stops.
    ''' </summary>
    Public Sub DeleteRow(ByVal index As Integer)
        On Error GoTo Err_Renamed
        Dim IsEmpty As Boolean
        Dim rs As New ADODB.Recordset
        Dim strSQL, tmpMes As String
        Dim isAdmin As Boolean
        strSQL = "Select count(*) cnt from BillOfLading WHERE Notify_Id = '" & dgdNotify.Item("Notify_id", index).Value.ToString & "'  "
        rs.Open(strSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' True when no BillOfLading row references this Notify; for example, a count of 3 gives
        ' False and a refusal further on.
        IsEmpty = (rs.Fields("cnt").Value = 0)
        rs.Close()

        strSQL = "Select * from Notify WHERE Notify_Id = '" & dgdNotify.Item("Notify_id", index).Value.ToString & "' And UserId='DBO' "
        rs.Open(strSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' isAdmin is True when no row matches, meaning the record's UserId is not 'DBO'. Records
        ' whose UserId is 'DBO' are refused below.
        isAdmin = rs.EOF
        rs.Close()

        If Not isAdmin Then
            DisplayMessage(True, "Sorry, The Notify can not be removed.", "", 48)
            Exit Sub
        End If
        If Not IsEmpty Then
            DisplayMessage(True, "The Notify can not be removed. There are transactions that relate to this customer.", "", 48)
            Exit Sub
        End If
        ' Approved rows cannot be deleted.
        If Not IsNothing(dgdNotify.Item("Approve", index)) Then
            If dgdNotify.Item("Approve", index).Value Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
                Exit Sub
            End If
        End If
        If Not IsNothing(dgdNotify.Item("Editable", index)) Then
            If Not dgdNotify.Item("Editable", index).Value Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
                Exit Sub
            End If
        End If
        If Not UserRightForm.UserRight("frmListNotify", "Delete") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
            Exit Sub
        End If


        tmpMes = "Delete the Notify: " & dgdNotify.Item("Notify1", index).Value.ToString
        If ConfirmMessage(True, tmpMes) = vbOK Then
            strSQL = "Select * from Notify where Notify_Id= " & "'" & dgdNotify.Item("Notify_id", index).Value.ToString & "'"
            rsNotifyList.Open(strSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' Only the flag changes, and the row stays in the table. The painted white text marks
            ' the row until the next reload, and Change detail refuses any row whose text is
            ' white.
            rsNotifyList.Fields("continued").Value = 0
            rsNotifyList.Update()
            rsNotifyList.Requery()
            Me.dgdNotify.Rows(index).DefaultCellStyle.ForeColor = Color.White
            Me.dgdNotify.Rows(index).DefaultCellStyle.SelectionForeColor = Color.Blue
            rsNotifyList.Close()
            ' Set only after the user confirms, so a cancelled prompt leaves blnUpdated unchanged.
            blnUpdated = True
        End If
        Exit Sub
Err_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
        CloseRecordset(rsNotifyList)
    End Sub
#End Region

    Public Sub smnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub
#Region "mnuDisplayName"
    Public Sub smnuDisplayName_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuDisplayName.Click
        smnuDisplayName.Checked = Not smnuDisplayName.Checked
        UpdateFrame()
    End Sub
#End Region
#Region "smnuDisplayApprove_Click"
    Public Sub smnuDisplayApprove_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuDisplayApprove.Click
        smnuDisplayApprove.Checked = Not smnuDisplayApprove.Checked
        UpdateFrame()
    End Sub
#End Region
#Region "smnuDisplayWebsite_Click"
    Public Sub smnuDisplayWebsite_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuDisplayWebsite.Click
        smnuDisplayWebsite.Checked = Not smnuDisplayWebsite.Checked
        UpdateFrame()
    End Sub
#End Region
#Region "smnuDisplayEmail_Click"
    Public Sub smnuDisplayEmail_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuDisplayEmail.Click
        smnuDisplayEmail.Checked = Not smnuDisplayEmail.Checked
        UpdateFrame()
    End Sub
#End Region
#Region "mnuDisplayreMarks"
    Public Sub smnuDisplayreMarks_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuDisplayRemarks.Click
        smnuDisplayRemarks.Checked = Not smnuDisplayRemarks.Checked
        UpdateFrame()
    End Sub
#End Region
#Region "mnuUpdateTime"
    Public Sub smnuDisplayUpdateTime_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuDisplayUpdateTime.Click
        smnuDisplayUpdateTime.Checked = Not smnuDisplayUpdateTime.Checked
        UpdateFrame()
    End Sub
#End Region
#Region "smnuDisplayUserId_Click"
    Public Sub smnuDisplayUserId_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuDisplayUserId.Click
        smnuDisplayUserId.Checked = Not smnuDisplayUserId.Checked
        UpdateFrame()
    End Sub
#End Region
#Region "mnuEdit_Click"
    Public Sub smnuEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuEdit.Click

    End Sub
#End Region
#Region "reText"
    ''' <summary>
    ''' The parameter has the same name as the field and is used instead of it. Any status other
    ''' than the three compared leaves the caption unchanged.
    ''' </summary>
    Public Sub reText(ByVal mStatus As String)
        If mStatus = "Normal" Then
            Me.Text = "Notify "
            Exit Sub
        End If
        If mStatus = "Edit" Then
            Me.Text = "Notify -> Edit."
            Exit Sub
        End If
        If mStatus = "Add" Then
            Me.Text = "Notify -> Add."
            Exit Sub
        End If
    End Sub
#End Region
#Region "mnuExit_Click"
    Public Sub smnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub
#End Region
#Region "    SetMenu"

    ''' <summary>
    ''' Reloads the grid from MakeQueryNotify using its own SqlConnection on strconnDG. It binds the
    ''' filled table to the grid and to oTable, then updates the row-count tooltip. In Edit mode it
    ''' reselects the row at location, and it renumbers the rows. Errors restore the cursor, close
    ''' the connection and show a message.
    ''' </summary>
    Private Sub QueryNotify(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)

        On Error GoTo Err_Renamed
        Dim strSQL As String
        Dim thisConnection As _
      New System.Data.SqlClient.SqlConnection(strconnDG)

        Dim ds As New DataSet
        Dim odaDataAdapter As System.Data.SqlClient.SqlDataAdapter
        Dim odcDataCommand As System.Data.SqlClient.SqlCommand

        If IsNothing(argCriteria) Then
            strSQL = MakeQueryNotify()
        Else
            strSQL = MakeQueryNotify(argCriteria, index)
        End If

        odcDataCommand = New System.Data.SqlClient.SqlCommand(strSQL, thisConnection)
        odaDataAdapter = New System.Data.SqlClient.SqlDataAdapter(odcDataCommand)
        Cursor = Cursors.WaitCursor
        thisConnection.Open()
        odaDataAdapter.Fill(ds, "NotifyList")
        thisConnection.Close()


        oTable = ds.Tables(0)
        ' This is the same table object as oTable, which keeps ApproveNotify's BindingContext
        ' position in step with the grid's current row.
        dgdNotify.DataSource = ds.Tables("NotifyList")

        If Not dgdNotify.Enabled Then
            dgdNotify.Enabled = True
        End If
        Cursor = Cursors.Default

        If oTable.Rows.Count > 0 Then
            dgdNotify.Columns.Item("Notify_Code").ToolTipText = "Hiện có:" & CStr(dgdNotify.RowCount) & " Notifys."
        End If
        If dgdNotify.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), "", 48)
        End If
        ' Reselects only in Edit mode and only when location is from 1 to the row count minus 1.
        ' For example, with 10 rows, 4 selects the fifth row, while 0 or 10 selects nothing.
        ' Cells(1) becomes the current cell.
        If location > 0 And location < dgdNotify.Rows.Count And dgdNotify.Rows.Count > 0 And mStatus = "Edit" Then
            dgdNotify.Rows(location).Selected = True
            dgdNotify.CurrentCell = dgdNotify.Rows(location).Cells(1)
        End If
        ' Row numbers are inserted again after every bind, and also after each header click in
        ' dgdNotify_ColumnHeaderMouseClick, since sorting reorders the rows.
        InsertAutoNumberToGrid(dgdNotify)
        Exit Sub
Err_Renamed:
        Cursor = Cursors.Default
        If thisConnection IsNot Nothing Then thisConnection.Close()
        DisplayMessage(True, Err.Description, "", 48)
    End Sub


    ''' <summary>
    ''' Enables or disables the whole menu strip. It is turned off while the edit frame or an export
    ''' is active, so no other menu action can start.
    ''' </summary>
    Private Sub SetMenu(ByRef argVisible As Boolean)
        On Error GoTo Err_Renamed
        MenuStrip.Enabled = argVisible
        Exit Sub
Err_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub
#End Region
#Region "    UpdateFrame"
    Private Sub UpdateFrame()
        On Error GoTo Err_Renamed
        Exit Sub
Err_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub
#End Region
#Region "    ReFormat"
    ''' <summary>
    ''' Lays the form out under the main window's menu and toolbar, filling its width. The grid
    ''' height depends on the width and on whether fraUpdate is visible, so callers set Visible
    ''' first. For example, with Height 700, Width 800 and the frame hidden, the grid gets 700 - 60
    ''' - 40 = 600. With a visible 200-high frame it gets 700 - 60 - 235 = 405. A minimized form is
    ''' left as it is.
    ''' </summary>
    Private Sub ReFormat()
        On Error GoTo Err_Renamed
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub
        Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18
        Me.Left = 0
        Me.Height = CInt(frmMain.Height - 10 - Me.Top)
        Me.Width = CInt(frmMain.Width - 8)
        Me.dgdNotify.Width = CInt((Me.Width - 20))
        If Me.Width > 610 Then
            Me.dgdNotify.Height = CInt(Me.Height - 60 - IIf(Me.fraUpdate.Visible, fraUpdate.Height + 35, 40))
        Else
            Me.dgdNotify.Height = CInt(Me.Height - 110 - IIf(fraUpdate.Visible, fraUpdate.Height + 5, 40))
        End If
        Me.fraUpdate.Width = CInt((Me.Width - 30))
        ' The edit frame sits directly below the grid, so the grid height computed above decides
        ' where it appears.
        Me.fraUpdate.Top = Me.dgdNotify.Height + Me.dgdNotify.Top

        Me.txtNotify.Width = CInt((Me.Width - 300))
        Me.txtRemarks.Width = CInt((fraUpdate.Width - txtRemarks.Left - 10))

        Me.cmdCancel.Left = CInt((fraUpdate.Width - cmdCancel.Width - 10))
        Me.cmdOK.Left = CInt((cmdCancel.Left - cmdOK.Width - 10))

        ' cmdFind is placed using the first txtNotify width (Width - 300), before that width is
        ' reset to Width - 297 below.
        Me.cmdFind.Left = txtNotify.Left + txtNotify.Width + 10

        Me.txtNotify.Width = Me.Width - 297
        Exit Sub
Err_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub
#End Region
#Region "    dgdNotify_CellContentClick"
    ''' <summary>
    ''' A click on the Approve cell of the current row toggles approval and reloads the grid with
    ''' the saved filter. Clicks on row headers (column -1) and clicks on an empty grid do nothing.
    ''' Because QueryNotify reselects rows only in Edit mode, the selection is not kept after this
    ''' reload.
    ''' </summary>
    Private Sub dgdNotify_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdNotify.CellContentClick
        On Error GoTo Err_Renamed
        If Me.dgdNotify.RowCount = 0 Then Exit Sub
        Dim i, j As Integer
        Dim cacheTagName As String
        Dim blnIsCurrentCell As Boolean
        Dim index As Integer = Me.dgdNotify.CurrentRow.Index

        i = e.ColumnIndex
        j = e.RowIndex
        If i < 0 Then Exit Sub
        cacheTagName = Me.dgdNotify.Columns(i).Name
        blnIsCurrentCell = (Me.dgdNotify.CurrentCellAddress.Y = index)
        If cacheTagName = "Approve" And blnIsCurrentCell Then
            ApproveNotify()
            QueryNotify(mFilter, 1, index)
        End If
        Exit Sub
Err_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

    Private Sub dgdNotify_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdNotify.CellContentDoubleClick


    End Sub
#End Region
#Region "dgdNotify_ColumnHeaderMouseClick"
    Private Sub dgdNotify_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdNotify.ColumnHeaderMouseClick
        On Error GoTo Err_Renamed
        InsertAutoNumberToGrid(dgdNotify)
        Exit Sub
Err_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub
#End Region
    ''' <summary>
    ''' Pressing Delete runs DeleteRow for each selected row, then reloads the grid with no
    ''' criteria, which drops mFilter. The menu delete, by contrast, reapplies mFilter. The indexes
    ''' stay valid within the loop because DeleteRow only restyles rows and does not remove them.
    ''' </summary>
    Private Sub dgdCommodity_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgdNotify.KeyDown
        Dim rowcount As Integer
        rowcount = dgdNotify.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If e.KeyCode = Keys.Delete Then
            If rowcount > 0 Then
                Dim i As Integer
                Dim selectedRowInfo As New System.Text.StringBuilder
                Dim myCount As Integer
                myCount = 0
                For i = 0 To rowcount - 1
                    Call DeleteRow(dgdNotify.SelectedRows.Item(i).Index)
                Next
            End If
            QueryNotify()
        End If
    End Sub
    Private Sub dgdCommodity_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgdNotify.MouseUp
    End Sub
    ''' <summary>
    ''' If the typed text is not an exact item, the combo falls back to its first item and shows
    ''' that item's Value. Setting Text raises this handler again.
    ''' </summary>
    Private Sub cboFind_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFind.TextChanged
        If cboFind.FindStringExact(cboFind.Text) = -1 Then
            cboFind.SelectedIndex = 0
            cboFind.Text = CType(cboFind.SelectedItem, PDSAListItemString).Value
        End If
    End Sub

    Private Sub smnuDisplayCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayCode.Click
        smnuDisplayCode.Checked = Not smnuDisplayCode.Checked
        UpdateFrame()
    End Sub

#Region "RefreshData"
    ''' <summary>
    ''' Copies one grid row into the edit boxes for Change detail. The Id is not copied here; the
    ''' caller sets mNotifyId. An error stops the copying at the failing column, and the boxes
    ''' already filled keep their new values.
    ''' </summary>
    Private Sub RefreshData(ByVal index As Integer)
        On Error GoTo Err_Renamed
        txtCode.Text = dgdNotify.Item("Notify_Code", index).Value.ToString
        TxtName.Text = dgdNotify.Item("Notify1", index).Value.ToString
        txtName1.Text = dgdNotify.Item("Notify2", index).Value.ToString
        txtName2.Text = dgdNotify.Item("Notify3", index).Value.ToString
        txtName3.Text = dgdNotify.Item("Notify4", index).Value.ToString
        txtName4.Text = dgdNotify.Item("Notify5", index).Value.ToString
        txtName5.Text = dgdNotify.Item("Notify6", index).Value.ToString
        txtPersonInCharge.Text = dgdNotify.Item("PERSONINCHARGE", index).Value.ToString
        txtTax.Text = dgdNotify.Item("Tax", index).Value.ToString
        txtWebsite.Text = dgdNotify.Item("Website", index).Value.ToString
        txtEmail.Text = dgdNotify.Item("Email", index).Value.ToString
        txtRemarks.Text = dgdNotify.Item("Remarks", index).Value.ToString

        Exit Sub
Err_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub
#End Region

    Private Sub smnuDisplayNumOfTransaction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayNumOfTransaction.Click
        smnuDisplayNumOfTransaction.Checked = Not smnuDisplayNumOfTransaction.Checked
        UpdateFrame()
    End Sub

    Private Sub frmListNotify_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move

    End Sub

    Private Sub smnuDisplayTax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayTax.Click
        smnuDisplayTax.Checked = Not smnuDisplayTax.Checked
        UpdateFrame()
    End Sub

    Private Sub smnuDisplayPersonInCharge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayPersonInCharge.Click
        smnuDisplayPersonInCharge.Checked = Not smnuDisplayPersonInCharge.Checked
        UpdateFrame()
    End Sub

    Private Sub smnuSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuSearch.Click

    End Sub

    ''' <summary>
    ''' The menu is disabled during the export and enabled again on both the normal and the error
    ''' path.
    ''' </summary>
    Private Sub smnuExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExportExcel.Click
        Try
            If dgdNotify.RowCount > 0 Then
                SetMenu(False)
                ExportXls.ExportExecel(dgdNotify, Me)
                SetMenu(True)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
            SetMenu(True)
        End Try
    End Sub

    ''' <summary>
    ''' Hands the chosen Notify_Id back through gSearchID and calls SearchCombo. Closing the form
    ''' then runs the FormClosed save and cancel.
    ''' </summary>
    Private Sub smnuSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuSelect.Click
        If Me.dgdNotify.SelectedRows.Count > 0 Then
            Dim index As Integer
            index = Me.dgdNotify.CurrentRow.Index
            gSearchID = Me.dgdNotify.Item("Notify_Id", index).Value.ToString
            SearchCombo()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Enter in the search box runs the same code as the Find button.
    ''' </summary>
    Private Sub txtNotify_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNotify.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                cmdFind.PerformClick()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Enters Add mode only from Normal and only with the Add right. The frame is made visible
    ''' before ReFormat so the grid shrinks. mNotifyId is set to the reserved Id so cmdOK_Click
    ''' inserts a row. CodeNotify runs last and can cancel back to Normal if it fails. The other
    ''' edit boxes are not cleared, so earlier text is saved unless the user changes it.
    ''' </summary>
    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        On Error GoTo Err_Renamed
        If mStatus = "Normal" And UserRightForm.UserRight("frmListNotify", "Add") Then
            fraUpdate.Visible = True
            ReFormat()
            SetMenu(False)
            mNotifyId = "{00000000-0000-0000-0000-000000000000}"
            mStatus = "Add"
            reText(mStatus)
            CodeNotify()
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
        End If
        Exit Sub
Err_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Try
            gNameForm = Me.Name
            ' Shows frmFilter modally. Its strQuery is "Cancel" when the user cancels; otherwise
            ' it holds criteria that are kept in mFilter and applied at once.
            Microsoft.VisualBasic.Compatibility.VB6.ShowForm(frmFilter, 1, Me)
            If frmFilter.strQuery <> "Cancel" Then
                mFilter = frmFilter.strQuery
                QueryNotify("  " & mFilter)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        On Error GoTo Err_Renamed
        ' Closing runs frmListCommodity_FormClosed, which saves the settings and cancels any open
        ' edit.
        Me.Close()
        Exit Sub
Err_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

    ''' <summary>
    ''' Soft-deletes every selected row through DeleteRow, then reloads the grid with the saved
    ''' mFilter so the flagged rows drop out.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        Dim rowcount As Integer
        rowcount = dgdNotify.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If rowcount > 0 Then
            Dim i As Integer
            Dim selectedRowInfo As New System.Text.StringBuilder
            Dim myCount As Integer
            myCount = 0
            For i = 0 To rowcount - 1
                Call DeleteRow(dgdNotify.SelectedRows.Item(i).Index)
            Next
        End If
        QueryNotify(" " & mFilter)
    End Sub

    ''' <summary>
    ''' Opens the edit frame for the current row. This requires Normal mode, a row that is not
    ''' approved and is Editable, the Edit right, and a row not painted white by DeleteRow. The
    ''' flags are read through CBool of their text, so an empty cell raises an error that is
    ''' reported instead of opening the frame. The grid is disabled while editing so the current row
    ''' cannot change before cmdOK_Click reads it.
    ''' </summary>
    Private Sub ChangeDetailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeDetailToolStripMenuItem.Click
        On Error GoTo Err_Renamed
        If Me.dgdNotify.RowCount = 0 Then Exit Sub
        Dim Approve, ActiveEditable As Boolean
        Dim index As Integer = Me.dgdNotify.CurrentRow.Index
        If index < 0 Then Exit Sub
        Approve = CBool(dgdNotify.Item("Approve", index).Value.ToString)
        ActiveEditable = CBool(dgdNotify.Item("Editable", index).Value.ToString)
        If mStatus = "Normal" And Not Approve And ActiveEditable And UserRightForm.UserRight("frmListNotify", "Edit") And dgdNotify.Rows(index).DefaultCellStyle.ForeColor <> Color.White Then
            Me.dgdNotify.Height = 306
            dgdNotify.Enabled = False
            fraUpdate.Visible = True
            ReFormat()
            SetMenu(False)
            mNotifyId = dgdNotify.Item("Notify_Id", index).Value.ToString
            mStatus = "Edit"
            reText(mStatus)
            RefreshData(index)
        Else
            DisplayMessage(True, IIf(gLang = "E", IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "Bạn cần được cấp quyền."), "", 48)
        End If
        Exit Sub
Err_Renamed:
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
    ''' Spreads long text typed in txtRemarks over TxtName and txtName1 to txtName4. First it
    ''' replaces double spaces with one pass and turns line breaks into spaces. Text under 100
    ''' characters goes entirely into the next box. Otherwise SplitLenght35 supplies that box and
    ''' the remaining tmpRemarks is checked again. Whatever is still left after txtName4 goes back
    ''' to txtRemarks, marked with "***".
    ''' </summary>
    Private Sub cmdFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFilter.Click
        Try
            Dim tmpRemarks, tmpstr As String
            txtRemarks.Text = txtRemarks.Text.Trim.Replace("  ", " ")
            txtRemarks.Text = txtRemarks.Text.Trim.Replace(ControlChars.Lf, " ")
            txtRemarks.Text = txtRemarks.Text.Trim.Replace(ControlChars.Cr, " ")
            TxtName.Text = ""
            txtName1.Text = ""
            txtName2.Text = ""
            txtName3.Text = ""
            txtName4.Text = ""
            tmpRemarks = txtRemarks.Text
            If tmpRemarks.Length < 100 Then
                TxtName.Text = tmpRemarks
                txtRemarks.Text = ""
                Exit Sub
            End If
            TxtName.Text = SplitLenght35(tmpRemarks)
            If tmpRemarks.Length < 100 Then
                txtName1.Text = tmpRemarks
                txtRemarks.Text = ""
                Exit Sub
            End If
            txtName1.Text = SplitLenght35(tmpRemarks)
            If tmpRemarks.Length < 100 Then
                txtName2.Text = tmpRemarks
                txtRemarks.Text = ""
                Exit Sub
            End If
            txtName2.Text = SplitLenght35(tmpRemarks)
            If tmpRemarks.Length < 100 Then
                txtName3.Text = tmpRemarks
                txtRemarks.Text = ""
                Exit Sub
            End If
            txtName3.Text = SplitLenght35(tmpRemarks)
            If tmpRemarks.Length < 100 Then
                txtName4.Text = tmpRemarks
                txtRemarks.Text = ""
                Exit Sub
            End If
            txtName4.Text = SplitLenght35(tmpRemarks)
            ' Nothing is left over after the last split, so no "***" markers are added.
            If tmpRemarks = "" Then Exit Sub

            tmpstr = tmpRemarks
            If tmpRemarks <> "" Then
                ' Left(97) removes the last length minus 97 characters, and Right(3 - (100 -
                ' length)) returns exactly those characters. For example, a 99-character txtName4
                ' moves its last 2 characters to the front of the remark text. Shorter text moves
                ' nothing and just gets "***" appended.
                If txtName4.Text.Length >= 97 Then
                    tmpstr = Microsoft.VisualBasic.Right(txtName4.Text, 3 - (100 - txtName4.Text.Length))
                    txtName4.Text = Microsoft.VisualBasic.Left(txtName4.Text, 97) + "***"
                Else
                    txtName4.Text = Microsoft.VisualBasic.Left(txtName4.Text, 97) + "***"
                    tmpstr = ""
                End If
                tmpstr = "***" & tmpstr & tmpRemarks
            End If
            txtRemarks.Text = tmpstr
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Sub

    Private Sub cmdOkFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOkFilter.Click
        ' Contains-search across Notify_1 to Notify_5 (Notify_6 is not searched), with quotes
        ' doubled so "O'NEIL" becomes 'O''NEIL'. The criteria are not stored in mFilter, so later
        ' reloads that use mFilter do not keep this search.
        QueryNotify(" and (notify_1 like '%" & txtTextFilter.Text.Trim.Replace("'", "''") & "%' or  notify_2 like '%" & txtTextFilter.Text.Trim.Replace("'", "''") & "%' or notify_3 like '%" & txtTextFilter.Text.Trim.Replace("'", "''") & "%' or notify_4 like '%" & txtTextFilter.Text.Trim.Replace("'", "''") & "%' or notify_5 like '%" & txtTextFilter.Text.Trim.Replace("'", "''") & "%')")
        grpFilter.Visible = False
    End Sub

    Private Sub cmdCancelFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelFilter.Click
        grpFilter.Visible = False
    End Sub

    Private Sub FilterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterToolStripMenuItem.Click
        ' BringToFront keeps the filter panel above the grid and the edit frame.
        grpFilter.Visible = True
        grpFilter.BringToFront()
    End Sub

    Private Sub txtName4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName4.TextChanged

    End Sub
End Class

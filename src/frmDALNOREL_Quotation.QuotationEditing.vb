' Runs the quotation list-and-edit screen: a grid (dgdNhanvien) of quotation rows with Continued =
' 1, and a hidden edit panel (tabUpdate) that opens for adding or editing. The shared fields
' mStatus, mID and mCode carry the mode and the row being edited from the menu handlers to
' cmdOK_Click, which validates through CheckData, writes through an ADODB recordset and reloads
' the grid through QueryNhanvien. Deleting sets continued to 0 rather than removing the record, so
' the grid filter in MakeQueryNhanvien hides it. Approving toggles the Approve flag, and edit and
' delete are both refused for approved or non-editable rows.
Imports ADODB
Imports System.Data.SqlClient
Partial Public Class frmDALNOREL_Quotation
    Inherits DevComponents.DotNetBar.Office2007Form

	''' <summary>
	''' Builds one message from the failed checks and returns True only when that message stays
	''' empty; any exception drops through to the final False.
	''' </summary>
	Private Function CheckData() As Boolean

        Dim mMess As String
        Try
            mMess = ""
            ' Because of the ElseIf, the uniqueness check runs only when the number is not blank,
            ' so at most one message is shown.
            If Trim(txtNo.Text) = "" Then
                mMess = mMess & "Số không được rỗng."
            ElseIf (Not ProcessConnect.CheckUnique("DALNOREL_Quotation", "No", txtNo.Text) And ((mStatus = "Add") Or (mStatus = "Edit" And Not mCode = txtNo.Text.Trim))) Then
                mMess = mMess & "Số đã có, xin kiểm tra lại."
            End If

            If Not mMess = "" Then
                General.DisplayMessage(True, mMess, "", MessageBoxIcon.Exclamation)
                CheckData = False
                Exit Function
            End If
            CheckData = True
            Exit Function
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
        ' Reached only after the Catch block, so a failed check counts as invalid data.
        CheckData = False

    End Function
	''' <summary>
	''' Shared by Cancel, Exit and FormClosed: hides the panel, resets both status flags to Normal
	''' and re-enables the grid, discarding unsaved input.
	''' </summary>
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click, cmdExit.Click
        On Error GoTo ErrorHandler
        tabUpdate.Visible = False
        ReFormat()
        SetMenu(True)
        mStatus = "Normal"
        mStatusCharge = "Normal"
        reText(mStatus)
        dgdNhanvien.Enabled = True
        Exit Sub
ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MessageBoxIcon.Exclamation)
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        On Error GoTo ErrorHandler
        Dim rsLoc As New Recordset
        Dim strTmp As String
        Dim lplace As Integer = 0
        ' A save happens only in Add or Edit mode; in Normal mode the handler ends without
        ' writing.
        If CheckData() And (mStatus = "Add" Or mStatus = "Edit") Then
            strTmp = "SELECT * "
            strTmp = strTmp + "FROM DALNOREL_Quotation "
            ' In Add mode mID holds the same placeholder GUID that this filter excludes, so the
            ' recordset is empty and a new row is added; in Edit mode the existing row is
            ' returned.
            strTmp = strTmp + "WHERE ID = '" + Replace(mID, "'", "''") + "' AND ID <> '{00000000-0000-0000-0000-000000000000}' "
            rsLoc.Open(strTmp, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
            With rsLoc
                If rsLoc.EOF Then
                    .AddNew()
                    ' A fresh ID is generated only for new rows, and existing rows keep theirs.
                    .Fields("ID").Value = uniqueidentifier.NewId()
                End If
                ' The number is written on every save, so an edited number is stored.
                .Fields("no").Value = Trim(txtNo.Text)
                ' nId is read after any AddNew, so it holds the new or existing ID.
                Dim nId As String = .Fields("Id").Value
                .Fields("date").Value = Trim(txtDate.Text)
                ' The value FindValueID returns for the chosen customer text is wrapped in braces
                ' before it is stored.
                .Fields("khachhangid").Value = "{" + FindValueID(cboCus, cboCus.Text) + "}"
                .Fields("origin").Value = Trim(txtOrigin.Text)
                .Fields("destination").Value = Trim(txtDestination.Text)
                .Fields("Carrier").Value = Trim(txtCarrier.Text)
                .Fields("Validity").Value = Trim(txtValidity.Text)
                .Fields("transportMOde").Value = Trim(txtTransportMode.Text)
                .Fields("Commodity").Value = Trim(txtCommodity.Text)
                .Fields("schedule_Transit").Value = Trim(txtScheduleTransit.Text)
                .Fields("payment").Value = Trim(txtPayment.Text)
                ' A single Update commits both inserted and edited rows.
                .Update()
            End With
            rsLoc.Close()
            dgdNhanvien.Enabled = True
            ' Edit reloads with index 1 and Add with 15. lplace stays 0, and QueryNhanvien only
            ' reselects when location is above 0, so no row is reselected.
            If mStatus = "Edit" Then
                QueryNhanvien("", 1, lplace)
            Else
                QueryNhanvien("", 15, lplace)
            End If
            tabUpdate.Visible = False
            ReFormat()
            SetMenu(True)
            mStatus = "Normal"
            reText(mStatus)
            blnUpdated = True
        End If
        Exit Sub
ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MessageBoxIcon.Exclamation)
        ' On failure the recordset is closed but the panel stays open with the user's input.
        CloseRecordset(rsLoc)
    End Sub

    Private Sub frmListOffice_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrorHandler

        ' Starts in Normal mode with the placeholder ID, matching the state smnuAdd_Click and
        ' cmdOK_Click expect.
        mStatus = "Normal" : mStatusCharge = "Normal" : blnUpdated = False
        mID = "{00000000-0000-0000-0000-000000000000}"
        Me.Cursor = Cursors.WaitCursor
        tabUpdate.Visible = False
        ' Reads the saved filter from user settings under the frmListOffice.mFilter key.
        mFilter = objUserSetting.GetCParm("frmListOffice.mFilter")
        QueryNhanvien()

        SetDefaultGrid(dgdNhanvien, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        ' Panel layout and branch data load after the first grid fill and styling.
        UpdateFrame()
        ReFormat()
        QueryBranch()
        Me.BackColor = gMaunen
        tabUpdate.BackColor = gMauFra
        SetDefaultGrid(dgdNhanvien, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        Me.Cursor = Cursors.Default
        Exit Sub
ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MessageBoxIcon.Exclamation)
    End Sub
    
    ''' <summary>
    ''' Does nothing but trap errors.
    ''' </summary>
    Private Sub frmListOffice_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error GoTo ErrorHandler
        Exit Sub
ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MessageBoxIcon.Exclamation)
    End Sub
	
	''' <summary>
	''' Closing the form runs the cancel path, so the mode returns to Normal.
	''' </summary>
	Private Sub frmListCommodity_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo ErrorHandler

        cmdCancel_Click(eventSender, eventArgs)

		Exit Sub
ErrorHandler: 
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MessageBoxIcon.Exclamation)
        Exit Sub
    End Sub
    ''' <summary>
    ''' argCriteria is appended verbatim after the closing parenthesis, so it must bring its own
    ''' AND; index does not change the SQL. strOfficeOrder2 always comes last. On error the result
    ''' is Nothing.
    ''' </summary>
    Private Function MakeQueryNhanvien(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String


        On Error GoTo ErrorHandler
        Dim Strsql As String
        Strsql = " select dalnorel_quotation.id,company,khachhangid,No,[date],origin,destination,carrier,validity,transportmode,dalnorel_quotation.commodity,schedule_transit,payment, dalnorel_quotation.continued,dalnorel_quotation.editable,dalnorel_quotation.approve,dalnorel_quotation.userUpdate,dalnorel_quotation.DateUpdate "
        Strsql = Strsql & " FROM dalnorel_quotation left join customer on dalnorel_quotation.khachhangid=customer.customer_id "
        Strsql = Strsql & "WHERE "
        Strsql = Strsql & " ("
        Strsql = Strsql & " dalnorel_quotation.Continued = 1 "
        Strsql = Strsql & ") "

        If Not IsNothing(argCriteria) And Not argCriteria = "" Then Strsql = Strsql & argCriteria
        MakeQueryNhanvien = Strsql & strOfficeOrder2
        Exit Function
ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MessageBoxIcon.Exclamation)
        Exit Function
    End Function
	Sub smnuAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuAdd.Click
        On Error GoTo ErrorHandler
        Dim index As Integer
        ' Fails with the access message both when the user lacks the right and when the form is
        ' not in Normal mode.
        If mStatus = "Normal" And UserRight("mnumarketingsale", "Add") Then
            tabUpdate.Visible = True
            ReFormat()
            SetMenu(False)
            ' The placeholder mID makes cmdOK_Click insert, and the empty mCode means any existing
            ' number counts as a duplicate.
            mID = "{00000000-0000-0000-0000-000000000000}" : mCode = "" : mStatus = "Add"
            reText(mStatus)
            Empty()
            tabUpdate.SelectedTabIndex = 0
        Else
            DisplayMessage(True, "Sorry, the proccess requires an access rigth to carry out.", "", MessageBoxIcon.Exclamation)
        End If
        Exit Sub
ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MessageBoxIcon.Exclamation)
        Exit Sub
    End Sub
	''' <summary>
	''' Toggles the Approve flag of the current grid row, then reloads the grid at that row.
	''' </summary>
	Public Sub ApproveOffice()
        On Error GoTo ErrorHandler

        If dgdNhanvien.RowCount = 0 Then
            Exit Sub
        End If
        Dim blnCheck As Boolean, strTemp As String, index As Integer
        index = dgdNhanvien.CurrentRow.Index
        ' A non-editable row is refused as if it were an access problem, and the grid is reloaded
        ' to show the current state.
        If Not (dgdNhanvien.Item("Editable", index).Value) Or Not UserRight("frmchicilonnhanvien", "Approve") Then
            DisplayMessage(True, "Sorry, the proccess requires an access rigth to carry out.", "", MessageBoxIcon.Exclamation)
            QueryNhanvien("", 1, index)
            Exit Sub
        End If

        strTemp = "Select * from dalnorel_Quotation where Id= '" & Replace(dgdNhanvien.Item("ID", index).Value.ToString, "'", "''") & "' and continued=1 "
        rsOfficeList.Open(strTemp, CALTEZAEnv.CALTEZAConn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
        ' Flips the stored value, so an approved row becomes unapproved and the reverse.
        blnCheck = Not rsOfficeList.Fields("Approve").Value
        rsOfficeList.Update("Approve", blnCheck)
        rsOfficeList.Close()
        QueryNhanvien("", 1, index)
        Exit Sub
ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MessageBoxIcon.Exclamation)
        CloseRecordset(rsOfficeList)
    End Sub
	''' <summary>
	''' Soft-deletes one quotation. It stops, in this order, when detail items exist, the row is
	''' approved, the row is non-editable, the user lacks the Delete right, or the user does not
	''' confirm.
	''' </summary>
	Public Sub DeleteRow(ByVal index As Integer)
        On Error GoTo ErrorHandler

        Dim rsLoc As New Recordset
        Dim strTmp As String

        strTmp = "Select * from DALNOREL_QuotationDetails WHERE QuotationID = '" & Replace(dgdNhanvien.Item("id", index).Value.ToString, "'", "''") & "' "
        rsLoc.Open(strTmp, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)

        ' Only whether any detail row exists matters, so the recordset is closed before any
        ' message.
        Dim isEOF As Boolean = rsLoc.EOF
        rsLoc.Close()

        If (isEOF = False) Then
            DisplayMessage(True, "Báo giá này không thể xóa. Cần phải xóa chi tiết Item trước.", "", MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim Confirm As String
        If Not IsNothing(dgdNhanvien.Item("Approve", index)) Then
            If dgdNhanvien.Item("Approve", index).Value Then
                DisplayMessage(True, "Xin lỗi, dữ liệu này đã được Duyệt.", "", MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If
        If Not IsNothing(dgdNhanvien.Item("Editable", index)) Then
            If Not dgdNhanvien.Item("Editable", index).Value Then
                DisplayMessage(True, "Xin lỗi, dữ liêu này đã bị khóa phần EDIT.", "", MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If
        If Not UserRight("mnumarketingsale", "Delete") Then
            DisplayMessage(True, "Xin lỗi, bạn cần được phân quyền để thực hiện chức năng này.", "", MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Confirm = "Bạn thật sự muốn xóa  : " & dgdNhanvien.Item("company", index).Value.ToString
        ' Any answer other than Ok leaves the record untouched.
        If ConfirmMessage(True, Confirm) <> MsgBoxResult.Ok Then Exit Sub
        strTmp = "Select * from dalnorel_Quotation where Id= '" & Replace(dgdNhanvien.Item("ID", index).Value.ToString, "'", "''") & "'"
        rsOfficeList.Open(strTmp, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
        ' Sets continued to 0, which removes the row from MakeQueryNhanvien's Continued = 1 filter
        ' while keeping the record.
        rsOfficeList.Fields("continued").Value = 0
        rsOfficeList.Update()
        rsOfficeList.Requery()
        rsOfficeList.Close()
        blnUpdated = True
        Exit Sub
ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MessageBoxIcon.Exclamation)
        CloseRecordset(rsOfficeList)
    End Sub
    Sub smnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuDelete.Click

        ' Stops early when nothing is selected. Otherwise each selected row is passed to DeleteRow
        ' by its grid index, and DeleteRow shows its own refusal messages.
        Dim nSelect As Integer = dgdNhanvien.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If nSelect = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Dim nDelete As Integer
        nDelete = dgdNhanvien.Rows.GetRowCount(DataGridViewElementStates.Selected)
        Dim nsuccess As Integer = 0
        If nDelete > 0 Then
            Dim strSuccessID As New Text.StringBuilder
            For i As Integer = 0 To nDelete - 1
                DeleteRow(dgdNhanvien.SelectedRows(i).Index)
                nsuccess = 1
            Next
        End If

        ' The grid is reloaded once after all deletions instead of after each row.
        QueryNhanvien("", 1)
    End Sub
	
	Sub smnuEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuEdit.Click
        On Error GoTo ErrorHandler

        Dim nSelect As Integer = dgdNhanvien.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If nSelect = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        '//check null
        If dgdNhanvien.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), "", MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim index As Integer, Approve As Boolean, Editable As Boolean
        ' Editing acts on the current row, not the whole selection.
        index = dgdNhanvien.CurrentRow.Index
        If index >= 0 Then
            Approve = dgdNhanvien.Item("Approve", index).Value
            Editable = dgdNhanvien.Item("Editable", index).Value
            ' Editing needs Normal mode, an unapproved and editable row, and the Edit right;
            ' otherwise a single access message covers every case.
            If mStatus = "Normal" And Not Approve And Editable And UserRight("mnumarketingsale", "Edit") Then
                dgdNhanvien.Height = 430
                dgdNhanvien.Enabled = False
                tabUpdate.Visible = True
                ReFormat()
                SetMenu(False)
                ' mCode keeps the original number for CheckData's uniqueness rule, and mID tells
                ' cmdOK_Click which row to update.
                mCode = dgdNhanvien.Item("No", index).Value
                mID = dgdNhanvien.Item("ID", index).Value.ToString
                mStatus = "Edit"
                reText(mStatus)
                RefreshData(index)
                QueryGridcharge(0)
            Else
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "You must assign access."), "", MessageBoxIcon.Exclamation)
            End If
        End If
        Exit Sub
ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MessageBoxIcon.Exclamation)
    End Sub
	''' <summary>
	''' Sets the caption from the given mode; any other value leaves the caption unchanged.
	''' </summary>
	Public Sub reText(ByVal mStatus As String)
        If mStatus = "Normal" Then
            Me.Text = "Quotation "
        ElseIf mStatus = "Edit" Then
            Me.Text = "Quotation -> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "Quotation -> Add."
        End If
    End Sub
	Sub smnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuExit.Click
        On Error GoTo ErrorHandler
        Me.Close()
        Exit Sub
ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MessageBoxIcon.Exclamation)
    End Sub
    ''' <summary>
    ''' Builds the SQL through MakeQueryNhanvien, fills a DataSet table named Office, keeps it in
    ''' oTable and binds it to the grid. A Nothing criteria string falls back to the default query.
    ''' </summary>
    Private Sub QueryNhanvien(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler
        Dim conn As New SqlConnection(strconnDG)
        Dim objCommand As SqlCommand
        Dim objAdapter As SqlDataAdapter
        Dim objDataSet As New DataSet
        Dim strTmp As String
        If IsNothing(argCriteria) Then
            strTmp = MakeQueryNhanvien("", 1)
        Else
            strTmp = MakeQueryNhanvien(argCriteria, index)
        End If

        objCommand = New SqlCommand(strTmp, conn)
        objAdapter = New SqlDataAdapter(objCommand)
        Me.Cursor = Cursors.WaitCursor
        conn.Open()
        objAdapter.Fill(objDataSet, "Office")
        conn.Close()
        oTable = objDataSet.Tables(0)
        dgdNhanvien.DataSource = objDataSet.Tables("Office")
        If dgdNhanvien.Enabled = False Then dgdNhanvien.Enabled = True
        ' Reselects only when location is above 0 and inside the row count. For example, location
        ' 3 with 10 rows selects the fourth row and focuses its second cell, while location 0
        ' never reselects.
        If location > 0 And location < dgdNhanvien.Rows.Count And dgdNhanvien.Rows.Count > 0 Then
            dgdNhanvien.Rows(location).Selected = True
            dgdNhanvien.CurrentCell = dgdNhanvien.Rows(location).Cells(1)
        End If
        Me.Cursor = Cursors.Default
        ' An empty result still binds and then shows the no-data message.
        If dgdNhanvien.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), "", MessageBoxIcon.Exclamation)
        End If
        InsertAutoNumberToGrid(dgdNhanvien)

        Exit Sub
ErrorHandler:
        ' On failure the connection is closed and the cursor restored, so the form is not left
        ' waiting.
        If conn IsNot Nothing Then conn.Close()
        Me.Cursor = Cursors.Default
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MessageBoxIcon.Exclamation)
    End Sub
End Class

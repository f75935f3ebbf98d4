Option Strict Off
Option Explicit On
' Quyền theo bộ phận (Tools > Permission > Department): the rows of UserRightDepartment, the department
' a user works in and until when; General.CreateObjects takes the one with the latest ValidityEnd.
' Add, edit, delete (Discontinued = 1), as frmUserRightForm does for form rights.
Public Class frmUserRightDepartment
    ''' <summary>"Normal", "Add" or "Edit": what cmdOK does with the update frame.</summary>
    Private mStatus As String
    ''' <summary>UserRightDepartmentId of the row being edited.</summary>
    Private mId As String
    Public oTable As DataTable
    Private Const strSelect As String = "SELECT UserRightDepartment.UserRightDepartmentId, UserRightDepartment.Usr, UserList.Name as UserName, UserRightDepartment.Department, ValidityStart, ValidityEnd FROM UserRightDepartment LEFT JOIN UserList ON UserRightDepartment.Usr = UserList.Usr WHERE UserRightDepartment.Discontinued = 0 ORDER BY UserRightDepartment.Usr, ValidityEnd DESC "

    Private Sub frmUserRightDepartment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrHandler
        mStatus = "Normal"
        fraUpdate.Visible = False
        dgdList.AutoGenerateColumns = False
        SetDefaultGrid(dgdList, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        LoadComboFind(cboFind, dgdList)
        cboFind.SelectedIndex = 0
        loadDataToObject(cboUser, "SELECT Usr, Usr + ' - ' + ISNULL(Name, '') AS UsrName FROM UserList ORDER BY Usr", "Usr", "UsrName")
        loadDataToObject(cboDepartment, "SELECT Code, Name FROM Department ORDER BY Name", "Code", "Name")
        QueryList()
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub QueryList(Optional ByVal location As Integer = 0)
        On Error GoTo ErrHandler
        oTable = ReadTable(strSelect)
        dgdList.DataSource = oTable
        If location > 0 And location < dgdList.RowCount Then dgdList.CurrentCell = dgdList.Rows(location).Cells("Usr")
        InsertAutoNumberToGrid(dgdList)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub SetMenu(ByVal argVisible As Boolean)
        MenuStrip.Enabled = argVisible
        dgdList.Enabled = argVisible
        fraUpdate.Visible = Not argVisible
    End Sub

    Private Function Allowed(ByVal operation As String) As Boolean
        Allowed = gIsCALTEZAAdmin Or UserRight("frmUserRightDepartment", operation)
        If Not Allowed Then DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
    End Function

    Private Sub cmdFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFind.Click
        On Error GoTo ErrHandler
        If txtFind.Text.Trim <> "" And FindValueID(cboFind, cboFind.Text.Trim) <> "" Then
            FindCombo(txtFind.Text.Trim, FindValueID(cboFind, cboFind.Text.Trim), dgdList)
        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub txtFind_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFind.KeyDown
        If e.KeyCode = Keys.Enter Then cmdFind.PerformClick()
    End Sub

    Private Sub smnuAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuAdd.Click
        If mStatus <> "Normal" OrElse Not Allowed("Add") Then Exit Sub
        mId = ""
        cboUser.Text = ""
        cboDepartment.Text = ""
        dtpValidityStart.Value = Today
        dtpValidityEnd.Value = Today.AddYears(1)
        mStatus = "Add"
        SetMenu(False)
    End Sub

    Private Sub smnuEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuEdit.Click
        If dgdList.CurrentRow Is Nothing Then Exit Sub
        If mStatus <> "Normal" OrElse Not Allowed("Edit") Then Exit Sub
        Dim index As Integer = dgdList.CurrentRow.Index
        mId = dgdList("UserRightDepartmentId", index).Value.ToString
        cboUser.Text = FindIDValue(cboUser, dgdList("Usr", index).Value.ToString)
        cboDepartment.Text = FindIDValue(cboDepartment, dgdList("Department", index).Value.ToString)
        If IsDate(dgdList("ValidityStart", index).Value) Then dtpValidityStart.Value = dgdList("ValidityStart", index).Value
        If IsDate(dgdList("ValidityEnd", index).Value) Then dtpValidityEnd.Value = dgdList("ValidityEnd", index).Value
        mStatus = "Edit"
        SetMenu(False)
    End Sub

    Private Sub smnuDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDelete.Click
        On Error GoTo ErrHandler
        If dgdList.CurrentRow Is Nothing Then Exit Sub
        If Not Allowed("Delete") Then Exit Sub
        Dim index As Integer = dgdList.CurrentRow.Index
        If ConfirmMessage(True, IIf(gLang = "E", "Delete the right: ", "Bạn muốn hủy: ") & dgdList("Usr", index).Value.ToString & " - " & dgdList("Department", index).Value.ToString) <> vbOK Then Exit Sub
        ExecParams("UPDATE UserRightDepartment SET Discontinued = 1 WHERE UserRightDepartmentId = @p0", dgdList("UserRightDepartmentId", index).Value.ToString)
        QueryList(index)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error GoTo ErrHandler
        Dim location As Integer = 0
        Dim usr As String = FindValueID(cboUser, cboUser.Text)
        Dim department As String = FindValueID(cboDepartment, cboDepartment.Text)
        If usr = "" Or department = "" Then
            DisplayMessage(True, IIf(gLang = "E", "The user or the department is invalid. ", "Người sử dụng hoặc bộ phận bất hợp lệ. "), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If mStatus = "Add" Then
            ExecParams("INSERT INTO UserRightDepartment (UserRightDepartmentId, Usr, Department, ValidityStart, ValidityEnd, Discontinued) VALUES (@p0, @p1, @p2, @p3, @p4, 0)", _
                       NewId(), usr, department, dtpValidityStart.Value.Date, dtpValidityEnd.Value.Date)
        ElseIf mStatus = "Edit" Then
            location = dgdList.CurrentRow.Index
            ExecParams("UPDATE UserRightDepartment SET Usr = @p1, Department = @p2, ValidityStart = @p3, ValidityEnd = @p4 WHERE UserRightDepartmentId = @p0", _
                       mId, usr, department, dtpValidityStart.Value.Date, dtpValidityEnd.Value.Date)
        End If
        mStatus = "Normal"
        SetMenu(True)
        QueryList(location)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        mStatus = "Normal"
        SetMenu(True)
    End Sub

    Private Sub smnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExit.Click
        Close()
    End Sub

    Private Sub dgdList_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdList.ColumnHeaderMouseClick
        InsertAutoNumberToGrid(dgdList)
    End Sub
End Class

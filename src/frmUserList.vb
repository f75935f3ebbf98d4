Option Strict Off
Option Explicit On
' Danh sách người sử dụng (Tools > User List): the rows of UserList, whose Usr is the login name that
' the rights (UserRightForm, UserRightDepartment) name; find, add, edit (Discontinued withdraws a user).
Public Class frmUserList
    ''' <summary>"Normal", "Add" or "Edit": what cmdOK does with the update frame.</summary>
    Private mStatus As String
    Public oTable As DataTable
    Private Const strSelect As String = "SELECT Usr, Name, Department, Email, MOBILE, manager1, Discontinued FROM UserList ORDER BY Usr "

    Private Sub frmUserList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrHandler
        mStatus = "Normal"
        fraUpdate.Visible = False
        dgdList.AutoGenerateColumns = False
        SetDefaultGrid(dgdList, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        LoadComboFind(cboFind, dgdList)
        cboFind.SelectedIndex = 0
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
        If mStatus = "Normal" And (gIsCALTEZAAdmin Or UserRight("frmUserList", "Add")) Then
            txtUsr.Text = "" : txtName.Text = "" : cboDepartment.Text = "" : txtEmail.Text = ""
            txtMobile.Text = "" : txtManager.Text = "" : chkDiscontinued.Checked = False
            txtUsr.ReadOnly = False
            mStatus = "Add"
            SetMenu(False)
            txtUsr.Focus()
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub smnuEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuEdit.Click
        If dgdList.CurrentRow Is Nothing Then Exit Sub
        If mStatus = "Normal" And (gIsCALTEZAAdmin Or UserRight("frmUserList", "Edit")) Then
            Dim index As Integer = dgdList.CurrentRow.Index
            txtUsr.Text = dgdList("Usr", index).Value.ToString
            txtName.Text = dgdList("Name", index).Value.ToString
            cboDepartment.Text = FindIDValue(cboDepartment, dgdList("Department", index).Value.ToString)
            If cboDepartment.Text = "" Then cboDepartment.Text = dgdList("Department", index).Value.ToString
            txtEmail.Text = dgdList("Email", index).Value.ToString
            txtMobile.Text = dgdList("MOBILE", index).Value.ToString
            txtManager.Text = dgdList("manager1", index).Value.ToString
            chkDiscontinued.Checked = Not IsDBNull(dgdList("Discontinued", index).Value) AndAlso CBool(dgdList("Discontinued", index).Value)
            ' Usr is the key and the login name the rights refer to.
            txtUsr.ReadOnly = True
            mStatus = "Edit"
            SetMenu(False)
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error GoTo ErrHandler
        Dim location As Integer = 0
        ' The department code (Department.Code); a code typed that is not in the list is kept as typed.
        Dim department As String = FindValueID(cboDepartment, cboDepartment.Text)
        If department = "" Then department = cboDepartment.Text.Trim
        If txtUsr.Text.Trim = "" Then
            DisplayMessage(True, IIf(gLang = "E", "The user is invalid. ", "Người sử dụng bất hợp lệ. "), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If mStatus = "Add" Then
            If CInt(ScalarParams("SELECT COUNT(*) FROM UserList WHERE Usr = @p0", txtUsr.Text.Trim)) > 0 Then
                DisplayMessage(True, IIf(gLang = "E", "The user already exists. ", "Người sử dụng đã có. "), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ExecParams("INSERT INTO UserList (Usr, UsrID, Name, Department, Email, MOBILE, manager1, Discontinued) VALUES (@p0, @p0, @p1, @p2, @p3, @p4, @p5, @p6)", _
                       txtUsr.Text.Trim, txtName.Text.Trim, department, txtEmail.Text.Trim, txtMobile.Text.Trim, txtManager.Text.Trim, chkDiscontinued.Checked)
        ElseIf mStatus = "Edit" Then
            location = dgdList.CurrentRow.Index
            ExecParams("UPDATE UserList SET Name = @p1, Department = @p2, Email = @p3, MOBILE = @p4, manager1 = @p5, Discontinued = @p6 WHERE Usr = @p0", _
                       txtUsr.Text.Trim, txtName.Text.Trim, department, txtEmail.Text.Trim, txtMobile.Text.Trim, txtManager.Text.Trim, chkDiscontinued.Checked)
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

    Private Sub smnuExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExportExcel.Click
        Try
            If dgdList.RowCount > 0 Then ExportExecel(dgdList, Me)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub smnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExit.Click
        Close()
    End Sub

    Private Sub dgdList_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdList.ColumnHeaderMouseClick
        InsertAutoNumberToGrid(dgdList)
    End Sub
End Class

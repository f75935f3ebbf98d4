Option Strict Off
Option Explicit On
' Danh mục mã của thị thực (visa code list): the rows (key, ma, name) of one visa table; find, add, edit, delete.
' Its lists (frmlistQuoctich, frmlistCoquanphathanhthithuc, frmlistMucdichnhapcanh, frmListVisaCharges,
' frmListVisaService) differ only by the table, its key, code and name columns, their captions, the form's
' caption and its id for UserRight.
Partial Public MustInherit Class frmListVisaCode
    ''' <summary>"Normal", "Add" or "Edit": what cmdOK does with the update frame.</summary>
    Private mStatus As String
    ''' <summary>Key (column mKey) of the row being edited.</summary>
    Private mId As String
    Public oTable As DataTable
    ''' <summary>The form's id for UserRight (also its Name), the table, its key column, its code column (ma) and its name column.</summary>
    Private ReadOnly mFormId, mTable, mKey, mMa, mTen As String

    Protected Sub New(ByVal formId As String, ByVal table As String, ByVal keyColumn As String, ByVal nameColumn As String, ByVal nameCaption As String, ByVal caption As String, _
                      Optional ByVal codeColumn As String = "ma", Optional ByVal codeCaption As String = "Mã")
        InitializeComponent()
        mFormId = formId
        mTable = table
        mKey = keyColumn
        mMa = codeColumn
        mTen = nameColumn
        colId.DataPropertyName = keyColumn
        colId.Name = keyColumn
        colma.DataPropertyName = codeColumn
        colma.Name = codeColumn
        colma.HeaderText = codeCaption
        lblMa.Text = codeCaption
        colTen.DataPropertyName = nameColumn
        colTen.Name = nameColumn
        colTen.HeaderText = nameCaption
        lblTen.Text = nameCaption
        Me.Name = formId
        Me.Text = caption
    End Sub

    Private Sub frmListVisaCode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrHandler
        mStatus = "Normal"
        fraUpdate.Visible = False
        dgdList.AutoGenerateColumns = False
        SetDefaultGrid(dgdList, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        LoadComboFind(cboFind, dgdList)
        cboFind.SelectedIndex = 0
        QueryList()
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub QueryList(Optional ByVal location As Integer = 0)
        On Error GoTo ErrHandler
        oTable = ReadTable("SELECT " & mKey & ", " & mMa & ", " & mTen & " FROM " & mTable & " ORDER BY " & mMa & ", " & mTen)
        dgdList.DataSource = oTable
        If location > 0 And location < dgdList.RowCount Then dgdList.CurrentCell = dgdList.Rows(location).Cells(mMa)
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

    Private Sub cboFind_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFind.TextChanged
        If cboFind.FindStringExact(cboFind.Text) = -1 And cboFind.Items.Count > 0 Then
            cboFind.SelectedIndex = 0
            cboFind.Text = DirectCast(cboFind.SelectedItem, PDSAListItemString).Value
        End If
    End Sub

    Private Sub smnuAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuAdd.Click
        If mStatus = "Normal" And UserRight(mFormId, "Add") Then
            mId = ""
            txtMa.Text = ""
            txtTen.Text = ""
            mStatus = "Add"
            SetMenu(False)
            txtMa.Focus()
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub smnuEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuEdit.Click
        If dgdList.CurrentRow Is Nothing Then Exit Sub
        If mStatus = "Normal" And UserRight(mFormId, "Edit") Then
            Dim index As Integer = dgdList.CurrentRow.Index
            mId = dgdList(mKey, index).Value.ToString
            txtMa.Text = dgdList(mMa, index).Value.ToString
            txtTen.Text = dgdList(mTen, index).Value.ToString
            mStatus = "Edit"
            SetMenu(False)
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub smnuDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDelete.Click
        On Error GoTo ErrHandler
        If dgdList.CurrentRow Is Nothing Then Exit Sub
        If Not UserRight(mFormId, "Delete") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim index As Integer = dgdList.CurrentRow.Index
        If ConfirmMessage(True, "Delete: " & dgdList(mMa, index).Value.ToString & " - " & dgdList(mTen, index).Value.ToString) <> MsgBoxResult.Ok Then Exit Sub
        ExecParams("DELETE FROM " & mTable & " WHERE " & mKey & " = @p0", dgdList(mKey, index).Value.ToString)
        QueryList(index)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error GoTo ErrHandler
        Dim location As Integer = 0
        If txtMa.Text.Trim = "" Then
            DisplayMessage(True, IIf(gLang = "E", "The code is invalid. Please check again.", "Mã không hợp lệ."), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If mStatus = "Add" Then
            ExecParams("INSERT INTO " & mTable & " (" & mKey & ", " & mMa & ", " & mTen & ") VALUES (@p0, @p1, @p2)", NewId(), txtMa.Text.Trim, txtTen.Text.Trim)
        ElseIf mStatus = "Edit" Then
            location = dgdList.CurrentRow.Index
            ExecParams("UPDATE " & mTable & " SET " & mMa & " = @p1, " & mTen & " = @p2 WHERE " & mKey & " = @p0", mId, txtMa.Text.Trim, txtTen.Text.Trim)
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

Option Strict Off
Option Explicit On
' Danh mục phí (List › Items): the charges of table Charge (code and name) that the freight, quotation and
' invoice screens pick as items. Find by code or name, add, edit, approve, delete (Continued = 0); an approved
' or not editable charge stays as it is. The last find and the shown columns are kept in objUserSetting.
Public Class frmListCharge
    ''' <summary>"Normal", "Add" or "Edit": what cmdOK does with the update frame.</summary>
    Private mStatus As String
    Private mFilter As String
    Public mCharge_ID As String
    Public blnUpdated As Boolean
    Public oTable As DataTable

    Private Sub frmListCharge_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        mStatus = "Normal"
        fraUpdate.Visible = False
        SetDefaultGrid(dgdCharge, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        cboFind.Items.Clear()
        cboFind.Items.Add("Charge Code")
        cboFind.Items.Add("Charge")
        cboFind.Text = objUserSetting.GetCParm("frmListCharge.cboFind", "Charge")
        If cboFind.SelectedIndex < 0 Then cboFind.SelectedIndex = 1
        mFilter = objUserSetting.GetCParm("frmListCharge.mFilter")
        txtCharge.Text = objUserSetting.GetCParm("frmListCharge.txtCharge_CODE")
        smnuDisplayApprove.Checked = objUserSetting.GetBParm("frmListCharge.smnuDisplayApprove")
        smnuDisplayCharge.Checked = objUserSetting.GetBParm("frmListCharge.smnuDisplayCharge") Or objUserSetting.GetCParm("frmListCharge.smnuDisplayCharge") = ""
        smnuDisplayUserId.Checked = objUserSetting.GetBParm("frmListCharge.smnuDisplayUserId")
        smnuDisplayUpdateTime.Checked = objUserSetting.GetBParm("frmListCharge.smnuDisplayUpdateTime")
        Me.BackColor = gMaunen
        fraUpdate.BackColor = gMauFra
        cmdFind_Click(Nothing, Nothing)
    End Sub

    Private Sub frmListCharge_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error Resume Next
        objUserSetting.SetCParm("frmListCharge.cboFind", cboFind.Text)
        objUserSetting.SetCParm("frmListCharge.mFilter", mFilter)
        objUserSetting.SetCParm("frmListCharge.txtCharge_CODE", txtCharge.Text)
        objUserSetting.SetBParm("frmListCharge.smnuDisplayApprove", smnuDisplayApprove.Checked)
        objUserSetting.SetBParm("frmListCharge.smnuDisplayCharge", smnuDisplayCharge.Checked)
        objUserSetting.SetBParm("frmListCharge.smnuDisplayUserId", smnuDisplayUserId.Checked)
        objUserSetting.SetBParm("frmListCharge.smnuDisplayUpdateTime", smnuDisplayUpdateTime.Checked)
    End Sub

    ''' <summary>The charges in use whose code or name (cboFind) is like txtCharge (all when it is empty).</summary>
    Private Sub QueryCharge(Optional ByVal location As Integer = 0)
        Try
            Dim column As String = IIf(cboFind.Text = "Charge Code", "charge_code", "charge")
            oTable = ReadParams("SELECT charge_id, charge_code, charge, Approve, Editable, continued, userid, updatetime FROM charge " & _
                                "WHERE continued = 1 AND (@p0 = '' OR " & column & " LIKE @p0) ORDER BY charge_code", MakeFilter(txtCharge.Text, " "))
            dgdCharge.DataSource = oTable
            UpdateFrame()
            If location > 0 And location < dgdCharge.RowCount Then dgdCharge.CurrentCell = dgdCharge.Rows(location).Cells("charge_code")
            InsertAutoNumberToGrid(dgdCharge)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub cmdFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFind.Click
        QueryCharge()
    End Sub

    Private Sub txtCharge_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCharge.KeyDown
        If e.KeyCode = Keys.Enter Then cmdFind.PerformClick()
    End Sub

    ''' <summary>Shows the columns ticked in the Display menu.</summary>
    Private Sub UpdateFrame()
        If Not dgdCharge.Columns.Contains("charge_id") Then Exit Sub
        dgdCharge.Columns("charge_id").Visible = False
        dgdCharge.Columns("Editable").Visible = False
        dgdCharge.Columns("continued").Visible = False
        dgdCharge.Columns("charge").Visible = smnuDisplayCharge.Checked
        dgdCharge.Columns("Approve").Visible = smnuDisplayApprove.Checked
        dgdCharge.Columns("userid").Visible = smnuDisplayUserId.Checked
        dgdCharge.Columns("updatetime").Visible = smnuDisplayUpdateTime.Checked
    End Sub

    Private Sub smnuDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayCharge.Click, smnuDisplayApprove.Click, smnuDisplayUserId.Click, smnuDisplayUpdateTime.Click
        sender.Checked = Not sender.Checked
        UpdateFrame()
    End Sub

    Private Function NoRight() As Boolean
        DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
        Return False
    End Function

    ''' <summary>The current row, unless it is approved or not editable.</summary>
    Private Function EditableRow(ByVal operation As String) As Boolean
        If dgdCharge.CurrentRow Is Nothing Then Return False
        Dim r As DataGridViewRow = dgdCharge.CurrentRow
        If Not UserRight("frmListCharge", operation) Then Return NoRight()
        If operation <> "Approve" And Object.Equals(r.Cells("Approve").Value, True) Then Return NoRight()
        If Object.Equals(r.Cells("Editable").Value, False) Then Return NoRight()
        Return True
    End Function

    Private Sub SetMenu(ByVal argVisible As Boolean)
        MenuStrip.Enabled = argVisible
        dgdCharge.Enabled = argVisible
        fraUpdate.Visible = Not argVisible
        Me.Text = IIf(argVisible, "List Charge", "Charge -> " & mStatus & ".")
    End Sub

    Private Sub smnuAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuAdd.Click
        If mStatus <> "Normal" Or Not UserRight("frmListCharge", "Add") Then NoRight() : Exit Sub
        mCharge_ID = ""
        txtCharge_CODE.Text = "" : txtChargeName.Text = ""
        txtCharge_CODE.Enabled = True
        mStatus = "Add"
        SetMenu(False)
    End Sub

    ''' <summary>The name of a charge may change; its code, which the freight lines show, stays.</summary>
    Private Sub smnuEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuEdit.Click
        If mStatus <> "Normal" OrElse Not EditableRow("Edit") Then Exit Sub
        mCharge_ID = dgdCharge.CurrentRow.Cells("charge_id").Value.ToString
        txtCharge_CODE.Text = dgdCharge.CurrentRow.Cells("charge_code").Value.ToString
        txtChargeName.Text = dgdCharge.CurrentRow.Cells("charge").Value.ToString
        txtCharge_CODE.Enabled = False
        mStatus = "Edit"
        SetMenu(False)
    End Sub

    Private Sub smnuApprove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuApprove.Click
        Try
            If Not EditableRow("Approve") Then Exit Sub
            ExecParams("UPDATE charge SET Approve = CASE WHEN ISNULL(Approve, 0) = 1 THEN 0 ELSE 1 END WHERE charge_id = @p0", dgdCharge.CurrentRow.Cells("charge_id").Value.ToString)
            QueryCharge(dgdCharge.CurrentRow.Index)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub smnuDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDelete.Click
        Try
            If Not EditableRow("Delete") Then Exit Sub
            If ConfirmMessage(True, "Delete the Charge: " & dgdCharge.CurrentRow.Cells("charge_code").Value.ToString) <> 1 Then Exit Sub
            ExecParams("UPDATE charge SET continued = 0 WHERE charge_id = @p0", dgdCharge.CurrentRow.Cells("charge_id").Value.ToString)
            blnUpdated = True
            QueryCharge(dgdCharge.CurrentRow.Index)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    ''' <summary>A code must be given and not be in use already (as frmListNamePermission's CheckData).</summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            Dim code As String = Trim(txtCharge_CODE.Text)
            If code = "" Then
                DisplayMessage(True, IIf(gLang = "E", "The code not allow NULL value", "Mã Không Đựơc để Rỗng"), "", 48)
                Exit Sub
            End If
            Dim location As Integer = 0
            If mStatus = "Add" Then
                If CInt(ScalarParams("SELECT COUNT(*) FROM charge WHERE charge_code = @p0 AND continued = 1", code)) > 0 Then
                    DisplayMessage(True, IIf(gLang = "E", "This code had already in database", "Mã Này Đã Có Trong Cơ Sở Dữ Liệu"), "", 48)
                    Exit Sub
                End If
                ExecParams("INSERT INTO charge (charge_id, charge_code, charge, continued, Approve, Editable, userid, updatetime) VALUES (@p0, @p1, @p2, 1, 0, 1, @p3, GETDATE())", _
                           NewId(), code, UCase(Trim(txtChargeName.Text)), strUserId)
            Else
                location = dgdCharge.CurrentRow.Index
                ExecParams("UPDATE charge SET charge = @p1, userid = @p2, updatetime = GETDATE() WHERE charge_id = @p0", mCharge_ID, UCase(Trim(txtChargeName.Text)), strUserId)
            End If
            mStatus = "Normal"
            SetMenu(True)
            blnUpdated = True
            QueryCharge(location)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        mStatus = "Normal"
        SetMenu(True)
    End Sub

    Private Sub smnuExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExportExcel.Click
        Try
            If dgdCharge.RowCount > 0 Then ExportExecel(dgdCharge, Me)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub smnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExit.Click
        Close()
    End Sub
End Class

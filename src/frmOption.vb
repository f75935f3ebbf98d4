Option Strict Off
Option Explicit On
' Tham số hệ thống (Tools › Option › Paramater): the rows of table [Option] that the program reads by form,
' department, code and name (OptionValue in Module_CSCL, the e-mail server, picture path, booking counter,
' bank account of the VAT invoice ...). A row is added or edited here; unticking Continued withdraws it.
Public Class frmOption
    ''' <summary>"Normal", "Add" or "Edit": what cmdOK does with the update frame.</summary>
    Private mStatus As String
    Private mOptionId As String
    Friend oTable As DataTable

    Private Sub frmOption_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        mStatus = "Normal"
        fraUpdate.Visible = False
        SetDefaultGrid(dgdOption, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        Me.BackColor = gMaunen
        fraUpdate.BackColor = gMauFra
        QueryOption()
    End Sub

    Private Sub QueryOption(Optional ByVal location As Integer = 0)
        Try
            oTable = ReadTable("SELECT OptionId, frmName, Department, OptionCode, optionname, optionvalue, continued FROM [Option] ORDER BY frmName, OptionCode, optionname")
            dgdOption.DataSource = oTable
            dgdOption.Columns("OptionId").Visible = False
            cmdFind_Click(Nothing, Nothing)
            If location > 0 And location < dgdOption.RowCount Then dgdOption.CurrentCell = dgdOption.Rows(location).Cells("OptionCode")
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    ''' <summary>Keeps the rows whose form, code or name holds the text of txtFind (all rows when it is empty).</summary>
    Private Sub cmdFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFind.Click
        If oTable Is Nothing Then Exit Sub
        Dim t As String = Replace(Replace(Replace(Trim(txtFind.Text), "'", "''"), "[", "[[]"), "*", "[*]")
        oTable.DefaultView.RowFilter = IIf(t = "", "", "frmName LIKE '%" & t & "%' OR OptionCode LIKE '%" & t & "%' OR optionname LIKE '%" & t & "%'")
        InsertAutoNumberToGrid(dgdOption)
    End Sub

    Private Sub txtFind_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFind.KeyDown
        If e.KeyCode = Keys.Enter Then cmdFind.PerformClick()
    End Sub

    Private Sub SetMenu(ByVal argVisible As Boolean)
        MenuStrip.Enabled = argVisible
        dgdOption.Enabled = argVisible
        fraUpdate.Visible = Not argVisible
        Me.Text = IIf(argVisible, "Option", "Option -> " & mStatus & ".")
    End Sub

    Private Sub smnuAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuAdd.Click
        If mStatus <> "Normal" Or Not UserRight("frmOption", "Add") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        txtfrmName.Text = "" : txtDepartment.Text = "" : txtOptionCode.Text = "" : txtOptionName.Text = "" : txtOptionValue.Text = ""
        chkContinued.Checked = True
        mStatus = "Add"
        SetMenu(False)
    End Sub

    Private Sub smnuEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuEdit.Click
        If dgdOption.CurrentRow Is Nothing Then Exit Sub
        If mStatus <> "Normal" Or Not UserRight("frmOption", "Edit") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim r As DataGridViewRow = dgdOption.CurrentRow
        mOptionId = r.Cells("OptionId").Value.ToString
        txtfrmName.Text = r.Cells("frmName").Value.ToString
        txtDepartment.Text = r.Cells("Department").Value.ToString
        txtOptionCode.Text = r.Cells("OptionCode").Value.ToString
        txtOptionName.Text = r.Cells("optionname").Value.ToString
        txtOptionValue.Text = r.Cells("optionvalue").Value.ToString
        chkContinued.Checked = Not IsDBNull(r.Cells("continued").Value) AndAlso CBool(r.Cells("continued").Value)
        mStatus = "Edit"
        SetMenu(False)
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            If Trim(txtOptionCode.Text) = "" Then
                DisplayMessage(True, "The option code is invalid. Please check again.", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Dim location As Integer = 0
            If mStatus = "Add" Then
                mOptionId = NewId()
            Else
                location = dgdOption.CurrentRow.Index
            End If
            Dim args() As Object = {mOptionId, Trim(txtfrmName.Text), Trim(txtDepartment.Text), Trim(txtOptionCode.Text), Trim(txtOptionName.Text), Trim(txtOptionValue.Text), chkContinued.Checked}
            If mStatus = "Add" Then
                ExecParams("INSERT INTO [Option] (OptionId, frmName, Department, OptionCode, optionname, optionvalue, continued) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6)", args)
            Else
                ExecParams("UPDATE [Option] SET frmName = @p1, Department = @p2, OptionCode = @p3, optionname = @p4, optionvalue = @p5, continued = @p6 WHERE OptionId = @p0", args)
            End If
            mStatus = "Normal"
            SetMenu(True)
            QueryOption(location)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        mStatus = "Normal"
        SetMenu(True)
    End Sub

    Private Sub smnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExit.Click
        Close()
    End Sub
End Class

' Drives a list-and-edit form for proposal records: loading fills the lookup combo boxes and binds
' the grid to active Express_Proposal_other rows joined to customer company names. Menu and grid
' handlers move the form between the Normal, Add and Edit states held in mStatus, showing the edit
' frame, disabling the grid and menu, and retitling the window through reText. Approve and delete
' change the row's database record through the shared rsChargeList recordset, then rebuild the
' grid through QueryCharge, which gets its SQL from MakeQueryCharge. Add, edit, approve and delete
' each check UserRightForm.UserRight for this form, and the row-level actions also read the row's
' Editable column.
Option Strict Off
Option Explicit On
Imports VB=Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports ADODB
Partial Public Class frmProposalOther
    Inherits System.Windows.Forms.Form

    Private Function CheckData() As Boolean
        On Error GoTo NotValid

        Exit Function
NotValid:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Function
    Private Sub cmdFind_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        On Error GoTo er_Renamed

        Exit Sub
er_Renamed:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub frmListCharge_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim ex As Exception
        Try
            loadcbo()
            mStatus = "Normal"
            blnUpdated = False

            ' Grid styling comes from form-level colour, alignment and font fields, so it is
            ' applied before QueryCharge binds any data.
            SetDefaultGrid(dgdCharge, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)

            ' Starts from the same m_id value that smnuAdd_Click assigns; smnuEdit_Click later
            ' replaces it with the selected row's ID.
            m_id = "{00000000-0000-0000-0000-000000000000}"

            Me.Cursor = Cursors.WaitCursor
            fraUpdate.Visible = False
            ' mFilter goes in as extra criteria, which MakeQueryCharge appends right after its
            ' Continued clause.
            QueryCharge(mFilter)

            If gOptCurProfile <> "CALTEZA_IOB" Then
                ' Neu tuoi profile thi load Profile
                objProfile.Profile(gOptCurProfile, Me.Name, "Get")

            End If

            UpdateFrame()
            ' ReFormat, called just below, sets Height and Width again from frmMain unless the
            ' form is minimized, so these sizes only remain in that case.
            Me.Height = CShort(ctrFrmMain.Height * 0.9)
            Me.Width = CShort(ctrFrmMain.Width * 0.85)
            Me.Cursor = Cursors.Default
            ReFormat()

            ' The inner Try swallows any failure in setting colours, so it never reaches the outer
            ' message box.
            Try
                Me.BackColor = gMaunen
                fraUpdate.BackColor = gMauFra

            Catch ex

            End Try
        Catch ex
            MsgBox(msgErr(Me, Err.Description, ""))
        End Try

    End Sub
    Private Sub frmListCharge_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        On Error GoTo er_Renamed
        Exit Sub
er_Renamed:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Sub frmListCommodity_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo er_Renamed

        Exit Sub
er_Renamed:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub


    ''' <summary>
    ''' Fills each combo through loadDataToObject, using the first named column as the item ID and
    ''' the second as the shown text. Customers, shipping lines and ports are limited to Continued=1
    ''' rows, while sale codes are not filtered. Each list is cleared first, so calling this again
    ''' does not duplicate items.
    ''' </summary>
    Public Sub loadcbo()
        Dim sField, sValueID, sQuery As String
        cboCustomer.Items.Clear()
        sField = "customer_id"
        sValueID = "company"
        sQuery = "Select customer_id,company From customer where Continued=1 order by company"
        loadDataToObject(cboCustomer, sQuery, sField, sValueID)
        sField = "shippinglineid"
        sValueID = "shippingline"
        cboairline.Items.Clear()
        cboairline1.Items.Clear()
        cboairline2.Items.Clear()

        sQuery = "Select  shippinglineid,shippingline From shippingline where Continued=1  order by shippingline "
        ' The three airline combos and the three destination combos each share one query, so all
        ' three hold the same list.
        loadDataToObject(cboairline, sQuery, sField, sValueID)
        loadDataToObject(cboairline1, sQuery, sField, sValueID)
        loadDataToObject(cboairline2, sQuery, sField, sValueID)
        sField = "port_id"
        sValueID = "port"
        cboDes.Items.Clear()
        cboDes1.Items.Clear()
        cboDes2.Items.Clear()
        sQuery = "Select  port_id,port From port where Continued=1 order by port  "
        loadDataToObject(cboDes, sQuery, sField, sValueID)
        loadDataToObject(cboDes1, sQuery, sField, sValueID)
        loadDataToObject(cboDes2, sQuery, sField, sValueID)
        sField = "salecode"
        sValueID = "salecode"
        cbosale.Items.Clear()
        sQuery = "Select  salecode,salecode From sale  order by salecode  "
        loadDataToObject(cbosale, sQuery, sField, sValueID)

    End Sub

    ''' <summary>
    ''' Builds the grid query as a string: all proposal columns plus the customer's company from a
    ''' left join, so a proposal with no matching customer still appears with a null company. Rows
    ''' are ordered by proposalno.
    ''' </summary>
    Private Function MakeQueryCharge(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ER
        MakeQueryCharge = " select Express_Proposal_other.*,company "
        MakeQueryCharge = MakeQueryCharge & "  From Express_Proposal_other left join customer on customer.customer_id=Express_Proposal_other.customerid "

        MakeQueryCharge = MakeQueryCharge & " WHERE (ID = '{00000000-0000-0000-0000-000000000000}') "

        MakeQueryCharge = MakeQueryCharge & "OR ("

        MakeQueryCharge = MakeQueryCharge & " Express_Proposal_other.Continued = 1 "

        MakeQueryCharge = MakeQueryCharge & ") "


        ' Criteria are appended straight after the closing parenthesis with no connector, so the
        ' caller must supply one. For example, " AND proposalno like 'A%'" yields "... OR (
        ' Express_Proposal_other.Continued = 1 ) AND proposalno like 'A%' order by proposalno".
        ' Because AND binds tighter than OR, the criteria narrow only the Continued branch.
        If Not IsNothing(argCriteria) And argCriteria <> "" Then MakeQueryCharge = MakeQueryCharge & argCriteria
        MakeQueryCharge = MakeQueryCharge & " order by proposalno "
        Exit Function
ER:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Function

    ''' <summary>
    ''' Returns how many non-null Charge_CODE values the Charge table holds. It opens and closes its
    ''' own recordset for this.
    ''' </summary>
    Public Function CodeCharge() As Integer
        Dim rs_Renamed As Recordset
        rs_Renamed = New Recordset
        rs_Renamed.Open("select Count(Charge_CODE) as CountNo from Charge", strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
        CodeCharge = rs_Renamed.Fields("CountNo").Value
        rs_Renamed.Close()
    End Function

    Sub smnuAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuAdd.Click
        ' Them moi mot charge

        On Error GoTo er_Renamed

        ' Adding is allowed only from the Normal state and with the Add right; otherwise only the
        ' access message is shown.
        If mStatus = "Normal" And UserRightForm.UserRight("frmProposalother", "Add") Then
            fraUpdate.Visible = True
            dgdCharge.Enabled = False
            ReFormat()
            ' The whole menu is disabled while in Add, so no other menu command can start until
            ' the menu is enabled again.
            Me.SetMenu(False)
            m_id = "{00000000-0000-0000-0000-000000000000}"

            mStatus = "Add"
            reText(mStatus)
            Exit Sub
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)

        End If
        Exit Sub
er_Renamed:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Flips the Approve flag of the grid's current row in the database and rebuilds the grid.
    ''' </summary>
    Public Sub ApproveCharge()

        On Error GoTo er_Renamed

        Dim blnTemp As Boolean
        Dim Ind As Integer
        Ind = dgdCharge.CurrentRow.Index

        ' Needs the row's Editable value and the Delete right. When refused, the grid is requeried
        ' with location Ind, which reselects the row only when Ind is above 0.
        If Not dgdCharge("Editable", Ind).Value Or Not UserRightForm.UserRight("frmProposalother", "Delete") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)

            QueryCharge(, , Ind)

        Else
            Dim strSQL As String
            ' Single quotes in the id are doubled, so the value stays inside the SQL string
            ' literal.
            strSQL = "Select * from Express_Proposal_other where id= '" & Replace(dgdCharge("id", Ind).Value.ToString, "'", "''") & "'"
            rsChargeList.Open(strSQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)

            ' Reads the stored value and writes its negation, so repeated clicks alternate between
            ' approved and not approved.
            blnTemp = Not rsChargeList.Fields("Approve").Value

            rsChargeList.Update("Approve", blnTemp)
            rsChargeList.Close()
            ' Rebuilds the grid with no extra criteria.
            QueryCharge()
        End If

        Exit Sub
er_Renamed:
        MsgBox(msgErr(Me, Err.Description, ""))
        ' rsChargeList is a form-level recordset shared with DeleteRow, and ADO raises an error
        ' when Open is called on a recordset that is still open, so the error path closes it.
        Module_CSCL.CloseRecordset(rsChargeList)

    End Sub

    ''' <summary>
    ''' Soft-deletes one grid row by setting its continued column to 0, which drops it from
    ''' MakeQueryCharge's Continued = 1 filter. The checks run in order (Approve, then Editable,
    ''' then the Delete right), and the first failure shows the access message and returns before
    ''' any confirmation.
    ''' </summary>
    Public Sub DeleteRow(ByVal index As Integer)

        On Error GoTo er_Renamed
        Dim rs_Renamed As Recordset
        Dim rel As MsgBoxResult

        Dim strSQL As String

        rs_Renamed = New Recordset

        If IsNothing(dgdCharge("Approve", index)) = False Then
            If dgdCharge("Approve", index).Value Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If
        If IsNothing(dgdCharge("Editable", index)) = False Then
            If Not dgdCharge("Editable", index).Value Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If
        If Not UserRightForm.UserRight("frmProposalother", "Delete") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The user confirms each row separately, so a multi-row delete asks once per selected row.
        rel = ConfirmMessage(True, "Delete the Charge: " & dgdCharge("proposalNo", index).Value.ToString)

        If rel = MsgBoxResult.Ok Then
            strSQL = "Select * from Express_Proposal_other where ID= '" & Replace(dgdCharge("ID", index).Value.ToString, "'", "''") & "'"
            rsChargeList.Open(strSQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
            rsChargeList.Fields("continued").Value = 0
            rsChargeList.Update()
            rsChargeList.Requery()
            rsChargeList.Close()

            ' The grid is not refreshed here; callers run QueryCharge after their loop, so the
            ' SelectedRows indexes stay valid while the loop runs.
            blnUpdated = True

        End If
        Exit Sub
er_Renamed:
        MsgBox(msgErr(Me, Err.Description, ""))
        Module_CSCL.CloseRecordset(rsChargeList)

    End Sub

    Sub smnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuDelete.Click
        Dim index, NoRowSelected As Integer
        Dim msg As New System.Text.StringBuilder

        ' Determine the number of rows selected
        NoRowSelected = dgdCharge.Rows.GetRowCount(DataGridViewElementStates.Selected)

        ' If any rows are selected, give the user the chance to cancel the operation
        If (NoRowSelected > 0) Then
            ' Each selected row goes through DeleteRow's checks and confirmation on its own, and a
            ' refused row does not stop the rest.
            For index = 0 To NoRowSelected - 1
                DeleteRow(dgdCharge.SelectedRows(index).Index)
            Next
        End If

        QueryCharge()
    End Sub

    Sub smnuEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuEdit.Click
        On Error GoTo er_Renamed
        If dgdCharge.Rows.Count = 0 Then Exit Sub
        Dim rowIndex As Integer
        Dim blnApprove, blnEditable As Boolean

        rowIndex = dgdCharge.CurrentRow.Index

        If rowIndex < 0 Then Exit Sub
        blnApprove = dgdCharge("Approve", rowIndex).Value
        blnEditable = dgdCharge("Editable", rowIndex).Value

        ' Editing needs the Normal state, an unapproved row, an Editable row and the Edit right
        ' all at once.
        If mStatus = "Normal" And Not blnApprove And blnEditable And UserRightForm.UserRight("frmProposalother", "Edit") Then
            ' ReFormat, called two lines later, recomputes the grid height unless the form is
            ' minimized.
            dgdCharge.Height = 306
            dgdCharge.Enabled = False
            fraUpdate.Visible = True
            ReFormat()
            Me.SetMenu(False)
            'Edit
            m_id = dgdCharge("ID", rowIndex).Value.ToString
            mStatus = "Edit"
            reText(mStatus)
            ' Runs after m_id and mStatus are set, so the edit frame is loaded for the row now
            ' being edited.
            RefreshData(rowIndex)
            Exit Sub

        Else
            DisplayMessage(True, IIf(gLang = "E", IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
            Exit Sub

        End If
        Exit Sub
er_Renamed:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' The parameter shadows the form's mStatus field; any value other than the three listed leaves
    ''' the title unchanged.
    ''' </summary>
    Public Sub reText(ByVal mStatus As String)
        If mStatus = "Normal" Then
            Me.Text = "Proposal Other"
        ElseIf mStatus = "Edit" Then
            Me.Text = "Proposal Other  -> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "Proposal Other -> Add."
        End If
    End Sub
    Sub smnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuExit.Click
        On Error GoTo er_Renamed
        Me.Close()
        Exit Sub
er_Renamed:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub QueryCharge(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo er_Renamed
        Dim cnCharge As SqlClient.SqlConnection
        Dim daCharge As SqlClient.SqlDataAdapter
        Dim cmdCharge As SqlClient.SqlCommand
        Dim dsChargeList As DataSet
        Dim strSQL As String

        cnCharge = New SqlConnection(strconnDG)
        dsChargeList = New DataSet

        ' An empty argCriteria still goes to the second branch, where MakeQueryCharge skips it.
        If IsNothing(argCriteria) Then
            strSQL = MakeQueryCharge
        Else
            strSQL = MakeQueryCharge(argCriteria, index)
        End If

        cnCharge.Open()

        cmdCharge = New SqlClient.SqlCommand(strSQL, cnCharge)

        daCharge = New SqlClient.SqlDataAdapter(cmdCharge)

        Me.Cursor = Cursors.WaitCursor

        ' The grid's rows come from ReadDataSet(strSQL); the SqlConnection opened above is closed
        ' right after.
        dsChargeList = ReadDataSet(strSQL)
        cnCharge.Close()

        dgdCharge.DataSource = dsChargeList.Tables(0)

        If dgdCharge.Enabled = False Then dgdCharge.Enabled = True
        Me.Cursor = Cursors.Default
        ' The "No data" message appears whenever the query returns nothing, including on the
        ' refresh after deleting the last row.
        If dgdCharge.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), "", MsgBoxStyle.Exclamation)
        End If

        ' Reselects a row only for a location from 1 to Rows.Count - 1. For example, location 3
        ' with 10 rows selects row 3 and puts the current cell in its column 2, while location 0
        ' (the default) selects nothing.
        If location > 0 And location < dgdCharge.Rows.Count And dgdCharge.Rows.Count > 0 Then
            dgdCharge.Rows(location).Selected = True
            dgdCharge.CurrentCell = (dgdCharge.Rows(location).Cells(2))
        End If
        ' InsertAutoNumberToGrid gets the grid through a local variable, which is then assigned
        ' back to dgdCharge.
        Dim dGrid As DataGridView = dgdCharge
        InsertAutoNumberToGrid(dGrid)
        dgdCharge = dGrid

        Exit Sub

er_Renamed:
        If Not cnCharge Is Nothing Then cnCharge.Close()
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    ''' <summary>
    ''' Enables or disables the whole menu strip at once. Passing False blocks every menu command
    ''' while a record is being added or edited.
    ''' </summary>
    Private Sub SetMenu(ByRef argVisible As Boolean)
        On Error GoTo er_Renamed

        MenuStrip.Enabled = argVisible
        Exit Sub
er_Renamed:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub


    Private Sub UpdateFrame()

        On Error GoTo er_Renamed

        Exit Sub
er_Renamed:
        MsgBox(msgErr(Me, Err.Description, ""))


    End Sub

    ''' <summary>
    ''' Sizes the form to fill frmMain below its menu and toolbar, then splits the height between
    ''' the grid and the edit frame. For example, a width of 1000, a height of 700 and a visible
    ''' fraUpdate of height 200 give a grid height of 700 - 60 - (200 + 145) = 295. With the frame
    ''' hidden, the same form gives 700 - 60 - 80 = 560.
    ''' </summary>
    Private Sub ReFormat()

        On Error GoTo ER

        ' Skipped when minimized, so the form's last normal size is kept.
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub

        Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18
        Me.Left = 0
        Me.Height = frmMain.Height - 10 - Me.Top
        Me.Width = frmMain.Width - 8


        dgdCharge.Width = Me.Width - 50
        If Me.Width > 610 Then
            dgdCharge.Height = Me.Height - 60 - IIf(fraUpdate.Visible, fraUpdate.Height + 145, 80)
        Else
            dgdCharge.Height = Me.Height - 90 - IIf(fraUpdate.Visible, fraUpdate.Height + 115, 80)
        End If
        fraUpdate.Width = Me.Width - 50
        ' The edit frame is placed 40 pixels below the grid's bottom edge, so it moves whenever
        ' the grid height changes.
        fraUpdate.Top = dgdCharge.Height + dgdCharge.Top + 40

        Exit Sub

ER:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    Private Sub dgdPayableAt_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdCharge.CellContentClick
        On Error GoTo ER_Renamed

        If dgdCharge.Rows.Count = 0 Then Exit Sub
        ' Stores the current row in the form-level index, which the check below compares against.
        index = dgdCharge.CurrentRow.Index

        Dim col As Integer = e.ColumnIndex
        Dim ro As Integer = e.RowIndex

        If col < 0 Then Exit Sub

        ' ApproveCharge runs only when the current cell is in column 85 and on the current row.
        If dgdCharge.CurrentCellAddress.X = 85 And dgdCharge.CurrentCellAddress.Y = index Then
            ApproveCharge()
        End If


        Exit Sub

ER_Renamed:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub dgdPayableAt_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdCharge.ColumnHeaderMouseClick

    End Sub

    Private Sub dgdPayableAt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgdCharge.KeyDown
        Dim index, NoRowSelected As Integer
        Dim msg As New System.Text.StringBuilder

        ' Determine the number of rows selected
        NoRowSelected = dgdCharge.Rows.GetRowCount(DataGridViewElementStates.Selected)

        ' The Delete key runs the same per-row delete as the Delete menu command, and the grid is
        ' requeried only after this key.
        If e.KeyCode = Keys.Delete Then
            ' If any rows are selected, give the user the chance to cancel the operation
            If (NoRowSelected > 0) Then
                For index = 0 To NoRowSelected - 1
                    DeleteRow(dgdCharge.SelectedRows(index).Index)
                Next
            End If

            QueryCharge()
        End If


    End Sub

    Private Sub cboFind_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub cboFind_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)


    End Sub

End Class

' Partial form class that lists FCL proposals from Express_Proposal_DTDFCL in dgdCharge and lets
' the user add, approve or remove them. On load it fills the combo boxes, styles the grid and
' calls QueryCharge. Add, approve and delete all go through the shared mStatus, m_id and
' blnUpdated fields and the shared rsChargeList recordset. Approve and delete open rsChargeList on
' one row by ID, change it, close it, and then call QueryCharge again. Delete is soft: it sets
' continued to 0, which drops the row from MakeQueryCharge's Continued = 1 filter.
Option Strict Off
Option Explicit On
Partial Public Class frmProposalFCL
    Inherits System.Windows.Forms.Form

    Private Function CheckData() As Boolean
        On Error GoTo ErrHandler

Exit Function
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Function

    Private Sub cmdFind_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        On Error GoTo ErrHandler

        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub frmListCharge_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            ' Combos are filled before anything else, so they already hold their items when the
            ' update frame is shown.
            Call loadcbo()
            mStatus = "Normal" : blnUpdated = False
            Call SetDefaultGrid(dgdCharge, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)

            m_id = "{00000000-0000-0000-0000-000000000000}"
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            fraUpdate.Visible = False

            ' First query of the grid uses the form's mFilter with row index 0.
            QueryCharge(mFilter, 1, 0)
            ' The saved profile is read for every profile except "CALTEZA_IOB".
            If gOptCurProfile <> "CALTEZA_IOB" Then Call objProfile.Profile(gOptCurProfile, Me.Name, "Get")
            UpdateFrame()

            ' Sizes the form from the main container, e.g. a height of 800 gives 720 and a width
            ' of 1000 gives 850. A result above the Short range makes CShort raise, and the outer
            ' Catch reports it.
            Me.Height = CShort(ctrFrmMain.Height * 0.9)
            Me.Width = CShort(ctrFrmMain.Width * 0.85)

            'COLOR 
            Me.Cursor = System.Windows.Forms.Cursors.Default
            ReFormat()
            ' Colours sit in their own Try, so a failure here is ignored instead of being reported
            ' as a load error.
            Try
                Me.BackColor = gMaunen
                fraUpdate.BackColor = gMauFra
            Catch ex As Exception
                'NothingToDo

            End Try
        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description, ""))
        End Try
    End Sub

    Private Sub frmListCharge_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        On Error GoTo ErrHandler
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub frmListCommodity_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo ErrHandler

        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Each combo is cleared and then filled by loadDataToObject with an ID field and a display
    ''' field. Customers and shipping lines are limited to Continued = 1 rows and sorted by name.
    ''' </summary>
    Public Sub loadcbo()
        cboCustomer.Items.Clear()
        Dim fldID As String = "customer_id"
        Dim fldText As String = "company"
        Dim strSelect As String
        strSelect = "Select customer_id,company From customer where Continued=1 order by company"
        loadDataToObject(cboCustomer, strSelect, fldID, fldText)

        fldID = "shippinglineid"
        fldText = "shippingline"
        cboshippingline.Items.Clear()
        cboshippingline1.Items.Clear()
        cboshippingline2.Items.Clear()
        ' The same shipping-line query fills all three shipping-line combos, so they offer
        ' identical lists.
        strSelect = "Select  shippinglineid,shippingline From shippingline where Continued=1  order by shippingline "
        loadDataToObject(cboshippingline, strSelect, fldID, fldText)
        loadDataToObject(cboshippingline1, strSelect, fldID, fldText)

        loadDataToObject(cboshippingline2, strSelect, fldID, fldText)

        fldID = "port_id"
        fldText = "port"
        strSelect = "Select  port_id,port From port where Continued=1 order by port  "

        fldID = "salecode"
        fldText = "salecode"
        cbosale.Items.Clear()
        ' Sale codes have no Continued filter, and salecode serves as both the ID and the display
        ' text.
        strSelect = "Select  salecode,salecode From sale  order by salecode  "
        loadDataToObject(cbosale, strSelect, fldID, fldText)

    End Sub
    ''' <summary>
    ''' Builds the grid query: rows with the fixed ID, or continued rows, joined to customer for the
    ''' company name. argCriteria is appended verbatim after the closing parenthesis, so it must
    ''' begin with its own AND or OR. On error it returns the SQL built so far, without the ORDER
    ''' BY.
    ''' </summary>
    Private Function MakeQueryCharge(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrHandler
        Dim strSQL As String
        strSQL = " select Express_Proposal_DTDfcl.*,company "
        strSQL = strSQL & "  From Express_Proposal_DTDFCL left join customer on customer.customer_id=Express_Proposal_DTDFCL.customerid "
        strSQL = strSQL & " WHERE (ID = '{00000000-0000-0000-0000-000000000000}') "
        strSQL = strSQL & "OR ("
        strSQL = strSQL & " Express_Proposal_DTDFCL.Continued = 1 "
        strSQL = strSQL & ") "
        If Not (IsNothing(argCriteria)) And argCriteria <> "" Then
            strSQL = strSQL & argCriteria
        End If

        MakeQueryCharge = strSQL & " order by proposalno "
        Exit Function
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        MakeQueryCharge = strSQL
    End Function
    ''' <summary>
    ''' Returns how many Charge rows have a non-null Charge_CODE, since COUNT skips NULLs. There is
    ''' no handler here, so errors reach the caller.
    ''' </summary>
    Public Function CodeCharge() As Integer

        Dim rs As New ADODB.Recordset
        rs.Open("select Count(Charge_CODE) as CountNo from Charge", strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
        CodeCharge = rs.Fields("CountNo").Value
        rs.Close()

    End Function

    Public Sub smnuAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuAdd.Click
        On Error GoTo ErrHandler
        ' Add mode is entered only from Normal status with the Add right. In any other status the
        ' same access-rights message is shown.
        If mStatus = "Normal" And UserRight("frmProposalFCL", "Add") = True Then
            fraUpdate.Visible = True
            ' The grid is disabled while the update frame is open, so the selection cannot change
            ' during entry.
            dgdCharge.Enabled = False
            ReFormat()
            SetMenu(False)
            m_id = "{00000000-0000-0000-0000-000000000000}"
            mStatus = "Add"
            reText(mStatus)
        Else
            Call DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", vbExclamation)
        End If

        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Toggles the Approve flag of the current grid row. The row must be Editable, and the user
    ''' needs the Delete right, not a separate approve right.
    ''' </summary>
    Public Sub ApproveCharge()
        On Error GoTo ErrHandler
        Dim strSQL As String = "", iApprove As Boolean
        Dim index As Integer = dgdCharge.CurrentRow.Index

        If (Not (dgdCharge.Item("Editable", index).Value) Or Not UserRight("frmProposalFCL", "Delete")) Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", vbExclamation)
            ' On refusal the grid is queried at the current row, and then queried again at row 0
            ' further down.
            QueryCharge("", 1, index)
        Else
            ' Single quotes in the ID are doubled before it is concatenated into the SQL.
            strSQL = "Select * from Express_Proposal_DTDFCL where ID= '" & Replace(dgdCharge("id", index).Value.ToString, "'", "''") & "'"
            rsChargeList.Open(strSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
            ' Flips the stored value, e.g. True becomes False.
            iApprove = Not (rsChargeList.Fields("Approve").Value)
            rsChargeList.Update("Approve", iApprove)
            rsChargeList.Close()
        End If
        QueryCharge("", 1, 0)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        ' Closes the shared recordset after an error, so the next Open on it does not fail because
        ' it is still open.
        Module_CSCL.CloseRecordset(rsChargeList)
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order: approved rows are refused, then non-editable rows, then users
    ''' without the Delete right. Only after all three checks pass is confirmation asked.
    ''' </summary>
    Sub DeleteRow(ByVal index As Integer)
        On Error GoTo ErrHandler

        Dim strSQL As String = ""
        Dim rs As New ADODB.Recordset
        If Not IsNothing(dgdCharge.Item("Approve", index)) Then
            If (dgdCharge.Item("Approve", index).Value) Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", vbExclamation)
                Exit Sub
            End If
        End If
        If Not IsNothing(dgdCharge.Item("Editable", index)) Then
            If Not dgdCharge.Item("Editable", index).Value Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", vbExclamation)
                Exit Sub
            End If
        End If
        If Not UserRight("frmProposalFCL", "Delete") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", vbExclamation)
            Exit Sub
        End If

        If ConfirmMessage(True, "Delete the Charge: " & dgdCharge.Item("proposalNo", index).Value.ToString) = MsgBoxResult.Ok Then
            strSQL = "Select * from Express_Proposal_DTDFCL where ID= '" & Replace(dgdCharge.Item("ID", index).Value.ToString, "'", "''") & "'"
            rsChargeList.Open(strSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
            ' Soft delete: the row stays in the table, but Continued = 0 keeps it out of
            ' MakeQueryCharge's results.
            rsChargeList.Fields("continued").Value = 0
            rsChargeList.Update()
            rsChargeList.Requery()
            rsChargeList.Close()
            ' Tells the form that data changed.
            blnUpdated = True
        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Module_CSCL.CloseRecordset(rsChargeList)
    End Sub
    Public Sub smnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuDelete.Click
        Dim index As Integer, anotherCustomer As Integer
        ' Deletes every selected row, with a prompt for each one. DeleteRow does not requery, so
        ' SelectedRows stays the same throughout the loop, and the grid is refreshed once at the
        ' end.
        anotherCustomer = dgdCharge.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If anotherCustomer > 0 Then
            Dim str As New System.Text.StringBuilder

            For index = 0 To anotherCustomer - 1
                DeleteRow(dgdCharge.SelectedRows(index).Index)
            Next
        End If
        QueryCharge("", 1, 0)
    End Sub
End Class

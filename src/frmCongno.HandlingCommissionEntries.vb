' Three parallel sets of handlers on frmCongno maintain rows in congnohandling,
' CongnoCommissionSale and CongnoCommissionCus, each row tied to the current
' ContainerOutBoundNotify record. Each section keeps its own status field (mStatusHF, mStatusCS,
' mStatusCC) next to the form-wide mStatus. An Add or Edit menu item sets that field to "Add" or
' "Edit", stores the target row id, enables the section's OK button and disables its grid. OK
' opens an ADODB recordset on the stored id, inserting when nothing matches and updating
' otherwise, then requeries and returns the status to "Normal"; Cancel and Exit reset state
' without writing. Delete in the handling and CS sections sets Continued to 0 instead of removing
' the row.
Option Strict Off
Option Explicit On
Imports ADODB
Partial Public Class frmCongno
    Inherits System.Windows.Forms.Form
#Region "handling"
    ''' <summary>
    ''' Leaves handling entry mode. It hides the update frame, restores the menu and resets both
    ''' mStatusHF and the form-wide mStatus. It then requeries the outbound-notify list so that rows
    ''' saved during the session show up. Unlike the cancel handler, it does not call reText.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHandlingExit.Click
        On Error GoTo ErrHandler
        fraUpdate.Visible = False
        ReFormat()
        SetMenu(True)
        mStatusHF = "Normal"
        mStatus = "Normal"

        dgCongnoHandling.Enabled = True

        QueryContainerOutboundNotify(" " & mFilter, 1, 0)
        cmdhangdlingOK.Enabled = False
        cmdhangdlingOK.Enabled = False
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Saves the handling entry being added or edited. The target row is found by mCongnoHFID,
    ''' which the Add or Edit handler set beforehand.
    ''' </summary>
    Private Sub cmdhangdlingOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdhangdlingOK.Click
        Dim curID As Integer
        Dim rsTemp As Recordset
        Dim SQLStr As String
        Try
            rsTemp = New Recordset
            curID = -1
            If dgdContianerOutboundNotify.RowCount > 0 Then
                curID = dgdContianerOutboundNotify.CurrentRow.Index
            End If
            ' The write runs only when CheckDataFreight passes and the section is in Add or Edit.
            ' The status is still reset to "Normal" below either way, so a failed check also ends
            ' entry mode.
            If CheckDataFreight() = True And (mStatusHF = "Add" Or mStatusHF = "Edit") Then
                If mStatusKH = "Edit" Then
                End If
                SQLStr = "SELECT * "
                SQLStr = SQLStr & "FROM congnohandling "
                ' Single quotes in the id are doubled so that it stays inside the SQL string
                ' literal.
                SQLStr = SQLStr & "WHERE congnohandlingid = '" & Replace(mCongnoHFID, "'", "''") & "'"
                ' A dynamic cursor with optimistic locking allows the row to be changed in place.
                ' The last argument 1 is adCmdText, so the string runs as plain SQL.
                rsTemp.Open(SQLStr, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                With rsTemp
                    ' When no row has the stored id, a new row is added and given a fresh id from
                    ' uniqueidentifier.NewId. Otherwise the fields below overwrite the existing
                    ' row.
                    If rsTemp.EOF = True Then
                        .AddNew()
                        .Fields("congnohandlingid").Value = uniqueidentifier.NewId
                    End If
                    ' The parent notify id is stored wrapped in braces, in GUID text form.
                    .Fields("ContainerOutBoundNotifyId").Value = "{" & mContainerOutboundNotifyId & "}"
                    .Fields("sotien").Value = Me.txthandlingsotien.Text
                    .Fields("loaitiente").Value = UCase(Me.txthandlingloaitien.Text)
                    .Fields("tigia").Value = Me.txthandlingtigia.Text.Trim
                    ' ngay is stamped from uniqueidentifier.Getdate on every save, so an edit
                    ' replaces the original date.
                    .Fields("ngay").Value = uniqueidentifier.Getdate()
                    .Fields("nguoi").Value = txthandlingnguoi.Text
                    .Fields("sohoadon").Value = txthandlingsohoadon.Text
                    .Fields("bl_no").Value = txtHandlingMBL.Text
                    ' Checkbox states are stored as 1 or 0. The same applies to collect on the
                    ' next line.
                    .Fields("dathanhtoan").Value = IIf(chkhandlingdathanhtoan.Checked = True, 1, 0)
                    .Fields("collect").Value = IIf(chkHandlingCollect.Checked = True, 1, 0)
                    ' Under optimistic locking, Update is where a write conflict or a type
                    ' mismatch from the text fields raises. Control then goes to the Catch, which
                    ' closes the recordset.
                    .Update()
                End With
                rsTemp.Close()
                cmdhangdlingOK.Enabled = False
                dgCongnoHandling.Enabled = True
                ' Both the outbound-notify grid and the handling grid are requeried so that they
                ' show the saved row.
                QueryContainerOutboundNotify(" " & mFilter, 1, 0)
                QueryGridHandling()
            End If
            mStatusHF = "Normal"
            dgCongnoHandling.Enabled = True
            cmdhangdlingOK.Enabled = False
            ' fCongnoHandling runs after every pass through this handler, whether or not anything
            ' was written.
            fCongnoHandling()
        Catch ex As Exception
            CloseRecordset(rsTemp)
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Discards handling entry by resetting the status and the controls through reText. No query
    ''' runs, so the grids keep whatever they last showed.
    ''' </summary>
    Private Sub cmdhangdlingCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdhangdlingCancel.Click
        On Error GoTo ErrHandler
        ReFormat()
        SetMenu(True)
        mStatusHF = "Normal"
        mStatus = "Normal"
        reText(mStatusHF)
        dgCongnoHandling.Enabled = True
        cmdhangdlingOK.Enabled = False
        dgCongnoHandling.Enabled = True
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Sub dgdCongNohangTau_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdCongNohangTau.CellContentClick

    End Sub
    ''' <summary>
    ''' Starts a new handling entry with amount and total set to 0 and currency set to USD. The grid
    ''' is locked so that the selected row cannot change while the entry is pending.
    ''' </summary>
    Private Sub AddToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem2.Click
        Try
            ' cmdhangdlingOK_Click looks up this id; its insert branch runs when that lookup
            ' returns no row.
            mCongnoHFID = "{00000000-0000-0000-0000-000000000000}"
            txthandlingsotien.Text = "0"
            txthandlingthanhtien.Text = "0"

            txthandlingloaitien.Text = ""
            txthandlingloaitien.Text = "USD"

            mStatusHF = "Add"
            cmdhangdlingOK.Enabled = True
            reText(mStatusHF)
            dgCongnoHandling.Enabled = False

        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkhandlingdathanhtoan.CheckedChanged

    End Sub
    ''' <summary>
    ''' Recomputes the total as amount times rate when the rate box loses focus. For example, sotien
    ''' 100 and tigia 23000 give 2300000, which is passed to FormatString. If either box is not
    ''' numeric, the total shows "0".
    ''' </summary>
    Private Sub txthandlingtigia_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txthandlingtigia.Leave
        If IsNumeric(Me.txthandlingsotien.Text) And IsNumeric(Me.txthandlingtigia.Text) Then
            txthandlingthanhtien.Text = FormatString(CDbl(Me.txthandlingsotien.Text) * CDbl(Me.txthandlingtigia.Text))
        Else : txthandlingthanhtien.Text = "0"
        End If
    End Sub
    ''' <summary>
    ''' Does the same calculation on every keystroke in the rate box. A change to the amount alone
    ''' is not recalculated by either handler.
    ''' </summary>
    Private Sub txthandlingtigia_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txthandlingtigia.TextChanged
        If IsNumeric(Me.txthandlingsotien.Text) And IsNumeric(Me.txthandlingtigia.Text) Then
            txthandlingthanhtien.Text = FormatString(CDbl(Me.txthandlingsotien.Text) * CDbl(Me.txthandlingtigia.Text))
        Else : txthandlingthanhtien.Text = "0"
        End If
    End Sub
    ''' <summary>
    ''' Enters edit mode for the selected handling row. The row must not be approved, must be
    ''' flagged editable, the section must be in "Normal" and the user needs the Edit right on
    ''' frmCongNo; otherwise a rights message is shown.
    ''' </summary>
    Private Sub EditToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem2.Click
        Dim ischeck As Boolean
        Dim isapprove As Boolean
        Dim index As Integer
        Try
            If dgCongnoHandling.RowCount > 0 Then
                index = dgCongnoHandling.CurrentRow.Index
            Else

                Exit Sub
            End If
            isapprove = CBool(dgCongnoHandling.Item("handlingapprove", index).Value)
            ischeck = CBool(dgCongnoHandling.Item("handlingEditable", index).Value)
            ' The "Normal" check keeps a second Edit from starting while an Add or Edit is already
            ' pending.
            If mStatusHF = "Normal" And isapprove = False And ischeck = True And UserRightForm.UserRight("frmCongNo", "Edit") Then

                cmdhangdlingOK.Enabled = True
                mStatusHF = "Edit"
                ' The row id is kept in mCongnoHFID so that OK updates this row instead of
                ' inserting.
                mCongnoHFID = dgCongnoHandling.Item("congnohandlingid", index).Value.ToString()
                ' ReFreshHandling loads the selected row's values into the entry controls before
                ' the grid is disabled.
                ReFreshHandling(index)
                dgCongnoHandling.Enabled = False
                reText(mStatusHF)
            Else : DisplayMessage(True, IIf(gLang = "E", IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "Bạn cần được cấp quyền."), "", 48)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
    ''' <summary>
    ''' Retires a handling row by clearing its Continued flag rather than deleting it.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem2.Click
        Dim r As ADODB.Recordset
        Dim index As Integer
        Try
            ' Returns early when the grid has no current row.
            If IsNothing(dgCongnoHandling.CurrentRow) Then Exit Sub
            index = dgCongnoHandling.CurrentRow.Index
            ' Retiring asks what editing asks: not approved, editable, and the Edit right.
            If CBool(dgCongnoHandling.Item("handlingapprove", index).Value) Or Not CBool(dgCongnoHandling.Item("handlingEditable", index).Value) Or Not UserRightForm.UserRight("frmCongNo", "Edit") Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
                Exit Sub
            End If
            ' The filter Continued=1 limits the query to rows that are still active.
            Dim sql As String = "select * from congnohandling where congnohandlingid='" & Replace(dgCongnoHandling.Item("congnohandlingid", index).Value.ToString(), "'", "''") & "' And Continued=1"
            r = New ADODB.Recordset
            r.Open(sql, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
            ' Continued is set to 0 on the row the query returned; the row itself stays in the
            ' table.
            r.Fields("Continued").Value = 0
            r.Update()
            r.Close()
            ' The handling grid, the notify list and fCongnoHandling are refreshed in the same
            ' order as after a save.
            QueryGridHandling()
            QueryContainerOutboundNotify(" " & mFilter, 1, 0)
            fCongnoHandling()
        Catch ex As Exception
            CloseRecordset(r)
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region
#Region "CS"
    ''' <summary>
    ''' Starts a new commission-sale entry. It mirrors the handling Add: amount and total are set to
    ''' 0, currency to USD, status to "Add", and the CS grid is locked.
    ''' </summary>
    Private Sub AddToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem3.Click
        Try
            mCongnoCSID = "{00000000-0000-0000-0000-000000000000}"
            txtCSSotien.Text = "0"
            txtCSThanhtien.Text = "0"

            txtCSLoaitien.Text = ""
            txtCSLoaitien.Text = "USD"

            mStatusCS = "Add"
            cmdCSOK.Enabled = True
            reText(mStatusCS)
            dgdCongnoCS.Enabled = False

        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
    ''' <summary>
    ''' Enters edit mode for the selected commission-sale row under the same four conditions as
    ''' handling edits. It reads the flags from the csapprove and csEditable columns.
    ''' </summary>
    Private Sub EditToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem3.Click
        Dim ischeck As Boolean
        Dim isapprove As Boolean
        Dim index As Integer
        Try
            If dgdCongnoCS.RowCount > 0 Then
                index = dgdCongnoCS.CurrentRow.Index
            Else

                Exit Sub
            End If
            isapprove = CBool(dgdCongnoCS.Item("csapprove", index).Value)
            ischeck = CBool(dgdCongnoCS.Item("csEditable", index).Value)
            If mStatusCS = "Normal" And isapprove = False And ischeck = True And UserRightForm.UserRight("frmCongNo", "Edit") Then

                cmdCSOK.Enabled = True
                mStatusCS = "Edit"
                ' The id comes from the CongnoCommissionSaleID column; cmdCSOK_Click later uses it
                ' to find the row to update.
                mCongnoCSID = dgdCongnoCS.Item("CongnoCommissionSaleID", index).Value.ToString()
                ReFreshCS(index)
                dgdCongnoCS.Enabled = False
                reText(mStatusCS)
            Else : DisplayMessage(True, IIf(gLang = "E", IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "Bạn cần được cấp quyền."), "", 48)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
    ''' <summary>
    ''' Soft-deletes the selected commission-sale row by setting Continued to 0. It then refreshes
    ''' the CS grid, the notify list and fCongnoCS.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem3.Click
        Dim r As ADODB.Recordset
        Dim index As Integer
        Try
            If IsNothing(dgdCongnoCS.CurrentRow) Then Exit Sub
            index = dgdCongnoCS.CurrentRow.Index
            ' As for handling rows, retiring asks what editing asks.
            If CBool(dgdCongnoCS.Item("csapprove", index).Value) Or Not CBool(dgdCongnoCS.Item("csEditable", index).Value) Or Not UserRightForm.UserRight("frmCongNo", "Edit") Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
                Exit Sub
            End If
            ' Only active rows match, because of Continued=1, and quotes in the id are doubled.
            Dim sql As String = "select * from CongnoCommissionSale where CongnoCommissionSaleid='" & Replace(dgdCongnoCS.Item("CongnoCommissionSaleid", index).Value.ToString(), "'", "''") & "' And Continued=1"
            r = New ADODB.Recordset
            r.Open(sql, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
            r.Fields("Continued").Value = 0
            r.Update()
            r.Close()
            QueryGridCS()
            QueryContainerOutboundNotify(" " & mFilter, 1, 0)
            fCongnoCS()
        Catch ex As Exception
            CloseRecordset(r)
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Saves the commission-sale entry into CongnoCommissionsale. It follows the same
    ''' insert-or-update path as the handling save, keyed by mCongnoCSID.
    ''' </summary>
    Private Sub cmdCSOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCSOK.Click
        Dim curID As Integer
        Dim rsTemp As Recordset
        Dim SQLStr As String
        Try
            rsTemp = New Recordset
            curID = -1
            If dgdContianerOutboundNotify.RowCount > 0 Then
                curID = dgdContianerOutboundNotify.CurrentRow.Index
            End If
            ' It uses the same CheckDataFreight validation as the other sections. As there, the
            ' status returns to "Normal" even when the check fails.
            If CheckDataFreight() = True And (mStatusCS = "Add" Or mStatusCS = "Edit") Then
                If mStatusCS = "Edit" Then
                End If
                SQLStr = "SELECT * "
                SQLStr = SQLStr & "FROM CongnoCommissionsale "
                SQLStr = SQLStr & "WHERE CongnoCommissionsaleid = '" & Replace(mCongnoCSID, "'", "''") & "'"
                rsTemp.Open(SQLStr, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                With rsTemp
                    ' A new row is added, with a fresh CongnoCommissionsaleid, only when the
                    ' lookup finds nothing.
                    If rsTemp.EOF = True Then
                        .AddNew()
                        .Fields("CongnoCommissionsaleid").Value = uniqueidentifier.NewId
                    End If
                    .Fields("ContainerOutBoundNotifyId").Value = "{" & mContainerOutboundNotifyId & "}"
                    .Fields("sotien").Value = Me.txtCSSotien.Text
                    .Fields("loaitiente").Value = UCase(Me.txtCSLoaitien.Text)
                    .Fields("tigia").Value = Me.txtCSTigia.Text.Trim
                    .Fields("ngay").Value = uniqueidentifier.Getdate()
                    .Fields("nguoi").Value = txtCSnguoi.Text
                    .Fields("sohoadon").Value = txtCSsohoadon.Text
                    .Fields("bl_no").Value = txtCSMBL.Text
                    .Fields("dathanhtoan").Value = IIf(chkCSdathanhtoan.Checked = True, 1, 0)
                    .Fields("collect").Value = IIf(chkCSCollect.Checked = True, 1, 0)
                    .Update()
                End With
                rsTemp.Close()
                cmdCSOK.Enabled = False
                dgdCongnoCS.Enabled = True
                ' The notify list is requeried before the CS grid, and fCongnoCS runs after either
                ' path.
                QueryContainerOutboundNotify(" " & mFilter, 1, 0)
                QueryGridCS()
            End If
            mStatusCS = "Normal"
            dgdCongnoCS.Enabled = True
            cmdCSOK.Enabled = False
            fCongnoCS()
        Catch ex As Exception
            CloseRecordset(rsTemp)
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Discards commission-sale entry by resetting mStatusCS and mStatus and redrawing the controls
    ''' through reText. No query runs.
    ''' </summary>
    Private Sub cmdCSCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCSCancel.Click
        On Error GoTo ErrHandler
        ReFormat()
        SetMenu(True)
        mStatusCS = "Normal"
        mStatus = "Normal"
        reText(mStatusCS)
        dgdCongnoCS.Enabled = True
        cmdCSOK.Enabled = False
        dgdCongnoCS.Enabled = True
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Leaves commission-sale entry mode, hides the update frame and requeries the outbound-notify
    ''' list.
    ''' </summary>
    Private Sub cmdCSExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCSExit.Click
        On Error GoTo ErrHandler
        fraUpdate.Visible = False
        ReFormat()
        SetMenu(True)
        mStatusCS = "Normal"
        mStatus = "Normal"

        dgdCongnoCS.Enabled = True

        QueryContainerOutboundNotify(" " & mFilter, 1, 0)
        cmdCSOK.Enabled = False
        cmdCSOK.Enabled = False
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Shows the commission-sale total as amount times rate when the rate box loses focus. For
    ''' example, 50 times 2 gives 100; non-numeric input gives "0".
    ''' </summary>
    Private Sub txtCSTigia_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCSTigia.Leave
        If IsNumeric(Me.txtCSSotien.Text) And IsNumeric(Me.txtCSTigia.Text) Then
            txtCSThanhtien.Text = FormatString(CDbl(Me.txtCSSotien.Text) * CDbl(Me.txtCSTigia.Text))
        Else : txtCSThanhtien.Text = "0"
        End If
    End Sub
    ''' <summary>
    ''' Does the same calculation as the rate is typed.
    ''' </summary>
    Private Sub txtCSTigia_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCSTigia.TextChanged
        If IsNumeric(Me.txtCSSotien.Text) And IsNumeric(Me.txtCSTigia.Text) Then
            txtCSThanhtien.Text = FormatString(CDbl(Me.txtCSSotien.Text) * CDbl(Me.txtCSTigia.Text))
        Else : txtCSThanhtien.Text = "0"
        End If
    End Sub
#End Region
#Region "CC"
    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCCThanhtien.TextChanged

    End Sub
    ''' <summary>
    ''' Saves the commission-customer entry into CongnoCommissionCus, keyed by mCongnoCCID. It uses
    ''' the same validation, insert-or-update and refresh sequence as the other two sections.
    ''' </summary>
    Private Sub cmdCCOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCCOK.Click
        Dim curID As Integer
        Dim rsTemp As Recordset
        Dim SQLStr As String
        Try
            rsTemp = New Recordset
            curID = -1
            If dgdContianerOutboundNotify.RowCount > 0 Then
                curID = dgdContianerOutboundNotify.CurrentRow.Index
            End If
            If CheckDataFreight() = True And (mStatusCC = "Add" Or mStatusCC = "Edit") Then
                If mStatusCC = "Edit" Then
                End If
                SQLStr = "SELECT * "
                SQLStr = SQLStr & "FROM CongnoCommissionCus "
                SQLStr = SQLStr & "WHERE CongnoCommissionCusid = '" & Replace(mCongnoCCID, "'", "''") & "'"
                rsTemp.Open(SQLStr, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                With rsTemp
                    ' When the lookup returns no row, a new one is added with a fresh
                    ' CongnoCommissionCusid.
                    If rsTemp.EOF = True Then
                        .AddNew()
                        .Fields("CongnoCommissionCusid").Value = uniqueidentifier.NewId
                    End If
                    .Fields("ContainerOutBoundNotifyId").Value = "{" & mContainerOutboundNotifyId & "}"
                    .Fields("sotien").Value = Me.txtCCSotien.Text
                    .Fields("loaitiente").Value = UCase(Me.txtCCLoaitien.Text)
                    .Fields("tigia").Value = Me.txtCCTigia.Text.Trim
                    .Fields("ngay").Value = uniqueidentifier.Getdate()
                    .Fields("nguoi").Value = txtCCNguoi.Text
                    .Fields("sohoadon").Value = txtCCSohoadon.Text
                    .Fields("bl_no").Value = txtCCMBL.Text
                    .Fields("dathanhtoan").Value = IIf(chkCCdathanhtoan.Checked = True, 1, 0)
                    .Fields("collect").Value = IIf(chkCCCollect.Checked = True, 1, 0)
                    .Update()
                End With
                rsTemp.Close()
                cmdCCOK.Enabled = False
                dgdCongnoCC.Enabled = True
                ' After the write, the notify list and the CC grid are requeried. fCongnoCC runs
                ' on every path below.
                QueryContainerOutboundNotify(" " & mFilter, 1, 0)
                QueryGridCc()
            End If
            mStatusCC = "Normal"
            dgdCongnoCC.Enabled = True
            cmdCCOK.Enabled = False
            fCongnoCC()
        Catch ex As Exception
            CloseRecordset(rsTemp)
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Discards commission-customer entry by resetting mStatusCC and mStatus and calling reText. No
    ''' data is reloaded.
    ''' </summary>
    Private Sub cmdCCCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCCCancel.Click
        On Error GoTo ErrHandler
        ReFormat()
        SetMenu(True)
        mStatusCC = "Normal"
        mStatus = "Normal"
        reText(mStatusCC)
        dgdCongnoCC.Enabled = True
        cmdCCOK.Enabled = False
        dgdCongnoCC.Enabled = True
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Leaves commission-customer entry mode. Unlike the handling and CS exits, it also calls
    ''' reText before requerying the notify list.
    ''' </summary>
    Private Sub cmdCCExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCCExit.Click
        On Error GoTo ErrHandler
        fraUpdate.Visible = False
        ReFormat()
        SetMenu(True)
        mStatusCC = "Normal"
        mStatus = "Normal"

        reText(mStatusCC)
        dgdCongnoCC.Enabled = True
        QueryContainerOutboundNotify(" " & mFilter, 1, 0)
        cmdCCOK.Enabled = False
        cmdCCOK.Enabled = False
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Starts a new commission-customer entry with amount and total set to 0 and currency to USD.
    ''' The CC grid is disabled until OK, Cancel or Exit runs.
    ''' </summary>
    Private Sub AddToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem4.Click
        Try
            mCongnoCCID = "{00000000-0000-0000-0000-000000000000}"
            txtCCSotien.Text = "0"
            txtCCThanhtien.Text = "0"

            txtCCLoaitien.Text = ""
            txtCCLoaitien.Text = "USD"

            mStatusCC = "Add"
            cmdCCOK.Enabled = True
            reText(mStatusCC)
            dgdCongnoCC.Enabled = False

        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

#End Region
End Class

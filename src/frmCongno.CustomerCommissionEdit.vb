' Handles editing, closing and amount calculation for customer commission entries in the
' dgdCongnoCC grid, and opens three report forms. Edit and delete apply the same gate: the entry
' is not approved, it is editable, and the user holds the Edit right. Editing moves mStatusCC from
' "Normal" to "Edit", stores the entry's id in mCongnoCCID and locks the grid. Closing an entry
' sets Continued to 0 in the database instead of deleting the row, then reloads the views.
Imports Microsoft.VisualBasic
Imports System.Data
Imports ADODB
Partial Public Class frmCongno
    Inherits System.Windows.Forms.Form

    '---------------------------------------------------------------------------------------------
    Private Sub EditToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem4.Click
        Try
            Dim j As Integer
            ' Reading CurrentRow needs at least one row, so an empty grid ends the handler here.
            If dgdCongnoCC.RowCount > 0 Then
                j = dgdCongnoCC.CurrentRow.Index
            Else
                Exit Sub
            End If
            Dim apr_1 As Boolean
            Dim apr_2 As Boolean
            apr_1 = CBool(dgdCongnoCC("ccapprove", j).Value)
            apr_2 = CBool(dgdCongnoCC("ccEditable", j).Value)
            ' A "Normal" status is required, so a second edit cannot start while one is already
            ' open.
            If mStatusCC = "Normal" And apr_1 = False And apr_2 = True And UserRightForm.UserRight("frmCongNo", "Edit") Then
                cmdCCOK.Enabled = True
                mStatusCC = "Edit"
                ' The id is stored before ReFreshCC(j) and before the grid is disabled, so the
                ' edit stays tied to this row.
                mCongnoCCID = dgdCongnoCC.Item("CongnoCommissionCusID", j).Value.ToString
                ReFreshCC(j)
                ' Disabling the grid stops the user from selecting another row until the edit is
                ' confirmed or cancelled.
                dgdCongnoCC.Enabled = False
                reText(mStatusCC)
            Else
                General.DisplayMessage(True, CStr(IIf(gLang = "E", IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "Bạn cần được cấp quyền.")), "", 48)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub DeleteToolStripMenuItem4_Click(sender As System.Object, e As System.EventArgs) Handles DeleteToolStripMenuItem4.Click
        Try
            If IsNothing(dgdCongnoCC.CurrentRow) Then Exit Sub
            Dim i As Integer = dgdCongnoCC.CurrentRow.Index
            ' Closing an entry asks what editing it asks: not approved, editable, and the Edit right.
            If CBool(dgdCongnoCC("ccapprove", i).Value) Or Not CBool(dgdCongnoCC("ccEditable", i).Value) Or Not UserRightForm.UserRight("frmCongNo", "Edit") Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
                Exit Sub
            End If

            Dim id As String = dgdCongnoCC("CongnoCommissioncusid", i).Value.ToString
            ' Only a row that is still open (Continued=1) can be closed.
            Dim s As String = "select * from CongnoCommissioncus where CongnoCommissioncusid=? And Continued=1"
            Dim cmd As New Command
            cmd.ActiveConnection = strconn
            cmd.CommandText = s
            cmd.CommandType = CommandTypeEnum.adCmdText
            ' Math.Max keeps the declared parameter size at 1 or more, even when the id is empty.
            cmd.Parameters.Append(cmd.CreateParameter("id", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(id)), id))
            Dim rsCC As New Recordset
            rsCC.Open(cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' The inner Finally closes the recordset even if setting the field or Update throws;
            ' the outer Catch then reports the error.
            Try
                rsCC("Continued").Value = 0
                rsCC.Update()
            Finally
                CloseRecordset(rsCC)
            End Try
            ' The three reloads run only after Update succeeds, so the views show the entry as
            ' closed.
            QueryGridCc()
            QueryContainerOutboundNotify(" " & mFilter, 1, 0)
            fCongnoCC()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtCCTigia_Leave(sender As Object, e As System.EventArgs) Handles txtCCTigia.Leave
        If IsNumeric(txtCCSotien.Text) And IsNumeric(txtCCTigia.Text) Then
            ' Amount = sum × rate, for example 100 × 23000 = 2300000 before formatting. If either
            ' field is empty or not a number, the amount is 0.
            txtCCThanhtien.Text = FormatString(CDbl(txtCCSotien.Text) * CDbl(txtCCTigia.Text))
        Else
            txtCCThanhtien.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' This repeats the Leave calculation on every edit of the rate, so the amount follows each
    ''' keystroke.
    ''' </summary>
    Private Sub txtCCTigia_TextChanged(sender As Object, e As System.EventArgs) Handles txtCCTigia.TextChanged
        If IsNumeric(txtCCSotien.Text) And IsNumeric(txtCCTigia.Text) Then
            txtCCThanhtien.Text = FormatString(CDbl(txtCCSotien.Text) * CDbl(txtCCTigia.Text))
        Else
            txtCCThanhtien.Text = "0"
        End If
    End Sub


    ''' <summary>
    ''' The three report items only open their forms and pass them no data.
    ''' </summary>
    Private Sub BáoCáoCôngNợHandlingToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BáoCáoCôngNợHandlingToolStripMenuItem.Click
        frmThongkeCongnoHandling.Show()
    End Sub

    Private Sub BáoCáoCôngNợComSaleToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BáoCáoCôngNợComSaleToolStripMenuItem.Click
        FrmCongnoComSale.Show()
    End Sub

    Private Sub BáoCáoCôngNợComCusToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BáoCáoCôngNợComCusToolStripMenuItem.Click
        frmCongnoComCus.Show()
    End Sub

End Class

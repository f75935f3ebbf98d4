' Validates a receipt number before it is saved and handles the form's cancel and find buttons.
' CheckData depends on the shared mStatus field: in "Add" mode it rejects a number already in the
' phieuthu table, then it rejects an empty number. Cancel puts mStatus back to "Normal" and
' re-enables the grid.
Partial Public Class frmPhieuthu
    Inherits System.Windows.Forms.Form

    Private Function CheckData() As Boolean
        On Error GoTo ErrHandler
        Dim bCheckData As Boolean = True
        Dim ds As New DataSet
        Dim strCheck As String
        Dim sMsg As String = ""

        ' Only new records are checked for duplicates, and single quotes are doubled, so O'1
        ' becomes O''1 inside the SQL literal.
        If mStatus = "Add" Then
            strCheck = " select sophieuthu from phieuthu where sophieuthu='" & Replace(txtSophieuthu.Text, "'", "''") & "'"
            ds = ReadDataSet(strCheck)
            If ds.Tables(0).Rows.Count > 0 Then
                DisplayMessage(True, "Số phiếu thu đã có !", "", MsgBoxStyle.Exclamation)
                ' Returning here skips the empty-number check, so only the duplicate message is
                ' shown.
                Return False
            End If
        End If
        If Len(txtSophieuthu.Text) = 0 Then
            bCheckData = False
            sMsg = sMsg & "Số phiếu thu không hợp lệ .Please check again."
        End If

        If sMsg <> "" Then
            DisplayMessage(True, sMsg, "", MsgBoxStyle.Exclamation)
        End If
        CheckData = bCheckData
        Exit Function
' Returns False when an error happens, including an error in the duplicate lookup, so the
' record is not saved.
ErrHandler:
        DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        CheckData = False
        Exit Function
    End Function

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        On Error GoTo ErrHandler
        fraUpdate.Visible = False
        ReFormat()
        SetMenu(True)
        ' mStatus is set before reText so that reText gets the Normal state.
        mStatus = "Normal"
        reText(mStatus)
        dgdTaxInvoice.Enabled = True
        Exit Sub
ErrHandler:
        DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub cmdFind_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFind.Click
        On Error GoTo ErrHandler
        Dim strFilter As String
        strFilter = MakeFilter(txtShipper.Text, " ")
        ' The search runs only when the text is not blank and FindValueID maps the combo text to a
        ' nonempty ID.
        If txtShipper.Text.Trim <> "" And FindValueID(cboFind, cboFind.Text.Trim) <> "" Then
            FindCombo(txtShipper.Text.Trim, FindValueID(cboFind, cboFind.Text.Trim), dgdTaxInvoice)
        End If
        Exit Sub
ErrHandler:
        DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
    End Sub
End Class

Partial Public Class frmListPreVessel

    ''' <summary>
    ''' Opens the edit panel on the current vessel: its fields go to the boxes and OK updates that
    ''' row. The code box stays locked, as a code is set only when a vessel is added.
    ''' </summary>
    Private Sub smnuEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuEdit.Click
        On Error GoTo ErrorHandler
        If dgdPreVessel.CurrentRow Is Nothing Then Exit Sub
        If mStatus = "Normal" And UserRightForm.UserRight("frmListPreVessel", "Edit") Then
            Dim index As Integer = dgdPreVessel.CurrentRow.Index
            mPreVesselId = dgdPreVessel.Item("PRE_VESSEL_ID", index).Value.ToString
            RefreshData(index)
            txtPreVesselCode.Enabled = False
            fraUpdate.Visible = True
            ReFormat()
            SetMenu(False)
            mStatus = "Edit"
            reText(mStatus)
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
        End If
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Find: the vessels whose code, name, voyage or nationality (cboFind) is like the text (its words
    ''' in order, as MakeFilter makes them); all vessels when the text is empty.
    ''' </summary>
    Private Sub cmdFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFind.Click
        On Error GoTo ErrorHandler
        Dim strColumn As String = ""
        Select Case cboFind.Text
            Case "CODE" : strColumn = "PRE_VESSEL_CODE"
            Case "NAME" : strColumn = "PRE_VESSEL"
            Case "VOYAGE" : strColumn = "PRE_VESSEL_VOYAGE"
            Case "NATIONALITY" : strColumn = "NATIONALITY"
        End Select
        If txtPreVessel.Text.Trim = "" Or strColumn = "" Then
            QueryPreVessel(mFilter, 1, 15)
        Else
            oTable = ReadParams(MakeQueryPreVessel("AND " & strColumn & " LIKE @p0 " & mFilter, 15), MakeFilter(txtPreVessel.Text, " "))
            dgdPreVessel.DataSource = oTable
        End If
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

End Class

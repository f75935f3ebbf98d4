' Menu and toolbar handlers for the ICM customer grid form. They share the mode field mStatus,
' which is "Normal", "Edit" or "Add", and the selected key mICMid. Add and Edit start only from
' Normal mode. They disable the grid, show fraUpdate and lock the whole menu through SetMenu until
' the mode changes back. Delete runs one parameterised ADODB delete per selected row and then
' reloads the grid with Query, and Search reloads it with the filter from frmFilter.
Imports VB = Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System.Drawing

Partial Public Class frmICM
    Inherits System.Windows.Forms.Form

#Region "declare variable"

#End Region

#Region " DISABLE & ENABLE MENU "
    ''' <summary>
    ''' Turns the whole MenuStrip on or off so no other menu action can start while a record is
    ''' being added or edited; the ByRef argument is only read.
    ''' </summary>
    Private Sub SetMenu(ByRef argVisible As Boolean)
        On Error GoTo errHandle
        MenuStrip.Enabled = argVisible
        Exit Sub
errHandle:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
#End Region

#Region " Menu Strip and Tool Strip or Tool bar "

    Private Sub smnuEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles smnuEdit.Click
        ' Set once the form has switched into edit mode, so the Catch undoes the UI changes only
        ' if they were actually made.
        Dim started As Boolean = False
        Try
            If dgdCustomer.Rows.Count = 0 Then
                Exit Sub
            End If
            Dim index As Int32
            ' If the grid has rows but no current row, reading Index throws, and the Catch shows
            ' the error with started still False.
            index = dgdCustomer.CurrentRow.Index
            If index >= 0 Then
                ' Edit starts only from Normal mode: it shrinks and locks the grid, takes the
                ' icmID of the current row into mICMid and loads that row with RefreshData.
                If mStatus = "Normal" Then
                    started = True
                    dgdCustomer.Height = 306
                    dgdCustomer.Enabled = False
                    fraUpdate.Visible = True
                    ReFormat()
                    SetMenu(False)
                    mICMid = dgdCustomer("icmID", index).Value.ToString
                    mStatus = "Edit"
                    reText(mStatus)
                    RefreshData(index)
                Else
                    ' right > thong bao.
                    DisplayMessage(True, IIf(gLang = "E", IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "Bạn cần được cấp quyền."), "", 48)

                End If
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
            ' Puts the form back into Normal mode (panel hidden, grid and menu enabled, title
            ' reset) so a failed edit does not leave the menu locked.
            If started Then
                fraUpdate.Visible = False
                ReFormat()
                dgdCustomer.Enabled = True
                SetMenu(True)
                mStatus = "Normal"
                reText(mStatus)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Sets the window caption from the mode; any value other than the three listed leaves the
    ''' caption unchanged.
    ''' </summary>
    Sub reText(ByVal mStatus As String)
        If mStatus = "Normal" Then
            Me.Text = "ICM"
        ElseIf mStatus = "Edit" Then
            Me.Text = "ICM-> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "ICM -> Add."
        End If
    End Sub
    Sub DeleteRow(ByVal index As Int32)
        On Error GoTo errHandle
        Dim rs As New ADODB.Recordset
        Dim rstam As ADODB.Recordset
        Dim Command As New ADODB.Command
        ' Needs the Delete right on "mnumarketingsale"; the confirmation names the row by its a1
        ' column, and the key comes from its icmid column.
        If Not UserRightForm.UserRight("mnumarketingsale", "Delete") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
            Exit Sub
        End If
        Dim strMsg As String
        strMsg = "Delete the Charge: " & dgdCustomer("a1", index).Value.ToString
        If ConfirmMessage(True, strMsg) = MsgBoxResult.Ok Then
            ' ActiveConnection is given the connection string, so ADODB opens its own connection
            ' for this command.
            Command.ActiveConnection = strconn
            Command.CommandText = "delete from icm where icmId= ? "
            Command.Parameters.Append(Command.CreateParameter("icmId", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 50, dgdCustomer("icmid", index).Value.ToString))
            Command.Execute(, , ADODB.CommandTypeEnum.adCmdText)
        End If
        Exit Sub
errHandle:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Sub smnuDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles smnuDelete.Click
        Try
            Dim n As Int32
            n = dgdCustomer.Rows.GetRowCount(DataGridViewElementStates.Selected)

            ' Each selected row is deleted by its grid index, for example 3 selected rows give
            ' three DeleteRow calls, each with its own confirmation. The grid is not reloaded
            ' until all are done, so the indexes stay valid.
            If n > 0 Then
                Dim str As New System.Text.StringBuilder
                Dim i As Integer
                For i = 0 To n - 1
                    DeleteRow(dgdcustomer.SelectedRows.Item(i).Index)
                Next
            End If
            ' Reloads the grid even when nothing was selected or every delete was declined.
            Query("", 1, 0)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub smnuAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles smnuAdd.Click
        Try
            ' Add needs both Normal mode and the Add right. Unlike Edit, it leaves the grid height
            ' as it is and loads no row.
            If mStatus = "Normal" And UserRightForm.UserRight("mnumarketingsale", "Add") Then
                fraUpdate.Visible = True
                dgdCustomer.Enabled = False
                ReFormat()
                SetMenu(False)
                mICMid = "{00000000-0000-0000-0000-000000000000}"
                mStatus = "Add"
                reText(mStatus)
            Else
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub smnuExportExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles smnuExportExcel.Click
        Try
            ' An empty grid is not exported.
            If dgdCustomer.RowCount = 0 Then
                Exit Sub
            End If
            ExportXls.ExportExecel(dgdCustomer, Me)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))

        End Try
    End Sub

    Private Sub smnuSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles smnuSearch.Click
        Try
            ' The form name is stored in gNameForm before frmFilter is shown modally. A result of
            ' "Cancel" means the user backed out; any other query is kept in mFilter and passed to
            ' Query.
            gNameForm = Me.Name
            Microsoft.VisualBasic.Compatibility.VB6.Support.ShowForm(frmFilter, 1, Me)
            If frmFilter.strQuery <> "Cancel" Then
                mFilter = frmFilter.strQuery
                Query("  " & mFilter, 1, 0)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))

        End Try
    End Sub
    Private Sub smnuExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles smnuExit.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportToolStripMenuItem.Click
        Try

        Catch ex As Exception

        End Try
    End Sub


#End Region
End Class

Partial Public Class frmInbound

    Private Sub AddToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem.Click
        Try
            Dim row As Integer
            ' A bill row must be current before a container can be added. With no current row the
            ' exception is swallowed and nothing changes.
            row = dgdHBL.CurrentRow.Index
            If row >= 0 Then
                ' Add mode is only entered from Normal, so a pending add or edit cannot be
                ' overwritten.
                If mStatusContainer = "Normal" And UserRightForm.UserRight("mnuInbound", "Edit") = True Then
                    Me.Button49.Enabled = True
                    Me.txtContainerNo.Enabled = True
                    Me.txtType.Enabled = True
                    Me.txttype_.Enabled = True
                    Me.txtSeal.Enabled = True
                    Me.txtsoKien.Enabled = True
                    Me.txtsoKg.Enabled = True
                    Me.txtCBM.Enabled = True

                    mInboundContainerID = "{00000000-0000-0000-0000-000000000000}"
                    mStatusContainer = "Add"
                Else
                    DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub AddToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem1.Click
        Try
            Try

                ' Unlike the container add, this does not check that a bill row is selected.
                If mStatusDebit = "Normal" And UserRightForm.UserRight("mnuInbound", "Edit") = True Then
                    cmdok_debit.Enabled = True
                    Me.cbocusdebit.Enabled = True
                    Me.cboitemdebit.Enabled = True
                    Me.txtcurrdebit.Enabled = True
                    Me.txtunitdebit.Enabled = True
                    Me.txtquantitydebit.Enabled = True
                    Me.txtunitpricedebit.Enabled = True
                    Me.txtpricenotaxdebit.Enabled = True
                    Me.txtexdebit.Enabled = True
                    Me.txttaxdebit.Enabled = True
                    Me.txtpricetaxdebit.Enabled = True
                    Me.txtpricedebit.Enabled = True
                    Me.txtremarksdebit.Enabled = True
                    Me.chkosdebit.Enabled = True
                    Me.chkpaydebit.Enabled = True
                    Me.txtinvoicedebit.Enabled = True
                    Me.txtpricenotaxvnddebit.Enabled = True
                    Me.txtinvoicenodebit.Enabled = True
                    mDebitID = "{00000000-0000-0000-0000-000000000000}"
                    mStatusDebit = "Add"
                Else
                    DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
                End If

            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try

    End Sub

    Private Sub GroupBox12_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox12.Enter

    End Sub

    Private Sub HistoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HistoryToolStripMenuItem.Click
        Try
            Try

                ' An empty grid is refused first, because CurrentRow would be Nothing and the next
                ' line would throw.
                If dgdHBL.RowCount = 0 Then
                    DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                Dim DrSelect As Integer
                DrSelect = dgdHBL.CurrentRow.Index
                ' The chosen row index is kept in vitri.
                vitri = DrSelect
                If DrSelect >= 0 Then
                    ' The id reaches the history form through gViewHistory, so it must be set
                    ' before Show.
                    gViewHistory = dgdHBL.Item("BLIB_ID", DrSelect).Value.ToString
                    Call frmViewHistory.Show()
                End If


            Catch ex As Exception
                MsgBox(msgErr(Me, Err.Description, ""))
            End Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TabPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Click

    End Sub

    Private Sub ThToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThToolStripMenuItem.Click
        Try
            If mStatusHinh = "Normal" Then

                mHinhID = "{00000000-0000-0000-0000-000000000000}"
                mStatusHinh = "Add"
                cmdOKHinh.Enabled = True
                cmdCancelHinh.Enabled = True
                ButtonX1.Enabled = True

            Else
                General.DisplayMessage(True, "Sorry, the proccess requires an access rigth to carry out.", , MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdCancelHinh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelHinh.Click

        mStatusHinh = "Normal"
        dgdThemhinh.Enabled = True
        ButtonX1.Enabled = False
        cmdOKHinh.Enabled = False
    End Sub

    Private Sub dgdHinh_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdHinh.CellContentClick
        Try

        Catch ex As Exception
            General.DisplayMessage(True, "Xin kiểm tra lại Server.", , MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub dgddebitGrid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgddebitGrid.CellContentClick

    End Sub

    Private Sub dgddebitGrid_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgddebitGrid.MouseUp
        Try
            Dim oc As DataGridViewCell
            Dim mCount As Boolean
            ' Nothing for a Double is 0, so the total starts at zero.
            Dim sum As Double = Nothing
            ' With no rows the total box keeps its old value.
            If dgddebitGrid.Rows.Count = 0 Then Exit Sub
            mCount = True
            For Each oc In dgddebitGrid.SelectedCells
                Try
                    ' The cell text is converted to Double implicitly. Empty, null or non-numeric
                    ' cells throw and are skipped. For example, 10, "abc" and 2.5 give 12.5.
                    sum += oc.Value.ToString
                Catch ex As Exception

                End Try

            Next
            Try

                ' A digit count of -1 uses the regional default number of decimal places.
                txtsumSelect.Text = FormatNumber(sum.ToString, -1)
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try

    End Sub

End Class

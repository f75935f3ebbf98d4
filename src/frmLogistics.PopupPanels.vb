Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Public Class frmLogistics

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        GroupBox5.Visible = False

    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Try
            gNameForm = Me.Name
            VB6.ShowForm(frmFilter, VB6.FormShowConstants.Modal, Me)
            If frmFilter.strQuery = "Cancel" Then Exit Sub
            mFilter = frmFilter.strQuery
            QueryShipper("  " & mFilter, 1, 0)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try

    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening

    End Sub

    Private Sub DebitToolStripMenuItem_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DebitToolStripMenuItem.MouseDown

    End Sub

    Private Sub DebitToolStripMenuItem_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DebitToolStripMenuItem.MouseMove

    End Sub

    Private Sub DebitToolStripMenuItem_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DebitToolStripMenuItem.MouseUp

    End Sub

    Private Sub GroupBox12_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox12.Enter

    End Sub

    Private Sub GroupBox4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox4.Enter

    End Sub

    Private Sub GroupBox4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox4.MouseDown
        X = e.X
        Y = e.Y
        Mdown = True
    End Sub

    Private Sub GroupBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox4.MouseMove
        If Mdown = True Then
            GroupBox4.Left = e.X - X + GroupBox4.Left
            GroupBox4.Top = e.Y - Y + GroupBox4.Top
        End If
    End Sub

    Private Sub GroupBox4_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox4.MouseUp
        If Mdown = True Then
            Mdown = False
            GroupBox4.Left = e.X - X + GroupBox4.Left
            GroupBox4.Top = e.Y - Y + GroupBox4.Top
        End If
    End Sub

    Private Sub GroupBox5_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox5.Enter

    End Sub

    Private Sub GroupBox5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox5.MouseDown
        X = e.X
        Y = e.Y
        Mdown = True
    End Sub

    Private Sub GroupBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox5.MouseMove
        If Mdown = True Then
            GroupBox5.Left = e.X - X + GroupBox5.Left
            GroupBox5.Top = e.Y - Y + GroupBox5.Top
        End If
    End Sub

    Private Sub GroupBox5_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox5.MouseUp
        If Mdown = True Then
            Mdown = False
            GroupBox5.Left = e.X - X + GroupBox5.Left
            GroupBox5.Top = e.Y - Y + GroupBox5.Top
        End If
    End Sub

    Private Sub ThToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThToolStripMenuItem.Click
        Try
            If mStatusHinh = "Normal" Then

                mHinhID = "{00000000-0000-0000-0000-000000000000}"
                mStatusHinh = "Add"
                cmdOKHinh.Enabled = True
                cmdCancelHinh.Enabled = True
                ButtonX2.Enabled = True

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
        ButtonX2.Enabled = False
        cmdOKHinh.Enabled = False
    End Sub

    Private Sub dgdHinh_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdHinh.CellContentClick
        Try

        Catch ex As Exception
            General.DisplayMessage(True, "Xin kiểm tra lại Server.", , MsgBoxStyle.Exclamation)
        End Try
    End Sub

End Class

Partial Public Class frmTaxInvoice

    Private Sub GroupBox3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox3.Enter

    End Sub

    Private Sub GroupBox3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox3.MouseDown
        X = e.X
        Y = e.Y
        Mdown = True
    End Sub

    Private Sub GroupBox3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox3.MouseMove
        If Mdown = True Then
            GroupBox3.Left = e.X - X + GroupBox3.Left
            GroupBox3.Top = e.Y - Y + GroupBox3.Top
        End If
    End Sub

    Private Sub GroupBox3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox3.MouseUp
        If Mdown = True Then
            Mdown = False
            GroupBox3.Left = e.X - X + GroupBox3.Left
            GroupBox3.Top = e.Y - Y + GroupBox3.Top
        End If
    End Sub

End Class

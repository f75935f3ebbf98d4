''' <summary>
''' A notice box: the caller puts the text in txtnoidung (multi-line, read-only) and shows it with
''' ShowDialog; OK, Enter or Esc closes it.
''' </summary>
Public Class frmThongbao
    Private Sub frmThongbao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = IIf(gLang = "E", "Notice", "Thông báo")
        txtnoidung.SelectionStart = 0
        txtnoidung.SelectionLength = 0
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub
End Class

Partial Public Class frmCantruCongnoNhapXuat

    ''' <summary>
    ''' The date range is used only while the (From...To...) box is checked.
    ''' </summary>
    Private Sub chkFromTo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFromTo.CheckedChanged
        dtpFrom.Enabled = chkFromTo.Checked
        dtpto.Enabled = chkFromTo.Checked
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the statement grid, as the last run left it, to an Excel workbook.
    ''' </summary>
    Private Sub cmdstatement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdstatement.Click
        Try
            ExportXls.ExportExecel(dgdStatement, Me)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

End Class

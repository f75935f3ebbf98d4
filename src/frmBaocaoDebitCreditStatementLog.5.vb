Partial Public Class frmBaocaoDebitCreditStatementLog

    ''' <summary>
    ''' Loads the customer list and syncs the date pickers with the (From...To...) box once, as
    ''' CheckedChanged does not fire for the initial state.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        dtpFrom.Enabled = chkFromTo.Checked
        dtpto.Enabled = chkFromTo.Checked
        QueryAgency()
    End Sub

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

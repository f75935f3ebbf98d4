Partial Public Class frmBaocaoDebitCreditStatementLog

    ''' <summary>
    ''' Loads the customer list. The date pickers stay open: the statement filters by their range
    ''' whether or not (From...To...) is checked.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        QueryAgency()
    End Sub

    ''' <summary>
    ''' Nothing to do: the query filters by the date range in both modes, so the pickers stay open;
    ''' the box only chooses between all customers and the one named.
    ''' </summary>
    Private Sub chkFromTo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFromTo.CheckedChanged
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

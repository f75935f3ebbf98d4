Partial Public Class frmCheckPayLog

    ''' <summary>
    ''' Loads the customer list. The date pickers stay open: the statement filters by their range
    ''' whether or not (From...To...) is checked.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        QueryAgency()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A click on a paid tick box writes it to that logistics charge's paycheck column (debit or
    ''' credit slot), as Check pay does. dgData4 and dgData6 are never filled here, so their rows
    ''' carry no slot and nothing is written for them.
    ''' </summary>
    Private Sub dgData_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgData.CellContentClick, dgData2.CellContentClick, dgData4.CellContentClick, dgData6.CellContentClick
        ' table, key, paycheck column, grid's id column
        Dim target() As String = {"logistics", "blob_id", "paycheckdebit", "bl_id"}
        If sender Is dgData2 Then target = New String() {"logistics", "blob_id", "paycheckcredit", "bl_id2"}
        frmCheckpay.SavePayCheck(CType(sender, DataGridView), e, target)
    End Sub

    ''' <summary>
    ''' Selects the clicked row whole, so the charge line being checked stands out.
    ''' </summary>
    Private Sub dgData_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgData.CellClick
        If e.RowIndex >= 0 Then dgData.Rows(e.RowIndex).Selected = True
    End Sub

    ''' <summary>
    ''' Nothing to do: the grid's own cell events do the work.
    ''' </summary>
    Private Sub dgData6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgData6.Click
    End Sub

End Class

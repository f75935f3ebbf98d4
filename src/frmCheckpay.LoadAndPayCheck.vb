Partial Public Class frmCheckpay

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
    ''' A click on a paid tick box writes it to that charge's paycheck column (debit or credit
    ''' slot, outbound or inbound).
    ''' </summary>
    Private Sub dgData_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgData.CellContentClick, dgData2.CellContentClick, dgData4.CellContentClick, dgData6.CellContentClick
        ' table, key, paycheck column, grid's id column
        Dim target() As String = {"outbound", "blob_id", "paycheckdebit", "bl_id"}
        If sender Is dgData2 Then target = New String() {"outbound", "blob_id", "paycheckcredit", "bl_id2"}
        If sender Is dgData4 Then target = New String() {"inbound", "blib_id", "paycheckdebit", "bl_idIB"}
        If sender Is dgData6 Then target = New String() {"inbound", "blib_id", "paycheckcredit", "bl_id2IB"}
        SavePayCheck(CType(sender, DataGridView), e, target)
    End Sub

    ''' <summary>
    ''' Commits a click on a paid tick box at once (a grid otherwise keeps the tick pending until the
    ''' cell is left) and writes it to target = {table, key, paycheck column, grid's id column}, in
    ''' the slot whose number the charge row carries in Tag, set as the grid is filled; the total
    ''' rows carry none. Check Pay Logistics saves its ticks through it too.
    ''' </summary>
    Friend Shared Sub SavePayCheck(ByVal grid As DataGridView, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs, ByVal target() As String)
        If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 AndAlso TypeOf grid.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then
            grid.CommitEdit(DataGridViewDataErrorContexts.Commit)
            If grid.Rows(e.RowIndex).Tag Is Nothing Then Exit Sub
            ExecParams("UPDATE " & target(0) & " SET " & target(2) & grid.Rows(e.RowIndex).Tag & " = @p0 WHERE " & target(1) & " = @p1", CBool(grid.Item(e.ColumnIndex, e.RowIndex).Value), grid.Item(target(3), e.RowIndex).Value)
        End If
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

''' <summary>
''' A Windows Forms class whose methods all have empty bodies and take the standard (sender, e)
''' event-handler arguments, so it adds no behaviour of its own beyond what the base form and
''' designer code provide; only the load method is tied to an event here, through its Handles
''' clause.
''' </summary>
Public Class frm

    Private Sub txtTigiaCredit6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    
    End Sub

    ''' <summary>
    ''' Runs each time the form raises its Load event, just before it is first shown, because of the
    ''' Handles MyBase.Load clause; with an empty body, loading performs no extra setup here.
    ''' </summary>
    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub dgddebitGrid_outbound_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub cbocusgoods_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label245_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txttaxdebit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label237_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtGWGoods_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label246_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtNuocsanxuatGoods_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class

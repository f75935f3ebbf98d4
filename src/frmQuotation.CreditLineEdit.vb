Imports System.Text
Partial Public Class frmQuotation

    Private Sub DeleteToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem1.Click
        ' Deletec rate Value 
        Try

            If dgdCreditGrid.Rows.Count = 0 Then
                Exit Sub
            End If
            ' Only fully selected rows count. A focused cell without a row selection gives 0 and
            ' shows the prompt.
            Dim rowCount As Integer = dgdCreditGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)
            If rowCount = 0 Then
                DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If rowCount > 0 Then
                Dim sFailureMessage As StringBuilder = New StringBuilder()
                ' Rows are deleted by the id read from the grid, and the grid is only reloaded
                ' after the loop, so SelectedRows indexes stay valid throughout.
                For i As Integer = 0 To rowCount - 1
                    Deleterowcredit(dgdCreditGrid.SelectedRows(i).Index)
                Next i
            End If
            queryrateCredit()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub EditToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles EditToolStripMenuItem1.Click
        Try
            ' With no current row, CurrentRow is Nothing and the exception is swallowed, so
            ' nothing happens.
            Dim index As Integer = dgdCreditGrid.CurrentRow.Index
            If index >= 0 Then
                If mStatusRateCredit = "Normal" And UserRightForm.UserRight("mnuquotation", "Edit") = True Then
                    QueryCombo()
                    TabControl1.Visible = True
                    ' The id is taken before RefreshDatarateCredit loads the row into the fields.
                    mRateCreditId = dgdCreditGrid.Item("outboundfreightid_Credit", index).Value.ToString()
                    RefreshDatarateCredit(index)
                    mStatusRateCredit = "Edit"
                    reTextrate(mStatusRateCredit)
                    cmdok_credit.Enabled = True
                Else
                    DisplayMessage(True, IIf(gLang = "E", IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmdnguoccredit_Click(sender As Object, e As EventArgs) Handles cmdnguoccredit.Click
        Dim _price, thue, giatruocthue, A, B As Double
        Try
            _price = CDbl(txtpricecredit.Text)
            thue = CDbl(txtpricetaxcredit.Text)
            A = 0
            B = 0
            giatruocthue = _price - thue
            Dim thuesuat As Double = FormatNumber(((_price - giatruocthue) / giatruocthue) * 100, 2)
            txttaxcredit.Text = thuesuat
            ' The tax is rounded before the net is recomputed, so the unit price is derived from
            ' total − rounded tax.
            txtpricenotaxvndcredit.Text = Math.Round(giatruocthue)
            txtpricetaxcredit.Text = (Math.Round(CDbl(txtpricetaxcredit.Text)))
            txtpricenotaxvndcredit.Text = (CDbl(txtpricecredit.Text) - CDbl(txtpricetaxcredit.Text))
            A = (CDbl(txtpricenotaxvndcredit.Text) / CDbl(txtexcredit.Text))
            B = (A / CDbl(txtquantitycredit.Text))
            txtunitpricecredit.Text = B
            ' The unrounded tax, before-tax amount and total are put back afterwards, so only the
            ' tax rate and unit price keep derived values.
            txtpricetaxcredit.Text = thue
            txtpricenotaxvndcredit.Text = giatruocthue
            txtpricecredit.Text = _price
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtexcredit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtexcredit.TextChanged
        Try
            ' Local net is the foreign net times the exchange rate. For example, 100 x 23,000 =
            ' 2,300,000.000.
            txtpricenotaxvndcredit.Text = FormatNumber(CDbl(txtpricenotaxcredit.Text) * CDbl(txtexcredit.Text), 3)
            txttaxcredit_TextChanged(sender, e)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txttaxcredit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttaxcredit.TextChanged
        Try
            ' Tax is taken from the foreign net, not from the formatted local net. For example,
            ' 100 x 23,000 x 10 / 100 = 230,000.000.
            txtpricetaxcredit.Text = FormatNumber(CDbl(txtpricenotaxcredit.Text) * CDbl(txtexcredit.Text) * CDbl(txttaxcredit.Text) / 100, 3)
            ' The total reads back the two formatted boxes, so it depends on tax having been
            ' written first.
            txtpricecredit.Text = FormatNumber(CDbl(txtpricetaxcredit.Text) + CDbl(txtpricenotaxvndcredit.Text), 3)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtunitpricecredit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtunitpricecredit.TextChanged
        Try

            ' This is the first step of the forward chain: unit price, then foreign net, then
            ' local net, then tax, then total. For example, 50 x 2 = 100.000. If either box is not
            ' numeric, the whole chain stops here and the later fields keep their old values.
            txtpricenotaxcredit.Text = FormatNumber(CDbl(txtunitpricecredit.Text) * CDbl(txtquantitycredit.Text), 3)
            txtexcredit_TextChanged(sender, e)
            txttaxcredit_TextChanged(sender, e)
        Catch ex As Exception
        End Try
    End Sub

End Class

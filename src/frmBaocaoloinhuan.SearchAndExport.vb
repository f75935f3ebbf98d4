Partial Public Class frmBaocaoloinhuan
    Inherits System.Windows.Forms.Form

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim i As Integer
        Try
            iol()
            Dim dt As DataSet
            Dim dThu, dChi As Double
            If chkall.Checked = True Then
                dThu = 0
                dChi = 0
                dt = New DataSet
                'Tinh lai
                For i = 0 To Me.DataGridView1.RowCount - 2
                    ' The loop stops at RowCount - 2, so the last grid row is never added. A cell
                    ' that is empty or not numeric is skipped rather than ending the sum.
                    Try
                        dThu += CDbl(Me.DataGridView1.Item("Column18", i).Value.ToString)
                    Catch ex As Exception
                        Continue For
                    End Try

                Next
                txttongthu.Text = FormatNumber(dThu.ToString, 0)
                ' Net profit uses the exact income sum, not its rounded display text. If
                ' txttongchi is not numeric, CDbl throws and the outer
                ' Catch also skips the row colouring.
                txtnetProfit.Text = FormatNumber(dThu - CDbl(Me.txttongchi.Text), 0)
            Else
                txttongthu.Text = ""
                txttongchi.Text = ""
                txtnetProfit.Text = ""
            End If
            ' Unlike the sum, this covers every row. A row without a profit figure, such as the
            ' grid's new-row placeholder, has nothing to colour and is skipped.
            For i = 0 To DataGridView1.Rows.Count - 1
                If Not IsNumeric(Me.DataGridView1.Item("Column18", i).Value) Then Continue For
                If CDbl(Me.DataGridView1.Item("Column18", i).Value.ToString) > 0 Then
                    DataGridView1.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                ElseIf CDbl(Me.DataGridView1.Item("Column18", i).Value.ToString) < 0 Then
                    DataGridView1.Rows(i).DefaultCellStyle.ForeColor = Color.Red
                Else
                    DataGridView1.Rows(i).DefaultCellStyle.ForeColor = Color.Blue
                End If
            Next
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            Try
                ' An empty first grid (no rows besides the new-row placeholder) stops both exports,
                ' even when DataGridView2 has rows.
                If GridIsEmpty(Me.DataGridView1) Then
                    Exit Sub
                End If
                ExportXls.ExportExecel(DataGridView1, Me)
                ExportXls.ExportExecel(DataGridView2, Me)
            Catch ex As Exception
                MsgBox(msgErr(Me, ex.Message, ""))
            End Try
        Catch ex As Exception

        End Try
    End Sub
End Class

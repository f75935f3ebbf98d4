' Handles the courier document form's mouse and grid events. GroupBox3 can be dragged: MouseDown
' records the grab point and sets Mdown, MouseMove and MouseUp shift the box by the pointer's
' offset from that point, and MouseUp clears Mdown. Clicking the Pay, PayCredit or CheckPrint cell
' in DataGridView1 looks up that row's CourierID in the courierDocument table through ADODB and
' writes the flipped flag back, along with details and date for the two payment columns.
' Right-clicks on the grid first move the current cell and selection to the clicked row. Most
' handlers swallow exceptions silently.
Partial Public Class frmCourierDocumnet
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Records where inside GroupBox3 the button went down and starts a drag; X, Y and Mdown are
    ''' then read by the move and up handlers.
    ''' </summary>
    Private Sub GroupBox3_MouseDown1(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles GroupBox3.MouseDown
        Try
            Try
                X = e.X
                Y = e.Y
                Mdown = True
            Catch ex As Exception

            End Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' While a drag is on, moves GroupBox3 by the pointer's offset from the grab point. e.X is
    ''' relative to the box, so with a grab at X=10 and a move to e.X=25, Left grows by 15 and the
    ''' pointer sits at 10 inside the box again.
    ''' </summary>
    Private Sub GroupBox3_MouseMove1(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles GroupBox3.MouseMove
        Try
            Try
                If Mdown = True Then
                    GroupBox3.Left = e.X - X + GroupBox3.Left
                    GroupBox3.Top = e.Y - Y + GroupBox3.Top
                End If
            Catch ex As Exception

            End Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Ends the drag and applies the final offset the same way as MouseMove, so a release after the
    ''' last move event still lands the box under the pointer.
    ''' </summary>
    Private Sub GroupBox3_MouseUp1(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles GroupBox3.MouseUp
        Try
            Try
                If Mdown = True Then
                    Mdown = False
                    GroupBox3.Left = e.X - X + GroupBox3.Left
                    GroupBox3.Top = e.Y - Y + GroupBox3.Top
                End If

            Catch ex As Exception

            End Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Copies only the date part of DateTimePicker6 into TextBox5, turned into text by the implicit
    ''' Date to String conversion.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        Try
            TextBox5.Text = DateTimePicker6.Value.Date

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same as Button16, from DateTimePicker5 into TextBox4.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Try
            TextBox4.Text = DateTimePicker5.Value.Date

        Catch ex As Exception

        End Try
    End Sub

    Private Sub DateTimePicker6_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker6.ValueChanged

    End Sub

    ''' <summary>
    ''' Shows GroupBox3 after reading the selected-row count; any error jumps to L0 and shows a
    ''' message built by msgErr.
    ''' </summary>
    Private Sub CreditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreditToolStripMenuItem.Click
        On Error GoTo L0
        Dim i As Integer
        i = DataGridView1.Rows.GetRowCount(DataGridViewElementStates.Selected)
        GroupBox3.Visible = True
        Exit Sub
' Reached only through On Error; the Exit Sub above keeps the normal path from showing the
' message.
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Try

            Dim indexrow As Integer
            indexrow = DataGridView1.CurrentRow.Index
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Toggles one flag of a courier document when its grid cell is clicked. Each of the three
    ''' branches matches the column name case-insensitively, finds the record by the row's CourierID
    ''' and writes through an updatable ADODB recordset.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        Try

            ' An empty grid has no CurrentRow, so leave before reading it.
            If DataGridView1.RowCount = 0 Then Exit Sub
            Dim indexrow As Integer
            indexrow = DataGridView1.CurrentRow.Index
            Dim cIndex As Integer = e.ColumnIndex
            Dim rIndex As Integer = e.RowIndex

            '//Chờ khi có click vào các button được khai báo trên gridview
            If cIndex < 0 Then Exit Sub

            'xu ly su kien cho buttonn edit
            If UCase(DataGridView1.Columns(cIndex).Name) = "PAY" And DataGridView1.CurrentCellAddress.Y = indexrow Then

                Dim ds As New DataSet
                Dim rs As New ADODB.Recordset
                Try


                    ' CourierID identifies the record; single quotes are doubled so an ID like A'1
                    ' becomes 'A''1' and stays one SQL string literal.
                    Dim ID As String = DataGridView1.Item("CourierID", indexrow).Value.ToString
                    Dim sql As String = " select * from courierDocument where courierid='" & ID.Replace("'", "''") & "' "

                    ' The Open arguments are ADO cursor type 2 (dynamic), lock type 3 (optimistic)
                    ' and option 1 (command text), giving a recordset that Update can write back.
                    rs.Open(sql, strconn, 2, 3, 1)
                    ' EOF at once means no row has that CourierID, and nothing is written.
                    If rs.EOF = False Then

                        ' The stored value is the opposite of the grid's: a grid value of "False"
                        ' stores "True", anything else stores "False".
                        If DataGridView1.Item("pay", indexrow).Value = "False" Then
                            rs.Fields("Pay").Value = "True"
                        Else
                            rs.Fields("Pay").Value = "False"
                        End If
                        ' Details and date are saved from the same row along with the flag; a cell
                        ' holding Nothing makes ToString throw and lands in the Catch below.
                        rs.Fields("Details").Value = DataGridView1.Item("details", indexrow).Value.ToString
                        rs.Fields("date").Value = DataGridView1.Item("date_", indexrow).Value.ToString
                        rs.Update()


                    End If

                    rs.Close()


                Catch ex As Exception
                    ' On failure the error is shown and the recordset is closed, since the
                    ' rs.Close above was skipped.
                    DisplayMessage(True, Err.Description, "", 48)
                    CloseRecordset(rs)

                End Try
            End If
            'xu ly su kien cho buttonn edit exp credit
            If UCase(DataGridView1.Columns(cIndex).Name) = "PAYCREDIT" And DataGridView1.CurrentCellAddress.Y = indexrow Then

                Dim ds As New DataSet
                Dim rs As New ADODB.Recordset
                Try


                    ' Same steps as the Pay branch, for the credit flag with its own details and
                    ' date columns.
                    Dim ID As String = DataGridView1.Item("CourierID", indexrow).Value.ToString
                    Dim sql As String = " select * from courierDocument where courierid='" & ID.Replace("'", "''") & "' "

                    rs.Open(sql, strconn, 2, 3, 1)
                    If rs.EOF = False Then

                        If DataGridView1.Item("paycredit", indexrow).Value = "False" Then
                            rs.Fields("Paycredit").Value = "True"
                        Else
                            rs.Fields("Paycredit").Value = "False"
                        End If
                        rs.Fields("Detailscredit").Value = DataGridView1.Item("detailscredit", indexrow).Value.ToString
                        rs.Fields("datecredit").Value = DataGridView1.Item("datecredit", indexrow).Value.ToString
                        rs.Update()


                    End If

                    rs.Close()


                Catch ex As Exception
                    DisplayMessage(True, Err.Description, "", 48)
                    CloseRecordset(rs)

                End Try
            End If
            ' Same lookup, but only the checkprint flag is flipped; no other field is written.
            If UCase(DataGridView1.Columns(cIndex).Name) = "CHECKPRINT" And DataGridView1.CurrentCellAddress.Y = indexrow Then

                Dim ds As New DataSet
                Dim rs As New ADODB.Recordset
                Try


                    Dim ID As String = DataGridView1.Item("CourierID", indexrow).Value.ToString
                    Dim sql As String = " select * from courierDocument where courierid='" & ID.Replace("'", "''") & "' "

                    rs.Open(sql, strconn, 2, 3, 1)
                    If rs.EOF = False Then

                        If DataGridView1.Item("checkprint", indexrow).Value = "False" Then
                            rs.Fields("checkprint").Value = "True"
                        Else
                            rs.Fields("checkprint").Value = "False"
                        End If
                        rs.Update()


                    End If

                    rs.Close()


                Catch ex As Exception
                    DisplayMessage(True, Err.Description, "", 48)
                    CloseRecordset(rs)

                End Try
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Hands the whole grid and this form to ExportExecel.
    ''' </summary>
    Private Sub ExportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ExportExecel(DataGridView1, Me)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A right-click makes the clicked cell current, so handlers reading CurrentRow see that row;
    ''' RowIndex &gt;= 0 leaves out the column header.
    ''' </summary>
    Private Sub DataGridView1_CellMouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown
        Try
            If e.Button = MouseButtons.Right AndAlso e.RowIndex >= 0 Then
                DataGridView1.CurrentCell = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' On a right-click over a cell, selects that row alone unless it is already selected, which
    ''' keeps an existing multi-row selection when the click falls inside it.
    ''' </summary>
    Private Sub DataGridView1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ' sender is the grid; the late-bound HitTest tells which part of it was hit.
                Dim ht As DataGridView.HitTestInfo = sender.HitTest(e.X, e.Y)
                If ht.Type = DataGridViewHitTestType.Cell Then
                    If Not DataGridView1.Rows(ht.RowIndex).Selected Then
                        DataGridView1.ClearSelection()
                        DataGridView1.Rows(ht.RowIndex).Selected = True
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cboPricedebit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPricedebit.TextChanged

    End Sub

    Private Sub cbopriceCredit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbopriceCredit.TextChanged

    End Sub

    ''' <summary>
    ''' Ticks checkprint in the grid only, without writing to the database; the loop ends at Count -
    ''' 2, so with 5 rows indices 0 to 3 are set.
    ''' </summary>
    Private Sub cmdSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim index As Integer
        Try


            For index = 0 To DataGridView1.Rows.Count - 2
                DataGridView1.Item("checkprint", index).Value = True

            Next


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clears checkprint on every grid row, from 0 to Count - 1, again only in the grid and not in
    ''' the table.
    ''' </summary>
    Private Sub cmdUnAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim index As Integer
        Try
            Try


                For index = 0 To DataGridView1.Rows.Count - 1
                    DataGridView1.Item("checkprint", index).Value = False

                Next


            Catch ex As Exception

            End Try

        Catch ex As Exception

        End Try
    End Sub
End Class

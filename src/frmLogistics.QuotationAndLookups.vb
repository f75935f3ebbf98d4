' Event handlers for the logistics form fill port names from port codes, link a quotation's
' freight rows to the current logistics record, open the history view for the chosen HBL row, keep
' VND out of the debit and credit currency boxes, and total the selected grid cells. The port
' lookups run when focus leaves a code combo. Button22 stamps mLogisticsID onto every freight row
' of the chosen quotation, then reloads and renumbers the debit and credit grids so they show the
' newly linked rows. The selection totals are computed on MouseUp, so they reflect the selection
' once the drag ends.
Imports System.Data.SqlClient
Imports ADODB
Imports DevComponents.DotNetBar
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop

Partial Public Class frmLogistics
    Inherits System.Windows.Forms.Form

    Private Sub cbopodcode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbopodcode.Leave
        Try
            Dim rowReader As New DataSet
            Dim strSelect As String
            ' Single quotes in the typed code are doubled so the value stays one SQL literal, e.g.
            ' O'X becomes 'O''X'. Only the first matching row is used; with no match, or if the
            ' query throws, txtPOD keeps its current text.
            strSelect = "select port from port where port_code='" & Replace(cbopodcode.Text, "'", "''") & "'"
            rowReader = ReadDataSet(strSelect)
            If rowReader.Tables(0).Rows.Count > 0 Then
                txtPOD.Text = rowReader.Tables(0).Rows(0).Item("port").ToString
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cbopodcode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbopodcode.SelectedIndexChanged

    End Sub


    Private Sub cbopolCode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbopolCode.Leave
        Try
            Dim rowReader As New DataSet
            Dim strSelect As String
            ' Same lookup as the POD handler, feeding txtPOL from the port-of-loading code.
            strSelect = "select port from port where port_code='" & Replace(cbopolCode.Text, "'", "''") & "'"
            rowReader = ReadDataSet(strSelect)
            If rowReader.Tables(0).Rows.Count > 0 Then
                txtPOL.Text = rowReader.Tables(0).Rows(0).Item("port").ToString
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub cbopolCode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbopolCode.SelectedIndexChanged

    End Sub





    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        Try
            Try
                Dim rowReader As New DataSet
                Dim Cmd As New ADODB.Command
                Dim rs As New ADODB.Recordset
                Dim strSQL As String

                ' The FROM clause is appended with no leading space, so the select list in
                ' strCarrierSelect has to end with whitespace.
                strSQL = strCarrierSelect
                strSQL = strSQL & "FROM logisticsfreight "
                ' The quotation id comes from FindValueID applied to the combo's current text,
                ' with quotes doubled as in the port lookups.
                strSQL = strSQL & "WHERE quotationid='" & Replace(FindValueID(cboquotationNo, cboquotationNo.Text), "'", "''") & "'  "

                ' A dynamic cursor with optimistic locking lets the loop below edit each row and
                ' save it through Update.
                rs.Open(strSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
                Try
                With rs
                    If Not rs.EOF Then rs.MoveFirst()
                    Do While Not rs.EOF
                        ' Each matching freight row gets the current mLogisticsID wrapped in
                        ' braces, so an id abc is stored as {abc}.
                        .Fields("logisticsid").Value = "{" & mLogisticsID & "}"
                        .Update()
                        .MoveNext()
                    Loop
                End With
                Finally
                    ' The recordset is closed in Finally, so it is released even when an update
                    ' throws partway through.
                    CloseRecordset(rs)
                End Try

                'Update cho debit
                Call Querydebit(0)
                InsertAutoNumberToGrid(dgddebitGrid)
                Call QueryCredit(0)
                InsertAutoNumberToGrid(dgdCreditGrid)
            Catch ex As Exception
                DisplayMessage(True, Err.Description, "", 48)
            End Try
        Catch ex As Exception

        End Try
    End Sub


    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click


    End Sub

    Private Sub HistoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HistoryToolStripMenuItem.Click
        Try
            Try
                Dim rowReader As New DataSet

                ' An empty grid shows a message, in English when gLang is "E", and returns before
                ' CurrentRow is read.
                If dgdHBL.RowCount = 0 Then
                    DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", 48)
                    Exit Sub
                End If

                Dim DrSelect As Integer
                ' The row index is also kept in the shared vitri field, and gViewHistory is
                ' assigned the row's BLoB_ID before frmViewHistory is shown.
                DrSelect = dgdHBL.CurrentRow.Index
                vitri = DrSelect
                If DrSelect >= 0 Then
                    gViewHistory = dgdHBL.Item("BLoB_ID", DrSelect).Value.ToString
                    Call frmViewHistory.Show()
                End If


            Catch ex As Exception
                MsgBox(msgErr(Me, Err.Description, ""))
            End Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtcurrdebit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtcurrdebit.TextChanged
        Try
            ' UCase makes the check ignore case, so vnd or Vnd is also replaced. Setting the text
            ' to USD raises TextChanged again, but USD fails the test, so the handler does not
            ' repeat.
            If UCase(txtcurrdebit.Text) = "VND" Then
                DisplayMessage(True, "Xin lỗi, DALNOREL chỉ chấp nhận Nguyên tệ (VND thể hiện phía sau.)", "", 48)
                txtcurrdebit.Text = "USD"
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtcurrcredit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtcurrcredit.TextChanged
        Try
            ' Same currency rule as the debit box, applied to the credit currency.
            If UCase(txtcurrcredit.Text) = "VND" Then
                DisplayMessage(True, "Xin lỗi, DALNOREL chỉ chấp nhận Nguyên tệ (VND thể hiện phía sau.)", "", 48)
                txtcurrcredit.Text = "USD"
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgddebitGrid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgddebitGrid.CellContentClick

    End Sub

    Private Sub dgddebitGrid_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgddebitGrid.MouseUp
        Try
            Dim oc As DataGridViewCell
            Dim mCount As Boolean
            Dim sum As Double = Nothing
            If dgddebitGrid.Rows.Count = 0 Then Exit Sub
            mCount = True
            For Each oc In dgddebitGrid.SelectedCells
                Try
                    ' Each cell value is turned into text and converted to Double for the
                    ' addition. Empty or non-numeric cells throw and are skipped, so selecting 10,
                    ' abc and 2.5 gives 12.5.
                    sum += oc.Value.ToString
                Catch ex As Exception

                End Try

            Next
            Try

                ' A digit count of -1 tells FormatNumber to use the regional default for decimal
                ' places.
                txtsumSelect.Text = FormatNumber(sum.ToString, -1)
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try

    End Sub

    Private Sub dgdCreditGrid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdCreditGrid.CellContentClick

    End Sub

    Private Sub dgdCreditGrid_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgdCreditGrid.MouseUp
        Try
            Dim oc As DataGridViewCell
            Dim mCount As Boolean
            Dim sum As Double = Nothing
            If dgdCreditGrid.Rows.Count = 0 Then Exit Sub
            mCount = True
            For Each oc In dgdCreditGrid.SelectedCells
                Try

                    ' Same summing rule as the debit grid; the total goes to txtsumSelect1.
                    sum += oc.Value.ToString
                Catch ex As Exception

                End Try
            Next
            Try
                txtsumSelect1.Text = FormatNumber(sum.ToString, -1)
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try
    End Sub
End Class

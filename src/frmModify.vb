Option Strict Off
Option Explicit On
' Sửa bảng (Tools > Option > Modify Table): loads the rows of the table named in txtTable into the
' grid, where they are changed, added or deleted; Save writes each changed row back to that table
' (the row is found by all its original values).
Public Class frmModify
    Public oTable As DataTable
    ''' <summary>The table oTable was read from.</summary>
    Private mTable As String = ""

    Private Function Allowed() As Boolean
        Allowed = gIsCALTEZAAdmin Or UserRight("frmModify", "Edit")
        If Not Allowed Then DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
    End Function

    Private Sub cmdLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoad.Click
        On Error GoTo ErrHandler
        ' A table name can not be a parameter: only a plain name is taken, and it is bracketed.
        If Not System.Text.RegularExpressions.Regex.IsMatch(txtTable.Text.Trim, "^[A-Za-z_][A-Za-z0-9_]*$") Then
            DisplayMessage(True, IIf(gLang = "E", "The table name is invalid.", "Tên bảng không hợp lệ."), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Not Allowed() Then Exit Sub
        mTable = txtTable.Text.Trim
        oTable = ReadTable("SELECT * FROM [" & mTable & "]")
        ' Mono's grid keeps a row begun on its new line (also one that Save committed behind its back) through a new DataSource
        ' and then takes the table's last row for its new line. It drops that row when it binds again (its BindingContext reset)
        ' with the new line current; a move there begins a row where none is begun and may stop a line above, hence two.
        If dgdList.NewRowIndex >= 0 Then dgdList.CurrentCell = dgdList.Rows(dgdList.NewRowIndex).Cells(0)
        If dgdList.NewRowIndex >= 0 Then dgdList.CurrentCell = dgdList.Rows(dgdList.NewRowIndex).Cells(0)
        dgdList.BindingContext = Nothing
        dgdList.DataSource = oTable
        InsertAutoNumberToGrid(dgdList)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>" WHERE" matching every original value of the row (IS NULL for a null), its values after args.</summary>
    Private Function WhereOriginal(ByVal r As DataRow, ByVal args As List(Of Object)) As String
        Dim parts As New List(Of String)
        For Each c As DataColumn In oTable.Columns
            Dim v As Object = r(c, DataRowVersion.Original)
            If IsDBNull(v) Then
                parts.Add("[" & c.ColumnName & "] IS NULL")
            Else
                parts.Add("[" & c.ColumnName & "] = @p" & args.Count)
                args.Add(v)
            End If
        Next
        Return " WHERE " & String.Join(" AND ", parts.ToArray())
    End Function

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        On Error GoTo ErrHandler
        If oTable Is Nothing OrElse mTable = "" Then Exit Sub
        If Not Allowed() Then Exit Sub
        dgdList.EndEdit()
        ' A row typed into the grid's new line is still pending while it is current: commit it too.
        BindingContext(oTable).EndCurrentEdit()
        Dim n As Integer = 0
        For Each r As DataRow In oTable.Rows
            Dim args As New List(Of Object)
            Dim sql As String = ""
            Dim cols As New List(Of String)
            Select Case r.RowState
                Case DataRowState.Added
                    Dim vals As New List(Of String)
                    For Each c As DataColumn In oTable.Columns
                        If Not IsDBNull(r(c)) Then
                            cols.Add("[" & c.ColumnName & "]")
                            vals.Add("@p" & args.Count)
                            args.Add(r(c))
                        End If
                    Next
                    If cols.Count > 0 Then sql = "INSERT INTO [" & mTable & "] (" & String.Join(", ", cols.ToArray()) & ") VALUES (" & String.Join(", ", vals.ToArray()) & ")"
                Case DataRowState.Modified
                    For Each c As DataColumn In oTable.Columns
                        cols.Add("[" & c.ColumnName & "] = @p" & args.Count)
                        args.Add(r(c))
                    Next
                    sql = "UPDATE [" & mTable & "] SET " & String.Join(", ", cols.ToArray()) & WhereOriginal(r, args)
                Case DataRowState.Deleted
                    sql = "DELETE FROM [" & mTable & "]" & WhereOriginal(r, args)
            End Select
            If sql <> "" Then n = n + ExecParams(sql, args.ToArray())
        Next
        oTable.AcceptChanges()
        DisplayMessage(True, IIf(gLang = "E", "Saved: ", "Đã lưu: ") & n & " row(s).", "", MsgBoxStyle.Information)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub dgdList_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgdList.DataError
        DisplayMessage(True, e.Exception.Message, "", MsgBoxStyle.Exclamation)
    End Sub
End Class

Option Strict Off
Option Explicit On
''' <summary>
''' The user's settings in table UserSetting (UserId, ParmId, CParm, BParm); keys are "Form.control".
''' </summary>
Public Class UserSetting
    Public Function GetCParm(ByVal parmId As String, Optional ByVal defaultValue As String = "") As String
        Dim v As Object = ScalarParams("SELECT CParm FROM UserSetting WHERE UserId = @p0 AND ParmId = @p1", strUserId, parmId)
        If v Is Nothing OrElse IsDBNull(v) Then Return defaultValue
        Return v.ToString
    End Function

    Public Sub SetCParm(ByVal parmId As String, ByVal value As String)
        If ExecParams("UPDATE UserSetting SET CParm = @p2 WHERE UserId = @p0 AND ParmId = @p1", strUserId, parmId, value & "") = 0 Then
            ExecParams("INSERT INTO UserSetting (UserId, ParmId, CParm) VALUES (@p0, @p1, @p2)", strUserId, parmId, value & "")
        End If
    End Sub

    ''' <summary>A flag not yet saved is True: the lists' Display items (their only callers) show a column until the user hides it.</summary>
    Public Function GetBParm(ByVal parmId As String) As Boolean
        Dim v As Object = ScalarParams("SELECT BParm FROM UserSetting WHERE UserId = @p0 AND ParmId = @p1", strUserId, parmId)
        Return v Is Nothing OrElse IsDBNull(v) OrElse CBool(v)
    End Function

    Public Sub SetBParm(ByVal parmId As String, ByVal value As Boolean)
        If ExecParams("UPDATE UserSetting SET BParm = @p2 WHERE UserId = @p0 AND ParmId = @p1", strUserId, parmId, value) = 0 Then
            ExecParams("INSERT INTO UserSetting (UserId, ParmId, BParm) VALUES (@p0, @p1, @p2)", strUserId, parmId, value)
        End If
    End Sub

    ''' <summary>Saves the column widths of grid gridName on the open form formName ("form.grid.column.Width").</summary>
    Public Sub SaveDataGridColumnWidth(ByVal gridName As String, ByVal formName As String)
        Dim grid As DataGridView = FindGrid(formName, gridName)
        If grid Is Nothing Then Exit Sub
        For Each c As DataGridViewColumn In grid.Columns
            SetCParm(formName & "." & gridName & "." & c.Name & ".Width", CStr(c.Width))
        Next
    End Sub

    ''' <summary>Gives the grids of the open form formName the column widths saved for them.</summary>
    Friend Sub LoadDataGridColumnWidth(ByVal formName As String)
        Dim tb As DataTable = ReadParams("SELECT ParmId, CParm FROM UserSetting WHERE UserId = @p0 AND ParmId LIKE @p1", strUserId, formName & ".%.Width")
        For Each r As DataRow In tb.Rows
            Dim parts() As String = r("ParmId").ToString.Split("."c)
            If parts.Length = 4 AndAlso IsNumeric(r("CParm")) Then
                Dim grid As DataGridView = FindGrid(formName, parts(1))
                If grid IsNot Nothing AndAlso grid.Columns.Contains(parts(2)) Then grid.Columns(parts(2)).Width = CInt(r("CParm"))
            End If
        Next
    End Sub

    Private Function FindGrid(ByVal formName As String, ByVal gridName As String) As DataGridView
        For Each f As Form In Application.OpenForms
            If String.Compare(f.Name, formName, True) = 0 Then
                Dim found() As Control = f.Controls.Find(gridName, True)
                If found.Length > 0 AndAlso TypeOf found(0) Is DataGridView Then Return found(0)
            End If
        Next
        Return Nothing
    End Function
End Class

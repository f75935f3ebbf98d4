' Stand-in for ADODB (Microsoft ActiveX Data Objects, COM): Recordset and RecordsetClass.
' Open reads the rows from SQL Server into a table; Update writes the current row back to the
' table named in the SELECT's FROM (INSERT after AddNew, otherwise UPDATE of the changed columns),
' finding the row by its first column when that is an ...id column, else by all its old values.
Imports System.Data
Imports System.Text.RegularExpressions

Namespace ADODB

    Public Class Recordset

        Private mTable As DataTable
        Private mPos As Integer
        Private mSource As String
        Private mConnection As Object
        Private mValues As New List(Of Object)

        Public Sub Open(Optional Source As Object = Nothing, Optional ActiveConnection As Object = Nothing, Optional CursorType As CursorTypeEnum = CursorTypeEnum.adOpenUnspecified, Optional LockType As LockTypeEnum = LockTypeEnum.adLockUnspecified, Optional Options As Integer = -1)
            If mTable IsNot Nothing Then Throw AdoError(ErrOpen, "Operation is not allowed when the object is open.")
            Prepare(Source, ActiveConnection)
            Load()
        End Sub

        ' Takes the statement, its parameter values and its connection from Source.
        Friend Sub Prepare(Source As Object, ActiveConnection As Object)
            mValues.Clear()
            If TypeOf Source Is Command Then
                Dim cmd As Command = Source
                mSource = cmd.CommandText
                mValues.AddRange(cmd.Parameters.Values())
                mConnection = If(ActiveConnection, cmd.ActiveConnection)
            Else
                mSource = CStr(Source)
                mConnection = ActiveConnection
            End If
        End Sub

        Friend Sub Load(Optional rows As DataTable = Nothing)
            mTable = If(rows, Run(mConnection, NumberMarks(mSource), mValues, 0))
            mPos = 0
        End Sub

        Public Sub Close()
            CheckOpen()
            mTable = Nothing
        End Sub

        Public Sub Requery(Optional Options As Integer = -1)
            CheckOpen()
            Load()
        End Sub

        Public ReadOnly Property State As Integer
            Get
                Return If(mTable Is Nothing, ObjectStateEnum.adStateClosed, ObjectStateEnum.adStateOpen)
            End Get
        End Property

        Public ReadOnly Property EOF As Boolean
            Get
                CheckOpen()
                Return mPos >= mTable.Rows.Count
            End Get
        End Property

        Public ReadOnly Property RecordCount As Integer
            Get
                CheckOpen()
                Return mTable.Rows.Count
            End Get
        End Property

        Public ReadOnly Property Fields As Fields
            Get
                CheckOpen()
                Return New Fields(Me, mTable)
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Object) As Field
            Get
                Return Fields(Index)
            End Get
        End Property

        Public Sub MoveFirst()
            CheckOpen()
            If mTable.Rows.Count = 0 Then Throw AdoError(ErrBofEof, "Either BOF or EOF is True, or the current record has been deleted. Requested operation requires a current record.")
            SavePending()
            mPos = 0
        End Sub

        Public Sub MoveNext()
            CurrentRow()
            SavePending()
            mPos += 1
        End Sub

        Public Sub AddNew(Optional FieldList As Object = Nothing, Optional Values As Object = Nothing)
            CheckOpen()
            SavePending()
            mTable.Rows.Add(mTable.NewRow())
            mPos = mTable.Rows.Count - 1
            If FieldList IsNot Nothing Then SetValues(FieldList, Values)
        End Sub

        ' adEditAdd after AddNew, adEditInProgress after a field of the current row is set, until Update.
        Public ReadOnly Property EditMode As EditModeEnum
            Get
                CheckOpen()
                If mPos < 0 OrElse mPos >= mTable.Rows.Count Then Return EditModeEnum.adEditNone
                Select Case mTable.Rows(mPos).RowState
                    Case DataRowState.Added : Return EditModeEnum.adEditAdd
                    Case DataRowState.Modified : Return EditModeEnum.adEditInProgress
                    Case Else : Return EditModeEnum.adEditNone
                End Select
            End Get
        End Property

        ' Drops the current row's pending change: a row begun by AddNew goes, an edited row gets its old values.
        Public Sub CancelUpdate()
            Dim row As DataRow = CurrentRow()
            If row.RowState = DataRowState.Added Then
                mTable.Rows.Remove(row)
                If mPos > 0 Then mPos -= 1
            Else
                row.RejectChanges()
            End If
        End Sub

        Public Sub Update(Optional Fields As Object = Nothing, Optional Values As Object = Nothing)
            CurrentRow()
            If Fields IsNot Nothing Then SetValues(Fields, Values)
            SavePending()
        End Sub

        ' Searches from the current row (after SkipRecords) for the first row meeting a criterion
        ' such as "Col = 'x'", "Col LIKE 'x%'" or "Col = 5"; with none, ends on EOF (or BOF).
        Public Sub Find(Criteria As String, Optional SkipRecords As Integer = 0, Optional SearchDirection As Integer = 1, Optional Start As Object = Nothing)
            CheckOpen()
            Dim m As Match = Regex.Match(Criteria, "^\s*\[?(\w+)\]?\s*(<>|<=|>=|=|<|>|LIKE)\s*(.*?)\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If Not m.Success Then Throw AdoError(ErrCommand, "Arguments are of the wrong type, are out of acceptable range, or are in conflict with one another.")
            Dim column As DataColumn = Fields(m.Groups(1).Value).Column
            Dim op As String = m.Groups(2).Value.ToUpperInvariant()
            Dim text As String = m.Groups(3).Value
            Dim quoted As Boolean = text.StartsWith("'") OrElse text.StartsWith("#")
            If quoted Then text = text.Substring(1, text.Length - 2).Replace("''", "'")
            Dim direction As Integer = If(SearchDirection < 0, -1, 1)
            Dim i As Integer = mPos + SkipRecords * direction
            While i >= 0 AndAlso i < mTable.Rows.Count
                If Matches(mTable.Rows(i)(column), op, text, quoted) Then
                    mPos = i
                    Exit Sub
                End If
                i += direction
            End While
            mPos = If(direction > 0, mTable.Rows.Count, -1)
        End Sub

        Private Shared Function Matches(value As Object, op As String, text As String, quoted As Boolean) As Boolean
            If IsDBNull(value) Then Return False
            If op = "LIKE" Then
                Dim pattern As String = "^" & Regex.Escape(text).Replace("%", ".*").Replace("_", ".") & "$"
                Return Regex.IsMatch(CStr(Field.ToAdo(value)), pattern, RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            End If
            Dim c As Integer
            If TypeOf value Is Guid Then
                c = String.Compare(Field.ToAdo(value), "{" & text.Trim("{"c, "}"c) & "}", True)
            ElseIf Not quoted OrElse TypeOf value Is Date Then
                c = Comparer.Default.Compare(value, Field.ToColumn(text, value.GetType()))
            Else
                c = String.Compare(CStr(value), text, True)
            End If
            Select Case op
                Case "=" : Return c = 0
                Case "<>" : Return c <> 0
                Case "<" : Return c < 0
                Case ">" : Return c > 0
                Case "<=" : Return c <= 0
                Case Else : Return c >= 0
            End Select
        End Function

        Private Sub SetValues(names As Object, values As Object)
            If TypeOf names Is Array Then
                For i As Integer = 0 To CType(names, Array).Length - 1
                    Fields(CType(names, Array).GetValue(i)).Value = CType(values, Array).GetValue(i)
                Next
            Else
                Fields(names).Value = values
            End If
        End Sub

        Private Sub CheckOpen()
            If mTable Is Nothing Then Throw AdoError(ErrClosed, "Operation is not allowed when the object is closed.")
        End Sub

        Friend Function CurrentRow() As DataRow
            CheckOpen()
            If mPos < 0 OrElse mPos >= mTable.Rows.Count Then Throw AdoError(ErrBofEof, "Either BOF or EOF is True, or the current record has been deleted. Requested operation requires a current record.")
            Return mTable.Rows(mPos)
        End Function

        ' Writes the current row's pending change, if any, to the server.
        Private Sub SavePending()
            If mPos < 0 OrElse mPos >= mTable.Rows.Count Then Exit Sub
            Dim row As DataRow = mTable.Rows(mPos)
            If row.RowState = DataRowState.Unchanged Then Exit Sub
            Dim m As Match = Regex.Match(mSource, "\bFROM\s+((\[[^\]]+\]|[\w#]+)(\s*\.\s*(\[[^\]]+\]|\w+))*)", RegexOptions.IgnoreCase)
            Dim table As String = m.Groups(1).Value
            Dim values As New List(Of Object)
            Dim names As New List(Of String)
            For Each col As DataColumn In mTable.Columns
                If row.RowState = DataRowState.Added Then
                    If IsDBNull(row(col)) Then Continue For
                ElseIf Equals(row(col, DataRowVersion.Original), row(col)) Then
                    Continue For
                End If
                names.Add("[" & col.ColumnName & "]")
                values.Add(row(col))
            Next
            If row.RowState = DataRowState.Added Then
                If names.Count = 0 Then
                    Run(mConnection, "INSERT INTO " & table & " DEFAULT VALUES", values, 0)
                Else
                    Run(mConnection, "INSERT INTO " & table & " (" & String.Join(", ", names) & ") VALUES (" & Marks(values.Count) & ")", values, 0)
                End If
            ElseIf names.Count > 0 Then
                Dim where As String = RowWhere(table, row, values.Count + 1, values)
                For i As Integer = 0 To names.Count - 1
                    names(i) = names(i) & " = @p" & (i + 1)
                Next
                Run(mConnection, "UPDATE " & table & " SET " & String.Join(", ", names) & " WHERE " & where, values, 0)
            End If
            row.AcceptChanges()
        End Sub

        ' A WHERE clause that finds exactly this row as it was read: by the first column when it
        ' is an ...id column and that finds one row, else by all the row's non-null old values.
        ' Its parameters are numbered from first and appended to values.
        Private Function RowWhere(table As String, row As DataRow, first As Integer, values As List(Of Object)) As String
            Dim tries As New List(Of List(Of DataColumn))
            Dim key As DataColumn = mTable.Columns(0)
            If key.ColumnName.EndsWith("id", StringComparison.OrdinalIgnoreCase) AndAlso Not IsDBNull(row(key, DataRowVersion.Original)) Then
                tries.Add(New List(Of DataColumn) From {key})
            End If
            Dim all As New List(Of DataColumn)
            For Each col As DataColumn In mTable.Columns
                If Not IsDBNull(row(col, DataRowVersion.Original)) Then all.Add(col)
            Next
            tries.Add(all)
            Dim found As Integer = 0
            For Each cols As List(Of DataColumn) In tries
                Dim keyValues As New List(Of Object)
                For Each col As DataColumn In cols
                    keyValues.Add(row(col, DataRowVersion.Original))
                Next
                found = CInt(Run(mConnection, "SELECT COUNT(*) FROM " & table & " WHERE " & WhereText(cols, 1), keyValues, 0).Rows(0)(0))
                If found = 1 Then
                    values.AddRange(keyValues)
                    Return WhereText(cols, first)
                End If
            Next
            If found = 0 Then Throw AdoError(ErrNoRow, "Row cannot be located for updating. Some values may have been changed since it was last read.")
            Throw AdoError(ErrKeyInfo, "Key column information is insufficient or incorrect. Too many rows were affected by update.")
        End Function

        Private Shared Function WhereText(cols As List(Of DataColumn), first As Integer) As String
            If cols.Count = 0 Then Return "1 = 0"
            Dim parts As New List(Of String)
            For Each col As DataColumn In cols
                parts.Add("[" & col.ColumnName & "] = @p" & (first + parts.Count))
            Next
            Return String.Join(" AND ", parts)
        End Function

        Private Shared Function Marks(count As Integer) As String
            Dim list As New List(Of String)
            For i As Integer = 1 To count
                list.Add("@p" & i)
            Next
            Return String.Join(", ", list)
        End Function

    End Class

    Public Class RecordsetClass
        Inherits Recordset
    End Class

End Namespace

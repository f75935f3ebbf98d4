Option Strict Off
Option Explicit On
' Các hàm cho combo, lưới và tìm kiếm (combo, grid and search helpers).
Partial Module Module_CSCL

    ''' <summary>Clears the combo and adds one PDSAListItemString per row: ID = valueField, Value (shown) = displayField.</summary>
    Public Sub loadDataToObject(ByVal combo As Object, ByVal strSQL As String, ByVal valueField As String, ByVal displayField As String)
        combo.Items.Clear()
        loadDataToObjectNoClear(combo, strSQL, valueField, displayField)
    End Sub

    ''' <summary>As loadDataToObjectNoClear: its callers clear the list themselves, and some load it twice.</summary>
    Public Sub loadDataToObject_(ByVal combo As Object, ByVal strSQL As String, ByVal valueField As String, ByVal displayField As String)
        loadDataToObjectNoClear(combo, strSQL, valueField, displayField)
    End Sub

    ''' <summary>As loadDataToObject, appending to the items already there.</summary>
    Public Sub loadDataToObjectNoClear(ByVal combo As Object, ByVal strSQL As String, ByVal valueField As String, ByVal displayField As String)
        Dim tb As DataTable = ReadTable(strSQL)
        For Each r As DataRow In tb.Rows
            Dim item As New PDSAListItemString
            item.ID = r(valueField).ToString
            item.Value = r(displayField).ToString
            combo.Items.Add(item)
        Next
    End Sub

    ''' <summary>ID of the item whose shown Value is displayText, "" when none.</summary>
    Public Function FindValueID(ByVal combo As Object, ByVal displayText As String) As String
        If displayText Is Nothing Then Return ""
        For Each item As Object In combo.Items
            If TypeOf item Is PDSAListItemString AndAlso item.Value = displayText Then Return item.ID
        Next
        For Each item As Object In combo.Items
            If TypeOf item Is PDSAListItemString AndAlso String.Compare(Trim(item.Value), Trim(displayText), True) = 0 Then Return item.ID
        Next
        Return ""
    End Function

    ''' <summary>Value shown for the item whose ID is id (braces and case ignored), "" when none.</summary>
    Public Function FindIDValue(ByVal combo As Object, ByVal id As String) As String
        Dim i As Integer = FindItemID(combo, id)
        If i < 0 Then Return ""
        Return combo.Items(i).Value
    End Function

    ''' <summary>Index of the item that shows the text value (case ignored), -1 when none.</summary>
    Public Function FindItemValueStr(ByVal combo As Object, ByVal value As String) As Integer
        For i As Integer = 0 To combo.Items.Count - 1
            If String.Compare(combo.Items(i).ToString, value, True) = 0 Then Return i
        Next
        Return -1
    End Function

    ''' <summary>Index of the item whose ID is id, -1 when none.</summary>
    Public Function FindItemID(ByVal combo As Object, ByVal id As String) As Integer
        Dim key As String = Trim(id & "").Trim("{"c, "}"c)
        For i As Integer = 0 To combo.Items.Count - 1
            Dim item As Object = combo.Items(i)
            If TypeOf item Is PDSAListItemString AndAlso String.Compare(Trim(item.ID & "").Trim("{"c, "}"c), key, True) = 0 Then Return i
        Next
        Return -1
    End Function

    ''' <summary>Gán số thứ tự: row numbers 1..n in the row headers of the rows present now.</summary>
    Public Sub InsertAutoNumberToGrid(ByVal grid As DataGridView)
        For Each r As DataGridViewRow In grid.Rows
            If Not r.IsNewRow Then r.HeaderCell.Value = CStr(r.Index + 1)
        Next
    End Sub

    Public Sub SetDefaultGrid(ByVal grid As DataGridView, ByVal bkColor As Color, ByVal cellBkColor As Color, ByVal cellFrColor As Color, ByVal selBkColor As Color, ByVal selFrColor As Color, ByVal align As DataGridViewContentAlignment, ByVal font As Font)
        grid.BackgroundColor = bkColor
        With grid.DefaultCellStyle
            .BackColor = cellBkColor
            .ForeColor = cellFrColor
            .SelectionBackColor = selBkColor
            .SelectionForeColor = selFrColor
            .Alignment = align
            .Font = font
        End With
    End Sub

    ''' <summary>"Search in column" combo: one item per visible grid column, ID = column name, Value = header text.</summary>
    Public Sub LoadComboFind(ByVal cboFind As ComboBox, ByVal grid As DataGridView)
        cboFind.Items.Clear()
        For Each c As DataGridViewColumn In grid.Columns
            If c.Visible Then
                Dim item As New PDSAListItemString
                item.ID = c.Name
                item.Value = c.HeaderText
                cboFind.Items.Add(item)
            End If
        Next
    End Sub

    ''' <summary>Selects and scrolls to the first row whose cell in column columnKey contains findText.</summary>
    Public Sub FindCombo(ByVal findText As String, ByVal columnKey As String, ByVal grid As DataGridView)
        If Not grid.Columns.Contains(columnKey) Then Exit Sub
        For Each r As DataGridViewRow In grid.Rows
            Dim v As Object = r.Cells(columnKey).Value
            If Not r.IsNewRow AndAlso v IsNot Nothing AndAlso InStr(1, v.ToString, findText, CompareMethod.Text) > 0 Then
                If r.Cells(columnKey).Visible Then grid.CurrentCell = r.Cells(columnKey)
                grid.ClearSelection()
                r.Selected = True
                grid.FirstDisplayedScrollingRowIndex = r.Index
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>Picker call-back: puts gSearchID (else gSearchCode) into combo gSCombo of the open form gSForm.</summary>
    Public Sub SearchCombo()
        For Each f As Form In Application.OpenForms
            If String.Compare(f.Name, gSForm, True) = 0 Then
                If gSCombo = "" Then Exit Sub
                Dim found() As Control = f.Controls.Find(gSCombo, True)
                If found.Length = 0 Then Exit Sub
                Dim i As Integer = -1
                If TypeOf found(0) Is ComboBox Then i = FindItemID(found(0), gSearchID)
                If i >= 0 Then
                    CType(found(0), ComboBox).SelectedIndex = i
                    found(0).Text = CType(found(0), ComboBox).Items(i).ToString
                ElseIf gSearchCode <> "" Then
                    found(0).Text = gSearchCode
                End If
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>Type letter (C, V, D, B, N) of a filter field, from FilterList.FieldType; "C" when not set.</summary>
    Public Function FilType(ByVal tableId As String, ByVal fieldId As String) As String
        Dim v As Object = ScalarParams("SELECT FieldType FROM FilterList WHERE TableId = @p0 AND FieldId = @p1", tableId, fieldId)
        If v Is Nothing OrElse IsDBNull(v) OrElse Trim(v.ToString) = "" Then Return "C"
        Return UCase(Trim(v.ToString))
    End Function
End Module

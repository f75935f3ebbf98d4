Option Strict Off
Option Explicit On
' Xuất lưới ra Excel (grid to a new Excel workbook).
Module ExportXls
    ''' <summary>Writes the header texts and cell values of the grid's visible columns into a new workbook and shows Excel.</summary>
    Public Sub ExportExecel(ByVal grid As DataGridView, ByVal owner As Form)
        Dim cols As New List(Of DataGridViewColumn)
        For Each c As DataGridViewColumn In grid.Columns
            If c.Visible Then cols.Add(c)
        Next
        cols.Sort(Function(a, b) a.DisplayIndex.CompareTo(b.DisplayIndex))
        If owner IsNot Nothing Then owner.Cursor = Cursors.WaitCursor
        Try
            Dim xl As New Microsoft.Office.Interop.Excel.Application
            Dim wb As Object = xl.Workbooks.Add()
            Dim ws As Object = wb.Worksheets(1)
            For j As Integer = 0 To cols.Count - 1
                ws.Cells(1, j + 1).Value = cols(j).HeaderText
            Next
            Dim r As Integer = 2
            For Each row As DataGridViewRow In grid.Rows
                If row.Visible And Not row.IsNewRow Then
                    For j As Integer = 0 To cols.Count - 1
                        Dim v As Object = row.Cells(cols(j).Index).Value
                        If v IsNot Nothing AndAlso Not IsDBNull(v) Then ws.Cells(r, j + 1).Value = IIf(TypeOf v Is Guid, v.ToString, v)
                    Next
                    r += 1
                End If
            Next
            xl.Visible = True
        Finally
            If owner IsNot Nothing Then owner.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>True when the grid holds no rows besides the new-row placeholder, so an export would write none.</summary>
    Public Function GridIsEmpty(ByVal grid As DataGridView) As Boolean
        Return grid.RowCount = 0 OrElse (grid.RowCount = 1 AndAlso grid.Rows(0).IsNewRow)
    End Function
End Module

' Totals the grid's rows by service category into form fields. Each row of DataGridView1 is
' classified by the code found in its Column12 text, and its Column16 and Column17 values are
' added to that category's plain field and underscore field. ILC, IFC, OFC and ICB rows also add a
' quantity to the matching _SL field. The method zeroes every accumulator first, so it should run
' after the grid is filled and can be rerun safely. Bad cell values are skipped per row, and any
' other error is shown in a message box.
Imports System.Data.SQLClient
Partial Public Class frmBaocaoloinhuan
    Inherits System.Windows.Forms.Form


    Public Sub SumReport()
        Try
            ' The loop below only adds to these fields, so without this reset a second call would
            ' double every total.
            Me.ILC = 0
            Me.IFC = 0
            Me.OLC = 0
            Me.OFC = 0
            Me.ICB = 0
            Me.TK = 0
            Me.CUS = 0
            Me.WH = 0
            Me.CLD = 0
            Me.CSL = 0
            Me.NDC = 0
            Me.YDC = 0
            Me.other = 0

            Me.ILC_ = 0
            Me.IFC_ = 0
            Me.OLC_ = 0
            Me.OFC_ = 0
            Me.ICB_ = 0
            Me.TK_ = 0
            Me.CUS_ = 0
            Me.WH_ = 0
            Me.CLD_ = 0
            Me.CSL_ = 0
            Me.NDC_ = 0
            Me.YDC_ = 0
            Me.other_ = 0

            Me.ILC_SL = 0
            Me.IFC_SL = 0
            Me.OLC_SL = 0
            Me.OFC_SL = 0
            Me.ICB_SL = 0
            Me.TK_SL = 0
            Me.CUS_SL = 0
            Me.WH_SL = 0
            Me.CLD_SL = 0
            Me.CSL_SL = 0
            Me.NDC_SL = 0
            Me.YDC_SL = 0
            Me.other_SL = 0

            ' Iterates by index over RowCount, reading cells by column name, so the grid must
            ' contain columns named Column12, Column16, Column17, Column7, Column8 and lcl.
            For lop As Integer = 0 To DataGridView1.RowCount - 1
                ' UCase with Like "*code*" is a case-insensitive substring test, and the ElseIf
                ' chain means the first matching code wins. For example, "ifc export" becomes "IFC
                ' EXPORT", fails *ILC* and matches *IFC*. Text holding both ILC and TK counts only
                ' under ILC.
                If UCase(DataGridView1.Item("Column12", lop).Value) Like "*ILC*" Then
                    Try
                        ' CDbl throws on empty or non-numeric text, and the catch then skips the
                        ' row. If Column17 fails after Column16 converted, the Column16 amount has
                        ' already been added.
                        Me.ILC += CDbl(DataGridView1.Item("Column16", lop).Value)
                        Me.ILC_ += CDbl(DataGridView1.Item("Column17", lop).Value)
                    Catch ex As Exception
                    End Try
                    ' The quantity has its own Try so a bad quantity cell does not stop the
                    ' amounts above from being counted.
                    Try
                        ' For ILC the quantity comes from the single lcl column.
                        Me.ILC_SL += CDbl(DataGridView1.Item("lcl", lop).Value)
                    Catch ex As Exception
                    End Try
                ElseIf UCase(DataGridView1.Item("Column12", lop).Value) Like "*IFC*" Then
                    Try
                        Me.IFC += CDbl(DataGridView1.Item("Column16", lop).Value)
                        Me.IFC_ += CDbl(DataGridView1.Item("Column17", lop).Value)
                    Catch ex As Exception
                    End Try
                    Try
                        ' For IFC the quantity is the sum of two columns; cells of 2 and 1 add 3
                        ' to IFC_SL, and if either cell fails to convert nothing is added.
                        Me.IFC_SL += CDbl(DataGridView1.Item("Column7", lop).Value) + CDbl(DataGridView1.Item("Column8", lop).Value)
                    Catch ex As Exception
                    End Try
                ElseIf UCase(DataGridView1.Item("Column12", lop).Value) Like "*OLC*" Then
                    Try
                        Me.OLC += CDbl(DataGridView1.Item("Column16", lop).Value)
                        Me.OLC_ += CDbl(DataGridView1.Item("Column17", lop).Value)
                    Catch ex As Exception
                    End Try
                    Try
                    Catch ex As Exception
                    End Try
                ElseIf UCase(DataGridView1.Item("Column12", lop).Value) Like "*OFC*" Then
                    Try
                        Me.OFC += CDbl(DataGridView1.Item("Column16", lop).Value)
                        Me.OFC_ += CDbl(DataGridView1.Item("Column17", lop).Value)
                    Catch ex As Exception
                    End Try
                    Try
                        ' OFC takes its quantity the same way as IFC, from Column7 plus Column8.
                        Me.OFC_SL += CDbl(DataGridView1.Item("Column7", lop).Value) + CDbl(DataGridView1.Item("Column8", lop).Value)
                    Catch ex As Exception
                    End Try

                ElseIf UCase(DataGridView1.Item("Column12", lop).Value) Like "*ICB*" Then
                    Try
                        Me.ICB += CDbl(DataGridView1.Item("Column16", lop).Value)
                        Me.ICB_ += CDbl(DataGridView1.Item("Column17", lop).Value)
                    Catch ex As Exception
                    End Try
                    Try
                        ' ICB takes its quantity from lcl, like ILC.
                        Me.ICB_SL += CDbl(DataGridView1.Item("lcl", lop).Value)
                    Catch ex As Exception
                    End Try
                ElseIf UCase(DataGridView1.Item("Column12", lop).Value) Like "*TK*" Then
                    ' From TK onward only the two amount fields are accumulated, so the _SL fields
                    ' for TK, CUS, WH, CLD, CSL, NDC, YDC and other stay at zero.
                    Try
                        Me.TK += CDbl(DataGridView1.Item("Column16", lop).Value)
                        Me.TK_ += CDbl(DataGridView1.Item("Column17", lop).Value)
                    Catch ex As Exception
                    End Try
                ElseIf UCase(DataGridView1.Item("Column12", lop).Value) Like "*CUS*" Then
                    Try
                        Me.CUS += CDbl(DataGridView1.Item("Column16", lop).Value)
                        Me.CUS_ += CDbl(DataGridView1.Item("Column17", lop).Value)
                    Catch ex As Exception
                    End Try
                ElseIf UCase(DataGridView1.Item("Column12", lop).Value) Like "*WH*" Then
                    Try
                        Me.WH += CDbl(DataGridView1.Item("Column16", lop).Value)
                        Me.WH_ += CDbl(DataGridView1.Item("Column17", lop).Value)
                    Catch ex As Exception
                    End Try
                ElseIf UCase(DataGridView1.Item("Column12", lop).Value) Like "*CLD*" Then
                    Try
                        Me.CLD += CDbl(DataGridView1.Item("Column16", lop).Value)
                        Me.CLD_ += CDbl(DataGridView1.Item("Column17", lop).Value)
                    Catch ex As Exception
                    End Try
                ElseIf UCase(DataGridView1.Item("Column12", lop).Value) Like "*CSL*" Then
                    Try
                        Me.CSL += CDbl(DataGridView1.Item("Column16", lop).Value)
                        Me.CSL_ += CDbl(DataGridView1.Item("Column17", lop).Value)
                    Catch ex As Exception
                    End Try
                ElseIf UCase(DataGridView1.Item("Column12", lop).Value) Like "*NDC*" Then
                    Try
                        Me.NDC += CDbl(DataGridView1.Item("Column16", lop).Value)
                        Me.NDC_ += CDbl(DataGridView1.Item("Column17", lop).Value)
                    Catch ex As Exception
                    End Try
                ElseIf UCase(DataGridView1.Item("Column12", lop).Value) Like "*YDC*" Then
                    Try
                        Me.YDC += CDbl(DataGridView1.Item("Column16", lop).Value)
                        Me.YDC_ += CDbl(DataGridView1.Item("Column17", lop).Value)
                    Catch ex As Exception
                    End Try
                Else
                    ' Rows whose Column12 contains none of the codes above are totalled under
                    ' other.
                    Try
                        Me.other += CDbl(DataGridView1.Item("Column16", lop).Value)
                        Me.other_ += CDbl(DataGridView1.Item("Column17", lop).Value)
                    Catch ex As Exception
                    End Try
                End If
            Next
        Catch ex As Exception
            ' Errors outside the per-row catches end the loop early, and the fields keep the
            ' partial sums from the rows already processed.
            MessageBox.Show(ex.Message)
        End Try

    End Sub
End Class

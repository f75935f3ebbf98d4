' On load, the form fills the second grid with thirteen fixed, numbered rows whose two item
' columns hold the same code. Releasing the mouse over either grid totals the selected cells into
' txtsum, so users can add up any block of figures they highlight. One button opens the Windows
' calculator. A search button reloads the customer combo box from the database, filtered by the
' search text. Each handler catches and ignores its own exceptions, so a failure raises no error
' to the user.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Rendering
Imports System.Runtime.InteropServices
Imports CrystalDecisions.Windows.Forms
Partial Public Class frmBaocaoloinhuan
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each Rows.Add(1) appends one row, and the three assignments after it address that row by a
    ''' fixed index from 0 to 12. The indices only line up when the grid holds no data rows before
    ''' this runs. If any step throws, the remaining rows are simply not filled.
    ''' </summary>
    Private Sub frmFormMonthReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DataGridView2.Rows.Add(1)
            DataGridView2.Item("no", 0).Value = "1"
            DataGridView2.Item("items", 0).Value = "ILC"
            DataGridView2.Item("itemsen", 0).Value = "ILC"
            DataGridView2.Rows.Add(1)
            DataGridView2.Item("no", 1).Value = "2"
            DataGridView2.Item("items", 1).Value = "IFC"
            DataGridView2.Item("itemsen", 1).Value = "IFC"
            DataGridView2.Rows.Add(1)
            DataGridView2.Item("no", 2).Value = "3"
            DataGridView2.Item("items", 2).Value = "OLC"
            DataGridView2.Item("itemsen", 2).Value = "OLC"
            DataGridView2.Rows.Add(1)
            DataGridView2.Item("no", 3).Value = "4"
            DataGridView2.Item("items", 3).Value = "OFC"
            DataGridView2.Item("itemsen", 3).Value = "OFC"
            DataGridView2.Rows.Add(1)
            DataGridView2.Item("no", 4).Value = "5"
            DataGridView2.Item("items", 4).Value = "ICB"
            DataGridView2.Item("itemsen", 4).Value = "ICB"
            DataGridView2.Rows.Add(1)
            DataGridView2.Item("no", 5).Value = "6"
            DataGridView2.Item("items", 5).Value = "TK"
            DataGridView2.Item("itemsen", 5).Value = "TK"
            DataGridView2.Rows.Add(1)
            DataGridView2.Item("no", 6).Value = "7"
            DataGridView2.Item("items", 6).Value = "CUS"
            DataGridView2.Item("itemsen", 6).Value = "CUS"
            DataGridView2.Rows.Add(1)
            DataGridView2.Item("no", 7).Value = "8"
            DataGridView2.Item("items", 7).Value = "WH"
            DataGridView2.Item("itemsen", 7).Value = "WH"
            DataGridView2.Rows.Add(1)
            DataGridView2.Item("no", 8).Value = "9"
            DataGridView2.Item("items", 8).Value = "CLD"
            DataGridView2.Item("itemsen", 8).Value = "CLD"
            DataGridView2.Rows.Add(1)
            DataGridView2.Item("no", 9).Value = "10"
            DataGridView2.Item("items", 9).Value = "CSL"
            DataGridView2.Item("itemsen", 9).Value = "CSL"
            DataGridView2.Rows.Add(1)
            DataGridView2.Item("no", 10).Value = "11"
            DataGridView2.Item("items", 10).Value = "NDC"
            DataGridView2.Item("itemsen", 10).Value = "NDC"
            DataGridView2.Rows.Add(1)
            DataGridView2.Item("no", 11).Value = "12"
            DataGridView2.Item("items", 11).Value = "YDC"
            DataGridView2.Item("itemsen", 11).Value = "YDC"
            DataGridView2.Rows.Add(1)
            DataGridView2.Item("no", 12).Value = "13"
            DataGridView2.Item("items", 12).Value = "other"
            DataGridView2.Item("itemsen", 12).Value = "other"
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Try
            ' The path is absolute, so the calculator opens only if it exists there; a failure to
            ' launch is ignored.
            Shell("C:\WINDOWS\system32\calc.exe", AppWinStyle.NormalFocus)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub DataGridView1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseUp
        Try
            Dim _sum As Double = 0
            ' With no rows there is nothing to total, and txtsum keeps its previous value.
            If DataGridView1.Rows.Count = 0 Then
                Exit Sub
            End If
            Dim i As Boolean = True
            ' Each cell's value is turned into text and then converted to Double by the late-bound
            ' addition. An empty or non-numeric cell throws and is skipped by the inner Catch. For
            ' example, selected cells "10", "2.5" and "abc" give 12.5.
            For Each c As DataGridViewCell In DataGridView1.SelectedCells
                Try
                    _sum = _sum + c.Value.ToString()
                Catch ex As Exception
                End Try
            Next
            Try
                ' The -1 argument asks FormatNumber for the regional default number of decimal
                ' places, so the shown total follows the machine's number settings.
                txtsum.Text = FormatNumber(_sum.ToString(), -1)
            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DataGridView2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick
        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub DataGridView2_CellStateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellStateChangedEventArgs) Handles DataGridView2.CellStateChanged

    End Sub

    ''' <summary>
    ''' This does the same totaling as the first grid's mouse-up and writes to the same txtsum, so
    ''' the total shown belongs to whichever grid was released last.
    ''' </summary>
    Private Sub DataGridView2_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView2.MouseUp
        Try
            Try
                Dim _sum As Double = 0
                If DataGridView2.Rows.Count = 0 Then
                    Exit Sub
                End If
                Dim i As Boolean = True
                For Each c As DataGridViewCell In DataGridView2.SelectedCells
                    Try
                        _sum = _sum + c.Value.ToString()
                    Catch ex As Exception
                    End Try
                Next
                Try
                    txtsum.Text = FormatNumber(_sum.ToString(), -1)
                Catch ex As Exception
                End Try
            Catch ex As Exception

            End Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        Try
            Dim _Field As String = "customer_id"
            Dim _Field1 As String = "company"
            ' Doubling single quotes keeps the search text inside the SQL string literal, so
            ' O'Hara becomes O''Hara.
            Dim _Find As String = Replace(txtfindCus.Text, "'", "''")
            ' Only customers with continued=1 are listed, matched by the text anywhere in the
            ' company name or the tax code. The label joins tax code and company with a hyphen,
            ' and customer_id is returned beside it. An empty search box matches every continued
            ' customer.
            Dim _strSQL As String = "Select customer_id,taxcode + '-' + company as company From customer where continued=1 and (company like '%" & _Find & "%' or taxcode like '%" & _Find & "%') order by company "
            ' customer_id and the combined company label are passed as the two column names used
            ' for filling cbocusdebit.
            Call loadDataToObject(cbocusdebit, _strSQL, _Field, _Field1)
        Catch ex As Exception
        End Try
    End Sub
End Class

' Fills the customer grid from a charge query built from optional criteria, reselects a row by
' position and numbers the rows, and fills the customer combo with continued customers sorted by
' company.
Imports System.Data.SqlClient

Partial Public Class frmICM
    Inherits System.Windows.Forms.Form

    Private Sub Query(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrHandler
        Dim ssql As String
        Dim sqlConnection1 As New SqlConnection(strconnDG), sqlCommand1 As SqlCommand
        Dim sqlDataAdapter1 As SqlDataAdapter
        Dim DataSet1 As New DataSet

        ' Only an explicit Nothing takes this branch, and then index is ignored in favour of 1.
        If IsNothing(argCriteria) Then
            ssql = MakeQueryCharge("", 1)
        Else
            ssql = MakeQueryCharge(argCriteria, index)
        End If

        sqlConnection1.Open()
        sqlCommand1 = New SqlCommand(ssql, sqlConnection1)
        sqlDataAdapter1 = New SqlDataAdapter(sqlCommand1)
        Me.Cursor = Cursors.WaitCursor
        DataSet1 = ReadDataSet(ssql)
        dgdCustomer.DataSource = DataSet1.Tables(0)
        If dgdCustomer.Enabled = False Then dgdCustomer.Enabled = True
        Me.Cursor = Cursors.Default

        If dgdCustomer.RowCount = 0 Then
            General.DisplayMessage(True, CStr(IIf(Variable.gLang = "E", "No data.", "Không có dữ liệu!")), "", 48)
        End If

        ' Location 0 is excluded, so the first row is never reselected; for example, location 3 in
        ' 10 rows selects row 3 and sets the current cell to its third column.
        If (location > 0 And location < dgdCustomer.Rows.Count And dgdCustomer.Rows.Count > 0) Then
            dgdCustomer.Rows(location).Selected = True
            dgdCustomer.CurrentCell = dgdCustomer.Rows(location).Cells(2)
        End If

        InsertAutoNumberToGrid(dgdCustomer)

        sqlConnection1.Close()
        Exit Sub
' On error the connection is closed and the cursor restored before showing the message.
ErrHandler:
        sqlConnection1.Close()
        Me.Cursor = Cursors.Default
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Public Sub loadcbo()
        Dim sSql, StrValueMember, StrDisplayMember As String
        ' Clearing first stops repeated calls from stacking entries.
        cboCustomer.Items.Clear()

        StrValueMember = "customer_id"
        StrDisplayMember = "company"
        sSql = "Select customer_id,company From customer where Continued=1 order by company"
        loadDataToObject(cboCustomer, sSql, StrValueMember, StrDisplayMember)
    End Sub

End Class

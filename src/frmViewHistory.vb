Option Strict Off
Option Explicit On
' Lịch sử (View History): the copies of a record that copyHistory (Module_CSCL) writes into table history
' before each change, for the key the History menus of frmOutbound, frmInbound, frmLogistics, frmQuotation*
' and frmTaxInvoice put in gViewHistory: the record's own rows and those of its lines whose saved data name
' it, newest first. The lower grid shows the record as it was saved, one field a line.
Public Class frmViewHistory
    ''' <summary>The key whose history is listed.</summary>
    Private mKey As String = Nothing
    Friend oTable As DataTable

    Private Sub frmViewHistory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetDefaultGrid(dgdHistory, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        SetDefaultGrid(dgdRecord, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        Me.BackColor = gMaunen
        QueryHistory()
    End Sub

    ''' <summary>Show on the open form for another record brings it to the front: list that record.</summary>
    Private Sub frmViewHistory_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If mKey IsNot Nothing AndAlso mKey <> gViewHistory Then QueryHistory()
    End Sub

    Friend Sub QueryHistory()
        Try
            mKey = gViewHistory
            Dim key As String = Trim(mKey & "").Trim("{"c, "}"c)
            ' An id matches with or without braces, in any case; no key lists nothing.
            If key <> "" Then key = "%" & key & "%"
            oTable = ReadParams("SELECT HistoryId, TableName, KeyValue, UserId, UpdateTime, Data FROM history WHERE KeyValue LIKE @p0 OR Data LIKE @p0 ORDER BY UpdateTime DESC", key)
            dgdHistory.DataSource = oTable
            dgdHistory.Columns("HistoryId").Visible = False
            dgdHistory.Columns("Data").Visible = False
            InsertAutoNumberToGrid(dgdHistory)
            Me.Text = "View History: " & oTable.Rows.Count & " change(s)"
            ShowRecord()
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    ''' <summary>The record saved in the current history row (the XML copyHistory wrote), one field a line.</summary>
    Private Sub ShowRecord()
        Dim fields As New DataTable
        fields.Columns.Add("Field")
        fields.Columns.Add("Value")
        If dgdHistory.CurrentRow IsNot Nothing AndAlso dgdHistory.Columns.Contains("Data") Then
            Dim ds As New DataSet
            ds.ReadXml(New IO.StringReader(dgdHistory.CurrentRow.Cells("Data").Value.ToString))
            If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
                For Each c As DataColumn In ds.Tables(0).Columns
                    fields.Rows.Add(c.ColumnName, ds.Tables(0).Rows(0)(c).ToString)
                Next
            End If
        End If
        dgdRecord.DataSource = fields
    End Sub

    Private Sub dgdHistory_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgdHistory.SelectionChanged
        Try
            ShowRecord()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub smnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExit.Click
        Close()
    End Sub
End Class

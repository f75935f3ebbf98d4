Option Strict Off
Option Explicit On
' Tìm lô hàng (Query > More Advance Search): the outbound, inbound and logistics files whose ref, MBL, HBL, shipper or consignee holds the text.
Public Class frmAdvanceSearch
    Public oTable As DataTable
    Private Const strSelect As String = "SELECT 'Outbound' AS Kind, ref, mblcarrier AS mbl, hblhawb AS hbl, shipper, consignee, pol, pod, sailingdate, eta FROM outbound " _
        & "WHERE ISNULL(continued, 1) = 1 AND (ref LIKE @p0 OR mblcarrier LIKE @p0 OR mblmawb LIKE @p0 OR hblhawb LIKE @p0 OR shipper LIKE @p0 OR consignee LIKE @p0) " _
        & "UNION ALL SELECT 'Inbound' AS Kind, ref, MBL AS mbl, hbl, shipper, consignee, pol, pod, sailingdate, eta FROM inbound " _
        & "WHERE ISNULL(continued, 1) = 1 AND (ref LIKE @p0 OR MBL LIKE @p0 OR mblcarrier LIKE @p0 OR hbl LIKE @p0 OR hblhawb LIKE @p0 OR shipper LIKE @p0 OR consignee LIKE @p0) " _
        & "UNION ALL SELECT 'Logistics' AS Kind, ref, MBL AS mbl, hbl, shipper, consignee, pol, pod, sailingdate, eta FROM logistics " _
        & "WHERE ISNULL(continued, 1) = 1 AND (ref LIKE @p0 OR MBL LIKE @p0 OR mblcarrier LIKE @p0 OR hbl LIKE @p0 OR hblhawb LIKE @p0 OR shipper LIKE @p0 OR consignee LIKE @p0) "

    Private Sub frmAdvanceSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrHandler
        dgdList.AutoGenerateColumns = False
        SetDefaultGrid(dgdList, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>Lists the files matching txtFind; a blank text is refused.</summary>
    Private Sub cmdFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFind.Click
        On Error GoTo ErrHandler
        If txtFind.Text.Trim = "" Then
            DisplayMessage(True, IIf(gLang = "E", "Type the text to search for.", "Xin nhập nội dung cần tìm."), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        oTable = ReadParams(strSelect, "%" & txtFind.Text.Trim & "%")
        dgdList.DataSource = oTable
        Me.Cursor = Cursors.Default
        If dgdList.RowCount = 0 Then DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), "", MsgBoxStyle.Exclamation)
        InsertAutoNumberToGrid(dgdList)
        Exit Sub
ErrHandler:
        Me.Cursor = Cursors.Default
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub txtFind_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFind.KeyDown
        If e.KeyCode = Keys.Enter Then cmdFind.PerformClick()
    End Sub

    Private Sub smnuExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExportExcel.Click
        Try
            If dgdList.RowCount > 0 Then ExportExecel(dgdList, Me)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub smnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExit.Click
        Close()
    End Sub

    Private Sub dgdList_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdList.ColumnHeaderMouseClick
        InsertAutoNumberToGrid(dgdList)
    End Sub
End Class

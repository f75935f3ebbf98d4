Option Strict Off
Option Explicit On
' Tìm hồ sơ visa (Processing > Service > Search): the visa applicants (visa_visa) whose name, passport or công văn number holds the text, with their service client's job (visa_serviceclient) and client (customer).
Public Class frmSearchVisa
    Public oTable As DataTable
    Private Const strSelect As String = "SELECT visa_visa.hovaten, visa_visa.sohochieu, visa_visa.quoctichhiennay, visa_visa.socv, visa_visa.ngaycv, visa_visa.visa_so, visa_visa.visa_denngay, visa_visa.tinhtrang, " _
        & "customer.company, visa_serviceclient.ref, visa_serviceclient.ngaybooking " _
        & "FROM visa_visa LEFT JOIN visa_serviceclient ON visa_visa.ServiceClientID = visa_serviceclient.ServiceClientID " _
        & "LEFT JOIN customer ON visa_serviceclient.clientid = customer.customer_id " _
        & "WHERE visa_visa.hovaten LIKE @p0 OR visa_visa.sohochieu LIKE @p0 OR visa_visa.socv LIKE @p0 ORDER BY visa_visa.hovaten "

    Private Sub frmSearchVisa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrHandler
        dgdList.AutoGenerateColumns = False
        SetDefaultGrid(dgdList, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>Lists the applicants matching txtFind (all of them when it is blank).</summary>
    Private Sub cmdFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFind.Click
        On Error GoTo ErrHandler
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

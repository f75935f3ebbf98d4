Option Strict Off
Option Explicit On
' Tra cứu container (Query > Q. Container): the containers (Container) whose number holds the text, with the inbound bill (billofladingib, through CargoIb) each one is on.
Public Class frmRPTContainer
    Public oTable As DataTable
    Private Const strSelect As String = "SELECT Container.Container_No, Container.CTN_SIZE_TYPE, billofladingib.blib_no, billofladingib.vessel, billofladingib.VoyAge, billofladingib.POL, billofladingib.POD " _
        & "FROM Container LEFT JOIN CargoIb ON CargoIb.CTN_ID = Container.CTN_ID " _
        & "LEFT JOIN billofladingib ON CargoIb.blib_id = billofladingib.blib_id " _
        & "WHERE Container.Container_No LIKE @p0 ORDER BY Container.Container_No "

    Private Sub frmRPTContainer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrHandler
        dgdList.AutoGenerateColumns = False
        SetDefaultGrid(dgdList, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>Lists the containers matching txtFind (all of them when it is blank).</summary>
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

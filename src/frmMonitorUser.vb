Option Strict Off
Option Explicit On
' Người dùng đang trực tuyến (Tools > Monitor (User Online)): the sessions in UserOnline that frmLogin
' opens and logout closes (LogoutTime); the open ones, or all of them with chkAll.
Public Class frmMonitorUser
    Public oTable As DataTable
    Private Const strSelect As String = "SELECT UserOnline.Usr, UserList.Name AS UserName, UserOnline.HostName, UserOnline.LoginTime, UserOnline.LogoutTime FROM UserOnline LEFT JOIN UserList ON UserOnline.Usr = UserList.Usr "

    Private Sub frmMonitorUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrHandler
        dgdList.AutoGenerateColumns = False
        SetDefaultGrid(dgdList, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        QueryList()
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub QueryList()
        On Error GoTo ErrHandler
        oTable = ReadTable(strSelect & IIf(chkAll.Checked, "", "WHERE UserOnline.LogoutTime IS NULL ") & "ORDER BY UserOnline.LoginTime DESC")
        dgdList.DataSource = oTable
        InsertAutoNumberToGrid(dgdList)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        QueryList()
    End Sub

    Private Sub chkAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAll.CheckedChanged
        QueryList()
    End Sub

    Private Sub dgdList_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdList.ColumnHeaderMouseClick
        InsertAutoNumberToGrid(dgdList)
    End Sub
End Class

' Cancels an edit: hides the tab pages, restores layout and menus, sets both status fields back to
' "Normal", and re-enables the port grid.
#Region "Imports"
Imports System.Data.SqlClient
Imports ADODB
#End Region

Partial Public Class frmQuotationInbound
    Inherits System.Windows.Forms.Form

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        On Error GoTo ErrorHandler
        TabControl1.Visible = False
        ReFormat()
        Call SetMenu(True)
        mStatus = "Normal"
        mStatusRate = "Normal"
        Call reText(mStatus)
        dgdPort.Enabled = True
        Exit Sub
' An error in any earlier step jumps here, skipping the remaining reset steps, and shows the text
' msgErr returns in a message box.
ErrorHandler:   MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
End Class

Option Strict Off
Option Explicit On
' Port picker (frmContainerOutBoundNotify > tranship, port of unloading, destination > Search, modal): the
' active ports (Port), found by code or name; Select hands the chosen port back as gSearchID (Port_ID) and
' gSearchCode (port_code) to combo gSCombo of form gSForm through SearchCombo, as frmListShipper does.
Public Class frmListPort

    Private Sub frmListPort_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmdFind_Click(sender, e)
    End Sub

    Private Sub cmdFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFind.Click
        Try
            dgdPort.DataSource = ReadParams("SELECT Port_ID, port_code AS Code, port AS Port FROM port WHERE continued = 1 " & _
                "AND (port_code LIKE @p0 OR port LIKE @p0) ORDER BY port_code", "%" & txtPort.Text.Trim & "%")
            dgdPort.Columns("Port_ID").Visible = False
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    Private Sub txtPort_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPort.KeyDown
        If e.KeyCode = Keys.Enter Then cmdFind.PerformClick()
    End Sub

    Private Sub cmdSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelect.Click, dgdPort.DoubleClick
        If dgdPort.CurrentRow Is Nothing Then Exit Sub
        gSearchID = dgdPort.Item("Port_ID", dgdPort.CurrentRow.Index).Value.ToString
        gSearchCode = dgdPort.Item("Code", dgdPort.CurrentRow.Index).Value.ToString
        SearchCombo()
        Me.Close()
    End Sub
End Class

Imports System.Data.SqlClient
Partial Public Class frmContainerOutBoundNotify
    ' Font, size and stacking of each control while it is zoomed, to put back on Leave.
    Private mZoomed As New Dictionary(Of Control, Object())

    ''' <summary>
    ''' Enlarges a box for reading: its font goes to fontSize, it grows by addWidth and addHeight
    ''' and comes to the front. CloseZoom puts it back.
    ''' </summary>
    Private Sub OpenZoom(ByVal ctl As Control, ByVal fontSize As Single, ByVal addWidth As Integer, Optional ByVal addHeight As Integer = 0)
        If mZoomed.ContainsKey(ctl) Then Exit Sub
        mZoomed(ctl) = New Object() {ctl.Font, ctl.Size}
        ctl.Font = New Font(ctl.Font.FontFamily, fontSize, ctl.Font.Style)
        ctl.Size = New Size(ctl.Width + addWidth, ctl.Height + addHeight)
        ctl.BringToFront()
    End Sub

    Private Sub CloseZoom(ByVal ctl As Control)
        If Not mZoomed.ContainsKey(ctl) Then Exit Sub
        ctl.Font = mZoomed(ctl)(0)
        ctl.Size = mZoomed(ctl)(1)
        mZoomed.Remove(ctl)
    End Sub

    ''' <summary>A supply order expires two days after it is made: the expiry may not come before the order date.</summary>
    Private Function checkDate() As Boolean
        Return dtpExpireate.Value.Date >= dtpOrderDate.Value.Date
    End Function

    ''' <summary>Saves the order and expiry dates shown for the supply order of the split grid's row.</summary>
    Private Sub SaveSplitUpdateData(ByVal rowIndex As Integer)
        Using cn As New SqlConnection(strconnDG)
            cn.Open()
            Dim cmd As New SqlCommand("UPDATE [Order] SET OrderDate = @OrderDate, ExpireDate = @ExpireDate WHERE OrderNo = @OrderNo AND continued = 1", cn)
            cmd.Parameters.AddWithValue("@OrderDate", dtpOrderDate.Value)
            cmd.Parameters.AddWithValue("@ExpireDate", dtpExpireate.Value)
            cmd.Parameters.AddWithValue("@OrderNo", dgdSplitContainer.Item("OrderNoOrder", rowIndex).Value & "")
            cmd.ExecuteNonQuery()
        End Using
        dgdSplitContainer.Item("OrderDate", rowIndex).Value = dtpOrderDate.Value
        dgdSplitContainer.Item("ExpireDate", rowIndex).Value = dtpExpireate.Value
    End Sub
End Class

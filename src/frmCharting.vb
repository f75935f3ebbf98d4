Option Strict Off
Option Explicit On
' Chart (frmContainerOutBoundNotify > Chart): frmGraphBooking's monthly TEU with the month totals drawn as bars.
Public Class frmCharting
    Inherits frmGraphBooking
    Friend WithEvents picChart As New System.Windows.Forms.PictureBox

    Public Sub New()
        MyBase.New()
        picChart.Dock = DockStyle.Bottom
        picChart.Height = 220
        picChart.BackColor = Color.White
        Controls.Add(picChart)
        Me.Name = "frmCharting"
        Me.Text = "Chart"
    End Sub

    Public Overrides Sub QueryGraph()
        MyBase.QueryGraph()
        picChart.Invalidate()
    End Sub

    ''' <summary>One bar per month, scaled to the highest month total, with its TEU above it.</summary>
    Private Sub picChart_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picChart.Paint
        If oTable Is Nothing OrElse oTable.Rows.Count = 0 Then Exit Sub
        Dim total As DataRow = oTable.Rows(oTable.Rows.Count - 1)
        Dim max As Double = 1
        For m As Integer = 1 To 12
            max = Math.Max(max, Val(total("M" & m).ToString))
        Next
        Dim w As Integer = picChart.Width \ 12, h As Integer = picChart.Height - 40
        For m As Integer = 1 To 12
            Dim v As Double = Val(total("M" & m).ToString)
            Dim bar As Integer = CInt(h * v / max)
            e.Graphics.FillRectangle(Brushes.SteelBlue, (m - 1) * w + 8, 20 + h - bar, w - 16, bar)
            e.Graphics.DrawString(v.ToString, Font, Brushes.Black, (m - 1) * w + 8, 4 + h - bar)
            e.Graphics.DrawString(MonthName(m, True), Font, Brushes.Black, (m - 1) * w + 8, picChart.Height - 18)
        Next
    End Sub
End Class

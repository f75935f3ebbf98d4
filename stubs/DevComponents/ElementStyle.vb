' Stand-in for DevComponents.DotNetBar.ElementStyle and ColorEx (the .Style object of DotNetBar panels):
' keeps the styling the designers set; PaintBackground draws the gradient and border sides it names.
Imports System.Drawing.Drawing2D

Namespace DevComponents.DotNetBar
    Public Class ColorEx
        Public Property Color As Color = Color.Empty
    End Class

    Public Class ElementStyle
        Public ReadOnly Property BackColor1 As New ColorEx
        Public ReadOnly Property BackColor2 As New ColorEx
        Public ReadOnly Property BorderColor As New ColorEx
        Public Property Border As eBorderType
        Public Property BorderSide As eBorderSide
        Public Property GradientAngle As Integer
        Public Property BackColorGradientAngle As Integer
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BorderColorSchemePart As eColorSchemePart
        Public Property TextColorSchemePart As eColorSchemePart
        Public Property BorderTop As eStyleBorderType
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderTopWidth As Integer
        Public Property BorderBottomWidth As Integer
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property CornerDiameter As Integer
        Public Property CornerType As eCornerType
        Public Property TextLineAlignment As eStyleTextAlignment

        ' Fills r with BackColor1 → BackColor2 at GradientAngle and draws the BorderSide lines.
        ' Returns False when no back colour is set, so the caller paints its own background.
        Friend Function PaintBackground(g As Graphics, r As Rectangle) As Boolean
            If BackColor1.Color.IsEmpty OrElse r.Width <= 0 OrElse r.Height <= 0 Then Return False
            Dim c2 As Color = If(BackColor2.Color.IsEmpty, BackColor1.Color, BackColor2.Color)
            Using b As New LinearGradientBrush(r, BackColor1.Color, c2, CSng(GradientAngle))
                g.FillRectangle(b, r)
            End Using
            If Border <> eBorderType.None Then
                Using p As New Pen(If(BorderColor.Color.IsEmpty, SystemColors.ControlDark, BorderColor.Color))
                    If (BorderSide And eBorderSide.Left) <> 0 Then g.DrawLine(p, r.Left, r.Top, r.Left, r.Bottom - 1)
                    If (BorderSide And eBorderSide.Right) <> 0 Then g.DrawLine(p, r.Right - 1, r.Top, r.Right - 1, r.Bottom - 1)
                    If (BorderSide And eBorderSide.Top) <> 0 Then g.DrawLine(p, r.Left, r.Top, r.Right - 1, r.Top)
                    If (BorderSide And eBorderSide.Bottom) <> 0 Then g.DrawLine(p, r.Left, r.Bottom - 1, r.Right - 1, r.Bottom - 1)
                End Using
            End If
            Return True
        End Function
    End Class
End Namespace

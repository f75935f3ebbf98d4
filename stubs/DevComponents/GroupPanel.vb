' Stand-in for DevComponents.DotNetBar.Controls.GroupPanel (DotNetBar's titled group panel): a Panel that
' draws its Text as a title and a border; CanvasColor, ColorSchemeStyle and Style are kept. The designers
' place the children from the top of the area below the title, so they are moved down by its height.
Namespace DevComponents.DotNetBar.Controls
    Public Class GroupPanel
        Inherits Panel

        Public ReadOnly Property Style As New ElementStyle
        Public Property CanvasColor As Color = SystemColors.Control
        Public Property ColorSchemeStyle As eDotNetBarStyle

        Private mTitleShown As Boolean

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        ' Once, when the form is first shown (its designer has placed every child by then).
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If mTitleShown OrElse Text = "" Then Return
            mTitleShown = True
            For Each c As Control In Controls
                c.Top += Font.Height + 2
            Next
        End Sub

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
            TextRenderer.DrawText(e.Graphics, Text, Font, New Point(4, 1), ForeColor)
        End Sub
    End Class
End Namespace

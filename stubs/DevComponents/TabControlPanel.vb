' Stand-in for DevComponents.DotNetBar.TabControlPanel (the page of a DotNetBar TabControl): a Panel
' that paints its Style; the TabControl shows it while its TabItem is selected.
Namespace DevComponents.DotNetBar
    Public Class TabControlPanel
        Inherits Panel

        Public ReadOnly Property Style As New ElementStyle
        Public Property TabItem As TabItem

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            If Not Style.PaintBackground(e.Graphics, ClientRectangle) Then MyBase.OnPaintBackground(e)
        End Sub
    End Class
End Namespace

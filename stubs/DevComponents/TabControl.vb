' Stand-in for DevComponents.DotNetBar.TabControl, TabsCollection and TabColorScheme (DotNetBar's tab
' control): a Control that draws a strip of tab headers from Tabs, keeps its TabControlPanels in Controls
' below the strip, and shows only the panel attached to the selected tab. Clicking a header selects it.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace DevComponents.DotNetBar
    Public Class TabColorScheme
        Public Property TabBackground2 As Color = SystemColors.Control
        Public Property TabItemBackground As Color = SystemColors.ControlLightLight
        Public Property TabItemBackground2 As Color = SystemColors.Control
    End Class

    Public Class TabsCollection
        Inherits Collection(Of TabItem)

        Private ReadOnly mOwner As TabControl

        Friend Sub New(owner As TabControl)
            mOwner = owner
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As TabItem)
            MyBase.InsertItem(index, item)
            item.Owner = mOwner
            mOwner.ShowSelectedPanel()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Owner = Nothing
            MyBase.RemoveItem(index)
            mOwner.ShowSelectedPanel()
        End Sub
    End Class

    Public Class TabControl
        Inherits Control
        Implements ISupportInitialize

        Private Const StripHeight As Integer = 26
        Private mSelected As Integer

        Public ReadOnly Property ColorScheme As New TabColorScheme
        Public Property CanReorderTabs As Boolean = True
        Public Property SelectedTabFont As Font
        Public Property TabLayoutType As eTabLayoutType

        Public Sub New()
            Tabs = New TabsCollection(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
        End Sub

        ' Docked panels fill the area below the header strip.
        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Return New Rectangle(0, StripHeight, Width, Math.Max(0, Height - StripHeight))
            End Get
        End Property

        Public ReadOnly Property Tabs As TabsCollection

        Public Property SelectedTabIndex As Integer
            Get
                Return mSelected
            End Get
            Set(value As Integer)
                mSelected = value
                ShowSelectedPanel()
            End Set
        End Property

        ' The panel of the selected tab, Nothing when no tab is selected.
        Public ReadOnly Property SelectedPanel As TabControlPanel
            Get
                If mSelected < 0 OrElse mSelected >= Tabs.Count Then Return Nothing
                Return TryCast(Tabs(mSelected).AttachedControl, TabControlPanel)
            End Get
        End Property

        Friend Sub ShowSelectedPanel()
            For i As Integer = 0 To Tabs.Count - 1
                Dim c As Control = Tabs(i).AttachedControl
                If c Is Nothing Then Continue For
                c.Visible = (i = mSelected)
                If i = mSelected Then c.BringToFront()
            Next
            Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ShowSelectedPanel()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            ShowSelectedPanel()
        End Sub

        ' Header rectangles: each as wide as its text; all narrowed to an equal share when they don't fit.
        Private Function TabBounds() As Rectangle()
            Dim r(Tabs.Count - 1) As Rectangle
            Dim widths(Tabs.Count - 1) As Integer
            Dim total As Integer = 0
            For i As Integer = 0 To Tabs.Count - 1
                widths(i) = TextRenderer.MeasureText(Tabs(i).Text, If(SelectedTabFont, Font)).Width + 16
                total += widths(i)
            Next
            Dim x As Integer = 2
            For i As Integer = 0 To Tabs.Count - 1
                Dim w As Integer = If(total > Width - 4, Math.Max(1, (Width - 4) \ Tabs.Count), widths(i))
                r(i) = New Rectangle(x, 3, w, StripHeight - 3)
                x += w
            Next
            Return r
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Dim strip As New Rectangle(0, 0, Math.Max(1, Width), StripHeight)
            Using b As New LinearGradientBrush(strip, BackColor, ColorScheme.TabBackground2, 90.0F)
                g.FillRectangle(b, strip)
            End Using
            Dim bounds() As Rectangle = TabBounds()
            For i As Integer = 0 To bounds.Length - 1
                Dim r As Rectangle = bounds(i)
                Dim isSel As Boolean = (i = mSelected)
                If isSel Then
                    g.FillRectangle(SystemBrushes.Window, r)
                Else
                    Using b As New LinearGradientBrush(r, ColorScheme.TabItemBackground, ColorScheme.TabItemBackground2, 90.0F)
                        g.FillRectangle(b, r)
                    End Using
                End If
                g.DrawRectangle(SystemPens.ControlDark, r.X, r.Y, r.Width - 1, r.Height)
                TextRenderer.DrawText(g, Tabs(i).Text, If(isSel, If(SelectedTabFont, Font), Font), r, ForeColor,
                                      TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.SingleLine)
            Next
            MyBase.OnPaint(e)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            Dim bounds() As Rectangle = TabBounds()
            For i As Integer = 0 To bounds.Length - 1
                If bounds(i).Contains(e.Location) Then
                    SelectedTabIndex = i
                    Tabs(i).OnMouseDown(e)
                    Exit For
                End If
            Next
            MyBase.OnMouseDown(e)
        End Sub
    End Class
End Namespace

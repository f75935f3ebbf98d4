' Stand-in for DevComponents.DotNetBar.TabItem (a tab header of a DotNetBar TabControl): names the
' panel it shows (AttachedControl) and the header text.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar
    Public Class TabItem
        Inherits Component

        Private mText As String = ""
        Private mAttached As Control
        Friend Owner As TabControl

        Public Event MouseDown As MouseEventHandler

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Name As String = ""

        Public Property Text As String
            Get
                Return mText
            End Get
            Set(value As String)
                mText = value
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property

        Public Property AttachedControl As Control
            Get
                Return mAttached
            End Get
            Set(value As Control)
                mAttached = value
                If Owner IsNot Nothing Then Owner.ShowSelectedPanel()
            End Set
        End Property

        Friend Sub OnMouseDown(e As MouseEventArgs)
            RaiseEvent MouseDown(Me, e)
        End Sub
    End Class
End Namespace

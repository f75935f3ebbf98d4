Option Strict Off
Option Explicit On
' Mục của combo: ID kept behind the shown Value.
Public Class PDSAListItemString
    Public Property ID As String = ""
    Public Property Value As String = ""

    Public Overrides Function ToString() As String
        Return Value
    End Function
End Class

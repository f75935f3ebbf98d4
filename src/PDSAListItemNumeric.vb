Option Strict Off
Option Explicit On
' Mục của combo với ID là số (the filter position items).
Public Class PDSAListItemNumeric
    Public Property ID As Integer
    Public Property Value As String = ""

    Public Overrides Function ToString() As String
        Return Value
    End Function
End Class

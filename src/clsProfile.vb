Option Strict Off
Option Explicit On
''' <summary>
''' Bố cục đã lưu của form (the form's saved layout): "Get" gives its grids the saved column widths.
''' </summary>
Public Class clsProfile
    Public Sub Profile(ByVal profileName As String, ByVal formName As String, ByVal action As String)
        If UCase(action) = "GET" And objUserSetting IsNot Nothing Then objUserSetting.LoadDataGridColumnWidth(formName)
    End Sub
End Class

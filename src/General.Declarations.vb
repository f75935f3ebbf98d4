Option Strict Off
Option Explicit On
' Phần khai báo của Module General (its lost declarations part).
Partial Module General
    Public gDepartment As String = "."
    Public gConnectionFailure As Boolean
    Public objUserSetting As UserSetting
    Public objUserRightForm As clsUserRightForm
End Module

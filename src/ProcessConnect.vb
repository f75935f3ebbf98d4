Option Strict Off
Option Explicit On
' Khóa cha và kiểm tra trùng (parent keys and the uniqueness check).
Module ProcessConnect
    ''' <summary>The id as braced GUID text for a parent-id column; the zero GUID when empty.</summary>
    Public Function getID(ByVal id As String) As String
        Dim s As String = Trim(id & "").Trim("{"c, "}"c)
        If s = "" Then s = "00000000-0000-0000-0000-000000000000"
        Return "{" & UCase(s) & "}"
    End Function

    ''' <summary>True when no row of table has field = value.</summary>
    Public Function CheckUnique(ByVal table As String, ByVal field As String, ByVal value As String) As Boolean
        Return CInt(ScalarParams("SELECT COUNT(*) FROM " & table & " WHERE [" & field & "] = @p0", value)) = 0
    End Function
End Module

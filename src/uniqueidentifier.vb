Option Strict Off
Option Explicit On
' Khóa GUID và ngày giờ của máy chủ (new keys and the server's date).
Module uniqueidentifier
    ''' <summary>New GUID text, braced upper case like the "{0000...}" literals, for keys and SQL text.</summary>
    Public Function NewId() As String
        Return "{" & UCase(Guid.NewGuid.ToString) & "}"
    End Function

    ''' <summary>Current date and time of the database server.</summary>
    Public Function Getdate() As Date
        Return CDate(ScalarParams("SELECT GETDATE()"))
    End Function

    Public Function GetServerDate() As Date
        Return Getdate()
    End Function
End Module

Partial Friend Class frmToolPassword
    ''' <summary>After sp_password has changed the login's password, the session's connection strings take the new one.</summary>
    Private Sub ChangePass(ByVal oldPassword As String, ByVal newPassword As String)
        strPassword = newPassword
        Dim b As New System.Data.Common.DbConnectionStringBuilder
        b.ConnectionString = strconn
        b("Password") = newPassword
        strconn = b.ConnectionString
        b.ConnectionString = strconnDG
        b("Password") = newPassword
        strconnDG = b.ConnectionString
    End Sub
End Class

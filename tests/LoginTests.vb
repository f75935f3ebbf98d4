Imports DALNOREL

''' <summary>Login through frmLogin, and the session rows and globals it leaves for frmMain.</summary>
Public Class LoginTests
    <Fact>
    Public Sub WrongPasswordIsRefusedAndTheAdministratorLogsIn()
        Messages.Clear()
        Assert.False(Login("dbo", "wrong"))
        Assert.Contains(Messages, Function(m) m.Contains("Login failed"))
        Assert.Equal("", strconnDG)

        Assert.True(Login())
        Assert.Equal("Administrator", strUserName)
        Assert.Equal("Management", gDepartment)
        Assert.StartsWith("Provider=SQLOLEDB;", strconn)
        Assert.Equal("dbo", Scalar("SELECT Usr FROM UserOnline WHERE UserOnlineId = '" & strUserOnlineId & "'"))
    End Sub

    <Fact>
    Public Sub AnEmptyUserIsReportedAndTheFormStays()
        Messages.Clear()
        Assert.False(Login("", "x"))
        Assert.Contains(Messages, Function(m) m.Contains("user name"))
    End Sub
End Class

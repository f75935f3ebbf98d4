Imports DALNOREL

''' <summary>Tools > Password: sp_password through the ADODB stand-in, as frmToolPassword sends it.</summary>
Public Class PasswordTests
    Private Shared Function Change(oldPassword As String, newPassword As String) As String
        Dim m As New frmMain
        ctrFrmMain = m ' as frmMain_Load does
        m.mnuToolPassword.PerformClick()
        Dim f = Application.OpenForms.OfType(Of frmToolPassword)().Single()
        f.txtOldPassword.Text = oldPassword
        f.txtNewPassword.Text = newPassword
        f.txtConfirmPassword.Text = newPassword
        Messages.Clear()
        Answer(Sub() f.cmdOK.PerformClick())
        Return String.Join("|", Messages)
    End Function

    <Fact>
    Public Sub AWrongOldPasswordIsRefusedAndTheNewOneLogsIn()
        Assert.True(Login())
        Assert.Contains("The old password is invalid", Change("wrong-old", "newsecret1"))
        Assert.Contains("The password has been changed", Change("dalnorel", "newsecret1"))
        Try
            Assert.False(Login("dbo", "dalnorel"))
            Assert.True(Login("dbo", "newsecret1"))
        Finally
            Assert.Contains("The password has been changed", Change("newsecret1", "dalnorel"))
        End Try
        Assert.True(Login())
    End Sub
End Class

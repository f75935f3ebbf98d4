''' <summary>Help > About: the program's name and version from the assembly (My.Application.Info).</summary>
Public Class About
    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With My.Application.Info
            Me.Text = IIf(gLang = "E", "About ", "Giới thiệu ") & .Title
            lblTitle.Text = IIf(.ProductName <> "", .ProductName, .Title)
            lblVersion.Text = IIf(gLang = "E", "Version ", "Phiên bản ") & .Version.ToString
            lblCopyright.Text = .Copyright
            lblDescription.Text = .Description
        End With
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub
End Class

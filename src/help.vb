''' <summary>
''' Help form whose link label opens a fixed web page in the default browser when clicked.
''' </summary>
Public Class help

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://www.vendor.example/info.aspx?in=info")
    End Sub
End Class

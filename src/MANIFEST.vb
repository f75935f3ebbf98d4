''' <summary>
''' The class for MANIFEST form.
''' </summary>
Public NotInheritable Class MANIFEST

    Private Sub MANIFEST_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ApplicationTitle As String
        ' Prefer the assembly's Title attribute, and use the assembly name without its extension
        ' when the title is empty.
        If My.Application.Info.Title <> "" Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        ' The caption reads "About " plus the chosen name, so a title of Tracker gives "About
        ' Tracker".
        Me.Text = String.Format("About {0}", ApplicationTitle)
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Exit closes only this form.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
End Class

Namespace My
    Partial Friend Class MyApplication
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            MatchColumnNamesInAnyCase()
            ParseDatePickerTextInAnyFormat()
            ReadCheckBoxTextAsBoolean()
        End Sub
    End Class
End Namespace

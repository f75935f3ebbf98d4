Imports System.Reflection
Imports DALNOREL

''' <summary>
''' Every form of the program can be created and shown, as the program does when it opens one; its Load
''' queries then run against the database built from database/.
''' </summary>
Public Class FormsTests
    <Fact>
    Public Sub EveryFormOpens()
        Assert.True(Login())
        Messages.Clear()
        Dim failed As New List(Of String)
        For Each t In GetType(frmMain).Assembly.GetTypes().Where(Function(x) GetType(Form).IsAssignableFrom(x) AndAlso Not x.IsAbstract).OrderBy(Function(x) x.Name)
            If t Is GetType(frmMain) Then Continue For
            Try
                Dim f As Form = Nothing
                Answer(Sub()
                           f = CType(Activator.CreateInstance(t), Form)
                           f.Show()
                       End Sub)
                Answer(Sub() f.Close())
            Catch ex As Exception
                failed.Add(t.Name & ": " & If(ex.InnerException, ex).Message)
            End Try
        Next
        Assert.Empty(failed)
        ' Each screen's Load queries find their tables and columns in the schema of database/.
        Assert.DoesNotContain(Messages, Function(m) m.Contains("Invalid column name") OrElse m.Contains("Invalid object name") OrElse m.Contains("Incorrect syntax"))
    End Sub
End Class

Imports DALNOREL

''' <summary>After login, each item of frmMain's menus opens its screen, so every part is reached from the start.</summary>
Public Class MainMenuTests
    ''' <summary>Items that do their work in frmMain itself, or open only a message.</summary>
    Private Shared ReadOnly NoScreen As String() = {"mnuSystemLogin", "mnuSystemExit", "AlarmToolStripMenuItem", "ShowToolStripMenuItem",
        "DeleteModifyToolStripMenuItem", "mnuGridFormat", "mnuReportOrientationPortrait", "mnuReportOrientationLandscape"}

    <Fact>
    Public Sub EveryItemOpensItsScreen()
        Assert.True(Login())
        Dim m As New frmMain
        ctrFrmMain = m ' as frmMain_Load does
        Dim items As New List(Of ToolStripMenuItem)
        Dim walk As Action(Of ToolStripItemCollection) = Sub(c)
                                                             For Each i In c.OfType(Of ToolStripMenuItem)()
                                                                 If i.DropDownItems.Count > 0 Then walk(i.DropDownItems) Else If i.Available Then items.Add(i)
                                                             Next
                                                         End Sub
        walk(m.MainMenu1.Items)
        Assert.True(items.Count > 100)
        Dim opened As New List(Of String), none As New List(Of String)
        For Each item In items.Where(Function(x) Not NoScreen.Contains(x.Name, StringComparer.OrdinalIgnoreCase))
            Dim before = Application.OpenForms.Cast(Of Form).ToList
            Dim modal As Form = Nothing
            Answer(Sub() item.PerformClick(), Function(f)
                                                  If modal Is Nothing AndAlso f.GetType.Name <> "MessageBoxForm" Then modal = f
                                                  Return False
                                              End Function)
            Dim shown = Application.OpenForms.Cast(Of Form).Where(Function(f) Not before.Contains(f)).ToList
            If modal IsNot Nothing Then shown.Add(modal)
            If shown.Count = 0 Then none.Add(item.Name) Else opened.Add(item.Name)
            For Each f In shown.Where(Function(x) Not x.IsDisposed)
                Answer(Sub() f.Close())
            Next
        Next
        Assert.Empty(none)
    End Sub
End Class

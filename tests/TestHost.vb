Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports DALNOREL

''' <summary>Logs in through the program's own frmLogin, against the SQL Server stand-in that tests/run starts.</summary>
Public Module TestHost
    Public Port As Integer
    ''' <summary>Texts of the message boxes that Answer closed, newest last.</summary>
    Public Messages As New List(Of String)

    ''' <summary>tests/run starts the SQL Server stand-in and names its port in DALNOREL_SQL_PORT.</summary>
    Public Sub StartServer()
        ' As the program does at start (My.Application's Startup).
        MatchColumnNamesInAnyCase()
        ParseDatePickerTextInAnyFormat()
        ReadCheckBoxTextAsBoolean()
        Port = CInt(Environment.GetEnvironmentVariable("DALNOREL_SQL_PORT"))
        For i = 1 To 300
            Try
                Using c As New TcpClient("127.0.0.1", Port)
                End Using
                Exit Sub
            Catch ex As SocketException
                Thread.Sleep(100)
            End Try
        Next
        Throw New TimeoutException("the SQL Server stand-in does not answer")
    End Sub

    ''' <summary>Runs the program's login form for user/password; True when it logged in.</summary>
    Public Function Login(Optional user As String = "dbo", Optional password As String = "dalnorel") As Boolean
        StartServer()
        ' Each test starts as the program does, with no screen left open by an earlier one.
        Answer(Sub()
                   For Each openForm In Application.OpenForms.Cast(Of Form).ToList
                       openForm.Close()
                   Next
               End Sub)
        strServer = "127.0.0.1," & Port
        strDatabase = "DALNOREL"
        strUserId = user
        gLang = "E"
        Dim f As New frmLogin
        f.Show()
        f.txtPassword.Text = password
        Answer(Sub() f.cmdOK.PerformClick())
        If Not f.IsDisposed Then f.Close()
        If LoginSucceeded Then CreateObjects()
        ' The screens size themselves from frmMain, which the program shows maximized.
        Main.Bounds = Screen.PrimaryScreen.WorkingArea
        Return LoginSucceeded
    End Function

    ''' <summary>
    ''' Calls action while a timer closes each message box it opens (with OK or its default button)
    ''' and records its text in Messages; modal forms other than message boxes are closed too,
    ''' unless reply, given, answers the form itself and returns True.
    ''' </summary>
    Public Sub Answer(Optional action As Action = Nothing, Optional reply As Func(Of Form, Boolean) = Nothing)
        Dim t As New Windows.Forms.Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                   If f.Modal AndAlso Not (reply IsNot Nothing AndAlso reply(f)) Then
                                       Dim textField = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                       Messages.Add(f.Text & ": " & If(textField IsNot Nothing, textField.GetValue(f), ""))
                                       f.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            If action IsNot Nothing Then action()
            Application.DoEvents()
        Finally
            t.Stop()
            t.Dispose()
        End Try
    End Sub

    Public Function Scalar(sql As String) As Object
        Using cn As New SqlClient.SqlConnection(strconnDG)
            cn.Open()
            Return New SqlClient.SqlCommand(sql, cn).ExecuteScalar()
        End Using
    End Function

    ''' <summary>A short text no earlier test used, to tell a test's own rows apart.</summary>
    Public Function Unique() As String
        Return Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper
    End Function

    Friend ReadOnly Property Main As frmMain
        Get
            Return DALNOREL.My.MyProject.Forms.frmMain
        End Get
    End Property

    ''' <summary>Clicks a menu item and returns the form of type T it opened.</summary>
    Public Function Open(Of T As Form)(item As ToolStripItem) As T
        Answer(Sub() item.PerformClick())
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    ''' <summary>Clicks button (or menu item) and gives back the texts of the message boxes it showed.</summary>
    Public Function Click(button As Object) As String
        Messages.Clear()
        Answer(Sub() button.PerformClick())
        Return String.Join("|", Messages)
    End Function

    ''' <summary>Clicks button, which asks to confirm, and answers OK.</summary>
    Public Sub Confirm(button As Object)
        Answer(Sub() button.PerformClick(), Function(f)
                                                Dim ok = f.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = "OK")
                                                If ok Is Nothing Then Return False
                                                ok.PerformClick()
                                                Return True
                                            End Function)
    End Sub

    ''' <summary>Prints the report that viewer (a CrystalReportViewer) shows to a file and gives back its text.</summary>
    Public Function PrintToFile(viewer As Control, reportName As String) As String
        Dim bar = viewer.Controls.OfType(Of ToolStrip)().Single()
        Dim file = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, reportName & ".txt")
        IO.File.Delete(file)
        bar.Items.Cast(Of ToolStripItem).Single(Function(i) i.Text = "Print to file").PerformClick()
        Return IO.File.ReadAllText(file)
    End Function

    ''' <summary>The item named name among items and the drop-downs of any of them, at any depth.</summary>
    Public Function FindItem(items As ToolStripItemCollection, name As String) As ToolStripItem
        For Each i As ToolStripItem In items
            If i.Name = name Then Return i
            Dim d = TryCast(i, ToolStripDropDownItem)
            Dim inner = If(d Is Nothing, Nothing, FindItem(d.DropDownItems, name))
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    ''' <summary>Makes the grid row whose cell in column holds value the current and selected one, as a user's click on it does.</summary>
    Public Sub SelectRow(grid As DataGridView, column As String, value As String)
        Dim row = grid.Rows.Cast(Of DataGridViewRow).First(Function(r) System.Convert.ToString(r.Cells(column).Value) = value)
        grid.ClearSelection()
        grid.CurrentCell = row.Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
        row.Selected = True
    End Sub

    ''' <summary>Runs action with a wrong password in strconnDG, so that every query it makes is refused at login.</summary>
    Public Sub WithLoginRefused(action As Action)
        Dim conn = strconnDG
        strconnDG = New SqlClient.SqlConnectionStringBuilder(conn) With {.Password = "wrong"}.ConnectionString
        Try
            action()
        Finally
            strconnDG = conn
        End Try
    End Sub

    ''' <summary>The menu item named name among items and their drop-downs, at any depth.</summary>
    Public Function MenuItem(items As ToolStripItemCollection, name As String) As ToolStripMenuItem
        For Each i In items.OfType(Of ToolStripMenuItem)()
            If i.Name = name Then Return i
            Dim found = MenuItem(i.DropDownItems, name)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Clicks search, and in the frmFilter it shows chooses field, position (empty: as offered) and value, and
    ''' OK, once the timer's turn is over, so that a message OK shows is answered too; a dialog that stays open
    ''' after that is closed.
    ''' </summary>
    Public Sub Search(search As Object, field As String, position As String, value As String)
        Dim done = False
        Answer(Sub() search.PerformClick(), Function(f As Form)
                                                Dim d = TryCast(f, frmFilter)
                                                If d Is Nothing OrElse done Then Return False
                                                done = True
                                                d.dbcField.SelectedIndex = d.dbcField.FindStringExact(field)
                                                If position <> "" Then d.cboPosition.SelectedIndex = d.cboPosition.FindStringExact(position)
                                                d.txtValue.Text = value
                                                d.BeginInvoke(New Action(AddressOf d.cmdOK.PerformClick))
                                                Return True
                                            End Function)
    End Sub

    ''' <summary>Clicks the content of grid's cell (row, column), as a user's click on a check box does, and gives back the message boxes' texts.</summary>
    Public Function ClickCell(grid As DataGridView, row As Integer, column As String) As String
        Dim col = grid.Columns(column).Index
        grid.CurrentCell = grid.Rows(row).Cells(col)
        Messages.Clear()
        Answer(Sub() GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(col, row)}))
        Return String.Join("|", Messages)
    End Function
End Module

Imports System.Data.SqlClient
Imports DALNOREL

''' <summary>
''' The start as the program runs it: frmMain's Load sizes the window (VB6 twips) and logs in through
''' its Login, which shows frmLogin modally; then frmMain's System and Help menus.
''' </summary>
Public Class StartTests
    Private titleDuringLogin As String

    ''' <summary>Shows frmMain as the start does and answers frmLogin the way a user types into it.</summary>
    Private Function OpenMain() As frmMain
        StartServer()
        gLang = "E"
        LoginSucceeded = False   ' as at the program's start: the Login menu logs in, not off
        Dim main = Global.DALNOREL.My.MyProject.Forms.frmMain
        If main.Visible Then
            Answer(Sub() main.Close())
            main = Global.DALNOREL.My.MyProject.Forms.frmMain
        End If
        Answer(Sub() main.Show(), AddressOf TypeLogin)
        Return main
    End Function

    ''' <summary>Fills frmLogin (GetParm leaves it empty: the runner's command line has no -S -D -U) and clicks OK.</summary>
    Private Function TypeLogin(f As Form) As Boolean
        Dim login = TryCast(f, frmLogin)
        If login Is Nothing OrElse login.txtPassword.Text <> "" Then Return False
        titleDuringLogin = Global.DALNOREL.My.MyProject.Forms.frmMain.Text
        login.txtServer.Text = "127.0.0.1," & Port
        login.txtDatabase.Text = "DALNOREL"
        login.txtUserName.Text = "dbo"
        login.txtPassword.Text = "dalnorel"
        login.cmdOK.PerformClick()
        Return True
    End Function

    Private Sub Execute(sql As String, ParamArray values() As Object)
        Using cn As New SqlConnection(strconnDG)
            cn.Open()
            Dim cmd As New SqlCommand(sql, cn)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    <Fact>
    Public Sub LoadSizesTheWindowAndLogsInThroughFrmLogin()
        Dim main = OpenMain()
        Try
            Assert.True(LoginSucceeded)
            Assert.InRange(main.Width, CInt(Screen.PrimaryScreen.Bounds.Width * 0.98) - 1, CInt(Screen.PrimaryScreen.Bounds.Width * 0.98) + 1)
            Assert.InRange(main.Height, CInt(Screen.PrimaryScreen.Bounds.Height * 0.98) - 1, CInt(Screen.PrimaryScreen.Bounds.Height * 0.98) + 1)
            ' ShowForm(frmLogin, 1, Me) is modal: Login titles the window only after frmLogin closed.
            Assert.DoesNotContain("Administrator", titleDuringLogin)
            Assert.Equal("DALNOREL - (127.0.0.1," & Port & " - DALNOREL - Administrator - Management - " & UCase(gBillOfLadingNumber) & ")", main.Text)
            Assert.Equal("Logoff: Administrator", main.mnuSystemLogin.Text)
            Assert.False(main.ToolTripMenuLogin.Enabled)
            Assert.Equal("dbo", Scalar("SELECT Usr FROM UserOnline WHERE UserOnlineId = '" & strUserOnlineId & "'"))
        Finally
            Answer(Sub() main.Close())
        End Try
    End Sub

    <Fact>
    Public Sub MenusListedInFormListShowOnlyWithTheUsersRights()
        Assert.True(Login())
        Execute("INSERT INTO FormList (FormId, Name, Menu) VALUES (@p0, @p0, @p1)", "StartTestsGranted", "DeleteModifyToolStripMenuItem")
        Execute("INSERT INTO FormList (FormId, Name, Menu) VALUES (@p0, @p0, @p1)", "StartTestsDenied", "ShowToolStripMenuItem")
        Execute("INSERT INTO UserRightForm (FormId, Usr, URAdd, UREdit, URDelete, URView, URExecute, URApprove, Discontinued) VALUES (@p0, 'dbo', 0, 0, 0, 1, 0, 0, 0)", "StartTestsGranted")
        Dim main As frmMain = Nothing
        Try
            main = OpenMain()
            Assert.True(main.DeleteModifyToolStripMenuItem.Available)
            Assert.False(main.ShowToolStripMenuItem.Available)
            Assert.True(main.AlarmToolStripMenuItem.Available)
        Finally
            Execute("DELETE FROM UserRightForm WHERE FormId = @p0", "StartTestsGranted")
            Execute("DELETE FROM FormList WHERE FormId LIKE 'StartTests%'")
            If main IsNot Nothing Then Answer(Sub() main.Close())
        End Try
    End Sub

    <Fact>
    Public Sub AlarmListsTheUsersDueBookingsAndFollowUps()
        Dim main = OpenMain()
        Try
            Dim k = Guid.NewGuid.ToString("N").Substring(0, 6)
            Execute("INSERT INTO ContainerOutboundNotify (BookingNo, etd, continued, userid, salecode) VALUES (@p0, @p1, 1, 'dbo', 'dbo')", "BK" & k, Today.AddDays(2))
            Execute("INSERT INTO ContainerOutboundNotify (BookingNo, etd, continued, userid, salecode) VALUES (@p0, @p1, 1, 'dbo', 'dbo')", "LATE" & k, Today.AddDays(10))
            Execute("INSERT INTO ContainerOutboundNotify (BookingNo, etd, continued, userid, salecode) VALUES (@p0, @p1, 1, 'kt', 'kt')", "OTHER" & k, Today.AddDays(1))
            Dim ob = Guid.NewGuid, ib = Guid.NewGuid, lg = Guid.NewGuid
            Execute("INSERT INTO outbound (blob_id, ref) VALUES (@p0, @p1)", ob, "OB" & k)
            Execute("INSERT INTO inbound (blib_id, ref) VALUES (@p0, @p1)", ib, "IB" & k)
            Execute("INSERT INTO logistics (blob_id, ref) VALUES (@p0, @p1)", lg, "LG" & k)
            Dim due = Format(Today, "dd/MM/yyyy")
            Execute("INSERT INTO theodoilohang (outboundid, items, remarks, timer, validUser) VALUES (@p0, 'Draft BL', @p1, @p2, 'dbo,')", ob, "due" & k, due)
            Execute("INSERT INTO theodoilohang (outboundid, items, remarks, timer, validUser) VALUES (@p0, 'Draft BL', @p1, @p2, 'dbo,')", ob, "notyet" & k, Format(Today.AddDays(5), "dd/MM/yyyy"))
            Execute("INSERT INTO theodoilohang (outboundid, items, remarks, timer, validUser) VALUES (@p0, 'Draft BL', @p1, @p2, 'kt,')", ob, "notmine" & k, due)
            Execute("INSERT INTO theodoilohanginbound (inboundid, items, remarks, timer, validUser) VALUES (@p0, 'D/O', 'collect', @p1, 'kt,dbo,')", ib, Format(Today.AddDays(-1), "dd/MM/yyyy"))
            Execute("INSERT INTO theodoilohanglogistics (logisticsid, items, remarks, timer, validUser) VALUES (@p0, 'Customs', 'declare', @p1, 'dbo,')", lg, due)

            main.AlarmToolStripMenuItem.Checked = True
            Answer(Sub() main.AlarmToolStripMenuItem.PerformClick())
            Dim notices = main.ListThongbao.Text
            Assert.Contains("Booking BK" & k & " - ETD " & Format(Today.AddDays(2), "dd-MMM-yyyy"), notices)
            Assert.Contains("OB" & k & " - Draft BL - due" & k & " (" & Format(Today, "dd-MMM-yyyy") & ")", notices)
            Assert.Contains("IB" & k & " - D/O - collect", notices)
            Assert.Contains("LG" & k & " - Customs - declare", notices)
            Assert.DoesNotContain("LATE" & k, notices)
            Assert.DoesNotContain("OTHER" & k, notices)
            Assert.DoesNotContain("notyet" & k, notices)
            Assert.DoesNotContain("notmine" & k, notices)
            Assert.False(main.AlarmToolStripMenuItem.Checked)

            ' Switching the alarm back on clears the list; it fills again at the next tick.
            Answer(Sub() main.AlarmToolStripMenuItem.PerformClick())
            Assert.Equal("", main.ListThongbao.Text)
            Assert.True(main.AlarmToolStripMenuItem.Checked)
        Finally
            Answer(Sub() main.Close())
        End Try
    End Sub

    <Fact>
    Public Sub HelpOpensAboutAndHowDoIAndShowFormOpensAScreen()
        Dim main = OpenMain()
        Try
            Answer(Sub() main.mnuHelpAbout.PerformClick())
            Dim about = Global.DALNOREL.My.MyProject.Forms.About
            Assert.True(about.Visible)
            Assert.Same(main, about.Owner)
            Assert.StartsWith("About ", about.Text)
            Assert.StartsWith("Version ", about.lblVersion.Text)
            Answer(Sub() about.Close())

            Dim notice = ""
            Messages.Clear()
            Answer(Sub() main.mnuHelp.DropDownItems("mnuHelpHelp").PerformClick(),
                   Function(f)
                       If TypeOf f Is frmThongbao Then notice = CType(f, frmThongbao).txtnoidung.Text
                       Return False
                   End Function)
            Assert.Contains("ServiceDetail.aspx", notice)
            Assert.Contains("Notice: ", Messages)

            ' Payment > Phiếu thu opens its screen through Support.ShowForm(…, 0, Me): beside frmMain, not modal.
            Answer(Sub() main.PhiếuThuToolStripMenuItem.PerformClick())
            Dim receipt = Global.DALNOREL.My.MyProject.Forms.frmPhieuthu
            Assert.True(receipt.Visible)
            Assert.False(receipt.Modal)
            Assert.Same(main, receipt.Owner)
            Answer(Sub() receipt.Close())
        Finally
            Answer(Sub() main.Close())
        End Try
    End Sub

    <Fact>
    Public Sub LoginAgainLogsOffAndExitClosesTheProgram()
        Dim main = OpenMain()
        Dim firstSession = strUserOnlineId
        ' Logging off closes the other open screens first (About here) and still ends the session.
        main.mnuHelpAbout.PerformClick()
        Answer(Sub() main.mnuSystemLogin.PerformClick())
        Assert.False(LoginSucceeded)
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form), Function(f) TypeOf f Is About)
        Assert.Equal("Login", main.Text)
        Assert.Equal("Login", main.mnuSystemLogin.Text)
        Assert.False(IsDBNull(Scalar("SELECT LogoutTime FROM UserOnline WHERE UserOnlineId = '" & firstSession & "'")))

        ' System > Login logs in again through frmLogin; Exit then closes frmMain and ends the session.
        Answer(Sub() main.mnuSystemLogin.PerformClick(), AddressOf TypeLogin)
        Assert.True(LoginSucceeded)
        Assert.NotEqual(firstSession, strUserOnlineId)
        Answer(Sub() main.mnuSystemExit.PerformClick())
        Assert.True(main.IsDisposed)
        Assert.False(IsDBNull(Scalar("SELECT LogoutTime FROM UserOnline WHERE UserOnlineId = '" & strUserOnlineId & "'")))
    End Sub
End Class

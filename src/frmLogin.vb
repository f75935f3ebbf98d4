Imports System.Data.SqlClient
Imports System.Data.Common
Imports System.Globalization
Public Class frmLogin
    ''' <summary>
    ''' Server, database and user come from frmMain.GetParm (-S -D -U); the user types the password.
    ''' LoginSucceeded stays False until the connection opens, so Cancel or closing the window
    ''' leaves frmMain logged out with its Login menu enabled. The default instance is shown again
    ''' at each login (Load runs only once), so the fields are filled whenever it becomes visible.
    ''' </summary>
    Private Sub frmLogin_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Not Me.Visible Then Exit Sub
        LoginSucceeded = False
        Me.Text = IIf(gLang = "E", "Login", "Đăng nhập")
        lblUserName.Text = IIf(gLang = "E", "User :", "Người dùng :")
        lblPassword.Text = IIf(gLang = "E", "Password :", "Mật khẩu :")
        cmdCancel.Text = IIf(gLang = "E", "Cancel", "Hủy")
        txtServer.Text = strServer
        txtDatabase.Text = strDatabase
        txtUserName.Text = strUserId
        txtPassword.Text = ""
        Me.ActiveControl = IIf(strUserId = "", txtUserName, txtPassword)
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If Trim(txtUserName.Text) = "" Then
            DisplayMessage(True, IIf(gLang = "E", "Please enter the user name.", "Xin nhập tên người dùng."), "", MsgBoxStyle.Exclamation)
            txtUserName.Focus()
            Exit Sub
        End If
        strServer = Trim(txtServer.Text)
        strDatabase = Trim(txtDatabase.Text)
        strUserId = Trim(txtUserName.Text)
        strPassword = txtPassword.Text

        ' OLE DB style for ADODB and OleDb; SqlClient style (no Provider) for SqlConnection.
        strconn = BuildConnection("SQLOLEDB")
        strconnDG = BuildConnection("")

        Try
            ' A login is checked anew by the server: a pooled connection opened before a password change
            ' would let the old password in.
            SqlConnection.ClearAllPools()
            Using cn As New SqlConnection(strconnDG)
                cn.Open()

                Dim cmd As New SqlCommand("SELECT Name FROM UserList WHERE Usr = @usr", cn)
                cmd.Parameters.AddWithValue("@usr", strUserId)
                Dim name As Object = cmd.ExecuteScalar()
                strUserName = IIf(name Is Nothing OrElse IsDBNull(name) OrElse Trim(name.ToString) = "", strUserId, name.ToString)

                strUserOnlineId = uniqueidentifier.NewId
                cmd = New SqlCommand("INSERT INTO UserOnline (UserOnlineId, Usr, HostName, LoginTime) VALUES (@id, @usr, @host, GETDATE())", cn)
                cmd.Parameters.AddWithValue("@id", strUserOnlineId)
                cmd.Parameters.AddWithValue("@usr", strUserId)
                cmd.Parameters.AddWithValue("@host", Environment.MachineName)
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            ' A refused login (wrong password, unknown user or server) keeps the form open.
            strconn = ""
            strconnDG = ""
            DisplayMessage(True, IIf(gLang = "E", "Login failed: ", "Đăng nhập không thành công: ") & ex.Message, "", MsgBoxStyle.Exclamation)
            txtPassword.Focus()
            txtPassword.SelectAll()
            Exit Sub
        End Try

        ' Sale lists filter on salecode = the login name (cf. frmtheodoithuchilohang).
        gSaleCode = strUserId
        Try
            gCompanyE = getOptionValue("companyname", "ALL", "All", "Name", "")
        Catch ex As Exception
            gCompanyE = ""
        End Try
        LoginSucceeded = True
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        LoginSucceeded = False
        Me.Close()
    End Sub

    Private Function BuildConnection(ByVal provider As String) As String
        Dim b As New DbConnectionStringBuilder
        If provider <> "" Then b("Provider") = provider
        b("Data Source") = strServer
        b("Initial Catalog") = strDatabase
        b("User ID") = strUserId
        b("Password") = strPassword
        Return b.ConnectionString
    End Function

#Region "Notices for frmMain.ListThongbao (frmMain.Timer1_Tick)"
    ''' <summary>Bookings of the user (maker or sale) sailing from today to the next 3 days.</summary>
    Public Sub alarmReportBooking1()
        Try
            Dim dt As DataTable = ReadAlarm("SELECT BookingNo, ETD FROM ContainerOutboundNotify WHERE Continued = 1 AND (UserId = @usr OR salecode = @usr) AND ETD >= @d1 AND ETD < @d2 ORDER BY ETD", _
                                            "@usr", strUserId, "@d1", Today, "@d2", Today.AddDays(4))
            For Each r As DataRow In dt.Rows
                AddNotice("Booking " & r("BookingNo").ToString & " - ETD " & Strings.Format(r("ETD"), "dd-MMM-yyyy"))
            Next
        Catch ex As Exception
            AddNotice("alarmReportBooking1: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Follow-up notes of inbound and logistics shipments whose notice date (timer) has come and
    ''' whose report list (validUser, "usr1,usr2,") names the user.
    ''' </summary>
    Public Sub alarmReport1()
        Try
            Dim dt As DataTable = ReadAlarm("SELECT inbound.ref AS ref, t.items AS items, t.remarks AS remarks, t.timer AS timer FROM theodoilohanginbound t INNER JOIN inbound ON inbound.blib_id = t.inboundid WHERE t.validUser LIKE @u1 OR t.validUser LIKE @u2 " & _
                                            "UNION ALL SELECT logistics.ref, t.items, t.remarks, t.timer FROM theodoilohanglogistics t INNER JOIN logistics ON logistics.blob_id = t.logisticsid WHERE t.validUser LIKE @u1 OR t.validUser LIKE @u2", _
                                            "@u1", strUserId & ",%", "@u2", "%," & strUserId & ",%")
            AddFollowUps(dt)
        Catch ex As Exception
            AddNotice("alarmReport1: " & ex.Message)
        End Try
    End Sub

    ''' <summary>The same for outbound shipments (theodoilohang, see frmShipmentFollowUp).</summary>
    Public Sub alarmReport_theodoilohang()
        Try
            Dim dt As DataTable = ReadAlarm("SELECT outbound.ref AS ref, t.items AS items, t.remarks AS remarks, t.timer AS timer FROM theodoilohang t INNER JOIN outbound ON outbound.blob_id = t.outboundid WHERE t.validUser LIKE @u1 OR t.validUser LIKE @u2", _
                                            "@u1", strUserId & ",%", "@u2", "%," & strUserId & ",%")
            AddFollowUps(dt)
        Catch ex As Exception
            AddNotice("alarmReport_theodoilohang: " & ex.Message)
        End Try
    End Sub

    Private Sub AddFollowUps(ByVal dt As DataTable)
        Dim d As Date
        For Each r As DataRow In dt.Rows
            If NoticeDate(r("timer").ToString, d) AndAlso d <= Today Then
                AddNotice(r("ref").ToString & " - " & r("items").ToString & " - " & r("remarks").ToString & " (" & Strings.Format(d, "dd-MMM-yyyy") & ")")
            End If
        Next
    End Sub

    ''' <summary>The timer column is typed text (txtTimer, 11 characters).</summary>
    Private Function NoticeDate(ByVal text As String, ByRef d As Date) As Boolean
        Dim formats() As String = {"dd/MM/yyyy", "d/M/yyyy", "dd-MM-yyyy", "d-M-yyyy", "dd-MMM-yyyy", "d-MMM-yyyy", "yyyy-MM-dd"}
        Return Date.TryParseExact(Trim(text), formats, CultureInfo.InvariantCulture, DateTimeStyles.None, d) _
            OrElse Date.TryParse(Trim(text), d)
    End Function

    Private Sub AddNotice(ByVal text As String)
        frmMain.ListThongbao.AppendText(text & vbCrLf)
    End Sub

    ''' <summary>Runs one SELECT on strconnDG with name/value parameter pairs.</summary>
    Private Function ReadAlarm(ByVal sql As String, ByVal ParamArray nameValues() As Object) As DataTable
        Dim dt As New DataTable
        Using cn As New SqlConnection(strconnDG)
            Dim cmd As New SqlCommand(sql, cn)
            For i As Integer = 0 To nameValues.Length - 2 Step 2
                cmd.Parameters.AddWithValue(CStr(nameValues(i)), nameValues(i + 1))
            Next
            Dim adp As New SqlDataAdapter(cmd)
            adp.Fill(dt)
        End Using
        Return dt
    End Function
#End Region
End Class

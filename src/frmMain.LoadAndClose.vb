' Handles the main form's startup and shutdown. On load it publishes the form, sizes it to 98% of
' the primary screen, reads parameters, sets global formats and runs the login menu handler. When
' login succeeded, it starts Timer1, runs the maintenance and version checks, and opens or closes
' the management menu by department. On close it calls the login handler again when logged in,
' then stamps the logout time in UserOnline through ADO.
Imports ADODB
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmMain
    Inherits DevComponents.DotNetBar.Office2007Form
    Private Sub frmMain_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            ' Publishes this form through Variable.ctrFrmMain.
            Variable.ctrFrmMain = Me

            StartupPath = CurDir()
            ' Height is 98% of the primary screen, converted through twips: at 96 DPI, 1080 px is
            ' 16200 twips, times 0.98 is 15876, which gives 1058 px. CInt holds the twip value
            ' for large screens as well.
            Me.Height = VB6.TwipsToPixelsY(CInt(VB6.PixelsToTwipsY(Screen.PrimaryScreen.Bounds.Height) * 0.98))
            Me.Width = VB6.TwipsToPixelsX(CInt(VB6.PixelsToTwipsX(Screen.PrimaryScreen.Bounds.Width) * 0.98))
            Me.Show()

            GetParm()
            gDecimalSymbol = "."
            gThousandSymbol = ","
            gListSeparator = "."
            gMonthly = "Monthly" 'Default Monthly
            gQuaterly = "Quaterly"
            gYearly = "Yearly"
            gDoubleFormat = "#.###.###"
            gDateFormat = "dd-MMM-yyyy"
            gDateTimeFormat = "hh:mm dd-MMM-yyyy"
            gConnectionFailure = False
            ' The login menu handler runs here, before LoginSucceeded is read below.
            Call mnuSystemLogin_Click(mnuSystemLogin, New System.EventArgs())

            If LoginSucceeded Then
                Dim I As Integer
                Try
                    ' The Timer1 interval comes from the options in milliseconds; if reading or
                    ' assigning it fails, the interval becomes 15 minutes, 900000 ms.
                    I = getOptionValue("frmthongbao", "OB", "time-thongbao", "time-thongbao", "C")
                    Timer1.Interval = I
                    Timer1.Enabled = True
                Catch ex As Exception
                    Timer1.Interval = 15 * 60 * 1000
                End Try
            End If

            If LoginSucceeded = True Then
                checkbaotri()
                If CheckVersion() = False Then
                    MsgBox("Version is old. Please contact us to update, thanks.")
                    Me.Close()
                    'Quit the program
                End If
            Else
                Exit Sub
            End If

            ' rong becomes 50 only when CheckRez returns true for 1024 by 768; otherwise it keeps
            ' its value.
            If CheckRez(1024, 768) = True Then
                Option_Renamed.rong = 50
            Else
            End If


            ' UCase makes the match case-insensitive, so "management" also opens the management
            ' menu.
            If UCase(gDepartment) = "MANAGEMENT" Then
                OPENMENUMANAGEMENT(True)
            Else
                OPENMENUMANAGEMENT(False)
            End If
        Catch ex As Exception
            DisplayMessage(True, "Resizing failed.", "", vbExclamation)
        End Try
    End Sub

    Private Sub frmMain_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        On Error GoTo ErrHnd
        If Me.WindowState = FormWindowState.Normal Then
            ' In Normal state the form is kept at the screen's top edge, one twip converted to
            ' pixels.
            Me.Top = VB6.TwipsToPixelsY(1)
        End If
        If Me.WindowState = FormWindowState.Normal Or Me.WindowState = FormWindowState.Maximized Then

        End If
        Exit Sub
ErrHnd:
        DisplayMessage(True, "Resizing failed.", "", vbExclamation)
    End Sub

    Private Sub frmMain_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo ErrHnd
        If LoginSucceeded = True Then
            ' Calls the same login handler as at startup, but only when a login succeeded, before
            ' the logout time is written.
            Call mnuSystemLogin_Click(mnuSystemLogin, New System.EventArgs())
        End If
        logout_log()


        Exit Sub
ErrHnd:
        DisplayMessage(True, Err.Description, "frmMain:Form_Load", vbExclamation)
    End Sub
    Sub logout_log()
        Dim Command As New Command
        Try

            Command.let_ActiveConnection(strconn)
            Command.CommandText = "UPDATE UserOnline "
            Command.CommandText = Command.CommandText & "SET LogoutTime = GetDate() "
            Command.CommandText = Command.CommandText & "WHERE UserOnlineId = ? "
            ' Len is 0 for an empty or Nothing id, so Math.Max keeps the parameter size at least
            ' 1; appending "" turns Nothing into an empty string.
            Command.Parameters.Append(Command.CreateParameter("UserOnlineId", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(strUserOnlineId)), strUserOnlineId & ""))
            ' Any error here is caught and ignored, so closing goes on even when the logout time
            ' is not written.
            Command.Execute(, , CommandTypeEnum.adCmdText)
        Catch EX As Exception

        End Try
    End Sub

End Class

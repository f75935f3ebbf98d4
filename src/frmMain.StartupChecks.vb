Option Strict Off
Option Explicit On
' frmMain's members that its Load and Login call but the other parts lack.
Partial Friend Class frmMain

    ''' <summary>
    ''' Records this program's version as the user's version on this host (UserVersion) when it
    ''' differs, then compares it with the required version of the database (UserSetting
    ''' GlobalOption.gRequiredVersion). No required version means any version passes.
    ''' </summary>
    Private Function CheckVersion() As Boolean
        Dim curVersion As String = My.Application.Info.Version.ToString
        Dim userVersion As String = GetUserVersion()
        If userVersion <> curVersion Then
            SetUserVersion(curVersion)
            userVersion = curVersion
        End If
        Dim required As String = Trim(GetRequiredVersion())
        If required = "" Then Return True
        Dim vUser As System.Version = Nothing, vRequired As System.Version = Nothing
        If System.Version.TryParse(userVersion, vUser) And System.Version.TryParse(required, vRequired) Then
            Return vUser >= vRequired
        End If
        Return String.CompareOrdinal(userVersion, required) >= 0
    End Function

    ''' <summary>
    ''' Maintenance ("bảo trì") flag in [Option]: when it is on, users are told and the program
    ''' closes.
    ''' </summary>
    Private Sub checkbaotri()
        Dim flag As String = ""
        Try
            flag = UCase(Trim(getOptionValue("baotri", "ALL", "All", "baotri", "N")))
        Catch ex As Exception
        End Try
        If flag = "Y" Or flag = "1" Or flag = "TRUE" Or flag = "ON" Then
            MsgBox(IIf(gLang = "E", "The program is under maintenance. Please log in again later.", "Chương trình đang bảo trì. Xin vui lòng đăng nhập lại sau."), MsgBoxStyle.Exclamation)
            Me.Close()
        End If
    End Sub

    ''' <summary>The user's option profile (UserSetting GlobalOption.gOptCurProfile) and page orientation.</summary>
    Private Sub GetOption()
        ' Forms read their saved layout (objProfile) unless the profile is CALTEZA_IOB, which is
        ' also used when the settings can't be read.
        Try
            gOptCurProfile = objUserSetting.GetCParm("GlobalOption.gOptCurProfile", "Default")
        Catch ex As Exception
            gOptCurProfile = "CALTEZA_IOB"
        End Try
        gPageSize = IIf(mnuReportOrientationLandscape.Checked, "Landscape", "Porttrait")
    End Sub

    ''' <summary>Loads the port list (continued ports) into ds / otable.</summary>
    Private Sub loadDataToPort()
        Try
            ds = ReadDataSet("SELECT Port_ID, port_code, port FROM port WHERE continued = 1 ORDER BY port_code")
            otable = ds.Tables(0)
        Catch ex As Exception
            DisplayMessage(True, ex.Message, "frmMain:loadDataToPort", vbExclamation)
        End Try
    End Sub

    ''' <summary>Fills ListThongbao at login instead of waiting for the first Timer1 tick.</summary>
    Private Sub DisplayNewMessages()
        Timer1_Tick(Me, System.EventArgs.Empty)
    End Sub

End Class

' Handles the main window's session life cycle: it reads server, database, user and language
' switches from the command line, logs in and out, and shows or hides menu items according to
' per-user form rights stored in the database. Login runs the login form and, on success, enables
' permitted menu items through SetMenu, loads options and data, and writes the session into the
' window title. Logout closes every other form, hides governed menu items, stamps the logout time
' on the UserOnline row and clears temporary report files. Both share module-level state such as
' LoginSucceeded, strconn, strUserId, gDepartment and gBillOfLadingNumber, and most menu handlers
' act only when LoginSucceeded is True. Helper routines read and write per-host version records
' and shell out to nbtstat to find a MAC address.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Imports ADODB
Imports System.IO
Partial Friend Class frmMain
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Parses the process command line for the -S (server), -D (database), -U (user id) and -L
    ''' (language) switches. Each value runs from just after the two-letter switch to the next space
    ''' or the end of the string, so "-Shost -Dsales" gives strServer "host" and strDatabase
    ''' "sales". The search runs on an uppercased copy, so lowercase switches match too. Uppercasing
    ''' keeps the length, so the found position indexes the original text and the values keep their
    ''' case.
    ''' </summary>
    Private Sub GetParm()
        On Error GoTo ErrorHandler
        Dim intPosition As Short
        Dim i As Short
        Dim argOptions As String
        Dim argCharacter As String

        argOptions = Trim(Interaction.Command())

        strServer = ""

        ' Only the first occurrence of each switch is used; InStr returns 0 when the switch is
        ' absent, which leaves strServer empty.
        intPosition = InStr(UCase(argOptions), "-S", CompareMethod.Binary)
        If intPosition > 0 Then
            For i = intPosition + 2 To Len(argOptions)

                argCharacter = Mid(argOptions, i, 1)
                If argCharacter = " " Then Exit For
                strServer = strServer & argCharacter

            Next
        End If

        intPosition = InStr(UCase(argOptions), "-D", CompareMethod.Binary)
        If intPosition > 0 Then
            strDatabase = ""
            For i = intPosition + 2 To Len(argOptions)
                argCharacter = Mid(argOptions, i, 1)
                If argCharacter = " " Then Exit For
                strDatabase = strDatabase & argCharacter

            Next

        Else
            strDatabase = ""
        End If


        strUserId = ""
        intPosition = InStr(UCase(argOptions), "-U", CompareMethod.Binary)
        If intPosition > 0 Then

            For i = intPosition + 2 To Len(argOptions)

                argCharacter = Mid(argOptions, i, 1)
                If argCharacter = " " Then Exit For
                strUserId = strUserId & argCharacter

            Next
        End If

        ' Unlike the other switches, gLang is not cleared first, and each character is uppercased
        ' as it is appended, so "-lv" yields "V".
        intPosition = InStr(UCase(argOptions), "-L", CompareMethod.Binary)
        If intPosition > 0 Then

            For i = intPosition + 2 To Len(argOptions)

                argCharacter = Mid(argOptions, i, 1)
                If argCharacter = " " Then Exit For
                gLang = gLang & UCase(argCharacter)
            Next
        End If

        ' With no -L switch and nothing already in gLang, the language defaults to "V".
        If gLang = "" Then

            gLang = "V"
        End If

        Exit Sub
ErrorHandler:
        ' Any runtime error is reported through DisplayMessage, and the switches parsed so far
        ' keep their values.
        Call DisplayMessage(True, Err.Description, "frmMain:GetParm", 48)
    End Sub

    ''' <summary>
    ''' Runs the login form, then prepares the session only if LoginSucceeded is True once ShowForm
    ''' returns. The steps run in this order: new-message alert, menu rights via SetMenu(True),
    ''' object creation, option profile, then data loading.
    ''' </summary>
    Private Sub Login()
        On Error GoTo ErrorHandler
        'System Logon
        ShowForm(frmLogin, 1, Me)

        If LoginSucceeded = True Then
            '-- Alert user
            DisplayNewMessages()
            '-- Disable/enable menu based on user permission
            SetMenu(True)

            '-- Create objects
            CreateObjects()

            '-- get lasted option profile
            GetOption()

            '-- Load data
            loadDataToPort()

            ' The toolbar login button stays disabled while a session is open; Logout re-enables
            ' it.
            ToolTripMenuLogin.Enabled = False
            ' The saved form profile is loaded for every profile except CALTEZA_IOB.
            If (gOptCurProfile <> "CALTEZA_IOB") Then
                objProfile.Profile(gOptCurProfile, Me.Name, "Get")
            End If
            ' Outbound users need a bill of lading, so the input form is shown when none is set.
            ' If the number is still empty afterwards, the sentinel "No BillNumber." is stored,
            ' and the bill-of-lading list handlers check for it to warn the user.
            If gDepartment = "OutBound" Then
                If gBillOfLadingNumber = "" Then
                    ShowForm(frmInputBillNumber, 1, Me)
                End If
                If gBillOfLadingNumber = "" Then
                    gBillOfLadingNumber = "No BillNumber."
                End If
            End If
            ' Example: company "X", server "srv", database "db", user "ann", department "OutBound"
            ' and bill "bl1" give the title "X - (srv - db - ann - OutBound - BL1)".
            Text = gCompanyE & " - " & "(" & strServer & " - " & strDatabase & " - " & strUserName & " - " & gDepartment & " - " & UCase(gBillOfLadingNumber) & ")"

            ' The menu item now reads "Logoff: <user>", and mnuSystemLogin_Click sends its next
            ' click to Logout.
            mnuSystemLogin.Text = "Logoff: " & strUserName

            ' The department test ignores case; for Booking the four g...M values are set to 150,
            ' 0, 100 and 100.
            If UCase(gDepartment) = "BOOKING" Then
                gTopM = 150
                gLeftM = 0
                gRightM = 100
                gBottomM = 100
            End If
        End If
        Exit Sub
ErrorHandler:
        Call DisplayMessage(True, Err.Description, "frmMain:Login", 48)
    End Sub


    ''' <summary>
    ''' Ends the session in order: it closes every form except frmMain, hides governed menu items,
    ''' records the logout time, resets the title and session globals, then deletes leftover report
    ''' and temp files. An error in any step except the file deletion is shown through
    ''' DisplayMessage, and the steps after it are skipped.
    ''' </summary>
    Private Sub Logout()
        Try


            ' ToList copies the open-forms collection first, because closing a form removes it
            ' from OpenForms and would otherwise change the collection during enumeration.
            For Each f As Form In My.Application.OpenForms.Cast(Of Form).ToList()
                If f.Name <> "frmMain" Then
                    f.Close()
                End If
            Next

            Dim Command As New ADODB.Command
            ' When the connection is known to have failed, the menu hiding and the database update
            ' are skipped, but the local state below is still reset.
            If gConnectionFailure = False Then
                '-- Disable/enable menu based on user permission
                SetMenu(False)

                '---update UserOnline
                Command.ActiveConnection = strconn
                Command.CommandText = "UPDATE UserOnline "
                Command.CommandText = Command.CommandText & "SET LogoutTime = GetDate() "
                ' Single quotes in the id are doubled so the value stays inside its SQL string
                ' literal; Execute option 1 is adCmdText.
                Command.CommandText = Command.CommandText & "WHERE UserOnlineId = '" & Replace(strUserOnlineId, "'", "''") & "' "
                Command.Execute(, , 1)
            End If
            '---clear Menu
            mnuSystemLogin.Text = "Login"
            Text = "Login"
            LoginSucceeded = False


            ' Clearing the department and bill number makes the next Login ask outbound users for
            ' a bill number again.
            gBillOfLadingNumber = ""
            gDepartment = ""


            ToolTripMenuLogin.Enabled = True
            ' Appending "" turns a missing TEMP variable into an empty string; GetFiles then
            ' throws, and the inner Catch skips the cleanup.
            Dim tempdir As String = Environment.GetEnvironmentVariable("TEMP") & ""
            Try
                Dim ff() As String = Directory.GetFiles(tempdir)
                Dim xSFiles As String
                For Each xSFiles In ff
                    ' Like "*rpt" matches any name ending in rpt, with or without a dot. A file
                    ' that cannot be deleted raises an exception, which ends the loop and is
                    ' ignored by the empty Catch.
                    If xSFiles Like "*rpt" Or xSFiles Like "*tmp" Then
                        File.Delete(xSFiles)
                    End If
                Next
            Catch ex As Exception

            End Try

        Catch ex As Exception
            Call DisplayMessage(True, ex.Message, "frmMain:Logout", 48)
        End Try

    End Sub

    ''' <summary>
    ''' Runs "nbtstat -A &lt;IP&gt;" and reads its standard output line by line until a line
    ''' contains "mac address" in any case. It returns the text after the first "=" of that line,
    ''' trimmed, so a line "MAC Address = value" gives "value". If no line matches, the function
    ''' returns Nothing; exceptions are shown in a message box with their stack trace.
    ''' </summary>
    Public Function GetMac(ByVal IP As String) As String
        Dim FileResult As String

        Try
            Dim ProcessInfo_Renamed As New ProcessStartInfo()
            Dim NbstatProcess As New Process()

            ProcessInfo_Renamed.FileName = "nbtstat"
            ProcessInfo_Renamed.RedirectStandardInput = False
            ProcessInfo_Renamed.RedirectStandardOutput = True


            ProcessInfo_Renamed.Arguments = "-A " & IP
            ProcessInfo_Renamed.UseShellExecute = False


            NbstatProcess = System.Diagnostics.Process.Start(ProcessInfo_Renamed)

            Dim Line_Renamed As String = Nothing
            Dim Index As Integer = -1

            'Start stepping through the output that is returned. Look for "mac"

            Do While Index <= -1
                ' On the first pass the line is still Nothing, so nothing is checked until a line
                ' has been read. VB also treats an empty string as equal to Nothing here, so blank
                ' lines are skipped without a search.
                If Not Line_Renamed = Nothing Then
                    Index = Line_Renamed.Trim().ToLower().IndexOf("mac address", 0)

                    If Index > -1 Then
                        Exit Do
                    End If
                End If


                Line_Renamed = NbstatProcess.StandardOutput.ReadLine()
                ' ReadLine returns Nothing at the end of the output, which ends the search with no
                ' match.
                If Line_Renamed Is Nothing Then Exit Do
            Loop


            ' Waits for nbtstat to exit before the matched line is parsed.
            NbstatProcess.WaitForExit()

            If Line_Renamed IsNot Nothing Then
                FileResult = ValueSepR(Line_Renamed.Trim(), "=").Trim()
            End If

        Catch ex As Exception
            MsgBox(ex.Message & ex.StackTrace)
        End Try
        Return FileResult

    End Function



    ''' <summary>
    ''' Returns the part of RawString after the first occurrence of SepChar, or the whole string
    ''' when SepChar is absent. Example: in "a=b" the "=" is at position 2, so Right takes 3 - 2 = 1
    ''' character and returns "b".
    ''' </summary>
    Function ValueSepR(ByVal RawString As String, ByVal SepChar As String) As String 'take rigth part after separated character
        If InStr(1, RawString, SepChar) = 0 Then
            ValueSepR = RawString
        Else
            ValueSepR = VB.Right(RawString, Len(RawString) - InStr(1, RawString, SepChar))
        End If
    End Function

    ''' <summary>
    ''' Shows or hides the submenu items of MainMenu1 according to the user's form rights. Only
    ''' items whose names appear in the FormList Menu column are touched; all others keep their
    ''' current visibility. With argEnable True, an item becomes visible when the user holds at
    ''' least one right on the matching form; with False, every governed item is hidden.
    ''' </summary>
    Private Sub SetMenu(ByVal argEnable As Boolean)
        On Error GoTo ErrorHandler

        Dim ctlControl As Control
        Dim mnuTempMenu As ToolStripMenuItem
        Dim mnuItem As ToolStripItem
        Dim objRecordset As New ADODB.Recordset
        Dim strSQL As String
        Dim strMenuAll As String

        ' Builds a comma-terminated list such as "mnuA,mnuB,", so a later InStr on the item name
        ' followed by "," tests membership; rows with a null Menu are skipped.
        strMenuAll = ""
        objRecordset.Open("Select Menu FROM FormList order by formid", strconn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic, 1)
        Do While Not objRecordset.EOF
            If Not IsDBNull(objRecordset.Fields("Menu").Value) Then
                strMenuAll = strMenuAll & Trim(objRecordset.Fields("Menu").Value) & ","
            End If
            objRecordset.MoveNext()
        Loop
        objRecordset.Close()

        ' The Controls loop only locates MainMenu1, and only the drop-down items one level below
        ' each top-level menu are examined.
        For Each ctlControl In Controls
            If ctlControl Is MainMenu1 Then
                For Each mnuTempMenu In MainMenu1.Items
                    If TypeOf mnuTempMenu Is ToolStripMenuItem Then
                        With mnuTempMenu
                            For Each mnuItem In .DropDownItems
                                If InStr(strMenuAll, mnuItem.Name & ",") > 0 Then
                                    If argEnable = True Then
                                        Dim blnVisible As Boolean
                                        blnVisible = False

                                        ' Joins FormList to UserRightForm for this user and this
                                        ' menu item and ignores discontinued rights; quotes in the
                                        ' user id are doubled.
                                        strSQL = "Select UserRightForm.FormId,FormList.FormId,URAdd,UREdit,URDelete,URView,URExecute,URApprove "
                                        strSQL = strSQL & "FROM FormList "
                                        strSQL = strSQL & "INNER JOIN UserRightForm "
                                        strSQL = strSQL & "ON  "
                                        strSQL = strSQL & " UserRightForm.FormId = FormList.FormId where Usr = '" & Replace(strUserId, "'", "''") & "'"
                                        strSQL = strSQL & "AND Menu = '" & mnuItem.Name & "' "
                                        strSQL = strSQL & "AND UserRightForm.Discontinued = 0 "

                                        If UCase(mnuItem.Name) = "smnuservice" Then

                                            DisplayMessage(True, "", "", 48)
                                        End If
                                        objRecordset.Open(strSQL, strconn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic, 1)
                                        ' Only the first returned row is examined; if there is no
                                        ' row, or all six right flags are false, blnVisible stays
                                        ' False and the item is hidden.
                                        If Not objRecordset.EOF Then
                                            If objRecordset.Fields("URAdd").Value Or objRecordset.Fields("UREdit").Value Or objRecordset.Fields("URDelete").Value Or objRecordset.Fields("URView").Value Or objRecordset.Fields("URExecute").Value Or objRecordset.Fields("URApprove").Value Then
                                                blnVisible = True
                                            End If
                                        End If
                                        objRecordset.Close()

                                        ' Errors setting the visibility are skipped rather
                                        ' than sent to ErrorHandler.
                                        On Error Resume Next
                                        'Check user for accessing window item
                                        mnuItem.Visible = blnVisible
                                        On Error GoTo ErrorHandler
                                    Else
                                        On Error Resume Next
                                        mnuItem.Visible = False
                                        On Error GoTo ErrorHandler
                                    End If
                                End If
                            Next
                        End With
                    End If
                Next
            End If
        Next

        Exit Sub

' After reporting, the shared recordset is handed to CloseRecordset, because an error can occur
' between an Open and its Close inside the loops.
ErrorHandler:
        Call DisplayMessage(True, Err.Description, "frmMain:SetMenu", 48)
        CloseRecordset(objRecordset)
    End Sub

    Public Sub OPENMENUMANAGEMENT(ByVal chk As Boolean)
        On Error GoTo ErrorHandler
        If LoginSucceeded = True Then
        End If
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' When logged in, shows or hides three menu items on frmContainerOutBoundNotify together,
    ''' according to chk.
    ''' </summary>
    Public Sub OPENMENU(ByVal chk As Boolean)
        On Error GoTo ErrorHandler
        If LoginSucceeded = True Then
            frmContainerOutBoundNotify.mnuRestore.Visible = chk
            frmContainerOutBoundNotify.mnuReportManagement.Visible = chk
            frmContainerOutBoundNotify.smnureportgraphbooking.Visible = chk
        End If
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Like the other list and tool handlers, this opens its form only while a session is open.
    ''' </summary>
    Public Sub mnuListConsignee_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuListConsignee.Click
        On Error GoTo ErrorHandler
        If LoginSucceeded = True Then
            ShowForm(frmListConsignee, 0, Me)
        End If
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Public Sub mnuListRefresh_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        On Error GoTo ErrorHandler

        RefreshObjects("")
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Public Sub mnuListShipper_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuListShipper.Click
        On Error GoTo ErrorHandler
        If LoginSucceeded = True Then
            ShowForm(frmListShipper, 0, Me)
        End If

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Public Sub mnuSystemExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSystemExit.Click

        Me.Close()
    End Sub

    ''' <summary>
    ''' Toggles the session: a click while logged in logs out, and any other click logs in. The
    ''' toolbar login button also routes here.
    ''' </summary>
    Public Sub mnuSystemLogin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSystemLogin.Click
        On Error GoTo ErrorHandler

        If IsDBNull(LoginSucceeded) Then
            Call Login()
        Else
            If LoginSucceeded Then
                Logout()
            Else
                Login()
            End If
        End If
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Public Sub mnuToolBalanceCheck_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        On Error GoTo ErrorHandler

        If Not LoginSucceeded Then Exit Sub

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Public Sub mnuToolPassword_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuToolPassword.Click
        On Error GoTo ErrorHandler

        If Not LoginSucceeded Then Exit Sub
        'Change Password 
        ShowForm(frmToolPassword, 0, Me)
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Public Sub mnuToolPermissionData_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuToolPermissionData.Click
        On Error GoTo ErrorHandler
        If Not LoginSucceeded Then Exit Sub
        'Dataright
        ShowForm(frmUserRightDepartment, 0, Me)
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Public Sub mnuToolPermissionForm_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuToolPermissionForm.Click
        On Error GoTo ErrorHandler

        If Not LoginSucceeded Then Exit Sub
        'FormRight
        ShowForm(frmUserRightForm, 0, Me)
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Returns the CurVersion recorded for the current host and database user, taken from SQL
    ''' Server's Host_Name() and user_name(), under application 'CALTEZA'. It returns "" when no row
    ''' exists or the value is null.
    ''' </summary>
    Private Function GetUserVersion() As String
        On Error GoTo ErrorHandler

        Dim rstTemp As New ADODB.Recordset
        Dim strSQL As String
        strSQL = "SELECT CurVersion FROM UserVersion WHERE HostId = Host_Name() AND UserId = user_name() AND AppId = 'CALTEZA' "
        rstTemp.Open(strSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
        If rstTemp.EOF Then
            GetUserVersion = ""
            rstTemp.Close()
            Exit Function
        End If
        GetUserVersion = IIf(IsDBNull(rstTemp.Fields("CurVersion").Value), "", rstTemp.Fields("CurVersion").Value)
        rstTemp.Close()
        Exit Function
ErrorHandler:
        Call DisplayMessage(True, Err.Description, "frmMain:GetUserVersion", 48)
    End Function

    ''' <summary>
    ''' Upserts the record that GetUserVersion reads: it updates CurVersion when the row exists, and
    ''' otherwise adds a row with AppId 'CALTEZA' and the given version.
    ''' </summary>
    Private Sub SetUserVersion(ByVal argVersion As String)
        On Error GoTo ErrorHandler

        Dim rstTemp As New ADODB.Recordset
        Dim strSQL As String
        strSQL = "SELECT CurVersion,AppId FROM UserVersion WHERE HostId = Host_Name() AND UserId = user_name() AND AppId = 'CALTEZA' "
        rstTemp.Open(strSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
        If rstTemp.EOF Then
            rstTemp.AddNew()
            rstTemp.Fields("AppId").Value = "CALTEZA"
        End If
        rstTemp.Fields("CurVersion").Value = argVersion
        rstTemp.Update()
        rstTemp.Close()
        Exit Sub
ErrorHandler:
        Call DisplayMessage(True, Err.Description, "frmMain:SetUserVersion", 48)
    End Sub

    ''' <summary>
    ''' Reads the required version from UserSetting under ParmId 'GlobalOption.gRequiredVersion',
    ''' matching the UserId column against the database name in strDatabase. It returns "" when the
    ''' row is missing or the value is null.
    ''' </summary>
    Private Function GetRequiredVersion() As String
        On Error GoTo ErrorHandler

        Dim objRecordset As New ADODB.Recordset
        Dim strSQL As String
        GetRequiredVersion = ""
        strSQL = "SELECT CParm FROM UserSetting WHERE UserId = '" & Replace(strDatabase, "'", "''") & "' AND ParmId = 'GlobalOption.gRequiredVersion' "
        objRecordset.Open(strSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
        If Not objRecordset.EOF Then
            GetRequiredVersion = IIf(IsDBNull(objRecordset.Fields("CParm").Value), "", objRecordset.Fields("CParm").Value)
        End If
        objRecordset.Close()
        Exit Function
ErrorHandler:
        Call DisplayMessage(True, Err.Description, "frmMain:GetRequiredVersion", 48)
    End Function

    Public Sub LoadTransaction(ByVal argTransId As String, ByVal argDocTypeId As String, ByVal argDocID As String, ByVal argDocDateFrom As String, ByVal argDocDateTo As String, ByVal argPeriod As String, ByVal argBalanceSheet As String, ByVal argFilter As String, ByVal argOptDate As Boolean, ByVal argOptPeriod As Boolean)
        On Error GoTo ErrorHandler

        Exit Sub
ErrorHandler:
        Call DisplayMessage(True, Err.Description, "frmMain:LoadTransaction", 48)
    End Sub


    Private Sub ToolTripMenuLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolTripMenuLogin.Click
        'Button -- ToolTripMenuLogin
        mnuSystemLogin_Click(sender, e)
    End Sub

    Private Sub ToolTripMenuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolTripMenuExit.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Asks for a new bill of lading number and stores the "No BillNumber." sentinel if none is
    ''' given. It then rewrites the title in the same format as Login, but with the fixed prefix
    ''' "Logistics".
    ''' </summary>
    Public Sub CreativeBillOfLading()
        On Error GoTo ErrorHandler
        ShowForm(frmInputBillNumber, 0, Me)
        If gBillOfLadingNumber = "" Then
            gBillOfLadingNumber = "No BillNumber."
        End If
        Text = "Logistics - " & "(" & strServer & " - " & strDatabase & " - " & strUserName & " - " & gDepartment & " - " & UCase(gBillOfLadingNumber) & ")"

        Exit Sub
ErrorHandler:
        Call DisplayMessage(True, Err.Description, "frmMain:LoadTransaction", 48)
    End Sub

    Private Sub mnuListNotify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuListNotify.Click
        If LoginSucceeded = True Then
            ShowForm(frmListNotify, 0, Me)
        End If
    End Sub

    ''' <summary>
    ''' When the bill number is the sentinel, the user is warned, but the list form still opens; the
    ''' cargo handler below behaves the same way.
    ''' </summary>
    Private Sub mnuListBillOfLadingMasterBase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuListBillOfLadingMasterBase.Click
        On Error GoTo ErrorHandler
        If LoginSucceeded = True Then
            If gBillOfLadingNumber = "No BillNumber." Then
                DisplayMessage(True, "Alert: No Bill Of Lading.!!!", "", 48)
            End If
            ShowForm(frmListBaseMaster, 0, Me)
        End If
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub mnuListBillOfLadingMasterCargo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo ErrorHandler
        If LoginSucceeded = True Then
            If gBillOfLadingNumber = "No BillNumber." Then
                DisplayMessage(True, "Alert: No Bill Of Lading.!!!", "", 48)
            End If
            ShowForm(frmListCargoMaster, 0, Me)
        End If
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub


End Class

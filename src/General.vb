' Shared helpers for the application's forms. Message boxes report errors together with the name
' of the failing procedure. Lookup routines pick the record that best matches a typed key, either
' from an open ADO recordset or by running a query on strconnDG. Small string utilities build LIKE
' filters, format numbers and step alphanumeric counters. CreateObjects loads the user's
' department and creates the global setting objects; DeleteObjects saves that department back
' through objUserSetting and releases them, so it must follow CreateObjects.
Option Strict Off
Option Explicit On
Module General

    ''' <summary>
    ''' Shows vMessage in a titled message box and beeps first when VBeep is set. A non-empty
    ''' argProcedure is appended on its own line between angle brackets.
    ''' </summary>
    Sub DisplayMessage(ByVal VBeep As Boolean, ByVal vMessage As String, Optional ByVal argProcedure As String = "", Optional ByVal argButton As Short = MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly)
        If (VBeep) Then
            Beep()
        End If
        If Len(argProcedure) > 0 Then
            vMessage = vMessage & Chr(13) & "<" & argProcedure & ">"
        End If
        MsgBox(vMessage, argButton, "DALNOREL Message")
        ' The comparison runs after the procedure name is appended, so the global
        ' gConnectionFailure flag is set only when this exact text arrives with no procedure name.
        If vMessage = "Connection failure" Then
            gConnectionFailure = True
        End If
    End Sub

    ''' <summary>
    ''' Builds a SQL LIKE pattern by turning each run of separators into a wildcard and wrapping the
    ''' whole in wildcards. For example, " .ab  cd" is trimmed, loses its leading period and yields
    ''' "%ab%cd%". An empty or lone-period input returns an empty string.
    ''' </summary>
    Function MakeFilter(ByVal argFilter As String, Optional ByVal argSeparator As String = " ") As String
        On Error GoTo Err
        Dim m As Short, n As Short, wFilter As String

        argFilter = Trim(argFilter)
        If Left(argFilter, 1) = "." Then
            argFilter = Right(argFilter, Len(argFilter) - 1)
        End If

        m = 1
        n = Len(argFilter)
        If n = 0 Then
            MakeFilter = ""
            GoTo ExitFunction
        End If

        wFilter = "%"
        Do Until m > n
            Dim w As Short
            w = InStr(m, argFilter, argSeparator)

            If w = 0 Then
                w = n + 1
            End If

            wFilter = wFilter & Mid(argFilter, m, w - m) & "%"
            m = w
            ' Skips consecutive separators so that a run of them produces a single wildcard; with
            ' "ab  cd", m moves from 3 past both spaces to 5.
            Do Until m >= n Or Mid(argFilter, m, 1) <> argSeparator
                m = m + 1
            Loop

        Loop
        MakeFilter = wFilter
ExitFunction:
        Exit Function
Err:
        DisplayMessage(True, Err.Description, "General:MakeFilter")
        MakeFilter = wFilter

    End Function
    ''' <summary>
    ''' Returns the argField value of the first record whose field starts with Key, and falls back
    ''' to FindBetter2's token match when none does. It returns an empty string for a closed
    ''' recordset, no match or a null field.
    ''' </summary>
    Function FindBetter(ByVal argField As String, ByRef rs As ADODB.Recordset, ByRef Key As String) As String
        On Error GoTo Err
        Dim wKey As String

        wKey = Trim(Key)
        FindBetter = ""
        If rs.State = ADODB.ObjectStateEnum.adStateClosed Then
            Exit Function
        End If

        If rs.RecordCount > 0 Then
            rs.MoveFirst()
            If Len(wKey) > 0 Then
                ' Quotes are doubled so the key stays inside the string literal of the Find
                ' criteria.
                rs.Find(argField & " LIKE '" & Replace(wKey, "'", "''") & "%' ")
                If rs.EOF And rs.RecordCount > 0 Then
                    FindBetter = FindBetter2(argField, rs, wKey)
                    Exit Function
                End If
            End If
        End If
        If rs.EOF Then
            Exit Function
        End If
        If IsDBNull(rs.Fields(argField).Value) Then
            Exit Function
        Else
            FindBetter = rs.Fields(argField).Value
        End If

        Exit Function
Err:
        DisplayMessage(True, Err.Description, "General:FindBetter")
    End Function
    ''' <summary>
    ''' Runs strSQL on strconnDG and returns argField of the first row where the value contains the
    ''' key, or the key contains the value, depending on which is longer; the comparison ignores
    ''' case. When no row matches, irow stays 0 and the first row's value is returned; an empty
    ''' result gives an empty string.
    ''' </summary>
    Function FindBetter_new(ByVal argField As String, ByRef strSQL As String, ByRef Key As String) As String
        Dim ad As SqlClient.SqlDataAdapter
        Dim tb As New DataTable
        Dim strValue As String
        Dim irow As Integer
        Dim mrow As DataRow
        Dim wKey As String

        wKey = Trim(Key)
        FindBetter_new = ""
        Try
            ad = New SqlClient.SqlDataAdapter(strSQL, strconnDG)
            ad.Fill(tb)
            If (tb.Rows.Count > 0) Then
                Dim i As Integer
                For i = 0 To tb.Rows.Count - 1
                    mrow = tb.Rows(i)
                    strValue = mrow.Item(argField).ToString
                    If (Len(strValue) >= Len(wKey)) Then
                        If (InStr(UCase(strValue), UCase(wKey)) <> 0) Then
                            irow = i
                            FindBetter_new = tb.Rows(irow).Item(argField).ToString
                            Exit Try
                        End If
                    Else
                        If (InStr(UCase(wKey), UCase(strValue)) <> 0) Then
                            irow = i
                            FindBetter_new = tb.Rows(irow).Item(argField).ToString
                            Exit Try
                        End If
                    End If
                Next
                FindBetter_new = tb.Rows(irow).Item(argField).ToString
            End If
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "General:FindBetter")
        End Try
    End Function
    'hàm trả ra ID từ display field(tên, địa chỉ...)
    'Input: field cần trả ra, input vào, query
    'Output: giá trị = field cần return
    Function FindBetter_new_reTurnID(ByVal argFieldFind As String, ByVal argFieldReturn As String, ByRef strSQL As String, ByRef Key As String) As String
        Dim ad As SqlClient.SqlDataAdapter
        Dim tb As New DataTable
        Dim strValue As String
        Dim irow As Integer
        Dim mrow As DataRow
        Dim wKey As String

        wKey = Trim(Key)
        FindBetter_new_reTurnID = ""
        Try
            ad = New SqlClient.SqlDataAdapter(strSQL, strconnDG)
            ad.Fill(tb)
            Dim i As Integer
            For i = 0 To tb.Rows.Count - 1
                mrow = tb.Rows(i)
                strValue = mrow.Item(argFieldFind).ToString
                If (UCase(strValue) = UCase(wKey)) Then
                    irow = i
                    FindBetter_new_reTurnID = tb.Rows(irow).Item(argFieldFind).ToString
                    Exit For
                Else
                    If (InStr(UCase(strValue), UCase(wKey)) <> 0) Then
                        irow = i
                        FindBetter_new_reTurnID = tb.Rows(irow).Item(argFieldFind).ToString
                        Exit For
                    End If
                End If
            Next
            FindBetter_new_reTurnID = tb.Rows(irow).Item(argFieldReturn).ToString
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "General:FindBetter")
        End Try
    End Function
    ''' <summary>
    ''' Splits the uppercased key on spaces into at most ten tokens and returns argField of the
    ''' first record that contains them all in order. Repeated spaces collapse because the remainder
    ''' is trimmed after each split.
    ''' </summary>
    Private Function FindBetter2(ByVal argField As String, ByRef rs As ADODB.Recordset, ByVal Key As String) As String
        On Error GoTo Err
        Dim Key2(10) As String, Found As Boolean, x As String
        Dim i As Short, j As Short, k As Short, w As Short

        Dim KeyUCase As String, FieldUCase As String

        KeyUCase = UCase(Key)

        i = 0
        w = Len(KeyUCase)
        Do Until i = 10 Or w <= 0
            j = InStr(KeyUCase, " ")
            If j > 0 Then
                Key2(i) = Left(KeyUCase, j - 1)
                KeyUCase = Trim(Right(KeyUCase, w - j))
                w = Len(KeyUCase)
            Else
                Key2(i) = KeyUCase
                w = 0
            End If
            i = i + 1
        Loop

        Found = False

        rs.MoveFirst()
        Do Until rs.EOF Or Found
            Found = True

            FieldUCase = UCase(rs.Fields(argField).Value)

            j = 0
            For k = 0 To i - 1
                ' j holds the offset of the previous token's first character, so the next token is
                ' searched after that character. For key "ab cd" against "XABYCD", AB is found at
                ' 2, then CD at 3 within "BYCD", so the record matches.
                w = InStr(Right(FieldUCase, Len(FieldUCase) - j), Key2(k))
                If w <= 0 Then
                    Found = False
                    Exit For
                End If
                j = j + w
            Next

            If Not Found Then
                rs.MoveNext()
            End If
        Loop

        If Found Then
            FindBetter2 = rs.Fields(argField).Value
        Else
            FindBetter2 = ""
        End If
        Exit Function
Err:
        DisplayMessage(True, Err.Description, "General:FindBetter2")
        FindBetter2 = x
    End Function


    Function ConfirmMessage(ByVal VBeep As Boolean, ByVal vMsg As String) As Short
        If (VBeep) Then
            Beep()
        End If
        ' Returns the MsgBoxResult as a Short, so callers compare it with MsgBoxResult.Ok or
        ' MsgBoxResult.Cancel.
        ConfirmMessage = CShort(MsgBox(vMsg, MsgBoxStyle.Question + MsgBoxStyle.OkCancel))
    End Function

    Function AgreeMessage(ByVal VBeep As Boolean, ByVal vMsg As String) As Short
        If (VBeep) Then
            Beep()
        End If
        ' The answer comes back as MsgBoxResult.Yes or MsgBoxResult.No converted to Short.
        AgreeMessage = CShort(MsgBox(vMsg, MsgBoxStyle.Question + MsgBoxStyle.YesNo))
    End Function

    ''' <summary>
    ''' Loads the current user's department, then creates the global setting and form-right objects
    ''' that DeleteObjects later uses.
    ''' </summary>
    Sub CreateObjects()
        On Error GoTo Err
        Dim wRS As New ADODB.Recordset, wSQL As String

        wSQL = "SELECT TOP 1 Department "
        wSQL = wSQL & "FROM UserRightDepartment "
        wSQL = wSQL & "WHERE Usr = '" & Replace(strUserId, "'", "''") & "' "
        wSQL = wSQL & "AND Discontinued=0 "
        ' Sorting by ValidityEnd descending makes TOP 1 the active assignment with the latest end.
        ' A user with no assignment gets "." as department.
        wSQL = wSQL & "ORDER BY ValidityEnd Desc "
        wRS.Open(wSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)

        If Not wRS.EOF Then
            gDepartment = wRS.Fields("Department").Value
        Else
            gDepartment = "."
        End If
        wRS.Close()

        objUserSetting = New UserSetting
        objUserRightForm = New clsUserRightForm

        Exit Sub
Err:
        DisplayMessage(True, Err.Description, "General:CreateObjects")
        If wRS.State <> ADODB.ObjectStateEnum.adStateClosed Then
            wRS.Close()
        End If
    End Sub

    ''' <summary>
    ''' Must run while objUserSetting still exists, because the department is saved through it
    ''' before both globals are released.
    ''' </summary>
    Sub DeleteObjects()
        On Error GoTo Err
        objUserSetting.SetCParm("General.gDepartment", gDepartment)
        objUserRightForm = Nothing
        objUserSetting = Nothing
        Exit Sub
Err:
        DisplayMessage(True, Err.Description, "General:DeleteObjects")

    End Sub

    Sub RefreshObjects(Optional ByVal argDepartment As String = "")
        On Error GoTo Err

        Exit Sub
Err:
        DisplayMessage(True, Err.Description, "General:RefreshObjects")
    End Sub

    ''' <summary>
    ''' Converts the number string with CDbl and back to text in the current culture's format, then
    ''' replaces the first comma with a period. Under a comma-decimal culture, "2,5" becomes 2.5,
    ''' prints as "2,5" and returns "2.5".
    ''' </summary>
    Function ENumToVNum(ByVal argENum As String) As String
        On Error GoTo Err
        Dim h As Short, s As String

        s = CDbl(argENum)

        h = InStr(s, ",")
        If h > 0 Then
            ENumToVNum = Left(s, h - 1) & "." & Right(s, Len(s) - h)
        Else
            ENumToVNum = s
        End If
        Exit Function
Err:
        DisplayMessage(True, Err.Description, "General:ENumToVNum")
        ENumToVNum = s
    End Function

    Sub SetFont(ByRef argForm As System.Windows.Forms.Form)
        On Error GoTo Err
        Dim ctrl As System.Windows.Forms.Control

        For Each ctrl In argForm.Controls
        Next
        Exit Sub
Err:
        DisplayMessage(True, Err.Description, "General:SetFont")

    End Sub

    ''' <summary>
    ''' Compares argFormName case-sensitively with the Name of each open form and reports whether
    ''' any matches.
    ''' </summary>
    Function IsOpened(ByVal argFormName As String) As Boolean
        On Error GoTo Err

        Dim wForm As System.Windows.Forms.Form

        IsOpened = False
        For Each wForm In My.Application.OpenForms
            If wForm.Name = argFormName Then
                IsOpened = True
                Exit For
            End If
        Next
        Exit Function
Err:
        DisplayMessage(True, Err.Description, "General:IsOpened")
    End Function

    ''' <summary>
    ''' Advances argNum1 argNum2 times as a counter over digits and letters, carrying left when a
    ''' character passes 9, z or Z. For example, "a9" plus 1 becomes "b0" and "Az" becomes "Ba".
    ''' argNum2 is ByRef and is counted down to zero, so the caller's variable changes.
    ''' </summary>
    Function NextNumber(ByRef argNum1 As String, ByRef argNum2 As Short) As String
        On Error GoTo Err
        Dim n As String

        NextNumber = argNum1
        If Len(argNum1) = 0 Or Not (IsNumeric(argNum2)) Then
            Exit Function
        End If

        If argNum2 < 0 Then
            Exit Function
        End If

        Do Until argNum2 <= 0

            n = Chr(Asc(Right(NextNumber, 1)) + 1)
            Select Case n
                Case ":"
                    ' The recursive call increments the prefix by one. An empty prefix comes back
                    ' unchanged, so "9" becomes "0".
                    NextNumber = NextNumber(Left(NextNumber, Len(NextNumber) - 1), 1) & "0"
                Case "{"
                    NextNumber = NextNumber(Left(NextNumber, Len(NextNumber) - 1), 1) & "a"
                Case "["
                    NextNumber = NextNumber(Left(NextNumber, Len(NextNumber) - 1), 1) & "A"
                Case Else
                    NextNumber = Left(NextNumber, Len(NextNumber) - 1) & n
            End Select
            argNum2 = argNum2 - 1
        Loop

        Exit Function
Err:
        DisplayMessage(True, Err.Description, "General:NextNumber")

    End Function
End Module

' Caches, per document type, whether the current database user may add, edit, delete, view or
' approve, and answers permission checks from that cache. Construction reads a saved department
' setting and calls QueryUserRightData, which loads the UserRightData rows for User_Name() into
' OptionTable. UserRightData then scans that array. Finalization writes the department back to the
' same setting, so the value kept by the last query carries over to later instances. Errors are
' reported through DisplayMessage and leave the default result.
Option Strict Off
Option Explicit On
Friend Class clsUserRightData
    Const strUserRightDataSelect As String = "SELECT DocTypeId, URAdd, UREdit, URDelete, URView, URApprove " & _
                                            "FROM UserRightData "

    Private Sub Class_Initialize_Renamed()
        On Error GoTo PROC_ERR

        mDepartment = objUserSetting.GetCParm("clsUserRightData.mBalanceSheet")
        Call QueryUserRightData(mDepartment)

PROC_EXIT:
        Exit Sub

PROC_ERR:
        Call DisplayMessage((True), Err.Description, "clsUserRightData:Class_Initialize", 48)
        GoTo PROC_EXIT
    End Sub
    Public Sub New()
        MyBase.New()
        Class_Initialize_Renamed()
    End Sub

    Private Structure OptionTableType
        Dim DocTypeID As String
        Dim URAdd As Boolean
        Dim UREdit As Boolean
        Dim URDelete As Boolean
        Dim URView As Boolean
        Dim URApprove As Boolean
    End Structure

    Dim OptionTable() As OptionTableType
    ''' <summary>
    ''' Number of filled entries in OptionTable; UserRightData stops scanning at this count rather
    ''' than at the array bound.
    ''' </summary>
    Dim OptionTableSize As Short

    Dim mDepartment As String
    Private Sub Class_Terminate_Renamed()
        On Error GoTo PROC_ERR

        Call objUserSetting.SetCParm("clsUserRightData.mBalanceSheet", mDepartment)

PROC_EXIT:
        Exit Sub

PROC_ERR:
        Call DisplayMessage((True), Err.Description, "clsUserRightData:Class_Terminate", 48)
        GoTo PROC_EXIT
    End Sub
    Protected Overrides Sub Finalize()
        Class_Terminate_Renamed()
        MyBase.Finalize()
    End Sub

    Public Sub QueryUserRightData(Optional ByVal argDepartment As String = "")
        On Error GoTo PROC_ERR
        Dim iCount As Short

        Dim iPosition As Short
        Dim rsUserRightData As New ADODB.Recordset

        ' A Nothing argument becomes ".", which the dot check below leaves unchanged because InStr
        ' returns 1.
        If IsNothing(argDepartment) = True Then
            argDepartment = "."
        End If

        iPosition = InStr(argDepartment, ".")
        ' Keeps only the text before the first dot, so "Sales.North" becomes "Sales"; a leading
        ' dot or no dot keeps the whole string.
        If iPosition > 1 Then
            argDepartment = Left(argDepartment, iPosition - 1)
        End If

        Dim strSQL As String = strUserRightDataSelect


        strSQL = strSQL & "WHERE "
        ' Rows are filtered only by the server's current user name; the department is not part of
        ' the query.
        strSQL = strSQL & "Usr = User_Name() "

        Call rsUserRightData.Open(strSQL, strconn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
        Debug.Print(strSQL)
        ' With no rows, OptionTableSize and OptionTable keep whatever an earlier query loaded.
        If rsUserRightData.RecordCount > 0 Then
            With rsUserRightData
                OptionTableSize = .RecordCount
                ' ReDim gives indexes 0 to OptionTableSize, one more than the rows; the loop fills
                ' 0 to OptionTableSize - 1.
                ReDim OptionTable(OptionTableSize)
                .MoveFirst()
                iCount = 0
                Do While .EOF = False
                    OptionTable(iCount).DocTypeID = .Fields("DocTypeId").Value
                    OptionTable(iCount).URAdd = .Fields("URAdd").Value
                    OptionTable(iCount).UREdit = .Fields("UREdit").Value
                    OptionTable(iCount).URDelete = .Fields("URDelete").Value
                    OptionTable(iCount).URView = .Fields("URView").Value
                    OptionTable(iCount).URApprove = .Fields("URApprove").Value
                    iCount = iCount + 1

                    .MoveNext()
                Loop
            End With
        End If
        rsUserRightData.Close()

        mDepartment = argDepartment


PROC_EXIT:
        ' Closes the recordset when an error jumped here before the normal Close.
        If rsUserRightData.State = ADODB.ObjectStateEnum.adStateOpen Then rsUserRightData.Close()
        Exit Sub

PROC_ERR:
        Call DisplayMessage((True), Err.Description, "clsUserRightData:QueryUserRightData", 48)
        GoTo PROC_EXIT
    End Sub

    Public Function UserRightData(ByVal argDocTypeId As String, ByVal argOperation As String) As Boolean
        On Error GoTo PROC_ERR
        Dim iCount As Short

        UserRightData = False


        ' The first entry whose DocTypeID matches decides the answer.
        For iCount = 0 To OptionTableSize - 1
            If argDocTypeId = OptionTable(iCount).DocTypeID Then
                ' The operation is compared in upper case, so "view" matches VIEW; an unknown
                ' operation leaves False but still ends the search.
                Select Case UCase(argOperation)
                    Case "ADD"
                        UserRightData = OptionTable(iCount).URAdd
                    Case "EDIT"
                        UserRightData = OptionTable(iCount).UREdit
                    Case "DELETE"
                        UserRightData = OptionTable(iCount).URDelete
                    Case "VIEW"
                        UserRightData = OptionTable(iCount).URView
                    Case "APPROVE"
                        UserRightData = OptionTable(iCount).URApprove
                End Select
                Exit For
            End If
        Next

PROC_EXIT:
        Exit Function

PROC_ERR:
        Call DisplayMessage((True), Err.Description, "clsUserRightData:UserRightData", 48)
        GoTo PROC_EXIT
    End Function


End Class

' Decides whether the current booking notification may be edited by looking in
' ContainerOutBoundNotify for a matching row flagged Continued=1 and Editable=0, and returns False
' with a message when one exists.
Imports Microsoft.VisualBasic.Compatibility.Data
Imports ADODB
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class frmContainerOutBoundNotify
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Function CheckEdit() As Boolean
        On Error GoTo ErrHandler
        ' Defaults to True, so both an empty result and an error caught by ErrHandler leave the
        ' function returning True.
        CheckEdit = True
        Dim mErrMsg As String = ""
        Dim RsTmp As New ADODB.Recordset

        Dim strSQL As String


        'kiem tra trang thai cua booking (dang edit hay khong?)
        strSQL = "SELECT * "
        strSQL = strSQL & "FROM ContainerOutBoundNotify "
        ' Single quotes in both values are doubled before being placed in the SQL text.
        strSQL = strSQL & "WHERE BookingNo = '" & Replace(txtBookingNo.Text, "'", "''") & "' And Continued=1  And Editable=0 and ContainerOutboundnotifyid='" & Replace(mContainerOutboundNotifyId, "'", "''") & "'"
        RsTmp.Open(strSQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
        ' Any matching row blocks editing.
        If Not RsTmp.EOF Then
            CheckEdit = False
            RsTmp.Close()
            DisplayMessage(True, "This Booking is not editing!.")
            Exit Function
        End If

        If mErrMsg <> "" Then
            DisplayMessage(True, mErrMsg)
        End If
        RsTmp.Close()
        Exit Function

ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
        Exit Function
    End Function

End Class

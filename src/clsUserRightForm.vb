Option Strict Off
Option Explicit On
''' <summary>
''' Caches the UserRightForm rows of the logged-in user (not discontinued) when constructed.
''' </summary>
Public Class clsUserRightForm
    Private mRights As DataTable

    Public Sub New()
        mRights = ReadParams("SELECT FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint FROM UserRightForm WHERE Usr = @p0 AND Discontinued = 0", strUserId)
    End Sub

    ''' <summary>FormId is compared ignoring case; an unknown form or operation gives False.</summary>
    Public Function UserRight(ByVal formId As String, ByVal operation As String) As Boolean
        Dim col As String = "UR" & Trim(operation)
        If Not mRights.Columns.Contains(col) Then Return False
        For Each r As DataRow In mRights.Rows
            If String.Compare(r("FormId").ToString, formId, True) = 0 Then
                Return Not IsDBNull(r(col)) AndAlso CBool(r(col))
            End If
        Next
        Return False
    End Function
End Class

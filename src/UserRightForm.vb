Option Strict Off
Option Explicit On
' Quyền theo form: the user's rights per form or menu (table UserRightForm).
Module UserRightForm
    ''' <summary>True when the user has right operation (Add, Edit, Delete, View, Approve, Execute, Print) on formId.</summary>
    Public Function UserRight(ByVal formId As String, ByVal operation As String) As Boolean
        If objUserRightForm Is Nothing Then objUserRightForm = New clsUserRightForm
        Return objUserRightForm.UserRight(formId, operation)
    End Function

    ''' <summary>Finds the row of (usr, formId), discontinued ones too when asked; its id comes back in foundId.</summary>
    Public Function URFFind(ByVal usr As String, ByVal formId As String, ByVal includeDiscontinued As Boolean, ByRef foundId As String) As Boolean
        Dim sql As String = "SELECT UserRightFormId FROM UserRightForm WHERE Usr = @p0 AND FormId = @p1"
        If Not includeDiscontinued Then sql = sql & " AND Discontinued = 0"
        Dim tb As DataTable = ReadParams(sql, usr, formId)
        If tb.Rows.Count = 0 Then Return False
        foundId = tb.Rows(0)(0).ToString
        Return True
    End Function

    Public Function URFDiscontinued(ByVal usr As String, ByVal formId As String) As Boolean
        Dim v As Object = ScalarParams("SELECT Discontinued FROM UserRightForm WHERE Usr = @p0 AND FormId = @p1", usr, formId)
        Return v IsNot Nothing AndAlso Not IsDBNull(v) AndAlso CBool(v)
    End Function
End Module

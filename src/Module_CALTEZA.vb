Option Strict Off
Option Explicit On
' Tên cũ của Module_CSCL: a Class, so the unqualified calls stay unambiguous; each member hands over to Module_CSCL.
Public Class Module_CALTEZA
    Public Shared Function ReadDataSet(ByVal strSQL As String) As DataSet
        Return Module_CSCL.ReadDataSet(strSQL)
    End Function

    Public Shared Function FindValueID(ByVal combo As Object, ByVal displayText As String) As String
        Return Module_CSCL.FindValueID(combo, displayText)
    End Function

    Public Shared Sub InsertAutoNumberToGrid(ByVal grid As DataGridView)
        Module_CSCL.InsertAutoNumberToGrid(grid)
    End Sub

    Public Shared Sub loadDataToObject_(ByVal combo As Object, ByVal strSQL As String, ByVal valueField As String, ByVal displayField As String)
        Module_CSCL.loadDataToObject_(combo, strSQL, valueField, displayField)
    End Sub

    Public Shared Function msgErr(ByVal frm As Object, ByVal description As String, Optional ByVal extra As String = "") As String
        Return Module_CSCL.msgErr(frm, description, extra)
    End Function

    Public Shared Function tigia(ByVal currency As String, ByVal rateDate As String) As Double
        Return Module_CSCL.tigia(currency, rateDate)
    End Function
End Class

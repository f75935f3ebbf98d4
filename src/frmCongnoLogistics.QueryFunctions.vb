' Looks up house bill-of-lading data by bill id and fills the agency list, with every query
' keeping only rows where continued=1. Two functions return text and QueryBookingInfor stores its
' dataset in the form field dsdataBookingInfor. Errors are shown in a message box and not raised.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmCongnoLogistics
    Inherits System.Windows.Forms.Form

#Region "FUNCTION"

    Public Function QueryHBL(ByVal bl_id As String) As String

        Try
            Dim tb As New DataSet()
            Dim str As String
            Dim strHBL As String
            strHBL = ""
            str = "Select NVOCC_MASTER_BL_NO as blh_no  "
            ' Single quotes in bl_id are doubled so the id stays inside the SQL string literal.
            str = str & " from billoflading_house where blh_id ='" & Replace(bl_id, "'", "''") & "' and continued=1  "
            tb = Module_CALTEZA.ReadDataSet(str)
            If tb.Tables(0).Rows.Count > 0 Then
                For i = 0 To tb.Tables(0).Rows.Count - 1
                    ' Each master bill number gets a trailing comma, so the rows "A" and "B" give
                    ' "A,B,", and no rows give "".
                    strHBL = strHBL & tb.Tables(0).Rows(i).Item("blh_no").ToString & ","
                Next
            End If
            QueryHBL = strHBL

        Catch ex As Exception
            MsgBox(Err.Description)
            ' "No Bill" is returned only after a failure, not when no row matches.
            QueryHBL = "No Bill"
        End Try

    End Function
    Public Function QueryFileNo(ByVal bl_id As String) As String

        Try
            Dim tb As New DataSet()
            Dim str As String
            Dim strfileno As String
            strfileno = ""
            str = "Select fileNo  "
            str = str & " from containerOutboundNotify where containerOutboundNotifyid=(select containerOutboundNotifyID from billoflading_house where blh_id ='" & Replace(bl_id, "'", "''") & "' and continued=1)  "
            tb = Module_CALTEZA.ReadDataSet(str)
            If tb.Tables(0).Rows.Count > 0 Then

                ' Only the first row's fileNo is used, even if the subquery matches more.
                strfileno += tb.Tables(0).Rows(0).Item("fileno")

            End If
            QueryFileNo = strfileno

        Catch ex As Exception
            MsgBox(Err.Description)
            QueryFileNo = "No Bill"
        End Try

    End Function
    Public Sub QueryBookingInfor(ByVal bl_id As String)

        Try

            Dim str As String

            str = "Select * "
            str = str & " from ContainerOutboundNotify where ContainerOutboundNotifyid in(select ContainerOutboundNotifyid from billoflading_house  where blh_id='" & Replace(bl_id, "'", "''") & "' and continued=1)  "

            ' If ReadDataSet throws, this assignment is skipped and dsdataBookingInfor keeps its
            ' previous value.
            dsdataBookingInfor = Module_CALTEZA.ReadDataSet(str)


        Catch ex As Exception
            MsgBox(Err.Description)

        End Try

    End Sub

    Public Sub QueryAgency()
        On Error GoTo L0
        Dim _ValueColumn As String
        Dim _DisplayColumn As String
        Dim _TableName As String
        Dim _Condition As Object
        Call cboagencyname.Items.Clear()

        _ValueColumn = "Customer_id"
        _DisplayColumn = "Company"
        _TableName = "Select Customer_id,  company From customer  where continued=1 Order By company"
        ' The combo box is cleared first, so repeated calls do not duplicate entries.
        Call Module_CALTEZA.loadDataToObject_(Me.cboagencyname, _TableName, _ValueColumn, _DisplayColumn)
        Exit Sub
L0:
        MsgBox(Module_CALTEZA.msgErr(Me, Err.Description, ""))
    End Sub

#End Region

End Class

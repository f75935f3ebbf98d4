' Looks up fields of a house bill of lading by blh_id, and fills the agency combo box with
' customers, by building SQL text and running it through ReadDataSet. Every query reads only rows
' with continued=1. On error a message box is shown; the two string functions then return "No
' Bill".
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Partial Public Class frmBaocaoDebitCreditStatementLog
    Inherits System.Windows.Forms.Form

    Public Function QueryHBL(ByVal bl_id As String) As String
        Try
            Dim ds As New DataSet()
            Dim st As String = ""
            Dim strSql As String = "Select NVOCC_MASTER_BL_NO as blh_no  "
            ' Doubling single quotes keeps an id such as O'B from closing the SQL literal early.
            strSql = strSql + " from billoflading_house where blh_id ='" & Replace(bl_id, "'", "''") & "' and continued=1  "
            ds = ReadDataSet(strSql)
            If ds.Tables(0).Rows.Count > 0 Then
                Dim i As Integer
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    ' Each value gets a trailing comma, so two rows give "A,B," and no rows give
                    ' "".
                    st = st & ds.Tables(0).Rows(i)("blh_no").ToString & ","
                Next
            End If
            Return st
        Catch ex As Exception
            MsgBox(Err.Description)
            Return "No Bill"
        End Try
    End Function

    Public Function QueryFileNo(ByVal bl_id As String) As String
        Try
            Dim ds As New DataSet()
            Dim st As String = ""
            Dim strSql As String = "Select fileNo  "
            ' The subquery is compared with =, so it must return at most one id.
            strSql = strSql + " from containerOutboundNotify where containerOutboundNotifyid=(select containerOutboundNotifyID from billoflading_house where blh_id ='" & Replace(bl_id, "'", "''") & "' and continued=1)  "
            ds = ReadDataSet(strSql)
            If ds.Tables(0).Rows.Count > 0 Then
                ' Only the first row's fileno is used; with no row the result stays empty.
                st = st + ds.Tables(0).Rows(0)("fileno")
            End If
            Return st
        Catch ex As Exception
            MsgBox(Err.Description)
            Return "No Bill"
        End Try
    End Function

    Public Sub QueryBookingInfor(ByVal bl_id As String)
        Try
            Dim strSql As String = "Select * "
            strSql = strSql + " from ContainerOutboundNotify where ContainerOutboundNotifyid in(select ContainerOutboundNotifyid from billoflading_house  where blh_id='" & Replace(bl_id, "'", "''") & "' and continued=1)  "
            ' The result is stored in the form field dsdataBookingInfor rather than returned.
            dsdataBookingInfor = ReadDataSet(strSql)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Public Sub QueryAgency()
        On Error GoTo L0

        ' Clearing first keeps repeated calls from adding the same customers twice.
        cboagencyname.Items.Clear()
        Dim tbl, fnc As String
        tbl = "Customer_id"
        fnc = "Company"
        Dim strSql As String = "Select Customer_id,  company From customer  where continued=1 Order By company"
        loadDataToObject_(cboagencyname, strSql, tbl, fnc)
        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
        Exit Sub
    End Sub
End Class

' Looks up shipment details for a house bill of lading id and fills the agency combo box. Each
' query doubles single quotes in the id, keeps only rows with continued=1 and reads results
' through ReadDataSet. QueryBookingInfor stores its result in the shared dsdataBookingInfor field
' instead of returning it. On an error, a message box is shown, and the two string functions
' return "No Bill".
Partial Public Class frmCheckpay
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    Public Function QueryHBL(ByVal bl_id As String) As String
        Try
            Dim ds As New DataSet
            Dim hbl As String = ""
            Dim sql As String = "Select NVOCC_MASTER_BL_NO as blh_no  "
            ' Doubling quotes keeps an id such as O'B inside the SQL string literal.
            sql += " from billoflading_house where blh_id ='" & Replace(bl_id, "'", "''") & "' and continued=1  "
            ds = ReadDataSet(sql)
            If ds.Tables(0).Rows.Count > 0 Then
                For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                    ' Every row adds its number plus a comma, so rows "A" and "B" give "A,B," and
                    ' no rows give "".
                    hbl &= ds.Tables(0).Rows(i)("blh_no").ToString & ","
                Next
            End If
            Return hbl
        Catch ex As Exception
            MsgBox(Err.Description)
            Return "No Bill"
        End Try
    End Function
    Public Function QueryFileNo(ByVal bl_id As String) As String
        Try
            Dim ds As New DataSet
            Dim fileNo As String = ""
            Dim sql As String = "Select fileNo  "
            sql += " from containerOutboundNotify where containerOutboundNotifyid=(select containerOutboundNotifyID from billoflading_house where blh_id ='" & Replace(bl_id, "'", "''") & "' and continued=1)  "
            ds = ReadDataSet(sql)
            If ds.Tables(0).Rows.Count > 0 Then
                ' Only the first row is used, even if several match.
                fileNo += ds.Tables(0).Rows(0)("fileno")
            End If
            Return fileNo
        Catch ex As Exception
            MsgBox(Err.Description)
            Return "No Bill"
        End Try
    End Function
    Public Sub QueryBookingInfor(ByVal bl_id As String)
        Try
            Dim sql = "Select * "
            ' IN lets the booking rows be found even when the subquery returns several ids.
            sql += " from ContainerOutboundNotify where ContainerOutboundNotifyid in(select ContainerOutboundNotifyid from billoflading_house  where blh_id='" & Replace(bl_id, "'", "''") & "' and continued=1)  "
            ' If the query fails, the dataset's rows are cleared so no earlier shipment's data remains.
            dsdataBookingInfor = ReadDataSet(sql)

        Catch ex As Exception
            If dsdataBookingInfor IsNot Nothing Then dsdataBookingInfor.Clear()
            MsgBox(Err.Description)
        End Try
    End Sub
    Public Sub QueryAgency()
        On Error GoTo L0
        ' Clearing first stops a reload from adding duplicate entries.
        cboagencyname.Items.Clear()
        Dim idTemp As String = "Customer_id"
        Dim sql As String
        Dim namefield As String = "Company"
        sql = "Select Customer_id,  company From customer  where continued=1 Order By company"
        LoadDataToObject_(cboagencyname, sql, idTemp, namefield)
        ' Exit Sub keeps the normal path from falling into the L0 handler.
        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
End Class

' Lookup helpers for the debit/credit statement form, each keyed by a house bill id or filling a
' combo box. Each builds SQL by doubling single quotes in the id, runs it through ReadDataSet and
' reports failures in a message box. QueryBookingInfor writes its rows to the form-level
' dsdataBookingInfor rather than returning them.
Imports ADODB
Imports Microsoft.Office.Interop
Imports Microsoft.Office
Partial Public Class frmBaocaoDebitCreditStatement
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Joins NVOCC_MASTER_BL_NO from every active house bill row with this id, each followed by a
    ''' comma, so rows "A" and "B" give "A,B,". Returns "" when nothing matches and "No Bill" on
    ''' failure.
    ''' </summary>
    Public Function QueryHBL(ByVal bl_id As String) As String
        Try
            Dim ds As New DataSet, strHBL As String = "", sql As String
            sql = "Select NVOCC_MASTER_BL_NO as blh_no  "
            ' Doubling quotes keeps an id such as O'B inside the string literal.
            sql = sql & " from billoflading_house where blh_id ='" & Replace(bl_id, "'", "''") & "' and continued=1  "
            ds = ReadDataSet(sql)
            If ds.Tables(0).Rows.Count > 0 Then
                For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                    strHBL = strHBL & ds.Tables(0).Rows(i).Item("blh_no").ToString & ","
                Next
            End If
            Return strHBL
        Catch ex As Exception
            MsgBox(Err.Description)
            Return "No Bill"
        End Try
    End Function

    Public Function QueryFileNo(ByVal bl_id As String) As String
        Try
            Dim ds As New DataSet, strHBL As String = "", sql As String
            sql = "Select fileNo  "
            sql = sql & " from containerOutboundNotify where containerOutboundNotifyid=(select containerOutboundNotifyID from billoflading_house where blh_id ='" & Replace(bl_id, "'", "''") & "' and continued=1)  "
            ds = ReadDataSet(sql)
            ' With no matching row the result stays "".
            If ds.Tables(0).Rows.Count > 0 Then strHBL += ds.Tables(0).Rows(0).Item("fileno")
            Return strHBL
        Catch ex As Exception
            MsgBox(Err.Description)
            Return "No Bill"
        End Try
    End Function

    Public Sub QueryBookingInfor(ByVal bl_id As String)
        Try
            Dim sql As String = "Select * "
            sql = sql & " from ContainerOutboundNotify where ContainerOutboundNotifyid in(select ContainerOutboundNotifyid from billoflading_house  where blh_id='" & Replace(bl_id, "'", "''") & "' and continued=1)  "
            ' Replaces the form-level dataset; if the query fails, the previous dataset is kept.
            dsdataBookingInfor = ReadDataSet(sql)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Sub QueryAgency()
        ' An error in the agency load jumps straight to Err_, so the service combo is not
        ' refreshed.
        On Error GoTo Err_
        ' Clearing first avoids duplicate entries when this runs again.
        cboagencyname.Items.Clear()
        Dim st As String
        Dim idField As String = "Customer_id"
        Dim nameField As String = "Company"
        st = ("Select Customer_id,  company From customer  where continued=1 Order By company")
        Call loadDataToObject_(cboagencyname, st, idField, nameField)

        cboloaihinhdichvu.Items.Clear()
        idField = "serviceid"
        nameField = "servicename"
        st = ("Select distinct serviceid,servicename From visa_service order by servicename ")
        Call loadDataToObject(cboloaihinhdichvu, st, idField, nameField)
        Exit Sub
Err_:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

End Class

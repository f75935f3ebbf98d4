' Loads lookup data for the form. QueryBookingInfor replaces the shared dsdataBookingInfor dataset
' with outbound-notification rows linked to one active house bill. QueryAgency refills the agency
' combo box with active customers ordered by company.
Partial Public Class frmCantruCongnoNhapXuat
    Inherits System.Windows.Forms.Form

    Public Sub QueryBookingInfor(ByVal bl_id As String)
        Try
            Dim strSQL As String = "Select * " _
                     & " from ContainerOutboundNotify where ContainerOutboundNotifyid in(select ContainerOutboundNotifyid from billoflading_house  where blh_id='" & Replace(bl_id, "'", "''") & "' and continued=1)  "
            ' If the query throws, the assignment is skipped and the previous dataset stays.
            dsdataBookingInfor = ReadDataSet(strSQL)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Public Sub QueryAgency()
        On Error GoTo Loi
        ' Clearing first stops repeated calls from duplicating entries.
        cboagencyname.Items.Clear()
        Dim fld1 As String = "Customer_id"
        Dim fld2 As String = "Company"
        Dim strSQL As String = "Select Customer_id, " _
                               & " company From customer " _
                                & " where continued=1 Order By company"
        Call loadDataToObject_(cboagencyname, strSQL, fld1, fld2)
        Exit Sub
Loi:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

End Class

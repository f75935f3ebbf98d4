Partial Public Class frmRptFreightNoteOutbound_House
    ''' <summary>
    ''' " / " and the master bill number (BillOfLading of the same booking) of the house bill
    ''' houseBillNo; "" when it has none.
    ''' </summary>
    Private Function GetMasterNumber(ByVal houseBillNo As String) As String
        Dim master As Object = ScalarParams("Select top 1 BillOfLading.BL_NO From BillOfLading_House inner join BillOfLading On BillOfLading.ContainerOutBoundNotifyId = BillOfLading_House.ContainerOutboundNotifyID " & _
            "Where BillOfLading_House.BLH_NO = @p0 and BillOfLading.Continued = 1", houseBillNo)
        If master Is Nothing OrElse IsDBNull(master) OrElse Trim(master.ToString) = "" Then Return ""
        Return " / " & master.ToString
    End Function
End Class

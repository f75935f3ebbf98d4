Partial Public Class frmCongno

    ''' <summary>
    ''' Each item of the View menu shows or hides its column of the booking grid; its tick says
    ''' which.
    ''' </summary>
    Private Sub smnuDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            smnuDisplayAddres.Click, smnuDisplayApprove.Click, smnuDisplayBookingDate.Click, smnuDisplayBookingNo.Click, _
            smnuDisplayBookingPerson.Click, smnuDisplayClosingTime.Click, smnuDisplayCold.Click, smnuDisplayCompany.Click, _
            smnuDisplayContainer.Click, smnuDisplayCustomsLiquiDate.Click, smnuDisplayDestination.Click, smnuDisplayEmptyConatinerPlace.Click, _
            smnuDisplayFax.Click, smnuDisplayLeavingDate.Click, smnuDisplayMarket.Click, smnuDisplayPackingWay.Click, _
            smnuDisplayPortOfUnLoading.Click, smnuDisplayRemarks.Click, smnuDisplayRepresentative.Click, smnuDisplaySellWay.Click, _
            smnuDisplayServiceContract.Click, smnuDisplaySpencialEquipment.Click, smnuDisplayTelephone.Click, smnuDisplayTranship.Click, _
            smnuDisplayUpdateTime.Click, smnuDisplayUserId.Click, smnuDisplayVentilation.Click, smnuDisplayVessel.Click
        Dim item As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        item.Checked = Not item.Checked
        Dim col As String = DisplayColumn(item.Name)
        If dgdContianerOutboundNotify.Columns.Contains(col) Then dgdContianerOutboundNotify.Columns(col).Visible = item.Checked
    End Sub

    ''' <summary>
    ''' The grid column (a name of QueryContainerOutboundNotify's select) that a View item stands for.
    ''' </summary>
    Private Function DisplayColumn(ByVal itemName As String) As String
        Select Case itemName
            Case "smnuDisplayAddres" : Return "address"
            Case "smnuDisplayApprove" : Return "Approve"
            Case "smnuDisplayBookingDate" : Return "BookingDate"
            Case "smnuDisplayBookingNo" : Return "fileno"
            Case "smnuDisplayBookingPerson" : Return "BookingPerson"
            Case "smnuDisplayClosingTime" : Return "ClosingTime"
            Case "smnuDisplayCold" : Return "Cold"
            Case "smnuDisplayCompany" : Return "Company"
            Case "smnuDisplayContainer" : Return "Quantity"
            Case "smnuDisplayCustomsLiquiDate" : Return "CustomsLiquiDate"
            Case "smnuDisplayDestination" : Return "Destination"
            Case "smnuDisplayEmptyConatinerPlace" : Return "EmptyContainerPlace"
            Case "smnuDisplayFax" : Return "Fax"
            Case "smnuDisplayLeavingDate" : Return "LeavingDate"
            Case "smnuDisplayMarket" : Return "Market"
            Case "smnuDisplayPackingWay" : Return "PackingWay"
            Case "smnuDisplayPortOfUnLoading" : Return "PortOfUnLoading"
            Case "smnuDisplayRemarks" : Return "Remarks"
            Case "smnuDisplayRepresentative" : Return "Representative"
            Case "smnuDisplaySellWay" : Return "Sell_Way"
            Case "smnuDisplayServiceContract" : Return "ServiceContract"
            Case "smnuDisplaySpencialEquipment" : Return "SpencialEquipment"
            Case "smnuDisplayTelephone" : Return "Telephone"
            Case "smnuDisplayTranship" : Return "Tranship"
            Case "smnuDisplayUpdateTime" : Return "UpdateTime"
            Case "smnuDisplayUserId" : Return "UserId"
            Case "smnuDisplayVentilation" : Return "Ventilation"
            Case "smnuDisplayVessel" : Return "Pre_Vessel"
        End Select
        Return ""
    End Function

End Class

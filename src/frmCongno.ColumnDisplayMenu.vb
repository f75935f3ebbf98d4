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
        ShowColumn(CType(sender, ToolStripMenuItem), dgdContianerOutboundNotify)
    End Sub

    ''' <summary>
    ''' Flips the tick of a View item and shows or hides its column of the booking grid to match.
    ''' frmCongnoHandling, whose View menu and booking grid are the same, uses it too.
    ''' </summary>
    Friend Shared Sub ShowColumn(ByVal item As ToolStripMenuItem, ByVal grid As DataGridView)
        item.Checked = Not item.Checked
        Dim col As String = DisplayColumn(item.Name)
        If grid.Columns.Contains(col) Then grid.Columns(col).Visible = item.Checked
    End Sub

    ''' <summary>
    ''' Ticks each View item whose column the grid shows, so that the ticks start in step with the
    ''' columns.
    ''' </summary>
    Friend Shared Sub TickDisplayItems(ByVal menu As ToolStripMenuItem, ByVal grid As DataGridView)
        For Each item As ToolStripItem In menu.DropDownItems
            Dim col As String = DisplayColumn(item.Name)
            If TypeOf item Is ToolStripMenuItem AndAlso grid.Columns.Contains(col) Then CType(item, ToolStripMenuItem).Checked = grid.Columns(col).Visible
        Next
    End Sub

    ''' <summary>
    ''' The booking grid's column that a View item stands for.
    ''' </summary>
    Private Shared Function DisplayColumn(ByVal itemName As String) As String
        Select Case itemName
            Case "smnuDisplayAddres" : Return "Address"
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
            Case "smnuDisplayRemarks" : Return "ReMarks"
            Case "smnuDisplayRepresentative" : Return "Representative"
            Case "smnuDisplaySellWay" : Return "Sell_Way"
            Case "smnuDisplayServiceContract" : Return "ServiceContract"
            Case "smnuDisplaySpencialEquipment" : Return "SpecialEquipment"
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

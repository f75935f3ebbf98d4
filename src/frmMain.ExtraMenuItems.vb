Option Strict Off
Option Explicit On
' frmMain's menu items that the designer part lost, the handlers of its unjoined items, and one item
' for each screen that nothing else opens, so that every part is reached from the program's start.
Partial Friend Class frmMain
    Friend WithEvents mnuListShipper, mnuListConsignee, mnuListNotify, mnuListPreVessel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuListCharge, mnuListCarrier As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DocumentToolStripMenuItem, HandlingFeeToolStripMenuItem1, CommissionToolStripMenuItem, giayUyQuyenToolStripMenuItem, TheoDõiThuChiLôHàngALVARAToolStripMenuItem, mnuListShipperIB, mnuListConsigneeIB, mnuListNotifyIB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DocumentToolStripMenuItem1, BookingOrderToolStripMenuItem, HandlingFeeToolStripMenuItem, CommissionToolStripMenuItem1, TheoDõiThuChiLôHàngPaymentALVARAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InputBillNumberToolStripMenuItem1, mnuListBillOfLadingMasterBase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DocumentToolStripMenuItem2, ShipmentFollowUpToolStripMenuItem, DocumentToolStripMenuItem3, ImportRatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InputBillNumberToolStripMenuItem2, InsertLcogistToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutboundToolStripMenuItem2, InboundToolStripMenuItem2, LogisticsToolStripMenuItem4, RateDetailsToolStripMenuItem, OutboundToolStripMenuItem4, LogisticsToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FreightToolStripMenuItem, HandlingComToolStripMenuItem, CôngNợLogisticsToolStripMenuItem, CấnTrừCôngNợNhậpXuấtToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DanhSáchChưaThuTiềnUSDToolStripMenuItem, DanhSáchĐãThuTiềnToolStripMenuItem, DanhSáchChưaTrảTiềnToolStripMenuItem, DanhSáchĐãTrảTiềnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DanhSáchKháchHàngChưaThanhToánToolStripMenuItem, DanhSáchKháchHàngĐãThanhToánToolStripMenuItem, DanhSáchKháchHàngCôngTyChưaThanhToánToolStripMenuItem, DanhSáchKháchHàngCôngTyĐãThanhToánToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Called at the end of InitializeComponent. Each group hangs directly under a top menu, so SetMenu
    ''' shows or hides it by the user's rights on its name (the names are the rights the screens ask for:
    ''' mnuInbound, mnuLogistics, mnuQuotation, mnuPricing, mnuMarketingSale, smnuOther).
    ''' </summary>
    Private Sub InitializeMenuItems()
        mnuListShipper = NewItem("mnuListShipper", "List Of Shippers") : mnuListConsignee = NewItem("mnuListConsignee", "List Of Consignees")
        mnuListNotify = NewItem("mnuListNotify", "List Of Notifies") : mnuListPreVessel = NewItem("mnuListPreVessel", "List Of Pre-Vessel")
        mnuList.DropDownItems.AddRange(New ToolStripItem() {mnuListShipper, mnuListConsignee, mnuListNotify, mnuListPreVessel, _
            FormItem("frmDALNOREL_BookingSea", "DALNOREL_Booking Sea", Sub() ShowForm(DALNOREL_BookingSea, FormShowConstants.Modeless, Me))})
        ' The freight charge list and the carriers list, beside the other freight lists (List > Items and
        ' List > Service are the visa items and services).
        mnuListCharge = NewItem("mnuListCharge", "List Charge")
        mnuListCarrier = FormItem("mnuListCarrier", "List of Suppliers", Sub() ShowForm(frmCarrier, FormShowConstants.Modeless, Me))
        mnuList.DropDownItems.AddRange(New ToolStripItem() {mnuListCharge, mnuListCarrier})

        DocumentToolStripMenuItem = NewItem("DocumentToolStripMenuItem", "Inbound")
        InputBillNumberToolStripMenuItem2 = NewItem("InputBillNumberToolStripMenuItem2", "Input Bill Number")
        HandlingFeeToolStripMenuItem1 = NewItem("HandlingFeeToolStripMenuItem1", "Freight & Charges (Inbound)")
        CommissionToolStripMenuItem = NewItem("CommissionToolStripMenuItem", "Commission Inbound")
        giayUyQuyenToolStripMenuItem = NewItem("giayUyQuyenToolStripMenuItem", "Danh sách giấy ủy quyền Hàng không")
        TheoDõiThuChiLôHàngALVARAToolStripMenuItem = NewItem("TheoDõiThuChiLôHàngALVARAToolStripMenuItem", "Payment")
        mnuListShipperIB = NewItem("mnuListShipperIB", "List Of Shippers") : mnuListConsigneeIB = NewItem("mnuListConsigneeIB", "List Of Consignees")
        mnuListNotifyIB = NewItem("mnuListNotifyIB", "List Of Notifies")
        Dim mnuInbound As ToolStripMenuItem = NewItem("mnuInbound", "Inbound")
        mnuInbound.DropDownItems.AddRange(New ToolStripItem() {DocumentToolStripMenuItem, InputBillNumberToolStripMenuItem2, HandlingFeeToolStripMenuItem1, CommissionToolStripMenuItem, giayUyQuyenToolStripMenuItem, _
            TheoDõiThuChiLôHàngALVARAToolStripMenuItem, mnuListShipperIB, mnuListConsigneeIB, mnuListNotifyIB, _
            FormItem("frmChargeDetailsIn", "Charge Details In", Sub() ShowForm(frmChargeDetailsIn, FormShowConstants.Modeless, Me)), _
            FormItem("frmReportDetailQuantityInbound", "Report (Detail Quantity Inbound)", Sub() ShowForm(frmReportDetailQuantityInbound, FormShowConstants.Modeless, Me))})

        DocumentToolStripMenuItem1 = NewItem("DocumentToolStripMenuItem1", "Service_Client")
        InputBillNumberToolStripMenuItem1 = NewItem("InputBillNumberToolStripMenuItem1", "Input Bill Number")
        BookingOrderToolStripMenuItem = NewItem("BookingOrderToolStripMenuItem", "Booking - Ship Order Number")
        HandlingFeeToolStripMenuItem = NewItem("HandlingFeeToolStripMenuItem", "Freight Charges Outbound")
        CommissionToolStripMenuItem1 = NewItem("CommissionToolStripMenuItem1", "Commission Outbound")
        TheoDõiThuChiLôHàngPaymentALVARAToolStripMenuItem = NewItem("TheoDõiThuChiLôHàngPaymentALVARAToolStripMenuItem", "Payment Outbound")
        Dim mnuOutbound As ToolStripMenuItem = NewItem("mnuOutbound", "Outbound")
        mnuOutbound.DropDownItems.AddRange(New ToolStripItem() {DocumentToolStripMenuItem1, InputBillNumberToolStripMenuItem1, BookingOrderToolStripMenuItem, HandlingFeeToolStripMenuItem, CommissionToolStripMenuItem1, _
            TheoDõiThuChiLôHàngPaymentALVARAToolStripMenuItem, _
            FormItem("frmHandlingOutbound", "Freight & Charges (Outbound)", Sub() ShowForm(frmHandlingOutbound, FormShowConstants.Modeless, Me)), _
            FormItem("frmChargeDetailsOut", "Charge Details Out", Sub() ShowForm(frmChargeDetailsOut, FormShowConstants.Modeless, Me)), _
            FormItem("frmSupplyContainerOrder", "Supply Container Order", Sub() ShowForm(frmSupplyContainerOrder, FormShowConstants.Modeless, Me)), _
            FormItem("frmtracking", "Tracking", Sub() ShowForm(frmtracking, FormShowConstants.Modeless, Me)), _
            FormItem("frmGraphOutbound", "Graph Outbound", Sub() ShowForm(frmGraphOutbound, FormShowConstants.Modeless, Me)), _
            FormItem("frmreportOutbound", "Report Outbound", Sub() ShowForm(frmreportOutbound, FormShowConstants.Modeless, Me)), _
            BillItem("frmReportDebitOut", "Report Debit Out", ShipmentSql, AddressOf ChooseShipmentCustomer, Sub() ShowForm(frmReportDebitOut, FormShowConstants.Modeless, Me)), _
            BillItem("frmReportCanTru", "Report Cấn trừ", ShipmentSql, AddressOf ChooseShipmentCustomer, Sub() ShowForm(frmReportCanTru, FormShowConstants.Modeless, Me)), _
            BillItem("frmPrintOutboundJobprofit", "Job profit", ShipmentSql, AddressOf ChooseShipmentCustomer, Sub() ShowForm(frmPrintOutboundJobprofit, FormShowConstants.Modeless, Me))})
        Dim mnuBillOfLading As ToolStripMenuItem = NewItem("mnuBillOfLading", "Bill of Lading")
        mnuListBillOfLadingMasterBase = NewItem("mnuListBillOfLadingMasterBase", "List Bill Of Lading Master")
        mnuBillOfLading.DropDownItems.AddRange(New ToolStripItem() {mnuListBillOfLadingMasterBase, _
            BillItem("frmBillDALBEREN", "Bill DALBEREN", ShipmentSql, AddressOf ChooseShipment, Sub() ShowForm(frmBillDALBEREN, FormShowConstants.Modeless, Me)), _
            BillItem("frmBillLORLALIX", "Bill LORLALIX", ShipmentSql, AddressOf ChooseShipment, Sub() ShowForm(frmBillLORLALIX, FormShowConstants.Modeless, Me)), _
            BillItem("frmBillUnited", "Bill United", ShipmentSql, AddressOf ChooseShipment, Sub() ShowForm(frmBillUnited, FormShowConstants.Modeless, Me)), _
            BillItem("frmBillZircon", "Bill Zircon", ShipmentSql, AddressOf ChooseShipment, Sub() ShowForm(frmBillZircon, FormShowConstants.Modeless, Me)), _
            BillItem("frmPrintBillTramsmodal", "Print Bill Tramsmodal", ShipmentSql, AddressOf ChooseShipment, Sub() ShowForm(frmPrintBillTramsmodal, FormShowConstants.Modeless, Me)), _
            BillItem("frmPrintBillTramsmodalCargo", "Print Bill Tramsmodal Cargo", ShipmentSql, AddressOf ChooseShipment, Sub() ShowForm(frmPrintBillTramsmodalCargo, FormShowConstants.Modeless, Me)), _
            BillItem("frmPrintBillUS", "Print Bill US", ShipmentSql, AddressOf ChooseShipment, Sub() ShowForm(frmPrintBillUS, FormShowConstants.Modeless, Me)), _
            BillItem("frmRPTAir", "Bill Air", HouseBillSql, AddressOf ChooseHouseBill, Sub() ShowForm(frmRPTAir, FormShowConstants.Modeless, Me)), _
            FormItem("frmRptBillAlsazoOriginal", "Bill Alsazo Original", Sub() ShowForm(frmRptBillAlsazoOriginal, FormShowConstants.Modeless, Me)), _
            BillItem("frmRptLORLALIX", "LORLALIX GLOBAL LOG", HouseBillSql, AddressOf ChooseHouseBill, Sub() ShowForm(frmRptLORLALIX, FormShowConstants.Modeless, Me)), _
            BillItem("frmRptInstructionAMS", "Instruction (AMS)", HouseBillSql, AddressOf ChooseHouseBill, Sub() ShowForm(frmRptInstructionAMS, FormShowConstants.Modeless, Me)), _
            BillItem("frmRptInstructionDetails", "Instruction (Details)", HouseBillSql, AddressOf ChooseHouseBill, Sub() ShowForm(frmRptInstructionDetails, FormShowConstants.Modeless, Me)), _
            BillItem("frmRptFreightNoteOutbound_House", "Freight Note", HouseBillSql, AddressOf ChooseHouseBill, Sub() ShowForm(frmRptFreightNoteOutbound_House, FormShowConstants.Modeless, Me)), _
            BillItem("frmRPTDebitCreditAgentFromBill", "Debit/Credit Agent", MasterBillSql, AddressOf ChooseAgentBill, Sub() ShowForm(frmRPTDebitCreditAgentFromBill, FormShowConstants.Modeless, Me)), _
            BillItem("frmRptCargoManifest", "Rpt Cargo Manifest", HouseBillSql, AddressOf ChooseManifestBill, Sub() ShowForm(frmRptCargoManifest, FormShowConstants.Modeless, Me)), _
            BillItem("frmRptExportCargoManiFest", "Report Manifest Outbound", MasterBillSql, AddressOf ChooseMasterBill, Sub() ShowForm(frmRptExportCargoManiFest, FormShowConstants.Modeless, Me)), _
            FormItem("MANIFEST", "MANIFEST", Sub() ShowForm(MANIFEST, FormShowConstants.Modeless, Me))})
        mnuOutbound.DropDownItems.Add(mnuBillOfLading)

        DocumentToolStripMenuItem2 = NewItem("DocumentToolStripMenuItem2", "Logistics")
        InsertLcogistToolStripMenuItem = NewItem("InsertLcogistToolStripMenuItem", "Insert Logistics")
        ShipmentFollowUpToolStripMenuItem = NewItem("ShipmentFollowUpToolStripMenuItem", "Shipment Follow Up")
        Dim mnuLogistics As ToolStripMenuItem = NewItem("mnuLogistics", "Logistics")
        mnuLogistics.DropDownItems.AddRange(New ToolStripItem() {DocumentToolStripMenuItem2, InsertLcogistToolStripMenuItem, ShipmentFollowUpToolStripMenuItem, _
            FormItem("frmPhieuyeucauxe", "Phiếu yêu cầu xe", Sub() ShowForm(frmPhieuyeucauxe, FormShowConstants.Modeless, Me))})

        DocumentToolStripMenuItem3 = NewItem("DocumentToolStripMenuItem3", "Courier Documnet")
        ImportRatesToolStripMenuItem = NewItem("ImportRatesToolStripMenuItem", "Economy Rates")
        Dim mnuCourier As ToolStripMenuItem = NewItem("mnuCourier", "Courier")
        mnuCourier.DropDownItems.AddRange(New ToolStripItem() {DocumentToolStripMenuItem3, ImportRatesToolStripMenuItem})

        OutboundToolStripMenuItem2 = NewItem("OutboundToolStripMenuItem2", "Quotation")
        InboundToolStripMenuItem2 = NewItem("InboundToolStripMenuItem2", "Quotation Inbound")
        LogisticsToolStripMenuItem4 = NewItem("LogisticsToolStripMenuItem4", "Quotation Logistics")
        Dim mnuQuotation As ToolStripMenuItem = NewItem("mnuQuotation", "Quotation")
        mnuQuotation.DropDownItems.AddRange(New ToolStripItem() {OutboundToolStripMenuItem2, InboundToolStripMenuItem2, LogisticsToolStripMenuItem4, _
            FormItem("frmProposalFCL", "Proposal FCL", Sub() ShowForm(frmProposalFCL, FormShowConstants.Modeless, Me)), _
            FormItem("frmProposalLCL", "Proposal LCL", Sub() ShowForm(frmProposalLCL, FormShowConstants.Modeless, Me)), _
            FormItem("frmProposalOther", "Proposal Other", Sub() ShowForm(frmProposalOther, FormShowConstants.Modeless, Me))})

        RateDetailsToolStripMenuItem = NewItem("RateDetailsToolStripMenuItem", "Rate Details")
        Dim mnuPricing As ToolStripMenuItem = NewItem("mnuPricing", "Pricing")
        mnuPricing.DropDownItems.AddRange(New ToolStripItem() {RateDetailsToolStripMenuItem, _
            FormItem("mnuShippingService", "Shipping Service", Sub() ShowForm(My.Forms.frmService, FormShowConstants.Modeless, Me)), _
            FormItem("frmFreightTariff", "Freight Tariff", Sub() ShowForm(frmFreightTariff, FormShowConstants.Modeless, Me))})

        Dim mnuMarketingSale As ToolStripMenuItem = NewItem("mnuMarketingSale", "Marketing - Sale")
        mnuMarketingSale.DropDownItems.AddRange(New ToolStripItem() { _
            FormItem("frmDALNOREL_Quotation", "DALNOREL_Quotation", Sub() ShowForm(frmDALNOREL_Quotation, FormShowConstants.Modeless, Me)), _
            FormItem("frmICM", "ICM", Sub() ShowForm(frmICM, FormShowConstants.Modeless, Me))})
        mnuInput.DropDownItems.AddRange(New ToolStripItem() {mnuInbound, mnuOutbound, mnuLogistics, mnuCourier, mnuQuotation, mnuPricing, mnuMarketingSale})

        OutboundToolStripMenuItem4 = NewItem("OutboundToolStripMenuItem4", "Weekly report Outbound To HO")
        LogisticsToolStripMenuItem6 = NewItem("LogisticsToolStripMenuItem6", "Weekly Report Logistics")
        Dim WeeklyReportToHOToolStripMenuItem As ToolStripMenuItem = NewItem("WeeklyReportToHOToolStripMenuItem", "Weekly Report To HO")
        WeeklyReportToHOToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {OutboundToolStripMenuItem4, LogisticsToolStripMenuItem6})
        frmAdmin.DropDownItems.AddRange(New ToolStripItem() {WeeklyReportToHOToolStripMenuItem, _
            FormItem("frmBaocaoDebitCreditStatementLog", "Statement Log", Sub() ShowForm(frmBaocaoDebitCreditStatementLog, FormShowConstants.Modeless, Me)), _
            FormItem("frmVisaReportgeneral", "Report General", Sub() ShowForm(frmVisaReportgeneral, FormShowConstants.Modeless, Me)), _
            FormItem("frmBienbangiaochungtu", "Biên bản bàn giao chứng từ", Sub() ShowForm(frmBienbangiaochungtu, FormShowConstants.Modeless, Me))})

        FreightToolStripMenuItem = NewItem("FreightToolStripMenuItem", "Công nợ Freight-Handling-Commission")
        HandlingComToolStripMenuItem = NewItem("HandlingComToolStripMenuItem", "Công nợ Handling-Commission")
        CôngNợLogisticsToolStripMenuItem = NewItem("CôngNợLogisticsToolStripMenuItem", "Công nợ Logistics")
        CấnTrừCôngNợNhậpXuấtToolStripMenuItem = NewItem("CấnTrừCôngNợNhậpXuấtToolStripMenuItem", "Cấn trừ công nợ khách hàng (Import-Export)")
        DanhSáchChưaThuTiềnUSDToolStripMenuItem = NewItem("DanhSáchChưaThuTiềnUSDToolStripMenuItem", "Danh sách chưa thu tiền (USD)")
        DanhSáchĐãThuTiềnToolStripMenuItem = NewItem("DanhSáchĐãThuTiềnToolStripMenuItem", "Danh sách đã thu tiền")
        DanhSáchChưaTrảTiềnToolStripMenuItem = NewItem("DanhSáchChưaTrảTiềnToolStripMenuItem", "Danh sách chưa trả tiền")
        DanhSáchĐãTrảTiềnToolStripMenuItem = NewItem("DanhSáchĐãTrảTiềnToolStripMenuItem", "Danh sách đã trả tiền")
        Dim CôngNợHàngXuấtToolStripMenuItem As ToolStripMenuItem = NewItem("CôngNợHàngXuấtToolStripMenuItem", "Công nợ hàng xuất")
        CôngNợHàngXuấtToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {DanhSáchChưaThuTiềnUSDToolStripMenuItem, DanhSáchĐãThuTiềnToolStripMenuItem, DanhSáchChưaTrảTiềnToolStripMenuItem, DanhSáchĐãTrảTiềnToolStripMenuItem})
        DanhSáchKháchHàngChưaThanhToánToolStripMenuItem = NewItem("DanhSáchKháchHàngChưaThanhToánToolStripMenuItem", "Danh sách khách hàng chưa thanh toán")
        DanhSáchKháchHàngĐãThanhToánToolStripMenuItem = NewItem("DanhSáchKháchHàngĐãThanhToánToolStripMenuItem", "Danh sách khách hàng đã thanh toán")
        DanhSáchKháchHàngCôngTyChưaThanhToánToolStripMenuItem = NewItem("DanhSáchKháchHàngCôngTyChưaThanhToánToolStripMenuItem", "Danh sách công ty chưa thanh toán cho khách hàng")
        DanhSáchKháchHàngCôngTyĐãThanhToánToolStripMenuItem = NewItem("DanhSáchKháchHàngCôngTyĐãThanhToánToolStripMenuItem", "Danh sách công ty đã thanh toán cho khách hàng")
        Dim CôngNợHàngNhậpToolStripMenuItem As ToolStripMenuItem = NewItem("CôngNợHàngNhậpToolStripMenuItem", "Công nợ hàng nhập")
        CôngNợHàngNhậpToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {DanhSáchKháchHàngChưaThanhToánToolStripMenuItem, DanhSáchKháchHàngĐãThanhToánToolStripMenuItem, DanhSáchKháchHàngCôngTyChưaThanhToánToolStripMenuItem, DanhSáchKháchHàngCôngTyĐãThanhToánToolStripMenuItem})
        mnuPayment.DropDownItems.AddRange(New ToolStripItem() {FreightToolStripMenuItem, HandlingComToolStripMenuItem, CôngNợLogisticsToolStripMenuItem, CấnTrừCôngNợNhậpXuấtToolStripMenuItem, _
            CôngNợHàngXuấtToolStripMenuItem, CôngNợHàngNhậpToolStripMenuItem, _
            FormItem("frmCongnoPhieuthu", "Công nợ phải thu", Sub() ShowForm(frmCongnoPhieuthu, FormShowConstants.Modeless, Me)), _
            FormItem("frmDoichieuCongNoHoadon", "Đối chiếu công nợ - Hóa đơn", Sub() ShowForm(frmDoichieuCongNoHoadon, FormShowConstants.Modeless, Me)), _
            FormItem("frmThongbaocongno", "Thông báo công nợ Out/In", Sub() ShowForm(frmThongbaocongno, FormShowConstants.Modeless, Me)), _
            FormItem("frmThongbaocongnoCourier", "Công nợ Courier", Sub() ShowForm(frmThongbaocongnoCourier, FormShowConstants.Modeless, Me)), _
            FormItem("frmCheckpay", "Check pay", Sub() ShowForm(frmCheckpay, FormShowConstants.Modeless, Me)), _
            FormItem("frmCheckPayLog", "Check Pay Logistics", Sub() ShowForm(frmCheckPayLog, FormShowConstants.Modeless, Me)), _
            FormItem("frmSOA", "Statement Of Accounts", Sub() ShowForm(frmSOA, FormShowConstants.Modeless, Me))})
        smnuOther.DropDownItems.AddRange(New ToolStripItem() { _
            FormItem("frmHoadonvaora", "Hóa đơn (vào/ra)", Sub() ShowForm(frmHoadonvaora, FormShowConstants.Modeless, Me)), _
            FormItem("frmCustomerTax", "Customer Tax", Sub() ShowForm(frmCustomerTax, FormShowConstants.Modeless, Me)), _
            FormItem("frmbalance", "Balance", Sub() ShowForm(frmbalance, FormShowConstants.Modeless, Me))})

        mnuTool.DropDownItems.Add(FormItem("frm", "Form4", Sub() ShowForm(My.Forms.frm, FormShowConstants.Modeless, Me)))
        mnuHelp.DropDownItems.Add(FormItem("help", "Help", Sub() ShowForm(My.Forms.help, FormShowConstants.Modeless, Me)))
    End Sub

    Private Function NewItem(ByVal name As String, ByVal text As String) As ToolStripMenuItem
        NewItem = New ToolStripMenuItem(text)
        NewItem.Name = name
        NewItem.ForeColor = System.Drawing.Color.Blue
    End Function

    ''' <summary>An item that opens a screen after login; an error while opening is shown, as in the other handlers.</summary>
    Private Function FormItem(ByVal name As String, ByVal text As String, ByVal open As Action) As ToolStripMenuItem
        FormItem = NewItem(name, text)
        AddHandler FormItem.Click, Sub() OpenForm(open)
    End Function

    ' The rows a bill print is chosen by, its bill number as @p0: the outbound shipment, the house bill, the master bill.
    Private Const ShipmentSql As String = "SELECT blob_id FROM outbound WHERE (hblhawb = @p0 OR mblmawb = @p0) AND continued = 1"
    Private Const HouseBillSql As String = "SELECT blh_id, blh_no FROM billoflading_house WHERE blh_no = @p0 AND continued = 1"
    Private Const MasterBillSql As String = "SELECT bl_id, BL_NO, ContainerOutBoundNotifyId FROM BillOfLading WHERE BL_NO = @p0 AND continued = 1"

    ''' <summary>
    ''' A bill print: asks for the bill number (the current bill proposed), finds its row by sql,
    ''' lets choose set the globals the print reads from it and opens the print. A number that matches
    ''' nothing gets a message; an empty answer (Cancel) does nothing.
    ''' </summary>
    Private Function BillItem(ByVal name As String, ByVal text As String, ByVal sql As String, ByVal choose As Func(Of DataRow, Boolean), ByVal open As Action) As ToolStripMenuItem
        Return FormItem(name, text, Sub()
                                        Dim billNo As String = UCase(Trim(InputBox("Bill No.", text, gBillOfLadingNumber)))
                                        If billNo = "" Then Exit Sub
                                        Dim rows As DataTable = ReadParams(sql, billNo)
                                        If rows.Rows.Count = 0 Then
                                            DisplayMessage(True, "Bill No. " & billNo & " not found.", "", MsgBoxStyle.Exclamation)
                                        ElseIf choose(rows.Rows(0)) Then
                                            open()
                                        End If
                                    End Sub)
    End Function

    Private Function ChooseShipment(ByVal r As DataRow) As Boolean
        gOutboundID = r("blob_id").ToString
        Return True
    End Function

    Private Function ChooseHouseBill(ByVal r As DataRow) As Boolean
        gBillOfLadingHouseRpt = r("blh_id").ToString : gBillHouseNoRpt = r("blh_no").ToString
        Return True
    End Function

    Private Function ChooseManifestBill(ByVal r As DataRow) As Boolean
        gBillNoManifestid = r("blh_id").ToString : gBillNoManifest = r("blh_no").ToString
        Return True
    End Function

    Private Function ChooseMasterBill(ByVal r As DataRow) As Boolean
        gBillOfLadingRpt = r("bl_id").ToString : gBillNoRpt = r("BL_NO").ToString
        Return True
    End Function

    ''' <summary>The master bill, and its booking, which the Debit/Credit Agent print reads as frmListBaseMaster.BookingId.</summary>
    Private Function ChooseAgentBill(ByVal r As DataRow) As Boolean
        frmListBaseMaster.BookingId = r("ContainerOutBoundNotifyId").ToString
        Return ChooseMasterBill(r)
    End Function

    ''' <summary>The shipment and one customer of its charge lines (outboundfreight), asked by code (a debit customer proposed).</summary>
    Private Function ChooseShipmentCustomer(ByVal r As DataRow) As Boolean
        gOutboundID = r("blob_id").ToString
        Dim customers As DataTable = ReadParams("SELECT customer.customer_id, customer.Customer_Code FROM outboundfreight INNER JOIN customer ON outboundfreight.customerid = customer.customer_id " & _
            "WHERE outboundfreight.outboundid = @p0 ORDER BY outboundfreight.debitcredit DESC", gOutboundID)
        Dim code As String = Trim(InputBox("Customer code", "", If(customers.Rows.Count > 0, customers.Rows(0)("Customer_Code").ToString, "")))
        If code = "" Then Return False
        For Each c As DataRow In customers.Rows
            If String.Compare(c("Customer_Code").ToString, code, True) = 0 Then
                gOutboundCusID = c("customer_id").ToString
                Return True
            End If
        Next
        DisplayMessage(True, "Customer " & code & " has no charge on this bill.", "", MsgBoxStyle.Exclamation)
        Return False
    End Function

    Private Sub OpenForm(ByVal open As Action)
        Try
            If LoginSucceeded Then open()
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    ''' <summary>Unlock: frees the records this user left marked as being edited (billonline), e.g. after a crash.</summary>
    Private Sub DeleteModifyToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DeleteModifyToolStripMenuItem.Click
        OpenForm(Sub() MsgBox(ExecParams("DELETE FROM billonline WHERE userupdate = @p0", strUserId) & " record(s) unlocked."))
    End Sub

    ''' <summary>Show List (thông báo): shows or hides the notification list that Timer1 fills.</summary>
    Private Sub ShowToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ShowToolStripMenuItem.Click
        ShowToolStripMenuItem.Checked = Not ShowToolStripMenuItem.Checked
        ListThongbao.Visible = ShowToolStripMenuItem.Checked
    End Sub

    Private Sub TaxInvoiceToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TaxInvoiceToolStripMenuItem.Click
        OpenForm(Sub() ShowForm(frmTaxInvoice, FormShowConstants.Modeless, Me))
    End Sub

    Private Sub frmApplyItemsToSuppliers_Click(ByVal sender As Object, ByVal e As EventArgs) Handles frmApplyItemsToSuppliers.Click
        OpenForm(Sub() ShowForm(frmApplyItemstoSupplier, FormShowConstants.Modeless, Me))
    End Sub

    Private Sub mnuCurrency_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCurrency.Click
        OpenForm(Sub() ShowForm(frmCurrency, FormShowConstants.Modeless, Me))
    End Sub

    Private Sub mnuOption_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuOption.Click
        OpenForm(Sub() ShowForm(frmOption, FormShowConstants.Modeless, Me))
    End Sub

    Private Sub smnuRegLicense_Click(ByVal sender As Object, ByVal e As EventArgs) Handles smnuRegLicense.Click
        OpenForm(Sub() ShowForm(frmRegLicense, FormShowConstants.Modeless, Me))
    End Sub

    ''' <summary>List › Items: the visa items (visa_charges) that debit/credit lines and contracts choose.</summary>
    Private Sub mnuListTerminal_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuListTerminal.Click
        OpenForm(Sub() ShowForm(frmListVisaCharges, FormShowConstants.Modeless, Me))
    End Sub

    ''' <summary>List › Service: the visa services (visa_service) that Services Client and the reports choose.</summary>
    Private Sub smnuCarrier_Click(ByVal sender As Object, ByVal e As EventArgs) Handles smnuCarrier.Click
        OpenForm(Sub() ShowForm(frmListVisaService, FormShowConstants.Modeless, Me))
    End Sub

    ''' <summary>
    ''' Grid Format: keeps the column widths of the grids on the open screens as this user's layout,
    ''' which each screen gets back through objProfile.Profile(…, "Get") when it opens.
    ''' </summary>
    Private Sub mnuGridFormat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuGridFormat.Click
        OpenForm(Sub()
                     For Each f As Form In My.Application.OpenForms
                         SaveGridFormat(f, f.Name)
                     Next
                 End Sub)
    End Sub

    Private Sub SaveGridFormat(ByVal parent As Control, ByVal formName As String)
        For Each c As Control In parent.Controls
            If TypeOf c Is DataGridView Then objUserSetting.SaveDataGridColumnWidth(c.Name, formName) Else SaveGridFormat(c, formName)
        Next
    End Sub
End Class

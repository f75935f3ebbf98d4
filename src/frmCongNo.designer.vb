Partial Class frmCongno
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.fraUpdate = New System.Windows.Forms.TabControl
        Me.tab = New System.Windows.Forms.TabPage
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtBillNo = New System.Windows.Forms.TextBox
        Me.txtremarksBooking = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtFDEST = New System.Windows.Forms.TextBox
        Me.txtPOD = New System.Windows.Forms.TextBox
        Me.txtServiceContract = New System.Windows.Forms.TextBox
        Me.txtCusName = New System.Windows.Forms.TextBox
        Me.txtCanvasCode = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtCommondity = New System.Windows.Forms.TextBox
        Me.txtOPL = New System.Windows.Forms.TextBox
        Me.txtETD = New System.Windows.Forms.TextBox
        Me.txtPOL = New System.Windows.Forms.TextBox
        Me.txtfileno = New System.Windows.Forms.TextBox
        Me.txtBillHouse = New System.Windows.Forms.TextBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOk = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.txtsotienKHNo = New System.Windows.Forms.TextBox
        Me.txtsotienKHTra = New System.Windows.Forms.TextBox
        Me.dgdCongnoKhachHang = New System.Windows.Forms.DataGridView
        Me.congnohtid1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.containeroutboundnotifyid1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bl_no1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FileNoKH = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sotien1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.loaitiente1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tigia1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngay1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sohdKH = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dathanhtoanKH = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CollectKH = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.nguoithanhtoan1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.continued1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.editable1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.approve1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.userid1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dateupdate1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ctxKhachhang = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.chkCollectKH = New System.Windows.Forms.CheckBox
        Me.txtsofile = New System.Windows.Forms.TextBox
        Me.chkDathanhtoanKH = New System.Windows.Forms.CheckBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtHDKH = New System.Windows.Forms.TextBox
        Me.txtnguoittKH = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtThanhtienKH = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.txtloaitienKH = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtsotienkh = New System.Windows.Forms.TextBox
        Me.cmdcancelkh = New System.Windows.Forms.Button
        Me.cmdOkKH = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtsombl = New System.Windows.Forms.TextBox
        Me.chkCollectHT = New System.Windows.Forms.CheckBox
        Me.chkdathanhtoanHT = New System.Windows.Forms.CheckBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtHDHT = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtnguoitt = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtThanhtien = New System.Windows.Forms.TextBox
        Me.txttigia = New System.Windows.Forms.TextBox
        Me.txtloaitiente = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtsotien = New System.Windows.Forms.TextBox
        Me.cmdCancelhT = New System.Windows.Forms.Button
        Me.cmdOKht = New System.Windows.Forms.Button
        Me.txtsotienTraHT = New System.Windows.Forms.TextBox
        Me.txtsotienNoHT = New System.Windows.Forms.TextBox
        Me.dgdCongNohangTau = New System.Windows.Forms.DataGridView
        Me.CongNohtID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.containerOutBoundNotifyIDHT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Bl_no = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Sotien = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.loaitiente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tigia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngay = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sohd = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Collect = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Dathanhtoan = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Nguoi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.continued2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.editalbe2 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.approve2 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.userupdate2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dateupdate2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ctxHangtau = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.dgdFreight = New System.Windows.Forms.DataGridView
        Me.FreightSale_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContainerOutBoundNotifyIDF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ChargeCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FileNoFreight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Charge = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Unit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Kind = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Freight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PayTerm = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FreightSale = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PayTermSale = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FreightSpecial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PaytermSpecial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CommisionCus = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tax = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.remain = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ServiceTermPOL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ServiceTermPOD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Note = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RemarksSurcharge = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.usertarrif = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dateTarrif = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.userSale = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.datesale = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.userspecial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DateSpecial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContinuedF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EditableF = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ApproveF = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.UserIdF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UpdateTimeF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmdexitkh = New System.Windows.Forms.Button
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtHandlingMBL = New System.Windows.Forms.TextBox
        Me.chkHandlingCollect = New System.Windows.Forms.CheckBox
        Me.chkhandlingdathanhtoan = New System.Windows.Forms.CheckBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txthandlingsohoadon = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.txthandlingnguoi = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.txthandlingthanhtien = New System.Windows.Forms.TextBox
        Me.txthandlingtigia = New System.Windows.Forms.TextBox
        Me.txthandlingloaitien = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.txthandlingsotien = New System.Windows.Forms.TextBox
        Me.cmdhangdlingCancel = New System.Windows.Forms.Button
        Me.cmdhangdlingOK = New System.Windows.Forms.Button
        Me.txtCongnohandlingVND = New System.Windows.Forms.TextBox
        Me.txtCongnohandlingUSD = New System.Windows.Forms.TextBox
        Me.dgCongnoHandling = New System.Windows.Forms.DataGridView
        Me.congnohandlingid = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HandlingContainerOutBoundNotifyID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.handlingbl_no_ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.handlingsotien = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.handlingloaitiente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.handlingtigia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.handlingngay = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.handlingsohoadon = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.handlingCollect = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.handlingdathanhtoan = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.handlingnguoithanhtoan = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.handlingcontinued = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.handlingeditable = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.handlingapprove = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.handlingUserUpdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.handlingUpdatetime_ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ctxHandling = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.dgdhandling = New System.Windows.Forms.DataGridView
        Me.handlingoutboundID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bl_id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.agency_id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.handlingbl_no = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AgencyName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.price = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.currency = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.handlingTax = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.handlingremarks = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.foragency = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.handlingUserID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.handlingUpdatetime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmdHandlingExit = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.txtCCVND = New System.Windows.Forms.TextBox
        Me.dgdviewCC = New System.Windows.Forms.DataGridView
        Me.FreightSale_IDcc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContainerOutBoundNotifyIDcc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ChargeCodecc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.filenofreightcc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Chargecc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Unitcc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.kindcc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Freightcc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Paytermcc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FreightSalecc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.paytermsalecc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FreightSpecialcc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PaytermSpecialcc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.commisioncuscc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.taxcc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.remaincc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ServiceTermPOLcc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ServiceTermPODcc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Notecc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Remarkscc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.userupdatetarrifcc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DateUpdatetarrifcc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.userupdatesalecc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dateupdatesalecc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UserUpdateSpecialcc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dateupdatespecialcc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Continuedcc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Editablecc = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Approvecc = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.UserIdcc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UpdateTimecc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.txtCCMBL = New System.Windows.Forms.TextBox
        Me.chkCCCollect = New System.Windows.Forms.CheckBox
        Me.chkCCdathanhtoan = New System.Windows.Forms.CheckBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtCCSohoadon = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.txtCCNguoi = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.txtCCThanhtien = New System.Windows.Forms.TextBox
        Me.txtCCTigia = New System.Windows.Forms.TextBox
        Me.txtCCLoaitien = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.txtCCSotien = New System.Windows.Forms.TextBox
        Me.cmdCCCancel = New System.Windows.Forms.Button
        Me.cmdCCOK = New System.Windows.Forms.Button
        Me.txtCCUSD = New System.Windows.Forms.TextBox
        Me.dgdCongnoCC = New System.Windows.Forms.DataGridView
        Me.CongnoCommissionCusID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CCcontaineroutboundnotifyid = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CCbl_no = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CCsotien = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CCloaitiente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CCtigia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CCngay = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CCsohoadon = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CCCollect = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CCdathanhtoan = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CCnguoi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ccContinued = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ccEditable = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ccApprove = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ccUserupdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ccUpdateTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ctxCC = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdCCExit = New System.Windows.Forms.Button
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtCSMBL = New System.Windows.Forms.TextBox
        Me.chkCSCollect = New System.Windows.Forms.CheckBox
        Me.chkCSdathanhtoan = New System.Windows.Forms.CheckBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtCSsohoadon = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtCSnguoi = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtCSThanhtien = New System.Windows.Forms.TextBox
        Me.txtCSTigia = New System.Windows.Forms.TextBox
        Me.txtCSLoaitien = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.txtCSSotien = New System.Windows.Forms.TextBox
        Me.cmdCSCancel = New System.Windows.Forms.Button
        Me.cmdCSOK = New System.Windows.Forms.Button
        Me.txtCongnoCSVND = New System.Windows.Forms.TextBox
        Me.txtCongnoCSUSD = New System.Windows.Forms.TextBox
        Me.dgdCongnoCS = New System.Windows.Forms.DataGridView
        Me.CongnoCommissionSaleID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.containeroutboundnotifyidCS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CSBL_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CSSotien = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CSLoaitiente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CSTigia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CSNgay = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CSSohoadon = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CSCollect = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CSDathanhtoan = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CSNguoi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CSContinued = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CSEditable = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.CSApprove = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.CSUserupdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CSUpdatetime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ctxCS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.dgdViewCS = New System.Windows.Forms.DataGridView
        Me.handlingoutboundIDCS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bl_idCS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.agency_idCS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bl_noCS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AgencyNameCS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PriceCS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CurrencyCS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.taxCS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RemarksCS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.foragencyCS = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.UserIDCS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UpdatetimeCS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmdCSExit = New System.Windows.Forms.Button
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.smnuSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplay = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayBookingNo = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayCompany = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.smnuDisplayAddres = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayTelephone = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayFax = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayRepresentative = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayBookingDate = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayBookingPerson = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.smnuDisplayContainer = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayMarket = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplaySellWay = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayServiceContract = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayCold = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayCustomsLiquiDate = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayVentilation = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayDestination = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayLeavingDate = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayPortOfUnLoading = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayClosingTime = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayVessel = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayTranship = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayEmptyConatinerPlace = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.smnuDisplaySpencialEquipment = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayPackingWay = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayApprove = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayRemarks = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayUserId = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayUpdateTime = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuExportExcel = New System.Windows.Forms.ToolStripMenuItem
        Me.ThToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BáoCáoCôngNợKháchHàngToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrapaidToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CollectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BáoCáoCôngNợKháchHàngToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.PrepaidToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CollectToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.BáoCáoCôngNợHandlingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BáoCáoCôngNợComCusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BáoCáoCôngNợComSaleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProfitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintOneOnlyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintVesselToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DebitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.CreditToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.txtContainerOutboundNotify = New System.Windows.Forms.TextBox
        Me.dgdContianerOutboundNotify = New System.Windows.Forms.DataGridView
        Me.ContainerOutBoundNotifyId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.fileno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Customer_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BillNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Quantity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Company = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Address = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Telephone = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Fax = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Commodity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SailingScheduleID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VesselID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Pre_Vessel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Pre_VoyNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Sell_Way = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ServiceContract = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Market_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Market = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Representative = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Sale_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SaleCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SaleName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GP20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GP40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HC40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HC45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RF20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RF40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RH40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OT20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OT40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FR20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FR40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CBM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SpecialEquipment = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Cold = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Ventilation = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EmptyContainerPlace = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PackingWay = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CustomsLiquiDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ServiceFeeder = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LocalCargo = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.EmptyMoving = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.TransiteCargo = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.SOC = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.SlotExchange = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.FOBCargo = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.PaymentTerm = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FirstSendDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SecondSendDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ThirdSendDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SupplyDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ClosingTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Tranship = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LeavingDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PortOfLoading = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PortOfUnLoading = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Destination = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ReMarks = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MaxWMainPort = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MaxWLocal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContactUs = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BookingPerson = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BookingDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CloseTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Approve = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Continued = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Editable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UserId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UpdateTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cboFind = New System.Windows.Forms.ComboBox
        Me.cmdFind = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cxtmnuFreight = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cxtAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.cxtEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.cxtDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.DebitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CreditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ctmactualfreight = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddFreightToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.fraUpdate.SuspendLayout()
        Me.tab.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.dgdCongnoKhachHang, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctxKhachhang.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgdCongNohangTau, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctxHangtau.SuspendLayout()
        CType(Me.dgdFreight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dgCongnoHandling, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctxHandling.SuspendLayout()
        CType(Me.dgdhandling, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.dgdviewCC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.dgdCongnoCC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctxCC.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.dgdCongnoCS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctxCS.SuspendLayout()
        CType(Me.dgdViewCS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip.SuspendLayout()
        CType(Me.dgdContianerOutboundNotify, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cxtmnuFreight.SuspendLayout()
        Me.ctmactualfreight.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraUpdate
        '
        Me.fraUpdate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraUpdate.Controls.Add(Me.tab)
        Me.fraUpdate.Controls.Add(Me.TabPage2)
        Me.fraUpdate.Controls.Add(Me.TabPage1)
        Me.fraUpdate.Controls.Add(Me.TabPage3)
        Me.fraUpdate.Controls.Add(Me.TabPage4)
        Me.fraUpdate.Location = New System.Drawing.Point(5, 166)
        Me.fraUpdate.Name = "fraUpdate"
        Me.fraUpdate.SelectedIndex = 0
        Me.fraUpdate.Size = New System.Drawing.Size(1003, 428)
        Me.fraUpdate.TabIndex = 26
        Me.fraUpdate.Visible = False
        '
        'tab
        '
        Me.tab.Controls.Add(Me.Label9)
        Me.tab.Controls.Add(Me.txtBillNo)
        Me.tab.Controls.Add(Me.txtremarksBooking)
        Me.tab.Controls.Add(Me.Label21)
        Me.tab.Controls.Add(Me.txtFDEST)
        Me.tab.Controls.Add(Me.txtPOD)
        Me.tab.Controls.Add(Me.txtServiceContract)
        Me.tab.Controls.Add(Me.txtCusName)
        Me.tab.Controls.Add(Me.txtCanvasCode)
        Me.tab.Controls.Add(Me.Label5)
        Me.tab.Controls.Add(Me.Label4)
        Me.tab.Controls.Add(Me.Label3)
        Me.tab.Controls.Add(Me.Label23)
        Me.tab.Controls.Add(Me.Label2)
        Me.tab.Controls.Add(Me.Label13)
        Me.tab.Controls.Add(Me.Label8)
        Me.tab.Controls.Add(Me.Label7)
        Me.tab.Controls.Add(Me.Label6)
        Me.tab.Controls.Add(Me.Label22)
        Me.tab.Controls.Add(Me.Label1)
        Me.tab.Controls.Add(Me.txtCommondity)
        Me.tab.Controls.Add(Me.txtOPL)
        Me.tab.Controls.Add(Me.txtETD)
        Me.tab.Controls.Add(Me.txtPOL)
        Me.tab.Controls.Add(Me.txtfileno)
        Me.tab.Controls.Add(Me.txtBillHouse)
        Me.tab.Controls.Add(Me.cmdCancel)
        Me.tab.Controls.Add(Me.cmdOk)
        Me.tab.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tab.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tab.Location = New System.Drawing.Point(4, 22)
        Me.tab.Name = "tab"
        Me.tab.Padding = New System.Windows.Forms.Padding(3)
        Me.tab.Size = New System.Drawing.Size(995, 402)
        Me.tab.TabIndex = 0
        Me.tab.Text = "Information Booking"
        Me.tab.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(73, 69)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 15)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Bill No :"
        '
        'txtBillNo
        '
        Me.txtBillNo.BackColor = System.Drawing.Color.White
        Me.txtBillNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBillNo.Enabled = False
        Me.txtBillNo.Location = New System.Drawing.Point(125, 67)
        Me.txtBillNo.Name = "txtBillNo"
        Me.txtBillNo.ReadOnly = True
        Me.txtBillNo.Size = New System.Drawing.Size(198, 21)
        Me.txtBillNo.TabIndex = 15
        '
        'txtremarksBooking
        '
        Me.txtremarksBooking.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtremarksBooking.Location = New System.Drawing.Point(449, 125)
        Me.txtremarksBooking.Multiline = True
        Me.txtremarksBooking.Name = "txtremarksBooking"
        Me.txtremarksBooking.Size = New System.Drawing.Size(531, 125)
        Me.txtremarksBooking.TabIndex = 14
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(335, 128)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(111, 15)
        Me.Label21.TabIndex = 13
        Me.Label21.Text = "Remarks Booking :"
        '
        'txtFDEST
        '
        Me.txtFDEST.Enabled = False
        Me.txtFDEST.Location = New System.Drawing.Point(449, 42)
        Me.txtFDEST.Name = "txtFDEST"
        Me.txtFDEST.Size = New System.Drawing.Size(193, 21)
        Me.txtFDEST.TabIndex = 9
        '
        'txtPOD
        '
        Me.txtPOD.Enabled = False
        Me.txtPOD.Location = New System.Drawing.Point(449, 13)
        Me.txtPOD.Name = "txtPOD"
        Me.txtPOD.Size = New System.Drawing.Size(193, 21)
        Me.txtPOD.TabIndex = 9
        '
        'txtServiceContract
        '
        Me.txtServiceContract.Enabled = False
        Me.txtServiceContract.Location = New System.Drawing.Point(449, 99)
        Me.txtServiceContract.Name = "txtServiceContract"
        Me.txtServiceContract.Size = New System.Drawing.Size(193, 21)
        Me.txtServiceContract.TabIndex = 9
        '
        'txtCusName
        '
        Me.txtCusName.Enabled = False
        Me.txtCusName.Location = New System.Drawing.Point(449, 72)
        Me.txtCusName.Name = "txtCusName"
        Me.txtCusName.Size = New System.Drawing.Size(193, 21)
        Me.txtCusName.TabIndex = 8
        '
        'txtCanvasCode
        '
        Me.txtCanvasCode.Enabled = False
        Me.txtCanvasCode.Location = New System.Drawing.Point(125, 207)
        Me.txtCanvasCode.Name = "txtCanvasCode"
        Me.txtCanvasCode.Size = New System.Drawing.Size(198, 21)
        Me.txtCanvasCode.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(396, 46)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 15)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "FDEST :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(409, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 15)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "POD :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(91, 152)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "T/P :"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(85, 96)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(37, 15)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "ETD :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(85, 123)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 15)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "POL :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(345, 102)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(101, 15)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Service Contract :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(380, 75)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(66, 15)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Customer :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(14, 210)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(108, 15)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Canvassing Code :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(47, 181)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 15)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Commodity :"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(67, 15)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(55, 15)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "File No. :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(53, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Bill House :"
        '
        'txtCommondity
        '
        Me.txtCommondity.BackColor = System.Drawing.Color.White
        Me.txtCommondity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCommondity.Enabled = False
        Me.txtCommondity.Location = New System.Drawing.Point(125, 178)
        Me.txtCommondity.Name = "txtCommondity"
        Me.txtCommondity.ReadOnly = True
        Me.txtCommondity.Size = New System.Drawing.Size(198, 21)
        Me.txtCommondity.TabIndex = 2
        '
        'txtOPL
        '
        Me.txtOPL.BackColor = System.Drawing.Color.White
        Me.txtOPL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOPL.Enabled = False
        Me.txtOPL.Location = New System.Drawing.Point(125, 149)
        Me.txtOPL.Name = "txtOPL"
        Me.txtOPL.ReadOnly = True
        Me.txtOPL.Size = New System.Drawing.Size(198, 21)
        Me.txtOPL.TabIndex = 2
        '
        'txtETD
        '
        Me.txtETD.BackColor = System.Drawing.Color.White
        Me.txtETD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtETD.Enabled = False
        Me.txtETD.Location = New System.Drawing.Point(125, 94)
        Me.txtETD.Name = "txtETD"
        Me.txtETD.ReadOnly = True
        Me.txtETD.Size = New System.Drawing.Size(198, 21)
        Me.txtETD.TabIndex = 2
        '
        'txtPOL
        '
        Me.txtPOL.BackColor = System.Drawing.Color.White
        Me.txtPOL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPOL.Enabled = False
        Me.txtPOL.Location = New System.Drawing.Point(125, 121)
        Me.txtPOL.Name = "txtPOL"
        Me.txtPOL.ReadOnly = True
        Me.txtPOL.Size = New System.Drawing.Size(198, 21)
        Me.txtPOL.TabIndex = 2
        '
        'txtfileno
        '
        Me.txtfileno.BackColor = System.Drawing.Color.White
        Me.txtfileno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfileno.Enabled = False
        Me.txtfileno.Location = New System.Drawing.Point(125, 13)
        Me.txtfileno.Name = "txtfileno"
        Me.txtfileno.ReadOnly = True
        Me.txtfileno.Size = New System.Drawing.Size(198, 21)
        Me.txtfileno.TabIndex = 1
        '
        'txtBillHouse
        '
        Me.txtBillHouse.BackColor = System.Drawing.Color.White
        Me.txtBillHouse.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBillHouse.Enabled = False
        Me.txtBillHouse.Location = New System.Drawing.Point(125, 40)
        Me.txtBillHouse.Name = "txtBillHouse"
        Me.txtBillHouse.ReadOnly = True
        Me.txtBillHouse.Size = New System.Drawing.Size(198, 21)
        Me.txtBillHouse.TabIndex = 1
        '
        'cmdCancel
        '
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.Color.Navy
        Me.cmdCancel.Location = New System.Drawing.Point(449, 168)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 12
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        Me.cmdCancel.Visible = False
        '
        'cmdOk
        '
        Me.cmdOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOk.ForeColor = System.Drawing.Color.Navy
        Me.cmdOk.Location = New System.Drawing.Point(449, 256)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(75, 23)
        Me.cmdOk.TabIndex = 11
        Me.cmdOk.Text = "&Ok"
        Me.cmdOk.UseVisualStyleBackColor = True
        Me.cmdOk.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.txtsotienKHNo)
        Me.TabPage2.Controls.Add(Me.txtsotienKHTra)
        Me.TabPage2.Controls.Add(Me.dgdCongnoKhachHang)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.txtsotienTraHT)
        Me.TabPage2.Controls.Add(Me.txtsotienNoHT)
        Me.TabPage2.Controls.Add(Me.dgdCongNohangTau)
        Me.TabPage2.Controls.Add(Me.dgdFreight)
        Me.TabPage2.Controls.Add(Me.cmdexitkh)
        Me.TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(995, 402)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Công nợ Freight"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'txtsotienKHNo
        '
        Me.txtsotienKHNo.ForeColor = System.Drawing.Color.Maroon
        Me.txtsotienKHNo.Location = New System.Drawing.Point(427, 240)
        Me.txtsotienKHNo.Name = "txtsotienKHNo"
        Me.txtsotienKHNo.ReadOnly = True
        Me.txtsotienKHNo.Size = New System.Drawing.Size(133, 21)
        Me.txtsotienKHNo.TabIndex = 56
        '
        'txtsotienKHTra
        '
        Me.txtsotienKHTra.ForeColor = System.Drawing.Color.Maroon
        Me.txtsotienKHTra.Location = New System.Drawing.Point(596, 240)
        Me.txtsotienKHTra.Name = "txtsotienKHTra"
        Me.txtsotienKHTra.ReadOnly = True
        Me.txtsotienKHTra.Size = New System.Drawing.Size(142, 21)
        Me.txtsotienKHTra.TabIndex = 55
        '
        'dgdCongnoKhachHang
        '
        Me.dgdCongnoKhachHang.AllowUserToAddRows = False
        Me.dgdCongnoKhachHang.AllowUserToDeleteRows = False
        Me.dgdCongnoKhachHang.AllowUserToResizeRows = False
        Me.dgdCongnoKhachHang.BackgroundColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdCongnoKhachHang.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgdCongnoKhachHang.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdCongnoKhachHang.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.congnohtid1, Me.containeroutboundnotifyid1, Me.bl_no1, Me.FileNoKH, Me.sotien1, Me.loaitiente1, Me.tigia1, Me.ngay1, Me.sohdKH, Me.dathanhtoanKH, Me.CollectKH, Me.nguoithanhtoan1, Me.continued1, Me.editable1, Me.approve1, Me.userid1, Me.dateupdate1})
        Me.dgdCongnoKhachHang.ContextMenuStrip = Me.ctxKhachhang
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdCongnoKhachHang.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgdCongnoKhachHang.Location = New System.Drawing.Point(401, 6)
        Me.dgdCongnoKhachHang.Name = "dgdCongnoKhachHang"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdCongnoKhachHang.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgdCongnoKhachHang.Size = New System.Drawing.Size(370, 231)
        Me.dgdCongnoKhachHang.TabIndex = 54
        '
        'congnohtid1
        '
        Me.congnohtid1.DataPropertyName = "congnokhid"
        Me.congnohtid1.HeaderText = "congnokhid"
        Me.congnohtid1.Name = "congnohtid1"
        Me.congnohtid1.Visible = False
        '
        'containeroutboundnotifyid1
        '
        Me.containeroutboundnotifyid1.DataPropertyName = "containeroutboundnotifyID"
        Me.containeroutboundnotifyid1.HeaderText = "containerOutBoundNotifyID"
        Me.containeroutboundnotifyid1.Name = "containeroutboundnotifyid1"
        Me.containeroutboundnotifyid1.Visible = False
        '
        'bl_no1
        '
        Me.bl_no1.DataPropertyName = "bl_no"
        Me.bl_no1.HeaderText = "MBL No."
        Me.bl_no1.Name = "bl_no1"
        '
        'FileNoKH
        '
        Me.FileNoKH.DataPropertyName = "filenokh"
        Me.FileNoKH.HeaderText = "File No."
        Me.FileNoKH.Name = "FileNoKH"
        '
        'sotien1
        '
        Me.sotien1.DataPropertyName = "sotien"
        Me.sotien1.HeaderText = "Số tiền"
        Me.sotien1.Name = "sotien1"
        '
        'loaitiente1
        '
        Me.loaitiente1.DataPropertyName = "loaitiente"
        Me.loaitiente1.HeaderText = "Loại tiền tệ"
        Me.loaitiente1.Name = "loaitiente1"
        '
        'tigia1
        '
        Me.tigia1.DataPropertyName = "tigia"
        Me.tigia1.HeaderText = "Tỉ giá"
        Me.tigia1.Name = "tigia1"
        '
        'ngay1
        '
        Me.ngay1.DataPropertyName = "ngay"
        Me.ngay1.HeaderText = "Ngay "
        Me.ngay1.Name = "ngay1"
        '
        'sohdKH
        '
        Me.sohdKH.DataPropertyName = "sohoadon"
        Me.sohdKH.HeaderText = "Số hóa đơn"
        Me.sohdKH.Name = "sohdKH"
        '
        'dathanhtoanKH
        '
        Me.dathanhtoanKH.DataPropertyName = "dathanhtoan"
        Me.dathanhtoanKH.HeaderText = "Đã thanh toán"
        Me.dathanhtoanKH.Name = "dathanhtoanKH"
        '
        'CollectKH
        '
        Me.CollectKH.DataPropertyName = "Collect"
        Me.CollectKH.HeaderText = "Collect"
        Me.CollectKH.Name = "CollectKH"
        '
        'nguoithanhtoan1
        '
        Me.nguoithanhtoan1.DataPropertyName = "nguoi"
        Me.nguoithanhtoan1.HeaderText = "Người thanh toán"
        Me.nguoithanhtoan1.Name = "nguoithanhtoan1"
        '
        'continued1
        '
        Me.continued1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.continued1.DataPropertyName = "Continued"
        Me.continued1.HeaderText = "Continued"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class

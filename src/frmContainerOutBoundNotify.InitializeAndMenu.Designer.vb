Partial Class frmContainerOutBoundNotify
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.DTPFirstSend = New System.Windows.Forms.DateTimePicker
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.DTPClosing2 = New System.Windows.Forms.DateTimePicker
        Me.DTPClosing1 = New System.Windows.Forms.DateTimePicker
        Me.cboBookingPerson = New System.Windows.Forms.ComboBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.txtReturnPlace = New System.Windows.Forms.TextBox
        Me.Label107 = New System.Windows.Forms.Label
        Me.dtplimitedbooking = New System.Windows.Forms.DateTimePicker
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtBookingCompany = New System.Windows.Forms.TextBox
        Me.txtBookingReceiptContainer = New System.Windows.Forms.TextBox
        Me.txtCompanyOrder = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.TextBox30 = New System.Windows.Forms.TextBox
        Me.TextBox31 = New System.Windows.Forms.TextBox
        Me.TextBox32 = New System.Windows.Forms.TextBox
        Me.TextBox33 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.TextBox34 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.TextBox35 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.TextBox36 = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.txt40RHBooking = New System.Windows.Forms.TextBox
        Me.txt45HCBooking = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.txt40HCBooking = New System.Windows.Forms.TextBox
        Me.txt40RFBooking = New System.Windows.Forms.TextBox
        Me.txt20RFBooking = New System.Windows.Forms.TextBox
        Me.txt40GPBooking = New System.Windows.Forms.TextBox
        Me.txt20GPBooking = New System.Windows.Forms.TextBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.dtpExpireate = New System.Windows.Forms.DateTimePicker
        Me.Label39 = New System.Windows.Forms.Label
        Me.dtpOrderDate = New System.Windows.Forms.DateTimePicker
        Me.Label41 = New System.Windows.Forms.Label
        Me.chkGetContainer = New System.Windows.Forms.CheckBox
        Me.dtpGetContainerDate = New System.Windows.Forms.DateTimePicker
        Me.Label43 = New System.Windows.Forms.Label
        Me.cmdGetCont = New System.Windows.Forms.Button
        Me.Label102 = New System.Windows.Forms.Label
        Me.txtMainBookingNo = New System.Windows.Forms.TextBox
        Me.lblMove = New System.Windows.Forms.Label
        Me.BookingNoOrder = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OrderNoOrder = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CompanyOrder = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Daidien = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Tel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CMNDOrder = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OrderDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetContainer = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.GetContainerDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ExpireDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Order20GP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Order40GP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Order20RF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Order40RF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Order40HC = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Order45HC = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Order40RH = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RemarksOrder = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.User = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UpdatetimeOrder = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DTPNgayCapCont = New System.Windows.Forms.DateTimePicker
        Me.mnuBookingReport = New System.Windows.Forms.ToolStripMenuItem
        Me.Label108 = New System.Windows.Forms.Label
        Me.txtAMPMBD = New System.Windows.Forms.TextBox
        Me.txtgioBD = New System.Windows.Forms.TextBox
        Me.Label109 = New System.Windows.Forms.Label
        Me.smnuNew = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCancel = New System.Windows.Forms.ToolStripMenuItem
        Me.BookingReviceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ChangeDetailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReportdaily = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReportManagement = New System.Windows.Forms.ToolStripMenuItem
        Me.BookingSummaryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DailyOutboundBookingReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cboEmptyContainerPlace = New System.Windows.Forms.ComboBox
        Me.txtAMPM2 = New System.Windows.Forms.ComboBox
        Me.txtAMPM1 = New System.Windows.Forms.ComboBox
        Me.DelayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.grpDelayBooking = New System.Windows.Forms.GroupBox
        Me.cboNextVessel = New System.Windows.Forms.ComboBox
        Me.cmdOkDelay = New System.Windows.Forms.Button
        Me.cmdCancelDelay = New System.Windows.Forms.Button
        Me.Label110 = New System.Windows.Forms.Label
        Me.mnuReportBookingSummaryFeeder = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReportBookingSummaryMother = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDailyBookingReportFeeder = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDailyBookingReportMother = New System.Windows.Forms.ToolStripMenuItem
        Me.txtFeederSlot = New System.Windows.Forms.TextBox
        Me.Label112 = New System.Windows.Forms.Label
        Me.txtFeederCapacity = New System.Windows.Forms.TextBox
        Me.Label111 = New System.Windows.Forms.Label
        Me.txtMotherSlot = New System.Windows.Forms.TextBox
        Me.Label114 = New System.Windows.Forms.Label
        Me.txtMotherCapacity = New System.Windows.Forms.TextBox
        Me.Label113 = New System.Windows.Forms.Label
        Me.smnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBoxBookingCancelLog = New System.Windows.Forms.GroupBox
        Me.txtBookingCancelLog = New System.Windows.Forms.TextBox
        Me.cmdBookingCancelLog = New System.Windows.Forms.Button
        Me.cmdCancelBookingcancellog = New System.Windows.Forms.Button
        Me.Label115 = New System.Windows.Forms.Label
        Me.dtpBookingCancelDate = New System.Windows.Forms.DateTimePicker
        Me.txtBookingCancelCustomer = New System.Windows.Forms.TextBox
        Me.Label117 = New System.Windows.Forms.Label
        Me.Label116 = New System.Windows.Forms.Label
        Me.txtBookingOnlineNo = New System.Windows.Forms.TextBox
        Me.Label118 = New System.Windows.Forms.Label
        Me.cboMarket = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.chkBookingOnlineInfo = New System.Windows.Forms.CheckBox
        Me.grpBookingOnline = New System.Windows.Forms.GroupBox
        Me.Label119 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.dgdContianerOutboundNotify = New System.Windows.Forms.DataGridView
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtTruckCompany = New System.Windows.Forms.TextBox
        Me.Label100 = New System.Windows.Forms.Label
        Me.txtReceiptContainer = New System.Windows.Forms.TextBox
        Me.cboshippingline = New System.Windows.Forms.ComboBox
        Me.Label143 = New System.Windows.Forms.Label
        Me.txtfileno = New System.Windows.Forms.TextBox
        Me.Label144 = New System.Windows.Forms.Label
        Me.txtPreVoyNo = New System.Windows.Forms.ComboBox
        Me.DateTimePicker8 = New System.Windows.Forms.DateTimePicker
        Me.Label145 = New System.Windows.Forms.Label
        Me.Label148 = New System.Windows.Forms.Label
        Me.Label147 = New System.Windows.Forms.Label
        Me.Label146 = New System.Windows.Forms.Label
        Me.txts4 = New System.Windows.Forms.TextBox
        Me.txts3 = New System.Windows.Forms.TextBox
        Me.txts2 = New System.Windows.Forms.TextBox
        Me.txts1 = New System.Windows.Forms.TextBox
        Me.txtc4 = New System.Windows.Forms.TextBox
        Me.txtc3 = New System.Windows.Forms.TextBox
        Me.txtc2 = New System.Windows.Forms.TextBox
        Me.txtc1 = New System.Windows.Forms.TextBox
        Me.txtgio1 = New System.Windows.Forms.ComboBox
        Me.txtgio2 = New System.Windows.Forms.ComboBox
        Me.dtpETA = New System.Windows.Forms.DateTimePicker
        Me.Label149 = New System.Windows.Forms.Label
        Me.TXTQUANTITY = New System.Windows.Forms.TextBox
        Me.Label150 = New System.Windows.Forms.Label
        Me.TXTVOLUMN = New System.Windows.Forms.TextBox
        Me.TXTGW = New System.Windows.Forms.TextBox
        Me.Label152 = New System.Windows.Forms.Label
        Me.Label151 = New System.Windows.Forms.Label
        Me.sentEmail = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SentEmailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog
        Me.txttype2 = New System.Windows.Forms.ComboBox
        Me.txtquantity2 = New System.Windows.Forms.TextBox
        Me.txttype1 = New System.Windows.Forms.ComboBox
        Me.txtquantity1 = New System.Windows.Forms.TextBox
        Me.txtType = New System.Windows.Forms.ComboBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.txtbr = New System.Windows.Forms.TextBox
        Me.Label139 = New System.Windows.Forms.Label
        Me.txtsr = New System.Windows.Forms.TextBox
        Me.Label140 = New System.Windows.Forms.Label
        Me.txtConsignee = New System.Windows.Forms.TextBox
        Me.Label138 = New System.Windows.Forms.Label
        Me.txtshipper = New System.Windows.Forms.TextBox
        Me.Label137 = New System.Windows.Forms.Label
        Me.txtnotify = New System.Windows.Forms.TextBox
        Me.Label141 = New System.Windows.Forms.Label
        Me.Label142 = New System.Windows.Forms.Label
        Me.txttypec = New System.Windows.Forms.TextBox
        Me.txtetdTS = New System.Windows.Forms.TextBox
        Me.Label157 = New System.Windows.Forms.Label
        Me.txtvoy = New System.Windows.Forms.TextBox
        Me.Label155 = New System.Windows.Forms.Label
        Me.txtconnvsl = New System.Windows.Forms.TextBox
        Me.Label156 = New System.Windows.Forms.Label
        Me.txthbl = New System.Windows.Forms.TextBox
        Me.Label153 = New System.Windows.Forms.Label
        Me.txtmbl = New System.Windows.Forms.TextBox
        Me.Label154 = New System.Windows.Forms.Label
        Me.txtBKcarrier = New System.Windows.Forms.TextBox
        Me.Label158 = New System.Windows.Forms.Label
        Me.Label159 = New System.Windows.Forms.Label
        Me.cbofcllcl = New System.Windows.Forms.ComboBox
        Me.Label170 = New System.Windows.Forms.Label
        Me.txtDateRevised = New System.Windows.Forms.TextBox
        Me.Label173 = New System.Windows.Forms.Label
        Me.txtlcl_quantity1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtshippingmarks = New System.Windows.Forms.TextBox
        Me.Label128 = New System.Windows.Forms.Label
        Me.txtdescriptionofGood = New System.Windows.Forms.TextBox
        Me.Continued = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContainerOutBoundNotifyId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Customer_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VesselID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Market_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Sale_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.order = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BookingNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.fcllcl = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bkcarrier = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Type_ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FileNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ServiceContract = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Company = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Address = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Telephone = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Fax = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Email = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Shippingline = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Carrier = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.voyno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ETD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ETA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PortOfLoading = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PortOfUnLoading = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Destination = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.quantity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.type = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Quantity1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Type1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Quantity2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Type2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GW = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Volumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Cold = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.shipper = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Consignee = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.notify = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BR = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MBL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HBL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Connvsl = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Voy = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ETDTS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Ventilation = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Representative = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Commondity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WeekOfYear1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ServiceFeeder = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Market = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TruckCompany = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ReceiptContainer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Capacity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Slot = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Tranship = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VIA2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VIA3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VIA4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GP20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.W20GP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GP40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.W40GP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HC40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.W40HC = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HC45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.W45HC = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RF20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.W20RF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RF40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.W40RF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RH40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.W40RH = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OT20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.W20OT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OT40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.W40OT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.cmdFind = New System.Windows.Forms.Button
        Me.txtContainerOutboundNotify = New System.Windows.Forms.TextBox
        Me.cboFind = New System.Windows.Forms.ComboBox
        Me.tbcGhiChu = New System.Windows.Forms.TabPage
        Me.lblRemarks = New System.Windows.Forms.Label
        Me.txtRemarks = New System.Windows.Forms.TextBox
        Me.lblCumtomsLiquidate = New System.Windows.Forms.Label
        Me.txtCustomsLiquidate = New System.Windows.Forms.TextBox
        Me.dtpBookingDate = New System.Windows.Forms.DateTimePicker
        Me.lblBookingDate = New System.Windows.Forms.Label
        Me.lblBookingPerson = New System.Windows.Forms.Label
        Me.tbcContainer = New System.Windows.Forms.TabPage
        Me.lblPackingWay = New System.Windows.Forms.Label
        Me.txtPackingWay = New System.Windows.Forms.TextBox
        Me.txtVentilation = New System.Windows.Forms.TextBox
        Me.lblVentilation = New System.Windows.Forms.Label
        Me.SpencialEquipment = New System.Windows.Forms.Label
        Me.txtSpencialEquipment = New System.Windows.Forms.TextBox
        Me.lblCold = New System.Windows.Forms.Label
        Me.txtCold = New System.Windows.Forms.TextBox
        Me.tbcCongTy = New System.Windows.Forms.TabPage
        Me.txtBookingNo = New System.Windows.Forms.TextBox
        Me.lblBookingNo = New System.Windows.Forms.Label
        Me.lblcompany = New System.Windows.Forms.Label
        Me.lblEmptyContainerPlace = New System.Windows.Forms.Label
        Me.fraUpdate = New System.Windows.Forms.TabControl
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtServiceContract = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboCompany = New System.Windows.Forms.ComboBox
        Me.smnuPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuSupply = New System.Windows.Forms.ToolStripMenuItem
        Me.txtServiceFeeder = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.mnuDataSupplyMTCntainer = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSupplyContainerOrder = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSupplyContainerOderData = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuExportExcel = New System.Windows.Forms.ToolStripMenuItem
        Me.cxtCompany = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.smnuComPany = New System.Windows.Forms.ToolStripMenuItem
        Me.cxtTranship = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.smnuTranship = New System.Windows.Forms.ToolStripMenuItem
        Me.cxtPortUploading = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cxtsmnuPortUploading = New System.Windows.Forms.ToolStripMenuItem
        Me.cxtDestination = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cxtsmnuDestination = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSplitSupplyContainerOrder = New System.Windows.Forms.ToolStripMenuItem
        Me.fraReportSplitBooking = New System.Windows.Forms.GroupBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.cmdOkSplitBooking = New System.Windows.Forms.Button
        Me.cmdCancelSplitBooking = New System.Windows.Forms.Button
        Me.txtSubBookingNo = New System.Windows.Forms.TextBox
        Me.mnuBookingCancel = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRestore = New System.Windows.Forms.ToolStripMenuItem
        Me.fraCopyPaste = New System.Windows.Forms.GroupBox
        Me.cmdOkCopyPaste = New System.Windows.Forms.Button
        Me.txtNewBookingNo = New System.Windows.Forms.TextBox
        Me.txtOldBookingNo = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.cmdCancelCopyPaste = New System.Windows.Forms.Button
        Me.mnuViewBookingOnline = New System.Windows.Forms.ToolStripMenuItem
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.Label76 = New System.Windows.Forms.Label
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.CheckBox12 = New System.Windows.Forms.CheckBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.CheckBox13 = New System.Windows.Forms.CheckBox
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.CheckBox14 = New System.Windows.Forms.CheckBox
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.CheckBox15 = New System.Windows.Forms.CheckBox
        Me.Label83 = New System.Windows.Forms.Label
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.CheckBox16 = New System.Windows.Forms.CheckBox
        Me.Label84 = New System.Windows.Forms.Label
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.CheckBox17 = New System.Windows.Forms.CheckBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.TextBox23 = New System.Windows.Forms.TextBox
        Me.ComboBox6 = New System.Windows.Forms.ComboBox
        Me.Label88 = New System.Windows.Forms.Label
        Me.TextBox24 = New System.Windows.Forms.TextBox
        Me.Label89 = New System.Windows.Forms.Label
        Me.ComboBox7 = New System.Windows.Forms.ComboBox
        Me.ComboBox8 = New System.Windows.Forms.ComboBox
        Me.ComboBox9 = New System.Windows.Forms.ComboBox
        Me.Label90 = New System.Windows.Forms.Label
        Me.TextBox25 = New System.Windows.Forms.TextBox
        Me.TextBox26 = New System.Windows.Forms.TextBox
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.TextBox27 = New System.Windows.Forms.TextBox
        Me.DateTimePicker5 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker6 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker7 = New System.Windows.Forms.DateTimePicker
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.cboRepresentative = New System.Windows.Forms.ComboBox
        Me.lblRepresentative = New System.Windows.Forms.Label
        Me.cboCommondity = New System.Windows.Forms.ComboBox
        Me.Label101 = New System.Windows.Forms.Label
        Me.cmdOkData = New System.Windows.Forms.Button
        Me.txtRemarksSplit = New System.Windows.Forms.TextBox
        Me.txtCMNDSplit = New System.Windows.Forms.TextBox
        Me.Label105 = New System.Windows.Forms.Label
        Me.txtNguoiDaiDienNhanConatiner = New System.Windows.Forms.TextBox
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txt40RH = New System.Windows.Forms.TextBox
        Me.txt45HC = New System.Windows.Forms.TextBox
        Me.txt40HC = New System.Windows.Forms.TextBox
        Me.txt40RF = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.txt20RF = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.TXT40GP = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.txt20GP = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtQuanTity40RH = New System.Windows.Forms.TextBox
        Me.txtQuanTity45HC = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtQuanTity40HC = New System.Windows.Forms.TextBox
        Me.txtQuanTity40RF = New System.Windows.Forms.TextBox
        Me.txtQuanTity20RF = New System.Windows.Forms.TextBox
        Me.txtQuanTity40GP = New System.Windows.Forms.TextBox
        Me.txtQuanTity20gp = New System.Windows.Forms.TextBox
        Me.dgdSplitContainer = New System.Windows.Forms.DataGridView
        Me.chkSave = New System.Windows.Forms.CheckBox
        Me.mnuBooKingSupplyOrder = New System.Windows.Forms.ToolStripMenuItem
        Me.txttellenh = New System.Windows.Forms.TextBox
        Me.Label106 = New System.Windows.Forms.Label
        Me.chkThird = New System.Windows.Forms.CheckBox
        Me.chkFirst = New System.Windows.Forms.CheckBox
        Me.chkFOBCargo = New System.Windows.Forms.CheckBox
        Me.chkSlotExchange = New System.Windows.Forms.CheckBox
        Me.chkSOC = New System.Windows.Forms.CheckBox
        Me.chkEmptyMoving = New System.Windows.Forms.CheckBox
        Me.chkTranSiteCargo = New System.Windows.Forms.CheckBox
        Me.chkLoCalcargo = New System.Windows.Forms.CheckBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtContactUs = New System.Windows.Forms.TextBox
        Me.cbosale = New System.Windows.Forms.ComboBox
        Me.txtSaleName = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtPaymentTerm = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtMWL = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtMWMP = New System.Windows.Forms.TextBox
        Me.cboSupplyOrderPlace = New System.Windows.Forms.ComboBox
        Me.Label99 = New System.Windows.Forms.Label
        Me.cbotranship = New System.Windows.Forms.ComboBox
        Me.lblTranship = New System.Windows.Forms.Label
        Me.cboOceanVessel = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtOceanVoyNo = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cboVessel = New System.Windows.Forms.ComboBox
        Me.cboDestination = New System.Windows.Forms.ComboBox
        Me.cboPortOfUnLoading = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblPortOfUnLoading = New System.Windows.Forms.Label
        Me.dtpLeavingDate = New System.Windows.Forms.DateTimePicker
        Me.lblLeavingDate = New System.Windows.Forms.Label
        Me.lblDestination = New System.Windows.Forms.Label
        Me.lblVessel = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.DTPOceanVessel = New System.Windows.Forms.DateTimePicker
        Me.Label34 = New System.Windows.Forms.Label
        Me.cboPortOfLoading = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.chkSecond = New System.Windows.Forms.CheckBox
        Me.DTPThirdSend = New System.Windows.Forms.DateTimePicker
        Me.DTPSecondSend = New System.Windows.Forms.DateTimePicker
        Me.FR20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.W20FR = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FR40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.W40FR = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CBM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WCBM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SpecialEquipment = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LocalCargo = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.EmptyMoving = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.SOC = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.TransiteCargo = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.FOBCargo = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.SlotExchange = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ShippingMarks = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.descriptionOfGood = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MaxWMainPort = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MaxWLocal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EmptyContainerPlace = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NgayCapCont = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PackingWay = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CustomsLiquiDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FullReturnContainerPlace = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Gio1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AMPM1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DateClosing1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Gio2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AMPM2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DateClosing2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GioBD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AMPMBD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FirstSendDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SecondSendDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ThirdSendDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.limitedBooking = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContactUs = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ReMarks = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SpecialRemarks = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SupplyOrderPlace = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PaymentTerm = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SaleCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SaleName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BookingDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BookingPerson = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BC = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Delay = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.lockOrder = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Approve = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.cont1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Seal1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Cont2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.seal2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Cont3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Seal3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Cont4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Seal4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Editable = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.UserId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UpdateTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BookingALVARAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.txtplaceofreceipt = New System.Windows.Forms.TextBox
        Me.txtdelivery = New System.Windows.Forms.TextBox
        Me.txtOTC = New System.Windows.Forms.TextBox
        Me.Label130 = New System.Windows.Forms.Label
        Me.txtDFC = New System.Windows.Forms.TextBox
        Me.Label131 = New System.Windows.Forms.Label
        Me.txtDFP = New System.Windows.Forms.TextBox
        Me.Label132 = New System.Windows.Forms.Label
        Me.txtBookingOnlineEmail = New System.Windows.Forms.TextBox
        Me.cboservice = New System.Windows.Forms.ComboBox
        Me.Label120 = New System.Windows.Forms.Label
        Me.txtSpecialRemarks = New System.Windows.Forms.TextBox
        Me.Label121 = New System.Windows.Forms.Label
        Me.smnuRefesh = New System.Windows.Forms.ToolStripMenuItem
        Me.txtVIA2 = New System.Windows.Forms.TextBox
        Me.Label122 = New System.Windows.Forms.Label
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.grpCopyBooking = New System.Windows.Forms.GroupBox
        Me.txtBookingNoNew = New System.Windows.Forms.TextBox
        Me.txtBookingNoOld = New System.Windows.Forms.TextBox
        Me.Label124 = New System.Windows.Forms.Label
        Me.Label123 = New System.Windows.Forms.Label
        Me.cmdOkCopyBooking = New System.Windows.Forms.Button
        Me.cmdcancelcopybooking = New System.Windows.Forms.Button
        Me.chkDalayLenh = New System.Windows.Forms.CheckBox
        Me.cmdGetBookingNo = New System.Windows.Forms.Button
        Me.cmdGetBLNoCopy = New System.Windows.Forms.Button
        Me.txtvia4 = New System.Windows.Forms.TextBox
        Me.Label126 = New System.Windows.Forms.Label
        Me.txtVia3 = New System.Windows.Forms.TextBox
        Me.Label125 = New System.Windows.Forms.Label
        Me.RealMTContToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRealContainerVessel = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.grpRestoreBooking = New System.Windows.Forms.GroupBox
        Me.txtBookingRestoreNewo = New System.Windows.Forms.TextBox
        Me.txtBookingRestoreOldNumber = New System.Windows.Forms.TextBox
        Me.Label129 = New System.Windows.Forms.Label
        Me.Label127 = New System.Windows.Forms.Label
        Me.cmdOkRestore = New System.Windows.Forms.Button
        Me.cmdCancelRestore = New System.Windows.Forms.Button
        Me.ctxGetBookingNo = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.GetBLNoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BookingDailyListOfContainersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BookingMarketDailyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BookingSummaryWeekToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.smnureportgraphbooking = New System.Windows.Forms.ToolStripMenuItem
        Me.ChartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnubookingwaiting = New System.Windows.Forms.ToolStripMenuItem
        Me.CancelContainerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBookingSummaryWeekChina = New System.Windows.Forms.ToolStripMenuItem
        Me.chkCheckOrder = New System.Windows.Forms.CheckBox
        Me.mnuReportbookingUS = New System.Windows.Forms.ToolStripMenuItem
        Me.BookingSummaryMonthToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuBookingEDIFormat = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip.SuspendLayout()
        Me.tbcGhiChu.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.cxtTranship.SuspendLayout()
        Me.cxtDestination.SuspendLayout()
        Me.cxtPortUploading.SuspendLayout()
        Me.tbcContainer.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.tbcCongTy.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.grpBookingOnline.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.cxtCompany.SuspendLayout()
        Me.grpDelayBooking.SuspendLayout()
        Me.fraCopyPaste.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.fraUpdate.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.fraReportSplitBooking.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBoxBookingCancelLog.SuspendLayout()
        Me.grpRestoreBooking.SuspendLayout()
        Me.ctxGetBookingNo.SuspendLayout()
        Me.grpCopyBooking.SuspendLayout()
        Me.sentEmail.SuspendLayout()
        CType(Me.dgdSplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgdContianerOutboundNotify, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.Add(Me.smnuNew)
        Me.MenuStrip.Items.Add(Me.smnuOpen)
        Me.MenuStrip.Items.Add(Me.EditToolStripMenuItem)
        Me.MenuStrip.Items.Add(Me.smnuSearch)
        Me.MenuStrip.Items.Add(Me.smnuRefesh)
        Me.MenuStrip.Items.Add(Me.CopyToolStripMenuItem)
        Me.MenuStrip.Items.Add(Me.mnuRestore)
        Me.MenuStrip.Items.Add(Me.DelayToolStripMenuItem)
        Me.MenuStrip.Items.Add(Me.smnuSupply)
        Me.MenuStrip.Items.Add(Me.mnuBooKingSupplyOrder)
        Me.MenuStrip.Items.Add(Me.smnuPrint)
        Me.MenuStrip.Items.Add(Me.mnuBookingReport)
        Me.MenuStrip.Items.Add(Me.smnuExportExcel)
        Me.MenuStrip.Items.Add(Me.mnuViewBookingOnline)
        Me.MenuStrip.Items.Add(Me.RealMTContToolStripMenuItem)
        Me.MenuStrip.Items.Add(Me.mnuRealContainerVessel)
        Me.MenuStrip.Items.Add(Me.smnuExit)
        Me.MenuStrip.Name = "MenuStrip"
        '
        'smnuNew
        '
        Me.smnuNew.Name = "smnuNew"
        Me.smnuNew.Text = "New"
        '
        'smnuOpen
        '
        Me.smnuOpen.Name = "smnuOpen"
        Me.smnuOpen.Text = "Open"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.Add(Me.smnuEdit)
        Me.EditToolStripMenuItem.DropDownItems.Add(Me.ChangeDetailToolStripMenuItem)
        Me.EditToolStripMenuItem.DropDownItems.Add(Me.BookingReviceToolStripMenuItem)
        Me.EditToolStripMenuItem.DropDownItems.Add(Me.smnuCancel)
        Me.EditToolStripMenuItem.DropDownItems.Add(Me.mnuBookingCancel)
        Me.EditToolStripMenuItem.DropDownItems.Add(Me.CancelContainerToolStripMenuItem)
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'smnuEdit
        '
        Me.smnuEdit.Name = "smnuEdit"
        Me.smnuEdit.Text = "Edit Booking"
        '
        'ChangeDetailToolStripMenuItem
        '
        Me.ChangeDetailToolStripMenuItem.Name = "ChangeDetailToolStripMenuItem"
        Me.ChangeDetailToolStripMenuItem.Text = "Change Detail"
        '
        'BookingReviceToolStripMenuItem
        '
        Me.BookingReviceToolStripMenuItem.Name = "BookingReviceToolStripMenuItem"
        Me.BookingReviceToolStripMenuItem.Text = "Booking Revice"
        '
        'smnuCancel
        '
        Me.smnuCancel.Name = "smnuCancel"
        Me.smnuCancel.Text = "Cancel"
        '
        'mnuBookingCancel
        '
        Me.mnuBookingCancel.Name = "mnuBookingCancel"
        Me.mnuBookingCancel.Text = "Booking Cancel"
        '
        'CancelContainerToolStripMenuItem
        '
        Me.CancelContainerToolStripMenuItem.Name = "CancelContainerToolStripMenuItem"
        Me.CancelContainerToolStripMenuItem.Text = "Cancel Container"
        '
        'smnuSearch
        '
        Me.smnuSearch.Name = "smnuSearch"
        Me.smnuSearch.Text = "Search"
        '
        'mnuRestore
        '
        Me.mnuRestore.DropDownItems.Add(Me.ToolStripMenuItem1)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "Restore Booking"
        '
        'smnuSupply
        '
        Me.smnuSupply.DropDownItems.Add(Me.mnuSupplyContainerOrder)
        Me.smnuSupply.DropDownItems.Add(Me.mnuSupplyContainerOderData)
        Me.smnuSupply.DropDownItems.Add(Me.mnuSplitSupplyContainerOrder)
        Me.smnuSupply.DropDownItems.Add(Me.mnuDataSupplyMTCntainer)
        Me.smnuSupply.Name = "smnuSupply"
        Me.smnuSupply.Text = "Supply"
        '
        'mnuSupplyContainerOrder
        '
        Me.mnuSupplyContainerOrder.Name = "mnuSupplyContainerOrder"
        Me.mnuSupplyContainerOrder.Text = "Supply Container Order"
        '
        'mnuSupplyContainerOderData
        '
        Me.mnuSupplyContainerOderData.Name = "mnuSupplyContainerOderData"
        Me.mnuSupplyContainerOderData.Text = "Supply Container Oder Data"
        '
        'mnuSplitSupplyContainerOrder
        '
        Me.mnuSplitSupplyContainerOrder.Name = "mnuSplitSupplyContainerOrder"
        Me.mnuSplitSupplyContainerOrder.Text = "Split Supply Container Order"
        '
        'mnuDataSupplyMTCntainer
        '
        Me.mnuDataSupplyMTCntainer.Name = "mnuDataSupplyMTCntainer"
        Me.mnuDataSupplyMTCntainer.Text = "Data Supply MT Cntainer"
        '
        'smnuPrint
        '
        Me.smnuPrint.Name = "smnuPrint"
        Me.smnuPrint.Text = "Print"
        '
        'mnuBookingReport
        '
        Me.mnuBookingReport.DropDownItems.Add(Me.mnuReportdaily)
        Me.mnuBookingReport.DropDownItems.Add(Me.mnuReportManagement)
        Me.mnuBookingReport.DropDownItems.Add(Me.BookingSummaryToolStripMenuItem)
        Me.mnuBookingReport.DropDownItems.Add(Me.DailyOutboundBookingReportToolStripMenuItem)
        Me.mnuBookingReport.DropDownItems.Add(Me.mnuReportBookingSummaryFeeder)
        Me.mnuBookingReport.DropDownItems.Add(Me.mnuReportBookingSummaryMother)
        Me.mnuBookingReport.DropDownItems.Add(Me.mnuDailyBookingReportFeeder)
        Me.mnuBookingReport.DropDownItems.Add(Me.mnuDailyBookingReportMother)
        Me.mnuBookingReport.DropDownItems.Add(Me.BookingDailyListOfContainersToolStripMenuItem)
        Me.mnuBookingReport.DropDownItems.Add(Me.BookingMarketDailyToolStripMenuItem)
        Me.mnuBookingReport.DropDownItems.Add(Me.BookingSummaryWeekToolStripMenuItem)
        Me.mnuBookingReport.DropDownItems.Add(Me.mnuBookingSummaryWeekChina)
        Me.mnuBookingReport.DropDownItems.Add(Me.BookingSummaryMonthToolStripMenuItem)
        Me.mnuBookingReport.DropDownItems.Add(Me.mnuReportbookingUS)
        Me.mnuBookingReport.DropDownItems.Add(Me.mnubookingwaiting)
        Me.mnuBookingReport.DropDownItems.Add(Me.smnuBookingEDIFormat)
        Me.mnuBookingReport.DropDownItems.Add(Me.BookingALVARAToolStripMenuItem)
        Me.mnuBookingReport.DropDownItems.Add(Me.smnureportgraphbooking)
        Me.mnuBookingReport.DropDownItems.Add(Me.ChartToolStripMenuItem)
        Me.mnuBookingReport.Name = "mnuBookingReport"
        Me.mnuBookingReport.Text = "Report"
        '
        'mnuReportdaily
        '
        Me.mnuReportdaily.Name = "mnuReportdaily"
        Me.mnuReportdaily.Text = "Report Daily"
        '
        'mnuReportManagement
        '
        Me.mnuReportManagement.Name = "mnuReportManagement"
        Me.mnuReportManagement.Text = "Report Management"
        '
        'BookingSummaryToolStripMenuItem
        '
        Me.BookingSummaryToolStripMenuItem.Name = "BookingSummaryToolStripMenuItem"
        Me.BookingSummaryToolStripMenuItem.Text = "Booking Summary"
        '
        'DailyOutboundBookingReportToolStripMenuItem
        '
        Me.DailyOutboundBookingReportToolStripMenuItem.Name = "DailyOutboundBookingReportToolStripMenuItem"
        Me.DailyOutboundBookingReportToolStripMenuItem.Text = "Daily Outbound Booking Report"
        '
        'mnuReportBookingSummaryFeeder
        '
        Me.mnuReportBookingSummaryFeeder.Name = "mnuReportBookingSummaryFeeder"
        Me.mnuReportBookingSummaryFeeder.Text = "Report Booking Summary Feeder"
        '
        'mnuReportBookingSummaryMother
        '
        Me.mnuReportBookingSummaryMother.Name = "mnuReportBookingSummaryMother"
        Me.mnuReportBookingSummaryMother.Text = "Report Booking Summary Mother"
        '
        'mnuDailyBookingReportFeeder
        '
        Me.mnuDailyBookingReportFeeder.Name = "mnuDailyBookingReportFeeder"
        Me.mnuDailyBookingReportFeeder.Text = "Daily Booking Report Feeder"
        '
        'mnuDailyBookingReportMother
        '
        Me.mnuDailyBookingReportMother.Name = "mnuDailyBookingReportMother"
        Me.mnuDailyBookingReportMother.Text = "Daily Booking Report Mother"
        '
        'BookingDailyListOfContainersToolStripMenuItem
        '
        Me.BookingDailyListOfContainersToolStripMenuItem.Name = "BookingDailyListOfContainersToolStripMenuItem"
        Me.BookingDailyListOfContainersToolStripMenuItem.Text = "Booking Daily List Of Containers"
        '
        'BookingMarketDailyToolStripMenuItem
        '
        Me.BookingMarketDailyToolStripMenuItem.Name = "BookingMarketDailyToolStripMenuItem"
        Me.BookingMarketDailyToolStripMenuItem.Text = "Booking Market Daily"
        '
        'BookingSummaryWeekToolStripMenuItem
        '
        Me.BookingSummaryWeekToolStripMenuItem.Name = "BookingSummaryWeekToolStripMenuItem"
        Me.BookingSummaryWeekToolStripMenuItem.Text = "Booking Summary Week"
        '
        'mnuBookingSummaryWeekChina
        '
        Me.mnuBookingSummaryWeekChina.Name = "mnuBookingSummaryWeekChina"
        Me.mnuBookingSummaryWeekChina.Text = "Booking Summary Week China"
        '
        'BookingSummaryMonthToolStripMenuItem
        '
        Me.BookingSummaryMonthToolStripMenuItem.Name = "BookingSummaryMonthToolStripMenuItem"
        Me.BookingSummaryMonthToolStripMenuItem.Text = "Booking Summary Month"
        '
        'mnuReportbookingUS
        '
        Me.mnuReportbookingUS.Name = "mnuReportbookingUS"
        '
        'smnureportgraphbooking
        '
        Me.smnureportgraphbooking.Name = "smnureportgraphbooking"
        Me.smnureportgraphbooking.Text = "Report Graph Booking"
        '
        'ChartToolStripMenuItem
        '
        Me.ChartToolStripMenuItem.Name = "ChartToolStripMenuItem"
        Me.ChartToolStripMenuItem.Text = "Chart"
        '
        'smnuExit
        '
        Me.smnuExit.Name = "smnuExit"
        Me.smnuExit.Text = "Exit"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'fraReportSplitBooking
        '
        Me.fraReportSplitBooking.Controls.Add(Me.lblMove)
        Me.fraReportSplitBooking.Controls.Add(Me.GroupBox8)
        Me.fraReportSplitBooking.Controls.Add(Me.GroupBox7)
        Me.fraReportSplitBooking.Controls.Add(Me.cmdOkData)
        Me.fraReportSplitBooking.Controls.Add(Me.cmdOkSplitBooking)
        Me.fraReportSplitBooking.Controls.Add(Me.cmdCancelSplitBooking)
        Me.fraReportSplitBooking.Controls.Add(Me.dgdSplitContainer)
        Me.fraReportSplitBooking.Location = New System.Drawing.Point(120, 90)
        Me.fraReportSplitBooking.Name = "fraReportSplitBooking"
        Me.fraReportSplitBooking.Size = New System.Drawing.Size(980, 445)
        Me.fraReportSplitBooking.Text = "Split Booking"
        Me.fraReportSplitBooking.Visible = False
        '
        'lblMove
        '
        Me.lblMove.Location = New System.Drawing.Point(10, 16)
        Me.lblMove.Name = "lblMove"
        Me.lblMove.Size = New System.Drawing.Size(300, 13)
        Me.lblMove.Text = "Split Supply Container Order"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label102)
        Me.GroupBox8.Controls.Add(Me.txtMainBookingNo)
        Me.GroupBox8.Controls.Add(Me.Label16)
        Me.GroupBox8.Controls.Add(Me.txtBookingCompany)
        Me.GroupBox8.Controls.Add(Me.Label18)
        Me.GroupBox8.Controls.Add(Me.txtBookingReceiptContainer)
        Me.GroupBox8.Location = New System.Drawing.Point(10, 35)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(335, 105)
        Me.GroupBox8.Text = "Booking"
        '
        'Label102
        '
        Me.Label102.Location = New System.Drawing.Point(10, 23)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(150, 13)
        Me.Label102.Text = "Main Booking No :"
        '
        'txtMainBookingNo
        '
        Me.txtMainBookingNo.Location = New System.Drawing.Point(165, 20)
        Me.txtMainBookingNo.Name = "txtMainBookingNo"
        Me.txtMainBookingNo.Size = New System.Drawing.Size(160, 20)
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(10, 49)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(150, 13)
        Me.Label16.Text = "Booking Company :"
        '
        'txtBookingCompany
        '
        Me.txtBookingCompany.Location = New System.Drawing.Point(165, 46)
        Me.txtBookingCompany.Name = "txtBookingCompany"
        Me.txtBookingCompany.Size = New System.Drawing.Size(160, 20)
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(10, 75)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(150, 13)
        Me.Label18.Text = "Booking Receipt Container :"
        '
        'txtBookingReceiptContainer
        '
        Me.txtBookingReceiptContainer.Location = New System.Drawing.Point(165, 72)
        Me.txtBookingReceiptContainer.Name = "txtBookingReceiptContainer"
        Me.txtBookingReceiptContainer.Size = New System.Drawing.Size(160, 20)
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label24)
        Me.GroupBox7.Controls.Add(Me.txtSubBookingNo)
        Me.GroupBox7.Controls.Add(Me.Label19)
        Me.GroupBox7.Controls.Add(Me.txtCompanyOrder)
        Me.GroupBox7.Controls.Add(Me.Label105)
        Me.GroupBox7.Controls.Add(Me.txtNguoiDaiDienNhanConatiner)
        Me.GroupBox7.Controls.Add(Me.Label103)
        Me.GroupBox7.Controls.Add(Me.txtCMNDSplit)
        Me.GroupBox7.Controls.Add(Me.Label106)
        Me.GroupBox7.Controls.Add(Me.txttellenh)
        Me.GroupBox7.Controls.Add(Me.Label104)
        Me.GroupBox7.Controls.Add(Me.txtRemarksSplit)
        Me.GroupBox7.Controls.Add(Me.Label41)
        Me.GroupBox7.Controls.Add(Me.dtpOrderDate)
        Me.GroupBox7.Controls.Add(Me.Label39)
        Me.GroupBox7.Controls.Add(Me.dtpExpireate)
        Me.GroupBox7.Controls.Add(Me.chkGetContainer)
        Me.GroupBox7.Controls.Add(Me.Label43)
        Me.GroupBox7.Controls.Add(Me.dtpGetContainerDate)
        Me.GroupBox7.Controls.Add(Me.cmdGetCont)
        Me.GroupBox7.Controls.Add(Me.chkSave)
        Me.GroupBox7.Location = New System.Drawing.Point(355, 35)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(615, 235)
        Me.GroupBox7.Text = "Supply Order"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(10, 23)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(150, 13)
        Me.Label24.Text = "Sub Booking No :"
        '
        'txtSubBookingNo
        '
        Me.txtSubBookingNo.Location = New System.Drawing.Point(165, 20)
        Me.txtSubBookingNo.Name = "txtSubBookingNo"
        Me.txtSubBookingNo.Size = New System.Drawing.Size(160, 20)
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(10, 49)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(150, 13)
        Me.Label19.Text = "Company Order :"
        '
        'txtCompanyOrder
        '
        Me.txtCompanyOrder.Location = New System.Drawing.Point(165, 46)
        Me.txtCompanyOrder.Name = "txtCompanyOrder"
        Me.txtCompanyOrder.Size = New System.Drawing.Size(160, 20)
        '
        'Label105
        '
        Me.Label105.Location = New System.Drawing.Point(10, 75)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(150, 13)
        Me.Label105.Text = "Nguoi Dai Dien Nhan Conatiner :"
        '
        'txtNguoiDaiDienNhanConatiner
        '
        Me.txtNguoiDaiDienNhanConatiner.Location = New System.Drawing.Point(165, 72)
        Me.txtNguoiDaiDienNhanConatiner.Name = "txtNguoiDaiDienNhanConatiner"
        Me.txtNguoiDaiDienNhanConatiner.Size = New System.Drawing.Size(160, 20)
        '
        'Label103
        '
        Me.Label103.Location = New System.Drawing.Point(10, 101)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(150, 13)
        Me.Label103.Text = "CMND Split :"
        '
        'txtCMNDSplit
        '
        Me.txtCMNDSplit.Location = New System.Drawing.Point(165, 98)
        Me.txtCMNDSplit.Name = "txtCMNDSplit"
        Me.txtCMNDSplit.Size = New System.Drawing.Size(160, 20)
        '
        'Label106
        '
        Me.Label106.Location = New System.Drawing.Point(10, 127)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(150, 13)
        Me.Label106.Text = "Tel :"
        '
        'txttellenh
        '
        Me.txttellenh.Location = New System.Drawing.Point(165, 124)
        Me.txttellenh.Name = "txttellenh"
        Me.txttellenh.Size = New System.Drawing.Size(160, 20)
        '
        'Label104
        '
        Me.Label104.Location = New System.Drawing.Point(10, 153)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(150, 13)
        Me.Label104.Text = "Remarks Split :"
        '
        'txtRemarksSplit
        '
        Me.txtRemarksSplit.Location = New System.Drawing.Point(165, 150)
        Me.txtRemarksSplit.Name = "txtRemarksSplit"
        Me.txtRemarksSplit.Size = New System.Drawing.Size(160, 20)
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(10, 179)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(150, 13)
        Me.Label41.Text = "Order Date :"
        '
        'dtpOrderDate
        '
        Me.dtpOrderDate.Location = New System.Drawing.Point(165, 176)
        Me.dtpOrderDate.Name = "dtpOrderDate"
        Me.dtpOrderDate.Size = New System.Drawing.Size(110, 20)
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(10, 205)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(150, 13)
        Me.Label39.Text = "Expire Date :"
        '
        'dtpExpireate
        '
        Me.dtpExpireate.Location = New System.Drawing.Point(165, 202)
        Me.dtpExpireate.Name = "dtpExpireate"
        Me.dtpExpireate.Size = New System.Drawing.Size(110, 20)
        '
        'chkGetContainer
        '
        Me.chkGetContainer.Location = New System.Drawing.Point(340, 20)
        Me.chkGetContainer.Name = "chkGetContainer"
        Me.chkGetContainer.Size = New System.Drawing.Size(140, 17)
        Me.chkGetContainer.Text = "Get Container"
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(340, 49)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(150, 13)
        Me.Label43.Text = "Get Container Date :"
        '
        'dtpGetContainerDate
        '
        Me.dtpGetContainerDate.Location = New System.Drawing.Point(495, 46)
        Me.dtpGetContainerDate.Name = "dtpGetContainerDate"
        Me.dtpGetContainerDate.Size = New System.Drawing.Size(110, 20)
        '
        'cmdGetCont
        '
        Me.cmdGetCont.Location = New System.Drawing.Point(340, 72)
        Me.cmdGetCont.Name = "cmdGetCont"
        Me.cmdGetCont.Size = New System.Drawing.Size(75, 23)
        Me.cmdGetCont.Text = "Get"
        '
        'chkSave
        '
        Me.chkSave.Location = New System.Drawing.Point(340, 101)
        Me.chkSave.Name = "chkSave"
        Me.chkSave.Size = New System.Drawing.Size(140, 17)
        Me.chkSave.Text = "Save"
        '
        'cmdOkData
        '
        Me.cmdOkData.Location = New System.Drawing.Point(10, 150)
        Me.cmdOkData.Name = "cmdOkData"
        Me.cmdOkData.Size = New System.Drawing.Size(75, 23)
        Me.cmdOkData.Text = "Data"
        '
        'cmdOkSplitBooking
        '
        Me.cmdOkSplitBooking.Location = New System.Drawing.Point(10, 180)
        Me.cmdOkSplitBooking.Name = "cmdOkSplitBooking"
        Me.cmdOkSplitBooking.Size = New System.Drawing.Size(75, 23)
        Me.cmdOkSplitBooking.Text = "OK"
        '
        'cmdCancelSplitBooking
        '
        Me.cmdCancelSplitBooking.Location = New System.Drawing.Point(95, 180)
        Me.cmdCancelSplitBooking.Name = "cmdCancelSplitBooking"
        Me.cmdCancelSplitBooking.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancelSplitBooking.Text = "Cancel"
        '
        'dgdSplitContainer
        '
        Me.dgdSplitContainer.Columns.Add(Me.BookingNoOrder)
        Me.dgdSplitContainer.Columns.Add(Me.OrderNoOrder)
        Me.dgdSplitContainer.Columns.Add(Me.CompanyOrder)
        Me.dgdSplitContainer.Columns.Add(Me.Daidien)
        Me.dgdSplitContainer.Columns.Add(Me.Tel)
        Me.dgdSplitContainer.Columns.Add(Me.CMNDOrder)
        Me.dgdSplitContainer.Columns.Add(Me.OrderDate)
        Me.dgdSplitContainer.Columns.Add(Me.GetContainer)
        Me.dgdSplitContainer.Columns.Add(Me.GetContainerDate)
        Me.dgdSplitContainer.Columns.Add(Me.ExpireDate)
        Me.dgdSplitContainer.Columns.Add(Me.Order20GP)
        Me.dgdSplitContainer.Columns.Add(Me.Order40GP)
        Me.dgdSplitContainer.Columns.Add(Me.Order20RF)
        Me.dgdSplitContainer.Columns.Add(Me.Order40RF)
        Me.dgdSplitContainer.Columns.Add(Me.Order40HC)
        Me.dgdSplitContainer.Columns.Add(Me.Order45HC)
        Me.dgdSplitContainer.Columns.Add(Me.Order40RH)
        Me.dgdSplitContainer.Columns.Add(Me.RemarksOrder)
        Me.dgdSplitContainer.Columns.Add(Me.User)
        Me.dgdSplitContainer.Columns.Add(Me.UpdatetimeOrder)
        Me.dgdSplitContainer.Location = New System.Drawing.Point(10, 285)
        Me.dgdSplitContainer.Name = "dgdSplitContainer"
        Me.dgdSplitContainer.AllowUserToAddRows = False
        Me.dgdSplitContainer.AllowUserToDeleteRows = False
        Me.dgdSplitContainer.Size = New System.Drawing.Size(920, 150)
        '
        'BookingNoOrder
        '
        Me.BookingNoOrder.HeaderText = "Booking No Order"
        Me.BookingNoOrder.Name = "BookingNoOrder"
        '
        'OrderNoOrder
        '
        Me.OrderNoOrder.HeaderText = "Order No Order"
        Me.OrderNoOrder.Name = "OrderNoOrder"
        '
        'CompanyOrder
        '
        Me.CompanyOrder.HeaderText = "Company Order"
        Me.CompanyOrder.Name = "CompanyOrder"
        '
        'Daidien
        '
        Me.Daidien.HeaderText = "Daidien"
        Me.Daidien.Name = "Daidien"
        '
        'Tel
        '
        Me.Tel.HeaderText = "Tel"
        Me.Tel.Name = "Tel"
        '
        'CMNDOrder
        '
        Me.CMNDOrder.HeaderText = "CMND Order"
        Me.CMNDOrder.Name = "CMNDOrder"
        '
        'OrderDate
        '
        Me.OrderDate.HeaderText = "Order Date"
        Me.OrderDate.Name = "OrderDate"
        '
        'GetContainer
        '
        Me.GetContainer.HeaderText = "Get Container"
        Me.GetContainer.Name = "GetContainer"
        '
        'GetContainerDate
        '
        Me.GetContainerDate.HeaderText = "Get Container Date"
        Me.GetContainerDate.Name = "GetContainerDate"
        '
        'ExpireDate
        '
        Me.ExpireDate.HeaderText = "Expire Date"
        Me.ExpireDate.Name = "ExpireDate"
        '
        'Order20GP
        '
        Me.Order20GP.HeaderText = "20GP"
        Me.Order20GP.Name = "Order20GP"
        '
        'Order40GP
        '
        Me.Order40GP.HeaderText = "40GP"
        Me.Order40GP.Name = "Order40GP"
        '
        'Order20RF
        '
        Me.Order20RF.HeaderText = "20RF"
        Me.Order20RF.Name = "Order20RF"
        '
        'Order40RF
        '
        Me.Order40RF.HeaderText = "40RF"
        Me.Order40RF.Name = "Order40RF"
        '
        'Order40HC
        '
        Me.Order40HC.HeaderText = "40HC"
        Me.Order40HC.Name = "Order40HC"
        '
        'Order45HC
        '
        Me.Order45HC.HeaderText = "45HC"
        Me.Order45HC.Name = "Order45HC"
        '
        'Order40RH
        '
        Me.Order40RH.HeaderText = "40RH"
        Me.Order40RH.Name = "Order40RH"
        '
        'RemarksOrder
        '
        Me.RemarksOrder.HeaderText = "Remarks Order"
        Me.RemarksOrder.Name = "RemarksOrder"
        '
        'User
        '
        Me.User.HeaderText = "User"
        Me.User.Name = "User"
        '
        'UpdatetimeOrder
        '
        Me.UpdatetimeOrder.HeaderText = "Updatetime Order"
        Me.UpdatetimeOrder.Name = "UpdatetimeOrder"
        ' TabPage1-3 repeat the booking tabs; no tab control holds them, so they stay off-screen.
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label46)
        Me.TabPage1.Controls.Add(Me.Label47)
        Me.TabPage1.Controls.Add(Me.Label48)
        Me.TabPage1.Controls.Add(Me.Label49)
        Me.TabPage1.Controls.Add(Me.Label50)
        Me.TabPage1.Controls.Add(Me.Label51)
        Me.TabPage1.Controls.Add(Me.Label52)
        Me.TabPage1.Controls.Add(Me.Label53)
        Me.TabPage1.Controls.Add(Me.Label54)
        Me.TabPage1.Controls.Add(Me.Label55)
        Me.TabPage1.Controls.Add(Me.Label56)
        Me.TabPage1.Controls.Add(Me.Label57)
        Me.TabPage1.Controls.Add(Me.Label58)
        Me.TabPage1.Controls.Add(Me.Label59)
        Me.TabPage1.Controls.Add(Me.Label60)
        Me.TabPage1.Controls.Add(Me.Label61)
        Me.TabPage1.Controls.Add(Me.Label62)
        Me.TabPage1.Controls.Add(Me.Label63)
        Me.TabPage1.Controls.Add(Me.Label64)
        Me.TabPage1.Controls.Add(Me.Label65)
        Me.TabPage1.Controls.Add(Me.TextBox1)
        Me.TabPage1.Controls.Add(Me.TextBox2)
        Me.TabPage1.Controls.Add(Me.TextBox3)
        Me.TabPage1.Controls.Add(Me.TextBox4)
        Me.TabPage1.Controls.Add(Me.TextBox5)
        Me.TabPage1.Controls.Add(Me.TextBox6)
        Me.TabPage1.Controls.Add(Me.TextBox7)
        Me.TabPage1.Controls.Add(Me.ComboBox1)
        Me.TabPage1.Controls.Add(Me.ComboBox2)
        Me.TabPage1.Controls.Add(Me.ComboBox3)
        Me.TabPage1.Controls.Add(Me.ComboBox4)
        Me.TabPage1.Controls.Add(Me.CheckBox1)
        Me.TabPage1.Controls.Add(Me.CheckBox2)
        Me.TabPage1.Controls.Add(Me.CheckBox3)
        Me.TabPage1.Controls.Add(Me.CheckBox4)
        Me.TabPage1.Controls.Add(Me.CheckBox5)
        Me.TabPage1.Controls.Add(Me.CheckBox6)
        Me.TabPage1.Controls.Add(Me.CheckBox7)
        Me.TabPage1.Controls.Add(Me.CheckBox8)
        Me.TabPage1.Controls.Add(Me.CheckBox9)
        Me.TabPage1.Controls.Add(Me.CheckBox10)
        Me.TabPage1.Controls.Add(Me.DateTimePicker1)
        Me.TabPage1.Controls.Add(Me.DateTimePicker2)
        Me.TabPage1.Controls.Add(Me.DateTimePicker3)
        Me.TabPage1.Controls.Add(Me.DateTimePicker4)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(1245, 310)
        Me.TabPage1.Text = "Booking Information"
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(10, 225)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(150, 13)
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(10, 251)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(150, 13)
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(10, 277)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(150, 13)
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(175, 225)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(150, 13)
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(175, 254)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(150, 13)
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(330, 251)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(160, 21)
        '
        'ComboBox2
        '
        Me.ComboBox2.Location = New System.Drawing.Point(175, 277)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(160, 21)
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(505, 225)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(140, 17)
        Me.CheckBox1.Text = "Check Box 1"
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(505, 251)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(140, 17)
        Me.CheckBox2.Text = "Check Box 2"
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(505, 277)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(140, 17)
        Me.CheckBox3.Text = "Check Box 3"
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(660, 225)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(140, 17)
        Me.CheckBox4.Text = "Check Box 4"
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(660, 251)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(140, 17)
        Me.CheckBox5.Text = "Check Box 5"
        '
        'CheckBox6
        '
        Me.CheckBox6.Location = New System.Drawing.Point(660, 277)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(140, 17)
        Me.CheckBox6.Text = "Check Box 6"
        '
        'CheckBox7
        '
        Me.CheckBox7.Location = New System.Drawing.Point(815, 225)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(140, 17)
        Me.CheckBox7.Text = "Check Box 7"
        '
        'CheckBox8
        '
        Me.CheckBox8.Location = New System.Drawing.Point(815, 251)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(140, 17)
        Me.CheckBox8.Text = "Check Box 8"
        '
        'CheckBox9
        '
        Me.CheckBox9.Location = New System.Drawing.Point(815, 277)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(140, 17)
        Me.CheckBox9.Text = "Check Box 9"
        '
        'CheckBox10
        '
        Me.CheckBox10.Location = New System.Drawing.Point(970, 225)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(140, 17)
        Me.CheckBox10.Text = "Check Box 10"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Location = New System.Drawing.Point(970, 251)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(110, 20)
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Location = New System.Drawing.Point(970, 277)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(110, 20)
        '
        'DateTimePicker3
        '
        Me.DateTimePicker3.Location = New System.Drawing.Point(1125, 225)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.Size = New System.Drawing.Size(110, 20)
        '
        'DateTimePicker4
        '
        Me.DateTimePicker4.Location = New System.Drawing.Point(1125, 251)
        Me.DateTimePicker4.Name = "DateTimePicker4"
        Me.DateTimePicker4.Size = New System.Drawing.Size(110, 20)
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(10, 200)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(150, 13)
        '
        'Label68
        '
        Me.Label68.Location = New System.Drawing.Point(10, 226)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(150, 13)
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(175, 200)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(150, 13)
        '
        'Label70
        '
        Me.Label70.Location = New System.Drawing.Point(175, 226)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(150, 13)
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(340, 200)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(150, 13)
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(340, 226)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(150, 13)
        '
        'Label75
        '
        Me.Label75.Location = New System.Drawing.Point(505, 200)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(150, 13)
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(505, 226)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(150, 13)
        '
        'Label78
        '
        Me.Label78.Location = New System.Drawing.Point(670, 200)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(150, 13)
        '
        'Label80
        '
        Me.Label80.Location = New System.Drawing.Point(670, 226)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(150, 13)
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(835, 200)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(150, 13)
        '
        'Label83
        '
        Me.Label83.Location = New System.Drawing.Point(835, 226)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(150, 13)
        '
        'Label84
        '
        Me.Label84.Location = New System.Drawing.Point(1000, 200)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(150, 13)
        '
        'Label85
        '
        Me.Label85.Location = New System.Drawing.Point(10, 200)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(150, 13)
        '
        'Label86
        '
        Me.Label86.Location = New System.Drawing.Point(10, 226)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(150, 13)
        '
        'Label87
        '
        Me.Label87.Location = New System.Drawing.Point(175, 200)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(150, 13)
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(175, 226)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(150, 13)
        '
        'Label90
        '
        Me.Label90.Location = New System.Drawing.Point(340, 200)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(150, 13)
        '
        'Label91
        '
        Me.Label91.Location = New System.Drawing.Point(340, 226)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(150, 13)
        '
        'Label92
        '
        Me.Label92.Location = New System.Drawing.Point(505, 200)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(150, 13)
        '
        'Label93
        '
        Me.Label93.Location = New System.Drawing.Point(505, 226)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(150, 13)
        '
        'Label94
        '
        Me.Label94.Location = New System.Drawing.Point(670, 200)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(150, 13)
        '
        'Label95
        '
        Me.Label95.Location = New System.Drawing.Point(670, 226)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(150, 13)
        '
        'Label96
        '
        Me.Label96.Location = New System.Drawing.Point(835, 200)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(150, 13)
        '
        'Label97
        '
        Me.Label97.Location = New System.Drawing.Point(835, 226)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(150, 13)
        '
        'Label98
        '
        Me.Label98.Location = New System.Drawing.Point(1000, 200)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(150, 13)
    End Sub

End Class

Partial Class frmCongnoHandling
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle95 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle96 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.grpCopy = New System.Windows.Forms.GroupBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtTpBookingNo = New System.Windows.Forms.TextBox
        Me.txtFromBookingNo = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.cmdCancelCopy = New System.Windows.Forms.Button
        Me.cmdOkCopy = New System.Windows.Forms.Button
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
        Me.grpCopy.SuspendLayout()
        Me.fraUpdate.SuspendLayout()
        Me.tab.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.dgdCongnoKhachHang, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgdCongNohangTau, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgdFreight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip.SuspendLayout()
        CType(Me.dgdContianerOutboundNotify, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpCopy
        '
        Me.grpCopy.Controls.Add(Me.Label19)
        Me.grpCopy.Controls.Add(Me.txtTpBookingNo)
        Me.grpCopy.Controls.Add(Me.txtFromBookingNo)
        Me.grpCopy.Controls.Add(Me.Label18)
        Me.grpCopy.Controls.Add(Me.cmdCancelCopy)
        Me.grpCopy.Controls.Add(Me.cmdOkCopy)
        Me.grpCopy.Location = New System.Drawing.Point(347, 40)
        Me.grpCopy.Name = "grpCopy"
        Me.grpCopy.Size = New System.Drawing.Size(360, 117)
        Me.grpCopy.TabIndex = 36
        Me.grpCopy.TabStop = False
        Me.grpCopy.Text = "Copy Charge"
        Me.grpCopy.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(14, 60)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(112, 13)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "Copy To Booking No :"
        '
        'txtTpBookingNo
        '
        Me.txtTpBookingNo.Location = New System.Drawing.Point(129, 57)
        Me.txtTpBookingNo.Name = "txtTpBookingNo"
        Me.txtTpBookingNo.Size = New System.Drawing.Size(208, 20)
        Me.txtTpBookingNo.TabIndex = 2
        '
        'txtFromBookingNo
        '
        Me.txtFromBookingNo.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtFromBookingNo.Location = New System.Drawing.Point(129, 34)
        Me.txtFromBookingNo.Name = "txtFromBookingNo"
        Me.txtFromBookingNo.ReadOnly = True
        Me.txtFromBookingNo.Size = New System.Drawing.Size(208, 20)
        Me.txtFromBookingNo.TabIndex = 2
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 34)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(122, 13)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Copy From Booking No :"
        '
        'cmdCancelCopy
        '
        Me.cmdCancelCopy.Location = New System.Drawing.Point(241, 85)
        Me.cmdCancelCopy.Name = "cmdCancelCopy"
        Me.cmdCancelCopy.Size = New System.Drawing.Size(49, 23)
        Me.cmdCancelCopy.TabIndex = 0
        Me.cmdCancelCopy.Text = "Cancel"
        Me.cmdCancelCopy.UseVisualStyleBackColor = True
        '
        'cmdOkCopy
        '
        Me.cmdOkCopy.Location = New System.Drawing.Point(296, 85)
        Me.cmdOkCopy.Name = "cmdOkCopy"
        Me.cmdOkCopy.Size = New System.Drawing.Size(49, 23)
        Me.cmdOkCopy.TabIndex = 0
        Me.cmdOkCopy.Text = "Ok"
        Me.cmdOkCopy.UseVisualStyleBackColor = True
        '
        'fraUpdate
        '
        Me.fraUpdate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraUpdate.Controls.Add(Me.tab)
        Me.fraUpdate.Controls.Add(Me.TabPage2)
        Me.fraUpdate.Location = New System.Drawing.Point(12, 138)
        Me.fraUpdate.Name = "fraUpdate"
        Me.fraUpdate.SelectedIndex = 0
        Me.fraUpdate.Size = New System.Drawing.Size(937, 428)
        Me.fraUpdate.TabIndex = 35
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
        Me.tab.Size = New System.Drawing.Size(929, 402)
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
        Me.txtremarksBooking.Size = New System.Drawing.Size(465, 125)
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
        Me.cmdCancel.Location = New System.Drawing.Point(530, 256)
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
        Me.TabPage2.Size = New System.Drawing.Size(929, 402)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Công nợ"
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
        DataGridViewCellStyle60.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle60.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle60.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle60.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle60.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle60.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle60.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdCongnoKhachHang.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle60
        Me.dgdCongnoKhachHang.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdCongnoKhachHang.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.congnohtid1, Me.containeroutboundnotifyid1, Me.bl_no1, Me.FileNoKH, Me.sotien1, Me.loaitiente1, Me.tigia1, Me.ngay1, Me.sohdKH, Me.dathanhtoanKH, Me.CollectKH, Me.nguoithanhtoan1, Me.continued1, Me.editable1, Me.approve1, Me.userid1, Me.dateupdate1})
        DataGridViewCellStyle61.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle61.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle61.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle61.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle61.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdCongnoKhachHang.DefaultCellStyle = DataGridViewCellStyle61
        Me.dgdCongnoKhachHang.Location = New System.Drawing.Point(401, 6)
        Me.dgdCongnoKhachHang.Name = "dgdCongnoKhachHang"
        DataGridViewCellStyle62.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle62.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle62.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle62.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle62.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle62.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle62.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdCongnoKhachHang.RowHeadersDefaultCellStyle = DataGridViewCellStyle62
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
        Me.continued1.Name = "continued1"
        Me.continued1.Width = 88
        '
        'editable1
        '
        Me.editable1.DataPropertyName = "Editable"
        Me.editable1.HeaderText = "Editable"
        Me.editable1.Name = "editable1"
        Me.editable1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.editable1.Visible = False
        Me.editable1.Width = 59
        '
        'approve1
        '
        Me.approve1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.approve1.DataPropertyName = "Approve"
        DataGridViewCellStyle63.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle63.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle63.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle63.NullValue = False
        Me.approve1.DefaultCellStyle = DataGridViewCellStyle63
        Me.approve1.HeaderText = "Approve"
        Me.approve1.Name = "approve1"
        Me.approve1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.approve1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.approve1.ToolTipText = "Duyệt"
        Me.approve1.Visible = False
        '
        'userid1
        '
        Me.userid1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.userid1.DataPropertyName = "UserUpdate"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        Me.userid1.DefaultCellStyle = DataGridViewCellStyle1
        Me.userid1.HeaderText = "User Update"
        Me.userid1.Name = "userid1"
        Me.userid1.ToolTipText = "Ngừuơi Cập Nhật"
        Me.userid1.Width = 93
        '
        'dateupdate1
        '
        Me.dateupdate1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.dateupdate1.DataPropertyName = "UpdateTime"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        Me.dateupdate1.DefaultCellStyle = DataGridViewCellStyle2
        Me.dateupdate1.HeaderText = "Date Update"
        Me.dateupdate1.Name = "dateupdate1"
        Me.dateupdate1.ToolTipText = "Ngày Cập Nhật"
        Me.dateupdate1.Width = 5
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.chkCollectKH)
        Me.GroupBox2.Controls.Add(Me.txtsofile)
        Me.GroupBox2.Controls.Add(Me.chkDathanhtoanKH)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.txtHDKH)
        Me.GroupBox2.Controls.Add(Me.txtnguoittKH)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.txtThanhtienKH)
        Me.GroupBox2.Controls.Add(Me.TextBox9)
        Me.GroupBox2.Controls.Add(Me.txtloaitienKH)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.txtsotienkh)
        Me.GroupBox2.Controls.Add(Me.cmdcancelkh)
        Me.GroupBox2.Controls.Add(Me.cmdOkKH)
        Me.GroupBox2.Location = New System.Drawing.Point(401, 267)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(373, 129)
        Me.GroupBox2.TabIndex = 53
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Công nợ Khách hàng"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(21, 21)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(51, 15)
        Me.Label29.TabIndex = 51
        Me.Label29.Text = "Số File :"
        '
        'chkCollectKH
        '
        Me.chkCollectKH.AutoSize = True
        Me.chkCollectKH.Location = New System.Drawing.Point(216, 101)
        Me.chkCollectKH.Name = "chkCollectKH"
        Me.chkCollectKH.Size = New System.Drawing.Size(47, 19)
        Me.chkCollectKH.TabIndex = 49
        Me.chkCollectKH.Text = "Col."
        Me.chkCollectKH.UseVisualStyleBackColor = True
        '
        'txtsofile
        '
        Me.txtsofile.Location = New System.Drawing.Point(74, 18)
        Me.txtsofile.Name = "txtsofile"
        Me.txtsofile.Size = New System.Drawing.Size(269, 21)
        Me.txtsofile.TabIndex = 52
        '
        'chkDathanhtoanKH
        '
        Me.chkDathanhtoanKH.AutoSize = True
        Me.chkDathanhtoanKH.Location = New System.Drawing.Point(195, 103)
        Me.chkDathanhtoanKH.Name = "chkDathanhtoanKH"
        Me.chkDathanhtoanKH.Size = New System.Drawing.Size(15, 14)
        Me.chkDathanhtoanKH.TabIndex = 55
        Me.chkDathanhtoanKH.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(23, 102)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(49, 15)
        Me.Label27.TabIndex = 46
        Me.Label27.Text = "Số HĐ :"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(150, 74)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(63, 15)
        Me.Label15.TabIndex = 42
        Me.Label15.Text = "Người TT :"
        '
        'txtHDKH
        '
        Me.txtHDKH.Location = New System.Drawing.Point(74, 99)
        Me.txtHDKH.Name = "txtHDKH"
        Me.txtHDKH.Size = New System.Drawing.Size(119, 21)
        Me.txtHDKH.TabIndex = 54
        '
        'txtnguoittKH
        '
        Me.txtnguoittKH.Location = New System.Drawing.Point(216, 71)
        Me.txtnguoittKH.Name = "txtnguoittKH"
        Me.txtnguoittKH.Size = New System.Drawing.Size(127, 21)
        Me.txtnguoittKH.TabIndex = 53
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(2, 74)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(71, 15)
        Me.Label16.TabIndex = 40
        Me.Label16.Text = "Thành tiền :"
        '
        'txtThanhtienKH
        '
        Me.txtThanhtienKH.Location = New System.Drawing.Point(74, 71)
        Me.txtThanhtienKH.Name = "txtThanhtienKH"
        Me.txtThanhtienKH.Size = New System.Drawing.Size(72, 21)
        Me.txtThanhtienKH.TabIndex = 52
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.Color.White
        Me.TextBox9.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox9.Location = New System.Drawing.Point(302, 44)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox9.Size = New System.Drawing.Size(41, 21)
        Me.TextBox9.TabIndex = 51
        '
        'txtloaitienKH
        '
        Me.txtloaitienKH.BackColor = System.Drawing.Color.White
        Me.txtloaitienKH.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtloaitienKH.Location = New System.Drawing.Point(215, 44)
        Me.txtloaitienKH.MaxLength = 3
        Me.txtloaitienKH.Name = "txtloaitienKH"
        Me.txtloaitienKH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtloaitienKH.Size = New System.Drawing.Size(34, 21)
        Me.txtloaitienKH.TabIndex = 50
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(21, 47)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(51, 15)
        Me.Label17.TabIndex = 38
        Me.Label17.Text = "Số tiền :"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(153, 47)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(60, 15)
        Me.Label20.TabIndex = 38
        Me.Label20.Text = "Loại tiền :"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(258, 47)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(43, 15)
        Me.Label24.TabIndex = 38
        Me.Label24.Text = "Tỉ giá :"
        '
        'txtsotienkh
        '
        Me.txtsotienkh.Location = New System.Drawing.Point(74, 44)
        Me.txtsotienkh.Name = "txtsotienkh"
        Me.txtsotienkh.Size = New System.Drawing.Size(72, 21)
        Me.txtsotienkh.TabIndex = 49
        '
        'cmdcancelkh
        '
        Me.cmdcancelkh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdcancelkh.ForeColor = System.Drawing.Color.Navy
        Me.cmdcancelkh.Location = New System.Drawing.Point(314, 103)
        Me.cmdcancelkh.Name = "cmdcancelkh"
        Me.cmdcancelkh.Size = New System.Drawing.Size(53, 23)
        Me.cmdcancelkh.TabIndex = 57
        Me.cmdcancelkh.Text = "Cancel"
        Me.cmdcancelkh.UseVisualStyleBackColor = True
        '
        'cmdOkKH
        '
        Me.cmdOkKH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOkKH.ForeColor = System.Drawing.Color.Navy
        Me.cmdOkKH.Location = New System.Drawing.Point(267, 103)
        Me.cmdOkKH.Name = "cmdOkKH"
        Me.cmdOkKH.Size = New System.Drawing.Size(42, 23)
        Me.cmdOkKH.TabIndex = 56
        Me.cmdOkKH.Text = "OK"
        Me.cmdOkKH.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.txtsombl)
        Me.GroupBox1.Controls.Add(Me.chkCollectHT)
        Me.GroupBox1.Controls.Add(Me.chkdathanhtoanHT)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.txtHDHT)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.txtnguoitt)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txtThanhtien)
        Me.GroupBox1.Controls.Add(Me.txttigia)
        Me.GroupBox1.Controls.Add(Me.txtloaitiente)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txtsotien)
        Me.GroupBox1.Controls.Add(Me.cmdCancelhT)
        Me.GroupBox1.Controls.Add(Me.cmdOKht)
        Me.GroupBox1.Location = New System.Drawing.Point(19, 267)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(373, 129)
        Me.GroupBox1.TabIndex = 48
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Công nợ Hãng tàu"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(12, 19)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(57, 15)
        Me.Label28.TabIndex = 49
        Me.Label28.Text = "Số MBL :"
        '
        'txtsombl
        '
        Me.txtsombl.Location = New System.Drawing.Point(71, 16)
        Me.txtsombl.Name = "txtsombl"
        Me.txtsombl.Size = New System.Drawing.Size(269, 21)
        Me.txtsombl.TabIndex = 50
        '
        'chkCollectHT
        '
        Me.chkCollectHT.AutoSize = True
        Me.chkCollectHT.Location = New System.Drawing.Point(216, 101)
        Me.chkCollectHT.Name = "chkCollectHT"
        Me.chkCollectHT.Size = New System.Drawing.Size(47, 19)
        Me.chkCollectHT.TabIndex = 48
        Me.chkCollectHT.Text = "Col."
        Me.chkCollectHT.UseVisualStyleBackColor = True
        '
        'chkdathanhtoanHT
        '
        Me.chkdathanhtoanHT.AutoSize = True
        Me.chkdathanhtoanHT.Location = New System.Drawing.Point(195, 103)
        Me.chkdathanhtoanHT.Name = "chkdathanhtoanHT"
        Me.chkdathanhtoanHT.Size = New System.Drawing.Size(15, 14)
        Me.chkdathanhtoanHT.TabIndex = 45
        Me.chkdathanhtoanHT.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(20, 100)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(49, 15)
        Me.Label25.TabIndex = 44
        Me.Label25.Text = "Số HĐ :"
        '
        'txtHDHT
        '
        Me.txtHDHT.Location = New System.Drawing.Point(71, 97)
        Me.txtHDHT.Name = "txtHDHT"
        Me.txtHDHT.Size = New System.Drawing.Size(119, 21)
        Me.txtHDHT.TabIndex = 44
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(147, 73)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(63, 15)
        Me.Label14.TabIndex = 42
        Me.Label14.Text = "Người TT :"
        '
        'txtnguoitt
        '
        Me.txtnguoitt.Location = New System.Drawing.Point(213, 70)
        Me.txtnguoitt.Name = "txtnguoitt"
        Me.txtnguoitt.Size = New System.Drawing.Size(127, 21)
        Me.txtnguoitt.TabIndex = 43
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(-1, 73)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(71, 15)
        Me.Label12.TabIndex = 40
        Me.Label12.Text = "Thành tiền :"
        '
        'txtThanhtien
        '
        Me.txtThanhtien.Location = New System.Drawing.Point(71, 70)
        Me.txtThanhtien.Name = "txtThanhtien"
        Me.txtThanhtien.Size = New System.Drawing.Size(72, 21)
        Me.txtThanhtien.TabIndex = 42
        '
        'txttigia
        '
        Me.txttigia.BackColor = System.Drawing.Color.White
        Me.txttigia.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txttigia.Location = New System.Drawing.Point(299, 43)
        Me.txttigia.Name = "txttigia"
        Me.txttigia.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txttigia.Size = New System.Drawing.Size(41, 21)
        Me.txttigia.TabIndex = 41
        '
        'txtloaitiente
        '
        Me.txtloaitiente.BackColor = System.Drawing.Color.White
        Me.txtloaitiente.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtloaitiente.Location = New System.Drawing.Point(212, 43)
        Me.txtloaitiente.MaxLength = 3
        Me.txtloaitiente.Name = "txtloaitiente"
        Me.txtloaitiente.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtloaitiente.Size = New System.Drawing.Size(34, 21)
        Me.txtloaitiente.TabIndex = 40
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(18, 46)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(51, 15)
        Me.Label26.TabIndex = 38
        Me.Label26.Text = "Số tiền :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(150, 46)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 15)
        Me.Label10.TabIndex = 38
        Me.Label10.Text = "Loại tiền :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(255, 46)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(43, 15)
        Me.Label11.TabIndex = 38
        Me.Label11.Text = "Tỉ giá :"
        '
        'txtsotien
        '
        Me.txtsotien.Location = New System.Drawing.Point(71, 43)
        Me.txtsotien.Name = "txtsotien"
        Me.txtsotien.Size = New System.Drawing.Size(72, 21)
        Me.txtsotien.TabIndex = 39
        '
        'cmdCancelhT
        '
        Me.cmdCancelhT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelhT.ForeColor = System.Drawing.Color.Navy
        Me.cmdCancelhT.Location = New System.Drawing.Point(312, 103)
        Me.cmdCancelhT.Name = "cmdCancelhT"
        Me.cmdCancelhT.Size = New System.Drawing.Size(52, 23)
        Me.cmdCancelhT.TabIndex = 47
        Me.cmdCancelhT.Text = "Cancel"
        Me.cmdCancelhT.UseVisualStyleBackColor = True
        '
        'cmdOKht
        '
        Me.cmdOKht.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOKht.ForeColor = System.Drawing.Color.Navy
        Me.cmdOKht.Location = New System.Drawing.Point(266, 103)
        Me.cmdOKht.Name = "cmdOKht"
        Me.cmdOKht.Size = New System.Drawing.Size(40, 23)
        Me.cmdOKht.TabIndex = 46
        Me.cmdOKht.Text = "OK"
        Me.cmdOKht.UseVisualStyleBackColor = True
        '
        'txtsotienTraHT
        '
        Me.txtsotienTraHT.ForeColor = System.Drawing.Color.Maroon
        Me.txtsotienTraHT.Location = New System.Drawing.Point(216, 243)
        Me.txtsotienTraHT.Name = "txtsotienTraHT"
        Me.txtsotienTraHT.ReadOnly = True
        Me.txtsotienTraHT.Size = New System.Drawing.Size(133, 21)
        Me.txtsotienTraHT.TabIndex = 45
        '
        'txtsotienNoHT
        '
        Me.txtsotienNoHT.ForeColor = System.Drawing.Color.Maroon
        Me.txtsotienNoHT.Location = New System.Drawing.Point(48, 243)
        Me.txtsotienNoHT.Name = "txtsotienNoHT"
        Me.txtsotienNoHT.ReadOnly = True
        Me.txtsotienNoHT.Size = New System.Drawing.Size(142, 21)
        Me.txtsotienNoHT.TabIndex = 44
        '
        'dgdCongNohangTau
        '
        Me.dgdCongNohangTau.AllowUserToAddRows = False
        Me.dgdCongNohangTau.AllowUserToDeleteRows = False
        Me.dgdCongNohangTau.AllowUserToResizeRows = False
        Me.dgdCongNohangTau.BackgroundColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdCongNohangTau.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgdCongNohangTau.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdCongNohangTau.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CongNohtID, Me.containerOutBoundNotifyIDHT, Me.Bl_no, Me.Sotien, Me.loaitiente, Me.tigia, Me.ngay, Me.sohd, Me.Collect, Me.Dathanhtoan, Me.Nguoi, Me.continued2, Me.editalbe2, Me.approve2, Me.userupdate2, Me.dateupdate2})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdCongNohangTau.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgdCongNohangTau.Location = New System.Drawing.Point(16, 6)
        Me.dgdCongNohangTau.Name = "dgdCongNohangTau"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdCongNohangTau.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgdCongNohangTau.Size = New System.Drawing.Size(370, 230)
        Me.dgdCongNohangTau.TabIndex = 40
        '
        'CongNohtID
        '
        Me.CongNohtID.DataPropertyName = "congnohtid"
        Me.CongNohtID.HeaderText = "congnohtid"
        Me.CongNohtID.Name = "CongNohtID"
        Me.CongNohtID.Visible = False
        '
        'containerOutBoundNotifyIDHT
        '
        Me.containerOutBoundNotifyIDHT.DataPropertyName = "containeroutboundnotifyid"
        Me.containerOutBoundNotifyIDHT.HeaderText = "containerOutBoundNoifyID"
        Me.containerOutBoundNotifyIDHT.Name = "containerOutBoundNotifyIDHT"
        Me.containerOutBoundNotifyIDHT.Visible = False
        '
        'Bl_no
        '
        Me.Bl_no.DataPropertyName = "bl_no"
        Me.Bl_no.HeaderText = "MBL_No"
        Me.Bl_no.Name = "Bl_no"
        '
        'Sotien
        '
        Me.Sotien.DataPropertyName = "sotien"
        Me.Sotien.HeaderText = "Số tiền"
        Me.Sotien.Name = "Sotien"
        '
        'loaitiente
        '
        Me.loaitiente.DataPropertyName = "loaitiente"
        Me.loaitiente.HeaderText = "Loại tiền tệ"
        Me.loaitiente.Name = "loaitiente"
        '
        'tigia
        '
        Me.tigia.DataPropertyName = "tigia"
        Me.tigia.HeaderText = "Tỉ giá"
        Me.tigia.Name = "tigia"
        '
        'ngay
        '
        Me.ngay.DataPropertyName = "ngay"
        Me.ngay.HeaderText = "Ngay "
        Me.ngay.Name = "ngay"
        '
        'sohd
        '
        Me.sohd.DataPropertyName = "sohoadon"
        Me.sohd.HeaderText = "Số Hóa đơn"
        Me.sohd.Name = "sohd"
        '
        'Collect
        '
        Me.Collect.DataPropertyName = "Collect"
        Me.Collect.HeaderText = "Collect"
        Me.Collect.Name = "Collect"
        '
        'Dathanhtoan
        '
        Me.Dathanhtoan.DataPropertyName = "dathanhtoan"
        Me.Dathanhtoan.HeaderText = "Đã thanh toán"
        Me.Dathanhtoan.Name = "Dathanhtoan"
        '
        'Nguoi
        '
        Me.Nguoi.DataPropertyName = "nguoi"
        Me.Nguoi.HeaderText = "Người thanh toán"
        Me.Nguoi.Name = "Nguoi"
        '
        'continued2
        '
        Me.continued2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.continued2.DataPropertyName = "Continued"
        Me.continued2.HeaderText = "Continued"
        Me.continued2.Name = "continued2"
        Me.continued2.Width = 88
        '
        'editalbe2
        '
        Me.editalbe2.DataPropertyName = "Editable"
        Me.editalbe2.HeaderText = "Editable"
        Me.editalbe2.Name = "editalbe2"
        Me.editalbe2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.editalbe2.Visible = False
        Me.editalbe2.Width = 59
        '
        'approve2
        '
        Me.approve2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.approve2.DataPropertyName = "Approve"
        DataGridViewCellStyle95.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle95.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle95.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle95.NullValue = False
        Me.approve2.DefaultCellStyle = DataGridViewCellStyle95
        Me.approve2.HeaderText = "Approve"
        Me.approve2.Name = "approve2"
        Me.approve2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.approve2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.approve2.ToolTipText = "Duyệt"
        Me.approve2.Visible = False
        '
        'userupdate2
        '
        Me.userupdate2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.userupdate2.DataPropertyName = "Userupdate"
        DataGridViewCellStyle96.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle96.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle96.ForeColor = System.Drawing.Color.White
        Me.userupdate2.DefaultCellStyle = DataGridViewCellStyle96
        Me.userupdate2.HeaderText = "User Update"
        Me.userupdate2.Name = "userupdate2"
        Me.userupdate2.ToolTipText = "Ngừuơi Cập Nhật"
        Me.userupdate2.Width = 93
        '
        'dateupdate2
        '
        Me.dateupdate2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.dateupdate2.DataPropertyName = "UpdateTime"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        Me.dateupdate2.DefaultCellStyle = DataGridViewCellStyle6
        Me.dateupdate2.HeaderText = "Date Update"
        Me.dateupdate2.Name = "dateupdate2"
        Me.dateupdate2.ToolTipText = "Ngày Cập Nhật"
        Me.dateupdate2.Width = 5
        '
        'dgdFreight
        '
        Me.dgdFreight.AllowUserToAddRows = False
        Me.dgdFreight.AllowUserToDeleteRows = False
        Me.dgdFreight.AllowUserToResizeRows = False
        Me.dgdFreight.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdFreight.BackgroundColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdFreight.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgdFreight.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdFreight.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FreightSale_ID, Me.ContainerOutBoundNotifyIDF, Me.ChargeCode, Me.FileNoFreight, Me.Charge, Me.Unit, Me.Kind, Me.Freight, Me.PayTerm, Me.FreightSale, Me.PayTermSale, Me.FreightSpecial, Me.PaytermSpecial, Me.CommisionCus, Me.tax, Me.remain, Me.ServiceTermPOL, Me.ServiceTermPOD, Me.Note, Me.RemarksSurcharge, Me.usertarrif, Me.dateTarrif, Me.userSale, Me.datesale, Me.userspecial, Me.DateSpecial, Me.ContinuedF, Me.EditableF, Me.ApproveF, Me.UserIdF, Me.UpdateTimeF})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdFreight.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgdFreight.Location = New System.Drawing.Point(780, 6)
        Me.dgdFreight.Name = "dgdFreight"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdFreight.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgdFreight.Size = New System.Drawing.Size(130, 350)
        Me.dgdFreight.TabIndex = 19
        '
        'FreightSale_ID
        '
        Me.FreightSale_ID.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.FreightSale_ID.DataPropertyName = "FreightSale_ID"
        Me.FreightSale_ID.HeaderText = "FreightSale_ID"
        Me.FreightSale_ID.Name = "FreightSale_ID"
        Me.FreightSale_ID.Visible = False
        '
        'ContainerOutBoundNotifyIDF
        '
        Me.ContainerOutBoundNotifyIDF.DataPropertyName = "ContainerOutBoundNotifyID"
        Me.ContainerOutBoundNotifyIDF.HeaderText = "ContainerOutBoundNotifyID"
        Me.ContainerOutBoundNotifyIDF.Name = "ContainerOutBoundNotifyIDF"
        Me.ContainerOutBoundNotifyIDF.Visible = False
        '
        'ChargeCode
        '
        Me.ChargeCode.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ChargeCode.DataPropertyName = "ChargeCode"
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.White
        Me.ChargeCode.DefaultCellStyle = DataGridViewCellStyle10
        Me.ChargeCode.HeaderText = "Charge Code"
        Me.ChargeCode.Name = "ChargeCode"
        Me.ChargeCode.Width = 96
        '
        'FileNoFreight
        '
        Me.FileNoFreight.DataPropertyName = "filenofreight"
        Me.FileNoFreight.HeaderText = "File No."
        Me.FileNoFreight.Name = "FileNoFreight"
        '
        'Charge
        '
        Me.Charge.DataPropertyName = "Charge"
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.White
        Me.Charge.DefaultCellStyle = DataGridViewCellStyle11
        Me.Charge.HeaderText = "Charge"
        Me.Charge.Name = "Charge"
        '
        'Unit
        '
        Me.Unit.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Unit.DataPropertyName = "Unit"
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.White
        Me.Unit.DefaultCellStyle = DataGridViewCellStyle12
        Me.Unit.HeaderText = "Unit"
        Me.Unit.Name = "Unit"
        Me.Unit.Width = 54
        '
        'Kind
        '
        Me.Kind.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Kind.DataPropertyName = "kind"
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.White
        Me.Kind.DefaultCellStyle = DataGridViewCellStyle13
        Me.Kind.HeaderText = "Kind"
        Me.Kind.Name = "Kind"
        Me.Kind.Width = 57
        '
        'Freight
        '
        Me.Freight.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Freight.DataPropertyName = "Freight"
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.White
        Me.Freight.DefaultCellStyle = DataGridViewCellStyle14
        Me.Freight.HeaderText = "Freight"
        Me.Freight.Name = "Freight"
        Me.Freight.Width = 70
        '
        'PayTerm
        '
        Me.PayTerm.DataPropertyName = "Payterm"
        Me.PayTerm.HeaderText = "Pay. Term"
        Me.PayTerm.Name = "PayTerm"
        '
        'FreightSale
        '
        Me.FreightSale.DataPropertyName = "FreightSale"
        Me.FreightSale.HeaderText = "Freight (Sale)"
        Me.FreightSale.Name = "FreightSale"
        '
        'PayTermSale
        '
        Me.PayTermSale.DataPropertyName = "paytermsale"
        Me.PayTermSale.HeaderText = "Pay. Term Sale"
        Me.PayTermSale.Name = "PayTermSale"
        '
        'FreightSpecial
        '
        Me.FreightSpecial.DataPropertyName = "FreightSpecial"
        Me.FreightSpecial.HeaderText = "Freight Special"
        Me.FreightSpecial.Name = "FreightSpecial"
        '
        'PaytermSpecial
        '
        Me.PaytermSpecial.DataPropertyName = "PaytermSpecial"
        Me.PaytermSpecial.HeaderText = "Pay. Term Special"
        Me.PaytermSpecial.Name = "PaytermSpecial"
        '
        'CommisionCus
        '
        Me.CommisionCus.DataPropertyName = "commisioncus"
        Me.CommisionCus.HeaderText = "Commision"
        Me.CommisionCus.Name = "CommisionCus"
        '
        'tax
        '
        Me.tax.DataPropertyName = "tax"
        Me.tax.HeaderText = "Tax"
        Me.tax.Name = "tax"
        '
        'remain
        '
        Me.remain.DataPropertyName = "remain"
        Me.remain.HeaderText = "Remain"
        Me.remain.Name = "remain"
        '
        'ServiceTermPOL
        '
        Me.ServiceTermPOL.DataPropertyName = "ServiceTermPOL"
        Me.ServiceTermPOL.HeaderText = "Ser. term (POL)"
        Me.ServiceTermPOL.Name = "ServiceTermPOL"
        '
        'ServiceTermPOD
        '
        Me.ServiceTermPOD.DataPropertyName = "ServiceTermPOD"
        Me.ServiceTermPOD.HeaderText = "Ser. Term (POD)"
        Me.ServiceTermPOD.Name = "ServiceTermPOD"
        '
        'Note
        '
        Me.Note.DataPropertyName = "Note"
        Me.Note.HeaderText = "Note"
        Me.Note.Name = "Note"
        '
        'RemarksSurcharge
        '
        Me.RemarksSurcharge.DataPropertyName = "Remarks"
        Me.RemarksSurcharge.HeaderText = "RemarksSurcharge"
        Me.RemarksSurcharge.Name = "RemarksSurcharge"
        '
        'usertarrif
        '
        Me.usertarrif.DataPropertyName = "userupdatetarrif"
        Me.usertarrif.HeaderText = "UserTarrif"
        Me.usertarrif.Name = "usertarrif"
        '
        'dateTarrif
        '
        Me.dateTarrif.DataPropertyName = "DateUpdatetarrif"
        Me.dateTarrif.HeaderText = "DataTarrif"
        Me.dateTarrif.Name = "dateTarrif"
        '
        'userSale
        '
        Me.userSale.DataPropertyName = "userupdatesale"
        Me.userSale.HeaderText = "UserSale"
        Me.userSale.Name = "userSale"
        '
        'datesale
        '
        Me.datesale.DataPropertyName = "dateupdatesale"
        Me.datesale.HeaderText = "DateSale"
        Me.datesale.Name = "datesale"
        '
        'userspecial
        '
        Me.userspecial.DataPropertyName = "UserUpdateSpecial"
        Me.userspecial.HeaderText = "User Special"
        Me.userspecial.Name = "userspecial"
        '
        'DateSpecial
        '
        Me.DateSpecial.DataPropertyName = "dateupdatespecial"
        Me.DateSpecial.HeaderText = "Date Special"
        Me.DateSpecial.Name = "DateSpecial"
        '
        'ContinuedF
        '
        Me.ContinuedF.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ContinuedF.DataPropertyName = "Continued"
        Me.ContinuedF.HeaderText = "Continued"
        Me.ContinuedF.Name = "ContinuedF"
        Me.ContinuedF.Visible = False
        '
        'EditableF
        '
        Me.EditableF.DataPropertyName = "Editable"
        Me.EditableF.HeaderText = "Editable"
        Me.EditableF.Name = "EditableF"
        Me.EditableF.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.EditableF.Visible = False
        Me.EditableF.Width = 59
        '
        'ApproveF
        '
        Me.ApproveF.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ApproveF.DataPropertyName = "Approve"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle15.NullValue = False
        Me.ApproveF.DefaultCellStyle = DataGridViewCellStyle15
        Me.ApproveF.HeaderText = "Approve"
        Me.ApproveF.Name = "ApproveF"
        Me.ApproveF.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ApproveF.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ApproveF.ToolTipText = "Duyệt"
        Me.ApproveF.Width = 76
        '
        'UserIdF
        '
        Me.UserIdF.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.UserIdF.DataPropertyName = "UserId"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.White
        Me.UserIdF.DefaultCellStyle = DataGridViewCellStyle16
        Me.UserIdF.HeaderText = "User Update"
        Me.UserIdF.Name = "UserIdF"
        Me.UserIdF.ToolTipText = "Ngừuơi Cập Nhật"
        Me.UserIdF.Width = 93
        '
        'UpdateTimeF
        '
        Me.UpdateTimeF.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.UpdateTimeF.DataPropertyName = "UpdateTime"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.White
        Me.UpdateTimeF.DefaultCellStyle = DataGridViewCellStyle17
        Me.UpdateTimeF.HeaderText = "Date Update"
        Me.UpdateTimeF.Name = "UpdateTimeF"
        Me.UpdateTimeF.ToolTipText = "Ngày Cập Nhật"
        Me.UpdateTimeF.Width = 5
        '
        'cmdexitkh
        '
        Me.cmdexitkh.Location = New System.Drawing.Point(780, 373)
        Me.cmdexitkh.Name = "cmdexitkh"
        Me.cmdexitkh.Size = New System.Drawing.Size(45, 23)
        Me.cmdexitkh.TabIndex = 58
        Me.cmdexitkh.Text = "Exit"
        Me.cmdexitkh.UseVisualStyleBackColor = True
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuSearch, Me.smnuAdd, Me.smnuDelete, Me.smnuDisplay, Me.smnuEdit, Me.smnuExportExcel, Me.ThToolStripMenuItem, Me.CopyToolStripMenuItem, Me.smnuPrint, Me.RefreshToolStripMenuItem, Me.smnuExit})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(961, 24)
        Me.MenuStrip.TabIndex = 34
        Me.MenuStrip.Text = "MenuStrip"
        '
        'smnuSearch
        '
        Me.smnuSearch.ForeColor = System.Drawing.Color.Maroon
        Me.smnuSearch.Name = "smnuSearch"
        Me.smnuSearch.Size = New System.Drawing.Size(54, 20)
        Me.smnuSearch.Text = "Search"
        '
        'smnuAdd
        '
        Me.smnuAdd.ForeColor = System.Drawing.Color.Maroon
        Me.smnuAdd.Name = "smnuAdd"
        Me.smnuAdd.Size = New System.Drawing.Size(48, 20)
        Me.smnuAdd.Text = "&Insert"
        Me.smnuAdd.Visible = False
        '
        'smnuDelete
        '
        Me.smnuDelete.ForeColor = System.Drawing.Color.Maroon
        Me.smnuDelete.Name = "smnuDelete"
        Me.smnuDelete.Size = New System.Drawing.Size(52, 20)
        Me.smnuDelete.Text = "&Delete"
        Me.smnuDelete.Visible = False
        '
        'smnuDisplay
        '
        Me.smnuDisplay.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuDisplayBookingNo, Me.smnuDisplayCompany, Me.ToolStripSeparator1, Me.smnuDisplayAddres, Me.smnuDisplayTelephone, Me.smnuDisplayFax, Me.smnuDisplayRepresentative, Me.smnuDisplayBookingDate, Me.smnuDisplayBookingPerson, Me.ToolStripSeparator2, Me.smnuDisplayContainer, Me.smnuDisplayMarket, Me.smnuDisplaySellWay, Me.smnuDisplayServiceContract, Me.smnuDisplayCold, Me.smnuDisplayCustomsLiquiDate, Me.smnuDisplayVentilation, Me.smnuDisplayDestination, Me.smnuDisplayLeavingDate, Me.smnuDisplayPortOfUnLoading, Me.smnuDisplayClosingTime, Me.smnuDisplayVessel, Me.smnuDisplayTranship, Me.smnuDisplayEmptyConatinerPlace, Me.ToolStripSeparator3, Me.smnuDisplaySpencialEquipment, Me.smnuDisplayPackingWay, Me.smnuDisplayApprove, Me.smnuDisplayRemarks, Me.smnuDisplayUserId, Me.smnuDisplayUpdateTime})
        Me.smnuDisplay.ForeColor = System.Drawing.Color.Maroon
        Me.smnuDisplay.Name = "smnuDisplay"
        Me.smnuDisplay.Size = New System.Drawing.Size(44, 20)
        Me.smnuDisplay.Text = "&View"
        '
        'smnuDisplayBookingNo
        '
        Me.smnuDisplayBookingNo.Checked = True
        Me.smnuDisplayBookingNo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.smnuDisplayBookingNo.Name = "smnuDisplayBookingNo"
        Me.smnuDisplayBookingNo.Size = New System.Drawing.Size(194, 22)
        Me.smnuDisplayBookingNo.Text = "BookingNo"
        '
        'smnuDisplayCompany
        '
        Me.smnuDisplayCompany.Checked = True
        Me.smnuDisplayCompany.CheckState = System.Windows.Forms.CheckState.Checked
        Me.smnuDisplayCompany.Name = "smnuDisplayCompany"
        Me.smnuDisplayCompany.Size = New System.Drawing.Size(194, 22)
        Me.smnuDisplayCompany.Text = "Company"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(191, 6)
        '
        'smnuDisplayAddres
        '
        Me.smnuDisplayAddres.Checked = True
        Me.smnuDisplayAddres.CheckState = System.Windows.Forms.CheckState.Checked
        Me.smnuDisplayAddres.Name = "smnuDisplayAddres"
        Me.smnuDisplayAddres.Size = New System.Drawing.Size(194, 22)
        Me.smnuDisplayAddres.Text = "Address"
        '
        'smnuDisplayTelephone
        '
        Me.smnuDisplayTelephone.Checked = True
        Me.smnuDisplayTelephone.CheckState = System.Windows.Forms.CheckState.Checked
        Me.smnuDisplayTelephone.Name = "smnuDisplayTelephone"
        Me.smnuDisplayTelephone.Size = New System.Drawing.Size(194, 22)
        Me.smnuDisplayTelephone.Text = "Telephone"
        '
        'smnuDisplayFax
        '
        Me.smnuDisplayFax.Name = "smnuDisplayFax"
        Me.smnuDisplayFax.Size = New System.Drawing.Size(194, 22)
        Me.smnuDisplayFax.Text = "Fax"
        '
        'smnuDisplayRepresentative
        '
        Me.smnuDisplayRepresentative.Checked = True
        Me.smnuDisplayRepresentative.CheckState = System.Windows.Forms.CheckState.Checked
        Me.smnuDisplayRepresentative.Name = "smnuDisplayRepresentative"
        Me.smnuDisplayRepresentative.Size = New System.Drawing.Size(194, 22)
        Me.smnuDisplayRepresentative.Text = "Representative"
        '
        'smnuDisplayBookingDate
        '
        Me.smnuDisplayBookingDate.Name = "smnuDisplayBookingDate"
        Me.smnuDisplayBookingDate.Size = New System.Drawing.Size(194, 22)
        Me.smnuDisplayBookingDate.Text = "Booking Date"
        '
        'smnuDisplayBookingPerson
        '
        Me.smnuDisplayBookingPerson.Name = "smnuDisplayBookingPerson"
        Me.smnuDisplayBookingPerson.Size = New System.Drawing.Size(194, 22)
        Me.smnuDisplayBookingPerson.Text = "Booking Person"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(191, 6)
        '
        'smnuDisplayContainer
        '
        Me.smnuDisplayContainer.Name = "smnuDisplayContainer"
        Me.smnuDisplayContainer.Size = New System.Drawing.Size(194, 22)
        Me.smnuDisplayContainer.Text = "Container"
        Me.smnuDisplayContainer.Visible = False
        '
        'smnuDisplayMarket
        '
        Me.smnuDisplayMarket.Name = "smnuDisplayMarket"
        Me.smnuDisplayMarket.Size = New System.Drawing.Size(194, 22)
        Me.smnuDisplayMarket.Text = "Market"
        '
        'smnuDisplaySellWay
        '
        Me.smnuDisplaySellWay.Name = "smnuDisplaySellWay"
        Me.smnuDisplaySellWay.Size = New System.Drawing.Size(194, 22)
        Me.smnuDisplaySellWay.Text = "Way to Sell Container"
        '
        'smnuDisplayServiceContract
        '
        Me.smnuDisplayServiceContract.Name = "smnuDisplayServiceContract"
        Me.smnuDisplayServiceContract.Size = New System.Drawing.Size(194, 22)
        Me.smnuDisplayServiceContract.Text = "Service Contract"
        '
        'smnuDisplayCold
        '
        Me.smnuDisplayCold.Name = "smnuDisplayCold"
        Me.smnuDisplayCold.Size = New System.Drawing.Size(194, 22)
        Me.smnuDisplayCold.Text = "Cold"
        '
        'smnuDisplayCustomsLiquiDate
        '
        Me.smnuDisplayCustomsLiquiDate.Name = "smnuDisplayCustomsLiquiDate"
        Me.smnuDisplayCustomsLiquiDate.Size = New System.Drawing.Size(194, 22)
        Me.smnuDisplayCustomsLiquiDate.Text = "Customs LiquiDate"
        '
        'smnuDisplayVentilation
        '
        Me.smnuDisplayVentilation.Name = "smnuDisplayVentilation"
        Me.smnuDisplayVentilation.Size = New System.Drawing.Size(194, 22)
        Me.smnuDisplayVentilation.Text = "Ventilation"
        '
        'smnuDisplayDestination
        '
        Me.smnuDisplayDestination.Name = "smnuDisplayDestination"
        Me.smnuDisplayDestination.Size = New System.Drawing.Size(194, 22)
        Me.smnuDisplayDestination.Text = "Destination"
        '
        'smnuDisplayLeavingDate
        '
        Me.smnuDisplayLeavingDate.Name = "smnuDisplayLeavingDate"
        Me.smnuDisplayLeavingDate.Size = New System.Drawing.Size(194, 22)
        Me.smnuDisplayLeavingDate.Text = "Leaving Date"
        '
        'smnuDisplayPortOfUnLoading
        '
        Me.smnuDisplayPortOfUnLoading.Name = "smnuDisplayPortOfUnLoading"
        Me.smnuDisplayPortOfUnLoading.Size = New System.Drawing.Size(194, 22)
        Me.smnuDisplayPortOfUnLoading.Text = "Port Of UnLoading"
        '
        'smnuDisplayClosingTime
        '
        Me.smnuDisplayClosingTime.Name = "smnuDisplayClosingTime"
        Me.smnuDisplayClosingTime.Size = New System.Drawing.Size(194, 22)
        Me.smnuDisplayClosingTime.Text = "Closing Time"
        '
        'smnuDisplayVessel
        '
        Me.smnuDisplayVessel.Name = "smnuDisplayVessel"
        Me.smnuDisplayVessel.Size = New System.Drawing.Size(194, 22)
        Me.smnuDisplayVessel.Text = "Vessel"
        '
        'smnuDisplayTranship
        '
        Me.smnuDisplayTranship.Name = "smnuDisplayTranship"
        Me.smnuDisplayTranship.Size = New System.Drawing.Size(194, 22)
        Me.smnuDisplayTranship.Text = "Tranship"
        '
        'smnuDisplayEmptyConatinerPlace
        '
        Me.smnuDisplayEmptyConatinerPlace.Name = "smnuDisplayEmptyConatinerPlace"
        Me.smnuDisplayEmptyConatinerPlace.Size = New System.Drawing.Size(194, 22)
        Me.smnuDisplayEmptyConatinerPlace.Text = "Empty Container Place"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(191, 6)
        '
        'smnuDisplaySpencialEquipment
        '
        Me.smnuDisplaySpencialEquipment.Name = "smnuDisplaySpencialEquipment"
        Me.smnuDisplaySpencialEquipment.Size = New System.Drawing.Size(194, 22)
        Me.smnuDisplaySpencialEquipment.Text = "Spencial Equipment"
        '
        'smnuDisplayPackingWay
        '
        Me.smnuDisplayPackingWay.Name = "smnuDisplayPackingWay"
        Me.smnuDisplayPackingWay.Size = New System.Drawing.Size(194, 22)
        Me.smnuDisplayPackingWay.Text = "Packing Way"
        '
        'smnuDisplayApprove
        '
        Me.smnuDisplayApprove.Name = "smnuDisplayApprove"
        Me.smnuDisplayApprove.Size = New System.Drawing.Size(194, 22)
        Me.smnuDisplayApprove.Text = "&Approve"
        '
        'smnuDisplayRemarks
        '
        Me.smnuDisplayRemarks.Name = "smnuDisplayRemarks"
        Me.smnuDisplayRemarks.Size = New System.Drawing.Size(194, 22)
        Me.smnuDisplayRemarks.Text = "&Remarks"
        '
        'smnuDisplayUserId
        '
        Me.smnuDisplayUserId.Checked = True
        Me.smnuDisplayUserId.CheckState = System.Windows.Forms.CheckState.Checked
        Me.smnuDisplayUserId.Name = "smnuDisplayUserId"
        Me.smnuDisplayUserId.Size = New System.Drawing.Size(194, 22)
        Me.smnuDisplayUserId.Text = "UserName"
        '
        'smnuDisplayUpdateTime
        '
        Me.smnuDisplayUpdateTime.Checked = True
        Me.smnuDisplayUpdateTime.CheckState = System.Windows.Forms.CheckState.Checked
        Me.smnuDisplayUpdateTime.Name = "smnuDisplayUpdateTime"
        Me.smnuDisplayUpdateTime.Size = New System.Drawing.Size(194, 22)
        Me.smnuDisplayUpdateTime.Text = "Date &Update"
        '
        'smnuEdit
        '
        Me.smnuEdit.ForeColor = System.Drawing.Color.Maroon
        Me.smnuEdit.Name = "smnuEdit"
        Me.smnuEdit.Size = New System.Drawing.Size(39, 20)
        Me.smnuEdit.Text = "&Edit"
        '
        'smnuExportExcel
        '
        Me.smnuExportExcel.ForeColor = System.Drawing.Color.Maroon
        Me.smnuExportExcel.Name = "smnuExportExcel"
        Me.smnuExportExcel.Size = New System.Drawing.Size(81, 20)
        Me.smnuExportExcel.Text = "Export Excel"
        Me.smnuExportExcel.Visible = False
        '
        'ThToolStripMenuItem
        '
        Me.ThToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BáoCáoCôngNợKháchHàngToolStripMenuItem, Me.BáoCáoCôngNợKháchHàngToolStripMenuItem1, Me.ProfitToolStripMenuItem})
        Me.ThToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.ThToolStripMenuItem.Name = "ThToolStripMenuItem"
        Me.ThToolStripMenuItem.Size = New System.Drawing.Size(106, 20)
        Me.ThToolStripMenuItem.Text = "Thống kê (Excel)"
        '
        'BáoCáoCôngNợKháchHàngToolStripMenuItem
        '
        Me.BáoCáoCôngNợKháchHàngToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrapaidToolStripMenuItem, Me.CollectToolStripMenuItem})
        Me.BáoCáoCôngNợKháchHàngToolStripMenuItem.Name = "BáoCáoCôngNợKháchHàngToolStripMenuItem"
        Me.BáoCáoCôngNợKháchHàngToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.BáoCáoCôngNợKháchHàngToolStripMenuItem.Text = "Báo cáo Công nợ Hãng tàu "
        '
        'PrapaidToolStripMenuItem
        '
        Me.PrapaidToolStripMenuItem.Name = "PrapaidToolStripMenuItem"
        Me.PrapaidToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.PrapaidToolStripMenuItem.Text = "Prepaid"
        '
        'CollectToolStripMenuItem
        '
        Me.CollectToolStripMenuItem.Name = "CollectToolStripMenuItem"
        Me.CollectToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.CollectToolStripMenuItem.Text = "Collect"
        '
        'BáoCáoCôngNợKháchHàngToolStripMenuItem1
        '
        Me.BáoCáoCôngNợKháchHàngToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrepaidToolStripMenuItem, Me.CollectToolStripMenuItem1})
        Me.BáoCáoCôngNợKháchHàngToolStripMenuItem1.Name = "BáoCáoCôngNợKháchHàngToolStripMenuItem1"
        Me.BáoCáoCôngNợKháchHàngToolStripMenuItem1.Size = New System.Drawing.Size(231, 22)
        Me.BáoCáoCôngNợKháchHàngToolStripMenuItem1.Text = "Báo cáo Công nợ Khách hàng"
        '
        'PrepaidToolStripMenuItem
        '
        Me.PrepaidToolStripMenuItem.Name = "PrepaidToolStripMenuItem"
        Me.PrepaidToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.PrepaidToolStripMenuItem.Text = "Prepaid"
        '
        'CollectToolStripMenuItem1
        '
        Me.CollectToolStripMenuItem1.Name = "CollectToolStripMenuItem1"
        Me.CollectToolStripMenuItem1.Size = New System.Drawing.Size(114, 22)
        Me.CollectToolStripMenuItem1.Text = "Collect"
        '
        'ProfitToolStripMenuItem
        '
        Me.ProfitToolStripMenuItem.Name = "ProfitToolStripMenuItem"
        Me.ProfitToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.ProfitToolStripMenuItem.Text = "Profit"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.CopyToolStripMenuItem.Text = "Copy"
        Me.CopyToolStripMenuItem.Visible = False
        '
        'smnuPrint
        '
        Me.smnuPrint.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintOneOnlyToolStripMenuItem, Me.PrintVesselToolStripMenuItem, Me.DebitToolStripMenuItem1, Me.CreditToolStripMenuItem1})
        Me.smnuPrint.ForeColor = System.Drawing.Color.Maroon
        Me.smnuPrint.Name = "smnuPrint"
        Me.smnuPrint.Size = New System.Drawing.Size(44, 20)
        Me.smnuPrint.Text = "Print"
        Me.smnuPrint.Visible = False
        '
        'PrintOneOnlyToolStripMenuItem
        '
        Me.PrintOneOnlyToolStripMenuItem.Name = "PrintOneOnlyToolStripMenuItem"
        Me.PrintOneOnlyToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.PrintOneOnlyToolStripMenuItem.Text = "Print (One Only)"
        '
        'PrintVesselToolStripMenuItem
        '
        Me.PrintVesselToolStripMenuItem.Name = "PrintVesselToolStripMenuItem"
        Me.PrintVesselToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.PrintVesselToolStripMenuItem.Text = "Print ( Vessel)"
        '
        'DebitToolStripMenuItem1
        '
        Me.DebitToolStripMenuItem1.Name = "DebitToolStripMenuItem1"
        Me.DebitToolStripMenuItem1.Size = New System.Drawing.Size(182, 22)
        Me.DebitToolStripMenuItem1.Text = "Debit (Customer)"
        Me.DebitToolStripMenuItem1.Visible = False
        '
        'CreditToolStripMenuItem1
        '
        Me.CreditToolStripMenuItem1.Name = "CreditToolStripMenuItem1"
        Me.CreditToolStripMenuItem1.Size = New System.Drawing.Size(182, 22)
        Me.CreditToolStripMenuItem1.Text = "Debit/Credit (Agent)"
        Me.CreditToolStripMenuItem1.Visible = False
        '
        'RefreshToolStripMenuItem
        '
        Me.RefreshToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.RefreshToolStripMenuItem.Name = "RefreshToolStripMenuItem"
        Me.RefreshToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.RefreshToolStripMenuItem.Text = "Refresh"
        '
        'smnuExit
        '
        Me.smnuExit.ForeColor = System.Drawing.Color.Maroon
        Me.smnuExit.Name = "smnuExit"
        Me.smnuExit.Size = New System.Drawing.Size(37, 20)
        Me.smnuExit.Text = "E&xit"
        '
        'txtContainerOutboundNotify
        '
        Me.txtContainerOutboundNotify.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtContainerOutboundNotify.Location = New System.Drawing.Point(101, -4)
        Me.txtContainerOutboundNotify.Name = "txtContainerOutboundNotify"
        Me.txtContainerOutboundNotify.Size = New System.Drawing.Size(464, 20)
        Me.txtContainerOutboundNotify.TabIndex = 31
        '
        'dgdContianerOutboundNotify
        '
        Me.dgdContianerOutboundNotify.AllowUserToAddRows = False
        Me.dgdContianerOutboundNotify.AllowUserToDeleteRows = False
        Me.dgdContianerOutboundNotify.AllowUserToResizeRows = False
        Me.dgdContianerOutboundNotify.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdContianerOutboundNotify.BackgroundColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdContianerOutboundNotify.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.dgdContianerOutboundNotify.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdContianerOutboundNotify.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ContainerOutBoundNotifyId, Me.fileno, Me.Customer_ID, Me.BillNo, Me.Quantity, Me.Company, Me.Address, Me.Telephone, Me.Fax, Me.Commodity, Me.SailingScheduleID, Me.VesselID, Me.Pre_Vessel, Me.Pre_VoyNo, Me.Sell_Way, Me.ServiceContract, Me.Market_ID, Me.Market, Me.Representative, Me.Sale_ID, Me.SaleCode, Me.SaleName, Me.GP20, Me.GP40, Me.HC40, Me.HC45, Me.RF20, Me.RF40, Me.RH40, Me.OT20, Me.OT40, Me.FR20, Me.FR40, Me.CBM, Me.SpecialEquipment, Me.Cold, Me.Ventilation, Me.EmptyContainerPlace, Me.PackingWay, Me.CustomsLiquiDate, Me.ServiceFeeder, Me.LocalCargo, Me.EmptyMoving, Me.TransiteCargo, Me.SOC, Me.SlotExchange, Me.FOBCargo, Me.PaymentTerm, Me.FirstSendDate, Me.SecondSendDate, Me.ThirdSendDate, Me.SupplyDate, Me.ClosingTime, Me.Tranship, Me.LeavingDate, Me.PortOfLoading, Me.PortOfUnLoading, Me.Destination, Me.ReMarks, Me.MaxWMainPort, Me.MaxWLocal, Me.ContactUs, Me.BookingPerson, Me.BookingDate, Me.CloseTime, Me.Approve, Me.Continued, Me.Editable, Me.UserId, Me.UpdateTime})
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdContianerOutboundNotify.DefaultCellStyle = DataGridViewCellStyle19
        Me.dgdContianerOutboundNotify.Location = New System.Drawing.Point(12, 27)
        Me.dgdContianerOutboundNotify.Name = "dgdContianerOutboundNotify"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdContianerOutboundNotify.RowHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.dgdContianerOutboundNotify.Size = New System.Drawing.Size(937, 107)
        Me.dgdContianerOutboundNotify.TabIndex = 33
        '
        'ContainerOutBoundNotifyId
        '
        Me.ContainerOutBoundNotifyId.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ContainerOutBoundNotifyId.DataPropertyName = "ContainerOutBoundNotifyId"
        Me.ContainerOutBoundNotifyId.HeaderText = "ContainerOutBoundNotifyId"
        Me.ContainerOutBoundNotifyId.Name = "ContainerOutBoundNotifyId"
        Me.ContainerOutBoundNotifyId.Visible = False
        '
        'fileno
        '
        Me.fileno.DataPropertyName = "fileno"
        Me.fileno.HeaderText = "File No."
        Me.fileno.Name = "fileno"
        '
        'Customer_ID
        '
        Me.Customer_ID.DataPropertyName = "Customer_ID"
        Me.Customer_ID.HeaderText = "Customer ID"
        Me.Customer_ID.Name = "Customer_ID"
        Me.Customer_ID.Visible = False
        '
        'BillNo
        '
        Me.BillNo.DataPropertyName = "bl_no"
        Me.BillNo.HeaderText = "Bill No."
        Me.BillNo.Name = "BillNo"
        '
        'Quantity
        '
        Me.Quantity.DataPropertyName = "Quantity"
        Me.Quantity.HeaderText = "Quantity of Surcharge"
        Me.Quantity.Name = "Quantity"
        '
        'Company
        '
        Me.Company.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Company.DataPropertyName = "Company"
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.White
        Me.Company.DefaultCellStyle = DataGridViewCellStyle21
        Me.Company.HeaderText = "Company"
        Me.Company.Name = "Company"
        Me.Company.ToolTipText = "Công ty"
        Me.Company.Width = 83
        '
        'Address
        '
        Me.Address.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Address.DataPropertyName = "Address"
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.White
        Me.Address.DefaultCellStyle = DataGridViewCellStyle22
        Me.Address.HeaderText = "Address"
        Me.Address.Name = "Address"
        Me.Address.ToolTipText = "Địa chỉ"
        Me.Address.Width = 77
        '
        'Telephone
        '
        Me.Telephone.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Telephone.DataPropertyName = "Telephone"
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.White
        Me.Telephone.DefaultCellStyle = DataGridViewCellStyle23
        Me.Telephone.HeaderText = "Tel"
        Me.Telephone.Name = "Telephone"
        Me.Telephone.ToolTipText = "Điện Thoại"
        Me.Telephone.Width = 50
        '
        'Fax
        '
        Me.Fax.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Fax.DataPropertyName = "Fax"
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle24.ForeColor = System.Drawing.Color.White
        Me.Fax.DefaultCellStyle = DataGridViewCellStyle24
        Me.Fax.HeaderText = "Fax"
        Me.Fax.Name = "Fax"
        Me.Fax.ToolTipText = "Fax"
        Me.Fax.Width = 52
        '
        'Commodity
        '
        Me.Commodity.DataPropertyName = "Commondity"
        Me.Commodity.HeaderText = "Commodity"
        Me.Commodity.Name = "Commodity"
        '
        'SailingScheduleID
        '
        Me.SailingScheduleID.DataPropertyName = "SailingScheduleID"
        Me.SailingScheduleID.HeaderText = "SailingSchedule Id"
        Me.SailingScheduleID.Name = "SailingScheduleID"
        Me.SailingScheduleID.Visible = False
        '
        'VesselID
        '
        Me.VesselID.DataPropertyName = "Vessel_ID"
        Me.VesselID.HeaderText = "Vessel Id"
        Me.VesselID.Name = "VesselID"
        Me.VesselID.Visible = False
        '
        'Pre_Vessel
        '
        Me.Pre_Vessel.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Pre_Vessel.DataPropertyName = "Pre_Vessel"
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.White
        Me.Pre_Vessel.DefaultCellStyle = DataGridViewCellStyle25
        Me.Pre_Vessel.HeaderText = "Pre.Vessel"
        Me.Pre_Vessel.Name = "Pre_Vessel"
        Me.Pre_Vessel.ToolTipText = "Tàu"
        Me.Pre_Vessel.Width = 92
        '
        'Pre_VoyNo
        '
        Me.Pre_VoyNo.DataPropertyName = "PreVoyNo"
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle26.ForeColor = System.Drawing.Color.White
        Me.Pre_VoyNo.DefaultCellStyle = DataGridViewCellStyle26
        Me.Pre_VoyNo.HeaderText = "PreVessel VoyNo"
        Me.Pre_VoyNo.Name = "Pre_VoyNo"
        '
        'Sell_Way
        '
        Me.Sell_Way.DataPropertyName = "Sell_Way"
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle27.ForeColor = System.Drawing.Color.White
        Me.Sell_Way.DefaultCellStyle = DataGridViewCellStyle27
        Me.Sell_Way.HeaderText = "Sell Way (Container )"
        Me.Sell_Way.Name = "Sell_Way"
        '
        'ServiceContract
        '
        Me.ServiceContract.DataPropertyName = "ServiceContract"
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle28.ForeColor = System.Drawing.Color.White
        Me.ServiceContract.DefaultCellStyle = DataGridViewCellStyle28
        Me.ServiceContract.HeaderText = "Service Contract"
        Me.ServiceContract.Name = "ServiceContract"
        '
        'Market_ID
        '
        Me.Market_ID.DataPropertyName = "MarKet_ID"
        Me.Market_ID.HeaderText = "MaketID"
        Me.Market_ID.Name = "Market_ID"
        Me.Market_ID.Visible = False
        '
        'Market
        '
        Me.Market.DataPropertyName = "Market"
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle29.ForeColor = System.Drawing.Color.White
        Me.Market.DefaultCellStyle = DataGridViewCellStyle29
        Me.Market.HeaderText = "Market"
        Me.Market.Name = "Market"
        '
        'Representative
        '
        Me.Representative.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Representative.DataPropertyName = "Representative"
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle30.ForeColor = System.Drawing.Color.White
        Me.Representative.DefaultCellStyle = DataGridViewCellStyle30
        Me.Representative.HeaderText = "ATTN"
        Me.Representative.Name = "Representative"
        Me.Representative.ToolTipText = "Người đại diện"
        Me.Representative.Visible = False
        '
        'Sale_ID
        '
        Me.Sale_ID.DataPropertyName = "Sale_ID"
        Me.Sale_ID.HeaderText = "Sale_ID"
        Me.Sale_ID.Name = "Sale_ID"
        Me.Sale_ID.Visible = False
        '
        'SaleCode
        '
        Me.SaleCode.DataPropertyName = "SaleCode"
        Me.SaleCode.HeaderText = "Sale Code"
        Me.SaleCode.Name = "SaleCode"
        '
        'SaleName
        '
        Me.SaleName.DataPropertyName = "SaleName"
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle31.ForeColor = System.Drawing.Color.White
        Me.SaleName.DefaultCellStyle = DataGridViewCellStyle31
        Me.SaleName.HeaderText = "Sale Name"
        Me.SaleName.Name = "SaleName"
        '
        'GP20
        '
        Me.GP20.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.GP20.DataPropertyName = "SoLuong20GP"
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle32.ForeColor = System.Drawing.Color.White
        Me.GP20.DefaultCellStyle = DataGridViewCellStyle32
        Me.GP20.HeaderText = "20GP"
        Me.GP20.Name = "GP20"
        Me.GP20.ToolTipText = "20GP"
        Me.GP20.Width = 63
        '
        'GP40
        '
        Me.GP40.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.GP40.DataPropertyName = "SoLuong40GP"
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle33.ForeColor = System.Drawing.Color.White
        Me.GP40.DefaultCellStyle = DataGridViewCellStyle33
        Me.GP40.HeaderText = "40GP"
        Me.GP40.Name = "GP40"
        Me.GP40.ToolTipText = "40GP"
        Me.GP40.Width = 63
        '
        'HC40
        '
        Me.HC40.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.HC40.DataPropertyName = "SoLuong40HC"
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle34.ForeColor = System.Drawing.Color.White
        Me.HC40.DefaultCellStyle = DataGridViewCellStyle34
        Me.HC40.HeaderText = "40HC"
        Me.HC40.Name = "HC40"
        Me.HC40.ToolTipText = "40HC"
        Me.HC40.Width = 63
        '
        'HC45
        '
        Me.HC45.DataPropertyName = "SoLuong45HC"
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle35.ForeColor = System.Drawing.Color.White
        Me.HC45.DefaultCellStyle = DataGridViewCellStyle35
        Me.HC45.HeaderText = "45HC"
        Me.HC45.Name = "HC45"
        Me.HC45.ToolTipText = "45HC"
        '
        'RF20
        '
        Me.RF20.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.RF20.DataPropertyName = "SoLuong20RF"
        DataGridViewCellStyle36.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle36.ForeColor = System.Drawing.Color.White
        Me.RF20.DefaultCellStyle = DataGridViewCellStyle36
        Me.RF20.HeaderText = "20RF"
        Me.RF20.Name = "RF20"
        Me.RF20.ToolTipText = "20RF"
        Me.RF20.Width = 62
        '
        'RF40
        '
        Me.RF40.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.RF40.DataPropertyName = "SoLuong40RF"
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle37.ForeColor = System.Drawing.Color.White
        Me.RF40.DefaultCellStyle = DataGridViewCellStyle37
        Me.RF40.HeaderText = "40RF"
        Me.RF40.Name = "RF40"
        Me.RF40.ToolTipText = "40RF"
        Me.RF40.Width = 62
        '
        'RH40
        '
        Me.RH40.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.RH40.DataPropertyName = "SoLuong40RH"
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle38.ForeColor = System.Drawing.Color.White
        Me.RH40.DefaultCellStyle = DataGridViewCellStyle38
        Me.RH40.HeaderText = "40RH"
        Me.RH40.Name = "RH40"
        Me.RH40.ToolTipText = "40RH"
        Me.RH40.Width = 64
        '
        'OT20
        '
        Me.OT20.DataPropertyName = "SoLuong20OT"
        Me.OT20.HeaderText = "20OT"
        Me.OT20.Name = "OT20"
        '
        'OT40
        '
        Me.OT40.DataPropertyName = "SoLuong40OT"
        Me.OT40.HeaderText = "40OT"
        Me.OT40.Name = "OT40"
        '
        'FR20
        '
        Me.FR20.DataPropertyName = "SoLuong20FR"
        Me.FR20.HeaderText = "20FR"
        Me.FR20.Name = "FR20"
        '
        'FR40
        '
        Me.FR40.DataPropertyName = "SoLuong40FR"
        Me.FR40.HeaderText = "40FR"
        Me.FR40.Name = "FR40"
        '
        'CBM
        '
        Me.CBM.DataPropertyName = "SoLuongCBM"
        Me.CBM.HeaderText = "CBM"
        Me.CBM.Name = "CBM"
        '
        'SpecialEquipment
        '
        Me.SpecialEquipment.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.SpecialEquipment.DataPropertyName = "SpencialEquipment"
        DataGridViewCellStyle39.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle39.ForeColor = System.Drawing.Color.White
        Me.SpecialEquipment.DefaultCellStyle = DataGridViewCellStyle39
        Me.SpecialEquipment.HeaderText = "Spencial Equipment"
        Me.SpecialEquipment.Name = "SpecialEquipment"
        Me.SpecialEquipment.ToolTipText = "Yêu Cầu Đặc Biệt"
        Me.SpecialEquipment.Width = 132
        '
        'Cold
        '
        Me.Cold.DataPropertyName = "Cold"
        DataGridViewCellStyle40.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle40.ForeColor = System.Drawing.Color.White
        Me.Cold.DefaultCellStyle = DataGridViewCellStyle40
        Me.Cold.HeaderText = "Temp"
        Me.Cold.Name = "Cold"
        Me.Cold.ToolTipText = "Nhiệt độ Lạnh"
        '
        'Ventilation
        '
        Me.Ventilation.DataPropertyName = "Ventilation"
        DataGridViewCellStyle41.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle41.ForeColor = System.Drawing.Color.White
        Me.Ventilation.DefaultCellStyle = DataGridViewCellStyle41
        Me.Ventilation.HeaderText = "Ventilation"
        Me.Ventilation.Name = "Ventilation"
        Me.Ventilation.ToolTipText = "Thông Gió"
        '
        'EmptyContainerPlace
        '
        Me.EmptyContainerPlace.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.EmptyContainerPlace.DataPropertyName = "EmptyContainerPlace"
        DataGridViewCellStyle42.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle42.ForeColor = System.Drawing.Color.White
        Me.EmptyContainerPlace.DefaultCellStyle = DataGridViewCellStyle42
        Me.EmptyContainerPlace.HeaderText = "Possition (Empty - Container)"
        Me.EmptyContainerPlace.Name = "EmptyContainerPlace"
        Me.EmptyContainerPlace.ToolTipText = "Đề Nghị Lấy Công Rỗng Tại"
        Me.EmptyContainerPlace.Visible = False
        '
        'PackingWay
        '
        Me.PackingWay.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.PackingWay.DataPropertyName = "PackingWay"
        DataGridViewCellStyle43.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle43.ForeColor = System.Drawing.Color.White
        Me.PackingWay.DefaultCellStyle = DataGridViewCellStyle43
        Me.PackingWay.HeaderText = "Packing Way"
        Me.PackingWay.Name = "PackingWay"
        Me.PackingWay.ToolTipText = "Phương Á Làm Hàng"
        Me.PackingWay.Visible = False
        '
        'CustomsLiquiDate
        '
        Me.CustomsLiquiDate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CustomsLiquiDate.DataPropertyName = "CustomsLiquiDate"
        DataGridViewCellStyle44.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle44.ForeColor = System.Drawing.Color.White
        Me.CustomsLiquiDate.DefaultCellStyle = DataGridViewCellStyle44
        Me.CustomsLiquiDate.HeaderText = "CusToms LiquiDate"
        Me.CustomsLiquiDate.Name = "CustomsLiquiDate"
        Me.CustomsLiquiDate.ToolTipText = "Thanh Lý Hải Quan/Hạ Cảng"
        Me.CustomsLiquiDate.Width = 129
        '
        'ServiceFeeder
        '
        Me.ServiceFeeder.DataPropertyName = "ServiceFeeder"
        Me.ServiceFeeder.HeaderText = "Service Feeder"
        Me.ServiceFeeder.Name = "ServiceFeeder"
        '
        'LocalCargo
        '
        Me.LocalCargo.DataPropertyName = "LocalCargo"
        Me.LocalCargo.HeaderText = "Local Cargo"
        Me.LocalCargo.Name = "LocalCargo"
        Me.LocalCargo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LocalCargo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'EmptyMoving
        '
        Me.EmptyMoving.DataPropertyName = "EmptyMoving"
        Me.EmptyMoving.HeaderText = "Empty Moving"
        Me.EmptyMoving.Name = "EmptyMoving"
        Me.EmptyMoving.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.EmptyMoving.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'TransiteCargo
        '
        Me.TransiteCargo.DataPropertyName = "TransiteCargo"
        Me.TransiteCargo.HeaderText = "Transite Cargo"
        Me.TransiteCargo.Name = "TransiteCargo"
        Me.TransiteCargo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TransiteCargo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'SOC
        '
        Me.SOC.DataPropertyName = "SOC"
        Me.SOC.HeaderText = "SOC"
        Me.SOC.Name = "SOC"
        Me.SOC.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SOC.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'SlotExchange
        '
        Me.SlotExchange.DataPropertyName = "SlotExchange"
        Me.SlotExchange.HeaderText = "Slot Exchange"
        Me.SlotExchange.Name = "SlotExchange"
        Me.SlotExchange.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SlotExchange.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'FOBCargo
        '
        Me.FOBCargo.DataPropertyName = "FOBCargo"
        Me.FOBCargo.HeaderText = "FOB Cargo"
        Me.FOBCargo.Name = "FOBCargo"
        Me.FOBCargo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FOBCargo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'PaymentTerm
        '
        Me.PaymentTerm.DataPropertyName = "PaymentTerm"
        Me.PaymentTerm.HeaderText = "Payment Term"
        Me.PaymentTerm.Name = "PaymentTerm"
        '
        'FirstSendDate
        '
        Me.FirstSendDate.DataPropertyName = "FirstSendDate"
        Me.FirstSendDate.HeaderText = "First Send"
        Me.FirstSendDate.Name = "FirstSendDate"
        '
        'SecondSendDate
        '
        Me.SecondSendDate.DataPropertyName = "SecondSendDate"
        Me.SecondSendDate.HeaderText = "Second Send "
        Me.SecondSendDate.Name = "SecondSendDate"
        '
        'ThirdSendDate
        '
        Me.ThirdSendDate.DataPropertyName = "ThirdSendDate"
        Me.ThirdSendDate.HeaderText = "Third Send"
        Me.ThirdSendDate.Name = "ThirdSendDate"
        '
        'SupplyDate
        '
        Me.SupplyDate.DataPropertyName = "SupplyDate"
        Me.SupplyDate.HeaderText = "Supply Date"
        Me.SupplyDate.Name = "SupplyDate"
        '
        'ClosingTime
        '
        Me.ClosingTime.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ClosingTime.DataPropertyName = "ClosingTime"
        DataGridViewCellStyle45.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle45.ForeColor = System.Drawing.Color.White
        Me.ClosingTime.DefaultCellStyle = DataGridViewCellStyle45
        Me.ClosingTime.HeaderText = "Closing Time"
        Me.ClosingTime.Name = "ClosingTime"
        Me.ClosingTime.ToolTipText = "Thời Hạn Chót Hạ Bãi"
        Me.ClosingTime.Visible = False
        '
        'Tranship
        '
        Me.Tranship.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Tranship.DataPropertyName = "Tranship"
        DataGridViewCellStyle46.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle46.ForeColor = System.Drawing.Color.White
        Me.Tranship.DefaultCellStyle = DataGridViewCellStyle46
        Me.Tranship.HeaderText = "Tranship"
        Me.Tranship.Name = "Tranship"
        Me.Tranship.ToolTipText = "Chuyển tải"
        Me.Tranship.Width = 81
        '
        'LeavingDate
        '
        Me.LeavingDate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.LeavingDate.DataPropertyName = "LeavingDate"
        DataGridViewCellStyle47.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle47.ForeColor = System.Drawing.Color.White
        Me.LeavingDate.DefaultCellStyle = DataGridViewCellStyle47
        Me.LeavingDate.HeaderText = "Leaving Date "
        Me.LeavingDate.Name = "LeavingDate"
        Me.LeavingDate.ToolTipText = "Ngày đi"
        Me.LeavingDate.Visible = False
        '
        'PortOfLoading
        '
        Me.PortOfLoading.DataPropertyName = "PortOfLoading"
        Me.PortOfLoading.HeaderText = "PortOfLoading"
        Me.PortOfLoading.Name = "PortOfLoading"
        '
        'PortOfUnLoading
        '
        Me.PortOfUnLoading.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.PortOfUnLoading.DataPropertyName = "PortOfUnLoading"
        DataGridViewCellStyle48.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle48.ForeColor = System.Drawing.Color.White
        Me.PortOfUnLoading.DefaultCellStyle = DataGridViewCellStyle48
        Me.PortOfUnLoading.HeaderText = "Port Of Unloading"
        Me.PortOfUnLoading.Name = "PortOfUnLoading"
        Me.PortOfUnLoading.ToolTipText = "Cảng dỡ hàng"
        Me.PortOfUnLoading.Visible = False
        '
        'Destination
        '
        Me.Destination.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Destination.DataPropertyName = "Destination"
        DataGridViewCellStyle49.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle49.ForeColor = System.Drawing.Color.White
        Me.Destination.DefaultCellStyle = DataGridViewCellStyle49
        Me.Destination.HeaderText = "Destination"
        Me.Destination.Name = "Destination"
        Me.Destination.ToolTipText = "Đích Cuối Cùng"
        Me.Destination.Visible = False
        '
        'ReMarks
        '
        Me.ReMarks.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ReMarks.DataPropertyName = "Remarks"
        DataGridViewCellStyle50.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle50.ForeColor = System.Drawing.Color.White
        Me.ReMarks.DefaultCellStyle = DataGridViewCellStyle50
        Me.ReMarks.HeaderText = "ReMarks"
        Me.ReMarks.Name = "ReMarks"
        Me.ReMarks.ToolTipText = "Diễn Giải"
        Me.ReMarks.Visible = False
        '
        'MaxWMainPort
        '
        Me.MaxWMainPort.DataPropertyName = "MaxWMainPort"
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle51.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle51.ForeColor = System.Drawing.Color.White
        Me.MaxWMainPort.DefaultCellStyle = DataGridViewCellStyle51
        Me.MaxWMainPort.HeaderText = "Max W Main Port"
        Me.MaxWMainPort.Name = "MaxWMainPort"
        '
        'MaxWLocal
        '
        Me.MaxWLocal.DataPropertyName = "MaxWLocal"
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle52.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle52.ForeColor = System.Drawing.Color.White
        Me.MaxWLocal.DefaultCellStyle = DataGridViewCellStyle52
        Me.MaxWLocal.HeaderText = "Max W. Local"
        Me.MaxWLocal.Name = "MaxWLocal"
        '
        'ContactUs
        '
        Me.ContactUs.DataPropertyName = "ContactUs"
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle53.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle53.ForeColor = System.Drawing.Color.White
        Me.ContactUs.DefaultCellStyle = DataGridViewCellStyle53
        Me.ContactUs.HeaderText = "Contact Us"
        Me.ContactUs.Name = "ContactUs"
        '
        'BookingPerson
        '
        Me.BookingPerson.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.BookingPerson.DataPropertyName = "BookingPerson"
        DataGridViewCellStyle54.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle54.ForeColor = System.Drawing.Color.White
        Me.BookingPerson.DefaultCellStyle = DataGridViewCellStyle54
        Me.BookingPerson.HeaderText = "Booking Person"
        Me.BookingPerson.Name = "BookingPerson"
        Me.BookingPerson.ToolTipText = "Ngừơi Booking"
        Me.BookingPerson.Visible = False
        '
        'BookingDate
        '
        Me.BookingDate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.BookingDate.DataPropertyName = "BookingDate"
        DataGridViewCellStyle55.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle55.ForeColor = System.Drawing.Color.White
        Me.BookingDate.DefaultCellStyle = DataGridViewCellStyle55
        Me.BookingDate.HeaderText = "Booking Date"
        Me.BookingDate.Name = "BookingDate"
        Me.BookingDate.ToolTipText = "Ngày Booking"
        Me.BookingDate.Visible = False
        '
        'CloseTime
        '
        Me.CloseTime.DataPropertyName = "CloseTime"
        DataGridViewCellStyle56.BackColor = System.Drawing.Color.DarkSlateGray
        Me.CloseTime.DefaultCellStyle = DataGridViewCellStyle56
        Me.CloseTime.HeaderText = "Close Time"
        Me.CloseTime.Name = "CloseTime"
        Me.CloseTime.ReadOnly = True
        Me.CloseTime.Visible = False
        '
        'Approve
        '
        Me.Approve.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Approve.DataPropertyName = "Approve"
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle57.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle57.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle57.NullValue = False
        Me.Approve.DefaultCellStyle = DataGridViewCellStyle57
        Me.Approve.HeaderText = "Approve"
        Me.Approve.Name = "Approve"
        Me.Approve.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Approve.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Approve.ToolTipText = "Duyệt"
        Me.Approve.Visible = False
        '
        'Continued
        '
        Me.Continued.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Continued.DataPropertyName = "Continued"
        Me.Continued.HeaderText = "Continued"
        Me.Continued.Name = "Continued"
        Me.Continued.Visible = False
        '
        'Editable
        '
        Me.Editable.DataPropertyName = "Editable"
        Me.Editable.HeaderText = "Editable"
        Me.Editable.Name = "Editable"
        Me.Editable.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Editable.Visible = False
        Me.Editable.Width = 59
        '
        'UserId
        '
        Me.UserId.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.UserId.DataPropertyName = "UserId"
        DataGridViewCellStyle58.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle58.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle58.ForeColor = System.Drawing.Color.White
        Me.UserId.DefaultCellStyle = DataGridViewCellStyle58
        Me.UserId.HeaderText = "User Update"
        Me.UserId.Name = "UserId"
        Me.UserId.ToolTipText = "Ngừuơi Cập Nhật"
        Me.UserId.Visible = False
        '
        'UpdateTime
        '
        Me.UpdateTime.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.UpdateTime.DataPropertyName = "UpdateTime"
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle59.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle59.ForeColor = System.Drawing.Color.White
        Me.UpdateTime.DefaultCellStyle = DataGridViewCellStyle59
        Me.UpdateTime.HeaderText = "Date Update"
        Me.UpdateTime.Name = "UpdateTime"
        Me.UpdateTime.ToolTipText = "Ngày Cập Nhật"
        Me.UpdateTime.Visible = False
        '
        'cboFind
        '
        Me.cboFind.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cboFind.FormattingEnabled = True
        Me.cboFind.Location = New System.Drawing.Point(-24, -4)
        Me.cboFind.Name = "cboFind"
        Me.cboFind.Size = New System.Drawing.Size(119, 22)
        Me.cboFind.TabIndex = 30
        '
        'cmdFind
        '
        Me.cmdFind.ForeColor = System.Drawing.Color.Blue
        Me.cmdFind.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdFind.Location = New System.Drawing.Point(588, -3)
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.Size = New System.Drawing.Size(77, 21)
        Me.cmdFind.TabIndex = 32
        Me.cmdFind.Text = "&Find"
        Me.cmdFind.UseVisualStyleBackColor = True
        '
        'frmCongnoHandling
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(961, 582)
        Me.Controls.Add(Me.grpCopy)
        Me.Controls.Add(Me.fraUpdate)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.txtContainerOutboundNotify)
        Me.Controls.Add(Me.dgdContianerOutboundNotify)
        Me.Controls.Add(Me.cboFind)
        Me.Controls.Add(Me.cmdFind)
        Me.Name = "frmCongnoHandling"
        Me.Text = "Công nợ Handling-Commission"
        Me.grpCopy.ResumeLayout(False)
        Me.grpCopy.PerformLayout()
        Me.fraUpdate.ResumeLayout(False)
        Me.tab.ResumeLayout(False)
        Me.tab.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.dgdCongnoKhachHang, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgdCongNohangTau, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgdFreight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        CType(Me.dgdContianerOutboundNotify, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

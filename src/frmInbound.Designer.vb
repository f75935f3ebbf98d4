Partial Class frmInbound
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
     <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.cboMBL = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.chkfreight = New System.Windows.Forms.CheckBox
        Me.chkbill = New System.Windows.Forms.CheckBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.cboCopyHBLFrom = New System.Windows.Forms.ComboBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.cmdExitCopy = New System.Windows.Forms.Button
        Me.cmdOKCopy = New System.Windows.Forms.Button
        Me.cboCopyHBL = New System.Windows.Forms.ComboBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.CHKVND = New System.Windows.Forms.RadioButton
        Me.CHKUSd = New System.Windows.Forms.RadioButton
        Me.Label50 = New System.Windows.Forms.Label
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.cboCusDebitIn = New System.Windows.Forms.ComboBox
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.Label124 = New System.Windows.Forms.Label
        Me.Button15 = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.cboCantruDeCre = New System.Windows.Forms.ComboBox
        Me.cmdCal = New System.Windows.Forms.Button
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.txtTongKhoi = New System.Windows.Forms.TextBox
        Me.txtTongKg = New System.Windows.Forms.TextBox
        Me.txtTongKien = New System.Windows.Forms.TextBox
        Me.cmdJOB = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.cboCusCreditIn = New System.Windows.Forms.ComboBox
        Me.Button8 = New System.Windows.Forms.Button
        Me.dgdHBL = New System.Windows.Forms.DataGridView
        Me.BLIB_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.order = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.REF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MBL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HBL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Shipper = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Consignee = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Notify = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NoDebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NoCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.continued = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.editable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Approve = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.UserUpdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DateUpdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyFromToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportXlsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ArriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DebitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CreditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CấnTrừDeCreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EManifestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CoverSheetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JobProfitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ArrivalDOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FormLableInBoundToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReportDEMDETToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DischargedListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportEDIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Button1 = New System.Windows.Forms.Button
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ThToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.XóaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip4 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip5 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtHBL = New System.Windows.Forms.TextBox
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOKAll = New System.Windows.Forms.Button
        Me.txtMBL = New System.Windows.Forms.TextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.chkair = New System.Windows.Forms.RadioButton
        Me.chkconsol = New System.Windows.Forms.RadioButton
        Me.chklcl = New System.Windows.Forms.RadioButton
        Me.chkfcl = New System.Windows.Forms.RadioButton
        Me.TabPage13 = New System.Windows.Forms.TabPage
        Me.Label165 = New System.Windows.Forms.Label
        Me.txtsumSelect1 = New System.Windows.Forms.TextBox
        Me.Button26 = New System.Windows.Forms.Button
        Me.Label49 = New System.Windows.Forms.Label
        Me.txtNoCredit = New System.Windows.Forms.TextBox
        Me.txtpricenotaxvndcredit = New System.Windows.Forms.TextBox
        Me.txtinvoicenocredit = New System.Windows.Forms.TextBox
        Me.txtinvoicecredit = New System.Windows.Forms.TextBox
        Me.txtpricetaxcredit = New System.Windows.Forms.TextBox
        Me.txtexcredit = New System.Windows.Forms.TextBox
        Me.txtunitpricecredit = New System.Windows.Forms.TextBox
        Me.txtquantitycredit = New System.Windows.Forms.TextBox
        Me.txtremarkscredit = New System.Windows.Forms.TextBox
        Me.txtpricecredit = New System.Windows.Forms.TextBox
        Me.txttaxcredit = New System.Windows.Forms.TextBox
        Me.txtunitcredit = New System.Windows.Forms.TextBox
        Me.txtpricenotaxcredit = New System.Windows.Forms.TextBox
        Me.txtcurrcredit = New System.Windows.Forms.TextBox
        Me.Label247 = New System.Windows.Forms.Label
        Me.chkpaycredit = New System.Windows.Forms.CheckBox
        Me.Label248 = New System.Windows.Forms.Label
        Me.cmdcancel_credit = New System.Windows.Forms.Button
        Me.cmdok_credit = New System.Windows.Forms.Button
        Me.cmdnguoccredit = New System.Windows.Forms.Button
        Me.Label249 = New System.Windows.Forms.Label
        Me.Label250 = New System.Windows.Forms.Label
        Me.Label251 = New System.Windows.Forms.Label
        Me.Label252 = New System.Windows.Forms.Label
        Me.chkoscredit = New System.Windows.Forms.CheckBox
        Me.Label253 = New System.Windows.Forms.Label
        Me.Label254 = New System.Windows.Forms.Label
        Me.Label255 = New System.Windows.Forms.Label
        Me.cbocuscredit = New System.Windows.Forms.ComboBox
        Me.cboitemcredit = New System.Windows.Forms.ComboBox
        Me.Label256 = New System.Windows.Forms.Label
        Me.Label257 = New System.Windows.Forms.Label
        Me.Label258 = New System.Windows.Forms.Label
        Me.Label259 = New System.Windows.Forms.Label
        Me.Label260 = New System.Windows.Forms.Label
        Me.Label261 = New System.Windows.Forms.Label
        Me.Label262 = New System.Windows.Forms.Label
        Me.Label263 = New System.Windows.Forms.Label
        Me.dgdCreditGrid = New System.Windows.Forms.DataGridView
        Me.inboundfreightid_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.inboundid_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.customerid_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.company_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.itemid_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Item_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.currency_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.containertype_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.quantity_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.unitprice_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pricetruocthue_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tigia_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pricenotaxvnd_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.taxprice_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pricethue_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.price_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.note_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.paycheck_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Os_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngay_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngayhoadon_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ApproveCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.userupdatecredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dateupdatecredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage12 = New System.Windows.Forms.TabPage
        Me.Label169 = New System.Windows.Forms.Label
        Me.txtsumSelect = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.cboquotationNo = New System.Windows.Forms.ComboBox
        Me.Button19 = New System.Windows.Forms.Button
        Me.chkshowArrival = New System.Windows.Forms.CheckBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.txtNoDebit = New System.Windows.Forms.TextBox
        Me.txtpricenotaxvnddebit = New System.Windows.Forms.TextBox
        Me.txtinvoicenodebit = New System.Windows.Forms.TextBox
        Me.txtinvoicedebit = New System.Windows.Forms.TextBox
        Me.txtpricetaxdebit = New System.Windows.Forms.TextBox
        Me.txtexdebit = New System.Windows.Forms.TextBox
        Me.txtunitpricedebit = New System.Windows.Forms.TextBox
        Me.txtquantitydebit = New System.Windows.Forms.TextBox
        Me.txtremarksdebit = New System.Windows.Forms.TextBox
        Me.txtpricedebit = New System.Windows.Forms.TextBox
        Me.txttaxdebit = New System.Windows.Forms.TextBox
        Me.txtunitdebit = New System.Windows.Forms.TextBox
        Me.txtpricenotaxdebit = New System.Windows.Forms.TextBox
        Me.txtcurrdebit = New System.Windows.Forms.TextBox
        Me.Label246 = New System.Windows.Forms.Label
        Me.chkpaydebit = New System.Windows.Forms.CheckBox
        Me.Label245 = New System.Windows.Forms.Label
        Me.cmdcancel_debit = New System.Windows.Forms.Button
        Me.cmdok_debit = New System.Windows.Forms.Button
        Me.cmdnguocdebit = New System.Windows.Forms.Button
        Me.Label230 = New System.Windows.Forms.Label
        Me.Label231 = New System.Windows.Forms.Label
        Me.Label232 = New System.Windows.Forms.Label
        Me.Label233 = New System.Windows.Forms.Label
        Me.chkosdebit = New System.Windows.Forms.CheckBox
        Me.Label234 = New System.Windows.Forms.Label
        Me.Label235 = New System.Windows.Forms.Label
        Me.Label236 = New System.Windows.Forms.Label
        Me.cbocusdebit = New System.Windows.Forms.ComboBox
        Me.cboitemdebit = New System.Windows.Forms.ComboBox
        Me.Label237 = New System.Windows.Forms.Label
        Me.Label238 = New System.Windows.Forms.Label
        Me.Label239 = New System.Windows.Forms.Label
        Me.Label240 = New System.Windows.Forms.Label
        Me.Label241 = New System.Windows.Forms.Label
        Me.Label242 = New System.Windows.Forms.Label
        Me.Label243 = New System.Windows.Forms.Label
        Me.Label244 = New System.Windows.Forms.Label
        Me.dgddebitGrid = New System.Windows.Forms.DataGridView
        Me.inboundfreightid_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.inboundid_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.customerid_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.company_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.itemid_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Item_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.currency_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.containertype_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.quantity_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.unitprice_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pricetruocthue_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tigia_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pricenotaxvnd_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.taxprice_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pricethue_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.price_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.note_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.paycheck_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Os_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.showarrival = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngay_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngayhoadon_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.approveDebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.userUpdateDebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dateUpdatedebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage11 = New System.Windows.Forms.TabPage
        Me.Label109 = New System.Windows.Forms.Label
        Me.txtghichu = New System.Windows.Forms.TextBox
        Me.txtloaihang = New System.Windows.Forms.TextBox
        Me.txtdiadiemgiaohang = New System.Windows.Forms.TextBox
        Me.txtnotify2 = New System.Windows.Forms.TextBox
        Me.txtnotify1 = New System.Windows.Forms.TextBox
        Me.Label108 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.cbocangDen = New System.Windows.Forms.ComboBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.txtsohoso = New System.Windows.Forms.TextBox
        Me.txtNameOfShip = New System.Windows.Forms.TextBox
        Me.txtconsignee_Manifest = New System.Windows.Forms.TextBox
        Me.txtconsigner = New System.Windows.Forms.TextBox
        Me.txtCallSign = New System.Windows.Forms.TextBox
        Me.txtIMONumber = New System.Windows.Forms.TextBox
        Me.txtNumberAndKindOfPackage = New System.Windows.Forms.TextBox
        Me.txtMasterBillNumber = New System.Windows.Forms.TextBox
        Me.txtBillOfLading = New System.Windows.Forms.TextBox
        Me.txtnamdangky = New System.Windows.Forms.TextBox
        Me.Label84 = New System.Windows.Forms.Label
        Me.txtDepartureDate = New System.Windows.Forms.MaskedTextBox
        Me.txtdateOfMasterBill = New System.Windows.Forms.MaskedTextBox
        Me.txtDateOfBillOfLading = New System.Windows.Forms.MaskedTextBox
        Me.txtDateTimeOfArrivalDeparture = New System.Windows.Forms.MaskedTextBox
        Me.cboDocumentFunction = New System.Windows.Forms.ComboBox
        Me.cboLoaichuyendi = New System.Windows.Forms.ComboBox
        Me.cboPortOfUnload = New System.Windows.Forms.ComboBox
        Me.cboPortOfLoad = New System.Windows.Forms.ComboBox
        Me.cboPortOfDestination = New System.Windows.Forms.ComboBox
        Me.cboportOftransit = New System.Windows.Forms.ComboBox
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.Button49 = New System.Windows.Forms.Button
        Me.txtType = New System.Windows.Forms.ComboBox
        Me.dgdContainers = New System.Windows.Forms.DataGridView
        Me.INboundContainersID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.INboundID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.containerNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.containerType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.seal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sokien = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.type = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sokg = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sokhoi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Button50 = New System.Windows.Forms.Button
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.txttype_ = New System.Windows.Forms.TextBox
        Me.txtCBM = New System.Windows.Forms.TextBox
        Me.txtsoKg = New System.Windows.Forms.TextBox
        Me.txtsoKien = New System.Windows.Forms.TextBox
        Me.txtSeal = New System.Windows.Forms.TextBox
        Me.txtContainerNo = New System.Windows.Forms.TextBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.PICHinh = New System.Windows.Forms.PictureBox
        Me.dgdHinh = New System.Windows.Forms.DataGridView
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.txtSFileName = New System.Windows.Forms.TextBox
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel
        Me.cboduongdan = New System.Windows.Forms.ComboBox
        Me.Label125 = New System.Windows.Forms.Label
        Me.dgdThemhinh = New System.Windows.Forms.DataGridView
        Me.hinhID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.blob_idHinh = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.path = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmdOKHinh = New DevComponents.DotNetBar.ButtonX
        Me.cmdCancelHinh = New DevComponents.DotNetBar.ButtonX
        Me.Containers = New System.Windows.Forms.TabPage
        Me.Label82 = New System.Windows.Forms.Label
        Me.txthscode = New System.Windows.Forms.TextBox
        Me.txtSaycontainer = New System.Windows.Forms.TextBox
        Me.txtPackages = New System.Windows.Forms.TextBox
        Me.txtCBM9 = New System.Windows.Forms.TextBox
        Me.txtCBM8 = New System.Windows.Forms.TextBox
        Me.txtsoKg9 = New System.Windows.Forms.TextBox
        Me.txtsoKg8 = New System.Windows.Forms.TextBox
        Me.txtsoKien9 = New System.Windows.Forms.TextBox
        Me.txtsoKien8 = New System.Windows.Forms.TextBox
        Me.txtSeal9 = New System.Windows.Forms.TextBox
        Me.txtSeal8 = New System.Windows.Forms.TextBox
        Me.txtType9 = New System.Windows.Forms.TextBox
        Me.txtType8 = New System.Windows.Forms.TextBox
        Me.txtContainerNo9 = New System.Windows.Forms.TextBox
        Me.txtContainerNo8 = New System.Windows.Forms.TextBox
        Me.txtCBM7 = New System.Windows.Forms.TextBox
        Me.txtCBM6 = New System.Windows.Forms.TextBox
        Me.txtCBM5 = New System.Windows.Forms.TextBox
        Me.txtCBM4 = New System.Windows.Forms.TextBox
        Me.txtCBM3 = New System.Windows.Forms.TextBox
        Me.txtCBM2 = New System.Windows.Forms.TextBox
        Me.txtsoKg7 = New System.Windows.Forms.TextBox
        Me.txtsoKg6 = New System.Windows.Forms.TextBox
        Me.txtsoKg5 = New System.Windows.Forms.TextBox
        Me.txtsoKg4 = New System.Windows.Forms.TextBox
        Me.txtsoKg3 = New System.Windows.Forms.TextBox
        Me.txtsoKg2 = New System.Windows.Forms.TextBox
        Me.txtsoKien7 = New System.Windows.Forms.TextBox
        Me.txtsoKien6 = New System.Windows.Forms.TextBox
        Me.txtsoKien5 = New System.Windows.Forms.TextBox
        Me.txtsoKien4 = New System.Windows.Forms.TextBox
        Me.txtsoKien3 = New System.Windows.Forms.TextBox
        Me.txtsoKien2 = New System.Windows.Forms.TextBox
        Me.txtSeal7 = New System.Windows.Forms.TextBox
        Me.txtSeal6 = New System.Windows.Forms.TextBox
        Me.txtSeal5 = New System.Windows.Forms.TextBox
        Me.txtSeal3 = New System.Windows.Forms.TextBox
        Me.txtSeal2 = New System.Windows.Forms.TextBox
        Me.txtType6 = New System.Windows.Forms.TextBox
        Me.txtType7 = New System.Windows.Forms.TextBox
        Me.txtContainerNo7 = New System.Windows.Forms.TextBox
        Me.txtContainerNo6 = New System.Windows.Forms.TextBox
        Me.txtType5 = New System.Windows.Forms.TextBox
        Me.txtContainerNo5 = New System.Windows.Forms.TextBox
        Me.txtSeal4 = New System.Windows.Forms.TextBox
        Me.txtType4 = New System.Windows.Forms.TextBox
        Me.txtContainerNo4 = New System.Windows.Forms.TextBox
        Me.txtType3 = New System.Windows.Forms.TextBox
        Me.txtContainerNo3 = New System.Windows.Forms.TextBox
        Me.txtType2 = New System.Windows.Forms.TextBox
        Me.txtContainerNo2 = New System.Windows.Forms.TextBox
        Me.txtCBM1 = New System.Windows.Forms.TextBox
        Me.txtsoKg1 = New System.Windows.Forms.TextBox
        Me.txtsoKien1 = New System.Windows.Forms.TextBox
        Me.txtSeal1 = New System.Windows.Forms.TextBox
        Me.txtType1 = New System.Windows.Forms.TextBox
        Me.txtContainerNo1 = New System.Windows.Forms.TextBox
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.txtShippingMarks = New System.Windows.Forms.TextBox
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.Label168 = New System.Windows.Forms.Label
        Me.Label167 = New System.Windows.Forms.Label
        Me.Label166 = New System.Windows.Forms.Label
        Me.tongkhoi = New System.Windows.Forms.TextBox
        Me.tongkg = New System.Windows.Forms.TextBox
        Me.tongkien = New System.Windows.Forms.TextBox
        Me.loai2 = New System.Windows.Forms.ComboBox
        Me.txttongsoluong2 = New System.Windows.Forms.TextBox
        Me.loai1 = New System.Windows.Forms.ComboBox
        Me.txttongsoluong1 = New System.Windows.Forms.TextBox
        Me.loai = New System.Windows.Forms.ComboBox
        Me.txttongsoluong = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label57 = New System.Windows.Forms.Label
        Me.cboops = New System.Windows.Forms.ComboBox
        Me.cbopodCode = New System.Windows.Forms.ComboBox
        Me.cboPOL = New System.Windows.Forms.ComboBox
        Me.cboitemALVARA = New System.Windows.Forms.ComboBox
        Me.Label127 = New System.Windows.Forms.Label
        Me.TXTTKHQ = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtChargeA = New System.Windows.Forms.TextBox
        Me.txteta = New System.Windows.Forms.MaskedTextBox
        Me.txtetd = New System.Windows.Forms.MaskedTextBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.txtPaidReceived = New System.Windows.Forms.TextBox
        Me.txtRemarks = New System.Windows.Forms.TextBox
        Me.txtBKKComm = New System.Windows.Forms.TextBox
        Me.txtSentHPG = New System.Windows.Forms.TextBox
        Me.txtManifest = New System.Windows.Forms.TextBox
        Me.txtKho = New System.Windows.Forms.TextBox
        Me.txtVoyage = New System.Windows.Forms.TextBox
        Me.txtVessel = New System.Windows.Forms.TextBox
        Me.txtBL_Type = New System.Windows.Forms.TextBox
        Me.txtTerms = New System.Windows.Forms.TextBox
        Me.txtRef = New System.Windows.Forms.TextBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.txtDest = New System.Windows.Forms.ComboBox
        Me.txtDel = New System.Windows.Forms.ComboBox
        Me.txtPOD = New System.Windows.Forms.ComboBox
        Me.txtPOL = New System.Windows.Forms.ComboBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.chkClose = New System.Windows.Forms.CheckBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Label16 = New System.Windows.Forms.Label
        Me.cboSale = New System.Windows.Forms.ComboBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.cboagency = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.cboCarrier = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.cboCY = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.dtpETA = New System.Windows.Forms.DateTimePicker
        Me.Label8 = New System.Windows.Forms.Label
        Me.dtpETD = New System.Windows.Forms.DateTimePicker
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtNgayNhanlenh = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.chkNhanlenh = New System.Windows.Forms.CheckBox
        Me.txtNguoinhanlenh = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Label37 = New System.Windows.Forms.Label
        Me.cboemail = New System.Windows.Forms.ComboBox
        Me.cboSCN = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.cboCustomerShipper = New System.Windows.Forms.ComboBox
        Me.cmdchonShipper = New System.Windows.Forms.Button
        Me.cmdcode = New System.Windows.Forms.Button
        Me.txtcode = New System.Windows.Forms.TextBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.txtAgencyName = New System.Windows.Forms.TextBox
        Me.txtNotify = New System.Windows.Forms.TextBox
        Me.txtConsignee = New System.Windows.Forms.TextBox
        Me.txtShipper = New System.Windows.Forms.TextBox
        Me.cboShipper = New System.Windows.Forms.ComboBox
        Me.cboNotify = New System.Windows.Forms.ComboBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.lblConsignee = New System.Windows.Forms.Label
        Me.cboConsignee = New System.Windows.Forms.ComboBox
        Me.lblNotify = New System.Windows.Forms.Label
        Me.lblShipper = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.chkinTheodoi = New System.Windows.Forms.CheckBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtbangoc = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.txtngaychungtu = New System.Windows.Forms.TextBox
        Me.dgdtheodoi = New System.Windows.Forms.DataGridView
        Me.outboundid_Theodoi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.theodoilohangID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.items = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.remarks = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Timer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngaychungtu = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bangoc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.intheodoi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.validUser = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.userupdate_theodoi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dateupdate_theodoi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuStrip6 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtValidUser = New System.Windows.Forms.TextBox
        Me.cmdselect = New System.Windows.Forms.Button
        Me.cboUser = New System.Windows.Forms.ComboBox
        Me.cmdcanceltheodoi = New System.Windows.Forms.Button
        Me.cmdoktheodoi = New System.Windows.Forms.Button
        Me.txtTimer = New System.Windows.Forms.TextBox
        Me.cboitems = New System.Windows.Forms.ComboBox
        Me.txtRemarks_theodoi = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.txtprofit = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.txttongchi = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txttongthu = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.cmdcancelCashloan = New System.Windows.Forms.Button
        Me.cmdOKcashLoan = New System.Windows.Forms.Button
        Me.txtCashLoanDetails = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.txtlower = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.txtCapital = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.txtdateOfRepayment = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.cbocurrency = New System.Windows.Forms.ComboBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.txtDateOfLoan = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.txtPurposes = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.dgdcashloan = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuStrip7 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Button14 = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.dgdHBL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.ContextMenuStrip3.SuspendLayout()
        Me.ContextMenuStrip4.SuspendLayout()
        Me.ContextMenuStrip5.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        CType(Me.dgdCreditGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage12.SuspendLayout()
        CType(Me.dgddebitGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage11.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        CType(Me.dgdContainers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.PICHinh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgdHinh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        CType(Me.dgdThemhinh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Containers.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.dgdtheodoi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip6.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        CType(Me.dgdcashloan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip7.SuspendLayout()
        Me.SuspendLayout()
        '
        'cboMBL
        '
        Me.cboMBL.FormattingEnabled = True
        Me.cboMBL.Location = New System.Drawing.Point(9, 54)
        Me.cboMBL.Name = "cboMBL"
        Me.cboMBL.Size = New System.Drawing.Size(210, 21)
        Me.cboMBL.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label1.Location = New System.Drawing.Point(6, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Ref :"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox12)
        Me.GroupBox1.Controls.Add(Me.cmdCal)
        Me.GroupBox1.Controls.Add(Me.Label63)
        Me.GroupBox1.Controls.Add(Me.Label62)
        Me.GroupBox1.Controls.Add(Me.Label61)
        Me.GroupBox1.Controls.Add(Me.txtTongKhoi)
        Me.GroupBox1.Controls.Add(Me.txtTongKg)
        Me.GroupBox1.Controls.Add(Me.txtTongKien)
        Me.GroupBox1.Controls.Add(Me.cmdJOB)
        Me.GroupBox1.Controls.Add(Me.Button13)
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Controls.Add(Me.dgdHBL)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cboMBL)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(996, 172)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkfreight)
        Me.GroupBox3.Controls.Add(Me.chkbill)
        Me.GroupBox3.Controls.Add(Me.Label65)
        Me.GroupBox3.Controls.Add(Me.cboCopyHBLFrom)
        Me.GroupBox3.Controls.Add(Me.Label47)
        Me.GroupBox3.Controls.Add(Me.cmdExitCopy)
        Me.GroupBox3.Controls.Add(Me.cmdOKCopy)
        Me.GroupBox3.Controls.Add(Me.cboCopyHBL)
        Me.GroupBox3.Location = New System.Drawing.Point(467, 25)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(512, 79)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Copy from Bill No."
        Me.GroupBox3.Visible = False
        '
        'chkfreight
        '
        Me.chkfreight.AutoSize = True
        Me.chkfreight.Location = New System.Drawing.Point(147, 50)
        Me.chkfreight.Name = "chkfreight"
        Me.chkfreight.Size = New System.Drawing.Size(58, 17)
        Me.chkfreight.TabIndex = 75
        Me.chkfreight.Text = "Freight"
        Me.chkfreight.UseVisualStyleBackColor = True
        '
        'chkbill
        '
        Me.chkbill.AutoSize = True
        Me.chkbill.Checked = True
        Me.chkbill.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkbill.Location = New System.Drawing.Point(97, 50)
        Me.chkbill.Name = "chkbill"
        Me.chkbill.Size = New System.Drawing.Size(39, 17)
        Me.chkbill.TabIndex = 74
        Me.chkbill.Text = "Bill"
        Me.chkbill.UseVisualStyleBackColor = True
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(54, 24)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(36, 13)
        Me.Label65.TabIndex = 73
        Me.Label65.Text = "From :"
        '
        'cboCopyHBLFrom
        '
        Me.cboCopyHBLFrom.FormattingEnabled = True
        Me.cboCopyHBLFrom.Location = New System.Drawing.Point(354, 20)
        Me.cboCopyHBLFrom.Name = "cboCopyHBLFrom"
        Me.cboCopyHBLFrom.Size = New System.Drawing.Size(152, 21)
        Me.cboCopyHBLFrom.TabIndex = 72
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(283, 24)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(50, 13)
        Me.Label47.TabIndex = 71
        Me.Label47.Text = "--->   To :"
        '
        'cmdExitCopy
        '
        Me.cmdExitCopy.Location = New System.Drawing.Point(462, 46)
        Me.cmdExitCopy.Name = "cmdExitCopy"
        Me.cmdExitCopy.Size = New System.Drawing.Size(42, 23)
        Me.cmdExitCopy.TabIndex = 2
        Me.cmdExitCopy.Text = "Exit"
        Me.cmdExitCopy.UseVisualStyleBackColor = True
        '
        'cmdOKCopy
        '
        Me.cmdOKCopy.Location = New System.Drawing.Point(414, 46)
        Me.cmdOKCopy.Name = "cmdOKCopy"
        Me.cmdOKCopy.Size = New System.Drawing.Size(42, 23)
        Me.cmdOKCopy.TabIndex = 1
        Me.cmdOKCopy.Text = "OK"
        Me.cmdOKCopy.UseVisualStyleBackColor = True
        '
        'cboCopyHBL
        '
        Me.cboCopyHBL.BackColor = System.Drawing.Color.LightYellow
        Me.cboCopyHBL.ForeColor = System.Drawing.Color.Navy
        Me.cboCopyHBL.FormattingEnabled = True
        Me.cboCopyHBL.Location = New System.Drawing.Point(96, 20)
        Me.cboCopyHBL.Name = "cboCopyHBL"
        Me.cboCopyHBL.Size = New System.Drawing.Size(167, 21)
        Me.cboCopyHBL.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CHKVND)
        Me.GroupBox4.Controls.Add(Me.CHKUSd)
        Me.GroupBox4.Controls.Add(Me.Label50)
        Me.GroupBox4.Controls.Add(Me.Button9)
        Me.GroupBox4.Controls.Add(Me.Button10)
        Me.GroupBox4.Controls.Add(Me.cboCusDebitIn)
        Me.GroupBox4.Location = New System.Drawing.Point(249, 19)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(308, 79)
        Me.GroupBox4.TabIndex = 72
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Debit Note"
        Me.GroupBox4.Visible = False
        '
        'CHKVND
        '
        Me.CHKVND.AutoSize = True
        Me.CHKVND.Checked = True
        Me.CHKVND.Location = New System.Drawing.Point(113, 49)
        Me.CHKVND.Name = "CHKVND"
        Me.CHKVND.Size = New System.Drawing.Size(48, 17)
        Me.CHKVND.TabIndex = 77
        Me.CHKVND.TabStop = True
        Me.CHKVND.Text = "VND"
        Me.CHKVND.UseVisualStyleBackColor = True
        '
        'CHKUSd
        '
        Me.CHKUSd.AutoSize = True
        Me.CHKUSd.Location = New System.Drawing.Point(59, 48)
        Me.CHKUSd.Name = "CHKUSd"
        Me.CHKUSd.Size = New System.Drawing.Size(34, 17)
        Me.CHKUSd.TabIndex = 76
        Me.CHKUSd.Text = "..."
        Me.CHKUSd.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(26, 24)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(34, 13)
        Me.Label50.TabIndex = 71
        Me.Label50.Text = "Cus. :"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(258, 46)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(42, 23)
        Me.Button9.TabIndex = 2
        Me.Button9.Text = "Exit"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(210, 46)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(42, 23)
        Me.Button10.TabIndex = 1
        Me.Button10.Text = "OK"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'cboCusDebitIn
        '
        Me.cboCusDebitIn.FormattingEnabled = True
        Me.cboCusDebitIn.Location = New System.Drawing.Point(63, 19)
        Me.cboCusDebitIn.Name = "cboCusDebitIn"
        Me.cboCusDebitIn.Size = New System.Drawing.Size(239, 21)
        Me.cboCusDebitIn.TabIndex = 0
        '
        'GroupBox12
        '
        Me.GroupBox12.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.GroupBox12.Controls.Add(Me.Label124)
        Me.GroupBox12.Controls.Add(Me.Button15)
        Me.GroupBox12.Controls.Add(Me.Button16)
        Me.GroupBox12.Controls.Add(Me.cboCantruDeCre)
        Me.GroupBox12.Location = New System.Drawing.Point(240, 64)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(308, 79)
        Me.GroupBox12.TabIndex = 235
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Cấn trừ De/Cre"
        Me.GroupBox12.Visible = False
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(26, 24)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(34, 13)
        Me.Label124.TabIndex = 71
        Me.Label124.Text = "Cus. :"
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(258, 46)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(42, 23)
        Me.Button15.TabIndex = 2
        Me.Button15.Text = "Exit"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(210, 46)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(42, 23)
        Me.Button16.TabIndex = 1
        Me.Button16.Text = "OK"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'cboCantruDeCre
        '
        Me.cboCantruDeCre.FormattingEnabled = True
        Me.cboCantruDeCre.Location = New System.Drawing.Point(63, 19)
        Me.cboCantruDeCre.Name = "cboCantruDeCre"
        Me.cboCantruDeCre.Size = New System.Drawing.Size(239, 21)
        Me.cboCantruDeCre.TabIndex = 0
        '
        'cmdCal
        '
        Me.cmdCal.Location = New System.Drawing.Point(6, 110)
        Me.cmdCal.Name = "cmdCal"
        Me.cmdCal.Size = New System.Drawing.Size(57, 23)
        Me.cmdCal.TabIndex = 82
        Me.cmdCal.Text = "Cal"
        Me.cmdCal.UseVisualStyleBackColor = True
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label63.Location = New System.Drawing.Point(69, 149)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(34, 13)
        Me.Label63.TabIndex = 81
        Me.Label63.Text = "Khối :"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label62.Location = New System.Drawing.Point(69, 130)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(26, 13)
        Me.Label62.TabIndex = 80
        Me.Label62.Text = "Kg :"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label61.Location = New System.Drawing.Point(69, 113)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(34, 13)
        Me.Label61.TabIndex = 79
        Me.Label61.Text = "Kiện :"
        '
        'txtTongKhoi
        '
        Me.txtTongKhoi.Location = New System.Drawing.Point(106, 146)
        Me.txtTongKhoi.Name = "txtTongKhoi"
        Me.txtTongKhoi.Size = New System.Drawing.Size(113, 20)
        Me.txtTongKhoi.TabIndex = 78
        '
        'txtTongKg
        '
        Me.txtTongKg.Location = New System.Drawing.Point(106, 127)
        Me.txtTongKg.Name = "txtTongKg"
        Me.txtTongKg.Size = New System.Drawing.Size(113, 20)
        Me.txtTongKg.TabIndex = 77
        '
        'txtTongKien
        '
        Me.txtTongKien.Location = New System.Drawing.Point(106, 108)
        Me.txtTongKien.Name = "txtTongKien"
        Me.txtTongKien.Size = New System.Drawing.Size(113, 20)
        Me.txtTongKien.TabIndex = 76
        '
        'cmdJOB
        '
        Me.cmdJOB.Location = New System.Drawing.Point(63, 81)
        Me.cmdJOB.Name = "cmdJOB"
        Me.cmdJOB.Size = New System.Drawing.Size(75, 23)
        Me.cmdJOB.TabIndex = 75
        Me.cmdJOB.Text = "JOB"
        Me.cmdJOB.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(87, 12)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(75, 23)
        Me.Button13.TabIndex = 74
        Me.Button13.Text = "Search..."
        Me.Button13.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label51)
        Me.GroupBox5.Controls.Add(Me.Button11)
        Me.GroupBox5.Controls.Add(Me.Button12)
        Me.GroupBox5.Controls.Add(Me.cboCusCreditIn)
        Me.GroupBox5.Location = New System.Drawing.Point(585, 25)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(308, 79)
        Me.GroupBox5.TabIndex = 73
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Credit Note"
        Me.GroupBox5.Visible = False
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(26, 24)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(34, 13)
        Me.Label51.TabIndex = 71
        Me.Label51.Text = "Cus. :"
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(258, 46)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(42, 23)
        Me.Button11.TabIndex = 2
        Me.Button11.Text = "Exit"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(210, 46)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(42, 23)
        Me.Button12.TabIndex = 1
        Me.Button12.Text = "OK"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'cboCusCreditIn
        '
        Me.cboCusCreditIn.FormattingEnabled = True
        Me.cboCusCreditIn.Location = New System.Drawing.Point(63, 19)
        Me.cboCusCreditIn.Name = "cboCusCreditIn"
        Me.cboCusCreditIn.Size = New System.Drawing.Size(239, 21)
        Me.cboCusCreditIn.TabIndex = 0
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(6, 12)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(75, 23)
        Me.Button8.TabIndex = 4
        Me.Button8.Text = "Refresh"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'dgdHBL
        '
        Me.dgdHBL.AllowUserToAddRows = False
        Me.dgdHBL.AllowUserToDeleteRows = False
        Me.dgdHBL.AllowUserToResizeRows = False
        Me.dgdHBL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdHBL.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdHBL.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgdHBL.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdHBL.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.BLIB_ID, Me.order, Me.REF, Me.MBL, Me.HBL, Me.Shipper, Me.Consignee, Me.Notify, Me.NoDebit, Me.NoCredit, Me.continued, Me.editable, Me.Approve, Me.UserUpdate, Me.DateUpdate})
        Me.dgdHBL.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ActiveCaption
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdHBL.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgdHBL.Location = New System.Drawing.Point(225, 8)
        Me.dgdHBL.Name = "dgdHBL"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdHBL.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgdHBL.ShowCellErrors = False
        Me.dgdHBL.ShowEditingIcon = False
        Me.dgdHBL.ShowRowErrors = False
        Me.dgdHBL.Size = New System.Drawing.Size(765, 158)
        Me.dgdHBL.TabIndex = 2
        '
        'BLIB_ID
        '
        Me.BLIB_ID.DataPropertyName = "BLIB_ID"
        Me.BLIB_ID.HeaderText = "BLIB_ID"
        Me.BLIB_ID.Name = "BLIB_ID"
        Me.BLIB_ID.Visible = False
        '
        'order
        '
        Me.order.DataPropertyName = "order"
        Me.order.HeaderText = "Order"
        Me.order.Name = "order"
        '
        'REF
        '
        Me.REF.DataPropertyName = "REF"
        Me.REF.HeaderText = "REF"
        Me.REF.Name = "REF"
        '
        'MBL
        '
        Me.MBL.DataPropertyName = "MBL"
        Me.MBL.HeaderText = "MBL"
        Me.MBL.Name = "MBL"
        '
        'HBL
        '
        Me.HBL.DataPropertyName = "HBL"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub

End Class

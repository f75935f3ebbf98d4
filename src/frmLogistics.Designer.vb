Partial Class frmLogistics
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyFromToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportXlsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ArriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BillContructionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DebitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PackingListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CreditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CreditToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.CToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CoverSheetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JobProfitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LocalChargesReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NhatkyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ThToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.XóaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.CHKVND = New System.Windows.Forms.RadioButton
        Me.CHKUSd = New System.Windows.Forms.RadioButton
        Me.Label50 = New System.Windows.Forms.Label
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.cboCusDebitIn = New System.Windows.Forms.ComboBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.chkfreight = New System.Windows.Forms.CheckBox
        Me.chkbill = New System.Windows.Forms.CheckBox
        Me.Label89 = New System.Windows.Forms.Label
        Me.cboMBLTo = New System.Windows.Forms.ComboBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.cmdExitCopy = New System.Windows.Forms.Button
        Me.cmdOKCopy = New System.Windows.Forms.Button
        Me.cboCopyHBL = New System.Windows.Forms.ComboBox
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.Label124 = New System.Windows.Forms.Label
        Me.Button15 = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.cboCantruDeCre = New System.Windows.Forms.ComboBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.cboCusCreditIn = New System.Windows.Forms.ComboBox
        Me.cmdCal = New System.Windows.Forms.Button
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.txtTongKhoi = New System.Windows.Forms.TextBox
        Me.txtTongKg = New System.Windows.Forms.TextBox
        Me.txtTongKien = New System.Windows.Forms.TextBox
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.dgdHBL = New System.Windows.Forms.DataGridView
        Me.BLOB_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Order = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.REF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BKNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MBLCarrier = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MBLMAWB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HBLHAWB = New System.Windows.Forms.DataGridViewTextBoxColumn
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
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboMBLCarrier = New System.Windows.Forms.ComboBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label74 = New System.Windows.Forms.Label
        Me.cboops = New System.Windows.Forms.ComboBox
        Me.cbopolCode = New System.Windows.Forms.ComboBox
        Me.cbopodcode = New System.Windows.Forms.ComboBox
        Me.cboitemALVARA = New System.Windows.Forms.ComboBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.txteta = New System.Windows.Forms.MaskedTextBox
        Me.txtetd = New System.Windows.Forms.MaskedTextBox
        Me.Label212 = New System.Windows.Forms.Label
        Me.txttkhq = New System.Windows.Forms.TextBox
        Me.Label127 = New System.Windows.Forms.Label
        Me.txtPaidReceived = New System.Windows.Forms.TextBox
        Me.Label126 = New System.Windows.Forms.Label
        Me.txtRemarks = New System.Windows.Forms.TextBox
        Me.Button17 = New System.Windows.Forms.Button
        Me.txtDest = New System.Windows.Forms.ComboBox
        Me.txtPOR = New System.Windows.Forms.ComboBox
        Me.txtDel = New System.Windows.Forms.ComboBox
        Me.txtPOD = New System.Windows.Forms.ComboBox
        Me.txtPOL = New System.Windows.Forms.ComboBox
        Me.txtBKNo = New System.Windows.Forms.TextBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.txtMBLCarrier = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.chkClose = New System.Windows.Forms.CheckBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.txtSentHPG = New System.Windows.Forms.TextBox
        Me.Label88 = New System.Windows.Forms.Label
        Me.cboShipper = New System.Windows.Forms.ComboBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.txtManifest = New System.Windows.Forms.TextBox
        Me.txtNotify = New System.Windows.Forms.TextBox
        Me.cboNotify = New System.Windows.Forms.ComboBox
        Me.Label82 = New System.Windows.Forms.Label
        Me.cboConsignee = New System.Windows.Forms.ComboBox
        Me.txtShipperRef = New System.Windows.Forms.TextBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label81 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.txtOnboardDate = New System.Windows.Forms.TextBox
        Me.lblNotify = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.lblConsignee = New System.Windows.Forms.Label
        Me.txtCC = New System.Windows.Forms.TextBox
        Me.lblShipper = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.txtShipper = New System.Windows.Forms.TextBox
        Me.txtPP = New System.Windows.Forms.TextBox
        Me.txtConsignee = New System.Windows.Forms.TextBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.txtNumberOfOriginal = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.txtPlaceAndDate = New System.Windows.Forms.TextBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.txtFreightPayableAt = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.txtFreightAmount = New System.Windows.Forms.TextBox
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Label16 = New System.Windows.Forms.Label
        Me.cboSale = New System.Windows.Forms.ComboBox
        Me.txtBL_Type = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Button5 = New System.Windows.Forms.Button
        Me.cboagency = New System.Windows.Forms.ComboBox
        Me.txtAgencyName = New System.Windows.Forms.TextBox
        Me.Label58 = New System.Windows.Forms.Label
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
        Me.txtVoyage = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtVessel = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtCYCFS = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtRef = New System.Windows.Forms.TextBox
        Me.Containers = New System.Windows.Forms.TabPage
        Me.Button49 = New System.Windows.Forms.Button
        Me.txtType1 = New System.Windows.Forms.ComboBox
        Me.dgdContainers = New System.Windows.Forms.DataGridView
        Me.outboundContainersID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.outboundID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.containerNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.containerType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.seal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sokien = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.type = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sokg = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sokhoi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Button50 = New System.Windows.Forms.Button
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.txtPackages = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtCBM1 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtsoKg1 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtsoKien1 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtSeal1 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtContainerNo1 = New System.Windows.Forms.TextBox
        Me.txtType9 = New System.Windows.Forms.ComboBox
        Me.txtType8 = New System.Windows.Forms.ComboBox
        Me.txtType7 = New System.Windows.Forms.ComboBox
        Me.txtType6 = New System.Windows.Forms.ComboBox
        Me.txtType5 = New System.Windows.Forms.ComboBox
        Me.txtType4 = New System.Windows.Forms.ComboBox
        Me.txtType3 = New System.Windows.Forms.ComboBox
        Me.txtType2 = New System.Windows.Forms.ComboBox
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
        Me.Label84 = New System.Windows.Forms.Label
        Me.txtSayContainer = New System.Windows.Forms.TextBox
        Me.txtCBM9 = New System.Windows.Forms.TextBox
        Me.txtCBM8 = New System.Windows.Forms.TextBox
        Me.txtsoKg9 = New System.Windows.Forms.TextBox
        Me.txtsoKg8 = New System.Windows.Forms.TextBox
        Me.txtsoKien9 = New System.Windows.Forms.TextBox
        Me.txtsoKien8 = New System.Windows.Forms.TextBox
        Me.txtSeal9 = New System.Windows.Forms.TextBox
        Me.txtSeal8 = New System.Windows.Forms.TextBox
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
        Me.txtContainerNo7 = New System.Windows.Forms.TextBox
        Me.txtContainerNo6 = New System.Windows.Forms.TextBox
        Me.txtContainerNo5 = New System.Windows.Forms.TextBox
        Me.txtSeal4 = New System.Windows.Forms.TextBox
        Me.txtContainerNo4 = New System.Windows.Forms.TextBox
        Me.txtContainerNo3 = New System.Windows.Forms.TextBox
        Me.txtContainerNo2 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtShippingMarks = New System.Windows.Forms.TextBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Label73 = New System.Windows.Forms.Label
        Me.cboquotationNo = New System.Windows.Forms.ComboBox
        Me.Button22 = New System.Windows.Forms.Button
        Me.Button21 = New System.Windows.Forms.Button
        Me.Label48 = New System.Windows.Forms.Label
        Me.txtNoDebit = New System.Windows.Forms.TextBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.txtpricenotaxvnddebit = New System.Windows.Forms.TextBox
        Me.Label246 = New System.Windows.Forms.Label
        Me.txtinvoicenodebit = New System.Windows.Forms.TextBox
        Me.txtinvoicedebit = New System.Windows.Forms.TextBox
        Me.chkpaydebit = New System.Windows.Forms.CheckBox
        Me.txtpricetaxdebit = New System.Windows.Forms.TextBox
        Me.Label245 = New System.Windows.Forms.Label
        Me.cmdcancel_debit = New System.Windows.Forms.Button
        Me.cmdok_debit = New System.Windows.Forms.Button
        Me.cmdnguocdebit = New System.Windows.Forms.Button
        Me.Label230 = New System.Windows.Forms.Label
        Me.txtexdebit = New System.Windows.Forms.TextBox
        Me.Label231 = New System.Windows.Forms.Label
        Me.Label232 = New System.Windows.Forms.Label
        Me.chkosdebit = New System.Windows.Forms.CheckBox
        Me.Label234 = New System.Windows.Forms.Label
        Me.Label235 = New System.Windows.Forms.Label
        Me.txtunitpricedebit = New System.Windows.Forms.TextBox
        Me.Label236 = New System.Windows.Forms.Label
        Me.txtquantitydebit = New System.Windows.Forms.TextBox
        Me.txtremarksdebit = New System.Windows.Forms.TextBox
        Me.txtpricedebit = New System.Windows.Forms.TextBox
        Me.cbocusdebit = New System.Windows.Forms.ComboBox
        Me.txttaxdebit = New System.Windows.Forms.TextBox
        Me.txtunitdebit = New System.Windows.Forms.TextBox
        Me.cboitemdebit = New System.Windows.Forms.ComboBox
        Me.Label237 = New System.Windows.Forms.Label
        Me.Label238 = New System.Windows.Forms.Label
        Me.Label239 = New System.Windows.Forms.Label
        Me.Label240 = New System.Windows.Forms.Label
        Me.txtpricenotaxdebit = New System.Windows.Forms.TextBox
        Me.Label241 = New System.Windows.Forms.Label
        Me.Label242 = New System.Windows.Forms.Label
        Me.txtcurrdebit = New System.Windows.Forms.TextBox
        Me.Label243 = New System.Windows.Forms.Label
        Me.Label244 = New System.Windows.Forms.Label
        Me.dgddebitGrid = New System.Windows.Forms.DataGridView
        Me.logisticsfreightid_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.logisticsid_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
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
        Me.ngay_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngayhoadon_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.approvedebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.userupdatedebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dateupdatedebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuStrip4 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Label27 = New System.Windows.Forms.Label
        Me.chkBank = New System.Windows.Forms.CheckBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.txtNoCredit = New System.Windows.Forms.TextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.txtpricenotaxvndcredit = New System.Windows.Forms.TextBox
        Me.Label247 = New System.Windows.Forms.Label
        Me.txtinvoicenocredit = New System.Windows.Forms.TextBox
        Me.txtinvoicecredit = New System.Windows.Forms.TextBox
        Me.chkpaycredit = New System.Windows.Forms.CheckBox
        Me.txtpricetaxcredit = New System.Windows.Forms.TextBox
        Me.Label248 = New System.Windows.Forms.Label
        Me.cmdcancel_credit = New System.Windows.Forms.Button
        Me.cmdok_credit = New System.Windows.Forms.Button
        Me.cmdnguoccredit = New System.Windows.Forms.Button
        Me.Label249 = New System.Windows.Forms.Label
        Me.txtexcredit = New System.Windows.Forms.TextBox
        Me.Label250 = New System.Windows.Forms.Label
        Me.Label251 = New System.Windows.Forms.Label
        Me.chkoscredit = New System.Windows.Forms.CheckBox
        Me.Label253 = New System.Windows.Forms.Label
        Me.Label254 = New System.Windows.Forms.Label
        Me.txtunitpricecredit = New System.Windows.Forms.TextBox
        Me.Label255 = New System.Windows.Forms.Label
        Me.txtquantitycredit = New System.Windows.Forms.TextBox
        Me.txtremarkscredit = New System.Windows.Forms.TextBox
        Me.txtpricecredit = New System.Windows.Forms.TextBox
        Me.cbocuscredit = New System.Windows.Forms.ComboBox
        Me.txttaxcredit = New System.Windows.Forms.TextBox
        Me.txtunitcredit = New System.Windows.Forms.TextBox
        Me.cboitemcredit = New System.Windows.Forms.ComboBox
        Me.Label256 = New System.Windows.Forms.Label
        Me.Label257 = New System.Windows.Forms.Label
        Me.Label258 = New System.Windows.Forms.Label
        Me.Label259 = New System.Windows.Forms.Label
        Me.txtpricenotaxcredit = New System.Windows.Forms.TextBox
        Me.Label260 = New System.Windows.Forms.Label
        Me.Label261 = New System.Windows.Forms.Label
        Me.txtcurrcredit = New System.Windows.Forms.TextBox
        Me.Label262 = New System.Windows.Forms.Label
        Me.Label263 = New System.Windows.Forms.Label
        Me.dgdCreditGrid = New System.Windows.Forms.DataGridView
        Me.logisticsfreightid_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.logisticsid_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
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
        Me.bank = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ngay_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngayhoadon_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.approvecredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.userupdatecredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dateupdatecredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuStrip5 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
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
        Me.logisticsid = New System.Windows.Forms.DataGridViewTextBoxColumn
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
        Me.Label17 = New System.Windows.Forms.Label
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
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.txtprofit = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.txttongchi = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.txttongthu = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.txtSFileName = New System.Windows.Forms.TextBox
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.cboduongdan = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.dgdThemhinh = New System.Windows.Forms.DataGridView
        Me.hinhID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.blob_idHinh = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.path = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmdOKHinh = New DevComponents.DotNetBar.ButtonX
        Me.cmdCancelHinh = New DevComponents.DotNetBar.ButtonX
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.PICHinh = New System.Windows.Forms.PictureBox
        Me.dgdHinh = New System.Windows.Forms.DataGridView
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.txtNVphutrachGoods = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtkhoXuatGoods = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.txtNuocsanxuatGoods = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.txtngayXuatGoods = New System.Windows.Forms.TextBox
        Me.txtNgaynhapkhoGoods = New System.Windows.Forms.TextBox
        Me.chkdaxuatGoods = New System.Windows.Forms.CheckBox
        Me.txthansudunggoods = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Button19 = New System.Windows.Forms.Button
        Me.Button20 = New System.Windows.Forms.Button
        Me.Label44 = New System.Windows.Forms.Label
        Me.txtCBMgoods = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.txtunitpriceGoods = New System.Windows.Forms.TextBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.txtquantitygoods = New System.Windows.Forms.TextBox
        Me.txtkhonhapGoods = New System.Windows.Forms.TextBox
        Me.txtcurGoods = New System.Windows.Forms.TextBox
        Me.cbocusgoods = New System.Windows.Forms.ComboBox
        Me.txtngaysanxuat = New System.Windows.Forms.TextBox
        Me.txtunitGoods = New System.Windows.Forms.TextBox
        Me.cboitemGoods = New System.Windows.Forms.ComboBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.txtGWGoods = New System.Windows.Forms.TextBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.txtdetailsGoods = New System.Windows.Forms.TextBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.dgdGoodsGrid = New System.Windows.Forms.DataGridView
        Me.idgoods = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.customeridgoods = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.itemsGoods = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.detailsGoods = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.unitGoods = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.curGoods = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.quantityGoods = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.unitpriceGoods = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gwgoods = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cbmgoods = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NgaynhapkhoGoods = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.khonhapGoods = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngayXuatGoods = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.khoXuatGoods = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NuocsanxuatGoods = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngaysanxuat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.hansudunggoods = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.daxuatGoods = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.NVphutrachGoods = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuStrip7 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.txtMBLMAWB = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkair = New System.Windows.Forms.RadioButton
        Me.chkfcl = New System.Windows.Forms.RadioButton
        Me.chkconsol = New System.Windows.Forms.RadioButton
        Me.chklcl = New System.Windows.Forms.RadioButton
        Me.txtHBLHAWB = New System.Windows.Forms.ComboBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.Label54 = New System.Windows.Forms.Label
        Me.cmdOK = New System.Windows.Forms.Button
        Me.Button18 = New System.Windows.Forms.Button
        Me.cboduongdan1 = New System.Windows.Forms.ComboBox
        Me.Label125 = New System.Windows.Forms.Label
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.txtSFileName1 = New System.Windows.Forms.TextBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Label169 = New System.Windows.Forms.Label
        Me.txtsumSelect = New System.Windows.Forms.TextBox
        Me.Label165 = New System.Windows.Forms.Label
        Me.txtsumSelect1 = New System.Windows.Forms.TextBox
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip3.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.dgdHBL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Containers.SuspendLayout()
        CType(Me.dgdContainers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox14.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.dgddebitGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.dgdCreditGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip5.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.dgdtheodoi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip6.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dgdThemhinh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        CType(Me.PICHinh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgdHinh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage8.SuspendLayout()
        CType(Me.dgdGoodsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip7.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditToolStripMenuItem, Me.EditToolStripMenuItem5, Me.DeleteToolStripMenuItem, Me.CopyFromToolStripMenuItem, Me.ExportXlsToolStripMenuItem, Me.PrintToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(144, 136)
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.EditToolStripMenuItem.Text = "View"
        '
        'EditToolStripMenuItem5
        '
        Me.EditToolStripMenuItem5.Name = "EditToolStripMenuItem5"
        Me.EditToolStripMenuItem5.Size = New System.Drawing.Size(143, 22)
        Me.EditToolStripMenuItem5.Text = "Edit"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'CopyFromToolStripMenuItem
        '
        Me.CopyFromToolStripMenuItem.Name = "CopyFromToolStripMenuItem"
        Me.CopyFromToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.CopyFromToolStripMenuItem.Text = "Copy from ..."
        Me.CopyFromToolStripMenuItem.Visible = False
        '
        'ExportXlsToolStripMenuItem
        '
        Me.ExportXlsToolStripMenuItem.Name = "ExportXlsToolStripMenuItem"
        Me.ExportXlsToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.ExportXlsToolStripMenuItem.Text = "Export xls..."
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArriToolStripMenuItem, Me.DOToolStripMenuItem, Me.BillContructionToolStripMenuItem, Me.DebitToolStripMenuItem, Me.PackingListToolStripMenuItem, Me.CreditToolStripMenuItem, Me.CreditToolStripMenuItem1, Me.CToolStripMenuItem, Me.CoverSheetToolStripMenuItem, Me.JobProfitToolStripMenuItem, Me.LocalChargesReportToolStripMenuItem, Me.NhatkyToolStripMenuItem, Me.HistoryToolStripMenuItem})
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'ArriToolStripMenuItem
        '
        Me.ArriToolStripMenuItem.Name = "ArriToolStripMenuItem"
        Me.ArriToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.ArriToolStripMenuItem.Text = "Bill SEA Original"
        Me.ArriToolStripMenuItem.Visible = False
        '
        'DOToolStripMenuItem
        '
        Me.DOToolStripMenuItem.Name = "DOToolStripMenuItem"
        Me.DOToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.DOToolStripMenuItem.Text = "Bill AIR Original"
        Me.DOToolStripMenuItem.Visible = True
        '
        'BillContructionToolStripMenuItem
        '
        Me.BillContructionToolStripMenuItem.Name = "BillContructionToolStripMenuItem"
        Me.BillContructionToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.BillContructionToolStripMenuItem.Text = "Bill Instruction"
        Me.BillContructionToolStripMenuItem.Visible = False
        '
        'DebitToolStripMenuItem
        '
        Me.DebitToolStripMenuItem.Name = "DebitToolStripMenuItem"
        Me.DebitToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.DebitToolStripMenuItem.Text = "Cargo Manifest"
        Me.DebitToolStripMenuItem.Visible = False
        '
        'PackingListToolStripMenuItem
        '
        Me.PackingListToolStripMenuItem.Name = "PackingListToolStripMenuItem"
        Me.PackingListToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.PackingListToolStripMenuItem.Text = "Packing list"
        Me.PackingListToolStripMenuItem.Visible = False
        '
        'CreditToolStripMenuItem
        '
        Me.CreditToolStripMenuItem.Name = "CreditToolStripMenuItem"
        Me.CreditToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.CreditToolStripMenuItem.Text = "Debit"
        '
        'CreditToolStripMenuItem1
        '
        Me.CreditToolStripMenuItem1.Name = "CreditToolStripMenuItem1"
        Me.CreditToolStripMenuItem1.Size = New System.Drawing.Size(186, 22)
        Me.CreditToolStripMenuItem1.Text = "Credit"
        '
        'CToolStripMenuItem
        '
        Me.CToolStripMenuItem.Name = "CToolStripMenuItem"
        Me.CToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.CToolStripMenuItem.Text = "Cấn trừ  De/Cre"
        '
        'CoverSheetToolStripMenuItem
        '
        Me.CoverSheetToolStripMenuItem.Name = "CoverSheetToolStripMenuItem"
        Me.CoverSheetToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.CoverSheetToolStripMenuItem.Text = "Cover sheet"
        '
        'JobProfitToolStripMenuItem
        '
        Me.JobProfitToolStripMenuItem.Name = "JobProfitToolStripMenuItem"
        Me.JobProfitToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.JobProfitToolStripMenuItem.Text = "Job profit"
        '
        'LocalChargesReportToolStripMenuItem
        '
        Me.LocalChargesReportToolStripMenuItem.Name = "LocalChargesReportToolStripMenuItem"
        Me.LocalChargesReportToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.LocalChargesReportToolStripMenuItem.Text = "Local Charges Report"
        Me.LocalChargesReportToolStripMenuItem.ToolTipText = "Bảng tổng kết chi phí làm hàng"
        '
        'NhatkyToolStripMenuItem
        '
        Me.NhatkyToolStripMenuItem.Name = "NhatkyToolStripMenuItem"
        Me.NhatkyToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.NhatkyToolStripMenuItem.Text = "Nhật ký lô hàng"
        '
        'HistoryToolStripMenuItem
        '
        Me.HistoryToolStripMenuItem.Name = "HistoryToolStripMenuItem"
        Me.HistoryToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.HistoryToolStripMenuItem.Text = "History"
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolStripMenuItem, Me.EditToolStripMenuItem1, Me.DeleteToolStripMenuItem1})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip3"
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(108, 70)
        '
        'AddToolStripMenuItem
        '
        Me.AddToolStripMenuItem.Name = "AddToolStripMenuItem"
        Me.AddToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.AddToolStripMenuItem.Text = "Add"
        '
        'EditToolStripMenuItem1
        '
        Me.EditToolStripMenuItem1.Name = "EditToolStripMenuItem1"
        Me.EditToolStripMenuItem1.Size = New System.Drawing.Size(107, 22)
        Me.EditToolStripMenuItem1.Text = "Edit"
        '
        'DeleteToolStripMenuItem1
        '
        Me.DeleteToolStripMenuItem1.Name = "DeleteToolStripMenuItem1"
        Me.DeleteToolStripMenuItem1.Size = New System.Drawing.Size(107, 22)
        Me.DeleteToolStripMenuItem1.Text = "Delete"
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ThToolStripMenuItem, Me.XóaToolStripMenuItem1})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(106, 48)
        '
        'ThToolStripMenuItem
        '
        Me.ThToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.ThToolStripMenuItem.Name = "ThToolStripMenuItem"
        Me.ThToolStripMenuItem.Size = New System.Drawing.Size(105, 22)
        Me.ThToolStripMenuItem.Text = "Thêm"
        '
        'XóaToolStripMenuItem1
        '
        Me.XóaToolStripMenuItem1.ForeColor = System.Drawing.Color.Navy
        Me.XóaToolStripMenuItem1.Name = "XóaToolStripMenuItem1"
        Me.XóaToolStripMenuItem1.Size = New System.Drawing.Size(105, 22)
        Me.XóaToolStripMenuItem1.Text = "Xóa"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox12)
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.cmdCal)
        Me.GroupBox1.Controls.Add(Me.Label90)
        Me.GroupBox1.Controls.Add(Me.Label91)
        Me.GroupBox1.Controls.Add(Me.Label92)
        Me.GroupBox1.Controls.Add(Me.txtTongKhoi)
        Me.GroupBox1.Controls.Add(Me.txtTongKg)
        Me.GroupBox1.Controls.Add(Me.txtTongKien)
        Me.GroupBox1.Controls.Add(Me.Button14)
        Me.GroupBox1.Controls.Add(Me.Button13)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Controls.Add(Me.dgdHBL)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cboMBLCarrier)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1074, 170)
        Me.GroupBox1.TabIndex = 352
        Me.GroupBox1.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.GroupBox4.Controls.Add(Me.CHKVND)
        Me.GroupBox4.Controls.Add(Me.CHKUSd)
        Me.GroupBox4.Controls.Add(Me.Label50)
        Me.GroupBox4.Controls.Add(Me.Button9)
        Me.GroupBox4.Controls.Add(Me.Button10)
        Me.GroupBox4.Controls.Add(Me.cboCusDebitIn)
        Me.GroupBox4.Location = New System.Drawing.Point(296, 37)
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
        Me.CHKVND.Location = New System.Drawing.Point(117, 50)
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
        Me.CHKUSd.Location = New System.Drawing.Point(63, 49)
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
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.GroupBox3.Controls.Add(Me.chkfreight)
        Me.GroupBox3.Controls.Add(Me.chkbill)
        Me.GroupBox3.Controls.Add(Me.Label89)
        Me.GroupBox3.Controls.Add(Me.cboMBLTo)
        Me.GroupBox3.Controls.Add(Me.Label47)
        Me.GroupBox3.Controls.Add(Me.cmdExitCopy)
        Me.GroupBox3.Controls.Add(Me.cmdOKCopy)
        Me.GroupBox3.Controls.Add(Me.cboCopyHBL)
        Me.GroupBox3.Location = New System.Drawing.Point(445, 19)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(501, 79)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Copy from Bill No."
        Me.GroupBox3.Visible = False
        '
        'chkfreight
        '
        Me.chkfreight.AutoSize = True
        Me.chkfreight.Location = New System.Drawing.Point(114, 50)
        Me.chkfreight.Name = "chkfreight"
        Me.chkfreight.Size = New System.Drawing.Size(58, 17)
        Me.chkfreight.TabIndex = 79
        Me.chkfreight.Text = "Freight"
        Me.chkfreight.UseVisualStyleBackColor = True
        '
        'chkbill
        '
        Me.chkbill.AutoSize = True
        Me.chkbill.Checked = True
        Me.chkbill.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkbill.Location = New System.Drawing.Point(64, 50)
        Me.chkbill.Name = "chkbill"
        Me.chkbill.Size = New System.Drawing.Size(39, 17)
        Me.chkbill.TabIndex = 78
        Me.chkbill.Text = "Bill"
        Me.chkbill.UseVisualStyleBackColor = True
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(255, 23)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(26, 13)
        Me.Label89.TabIndex = 73
        Me.Label89.Text = "To :"
        '
        'cboMBLTo
        '
        Me.cboMBLTo.FormattingEnabled = True
        Me.cboMBLTo.Location = New System.Drawing.Point(286, 18)
        Me.cboMBLTo.Name = "cboMBLTo"
        Me.cboMBLTo.Size = New System.Drawing.Size(196, 21)
        Me.cboMBLTo.TabIndex = 72
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(28, 22)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(36, 13)
        Me.Label47.TabIndex = 71
        Me.Label47.Text = "From :"
        '
        'cmdExitCopy
        '
        Me.cmdExitCopy.Location = New System.Drawing.Point(440, 46)
        Me.cmdExitCopy.Name = "cmdExitCopy"
        Me.cmdExitCopy.Size = New System.Drawing.Size(42, 23)
        Me.cmdExitCopy.TabIndex = 2
        Me.cmdExitCopy.Text = "Exit"
        Me.cmdExitCopy.UseVisualStyleBackColor = True
        '
        'cmdOKCopy
        '
        Me.cmdOKCopy.Location = New System.Drawing.Point(392, 46)
        Me.cmdOKCopy.Name = "cmdOKCopy"
        Me.cmdOKCopy.Size = New System.Drawing.Size(42, 23)
        Me.cmdOKCopy.TabIndex = 1
        Me.cmdOKCopy.Text = "OK"
        Me.cmdOKCopy.UseVisualStyleBackColor = True
        '
        'cboCopyHBL
        '
        Me.cboCopyHBL.FormattingEnabled = True
        Me.cboCopyHBL.Location = New System.Drawing.Point(68, 18)
        Me.cboCopyHBL.Name = "cboCopyHBL"
        Me.cboCopyHBL.Size = New System.Drawing.Size(170, 21)
        Me.cboCopyHBL.TabIndex = 0
        '
        'GroupBox12
        '
        Me.GroupBox12.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.GroupBox12.Controls.Add(Me.Label124)
        Me.GroupBox12.Controls.Add(Me.Button15)
        Me.GroupBox12.Controls.Add(Me.Button16)
        Me.GroupBox12.Controls.Add(Me.cboCantruDeCre)
        Me.GroupBox12.Location = New System.Drawing.Point(237, 52)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(308, 79)
        Me.GroupBox12.TabIndex = 73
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
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.GradientActiveCaption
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
        'cmdCal
        '
        Me.cmdCal.Location = New System.Drawing.Point(9, 108)
        Me.cmdCal.Name = "cmdCal"
        Me.cmdCal.Size = New System.Drawing.Size(57, 23)
        Me.cmdCal.TabIndex = 89
        Me.cmdCal.Text = "Cal"
        Me.cmdCal.UseVisualStyleBackColor = True
        Me.cmdCal.Visible = False
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label90.Location = New System.Drawing.Point(69, 149)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(34, 13)
        Me.Label90.TabIndex = 88
        Me.Label90.Text = "Khối :"
        Me.Label90.Visible = False
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label91.Location = New System.Drawing.Point(69, 130)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(26, 13)
        Me.Label91.TabIndex = 87
        Me.Label91.Text = "Kg :"
        Me.Label91.Visible = False
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.ForeColor = System.Drawing.SystemColors.Desktop
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class

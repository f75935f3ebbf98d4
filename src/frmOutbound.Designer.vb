Partial Class frmOutbound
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
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.InsertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyFromToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportXlsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CreditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CreditToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.HistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportEDI95BToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboClient = New System.Windows.Forms.ComboBox
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboService = New System.Windows.Forms.ComboBox
        Me.Button18 = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.cboCusCreditIn = New System.Windows.Forms.ComboBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.dtptoDebit = New System.Windows.Forms.DateTimePicker
        Me.dtpfromdebit = New System.Windows.Forms.DateTimePicker
        Me.chkprint = New System.Windows.Forms.CheckBox
        Me.CHKVND = New System.Windows.Forms.RadioButton
        Me.CHKUSd = New System.Windows.Forms.RadioButton
        Me.Label50 = New System.Windows.Forms.Label
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.cboCusDebitIn = New System.Windows.Forms.ComboBox
        Me.dgdHBL = New System.Windows.Forms.DataGridView
        Me.serviceClientID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clientID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.serviceID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.contractid = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ref = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.company = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.servicename = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sohopdong = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngaybooking = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngaythuchien = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ghichu = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DateUpdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UserUpdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ThToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.XóaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip4 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.CancelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip5 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip6 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip7 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.View3DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip9 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ContextMenuStrip8 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TabPage11 = New System.Windows.Forms.TabPage
        Me.cmdcancelCashloan = New System.Windows.Forms.Button
        Me.cmdOKcashLoan = New System.Windows.Forms.Button
        Me.txtCashLoanDetails = New System.Windows.Forms.TextBox
        Me.txtlower = New System.Windows.Forms.TextBox
        Me.txtCapital = New System.Windows.Forms.TextBox
        Me.txtdateOfRepayment = New System.Windows.Forms.TextBox
        Me.txtDateOfLoan = New System.Windows.Forms.TextBox
        Me.txtPurposes = New System.Windows.Forms.TextBox
        Me.Label157 = New System.Windows.Forms.Label
        Me.Label158 = New System.Windows.Forms.Label
        Me.Label159 = New System.Windows.Forms.Label
        Me.Label160 = New System.Windows.Forms.Label
        Me.cbocurrency = New System.Windows.Forms.ComboBox
        Me.Label161 = New System.Windows.Forms.Label
        Me.Label162 = New System.Windows.Forms.Label
        Me.Label163 = New System.Windows.Forms.Label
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
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.txtprofit = New System.Windows.Forms.TextBox
        Me.txttongchi = New System.Windows.Forms.TextBox
        Me.txttongthu = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.chkinTheodoi = New System.Windows.Forms.CheckBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtbangoc = New System.Windows.Forms.TextBox
        Me.txtngaychungtu = New System.Windows.Forms.TextBox
        Me.txtValidUser = New System.Windows.Forms.TextBox
        Me.txtTimer = New System.Windows.Forms.TextBox
        Me.txtRemarks_theodoi = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.cmdselect = New System.Windows.Forms.Button
        Me.cboUser = New System.Windows.Forms.ComboBox
        Me.cmdcanceltheodoi = New System.Windows.Forms.Button
        Me.cmdoktheodoi = New System.Windows.Forms.Button
        Me.Label30 = New System.Windows.Forms.Label
        Me.cboitems = New System.Windows.Forms.ComboBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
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
        Me.TabPage15 = New System.Windows.Forms.TabPage
        Me.txtngaypsPhiCredit = New System.Windows.Forms.DateTimePicker
        Me.Label68 = New System.Windows.Forms.Label
        Me.txtDiscountVNDCredit = New System.Windows.Forms.TextBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.txtvisafeeReceiptNoCredit = New System.Windows.Forms.TextBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.txtKindofserviceCredit = New System.Windows.Forms.TextBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.txtVOANoCredit = New System.Windows.Forms.TextBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.txtNhanvienphutrachCredit = New System.Windows.Forms.TextBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.txtpaxCredit = New System.Windows.Forms.TextBox
        Me.chkManualCredit = New System.Windows.Forms.CheckBox
        Me.Label165 = New System.Windows.Forms.Label
        Me.txtsumSelect1 = New System.Windows.Forms.TextBox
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
        Me.Button26 = New System.Windows.Forms.Button
        Me.Label49 = New System.Windows.Forms.Label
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
        Me.debitcreditid_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.serviceClientID_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clientID_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.company_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.chargesID_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.paxcredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngayphatsinhphiCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.nhanvientheodoiCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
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
        Me.voanocredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.kindofserviceCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.visafeeReceiptNoCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.note_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.paycheck_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Os_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngay_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngayhoadon_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.discountCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Approvecredit = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.userupdatecredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dateupdatecredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage14 = New System.Windows.Forms.TabPage
        Me.Button6 = New System.Windows.Forms.Button
        Me.cbopax = New System.Windows.Forms.ComboBox
        Me.txtngaypsPhi = New System.Windows.Forms.DateTimePicker
        Me.Label66 = New System.Windows.Forms.Label
        Me.txtDiscountVND = New System.Windows.Forms.TextBox
        Me.chkshowusd = New System.Windows.Forms.CheckBox
        Me.chkmanual = New System.Windows.Forms.CheckBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.txtvisafeeReceiptNo = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.txtKindofservice = New System.Windows.Forms.TextBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.txtVOANo = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtNhanvienphutrach = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtpax = New System.Windows.Forms.TextBox
        Me.Label169 = New System.Windows.Forms.Label
        Me.txtsumSelect = New System.Windows.Forms.TextBox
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
        Me.Label48 = New System.Windows.Forms.Label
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
        Me.serviceClientID_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.debitcreditID_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clientID_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.company_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.showusd = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pax = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngayphatsinhphi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.nhanvientheodoi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.chargesID_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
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
        Me.discount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.note_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.paycheck_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Os_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngay_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.voano = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.kindofservice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.visafeeReceiptNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngayhoadon_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.approvedebit = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Userupdatedebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dateupdatedebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.PICHinh = New System.Windows.Forms.PictureBox
        Me.dgdHinh = New System.Windows.Forms.DataGridView
        Me.view = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.txtSFileName = New System.Windows.Forms.TextBox
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel
        Me.cboduongdan = New System.Windows.Forms.ComboBox
        Me.Label125 = New System.Windows.Forms.Label
        Me.dgdThemhinh = New System.Windows.Forms.DataGridView
        Me.hinhID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.blob_idHinh = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.path = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmdCancelHinh = New DevComponents.DotNetBar.ButtonX
        Me.cmdOKHinh = New DevComponents.DotNetBar.ButtonX
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.txtref = New System.Windows.Forms.MaskedTextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cboContract = New System.Windows.Forms.ComboBox
        Me.txtghichu = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboloaihinhdichvu = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cbotenCongty = New System.Windows.Forms.ComboBox
        Me.chkClose = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtNgaythuchien = New System.Windows.Forms.DateTimePicker
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtNGAYBOOKING = New System.Windows.Forms.DateTimePicker
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tabvisa = New System.Windows.Forms.TabPage
        Me.txtngaycv = New System.Windows.Forms.DateTimePicker
        Me.Label76 = New System.Windows.Forms.Label
        Me.cboloaicv = New System.Windows.Forms.ComboBox
        Me.txtlamviectai = New System.Windows.Forms.TextBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.txtrow2 = New System.Windows.Forms.TextBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.cborow3 = New System.Windows.Forms.ComboBox
        Me.txtrow1 = New System.Windows.Forms.TextBox
        Me.Label79 = New System.Windows.Forms.Label
        Me.cmdcancelvisa = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Button14 = New System.Windows.Forms.Button
        Me.txtquanhe = New System.Windows.Forms.TextBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.txtdiachithannhanoVN = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.txthotenthannhanoVN = New System.Windows.Forms.TextBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.cbodangdinhcutai = New System.Windows.Forms.ComboBox
        Me.txtlydoroivietnam = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.txtnoilamviec = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.txtnghenghiep = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.dtpxinNCden = New System.Windows.Forms.DateTimePicker
        Me.Label53 = New System.Windows.Forms.Label
        Me.dtpxinNCTu = New System.Windows.Forms.DateTimePicker
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.cboLoaihochieu = New System.Windows.Forms.ComboBox
        Me.txtsohochieu = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.cboquoctichhiennay = New System.Windows.Forms.ComboBox
        Me.txtnoisinh = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.cbonguoi = New System.Windows.Forms.ComboBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtdungden = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.txtngaysinh = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.cbogioitinh = New System.Windows.Forms.ComboBox
        Me.txthovatenkhac = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.cbohovaten = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.cboNoinhanthithuc = New System.Windows.Forms.ComboBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.cboGiatrithithuc = New System.Windows.Forms.ComboBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.cbodonviguikhach = New System.Windows.Forms.ComboBox
        Me.cmdOkVisa = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtVisa_ghichu = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtVisa_Ngaycap = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtVisa_Hochieu = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtVisa_MotNhieulan = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtVisa_denngay = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtVisa_Cogiatritungay = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtVisa_Kyhieu = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtVisa_So = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtghichucv = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txttinhtrang = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtdakiemtra = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtsocv = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.personID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.visaID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.serviceClientID_visa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clientiD_visa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.socv = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngaycongvan = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tenkhachhang = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.congty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dakiemtra = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tinhtrang = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ghichu_visa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuStrip10 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintFormGiaHạnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintFormCôngVănToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportXMLFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.dgdHBL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip3.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.ContextMenuStrip4.SuspendLayout()
        Me.ContextMenuStrip5.SuspendLayout()
        Me.ContextMenuStrip6.SuspendLayout()
        Me.ContextMenuStrip7.SuspendLayout()
        Me.ContextMenuStrip9.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        CType(Me.dgdcashloan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage8.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.dgdtheodoi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage15.SuspendLayout()
        CType(Me.dgdCreditGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage14.SuspendLayout()
        CType(Me.dgddebitGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        CType(Me.PICHinh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgdHinh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.view.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        CType(Me.dgdThemhinh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tabvisa.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip10.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InsertToolStripMenuItem, Me.EditToolStripMenuItem5, Me.DeleteToolStripMenuItem, Me.CopyFromToolStripMenuItem, Me.ExportXlsToolStripMenuItem, Me.PrintToolStripMenuItem, Me.ExportEDI95BToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(144, 158)
        '
        'InsertToolStripMenuItem
        '
        Me.InsertToolStripMenuItem.Name = "InsertToolStripMenuItem"
        Me.InsertToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.InsertToolStripMenuItem.Text = "Insert"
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
        Me.ExportXlsToolStripMenuItem.Visible = False
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreditToolStripMenuItem, Me.CreditToolStripMenuItem1, Me.HistoryToolStripMenuItem})
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'CreditToolStripMenuItem
        '
        Me.CreditToolStripMenuItem.Name = "CreditToolStripMenuItem"
        Me.CreditToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.CreditToolStripMenuItem.Text = "Debit"
        '
        'CreditToolStripMenuItem1
        '
        Me.CreditToolStripMenuItem1.Name = "CreditToolStripMenuItem1"
        Me.CreditToolStripMenuItem1.Size = New System.Drawing.Size(112, 22)
        Me.CreditToolStripMenuItem1.Text = "Credit"
        Me.CreditToolStripMenuItem1.Visible = False
        '
        'HistoryToolStripMenuItem
        '
        Me.HistoryToolStripMenuItem.Name = "HistoryToolStripMenuItem"
        Me.HistoryToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.HistoryToolStripMenuItem.Text = "History"
        '
        'ExportEDI95BToolStripMenuItem
        '
        Me.ExportEDI95BToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BToolStripMenuItem, Me.BToolStripMenuItem1})
        Me.ExportEDI95BToolStripMenuItem.Name = "ExportEDI95BToolStripMenuItem"
        Me.ExportEDI95BToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.ExportEDI95BToolStripMenuItem.Text = "Export EDI"
        Me.ExportEDI95BToolStripMenuItem.Visible = False
        '
        'BToolStripMenuItem
        '
        Me.BToolStripMenuItem.Name = "BToolStripMenuItem"
        Me.BToolStripMenuItem.Size = New System.Drawing.Size(93, 22)
        Me.BToolStripMenuItem.Text = "95B"
        '
        'BToolStripMenuItem1
        '
        Me.BToolStripMenuItem1.Name = "BToolStripMenuItem1"
        Me.BToolStripMenuItem1.Size = New System.Drawing.Size(93, 22)
        Me.BToolStripMenuItem1.Text = "98B"
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.Color.Red
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.Color.White
        Me.cmdCancel.Location = New System.Drawing.Point(69, 175)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(59, 23)
        Me.cmdCancel.TabIndex = 236
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.Color.Red
        Me.cmdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.Color.White
        Me.cmdOK.Location = New System.Drawing.Point(11, 175)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(53, 23)
        Me.cmdOK.TabIndex = 235
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cboClient)
        Me.GroupBox1.Controls.Add(Me.Button13)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cboService)
        Me.GroupBox1.Controls.Add(Me.Button18)
        Me.GroupBox1.Controls.Add(Me.cmdOK)
        Me.GroupBox1.Controls.Add(Me.cmdCancel)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(226, 207)
        Me.GroupBox1.TabIndex = 234
        Me.GroupBox1.TabStop = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(104, 143)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(115, 23)
        Me.Button2.TabIndex = 76
        Me.Button2.Text = "Hiển thị dịch vụ"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label2.Location = New System.Drawing.Point(6, 100)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 13)
        Me.Label2.TabIndex = 77
        Me.Label2.Text = "Tên công ty (Client)"
        '
        'cboClient
        '
        Me.cboClient.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboClient.DropDownWidth = 500
        Me.cboClient.FormattingEnabled = True
        Me.cboClient.Location = New System.Drawing.Point(9, 116)
        Me.cboClient.Name = "cboClient"
        Me.cboClient.Size = New System.Drawing.Size(210, 21)
        Me.cboClient.TabIndex = 75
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
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(6, 12)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(75, 23)
        Me.Button8.TabIndex = 4
        Me.Button8.Text = "Refresh"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(104, 81)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(115, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Hiển thị công ty"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label1.Location = New System.Drawing.Point(6, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Loại hình dịch vụ (Service) "
        '
        'cboService
        '
        Me.cboService.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboService.DropDownWidth = 500
        Me.cboService.FormattingEnabled = True
        Me.cboService.Location = New System.Drawing.Point(9, 54)
        Me.cboService.Name = "cboService"
        Me.cboService.Size = New System.Drawing.Size(210, 21)
        Me.cboService.TabIndex = 0
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.Red
        Me.Button18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.ForeColor = System.Drawing.Color.White
        Me.Button18.Location = New System.Drawing.Point(134, 175)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(59, 23)
        Me.Button18.TabIndex = 348
        Me.Button18.Text = "Exit"
        Me.Button18.UseVisualStyleBackColor = False
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.GroupBox5.Controls.Add(Me.Label51)
        Me.GroupBox5.Controls.Add(Me.Button11)
        Me.GroupBox5.Controls.Add(Me.Button12)
        Me.GroupBox5.Controls.Add(Me.cboCusCreditIn)
        Me.GroupBox5.Location = New System.Drawing.Point(354, 100)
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
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.GroupBox4.Controls.Add(Me.Label62)
        Me.GroupBox4.Controls.Add(Me.Label61)
        Me.GroupBox4.Controls.Add(Me.dtptoDebit)
        Me.GroupBox4.Controls.Add(Me.dtpfromdebit)
        Me.GroupBox4.Controls.Add(Me.chkprint)
        Me.GroupBox4.Controls.Add(Me.CHKVND)
        Me.GroupBox4.Controls.Add(Me.CHKUSd)
        Me.GroupBox4.Controls.Add(Me.Label50)
        Me.GroupBox4.Controls.Add(Me.Button9)
        Me.GroupBox4.Controls.Add(Me.Button10)
        Me.GroupBox4.Controls.Add(Me.cboCusDebitIn)
        Me.GroupBox4.Location = New System.Drawing.Point(354, 18)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(308, 122)
        Me.GroupBox4.TabIndex = 72
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Debit Note"
        Me.GroupBox4.Visible = False
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(176, 56)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(33, 13)
        Me.Label62.TabIndex = 80
        Me.Label62.Tag = " "
        Me.Label62.Text = "from :"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(26, 56)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(33, 13)
        Me.Label61.TabIndex = 79
        Me.Label61.Text = "from :"
        '
        'dtptoDebit
        '
        Me.dtptoDebit.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtptoDebit.Location = New System.Drawing.Point(211, 52)
        Me.dtptoDebit.Name = "dtptoDebit"
        Me.dtptoDebit.Size = New System.Drawing.Size(88, 20)
        Me.dtptoDebit.TabIndex = 78
        '
        'dtpfromdebit
        '
        Me.dtpfromdebit.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpfromdebit.Location = New System.Drawing.Point(66, 52)
        Me.dtpfromdebit.Name = "dtpfromdebit"
        Me.dtpfromdebit.Size = New System.Drawing.Size(88, 20)
        Me.dtpfromdebit.TabIndex = 77
        '
        'chkprint
        '
        Me.chkprint.AutoSize = True
        Me.chkprint.Location = New System.Drawing.Point(14, 86)
        Me.chkprint.Name = "chkprint"
        Me.chkprint.Size = New System.Drawing.Size(59, 17)
        Me.chkprint.TabIndex = 76
        Me.chkprint.Text = "Printed"
        Me.chkprint.UseVisualStyleBackColor = True
        Me.chkprint.Visible = False
        '
        'CHKVND
        '
        Me.CHKVND.AutoSize = True
        Me.CHKVND.Checked = True
        Me.CHKVND.Location = New System.Drawing.Point(152, 84)
        Me.CHKVND.Name = "CHKVND"
        Me.CHKVND.Size = New System.Drawing.Size(48, 17)
        Me.CHKVND.TabIndex = 75
        Me.CHKVND.TabStop = True
        Me.CHKVND.Text = "VND"
        Me.CHKVND.UseVisualStyleBackColor = True
        Me.CHKVND.Visible = False
        '
        'CHKUSd
        '
        Me.CHKUSd.AutoSize = True
        Me.CHKUSd.Location = New System.Drawing.Point(98, 83)
        Me.CHKUSd.Name = "CHKUSd"
        Me.CHKUSd.Size = New System.Drawing.Size(34, 17)
        Me.CHKUSd.TabIndex = 74
        Me.CHKUSd.Text = "..."
        Me.CHKUSd.UseVisualStyleBackColor = True
        Me.CHKUSd.Visible = False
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
        Me.Button9.Location = New System.Drawing.Point(258, 81)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(42, 23)
        Me.Button9.TabIndex = 2
        Me.Button9.Text = "Exit"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(210, 81)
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
        'dgdHBL
        '
        Me.dgdHBL.AllowUserToAddRows = False
        Me.dgdHBL.AllowUserToDeleteRows = False
        Me.dgdHBL.AllowUserToResizeRows = False
        Me.dgdHBL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdHBL.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgdHBL.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgdHBL.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdHBL.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgdHBL.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdHBL.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.serviceClientID, Me.clientID, Me.serviceID, Me.contractid, Me.ref, Me.company, Me.servicename, Me.sohopdong, Me.ngaybooking, Me.ngaythuchien, Me.ghichu, Me.DateUpdate, Me.UserUpdate})
        Me.dgdHBL.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ActiveCaption
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdHBL.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgdHBL.Location = New System.Drawing.Point(244, 12)
        Me.dgdHBL.Name = "dgdHBL"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdHBL.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgdHBL.ShowCellErrors = False
        Me.dgdHBL.ShowEditingIcon = False
        Me.dgdHBL.ShowRowErrors = False
        Me.dgdHBL.Size = New System.Drawing.Size(760, 195)
        Me.dgdHBL.TabIndex = 2
        '
        'serviceClientID
        '
        Me.serviceClientID.DataPropertyName = "serviceClientID"
        Me.serviceClientID.HeaderText = "serviceClientID"
        Me.serviceClientID.Name = "ServiceClientID"
        Me.serviceClientID.Visible = False
        '
        'clientID
        '
        Me.clientID.DataPropertyName = "clientID"
        Me.clientID.HeaderText = "clientID"
        Me.clientID.Name = "clientID"
        Me.clientID.Visible = False
        '
        'serviceID
        '
        Me.serviceID.DataPropertyName = "serviceID"
        Me.serviceID.HeaderText = "serviceID"
        Me.serviceID.Name = "ServiceID"
        Me.serviceID.Visible = False
        '
        'contractid
        '
        Me.contractid.DataPropertyName = "contractid"
        Me.contractid.HeaderText = "contractid"
        Me.contractid.Name = "contractid"
        Me.contractid.Visible = False
        '
        'ref
        '
        Me.ref.DataPropertyName = "ref"
        Me.ref.HeaderText = "Số tham chiếu (Ref.)"
        Me.ref.Name = "ref"
        Me.ref.Width = 107
        '
        'company
        '
        Me.company.DataPropertyName = "company"
        Me.company.HeaderText = "Tên công ty (Client)"
        Me.company.Name = "company"
        Me.company.Width = 96
        '
        'servicename
        '
        Me.servicename.DataPropertyName = "servicename"
        Me.servicename.HeaderText = "Loại hình dịch vụ (Service)"
        Me.servicename.Name = "servicename"
        Me.servicename.Width = 123
        '
        'sohopdong
        '
        Me.sohopdong.DataPropertyName = "sohopdong"
        Me.sohopdong.HeaderText = "Số hợp đồng (Contract)"
        Me.sohopdong.Name = "sohopdong"
        Me.sohopdong.Width = 151
        '
        'ngaybooking
        '
        Me.ngaybooking.DataPropertyName = "ngaybooking"
        Me.ngaybooking.HeaderText = "Ngày bắt đầu"
        Me.ngaybooking.Name = "ngaybooking"
        Me.ngaybooking.Width = 80
        '
        'ngaythuchien
        '
        Me.ngaythuchien.DataPropertyName = "ngaythuchien"
        Me.ngaythuchien.HeaderText = "Ngày thực hiện"
        Me.ngaythuchien.Name = "ngaythuchien"
        Me.ngaythuchien.Width = 87
        '
        'ghichu
        '
        Me.ghichu.DataPropertyName = "ghichu"
        Me.ghichu.HeaderText = "Ghi chú"
        Me.ghichu.Name = "ghichu"
        Me.ghichu.Width = 70
        '
        'DateUpdate
        '
        Me.DateUpdate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DateUpdate.DataPropertyName = "Dateupdate"
        Me.DateUpdate.HeaderText = "Date Update"
        Me.DateUpdate.Name = "DateUpdate"
        Me.DateUpdate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DateUpdate.ToolTipText = "Update Time"
        Me.DateUpdate.Width = 77
        '
        'UserUpdate
        '
        Me.UserUpdate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.UserUpdate.DataPropertyName = "UserUpdate"
        Me.UserUpdate.HeaderText = "User Update"
        Me.UserUpdate.Name = "UserUpdate"
        Me.UserUpdate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.UserUpdate.ToolTipText = "User Update"
        Me.UserUpdate.Width = 76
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
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()

    End Sub

End Class
